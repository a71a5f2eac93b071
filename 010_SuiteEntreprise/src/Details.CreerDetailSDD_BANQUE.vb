' Builds, at runtime, a panel that shows a bank's name, BIC code and country code in three
' DevExpress label controls, and mounts it in the main form's kpFrame3_SDD3 container.
' CreerDetailSDD_BANQUE creates every control and layout item into the module-level fields
' declared below and puts them all into initialization mode. It then sets their properties and
' nests them: labels in a layout control, the layout control in a borderless panel, and the panel
' in the host. Last, it ends initialization and resumes layout. The fields keep the created
' instances so other code can reach the labels after the call.
Imports ADODB
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Windows.Forms

Partial Module Details

    ''' <summary>
    ''' Must run after General.gfrmMainForm exists, because it suspends, fills and resumes
    ''' kpFrame3_SDD3 on that form. No Text is assigned to the three labels here, so they display
    ''' nothing until other code sets them.
    ''' </summary>
    Public Sub CreerDetailSDD_BANQUE()
        esiFrame3SDDBanques2 = New DevExpress.XtraLayout.EmptySpaceItem
        lblFrame3SDDBanquesCodeBic = New DevExpress.XtraEditors.LabelControl
        lcFrame3SDDBanques = New DevExpress.XtraLayout.LayoutControl
        lblFrame3SDDBanquesCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDDBanquesNom = New DevExpress.XtraEditors.LabelControl
        lcgFrame3SDDBanques = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3SDDBanques1 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3SDDBanquesDetail = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SDDBanquesNom = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDDBanquesCodeBic = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDDBanquesCodePays = New DevExpress.XtraLayout.LayoutControlItem
        pcFrame3SDDBanquesDetail = New DevExpress.XtraEditors.PanelControl
        ' Every control and layout item enters initialization mode before any property is set, so
        ' cross-references such as a label's StyleController or the layout control's Root can be
        ' assigned in any order. Each BeginInit is matched by an EndInit at the end of the
        ' routine.
        CType(esiFrame3SDDBanques2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3SDDBanques, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3SDDBanques.SuspendLayout()
        CType(lcgFrame3SDDBanques, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDDBanques1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDDBanquesDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDBanquesNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDBanquesCodeBic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDBanquesCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3SDDBanquesDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3SDDBanquesDetail.SuspendLayout()
        ' The host is suspended too, so adding the panel later does not trigger a layout pass
        ' before the new controls are fully configured.
        General.gfrmMainForm.kpFrame3_SDD3.SuspendLayout()
        '
        'esiFrame3SDDBanques2
        '
        esiFrame3SDDBanques2.CustomizationFormText = "EmptySpaceItem2"
        ' The root group stacks three items vertically: a 3-pixel strip at y 0, the detail group
        ' from y 3 with height 106, and this spacer from y 109 with height 12. That gives 3 + 106
        ' + 12 = 121, the root's height.
        esiFrame3SDDBanques2.Location = New System.Drawing.Point(0, 109)
        esiFrame3SDDBanques2.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SDDBanques2.Name = "esiFrame3SDDBanques2"
        esiFrame3SDDBanques2.Size = New System.Drawing.Size(1000, 12)
        ' Custom constraints make the layout honour MinSize. With a 1 by 1 minimum and no maximum,
        ' this spacer can grow to take up any height left over when the host is taller than 121.
        esiFrame3SDDBanques2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDDBanques2.Text = "esiFrame3SDDBanques2"
        esiFrame3SDDBanques2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblFrame3SDDBanquesCodeBic
        '
        lblFrame3SDDBanquesCodeBic.Location = New System.Drawing.Point(82, 59)
        lblFrame3SDDBanquesCodeBic.Name = "lblFrame3SDDBanquesCodeBic"
        lblFrame3SDDBanquesCodeBic.Size = New System.Drawing.Size(904, 20)
        ' Taking style from the layout control keeps the label appearance consistent with the rest
        ' of that control's items.
        lblFrame3SDDBanquesCodeBic.StyleController = lcFrame3SDDBanques
        lblFrame3SDDBanquesCodeBic.TabIndex = 6
        '
        'lcFrame3SDDBanques
        '
        lcFrame3SDDBanques.AllowCustomizationMenu = False
        ' The labels must belong to the layout control's Controls collection before the layout
        ' items below can position them through their Control property.
        lcFrame3SDDBanques.Controls.Add(lblFrame3SDDBanquesCodeBic)
        lcFrame3SDDBanques.Controls.Add(lblFrame3SDDBanquesCodePays)
        lcFrame3SDDBanques.Controls.Add(lblFrame3SDDBanquesNom)
        ' Docked to fill, so the 1000 by 121 size here is only a starting value. The real size
        ' follows the panel, which itself fills the host.
        lcFrame3SDDBanques.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3SDDBanques.Location = New System.Drawing.Point(0, 0)
        lcFrame3SDDBanques.Name = "lcFrame3SDDBanques"
        lcFrame3SDDBanques.Root = lcgFrame3SDDBanques
        lcFrame3SDDBanques.Size = New System.Drawing.Size(1000, 121)
        lcFrame3SDDBanques.TabIndex = 2
        lcFrame3SDDBanques.Text = "LayoutControl1"
        '
        'lblFrame3SDDBanquesCodePays
        '
        lblFrame3SDDBanquesCodePays.Location = New System.Drawing.Point(82, 83)
        lblFrame3SDDBanquesCodePays.Name = "lblFrame3SDDBanquesCodePays"
        lblFrame3SDDBanquesCodePays.Size = New System.Drawing.Size(904, 20)
        lblFrame3SDDBanquesCodePays.StyleController = lcFrame3SDDBanques
        lblFrame3SDDBanquesCodePays.TabIndex = 5
        '
        'lblFrame3SDDBanquesNom
        '
        lblFrame3SDDBanquesNom.Location = New System.Drawing.Point(82, 35)
        lblFrame3SDDBanquesNom.Name = "lblFrame3SDDBanquesNom"
        lblFrame3SDDBanquesNom.Size = New System.Drawing.Size(904, 20)
        lblFrame3SDDBanquesNom.StyleController = lcFrame3SDDBanques
        lblFrame3SDDBanquesNom.TabIndex = 4
        '
        'lcgFrame3SDDBanques
        '
        lcgFrame3SDDBanques.CustomizationFormText = "lcgFrame3SDDBanques"
        ' The root group draws no border and no caption, so the only visible frame is the detail
        ' group's titled box.
        lcgFrame3SDDBanques.GroupBordersVisible = False
        lcgFrame3SDDBanques.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SDDBanques1, esiFrame3SDDBanques2, lcgFrame3SDDBanquesDetail})
        lcgFrame3SDDBanques.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SDDBanques.Name = "lcgFrame3SDDBanques"
        lcgFrame3SDDBanques.Size = New System.Drawing.Size(1000, 121)
        lcgFrame3SDDBanques.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SDDBanques.Text = "lcgFrame3SDDBanques"
        lcgFrame3SDDBanques.TextVisible = False
        '
        'esiFrame3SDDBanques1
        '
        esiFrame3SDDBanques1.CustomizationFormText = "esiFrame3SDDBanques1"
        esiFrame3SDDBanques1.Location = New System.Drawing.Point(0, 0)
        ' In DevExpress size constraints a zero dimension means no limit. This strip therefore has
        ' free width but a height held between 3 and 3 pixels, giving a fixed 3-pixel gap above
        ' the detail group.
        esiFrame3SDDBanques1.MaxSize = New System.Drawing.Size(0, 3)
        esiFrame3SDDBanques1.MinSize = New System.Drawing.Size(3, 3)
        esiFrame3SDDBanques1.Name = "esiFrame3SDDBanques1"
        esiFrame3SDDBanques1.Size = New System.Drawing.Size(1000, 3)
        esiFrame3SDDBanques1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDDBanques1.Text = "esiFrame3SDDBanques1"
        esiFrame3SDDBanques1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SDDBanquesDetail
        '
        lcgFrame3SDDBanquesDetail.CustomizationFormText = "Détail de la banque sélectionnée"
        ' Inside the group the three rows sit at y 0, 24 and 48, each 24 pixels high, so they
        ' stack without overlap in the order name, BIC, country.
        lcgFrame3SDDBanquesDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SDDBanquesNom, lciFrame3SDDBanquesCodeBic, lciFrame3SDDBanquesCodePays})
        lcgFrame3SDDBanquesDetail.Location = New System.Drawing.Point(0, 3)
        lcgFrame3SDDBanquesDetail.Name = "lcgFrame3SDDBanquesDetail"
        ' Padding is given as left, right, top, bottom: 9 pixels on each side horizontally and 1
        ' pixel above and below the rows.
        lcgFrame3SDDBanquesDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SDDBanquesDetail.Size = New System.Drawing.Size(1000, 106)
        lcgFrame3SDDBanquesDetail.Text = "Détail de la banque sélectionnée"
        '
        'lciFrame3SDDBanquesNom
        '
        lciFrame3SDDBanquesNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont must be True, or the bold Tahoma caption font assigned on the previous line is
        ' ignored and the default appearance is used.
        lciFrame3SDDBanquesNom.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDBanquesNom.Control = lblFrame3SDDBanquesNom
        lciFrame3SDDBanquesNom.CustomizationFormText = "Nom :"
        lciFrame3SDDBanquesNom.Location = New System.Drawing.Point(0, 0)
        ' Zero width means unlimited, so the row stretches horizontally with the group while its
        ' height stays fixed at 24.
        lciFrame3SDDBanquesNom.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDBanquesNom.MinSize = New System.Drawing.Size(11, 24)
        lciFrame3SDDBanquesNom.Name = "lciFrame3SDDBanquesNom"
        lciFrame3SDDBanquesNom.Size = New System.Drawing.Size(976, 24)
        lciFrame3SDDBanquesNom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDBanquesNom.Text = "Nom :"
        ' All three items use the same 64 by 13 caption area. This keeps the caption column the
        ' same width for every row and lines the label values up in one column starting at x 82.
        lciFrame3SDDBanquesNom.TextSize = New System.Drawing.Size(64, 13)
        '
        'lciFrame3SDDBanquesCodeBic
        '
        lciFrame3SDDBanquesCodeBic.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDBanquesCodeBic.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDBanquesCodeBic.Control = lblFrame3SDDBanquesCodeBic
        lciFrame3SDDBanquesCodeBic.CustomizationFormText = "Code BIC"
        lciFrame3SDDBanquesCodeBic.Location = New System.Drawing.Point(0, 24)
        lciFrame3SDDBanquesCodeBic.MaxSize = New System.Drawing.Size(0, 24)
        ' The BIC and country rows require a 275-pixel minimum width, while the name row only
        ' requires 11, so shrinking the host constrains these two rows first.
        lciFrame3SDDBanquesCodeBic.MinSize = New System.Drawing.Size(275, 24)
        lciFrame3SDDBanquesCodeBic.Name = "lciFrame3SDDBanquesCodeBic"
        lciFrame3SDDBanquesCodeBic.Size = New System.Drawing.Size(976, 24)
        lciFrame3SDDBanquesCodeBic.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDBanquesCodeBic.Text = "Code BIC"
        lciFrame3SDDBanquesCodeBic.TextSize = New System.Drawing.Size(64, 13)
        '
        'lciFrame3SDDBanquesCodePays
        '
        lciFrame3SDDBanquesCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDBanquesCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDBanquesCodePays.Control = lblFrame3SDDBanquesCodePays
        lciFrame3SDDBanquesCodePays.CustomizationFormText = "Code pays :"
        lciFrame3SDDBanquesCodePays.Location = New System.Drawing.Point(0, 48)
        lciFrame3SDDBanquesCodePays.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDBanquesCodePays.MinSize = New System.Drawing.Size(275, 24)
        lciFrame3SDDBanquesCodePays.Name = "lciFrame3SDDBanquesCodePays"
        lciFrame3SDDBanquesCodePays.Size = New System.Drawing.Size(976, 24)
        lciFrame3SDDBanquesCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDBanquesCodePays.Text = "Code pays :"
        lciFrame3SDDBanquesCodePays.TextSize = New System.Drawing.Size(64, 13)
        '
        'pcFrame3SDDBanquesDetail
        '
        pcFrame3SDDBanquesDetail.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The panel is borderless and fill-docked, acting as a plain container that carries the
        ' layout control into the host.
        pcFrame3SDDBanquesDetail.Controls.Add(lcFrame3SDDBanques)
        pcFrame3SDDBanquesDetail.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3SDDBanquesDetail.Location = New System.Drawing.Point(0, 0)
        pcFrame3SDDBanquesDetail.Name = "pcFrame3SDDBanquesDetail"
        pcFrame3SDDBanquesDetail.Size = New System.Drawing.Size(1000, 121)
        pcFrame3SDDBanquesDetail.TabIndex = 7
        '
        'kpFrame3_SDD3
        '
        General.gfrmMainForm.kpFrame3_SDD3.Controls.Add(pcFrame3SDDBanquesDetail)

        ' The EndInit calls mirror the BeginInit calls. The layout control's EndInit comes before
        ' its ResumeLayout, so the item tree is complete when layout resumes.
        CType(esiFrame3SDDBanques2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcFrame3SDDBanques, System.ComponentModel.ISupportInitialize).EndInit()
        ' False defers the layout pass. The later ResumeLayout(True) calls on the panel and the
        ' host perform it once everything is attached.
        lcFrame3SDDBanques.ResumeLayout(False)
        CType(lcgFrame3SDDBanques, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDDBanques1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDDBanquesDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDBanquesNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDBanquesCodeBic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDBanquesCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3SDDBanquesDetail, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3SDDBanquesDetail.ResumeLayout(True)
        ' Resuming the host last with True lays out the new panel inside kpFrame3_SDD3, now that
        ' all nested controls are initialised.
        General.gfrmMainForm.kpFrame3_SDD3.ResumeLayout(True)

    End Sub

    ''' <summary>
    ''' The fields are module-level, so each call to CreerDetailSDD_BANQUE overwrites them with new
    ''' instances, and they always refer to the latest panel built. WithEvents lets handlers
    ''' elsewhere attach to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents esiFrame3SDDBanques2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lblFrame3SDDBanquesCodeBic As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3SDDBanques As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3SDDBanquesCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDBanquesNom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3SDDBanques As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3SDDBanques1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3SDDBanquesDetail As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SDDBanquesNom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDBanquesCodeBic As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDBanquesCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcFrame3SDDBanquesDetail As DevExpress.XtraEditors.PanelControl
End Module
