' Builds in code the criteria panel for a search screen and places it on the main form's selection
' host, kpSelection_56. The panel shows a bold header line, a "Type d'informations" drop-down, a
' read-only memo with its own "Chemin d'accès" label, and a checkbox that offers to show files
' already integrated. The fields below hold those controls and layout items, so other members of
' Recherche can reach them once the builder has run. The builder creates every object first. It
' then opens an initialization batch, sets properties, wires editors into layout items and the
' root group, docks the result, and closes the batch in the same order.
Imports Proxyv2.modProxy.clsProxy
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports SuiteEntreprise.Report
Imports SuiteEntreprise.ClassImpression
Imports SuiteEntreprise.Constantes
Imports SuiteEntreprise.ConstantesInterfaceComptable
Imports ADODB
Imports SuiteEntreprise.General
Imports System.Collections.Generic
Imports Microsoft.Office.Interop

Partial Module Recherche

#Region "Declaration des variables globales"

    ''' <summary>
    ''' WithEvents lets members of the module bind handlers to these controls with Handles clauses.
    ''' Every field stays Nothing until RechercheCreerPanelRechercheREL_INFORMATIONS_COMPLEMENTAIRES
    ''' runs, so reading one earlier raises a NullReferenceException.
    ''' </summary>
    Friend WithEvents lcselectionReleveInfoCompl As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' Holds a path for display only. The builder makes it read-only, so its text can change only
    ''' through code.
    ''' </summary>
    Friend WithEvents meselectionReleveInfoComplCheminAcces As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents cboselectionReleveInfoComplTypeInformations As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lcgselectionReleveInfoCompl As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' A visible-caption empty space item used as the panel's header line rather than as spacing.
    ''' </summary>
    Friend WithEvents esiselectionReleveInfoComplSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionReleveInfoComplTypeInformations As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveInfoComplMemoEditCheminAcces As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents sliselectionReleveInfoComplCheminAcces As DevExpress.XtraLayout.SimpleLabelItem
    ''' <summary>
    ''' Filler at the bottom of the left column. It makes the left column's height match the memo on
    ''' the right.
    ''' </summary>
    Friend WithEvents esiselectionReleveInfoCompl1 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Outer container that is docked into kpSelection_56 and hosts the layout control.
    ''' </summary>
    Friend WithEvents pcselectionReleveInfoCompl As DevExpress.XtraEditors.PanelControl
#End Region

#Region "Methodes"
    ''' <summary>
    ''' Creates all objects, suspends initialization and layout on each one, configures them, and
    ''' attaches the outer panel to gfrmMainForm.kpSelection_56. It then ends initialization and
    ''' resumes layout. Each call builds fresh instances and overwrites the module fields.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheREL_INFORMATIONS_COMPLEMENTAIRES()
        lcselectionReleveInfoCompl = New DevExpress.XtraLayout.LayoutControl
        ceselectionReleveInfoComplFiltreFichiersIntegres = New DevExpress.XtraEditors.CheckEdit
        meselectionReleveInfoComplCheminAcces = New DevExpress.XtraEditors.MemoEdit
        cboselectionReleveInfoComplTypeInformations = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        lcgselectionReleveInfoCompl = New DevExpress.XtraLayout.LayoutControlGroup
        esiselectionReleveInfoComplSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionReleveInfoComplTypeInformations = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionReleveInfoComplMemoEditCheminAcces = New DevExpress.XtraLayout.LayoutControlItem
        sliselectionReleveInfoComplCheminAcces = New DevExpress.XtraLayout.SimpleLabelItem
        esiselectionReleveInfoCompl1 = New DevExpress.XtraLayout.EmptySpaceItem
        lciSelectionReleveInfoComplFiltreFichiersIntegres = New DevExpress.XtraLayout.LayoutControlItem
        pcselectionReleveInfoCompl = New DevExpress.XtraEditors.PanelControl

        ' BeginInit and SuspendLayout batch the property changes below. The layout control then
        ' computes sizes once at EndInit instead of after every assignment.
        CType(lcselectionReleveInfoCompl, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionReleveInfoCompl.SuspendLayout()
        CType(ceselectionReleveInfoComplFiltreFichiersIntegres.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(meselectionReleveInfoComplCheminAcces.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cboselectionReleveInfoComplTypeInformations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionReleveInfoCompl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionReleveInfoComplSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveInfoComplTypeInformations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveInfoComplMemoEditCheminAcces, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(sliselectionReleveInfoComplCheminAcces, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionReleveInfoCompl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciSelectionReleveInfoComplFiltreFichiersIntegres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionReleveInfoCompl, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionReleveInfoCompl.SuspendLayout()
        ' The host is suspended as well, so adding the panel does not trigger a layout pass before
        ' the child controls are complete.
        gfrmMainForm.kpSelection_56.SuspendLayout()
        '
        'lcselectionReleveInfoCompl
        '
        lcselectionReleveInfoCompl.AllowCustomizationMenu = False
        ' Only these three editors are real child controls. The other five items are layout
        ' elements drawn by the layout control itself.
        lcselectionReleveInfoCompl.Controls.Add(ceselectionReleveInfoComplFiltreFichiersIntegres)
        lcselectionReleveInfoCompl.Controls.Add(meselectionReleveInfoComplCheminAcces)
        lcselectionReleveInfoCompl.Controls.Add(cboselectionReleveInfoComplTypeInformations)
        ' Fill docking makes the 1037x94 size only a starting value. The layout grows or shrinks
        ' with kpSelection_56 within the item min/max sizes set below.
        lcselectionReleveInfoCompl.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionReleveInfoCompl.Location = New System.Drawing.Point(0, 0)
        lcselectionReleveInfoCompl.Name = "lcselectionReleveInfoCompl"
        ' The root group defines the grid of items. GroupBordersVisible, TextVisible and Spacing
        ' below make it invisible and gapless.
        lcselectionReleveInfoCompl.Root = lcgselectionReleveInfoCompl
        lcselectionReleveInfoCompl.Size = New System.Drawing.Size(1037, 94)
        lcselectionReleveInfoCompl.TabIndex = 0
        lcselectionReleveInfoCompl.Text = "LayoutControl1"
        '
        'ceselectionReleveInfoComplFiltreFichiersIntegres
        '
        ceselectionReleveInfoComplFiltreFichiersIntegres.Location = New System.Drawing.Point(15, 60)
        ' The control's bounds follow its layout item. (0,55) plus left padding 15 and top padding
        ' 5 gives (15,60). 515−15−5 = 495 wide and 29−5−5 = 19 high.
        ceselectionReleveInfoComplFiltreFichiersIntegres.Name = "ceselectionReleveInfoComplFiltreFichiersIntegres"
        ' The caption lives on the checkbox itself, because its layout item text is hidden.
        ceselectionReleveInfoComplFiltreFichiersIntegres.Properties.Caption = "Afficher les fichiers déjà intégrés"
        ceselectionReleveInfoComplFiltreFichiersIntegres.Size = New System.Drawing.Size(495, 19)
        ' With StyleController set, the editor takes its look-and-feel from the layout control
        ' instead of its own settings.
        ceselectionReleveInfoComplFiltreFichiersIntegres.StyleController = lcselectionReleveInfoCompl
        ceselectionReleveInfoComplFiltreFichiersIntegres.TabIndex = 6
        '
        'meselectionReleveInfoComplCheminAcces
        '
        meselectionReleveInfoComplCheminAcces.Location = New System.Drawing.Point(517, 26)
        ' The memo sits inside its 522x70 item with a 2 px inset on each side. 515+2 = 517, 24+2 =
        ' 26, 522−4 = 518 and 70−4 = 66.
        meselectionReleveInfoComplCheminAcces.Name = "meselectionReleveInfoComplCheminAcces"
        meselectionReleveInfoComplCheminAcces.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        ' The light-blue back colour is applied only when TurboDLL.General.gblnAfficherLogoTurbo
        ' is True. Otherwise the skin's default background shows.
        meselectionReleveInfoComplCheminAcces.Properties.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        meselectionReleveInfoComplCheminAcces.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Read-only with no border, so the memo behaves like a multi-line label that can still be
        ' selected and scrolled.
        meselectionReleveInfoComplCheminAcces.Properties.ReadOnly = True
        meselectionReleveInfoComplCheminAcces.Size = New System.Drawing.Size(518, 66)
        meselectionReleveInfoComplCheminAcces.StyleController = lcselectionReleveInfoCompl
        meselectionReleveInfoComplCheminAcces.TabIndex = 5
        '
        'cboselectionReleveInfoComplTypeInformations
        '
        cboselectionReleveInfoComplTypeInformations.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' The DropDownList style on the previous line limits the user to existing entries. This
        ' method adds none, so the list starts empty.
        cboselectionReleveInfoComplTypeInformations.DropDownWidth = 269
        ' 29 is the row top 24 plus the item's top padding 5. Height 21 equals the item's 31 minus
        ' 5 top and 5 bottom padding.
        cboselectionReleveInfoComplTypeInformations.Location = New System.Drawing.Point(120, 29)
        cboselectionReleveInfoComplTypeInformations.Name = "cboselectionReleveInfoComplTypeInformations"
        cboselectionReleveInfoComplTypeInformations.Size = New System.Drawing.Size(272, 21)
        ' Tab order runs combo (4), memo (5), checkbox (6).
        cboselectionReleveInfoComplTypeInformations.TabIndex = 4
        '
        'lcgselectionReleveInfoCompl
        '
        lcgselectionReleveInfoCompl.CustomizationFormText = "lcgselectionReleveInfoCompl"
        ' With no borders, no caption and zero spacing, the group adds no offset. Its items start
        ' at (0,0) and together fill exactly 1037x94.
        lcgselectionReleveInfoCompl.GroupBordersVisible = False
        ' Grid worked out from the locations below. Row 0 is the header, 1037x24. From y=24 the
        ' left column stacks the type item (31), the checkbox item (29) and the filler (10):
        ' 24+31+29+10 = 94. Across row y=24, the type item takes x 0–397 and the label 397–515.
        ' The memo item takes x 515–1037 and all of y 24–94.
        lcgselectionReleveInfoCompl.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiselectionReleveInfoComplSelectionnezVosCriteres, _
                    lciselectionReleveInfoComplTypeInformations, _
                    lciselectionReleveInfoComplMemoEditCheminAcces, _
                    sliselectionReleveInfoComplCheminAcces, _
                    esiselectionReleveInfoCompl1, _
                    lciSelectionReleveInfoComplFiltreFichiersIntegres})
        lcgselectionReleveInfoCompl.Location = New System.Drawing.Point(0, 0)
        lcgselectionReleveInfoCompl.Name = "lcgselectionReleveInfoCompl"
        lcgselectionReleveInfoCompl.Size = New System.Drawing.Size(1037, 94)
        lcgselectionReleveInfoCompl.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionReleveInfoCompl.Text = "lcgselectionReleveInfoCompl"
        lcgselectionReleveInfoCompl.TextVisible = False
        '
        'esiselectionReleveInfoComplSelectionnezVosCriteres
        '
        esiselectionReleveInfoComplSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont must be True or the bold Tahoma font set on the previous line is ignored.
        esiselectionReleveInfoComplSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esiselectionReleveInfoComplSelectionnezVosCriteres.CustomizationFormText = "Sélectionnez vos critères de visualisation"
        esiselectionReleveInfoComplSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        ' A zero max width means no width limit, while min and max height both pin the header at
        ' 24 px. SizeConstraintsType.Custom, set below, is what makes these limits apply.
        esiselectionReleveInfoComplSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 24)
        esiselectionReleveInfoComplSelectionnezVosCriteres.MinSize = New System.Drawing.Size(10, 24)
        esiselectionReleveInfoComplSelectionnezVosCriteres.Name = "esiselectionReleveInfoComplSelectionnezVosCriteres"
        esiselectionReleveInfoComplSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        esiselectionReleveInfoComplSelectionnezVosCriteres.Size = New System.Drawing.Size(1037, 24)
        esiselectionReleveInfoComplSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionReleveInfoComplSelectionnezVosCriteres.Text = "Sélectionnez vos critères de visualisation"
        ' The 101 px text width is shared with the type and path captions, so all three labels
        ' align.
        esiselectionReleveInfoComplSelectionnezVosCriteres.TextSize = New System.Drawing.Size(101, 0)
        esiselectionReleveInfoComplSelectionnezVosCriteres.TextVisible = True
        '
        'lciselectionReleveInfoComplTypeInformations
        '
        lciselectionReleveInfoComplTypeInformations.Control = cboselectionReleveInfoComplTypeInformations
        lciselectionReleveInfoComplTypeInformations.CustomizationFormText = "Type d'informations :"
        lciselectionReleveInfoComplTypeInformations.Location = New System.Drawing.Point(0, 24)
        ' Custom constraints let this item stretch from 227 to 400 px wide, at a fixed 31 px
        ' height, when the panel is resized.
        lciselectionReleveInfoComplTypeInformations.MaxSize = New System.Drawing.Size(400, 31)
        lciselectionReleveInfoComplTypeInformations.MinSize = New System.Drawing.Size(227, 31)
        lciselectionReleveInfoComplTypeInformations.Name = "lciselectionReleveInfoComplTypeInformations"
        ' The 15 px left padding matches the checkbox item, so the combo caption and the checkbox
        ' line up on the left.
        lciselectionReleveInfoComplTypeInformations.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 5, 5, 5)
        lciselectionReleveInfoComplTypeInformations.Size = New System.Drawing.Size(397, 31)
        lciselectionReleveInfoComplTypeInformations.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveInfoComplTypeInformations.Text = "Type d'informations :"
        lciselectionReleveInfoComplTypeInformations.TextSize = New System.Drawing.Size(101, 13)
        '
        'lciselectionReleveInfoComplMemoEditCheminAcces
        '
        lciselectionReleveInfoComplMemoEditCheminAcces.Control = meselectionReleveInfoComplCheminAcces
        lciselectionReleveInfoComplMemoEditCheminAcces.CustomizationFormText = "lciselectionReleveInfoComplMemoEditCheminAcces"
        ' Starting at x 515 = 397 + 118, the memo item fills the remaining 522 px and both lower
        ' rows.
        lciselectionReleveInfoComplMemoEditCheminAcces.Location = New System.Drawing.Point(515, 24)
        lciselectionReleveInfoComplMemoEditCheminAcces.Name = "lciselectionReleveInfoComplMemoEditCheminAcces"
        lciselectionReleveInfoComplMemoEditCheminAcces.Size = New System.Drawing.Size(522, 70)
        lciselectionReleveInfoComplMemoEditCheminAcces.Text = "lciselectionReleveInfoComplMemoEditCheminAcces"
        ' Text size and TextToControlDistance are zero and the text is hidden. The memo therefore
        ' takes the whole item, and its caption comes from the separate label item.
        lciselectionReleveInfoComplMemoEditCheminAcces.TextSize = New System.Drawing.Size(0, 0)
        lciselectionReleveInfoComplMemoEditCheminAcces.TextToControlDistance = 0
        lciselectionReleveInfoComplMemoEditCheminAcces.TextVisible = False
        '
        'sliselectionReleveInfoComplCheminAcces
        '
        sliselectionReleveInfoComplCheminAcces.CustomizationFormText = "Chemin d'accès :"
        ' The label starts where the 397 px type item ends and is 118 px wide. It spans x 397–515,
        ' directly left of the memo.
        sliselectionReleveInfoComplCheminAcces.Location = New System.Drawing.Point(397, 24)
        ' The label has no maximum width but is at least 116 px wide. Its height is fixed at 31,
        ' matching the type item.
        sliselectionReleveInfoComplCheminAcces.MaxSize = New System.Drawing.Size(0, 31)
        sliselectionReleveInfoComplCheminAcces.MinSize = New System.Drawing.Size(116, 31)
        sliselectionReleveInfoComplCheminAcces.Name = "sliselectionReleveInfoComplCheminAcces"
        sliselectionReleveInfoComplCheminAcces.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 5, 5, 5)
        sliselectionReleveInfoComplCheminAcces.Size = New System.Drawing.Size(118, 31)
        sliselectionReleveInfoComplCheminAcces.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        sliselectionReleveInfoComplCheminAcces.Text = "Chemin d'accès :"
        sliselectionReleveInfoComplCheminAcces.TextSize = New System.Drawing.Size(101, 13)
        '
        'esiselectionReleveInfoCompl1
        '
        esiselectionReleveInfoCompl1.CustomizationFormText = "esiselectionReleveInfoCompl1"
        ' y 84 = 55 + 29, right below the checkbox item. The 10 px height closes the left column
        ' at 94.
        esiselectionReleveInfoCompl1.Location = New System.Drawing.Point(0, 84)
        ' A 1x1 minimum lets this filler collapse almost entirely when the panel is made shorter.
        esiselectionReleveInfoCompl1.MinSize = New System.Drawing.Size(1, 1)
        esiselectionReleveInfoCompl1.Name = "esiselectionReleveInfoCompl1"
        esiselectionReleveInfoCompl1.Size = New System.Drawing.Size(515, 10)
        esiselectionReleveInfoCompl1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionReleveInfoCompl1.Text = "esiselectionReleveInfoCompl1"
        esiselectionReleveInfoCompl1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciSelectionReleveInfoComplFiltreFichiersIntegres
        '
        lciSelectionReleveInfoComplFiltreFichiersIntegres.Control = ceselectionReleveInfoComplFiltreFichiersIntegres
        lciSelectionReleveInfoComplFiltreFichiersIntegres.CustomizationFormText = "LayoutControlItem1"
        ' 55 = 24 + 31, the row right below the type item.
        lciSelectionReleveInfoComplFiltreFichiersIntegres.Location = New System.Drawing.Point(0, 55)
        lciSelectionReleveInfoComplFiltreFichiersIntegres.Name = "lciSelectionReleveInfoComplFiltreFichiersIntegres"
        lciSelectionReleveInfoComplFiltreFichiersIntegres.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 5, 5, 5)
        lciSelectionReleveInfoComplFiltreFichiersIntegres.Size = New System.Drawing.Size(515, 29)
        lciSelectionReleveInfoComplFiltreFichiersIntegres.Text = "lciSelectionReleveInfoComplFiltreFichiersIntegres"
        lciSelectionReleveInfoComplFiltreFichiersIntegres.TextSize = New System.Drawing.Size(0, 0)
        lciSelectionReleveInfoComplFiltreFichiersIntegres.TextToControlDistance = 0
        lciSelectionReleveInfoComplFiltreFichiersIntegres.TextVisible = False
        '
        'pcselectionReleveInfoCompl
        '
        pcselectionReleveInfoCompl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The layout control is the panel's only child and fills it through Fill docking.
        pcselectionReleveInfoCompl.Controls.Add(lcselectionReleveInfoCompl)
        pcselectionReleveInfoCompl.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionReleveInfoCompl.Location = New System.Drawing.Point(0, 0)
        pcselectionReleveInfoCompl.Name = "pcselectionReleveInfoCompl"
        pcselectionReleveInfoCompl.Size = New System.Drawing.Size(1037, 94)
        pcselectionReleveInfoCompl.TabIndex = 6
        '
        'Recherche
        '
        gfrmMainForm.kpSelection_56.Controls.Add(pcselectionReleveInfoCompl)

        ' EndInit is called for every object that received BeginInit, in the same order. Any
        ' object left uninitialized keeps deferring its layout and property updates.
        CType(lcselectionReleveInfoCompl, System.ComponentModel.ISupportInitialize).EndInit()
        lcselectionReleveInfoCompl.ResumeLayout(False)
        CType(ceselectionReleveInfoComplFiltreFichiersIntegres.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(meselectionReleveInfoComplCheminAcces.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cboselectionReleveInfoComplTypeInformations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionReleveInfoCompl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionReleveInfoComplSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveInfoComplTypeInformations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveInfoComplMemoEditCheminAcces, System.ComponentModel.ISupportInitialize).EndInit()
        CType(sliselectionReleveInfoComplCheminAcces, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionReleveInfoCompl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciSelectionReleveInfoComplFiltreFichiersIntegres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionReleveInfoCompl, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) restores layout handling without forcing an immediate pass.
        ' Positions are recomputed at the next layout the host triggers.
        pcselectionReleveInfoCompl.ResumeLayout(False)
        ' The host kpSelection_56 is resumed last, after its new child is fully initialized.
        gfrmMainForm.kpSelection_56.ResumeLayout(False)

    End Sub


#End Region

End Module
