' Fills the detail panel for the element selected in the main grid, with one routine each for a
' transmission operation, a scenario and an action-log entry. For an operation, the selected grid
' row supplies the file path and transfer direction. The licence flags and activation checks
' decide which signing and validation sections appear, and one object loaded from the file path
' fills their lists and state labels. A query by gintIdElementSelectionne then fills the tab page
' that matches the server type. The log routine reads the LOG row with the same id, so that id and
' the grid selection must point at the same element.
Imports System.Data.SqlClient
Imports ADODB
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports TurboDLL.AccesModules
Imports TurboDLL.ParapheurValideur

Partial Module Details

    Public Sub MAJDetailTRANS_OPERATION()

        ' This first visibility decision depends on the parapheur alone and is overwritten by the
        ' block further down, so the later condition is the one that counts.
        If TurboDLL.AccesModules.AccesModule.NumeroSerie.Parapheur AndAlso TurboDLL.ParapheurValideur.Parapheur_fct_Parapheur_Active = True Then
            lcFrame3TransmissionOperations.Visible = True
        Else
            lcFrame3TransmissionOperations.Visible = False
        End If

        Dim dr As DataRow
        Dim gvGRidView As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView
        ' The selected grid row supplies CHEMIN_COMPLET, SENS_TRANSFERT and NOM_FICHIER, while the
        ' database queries below use gintIdElementSelectionne instead.
        dr = DataGrid1.DataGridRecupererLigneSelectionnee(gvGRidView)
        Dim CheminComplet As String = dr.Item("CHEMIN_COMPLET")

        'Teletransmission - Signature électronique via dll parapheur
        ' Initialiser variables utiles à l'affichage
        Dim blnModuleParapheurCoche_lcFrame3Parapheur As Boolean = TurboDLL.ParapheurValideur.Parapheur_fct_Parapheur_Active()
        ' Both activation flags are read once here and reused in every test below, so all sections
        ' agree within one call.
        Dim blnModuleTeletransCoche_lcFrame3Parapheur As Boolean = TurboDLL.TSS.IsSuiteActive()

        ' The frame and the validator/signer panel show when at least one module is both licensed
        ' in the serial number and active. For example, a parapheur that is licensed but inactive,
        ' with teletransmission licensed and active, still shows them.
        If (TurboDLL.AccesModules.AccesModule.NumeroSerie.Parapheur AndAlso blnModuleParapheurCoche_lcFrame3Parapheur) OrElse _
            (TurboDLL.AccesModules.AccesModule.NumeroSerie.TSS AndAlso blnModuleTeletransCoche_lcFrame3Parapheur) Then
            lcFrame3TransmissionOperations.Visible = True
            pcFrame3TransmissionOperationsListeValideurSignataire.Visible = True
        Else
            lcFrame3TransmissionOperations.Visible = False
            pcFrame3TransmissionOperationsListeValideurSignataire.Visible = False
        End If

        'Gestion de l'affichage des infos d'état et des valideurs/signataires : 
        'Le parapheur est prioritaire pour définir les libellés concernant l'état.
        'Si le parapheur n'est pas installé, gérer la Télétransmission.
        If TurboDLL.AccesModules.AccesModule.NumeroSerie.Parapheur AndAlso blnModuleParapheurCoche_lcFrame3Parapheur Then
            lciFrame3TransmissionOperationsEtat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lciFrame3TransmissionOperationsSignataireAyantSigne.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lciFrame3TransmissionOperationsSignaturePossible.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            ' When the parapheur is not both licensed and active, the second flow-state label and
            ' both signer items are hidden here. The teletransmission block below can only show
            ' that label again if the parapheur is on.
            lciFrame3TransmissionOperationsEtatDuFlux2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciFrame3TransmissionOperationsSignataireAyantSigne.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciFrame3TransmissionOperationsSignaturePossible.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' The second flow-state label is shown only when both modules are on. Teletransmission
        ' then writes its state there and the first label keeps the signature state. When only
        ' teletransmission is on, that label stays hidden and the state goes to the first label.
        If TurboDLL.AccesModules.AccesModule.NumeroSerie.TSS AndAlso blnModuleTeletransCoche_lcFrame3Parapheur Then
            If TurboDLL.AccesModules.AccesModule.NumeroSerie.Parapheur AndAlso blnModuleParapheurCoche_lcFrame3Parapheur Then
                lciFrame3TransmissionOperationsEtatDuFlux2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If
            lciFrame3TransmissionOperationsValideurPossible.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            ' With teletransmission off, only the second state label is hidden if the parapheur is
            ' on; with neither module on, both state items are hidden.
            If TurboDLL.AccesModules.AccesModule.NumeroSerie.Parapheur AndAlso blnModuleParapheurCoche_lcFrame3Parapheur Then
                lciFrame3TransmissionOperationsEtatDuFlux2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                lciFrame3TransmissionOperationsEtat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciFrame3TransmissionOperationsEtatDuFlux2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
            lciFrame3TransmissionOperationsValideurPossible.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' This single object, keyed by the file's full path, feeds the signature labels, the
        ' signer lists and the validation state used by both sections below.
        Dim ParapheurValideur = TurboDLL.ContenuFichier.GetAvailableObjParapheurValideur(CheminComplet)

        'Gestion de l'affichage des infos d'état et des valideurs/signataires : 
        'Le parapheur est prioritaire pour définir les libellés concernant l'état.
        'Si le parapheur n'est pas installé, gérer la Télétransmission.
        If TurboDLL.AccesModules.AccesModule.NumeroSerie.Parapheur AndAlso blnModuleParapheurCoche_lcFrame3Parapheur AndAlso DirectCast(dr.Item("SENS_TRANSFERT"), String) = "A" Then
            '------------------------------------
            'Infos de l'état du flux de signature
            '------------------------------------     
            lblFrame3TransmissionOperationsEtatDuFlux1.Text = ParapheurValideur.LibelleRetourSignature

            ' NOM_FICHIER can match several files when used as a search pattern. After the
            ' read-permission and existence checks pass, a name that matches two files adds the
            ' note that the state covers only the first. AndAlso stops at the first failing check,
            ' so GetFiles only runs on an existing, readable directory.
            If General.isLectureRepertoireAuthorisee(System.IO.Path.GetDirectoryName(dr.Item("NOM_FICHIER"))) AndAlso
               General.isLectureFichierAuthorisee(dr.Item("NOM_FICHIER")) AndAlso
               System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(dr.Item("NOM_FICHIER"))) AndAlso
               System.IO.Directory.GetFiles(System.IO.Path.GetDirectoryName(dr.Item("NOM_FICHIER")), System.IO.Path.GetFileName(dr.Item("NOM_FICHIER"))).Length > 1 Then
                lblFrame3TransmissionOperationsEtatDuFlux1.Text &= " Cette information porte uniquement sur le premier fichier."
            End If

            '------------------------
            'Infos des Valideurs
            '------------------------
            '---------------------------------------------------------------------
            'Signataire debout et Valideurs (gestion de l'affichage ensembliste)
            '--------------------------------------------------------------------- 
            lbcFrame3TransmissionOperationsSignatairePossible.Items.Clear()
            ' The possible-signer item is hidden when the file content or the profile list is
            ' missing; an empty but present list shows "Aucun" instead.
            If ParapheurValideur.Contenu_Fichier Is Nothing OrElse ParapheurValideur.ProfilsSignatairesPossibles Is Nothing Then
                lciFrame3TransmissionOperationsSignaturePossible.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                If ParapheurValideur.ProfilsSignatairesPossibles.Count = 0 Then
                    lbcFrame3TransmissionOperationsSignatairePossible.Items.Add("Aucun")
                Else
                    lbcFrame3TransmissionOperationsSignatairePossible.Items.Clear()
                    ' The Contains check drops repeated profiles, so each name shows once even if
                    ' the list holds it several times.
                    For Each StrItem As String In ParapheurValideur.ProfilsSignatairesPossibles
                        If Not lbcFrame3TransmissionOperationsSignatairePossible.Items.Contains(StrItem) Then
                            lbcFrame3TransmissionOperationsSignatairePossible.Items.Add(StrItem)
                        End If
                    Next
                End If
            End If

            lbcFrame3TransmissionOperationsSignataireAyantDejaSigne.Items.Clear()
            ' "Aucun" is shown when there is no file content or nobody has signed yet; otherwise
            ' the signers are sorted and added once each.
            If ParapheurValideur.Contenu_Fichier Is Nothing OrElse ParapheurValideur.Signataires.Count = 0 Then
                lbcFrame3TransmissionOperationsSignataireAyantDejaSigne.Items.Add("Aucun")
            Else
                ParapheurValideur.Signataires.Sort()
                For Each StrItem As String In ParapheurValideur.Signataires
                    If Not lbcFrame3TransmissionOperationsSignataireAyantDejaSigne.Items.Contains(StrItem) Then
                        lbcFrame3TransmissionOperationsSignataireAyantDejaSigne.Items.Add(StrItem)
                    End If
                Next
            End If
        End If

        ' The validation section runs only when teletransmission is both licensed and active, and
        ' it clears the validator list first so that repeated selections do not pile up entries.
        If TurboDLL.AccesModules.AccesModule.NumeroSerie.TSS AndAlso blnModuleTeletransCoche_lcFrame3Parapheur Then
            lbcFrame3TransmissionOperationsValideurPossible.Items.Clear()
            '------------------------
            'Affichage état du flux
            '------------------------
            If lciFrame3TransmissionOperationsEtatDuFlux2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                lblFrame3TransmissionOperationsEtatDuFlux2.Text = ParapheurValideur.LibelleRetourValidation
                Select Case ParapheurValideur.FluxValide
                    Case TurboDLL.ParapheurValideur.EtatValidationFlux.Aucune_Information_Disponible
                        lblFrame3TransmissionOperationsEtatDuFlux2.Appearance.ForeColor = System.Drawing.Color.Black
                    Case TurboDLL.ParapheurValideur.EtatValidationFlux.Finalise_Avec_Succes
                        lblFrame3TransmissionOperationsEtatDuFlux2.Appearance.ForeColor = System.Drawing.Color.Green
                    Case TurboDLL.ParapheurValideur.EtatValidationFlux.Echec
                        lblFrame3TransmissionOperationsEtatDuFlux2.Appearance.ForeColor = System.Drawing.Color.Red
                End Select
            Else 'meme code que précédemment
                ' This branch is reached when teletransmission is on without the parapheur, so the
                ' first label, the only one shown, receives the validation text.
                lblFrame3TransmissionOperationsEtatDuFlux1.Text = ParapheurValideur.LibelleRetourValidation
                Select Case ParapheurValideur.FluxValide
                    Case TurboDLL.ParapheurValideur.EtatValidationFlux.Aucune_Information_Disponible
                        lblFrame3TransmissionOperationsEtatDuFlux2.Appearance.ForeColor = System.Drawing.Color.Black
                    Case TurboDLL.ParapheurValideur.EtatValidationFlux.Finalise_Avec_Succes
                        lblFrame3TransmissionOperationsEtatDuFlux2.Appearance.ForeColor = System.Drawing.Color.Green
                    Case TurboDLL.ParapheurValideur.EtatValidationFlux.Echec
                        lblFrame3TransmissionOperationsEtatDuFlux2.Appearance.ForeColor = System.Drawing.Color.Red
                End Select
            End If

            ' An empty or missing validator list shows "Aucun". Unlike the signer lists,
            ' validators are sorted but added without removing duplicates.
            If ParapheurValideur.ProfilsValideurPossibles Is Nothing OrElse ParapheurValideur.ProfilsValideurPossibles.Count = 0 Then 'Valideur possible    
                lbcFrame3TransmissionOperationsValideurPossible.Items.Add("Aucun")
            Else
                ParapheurValideur.ProfilsValideurPossibles.Sort()
                For Each StrItem As String In ParapheurValideur.ProfilsValideurPossibles
                    lbcFrame3TransmissionOperationsValideurPossible.Items.Add(StrItem)
                Next
            End If
        End If

        '----------------
        'FIN VALIDEURS
        '----------------
        Dim dt As New DataTable
        ' LEFT JOINs keep the operation row even when it has no ETEBAC, EBICS, FTP or server row,
        ' leaving those columns as DBNull. The id is concatenated straight into the text, so
        ' gintIdElementSelectionne must be numeric.
        Dim sql As String = "SELECT * FROM (((OPERATION LEFT JOIN OPE_ETEBAC ON OPE_ETEBAC.ID_OPERATION=OPERATION.ID_OPERATION) LEFT JOIN OPE_EBICS ON OPE_EBICS.ID_OPERATION=OPERATION.ID_OPERATION) LEFT JOIN OPE_FTP ON OPE_FTP.ID_OPERATION=OPERATION.ID_OPERATION) LEFT JOIN SERVEUR ON OPERATION.ID_SERVEUR=SERVEUR.ID_SERVEUR WHERE OPERATION.ID_OPERATION=" & gintIdElementSelectionne & " ORDER BY NOM_OPERATION;"
        ' The query runs against the transmission module's database, and the result table is then
        ' inspected for rows.
        dt = TurboDLL.BaseDeDonnees.RecupererDonneesBase(sql, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing)
        ' Only the first row is used, and an empty result changes no label, so the panel keeps the
        ' values of the previous selection.
        If dt.Rows.Count <> 0 Then
            ' TYPE_SERVEUR is read through its table-qualified column name from OPERATION. The
            ' value picks the tab page, and any value other than the three listed selects no tab
            ' and fills nothing.
            Select Case dt.Rows(0).Item("OPERATION.TYPE_SERVEUR").ToString
                Case "ETEBAC3"
                    knFrame3TransmissionOperations.SelectedTabPage = kpFrame3TransmissionOperationsETEBAC
                    ' Each label uses the same pattern: a DBNull column becomes an empty string,
                    ' anything else is shown through ToString.
                    lblFrame3TransmissionOperationsETEBACNomServeur.Text = IIf(dt.Rows(0).Item("NOM_SERVEUR") IsNot DBNull.Value, dt.Rows(0).Item("NOM_SERVEUR"), "").ToString()
                    lblFrame3TransmissionOperationsETEBACNomOperation.Text = IIf(dt.Rows(0).Item("NOM_OPERATION") IsNot DBNull.Value, dt.Rows(0).Item("NOM_OPERATION"), "").ToString()
                    lblFrame3TransmissionOperationsETEBACTypeServeur.Text = IIf(dt.Rows(0).Item("OPERATION.TYPE_SERVEUR") IsNot DBNull.Value, dt.Rows(0).Item("OPERATION.TYPE_SERVEUR"), "").ToString()
                    lblFrame3TransmissionOperationsETEBACSens.Text = IIf(dt.Rows(0).Item("SENS_TRANSFERT") IsNot DBNull.Value, dt.Rows(0).Item("SENS_TRANSFERT"), "").ToString()
                    ' The raw direction code written just above is replaced by a translated word:
                    ' "A" gives "Aller" and any other value gives "Retour". A DBNull direction
                    ' leaves the label empty.
                    If dt.Rows(0).Item("SENS_TRANSFERT") IsNot DBNull.Value Then
                        If DirectCast(dt.Rows(0).Item("SENS_TRANSFERT"), String) = "A" Then
                            lblFrame3TransmissionOperationsETEBACSens.Text = TurboDLL.General.Traduire("Aller")
                        Else
                            lblFrame3TransmissionOperationsETEBACSens.Text = TurboDLL.General.Traduire("Retour")
                        End If
                    End If
                    lblFrame3TransmissionOperationsETEBACTailleEnregistrements.Text = IIf(dt.Rows(0).Item("TAILLE") IsNot DBNull.Value, dt.Rows(0).Item("TAILLE"), "").ToString()
                    lblFrame3TransmissionOperationsETEBACNomFichier.Text = IIf(dt.Rows(0).Item("NOM_FICHIER") IsNot DBNull.Value, dt.Rows(0).Item("NOM_FICHIER"), "").ToString()
                    lblFrame3TransmissionOperationsETEBACCarteParam.Text = IIf(dt.Rows(0).Item("CARTE_PARAM") IsNot DBNull.Value, dt.Rows(0).Item("CARTE_PARAM"), "").ToString()
                    ' TRAME is compared after UCase, so "oui" also shows the RANG value; any other
                    ' value shows the translated "Non renseigné.". A DBNull TRAME leaves the
                    ' label's earlier text in place.
                    If dt.Rows(0).Item("TRAME") IsNot DBNull.Value Then
                        If UCase(dt.Rows(0).Item("TRAME").ToString()) = "OUI" Then
                            lblFrame3TransmissionOperationsETEBACTrame.Text = dt.Rows(0).Item("RANG")
                        Else
                            lblFrame3TransmissionOperationsETEBACTrame.Text = TurboDLL.General.Traduire("Non renseigné.")
                        End If
                    End If
                    If dt.Rows(0).Item("PLAGE_HORAIRE") IsNot DBNull.Value Then
                        If UCase(dt.Rows(0).Item("PLAGE_HORAIRE").ToString()) = "OUI" Then
                            ' On the ETEBAC tab both times are formatted as HH:mm and joined with
                            ' " à ", for example 08:30 and 18:00 giving "08:30 à 18:00". A missing
                            ' bound leaves that side empty.
                            lblFrame3TransmissionOperationsETEBACPlageHoraire.Text = IIf(dt.Rows(0).Item("HEURE_DEBUT") IsNot DBNull.Value, Format(dt.Rows(0).Item("HEURE_DEBUT"), "HH:mm"), "").ToString() & " à " & IIf(dt.Rows(0).Item("HEURE_FIN") IsNot DBNull.Value, Format(dt.Rows(0).Item("HEURE_FIN"), "HH:mm"), "").ToString()
                        Else
                            lblFrame3TransmissionOperationsETEBACPlageHoraire.Text = TurboDLL.General.Traduire("Non renseigné.")
                        End If
                    End If

                Case "EBICS"
                    knFrame3TransmissionOperations.SelectedTabPage = kpFrame3TransmissionOperationsEBICS
                    lblFrame3TransmissionOperationsEBICSNomServeur.Text = IIf(dt.Rows(0).Item("NOM_SERVEUR") IsNot DBNull.Value, dt.Rows(0).Item("NOM_SERVEUR"), "").ToString()
                    lblFrame3TransmissionOperationsEBICSTypeServeur.Text = IIf(dt.Rows(0).Item("OPERATION.TYPE_SERVEUR") IsNot DBNull.Value, dt.Rows(0).Item("OPERATION.TYPE_SERVEUR"), "").ToString()
                    lblFrame3TransmissionOperationsEBICSNomOperation.Text = IIf(dt.Rows(0).Item("NOM_OPERATION") IsNot DBNull.Value, dt.Rows(0).Item("NOM_OPERATION"), "").ToString()
                    lblFrame3TransmissionOperationsEBICSNomFichier.Text = IIf(dt.Rows(0).Item("NOM_FICHIER") IsNot DBNull.Value, dt.Rows(0).Item("NOM_FICHIER"), "").ToString()
                    If dt.Rows(0).Item("SENS_TRANSFERT") IsNot DBNull.Value Then
                        If DirectCast(dt.Rows(0).Item("SENS_TRANSFERT"), String) = "A" Then
                            lblFrame3TransmissionOperationsEBICSSens.Text = TurboDLL.General.Traduire("Aller")
                        Else
                            lblFrame3TransmissionOperationsEBICSSens.Text = TurboDLL.General.Traduire("Retour")
                        End If
                    End If
                    lblFrame3TransmissionOperationsEBICSFileFormat.Text = IIf(dt.Rows(0).Item("FILE_FORMAT") IsNot DBNull.Value, dt.Rows(0).Item("FILE_FORMAT"), "").ToString()
                    If dt.Rows(0).Item("PLAGE_HORAIRE") IsNot DBNull.Value Then
                        If UCase(dt.Rows(0).Item("PLAGE_HORAIRE").ToString()) = "OUI" Then
                            ' Unlike the ETEBAC tab, the times here are shown with their default
                            ' ToString, so the text also carries whatever date or seconds part the
                            ' values hold.
                            lblFrame3TransmissionOperationsEBICSPlageHoraire.Text = IIf(dt.Rows(0).Item("HEURE_DEBUT") IsNot DBNull.Value, dt.Rows(0).Item("HEURE_DEBUT"), "").ToString() & " à " & IIf(dt.Rows(0).Item("HEURE_FIN") IsNot DBNull.Value, dt.Rows(0).Item("HEURE_FIN"), "").ToString()
                        Else
                            lblFrame3TransmissionOperationsEBICSPlageHoraire.Text = TurboDLL.General.Traduire("Non renseigné.")
                        End If
                    End If
                Case "FTP"
                    knFrame3TransmissionOperations.SelectedTabPage = kpFrame3TransmissionOperationsFTP
                    lblFrame3TransmissionOperationsFTPNomServeur.Text = IIf(dt.Rows(0).Item("NOM_SERVEUR") IsNot DBNull.Value, dt.Rows(0).Item("NOM_SERVEUR"), "").ToString()
                    lblFrame3TransmissionOperationsFTPTypeServeur.Text = IIf(dt.Rows(0).Item("OPERATION.TYPE_SERVEUR") IsNot DBNull.Value, dt.Rows(0).Item("OPERATION.TYPE_SERVEUR"), "").ToString()
                    lblFrame3TransmissionOperationsFTPNomOperation.Text = IIf(dt.Rows(0).Item("NOM_OPERATION") IsNot DBNull.Value, dt.Rows(0).Item("NOM_OPERATION"), "").ToString()
                    lblFrame3TransmissionOperationsFTPNomFichier.Text = IIf(dt.Rows(0).Item("NOM_FICHIER") IsNot DBNull.Value, dt.Rows(0).Item("NOM_FICHIER"), "").ToString()

                    ' The application code is shown only when the flag is non-null and true.
                    ' AndAlso keeps a DBNull flag from being converted to Boolean. The radio group
                    ' is set to 0 when a code is used and to 1 when it is not.
                    If dt.Rows(0).Item("USE_CODE_APPLICATION") IsNot DBNull.Value AndAlso
                       dt.Rows(0).Item("USE_CODE_APPLICATION") Then
                        lblFrame3TransmissionOperationsFTPCodeApplication.Text = IIf(dt.Rows(0).Item("CODE_APPLICATION") IsNot DBNull.Value, dt.Rows(0).Item("CODE_APPLICATION"), "").ToString()
                        rgFrame3TransmissionOperationsFTPUtiliserCode.SelectedIndex = 0
                        lciFrame3TransmissionOperationsFTPCodeApplication.TextVisible = True
                        lciFrame3TransmissionOperationsFTPCodeApplication.ContentVisible = True
                    Else
                        lciFrame3TransmissionOperationsFTPCodeApplication.TextVisible = False
                        lciFrame3TransmissionOperationsFTPCodeApplication.ContentVisible = False
                        rgFrame3TransmissionOperationsFTPUtiliserCode.SelectedIndex = 1
                    End If

                    ' On the FTP tab the direction is shown as its raw code, with no translation
                    ' to "Aller" or "Retour".
                    lblFrame3TransmissionOperationsFTPSens.Text = IIf(dt.Rows(0).Item("SENS_TRANSFERT") IsNot DBNull.Value, dt.Rows(0).Item("SENS_TRANSFERT"), "").ToString()
                    If dt.Rows(0).Item("PLAGE_HORAIRE") IsNot DBNull.Value Then
                        If UCase(dt.Rows(0).Item("PLAGE_HORAIRE").ToString()) = "OUI" Then
                            lblFrame3TransmissionOperationsFTPPlageHoraire.Text = IIf(dt.Rows(0).Item("HEURE_DEBUT") IsNot DBNull.Value, dt.Rows(0).Item("HEURE_DEBUT"), "").ToString() & " à " & IIf(dt.Rows(0).Item("HEURE_FIN") IsNot DBNull.Value, dt.Rows(0).Item("HEURE_FIN"), "").ToString()
                        Else
                            lblFrame3TransmissionOperationsFTPPlageHoraire.Text = TurboDLL.General.Traduire("Non renseigné.")
                        End If
                    End If
            End Select

        End If
    End Sub

    ''' <summary>
    ''' A scenario has no fixed fields; its detail consists of refreshing the grid.
    ''' </summary>
    Public Sub MAJDetailTRANS_SCENARIO()
        ' Remplissage du datagridview
        DetailRemplirRafraichirDatagrid()
    End Sub

    ''' <summary>
    ''' Affiche les champs d'un journal d'action de 1er niveau (Provenance Teletransmission)
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub MAJDetailTRANS_JOURNAL_ACTION()
        Dim dr As DataRow
        Dim gvGRidView As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView
        dr = DataGrid1.DataGridRecupererLigneSelectionnee(gvGRidView)

        Dim strSQL As String
        'Récupération de la ligne du journal sur laquelle on a cliqué
        strSQL = "SELECT * FROM LOG WHERE ID_ACTION=" & gintIdElementSelectionne & ";"
        ' The log row is fetched from the LOG database by the selected element's id; no match
        ' returns Nothing, and the labels keep their previous values.
        Dim drLine As DataRow = TurboDLL.BaseDeDonnees.RecupererDonneesDataRow(strSQL, TurboDLL.BaseDeDonnees.ListeBDD.LOG, Nothing, True, -1, Nothing, Nothing)

        'Se positionner sur le bon enregistrement du journal d'action
        If Not drLine Is Nothing Then
            ' The action code is turned into readable text through GetLibelleAction, and a DBNull
            ' code gives an empty label.
            lblFrame3TransmissionJournalActionType.Text = IIf(drLine.Item("CODE_ACTION") IsNot DBNull.Value, TurboDLL.GestionLogs.GetLibelleAction(drLine.Item("CODE_ACTION"), True), "").ToString
            ' The module value is converted to a string first, so the Select Case can compare it
            ' with the text "6", which maps to "Teletransmission". Any other value is shown
            ' unchanged.
            Dim strModuleImpacte As String = TurboDLL.General.TransformeCStr(drLine.Item("MODULE_ACTION"), False, True)
            Select Case strModuleImpacte
                Case CStr(6)
                    strModuleImpacte = "Teletransmission"
            End Select
            lblFrame3TransmissionJournalActionModuleImpacte.Text = strModuleImpacte
            lblFrame3TransmissionJournalActionPosteUtilise.Text = IIf(drLine.Item("NOM_MACHINE") IsNot DBNull.Value, drLine.Item("NOM_MACHINE"), "").ToString
            ' The date and time use the value's default ToString, so their layout follows the
            ' current culture.
            lblFrame3TransmissionJournalActionDateHeure.Text = IIf(drLine.Item("DATE_ACTION") IsNot DBNull.Value, drLine.Item("DATE_ACTION"), "").ToString
            lblFrame3TransmissionJournalActionProfils.Text = IIf(drLine.Item("PROFIL") IsNot DBNull.Value, drLine.Item("PROFIL"), "").ToString
        End If
    End Sub

End Module
