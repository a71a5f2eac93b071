' Builds the search-criteria panel for pending transfers and docks it into the main form's
' kpSearch_21 container. The panel is a DevExpress layout control. Its root group arranges a bold
' heading, one execution-date drop-down and two empty fillers on a 1011 by 74 grid. Module-level
' WithEvents fields hold every piece, so code elsewhere can reach the combo box and its events.
' These fields stay Nothing until the build method below has run.
Imports System.Data.SqlClient
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors

Partial Module Recherche

#Region "VIREMENT GROUPE DE BENEF"

#Region "Critère Recherche - VIR_VIREMENT_EN_ATTENTE"

#Region "Variable"

    'Panneau de recherche
    Friend WithEvents lcsearchVirementEnAttente As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' The only input control on the panel. The combo box is a child of lcsearchVirementEnAttente
    ''' and is positioned by lcisearchVirementEnAttentePourLaDateDExecution.
    ''' </summary>
    Friend WithEvents cbosearchVirementEnAttenteDateExecution As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lcgsearchVirementEnAttente As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcisearchVirementEnAttentePourLaDateDExecution As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esisearchVirementEnAttente2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esisearchVirementEnAttente1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esisearchVirementEnAttenteSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Borderless outer container that carries the whole panel into kpSearch_21.
    ''' </summary>
    Friend WithEvents pcsearchVirementEnAttente As DevExpress.XtraEditors.PanelControl

#End Region

#End Region

#End Region

#Region "Mise en forme de la fenétre de recherche + définition des actions possibles"

#Region "VIR_VIREMENT_EN_ATTENTE"

#Region "FONCTIONS"

    ''' <summary>
    ''' Each call creates fresh instances and rebinds the WithEvents fields, which moves any
    ''' Handles-based handlers onto the new objects. Each call also adds another panel to
    ''' kpSearch_21.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheVIR_VIREMENT_EN_ATTENTE()

        lcsearchVirementEnAttente = New LayoutControl
        cbosearchVirementEnAttenteDateExecution = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        lcgsearchVirementEnAttente = New LayoutControlGroup
        lcisearchVirementEnAttentePourLaDateDExecution = New LayoutControlItem
        esisearchVirementEnAttente2 = New EmptySpaceItem
        esisearchVirementEnAttente1 = New EmptySpaceItem
        esisearchVirementEnAttenteSelectionnezVosCriteres = New EmptySpaceItem
        pcsearchVirementEnAttente = New PanelControl

        ' Initialization and layout are suspended on every piece before properties are set. Sizes
        ' and positions are then applied together at EndInit and ResumeLayout instead of
        ' triggering a relayout after each assignment.
        CType(lcsearchVirementEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        lcsearchVirementEnAttente.SuspendLayout()
        CType(lcgsearchVirementEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchVirementEnAttentePourLaDateDExecution, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchVirementEnAttente2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchVirementEnAttente1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchVirementEnAttenteSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcsearchVirementEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        pcsearchVirementEnAttente.SuspendLayout()
        ' The host container is suspended too, because the panel is added to it further down.
        gfrmMainForm.kpSearch_21.SuspendLayout()
        '
        'lcsearchVirementEnAttente
        '
        lcsearchVirementEnAttente.AllowCustomizationMenu = False
        ' The combo box must be a child of the layout control before the layout item can take
        ' charge of its position and size.
        lcsearchVirementEnAttente.Controls.Add(cbosearchVirementEnAttenteDateExecution)
        lcsearchVirementEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        lcsearchVirementEnAttente.Location = New System.Drawing.Point(0, 0)
        lcsearchVirementEnAttente.Name = "lcsearchVirementEnAttente"
        ' The root group defines the arrangement; the control's own size matches the group at 1011
        ' by 74.
        lcsearchVirementEnAttente.Root = lcgsearchVirementEnAttente
        lcsearchVirementEnAttente.Size = New System.Drawing.Size(1011, 74)
        lcsearchVirementEnAttente.TabIndex = 1
        lcsearchVirementEnAttente.Text = "lcselectionVirementGroupeDeBenef"
        '
        'cbosearchVirementEnAttenteDateExecution
        '
        cbosearchVirementEnAttenteDateExecution.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' The open list is wider than the 170-pixel box, so long entries stay readable.
        ' DropDownList style also means the user can only pick an existing entry, not type one.
        cbosearchVirementEnAttenteDateExecution.DropDownWidth = 292
        cbosearchVirementEnAttenteDateExecution.FormattingEnabled = False
        cbosearchVirementEnAttenteDateExecution.Location = New System.Drawing.Point(157, 35)
        cbosearchVirementEnAttenteDateExecution.Name = "cbosearchVirementEnAttenteDateExecution"
        cbosearchVirementEnAttenteDateExecution.Size = New System.Drawing.Size(170, 21)
        cbosearchVirementEnAttenteDateExecution.TabIndex = 4
        '
        'lcgsearchVirementEnAttente
        '
        lcgsearchVirementEnAttente.CustomizationFormText = "Root"
        lcgsearchVirementEnAttente.GroupBordersVisible = False
        ' The four items tile the 1011 by 74 area with no gaps. The heading takes 0..30 and the
        ' date row 30..62 in the left 332 pixels. The right filler covers 332..1011 over both
        ' rows. The bottom filler covers 62..74 across the full width.
        lcgsearchVirementEnAttente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lcisearchVirementEnAttentePourLaDateDExecution, esisearchVirementEnAttente2, esisearchVirementEnAttente1, esisearchVirementEnAttenteSelectionnezVosCriteres})
        lcgsearchVirementEnAttente.Location = New System.Drawing.Point(0, 0)
        lcgsearchVirementEnAttente.Name = "lcgsearchVirementEnAttente"
        lcgsearchVirementEnAttente.Size = New System.Drawing.Size(1011, 74)
        lcgsearchVirementEnAttente.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgsearchVirementEnAttente.Text = "lcgsearchVirementEnAttente"
        lcgsearchVirementEnAttente.TextVisible = False
        '
        'lcisearchVirementEnAttentePourLaDateDExecution
        '
        lcisearchVirementEnAttentePourLaDateDExecution.Control = cbosearchVirementEnAttenteDateExecution
        lcisearchVirementEnAttentePourLaDateDExecution.CustomizationFormText = "Pour la date d'exécution :"
        lcisearchVirementEnAttentePourLaDateDExecution.Location = New System.Drawing.Point(0, 30)
        ' Min and max height are both 32, so the row height is fixed. A zero max width leaves the
        ' width free to grow while the width cannot drop below 249.
        lcisearchVirementEnAttentePourLaDateDExecution.MaxSize = New System.Drawing.Size(0, 32)
        lcisearchVirementEnAttentePourLaDateDExecution.MinSize = New System.Drawing.Size(249, 32)
        lcisearchVirementEnAttentePourLaDateDExecution.Name = "lcisearchVirementEnAttentePourLaDateDExecution"
        ' The 30-pixel left padding indents the date row under the heading. Across the row, 30
        ' padding + 123 caption + 4 gap + 170 editor + 5 right padding = 332, which matches the
        ' combo box at x 157 and y 35 (30 row top + 5 top padding).
        lcisearchVirementEnAttentePourLaDateDExecution.Padding = New DevExpress.XtraLayout.Utils.Padding(30, 5, 5, 5)
        lcisearchVirementEnAttentePourLaDateDExecution.Size = New System.Drawing.Size(332, 32)
        lcisearchVirementEnAttentePourLaDateDExecution.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchVirementEnAttentePourLaDateDExecution.Text = "Pour la date d'exécution :"
        ' A caption width of 123 is shared with the heading's TextSize, so both texts line up in
        ' the same column.
        lcisearchVirementEnAttentePourLaDateDExecution.TextSize = New System.Drawing.Size(123, 13)
        '
        'esisearchVirementEnAttente2
        '
        esisearchVirementEnAttente2.CustomizationFormText = "esisearchVirementEnAttente2"
        ' The bottom filler starts at 62, where the date row ends. A MinSize height of 1 lets it
        ' shrink when the panel is shorter.
        esisearchVirementEnAttente2.Location = New System.Drawing.Point(0, 62)
        esisearchVirementEnAttente2.MinSize = New System.Drawing.Size(110, 1)
        esisearchVirementEnAttente2.Name = "esisearchVirementEnAttente2"
        esisearchVirementEnAttente2.Size = New System.Drawing.Size(1011, 12)
        esisearchVirementEnAttente2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchVirementEnAttente2.Text = "esisearchVirementEnAttente2"
        esisearchVirementEnAttente2.TextSize = New System.Drawing.Size(0, 0)
        '
        'esisearchVirementEnAttente1
        '
        esisearchVirementEnAttente1.CustomizationFormText = "esisearchVirementEnAttente1"
        ' The right filler starts at 332, the width of the left column. Its 679 width brings the
        ' total to 1011, and it absorbs extra horizontal space.
        esisearchVirementEnAttente1.Location = New System.Drawing.Point(332, 0)
        esisearchVirementEnAttente1.MinSize = New System.Drawing.Size(1, 30)
        esisearchVirementEnAttente1.Name = "esisearchVirementEnAttente1"
        esisearchVirementEnAttente1.Size = New System.Drawing.Size(679, 62)
        esisearchVirementEnAttente1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchVirementEnAttente1.Text = "esisearchVirementEnAttente1"
        esisearchVirementEnAttente1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esisearchVirementEnAttenteSelectionnezVosCriteres
        '
        esisearchVirementEnAttenteSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        esisearchVirementEnAttenteSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esisearchVirementEnAttenteSelectionnezVosCriteres.CustomizationFormText = "Sélectionnez vos critères de recherche"
        esisearchVirementEnAttenteSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        esisearchVirementEnAttenteSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 30)
        ' The heading is an empty-space item with a visible bold caption, so it shows text without
        ' holding a control. Its fixed 30-pixel height reserves the band above the date row.
        esisearchVirementEnAttenteSelectionnezVosCriteres.MinSize = New System.Drawing.Size(233, 30)
        esisearchVirementEnAttenteSelectionnezVosCriteres.Name = "esisearchVirementEnAttenteSelectionnezVosCriteres"
        esisearchVirementEnAttenteSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        esisearchVirementEnAttenteSelectionnezVosCriteres.Size = New System.Drawing.Size(332, 30)
        esisearchVirementEnAttenteSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchVirementEnAttenteSelectionnezVosCriteres.Text = "Sélectionnez vos critères de recherche"
        esisearchVirementEnAttenteSelectionnezVosCriteres.TextSize = New System.Drawing.Size(123, 0)
        ' Caption display is switched on explicitly, so the heading's text is shown.
        esisearchVirementEnAttenteSelectionnezVosCriteres.TextVisible = True
        '
        'pcsearchVirementEnAttente
        '
        pcsearchVirementEnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The layout control fills this panel, and the panel fills kpSearch_21, so the search area
        ' resizes with the host container.
        pcsearchVirementEnAttente.Controls.Add(lcsearchVirementEnAttente)
        pcsearchVirementEnAttente.Location = New System.Drawing.Point(0, 0)
        pcsearchVirementEnAttente.Name = "pcsearchVirementEnAttente"
        pcsearchVirementEnAttente.Size = New System.Drawing.Size(1011, 74)
        pcsearchVirementEnAttente.TabIndex = 5
        pcsearchVirementEnAttente.Dock = DockStyle.Fill
        gfrmMainForm.kpSearch_21.Controls.Add(pcsearchVirementEnAttente)

        ' Initialization is ended in the same order it began. The layout control resumes without
        ' an immediate relayout, and the outer panel and host then resume with a forced layout
        ' that applies all the sizes at once.
        CType(lcsearchVirementEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        lcsearchVirementEnAttente.ResumeLayout(False)
        CType(lcgsearchVirementEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchVirementEnAttentePourLaDateDExecution, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchVirementEnAttente2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchVirementEnAttente1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchVirementEnAttenteSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcsearchVirementEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        pcsearchVirementEnAttente.ResumeLayout(True)
        gfrmMainForm.kpSearch_21.ResumeLayout(True)

    End Sub

#End Region

#End Region

#End Region

End Module
