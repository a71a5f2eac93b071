' Builds at run time a search-criteria panel: a bold caption row, one labelled drop-down list, and
' empty spacers, arranged by a DevExpress LayoutControl inside a borderless PanelControl. The
' panel is added to the main form's kpSearch_31 container. Every component is created with New,
' gets its properties inside a BeginInit/SuspendLayout … EndInit/ResumeLayout bracket, and is then
' stored in module-level WithEvents fields that other parts of the Recherche module share. The
' file also declares fields for a second layout with three check boxes and two combo boxes, which
' this method does not create.
Imports ComponentFactory
Imports ComponentFactory.Krypton
Imports DevExpress
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid

Imports DevExpress.Data
Imports System.Drawing
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.GridControl
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraTabbedMdi
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraBars.Docking
Imports System.Drawing.Design
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.ViewInfo

Partial Module Recherche
    ''' <summary>
    ''' Declared WithEvents, so Handles clauses anywhere in the partial module Recherche can bind to
    ''' their events once these fields are assigned. This method never assigns them, so they stay
    ''' Nothing until some other code creates them.
    ''' </summary>
    Friend WithEvents lcselectionPrelEncours As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents ceselectionPrelEncoursRemisEtNonExecutes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceselectionPrelEncoursEnAttente As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboselectionPrelEncoursGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cboselectionPrelEncoursCodeDestinataire As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents ceselectionPrelEncoursRemisEtExecutes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcgselectionPrelEncours As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiselectionPrelEncoursSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionPrelEncoursCodeDestinataire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionPrelEncours4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionPrelEncoursEnAttente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionPrelEncoursRemisEtNonExecutes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionPrelEncours2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionPrelEncoursPourLeGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionPrelEncoursRemisEtExecutes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionPrelEncours1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionPrelEncours3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcselectionPrelEncours As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' Each call creates a new set of controls and reassigns the shared fields. Because it also
    ''' adds a new panel to kpSearch_31, a second call would put a second panel in that container.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheVIREUR_VIREMENT_EN_ATTENTE()

        lcsearchVirEuroEnAttente = New DevExpress.XtraLayout.LayoutControl
        cbosearchVirEuroEnAttente = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        lcgsearchVirEuroEnAttente = New DevExpress.XtraLayout.LayoutControlGroup
        lcisearchVirEuroEnAttentePourLaDate = New DevExpress.XtraLayout.LayoutControlItem
        esisearchVirEuroEnAttente1 = New DevExpress.XtraLayout.EmptySpaceItem
        esisearchVirEuroEnAttente2 = New DevExpress.XtraLayout.EmptySpaceItem
        esisearchVirEuroEnAttenteSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem
        pcsearchVirEuroEnAttente = New DevExpress.XtraEditors.PanelControl
        ' Initialization and layout are suspended before any property is set. The layout control
        ' then resolves item sizes and positions once, at EndInit, instead of after every
        ' assignment.
        CType(lcsearchVirEuroEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        lcsearchVirEuroEnAttente.SuspendLayout()
        CType(lcgsearchVirEuroEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchVirEuroEnAttentePourLaDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchVirEuroEnAttente1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchVirEuroEnAttente2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchVirEuroEnAttenteSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcsearchVirEuroEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        pcsearchVirEuroEnAttente.SuspendLayout()
        ' The host container is suspended too, because the new panel is added to it further down.
        ' That avoids a layout pass while the child tree is still incomplete.
        General.gfrmMainForm.kpSearch_31.SuspendLayout()
        '
        'lcsearchVirEuroEnAttente
        '
        lcsearchVirEuroEnAttente.AllowCustomizationMenu = False
        ' The combo box has to be in the layout control's Controls collection before a layout item
        ' can host it. The item further down links the two through its Control property.
        lcsearchVirEuroEnAttente.Controls.Add(cbosearchVirEuroEnAttente)
        ' Both this control and the outer panel fill their parents. The 1039x69 sizes set here
        ' only serve as the starting geometry; the real size follows kpSearch_31.
        lcsearchVirEuroEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        lcsearchVirEuroEnAttente.Location = New System.Drawing.Point(0, 0)
        lcsearchVirEuroEnAttente.Name = "lcsearchVirEuroEnAttente"
        lcsearchVirEuroEnAttente.Root = lcgsearchVirEuroEnAttente
        lcsearchVirEuroEnAttente.Size = New System.Drawing.Size(1039, 69)
        lcsearchVirEuroEnAttente.TabIndex = 2
        ' Name and Text are literal strings that differ from the field names. Any lookup by
        ' control name must use these strings, not the identifiers.
        lcsearchVirEuroEnAttente.Text = "lcselectionVirementGroupeDeBenef"
        '
        'cbosearchVirEuroEnAttente
        '
        cbosearchVirEuroEnAttente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' With DropDownList style, the user can only choose existing entries, and this method adds
        ' none. The open list is 292 pixels wide while the closed box is 179, so long entries stay
        ' readable.
        cbosearchVirEuroEnAttente.DropDownWidth = 292
        cbosearchVirEuroEnAttente.FormattingEnabled = False
        ' y = 35 is the item's top (30) plus its top padding (5).
        cbosearchVirEuroEnAttente.Location = New System.Drawing.Point(157, 35)
        cbosearchVirEuroEnAttente.Name = "cbosearchVirEuroEnAttente"
        ' Width 179 is the item width 341 minus the control's x position 157 minus the right
        ' padding 5. Height 21 fits inside the 32-pixel item after 5 pixels of padding above and
        ' below.
        cbosearchVirEuroEnAttente.Size = New System.Drawing.Size(179, 21)
        cbosearchVirEuroEnAttente.TabIndex = 4
        '
        'lcgsearchVirEuroEnAttente
        '
        lcgsearchVirEuroEnAttente.CustomizationFormText = "Root"
        ' The root group shows neither border nor caption, so only its items are visible.
        lcgsearchVirEuroEnAttente.GroupBordersVisible = False
        ' The four items tile the 1039x69 area exactly. The header (0,0, 341x30) sits above the
        ' combo row (0,30, 341x32), which ends at y = 62. The right spacer covers x 341..1039 (341
        ' + 698), and the bottom spacer covers y 62..69.
        lcgsearchVirEuroEnAttente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lcisearchVirEuroEnAttentePourLaDate, esisearchVirEuroEnAttente1, esisearchVirEuroEnAttente2, esisearchVirEuroEnAttenteSelectionnezVosCriteres})
        lcgsearchVirEuroEnAttente.Location = New System.Drawing.Point(0, 0)
        lcgsearchVirEuroEnAttente.Name = "lcgsearchVirEuroEnAttente"
        lcgsearchVirEuroEnAttente.Size = New System.Drawing.Size(1039, 69)
        ' Zero spacing between items is what lets the sizes and locations above add up without
        ' gaps.
        lcgsearchVirEuroEnAttente.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgsearchVirEuroEnAttente.Text = "lcgsearchVirEuroEnAttente"
        lcgsearchVirEuroEnAttente.TextVisible = False
        '
        'lcisearchVirEuroEnAttentePourLaDate
        '
        lcisearchVirEuroEnAttentePourLaDate.Control = cbosearchVirEuroEnAttente
        lcisearchVirEuroEnAttentePourLaDate.CustomizationFormText = "Pour la date d'exécution :"
        lcisearchVirEuroEnAttentePourLaDate.Location = New System.Drawing.Point(0, 30)
        ' A MaxSize width of 0 leaves the width unbounded while capping the height at 32; MinSize
        ' keeps the width at 249 or more. These limits apply only because SizeConstraintsType is
        ' Custom.
        lcisearchVirEuroEnAttentePourLaDate.MaxSize = New System.Drawing.Size(0, 32)
        lcisearchVirEuroEnAttentePourLaDate.MinSize = New System.Drawing.Size(249, 32)
        lcisearchVirEuroEnAttentePourLaDate.Name = "lcisearchVirementEnAttentePourLaDateDExecution"
        ' The 30-pixel left padding indents the label and combo under the bold header, which has
        ' only 5 on its left.
        lcisearchVirEuroEnAttentePourLaDate.Padding = New DevExpress.XtraLayout.Utils.Padding(30, 5, 5, 5)
        lcisearchVirEuroEnAttentePourLaDate.Size = New System.Drawing.Size(341, 32)
        lcisearchVirEuroEnAttentePourLaDate.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchVirEuroEnAttentePourLaDate.Text = "Pour la date d'exécution :"
        ' A label width of 123 is also used as the header's text width. That keeps the two rows'
        ' text columns the same width.
        lcisearchVirEuroEnAttentePourLaDate.TextSize = New System.Drawing.Size(123, 13)
        '
        'esisearchVirEuroEnAttente1
        '
        esisearchVirEuroEnAttente1.CustomizationFormText = "esisearchVirementEnAttente2"
        ' The bottom spacer spans the full width and supplies the last 7 pixels of height below
        ' the combo row.
        esisearchVirEuroEnAttente1.Location = New System.Drawing.Point(0, 62)
        esisearchVirEuroEnAttente1.MinSize = New System.Drawing.Size(110, 1)
        ' This item's Name ends in 2, and the next spacer's Name ends in 1, the reverse of their
        ' field names. Name-based lookups must follow these strings.
        esisearchVirEuroEnAttente1.Name = "esisearchVirementEnAttente2"
        esisearchVirEuroEnAttente1.Size = New System.Drawing.Size(1039, 7)
        esisearchVirEuroEnAttente1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchVirEuroEnAttente1.Text = "esisearchVirementEnAttente2"
        esisearchVirEuroEnAttente1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esisearchVirEuroEnAttente2
        '
        esisearchVirEuroEnAttente2.CustomizationFormText = "esisearchVirementEnAttente1"
        ' The right spacer absorbs all remaining width (698 of 1039) for the first 62 pixels. With
        ' a minimum of 1x30 it can shrink so that the left column keeps its width.
        esisearchVirEuroEnAttente2.Location = New System.Drawing.Point(341, 0)
        esisearchVirEuroEnAttente2.MinSize = New System.Drawing.Size(1, 30)
        esisearchVirEuroEnAttente2.Name = "esisearchVirementEnAttente1"
        esisearchVirEuroEnAttente2.Size = New System.Drawing.Size(698, 62)
        esisearchVirEuroEnAttente2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchVirEuroEnAttente2.Text = "esisearchVirementEnAttente1"
        esisearchVirEuroEnAttente2.TextSize = New System.Drawing.Size(0, 0)
        '
        'esisearchVirEuroEnAttenteSelectionnezVosCriteres
        '
        esisearchVirEuroEnAttenteSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Without UseFont set to True, the bold Tahoma font assigned above is ignored and the
        ' caption uses the default appearance.
        esisearchVirEuroEnAttenteSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esisearchVirEuroEnAttenteSelectionnezVosCriteres.CustomizationFormText = "Sélectionnez vos critères de recherche"
        esisearchVirEuroEnAttenteSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        ' The header's height is locked at 30 (MaxSize height 30, width 0 meaning no limit) and
        ' its width must stay at 233 or more.
        esisearchVirEuroEnAttenteSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 30)
        esisearchVirEuroEnAttenteSelectionnezVosCriteres.MinSize = New System.Drawing.Size(233, 30)
        esisearchVirEuroEnAttenteSelectionnezVosCriteres.Name = "esisearchVirementEnAttenteSelectionnezVosCriteres"
        esisearchVirEuroEnAttenteSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        esisearchVirEuroEnAttenteSelectionnezVosCriteres.Size = New System.Drawing.Size(341, 30)
        esisearchVirEuroEnAttenteSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchVirEuroEnAttenteSelectionnezVosCriteres.Text = "Sélectionnez vos critères de recherche"
        ' A text height of 0 with TextVisible set to True still draws the caption. The 123 width
        ' matches the label width of the combo row.
        esisearchVirEuroEnAttenteSelectionnezVosCriteres.TextSize = New System.Drawing.Size(123, 0)
        ' Empty space items hide their text by default; showing it turns this spacer into the
        ' caption row.
        esisearchVirEuroEnAttenteSelectionnezVosCriteres.TextVisible = True
        '
        'pcsearchVirEuroEnAttente
        '
        pcsearchVirEuroEnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The panel hosts the layout control; the panel, not the layout control, is what goes into
        ' kpSearch_31.
        pcsearchVirEuroEnAttente.Controls.Add(lcsearchVirEuroEnAttente)
        pcsearchVirEuroEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        pcsearchVirEuroEnAttente.Location = New System.Drawing.Point(0, 0)
        pcsearchVirEuroEnAttente.Name = "pcsearchVirEuroEnAttente"
        pcsearchVirEuroEnAttente.Size = New System.Drawing.Size(1039, 69)
        pcsearchVirEuroEnAttente.TabIndex = 5
        ' The panel is added before EndInit and ResumeLayout, so the first real layout pass
        ' already sees the full parent chain and sizes.
        General.gfrmMainForm.kpSearch_31.Controls.Add(pcsearchVirEuroEnAttente)
        CType(lcsearchVirEuroEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        ' The layout control resumes without forcing a layout. The panel and host then resume with
        ' True, which runs the pending layout from the outside in.
        lcsearchVirEuroEnAttente.ResumeLayout(False)
        CType(lcgsearchVirEuroEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchVirEuroEnAttentePourLaDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchVirEuroEnAttente1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchVirEuroEnAttente2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchVirEuroEnAttenteSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcsearchVirEuroEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        pcsearchVirEuroEnAttente.ResumeLayout(True)
        General.gfrmMainForm.kpSearch_31.ResumeLayout(True)

    End Sub
    ''' <summary>
    ''' These fields hold the controls built above, so code elsewhere in the module can read the
    ''' combo box's selection or handle its events.
    ''' </summary>
    Friend WithEvents lcsearchVirEuroEnAttente As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents cbosearchVirEuroEnAttente As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lcgsearchVirEuroEnAttente As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcisearchVirEuroEnAttentePourLaDate As DevExpress.XtraLayout.LayoutControlItem
End Module
