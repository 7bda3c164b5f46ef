<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Helpers
    ''' <summary>
    ''' Opens a new main window as a user who has already had today's update check.
    ''' </summary>
    Public Function ShowMain() As FrmMain
        Program.Settings.IUpgrade = True
        Program.Settings.LastUpdateCheck = Now
        Dim Main As New FrmMain
        Main.Show()
        Return Main
    End Function

    Public Sub CallNumbers(ByVal Main As FrmMain, ByVal Count As Integer)
        For I = 1 To Count
            Main.BtnRandom.PerformClick()
        Next
    End Sub

    ''' <summary>
    ''' The board's labels, in the order the program adds them: number 1 first.
    ''' </summary>
    Public Function Board(ByVal Main As FrmMain) As List(Of Label)
        Return Main.TokList.Controls.Cast(Of Label).ToList()
    End Function
End Module

''' <summary>
''' Answers the first modal window (a message box or a dialog) that opens on this thread while
''' it lives, as a user would.
''' </summary>
Public Class Modal
    Implements IDisposable
    Private WithEvents Watch As New Timer With {.Interval = 200}
    Private ReadOnly Answer As Action(Of Form)
    Public Shown As Boolean

    Public Sub New(ByVal Answer As Action(Of Form))
        Me.Answer = Answer
        Watch.Start()
    End Sub

    Private Sub Watch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Watch.Tick
        For Each F As Form In Application.OpenForms
            If F.Modal Then
                Watch.Stop()
                Shown = True
                Answer(F)
                Exit For
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Watch.Dispose()
    End Sub
End Class
