' Builds the search-criteria panel for transfers in progress at run time and places it in the main
' form's kpSelection_25 container. It creates the panel's parts: a DevExpress LayoutControl with
' two Krypton drop-down lists, three check boxes, their layout items and filler items. It wires
' them into one root layout group and wraps the layout control in a borderless panel. Each control
' goes into a module member rather than a local, so the user's choices stay reachable after the
' method returns. The body follows the designer's order: create everything, suspend and
' begin-init, set properties, attach, then end-init and resume layout.
Partial Module Recherche
    ''' <summary>
    ''' Runs in three fixed phases (create, configure, finish), and the phases cannot be reordered.
    ''' Properties set later refer to objects from the first phase, such as Root, Control,
    ''' StyleController and AddRange. Each call builds fresh controls and adds one more panel to
    ''' kpSelection_25, next to any panel added before.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheVIR_EN_COURS()
        ' Every object is created before any property is set, because the configuration below
        ' links them to each other. For example, a layout item's Control needs its editor, and the
        ' group's AddRange needs all ten items to exist already.
        lcselectionVirementEncours = New DevExpress.XtraLayout.LayoutControl()
        ceselectionVirementEncoursRemiseEtNonExecutes = New DevExpress.XtraEditors.CheckEdit()
        ceselectionVirementEncoursEnAttente = New DevExpress.XtraEditors.CheckEdit()
        cboselectionVirementEncoursPourLeGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        cboselectionVirementEncoursCodeBenef = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        ceselectionVirementEncoursRemisEtExecutes = New DevExpress.XtraEditors.CheckEdit()
        lcgselectionVirementEncours = New DevExpress.XtraLayout.LayoutControlGroup()
        esiselectionVirementEncoursSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem()
        lciselectionVirementEncoursCodeBenef = New DevExpress.XtraLayout.LayoutControlItem()
        esiselectionVirementEncours4 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciselectionVirementEncoursEnAttente = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionVirementEncoursRemisEtNonExecutes = New DevExpress.XtraLayout.LayoutControlItem()
        esiselectionVirementEncours2 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciselectionVirementEncoursPourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionVirementEncoursRemisEtExecutes = New DevExpress.XtraLayout.LayoutControlItem()
        esiselectionVirementEncours1 = New DevExpress.XtraLayout.EmptySpaceItem()
        esiselectionVirementEncours3 = New DevExpress.XtraLayout.EmptySpaceItem()
        pcselectionVirementEncours = New DevExpress.XtraEditors.PanelControl()
        ' BeginInit on each ISupportInitialize component postpones initialization work that
        ' depends on other properties until the matching EndInit calls at the end. Every BeginInit
        ' here has one EndInit later, and the two lists must stay paired if a control is added or
        ' removed.
        CType(lcselectionVirementEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending layout stops the layout control from recalculating item positions after every
        ' property assignment; it is resumed only after all items are in place.
        lcselectionVirementEncours.SuspendLayout()
        CType(ceselectionVirementEncoursRemiseEtNonExecutes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionVirementEncoursEnAttente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionVirementEncoursRemisEtExecutes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionVirementEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirementEncoursSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirementEncoursCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirementEncours4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirementEncoursEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirementEncoursRemisEtNonExecutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirementEncours2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirementEncoursPourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirementEncoursRemisEtExecutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirementEncours1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirementEncours3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionVirementEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionVirementEncours.SuspendLayout()
        ' The host container on the main form is suspended too, because the new panel is added to
        ' it below; the ResumeLayout(True) at the very end is what finally lays it out.
        General.gfrmMainForm.kpSelection_25.SuspendLayout()
        '
        'lcselectionVirementEncours
        '
        lcselectionVirementEncours.AllowCustomizationMenu = False
        ' The editors must be children of the layout control and also be bound to a layout item
        ' through its Control property. The layout item, not the editor's own Location, decides
        ' where each editor is drawn.
        lcselectionVirementEncours.Controls.Add(ceselectionVirementEncoursRemiseEtNonExecutes)
        lcselectionVirementEncours.Controls.Add(ceselectionVirementEncoursEnAttente)
        lcselectionVirementEncours.Controls.Add(cboselectionVirementEncoursPourLeGroupe)
        lcselectionVirementEncours.Controls.Add(cboselectionVirementEncoursCodeBenef)
        lcselectionVirementEncours.Controls.Add(ceselectionVirementEncoursRemisEtExecutes)
        ' Fill docking means the real size follows the parent panel; 1135 by 115 is only the
        ' starting size, shared by the root group and the wrapping panel.
        lcselectionVirementEncours.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionVirementEncours.Location = New System.Drawing.Point(0, 0)
        lcselectionVirementEncours.Name = "lcselectionVirementEncours"
        ' The root group holds every layout item, so the Location values of those items, not of
        ' the editors, define the panel's grid.
        lcselectionVirementEncours.Root = lcgselectionVirementEncours
        lcselectionVirementEncours.Size = New System.Drawing.Size(1135, 115)
        lcselectionVirementEncours.TabIndex = 1
        lcselectionVirementEncours.Text = "lcselectionVirementEuropeenEnAttente"
        ' Automatic tab order is turned off, so the TabIndex values decide keyboard order: code
        ' bénéficiaire (1), pour le groupe (2), en attente (3), remis et non exécutés (4), remis
        ' et exécutés (5).
        lcselectionVirementEncours.OptionsFocus.EnableAutoTabOrder = False
        '
        'ceselectionVirementEncoursRemiseEtNonExecutes
        '
        ceselectionVirementEncoursRemiseEtNonExecutes.Location = New System.Drawing.Point(423, 57)
        ' This editor Location matches what the layout item yields: the item sits at (421, 52)
        ' with padding left 2 and top 5, giving (423, 57). The item width of 354 minus 2 and 2 of
        ' padding gives the 350 width set below.
        ceselectionVirementEncoursRemiseEtNonExecutes.MinimumSize = New System.Drawing.Size(100, 0)
        ceselectionVirementEncoursRemiseEtNonExecutes.Name = "ceselectionVirementEncoursRemiseEtNonExecutes"
        ' The check box shows its own caption, because its layout item hides the item text
        ' (TextVisible False).
        ceselectionVirementEncoursRemiseEtNonExecutes.Properties.Caption = "Remis et non exécutés"
        ceselectionVirementEncoursRemiseEtNonExecutes.Size = New System.Drawing.Size(350, 18)
        ' Using the layout control as StyleController makes this editor take its appearance from
        ' the layout control, in the same way as the other two check boxes.
        ceselectionVirementEncoursRemiseEtNonExecutes.StyleController = lcselectionVirementEncours
        ceselectionVirementEncoursRemiseEtNonExecutes.TabIndex = 4
        '
        'ceselectionVirementEncoursEnAttente
        '
        ceselectionVirementEncoursEnAttente.EditValue = True
        ' Of the three status boxes, only En attente starts checked (EditValue True just above);
        ' the other two start cleared. Its position (423, 29) comes from item (421, 24) plus
        ' padding 2 and 5.
        ceselectionVirementEncoursEnAttente.Location = New System.Drawing.Point(423, 29)
        ceselectionVirementEncoursEnAttente.MinimumSize = New System.Drawing.Size(100, 0)
        ceselectionVirementEncoursEnAttente.Name = "ceselectionVirementEncoursEnAttente"
        ceselectionVirementEncoursEnAttente.Properties.Caption = "En attente"
        ceselectionVirementEncoursEnAttente.Size = New System.Drawing.Size(350, 18)
        ceselectionVirementEncoursEnAttente.StyleController = lcselectionVirementEncours
        ceselectionVirementEncoursEnAttente.TabIndex = 3
        '
        'cboselectionVirementEncoursPourLeGroupe
        '
        cboselectionVirementEncoursPourLeGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' With DropDownList style, the user can only choose an existing entry and cannot type.
        ' This method adds no entries, so the list stays empty until items are added. The
        ' drop-down part is 372 wide, wider than the 311-pixel box.
        cboselectionVirementEncoursPourLeGroupe.DropDownWidth = 372
        cboselectionVirementEncoursPourLeGroupe.FormattingEnabled = False
        cboselectionVirementEncoursPourLeGroupe.Location = New System.Drawing.Point(99, 60)
        ' A maximum height of 0 leaves the height unconstrained while capping the width at 330.
        ' The minimum of 100 by 20 keeps the box usable when the panel shrinks.
        cboselectionVirementEncoursPourLeGroupe.MaximumSize = New System.Drawing.Size(330, 0)
        cboselectionVirementEncoursPourLeGroupe.MinimumSize = New System.Drawing.Size(100, 20)
        cboselectionVirementEncoursPourLeGroupe.Name = "cboselectionVirementEncoursPourLeGroupe"
        cboselectionVirementEncoursPourLeGroupe.Size = New System.Drawing.Size(311, 21)
        cboselectionVirementEncoursPourLeGroupe.TabIndex = 2
        '
        'cboselectionVirementEncoursCodeBenef
        '
        cboselectionVirementEncoursCodeBenef.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' Configured exactly like the group list: a pick-only drop-down 372 wide, with width held
        ' between 100 and 330.
        cboselectionVirementEncoursCodeBenef.DropDownWidth = 372
        cboselectionVirementEncoursCodeBenef.FormattingEnabled = False
        ' The position (99, 29) follows from its layout item at (0, 24). Left padding 5 plus the
        ' 90-pixel label plus a 4-pixel gap gives 99, and the top padding of 5 gives 29. The width
        ' 311 equals the item width of 412 minus padding 5 and 2, minus 90, minus 4.
        cboselectionVirementEncoursCodeBenef.Location = New System.Drawing.Point(99, 29)
        cboselectionVirementEncoursCodeBenef.MaximumSize = New System.Drawing.Size(330, 0)
        cboselectionVirementEncoursCodeBenef.MinimumSize = New System.Drawing.Size(100, 20)
        cboselectionVirementEncoursCodeBenef.Name = "cboselectionVirementEncoursCodeBenef"
        cboselectionVirementEncoursCodeBenef.Size = New System.Drawing.Size(311, 21)
        cboselectionVirementEncoursCodeBenef.TabIndex = 1
        '
        'ceselectionVirementEncoursRemisEtExecutes
        '
        ceselectionVirementEncoursRemisEtExecutes.Location = New System.Drawing.Point(423, 85)
        ceselectionVirementEncoursRemisEtExecutes.MinimumSize = New System.Drawing.Size(100, 0)
        ceselectionVirementEncoursRemisEtExecutes.Name = "ceselectionVirementEncoursRemisEtExecutes"
        ceselectionVirementEncoursRemisEtExecutes.Properties.Caption = "Remis et exécutés"
        ceselectionVirementEncoursRemisEtExecutes.Size = New System.Drawing.Size(350, 18)
        ceselectionVirementEncoursRemisEtExecutes.StyleController = lcselectionVirementEncours
        ceselectionVirementEncoursRemisEtExecutes.TabIndex = 5
        '
        'lcgselectionVirementEncours
        '
        lcgselectionVirementEncours.CustomizationFormText = "LayoutControlGroup30"
        ' With hidden borders and hidden text, the root group draws no frame or caption and only
        ' arranges its items.
        lcgselectionVirementEncours.GroupBordersVisible = False
        ' The items form a grid inside 1135 by 115. A header spans x 0 to 775 in the top 24 rows.
        ' The left column (0 to 412) holds code bénéficiaire at y 24, pour le groupe at y 55 and
        ' filler from 86. A 9-pixel spacer sits at 412 to 421. The check column (421 to 775) has
        ' boxes at y 24, 52 and 80 and filler from 108. A right filler covers x 775 to 1135 at
        ' full height.
        lcgselectionVirementEncours.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiselectionVirementEncoursSelectionnezVosCriteres, lciselectionVirementEncoursCodeBenef, esiselectionVirementEncours4, lciselectionVirementEncoursEnAttente, lciselectionVirementEncoursRemisEtNonExecutes, esiselectionVirementEncours2, lciselectionVirementEncoursPourLeGroupe, lciselectionVirementEncoursRemisEtExecutes, esiselectionVirementEncours1, esiselectionVirementEncours3})
        lcgselectionVirementEncours.Location = New System.Drawing.Point(0, 0)
        lcgselectionVirementEncours.Name = "lcgselectionVirementEncours"
        lcgselectionVirementEncours.Size = New System.Drawing.Size(1135, 115)
        ' Zero spacing on the group lets the items touch the edges, so the coordinates above start
        ' at exactly 0 and end at exactly 1135 and 115.
        lcgselectionVirementEncours.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionVirementEncours.Text = "lcgselectionVirementEncours"
        lcgselectionVirementEncours.TextVisible = False
        '
        'esiselectionVirementEncoursSelectionnezVosCriteres
        '
        esiselectionVirementEncoursSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont must be True, or the bold Tahoma font assigned just above is ignored and the
        ' header caption keeps the default font.
        esiselectionVirementEncoursSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esiselectionVirementEncoursSelectionnezVosCriteres.CustomizationFormText = "Sélectionnez vos critères de visualisation"
        esiselectionVirementEncoursSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        ' A width of 0 in MaxSize means no width cap. Equal minimum and maximum heights of 24 pin
        ' the header row at 24 pixels, which is why the first editors start at y 24.
        esiselectionVirementEncoursSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 24)
        esiselectionVirementEncoursSelectionnezVosCriteres.MinSize = New System.Drawing.Size(10, 24)
        esiselectionVirementEncoursSelectionnezVosCriteres.Name = "esiselectionVirementEncoursSelectionnezVosCriteres"
        esiselectionVirementEncoursSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        esiselectionVirementEncoursSelectionnezVosCriteres.Size = New System.Drawing.Size(775, 24)
        ' Custom size constraints make the layout honor the MinSize and MaxSize given here; the
        ' same setting is repeated on every item for that reason.
        esiselectionVirementEncoursSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirementEncoursSelectionnezVosCriteres.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        esiselectionVirementEncoursSelectionnezVosCriteres.Text = "Sélectionnez vos critères de visualisation"
        esiselectionVirementEncoursSelectionnezVosCriteres.TextSize = New System.Drawing.Size(90, 0)
        ' An empty-space item hosts no editor; with its text made visible, it serves as a bold
        ' heading line above the criteria.
        esiselectionVirementEncoursSelectionnezVosCriteres.TextVisible = True
        '
        'lciselectionVirementEncoursCodeBenef
        '
        lciselectionVirementEncoursCodeBenef.Control = cboselectionVirementEncoursCodeBenef
        lciselectionVirementEncoursCodeBenef.CustomizationFormText = "Code bénéficiaire :"
        lciselectionVirementEncoursCodeBenef.Location = New System.Drawing.Point(0, 24)
        ' The item's width may range from 206 to 440, while its height is fixed at 31 because
        ' MinSize and MaxSize share it.
        lciselectionVirementEncoursCodeBenef.MaxSize = New System.Drawing.Size(440, 31)
        lciselectionVirementEncoursCodeBenef.MinSize = New System.Drawing.Size(206, 31)
        lciselectionVirementEncoursCodeBenef.Name = "lciselectionVirementEncoursCodeBenef"
        lciselectionVirementEncoursCodeBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionVirementEncoursCodeBenef.Size = New System.Drawing.Size(412, 31)
        lciselectionVirementEncoursCodeBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirementEncoursCodeBenef.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionVirementEncoursCodeBenef.Text = "Code bénéficiaire :"
        ' The 90-pixel label width matches the one on the pour le groupe item, so both drop-down
        ' lists start at the same x of 99.
        lciselectionVirementEncoursCodeBenef.TextSize = New System.Drawing.Size(90, 13)
        '
        'esiselectionVirementEncours4
        '
        esiselectionVirementEncours4.CustomizationFormText = "esiselectionVirementEncours4"
        ' This right-hand filler sits at x 775 (421 + 354) and is 360 wide, so the row ends at
        ' 1135. Its height of 115 covers the whole panel. It has no MaxSize, so it can take width
        ' that the capped items cannot.
        esiselectionVirementEncours4.Location = New System.Drawing.Point(775, 0)
        esiselectionVirementEncours4.MinSize = New System.Drawing.Size(1, 1)
        esiselectionVirementEncours4.Name = "esiselectionVirementEncours4"
        esiselectionVirementEncours4.Size = New System.Drawing.Size(360, 115)
        esiselectionVirementEncours4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirementEncours4.Text = "esiselectionVirementEncours4"
        esiselectionVirementEncours4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciselectionVirementEncoursEnAttente
        '
        lciselectionVirementEncoursEnAttente.Control = ceselectionVirementEncoursEnAttente
        lciselectionVirementEncoursEnAttente.CustomizationFormText = "lciselectionVirementEncoursEnAttente"
        lciselectionVirementEncoursEnAttente.Location = New System.Drawing.Point(421, 24)
        ' Width is unbounded (0) and height is fixed at 28. The three check items stack at y 24,
        ' 52 and 80, each 28 below the last.
        lciselectionVirementEncoursEnAttente.MaxSize = New System.Drawing.Size(0, 28)
        lciselectionVirementEncoursEnAttente.MinSize = New System.Drawing.Size(111, 28)
        lciselectionVirementEncoursEnAttente.Name = "lciselectionVirementEncoursEnAttente"
        ' Left padding here is 2, against 5 on the list items, because the 9-pixel spacer already
        ' separates this column from the lists.
        lciselectionVirementEncoursEnAttente.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionVirementEncoursEnAttente.Size = New System.Drawing.Size(354, 28)
        lciselectionVirementEncoursEnAttente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirementEncoursEnAttente.Text = "lciselectionVirementEncoursEnAttente"
        lciselectionVirementEncoursEnAttente.TextSize = New System.Drawing.Size(0, 0)
        ' With no gap and hidden item text, the check box fills the item apart from its padding;
        ' its visible label comes from Properties.Caption instead.
        lciselectionVirementEncoursEnAttente.TextToControlDistance = 0
        lciselectionVirementEncoursEnAttente.TextVisible = False
        '
        'lciselectionVirementEncoursRemisEtNonExecutes
        '
        lciselectionVirementEncoursRemisEtNonExecutes.Control = ceselectionVirementEncoursRemiseEtNonExecutes
        lciselectionVirementEncoursRemisEtNonExecutes.CustomizationFormText = "lciselectionVirementEncoursRemisEtNonExecutes"
        lciselectionVirementEncoursRemisEtNonExecutes.Location = New System.Drawing.Point(421, 52)
        lciselectionVirementEncoursRemisEtNonExecutes.MaxSize = New System.Drawing.Size(0, 28)
        lciselectionVirementEncoursRemisEtNonExecutes.MinSize = New System.Drawing.Size(111, 28)
        lciselectionVirementEncoursRemisEtNonExecutes.Name = "lciselectionVirementEncoursRemisEtNonExecutes"
        lciselectionVirementEncoursRemisEtNonExecutes.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionVirementEncoursRemisEtNonExecutes.Size = New System.Drawing.Size(354, 28)
        lciselectionVirementEncoursRemisEtNonExecutes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirementEncoursRemisEtNonExecutes.Text = "lciselectionVirementEncoursRemisEtNonExecutes"
        lciselectionVirementEncoursRemisEtNonExecutes.TextSize = New System.Drawing.Size(0, 0)
        lciselectionVirementEncoursRemisEtNonExecutes.TextToControlDistance = 0
        lciselectionVirementEncoursRemisEtNonExecutes.TextVisible = False
        '
        'esiselectionVirementEncours2
        '
        esiselectionVirementEncours2.CustomizationFormText = "esiselectionVirementEncours2"
        esiselectionVirementEncours2.Location = New System.Drawing.Point(412, 24)
        ' This spacer can be between 1 and 10 wide and starts at 9. It separates the left column
        ' (ending at 412) from the check column (starting at 421) and spans the 91 rows below the
        ' header.
        esiselectionVirementEncours2.MaxSize = New System.Drawing.Size(10, 0)
        esiselectionVirementEncours2.MinSize = New System.Drawing.Size(1, 1)
        esiselectionVirementEncours2.Name = "esiselectionVirementEncours2"
        esiselectionVirementEncours2.Size = New System.Drawing.Size(9, 91)
        esiselectionVirementEncours2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirementEncours2.Text = "esiselectionVirementEncours2"
        esiselectionVirementEncours2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciselectionVirementEncoursPourLeGroupe
        '
        lciselectionVirementEncoursPourLeGroupe.Control = cboselectionVirementEncoursPourLeGroupe
        lciselectionVirementEncoursPourLeGroupe.CustomizationFormText = "Pour le groupe :"
        ' Placed at y 55, which is 24 plus the 31-pixel height of the code bénéficiaire row above
        ' it.
        lciselectionVirementEncoursPourLeGroupe.Location = New System.Drawing.Point(0, 55)
        lciselectionVirementEncoursPourLeGroupe.MaxSize = New System.Drawing.Size(440, 31)
        lciselectionVirementEncoursPourLeGroupe.MinSize = New System.Drawing.Size(206, 31)
        lciselectionVirementEncoursPourLeGroupe.Name = "lciselectionVirementEncoursPourLeGroupe"
        lciselectionVirementEncoursPourLeGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionVirementEncoursPourLeGroupe.Size = New System.Drawing.Size(412, 31)
        lciselectionVirementEncoursPourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirementEncoursPourLeGroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionVirementEncoursPourLeGroupe.Text = "Pour le groupe :"
        ' Same 90-by-13 label box as the code bénéficiaire item, so the labels and lists of both
        ' rows line up.
        lciselectionVirementEncoursPourLeGroupe.TextSize = New System.Drawing.Size(90, 13)
        '
        'lciselectionVirementEncoursRemisEtExecutes
        '
        lciselectionVirementEncoursRemisEtExecutes.Control = ceselectionVirementEncoursRemisEtExecutes
        lciselectionVirementEncoursRemisEtExecutes.CustomizationFormText = "lciselectionVirementEncoursRemisEtExecutes"
        ' Placed at y 80, which is 52 + 28; this is the last of the three status boxes.
        lciselectionVirementEncoursRemisEtExecutes.Location = New System.Drawing.Point(421, 80)
        lciselectionVirementEncoursRemisEtExecutes.MaxSize = New System.Drawing.Size(0, 28)
        lciselectionVirementEncoursRemisEtExecutes.MinSize = New System.Drawing.Size(111, 28)
        lciselectionVirementEncoursRemisEtExecutes.Name = "lciselectionVirementEncoursRemisEtExecutes"
        lciselectionVirementEncoursRemisEtExecutes.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionVirementEncoursRemisEtExecutes.Size = New System.Drawing.Size(354, 28)
        lciselectionVirementEncoursRemisEtExecutes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirementEncoursRemisEtExecutes.Text = "lciselectionVirementEncoursRemisEtExecutes"
        lciselectionVirementEncoursRemisEtExecutes.TextSize = New System.Drawing.Size(0, 0)
        lciselectionVirementEncoursRemisEtExecutes.TextToControlDistance = 0
        lciselectionVirementEncoursRemisEtExecutes.TextVisible = False
        '
        'esiselectionVirementEncours1
        '
        esiselectionVirementEncours1.CustomizationFormText = "esiselectionVirementEncours1"
        ' This filler starts at y 86 (55 + 31) and is 29 tall, so the left column ends exactly at
        ' 115.
        esiselectionVirementEncours1.Location = New System.Drawing.Point(0, 86)
        esiselectionVirementEncours1.MinSize = New System.Drawing.Size(1, 1)
        esiselectionVirementEncours1.Name = "esiselectionVirementEncours1"
        esiselectionVirementEncours1.Size = New System.Drawing.Size(412, 29)
        esiselectionVirementEncours1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirementEncours1.Text = "esiselectionVirementEncours1"
        esiselectionVirementEncours1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionVirementEncours3
        '
        esiselectionVirementEncours3.CustomizationFormText = "esiselectionVirementEncours3"
        ' This filler starts at y 108 (80 + 28) and is 7 tall, closing the check column at 115.
        esiselectionVirementEncours3.Location = New System.Drawing.Point(421, 108)
        esiselectionVirementEncours3.MinSize = New System.Drawing.Size(1, 1)
        esiselectionVirementEncours3.Name = "esiselectionVirementEncours3"
        esiselectionVirementEncours3.Size = New System.Drawing.Size(354, 7)
        esiselectionVirementEncours3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirementEncours3.Text = "esiselectionVirementEncours3"
        esiselectionVirementEncours3.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcselectionVirementEncours
        '
        pcselectionVirementEncours.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The borderless panel only wraps the layout control, and it is the panel that is handed
        ' to kpSelection_25, just below.
        pcselectionVirementEncours.Controls.Add(lcselectionVirementEncours)
        pcselectionVirementEncours.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionVirementEncours.Location = New System.Drawing.Point(0, 0)
        pcselectionVirementEncours.Name = "pcselectionVirementEncours"
        pcselectionVirementEncours.Size = New System.Drawing.Size(1135, 115)
        pcselectionVirementEncours.TabIndex = 9
        '
        'kpSelection_25
        '
        General.gfrmMainForm.kpSelection_25.Controls.Add(pcselectionVirementEncours)
        ' The EndInit calls repeat the BeginInit list one for one. They run only after the panel
        ' has been added to kpSelection_25 just above, so each component finishes initializing
        ' with its full parent chain in place.
        CType(lcselectionVirementEncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' False resumes without forcing a layout pass here; the pass comes from the
        ' ResumeLayout(True) calls on the outer containers below.
        lcselectionVirementEncours.ResumeLayout(False)
        CType(ceselectionVirementEncoursRemiseEtNonExecutes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionVirementEncoursEnAttente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionVirementEncoursRemisEtExecutes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionVirementEncours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirementEncoursSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirementEncoursCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirementEncours4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirementEncoursEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirementEncoursRemisEtNonExecutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirementEncours2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirementEncoursPourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirementEncoursRemisEtExecutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirementEncours1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirementEncours3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionVirementEncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' True performs the layout that was held back, so the panel and its docked layout control
        ' take their real size inside the host.
        pcselectionVirementEncours.ResumeLayout(True)
        ' The host is resumed last, so its layout runs once with the new panel already complete.
        General.gfrmMainForm.kpSelection_25.ResumeLayout(True)
    End Sub

End Module
