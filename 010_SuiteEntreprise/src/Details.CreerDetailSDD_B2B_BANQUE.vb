' Builds, at runtime, a read-only detail panel that shows three bold-captioned values for a bank
' (name, BIC code and country code) and docks it into the main form's kpFrame3_B2B3 container. The
' module-level fields hold the controls, so the labels can be filled after
' CreerDetailSDD_B2B_BANQUE has run; before that they are Nothing. The method follows the designer
' sequence: create every control, BeginInit and SuspendLayout, set properties and link the layout
' items, then EndInit and ResumeLayout. Each call creates a new set of controls, adds another
' panel to the host and repoints the fields at the newest set.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid

Imports System.Drawing
Imports System.Windows.Forms

Partial Module Details

#Region "IMPORT R.I.B B2B BANQUES (m#)"

#Region "Code généré par le mod Devexpress.Form.Creator.mod"

#Region "Création contrôles"
    ''' <summary>
    ''' Friend visibility lets other code in the assembly reach these controls, and WithEvents lets
    ''' Handles clauses attach to them. They remain Nothing until CreerDetailSDD_B2B_BANQUE assigns
    ''' them.
    ''' </summary>
    Friend WithEvents esiFrame3SDD_B2BBanques2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lblFrame3SDD_B2BBanquesCodeBic As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3SDD_B2BBanques As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3SDD_B2BBanquesCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDD_B2BBanquesNom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3SDD_B2BBanques As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3SDD_B2BBanques1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3SDD_B2BBanquesDetail As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SDD_B2BBanquesNom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BBanquesCodeBic As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BBanquesCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcFrame3SDD_B2BBanquesDetail As DevExpress.XtraEditors.PanelControl
#End Region

    ''' <summary>
    ''' Creates the bank detail panel and attaches it to gfrmMainForm.kpFrame3_B2B3. gfrmMainForm
    ''' and that container must already exist, because the method suspends and adds to the container
    ''' without checking it.
    ''' </summary>
    Public Sub CreerDetailSDD_B2B_BANQUE()

#Region "Instanciation contrôles"
        ' All controls and layout items are created before any property is set, because later
        ' steps cross-reference them (Root, Control, StyleController, Items).
        esiFrame3SDD_B2BBanques2 = New DevExpress.XtraLayout.EmptySpaceItem
        lblFrame3SDD_B2BBanquesCodeBic = New DevExpress.XtraEditors.LabelControl
        lcFrame3SDD_B2BBanques = New DevExpress.XtraLayout.LayoutControl
        lblFrame3SDD_B2BBanquesCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BBanquesNom = New DevExpress.XtraEditors.LabelControl
        lcgFrame3SDD_B2BBanques = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3SDD_B2BBanques1 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3SDD_B2BBanquesDetail = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SDD_B2BBanquesNom = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BBanquesCodeBic = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BBanquesCodePays = New DevExpress.XtraLayout.LayoutControlItem
        pcFrame3SDD_B2BBanquesDetail = New DevExpress.XtraEditors.PanelControl
        ' BeginInit and SuspendLayout hold back initialization and layout while many properties
        ' change. Each one is paired with an EndInit or ResumeLayout call at the end of the
        ' method.
        CType(esiFrame3SDD_B2BBanques2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3SDD_B2BBanques, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3SDD_B2BBanques.SuspendLayout()
        CType(lcgFrame3SDD_B2BBanques, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDD_B2BBanques1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDD_B2BBanquesDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BBanquesNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BBanquesCodeBic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BBanquesCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3SDD_B2BBanquesDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3SDD_B2BBanquesDetail.SuspendLayout()
        ' Suspending the host container keeps it from laying out again when the panel is added
        ' further down.
        gfrmMainForm.kpFrame3_B2B3.SuspendLayout()
#End Region

#Region "Initialisation contrôles >> CAPTION > NAME | TEXTALIGN"
        '
        'esiFrame3SDD_B2BBanques2
        '
        esiFrame3SDD_B2BBanques2.CustomizationFormText = "EmptySpaceItem2"
        ' The bottom filler starts at y=109, which is 3 (top filler) plus 106 (detail group). Its
        ' height of 12 brings the total to the layout height of 121.
        esiFrame3SDD_B2BBanques2.Location = New System.Drawing.Point(0, 109)
        ' A minimum of 1x1 lets this filler shrink almost to nothing when the panel is shorter
        ' than 121 pixels.
        esiFrame3SDD_B2BBanques2.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SDD_B2BBanques2.Name = "esiFrame3SDD_B2BBanques2"
        esiFrame3SDD_B2BBanques2.Size = New System.Drawing.Size(1000, 12)
        esiFrame3SDD_B2BBanques2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDD_B2BBanques2.Text = "esiFrame3SDD_B2BBanques2"
        esiFrame3SDD_B2BBanques2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblFrame3SDD_B2BBanquesCodeBic
        '
        lblFrame3SDD_B2BBanquesCodeBic.Location = New System.Drawing.Point(82, 59)
        lblFrame3SDD_B2BBanquesCodeBic.Name = "lblFrame3SDD_B2BBanquesCodeBic"
        ' The position and size here agree with the layout item that hosts this label (x=82 after
        ' the 64-pixel caption column, y=59 for the second row). The layout control arranges
        ' hosted controls itself.
        lblFrame3SDD_B2BBanquesCodeBic.Size = New System.Drawing.Size(904, 20)
        ' The StyleController makes the label take its appearance settings from the layout
        ' control.
        lblFrame3SDD_B2BBanquesCodeBic.StyleController = lcFrame3SDD_B2BBanques
        lblFrame3SDD_B2BBanquesCodeBic.TabIndex = 6
        '
        'lcFrame3SDD_B2BBanques
        '
        lcFrame3SDD_B2BBanques.AllowCustomizationMenu = False
        ' The labels must be children of the layout control before the layout items can host them
        ' through their Control property.
        lcFrame3SDD_B2BBanques.Controls.Add(lblFrame3SDD_B2BBanquesCodeBic)
        lcFrame3SDD_B2BBanques.Controls.Add(lblFrame3SDD_B2BBanquesCodePays)
        lcFrame3SDD_B2BBanques.Controls.Add(lblFrame3SDD_B2BBanquesNom)
        ' Dock Fill, here and on the panel, makes the layout control follow the size of the host
        ' container.
        lcFrame3SDD_B2BBanques.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3SDD_B2BBanques.Location = New System.Drawing.Point(0, 0)
        lcFrame3SDD_B2BBanques.Name = "lcFrame3SDD_B2BBanques"
        ' The root group holds the top filler, the detail group and the bottom filler, stacked
        ' vertically.
        lcFrame3SDD_B2BBanques.Root = lcgFrame3SDD_B2BBanques
        lcFrame3SDD_B2BBanques.Size = New System.Drawing.Size(1000, 121)
        lcFrame3SDD_B2BBanques.TabIndex = 2
        lcFrame3SDD_B2BBanques.Text = "LayoutControl1"
        '
        'lblFrame3SDD_B2BBanquesCodePays
        '
        lblFrame3SDD_B2BBanquesCodePays.Location = New System.Drawing.Point(82, 83)
        lblFrame3SDD_B2BBanquesCodePays.Name = "lblFrame3SDD_B2BBanquesCodePays"
        lblFrame3SDD_B2BBanquesCodePays.Size = New System.Drawing.Size(904, 20)
        lblFrame3SDD_B2BBanquesCodePays.StyleController = lcFrame3SDD_B2BBanques
        lblFrame3SDD_B2BBanquesCodePays.TabIndex = 5
        '
        'lblFrame3SDD_B2BBanquesNom
        '
        lblFrame3SDD_B2BBanquesNom.Location = New System.Drawing.Point(82, 35)
        lblFrame3SDD_B2BBanquesNom.Name = "lblFrame3SDD_B2BBanquesNom"
        lblFrame3SDD_B2BBanquesNom.Size = New System.Drawing.Size(904, 20)
        lblFrame3SDD_B2BBanquesNom.StyleController = lcFrame3SDD_B2BBanques
        lblFrame3SDD_B2BBanquesNom.TabIndex = 4
        '
        'lcgFrame3SDD_B2BBanques
        '
        lcgFrame3SDD_B2BBanques.CustomizationFormText = "lcgFrame3SDD_B2BBanques"
        ' The root group draws no border and no caption, and its spacing is zero, so only the
        ' inner detail group shows a frame.
        lcgFrame3SDD_B2BBanques.GroupBordersVisible = False
        ' The positions of these items (y=0, y=3 and y=109) set the vertical order, not their
        ' order in this array.
        lcgFrame3SDD_B2BBanques.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SDD_B2BBanques1, esiFrame3SDD_B2BBanques2, lcgFrame3SDD_B2BBanquesDetail})
        lcgFrame3SDD_B2BBanques.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SDD_B2BBanques.Name = "lcgFrame3SDD_B2BBanques"
        lcgFrame3SDD_B2BBanques.Size = New System.Drawing.Size(1000, 121)
        lcgFrame3SDD_B2BBanques.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SDD_B2BBanques.Text = "lcgFrame3SDD_B2BBanques"
        lcgFrame3SDD_B2BBanques.TextVisible = False
        '
        'esiFrame3SDD_B2BBanques1
        '
        esiFrame3SDD_B2BBanques1.CustomizationFormText = "esiFrame3SDD_B2BBanques1"
        esiFrame3SDD_B2BBanques1.Location = New System.Drawing.Point(0, 0)
        ' A MaxSize width of 0 leaves the width unlimited. With MinSize (3,3), the height is fixed
        ' at 3, which gives a constant top margin.
        esiFrame3SDD_B2BBanques1.MaxSize = New System.Drawing.Size(0, 3)
        esiFrame3SDD_B2BBanques1.MinSize = New System.Drawing.Size(3, 3)
        esiFrame3SDD_B2BBanques1.Name = "esiFrame3SDD_B2BBanques1"
        esiFrame3SDD_B2BBanques1.Size = New System.Drawing.Size(1000, 3)
        esiFrame3SDD_B2BBanques1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDD_B2BBanques1.Text = "esiFrame3SDD_B2BBanques1"
        esiFrame3SDD_B2BBanques1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SDD_B2BBanquesDetail
        '
        lcgFrame3SDD_B2BBanquesDetail.CustomizationFormText = "Détail de la banque sélectionnée"
        ' The three rows sit at y=0, 24 and 48 inside the group, giving 72 pixels of content
        ' within the group's 106-pixel height.
        lcgFrame3SDD_B2BBanquesDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SDD_B2BBanquesNom, lciFrame3SDD_B2BBanquesCodeBic, lciFrame3SDD_B2BBanquesCodePays})
        lcgFrame3SDD_B2BBanquesDetail.Location = New System.Drawing.Point(0, 3)
        lcgFrame3SDD_B2BBanquesDetail.Name = "lcgFrame3SDD_B2BBanquesDetail"
        ' The padding of 9 pixels left and right and 1 pixel top and bottom keeps the rows close
        ' to the group border.
        lcgFrame3SDD_B2BBanquesDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SDD_B2BBanquesDetail.Size = New System.Drawing.Size(1000, 106)
        lcgFrame3SDD_B2BBanquesDetail.Text = "Détail de la banque sélectionnée"
        '
        'lciFrame3SDD_B2BBanquesNom
        '
        lciFrame3SDD_B2BBanquesNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BBanquesNom.AppearanceItemCaption.Options.UseFont = True
        ' This binds the layout item to its label, so the layout control sizes and places the
        ' label inside this row.
        lciFrame3SDD_B2BBanquesNom.Control = lblFrame3SDD_B2BBanquesNom
        lciFrame3SDD_B2BBanquesNom.CustomizationFormText = "Nom :"
        lciFrame3SDD_B2BBanquesNom.Location = New System.Drawing.Point(0, 0)
        ' A MaxSize width of 0 means no width limit, and MinSize and MaxSize share a height of 24.
        ' The row therefore stretches horizontally but stays exactly 24 pixels tall.
        lciFrame3SDD_B2BBanquesNom.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BBanquesNom.MinSize = New System.Drawing.Size(11, 24)
        lciFrame3SDD_B2BBanquesNom.Name = "lciFrame3SDD_B2BBanquesNom"
        lciFrame3SDD_B2BBanquesNom.Size = New System.Drawing.Size(976, 24)
        lciFrame3SDD_B2BBanquesNom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BBanquesNom.Text = "Nom :"
        ' The caption area is 64x13 on all three items, so every value label starts in the same
        ' column.
        lciFrame3SDD_B2BBanquesNom.TextSize = New System.Drawing.Size(64, 13)
        '
        'lciFrame3SDD_B2BBanquesCodeBic
        '
        lciFrame3SDD_B2BBanquesCodeBic.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BBanquesCodeBic.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BBanquesCodeBic.Control = lblFrame3SDD_B2BBanquesCodeBic
        lciFrame3SDD_B2BBanquesCodeBic.CustomizationFormText = "Code BIC"
        lciFrame3SDD_B2BBanquesCodeBic.Location = New System.Drawing.Point(0, 24)
        lciFrame3SDD_B2BBanquesCodeBic.MaxSize = New System.Drawing.Size(0, 24)
        ' The BIC and country-code rows have a minimum width of 275, while the name row can shrink
        ' to 11. The narrowest layout is therefore set by these two rows.
        lciFrame3SDD_B2BBanquesCodeBic.MinSize = New System.Drawing.Size(275, 24)
        lciFrame3SDD_B2BBanquesCodeBic.Name = "lciFrame3SDD_B2BBanquesCodeBic"
        lciFrame3SDD_B2BBanquesCodeBic.Size = New System.Drawing.Size(976, 24)
        lciFrame3SDD_B2BBanquesCodeBic.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BBanquesCodeBic.Text = "Code BIC"
        lciFrame3SDD_B2BBanquesCodeBic.TextSize = New System.Drawing.Size(64, 13)
        '
        'lciFrame3SDD_B2BBanquesCodePays
        '
        lciFrame3SDD_B2BBanquesCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BBanquesCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BBanquesCodePays.Control = lblFrame3SDD_B2BBanquesCodePays
        lciFrame3SDD_B2BBanquesCodePays.CustomizationFormText = "Code pays :"
        ' The country-code row is the third 24-pixel row (0, 24, 48).
        lciFrame3SDD_B2BBanquesCodePays.Location = New System.Drawing.Point(0, 48)
        lciFrame3SDD_B2BBanquesCodePays.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BBanquesCodePays.MinSize = New System.Drawing.Size(275, 24)
        lciFrame3SDD_B2BBanquesCodePays.Name = "lciFrame3SDD_B2BBanquesCodePays"
        lciFrame3SDD_B2BBanquesCodePays.Size = New System.Drawing.Size(976, 24)
        lciFrame3SDD_B2BBanquesCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BBanquesCodePays.Text = "Code pays :"
        lciFrame3SDD_B2BBanquesCodePays.TextSize = New System.Drawing.Size(64, 13)
        '
        'pcFrame3SDD_B2BBanquesDetail
        '
        pcFrame3SDD_B2BBanquesDetail.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The containment chain is host container, then this panel, then the layout control, then
        ' the three labels.
        pcFrame3SDD_B2BBanquesDetail.Controls.Add(lcFrame3SDD_B2BBanques)
        pcFrame3SDD_B2BBanquesDetail.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3SDD_B2BBanquesDetail.Location = New System.Drawing.Point(0, 0)
        pcFrame3SDD_B2BBanquesDetail.Name = "pcFrame3SDD_B2BBanquesDetail"
        pcFrame3SDD_B2BBanquesDetail.Size = New System.Drawing.Size(1000, 121)
        pcFrame3SDD_B2BBanquesDetail.TabIndex = 7
        '
        'Frame3_B2B3
        '
        gfrmMainForm.kpFrame3_B2B3.Controls.Add(pcFrame3SDD_B2BBanquesDetail)
#End Region

#Region "Rendu visible contrôles"
        ' EndInit runs in the same order as BeginInit, after all cross-references are set, so each
        ' component finishes initialization with its final values.
        CType(esiFrame3SDD_B2BBanques2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcFrame3SDD_B2BBanques, System.ComponentModel.ISupportInitialize).EndInit()
        ' The layout control resumes without an immediate layout pass. The ResumeLayout(True)
        ' calls below on the panel and the host trigger the layout.
        lcFrame3SDD_B2BBanques.ResumeLayout(False)
        CType(lcgFrame3SDD_B2BBanques, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDD_B2BBanques1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDD_B2BBanquesDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BBanquesNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BBanquesCodeBic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BBanquesCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3SDD_B2BBanquesDetail, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3SDD_B2BBanquesDetail.ResumeLayout(True)
        ' Resuming the host last lays out the whole chain once, with every nested control already
        ' configured.
        gfrmMainForm.kpFrame3_B2B3.ResumeLayout(True)
#End Region

    End Sub

#End Region

#End Region

End Module
