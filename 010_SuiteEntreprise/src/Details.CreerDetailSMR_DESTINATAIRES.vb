' Builds the recipient panel for the SMR2 area of the main form entirely in code. The left column
' is a titled group of captioned labels describing one selected recipient. A draggable splitter
' separates it from a grid on the right that shows bank accounts as read-only cards, one card per
' row of the grid's data source. The routine first creates every component into module-level
' fields, then puts each one into initialization mode and suspends layout, sets all properties and
' parent links, and docks the finished panel into gfrmMainForm.kpFrame3_SMR2. Only after that does
' it call EndInit and ResumeLayout. No data source is bound and no label text is set here, so the
' labels and grid are only reachable afterwards through the module fields.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Math
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraCharts
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Views.Layout
Imports TurboDLL
Imports DevExpress.XtraEditors.Repository
Imports ClassImpression

Partial Module Details

    ''' <summary>
    ''' Takes no arguments and returns nothing; its whole effect lands on module fields and on the
    ''' host container. Calling it a second time assigns a new instance to every field and docks
    ''' another panel into kpFrame3_SMR2, so the fields then refer only to the newest set of
    ''' controls.
    ''' </summary>
    Public Sub CreerDetailSMR_DESTINATAIRES()

        ' All components are constructed before any property is assigned, because the groups, card
        ' template, columns and layout root refer to one another by reference; a field read before
        ' its New here would still hold its previous value, which is Nothing on a first call.
        lcgFrame3SMRDesticiairesDetailDuDest = New DevExpress.XtraLayout.LayoutControlGroup()
        lciFrame3SMRDesticiairesEMail = New DevExpress.XtraLayout.LayoutControlItem()
        lblFrame3SMRDestinatairesEMail = New DevExpress.XtraEditors.LabelControl()
        lcFrame3SMRDestinataires = New DevExpress.XtraLayout.LayoutControl()
        lblFrame3SMRDestinatairesCodePays = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SMRDestinatairesComplement = New DevExpress.XtraEditors.LabelControl()
        ' The grid and its LayoutView form the right-hand account browser. The six
        ' LayoutViewColumn and LayoutViewField objects created around here are paired one to one
        ' further down, where each column names the field that draws it on the card.
        gcFrame3SMRDestinataires = New DevExpress.XtraGrid.GridControl()
        lvFrame3SMRDesticiaires = New DevExpress.XtraGrid.Views.Layout.LayoutView()
        colSMRDesticiairesFrame3DetailLibelleCompte = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        lvfSMRDesticiairesFrame3DOD_AGENCE = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        colSMRDesticiairesFrame3DetailQXBAN = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        lvfSMRDesticiairesFrame3QXBAN = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        colSMRDesticiairesFrame3DetailGroupesRattaches = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        lvfSMRDesticiairesFrame3REPERE = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        colSMRDesticiairesFrame3DetailIBAN = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        lvfSMRDesticiairesFrame3BQE_NOM = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        colSMRDesticiairesFrame3DetailCodePays = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        lvfSMRDesticiairesFrame3BQE_CODEPAYS = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        colSMRDesticiairesFrame3DetailBIC = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        ' Memo editor for the attached-groups value; it is registered in the grid's
        ' RepositoryItems and assigned to exactly one column as its ColumnEdit.
        RIIMESMRDesticiairesFrame3DetailGroupesRattaches = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        lvfSMRDesticiairesFrame3BQE_BIC = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        ' Template card whose item layout every account card copies; it is attached to the view
        ' through TemplateCard.
        lcvSMRDesticiairesFrame3 = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard()
        lcgSMRDesticiairesFrame3GROUPES = New DevExpress.XtraLayout.LayoutControlGroup()
        lblFrame3SMRDestinatairesAdresse = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SMRDestinatairesCodeDest = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SMRDestinatairesNom = New DevExpress.XtraEditors.LabelControl()
        lcgFrame3SMRDesticiaires = New DevExpress.XtraLayout.LayoutControlGroup()
        esiFrame3SMRDesticiaires2 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3SMRDesticiairesGrilleComptes = New DevExpress.XtraLayout.LayoutControlItem()
        siFrame3SMRDesticiaires1 = New DevExpress.XtraLayout.SplitterItem()
        esiFrame3SMRDesticiaires1 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3SMRDestinatairesComplement = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SMRDestinatairesAdressee = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SMRDesticiairesNom = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SMRDesticiairesCodeDest = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SMRDesticiairesCodePays = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3SMRDesticiaires3 = New DevExpress.XtraLayout.EmptySpaceItem()
        pcFrame3SMRDesticiaires = New DevExpress.XtraEditors.PanelControl()
        ' BeginInit on each ISupportInitialize component defers the work triggered by property
        ' changes until the matching EndInit at the end of the routine. That is what allows the
        ' properties to be set in any order, for example giving a column its LayoutViewField
        ' before the template card contains that field.
        CType(lcgFrame3SMRDesticiairesDetailDuDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRDesticiairesEMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3SMRDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout is suspended on the layout control, the panel and the host so that the many size
        ' and location assignments below do not each trigger a relayout; each suspension is paired
        ' with a ResumeLayout after the EndInit calls.
        lcFrame3SMRDestinataires.SuspendLayout()
        CType(gcFrame3SMRDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvFrame3SMRDesticiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfSMRDesticiairesFrame3DOD_AGENCE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfSMRDesticiairesFrame3QXBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfSMRDesticiairesFrame3REPERE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfSMRDesticiairesFrame3BQE_NOM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfSMRDesticiairesFrame3BQE_CODEPAYS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIIMESMRDesticiairesFrame3DetailGroupesRattaches, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfSMRDesticiairesFrame3BQE_BIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcvSMRDesticiairesFrame3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgSMRDesticiairesFrame3GROUPES, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SMRDesticiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SMRDesticiaires2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRDesticiairesGrilleComptes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3SMRDesticiaires1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SMRDesticiaires1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRDestinatairesComplement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRDestinatairesAdressee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRDesticiairesNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRDesticiairesCodeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMRDesticiairesCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SMRDesticiaires3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3SMRDesticiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3SMRDesticiaires.SuspendLayout()
        ' The host is suspended as well because the panel is added to it before layout resumes.
        gfrmMainForm.kpFrame3_SMR2.SuspendLayout()
        '
        'lcgFrame3SMRDesticiairesDetailDuDest
        '
        lcgFrame3SMRDesticiairesDetailDuDest.CustomizationFormText = "Détail du destinataire sélectionné"
        ' The detail group stacks its rows at y 0, 24, 48, 72 and 96 for code, name, address,
        ' complement and e-mail. A 10-pixel spacer follows at 120, and the country row sits at
        ' 130, so the content ends at 154 inside the group.
        lcgFrame3SMRDesticiairesDetailDuDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SMRDesticiairesEMail, lciFrame3SMRDestinatairesComplement, lciFrame3SMRDestinatairesAdressee, lciFrame3SMRDesticiairesNom, lciFrame3SMRDesticiairesCodeDest, lciFrame3SMRDesticiairesCodePays, esiFrame3SMRDesticiaires3})
        ' Starts at y 5 so it sits under the 5-pixel strip esiFrame3SMRDesticiaires1. The strip,
        ' this group and esiFrame3SMRDesticiaires2 add up to 5 + 182 + 93 = 280, the height of the
        ' root.
        lcgFrame3SMRDesticiairesDetailDuDest.Location = New System.Drawing.Point(0, 5)
        lcgFrame3SMRDesticiairesDetailDuDest.Name = "lcgFrame3SMRDesticiairesDetailDuDest"
        ' Padding order is left, right, top, bottom: 9 pixels at the sides and 1 pixel above and
        ' below.
        lcgFrame3SMRDesticiairesDetailDuDest.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Its width of 369 is the whole left column; the splitter begins exactly at x 369.
        lcgFrame3SMRDesticiairesDetailDuDest.Size = New System.Drawing.Size(369, 182)
        lcgFrame3SMRDesticiairesDetailDuDest.Text = "Détail du destinataire sélectionné"
        '
        'lciFrame3SMRDesticiairesEMail
        '
        lciFrame3SMRDesticiairesEMail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMRDesticiairesEMail.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMRDesticiairesEMail.Control = lblFrame3SMRDestinatairesEMail
        lciFrame3SMRDesticiairesEMail.CustomizationFormText = "E-mail :"
        ' Fifth row of the detail group, 96 = 4 × 24.
        lciFrame3SMRDesticiairesEMail.Location = New System.Drawing.Point(0, 96)
        ' A MaxSize width of 0 leaves the width unconstrained, while the 24-pixel height in both
        ' MaxSize and MinSize pins the row height. The 339-pixel minimum width stops caption and
        ' label from being squeezed when the splitter is dragged left. These limits only apply
        ' because SizeConstraintsType is Custom.
        lciFrame3SMRDesticiairesEMail.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMRDesticiairesEMail.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3SMRDesticiairesEMail.Name = "lciFrame3SMRDesticiairesEMail"
        lciFrame3SMRDesticiairesEMail.Size = New System.Drawing.Size(345, 24)
        lciFrame3SMRDesticiairesEMail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRDesticiairesEMail.Text = "E-mail :"
        ' The 128-pixel caption column is the same on all six rows, so the labels line up
        ' vertically; the labels start at x 146, to the right of that column.
        lciFrame3SMRDesticiairesEMail.TextSize = New System.Drawing.Size(128, 13)
        '
        'lblFrame3SMRDestinatairesEMail
        '
        lblFrame3SMRDestinatairesEMail.Location = New System.Drawing.Point(146, 127)
        ' The Name string spells the word differently from the variable; any lookup by Name must
        ' use this string.
        lblFrame3SMRDestinatairesEMail.Name = "lblFrame3SMRDesticiairesEMail"
        lblFrame3SMRDestinatairesEMail.Size = New System.Drawing.Size(209, 20)
        ' StyleController makes the label take its appearance from the layout control instead of
        ' its own defaults.
        lblFrame3SMRDestinatairesEMail.StyleController = lcFrame3SMRDestinataires
        lblFrame3SMRDestinatairesEMail.TabIndex = 10
        '
        'lcFrame3SMRDestinataires
        '
        lcFrame3SMRDestinataires.AllowCustomizationMenu = False
        ' Each control hosted by a LayoutControlItem is also added to Controls. The six labels and
        ' the grid added here match the seven items whose Control property points at them.
        lcFrame3SMRDestinataires.Controls.Add(lblFrame3SMRDestinatairesCodePays)
        lcFrame3SMRDestinataires.Controls.Add(lblFrame3SMRDestinatairesEMail)
        lcFrame3SMRDestinataires.Controls.Add(lblFrame3SMRDestinatairesComplement)
        lcFrame3SMRDestinataires.Controls.Add(gcFrame3SMRDestinataires)
        lcFrame3SMRDestinataires.Controls.Add(lblFrame3SMRDestinatairesAdresse)
        lcFrame3SMRDestinataires.Controls.Add(lblFrame3SMRDestinatairesCodeDest)
        lcFrame3SMRDestinataires.Controls.Add(lblFrame3SMRDestinatairesNom)
        ' Fill docking inside pcFrame3SMRDesticiaires means the 1024 × 280 size is only the
        ' starting size; the root group and splitter divide whatever space the panel gets.
        lcFrame3SMRDestinataires.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3SMRDestinataires.Location = New System.Drawing.Point(0, 0)
        lcFrame3SMRDestinataires.Name = "lcFrame3SMRDesticiaires"
        ' The root group supplies the entire arrangement; its five items define the left column,
        ' the splitter and the grid area.
        lcFrame3SMRDestinataires.Root = lcgFrame3SMRDesticiaires
        lcFrame3SMRDestinataires.Size = New System.Drawing.Size(1024, 280)
        lcFrame3SMRDestinataires.TabIndex = 2
        lcFrame3SMRDestinataires.Text = "LayoutControl1"
        '
        'lblFrame3SMRDestinatairesCodePays
        '
        lblFrame3SMRDestinatairesCodePays.Location = New System.Drawing.Point(146, 161)
        lblFrame3SMRDestinatairesCodePays.Name = "lblFrame3SMRDesticiairesCodePays"
        lblFrame3SMRDestinatairesCodePays.Size = New System.Drawing.Size(209, 20)
        lblFrame3SMRDestinatairesCodePays.StyleController = lcFrame3SMRDestinataires
        lblFrame3SMRDestinatairesCodePays.TabIndex = 13
        '
        'lblFrame3SMRDestinatairesComplement
        '
        lblFrame3SMRDestinatairesComplement.Location = New System.Drawing.Point(146, 103)
        lblFrame3SMRDestinatairesComplement.Name = "lblFrame3SMRDesticiairesComplement"
        lblFrame3SMRDestinatairesComplement.Size = New System.Drawing.Size(209, 20)
        lblFrame3SMRDestinatairesComplement.StyleController = lcFrame3SMRDestinataires
        lblFrame3SMRDestinatairesComplement.TabIndex = 7
        '
        'gcFrame3SMRDestinataires
        '
        gcFrame3SMRDestinataires.EmbeddedNavigator.Buttons.Append.Visible = False
        gcFrame3SMRDestinataires.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        gcFrame3SMRDestinataires.EmbeddedNavigator.Buttons.Edit.Visible = False
        gcFrame3SMRDestinataires.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        gcFrame3SMRDestinataires.EmbeddedNavigator.Buttons.NextPage.Visible = False
        gcFrame3SMRDestinataires.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        gcFrame3SMRDestinataires.EmbeddedNavigator.Buttons.Remove.Visible = False
        ' In the navigator text, {0} is the current record number and {1} the record count; on the
        ' second of three accounts it reads "Compte 2/3".
        gcFrame3SMRDestinataires.EmbeddedNavigator.TextStringFormat = "Compte {0}/{1}"
        ' Design bounds sit 2 pixels inside the hosting item: x 375 + 2 = 377, and the 649 × 280
        ' item minus 4 in each direction gives 645 × 276.
        gcFrame3SMRDestinataires.Location = New System.Drawing.Point(377, 2)
        gcFrame3SMRDestinataires.MainView = lvFrame3SMRDesticiaires
        gcFrame3SMRDestinataires.Name = "gcFrame3SMRDesticiaires"
        ' Registering the memo editor in the grid's RepositoryItems makes the grid its owner; a
        ' ColumnEdit taken from this collection is the pattern the grid expects.
        gcFrame3SMRDestinataires.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIIMESMRDesticiairesFrame3DetailGroupesRattaches})
        gcFrame3SMRDestinataires.Size = New System.Drawing.Size(645, 276)
        gcFrame3SMRDestinataires.TabIndex = 11
        gcFrame3SMRDestinataires.UseEmbeddedNavigator = True
        ' The view collection holds only the LayoutView, which is also MainView, so the grid has a
        ' single way of presenting rows.
        gcFrame3SMRDestinataires.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {lvFrame3SMRDesticiaires})
        '
        'lvFrame3SMRDesticiaires
        '
        lvFrame3SMRDesticiaires.Appearance.ViewBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        ' The option is copied from TurboDLL.General.gblnAfficherLogoTurbo once, during this call.
        ' When the flag is False, the color above is ignored and the default background is used; a
        ' later change to the flag does not reach the view unless this option is set again.
        lvFrame3SMRDesticiaires.Appearance.ViewBackground.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        lvFrame3SMRDesticiaires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Card caption in which {0} is the card's record number and {1} the record count, giving
        ' the prefix followed by "2/3" on the second of three cards. This prefix is the only text
        ' in the routine passed through Traduire; every other caption is a literal.
        lvFrame3SMRDesticiaires.CardCaptionFormat = Traduire("Compte bancaire N°") & "{0}/{1}"
        ' Minimum card size; with stretching enabled below, cards can grow beyond this but not
        ' shrink under it.
        lvFrame3SMRDesticiaires.CardMinSize = New System.Drawing.Size(317, 215)
        ' The order of the Columns collection does not decide where values appear on a card;
        ' positions come from the template card's items and their Location values.
        lvFrame3SMRDesticiaires.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() {colSMRDesticiairesFrame3DetailLibelleCompte, colSMRDesticiairesFrame3DetailQXBAN, colSMRDesticiairesFrame3DetailGroupesRattaches, colSMRDesticiairesFrame3DetailIBAN, colSMRDesticiairesFrame3DetailCodePays, colSMRDesticiairesFrame3DetailBIC})
        lvFrame3SMRDesticiaires.GridControl = gcFrame3SMRDestinataires
        lvFrame3SMRDesticiaires.Name = "lvFrame3SMRDesticiaires"
        ' With scroll bars never shown, moving between cards relies on the embedded navigator.
        ' AllowPartialCards lets the last card be drawn cut off rather than hidden.
        lvFrame3SMRDesticiaires.OptionsBehavior.ScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        lvFrame3SMRDesticiaires.OptionsCustomization.AllowFilter = False
        ' In Column mode only the multi-record width stretch is in effect. The two single-record
        ' stretch settings take effect only if ViewMode is switched to SingleRecord.
        lvFrame3SMRDesticiaires.OptionsMultiRecordMode.StretchCardToViewWidth = True
        lvFrame3SMRDesticiaires.OptionsSingleRecordMode.StretchCardToViewHeight = True
        lvFrame3SMRDesticiaires.OptionsSingleRecordMode.StretchCardToViewWidth = True
        lvFrame3SMRDesticiaires.OptionsView.CardArrangeRule = DevExpress.XtraGrid.Views.Layout.LayoutCardArrangeRule.AllowPartialCards
        lvFrame3SMRDesticiaires.OptionsView.ShowHeaderPanel = False
        ' Column mode stacks cards vertically in a single column.
        lvFrame3SMRDesticiaires.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.Column
        lvFrame3SMRDesticiaires.SynchronizeClones = False
        ' Without this template every card would use a default generated layout instead of the
        ' rows defined below.
        lvFrame3SMRDesticiaires.TemplateCard = lcvSMRDesticiairesFrame3
        '
        'colSMRDesticiairesFrame3DetailLibelleCompte
        '
        colSMRDesticiairesFrame3DetailLibelleCompte.Caption = "Libellé du compte"
        colSMRDesticiairesFrame3DetailLibelleCompte.FieldName = "DOD_AGENCE"
        colSMRDesticiairesFrame3DetailLibelleCompte.LayoutViewField = lvfSMRDesticiairesFrame3DOD_AGENCE
        colSMRDesticiairesFrame3DetailLibelleCompte.Name = "colSMRDesticiairesFrame3DetailLibelleCompte"
        ' All six columns set AllowEdit to False, so cards are display-only; the navigator's edit
        ' buttons are hidden to match.
        colSMRDesticiairesFrame3DetailLibelleCompte.OptionsColumn.AllowEdit = False
        colSMRDesticiairesFrame3DetailLibelleCompte.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'lvfSMRDesticiairesFrame3DOD_AGENCE
        '
        lvfSMRDesticiairesFrame3DOD_AGENCE.EditorPreferredWidth = 213
        lvfSMRDesticiairesFrame3DOD_AGENCE.Location = New System.Drawing.Point(0, 0)
        lvfSMRDesticiairesFrame3DOD_AGENCE.Name = "lvfSMRDesticiairesFrame3DOD_AGENCE"
        ' The full-width rows are 20 pixels tall and sit at y 0, 20 and 40; the BIC and country
        ' pair uses 22 pixels from y 60.
        lvfSMRDesticiairesFrame3DOD_AGENCE.Size = New System.Drawing.Size(326, 20)
        lvfSMRDesticiairesFrame3DOD_AGENCE.TextSize = New System.Drawing.Size(86, 13)
        '
        'colSMRDesticiairesFrame3DetailQXBAN
        '
        colSMRDesticiairesFrame3DetailQXBAN.Caption = "QXBAN"
        colSMRDesticiairesFrame3DetailQXBAN.FieldName = "QXBAN"
        colSMRDesticiairesFrame3DetailQXBAN.LayoutViewField = lvfSMRDesticiairesFrame3QXBAN
        colSMRDesticiairesFrame3DetailQXBAN.Name = "colSMRDesticiairesFrame3DetailQXBAN"
        colSMRDesticiairesFrame3DetailQXBAN.OptionsColumn.AllowEdit = False
        colSMRDesticiairesFrame3DetailQXBAN.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'lvfSMRDesticiairesFrame3QXBAN
        '
        lvfSMRDesticiairesFrame3QXBAN.EditorPreferredWidth = 213
        ' Second card row, directly under the first at y 20.
        lvfSMRDesticiairesFrame3QXBAN.Location = New System.Drawing.Point(0, 20)
        lvfSMRDesticiairesFrame3QXBAN.Name = "lvfSMRDesticiairesFrame3QXBAN"
        lvfSMRDesticiairesFrame3QXBAN.Size = New System.Drawing.Size(326, 20)
        lvfSMRDesticiairesFrame3QXBAN.TextSize = New System.Drawing.Size(86, 13)
        '
        'colSMRDesticiairesFrame3DetailGroupesRattaches
        '
        colSMRDesticiairesFrame3DetailGroupesRattaches.Caption = " "
        ' Shows the REPERE value through the read-only memo editor, which can display multi-line
        ' text.
        colSMRDesticiairesFrame3DetailGroupesRattaches.ColumnEdit = RIIMESMRDesticiairesFrame3DetailGroupesRattaches
        colSMRDesticiairesFrame3DetailGroupesRattaches.FieldName = "REPERE"
        colSMRDesticiairesFrame3DetailGroupesRattaches.LayoutViewField = lvfSMRDesticiairesFrame3REPERE
        colSMRDesticiairesFrame3DetailGroupesRattaches.Name = "colSMRDesticiairesFrame3DetailGroupesRattaches"
        colSMRDesticiairesFrame3DetailGroupesRattaches.OptionsColumn.AllowEdit = False
        colSMRDesticiairesFrame3DetailGroupesRattaches.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'lvfSMRDesticiairesFrame3REPERE
        '
        lvfSMRDesticiairesFrame3REPERE.EditorPreferredWidth = 298
        lvfSMRDesticiairesFrame3REPERE.Location = New System.Drawing.Point(0, 0)
        lvfSMRDesticiairesFrame3REPERE.Name = "lvfSMRDesticiairesFrame3REPERE"
        lvfSMRDesticiairesFrame3REPERE.Size = New System.Drawing.Size(302, 20)
        ' A zero text size and distance with TextVisible False give the whole row to the editor.
        lvfSMRDesticiairesFrame3REPERE.TextSize = New System.Drawing.Size(0, 0)
        lvfSMRDesticiairesFrame3REPERE.TextToControlDistance = 0
        lvfSMRDesticiairesFrame3REPERE.TextVisible = False
        '
        'colSMRDesticiairesFrame3DetailIBAN
        '
        colSMRDesticiairesFrame3DetailIBAN.Caption = "IBAN"
        colSMRDesticiairesFrame3DetailIBAN.CustomizationCaption = "IBAN"
        colSMRDesticiairesFrame3DetailIBAN.FieldName = "IBAN"
        colSMRDesticiairesFrame3DetailIBAN.LayoutViewField = lvfSMRDesticiairesFrame3BQE_NOM
        colSMRDesticiairesFrame3DetailIBAN.Name = "colSMRDesticiairesFrame3DetailIBAN"
        colSMRDesticiairesFrame3DetailIBAN.OptionsColumn.AllowEdit = False
        colSMRDesticiairesFrame3DetailIBAN.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'lvfSMRDesticiairesFrame3BQE_NOM
        '
        lvfSMRDesticiairesFrame3BQE_NOM.EditorPreferredWidth = 213
        ' Third card row at y 40, the last full-width row before the split row.
        lvfSMRDesticiairesFrame3BQE_NOM.Location = New System.Drawing.Point(0, 40)
        lvfSMRDesticiairesFrame3BQE_NOM.Name = "lvfSMRDesticiairesFrame3BQE_NOM"
        lvfSMRDesticiairesFrame3BQE_NOM.Size = New System.Drawing.Size(326, 20)
        lvfSMRDesticiairesFrame3BQE_NOM.TextSize = New System.Drawing.Size(86, 13)
        '
        'colSMRDesticiairesFrame3DetailCodePays
        '
        colSMRDesticiairesFrame3DetailCodePays.Caption = "Code pays"
        colSMRDesticiairesFrame3DetailCodePays.CustomizationCaption = "Code pays"
        colSMRDesticiairesFrame3DetailCodePays.FieldName = "BQE_CODEPAYS"
        colSMRDesticiairesFrame3DetailCodePays.LayoutViewField = lvfSMRDesticiairesFrame3BQE_CODEPAYS
        colSMRDesticiairesFrame3DetailCodePays.Name = "colSMRDesticiairesFrame3DetailCodePays"
        colSMRDesticiairesFrame3DetailCodePays.OptionsColumn.AllowEdit = False
        colSMRDesticiairesFrame3DetailCodePays.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'lvfSMRDesticiairesFrame3BQE_CODEPAYS
        '
        lvfSMRDesticiairesFrame3BQE_CODEPAYS.EditorPreferredWidth = 29
        ' Starts at x 223, where the 223-pixel BIC field ends. Since 223 + 103 = 326, the pair
        ' fills the card row, and their 22-pixel height ends at 82, where the GROUPES group
        ' begins.
        lvfSMRDesticiairesFrame3BQE_CODEPAYS.Location = New System.Drawing.Point(223, 60)
        lvfSMRDesticiairesFrame3BQE_CODEPAYS.Name = "lvfSMRDesticiairesFrame3BQE_CODEPAYS"
        lvfSMRDesticiairesFrame3BQE_CODEPAYS.Size = New System.Drawing.Size(103, 22)
        ' AutoSize alignment sizes this caption to its own text, here 55 pixels plus 5 pixels of
        ' spacing, instead of the shared 86-pixel column the other fields use.
        lvfSMRDesticiairesFrame3BQE_CODEPAYS.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lvfSMRDesticiairesFrame3BQE_CODEPAYS.TextSize = New System.Drawing.Size(55, 13)
        lvfSMRDesticiairesFrame3BQE_CODEPAYS.TextToControlDistance = 5
        '
        'colSMRDesticiairesFrame3DetailBIC
        '
        colSMRDesticiairesFrame3DetailBIC.Caption = "BIC"
        colSMRDesticiairesFrame3DetailBIC.CustomizationCaption = "BIC"
        ' Values come from BQE_BIC, shown on the left half of the fourth card row.
        colSMRDesticiairesFrame3DetailBIC.FieldName = "BQE_BIC"
        colSMRDesticiairesFrame3DetailBIC.LayoutViewField = lvfSMRDesticiairesFrame3BQE_BIC
        colSMRDesticiairesFrame3DetailBIC.Name = "colSMRDesticiairesFrame3DetailBIC"
        colSMRDesticiairesFrame3DetailBIC.OptionsColumn.AllowEdit = False
        colSMRDesticiairesFrame3DetailBIC.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'RIIMESMRDesticiairesFrame3DetailGroupesRattaches
        '
        RIIMESMRDesticiairesFrame3DetailGroupesRattaches.Name = "RIIMESMRDesticiairesFrame3DetailGroupesRattaches"
        ' ReadOnly on the editor repeats the AllowEdit False on its column, so the memo cannot
        ' change the value even if the column setting is altered.
        RIIMESMRDesticiairesFrame3DetailGroupesRattaches.ReadOnly = True
        '
        'lvfSMRDesticiairesFrame3BQE_BIC
        '
        lvfSMRDesticiairesFrame3BQE_BIC.EditorPreferredWidth = 113
        lvfSMRDesticiairesFrame3BQE_BIC.Location = New System.Drawing.Point(0, 60)
        lvfSMRDesticiairesFrame3BQE_BIC.Name = "lvfSMRDesticiairesFrame3BQE_BIC"
        lvfSMRDesticiairesFrame3BQE_BIC.Size = New System.Drawing.Size(223, 22)
        lvfSMRDesticiairesFrame3BQE_BIC.TextSize = New System.Drawing.Size(86, 13)
        '
        'lcvSMRDesticiairesFrame3
        '
        lcvSMRDesticiairesFrame3.CustomizationFormText = "layoutViewTemplateCard"
        ' ExpandButtonLocation AfterText places the card's expand button after the caption text.
        lcvSMRDesticiairesFrame3.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        ' Card layout from these items: rows at y 0, 20 and 40, the BIC and country pair at 60,
        ' and the groups block at 82 with height 48, giving 130 pixels of content inside each
        ' card.
        lcvSMRDesticiairesFrame3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lvfSMRDesticiairesFrame3DOD_AGENCE, lvfSMRDesticiairesFrame3QXBAN, lcgSMRDesticiairesFrame3GROUPES, lvfSMRDesticiairesFrame3BQE_NOM, lvfSMRDesticiairesFrame3BQE_CODEPAYS, lvfSMRDesticiairesFrame3BQE_BIC})
        lcvSMRDesticiairesFrame3.Name = "lcvSMRDesticiairesFrame3"
        ' Uses the same padding as the detail group, so card content and the detail rows are inset
        ' alike.
        lcvSMRDesticiairesFrame3.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcvSMRDesticiairesFrame3.Text = "TemplateCard"
        '
        'lcgSMRDesticiairesFrame3GROUPES
        '
        lcgSMRDesticiairesFrame3GROUPES.CustomizationFormText = "Group1"
        ' The group contains only the REPERE field; its title "Groupe(s) rattaché(s)" serves as
        ' that field's caption.
        lcgSMRDesticiairesFrame3GROUPES.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lvfSMRDesticiairesFrame3REPERE})
        ' Begins at y 82, where the 22-pixel BIC and country row ends (60 + 22).
        lcgSMRDesticiairesFrame3GROUPES.Location = New System.Drawing.Point(0, 82)
        lcgSMRDesticiairesFrame3GROUPES.Name = "lcgSMRDesticiairesFrame3GROUPES"
        lcgSMRDesticiairesFrame3GROUPES.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgSMRDesticiairesFrame3GROUPES.Size = New System.Drawing.Size(326, 48)
        lcgSMRDesticiairesFrame3GROUPES.Text = "Groupe(s) rattaché(s)"
        '
        'lblFrame3SMRDestinatairesAdresse
        '
        lblFrame3SMRDestinatairesAdresse.Location = New System.Drawing.Point(146, 79)
        lblFrame3SMRDestinatairesAdresse.Name = "lblFrame3SMRDesticiairesAdresse"
        lblFrame3SMRDestinatairesAdresse.Size = New System.Drawing.Size(209, 20)
        lblFrame3SMRDestinatairesAdresse.StyleController = lcFrame3SMRDestinataires
        lblFrame3SMRDestinatairesAdresse.TabIndex = 6
        '
        'lblFrame3SMRDestinatairesCodeDest
        '
        lblFrame3SMRDestinatairesCodeDest.Location = New System.Drawing.Point(146, 31)
        lblFrame3SMRDestinatairesCodeDest.Name = "lblFrame3SMRDesticiairesCodeDest"
        lblFrame3SMRDestinatairesCodeDest.Size = New System.Drawing.Size(209, 20)
        lblFrame3SMRDestinatairesCodeDest.StyleController = lcFrame3SMRDestinataires
        lblFrame3SMRDestinatairesCodeDest.TabIndex = 5
        '
        'lblFrame3SMRDestinatairesNom
        '
        lblFrame3SMRDestinatairesNom.Location = New System.Drawing.Point(146, 55)
        lblFrame3SMRDestinatairesNom.Name = "lblFrame3SMRDesticiairesNom"
        lblFrame3SMRDestinatairesNom.Size = New System.Drawing.Size(209, 20)
        lblFrame3SMRDestinatairesNom.StyleController = lcFrame3SMRDestinataires
        lblFrame3SMRDestinatairesNom.TabIndex = 4
        '
        'lcgFrame3SMRDesticiaires
        '
        lcgFrame3SMRDesticiaires.CustomizationFormText = "lcgFrame3SMRDesticiaires"
        ' Hiding the group border, and the root's text below, leaves no frame or title around the
        ' whole layout; Spacing of 0 removes gaps between the root's items.
        lcgFrame3SMRDesticiaires.GroupBordersVisible = False
        ' The array order does not decide placement; each item's Location does. The items form a
        ' left column (strip, detail group, filler), then the splitter, then the grid item.
        lcgFrame3SMRDesticiaires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SMRDesticiaires2, lciFrame3SMRDesticiairesGrilleComptes, siFrame3SMRDesticiaires1, lcgFrame3SMRDesticiairesDetailDuDest, esiFrame3SMRDesticiaires1})
        lcgFrame3SMRDesticiaires.Location = New System.Drawing.Point(0, 0)
        ' The layout control refers to its root through the Root property, so the Name "Root" does
        ' not need to match the field name.
        lcgFrame3SMRDesticiaires.Name = "Root"
        lcgFrame3SMRDesticiaires.Size = New System.Drawing.Size(1024, 280)
        lcgFrame3SMRDesticiaires.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SMRDesticiaires.Text = "Root"
        lcgFrame3SMRDesticiaires.TextVisible = False
        '
        'esiFrame3SMRDesticiaires2
        '
        esiFrame3SMRDesticiaires2.CustomizationFormText = "esiFrame3SMRDesticiaires2"
        ' Fills from y 187, below the detail group (5 + 182), to the bottom at 280.
        esiFrame3SMRDesticiaires2.Location = New System.Drawing.Point(0, 187)
        ' A 1 × 1 minimum with Custom constraints lets this filler shrink almost to nothing. It
        ' absorbs height changes instead of stretching the detail rows, whose height is pinned at
        ' 24.
        esiFrame3SMRDesticiaires2.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SMRDesticiaires2.Name = "esiFrame3SMRDesticiaires2"
        esiFrame3SMRDesticiaires2.Size = New System.Drawing.Size(369, 93)
        esiFrame3SMRDesticiaires2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SMRDesticiaires2.Text = "esiFrame3SMRDesticiaires2"
        esiFrame3SMRDesticiaires2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SMRDesticiairesGrilleComptes
        '
        lciFrame3SMRDesticiairesGrilleComptes.Control = gcFrame3SMRDestinataires
        lciFrame3SMRDesticiairesGrilleComptes.CustomizationFormText = "lciFrame3SMRDesticiairesGrilleComptes"
        ' x 375 is the splitter's 369 plus its width of 6, and 375 + 649 = 1024 reaches the right
        ' edge.
        lciFrame3SMRDesticiairesGrilleComptes.Location = New System.Drawing.Point(375, 0)
        lciFrame3SMRDesticiairesGrilleComptes.Name = "lciFrame3SMRDesticiairesGrilleComptes"
        lciFrame3SMRDesticiairesGrilleComptes.Size = New System.Drawing.Size(649, 280)
        lciFrame3SMRDesticiairesGrilleComptes.Text = "lciFrame3SMRDesticiairesGrilleComptes"
        lciFrame3SMRDesticiairesGrilleComptes.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3SMRDesticiairesGrilleComptes.TextToControlDistance = 0
        ' The grid item shows no caption, so the grid fills the whole item.
        lciFrame3SMRDesticiairesGrilleComptes.TextVisible = False
        '
        'siFrame3SMRDesticiaires1
        '
        siFrame3SMRDesticiaires1.AllowHotTrack = True
        siFrame3SMRDesticiaires1.CustomizationFormText = "siFrame3SMRDesticiaires1"
        ' Sits between the 369-pixel left column and the grid item, 6 pixels wide and the full 280
        ' pixels tall.
        siFrame3SMRDesticiaires1.Location = New System.Drawing.Point(369, 0)
        siFrame3SMRDesticiaires1.Name = "siFrame3SMRDesticiaires1"
        siFrame3SMRDesticiaires1.Size = New System.Drawing.Size(6, 280)
        '
        'esiFrame3SMRDesticiaires1
        '
        esiFrame3SMRDesticiaires1.CustomizationFormText = "esiFrame3SMRDesticiaires1"
        esiFrame3SMRDesticiaires1.Location = New System.Drawing.Point(0, 0)
        ' MaxSize and MinSize heights of 5 fix this top strip at 5 pixels, while a MaxSize width
        ' of 0 lets it widen with the column.
        esiFrame3SMRDesticiaires1.MaxSize = New System.Drawing.Size(0, 5)
        esiFrame3SMRDesticiaires1.MinSize = New System.Drawing.Size(5, 5)
        esiFrame3SMRDesticiaires1.Name = "esiFrame3SMRDesticiaires1"
        esiFrame3SMRDesticiaires1.Size = New System.Drawing.Size(369, 5)
        esiFrame3SMRDesticiaires1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SMRDesticiaires1.Text = "esiFrame3SMRDesticiaires1"
        esiFrame3SMRDesticiaires1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SMRDestinatairesComplement
        '
        lciFrame3SMRDestinatairesComplement.Control = lblFrame3SMRDestinatairesComplement
        lciFrame3SMRDestinatairesComplement.CustomizationFormText = " "
        lciFrame3SMRDestinatairesComplement.Location = New System.Drawing.Point(0, 72)
        lciFrame3SMRDestinatairesComplement.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMRDestinatairesComplement.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3SMRDestinatairesComplement.Name = "lciFrame3SMRDesticiairesComplement"
        lciFrame3SMRDestinatairesComplement.Size = New System.Drawing.Size(345, 24)
        lciFrame3SMRDestinatairesComplement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRDestinatairesComplement.Text = " "
        lciFrame3SMRDestinatairesComplement.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SMRDestinatairesAdressee
        '
        lciFrame3SMRDestinatairesAdressee.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMRDestinatairesAdressee.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMRDestinatairesAdressee.Control = lblFrame3SMRDestinatairesAdresse
        lciFrame3SMRDestinatairesAdressee.CustomizationFormText = "Adresse :"
        ' Third row of the detail group, at 2 × 24.
        lciFrame3SMRDestinatairesAdressee.Location = New System.Drawing.Point(0, 48)
        lciFrame3SMRDestinatairesAdressee.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMRDestinatairesAdressee.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3SMRDestinatairesAdressee.Name = "lciFrame3SMRDesticiairesAdressee"
        lciFrame3SMRDestinatairesAdressee.Size = New System.Drawing.Size(345, 24)
        lciFrame3SMRDestinatairesAdressee.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRDestinatairesAdressee.Text = "Adresse :"
        lciFrame3SMRDestinatairesAdressee.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SMRDesticiairesNom
        '
        lciFrame3SMRDesticiairesNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMRDesticiairesNom.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMRDesticiairesNom.Control = lblFrame3SMRDestinatairesNom
        lciFrame3SMRDesticiairesNom.CustomizationFormText = "Nom ou raison sociale :"
        ' Second row of the detail group, at 24.
        lciFrame3SMRDesticiairesNom.Location = New System.Drawing.Point(0, 24)
        lciFrame3SMRDesticiairesNom.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMRDesticiairesNom.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3SMRDesticiairesNom.Name = "lciFrame3SMRDesticiairesNom"
        lciFrame3SMRDesticiairesNom.Size = New System.Drawing.Size(345, 24)
        lciFrame3SMRDesticiairesNom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRDesticiairesNom.Text = "Nom ou raison sociale :"
        lciFrame3SMRDesticiairesNom.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SMRDesticiairesCodeDest
        '
        lciFrame3SMRDesticiairesCodeDest.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMRDesticiairesCodeDest.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMRDesticiairesCodeDest.Control = lblFrame3SMRDestinatairesCodeDest
        ' This caption keeps a trailing space in both CustomizationFormText and Text.
        lciFrame3SMRDesticiairesCodeDest.CustomizationFormText = "Code destinataire : "
        ' First row of the detail group.
        lciFrame3SMRDesticiairesCodeDest.Location = New System.Drawing.Point(0, 0)
        lciFrame3SMRDesticiairesCodeDest.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SMRDesticiairesCodeDest.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3SMRDesticiairesCodeDest.Name = "lciFrame3SMRDesticiairesCodeDest"
        lciFrame3SMRDesticiairesCodeDest.Size = New System.Drawing.Size(345, 24)
        lciFrame3SMRDesticiairesCodeDest.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRDesticiairesCodeDest.Text = "Code destinataire : "
        lciFrame3SMRDesticiairesCodeDest.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3SMRDesticiairesCodePays
        '
        lciFrame3SMRDesticiairesCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMRDesticiairesCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMRDesticiairesCodePays.Control = lblFrame3SMRDestinatairesCodePays
        lciFrame3SMRDesticiairesCodePays.CustomizationFormText = "Code pays :"
        ' Placed at y 130, after the e-mail row (96 + 24 = 120) and the 10-pixel spacer.
        lciFrame3SMRDesticiairesCodePays.Location = New System.Drawing.Point(0, 130)
        lciFrame3SMRDesticiairesCodePays.MaxSize = New System.Drawing.Size(0, 24)
        ' The country row allows a minimum width of 210 pixels instead of the 339 used by the
        ' other rows.
        lciFrame3SMRDesticiairesCodePays.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SMRDesticiairesCodePays.Name = "lciFrame3SMRDesticiairesCodePays"
        lciFrame3SMRDesticiairesCodePays.Size = New System.Drawing.Size(345, 24)
        lciFrame3SMRDesticiairesCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRDesticiairesCodePays.Text = "Code pays :"
        lciFrame3SMRDesticiairesCodePays.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3SMRDesticiaires3
        '
        esiFrame3SMRDesticiaires3.CustomizationFormText = "EmptySpaceItem1"
        esiFrame3SMRDesticiaires3.Location = New System.Drawing.Point(0, 120)
        ' Max and min heights of 10 fix this spacer between the e-mail and country rows; a max
        ' width of 0 lets it stretch horizontally.
        esiFrame3SMRDesticiaires3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SMRDesticiaires3.MinSize = New System.Drawing.Size(10, 10)
        esiFrame3SMRDesticiaires3.Name = "esiFrame3SMRDesticiaires3"
        esiFrame3SMRDesticiaires3.Size = New System.Drawing.Size(345, 10)
        esiFrame3SMRDesticiaires3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SMRDesticiaires3.Text = "esiFrame3SMRDesticiaires3"
        esiFrame3SMRDesticiaires3.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcFrame3SMRDesticiaires
        '
        pcFrame3SMRDesticiaires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcFrame3SMRDesticiaires.Controls.Add(lcFrame3SMRDestinataires)
        pcFrame3SMRDesticiaires.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3SMRDesticiaires.Location = New System.Drawing.Point(0, 0)
        pcFrame3SMRDesticiaires.Name = "pcFrame3SMRDesticiaires"
        pcFrame3SMRDesticiaires.Size = New System.Drawing.Size(1024, 280)
        pcFrame3SMRDesticiaires.TabIndex = 14
        ' The panel joins the host before EndInit runs; the host's layout is still suspended, so
        ' no layout pass happens yet.
        gfrmMainForm.kpFrame3_SMR2.Controls.Add(pcFrame3SMRDesticiaires)
        ' EndInit is called on each component in the same order as BeginInit, completing the
        ' initialization deferred so far.
        CType(lcgFrame3SMRDesticiairesDetailDuDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRDesticiairesEMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcFrame3SMRDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout on the layout control without forcing an immediate
        ' pass; the layout is performed by the ResumeLayout(True) calls on the panel and host at
        ' the end.
        lcFrame3SMRDestinataires.ResumeLayout(False)
        CType(gcFrame3SMRDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvFrame3SMRDesticiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfSMRDesticiairesFrame3DOD_AGENCE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfSMRDesticiairesFrame3QXBAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfSMRDesticiairesFrame3REPERE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfSMRDesticiairesFrame3BQE_NOM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfSMRDesticiairesFrame3BQE_CODEPAYS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIIMESMRDesticiairesFrame3DetailGroupesRattaches, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfSMRDesticiairesFrame3BQE_BIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcvSMRDesticiairesFrame3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgSMRDesticiairesFrame3GROUPES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SMRDesticiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SMRDesticiaires2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRDesticiairesGrilleComptes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3SMRDesticiaires1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SMRDesticiaires1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRDestinatairesComplement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRDestinatairesAdressee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRDesticiairesNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRDesticiairesCodeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMRDesticiairesCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SMRDesticiaires3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3SMRDesticiaires, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel is resumed before the host, so when the host lays out, the panel and its
        ' contents are already complete.
        pcFrame3SMRDesticiaires.ResumeLayout(True)
        gfrmMainForm.kpFrame3_SMR2.ResumeLayout(True)
    End Sub

End Module
