' Builds the search panel for automatic B2B SEPA direct-debit generation and attaches it to the
' main form's kpSelection_B2B5 container. The panel holds a month combo box, a group combo box and
' a creditor-identifier (ICS) lookup, arranged by a DevExpress LayoutControl inside a borderless
' PanelControl. The controls are kept in module-level fields of Recherche, so other routines of
' the module work on the same instances. The method follows designer order: create every object,
' call BeginInit and SuspendLayout, set properties, link items to controls, then call EndInit and
' ResumeLayout. It sets only layout and display properties; it puts no items or data source into
' the combo boxes or the lookup.
#Region "Imports"
Imports Microsoft.Office.Interop
Imports ADODB
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraEditors.Mask.MaskTypes
Imports System.Collections.Generic
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports System.Reflection
Imports Newtonsoft.Json
Imports DevExpress.XtraEditors.Filtering
Imports SuiteEntreprise.ClassGridView
Imports System.Data.SqlClient
Imports SuiteEntreprise.Report
#End Region

Partial Module Recherche

#Region "Creation des panel de recherche"

#Region "Gestion des paiements"

#Region "SDD"

#Region "  Creation panel B2B GENERATION AUTOMATIQUE"
    ''' <summary>
    ''' Every call builds a new set of controls, overwrites the module fields that point to them,
    ''' and adds another panel to kpSelection_B2B5.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheSDD_B2B_GENERATION_AUTOMATIQUE()
        ' These fields are not declared in this method, so after it runs they still point to the
        ' new objects and other code in the module can reach them.
        esiselectionEuroPrel_B2BGenerationAuto1 = New DevExpress.XtraLayout.EmptySpaceItem
        lcselectionEuroPrel_B2BGenerationAuto = New DevExpress.XtraLayout.LayoutControl
        lueselectionEuroPrel_B2BGenerationAutoICS = New DevExpress.XtraEditors.LookUpEdit
        cboselectionEuroPrel_B2BGenerationAutoGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        cboselectionEuroPrel_B2BGenerationAutoMois = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        lcgselectionEuroPrel_B2BGenerationAuto = New DevExpress.XtraLayout.LayoutControlGroup
        lciselectionEuroPrel_B2BGenerationAutoPrelevementsAGenerer = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionEuroPrel_B2BGenerationAuto2 = New DevExpress.XtraLayout.EmptySpaceItem
        esiselectionEuroPrel_B2BGenerationAutoSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionEuroPrel_B2BGenerationAutoPourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionEuroPrel_B2BGenerationAuto3 = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionEuroPrel_B2BGenerationAutoICS = New DevExpress.XtraLayout.LayoutControlItem
        pcselectionEuroPrel_B2BGenerationAuto = New DevExpress.XtraEditors.PanelControl
        ' Each BeginInit holds back initialization until its matching EndInit at the end of the
        ' method, so properties can be set in any order. Every object that gets BeginInit here
        ' also gets EndInit below.
        CType(esiselectionEuroPrel_B2BGenerationAuto1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcselectionEuroPrel_B2BGenerationAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending layout stops the layout control from rearranging its items after each
        ' property set. The arrangement is computed once, when layout resumes.
        lcselectionEuroPrel_B2BGenerationAuto.SuspendLayout()
        ' BeginInit is called on Properties because the lookup's settings (buttons, columns,
        ' NullText) live on that object, not on the editor itself.
        CType(lueselectionEuroPrel_B2BGenerationAutoICS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cboselectionEuroPrel_B2BGenerationAutoGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cboselectionEuroPrel_B2BGenerationAutoMois, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionEuroPrel_B2BGenerationAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroPrel_B2BGenerationAutoPrelevementsAGenerer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroPrel_B2BGenerationAuto2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroPrel_B2BGenerationAutoSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroPrel_B2BGenerationAutoPourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroPrel_B2BGenerationAuto3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroPrel_B2BGenerationAutoICS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionEuroPrel_B2BGenerationAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionEuroPrel_B2BGenerationAuto.SuspendLayout()
        ' The destination container is suspended as well, because the panel is added to it below.
        General.gfrmMainForm.kpSelection_B2B5.SuspendLayout()
        '
        'esiselectionEuroPrel_B2BGenerationAuto1
        '
        esiselectionEuroPrel_B2BGenerationAuto1.CustomizationFormText = "esisearchVirementEnAttente1"
        ' Placed at x=733, just right of the 733-wide left column, and 364 wide, so it ends at the
        ' root width 1097. With height 109 it fills the right side down to the one-pixel strip at
        ' y=109.
        esiselectionEuroPrel_B2BGenerationAuto1.Location = New System.Drawing.Point(733, 0)
        esiselectionEuroPrel_B2BGenerationAuto1.MinSize = New System.Drawing.Size(1, 30)
        ' The Name string differs from the field name, so any code that looks items up by Name
        ' must use this string.
        esiselectionEuroPrel_B2BGenerationAuto1.Name = "esisearchVirementEnAttente1"
        esiselectionEuroPrel_B2BGenerationAuto1.Size = New System.Drawing.Size(364, 109)
        ' Custom constraints make the layout respect the MinSize and MaxSize given for this item
        ' instead of its defaults.
        esiselectionEuroPrel_B2BGenerationAuto1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroPrel_B2BGenerationAuto1.Text = "esisearchVirementEnAttente1"
        esiselectionEuroPrel_B2BGenerationAuto1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcselectionEuroPrel_B2BGenerationAuto
        '
        lcselectionEuroPrel_B2BGenerationAuto.AllowCustomizationMenu = False
        ' The three editors are added to the layout control's Controls before the layout items
        ' below reference them through their Control property.
        lcselectionEuroPrel_B2BGenerationAuto.Controls.Add(lueselectionEuroPrel_B2BGenerationAutoICS)
        lcselectionEuroPrel_B2BGenerationAuto.Controls.Add(cboselectionEuroPrel_B2BGenerationAutoGroupe)
        lcselectionEuroPrel_B2BGenerationAuto.Controls.Add(cboselectionEuroPrel_B2BGenerationAutoMois)
        ' Fills the panel. The 1097x110 size matches the root group and the panel.
        lcselectionEuroPrel_B2BGenerationAuto.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionEuroPrel_B2BGenerationAuto.Location = New System.Drawing.Point(0, 0)
        lcselectionEuroPrel_B2BGenerationAuto.Name = "lcselectionEuroPrel_B2BGenerationAuto"
        ' The root group set here holds the layout items that position the editors.
        lcselectionEuroPrel_B2BGenerationAuto.Root = lcgselectionEuroPrel_B2BGenerationAuto
        lcselectionEuroPrel_B2BGenerationAuto.Size = New System.Drawing.Size(1097, 110)
        lcselectionEuroPrel_B2BGenerationAuto.TabIndex = 4
        lcselectionEuroPrel_B2BGenerationAuto.Text = "lcselectionVirementGroupeDeBenef"
        '
        'lueselectionEuroPrel_B2BGenerationAutoICS
        '
        lueselectionEuroPrel_B2BGenerationAutoICS.Location = New System.Drawing.Point(253, 66)
        lueselectionEuroPrel_B2BGenerationAutoICS.Name = "lueselectionEuroPrel_B2BGenerationAutoICS"
        ' The Combo button opens the lookup's drop-down list.
        lueselectionEuroPrel_B2BGenerationAutoICS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' One visible column, 110 wide, shows the field MANDAT_ICS under the caption ICS and sorts
        ' it ascending. Any data bound to this lookup must expose a MANDAT_ICS field.
        lueselectionEuroPrel_B2BGenerationAutoICS.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MANDAT_ICS", "ICS", 110, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        ' An empty NullText leaves the box blank while nothing is selected.
        lueselectionEuroPrel_B2BGenerationAutoICS.Properties.NullText = ""
        lueselectionEuroPrel_B2BGenerationAutoICS.Properties.ShowFooter = False
        ' With header and footer hidden, the drop-down shows only the ICS values.
        lueselectionEuroPrel_B2BGenerationAutoICS.Properties.ShowHeader = False
        lueselectionEuroPrel_B2BGenerationAutoICS.Size = New System.Drawing.Size(475, 20)
        ' The editor takes its appearance from the layout control.
        lueselectionEuroPrel_B2BGenerationAutoICS.StyleController = lcselectionEuroPrel_B2BGenerationAuto
        lueselectionEuroPrel_B2BGenerationAutoICS.TabIndex = 6
        '
        'cboselectionEuroPrel_B2BGenerationAutoGroupe
        '
        cboselectionEuroPrel_B2BGenerationAutoGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' With the DropDownList style set above, the user can only choose an existing group, not
        ' type one. The list is 154 wide, narrower than the 207-wide box.
        cboselectionEuroPrel_B2BGenerationAutoGroupe.DropDownWidth = 154
        cboselectionEuroPrel_B2BGenerationAutoGroupe.Location = New System.Drawing.Point(524, 35)
        ' The combo never shrinks below 150 pixels wide, whatever width the layout item gives it.
        cboselectionEuroPrel_B2BGenerationAutoGroupe.MinimumSize = New System.Drawing.Size(150, 0)
        cboselectionEuroPrel_B2BGenerationAutoGroupe.Name = "cboselectionEuroPrel_B2BGenerationAutoGroupe"
        cboselectionEuroPrel_B2BGenerationAutoGroupe.Size = New System.Drawing.Size(207, 29)
        cboselectionEuroPrel_B2BGenerationAutoGroupe.TabIndex = 5
        '
        'cboselectionEuroPrel_B2BGenerationAutoMois
        '
        cboselectionEuroPrel_B2BGenerationAutoMois.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' The list is 292 wide, wider than the 182-wide box, so month entries can be longer than
        ' the box.
        cboselectionEuroPrel_B2BGenerationAutoMois.DropDownWidth = 292
        ' x=253 equals the ICS lookup's x. Both items have 30 left padding and a 219-wide caption,
        ' so their editors start in the same column.
        cboselectionEuroPrel_B2BGenerationAutoMois.Location = New System.Drawing.Point(253, 35)
        cboselectionEuroPrel_B2BGenerationAutoMois.Name = "cboselectionEuroPrel_B2BGenerationAutoMois"
        cboselectionEuroPrel_B2BGenerationAutoMois.Size = New System.Drawing.Size(182, 29)
        cboselectionEuroPrel_B2BGenerationAutoMois.TabIndex = 4
        '
        'lcgselectionEuroPrel_B2BGenerationAuto
        '
        lcgselectionEuroPrel_B2BGenerationAuto.CustomizationFormText = "Root"
        ' The root group has no visible frame, so the items sit directly on the panel.
        lcgselectionEuroPrel_B2BGenerationAuto.GroupBordersVisible = False
        ' The seven items tile 1097x110. Row y=0 holds the criteria header (733x30) and the right
        ' spacer (x=733, 364x109). Row y=30 holds the month item (440x31) and the group item
        ' (x=440, 293x31). Row y=61 holds the ICS item (733x30), and y=91 the 18-high spacer.
        ' Heights 30+31+30+18=109, plus the one-pixel strip at y=109, give 110.
        lcgselectionEuroPrel_B2BGenerationAuto.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionEuroPrel_B2BGenerationAutoPrelevementsAGenerer, esiselectionEuroPrel_B2BGenerationAuto2, esiselectionEuroPrel_B2BGenerationAuto1, esiselectionEuroPrel_B2BGenerationAutoSelectionnezVosCriteres, lciselectionEuroPrel_B2BGenerationAutoPourLeGroupe, esiselectionEuroPrel_B2BGenerationAuto3, lciselectionEuroPrel_B2BGenerationAutoICS})
        lcgselectionEuroPrel_B2BGenerationAuto.Location = New System.Drawing.Point(0, 0)
        lcgselectionEuroPrel_B2BGenerationAuto.Name = "Root"
        lcgselectionEuroPrel_B2BGenerationAuto.Size = New System.Drawing.Size(1097, 110)
        ' Zero spacing lets the items meet exactly at the coordinates given to them.
        lcgselectionEuroPrel_B2BGenerationAuto.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionEuroPrel_B2BGenerationAuto.Text = "Root"
        ' The group's "Root" caption is not shown.
        lcgselectionEuroPrel_B2BGenerationAuto.TextVisible = False
        '
        'lciselectionEuroPrel_B2BGenerationAutoPrelevementsAGenerer
        '
        lciselectionEuroPrel_B2BGenerationAutoPrelevementsAGenerer.Control = cboselectionEuroPrel_B2BGenerationAutoMois
        ' The caption shown is Text below, about the month, not this customization text.
        lciselectionEuroPrel_B2BGenerationAutoPrelevementsAGenerer.CustomizationFormText = "Pour la date d'exécution :"
        lciselectionEuroPrel_B2BGenerationAutoPrelevementsAGenerer.Location = New System.Drawing.Point(0, 30)
        ' The width may range from 368 to 440 and the height stays at 31. These limits apply
        ' because of the Custom constraints type set below.
        lciselectionEuroPrel_B2BGenerationAutoPrelevementsAGenerer.MaxSize = New System.Drawing.Size(440, 31)
        lciselectionEuroPrel_B2BGenerationAutoPrelevementsAGenerer.MinSize = New System.Drawing.Size(368, 31)
        lciselectionEuroPrel_B2BGenerationAutoPrelevementsAGenerer.Name = "lcisearchVirementEnAttentePourLaDateDExecution"
        ' A left padding of 30 indents the caption from the panel edge, the same as the ICS row.
        lciselectionEuroPrel_B2BGenerationAutoPrelevementsAGenerer.Padding = New DevExpress.XtraLayout.Utils.Padding(30, 5, 5, 5)
        lciselectionEuroPrel_B2BGenerationAutoPrelevementsAGenerer.Size = New System.Drawing.Size(440, 31)
        lciselectionEuroPrel_B2BGenerationAutoPrelevementsAGenerer.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Adds 3 pixels of spacing below the item.
        lciselectionEuroPrel_B2BGenerationAutoPrelevementsAGenerer.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionEuroPrel_B2BGenerationAutoPrelevementsAGenerer.Text = "Prélèvements SEPA à générer pour le mois de :"
        ' A caption width of 219 is also used by the ICS item and the header, so the captions and
        ' editors of the left column line up.
        lciselectionEuroPrel_B2BGenerationAutoPrelevementsAGenerer.TextSize = New System.Drawing.Size(219, 13)
        '
        'esiselectionEuroPrel_B2BGenerationAuto2
        '
        esiselectionEuroPrel_B2BGenerationAuto2.CustomizationFormText = "esisearchVirementEnAttente2"
        ' A full-width, one-pixel strip along the bottom at y=109. Its minimum size of 110x1 lets
        ' it stay that thin.
        esiselectionEuroPrel_B2BGenerationAuto2.Location = New System.Drawing.Point(0, 109)
        esiselectionEuroPrel_B2BGenerationAuto2.MinSize = New System.Drawing.Size(110, 1)
        esiselectionEuroPrel_B2BGenerationAuto2.Name = "esisearchVirementEnAttente2"
        esiselectionEuroPrel_B2BGenerationAuto2.Size = New System.Drawing.Size(1097, 1)
        esiselectionEuroPrel_B2BGenerationAuto2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroPrel_B2BGenerationAuto2.Text = "esisearchVirementEnAttente2"
        esiselectionEuroPrel_B2BGenerationAuto2.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionEuroPrel_B2BGenerationAutoSelectionnezVosCriteres
        '
        esiselectionEuroPrel_B2BGenerationAutoSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        esiselectionEuroPrel_B2BGenerationAutoSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esiselectionEuroPrel_B2BGenerationAutoSelectionnezVosCriteres.CustomizationFormText = "Sélectionnez vos critères de recherche"
        esiselectionEuroPrel_B2BGenerationAutoSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        ' Min and max height are both 30, so the header row keeps a height of 30. Its width cannot
        ' go below 233.
        esiselectionEuroPrel_B2BGenerationAutoSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 30)
        esiselectionEuroPrel_B2BGenerationAutoSelectionnezVosCriteres.MinSize = New System.Drawing.Size(233, 30)
        esiselectionEuroPrel_B2BGenerationAutoSelectionnezVosCriteres.Name = "esisearchVirementEnAttenteSelectionnezVosCriteres"
        esiselectionEuroPrel_B2BGenerationAutoSelectionnezVosCriteres.Size = New System.Drawing.Size(733, 30)
        esiselectionEuroPrel_B2BGenerationAutoSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The displayed caption is this Text, which says "visualisation", not the customization
        ' text above.
        esiselectionEuroPrel_B2BGenerationAutoSelectionnezVosCriteres.Text = "Sélectionnez vos critères de visualisation"
        ' Width 219 matches the other left-column captions. TextVisible below makes the caption
        ' visible, since an empty space item otherwise shows none.
        esiselectionEuroPrel_B2BGenerationAutoSelectionnezVosCriteres.TextSize = New System.Drawing.Size(219, 0)
        esiselectionEuroPrel_B2BGenerationAutoSelectionnezVosCriteres.TextVisible = True
        '
        'lciselectionEuroPrel_B2BGenerationAutoPourLeGroupe
        '
        lciselectionEuroPrel_B2BGenerationAutoPourLeGroupe.Control = cboselectionEuroPrel_B2BGenerationAutoGroupe
        lciselectionEuroPrel_B2BGenerationAutoPourLeGroupe.CustomizationFormText = "Pour le groupe :"
        ' Starts at x=440, where the month item ends. With width 293 it ends at 733, the edge of
        ' the left column.
        lciselectionEuroPrel_B2BGenerationAutoPourLeGroupe.Location = New System.Drawing.Point(440, 30)
        lciselectionEuroPrel_B2BGenerationAutoPourLeGroupe.MaxSize = New System.Drawing.Size(300, 31)
        lciselectionEuroPrel_B2BGenerationAutoPourLeGroupe.MinSize = New System.Drawing.Size(243, 31)
        lciselectionEuroPrel_B2BGenerationAutoPourLeGroupe.Name = "lciselectionEuroPrel_B2BGenerationAutoPourLeGroupe"
        ' Unlike the first-column items, it has only 2 pixels of left padding, because it sits in
        ' the middle of the row.
        lciselectionEuroPrel_B2BGenerationAutoPourLeGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionEuroPrel_B2BGenerationAutoPourLeGroupe.Size = New System.Drawing.Size(293, 31)
        lciselectionEuroPrel_B2BGenerationAutoPourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroPrel_B2BGenerationAutoPourLeGroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionEuroPrel_B2BGenerationAutoPourLeGroupe.Text = "Pour le groupe :"
        ' AutoSize sizes this caption to its own text (77 wide) instead of the shared 219. A
        ' distance of 5 separates it from the combo.
        lciselectionEuroPrel_B2BGenerationAutoPourLeGroupe.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciselectionEuroPrel_B2BGenerationAutoPourLeGroupe.TextSize = New System.Drawing.Size(77, 13)
        lciselectionEuroPrel_B2BGenerationAutoPourLeGroupe.TextToControlDistance = 5
        '
        'esiselectionEuroPrel_B2BGenerationAuto3
        '
        esiselectionEuroPrel_B2BGenerationAuto3.CustomizationFormText = "EmptySpaceItem1"
        ' Fills y=91 to 109 under the ICS row, so the left column reaches the bottom strip.
        esiselectionEuroPrel_B2BGenerationAuto3.Location = New System.Drawing.Point(0, 91)
        esiselectionEuroPrel_B2BGenerationAuto3.MinSize = New System.Drawing.Size(1, 1)
        esiselectionEuroPrel_B2BGenerationAuto3.Name = "esiselectionEuroPrel_B2BGenerationAuto3"
        esiselectionEuroPrel_B2BGenerationAuto3.Size = New System.Drawing.Size(733, 18)
        esiselectionEuroPrel_B2BGenerationAuto3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroPrel_B2BGenerationAuto3.Text = "esiselectionEuroPrel_B2BGenerationAuto3"
        esiselectionEuroPrel_B2BGenerationAuto3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciselectionEuroPrel_B2BGenerationAutoICS
        '
        lciselectionEuroPrel_B2BGenerationAutoICS.Control = lueselectionEuroPrel_B2BGenerationAutoICS
        lciselectionEuroPrel_B2BGenerationAutoICS.CustomizationFormText = "Identifiant du créancier (ICS) :"
        ' The ICS row spans the whole left column (733 wide) at y=61. It has no Custom
        ' constraints, so default size limits apply.
        lciselectionEuroPrel_B2BGenerationAutoICS.Location = New System.Drawing.Point(0, 61)
        lciselectionEuroPrel_B2BGenerationAutoICS.Name = "lciselectionEuroPrel_B2BGenerationAutoICS"
        lciselectionEuroPrel_B2BGenerationAutoICS.Padding = New DevExpress.XtraLayout.Utils.Padding(30, 5, 5, 5)
        lciselectionEuroPrel_B2BGenerationAutoICS.Size = New System.Drawing.Size(733, 30)
        lciselectionEuroPrel_B2BGenerationAutoICS.Text = "Identifiant du créancier (ICS) :"
        lciselectionEuroPrel_B2BGenerationAutoICS.TextSize = New System.Drawing.Size(219, 13)
        '
        'pcselectionEuroPrel_B2BGenerationAuto
        '
        pcselectionEuroPrel_B2BGenerationAuto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The borderless panel set just above wraps the layout control, and it is this panel that
        ' goes into the main form's container.
        pcselectionEuroPrel_B2BGenerationAuto.Controls.Add(lcselectionEuroPrel_B2BGenerationAuto)
        pcselectionEuroPrel_B2BGenerationAuto.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionEuroPrel_B2BGenerationAuto.Location = New System.Drawing.Point(0, 0)
        pcselectionEuroPrel_B2BGenerationAuto.Name = "pcselectionEuroPrel_B2BGenerationAuto"
        ' Same 1097x110 size as the layout control and root group, filling its parent through
        ' Dock.
        pcselectionEuroPrel_B2BGenerationAuto.Size = New System.Drawing.Size(1097, 110)
        pcselectionEuroPrel_B2BGenerationAuto.TabIndex = 6
        '
        'kpSelection_B2B
        '
        General.gfrmMainForm.kpSelection_B2B5.Controls.Add(pcselectionEuroPrel_B2BGenerationAuto)
        ' EndInit is called for each object initialized at the top. Calls are made after the panel
        ' is in its container, so initialization completes with the final parent set.
        CType(esiselectionEuroPrel_B2BGenerationAuto1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcselectionEuroPrel_B2BGenerationAuto, System.ComponentModel.ISupportInitialize).EndInit()
        ' False defers the layout pass. The pending layout runs when the parents resume with True
        ' below.
        lcselectionEuroPrel_B2BGenerationAuto.ResumeLayout(False)
        CType(lueselectionEuroPrel_B2BGenerationAutoICS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cboselectionEuroPrel_B2BGenerationAutoGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cboselectionEuroPrel_B2BGenerationAutoMois, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionEuroPrel_B2BGenerationAuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroPrel_B2BGenerationAutoPrelevementsAGenerer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroPrel_B2BGenerationAuto2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroPrel_B2BGenerationAutoSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroPrel_B2BGenerationAutoPourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroPrel_B2BGenerationAuto3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroPrel_B2BGenerationAutoICS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionEuroPrel_B2BGenerationAuto, System.ComponentModel.ISupportInitialize).EndInit()
        ' True forces the panel, and then the main form's container on the next line, to lay out
        ' their children at once with the final sizes.
        pcselectionEuroPrel_B2BGenerationAuto.ResumeLayout(True)
        General.gfrmMainForm.kpSelection_B2B5.ResumeLayout(True)
    End Sub
#End Region

#End Region

#End Region

#End Region

End Module
