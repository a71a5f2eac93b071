' Builds the search criteria panel for in-progress euro transfers at runtime and docks it into
' gfrmMainForm.kpSelection_36. A DevExpress layout control holds two drop-down lists on the left
' (beneficiary code and group) and three status check boxes on the right, with empty-space items
' filling the grid between them. The method follows the Windows Forms designer sequence: create
' every object, call BeginInit and SuspendLayout, set properties and parents, then call EndInit
' and ResumeLayout in the same order. The controls are stored in module-level fields, so other
' code in the module reads the user's criteria through them. Each call creates new instances,
' overwrites those fields and adds one more panel to kpSelection_36.
Imports TurboDLL
Imports ControlUtil
Imports SuiteEntreprise.ClsControlObjects
Imports SuiteEntreprise.Compress


Partial Module Recherche

#Region "Déclaration Recherche"

    ''' <summary>
    ''' The method takes no arguments and returns nothing; its only effects are on module-level
    ''' fields and on gfrmMainForm.kpSelection_36. That container must already exist, because its
    ''' layout is suspended at the start and the new panel is added to it.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheVIREUR_EN_COURS()

        ' Every object is created before any property is set, so assignments such as Root, Control
        ' and StyleController can refer to objects regardless of the order in which the properties
        ' are configured.
        lcselectionVirEuroEncours = New DevExpress.XtraLayout.LayoutControl()
        ceselectionVirEuroEncoursRemisEtNonExecutes = New DevExpress.XtraEditors.CheckEdit()
        ceselectionVirEuroEncoursEnAttente = New DevExpress.XtraEditors.CheckEdit()
        ' The two combo boxes are Krypton controls, not DevExpress editors, so they get no
        ' Properties BeginInit/EndInit pair and no StyleController below.
        cboselectionVirEuroEncoursPourLeGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        cboselectionVirEuroEncoursCodeBenef = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        ceselectionVirEuroEncoursRemisEtExecutes = New DevExpress.XtraEditors.CheckEdit()
        lcgselectionVirEuroEncours = New DevExpress.XtraLayout.LayoutControlGroup()
        esiselectionVirEuroEncoursSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem()
        lciselectionVirEuroEncoursCodeBenef = New DevExpress.XtraLayout.LayoutControlItem()
        esiselectionVirEuroEncours4 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciselectionVirEuroEncoursEnAttente = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionVirEuroEncoursRemisEtNonExecutes = New DevExpress.XtraLayout.LayoutControlItem()
        esiselectionVirEuroEncours2 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciselectionVirEuroEncoursPourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionVirEuroEncoursRemisEtExecutes = New DevExpress.XtraLayout.LayoutControlItem()
        esiselectionVirEuroEncours1 = New DevExpress.XtraLayout.EmptySpaceItem()
        esiselectionVirEuroEncours3 = New DevExpress.XtraLayout.EmptySpaceItem()
        pcselectionVirEuroEncours = New DevExpress.XtraEditors.PanelControl()
        ' BeginInit on each ISupportInitialize object defers validation and layout until the
        ' matching EndInit, so the interdependent sizes and locations set below are applied as one
        ' batch instead of one at a time. For the check edits, the call is made on their
        ' Properties object.
        CType(lcselectionVirEuroEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionVirEuroEncours.SuspendLayout()
        CType(ceselectionVirEuroEncoursRemisEtNonExecutes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionVirEuroEncoursEnAttente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionVirEuroEncoursRemisEtExecutes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionVirEuroEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirEuroEncoursSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirEuroEncoursCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirEuroEncours4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirEuroEncoursEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirEuroEncoursRemisEtNonExecutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirEuroEncours2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirEuroEncoursPourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirEuroEncoursRemisEtExecutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirEuroEncours1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirEuroEncours3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionVirEuroEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionVirEuroEncours.SuspendLayout()
        ' The parent container is suspended too, so adding the panel near the end does not trigger
        ' a layout pass on the main form before all items are configured.
        gfrmMainForm.kpSelection_36.SuspendLayout()
        '
        'lcselectionVirEuroEncours
        '
        lcselectionVirEuroEncours.AllowCustomizationMenu = False
        ' The controls are parented to the layout control here, but their final placement comes
        ' from the layout items whose Control property points to them. The Location values given
        ' to each control only mirror that arrangement.
        lcselectionVirEuroEncours.Controls.Add(ceselectionVirEuroEncoursRemisEtNonExecutes)
        lcselectionVirEuroEncours.Controls.Add(ceselectionVirEuroEncoursEnAttente)
        lcselectionVirEuroEncours.Controls.Add(cboselectionVirEuroEncoursPourLeGroupe)
        lcselectionVirEuroEncours.Controls.Add(cboselectionVirEuroEncoursCodeBenef)
        lcselectionVirEuroEncours.Controls.Add(ceselectionVirEuroEncoursRemisEtExecutes)
        lcselectionVirEuroEncours.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionVirEuroEncours.Location = New Point(0, 0)
        lcselectionVirEuroEncours.Name = "lcselectionVirEuroEncours"
        ' Root connects the single top-level group to this layout control; every layout item
        ' configured below is placed inside that group.
        lcselectionVirEuroEncours.Root = lcgselectionVirEuroEncours
        ' The width of 1128 and height of 120 are the same as the root group and the outer panel,
        ' and every item rectangle below fits exactly inside this area.
        lcselectionVirEuroEncours.Size = New Size(1128, 120)
        lcselectionVirEuroEncours.TabIndex = 6
        lcselectionVirEuroEncours.Text = "lcselectionVirementEuropeenEnAttente"
        ' With automatic tab order turned off, focus follows the explicit TabIndex values:
        ' beneficiary code 1, group 2, En attente 3, Remis et non exécutés 4, Remis et exécutés 5.
        lcselectionVirEuroEncours.OptionsFocus.EnableAutoTabOrder = False
        '
        'ceselectionVirEuroEncoursRemisEtNonExecutes
        '
        ceselectionVirEuroEncoursRemisEtNonExecutes.Location = New Point(435, 57)
        ' The check edit's x of 435 is the item's x of 433 plus 2 of left padding, and its width
        ' of 333 is the item width of 337 minus 2 + 2 of padding. The same arithmetic applies to
        ' the other two check boxes.
        ceselectionVirEuroEncoursRemisEtNonExecutes.MinimumSize = New Size(100, 0)
        ceselectionVirEuroEncoursRemisEtNonExecutes.Name = "ceselectionVirEuroEncoursRemisEtNonExecutes"
        ceselectionVirEuroEncoursRemisEtNonExecutes.Properties.Caption = "Remis et non exécutés"
        ceselectionVirEuroEncoursRemisEtNonExecutes.Size = New Size(333, 18)
        ' StyleController ties the check edit's look to the layout control. The Krypton combos
        ' cannot take this setting, so it is set on the check edits only.
        ceselectionVirEuroEncoursRemisEtNonExecutes.StyleController = lcselectionVirEuroEncours
        ceselectionVirEuroEncoursRemisEtNonExecutes.TabIndex = 4
        '
        'ceselectionVirEuroEncoursEnAttente
        '
        ceselectionVirEuroEncoursEnAttente.EditValue = True
        ceselectionVirEuroEncoursEnAttente.Location = New Point(435, 29)
        ceselectionVirEuroEncoursEnAttente.MinimumSize = New Size(100, 0)
        ceselectionVirEuroEncoursEnAttente.Name = "ceselectionVirEuroEncoursEnAttente"
        ceselectionVirEuroEncoursEnAttente.Properties.Caption = "En attente"
        ceselectionVirEuroEncoursEnAttente.Size = New Size(333, 18)
        ceselectionVirEuroEncoursEnAttente.StyleController = lcselectionVirEuroEncours
        ceselectionVirEuroEncoursEnAttente.TabIndex = 3
        '
        'cboselectionVirEuroEncoursPourLeGroupe
        '
        cboselectionVirEuroEncoursPourLeGroupe.DropDownStyle = ComboBoxStyle.DropDownList
        ' The drop-down is 372 pixels wide, wider than the 324-pixel box, so longer entries can
        ' show in full when the list is open.
        cboselectionVirEuroEncoursPourLeGroupe.DropDownWidth = 372
        cboselectionVirEuroEncoursPourLeGroupe.FormattingEnabled = False
        cboselectionVirEuroEncoursPourLeGroupe.Location = New Point(99, 60)
        cboselectionVirEuroEncoursPourLeGroupe.MinimumSize = New Size(100, 20)
        cboselectionVirEuroEncoursPourLeGroupe.Name = "cboselectionVirEuroEncoursPourLeGroupe"
        cboselectionVirEuroEncoursPourLeGroupe.Size = New Size(324, 21)
        cboselectionVirEuroEncoursPourLeGroupe.TabIndex = 2
        '
        'cboselectionVirEuroEncoursCodeBenef
        '
        cboselectionVirEuroEncoursCodeBenef.DropDownStyle = ComboBoxStyle.DropDownList
        cboselectionVirEuroEncoursCodeBenef.DropDownWidth = 372
        cboselectionVirEuroEncoursCodeBenef.FormattingEnabled = False
        ' x 99 and width 324 fill the 425-wide item: 5 of left padding and 90 of label width put
        ' the box at 99, and 425 − 99 − 2 of right padding leaves 324. y 29 is the item's y of 24
        ' plus 5 of top padding.
        cboselectionVirEuroEncoursCodeBenef.Location = New Point(99, 29)
        cboselectionVirEuroEncoursCodeBenef.MinimumSize = New Size(100, 20)
        cboselectionVirEuroEncoursCodeBenef.Name = "cboselectionVirEuroEncoursCodeBenef"
        cboselectionVirEuroEncoursCodeBenef.Size = New Size(324, 21)
        cboselectionVirEuroEncoursCodeBenef.TabIndex = 1
        '
        'ceselectionVirEuroEncoursRemisEtExecutes
        '
        ceselectionVirEuroEncoursRemisEtExecutes.Location = New Point(435, 85)
        ceselectionVirEuroEncoursRemisEtExecutes.MinimumSize = New Size(100, 0)
        ceselectionVirEuroEncoursRemisEtExecutes.Name = "ceselectionVirEuroEncoursRemisEtExecutes"
        ceselectionVirEuroEncoursRemisEtExecutes.Properties.Caption = "Remis et exécutés"
        ceselectionVirEuroEncoursRemisEtExecutes.Size = New Size(333, 18)
        ceselectionVirEuroEncoursRemisEtExecutes.StyleController = lcselectionVirEuroEncours
        ceselectionVirEuroEncoursRemisEtExecutes.TabIndex = 5
        '
        'lcgselectionVirEuroEncours
        '
        lcgselectionVirEuroEncours.CustomizationFormText = "LayoutControlGroup30"
        ' Hiding the group border and setting Spacing to zero means the root group adds no inset,
        ' so item coordinates are measured directly from the layout control's top-left corner.
        lcgselectionVirEuroEncours.GroupBordersVisible = False
        ' The items form this grid. A header spans y 0–24 and x 0–770. The left column (x 0–425)
        ' holds beneficiary code (24–55), group (55–86) and a filler (86–120). An 8-pixel gutter
        ' sits at x 425–433. The right column (x 433–770) holds the three check boxes at 24–52,
        ' 52–80 and 80–108, then a filler (108–120). A last filler covers x 770–1128 at full
        ' height. Each column adds up to 120 in height, and each row adds up to 1128 in width.
        lcgselectionVirEuroEncours.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiselectionVirEuroEncoursSelectionnezVosCriteres, lciselectionVirEuroEncoursCodeBenef, esiselectionVirEuroEncours4, lciselectionVirEuroEncoursEnAttente, lciselectionVirEuroEncoursRemisEtNonExecutes, esiselectionVirEuroEncours2, lciselectionVirEuroEncoursPourLeGroupe, lciselectionVirEuroEncoursRemisEtExecutes, esiselectionVirEuroEncours1, esiselectionVirEuroEncours3})
        lcgselectionVirEuroEncours.Location = New Point(0, 0)
        lcgselectionVirEuroEncours.Name = "lcgselectionVirEuroEncours"
        lcgselectionVirEuroEncours.Size = New Size(1128, 120)
        lcgselectionVirEuroEncours.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionVirEuroEncours.Text = "lcgselectionVirEuroEncours"
        lcgselectionVirEuroEncours.TextVisible = False
        '
        'esiselectionVirEuroEncoursSelectionnezVosCriteres
        '
        esiselectionVirEuroEncoursSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        esiselectionVirEuroEncoursSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esiselectionVirEuroEncoursSelectionnezVosCriteres.CustomizationFormText = "Sélectionnez vos critères de visualisation"
        esiselectionVirEuroEncoursSelectionnezVosCriteres.Location = New Point(0, 0)
        ' MaxSize width 0 leaves the width unconstrained, while min and max heights of 24 pin the
        ' height. These limits only take effect because SizeConstraintsType is set to Custom
        ' below.
        esiselectionVirEuroEncoursSelectionnezVosCriteres.MaxSize = New Size(0, 24)
        esiselectionVirEuroEncoursSelectionnezVosCriteres.MinSize = New Size(10, 24)
        esiselectionVirEuroEncoursSelectionnezVosCriteres.Name = "esiselectionVirementEncoursSelectionnezVosCriteres"
        esiselectionVirEuroEncoursSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        esiselectionVirEuroEncoursSelectionnezVosCriteres.Size = New Size(770, 24)
        esiselectionVirEuroEncoursSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirEuroEncoursSelectionnezVosCriteres.Text = "Sélectionnez vos critères de visualisation"
        esiselectionVirEuroEncoursSelectionnezVosCriteres.TextSize = New Size(90, 0)
        esiselectionVirEuroEncoursSelectionnezVosCriteres.TextVisible = True
        '
        'lciselectionVirEuroEncoursCodeBenef
        '
        lciselectionVirEuroEncoursCodeBenef.Control = cboselectionVirEuroEncoursCodeBenef
        lciselectionVirEuroEncoursCodeBenef.CustomizationFormText = "Code bénéficiaire :"
        lciselectionVirEuroEncoursCodeBenef.Location = New Point(0, 24)
        ' Equal MinSize and MaxSize of 425 by 31 lock this item's size, so window resizing does
        ' not move the left column or change its width.
        lciselectionVirEuroEncoursCodeBenef.MaxSize = New Size(425, 31)
        lciselectionVirEuroEncoursCodeBenef.MinSize = New Size(425, 31)
        lciselectionVirEuroEncoursCodeBenef.Name = "lciselectionVirementEncoursCodeBenef"
        lciselectionVirEuroEncoursCodeBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionVirEuroEncoursCodeBenef.Size = New Size(425, 31)
        lciselectionVirEuroEncoursCodeBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The bottom spacing of 2 adds to the bottom padding of 2. With 5 of top padding, 31 − 9
        ' leaves 22 pixels of height for the 21-pixel combo.
        lciselectionVirEuroEncoursCodeBenef.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionVirEuroEncoursCodeBenef.Text = "Code bénéficiaire :"
        ' The 90-pixel label width is the same as that of the group item below, so both combos
        ' start at the same x and line up vertically.
        lciselectionVirEuroEncoursCodeBenef.TextSize = New Size(90, 13)
        '
        'esiselectionVirEuroEncours4
        '
        esiselectionVirEuroEncours4.CustomizationFormText = "esiselectionVirementEncours4"
        ' This filler takes the remaining width, 1128 − 770 = 358, at full height. It has a 1-by-1
        ' minimum and no MaxSize, so it is the item that can give way or grow on the right side.
        esiselectionVirEuroEncours4.Location = New Point(770, 0)
        esiselectionVirEuroEncours4.MinSize = New Size(1, 1)
        esiselectionVirEuroEncours4.Name = "esiselectionVirementEncours4"
        esiselectionVirEuroEncours4.Size = New Size(358, 120)
        esiselectionVirEuroEncours4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirEuroEncours4.Text = "esiselectionVirementEncours4"
        esiselectionVirEuroEncours4.TextSize = New Size(0, 0)
        '
        'lciselectionVirEuroEncoursEnAttente
        '
        lciselectionVirEuroEncoursEnAttente.Control = ceselectionVirEuroEncoursEnAttente
        lciselectionVirEuroEncoursEnAttente.CustomizationFormText = "lciselectionVirementEncoursEnAttente"
        lciselectionVirEuroEncoursEnAttente.Location = New Point(433, 24)
        ' Height is fixed at 28, with a width that may shrink to 111 and no upper width limit. The
        ' three check rows therefore stack at y 24, 52 and 80.
        lciselectionVirEuroEncoursEnAttente.MaxSize = New Size(0, 28)
        lciselectionVirEuroEncoursEnAttente.MinSize = New Size(111, 28)
        lciselectionVirEuroEncoursEnAttente.Name = "lciselectionVirementEncoursEnAttente"
        lciselectionVirEuroEncoursEnAttente.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionVirEuroEncoursEnAttente.Size = New Size(337, 28)
        lciselectionVirEuroEncoursEnAttente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirEuroEncoursEnAttente.Text = "lciselectionVirementEncoursEnAttente"
        lciselectionVirEuroEncoursEnAttente.TextSize = New Size(0, 0)
        ' With TextVisible off and text size and distance set to zero, the item gives its whole
        ' area, minus padding, to the check edit; the edit's own Caption supplies the visible
        ' label.
        lciselectionVirEuroEncoursEnAttente.TextToControlDistance = 0
        lciselectionVirEuroEncoursEnAttente.TextVisible = False
        '
        'lciselectionVirEuroEncoursRemisEtNonExecutes
        '
        lciselectionVirEuroEncoursRemisEtNonExecutes.Control = ceselectionVirEuroEncoursRemisEtNonExecutes
        lciselectionVirEuroEncoursRemisEtNonExecutes.CustomizationFormText = "lciselectionVirementEncoursRemisEtNonExecutes"
        lciselectionVirEuroEncoursRemisEtNonExecutes.Location = New Point(433, 52)
        lciselectionVirEuroEncoursRemisEtNonExecutes.MaxSize = New Size(0, 28)
        lciselectionVirEuroEncoursRemisEtNonExecutes.MinSize = New Size(111, 28)
        lciselectionVirEuroEncoursRemisEtNonExecutes.Name = "lciselectionVirementEncoursRemisEtNonExecutes"
        lciselectionVirEuroEncoursRemisEtNonExecutes.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionVirEuroEncoursRemisEtNonExecutes.Size = New Size(337, 28)
        lciselectionVirEuroEncoursRemisEtNonExecutes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirEuroEncoursRemisEtNonExecutes.Text = "lciselectionVirementEncoursRemisEtNonExecutes"
        lciselectionVirEuroEncoursRemisEtNonExecutes.TextSize = New Size(0, 0)
        lciselectionVirEuroEncoursRemisEtNonExecutes.TextToControlDistance = 0
        lciselectionVirEuroEncoursRemisEtNonExecutes.TextVisible = False
        '
        'esiselectionVirEuroEncours2
        '
        esiselectionVirEuroEncours2.CustomizationFormText = "esiselectionVirementEncours2"
        ' This 8-pixel gutter separates the columns. MaxSize (8, 0) fixes the width while leaving
        ' the height free, so it spans y 24–120 beside both columns.
        esiselectionVirEuroEncours2.Location = New Point(425, 24)
        esiselectionVirEuroEncours2.MaxSize = New Size(8, 0)
        esiselectionVirEuroEncours2.MinSize = New Size(8, 1)
        esiselectionVirEuroEncours2.Name = "esiselectionVirementEncours2"
        esiselectionVirEuroEncours2.Size = New Size(8, 96)
        esiselectionVirEuroEncours2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirEuroEncours2.Text = "esiselectionVirementEncours2"
        esiselectionVirEuroEncours2.TextSize = New Size(0, 0)
        '
        'lciselectionVirEuroEncoursPourLeGroupe
        '
        lciselectionVirEuroEncoursPourLeGroupe.Control = cboselectionVirEuroEncoursPourLeGroupe
        lciselectionVirEuroEncoursPourLeGroupe.CustomizationFormText = "Pour le groupe :"
        ' y 55 = 24 + 31, placing this row directly below the beneficiary-code row. The matching
        ' 425 by 31 constraints keep both rows the same size.
        lciselectionVirEuroEncoursPourLeGroupe.Location = New Point(0, 55)
        lciselectionVirEuroEncoursPourLeGroupe.MaxSize = New Size(425, 31)
        lciselectionVirEuroEncoursPourLeGroupe.MinSize = New Size(425, 31)
        lciselectionVirEuroEncoursPourLeGroupe.Name = "lciselectionVirementEncoursPourLeGroupe"
        lciselectionVirEuroEncoursPourLeGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionVirEuroEncoursPourLeGroupe.Size = New Size(425, 31)
        lciselectionVirEuroEncoursPourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirEuroEncoursPourLeGroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionVirEuroEncoursPourLeGroupe.Text = "Pour le groupe :"
        lciselectionVirEuroEncoursPourLeGroupe.TextSize = New Size(90, 13)
        '
        'lciselectionVirEuroEncoursRemisEtExecutes
        '
        lciselectionVirEuroEncoursRemisEtExecutes.Control = ceselectionVirEuroEncoursRemisEtExecutes
        lciselectionVirEuroEncoursRemisEtExecutes.CustomizationFormText = "lciselectionVirementEncoursRemisEtExecutes"
        lciselectionVirEuroEncoursRemisEtExecutes.Location = New Point(433, 80)
        lciselectionVirEuroEncoursRemisEtExecutes.MaxSize = New Size(0, 28)
        lciselectionVirEuroEncoursRemisEtExecutes.MinSize = New Size(111, 28)
        lciselectionVirEuroEncoursRemisEtExecutes.Name = "lciselectionVirementEncoursRemisEtExecutes"
        lciselectionVirEuroEncoursRemisEtExecutes.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionVirEuroEncoursRemisEtExecutes.Size = New Size(337, 28)
        lciselectionVirEuroEncoursRemisEtExecutes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirEuroEncoursRemisEtExecutes.Text = "lciselectionVirementEncoursRemisEtExecutes"
        lciselectionVirEuroEncoursRemisEtExecutes.TextSize = New Size(0, 0)
        lciselectionVirEuroEncoursRemisEtExecutes.TextToControlDistance = 0
        lciselectionVirEuroEncoursRemisEtExecutes.TextVisible = False
        '
        'esiselectionVirEuroEncours1
        '
        esiselectionVirEuroEncours1.CustomizationFormText = "esiselectionVirementEncours1"
        ' This filler occupies y 86–120 under the two combos, so the left column reaches the full
        ' 120 height like the right column.
        esiselectionVirEuroEncours1.Location = New Point(0, 86)
        esiselectionVirEuroEncours1.MinSize = New Size(1, 1)
        esiselectionVirEuroEncours1.Name = "esiselectionVirementEncours1"
        esiselectionVirEuroEncours1.Size = New Size(425, 34)
        esiselectionVirEuroEncours1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirEuroEncours1.Text = "esiselectionVirementEncours1"
        esiselectionVirEuroEncours1.TextSize = New Size(0, 0)
        '
        'esiselectionVirEuroEncours3
        '
        esiselectionVirEuroEncours3.CustomizationFormText = "esiselectionVirementEncours3"
        ' This filler takes the last 12 pixels (108–120) below the third check box, so the right
        ' column also adds up to 120.
        esiselectionVirEuroEncours3.Location = New Point(433, 108)
        esiselectionVirEuroEncours3.MinSize = New Size(1, 1)
        esiselectionVirEuroEncours3.Name = "esiselectionVirementEncours3"
        esiselectionVirEuroEncours3.Size = New Size(337, 12)
        esiselectionVirEuroEncours3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirEuroEncours3.Text = "esiselectionVirementEncours3"
        esiselectionVirEuroEncours3.TextSize = New Size(0, 0)
        '
        'pcselectionVirEuroEncours
        '
        pcselectionVirEuroEncours.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcselectionVirEuroEncours.Controls.Add(lcselectionVirEuroEncours)
        pcselectionVirEuroEncours.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionVirEuroEncours.Location = New Point(0, 0)
        pcselectionVirEuroEncours.Name = "pcselectionVirEuroEncours"
        pcselectionVirEuroEncours.Size = New Size(1128, 120)
        pcselectionVirEuroEncours.TabIndex = 9
        ' The panel is attached to kpSelection_36 before the EndInit calls, so the layout pass
        ' that follows already knows the real parent and its size.
        gfrmMainForm.kpSelection_36.Controls.Add(pcselectionVirEuroEncours)
        ' EndInit calls run in the same order as the BeginInit calls. The layout control resumes
        ' with ResumeLayout(False), so no layout is forced at that point; the pending layout runs
        ' once, in the panel and container resumes at the end.
        CType(lcselectionVirEuroEncours, System.ComponentModel.ISupportInitialize).EndInit()
        lcselectionVirEuroEncours.ResumeLayout(False)
        CType(ceselectionVirEuroEncoursRemisEtNonExecutes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionVirEuroEncoursEnAttente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionVirEuroEncoursRemisEtExecutes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionVirEuroEncours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirEuroEncoursSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirEuroEncoursCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirEuroEncours4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirEuroEncoursEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirEuroEncoursRemisEtNonExecutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirEuroEncours2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirEuroEncoursPourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirEuroEncoursRemisEtExecutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirEuroEncours1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirEuroEncours3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionVirEuroEncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel resumes before its parent container, so when kpSelection_36 resumes last with
        ' performLayout True, it lays out a panel whose contents are already complete.
        pcselectionVirEuroEncours.ResumeLayout(True)
        gfrmMainForm.kpSelection_36.ResumeLayout(True)

    End Sub

#End Region

End Module
