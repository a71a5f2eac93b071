' Builds the read-only detail pane for the selected item in code and docks it into the main form's
' kpFrame3_46 container. Its group captions name it the detail of the selected "prélèvement" and
' of its "destinataire". CreerDetailPREL_EN_COURS creates every control into module-level fields
' and places the property assignments between BeginInit/SuspendLayout and EndInit/ResumeLayout. It
' then nests the result as host, panel, layout control, root group. The pane has two columns of
' caption/value rows with a draggable splitter between them: payment details on the left and
' counterparty details on the right. No value label gets a Text here, so other code must set the
' values after this call.
Partial Module Details


    ''' <summary>
    ''' Requires gfrmMainForm and its kpFrame3_46 to exist already; otherwise the SuspendLayout and
    ''' Controls.Add calls on it throw a NullReferenceException. Each call creates new instances,
    ''' overwrites the module fields that referred to the previous ones, and adds one more panel to
    ''' kpFrame3_46. Code that reads these fields afterwards therefore always reaches the controls
    ''' from the latest call.
    ''' </summary>
    Public Sub CreerDetailPREL_EN_COURS()

        ' Every object is created before any property is set. Later assignments cross-reference
        ' them: an item's Control points to a label, Root points to the group, and group Items
        ' point to the items. Setting those before the targets existed would store Nothing.
        lciFrame3PrelEncoursGroupe = New DevExpress.XtraLayout.LayoutControlItem
        lblFrame3PrelEncoursGroupe = New DevExpress.XtraEditors.LabelControl
        lcFrame3PrelEncours = New DevExpress.XtraLayout.LayoutControl
        lblFrame3PrelEncoursReference = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelEncoursLibelle = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelEncoursExecution = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelEncoursEquivalent = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelEncoursMontant = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelEncoursTelephone = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelEncoursCpVille = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelEncoursComplement = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelEncoursAdresse = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelEncoursRIB = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelEncoursCompteBancaire = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelEncoursNom = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelEncoursCodeBenef = New DevExpress.XtraEditors.LabelControl
        lcgFrame3PrelEncours = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3PrelEncours3 = New DevExpress.XtraLayout.EmptySpaceItem
        siFrame3PrelEncours1 = New DevExpress.XtraLayout.SplitterItem
        esiFrame3PrelEncours2 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3PrelEncoursDetailDuVirement = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3PrelEncoursMontant = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelEncoursEquivalent = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelEncoursExecution = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelEncoursLibelle = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelEncoursReference = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3PrelEncours4 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3PrelEncoursDetailDuDest = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3PrelEncoursCodeDest = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelEncoursNom = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelEncoursCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelEncoursRIB = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelEncoursAdresse = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelEncoursComplement = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelEncoursCpVille = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelEncoursTelephone = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3PrelEncours1 = New DevExpress.XtraLayout.EmptySpaceItem
        pcFrame3PrelEncours = New DevExpress.XtraEditors.PanelControl
        ' BeginInit on each ISupportInitialize component defers its internal recalculation until
        ' the matching EndInit near the end. Properties can then be set in any order without the
        ' layout engine reacting to half-configured items, such as an item that has a Size but no
        ' Control yet.
        CType(lciFrame3PrelEncoursGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3PrelEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout on the layout control is paired with ResumeLayout(False) after EndInit, so
        ' the fourteen Controls.Add calls below do not each trigger a layout pass.
        lcFrame3PrelEncours.SuspendLayout()
        CType(lcgFrame3PrelEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3PrelEncours3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3PrelEncours1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3PrelEncours2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3PrelEncoursDetailDuVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PrelEncoursMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PrelEncoursEquivalent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PrelEncoursExecution, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PrelEncoursLibelle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PrelEncoursReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3PrelEncours4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3PrelEncoursDetailDuDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PrelEncoursCodeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PrelEncoursNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PrelEncoursCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PrelEncoursRIB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PrelEncoursAdresse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PrelEncoursComplement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PrelEncoursCpVille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PrelEncoursTelephone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3PrelEncours1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3PrelEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel is suspended as well because it receives the layout control as its child. Its
        ' ResumeLayout(True) at the end is what finally runs the layout.
        pcFrame3PrelEncours.SuspendLayout()
        ' The host is suspended before the panel is added to it, so it lays out only once, at the
        ' ResumeLayout(True) on the last line, with everything already configured.
        gfrmMainForm.kpFrame3_46.SuspendLayout()
        '
        'lciFrame3PrelEncoursGroupe
        '
        lciFrame3PrelEncoursGroupe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont must be True or the bold Tahoma font assigned just above is ignored and the
        ' caption keeps the default appearance. Every bold caption in this method repeats this
        ' pair of lines.
        lciFrame3PrelEncoursGroupe.AppearanceItemCaption.Options.UseFont = True
        ' Binding the label makes the layout item own its position and size. The label's own
        ' Location and Size below are then overwritten by the layout engine and only have to agree
        ' with it.
        lciFrame3PrelEncoursGroupe.Control = lblFrame3PrelEncoursGroupe
        lciFrame3PrelEncoursGroupe.CustomizationFormText = "Groupe :"
        ' y = 130 because the left group stacks five 24-px rows (0 to 120) and then the 10-px
        ' spacer esi4 (120 to 130) above this row.
        lciFrame3PrelEncoursGroupe.Location = New System.Drawing.Point(0, 130)
        ' A MaxSize width of 0 leaves width unlimited. MinSize and MaxSize both use height 24,
        ' which pins the row at 24 px tall while letting it stretch sideways as the column widens.
        lciFrame3PrelEncoursGroupe.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelEncoursGroupe.MinSize = New System.Drawing.Size(4, 24)
        lciFrame3PrelEncoursGroupe.Name = "lciFrame3PrelEncoursGroupe"
        lciFrame3PrelEncoursGroupe.Size = New System.Drawing.Size(434, 24)
        ' Custom is what makes the MinSize/MaxSize pair above take effect instead of the defaults
        ' derived from the hosted control.
        lciFrame3PrelEncoursGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelEncoursGroupe.Text = "Groupe :"
        ' Every captioned item in both groups uses a 128-px caption column. That shared value is
        ' why all value labels in a column start at the same x.
        lciFrame3PrelEncoursGroupe.TextSize = New System.Drawing.Size(128, 13)
        '
        'lblFrame3PrelEncoursGroupe
        '
        lblFrame3PrelEncoursGroupe.Location = New System.Drawing.Point(146, 165)
        lblFrame3PrelEncoursGroupe.Name = "lblFrame3PrelEncoursGroupe"
        lblFrame3PrelEncoursGroupe.Size = New System.Drawing.Size(298, 20)
        ' The label takes its appearance defaults from the layout control, so all fourteen value
        ' labels look alike without setting fonts individually.
        lblFrame3PrelEncoursGroupe.StyleController = lcFrame3PrelEncours
        ' Tab indices run from 17 on this label down to 4 on lblFrame3PrelEncoursCodeBenef, in the
        ' reverse of the order in which the labels are added to Controls below.
        lblFrame3PrelEncoursGroupe.TabIndex = 17
        '
        'lcFrame3PrelEncours
        '
        lcFrame3PrelEncours.AllowCustomizationMenu = False
        ' A label bound by a layout item must be a child of this layout control. Fourteen labels
        ' are added here, one for each of the fourteen items that assign a Control.
        lcFrame3PrelEncours.Controls.Add(lblFrame3PrelEncoursGroupe)
        lcFrame3PrelEncours.Controls.Add(lblFrame3PrelEncoursReference)
        lcFrame3PrelEncours.Controls.Add(lblFrame3PrelEncoursLibelle)
        lcFrame3PrelEncours.Controls.Add(lblFrame3PrelEncoursExecution)
        lcFrame3PrelEncours.Controls.Add(lblFrame3PrelEncoursEquivalent)
        lcFrame3PrelEncours.Controls.Add(lblFrame3PrelEncoursMontant)
        lcFrame3PrelEncours.Controls.Add(lblFrame3PrelEncoursTelephone)
        lcFrame3PrelEncours.Controls.Add(lblFrame3PrelEncoursCpVille)
        lcFrame3PrelEncours.Controls.Add(lblFrame3PrelEncoursComplement)
        lcFrame3PrelEncours.Controls.Add(lblFrame3PrelEncoursAdresse)
        lcFrame3PrelEncours.Controls.Add(lblFrame3PrelEncoursRIB)
        lcFrame3PrelEncours.Controls.Add(lblFrame3PrelEncoursCompteBancaire)
        lcFrame3PrelEncours.Controls.Add(lblFrame3PrelEncoursNom)
        lcFrame3PrelEncours.Controls.Add(lblFrame3PrelEncoursCodeBenef)
        ' Dock Fill lets the layout control follow the panel, and the panel follows the host. The
        ' 944 x 238 sizes are therefore only the starting geometry.
        lcFrame3PrelEncours.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3PrelEncours.Location = New System.Drawing.Point(0, 0)
        lcFrame3PrelEncours.Name = "lcFrame3PrelEncours"
        ' The root group holds the top-level item tree that this layout control arranges. Without
        ' it none of the items below would be placed.
        lcFrame3PrelEncours.Root = lcgFrame3PrelEncours
        lcFrame3PrelEncours.Size = New System.Drawing.Size(944, 238)
        lcFrame3PrelEncours.TabIndex = 2
        lcFrame3PrelEncours.Text = "LayoutControl1"
        '
        'lblFrame3PrelEncoursReference
        '
        lblFrame3PrelEncoursReference.Location = New System.Drawing.Point(146, 131)
        lblFrame3PrelEncoursReference.Name = "lblFrame3PrelEncoursReference"
        ' Width 298 is the item width 434 minus the 128-px caption, minus 8 px that the right
        ' column also leaves (457 − 128 − 321 = 8).
        lblFrame3PrelEncoursReference.Size = New System.Drawing.Size(298, 20)
        lblFrame3PrelEncoursReference.StyleController = lcFrame3PrelEncours
        lblFrame3PrelEncoursReference.TabIndex = 16
        '
        'lblFrame3PrelEncoursLibelle
        '
        lblFrame3PrelEncoursLibelle.Location = New System.Drawing.Point(146, 107)
        lblFrame3PrelEncoursLibelle.Name = "lblFrame3PrelEncoursLibelle"
        lblFrame3PrelEncoursLibelle.Size = New System.Drawing.Size(298, 20)
        lblFrame3PrelEncoursLibelle.StyleController = lcFrame3PrelEncours
        lblFrame3PrelEncoursLibelle.TabIndex = 15
        '
        'lblFrame3PrelEncoursExecution
        '
        lblFrame3PrelEncoursExecution.Location = New System.Drawing.Point(146, 83)
        lblFrame3PrelEncoursExecution.Name = "lblFrame3PrelEncoursExecution"
        lblFrame3PrelEncoursExecution.Size = New System.Drawing.Size(298, 20)
        lblFrame3PrelEncoursExecution.StyleController = lcFrame3PrelEncours
        lblFrame3PrelEncoursExecution.TabIndex = 14
        '
        'lblFrame3PrelEncoursEquivalent
        '
        lblFrame3PrelEncoursEquivalent.Location = New System.Drawing.Point(146, 59)
        lblFrame3PrelEncoursEquivalent.Name = "lblFrame3PrelEncoursEquivalent"
        lblFrame3PrelEncoursEquivalent.Size = New System.Drawing.Size(298, 20)
        lblFrame3PrelEncoursEquivalent.StyleController = lcFrame3PrelEncours
        lblFrame3PrelEncoursEquivalent.TabIndex = 13
        '
        'lblFrame3PrelEncoursMontant
        '
        lblFrame3PrelEncoursMontant.Location = New System.Drawing.Point(146, 35)
        lblFrame3PrelEncoursMontant.Name = "lblFrame3PrelEncoursMontant"
        lblFrame3PrelEncoursMontant.Size = New System.Drawing.Size(298, 20)
        lblFrame3PrelEncoursMontant.StyleController = lcFrame3PrelEncours
        lblFrame3PrelEncoursMontant.TabIndex = 12
        '
        'lblFrame3PrelEncoursTelephone
        '
        lblFrame3PrelEncoursTelephone.Location = New System.Drawing.Point(609, 203)
        lblFrame3PrelEncoursTelephone.Name = "lblFrame3PrelEncoursTelephone"
        ' Width 321 = 457 − 128 − 8. The right items are 23 px wider than the left ones, so their
        ' labels are 23 px wider than the left 298.
        lblFrame3PrelEncoursTelephone.Size = New System.Drawing.Size(321, 20)
        lblFrame3PrelEncoursTelephone.StyleController = lcFrame3PrelEncours
        lblFrame3PrelEncoursTelephone.TabIndex = 11
        '
        'lblFrame3PrelEncoursCpVille
        '
        lblFrame3PrelEncoursCpVille.Location = New System.Drawing.Point(609, 179)
        lblFrame3PrelEncoursCpVille.Name = "lblFrame3PrelEncoursCpVille"
        lblFrame3PrelEncoursCpVille.Size = New System.Drawing.Size(321, 20)
        lblFrame3PrelEncoursCpVille.StyleController = lcFrame3PrelEncours
        lblFrame3PrelEncoursCpVille.TabIndex = 10
        '
        'lblFrame3PrelEncoursComplement
        '
        lblFrame3PrelEncoursComplement.Location = New System.Drawing.Point(609, 155)
        lblFrame3PrelEncoursComplement.Name = "lblFrame3PrelEncoursComplement"
        lblFrame3PrelEncoursComplement.Size = New System.Drawing.Size(321, 20)
        lblFrame3PrelEncoursComplement.StyleController = lcFrame3PrelEncours
        lblFrame3PrelEncoursComplement.TabIndex = 9
        '
        'lblFrame3PrelEncoursAdresse
        '
        lblFrame3PrelEncoursAdresse.Location = New System.Drawing.Point(609, 131)
        lblFrame3PrelEncoursAdresse.Name = "lblFrame3PrelEncoursAdresse"
        lblFrame3PrelEncoursAdresse.Size = New System.Drawing.Size(321, 20)
        lblFrame3PrelEncoursAdresse.StyleController = lcFrame3PrelEncours
        lblFrame3PrelEncoursAdresse.TabIndex = 8
        '
        'lblFrame3PrelEncoursRIB
        '
        lblFrame3PrelEncoursRIB.Location = New System.Drawing.Point(609, 107)
        lblFrame3PrelEncoursRIB.Name = "lblFrame3PrelEncoursRIB"
        lblFrame3PrelEncoursRIB.Size = New System.Drawing.Size(321, 20)
        lblFrame3PrelEncoursRIB.StyleController = lcFrame3PrelEncours
        lblFrame3PrelEncoursRIB.TabIndex = 7
        '
        'lblFrame3PrelEncoursCompteBancaire
        '
        lblFrame3PrelEncoursCompteBancaire.Location = New System.Drawing.Point(609, 83)
        lblFrame3PrelEncoursCompteBancaire.Name = "lblFrame3PrelEncoursCompteBancaire"
        lblFrame3PrelEncoursCompteBancaire.Size = New System.Drawing.Size(321, 20)
        lblFrame3PrelEncoursCompteBancaire.StyleController = lcFrame3PrelEncours
        lblFrame3PrelEncoursCompteBancaire.TabIndex = 6
        '
        'lblFrame3PrelEncoursNom
        '
        lblFrame3PrelEncoursNom.Location = New System.Drawing.Point(609, 59)
        lblFrame3PrelEncoursNom.Name = "lblFrame3PrelEncoursNom"
        lblFrame3PrelEncoursNom.Size = New System.Drawing.Size(321, 20)
        lblFrame3PrelEncoursNom.StyleController = lcFrame3PrelEncours
        lblFrame3PrelEncoursNom.TabIndex = 5
        '
        'lblFrame3PrelEncoursCodeBenef
        '
        lblFrame3PrelEncoursCodeBenef.Location = New System.Drawing.Point(609, 35)
        lblFrame3PrelEncoursCodeBenef.Name = "lblFrame3PrelEncoursCodeBenef"
        lblFrame3PrelEncoursCodeBenef.Size = New System.Drawing.Size(321, 20)
        lblFrame3PrelEncoursCodeBenef.StyleController = lcFrame3PrelEncours
        lblFrame3PrelEncoursCodeBenef.TabIndex = 4
        '
        'lcgFrame3PrelEncours
        '
        lcgFrame3PrelEncours.CustomizationFormText = "Root"
        ' Hiding the root's borders, together with the hidden text and zero spacing below, lets
        ' the child groups and fillers sit flush with the control's edges.
        lcgFrame3PrelEncours.GroupBordersVisible = False
        ' These six items tile the 944 x 238 area exactly. A 3-px strip runs across the top. Below
        ' it sit the left group (458 wide), the 5-px splitter and the right group (481 wide), and
        ' 458 + 5 + 481 = 944. Two fillers take up whatever height each group does not use.
        lcgFrame3PrelEncours.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3PrelEncours3, siFrame3PrelEncours1, esiFrame3PrelEncours2, lcgFrame3PrelEncoursDetailDuVirement, lcgFrame3PrelEncoursDetailDuDest, esiFrame3PrelEncours1})
        lcgFrame3PrelEncours.Location = New System.Drawing.Point(0, 0)
        lcgFrame3PrelEncours.Name = "Root"
        lcgFrame3PrelEncours.Size = New System.Drawing.Size(944, 238)
        ' Zero spacing means neighbouring items share edges, which is what makes the tiling
        ' arithmetic add up without gaps.
        lcgFrame3PrelEncours.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3PrelEncours.Text = "Root"
        lcgFrame3PrelEncours.TextVisible = False
        '
        'esiFrame3PrelEncours3
        '
        esiFrame3PrelEncours3.CustomizationFormText = "EmptySpaceItem1"
        ' Fills under the right group: y 229 = 3 + 226 (strip plus group height), and 229 + 9 =
        ' 238, the root height. It has a 1 x 1 minimum and no maximum, so extra vertical space on
        ' resize can go here instead of into the 24-px-capped rows.
        esiFrame3PrelEncours3.Location = New System.Drawing.Point(463, 229)
        esiFrame3PrelEncours3.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3PrelEncours3.Name = "esiFrame3PrelEncours3"
        esiFrame3PrelEncours3.Size = New System.Drawing.Size(481, 9)
        esiFrame3PrelEncours3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3PrelEncours3.Text = "esiFrame3PrelEncours3"
        esiFrame3PrelEncours3.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3PrelEncours1
        '
        siFrame3PrelEncours1.AllowHotTrack = True
        siFrame3PrelEncours1.CustomizationFormText = "SplitterItem1"
        ' x = 458 is the left group's width, and height 235 = 238 − 3 spans from under the top
        ' strip to the bottom. Dragging it resizes both columns, limited by their items' MinSize
        ' widths.
        siFrame3PrelEncours1.Location = New System.Drawing.Point(458, 3)
        siFrame3PrelEncours1.Name = "siFrame3PrelEncours1"
        siFrame3PrelEncours1.Size = New System.Drawing.Size(5, 235)
        '
        'esiFrame3PrelEncours2
        '
        esiFrame3PrelEncours2.CustomizationFormText = "EmptySpaceItem2"
        ' Fills under the left group: 191 = 3 + 188 and 47 = 238 − 191. It plays the same role as
        ' esiFrame3PrelEncours3 on the right, and the two differ in height because the left group
        ' has fewer rows.
        esiFrame3PrelEncours2.Location = New System.Drawing.Point(0, 191)
        esiFrame3PrelEncours2.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3PrelEncours2.Name = "esiFrame3PrelEncours2"
        esiFrame3PrelEncours2.Size = New System.Drawing.Size(458, 47)
        esiFrame3PrelEncours2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3PrelEncours2.Text = "esiFrame3PrelEncours2"
        esiFrame3PrelEncours2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3PrelEncoursDetailDuVirement
        '
        lcgFrame3PrelEncoursDetailDuVirement.CustomizationFormText = "Détail du virement sélectionné"
        ' The group stacks seven items. Montant, Equivalent, Exécution, Libellé and Référence fill
        ' y 0 to 120, spacer esi4 fills 120 to 130, and the Groupe row fills 130 to 154. The array
        ' order here does not set the order; each item's Location does.
        lcgFrame3PrelEncoursDetailDuVirement.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3PrelEncoursMontant, lciFrame3PrelEncoursEquivalent, lciFrame3PrelEncoursExecution, lciFrame3PrelEncoursLibelle, lciFrame3PrelEncoursReference, lciFrame3PrelEncoursGroupe, esiFrame3PrelEncours4})
        lcgFrame3PrelEncoursDetailDuVirement.Location = New System.Drawing.Point(0, 3)
        lcgFrame3PrelEncoursDetailDuVirement.Name = "lcgFrame3PrelEncoursDetailDuVirement"
        ' Padding is left, right, top, bottom. The 9-px side padding is part of the 24-px
        ' difference between group width and item width (458 − 434 = 24 here, 481 − 457 = 24 on
        ' the right).
        lcgFrame3PrelEncoursDetailDuVirement.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Height 188 = 154 px of rows plus 34 px for the header and padding. The right group shows
        ' the same 34 px overhead: 226 − 8 × 24 = 34.
        lcgFrame3PrelEncoursDetailDuVirement.Size = New System.Drawing.Size(458, 188)
        lcgFrame3PrelEncoursDetailDuVirement.Text = "Détail du prélèvement sélectionné"
        '
        'lciFrame3PrelEncoursMontant
        '
        lciFrame3PrelEncoursMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelEncoursMontant.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelEncoursMontant.Control = lblFrame3PrelEncoursMontant
        lciFrame3PrelEncoursMontant.CustomizationFormText = "Montant :"
        lciFrame3PrelEncoursMontant.Location = New System.Drawing.Point(0, 0)
        lciFrame3PrelEncoursMontant.MaxSize = New System.Drawing.Size(0, 24)
        ' A 280-px minimum keeps the 128-px caption plus a usable value width visible when the
        ' splitter is dragged left. The Libellé and Groupe rows use much smaller minimums (11 and
        ' 4), so only those two could shrink below that.
        lciFrame3PrelEncoursMontant.MinSize = New System.Drawing.Size(280, 24)
        lciFrame3PrelEncoursMontant.Name = "lciFrame3PrelEncoursMontant"
        lciFrame3PrelEncoursMontant.Size = New System.Drawing.Size(434, 24)
        lciFrame3PrelEncoursMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelEncoursMontant.Text = "Montant :"
        lciFrame3PrelEncoursMontant.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3PrelEncoursEquivalent
        '
        lciFrame3PrelEncoursEquivalent.Control = lblFrame3PrelEncoursEquivalent
        lciFrame3PrelEncoursEquivalent.CustomizationFormText = " "
        lciFrame3PrelEncoursEquivalent.Location = New System.Drawing.Point(0, 24)
        lciFrame3PrelEncoursEquivalent.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelEncoursEquivalent.MinSize = New System.Drawing.Size(280, 24)
        lciFrame3PrelEncoursEquivalent.Name = "lciFrame3PrelEncoursEquivalent"
        lciFrame3PrelEncoursEquivalent.Size = New System.Drawing.Size(434, 24)
        lciFrame3PrelEncoursEquivalent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelEncoursEquivalent.Text = " "
        lciFrame3PrelEncoursEquivalent.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3PrelEncoursExecution
        '
        lciFrame3PrelEncoursExecution.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelEncoursExecution.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelEncoursExecution.Control = lblFrame3PrelEncoursExecution
        lciFrame3PrelEncoursExecution.CustomizationFormText = "Exécution :"
        ' Rows in this group sit at y = 24 × index: Montant 0, Equivalent 24, Exécution 48,
        ' Libellé 72, Référence 96.
        lciFrame3PrelEncoursExecution.Location = New System.Drawing.Point(0, 48)
        lciFrame3PrelEncoursExecution.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelEncoursExecution.MinSize = New System.Drawing.Size(280, 24)
        lciFrame3PrelEncoursExecution.Name = "lciFrame3PrelEncoursExecution"
        lciFrame3PrelEncoursExecution.Size = New System.Drawing.Size(434, 24)
        lciFrame3PrelEncoursExecution.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelEncoursExecution.Text = "Exécution :"
        lciFrame3PrelEncoursExecution.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3PrelEncoursLibelle
        '
        lciFrame3PrelEncoursLibelle.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelEncoursLibelle.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelEncoursLibelle.Control = lblFrame3PrelEncoursLibelle
        lciFrame3PrelEncoursLibelle.CustomizationFormText = "Libellé :"
        lciFrame3PrelEncoursLibelle.Location = New System.Drawing.Point(0, 72)
        lciFrame3PrelEncoursLibelle.MaxSize = New System.Drawing.Size(0, 24)
        ' This row's 11-px minimum width is lower than the 280 used by its neighbours, so under a
        ' narrow splitter position it can become narrower than they are.
        lciFrame3PrelEncoursLibelle.MinSize = New System.Drawing.Size(11, 24)
        lciFrame3PrelEncoursLibelle.Name = "lciFrame3PrelEncoursLibelle"
        lciFrame3PrelEncoursLibelle.Size = New System.Drawing.Size(434, 24)
        lciFrame3PrelEncoursLibelle.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelEncoursLibelle.Text = "Libellé :"
        lciFrame3PrelEncoursLibelle.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3PrelEncoursReference
        '
        lciFrame3PrelEncoursReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelEncoursReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelEncoursReference.Control = lblFrame3PrelEncoursReference
        lciFrame3PrelEncoursReference.CustomizationFormText = "Référence :"
        lciFrame3PrelEncoursReference.Location = New System.Drawing.Point(0, 96)
        lciFrame3PrelEncoursReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelEncoursReference.MinSize = New System.Drawing.Size(280, 24)
        lciFrame3PrelEncoursReference.Name = "lciFrame3PrelEncoursReference"
        lciFrame3PrelEncoursReference.Size = New System.Drawing.Size(434, 24)
        lciFrame3PrelEncoursReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelEncoursReference.Text = "Référence :"
        lciFrame3PrelEncoursReference.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3PrelEncours4
        '
        esiFrame3PrelEncours4.CustomizationFormText = "EmptySpaceItem1"
        ' A fixed 10-px gap: MinSize and MaxSize heights are both 10 and its width is unlimited.
        ' It separates the Groupe row from the five rows above and accounts for the jump from 120
        ' to 130.
        esiFrame3PrelEncours4.Location = New System.Drawing.Point(0, 120)
        esiFrame3PrelEncours4.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3PrelEncours4.MinSize = New System.Drawing.Size(10, 10)
        esiFrame3PrelEncours4.Name = "esiFrame3PrelEncours4"
        esiFrame3PrelEncours4.Size = New System.Drawing.Size(434, 10)
        esiFrame3PrelEncours4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3PrelEncours4.Text = "esiFrame3PrelEncours4"
        esiFrame3PrelEncours4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3PrelEncoursDetailDuDest
        '
        lcgFrame3PrelEncoursDetailDuDest.CustomizationFormText = "Détail du bénéficiaire lié au virement sélectionné"
        ' Eight 24-px rows from y 0 to 192, in the order of their Location values: code, name,
        ' account, RIB, address, address complement, postcode/city, phone.
        lcgFrame3PrelEncoursDetailDuDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3PrelEncoursCodeDest, lciFrame3PrelEncoursNom, lciFrame3PrelEncoursCompteBancaire, lciFrame3PrelEncoursRIB, lciFrame3PrelEncoursAdresse, lciFrame3PrelEncoursComplement, lciFrame3PrelEncoursCpVille, lciFrame3PrelEncoursTelephone})
        lcgFrame3PrelEncoursDetailDuDest.Location = New System.Drawing.Point(463, 3)
        lcgFrame3PrelEncoursDetailDuDest.Name = "lcgFrame3PrelEncoursDetailDuDest"
        lcgFrame3PrelEncoursDetailDuDest.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' 481 = 944 − 463, the space right of the splitter. 226 = 192 px of rows plus the 34-px
        ' header-and-padding overhead shared with the left group.
        lcgFrame3PrelEncoursDetailDuDest.Size = New System.Drawing.Size(481, 226)
        lcgFrame3PrelEncoursDetailDuDest.Text = "Détail du destinataire lié au prélèvement sélectionné"
        '
        'lciFrame3PrelEncoursCodeDest
        '
        lciFrame3PrelEncoursCodeDest.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelEncoursCodeDest.AppearanceItemCaption.Options.UseFont = True
        ' Binds the top-right row to lblFrame3PrelEncoursCodeBenef. This is the only pairing where
        ' the item and label names do not match.
        lciFrame3PrelEncoursCodeDest.Control = lblFrame3PrelEncoursCodeBenef
        lciFrame3PrelEncoursCodeDest.CustomizationFormText = "Code destinataire :"
        lciFrame3PrelEncoursCodeDest.Location = New System.Drawing.Point(0, 0)
        lciFrame3PrelEncoursCodeDest.MaxSize = New System.Drawing.Size(0, 24)
        ' Right-column rows keep at least 300 px, 20 more than most left rows, so dragging the
        ' splitter right stops once any of them reaches this width.
        lciFrame3PrelEncoursCodeDest.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3PrelEncoursCodeDest.Name = "lciFrame3PrelEncoursCodeDest"
        lciFrame3PrelEncoursCodeDest.Size = New System.Drawing.Size(457, 24)
        lciFrame3PrelEncoursCodeDest.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelEncoursCodeDest.Text = "Code destinataire :"
        lciFrame3PrelEncoursCodeDest.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3PrelEncoursNom
        '
        lciFrame3PrelEncoursNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelEncoursNom.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelEncoursNom.Control = lblFrame3PrelEncoursNom
        lciFrame3PrelEncoursNom.CustomizationFormText = "Nom ou raison sociale :"
        lciFrame3PrelEncoursNom.Location = New System.Drawing.Point(0, 24)
        lciFrame3PrelEncoursNom.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelEncoursNom.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3PrelEncoursNom.Name = "lciFrame3PrelEncoursNom"
        lciFrame3PrelEncoursNom.Size = New System.Drawing.Size(457, 24)
        lciFrame3PrelEncoursNom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelEncoursNom.Text = "Nom ou raison sociale :"
        lciFrame3PrelEncoursNom.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3PrelEncoursCompteBancaire
        '
        lciFrame3PrelEncoursCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelEncoursCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelEncoursCompteBancaire.Control = lblFrame3PrelEncoursCompteBancaire
        lciFrame3PrelEncoursCompteBancaire.CustomizationFormText = "Compte bancaire"
        lciFrame3PrelEncoursCompteBancaire.Location = New System.Drawing.Point(0, 48)
        lciFrame3PrelEncoursCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelEncoursCompteBancaire.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3PrelEncoursCompteBancaire.Name = "lciFrame3PrelEncoursCompteBancaire"
        lciFrame3PrelEncoursCompteBancaire.Size = New System.Drawing.Size(457, 24)
        lciFrame3PrelEncoursCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' This caption is the only bold caption in the method without a trailing colon. The text
        ' is shown exactly as given here.
        lciFrame3PrelEncoursCompteBancaire.Text = "Compte bancaire"
        lciFrame3PrelEncoursCompteBancaire.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3PrelEncoursRIB
        '
        lciFrame3PrelEncoursRIB.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelEncoursRIB.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelEncoursRIB.Control = lblFrame3PrelEncoursRIB
        lciFrame3PrelEncoursRIB.CustomizationFormText = "RIB :"
        lciFrame3PrelEncoursRIB.Location = New System.Drawing.Point(0, 72)
        lciFrame3PrelEncoursRIB.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelEncoursRIB.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3PrelEncoursRIB.Name = "lciFrame3PrelEncoursRIB"
        lciFrame3PrelEncoursRIB.Size = New System.Drawing.Size(457, 24)
        lciFrame3PrelEncoursRIB.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelEncoursRIB.Text = "RIB :"
        lciFrame3PrelEncoursRIB.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3PrelEncoursAdresse
        '
        lciFrame3PrelEncoursAdresse.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelEncoursAdresse.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelEncoursAdresse.Control = lblFrame3PrelEncoursAdresse
        lciFrame3PrelEncoursAdresse.CustomizationFormText = "Adresse :"
        lciFrame3PrelEncoursAdresse.Location = New System.Drawing.Point(0, 96)
        lciFrame3PrelEncoursAdresse.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelEncoursAdresse.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3PrelEncoursAdresse.Name = "lciFrame3PrelEncoursAdresse"
        lciFrame3PrelEncoursAdresse.Size = New System.Drawing.Size(457, 24)
        lciFrame3PrelEncoursAdresse.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelEncoursAdresse.Text = "Adresse :"
        lciFrame3PrelEncoursAdresse.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3PrelEncoursComplement
        '
        lciFrame3PrelEncoursComplement.Control = lblFrame3PrelEncoursComplement
        lciFrame3PrelEncoursComplement.CustomizationFormText = " "
        lciFrame3PrelEncoursComplement.Location = New System.Drawing.Point(0, 120)
        lciFrame3PrelEncoursComplement.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelEncoursComplement.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3PrelEncoursComplement.Name = "lciFrame3PrelEncoursComplement"
        lciFrame3PrelEncoursComplement.Size = New System.Drawing.Size(457, 24)
        lciFrame3PrelEncoursComplement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelEncoursComplement.Text = " "
        lciFrame3PrelEncoursComplement.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3PrelEncoursCpVille
        '
        lciFrame3PrelEncoursCpVille.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelEncoursCpVille.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelEncoursCpVille.Control = lblFrame3PrelEncoursCpVille
        lciFrame3PrelEncoursCpVille.CustomizationFormText = "CP - Ville :"
        ' Rows in the right group follow the same 24-px pitch as on the left: CP - Ville at 144 =
        ' 6 × 24 and Téléphone at 168 = 7 × 24.
        lciFrame3PrelEncoursCpVille.Location = New System.Drawing.Point(0, 144)
        lciFrame3PrelEncoursCpVille.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelEncoursCpVille.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3PrelEncoursCpVille.Name = "lciFrame3PrelEncoursCpVille"
        lciFrame3PrelEncoursCpVille.Size = New System.Drawing.Size(457, 24)
        lciFrame3PrelEncoursCpVille.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelEncoursCpVille.Text = "CP - Ville :"
        lciFrame3PrelEncoursCpVille.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3PrelEncoursTelephone
        '
        lciFrame3PrelEncoursTelephone.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelEncoursTelephone.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelEncoursTelephone.Control = lblFrame3PrelEncoursTelephone
        lciFrame3PrelEncoursTelephone.CustomizationFormText = "Téléphone :"
        lciFrame3PrelEncoursTelephone.Location = New System.Drawing.Point(0, 168)
        lciFrame3PrelEncoursTelephone.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelEncoursTelephone.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3PrelEncoursTelephone.Name = "lciFrame3PrelEncoursTelephone"
        lciFrame3PrelEncoursTelephone.Size = New System.Drawing.Size(457, 24)
        lciFrame3PrelEncoursTelephone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelEncoursTelephone.Text = "Téléphone :"
        lciFrame3PrelEncoursTelephone.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3PrelEncours1
        '
        esiFrame3PrelEncours1.CustomizationFormText = "esiFrame3PrelEncours1"
        ' A 3-px strip across the full 944-px width at the top. It is the reason every other
        ' top-level item starts at y = 3 and why the heights below add up to 235 rather than 238.
        esiFrame3PrelEncours1.Location = New System.Drawing.Point(0, 0)
        esiFrame3PrelEncours1.MinSize = New System.Drawing.Size(3, 3)
        esiFrame3PrelEncours1.Name = "esiFrame3PrelEncours1"
        esiFrame3PrelEncours1.Size = New System.Drawing.Size(944, 3)
        esiFrame3PrelEncours1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3PrelEncours1.Text = "esiFrame3PrelEncours1"
        esiFrame3PrelEncours1.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcFrame3PrelEncours
        '
        pcFrame3PrelEncours.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The panel is the single child the host receives. Removing or replacing it later takes
        ' the layout control and all fourteen labels with it.
        pcFrame3PrelEncours.Controls.Add(lcFrame3PrelEncours)
        pcFrame3PrelEncours.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3PrelEncours.Location = New System.Drawing.Point(0, 0)
        pcFrame3PrelEncours.Name = "pcFrame3PrelEncours"
        pcFrame3PrelEncours.Size = New System.Drawing.Size(944, 238)
        pcFrame3PrelEncours.TabIndex = 18
        ' Attaching happens while both host and panel are still suspended. The new subtree
        ' therefore becomes visible with its layout computed once, at the ResumeLayout calls
        ' below.
        gfrmMainForm.kpFrame3_46.Controls.Add(pcFrame3PrelEncours)
        ' EndInit is called on every component that got BeginInit above. Each one re-enables its
        ' recalculation now that all cross-references are set; leaving one out would keep that
        ' component in its deferred state.
        CType(lciFrame3PrelEncoursGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcFrame3PrelEncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' False resumes without forcing an immediate pass. The pending layout is picked up by the
        ' ResumeLayout(True) calls on the panel and host that follow.
        lcFrame3PrelEncours.ResumeLayout(False)
        CType(lcgFrame3PrelEncours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3PrelEncours3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3PrelEncours1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3PrelEncours2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3PrelEncoursDetailDuVirement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PrelEncoursMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PrelEncoursEquivalent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PrelEncoursExecution, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PrelEncoursLibelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PrelEncoursReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3PrelEncours4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3PrelEncoursDetailDuDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PrelEncoursCodeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PrelEncoursNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PrelEncoursCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PrelEncoursRIB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PrelEncoursAdresse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PrelEncoursComplement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PrelEncoursCpVille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PrelEncoursTelephone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3PrelEncours1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3PrelEncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' True runs the deferred layout of the panel and its docked layout control now, sizing
        ' them to the panel.
        pcFrame3PrelEncours.ResumeLayout(True)
        ' The last step resumes the host with an immediate layout. The new panel then fills
        ' kpFrame3_46 and the layout control reflows its items to the host's actual size, not the
        ' 944 x 238 starting size.
        gfrmMainForm.kpFrame3_46.ResumeLayout(True)

    End Sub

End Module
