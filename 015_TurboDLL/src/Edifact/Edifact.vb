''' <summary>
''' TurboDLL.Edifact: the payment files in the EDIFACT syntax (PAYMUL, PAYORD) that the suite
''' sends.
''' </summary>
Public Module Edifact

    ''' <summary>
    ''' Tells whether a file is an EDIFACT interchange: its text starts with the service string
    ''' advice (UNA) or the interchange header (UNB), and it holds a message (UNH). False for any
    ''' other file and for a file that can't be read.
    ''' </summary>
    Public Function IsEdifact(ByVal strCheminFichier As String) As Boolean
        Try
            If Not File.Exists(strCheminFichier) Then Return False
            Dim strTexte As String = File.ReadAllText(strCheminFichier, Text.Encoding.Default).TrimStart()
            Return (strTexte.StartsWith("UNA") OrElse strTexte.StartsWith("UNB")) AndAlso strTexte.Contains("UNH+")
        Catch ex As Exception
            General.AddErreurSev2ToLog("IsEdifact " & strCheminFichier & " : " & ex.Message)
            Return False
        End Try
    End Function

End Module
