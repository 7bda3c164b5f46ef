''' <summary>
''' Holds state shared across the program, the data folder path and a token array with its count,
''' plus a wait helper and folder setup. SetProductFolder must run before DataFolderPath is used.
''' </summary>
Module ModComm
    ''' <summary>
    ''' VB array bounds are inclusive, so this holds THAMBOLACOUNT + 1 elements, indices 0 to 90.
    ''' </summary>
    Public Tokens(THAMBOLACOUNT) As Integer
    Public TokenCount As Integer
    Public DataFolderPath As String
    Public Const THAMBOLACOUNT = 90
    Public Sub Delay(ByVal MilliSeconds As Double)
        ' Timer counts seconds, so 500 ms becomes 0.5.
        MilliSeconds /= 1000
        Dim StartTime As Double = Microsoft.VisualBasic.DateAndTime.Timer
        ' Timer starts again from 0 at midnight, so the seconds gone by are counted modulo a day.
        Do
            ' DoEvents keeps the window handling input during the wait.
            Application.DoEvents()
        Loop Until (Microsoft.VisualBasic.DateAndTime.Timer - StartTime + 86400) Mod 86400 >= MilliSeconds
    End Sub

    Public Sub SetProductFolder()
        Try
            DataFolderPath = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\" & Application.CompanyName & "\" & Application.ProductName & "\"
            If Not My.Computer.FileSystem.DirectoryExists(DataFolderPath) Then
                My.Computer.FileSystem.CreateDirectory(DataFolderPath)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Set Folder")
        End Try
    End Sub

End Module
