' Builds, in code, the criteria panel for the SCT6 selection area of the main form. A DevExpress
' layout control hosts two Krypton drop-down lists (beneficiary code and group) and three
' DevExpress check boxes for status filters. It is wrapped in a borderless panel docked into
' General.gfrmMainForm.kpSelection_SCT6. Every control is stored in a module-level field rather
' than a local, so the instances stay reachable from the rest of the Recherche module after the
' method returns. Construction follows the designer pattern: create, suspend initialization and
' layout, set properties and item coordinates, attach to the host, then end initialization and
' resume layout.
Partial Module Recherche

#Region "Recherche Créer Panel"

    ''' <summary>
    ''' Each call creates new instances for every field, overwriting whatever the fields held, and
    ''' adds one more panel to kpSelection_SCT6; the host's existing children are not touched here.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheSCT_EN_COURS()
        ' All instances are created before any BeginInit call, because BeginInit and SuspendLayout
        ' need existing objects; property setting only starts once every participant is suspended.
        lcselectionEuroVirEncours = New DevExpress.XtraLayout.LayoutControl
        ceselectionEuroVirEncoursRemisEtNonExecutes = New DevExpress.XtraEditors.CheckEdit
        ceselectionEuroVirEncoursEnAttente = New DevExpress.XtraEditors.CheckEdit
        ' The two drop-down lists are Krypton combo boxes, not DevExpress editors, so they get no
        ' BeginInit on Properties and no StyleController below; the layout control still hosts and
        ' positions them like the check edits.
        cboselectionEuroVirEncoursGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        cboselectionEuroVirEncoursCodeBenef = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        ceselectionEuroVirEncoursRemisEtExecutes = New DevExpress.XtraEditors.CheckEdit
        lcgselectionEuroVirEncours = New DevExpress.XtraLayout.LayoutControlGroup
        esiselectionEuroVirEncoursSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionEuroVirEncoursCodeBeneficiaire = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionEuroVirEncours4 = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionEuroVirEncoursEnAttente = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionEuroVirEncoursRemisEtNonExecutes = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionEuroVirEncours2 = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionEuroVirEncoursPourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionEuroVirEncoursRemisEtExecutes = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionEuroVirEncours1 = New DevExpress.XtraLayout.EmptySpaceItem
        esiselectionEuroVirEncours3 = New DevExpress.XtraLayout.EmptySpaceItem
        ' The panel is the outer container: it holds the layout control and is the only control
        ' added to the main form's host, so it carries the whole criteria block.
        pcselectionEuroVirEncours = New DevExpress.XtraEditors.PanelControl
        ' BeginInit on each ISupportInitialize participant and SuspendLayout on the containers
        ' batch the property changes that follow, so the layout engine does not recompute
        ' positions after every single assignment; each BeginInit here is matched by an EndInit at
        ' the end of the method.
        CType(lcselectionEuroVirEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionEuroVirEncours.SuspendLayout()
        CType(ceselectionEuroVirEncoursRemisEtNonExecutes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionEuroVirEncoursEnAttente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionEuroVirEncoursRemisEtExecutes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionEuroVirEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroVirEncoursSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroVirEncoursCodeBeneficiaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroVirEncours4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroVirEncoursEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroVirEncoursRemisEtNonExecutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroVirEncours2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroVirEncoursPourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroVirEncoursRemisEtExecutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroVirEncours1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroVirEncours3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionEuroVirEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionEuroVirEncours.SuspendLayout()
        ' The host on the main form is suspended too, because it gains a child further down and
        ' would otherwise lay out at once on Controls.Add.
        General.gfrmMainForm.kpSelection_SCT6.SuspendLayout()
        '
        'lcselectionEuroVirEncours
        '
        lcselectionEuroVirEncours.AllowCustomizationMenu = False
        ' Only controls in the layout control's Controls collection can be bound to layout items
        ' through LayoutControlItem.Control below; the order of these Add calls does not set the
        ' visual order, which comes from the item locations.
        lcselectionEuroVirEncours.Controls.Add(ceselectionEuroVirEncoursRemisEtNonExecutes)
        lcselectionEuroVirEncours.Controls.Add(ceselectionEuroVirEncoursEnAttente)
        lcselectionEuroVirEncours.Controls.Add(cboselectionEuroVirEncoursGroupe)
        lcselectionEuroVirEncours.Controls.Add(cboselectionEuroVirEncoursCodeBenef)
        lcselectionEuroVirEncours.Controls.Add(ceselectionEuroVirEncoursRemisEtExecutes)
        ' The layout control fills the panel, which fills the host, so its real size is whatever
        ' kpSelection_SCT6 gives it; the 1117 by 124 sizes here are the arrangement the items are
        ' placed against.
        lcselectionEuroVirEncours.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionEuroVirEncours.Location = New System.Drawing.Point(0, 0)
        lcselectionEuroVirEncours.Name = "lcselectionEuroVirEncours"
        ' The root group is the single top-level container for all ten layout items, so every item
        ' Location below is relative to this group.
        lcselectionEuroVirEncours.Root = lcgselectionEuroVirEncours
        lcselectionEuroVirEncours.Size = New System.Drawing.Size(1117, 124)
        lcselectionEuroVirEncours.TabIndex = 4
        lcselectionEuroVirEncours.Text = "lcselectionVirementEuropeenEnAttente"
        ' With automatic tab order off, the TabIndex values set below decide keyboard order:
        ' beneficiary code 1, group 2, then En attente 3, Remis et non exécutés 4, Remis et
        ' exécutés 5, so focus runs down the left column and then down the right one.
        lcselectionEuroVirEncours.OptionsFocus.EnableAutoTabOrder = False
        '
        'ceselectionEuroVirEncoursRemisEtNonExecutes
        '
        ceselectionEuroVirEncoursRemisEtNonExecutes.Location = New System.Drawing.Point(316, 57)
        ' The Location and Size of hosted editors are recomputed by the layout control from their
        ' items; this box sits at x 316 because its item starts at x 314 plus padding 2, and at y
        ' 57 from the item's y 52 plus top spacing 3 and padding 2.
        ceselectionEuroVirEncoursRemisEtNonExecutes.MinimumSize = New System.Drawing.Size(100, 0)
        ceselectionEuroVirEncoursRemisEtNonExecutes.Name = "ceselectionEuroVirEncoursRemisEtNonExecutes"
        ceselectionEuroVirEncoursRemisEtNonExecutes.Properties.Caption = "Remis et non exécutés"
        ' Width 446 is the item's 450 less 2 pixels of padding on each side.
        ceselectionEuroVirEncoursRemisEtNonExecutes.Size = New System.Drawing.Size(446, 18)
        ceselectionEuroVirEncoursRemisEtNonExecutes.StyleController = lcselectionEuroVirEncours
        ceselectionEuroVirEncoursRemisEtNonExecutes.TabIndex = 4
        '
        'ceselectionEuroVirEncoursEnAttente
        '
        ceselectionEuroVirEncoursEnAttente.EditValue = True
        ceselectionEuroVirEncoursEnAttente.Location = New System.Drawing.Point(316, 29)
        ceselectionEuroVirEncoursEnAttente.MinimumSize = New System.Drawing.Size(100, 0)
        ceselectionEuroVirEncoursEnAttente.Name = "ceselectionEuroVirEncoursEnAttente"
        ' Of the three status boxes, only En attente gets an initial checked value (EditValue True
        ' just above); the other two have no value set here.
        ceselectionEuroVirEncoursEnAttente.Properties.Caption = "En attente"
        ceselectionEuroVirEncoursEnAttente.Size = New System.Drawing.Size(446, 18)
        ceselectionEuroVirEncoursEnAttente.StyleController = lcselectionEuroVirEncours
        ceselectionEuroVirEncoursEnAttente.TabIndex = 3
        '
        'cboselectionEuroVirEncoursGroupe
        '
        cboselectionEuroVirEncoursGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' DropDownList style lets the user pick only from entries in the list, with no free
        ' typing, and the drop-down opens at 372 pixels, wider than the 204-pixel box.
        cboselectionEuroVirEncoursGroupe.DropDownWidth = 372
        cboselectionEuroVirEncoursGroupe.FormattingEnabled = False
        cboselectionEuroVirEncoursGroupe.Location = New System.Drawing.Point(99, 60)
        cboselectionEuroVirEncoursGroupe.MinimumSize = New System.Drawing.Size(100, 20)
        cboselectionEuroVirEncoursGroupe.Name = "cboselectionEuroVirEncoursGroupe"
        cboselectionEuroVirEncoursGroupe.Size = New System.Drawing.Size(204, 21)
        cboselectionEuroVirEncoursGroupe.TabIndex = 2
        '
        'cboselectionEuroVirEncoursCodeBenef
        '
        cboselectionEuroVirEncoursCodeBenef.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionEuroVirEncoursCodeBenef.DropDownWidth = 372
        cboselectionEuroVirEncoursCodeBenef.FormattingEnabled = False
        ' The y of 29 follows from the item at y 24 plus 3 of top spacing and 2 of padding; the
        ' group combo gets y 60 the same way from its item at y 55.
        cboselectionEuroVirEncoursCodeBenef.Location = New System.Drawing.Point(99, 29)
        cboselectionEuroVirEncoursCodeBenef.MinimumSize = New System.Drawing.Size(100, 20)
        cboselectionEuroVirEncoursCodeBenef.Name = "cboselectionEuroVirEncoursCodeBenef"
        cboselectionEuroVirEncoursCodeBenef.Size = New System.Drawing.Size(204, 21)
        cboselectionEuroVirEncoursCodeBenef.TabIndex = 1
        '
        'ceselectionEuroVirEncoursRemisEtExecutes
        '
        ceselectionEuroVirEncoursRemisEtExecutes.Location = New System.Drawing.Point(316, 85)
        ceselectionEuroVirEncoursRemisEtExecutes.MinimumSize = New System.Drawing.Size(100, 0)
        ceselectionEuroVirEncoursRemisEtExecutes.Name = "ceselectionEuroVirEncoursRemisEtExecutes"
        ceselectionEuroVirEncoursRemisEtExecutes.Properties.Caption = "Remis et exécutés"
        ceselectionEuroVirEncoursRemisEtExecutes.Size = New System.Drawing.Size(446, 18)
        ceselectionEuroVirEncoursRemisEtExecutes.StyleController = lcselectionEuroVirEncours
        ceselectionEuroVirEncoursRemisEtExecutes.TabIndex = 5
        '
        'lcgselectionEuroVirEncours
        '
        lcgselectionEuroVirEncours.CustomizationFormText = "LayoutControlGroup30"
        lcgselectionEuroVirEncours.GroupBordersVisible = False
        ' Ten items make up the grid: a header row, a left column of two combo items plus filler,
        ' a 9-pixel gap column, a right column of three check box items plus filler, and a
        ' right-hand filler; their locations below tile the 1117 by 124 root with no overlap.
        lcgselectionEuroVirEncours.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiselectionEuroVirEncoursSelectionnezVosCriteres, lciselectionEuroVirEncoursCodeBeneficiaire, esiselectionEuroVirEncours4, lciselectionEuroVirEncoursEnAttente, lciselectionEuroVirEncoursRemisEtNonExecutes, esiselectionEuroVirEncours2, lciselectionEuroVirEncoursPourLeGroupe, lciselectionEuroVirEncoursRemisEtExecutes, esiselectionEuroVirEncours1, esiselectionEuroVirEncours3})
        lcgselectionEuroVirEncours.Location = New System.Drawing.Point(0, 0)
        lcgselectionEuroVirEncours.Name = "Root"
        lcgselectionEuroVirEncours.Size = New System.Drawing.Size(1117, 124)
        ' Zero spacing lets item coordinates start right at the group's edge, which the 0-based
        ' locations below rely on.
        lcgselectionEuroVirEncours.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionEuroVirEncours.Text = "Root"
        lcgselectionEuroVirEncours.TextVisible = False
        '
        'esiselectionEuroVirEncoursSelectionnezVosCriteres
        '
        esiselectionEuroVirEncoursSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        esiselectionEuroVirEncoursSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esiselectionEuroVirEncoursSelectionnezVosCriteres.CustomizationFormText = "Sélectionnez vos critères de visualisation"
        esiselectionEuroVirEncoursSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        ' MinSize and MaxSize share a height of 24, fixing the header row's height, while the zero
        ' width in MaxSize leaves its width unconstrained; the Custom constraints type is what
        ' makes these limits apply.
        esiselectionEuroVirEncoursSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 24)
        esiselectionEuroVirEncoursSelectionnezVosCriteres.MinSize = New System.Drawing.Size(10, 24)
        esiselectionEuroVirEncoursSelectionnezVosCriteres.Name = "esiselectionVirementEncoursSelectionnezVosCriteres"
        esiselectionEuroVirEncoursSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        ' The header spans the left column, the gap and the right column: 305 + 9 + 450 = 764.
        esiselectionEuroVirEncoursSelectionnezVosCriteres.Size = New System.Drawing.Size(764, 24)
        esiselectionEuroVirEncoursSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroVirEncoursSelectionnezVosCriteres.Text = "Sélectionnez vos critères de visualisation"
        esiselectionEuroVirEncoursSelectionnezVosCriteres.TextSize = New System.Drawing.Size(90, 0)
        esiselectionEuroVirEncoursSelectionnezVosCriteres.TextVisible = True
        '
        'lciselectionEuroVirEncoursCodeBeneficiaire
        '
        lciselectionEuroVirEncoursCodeBeneficiaire.Control = cboselectionEuroVirEncoursCodeBenef
        lciselectionEuroVirEncoursCodeBeneficiaire.CustomizationFormText = "Code bénéficiaire :"
        lciselectionEuroVirEncoursCodeBeneficiaire.Location = New System.Drawing.Point(0, 24)
        ' Height is pinned at 31 by equal minimum and maximum heights; width can grow from 206
        ' with no upper limit, whereas the group item below caps its width at 330.
        lciselectionEuroVirEncoursCodeBeneficiaire.MaxSize = New System.Drawing.Size(0, 31)
        lciselectionEuroVirEncoursCodeBeneficiaire.MinSize = New System.Drawing.Size(206, 31)
        lciselectionEuroVirEncoursCodeBeneficiaire.Name = "lciselectionVirementEncoursCodeBenef"
        lciselectionEuroVirEncoursCodeBeneficiaire.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciselectionEuroVirEncoursCodeBeneficiaire.Size = New System.Drawing.Size(305, 31)
        lciselectionEuroVirEncoursCodeBeneficiaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroVirEncoursCodeBeneficiaire.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        lciselectionEuroVirEncoursCodeBeneficiaire.Text = "Code bénéficiaire :"
        ' Both combo items use a label width of 90, so the two drop-downs start at the same x
        ' inside the left column.
        lciselectionEuroVirEncoursCodeBeneficiaire.TextSize = New System.Drawing.Size(90, 13)
        '
        'esiselectionEuroVirEncours4
        '
        esiselectionEuroVirEncours4.CustomizationFormText = "esiselectionVirementEncours4"
        ' This filler covers x 764 to 1117 (764 + 353) for the full 124-pixel height, taking up
        ' the space to the right of the criteria.
        esiselectionEuroVirEncours4.Location = New System.Drawing.Point(764, 0)
        esiselectionEuroVirEncours4.MinSize = New System.Drawing.Size(1, 1)
        esiselectionEuroVirEncours4.Name = "esiselectionVirementEncours4"
        esiselectionEuroVirEncours4.Size = New System.Drawing.Size(353, 124)
        esiselectionEuroVirEncours4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroVirEncours4.Text = "esiselectionVirementEncours4"
        esiselectionEuroVirEncours4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciselectionEuroVirEncoursEnAttente
        '
        lciselectionEuroVirEncoursEnAttente.Control = ceselectionEuroVirEncoursEnAttente
        lciselectionEuroVirEncoursEnAttente.CustomizationFormText = "lciselectionVirementEncoursEnAttente"
        lciselectionEuroVirEncoursEnAttente.Location = New System.Drawing.Point(314, 24)
        ' Each status item has a fixed height of 28 and no label text; the three stack at y 24, 52
        ' and 80, each 28 below the previous one.
        lciselectionEuroVirEncoursEnAttente.MaxSize = New System.Drawing.Size(0, 28)
        lciselectionEuroVirEncoursEnAttente.MinSize = New System.Drawing.Size(111, 28)
        lciselectionEuroVirEncoursEnAttente.Name = "lciselectionVirementEncoursEnAttente"
        lciselectionEuroVirEncoursEnAttente.Size = New System.Drawing.Size(450, 28)
        lciselectionEuroVirEncoursEnAttente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroVirEncoursEnAttente.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        lciselectionEuroVirEncoursEnAttente.Text = "lciselectionVirementEncoursEnAttente"
        lciselectionEuroVirEncoursEnAttente.TextSize = New System.Drawing.Size(0, 0)
        ' Hiding the item text and zeroing its size and distance give the check box the whole item
        ' width, since the check edit shows its own caption.
        lciselectionEuroVirEncoursEnAttente.TextToControlDistance = 0
        lciselectionEuroVirEncoursEnAttente.TextVisible = False
        '
        'lciselectionEuroVirEncoursRemisEtNonExecutes
        '
        lciselectionEuroVirEncoursRemisEtNonExecutes.Control = ceselectionEuroVirEncoursRemisEtNonExecutes
        lciselectionEuroVirEncoursRemisEtNonExecutes.CustomizationFormText = "lciselectionVirementEncoursRemisEtNonExecutes"
        lciselectionEuroVirEncoursRemisEtNonExecutes.Location = New System.Drawing.Point(314, 52)
        lciselectionEuroVirEncoursRemisEtNonExecutes.MaxSize = New System.Drawing.Size(0, 28)
        lciselectionEuroVirEncoursRemisEtNonExecutes.MinSize = New System.Drawing.Size(111, 28)
        lciselectionEuroVirEncoursRemisEtNonExecutes.Name = "lciselectionVirementEncoursRemisEtNonExecutes"
        lciselectionEuroVirEncoursRemisEtNonExecutes.Size = New System.Drawing.Size(450, 28)
        lciselectionEuroVirEncoursRemisEtNonExecutes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroVirEncoursRemisEtNonExecutes.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        lciselectionEuroVirEncoursRemisEtNonExecutes.Text = "lciselectionVirementEncoursRemisEtNonExecutes"
        lciselectionEuroVirEncoursRemisEtNonExecutes.TextSize = New System.Drawing.Size(0, 0)
        lciselectionEuroVirEncoursRemisEtNonExecutes.TextToControlDistance = 0
        lciselectionEuroVirEncoursRemisEtNonExecutes.TextVisible = False
        '
        'esiselectionEuroVirEncours2
        '
        esiselectionEuroVirEncours2.CustomizationFormText = "esiselectionVirementEncours2"
        esiselectionEuroVirEncours2.Location = New System.Drawing.Point(305, 24)
        ' A MaxSize width equal to the MinSize width of 9 fixes the gap between columns at 9
        ' pixels while its height stays free; it runs from y 24 for 100 pixels, 24 + 100 = 124.
        esiselectionEuroVirEncours2.MaxSize = New System.Drawing.Size(9, 0)
        esiselectionEuroVirEncours2.MinSize = New System.Drawing.Size(9, 1)
        esiselectionEuroVirEncours2.Name = "esiselectionVirementEncours2"
        esiselectionEuroVirEncours2.Size = New System.Drawing.Size(9, 100)
        esiselectionEuroVirEncours2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroVirEncours2.Text = "esiselectionVirementEncours2"
        esiselectionEuroVirEncours2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciselectionEuroVirEncoursPourLeGroupe
        '
        lciselectionEuroVirEncoursPourLeGroupe.Control = cboselectionEuroVirEncoursGroupe
        lciselectionEuroVirEncoursPourLeGroupe.CustomizationFormText = "Pour le groupe :"
        lciselectionEuroVirEncoursPourLeGroupe.Location = New System.Drawing.Point(0, 55)
        ' This item's width is capped at 330, while the beneficiary code item above has no width
        ' cap.
        lciselectionEuroVirEncoursPourLeGroupe.MaxSize = New System.Drawing.Size(330, 31)
        lciselectionEuroVirEncoursPourLeGroupe.MinSize = New System.Drawing.Size(206, 31)
        lciselectionEuroVirEncoursPourLeGroupe.Name = "lciselectionVirementEncoursPourLeGroupe"
        lciselectionEuroVirEncoursPourLeGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciselectionEuroVirEncoursPourLeGroupe.Size = New System.Drawing.Size(305, 31)
        lciselectionEuroVirEncoursPourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroVirEncoursPourLeGroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        lciselectionEuroVirEncoursPourLeGroupe.Text = "Pour le groupe :"
        lciselectionEuroVirEncoursPourLeGroupe.TextSize = New System.Drawing.Size(90, 13)
        '
        'lciselectionEuroVirEncoursRemisEtExecutes
        '
        lciselectionEuroVirEncoursRemisEtExecutes.Control = ceselectionEuroVirEncoursRemisEtExecutes
        lciselectionEuroVirEncoursRemisEtExecutes.CustomizationFormText = "lciselectionVirementEncoursRemisEtExecutes"
        lciselectionEuroVirEncoursRemisEtExecutes.Location = New System.Drawing.Point(314, 80)
        lciselectionEuroVirEncoursRemisEtExecutes.MaxSize = New System.Drawing.Size(0, 28)
        lciselectionEuroVirEncoursRemisEtExecutes.MinSize = New System.Drawing.Size(111, 28)
        lciselectionEuroVirEncoursRemisEtExecutes.Name = "lciselectionEuroVirEncoursRemisEtExecutes"
        lciselectionEuroVirEncoursRemisEtExecutes.Size = New System.Drawing.Size(450, 28)
        lciselectionEuroVirEncoursRemisEtExecutes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroVirEncoursRemisEtExecutes.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        lciselectionEuroVirEncoursRemisEtExecutes.Text = "lciselectionEuroVirEncoursRemisEtExecutes"
        lciselectionEuroVirEncoursRemisEtExecutes.TextSize = New System.Drawing.Size(0, 0)
        lciselectionEuroVirEncoursRemisEtExecutes.TextToControlDistance = 0
        lciselectionEuroVirEncoursRemisEtExecutes.TextVisible = False
        '
        'esiselectionEuroVirEncours1
        '
        esiselectionEuroVirEncours1.CustomizationFormText = "esiselectionVirementEncours1"
        ' Left-column filler under the group row: 86 is 55 + 31, and height 38 takes the column to
        ' 86 + 38 = 124.
        esiselectionEuroVirEncours1.Location = New System.Drawing.Point(0, 86)
        esiselectionEuroVirEncours1.MinSize = New System.Drawing.Size(1, 1)
        esiselectionEuroVirEncours1.Name = "esiselectionVirementEncours1"
        esiselectionEuroVirEncours1.Size = New System.Drawing.Size(305, 38)
        esiselectionEuroVirEncours1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroVirEncours1.Text = "esiselectionVirementEncours1"
        esiselectionEuroVirEncours1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionEuroVirEncours3
        '
        esiselectionEuroVirEncours3.CustomizationFormText = "esiselectionVirementEncours3"
        ' Right-column filler under the last check box: 108 is 80 + 28, and 108 + 16 = 124 closes
        ' the column at the root's height.
        esiselectionEuroVirEncours3.Location = New System.Drawing.Point(314, 108)
        esiselectionEuroVirEncours3.MinSize = New System.Drawing.Size(1, 1)
        esiselectionEuroVirEncours3.Name = "esiselectionVirementEncours3"
        esiselectionEuroVirEncours3.Size = New System.Drawing.Size(450, 16)
        esiselectionEuroVirEncours3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroVirEncours3.Text = "esiselectionVirementEncours3"
        esiselectionEuroVirEncours3.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcselectionEuroVirEncours
        '
        pcselectionEuroVirEncours.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The layout control goes into the panel before the panel goes into the host, so the full
        ' tree is in place when the host receives it.
        pcselectionEuroVirEncours.Controls.Add(lcselectionEuroVirEncours)
        pcselectionEuroVirEncours.Location = New System.Drawing.Point(0, 0)
        pcselectionEuroVirEncours.Name = "pcselectionEuroVirEncours"
        pcselectionEuroVirEncours.Size = New System.Drawing.Size(1117, 124)
        pcselectionEuroVirEncours.TabIndex = 9
        ' Docking to fill makes the panel follow the size of kpSelection_SCT6.
        pcselectionEuroVirEncours.Dock = DockStyle.Fill
        '
        'kpSelection_SCT6
        '
        General.gfrmMainForm.kpSelection_SCT6.Controls.Add(pcselectionEuroVirEncours)
        '
        'fin
        '
        CType(lcselectionEuroVirEncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' The EndInit calls mirror the BeginInit calls above one for one; ResumeLayout(False)
        ' resumes without forcing an immediate layout pass, which is left to the outer containers'
        ' ResumeLayout(True) calls below.
        lcselectionEuroVirEncours.ResumeLayout(False)
        CType(ceselectionEuroVirEncoursRemisEtNonExecutes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionEuroVirEncoursEnAttente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionEuroVirEncoursRemisEtExecutes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionEuroVirEncours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroVirEncoursSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroVirEncoursCodeBeneficiaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroVirEncours4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroVirEncoursEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroVirEncoursRemisEtNonExecutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroVirEncours2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroVirEncoursPourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroVirEncoursRemisEtExecutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroVirEncours1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroVirEncours3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionEuroVirEncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs the pending layout, inner panel first and then the host, so the
        ' new panel takes its docked size inside kpSelection_SCT6 straight away.
        pcselectionEuroVirEncours.ResumeLayout(True)
        General.gfrmMainForm.kpSelection_SCT6.ResumeLayout(True)
    End Sub

#End Region

End Module
