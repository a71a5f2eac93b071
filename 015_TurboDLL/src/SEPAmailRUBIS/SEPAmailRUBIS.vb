''' <summary>
''' TurboDLL.SEPAmailRUBIS: the SEPAmail files (SMR) that the suite receives.
''' </summary>
Partial Public Module SEPAmailRUBIS

    ''' <summary>
    ''' A SEPAmail file read into its missives; Nothing, with the reason in the log, when it can't
    ''' be read.
    ''' </summary>
    Public Function SMRGetMissiveFile(ByVal strFichier As String) As SEPAMAIL.SEPAMAIL_Fichier
        Dim strErreur As String = Nothing
        Dim fichier As New SEPAMAIL.SEPAMAIL_Fichier(strFichier, strErreur)
        If strErreur IsNot Nothing Then
            General.AddErreurSev2ToLog("Lecture du fichier SEPAmail " & strFichier & " : " & strErreur)
            Return Nothing
        End If
        Return fichier
    End Function

End Module
