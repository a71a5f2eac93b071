''' <summary>
''' The log of the proxy settings: Ecrit_Log of 014 (DiversTurboUpdate.vb), which
''' InitialisationProxyINI (MainProxy.vb) calls; 014 keeps its own for its other callers.
''' </summary>
Module Journal

    Public Sub Ecrit_Log(ByRef Msg As String)
        Dim FlLog As Integer
        On Error Resume Next
        FlLog = FreeFile()
        FileOpen(FlLog, Application.StartupPath & "\" & "logTurboUpdate.txt", OpenMode.Append)
        PrintLine(FlLog, DateTime.Now & " " & Msg)
        FileClose(FlLog)
    End Sub

End Module
