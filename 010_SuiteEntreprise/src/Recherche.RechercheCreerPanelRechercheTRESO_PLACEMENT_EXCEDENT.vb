' Builds, in code, a search-selection panel that offers a single group drop-down and docks it into
' the main form's kpSelection_TRESOPLACEMENT container. The module-level WithEvents fields hold
' the controls, and the one method assigns them new instances. The method creates every object
' first, wraps the whole setup in BeginInit/SuspendLayout, wires lookup, layout items and panel
' together, and adds the panel to the host. It then calls EndInit/ResumeLayout so layout runs only
' once, with final sizes. After the call, other code in the module can reach the lookup through
' its field to read the chosen group.
Partial Module Recherche


    ''' <summary>
    ''' WithEvents fields for another selection panel: a group lookup, a group-type combo and two
    ''' check boxes with their layout items and spacers. Being WithEvents, any Handles clause on
    ''' them follows whichever instance is assigned to the field.
    ''' </summary>
    Friend WithEvents lcgselectionTresorerieVirementsEquilibrage As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pcselectionTresorerieVirementsEquilibrage As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lueSelectionTresorerieVirementsEquilibrageGroupe As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lcSelectionTresorerieVirementsEquilibrage5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiTresorerieVirementsEquilibrage3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cbeTresorerieVirementsEquilibrageTypeDeGroupe As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciTresorerieVirementsEquilibrageTypeGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ceTresorerieVirementsEquilibrageCompteSousPiedCompte As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceTresorerieVirementsEquilibrageAvecOperation As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents esiTresorerieVirementsEquilibrage1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciTresorerieVirementsEquilibrageAvecOperation As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTresorerieVirementsEquilibrageCompteSousPiedCompte As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiTresorerieVirementsEquilibrage2 As DevExpress.XtraLayout.EmptySpaceItem


    ''' <summary>
    ''' Each call replaces the module fields below with new instances, so earlier references to
    ''' those controls no longer match the fields.
    ''' </summary>
    Public Sub RechercheCreerPanelRechercheTRESO_PLACEMENT_EXCEDENT()

        ' All objects are created before any property is set, because later assignments refer to
        ' each other: Root, the item's Control and the lookup's StyleController.
        Recherche.lcselectionTresoreriePlacementExcedent = New DevExpress.XtraLayout.LayoutControl
        Recherche.lueSelectionTresoreriePlacementExcedentGroupe = New DevExpress.XtraEditors.LookUpEdit
        Recherche.lcgselectionTresoreriePlacementExcedent = New DevExpress.XtraLayout.LayoutControlGroup
        Recherche.esiTresoreriePlacementExcedent2 = New DevExpress.XtraLayout.EmptySpaceItem
        Recherche.esiTresoreriePlacementExcedent3 = New DevExpress.XtraLayout.EmptySpaceItem
        Recherche.lcSelectionTresoreriePlacementExcedent5 = New DevExpress.XtraLayout.LayoutControlItem
        Recherche.pcselectionTresoreriePlacementExcedent = New DevExpress.XtraEditors.PanelControl
        ' BeginInit and SuspendLayout defer layout work until every property is in place, and each
        ' one is paired with EndInit or ResumeLayout at the end of the method, in the same order.
        CType(Recherche.lcselectionTresoreriePlacementExcedent, System.ComponentModel.ISupportInitialize).BeginInit()
        Recherche.lcselectionTresoreriePlacementExcedent.SuspendLayout()
        CType(Recherche.lueSelectionTresoreriePlacementExcedentGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Recherche.lcgselectionTresoreriePlacementExcedent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Recherche.esiTresoreriePlacementExcedent2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Recherche.esiTresoreriePlacementExcedent3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Recherche.lcSelectionTresoreriePlacementExcedent5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Recherche.pcselectionTresoreriePlacementExcedent, System.ComponentModel.ISupportInitialize).BeginInit()
        Recherche.pcselectionTresoreriePlacementExcedent.SuspendLayout()
        ' The host container is suspended too, since the panel is added to it before layout
        ' resumes.
        gfrmMainForm.kpSelection_TRESOPLACEMENT.SuspendLayout()
        ' Users get no right-click menu for rearranging or hiding items at run time.
        Recherche.lcselectionTresoreriePlacementExcedent.AllowCustomizationMenu = False
        ' The lookup must be a child of the layout control before the layout item takes it as its
        ' Control.
        Recherche.lcselectionTresoreriePlacementExcedent.Controls.Add(Recherche.lueSelectionTresoreriePlacementExcedentGroupe)
        Recherche.lcselectionTresoreriePlacementExcedent.Dock = System.Windows.Forms.DockStyle.Fill
        Recherche.lcselectionTresoreriePlacementExcedent.Location = New System.Drawing.Point(0, 0)
        Recherche.lcselectionTresoreriePlacementExcedent.Name = "lcselectionTresoreriePlacementExcedent"
        Recherche.lcselectionTresoreriePlacementExcedent.Root = Recherche.lcgselectionTresoreriePlacementExcedent
        ' 1165 by 109 equals the item grid: 340 + 825 wide, and 30 + 79 high on the left column.
        Recherche.lcselectionTresoreriePlacementExcedent.Size = New System.Drawing.Size(1165, 109)
        Recherche.lcselectionTresoreriePlacementExcedent.TabIndex = 6
        Recherche.lcselectionTresoreriePlacementExcedent.Text = "lcselectionVirementGroupeDeBenef"
        ' Location and size are recomputed by the layout item. The height fits exactly: item
        ' height 30 minus top and bottom padding 5 + 5 gives 20.
        Recherche.lueSelectionTresoreriePlacementExcedentGroupe.Location = New System.Drawing.Point(50, 5)
        Recherche.lueSelectionTresoreriePlacementExcedentGroupe.Name = "lueSelectionTresoreriePlacementExcedentGroupe"
        ' The Combo button draws the drop-down arrow.
        Recherche.lueSelectionTresoreriePlacementExcedentGroupe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Only one column, GROUP_NAME, appears in the list. With the header and footer hidden
        ' below, the drop-down is a plain list of names.
        Recherche.lueSelectionTresoreriePlacementExcedentGroupe.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GROUP_NAME", "GROUP_NAME")})
        ' The field shows GROUP_NAME, while EditValue holds the row's ID through ValueMember. With
        ' NullText empty, no selection shows a blank field.
        Recherche.lueSelectionTresoreriePlacementExcedentGroupe.Properties.DisplayMember = "GROUP_NAME"
        Recherche.lueSelectionTresoreriePlacementExcedentGroupe.Properties.NullText = ""
        Recherche.lueSelectionTresoreriePlacementExcedentGroupe.Properties.ShowFooter = False
        Recherche.lueSelectionTresoreriePlacementExcedentGroupe.Properties.ShowHeader = False
        Recherche.lueSelectionTresoreriePlacementExcedentGroupe.Properties.ValueMember = "ID"
        Recherche.lueSelectionTresoreriePlacementExcedentGroupe.Size = New System.Drawing.Size(288, 20)
        ' The layout control drives the lookup's appearance.
        Recherche.lueSelectionTresoreriePlacementExcedentGroupe.StyleController = Recherche.lcselectionTresoreriePlacementExcedent
        Recherche.lueSelectionTresoreriePlacementExcedentGroupe.TabIndex = 8
        Recherche.lcgselectionTresoreriePlacementExcedent.CustomizationFormText = "Root"
        ' The root group draws no border and no caption, so only the items show.
        Recherche.lcgselectionTresoreriePlacementExcedent.GroupBordersVisible = False
        Recherche.lcgselectionTresoreriePlacementExcedent.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Recherche.esiTresoreriePlacementExcedent2, Recherche.esiTresoreriePlacementExcedent3, Recherche.lcSelectionTresoreriePlacementExcedent5})
        Recherche.lcgselectionTresoreriePlacementExcedent.Location = New System.Drawing.Point(0, 0)
        Recherche.lcgselectionTresoreriePlacementExcedent.Name = "Root"
        Recherche.lcgselectionTresoreriePlacementExcedent.Size = New System.Drawing.Size(1165, 109)
        ' Zero spacing lets the three items reach the control's edges.
        Recherche.lcgselectionTresoreriePlacementExcedent.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Recherche.lcgselectionTresoreriePlacementExcedent.Text = "Root"
        Recherche.lcgselectionTresoreriePlacementExcedent.TextVisible = False
        ' This spacer fills the left column under the lookup, from y 30 down to 109, which is 79
        ' high.
        Recherche.esiTresoreriePlacementExcedent2.CustomizationFormText = "EmptySpaceItem2"
        Recherche.esiTresoreriePlacementExcedent2.Location = New System.Drawing.Point(0, 30)
        Recherche.esiTresoreriePlacementExcedent2.Name = "esiTresoreriePlacementExcedent2"
        Recherche.esiTresoreriePlacementExcedent2.Size = New System.Drawing.Size(340, 79)
        Recherche.esiTresoreriePlacementExcedent2.Text = "esiTresoreriePlacementExcedent2"
        Recherche.esiTresoreriePlacementExcedent2.TextSize = New System.Drawing.Size(0, 0)
        ' This spacer takes the right side, from x 340 to 1165 at full height, and so absorbs any
        ' extra width.
        Recherche.esiTresoreriePlacementExcedent3.CustomizationFormText = "EmptySpaceItem1"
        Recherche.esiTresoreriePlacementExcedent3.Location = New System.Drawing.Point(340, 0)
        Recherche.esiTresoreriePlacementExcedent3.Name = "esiTresoreriePlacementExcedent3"
        Recherche.esiTresoreriePlacementExcedent3.Size = New System.Drawing.Size(825, 109)
        Recherche.esiTresoreriePlacementExcedent3.Text = "esiTresoreriePlacementExcedent3"
        Recherche.esiTresoreriePlacementExcedent3.TextSize = New System.Drawing.Size(0, 0)
        Recherche.lcSelectionTresoreriePlacementExcedent5.Control = Recherche.lueSelectionTresoreriePlacementExcedentGroupe
        Recherche.lcSelectionTresoreriePlacementExcedent5.CustomizationFormText = "Groupe :"
        Recherche.lcSelectionTresoreriePlacementExcedent5.Location = New System.Drawing.Point(0, 0)
        ' With MinSize, MaxSize and Size all at 340 by 30 under Custom constraints, the item never
        ' stretches. Any resize goes to the spacers instead.
        Recherche.lcSelectionTresoreriePlacementExcedent5.MaxSize = New System.Drawing.Size(340, 30)
        Recherche.lcSelectionTresoreriePlacementExcedent5.MinSize = New System.Drawing.Size(340, 30)
        Recherche.lcSelectionTresoreriePlacementExcedent5.Name = "lcSelectionTresoreriePlacementExcedent5"
        ' Padding is left 2, right 2, top 5, bottom 5. Together with the 2-pixel left spacing,
        ' this centres the 20-high editor in the 30-high cell.
        Recherche.lcSelectionTresoreriePlacementExcedent5.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        Recherche.lcSelectionTresoreriePlacementExcedent5.Size = New System.Drawing.Size(340, 30)
        Recherche.lcSelectionTresoreriePlacementExcedent5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Recherche.lcSelectionTresoreriePlacementExcedent5.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 0, 0, 0)
        Recherche.lcSelectionTresoreriePlacementExcedent5.Text = "Groupe :"
        ' The caption area is fixed at 42 by 13 and placed before the editor inside the 340-wide
        ' item.
        Recherche.lcSelectionTresoreriePlacementExcedent5.TextSize = New System.Drawing.Size(42, 13)
        Recherche.pcselectionTresoreriePlacementExcedent.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Recherche.pcselectionTresoreriePlacementExcedent.Controls.Add(Recherche.lcselectionTresoreriePlacementExcedent)
        Recherche.pcselectionTresoreriePlacementExcedent.Dock = System.Windows.Forms.DockStyle.Fill
        Recherche.pcselectionTresoreriePlacementExcedent.Location = New System.Drawing.Point(0, 0)
        ' A maximum width of 0 places no limit on width. Minimum and maximum height are both 109,
        ' which pins the height, and width cannot drop below 1165.
        Recherche.pcselectionTresoreriePlacementExcedent.MaximumSize = New System.Drawing.Size(0, 109)
        Recherche.pcselectionTresoreriePlacementExcedent.MinimumSize = New System.Drawing.Size(1165, 109)
        Recherche.pcselectionTresoreriePlacementExcedent.Name = "pcselectionTresoreriePlacementExcedent"
        Recherche.pcselectionTresoreriePlacementExcedent.Size = New System.Drawing.Size(1165, 109)
        Recherche.pcselectionTresoreriePlacementExcedent.TabIndex = 5

        ' The panel joins the host only after it is fully configured, while both are still
        ' suspended.
        gfrmMainForm.kpSelection_TRESOPLACEMENT.Controls.Add(Recherche.pcselectionTresoreriePlacementExcedent)
        ' EndInit and ResumeLayout(True) run in the order setup began, so the pending layout is
        ' computed once with all items present.
        CType(Recherche.lcselectionTresoreriePlacementExcedent, System.ComponentModel.ISupportInitialize).EndInit()
        Recherche.lcselectionTresoreriePlacementExcedent.ResumeLayout(True)
        CType(Recherche.lueSelectionTresoreriePlacementExcedentGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Recherche.lcgselectionTresoreriePlacementExcedent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Recherche.esiTresoreriePlacementExcedent2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Recherche.esiTresoreriePlacementExcedent3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Recherche.lcSelectionTresoreriePlacementExcedent5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Recherche.pcselectionTresoreriePlacementExcedent, System.ComponentModel.ISupportInitialize).EndInit()
        Recherche.pcselectionTresoreriePlacementExcedent.ResumeLayout(True)

        ' The host resumes last, so it lays out the docked panel with its final size limits.
        gfrmMainForm.kpSelection_TRESOPLACEMENT.ResumeLayout(True)

    End Sub

    ''' <summary>
    ''' These fields keep the built panel's controls reachable from the rest of the module. The
    ''' method above assigns them and adds the panel to the main form.
    ''' </summary>
    Friend WithEvents lcselectionTresoreriePlacementExcedent As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgselectionTresoreriePlacementExcedent As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pcselectionTresoreriePlacementExcedent As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lueSelectionTresoreriePlacementExcedentGroupe As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lcSelectionTresoreriePlacementExcedent5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiTresoreriePlacementExcedent3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiTresoreriePlacementExcedent2 As DevExpress.XtraLayout.EmptySpaceItem

End Module
