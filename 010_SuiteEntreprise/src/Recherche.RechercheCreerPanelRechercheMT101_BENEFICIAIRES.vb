' Builds the MT101 beneficiary search panel and hosts it in the main form's kpSearch_RFT2
' container. The panel has a "Pour le groupe" checkbox with a drop-down list, and three from–to
' pairs of text boxes for beneficiary code, name and bank, plus an "Activer" button. The routine
' first creates every control and layout item into module-level fields, then suspends
' initialization and layout, then sets positions, sizes and the item tree. It then docks the
' layout control in a panel, adds that panel to gfrmMainForm.kpSearch_RFT2, and ends
' initialization and resumes layout in the same order it began. It only builds and places
' controls; it attaches no event handlers and loads no items into the combo.
Imports ADODB
Imports DevExpress.XtraEditors.Controls
Imports SuiteEntreprise.Donnee
Imports System.ComponentModel
Imports SuiteEntreprise.Donnee.CriteresCollection

Partial Module Recherche

#Region "Déclaration des variables Panels"

    '##################### MT 101

#End Region

#Region "Initialise les Composants"
    '##################### MT 101

    Private Sub RechercheCreerPanelRechercheMT101_BENEFICIAIRES()
        ' Instanciation
        lcsearchMT101Beneficiaires = New DevExpress.XtraLayout.LayoutControl
        ' Each call replaces these module-level references with new instances and adds another
        ' panel to kpSearch_RFT2, while the panel from an earlier call stays in that container.
        ' Other routines that read these fields therefore see only the most recent set.
        sbsearchMT101BeneficiairesBoutonActiver = New DevExpress.XtraEditors.SimpleButton
        tesearchMT101BeneficiairesBanqueMax = New ControlUtil.TextboxAlphaNum
        tesearchMT101BeneficiairesBanqueMin = New ControlUtil.TextboxAlphaNum
        tesearchMT101BeneficiairesNomMax = New ControlUtil.TextboxAlphaNum
        tesearchMT101BeneficiairesNomMin = New ControlUtil.TextboxAlphaNum
        tesearchMT101BeneficiairesCodeBenefMax = New ControlUtil.TextboxAlphaNum
        tesearchMT101BeneficiairesCodeBenefMin = New ControlUtil.TextboxAlphaNum
        cbosearchMT101BeneficiairesPourLeGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        cesearchMT101BeneficiairesPourLeGroupe = New DevExpress.XtraEditors.CheckEdit
        lcgsearchMT101Beneficiaires = New DevExpress.XtraLayout.LayoutControlGroup
        esisearchMT101BeneficiairesSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem
        lcisearchMT101BeneficiairescePourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem
        esisearchMT101Beneficiaires3 = New DevExpress.XtraLayout.EmptySpaceItem
        lcisearchMT101BeneficiairescboPourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem
        esisearchMT101Beneficiaires1 = New DevExpress.XtraLayout.EmptySpaceItem
        esisearchMT101Beneficiaires4 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgsearchMT101BeneficiairesRechercherVosBenef = New DevExpress.XtraLayout.LayoutControlGroup
        lcisearchMT101BeneficiairesCodeBenefMin = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchMT101BeneficiairesCodeBenefMax = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchMT101BeneficiairesNomMin = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchMT101BeneficiairesNomMax = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchMT101BeneficiairesBanqueMin = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchMT101BeneficiairesBanqueMax = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchMT101BeneficiairesBoutonActiver = New DevExpress.XtraLayout.LayoutControlItem
        esisearchMT101Beneficiaires2 = New DevExpress.XtraLayout.EmptySpaceItem
        pcsearchMt101Beneficiaires = New DevExpress.XtraEditors.PanelControl
        ' BeginInit on every ISupportInitialize component defers each one's internal recalculation
        ' while many properties are set one after another. Each BeginInit here has a matching
        ' EndInit at the end of the routine, and a component left without its EndInit would not
        ' finish initializing.
        CType(lcsearchMT101Beneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout stops the layout control from arranging its children after each
        ' Controls.Add and size change below; ResumeLayout near the end releases it once
        ' everything is in place.
        lcsearchMT101Beneficiaires.SuspendLayout()
        ' The editors' Properties objects get their own BeginInit, so that settings such as
        ' MaxLength on the text boxes and Caption on the checkbox are applied together at EndInit.
        CType(tesearchMT101BeneficiairesBanqueMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchMT101BeneficiairesBanqueMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchMT101BeneficiairesNomMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchMT101BeneficiairesNomMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchMT101BeneficiairesCodeBenefMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchMT101BeneficiairesCodeBenefMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cesearchMT101BeneficiairesPourLeGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The layout groups and items, including the empty-space fillers, implement
        ' ISupportInitialize too. They are held in initialization so that Location, Size and
        ' MinSize/MaxSize can be set in any order without the group re-validating in between.
        CType(lcgsearchMT101Beneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchMT101BeneficiairesSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchMT101BeneficiairescePourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchMT101Beneficiaires3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchMT101BeneficiairescboPourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchMT101Beneficiaires1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchMT101Beneficiaires4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgsearchMT101BeneficiairesRechercherVosBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchMT101BeneficiairesCodeBenefMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchMT101BeneficiairesCodeBenefMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchMT101BeneficiairesNomMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchMT101BeneficiairesNomMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchMT101BeneficiairesBanqueMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchMT101BeneficiairesBanqueMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchMT101BeneficiairesBoutonActiver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchMT101Beneficiaires2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcsearchMt101Beneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The outer panel and the main form's host container are suspended as well. This way,
        ' adding the panel to kpSearch_RFT2 and docking both levels with Fill cause a single
        ' layout pass when they resume, not one pass per change.
        pcsearchMt101Beneficiaires.SuspendLayout()
        gfrmMainForm.kpSearch_RFT2.SuspendLayout()
        '
        'lcsearchMT101Beneficiaires
        '
        lcsearchMT101Beneficiaires.AllowCustomizationMenu = False
        ' Every editor and the button must be children of the layout control before the layout
        ' items below point to them through .Control. The layout control positions only controls
        ' it owns.
        lcsearchMT101Beneficiaires.Controls.Add(sbsearchMT101BeneficiairesBoutonActiver)
        lcsearchMT101Beneficiaires.Controls.Add(tesearchMT101BeneficiairesBanqueMax)
        lcsearchMT101Beneficiaires.Controls.Add(tesearchMT101BeneficiairesBanqueMin)
        lcsearchMT101Beneficiaires.Controls.Add(tesearchMT101BeneficiairesNomMax)
        lcsearchMT101Beneficiaires.Controls.Add(tesearchMT101BeneficiairesNomMin)
        lcsearchMT101Beneficiaires.Controls.Add(tesearchMT101BeneficiairesCodeBenefMax)
        lcsearchMT101Beneficiaires.Controls.Add(tesearchMT101BeneficiairesCodeBenefMin)
        lcsearchMT101Beneficiaires.Controls.Add(cbosearchMT101BeneficiairesPourLeGroupe)
        lcsearchMT101Beneficiaires.Controls.Add(cesearchMT101BeneficiairesPourLeGroupe)
        ' The layout control fills the panel, and the panel fills kpSearch_RFT2, so the 1235×153
        ' sizes set in this routine only describe the design arrangement. After docking, the real
        ' size follows the host, and the layout items stretch or shrink within their
        ' MinSize/MaxSize limits.
        lcsearchMT101Beneficiaires.Dock = System.Windows.Forms.DockStyle.Fill
        lcsearchMT101Beneficiaires.Location = New System.Drawing.Point(0, 0)
        lcsearchMT101Beneficiaires.Name = "lcsearchMt101Beneficiaires"
        ' Root is the top of the item tree. Every layout item built below must end up in this
        ' group, directly or through the inner "Rechercher vos bénéficiaires" group, or its
        ' control gets no place in the layout.
        lcsearchMT101Beneficiaires.Root = lcgsearchMT101Beneficiaires
        lcsearchMT101Beneficiaires.Size = New System.Drawing.Size(1235, 153)
        lcsearchMT101Beneficiaires.TabIndex = 4
        lcsearchMT101Beneficiaires.Text = "lcselectionVirementGroupeDeBenef"
        ' With automatic tab order off, the explicit TabIndex values decide the tab sequence. It
        ' runs checkbox 1, combo 2, code from 3, code to 4, name from 5, name to 6, bank from 7,
        ' bank to 8 and button 9, which follows the visual left-to-right, top-to-bottom order.
        lcsearchMT101Beneficiaires.OptionsFocus.EnableAutoTabOrder = False
        '
        'sbsearchMT101BeneficiairesBoutonActiver
        '
        sbsearchMT101BeneficiairesBoutonActiver.Location = New System.Drawing.Point(1002, 58)
        ' The Name string is what any lookup by control name matches, so it must stay as written
        ' even though its casing differs from the variable name.
        sbsearchMT101BeneficiairesBoutonActiver.Name = "sbsearchMt101BeneficiairesBoutonActiver"
        sbsearchMT101BeneficiairesBoutonActiver.Size = New System.Drawing.Size(88, 29)
        ' StyleController ties the DevExpress editor's look to the layout control's shared style.
        ' The Krypton combo box further down is not a DevExpress editor, so it gets no
        ' StyleController.
        sbsearchMT101BeneficiairesBoutonActiver.StyleController = lcsearchMT101Beneficiaires
        sbsearchMT101BeneficiairesBoutonActiver.TabIndex = 9
        sbsearchMT101BeneficiairesBoutonActiver.Text = "Activer"
        '
        'tesearchMT101BeneficiairesBanqueMax
        '
        tesearchMT101BeneficiairesBanqueMax.Location = New System.Drawing.Point(753, 112)
        tesearchMT101BeneficiairesBanqueMax.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchMT101BeneficiairesBanqueMax.Name = "tesearchMt101BeneficiairesBanqueMax"
        ' The "from" and "to" boxes of each pair share the same maximum length: 35 for bank, 24
        ' for name and 20 for code. Both bounds of a range can therefore hold a value of the same
        ' length.
        tesearchMT101BeneficiairesBanqueMax.Properties.MaxLength = 35
        tesearchMT101BeneficiairesBanqueMax.Size = New System.Drawing.Size(245, 20)
        tesearchMT101BeneficiairesBanqueMax.StyleController = lcsearchMT101Beneficiaires
        tesearchMT101BeneficiairesBanqueMax.TabIndex = 8
        '
        'tesearchMT101BeneficiairesBanqueMin
        '
        tesearchMT101BeneficiairesBanqueMin.Location = New System.Drawing.Point(516, 112)
        tesearchMT101BeneficiairesBanqueMin.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchMT101BeneficiairesBanqueMin.Name = "tesearchMt101BeneficiairesBanqueMin"
        tesearchMT101BeneficiairesBanqueMin.Properties.MaxLength = 35
        tesearchMT101BeneficiairesBanqueMin.Size = New System.Drawing.Size(222, 20)
        tesearchMT101BeneficiairesBanqueMin.StyleController = lcsearchMT101Beneficiaires
        tesearchMT101BeneficiairesBanqueMin.TabIndex = 7
        '
        'tesearchMT101BeneficiairesNomMax
        '
        tesearchMT101BeneficiairesNomMax.Location = New System.Drawing.Point(753, 85)
        tesearchMT101BeneficiairesNomMax.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchMT101BeneficiairesNomMax.Name = "tesearchMt101BeneficiairesNomMax"
        ' The MaxLength of 24 limits what can be typed into the name field. Text that is set from
        ' code can still be longer.
        tesearchMT101BeneficiairesNomMax.Properties.MaxLength = 24
        tesearchMT101BeneficiairesNomMax.Size = New System.Drawing.Size(245, 20)
        tesearchMT101BeneficiairesNomMax.StyleController = lcsearchMT101Beneficiaires
        tesearchMT101BeneficiairesNomMax.TabIndex = 6
        '
        'tesearchMT101BeneficiairesNomMin
        '
        tesearchMT101BeneficiairesNomMin.Location = New System.Drawing.Point(516, 85)
        tesearchMT101BeneficiairesNomMin.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchMT101BeneficiairesNomMin.Name = "tesearchMt101BeneficiairesNomMin"
        ' Each "from" box is 222 wide and each "to" box 245 wide. These values are only initial
        ' sizes, because the layout item widths (320 and 260) decide the final width once the text
        ' label is taken off.
        tesearchMT101BeneficiairesNomMin.Properties.MaxLength = 24
        tesearchMT101BeneficiairesNomMin.Size = New System.Drawing.Size(222, 20)
        tesearchMT101BeneficiairesNomMin.StyleController = lcsearchMT101Beneficiaires
        tesearchMT101BeneficiairesNomMin.TabIndex = 5
        '
        'tesearchMT101BeneficiairesCodeBenefMax
        '
        tesearchMT101BeneficiairesCodeBenefMax.Location = New System.Drawing.Point(753, 58)
        tesearchMT101BeneficiairesCodeBenefMax.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchMT101BeneficiairesCodeBenefMax.Name = "tesearchMt101BeneficiairesCodeBenefMax"
        ' The code range boxes have the shortest limit of the three pairs, 20 characters each.
        tesearchMT101BeneficiairesCodeBenefMax.Properties.MaxLength = 20
        tesearchMT101BeneficiairesCodeBenefMax.Size = New System.Drawing.Size(245, 20)
        tesearchMT101BeneficiairesCodeBenefMax.StyleController = lcsearchMT101Beneficiaires
        tesearchMT101BeneficiairesCodeBenefMax.TabIndex = 4
        '
        'tesearchMT101BeneficiairesCodeBenefMin
        '
        tesearchMT101BeneficiairesCodeBenefMin.Location = New System.Drawing.Point(516, 58)
        tesearchMT101BeneficiairesCodeBenefMin.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchMT101BeneficiairesCodeBenefMin.Name = "tesearchMt101BeneficiairesCodeBenefMin"
        tesearchMT101BeneficiairesCodeBenefMin.Properties.MaxLength = 20
        tesearchMT101BeneficiairesCodeBenefMin.Size = New System.Drawing.Size(222, 20)
        tesearchMT101BeneficiairesCodeBenefMin.StyleController = lcsearchMT101Beneficiaires
        tesearchMT101BeneficiairesCodeBenefMin.TabIndex = 3
        '
        'cbosearchMT101BeneficiairesPourLeGroupe
        '
        cbosearchMT101BeneficiairesPourLeGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cbosearchMT101BeneficiairesPourLeGroupe.DropDownWidth = 134
        cbosearchMT101BeneficiairesPourLeGroupe.FormattingEnabled = False
        ' The combo starts at x 136, just right of the 134-wide checkbox item, with a 2-pixel gap.
        ' It shares the 31-pixel-high row at y 26 of the root group.
        cbosearchMT101BeneficiairesPourLeGroupe.Location = New System.Drawing.Point(136, 30)
        cbosearchMT101BeneficiairesPourLeGroupe.MinimumSize = New System.Drawing.Size(100, 0)
        cbosearchMT101BeneficiairesPourLeGroupe.Name = "cbosearchMt101BeneficiairesPourLeGroupe"
        cbosearchMT101BeneficiairesPourLeGroupe.Size = New System.Drawing.Size(258, 21)
        cbosearchMT101BeneficiairesPourLeGroupe.TabIndex = 2
        '
        'cesearchMT101BeneficiairesPourLeGroupe
        '
        cesearchMT101BeneficiairesPourLeGroupe.Location = New System.Drawing.Point(2, 30)
        cesearchMT101BeneficiairesPourLeGroupe.MinimumSize = New System.Drawing.Size(100, 0)
        cesearchMT101BeneficiairesPourLeGroupe.Name = "cesearchMt101BeneficiairesPourLeGroupe"
        cesearchMT101BeneficiairesPourLeGroupe.Properties.Caption = "Pour le groupe :"
        cesearchMT101BeneficiairesPourLeGroupe.Size = New System.Drawing.Size(130, 18)
        cesearchMT101BeneficiairesPourLeGroupe.StyleController = lcsearchMT101Beneficiaires
        cesearchMT101BeneficiairesPourLeGroupe.TabIndex = 1
        '
        'lcgsearchMT101Beneficiaires
        '
        lcgsearchMT101Beneficiaires.CustomizationFormText = "Root"
        lcgsearchMT101Beneficiaires.GroupBordersVisible = False
        ' The eight root items tile the 1235×153 area exactly. On the top row, the heading spans
        ' 0–1104 and the right filler spans 1104–1235 over the full height. Below the heading, the
        ' checkbox (0–134), the combo (134–396), a 12-wide spacer (396–408) and the inner group
        ' (408–1104) share y 26. The left filler fills y 57–141 under the checkbox row, and the
        ' bottom filler fills y 141–153.
        lcgsearchMT101Beneficiaires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esisearchMT101BeneficiairesSelectionnezVosCriteres, lcisearchMT101BeneficiairescePourLeGroupe, esisearchMT101Beneficiaires3, lcisearchMT101BeneficiairescboPourLeGroupe, esisearchMT101Beneficiaires1, esisearchMT101Beneficiaires4, lcgsearchMT101BeneficiairesRechercherVosBenef, esisearchMT101Beneficiaires2})
        lcgsearchMT101Beneficiaires.Location = New System.Drawing.Point(0, 0)
        lcgsearchMT101Beneficiaires.Name = "lcgsearchMt101Beneficiaires"
        lcgsearchMT101Beneficiaires.Size = New System.Drawing.Size(1235, 153)
        ' Zero spacing on the root group makes the item coordinates above line up edge to edge,
        ' with no extra gaps between them.
        lcgsearchMT101Beneficiaires.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgsearchMT101Beneficiaires.Text = "lcgsearchMt101Beneficiaires"
        lcgsearchMT101Beneficiaires.TextVisible = False
        '
        'esisearchMT101BeneficiairesSelectionnezVosCriteres
        '
        esisearchMT101BeneficiairesSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        esisearchMT101BeneficiairesSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esisearchMT101BeneficiairesSelectionnezVosCriteres.CustomizationFormText = "esisearchVirementBeneficiairesSelectionnezVosCriteres"
        esisearchMT101BeneficiairesSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        ' In MaxSize a width of 0 means the width is not limited, while the height is held at 26.
        ' The heading can therefore stretch across the panel but never grows taller than one line.
        esisearchMT101BeneficiairesSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 26)
        esisearchMT101BeneficiairesSelectionnezVosCriteres.MinSize = New System.Drawing.Size(10, 26)
        esisearchMT101BeneficiairesSelectionnezVosCriteres.Name = "esisearchVirementBeneficiairesSelectionnezVosCriteres"
        esisearchMT101BeneficiairesSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        esisearchMT101BeneficiairesSelectionnezVosCriteres.Size = New System.Drawing.Size(1104, 26)
        ' Custom constraints make the MinSize and MaxSize above take effect. Without them, the
        ' layout would compute its own limits and could resize the heading vertically.
        esisearchMT101BeneficiairesSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchMT101BeneficiairesSelectionnezVosCriteres.Text = "Sélectionnez vos critères de recherche"
        esisearchMT101BeneficiairesSelectionnezVosCriteres.TextSize = New System.Drawing.Size(90, 0)
        esisearchMT101BeneficiairesSelectionnezVosCriteres.TextVisible = True
        '
        'lcisearchMT101BeneficiairescePourLeGroupe
        '
        lcisearchMT101BeneficiairescePourLeGroupe.Control = cesearchMT101BeneficiairesPourLeGroupe
        lcisearchMT101BeneficiairescePourLeGroupe.CustomizationFormText = "lcisearchVirementBeneficiairescePourLegroupe"
        lcisearchMT101BeneficiairescePourLeGroupe.Location = New System.Drawing.Point(0, 26)
        lcisearchMT101BeneficiairescePourLeGroupe.MaxSize = New System.Drawing.Size(0, 31)
        lcisearchMT101BeneficiairescePourLeGroupe.MinSize = New System.Drawing.Size(111, 31)
        lcisearchMT101BeneficiairescePourLeGroupe.Name = "lcisearchVirementBeneficiairescePourLegroupe"
        lcisearchMT101BeneficiairescePourLeGroupe.Size = New System.Drawing.Size(134, 31)
        lcisearchMT101BeneficiairescePourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The 2-pixel top spacing here and on the combo item pushes both controls down by the same
        ' amount, so they stay level on the row.
        lcisearchMT101BeneficiairescePourLeGroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
        lcisearchMT101BeneficiairescePourLeGroupe.Text = "lcisearchVirementBeneficiairescePourLegroupe"
        lcisearchMT101BeneficiairescePourLeGroupe.TextSize = New System.Drawing.Size(0, 0)
        lcisearchMT101BeneficiairescePourLeGroupe.TextToControlDistance = 0
        lcisearchMT101BeneficiairescePourLeGroupe.TextVisible = False
        '
        'esisearchMT101Beneficiaires3
        '
        esisearchMT101Beneficiaires3.CustomizationFormText = "esisearchVirementBeneficiaires3"
        ' The bottom filler starts at y 141, where both the left filler and the inner group end
        ' (26 + 115). It takes the last 12 pixels of the 153-pixel height.
        esisearchMT101Beneficiaires3.Location = New System.Drawing.Point(0, 141)
        ' A minimum of 1×1 with custom constraints lets this filler shrink almost to nothing when
        ' the host is shorter than the design size.
        esisearchMT101Beneficiaires3.MinSize = New System.Drawing.Size(1, 1)
        esisearchMT101Beneficiaires3.Name = "esisearchVirementBeneficiaires3"
        esisearchMT101Beneficiaires3.Size = New System.Drawing.Size(1104, 12)
        esisearchMT101Beneficiaires3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchMT101Beneficiaires3.Text = "esisearchVirementBeneficiaires3"
        esisearchMT101Beneficiaires3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcisearchMT101BeneficiairescboPourLeGroupe
        '
        lcisearchMT101BeneficiairescboPourLeGroupe.Control = cbosearchMT101BeneficiairesPourLeGroupe
        lcisearchMT101BeneficiairescboPourLeGroupe.CustomizationFormText = "lcisearchVirementBeneficiairescboPourLegroupe"
        lcisearchMT101BeneficiairescboPourLeGroupe.Location = New System.Drawing.Point(134, 26)
        lcisearchMT101BeneficiairescboPourLeGroupe.MaxSize = New System.Drawing.Size(0, 31)
        lcisearchMT101BeneficiairescboPourLeGroupe.MinSize = New System.Drawing.Size(111, 31)
        lcisearchMT101BeneficiairescboPourLeGroupe.Name = "lcisearchVirementBeneficiairescboPourLegroupe"
        lcisearchMT101BeneficiairescboPourLeGroupe.Size = New System.Drawing.Size(262, 31)
        lcisearchMT101BeneficiairescboPourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchMT101BeneficiairescboPourLeGroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
        lcisearchMT101BeneficiairescboPourLeGroupe.Text = "lcisearchVirementBeneficiairescboPourLegroupe"
        lcisearchMT101BeneficiairescboPourLeGroupe.TextSize = New System.Drawing.Size(0, 0)
        lcisearchMT101BeneficiairescboPourLeGroupe.TextToControlDistance = 0
        lcisearchMT101BeneficiairescboPourLeGroupe.TextVisible = False
        '
        'esisearchMT101Beneficiaires1
        '
        esisearchMT101Beneficiaires1.CustomizationFormText = "esisearchVirementBeneficiaires2"
        ' This filler occupies the left column under the checkbox row, from y 57 to 141 (84
        ' pixels), so that column is as tall as the inner group next to it.
        esisearchMT101Beneficiaires1.Location = New System.Drawing.Point(0, 57)
        esisearchMT101Beneficiaires1.Name = "esisearchVirementBeneficiaires2"
        esisearchMT101Beneficiaires1.Size = New System.Drawing.Size(396, 84)
        esisearchMT101Beneficiaires1.Text = "esisearchVirementBeneficiaires2"
        esisearchMT101Beneficiaires1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esisearchMT101Beneficiaires4
        '
        esisearchMT101Beneficiaires4.CustomizationFormText = "esisearchVirementBeneficiaires1"
        ' The right filler spans the full 153-pixel height from x 1104. It absorbs any extra width
        ' when the host is wider than the design, which keeps the search fields left-aligned.
        esisearchMT101Beneficiaires4.Location = New System.Drawing.Point(1104, 0)
        esisearchMT101Beneficiaires4.MinSize = New System.Drawing.Size(1, 1)
        esisearchMT101Beneficiaires4.Name = "esisearchVirementBeneficiaires1"
        esisearchMT101Beneficiaires4.Size = New System.Drawing.Size(131, 153)
        esisearchMT101Beneficiaires4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchMT101Beneficiaires4.Text = "esisearchVirementBeneficiaires1"
        esisearchMT101Beneficiaires4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgsearchMT101BeneficiairesRechercherVosBenef
        '
        lcgsearchMT101BeneficiairesRechercherVosBenef.CustomizationFormText = "Rechercher vos bénéficiaires"
        ' Showing the expand button after the caption lets the user collapse the inner group. When
        ' collapsed, the group keeps only its header height and the space it frees goes to the
        ' surrounding fillers.
        lcgsearchMT101BeneficiairesRechercherVosBenef.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lcgsearchMT101BeneficiairesRechercherVosBenef.ExpandButtonVisible = True
        ' Inside the group the items form a 3×3 grid. The "from" items sit at x 0 and are 320
        ' wide, the "to" items sit at x 320 and are 260 wide, and the button column sits at x 580
        ' and is 92 wide. The rows sit at y 0, 27 and 54. The columns add up to 672 pixels inside
        ' the 696-wide group.
        lcgsearchMT101BeneficiairesRechercherVosBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lcisearchMT101BeneficiairesCodeBenefMin, lcisearchMT101BeneficiairesCodeBenefMax, lcisearchMT101BeneficiairesNomMin, lcisearchMT101BeneficiairesNomMax, lcisearchMT101BeneficiairesBanqueMin, lcisearchMT101BeneficiairesBanqueMax, lcisearchMT101BeneficiairesBoutonActiver})
        ' The group starts at x 408, right after the 12-wide spacer that ends the combo row. It
        ' extends to x 1104, where the right filler begins.
        lcgsearchMT101BeneficiairesRechercherVosBenef.Location = New System.Drawing.Point(408, 26)
        lcgsearchMT101BeneficiairesRechercherVosBenef.Name = "lcgsearchVirementBeneficiairesRechercherVosBenef"
        ' The group padding is 9 pixels left and right and 1 pixel top and bottom. The rest of its
        ' 115-pixel height, beyond the three 27-pixel rows (81), goes to the caption bar with the
        ' expand button.
        lcgsearchMT101BeneficiairesRechercherVosBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgsearchMT101BeneficiairesRechercherVosBenef.Size = New System.Drawing.Size(696, 115)
        lcgsearchMT101BeneficiairesRechercherVosBenef.Text = "Rechercher vos bénéficiaires"
        '
        'lcisearchMT101BeneficiairesCodeBenefMin
        '
        lcisearchMT101BeneficiairesCodeBenefMin.Control = tesearchMT101BeneficiairesCodeBenefMin
        lcisearchMT101BeneficiairesCodeBenefMin.CustomizationFormText = "Code bénéficiaire :"
        lcisearchMT101BeneficiairesCodeBenefMin.Location = New System.Drawing.Point(0, 0)
        ' A MaxSize height of 27 with no width limit lets each row stretch sideways but keeps it
        ' 27 pixels high. That height matches the 27-pixel step between row positions 0, 27 and
        ' 54.
        lcisearchMT101BeneficiairesCodeBenefMin.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchMT101BeneficiairesCodeBenefMin.MinSize = New System.Drawing.Size(186, 27)
        lcisearchMT101BeneficiairesCodeBenefMin.Name = "lcisearchVirementBeneficiairesCodeBeneficiaireMin"
        lcisearchMT101BeneficiairesCodeBenefMin.Size = New System.Drawing.Size(320, 27)
        lcisearchMT101BeneficiairesCodeBenefMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The 3-pixel bottom spacing inside each 27-pixel row separates the three rows of range
        ' boxes visually.
        lcisearchMT101BeneficiairesCodeBenefMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchMT101BeneficiairesCodeBenefMin.Text = "Code bénéficiaire :"
        lcisearchMT101BeneficiairesCodeBenefMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lcisearchMT101BeneficiairesCodeBenefMax
        '
        lcisearchMT101BeneficiairesCodeBenefMax.Control = tesearchMT101BeneficiairesCodeBenefMax
        lcisearchMT101BeneficiairesCodeBenefMax.CustomizationFormText = "à"
        lcisearchMT101BeneficiairesCodeBenefMax.Location = New System.Drawing.Point(320, 0)
        lcisearchMT101BeneficiairesCodeBenefMax.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchMT101BeneficiairesCodeBenefMax.MinSize = New System.Drawing.Size(156, 27)
        lcisearchMT101BeneficiairesCodeBenefMax.Name = "lcisearchVirementBeneficiairesCodeBeneficiaireMax"
        lcisearchMT101BeneficiairesCodeBenefMax.Size = New System.Drawing.Size(260, 27)
        lcisearchMT101BeneficiairesCodeBenefMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchMT101BeneficiairesCodeBenefMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchMT101BeneficiairesCodeBenefMax.Text = "à"
        ' CustomSize alignment keeps the label width at the TextSize given below, instead of
        ' aligning with the 90-pixel labels of the first column. This is why the "à" text takes
        ' only 6 pixels.
        lcisearchMT101BeneficiairesCodeBenefMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lcisearchMT101BeneficiairesCodeBenefMax.TextSize = New System.Drawing.Size(6, 13)
        ' With 5 pixels between the "à" label and its box, the "to" box starts 11 pixels into its
        ' item (6 of text + 5 of distance).
        lcisearchMT101BeneficiairesCodeBenefMax.TextToControlDistance = 5
        '
        'lcisearchMT101BeneficiairesNomMin
        '
        lcisearchMT101BeneficiairesNomMin.Control = tesearchMT101BeneficiairesNomMin
        lcisearchMT101BeneficiairesNomMin.CustomizationFormText = "Nom :"
        lcisearchMT101BeneficiairesNomMin.Location = New System.Drawing.Point(0, 27)
        lcisearchMT101BeneficiairesNomMin.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchMT101BeneficiairesNomMin.MinSize = New System.Drawing.Size(186, 27)
        lcisearchMT101BeneficiairesNomMin.Name = "lcisearchVirementBeneficiairesNomMin"
        lcisearchMT101BeneficiairesNomMin.Size = New System.Drawing.Size(320, 27)
        lcisearchMT101BeneficiairesNomMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchMT101BeneficiairesNomMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchMT101BeneficiairesNomMin.Text = "Nom :"
        lcisearchMT101BeneficiairesNomMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lcisearchMT101BeneficiairesNomMax
        '
        lcisearchMT101BeneficiairesNomMax.Control = tesearchMT101BeneficiairesNomMax
        lcisearchMT101BeneficiairesNomMax.CustomizationFormText = "à"
        lcisearchMT101BeneficiairesNomMax.Location = New System.Drawing.Point(320, 27)
        lcisearchMT101BeneficiairesNomMax.MaxSize = New System.Drawing.Size(0, 27)
        ' This item and the bank "to" item allow a minimum width of 102, while the code "to" item
        ' allows 156. So when the group shrinks, these items can narrow further before the layout
        ' stops them.
        lcisearchMT101BeneficiairesNomMax.MinSize = New System.Drawing.Size(102, 27)
        lcisearchMT101BeneficiairesNomMax.Name = "lcisearchVirementBeneficiairesNomMax"
        lcisearchMT101BeneficiairesNomMax.Size = New System.Drawing.Size(260, 27)
        lcisearchMT101BeneficiairesNomMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchMT101BeneficiairesNomMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchMT101BeneficiairesNomMax.Text = "à"
        lcisearchMT101BeneficiairesNomMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lcisearchMT101BeneficiairesNomMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchMT101BeneficiairesNomMax.TextToControlDistance = 5
        '
        'lcisearchMT101BeneficiairesBanqueMin
        '
        lcisearchMT101BeneficiairesBanqueMin.Control = tesearchMT101BeneficiairesBanqueMin
        ' This item's customization text and Name differ from its visible caption "Banque :" set a
        ' few lines below. Only Text is shown on screen; the other two appear only in the layout
        ' customization tools and in lookups by name.
        lcisearchMT101BeneficiairesBanqueMin.CustomizationFormText = "Code postal :"
        lcisearchMT101BeneficiairesBanqueMin.Location = New System.Drawing.Point(0, 54)
        lcisearchMT101BeneficiairesBanqueMin.MaxSize = New System.Drawing.Size(0, 27)
        ' The minimum width of 126 is smaller than the 186 allowed for the code and name rows, so
        ' this row can narrow further before hitting its limit.
        lcisearchMT101BeneficiairesBanqueMin.MinSize = New System.Drawing.Size(126, 27)
        lcisearchMT101BeneficiairesBanqueMin.Name = "lcisearchVirementBeneficiairesCodePostalMin"
        lcisearchMT101BeneficiairesBanqueMin.Size = New System.Drawing.Size(320, 27)
        lcisearchMT101BeneficiairesBanqueMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchMT101BeneficiairesBanqueMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchMT101BeneficiairesBanqueMin.Text = "Banque :"
        lcisearchMT101BeneficiairesBanqueMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lcisearchMT101BeneficiairesBanqueMax
        '
        lcisearchMT101BeneficiairesBanqueMax.Control = tesearchMT101BeneficiairesBanqueMax
        lcisearchMT101BeneficiairesBanqueMax.CustomizationFormText = "à"
        lcisearchMT101BeneficiairesBanqueMax.Location = New System.Drawing.Point(320, 54)
        lcisearchMT101BeneficiairesBanqueMax.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchMT101BeneficiairesBanqueMax.MinSize = New System.Drawing.Size(102, 27)
        lcisearchMT101BeneficiairesBanqueMax.Name = "lcisearchVirementBeneficiairesCodePostalMax"
        lcisearchMT101BeneficiairesBanqueMax.Size = New System.Drawing.Size(260, 27)
        lcisearchMT101BeneficiairesBanqueMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchMT101BeneficiairesBanqueMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchMT101BeneficiairesBanqueMax.Text = "à"
        lcisearchMT101BeneficiairesBanqueMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lcisearchMT101BeneficiairesBanqueMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchMT101BeneficiairesBanqueMax.TextToControlDistance = 5
        '
        'lcisearchMT101BeneficiairesBoutonActiver
        '
        lcisearchMT101BeneficiairesBoutonActiver.Control = sbsearchMT101BeneficiairesBoutonActiver
        lcisearchMT101BeneficiairesBoutonActiver.CustomizationFormText = "lcisearchVirementBeneficiairesActiver"
        lcisearchMT101BeneficiairesBoutonActiver.Location = New System.Drawing.Point(580, 0)
        ' MinSize and MaxSize are both 92×33, so the button's own area is fixed. The item's
        ' 81-pixel height holds the button at the top, which puts it level with the code row (the
        ' button is at y 58, like the code boxes).
        lcisearchMT101BeneficiairesBoutonActiver.MaxSize = New System.Drawing.Size(92, 33)
        lcisearchMT101BeneficiairesBoutonActiver.MinSize = New System.Drawing.Size(92, 33)
        lcisearchMT101BeneficiairesBoutonActiver.Name = "lcisearchVirementBeneficiairesActiver"
        lcisearchMT101BeneficiairesBoutonActiver.Size = New System.Drawing.Size(92, 81)
        lcisearchMT101BeneficiairesBoutonActiver.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchMT101BeneficiairesBoutonActiver.Text = "lcisearchVirementBeneficiairesActiver"
        lcisearchMT101BeneficiairesBoutonActiver.TextSize = New System.Drawing.Size(0, 0)
        lcisearchMT101BeneficiairesBoutonActiver.TextToControlDistance = 0
        lcisearchMT101BeneficiairesBoutonActiver.TextVisible = False
        '
        'esisearchMT101Beneficiaires2
        '
        esisearchMT101Beneficiaires2.CustomizationFormText = "esisearchVirementBeneficiaires4"
        ' This 12-pixel spacer separates the combo column (ending at x 396) from the inner group
        ' (starting at x 408) over the group's full 115-pixel height.
        esisearchMT101Beneficiaires2.Location = New System.Drawing.Point(396, 26)
        esisearchMT101Beneficiaires2.Name = "esisearchVirementBeneficiaires4"
        esisearchMT101Beneficiaires2.Size = New System.Drawing.Size(12, 115)
        esisearchMT101Beneficiaires2.Text = "esisearchVirementBeneficiaires4"
        esisearchMT101Beneficiaires2.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcsearchMt101Beneficiaires
        '
        pcsearchMt101Beneficiaires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The layout control becomes the panel's only child here. The panel is then added to
        ' kpSearch_RFT2 as a single unit, so other code can show, hide or remove the whole search
        ' area through this one control.
        pcsearchMt101Beneficiaires.Controls.Add(lcsearchMT101Beneficiaires)
        pcsearchMt101Beneficiaires.Dock = System.Windows.Forms.DockStyle.Fill
        pcsearchMt101Beneficiaires.Location = New System.Drawing.Point(0, 0)
        pcsearchMt101Beneficiaires.Name = "pcsearchMt101Beneficiaires"
        pcsearchMt101Beneficiaires.Size = New System.Drawing.Size(1235, 153)
        pcsearchMt101Beneficiaires.TabIndex = 13
        '
        'gfrmMainForm.kpSearch_RFT2
        '
        gfrmMainForm.kpSearch_RFT2.Controls.Add(pcsearchMt101Beneficiaires)
        ' The EndInit calls follow the same order as the BeginInit calls at the top. The layout
        ' control is ended first, so its item tree, with Root set, is complete before its child
        ' items finish initializing.
        CType(lcsearchMT101Beneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout without running the pending pass right away. The
        ' ResumeLayout(True) calls on the panel and host below then perform the layout once for
        ' the whole hierarchy.
        lcsearchMT101Beneficiaires.ResumeLayout(False)
        ' Ending the editors' Properties initialization applies the MaxLength and Caption values
        ' set above.
        CType(tesearchMT101BeneficiairesBanqueMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchMT101BeneficiairesBanqueMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchMT101BeneficiairesNomMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchMT101BeneficiairesNomMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchMT101BeneficiairesCodeBenefMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchMT101BeneficiairesCodeBenefMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cesearchMT101BeneficiairesPourLeGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ' Ending the root group after its items have been given Location and Size lets it check
        ' the full tiling of the 1235×153 area at once.
        CType(lcgsearchMT101Beneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchMT101BeneficiairesSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchMT101BeneficiairescePourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchMT101Beneficiaires3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchMT101BeneficiairescboPourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchMT101Beneficiaires1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchMT101Beneficiaires4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgsearchMT101BeneficiairesRechercherVosBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchMT101BeneficiairesCodeBenefMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchMT101BeneficiairesCodeBenefMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchMT101BeneficiairesNomMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchMT101BeneficiairesNomMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchMT101BeneficiairesBanqueMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchMT101BeneficiairesBanqueMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchMT101BeneficiairesBoutonActiver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchMT101Beneficiaires2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcsearchMt101Beneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel resumes with performLayout True, so it applies its Fill docking to the layout
        ' control right away. The layout control then sizes its items within their constraints.
        pcsearchMt101Beneficiaires.ResumeLayout(True)
        ' The host resumes last. Its layout pass docks the new panel across kpSearch_RFT2, and
        ' only after that does the search area appear at its final size.
        gfrmMainForm.kpSearch_RFT2.ResumeLayout(True)
    End Sub
#End Region

End Module
