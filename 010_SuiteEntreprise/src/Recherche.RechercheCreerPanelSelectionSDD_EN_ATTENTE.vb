' Builds the search-criteria panel for pending direct debits and docks it into
' gfrmMainForm.kpSelection_SDD1. One procedure creates the controls: a lookup editor listing
' MANDAT_ICS values, a drop-down date list, a layout control that places them, and an outer
' borderless panel. The layout control lays the two editors and three empty-space items on a fixed
' 1165 by 87 grid. Every component is put into initialization and layout suspension first and only
' released after all properties are set, so gfrmMainForm and its kpSelection_SDD1 container must
' exist before the procedure runs.
Imports ComponentFactory.Krypton.Toolkit

Imports TurboDLL
Imports ComponentFactory.Krypton.Navigator


Imports DevExpress.XtraBars
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors

Partial Module Recherche
    ''' <summary>
    ''' Layout host for the panel; the editors are added to its Controls, and its Root group decides
    ''' where they appear.
    ''' </summary>
    Friend WithEvents lcselectionEuroPrelEnAttente As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgselectionEuroPrelEnAttente As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionEuroPrelEnAttentePourLaDate As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionEuroPrelEnAttente1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionEuroPrelEnAttente2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionEuroPrelEnAttenteSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Outer borderless panel that holds the layout control; it is the only control added to
    ''' kpSelection_SDD1 here.
    ''' </summary>
    Friend WithEvents pcselectionEuroPrelEnAttente As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' Item that places the ICS lookup editor with its caption in the layout grid.
    ''' </summary>
    Friend WithEvents lciselectionEuroPrelEnAttenteICS As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Each call creates fresh instances and reassigns the WithEvents fields, so any Handles-based
    ''' handlers follow the new controls. A second call would add a second panel to kpSelection_SDD1
    ''' beside the first.
    ''' </summary>
    Private Sub RechercheCreerPanelSelectionSDD_EN_ATTENTE()
        ' All objects are created before any property is set, because later assignments
        ' cross-reference them (Root, Control, StyleController, Items).
        lcselectionEuroPrelEnAttente = New DevExpress.XtraLayout.LayoutControl
        lueselectionEuroPrelEnAttenteICS = New DevExpress.XtraEditors.LookUpEdit
        cboselectionEuroPrelEnAttenteDateExecution = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        lcgselectionEuroPrelEnAttente = New DevExpress.XtraLayout.LayoutControlGroup
        lciselectionEuroPrelEnAttentePourLaDate = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionEuroPrelEnAttente1 = New DevExpress.XtraLayout.EmptySpaceItem
        esiselectionEuroPrelEnAttente2 = New DevExpress.XtraLayout.EmptySpaceItem
        esiselectionEuroPrelEnAttenteSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionEuroPrelEnAttenteICS = New DevExpress.XtraLayout.LayoutControlItem
        pcselectionEuroPrelEnAttente = New DevExpress.XtraEditors.PanelControl
        ' BeginInit and SuspendLayout stop each component from recomputing its layout after every
        ' property assignment. They must be paired with the EndInit and ResumeLayout calls at the
        ' end of the procedure, in the same set of components.
        CType(lcselectionEuroPrelEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionEuroPrelEnAttente.SuspendLayout()
        CType(lueselectionEuroPrelEnAttenteICS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cboselectionEuroPrelEnAttenteDateExecution, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionEuroPrelEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroPrelEnAttentePourLaDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroPrelEnAttente1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroPrelEnAttente2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroPrelEnAttenteSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroPrelEnAttenteICS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionEuroPrelEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionEuroPrelEnAttente.SuspendLayout()
        ' The host container is suspended as well, so that adding the panel below causes a single
        ' layout pass when it is resumed.
        gfrmMainForm.kpSelection_SDD1.SuspendLayout()
#Region "Control LayoutControl"
        '
        'lcselectionEuroPrelEnAttente
        '
        lcselectionEuroPrelEnAttente.AllowCustomizationMenu = False

        ' The editors become children of the layout control here, but their on-screen position
        ' comes from the layout items that reference them, not from their own Location.
        lcselectionEuroPrelEnAttente.Controls.Add(lueselectionEuroPrelEnAttenteICS)
        lcselectionEuroPrelEnAttente.Controls.Add(cboselectionEuroPrelEnAttenteDateExecution)
        lcselectionEuroPrelEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionEuroPrelEnAttente.Location = New System.Drawing.Point(0, 0)
        lcselectionEuroPrelEnAttente.Name = "lcselectionEuroPrelEnAttente"
        ' Root is the group that holds every layout item; without it the two editors would not be
        ' arranged.
        lcselectionEuroPrelEnAttente.Root = lcgselectionEuroPrelEnAttente
        ' 1165 by 87 matches the root group and the outer panel, so the docked controls start at
        ' the same size.
        lcselectionEuroPrelEnAttente.Size = New System.Drawing.Size(1165, 87)
        lcselectionEuroPrelEnAttente.TabIndex = 6
        lcselectionEuroPrelEnAttente.Text = "lcselectionVirementGroupeDeBenef"

#End Region

        '
        'lueselectionEuroPrelEnAttenteICS
        '
        lueselectionEuroPrelEnAttenteICS.Location = New System.Drawing.Point(157, 35)
        lueselectionEuroPrelEnAttenteICS.Name = "lueselectionEuroPrelEnAttenteICS"
        lueselectionEuroPrelEnAttenteICS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' A single column bound to the field MANDAT_ICS, 90 wide, with no formatting and no sort.
        ' With ShowHeader and ShowFooter off, the drop-down shows only the values. No data source
        ' is assigned here, so the list stays empty until one is set.
        lueselectionEuroPrelEnAttenteICS.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MANDAT_ICS", "Id. créantier (ICS)", 90, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None)})
        lueselectionEuroPrelEnAttenteICS.Properties.NullText = ""
        lueselectionEuroPrelEnAttenteICS.Properties.ShowFooter = False
        lueselectionEuroPrelEnAttenteICS.Properties.ShowHeader = False
        ' Width 149 is what remains of the 311-wide ICS item after 30 + 5 padding, the 123 caption
        ' and the 4-pixel gap.
        lueselectionEuroPrelEnAttenteICS.Size = New System.Drawing.Size(149, 20)
        ' StyleController ties the editor's look to the layout control's settings.
        lueselectionEuroPrelEnAttenteICS.StyleController = lcselectionEuroPrelEnAttente
        lueselectionEuroPrelEnAttenteICS.TabIndex = 5
        '
        'cboselectionEuroPrelEnAttenteDateExecution
        '
        cboselectionEuroPrelEnAttenteDateExecution.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionEuroPrelEnAttenteDateExecution.DropDownWidth = 292
        ' x = 311 (date item left) + 30 padding + 123 caption + 4 = 468. The width 163 is computed
        ' the same way from the 325-wide item: 325 − 35 − 123 − 4.
        cboselectionEuroPrelEnAttenteDateExecution.Location = New System.Drawing.Point(468, 35)
        cboselectionEuroPrelEnAttenteDateExecution.Name = "cboselectionEuroPrelEnAttenteDateExecution"
        cboselectionEuroPrelEnAttenteDateExecution.Size = New System.Drawing.Size(163, 29)
        cboselectionEuroPrelEnAttenteDateExecution.TabIndex = 4
        '
        'lcgselectionEuroPrelEnAttente
        '
        lcgselectionEuroPrelEnAttente.CustomizationFormText = "Root"
        lcgselectionEuroPrelEnAttente.GroupBordersVisible = False
        ' The five items tile the 1165 by 87 area with no gaps. The header takes (0,0) at 636×30.
        ' ICS takes (0,30) at 311×32, and the date item takes (311,30) at 325×32, ending at x =
        ' 636. Spacer 2 takes (636,0) at 529×62, ending at 1165. Spacer 1 takes (0,62) at 1165×25,
        ' ending at y = 87. Changing any size or location means adjusting its neighbours to keep
        ' this tiling.
        lcgselectionEuroPrelEnAttente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionEuroPrelEnAttentePourLaDate, esiselectionEuroPrelEnAttente1, esiselectionEuroPrelEnAttente2, esiselectionEuroPrelEnAttenteSelectionnezVosCriteres, lciselectionEuroPrelEnAttenteICS})
        lcgselectionEuroPrelEnAttente.Location = New System.Drawing.Point(0, 0)
        lcgselectionEuroPrelEnAttente.Name = "Root"
        lcgselectionEuroPrelEnAttente.Size = New System.Drawing.Size(1165, 87)
        ' Zero spacing keeps the item coordinates above exact, with no extra gap between cells.
        lcgselectionEuroPrelEnAttente.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionEuroPrelEnAttente.Text = "Root"
        lcgselectionEuroPrelEnAttente.TextVisible = False
        '
        'lciselectionEuroPrelEnAttentePourLaDate
        '
        lciselectionEuroPrelEnAttentePourLaDate.Control = cboselectionEuroPrelEnAttenteDateExecution
        lciselectionEuroPrelEnAttentePourLaDate.CustomizationFormText = "Pour la date d'exécution :"
        lciselectionEuroPrelEnAttentePourLaDate.Location = New System.Drawing.Point(311, 30)
        ' Custom constraints hold the item at 32 pixels high while its width can range from 249 to
        ' 400 when the panel is resized.
        lciselectionEuroPrelEnAttentePourLaDate.MaxSize = New System.Drawing.Size(400, 32)
        lciselectionEuroPrelEnAttentePourLaDate.MinSize = New System.Drawing.Size(249, 32)
        lciselectionEuroPrelEnAttentePourLaDate.Name = "lcisearchVirementEnAttentePourLaDateDExecution"
        ' A left padding of 30 indents the caption; the editor offsets computed above depend on
        ' this value.
        lciselectionEuroPrelEnAttentePourLaDate.Padding = New DevExpress.XtraLayout.Utils.Padding(30, 5, 5, 5)
        lciselectionEuroPrelEnAttentePourLaDate.Size = New System.Drawing.Size(325, 32)
        lciselectionEuroPrelEnAttentePourLaDate.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroPrelEnAttentePourLaDate.Text = "Pour la date d'exécution :"
        ' A caption width of 123 is shared with the ICS item and the header, so both captions line
        ' up and the editors start at the same offset within their items.
        lciselectionEuroPrelEnAttentePourLaDate.TextSize = New System.Drawing.Size(123, 13)
        '
        'esiselectionEuroPrelEnAttente1
        '
        esiselectionEuroPrelEnAttente1.CustomizationFormText = "esisearchVirementEnAttente2"
        esiselectionEuroPrelEnAttente1.Location = New System.Drawing.Point(0, 62)
        ' This bottom filler may shrink to 1 pixel high, so extra or lost panel height is absorbed
        ' here.
        esiselectionEuroPrelEnAttente1.MinSize = New System.Drawing.Size(110, 1)
        esiselectionEuroPrelEnAttente1.Name = "esisearchVirementEnAttente2"
        esiselectionEuroPrelEnAttente1.Size = New System.Drawing.Size(1165, 25)
        esiselectionEuroPrelEnAttente1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroPrelEnAttente1.Text = "esisearchVirementEnAttente2"
        esiselectionEuroPrelEnAttente1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionEuroPrelEnAttente2
        '
        esiselectionEuroPrelEnAttente2.CustomizationFormText = "esisearchVirementEnAttente1"
        esiselectionEuroPrelEnAttente2.Location = New System.Drawing.Point(636, 0)
        ' The right-hand filler spans both rows (height 62) and may shrink to 1 pixel wide, so
        ' horizontal resizing is absorbed to the right of the editors.
        esiselectionEuroPrelEnAttente2.MinSize = New System.Drawing.Size(1, 30)
        esiselectionEuroPrelEnAttente2.Name = "esisearchVirementEnAttente1"
        esiselectionEuroPrelEnAttente2.Size = New System.Drawing.Size(529, 62)
        esiselectionEuroPrelEnAttente2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroPrelEnAttente2.Text = "esisearchVirementEnAttente1"
        esiselectionEuroPrelEnAttente2.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionEuroPrelEnAttenteSelectionnezVosCriteres
        '
        esiselectionEuroPrelEnAttenteSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        esiselectionEuroPrelEnAttenteSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esiselectionEuroPrelEnAttenteSelectionnezVosCriteres.CustomizationFormText = "Sélectionnez vos critères de recherche"
        esiselectionEuroPrelEnAttenteSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        ' Maximum and minimum height are both 30, so the heading row keeps a fixed height.
        esiselectionEuroPrelEnAttenteSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 30)
        esiselectionEuroPrelEnAttenteSelectionnezVosCriteres.MinSize = New System.Drawing.Size(233, 30)
        esiselectionEuroPrelEnAttenteSelectionnezVosCriteres.Name = "esisearchVirementEnAttenteSelectionnezVosCriteres"
        esiselectionEuroPrelEnAttenteSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        esiselectionEuroPrelEnAttenteSelectionnezVosCriteres.Size = New System.Drawing.Size(636, 30)
        esiselectionEuroPrelEnAttenteSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroPrelEnAttenteSelectionnezVosCriteres.Text = "Sélectionnez vos critères de recherche"
        esiselectionEuroPrelEnAttenteSelectionnezVosCriteres.TextSize = New System.Drawing.Size(123, 0)
        esiselectionEuroPrelEnAttenteSelectionnezVosCriteres.TextVisible = True
        '
        'lciselectionEuroPrelEnAttenteICS
        '
        lciselectionEuroPrelEnAttenteICS.Control = lueselectionEuroPrelEnAttenteICS
        lciselectionEuroPrelEnAttenteICS.CustomizationFormText = "* Id. créancier (ICS) :"
        lciselectionEuroPrelEnAttenteICS.Location = New System.Drawing.Point(0, 30)
        ' The minimum width of 310 leaves room for 30 + 5 padding, the 123 caption and a usable
        ' editor width.
        lciselectionEuroPrelEnAttenteICS.MaxSize = New System.Drawing.Size(410, 0)
        lciselectionEuroPrelEnAttenteICS.MinSize = New System.Drawing.Size(310, 30)
        lciselectionEuroPrelEnAttenteICS.Name = "lciselectionEuroPrelEnAttenteICS"
        ' The same padding as the date item keeps both editors vertically aligned at y = 35.
        lciselectionEuroPrelEnAttenteICS.Padding = New DevExpress.XtraLayout.Utils.Padding(30, 5, 5, 5)
        lciselectionEuroPrelEnAttenteICS.Size = New System.Drawing.Size(311, 32)
        lciselectionEuroPrelEnAttenteICS.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroPrelEnAttenteICS.Text = "Id. créancier (ICS) :"
        lciselectionEuroPrelEnAttenteICS.TextSize = New System.Drawing.Size(123, 13)
        '
        'pcselectionEuroPrelEnAttente
        '
        pcselectionEuroPrelEnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The layout control is docked inside this panel, and this panel is docked in
        ' kpSelection_SDD1, so both fill their parent.
        pcselectionEuroPrelEnAttente.Controls.Add(lcselectionEuroPrelEnAttente)
        pcselectionEuroPrelEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionEuroPrelEnAttente.Location = New System.Drawing.Point(0, 0)
        pcselectionEuroPrelEnAttente.Name = "pcselectionEuroPrelEnAttente"
        pcselectionEuroPrelEnAttente.Size = New System.Drawing.Size(1165, 87)
        pcselectionEuroPrelEnAttente.TabIndex = 5
        '
        'gfrmMainForm.kpSelection_SDD1
        '
        gfrmMainForm.kpSelection_SDD1.Controls.Add(pcselectionEuroPrelEnAttente)

        ' EndInit on the layout control applies its deferred settings. ResumeLayout(False) then
        ' skips an immediate layout pass here, because the outer panel and host are resumed with
        ' True right afterward.
        CType(lcselectionEuroPrelEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        lcselectionEuroPrelEnAttente.ResumeLayout(False)
        CType(lueselectionEuroPrelEnAttenteICS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cboselectionEuroPrelEnAttenteDateExecution, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionEuroPrelEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroPrelEnAttentePourLaDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroPrelEnAttente1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroPrelEnAttente2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroPrelEnAttenteSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroPrelEnAttenteICS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionEuroPrelEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel and the host are resumed last, from the inside out, with True, which performs
        ' the pending layout now that all children are in place.
        pcselectionEuroPrelEnAttente.ResumeLayout(True)
        gfrmMainForm.kpSelection_SDD1.ResumeLayout(True)

    End Sub

    ''' <summary>
    ''' These two fields are declared here, but this procedure neither creates nor places them.
    ''' </summary>
    Friend WithEvents ceselectionSMRInfoComplFiltreFichiersIntegres As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciSelectionSMRInfoComplFiltreFichiersIntegres As DevExpress.XtraLayout.LayoutControlItem

End Module
