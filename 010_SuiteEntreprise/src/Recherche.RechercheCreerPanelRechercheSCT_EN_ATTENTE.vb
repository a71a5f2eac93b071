' Builds, in code, the search criteria panel for pending transfers: a layout control holding a
' heading, one read-only date combo box and spacer items, wrapped in a borderless panel that is
' docked into the main form's kpSearch_SCT1 container. The method creates every component,
' suspends initialization and layout on all of them, sets their properties, wires the combo box
' into a layout item, and only then ends initialization and resumes layout so the arrangement is
' computed once. The combo box and layout control are kept in module fields so other code in the
' module can reach them after the panel is built.
Option Explicit On
Option Strict On

Imports TurboDLL.Compression
Imports System.Security
Imports System.Security.Cryptography
Imports SuiteEntreprise.Helper
Imports DevExpress.XtraGrid.Views.Grid

Partial Module Recherche

#Region " Variables Modul "

    ''' <summary>
    ''' WithEvents fields let Handles clauses in the module bind to whichever instance is assigned;
    ''' this file declares these selection controls but does not create them.
    ''' </summary>
    Friend WithEvents ceselectionVirEuroEncoursRemisEtExecutes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceselectionVirEuroEncoursEnAttente As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboselectionVirEuroEncoursPourLeGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cboselectionVirEuroEncoursCodeBenef As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents ceselectionVirEuroEncoursRemisEtNonExecutes As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' Layout pieces for the selection panel; as with the editors above, this method does not
    ''' instantiate them.
    ''' </summary>
    Friend WithEvents lcselectionVirEuroEncours As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgselectionVirEuroEncours As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiselectionVirEuroEncoursSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionVirEuroEncoursCodeBenef As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionVirEuroEncours4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionVirEuroEncoursEnAttente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionVirEuroEncoursRemisEtNonExecutes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionVirEuroEncours2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionVirEuroEncoursPourLeGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionVirEuroEncoursRemisEtExecutes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionVirEuroEncours1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionVirEuroEncours3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcselectionVirEuroEncours As DevExpress.XtraEditors.PanelControl
#End Region

    ''' <summary>
    ''' Each call creates fresh instances, overwrites the module fields and adds another panel to
    ''' kpSearch_SCT1, so the fields then point only at the latest panel.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheSCT_EN_ATTENTE()
        lcsearchEuroVirEnAttente = New DevExpress.XtraLayout.LayoutControl
        cbosearchEuroVirEnAttenteDateExecution = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        lcgsearchEuroVirEnAttente = New DevExpress.XtraLayout.LayoutControlGroup
        lcisearchEuroVirEnAttentePourLaDate = New DevExpress.XtraLayout.LayoutControlItem
        esisearchEuroVirEnAttenteSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem
        esisearchEuroVirEnAttente2 = New DevExpress.XtraLayout.EmptySpaceItem
        esisearchEuroVirEnAttente3 = New DevExpress.XtraLayout.EmptySpaceItem
        pcsearchEuroVirEnAttente = New DevExpress.XtraEditors.PanelControl
        ' BeginInit and SuspendLayout come before any property is set, so the layout control does
        ' not recompute size constraints for every assignment; the matching EndInit and
        ' ResumeLayout calls at the end must stay paired with these.
        CType(lcsearchEuroVirEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        lcsearchEuroVirEnAttente.SuspendLayout()
        CType(lcgsearchEuroVirEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchEuroVirEnAttentePourLaDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchEuroVirEnAttenteSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchEuroVirEnAttente2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchEuroVirEnAttente3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcsearchEuroVirEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        pcsearchEuroVirEnAttente.SuspendLayout()
        ' The host container is suspended too, because the new panel is added to it below and
        ' should be laid out only once.
        gfrmMainForm.kpSearch_SCT1.SuspendLayout()
        '
        'lcsearchEuroVirEnAttente
        '
        lcsearchEuroVirEnAttente.AllowCustomizationMenu = False
        ' The combo box must belong to the layout control's Controls before a layout item takes it
        ' through its Control property.
        lcsearchEuroVirEnAttente.Controls.Add(cbosearchEuroVirEnAttenteDateExecution)
        lcsearchEuroVirEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        lcsearchEuroVirEnAttente.Location = New System.Drawing.Point(0, 0)
        lcsearchEuroVirEnAttente.Name = "lcsearchEuroVirEnAttente"
        ' Root is the group whose Items define the whole arrangement; the group and the control
        ' are both 1142 by 72.
        lcsearchEuroVirEnAttente.Root = lcgsearchEuroVirEnAttente
        lcsearchEuroVirEnAttente.Size = New System.Drawing.Size(1142, 72)
        lcsearchEuroVirEnAttente.TabIndex = 5
        lcsearchEuroVirEnAttente.Text = "lcselectionVirementGroupeDeBenef"
        '
        'cbosearchEuroVirEnAttenteDateExecution
        '
        cbosearchEuroVirEnAttenteDateExecution.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' DropDownList allows only a choice from the list, with no typed text; the list is empty
        ' when this method ends.
        cbosearchEuroVirEnAttenteDateExecution.DropDownWidth = 292
        cbosearchEuroVirEnAttenteDateExecution.FormattingEnabled = False
        cbosearchEuroVirEnAttenteDateExecution.Location = New System.Drawing.Point(157, 35)
        cbosearchEuroVirEnAttenteDateExecution.Name = "cbosearchEuroVirEnAttenteDateExecution"
        cbosearchEuroVirEnAttenteDateExecution.Size = New System.Drawing.Size(213, 21)
        cbosearchEuroVirEnAttenteDateExecution.TabIndex = 4
        '
        'lcgsearchEuroVirEnAttente
        '
        lcgsearchEuroVirEnAttente.CustomizationFormText = "Root"
        lcgsearchEuroVirEnAttente.GroupBordersVisible = False
        ' The four items tile the 1142 by 72 area: heading at (0,0) 375x30, date row at (0,30)
        ' 375x32, right spacer at (375,0) 767x62, bottom spacer at (0,62) 1142x10; so 375+767=1142
        ' and 62+10=72.
        lcgsearchEuroVirEnAttente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lcisearchEuroVirEnAttentePourLaDate, esisearchEuroVirEnAttenteSelectionnezVosCriteres, esisearchEuroVirEnAttente2, esisearchEuroVirEnAttente3})
        lcgsearchEuroVirEnAttente.Location = New System.Drawing.Point(0, 0)
        lcgsearchEuroVirEnAttente.Name = "Root"
        lcgsearchEuroVirEnAttente.Size = New System.Drawing.Size(1142, 72)
        lcgsearchEuroVirEnAttente.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgsearchEuroVirEnAttente.Text = "Root"
        lcgsearchEuroVirEnAttente.TextVisible = False
        '
        'lcisearchEuroVirEnAttentePourLaDate
        '
        lcisearchEuroVirEnAttentePourLaDate.Control = cbosearchEuroVirEnAttenteDateExecution
        lcisearchEuroVirEnAttentePourLaDate.CustomizationFormText = "Pour la date d'exécution :"
        lcisearchEuroVirEnAttentePourLaDate.Location = New System.Drawing.Point(0, 30)
        ' With Custom constraints, equal min and max heights fix the row at 32 pixels, while a max
        ' width of 0 leaves the width unbounded and the minimum of 249 keeps the label and combo
        ' visible.
        lcisearchEuroVirEnAttentePourLaDate.MaxSize = New System.Drawing.Size(0, 32)
        lcisearchEuroVirEnAttentePourLaDate.MinSize = New System.Drawing.Size(249, 32)
        lcisearchEuroVirEnAttentePourLaDate.Name = "lcisearchVirementEnAttentePourLaDateDExecution"
        ' The left padding of 30 indents the row; together with the 123-pixel label this puts the
        ' combo at x=157 (30+123 plus a 4-pixel gap) and y=35 (row top 30 plus top padding 5), and
        ' its width 213 is 375-157-5 for the right padding.
        lcisearchEuroVirEnAttentePourLaDate.Padding = New DevExpress.XtraLayout.Utils.Padding(30, 5, 5, 5)
        lcisearchEuroVirEnAttentePourLaDate.Size = New System.Drawing.Size(375, 32)
        ' Name differs from the field name, so any lookup by item name has to use this string
        ' rather than the field's.
        lcisearchEuroVirEnAttentePourLaDate.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroVirEnAttentePourLaDate.Text = "Pour la date d'exécution :"
        lcisearchEuroVirEnAttentePourLaDate.TextSize = New System.Drawing.Size(123, 13)
        '
        'esisearchEuroVirEnAttenteSelectionnezVosCriteres
        '
        esisearchEuroVirEnAttenteSelectionnezVosCriteres.CustomizationFormText = "esisearchVirementEnAttente2"
        ' Bottom spacer adds a 10-pixel margin under the date row; its minimum height of 1 lets it
        ' shrink when the panel is shorter.
        esisearchEuroVirEnAttenteSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 62)
        esisearchEuroVirEnAttenteSelectionnezVosCriteres.MinSize = New System.Drawing.Size(110, 1)
        esisearchEuroVirEnAttenteSelectionnezVosCriteres.Name = "esisearchVirementEnAttente2"
        esisearchEuroVirEnAttenteSelectionnezVosCriteres.Size = New System.Drawing.Size(1142, 10)
        esisearchEuroVirEnAttenteSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchEuroVirEnAttenteSelectionnezVosCriteres.Text = "esisearchVirementEnAttente2"
        esisearchEuroVirEnAttenteSelectionnezVosCriteres.TextSize = New System.Drawing.Size(0, 0)
        '
        'esisearchEuroVirEnAttente2
        '
        esisearchEuroVirEnAttente2.CustomizationFormText = "esisearchVirementEnAttente1"
        ' This spacer fills everything to the right of the 375-pixel column, absorbing extra width
        ' when the host is resized.
        esisearchEuroVirEnAttente2.Location = New System.Drawing.Point(375, 0)
        esisearchEuroVirEnAttente2.MinSize = New System.Drawing.Size(1, 30)
        esisearchEuroVirEnAttente2.Name = "esisearchVirementEnAttente1"
        esisearchEuroVirEnAttente2.Size = New System.Drawing.Size(767, 62)
        esisearchEuroVirEnAttente2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchEuroVirEnAttente2.Text = "esisearchVirementEnAttente1"
        esisearchEuroVirEnAttente2.TextSize = New System.Drawing.Size(0, 0)
        '
        'esisearchEuroVirEnAttente3
        '
        esisearchEuroVirEnAttente3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        esisearchEuroVirEnAttente3.AppearanceItemCaption.Options.UseFont = True
        esisearchEuroVirEnAttente3.CustomizationFormText = "Sélectionnez vos critères de recherche"
        esisearchEuroVirEnAttente3.Location = New System.Drawing.Point(0, 0)
        esisearchEuroVirEnAttente3.MaxSize = New System.Drawing.Size(0, 30)
        esisearchEuroVirEnAttente3.MinSize = New System.Drawing.Size(233, 30)
        esisearchEuroVirEnAttente3.Name = "esisearchEuroVirEnAttente3"
        esisearchEuroVirEnAttente3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        esisearchEuroVirEnAttente3.Size = New System.Drawing.Size(375, 30)
        esisearchEuroVirEnAttente3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchEuroVirEnAttente3.Text = "Sélectionnez vos critères de recherche"
        esisearchEuroVirEnAttente3.TextSize = New System.Drawing.Size(123, 0)
        ' TextVisible must be True here, otherwise the empty space item shows no heading at all.
        esisearchEuroVirEnAttente3.TextVisible = True
        '
        'pcsearchEuroVirEnAttente
        '
        pcsearchEuroVirEnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The borderless panel wraps the layout control; both are docked Fill, so the layout
        ' control follows the panel, which follows kpSearch_SCT1.
        pcsearchEuroVirEnAttente.Controls.Add(lcsearchEuroVirEnAttente)
        pcsearchEuroVirEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        pcsearchEuroVirEnAttente.Location = New System.Drawing.Point(0, 0)
        pcsearchEuroVirEnAttente.Name = "pcsearchEuroVirEnAttente"
        pcsearchEuroVirEnAttente.Size = New System.Drawing.Size(1142, 72)
        pcsearchEuroVirEnAttente.TabIndex = 5
        '
        'Krypton.Search_SCT
        '
        gfrmMainForm.kpSearch_SCT1.Controls.Add(pcsearchEuroVirEnAttente)
        ' EndInit runs on the layout control first, then on its group and items, undoing the
        ' suspension in the same order it was applied.
        CType(lcsearchEuroVirEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        lcsearchEuroVirEnAttente.ResumeLayout(False)
        CType(lcgsearchEuroVirEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchEuroVirEnAttentePourLaDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchEuroVirEnAttenteSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchEuroVirEnAttente2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchEuroVirEnAttente3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcsearchEuroVirEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) on the panel and then on the host forces a layout pass now that every
        ' child is attached, whereas the layout control was resumed with False and is laid out
        ' through its docked parent.
        pcsearchEuroVirEnAttente.ResumeLayout(True)
        gfrmMainForm.kpSearch_SCT1.ResumeLayout(True)
    End Sub

#Region " Layout Control "

    ''' <summary>
    ''' Module-level fields so the date combo box and its layout control stay reachable after the
    ''' build method returns.
    ''' </summary>
    Friend WithEvents lcsearchEuroVirEnAttente As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents cbosearchEuroVirEnAttenteDateExecution As ComponentFactory.Krypton.Toolkit.KryptonComboBox
#End Region

End Module
