Partial Public Module TSS

    ''' <summary>
    ''' Puts a refused (or validated) file back to its validators: its state, actor and date of
    ''' action are cleared (SYNC_FILE_TSS, by the hash of the validation), the file is to be sent
    ''' again and the smartphone link is started; the journal records it.
    ''' </summary>
    Public Sub RemiseADispostionFlux(ByVal strCheminFichier As String)
        If IsEmpty(strCheminFichier) OrElse Not File.Exists(strCheminFichier) Then Return
        Dim bdd As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleTSS.BDD
        Dim strHash As String = Convert.ToBase64String(CalculHashFichierAValider(strCheminFichier))
        BaseDeDonnees.ExecuterRequete("UPDATE SYNC_FILE_TSS SET ETAT = NULL, ACTEUR = NULL, DATE_ACTION = NULL WHERE HASH_B64 = @P1", bdd, False, Nothing, True, -1, ParametresTSS(strHash))
        BaseDeDonnees.ExecuterRequete("UPDATE AUTH_SEV2 SET ENVOI_FLUX_NECESSAIRE = @P1", bdd, False, Nothing, True, -1, ParametresTSS(True))
        BaseDeDonnees.PurgeBddMemoire(bdd)
        ContenuFichier.ResetContenuFichier(strCheminFichier)
        GestionLogs.GestionLog.InsertLog(AccesModules.ListeModule.ModuleTSS.ValeurModule, GestionLogs.CodeActionLog.Modification, GestionLogs.TypeElementLog.Fichier, Path.GetFileName(strCheminFichier), True, Nothing, True, Nothing, Nothing,
                                         "Remise à disposition des valideurs du fichier '" & Path.GetFileName(strCheminFichier) & "'", False)
        LancementTSS_Linker(Nothing)
    End Sub

    ''' <summary>
    ''' Asks for a complete synchronisation with the server: the reference date is taken again from
    ''' the server (RESYNCHRO), the files and the statements are sent again, and the smartphone link
    ''' is started.
    ''' </summary>
    Public Sub SynchronisationComplete()
        Dim bdd As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleTSS.BDD
        BaseDeDonnees.ExecuterRequete("UPDATE AUTH_SEV2 SET DATE_REFERENCE = 'RESYNCHRO', ENVOI_FLUX_NECESSAIRE = @P1, ENVOI_RELEVE_NECESSAIRE = @P1", bdd, False, Nothing, True, -1, ParametresTSS(True))
        BaseDeDonnees.PurgeBddMemoire(bdd)
        LancementTSS_Linker(Nothing)
    End Sub

    ''' <summary>
    ''' Takes a smartphone (by its one-time code) out of the exchanges of the suite: the files and
    ''' statements destined to it are forgotten. True when done; the caller then removes its row.
    ''' </summary>
    Public Function SuppressionSmartphone(ByVal objOTP As Object) As Boolean
        Dim bdd As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleTSS.BDD
        Dim dr As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT ID_TSS FROM SMARTPHONES WHERE OTP = @P1", bdd, Nothing, False, -1, Nothing, ParametresTSS(TransformeCStr(objOTP)))
        If dr Is Nothing Then Return False
        Dim strIdTss As String = TransformeCStr(dr("ID_TSS"))
        If strIdTss <> "" Then
            If BaseDeDonnees.ExecuterTransaction(New List(Of String) From {"DELETE FROM DESTINATAIRE_FILE_TSS WHERE ID_SMARTPHONE = @P1", "DELETE FROM SYNC_REL_TSS WHERE ID_SMARTPHONE = @P1"}, bdd,
                                                 New List(Of Object) From {ParametresTSS(strIdTss), ParametresTSS(strIdTss)}) < 0 Then Return False
            lstIdValnotraToResendData.Remove(strIdTss)
        End If
        BaseDeDonnees.PurgeBddMemoire(bdd)
        Return True
    End Function

End Module
