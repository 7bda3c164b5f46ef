''' <summary>
''' Runs a small HTTP site on the loopback address and checks the update check the main window makes
''' when it opens. The constructor starts the site, points UpdateUrl at its version.txt and dates
''' the last check a day back, so the next opening is due to check. Each request's path is recorded,
''' and each reply carries SiteVersion as its body. Dispose closes the listener, which makes the
''' waiting GetContext fail and so ends the serving loop.
''' </summary>
Public Class UpdateCheckTests
    Implements IDisposable
    Private ReadOnly Site As New Net.HttpListener
    Private ReadOnly Requests As New List(Of String)
    Private SiteVersion As String

    ''' <summary>
    ''' A product site of the test's own on 127.0.0.1, which UpdateUrl points at.
    ''' </summary>
    Public Sub New()
        ' Binding to port 0 lets the system pick a free port. The listener is stopped at once so
        ' HttpListener can take that port.
        Dim Free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Free.Start()
        Dim Port = CType(Free.LocalEndpoint, Net.IPEndPoint).Port
        Free.Stop()
        Site.Prefixes.Add("http://127.0.0.1:" & Port & "/")
        Site.Start()
        Threading.Tasks.Task.Run(
            Sub()
                Do
                    Dim Context = Site.GetContext()
                    ' The serving task adds to Requests on a thread-pool thread while the test
                    ' reads it, hence the lock.
                    SyncLock Requests
                        Requests.Add(Context.Request.Url.AbsolutePath)
                    End SyncLock
                    ' SiteVersion is read on each request, so a test must set it before opening
                    ' the window.
                    Dim Body = Text.Encoding.UTF8.GetBytes(SiteVersion)
                    Context.Response.OutputStream.Write(Body, 0, Body.Length)
                    Context.Response.Close()
                Loop
            End Sub)
        Program.Settings("UpdateUrl") = "http://127.0.0.1:" & Port & "/version.txt"
        Program.Settings.IUpgrade = True
        Program.Settings.LastUpdateCheck = Now.AddDays(-1)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Site.Close()
    End Sub

    Private Function OpenMain() As FrmMain
        Dim Main As New FrmMain
        Main.Show()
        Return Main
    End Function

    <Fact>
    Public Sub FirstStartOfTheDayAsksToVisitWhenTheVersionDiffers()
        SiteVersion = "99.0"
        ' The window checks while it opens. Version 99.0 differs, so a modal prompt appears, and
        ' exactly one request must reach the site.
        Using Prompt As New Modal(Sub(Box) Box.Close()), Main = OpenMain()
            Assert.True(Prompt.Shown)
        End Using
        Assert.Equal({"/version.txt"}, Requests)
    End Sub

    <Fact>
    Public Sub SameVersionAsksNothingAndTheCheckRunsOnceADay()
        ' The version that the program's own Application.ProductVersion reads here.
        SiteVersion = Reflection.CustomAttributeExtensions.GetCustomAttribute(Of Reflection.AssemblyInformationalVersionAttribute)(GetType(FrmMain).Assembly).InformationalVersion & vbCrLf
        Using Prompt As New Modal(Sub(Box) Box.Close())
            ' Two openings with only one recorded request show that the first check moves
            ' LastUpdateCheck to today and the second finds the check already done.
            Using Main = OpenMain()
            End Using
            Using Main = OpenMain()
            End Using
            Assert.False(Prompt.Shown)
        End Using
        Assert.Equal({"/version.txt"}, Requests)
        Assert.Equal(Today, Program.Settings.LastUpdateCheck.Date)
    End Sub

    <Fact>
    Public Sub UnreachableSiteAsksNothingAndTheWindowStillOpens()
        ' With the listener closed the request fails, yet the window must still open and ask
        ' nothing.
        Site.Close()
        Using Prompt As New Modal(Sub(Box) Box.Close()), Main = OpenMain()
            Assert.True(Main.Visible)
            Assert.False(Prompt.Shown)
        End Using
    End Sub
End Class
