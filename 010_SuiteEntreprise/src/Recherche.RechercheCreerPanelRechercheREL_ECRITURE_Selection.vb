' Builds in code the selection panel for a view of account entries and docks it into the main
' form's kpSelection_53 container. The panel has two pick-only combo boxes (company, bank
' account), a read-only label for the last transmitted balance, and three check boxes that choose
' which entries to show: realised, complementary and forecast. A DevExpress LayoutControl places
' the controls in three columns on a 1126 x 99 grid, and that control sits inside a borderless
' PanelControl. The control variables are module-level fields, so other parts of the Recherche
' module can fill the combos and read the check boxes once this routine has run. Every control is
' created between BeginInit/SuspendLayout and EndInit/ResumeLayout calls, so layout is computed
' once, at the end.
Imports System.Data.OleDb
Imports BrataTix.Recherche
Imports BrataTix.Recherche.DataAccess
Imports BrataTix.Recherche.DataAccess.Constants
Imports BrataTix.Recherche.DataAccess.Enumeration
Imports BrataTix.Constantes

Imports DevExpress
Imports DevExpress.XtraTab
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports BrataTix.Constantes.Enumerations
Imports BrataTix.DataControls
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports SuiteEntreprise.Outils
Imports SuiteEntreprise.Enumerations
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Base
Imports BrataTix.Recherche.Requete
Imports BrataTix.Recherche.DataAccess.Dal
Imports SuiteEntreprise.Controles
Imports SuiteEntreprise.Framework
Imports System.ComponentModel
Imports SuiteEntreprise.ListeValeursDefaut
Imports SuiteEntreprise.Enumerations.Onglets

Partial Module Recherche

    ''' <summary>
    ''' Takes no arguments and returns nothing. Its only effects are assigning the module-level
    ''' control fields and adding one new panel to kpSelection_53. Each call assigns new instances
    ''' to those fields, so code that reads them afterwards sees the controls from the most recent
    ''' call.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheREL_ECRITURE_Selection()
        ' All controls are created before any property is set, because the layout items below
        ' refer to one another and to their hosted controls by these fields.
        lcselectionReleveEcritures = New DevExpress.XtraLayout.LayoutControl
        lblselectionReleveEcrituresDenierSolde = New DevExpress.XtraEditors.LabelControl
        ceselectionReleveEcrituresAfficherEcrituresPrevisionnelles = New DevExpress.XtraEditors.CheckEdit
        ceselectionReleveEcrituresAfficherEcrituresComplementaires = New DevExpress.XtraEditors.CheckEdit
        ceselectionReleveEcrituresAfficherEcrituresRealisees = New DevExpress.XtraEditors.CheckEdit
        cboselectionReleveEcrituresCompteBancaire = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        cboselectionReleveEcrituresSociete = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        lcgselectionReleveEcritures = New DevExpress.XtraLayout.LayoutControlGroup
        lciselectionReleveEcrituresSociete = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionReleveEcrituresCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionReleveEcrituresAffichierEcrituresRealisees = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionReleveEcrituresAfficherEcrituresComplementaires = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionReleveEcrituresAfficherEcrituresPrevisionnelles = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionReleveEcrituresDernierSolde = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionReleveEcritures2 = New DevExpress.XtraLayout.EmptySpaceItem
        esiselectionReleveEcritures1 = New DevExpress.XtraLayout.EmptySpaceItem
        pcselectionReleveEcritures = New DevExpress.XtraEditors.PanelControl
        ' BeginInit on each ISupportInitialize object and SuspendLayout on the containers keep
        ' DevExpress from recalculating sizes while properties arrive one at a time. Each
        ' BeginInit here has a matching EndInit at the end of the routine, in the same order.
        CType(lcselectionReleveEcritures, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionReleveEcritures.SuspendLayout()
        CType(ceselectionReleveEcrituresAfficherEcrituresPrevisionnelles.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionReleveEcrituresAfficherEcrituresComplementaires.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionReleveEcrituresAfficherEcrituresRealisees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionReleveEcritures, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveEcrituresSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveEcrituresCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveEcrituresAffichierEcrituresRealisees, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveEcrituresAfficherEcrituresComplementaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveEcrituresAfficherEcrituresPrevisionnelles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveEcrituresDernierSolde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionReleveEcritures2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionReleveEcritures1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionReleveEcritures, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionReleveEcritures.SuspendLayout()
        ' The host container on the main form is suspended too, so adding the panel does not
        ' trigger a layout pass before the panel is complete.
        General.gfrmMainForm.kpSelection_53.SuspendLayout()
        '
        'lcselectionReleveEcritures
        '
        lcselectionReleveEcritures.AllowCustomizationMenu = False
        ' The editors must be children of the LayoutControl before layout items are bound to them
        ' through their Control property. The customization menu is turned off just above so users
        ' cannot rearrange this fixed panel at run time.
        lcselectionReleveEcritures.Controls.Add(lblselectionReleveEcrituresDenierSolde)
        lcselectionReleveEcritures.Controls.Add(ceselectionReleveEcrituresAfficherEcrituresPrevisionnelles)
        lcselectionReleveEcritures.Controls.Add(ceselectionReleveEcrituresAfficherEcrituresComplementaires)
        lcselectionReleveEcritures.Controls.Add(ceselectionReleveEcrituresAfficherEcrituresRealisees)
        lcselectionReleveEcritures.Controls.Add(cboselectionReleveEcrituresCompteBancaire)
        lcselectionReleveEcritures.Controls.Add(cboselectionReleveEcrituresSociete)
        ' The 1126 x 99 size matches the root group and the outer panel. Dock Fill then stretches
        ' it to whatever size kpSelection_53 has.
        lcselectionReleveEcritures.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionReleveEcritures.Location = New System.Drawing.Point(0, 0)
        lcselectionReleveEcritures.Name = "lcselectionReleveEcritures"
        lcselectionReleveEcritures.Root = lcgselectionReleveEcritures
        lcselectionReleveEcritures.Size = New System.Drawing.Size(1126, 99)
        lcselectionReleveEcritures.TabIndex = 30
        lcselectionReleveEcritures.Text = "LayoutControl1"
        '
        'lcselectionReleveEcritures.OptionsFocus
        '
        lcselectionReleveEcritures.OptionsFocus.EnableAutoTabOrder = False
        '
        'lblselectionReleveEcrituresDenierSolde
        '
        lblselectionReleveEcrituresDenierSolde.AutoEllipsis = True
        ' Vertical auto-size lets the label grow in height while the layout item fixes its width,
        ' and AutoEllipsis truncates text that still does not fit. The inner left padding of 10
        ' indents the text from the column edge.
        lblselectionReleveEcrituresDenierSolde.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        ' The 405,21 position follows from its layout item: x = 400 item left + 5 item padding; y
        ' = 5 top padding + 13 caption height + 3 gap, because the item's caption sits above the
        ' label.
        lblselectionReleveEcrituresDenierSolde.Location = New System.Drawing.Point(405, 21)
        lblselectionReleveEcrituresDenierSolde.Name = "lblselectionReleveEcrituresDenierSolde"
        lblselectionReleveEcrituresDenierSolde.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        lblselectionReleveEcrituresDenierSolde.Size = New System.Drawing.Size(168, 75)
        lblselectionReleveEcrituresDenierSolde.StyleController = lcselectionReleveEcritures
        lblselectionReleveEcrituresDenierSolde.TabIndex = 9
        ' Initial text shown until other code in the module writes a balance into this label.
        lblselectionReleveEcrituresDenierSolde.Text = "Pas de fichier intégré"
        '
        'ceselectionReleveEcrituresAfficherEcrituresPrevisionnelles
        '
        ceselectionReleveEcrituresAfficherEcrituresPrevisionnelles.Location = New System.Drawing.Point(577, 63)
        ' Check-edit positions follow from their items at x 575: x = 575 + 2 padding, and y = item
        ' top + 3 spacing + 2 padding. That gives 5, 34 and 63 for items starting at 0, 29 and 58.
        ' The width is 551 − 2 − 2 = 547.
        ceselectionReleveEcrituresAfficherEcrituresPrevisionnelles.Name = "ceselectionReleveEcrituresAfficherEcrituresPrevisionnelles"
        ceselectionReleveEcrituresAfficherEcrituresPrevisionnelles.Properties.Caption = "Afficher les écritures prévisionnelles"
        ceselectionReleveEcrituresAfficherEcrituresPrevisionnelles.Size = New System.Drawing.Size(547, 18)
        ceselectionReleveEcrituresAfficherEcrituresPrevisionnelles.StyleController = lcselectionReleveEcritures
        ceselectionReleveEcrituresAfficherEcrituresPrevisionnelles.TabIndex = 5
        '
        'ceselectionReleveEcrituresAfficherEcrituresComplementaires
        '
        ceselectionReleveEcrituresAfficherEcrituresComplementaires.Location = New System.Drawing.Point(577, 34)
        ceselectionReleveEcrituresAfficherEcrituresComplementaires.Name = "ceselectionReleveEcrituresAfficherEcrituresComplementaires"
        ceselectionReleveEcrituresAfficherEcrituresComplementaires.Properties.Caption = "Afficher les écritures complémentaires"
        ceselectionReleveEcrituresAfficherEcrituresComplementaires.Size = New System.Drawing.Size(547, 18)
        ceselectionReleveEcrituresAfficherEcrituresComplementaires.StyleController = lcselectionReleveEcritures
        ceselectionReleveEcrituresAfficherEcrituresComplementaires.TabIndex = 4
        '
        'ceselectionReleveEcrituresAfficherEcrituresRealisees
        '
        ceselectionReleveEcrituresAfficherEcrituresRealisees.EditValue = True
        ' Only the realised-entries box starts checked. The complementary and forecast boxes keep
        ' the CheckEdit default, so the first query shows realised entries alone.
        ceselectionReleveEcrituresAfficherEcrituresRealisees.Location = New System.Drawing.Point(577, 5)
        ceselectionReleveEcrituresAfficherEcrituresRealisees.Name = "ceselectionReleveEcrituresAfficherEcrituresRealisees"
        ceselectionReleveEcrituresAfficherEcrituresRealisees.Properties.Caption = "Afficher les écritures réalisées"
        ceselectionReleveEcrituresAfficherEcrituresRealisees.Size = New System.Drawing.Size(547, 18)
        ceselectionReleveEcrituresAfficherEcrituresRealisees.StyleController = lcselectionReleveEcritures
        ceselectionReleveEcrituresAfficherEcrituresRealisees.TabIndex = 3
        '
        'cboselectionReleveEcrituresCompteBancaire
        '
        cboselectionReleveEcrituresCompteBancaire.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' DropDownList restricts the combo to items already in its list, so the selection always
        ' comes from whatever the module loads and never from free text.
        cboselectionReleveEcrituresCompteBancaire.DropDownWidth = 208
        cboselectionReleveEcrituresCompteBancaire.FormattingEnabled = False
        cboselectionReleveEcrituresCompteBancaire.Location = New System.Drawing.Point(128, 35)
        cboselectionReleveEcrituresCompteBancaire.Name = "cboselectionReleveEcrituresCompteBancaire"
        ' The 270 width is what remains of the 400-wide item: 400 − 5 left padding − 2 right
        ' padding − 119 caption − 4 gap = 270. The x of 128 is 5 + 119 + 4.
        cboselectionReleveEcrituresCompteBancaire.Size = New System.Drawing.Size(270, 21)
        cboselectionReleveEcrituresCompteBancaire.TabIndex = 2
        '
        'cboselectionReleveEcrituresSociete
        '
        cboselectionReleveEcrituresSociete.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionReleveEcrituresSociete.DropDownWidth = 208
        cboselectionReleveEcrituresSociete.FormattingEnabled = False
        cboselectionReleveEcrituresSociete.Location = New System.Drawing.Point(128, 4)
        cboselectionReleveEcrituresSociete.Name = "cboselectionReleveEcrituresSociete"
        cboselectionReleveEcrituresSociete.Size = New System.Drawing.Size(270, 21)
        ' EnableAutoTabOrder is switched off on the LayoutControl, so these explicit TabIndex
        ' values set keyboard order. Company (1) comes first, then bank account (2), then the
        ' check boxes (3, 4, 5) from top to bottom. The label is 9.
        cboselectionReleveEcrituresSociete.TabIndex = 1
        '
        'lcgselectionReleveEcritures
        '
        lcgselectionReleveEcritures.CustomizationFormText = "lcgselectionReleveEcritures"
        ' The root group carries no border or caption and its spacing is zero, so the items tile
        ' the 1126 x 99 area exactly. Left column: company 31 + bank account 31 + empty space 36 =
        ' 98. Middle column: balance item 98. Right column: 29 + 29 + 40 = 98. A 1-pixel empty
        ' strip across the full width at y 98 closes the grid at 99.
        lcgselectionReleveEcritures.GroupBordersVisible = False
        ' Every layout item must be in this collection to be placed. An item built below but left
        ' out of this list would not appear, even though its control was added to the
        ' LayoutControl.
        lcgselectionReleveEcritures.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionReleveEcrituresSociete, lciselectionReleveEcrituresCompteBancaire, lciselectionReleveEcrituresAffichierEcrituresRealisees, lciselectionReleveEcrituresAfficherEcrituresComplementaires, lciselectionReleveEcrituresAfficherEcrituresPrevisionnelles, lciselectionReleveEcrituresDernierSolde, esiselectionReleveEcritures2, esiselectionReleveEcritures1})
        lcgselectionReleveEcritures.Location = New System.Drawing.Point(0, 0)
        lcgselectionReleveEcritures.Name = "lcgselectionReleveEcritures"
        lcgselectionReleveEcritures.Size = New System.Drawing.Size(1126, 99)
        lcgselectionReleveEcritures.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionReleveEcritures.Text = "lcgselectionReleveEcritures"
        lcgselectionReleveEcritures.TextVisible = False
        '
        'lciselectionReleveEcrituresSociete
        '
        lciselectionReleveEcrituresSociete.Control = cboselectionReleveEcrituresSociete
        ' CustomizationFormText is the name shown in the layout customization form. Text is the
        ' caption actually drawn beside the combo.
        lciselectionReleveEcrituresSociete.CustomizationFormText = "Société :"
        lciselectionReleveEcrituresSociete.Location = New System.Drawing.Point(0, 0)
        ' With SizeConstraintsType Custom, these bounds take effect: the company column may shrink
        ' to 300 but never grows past 400, however wide the host gets.
        lciselectionReleveEcrituresSociete.MaxSize = New System.Drawing.Size(400, 31)
        lciselectionReleveEcrituresSociete.MinSize = New System.Drawing.Size(300, 31)
        lciselectionReleveEcrituresSociete.Name = "lciselectionReleveEcrituresSociete"
        lciselectionReleveEcrituresSociete.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciselectionReleveEcrituresSociete.Size = New System.Drawing.Size(400, 31)
        lciselectionReleveEcrituresSociete.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A 2-pixel top spacing plus the 2-pixel top padding puts the combo at y 4 inside its
        ' 31-pixel row.
        lciselectionReleveEcrituresSociete.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
        lciselectionReleveEcrituresSociete.Text = "Société :"
        ' Both combo items use the same 119-pixel caption width, so the two combos start at the
        ' same x (128) and line up vertically.
        lciselectionReleveEcrituresSociete.TextSize = New System.Drawing.Size(119, 13)
        '
        'lciselectionReleveEcrituresCompteBancaire
        '
        lciselectionReleveEcrituresCompteBancaire.Control = cboselectionReleveEcrituresCompteBancaire
        ' Placed at y 31, directly under the 31-pixel company row, with identical size limits so
        ' the two combos stay the same width.
        lciselectionReleveEcrituresCompteBancaire.CustomizationFormText = "Compte bancaire (EUR] :"
        lciselectionReleveEcrituresCompteBancaire.Location = New System.Drawing.Point(0, 31)
        lciselectionReleveEcrituresCompteBancaire.MaxSize = New System.Drawing.Size(400, 31)
        lciselectionReleveEcrituresCompteBancaire.MinSize = New System.Drawing.Size(300, 31)
        lciselectionReleveEcrituresCompteBancaire.Name = "lciselectionReleveEcrituresCompteBancaire"
        lciselectionReleveEcrituresCompteBancaire.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciselectionReleveEcrituresCompteBancaire.Size = New System.Drawing.Size(400, 31)
        lciselectionReleveEcrituresCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveEcrituresCompteBancaire.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
        lciselectionReleveEcrituresCompteBancaire.Text = "Compte bancaire (EUR) :"
        lciselectionReleveEcrituresCompteBancaire.TextSize = New System.Drawing.Size(119, 13)
        '
        'lciselectionReleveEcrituresAffichierEcrituresRealisees
        '
        lciselectionReleveEcrituresAffichierEcrituresRealisees.Control = ceselectionReleveEcrituresAfficherEcrituresRealisees
        ' The right column starts at x 575, which is the 400-wide left column plus the 175-wide
        ' balance column. Its 551 width reaches exactly to 1126.
        lciselectionReleveEcrituresAffichierEcrituresRealisees.CustomizationFormText = "lciselectionReleveEcrituresAffichierEcrituresRealisees"
        lciselectionReleveEcrituresAffichierEcrituresRealisees.Location = New System.Drawing.Point(575, 0)
        ' A zero width in MaxSize leaves the width unrestricted, so this column absorbs any extra
        ' horizontal space. The height is locked at 29.
        lciselectionReleveEcrituresAffichierEcrituresRealisees.MaxSize = New System.Drawing.Size(0, 29)
        lciselectionReleveEcrituresAffichierEcrituresRealisees.MinSize = New System.Drawing.Size(61, 29)
        lciselectionReleveEcrituresAffichierEcrituresRealisees.Name = "lciselectionReleveEcrituresAffichierEcrituresRealisees"
        lciselectionReleveEcrituresAffichierEcrituresRealisees.Size = New System.Drawing.Size(551, 29)
        lciselectionReleveEcrituresAffichierEcrituresRealisees.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The 3-pixel top spacing gives the vertical gap between stacked check boxes.
        lciselectionReleveEcrituresAffichierEcrituresRealisees.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        lciselectionReleveEcrituresAffichierEcrituresRealisees.Text = "lciselectionReleveEcrituresAffichierEcrituresRealisees"
        lciselectionReleveEcrituresAffichierEcrituresRealisees.TextSize = New System.Drawing.Size(0, 0)
        lciselectionReleveEcrituresAffichierEcrituresRealisees.TextToControlDistance = 0
        ' The caption is hidden with zero text size and distance because each check box draws its
        ' own caption. Without these settings the item's name text would take up space beside the
        ' box.
        lciselectionReleveEcrituresAffichierEcrituresRealisees.TextVisible = False
        '
        'lciselectionReleveEcrituresAfficherEcrituresComplementaires
        '
        lciselectionReleveEcrituresAfficherEcrituresComplementaires.Control = ceselectionReleveEcrituresAfficherEcrituresComplementaires
        lciselectionReleveEcrituresAfficherEcrituresComplementaires.CustomizationFormText = "lciselectionReleveEcrituresAfficherEcrituresComplementaires"
        lciselectionReleveEcrituresAfficherEcrituresComplementaires.Location = New System.Drawing.Point(575, 29)
        lciselectionReleveEcrituresAfficherEcrituresComplementaires.MaxSize = New System.Drawing.Size(0, 29)
        lciselectionReleveEcrituresAfficherEcrituresComplementaires.MinSize = New System.Drawing.Size(61, 29)
        lciselectionReleveEcrituresAfficherEcrituresComplementaires.Name = "lciselectionReleveEcrituresAfficherEcrituresComplementaires"
        lciselectionReleveEcrituresAfficherEcrituresComplementaires.Size = New System.Drawing.Size(551, 29)
        lciselectionReleveEcrituresAfficherEcrituresComplementaires.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveEcrituresAfficherEcrituresComplementaires.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        lciselectionReleveEcrituresAfficherEcrituresComplementaires.Text = "lciselectionReleveEcrituresAfficherEcrituresComplementaires"
        lciselectionReleveEcrituresAfficherEcrituresComplementaires.TextSize = New System.Drawing.Size(0, 0)
        lciselectionReleveEcrituresAfficherEcrituresComplementaires.TextToControlDistance = 0
        lciselectionReleveEcrituresAfficherEcrituresComplementaires.TextVisible = False
        '
        'lciselectionReleveEcrituresAfficherEcrituresPrevisionnelles
        '
        lciselectionReleveEcrituresAfficherEcrituresPrevisionnelles.Control = ceselectionReleveEcrituresAfficherEcrituresPrevisionnelles
        ' Unlike the two boxes above, this item sets no MaxSize, and its height is 40 rather than
        ' 29. It is the element in the right column that grows vertically, filling the 98-pixel
        ' column after 29 + 29.
        lciselectionReleveEcrituresAfficherEcrituresPrevisionnelles.CustomizationFormText = "lciselectionReleveEcrituresAfficherEcrituresPrevisionnelles"
        lciselectionReleveEcrituresAfficherEcrituresPrevisionnelles.Location = New System.Drawing.Point(575, 58)
        lciselectionReleveEcrituresAfficherEcrituresPrevisionnelles.MinSize = New System.Drawing.Size(61, 29)
        lciselectionReleveEcrituresAfficherEcrituresPrevisionnelles.Name = "lciselectionReleveEcrituresAfficherEcrituresPrevisionnelles"
        lciselectionReleveEcrituresAfficherEcrituresPrevisionnelles.Size = New System.Drawing.Size(551, 40)
        lciselectionReleveEcrituresAfficherEcrituresPrevisionnelles.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveEcrituresAfficherEcrituresPrevisionnelles.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        lciselectionReleveEcrituresAfficherEcrituresPrevisionnelles.Text = "lciselectionReleveEcrituresAfficherEcrituresPrevisionnelles"
        lciselectionReleveEcrituresAfficherEcrituresPrevisionnelles.TextSize = New System.Drawing.Size(0, 0)
        lciselectionReleveEcrituresAfficherEcrituresPrevisionnelles.TextToControlDistance = 0
        lciselectionReleveEcrituresAfficherEcrituresPrevisionnelles.TextVisible = False
        '
        'lciselectionReleveEcrituresDernierSolde
        '
        lciselectionReleveEcrituresDernierSolde.Control = lblselectionReleveEcrituresDenierSolde
        ' This item spans the full 98-pixel height between the combos and the check boxes. Its
        ' MinSize of 130 x 49 keeps the caption and at least part of the balance text visible when
        ' space is tight.
        lciselectionReleveEcrituresDernierSolde.CustomizationFormText = "Dernier solde transmis :"
        lciselectionReleveEcrituresDernierSolde.Location = New System.Drawing.Point(400, 0)
        lciselectionReleveEcrituresDernierSolde.MinSize = New System.Drawing.Size(130, 49)
        lciselectionReleveEcrituresDernierSolde.Name = "lciselectionReleveEcrituresDernierSolde"
        lciselectionReleveEcrituresDernierSolde.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionReleveEcrituresDernierSolde.Size = New System.Drawing.Size(175, 98)
        lciselectionReleveEcrituresDernierSolde.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveEcrituresDernierSolde.Text = "Dernier solde transmis :"
        ' Putting the caption on top, instead of at the left like the combo captions, is what
        ' pushes the label down to y 21. The label height is then 98 − 5 − 2 padding − 13 caption
        ' − 3 gap = 75.
        lciselectionReleveEcrituresDernierSolde.TextLocation = DevExpress.Utils.Locations.Top
        lciselectionReleveEcrituresDernierSolde.TextSize = New System.Drawing.Size(119, 13)
        '
        'esiselectionReleveEcritures2
        '
        esiselectionReleveEcritures2.CustomizationFormText = "esiselectionReleveEcritures2"
        ' A 1-pixel-high strip at y 98 spanning all 1126 pixels. It completes the 99-pixel height,
        ' and its 1 x 1 MinSize lets it collapse almost entirely.
        esiselectionReleveEcritures2.Location = New System.Drawing.Point(0, 98)
        esiselectionReleveEcritures2.MinSize = New System.Drawing.Size(1, 1)
        esiselectionReleveEcritures2.Name = "esiselectionReleveEcritures2"
        esiselectionReleveEcritures2.Size = New System.Drawing.Size(1126, 1)
        esiselectionReleveEcritures2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionReleveEcritures2.Text = "esiselectionReleveEcritures2"
        esiselectionReleveEcritures2.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionReleveEcritures1
        '
        esiselectionReleveEcritures1.CustomizationFormText = "esiselectionReleveEcritures1"
        ' Fills the left column below the two combo rows (y 62, height 36), so the left column
        ' reaches the same 98 pixels as the other two columns.
        esiselectionReleveEcritures1.Location = New System.Drawing.Point(0, 62)
        esiselectionReleveEcritures1.MinSize = New System.Drawing.Size(1, 1)
        esiselectionReleveEcritures1.Name = "esiselectionReleveEcritures1"
        esiselectionReleveEcritures1.Size = New System.Drawing.Size(400, 36)
        esiselectionReleveEcritures1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionReleveEcritures1.Text = "esiselectionReleveEcritures1"
        esiselectionReleveEcritures1.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcselectionReleveEcritures
        '
        pcselectionReleveEcritures.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The outer panel has no border and docks to fill, so the layout control it contains
        ' covers the whole host area.
        pcselectionReleveEcritures.Controls.Add(lcselectionReleveEcritures)
        pcselectionReleveEcritures.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionReleveEcritures.Location = New System.Drawing.Point(0, 0)
        pcselectionReleveEcritures.Name = "pcselectionReleveEcritures"
        pcselectionReleveEcritures.Size = New System.Drawing.Size(1126, 99)
        ' TabIndex 10 orders the panel among any other controls inside kpSelection_53.
        pcselectionReleveEcritures.TabIndex = 10
        '
        'gfrmMainForm.kpSelection_53
        '
        General.gfrmMainForm.kpSelection_53.Controls.Add(pcselectionReleveEcritures)
        ' The finished panel was added to kpSelection_53 on the line above. The EndInit calls now
        ' close the BeginInit calls from the top of the routine, in the same order, so each
        ' component applies its deferred settings once.
        CType(lcselectionReleveEcritures, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout without forcing an immediate pass. The pass is
        ' triggered by the outer ResumeLayout(True) calls below, so the layout control is sized
        ' only after its parents are final.
        lcselectionReleveEcritures.ResumeLayout(False)
        CType(ceselectionReleveEcrituresAfficherEcrituresPrevisionnelles.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionReleveEcrituresAfficherEcrituresComplementaires.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionReleveEcrituresAfficherEcrituresRealisees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionReleveEcritures, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveEcrituresSociete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveEcrituresCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveEcrituresAffichierEcrituresRealisees, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveEcrituresAfficherEcrituresComplementaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveEcrituresAfficherEcrituresPrevisionnelles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveEcrituresDernierSolde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionReleveEcritures2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionReleveEcritures1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionReleveEcritures, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) on the panel and then on the host performs the pending layout. The
        ' docked panel takes the host's size, and the layout control recomputes positions from the
        ' item constraints set above.
        pcselectionReleveEcritures.ResumeLayout(True)
        General.gfrmMainForm.kpSelection_53.ResumeLayout(True)

    End Sub

End Module
