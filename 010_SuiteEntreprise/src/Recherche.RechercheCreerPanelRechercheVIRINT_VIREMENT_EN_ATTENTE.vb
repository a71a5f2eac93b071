' Builds the search-criteria strip for pending internal transfers at runtime and docks it inside
' the main form's kpSearch_81 container. A single method creates a layout control holding one
' drop-down combo box and three empty-space items: one is a bold heading and two are padding. It
' wraps that layout control in a borderless panel that fills the container. The controls live in
' module-level WithEvents fields rather than locals, so they stay reachable after the method
' returns and can be wired with Handles clauses. All property setting is bracketed by
' BeginInit/SuspendLayout and EndInit/ResumeLayout, so layout is computed once at the end.
#Region "Imports"

Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraLayout
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraPivotGrid
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ComponentFactory.Krypton.Ribbon

#End Region

Partial Module Recherche

#Region "VIREMENTS INTERNES EN ATTENTE"

    ''' <summary>
    ''' Each call creates a fresh set of controls and adds another panel to kpSearch_81 without
    ''' removing any earlier one. The fields then refer only to the newest set.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheVIRINT_VIREMENT_EN_ATTENTE()
        lcsearchVirIntEnAttente = New DevExpress.XtraLayout.LayoutControl
        cbosearchVirIntEnAttentePourLaDate = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        lcgsearchVirIntEnAttente = New DevExpress.XtraLayout.LayoutControlGroup
        lcisearchVirIntEnAttentePourLaDate = New DevExpress.XtraLayout.LayoutControlItem
        esisearchVirIntEnAttente1 = New DevExpress.XtraLayout.EmptySpaceItem
        esisearchVirIntEnAttente2 = New DevExpress.XtraLayout.EmptySpaceItem
        esisearchVirIntEnAttenteSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem
        pcsearchVirIntEnAttente = New DevExpress.XtraEditors.PanelControl
        ' Every BeginInit here is matched by an EndInit further down. If a pair were left
        ' unbalanced, that component would stay in initialization mode and not lay itself out.
        CType(lcsearchVirIntEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        lcsearchVirIntEnAttente.SuspendLayout()
        CType(lcgsearchVirIntEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchVirIntEnAttentePourLaDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchVirIntEnAttente1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchVirIntEnAttente2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchVirIntEnAttenteSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcsearchVirIntEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        pcsearchVirIntEnAttente.SuspendLayout()
        ' The target container is suspended as well, so adding the panel below does not trigger a
        ' layout pass until the final ResumeLayout(True).
        gfrmMainForm.kpSearch_81.SuspendLayout()
        '
        'lcsearchVirIntEnAttente
        '
        lcsearchVirIntEnAttente.AllowCustomizationMenu = False
        ' The combo box must be a child of the layout control before the layout item takes it as
        ' its Control. From then on, the item, not the Location and Size set on the combo, decides
        ' its final bounds.
        lcsearchVirIntEnAttente.Controls.Add(cbosearchVirIntEnAttentePourLaDate)
        lcsearchVirIntEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        lcsearchVirIntEnAttente.Location = New System.Drawing.Point(0, 0)
        lcsearchVirIntEnAttente.Name = "lcsearchVirIntEnAttente"
        ' The root group is the top of the item tree. Every item placed into that group is
        ' arranged inside this control.
        lcsearchVirIntEnAttente.Root = lcgsearchVirIntEnAttente
        ' The 1048x69 design size matches the root group and the panel. With Dock set to Fill, the
        ' real size comes from kpSearch_81 at run time.
        lcsearchVirIntEnAttente.Size = New System.Drawing.Size(1048, 69)
        lcsearchVirIntEnAttente.TabIndex = 3
        lcsearchVirIntEnAttente.Text = "lcselectionVirementGroupeDeBenef"
        '
        'cbosearchVirIntEnAttentePourLaDate
        '
        cbosearchVirIntEnAttentePourLaDate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' The list opens 292 pixels wide, wider than the 182-pixel box, so long entries are not
        ' cut off. DropDownList style means the user can only pick an existing entry. This method
        ' adds no items, so the list starts empty.
        cbosearchVirIntEnAttentePourLaDate.DropDownWidth = 292
        cbosearchVirIntEnAttentePourLaDate.FormattingEnabled = False
        cbosearchVirIntEnAttentePourLaDate.Location = New System.Drawing.Point(157, 35)
        cbosearchVirIntEnAttentePourLaDate.Name = "cbosearchVirIntEnAttentePourLaDate"
        cbosearchVirIntEnAttentePourLaDate.Size = New System.Drawing.Size(182, 21)
        cbosearchVirIntEnAttentePourLaDate.TabIndex = 4
        '
        'lcgsearchVirIntEnAttente
        '
        lcgsearchVirIntEnAttente.CustomizationFormText = "Root"
        lcgsearchVirIntEnAttente.GroupBordersVisible = False
        ' The four items tile the root exactly. The heading sits at (0,0) with size 344x30. The
        ' date item sits below it at (0,30) with size 344x32, ending at y=62. The bottom strip at
        ' (0,62) is 7 high, which reaches the group height of 69. The right filler at x=344 is 704
        ' wide, which reaches the full width of 1048.
        lcgsearchVirIntEnAttente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lcisearchVirIntEnAttentePourLaDate, esisearchVirIntEnAttente1, esisearchVirIntEnAttente2, esisearchVirIntEnAttenteSelectionnezVosCriteres})
        lcgsearchVirIntEnAttente.Location = New System.Drawing.Point(0, 0)
        lcgsearchVirIntEnAttente.Name = "lcgsearchVirIntEnAttente"
        lcgsearchVirIntEnAttente.Size = New System.Drawing.Size(1048, 69)
        lcgsearchVirIntEnAttente.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgsearchVirIntEnAttente.Text = "lcgsearchVirIntEnAttente"
        lcgsearchVirIntEnAttente.TextVisible = False
        '
        'lcisearchVirIntEnAttentePourLaDate
        '
        lcisearchVirIntEnAttentePourLaDate.Control = cbosearchVirIntEnAttentePourLaDate
        lcisearchVirIntEnAttentePourLaDate.CustomizationFormText = "Pour la date d'exécution :"
        lcisearchVirIntEnAttentePourLaDate.Location = New System.Drawing.Point(0, 30)
        ' A maximum width of 0 leaves the width unconstrained. Because the minimum and maximum
        ' heights are both 32, the row height is fixed. These limits only take effect because
        ' SizeConstraintsType is Custom.
        lcisearchVirIntEnAttentePourLaDate.MaxSize = New System.Drawing.Size(0, 32)
        lcisearchVirIntEnAttentePourLaDate.MinSize = New System.Drawing.Size(249, 32)
        lcisearchVirIntEnAttentePourLaDate.Name = "lcisearchVirementEnAttentePourLaDateDExecution"
        ' The 30-pixel left padding indents the date field under the heading, which uses only 5.
        lcisearchVirIntEnAttentePourLaDate.Padding = New DevExpress.XtraLayout.Utils.Padding(30, 5, 5, 5)
        lcisearchVirIntEnAttentePourLaDate.Size = New System.Drawing.Size(344, 32)
        lcisearchVirIntEnAttentePourLaDate.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchVirIntEnAttentePourLaDate.Text = "Pour la date d'exécution :"
        ' The 123-pixel label width matches the heading's TextSize width. The combo then lands at
        ' about x=157, just past the 30-pixel indent plus the 123-pixel label.
        lcisearchVirIntEnAttentePourLaDate.TextSize = New System.Drawing.Size(123, 13)
        '
        'esisearchVirIntEnAttente1
        '
        esisearchVirIntEnAttente1.CustomizationFormText = "esisearchVirementEnAttente2"
        ' This full-width strip under the date row gives a small bottom margin. Its minimum height
        ' of 1 lets it shrink when the container is short.
        esisearchVirIntEnAttente1.Location = New System.Drawing.Point(0, 62)
        esisearchVirIntEnAttente1.MinSize = New System.Drawing.Size(110, 1)
        esisearchVirIntEnAttente1.Name = "esisearchVirementEnAttente2"
        esisearchVirIntEnAttente1.Size = New System.Drawing.Size(1048, 7)
        esisearchVirIntEnAttente1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchVirIntEnAttente1.Text = "esisearchVirementEnAttente2"
        esisearchVirIntEnAttente1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esisearchVirIntEnAttente2
        '
        esisearchVirIntEnAttente2.CustomizationFormText = "esisearchVirementEnAttente1"
        esisearchVirIntEnAttente2.Location = New System.Drawing.Point(344, 0)
        ' This filler to the right of the criteria column takes up any extra width. As a result,
        ' the heading and the date field keep their 344-pixel column when the container widens.
        esisearchVirIntEnAttente2.MinSize = New System.Drawing.Size(1, 30)
        esisearchVirIntEnAttente2.Name = "esisearchVirementEnAttente1"
        esisearchVirIntEnAttente2.Size = New System.Drawing.Size(704, 62)
        esisearchVirIntEnAttente2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchVirIntEnAttente2.Text = "esisearchVirementEnAttente1"
        esisearchVirIntEnAttente2.TextSize = New System.Drawing.Size(0, 0)
        '
        'esisearchVirIntEnAttenteSelectionnezVosCriteres
        '
        esisearchVirIntEnAttenteSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont must be True, otherwise the bold Tahoma font assigned above is ignored and the
        ' caption uses the default appearance.
        esisearchVirIntEnAttenteSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esisearchVirIntEnAttenteSelectionnezVosCriteres.CustomizationFormText = "Sélectionnez vos critères de recherche"
        esisearchVirIntEnAttenteSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        ' The heading has a fixed height of 30 (minimum and maximum are equal), while a maximum
        ' width of 0 leaves its width free.
        esisearchVirIntEnAttenteSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 30)
        esisearchVirIntEnAttenteSelectionnezVosCriteres.MinSize = New System.Drawing.Size(233, 30)
        esisearchVirIntEnAttenteSelectionnezVosCriteres.Name = "esisearchVirementEnAttenteSelectionnezVosCriteres"
        esisearchVirIntEnAttenteSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        esisearchVirIntEnAttenteSelectionnezVosCriteres.Size = New System.Drawing.Size(344, 30)
        esisearchVirIntEnAttenteSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchVirIntEnAttenteSelectionnezVosCriteres.Text = "Sélectionnez vos critères de recherche"
        esisearchVirIntEnAttenteSelectionnezVosCriteres.TextSize = New System.Drawing.Size(123, 0)
        ' Showing the caption turns this empty-space item into the visible heading line instead of
        ' blank padding.
        esisearchVirIntEnAttenteSelectionnezVosCriteres.TextVisible = True
        '
        'pcsearchVirIntEnAttente
        '
        pcsearchVirIntEnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The borderless panel is the only control added directly to kpSearch_81. It carries the
        ' layout control, which fills it.
        pcsearchVirIntEnAttente.Controls.Add(lcsearchVirIntEnAttente)
        pcsearchVirIntEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        pcsearchVirIntEnAttente.Location = New System.Drawing.Point(0, 0)
        pcsearchVirIntEnAttente.Name = "pcsearchVirIntEnAttente"
        pcsearchVirIntEnAttente.Size = New System.Drawing.Size(1048, 69)
        pcsearchVirIntEnAttente.TabIndex = 5

        ' Adding the panel last means the container receives a fully configured tree while its
        ' layout is still suspended.
        gfrmMainForm.kpSearch_81.Controls.Add(pcsearchVirIntEnAttente)

        ' EndInit calls follow the same order as the BeginInit calls. The inner controls resume
        ' with ResumeLayout(False), and the panel and container resume with True, so the single
        ' real layout pass happens at the outer levels.
        CType(lcsearchVirIntEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        lcsearchVirIntEnAttente.ResumeLayout(False)
        CType(lcgsearchVirIntEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchVirIntEnAttentePourLaDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchVirIntEnAttente1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchVirIntEnAttente2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchVirIntEnAttenteSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcsearchVirIntEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        pcsearchVirIntEnAttente.ResumeLayout(True)
        gfrmMainForm.kpSearch_81.ResumeLayout(True)

    End Sub

    ''' <summary>
    ''' These module-level fields keep the created controls reachable after the method returns.
    ''' WithEvents allows their events to be handled through Handles clauses.
    ''' </summary>
    Friend WithEvents lcsearchVirIntEnAttente As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents cbosearchVirIntEnAttentePourLaDate As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lcgsearchVirIntEnAttente As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcisearchVirIntEnAttentePourLaDate As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esisearchVirIntEnAttente1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esisearchVirIntEnAttente2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esisearchVirIntEnAttenteSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcsearchVirIntEnAttente As DevExpress.XtraEditors.PanelControl

#End Region

End Module
