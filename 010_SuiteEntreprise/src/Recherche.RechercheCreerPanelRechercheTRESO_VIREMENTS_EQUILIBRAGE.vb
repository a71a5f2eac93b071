' Builds, at run time, the selection panel for the treasury balancing transfers view. It creates a
' group lookup, a three-choice group-type combo and two option check boxes, arranges them through
' a DevExpress layout control, wraps that in a borderless panel and docks it into
' gfrmMainForm.kpSelection_TRESOVIREQUI. The single sub works in a fixed order: create every
' object, suspend initialization and layout, set properties and wire items into the root group,
' then end initialization and resume layout. The editors are module-level fields, so other code in
' Recherche can read the user's choices. Each call assigns fresh instances to those fields and
' adds one more panel to the host.
Imports System.ComponentModel
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraLayout

Partial Module Recherche

    ''' <summary>
    ''' Declared WithEvents so that any Handles clause on this field stays attached to whichever
    ''' instance the sub assigns.
    ''' </summary>
    Friend WithEvents lcselectionTresorerieVirementsEquilibrage As DevExpress.XtraLayout.LayoutControl

#Region "Fonctions Panel Recherche - l'ordre est important"

    '****************************************************************************************************************
    '   Création du panel de Recherche
    '****************************************************************************************************************


    Sub RechercheCreerPanelRechercheTRESO_VIREMENTS_EQUILIBRAGE()
        '****************************************************************************************************************
        ' LayoutControl : lcselectionTresorerieVirementsEquilibrage
        '****************************************************************************************************************
        lcselectionTresorerieVirementsEquilibrage = New DevExpress.XtraLayout.LayoutControl
        ' Every object is created before any property is set, because later steps cross-reference
        ' them: editors point to the layout control as StyleController, layout items point to
        ' editors, and the layout control points to the root group.
        ceTresorerieVirementsEquilibrageCompteSousPiedCompte = New DevExpress.XtraEditors.CheckEdit
        ceTresorerieVirementsEquilibrageAvecOperation = New DevExpress.XtraEditors.CheckEdit
        cbeTresorerieVirementsEquilibrageTypeDeGroupe = New DevExpress.XtraEditors.ComboBoxEdit
        lueSelectionTresorerieVirementsEquilibrageGroupe = New DevExpress.XtraEditors.LookUpEdit
        lcgselectionTresorerieVirementsEquilibrage = New DevExpress.XtraLayout.LayoutControlGroup
        lciTresorerieVirementsEquilibrageTypeGroupe = New DevExpress.XtraLayout.LayoutControlItem
        lciTresorerieVirementsEquilibrageAvecOperation = New DevExpress.XtraLayout.LayoutControlItem
        lciTresorerieVirementsEquilibrageCompteSousPiedCompte = New DevExpress.XtraLayout.LayoutControlItem
        esiTresorerieVirementsEquilibrage1 = New DevExpress.XtraLayout.EmptySpaceItem
        esiTresorerieVirementsEquilibrage2 = New DevExpress.XtraLayout.EmptySpaceItem
        esiTresorerieVirementsEquilibrage3 = New DevExpress.XtraLayout.EmptySpaceItem
        lcSelectionTresorerieVirementsEquilibrage5 = New DevExpress.XtraLayout.LayoutControlItem

        '****************************************************************************************************************
        ' PanelControl : pcselectionTresorerieVirementsEquilibrage
        '****************************************************************************************************************
        pcselectionTresorerieVirementsEquilibrage = New DevExpress.XtraEditors.PanelControl

        ' BeginInit on each ISupportInitialize component, together with SuspendLayout, defers
        ' property-change processing and layout passes. Half-configured states, such as items
        ' whose sizes do not yet fill the root, are then never laid out; each BeginInit here is
        ' paired with an EndInit further down.
        CType(lcselectionTresorerieVirementsEquilibrage, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionTresorerieVirementsEquilibrage.SuspendLayout()
        CType(ceTresorerieVirementsEquilibrageCompteSousPiedCompte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceTresorerieVirementsEquilibrageAvecOperation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cbeTresorerieVirementsEquilibrageTypeDeGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lueSelectionTresorerieVirementsEquilibrageGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionTresorerieVirementsEquilibrage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciTresorerieVirementsEquilibrageTypeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciTresorerieVirementsEquilibrageAvecOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciTresorerieVirementsEquilibrageCompteSousPiedCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiTresorerieVirementsEquilibrage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiTresorerieVirementsEquilibrage2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiTresorerieVirementsEquilibrage3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcSelectionTresorerieVirementsEquilibrage5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionTresorerieVirementsEquilibrage, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionTresorerieVirementsEquilibrage.SuspendLayout()
        ' The host is suspended as well because the panel is added to it before layout resumes.
        gfrmMainForm.kpSelection_TRESOVIREQUI.SuspendLayout()
        '
        'lcselectionTresorerieVirementsEquilibrage
        '
        lcselectionTresorerieVirementsEquilibrage.AllowCustomizationMenu = False
        ' An editor must be a child of the layout control before a layout item can host it through
        ' its Control property; the four Add calls match the four items that reference an editor.
        lcselectionTresorerieVirementsEquilibrage.Controls.Add(ceTresorerieVirementsEquilibrageCompteSousPiedCompte)
        lcselectionTresorerieVirementsEquilibrage.Controls.Add(ceTresorerieVirementsEquilibrageAvecOperation)
        lcselectionTresorerieVirementsEquilibrage.Controls.Add(cbeTresorerieVirementsEquilibrageTypeDeGroupe)
        lcselectionTresorerieVirementsEquilibrage.Controls.Add(lueSelectionTresorerieVirementsEquilibrageGroupe)
        ' With Dock Fill, the 1165x109 size is only the starting size; the real size follows the
        ' panel, which itself fills the host.
        lcselectionTresorerieVirementsEquilibrage.Dock = DockStyle.Fill
        lcselectionTresorerieVirementsEquilibrage.Location = New Point(0, 0)
        lcselectionTresorerieVirementsEquilibrage.Name = "lcselectionTresorerieVirementsEquilibrage"
        ' Assigning Root makes the group below the top-level container whose Items define the
        ' whole arrangement.
        lcselectionTresorerieVirementsEquilibrage.Root = lcgselectionTresorerieVirementsEquilibrage
        lcselectionTresorerieVirementsEquilibrage.Size = New Size(1165, 109)
        lcselectionTresorerieVirementsEquilibrage.TabIndex = 6
        lcselectionTresorerieVirementsEquilibrage.Text = "lcselectionTresorerieVirementsEquilibrage"
        '
        'ceTresorerieVirementsEquilibrageCompteSousPiedCompte
        '
        ceTresorerieVirementsEquilibrageCompteSousPiedCompte.Location = New Point(555, 54)
        ceTresorerieVirementsEquilibrageCompteSousPiedCompte.Name = "ceTresorerieVirementsEquilibrageCompteSousPiedCompte"
        ' The 5-pixel vertical padding sets the check box's spacing inside its 22-pixel-high row.
        ceTresorerieVirementsEquilibrageCompteSousPiedCompte.Padding = New Padding(0, 5, 0, 5)
        ceTresorerieVirementsEquilibrageCompteSousPiedCompte.Properties.Caption = "Avec compte sous pied de compte"
        ceTresorerieVirementsEquilibrageCompteSousPiedCompte.Size = New Size(217, 18)
        ' Using the layout control as StyleController makes the editor take its appearance
        ' settings from the layout control.
        ceTresorerieVirementsEquilibrageCompteSousPiedCompte.StyleController = lcselectionTresorerieVirementsEquilibrage
        ceTresorerieVirementsEquilibrageCompteSousPiedCompte.TabIndex = 12
        '
        'ceTresorerieVirementsEquilibrageAvecOperation
        '
        ceTresorerieVirementsEquilibrageAvecOperation.Location = New Point(555, 32)
        ceTresorerieVirementsEquilibrageAvecOperation.Name = "ceTresorerieVirementsEquilibrageAvecOperation"
        ceTresorerieVirementsEquilibrageAvecOperation.Padding = New Padding(0, 5, 0, 5)
        ceTresorerieVirementsEquilibrageAvecOperation.Properties.Caption = "Avec opération"
        ceTresorerieVirementsEquilibrageAvecOperation.Size = New Size(217, 18)
        ceTresorerieVirementsEquilibrageAvecOperation.StyleController = lcselectionTresorerieVirementsEquilibrage
        ceTresorerieVirementsEquilibrageAvecOperation.TabIndex = 11
        '
        'cbeTresorerieVirementsEquilibrageTypeDeGroupe
        '
        cbeTresorerieVirementsEquilibrageTypeDeGroupe.Location = New Point(644, 5)
        cbeTresorerieVirementsEquilibrageTypeDeGroupe.Name = "cbeTresorerieVirementsEquilibrageTypeDeGroupe"
        cbeTresorerieVirementsEquilibrageTypeDeGroupe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' With the text editor disabled, the user can only pick one of the list items and cannot
        ' type free text.
        cbeTresorerieVirementsEquilibrageTypeDeGroupe.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        ' The order and spelling of these three entries matter: index 0 is the "-TOUS-" choice, 1
        ' is with pivot account and 2 without. Any code that compares SelectedIndex or Text
        ' depends on them.
        cbeTresorerieVirementsEquilibrageTypeDeGroupe.Properties.Items.AddRange(New Object() {"-TOUS-", "Avec compte pivot", "Sans compte pivot"})
        cbeTresorerieVirementsEquilibrageTypeDeGroupe.Size = New Size(128, 20)
        cbeTresorerieVirementsEquilibrageTypeDeGroupe.StyleController = lcselectionTresorerieVirementsEquilibrage
        cbeTresorerieVirementsEquilibrageTypeDeGroupe.TabIndex = 10
        '
        'lueSelectionTresorerieVirementsEquilibrageGroupe
        '
        lueSelectionTresorerieVirementsEquilibrageGroupe.Location = New Point(91, 5)
        lueSelectionTresorerieVirementsEquilibrageGroupe.Name = "lueSelectionTresorerieVirementsEquilibrageGroupe"
        lueSelectionTresorerieVirementsEquilibrageGroupe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' The dropdown shows a single GROUP_NAME column. Whatever data source is later bound must
        ' expose both GROUP_NAME and ID, the display and value members set just below.
        lueSelectionTresorerieVirementsEquilibrageGroupe.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GROUP_NAME", "GROUP_NAME")})
        lueSelectionTresorerieVirementsEquilibrageGroupe.Properties.DisplayMember = "GROUP_NAME"
        ' An empty NullText leaves the box blank when no group is selected, instead of showing a
        ' placeholder.
        lueSelectionTresorerieVirementsEquilibrageGroupe.Properties.NullText = ""
        ' Footer and header are hidden so the popup shows only the bare list of group names.
        lueSelectionTresorerieVirementsEquilibrageGroupe.Properties.ShowFooter = False
        lueSelectionTresorerieVirementsEquilibrageGroupe.Properties.ShowHeader = False
        ' EditValue yields the row's ID, not the displayed name, so readers of this editor get the
        ' identifier.
        lueSelectionTresorerieVirementsEquilibrageGroupe.Properties.ValueMember = "ID"
        lueSelectionTresorerieVirementsEquilibrageGroupe.Size = New Size(247, 20)
        lueSelectionTresorerieVirementsEquilibrageGroupe.StyleController = lcselectionTresorerieVirementsEquilibrage
        lueSelectionTresorerieVirementsEquilibrageGroupe.TabIndex = 8
        '
        'lcgselectionTresorerieVirementsEquilibrage
        '
        lcgselectionTresorerieVirementsEquilibrage.CustomizationFormText = "Root"
        ' Hiding the root group's border and caption makes the items sit directly on the panel.
        lcgselectionTresorerieVirementsEquilibrage.GroupBordersVisible = False
        ' The seven items tile the 1165x109 root exactly. Columns: 0–340 group lookup (74 high);
        ' 340–553 empty space; 553–774 three stacked rows of 30+22+22=74; a 774x35 empty row below
        ' at y=74 (74+35=109); and 774–1165 empty space over the full height (774+391=1165). Edits
        ' must keep this tiling without gaps or overlaps.
        lcgselectionTresorerieVirementsEquilibrage.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciTresorerieVirementsEquilibrageTypeGroupe, lciTresorerieVirementsEquilibrageAvecOperation, lciTresorerieVirementsEquilibrageCompteSousPiedCompte, esiTresorerieVirementsEquilibrage1, esiTresorerieVirementsEquilibrage2, esiTresorerieVirementsEquilibrage3, lcSelectionTresorerieVirementsEquilibrage5})
        lcgselectionTresorerieVirementsEquilibrage.Location = New Point(0, 0)
        lcgselectionTresorerieVirementsEquilibrage.Name = "Root"
        lcgselectionTresorerieVirementsEquilibrage.Size = New Size(1165, 109)
        ' Zero spacing on the root lets the item rectangles abut, which the tiling above relies
        ' on.
        lcgselectionTresorerieVirementsEquilibrage.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionTresorerieVirementsEquilibrage.Text = "Root"
        lcgselectionTresorerieVirementsEquilibrage.TextVisible = False
        '
        'lciTresorerieVirementsEquilibrageTypeGroupe
        '
        lciTresorerieVirementsEquilibrageTypeGroupe.Control = cbeTresorerieVirementsEquilibrageTypeDeGroupe
        lciTresorerieVirementsEquilibrageTypeGroupe.CustomizationFormText = "Type de groupe :"
        lciTresorerieVirementsEquilibrageTypeGroupe.Location = New Point(553, 0)
        lciTresorerieVirementsEquilibrageTypeGroupe.Name = "lciTresorerieVirementsEquilibrageTypeGroupe"
        ' Top and bottom padding of 5 around the 20-pixel combo gives the 30-pixel item height:
        ' 20+5+5=30.
        lciTresorerieVirementsEquilibrageTypeGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        lciTresorerieVirementsEquilibrageTypeGroupe.Size = New Size(221, 30)
        ' The 2-pixel left spacing offsets this item from the empty space on its left, matching
        ' the same spacing on the group lookup item.
        lciTresorerieVirementsEquilibrageTypeGroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 0, 0, 0)
        lciTresorerieVirementsEquilibrageTypeGroupe.Text = "Type de groupe :"
        ' The label width of 83 matches the "Groupe :" label, so both captions reserve the same
        ' room before their editors.
        lciTresorerieVirementsEquilibrageTypeGroupe.TextSize = New Size(83, 13)
        '
        'lciTresorerieVirementsEquilibrageAvecOperation
        '
        lciTresorerieVirementsEquilibrageAvecOperation.Control = ceTresorerieVirementsEquilibrageAvecOperation
        lciTresorerieVirementsEquilibrageAvecOperation.CustomizationFormText = "LayoutControlItem1"
        lciTresorerieVirementsEquilibrageAvecOperation.Location = New Point(553, 30)
        lciTresorerieVirementsEquilibrageAvecOperation.Name = "lciTresorerieVirementsEquilibrageAvecOperation"
        ' Each check-box row is 22 high: the 18-pixel editor plus 2 pixels above and below.
        lciTresorerieVirementsEquilibrageAvecOperation.Size = New Size(221, 22)
        lciTresorerieVirementsEquilibrageAvecOperation.Text = "lciTresorerieVirementsEquilibrageAvecOperation"
        ' A zero text size, zero text-to-control distance and hidden text reserve no label space;
        ' the check box's own caption serves as its label.
        lciTresorerieVirementsEquilibrageAvecOperation.TextSize = New Size(0, 0)
        lciTresorerieVirementsEquilibrageAvecOperation.TextToControlDistance = 0
        lciTresorerieVirementsEquilibrageAvecOperation.TextVisible = False
        '
        'lciTresorerieVirementsEquilibrageCompteSousPiedCompte
        '
        lciTresorerieVirementsEquilibrageCompteSousPiedCompte.Control = ceTresorerieVirementsEquilibrageCompteSousPiedCompte
        lciTresorerieVirementsEquilibrageCompteSousPiedCompte.CustomizationFormText = "LayoutControlItem2"
        ' Placed at y=52, directly under the "Avec opération" row (30+22=52), so the two check
        ' boxes stack without a gap.
        lciTresorerieVirementsEquilibrageCompteSousPiedCompte.Location = New Point(553, 52)
        lciTresorerieVirementsEquilibrageCompteSousPiedCompte.Name = "lciTresorerieVirementsEquilibrageCompteSousPiedCompte"
        lciTresorerieVirementsEquilibrageCompteSousPiedCompte.Size = New Size(221, 22)
        lciTresorerieVirementsEquilibrageCompteSousPiedCompte.Text = "lciTresorerieVirementsEquilibrageCompteSousPiedCompte"
        lciTresorerieVirementsEquilibrageCompteSousPiedCompte.TextSize = New Size(0, 0)
        lciTresorerieVirementsEquilibrageCompteSousPiedCompte.TextToControlDistance = 0
        lciTresorerieVirementsEquilibrageCompteSousPiedCompte.TextVisible = False
        '
        'esiTresorerieVirementsEquilibrage1
        '
        esiTresorerieVirementsEquilibrage1.CustomizationFormText = "EmptySpaceItem1"
        ' This space fills the horizontal gap between the group column and the options column:
        ' 340+213=553.
        esiTresorerieVirementsEquilibrage1.Location = New Point(340, 0)
        esiTresorerieVirementsEquilibrage1.Name = "esiTresorerieVirementsEquilibrage1"
        ' Its height of 74 equals the lookup item's height and the three stacked option rows,
        ' keeping the top band level.
        esiTresorerieVirementsEquilibrage1.Size = New Size(213, 74)
        esiTresorerieVirementsEquilibrage1.Text = "esiTresorerieVirementsEquilibrage1"
        esiTresorerieVirementsEquilibrage1.TextSize = New Size(0, 0)
        '
        'esiTresorerieVirementsEquilibrage2
        '
        esiTresorerieVirementsEquilibrage2.CustomizationFormText = "EmptySpaceItem2"
        ' This row spans the first two columns under the top band, from y=74 to the root's bottom
        ' at 109.
        esiTresorerieVirementsEquilibrage2.Location = New Point(0, 74)
        esiTresorerieVirementsEquilibrage2.Name = "esiTresorerieVirementsEquilibrage2"
        esiTresorerieVirementsEquilibrage2.Size = New Size(774, 35)
        esiTresorerieVirementsEquilibrage2.Text = "esiTresorerieVirementsEquilibrage2"
        esiTresorerieVirementsEquilibrage2.TextSize = New Size(0, 0)
        '
        'esiTresorerieVirementsEquilibrage3
        '
        esiTresorerieVirementsEquilibrage3.CustomizationFormText = "EmptySpaceItem1"
        ' The right-hand space starts where the option column ends (774) and runs the full root
        ' height of 109.
        esiTresorerieVirementsEquilibrage3.Location = New Point(774, 0)
        esiTresorerieVirementsEquilibrage3.Name = "esiTresorerieVirementsEquilibrage3"
        ' A width of 391 closes the root: 774+391=1165.
        esiTresorerieVirementsEquilibrage3.Size = New Size(391, 109)
        esiTresorerieVirementsEquilibrage3.Text = "esiTresorerieVirementsEquilibrage3"
        esiTresorerieVirementsEquilibrage3.TextSize = New Size(0, 0)
        '
        'lcSelectionTresorerieVirementsEquilibrage5
        '
        lcSelectionTresorerieVirementsEquilibrage5.Control = lueSelectionTresorerieVirementsEquilibrageGroupe
        lcSelectionTresorerieVirementsEquilibrage5.CustomizationFormText = "Groupe :"
        lcSelectionTresorerieVirementsEquilibrage5.Location = New Point(0, 0)
        ' Equal minimum and maximum widths of 340, together with the Custom constraint type, pin
        ' the lookup item's width, so widening the panel does not widen the group lookup.
        lcSelectionTresorerieVirementsEquilibrage5.MaxSize = New Size(340, 30)
        lcSelectionTresorerieVirementsEquilibrage5.MinSize = New Size(340, 30)
        lcSelectionTresorerieVirementsEquilibrage5.Name = "lcSelectionTresorerieVirementsEquilibrage5"
        lcSelectionTresorerieVirementsEquilibrage5.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        ' The item occupies the full 74-pixel top band on the left, level with the option column
        ' and the first empty space.
        lcSelectionTresorerieVirementsEquilibrage5.Size = New Size(340, 74)
        lcSelectionTresorerieVirementsEquilibrage5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcSelectionTresorerieVirementsEquilibrage5.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 0, 0, 0)
        lcSelectionTresorerieVirementsEquilibrage5.Text = "Groupe :"
        ' The label text is sized to 83, like "Type de groupe :", so the two editors start after
        ' labels of equal width.
        lcSelectionTresorerieVirementsEquilibrage5.TextSize = New Size(83, 13)
        '
        'pcselectionTresorerieVirementsEquilibrage
        '
        pcselectionTresorerieVirementsEquilibrage.BorderStyle = BorderStyles.NoBorder
        pcselectionTresorerieVirementsEquilibrage.Controls.Add(lcselectionTresorerieVirementsEquilibrage)
        pcselectionTresorerieVirementsEquilibrage.Dock = DockStyle.Fill
        pcselectionTresorerieVirementsEquilibrage.Location = New Point(0, 0)
        pcselectionTresorerieVirementsEquilibrage.Name = "pcselectionTresorerieVirementsEquilibrage"
        pcselectionTresorerieVirementsEquilibrage.Size = New Size(1165, 109)
        pcselectionTresorerieVirementsEquilibrage.TabIndex = 5
        ' The panel is added to the host only after it is fully configured; the host is still
        ' suspended, so no layout runs yet.
        gfrmMainForm.kpSelection_TRESOVIREQUI.Controls.Add(pcselectionTresorerieVirementsEquilibrage)

        'Les "EndInit" doivent être faits après tous les "Init"
        CType(lcselectionTresorerieVirementsEquilibrage, System.ComponentModel.ISupportInitialize).EndInit()
        ' Resuming with False re-enables layout without forcing an immediate pass; the forced
        ' passes come at the end, after every EndInit.
        lcselectionTresorerieVirementsEquilibrage.ResumeLayout(False)
        ' The EndInit calls mirror the BeginInit calls one for one; an unmatched BeginInit would
        ' leave that component in its deferred-initialization state.
        CType(ceTresorerieVirementsEquilibrageCompteSousPiedCompte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceTresorerieVirementsEquilibrageAvecOperation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cbeTresorerieVirementsEquilibrageTypeDeGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lueSelectionTresorerieVirementsEquilibrageGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionTresorerieVirementsEquilibrage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciTresorerieVirementsEquilibrageTypeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciTresorerieVirementsEquilibrageAvecOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciTresorerieVirementsEquilibrageCompteSousPiedCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiTresorerieVirementsEquilibrage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiTresorerieVirementsEquilibrage2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiTresorerieVirementsEquilibrage3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcSelectionTresorerieVirementsEquilibrage5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionTresorerieVirementsEquilibrage, System.ComponentModel.ISupportInitialize).EndInit()

        ' Resuming with True runs the pending layout now, so the panel fills the host and the
        ' layout control fills the panel.
        pcselectionTresorerieVirementsEquilibrage.ResumeLayout(True)
        ' The host resumes last, once its new child panel is complete and laid out.
        gfrmMainForm.kpSelection_TRESOVIREQUI.ResumeLayout(True)

    End Sub

#End Region

End Module
