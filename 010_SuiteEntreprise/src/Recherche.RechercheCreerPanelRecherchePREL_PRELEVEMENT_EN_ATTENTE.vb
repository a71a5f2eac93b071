' Builds the search-criteria panel for pending PREL_PRELEVEMENT entries entirely in code. A
' DevExpress LayoutControl arranges a bold heading, a labelled execution-date drop-down and two
' spacer items. That layout sits inside a borderless PanelControl, which is docked into the main
' form's kpSearch_41 host. The Sub follows the designer order: create every component, call
' BeginInit and SuspendLayout, set properties, then EndInit and ResumeLayout, so layout is
' computed once with all items present. All components live in module-level WithEvents fields of
' Recherche, shared with the rest of the module.
Imports DevExpress.XtraLayout
Imports DevExpress.Utils
Imports System.Data.OleDb
Imports DevExpress.Utils.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports tiConstantes
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Repository
Imports TurboDLL
Imports ComponentFactory.Krypton.Toolkit
Imports System.Data.SqlClient


Partial Module Recherche

	''' <summary>
	''' WithEvents fields for a second selection layout (check edits, Krypton combo boxes, layout
	''' items, spacers and a panel). As WithEvents, any Handles clause bound to them follows
	''' whichever instance is currently assigned.
	''' </summary>
	Friend WithEvents lcselectionVirementEncours As DevExpress.XtraLayout.LayoutControl
	Friend WithEvents ceselectionVirementEncoursRemiseEtNonExecutes As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents ceselectionVirementEncoursEnAttente As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents cboselectionVirementEncoursPourLeGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
	Friend WithEvents cboselectionVirementEncoursCodeBenef As ComponentFactory.Krypton.Toolkit.KryptonComboBox

	Friend WithEvents ceselectionVirementEncoursRemisEtExecutes As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents lcgselectionVirementEncours As DevExpress.XtraLayout.LayoutControlGroup
	Friend WithEvents esiselectionVirementEncoursSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents lciselectionVirementEncoursCodeBenef As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents esiselectionVirementEncours4 As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents lciselectionVirementEncoursEnAttente As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents lciselectionVirementEncoursRemisEtNonExecutes As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents esiselectionVirementEncours2 As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents lciselectionVirementEncoursPourLeGroupe As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents lciselectionVirementEncoursRemisEtExecutes As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents esiselectionVirementEncours1 As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents esiselectionVirementEncours3 As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents pcselectionVirementEncours As DevExpress.XtraEditors.PanelControl


	''' <summary>
	''' Each call creates fresh component instances, rebinds the module fields to them and adds one
	''' more panel to kpSearch_41. The execution-date combo box receives no items here.
	''' </summary>
	Private Sub RechercheCreerPanelRecherchePREL_PRELEVEMENT_EN_ATTENTE()

		lcsearchPrelEnAttente = New DevExpress.XtraLayout.LayoutControl()
		cbosearchPrelEnAttenteDateExecution = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
		lcgsearchPrelEnAttente = New DevExpress.XtraLayout.LayoutControlGroup()
		lcisearchPrelEnAttentePourLaDate = New DevExpress.XtraLayout.LayoutControlItem()
		esisearchPrelEnAttente1 = New DevExpress.XtraLayout.EmptySpaceItem()
		esisearchPrelEnAttente2 = New DevExpress.XtraLayout.EmptySpaceItem()
		esisearchPrelEnAttentesearchnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem()
		pcsearchPrelEnAttente = New DevExpress.XtraEditors.PanelControl
		' BeginInit and SuspendLayout on every component stop DevExpress and WinForms from
		' recomputing layout after each property assignment until the matching EndInit and
		' ResumeLayout calls at the end.
		CType(lcsearchPrelEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
		lcsearchPrelEnAttente.SuspendLayout()
		CType(lcgsearchPrelEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(lcisearchPrelEnAttentePourLaDate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(esisearchPrelEnAttente1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(esisearchPrelEnAttente2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(esisearchPrelEnAttentesearchnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(pcsearchPrelEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
		pcsearchPrelEnAttente.SuspendLayout()
		' The host is suspended too, so docking the new panel into it does not trigger a layout
		' pass before the panel is fully configured.
		General.gfrmMainForm.kpSearch_41.SuspendLayout()
		' 
		' lcsearchPrelEnAttente
		' 
		lcsearchPrelEnAttente.AllowCustomizationMenu = False
		' The combo box must be a child of the LayoutControl before a LayoutControlItem can host
		' it through its Control property.
		lcsearchPrelEnAttente.Controls.Add(cbosearchPrelEnAttenteDateExecution)
		' Dock Fill makes the layout track the panel's size, so the 1197x70 given below only
		' serves until the first docked layout.
		lcsearchPrelEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
		lcsearchPrelEnAttente.Location = New System.Drawing.Point(0, 0)
		lcsearchPrelEnAttente.Name = "lcsearchPrelEnAttente"
		lcsearchPrelEnAttente.Root = lcgsearchPrelEnAttente
		lcsearchPrelEnAttente.Size = New System.Drawing.Size(1197, 70)
		lcsearchPrelEnAttente.TabIndex = 5
		lcsearchPrelEnAttente.Text = "lcselectionVirementGroupeDeBenef"

		' 
		' cbosearchPrelEnAttenteDateExecution
		' 
		cbosearchPrelEnAttenteDateExecution.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		' The drop-down list is 292 pixels wide against a 231-pixel box, so longer entries stay
		' readable. DropDownList restricts the choice to listed items.
		cbosearchPrelEnAttenteDateExecution.DropDownWidth = 292
		cbosearchPrelEnAttenteDateExecution.FormattingEnabled = False
		' The position follows from the hosting item. The top, 35, is the item's top 30 plus its
		' top padding 5. The left, 157, lies past the item's left padding 30 plus the 123-pixel
		' label.
		cbosearchPrelEnAttenteDateExecution.Location = New System.Drawing.Point(157, 35)
		cbosearchPrelEnAttenteDateExecution.Name = "cbosearchPrelEnAttenteDateExecution"
		cbosearchPrelEnAttenteDateExecution.Size = New System.Drawing.Size(231, 21)
		cbosearchPrelEnAttenteDateExecution.TabIndex = 4
		' 
		' lcgsearchPrelEnAttente
		' 
		lcgsearchPrelEnAttente.CustomizationFormText = "Root"
		lcgsearchPrelEnAttente.GroupBordersVisible = False
		' The four items tile the 1197x70 root. The heading takes 393x30 at the top left, the date
		' item 393x32 below it, the right spacer 804x62, and the bottom spacer the full width
		' below.
		lcgsearchPrelEnAttente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lcisearchPrelEnAttentePourLaDate, esisearchPrelEnAttente1, esisearchPrelEnAttente2, esisearchPrelEnAttentesearchnezVosCriteres})
		lcgsearchPrelEnAttente.Location = New System.Drawing.Point(0, 0)
		lcgsearchPrelEnAttente.Name = "Root"
		lcgsearchPrelEnAttente.Size = New System.Drawing.Size(1197, 70)
		lcgsearchPrelEnAttente.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
		lcgsearchPrelEnAttente.Text = "Root"
		lcgsearchPrelEnAttente.TextVisible = False
		' 
		' lcisearchPrelEnAttentePourLaDate
		' 
		lcisearchPrelEnAttentePourLaDate.Control = cbosearchPrelEnAttenteDateExecution
		lcisearchPrelEnAttentePourLaDate.CustomizationFormText = "Pour la date d'exécution :"
		lcisearchPrelEnAttentePourLaDate.Location = New System.Drawing.Point(0, 30)
		' A zero max width means the width is unconstrained while the height stays pinned at 32.
		' The Custom constraints type below is what makes these Min and Max sizes apply.
		lcisearchPrelEnAttentePourLaDate.MaxSize = New System.Drawing.Size(0, 32)
		lcisearchPrelEnAttentePourLaDate.MinSize = New System.Drawing.Size(249, 32)
		lcisearchPrelEnAttentePourLaDate.Name = "lcisearchVirementEnAttentePourLaDateDExecution"
		' The 30-pixel left padding indents the date row relative to the heading, whose left
		' padding is 5.
		lcisearchPrelEnAttentePourLaDate.Padding = New DevExpress.XtraLayout.Utils.Padding(30, 5, 5, 5)
		lcisearchPrelEnAttentePourLaDate.Size = New System.Drawing.Size(393, 32)
		lcisearchPrelEnAttentePourLaDate.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
		lcisearchPrelEnAttentePourLaDate.Text = "Pour la date d'exécution :"
		lcisearchPrelEnAttentePourLaDate.TextSize = New System.Drawing.Size(123, 13)
		' 
		' esisearchPrelEnAttente1
		' 
		esisearchPrelEnAttente1.CustomizationFormText = "esisearchVirementEnAttente2"
		' The bottom strip starts at 62 (30 heading plus 32 date row) and is 8 high, filling the
		' root's height to 70.
		esisearchPrelEnAttente1.Location = New System.Drawing.Point(0, 62)
		esisearchPrelEnAttente1.MinSize = New System.Drawing.Size(110, 1)
		esisearchPrelEnAttente1.Name = "esisearchVirementEnAttente2"
		esisearchPrelEnAttente1.Size = New System.Drawing.Size(1197, 8)
		esisearchPrelEnAttente1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
		esisearchPrelEnAttente1.Text = "esisearchVirementEnAttente2"
		esisearchPrelEnAttente1.TextSize = New System.Drawing.Size(0, 0)
		' 
		' esisearchPrelEnAttente2
		' 
		esisearchPrelEnAttente2.CustomizationFormText = "esisearchVirementEnAttente1"
		' Placed at x 393 with width 804, this spacer fills the rest of the 1197 width beside both
		' the heading and the date row (62 = 30 + 32 high).
		esisearchPrelEnAttente2.Location = New System.Drawing.Point(393, 0)
		esisearchPrelEnAttente2.MinSize = New System.Drawing.Size(1, 30)
		esisearchPrelEnAttente2.Name = "esisearchVirementEnAttente1"
		esisearchPrelEnAttente2.Size = New System.Drawing.Size(804, 62)
		esisearchPrelEnAttente2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
		esisearchPrelEnAttente2.Text = "esisearchVirementEnAttente1"
		esisearchPrelEnAttente2.TextSize = New System.Drawing.Size(0, 0)
		' 
		' esisearchPrelEnAttentesearchnezVosCriteres
		' 
		esisearchPrelEnAttentesearchnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		esisearchPrelEnAttentesearchnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
		esisearchPrelEnAttentesearchnezVosCriteres.CustomizationFormText = "Sélectionnez vos critères de recherche"
		esisearchPrelEnAttentesearchnezVosCriteres.Location = New System.Drawing.Point(0, 0)
		esisearchPrelEnAttentesearchnezVosCriteres.MaxSize = New System.Drawing.Size(0, 30)
		esisearchPrelEnAttentesearchnezVosCriteres.MinSize = New System.Drawing.Size(233, 30)
		esisearchPrelEnAttentesearchnezVosCriteres.Name = "esisearchVirementEnAttenteSelectionnezVosCriteres"
		esisearchPrelEnAttentesearchnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
		esisearchPrelEnAttentesearchnezVosCriteres.Size = New System.Drawing.Size(393, 30)
		esisearchPrelEnAttentesearchnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
		esisearchPrelEnAttentesearchnezVosCriteres.Text = "Sélectionnez vos critères de recherche"
		' The 123-pixel text width matches the date label's TextSize, keeping the two captions
		' aligned.
		esisearchPrelEnAttentesearchnezVosCriteres.TextSize = New System.Drawing.Size(123, 0)
		esisearchPrelEnAttentesearchnezVosCriteres.TextVisible = True
		' 
		' pcsearchPrelEnAttente
		' 
		pcsearchPrelEnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		' The panel owns the LayoutControl, and both are docked Fill, so resizing kpSearch_41
		' propagates down to the layout.
		pcsearchPrelEnAttente.Controls.Add(lcsearchPrelEnAttente)
		pcsearchPrelEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
		pcsearchPrelEnAttente.Location = New System.Drawing.Point(0, 0)
		pcsearchPrelEnAttente.Name = "pcsearchPrelEnAttente"
		pcsearchPrelEnAttente.Size = New System.Drawing.Size(1197, 70)
		pcsearchPrelEnAttente.TabIndex = 5
		' Attaching the panel to the main form's host is what makes the search criteria visible.
		' It happens before any EndInit so the whole tree initializes together.
		General.gfrmMainForm.kpSearch_41.Controls.Add(pcsearchPrelEnAttente)

		CType(lcsearchPrelEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
		' ResumeLayout(False) leaves the LayoutControl's pending layout to the outer
		' ResumeLayout(True) calls. Those force one layout pass from the panel and then from the
		' host.
		lcsearchPrelEnAttente.ResumeLayout(False)
		CType(lcgsearchPrelEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
		CType(lcisearchPrelEnAttentePourLaDate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(esisearchPrelEnAttente1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(esisearchPrelEnAttente2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(esisearchPrelEnAttentesearchnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
		CType(pcsearchPrelEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
		pcsearchPrelEnAttente.ResumeLayout(True)
		' The host resumes last, after every child has finished initializing, so it lays out the
		' complete tree once.
		General.gfrmMainForm.kpSearch_41.ResumeLayout(True)
	End Sub


	''' <summary>
	''' Fields holding the components built above. WithEvents lets handlers declared with Handles
	''' follow the new instances each time the Sub reassigns them.
	''' </summary>
	Friend WithEvents lcsearchPrelEnAttente As LayoutControl
	Friend WithEvents cbosearchPrelEnAttenteDateExecution As KryptonComboBox

	Friend WithEvents lcgsearchPrelEnAttente As LayoutControlGroup
	Friend WithEvents lcisearchPrelEnAttentePourLaDate As LayoutControlItem
	Friend WithEvents esisearchPrelEnAttente1 As EmptySpaceItem

End Module
