' Builds the selection-criteria strip for the SMR complementary-information search at runtime and
' docks it into kpSelection_SMR9 on the main form. The single routine creates three editors: a
' drop-down list for the type of information, a read-only memo for the access path, and a checkbox
' for showing already-integrated files. It wraps each editor in a layout item inside one
' borderless group, then puts the LayoutControl into a PanelControl that fills the host. All
' twelve created components go into initialization mode before any property is set, and are
' released only after the panel has been added to the host. The created objects are kept in
' module-level fields, so calling the routine again replaces them and adds a second panel to the
' host.
Imports System.Data.OleDb
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.XtraMessageBox
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Partial Module Recherche


#Region "Création du panel R-SMR : INFORMATIONS_COMPLEMENTAIRES"

    ''' <summary>
    ''' Takes no arguments and returns nothing; its whole effect is on module fields and on
    ''' General.gfrmMainForm.kpSelection_SMR9, which must already be instantiated or the
    ''' SuspendLayout call below throws.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheSMR_INFORMATIONS_COMPLEMENTAIRES()

#Region "Création du SimpleUserControl des critères de sélection pour SMR"

        ' Each call creates new instances; objects previously held in these fields are neither
        ' disposed nor removed from the host here.
        lcselectionSMRInfoCompl = New DevExpress.XtraLayout.LayoutControl
        ceselectionSMRInfoComplFiltreFichiersIntegres = New DevExpress.XtraEditors.CheckEdit
        meselectionSMRInfoComplCheminAcces = New DevExpress.XtraEditors.MemoEdit
        cboselectionSMRInfoComplTypeInformations = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        lcgselectionSMRInfoCompl = New DevExpress.XtraLayout.LayoutControlGroup
        esiselectionSMRInfoComplSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionSMRInfoComplTypeInformations = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionSMRInfoComplMemoEditCheminAcces = New DevExpress.XtraLayout.LayoutControlItem
        sliselectionSMRInfoComplCheminAcces = New DevExpress.XtraLayout.SimpleLabelItem
        esiselectionSMRInfoCompl1 = New DevExpress.XtraLayout.EmptySpaceItem
        lciSelectionSMRInfoComplFiltreFichiersIntegres = New DevExpress.XtraLayout.LayoutControlItem
        pcselectionSMRInfoCompl = New DevExpress.XtraEditors.PanelControl

        ' BeginInit defers validation and layout work until the matching EndInit further down. For
        ' the two DevExpress editors it is their Properties object that enters init mode, since
        ' that is where their settings are stored.
        CType(lcselectionSMRInfoCompl, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionSMRInfoCompl.SuspendLayout()
        CType(ceselectionSMRInfoComplFiltreFichiersIntegres.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(meselectionSMRInfoComplCheminAcces.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cboselectionSMRInfoComplTypeInformations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionSMRInfoCompl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionSMRInfoComplSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionSMRInfoComplTypeInformations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionSMRInfoComplMemoEditCheminAcces, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(sliselectionSMRInfoComplCheminAcces, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionSMRInfoCompl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciSelectionSMRInfoComplFiltreFichiersIntegres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionSMRInfoCompl, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionSMRInfoCompl.SuspendLayout()
        ' The host is suspended last, so adding the panel at the end does not trigger an
        ' intermediate layout pass on the host.
        General.gfrmMainForm.kpSelection_SMR9.SuspendLayout()

#Region "Paramétrage du LayoutControl"

        ' Turning off the customization menu keeps users from rearranging or hiding the items
        ' through the right-click menu at runtime.
        lcselectionSMRInfoCompl.AllowCustomizationMenu = False
        lcselectionSMRInfoCompl.Controls.Add(ceselectionSMRInfoComplFiltreFichiersIntegres)
        lcselectionSMRInfoCompl.Controls.Add(meselectionSMRInfoComplCheminAcces)
        lcselectionSMRInfoCompl.Controls.Add(cboselectionSMRInfoComplTypeInformations)
        ' With Dock Fill, the 1037x94 size is only a starting value; the real size follows the
        ' panel, which itself fills the host.
        lcselectionSMRInfoCompl.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionSMRInfoCompl.Location = New System.Drawing.Point(0, 0)
        lcselectionSMRInfoCompl.Name = "lcselectionSMRInfoCompl"
        ' Root links to the group configured below; the group's items, not the Controls
        ' collection, decide where each editor appears.
        lcselectionSMRInfoCompl.Root = lcgselectionSMRInfoCompl
        lcselectionSMRInfoCompl.Size = New System.Drawing.Size(1037, 94)
        lcselectionSMRInfoCompl.TabIndex = 0
        lcselectionSMRInfoCompl.Text = "LayoutControl1"

#End Region

#Region "Paramétrage du CheckEdit d'affichage"
        '"Afficher les fichiers déjà integrés"
        ceselectionSMRInfoComplFiltreFichiersIntegres.Location = New System.Drawing.Point(15, 60)
        ' Location and Size are overridden by the layout item that hosts the editor. The item sits
        ' at (0,55) with a left padding of 15 and a top padding of 5, giving (15,60). Its width of
        ' 515 minus padding 15+5 gives 495, and its height of 29 minus 5+5 gives 19.
        ceselectionSMRInfoComplFiltreFichiersIntegres.Name = "ceselectionSMRInfoComplFiltreFichiersIntegres"
        ceselectionSMRInfoComplFiltreFichiersIntegres.Properties.Caption = "Afficher les fichiers déjà intégrés"
        ceselectionSMRInfoComplFiltreFichiersIntegres.Size = New System.Drawing.Size(495, 19)
        ' The StyleController makes the editor take its appearance from the layout control, so it
        ' matches the other hosted editors.
        ceselectionSMRInfoComplFiltreFichiersIntegres.StyleController = lcselectionSMRInfoCompl
        ceselectionSMRInfoComplFiltreFichiersIntegres.TabIndex = 6
#End Region

#Region "Paramétrage du MemoEditCheminAcces"

        ' These figures are the memo item's bounds, (515,24) at 522x70, reduced by 2 pixels on
        ' each side: 517, 26, 518 and 66.
        meselectionSMRInfoComplCheminAcces.Location = New System.Drawing.Point(517, 26)
        meselectionSMRInfoComplCheminAcces.Name = "meselectionSMRInfoComplCheminAcces"
        ' The light blue background only shows when TurboDLL.General.gblnAfficherLogoTurbo is
        ' True. Otherwise UseBackColor is False and the default skin background is kept.
        meselectionSMRInfoComplCheminAcces.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        meselectionSMRInfoComplCheminAcces.Properties.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        meselectionSMRInfoComplCheminAcces.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The memo is read-only and borderless, so it acts as a multi-line display; this routine
        ' never sets its text.
        meselectionSMRInfoComplCheminAcces.Properties.ReadOnly = True
        meselectionSMRInfoComplCheminAcces.Size = New System.Drawing.Size(518, 66)
        meselectionSMRInfoComplCheminAcces.StyleController = lcselectionSMRInfoCompl
        meselectionSMRInfoComplCheminAcces.TabIndex = 5

#End Region

#Region "Paramétrage du ComboBoxTypeInformations"

        ' DropDownList restricts input to entries of the list, with no free typing. No items are
        ' added in this routine.
        cboselectionSMRInfoComplTypeInformations.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        cboselectionSMRInfoComplTypeInformations.DropDownWidth = 269
        ' The top of 29 is the item top of 24 plus a padding of 5. The horizontal place follows
        ' the left padding of 15 and the 101-pixel caption column.
        cboselectionSMRInfoComplTypeInformations.Location = New System.Drawing.Point(120, 29)
        cboselectionSMRInfoComplTypeInformations.Name = "cboselectionSMRInfoComplTypeInformations"
        cboselectionSMRInfoComplTypeInformations.Size = New System.Drawing.Size(272, 21)
        cboselectionSMRInfoComplTypeInformations.TabIndex = 4

#End Region

#Region "Paramétrage du LayoutControlGroup"
        '
        'lcgselectionSMRInfoCompl
        '
        lcgselectionSMRInfoCompl.CustomizationFormText = "lcgselectionSMRInfoCompl"
        ' Hiding the borders and caption makes the group an invisible container. Zero spacing lets
        ' the item rectangles add up exactly to 1037x94.
        lcgselectionSMRInfoCompl.GroupBordersVisible = False
        ' Placement comes from each item's Location and Size below, and together they tile the
        ' area. The header covers rows 0 to 24 across the full width. The left column, 0 to 515,
        ' holds the type row (0 to 397) and its neighbouring path label (397 to 515) from 24 to
        ' 55, the checkbox from 55 to 84, and a spacer from 84 to 94. The memo alone takes 515 to
        ' 1037 from 24 to 94.
        lcgselectionSMRInfoCompl.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiselectionSMRInfoComplSelectionnezVosCriteres, lciselectionSMRInfoComplTypeInformations, lciselectionSMRInfoComplMemoEditCheminAcces, sliselectionSMRInfoComplCheminAcces, esiselectionSMRInfoCompl1, lciSelectionSMRInfoComplFiltreFichiersIntegres})
        lcgselectionSMRInfoCompl.Location = New System.Drawing.Point(0, 0)
        lcgselectionSMRInfoCompl.Name = "lcgselectionSMRInfoCompl"
        lcgselectionSMRInfoCompl.Size = New System.Drawing.Size(1037, 94)
        lcgselectionSMRInfoCompl.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionSMRInfoCompl.Text = "lcgselectionSMRInfoCompl"
        lcgselectionSMRInfoCompl.TextVisible = False
#End Region

#Region "Paramétrage des classes de disposition"
        '
        'esiselectionSMRInfoComplSelectionnezVosCriteres
        '
        esiselectionSMRInfoComplSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        esiselectionSMRInfoComplSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esiselectionSMRInfoComplSelectionnezVosCriteres.CustomizationFormText = "Sélectionnez vos critères de visualisation"
        esiselectionSMRInfoComplSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        ' SizeConstraintsType Custom is what makes MinSize and MaxSize apply. A 0 in MaxSize
        ' leaves the width unlimited, while the equal heights fix the row at 24 pixels.
        esiselectionSMRInfoComplSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 24)
        esiselectionSMRInfoComplSelectionnezVosCriteres.MinSize = New System.Drawing.Size(10, 24)
        esiselectionSMRInfoComplSelectionnezVosCriteres.Name = "esiselectionSMRInfoComplSelectionnezVosCriteres"
        esiselectionSMRInfoComplSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        esiselectionSMRInfoComplSelectionnezVosCriteres.Size = New System.Drawing.Size(1037, 24)
        esiselectionSMRInfoComplSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionSMRInfoComplSelectionnezVosCriteres.Text = "Sélectionnez vos critères de visualisation"
        ' The 101-pixel text width is the same caption column used by the type and path labels, so
        ' their captions line up.
        esiselectionSMRInfoComplSelectionnezVosCriteres.TextSize = New System.Drawing.Size(101, 0)
        esiselectionSMRInfoComplSelectionnezVosCriteres.TextVisible = True
        '
        'lciselectionSMRInfoComplTypeInformations
        '
        lciselectionSMRInfoComplTypeInformations.Control = cboselectionSMRInfoComplTypeInformations
        lciselectionSMRInfoComplTypeInformations.CustomizationFormText = "Type d'informations :"
        lciselectionSMRInfoComplTypeInformations.Location = New System.Drawing.Point(0, 24)
        ' The width may range from 227 to 400 while the height is fixed at 31; the current 397
        ' lies inside that range.
        lciselectionSMRInfoComplTypeInformations.MaxSize = New System.Drawing.Size(400, 31)
        lciselectionSMRInfoComplTypeInformations.MinSize = New System.Drawing.Size(227, 31)
        lciselectionSMRInfoComplTypeInformations.Name = "lciselectionSMRInfoComplTypeInformations"
        ' The left padding of 15 indents the caption from the panel edge, matching the checkbox
        ' item below.
        lciselectionSMRInfoComplTypeInformations.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 5, 5, 5)
        lciselectionSMRInfoComplTypeInformations.Size = New System.Drawing.Size(397, 31)
        lciselectionSMRInfoComplTypeInformations.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionSMRInfoComplTypeInformations.Text = "Type d'informations :"
        lciselectionSMRInfoComplTypeInformations.TextSize = New System.Drawing.Size(101, 13)
        '
        'lciselectionSMRInfoComplMemoEditCheminAcces
        '
        lciselectionSMRInfoComplMemoEditCheminAcces.Control = meselectionSMRInfoComplCheminAcces
        lciselectionSMRInfoComplMemoEditCheminAcces.CustomizationFormText = "lciselectionSMRInfoComplMemoEditCheminAcces"
        lciselectionSMRInfoComplMemoEditCheminAcces.Location = New System.Drawing.Point(515, 24)
        lciselectionSMRInfoComplMemoEditCheminAcces.Name = "lciselectionSMRInfoComplMemoEditCheminAcces"
        lciselectionSMRInfoComplMemoEditCheminAcces.Size = New System.Drawing.Size(522, 70)
        lciselectionSMRInfoComplMemoEditCheminAcces.Text = "lciselectionSMRInfoComplMemoEditCheminAcces"
        ' With no caption and a zero text size, the memo fills its whole item. Its visible label
        ' is the separate SimpleLabelItem placed just to its left.
        lciselectionSMRInfoComplMemoEditCheminAcces.TextSize = New System.Drawing.Size(0, 0)
        lciselectionSMRInfoComplMemoEditCheminAcces.TextToControlDistance = 0
        lciselectionSMRInfoComplMemoEditCheminAcces.TextVisible = False
        '
        'sliselectionSMRInfoComplCheminAcces
        '
        sliselectionSMRInfoComplCheminAcces.CustomizationFormText = "Chemin d'accès :"
        ' A SimpleLabelItem shows text without a control and serves here as the memo's caption.
        ' Its width may grow from 116 (MaxSize width 0), and its height is fixed at 31 to match
        ' the type row.
        sliselectionSMRInfoComplCheminAcces.Location = New System.Drawing.Point(397, 24)
        sliselectionSMRInfoComplCheminAcces.MaxSize = New System.Drawing.Size(0, 31)
        sliselectionSMRInfoComplCheminAcces.MinSize = New System.Drawing.Size(116, 31)
        sliselectionSMRInfoComplCheminAcces.Name = "sliselectionSMRInfoComplCheminAcces"
        sliselectionSMRInfoComplCheminAcces.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 5, 5, 5)
        sliselectionSMRInfoComplCheminAcces.Size = New System.Drawing.Size(118, 31)
        sliselectionSMRInfoComplCheminAcces.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        sliselectionSMRInfoComplCheminAcces.Text = "Chemin d'accès :"
        sliselectionSMRInfoComplCheminAcces.TextSize = New System.Drawing.Size(101, 13)
        '
        'esiselectionSMRInfoCompl1
        '
        esiselectionSMRInfoCompl1.CustomizationFormText = "esiselectionSMRInfoCompl1"
        ' This spacer fills the 10 pixels between the bottom of the checkbox row (84) and the
        ' bottom of the memo (94), so the left column reaches the same height as the right.
        esiselectionSMRInfoCompl1.Location = New System.Drawing.Point(0, 84)
        esiselectionSMRInfoCompl1.MinSize = New System.Drawing.Size(1, 1)
        esiselectionSMRInfoCompl1.Name = "esiselectionSMRInfoCompl1"
        esiselectionSMRInfoCompl1.Size = New System.Drawing.Size(515, 10)
        esiselectionSMRInfoCompl1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionSMRInfoCompl1.Text = "esiselectionSMRInfoCompl1"
        esiselectionSMRInfoCompl1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciSelectionSMRInfoComplFiltreFichiersIntegres
        '
        lciSelectionSMRInfoComplFiltreFichiersIntegres.Control = ceselectionSMRInfoComplFiltreFichiersIntegres
        ' The checkbox shows its own caption through Properties.Caption, so the item's text is
        ' hidden and takes no space.
        lciSelectionSMRInfoComplFiltreFichiersIntegres.CustomizationFormText = "LayoutControlItem1"
        lciSelectionSMRInfoComplFiltreFichiersIntegres.Location = New System.Drawing.Point(0, 55)
        lciSelectionSMRInfoComplFiltreFichiersIntegres.Name = "lciSelectionSMRInfoComplFiltreFichiersIntegres"
        lciSelectionSMRInfoComplFiltreFichiersIntegres.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 5, 5, 5)
        lciSelectionSMRInfoComplFiltreFichiersIntegres.Size = New System.Drawing.Size(515, 29)
        lciSelectionSMRInfoComplFiltreFichiersIntegres.Text = "lciSelectionSMRInfoComplFiltreFichiersIntegres"
        lciSelectionSMRInfoComplFiltreFichiersIntegres.TextSize = New System.Drawing.Size(0, 0)
        lciSelectionSMRInfoComplFiltreFichiersIntegres.TextToControlDistance = 0
        lciSelectionSMRInfoComplFiltreFichiersIntegres.TextVisible = False
#End Region

#Region "Paramétrage du PanelControl"

        ' With no border and Dock Fill, the panel adds no visible frame and gives the layout
        ' control the host's full client area.
        pcselectionSMRInfoCompl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcselectionSMRInfoCompl.Controls.Add(lcselectionSMRInfoCompl)
        pcselectionSMRInfoCompl.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionSMRInfoCompl.Location = New System.Drawing.Point(0, 0)
        pcselectionSMRInfoCompl.Name = "pcselectionSMRInfoCompl"
        pcselectionSMRInfoCompl.Size = New System.Drawing.Size(1037, 94)
        pcselectionSMRInfoCompl.TabIndex = 6
#End Region

#Region "Ajout du panelControl au control"
        ' This is the only point where the new strip joins the visible form. It happens before the
        ' EndInit and ResumeLayout calls, so the first real layout pass already runs with the
        ' host's actual size.
        General.gfrmMainForm.kpSelection_SMR9.Controls.Add(pcselectionSMRInfoCompl)
#End Region

        ' EndInit calls mirror the BeginInit calls above. ResumeLayout(True) forces an immediate
        ' layout, resuming from the innermost container out to the host, so each outer container
        ' is laid out after its content is final.
        CType(lcselectionSMRInfoCompl, System.ComponentModel.ISupportInitialize).EndInit()
        lcselectionSMRInfoCompl.ResumeLayout(True)
        CType(ceselectionSMRInfoComplFiltreFichiersIntegres.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(meselectionSMRInfoComplCheminAcces.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cboselectionSMRInfoComplTypeInformations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionSMRInfoCompl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionSMRInfoComplSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionSMRInfoComplTypeInformations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionSMRInfoComplMemoEditCheminAcces, System.ComponentModel.ISupportInitialize).EndInit()
        CType(sliselectionSMRInfoComplCheminAcces, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionSMRInfoCompl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciSelectionSMRInfoComplFiltreFichiersIntegres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionSMRInfoCompl, System.ComponentModel.ISupportInitialize).EndInit()
        pcselectionSMRInfoCompl.ResumeLayout(True)
        ' The host is resumed last; only then are the position and size changes made by this
        ' routine displayed together.
        General.gfrmMainForm.kpSelection_SMR9.ResumeLayout(True)

        'ATTENTION : L'ordre des instructions est TRES important autrement certains contrôles ne sont pas bien affiché

#End Region

    End Sub

#End Region

    ''' <summary>
    ''' Declared WithEvents so Handles clauses in the module can attach to these objects. They are
    ''' set by the routine above and stay Nothing until it has run.
    ''' </summary>
    Friend WithEvents lcselectionSMRInfoCompl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgselectionSMRInfoCompl As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiselectionSMRInfoComplSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionSMRInfoComplTypeInformations As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionSMRInfoComplMemoEditCheminAcces As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents sliselectionSMRInfoComplCheminAcces As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents esiselectionSMRInfoCompl1 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Holds the panel added to kpSelection_SMR9, which is the handle needed to reach or remove the
    ''' whole strip from the host.
    ''' </summary>
    Friend WithEvents pcselectionSMRInfoCompl As DevExpress.XtraEditors.PanelControl

End Module
