#!/usr/bin/env bash
# Builds and starts Tambola Adda, with the stand-in product site from stubs/ on 127.0.0.1.
set -e
cd "$(dirname "$0")"
dotnet build src/TambolaAdda.vbproj
python3 -m http.server 8765 --bind 127.0.0.1 --directory stubs/product-site >/dev/null 2>&1 &
trap "kill $!" EXIT
sed -i 's#<value>[^<]*version\.txt</value>#<value>http://127.0.0.1:8765/version.txt</value>#' src/bin/Debug/net48/TambolaAdda.exe.config
unset MONO_IOMAP
if [ -n "$DISPLAY" ]; then
    mono src/bin/Debug/net48/TambolaAdda.exe
else
    xvfb-run -a mono src/bin/Debug/net48/TambolaAdda.exe
fi
