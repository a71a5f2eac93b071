' Builds the criteria strip used to list SDD operations in progress. It has two drop-down lists
' (destination code and group) and three status check boxes, placed on a DevExpress layout grid
' inside a borderless panel. That panel is docked into gfrmMainForm.kpSelection_SDD7. Each control
' is assigned to a variable declared outside the method, so other code in the module can read the
' chosen code, group and statuses afterwards. The method follows the designer pattern: construct
' everything, open BeginInit/SuspendLayout, set and parent properties, then close with
' EndInit/ResumeLayout.
Partial Module Recherche

#Region "PanelRecherche SDD en cours"
  ''' <summary>
  ''' Must run before anything reads these variables, because they are only instantiated here. Each
  ''' call builds fresh instances and adds another panel to the host container.
  ''' </summary>
  Private Sub RechercheCreerPanelRechercheSDD_EN_COURS()
    ' The layout control owns the five editors. The group and layout items created next only
    ' describe where each editor sits in the grid.
    lcselectionEuroPrelEncours = New DevExpress.XtraLayout.LayoutControl
    ceselectionEuroPrelEncoursRemisEtNonExecutes = New DevExpress.XtraEditors.CheckEdit
    ceselectionEuroPrelEncoursEnAttente = New DevExpress.XtraEditors.CheckEdit
    cboselectionEuroPrelEncoursGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
    cboselectionEuroPrelEncoursCodeDest = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
    ceselectionEuroPrelEncoursRemisEtExecutes = New DevExpress.XtraEditors.CheckEdit
    ' Root group of the layout; it is attached to the layout control through Root further down.
    lcgselectionEuroPrelEncours = New DevExpress.XtraLayout.LayoutControlGroup
    ' Empty space item that holds no control; it only carries the bold heading text.
    esiselectionEuroPrelEncoursSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem
    lciselectionEuroPrelEncoursCodeDestinataire = New DevExpress.XtraLayout.LayoutControlItem
    esiselectionEuroPrelEncours4 = New DevExpress.XtraLayout.EmptySpaceItem
    lciselectionEuroPrelEncoursEnAttente = New DevExpress.XtraLayout.LayoutControlItem
    lciselectionEuroPrelEncoursRemisEtNonExecutes = New DevExpress.XtraLayout.LayoutControlItem
    esiselectionEuroPrelEncours2 = New DevExpress.XtraLayout.EmptySpaceItem
    lciselectionEuroPrelEncoursPourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem
    lciselectionEuroPrelEncoursRemisEtExecutes = New DevExpress.XtraLayout.LayoutControlItem
    esiselectionEuroPrelEncours1 = New DevExpress.XtraLayout.EmptySpaceItem
    esiselectionEuroPrelEncours3 = New DevExpress.XtraLayout.EmptySpaceItem
    ' Borderless outer panel; it wraps the layout control and is the one object added to the main
    ' form's host.
    pcselectionEuroPrelEncours = New DevExpress.XtraEditors.PanelControl

    ' Every component enters initialization mode before any property is set. Root, Control and
    ' size settings are then applied together at EndInit instead of triggering a recalculation
    ' after each assignment.
    DirectCast(lcselectionEuroPrelEncours, System.ComponentModel.ISupportInitialize).BeginInit()
    lcselectionEuroPrelEncours.SuspendLayout()
    ' The check boxes are initialised through their Properties object, which carries Caption and
    ' the other editor settings.
    DirectCast(ceselectionEuroPrelEncoursRemisEtNonExecutes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    DirectCast(ceselectionEuroPrelEncoursEnAttente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    DirectCast(ceselectionEuroPrelEncoursRemisEtExecutes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    DirectCast(lcgselectionEuroPrelEncours, System.ComponentModel.ISupportInitialize).BeginInit()
    DirectCast(esiselectionEuroPrelEncoursSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
    DirectCast(lciselectionEuroPrelEncoursCodeDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
    DirectCast(esiselectionEuroPrelEncours4, System.ComponentModel.ISupportInitialize).BeginInit()
    DirectCast(lciselectionEuroPrelEncoursEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
    DirectCast(lciselectionEuroPrelEncoursRemisEtNonExecutes, System.ComponentModel.ISupportInitialize).BeginInit()
    DirectCast(esiselectionEuroPrelEncours2, System.ComponentModel.ISupportInitialize).BeginInit()
    DirectCast(lciselectionEuroPrelEncoursPourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
    DirectCast(lciselectionEuroPrelEncoursRemisEtExecutes, System.ComponentModel.ISupportInitialize).BeginInit()
    DirectCast(esiselectionEuroPrelEncours1, System.ComponentModel.ISupportInitialize).BeginInit()
    DirectCast(esiselectionEuroPrelEncours3, System.ComponentModel.ISupportInitialize).BeginInit()
    DirectCast(pcselectionEuroPrelEncours, System.ComponentModel.ISupportInitialize).BeginInit()
    ' The panel and the host are suspended too, so parenting the children below causes no
    ' intermediate layout pass.
    pcselectionEuroPrelEncours.SuspendLayout()
    gfrmMainForm.kpSelection_SDD7.SuspendLayout()
    '
    'lcselectionEuroPrelEncours
    '
    lcselectionEuroPrelEncours.AllowCustomizationMenu = False
    ' With the customization menu turned off above, users cannot rearrange items at run time. All
    ' five editors are parented to the layout control here, and the layout items below then
    ' position them.
    lcselectionEuroPrelEncours.Controls.Add(ceselectionEuroPrelEncoursRemisEtNonExecutes)
    lcselectionEuroPrelEncours.Controls.Add(ceselectionEuroPrelEncoursEnAttente)
    lcselectionEuroPrelEncours.Controls.Add(cboselectionEuroPrelEncoursGroupe)
    lcselectionEuroPrelEncours.Controls.Add(cboselectionEuroPrelEncoursCodeDest)
    lcselectionEuroPrelEncours.Controls.Add(ceselectionEuroPrelEncoursRemisEtExecutes)
    ' Because of Fill docking, the 1086 x 121 size is only the starting size; the real size
    ' follows the panel, which itself fills the host.
    lcselectionEuroPrelEncours.Dock = System.Windows.Forms.DockStyle.Fill
    lcselectionEuroPrelEncours.Location = New System.Drawing.Point(0, 0)
    lcselectionEuroPrelEncours.Name = "lcselectionEuroPrelEncours"
    ' Root links the group configured further down, so its items are the ones this control
    ' arranges.
    lcselectionEuroPrelEncours.Root = lcgselectionEuroPrelEncours
    lcselectionEuroPrelEncours.Size = New System.Drawing.Size(1086, 121)
    lcselectionEuroPrelEncours.TabIndex = 5
    ' Text and the Name strings given to the items below do not match the variable names. Any
    ' lookup by Name has to use these strings.
    lcselectionEuroPrelEncours.Text = "lcselectionVirementEuropeenEnAttente"
    '
    'ceselectionEuroPrelEncoursRemisEtNonExecutes
    '
    ceselectionEuroPrelEncoursRemisEtNonExecutes.Location = New System.Drawing.Point(318, 57)
    ' The box sits inside its layout item at (316, 52): x = 316 + 2 default padding = 318, and y =
    ' 52 + 3 top spacing + 2 padding = 57. These coordinates follow from the item rather than
    ' being chosen freely.
    ceselectionEuroPrelEncoursRemisEtNonExecutes.MinimumSize = New System.Drawing.Size(100, 0)
    ceselectionEuroPrelEncoursRemisEtNonExecutes.Name = "ceselectionEuroPrelEncoursRemisEtNonExecutes"
    ceselectionEuroPrelEncoursRemisEtNonExecutes.Properties.Caption = "Remis et non exécutés"
    ceselectionEuroPrelEncoursRemisEtNonExecutes.Size = New System.Drawing.Size(413, 18)
    ceselectionEuroPrelEncoursRemisEtNonExecutes.StyleController = lcselectionEuroPrelEncours
    ' The tab order across the strip is: destination code 4, group 5, En attente 6, Remis et
    ' exécutés 7, Remis et non exécutés 8. Focus therefore reaches the bottom check box before the
    ' middle one.
    ceselectionEuroPrelEncoursRemisEtNonExecutes.TabIndex = 8
    '
    'ceselectionEuroPrelEncoursEnAttente
    '
    ceselectionEuroPrelEncoursEnAttente.EditValue = True
    ' EditValue True makes En attente the only status ticked when the panel first appears. The
    ' other two start unticked.
    ceselectionEuroPrelEncoursEnAttente.Location = New System.Drawing.Point(318, 29)
    ceselectionEuroPrelEncoursEnAttente.MinimumSize = New System.Drawing.Size(100, 0)
    ceselectionEuroPrelEncoursEnAttente.Name = "ceselectionEuroPrelEncoursEnAttente"
    ceselectionEuroPrelEncoursEnAttente.Properties.Caption = "En attente"
    ceselectionEuroPrelEncoursEnAttente.Size = New System.Drawing.Size(413, 18)
    ' StyleController makes the check boxes take their appearance from the layout control. The two
    ' Krypton combo boxes are not DevExpress editors and get none.
    ceselectionEuroPrelEncoursEnAttente.StyleController = lcselectionEuroPrelEncours
    ceselectionEuroPrelEncoursEnAttente.TabIndex = 6
    '
    'cboselectionEuroPrelEncoursGroupe
    '
    cboselectionEuroPrelEncoursGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    ' DropDownList lets the user pick only listed entries and type nothing. The list opens 372 px
    ' wide, wider than the 204 px box, so long entries are not cut.
    cboselectionEuroPrelEncoursGroupe.DropDownWidth = 372
    cboselectionEuroPrelEncoursGroupe.FormattingEnabled = False
    ' y 59 = item top 55 + 2 spacing + 2 padding, the same derivation as for the destination code
    ' box.
    cboselectionEuroPrelEncoursGroupe.Location = New System.Drawing.Point(101, 59)
    cboselectionEuroPrelEncoursGroupe.MinimumSize = New System.Drawing.Size(100, 20)
    cboselectionEuroPrelEncoursGroupe.Name = "cboselectionEuroPrelEncoursGroupe"
    cboselectionEuroPrelEncoursGroupe.Size = New System.Drawing.Size(204, 21)
    cboselectionEuroPrelEncoursGroupe.TabIndex = 5
    '
    'cboselectionEuroPrelEncoursCodeDest
    '
    cboselectionEuroPrelEncoursCodeDest.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    cboselectionEuroPrelEncoursCodeDest.DropDownWidth = 372
    cboselectionEuroPrelEncoursCodeDest.FormattingEnabled = False
    ' y 28 = item top 24 + 2 top spacing + 2 top padding. x 101 sits past the 92 px label set on
    ' the layout item.
    cboselectionEuroPrelEncoursCodeDest.Location = New System.Drawing.Point(101, 28)
    cboselectionEuroPrelEncoursCodeDest.MinimumSize = New System.Drawing.Size(100, 20)
    cboselectionEuroPrelEncoursCodeDest.Name = "cboselectionEuroPrelEncoursCodeDest"
    cboselectionEuroPrelEncoursCodeDest.Size = New System.Drawing.Size(204, 21)
    cboselectionEuroPrelEncoursCodeDest.TabIndex = 4
    '
    'ceselectionEuroPrelEncoursRemisEtExecutes
    '
    ceselectionEuroPrelEncoursRemisEtExecutes.Location = New System.Drawing.Point(318, 85)
    ceselectionEuroPrelEncoursRemisEtExecutes.MinimumSize = New System.Drawing.Size(100, 0)
    ceselectionEuroPrelEncoursRemisEtExecutes.Name = "ceselectionEuroPrelEncoursRemisEtExecutes"
    ceselectionEuroPrelEncoursRemisEtExecutes.Properties.Caption = "Remis et exécutés"
    ceselectionEuroPrelEncoursRemisEtExecutes.Size = New System.Drawing.Size(413, 18)
    ceselectionEuroPrelEncoursRemisEtExecutes.StyleController = lcselectionEuroPrelEncours
    ceselectionEuroPrelEncoursRemisEtExecutes.TabIndex = 7
    '
    'lcgselectionEuroPrelEncours
    '
    lcgselectionEuroPrelEncours.CustomizationFormText = "LayoutControlGroup30"
    ' The group has no border and no caption; it is only a container, so no frame is drawn around
    ' the criteria.
    lcgselectionEuroPrelEncours.GroupBordersVisible = False
    ' The items tile 1086 x 121 exactly. Left column (x 0-307): heading 0-24 (spanning to 733),
    ' destination code 24-55, group 55-86, filler 86-121. Then a 9 px gap (307-316). Check column
    ' (x 316-733): three 28 px rows at 24, 52 and 80, plus a filler from 108 to 121. A right
    ' filler covers 733-1086 at full height. Resizing one item means adjusting its neighbours so
    ' the edges still meet.
    lcgselectionEuroPrelEncours.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiselectionEuroPrelEncoursSelectionnezVosCriteres, lciselectionEuroPrelEncoursCodeDestinataire, esiselectionEuroPrelEncours4, lciselectionEuroPrelEncoursEnAttente, lciselectionEuroPrelEncoursRemisEtNonExecutes, esiselectionEuroPrelEncours2, lciselectionEuroPrelEncoursPourLeGroupe, lciselectionEuroPrelEncoursRemisEtExecutes, esiselectionEuroPrelEncours1, esiselectionEuroPrelEncours3})
    lcgselectionEuroPrelEncours.Location = New System.Drawing.Point(0, 0)
    lcgselectionEuroPrelEncours.Name = "Root"
    lcgselectionEuroPrelEncours.Size = New System.Drawing.Size(1086, 121)
    ' Zero spacing lets the items touch the edges of the layout control.
    lcgselectionEuroPrelEncours.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
    lcgselectionEuroPrelEncours.Text = "Root"
    lcgselectionEuroPrelEncours.TextVisible = False
    '
    'esiselectionEuroPrelEncoursSelectionnezVosCriteres
    '
    esiselectionEuroPrelEncoursSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    ' UseFont must be True, otherwise the bold Tahoma font set just above is ignored.
    esiselectionEuroPrelEncoursSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
    esiselectionEuroPrelEncoursSelectionnezVosCriteres.CustomizationFormText = "Sélectionnez vos critères de visualisation"
    esiselectionEuroPrelEncoursSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
    ' A MaxSize width of 0 leaves the width free while 24 pins the height. The Custom
    ' SizeConstraintsType set below is what makes MinSize and MaxSize apply.
    esiselectionEuroPrelEncoursSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 24)
    esiselectionEuroPrelEncoursSelectionnezVosCriteres.MinSize = New System.Drawing.Size(10, 24)
    esiselectionEuroPrelEncoursSelectionnezVosCriteres.Name = "esiselectionVirementEncoursSelectionnezVosCriteres"
    esiselectionEuroPrelEncoursSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
    esiselectionEuroPrelEncoursSelectionnezVosCriteres.Size = New System.Drawing.Size(733, 24)
    esiselectionEuroPrelEncoursSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    esiselectionEuroPrelEncoursSelectionnezVosCriteres.Text = "Sélectionnez vos critères de visualisation"
    ' A 92 px text width matches the label width of the two combo items, keeping the text column
    ' aligned.
    esiselectionEuroPrelEncoursSelectionnezVosCriteres.TextSize = New System.Drawing.Size(92, 0)
    ' TextVisible True is what turns this empty space into a visible heading.
    esiselectionEuroPrelEncoursSelectionnezVosCriteres.TextVisible = True
    '
    'lciselectionEuroPrelEncoursCodeDestinataire
    '
    lciselectionEuroPrelEncoursCodeDestinataire.Control = cboselectionEuroPrelEncoursCodeDest
    lciselectionEuroPrelEncoursCodeDestinataire.CustomizationFormText = "Code bénéficiaire :"
    lciselectionEuroPrelEncoursCodeDestinataire.Location = New System.Drawing.Point(0, 24)
    ' The width may range from 206 to 330 px, while the height stays fixed at 31 px. The row ends
    ' at 24 + 31 = 55, where the group row begins.
    lciselectionEuroPrelEncoursCodeDestinataire.MaxSize = New System.Drawing.Size(330, 31)
    lciselectionEuroPrelEncoursCodeDestinataire.MinSize = New System.Drawing.Size(206, 31)
    lciselectionEuroPrelEncoursCodeDestinataire.Name = "lciselectionVirementEncoursCodeBenef"
    lciselectionEuroPrelEncoursCodeDestinataire.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
    lciselectionEuroPrelEncoursCodeDestinataire.Size = New System.Drawing.Size(307, 31)
    lciselectionEuroPrelEncoursCodeDestinataire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciselectionEuroPrelEncoursCodeDestinataire.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
    ' This is the label shown left of the box. The CustomizationFormText above is a separate
    ' string, seen only in the customization form.
    lciselectionEuroPrelEncoursCodeDestinataire.Text = "Code destinataire :"
    ' The 92 px label width is shared with the group item, so both combo boxes start at the same x
    ' (101).
    lciselectionEuroPrelEncoursCodeDestinataire.TextSize = New System.Drawing.Size(92, 13)
    '
    'esiselectionEuroPrelEncours4
    '
    esiselectionEuroPrelEncours4.CustomizationFormText = "esiselectionVirementEncours4"
    ' The right filler starts where the heading and check column end (733) and runs to 1086,
    ' taking up the remaining width.
    esiselectionEuroPrelEncours4.Location = New System.Drawing.Point(733, 0)
    ' MinSize 1 x 1 lets this filler shrink almost to nothing when the host is narrower than the
    ' design size.
    esiselectionEuroPrelEncours4.MinSize = New System.Drawing.Size(1, 1)
    esiselectionEuroPrelEncours4.Name = "esiselectionVirementEncours4"
    esiselectionEuroPrelEncours4.Size = New System.Drawing.Size(353, 121)
    esiselectionEuroPrelEncours4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    esiselectionEuroPrelEncours4.Text = "esiselectionVirementEncours4"
    esiselectionEuroPrelEncours4.TextSize = New System.Drawing.Size(0, 0)
    '
    'lciselectionEuroPrelEncoursEnAttente
    '
    lciselectionEuroPrelEncoursEnAttente.Control = ceselectionEuroPrelEncoursEnAttente
    lciselectionEuroPrelEncoursEnAttente.CustomizationFormText = "lciselectionVirementEncoursEnAttente"
    lciselectionEuroPrelEncoursEnAttente.Location = New System.Drawing.Point(316, 24)
    ' The row height is fixed at 28 px while the width can grow (MaxSize width 0). The width
    ' cannot drop below 111 px.
    lciselectionEuroPrelEncoursEnAttente.MaxSize = New System.Drawing.Size(0, 28)
    lciselectionEuroPrelEncoursEnAttente.MinSize = New System.Drawing.Size(111, 28)
    lciselectionEuroPrelEncoursEnAttente.Name = "lciselectionVirementEncoursEnAttente"
    lciselectionEuroPrelEncoursEnAttente.Size = New System.Drawing.Size(417, 28)
    lciselectionEuroPrelEncoursEnAttente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    ' 3 px of top spacing plus 2 px of default padding place the box 5 px below the top of its 28
    ' px row.
    lciselectionEuroPrelEncoursEnAttente.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
    lciselectionEuroPrelEncoursEnAttente.Text = "lciselectionVirementEncoursEnAttente"
    ' The item label is hidden, with zero size and zero distance, because the check box shows its
    ' own caption.
    lciselectionEuroPrelEncoursEnAttente.TextSize = New System.Drawing.Size(0, 0)
    lciselectionEuroPrelEncoursEnAttente.TextToControlDistance = 0
    lciselectionEuroPrelEncoursEnAttente.TextVisible = False
    '
    'lciselectionEuroPrelEncoursRemisEtNonExecutes
    '
    lciselectionEuroPrelEncoursRemisEtNonExecutes.Control = ceselectionEuroPrelEncoursRemisEtNonExecutes
    lciselectionEuroPrelEncoursRemisEtNonExecutes.CustomizationFormText = "lciselectionVirementEncoursRemisEtNonExecutes"
    lciselectionEuroPrelEncoursRemisEtNonExecutes.Location = New System.Drawing.Point(316, 52)
    lciselectionEuroPrelEncoursRemisEtNonExecutes.MaxSize = New System.Drawing.Size(0, 28)
    lciselectionEuroPrelEncoursRemisEtNonExecutes.MinSize = New System.Drawing.Size(111, 28)
    lciselectionEuroPrelEncoursRemisEtNonExecutes.Name = "lciselectionVirementEncoursRemisEtNonExecutes"
    lciselectionEuroPrelEncoursRemisEtNonExecutes.Size = New System.Drawing.Size(417, 28)
    lciselectionEuroPrelEncoursRemisEtNonExecutes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciselectionEuroPrelEncoursRemisEtNonExecutes.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
    lciselectionEuroPrelEncoursRemisEtNonExecutes.Text = "lciselectionVirementEncoursRemisEtNonExecutes"
    lciselectionEuroPrelEncoursRemisEtNonExecutes.TextSize = New System.Drawing.Size(0, 0)
    lciselectionEuroPrelEncoursRemisEtNonExecutes.TextToControlDistance = 0
    lciselectionEuroPrelEncoursRemisEtNonExecutes.TextVisible = False
    '
    'esiselectionEuroPrelEncours2
    '
    esiselectionEuroPrelEncours2.CustomizationFormText = "esiselectionVirementEncours2"
    esiselectionEuroPrelEncours2.Location = New System.Drawing.Point(307, 24)
    ' Min and max width are both 9, so this gap between the combo column and the check column
    ' never changes width. Its height is free: 97 = 121 - 24.
    esiselectionEuroPrelEncours2.MaxSize = New System.Drawing.Size(9, 0)
    esiselectionEuroPrelEncours2.MinSize = New System.Drawing.Size(9, 1)
    esiselectionEuroPrelEncours2.Name = "esiselectionVirementEncours2"
    esiselectionEuroPrelEncours2.Size = New System.Drawing.Size(9, 97)
    esiselectionEuroPrelEncours2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    esiselectionEuroPrelEncours2.Text = "esiselectionVirementEncours2"
    esiselectionEuroPrelEncours2.TextSize = New System.Drawing.Size(0, 0)
    '
    'lciselectionEuroPrelEncoursPourLeGroupe
    '
    lciselectionEuroPrelEncoursPourLeGroupe.Control = cboselectionEuroPrelEncoursGroupe
    lciselectionEuroPrelEncoursPourLeGroupe.CustomizationFormText = "Pour le groupe :"
    ' Placed directly under the destination code item: 24 + 31 = 55.
    lciselectionEuroPrelEncoursPourLeGroupe.Location = New System.Drawing.Point(0, 55)
    lciselectionEuroPrelEncoursPourLeGroupe.MaxSize = New System.Drawing.Size(330, 31)
    lciselectionEuroPrelEncoursPourLeGroupe.MinSize = New System.Drawing.Size(206, 31)
    lciselectionEuroPrelEncoursPourLeGroupe.Name = "lciselectionVirementEncoursPourLeGroupe"
    lciselectionEuroPrelEncoursPourLeGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
    lciselectionEuroPrelEncoursPourLeGroupe.Size = New System.Drawing.Size(307, 31)
    lciselectionEuroPrelEncoursPourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciselectionEuroPrelEncoursPourLeGroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
    lciselectionEuroPrelEncoursPourLeGroupe.Text = "Pour le groupe :"
    lciselectionEuroPrelEncoursPourLeGroupe.TextSize = New System.Drawing.Size(92, 13)
    '
    'lciselectionEuroPrelEncoursRemisEtExecutes
    '
    lciselectionEuroPrelEncoursRemisEtExecutes.Control = ceselectionEuroPrelEncoursRemisEtExecutes
    lciselectionEuroPrelEncoursRemisEtExecutes.CustomizationFormText = "lciselectionVirementEncoursRemisEtExecutes"
    ' Third check row: 24 + 28 + 28 = 80. It ends at 108, where the bottom filler of the column
    ' starts.
    lciselectionEuroPrelEncoursRemisEtExecutes.Location = New System.Drawing.Point(316, 80)
    lciselectionEuroPrelEncoursRemisEtExecutes.MaxSize = New System.Drawing.Size(0, 28)
    lciselectionEuroPrelEncoursRemisEtExecutes.MinSize = New System.Drawing.Size(111, 28)
    lciselectionEuroPrelEncoursRemisEtExecutes.Name = "lciselectionVirementEncoursRemisEtExecutes"
    lciselectionEuroPrelEncoursRemisEtExecutes.Size = New System.Drawing.Size(417, 28)
    lciselectionEuroPrelEncoursRemisEtExecutes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciselectionEuroPrelEncoursRemisEtExecutes.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
    lciselectionEuroPrelEncoursRemisEtExecutes.Text = "lciselectionVirementEncoursRemisEtExecutes"
    lciselectionEuroPrelEncoursRemisEtExecutes.TextSize = New System.Drawing.Size(0, 0)
    lciselectionEuroPrelEncoursRemisEtExecutes.TextToControlDistance = 0
    lciselectionEuroPrelEncoursRemisEtExecutes.TextVisible = False
    '
    'esiselectionEuroPrelEncours1
    '
    esiselectionEuroPrelEncours1.CustomizationFormText = "esiselectionVirementEncours1"
    ' Fills the left column below the group item: 86 + 35 = 121.
    esiselectionEuroPrelEncours1.Location = New System.Drawing.Point(0, 86)
    esiselectionEuroPrelEncours1.MinSize = New System.Drawing.Size(1, 1)
    esiselectionEuroPrelEncours1.Name = "esiselectionVirementEncours1"
    esiselectionEuroPrelEncours1.Size = New System.Drawing.Size(307, 35)
    esiselectionEuroPrelEncours1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    esiselectionEuroPrelEncours1.Text = "esiselectionVirementEncours1"
    esiselectionEuroPrelEncours1.TextSize = New System.Drawing.Size(0, 0)
    '
    'esiselectionEuroPrelEncours3
    '
    esiselectionEuroPrelEncours3.CustomizationFormText = "esiselectionVirementEncours3"
    ' Closes the check column: 108 + 13 = 121.
    esiselectionEuroPrelEncours3.Location = New System.Drawing.Point(316, 108)
    esiselectionEuroPrelEncours3.MinSize = New System.Drawing.Size(1, 1)
    esiselectionEuroPrelEncours3.Name = "esiselectionVirementEncours3"
    esiselectionEuroPrelEncours3.Size = New System.Drawing.Size(417, 13)
    esiselectionEuroPrelEncours3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    esiselectionEuroPrelEncours3.Text = "esiselectionVirementEncours3"
    esiselectionEuroPrelEncours3.TextSize = New System.Drawing.Size(0, 0)
    '
    'pcselectionEuroPrelEncours
    '
    pcselectionEuroPrelEncours.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    ' The panel's only child is the layout control, which fills it.
    pcselectionEuroPrelEncours.Controls.Add(lcselectionEuroPrelEncours)
    pcselectionEuroPrelEncours.Dock = System.Windows.Forms.DockStyle.Fill
    pcselectionEuroPrelEncours.Location = New System.Drawing.Point(0, 0)
    pcselectionEuroPrelEncours.Name = "pcselectionEuroPrelEncours"
    pcselectionEuroPrelEncours.Size = New System.Drawing.Size(1086, 121)
    pcselectionEuroPrelEncours.TabIndex = 9
    '
    'kpSelection_SDD7
    '
    gfrmMainForm.kpSelection_SDD7.Controls.Add(pcselectionEuroPrelEncours)

    ' Initialization closes in the same order it was opened. EndInit on the layout control applies
    ' the pending Root and item settings.
    DirectCast(lcselectionEuroPrelEncours, System.ComponentModel.ISupportInitialize).EndInit()
    ' ResumeLayout(False) skips an immediate pass here. The panel and host resume with True below,
    ' so the whole tree is laid out once.
    lcselectionEuroPrelEncours.ResumeLayout(False)
    DirectCast(ceselectionEuroPrelEncoursRemisEtNonExecutes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(ceselectionEuroPrelEncoursEnAttente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(ceselectionEuroPrelEncoursRemisEtExecutes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(lcgselectionEuroPrelEncours, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(esiselectionEuroPrelEncoursSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(lciselectionEuroPrelEncoursCodeDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(esiselectionEuroPrelEncours4, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(lciselectionEuroPrelEncoursEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(lciselectionEuroPrelEncoursRemisEtNonExecutes, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(esiselectionEuroPrelEncours2, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(lciselectionEuroPrelEncoursPourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(lciselectionEuroPrelEncoursRemisEtExecutes, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(esiselectionEuroPrelEncours1, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(esiselectionEuroPrelEncours3, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(pcselectionEuroPrelEncours, System.ComponentModel.ISupportInitialize).EndInit()
    pcselectionEuroPrelEncours.ResumeLayout(True)
    ' The host is resumed last, so its layout pass includes the panel just added to it.
    gfrmMainForm.kpSelection_SDD7.ResumeLayout(True)

  End Sub

#End Region

End Module
