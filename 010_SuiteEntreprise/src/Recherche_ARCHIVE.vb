' Builds, in code, the criteria panel for pending B2B direct debits: a creditor-identifier lookup
' and an execution-date list, arranged by a DevExpress layout control inside a borderless panel
' that is docked into the main form's kpSelection_B2B1 host. The build runs every component
' through BeginInit/SuspendLayout, configures it, attaches the panel to the host, then ends init
' and resumes layout from the inner controls outward. The second routine creates the two B2B
' destinataires panels on demand. It tests whether each field is still Nothing, so a repeat call
' rebuilds only what is missing.
Imports System.Data.SqlClient

Partial Module Recherche

#Region " B2B_EN_ATTENTE "

    ''' <summary>
    ''' Declared WithEvents so that handlers elsewhere in the partial module can use Handles clauses
    ''' against these layout parts once this routine has assigned them.
    ''' </summary>
    Friend WithEvents lcselectionEuroPrel_B2BEnAttente As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgselectionEuroPrel_B2BEnAttente As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionEuroPrel_B2BEnAttentePourLaDate As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionEuroPrel_B2BEnAttente1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionEuroPrel_B2BEnAttente2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionEuroPrel_B2BEnAttenteSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcselectionEuroPrel_B2BEnAttente As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lciselectionEuroPrel_B2BEnAttenteICS As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Unlike the destinataires routine below, this one does not test whether its fields are
    ''' already set. Each call therefore creates fresh instances and adds another panel to
    ''' kpSelection_B2B1.
    ''' </summary>
    Private Sub RechercheCreerPanelSelectionSDD_B2B_EN_ATTENTE()

        '***PANELCONTROL***************************************************************************************
        '*CONTIENT LE LAYOUTCONTROL ET S'AGRANDIT UNIQUEMENT SUR LUI, TRES UTILE***
        lcselectionEuroPrel_B2BEnAttente = New DevExpress.XtraLayout.LayoutControl()
        lueselectionEuroPrel_B2BEnAttenteICS = New DevExpress.XtraEditors.LookUpEdit()
        cboselectionEuroPrel_B2BEnAttenteDateExecution = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        lcgselectionEuroPrel_B2BEnAttente = New DevExpress.XtraLayout.LayoutControlGroup()
        lciselectionEuroPrel_B2BEnAttentePourLaDate = New DevExpress.XtraLayout.LayoutControlItem()
        esiselectionEuroPrel_B2BEnAttente1 = New DevExpress.XtraLayout.EmptySpaceItem()
        esiselectionEuroPrel_B2BEnAttente2 = New DevExpress.XtraLayout.EmptySpaceItem()
        esiselectionEuroPrel_B2BEnAttenteSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem()
        lciselectionEuroPrel_B2BEnAttenteICS = New DevExpress.XtraLayout.LayoutControlItem()
        pcselectionEuroPrel_B2BEnAttente = New DevExpress.XtraEditors.PanelControl()
        ' Every component that supports ISupportInitialize is put into init mode here and taken
        ' out again at the end of the routine, in the same order. Property assignments in between
        ' are then applied as a batch rather than triggering a relayout one by one.
        CType(lcselectionEuroPrel_B2BEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionEuroPrel_B2BEnAttente.SuspendLayout()
        CType(lueselectionEuroPrel_B2BEnAttenteICS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cboselectionEuroPrel_B2BEnAttenteDateExecution, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionEuroPrel_B2BEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroPrel_B2BEnAttentePourLaDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroPrel_B2BEnAttente1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroPrel_B2BEnAttente2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroPrel_B2BEnAttenteSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroPrel_B2BEnAttenteICS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionEuroPrel_B2BEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionEuroPrel_B2BEnAttente.SuspendLayout()
        ' The host is suspended as well because the new panel is added to it further down, and its
        ' own layout should run only once, at the end.
        gfrmMainForm.kpSelection_B2B1.SuspendLayout()
        '
        'lcselectionEuroPrel_B2BEnAttente
        '
        lcselectionEuroPrel_B2BEnAttente.AllowCustomizationMenu = False
        ' The editors must belong to the layout control's Controls collection before the layout
        ' items below point at them through their Control property.
        lcselectionEuroPrel_B2BEnAttente.Controls.Add(lueselectionEuroPrel_B2BEnAttenteICS)
        lcselectionEuroPrel_B2BEnAttente.Controls.Add(cboselectionEuroPrel_B2BEnAttenteDateExecution)
        ' Fill docking lets the layout control follow the panel, which itself fills the host, so
        ' the 1165x87 sizes here are only starting values.
        lcselectionEuroPrel_B2BEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionEuroPrel_B2BEnAttente.Location = New System.Drawing.Point(0, 0)
        lcselectionEuroPrel_B2BEnAttente.Name = "lcselectionEuroPrel_B2BEnAttente"
        lcselectionEuroPrel_B2BEnAttente.Root = lcgselectionEuroPrel_B2BEnAttente
        lcselectionEuroPrel_B2BEnAttente.Size = New System.Drawing.Size(1165, 87)
        lcselectionEuroPrel_B2BEnAttente.TabIndex = 6
        lcselectionEuroPrel_B2BEnAttente.Text = "lcselectionVirementGroupeDeBenef"
        '
        'lueselectionEuroPrel_B2BEnAttenteICS
        '
        lueselectionEuroPrel_B2BEnAttenteICS.Location = New System.Drawing.Point(157, 35)
        lueselectionEuroPrel_B2BEnAttenteICS.Name = "lueselectionEuroPrel_B2BEnAttenteICS"
        ' The Combo button is the drop-down arrow that opens the lookup list.
        lueselectionEuroPrel_B2BEnAttenteICS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' The list has a single column, read from a field named MANDAT_ICS, 90 pixels wide. With
        ' header and footer hidden, the drop-down shows only those values.
        lueselectionEuroPrel_B2BEnAttenteICS.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MANDAT_ICS", "Id. créantier (ICS)", 90, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None)})
        lueselectionEuroPrel_B2BEnAttenteICS.Properties.NullText = ""
        lueselectionEuroPrel_B2BEnAttenteICS.Properties.ShowFooter = False
        lueselectionEuroPrel_B2BEnAttenteICS.Properties.ShowHeader = False
        lueselectionEuroPrel_B2BEnAttenteICS.Size = New System.Drawing.Size(149, 20)
        ' Using the layout control as StyleController makes the editor take its appearance from
        ' the layout control instead of its own defaults.
        lueselectionEuroPrel_B2BEnAttenteICS.StyleController = lcselectionEuroPrel_B2BEnAttente
        lueselectionEuroPrel_B2BEnAttenteICS.TabIndex = 5
        '
        'cboselectionEuroPrel_B2BEnAttenteDateExecution
        '
        cboselectionEuroPrel_B2BEnAttenteDateExecution.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionEuroPrel_B2BEnAttenteDateExecution.DropDownWidth = 292
        cboselectionEuroPrel_B2BEnAttenteDateExecution.Location = New System.Drawing.Point(468, 35)
        cboselectionEuroPrel_B2BEnAttenteDateExecution.Name = "cboselectionEuroPrel_B2BEnAttenteDateExecution"
        cboselectionEuroPrel_B2BEnAttenteDateExecution.Size = New System.Drawing.Size(163, 29)
        cboselectionEuroPrel_B2BEnAttenteDateExecution.TabIndex = 4
        '
        'lcgselectionEuroPrel_B2BEnAttente
        '
        lcgselectionEuroPrel_B2BEnAttente.CustomizationFormText = "Root"
        lcgselectionEuroPrel_B2BEnAttente.GroupBordersVisible = False
        ' The five items tile the 1165x87 root exactly. The heading occupies (0,0) 636x30. The ICS
        ' item sits at (0,30) 311x32 and the date item at (311,30) 325x32, so the criteria row
        ' ends at 311+325=636. The right filler starts at 636 with width 529, reaching 1165. The
        ' bottom filler starts at 30+32=62 with height 25, reaching 87.
        lcgselectionEuroPrel_B2BEnAttente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionEuroPrel_B2BEnAttentePourLaDate, esiselectionEuroPrel_B2BEnAttente1, esiselectionEuroPrel_B2BEnAttente2, esiselectionEuroPrel_B2BEnAttenteSelectionnezVosCriteres, lciselectionEuroPrel_B2BEnAttenteICS})
        lcgselectionEuroPrel_B2BEnAttente.Location = New System.Drawing.Point(0, 0)
        lcgselectionEuroPrel_B2BEnAttente.Name = "Root"
        lcgselectionEuroPrel_B2BEnAttente.Size = New System.Drawing.Size(1165, 87)
        ' Zero spacing is what lets the item rectangles above abut with no gaps.
        lcgselectionEuroPrel_B2BEnAttente.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionEuroPrel_B2BEnAttente.Text = "Root"
        lcgselectionEuroPrel_B2BEnAttente.TextVisible = False
        '
        'lciselectionEuroPrel_B2BEnAttentePourLaDate
        '
        lciselectionEuroPrel_B2BEnAttentePourLaDate.Control = cboselectionEuroPrel_B2BEnAttenteDateExecution
        lciselectionEuroPrel_B2BEnAttentePourLaDate.CustomizationFormText = "Pour la date d'exécution :"
        lciselectionEuroPrel_B2BEnAttentePourLaDate.Location = New System.Drawing.Point(311, 30)
        ' With Custom constraints, the date item may range from 249 to 400 pixels wide, while its
        ' height is held at exactly 32.
        lciselectionEuroPrel_B2BEnAttentePourLaDate.MaxSize = New System.Drawing.Size(400, 32)
        lciselectionEuroPrel_B2BEnAttentePourLaDate.MinSize = New System.Drawing.Size(249, 32)
        lciselectionEuroPrel_B2BEnAttentePourLaDate.Name = "lcisearchVirementEnAttentePourLaDateDExecution"
        ' The 30-pixel left padding matches the ICS item. Together with the shared 123-pixel
        ' TextSize, it keeps both criteria labels indented and aligned in one column.
        lciselectionEuroPrel_B2BEnAttentePourLaDate.Padding = New DevExpress.XtraLayout.Utils.Padding(30, 5, 5, 5)
        lciselectionEuroPrel_B2BEnAttentePourLaDate.Size = New System.Drawing.Size(325, 32)
        lciselectionEuroPrel_B2BEnAttentePourLaDate.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroPrel_B2BEnAttentePourLaDate.Text = "Pour la date d'exécution :"
        lciselectionEuroPrel_B2BEnAttentePourLaDate.TextSize = New System.Drawing.Size(123, 13)
        '
        'esiselectionEuroPrel_B2BEnAttente1
        '
        esiselectionEuroPrel_B2BEnAttente1.CustomizationFormText = "esisearchVirementEnAttente2"
        esiselectionEuroPrel_B2BEnAttente1.Location = New System.Drawing.Point(0, 62)
        ' A minimum height of 1 lets this bottom filler shrink almost to nothing when the host is
        ' short; it takes up any extra vertical space.
        esiselectionEuroPrel_B2BEnAttente1.MinSize = New System.Drawing.Size(110, 1)
        esiselectionEuroPrel_B2BEnAttente1.Name = "esisearchVirementEnAttente2"
        esiselectionEuroPrel_B2BEnAttente1.Size = New System.Drawing.Size(1165, 25)
        esiselectionEuroPrel_B2BEnAttente1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroPrel_B2BEnAttente1.Text = "esisearchVirementEnAttente2"
        esiselectionEuroPrel_B2BEnAttente1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionEuroPrel_B2BEnAttente2
        '
        esiselectionEuroPrel_B2BEnAttente2.CustomizationFormText = "esisearchVirementEnAttente1"
        esiselectionEuroPrel_B2BEnAttente2.Location = New System.Drawing.Point(636, 0)
        ' This right-hand filler spans both rows and absorbs whatever width the criteria row does
        ' not use.
        esiselectionEuroPrel_B2BEnAttente2.MinSize = New System.Drawing.Size(1, 30)
        esiselectionEuroPrel_B2BEnAttente2.Name = "esisearchVirementEnAttente1"
        esiselectionEuroPrel_B2BEnAttente2.Size = New System.Drawing.Size(529, 62)
        esiselectionEuroPrel_B2BEnAttente2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroPrel_B2BEnAttente2.Text = "esisearchVirementEnAttente1"
        esiselectionEuroPrel_B2BEnAttente2.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionEuroPrel_B2BEnAttenteSelectionnezVosCriteres
        '
        esiselectionEuroPrel_B2BEnAttenteSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        esiselectionEuroPrel_B2BEnAttenteSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esiselectionEuroPrel_B2BEnAttenteSelectionnezVosCriteres.CustomizationFormText = "Sélectionnez vos critères de recherche"
        esiselectionEuroPrel_B2BEnAttenteSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        ' In DevExpress size constraints a zero dimension means no limit. This heading can
        ' therefore stretch horizontally, but its height is pinned to 30 by the matching MinSize.
        esiselectionEuroPrel_B2BEnAttenteSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 30)
        esiselectionEuroPrel_B2BEnAttenteSelectionnezVosCriteres.MinSize = New System.Drawing.Size(233, 30)
        esiselectionEuroPrel_B2BEnAttenteSelectionnezVosCriteres.Name = "esisearchVirementEnAttenteSelectionnezVosCriteres"
        esiselectionEuroPrel_B2BEnAttenteSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        esiselectionEuroPrel_B2BEnAttenteSelectionnezVosCriteres.Size = New System.Drawing.Size(636, 30)
        esiselectionEuroPrel_B2BEnAttenteSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroPrel_B2BEnAttenteSelectionnezVosCriteres.Text = "Sélectionnez vos critères de recherche"
        ' The caption gets the same 123-pixel text width as the criteria labels; the zero height
        ' leaves the caption height unforced.
        esiselectionEuroPrel_B2BEnAttenteSelectionnezVosCriteres.TextSize = New System.Drawing.Size(123, 0)
        esiselectionEuroPrel_B2BEnAttenteSelectionnezVosCriteres.TextVisible = True
        '
        'lciselectionEuroPrel_B2BEnAttenteICS
        '
        lciselectionEuroPrel_B2BEnAttenteICS.Control = lueselectionEuroPrel_B2BEnAttenteICS
        lciselectionEuroPrel_B2BEnAttenteICS.CustomizationFormText = "* Id. créancier (ICS) :"
        lciselectionEuroPrel_B2BEnAttenteICS.Location = New System.Drawing.Point(0, 30)
        ' Here the zero falls on height instead. Width is bounded between 310 and 410, and height
        ' has a 30-pixel minimum with no maximum.
        lciselectionEuroPrel_B2BEnAttenteICS.MaxSize = New System.Drawing.Size(410, 0)
        lciselectionEuroPrel_B2BEnAttenteICS.MinSize = New System.Drawing.Size(310, 30)
        lciselectionEuroPrel_B2BEnAttenteICS.Name = "lciselectionEuroPrel_B2BEnAttenteICS"
        lciselectionEuroPrel_B2BEnAttenteICS.Padding = New DevExpress.XtraLayout.Utils.Padding(30, 5, 5, 5)
        lciselectionEuroPrel_B2BEnAttenteICS.Size = New System.Drawing.Size(311, 32)
        lciselectionEuroPrel_B2BEnAttenteICS.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroPrel_B2BEnAttenteICS.Text = "Id. créancier (ICS) :"
        lciselectionEuroPrel_B2BEnAttenteICS.TextSize = New System.Drawing.Size(123, 13)
        '
        'pcselectionEuroPrel_B2BEnAttente
        '
        pcselectionEuroPrel_B2BEnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcselectionEuroPrel_B2BEnAttente.Controls.Add(lcselectionEuroPrel_B2BEnAttente)
        pcselectionEuroPrel_B2BEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionEuroPrel_B2BEnAttente.Location = New System.Drawing.Point(0, 0)
        pcselectionEuroPrel_B2BEnAttente.Name = "pcselectionEuroPrel_B2BEnAttente"
        pcselectionEuroPrel_B2BEnAttente.Size = New System.Drawing.Size(1165, 87)
        pcselectionEuroPrel_B2BEnAttente.TabIndex = 5
        '
        gfrmMainForm.kpSelection_B2B1.Controls.Add(pcselectionEuroPrel_B2BEnAttente)
        ' EndInit calls follow the same order as the BeginInit calls above.
        CType(lcselectionEuroPrel_B2BEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        ' False skips an immediate layout pass here. The panel and host resume with True below, so
        ' the layout is computed once at the outermost level.
        lcselectionEuroPrel_B2BEnAttente.ResumeLayout(False)
        CType(lueselectionEuroPrel_B2BEnAttenteICS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cboselectionEuroPrel_B2BEnAttenteDateExecution, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionEuroPrel_B2BEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroPrel_B2BEnAttentePourLaDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroPrel_B2BEnAttente1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroPrel_B2BEnAttente2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroPrel_B2BEnAttenteSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroPrel_B2BEnAttenteICS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionEuroPrel_B2BEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        pcselectionEuroPrel_B2BEnAttente.ResumeLayout(True)
        ' The host is resumed last, after every component inside it has finished init.
        gfrmMainForm.kpSelection_B2B1.ResumeLayout(True)
    End Sub
#End Region

#Region " B2B_DESTINATAIRES "

    ''' <summary>
    ''' Each builder is called only while the field it is tested against is still Nothing, so
    ''' calling this routine again does not recreate an existing panel.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheSDD_B2B_DESTINATAIRES()
        ' The selection panel is built before the search panel.
        If lcSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport Is Nothing Then CreerPanelSelectionSDD_B2B_Destinataires()
        If lcsearchEuroPrel_B2BDestinataires Is Nothing Then CreerPanelRechercheSDD_B2B_DESTINATAIRES()
    End Sub

#End Region

End Module
