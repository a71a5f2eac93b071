' Keeps the TSS validation profiles and their smartphones on screen and in step with the database,
' and reloads everything when the user picks another data folder. RemplirGrille loads VALID_PROFIL
' and SMARTPHONES into dtProfils and dtSmarphones and adds in-memory ETAT columns. The smaller
' Update methods then change single smartphone rows by ID, and UpdateStateUser rolls smartphone
' states up into a state for the owning profile. On a folder change, FermetureAutorisee must
' approve first; pending profile edits are then written, the databases are closed and reopened,
' and configuration, profile sync, ID and grids are reloaded in that order.
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules.AccesModule
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.LanceurGeneral
Imports TurboDLL.GestionFichierXML
Imports TurboDLL.TSS
Imports TurboDLL.GestionLogs
Imports TurboDLL.GestionLogs.GestionLog
Imports TurboDLL.ParapheurValideur
Imports DevExpress.XtraEditors
Imports System.IO
Imports TurboDLL.Alerte1
Imports TurboDLL.General
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class FormGestionSmartphone
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub cbeCheminDonnees_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeCheminDonnees.SelectedIndexChanged
        ' blnChargement is raised around programmatic changes to the combo, such as the revert
        ' below, so those changes skip the save-and-reload path.
        If blnChargement = True Then Exit Sub

        ' FermetureAutorisee asks for confirmation about inconsistent profiles; answering No to
        ' any question keeps the previous folder selected.
        If FermetureAutorisee() = True Then
            Dim lstrRequetes As New List(Of String)
            Dim strQuery As String = ""
            For Each row As DataRow In dtProfils.Rows
                ' Builds one UPDATE per profile row, with quotes doubled in the text values. The
                ' Boolean is concatenated directly, so it reaches the SQL as the text True or
                ' False.
                strQuery = "UPDATE VALID_PROFIL SET ADRESSEMAIL = '" & Replace(row("ADRESSEMAIL").ToString(), "'", "''") & "', " & _
                    "VALIDATION = " & CBool(row("VALIDATION")) & _
                    " WHERE PROFIL_SE = '" & Replace(row("PROFIL_SE").ToString(), "'", "''") & "'"
                lstrRequetes.Add(strQuery)
                ' A profile that no longer validates is removed as actor from every SYNC_FILE_TSS
                ' entry it held, and that entry's state and action date are cleared.
                If CBool(row("VALIDATION")) = False Then

                    strQuery = "UPDATE SYNC_FILE_TSS SET DATE_ACTION = NULL, ETAT = NULL, ACTEUR = NULL " & _
                            "WHERE ACTEUR = '" & Replace(row("PROFIL_SE").ToString(), "'", "''") & "'"
                    lstrRequetes.Add(strQuery)
                End If

            Next
            ' All statements run as one transaction on the current connection, which must happen
            ' before that connection is closed further down.
            ExecuterTransaction(lstrRequetes, ModuleTSS.BDD)
            ' SaveOptions and LancementTSS_Linker run with the path kept in gstrCheminDonneesSave,
            ' before the global is switched to the new selection.
            gstrCheminDonnees = gstrCheminDonneesSave
            SaveOptions()
            LancementTSS_Linker()
        Else
            ' Puts back the last accepted folder with the guard flag raised, so this handler does
            ' not run its reload for the reverted value.
            blnChargement = True
            cbeCheminDonnees.SelectedItem = strLastCheminDonnees
            blnChargement = False
            Exit Sub
        End If

        ' Remembered so that a later refused change can revert to this folder.
        strLastCheminDonnees = cbeCheminDonnees.SelectedItem

        ' The connection is closed before gstrCheminDonnees changes and reopened read-write on the
        ' new folder. Every following call reads from that reopened base.
        FermetureBasesDeDonnees()
        gstrCheminDonnees = cbeCheminDonnees.SelectedItem
        OuvertureBasesDeDonnees(ADODB.ConnectModeEnum.adModeReadWrite, False)
        ChargementConfigXML()
        LanceurGeneralMainTSS()
        ' The certificate is expected at Keys\TSS\<matricule>.p12 under the new data folder.
        gstrCurrentCertificatePath = Path.Combine(gstrCheminDonnees, "Keys\TSS\" & NumeroSerie.Matricule & ".p12")
        SynchroProfil()
        ' A Nothing ID means the suite is not activated here. The grid is still filled, but
        ' ObligationActivationSuite(False) leaves it disabled.
        gstrId = RecupererID()
        RemplirGrille()
        If gstrId Is Nothing Then
            ObligationActivationSuite(False)
            SimpleButtonActiverSuite.Enabled = False
        Else
            LoadOptions()
            ObligationActivationSuite(True)
            lblIdSuite_Value.Text = gstrId
        End If
        RemplirService()
        ' The checkbox mirrors the ACTIF field stored in AUTH_SEV2.
        ckeActiverSuite.Checked = TransformeCBool(RecupererDonneeChamp(ModuleTSS.BDD, _
                                                                       "AUTH_SEV2", _
                                                                       "ACTIF"))
    End Sub

    Private Sub sbReinit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbReinit.Click
        ' Runs only on OK. Emptying AUTH_SEV2 also clears the ACTIF flag read when a folder is
        ' loaded, so the checkbox is reset to match.
        If AlerteAfficherMessage(MsgTypeEnum.Reinitialisation) = MsgBoxResult.Ok Then
            ExecuterRequete("DELETE FROM AUTH_SEV2", ModuleTSS.BDD)
            SupprimerDonneeTSS()
            ckeActiverSuite.Checked = False
            ChargementConfigXML()
            LanceurGeneralMainTSS()
            XtraTabControl.SelectedTabPage = XtraTabPageActivation

            ' Records in the report which current profile user ran the reinitialisation.
            AddEntreeRapport("Ce jeu de base de données a été reinitialisé par '" & gstrNomUtilisateurProfilEnCours & "'")

            ' Apostrophes in the product name become spaces before the text is translated and
            ' logged.
            InsertLog("TSS", _
                      CodeActionLog.Start, _
                      TypeElementLog.Enrolment, _
                      "", _
                      True, _
                      , _
                      True, _
                      , _
                      , _
                      Traduire("Reinitialisation de " & Replace(gstrNomProduitValnotra, "'", " ")), _
                      True)
        End If
    End Sub

    Private Sub CheckEditTransAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEditTransAuto.CheckedChanged
        ' The transmission profile can be chosen only while automatic transmission is ticked.
        ComboBoxEditProfilTransmission.Enabled = CheckEditTransAuto.Checked
    End Sub

    Private Sub ComboBoxEditProfilTransmission_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEditProfilTransmission.SelectedIndexChanged
        ' The warning shows only when a profile is chosen, the parapheur is active, and that
        ' profile lacks the "T" right.
        lblProfilNonAutoriseTransport.Visible = (ComboBoxEditProfilTransmission.EditValue IsNot Nothing AndAlso Parapheur_fct_Parapheur_Active() AndAlso Not Parapheur_fct_droits_profil_en_cours("T", ComboBoxEditProfilTransmission.EditValue))
    End Sub

#Region " METHODES "

    ''' <summary>
    ''' Three outcomes: with True and no ID, only the activation button and its info label show.
    ''' With True and an ID, the button hides and the profile, smartphone, count and service
    ''' controls become usable. With False, everything stays hidden or disabled.
    ''' </summary>
    Public Sub ObligationActivationSuite(ByVal blnActivationSuite As Boolean)
        SimpleButtonActiverSuite.Visible = (blnActivationSuite AndAlso gstrId Is Nothing)
        LabelControlInfoActivation.Visible = (blnActivationSuite AndAlso gstrId Is Nothing)
        SimpleButtonAdd.Enabled = (blnActivationSuite AndAlso gstrId IsNot Nothing)
        SimpleButtonSuppr.Enabled = (blnActivationSuite AndAlso gstrId IsNot Nothing)
        GridControlProfil.Enabled = (blnActivationSuite AndAlso gstrId IsNot Nothing)
        GroupControlNbEcritures.Enabled = (blnActivationSuite AndAlso gstrId IsNot Nothing)
        GridControlSmartphone.Enabled = (blnActivationSuite AndAlso gstrId IsNot Nothing)
        XtraTabPageService.PageEnabled = (blnActivationSuite AndAlso gstrId IsNot Nothing)
    End Sub

    ''' <summary>
    ''' Fills the data folder combo with each distinct folder named by the configured profiles.
    ''' </summary>
    Private Sub RemplirCombosBases()
        'Liste comboBox
        Dim lListeBases As New List(Of String)
        For Each lProfil As PROFILS In ConfigXMLSe.PROFILSCollection
            ' Upper-casing makes folders that differ only by letter case count as one entry.
            Dim strBase As String = UCase(lProfil.CHEMINDONNEES)
            Dim bln As Boolean = True
            For Each str As String In lListeBases
                If strBase = str Then
                    bln = False
                    Exit For
                End If
            Next
            If bln Then
                lListeBases.Add(strBase)
            End If
        Next

        'Ajout dans Le combo
        cbeCheminDonnees.Properties.Items.BeginUpdate()
        cbeCheminDonnees.Properties.Items.Clear()
        For Each str As String In lListeBases
            cbeCheminDonnees.Properties.Items.Add(str)
        Next
        ' The current folder is upper-cased as well, so it can match an item added above.
        cbeCheminDonnees.SelectedItem = UCase(gstrCheminDonnees)
        cbeCheminDonnees.Properties.Items.EndUpdate()
    End Sub

    Private Sub RemplirGrille()
        ' The ETAT column exists only in memory and is filled afterwards by UpdateStateUser for
        ' each profile.
        dtProfils = RecupererDonneesBase("SELECT * FROM VALID_PROFIL", ModuleTSS.BDD)
        If dtProfils IsNot Nothing Then
            dtProfils.Columns.Add(New DataColumn("ETAT", GetType(Int32)))
            Me.GridControlProfil.DataSource = dtProfils
        End If

        dtSmarphones = RecupererDonneesBase("SELECT * FROM SMARTPHONES", ModuleTSS.BDD)
        If dtSmarphones IsNot Nothing Then
            dtSmarphones.Columns.Add(New DataColumn("ETAT", GetType(Int32)))
            dtSmarphones.Columns.Add(New DataColumn("ETAT_LITERAL"))
            For Each row As DataRow In dtSmarphones.Rows
                ' Maps STATE to ETAT: "OK" gives 2 (Validé), "KO" gives 0 (Invalidé), and any
                ' other value, including an empty or null state, gives 1 (En attente).
                If row("STATE").ToString() <> "OK" AndAlso _
                    row("STATE").ToString() <> "KO" Then
                    row("ETAT") = 1
                    row("ETAT_LITERAL") = "En attente"
                ElseIf row("STATE").ToString() = "KO" Then
                    row("ETAT") = 0
                    row("ETAT_LITERAL") = "Invalidé"
                Else
                    row("ETAT") = 2
                    row("ETAT_LITERAL") = "Validé"
                End If
            Next
            ' Rebinding resets the grid focus, so the focused row handle is saved and restored
            ' around it.
            Dim lngRowFocused As Integer = Me.GridViewSmartphone.FocusedRowHandle
            Me.GridControlSmartphone.DataSource = dtSmarphones
            ' Only the smartphones of the profile focused in the profile grid are shown; quotes in
            ' its name are doubled for the filter expression.
            Me.GridViewSmartphone.ActiveFilterString = "PROFIL_SE = '" & _
                Replace(Me.GridViewProfil.GetFocusedRowCellDisplayText("PROFIL_SE"), "'", "''") & "'"
            Me.GridViewSmartphone.FocusedRowHandle = lngRowFocused

            ' Profile ETAT values are computed only after the smartphone table is loaded, because
            ' the rollup reads it.
            For Each rowProfil As DataRow In dtProfils.Rows
                UpdateStateUser(rowProfil("PROFIL_SE").ToString())
            Next
        End If
    End Sub

    ''' <summary>
    ''' Reloads and maps the smartphone table exactly like RemplirGrille. It does not rebind
    ''' GridControlSmartphone or recompute profile ETAT values.
    ''' </summary>
    Public Sub UdateGrille()
        dtSmarphones = RecupererDonneesBase("SELECT * FROM SMARTPHONES", ModuleTSS.BDD)
        If dtSmarphones IsNot Nothing Then
            dtSmarphones.Columns.Add(New DataColumn("ETAT", GetType(Int32)))
            dtSmarphones.Columns.Add(New DataColumn("ETAT_LITERAL"))
            For Each row As DataRow In dtSmarphones.Rows
                If row("STATE").ToString() <> "OK" AndAlso _
                    row("STATE").ToString() <> "KO" Then
                    row("ETAT") = 1
                    row("ETAT_LITERAL") = "En attente"
                ElseIf row("STATE").ToString() = "KO" Then
                    row("ETAT") = 0
                    row("ETAT_LITERAL") = "Invalidé"
                Else
                    row("ETAT") = 2
                    row("ETAT_LITERAL") = "Validé"
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Checks only when smartphones exist and the suite is active; otherwise returns True. It makes
    ''' three passes, and only a No answer stops the check. Non-validating, non-Releve profiles that
    ''' still own smartphones are flagged first. Validating profiles with smartphones but no service
    ''' joined through VALID_VALIDEUR come next. Last are non-validating profiles that are still
    ''' attached to a service.
    ''' </summary>
    Private Function FermetureAutorisee() As Boolean
        If dtSmarphones.Rows.Count > 0 AndAlso _
            IsSuiteActive() Then
            For Each rowProfil In SelectionTable(dtProfils, "VALIDATION = False and Releve = False")
                If SelectionTable(dtSmarphones, "PROFIL_SE = '" & _
                    Replace(TransformeCStr(rowProfil("PROFIL_SE")), "'", "''") & "'").Length > 0 Then
                    If AlerteAfficherMessage(MsgTypeEnum.BDD_ProfilInvalideAvecSmartphoneActif, _
                                             TransformeCStr(rowProfil("PROFIL_SE"))) = MsgBoxResult.No Then
                        Return False
                    End If
                End If
            Next
            For Each rowProfil In SelectionTable(dtProfils, "VALIDATION = True")
                If SelectionTable(dtSmarphones, "PROFIL_SE = '" & _
                        Replace(TransformeCStr(rowProfil("PROFIL_SE")), "'", "''") & "'").Length > 0 AndAlso _
                        RecupererDonneesDataRow("SELECT VALID_SERVICE.ID_SERVICE" & _
                                                " FROM VALID_SERVICE, VALID_VALIDEUR" & _
                                                " WHERE PROFIL_SE = '" & _
                                                Replace(TransformeCStr(rowProfil("PROFIL_SE")), "'", "''") & _
                                                "' AND VALID_SERVICE.ID_SERVICE = VALID_VALIDEUR.ID_SERVICE", ModuleTSS.BDD) Is Nothing Then
                    If AlerteAfficherMessage(MsgTypeEnum.BDD_ProfilNonRattacheDansService, _
                                             TransformeCStr(rowProfil("PROFIL_SE"))) = MsgBoxResult.No Then
                        Return False
                    End If
                End If
            Next
            For Each rowProfil In SelectionTable(dtProfils, "VALIDATION = False")
                If RecupererDonneesDataRow("SELECT VALID_SERVICE.ID_SERVICE" & _
                                " FROM VALID_SERVICE, VALID_VALIDEUR" & _
                                " WHERE PROFIL_SE = '" & _
                                Replace(TransformeCStr(rowProfil("PROFIL_SE")), "'", "''") & _
                                "' AND VALID_SERVICE.ID_SERVICE = VALID_VALIDEUR.ID_SERVICE", ModuleTSS.BDD) Is Nothing = False Then
                    If AlerteAfficherMessage(MsgTypeEnum.BDD_ProfilInvalideEtRattacheDansService, _
                                             TransformeCStr(rowProfil("PROFIL_SE"))) = MsgBoxResult.No Then
                        Return False
                    End If
                End If
            Next
        End If
        Return True
    End Function

    ''' <summary>
    ''' Succeeds only for FinEnrollement with a non-blank ID. In that case it logs the activation
    ''' and calls the admin server with the encrypted matricule and ID and req=END. Every other
    ''' state, or a blank or missing ID, falls through to report "Echec" and returns False.
    ''' </summary>
    Public Function CycleCommunication(ByVal state As StateCommunication) As Boolean
        ' The ID is read fresh here instead of being taken from gstrId.
        Dim strID As String = RecupererID()
        Select Case state
            Case StateCommunication.FinEnrollement
                If strID IsNot Nothing AndAlso _
                    strID.Trim() <> "" Then
                    strEtatActivation = "Fin de l'enrollement ..."
                    ' -1 is passed as the percentage; only the status text matters. ReportProgress
                    ' needs WorkerReportsProgress enabled on bgwActivationVALNOTRA.
                    bgwActivationVALNOTRA.ReportProgress(-1, strEtatActivation)
                    InsertLog("TSS", _
                              CodeActionLog.Start, _
                              TypeElementLog.Enrolment, _
                              "", _
                              True, _
                              , _
                              True, _
                              , _
                              , _
                              Traduire("Activation de la " & Replace(gstrNomProduitValnotra, "'", " ") & " sur ce jeu de bases de données"), _
                              True)
                    Dim strResult As String = OpenUrl(gstrServeurAdmin & _
                                                      "?matricule=" & Crypter(NumeroSerie.Matricule) & _
                                                      "&id=" & Crypter(strID) & _
                                                      "&req=END")
                    Return True
                End If
        End Select
        strEtatActivation = "Echec"
        ' Uses the same -1 percentage convention as above, so only the status text is reported.
        bgwActivationVALNOTRA.ReportProgress(-1, strEtatActivation)
        Return False
    End Function

    ''' <summary>
    ''' The ID is inserted unquoted into the Select filter, so it must be numeric text; only the
    ''' first matching row is changed.
    ''' </summary>
    Private Sub UpdateInfoSmartphoneCourant(ByVal strMessage As String, ByVal strSmartphoneID As String)
        Dim tabRows As DataRow() = dtSmarphones.Select("ID = " & strSmartphoneID)
        If tabRows.Length > 0 Then
            tabRows(0)("ETAT_LITERAL") = strMessage
            Dim lngRowFocused As Integer = Me.GridViewSmartphone.FocusedRowHandle
            Me.GridViewSmartphone.RefreshData()
            Me.GridViewSmartphone.FocusedRowHandle = lngRowFocused
        End If
    End Sub

    ''' <summary>
    ''' Follows the same ID lookup and focus-preserving refresh as UpdateInfoSmartphoneCourant,
    ''' applied to the OTP column.
    ''' </summary>
    Private Sub UpdateOtpSmartphoneCourant(ByVal strOTP As String, ByVal strSmartphoneID As String)
        Dim tabRows As DataRow() = dtSmarphones.Select("ID = " & strSmartphoneID)
        If tabRows.Length > 0 Then
            tabRows(0)("OTP") = strOTP
            Dim lngRowFocused As Integer = Me.GridViewSmartphone.FocusedRowHandle
            Me.GridViewSmartphone.RefreshData()
            Me.GridViewSmartphone.FocusedRowHandle = lngRowFocused
        End If
    End Sub

    ''' <summary>
    ''' Uses the same OK/KO/other mapping as grid loading. A pending state also stamps
    ''' DATE_ACTIVATION with Now, and only an "OK" state recomputes the owning profile's ETAT.
    ''' </summary>
    Private Sub UpdateStateSmartphoneCourant(ByVal strState As String, ByVal strSmartphoneID As String)
        Dim tabRows As DataRow() = dtSmarphones.Select("ID = " & strSmartphoneID)
        If tabRows.Length > 0 Then
            If strState <> "KO" AndAlso _
                strState <> "OK" Then
                tabRows(0)("ETAT") = 1
                tabRows(0)("STATE") = strState
                tabRows(0)("DATE_ACTIVATION") = Now
            ElseIf strState = "OK" Then
                tabRows(0)("ETAT") = 2
                tabRows(0)("STATE") = strState
                UpdateStateUserCourant(strSmartphoneID)
            Else
                tabRows(0)("ETAT") = 0
                tabRows(0)("STATE") = strState
            End If

            Dim lngRowFocused As Integer = Me.GridViewSmartphone.FocusedRowHandle
            Me.GridViewSmartphone.RefreshData()
            Me.GridViewSmartphone.FocusedRowHandle = lngRowFocused
        End If
    End Sub

    ''' <summary>
    ''' Finds the profile owning the given smartphone, then applies the same rollup as
    ''' UpdateStateUser to that profile's row.
    ''' </summary>
    Private Sub UpdateStateUserCourant(ByVal strSmartphoneID As String)
        Dim blnActif As Boolean
        Dim blnInactif As Boolean
        blnInactif = True
        blnActif = True
        Dim tabRows As DataRow() = dtSmarphones.Select("ID = " & strSmartphoneID)
        If tabRows.Length > 0 Then
            For Each row As DataRow In dtSmarphones.Select("PROFIL_SE = '" & Replace(tabRows(0)("PROFIL_SE").ToString(), "'", "''") & "'")
                If row("STATE").ToString() <> "OK" AndAlso _
                    row("STATE").ToString() <> "KO" Then
                    blnActif = False
                    blnInactif = False
                    Exit For
                Else
                    If row("STATE").ToString() <> "OK" Then
                        blnInactif = False
                    Else
                        blnActif = False
                    End If
                End If
                ' Once both flags are False the result can no longer change, so the loop stops
                ' early.
                If blnActif = False And blnInactif = False Then Exit For
            Next
            tabRows = dtProfils.Select("PROFIL_SE = '" & Replace(tabRows(0)("PROFIL_SE").ToString(), "'", "''") & "'")
            If tabRows.Length > 0 Then
                If blnActif = False And blnInactif = False Then
                    tabRows(0)("ETAT") = 1
                ElseIf blnActif = True Then
                    tabRows(0)("ETAT") = 0
                Else
                    tabRows(0)("ETAT") = 2
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both flags start True. A pending phone clears both and ends the loop, a KO phone clears
    ''' blnInactif, and an OK phone clears blnActif. Both False gives ETAT 1, blnActif still True
    ''' gives 0, and otherwise the result is 2. For example, phones OK and KO give 1, two OK phones
    ''' give 2, and no phones give 0.
    ''' </summary>
    Private Sub UpdateStateUser(ByVal strProfilSE As String)
        Dim blnActif As Boolean
        Dim blnInactif As Boolean
        blnInactif = True
        blnActif = True
        For Each row As DataRow In dtSmarphones.Select("PROFIL_SE = '" & Replace(strProfilSE, "'", "''") & "'")
            If row("STATE").ToString() <> "OK" AndAlso _
                row("STATE").ToString() <> "KO" Then
                blnActif = False
                blnInactif = False
                Exit For
            Else
                If row("STATE").ToString() <> "OK" Then
                    blnInactif = False
                Else
                    blnActif = False
                End If
            End If
            If blnActif = False And blnInactif = False Then Exit For
        Next
        Dim tabRows As DataRow() = dtProfils.Select("PROFIL_SE = '" & Replace(strProfilSE, "'", "''") & "'")
        If tabRows.Length > 0 Then
            If blnActif = False And blnInactif = False Then
                tabRows(0)("ETAT") = 1
            ElseIf blnActif = True Then
                tabRows(0)("ETAT") = 0
            Else
                tabRows(0)("ETAT") = 2
            End If
        End If
    End Sub

    ''' <summary>
    ''' Plain text search for the first &lt;name&gt;…&lt;/name&gt; pair; a tag carrying attributes
    ''' is not found and gives Nothing.
    ''' </summary>
    Private Function RecupererElementXML(ByVal strElementName As String, ByVal strXML As String) As String
        Try
            Dim intDebut As Integer = strXML.IndexOf("<" & strElementName & ">")
            If intDebut < 0 Then Return Nothing
            ' Skips the opening tag, whose length is the name length plus 2. For "<a><b>x</b></a>"
            ' and "b": the tag is found at 3, the text after 3 + 1 + 2 = 6 characters is
            ' "x</b></a>", and the next step cuts it to "x".
            strXML = strXML.Substring(intDebut + Len(strElementName) + 2)
            strXML = strXML.Substring(0, strXML.IndexOf("</" & strElementName & ">"))
            Return strXML
        Catch ex As Exception
            ' A missing closing tag makes IndexOf return -1, so Substring throws and the caught
            ' exception turns into Nothing.
            Return Nothing
        End Try
    End Function

#End Region

    Private Sub SimpleButtonSynchro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonSynchro.Click
        ' Full synchronisation runs only when the user answers Yes.
        If AlerteAfficherMessage(MsgTypeEnum.Synchronisation) = MsgBoxResult.Yes Then
            SynchronisationComplete()
        End If
    End Sub

End Class
