' Keeps user profiles consistent between the XML configuration (GestionFichierXML.ConfigXMLSe) and
' the PROFILS_SE table of the current company database. SyncProfilXml drives the process. It
' inserts XML profiles that are missing from the table through InsererProfilDansBase. On a full
' sync it also copies table rows back into XML objects through UpdateProfilXML, removes profiles
' flagged as deleted, and saves the XML. Last, it reloads the current user's access flags and the
' navigation bar. Only profiles whose data path equals BaseDeDonnees.gstrCheminDonnees (compared
' case-insensitively) take part, so each database only syncs its own profiles.
Imports System.Text
Imports Microsoft.Win32
Imports TurboDLL
Imports TurboDLL.AccesModules

Imports ClassImpression
Imports System.Reflection
Imports Proxyv2
Imports System.Runtime.InteropServices
Imports Microsoft.Win32.TaskScheduler
Imports System.Data.OleDb
Imports ControlUtil
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Filtering
Imports SuiteEntreprise.mNavBarControl
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraNavBar


Partial Module General


    ''' <summary>
    ''' Permet la synchronisation des profils
    ''' </summary>
    ''' <param name="blnSynchroTotal">Synchro ascendante ou Descendante</param>
    ''' <remarks></remarks>
    Public Sub SyncProfilXml(ByVal blnSynchroTotal As Boolean, Optional ByVal blnNotification As Boolean = True)
        Try
            ' When profile management is off, nothing is read or written, not even the insert
            ' pass.
            If Not gblnGestionDesProfilsActivee Then
                Exit Sub
            End If

            ' The view holds every row, including those flagged PROFIL_SUPPRIME, and is sorted on
            ' PROFIL_SE so FindRows can search by profile name. Names are stored through
            ' CleanSqlArgument, so lookups must clean the XML name the same way to match.
            Dim dv As DataView = New DataView(BaseDeDonnees.RecupererDonneesBase("SELECT * FROM PROFILS_SE", ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing), "", "PROFIL_SE ASC", DataViewRowState.CurrentRows)

            ' Deletions are only collected here and applied after the DB-to-XML pass, so
            ' PROFILSCollection is not changed while it is being enumerated.
            Dim listNomDesProfilsSuppr As New List(Of String)

            For Each profil As GestionFichierXML.PROFILS In GestionFichierXML.ConfigXMLSe.PROFILSCollection
                ' The _DEFAULT_ entry is never pushed to the table or updated from it.
                If profil.NOM <> "_DEFAULT_" Then

                    If profil.CHEMINDONNEES.ToUpper = BaseDeDonnees.gstrCheminDonnees.ToUpper Then
                        'Cas d'insertion
                        If dv.FindRows(CleanSqlArgument(profil.NOM, False)).Length = 0 Then
                            ' An XML profile with no row of the same name becomes a new row; this
                            ' happens in both modes.
                            Call InsererProfilDansBase(profil)
                            'Sinon on update
                        ElseIf blnSynchroTotal Then
                            ' The second FindRows repeats the first search to get the row itself.
                            ' Length > 0 holds here because the first search already returned at
                            ' least one row.
                            Dim drv() As DataRowView = dv.FindRows(CleanSqlArgument(profil.NOM, False))
                            If drv.Length > 0 Then

                                ' A row flagged deleted is not copied into XML; the profile name
                                ' is queued for removal from the XML instead.
                                If TransformeCBool(drv(0)("PROFIL_SUPPRIME")) Then
                                    listNomDesProfilsSuppr.Add(profil.NOM)
                                Else
                                    ' False keeps the XML profile's own data, AFB and remittance
                                    ' paths; only rights, password and authorizations come from
                                    ' the row.
                                    Call UpdateProfilXML(profil, drv(0), False)
                                End If
                            End If

                        End If
                    End If
                End If
            Next

            ' Without a full sync the run stops after the insert pass, with no XML change, no save
            ' and no refresh.
            If blnSynchroTotal Then
                'Maj Xml
                For Each drv As DataRowView In dv
                    ' Rows flagged deleted, or rows belonging to another data path, are never
                    ' added to the XML.
                    If Not TransformeCBool(drv("PROFIL_SUPPRIME")) Then
                        If BaseDeDonnees.gstrCheminDonnees.ToUpper = TransformeCStr(drv("CHEMIN_DONNEES"), False, True).ToUpper Then

                            Dim blnProfilExistant As Boolean = False

                            For Each profil As GestionFichierXML.PROFILS In GestionFichierXML.ConfigXMLSe.PROFILSCollection

                                ' The XML name is cleaned before comparing so that it matches the
                                ' stored PROFIL_SE form used at insert time.
                                If CleanSqlArgument(profil.NOM, False) = TransformeCStr(drv("PROFIL_SE"), False, True) Then
                                    blnProfilExistant = True
                                    Exit For
                                End If

                            Next

                            If Not blnProfilExistant Then
                                Dim profil As New GestionFichierXML.PROFILS
                                profil.NOM = TransformeCStr(drv("PROFIL_SE"), False, True)
                                ' True also copies the three paths, since a profile built from a
                                ' row has none of its own.
                                Call UpdateProfilXML(profil, drv, True)
                                GestionFichierXML.ConfigXMLSe.PROFILSCollection.Add(profil)
                            End If
                        End If
                    End If
                Next

                Dim blnDeletionProfilEnCours As Boolean = False

                'Suppression profils
                For Each strNomProfilSuppr As String In listNomDesProfilsSuppr
                    ' Removing the profile that is currently signed in is recorded so the user can
                    ' be warned and asked to switch once the XML is saved.
                    If strNomProfilSuppr = gstrNomUtilisateurProfilEnCours Then
                        blnDeletionProfilEnCours = True
                    End If
                    GestionFichierXML.ConfigXMLSe.DeleteProfil(strNomProfilSuppr)
                Next

                ' Save happens only on a full sync, after both the additions and the deletions
                ' have been applied to the in-memory configuration.
                GestionFichierXML.ConfigXMLSe.Serialize(Nothing, True)

                If blnDeletionProfilEnCours Then

                    Call Alerte1.AlerteAfficherMessage(1146, gstrNomUtilisateurProfilEnCours, "", "")

                    ' The profile-change window opens after the save, so it works from the
                    ' already-updated profile list.
                    Call LancementFenetreChangementProfil()
                End If

                If blnNotification Then
                    gfrmMainForm.acSynchronisationProfilsXML.Show(gfrmMainForm, "Synchronisation des profils", "Synchronisation effectuée", My.Resources.data_refresh_24_24)
                End If

                'Refresh des autorisations en mémoire
                Dim indexProfilEnCoursConfig As Integer = GestionFichierXML.ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)

                ' RecupIndexProfils gives a negative index when the current profile is gone (for
                ' example just deleted), and then the in-memory flags are left as they were.
                If indexProfilEnCoursConfig >= 0 Then
                    ' Each flag reads the first authorization entry only. For example, if
                    ' ACCES_PORT decrypts to "oui", Portefeuille becomes True; any other text
                    ' gives False.
                    AccesModule.Profil.Portefeuille = IIf(DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection.Item(indexProfilEnCoursConfig).AUTORISATIONSCollection.Item(0).ACCES_PORT) = "oui", True, False)
                    AccesModule.Profil.Virement = IIf(DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection.Item(indexProfilEnCoursConfig).AUTORISATIONSCollection.Item(0).ACCES_VIR) = "oui", True, False)
                    AccesModule.Profil.VirementEuropeen = IIf(DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection.Item(indexProfilEnCoursConfig).AUTORISATIONSCollection.Item(0).ACCES_VIREUR) = "oui", True, False)
                    AccesModule.Profil.Prelevement = IIf(DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection.Item(indexProfilEnCoursConfig).AUTORISATIONSCollection.Item(0).ACCES_PREL) = "oui", True, False)
                    AccesModule.Profil.Releve = IIf(DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection.Item(indexProfilEnCoursConfig).AUTORISATIONSCollection.Item(0).ACCES_REL) = "oui", True, False)
                    AccesModule.Profil.Transmission = IIf(DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection.Item(indexProfilEnCoursConfig).AUTORISATIONSCollection.Item(0).ACCES_TRANS) = "oui", True, False)
                    AccesModule.Profil.Societe = IIf(DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection.Item(indexProfilEnCoursConfig).AUTORISATIONSCollection.Item(0).ACCES_SOC) = "oui", True, False)
                    AccesModule.Profil.VirementInternational = IIf(DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection.Item(indexProfilEnCoursConfig).AUTORISATIONSCollection.Item(0).ACCES_VIRINT) = "oui", True, False)
                    AccesModule.Profil.MT101 = IIf(DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection.Item(indexProfilEnCoursConfig).AUTORISATIONSCollection.Item(0).ACCES_OPESWIFT) = "oui", True, False)
                    AccesModule.Profil.SEPACreditTransfert = IIf(DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection.Item(indexProfilEnCoursConfig).AUTORISATIONSCollection.Item(0).ACCES_SCT) = "oui", True, False)
                    AccesModule.Profil.SEPADebitDirect = IIf(DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection.Item(indexProfilEnCoursConfig).AUTORISATIONSCollection.Item(0).ACCES_SDD) = "oui", True, False)
                    AccesModule.Profil.SEPADebitDirectB2b = IIf(DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection.Item(indexProfilEnCoursConfig).AUTORISATIONSCollection.Item(0).ACCES_SDD_B2B) = "oui", True, False)
                    AccesModule.Profil.SEPAmailRUBIS = IIf(DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection.Item(indexProfilEnCoursConfig).AUTORISATIONSCollection.Item(0).ACCES_SMR) = "oui", True, False)
                End If


                ' The navigation bar is rebuilt last so its groups and links reflect the refreshed
                ' flags.
                Call mNavBarControl.NavBarControlMajGroupEtLink()

            End If

        Catch ex As Exception
            ' Any exception stops the sync where it is and goes to the general handler. Changes
            ' made in memory before the save at this point are not written to the XML.
            Call (New Alerte1.GestionDesExceptionsNonInterceptees(False)).OnException(Nothing, ex)
        End Try
    End Sub

    ''' <summary>
    ''' A partir du profil passé en paramètre, créer l'enregistrement dans la base
    ''' </summary>
    ''' <param name="profil"></param>
    ''' <remarks></remarks>
    Public Sub InsererProfilDansBase(ByVal profil As GestionFichierXML.PROFILS, Optional ByVal strCheminDonnees As String = Nothing)

        ' Without an explicit path, only profiles of the current database are inserted. Passing
        ' strCheminDonnees skips this check and targets that path instead.
        If profil.CHEMINDONNEES.ToUpper <> BaseDeDonnees.gstrCheminDonnees.ToUpper AndAlso strCheminDonnees Is Nothing Then
            Exit Sub
        End If


        'Création des lignes d'insertion de profil
        Dim strBuilder As New StringBuilder("INSERT INTO PROFILS_SE (PROFIL_SE,DATE_MODIF,DROIT_ADMIN,MDP,DROIT_GESTIONNAIRE_RISQUE,RESTRICTION_COMPTE,CHEMIN_DONNEES,CHEMIN_AFB,CHEMIN_REMISE,ACCES_PORT,ACCES_PREL,ACCES_SDD,ACCES_SMR,ACCES_VIR,ACCES_SCT,ACCES_OPESWIFT,ACCES_VIREUR,ACCES_VIRINT,ACCES_REL,ACCES_SOC,ACCES_TRANS,INTERDIRE_VISU_HISTO,INTERDIRE_VISU_JOURNAL_TELETRANS,INTERDIRE_VISU_VIREMENTS_SALAIRE,INTERDIRE_VISU_JOURNAL_ACTION,INTERDIRE_GESTION_CLIENT) VALUES (")

        ' The name is cleaned the same way SyncProfilXml and UpdateProfilXML clean it for lookups,
        ' so later searches find this row.
        strBuilder.Append("'" & CleanSqlArgument(profil.NOM, False) & "',")
        strBuilder.Append(FormaterDate(Now, True) & ",")
        strBuilder.Append(CodeCrypteToBoolean(profil.DROITS_ADMINISTRATEUR, False) & ",")
        ' Free-text fields are escaped by doubling single quotes, while encrypted flags go through
        ' CodeCrypteToBoolean before being written as values.
        strBuilder.Append("'" & Replace(profil.PASSWORD, "'", "''") & "',")
        strBuilder.Append(CodeCrypteToBoolean(profil.DROITS_MANAGER_RISQUE, False) & ",")
        ' The Boolean goes into the SQL text through string concatenation, not through
        ' CodeCrypteToBoolean like the other rights.
        strBuilder.Append(profil.RESTREINDRE_SOCIETES_COMPTES & ",")
        strBuilder.Append("'" & Replace(profil.CHEMINDONNEES, "'", "''") & "',")
        strBuilder.Append("'" & Replace(profil.CHEMINAFB, "'", "''") & "',")
        strBuilder.Append("'" & Replace(profil.CHEMINREMISES, "'", "''") & "',")


        'Ici on est sur un profil résultant d'un synchro avec d'autre profil existant dans la bdd
        'Il y'a donc un autorisation pour chaque profil existant dans les autres bases

        For Each autorisations As GestionFichierXML.AUTORISATIONS In profil.AUTORISATIONSCollection
            ' The column list has room for one block of twelve access values in this order, so the
            ' statement only lines up when the collection holds a single entry. UpdateProfilXML
            ' always builds exactly one entry.
            strBuilder.Append(CodeCrypteToBoolean(autorisations.ACCES_PORT, False) & ",")
            strBuilder.Append(CodeCrypteToBoolean(autorisations.ACCES_PREL, False) & ",")
            strBuilder.Append(CodeCrypteToBoolean(autorisations.ACCES_SDD, False) & ",")
            strBuilder.Append(CodeCrypteToBoolean(autorisations.ACCES_SMR, False) & ",")
            strBuilder.Append(CodeCrypteToBoolean(autorisations.ACCES_VIR, False) & ",")
            strBuilder.Append(CodeCrypteToBoolean(autorisations.ACCES_SCT, False) & ",")
            strBuilder.Append(CodeCrypteToBoolean(autorisations.ACCES_OPESWIFT, False) & ",")
            strBuilder.Append(CodeCrypteToBoolean(autorisations.ACCES_VIREUR, False) & ",")
            strBuilder.Append(CodeCrypteToBoolean(autorisations.ACCES_VIRINT, False) & ",")
            strBuilder.Append(CodeCrypteToBoolean(autorisations.ACCES_REL, False) & ",")
            strBuilder.Append(CodeCrypteToBoolean(autorisations.ACCES_SOC, False) & ",")
            strBuilder.Append(CodeCrypteToBoolean(autorisations.ACCES_TRANS, False) & ",")
        Next
        strBuilder.Append(CodeCrypteToBoolean(profil.INTERDIRE_HISTORIQUE, False) & ",")
        strBuilder.Append(CodeCrypteToBoolean(profil.INTERDIRE_JOURNAL_TELETRANSMISSION, False) & ",")
        strBuilder.Append(CodeCrypteToBoolean(profil.INTERDIRE_VISU_VIREMENTS_SALAIRE, False) & ",")
        strBuilder.Append(CodeCrypteToBoolean(profil.INTERDIRE_JOURNAL_ACTION, False) & ",")
        ' The last value has no trailing comma, which closes the VALUES list correctly.
        strBuilder.Append(CodeCrypteToBoolean(profil.INTERDIRE_GESTION_CLIENT, False))
        strBuilder.Append(")")


        ' The profile row and its restriction rows go into one list so they are executed as one
        ' transaction.
        Dim Sql As New List(Of String)

        Sql.Add(strBuilder.ToString)

        If profil.RESTREINDRE_SOCIETES_COMPTES Then
            ' Restriction rows are written only when the restriction flag is set, one row per
            ' company/account pair.
            For Each Restriction As GestionFichierXML.SOCIETE_COMPTE In profil.LISTE_SOCIETES_COMPTES
                ' CLng needs numeric codes; a non-numeric SOC_CODE or DOS_CODE throws before
                ' anything is executed.
                Sql.Add("INSERT INTO RESTRICTION_COMPTE_PROFIL (PROFIL_SE, SOC_CODE, DOS_CODE) VALUES ('" _
                       & CleanSqlArgument(profil.NOM, False) & "'," & CLng(Restriction.SOC_CODE) & "," & CLng(Restriction.DOS_CODE) & ")")
            Next
        End If

        'Dans ce cas on est dans une synchro ascendante
        'Un profil a été créer et n'existe donc pas dans les autres bases de données
        'On effectue l'insert dans la bdd indiquée dans le XML

        If strCheminDonnees IsNot Nothing AndAlso strCheminDonnees.ToUpper <> BaseDeDonnees.gstrCheminDonnees.ToUpper Then

            Dim cnSeSoc As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & getBddPass() & ";Data Source=" & System.IO.Path.Combine(strCheminDonnees, "SE_socw.accdb") & ";Mode=" & 3 & ";Persist Security Info=False")
            cnSeSoc.Open()

            BaseDeDonnees.ExecuterTransaction(Sql, cnSeSoc)
            cnSeSoc.Close()

        Else
            ' The default case writes to the current company database through the module's own
            ' connection.
            BaseDeDonnees.ExecuterTransaction(Sql, ListeModule.ModuleSociete.BDD(), Nothing)
        End If

    End Sub


    ''' <summary>
    ''' Copies one PROFILS_SE row into an XML profile object in place. Rights are re-encrypted with
    ''' BooleanToCodeCrypte; the caller must add the object to PROFILSCollection if it is new.
    ''' </summary>
    Public Sub UpdateProfilXML(ByRef profil As GestionFichierXML.PROFILS, ByVal drv As DataRowView, Optional ByVal blnNew As Boolean = False)

        profil.DROITS_ADMINISTRATEUR = BooleanToCodeCrypte(TransformeCBool(drv("DROIT_ADMIN")))
        profil.PASSWORD = TransformeCStr(drv("MDP"), False, True)
        profil.DROITS_MANAGER_RISQUE = BooleanToCodeCrypte(TransformeCBool(drv("DROIT_GESTIONNAIRE_RISQUE")))
        profil.RESTREINDRE_SOCIETES_COMPTES = TransformeCBool(drv("RESTRICTION_COMPTE"))
        profil.INTERDIRE_GESTION_CLIENT = BooleanToCodeCrypte(TransformeCBool(drv("INTERDIRE_GESTION_CLIENT")))
        profil.INTERDIRE_HISTORIQUE = BooleanToCodeCrypte(TransformeCBool(drv("INTERDIRE_VISU_HISTO")))
        profil.INTERDIRE_JOURNAL_TELETRANSMISSION = BooleanToCodeCrypte(TransformeCBool(drv("INTERDIRE_VISU_JOURNAL_TELETRANS")))
        profil.INTERDIRE_VISU_VIREMENTS_SALAIRE = BooleanToCodeCrypte(TransformeCBool(drv("INTERDIRE_VISU_VIREMENTS_SALAIRE")))
        profil.INTERDIRE_JOURNAL_ACTION = BooleanToCodeCrypte(TransformeCBool(drv("INTERDIRE_VISU_JOURNAL_ACTION")))

        ' Paths are only set for profiles created from the table; existing XML profiles keep the
        ' paths of the machine they were written on.
        If blnNew Then

            profil.CHEMINAFB = TransformeCStr(drv("CHEMIN_AFB"), False, True)
            profil.CHEMINDONNEES = TransformeCStr(drv("CHEMIN_DONNEES"), False, True)
            profil.CHEMINREMISES = TransformeCStr(drv("CHEMIN_REMISE"), False, True)

        End If

        If profil.AUTORISATIONSCollection Is Nothing Then
            profil.AUTORISATIONSCollection = New Install_CheckSum.AUTORISATIONSCollection
        Else
            ' Old authorization entries are cleared so exactly one entry remains, matching the
            ' single block InsererProfilDansBase expects.
            profil.AUTORISATIONSCollection.Clear()
        End If

        profil.AUTORISATIONSCollection.Add(New GestionFichierXML.AUTORISATIONS)

        ' This loop runs once, over the single entry added just above. ACCES_SDD_B2B is not set
        ' here.
        For Each auth As GestionFichierXML.AUTORISATIONS In profil.AUTORISATIONSCollection

            auth.ACCES_OPESWIFT = BooleanToCodeCrypte(TransformeCBool(drv("ACCES_OPESWIFT")))
            auth.ACCES_PORT = BooleanToCodeCrypte(TransformeCBool(drv("ACCES_PORT")))
            auth.ACCES_PREL = BooleanToCodeCrypte(TransformeCBool(drv("ACCES_PREL")))
            auth.ACCES_REL = BooleanToCodeCrypte(TransformeCBool(drv("ACCES_REL")))
            auth.ACCES_SCT = BooleanToCodeCrypte(TransformeCBool(drv("ACCES_SCT")))
            auth.ACCES_SDD = BooleanToCodeCrypte(TransformeCBool(drv("ACCES_SDD")))
            auth.ACCES_SMR = BooleanToCodeCrypte(TransformeCBool(drv("ACCES_SMR")))
            auth.ACCES_SOC = BooleanToCodeCrypte(TransformeCBool(drv("ACCES_SOC")))
            auth.ACCES_TRANS = BooleanToCodeCrypte(TransformeCBool(drv("ACCES_TRANS")))
            auth.ACCES_VIR = BooleanToCodeCrypte(TransformeCBool(drv("ACCES_VIR")))
            auth.ACCES_VIRINT = BooleanToCodeCrypte(TransformeCBool(drv("ACCES_VIRINT")))
            auth.ACCES_VIREUR = BooleanToCodeCrypte(TransformeCBool(drv("ACCES_VIREUR")))

        Next

        ' The restriction list is only rebuilt when the row is restricted; otherwise any list
        ' already on the profile is left unchanged.
        If TransformeCBool(drv("RESTRICTION_COMPTE")) Then
            ' Pairs are read from the current company database and sorted by SOC_CODE then
            ' DOS_CODE, so the XML order stays stable from one sync to the next.
            Dim dvSocCpt As New DataView(BaseDeDonnees.RecupererDonneesBase("SELECT DOS_CODE, SOC_CODE FROM RESTRICTION_COMPTE_PROFIL WHERE PROFIL_SE = '" & CleanSqlArgument(profil.NOM, False) & "'", ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing), "", "SOC_CODE, DOS_CODE", DataViewRowState.CurrentRows)
            If profil.LISTE_SOCIETES_COMPTES Is Nothing Then
                profil.LISTE_SOCIETES_COMPTES = New GestionFichierXML.LISTE_SOCIETES_COMPTES

            Else
                profil.LISTE_SOCIETES_COMPTES.Clear()

            End If

            For Each drVSoc As DataRowView In dvSocCpt
                ' Codes are passed as strings, SOC first then DOS. A null code would make CStr
                ' throw, which ends the calling sync in its handler.
                profil.LISTE_SOCIETES_COMPTES.Add(New GestionFichierXML.SOCIETE_COMPTE(CStr(drVSoc.Item("SOC_CODE")), CStr(drVSoc.Item("DOS_CODE"))))
            Next

        End If

    End Sub


End Module
