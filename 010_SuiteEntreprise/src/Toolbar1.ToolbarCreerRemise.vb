' Creates a remittance for whichever module node is selected, then offers the follow-up steps. A
' Select Case on General.gstrNoeudSelectionne runs that module's pre-remittance test and opens its
' preparation form modally. A non-Nothing Tag on that form counts as the created remittance: it is
' handed to the print preview and sets blnPossibleDeTransmettre. After the Select, every path
' releases the user's database elements, may send the user to the signature book (parapheur)
' instead of transmission, may offer the Transmission group, and finally calls the TSS linker.
' Grouped branches also reset shared grid state so the grid matches the new remittance.
Imports TurboDLL.AccesModules

Partial Module Toolbar1


    ''' <summary>
    ''' Takes no arguments. Input comes from shared state in General, DataGrid1 and the module
    ''' flags, and results show only through dialogs, navigation changes and those shared values.
    ''' </summary>
    Public Sub ToolbarCreerRemise()

        ' Set True only once a remittance was actually produced. It gates both the parapheur offer
        ' and the transmission offer after the Select, and the parapheur step can clear it again.
        Dim blnPossibleDeTransmettre As Boolean = False
        ' Holds the module's pre-remittance test result. When it is False the branch opens no
        ' form, and blnPossibleDeTransmettre stays False.
        Dim blnTestOKTousModules As Boolean = False

        ' A node that matches no case below leaves both flags False, so only the connection
        ' release and the TSS linker run.
        Select Case General.gstrNoeudSelectionne

            Case ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE
                ' The portfolio test runs first; the preparation form is opened only when it
                ' returns True.
                blnTestOKTousModules = Portefeuille.PortefeuilleTestAvantRemise()
                If blnTestOKTousModules = True Then
                    Dim clickFrmPrepRemise As New FormPrepRemiseEffet()
                    ' ShowDialog blocks until the form closes. The form reports a created
                    ' remittance through its Tag, and this branch treats a Tag of Nothing as
                    ' nothing to print or transmit.
                    CType(clickFrmPrepRemise, Form).ShowDialog()
                    If Not CType(clickFrmPrepRemise, Control).Tag Is Nothing Then
                        ' The toolbar is reset first; the search toggle is then re-synchronised
                        ' because the reset does not reflect whether the search panel is open.
                        ToolbarModifierToolbar(False)
                        If Recherche.RecherchePanelRecherchePresent = True Then
                            ' The toggle mirrors RecherchePanelRecherchePresent, checked when the
                            ' panel is shown and unchecked otherwise.
                            bciBarreDOutilPortefeuilleEffetsEnStockRechercher.Checked = True
                        Else
                            bciBarreDOutilPortefeuilleEffetsEnStockRechercher.Checked = False
                        End If
                        ' The slip question is asked only when a printer is detected. Without a
                        ' printer the remittance still counts as transmissible below.
                        If Impression.TesterPresenceImprimante = True Then
                            Dim intResultatAlerte As DialogResult
                            ' When the ask-on-creation option is off, the literal 7 equals
                            ' DialogResult.No, so the preview is skipped without prompting. Only
                            ' an explicit Yes leads to printing.
                            intResultatAlerte = If(General.gblnPoserQuestionEditonBordereauLorsCreation = True, AlerteAfficherMessage(6906, "", "", ""), 7)
                            'Bug 26417 - Remise de Portefeuille : Fermeture du formulaire d'impression
                            General.gfrmMainForm.Refresh()
                            If intResultatAlerte = DialogResult.Yes Then
                                ' The form's Tag is the data for the preview with the RemiseEffet
                                ' layout; the two trailing arguments are Nothing.
                                Impression.ImpressionApercu(True, "RemiseEffet", CType(clickFrmPrepRemise, Control).Tag, Nothing, Nothing)
                            End If 'plutot voir au niveau de l'impression si on met perso ou générique
                        End If
                        ' Reached whether or not a printer exists or the slip was printed; only
                        ' the Tag check above decides it.
                        blnPossibleDeTransmettre = True
                    End If
                End If
                'Fin BugId 12234 (5543)

            Case ListeModule.ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE
                'Simplifier 26004.
                blnTestOKTousModules = Prelevements.PrelevementsTestAvantRemise()
                If blnTestOKTousModules = True Then
                    ' The argument 0 is passed instead of a company code, unlike the automatic
                    ' generation branch, which passes a real company number.
                    Dim clickFrmPrepRemise As New FormPrepRemisePrel(0)
                    CType(clickFrmPrepRemise, Form).ShowDialog()
                    ' Same success test as the portfolio branch: a non-Nothing Tag means a
                    ' direct-debit remittance was produced.
                    If Not CType(clickFrmPrepRemise, Control).Tag Is Nothing Then
                        ToolbarModifierToolbar(False)
                        If Recherche.RecherchePanelRecherchePresent = True Then
                            ' Keeps this module's search button in step with the search panel
                            ' after the toolbar reset.
                            bciBarreDOutilPrelevementPrelevementEnAttenteRechercher.Checked = True
                        Else
                            bciBarreDOutilPrelevementPrelevementEnAttenteRechercher.Checked = False
                        End If
                        If Impression.TesterPresenceImprimante = True Then
                            Dim intResultatAlerte As DialogResult
                            ' Same rule as every branch: with the option off, the value is
                            ' DialogResult.No and no alert is shown.
                            intResultatAlerte = If(General.gblnPoserQuestionEditonBordereauLorsCreation = True, AlerteAfficherMessage(6906, "", "", ""), 7)
                            'Bug 26417 - Remise de Portefeuille : Fermeture du formulaire d'impression
                            General.gfrmMainForm.Refresh()
                            ' Direct debits print with the RemisePrelevement layout, using the
                            ' form's Tag as data.
                            If intResultatAlerte = DialogResult.Yes Then
                                'Bug Id 11344
                                Impression.ImpressionApercu(True, "RemisePrelevement", CType(clickFrmPrepRemise, Control).Tag, Nothing, Nothing)
                            End If
                        End If

                        blnPossibleDeTransmettre = True
                    End If
                End If

            Case ListeModule.ModulePrelevement.PREL_GENERATION_AUTOMATIQUE
                ' Automatic generation path. The test gates both the startup batch mode and the
                ' single-company mode below.
                blnTestOKTousModules = Prelevements.PrelevementsTestAvantRemiseGenerationAuto
                If blnTestOKTousModules = True Then
                    Dim dtGrid1 As New DataTable
                    ' The grid's current table supplies the SOC_CODE values to process. The New
                    ' DataTable above is simply replaced by this result.
                    dtGrid1 = DataGrid1.DataGridRecupererTable()


                    ' With the startup flag set, one remittance is prepared per distinct company
                    ' in the grid. Otherwise only the currently selected company is handled.
                    If gblnFaireGenerationAutoAuDemarrage = True Then
                        ' The first row's SOC_CODE seeds the company list, so the grid table must
                        ' hold at least one row on this path.
                        Dim aryGrilleSoc() As String = {dtGrid1.Rows(0).Item("SOC_CODE")}
                        Dim i, j As Integer
                        Dim blnTrouve As Boolean = True
                        j = 0
                        i = 0
                        ' Collects distinct SOC_CODE values in grid order. blnTrouve is reset to
                        ' True for each row and becomes False when the code is already listed, so
                        ' True means new. Example: codes 3, 5, 3, 7 start as {3}; row 0 matches,
                        ' row 1 adds 5, row 2 matches, row 3 adds 7, giving {3, 5, 7}.
                        For i = 0 To dtGrid1.Rows.Count - 1
                            For j = 0 To aryGrilleSoc.Length - 1
                                ' The cell's string form is compared, so two cells with the same
                                ' text count as the same company.
                                If dtGrid1.Rows(i).Item("SOC_CODE").ToString = aryGrilleSoc(j) Then
                                    blnTrouve = False
                                    Exit For
                                End If
                            Next
                            If blnTrouve = True Then
                                ' ReDim Preserve with the old Length as the new upper bound grows
                                ' the array by exactly one slot, which the next line fills.
                                ReDim Preserve aryGrilleSoc(aryGrilleSoc.Length)
                                aryGrilleSoc(aryGrilleSoc.Length - 1) = dtGrid1.Rows(i).Item("SOC_CODE")
                            End If
                            blnTrouve = True
                        Next

                        ' Stays True only if every company's form produced a remittance. Below, it
                        ' decides whether the startup flag may be cleared.
                        Dim blnGenAuto As Boolean = True
                        For j = 0 To aryGrilleSoc.Length - 1
                            ' CInt turns the stored code into the company number given to the
                            ' form, so SOC_CODE text must be numeric. Companies are shown one at a
                            ' time, in the order collected above.
                            Dim clickFrmPrepRemise As New FormPrepRemisePrel(CInt(aryGrilleSoc(j)))
                            CType(clickFrmPrepRemise, Form).ShowDialog()
                            ' Each company's form is checked separately; its Tag also feeds that
                            ' company's preview.
                            If Not CType(clickFrmPrepRemise, Control).Tag Is Nothing Then

                                If Impression.TesterPresenceImprimante = True Then
                                    Dim intResultatAlerte As DialogResult
                                    intResultatAlerte = If(General.gblnPoserQuestionEditonBordereauLorsCreation = True, AlerteAfficherMessage(6906, "", "", ""), 7)
                                    'Bug 26417 - Remise de Portefeuille : Fermeture du formulaire d'impression
                                    General.gfrmMainForm.Refresh()
                                    ' The slip question is asked again for each company, so a
                                    ' batch of three companies can raise three alerts.
                                    If intResultatAlerte = DialogResult.Yes Then
                                        'Bug Id 11344
                                        Impression.ImpressionApercu(True, "RemisePrelevement", CType(clickFrmPrepRemise, Control).Tag, Nothing, Nothing)
                                    End If
                                End If

                                ' Each success sets the flag True again; after a complete batch it
                                ' reflects the last form shown.
                                blnPossibleDeTransmettre = True
                            Else
                                ' A cancelled form stops the whole batch. Remaining companies are
                                ' not offered, and transmission is not offered even if earlier
                                ' companies succeeded.
                                blnPossibleDeTransmettre = False
                                blnGenAuto = False
                                Exit For
                            End If
                        Next
                        ' -------------------------------------------------------------------------
                        ' Initialisation du flag (on ne repart plus faire de génération auto au démarrage sauf demande utilisateur)
                        Dim dtgrille As DataTable = DataGrid1.DataGridRecupererTable()
                        ' The startup flag is cleared only when every form succeeded and the
                        ' refreshed grid is empty. A cancellation or any remaining rows keep it
                        ' set for a later run.
                        If blnGenAuto = True And dtgrille.Rows.Count = 0 Then
                            gblnFaireGenerationAutoAuDemarrage = False
                        End If

                    Else
                        ' ---------------------------------------------------------------------------------------
                        Dim clickFrmPrepRemise As New FormPrepRemisePrel(General.gintSocieteSelectionne)
                        ' Single-company mode uses General.gintSocieteSelectionne rather than
                        ' scanning the grid, and the startup flag is left untouched.
                        CType(clickFrmPrepRemise, Form).ShowDialog()
                        If Not CType(clickFrmPrepRemise, Control).Tag Is Nothing Then

                            If Impression.TesterPresenceImprimante = True Then
                                Dim intResultatAlerte As DialogResult
                                intResultatAlerte = If(General.gblnPoserQuestionEditonBordereauLorsCreation = True, AlerteAfficherMessage(6906, "", "", ""), 7)
                                'Bug 26417 - Remise de Portefeuille : Fermeture du formulaire d'impression
                                General.gfrmMainForm.Refresh()
                                If intResultatAlerte = DialogResult.Yes Then
                                    'Bug Id 11344
                                    Impression.ImpressionApercu(True, "RemisePrelevement", CType(clickFrmPrepRemise, Control).Tag, Nothing, Nothing)
                                End If
                            End If

                            blnPossibleDeTransmettre = True
                        End If
                    End If

                End If

            Case ListeModule.ModulePrelevement.PREL_PRELEVEMENTS_GROUPES
                ' Grouped direct debits have their own test; the form again receives 0 as in the
                ' pending branch.
                blnTestOKTousModules = Prelevements.PrelevementsTestAvantRemisePrelGroupes()
                If blnTestOKTousModules = True Then

                    Dim clickFrmPrepRemise As New FormPrepRemisePrel(0)
                    CType(clickFrmPrepRemise, Form).ShowDialog()
                    ' Unlike the pending branch, this one does not reset the toolbar or touch a
                    ' search button.
                    If Not CType(clickFrmPrepRemise, Control).Tag Is Nothing Then
                        If Impression.TesterPresenceImprimante = True Then
                            Dim intResultatAlerte As DialogResult
                            intResultatAlerte = If(General.gblnPoserQuestionEditonBordereauLorsCreation = True, AlerteAfficherMessage(6906, "", "", ""), 7)
                            'Bug 26417 - Remise de Portefeuille : Fermeture du formulaire d'impression
                            General.gfrmMainForm.Refresh()
                            If intResultatAlerte = DialogResult.Yes Then
                                'Bug Id 11344
                                Impression.ImpressionApercu(True, "RemisePrelevement", CType(clickFrmPrepRemise, Control).Tag, Nothing, Nothing)
                            End If
                        End If

                        blnPossibleDeTransmettre = True
                        ' Clearing this shared flag marks the grouped operations as no longer
                        ' modified once their remittance exists.
                        DataGrid1.blnOperationsGroupeesModifiees = False
                    End If
                End If

            Case ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE
                ' Transfers follow the same pattern with FormPrepRemiseVirement and the
                ' RemiseVirement preview layout.
                blnTestOKTousModules = Virements.VirementsTestAvantRemise()
                If blnTestOKTousModules = True Then
                    Dim clickFrmPrepRemise As New FormPrepRemiseVirement(0)
                    CType(clickFrmPrepRemise, Form).ShowDialog()
                    If Not CType(clickFrmPrepRemise, Control).Tag Is Nothing Then
                        ToolbarModifierToolbar(False)
                        If Recherche.RecherchePanelRecherchePresent = True Then
                            ' Transfer-specific search button, kept checked only while the search
                            ' panel is present.
                            bciBarreDOutilVirementVirementsEnAttenteRechercher.Checked = True
                        Else
                            bciBarreDOutilVirementVirementsEnAttenteRechercher.Checked = False
                        End If
                        If Impression.TesterPresenceImprimante = True Then
                            Dim intResultatAlerte As DialogResult
                            intResultatAlerte = If(General.gblnPoserQuestionEditonBordereauLorsCreation = True, AlerteAfficherMessage(6906, "", "", ""), 7)
                            'Bug 26417 - Remise de Portefeuille : Fermeture du formulaire d'impression
                            General.gfrmMainForm.Refresh()
                            If intResultatAlerte = DialogResult.Yes Then
                                'Bug ID 11346
                                Impression.ImpressionApercu(True, "RemiseVirement", CType(clickFrmPrepRemise, Control).Tag, Nothing, Nothing)
                            End If
                        End If

                        blnPossibleDeTransmettre = True
                    End If
                End If


            Case ListeModule.ModuleVirement.VIR_VIREMENTS_GROUPES
                ' Grouped transfers: after success the grouped-operations flag is reset as in the
                ' other grouped branches.
                blnTestOKTousModules = Virements.VirementsTestAvantRemiseVirGroupes()
                If blnTestOKTousModules = True Then
                    Dim clickFrmPrepRemise As New FormPrepRemiseVirement(0)
                    CType(clickFrmPrepRemise, Form).ShowDialog()
                    If Not CType(clickFrmPrepRemise, Control).Tag Is Nothing Then
                        If Impression.TesterPresenceImprimante = True Then
                            Dim intResultatAlerte As DialogResult
                            intResultatAlerte = If(General.gblnPoserQuestionEditonBordereauLorsCreation = True, AlerteAfficherMessage(6906, "", "", ""), 7)
                            'Bug 26417 - Remise de Portefeuille : Fermeture du formulaire d'impression
                            General.gfrmMainForm.Refresh()
                            If intResultatAlerte = DialogResult.Yes Then
                                'Bug ID 11346
                                Impression.ImpressionApercu(True, "RemiseVirement", CType(clickFrmPrepRemise, Control).Tag, Nothing, Nothing)
                            End If
                        End If

                        blnPossibleDeTransmettre = True
                        DataGrid1.blnOperationsGroupeesModifiees = False
                    End If
                End If

            Case ListeModule.ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
                ' International transfers use the European preparation form but still print with
                ' the RemiseVirement layout.
                blnTestOKTousModules = VirementsInternationaux.VirementsInternationauxTestAvantRemise()
                If blnTestOKTousModules = True Then
                    Dim clickFrmPrepRemise As New FormPrepRemiseVirementEuropeen(0)
                    CType(clickFrmPrepRemise, Form).ShowDialog()
                    If Not CType(clickFrmPrepRemise, Control).Tag Is Nothing Then
                        ToolbarModifierToolbar(False)
                        If Recherche.RecherchePanelRecherchePresent = True Then
                            ' European-transfer search button, synchronised with the search panel
                            ' like the other pending branches.
                            bciBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteRechercher.Checked = True
                        Else
                            bciBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteRechercher.Checked = False
                        End If
                        If Impression.TesterPresenceImprimante = True Then
                            Dim intResultatAlerte As DialogResult
                            intResultatAlerte = If(General.gblnPoserQuestionEditonBordereauLorsCreation = True, AlerteAfficherMessage(6906, "", "", ""), 7)
                            'Bug 26417 - Remise de Portefeuille : Fermeture du formulaire d'impression
                            General.gfrmMainForm.Refresh()
                            If intResultatAlerte = DialogResult.Yes Then
                                Impression.ImpressionApercu(True, "RemiseVirement", CType(clickFrmPrepRemise, Control).Tag, Nothing, Nothing)
                            End If
                        End If

                        blnPossibleDeTransmettre = True
                    End If
                End If


            Case ListeModule.ModuleVIREUR.VIREUR_VIREMENTS_GROUPES
                ' The grouped international case skips the toolbar reset and clears the
                ' grouped-operations flag after success.
                blnTestOKTousModules = VirementsInternationaux.VirementsInternationauxTestAvantRemiseVirGroupes()
                If blnTestOKTousModules = True Then
                    Dim clickFrmPrepRemise As New FormPrepRemiseVirementEuropeen(0)
                    CType(clickFrmPrepRemise, Form).ShowDialog()
                    If Not CType(clickFrmPrepRemise, Control).Tag Is Nothing Then
                        If Impression.TesterPresenceImprimante = True Then
                            Dim intResultatAlerte As DialogResult
                            intResultatAlerte = If(General.gblnPoserQuestionEditonBordereauLorsCreation = True, AlerteAfficherMessage(6906, "", "", ""), 7)
                            'Bug 26417 - Remise de Portefeuille : Fermeture du formulaire d'impression
                            General.gfrmMainForm.Refresh()
                            If intResultatAlerte = DialogResult.Yes Then
                                'Bug Id 11346
                                Impression.ImpressionApercu(True, "RemiseVirement", CType(clickFrmPrepRemise, Control).Tag, Nothing, Nothing)
                            End If
                        End If


                        blnPossibleDeTransmettre = True
                        DataGrid1.blnOperationsGroupeesModifiees = False
                    End If
                End If

            Case ListeModule.ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
                ' gblnModuleRFTEnCours is set before the shared helper runs. The VIRINT cases set
                ' it False and the MT101 cases below set it True, which is the only difference
                ' between each pair.
                General.gblnModuleRFTEnCours = False
                ' The whole test, form and print sequence is handled in a shared helper; both
                ' local flags are passed to it.
                ToolbarCreerRemiseListeModuleModuleVIRINTVIRINT_VIREMENT_EN_ATTENTE(blnTestOKTousModules, blnPossibleDeTransmettre)


            Case ListeModule.ModuleVIRINT.VIRINT_VIREMENTS_GROUPES
                General.gblnModuleRFTEnCours = False
                ToolbarCreerRemiseListeModuleModuleVIRINTVIRINT_VIREMENTS_GROUPES(blnTestOKTousModules, blnPossibleDeTransmettre)

            ' MT101 reuses the VIRINT helpers; only the flag set just before the call
            ' distinguishes the two modules.
            Case ListeModule.ModuleMT101.MT101_VIREMENT_EN_ATTENTE
                'Bug Id 17812
                General.gblnModuleRFTEnCours = True
                'Fin Bug Id 17812
                ToolbarCreerRemiseListeModuleModuleVIRINTVIRINT_VIREMENT_EN_ATTENTE(blnTestOKTousModules, blnPossibleDeTransmettre)

            Case ListeModule.ModuleMT101.MT101_VIREMENTS_GROUPES
                'Bug Id 17812
                General.gblnModuleRFTEnCours = True
                'Fin Bug Id 17812
                ToolbarCreerRemiseListeModuleModuleVIRINTVIRINT_VIREMENTS_GROUPES(blnTestOKTousModules, blnPossibleDeTransmettre)


            Case ListeModule.ModuleReleve.REL_REPONSE_AUX_LCR

                ' LCR replies open no preparation form; the test alone gates the steps below.
                blnTestOKTousModules = Reponse_aux_LCR.ReponseAuxLCRTestAvantRemise()
                If blnTestOKTousModules = True Then
                    ' A Yes to this alert runs the forecast integration before the remittance is
                    ' handled. Any other answer skips it and continues.
                    If AlerteAfficherMessage(6959, "", "", "") = vbYes Then Reponse_aux_LCR.ReponseAuxLcrIntegrationEnPrevisionnel()

                    ' Here the transmissible state comes straight from the return value of the
                    ' remittance handling call, not from a form Tag.
                    blnPossibleDeTransmettre = Reponse_aux_LCR.ReponseAuxLCRGestionRemise(True, False)
                End If

            'Cas 22253
            'Cas 19425 - 37024
            Case ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE
                ' strNumRem starts as Nothing and is passed to the test and then to the form. The
                ' second argument False selects plain SDD; the B2B branches pass True to the same
                ' routines.
                Dim strNumRem As String = Nothing
                blnTestOKTousModules = DebitDirect.SDDTestAvantRemise(strNumRem, False)
                If blnTestOKTousModules = True Then
                    ' The same False flag and strNumRem are passed on, so the form works on the
                    ' remittance number the test was given.
                    Dim clickFrmPrepRemise As New FormPrepRemiseDebitDirect(False, strNumRem)
                    CType(clickFrmPrepRemise, Form).ShowDialog()
                    If Not CType(clickFrmPrepRemise, Control).Tag Is Nothing Then
                        ToolbarModifierToolbar(False)
                        If Impression.TesterPresenceImprimante = True Then
                            Dim intResultatAlerte As DialogResult
                            intResultatAlerte = If(General.gblnPoserQuestionEditonBordereauLorsCreation = True, AlerteAfficherMessage(6906, "", "", ""), 7)
                            'Bug 26417 - Remise de Portefeuille : Fermeture du formulaire d'impression
                            General.gfrmMainForm.Refresh()
                            If intResultatAlerte = DialogResult.Yes Then
                                ' Plain SDD remittances print with the RemiseSDD layout.
                                Impression.ImpressionApercu(True, "RemiseSDD", CType(clickFrmPrepRemise, Control).Tag, Nothing, Nothing)
                            End If
                        End If
                        blnPossibleDeTransmettre = True
                    End If
                End If

            Case ListeModule.ModuleSEPADebitDirect.SDD_GENERATION_AUTOMATIQUE
                Dim strNumRem As String = Nothing
                ' Automatic-generation variant of the SDD test. Unlike transfers, it opens a
                ' single form rather than one per company.
                blnTestOKTousModules = DebitDirect.SDDTestAvantRemiseSDDGenerationAutomatique(strNumRem, False)
                If blnTestOKTousModules = True Then
                    Dim dtGrid1 As New DataTable
                    dtGrid1 = DataGrid1.DataGridRecupererTable()

                    Dim clickFrmPrepRemise As New FormPrepRemiseDebitDirect(False, strNumRem)
                    CType(clickFrmPrepRemise, Form).ShowDialog()
                    If Not CType(clickFrmPrepRemise, Control).Tag Is Nothing Then

                        If Impression.TesterPresenceImprimante = True Then
                            Dim intResultatAlerte As DialogResult
                            intResultatAlerte = If(General.gblnPoserQuestionEditonBordereauLorsCreation = True, AlerteAfficherMessage(6906, "", "", ""), 7)
                            'Bug 26417 - Remise de Portefeuille : Fermeture du formulaire d'impression
                            General.gfrmMainForm.Refresh()
                            If intResultatAlerte = DialogResult.Yes Then
                                Impression.ImpressionApercu(True, "RemiseSDD", CType(clickFrmPrepRemise, Control).Tag, Nothing, Nothing)
                            End If
                        End If
                        blnPossibleDeTransmettre = True
                    End If
                End If

            Case ListeModule.ModuleSEPADebitDirect.SDD_GROUPES
                Dim strNumRem As String = Nothing
                ' Grouped SDD test, also receiving strNumRem and the B2B flag.
                blnTestOKTousModules = DebitDirect.SDDTestAvantRemiseSDDGroupes(strNumRem, False)
                If blnTestOKTousModules = True Then
                    Dim clickFrmPrepRemise As New FormPrepRemiseDebitDirect(False, strNumRem)
                    CType(clickFrmPrepRemise, Form).ShowDialog()
                    If Not CType(clickFrmPrepRemise, Control).Tag Is Nothing Then
                        ' The per-table amount backups are cleared and the search is rerun, in
                        ' that order, before the print question is asked.
                        DataGrid1.DataGridDictionaryDatatablesMontantBackup.Clear()
                        Recherche.RechercheTraitementRecherche(False, True, True)


                        If Impression.TesterPresenceImprimante = True Then
                            Dim intResultatAlerte As DialogResult
                            intResultatAlerte = If(General.gblnPoserQuestionEditonBordereauLorsCreation = True, AlerteAfficherMessage(6906, "", "", ""), 7)
                            'Bug 26417 - Remise de Portefeuille : Fermeture du formulaire d'impression
                            General.gfrmMainForm.Refresh()
                            If intResultatAlerte = DialogResult.Yes Then
                                Impression.ImpressionApercu(True, "RemiseSDD", CType(clickFrmPrepRemise, Control).Tag, Nothing, Nothing)
                            End If
                        End If

                        blnPossibleDeTransmettre = True
                        ' The grouped-operations flag is reset last, after printing, as in the
                        ' other grouped branches.
                        DataGrid1.blnOperationsGroupeesModifiees = False
                    End If
                End If

            'Fin Cas 19425 - 37024
            'Fin cas 22253
            'Cas 21931

            Case ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE
                Dim strNumRem As String = Nothing
                ' Same routine as plain SDD but with True as the second argument; the preview uses
                ' the RemiseSDD_B2B layout.
                blnTestOKTousModules = DebitDirect.SDDTestAvantRemise(strNumRem, True)
                If blnTestOKTousModules = True Then
                    Dim clickFrmPrepRemise As New FormPrepRemiseDebitDirect(True, strNumRem)
                    CType(clickFrmPrepRemise, Form).ShowDialog()
                    If Not CType(clickFrmPrepRemise, Control).Tag Is Nothing Then
                        ToolbarModifierToolbar(False)
                        If Impression.TesterPresenceImprimante = True Then
                            Dim intResultatAlerte As DialogResult
                            intResultatAlerte = If(General.gblnPoserQuestionEditonBordereauLorsCreation = True, AlerteAfficherMessage(6906, "", "", ""), 7)
                            'Bug 26417 - Remise de Portefeuille : Fermeture du formulaire d'impression
                            General.gfrmMainForm.Refresh()
                            If intResultatAlerte = DialogResult.Yes Then
                                Impression.ImpressionApercu(True, "RemiseSDD_B2B", CType(clickFrmPrepRemise, Control).Tag, Nothing, Nothing)
                            End If
                        End If
                        blnPossibleDeTransmettre = True
                    End If
                End If

            Case ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GENERATION_AUTOMATIQUE
                Dim strNumRem As String = Nothing
                ' B2B automatic generation mirrors the plain SDD version with the B2B flag set.
                blnTestOKTousModules = DebitDirect.SDDTestAvantRemiseSDDGenerationAutomatique(strNumRem, True)
                If blnTestOKTousModules = True Then
                    Dim dtGrid1 As New DataTable
                    dtGrid1 = DataGrid1.DataGridRecupererTable()

                    Dim clickFrmPrepRemise As New FormPrepRemiseDebitDirect(True, strNumRem)
                    CType(clickFrmPrepRemise, Form).ShowDialog()
                    If Not CType(clickFrmPrepRemise, Control).Tag Is Nothing Then

                        If Impression.TesterPresenceImprimante = True Then
                            Dim intResultatAlerte As DialogResult
                            intResultatAlerte = If(General.gblnPoserQuestionEditonBordereauLorsCreation = True, AlerteAfficherMessage(6906, "", "", ""), 7)
                            'Bug 26417 - Remise de Portefeuille : Fermeture du formulaire d'impression
                            General.gfrmMainForm.Refresh()
                            If intResultatAlerte = DialogResult.Yes Then
                                Impression.ImpressionApercu(True, "RemiseSDD_B2B", CType(clickFrmPrepRemise, Control).Tag, Nothing, Nothing)
                            End If
                        End If
                        blnPossibleDeTransmettre = True
                    End If
                End If

            Case ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES
                Dim strNumRem As String = Nothing
                ' Grouped B2B: the backups are cleared and the search is rerun after success, like
                ' the plain grouped SDD branch.
                blnTestOKTousModules = DebitDirect.SDDTestAvantRemiseSDDGroupes(strNumRem, True)
                If blnTestOKTousModules = True Then
                    Dim clickFrmPrepRemise As New FormPrepRemiseDebitDirect(True, strNumRem)
                    CType(clickFrmPrepRemise, Form).ShowDialog()
                    If Not CType(clickFrmPrepRemise, Control).Tag Is Nothing Then
                        DataGrid1.DataGridDictionaryDatatablesMontantBackup.Clear()
                        Recherche.RechercheTraitementRecherche(False, True, True)


                        If Impression.TesterPresenceImprimante = True Then
                            Dim intResultatAlerte As DialogResult
                            intResultatAlerte = If(General.gblnPoserQuestionEditonBordereauLorsCreation = True, AlerteAfficherMessage(6906, "", "", ""), 7)
                            'Bug 26417 - Remise de Portefeuille : Fermeture du formulaire d'impression
                            General.gfrmMainForm.Refresh()
                            If intResultatAlerte = DialogResult.Yes Then
                                Impression.ImpressionApercu(True, "RemiseSDD_B2B", CType(clickFrmPrepRemise, Control).Tag, Nothing, Nothing)
                            End If
                        End If

                        blnPossibleDeTransmettre = True
                        DataGrid1.blnOperationsGroupeesModifiees = False
                    End If
                End If
            'fin Cas 21931

            'Cas 24980

            Case ListeModule.ModuleSEPACreditTransfert.SCT_EN_ATTENTE
                ' Credit transfers use their own test and FormPrepRemiseCreditTransfert with 0 as
                ' argument.
                blnTestOKTousModules = CreditTransfert.SCTTestAvantRemise()
                If blnTestOKTousModules = True Then
                    Dim clickFrmPrepRemise As New FormPrepRemiseCreditTransfert(0)
                    CType(clickFrmPrepRemise, Form).ShowDialog()
                    If Not CType(clickFrmPrepRemise, Control).Tag Is Nothing Then
                        ToolbarModifierToolbar(False)
                        If Recherche.RecherchePanelRecherchePresent = True Then
                            ' Keeps the credit-transfer search button consistent with the search
                            ' panel after the toolbar reset.
                            bciBarreDOutilEurovirementEurovirementsEnAttenteRechercher.Checked = True
                        Else
                            bciBarreDOutilEurovirementEurovirementsEnAttenteRechercher.Checked = False
                        End If
                        If Impression.TesterPresenceImprimante = True Then
                            Dim intResultatAlerte As DialogResult
                            intResultatAlerte = If(General.gblnPoserQuestionEditonBordereauLorsCreation = True, AlerteAfficherMessage(6906, "", "", ""), 7)
                            'Bug 26417 - Remise de Portefeuille : Fermeture du formulaire d'impression
                            General.gfrmMainForm.Refresh()
                            If intResultatAlerte = DialogResult.Yes Then
                                ' The pending credit-transfer branch prints with the
                                ' RemiseVirement layout, while the grouped branch below uses
                                ' RemiseSCT.
                                Impression.ImpressionApercu(True, "RemiseVirement", CType(clickFrmPrepRemise, Control).Tag, Nothing, Nothing)
                            End If
                        End If
                        blnPossibleDeTransmettre = True
                    End If
                End If

            Case ListeModule.ModuleSEPACreditTransfert.SCT_GROUPES
                blnTestOKTousModules = CreditTransfert.SCTTestAvantRemiseSCTGroupes()
                If blnTestOKTousModules = True Then
                    Dim clickFrmPrepRemise As New FormPrepRemiseCreditTransfert(0)
                    CType(clickFrmPrepRemise, Form).ShowDialog()
                    If Not CType(clickFrmPrepRemise, Control).Tag Is Nothing Then
                        ' Same reload order as the grouped SDD branches: clear the amount backups,
                        ' then rerun the search.
                        DataGrid1.DataGridDictionaryDatatablesMontantBackup.Clear()
                        Recherche.RechercheTraitementRecherche(False, True, True)
                        If Impression.TesterPresenceImprimante = True Then
                            Dim intResultatAlerte As DialogResult
                            intResultatAlerte = If(General.gblnPoserQuestionEditonBordereauLorsCreation = True, AlerteAfficherMessage(6906, "", "", ""), 7)
                            'Bug 26417 - Remise de Portefeuille : Fermeture du formulaire d'impression
                            General.gfrmMainForm.Refresh()
                            If intResultatAlerte = DialogResult.Yes Then
                                Impression.ImpressionApercu(True, "RemiseSCT", CType(clickFrmPrepRemise, Control).Tag, Nothing, Nothing)
                            End If
                        End If

                        blnPossibleDeTransmettre = True
                        DataGrid1.blnOperationsGroupeesModifiees = False
                    End If
                End If
            'Fin cas 24980

            'cas 17212
            Case ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE
                ' No pre-remittance test is called for this node. The flag is forced True, so the
                ' form always opens.
                blnTestOKTousModules = True
                If blnTestOKTousModules = True Then
                    Dim clickFrmPrepRemise As New FormPrepDemandeDeReglement(0)
                    CType(clickFrmPrepRemise, Form).ShowDialog()
                    If Not CType(clickFrmPrepRemise, Control).Tag Is Nothing Then
                        ToolbarModifierToolbar(False)
                        If Impression.TesterPresenceImprimante = True Then
                            Dim intResultatAlerte As DialogResult
                            intResultatAlerte = If(General.gblnPoserQuestionEditonBordereauLorsCreation = True, AlerteAfficherMessage(6906, "", "", ""), 7)
                            'Bug 26417 - Remise de Portefeuille : Fermeture du formulaire d'impression
                            General.gfrmMainForm.Refresh()
                            If intResultatAlerte = DialogResult.Yes Then
                                ' Payment requests print with the RemiseDRE layout, using the
                                ' form's Tag as data.
                                Impression.ImpressionApercu(True, "RemiseDRE", CType(clickFrmPrepRemise, Control).Tag, Nothing, Nothing)
                            End If
                        End If
                        blnPossibleDeTransmettre = True
                    End If
                End If

            Case ListeModule.ModuleSEPAmailRUBIS.SMR_GENERATION_AUTO
                ' Automatic generation for this module is also forced True, and opens a single
                ' form with 0 as argument.
                blnTestOKTousModules = True
                If blnTestOKTousModules = True Then
                    Dim dtGrid1 As New DataTable
                    dtGrid1 = DataGrid1.DataGridRecupererTable()

                    Dim clickFrmPrepRemise As New FormPrepDemandeDeReglement(0)
                    CType(clickFrmPrepRemise, Form).ShowDialog()
                    If Not CType(clickFrmPrepRemise, Control).Tag Is Nothing Then

                        If Impression.TesterPresenceImprimante = True Then
                            Dim intResultatAlerte As DialogResult
                            intResultatAlerte = If(General.gblnPoserQuestionEditonBordereauLorsCreation = True, AlerteAfficherMessage(6906, "", "", ""), 7)
                            'Bug 26417 - Remise de Portefeuille : Fermeture du formulaire d'impression
                            General.gfrmMainForm.Refresh()
                            If intResultatAlerte = DialogResult.Yes Then
                                Impression.ImpressionApercu(True, "RemiseDRE", CType(clickFrmPrepRemise, Control).Tag, Nothing, Nothing)
                            End If
                        End If
                        blnPossibleDeTransmettre = True
                    End If
                End If

            Case ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPES
                ' Only the grouped variant of this module runs a test before opening
                ' FormPrepDemandeDeReglement.
                blnTestOKTousModules = SEPAmailModule.SMRTestAvantRemiseDREGroupes()
                If blnTestOKTousModules = True Then
                    Dim clickFrmPrepRemise As New FormPrepDemandeDeReglement(0)
                    CType(clickFrmPrepRemise, Form).ShowDialog()
                    If Not CType(clickFrmPrepRemise, Control).Tag Is Nothing Then
                        ' The reload after a grouped payment-request remittance follows the same
                        ' clear-then-search order as the other grouped cases.
                        DataGrid1.DataGridDictionaryDatatablesMontantBackup.Clear()
                        Recherche.RechercheTraitementRecherche(False, True, True)

                        If Impression.TesterPresenceImprimante = True Then
                            Dim intResultatAlerte As DialogResult
                            intResultatAlerte = If(General.gblnPoserQuestionEditonBordereauLorsCreation = True, AlerteAfficherMessage(6906, "", "", ""), 7)
                            'Bug 26417 - Remise de Portefeuille : Fermeture du formulaire d'impression
                            General.gfrmMainForm.Refresh()
                            If intResultatAlerte = DialogResult.Yes Then
                                Impression.ImpressionApercu(True, "RemiseDRE", CType(clickFrmPrepRemise, Control).Tag, Nothing, Nothing)
                            End If
                        End If

                        blnPossibleDeTransmettre = True
                        DataGrid1.blnOperationsGroupeesModifiees = False
                    End If
                End If
                'fin cas 17212
        End Select

        ' Runs after every branch, including unmatched nodes and cancelled forms, and releases
        ' elements held for the current user id.
        TurboDLL.BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)

        'sélectionner l'onglet parapheur s'il y'a un parapheur
        If blnPossibleDeTransmettre Then
            ' The signature book is considered only when a remittance was produced, the serial
            ' number grants it and the function reports it active.
            If AccesModule.NumeroSerie.Parapheur Then
                If TurboDLL.ParapheurValideur.Parapheur_fct_Parapheur_Active() Then
                    ' The validator object is obtained for the file of the just-created
                    ' remittance, whose path is held in gstrCheminFichierRemiseCreee.
                    Dim objParapheurValideur As TurboDLL.ParapheurValideur.ClassParapheurValideur = TurboDLL.ContenuFichier.GetAvailableObjParapheurValideur(gstrCheminFichierRemiseCreee)
                    ' Only a profile allowed to sign is asked; other profiles fall through to the
                    ' transmission offer.
                    If objParapheurValideur.IsProfilAutoriseSignature(TurboDLL.General.gstrNomUtilisateurProfilEnCours) Then
                        Dim res As MsgBoxResult = AlerteAfficherMessage(6950, "", "", "")
                        ' A Yes sends the user to the signature book and clears
                        ' blnPossibleDeTransmettre, so the transmission question below is not
                        ' asked.
                        If res = MsgBoxResult.Yes Then
                            'selectionner le groupe Parapheur
                            gfrmMainForm.nbcModulesFrame1.ActiveGroup = gfrmMainForm.nbgPARAPH
                            ' The first link of the Parapheur group is selected so the user lands
                            ' directly on it.
                            gfrmMainForm.nbcModulesFrame1.SelectedLink = gfrmMainForm.nbgPARAPH.ItemLinks(0)

                            'on windique qu'il ne faut pas transmettre
                            blnPossibleDeTransmettre = False
                        End If
                    End If
                    ' The remittance file path is cleared whenever the signature book is active,
                    ' whether or not the question was asked or answered Yes.
                    gstrCheminFichierRemiseCreee = Nothing
                End If
            End If
        End If

        'Céation d'Eflux

        If blnPossibleDeTransmettre Then
            ' Transmission is offered only if the serial number grants it and no earlier step
            ' cleared blnPossibleDeTransmettre.
            If AccesModule.NumeroSerie.Transmission Then
                ' AndAlso binds tighter than OrElse. With no profile name the offer is always
                ' made; with a profile name it also requires the profile's Transmission right.
                If TurboDLL.General.gstrNomUtilisateurProfilEnCours = "" OrElse _
                    TurboDLL.General.gstrNomUtilisateurProfilEnCours <> "" AndAlso AccesModule.Profil.Transmission Then
                    Dim resp As MsgBoxResult = AlerteAfficherMessage(6913, "", "", "")

                    ' A Yes only switches the navigation to the first link of the Transmission
                    ' group; no transmission is started here.
                    If resp = MsgBoxResult.Yes Then
                        'selectionner le groupe Transmission
                        gfrmMainForm.nbcModulesFrame1.ActiveGroup = gfrmMainForm.nbgTRANS
                        gfrmMainForm.nbcModulesFrame1.SelectedLink = gfrmMainForm.nbgTRANS.ItemLinks(0)
                    End If
                End If


            End If
        End If

        ' Runs last on every path, whatever the node, the answers given or the outcome of the
        ' remittance.
        TurboDLL.TSS.LancementTSS_Linker(Nothing)

    End Sub

End Module
