' Builds the filter panel for in-progress MT101 messages and docks it into the main form's
' kpSelection_RFT7 container. It creates three drop-down lists (beneficiary code, group, currency)
' and three check boxes (en attente, remis et non exécutés, remis et exécutés). It arranges them
' in a DevExpress layout control and wraps that control in a borderless panel. All the controls
' are module-level variables, so each call replaces the previous instances and other code in the
' module can read their values later. The sub follows the designer pattern: create every
' component, suspend initialisation and layout, set properties, attach the panel, then end
' initialisation and resume layout in one pass.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.OleDb
Imports ADODB
Imports DevExpress.XtraReports.UI
Imports SuiteEntreprise.Report


''' <summary>
''' Module members are shared, so the controls assigned in this region stay reachable after the
''' building sub returns and can be read by the search code that uses the user's criteria.
''' </summary>
Module Recherche

#Region "Fonctions relatives à la recherche sur les messages MT101"

    ''' <summary>
    ''' Takes no parameters and returns nothing. Its only output is the set of module-level controls
    ''' it assigns and the panel it adds to General.gfrmMainForm.kpSelection_RFT7. The drop-down
    ''' lists are left empty here, so they must be filled before the user can pick anything.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheMT101_EN_COURS()
        ' Every component is instantiated before any BeginInit call, because the initialisation
        ' calls below cast these exact instances and would fail on a variable that still holds
        ' Nothing.
        lcselectionMT101Encours = New DevExpress.XtraLayout.LayoutControl
        cboselectionMT101EncoursPourLaDevise = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        ceselectionMT101EncoursRemisEtNonExecutes = New DevExpress.XtraEditors.CheckEdit
        ceselectionMT101EncoursEnAttente = New DevExpress.XtraEditors.CheckEdit
        cboselectionMT101EncoursPourLeGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        cboselectionMT101EncoursCodeBenef = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        ceselectionMT101EncoursRemisEtExecutes = New DevExpress.XtraEditors.CheckEdit
        lcgselectionMT101Encours = New DevExpress.XtraLayout.LayoutControlGroup
        esiselectionMT101EncoursSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionMT101EncoursCodeBenef = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionMT101Encours4 = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionMT101EncoursEnAttente = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionMT101EncoursRemisEtNonExecutes = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionMT101Encours2 = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionMT101EncoursPourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionMT101EncoursRemisEtExecutes = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionMT101Encours1 = New DevExpress.XtraLayout.EmptySpaceItem
        esiselectionMT101Encours3 = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionMT101EncoursPourLaDevise = New DevExpress.XtraLayout.LayoutControlItem
        pcselectionMt101Encours = New DevExpress.XtraEditors.PanelControl

        ' BeginInit and SuspendLayout defer the components' reaction to property changes until the
        ' matching EndInit and ResumeLayout at the end. The dozens of Location and Size
        ' assignments therefore land without a layout pass after each one. If an exception is
        ' thrown between here and the end, the components stay in their suspended state.
        CType(lcselectionMT101Encours, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionMT101Encours.SuspendLayout()
        ' For check edits it is the Properties object (the repository item) that supports
        ' ISupportInitialize, so that object, not the editor itself, is put into initialisation
        ' mode.
        CType(ceselectionMT101EncoursRemisEtNonExecutes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionMT101EncoursEnAttente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionMT101EncoursRemisEtExecutes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionMT101Encours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionMT101EncoursSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionMT101EncoursCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionMT101Encours4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionMT101EncoursEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionMT101EncoursRemisEtNonExecutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionMT101Encours2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionMT101EncoursPourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionMT101EncoursRemisEtExecutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionMT101Encours1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionMT101Encours3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionMT101EncoursPourLaDevise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionMt101Encours, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionMt101Encours.SuspendLayout()
        ' The host container on the main form is suspended too, because a docked panel is added to
        ' it below and its layout should be computed only once, after the panel is fully
        ' configured.
        General.gfrmMainForm.kpSelection_RFT7.SuspendLayout()

        '
        'lcselectionMT101Encours
        '
        lcselectionMT101Encours.AllowCustomizationMenu = False
        ' The six editors are first placed in the layout control's Controls collection. Each one
        ' is later bound to exactly one LayoutControlItem through its Control property, and that
        ' item decides where the editor really sits.
        lcselectionMT101Encours.Controls.Add(cboselectionMT101EncoursPourLaDevise)
        lcselectionMT101Encours.Controls.Add(ceselectionMT101EncoursRemisEtNonExecutes)
        lcselectionMT101Encours.Controls.Add(ceselectionMT101EncoursEnAttente)
        lcselectionMT101Encours.Controls.Add(cboselectionMT101EncoursPourLeGroupe)
        lcselectionMT101Encours.Controls.Add(cboselectionMT101EncoursCodeBenef)
        lcselectionMT101Encours.Controls.Add(ceselectionMT101EncoursRemisEtExecutes)
        ' Fill docking makes the layout control follow the panel's size. The 1153 by 121 size is
        ' only the starting size, and it matches the root group's size so the items start with the
        ' coordinates set below.
        lcselectionMT101Encours.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionMT101Encours.Location = New System.Drawing.Point(0, 0)
        lcselectionMT101Encours.Name = "lcselectionMt101Encours"
        ' Root points at the layout group that holds all eleven items, so every item Location
        ' below is expressed in that group's coordinate space.
        lcselectionMT101Encours.Root = lcgselectionMT101Encours
        lcselectionMT101Encours.Size = New System.Drawing.Size(1153, 121)
        lcselectionMT101Encours.TabIndex = 10
        lcselectionMT101Encours.Text = "lcselectionVirementEuropeenEnAttente"
        ' Automatic tab order is disabled, so the TabIndex values set below decide keyboard
        ' navigation. The order runs down the left column (code 1, group 2, currency 3) and then
        ' down the right column (en attente 4, remis et non exécutés 5, remis et exécutés 6).
        lcselectionMT101Encours.OptionsFocus.EnableAutoTabOrder = False
        '
        'cboselectionMT101EncoursPourLaDevise
        '
        cboselectionMT101EncoursPourLaDevise.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' DropDownList style restricts the user to existing entries with no free typing. The
        ' currency list opens 224 pixels wide, while the group and beneficiary lists open 372
        ' pixels wide, wider than their 229-pixel boxes, so long entries stay readable.
        cboselectionMT101EncoursPourLaDevise.DropDownWidth = 224
        ' With formatting disabled, items are displayed through their plain ToString text, with no
        ' format conversion applied.
        cboselectionMT101EncoursPourLaDevise.FormattingEnabled = False
        ' The editor's Location and Size are recomputed by its layout item. For example, the item
        ' at x 0 is 330 wide, and the editor starts at x 99, after the 5-pixel left padding and
        ' the 90-pixel caption column. With the 2-pixel right padding, 330 − 99 − 2 = 229, which
        ' is the editor width set next.
        cboselectionMT101EncoursPourLaDevise.Location = New System.Drawing.Point(99, 80)
        cboselectionMT101EncoursPourLaDevise.Name = "cboselectionMt101EncoursPourLaDevise"
        cboselectionMT101EncoursPourLaDevise.Size = New System.Drawing.Size(229, 21)
        cboselectionMT101EncoursPourLaDevise.TabIndex = 3
        '
        'ceselectionMT101EncoursRemisEtNonExecutes
        '
        ceselectionMT101EncoursRemisEtNonExecutes.Location = New System.Drawing.Point(339, 55)
        ' A minimum width of 100 with height 0 limits only how narrow the check box can shrink and
        ' places no constraint on its height.
        ceselectionMT101EncoursRemisEtNonExecutes.MinimumSize = New System.Drawing.Size(100, 0)
        ceselectionMT101EncoursRemisEtNonExecutes.Name = "ceselectionMt101EncoursRemisEtNonExecutes"
        ' The check box carries its own caption because its layout item hides item text. This
        ' caption is therefore the only label the user sees for this criterion.
        ceselectionMT101EncoursRemisEtNonExecutes.Properties.Caption = "Remis et non exécutés"
        ceselectionMT101EncoursRemisEtNonExecutes.Size = New System.Drawing.Size(294, 18)
        ' Using the layout control as the style controller makes the check box take its appearance
        ' from the layout control rather than from its own settings.
        ceselectionMT101EncoursRemisEtNonExecutes.StyleController = lcselectionMT101Encours
        ceselectionMT101EncoursRemisEtNonExecutes.TabIndex = 5
        '
        'ceselectionMT101EncoursEnAttente
        '
        ceselectionMT101EncoursEnAttente.EditValue = True
        ' The check box sits at y 28, 2 pixels lower than the code combo at y 26 in the same row.
        ' This matches the extra top spacing of 2 given to its layout item, which keeps the two
        ' columns visually aligned.
        ceselectionMT101EncoursEnAttente.Location = New System.Drawing.Point(339, 28)
        ceselectionMT101EncoursEnAttente.MinimumSize = New System.Drawing.Size(100, 0)
        ceselectionMT101EncoursEnAttente.Name = "ceselectionMt101EncoursEnAttente"
        ceselectionMT101EncoursEnAttente.Properties.Caption = "En attente"
        ceselectionMT101EncoursEnAttente.Size = New System.Drawing.Size(294, 18)
        ceselectionMT101EncoursEnAttente.StyleController = lcselectionMT101Encours
        ceselectionMT101EncoursEnAttente.TabIndex = 4
        '
        'cboselectionMT101EncoursPourLeGroupe
        '
        cboselectionMT101EncoursPourLeGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionMT101EncoursPourLeGroupe.DropDownWidth = 372
        cboselectionMT101EncoursPourLeGroupe.FormattingEnabled = False
        cboselectionMT101EncoursPourLeGroupe.Location = New System.Drawing.Point(99, 53)
        ' A 100 by 20 minimum keeps the combo usable even if the layout tries to compress it.
        cboselectionMT101EncoursPourLeGroupe.MinimumSize = New System.Drawing.Size(100, 20)
        cboselectionMT101EncoursPourLeGroupe.Name = "cboselectionMt101EncoursPourLeGroupe"
        cboselectionMT101EncoursPourLeGroupe.Size = New System.Drawing.Size(229, 21)
        cboselectionMT101EncoursPourLeGroupe.TabIndex = 2
        '
        'cboselectionMT101EncoursCodeBenef
        '
        cboselectionMT101EncoursCodeBenef.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionMT101EncoursCodeBenef.DropDownWidth = 372
        cboselectionMT101EncoursCodeBenef.FormattingEnabled = False
        cboselectionMT101EncoursCodeBenef.Location = New System.Drawing.Point(99, 26)
        cboselectionMT101EncoursCodeBenef.MinimumSize = New System.Drawing.Size(100, 20)
        cboselectionMT101EncoursCodeBenef.Name = "cboselectionMt101EncoursCodeBenef"
        cboselectionMT101EncoursCodeBenef.Size = New System.Drawing.Size(229, 21)
        cboselectionMT101EncoursCodeBenef.TabIndex = 1
        '
        'ceselectionMT101EncoursRemisEtExecutes
        '
        ceselectionMT101EncoursRemisEtExecutes.Location = New System.Drawing.Point(339, 82)
        ceselectionMT101EncoursRemisEtExecutes.MinimumSize = New System.Drawing.Size(100, 0)
        ceselectionMT101EncoursRemisEtExecutes.Name = "ceselectionMt101EncoursRemisEtExecutes"
        ceselectionMT101EncoursRemisEtExecutes.Properties.Caption = "Remis et exécutés"
        ceselectionMT101EncoursRemisEtExecutes.Size = New System.Drawing.Size(294, 18)
        ceselectionMT101EncoursRemisEtExecutes.StyleController = lcselectionMT101Encours
        ceselectionMT101EncoursRemisEtExecutes.TabIndex = 6
        '
        'lcgselectionMT101Encours
        '
        lcgselectionMT101Encours.CustomizationFormText = "LayoutControlGroup30"
        ' Hiding the group borders removes the root group's frame and caption space. Together with
        ' zero spacing, the items cover the whole 1153 by 121 area from edge to edge.
        lcgselectionMT101Encours.GroupBordersVisible = False
        ' The order of this array does not decide placement; each item's Location does. The grid
        ' is a left column 330 wide, a 7-pixel gutter and a right column 298 wide, so 330 + 7 +
        ' 298 = 635, plus a 518-pixel filler reaching 1153. Vertically, a 24-pixel heading is
        ' followed by three 27-pixel rows ending at 105 and 16-pixel fillers ending at 121.
        lcgselectionMT101Encours.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiselectionMT101EncoursSelectionnezVosCriteres, lciselectionMT101EncoursCodeBenef, esiselectionMT101Encours4, lciselectionMT101EncoursEnAttente, lciselectionMT101EncoursRemisEtNonExecutes, esiselectionMT101Encours2, lciselectionMT101EncoursPourLeGroupe, lciselectionMT101EncoursRemisEtExecutes, esiselectionMT101Encours1, esiselectionMT101Encours3, lciselectionMT101EncoursPourLaDevise})
        lcgselectionMT101Encours.Location = New System.Drawing.Point(0, 0)
        lcgselectionMT101Encours.Name = "lcgselectionMt101Encours"
        lcgselectionMT101Encours.Size = New System.Drawing.Size(1153, 121)
        lcgselectionMT101Encours.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionMT101Encours.Text = "lcgselectionMt101Encours"
        lcgselectionMT101Encours.TextVisible = False
        '
        'esiselectionMT101EncoursSelectionnezVosCriteres
        '
        esiselectionMT101EncoursSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        esiselectionMT101EncoursSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esiselectionMT101EncoursSelectionnezVosCriteres.CustomizationFormText = "Sélectionnez vos critères de visualisation"
        esiselectionMT101EncoursSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        ' In DevExpress size constraints, a zero dimension means unlimited. This heading may
        ' therefore grow in width but is held at exactly 24 pixels high by matching MinSize and
        ' MaxSize heights.
        esiselectionMT101EncoursSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 24)
        esiselectionMT101EncoursSelectionnezVosCriteres.MinSize = New System.Drawing.Size(10, 24)
        esiselectionMT101EncoursSelectionnezVosCriteres.Name = "esiselectionVirementEncoursSelectionnezVosCriteres"
        esiselectionMT101EncoursSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        esiselectionMT101EncoursSelectionnezVosCriteres.Size = New System.Drawing.Size(635, 24)
        ' Custom constraints are what make the MinSize and MaxSize values above take effect
        ' instead of defaults derived from the content.
        esiselectionMT101EncoursSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' An empty space item with visible text serves as the heading row for the whole panel, and
        ' it carries no editor.
        esiselectionMT101EncoursSelectionnezVosCriteres.Text = "Sélectionnez vos critères de visualisation"
        esiselectionMT101EncoursSelectionnezVosCriteres.TextSize = New System.Drawing.Size(90, 0)
        esiselectionMT101EncoursSelectionnezVosCriteres.TextVisible = True
        '
        'lciselectionMT101EncoursCodeBenef
        '
        lciselectionMT101EncoursCodeBenef.Control = cboselectionMT101EncoursCodeBenef
        lciselectionMT101EncoursCodeBenef.CustomizationFormText = "Code bénéficiaire :"
        lciselectionMT101EncoursCodeBenef.Location = New System.Drawing.Point(0, 24)
        ' Equal minimum and maximum sizes lock every left-column row at 330 by 27. The left column
        ' therefore never stretches, and all extra width goes to the filler on the right.
        lciselectionMT101EncoursCodeBenef.MaxSize = New System.Drawing.Size(330, 27)
        lciselectionMT101EncoursCodeBenef.MinSize = New System.Drawing.Size(330, 27)
        lciselectionMT101EncoursCodeBenef.Name = "lciselectionVirementEncoursCodeBenef"
        lciselectionMT101EncoursCodeBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciselectionMT101EncoursCodeBenef.Size = New System.Drawing.Size(330, 27)
        lciselectionMT101EncoursCodeBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionMT101EncoursCodeBenef.Text = "Code bénéficiaire :"
        ' The same 90 by 13 caption size on all three combo items gives the labels one shared
        ' column, so the three drop-downs line up at the same x.
        lciselectionMT101EncoursCodeBenef.TextSize = New System.Drawing.Size(90, 13)
        '
        'esiselectionMT101Encours4
        '
        esiselectionMT101Encours4.CustomizationFormText = "esiselectionVirementEncours4"
        ' This filler starts at x 635 and spans the full 121-pixel height. Its 1 by 1 minimum and
        ' lack of a maximum let it absorb any width the panel gains beyond 1153, keeping the
        ' criteria pinned to the left.
        esiselectionMT101Encours4.Location = New System.Drawing.Point(635, 0)
        esiselectionMT101Encours4.MinSize = New System.Drawing.Size(1, 1)
        esiselectionMT101Encours4.Name = "esiselectionVirementEncours4"
        esiselectionMT101Encours4.Size = New System.Drawing.Size(518, 121)
        esiselectionMT101Encours4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionMT101Encours4.Text = "esiselectionVirementEncours4"
        esiselectionMT101Encours4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciselectionMT101EncoursEnAttente
        '
        lciselectionMT101EncoursEnAttente.Control = ceselectionMT101EncoursEnAttente
        lciselectionMT101EncoursEnAttente.CustomizationFormText = "lciselectionVirementEncoursEnAttente"
        lciselectionMT101EncoursEnAttente.Location = New System.Drawing.Point(337, 24)
        ' A maximum width of 0 leaves the width free while fixing the height at 27. The minimum
        ' width of 111 keeps the caption of each check box from being cut off too early.
        lciselectionMT101EncoursEnAttente.MaxSize = New System.Drawing.Size(0, 27)
        lciselectionMT101EncoursEnAttente.MinSize = New System.Drawing.Size(111, 27)
        lciselectionMT101EncoursEnAttente.Name = "lciselectionVirementEncoursEnAttente"
        lciselectionMT101EncoursEnAttente.Size = New System.Drawing.Size(298, 27)
        lciselectionMT101EncoursEnAttente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The extra top spacing of 2 pixels pushes the check box down to line up with the combo in
        ' the same row, as the y values 28 and 26 show.
        lciselectionMT101EncoursEnAttente.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
        lciselectionMT101EncoursEnAttente.Text = "lciselectionVirementEncoursEnAttente"
        lciselectionMT101EncoursEnAttente.TextSize = New System.Drawing.Size(0, 0)
        ' The hidden item text and zero text-to-control distance give the check box the full item
        ' width. The editor starts at x 339 with width 294, which leaves 2 pixels on each side of
        ' the 298-wide item starting at 337.
        lciselectionMT101EncoursEnAttente.TextToControlDistance = 0
        lciselectionMT101EncoursEnAttente.TextVisible = False
        '
        'lciselectionMT101EncoursRemisEtNonExecutes
        '
        lciselectionMT101EncoursRemisEtNonExecutes.Control = ceselectionMT101EncoursRemisEtNonExecutes
        lciselectionMT101EncoursRemisEtNonExecutes.CustomizationFormText = "lciselectionVirementEncoursRemisEtNonExecutes"
        lciselectionMT101EncoursRemisEtNonExecutes.Location = New System.Drawing.Point(337, 51)
        lciselectionMT101EncoursRemisEtNonExecutes.MaxSize = New System.Drawing.Size(0, 27)
        lciselectionMT101EncoursRemisEtNonExecutes.MinSize = New System.Drawing.Size(111, 27)
        lciselectionMT101EncoursRemisEtNonExecutes.Name = "lciselectionVirementEncoursRemisEtNonExecutes"
        lciselectionMT101EncoursRemisEtNonExecutes.Size = New System.Drawing.Size(298, 27)
        lciselectionMT101EncoursRemisEtNonExecutes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionMT101EncoursRemisEtNonExecutes.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
        lciselectionMT101EncoursRemisEtNonExecutes.Text = "lciselectionVirementEncoursRemisEtNonExecutes"
        lciselectionMT101EncoursRemisEtNonExecutes.TextSize = New System.Drawing.Size(0, 0)
        lciselectionMT101EncoursRemisEtNonExecutes.TextToControlDistance = 0
        lciselectionMT101EncoursRemisEtNonExecutes.TextVisible = False
        '
        'esiselectionMT101Encours2
        '
        esiselectionMT101Encours2.CustomizationFormText = "esiselectionVirementEncours2"
        ' This 7-pixel spacer separates the two columns from y 24 downward. Its height is 121 − 24
        ' = 97, so it runs beside all three rows and the bottom fillers.
        esiselectionMT101Encours2.Location = New System.Drawing.Point(330, 24)
        ' A maximum of 7 wide and a minimum of 7 wide fix the gutter width. The 0 maximum height
        ' and 1 minimum height leave it free to stretch vertically.
        esiselectionMT101Encours2.MaxSize = New System.Drawing.Size(7, 0)
        esiselectionMT101Encours2.MinSize = New System.Drawing.Size(7, 1)
        esiselectionMT101Encours2.Name = "esiselectionVirementEncours2"
        esiselectionMT101Encours2.Size = New System.Drawing.Size(7, 97)
        esiselectionMT101Encours2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionMT101Encours2.Text = "esiselectionVirementEncours2"
        esiselectionMT101Encours2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciselectionMT101EncoursPourLeGroupe
        '
        lciselectionMT101EncoursPourLeGroupe.Control = cboselectionMT101EncoursPourLeGroupe
        lciselectionMT101EncoursPourLeGroupe.CustomizationFormText = "Pour le groupe :"
        ' The group row sits at y 51, directly under the code row (24 + 27), and above the
        ' currency row at 78 (51 + 27).
        lciselectionMT101EncoursPourLeGroupe.Location = New System.Drawing.Point(0, 51)
        lciselectionMT101EncoursPourLeGroupe.MaxSize = New System.Drawing.Size(330, 27)
        lciselectionMT101EncoursPourLeGroupe.MinSize = New System.Drawing.Size(330, 27)
        lciselectionMT101EncoursPourLeGroupe.Name = "lciselectionVirementEncoursPourLeGroupe"
        lciselectionMT101EncoursPourLeGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciselectionMT101EncoursPourLeGroupe.Size = New System.Drawing.Size(330, 27)
        lciselectionMT101EncoursPourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionMT101EncoursPourLeGroupe.Text = "Pour le groupe :"
        lciselectionMT101EncoursPourLeGroupe.TextSize = New System.Drawing.Size(90, 13)
        '
        'lciselectionMT101EncoursRemisEtExecutes
        '
        lciselectionMT101EncoursRemisEtExecutes.Control = ceselectionMT101EncoursRemisEtExecutes
        lciselectionMT101EncoursRemisEtExecutes.CustomizationFormText = "lciselectionVirementEncoursRemisEtExecutes"
        ' The third check box row starts at 78, level with the currency combo row, so each check
        ' box sits beside one combo.
        lciselectionMT101EncoursRemisEtExecutes.Location = New System.Drawing.Point(337, 78)
        lciselectionMT101EncoursRemisEtExecutes.MaxSize = New System.Drawing.Size(0, 27)
        lciselectionMT101EncoursRemisEtExecutes.MinSize = New System.Drawing.Size(111, 27)
        lciselectionMT101EncoursRemisEtExecutes.Name = "lciselectionVirementEncoursRemisEtExecutes"
        lciselectionMT101EncoursRemisEtExecutes.Size = New System.Drawing.Size(298, 27)
        lciselectionMT101EncoursRemisEtExecutes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionMT101EncoursRemisEtExecutes.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
        lciselectionMT101EncoursRemisEtExecutes.Text = "lciselectionVirementEncoursRemisEtExecutes"
        lciselectionMT101EncoursRemisEtExecutes.TextSize = New System.Drawing.Size(0, 0)
        lciselectionMT101EncoursRemisEtExecutes.TextToControlDistance = 0
        lciselectionMT101EncoursRemisEtExecutes.TextVisible = False
        '
        'esiselectionMT101Encours1
        '
        esiselectionMT101Encours1.CustomizationFormText = "esiselectionVirementEncours1"
        ' The bottom filler at y 105, 16 pixels high, closes the left column down to 121. The
        ' filler at 337 does the same for the right column, so the grid has no uncovered area.
        esiselectionMT101Encours1.Location = New System.Drawing.Point(0, 105)
        esiselectionMT101Encours1.MinSize = New System.Drawing.Size(1, 1)
        esiselectionMT101Encours1.Name = "esiselectionVirementEncours1"
        esiselectionMT101Encours1.Size = New System.Drawing.Size(330, 16)
        esiselectionMT101Encours1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionMT101Encours1.Text = "esiselectionVirementEncours1"
        esiselectionMT101Encours1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionMT101Encours3
        '
        esiselectionMT101Encours3.CustomizationFormText = "esiselectionVirementEncours3"
        esiselectionMT101Encours3.Location = New System.Drawing.Point(337, 105)
        esiselectionMT101Encours3.MinSize = New System.Drawing.Size(1, 1)
        esiselectionMT101Encours3.Name = "esiselectionVirementEncours3"
        esiselectionMT101Encours3.Size = New System.Drawing.Size(298, 16)
        esiselectionMT101Encours3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionMT101Encours3.Text = "esiselectionVirementEncours3"
        esiselectionMT101Encours3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciselectionMT101EncoursPourLaDevise
        '
        lciselectionMT101EncoursPourLaDevise.Control = cboselectionMT101EncoursPourLaDevise
        lciselectionMT101EncoursPourLaDevise.CustomizationFormText = "Pour la devise :"
        ' The currency row completes the left column at y 78 to 105, the last 27-pixel row before
        ' the bottom filler.
        lciselectionMT101EncoursPourLaDevise.Location = New System.Drawing.Point(0, 78)
        lciselectionMT101EncoursPourLaDevise.MaxSize = New System.Drawing.Size(330, 27)
        lciselectionMT101EncoursPourLaDevise.MinSize = New System.Drawing.Size(330, 27)
        lciselectionMT101EncoursPourLaDevise.Name = "lciselectionMt101EncoursPourLaDevise"
        lciselectionMT101EncoursPourLaDevise.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciselectionMT101EncoursPourLaDevise.Size = New System.Drawing.Size(330, 27)
        lciselectionMT101EncoursPourLaDevise.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionMT101EncoursPourLaDevise.Text = "Pour la devise :"
        lciselectionMT101EncoursPourLaDevise.TextSize = New System.Drawing.Size(90, 13)
        '
        'pcselectionMt101Encours
        '
        pcselectionMt101Encours.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The panel is the only child added to the main form container, so the whole criteria
        ' block can be attached or removed as one unit.
        pcselectionMt101Encours.Controls.Add(lcselectionMT101Encours)
        pcselectionMt101Encours.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionMt101Encours.Location = New System.Drawing.Point(0, 0)
        pcselectionMt101Encours.Name = "pcselectionMt101Encours"
        pcselectionMt101Encours.Size = New System.Drawing.Size(1153, 121)
        pcselectionMt101Encours.TabIndex = 10
        '
        'gfrmMainForm.kpSelection_RFT7
        '
        General.gfrmMainForm.kpSelection_RFT7.Controls.Add(pcselectionMt101Encours)

        ' EndInit is called on the same objects as BeginInit. Passing False to the layout
        ' control's ResumeLayout avoids an immediate pass there, because the panel and host
        ' resumed with True afterwards force the layout that positions everything.
        CType(lcselectionMT101Encours, System.ComponentModel.ISupportInitialize).EndInit()
        lcselectionMT101Encours.ResumeLayout(False)
        CType(ceselectionMT101EncoursRemisEtNonExecutes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionMT101EncoursEnAttente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionMT101EncoursRemisEtExecutes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionMT101Encours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionMT101EncoursSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionMT101EncoursCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionMT101Encours4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionMT101EncoursEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionMT101EncoursRemisEtNonExecutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionMT101Encours2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionMT101EncoursPourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionMT101EncoursRemisEtExecutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionMT101Encours1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionMT101Encours3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionMT101EncoursPourLaDevise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionMt101Encours, System.ComponentModel.ISupportInitialize).EndInit()
        pcselectionMt101Encours.ResumeLayout(True)
        ' The host is resumed last and with True, so the docked panel and its layout control are
        ' measured once, after every property and parent link is in place.
        General.gfrmMainForm.kpSelection_RFT7.ResumeLayout(True)

    End Sub
#End Region

End Module
