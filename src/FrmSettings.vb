''' <summary>
''' Lets the user edit the heading settings and pick or clear a heading background image. When the
''' form is shown it copies the saved font and colours into its own fields. The font and colour
''' buttons change only those copies, through dialogs, and BtnOk writes them back to My.Settings and
''' saves. The background buttons write or delete HeadingBack.png in DataFolderPath straight away,
''' without waiting for BtnOk, so that path must be set before they are used.
''' </summary>
Public Class FrmSettings
    Dim THFont As Font
    Dim THForeColor, THBackColor As Color

    Private Sub ChkShowHeading_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkShowHeading.CheckedChanged
        TxtHeadText.Enabled = ChkShowHeading.Checked
        BtnFont.Enabled = ChkShowHeading.Checked
        BtnForeColor.Enabled = ChkShowHeading.Checked
        BtnBackColor.Enabled = ChkShowHeading.Checked
    End Sub

    Private Sub FrmSettings_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        THFont = My.Settings.HeadFont
        THForeColor = My.Settings.HeadForeColor
        THBackColor = My.Settings.HeadBackColor

        TxtHeadText.Text = My.Settings.HeadText
        ' Forcing the box checked first means a saved False always raises CheckedChanged, so the
        ' heading controls end up disabled to match.
        ChkShowHeading.CheckState = CheckState.Checked
        ChkShowHeading.Checked = My.Settings.ShowHeading
        ImgForeColor.BackColor = THForeColor
        ImgBackColor.BackColor = THBackColor
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        My.Settings.ShowHeading = ChkShowHeading.Checked

        ' Heading values are written only while the heading is shown, so unchecking keeps the last
        ' saved font, text and colours for later.
        If ChkShowHeading.Checked = True Then
            My.Settings.HeadFont = THFont
            My.Settings.HeadText = TxtHeadText.Text
            My.Settings.HeadForeColor = THForeColor
            My.Settings.HeadBackColor = THBackColor
        End If

        My.Settings.Save()
    End Sub

    Private Sub BtnFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFont.Click
        Dim Dlg As FontDialog = New FontDialog
        Dlg.FontMustExist = True
        Dlg.AllowScriptChange = False
        Dlg.ShowApply = False
        Dlg.ShowColor = False
        Dlg.MaxSize = 50
        Dlg.Font = THFont
        Dlg.Color = My.Settings.HeadForeColor
        ' The chosen font replaces the working copy only on OK, and nothing is stored in settings
        ' until BtnOk.
        If Dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            THFont = Dlg.Font
        End If
    End Sub

    Private Sub BtnForeColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnForeColor.Click
        ' SetColor updates the field through ByRef, and the swatch is refreshed afterwards to show
        ' the result.
        SetColor(THForeColor)
        ImgForeColor.BackColor = THForeColor
    End Sub

    Private Sub BtnBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBackColor.Click
        SetColor(THBackColor)
        ImgBackColor.BackColor = THBackColor
    End Sub

    ''' <summary>
    ''' Opens the dialog at the current colour and overwrites Clr only on OK; any dialog error is
    ''' swallowed, leaving Clr as it was.
    ''' </summary>
    Private Sub SetColor(ByRef Clr As Color)
        Dim Dlg As ColorDialog
        Dlg = New ColorDialog
        Try
            Dlg.Color = Clr
            Dlg.AnyColor = True
            If Dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                Clr = Dlg.Color
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnClrBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClrBackground.Click
        Try
            ' A missing file already means no background, so FileNotFoundException is ignored
            ' while other errors are reported.
            My.Computer.FileSystem.DeleteFile(DataFolderPath & "\HeadingBack.png")
        Catch ex As IO.FileNotFoundException

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Image Error")
        End Try
    End Sub

    Private Sub BtnBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBackground.Click
        Dim FileDlg As New OpenFileDialog
        Try
            FileDlg.AddExtension = False
            FileDlg.CheckFileExists = True
            FileDlg.CheckPathExists = True
            FileDlg.Filter = "All Image Files|*.bmp;*.jpg;*.jpeg;*.png;*.gif"
            FileDlg.Multiselect = False
            FileDlg.Title = "Select Background Image"
            If FileDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    ' Loading and saving re-encodes any chosen format as PNG under one fixed name,
                    ' replacing an earlier image; Using disposes the image so the source file is
                    ' released.
                    Using Img As Image = Image.FromFile(FileDlg.FileName)
                        Img.Save(DataFolderPath & "\HeadingBack.png", Imaging.ImageFormat.Png)
                    End Using
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Image Error")
                End Try
            End If
        Catch ex As Exception

        End Try


    End Sub
End Class
