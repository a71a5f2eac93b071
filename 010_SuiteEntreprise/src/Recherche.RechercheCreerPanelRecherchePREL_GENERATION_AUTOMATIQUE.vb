' Builds a search-criteria strip with two drop-down lists, one for the month and one for the
' group, and attaches it to the kpSelection_44 container on the main form. A DevExpress layout
' control positions the lists with their captions, a bold heading and empty spacer items, and a
' borderless panel wraps that layout control. All controls are stored in module-level fields, so
' other code in the Recherche module can read the selected month and group after this method runs.
' Initialization is suspended on every component before it is configured and resumed in the same
' order at the end, so that layout is computed once the whole tree is built.
Imports ADODB
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraLayout
Imports DevExpress.Utils
Imports System.Data.SqlClient
Imports ComponentFactory.Krypton
Imports DevExpress.XtraEditors

Partial Module Recherche
    ''' <summary>
    ''' These fields are Nothing until RechercheCreerPanelRecherchePREL_GENERATION_AUTOMATIQUE runs,
    ''' and each call replaces them with fresh instances.
    ''' </summary>
    Friend WithEvents lcselectionPrelGenerationAuto As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents cboselectionPrelGenerationAutoGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cboselectionPrelGenerationAutoMois As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lcgselectionPrelGenerationAuto As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionPrelGenerationAutoPrelevementsAGenerer As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionPrelGenerationAuto2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionPrelGenerationAuto1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionPrelGenerationAutoSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionPrelGenerationAutoPourLeGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcselectionPrelGenerationAuto As DevExpress.XtraEditors.PanelControl

    ''' <summary>
    ''' Creates every component first, then configures each one, then links layout items to their
    ''' controls, and finally attaches the wrapping panel to kpSelection_44 before resuming layout.
    ''' Each call adds another panel to kpSelection_44.
    ''' </summary>
    Private Sub RechercheCreerPanelRecherchePREL_GENERATION_AUTOMATIQUE()
        lcselectionPrelGenerationAuto = New DevExpress.XtraLayout.LayoutControl
        cboselectionPrelGenerationAutoGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        cboselectionPrelGenerationAutoMois = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        lcgselectionPrelGenerationAuto = New DevExpress.XtraLayout.LayoutControlGroup
        lciselectionPrelGenerationAutoPrelevementsAGenerer = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionPrelGenerationAuto2 = New DevExpress.XtraLayout.EmptySpaceItem
        esiselectionPrelGenerationAuto1 = New DevExpress.XtraLayout.EmptySpaceItem
        esiselectionPrelGenerationAutoSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionPrelGenerationAutoPourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem
        pcselectionPrelGenerationAuto = New DevExpress.XtraEditors.PanelControl
        ' BeginInit and SuspendLayout are paired with the EndInit and ResumeLayout calls at the
        ' end. Without them, the layout control would recalculate after every property set, while
        ' items still have partial sizes and no Control assigned.
        CType(lcselectionPrelGenerationAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionPrelGenerationAuto.SuspendLayout()
        CType(lcgselectionPrelGenerationAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPrelGenerationAutoPrelevementsAGenerer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionPrelGenerationAuto2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionPrelGenerationAuto1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionPrelGenerationAutoSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPrelGenerationAutoPourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionPrelGenerationAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionPrelGenerationAuto.SuspendLayout()
        ' The host is suspended too, so adding the panel does not trigger a layout pass before the
        ' child components are finished.
        General.gfrmMainForm.kpSelection_44.SuspendLayout()
        '
        ' lcselectionPrelGenerationAuto
        '
        lcselectionPrelGenerationAuto.AllowCustomizationMenu = False
        lcselectionPrelGenerationAuto.Controls.Add(cboselectionPrelGenerationAutoGroupe)
        lcselectionPrelGenerationAuto.Controls.Add(cboselectionPrelGenerationAutoMois)
        ' Dock Fill makes the design size of 1102x77 only an initial value, because the panel's
        ' client area decides the real size.
        lcselectionPrelGenerationAuto.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionPrelGenerationAuto.Location = New System.Drawing.Point(0, 0)
        lcselectionPrelGenerationAuto.Name = "lcselectionPrelGenerationAuto"
        lcselectionPrelGenerationAuto.Root = lcgselectionPrelGenerationAuto
        lcselectionPrelGenerationAuto.Size = New System.Drawing.Size(1102, 77)
        lcselectionPrelGenerationAuto.TabIndex = 3
        lcselectionPrelGenerationAuto.Text = "lcselectionVirementGroupeDeBenef"
        '
        'cboselectionPrelGenerationAutoGroupe
        '
        cboselectionPrelGenerationAutoGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' DropDownList restricts input to existing entries. This method adds no items, so the list
        ' is empty until other code fills it.
        cboselectionPrelGenerationAutoGroupe.DropDownWidth = 154
        cboselectionPrelGenerationAutoGroupe.FormattingEnabled = False
        ' This location matches what the layout item computes. X is 370 item left + 5 padding + 77
        ' caption width + 5 caption-to-control distance = 457, and Y is 30 item top + 5 padding =
        ' 35. The layout control overrides it anyway once layout resumes.
        cboselectionPrelGenerationAutoGroupe.Location = New System.Drawing.Point(457, 35)
        cboselectionPrelGenerationAutoGroupe.MinimumSize = New System.Drawing.Size(150, 0)
        cboselectionPrelGenerationAutoGroupe.Name = "cboselectionPrelGenerationAutoGroupe"
        cboselectionPrelGenerationAutoGroupe.Size = New System.Drawing.Size(150, 21)
        cboselectionPrelGenerationAutoGroupe.TabIndex = 5
        '
        'cboselectionPrelGenerationAutoMois
        '
        cboselectionPrelGenerationAutoMois.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionPrelGenerationAutoMois.DropDownWidth = 292
        cboselectionPrelGenerationAutoMois.FormattingEnabled = False
        cboselectionPrelGenerationAutoMois.Location = New System.Drawing.Point(231, 35)
        cboselectionPrelGenerationAutoMois.MinimumSize = New System.Drawing.Size(130, 0)
        cboselectionPrelGenerationAutoMois.Name = "cboselectionPrelGenerationAutoMois"
        cboselectionPrelGenerationAutoMois.Size = New System.Drawing.Size(134, 21)
        cboselectionPrelGenerationAutoMois.TabIndex = 4
        '
        'lcgselectionPrelGenerationAuto
        '
        lcgselectionPrelGenerationAuto.CustomizationFormText = "Root"
        lcgselectionPrelGenerationAuto.GroupBordersVisible = False
        ' The five items form a grid. Row y=0 holds the heading (0 to 612). Row y=30 holds the
        ' month item (0 to 370) and the group item (370 to 612). The 490-wide spacer at x=612
        ' spans both rows, and the bottom spacer at y=62 spans the full 1102 width with a height
        ' of 15, giving 62 + 15 = 77 in total.
        lcgselectionPrelGenerationAuto.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionPrelGenerationAutoPrelevementsAGenerer, esiselectionPrelGenerationAuto2, esiselectionPrelGenerationAuto1, esiselectionPrelGenerationAutoSelectionnezVosCriteres, lciselectionPrelGenerationAutoPourLeGroupe})
        lcgselectionPrelGenerationAuto.Location = New System.Drawing.Point(0, 0)
        lcgselectionPrelGenerationAuto.Name = "Root"
        lcgselectionPrelGenerationAuto.Size = New System.Drawing.Size(1102, 77)
        ' Zero spacing lets item edges touch, so the widths above add up exactly to 1102 with no
        ' gaps between cells.
        lcgselectionPrelGenerationAuto.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionPrelGenerationAuto.Text = "Root"
        lcgselectionPrelGenerationAuto.TextVisible = False
        '
        'lciselectionPrelGenerationAutoPrelevementsAGenerer
        '
        lciselectionPrelGenerationAutoPrelevementsAGenerer.Control = cboselectionPrelGenerationAutoMois
        lciselectionPrelGenerationAutoPrelevementsAGenerer.CustomizationFormText = "Pour la date d'exécution :"
        lciselectionPrelGenerationAutoPrelevementsAGenerer.Location = New System.Drawing.Point(0, 30)
        lciselectionPrelGenerationAutoPrelevementsAGenerer.MaxSize = New System.Drawing.Size(0, 32)
        lciselectionPrelGenerationAutoPrelevementsAGenerer.MinSize = New System.Drawing.Size(370, 32)
        ' Layout lookups by name, such as saved layouts or customization, use this string, not the
        ' field name.
        lciselectionPrelGenerationAutoPrelevementsAGenerer.Name = "lcisearchVirementEnAttentePourLaDateDExecution"
        lciselectionPrelGenerationAutoPrelevementsAGenerer.Padding = New DevExpress.XtraLayout.Utils.Padding(30, 5, 5, 5)
        lciselectionPrelGenerationAutoPrelevementsAGenerer.Size = New System.Drawing.Size(370, 32)
        lciselectionPrelGenerationAutoPrelevementsAGenerer.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPrelGenerationAutoPrelevementsAGenerer.Text = "Prélèvements à générer pour le mois de :"
        lciselectionPrelGenerationAutoPrelevementsAGenerer.TextSize = New System.Drawing.Size(197, 13)
        '
        'esiselectionPrelGenerationAuto2
        '
        esiselectionPrelGenerationAuto2.CustomizationFormText = "esisearchVirementEnAttente2"
        esiselectionPrelGenerationAuto2.Location = New System.Drawing.Point(0, 62)
        ' A minimum height of 1 lets this bottom spacer shrink almost to nothing when the panel is
        ' shorter than 77. It then absorbs vertical slack instead of the combo rows.
        esiselectionPrelGenerationAuto2.MinSize = New System.Drawing.Size(110, 1)
        esiselectionPrelGenerationAuto2.Name = "esisearchVirementEnAttente2"
        esiselectionPrelGenerationAuto2.Size = New System.Drawing.Size(1102, 15)
        esiselectionPrelGenerationAuto2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionPrelGenerationAuto2.Text = "esisearchVirementEnAttente2"
        esiselectionPrelGenerationAuto2.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionPrelGenerationAuto1
        '
        esiselectionPrelGenerationAuto1.CustomizationFormText = "esisearchVirementEnAttente1"
        esiselectionPrelGenerationAuto1.Location = New System.Drawing.Point(612, 0)
        ' This right-hand spacer takes the remaining width (1102 - 612 = 490) and absorbs
        ' horizontal growth when the panel widens. Its minimum width of 1 lets it shrink almost
        ' fully.
        esiselectionPrelGenerationAuto1.MinSize = New System.Drawing.Size(1, 30)
        esiselectionPrelGenerationAuto1.Name = "esisearchVirementEnAttente1"
        esiselectionPrelGenerationAuto1.Size = New System.Drawing.Size(490, 62)
        esiselectionPrelGenerationAuto1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionPrelGenerationAuto1.Text = "esisearchVirementEnAttente1"
        esiselectionPrelGenerationAuto1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionPrelGenerationAutoSelectionnezVosCriteres
        '
        esiselectionPrelGenerationAutoSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        esiselectionPrelGenerationAutoSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esiselectionPrelGenerationAutoSelectionnezVosCriteres.CustomizationFormText = "Sélectionnez vos critères de recherche"
        esiselectionPrelGenerationAutoSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        ' The height is fixed at 30 through MaxSize and MinSize, which places the combo row at
        ' exactly y=30. A MaxSize width of 0 leaves the width unbounded.
        esiselectionPrelGenerationAutoSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 30)
        esiselectionPrelGenerationAutoSelectionnezVosCriteres.MinSize = New System.Drawing.Size(233, 30)
        esiselectionPrelGenerationAutoSelectionnezVosCriteres.Name = "esisearchVirementEnAttenteSelectionnezVosCriteres"
        esiselectionPrelGenerationAutoSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        esiselectionPrelGenerationAutoSelectionnezVosCriteres.Size = New System.Drawing.Size(612, 30)
        esiselectionPrelGenerationAutoSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionPrelGenerationAutoSelectionnezVosCriteres.Text = "Sélectionnez vos critères de visualisation"
        ' A caption width of 197 with a height of 0 reserves the horizontal space for the title
        ' without adding to the row height.
        esiselectionPrelGenerationAutoSelectionnezVosCriteres.TextSize = New System.Drawing.Size(197, 0)
        esiselectionPrelGenerationAutoSelectionnezVosCriteres.TextVisible = True
        '
        'lciselectionPrelGenerationAutoPourLeGroupe
        '
        lciselectionPrelGenerationAutoPourLeGroupe.Control = cboselectionPrelGenerationAutoGroupe
        lciselectionPrelGenerationAutoPourLeGroupe.CustomizationFormText = "Pour le groupe :"
        lciselectionPrelGenerationAutoPourLeGroupe.Location = New System.Drawing.Point(370, 30)
        lciselectionPrelGenerationAutoPourLeGroupe.Name = "lciselectionPrelGenerationAutoPourLeGroupe"
        lciselectionPrelGenerationAutoPourLeGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        lciselectionPrelGenerationAutoPourLeGroupe.Size = New System.Drawing.Size(242, 32)
        lciselectionPrelGenerationAutoPourLeGroupe.Text = "Pour le groupe :"
        ' AutoSize makes this caption take the width of its own text (77) rather than an alignment
        ' shared with the month caption (197). This keeps the group combo close to its label.
        lciselectionPrelGenerationAutoPourLeGroupe.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciselectionPrelGenerationAutoPourLeGroupe.TextSize = New System.Drawing.Size(77, 13)
        lciselectionPrelGenerationAutoPourLeGroupe.TextToControlDistance = 5
        '
        'pcselectionPrelGenerationAuto
        '
        pcselectionPrelGenerationAuto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The panel owns the layout control, and only the panel is added to kpSelection_44.
        ' Removing the panel from the host therefore removes the whole strip.
        pcselectionPrelGenerationAuto.Controls.Add(lcselectionPrelGenerationAuto)
        pcselectionPrelGenerationAuto.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionPrelGenerationAuto.Location = New System.Drawing.Point(0, 0)
        pcselectionPrelGenerationAuto.Name = "pcselectionPrelGenerationAuto"
        pcselectionPrelGenerationAuto.Size = New System.Drawing.Size(1102, 77)
        pcselectionPrelGenerationAuto.TabIndex = 6
        ' The panel is added before any ResumeLayout call, so the first real layout pass sees the
        ' complete tree inside the host.
        General.gfrmMainForm.kpSelection_44.Controls.Add(pcselectionPrelGenerationAuto)
        CType(lcselectionPrelGenerationAuto, System.ComponentModel.ISupportInitialize).EndInit()
        ' False skips an immediate layout here. The final ResumeLayout(True) calls on the panel
        ' and host below perform a single layout pass covering all nested components.
        lcselectionPrelGenerationAuto.ResumeLayout(False)
        CType(lcgselectionPrelGenerationAuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPrelGenerationAutoPrelevementsAGenerer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionPrelGenerationAuto2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionPrelGenerationAuto1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionPrelGenerationAutoSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPrelGenerationAutoPourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionPrelGenerationAuto, System.ComponentModel.ISupportInitialize).EndInit()
        pcselectionPrelGenerationAuto.ResumeLayout(True)
        General.gfrmMainForm.kpSelection_44.ResumeLayout(True)
    End Sub

End Module
