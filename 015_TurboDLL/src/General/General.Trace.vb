Partial Public Module General

    ''' <summary>
    ''' Writes a step of the start of the suite (or the error that stopped it), dated, at the end of
    ''' log\&lt;strNomFichier&gt;.log beside the programs ("trace": log\trace.log), to follow a
    ''' start that doesn't reach the main window.
    ''' </summary>
    Public Sub AddTrace(ByVal strMessage As String, Optional ByVal strNomFichier As String = "trace")
        EcrireLignesLog(If(IsEmpty(strNomFichier), "trace", strNomFichier) & ".log", {Now.ToString("dd/MM/yyyy HH:mm:ss") & " : " & strMessage})
    End Sub

End Module
