Partial Public Module TSS

    ''' <summary>True when another suite uses the id of this one on the server (AUTH_SEV2.DATE_REFERENCE CONFLIT).</summary>
    Public Function IsSuiteEnConflit() As Boolean
        Return TransformeCStr(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleTSS.BDD, "AUTH_SEV2", "DATE_REFERENCE")) = "CONFLIT"
    End Function

    ''' <summary>Clears the mark of new validations received (AUTH_SEV2.NOUVELLE_VALIDATION), once the files to send are shown.</summary>
    Public Sub DesactiverNouvelleValidation()
        BaseDeDonnees.ExecuterRequete("UPDATE AUTH_SEV2 SET NOUVELLE_VALIDATION = @P1", AccesModules.ListeModule.ModuleTSS.BDD, False, Nothing, True, -1, ParametresTSS(False))
        BaseDeDonnees.PurgeBddMemoire(AccesModules.ListeModule.ModuleTSS.BDD)
    End Sub

    ''' <summary>Validates a file from the suite, as a validator's smartphone would (see EnregistrerActionFlux).</summary>
    Public Function ValiderCeFlux(ByVal strCheminFichier As String) As Boolean
        Return EnregistrerActionFlux(strCheminFichier, Action.ACCEPTED)
    End Function

    ''' <summary>Refuses a file from the suite, as a validator's smartphone would.</summary>
    Public Function RefuserCeFlux(ByVal strCheminFichier As String) As Boolean
        Return EnregistrerActionFlux(strCheminFichier, Action.REFUSED)
    End Function

    ''' <summary>
    ''' Records the validation or refusal of a file by the profile logged in, when it is one of the
    ''' validators of the file and the file waits for them (message 8433 otherwise): its state,
    ''' actor and date in SYNC_FILE_TSS (by the hash of the validation), the journal, and the
    ''' smartphone link started so that the server and the smartphones learn it.
    ''' </summary>
    Private Function EnregistrerActionFlux(ByVal strCheminFichier As String, ByVal etat As Action) As Boolean
        Dim objParapheur As ParapheurValideur.ClassParapheurValideur = ContenuFichier.GetAvailableObjParapheurValideur(strCheminFichier)
        If objParapheur Is Nothing OrElse Not objParapheur.IsProfilAutoriseValidation(gstrNomUtilisateurProfilEnCours) Then
            Alerte1.AlerteAfficherMessage(8433, "", strCheminFichier, "")
            Return False
        End If
        Dim bdd As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleTSS.BDD
        Dim strHash As String = objParapheur.HashB64
        If BaseDeDonnees.RecupererDonneesDataRow("SELECT ID FROM SYNC_FILE_TSS WHERE HASH_B64 = @P1", bdd, Nothing, False, -1, Nothing, ParametresTSS(strHash)) Is Nothing Then
            BaseDeDonnees.ExecuterRequete("INSERT INTO SYNC_FILE_TSS (NOM_FICHIER, HASH_B64) VALUES (@P1, @P2)", bdd, False, Nothing, True, -1, ParametresTSS(strCheminFichier, strHash))
        End If
        Dim intLignes As Integer = BaseDeDonnees.ExecuterRequete("UPDATE SYNC_FILE_TSS SET ETAT = @P1, ACTEUR = @P2, DATE_ACTION = @P3 WHERE HASH_B64 = @P4", bdd, False, Nothing, True, -1,
                                                                 ParametresTSS(etat.ToString(), gstrNomUtilisateurProfilEnCours, Now, strHash))
        BaseDeDonnees.ExecuterRequete("UPDATE AUTH_SEV2 SET ENVOI_FLUX_NECESSAIRE = @P1", bdd, False, Nothing, True, -1, ParametresTSS(True))
        BaseDeDonnees.PurgeBddMemoire(bdd)
        ContenuFichier.ResetContenuFichier(strCheminFichier)
        If intLignes <= 0 Then Return False
        GestionLogs.GestionLog.InsertLog(AccesModules.ListeModule.ModuleTSS.ValeurModule, GestionLogs.CodeActionLog.Modification, GestionLogs.TypeElementLog.Fichier, Path.GetFileName(strCheminFichier), True, Nothing, True, objParapheur.Contenu_Fichier.Hash_Fichier, Nothing,
                                         If(etat = Action.ACCEPTED, "Validation", "Refus") & " du fichier '" & Path.GetFileName(strCheminFichier) & "'", False)
        LancementTSS_Linker(Nothing)
        Return True
    End Function

    ''' <summary>Removes a profile from the validators (its rules and its settings of validation). True when done.</summary>
    Public Function SupprimerValideur(ByVal strProfil As String) As Boolean
        Dim lstRequetes As New List(Of String) From {"DELETE FROM VALID_VALIDEUR WHERE PROFIL_SE = @P1", "DELETE FROM VALID_PROFIL WHERE PROFIL_SE = @P1"}
        Dim blnOK As Boolean = BaseDeDonnees.ExecuterTransaction(lstRequetes, AccesModules.ListeModule.ModuleTSS.BDD, New List(Of Object) From {ParametresTSS(strProfil), ParametresTSS(strProfil)}) >= 0
        BaseDeDonnees.PurgeBddMemoire(AccesModules.ListeModule.ModuleTSS.BDD)
        Return blnOK
    End Function

End Module
