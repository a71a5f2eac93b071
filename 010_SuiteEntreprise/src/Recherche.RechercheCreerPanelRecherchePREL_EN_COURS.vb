' Builds at run time the "prélèvements en cours" selection panel and docks it into the main form's
' kpSelection_46 container. One routine creates every editor and layout item and stores each in a
' module-level field of Recherche, where the rest of the module can read the user's choices. Each
' editor is then bound to a DevExpress layout item, and the items are placed on a 1016 by 126
' grid. The grid holds two drop-down lists, for a recipient code and a group, and three state
' check boxes. All of this happens between BeginInit/SuspendLayout and EndInit/ResumeLayout, so
' the layout is computed once, after every property is in place.
Partial Module Recherche

#Region "Creation de la zone PRELEVEMENTS EN COURS"

    ''' <summary>
    ''' Assigns only to module-level fields, so nothing is returned; each call creates a fresh set
    ''' of controls and adds another panel to kpSelection_46, and the fields then refer to the
    ''' newest set.
    ''' </summary>
    Private Sub RechercheCreerPanelRecherchePREL_EN_COURS()

        ' Every object is created before any property is set, because the layout items below take
        ' the editors and the root group by reference, and each of them must already exist.
        lcselectionPrelEncours = New DevExpress.XtraLayout.LayoutControl()
        ceselectionPrelEncoursRemisEtNonExecutes = New DevExpress.XtraEditors.CheckEdit()
        ceselectionPrelEncoursEnAttente = New DevExpress.XtraEditors.CheckEdit()
        cboselectionPrelEncoursGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        cboselectionPrelEncoursCodeDestinataire = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        ceselectionPrelEncoursRemisEtExecutes = New DevExpress.XtraEditors.CheckEdit()
        lcgselectionPrelEncours = New DevExpress.XtraLayout.LayoutControlGroup()
        esiselectionPrelEncoursSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem()
        lciselectionPrelEncoursCodeDestinataire = New DevExpress.XtraLayout.LayoutControlItem()
        esiselectionPrelEncours4 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciselectionPrelEncoursEnAttente = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionPrelEncoursRemisEtNonExecutes = New DevExpress.XtraLayout.LayoutControlItem()
        esiselectionPrelEncours2 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciselectionPrelEncoursPourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionPrelEncoursRemisEtExecutes = New DevExpress.XtraLayout.LayoutControlItem()
        esiselectionPrelEncours1 = New DevExpress.XtraLayout.EmptySpaceItem()
        esiselectionPrelEncours3 = New DevExpress.XtraLayout.EmptySpaceItem()
        pcselectionPrelEncours = New DevExpress.XtraEditors.PanelControl()
        ' Starts initialization on each ISupportInitialize component and suspends layout on the
        ' layout control, the panel and the host. The assignments below are then batched. The
        ' matching EndInit and ResumeLayout calls must stay after the last property assignment.
        CType(lcselectionPrelEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionPrelEncours.SuspendLayout()
        ' The check edits are initialized through their Properties object, which is also the
        ' object that carries the Caption set further down.
        CType(ceselectionPrelEncoursRemisEtNonExecutes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionPrelEncoursEnAttente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionPrelEncoursRemisEtExecutes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionPrelEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionPrelEncoursSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPrelEncoursCodeDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionPrelEncours4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPrelEncoursEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPrelEncoursRemisEtNonExecutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionPrelEncours2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPrelEncoursPourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPrelEncoursRemisEtExecutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionPrelEncours1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionPrelEncours3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionPrelEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionPrelEncours.SuspendLayout()
        ' The host is suspended as well, so adding the panel at the end does not lay it out before
        ' the new content is complete.
        gfrmMainForm.kpSelection_46.SuspendLayout()
        '
        'lcselectionPrelEncours
        '
        lcselectionPrelEncours.AllowCustomizationMenu = False
        ' Only the five editors become child controls; the empty space and layout items are not
        ' controls and are attached through the root group instead.
        lcselectionPrelEncours.Controls.Add(ceselectionPrelEncoursRemisEtNonExecutes)
        lcselectionPrelEncours.Controls.Add(ceselectionPrelEncoursEnAttente)
        lcselectionPrelEncours.Controls.Add(cboselectionPrelEncoursGroupe)
        lcselectionPrelEncours.Controls.Add(cboselectionPrelEncoursCodeDestinataire)
        lcselectionPrelEncours.Controls.Add(ceselectionPrelEncoursRemisEtExecutes)
        ' Docked to fill the panel, which itself fills kpSelection_46, so the 1016 by 126 sizes
        ' written here are starting values that docking replaces when the host has another size.
        lcselectionPrelEncours.Dock = DockStyle.Fill
        lcselectionPrelEncours.Location = New Point(0, 0)
        lcselectionPrelEncours.Name = "lcselectionPrelEncours"
        lcselectionPrelEncours.Root = lcgselectionPrelEncours
        lcselectionPrelEncours.Size = New Size(1016, 126)
        lcselectionPrelEncours.TabIndex = 5
        lcselectionPrelEncours.Text = "lcselectionVirementEuropeenEnAttente"
        ' With automatic tab order off, focus follows the TabIndex values: recipient code 1, group
        ' 2, then the three check boxes 3, 4 and 5 from top to bottom.
        lcselectionPrelEncours.OptionsFocus.EnableAutoTabOrder = False
        '
        'ceselectionPrelEncoursRemisEtNonExecutes
        '
        ceselectionPrelEncoursRemisEtNonExecutes.Location = New Point(445, 57)
        ' Each check edit's position comes from its layout item. The x value is the item's 443
        ' plus 2 of padding. The y value is the item's y plus 3 of top spacing plus 2 of padding,
        ' here 52 + 3 + 2 = 57. The width of 226 is the item's 230 minus 2 + 2 of padding.
        ceselectionPrelEncoursRemisEtNonExecutes.MinimumSize = New Size(100, 0)
        ceselectionPrelEncoursRemisEtNonExecutes.Name = "ceselectionPrelEncoursRemisEtNonExecutes"
        ceselectionPrelEncoursRemisEtNonExecutes.Properties.Caption = "Remis et non exécutés"
        ceselectionPrelEncoursRemisEtNonExecutes.Size = New Size(226, 18)
        ceselectionPrelEncoursRemisEtNonExecutes.StyleController = lcselectionPrelEncours
        ceselectionPrelEncoursRemisEtNonExecutes.TabIndex = 4
        '
        'ceselectionPrelEncoursEnAttente
        '
        ceselectionPrelEncoursEnAttente.EditValue = True
        ceselectionPrelEncoursEnAttente.Location = New Point(445, 29)
        ceselectionPrelEncoursEnAttente.MinimumSize = New Size(100, 0)
        ceselectionPrelEncoursEnAttente.Name = "ceselectionPrelEncoursEnAttente"
        ceselectionPrelEncoursEnAttente.Properties.Caption = "En attente"
        ceselectionPrelEncoursEnAttente.Size = New Size(226, 18)
        ceselectionPrelEncoursEnAttente.StyleController = lcselectionPrelEncours
        ceselectionPrelEncoursEnAttente.TabIndex = 3
        '
        'cboselectionPrelEncoursGroupe
        '
        cboselectionPrelEncoursGroupe.DropDownStyle = ComboBoxStyle.DropDownList
        ' DropDownList lets the user pick only listed entries, with no typed text. No items are
        ' added to either combo in this routine. The open list is 372 wide, wider than the
        ' 335-pixel box, so longer entries fit.
        cboselectionPrelEncoursGroupe.DropDownWidth = 372
        cboselectionPrelEncoursGroupe.FormattingEnabled = False
        ' The x value of 101 leaves room for the 5-pixel left padding and the 92-pixel label; y is
        ' the item's 55 + 2 spacing + 2 padding = 59.
        cboselectionPrelEncoursGroupe.Location = New Point(101, 59)
        cboselectionPrelEncoursGroupe.MinimumSize = New Size(100, 20)
        cboselectionPrelEncoursGroupe.Name = "cboselectionPrelEncoursGroupe"
        cboselectionPrelEncoursGroupe.Size = New Size(335, 21)
        cboselectionPrelEncoursGroupe.TabIndex = 2
        '
        'cboselectionPrelEncoursCodeDestinataire
        '
        cboselectionPrelEncoursCodeDestinataire.DropDownStyle = ComboBoxStyle.DropDownList
        cboselectionPrelEncoursCodeDestinataire.DropDownWidth = 372
        cboselectionPrelEncoursCodeDestinataire.FormattingEnabled = False
        ' Same rule as the group combo: item y 24 + 2 spacing + 2 padding gives 28, one row above
        ' the group combo at 59.
        cboselectionPrelEncoursCodeDestinataire.Location = New Point(101, 28)
        cboselectionPrelEncoursCodeDestinataire.MinimumSize = New Size(100, 20)
        cboselectionPrelEncoursCodeDestinataire.Name = "cboselectionPrelEncoursCodeDestinataire"
        cboselectionPrelEncoursCodeDestinataire.Size = New Size(335, 21)
        cboselectionPrelEncoursCodeDestinataire.TabIndex = 1
        '
        'ceselectionPrelEncoursRemisEtExecutes
        '
        ceselectionPrelEncoursRemisEtExecutes.Location = New Point(445, 85)
        ceselectionPrelEncoursRemisEtExecutes.MinimumSize = New Size(100, 0)
        ceselectionPrelEncoursRemisEtExecutes.Name = "ceselectionPrelEncoursRemisEtExecutes"
        ceselectionPrelEncoursRemisEtExecutes.Properties.Caption = "Remis et exécutés"
        ceselectionPrelEncoursRemisEtExecutes.Size = New Size(226, 18)
        ceselectionPrelEncoursRemisEtExecutes.StyleController = lcselectionPrelEncours
        ceselectionPrelEncoursRemisEtExecutes.TabIndex = 5
        '
        'lcgselectionPrelEncours
        '
        lcgselectionPrelEncours.CustomizationFormText = "LayoutControlGroup30"
        lcgselectionPrelEncours.GroupBordersVisible = False
        ' The ten items form three columns. The left column is 438 wide and holds the recipient
        ' code item (y 24, height 31), the group item (y 55, height 31) and filler esi1 (y 86,
        ' height 40): 24 + 31 + 31 + 40 = 126. Next comes the 5-pixel spacer esi2 at x 438. Last
        ' is a 230-wide column at x 443 with three 28-high check items and filler esi3, also
        ' ending at 126.
        lcgselectionPrelEncours.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiselectionPrelEncoursSelectionnezVosCriteres, lciselectionPrelEncoursCodeDestinataire, esiselectionPrelEncours4, lciselectionPrelEncoursEnAttente, lciselectionPrelEncoursRemisEtNonExecutes, esiselectionPrelEncours2, lciselectionPrelEncoursPourLeGroupe, lciselectionPrelEncoursRemisEtExecutes, esiselectionPrelEncours1, esiselectionPrelEncours3})
        lcgselectionPrelEncours.Location = New Point(0, 0)
        lcgselectionPrelEncours.Name = "Root"
        lcgselectionPrelEncours.Size = New Size(1016, 126)
        ' Zero spacing on the root makes the items' coordinates add up exactly to its 1016 by 126
        ' size.
        lcgselectionPrelEncours.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionPrelEncours.Text = "Root"
        lcgselectionPrelEncours.TextVisible = False
        '
        'esiselectionPrelEncoursSelectionnezVosCriteres
        '
        esiselectionPrelEncoursSelectionnezVosCriteres.AppearanceItemCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        ' The bold Tahoma caption on an empty space item acts as the section heading; UseFont must
        ' be True for the assigned font to apply.
        esiselectionPrelEncoursSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esiselectionPrelEncoursSelectionnezVosCriteres.CustomizationFormText = "Sélectionnez vos critères de visualisation"
        esiselectionPrelEncoursSelectionnezVosCriteres.Location = New Point(0, 0)
        ' Equal minimum and maximum heights fix the heading row at 24, which is why every criteria
        ' item starts at y 24.
        esiselectionPrelEncoursSelectionnezVosCriteres.MaxSize = New Size(0, 24)
        esiselectionPrelEncoursSelectionnezVosCriteres.MinSize = New Size(10, 24)
        esiselectionPrelEncoursSelectionnezVosCriteres.Name = "esiselectionVirementEncoursSelectionnezVosCriteres"
        esiselectionPrelEncoursSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        ' A width of 673 spans the left column, the gutter and the check box column: 438 + 5 +
        ' 230.
        esiselectionPrelEncoursSelectionnezVosCriteres.Size = New Size(673, 24)
        ' Custom constraints make the layout apply the MinSize and MaxSize set on the item; every
        ' item below uses Custom for the same reason.
        esiselectionPrelEncoursSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionPrelEncoursSelectionnezVosCriteres.Text = "Sélectionnez vos critères de visualisation"
        esiselectionPrelEncoursSelectionnezVosCriteres.TextSize = New Size(92, 0)
        esiselectionPrelEncoursSelectionnezVosCriteres.TextVisible = True
        '
        'lciselectionPrelEncoursCodeDestinataire
        '
        lciselectionPrelEncoursCodeDestinataire.Control = cboselectionPrelEncoursCodeDestinataire
        lciselectionPrelEncoursCodeDestinataire.CustomizationFormText = "Code bénéficiaire :"
        lciselectionPrelEncoursCodeDestinataire.Location = New Point(0, 24)
        ' Equal MinSize and MaxSize of 438 by 31 pin this item's size. The group item below uses
        ' the same pair, so both combo rows stay the same height.
        lciselectionPrelEncoursCodeDestinataire.MaxSize = New Size(438, 31)
        lciselectionPrelEncoursCodeDestinataire.MinSize = New Size(438, 31)
        lciselectionPrelEncoursCodeDestinataire.Name = "lciselectionVirementEncoursCodeBenef"
        lciselectionPrelEncoursCodeDestinataire.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciselectionPrelEncoursCodeDestinataire.Size = New Size(438, 31)
        lciselectionPrelEncoursCodeDestinataire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPrelEncoursCodeDestinataire.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
        ' Text is the label shown beside the combo; CustomizationFormText only names the item in
        ' the layout customization form.
        lciselectionPrelEncoursCodeDestinataire.Text = "Code destinataire :"
        ' A fixed label width of 92, the same on the group item, lines both combos up at x 101.
        lciselectionPrelEncoursCodeDestinataire.TextSize = New Size(92, 13)
        '
        'esiselectionPrelEncours4
        '
        esiselectionPrelEncours4.CustomizationFormText = "esiselectionVirementEncours4"
        ' esi4 covers everything right of x 673 (673 + 343 = 1016) over the full 126 height, with
        ' a 1 by 1 minimum.
        esiselectionPrelEncours4.Location = New Point(673, 0)
        esiselectionPrelEncours4.MinSize = New Size(1, 1)
        esiselectionPrelEncours4.Name = "esiselectionVirementEncours4"
        esiselectionPrelEncours4.Size = New Size(343, 126)
        esiselectionPrelEncours4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionPrelEncours4.Text = "esiselectionVirementEncours4"
        esiselectionPrelEncours4.TextSize = New Size(0, 0)
        '
        'lciselectionPrelEncoursEnAttente
        '
        lciselectionPrelEncoursEnAttente.Control = ceselectionPrelEncoursEnAttente
        ' The check items hide their own label (TextVisible False, distance 0), because each check
        ' edit draws its caption itself.
        lciselectionPrelEncoursEnAttente.CustomizationFormText = "lciselectionVirementEncoursEnAttente"
        lciselectionPrelEncoursEnAttente.Location = New Point(443, 24)
        lciselectionPrelEncoursEnAttente.MaxSize = New Size(0, 28)
        lciselectionPrelEncoursEnAttente.MinSize = New Size(111, 28)
        lciselectionPrelEncoursEnAttente.Name = "lciselectionVirementEncoursEnAttente"
        lciselectionPrelEncoursEnAttente.Size = New Size(230, 28)
        lciselectionPrelEncoursEnAttente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The 3 pixels of top spacing, plus 2 of padding, put the check edit 5 pixels below its
        ' item's top edge, at 29.
        lciselectionPrelEncoursEnAttente.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        lciselectionPrelEncoursEnAttente.Text = "lciselectionVirementEncoursEnAttente"
        lciselectionPrelEncoursEnAttente.TextSize = New Size(0, 0)
        lciselectionPrelEncoursEnAttente.TextToControlDistance = 0
        lciselectionPrelEncoursEnAttente.TextVisible = False
        '
        'lciselectionPrelEncoursRemisEtNonExecutes
        '
        lciselectionPrelEncoursRemisEtNonExecutes.Control = ceselectionPrelEncoursRemisEtNonExecutes
        lciselectionPrelEncoursRemisEtNonExecutes.CustomizationFormText = "lciselectionVirementEncoursRemisEtNonExecutes"
        ' The check items stack with no gap: 24 + 28 = 52.
        lciselectionPrelEncoursRemisEtNonExecutes.Location = New Point(443, 52)
        lciselectionPrelEncoursRemisEtNonExecutes.MaxSize = New Size(0, 28)
        lciselectionPrelEncoursRemisEtNonExecutes.MinSize = New Size(111, 28)
        lciselectionPrelEncoursRemisEtNonExecutes.Name = "lciselectionVirementEncoursRemisEtNonExecutes"
        lciselectionPrelEncoursRemisEtNonExecutes.Size = New Size(230, 28)
        lciselectionPrelEncoursRemisEtNonExecutes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPrelEncoursRemisEtNonExecutes.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        lciselectionPrelEncoursRemisEtNonExecutes.Text = "lciselectionVirementEncoursRemisEtNonExecutes"
        lciselectionPrelEncoursRemisEtNonExecutes.TextSize = New Size(0, 0)
        lciselectionPrelEncoursRemisEtNonExecutes.TextToControlDistance = 0
        lciselectionPrelEncoursRemisEtNonExecutes.TextVisible = False
        '
        'esiselectionPrelEncours2
        '
        esiselectionPrelEncours2.CustomizationFormText = "esiselectionVirementEncours2"
        ' esi2 is a fixed 5-pixel gutter, held by equal Min and Max widths. It runs from y 24 to
        ' the bottom (24 + 102 = 126) and keeps the combo column apart from the check column.
        esiselectionPrelEncours2.Location = New Point(438, 24)
        esiselectionPrelEncours2.MaxSize = New Size(5, 0)
        esiselectionPrelEncours2.MinSize = New Size(5, 1)
        esiselectionPrelEncours2.Name = "esiselectionVirementEncours2"
        esiselectionPrelEncours2.Size = New Size(5, 102)
        esiselectionPrelEncours2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionPrelEncours2.Text = "esiselectionVirementEncours2"
        esiselectionPrelEncours2.TextSize = New Size(0, 0)
        '
        'lciselectionPrelEncoursPourLeGroupe
        '
        lciselectionPrelEncoursPourLeGroupe.Control = cboselectionPrelEncoursGroupe
        lciselectionPrelEncoursPourLeGroupe.CustomizationFormText = "Pour le groupe :"
        ' Starts right below the recipient code item: 24 + 31 = 55.
        lciselectionPrelEncoursPourLeGroupe.Location = New Point(0, 55)
        lciselectionPrelEncoursPourLeGroupe.MaxSize = New Size(438, 31)
        lciselectionPrelEncoursPourLeGroupe.MinSize = New Size(438, 31)
        lciselectionPrelEncoursPourLeGroupe.Name = "lciselectionVirementEncoursPourLeGroupe"
        lciselectionPrelEncoursPourLeGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciselectionPrelEncoursPourLeGroupe.Size = New Size(438, 31)
        lciselectionPrelEncoursPourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPrelEncoursPourLeGroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
        lciselectionPrelEncoursPourLeGroupe.Text = "Pour le groupe :"
        lciselectionPrelEncoursPourLeGroupe.TextSize = New Size(92, 13)
        '
        'lciselectionPrelEncoursRemisEtExecutes
        '
        lciselectionPrelEncoursRemisEtExecutes.Control = ceselectionPrelEncoursRemisEtExecutes
        lciselectionPrelEncoursRemisEtExecutes.CustomizationFormText = "lciselectionVirementEncoursRemisEtExecutes"
        ' Last check item: 52 + 28 = 80, and it ends at 80 + 28 = 108, where esi3 begins.
        lciselectionPrelEncoursRemisEtExecutes.Location = New Point(443, 80)
        lciselectionPrelEncoursRemisEtExecutes.MaxSize = New Size(0, 28)
        lciselectionPrelEncoursRemisEtExecutes.MinSize = New Size(111, 28)
        lciselectionPrelEncoursRemisEtExecutes.Name = "lciselectionVirementEncoursRemisEtExecutes"
        lciselectionPrelEncoursRemisEtExecutes.Size = New Size(230, 28)
        lciselectionPrelEncoursRemisEtExecutes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPrelEncoursRemisEtExecutes.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        lciselectionPrelEncoursRemisEtExecutes.Text = "lciselectionVirementEncoursRemisEtExecutes"
        lciselectionPrelEncoursRemisEtExecutes.TextSize = New Size(0, 0)
        lciselectionPrelEncoursRemisEtExecutes.TextToControlDistance = 0
        lciselectionPrelEncoursRemisEtExecutes.TextVisible = False
        '
        'esiselectionPrelEncours1
        '
        esiselectionPrelEncours1.CustomizationFormText = "esiselectionVirementEncours1"
        ' esi1 fills the left column below the group combo: 55 + 31 = 86, and 86 + 40 = 126.
        esiselectionPrelEncours1.Location = New Point(0, 86)
        esiselectionPrelEncours1.MinSize = New Size(1, 1)
        esiselectionPrelEncours1.Name = "esiselectionVirementEncours1"
        esiselectionPrelEncours1.Size = New Size(438, 40)
        esiselectionPrelEncours1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionPrelEncours1.Text = "esiselectionVirementEncours1"
        esiselectionPrelEncours1.TextSize = New Size(0, 0)
        '
        'esiselectionPrelEncours3
        '
        esiselectionPrelEncours3.CustomizationFormText = "esiselectionVirementEncours3"
        ' esi3 closes the check column: 108 + 18 = 126.
        esiselectionPrelEncours3.Location = New Point(443, 108)
        esiselectionPrelEncours3.MinSize = New Size(1, 1)
        esiselectionPrelEncours3.Name = "esiselectionVirementEncours3"
        esiselectionPrelEncours3.Size = New Size(230, 18)
        esiselectionPrelEncours3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionPrelEncours3.Text = "esiselectionVirementEncours3"
        esiselectionPrelEncours3.TextSize = New Size(0, 0)
        '
        'pcselectionPrelEncours
        '
        pcselectionPrelEncours.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The borderless panel wraps the layout control; both are docked Fill, so the layout
        ' control takes the whole host area.
        pcselectionPrelEncours.Controls.Add(lcselectionPrelEncours)
        pcselectionPrelEncours.Dock = DockStyle.Fill
        pcselectionPrelEncours.Location = New Point(0, 0)
        pcselectionPrelEncours.Name = "pcselectionPrelEncours"
        pcselectionPrelEncours.Size = New Size(1016, 126)
        pcselectionPrelEncours.TabIndex = 9
        '
        'Panel
        '
        gfrmMainForm.kpSelection_46.Controls.Add(pcselectionPrelEncours)
        ' The EndInit calls mirror the BeginInit list. Every component leaves initialization only
        ' after all items are attached to the root and the panel is inside the host.
        CType(lcselectionPrelEncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) on the layout control skips an immediate layout pass. The panel and
        ' host are resumed with True just after, which performs the pending layout for the whole
        ' tree.
        lcselectionPrelEncours.ResumeLayout(False)
        CType(ceselectionPrelEncoursRemisEtNonExecutes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionPrelEncoursEnAttente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionPrelEncoursRemisEtExecutes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionPrelEncours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionPrelEncoursSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPrelEncoursCodeDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionPrelEncours4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPrelEncoursEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPrelEncoursRemisEtNonExecutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionPrelEncours2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPrelEncoursPourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPrelEncoursRemisEtExecutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionPrelEncours1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionPrelEncours3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionPrelEncours, System.ComponentModel.ISupportInitialize).EndInit()
        pcselectionPrelEncours.ResumeLayout(True)
        ' The host is resumed last, after the panel has been added to it, so the new criteria
        ' panel is laid out and shown within kpSelection_46.
        gfrmMainForm.kpSelection_46.ResumeLayout(True)
    End Sub

#End Region

End Module
