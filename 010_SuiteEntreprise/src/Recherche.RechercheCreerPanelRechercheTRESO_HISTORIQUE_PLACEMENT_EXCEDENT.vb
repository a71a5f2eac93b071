' Builds in code the selection strip for the treasury placement-history screen and docks it into
' the main form's kpSelection_TRESOHISTOPLACEMENT container. A borderless panel holds a layout
' control with two rows: a three-choice signature filter and a group lookup. Every component is
' created first. Each one is then put into BeginInit or SuspendLayout, its properties are set, the
' panel is attached to the host, and the components are released in the same order. The controls
' live in module-level fields, so other code in Recherche reads the user's choices through them
' once this method has run.
Imports System.Data.SqlClient
Imports System.Reflection
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Imports TurboDLL
Imports ControlUtil
Imports DevExpress.XtraEditors.Repository
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports Microsoft.Win32.TaskScheduler
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports System.Data.OleDb
Imports Microsoft.Office.Core
Imports ClassImpression
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports ADODB
Imports ProxyV2
Imports Newtonsoft.Json
Imports System.Drawing
Imports SuiteEntreprise.Enumerations.[structure]
Imports DevExpress.XtraEditors
Imports SuiteEntreprise.ModuleAPI
Imports DevExpress.XtraCharts.Native
Imports SuiteEntreprise.Report
Imports DevExpress.Utils.Menu
Imports DevExpress.Export
Imports System.Management
Imports System.Windows


Partial Module Recherche


#Region ".......Trésorerie.........."

    ''' <summary>
    ''' Module-level fields, so the controls outlive the builder method. They stay Nothing until
    ''' RechercheCreerPanelRechercheTRESO_HISTORIQUE_PLACEMENT_EXCEDENT runs. Because they are
    ''' WithEvents, any handler bound to them with Handles follows each reassignment.
    ''' </summary>
    Friend WithEvents lcSelectionTresorerieHistoriquePlacement As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgSelectionTresorerieHistoriquePlacement As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pcSelectionTresorerieHistoriquePlacement As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cbeSelectionTresorerieHistoriquePlacementType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciSelectionTresorerieHistoriquePlacement3 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The group filter. Its EditValue is a group ID, and its display text is the group name.
    ''' </summary>
    Friend WithEvents lueSelectionTresorerieHistoriquePlacementGroupe As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lciSelectionTresorerieHistoriquePlacement1 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Must run after the main form has created kpSelection_TRESOHISTOPLACEMENT, since that member
    ''' is dereferenced both to suspend layout and to receive the panel. Each call creates fresh
    ''' instances, reassigns the fields and adds another panel to that host.
    ''' </summary>
    Public Sub RechercheCreerPanelRechercheTRESO_HISTORIQUE_PLACEMENT_EXCEDENT()
        '
        'lcSelectionTresorerieHistoriquePlacement
        '
        lcSelectionTresorerieHistoriquePlacement = New DevExpress.XtraLayout.LayoutControl
        ' All instances are created before any property is set, because later assignments
        ' cross-reference them: Root, Control and StyleController.
        cbeSelectionTresorerieHistoriquePlacementType = New DevExpress.XtraEditors.ComboBoxEdit
        lcgSelectionTresorerieHistoriquePlacement = New DevExpress.XtraLayout.LayoutControlGroup
        lciSelectionTresorerieHistoriquePlacement3 = New DevExpress.XtraLayout.LayoutControlItem
        pcSelectionTresorerieHistoriquePlacement = New DevExpress.XtraEditors.PanelControl
        lueSelectionTresorerieHistoriquePlacementGroupe = New DevExpress.XtraEditors.LookUpEdit
        lciSelectionTresorerieHistoriquePlacement1 = New DevExpress.XtraLayout.LayoutControlItem
        ' BeginInit and SuspendLayout batch the property changes below. Each has a matching
        ' EndInit or ResumeLayout at the end of the method, so no intermediate layout runs with
        ' half-set values.
        CType(lcSelectionTresorerieHistoriquePlacement, System.ComponentModel.ISupportInitialize).BeginInit()
        lcSelectionTresorerieHistoriquePlacement.SuspendLayout()
        CType(cbeSelectionTresorerieHistoriquePlacementType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgSelectionTresorerieHistoriquePlacement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciSelectionTresorerieHistoriquePlacement3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcSelectionTresorerieHistoriquePlacement, System.ComponentModel.ISupportInitialize).BeginInit()
        pcSelectionTresorerieHistoriquePlacement.SuspendLayout()
        CType(lueSelectionTresorerieHistoriquePlacementGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciSelectionTresorerieHistoriquePlacement1, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host is suspended too, so adding the panel does not trigger a layout pass before the
        ' children are finished.
        General.gfrmMainForm.kpSelection_TRESOHISTOPLACEMENT.SuspendLayout()
        '
        'lcSelectionTresorerieHistoriquePlacement
        '
        lcSelectionTresorerieHistoriquePlacement.AllowCustomizationMenu = False
        ' The editors belong to the layout control's Controls collection. Their real position
        ' comes from the layout items that point at them, not from their own Location.
        lcSelectionTresorerieHistoriquePlacement.Controls.Add(lueSelectionTresorerieHistoriquePlacementGroupe)
        lcSelectionTresorerieHistoriquePlacement.Controls.Add(cbeSelectionTresorerieHistoriquePlacementType)
        lcSelectionTresorerieHistoriquePlacement.Dock = System.Windows.Forms.DockStyle.Fill
        lcSelectionTresorerieHistoriquePlacement.Location = New System.Drawing.Point(0, 0)
        lcSelectionTresorerieHistoriquePlacement.Name = "lcSelectionTresorerieHistoriquePlacement"
        ' With automatic tab order off, the TabIndex values decide keyboard order: the group
        ' lookup (9) comes before the type combo (11).
        lcSelectionTresorerieHistoriquePlacement.OptionsFocus.EnableAutoTabOrder = False
        lcSelectionTresorerieHistoriquePlacement.Root = lcgSelectionTresorerieHistoriquePlacement
        ' The design size of 1056 x 77 is only a starting value. Dock Fill makes the control
        ' follow the panel, which in turn fills the host.
        lcSelectionTresorerieHistoriquePlacement.Size = New System.Drawing.Size(1056, 77)
        lcSelectionTresorerieHistoriquePlacement.TabIndex = 0
        lcSelectionTresorerieHistoriquePlacement.Text = "LayoutControl1"
        '
        'cbeSelectionTresorerieHistoriquePlacementType
        '
        cbeSelectionTresorerieHistoriquePlacementType.EditValue = "-- Tous --"
        cbeSelectionTresorerieHistoriquePlacementType.Location = New System.Drawing.Point(51, 7)
        ' Equal minimum and maximum sizes pin the editor at 150 x 20, even though its layout item
        ' spans the full 1056 width.
        cbeSelectionTresorerieHistoriquePlacementType.MaximumSize = New System.Drawing.Size(150, 20)
        cbeSelectionTresorerieHistoriquePlacementType.MinimumSize = New System.Drawing.Size(150, 20)
        cbeSelectionTresorerieHistoriquePlacementType.Name = "cbeSelectionTresorerieHistoriquePlacementType"
        cbeSelectionTresorerieHistoriquePlacementType.Properties.Appearance.Options.UseTextOptions = True
        cbeSelectionTresorerieHistoriquePlacementType.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        cbeSelectionTresorerieHistoriquePlacementType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' The filter is read as one of these exact strings, accents and spacing included. Any code
        ' comparing against them must use identical text.
        cbeSelectionTresorerieHistoriquePlacementType.Properties.Items.AddRange(New Object() {"-- Tous --", "Signé", "Non Signé"})
        ' HideTextEditor blocks typing, so the value can only be one of the listed items.
        cbeSelectionTresorerieHistoriquePlacementType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cbeSelectionTresorerieHistoriquePlacementType.Size = New System.Drawing.Size(150, 20)
        ' The StyleController makes the editor take its appearance from the layout control.
        cbeSelectionTresorerieHistoriquePlacementType.StyleController = lcSelectionTresorerieHistoriquePlacement
        cbeSelectionTresorerieHistoriquePlacementType.TabIndex = 11
        '
        'lcgSelectionTresorerieHistoriquePlacement
        '
        lcgSelectionTresorerieHistoriquePlacement.CustomizationFormText = "Root"
        lcgSelectionTresorerieHistoriquePlacement.GroupBordersVisible = False
        ' The rows stack vertically: type at y 0 with height 34, then group at y 34 with height
        ' 43. Together they fill the root's 77 pixels exactly.
        lcgSelectionTresorerieHistoriquePlacement.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciSelectionTresorerieHistoriquePlacement3, lciSelectionTresorerieHistoriquePlacement1})
        lcgSelectionTresorerieHistoriquePlacement.Location = New System.Drawing.Point(0, 0)
        lcgSelectionTresorerieHistoriquePlacement.Name = "lcgSelectionTresorerieHistoriquePlacement"
        lcgSelectionTresorerieHistoriquePlacement.Size = New System.Drawing.Size(1056, 77)
        lcgSelectionTresorerieHistoriquePlacement.Text = "lcgSelectionTresorerieHistoriquePlacement"
        lcgSelectionTresorerieHistoriquePlacement.TextVisible = False
        '
        'lciSelectionTresorerieHistoriquePlacement3
        '
        lciSelectionTresorerieHistoriquePlacement3.Control = cbeSelectionTresorerieHistoriquePlacementType
        lciSelectionTresorerieHistoriquePlacement3.CustomizationFormText = "Signature :"
        lciSelectionTresorerieHistoriquePlacement3.Location = New System.Drawing.Point(0, 0)
        lciSelectionTresorerieHistoriquePlacement3.Name = "lciSelectionTresorerieHistoriquePlacement3"
        ' A padding of 5 on every side surrounds the caption and editor inside the item.
        lciSelectionTresorerieHistoriquePlacement3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        lciSelectionTresorerieHistoriquePlacement3.Size = New System.Drawing.Size(1056, 34)
        ' The extra 2 pixels of top spacing plus the 5 of padding put the editor at y 0 + 2 + 5 =
        ' 7, which matches its Location.
        lciSelectionTresorerieHistoriquePlacement3.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2)
        lciSelectionTresorerieHistoriquePlacement3.Text = "Type :"
        ' Both items use a 42-pixel caption width, so the two editors line up in one column.
        lciSelectionTresorerieHistoriquePlacement3.TextSize = New System.Drawing.Size(42, 13)
        '
        'pcSelectionTresorerieHistoriquePlacement
        '
        pcSelectionTresorerieHistoriquePlacement.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcSelectionTresorerieHistoriquePlacement.Controls.Add(lcSelectionTresorerieHistoriquePlacement)
        pcSelectionTresorerieHistoriquePlacement.Dock = System.Windows.Forms.DockStyle.Fill
        pcSelectionTresorerieHistoriquePlacement.Location = New System.Drawing.Point(0, 0)
        pcSelectionTresorerieHistoriquePlacement.Name = "pcSelectionTresorerieHistoriquePlacement"
        pcSelectionTresorerieHistoriquePlacement.Size = New System.Drawing.Size(1056, 77)
        pcSelectionTresorerieHistoriquePlacement.TabIndex = 8
        '
        'lueSelectionTresorerieHistoriquePlacementGroupe
        '
        lueSelectionTresorerieHistoriquePlacementGroupe.Location = New System.Drawing.Point(51, 39)
        lueSelectionTresorerieHistoriquePlacementGroupe.MaximumSize = New System.Drawing.Size(150, 20)
        lueSelectionTresorerieHistoriquePlacementGroupe.MinimumSize = New System.Drawing.Size(150, 20)
        lueSelectionTresorerieHistoriquePlacementGroupe.Name = "lueSelectionTresorerieHistoriquePlacementGroupe"
        lueSelectionTresorerieHistoriquePlacementGroupe.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        lueSelectionTresorerieHistoriquePlacementGroupe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' The dropdown shows a single GROUP_NAME column, and hiding the header and footer reduces
        ' it to a plain list of names. No DataSource is assigned here, so the list stays empty
        ' until one is bound.
        lueSelectionTresorerieHistoriquePlacementGroupe.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GROUP_NAME", "GROUP_NAME")})
        lueSelectionTresorerieHistoriquePlacementGroupe.Properties.DisplayMember = "GROUP_NAME"
        ' An empty NullText shows a blank box while EditValue is Nothing, rather than the editor's
        ' default placeholder text.
        lueSelectionTresorerieHistoriquePlacementGroupe.Properties.NullText = ""
        lueSelectionTresorerieHistoriquePlacementGroupe.Properties.ShowFooter = False
        lueSelectionTresorerieHistoriquePlacementGroupe.Properties.ShowHeader = False
        ' With ValueMember set to ID, EditValue returns the ID of the chosen row while the box
        ' displays GROUP_NAME.
        lueSelectionTresorerieHistoriquePlacementGroupe.Properties.ValueMember = "ID"
        lueSelectionTresorerieHistoriquePlacementGroupe.Size = New System.Drawing.Size(150, 20)
        lueSelectionTresorerieHistoriquePlacementGroupe.StyleController = lcSelectionTresorerieHistoriquePlacement
        lueSelectionTresorerieHistoriquePlacementGroupe.TabIndex = 9
        '
        'lciSelectionTresorerieHistoriquePlacement1
        '
        lciSelectionTresorerieHistoriquePlacement1.Control = lueSelectionTresorerieHistoriquePlacementGroupe
        lciSelectionTresorerieHistoriquePlacement1.CustomizationFormText = "Groupe :"
        ' This row sits right below the type row. With padding 5 and no extra spacing, the editor
        ' lands at y 34 + 5 = 39, as set in its Location.
        lciSelectionTresorerieHistoriquePlacement1.Location = New System.Drawing.Point(0, 34)
        lciSelectionTresorerieHistoriquePlacement1.Name = "lciSelectionTresorerieHistoriquePlacement1"
        lciSelectionTresorerieHistoriquePlacement1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        ' A height of 43 takes the rest of the 77 pixels: 77 - 34 = 43.
        lciSelectionTresorerieHistoriquePlacement1.Size = New System.Drawing.Size(1056, 43)
        lciSelectionTresorerieHistoriquePlacement1.Text = "Groupe :"
        lciSelectionTresorerieHistoriquePlacement1.TextSize = New System.Drawing.Size(42, 13)
        '
        'kpSelection_TRESOHISTOPLACEMENT
        '
        General.gfrmMainForm.kpSelection_TRESOHISTOPLACEMENT.Controls.Add(pcSelectionTresorerieHistoriquePlacement)
        ' EndInit and ResumeLayout(True) run in the same order as the earlier suspension. Passing
        ' True forces the pending layout to be computed now, against the panel's final parent.
        CType(lcSelectionTresorerieHistoriquePlacement, System.ComponentModel.ISupportInitialize).EndInit()
        lcSelectionTresorerieHistoriquePlacement.ResumeLayout(True)
        CType(cbeSelectionTresorerieHistoriquePlacementType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgSelectionTresorerieHistoriquePlacement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciSelectionTresorerieHistoriquePlacement3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcSelectionTresorerieHistoriquePlacement, System.ComponentModel.ISupportInitialize).EndInit()
        pcSelectionTresorerieHistoriquePlacement.ResumeLayout(True)
        CType(lueSelectionTresorerieHistoriquePlacementGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciSelectionTresorerieHistoriquePlacement1, System.ComponentModel.ISupportInitialize).EndInit()
        ' The host resumes last, so its layout pass sees a fully initialised panel.
        General.gfrmMainForm.kpSelection_TRESOHISTOPLACEMENT.ResumeLayout(True)

    End Sub

#End Region

End Module
