' Runs a 1–90 number-drawing board. AddLabels builds one disabled label per number, and
' BtnRandom_Click enables the label of each new draw and records the draw in Tokens and
' TokenCount. UpdateFontsizes sizes the labels to the split panel and stores each label's size in
' its Tag, which the draw handler reads back. The claim checkboxes only accept a check once enough
' numbers have been drawn, and then lock. Splitter position, board visibility and heading are kept
' in My.Settings.
Option Explicit On
Public Class FrmMain
    ''' <summary>
    ''' Loops run to Length - 2, so indices 0 to THAMBOLACOUNT - 1 are used, and index x stands for
    ''' number x + 1.
    ''' </summary>
    Private LblTokens(THAMBOLACOUNT) As Label
    ''' <summary>
    ''' Holds the previous accepted draw so that a number close to it can be redrawn; 0 means there
    ''' is no previous draw to compare against.
    ''' </summary>
    Private LastRandom As Byte
    Dim synth = New Speech.Synthesis.SpeechSynthesizer
    Private Sub BtnClose_Click(sender As System.Object, e As System.EventArgs) Handles BtnClose.Click
        Application.Exit()
    End Sub
    Private Sub AddLabels()
        FrmSplitter.Panel2MinSize = 350
        Try
            ' Tag "M" makes FrmSplitter_SplitterMoved ignore this move, so the saved distance
            ' isn't rewritten and fonts aren't resized before the labels exist. A stored distance
            ' the control rejects is swallowed.
            FrmSplitter.Tag = "M"
            FrmSplitter.SplitterDistance = My.Settings.ScrSplitter
        Catch ex As Exception

        End Try
        FrmSplitter.Tag = "A"
        For x = 0 To LblTokens.Length - 2
            LblTokens(x) = New Label()
            LblTokens(x).Dock = DockStyle.Fill
            LblTokens(x).Visible = False
            LblTokens(x).TextAlign = ContentAlignment.MiddleCenter
            LblTokens(x).Enabled = False
            LblTokens(x).Text = (x + 1).ToString("00")
            ' Fills column by tens and row by units: x = 37 gives column 3, row 7, showing "38".
            TokList.Controls.Add(LblTokens(x), Int(x / 10), x Mod 10)
        Next
    End Sub
    Private Sub ClearTambola()
        TokenCount = 0
        For x = 0 To LblTokens.Length - 2
            Tokens(x) = 0
            LblTokens(x).Enabled = False
            ' Drawn state is shown by Enabled, so resetting Enabled to False makes every number
            ' drawable again.
            LblTokens(x).Font = New Font("Calibri", LblTokens(x).Height / 2.2, FontStyle.Regular, GraphicsUnit.Point)
        Next
        LblNumber.Text = ""
        BtnRandom.Focus()
    End Sub

    Private Sub BtnRandom_Click(sender As System.Object, e As System.EventArgs) Handles BtnRandom.Click
        Dim r As Integer
        Dim cont As Boolean = False
        Dim Ran As New Random(Now.Millisecond)
        BtnRandom.Enabled = False
        Try
            Do
                ' The upper bound is exclusive, so r is in 1..90.
                r = Ran.Next(1, 91)
                If LastRandom <> 0 Then
                    ' A draw within 4 of the last one is redrawn once, for example 43 after 40.
                    ' Clearing LastRandom (Nothing is 0 for Byte) skips this check on later passes
                    ' of the loop until a number is accepted.
                    If Math.Abs(r - LastRandom) < 5 Then
                        r = Ran.Next(1, 91)
                        LastRandom = Nothing
                    End If
                End If
                ' An enabled label was already drawn, so the loop repeats until an undrawn number
                ' comes up.
                If LblTokens(r - 1).Enabled = False Then
                    Tokens(TokenCount) = r
                    TokenCount += 1
                    LblNumber.Text = r.ToString("00")


                    If ChkSpeech.Checked Then
                        ' Lets the label repaint before the blocking Speak calls run.
                        Application.DoEvents()
                        Try
                            ' Speaks each digit and then the whole value, so "07" is read as "0",
                            ' "7", "07".
                            synth.Speak(LblNumber.Text.Substring(0, 1))
                            synth.Speak(LblNumber.Text.Substring(1, 1))
                            synth.Speak(LblNumber.Text)
                        Catch ex As Exception

                        End Try

                    End If
                    LastRandom = r
                    r -= 1
                    ' The point size comes from the Tag set by UpdateFontsizes; a label whose Tag
                    ' was never set makes CSng throw, which the outer Catch swallows.
                    LblTokens(r).Font = New Font("Cambria", CSng(LblTokens(r).Tag), FontStyle.Bold, GraphicsUnit.Point)
                    LblTokens(r).Enabled = True
                    ' After the last number the handler leaves with the button still disabled, so
                    ' only Clear restarts the game.
                    If TokenCount >= THAMBOLACOUNT Then
                        MsgBox("Game is OVer", MsgBoxStyle.Exclamation)
                        BtnRandom.Enabled = False
                        BtnClear.Focus()
                        Exit Sub
                    End If
                    cont = True
                End If
            Loop Until cont
        Catch ex As Exception

        End Try
        BtnRandom.Enabled = True
        BtnRandom.Focus()


    End Sub
    Private Sub BtnClear_Click(sender As System.Object, e As System.EventArgs) Handles BtnClear.Click
        ClearTambola()
        ChkJ5.Enabled = True
        ChkRow1.Enabled = True
        ChkRow2.Enabled = True
        ChkRow3.Enabled = True
        ChkFull.Enabled = True
        ChkJ5.Checked = False
        ChkRow1.Checked = False
        ChkRow2.Checked = False
        ChkRow3.Checked = False
        ChkFull.Checked = False
        BtnRandom.Enabled = True
        BtnRandom.Focus()
    End Sub

   
    Private Sub FrmSplitter_SplitterMoved(sender As System.Object, e As System.Windows.Forms.SplitterEventArgs) Handles FrmSplitter.SplitterMoved
        ' Only user moves are saved; AddLabels sets Tag "M" while it restores the distance.
        If FrmSplitter.Tag = "A" Then
            My.Settings.ScrSplitter = FrmSplitter.SplitterDistance
            UpdateFontsizes()
        End If
    End Sub
    Private Sub UpdateFontsizes()
        Dim newfontsize As Integer
        Try


            For x = 0 To LblTokens.Length - 2
                LblTokens(x).Refresh()
                ' Every label shares the first label's size, because the board cells are equal.
                ' For example, a 50×40 cell gives 40 / 2.5 = 16.
                If x = 0 Then
                    If LblTokens(0).Width < LblTokens(0).Height Then
                        newfontsize = LblTokens(0).Width
                    Else
                        newfontsize = LblTokens(0).Height
                    End If
                    ' Integer division assignment converts back to Integer, rounding the result.
                    newfontsize /= 2.5
                End If
                ' Stored for BtnRandom_Click, which rebuilds a drawn label's font at this size.
                LblTokens(x).Tag = newfontsize
                If Not LblTokens(x).Enabled Then
                    LblTokens(x).Font = New Font("Cambria", newfontsize, FontStyle.Regular, GraphicsUnit.Point)
                Else
                    LblTokens(x).Font = New Font("Cambria", newfontsize, FontStyle.Bold, GraphicsUnit.Point)
                End If
                ' Labels are created hidden and first shown here. A zero-sized cell gives a size
                ' of 0, which Font rejects, ending the loop through the Catch.
                LblTokens(x).Visible = True
            Next
            If LblNumber.Width < LblNumber.Height Then
                newfontsize = LblNumber.Width
            Else
                newfontsize = LblNumber.Height
            End If
            LblNumber.Font = New Font("Cambria", CSng(newfontsize / 2.3), FontStyle.Regular, GraphicsUnit.Point)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ChkJ5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkJ5.CheckedChanged
        ' Five numbers must be out before this claim is accepted. Once it is checked, the box is
        ' disabled so it can't be unchecked.
        If TokenCount >= 5 Then
            ChkJ5.Enabled = Not ChkJ5.Checked
        Else
            ChkJ5.Checked = False
        End If
    End Sub

    Private Sub ChkRow_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkRow1.CheckedChanged, ChkRow2.CheckedChanged, ChkRow3.CheckedChanged
        ' All three row boxes share this handler and the four-number threshold. Each checked row
        ' locks on its own.
        If TokenCount >= 4 Then
            ChkRow1.Enabled = Not ChkRow1.Checked
            ChkRow2.Enabled = Not ChkRow2.Checked
            ChkRow3.Enabled = Not ChkRow3.Checked
        Else
            ChkRow1.Checked = False
            ChkRow2.Checked = False
            ChkRow3.Checked = False
        End If
        BtnRandom.Focus()
    End Sub
    Private Sub LoadHeading()

        ' Runs before DataFolderPath is used below to find the heading image.
        SetProductFolder()

        Try
            If My.Settings.ShowHeading = True Then
                LblHeader.Visible = True
                LblHeader.Text = My.Settings.HeadText
                LblHeader.Font = My.Settings.HeadFont
                LblHeader.ForeColor = My.Settings.HeadForeColor
                LblHeader.BackColor = My.Settings.HeadBackColor
                LblHeader.Height = LblHeader.PreferredHeight
                LblHeader.Image = Nothing
                If FileIO.FileSystem.FileExists(DataFolderPath + "\HeadingBack.png") Then
                    ' A copy of the picture is shown, since an image read from a stream needs it open.
                    Using F As New System.IO.FileStream(DataFolderPath + "\HeadingBack.png", IO.FileMode.Open, IO.FileAccess.Read), Img As Image = Image.FromStream(F)
                        LblHeader.Image = New Bitmap(Img)
                    End Using
                End If
            Else
                LblHeader.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' IUpgrade makes My.Settings.Upgrade run only once, while the flag is still False.
        If My.Settings.IUpgrade = False Then
            My.Settings.Upgrade()
            My.Settings.IUpgrade = True
        End If
        LoadHeading()

        Try
            AddLabels()
            ' The tag is set to the opposite of the saved state because PerformClick toggles it. A
            ' saved "S" therefore ends hidden, and anything else ends shown.
            If My.Settings.BoardTag = "S" Then
                BtnTokenShow.Tag = "H"
            Else
                BtnTokenShow.Tag = "S"
            End If
            BtnTokenShow.PerformClick()
            LblNumber.Text = ""
            TokenCount = 0
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Main Load")
        End Try

        ' Checks at most once per calendar day. Any difference from ProductVersion counts as an
        ' update, not only a newer value.
        If My.Settings.LastUpdateCheck.Date <> Now.Date Then
            My.Settings.LastUpdateCheck = Now
            Dim W As New Net.WebClient
            Dim CV As String = Application.ProductVersion
            ' A site that can't be reached leaves LV at the program's own version, so nothing is offered.
            Dim LV As String = CV
            Try
                LV = W.DownloadString(My.Settings.UpdateUrl)
            Catch ex As Exception

            End Try
            If LV.Trim <> CV.Trim Then
                If MsgBox("A Update for this file is Available." & vbCrLf & " Do you want to visit the product page to download latest Version?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Process.Start("http://download.cnet.com/Tambola-Adda/3000-2647_4-75958580.html")
                End If
            End If
        End If

        BtnRandom.Focus()
    End Sub

    Private Sub ChkFull_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkFull.CheckedChanged
        ' A full claim needs more than 15 numbers drawn. Accepting it stops further draws until
        ' Clear.
        If TokenCount > 15 Then
            ChkFull.Enabled = Not ChkFull.Checked
            BtnRandom.Enabled = False
        Else
            ChkFull.Checked = False
        End If
    End Sub

    Private Sub BtnTokenShow_Click(sender As System.Object, e As System.EventArgs) Handles BtnTokenShow.Click
        ' Tag "S" means the board is hidden and this click shows it; after the click, the Tag
        ' holds the new state, which is saved as BoardTag.
        If BtnTokenShow.Tag = "S" Then
            BtnTokenShow.Tag = "H"
            FrmSplitter.Panel1Collapsed = False
            ' Mono lays a board shown again out at its smallest width, so the distance left is restored.
            FrmSplitter.SplitterDistance = My.Settings.ScrSplitter
            BtnTokenShow.ImageIndex = 0
        Else
            BtnTokenShow.Tag = "S"
            FrmSplitter.Panel1Collapsed = True
            BtnTokenShow.ImageIndex = 1
        End If
        My.Settings.BoardTag = BtnTokenShow.Tag
        UpdateFontsizes()
        BtnRandom.Focus()
    End Sub

    Private Sub BtnMin_Click(sender As System.Object, e As System.EventArgs) Handles BtnMin.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub BtnWeb_Click(sender As System.Object, e As System.EventArgs) Handles BtnWeb.Click
        Process.Start("http://www.product-site.example/")
    End Sub

    Private Sub BtnSettings_Click(sender As System.Object, e As System.EventArgs) Handles BtnSettings.Click
        ' The heading is reloaded only on OK, so a cancelled dialog leaves it unchanged.
        If FrmSettings.ShowDialog = Windows.Forms.DialogResult.OK Then
            LoadHeading()
        End If
    End Sub
End Class
