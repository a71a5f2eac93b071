' Tags messages as info or error and appends them, timestamped, to a daily text file in a log
' folder beside the executable.
Imports System.IO

Module LogModule

    Public Sub LogI(ByVal Content As String)
        AddLog($"[INF] {Content}")
    End Sub

    Public Sub LogE(ByVal Content As String)
        AddLog($"[ERR] {Content}")
    End Sub

    Private Sub AddLog(ByVal Content As String)
        Try
            Dim MyPath As String = $"{Application.StartupPath}\log"
            If Not Directory.Exists(MyPath) Then Directory.CreateDirectory(MyPath)

            ' The date in the name starts a new file each day; appending keeps earlier entries.
            Dim sFilename As String = $"{MyPath}\logImport_{System.DateTime.Today.ToString("dd-MM-yyyy")}.txt"
            Using swp As StreamWriter = New StreamWriter(sFilename, True, System.Text.Encoding.GetEncoding(1252))
                swp.WriteLine($"{Date.Now.ToString("dd/MM/yyyy HH:mm:ss")} {Content}")

            End Using
        Catch ex As Exception
            ' Failures are passed on here, never thrown to the caller.
            TurboDLL.General.AddErreurSev2ToLog($"[ERR] AddLog > {ex.Message} {ex.StackTrace}")
        End Try
    End Sub

End Module
