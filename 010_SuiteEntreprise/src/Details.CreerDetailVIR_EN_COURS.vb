' Builds a display-only detail panel for a selected transfer and its beneficiary, then attaches it
' to the main form's kpFrame3_25 container. CreerDetailVIR_EN_COURS first creates every DevExpress
' label, layout item, group and container. It then freezes them with BeginInit and SuspendLayout,
' sets their geometry, captions and parent links, and closes them with EndInit and ResumeLayout,
' so layout is not recalculated after every property assignment. The visual tree runs
' pcFrame3VirEncours, then lcFrame3VirEncours, then its root group, then two captioned groups, one
' for transfer fields and one for beneficiary fields, separated by a draggable splitter. The
' labels are created with no text, so only their placement and styling are fixed here.
' gfrmMainForm must already exist when this runs, because its kpFrame3_25 is suspended, filled and
' resumed directly.
Partial Module Details
#Region " CreerDetailVIR_EN_COURS "
    ''' <summary>
    ''' Takes no arguments and returns nothing. Its results are the freshly assigned shared fields
    ''' plus one new child in gfrmMainForm.kpFrame3_25.Controls. Both columns follow one geometry
    ''' rule: each field gets a 24 px row and a 128 px caption column. Each label's starting x is
    ''' 146 in the left group and 649 in the right group, and 649 − 146 = 503 is exactly the right
    ''' group's x offset.
    ''' </summary>
    Public Sub CreerDetailVIR_EN_COURS()
        ' Creation order here does not decide on-screen placement, because positions come only
        ' from the Location values assigned further down. The only ordering rule is that each
        ' object must be created before any later line assigns or references it.
        lciFrame3VirEncoursLibelle = New DevExpress.XtraLayout.LayoutControlItem
        lblFrame3VirEncoursLibelle = New DevExpress.XtraEditors.LabelControl
        ' lcFrame3VirEncours is the LayoutControl that owns and positions all fourteen labels. It
        ' is later placed inside pcFrame3VirEncours and given lcgFrame3VirEncours as its Root.
        lcFrame3VirEncours = New DevExpress.XtraLayout.LayoutControl
        lblFrame3VirEncoursGroupe = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEncoursReference = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEncoursExecution = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEncoursEquivalent = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEncoursMontant = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEncoursTelephone = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEncoursCpVille = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEncoursComplement = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEncoursAdresse = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEncoursRIB = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEncoursCompteBancaire = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEncoursNom = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEncoursCodeBenef = New DevExpress.XtraEditors.LabelControl
        ' lcgFrame3VirEncours becomes the root group of the layout control. The spacers, the
        ' splitter and the two detail groups created after it all end up as its direct items.
        lcgFrame3VirEncours = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3VirEncours3 = New DevExpress.XtraLayout.EmptySpaceItem
        siFrame3VirEncours1 = New DevExpress.XtraLayout.SplitterItem
        esiFrame3VirEncours2 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3VirEncoursDetailDuVirement = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3VirEncoursMontant = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEncoursEquivalent = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEncoursExecution = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEncoursReference = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEncoursGroupe = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3VirEncours4 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3VirEncoursDetailDuBenef = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3VirEncoursCodeBenef = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEncoursNom = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEncoursCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEncoursRIB = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEncoursAdresse = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEncoursComplement = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEncoursCpVille = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEncoursTelephone = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3VirEncours1 = New DevExpress.XtraLayout.EmptySpaceItem
        ' pcFrame3VirEncours is created last but is the outermost object in the tree. It becomes
        ' the parent of lcFrame3VirEncours and the only child this method adds to kpFrame3_25.
        pcFrame3VirEncours = New DevExpress.XtraEditors.PanelControl

        ' ISupportInitialize.BeginInit on each layout object defers its internal recalculation
        ' until the matching EndInit at the end of the method. Any object added to this list needs
        ' a matching EndInit below, or it is left in its initializing state.
        CType(lciFrame3VirEncoursLibelle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3VirEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The layout control is also a WinForms control, so its ordinary child layout is suspended
        ' separately from the BeginInit above. ResumeLayout(False) releases it near the end.
        lcFrame3VirEncours.SuspendLayout()
        CType(lcgFrame3VirEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEncours3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3VirEncours1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEncours2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirEncoursDetailDuVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEncoursMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEncoursEquivalent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEncoursExecution, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEncoursReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEncoursGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEncours4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirEncoursDetailDuBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEncoursCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEncoursNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEncoursCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEncoursRIB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEncoursAdresse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEncoursComplement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEncoursCpVille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEncoursTelephone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEncours1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3VirEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel is suspended because lcFrame3VirEncours is added to its Controls and docked to
        ' fill it. Without the suspension, that add would trigger a layout pass before sizes are
        ' final.
        pcFrame3VirEncours.SuspendLayout()
        ' The host on the main form is suspended for the same reason, since pcFrame3VirEncours is
        ' added to it just before the EndInit block. It is resumed last, after every child is
        ' finalized.
        gfrmMainForm.kpFrame3_25.SuspendLayout()
        '
        'lciFrame3VirEncoursLibelle
        '
        lciFrame3VirEncoursLibelle.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont must be True for the bold Tahoma caption font on the line above to take effect;
        ' otherwise the caption keeps the default appearance. This item is configured first but
        ' sits fourth in its column: y = 72 comes after Montant (0), Equivalent (24) and Execution
        ' (48).
        lciFrame3VirEncoursLibelle.AppearanceItemCaption.Options.UseFont = True
        ' Setting Control binds the label to this item, so the layout control decides the label's
        ' bounds. The label must also be added to lcFrame3VirEncours.Controls, which is done
        ' further down.
        lciFrame3VirEncoursLibelle.Control = lblFrame3VirEncoursLibelle
        lciFrame3VirEncoursLibelle.CustomizationFormText = "Libellé :"
        lciFrame3VirEncoursLibelle.Location = New System.Drawing.Point(0, 72)
        ' A MaxSize width of 0 leaves the width unrestricted, while the height of 24 matches
        ' MinSize, which pins the row at exactly 24 px. The minimum width here is 4 px.
        lciFrame3VirEncoursLibelle.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEncoursLibelle.MinSize = New System.Drawing.Size(4, 24)
        lciFrame3VirEncoursLibelle.Name = "lciFrame3VirEncoursLibelle"
        lciFrame3VirEncoursLibelle.Size = New System.Drawing.Size(474, 24)
        ' Custom makes the layout engine honour the MinSize and MaxSize set on this item. Every
        ' item that sets these sizes in this method also sets this constraint type.
        lciFrame3VirEncoursLibelle.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEncoursLibelle.Text = "Libellé :"
        ' TextSize reserves a 128 px wide caption column. Every field item in both groups uses the
        ' same 128 px, so the value labels in each column start at the same x however long the
        ' caption text is.
        lciFrame3VirEncoursLibelle.TextSize = New System.Drawing.Size(128, 13)
        '
        'lblFrame3VirEncoursLibelle
        '
        lblFrame3VirEncoursLibelle.Location = New System.Drawing.Point(146, 107)
        lblFrame3VirEncoursLibelle.Name = "lblFrame3VirEncoursLibelle"
        ' Width 338 is the item width 474 minus 136 for the caption column and its gap. The right
        ' column shows the same relation (471 − 136 = 335). Location and Size on the labels are
        ' starting values; once the control is bound to an item, the layout control sets its
        ' bounds.
        lblFrame3VirEncoursLibelle.Size = New System.Drawing.Size(338, 20)
        lblFrame3VirEncoursLibelle.StyleController = lcFrame3VirEncours
        ' TabIndex runs 4 to 11 down the beneficiary column and 12 to 17 down the transfer column,
        ' with Libelle at 15 between Execution and Reference to match its row.
        lblFrame3VirEncoursLibelle.TabIndex = 15
        '
        'lcFrame3VirEncours
        '
        lcFrame3VirEncours.AllowCustomizationMenu = False
        ' Every label must be a child of the layout control before the items that reference them
        ' take effect. The order of these Add calls does not affect the on-screen order, which
        ' comes from the items' Locations.
        lcFrame3VirEncours.Controls.Add(lblFrame3VirEncoursGroupe)
        lcFrame3VirEncours.Controls.Add(lblFrame3VirEncoursReference)
        lcFrame3VirEncours.Controls.Add(lblFrame3VirEncoursLibelle)
        lcFrame3VirEncours.Controls.Add(lblFrame3VirEncoursExecution)
        lcFrame3VirEncours.Controls.Add(lblFrame3VirEncoursEquivalent)
        lcFrame3VirEncours.Controls.Add(lblFrame3VirEncoursMontant)
        lcFrame3VirEncours.Controls.Add(lblFrame3VirEncoursTelephone)
        lcFrame3VirEncours.Controls.Add(lblFrame3VirEncoursCpVille)
        lcFrame3VirEncours.Controls.Add(lblFrame3VirEncoursComplement)
        lcFrame3VirEncours.Controls.Add(lblFrame3VirEncoursAdresse)
        lcFrame3VirEncours.Controls.Add(lblFrame3VirEncoursRIB)
        lcFrame3VirEncours.Controls.Add(lblFrame3VirEncoursCompteBancaire)
        lcFrame3VirEncours.Controls.Add(lblFrame3VirEncoursNom)
        lcFrame3VirEncours.Controls.Add(lblFrame3VirEncoursCodeBenef)
        ' Dock Fill overrides the Location and Size on the next lines at runtime. Those values
        ' still add up: the panel's 1002 × 238 minus 2 px of border on each side gives 998 × 234,
        ' the same size as the root group.
        lcFrame3VirEncours.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3VirEncours.Location = New System.Drawing.Point(2, 2)
        lcFrame3VirEncours.Name = "lcFrame3VirEncours"
        ' Only items reachable from this root group are laid out. An item created above but left
        ' out of every AddRange would not appear, and neither would its label.
        lcFrame3VirEncours.Root = lcgFrame3VirEncours
        lcFrame3VirEncours.Size = New System.Drawing.Size(998, 234)
        lcFrame3VirEncours.TabIndex = 1
        lcFrame3VirEncours.Text = "LayoutControl1"
        '
        'lblFrame3VirEncoursGroupe
        '
        lblFrame3VirEncoursGroupe.Location = New System.Drawing.Point(146, 165)
        lblFrame3VirEncoursGroupe.Name = "lblFrame3VirEncoursGroupe"
        lblFrame3VirEncoursGroupe.Size = New System.Drawing.Size(338, 20)
        lblFrame3VirEncoursGroupe.StyleController = lcFrame3VirEncours
        lblFrame3VirEncoursGroupe.TabIndex = 17
        '
        'lblFrame3VirEncoursReference
        '
        lblFrame3VirEncoursReference.Location = New System.Drawing.Point(146, 131)
        lblFrame3VirEncoursReference.Name = "lblFrame3VirEncoursReference"
        lblFrame3VirEncoursReference.Size = New System.Drawing.Size(338, 20)
        lblFrame3VirEncoursReference.StyleController = lcFrame3VirEncours
        lblFrame3VirEncoursReference.TabIndex = 16
        '
        'lblFrame3VirEncoursExecution
        '
        lblFrame3VirEncoursExecution.Location = New System.Drawing.Point(146, 83)
        lblFrame3VirEncoursExecution.Name = "lblFrame3VirEncoursExecution"
        lblFrame3VirEncoursExecution.Size = New System.Drawing.Size(338, 20)
        lblFrame3VirEncoursExecution.StyleController = lcFrame3VirEncours
        lblFrame3VirEncoursExecution.TabIndex = 14
        '
        'lblFrame3VirEncoursEquivalent
        '
        lblFrame3VirEncoursEquivalent.Location = New System.Drawing.Point(146, 59)
        lblFrame3VirEncoursEquivalent.Name = "lblFrame3VirEncoursEquivalent"
        lblFrame3VirEncoursEquivalent.Size = New System.Drawing.Size(338, 20)
        lblFrame3VirEncoursEquivalent.StyleController = lcFrame3VirEncours
        lblFrame3VirEncoursEquivalent.TabIndex = 13
        '
        'lblFrame3VirEncoursMontant
        '
        lblFrame3VirEncoursMontant.Location = New System.Drawing.Point(146, 35)
        lblFrame3VirEncoursMontant.Name = "lblFrame3VirEncoursMontant"
        lblFrame3VirEncoursMontant.Size = New System.Drawing.Size(338, 20)
        lblFrame3VirEncoursMontant.StyleController = lcFrame3VirEncours
        lblFrame3VirEncoursMontant.TabIndex = 12
        '
        'lblFrame3VirEncoursTelephone
        '
        lblFrame3VirEncoursTelephone.Location = New System.Drawing.Point(649, 203)
        lblFrame3VirEncoursTelephone.Name = "lblFrame3VirEncoursTelephone"
        lblFrame3VirEncoursTelephone.Size = New System.Drawing.Size(335, 20)
        lblFrame3VirEncoursTelephone.StyleController = lcFrame3VirEncours
        lblFrame3VirEncoursTelephone.TabIndex = 11
        '
        'lblFrame3VirEncoursCpVille
        '
        lblFrame3VirEncoursCpVille.Location = New System.Drawing.Point(649, 179)
        lblFrame3VirEncoursCpVille.Name = "lblFrame3VirEncoursCpVille"
        lblFrame3VirEncoursCpVille.Size = New System.Drawing.Size(335, 20)
        lblFrame3VirEncoursCpVille.StyleController = lcFrame3VirEncours
        lblFrame3VirEncoursCpVille.TabIndex = 10
        '
        'lblFrame3VirEncoursComplement
        '
        lblFrame3VirEncoursComplement.Location = New System.Drawing.Point(649, 155)
        lblFrame3VirEncoursComplement.Name = "lblFrame3VirEncoursComplement"
        lblFrame3VirEncoursComplement.Size = New System.Drawing.Size(335, 20)
        lblFrame3VirEncoursComplement.StyleController = lcFrame3VirEncours
        lblFrame3VirEncoursComplement.TabIndex = 9
        '
        'lblFrame3VirEncoursAdresse
        '
        lblFrame3VirEncoursAdresse.Location = New System.Drawing.Point(649, 131)
        lblFrame3VirEncoursAdresse.Name = "lblFrame3VirEncoursAdresse"
        lblFrame3VirEncoursAdresse.Size = New System.Drawing.Size(335, 20)
        lblFrame3VirEncoursAdresse.StyleController = lcFrame3VirEncours
        lblFrame3VirEncoursAdresse.TabIndex = 8
        '
        'lblFrame3VirEncoursRIB
        '
        lblFrame3VirEncoursRIB.Location = New System.Drawing.Point(649, 107)
        lblFrame3VirEncoursRIB.Name = "lblFrame3VirEncoursRIB"
        lblFrame3VirEncoursRIB.Size = New System.Drawing.Size(335, 20)
        lblFrame3VirEncoursRIB.StyleController = lcFrame3VirEncours
        lblFrame3VirEncoursRIB.TabIndex = 7
        '
        'lblFrame3VirEncoursCompteBancaire
        '
        lblFrame3VirEncoursCompteBancaire.Location = New System.Drawing.Point(649, 83)
        lblFrame3VirEncoursCompteBancaire.Name = "lblFrame3VirEncoursCompteBancaire"
        lblFrame3VirEncoursCompteBancaire.Size = New System.Drawing.Size(335, 20)
        lblFrame3VirEncoursCompteBancaire.StyleController = lcFrame3VirEncours
        lblFrame3VirEncoursCompteBancaire.TabIndex = 6
        '
        'lblFrame3VirEncoursNom
        '
        lblFrame3VirEncoursNom.Location = New System.Drawing.Point(649, 59)
        lblFrame3VirEncoursNom.Name = "lblFrame3VirEncoursNom"
        lblFrame3VirEncoursNom.Size = New System.Drawing.Size(335, 20)
        lblFrame3VirEncoursNom.StyleController = lcFrame3VirEncours
        lblFrame3VirEncoursNom.TabIndex = 5
        '
        'lblFrame3VirEncoursCodeBenef
        '
        lblFrame3VirEncoursCodeBenef.Location = New System.Drawing.Point(649, 35)
        lblFrame3VirEncoursCodeBenef.Name = "lblFrame3VirEncoursCodeBenef"
        lblFrame3VirEncoursCodeBenef.Size = New System.Drawing.Size(335, 20)
        lblFrame3VirEncoursCodeBenef.StyleController = lcFrame3VirEncours
        lblFrame3VirEncoursCodeBenef.TabIndex = 4
        '
        'lcgFrame3VirEncours
        '
        lcgFrame3VirEncours.CustomizationFormText = "Root"
        ' Hiding the root group's borders and caption and zeroing its Spacing makes the root
        ' invisible, so only the two inner captioned groups show frames and all the 998 × 234 area
        ' is available to its items.
        lcgFrame3VirEncours.GroupBordersVisible = False
        ' AddRange decides membership only; each item's Location decides where it goes. The six
        ' root items tile the root area: a top strip, two columns, a splitter and one filler under
        ' each column.
        lcgFrame3VirEncours.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3VirEncours3, siFrame3VirEncours1, esiFrame3VirEncours2, lcgFrame3VirEncoursDetailDuVirement, lcgFrame3VirEncoursDetailDuBenef, esiFrame3VirEncours1})
        lcgFrame3VirEncours.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirEncours.Name = "Root"
        lcgFrame3VirEncours.Size = New System.Drawing.Size(998, 234)
        lcgFrame3VirEncours.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3VirEncours.Text = "Root"
        lcgFrame3VirEncours.TextVisible = False
        '
        'esiFrame3VirEncours3
        '
        esiFrame3VirEncours3.CustomizationFormText = "EmptySpaceItem1"
        ' Filler under the beneficiary group. That group ends at y = 3 + 226 = 229, and 229 + 5 =
        ' 234 reaches the root's full height. Its x of 503 and width of 495 match the group above
        ' it.
        esiFrame3VirEncours3.Location = New System.Drawing.Point(503, 229)
        esiFrame3VirEncours3.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirEncours3.Name = "esiFrame3VirEncours3"
        esiFrame3VirEncours3.Size = New System.Drawing.Size(495, 5)
        esiFrame3VirEncours3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEncours3.Text = "esiFrame3VirEncours3"
        esiFrame3VirEncours3.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3VirEncours1
        '
        siFrame3VirEncours1.AllowHotTrack = True
        siFrame3VirEncours1.CustomizationFormText = "SplitterItem1"
        siFrame3VirEncours1.Location = New System.Drawing.Point(498, 3)
        siFrame3VirEncours1.Name = "siFrame3VirEncours1"
        siFrame3VirEncours1.Size = New System.Drawing.Size(5, 231)
        '
        'esiFrame3VirEncours2
        '
        esiFrame3VirEncours2.CustomizationFormText = "EmptySpaceItem2"
        ' Filler under the transfer group. 3 + 188 = 191 is where that group ends, and 191 + 43 =
        ' 234 brings the left column to the root's height, matching the right column's 229 + 5.
        esiFrame3VirEncours2.Location = New System.Drawing.Point(0, 191)
        esiFrame3VirEncours2.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirEncours2.Name = "esiFrame3VirEncours2"
        esiFrame3VirEncours2.Size = New System.Drawing.Size(498, 43)
        esiFrame3VirEncours2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEncours2.Text = "esiFrame3VirEncours2"
        esiFrame3VirEncours2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3VirEncoursDetailDuVirement
        '
        lcgFrame3VirEncoursDetailDuVirement.CustomizationFormText = "Détail du virement sélectionné"
        ' Seven items: six field rows plus the spacer esi4. Their Locations make the stack
        ' Montant, Equivalent, Execution, Libelle, Reference, spacer, Groupe, ending at 130 + 24 =
        ' 154 px of content.
        lcgFrame3VirEncoursDetailDuVirement.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirEncoursMontant, lciFrame3VirEncoursEquivalent, lciFrame3VirEncoursExecution, lciFrame3VirEncoursLibelle, lciFrame3VirEncoursReference, lciFrame3VirEncoursGroupe, esiFrame3VirEncours4})
        lcgFrame3VirEncoursDetailDuVirement.Location = New System.Drawing.Point(0, 3)
        lcgFrame3VirEncoursDetailDuVirement.Name = "lcgFrame3VirEncoursDetailDuVirement"
        ' The 9 px horizontal and 1 px vertical padding inside the group, together with its frame
        ' and caption, account for the difference between the group's 498 width and its items'
        ' 474.
        lcgFrame3VirEncoursDetailDuVirement.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' This group is 188 px tall, while the beneficiary group is 226. The difference is taken
        ' up by the 43 px filler below this group versus the 5 px filler below the other.
        lcgFrame3VirEncoursDetailDuVirement.Size = New System.Drawing.Size(498, 188)
        lcgFrame3VirEncoursDetailDuVirement.Text = "Détail du virement sélectionné"
        '
        'lciFrame3VirEncoursMontant
        '
        lciFrame3VirEncoursMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEncoursMontant.AppearanceItemCaption.Options.UseFont = True
        ' Same binding as for Libelle: the item owns the Montant label's bounds. Swapping labels
        ' between items only requires changing these Control assignments, not the label Locations.
        lciFrame3VirEncoursMontant.Control = lblFrame3VirEncoursMontant
        lciFrame3VirEncoursMontant.CustomizationFormText = "Montant :"
        lciFrame3VirEncoursMontant.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirEncoursMontant.MaxSize = New System.Drawing.Size(0, 24)
        ' A minimum width of 280 px means the splitter cannot squeeze this row below 280 px, since
        ' the layout engine respects each item's MinSize when space is redistributed.
        lciFrame3VirEncoursMontant.MinSize = New System.Drawing.Size(280, 24)
        lciFrame3VirEncoursMontant.Name = "lciFrame3VirEncoursMontant"
        lciFrame3VirEncoursMontant.Size = New System.Drawing.Size(474, 24)
        lciFrame3VirEncoursMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEncoursMontant.Text = "Montant :"
        lciFrame3VirEncoursMontant.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEncoursEquivalent
        '
        lciFrame3VirEncoursEquivalent.Control = lblFrame3VirEncoursEquivalent
        ' A single-space caption with no bold font makes this row read as a continuation of
        ' Montant. TextSize still reserves the 128 px caption width, so its label lines up under
        ' Montant's value.
        lciFrame3VirEncoursEquivalent.CustomizationFormText = " "
        lciFrame3VirEncoursEquivalent.Location = New System.Drawing.Point(0, 24)
        lciFrame3VirEncoursEquivalent.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEncoursEquivalent.MinSize = New System.Drawing.Size(280, 24)
        lciFrame3VirEncoursEquivalent.Name = "lciFrame3VirEncoursEquivalent"
        lciFrame3VirEncoursEquivalent.Size = New System.Drawing.Size(474, 24)
        lciFrame3VirEncoursEquivalent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEncoursEquivalent.Text = " "
        lciFrame3VirEncoursEquivalent.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEncoursExecution
        '
        lciFrame3VirEncoursExecution.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEncoursExecution.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEncoursExecution.Control = lblFrame3VirEncoursExecution
        lciFrame3VirEncoursExecution.CustomizationFormText = "Exécution :"
        lciFrame3VirEncoursExecution.Location = New System.Drawing.Point(0, 48)
        lciFrame3VirEncoursExecution.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEncoursExecution.MinSize = New System.Drawing.Size(280, 24)
        lciFrame3VirEncoursExecution.Name = "lciFrame3VirEncoursExecution"
        lciFrame3VirEncoursExecution.Size = New System.Drawing.Size(474, 24)
        lciFrame3VirEncoursExecution.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEncoursExecution.Text = "Exécution :"
        lciFrame3VirEncoursExecution.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEncoursReference
        '
        lciFrame3VirEncoursReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEncoursReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEncoursReference.Control = lblFrame3VirEncoursReference
        lciFrame3VirEncoursReference.CustomizationFormText = "Référence :"
        lciFrame3VirEncoursReference.Location = New System.Drawing.Point(0, 96)
        lciFrame3VirEncoursReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEncoursReference.MinSize = New System.Drawing.Size(280, 24)
        lciFrame3VirEncoursReference.Name = "lciFrame3VirEncoursReference"
        lciFrame3VirEncoursReference.Size = New System.Drawing.Size(474, 24)
        lciFrame3VirEncoursReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEncoursReference.Text = "Référence :"
        lciFrame3VirEncoursReference.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEncoursGroupe
        '
        lciFrame3VirEncoursGroupe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEncoursGroupe.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEncoursGroupe.Control = lblFrame3VirEncoursGroupe
        lciFrame3VirEncoursGroupe.CustomizationFormText = "Groupe :"
        ' y = 130 is the spacer's 120 plus its 10 px height. Its minimum width is 210 px, where
        ' the other transfer rows use 280.
        lciFrame3VirEncoursGroupe.Location = New System.Drawing.Point(0, 130)
        lciFrame3VirEncoursGroupe.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEncoursGroupe.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3VirEncoursGroupe.Name = "lciFrame3VirEncoursGroupe"
        lciFrame3VirEncoursGroupe.Size = New System.Drawing.Size(474, 24)
        lciFrame3VirEncoursGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEncoursGroupe.Text = "Groupe :"
        lciFrame3VirEncoursGroupe.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3VirEncours4
        '
        esiFrame3VirEncours4.CustomizationFormText = "EmptySpaceItem1"
        ' Minimum and maximum height both being 10 pins this spacer at exactly 10 px, and the
        ' maximum width of 0 lets it stretch with the column. Removing it would require moving
        ' Groupe's Location up to 120.
        esiFrame3VirEncours4.Location = New System.Drawing.Point(0, 120)
        esiFrame3VirEncours4.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirEncours4.MinSize = New System.Drawing.Size(10, 10)
        esiFrame3VirEncours4.Name = "esiFrame3VirEncours4"
        esiFrame3VirEncours4.Size = New System.Drawing.Size(474, 10)
        esiFrame3VirEncours4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEncours4.Text = "esiFrame3VirEncours4"
        esiFrame3VirEncours4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3VirEncoursDetailDuBenef
        '
        lcgFrame3VirEncoursDetailDuBenef.CustomizationFormText = "Détail du bénéficiaire lié au virement sélectionné"
        ' Eight rows with no spacer, stacked at y = 0, 24, …, 168, giving 168 + 24 = 192 px of
        ' content inside a 226 px group.
        lcgFrame3VirEncoursDetailDuBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirEncoursCodeBenef, lciFrame3VirEncoursNom, lciFrame3VirEncoursCompteBancaire, lciFrame3VirEncoursRIB, lciFrame3VirEncoursAdresse, lciFrame3VirEncoursComplement, lciFrame3VirEncoursCpVille, lciFrame3VirEncoursTelephone})
        ' x = 503 places this group just right of the 5 px splitter at 498. Its width of 495
        ' shrinks or grows as the splitter moves.
        lcgFrame3VirEncoursDetailDuBenef.Location = New System.Drawing.Point(503, 3)
        lcgFrame3VirEncoursDetailDuBenef.Name = "lcgFrame3VirEncoursDetailDuBenef"
        lcgFrame3VirEncoursDetailDuBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3VirEncoursDetailDuBenef.Size = New System.Drawing.Size(495, 226)
        lcgFrame3VirEncoursDetailDuBenef.Text = "Détail du bénéficiaire lié au virement sélectionné"
        '
        'lciFrame3VirEncoursCodeBenef
        '
        lciFrame3VirEncoursCodeBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEncoursCodeBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEncoursCodeBenef.Control = lblFrame3VirEncoursCodeBenef
        lciFrame3VirEncoursCodeBenef.CustomizationFormText = "Code bénéficiaire :"
        lciFrame3VirEncoursCodeBenef.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirEncoursCodeBenef.MaxSize = New System.Drawing.Size(0, 24)
        ' Every beneficiary row uses a 300 px minimum width, wider than the transfer rows' 280, so
        ' this column is the harder of the two to narrow with the splitter.
        lciFrame3VirEncoursCodeBenef.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3VirEncoursCodeBenef.Name = "lciFrame3VirEncoursCodeBenef"
        lciFrame3VirEncoursCodeBenef.Size = New System.Drawing.Size(471, 24)
        lciFrame3VirEncoursCodeBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEncoursCodeBenef.Text = "Code bénéficiaire :"
        lciFrame3VirEncoursCodeBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEncoursNom
        '
        lciFrame3VirEncoursNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEncoursNom.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEncoursNom.Control = lblFrame3VirEncoursNom
        lciFrame3VirEncoursNom.CustomizationFormText = "Nom ou raison sociale :"
        ' Rows in this column step by 24 px like the transfer column: Code 0, Nom 24, Compte 48,
        ' RIB 72, Adresse 96, Complement 120, CP-Ville 144, Téléphone 168.
        lciFrame3VirEncoursNom.Location = New System.Drawing.Point(0, 24)
        lciFrame3VirEncoursNom.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEncoursNom.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3VirEncoursNom.Name = "lciFrame3VirEncoursNom"
        lciFrame3VirEncoursNom.Size = New System.Drawing.Size(471, 24)
        lciFrame3VirEncoursNom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEncoursNom.Text = "Nom ou raison sociale :"
        lciFrame3VirEncoursNom.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEncoursCompteBancaire
        '
        lciFrame3VirEncoursCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEncoursCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEncoursCompteBancaire.Control = lblFrame3VirEncoursCompteBancaire
        lciFrame3VirEncoursCompteBancaire.CustomizationFormText = "Compte bancaire"
        lciFrame3VirEncoursCompteBancaire.Location = New System.Drawing.Point(0, 48)
        lciFrame3VirEncoursCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEncoursCompteBancaire.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3VirEncoursCompteBancaire.Name = "lciFrame3VirEncoursCompteBancaire"
        lciFrame3VirEncoursCompteBancaire.Size = New System.Drawing.Size(471, 24)
        lciFrame3VirEncoursCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEncoursCompteBancaire.Text = "Compte bancaire"
        lciFrame3VirEncoursCompteBancaire.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEncoursRIB
        '
        lciFrame3VirEncoursRIB.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEncoursRIB.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEncoursRIB.Control = lblFrame3VirEncoursRIB
        lciFrame3VirEncoursRIB.CustomizationFormText = "RIB :"
        lciFrame3VirEncoursRIB.Location = New System.Drawing.Point(0, 72)
        lciFrame3VirEncoursRIB.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEncoursRIB.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3VirEncoursRIB.Name = "lciFrame3VirEncoursRIB"
        lciFrame3VirEncoursRIB.Size = New System.Drawing.Size(471, 24)
        lciFrame3VirEncoursRIB.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEncoursRIB.Text = "RIB :"
        lciFrame3VirEncoursRIB.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEncoursAdresse
        '
        lciFrame3VirEncoursAdresse.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEncoursAdresse.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEncoursAdresse.Control = lblFrame3VirEncoursAdresse
        lciFrame3VirEncoursAdresse.CustomizationFormText = "Adresse :"
        lciFrame3VirEncoursAdresse.Location = New System.Drawing.Point(0, 96)
        lciFrame3VirEncoursAdresse.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEncoursAdresse.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3VirEncoursAdresse.Name = "lciFrame3VirEncoursAdresse"
        lciFrame3VirEncoursAdresse.Size = New System.Drawing.Size(471, 24)
        lciFrame3VirEncoursAdresse.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEncoursAdresse.Text = "Adresse :"
        lciFrame3VirEncoursAdresse.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEncoursComplement
        '
        lciFrame3VirEncoursComplement.Control = lblFrame3VirEncoursComplement
        ' Same blank-caption pattern as Equivalent: a single space, no bold font and the full 128
        ' px caption width, so this row shows as a second line under Adresse.
        lciFrame3VirEncoursComplement.CustomizationFormText = " "
        lciFrame3VirEncoursComplement.Location = New System.Drawing.Point(0, 120)
        lciFrame3VirEncoursComplement.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEncoursComplement.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3VirEncoursComplement.Name = "lciFrame3VirEncoursComplement"
        lciFrame3VirEncoursComplement.Size = New System.Drawing.Size(471, 24)
        lciFrame3VirEncoursComplement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEncoursComplement.Text = " "
        lciFrame3VirEncoursComplement.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEncoursCpVille
        '
        lciFrame3VirEncoursCpVille.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEncoursCpVille.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEncoursCpVille.Control = lblFrame3VirEncoursCpVille
        lciFrame3VirEncoursCpVille.CustomizationFormText = "CP - Ville :"
        lciFrame3VirEncoursCpVille.Location = New System.Drawing.Point(0, 144)
        lciFrame3VirEncoursCpVille.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEncoursCpVille.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3VirEncoursCpVille.Name = "lciFrame3VirEncoursCpVille"
        lciFrame3VirEncoursCpVille.Size = New System.Drawing.Size(471, 24)
        lciFrame3VirEncoursCpVille.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEncoursCpVille.Text = "CP - Ville :"
        lciFrame3VirEncoursCpVille.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEncoursTelephone
        '
        lciFrame3VirEncoursTelephone.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEncoursTelephone.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEncoursTelephone.Control = lblFrame3VirEncoursTelephone
        lciFrame3VirEncoursTelephone.CustomizationFormText = "Téléphone :"
        ' The last beneficiary row: y = 168 ends at 192, the bottom of the group's content.
        lciFrame3VirEncoursTelephone.Location = New System.Drawing.Point(0, 168)
        lciFrame3VirEncoursTelephone.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEncoursTelephone.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3VirEncoursTelephone.Name = "lciFrame3VirEncoursTelephone"
        lciFrame3VirEncoursTelephone.Size = New System.Drawing.Size(471, 24)
        lciFrame3VirEncoursTelephone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEncoursTelephone.Text = "Téléphone :"
        lciFrame3VirEncoursTelephone.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3VirEncours1
        '
        esiFrame3VirEncours1.CustomizationFormText = "esiFrame3VirEncours1"
        ' A 3 px strip spanning the full 998 width at the top of the root. It is why both groups,
        ' the splitter and all three Location y values start at 3 rather than 0.
        esiFrame3VirEncours1.Location = New System.Drawing.Point(0, 0)
        esiFrame3VirEncours1.MinSize = New System.Drawing.Size(3, 3)
        esiFrame3VirEncours1.Name = "esiFrame3VirEncours1"
        esiFrame3VirEncours1.Size = New System.Drawing.Size(998, 3)
        esiFrame3VirEncours1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEncours1.Text = "esiFrame3VirEncours1"
        esiFrame3VirEncours1.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcFrame3VirEncours
        '
        pcFrame3VirEncours.Controls.Add(lcFrame3VirEncours)
        pcFrame3VirEncours.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3VirEncours.Location = New System.Drawing.Point(0, 0)
        pcFrame3VirEncours.Name = "pcFrame3VirEncours"
        ' The 1002 × 238 starting size is overridden by Dock Fill once the panel is placed in
        ' kpFrame3_25.
        pcFrame3VirEncours.Size = New System.Drawing.Size(1002, 238)
        pcFrame3VirEncours.TabIndex = 18
        '
        'kpFrame3_25
        '
        gfrmMainForm.kpFrame3_25.Controls.Add(pcFrame3VirEncours)

        ' The panel was attached to kpFrame3_25 on the line above, still under suspension. EndInit
        ' now runs on each object in the same order as BeginInit, releasing the deferred
        ' recalculation.
        CType(lciFrame3VirEncoursLibelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcFrame3VirEncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout on the layout control without forcing an immediate
        ' pass. The pass happens when the panel and host resume with True below.
        lcFrame3VirEncours.ResumeLayout(False)
        CType(lcgFrame3VirEncours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEncours3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3VirEncours1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEncours2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirEncoursDetailDuVirement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEncoursMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEncoursEquivalent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEncoursExecution, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEncoursReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEncoursGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEncours4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirEncoursDetailDuBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEncoursCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEncoursNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEncoursCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEncoursRIB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEncoursAdresse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEncoursComplement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEncoursCpVille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEncoursTelephone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEncours1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3VirEncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) makes the panel perform its pending layout now, so the docked layout
        ' control gets its final size before the host is resumed.
        pcFrame3VirEncours.ResumeLayout(True)
        ' The host is resumed last, once every child it contains has finished initializing, and
        ' performs a single layout pass that places pcFrame3VirEncours.
        gfrmMainForm.kpFrame3_25.ResumeLayout(True)

    End Sub
#End Region
End Module
