''' <summary>
''' Drives the settings dialog from the main window's gear button, then checks what the main window
''' shows and what Program.Settings holds. SetHeading saves a known heading first. ChangeSettings
''' wraps the modal dialog in a Modal whose callback edits the fields and clicks OK or Cancel, so
''' the gear click returns only after the dialog has closed.
''' </summary>
Public Class SettingsTests
    Private Shared Sub SetHeading(ByVal Text As String, ByVal Show As Boolean)
        Program.Settings.HeadText = Text
        Program.Settings.ShowHeading = Show
        Program.Settings.Save()
    End Sub

    ''' <summary>
    ''' Opens the settings with the gear button, lets Edit change the dialog, and closes it with
    ''' the button that Edit returns.
    ''' </summary>
    Private Shared Sub ChangeSettings(ByVal Main As FrmMain, ByVal Edit As Func(Of FrmSettings, Button))
        ' PerformClick shows the dialog modally and returns only when it closes. The Modal's timer
        ' runs inside that modal loop: it finds the dialog, lets Edit change it, then clicks the
        ' button Edit returns. If no dialog appears, Shown stays false and the assertion fails.
        Using Dialog As New Modal(Sub(Settings) Edit(DirectCast(Settings, FrmSettings)).PerformClick())
            Main.BtnSettings.PerformClick()
            Assert.True(Dialog.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub OkSavesTheHeadingAndTheMainWindowReloadsIt()
        SetHeading("Before", True)
        Using Main = ShowMain()
            ChangeSettings(Main, Function(Settings)
                                     Settings.TxtHeadText.Text = "After"
                                     Return Settings.BtnOk
                                 End Function)
            Assert.Equal("After", Main.LblHeader.Text)
            ' Reload rereads the saved values, so this shows that OK saved the heading and did not
            ' just display it.
            Program.Settings.Reload()
            Assert.Equal("After", Program.Settings.HeadText)

            Dim TextEditable = True
            ChangeSettings(Main, Function(Settings)
                                     Settings.ChkShowHeading.Checked = False
                                     ' Unchecking ShowHeading must disable the heading text box
                                     ' while the dialog is still open.
                                     TextEditable = Settings.TxtHeadText.Enabled
                                     Return Settings.BtnOk
                                 End Function)
            Assert.False(TextEditable)
            Assert.False(Main.LblHeader.Visible)
            Assert.False(Program.Settings.ShowHeading)
        End Using
    End Sub

    <Fact>
    Public Sub CancelKeepsTheSavedHeading()
        SetHeading("Kept", True)
        Using Main = ShowMain()
            ChangeSettings(Main, Function(Settings)
                                     Settings.TxtHeadText.Text = "Dropped"
                                     Settings.ChkShowHeading.Checked = False
                                     Return Settings.BtnCancel
                                 End Function)
            ' Cancel must leave both the window and the stored settings at the values SetHeading
            ' saved.
            Assert.Equal("Kept", Main.LblHeader.Text)
            Assert.True(Main.LblHeader.Visible)
            Assert.Equal("Kept", Program.Settings.HeadText)
            Assert.True(Program.Settings.ShowHeading)
        End Using
    End Sub

    <Fact>
    Public Sub BackgroundPictureIsShownUntilCleared()
        SetHeading("Picture", True)
        Using Main = ShowMain()
            ' A blank 20 by 10 PNG named HeadingBack.png in the data folder must appear as the
            ' heading image after OK, even with nothing else changed. The clear button then
            ' deletes the file and removes the image.
            Dim Picture = DataFolderPath & "\HeadingBack.png"
            Using Blank As New Bitmap(20, 10)
                Blank.Save(Picture, Imaging.ImageFormat.Png)
            End Using
            ChangeSettings(Main, Function(Settings) Settings.BtnOk)
            Assert.NotNull(Main.LblHeader.Image)

            ChangeSettings(Main, Function(Settings)
                                     Settings.BtnClrBackground.PerformClick()
                                     Return Settings.BtnOk
                                 End Function)
            Assert.False(IO.File.Exists(Picture))
            Assert.Null(Main.LblHeader.Image)
        End Using
    End Sub
End Class
