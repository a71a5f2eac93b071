Partial Public Module General

    ''' <summary>
    ''' valide que l'adresse mail passée est au format xxx@yyy.zzzz. Joined from 013's General.GetRawEtEcrireRapport.vb.
    ''' </summary>
    Public Function isMailValide(ByVal emailaddress As String) As Boolean
        ' Acceptance follows MailAddress parsing, which is looser than the summary says. For
        ' example, "a@b" passes. Only FormatException is caught, so a null or empty address throws
        ' to the caller.
        Try
            Dim m As New System.Net.Mail.MailAddress(emailaddress)
            Return True
        Catch ex As FormatException
            Return False
        End Try
    End Function

    ''' <summary>Writes a dated line to the import log (log\logImport.txt beside the programs).</summary>
    Public Sub wLog(ByVal strMessage As String)
        EcrireLignesLog("logImport.txt", {Date.Now.ToShortDateString & " " & Date.Now.ToShortTimeString & " => " & strMessage})
    End Sub

End Module
