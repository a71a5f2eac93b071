' Builds the "destinataires" panel for the main form's kpFrame3_42 container. On the left it shows
' a group of caption/value rows for the selected recipient; on the right it shows a card grid that
' pages through that recipient's bank accounts. The procedure keeps the standard designer
' sequence: create every component, put them all into BeginInit/SuspendLayout, set properties and
' parent/child links, attach the outer panel to kpFrame3_42, and only then call
' EndInit/ResumeLayout. Every component is assigned to a module-level variable, so other
' procedures of the Details module reach these controls through those same variables.
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Columns
Imports TurboDLL.General
Imports TurboDLL.General.DetailColumnsType
Imports DevExpress.Data
Imports ClassImpression

Partial Module Details

    ''' <summary>
    ''' Each call builds a completely new set of components, overwrites the module-level references
    ''' and adds one more panel to kpFrame3_42. Nothing in this procedure removes a panel added by
    ''' an earlier call. General.gfrmMainForm must already refer to the main form, because the
    ''' procedure calls SuspendLayout and Controls.Add on its kpFrame3_42 member.
    ''' </summary>
    Public Sub CreerDetailPREL_DESTINATAIRES()
        '
        lciFrame3PrelDestinatairesGrilleComptes = New DevExpress.XtraLayout.LayoutControlItem
        ' The grid control, its layout view, the columns and the card fields are separate objects.
        ' They are linked further down: view to grid, columns to fields, and fields to the
        ' template card.
        gcFrame3PrelDestinataires = New DevExpress.XtraGrid.GridControl
        lvFrame3PrelDestinataires = New DevExpress.XtraGrid.Views.Layout.LayoutView
        colPrelDestinatairesFrame3DetailLibelleCompte = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        lvfFrame3PrelDestinatairesLIBELLE_COMPTE = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        colPrelDestinatairesFrame3DetailRib = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        lvfFrame3PrelDestinatairesRIB = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        colPrelDestinatairesFrame3DetailGroupesRattaches = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        lvfFrame3PrelDestinatairesGROUPES = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        lvcFrame3PrelDestinataires = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard
        lcgFrame3PrelDestinatairesComptes = New DevExpress.XtraLayout.LayoutControlGroup
        ' This memo editor is the only repository item. It is registered on the grid and assigned
        ' to the GROUPES column, so the attached groups can be shown on several lines.
        RIIMEPrelDestinatairesFrame3DetailGroupesRattaches = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
        ' The layout control hosts the seven value labels and the grid. The layout items created
        ' below position those controls, and each item points back to its control through its
        ' Control property.
        lcFrame3PrelDestinataires = New DevExpress.XtraLayout.LayoutControl
        lblFrame3PrelDestinatairesEMail = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelDestinatairesTelephone = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelDestinatairesCpVille = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelDestinatairesComplement = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelDestinatairesAdresse = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelDestinatairesCodeDest = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelDestinatairesNom = New DevExpress.XtraEditors.LabelControl
        lcgFrame3PrelDestinataires = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3PrelDestinataires2 = New DevExpress.XtraLayout.EmptySpaceItem
        siFrame3PrelDestinataires1 = New DevExpress.XtraLayout.SplitterItem
        lcgFrame3PrelDestinatairesDetailDuDest = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3PrelDestinatairesEMail = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelDestinatairesTelephone = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelDestinatairesCpVille = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelDestinatairesComplement = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelDestinatairesAdressee = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelDestinatairesNom = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelDestinatairesCodeDest = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3PrelDestinataires1 = New DevExpress.XtraLayout.EmptySpaceItem
        ' The panel is the outermost container. It is the only control this procedure adds
        ' directly to kpFrame3_42; everything else reaches the form through it.
        pcFrame3PrelDestinataires = New DevExpress.XtraEditors.PanelControl
        '
        '
        CType(lciFrame3PrelDestinatairesGrilleComptes, System.ComponentModel.ISupportInitialize).BeginInit()
        ' BeginInit is called on every ISupportInitialize component before any property is set.
        ' This holds back validation and layout until the matching EndInit calls at the end, so
        ' the order of the property assignments below does not matter.
        CType(gcFrame3PrelDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvFrame3PrelDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3PrelDestinatairesLIBELLE_COMPTE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3PrelDestinatairesRIB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3PrelDestinatairesGROUPES, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvcFrame3PrelDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3PrelDestinatairesComptes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIIMEPrelDestinatairesFrame3DetailGroupesRattaches, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3PrelDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout is suspended on the layout control, the panel and the host container. Adding
        ' children and resizing them then does not trigger a relayout after each step.
        lcFrame3PrelDestinataires.SuspendLayout()
        CType(lcgFrame3PrelDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3PrelDestinataires2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3PrelDestinataires1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3PrelDestinatairesDetailDuDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PrelDestinatairesEMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PrelDestinatairesTelephone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PrelDestinatairesCpVille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PrelDestinatairesComplement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PrelDestinatairesAdressee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PrelDestinatairesNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PrelDestinatairesCodeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3PrelDestinataires1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3PrelDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3PrelDestinataires.SuspendLayout()
        ' The host container is suspended last and resumed last, so it performs a single layout
        ' pass once the whole subtree is finished.
        General.gfrmMainForm.kpFrame3_42.SuspendLayout()
        '
        'lciFrame3PrelDestinatairesGrilleComptes
        '
        lciFrame3PrelDestinatairesGrilleComptes.Control = gcFrame3PrelDestinataires
        ' The grid occupies the right-hand column of the root group. The item starts at x=509,
        ' which is the 504-pixel left column plus the 5-pixel splitter. Its width of 513 ends
        ' exactly at the layout control's width: 509 + 513 = 1022. Its height of 214 fills the
        ' full height.
        lciFrame3PrelDestinatairesGrilleComptes.CustomizationFormText = "lciFrame3PrelDestinatairesGrilleComptes"
        lciFrame3PrelDestinatairesGrilleComptes.Location = New System.Drawing.Point(509, 0)
        lciFrame3PrelDestinatairesGrilleComptes.Name = "lciFrame3PrelDestinatairesGrilleComptes"
        lciFrame3PrelDestinatairesGrilleComptes.Size = New System.Drawing.Size(513, 214)
        lciFrame3PrelDestinatairesGrilleComptes.Text = "lciFrame3PrelDestinatairesGrilleComptes"
        ' The text size is zero and the caption is hidden, so the whole item is given to the grid,
        ' with no caption area.
        lciFrame3PrelDestinatairesGrilleComptes.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3PrelDestinatairesGrilleComptes.TextToControlDistance = 0
        lciFrame3PrelDestinatairesGrilleComptes.TextVisible = False
        '
        'gcFrame3PrelDestinataires
        '
        '
        'gcFrame3PrelDestinataires.EmbeddedNavigator
        '
        gcFrame3PrelDestinataires.EmbeddedNavigator.Buttons.Append.Visible = False
        ' Append, CancelEdit, Edit, EndEdit, NextPage, PrevPage and Remove are hidden. The
        ' embedded navigator therefore only moves between records and cannot be used to add,
        ' change or delete an account.
        gcFrame3PrelDestinataires.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        gcFrame3PrelDestinataires.EmbeddedNavigator.Buttons.Edit.Visible = False
        gcFrame3PrelDestinataires.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        gcFrame3PrelDestinataires.EmbeddedNavigator.Buttons.NextPage.Visible = False
        gcFrame3PrelDestinataires.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        gcFrame3PrelDestinataires.EmbeddedNavigator.Buttons.Remove.Visible = False
        ' The navigator fills {0} with the current record position and {1} with the record count.
        ' For the second of three accounts it shows "Compte 2/3".
        gcFrame3PrelDestinataires.EmbeddedNavigator.TextStringFormat = "Compte {0}/{1}"
        ' The grid is placed 2 pixels inside its 513x214 layout item on each side, which gives the
        ' 509x210 size set below.
        gcFrame3PrelDestinataires.Location = New System.Drawing.Point(511, 2)
        gcFrame3PrelDestinataires.MainView = lvFrame3PrelDestinataires
        gcFrame3PrelDestinataires.Name = "gcFrame3PrelDestinataires"
        ' The memo editor has to be in the grid's RepositoryItems before a column can use it as
        ' ColumnEdit.
        gcFrame3PrelDestinataires.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIIMEPrelDestinatairesFrame3DetailGroupesRattaches})
        gcFrame3PrelDestinataires.Size = New System.Drawing.Size(509, 210)
        gcFrame3PrelDestinataires.TabIndex = 11
        gcFrame3PrelDestinataires.UseEmbeddedNavigator = True
        ' The layout view must be both the MainView and a member of ViewCollection for the grid to
        ' render it.
        gcFrame3PrelDestinataires.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {lvFrame3PrelDestinataires})
        '
        'lvFrame3PrelDestinataires
        '
        lvFrame3PrelDestinataires.Appearance.SeparatorLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        lvFrame3PrelDestinataires.Appearance.SeparatorLine.Options.UseBackColor = True
        lvFrame3PrelDestinataires.Appearance.ViewBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        ' The light background colour is applied only when TurboDLL.General.gblnAfficherLogoTurbo
        ' is True. When it is False, the view keeps the background of its skin.
        lvFrame3PrelDestinataires.Appearance.ViewBackground.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        lvFrame3PrelDestinataires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Only this caption goes through Traduire. The other captions in this procedure are fixed
        ' French strings. The card caption then adds "{0}/{1}", which the view fills with the
        ' card's position and the total. For the first of two accounts the result is the
        ' translated prefix followed by "1/2".
        lvFrame3PrelDestinataires.CardCaptionFormat = TurboDLL.General.Traduire("Compte bancaire N°") + "{0}/{1}"
        ' Cards never shrink below 256x165. This is slightly larger than the template card's
        ' content: fields 254 pixels wide stacked to a height of 125 (27 + 27 + 71).
        lvFrame3PrelDestinataires.CardMinSize = New System.Drawing.Size(256, 165)
        lvFrame3PrelDestinataires.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() {colPrelDestinatairesFrame3DetailLibelleCompte, colPrelDestinatairesFrame3DetailRib, colPrelDestinatairesFrame3DetailGroupesRattaches})
        lvFrame3PrelDestinataires.GridControl = gcFrame3PrelDestinataires
        lvFrame3PrelDestinataires.Name = "lvFrame3PrelDestinataires"
        lvFrame3PrelDestinataires.OptionsBehavior.ScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        ' In multi-record mode at most 2 columns and 2 rows of cards are shown, which is up to
        ' four accounts at once. The cards are stretched to fill the view in both directions.
        lvFrame3PrelDestinataires.OptionsMultiRecordMode.MaxCardColumns = 2
        lvFrame3PrelDestinataires.OptionsMultiRecordMode.MaxCardRows = 2
        lvFrame3PrelDestinataires.OptionsMultiRecordMode.StretchCardToViewHeight = True
        lvFrame3PrelDestinataires.OptionsMultiRecordMode.StretchCardToViewWidth = True
        ' Single-record mode also stretches its one card over the whole view, so switching modes
        ' does not leave empty space around a card.
        lvFrame3PrelDestinataires.OptionsSingleRecordMode.StretchCardToViewHeight = True
        lvFrame3PrelDestinataires.OptionsSingleRecordMode.StretchCardToViewWidth = True
        ' AllowPartialCards lets a card that does not fully fit be drawn cut off instead of being
        ' pushed out of view. Scrollbars appear only when needed, because ScrollVisibility is set
        ' to Auto.
        lvFrame3PrelDestinataires.OptionsView.CardArrangeRule = DevExpress.XtraGrid.Views.Layout.LayoutCardArrangeRule.AllowPartialCards
        lvFrame3PrelDestinataires.OptionsView.ShowCardLines = False
        ' The header panel is hidden and filtering is disabled, so the view offers no mode
        ' switching or filter UI from its header.
        lvFrame3PrelDestinataires.OptionsView.ShowHeaderPanel = False
        ' Column mode arranges cards in vertical columns, within the two-by-two limits set above.
        lvFrame3PrelDestinataires.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.Column
        lvFrame3PrelDestinataires.OptionsCustomization.AllowFilter = False
        ' The template card defines the field arrangement that every account card reuses.
        lvFrame3PrelDestinataires.TemplateCard = lvcFrame3PrelDestinataires
        '
        'colPrelDestinatairesFrame3DetailLibelleCompte
        '
        colPrelDestinatairesFrame3DetailLibelleCompte.Caption = "Libellé du compte"
        ' The columns for LIBELLE_COMPTE, RIB and GROUPES are all read-only (AllowEdit False) and
        ' declared as unbound String columns. The grid therefore fills them through its
        ' unbound-column handling instead of binding to a field by that name alone.
        colPrelDestinatairesFrame3DetailLibelleCompte.FieldName = "LIBELLE_COMPTE"
        colPrelDestinatairesFrame3DetailLibelleCompte.LayoutViewField = lvfFrame3PrelDestinatairesLIBELLE_COMPTE
        colPrelDestinatairesFrame3DetailLibelleCompte.Name = "colPrelDestinatairesFrame3DetailLibelleCompte"
        colPrelDestinatairesFrame3DetailLibelleCompte.OptionsColumn.AllowEdit = False
        colPrelDestinatairesFrame3DetailLibelleCompte.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'lvfFrame3PrelDestinatairesLIBELLE_COMPTE
        '
        lvfFrame3PrelDestinatairesLIBELLE_COMPTE.EditorPreferredWidth = 152
        ' Inside the card, the label field, RIB field and groups group are stacked at y=0, 27 and
        ' 54. The first two are 27 pixels high and the group takes the remaining 71 pixels.
        lvfFrame3PrelDestinatairesLIBELLE_COMPTE.Location = New System.Drawing.Point(0, 0)
        lvfFrame3PrelDestinatairesLIBELLE_COMPTE.Name = "lvfFrame3PrelDestinatairesLIBELLE_COMPTE"
        lvfFrame3PrelDestinatairesLIBELLE_COMPTE.Size = New System.Drawing.Size(254, 27)
        ' Both text fields use an 86-pixel caption area, so their values start at the same x
        ' position.
        lvfFrame3PrelDestinatairesLIBELLE_COMPTE.TextSize = New System.Drawing.Size(86, 13)
        '
        'colPrelDestinatairesFrame3DetailRib
        '
        colPrelDestinatairesFrame3DetailRib.Caption = "RIB"
        colPrelDestinatairesFrame3DetailRib.FieldName = "RIB"
        colPrelDestinatairesFrame3DetailRib.LayoutViewField = lvfFrame3PrelDestinatairesRIB
        colPrelDestinatairesFrame3DetailRib.Name = "colPrelDestinatairesFrame3DetailRib"
        colPrelDestinatairesFrame3DetailRib.OptionsColumn.AllowEdit = False
        colPrelDestinatairesFrame3DetailRib.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'lvfFrame3PrelDestinatairesRIB
        '
        lvfFrame3PrelDestinatairesRIB.EditorPreferredWidth = 152
        ' The RIB field sits directly below the label field: 0 + 27 = 27.
        lvfFrame3PrelDestinatairesRIB.Location = New System.Drawing.Point(0, 27)
        lvfFrame3PrelDestinatairesRIB.Name = "lvfFrame3PrelDestinatairesRIB"
        lvfFrame3PrelDestinatairesRIB.Size = New System.Drawing.Size(254, 27)
        lvfFrame3PrelDestinatairesRIB.TextSize = New System.Drawing.Size(86, 13)
        '
        'colPrelDestinatairesFrame3DetailGroupesRattaches
        '
        colPrelDestinatairesFrame3DetailGroupesRattaches.Caption = " "
        ' The caption is a single space and the field's text is hidden below. The group title
        ' "Groupe(s) rattaché(s)" acts as the visible heading for this value.
        colPrelDestinatairesFrame3DetailGroupesRattaches.ColumnEdit = RIIMEPrelDestinatairesFrame3DetailGroupesRattaches
        colPrelDestinatairesFrame3DetailGroupesRattaches.FieldName = "GROUPES"
        colPrelDestinatairesFrame3DetailGroupesRattaches.LayoutViewField = lvfFrame3PrelDestinatairesGROUPES
        colPrelDestinatairesFrame3DetailGroupesRattaches.Name = "colPrelDestinatairesFrame3DetailGroupesRattaches"
        colPrelDestinatairesFrame3DetailGroupesRattaches.OptionsColumn.AllowEdit = False
        colPrelDestinatairesFrame3DetailGroupesRattaches.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'lvfFrame3PrelDestinatairesGROUPES
        '
        lvfFrame3PrelDestinatairesGROUPES.EditorPreferredWidth = 237
        ' This field is at (0,0) inside the nested groups group, not inside the card root. That is
        ' why it has the same location as the label field without overlapping it.
        lvfFrame3PrelDestinatairesGROUPES.Location = New System.Drawing.Point(0, 0)
        lvfFrame3PrelDestinatairesGROUPES.Name = "lvfFrame3PrelDestinatairesGROUPES"
        ' The field is 47 pixels tall, taller than the single-line fields, to leave room for the
        ' multiline memo editor.
        lvfFrame3PrelDestinatairesGROUPES.Size = New System.Drawing.Size(248, 47)
        lvfFrame3PrelDestinatairesGROUPES.TextSize = New System.Drawing.Size(0, 0)
        lvfFrame3PrelDestinatairesGROUPES.TextToControlDistance = 0
        lvfFrame3PrelDestinatairesGROUPES.TextVisible = False
        lvfFrame3PrelDestinatairesGROUPES.AppearanceItemCaption.TextOptions.WordWrap = CType(-1, DevExpress.Utils.WordWrap)
        '
        'lvcFrame3PrelDestinataires
        '
        lvcFrame3PrelDestinataires.CustomizationFormText = "layoutViewTemplateCard"
        ' The card's expand button is drawn after the caption text.
        lvcFrame3PrelDestinataires.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        ' The card root holds only the two text fields and the nested group. The GROUPES field
        ' reaches the card through that group, not directly.
        lvcFrame3PrelDestinataires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lvfFrame3PrelDestinatairesLIBELLE_COMPTE, lvfFrame3PrelDestinatairesRIB, lcgFrame3PrelDestinatairesComptes})
        lvcFrame3PrelDestinataires.Name = "lvcFrame3PrelDestinataires"
        ' Cards and the detail group both use 9-pixel horizontal and 1-pixel vertical padding.
        lvcFrame3PrelDestinataires.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lvcFrame3PrelDestinataires.Text = "TemplateCard"
        '
        'lcgFrame3PrelDestinatairesComptes
        '
        lcgFrame3PrelDestinatairesComptes.CustomizationFormText = "lcgFrame3PrelDestinatairesGroupesRattaches"
        ' Because this group wraps the GROUPES field, the field gets a titled border separate from
        ' the label and RIB fields.
        lcgFrame3PrelDestinatairesComptes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lvfFrame3PrelDestinatairesGROUPES})
        lcgFrame3PrelDestinatairesComptes.Location = New System.Drawing.Point(0, 54)
        lcgFrame3PrelDestinatairesComptes.Name = "lcgFrame3PrelDestinatairesComptes"
        lcgFrame3PrelDestinatairesComptes.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3PrelDestinatairesComptes.Size = New System.Drawing.Size(254, 71)
        lcgFrame3PrelDestinatairesComptes.Text = "Groupe(s) rattaché(s)"
        '
        'RIIMEPrelDestinatairesFrame3DetailGroupesRattaches
        '
        RIIMEPrelDestinatairesFrame3DetailGroupesRattaches.Name = "RIIMEPrelDestinatairesFrame3DetailGroupesRattaches"
        ' ReadOnly on the memo editor works together with AllowEdit False on its column: the
        ' groups text can be shown but not changed.
        RIIMEPrelDestinatairesFrame3DetailGroupesRattaches.ReadOnly = True
        '
        'lcFrame3PrelDestinataires
        '
        lcFrame3PrelDestinataires.AllowCustomizationMenu = False
        ' Every control placed by a layout item must first be a child of the layout control. This
        ' is why all seven labels and the grid are added here.
        lcFrame3PrelDestinataires.Controls.Add(lblFrame3PrelDestinatairesEMail)
        lcFrame3PrelDestinataires.Controls.Add(lblFrame3PrelDestinatairesTelephone)
        lcFrame3PrelDestinataires.Controls.Add(lblFrame3PrelDestinatairesCpVille)
        lcFrame3PrelDestinataires.Controls.Add(lblFrame3PrelDestinatairesComplement)
        lcFrame3PrelDestinataires.Controls.Add(gcFrame3PrelDestinataires)
        lcFrame3PrelDestinataires.Controls.Add(lblFrame3PrelDestinatairesAdresse)
        lcFrame3PrelDestinataires.Controls.Add(lblFrame3PrelDestinatairesCodeDest)
        lcFrame3PrelDestinataires.Controls.Add(lblFrame3PrelDestinatairesNom)
        ' The layout control fills the panel, and the panel fills kpFrame3_42, so the layout
        ' follows the size of the host container.
        lcFrame3PrelDestinataires.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3PrelDestinataires.Location = New System.Drawing.Point(0, 0)
        lcFrame3PrelDestinataires.Name = "lcFrame3PrelDestinataires"
        ' The root group set here holds the left column, the splitter and the grid item, which
        ' make up the whole layout tree.
        lcFrame3PrelDestinataires.Root = lcgFrame3PrelDestinataires
        lcFrame3PrelDestinataires.Size = New System.Drawing.Size(1022, 214)
        lcFrame3PrelDestinataires.TabIndex = 1
        lcFrame3PrelDestinataires.Text = "LayoutControl1"
        '
        'lblFrame3PrelDestinatairesEMail
        '
        lblFrame3PrelDestinatairesEMail.Location = New System.Drawing.Point(146, 181)
        lblFrame3PrelDestinatairesEMail.Name = "lblFrame3PrelDestinatairesEMail"
        lblFrame3PrelDestinatairesEMail.Size = New System.Drawing.Size(344, 20)
        ' StyleController makes each label use the appearance settings of the layout control.
        lblFrame3PrelDestinatairesEMail.StyleController = lcFrame3PrelDestinataires
        ' The label TabIndex values run from 4 for the code, through the name, address,
        ' complement, postcode-city and telephone, to 10 for e-mail. This follows their
        ' top-to-bottom order, and the grid comes next at 11.
        lblFrame3PrelDestinatairesEMail.TabIndex = 10
        '
        'lblFrame3PrelDestinatairesTelephone
        '
        lblFrame3PrelDestinatairesTelephone.Location = New System.Drawing.Point(146, 157)
        lblFrame3PrelDestinatairesTelephone.Name = "lblFrame3PrelDestinatairesTelephone"
        lblFrame3PrelDestinatairesTelephone.Size = New System.Drawing.Size(344, 20)
        lblFrame3PrelDestinatairesTelephone.StyleController = lcFrame3PrelDestinataires
        lblFrame3PrelDestinatairesTelephone.TabIndex = 9
        '
        'lblFrame3PrelDestinatairesCpVille
        '
        lblFrame3PrelDestinatairesCpVille.Location = New System.Drawing.Point(146, 133)
        lblFrame3PrelDestinatairesCpVille.Name = "lblFrame3PrelDestinatairesCpVille"
        lblFrame3PrelDestinatairesCpVille.Size = New System.Drawing.Size(344, 20)
        lblFrame3PrelDestinatairesCpVille.StyleController = lcFrame3PrelDestinataires
        lblFrame3PrelDestinatairesCpVille.TabIndex = 8
        '
        'lblFrame3PrelDestinatairesComplement
        '
        lblFrame3PrelDestinatairesComplement.Location = New System.Drawing.Point(146, 109)
        lblFrame3PrelDestinatairesComplement.Name = "lblFrame3PrelDestinatairesComplement"
        lblFrame3PrelDestinatairesComplement.Size = New System.Drawing.Size(344, 20)
        lblFrame3PrelDestinatairesComplement.StyleController = lcFrame3PrelDestinataires
        lblFrame3PrelDestinatairesComplement.TabIndex = 7
        '
        'lblFrame3PrelDestinatairesAdresse
        '
        lblFrame3PrelDestinatairesAdresse.Location = New System.Drawing.Point(146, 85)
        lblFrame3PrelDestinatairesAdresse.Name = "lblFrame3PrelDestinatairesAdresse"
        lblFrame3PrelDestinatairesAdresse.Size = New System.Drawing.Size(344, 20)
        lblFrame3PrelDestinatairesAdresse.StyleController = lcFrame3PrelDestinataires
        lblFrame3PrelDestinatairesAdresse.TabIndex = 6
        '
        'lblFrame3PrelDestinatairesCodeDest
        '
        lblFrame3PrelDestinatairesCodeDest.Location = New System.Drawing.Point(146, 37)
        lblFrame3PrelDestinatairesCodeDest.Name = "lblFrame3PrelDestinatairesCodeDest"
        lblFrame3PrelDestinatairesCodeDest.Size = New System.Drawing.Size(344, 20)
        lblFrame3PrelDestinatairesCodeDest.StyleController = lcFrame3PrelDestinataires
        lblFrame3PrelDestinatairesCodeDest.TabIndex = 5
        '
        'lblFrame3PrelDestinatairesNom
        '
        lblFrame3PrelDestinatairesNom.Location = New System.Drawing.Point(146, 61)
        lblFrame3PrelDestinatairesNom.Name = "lblFrame3PrelDestinatairesNom"
        lblFrame3PrelDestinatairesNom.Size = New System.Drawing.Size(344, 20)
        lblFrame3PrelDestinatairesNom.StyleController = lcFrame3PrelDestinataires
        lblFrame3PrelDestinatairesNom.TabIndex = 4
        '
        'lcgFrame3PrelDestinataires
        '
        lcgFrame3PrelDestinataires.CustomizationFormText = "lcgFrame3PrelDestinataires"
        ' The root group has no border, no caption and zero spacing, so the three columns sit edge
        ' to edge and fill the 1022x214 area exactly.
        lcgFrame3PrelDestinataires.GroupBordersVisible = False
        ' The left column is stacked from a 5-pixel spacer at y=0, the detail group at y=5 with
        ' height 202, and a 7-pixel spacer at y=207. Together they give 5 + 202 + 7 = 214, the
        ' full height.
        lcgFrame3PrelDestinataires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3PrelDestinataires2, lciFrame3PrelDestinatairesGrilleComptes, siFrame3PrelDestinataires1, lcgFrame3PrelDestinatairesDetailDuDest, esiFrame3PrelDestinataires1})
        lcgFrame3PrelDestinataires.Location = New System.Drawing.Point(0, 0)
        lcgFrame3PrelDestinataires.Name = "lcgFrame3PrelDestinataires"
        lcgFrame3PrelDestinataires.Size = New System.Drawing.Size(1022, 214)
        lcgFrame3PrelDestinataires.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3PrelDestinataires.Text = "lcgFrame3PrelDestinataires"
        lcgFrame3PrelDestinataires.TextVisible = False
        '
        'esiFrame3PrelDestinataires2
        '
        esiFrame3PrelDestinataires2.CustomizationFormText = "esiFrame3PrelDestinataires2"
        ' This bottom spacer only has a 1x1 minimum under custom constraints, so it can absorb
        ' extra or missing height when the container is resized.
        esiFrame3PrelDestinataires2.Location = New System.Drawing.Point(0, 207)
        esiFrame3PrelDestinataires2.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3PrelDestinataires2.Name = "esiFrame3PrelDestinataires2"
        esiFrame3PrelDestinataires2.Size = New System.Drawing.Size(504, 7)
        esiFrame3PrelDestinataires2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3PrelDestinataires2.Text = "esiFrame3PrelDestinataires2"
        esiFrame3PrelDestinataires2.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3PrelDestinataires1
        '
        siFrame3PrelDestinataires1.AllowHotTrack = True
        siFrame3PrelDestinataires1.CustomizationFormText = "siFrame3PrelDestinataires1"
        siFrame3PrelDestinataires1.Location = New System.Drawing.Point(504, 0)
        siFrame3PrelDestinataires1.Name = "siFrame3PrelDestinataires1"
        siFrame3PrelDestinataires1.Size = New System.Drawing.Size(5, 214)
        '
        'lcgFrame3PrelDestinatairesDetailDuDest
        '
        lcgFrame3PrelDestinatairesDetailDuDest.CustomizationFormText = "Détail du bénéficiaire sélectionné"
        ' The detail group holds seven caption/value rows. They are listed in the reverse of their
        ' on-screen order, but placement is driven by each item's Location, not by this list
        ' order.
        lcgFrame3PrelDestinatairesDetailDuDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3PrelDestinatairesEMail, lciFrame3PrelDestinatairesTelephone, lciFrame3PrelDestinatairesCpVille, lciFrame3PrelDestinatairesComplement, lciFrame3PrelDestinatairesAdressee, lciFrame3PrelDestinatairesNom, lciFrame3PrelDestinatairesCodeDest})
        lcgFrame3PrelDestinatairesDetailDuDest.Location = New System.Drawing.Point(0, 5)
        lcgFrame3PrelDestinatairesDetailDuDest.Name = "lcgFrame3PrelDestinatairesDetailDuDest"
        lcgFrame3PrelDestinatairesDetailDuDest.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The group is 504 pixels wide, so its rows of 480 pixels plus 9-pixel padding on each
        ' side fill it: 480 + 9 + 9 = 498, with the rest taken by the group frame.
        lcgFrame3PrelDestinatairesDetailDuDest.Size = New System.Drawing.Size(504, 202)
        lcgFrame3PrelDestinatairesDetailDuDest.Text = "Détail du destinataire sélectionné"
        '
        'lciFrame3PrelDestinatairesEMail
        '
        lciFrame3PrelDestinatairesEMail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelDestinatairesEMail.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelDestinatairesEMail.Control = lblFrame3PrelDestinatairesEMail
        lciFrame3PrelDestinatairesEMail.CustomizationFormText = "E-mail :"
        lciFrame3PrelDestinatairesEMail.Location = New System.Drawing.Point(0, 144)
        ' Under custom constraints, a MaxSize width of 0 leaves the width unrestricted while the
        ' height stays fixed at 24. The MinSize of 339x24 stops the row from shrinking below the
        ' 128-pixel caption plus some room for the value.
        lciFrame3PrelDestinatairesEMail.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelDestinatairesEMail.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3PrelDestinatairesEMail.Name = "lciFrame3PrelDestinatairesEMail"
        lciFrame3PrelDestinatairesEMail.Size = New System.Drawing.Size(480, 24)
        lciFrame3PrelDestinatairesEMail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelDestinatairesEMail.Text = "E-mail :"
        ' Every row reserves the same 128-pixel caption width. This is why all the value labels
        ' line up at x=146.
        lciFrame3PrelDestinatairesEMail.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3PrelDestinatairesTelephone
        '
        lciFrame3PrelDestinatairesTelephone.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelDestinatairesTelephone.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelDestinatairesTelephone.Control = lblFrame3PrelDestinatairesTelephone
        lciFrame3PrelDestinatairesTelephone.CustomizationFormText = "Téléphone :"
        lciFrame3PrelDestinatairesTelephone.Location = New System.Drawing.Point(0, 120)
        lciFrame3PrelDestinatairesTelephone.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelDestinatairesTelephone.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3PrelDestinatairesTelephone.Name = "lciFrame3PrelDestinatairesTelephone"
        lciFrame3PrelDestinatairesTelephone.Size = New System.Drawing.Size(480, 24)
        lciFrame3PrelDestinatairesTelephone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelDestinatairesTelephone.Text = "Téléphone :"
        lciFrame3PrelDestinatairesTelephone.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3PrelDestinatairesCpVille
        '
        lciFrame3PrelDestinatairesCpVille.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelDestinatairesCpVille.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelDestinatairesCpVille.Control = lblFrame3PrelDestinatairesCpVille
        lciFrame3PrelDestinatairesCpVille.CustomizationFormText = "CP -Ville :"
        lciFrame3PrelDestinatairesCpVille.Location = New System.Drawing.Point(0, 96)
        lciFrame3PrelDestinatairesCpVille.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelDestinatairesCpVille.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3PrelDestinatairesCpVille.Name = "lciFrame3PrelDestinatairesCpVille"
        lciFrame3PrelDestinatairesCpVille.Size = New System.Drawing.Size(480, 24)
        lciFrame3PrelDestinatairesCpVille.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelDestinatairesCpVille.Text = "CP -Ville :"
        lciFrame3PrelDestinatairesCpVille.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3PrelDestinatairesComplement
        '
        lciFrame3PrelDestinatairesComplement.Control = lblFrame3PrelDestinatairesComplement
        lciFrame3PrelDestinatairesComplement.CustomizationFormText = " "
        lciFrame3PrelDestinatairesComplement.Location = New System.Drawing.Point(0, 72)
        lciFrame3PrelDestinatairesComplement.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelDestinatairesComplement.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3PrelDestinatairesComplement.Name = "lciFrame3PrelDestinatairesComplement"
        lciFrame3PrelDestinatairesComplement.Size = New System.Drawing.Size(480, 24)
        lciFrame3PrelDestinatairesComplement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelDestinatairesComplement.Text = " "
        lciFrame3PrelDestinatairesComplement.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3PrelDestinatairesAdressee
        '
        lciFrame3PrelDestinatairesAdressee.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelDestinatairesAdressee.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelDestinatairesAdressee.Control = lblFrame3PrelDestinatairesAdresse
        lciFrame3PrelDestinatairesAdressee.CustomizationFormText = "Adresse :"
        ' The row positions go up in steps of 24: code 0, name 24, address 48, complement 72,
        ' postcode-city 96, telephone 120, e-mail 144. The seven rows take 168 pixels of the
        ' group's height.
        lciFrame3PrelDestinatairesAdressee.Location = New System.Drawing.Point(0, 48)
        lciFrame3PrelDestinatairesAdressee.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelDestinatairesAdressee.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3PrelDestinatairesAdressee.Name = "lciFrame3PrelDestinatairesAdressee"
        lciFrame3PrelDestinatairesAdressee.Size = New System.Drawing.Size(480, 24)
        lciFrame3PrelDestinatairesAdressee.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelDestinatairesAdressee.Text = "Adresse :"
        lciFrame3PrelDestinatairesAdressee.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3PrelDestinatairesNom
        '
        lciFrame3PrelDestinatairesNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelDestinatairesNom.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelDestinatairesNom.Control = lblFrame3PrelDestinatairesNom
        lciFrame3PrelDestinatairesNom.CustomizationFormText = "Nom ou raison sociale :"
        lciFrame3PrelDestinatairesNom.Location = New System.Drawing.Point(0, 24)
        lciFrame3PrelDestinatairesNom.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelDestinatairesNom.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3PrelDestinatairesNom.Name = "lciFrame3PrelDestinatairesNom"
        lciFrame3PrelDestinatairesNom.Size = New System.Drawing.Size(480, 24)
        lciFrame3PrelDestinatairesNom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelDestinatairesNom.Text = "Nom ou raison sociale :"
        lciFrame3PrelDestinatairesNom.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3PrelDestinatairesCodeDest
        '
        lciFrame3PrelDestinatairesCodeDest.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelDestinatairesCodeDest.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelDestinatairesCodeDest.Control = lblFrame3PrelDestinatairesCodeDest
        lciFrame3PrelDestinatairesCodeDest.CustomizationFormText = "Code bénéficiaire : "
        lciFrame3PrelDestinatairesCodeDest.Location = New System.Drawing.Point(0, 0)
        lciFrame3PrelDestinatairesCodeDest.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelDestinatairesCodeDest.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3PrelDestinatairesCodeDest.Name = "lciFrame3PrelDestinatairesCodeDest"
        lciFrame3PrelDestinatairesCodeDest.Size = New System.Drawing.Size(480, 24)
        lciFrame3PrelDestinatairesCodeDest.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The visible caption set here is what the user sees. CustomizationFormText only labels
        ' the item in the layout customization form.
        lciFrame3PrelDestinatairesCodeDest.Text = "Code destinataire : "
        lciFrame3PrelDestinatairesCodeDest.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3PrelDestinataires1
        '
        esiFrame3PrelDestinataires1.CustomizationFormText = "esiFrame3PrelDestinataires1"
        ' This top spacer has its height locked to 5: MinSize and MaxSize heights are both 5 and
        ' the MaxSize width is 0, which leaves the width unrestricted. It keeps a fixed gap above
        ' the detail group.
        esiFrame3PrelDestinataires1.Location = New System.Drawing.Point(0, 0)
        esiFrame3PrelDestinataires1.MaxSize = New System.Drawing.Size(0, 5)
        esiFrame3PrelDestinataires1.MinSize = New System.Drawing.Size(5, 5)
        esiFrame3PrelDestinataires1.Name = "esiFrame3PrelDestinataires1"
        esiFrame3PrelDestinataires1.Size = New System.Drawing.Size(504, 5)
        esiFrame3PrelDestinataires1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3PrelDestinataires1.Text = "esiFrame3PrelDestinataires1"
        esiFrame3PrelDestinataires1.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcFrame3PrelDestinataires
        '
        pcFrame3PrelDestinataires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcFrame3PrelDestinataires.Controls.Add(lcFrame3PrelDestinataires)
        pcFrame3PrelDestinataires.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3PrelDestinataires.Location = New System.Drawing.Point(0, 0)
        pcFrame3PrelDestinataires.Name = "pcFrame3PrelDestinataires"
        pcFrame3PrelDestinataires.Size = New System.Drawing.Size(1022, 214)
        pcFrame3PrelDestinataires.TabIndex = 12
        '
        'kpFrame3_42
        '
        General.gfrmMainForm.kpFrame3_42.Controls.Add(pcFrame3PrelDestinataires)
        '
        '
        '
        CType(lciFrame3PrelDestinatairesGrilleComptes, System.ComponentModel.ISupportInitialize).EndInit()
        ' EndInit is called on the same components in the same order as BeginInit. This applies
        ' all the buffered settings now that every link between view, columns, fields and card is
        ' in place.
        CType(gcFrame3PrelDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvFrame3PrelDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3PrelDestinatairesLIBELLE_COMPTE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3PrelDestinatairesRIB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3PrelDestinatairesGROUPES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvcFrame3PrelDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3PrelDestinatairesComptes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIIMEPrelDestinatairesFrame3DetailGroupesRattaches, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcFrame3PrelDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) on the layout control does not force an immediate layout. The
        ' ResumeLayout(True) calls on the panel and on kpFrame3_42 that follow perform the layout
        ' once, from the outside in.
        lcFrame3PrelDestinataires.ResumeLayout(False)
        CType(lcgFrame3PrelDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3PrelDestinataires2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3PrelDestinataires1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3PrelDestinatairesDetailDuDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PrelDestinatairesEMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PrelDestinatairesTelephone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PrelDestinatairesCpVille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PrelDestinatairesComplement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PrelDestinatairesAdressee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PrelDestinatairesNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PrelDestinatairesCodeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3PrelDestinataires1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3PrelDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3PrelDestinataires.ResumeLayout(True)
        ' kpFrame3_42 is resumed last, matching its suspension, so the newly added panel is sized
        ' and arranged in a single final pass.
        General.gfrmMainForm.kpFrame3_42.ResumeLayout(True)

    End Sub

End Module
