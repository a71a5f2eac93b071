' Builds, at run time, the selection panel for international transfers that are still pending, and
' docks it into gfrmMainForm.kpSelection_87. The single method creates every control and layout
' item and stores each one in a module-level field of Recherche, so other parts of the module can
' read the criteria later. A left column holds three drop-down lists: beneficiary code, group and
' currency. A right column holds three status check boxes: pending, submitted and not executed,
' and submitted and executed. Setup runs between BeginInit/SuspendLayout and the matching
' EndInit/ResumeLayout calls so the layout is computed once, at the end.
Partial Module Recherche

#Region "Objets et méthodes de la méthode d'affichage du panel de selection des virements internationaux en attente"
    ''' <summary>
    ''' Every call assigns new instances to the shared fields and adds another panel to
    ''' kpSelection_87, so the fields always point at the controls from the latest call. The
    ''' drop-down lists get no items in this method, so they start empty until something else fills
    ''' them.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheVIRINT_EN_COURS()

        ' The editors are created first. The layout items created next refer to them through their
        ' Control property, so they must exist before that property is set further down.
        lcselectionVirIntEncours = New DevExpress.XtraLayout.LayoutControl
        cboselectionVirIntEncoursPourLaDevise = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        ceselectionVirIntEncoursRemisEtNonExecutes = New DevExpress.XtraEditors.CheckEdit
        ceselectionVirIntEncoursEnAttente = New DevExpress.XtraEditors.CheckEdit
        cboselectionVirIntEncoursPourLeGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        cboselectionVirIntEncoursCodeBeneficiaire = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        ceselectionVirIntEncoursRemisEtExecutes = New DevExpress.XtraEditors.CheckEdit
        ' lcgselectionVirIntEncours becomes the root group of the layout control. The empty-space
        ' and layout items created after it are the cells of a grid that exactly covers the 1164 x
        ' 121 area.
        lcgselectionVirIntEncours = New DevExpress.XtraLayout.LayoutControlGroup
        esiselectionVirIntEncoursSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionVirIntEncoursCodeBeneficiaire = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionVirIntEncours4 = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionVirIntEncoursEnAttente = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionVirIntEncoursRemiseEtNonExecutes = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionVirIntEncours2 = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionVirIntEncoursPourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionVirIntEncoursRemiseEtExecutes = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionVirIntEncours1 = New DevExpress.XtraLayout.EmptySpaceItem
        esiselectionVirIntEncours3 = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionVirIntEncoursPourLaDevise = New DevExpress.XtraLayout.LayoutControlItem
        ' pcselectionVirIntEncours is the outer container. It is the only control added directly
        ' to kpSelection_87, and the layout control sits inside it.
        pcselectionVirIntEncours = New DevExpress.XtraEditors.PanelControl
        ' BeginInit is called on each ISupportInitialize component, and SuspendLayout on the
        ' containers, before any property is set. Without this, every Location, Size and
        ' constraint assignment could trigger its own layout pass against a half-built tree.
        CType(lcselectionVirIntEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionVirIntEncours.SuspendLayout()
        CType(ceselectionVirIntEncoursRemisEtNonExecutes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionVirIntEncoursEnAttente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionVirIntEncoursRemisEtExecutes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionVirIntEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirIntEncoursSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirIntEncoursCodeBeneficiaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirIntEncours4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirIntEncoursEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirIntEncoursRemiseEtNonExecutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirIntEncours2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirIntEncoursPourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirIntEncoursRemiseEtExecutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirIntEncours1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionVirIntEncours3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionVirIntEncoursPourLaDevise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionVirIntEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionVirIntEncours.SuspendLayout()
        ' The host panel on the main form is suspended as well, because the new panel is added to
        ' it before initialization ends.
        gfrmMainForm.kpSelection_87.SuspendLayout()
        '
        'lcselectionVirIntEncours
        '
        lcselectionVirIntEncours.AllowCustomizationMenu = False
        ' The editors must be children of the layout control so the layout items can position
        ' them. Their own Location values are then rewritten from the item geometry.
        lcselectionVirIntEncours.Controls.Add(cboselectionVirIntEncoursPourLaDevise)
        lcselectionVirIntEncours.Controls.Add(ceselectionVirIntEncoursRemisEtNonExecutes)
        lcselectionVirIntEncours.Controls.Add(ceselectionVirIntEncoursEnAttente)
        lcselectionVirIntEncours.Controls.Add(cboselectionVirIntEncoursPourLeGroupe)
        lcselectionVirIntEncours.Controls.Add(cboselectionVirIntEncoursCodeBeneficiaire)
        lcselectionVirIntEncours.Controls.Add(ceselectionVirIntEncoursRemisEtExecutes)
        ' Because of Dock Fill, the 1164 x 121 size is only the starting size; the real size
        ' follows pcselectionVirIntEncours, which is itself docked to fill the host panel.
        lcselectionVirIntEncours.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionVirIntEncours.Location = New System.Drawing.Point(0, 0)
        lcselectionVirIntEncours.Name = "lcselectionVirIntEncours"
        ' Assigning Root links the control to the group whose Items list defines the whole grid.
        ' Items not in that list are not displayed.
        lcselectionVirIntEncours.Root = lcgselectionVirIntEncours
        lcselectionVirIntEncours.Size = New System.Drawing.Size(1164, 121)
        lcselectionVirIntEncours.TabIndex = 3
        ' The Text and Name strings set throughout this method do not always match the field
        ' names. Any lookup by Name must use the exact string assigned here, not the field name.
        lcselectionVirIntEncours.Text = "lcselectionVirementEuropeenEnAttente"
        ' With automatic tab order off, the TabIndex values decide focus order: the three lists
        ' (1, 2, 3) and then the three check boxes (4, 5, 6), top to bottom in each column.
        lcselectionVirIntEncours.OptionsFocus.EnableAutoTabOrder = False
        '
        'cboselectionVirIntEncoursPourLaDevise
        '
        cboselectionVirIntEncoursPourLaDevise.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionVirIntEncoursPourLaDevise.DropDownWidth = 224
        cboselectionVirIntEncoursPourLaDevise.FormattingEnabled = False
        ' The y value of 91 is the item's top of 86 plus the top padding of 5. The same rule gives
        ' 29 and 60 for the two lists above.
        cboselectionVirIntEncoursPourLaDevise.Location = New System.Drawing.Point(99, 91)
        cboselectionVirIntEncoursPourLaDevise.Name = "cboselectionVirIntEncoursPourLaDevise"
        ' The 229 width follows from the layout item: the item is 330 wide, the editor starts at x
        ' 99, and the item's right padding is 2, so 330 - 2 - 99 = 229.
        cboselectionVirIntEncoursPourLaDevise.Size = New System.Drawing.Size(229, 21)
        cboselectionVirIntEncoursPourLaDevise.TabIndex = 3
        '
        'ceselectionVirIntEncoursRemisEtNonExecutes
        '
        ceselectionVirIntEncoursRemisEtNonExecutes.Location = New System.Drawing.Point(339, 57)
        ceselectionVirIntEncoursRemisEtNonExecutes.MinimumSize = New System.Drawing.Size(100, 0)
        ceselectionVirIntEncoursRemisEtNonExecutes.Name = "ceselectionVirIntEncoursRemisEtNonExecutes"
        ceselectionVirIntEncoursRemisEtNonExecutes.Properties.Caption = "Remis et non exécutés"
        ceselectionVirIntEncoursRemisEtNonExecutes.Size = New System.Drawing.Size(460, 18)
        ' Setting StyleController to the layout control makes each check box take its appearance
        ' from the layout control, not from its own settings.
        ceselectionVirIntEncoursRemisEtNonExecutes.StyleController = lcselectionVirIntEncours
        ceselectionVirIntEncoursRemisEtNonExecutes.TabIndex = 5
        '
        'ceselectionVirIntEncoursEnAttente
        '
        ceselectionVirIntEncoursEnAttente.EditValue = True
        ceselectionVirIntEncoursEnAttente.Location = New System.Drawing.Point(339, 29)
        ceselectionVirIntEncoursEnAttente.MinimumSize = New System.Drawing.Size(100, 0)
        ceselectionVirIntEncoursEnAttente.Name = "ceselectionVirIntEncoursEnAttente"
        ceselectionVirIntEncoursEnAttente.Properties.Caption = "En attente"
        ceselectionVirIntEncoursEnAttente.Size = New System.Drawing.Size(460, 18)
        ceselectionVirIntEncoursEnAttente.StyleController = lcselectionVirIntEncours
        ceselectionVirIntEncoursEnAttente.TabIndex = 4
        '
        'cboselectionVirIntEncoursPourLeGroupe
        '
        cboselectionVirIntEncoursPourLeGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionVirIntEncoursPourLeGroupe.DropDownWidth = 372
        cboselectionVirIntEncoursPourLeGroupe.FormattingEnabled = False
        cboselectionVirIntEncoursPourLeGroupe.Location = New System.Drawing.Point(99, 60)
        cboselectionVirIntEncoursPourLeGroupe.MinimumSize = New System.Drawing.Size(100, 20)
        cboselectionVirIntEncoursPourLeGroupe.Name = "cboselectionVirIntEncoursPourLeGroupe"
        cboselectionVirIntEncoursPourLeGroupe.Size = New System.Drawing.Size(229, 21)
        cboselectionVirIntEncoursPourLeGroupe.TabIndex = 2
        '
        'cboselectionVirIntEncoursCodeBeneficiaire
        '
        cboselectionVirIntEncoursCodeBeneficiaire.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionVirIntEncoursCodeBeneficiaire.DropDownWidth = 372
        cboselectionVirIntEncoursCodeBeneficiaire.FormattingEnabled = False
        cboselectionVirIntEncoursCodeBeneficiaire.Location = New System.Drawing.Point(99, 29)
        cboselectionVirIntEncoursCodeBeneficiaire.MinimumSize = New System.Drawing.Size(100, 20)
        cboselectionVirIntEncoursCodeBeneficiaire.Name = "cboselectionVirIntEncoursCodeBeneficiaire"
        cboselectionVirIntEncoursCodeBeneficiaire.Size = New System.Drawing.Size(229, 21)
        cboselectionVirIntEncoursCodeBeneficiaire.TabIndex = 1
        '
        'ceselectionVirIntEncoursRemisEtExecutes
        '
        ceselectionVirIntEncoursRemisEtExecutes.Location = New System.Drawing.Point(339, 85)
        ceselectionVirIntEncoursRemisEtExecutes.MinimumSize = New System.Drawing.Size(100, 0)
        ceselectionVirIntEncoursRemisEtExecutes.Name = "ceselectionVirIntEncoursRemisEtExecutes"
        ceselectionVirIntEncoursRemisEtExecutes.Properties.Caption = "Remis et exécutés"
        ceselectionVirIntEncoursRemisEtExecutes.Size = New System.Drawing.Size(460, 18)
        ceselectionVirIntEncoursRemisEtExecutes.StyleController = lcselectionVirIntEncours
        ceselectionVirIntEncoursRemisEtExecutes.TabIndex = 6
        '
        'lcgselectionVirIntEncours
        '
        lcgselectionVirIntEncours.CustomizationFormText = "LayoutControlGroup30"
        ' Group borders and the caption are hidden, and Spacing is zero, so the items fill the
        ' whole 1164 x 121 area with no frame around them.
        lcgselectionVirIntEncours.GroupBordersVisible = False
        ' These are the eleven cells of the grid. Their rows add up to the panel height: the left
        ' column is 24 + 31 + 31 + 31 + 4 = 121, and the right column is 24 + 28 + 28 + 28 + 13 =
        ' 121.
        lcgselectionVirIntEncours.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiselectionVirIntEncoursSelectionnezVosCriteres, lciselectionVirIntEncoursCodeBeneficiaire, esiselectionVirIntEncours4, lciselectionVirIntEncoursEnAttente, lciselectionVirIntEncoursRemiseEtNonExecutes, esiselectionVirIntEncours2, lciselectionVirIntEncoursPourLeGroupe, lciselectionVirIntEncoursRemiseEtExecutes, esiselectionVirIntEncours1, esiselectionVirIntEncours3, lciselectionVirIntEncoursPourLaDevise})
        lcgselectionVirIntEncours.Location = New System.Drawing.Point(0, 0)
        lcgselectionVirIntEncours.Name = "lcgselectionVirIntEncours"
        lcgselectionVirIntEncours.Size = New System.Drawing.Size(1164, 121)
        lcgselectionVirIntEncours.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionVirIntEncours.Text = "lcgselectionVirIntEncours"
        lcgselectionVirIntEncours.TextVisible = False
        '
        'esiselectionVirIntEncoursSelectionnezVosCriteres
        '
        esiselectionVirIntEncoursSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        esiselectionVirIntEncoursSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esiselectionVirIntEncoursSelectionnezVosCriteres.CustomizationFormText = "Sélectionnez vos critères de visualisation"
        esiselectionVirIntEncoursSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        ' A MaxSize width of 0 leaves the width unconstrained, while a minimum and maximum height
        ' of 24 fixes the heading row at 24 pixels.
        esiselectionVirIntEncoursSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 24)
        esiselectionVirIntEncoursSelectionnezVosCriteres.MinSize = New System.Drawing.Size(10, 24)
        esiselectionVirIntEncoursSelectionnezVosCriteres.Name = "esiselectionVirementEncoursSelectionnezVosCriteres"
        esiselectionVirIntEncoursSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        esiselectionVirIntEncoursSelectionnezVosCriteres.Size = New System.Drawing.Size(801, 24)
        ' SizeConstraintsType Custom is what makes the MinSize and MaxSize values take effect. The
        ' same setting is repeated on each item below.
        esiselectionVirIntEncoursSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirIntEncoursSelectionnezVosCriteres.Text = "Sélectionnez vos critères de visualisation"
        esiselectionVirIntEncoursSelectionnezVosCriteres.TextSize = New System.Drawing.Size(90, 0)
        ' TextVisible is set to True here, while the other empty-space items keep a zero TextSize,
        ' so only this one shows its caption.
        esiselectionVirIntEncoursSelectionnezVosCriteres.TextVisible = True
        '
        'lciselectionVirIntEncoursCodeBeneficiaire
        '
        lciselectionVirIntEncoursCodeBeneficiaire.Control = cboselectionVirIntEncoursCodeBeneficiaire
        lciselectionVirIntEncoursCodeBeneficiaire.CustomizationFormText = "Code bénéficiaire :"
        lciselectionVirIntEncoursCodeBeneficiaire.Location = New System.Drawing.Point(0, 24)
        lciselectionVirIntEncoursCodeBeneficiaire.MaxSize = New System.Drawing.Size(330, 31)
        ' MinSize and MaxSize are both 330 x 31, so this cell cannot stretch or shrink. The
        ' beneficiary and group rows keep a fixed size when the panel is resized.
        lciselectionVirIntEncoursCodeBeneficiaire.MinSize = New System.Drawing.Size(330, 31)
        lciselectionVirIntEncoursCodeBeneficiaire.Name = "lciselectionVirementEncoursCodeBenef"
        lciselectionVirIntEncoursCodeBeneficiaire.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionVirIntEncoursCodeBeneficiaire.Size = New System.Drawing.Size(330, 31)
        lciselectionVirIntEncoursCodeBeneficiaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' In DevExpress Padding the argument order is left, right, top, bottom, so this Spacing
        ' adds 2 pixels below the cell only.
        lciselectionVirIntEncoursCodeBeneficiaire.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionVirIntEncoursCodeBeneficiaire.Text = "Code bénéficiaire :"
        lciselectionVirIntEncoursCodeBeneficiaire.TextSize = New System.Drawing.Size(90, 13)
        '
        'esiselectionVirIntEncours4
        '
        esiselectionVirIntEncours4.CustomizationFormText = "esiselectionVirementEncours4"
        ' This filler starts at x 801, where the columns end, and runs to 801 + 363 = 1164, the
        ' full width. It takes up any extra width when the panel is resized.
        esiselectionVirIntEncours4.Location = New System.Drawing.Point(801, 0)
        esiselectionVirIntEncours4.MinSize = New System.Drawing.Size(1, 1)
        esiselectionVirIntEncours4.Name = "esiselectionVirementEncours4"
        esiselectionVirIntEncours4.Size = New System.Drawing.Size(363, 121)
        esiselectionVirIntEncours4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirIntEncours4.Text = "esiselectionVirementEncours4"
        esiselectionVirIntEncours4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciselectionVirIntEncoursEnAttente
        '
        lciselectionVirIntEncoursEnAttente.Control = ceselectionVirIntEncoursEnAttente
        lciselectionVirIntEncoursEnAttente.CustomizationFormText = "lciselectionVirementEncoursEnAttente"
        ' The check-box column starts at x 337: the 330-wide list column plus the 7-wide gap
        ' filler from x 330 to x 337.
        lciselectionVirIntEncoursEnAttente.Location = New System.Drawing.Point(337, 24)
        ' The zero maximum width and 111 minimum width let the check-box cells stretch
        ' horizontally, while a 28-pixel minimum and maximum height fixes each row.
        lciselectionVirIntEncoursEnAttente.MaxSize = New System.Drawing.Size(0, 28)
        lciselectionVirIntEncoursEnAttente.MinSize = New System.Drawing.Size(111, 28)
        lciselectionVirIntEncoursEnAttente.Name = "lciselectionVirementEncoursEnAttente"
        lciselectionVirIntEncoursEnAttente.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionVirIntEncoursEnAttente.Size = New System.Drawing.Size(464, 28)
        lciselectionVirIntEncoursEnAttente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirIntEncoursEnAttente.Text = "lciselectionVirementEncoursEnAttente"
        lciselectionVirIntEncoursEnAttente.TextSize = New System.Drawing.Size(0, 0)
        ' With the caption hidden and no text-to-control gap, the check box's own caption is the
        ' only visible label, and the editor starts right after the 2-pixel padding.
        lciselectionVirIntEncoursEnAttente.TextToControlDistance = 0
        lciselectionVirIntEncoursEnAttente.TextVisible = False
        '
        'lciselectionVirIntEncoursRemiseEtNonExecutes
        '
        lciselectionVirIntEncoursRemiseEtNonExecutes.Control = ceselectionVirIntEncoursRemisEtNonExecutes
        lciselectionVirIntEncoursRemiseEtNonExecutes.CustomizationFormText = "lciselectionVirementEncoursRemisEtNonExecutes"
        lciselectionVirIntEncoursRemiseEtNonExecutes.Location = New System.Drawing.Point(337, 52)
        lciselectionVirIntEncoursRemiseEtNonExecutes.MaxSize = New System.Drawing.Size(0, 28)
        lciselectionVirIntEncoursRemiseEtNonExecutes.MinSize = New System.Drawing.Size(111, 28)
        lciselectionVirIntEncoursRemiseEtNonExecutes.Name = "lciselectionVirementEncoursRemisEtNonExecutes"
        lciselectionVirIntEncoursRemiseEtNonExecutes.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionVirIntEncoursRemiseEtNonExecutes.Size = New System.Drawing.Size(464, 28)
        lciselectionVirIntEncoursRemiseEtNonExecutes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirIntEncoursRemiseEtNonExecutes.Text = "lciselectionVirementEncoursRemisEtNonExecutes"
        lciselectionVirIntEncoursRemiseEtNonExecutes.TextSize = New System.Drawing.Size(0, 0)
        lciselectionVirIntEncoursRemiseEtNonExecutes.TextToControlDistance = 0
        lciselectionVirIntEncoursRemiseEtNonExecutes.TextVisible = False
        '
        'esiselectionVirIntEncours2
        '
        esiselectionVirIntEncours2.CustomizationFormText = "esiselectionVirementEncours2"
        ' A 7-pixel vertical gap separates the two columns. It runs from y 24 to y 24 + 97 = 121,
        ' the bottom of the panel.
        esiselectionVirIntEncours2.Location = New System.Drawing.Point(330, 24)
        ' A MaxSize of 7 x 0 fixes the gap's width at 7 and leaves its height free, so it can grow
        ' with the panel.
        esiselectionVirIntEncours2.MaxSize = New System.Drawing.Size(7, 0)
        esiselectionVirIntEncours2.MinSize = New System.Drawing.Size(7, 1)
        esiselectionVirIntEncours2.Name = "esiselectionVirementEncours2"
        esiselectionVirIntEncours2.Size = New System.Drawing.Size(7, 97)
        esiselectionVirIntEncours2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirIntEncours2.Text = "esiselectionVirementEncours2"
        esiselectionVirIntEncours2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciselectionVirIntEncoursPourLeGroupe
        '
        lciselectionVirIntEncoursPourLeGroupe.Control = cboselectionVirIntEncoursPourLeGroupe
        lciselectionVirIntEncoursPourLeGroupe.CustomizationFormText = "Pour le groupe :"
        ' The group row starts at y 55, which is the beneficiary row's 24 + 31. The currency row
        ' below starts at 55 + 31 = 86.
        lciselectionVirIntEncoursPourLeGroupe.Location = New System.Drawing.Point(0, 55)
        lciselectionVirIntEncoursPourLeGroupe.MaxSize = New System.Drawing.Size(330, 31)
        lciselectionVirIntEncoursPourLeGroupe.MinSize = New System.Drawing.Size(330, 31)
        lciselectionVirIntEncoursPourLeGroupe.Name = "lciselectionVirementEncoursPourLeGroupe"
        lciselectionVirIntEncoursPourLeGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionVirIntEncoursPourLeGroupe.Size = New System.Drawing.Size(330, 31)
        lciselectionVirIntEncoursPourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirIntEncoursPourLeGroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionVirIntEncoursPourLeGroupe.Text = "Pour le groupe :"
        lciselectionVirIntEncoursPourLeGroupe.TextSize = New System.Drawing.Size(90, 13)
        '
        'lciselectionVirIntEncoursRemiseEtExecutes
        '
        lciselectionVirIntEncoursRemiseEtExecutes.Control = ceselectionVirIntEncoursRemisEtExecutes
        lciselectionVirIntEncoursRemiseEtExecutes.CustomizationFormText = "lciselectionVirementEncoursRemisEtExecutes"
        ' The executed row starts at y 80, which is 52 + 28, just under the not-executed row. The
        ' filler below it starts at 80 + 28 = 108.
        lciselectionVirIntEncoursRemiseEtExecutes.Location = New System.Drawing.Point(337, 80)
        lciselectionVirIntEncoursRemiseEtExecutes.MaxSize = New System.Drawing.Size(0, 28)
        lciselectionVirIntEncoursRemiseEtExecutes.MinSize = New System.Drawing.Size(111, 28)
        lciselectionVirIntEncoursRemiseEtExecutes.Name = "lciselectionVirementEncoursRemisEtExecutes"
        lciselectionVirIntEncoursRemiseEtExecutes.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionVirIntEncoursRemiseEtExecutes.Size = New System.Drawing.Size(464, 28)
        lciselectionVirIntEncoursRemiseEtExecutes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirIntEncoursRemiseEtExecutes.Text = "lciselectionVirementEncoursRemisEtExecutes"
        lciselectionVirIntEncoursRemiseEtExecutes.TextSize = New System.Drawing.Size(0, 0)
        lciselectionVirIntEncoursRemiseEtExecutes.TextToControlDistance = 0
        lciselectionVirIntEncoursRemiseEtExecutes.TextVisible = False
        '
        'esiselectionVirIntEncours1
        '
        esiselectionVirIntEncours1.CustomizationFormText = "esiselectionVirementEncours1"
        ' This 4-pixel filler closes the list column from y 117 to y 121, so the column ends at
        ' the panel height.
        esiselectionVirIntEncours1.Location = New System.Drawing.Point(0, 117)
        esiselectionVirIntEncours1.MinSize = New System.Drawing.Size(1, 1)
        esiselectionVirIntEncours1.Name = "esiselectionVirementEncours1"
        esiselectionVirIntEncours1.Size = New System.Drawing.Size(330, 4)
        esiselectionVirIntEncours1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirIntEncours1.Text = "esiselectionVirementEncours1"
        esiselectionVirIntEncours1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionVirIntEncours3
        '
        esiselectionVirIntEncours3.CustomizationFormText = "esiselectionVirementEncours3"
        ' This 13-pixel filler closes the check-box column from y 108 to y 121, matching the list
        ' column's height.
        esiselectionVirIntEncours3.Location = New System.Drawing.Point(337, 108)
        esiselectionVirIntEncours3.MinSize = New System.Drawing.Size(1, 1)
        esiselectionVirIntEncours3.Name = "esiselectionVirementEncours3"
        esiselectionVirIntEncours3.Size = New System.Drawing.Size(464, 13)
        esiselectionVirIntEncours3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionVirIntEncours3.Text = "esiselectionVirementEncours3"
        esiselectionVirIntEncours3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciselectionVirIntEncoursPourLaDevise
        '
        lciselectionVirIntEncoursPourLaDevise.Control = cboselectionVirIntEncoursPourLaDevise
        lciselectionVirIntEncoursPourLaDevise.CustomizationFormText = "Pour la devise :"
        lciselectionVirIntEncoursPourLaDevise.Location = New System.Drawing.Point(0, 86)
        lciselectionVirIntEncoursPourLaDevise.MaxSize = New System.Drawing.Size(330, 31)
        ' Unlike the other two list rows, the currency row may shrink to a width of 206, though it
        ' starts at the same 330 as the others.
        lciselectionVirIntEncoursPourLaDevise.MinSize = New System.Drawing.Size(206, 31)
        lciselectionVirIntEncoursPourLaDevise.Name = "lciselectionVirIntEncoursPourLaDevise"
        lciselectionVirIntEncoursPourLaDevise.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionVirIntEncoursPourLaDevise.Size = New System.Drawing.Size(330, 31)
        lciselectionVirIntEncoursPourLaDevise.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionVirIntEncoursPourLaDevise.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionVirIntEncoursPourLaDevise.Text = "Pour la devise :"
        lciselectionVirIntEncoursPourLaDevise.TextSize = New System.Drawing.Size(90, 13)
        '
        'pcselectionVirIntEncours
        '
        pcselectionVirIntEncours.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Only the layout control is placed in the outer panel. All six editors reach the screen
        ' through the layout control's Controls collection.
        pcselectionVirIntEncours.Controls.Add(lcselectionVirIntEncours)
        pcselectionVirIntEncours.Cursor = System.Windows.Forms.Cursors.Default
        pcselectionVirIntEncours.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionVirIntEncours.Location = New System.Drawing.Point(0, 0)
        pcselectionVirIntEncours.Name = "pcselectionVirIntEncours"
        pcselectionVirIntEncours.Size = New System.Drawing.Size(1164, 121)
        pcselectionVirIntEncours.TabIndex = 10
        '
        'Ajout des panels dans le groupbar principal
        '
        gfrmMainForm.kpSelection_87.Controls.Add(pcselectionVirIntEncours)

        ' EndInit is called in the same order as BeginInit, and each suspended container is
        ' resumed after its components are initialized.
        CType(lcselectionVirIntEncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' False resumes the layout control without forcing an immediate layout. The layout happens
        ' when its docked parent is laid out by the calls below.
        lcselectionVirIntEncours.ResumeLayout(False)
        CType(ceselectionVirIntEncoursRemisEtNonExecutes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionVirIntEncoursEnAttente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionVirIntEncoursRemisEtExecutes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionVirIntEncours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirIntEncoursSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirIntEncoursCodeBeneficiaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirIntEncours4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirIntEncoursEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirIntEncoursRemiseEtNonExecutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirIntEncours2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirIntEncoursPourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirIntEncoursRemiseEtExecutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirIntEncours1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionVirIntEncours3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionVirIntEncoursPourLaDevise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionVirIntEncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' True forces a layout pass here. Because the layout control fills this panel, that pass
        ' also gives it its real size.
        pcselectionVirIntEncours.ResumeLayout(True)
        ' Resuming the host last with a forced layout sizes the new panel to fill kpSelection_87,
        ' and that size flows down through the two Dock Fill children.
        gfrmMainForm.kpSelection_87.ResumeLayout(True)
    End Sub

#End Region


End Module
