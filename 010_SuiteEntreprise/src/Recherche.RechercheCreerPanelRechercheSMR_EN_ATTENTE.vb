' Builds the search panel for pending SMR items in code. The panel is a DevExpress layout control
' holding one Krypton drop-down for the execution date, with a bold caption above it and spacer
' items around it, all wrapped in a borderless panel docked into the main form's kpSearch_SMR1
' host. The method stores every control in the module-level WithEvents fields declared after it,
' so other code in the Recherche module reads the chosen date and handles events through those
' fields. It suspends initialization and layout on every part, sets their properties, attaches the
' panel to the host, then ends initialization and resumes layout, outermost containers last. The
' first region declares fields for a separate euro transfers selection panel made of check
' editors, combo boxes and layout items.
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports System.Drawing
Imports System.Windows.Forms
Partial Module Recherche
#Region "Panel de selection des virements en euros en cours"
    ''' <summary>
    ''' Fields for the euro transfers selection panel: three check editors, combo boxes for group
    ''' and beneficiary code, and the layout group, items and spacers that would arrange them. Being
    ''' WithEvents, they can be named in Handles clauses anywhere in the Recherche module.
    ''' </summary>
    Friend WithEvents lcselectionEuroVirEncours As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents ceselectionEuroVirEncoursRemisEtNonExecutes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceselectionEuroVirEncoursEnAttente As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboselectionEuroVirEncoursGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cboselectionEuroVirEncoursCodeBenef As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents ceselectionEuroVirEncoursRemisEtExecutes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcgselectionEuroVirEncours As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiselectionEuroVirEncoursSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionEuroVirEncoursCodeBeneficiaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionEuroVirEncours4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionEuroVirEncoursEnAttente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionEuroVirEncoursRemisEtNonExecutes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionEuroVirEncours2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionEuroVirEncoursPourLeGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionEuroVirEncoursRemisEtExecutes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionEuroVirEncours1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionEuroVirEncours3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcselectionEuroVirEncours As DevExpress.XtraEditors.PanelControl
#End Region

#Region "Panel de recherche des SMR EN ATTENTE"
    ''' <summary>
    ''' Each call creates new instances, overwrites the fields and adds another panel to
    ''' kpSearch_SMR1. Running it twice therefore leaves two panels in the host, with the fields
    ''' pointing only at the second. General.gfrmMainForm must already be set, or reaching its host
    ''' panel throws.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheSMR_EN_ATTENTE()
        lcsearchSMREnAttente = New DevExpress.XtraLayout.LayoutControl()
        cbosearchSMREnAttenteDateExecution = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        lcgsearchSMREnAttente = New DevExpress.XtraLayout.LayoutControlGroup()
        lcisearchSMREnAttentePourLaDate = New DevExpress.XtraLayout.LayoutControlItem()
        esisearchSMREnAttenteSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem()
        esisearchSMREnAttente2 = New DevExpress.XtraLayout.EmptySpaceItem()
        esisearchSMREnAttente3 = New DevExpress.XtraLayout.EmptySpaceItem()
        pcsearchSMREnAttente = New DevExpress.XtraEditors.PanelControl()
        ' BeginInit and SuspendLayout defer each component's internal layout while properties are
        ' assigned one by one. Without them, the layout control would recompute positions after
        ' each assignment, against partly set sizes.
        CType(lcsearchSMREnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        lcsearchSMREnAttente.SuspendLayout()
        CType(lcgsearchSMREnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchSMREnAttentePourLaDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchSMREnAttenteSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchSMREnAttente2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchSMREnAttente3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcsearchSMREnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        pcsearchSMREnAttente.SuspendLayout()
        ' The host is suspended as well, because the finished panel is added to it at the end and
        ' it should lay out only once.
        General.gfrmMainForm.kpSearch_SMR1.SuspendLayout()
        '
        'lcsearchSMREnAttente
        '
        lcsearchSMREnAttente.AllowCustomizationMenu = False
        ' The combo becomes a child of the layout control here and is later bound to a layout item
        ' through its Control property; from then on the item, not the combo's own Location,
        ' decides where it sits.
        lcsearchSMREnAttente.Controls.Add(cbosearchSMREnAttenteDateExecution)
        lcsearchSMREnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        lcsearchSMREnAttente.Location = New System.Drawing.Point(0, 0)
        lcsearchSMREnAttente.Name = "lcsearchSMREnAttente"
        ' Root is the group holding all items; its 1142x72 size equals the control's, so the item
        ' coordinates below are measured across the whole panel.
        lcsearchSMREnAttente.Root = lcgsearchSMREnAttente
        lcsearchSMREnAttente.Size = New System.Drawing.Size(1142, 72)
        lcsearchSMREnAttente.TabIndex = 5
        lcsearchSMREnAttente.Text = "lcselectionDREGroupeDeDest"
        '
        'cbosearchSMREnAttenteDateExecution
        '
        cbosearchSMREnAttenteDateExecution.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' With the DropDownList style set above, the user can only pick an existing entry; this
        ' method adds no items, so the list starts empty.
        cbosearchSMREnAttenteDateExecution.DropDownWidth = 292
        cbosearchSMREnAttenteDateExecution.FormattingEnabled = False
        cbosearchSMREnAttenteDateExecution.Location = New System.Drawing.Point(157, 35)
        cbosearchSMREnAttenteDateExecution.Name = "cbosearchSMREnAttenteDateExecution"
        cbosearchSMREnAttenteDateExecution.Size = New System.Drawing.Size(213, 21)
        cbosearchSMREnAttenteDateExecution.TabIndex = 4
        '
        'lcgsearchSMREnAttente
        '
        lcgsearchSMREnAttente.CustomizationFormText = "Root"
        lcgsearchSMREnAttente.GroupBordersVisible = False
        ' The four items tile the 1142x72 root exactly: caption at (0,0) 375x30, date row at
        ' (0,30) 375x32, bottom spacer at (0,62) 1142x10, right spacer at (375,0) 767x62. Widths
        ' 375+767 and heights 30+32+10 add up, so resizing one item without the others leaves gaps
        ' or overlaps.
        lcgsearchSMREnAttente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lcisearchSMREnAttentePourLaDate, esisearchSMREnAttenteSelectionnezVosCriteres, esisearchSMREnAttente2, esisearchSMREnAttente3})
        lcgsearchSMREnAttente.Location = New System.Drawing.Point(0, 0)
        lcgsearchSMREnAttente.Name = "Root"
        lcgsearchSMREnAttente.Size = New System.Drawing.Size(1142, 72)
        ' Zero spacing lets items touch, which is what keeps the coordinates above gap-free.
        lcgsearchSMREnAttente.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgsearchSMREnAttente.Text = "Root"
        lcgsearchSMREnAttente.TextVisible = False
        '
        'lcisearchSMREnAttentePourLaDate
        '
        lcisearchSMREnAttentePourLaDate.Control = cbosearchSMREnAttenteDateExecution
        lcisearchSMREnAttentePourLaDate.CustomizationFormText = "Pour la date d'exécution :"
        lcisearchSMREnAttentePourLaDate.Location = New System.Drawing.Point(0, 30)
        ' With SizeConstraintsType.Custom these limits apply: a zero width in MaxSize leaves width
        ' unconstrained from 249 up, while equal min and max heights pin the row at 32.
        lcisearchSMREnAttentePourLaDate.MaxSize = New System.Drawing.Size(0, 32)
        lcisearchSMREnAttentePourLaDate.MinSize = New System.Drawing.Size(249, 32)
        lcisearchSMREnAttentePourLaDate.Name = "lcisearchDREEnAttentePourLaDateDExecution"
        ' The 30-pixel left padding indents the date label under the caption, whose own left
        ' padding is 5.
        lcisearchSMREnAttentePourLaDate.Padding = New DevExpress.XtraLayout.Utils.Padding(30, 5, 5, 5)
        lcisearchSMREnAttentePourLaDate.Size = New System.Drawing.Size(375, 32)
        lcisearchSMREnAttentePourLaDate.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchSMREnAttentePourLaDate.Text = "Pour la date d'exécution :"
        ' This 123-pixel label width equals the caption's TextSize width, so both texts start from
        ' the same column width.
        lcisearchSMREnAttentePourLaDate.TextSize = New System.Drawing.Size(123, 13)
        '
        'esisearchSMREnAttenteSelectionnezVosCriteres
        '
        esisearchSMREnAttenteSelectionnezVosCriteres.CustomizationFormText = "esisearchDREEnAttente2"
        ' Full-width spacer under the date row that gives the 10-pixel bottom margin; its MinSize
        ' lets it shrink to 1 pixel high.
        esisearchSMREnAttenteSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 62)
        esisearchSMREnAttenteSelectionnezVosCriteres.MinSize = New System.Drawing.Size(110, 1)
        esisearchSMREnAttenteSelectionnezVosCriteres.Name = "esisearchDREEnAttente2"
        esisearchSMREnAttenteSelectionnezVosCriteres.Size = New System.Drawing.Size(1142, 10)
        esisearchSMREnAttenteSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchSMREnAttenteSelectionnezVosCriteres.Text = "esisearchDREEnAttente2"
        esisearchSMREnAttenteSelectionnezVosCriteres.TextSize = New System.Drawing.Size(0, 0)
        '
        'esisearchSMREnAttente2
        '
        esisearchSMREnAttente2.CustomizationFormText = "esisearchDREEnAttente1"
        ' Fills the 767 pixels to the right of the 375-wide left column, across the full 62-pixel
        ' height of the caption and date rows.
        esisearchSMREnAttente2.Location = New System.Drawing.Point(375, 0)
        esisearchSMREnAttente2.MinSize = New System.Drawing.Size(1, 30)
        esisearchSMREnAttente2.Name = "esisearchDREEnAttente1"
        esisearchSMREnAttente2.Size = New System.Drawing.Size(767, 62)
        esisearchSMREnAttente2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchSMREnAttente2.Text = "esisearchDREEnAttente1"
        esisearchSMREnAttente2.TextSize = New System.Drawing.Size(0, 0)
        '
        'esisearchSMREnAttente3
        '
        esisearchSMREnAttente3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        esisearchSMREnAttente3.AppearanceItemCaption.Options.UseFont = True
        esisearchSMREnAttente3.CustomizationFormText = "Sélectionnez vos critères de recherche"
        esisearchSMREnAttente3.Location = New System.Drawing.Point(0, 0)
        ' Height is fixed at 30 by equal min and max heights, while width can grow from 233.
        esisearchSMREnAttente3.MaxSize = New System.Drawing.Size(0, 30)
        esisearchSMREnAttente3.MinSize = New System.Drawing.Size(233, 30)
        esisearchSMREnAttente3.Name = "esisearchSMREnAttente3"
        esisearchSMREnAttente3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        esisearchSMREnAttente3.Size = New System.Drawing.Size(375, 30)
        esisearchSMREnAttente3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchSMREnAttente3.Text = "Sélectionnez vos critères de recherche"
        esisearchSMREnAttente3.TextSize = New System.Drawing.Size(123, 0)
        esisearchSMREnAttente3.TextVisible = True
        '
        'pcsearchSMREnAttente
        '
        pcsearchSMREnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The layout control fills this borderless panel, which in turn fills kpSearch_SMR1, so
        ' the host's size sets the search area's real size.
        pcsearchSMREnAttente.Controls.Add(lcsearchSMREnAttente)
        pcsearchSMREnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        pcsearchSMREnAttente.Location = New System.Drawing.Point(0, 0)
        pcsearchSMREnAttente.Name = "pcsearchSMREnAttente"
        pcsearchSMREnAttente.Size = New System.Drawing.Size(1142, 72)
        pcsearchSMREnAttente.TabIndex = 5
        ' The panel is attached while everything is still suspended, so the host performs a single
        ' layout once resumed.
        General.gfrmMainForm.kpSearch_SMR1.Controls.Add(pcsearchSMREnAttente)
        ' EndInit runs in the same order as BeginInit did. The layout control resumes with False,
        ' deferring its own pass, and the panel and host resume with True, so the final layout
        ' runs from the outer containers once every part is initialized.
        CType(lcsearchSMREnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        lcsearchSMREnAttente.ResumeLayout(False)
        CType(lcgsearchSMREnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchSMREnAttentePourLaDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchSMREnAttenteSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchSMREnAttente2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchSMREnAttente3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcsearchSMREnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        pcsearchSMREnAttente.ResumeLayout(True)
        General.gfrmMainForm.kpSearch_SMR1.ResumeLayout(True)
    End Sub

    ''' <summary>
    ''' These fields stay Nothing until the method above runs, so any code reading the date combo
    ''' must run after it. WithEvents lets Handles clauses elsewhere in the module attach to these
    ''' controls.
    ''' </summary>
    Friend WithEvents lcsearchSMREnAttente As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents cbosearchSMREnAttenteDateExecution As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lcgsearchSMREnAttente As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcisearchSMREnAttentePourLaDate As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esisearchSMREnAttenteSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esisearchSMREnAttente2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esisearchSMREnAttente3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcsearchSMREnAttente As DevExpress.XtraEditors.PanelControl
#End Region


End Module
