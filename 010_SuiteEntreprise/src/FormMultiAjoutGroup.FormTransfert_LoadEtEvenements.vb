' Sets up a form for adding several items to a group at once. On load it shows the group name,
' loads the items into the upper grid and fills the currency lookups. It then shows, hides and
' limits controls, grid columns and input masks according to the global gstrModuleSelectionne. The
' select button checks the recurrence options before calling AjouterElement, and the deselect
' button calls SupprimerElement; double-clicking a row in either grid runs the matching button.
' The recurrence check boxes turn the date, periodicity and count editors on or off and fill in
' default values.
Imports TurboDLL.General
Imports TurboDLL.AccesModules.ListeModule

Partial Public Class FormMultiAjoutGroup
    Inherits DevExpress.XtraEditors.XtraForm

    'Nom du groupe pour le stocker en attendatn à tous remplir

    'Pour la'liste des devises

    'Pour les infos (SEPAmail)

    Private Sub FormTransfert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Mise à jour du nom du groupe dans le bon champ
        Me.txtGroupe.Text = strGroupe

        'Récupération de la liste des éléments à traiter
        RecupererElements()

        ''Remplissage et adaptation du composant lookupéditeur DEVISE
        remplirGrilleHaut()
        ' Fills the standalone currency lookup from objTableDevise. The unnamed arguments are
        ' Nothing, and the repository slot is Nothing too, so only lueDevise is bound here.
        Call VirementsInternationaux.VirementsInternationauxRemplirListeDevises(objTableDevise, Nothing, Nothing, False, Nothing, lueDevise)
        ' The value and the display are both the ISO code, so setting EditValue to "USD" or "EUR"
        ' below picks the row whose code matches.
        lueDevise.Properties.ValueMember = "DEV_ISO_DEVISE"
        lueDevise.Properties.DisplayMember = "DEV_ISO_DEVISE"

        ''Si le module est Virint ou MT101 => USD, sinon euro par défaut
        If (gstrModuleSelectionne = ModuleVIRINT.ValeurModule()) _
        OrElse (gstrModuleSelectionne = ModuleMT101.ValeurModule()) Then
            ' Only the VIRINT and MT101 modules let the user pick the currency, with USD
            ' preselected.
            lueDevise.Enabled = True
            lueDevise.EditValue = "USD"
        Else
            ' Every other module keeps the lookup locked on EUR.
            lueDevise.Enabled = False
            lueDevise.EditValue = "EUR"
        End If


        ''Remplissage et adaptation du composant Repository** DEVISE
        Call VirementsInternationaux.VirementsInternationauxRemplirListeDevises(objTableDevise, Nothing, Nothing, False, rilueDevise, Nothing)
        ' Gives the grid's repository currency editor the same code-to-code mapping as lueDevise.
        rilueDevise.ValueMember = "DEV_ISO_DEVISE"
        rilueDevise.DisplayMember = "DEV_ISO_DEVISE"


        ''Désactivation du bouton "Valider"
        Me.btnValider.Enabled = False

        ' Called while no item has been selected yet.
        AfficherPanelGrilleBasVide(True)

        ' Nothing can be removed until an item reaches the lower grid.
        Me.btnDeselect.Enabled = False

        ' QXBAN is hidden in both grids by default; only the SEPAmail RUBIS case below shows it
        ' again.
        Me.gvHaut.Columns("QXBAN").Visible = False
        Me.gvBas.Columns("QXBAN").Visible = False

        ' Each case sets the same group of settings for its module: the ICS controls, the
        ' recurrence panel pcPrelAuto, the country fields, the motif and reference lengths, and
        ' the regex masks. A module that matches no case keeps the designer settings, apart from
        ' the QXBAN columns hidden above.
        Select Case (gstrModuleSelectionne)

            Case ModuleSEPAmailRUBIS.ValeurModule()

                ' These SEPAmail-only controls are shown only in this case.
                lblSMRNbJoursAvantExp.Visible = True
                txtSMRNbJoursAvantExp.Visible = True
                chkSMRModifMontantAccepte.Visible = True
                chkSMRPaiementImmediat.Visible = True

                'Valoriser le nbjours avec le param ini
                Dim nMaxJours As Integer = TransformeCInt(GBPEuroIni.LireINI("SEPAmail", "DateExpiration", "-1"), 0)
                ' When the INI key is missing, the default "-1" becomes -1 and the box is left as
                ' it was. A value such as "30" gives 30, which is written into the text box.
                If nMaxJours > 0 Then
                    Me.txtSMRNbJoursAvantExp.Text = nMaxJours
                End If

                ' Both flags read False when their INI key is missing.
                Me.chkSMRPaiementImmediat.Checked = TransformeCBool(GBPEuroIni.LireINI("SEPAmail", "PaiementImmAccepte", "False"))
                Me.chkSMRModifMontantAccepte.Checked = TransformeCBool(GBPEuroIni.LireINI("SEPAmail", "ModifPaiementAcceptee", "False"))

                cboICS.Visible = False
                cbICS.Visible = False
                pcPrelAuto.Visible = True

                lblCodePaysBDF.Visible = False
                lueCodePaysBDF.Visible = False
                colCODE_PAYS_BDF_gvBas.Visible = False

                ' The text box limits of 140 and 35 match the lengths passed to setEditMask for
                ' the grid editors below.
                txtLibelleMotif.Properties.MaxLength = 140
                txtReference.Properties.MaxLength = 35

                Me.gvHaut.Columns("QXBAN").Visible = True
                Me.gvBas.Columns("QXBAN").Visible = True


                ' Fixes the width of the columns that were just shown.
                Me.gvHaut.Columns("QXBAN").Width = 80
                Me.gvBas.Columns("QXBAN").Width = 80

                ' In this module the lower grid shows the AUTO column but the upper grid does not
                ' show the mandate count.
                Me.colNB_MANDAT_gvHaut.Visible = False
                Me.colAUTO_gvBas.Visible = True
                Me.colDEVISE_gvBas.OptionsColumn.AllowEdit = False

                ' setEditMask returns a regular expression, so MaskType must be RegEx for the text
                ' to be read as a pattern.
                riteLibelleMotif.Mask.EditMask = setEditMask("SEPA", 140)
                riteLibelleMotif.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
                riteRef.Mask.EditMask = setEditMask("SEPA", 35)
                riteRef.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx

                ' Only this module relabels the recurrence controls, using the word "règlement".
                Me.cbPrelAuto.Text = "Règlement automatique"
                Me.cbPrelPermanent.Text = "Règlements permanents"
                Me.LabelControl6.Text = "Date 1er regl :"
                Me.cbDernierPrelEn.Text = "Dernier règlement en  :"

                ' Lets the upper grid fit its columns to the view width, including the QXBAN
                ' column shown above.
                Me.gvHaut.OptionsView.ColumnAutoWidth = True
            Case ModuleSEPADebitDirect.ValeurModule()

                cboICS.Visible = False
                cbICS.Visible = False
                pcPrelAuto.Visible = True

                lblCodePaysBDF.Visible = False
                lueCodePaysBDF.Visible = False
                colCODE_PAYS_BDF_gvBas.Visible = False

                txtLibelleMotif.Properties.MaxLength = 140
                txtReference.Properties.MaxLength = 35

                ' SEPA direct debit is the only module that shows the mandate count column in the
                ' upper grid.
                Me.colNB_MANDAT_gvHaut.Visible = True
                Me.colAUTO_gvBas.Visible = True
                Me.colDEVISE_gvBas.OptionsColumn.AllowEdit = False

                riteLibelleMotif.Mask.EditMask = setEditMask("SEPA", 140)
                riteLibelleMotif.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
                riteRef.Mask.EditMask = setEditMask("SEPA", 35)
                riteRef.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx

            ' Credit transfer hides the recurrence panel, unlike the two SEPA cases above.
            Case ModuleSEPACreditTransfert.ValeurModule()

                cboICS.Visible = False
                cbICS.Visible = False
                pcPrelAuto.Visible = False

                lblCodePaysBDF.Visible = False
                lueCodePaysBDF.Visible = False

                txtLibelleMotif.Properties.MaxLength = 140
                txtReference.Properties.MaxLength = 35

                Me.colNB_MANDAT_gvHaut.Visible = False
                Me.colAUTO_gvBas.Visible = False
                Me.colDEVISE_gvBas.OptionsColumn.AllowEdit = False
                colCODE_PAYS_BDF_gvBas.Visible = False

                riteLibelleMotif.Mask.EditMask = setEditMask("SEPA", 140)
                riteLibelleMotif.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
                riteRef.Mask.EditMask = setEditMask("SEPA", 35)
                riteRef.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx

            Case ModulePrelevement.ValeurModule()

                cboICS.Visible = False
                cbICS.Visible = False
                pcPrelAuto.Visible = True
                lblCodePaysBDF.Visible = False
                lueCodePaysBDF.Visible = False

                ' Prelevement uses the CFONB mask with limits of 31 and 12, like the Virement
                ' case, instead of the SEPA 140 and 35.
                txtLibelleMotif.Properties.MaxLength = 31
                txtReference.Properties.MaxLength = 12

                Me.colNB_MANDAT_gvHaut.Visible = False
                Me.colAUTO_gvBas.Visible = True
                Me.colDEVISE_gvBas.OptionsColumn.AllowEdit = False
                colCODE_PAYS_BDF_gvBas.Visible = False

                riteLibelleMotif.Mask.EditMask = setEditMask("CFONB", 31)
                riteLibelleMotif.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
                riteRef.Mask.EditMask = setEditMask("CFONB", 12)
                riteRef.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx

            ' MT101 and VIRINT share one branch, and it is the only one that lets the user edit
            ' the currency in the lower grid, in line with lueDevise being enabled above.
            Case ModuleMT101.ValeurModule(), ModuleVIRINT.ValeurModule()

                cboICS.Visible = False
                cbICS.Visible = False
                pcPrelAuto.Visible = False

                lblCodePaysBDF.Visible = True
                lueCodePaysBDF.Visible = True

                txtLibelleMotif.Properties.MaxLength = 140
                ' The reference is limited to 16 here, and the regex mask below uses the same
                ' length.
                txtReference.Properties.MaxLength = 16


                Me.colNB_MANDAT_gvHaut.Visible = False
                Me.colAUTO_gvBas.Visible = False
                Me.colDEVISE_gvBas.OptionsColumn.AllowEdit = True
                colCODE_PAYS_BDF_gvBas.Visible = True


                riteLibelleMotif.Mask.EditMask = setEditMask("CFONB", 140)
                riteLibelleMotif.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
                riteRef.Mask.EditMask = setEditMask("CFONB", 16)
                riteRef.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx


                'Remplissage des PAYS
                Call VirementsInternationaux.VirementsInternationauxRemplirComboPays(Nothing, Nothing, Nothing, Nothing, Nothing, False, rilurCodePaysBDF, Nothing)
                ' Fills the standalone country lookup; the call before it filled the grid
                ' repository editor. Both start on "FR".
                Call VirementsInternationaux.VirementsInternationauxRemplirComboPays(Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, lueCodePaysBDF)
                lueCodePaysBDF.EditValue = "FR"

            ' VIREUR shows the country fields like the international modules, but fills them from
            ' the Virements_Europeen list, and its lower-grid currency stays read-only.
            Case ModuleVIREUR.ValeurModule()

                cboICS.Visible = False
                cbICS.Visible = False
                pcPrelAuto.Visible = False

                lblCodePaysBDF.Visible = True
                lueCodePaysBDF.Visible = True

                txtLibelleMotif.Properties.MaxLength = 140
                txtReference.Properties.MaxLength = 16

                Me.colNB_MANDAT_gvHaut.Visible = False
                Me.colAUTO_gvBas.Visible = False
                Me.colDEVISE_gvBas.OptionsColumn.AllowEdit = False
                colCODE_PAYS_BDF_gvBas.Visible = True

                riteLibelleMotif.Mask.EditMask = setEditMask("CFONB", 140)
                riteLibelleMotif.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
                riteRef.Mask.EditMask = setEditMask("CFONB", 16)
                riteRef.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx


                'Remplissage des PAYS
                Call Virements_Europeen.VirementsEuropeensRemplirListePaysBDF(Nothing, Nothing, rilurCodePaysBDF, Nothing)
                ' The two calls fill the grid editor and then the standalone lookup; the default
                ' selection is "FR".
                Call Virements_Europeen.VirementsEuropeensRemplirListePaysBDF(Nothing, Nothing, Nothing, lueCodePaysBDF)
                lueCodePaysBDF.EditValue = "FR"

            ' Plain transfer hides the country, recurrence, mandate and AUTO fields and uses CFONB
            ' 31/12 masks.
            Case ModuleVirement.ValeurModule()

                cboICS.Visible = False
                cbICS.Visible = False
                pcPrelAuto.Visible = False
                lblCodePaysBDF.Visible = False
                lueCodePaysBDF.Visible = False

                txtLibelleMotif.Properties.MaxLength = 31
                txtReference.Properties.MaxLength = 12


                Me.colNB_MANDAT_gvHaut.Visible = False
                Me.colAUTO_gvBas.Visible = False
                Me.colDEVISE_gvBas.OptionsColumn.AllowEdit = False
                colCODE_PAYS_BDF_gvBas.Visible = False

                riteLibelleMotif.Mask.EditMask = setEditMask("CFONB", 31)
                riteLibelleMotif.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
                riteRef.Mask.EditMask = setEditMask("CFONB", 12)
                riteRef.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx

        End Select

        ' The amount editor is set the same way for every module: numeric, at most 10 characters,
        ' with 2 passed to setEditMaskMontant, so it presumably means 2 decimal places.
        riteMONTANT.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        riteMONTANT.MaxLength = 10
        riteMONTANT.Mask.EditMask = setEditMaskMontant(riteMONTANT.MaxLength, 2)

        ' Runs after all controls have been set up.
        Call GeneralAfficherForm(Me)
    End Sub

    '============================================================================
    'ENUM DES EVO
    '============================================================================

    'Select case de message selon le choix de date totalement PERMANENTE OU 1 Nombre OU une date de fin
    Public Enum EnumTypePREL
        ''' <summary>Prélèvement sans date de fin</summary>
        Permanent = 1
        ''' <summary>Prélèvement avec un nombre de fois</summary>
        AvecUnNombre = 2
        ''' <summary>Prélèvement avec une date de FIN</summary>
        AvecUneDateDeFin = 3
    End Enum


    'Conditionne la sélection d'un élément par simple ou double clic
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click

        ' With an empty upper grid the click does nothing.
        If gvHaut.RowCount <> 0 Then
            'Si le dernier prélèvement en : est coché et que la date de dernier prélèvement est vide
            If cbDernierPrelEn.Checked = True AndAlso IsNothing(Me.deDernierPrel.EditValue) Then
                ' Choosing an end date without entering one shows message 8162 and cancels the
                ' add.
                AlerteAfficherMessage(8162, "", "", "")
                Exit Sub
            End If

            'SI la case nbTotal est cochée ET que le champ est vide => err
            If Me.cbNombreTotal.Checked = True Then
                ' A total count that is null or blank shows message 8163. Checking both null and
                ' an empty string covers an editor that was cleared by the user.
                If IsNothing(Me.txtNombreTotal.EditValue) OrElse Me.txtNombreTotal.EditValue.ToString = "" Then
                    AlerteAfficherMessage(8163, "", "", "")
                    Exit Sub
                End If

            End If

            ' Reached only when the upper grid has rows and both recurrence checks have passed.
            Call AjouterElement()
        End If

    End Sub
    ''' <summary>
    ''' Works like btnSelect_Click, but for the lower grid.
    ''' </summary>
    Private Sub btnDeselect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeselect.Click

        'Suppression seulement si la grille du bas n'est pas vide
        If Not gvBas.RowCount = 0 Then
            Call SupprimerElement()
        End If

    End Sub

    ''' <summary>
    ''' A double-click goes through btnSelect's handler, so it passes the same recurrence checks as
    ''' the button.
    ''' </summary>
    Private Sub gvHaut_RowClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles gvHaut.RowClick

        If e.Clicks > 1 Then
            Me.btnSelect.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' A double-click in the lower grid removes the item through btnDeselect's handler.
    ''' </summary>
    Private Sub gvBas_RowClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles gvBas.RowClick

        If e.Clicks > 1 Then
            Me.btnDeselect.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' The check box turns the ICS combo on or off, and filtrerICS gets the same flag.
    ''' </summary>
    Private Sub cbICS_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbICS.CheckedChanged

        If Me.cbICS.Checked Then

            cboICS.Enabled = True
            filtrerICS(True)
        Else
            cboICS.Enabled = False
            filtrerICS(False)
        End If

    End Sub

    ''' <summary>
    ''' Changing the combo only filters again while ICS filtering is on; otherwise the new selection
    ''' is ignored until cbICS is checked.
    ''' </summary>
    Private Sub cboICS_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboICS.SelectedIndexChanged

        If Me.cbICS.Checked Then
            filtrerICS(True)
        End If

    End Sub

    'Rend actif la zone de sélection de la date 1er prélèvement ainsi que le nombre de périodicité
    Private Sub cbPrelAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPrelAuto.CheckedChanged

        ' Turning recurrence on enables every related editor. The first date defaults to today and
        ' the periodicity to 1 only when they are empty, so values already entered are kept.
        If Me.cbPrelAuto.Checked Then
            dePremierPrel.Enabled = True

            txtPeriodicite.Enabled = True
            cbPrelPermanent.Enabled = True
            cbNombreTotal.Enabled = True
            cbDernierPrelEn.Enabled = True

            txtNombreTotal.Enabled = True
            deDernierPrel.Enabled = True

            If dePremierPrel.EditValue Is Nothing Then
                dePremierPrel.EditValue = Today
            End If

            'Si la périodicité est vide, ou NUL ON SET SA VALEUR A 1
            If (Me.txtPeriodicite.EditValue Is Nothing) OrElse (Me.txtPeriodicite.EditValue.ToString = "") Then
                ' An empty or null periodicity is set to 1.
                Me.txtPeriodicite.EditValue = 1
            End If

        Else
            ' Turning recurrence off only disables the editors; their values stay as they were.
            dePremierPrel.Enabled = False

            txtPeriodicite.Enabled = False
            cbPrelPermanent.Enabled = False
            cbNombreTotal.Enabled = False
            cbDernierPrelEn.Enabled = False

            txtNombreTotal.Enabled = False
            deDernierPrel.Enabled = False
        End If

    End Sub

    Private Sub cbPrelPermanent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPrelPermanent.CheckedChanged

        ' Only the checked state does anything here. The end-date and count editors are enabled
        ' again by the cbDernierPrelEn and cbNombreTotal handlers.
        If Me.cbPrelPermanent.Checked Then
            deDernierPrel.Enabled = False
            txtNombreTotal.Enabled = False
        End If

    End Sub

    'Si coché et que la date est vide, on la positionne 12 mois plus loin
    Private Sub cbDernierPrelEn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDernierPrelEn.CheckedChanged

        If Me.cbDernierPrelEn.Checked Then
            If IsNothing(Me.deDernierPrel.EditValue) = True Then
                ' An empty end date is set to twelve months after today, for example 15 March to
                ' 15 March of the next year. A date already entered is kept.
                Me.deDernierPrel.EditValue = CDate(Today).AddMonths(12)
            End If

            deDernierPrel.Enabled = True
            ' Choosing an end date disables the count editor, so only one way of ending the
            ' recurrence can be edited at a time.
            txtNombreTotal.Enabled = False
        End If

    End Sub

    Private Sub cbNombreTotal_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbNombreTotal.CheckedChanged

        If Me.cbNombreTotal.Checked Then

            'Si le champ est vide ou null, on met 12 par défaut
            If (IsNothing(Me.txtNombreTotal.EditValue)) OrElse (Me.txtNombreTotal.EditValue.ToString = "") Then
                ' An empty or null count defaults to 12. Choosing a count then disables the
                ' end-date editor.
                Me.txtNombreTotal.EditValue = 12
            End If

            deDernierPrel.Enabled = False
            txtNombreTotal.Enabled = True
        End If

    End Sub

End Class
