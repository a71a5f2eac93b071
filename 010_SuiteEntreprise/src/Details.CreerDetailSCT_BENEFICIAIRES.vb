' Builds the beneficiary detail screen at run time and places it in the main form's host container
' gfrmMainForm.kpFrame3_SCT2. The screen has two parts. On the left, a group of bold-captioned
' labels shows the beneficiary's code, name, address, complement, e-mail and country code. On the
' right, a grid in LayoutView mode shows one card per bank account, with its branch label, IBAN,
' bank, BIC, country code and attached groups. A splitter divides the two parts. Every object goes
' through BeginInit, then property setup, then EndInit in the same order, with layout suspended on
' the layout control, the panel and the host until the end.
Imports System.Collections.Generic

Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraTab
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils

Imports TurboDLL

Partial Module Details


    '=========================================================================================================================
    'NOM : CreerDetailSCT_BENEFICIAIRES
    'CREE LE : 03/03/2021
    'DESCRIPTION : Initialisation du détail du bénéficiaire
    '=========================================================================================================================
    Sub CreerDetailSCT_BENEFICIAIRES()

#Region "Déclarations"

        '===================================================================
        '///Déclaration objets 
        '===================================================================
        lcgFrame3SCTBeneficiairesDetailDuBenef = New DevExpress.XtraLayout.LayoutControlGroup
        ' Each call replaces these module-level references with new objects. Any other code that
        ' reads these fields therefore sees only the objects built by the latest call.
        lciFrame3SCTBeneficiairesEMail = New DevExpress.XtraLayout.LayoutControlItem
        lblFrame3SCTBeneficiairesEMail = New DevExpress.XtraEditors.LabelControl
        ' The layout control owns every label and the grid. It positions them through the layout
        ' items created around it, so the Location and Size values set on the labels below are
        ' only starting values that the layout recalculates.
        lcFrame3SCTBeneficiaires = New DevExpress.XtraLayout.LayoutControl
        lblFrame3SCTBeneficiairesCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTBeneficiairesComplement = New DevExpress.XtraEditors.LabelControl
        ' The grid control and its LayoutView go together: the view is set as the grid's MainView
        ' further down, and it draws each account as a card copied from the template card
        ' lcvSCTBeneficiairesFrame3.
        gcFrame3SCTBeneficiaires = New DevExpress.XtraGrid.GridControl
        lvFrame3SCTBeneficiaires = New DevExpress.XtraGrid.Views.Layout.LayoutView
        colSCTBeneficiairesFrame3DetailLibelleCompte = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        lvfSCTBeneficiairesFrame3DOB_AGENCE = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        colSCTBeneficiairesFrame3DetailIBAN = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        lvfSCTBeneficiairesFrame3IBAN = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        colSCTBeneficiairesFrame3DetailGroupesRattaches = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        lvfSCTBeneficiairesFrame3REPERE = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        colSCTBeneficiairesFrame3DetailBanque = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        lvfSCTBeneficiairesFrame3BQE_NOM = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        colSCTBeneficiairesFrame3DetailCodePays = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        lvfSCTBeneficiairesFrame3BQE_CODEPAYS = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        colSCTBeneficiairesFrame3DetailBIC = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        ' A read-only memo editor that is registered with the grid's repository and later given to
        ' the BIC column as its in-place editor.
        RIIMESCTBeneficiairesFrame3DetailGroupesRattaches = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
        lvfSCTBeneficiairesFrame3BQE_BIC = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        ' The template card defines the arrangement of fields that the LayoutView repeats for each
        ' record. The group lcgSCTBeneficiairesFrame3GROUPES is nested inside this card.
        lcvSCTBeneficiairesFrame3 = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard
        lcgSCTBeneficiairesFrame3GROUPES = New DevExpress.XtraLayout.LayoutControlGroup
        lblFrame3SCTBeneficiairesAdresse = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTBeneficiairesCodeBenef = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTBeneficiairesNom = New DevExpress.XtraEditors.LabelControl
        lcgFrame3SCTBeneficiaires = New DevExpress.XtraLayout.LayoutControlGroup
        ' Three empty-space items fill the gaps: a 5-pixel strip above the detail group, the space
        ' below it, and a 10-pixel gap before the country-code row. The splitter sits between the
        ' detail column and the grid.
        esiFrame3SCTBeneficiaires2 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3SCTBeneficiairesGrilleComptes = New DevExpress.XtraLayout.LayoutControlItem
        siFrame3SCTBeneficiaires1 = New DevExpress.XtraLayout.SplitterItem
        esiFrame3SCTBeneficiaires1 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3SCTBeneficiairesComplement = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTBeneficiairesAdressee = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTBeneficiairesNom = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTBeneficiairesCodeBenef = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTBeneficiairesCodePays = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3SCTBeneficiaires3 = New DevExpress.XtraLayout.EmptySpaceItem
        ' The panel is the one control added to the host container. The whole layout control is
        ' docked inside it.
        pcFrame3SCTBeneficiaires = New DevExpress.XtraEditors.PanelControl

#End Region

        '===================================================================
        '///Ouverture des Begin
        '===================================================================
        CType(lcgFrame3SCTBeneficiairesDetailDuBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        ' BeginInit on each ISupportInitialize component holds back its internal updates until
        ' EndInit, so that setting many properties, in any order, does not trigger partial
        ' recalculations. The EndInit calls at the end of the sub follow the same order.
        CType(lciFrame3SCTBeneficiairesEMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3SCTBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout on the layout control, the panel and the host container stops control
        ' rearrangement while children and sizes are set. The matching ResumeLayout calls come
        ' after EndInit.
        lcFrame3SCTBeneficiaires.SuspendLayout()
        CType(gcFrame3SCTBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvFrame3SCTBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfSCTBeneficiairesFrame3DOB_AGENCE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfSCTBeneficiairesFrame3IBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfSCTBeneficiairesFrame3REPERE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfSCTBeneficiairesFrame3BQE_NOM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfSCTBeneficiairesFrame3BQE_CODEPAYS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIIMESCTBeneficiairesFrame3DetailGroupesRattaches, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfSCTBeneficiairesFrame3BQE_BIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcvSCTBeneficiairesFrame3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgSCTBeneficiairesFrame3GROUPES, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SCTBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SCTBeneficiaires2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTBeneficiairesGrilleComptes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3SCTBeneficiaires1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SCTBeneficiaires1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTBeneficiairesComplement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTBeneficiairesAdressee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTBeneficiairesNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTBeneficiairesCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTBeneficiairesCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SCTBeneficiaires3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3SCTBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3SCTBeneficiaires.SuspendLayout()
        ' The host container is suspended too, because the panel is added to its Controls
        ' collection near the end of the sub.
        gfrmMainForm.kpFrame3_SCT2.SuspendLayout()

        '===================================================================
        '///DetailDuBenef
        '===================================================================
        ' lcgDetailDuBenef : group sous Frame3_SCTBeneficiaires
        ' ====================================================
        With lcgFrame3SCTBeneficiairesDetailDuBenef
            .CustomizationFormText = "Détail du bénéficiaire sélectionné"
            ' The detail group holds seven items stacked vertically. Code bénéficiaire is at y=0,
            ' Nom at 24, Adresse at 48, the blank-caption complement at 72 and E-mail at 96, each
            ' 24 high. A 10-pixel empty space sits at 120 and Code pays at 130, so the content
            ' ends at 154.
            .Items.AddRange(New BaseLayoutItem() {lciFrame3SCTBeneficiairesEMail, lciFrame3SCTBeneficiairesComplement, lciFrame3SCTBeneficiairesAdressee, lciFrame3SCTBeneficiairesNom, lciFrame3SCTBeneficiairesCodeBenef, lciFrame3SCTBeneficiairesCodePays, esiFrame3SCTBeneficiaires3})
            ' y=5 leaves room for the 5-pixel empty space esiFrame3SCTBeneficiaires1 placed above
            ' at (0,0).
            .Location = New System.Drawing.Point(0, 5)
            .Name = "lcgFrame3SCTBeneficiairesDetailDuBenef"
            .Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
            ' Width 370 matches the left column: the splitter starts at x=370 and the grid item at
            ' x=375. The group's 188 height plus the 5 above and the 87-high empty space below
            ' (y=193) adds up to the root's 280.
            .Size = New System.Drawing.Size(370, 188)
            .Text = "Détail du bénéficiaire sélectionné"
        End With ' lcgDetailDuBenef
        ' lciEMail : layout sous lcDetailDuBenef
        ' ====================================================
        With lciFrame3SCTBeneficiairesEMail
            ' The bold Tahoma 8.25 caption font only applies because UseFont is set to True on the
            ' next line. The same pair is repeated on every captioned detail item except the
            ' complement.
            .AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            .AppearanceItemCaption.Options.UseFont = True
            .Control = lblFrame3SCTBeneficiairesEMail
            .CustomizationFormText = "E-mail :"
            ' At y=96 the e-mail row comes after the complement row (72) and before the 10-pixel
            ' spacer (120).
            .Location = New System.Drawing.Point(0, 96)
            ' A MaxSize width of 0 leaves the width unconstrained while the height stays fixed at
            ' 24. MinSize keeps the row at least 339 wide.
            .MaxSize = New System.Drawing.Size(0, 24)
            .MinSize = New System.Drawing.Size(339, 24)
            .Name = "lciFrame3SCTBeneficiairesEMail"
            .Size = New System.Drawing.Size(346, 24)
            ' SizeConstraintsType Custom is what makes the layout apply the MinSize and MaxSize
            ' given above. Without it those values are ignored.
            .SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            .Text = "E-mail :"
            ' Every captioned detail row reserves 128 pixels for its caption, so all the values
            ' line up in one column no matter how long each caption is.
            .TextSize = New System.Drawing.Size(128, 13)
        End With
        ' lblFrame3SCTBeneficiairesEMail : contrôle sous layout lciFrame3SCTBeneficiairesEMail
        ' ========================================================================
        With lblFrame3SCTBeneficiairesEMail
            ' The label Y positions follow the item rows: 37 for the code, then 61, 85, 109 and
            ' 133 (steps of 24), and 167 for the country code, 34 below the e-mail because of the
            ' 10-pixel spacer.
            .Location = New System.Drawing.Point(146, 133)
            .Name = "lblFrame3SCTBeneficiairesEMail"
            .Size = New System.Drawing.Size(210, 20)
            ' StyleController ties the label's appearance to the layout control's look-and-feel
            ' settings.
            .StyleController = lcFrame3SCTBeneficiaires
            .TabIndex = 10
        End With
        ' ============================================================================================
        '///Fin du DetailDuBenef
        '============================================================================================

        '============================================================================================
        ' lcFrame3SCTBeneficiaires
        '============================================================================================
        With lcFrame3SCTBeneficiaires
            ' Turning off the customization menu stops the user from opening the right-click
            ' layout editor and rearranging this screen.
            .AllowCustomizationMenu = False
            ' Each label and the grid must be in the layout control's Controls collection.
            ' Otherwise the layout items that reference them through .Control have nothing to
            ' host.
            .Controls.Add(lblFrame3SCTBeneficiairesCodePays)
            .Controls.Add(lblFrame3SCTBeneficiairesEMail)
            .Controls.Add(lblFrame3SCTBeneficiairesComplement)
            .Controls.Add(gcFrame3SCTBeneficiaires)
            .Controls.Add(lblFrame3SCTBeneficiairesAdresse)
            .Controls.Add(lblFrame3SCTBeneficiairesCodeBenef)
            .Controls.Add(lblFrame3SCTBeneficiairesNom)
            ' Filling the panel lets the layout control resize with the host. The 1024×280 sizes
            ' below are only the design-time baseline.
            .Dock = System.Windows.Forms.DockStyle.Fill
            .Location = New System.Drawing.Point(0, 0)
            .Name = "lcFrame3SCTBeneficiaires"
            ' The root group holds the top-level arrangement: the left column, the splitter and
            ' the grid item.
            .Root = lcgFrame3SCTBeneficiaires
            .Size = New System.Drawing.Size(1024, 280)
            .TabIndex = 2
            .Text = "LayoutControl1"
        End With ' lcFrame3SCTBeneficiaires

        ' The country-code label sits at y=167, the lowest of the detail labels.
        With lblFrame3SCTBeneficiairesCodePays
            .Location = New System.Drawing.Point(146, 167)
            .Name = "lblFrame3SCTBeneficiairesCodePays"
            .Size = New System.Drawing.Size(210, 20)
            .StyleController = lcFrame3SCTBeneficiaires
            .TabIndex = 13
        End With ' lblFrame3SCTBeneficiairesCodePays
        ' ============================================================================================
        ' lblFrame3SCTBeneficiairesComplement : contrôle sous layout lciFrame3SCTBeneficiairesComplement
        ' ============================================================================================
        With lblFrame3SCTBeneficiairesComplement
            ' The complement label sits at y=109, one 24-pixel row below the address label at 85.
            .Location = New System.Drawing.Point(146, 109)
            .Name = "lblFrame3SCTBeneficiairesComplement"
            .Size = New System.Drawing.Size(210, 20)
            .StyleController = lcFrame3SCTBeneficiaires
            .TabIndex = 7
        End With ' lblFrame3SCTBeneficiairesComplement
        ' ==================================================================================================
        ' gcFrame3SCTBeneficiaires: elle contient lvFrame3SCTBeneficiaires
        ' ==================================================================================================
        gcFrame3SCTBeneficiaires.EmbeddedNavigator.Buttons.Append.Visible = False
        ' Only the navigation buttons are kept visible. The append, edit, end-edit, cancel, remove
        ' and page buttons are hidden, so the navigator only moves between account records.
        gcFrame3SCTBeneficiaires.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        gcFrame3SCTBeneficiaires.EmbeddedNavigator.Buttons.Edit.Visible = False
        gcFrame3SCTBeneficiaires.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        gcFrame3SCTBeneficiaires.EmbeddedNavigator.Buttons.NextPage.Visible = False
        gcFrame3SCTBeneficiaires.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        gcFrame3SCTBeneficiaires.EmbeddedNavigator.Buttons.Remove.Visible = False
        ' In the navigator text, {0} is the current record number and {1} is the record count, so
        ' with three accounts and the second one focused it shows "Compte 2/3".
        gcFrame3SCTBeneficiaires.EmbeddedNavigator.TextStringFormat = "Compte {0}/{1}"
        ' x=377 is 2 pixels inside the grid layout item that starts at x=375. The layout control
        ' recomputes this position.
        gcFrame3SCTBeneficiaires.Location = New System.Drawing.Point(377, 2)
        ' MainView must refer to the LayoutView created above, and the view is also added to
        ' ViewCollection below. Both links are needed for the grid to display through this view.
        gcFrame3SCTBeneficiaires.MainView = lvFrame3SCTBeneficiaires
        gcFrame3SCTBeneficiaires.Name = "gcFrame3SCTBeneficiaires"
        ' Registering the memo editor with the grid's RepositoryItems lets a column use it as
        ' ColumnEdit.
        gcFrame3SCTBeneficiaires.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIIMESCTBeneficiairesFrame3DetailGroupesRattaches})
        gcFrame3SCTBeneficiaires.Size = New System.Drawing.Size(645, 276)
        gcFrame3SCTBeneficiaires.TabIndex = 11
        ' The embedded navigator is the only way to move between cards, because scrolling is
        ' turned off in the view below.
        gcFrame3SCTBeneficiaires.UseEmbeddedNavigator = True
        gcFrame3SCTBeneficiaires.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {lvFrame3SCTBeneficiaires})
        ' ==================================================================================================
        ' lvFrame3SCTBeneficiaires
        ' ==================================================================================================
        lvFrame3SCTBeneficiaires.Appearance.ViewBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        ' The light-blue background (RGB 227, 239, 255) is applied only when gblnAfficherLogoTurbo
        ' is True. The colour is always assigned, but UseBackColor decides whether it is drawn.
        lvFrame3SCTBeneficiaires.Appearance.ViewBackground.Options.UseBackColor = gblnAfficherLogoTurbo
        lvFrame3SCTBeneficiaires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Only the prefix goes through Traduire. The "{0}/{1}" placeholders are added after
        ' translation so they survive it, and they become the card's record number and the record
        ' count.
        lvFrame3SCTBeneficiaires.CardCaptionFormat = Traduire("Compte bancaire N°") & "{0}/{1}"
        ' CardMinSize keeps each card at least 317×215, which is just wider than the 315-pixel
        ' fields in the template card.
        lvFrame3SCTBeneficiaires.CardMinSize = New System.Drawing.Size(317, 215)
        ' The six columns line up with the six template-card fields linked through each column's
        ' LayoutViewField property below.
        lvFrame3SCTBeneficiaires.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() {colSCTBeneficiairesFrame3DetailLibelleCompte, colSCTBeneficiairesFrame3DetailIBAN, colSCTBeneficiairesFrame3DetailGroupesRattaches, colSCTBeneficiairesFrame3DetailBanque, colSCTBeneficiairesFrame3DetailCodePays, colSCTBeneficiairesFrame3DetailBIC})
        lvFrame3SCTBeneficiaires.GridControl = gcFrame3SCTBeneficiaires
        lvFrame3SCTBeneficiaires.Name = "lvFrame3SCTBeneficiaires"
        ' With scrollbars never shown, and the stretch options that follow, the current card fills
        ' the grid area. Moving between accounts is done through the embedded navigator.
        lvFrame3SCTBeneficiaires.OptionsBehavior.ScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        lvFrame3SCTBeneficiaires.OptionsMultiRecordMode.StretchCardToViewWidth = True
        lvFrame3SCTBeneficiaires.OptionsSingleRecordMode.StretchCardToViewHeight = True
        lvFrame3SCTBeneficiaires.OptionsSingleRecordMode.StretchCardToViewWidth = True
        ' AllowPartialCards lets a card be drawn even when it does not fully fit in the view.
        lvFrame3SCTBeneficiaires.OptionsView.CardArrangeRule = DevExpress.XtraGrid.Views.Layout.LayoutCardArrangeRule.AllowPartialCards
        lvFrame3SCTBeneficiaires.OptionsView.ShowHeaderPanel = False
        ' Column mode arranges the cards in columns.
        lvFrame3SCTBeneficiaires.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.Column
        ' On bloque les filtres pour ne pas perdre le focus sur la ligne et alourdir l'ergonomie
        lvFrame3SCTBeneficiaires.OptionsCustomization.AllowFilter = False
        ' SynchronizeClones False stops changes made to this view from being copied to its clone
        ' views.
        lvFrame3SCTBeneficiaires.SynchronizeClones = False
        ' The template card is assigned last, after the columns exist, because its fields are the
        ' LayoutViewField objects linked to those columns.
        lvFrame3SCTBeneficiaires.TemplateCard = lcvSCTBeneficiairesFrame3
        ' ==================================================================================================
        ' colSCTBeneficiairesFrame3DetailLibelleCompte : colonne sur lvFrame3SCTBeneficiaires gcFrame3SCTBeneficiaires
        ' ==================================================================================================
        With colSCTBeneficiairesFrame3DetailLibelleCompte
            .Caption = "Libellé du compte"
            ' The column captioned "Libellé du compte" takes its value from the field named
            ' DOB_AGENCE.
            .FieldName = "DOB_AGENCE"
            .LayoutViewField = lvfSCTBeneficiairesFrame3DOB_AGENCE
            .Name = "colSCTBeneficiairesFrame3DetailLibelleCompte"
            .OptionsColumn.AllowEdit = False
            ' Every column here is marked as an unbound String column and has AllowEdit False, so
            ' the cards are display-only.
            .UnboundType = DevExpress.Data.UnboundColumnType.[String]
        End With
        '"layoutControlItem2"
        With lvfSCTBeneficiairesFrame3DOB_AGENCE
            ' EditorPreferredWidth 213 plus the 86-pixel caption (TextSize) fits within the
            ' 315-pixel field width. The IBAN and bank fields use the same measures.
            .EditorPreferredWidth = 213
            .Location = New System.Drawing.Point(0, 0)
            .Name = "lvfSCTBeneficiairesFrame3DOB_AGENCE"
            ' Full-width fields are 315 wide and 27 high. DOB_AGENCE is at y=0, IBAN at 27 and
            ' BQE_NOM at 54, and the BIC/country-code row starts at 81.
            .Size = New System.Drawing.Size(315, 27)
            .TextSize = New System.Drawing.Size(86, 13)
        End With
        ' ==================================================================================================
        ' colSCTBeneficiairesFrame3DetailIBAN : Card template sur lvFrame3SCTBeneficiaires gcFrame3SCTBeneficiaires
        ' ==================================================================================================
        With colSCTBeneficiairesFrame3DetailIBAN
            .Caption = "IBAN"
            .FieldName = "IBAN"
            .LayoutViewField = lvfSCTBeneficiairesFrame3IBAN
            .Name = "colSCTBeneficiairesFrame3DetailIBAN"
            .OptionsColumn.AllowEdit = False
            .UnboundType = DevExpress.Data.UnboundColumnType.[String]
        End With
        '"layoutControlItem2"
        With lvfSCTBeneficiairesFrame3IBAN
            .EditorPreferredWidth = 213
            ' The IBAN field sits one 27-pixel row below the branch label field.
            .Location = New System.Drawing.Point(0, 27)
            .Name = "lvfSCTBeneficiairesFrame3IBAN"
            .Size = New System.Drawing.Size(315, 27)
            .TextSize = New System.Drawing.Size(86, 13)
        End With
        ' ==================================================================================================
        ' colSCTBeneficiairesFrame3DetailGroupesRattaches : Card template sur lvFrame3SCTBeneficiaires gcFrame3SCTBeneficiaires
        ' ==================================================================================================
        With colSCTBeneficiairesFrame3DetailGroupesRattaches
            ' The caption is a single space because this column's field hides its caption. The
            ' visible heading "Groupe(s) rattaché(s)" comes from the enclosing group instead.
            .Caption = " "
            .FieldName = "REPERE"
            .LayoutViewField = lvfSCTBeneficiairesFrame3REPERE
            .Name = "colSCTBeneficiairesFrame3DetailGroupesRattaches"
            .OptionsColumn.AllowEdit = False
            .UnboundType = DevExpress.Data.UnboundColumnType.[String]
        End With
        '"layoutControlItem2"
        With lvfSCTBeneficiairesFrame3REPERE
            ' The REPERE field's location (0,0) is relative to the
            ' lcgSCTBeneficiairesFrame3GROUPES group, not to the card.
            .EditorPreferredWidth = 298
            .Location = New System.Drawing.Point(0, 0)
            .Name = "lvfSCTBeneficiairesFrame3REPERE"
            .Size = New System.Drawing.Size(309, 41)
            .TextSize = New System.Drawing.Size(0, 0)
            .TextToControlDistance = 0
            ' With the caption hidden and both TextSize and TextToControlDistance at 0, the editor
            ' takes the whole 309-pixel width of the field.
            .TextVisible = False
        End With
        ' ==================================================================================================
        ' colSCTBeneficiairesFrame3DetailBanque : Card template sur lvFrame3SCTBeneficiaires gcFrame3SCTBeneficiaires
        ' ==================================================================================================
        With colSCTBeneficiairesFrame3DetailBanque
            .Caption = "Banque"
            ' CustomizationCaption is set to the same text as Caption, so the column reads the
            ' same in customization lists.
            .CustomizationCaption = "Banque"
            .FieldName = "BQE_NOM"
            .LayoutViewField = lvfSCTBeneficiairesFrame3BQE_NOM
            .Name = "colSCTBeneficiairesFrame3DetailBanque"
            .OptionsColumn.AllowEdit = False
            .UnboundType = DevExpress.Data.UnboundColumnType.[String]
        End With
        '"layoutControlItem2"
        With lvfSCTBeneficiairesFrame3BQE_NOM
            .EditorPreferredWidth = 213
            .Location = New System.Drawing.Point(0, 54)
            .Name = "lvfSCTBeneficiairesFrame3BQE_NOM"
            .Size = New System.Drawing.Size(315, 27)
            .TextSize = New System.Drawing.Size(86, 13)
        End With
        ' ==================================================================================================
        ' colSCTBeneficiairesFrame3DetailCodePays : Card template sur lvFrame3SCTBeneficiaires gcFrame3SCTBeneficiaires
        ' ==================================================================================================
        With colSCTBeneficiairesFrame3DetailCodePays
            .Caption = "Code pays"
            .CustomizationCaption = "Code pays"
            .FieldName = "BQE_CODEPAYS"
            .LayoutViewField = lvfSCTBeneficiairesFrame3BQE_CODEPAYS
            .Name = "colSCTBeneficiairesFrame3DetailCodePays"
            .OptionsColumn.AllowEdit = False
            .UnboundType = DevExpress.Data.UnboundColumnType.[String]
        End With
        '"layoutControlItem2"
        With lvfSCTBeneficiairesFrame3BQE_CODEPAYS
            ' The country code shares row y=81 with the BIC. Its 100-pixel field starts at x=215,
            ' right where the 215-wide BIC field ends, and together they fill 315.
            .EditorPreferredWidth = 29
            .Location = New System.Drawing.Point(215, 81)
            .Name = "lvfSCTBeneficiairesFrame3BQE_CODEPAYS"
            .Size = New System.Drawing.Size(100, 29)
            ' CustomSize alignment lets this field use its own 55-pixel caption width instead of
            ' the 86 shared by the other fields, leaving 29 pixels for the value.
            .TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
            .TextSize = New System.Drawing.Size(55, 13)
            .TextToControlDistance = 5
        End With
        ' ==================================================================================================
        ' colSCTBeneficiairesFrame3DetailBIC : Card template sur lvFrame3SCTBeneficiaires gcFrame3SCTBeneficiaires
        ' ==================================================================================================
        With colSCTBeneficiairesFrame3DetailBIC
            .Caption = "BIC"
            ' The BIC column shows its value through the read-only memo editor registered on the
            ' grid.
            .ColumnEdit = RIIMESCTBeneficiairesFrame3DetailGroupesRattaches
            .CustomizationCaption = "BIC"
            .FieldName = "BQE_BIC"
            .LayoutViewField = lvfSCTBeneficiairesFrame3BQE_BIC
            .Name = "colSCTBeneficiairesFrame3DetailBIC"
            .OptionsColumn.AllowEdit = False
            .UnboundType = DevExpress.Data.UnboundColumnType.[String]
        End With
        ' gcFrame3SCTBeneficiaires
        ' ====================================================================================================
        ' RIIMESCTBeneficiairesFrame3DetailGroupesRattaches
        ' ====================================================================================================
        With RIIMESCTBeneficiairesFrame3DetailGroupesRattaches
            .Name = "RIIMESCTBeneficiairesFrame3DetailGroupesRattaches"
            ' ReadOnly on the editor blocks changes inside the editor itself, on top of the
            ' column's AllowEdit False.
            .ReadOnly = True
        End With
        '"layoutControlItem2"
        With lvfSCTBeneficiairesFrame3BQE_BIC
            ' 113 for the editor plus the 86-pixel caption fits the 215-pixel field that shares
            ' its row with the country code.
            .EditorPreferredWidth = 113
            .Location = New System.Drawing.Point(0, 81)
            .Name = "lvfSCTBeneficiairesFrame3BQE_BIC"
            .Size = New System.Drawing.Size(215, 29)
            .TextSize = New System.Drawing.Size(86, 13)
        End With
        With lcvSCTBeneficiairesFrame3
            .CustomizationFormText = "layoutViewTemplateCard"
            .ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
            ' The template card contains five fields directly and one nested group. The REPERE
            ' field appears only inside the nested group, not in this list.
            .Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lvfSCTBeneficiairesFrame3DOB_AGENCE, lvfSCTBeneficiairesFrame3IBAN, lcgSCTBeneficiairesFrame3GROUPES, lvfSCTBeneficiairesFrame3BQE_NOM, lvfSCTBeneficiairesFrame3BQE_CODEPAYS, lvfSCTBeneficiairesFrame3BQE_BIC})
            .Name = "lcvSCTBeneficiairesFrame3"
            .Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
            .Text = "TemplateCard"
        End With
        ' lcgSCTBeneficiairesFrame3GROUPES 
        With lcgSCTBeneficiairesFrame3GROUPES
            .CustomizationFormText = "Group1"
            .Items.AddRange(New BaseLayoutItem() {lvfSCTBeneficiairesFrame3REPERE})
            ' y=110 is just below the BIC/country-code row, which starts at 81 and is 29 high.
            .Location = New System.Drawing.Point(0, 110)
            .Name = "lcgSCTBeneficiairesFrame3GROUPES"
            .Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
            ' The group is 315 wide to match the card's full-width fields. Its 65-pixel height
            ' holds the caption plus the 41-pixel REPERE field.
            .Size = New System.Drawing.Size(315, 65)
            .Text = "Groupe(s) rattaché(s)"
        End With ' lcgSCTBeneficiairesFrame3GROUPES

        ' lblFrame3SCTBeneficiairesAdresse : contrôle sous layout lciFrame3SCTBeneficiairesAdressee
        ' ========================================================================
        With lblFrame3SCTBeneficiairesAdresse
            ' The address label is at y=85, between the name at 61 and the complement at 109.
            .Location = New System.Drawing.Point(146, 85)
            .Name = "lblFrame3SCTBeneficiairesAdresse"
            .Size = New System.Drawing.Size(210, 20)
            .StyleController = lcFrame3SCTBeneficiaires
            .TabIndex = 6
        End With
        ' ========================================================================
        ' lblFrame3SCTBeneficiairesCodeBenef : contrôle sous layout lciFrame3SCTBeneficiairesCodeBenef
        ' ========================================================================
        With lblFrame3SCTBeneficiairesCodeBenef
            ' The code label is at the top, y=37, matching the first detail row at item y=0.
            .Location = New System.Drawing.Point(146, 37)
            .Name = "lblFrame3SCTBeneficiairesCodeBenef"
            .Size = New System.Drawing.Size(210, 20)
            .StyleController = lcFrame3SCTBeneficiaires
            .TabIndex = 5
        End With ' lblFrame3SCTBeneficiairesCodeBenef
        ' ========================================================================
        ' lblFrame3SCTBeneficiairesNom : contrôle sous layout lciFrame3SCTBeneficiairesNom
        ' ========================================================================
        With lblFrame3SCTBeneficiairesNom
            ' The name label at y=61 lies one 24-pixel row below the code label.
            .Location = New System.Drawing.Point(146, 61)
            .Name = "lblFrame3SCTBeneficiairesNom"
            .Size = New System.Drawing.Size(210, 20)
            .StyleController = lcFrame3SCTBeneficiaires
            ' TabIndex values run code 5, name 4, address 6, complement 7, e-mail 10, grid 11 and
            ' country code 13, so keyboard tab order does not follow the visual order exactly.
            .TabIndex = 4
        End With ' lblFrame3SCTBeneficiairesNom

        ' Layout de l'onglet ( lcFrame3SCTBeneficiaires )
        ' ====================================================
        With lcgFrame3SCTBeneficiaires
            .CustomizationFormText = "lcgFrame3SCTBeneficiaires"
            ' Hiding the root's borders, together with zero spacing and a hidden caption, lets the
            ' two columns reach the layout control's edges.
            .GroupBordersVisible = False
            ' Root layout: the 5-pixel spacer at (0,0), the detail group at (0,5), the filler at
            ' (0,193), the splitter at x=370 and the grid item at x=375.
            .Items.AddRange(New BaseLayoutItem() {esiFrame3SCTBeneficiaires2, lciFrame3SCTBeneficiairesGrilleComptes, siFrame3SCTBeneficiaires1, lcgFrame3SCTBeneficiairesDetailDuBenef, esiFrame3SCTBeneficiaires1})
            .Location = New System.Drawing.Point(0, 0)
            ' The root group is named "Root" rather than after its field, matching the layout
            ' control's usual root naming.
            .Name = "Root"
            .Size = New System.Drawing.Size(1024, 280)
            .Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
            .Text = "Root"
            .TextVisible = False
        End With ' lcgFrame3SCTBeneficiaires

        ' esiFrame3SCTBeneficiaires2
        ' ====================================================
        With esiFrame3SCTBeneficiaires2
            .CustomizationFormText = "esiFrame3SCTBeneficiaires2"
            ' The filler starts at y=193, right below the detail group (5 + 188). Its 87-pixel
            ' height brings the left column to 280.
            .Location = New System.Drawing.Point(0, 193)
            ' A 1×1 minimum lets this filler shrink or grow to absorb the extra height, so the
            ' detail group stays pinned to the top.
            .MinSize = New System.Drawing.Size(1, 1)
            .Name = "esiFrame3SCTBeneficiaires2"
            .Size = New System.Drawing.Size(370, 87)
            .SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            .Text = "esiFrame3SCTBeneficiaires2"
            .TextSize = New System.Drawing.Size(0, 0)
        End With ' esiFrame3SCTBeneficiaires2

        ' liFrame3SCTBeneficiairesGrilleComptes
        ' ====================================================
        With lciFrame3SCTBeneficiairesGrilleComptes
            ' The grid item is the right-hand part of the root. Its caption is hidden so the grid
            ' takes the full item area.
            .Control = gcFrame3SCTBeneficiaires
            .CustomizationFormText = "lciFrame3SCTBeneficiairesGrilleComptes"
            ' x=375 is 370 for the detail column plus 5 for the splitter.
            .Location = New System.Drawing.Point(375, 0)
            .Name = "lciFrame3SCTBeneficiairesGrilleComptes"
            ' 649 wide and 280 high: 375 + 649 = 1024, the full width of the layout control.
            .Size = New System.Drawing.Size(649, 280)
            .Text = "lciFrame3SCTBeneficiairesGrilleComptes"
            .TextSize = New System.Drawing.Size(0, 0)
            .TextToControlDistance = 0
            .TextVisible = False
        End With ' liFrame3SCTBeneficiairesGrilleComptes

        ' siFrame3SCTBeneficiaires1
        ' ====================================================
        With siFrame3SCTBeneficiaires1
            ' AllowHotTrack highlights the splitter when the pointer is over it, showing that it
            ' can be dragged to resize the two columns.
            .AllowHotTrack = True
            .CustomizationFormText = "siFrame3SCTBeneficiaires1"
            ' The splitter sits at x=370, on the right edge of the detail column, and runs the
            ' full 280-pixel height.
            .Location = New System.Drawing.Point(370, 0)
            .Name = "siFrame3SCTBeneficiaires1"
            .Size = New System.Drawing.Size(5, 280)
        End With ' siFrame3SCTBeneficiaires1

        ' esiFrame3SCTBeneficiaires1
        ' ====================================================
        With esiFrame3SCTBeneficiaires1
            .CustomizationFormText = "esiFrame3SCTBeneficiaires1"
            .Location = New System.Drawing.Point(0, 0)
            ' MaxSize height 5 with width 0 (unconstrained), and MinSize 5×5, lock the top gap at
            ' exactly 5 pixels while its width follows the column.
            .MaxSize = New System.Drawing.Size(0, 5)
            .MinSize = New System.Drawing.Size(5, 5)
            .Name = "esiFrame3SCTBeneficiaires1"
            .Size = New System.Drawing.Size(370, 5)
            .SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            .Text = "esiFrame3SCTBeneficiaires1"
            .TextSize = New System.Drawing.Size(0, 0)
        End With ' esiFrame3SCTBeneficiaires1

        ' lciFrame3SCTBeneficiairesComplement : layout sous lcDetailDuBenef
        ' ====================================================
        With lciFrame3SCTBeneficiairesComplement
            .Control = lblFrame3SCTBeneficiairesComplement
            .CustomizationFormText = " "
            ' The complement row at y=72 follows the address row at 48, so its value appears under
            ' the address.
            .Location = New System.Drawing.Point(0, 72)
            .MaxSize = New System.Drawing.Size(0, 24)
            .MinSize = New System.Drawing.Size(339, 24)
            .Name = "lciFrame3SCTBeneficiairesComplement"
            .Size = New System.Drawing.Size(346, 24)
            .SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            ' A single-space caption keeps the 128-pixel caption area, so the complement value
            ' lines up with the values above, but no caption text is shown.
            .Text = " "
            .TextSize = New System.Drawing.Size(128, 13)
        End With ' lciComplement

        ' lciFrame3SCTBeneficiairesAdressee : layout sous lcDetailDuBenef
        ' ====================================================
        With lciFrame3SCTBeneficiairesAdressee
            .AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            .AppearanceItemCaption.Options.UseFont = True
            .Control = lblFrame3SCTBeneficiairesAdresse
            .CustomizationFormText = "Adresse :"
            ' The address row is at y=48, after the name at 24.
            .Location = New System.Drawing.Point(0, 48)
            .MaxSize = New System.Drawing.Size(0, 24)
            .MinSize = New System.Drawing.Size(339, 24)
            .Name = "lciFrame3SCTBeneficiairesAdressee"
            .Size = New System.Drawing.Size(346, 24)
            .SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            .Text = "Adresse :"
            .TextSize = New System.Drawing.Size(128, 13)
        End With ' lciAdressee

        ' lciFrame3SCTBeneficiairesNom : layout sous lcDetailDuBenef
        ' ====================================================
        With lciFrame3SCTBeneficiairesNom
            .AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            .AppearanceItemCaption.Options.UseFont = True
            .Control = lblFrame3SCTBeneficiairesNom
            .CustomizationFormText = "Nom ou raison sociale :"
            ' The name row is at y=24, below the beneficiary code at 0.
            .Location = New System.Drawing.Point(0, 24)
            .MaxSize = New System.Drawing.Size(0, 24)
            .MinSize = New System.Drawing.Size(339, 24)
            .Name = "lciFrame3SCTBeneficiairesNom"
            .Size = New System.Drawing.Size(346, 24)
            .SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            .Text = "Nom ou raison sociale :"
            .TextSize = New System.Drawing.Size(128, 13)
        End With ' lciNom

        ' lciFrame3SCTBeneficiairesCodeBenef : layout sous lcDetailDuBenef
        ' ====================================================
        With lciFrame3SCTBeneficiairesCodeBenef
            .AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            .AppearanceItemCaption.Options.UseFont = True
            .Control = lblFrame3SCTBeneficiairesCodeBenef
            .CustomizationFormText = "Code bénéficiaire : "
            ' The beneficiary code is the first row of the detail group.
            .Location = New System.Drawing.Point(0, 0)
            .MaxSize = New System.Drawing.Size(0, 24)
            .MinSize = New System.Drawing.Size(339, 24)
            .Name = "lciFrame3SCTBeneficiairesCodeBenef"
            .Size = New System.Drawing.Size(346, 24)
            .SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            .Text = "Code bénéficiaire : "
            .TextSize = New System.Drawing.Size(128, 13)
        End With ' lciCodeBenef

        ' lciFrame3SCTBeneficiairesCodePays : layout sous lcDetailDuBenef
        ' ====================================================
        With lciFrame3SCTBeneficiairesCodePays
            .AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            .AppearanceItemCaption.Options.UseFont = True
            .Control = lblFrame3SCTBeneficiairesCodePays
            .CustomizationFormText = "Code pays :"
            ' y=130 is 120 (the spacer's location) plus 10 (its height).
            .Location = New System.Drawing.Point(0, 130)
            .MaxSize = New System.Drawing.Size(0, 24)
            ' The country-code row allows a smaller minimum width, 210, than the 339 used by the
            ' other detail rows.
            .MinSize = New System.Drawing.Size(210, 24)
            .Name = "lciFrame3SCTBeneficiairesCodePays"
            .Size = New System.Drawing.Size(346, 24)
            .SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            .Text = "Code pays :"
            .TextSize = New System.Drawing.Size(128, 13)
        End With

        ' esiFrame3SCTBeneficiaires3
        ' ====================================================
        With esiFrame3SCTBeneficiaires3
            .CustomizationFormText = "EmptySpaceItem1"
            ' A fixed 10-pixel gap (MinSize and MaxSize heights are both 10) separates the e-mail
            ' row from the country-code row.
            .Location = New System.Drawing.Point(0, 120)
            .MaxSize = New System.Drawing.Size(0, 10)
            .MinSize = New System.Drawing.Size(10, 10)
            .Name = "esiFrame3SCTBeneficiaires3"
            .Size = New System.Drawing.Size(346, 10)
            .SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            .Text = "esiFrame3SCTBeneficiaires3"
            .TextSize = New System.Drawing.Size(0, 0)
        End With 'esiFrame3SCTBeneficiaires3

        ' pcFrame3SCTBeneficiaires : faire ici pour eviter les effets de bord lors de l'exécution
        ' ====================================================
        pcFrame3SCTBeneficiaires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The layout control goes into the panel, and the panel goes into the host container,
        ' after all properties are set and while every component is still inside BeginInit.
        pcFrame3SCTBeneficiaires.Controls.Add(lcFrame3SCTBeneficiaires)
        ' The panel fills the host, and the layout control fills the panel, so the whole screen
        ' follows the host's size.
        pcFrame3SCTBeneficiaires.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3SCTBeneficiaires.Location = New System.Drawing.Point(0, 0)
        pcFrame3SCTBeneficiaires.Name = "pcFrame3SCTBeneficiaires"
        pcFrame3SCTBeneficiaires.Size = New System.Drawing.Size(1024, 280)
        pcFrame3SCTBeneficiaires.TabIndex = 14
        ' Adding the panel to kpFrame3_SCT2 is the step that makes the screen part of the main
        ' form. Each call adds one more panel to that container.
        gfrmMainForm.kpFrame3_SCT2.Controls.Add(pcFrame3SCTBeneficiaires)

        '===================================================================
        '///Fin du DetailDuBenef
        '===================================================================
        CType(lcgFrame3SCTBeneficiairesDetailDuBenef, System.ComponentModel.ISupportInitialize).EndInit()
        ' EndInit runs in the same order as BeginInit. Each component applies its deferred
        ' settings once its related objects have all been configured.
        CType(lciFrame3SCTBeneficiairesEMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcFrame3SCTBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) on the layout control resumes without forcing an immediate layout
        ' pass. The panel and host resumes that follow use True and perform one.
        lcFrame3SCTBeneficiaires.ResumeLayout(False)
        CType(gcFrame3SCTBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvFrame3SCTBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfSCTBeneficiairesFrame3DOB_AGENCE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfSCTBeneficiairesFrame3IBAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfSCTBeneficiairesFrame3REPERE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfSCTBeneficiairesFrame3BQE_NOM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfSCTBeneficiairesFrame3BQE_CODEPAYS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIIMESCTBeneficiairesFrame3DetailGroupesRattaches, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfSCTBeneficiairesFrame3BQE_BIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcvSCTBeneficiairesFrame3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgSCTBeneficiairesFrame3GROUPES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SCTBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SCTBeneficiaires2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTBeneficiairesGrilleComptes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3SCTBeneficiaires1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SCTBeneficiaires1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTBeneficiairesComplement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTBeneficiairesAdressee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTBeneficiairesNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTBeneficiairesCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTBeneficiairesCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SCTBeneficiaires3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3SCTBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel resumes after every EndInit, so its single layout pass sees the final
        ' properties of every child.
        pcFrame3SCTBeneficiaires.ResumeLayout(True)
        ' The host container resumes last, with True, to lay out the newly added panel right away.
        gfrmMainForm.kpFrame3_SCT2.ResumeLayout(True)
    End Sub 'CreerDetailSCT_BENEFICIAIRES


End Module
