' Builds the search-criteria panel for bank statements and places it inside the main form's
' selection container. A single routine creates every editor and layout item into module-level
' fields. It wraps all property setup between BeginInit/SuspendLayout and EndInit/ResumeLayout
' calls, and positions the editors through a DevExpress layout tree. The left column holds
' company, bank account, the four RIB parts and a display option. A collapsible group on the right
' offers three radio-style check boxes that choose all statements, one month, or a date range. The
' date editors and their check boxes start disabled and empty, and the "all statements" choice is
' preselected.
Partial Module Recherche

#Region "Panel Recherche REL_RELEVE"
    ''' <summary>
    ''' Creates, configures and attaches the whole panel in one pass, storing each new control in a
    ''' field of the module so other routines of the partial module can reach it by name. The
    ''' routine takes no input and returns nothing. Its only external dependency is
    ''' gfrmMainForm.kpSelection_52, which must already exist, because the finished panel is added
    ''' to its Controls and its layout is suspended and resumed here.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheREL_RELEVE()

        ' Every instance is created before any BeginInit call. The BeginInit/EndInit pairs below
        ' cast these objects, or their Properties objects, to ISupportInitialize, so they must
        ' already exist.
        lcselectionReleveExtraits = New DevExpress.XtraLayout.LayoutControl()
        ceselectionReleveExtraitsDateMax = New DevExpress.XtraEditors.CheckEdit()
        ceselectionReleveExtraitsDateMin = New DevExpress.XtraEditors.CheckEdit()
        ' Both date pickers use the project's ControlUtil.DateEditSuite type rather than a plain
        ' DevExpress DateEdit. Besides the DevExpress Properties configured below, it exposes an
        ' extra Masque property.
        deselectionReleveExtraitsDateMin = New ControlUtil.DateEditSuite()
        deselectionReleveExtraitsDateMax = New ControlUtil.DateEditSuite()
        ceselectionReleveExtraitsDu = New DevExpress.XtraEditors.CheckEdit()
        ' The three drop-down lists are Krypton combo boxes hosted inside a DevExpress
        ' LayoutControl. Unlike the DevExpress editors, they get no StyleController and no
        ' BeginInit/EndInit pair further down.
        cboselectionReleveExtraitsMois = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        lblselectionReleveExtraitsAfficherLesExtraits = New DevExpress.XtraEditors.LabelControl()
        ceselectionReleveExtraitsPourLeMois = New DevExpress.XtraEditors.CheckEdit()
        ceselectionReleveExtraitsTousLesReleves = New DevExpress.XtraEditors.CheckEdit()
        ceselectionReleveExtraitsVisualiser = New DevExpress.XtraEditors.CheckEdit()
        teselectionReleveExtraitsCodeAgence = New DevExpress.XtraEditors.TextEdit()
        teselectionReleveExtraitsCleRib = New DevExpress.XtraEditors.TextEdit()
        teselectionReleveExtraitsNumCompte = New DevExpress.XtraEditors.TextEdit()
        teselectionReleveExtraitsCodeBanque = New DevExpress.XtraEditors.TextEdit()
        cboselectionReleveExtraitsCompteBancaire = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        cboselectionReleveExtraitsSociete = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        ' Two layout groups are built: the borderless root of the layout control and the captioned
        ' "Rechercher vos relevés" group nested inside it. Each LayoutControlItem created next
        ' wraps exactly one editor, and the layout engine positions the editor through that item.
        lcgselectionReleveExtraits = New DevExpress.XtraLayout.LayoutControlGroup()
        lciselectionReleveExtraitsSociete = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionReleveExtraitsCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionReleveExtraitsRib = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionReleveExtraitsNumCompte = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionReleveExtraitsCleRib = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionReleveExtraitsCodeAgence = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionReleveExtraitsVisualiser = New DevExpress.XtraLayout.LayoutControlItem()
        ' Empty space items occupy the regions that no editor fills, so the item rectangles tile
        ' the whole 932 x 158 client area without gaps.
        esiselectionReleveExtraits1 = New DevExpress.XtraLayout.EmptySpaceItem()
        esiselectionReleveExtraits2 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcgselectionReleveExtraitsRechercherVosReleves = New DevExpress.XtraLayout.LayoutControlGroup()
        lciselectionReleveExtraitsTousLesReleves = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionReleveExtraitsPourLeMois = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionReleveExtraitsDu = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionReleveExtraitsDateMin = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionReleveExtraitsDateMax = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionReleveExtraitsMois = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionReleveExtraitsAfficherLesExtraits = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionReleveExtraitsceDateMin = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionReleveExtraitsceDateMax = New DevExpress.XtraLayout.LayoutControlItem()
        lblselectionReleveExtraitsAu = New DevExpress.XtraLayout.SimpleLabelItem()
        esiselectionReleveExtraits3 = New DevExpress.XtraLayout.EmptySpaceItem()
        esiselectionReleveExtraits4 = New DevExpress.XtraLayout.EmptySpaceItem()
        ' The PanelControl is the outer host. It holds the layout control, and it is the only
        ' object added to the main form's selection container.
        pcselectionReleveExtraits = New DevExpress.XtraEditors.PanelControl()
        ' BeginInit tells each component that a batch of property assignments follows, so it can
        ' defer processing that depends on several properties until the matching EndInit. The same
        ' objects are closed in the same order near the end of the routine.
        CType(lcselectionReleveExtraits, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout is suspended so that the many Location and Size assignments below do not trigger
        ' a layout pass each. The matching ResumeLayout runs after all items are configured.
        lcselectionReleveExtraits.SuspendLayout()
        CType(ceselectionReleveExtraitsDateMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionReleveExtraitsDateMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The date editors expose a nested VistaTimeProperties object that is initialised
        ' separately. It is opened before the editor's own Properties here and closed in the same
        ' order at the end.
        CType(deselectionReleveExtraitsDateMin.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(deselectionReleveExtraitsDateMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(deselectionReleveExtraitsDateMax.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(deselectionReleveExtraitsDateMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionReleveExtraitsDu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionReleveExtraitsPourLeMois.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionReleveExtraitsTousLesReleves.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionReleveExtraitsVisualiser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionReleveExtraitsCodeAgence.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionReleveExtraitsCleRib.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionReleveExtraitsNumCompte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionReleveExtraitsCodeBanque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionReleveExtraits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveExtraitsSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveExtraitsCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveExtraitsRib, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveExtraitsNumCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveExtraitsCleRib, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveExtraitsCodeAgence, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveExtraitsVisualiser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionReleveExtraits1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionReleveExtraits2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionReleveExtraitsRechercherVosReleves, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveExtraitsTousLesReleves, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveExtraitsPourLeMois, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveExtraitsDu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveExtraitsDateMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveExtraitsDateMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveExtraitsMois, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveExtraitsAfficherLesExtraits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveExtraitsceDateMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveExtraitsceDateMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lblselectionReleveExtraitsAu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionReleveExtraits3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionReleveExtraits4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionReleveExtraits, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host panel and the target container are suspended as well. Adding the layout control
        ' to the panel, and the panel to kpSelection_52, therefore does not cause intermediate
        ' layouts.
        pcselectionReleveExtraits.SuspendLayout()
        gfrmMainForm.kpSelection_52.SuspendLayout()
        '
        'lcselectionReleveExtraits
        '
        lcselectionReleveExtraits.AllowCustomizationMenu = False
        ' All sixteen editors must be children of the layout control before the layout items below
        ' refer to them through their Control property. Labels and empty spaces are layout items
        ' only and are not added here.
        lcselectionReleveExtraits.Controls.Add(ceselectionReleveExtraitsDateMax)
        lcselectionReleveExtraits.Controls.Add(ceselectionReleveExtraitsDateMin)
        lcselectionReleveExtraits.Controls.Add(deselectionReleveExtraitsDateMin)
        lcselectionReleveExtraits.Controls.Add(deselectionReleveExtraitsDateMax)
        lcselectionReleveExtraits.Controls.Add(ceselectionReleveExtraitsDu)
        lcselectionReleveExtraits.Controls.Add(cboselectionReleveExtraitsMois)
        lcselectionReleveExtraits.Controls.Add(lblselectionReleveExtraitsAfficherLesExtraits)
        lcselectionReleveExtraits.Controls.Add(ceselectionReleveExtraitsPourLeMois)
        lcselectionReleveExtraits.Controls.Add(ceselectionReleveExtraitsTousLesReleves)
        lcselectionReleveExtraits.Controls.Add(ceselectionReleveExtraitsVisualiser)
        lcselectionReleveExtraits.Controls.Add(teselectionReleveExtraitsCodeAgence)
        lcselectionReleveExtraits.Controls.Add(teselectionReleveExtraitsCleRib)
        lcselectionReleveExtraits.Controls.Add(teselectionReleveExtraitsNumCompte)
        lcselectionReleveExtraits.Controls.Add(teselectionReleveExtraitsCodeBanque)
        lcselectionReleveExtraits.Controls.Add(cboselectionReleveExtraitsCompteBancaire)
        lcselectionReleveExtraits.Controls.Add(cboselectionReleveExtraitsSociete)
        ' The layout control fills its host panel. The Size of 932 x 158 is the starting size and
        ' matches the root group's size, so the item coordinates below add up exactly until
        ' docking resizes the control.
        lcselectionReleveExtraits.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionReleveExtraits.Location = New System.Drawing.Point(0, 0)
        lcselectionReleveExtraits.Name = "lcselectionReleveExtraits"
        lcselectionReleveExtraits.Root = lcgselectionReleveExtraits
        lcselectionReleveExtraits.Size = New System.Drawing.Size(932, 158)
        lcselectionReleveExtraits.TabIndex = 30
        lcselectionReleveExtraits.Text = "LayoutControl4"
        ' Automatic tab ordering is turned off, so the TabIndex values assigned to each editor
        ' decide the keyboard order instead of their visual position in the layout.
        lcselectionReleveExtraits.OptionsFocus.EnableAutoTabOrder = False
        '
        'ceselectionReleveExtraitsDateMax
        '
        ceselectionReleveExtraitsDateMax.Enabled = False
        ceselectionReleveExtraitsDateMax.Location = New System.Drawing.Point(573, 113)
        ceselectionReleveExtraitsDateMax.Name = "ceselectionReleveExtraitsDateMax"
        ceselectionReleveExtraitsDateMax.Properties.Caption = ""
        ceselectionReleveExtraitsDateMax.Size = New System.Drawing.Size(17, 19)
        ceselectionReleveExtraitsDateMax.StyleController = lcselectionReleveExtraits
        ceselectionReleveExtraitsDateMax.TabIndex = 10
        '
        'ceselectionReleveExtraitsDateMin
        '
        ceselectionReleveExtraitsDateMin.Enabled = False
        ceselectionReleveExtraitsDateMin.Location = New System.Drawing.Point(470, 113)
        ceselectionReleveExtraitsDateMin.Name = "ceselectionReleveExtraitsDateMin"
        ceselectionReleveExtraitsDateMin.Properties.Caption = ""
        ceselectionReleveExtraitsDateMin.Size = New System.Drawing.Size(18, 19)
        ceselectionReleveExtraitsDateMin.StyleController = lcselectionReleveExtraits
        ceselectionReleveExtraitsDateMin.TabIndex = 8
        '
        'deselectionReleveExtraitsDateMin
        '
        deselectionReleveExtraitsDateMin.EditValue = Nothing
        deselectionReleveExtraitsDateMin.Enabled = False
        deselectionReleveExtraitsDateMin.Location = New System.Drawing.Point(490, 113)
        ' Masque is given the same day/month/four-digit-year pattern that the DevExpress format
        ' and mask settings below use, keeping both layers consistent.
        deselectionReleveExtraitsDateMin.Masque = "dd/MM/yyyy"
        deselectionReleveExtraitsDateMin.Name = "deselectionReleveExtraitsDateMin"
        ' The Combo-style button on the editor opens the date drop-down. Without it, the date
        ' could only be typed through the mask.
        deselectionReleveExtraitsDateMin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Display and edit formats both use the two-digit-day, two-digit-month, four-digit-year
        ' order, so the text looks the same whether or not the editor has focus.
        deselectionReleveExtraitsDateMin.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        deselectionReleveExtraitsDateMin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        deselectionReleveExtraitsDateMin.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        deselectionReleveExtraitsDateMin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        deselectionReleveExtraitsDateMin.Properties.Mask.EditMask = "dd/MM/yyyy"
        ' With the DateTimeAdvancingCaret mask type, the caret moves to the next date part once
        ' the current part is complete. Typing eight digits in a row therefore fills day, month
        ' and year. UseMaskAsDisplayFormat keeps the masked text visible after focus leaves.
        deselectionReleveExtraitsDateMin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        deselectionReleveExtraitsDateMin.Properties.Mask.UseMaskAsDisplayFormat = True
        ' The Vista-style drop-down is turned on. Its time section takes the default button added
        ' through VistaTimeProperties on the next line.
        deselectionReleveExtraitsDateMin.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        deselectionReleveExtraitsDateMin.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        deselectionReleveExtraitsDateMin.Size = New System.Drawing.Size(81, 20)
        deselectionReleveExtraitsDateMin.StyleController = lcselectionReleveExtraits
        deselectionReleveExtraitsDateMin.TabIndex = 9
        '
        'deselectionReleveExtraitsDateMax
        '
        deselectionReleveExtraitsDateMax.EditValue = Nothing
        deselectionReleveExtraitsDateMax.Enabled = False
        deselectionReleveExtraitsDateMax.Location = New System.Drawing.Point(615, 113)
        deselectionReleveExtraitsDateMax.Masque = "dd/MM/yyyy"
        deselectionReleveExtraitsDateMax.Name = "deselectionReleveExtraitsDateMax"
        deselectionReleveExtraitsDateMax.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        deselectionReleveExtraitsDateMax.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        deselectionReleveExtraitsDateMax.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        deselectionReleveExtraitsDateMax.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        deselectionReleveExtraitsDateMax.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        deselectionReleveExtraitsDateMax.Properties.Mask.EditMask = "dd/MM/yyyy"
        deselectionReleveExtraitsDateMax.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        deselectionReleveExtraitsDateMax.Properties.Mask.UseMaskAsDisplayFormat = True
        deselectionReleveExtraitsDateMax.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        deselectionReleveExtraitsDateMax.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        deselectionReleveExtraitsDateMax.Size = New System.Drawing.Size(81, 20)
        deselectionReleveExtraitsDateMax.StyleController = lcselectionReleveExtraits
        deselectionReleveExtraitsDateMax.TabIndex = 11
        '
        'ceselectionReleveExtraitsDu
        '
        ceselectionReleveExtraitsDu.Location = New System.Drawing.Point(378, 113)
        ceselectionReleveExtraitsDu.Name = "ceselectionReleveExtraitsDu"
        ceselectionReleveExtraitsDu.Properties.Caption = "Du"
        ceselectionReleveExtraitsDu.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        ' CheckEdits that share a RadioGroupIndex act as a radio group, so checking one of the
        ' three period options unchecks the other two.
        ceselectionReleveExtraitsDu.Properties.RadioGroupIndex = 1
        ceselectionReleveExtraitsDu.Size = New System.Drawing.Size(90, 19)
        ceselectionReleveExtraitsDu.StyleController = lcselectionReleveExtraits
        ceselectionReleveExtraitsDu.TabIndex = 7
        ' TabStop is off, so tabbing skips this option even though it has a TabIndex. The "Pour le
        ' mois" option is set up the same way.
        ceselectionReleveExtraitsDu.TabStop = False
        '
        'cboselectionReleveExtraitsMois
        '
        cboselectionReleveExtraitsMois.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionReleveExtraitsMois.DropDownWidth = 100
        cboselectionReleveExtraitsMois.FormattingEnabled = False
        cboselectionReleveExtraitsMois.Location = New System.Drawing.Point(575, 82)
        cboselectionReleveExtraitsMois.Name = "cboselectionReleveExtraitsMois"
        cboselectionReleveExtraitsMois.Size = New System.Drawing.Size(121, 25)
        cboselectionReleveExtraitsMois.TabIndex = 6
        '
        'lblselectionReleveExtraitsAfficherLesExtraits
        '
        lblselectionReleveExtraitsAfficherLesExtraits.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        lblselectionReleveExtraitsAfficherLesExtraits.LineVisible = True
        lblselectionReleveExtraitsAfficherLesExtraits.Location = New System.Drawing.Point(378, 55)
        lblselectionReleveExtraitsAfficherLesExtraits.Name = "lblselectionReleveExtraitsAfficherLesExtraits"
        lblselectionReleveExtraitsAfficherLesExtraits.Size = New System.Drawing.Size(318, 20)
        lblselectionReleveExtraitsAfficherLesExtraits.StyleController = lcselectionReleveExtraits
        lblselectionReleveExtraitsAfficherLesExtraits.TabIndex = 17
        lblselectionReleveExtraitsAfficherLesExtraits.Text = "Afficher les extraits contenant les écritures :"
        '
        'ceselectionReleveExtraitsPourLeMois
        '
        ceselectionReleveExtraitsPourLeMois.Location = New System.Drawing.Point(378, 82)
        ceselectionReleveExtraitsPourLeMois.Name = "ceselectionReleveExtraitsPourLeMois"
        ceselectionReleveExtraitsPourLeMois.Properties.Caption = "Pour le mois"
        ceselectionReleveExtraitsPourLeMois.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        ceselectionReleveExtraitsPourLeMois.Properties.RadioGroupIndex = 1
        ceselectionReleveExtraitsPourLeMois.Size = New System.Drawing.Size(193, 19)
        ceselectionReleveExtraitsPourLeMois.StyleController = lcselectionReleveExtraits
        ceselectionReleveExtraitsPourLeMois.TabIndex = 5
        ceselectionReleveExtraitsPourLeMois.TabStop = False
        '
        'ceselectionReleveExtraitsTousLesReleves
        '
        ceselectionReleveExtraitsTousLesReleves.EditValue = True
        ceselectionReleveExtraitsTousLesReleves.Location = New System.Drawing.Point(378, 29)
        ceselectionReleveExtraitsTousLesReleves.Name = "ceselectionReleveExtraitsTousLesReleves"
        ceselectionReleveExtraitsTousLesReleves.Properties.Caption = "Tous les relevés"
        ceselectionReleveExtraitsTousLesReleves.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        ceselectionReleveExtraitsTousLesReleves.Properties.RadioGroupIndex = 1
        ceselectionReleveExtraitsTousLesReleves.Size = New System.Drawing.Size(318, 19)
        ceselectionReleveExtraitsTousLesReleves.StyleController = lcselectionReleveExtraits
        ceselectionReleveExtraitsTousLesReleves.TabIndex = 4
        '
        'ceselectionReleveExtraitsVisualiser
        '
        ceselectionReleveExtraitsVisualiser.Location = New System.Drawing.Point(2, 98)
        ceselectionReleveExtraitsVisualiser.Name = "ceselectionReleveExtraitsVisualiser"
        ceselectionReleveExtraitsVisualiser.Properties.Caption = "Visualiser les libellés complémentaires"
        ceselectionReleveExtraitsVisualiser.Size = New System.Drawing.Size(348, 19)
        ceselectionReleveExtraitsVisualiser.StyleController = lcselectionReleveExtraits
        ceselectionReleveExtraitsVisualiser.TabIndex = 3
        '
        'teselectionReleveExtraitsCodeAgence
        '
        teselectionReleveExtraitsCodeAgence.EditValue = ""
        teselectionReleveExtraitsCodeAgence.Location = New System.Drawing.Point(170, 67)
        teselectionReleveExtraitsCodeAgence.Name = "teselectionReleveExtraitsCodeAgence"
        teselectionReleveExtraitsCodeAgence.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionReleveExtraitsCodeAgence.Properties.ReadOnly = True
        teselectionReleveExtraitsCodeAgence.Size = New System.Drawing.Size(37, 20)
        teselectionReleveExtraitsCodeAgence.StyleController = lcselectionReleveExtraits
        teselectionReleveExtraitsCodeAgence.TabIndex = 9
        '
        'teselectionReleveExtraitsCleRib
        '
        teselectionReleveExtraitsCleRib.EditValue = ""
        teselectionReleveExtraitsCleRib.Location = New System.Drawing.Point(330, 67)
        teselectionReleveExtraitsCleRib.Name = "teselectionReleveExtraitsCleRib"
        teselectionReleveExtraitsCleRib.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionReleveExtraitsCleRib.Properties.ReadOnly = True
        teselectionReleveExtraitsCleRib.Size = New System.Drawing.Size(20, 20)
        teselectionReleveExtraitsCleRib.StyleController = lcselectionReleveExtraits
        teselectionReleveExtraitsCleRib.TabIndex = 8
        '
        'teselectionReleveExtraitsNumCompte
        '
        teselectionReleveExtraitsNumCompte.EditValue = ""
        teselectionReleveExtraitsNumCompte.Location = New System.Drawing.Point(211, 67)
        teselectionReleveExtraitsNumCompte.Name = "teselectionReleveExtraitsNumCompte"
        teselectionReleveExtraitsNumCompte.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionReleveExtraitsNumCompte.Properties.Mask.EditMask = "\p{Lu}+"
        teselectionReleveExtraitsNumCompte.Properties.ReadOnly = True
        teselectionReleveExtraitsNumCompte.Size = New System.Drawing.Size(115, 20)
        teselectionReleveExtraitsNumCompte.StyleController = lcselectionReleveExtraits
        teselectionReleveExtraitsNumCompte.TabIndex = 7
        '
        'teselectionReleveExtraitsCodeBanque
        '
        teselectionReleveExtraitsCodeBanque.EditValue = ""
        teselectionReleveExtraitsCodeBanque.Location = New System.Drawing.Point(128, 67)
        teselectionReleveExtraitsCodeBanque.Name = "teselectionReleveExtraitsCodeBanque"
        teselectionReleveExtraitsCodeBanque.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionReleveExtraitsCodeBanque.Properties.ReadOnly = True
        teselectionReleveExtraitsCodeBanque.Size = New System.Drawing.Size(38, 20)
        teselectionReleveExtraitsCodeBanque.StyleController = lcselectionReleveExtraits
        teselectionReleveExtraitsCodeBanque.TabIndex = 6
        '
        'cboselectionReleveExtraitsCompteBancaire
        '
        cboselectionReleveExtraitsCompteBancaire.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionReleveExtraitsCompteBancaire.DropDownWidth = 464
        cboselectionReleveExtraitsCompteBancaire.FormattingEnabled = False
        cboselectionReleveExtraitsCompteBancaire.Location = New System.Drawing.Point(128, 36)
        cboselectionReleveExtraitsCompteBancaire.MinimumSize = New System.Drawing.Size(100, 0)
        cboselectionReleveExtraitsCompteBancaire.Name = "cboselectionReleveExtraitsCompteBancaire"
        cboselectionReleveExtraitsCompteBancaire.Size = New System.Drawing.Size(222, 25)
        cboselectionReleveExtraitsCompteBancaire.TabIndex = 2
        '
        'cboselectionReleveExtraitsSociete
        '
        cboselectionReleveExtraitsSociete.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionReleveExtraitsSociete.DropDownWidth = 464
        cboselectionReleveExtraitsSociete.FormattingEnabled = False
        cboselectionReleveExtraitsSociete.Location = New System.Drawing.Point(128, 5)
        cboselectionReleveExtraitsSociete.MinimumSize = New System.Drawing.Size(100, 0)
        cboselectionReleveExtraitsSociete.Name = "cboselectionReleveExtraitsSociete"
        cboselectionReleveExtraitsSociete.Size = New System.Drawing.Size(222, 25)
        cboselectionReleveExtraitsSociete.TabIndex = 1
        '
        'lcgselectionReleveExtraits
        '
        lcgselectionReleveExtraits.CustomizationFormText = "LayoutControlGroup47"
        lcgselectionReleveExtraits.GroupBordersVisible = False
        ' The twelve root items tile the area. In the left column, heights 31 + 31 + 31 + 29 + 36
        ' sum to 158. Across the width, 352 + 12 + 346 + 222 sum to 932, where 346 is the search
        ' group and 222 is the right-hand filler.
        lcgselectionReleveExtraits.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionReleveExtraitsSociete, lciselectionReleveExtraitsCompteBancaire, lciselectionReleveExtraitsRib, lciselectionReleveExtraitsNumCompte, lciselectionReleveExtraitsCleRib, lciselectionReleveExtraitsCodeAgence, lciselectionReleveExtraitsVisualiser, esiselectionReleveExtraits1, esiselectionReleveExtraits2, lcgselectionReleveExtraitsRechercherVosReleves, esiselectionReleveExtraits3, esiselectionReleveExtraits4})
        lcgselectionReleveExtraits.Location = New System.Drawing.Point(0, 0)
        lcgselectionReleveExtraits.Name = "Root"
        lcgselectionReleveExtraits.Size = New System.Drawing.Size(932, 158)
        ' Zero spacing removes the extra gap between child items, so the item sizes given below
        ' are the exact cell sizes.
        lcgselectionReleveExtraits.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionReleveExtraits.Text = "Root"
        lcgselectionReleveExtraits.TextVisible = False
        '
        'lciselectionReleveExtraitsSociete
        '
        lciselectionReleveExtraitsSociete.Control = cboselectionReleveExtraitsSociete
        lciselectionReleveExtraitsSociete.CustomizationFormText = "LayoutControlItem22"
        lciselectionReleveExtraitsSociete.Location = New System.Drawing.Point(0, 0)
        lciselectionReleveExtraitsSociete.MaxSize = New System.Drawing.Size(0, 31)
        lciselectionReleveExtraitsSociete.MinSize = New System.Drawing.Size(218, 31)
        lciselectionReleveExtraitsSociete.Name = "lciselectionReleveExtraitsSociete"
        lciselectionReleveExtraitsSociete.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionReleveExtraitsSociete.Size = New System.Drawing.Size(352, 31)
        ' Custom size constraints make the layout engine honour the MinSize and MaxSize set on
        ' this item. Without them, those limits would not apply.
        lciselectionReleveExtraitsSociete.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveExtraitsSociete.Text = "Société :"
        ' The company, bank-account and RIB items all use a text width of 119. This aligns their
        ' controls on one vertical edge, and each of their controls starts at x 128.
        lciselectionReleveExtraitsSociete.TextSize = New System.Drawing.Size(119, 13)
        '
        'lciselectionReleveExtraitsCompteBancaire
        '
        lciselectionReleveExtraitsCompteBancaire.Control = cboselectionReleveExtraitsCompteBancaire
        lciselectionReleveExtraitsCompteBancaire.CustomizationFormText = "LayoutControlItem23"
        lciselectionReleveExtraitsCompteBancaire.Location = New System.Drawing.Point(0, 31)
        lciselectionReleveExtraitsCompteBancaire.MaxSize = New System.Drawing.Size(0, 31)
        lciselectionReleveExtraitsCompteBancaire.MinSize = New System.Drawing.Size(218, 31)
        lciselectionReleveExtraitsCompteBancaire.Name = "lciselectionReleveExtraitsCompteBancaire"
        lciselectionReleveExtraitsCompteBancaire.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionReleveExtraitsCompteBancaire.Size = New System.Drawing.Size(352, 31)
        lciselectionReleveExtraitsCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveExtraitsCompteBancaire.Text = "Compte bancaire (EUR) :"
        lciselectionReleveExtraitsCompteBancaire.TextSize = New System.Drawing.Size(119, 13)
        '
        'lciselectionReleveExtraitsRib
        '
        lciselectionReleveExtraitsRib.Control = teselectionReleveExtraitsCodeBanque
        lciselectionReleveExtraitsRib.CustomizationFormText = "LayoutControlItem27"
        lciselectionReleveExtraitsRib.Location = New System.Drawing.Point(0, 62)
        lciselectionReleveExtraitsRib.MaxSize = New System.Drawing.Size(168, 31)
        lciselectionReleveExtraitsRib.MinSize = New System.Drawing.Size(168, 31)
        lciselectionReleveExtraitsRib.Name = "lciselectionReleveExtraitsRib"
        lciselectionReleveExtraitsRib.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionReleveExtraitsRib.Size = New System.Drawing.Size(168, 31)
        lciselectionReleveExtraitsRib.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveExtraitsRib.Text = "RIB :"
        lciselectionReleveExtraitsRib.TextSize = New System.Drawing.Size(119, 13)
        '
        'lciselectionReleveExtraitsNumCompte
        '
        lciselectionReleveExtraitsNumCompte.Control = teselectionReleveExtraitsNumCompte
        lciselectionReleveExtraitsNumCompte.CustomizationFormText = "lciselectionReleveExtraitsNumCompte"
        lciselectionReleveExtraitsNumCompte.Location = New System.Drawing.Point(209, 62)
        lciselectionReleveExtraitsNumCompte.MaxSize = New System.Drawing.Size(119, 0)
        lciselectionReleveExtraitsNumCompte.MinSize = New System.Drawing.Size(119, 31)
        lciselectionReleveExtraitsNumCompte.Name = "lciselectionReleveExtraitsNumCompte"
        lciselectionReleveExtraitsNumCompte.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionReleveExtraitsNumCompte.Size = New System.Drawing.Size(119, 31)
        lciselectionReleveExtraitsNumCompte.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveExtraitsNumCompte.Text = "lciselectionReleveExtraitsNumCompte"
        lciselectionReleveExtraitsNumCompte.TextSize = New System.Drawing.Size(0, 0)
        lciselectionReleveExtraitsNumCompte.TextToControlDistance = 0
        lciselectionReleveExtraitsNumCompte.TextVisible = False
        '
        'lciselectionReleveExtraitsCleRib
        '
        lciselectionReleveExtraitsCleRib.Control = teselectionReleveExtraitsCleRib
        lciselectionReleveExtraitsCleRib.CustomizationFormText = "lciselectionReleveExtraitsCleRib"
        lciselectionReleveExtraitsCleRib.Location = New System.Drawing.Point(328, 62)
        lciselectionReleveExtraitsCleRib.MaxSize = New System.Drawing.Size(24, 0)
        lciselectionReleveExtraitsCleRib.MinSize = New System.Drawing.Size(24, 31)
        lciselectionReleveExtraitsCleRib.Name = "lciselectionReleveExtraitsCleRib"
        lciselectionReleveExtraitsCleRib.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionReleveExtraitsCleRib.Size = New System.Drawing.Size(24, 31)
        lciselectionReleveExtraitsCleRib.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveExtraitsCleRib.Text = "lciselectionReleveExtraitsCleRib"
        lciselectionReleveExtraitsCleRib.TextSize = New System.Drawing.Size(0, 0)
        lciselectionReleveExtraitsCleRib.TextToControlDistance = 0
        lciselectionReleveExtraitsCleRib.TextVisible = False
        '
        'lciselectionReleveExtraitsCodeAgence
        '
        lciselectionReleveExtraitsCodeAgence.Control = teselectionReleveExtraitsCodeAgence
        lciselectionReleveExtraitsCodeAgence.CustomizationFormText = "lciselectionReleveExtraitsCodeAgence"
        lciselectionReleveExtraitsCodeAgence.Location = New System.Drawing.Point(168, 62)
        lciselectionReleveExtraitsCodeAgence.MaxSize = New System.Drawing.Size(41, 0)
        lciselectionReleveExtraitsCodeAgence.MinSize = New System.Drawing.Size(41, 31)
        lciselectionReleveExtraitsCodeAgence.Name = "lciselectionReleveExtraitsCodeAgence"
        lciselectionReleveExtraitsCodeAgence.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionReleveExtraitsCodeAgence.Size = New System.Drawing.Size(41, 31)
        lciselectionReleveExtraitsCodeAgence.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveExtraitsCodeAgence.Text = "lciselectionReleveExtraitsCodeAgence"
        lciselectionReleveExtraitsCodeAgence.TextSize = New System.Drawing.Size(0, 0)
        lciselectionReleveExtraitsCodeAgence.TextToControlDistance = 0
        lciselectionReleveExtraitsCodeAgence.TextVisible = False
        '
        'lciselectionReleveExtraitsVisualiser
        '
        lciselectionReleveExtraitsVisualiser.Control = ceselectionReleveExtraitsVisualiser
        lciselectionReleveExtraitsVisualiser.CustomizationFormText = "lciselectionReleveExtraitsVisualiser"
        lciselectionReleveExtraitsVisualiser.Location = New System.Drawing.Point(0, 93)
        lciselectionReleveExtraitsVisualiser.MaxSize = New System.Drawing.Size(0, 29)
        lciselectionReleveExtraitsVisualiser.MinSize = New System.Drawing.Size(61, 29)
        lciselectionReleveExtraitsVisualiser.Name = "lciselectionReleveExtraitsVisualiser"
        lciselectionReleveExtraitsVisualiser.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionReleveExtraitsVisualiser.Size = New System.Drawing.Size(352, 29)
        lciselectionReleveExtraitsVisualiser.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveExtraitsVisualiser.Text = "lciselectionReleveExtraitsVisualiser"
        lciselectionReleveExtraitsVisualiser.TextSize = New System.Drawing.Size(0, 0)
        lciselectionReleveExtraitsVisualiser.TextToControlDistance = 0
        lciselectionReleveExtraitsVisualiser.TextVisible = False
        '
        'esiselectionReleveExtraits1
        '
        esiselectionReleveExtraits1.CustomizationFormText = "esiselectionReleveExtraits1"
        esiselectionReleveExtraits1.Location = New System.Drawing.Point(0, 122)
        esiselectionReleveExtraits1.MinSize = New System.Drawing.Size(1, 1)
        esiselectionReleveExtraits1.Name = "esiselectionReleveExtraits1"
        esiselectionReleveExtraits1.Size = New System.Drawing.Size(352, 36)
        esiselectionReleveExtraits1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionReleveExtraits1.Text = "esiselectionReleveExtraits1"
        esiselectionReleveExtraits1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionReleveExtraits2
        '
        esiselectionReleveExtraits2.CustomizationFormText = "esiselectionReleveExtraits2"
        esiselectionReleveExtraits2.Location = New System.Drawing.Point(352, 0)
        esiselectionReleveExtraits2.MaxSize = New System.Drawing.Size(12, 0)
        esiselectionReleveExtraits2.MinSize = New System.Drawing.Size(12, 1)
        esiselectionReleveExtraits2.Name = "esiselectionReleveExtraits2"
        esiselectionReleveExtraits2.Size = New System.Drawing.Size(12, 158)
        esiselectionReleveExtraits2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionReleveExtraits2.Text = "esiselectionReleveExtraits2"
        esiselectionReleveExtraits2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgselectionReleveExtraitsRechercherVosReleves
        '
        lcgselectionReleveExtraitsRechercherVosReleves.CustomizationFormText = "Rechercher vos relevés"
        lcgselectionReleveExtraitsRechercherVosReleves.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lcgselectionReleveExtraitsRechercherVosReleves.ExpandButtonVisible = True
        ' Inside the group, the rows stack as 29 + 24 + 31 + 31 = 115 high, on a client width of
        ' 322. The rest of the group's 143 height goes to its caption, borders and the 1-pixel top
        ' and bottom padding.
        lcgselectionReleveExtraitsRechercherVosReleves.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionReleveExtraitsTousLesReleves, lciselectionReleveExtraitsPourLeMois, lciselectionReleveExtraitsDu, lciselectionReleveExtraitsDateMin, lciselectionReleveExtraitsDateMax, lciselectionReleveExtraitsMois, lciselectionReleveExtraitsAfficherLesExtraits, lciselectionReleveExtraitsceDateMin, lciselectionReleveExtraitsceDateMax, lblselectionReleveExtraitsAu})
        lcgselectionReleveExtraitsRechercherVosReleves.Location = New System.Drawing.Point(364, 0)
        lcgselectionReleveExtraitsRechercherVosReleves.Name = "lcgselectionReleveExtraitsRechercherVosReleves"
        ' Horizontal padding of 9 on each side turns the group's 346-pixel width into the
        ' 322-pixel width that its inner rows fill exactly, reading 346 minus 18 minus the group
        ' frame.
        lcgselectionReleveExtraitsRechercherVosReleves.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgselectionReleveExtraitsRechercherVosReleves.Size = New System.Drawing.Size(346, 143)
        lcgselectionReleveExtraitsRechercherVosReleves.Text = "Rechercher vos relevés"
        '
        'lciselectionReleveExtraitsTousLesReleves
        '
        lciselectionReleveExtraitsTousLesReleves.Control = ceselectionReleveExtraitsTousLesReleves
        lciselectionReleveExtraitsTousLesReleves.CustomizationFormText = "lciselectionReleveExtraitsTousLesReleves"
        lciselectionReleveExtraitsTousLesReleves.Location = New System.Drawing.Point(0, 0)
        lciselectionReleveExtraitsTousLesReleves.MaxSize = New System.Drawing.Size(0, 29)
        lciselectionReleveExtraitsTousLesReleves.MinSize = New System.Drawing.Size(61, 29)
        lciselectionReleveExtraitsTousLesReleves.Name = "lciselectionReleveExtraitsTousLesReleves"
        lciselectionReleveExtraitsTousLesReleves.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionReleveExtraitsTousLesReleves.Size = New System.Drawing.Size(322, 29)
        lciselectionReleveExtraitsTousLesReleves.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveExtraitsTousLesReleves.Text = "lciselectionReleveExtraitsTousLesReleves"
        lciselectionReleveExtraitsTousLesReleves.TextSize = New System.Drawing.Size(0, 0)
        lciselectionReleveExtraitsTousLesReleves.TextToControlDistance = 0
        lciselectionReleveExtraitsTousLesReleves.TextVisible = False
        '
        'lciselectionReleveExtraitsPourLeMois
        '
        lciselectionReleveExtraitsPourLeMois.Control = ceselectionReleveExtraitsPourLeMois
        lciselectionReleveExtraitsPourLeMois.CustomizationFormText = "lciselectionReleveExtraitsPourLeMois"
        lciselectionReleveExtraitsPourLeMois.Location = New System.Drawing.Point(0, 53)
        lciselectionReleveExtraitsPourLeMois.MaxSize = New System.Drawing.Size(0, 31)
        lciselectionReleveExtraitsPourLeMois.MinSize = New System.Drawing.Size(61, 31)
        lciselectionReleveExtraitsPourLeMois.Name = "lciselectionReleveExtraitsPourLeMois"
        lciselectionReleveExtraitsPourLeMois.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionReleveExtraitsPourLeMois.Size = New System.Drawing.Size(197, 31)
        lciselectionReleveExtraitsPourLeMois.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveExtraitsPourLeMois.Text = "lciselectionReleveExtraitsPourLeMois"
        lciselectionReleveExtraitsPourLeMois.TextSize = New System.Drawing.Size(0, 0)
        lciselectionReleveExtraitsPourLeMois.TextToControlDistance = 0
        lciselectionReleveExtraitsPourLeMois.TextVisible = False
        '
        'lciselectionReleveExtraitsDu
        '
        lciselectionReleveExtraitsDu.Control = ceselectionReleveExtraitsDu
        lciselectionReleveExtraitsDu.CustomizationFormText = "lciselectionReleveExtraitsDu"
        lciselectionReleveExtraitsDu.Location = New System.Drawing.Point(0, 84)
        lciselectionReleveExtraitsDu.MaxSize = New System.Drawing.Size(94, 31)
        lciselectionReleveExtraitsDu.MinSize = New System.Drawing.Size(94, 31)
        lciselectionReleveExtraitsDu.Name = "lciselectionReleveExtraitsDu"
        lciselectionReleveExtraitsDu.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionReleveExtraitsDu.Size = New System.Drawing.Size(94, 31)
        lciselectionReleveExtraitsDu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveExtraitsDu.Text = "lciselectionReleveExtraitsDu"
        lciselectionReleveExtraitsDu.TextSize = New System.Drawing.Size(0, 0)
        lciselectionReleveExtraitsDu.TextToControlDistance = 0
        lciselectionReleveExtraitsDu.TextVisible = False
        '
        'lciselectionReleveExtraitsDateMin
        '
        lciselectionReleveExtraitsDateMin.Control = deselectionReleveExtraitsDateMin
        lciselectionReleveExtraitsDateMin.CustomizationFormText = "lciselectionReleveExtraitsDateMin"
        lciselectionReleveExtraitsDateMin.Location = New System.Drawing.Point(112, 84)
        lciselectionReleveExtraitsDateMin.MaxSize = New System.Drawing.Size(85, 31)
        lciselectionReleveExtraitsDateMin.MinSize = New System.Drawing.Size(85, 31)
        lciselectionReleveExtraitsDateMin.Name = "lciselectionReleveExtraitsDateMin"
        lciselectionReleveExtraitsDateMin.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionReleveExtraitsDateMin.Size = New System.Drawing.Size(85, 31)
        lciselectionReleveExtraitsDateMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveExtraitsDateMin.Text = "lciselectionReleveExtraitsDateMin"
        lciselectionReleveExtraitsDateMin.TextSize = New System.Drawing.Size(0, 0)
        lciselectionReleveExtraitsDateMin.TextToControlDistance = 0
        lciselectionReleveExtraitsDateMin.TextVisible = False
        '
        'lciselectionReleveExtraitsDateMax
        '
        lciselectionReleveExtraitsDateMax.Control = deselectionReleveExtraitsDateMax
        ' This item carries the text "au" but hides it. The "au" users see between the two dates
        ' comes from the separate label item placed at x 214.
        lciselectionReleveExtraitsDateMax.CustomizationFormText = "au"
        lciselectionReleveExtraitsDateMax.Location = New System.Drawing.Point(237, 84)
        lciselectionReleveExtraitsDateMax.MaxSize = New System.Drawing.Size(85, 31)
        lciselectionReleveExtraitsDateMax.MinSize = New System.Drawing.Size(85, 31)
        lciselectionReleveExtraitsDateMax.Name = "lciselectionReleveExtraitsDateMax"
        lciselectionReleveExtraitsDateMax.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionReleveExtraitsDateMax.Size = New System.Drawing.Size(85, 31)
        lciselectionReleveExtraitsDateMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveExtraitsDateMax.Text = "au"
        lciselectionReleveExtraitsDateMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciselectionReleveExtraitsDateMax.TextSize = New System.Drawing.Size(0, 0)
        lciselectionReleveExtraitsDateMax.TextToControlDistance = 0
        lciselectionReleveExtraitsDateMax.TextVisible = False
        '
        'lciselectionReleveExtraitsMois
        '
        lciselectionReleveExtraitsMois.Control = cboselectionReleveExtraitsMois
        lciselectionReleveExtraitsMois.CustomizationFormText = "lciselectionReleveExtraitsMois"
        lciselectionReleveExtraitsMois.Location = New System.Drawing.Point(197, 53)
        lciselectionReleveExtraitsMois.MaxSize = New System.Drawing.Size(0, 31)
        lciselectionReleveExtraitsMois.MinSize = New System.Drawing.Size(111, 31)
        lciselectionReleveExtraitsMois.Name = "lciselectionReleveExtraitsMois"
        lciselectionReleveExtraitsMois.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionReleveExtraitsMois.Size = New System.Drawing.Size(125, 31)
        lciselectionReleveExtraitsMois.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveExtraitsMois.Text = "lciselectionReleveExtraitsMois"
        lciselectionReleveExtraitsMois.TextSize = New System.Drawing.Size(0, 0)
        lciselectionReleveExtraitsMois.TextToControlDistance = 0
        lciselectionReleveExtraitsMois.TextVisible = False
        '
        'lciselectionReleveExtraitsAfficherLesExtraits
        '
        lciselectionReleveExtraitsAfficherLesExtraits.Control = lblselectionReleveExtraitsAfficherLesExtraits
        lciselectionReleveExtraitsAfficherLesExtraits.CustomizationFormText = "lciselectionReleveExtraitsAfficherLesExtraits"
        lciselectionReleveExtraitsAfficherLesExtraits.Location = New System.Drawing.Point(0, 29)
        lciselectionReleveExtraitsAfficherLesExtraits.MaxSize = New System.Drawing.Size(0, 24)
        lciselectionReleveExtraitsAfficherLesExtraits.MinSize = New System.Drawing.Size(21, 24)
        lciselectionReleveExtraitsAfficherLesExtraits.Name = "lciselectionReleveExtraitsAfficherLesExtraits"
        lciselectionReleveExtraitsAfficherLesExtraits.Size = New System.Drawing.Size(322, 24)
        lciselectionReleveExtraitsAfficherLesExtraits.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveExtraitsAfficherLesExtraits.Text = "lciselectionReleveExtraitsAfficherLesExtraits"
        lciselectionReleveExtraitsAfficherLesExtraits.TextSize = New System.Drawing.Size(0, 0)
        lciselectionReleveExtraitsAfficherLesExtraits.TextToControlDistance = 0
        lciselectionReleveExtraitsAfficherLesExtraits.TextVisible = False
        '
        'lciselectionReleveExtraitsceDateMin
        '
        lciselectionReleveExtraitsceDateMin.Control = ceselectionReleveExtraitsDateMin
        lciselectionReleveExtraitsceDateMin.CustomizationFormText = "LayoutControlItem1"
        lciselectionReleveExtraitsceDateMin.Location = New System.Drawing.Point(94, 84)
        lciselectionReleveExtraitsceDateMin.MaxSize = New System.Drawing.Size(18, 31)
        lciselectionReleveExtraitsceDateMin.MinSize = New System.Drawing.Size(18, 31)
        lciselectionReleveExtraitsceDateMin.Name = "lciselectionReleveExtraitsceDateMin"
        lciselectionReleveExtraitsceDateMin.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 0)
        lciselectionReleveExtraitsceDateMin.Size = New System.Drawing.Size(18, 31)
        lciselectionReleveExtraitsceDateMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveExtraitsceDateMin.Text = "lciselectionReleveExtraitsceDateMin"
        lciselectionReleveExtraitsceDateMin.TextSize = New System.Drawing.Size(0, 0)
        lciselectionReleveExtraitsceDateMin.TextToControlDistance = 0
        lciselectionReleveExtraitsceDateMin.TextVisible = False
        '
        'lciselectionReleveExtraitsceDateMax
        '
        lciselectionReleveExtraitsceDateMax.Control = ceselectionReleveExtraitsDateMax
        lciselectionReleveExtraitsceDateMax.CustomizationFormText = "lciselectionReleveExtraitsceDateMax"
        lciselectionReleveExtraitsceDateMax.Location = New System.Drawing.Point(197, 84)
        lciselectionReleveExtraitsceDateMax.MaxSize = New System.Drawing.Size(17, 31)
        lciselectionReleveExtraitsceDateMax.MinSize = New System.Drawing.Size(17, 31)
        lciselectionReleveExtraitsceDateMax.Name = "lciselectionReleveExtraitsceDateMax"
        lciselectionReleveExtraitsceDateMax.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 0)
        lciselectionReleveExtraitsceDateMax.Size = New System.Drawing.Size(17, 31)
        lciselectionReleveExtraitsceDateMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveExtraitsceDateMax.Text = "lciselectionReleveExtraitsceDateMax"
        lciselectionReleveExtraitsceDateMax.TextSize = New System.Drawing.Size(0, 0)
        lciselectionReleveExtraitsceDateMax.TextToControlDistance = 0
        lciselectionReleveExtraitsceDateMax.TextVisible = False
        '
        'lblselectionReleveExtraitsAu
        '
        lblselectionReleveExtraitsAu.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        lblselectionReleveExtraitsAu.CustomizationFormText = "au"
        lblselectionReleveExtraitsAu.Location = New System.Drawing.Point(214, 84)
        lblselectionReleveExtraitsAu.MaxSize = New System.Drawing.Size(23, 31)
        lblselectionReleveExtraitsAu.MinSize = New System.Drawing.Size(23, 31)
        lblselectionReleveExtraitsAu.Name = "lblselectionReleveExtraitsAu"
        lblselectionReleveExtraitsAu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 0, 0)
        lblselectionReleveExtraitsAu.Size = New System.Drawing.Size(23, 31)
        lblselectionReleveExtraitsAu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lblselectionReleveExtraitsAu.Text = "au"
        lblselectionReleveExtraitsAu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lblselectionReleveExtraitsAu.TextSize = New System.Drawing.Size(12, 13)
        '
        'esiselectionReleveExtraits3
        '
        esiselectionReleveExtraits3.CustomizationFormText = "esiselectionReleveExtraits3"
        esiselectionReleveExtraits3.Location = New System.Drawing.Point(710, 0)
        esiselectionReleveExtraits3.MinSize = New System.Drawing.Size(1, 1)
        esiselectionReleveExtraits3.Name = "esiselectionReleveExtraits3"
        esiselectionReleveExtraits3.Size = New System.Drawing.Size(222, 158)
        esiselectionReleveExtraits3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionReleveExtraits3.Text = "esiselectionReleveExtraits3"
        esiselectionReleveExtraits3.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionReleveExtraits4
        '
        esiselectionReleveExtraits4.CustomizationFormText = "esiselectionReleveExtraits4"
        esiselectionReleveExtraits4.Location = New System.Drawing.Point(364, 143)
        esiselectionReleveExtraits4.MinSize = New System.Drawing.Size(1, 1)
        esiselectionReleveExtraits4.Name = "esiselectionReleveExtraits4"
        esiselectionReleveExtraits4.Size = New System.Drawing.Size(346, 15)
        esiselectionReleveExtraits4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionReleveExtraits4.Text = "esiselectionReleveExtraits4"
        esiselectionReleveExtraits4.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcselectionReleveExtraits
        '
        pcselectionReleveExtraits.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcselectionReleveExtraits.Controls.Add(lcselectionReleveExtraits)
        pcselectionReleveExtraits.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionReleveExtraits.Location = New System.Drawing.Point(0, 0)
        pcselectionReleveExtraits.Name = "pcselectionReleveExtraits"
        pcselectionReleveExtraits.Size = New System.Drawing.Size(932, 158)
        pcselectionReleveExtraits.TabIndex = 20
        '
        'Adding this panel to the main form's selection panel
        '
        gfrmMainForm.kpSelection_52.Controls.Add(pcselectionReleveExtraits)
        ' EndInit calls run in the same sequence as the BeginInit calls above, starting with the
        ' layout control. This lets each component apply its deferred settings now that the whole
        ' item tree and every Control link are in place.
        CType(lcselectionReleveExtraits, System.ComponentModel.ISupportInitialize).EndInit()
        ' The layout control resumes without forcing an immediate layout. The pending layout is
        ' carried out when its parent panel resumes with True below.
        lcselectionReleveExtraits.ResumeLayout(False)
        CType(ceselectionReleveExtraitsDateMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionReleveExtraitsDateMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ' Each date editor's nested time properties are closed before the editor's own Properties,
        ' mirroring the order in which they were opened.
        CType(deselectionReleveExtraitsDateMin.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(deselectionReleveExtraitsDateMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(deselectionReleveExtraitsDateMax.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(deselectionReleveExtraitsDateMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionReleveExtraitsDu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionReleveExtraitsPourLeMois.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionReleveExtraitsTousLesReleves.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionReleveExtraitsVisualiser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionReleveExtraitsCodeAgence.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionReleveExtraitsCleRib.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionReleveExtraitsNumCompte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionReleveExtraitsCodeBanque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionReleveExtraits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveExtraitsSociete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveExtraitsCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveExtraitsRib, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveExtraitsNumCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveExtraitsCleRib, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveExtraitsCodeAgence, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveExtraitsVisualiser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionReleveExtraits1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionReleveExtraits2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionReleveExtraitsRechercherVosReleves, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveExtraitsTousLesReleves, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveExtraitsPourLeMois, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveExtraitsDu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveExtraitsDateMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveExtraitsDateMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveExtraitsMois, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveExtraitsAfficherLesExtraits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveExtraitsceDateMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveExtraitsceDateMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lblselectionReleveExtraitsAu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionReleveExtraits3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionReleveExtraits4, System.ComponentModel.ISupportInitialize).EndInit()
        ' The host panel's initialisation closes last among the components, after all the editors
        ' and layout items it contains have finished theirs.
        CType(pcselectionReleveExtraits, System.ComponentModel.ISupportInitialize).EndInit()
        ' Resuming with True performs the pending layout, so the docked layout control is sized to
        ' the panel at this point.
        pcselectionReleveExtraits.ResumeLayout(True)
        ' The selection container resumes last with an immediate layout. This fits the newly added
        ' panel, and the tree inside it, to the container's actual size.
        gfrmMainForm.kpSelection_52.ResumeLayout(True)
    End Sub
#End Region

End Module
