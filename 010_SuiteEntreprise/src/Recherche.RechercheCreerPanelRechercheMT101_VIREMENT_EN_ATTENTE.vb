' Builds, in code, the search-criteria panel for pending MT101 transfers and places it on the main
' form's search area gfrmMainForm.kpSearch_RFT1. The routine creates a panel control that holds a
' DevExpress layout control, whose root group arranges one execution-date combo box and three
' empty space items. Every layout object is put into BeginInit and SuspendLayout before its
' properties are set, and released with EndInit and ResumeLayout afterwards, so the layout is
' computed once from the final values. The module-level WithEvents fields declare the controls of
' a separate criteria panel.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports TurboDLL.Credits
Imports System
Imports System.Collections.Generic
Imports System.Windows.Forms

Partial Module Recherche

    ''' <summary>
    ''' WithEvents lets Handles clauses in the module attach to these controls' events once
    ''' instances are assigned. The fields describe a criteria layout with three status check boxes,
    ''' group, beneficiary-code and currency combo boxes, their layout items, spacer items and a
    ''' hosting panel.
    ''' </summary>
    Friend WithEvents lcselectionVirIntEncours As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents ceselectionVirIntEncoursRemisEtNonExecutes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceselectionVirIntEncoursEnAttente As DevExpress.XtraEditors.CheckEdit

    Friend WithEvents cboselectionVirIntEncoursPourLeGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cboselectionVirIntEncoursCodeBeneficiaire As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents ceselectionVirIntEncoursRemisEtExecutes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcgselectionVirIntEncours As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiselectionVirIntEncoursSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionVirIntEncoursCodeBeneficiaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionVirIntEncours4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionVirIntEncoursEnAttente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionVirIntEncoursRemiseEtNonExecutes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionVirIntEncours2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionVirIntEncoursPourLeGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionVirIntEncoursRemiseEtExecutes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionVirIntEncours1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionVirIntEncours3 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' The currency combo and its layout item are declared apart from the other combos but belong
    ''' to the same criteria layout.
    ''' </summary>
    Friend WithEvents cboselectionVirIntEncoursPourLaDevise As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lciselectionVirIntEncoursPourLaDevise As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcselectionVirIntEncours As DevExpress.XtraEditors.PanelControl

#Region "MT101 en attente"
    ''' <summary>
    ''' Each call creates fresh instances of every control and adds another panel to kpSearch_RFT1,
    ''' so calling it twice leaves two panels docked in the same container.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheMT101_VIREMENT_EN_ATTENTE()

        'Création du panel MT101 en attente
        lcsearchMT101EnAttente = New DevExpress.XtraLayout.LayoutControl()
        cbosearchMT101EnAttentePourLaDate = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        lcgsearchMT101EnAttente = New DevExpress.XtraLayout.LayoutControlGroup()
        lcisearchMT101EnAttentePourLaDate = New DevExpress.XtraLayout.LayoutControlItem()
        esisearchMT101EnAttente1 = New DevExpress.XtraLayout.EmptySpaceItem()
        esisearchMT101EnAttente2 = New DevExpress.XtraLayout.EmptySpaceItem()
        esisearchMT101EnAttenteSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem()
        pcsearchMt101EnAttente = New DevExpress.XtraEditors.PanelControl()

        ' Initialization is bracketed so the layout control does not recalculate after each
        ' property assignment; every BeginInit here has a matching EndInit at the end of the
        ' routine.
        CType(lcsearchMT101EnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        lcsearchMT101EnAttente.SuspendLayout()
        CType(lcgsearchMT101EnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchMT101EnAttentePourLaDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchMT101EnAttente1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchMT101EnAttente2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchMT101EnAttenteSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcsearchMt101EnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The main form's search container is also suspended (next step) so that adding the panel
        ' to it does not trigger a layout pass before all sizes are set.
        pcsearchMt101EnAttente.SuspendLayout()

        '
        'gfrmMainForm.kpSearch_RFT1
        '
        gfrmMainForm.kpSearch_RFT1.SuspendLayout()
        '
        ' lcsearchMT101EnAttente
        '


        lcsearchMT101EnAttente.AllowCustomizationMenu = False
        ' VB identifiers are case-insensitive, so cbosearchMt101EnAttentePourLaDate is the same
        ' field as cbosearchMT101EnAttentePourLaDate created above.
        lcsearchMT101EnAttente.Controls.Add(cbosearchMt101EnAttentePourLaDate)
        lcsearchMT101EnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        lcsearchMT101EnAttente.Location = New System.Drawing.Point(0, 0)
        lcsearchMT101EnAttente.Name = "lcsearchMt101EnAttente"
        ' The root group set here receives its items later in the routine; the control reads them
        ' only when initialization ends.
        lcsearchMT101EnAttente.Root = lcgsearchMt101EnAttente
        ' The design size of 1260 by 75 matches the root group and the panel; with Dock Fill the
        ' actual size follows the parent at run time.
        lcsearchMT101EnAttente.Size = New System.Drawing.Size(1260, 75)
        lcsearchMT101EnAttente.TabIndex = 4
        lcsearchMT101EnAttente.Text = "lcselectionVirementGroupeDeBenef"
        '
        ' cbosearchMT101EnAttentePourLaDate
        '
        cbosearchMT101EnAttentePourLaDate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' DropDownList lets the user pick only an existing entry; typing free text is not
        ' possible, and this routine adds no entries itself.
        cbosearchMT101EnAttentePourLaDate.DropDownWidth = 292
        cbosearchMT101EnAttentePourLaDate.FormattingEnabled = False
        ' Location and size are design values; once the combo is bound to a layout item, the
        ' layout control positions and sizes it.
        cbosearchMT101EnAttentePourLaDate.Location = New System.Drawing.Point(157, 35)
        cbosearchMT101EnAttentePourLaDate.Name = "cbosearchMt101EnAttentePourLaDate"
        cbosearchMT101EnAttentePourLaDate.Size = New System.Drawing.Size(251, 21)
        cbosearchMT101EnAttentePourLaDate.TabIndex = 4
        '
        ' lcgsearchMT101EnAttente
        '
        lcgsearchMT101EnAttente.CustomizationFormText = "Root"
        lcgsearchMT101EnAttente.GroupBordersVisible = False
        ' The four items tile the 1260 by 75 area: the caption strip at (0,0) is 413 by 30, the
        ' date row at (0,30) is 413 by 32, the right spacer at (413,0) is 847 by 62, and the
        ' bottom spacer at (0,62) is 1260 by 13, giving 413+847=1260 in width and 30+32+13=75 in
        ' height.
        lcgsearchMT101EnAttente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lcisearchMT101EnAttentePourLaDate, esisearchMT101EnAttente1, esisearchMT101EnAttente2, esisearchMT101EnAttenteSelectionnezVosCriteres})
        lcgsearchMT101EnAttente.Location = New System.Drawing.Point(0, 0)
        lcgsearchMT101EnAttente.Name = "lcgsearchMt101EnAttente"
        lcgsearchMT101EnAttente.Size = New System.Drawing.Size(1260, 75)
        ' Zero spacing keeps the items flush, so the sizes above add up exactly with no gaps
        ' between them.
        lcgsearchMT101EnAttente.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgsearchMT101EnAttente.Text = "lcgsearchMt101EnAttente"
        lcgsearchMT101EnAttente.TextVisible = False
        '
        ' lcisearchMT101EnAttentePourLaDate
        '
        lcisearchMT101EnAttentePourLaDate.Control = cbosearchMt101EnAttentePourLaDate
        lcisearchMT101EnAttentePourLaDate.CustomizationFormText = "Pour la date d'exécution :"
        lcisearchMT101EnAttentePourLaDate.Location = New System.Drawing.Point(0, 30)
        ' A width of 0 in MaxSize means no width limit, while the height is held at exactly 32
        ' because MinSize and MaxSize share that height.
        lcisearchMT101EnAttentePourLaDate.MaxSize = New System.Drawing.Size(0, 32)
        lcisearchMT101EnAttentePourLaDate.MinSize = New System.Drawing.Size(249, 32)
        lcisearchMT101EnAttentePourLaDate.Name = "lcisearchVirementEnAttentePourLaDateDExecution"
        ' The left padding of 30 indents the label under the bold caption, which uses a left
        ' padding of only 5.
        lcisearchMT101EnAttentePourLaDate.Padding = New DevExpress.XtraLayout.Utils.Padding(30, 5, 5, 5)
        lcisearchMT101EnAttentePourLaDate.Size = New System.Drawing.Size(413, 32)
        ' Custom constraints make the layout honour the MinSize and MaxSize given here instead of
        ' the defaults derived from the bound control.
        lcisearchMT101EnAttentePourLaDate.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchMT101EnAttentePourLaDate.Text = "Pour la date d'exécution :"
        lcisearchMT101EnAttentePourLaDate.TextSize = New System.Drawing.Size(123, 13)
        '
        ' esisearchMT101EnAttente1
        '
        esisearchMT101EnAttente1.CustomizationFormText = "esisearchVirementEnAttente2"
        ' The bottom spacer spans the full width below the date row and may shrink to a height of
        ' 1, absorbing any extra vertical space.
        esisearchMT101EnAttente1.Location = New System.Drawing.Point(0, 62)
        esisearchMT101EnAttente1.MinSize = New System.Drawing.Size(110, 1)
        esisearchMT101EnAttente1.Name = "esisearchVirementEnAttente2"
        esisearchMT101EnAttente1.Size = New System.Drawing.Size(1260, 13)
        esisearchMT101EnAttente1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchMT101EnAttente1.Text = "esisearchVirementEnAttente2"
        esisearchMT101EnAttente1.TextSize = New System.Drawing.Size(0, 0)
        '
        ' esisearchMT101EnAttente2
        '
        esisearchMT101EnAttente2.CustomizationFormText = "esisearchVirementEnAttente1"
        ' The right spacer fills the width left over beside the 413-pixel column; its minimum
        ' width of 1 lets that column keep its size when the panel narrows.
        esisearchMT101EnAttente2.Location = New System.Drawing.Point(413, 0)
        esisearchMT101EnAttente2.MinSize = New System.Drawing.Size(1, 30)
        esisearchMT101EnAttente2.Name = "esisearchVirementEnAttente1"
        esisearchMT101EnAttente2.Size = New System.Drawing.Size(847, 62)
        esisearchMT101EnAttente2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchMT101EnAttente2.Text = "esisearchVirementEnAttente1"
        esisearchMT101EnAttente2.TextSize = New System.Drawing.Size(0, 0)
        '
        ' esisearchMT101EnAttenteSelectionnezVosCriteres
        '
        esisearchMT101EnAttenteSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont must be True for the bold Tahoma font set on the caption appearance to replace
        ' the default font.
        esisearchMT101EnAttenteSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esisearchMT101EnAttenteSelectionnezVosCriteres.CustomizationFormText = "Sélectionnez vos critères de recherche"
        esisearchMT101EnAttenteSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        esisearchMT101EnAttenteSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 30)
        ' The caption item has a fixed height of 30 and at least 233 pixels of width so the bold
        ' text is not clipped.
        esisearchMT101EnAttenteSelectionnezVosCriteres.MinSize = New System.Drawing.Size(233, 30)
        esisearchMT101EnAttenteSelectionnezVosCriteres.Name = "esisearchVirementEnAttenteSelectionnezVosCriteres"
        esisearchMT101EnAttenteSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        esisearchMT101EnAttenteSelectionnezVosCriteres.Size = New System.Drawing.Size(413, 30)
        esisearchMT101EnAttenteSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchMT101EnAttenteSelectionnezVosCriteres.Text = "Sélectionnez vos critères de recherche"
        esisearchMT101EnAttenteSelectionnezVosCriteres.TextSize = New System.Drawing.Size(123, 0)
        ' An empty space item normally shows no text; making it visible turns this spacer into the
        ' section caption above the date field.
        esisearchMT101EnAttenteSelectionnezVosCriteres.TextVisible = True
        '
        'pcsearchMt101EnAttente
        '
        pcsearchMt101EnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The layout control fills the borderless panel, and the panel in turn fills the search
        ' container, so the criteria area follows the form's size.
        pcsearchMt101EnAttente.Controls.Add(lcsearchMT101EnAttente)
        pcsearchMt101EnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        pcsearchMt101EnAttente.Location = New System.Drawing.Point(0, 0)
        pcsearchMt101EnAttente.Name = "pcsearchMt101EnAttente"
        pcsearchMt101EnAttente.Size = New System.Drawing.Size(1260, 75)
        pcsearchMt101EnAttente.TabIndex = 5
        gfrmMainForm.kpSearch_RFT1.Controls.Add(pcsearchMt101EnAttente)

        ' Ending initialization on the layout control lets it build its item tree from the root
        ' group; ResumeLayout(False) then defers the actual layout pass to the enclosing
        ' containers.
        CType(lcsearchMT101EnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        lcsearchMT101EnAttente.ResumeLayout(False)

        CType(lcgsearchMT101EnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchMT101EnAttentePourLaDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchMT101EnAttente1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchMT101EnAttente2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchMT101EnAttenteSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcsearchMt101EnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) on the panel, and then on kpSearch_RFT1, performs the pending layout
        ' so the new panel appears with its final geometry.
        pcsearchMt101EnAttente.ResumeLayout(True)
        '
        'gfrmMainForm.kpSearch_RFT1
        '
        gfrmMainForm.kpSearch_RFT1.ResumeLayout(True)

    End Sub

#End Region

End Module
