''' <summary>
''' Exercises the main window as a user would, through its buttons and check boxes, and reads the
''' outcome from its labels, the board's labels, Program.Settings and the program's token state.
''' Most tests open the window with ShowMain, call numbers by clicking the random button, and wrap
''' any expected message box in a Modal that closes it. All tests share Program.Settings and the
''' token state, so they must run one at a time, which the assembly attribute in the helpers
''' enforces.
''' </summary>
Public Class MainFormTests
    <Fact>
    Public Sub ProgramStartsMainWindowAndSavesSettingsOnClose()
        ' As in ShowMain, these two settings let the window open without an update prompt, which
        ' would wait modally with no one to answer it.
        Program.Settings.IUpgrade = True
        Program.Settings.LastUpdateCheck = Now
        Program.Settings.ShowHeading = True
        Program.Settings.HeadText = "Club Night"
        Program.Settings.BoardTag = "H"
        Program.Settings.ScrSplitter = 400
        ' BoardTag is saved as H here so the reload at the end can show that closing the window
        ' saved S.
        Program.Settings.Save()
        Dim Heading As String = Nothing, Number35 As String = Nothing
        Dim Labels, Number35Column, Number35Row, Splitter As Integer
        ' Application.Run blocks until the main window closes, so the checks run from a timer on
        ' the UI thread. It fires once the message loop is up and stops itself so it runs only
        ' once. It then records what the window shows, hides the board and closes the window,
        ' which ends Run.
        Dim Start As New Timer With {.Interval = 500}
        AddHandler Start.Tick,
            Sub()
                Start.Stop()
                Dim Main As FrmMain = Program.Forms.FrmMain
                Heading = Main.LblHeader.Text
                Labels = Main.TokList.Controls.Count
                ' Index 34 is the 35th label added. The expected column 3 and row 4 fit numbers
                ' that fill columns of ten from top to bottom: 34 \ 10 = 3 and 34 Mod 10 = 4.
                Number35 = Board(Main)(34).Text
                Dim Position = Main.TokList.GetPositionFromControl(Board(Main)(34))
                Number35Column = Position.Column
                Number35Row = Position.Row
                Splitter = Main.FrmSplitter.SplitterDistance
                ' Hiding the board before closing makes the save on close store BoardTag as S.
                Main.BtnTokenShow.PerformClick()
                Main.BtnClose.PerformClick()
            End Sub
        Start.Start()

        Program.Application.Run(New String() {})

        Assert.Equal("Club Night", Heading)
        Assert.Equal(90, Labels)
        Assert.Equal("35", Number35)
        Assert.Equal(3, Number35Column)
        Assert.Equal(4, Number35Row)
        Assert.Equal(400, Splitter)
        ' Reload drops the values held in memory, so the assertion sees what the window saved on
        ' close.
        Program.Settings.Reload()
        Assert.Equal("S"c, Program.Settings.BoardTag)
    End Sub

    <Fact>
    Public Sub CallShowsANewNumberLargeAndBoldOnTheBoard()
        Using Main = ShowMain()
            CallNumbers(Main, 1)

            ' The called number is shown as two digits, for example 05. CInt recovers 5,
            ' ToString("00") must reproduce the text exactly, and label 5 sits at index 4.
            Dim Called = CInt(Main.LblNumber.Text)
            Assert.Equal(Called.ToString("00"), Main.LblNumber.Text)
            Assert.True(Board(Main)(Called - 1).Enabled)
            Assert.True(Board(Main)(Called - 1).Font.Bold)
            ' A fresh window has no calls yet, so after one call only that number's label may be
            ' enabled.
            Assert.Equal(1, Board(Main).Where(Function(L) L.Enabled).Count())
        End Using
    End Sub

    <Fact>
    Public Sub NinetyCallsCallEachNumberOnceThenTheGameIsOver()
        Using Main = ShowMain()
            ' The game-over message box is modal and would block PerformClick. Modal closes it
            ' from its timer and records that it appeared.
            Using GameOver As New Modal(Sub(Box) Box.Close())
                CallNumbers(Main, 90)
                Assert.True(GameOver.Shown)
            End Using

            ' The first 90 entries of Tokens, once sorted, must be exactly 1 to 90, so no number
            ' was skipped or called twice.
            Assert.Equal(Enumerable.Range(1, 90), Tokens.Take(90).OrderBy(Function(N) N))
            Assert.True(Board(Main).All(Function(L) L.Enabled))
            Assert.False(Main.BtnRandom.Enabled)
            Dim Last = Main.LblNumber.Text
            ' This extra click must change neither TokenCount nor the shown number once the game
            ' is over.
            CallNumbers(Main, 1)
            Assert.Equal(90, TokenCount)
            Assert.Equal(Last, Main.LblNumber.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AnnounceSpeaksDigitDigitNumber()
        Dim Folder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(Folder)
        Dim Spoken = IO.Path.Combine(Folder, "spoken")
        IO.File.WriteAllText(IO.Path.Combine(Folder, "espeak-ng"), "#!/bin/sh" & vbLf & "cat >> " & Spoken & "; echo >> " & Spoken & vbLf)
        Process.Start("chmod", "+x " & IO.Path.Combine(Folder, "espeak-ng")).WaitForExit()
        Dim Path = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Folder & ":" & Path)
        Try
            Using Main = ShowMain()
                Main.ChkSpeech.Checked = True
                CallNumbers(Main, 1)

                Dim Number = Main.LblNumber.Text
                ' A call of 07 must be spoken as three separate texts, 0, then 7, then 07, each
                ' arriving as one line.
                Assert.Equal({Number.Substring(0, 1), Number.Substring(1, 1), Number}, IO.File.ReadAllLines(Spoken))
            End Using
        Finally
            ' Restoring PATH and deleting the folder in Finally keeps a failed assertion from
            ' leaving the fake engine ahead of the real one.
            Environment.SetEnvironmentVariable("PATH", Path)
            IO.Directory.Delete(Folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub ClaimsAreTakenOnlyAfterTheirCallsAndStay()
        Using Main = ShowMain()
            ' This test pins down when each claim is accepted. Row2 is refused after 3 calls and
            ' accepted after 4, and J5 is refused after 4 and accepted after 5. An accepted claim
            ' is disabled so it can't be undone, while other claims such as Row1 stay open.
            CallNumbers(Main, 3)
            Main.ChkRow2.Checked = True
            Assert.False(Main.ChkRow2.Checked)
            CallNumbers(Main, 1)
            Main.ChkJ5.Checked = True
            Assert.False(Main.ChkJ5.Checked)
            Main.ChkRow2.Checked = True
            Assert.True(Main.ChkRow2.Checked)
            Assert.False(Main.ChkRow2.Enabled)
            Assert.True(Main.ChkRow1.Enabled)
            Assert.False(Main.ChkRow1.Checked)

            CallNumbers(Main, 1)
            Main.ChkJ5.Checked = True
            Assert.True(Main.ChkJ5.Checked)
            Assert.False(Main.ChkJ5.Enabled)

            ' Full is refused after 15 calls and accepted after 16. It then ends the game, so the
            ' call button is disabled and one more click leaves TokenCount at 16.
            CallNumbers(Main, 10)
            Main.ChkFull.Checked = True
            Assert.False(Main.ChkFull.Checked)
            CallNumbers(Main, 1)
            Main.ChkFull.Checked = True
            Assert.True(Main.ChkFull.Checked)
            Assert.False(Main.ChkFull.Enabled)
            Assert.False(Main.BtnRandom.Enabled)
            CallNumbers(Main, 1)
            Assert.Equal(16, TokenCount)
        End Using
    End Sub

    <Fact>
    Public Sub RestartClearsBoardNumberAndClaims()
        Using Main = ShowMain()
            ' After 16 calls both J5 and Full are accepted, so the reset has checked and disabled
            ' boxes to undo.
            CallNumbers(Main, 16)
            Main.ChkJ5.Checked = True
            Main.ChkFull.Checked = True

            Main.BtnClear.PerformClick()

            Assert.Equal("", Main.LblNumber.Text)
            Assert.Equal(0, TokenCount)
            Assert.True(Board(Main).All(Function(L) Not L.Enabled))
            Assert.False(Main.ChkJ5.Checked)
            Assert.True(Main.ChkJ5.Enabled)
            Assert.False(Main.ChkFull.Checked)
            Assert.True(Main.ChkFull.Enabled)
            Assert.True(Main.BtnRandom.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub BoardHidesShowsAndFollowsTheSplitter()
        ' Each BtnTokenShow click toggles the board panel and stores BoardTag at once, S when
        ' hidden and H when shown. Showing the board again restores the stored splitter distance.
        Program.Settings.BoardTag = "H"
        Program.Settings.ScrSplitter = 400
        Using Main = ShowMain()
            Main.BtnTokenShow.PerformClick()
            Assert.True(Main.FrmSplitter.Panel1Collapsed)
            Assert.Equal("S"c, Program.Settings.BoardTag)
            Main.BtnTokenShow.PerformClick()
            Assert.False(Main.FrmSplitter.Panel1Collapsed)
            Assert.Equal("H"c, Program.Settings.BoardTag)
            Assert.Equal(400, Main.FrmSplitter.SplitterDistance)

            CallNumbers(Main, 3)
            Main.BtnTokenShow.PerformClick()
            Main.BtnTokenShow.PerformClick()
            ' Hiding and showing the board must keep called labels bold and all other labels
            ' plain.
            Assert.All(Board(Main), Sub(L) Assert.Equal(L.Enabled, L.Font.Bold))

            Dim Size = Board(Main)(0).Font.Size
            ' A new splitter distance is stored in ScrSplitter at once, and a smaller board panel
            ' shrinks the label font.
            Main.FrmSplitter.SplitterDistance = 250
            Assert.Equal(250, Program.Settings.ScrSplitter)
            Assert.True(Board(Main)(0).Font.Size < Size)
        End Using
    End Sub
End Class
