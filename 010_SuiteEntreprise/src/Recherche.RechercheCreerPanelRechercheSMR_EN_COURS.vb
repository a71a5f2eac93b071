' Builds the criteria panel for the in-progress SMR search and adds it to the main form's
' kpSelection_SMR6 host. A DevExpress LayoutControl holds two Krypton drop-down lists for
' beneficiary code and group, and three CheckEdit options for pending, handed-in-not-executed and
' handed-in-executed. Layout items and empty-space items on the root group set their positions.
' The routine follows the designer pattern: it suspends the layout control, the panel and the
' host, configures every object, attaches them, then ends initialization and resumes layout. The
' module-level fields it assigns are how the rest of the module reads the chosen criteria.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting

Partial Module Recherche

#Region "Déclaration"

#Region "Menu Siccrex Mensuel Reçu - Entrant"


#Region "SMR_EN_COURS"

    ''' <summary>
    ''' Each call creates fresh instances for every module-level field below and adds one more panel
    ''' to gfrmMainForm.kpSelection_SMR6. Any handlers or items attached to the previous instances
    ''' stay on those objects and are not carried over.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheSMR_EN_COURS()
        'lcselectionSMREncours layoutcontrol
        lcselectionSMREncours = New DevExpress.XtraLayout.LayoutControl
        ' Three check boxes are created, but only the pending one gets an EditValue, so the panel
        ' first opens with just "En attente" ticked.
        ceselectionSMREncoursRemisEtNonExecutes = New DevExpress.XtraEditors.CheckEdit
        ceselectionSMREncoursEnAttente = New DevExpress.XtraEditors.CheckEdit
        ' The two combo boxes come from the Krypton toolkit rather than DevExpress, so they get no
        ' StyleController and do not take the layout control's appearance.
        cboselectionSMREncoursGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        cboselectionSMREncoursCodeDest = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        ceselectionSMREncoursRemisEtExecutes = New DevExpress.XtraEditors.CheckEdit
        ' The empty-space items below are fillers and a caption row. They keep the left and right
        ' columns at fixed offsets when the control is wider or taller than its content.
        lcgselectionSMREncours = New DevExpress.XtraLayout.LayoutControlGroup
        esiselectionSMREncoursSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionSMREncoursCodeDestinataire = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionSMREncours4 = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionSMREncoursEnAttente = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionSMREncoursRemisEtNonExecutes = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionSMREncours2 = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionSMREncoursPourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionSMREncoursRemisEtExecutes = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionSMREncours1 = New DevExpress.XtraLayout.EmptySpaceItem
        esiselectionSMREncours3 = New DevExpress.XtraLayout.EmptySpaceItem
        pcselectionSMREncours = New DevExpress.XtraEditors.PanelControl
        ' Every BeginInit here has a matching EndInit near the end of the routine. Between the two
        ' calls, property changes are batched instead of applied one by one. Dropping either half
        ' of a pair leaves that object in a half-initialized state.
        CType(lcselectionSMREncours, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout stays suspended while about twenty objects are wired up, so sizes are computed
        ' once at ResumeLayout instead of after each assignment.
        lcselectionSMREncours.SuspendLayout()
        CType(ceselectionSMREncoursRemisEtNonExecutes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionSMREncoursEnAttente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionSMREncoursRemisEtExecutes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionSMREncours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionSMREncoursSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionSMREncoursCodeDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionSMREncours4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionSMREncoursEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionSMREncoursRemisEtNonExecutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionSMREncours2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionSMREncoursPourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionSMREncoursRemisEtExecutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionSMREncours1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionSMREncours3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionSMREncours, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionSMREncours.SuspendLayout()
        ' The host is suspended too, because the finished panel is added to it, and resuming it
        ' last lets it lay out the new child in one pass.
        gfrmMainForm.kpSelection_SMR6.SuspendLayout()
        '
        'lcselectionSMREncours
        '
        lcselectionSMREncours.AllowCustomizationMenu = False
        ' The controls must be children of the layout control before layout items reference them
        ' through their Control property further down.
        lcselectionSMREncours.Controls.Add(ceselectionSMREncoursRemisEtNonExecutes)
        lcselectionSMREncours.Controls.Add(ceselectionSMREncoursEnAttente)
        lcselectionSMREncours.Controls.Add(cboselectionSMREncoursGroupe)
        lcselectionSMREncours.Controls.Add(cboselectionSMREncoursCodeDest)
        lcselectionSMREncours.Controls.Add(ceselectionSMREncoursRemisEtExecutes)
        ' Docking to Fill means the 1117 by 120 size set below only seeds the control, and the
        ' containing panel decides the real size.
        lcselectionSMREncours.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionSMREncours.Location = New System.Drawing.Point(0, 0)
        lcselectionSMREncours.Name = "lcselectionSMREncours"
        ' Root binds the layout group built below; all item geometry is measured inside this
        ' group.
        lcselectionSMREncours.Root = lcgselectionSMREncours
        lcselectionSMREncours.Size = New System.Drawing.Size(1117, 120)
        lcselectionSMREncours.TabIndex = 4
        lcselectionSMREncours.Text = "lcselectionDREEuropeenEnAttente"
        ' With automatic tab order off, the explicit TabIndex values decide focus order: code 1,
        ' group 2, then the check boxes 3 to 5. Focus therefore runs down the left column, then
        ' down the right column.
        lcselectionSMREncours.OptionsFocus.EnableAutoTabOrder = False
        '
        'ceselectionSMREncoursRemisEtNonExecutes
        '
        ceselectionSMREncoursRemisEtNonExecutes.Location = New System.Drawing.Point(316, 52)
        ' The 446-pixel width is the 450-pixel layout item minus 2 pixels of padding on each side,
        ' and the 100-pixel minimum stops the box from collapsing below its caption.
        ceselectionSMREncoursRemisEtNonExecutes.MinimumSize = New System.Drawing.Size(100, 0)
        ceselectionSMREncoursRemisEtNonExecutes.Name = "ceselectionSMREncoursRemisEtNonExecutes"
        ceselectionSMREncoursRemisEtNonExecutes.Properties.Caption = "Remis et non exécutés"
        ceselectionSMREncoursRemisEtNonExecutes.Size = New System.Drawing.Size(446, 18)
        ' StyleController makes the check box take its appearance from the layout control, which
        ' keeps the three options visually consistent.
        ceselectionSMREncoursRemisEtNonExecutes.StyleController = lcselectionSMREncours
        ceselectionSMREncoursRemisEtNonExecutes.TabIndex = 4
        '
        'ceselectionSMREncoursEnAttente
        '
        ceselectionSMREncoursEnAttente.EditValue = True
        ' Default True makes pending items the initial filter. The other two options start from
        ' the CheckEdit default.
        ceselectionSMREncoursEnAttente.Location = New System.Drawing.Point(316, 24)
        ceselectionSMREncoursEnAttente.MinimumSize = New System.Drawing.Size(100, 0)
        ceselectionSMREncoursEnAttente.Name = "ceselectionSMREncoursEnAttente"
        ceselectionSMREncoursEnAttente.Properties.Caption = "En attente"
        ceselectionSMREncoursEnAttente.Size = New System.Drawing.Size(446, 18)
        ceselectionSMREncoursEnAttente.StyleController = lcselectionSMREncours
        ceselectionSMREncoursEnAttente.TabIndex = 3
        '
        'cboselectionSMREncoursGroupe
        '
        cboselectionSMREncoursGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' DropDownList limits the user to existing entries, and this routine adds none, so the
        ' list is empty until something fills it.
        cboselectionSMREncoursGroupe.DropDownWidth = 372
        cboselectionSMREncoursGroupe.FormattingEnabled = False
        ' The y of 60 is the group row's top at 55, plus 3 of item spacing, plus 2 of padding. The
        ' code row gives 24 + 3 + 2 = 29 in the same way. The x of 99 sits past the 5-pixel
        ' padding and the 90-pixel label.
        cboselectionSMREncoursGroupe.Location = New System.Drawing.Point(99, 60)
        cboselectionSMREncoursGroupe.MinimumSize = New System.Drawing.Size(100, 20)
        cboselectionSMREncoursGroupe.Name = "cboselectionSMREncoursGroupe"
        cboselectionSMREncoursGroupe.Size = New System.Drawing.Size(204, 21)
        cboselectionSMREncoursGroupe.TabIndex = 2
        '
        'cboselectionSMREncoursCodeDest
        '
        cboselectionSMREncoursCodeDest.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionSMREncoursCodeDest.DropDownWidth = 372
        cboselectionSMREncoursCodeDest.FormattingEnabled = False
        cboselectionSMREncoursCodeDest.Location = New System.Drawing.Point(99, 29)
        cboselectionSMREncoursCodeDest.MinimumSize = New System.Drawing.Size(100, 20)
        cboselectionSMREncoursCodeDest.Name = "cboselectionSMREncoursCodeDest"
        cboselectionSMREncoursCodeDest.Size = New System.Drawing.Size(204, 21)
        cboselectionSMREncoursCodeDest.TabIndex = 1
        '
        'ceselectionSMREncoursRemisEtExecutes
        '
        ceselectionSMREncoursRemisEtExecutes.Location = New System.Drawing.Point(316, 80)
        ceselectionSMREncoursRemisEtExecutes.MinimumSize = New System.Drawing.Size(100, 0)
        ceselectionSMREncoursRemisEtExecutes.Name = "ceselectionSMREncoursRemisEtExecutes"
        ceselectionSMREncoursRemisEtExecutes.Properties.Caption = "Remis et exécutés"
        ceselectionSMREncoursRemisEtExecutes.Size = New System.Drawing.Size(446, 18)
        ceselectionSMREncoursRemisEtExecutes.StyleController = lcselectionSMREncours
        ' This is the last stop in the tab order (index 5) and the bottom check box of the right
        ' column, at y 80 to 108.
        ceselectionSMREncoursRemisEtExecutes.TabIndex = 5
        '
        'lcgselectionSMREncours
        '
        lcgselectionSMREncours.CustomizationFormText = "LayoutControlGroup30"
        lcgselectionSMREncours.GroupBordersVisible = False
        ' Root geometry adds up across the width: the left column is 0 to 305, spacer 2 is 305 to
        ' 314, the check-box column is 314 to 764, and spacer 4 fills 764 to 1117. Down the
        ' height, the caption takes 0 to 24 and the rows end at 124, which matches the group's
        ' 1117 by 124 size.
        lcgselectionSMREncours.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiselectionSMREncoursSelectionnezVosCriteres, lciselectionSMREncoursCodeDestinataire, esiselectionSMREncours4, lciselectionSMREncoursEnAttente, lciselectionSMREncoursRemisEtNonExecutes, esiselectionSMREncours2, lciselectionSMREncoursPourLeGroupe, lciselectionSMREncoursRemisEtExecutes, esiselectionSMREncours1, esiselectionSMREncours3})
        lcgselectionSMREncours.Location = New System.Drawing.Point(0, 0)
        lcgselectionSMREncours.Name = "Root"
        lcgselectionSMREncours.Size = New System.Drawing.Size(1117, 124)
        ' Zero spacing on the root lets the item rectangles touch, so the offsets above chain
        ' exactly with no gaps.
        lcgselectionSMREncours.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionSMREncours.Text = "Root"
        lcgselectionSMREncours.TextVisible = False
        '
        'esiselectionSMREncoursSelectionnezVosCriteres
        '
        esiselectionSMREncoursSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont must be True, or the bold font set on the line before is ignored and the caption
        ' falls back to the default appearance.
        esiselectionSMREncoursSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esiselectionSMREncoursSelectionnezVosCriteres.CustomizationFormText = "Sélectionnez vos critères de visualisation"
        esiselectionSMREncoursSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        ' The caption row is fixed at 24 pixels high, while a MaxSize width of zero leaves its
        ' width free to stretch.
        esiselectionSMREncoursSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 24)
        esiselectionSMREncoursSelectionnezVosCriteres.MinSize = New System.Drawing.Size(10, 24)
        esiselectionSMREncoursSelectionnezVosCriteres.Name = "esiselectionDREEncoursSelectionnezVosCriteres"
        ' The 5-pixel left padding here and on the two combo rows aligns the caption text with the
        ' labels beneath it.
        esiselectionSMREncoursSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        esiselectionSMREncoursSelectionnezVosCriteres.Size = New System.Drawing.Size(764, 24)
        ' Custom is what makes the MinSize and MaxSize values on this item take effect. The same
        ' setting appears on every sized item below for the same reason.
        esiselectionSMREncoursSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionSMREncoursSelectionnezVosCriteres.Text = "Sélectionnez vos critères de visualisation"
        esiselectionSMREncoursSelectionnezVosCriteres.TextSize = New System.Drawing.Size(90, 0)
        esiselectionSMREncoursSelectionnezVosCriteres.TextVisible = True
        '
        'lciselectionSMREncoursCodeDestinataire
        '
        lciselectionSMREncoursCodeDestinataire.Control = cboselectionSMREncoursCodeDest
        lciselectionSMREncoursCodeDestinataire.CustomizationFormText = "Code bénéficiaire :"
        lciselectionSMREncoursCodeDestinataire.Location = New System.Drawing.Point(0, 24)
        ' Min and max height are both 31, which pins the row height, and the max width of zero
        ' lets it widen. The group row below caps its width at 330 instead.
        lciselectionSMREncoursCodeDestinataire.MaxSize = New System.Drawing.Size(0, 31)
        lciselectionSMREncoursCodeDestinataire.MinSize = New System.Drawing.Size(206, 31)
        lciselectionSMREncoursCodeDestinataire.Name = "lciselectionDREEncoursCodeDest"
        lciselectionSMREncoursCodeDestinataire.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        ' The item is 305 wide: a 90-pixel label plus the 204-pixel combo, with padding and gap
        ' making up the rest.
        lciselectionSMREncoursCodeDestinataire.Size = New System.Drawing.Size(305, 31)
        lciselectionSMREncoursCodeDestinataire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A 3-pixel top spacing sits above each combo and check-box row. That is why the controls
        ' start 3 pixels lower than their item's top edge.
        lciselectionSMREncoursCodeDestinataire.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        lciselectionSMREncoursCodeDestinataire.Text = "Code bénéficiaire :"
        lciselectionSMREncoursCodeDestinataire.TextSize = New System.Drawing.Size(90, 13)
        '
        'esiselectionSMREncours4
        '
        esiselectionSMREncours4.CustomizationFormText = "esiselectionDREEncours4"
        ' This filler spans the full 124-pixel height on the right. It absorbs extra width, so the
        ' two criteria columns keep their left positions when the window grows.
        esiselectionSMREncours4.Location = New System.Drawing.Point(764, 0)
        esiselectionSMREncours4.MinSize = New System.Drawing.Size(1, 1)
        esiselectionSMREncours4.Name = "esiselectionDREEncours4"
        esiselectionSMREncours4.Size = New System.Drawing.Size(353, 124)
        esiselectionSMREncours4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionSMREncours4.Text = "esiselectionDREEncours4"
        esiselectionSMREncours4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciselectionSMREncoursEnAttente
        '
        lciselectionSMREncoursEnAttente.Control = ceselectionSMREncoursEnAttente
        lciselectionSMREncoursEnAttente.CustomizationFormText = "lciselectionDREEncoursEnAttente"
        lciselectionSMREncoursEnAttente.Location = New System.Drawing.Point(314, 24)
        ' Each check-box row is pinned at 28 pixels high. Three rows stacked from y 24 give 24, 52
        ' and 80, and end at 108.
        lciselectionSMREncoursEnAttente.MaxSize = New System.Drawing.Size(0, 28)
        lciselectionSMREncoursEnAttente.MinSize = New System.Drawing.Size(111, 28)
        lciselectionSMREncoursEnAttente.Name = "lciselectionDREEncoursEnAttente"
        lciselectionSMREncoursEnAttente.Size = New System.Drawing.Size(450, 28)
        lciselectionSMREncoursEnAttente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionSMREncoursEnAttente.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        lciselectionSMREncoursEnAttente.Text = "lciselectionDREEncoursEnAttente"
        lciselectionSMREncoursEnAttente.TextSize = New System.Drawing.Size(0, 0)
        ' The label is hidden with zero text size and zero distance, so the control starts right
        ' at the item's padding. The caption shown is the CheckEdit's own text.
        lciselectionSMREncoursEnAttente.TextToControlDistance = 0
        lciselectionSMREncoursEnAttente.TextVisible = False
        '
        'lciselectionSMREncoursRemisEtNonExecutes
        '
        lciselectionSMREncoursRemisEtNonExecutes.Control = ceselectionSMREncoursRemisEtNonExecutes
        lciselectionSMREncoursRemisEtNonExecutes.CustomizationFormText = "lciselectionDREEncoursRemisEtNonExecutes"
        lciselectionSMREncoursRemisEtNonExecutes.Location = New System.Drawing.Point(314, 52)
        lciselectionSMREncoursRemisEtNonExecutes.MaxSize = New System.Drawing.Size(0, 28)
        lciselectionSMREncoursRemisEtNonExecutes.MinSize = New System.Drawing.Size(111, 28)
        lciselectionSMREncoursRemisEtNonExecutes.Name = "lciselectionDREEncoursRemisEtNonExecutes"
        lciselectionSMREncoursRemisEtNonExecutes.Size = New System.Drawing.Size(450, 28)
        lciselectionSMREncoursRemisEtNonExecutes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionSMREncoursRemisEtNonExecutes.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        lciselectionSMREncoursRemisEtNonExecutes.Text = "lciselectionDREEncoursRemisEtNonExecutes"
        lciselectionSMREncoursRemisEtNonExecutes.TextSize = New System.Drawing.Size(0, 0)
        lciselectionSMREncoursRemisEtNonExecutes.TextToControlDistance = 0
        lciselectionSMREncoursRemisEtNonExecutes.TextVisible = False
        '
        'esiselectionSMREncours2
        '
        esiselectionSMREncours2.CustomizationFormText = "esiselectionDREEncours2"
        esiselectionSMREncours2.Location = New System.Drawing.Point(305, 24)
        ' Min and max width are both 9, which fixes the gutter between the columns. Max height
        ' zero lets it run the full 100 pixels from 24 to 124.
        esiselectionSMREncours2.MaxSize = New System.Drawing.Size(9, 0)
        esiselectionSMREncours2.MinSize = New System.Drawing.Size(9, 1)
        esiselectionSMREncours2.Name = "esiselectionDREEncours2"
        esiselectionSMREncours2.Size = New System.Drawing.Size(9, 100)
        esiselectionSMREncours2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionSMREncours2.Text = "esiselectionDREEncours2"
        esiselectionSMREncours2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciselectionSMREncoursPourLeGroupe
        '
        lciselectionSMREncoursPourLeGroupe.Control = cboselectionSMREncoursGroupe
        lciselectionSMREncoursPourLeGroupe.CustomizationFormText = "Pour le groupe :"
        lciselectionSMREncoursPourLeGroupe.Location = New System.Drawing.Point(0, 55)
        ' Unlike the code row, the group row cannot grow past 330 pixels wide.
        lciselectionSMREncoursPourLeGroupe.MaxSize = New System.Drawing.Size(330, 31)
        lciselectionSMREncoursPourLeGroupe.MinSize = New System.Drawing.Size(206, 31)
        lciselectionSMREncoursPourLeGroupe.Name = "lciselectionDREEncoursPourLeGroupe"
        lciselectionSMREncoursPourLeGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciselectionSMREncoursPourLeGroupe.Size = New System.Drawing.Size(305, 31)
        lciselectionSMREncoursPourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionSMREncoursPourLeGroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        lciselectionSMREncoursPourLeGroupe.Text = "Pour le groupe :"
        lciselectionSMREncoursPourLeGroupe.TextSize = New System.Drawing.Size(90, 13)
        '
        'lciselectionSMREncoursRemisEtExecutes
        '
        lciselectionSMREncoursRemisEtExecutes.Control = ceselectionSMREncoursRemisEtExecutes
        lciselectionSMREncoursRemisEtExecutes.CustomizationFormText = "lciselectionDREEncoursRemisEtExecutes"
        lciselectionSMREncoursRemisEtExecutes.Location = New System.Drawing.Point(314, 80)
        lciselectionSMREncoursRemisEtExecutes.MaxSize = New System.Drawing.Size(0, 28)
        lciselectionSMREncoursRemisEtExecutes.MinSize = New System.Drawing.Size(111, 28)
        lciselectionSMREncoursRemisEtExecutes.Name = "lciselectionSMREncoursRemisEtExecutes"
        lciselectionSMREncoursRemisEtExecutes.Size = New System.Drawing.Size(450, 28)
        lciselectionSMREncoursRemisEtExecutes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionSMREncoursRemisEtExecutes.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        lciselectionSMREncoursRemisEtExecutes.Text = "lciselectionSMREncoursRemisEtExecutes"
        lciselectionSMREncoursRemisEtExecutes.TextSize = New System.Drawing.Size(0, 0)
        lciselectionSMREncoursRemisEtExecutes.TextToControlDistance = 0
        lciselectionSMREncoursRemisEtExecutes.TextVisible = False
        '
        'esiselectionSMREncours1
        '
        esiselectionSMREncours1.CustomizationFormText = "esiselectionDREEncours1"
        ' This filler takes the left column from 86 to 124 (38 pixels), under the two combo rows,
        ' so spare height collects below them.
        esiselectionSMREncours1.Location = New System.Drawing.Point(0, 86)
        esiselectionSMREncours1.MinSize = New System.Drawing.Size(1, 1)
        esiselectionSMREncours1.Name = "esiselectionDREEncours1"
        esiselectionSMREncours1.Size = New System.Drawing.Size(305, 38)
        esiselectionSMREncours1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionSMREncours1.Text = "esiselectionDREEncours1"
        esiselectionSMREncours1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionSMREncours3
        '
        esiselectionSMREncours3.CustomizationFormText = "esiselectionDREEncours3"
        ' This filler takes the right column from 108 to 124 (16 pixels), under the last check
        ' box, and balances the left-side filler.
        esiselectionSMREncours3.Location = New System.Drawing.Point(314, 108)
        esiselectionSMREncours3.MinSize = New System.Drawing.Size(1, 1)
        esiselectionSMREncours3.Name = "esiselectionDREEncours3"
        esiselectionSMREncours3.Size = New System.Drawing.Size(450, 16)
        esiselectionSMREncours3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionSMREncours3.Text = "esiselectionDREEncours3"
        esiselectionSMREncours3.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcselectionSMREncours
        '
        pcselectionSMREncours.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' A borderless panel wraps the layout control so that a single child can be docked into
        ' the host.
        pcselectionSMREncours.Controls.Add(lcselectionSMREncours)
        pcselectionSMREncours.Location = New System.Drawing.Point(0, 0)
        pcselectionSMREncours.Name = "pcselectionSMREncours"
        pcselectionSMREncours.Size = New System.Drawing.Size(1117, 124)
        pcselectionSMREncours.TabIndex = 9
        ' Filling the host makes the host's size decide the panel size, and through it the docked
        ' layout control's size.
        pcselectionSMREncours.Dock = System.Windows.Forms.DockStyle.Fill
        ' The panel is attached to the host before the EndInit calls, so the host's layout pass at
        ' the end already includes it.
        gfrmMainForm.kpSelection_SMR6.Controls.Add(pcselectionSMREncours)

        ' EndInit calls run in the same order as the BeginInit calls above, starting with the
        ' layout control itself.
        CType(lcselectionSMREncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' False skips an immediate layout here. The real pass comes when the host resumes with
        ' True at the end.
        lcselectionSMREncours.ResumeLayout(False)
        CType(ceselectionSMREncoursRemisEtNonExecutes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionSMREncoursEnAttente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionSMREncoursRemisEtExecutes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionSMREncours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionSMREncoursSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionSMREncoursCodeDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionSMREncours4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionSMREncoursEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionSMREncoursRemisEtNonExecutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionSMREncours2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionSMREncoursPourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionSMREncoursRemisEtExecutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionSMREncours1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionSMREncours3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionSMREncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' Resuming the panel and then the host with True forces the pending layout, so the docked
        ' sizes and item rectangles are applied before the panel is shown.
        pcselectionSMREncours.ResumeLayout(True)
        gfrmMainForm.kpSelection_SMR6.ResumeLayout(True)

    End Sub

#End Region


#End Region

#End Region

End Module
