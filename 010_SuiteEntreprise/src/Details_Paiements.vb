' Builds the internal-transfer beneficiary panel in code. It is a DevExpress LayoutControl whose
' root is split in two: on the left, a group of read-only labels describing the selected
' beneficiary; on the right, a grid whose LayoutView shows that beneficiary's bank accounts as
' cards. CreerDetailVIRINT_BENEFICIAIRES assigns new instances to module-level fields of the
' partial module Details, nests them into groups, items and columns, and finally docks the whole
' panel into gfrmMainForm.kpFrame3_82. Every component is placed in BeginInit or SuspendLayout
' before its properties are set and is released afterwards, so the layout engine computes
' positions once, at the end. Any code that reads these fields, such as binding the grid or
' writing label text, has to run after this sub, because each call points the fields at fresh
' objects.
Partial Module Details

    ''' <summary>
    ''' The work happens in four phases that must stay in this order: create every object, suspend
    ''' them all, configure and nest them, then end initialization and resume layout. Setting
    ''' properties after the EndInit block would make each change trigger its own layout pass
    ''' instead of being folded into the single final one.
    ''' </summary>
    Public Sub CreerDetailVIRINT_BENEFICIAIRES()

        ' Every object is created before any is configured because the configuration steps
        ' cross-reference each other. Items point at labels, groups hold items, the grid points at
        ' its view and repository item, and each column points at a layout field.
        lcgFrame3VirIntBeneficiairesDetailDuBenef = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3VirIntBeneficiairesEMail = New DevExpress.XtraLayout.LayoutControlItem
        lblFrame3VirIntBeneficiairesEMail = New DevExpress.XtraEditors.LabelControl
        lcFrame3VirIntBeneficiaires = New DevExpress.XtraLayout.LayoutControl
        lblFrame3VirIntBeneficiairesCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntBeneficiairesidentifiantNational = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntBeneficiairesTelephone = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntBeneficiairesCpVille = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntBeneficiairesComplement = New DevExpress.XtraEditors.LabelControl
        ' The grid and its LayoutView are created as a pair: the view becomes the grid's MainView
        ' further down. Each LayoutViewColumn created next is matched to exactly one
        ' LayoutViewField through its LayoutViewField property.
        gcFrame3VirIntBeneficiaires = New DevExpress.XtraGrid.GridControl
        lvFrame3VirIntBeneficiaires = New DevExpress.XtraGrid.Views.Layout.LayoutView
        colVirIntBeneficiairesFrame3DetailLibelleCompte = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        lvfFrame3VirIntBeneficiairesDOB_AGENCE = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        colVirIntBeneficiairesFrame3DetailIBAN = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        lvfFrame3VirIntBeneficiairesIBAN = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        colVirIntBeneficiairesFrame3DetailGroupesRattaches = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        lvfFrame3VirIntBeneficiairesREPERE = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        colVirIntBeneficiairesFrame3DetailBanque = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        lvfFrame3VirIntBeneficiairesBQE_NOM = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        colVirIntBeneficiairesFrame3DetailCodePays = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        lvfFrame3VirIntBeneficiairesBQE_CODEPAYS = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        colVirIntBeneficiairesFrame3DetailBIC = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        ' This read-only memo editor is used only by the REPERE column. It is registered in the
        ' grid's RepositoryItems when the grid is configured, which a ColumnEdit reference needs
        ' in order to share the grid's editor collection.
        RIIMEVirIntBeneficiairesFrame3DetailGroupesRattaches = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
        lvfFrame3VirIntBeneficiairesBQE_BIC = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        ' This template card defines the arrangement of fields that the LayoutView repeats for
        ' every account record.
        lvcFrame3VirIntBeneficiaires = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard
        lcgFrame3VirIntBeneficiairesGROUPES = New DevExpress.XtraLayout.LayoutControlGroup
        lblFrame3VirIntBeneficiairesAdresse = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntBeneficiairesCodeBenef = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirIntBeneficiairesNom = New DevExpress.XtraEditors.LabelControl
        lcgFrame3VirIntBeneficiaires = New DevExpress.XtraLayout.LayoutControlGroup
        ' The three empty space items and the splitter carry no data; they exist only to fix gaps
        ' and to let the user resize the two halves.
        esiFrame3VirIntBeneficiaires2 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3VirIntBeneficiairesGrilleComptes = New DevExpress.XtraLayout.LayoutControlItem
        siFrame3VirIntBeneficiaires1 = New DevExpress.XtraLayout.SplitterItem
        esiFrame3VirIntBeneficiaires1 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3VirIntBeneficiairesTelephone = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntBeneficiairesCpVille = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntBeneficiairesComplement = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntBeneficiairesAdressee = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntBeneficiairesNom = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntBeneficiairesCodeBenef = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntBeneficiairesIdentifiantNational = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntBeneficiairesCodePays = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3VirIntBeneficiaires3 = New DevExpress.XtraLayout.EmptySpaceItem
        ' This borderless panel is the single control added to kpFrame3_82, and it hosts the whole
        ' layout control.
        pcFrame3VirIntBeneficiaires = New DevExpress.XtraEditors.PanelControl

        ' BeginInit tells each ISupportInitialize component to defer its internal recalculation
        ' until EndInit. Each call here is paired with an EndInit near the end of the sub, listed
        ' in the same order.
        CType(lcgFrame3VirIntBeneficiairesDetailDuBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntBeneficiairesEMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3VirIntBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The layout control also gets SuspendLayout because controls and items are added to it
        ' below. It resumes right after its EndInit.
        lcFrame3VirIntBeneficiaires.SuspendLayout()
        CType(gcFrame3VirIntBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvFrame3VirIntBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3VirIntBeneficiairesDOB_AGENCE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3VirIntBeneficiairesIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3VirIntBeneficiairesREPERE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3VirIntBeneficiairesBQE_NOM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3VirIntBeneficiairesBQE_CODEPAYS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIIMEVirIntBeneficiairesFrame3DetailGroupesRattaches, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3VirIntBeneficiairesBQE_BIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvcFrame3VirIntBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirIntBeneficiairesGROUPES, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirIntBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntBeneficiaires2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntBeneficiairesGrilleComptes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3VirIntBeneficiaires1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntBeneficiaires1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntBeneficiairesTelephone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntBeneficiairesCpVille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntBeneficiairesComplement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntBeneficiairesAdressee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntBeneficiairesNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntBeneficiairesCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntBeneficiairesIdentifiantNational, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntBeneficiairesCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirIntBeneficiaires3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3VirIntBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host panel is suspended because the layout control is docked into it before layout
        ' resumes.
        pcFrame3VirIntBeneficiaires.SuspendLayout()
        ' kpFrame3_82 belongs to the main form and receives the panel near the end. It is
        ' suspended here so that the panel's insertion and the inner layout are resolved in one
        ' pass when it resumes last.
        gfrmMainForm.kpFrame3_82.SuspendLayout()
        '
        'lcgFrame3VirIntBeneficiairesDetailDuBenef
        '
        lcgFrame3VirIntBeneficiairesDetailDuBenef.CustomizationFormText = "Détail du bénéficiaire sélectionné"
        ' The detail group stacks ten items in one column. The rows for code, name, address,
        ' complement, CP-ville, phone and e-mail sit at y 0, 24, 48, 72, 96, 120 and 144. A
        ' 10-pixel spacer follows at 168, then identifiant national at 178 and code pays at 202.
        ' The content therefore ends at 226, inside the 260-pixel group that also holds the
        ' caption and padding.
        lcgFrame3VirIntBeneficiairesDetailDuBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirIntBeneficiairesEMail, lciFrame3VirIntBeneficiairesTelephone, lciFrame3VirIntBeneficiairesCpVille, lciFrame3VirIntBeneficiairesComplement, lciFrame3VirIntBeneficiairesAdressee, lciFrame3VirIntBeneficiairesNom, lciFrame3VirIntBeneficiairesCodeBenef, lciFrame3VirIntBeneficiairesIdentifiantNational, lciFrame3VirIntBeneficiairesCodePays, esiFrame3VirIntBeneficiaires3})
        ' The group starts at y 5, just under the 5-pixel top spacer. With a height of 260 it ends
        ' at 265, where the 7-pixel bottom spacer takes the column to the root's 272: 5 + 260 + 7
        ' = 272.
        lcgFrame3VirIntBeneficiairesDetailDuBenef.Location = New System.Drawing.Point(0, 5)
        lcgFrame3VirIntBeneficiairesDetailDuBenef.Name = "lcgFrame3VirIntBeneficiairesDetailDuBenef"
        ' The padding is 9 pixels left and right and 1 pixel top and bottom. The 339-pixel rows
        ' fit inside the 363-pixel group once these margins and the group frame are taken off.
        lcgFrame3VirIntBeneficiairesDetailDuBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3VirIntBeneficiairesDetailDuBenef.Size = New System.Drawing.Size(363, 260)
        ' This caption is a French literal set directly. Unlike the card caption of the grid, it
        ' is not passed through TurboDLL.General.Traduire.
        lcgFrame3VirIntBeneficiairesDetailDuBenef.Text = "Détail du bénéficiaire sélectionné"
        '
        'lciFrame3VirIntBeneficiairesEMail
        '
        lciFrame3VirIntBeneficiairesEMail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont must be True for the bold 8.25-point Tahoma font set just above to replace the
        ' layout control's default caption appearance. The same two lines are repeated on every
        ' detail row except Complement.
        lciFrame3VirIntBeneficiairesEMail.AppearanceItemCaption.Options.UseFont = True
        ' Binding the label through Control hands its bounds to the layout control. The Location
        ' and Size given to the label further down are replaced once layout runs.
        lciFrame3VirIntBeneficiairesEMail.Control = lblFrame3VirIntBeneficiairesEMail
        lciFrame3VirIntBeneficiairesEMail.CustomizationFormText = "E-mail :"
        ' The e-mail row is the last of the seven contiguous 24-pixel rows: 6 × 24 = 144, so it
        ' ends at 168, where the 10-pixel spacer begins.
        lciFrame3VirIntBeneficiairesEMail.Location = New System.Drawing.Point(0, 144)
        ' A zero width in MaxSize means no upper limit on width. MaxSize and MinSize share a
        ' height of 24, so the row can stretch horizontally when the splitter moves while its
        ' height stays fixed at 24. These bounds take effect only because SizeConstraintsType is
        ' Custom.
        lciFrame3VirIntBeneficiairesEMail.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntBeneficiairesEMail.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3VirIntBeneficiairesEMail.Name = "lciFrame3VirIntBeneficiairesEMail"
        lciFrame3VirIntBeneficiairesEMail.Size = New System.Drawing.Size(339, 24)
        lciFrame3VirIntBeneficiairesEMail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntBeneficiairesEMail.Text = "E-mail :"
        ' Every caption in the detail group uses the same 128-pixel text width. This lines all the
        ' value labels up in one column, starting at x 146 in the labels' own coordinates.
        lciFrame3VirIntBeneficiairesEMail.TextSize = New System.Drawing.Size(128, 13)
        '
        'lblFrame3VirIntBeneficiairesEMail
        '
        lblFrame3VirIntBeneficiairesEMail.Location = New System.Drawing.Point(146, 181)
        lblFrame3VirIntBeneficiairesEMail.Name = "lblFrame3VirIntBeneficiairesEMail"
        ' The size of 203 by 20 is roughly what is left of a 339-pixel row after the 128-pixel
        ' caption and the item's inner spacing. The layout control recomputes it, so editing it
        ' here has little lasting effect.
        lblFrame3VirIntBeneficiairesEMail.Size = New System.Drawing.Size(203, 20)
        ' StyleController lets the layout control supply this label's appearance, so all detail
        ' values share one look. The same assignment is repeated on each value label.
        lblFrame3VirIntBeneficiairesEMail.StyleController = lcFrame3VirIntBeneficiaires
        ' Tab indices run as follows: Nom 4, code bénéficiaire 5, adresse 6, complément 7,
        ' CP-ville 8, téléphone 9, e-mail 10, grid 11, identifiant national 12, code pays 13. The
        ' grid therefore comes between e-mail and identifiant national in keyboard order.
        lblFrame3VirIntBeneficiairesEMail.TabIndex = 10
        '
        'lcFrame3VirIntBeneficiaires
        '
        lcFrame3VirIntBeneficiaires.AllowCustomizationMenu = False
        ' AllowCustomizationMenu was set to False just above, so users cannot open the runtime
        ' customization menu to rearrange items. Adding the nine labels and the grid to Controls
        ' makes the layout control their parent, and the items that reference them then set their
        ' bounds.
        lcFrame3VirIntBeneficiaires.Controls.Add(lblFrame3VirIntBeneficiairesCodePays)
        lcFrame3VirIntBeneficiaires.Controls.Add(lblFrame3VirIntBeneficiairesidentifiantNational)
        lcFrame3VirIntBeneficiaires.Controls.Add(lblFrame3VirIntBeneficiairesEMail)
        lcFrame3VirIntBeneficiaires.Controls.Add(lblFrame3VirIntBeneficiairesTelephone)
        lcFrame3VirIntBeneficiaires.Controls.Add(lblFrame3VirIntBeneficiairesCpVille)
        lcFrame3VirIntBeneficiaires.Controls.Add(lblFrame3VirIntBeneficiairesComplement)
        lcFrame3VirIntBeneficiaires.Controls.Add(gcFrame3VirIntBeneficiaires)
        lcFrame3VirIntBeneficiaires.Controls.Add(lblFrame3VirIntBeneficiairesAdresse)
        lcFrame3VirIntBeneficiaires.Controls.Add(lblFrame3VirIntBeneficiairesCodeBenef)
        lcFrame3VirIntBeneficiaires.Controls.Add(lblFrame3VirIntBeneficiairesNom)
        ' The layout control is docked to fill pcFrame3VirIntBeneficiaires, which itself fills
        ' kpFrame3_82. The 1042 by 272 sizes given here and on the root therefore only describe
        ' the starting size, not a fixed one.
        lcFrame3VirIntBeneficiaires.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3VirIntBeneficiaires.Location = New System.Drawing.Point(0, 0)
        lcFrame3VirIntBeneficiaires.Name = "lcFrame3VirIntBeneficiaires"
        ' The root group holds the top spacer, the detail group, the splitter, the grid item and
        ' the bottom spacer. Its size is set to the same 1042 by 272 as the control.
        lcFrame3VirIntBeneficiaires.Root = lcgFrame3VirIntBeneficiaires
        lcFrame3VirIntBeneficiaires.Size = New System.Drawing.Size(1042, 272)
        lcFrame3VirIntBeneficiaires.TabIndex = 2
        lcFrame3VirIntBeneficiaires.Text = "LayoutControl1"
        '
        'lblFrame3VirIntBeneficiairesCodePays
        '
        lblFrame3VirIntBeneficiairesCodePays.Location = New System.Drawing.Point(146, 239)
        lblFrame3VirIntBeneficiairesCodePays.Name = "lblFrame3VirIntBeneficiairesCodePays"
        ' Each value label sits 37 pixels below its item's y within the detail group. For example,
        ' the code pays row at 202 gives 239, e-mail at 144 gives 181, and code bénéficiaire at 0
        ' gives 37. The 37 pixels cover the group's y of 5 plus its caption area.
        lblFrame3VirIntBeneficiairesCodePays.Size = New System.Drawing.Size(203, 20)
        lblFrame3VirIntBeneficiairesCodePays.StyleController = lcFrame3VirIntBeneficiaires
        lblFrame3VirIntBeneficiairesCodePays.TabIndex = 13
        '
        'lblFrame3VirIntBeneficiairesidentifiantNational
        '
        lblFrame3VirIntBeneficiairesidentifiantNational.Location = New System.Drawing.Point(146, 215)
        lblFrame3VirIntBeneficiairesidentifiantNational.Name = "lblFrame3VirIntBeneficiairesidentifiantNational"
        ' The identifiant national label follows the same 203 by 20 pattern. Its y of 215 is its
        ' row at 178 plus the 37-pixel offset.
        lblFrame3VirIntBeneficiairesidentifiantNational.Size = New System.Drawing.Size(203, 20)
        lblFrame3VirIntBeneficiairesidentifiantNational.StyleController = lcFrame3VirIntBeneficiaires
        lblFrame3VirIntBeneficiairesidentifiantNational.TabIndex = 12
        '
        'lblFrame3VirIntBeneficiairesTelephone
        '
        lblFrame3VirIntBeneficiairesTelephone.Location = New System.Drawing.Point(146, 157)
        lblFrame3VirIntBeneficiairesTelephone.Name = "lblFrame3VirIntBeneficiairesTelephone"
        lblFrame3VirIntBeneficiairesTelephone.Size = New System.Drawing.Size(203, 20)
        lblFrame3VirIntBeneficiairesTelephone.StyleController = lcFrame3VirIntBeneficiaires
        ' The phone label: 120 + 37 = 157.
        lblFrame3VirIntBeneficiairesTelephone.TabIndex = 9
        '
        'lblFrame3VirIntBeneficiairesCpVille
        '
        lblFrame3VirIntBeneficiairesCpVille.Location = New System.Drawing.Point(146, 133)
        lblFrame3VirIntBeneficiairesCpVille.Name = "lblFrame3VirIntBeneficiairesCpVille"
        lblFrame3VirIntBeneficiairesCpVille.Size = New System.Drawing.Size(203, 20)
        lblFrame3VirIntBeneficiairesCpVille.StyleController = lcFrame3VirIntBeneficiaires
        ' The CP-ville label: 96 + 37 = 133. Its row caption is blank, so this value reads as a
        ' continuation of the address.
        lblFrame3VirIntBeneficiairesCpVille.TabIndex = 8
        '
        'lblFrame3VirIntBeneficiairesComplement
        '
        lblFrame3VirIntBeneficiairesComplement.Location = New System.Drawing.Point(146, 109)
        lblFrame3VirIntBeneficiairesComplement.Name = "lblFrame3VirIntBeneficiairesComplement"
        lblFrame3VirIntBeneficiairesComplement.Size = New System.Drawing.Size(203, 20)
        lblFrame3VirIntBeneficiairesComplement.StyleController = lcFrame3VirIntBeneficiaires
        ' The complement label: 72 + 37 = 109. It sits directly below the address label at 85.
        lblFrame3VirIntBeneficiairesComplement.TabIndex = 7
        '
        'gcFrame3VirIntBeneficiaires
        '
        '
        'gcFrame3VirIntBeneficiaires.EmbeddedNavigator
        '
        gcFrame3VirIntBeneficiaires.EmbeddedNavigator.Buttons.Append.Visible = False
        ' Edit, EndEdit, CancelEdit, Append and Remove are hidden together with the page buttons.
        ' That leaves only the first, previous, next and last record buttons, matching the
        ' read-only columns below.
        gcFrame3VirIntBeneficiaires.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        gcFrame3VirIntBeneficiaires.EmbeddedNavigator.Buttons.Edit.Visible = False
        gcFrame3VirIntBeneficiaires.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        gcFrame3VirIntBeneficiaires.EmbeddedNavigator.Buttons.NextPage.Visible = False
        gcFrame3VirIntBeneficiaires.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        gcFrame3VirIntBeneficiaires.EmbeddedNavigator.Buttons.Remove.Visible = False
        ' In this format, {0} is the current record number and {1} the record count. With the
        ' second of three accounts focused, the navigator reads Compte 2/3.
        gcFrame3VirIntBeneficiaires.EmbeddedNavigator.TextStringFormat = "Compte {0}/{1}"
        gcFrame3VirIntBeneficiaires.Location = New System.Drawing.Point(370, 2)
        ' MainView decides which view the grid draws. It has to be the same LayoutView that is
        ' added to ViewCollection and whose GridControl points back here.
        gcFrame3VirIntBeneficiaires.MainView = lvFrame3VirIntBeneficiaires
        gcFrame3VirIntBeneficiaires.Name = "gcFrame3VirIntBeneficiaires"
        ' Registering the memo item in the grid's own repository is what lets the REPERE column's
        ' ColumnEdit reference it.
        gcFrame3VirIntBeneficiaires.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIIMEVirIntBeneficiairesFrame3DetailGroupesRattaches})
        gcFrame3VirIntBeneficiaires.Size = New System.Drawing.Size(670, 268)
        ' The grid's size of 670 by 268 at (370, 2) is its layout item's 674 by 272 at x 368, less
        ' 2 pixels on each side.
        gcFrame3VirIntBeneficiaires.TabIndex = 11
        ' UseEmbeddedNavigator must be True for the navigator configured above to appear. Without
        ' it, the button and text settings have no visible effect.
        gcFrame3VirIntBeneficiaires.UseEmbeddedNavigator = True
        gcFrame3VirIntBeneficiaires.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {lvFrame3VirIntBeneficiaires})
        '
        'lvFrame3VirIntBeneficiaires
        '
        lvFrame3VirIntBeneficiaires.Appearance.ViewBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        ' UseBackColor controls whether the light blue BackColor set just above is applied. It is
        ' True only when TurboDLL.General.gblnAfficherLogoTurbo is True. The flag is read once,
        ' here, so changing it later does not repaint this view.
        lvFrame3VirIntBeneficiaires.Appearance.ViewBackground.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        lvFrame3VirIntBeneficiaires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Only the prefix goes through TurboDLL.General.Traduire; the {0}/{1} placeholders are
        ' appended after it, so they stay intact whatever that call returns. The view fills {0}
        ' with the card's record number and {1} with the record count, so the first of two
        ' accounts shows the prefix followed by 1/2.
        lvFrame3VirIntBeneficiaires.CardCaptionFormat = TurboDLL.General.Traduire("Compte bancaire N°") & "{0}/{1}"
        ' Cards never shrink below 317 by 215 pixels. The template's fields span 315 pixels in
        ' width and end at 161 in height, since the groups box starts at 110 and is 51 tall.
        lvFrame3VirIntBeneficiaires.CardMinSize = New System.Drawing.Size(317, 215)
        ' The six columns added here each map one data field to one layout field in the template
        ' card. A column that is not in this list would have no field to appear in.
        lvFrame3VirIntBeneficiaires.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() {colVirIntBeneficiairesFrame3DetailLibelleCompte, colVirIntBeneficiairesFrame3DetailIBAN, colVirIntBeneficiairesFrame3DetailGroupesRattaches, colVirIntBeneficiairesFrame3DetailBanque, colVirIntBeneficiairesFrame3DetailCodePays, colVirIntBeneficiairesFrame3DetailBIC})
        lvFrame3VirIntBeneficiaires.GridControl = gcFrame3VirIntBeneficiaires
        lvFrame3VirIntBeneficiaires.Name = "lvFrame3VirIntBeneficiaires"
        ' Scrollbars are never shown, so cards that do not fit are reached through the embedded
        ' navigator or partial-card display rather than by scrolling.
        lvFrame3VirIntBeneficiaires.OptionsBehavior.ScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        ' These stretch options make each card fill the available width in multi-record mode, and
        ' both width and height in single-record mode.
        lvFrame3VirIntBeneficiaires.OptionsMultiRecordMode.StretchCardToViewWidth = True
        lvFrame3VirIntBeneficiaires.OptionsSingleRecordMode.StretchCardToViewHeight = True
        lvFrame3VirIntBeneficiaires.OptionsSingleRecordMode.StretchCardToViewWidth = True
        ' AllowPartialCards lets a card that does not fully fit still be drawn, clipped at the
        ' edge, instead of being left out.
        lvFrame3VirIntBeneficiaires.OptionsView.CardArrangeRule = DevExpress.XtraGrid.Views.Layout.LayoutCardArrangeRule.AllowPartialCards
        lvFrame3VirIntBeneficiaires.OptionsView.ShowHeaderPanel = False
        ' In Column mode the cards are arranged in a single vertical column. Together with the
        ' hidden header panel and disabled filtering, this leaves no view-level chrome above the
        ' cards.
        lvFrame3VirIntBeneficiaires.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.Column
        lvFrame3VirIntBeneficiaires.OptionsCustomization.AllowFilter = False
        ' With SynchronizeClones False, property changes made to this view are not copied to any
        ' clone views the grid creates.
        lvFrame3VirIntBeneficiaires.SynchronizeClones = False
        ' The template card set here is the one filled with fields below. The view copies its
        ' arrangement for each record.
        lvFrame3VirIntBeneficiaires.TemplateCard = lvcFrame3VirIntBeneficiaires
        '
        'colVirIntBeneficiairesFrame3DetailLibelleCompte
        '
        colVirIntBeneficiairesFrame3DetailLibelleCompte.Caption = "Libellé du compte"
        ' The caption says Libellé du compte but the field is DOB_AGENCE. Search by FieldName, not
        ' by caption, when tracing where this value comes from.
        colVirIntBeneficiairesFrame3DetailLibelleCompte.FieldName = "DOB_AGENCE"
        colVirIntBeneficiairesFrame3DetailLibelleCompte.LayoutViewField = lvfFrame3VirIntBeneficiairesDOB_AGENCE
        colVirIntBeneficiairesFrame3DetailLibelleCompte.Name = "colVirIntBeneficiairesFrame3DetailLibelleCompte"
        ' AllowEdit is False on all six columns, and the only custom editor is also ReadOnly. The
        ' cards therefore display values but never accept input.
        colVirIntBeneficiairesFrame3DetailLibelleCompte.OptionsColumn.AllowEdit = False
        ' UnboundType String declares the column as unbound text in the grid's own terms. The same
        ' setting appears on all six columns.
        colVirIntBeneficiairesFrame3DetailLibelleCompte.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'lvfFrame3VirIntBeneficiairesDOB_AGENCE
        '
        lvfFrame3VirIntBeneficiairesDOB_AGENCE.EditorPreferredWidth = 213
        ' In the template card, DOB_AGENCE, IBAN and BQE_NOM are stacked at y 0, 27 and 54, each
        ' 27 pixels tall. The BIC and country-code pair follows at 81.
        lvfFrame3VirIntBeneficiairesDOB_AGENCE.Location = New System.Drawing.Point(0, 0)
        lvfFrame3VirIntBeneficiairesDOB_AGENCE.Name = "lvfFrame3VirIntBeneficiairesDOB_AGENCE"
        lvfFrame3VirIntBeneficiairesDOB_AGENCE.Size = New System.Drawing.Size(315, 27)
        ' DOB_AGENCE, IBAN, BQE_NOM and BQE_BIC share an 86-pixel caption width, so their values
        ' start at the same x. BQE_CODEPAYS uses its own width.
        lvfFrame3VirIntBeneficiairesDOB_AGENCE.TextSize = New System.Drawing.Size(86, 13)
        '
        'colVirIntBeneficiairesFrame3DetailIBAN
        '
        colVirIntBeneficiairesFrame3DetailIBAN.Caption = "IBAN / BBAN"
        ' The caption IBAN / BBAN covers both account formats, but both are read from the single
        ' IBAN field.
        colVirIntBeneficiairesFrame3DetailIBAN.FieldName = "IBAN"
        colVirIntBeneficiairesFrame3DetailIBAN.LayoutViewField = lvfFrame3VirIntBeneficiairesIBAN
        colVirIntBeneficiairesFrame3DetailIBAN.Name = "colVirIntBeneficiairesFrame3DetailIBAN"
        colVirIntBeneficiairesFrame3DetailIBAN.OptionsColumn.AllowEdit = False
        colVirIntBeneficiairesFrame3DetailIBAN.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'lvfFrame3VirIntBeneficiairesIBAN
        '
        lvfFrame3VirIntBeneficiairesIBAN.EditorPreferredWidth = 213
        ' 0 + 27 = 27: the IBAN row starts where the 27-pixel DOB_AGENCE row ends.
        lvfFrame3VirIntBeneficiairesIBAN.Location = New System.Drawing.Point(0, 27)
        lvfFrame3VirIntBeneficiairesIBAN.Name = "lvfFrame3VirIntBeneficiairesIBAN"
        lvfFrame3VirIntBeneficiairesIBAN.Size = New System.Drawing.Size(315, 27)
        lvfFrame3VirIntBeneficiairesIBAN.TextSize = New System.Drawing.Size(86, 13)
        '
        'colVirIntBeneficiairesFrame3DetailGroupesRattaches
        '
        colVirIntBeneficiairesFrame3DetailGroupesRattaches.Caption = " "
        ' REPERE is drawn with the read-only memo editor so its text can span several lines inside
        ' the Groupe(s) rattaché(s) box. The caption is a single space because the surrounding
        ' group's caption already names the content.
        colVirIntBeneficiairesFrame3DetailGroupesRattaches.ColumnEdit = RIIMEVirIntBeneficiairesFrame3DetailGroupesRattaches
        colVirIntBeneficiairesFrame3DetailGroupesRattaches.FieldName = "REPERE"
        colVirIntBeneficiairesFrame3DetailGroupesRattaches.LayoutViewField = lvfFrame3VirIntBeneficiairesREPERE
        colVirIntBeneficiairesFrame3DetailGroupesRattaches.Name = "colVirIntBeneficiairesFrame3DetailGroupesRattaches"
        colVirIntBeneficiairesFrame3DetailGroupesRattaches.OptionsColumn.AllowEdit = False
        colVirIntBeneficiairesFrame3DetailGroupesRattaches.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'lvfFrame3VirIntBeneficiairesREPERE
        '
        lvfFrame3VirIntBeneficiairesREPERE.EditorPreferredWidth = 298
        ' This location is relative to the GROUPES group, not to the card, which is why it is (0,
        ' 0) while the group itself sits at y 110.
        lvfFrame3VirIntBeneficiairesREPERE.Location = New System.Drawing.Point(0, 0)
        lvfFrame3VirIntBeneficiairesREPERE.Name = "lvfFrame3VirIntBeneficiairesREPERE"
        lvfFrame3VirIntBeneficiairesREPERE.Size = New System.Drawing.Size(309, 27)
        ' A zero text size, zero text-to-control distance and hidden text leave the editor the
        ' whole row. Its preferred width of 298 fits within the 309-pixel field.
        lvfFrame3VirIntBeneficiairesREPERE.TextSize = New System.Drawing.Size(0, 0)
        lvfFrame3VirIntBeneficiairesREPERE.TextToControlDistance = 0
        lvfFrame3VirIntBeneficiairesREPERE.TextVisible = False
        '
        'colVirIntBeneficiairesFrame3DetailBanque
        '
        colVirIntBeneficiairesFrame3DetailBanque.Caption = "Banque"
        ' CustomizationCaption repeats Banque. This is the name shown for the column in
        ' customization lists, separate from the caption drawn on the card.
        colVirIntBeneficiairesFrame3DetailBanque.CustomizationCaption = "Banque"
        colVirIntBeneficiairesFrame3DetailBanque.FieldName = "BQE_NOM"
        colVirIntBeneficiairesFrame3DetailBanque.LayoutViewField = lvfFrame3VirIntBeneficiairesBQE_NOM
        colVirIntBeneficiairesFrame3DetailBanque.Name = "colVirIntBeneficiairesFrame3DetailBanque"
        colVirIntBeneficiairesFrame3DetailBanque.OptionsColumn.AllowEdit = False
        colVirIntBeneficiairesFrame3DetailBanque.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'lvfFrame3VirIntBeneficiairesBQE_NOM
        '
        lvfFrame3VirIntBeneficiairesBQE_NOM.EditorPreferredWidth = 213
        ' 27 + 27 = 54: the bank name row follows IBAN directly.
        lvfFrame3VirIntBeneficiairesBQE_NOM.Location = New System.Drawing.Point(0, 54)
        lvfFrame3VirIntBeneficiairesBQE_NOM.Name = "lvfFrame3VirIntBeneficiairesBQE_NOM"
        lvfFrame3VirIntBeneficiairesBQE_NOM.Size = New System.Drawing.Size(315, 27)
        lvfFrame3VirIntBeneficiairesBQE_NOM.TextSize = New System.Drawing.Size(86, 13)
        '
        'colVirIntBeneficiairesFrame3DetailCodePays
        '
        colVirIntBeneficiairesFrame3DetailCodePays.Caption = "Code pays"
        colVirIntBeneficiairesFrame3DetailCodePays.CustomizationCaption = "Code pays"
        ' BQE_CODEPAYS is the bank's country code shown inside each account card. It is distinct
        ' from the beneficiary's code pays label in the left-hand detail group.
        colVirIntBeneficiairesFrame3DetailCodePays.FieldName = "BQE_CODEPAYS"
        colVirIntBeneficiairesFrame3DetailCodePays.LayoutViewField = lvfFrame3VirIntBeneficiairesBQE_CODEPAYS
        colVirIntBeneficiairesFrame3DetailCodePays.Name = "colVirIntBeneficiairesFrame3DetailCodePays"
        colVirIntBeneficiairesFrame3DetailCodePays.OptionsColumn.AllowEdit = False
        colVirIntBeneficiairesFrame3DetailCodePays.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'lvfFrame3VirIntBeneficiairesBQE_CODEPAYS
        '
        lvfFrame3VirIntBeneficiairesBQE_CODEPAYS.EditorPreferredWidth = 29
        ' The country code sits at x 215, right of the 215-pixel BIC field, and is 100 wide: 215 +
        ' 100 = 315, the full card width. Both fields are 29 pixels tall.
        lvfFrame3VirIntBeneficiairesBQE_CODEPAYS.Location = New System.Drawing.Point(215, 81)
        lvfFrame3VirIntBeneficiairesBQE_CODEPAYS.Name = "lvfFrame3VirIntBeneficiairesBQE_CODEPAYS"
        lvfFrame3VirIntBeneficiairesBQE_CODEPAYS.Size = New System.Drawing.Size(100, 29)
        ' CustomizationSize is the mode that makes the 55-pixel TextSize apply instead of the
        ' card's shared 86-pixel caption width. With a 5-pixel gap, that leaves about 29 pixels of
        ' editor, enough for a short code.
        lvfFrame3VirIntBeneficiairesBQE_CODEPAYS.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lvfFrame3VirIntBeneficiairesBQE_CODEPAYS.TextSize = New System.Drawing.Size(55, 13)
        lvfFrame3VirIntBeneficiairesBQE_CODEPAYS.TextToControlDistance = 5
        '
        'colVirIntBeneficiairesFrame3DetailBIC
        '
        colVirIntBeneficiairesFrame3DetailBIC.Caption = "BIC"
        colVirIntBeneficiairesFrame3DetailBIC.CustomizationCaption = "BIC"
        ' The BIC column follows the same pattern: a bound field name, a read-only field, and an
        ' unbound string type.
        colVirIntBeneficiairesFrame3DetailBIC.FieldName = "BQE_BIC"
        colVirIntBeneficiairesFrame3DetailBIC.LayoutViewField = lvfFrame3VirIntBeneficiairesBQE_BIC
        colVirIntBeneficiairesFrame3DetailBIC.Name = "colVirIntBeneficiairesFrame3DetailBIC"
        colVirIntBeneficiairesFrame3DetailBIC.OptionsColumn.AllowEdit = False
        colVirIntBeneficiairesFrame3DetailBIC.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'RIIMEVirIntBeneficiairesFrame3DetailGroupesRattaches
        '
        RIIMEVirIntBeneficiairesFrame3DetailGroupesRattaches.Name = "RIIMEVirIntBeneficiairesFrame3DetailGroupesRattaches"
        ' ReadOnly on the memo item blocks typing even if the grid places the editor in focus.
        RIIMEVirIntBeneficiairesFrame3DetailGroupesRattaches.ReadOnly = True
        '
        'lvfFrame3VirIntBeneficiairesBQE_BIC
        '
        lvfFrame3VirIntBeneficiairesBQE_BIC.EditorPreferredWidth = 113
        ' BIC starts the fourth row at y 81. Being 29 tall, that row ends at 110, exactly where
        ' the groups box begins.
        lvfFrame3VirIntBeneficiairesBQE_BIC.Location = New System.Drawing.Point(0, 81)
        lvfFrame3VirIntBeneficiairesBQE_BIC.Name = "lvfFrame3VirIntBeneficiairesBQE_BIC"
        lvfFrame3VirIntBeneficiairesBQE_BIC.Size = New System.Drawing.Size(215, 29)
        lvfFrame3VirIntBeneficiairesBQE_BIC.TextSize = New System.Drawing.Size(86, 13)
        '
        'lvcFrame3VirIntBeneficiaires
        '
        lvcFrame3VirIntBeneficiaires.CustomizationFormText = "layoutViewTemplateCard"
        lvcFrame3VirIntBeneficiaires.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        ' The card holds six items: five fields plus the GROUPES group. REPERE is not listed
        ' directly because it lives inside that group.
        lvcFrame3VirIntBeneficiaires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lvfFrame3VirIntBeneficiairesDOB_AGENCE, lvfFrame3VirIntBeneficiairesIBAN, lcgFrame3VirIntBeneficiairesGROUPES, lvfFrame3VirIntBeneficiairesBQE_NOM, lvfFrame3VirIntBeneficiairesBQE_CODEPAYS, lvfFrame3VirIntBeneficiairesBQE_BIC})
        ' The runtime name layoutViewTemplateCard differs from the field name. Any lookup by Name
        ' has to use this string.
        lvcFrame3VirIntBeneficiaires.Name = "layoutViewTemplateCard"
        lvcFrame3VirIntBeneficiaires.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lvcFrame3VirIntBeneficiaires.Text = "TemplateCard"
        '
        'lcgFrame3VirIntBeneficiairesGROUPES
        '
        lcgFrame3VirIntBeneficiairesGROUPES.CustomizationFormText = "Group1"
        lcgFrame3VirIntBeneficiairesGROUPES.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lvfFrame3VirIntBeneficiairesREPERE})
        ' The groups box fills the card's width, 315, from y 110 to 161.
        lcgFrame3VirIntBeneficiairesGROUPES.Location = New System.Drawing.Point(0, 110)
        lcgFrame3VirIntBeneficiairesGROUPES.Name = "lcgFrame3VirIntBeneficiairesGROUPES"
        lcgFrame3VirIntBeneficiairesGROUPES.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3VirIntBeneficiairesGROUPES.Size = New System.Drawing.Size(315, 51)
        ' This visible caption labels the REPERE memo, which shows no caption of its own.
        lcgFrame3VirIntBeneficiairesGROUPES.Text = "Groupe(s) rattaché(s)"
        '
        'lblFrame3VirIntBeneficiairesAdresse
        '
        lblFrame3VirIntBeneficiairesAdresse.Location = New System.Drawing.Point(146, 85)
        ' The address label: 48 + 37 = 85.
        lblFrame3VirIntBeneficiairesAdresse.Name = "lblFrame3VirIntBeneficiairesAdresse"
        lblFrame3VirIntBeneficiairesAdresse.Size = New System.Drawing.Size(203, 20)
        lblFrame3VirIntBeneficiairesAdresse.StyleController = lcFrame3VirIntBeneficiaires
        lblFrame3VirIntBeneficiairesAdresse.TabIndex = 6
        '
        'lblFrame3VirIntBeneficiairesCodeBenef
        '
        lblFrame3VirIntBeneficiairesCodeBenef.Location = New System.Drawing.Point(146, 37)
        ' The code bénéficiaire label is first in the column: 0 + 37 = 37.
        lblFrame3VirIntBeneficiairesCodeBenef.Name = "lblFrame3VirIntBeneficiairesCodeBenef"
        lblFrame3VirIntBeneficiairesCodeBenef.Size = New System.Drawing.Size(203, 20)
        lblFrame3VirIntBeneficiairesCodeBenef.StyleController = lcFrame3VirIntBeneficiaires
        lblFrame3VirIntBeneficiairesCodeBenef.TabIndex = 5
        '
        'lblFrame3VirIntBeneficiairesNom
        '
        lblFrame3VirIntBeneficiairesNom.Location = New System.Drawing.Point(146, 61)
        ' The name label: 24 + 37 = 61.
        lblFrame3VirIntBeneficiairesNom.Name = "lblFrame3VirIntBeneficiairesNom"
        lblFrame3VirIntBeneficiairesNom.Size = New System.Drawing.Size(203, 20)
        lblFrame3VirIntBeneficiairesNom.StyleController = lcFrame3VirIntBeneficiaires
        lblFrame3VirIntBeneficiairesNom.TabIndex = 4
        '
        'lcgFrame3VirIntBeneficiaires
        '
        lcgFrame3VirIntBeneficiaires.CustomizationFormText = "lcgFrame3VirIntBeneficiaires"
        ' Hiding the root's borders and caption lets the two halves sit flush against the panel
        ' edges.
        lcgFrame3VirIntBeneficiaires.GroupBordersVisible = False
        ' Horizontally, the left column is 363 wide, with the top spacer, detail group and bottom
        ' spacer stacked in it. The splitter is at x 363 and 5 wide, and the grid item is at x 368
        ' and 674 wide: 363 + 5 + 674 = 1042, the root width.
        lcgFrame3VirIntBeneficiaires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3VirIntBeneficiaires2, lciFrame3VirIntBeneficiairesGrilleComptes, siFrame3VirIntBeneficiaires1, lcgFrame3VirIntBeneficiairesDetailDuBenef, esiFrame3VirIntBeneficiaires1})
        lcgFrame3VirIntBeneficiaires.Location = New System.Drawing.Point(0, 0)
        ' The root group's Name is Root, not its field name; lookups by name must use Root.
        lcgFrame3VirIntBeneficiaires.Name = "Root"
        lcgFrame3VirIntBeneficiaires.Size = New System.Drawing.Size(1042, 272)
        ' Zero spacing keeps the hard-coded coordinates exact, so items touch with no extra gap
        ' between them.
        lcgFrame3VirIntBeneficiaires.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3VirIntBeneficiaires.Text = "Root"
        lcgFrame3VirIntBeneficiaires.TextVisible = False
        '
        'esiFrame3VirIntBeneficiaires2
        '
        esiFrame3VirIntBeneficiaires2.CustomizationFormText = "esiFrame3VirIntBeneficiaires2"
        ' The bottom spacer fills the 7 pixels from 265 to 272 under the detail group. Its 1 by 1
        ' MinSize under Custom constraints lets this gap shrink almost to nothing when the panel
        ' gets shorter.
        esiFrame3VirIntBeneficiaires2.Location = New System.Drawing.Point(0, 265)
        esiFrame3VirIntBeneficiaires2.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirIntBeneficiaires2.Name = "esiFrame3VirIntBeneficiaires2"
        esiFrame3VirIntBeneficiaires2.Size = New System.Drawing.Size(363, 7)
        esiFrame3VirIntBeneficiaires2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntBeneficiaires2.Text = "esiFrame3VirIntBeneficiaires2"
        esiFrame3VirIntBeneficiaires2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirIntBeneficiairesGrilleComptes
        '
        lciFrame3VirIntBeneficiairesGrilleComptes.Control = gcFrame3VirIntBeneficiaires
        lciFrame3VirIntBeneficiairesGrilleComptes.CustomizationFormText = "lciFrame3VirIntBeneficiairesGrilleComptes"
        ' The grid item spans the full root height at x 368. Its text is hidden, so the grid gets
        ' the whole item apart from a 2-pixel margin on each side.
        lciFrame3VirIntBeneficiairesGrilleComptes.Location = New System.Drawing.Point(368, 0)
        lciFrame3VirIntBeneficiairesGrilleComptes.Name = "lciFrame3VirIntBeneficiairesGrilleComptes"
        lciFrame3VirIntBeneficiairesGrilleComptes.Size = New System.Drawing.Size(674, 272)
        lciFrame3VirIntBeneficiairesGrilleComptes.Text = "lciFrame3VirIntBeneficiairesGrilleComptes"
        lciFrame3VirIntBeneficiairesGrilleComptes.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3VirIntBeneficiairesGrilleComptes.TextToControlDistance = 0
        lciFrame3VirIntBeneficiairesGrilleComptes.TextVisible = False
        '
        'siFrame3VirIntBeneficiaires1
        '
        siFrame3VirIntBeneficiaires1.AllowHotTrack = True
        siFrame3VirIntBeneficiaires1.CustomizationFormText = "siFrame3VirIntBeneficiaires1"
        ' The splitter sits between the left column (0 to 363) and the grid (368 onwards).
        ' Dragging it moves that boundary. AllowHotTrack, set just above, highlights it under the
        ' mouse.
        siFrame3VirIntBeneficiaires1.Location = New System.Drawing.Point(363, 0)
        siFrame3VirIntBeneficiaires1.Name = "siFrame3VirIntBeneficiaires1"
        siFrame3VirIntBeneficiaires1.Size = New System.Drawing.Size(5, 272)
        '
        'esiFrame3VirIntBeneficiaires1
        '
        esiFrame3VirIntBeneficiaires1.CustomizationFormText = "esiFrame3VirIntBeneficiaires1"
        esiFrame3VirIntBeneficiaires1.Location = New System.Drawing.Point(0, 0)
        ' With MaxSize and MinSize both 5 pixels high and Custom constraints, the top gap keeps a
        ' fixed height of 5. A zero max width leaves its width free to follow the column.
        esiFrame3VirIntBeneficiaires1.MaxSize = New System.Drawing.Size(0, 5)
        esiFrame3VirIntBeneficiaires1.MinSize = New System.Drawing.Size(5, 5)
        esiFrame3VirIntBeneficiaires1.Name = "esiFrame3VirIntBeneficiaires1"
        esiFrame3VirIntBeneficiaires1.Size = New System.Drawing.Size(363, 5)
        esiFrame3VirIntBeneficiaires1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntBeneficiaires1.Text = "esiFrame3VirIntBeneficiaires1"
        esiFrame3VirIntBeneficiaires1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3VirIntBeneficiairesTelephone
        '
        lciFrame3VirIntBeneficiairesTelephone.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntBeneficiairesTelephone.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntBeneficiairesTelephone.Control = lblFrame3VirIntBeneficiairesTelephone
        lciFrame3VirIntBeneficiairesTelephone.CustomizationFormText = "Téléphone :"
        ' 96 + 24 = 120: the phone row follows CP-ville.
        lciFrame3VirIntBeneficiairesTelephone.Location = New System.Drawing.Point(0, 120)
        lciFrame3VirIntBeneficiairesTelephone.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntBeneficiairesTelephone.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3VirIntBeneficiairesTelephone.Name = "lciFrame3VirIntBeneficiairesTelephone"
        lciFrame3VirIntBeneficiairesTelephone.Size = New System.Drawing.Size(339, 24)
        lciFrame3VirIntBeneficiairesTelephone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntBeneficiairesTelephone.Text = "Téléphone :"
        lciFrame3VirIntBeneficiairesTelephone.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntBeneficiairesCpVille
        '
        lciFrame3VirIntBeneficiairesCpVille.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntBeneficiairesCpVille.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntBeneficiairesCpVille.Control = lblFrame3VirIntBeneficiairesCpVille
        ' The customization name is CP -Ville, but the runtime caption below is a single space.
        ' The bold font set above therefore has nothing visible to style.
        lciFrame3VirIntBeneficiairesCpVille.CustomizationFormText = "CP -Ville :"
        lciFrame3VirIntBeneficiairesCpVille.Location = New System.Drawing.Point(0, 96)
        lciFrame3VirIntBeneficiairesCpVille.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntBeneficiairesCpVille.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3VirIntBeneficiairesCpVille.Name = "lciFrame3VirIntBeneficiairesCpVille"
        lciFrame3VirIntBeneficiairesCpVille.Size = New System.Drawing.Size(339, 24)
        lciFrame3VirIntBeneficiairesCpVille.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A single-space caption keeps the shared 128-pixel caption column, so the value still
        ' lines up with the other labels while the caption area looks blank.
        lciFrame3VirIntBeneficiairesCpVille.Text = " "
        lciFrame3VirIntBeneficiairesCpVille.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntBeneficiairesComplement
        '
        lciFrame3VirIntBeneficiairesComplement.Control = lblFrame3VirIntBeneficiairesComplement
        ' Unlike the neighbouring rows, this item sets no bold caption font. Its caption is also a
        ' single space, so the row reads as a second address line.
        lciFrame3VirIntBeneficiairesComplement.CustomizationFormText = " "
        lciFrame3VirIntBeneficiairesComplement.Location = New System.Drawing.Point(0, 72)
        lciFrame3VirIntBeneficiairesComplement.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntBeneficiairesComplement.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3VirIntBeneficiairesComplement.Name = "lciFrame3VirIntBeneficiairesComplement"
        lciFrame3VirIntBeneficiairesComplement.Size = New System.Drawing.Size(339, 24)
        lciFrame3VirIntBeneficiairesComplement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntBeneficiairesComplement.Text = " "
        lciFrame3VirIntBeneficiairesComplement.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntBeneficiairesAdressee
        '
        lciFrame3VirIntBeneficiairesAdressee.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntBeneficiairesAdressee.AppearanceItemCaption.Options.UseFont = True
        ' The item named Adressee is bound to the label named Adresse; the spelling differs
        ' between the two fields.
        lciFrame3VirIntBeneficiairesAdressee.Control = lblFrame3VirIntBeneficiairesAdresse
        lciFrame3VirIntBeneficiairesAdressee.CustomizationFormText = "Adresse :"
        ' 24 + 24 = 48: the address row follows the name row.
        lciFrame3VirIntBeneficiairesAdressee.Location = New System.Drawing.Point(0, 48)
        lciFrame3VirIntBeneficiairesAdressee.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntBeneficiairesAdressee.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3VirIntBeneficiairesAdressee.Name = "lciFrame3VirIntBeneficiairesAdressee"
        lciFrame3VirIntBeneficiairesAdressee.Size = New System.Drawing.Size(339, 24)
        lciFrame3VirIntBeneficiairesAdressee.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntBeneficiairesAdressee.Text = "Adresse :"
        lciFrame3VirIntBeneficiairesAdressee.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntBeneficiairesNom
        '
        lciFrame3VirIntBeneficiairesNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntBeneficiairesNom.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntBeneficiairesNom.Control = lblFrame3VirIntBeneficiairesNom
        lciFrame3VirIntBeneficiairesNom.CustomizationFormText = "Nom ou raison sociale :"
        ' 0 + 24 = 24: the name row follows code bénéficiaire, although the name label has the
        ' lower tab index.
        lciFrame3VirIntBeneficiairesNom.Location = New System.Drawing.Point(0, 24)
        lciFrame3VirIntBeneficiairesNom.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntBeneficiairesNom.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3VirIntBeneficiairesNom.Name = "lciFrame3VirIntBeneficiairesNom"
        lciFrame3VirIntBeneficiairesNom.Size = New System.Drawing.Size(339, 24)
        lciFrame3VirIntBeneficiairesNom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntBeneficiairesNom.Text = "Nom ou raison sociale :"
        lciFrame3VirIntBeneficiairesNom.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntBeneficiairesCodeBenef
        '
        lciFrame3VirIntBeneficiairesCodeBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntBeneficiairesCodeBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntBeneficiairesCodeBenef.Control = lblFrame3VirIntBeneficiairesCodeBenef
        lciFrame3VirIntBeneficiairesCodeBenef.CustomizationFormText = "Code bénéficiaire : "
        ' Code bénéficiaire is the top row of the detail group, at y 0.
        lciFrame3VirIntBeneficiairesCodeBenef.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirIntBeneficiairesCodeBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntBeneficiairesCodeBenef.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3VirIntBeneficiairesCodeBenef.Name = "lciFrame3VirIntBeneficiairesCodeBenef"
        lciFrame3VirIntBeneficiairesCodeBenef.Size = New System.Drawing.Size(339, 24)
        lciFrame3VirIntBeneficiairesCodeBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The caption ends with a trailing space after the colon. The 128-pixel TextSize still
        ' fixes the caption width, so alignment is unaffected.
        lciFrame3VirIntBeneficiairesCodeBenef.Text = "Code bénéficiaire : "
        lciFrame3VirIntBeneficiairesCodeBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntBeneficiairesIdentifiantNational
        '
        lciFrame3VirIntBeneficiairesIdentifiantNational.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntBeneficiairesIdentifiantNational.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntBeneficiairesIdentifiantNational.Control = lblFrame3VirIntBeneficiairesidentifiantNational
        lciFrame3VirIntBeneficiairesIdentifiantNational.CustomizationFormText = "Identifiant national :"
        ' 168 + 10 = 178: the identifiant national row starts after the e-mail row and the
        ' 10-pixel spacer.
        lciFrame3VirIntBeneficiairesIdentifiantNational.Location = New System.Drawing.Point(0, 178)
        lciFrame3VirIntBeneficiairesIdentifiantNational.MaxSize = New System.Drawing.Size(0, 24)
        ' The minimum width of 210 is below the 339 used by the rows above. Because the rows are
        ' stacked, those wider rows still set the group's minimum width.
        lciFrame3VirIntBeneficiairesIdentifiantNational.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3VirIntBeneficiairesIdentifiantNational.Name = "lciFrame3VirIntBeneficiairesIdentifiantNational"
        lciFrame3VirIntBeneficiairesIdentifiantNational.Size = New System.Drawing.Size(339, 24)
        lciFrame3VirIntBeneficiairesIdentifiantNational.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntBeneficiairesIdentifiantNational.Text = "Identifiant national :"
        lciFrame3VirIntBeneficiairesIdentifiantNational.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirIntBeneficiairesCodePays
        '
        lciFrame3VirIntBeneficiairesCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntBeneficiairesCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntBeneficiairesCodePays.Control = lblFrame3VirIntBeneficiairesCodePays
        lciFrame3VirIntBeneficiairesCodePays.CustomizationFormText = "Code pays :"
        ' 178 + 24 = 202: the country-code row is the last item. It ends at 226 within the
        ' 260-pixel group.
        lciFrame3VirIntBeneficiairesCodePays.Location = New System.Drawing.Point(0, 202)
        lciFrame3VirIntBeneficiairesCodePays.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirIntBeneficiairesCodePays.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3VirIntBeneficiairesCodePays.Name = "lciFrame3VirIntBeneficiairesCodePays"
        lciFrame3VirIntBeneficiairesCodePays.Size = New System.Drawing.Size(339, 24)
        lciFrame3VirIntBeneficiairesCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntBeneficiairesCodePays.Text = "Code pays :"
        lciFrame3VirIntBeneficiairesCodePays.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3VirIntBeneficiaires3
        '
        esiFrame3VirIntBeneficiaires3.CustomizationFormText = "EmptySpaceItem1"
        ' This spacer has a fixed height of 10 and separates the contact rows from the identifier
        ' rows. E-mail ends at 144 + 24 = 168, and identifiant national starts at 178.
        esiFrame3VirIntBeneficiaires3.Location = New System.Drawing.Point(0, 168)
        esiFrame3VirIntBeneficiaires3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirIntBeneficiaires3.MinSize = New System.Drawing.Size(10, 10)
        esiFrame3VirIntBeneficiaires3.Name = "esiFrame3VirIntBeneficiaires3"
        esiFrame3VirIntBeneficiaires3.Size = New System.Drawing.Size(339, 10)
        esiFrame3VirIntBeneficiaires3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirIntBeneficiaires3.Text = "esiFrame3VirIntBeneficiaires3"
        esiFrame3VirIntBeneficiaires3.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcFrame3VirIntBeneficiaires
        '
        pcFrame3VirIntBeneficiaires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The panel draws no border and holds only the layout control. It is docked to fill
        ' kpFrame3_82 just below.
        pcFrame3VirIntBeneficiaires.Controls.Add(lcFrame3VirIntBeneficiaires)
        pcFrame3VirIntBeneficiaires.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3VirIntBeneficiaires.Location = New System.Drawing.Point(0, 0)
        pcFrame3VirIntBeneficiaires.Name = "pcFrame3VirIntBeneficiaires"
        pcFrame3VirIntBeneficiaires.Size = New System.Drawing.Size(1042, 272)
        pcFrame3VirIntBeneficiaires.TabIndex = 14
        '
        'kpFrame3_82
        '
        gfrmMainForm.kpFrame3_82.Controls.Add(pcFrame3VirIntBeneficiaires)

        ' The panel was added to kpFrame3_82 just before this point, while kpFrame3_82 was still
        ' suspended. The EndInit calls follow the BeginInit list in the same order, one per
        ' component, so none is left in the initializing state.
        CType(lcgFrame3VirIntBeneficiairesDetailDuBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntBeneficiairesEMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcFrame3VirIntBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) lifts the suspension without forcing an immediate layout pass. The
        ' pass happens when the enclosing containers resume with True.
        lcFrame3VirIntBeneficiaires.ResumeLayout(False)
        CType(gcFrame3VirIntBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvFrame3VirIntBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3VirIntBeneficiairesDOB_AGENCE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3VirIntBeneficiairesIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3VirIntBeneficiairesREPERE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3VirIntBeneficiairesBQE_NOM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3VirIntBeneficiairesBQE_CODEPAYS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIIMEVirIntBeneficiairesFrame3DetailGroupesRattaches, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3VirIntBeneficiairesBQE_BIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvcFrame3VirIntBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirIntBeneficiairesGROUPES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirIntBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntBeneficiaires2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntBeneficiairesGrilleComptes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3VirIntBeneficiaires1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntBeneficiaires1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntBeneficiairesTelephone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntBeneficiairesCpVille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntBeneficiairesComplement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntBeneficiairesAdressee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntBeneficiairesNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntBeneficiairesCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntBeneficiairesIdentifiantNational, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntBeneficiairesCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirIntBeneficiaires3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3VirIntBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        ' The containers resume from the inside out: the panel first, then kpFrame3_82.
        ' ResumeLayout(True) performs the layout deferred during the whole build.
        pcFrame3VirIntBeneficiaires.ResumeLayout(True)
        ' kpFrame3_82 resumes last, so its final layout pass runs with the panel and its nested
        ' layout control already attached.
        gfrmMainForm.kpFrame3_82.ResumeLayout(True)

    End Sub

End Module
