' Builds the beneficiary search criteria panel in code and places it inside
' gfrmMainForm.kpSearch_82. A DevExpress LayoutControl hosts a group check box next to a Krypton
' combo box, three From/To pairs of uppercase text boxes (beneficiary code, name, bank) and an
' Activer button. A borderless PanelControl wraps the layout control, and that panel is what gets
' added to the host. The routine follows the usual Windows Forms initialization sequence: create
' every control and layout item into module-level variables, open BeginInit and SuspendLayout, set
' properties and the item tree, then call EndInit and resume layout. The routine adds no combo
' items and attaches no event handlers; it only builds and places the controls.
Imports ADODB
Imports ComponentFactory.Krypton.Navigator
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports ClassImpression
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraLayout
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraCharts
Imports DevExpress.XtraBars
Imports Microsoft.Win32.TaskScheduler

Partial Module Recherche

    ''' <summary>
    ''' Stores every new instance in a module-level variable of Recherche, so other routines of the
    ''' module reach the criteria boxes and the button through those names. Each call builds a fresh
    ''' set of instances, overwrites the previous references and adds another panel to kpSearch_82.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheVIRINT_BENEFICIAIRES()

        ' Every control and layout item is created before the first BeginInit, because the
        ' BeginInit casts below need existing objects to work on.
        lcsearchVirIntBeneficiaires = New DevExpress.XtraLayout.LayoutControl()
        sbsearchVirIntBeneficiairesBoutonActiver = New DevExpress.XtraEditors.SimpleButton()
        ' The six TextboxAlphaNum boxes form three Min/Max pairs, one per criterion: beneficiary
        ' code, name and bank. Each pair sits on one row of the criteria group.
        tesearchVirIntBeneficiairesBanqueMax = New ControlUtil.TextboxAlphaNum()
        tesearchVirIntBeneficiairesBanqueMin = New ControlUtil.TextboxAlphaNum()
        tesearchVirIntBeneficiairesNomMax = New ControlUtil.TextboxAlphaNum()
        tesearchVirIntBeneficiairesNomMin = New ControlUtil.TextboxAlphaNum()
        tesearchVirIntBeneficiairesCodeBenefMax = New ControlUtil.TextboxAlphaNum()
        tesearchVirIntBeneficiairesCodeBenefMin = New ControlUtil.TextboxAlphaNum()
        ' This is a Krypton combo box, not a DevExpress editor, so it gets no BeginInit/EndInit
        ' and no StyleController below, unlike the other hosted controls.
        cbosearchVirIntBeneficiairesPourLeGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        cesearchVirIntBeneficiairesPourLeGroupe = New DevExpress.XtraEditors.CheckEdit()
        ' lcgsearchVirIntBeneficiaires becomes the Root group of the layout control.
        ' lcgsearchVirIntBeneficiairesRechercherVosBenef is nested inside it and holds the six
        ' criteria items and the button.
        lcgsearchVirIntBeneficiaires = New DevExpress.XtraLayout.LayoutControlGroup()
        ' EmptySpaceItems carry no control. One serves as a bold caption line; the others fill
        ' gaps so that the root group's items tile its full area.
        esisearchVirIntBeneficiairesSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem()
        lcisearchVirIntBeneficiairescePourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem()
        esisearchVirIntBeneficiaires3 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcisearchVirIntBeneficiairescboPourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem()
        esisearchVirIntBeneficiaires1 = New DevExpress.XtraLayout.EmptySpaceItem()
        esisearchVirIntBeneficiaires4 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcgsearchVirIntBeneficiairesRechercherVosBenef = New DevExpress.XtraLayout.LayoutControlGroup()
        lcisearchVirIntBeneficiairesCodeBenefMin = New DevExpress.XtraLayout.LayoutControlItem()
        lcisearchVirIntBeneficiairesCodeBenefMax = New DevExpress.XtraLayout.LayoutControlItem()
        lcisearchVirIntBeneficiairesNomMin = New DevExpress.XtraLayout.LayoutControlItem()
        lcisearchVirIntBeneficiairesNomMax = New DevExpress.XtraLayout.LayoutControlItem()
        lcisearchVirIntBeneficiairesBanqueMin = New DevExpress.XtraLayout.LayoutControlItem()
        lcisearchVirIntBeneficiairesBanqueMax = New DevExpress.XtraLayout.LayoutControlItem()
        lcisearchVirIntBeneficiairesBoutonActiver = New DevExpress.XtraLayout.LayoutControlItem()
        esisearchVirIntBeneficiaires2 = New DevExpress.XtraLayout.EmptySpaceItem()
        ' This panel is the outer container. The layout control docks into it, and the panel
        ' itself is what is added to kpSearch_82.
        pcsearchVirIntBeneficiaires = New DevExpress.XtraEditors.PanelControl()
        ' ISupportInitialize.BeginInit defers each component's own updates until the matching
        ' EndInit. This lets the property assignments below be made in any order without
        ' intermediate states being applied.
        CType(lcsearchVirIntBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        lcsearchVirIntBeneficiaires.SuspendLayout()
        ' For the text boxes and the check edit, the cast targets the Properties object of each
        ' editor, not the control itself. Each of these casts is closed by a matching EndInit at
        ' the end of the routine.
        CType(tesearchVirIntBeneficiairesBanqueMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchVirIntBeneficiairesBanqueMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchVirIntBeneficiairesNomMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchVirIntBeneficiairesNomMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchVirIntBeneficiairesCodeBenefMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchVirIntBeneficiairesCodeBenefMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cesearchVirIntBeneficiairesPourLeGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout groups and items get their own BeginInit as well. Adding a new layout item
        ' requires adding both a BeginInit here and an EndInit at the end; otherwise the pair is
        ' left open.
        CType(lcgsearchVirIntBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchVirIntBeneficiairesSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchVirIntBeneficiairescePourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchVirIntBeneficiaires3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchVirIntBeneficiairescboPourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchVirIntBeneficiaires1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchVirIntBeneficiaires4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgsearchVirIntBeneficiairesRechercherVosBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchVirIntBeneficiairesCodeBenefMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchVirIntBeneficiairesCodeBenefMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchVirIntBeneficiairesNomMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchVirIntBeneficiairesNomMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchVirIntBeneficiairesBanqueMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchVirIntBeneficiairesBanqueMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchVirIntBeneficiairesBoutonActiver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchVirIntBeneficiaires2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcsearchVirIntBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Both the panel and the host container suspend layout while children are added. This
        ' avoids repeated layout passes, which run once when ResumeLayout(True) is called at the
        ' end.
        pcsearchVirIntBeneficiaires.SuspendLayout()
        gfrmMainForm.kpSearch_82.SuspendLayout()
        '
        'lcsearchVirIntBeneficiaires
        '
        lcsearchVirIntBeneficiaires.AllowCustomizationMenu = False
        ' The controls must be children of the layout control before the layout items below
        ' reference them through their Control property.
        lcsearchVirIntBeneficiaires.Controls.Add(sbsearchVirIntBeneficiairesBoutonActiver)
        lcsearchVirIntBeneficiaires.Controls.Add(tesearchVirIntBeneficiairesBanqueMax)
        lcsearchVirIntBeneficiaires.Controls.Add(tesearchVirIntBeneficiairesBanqueMin)
        lcsearchVirIntBeneficiaires.Controls.Add(tesearchVirIntBeneficiairesNomMax)
        lcsearchVirIntBeneficiaires.Controls.Add(tesearchVirIntBeneficiairesNomMin)
        lcsearchVirIntBeneficiaires.Controls.Add(tesearchVirIntBeneficiairesCodeBenefMax)
        lcsearchVirIntBeneficiaires.Controls.Add(tesearchVirIntBeneficiairesCodeBenefMin)
        lcsearchVirIntBeneficiaires.Controls.Add(cbosearchVirIntBeneficiairesPourLeGroupe)
        lcsearchVirIntBeneficiaires.Controls.Add(cesearchVirIntBeneficiairesPourLeGroupe)
        ' The 1193x148 Size is the reference size that all item coordinates below add up to. At
        ' run time Dock Fill stretches the layout control over the panel.
        lcsearchVirIntBeneficiaires.Dock = System.Windows.Forms.DockStyle.Fill
        lcsearchVirIntBeneficiaires.Location = New System.Drawing.Point(0, 0)
        lcsearchVirIntBeneficiaires.Name = "lcsearchVirIntBeneficiaires"
        ' All item Locations below are relative to this Root group, which starts at 0,0 and has
        ' zero spacing.
        lcsearchVirIntBeneficiaires.Root = lcgsearchVirIntBeneficiaires
        lcsearchVirIntBeneficiaires.Size = New System.Drawing.Size(1193, 148)
        lcsearchVirIntBeneficiaires.TabIndex = 10
        lcsearchVirIntBeneficiaires.Text = "lcselectionVirementGroupeDeBenef"
        ' With automatic tab order off, the TabIndex values set below decide the keyboard order.
        ' That order runs check box 1, combo 2, code 3/4, name 5/6, bank 7/8, button 9, rather
        ' than following the positions of the items.
        lcsearchVirIntBeneficiaires.OptionsFocus.EnableAutoTabOrder = False
        '
        'sbsearchVirIntBeneficiairesBoutonActiver
        '
        sbsearchVirIntBeneficiairesBoutonActiver.Location = New System.Drawing.Point(965, 58)
        sbsearchVirIntBeneficiairesBoutonActiver.Name = "sbsearchVirIntBeneficiairesBoutonActiver"
        ' The 88x29 button sits inside a 92x33 layout item, which leaves 4 pixels in each
        ' direction for item padding.
        sbsearchVirIntBeneficiairesBoutonActiver.Size = New System.Drawing.Size(88, 29)
        ' StyleController ties the control's appearance to the layout control, so look-and-feel
        ' settings there apply to it.
        sbsearchVirIntBeneficiairesBoutonActiver.StyleController = lcsearchVirIntBeneficiaires
        sbsearchVirIntBeneficiairesBoutonActiver.TabIndex = 9
        sbsearchVirIntBeneficiairesBoutonActiver.Text = "Activer"
        '
        'tesearchVirIntBeneficiairesBanqueMax
        '
        tesearchVirIntBeneficiairesBanqueMax.AutoriserCaractEspace = True
        tesearchVirIntBeneficiairesBanqueMax.AutoriserCaractNonAlphaNum = True
        tesearchVirIntBeneficiairesBanqueMax.AutoriserCaractNonAlphaNumSEPA = False
        ' New String(-1) {} creates a zero-length array, not Nothing. No extra special characters
        ' are listed.
        tesearchVirIntBeneficiairesBanqueMax.AutoriserCaractSpeciaux = New String(-1) {}
        tesearchVirIntBeneficiairesBanqueMax.CharacterCasing = Nothing
        tesearchVirIntBeneficiairesBanqueMax.Location = New System.Drawing.Point(729, 112)
        tesearchVirIntBeneficiairesBanqueMax.MaxLength = 0
        tesearchVirIntBeneficiairesBanqueMax.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchVirIntBeneficiairesBanqueMax.Name = "tesearchVirIntBeneficiairesBanqueMax"
        ' ChrW(0) as PasswordChar leaves the typed text unmasked.
        tesearchVirIntBeneficiairesBanqueMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ' Upper casing converts letters as they are typed. For example, typing "dupont" shows
        ' "DUPONT", so both bounds of a range are always held in uppercase.
        tesearchVirIntBeneficiairesBanqueMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' Both bank bounds are capped at 35 characters. The name pair uses 24 and the code pair
        ' 20, and within each pair Min and Max share the same limit, so either bound can hold any
        ' value the other can.
        tesearchVirIntBeneficiairesBanqueMax.Properties.MaxLength = 35
        tesearchVirIntBeneficiairesBanqueMax.ReadOnlyTexte = False
        ' The Max boxes are 232 wide because their item is 250 wide. That width breaks down as 5
        ' left padding + 6 for the "à" caption + 5 caption gap + 232 for the box + 2 right padding
        ' = 250.
        tesearchVirIntBeneficiairesBanqueMax.Size = New System.Drawing.Size(232, 20)
        tesearchVirIntBeneficiairesBanqueMax.StyleController = lcsearchVirIntBeneficiaires
        tesearchVirIntBeneficiairesBanqueMax.TabIndex = 8
        tesearchVirIntBeneficiairesBanqueMax.TextAlign = ""
        '
        'tesearchVirIntBeneficiairesBanqueMin
        '
        tesearchVirIntBeneficiairesBanqueMin.AutoriserCaractEspace = True
        tesearchVirIntBeneficiairesBanqueMin.AutoriserCaractNonAlphaNum = True
        tesearchVirIntBeneficiairesBanqueMin.AutoriserCaractNonAlphaNumSEPA = False
        tesearchVirIntBeneficiairesBanqueMin.AutoriserCaractSpeciaux = New String(-1) {}
        tesearchVirIntBeneficiairesBanqueMin.CharacterCasing = Nothing
        ' The Min boxes start at x=502 and the Max boxes at x=729 in layout-control coordinates.
        ' The same two x positions repeat on all three rows.
        tesearchVirIntBeneficiairesBanqueMin.Location = New System.Drawing.Point(502, 112)
        tesearchVirIntBeneficiairesBanqueMin.MaxLength = 0
        tesearchVirIntBeneficiairesBanqueMin.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchVirIntBeneficiairesBanqueMin.Name = "tesearchVirIntBeneficiairesBanqueMin"
        tesearchVirIntBeneficiairesBanqueMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchVirIntBeneficiairesBanqueMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tesearchVirIntBeneficiairesBanqueMin.Properties.MaxLength = 35
        tesearchVirIntBeneficiairesBanqueMin.ReadOnlyTexte = False
        ' The Min boxes are narrower (209) than the Max boxes (232), although their items are
        ' wider (307 against 250). The difference comes from the 90-pixel caption column reserved
        ' for "Code bénéficiaire :", "Nom :" and "Banque :".
        tesearchVirIntBeneficiairesBanqueMin.Size = New System.Drawing.Size(209, 20)
        tesearchVirIntBeneficiairesBanqueMin.StyleController = lcsearchVirIntBeneficiaires
        tesearchVirIntBeneficiairesBanqueMin.TabIndex = 7
        tesearchVirIntBeneficiairesBanqueMin.TextAlign = ""
        '
        'tesearchVirIntBeneficiairesNomMax
        '
        tesearchVirIntBeneficiairesNomMax.AutoriserCaractEspace = True
        tesearchVirIntBeneficiairesNomMax.AutoriserCaractNonAlphaNum = True
        tesearchVirIntBeneficiairesNomMax.AutoriserCaractNonAlphaNumSEPA = False
        tesearchVirIntBeneficiairesNomMax.AutoriserCaractSpeciaux = New String(-1) {}
        tesearchVirIntBeneficiairesNomMax.CharacterCasing = Nothing
        ' The rows sit at y=58, 85 and 112, which are 27 pixels apart. This matches the 27-pixel
        ' item heights at y 0, 27 and 54 inside the criteria group.
        tesearchVirIntBeneficiairesNomMax.Location = New System.Drawing.Point(729, 85)
        tesearchVirIntBeneficiairesNomMax.MaxLength = 0
        tesearchVirIntBeneficiairesNomMax.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchVirIntBeneficiairesNomMax.Name = "tesearchVirIntBeneficiairesNomMax"
        tesearchVirIntBeneficiairesNomMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchVirIntBeneficiairesNomMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' Name bounds are limited to 24 characters each.
        tesearchVirIntBeneficiairesNomMax.Properties.MaxLength = 24
        tesearchVirIntBeneficiairesNomMax.ReadOnlyTexte = False
        tesearchVirIntBeneficiairesNomMax.Size = New System.Drawing.Size(232, 20)
        tesearchVirIntBeneficiairesNomMax.StyleController = lcsearchVirIntBeneficiaires
        tesearchVirIntBeneficiairesNomMax.TabIndex = 6
        tesearchVirIntBeneficiairesNomMax.TextAlign = ""
        '
        'tesearchVirIntBeneficiairesNomMin
        '
        tesearchVirIntBeneficiairesNomMin.AutoriserCaractEspace = True
        tesearchVirIntBeneficiairesNomMin.AutoriserCaractNonAlphaNum = True
        tesearchVirIntBeneficiairesNomMin.AutoriserCaractNonAlphaNumSEPA = False
        tesearchVirIntBeneficiairesNomMin.AutoriserCaractSpeciaux = New String(-1) {}
        tesearchVirIntBeneficiairesNomMin.CharacterCasing = Nothing
        tesearchVirIntBeneficiairesNomMin.Location = New System.Drawing.Point(502, 85)
        tesearchVirIntBeneficiairesNomMin.MaxLength = 0
        tesearchVirIntBeneficiairesNomMin.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchVirIntBeneficiairesNomMin.Name = "tesearchVirIntBeneficiairesNomMin"
        tesearchVirIntBeneficiairesNomMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchVirIntBeneficiairesNomMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tesearchVirIntBeneficiairesNomMin.Properties.MaxLength = 24
        tesearchVirIntBeneficiairesNomMin.ReadOnlyTexte = False
        tesearchVirIntBeneficiairesNomMin.Size = New System.Drawing.Size(209, 20)
        tesearchVirIntBeneficiairesNomMin.StyleController = lcsearchVirIntBeneficiaires
        tesearchVirIntBeneficiairesNomMin.TabIndex = 5
        tesearchVirIntBeneficiairesNomMin.TextAlign = ""
        '
        'tesearchVirIntBeneficiairesCodeBenefMax
        '
        tesearchVirIntBeneficiairesCodeBenefMax.AutoriserCaractEspace = True
        tesearchVirIntBeneficiairesCodeBenefMax.AutoriserCaractNonAlphaNum = True
        tesearchVirIntBeneficiairesCodeBenefMax.AutoriserCaractNonAlphaNumSEPA = False
        tesearchVirIntBeneficiairesCodeBenefMax.AutoriserCaractSpeciaux = New String(-1) {}
        tesearchVirIntBeneficiairesCodeBenefMax.CharacterCasing = Nothing
        tesearchVirIntBeneficiairesCodeBenefMax.Location = New System.Drawing.Point(729, 58)
        tesearchVirIntBeneficiairesCodeBenefMax.MaxLength = 0
        tesearchVirIntBeneficiairesCodeBenefMax.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchVirIntBeneficiairesCodeBenefMax.Name = "tesearchVirIntBeneficiairesCodeBenefMax"
        tesearchVirIntBeneficiairesCodeBenefMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchVirIntBeneficiairesCodeBenefMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' Beneficiary code bounds are limited to 20 characters each.
        tesearchVirIntBeneficiairesCodeBenefMax.Properties.MaxLength = 20
        tesearchVirIntBeneficiairesCodeBenefMax.ReadOnlyTexte = False
        tesearchVirIntBeneficiairesCodeBenefMax.Size = New System.Drawing.Size(232, 20)
        tesearchVirIntBeneficiairesCodeBenefMax.StyleController = lcsearchVirIntBeneficiaires
        tesearchVirIntBeneficiairesCodeBenefMax.TabIndex = 4
        tesearchVirIntBeneficiairesCodeBenefMax.TextAlign = ""
        '
        'tesearchVirIntBeneficiairesCodeBenefMin
        '
        tesearchVirIntBeneficiairesCodeBenefMin.AutoriserCaractEspace = True
        tesearchVirIntBeneficiairesCodeBenefMin.AutoriserCaractNonAlphaNum = True
        tesearchVirIntBeneficiairesCodeBenefMin.AutoriserCaractNonAlphaNumSEPA = False
        tesearchVirIntBeneficiairesCodeBenefMin.AutoriserCaractSpeciaux = New String(-1) {}
        tesearchVirIntBeneficiairesCodeBenefMin.CharacterCasing = Nothing
        tesearchVirIntBeneficiairesCodeBenefMin.Location = New System.Drawing.Point(502, 58)
        tesearchVirIntBeneficiairesCodeBenefMin.MaxLength = 0
        tesearchVirIntBeneficiairesCodeBenefMin.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchVirIntBeneficiairesCodeBenefMin.Name = "tesearchVirIntBeneficiairesCodeBenefMin"
        tesearchVirIntBeneficiairesCodeBenefMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchVirIntBeneficiairesCodeBenefMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tesearchVirIntBeneficiairesCodeBenefMin.Properties.MaxLength = 20
        tesearchVirIntBeneficiairesCodeBenefMin.ReadOnlyTexte = False
        tesearchVirIntBeneficiairesCodeBenefMin.Size = New System.Drawing.Size(209, 20)
        tesearchVirIntBeneficiairesCodeBenefMin.StyleController = lcsearchVirIntBeneficiaires
        tesearchVirIntBeneficiairesCodeBenefMin.TabIndex = 3
        tesearchVirIntBeneficiairesCodeBenefMin.TextAlign = ""
        '
        'cbosearchVirIntBeneficiairesPourLeGroupe
        '
        cbosearchVirIntBeneficiairesPourLeGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cbosearchVirIntBeneficiairesPourLeGroupe.DropDownWidth = 134
        cbosearchVirIntBeneficiairesPourLeGroupe.FormattingEnabled = False
        cbosearchVirIntBeneficiairesPourLeGroupe.Location = New System.Drawing.Point(132, 30)
        cbosearchVirIntBeneficiairesPourLeGroupe.MinimumSize = New System.Drawing.Size(100, 0)
        cbosearchVirIntBeneficiairesPourLeGroupe.Name = "cbosearchVirIntBeneficiairesPourLeGroupe"
        ' The 249-pixel combo fits inside its 253-pixel layout item, which has 2 pixels of top
        ' spacing.
        cbosearchVirIntBeneficiairesPourLeGroupe.Size = New System.Drawing.Size(249, 21)
        cbosearchVirIntBeneficiairesPourLeGroupe.TabIndex = 2
        '
        'cesearchVirIntBeneficiairesPourLeGroupe
        '
        cesearchVirIntBeneficiairesPourLeGroupe.Location = New System.Drawing.Point(2, 31)
        cesearchVirIntBeneficiairesPourLeGroupe.MinimumSize = New System.Drawing.Size(100, 0)
        cesearchVirIntBeneficiairesPourLeGroupe.Name = "cesearchVirIntBeneficiairesPourLeGroupe"
        ' The check edit's own caption "Pour le groupe :" acts as the label. For that reason its
        ' layout item hides its text (TextVisible False, TextSize 0).
        cesearchVirIntBeneficiairesPourLeGroupe.Properties.Caption = "Pour le groupe :"
        cesearchVirIntBeneficiairesPourLeGroupe.Size = New System.Drawing.Size(126, 18)
        cesearchVirIntBeneficiairesPourLeGroupe.StyleController = lcsearchVirIntBeneficiaires
        cesearchVirIntBeneficiairesPourLeGroupe.TabIndex = 1
        '
        'lcgsearchVirIntBeneficiaires
        '
        lcgsearchVirIntBeneficiaires.CustomizationFormText = "Root"
        lcgsearchVirIntBeneficiaires.GroupBordersVisible = False
        ' The root items tile 1193x148 exactly. The header is 1067x26 at the top left. Below it,
        ' the check box item (130) and the combo item (253) share the row y=26 up to x=383. esi1
        ' fills 383x84 beneath them down to y=141. esi2 (11 wide) bridges from x=383 to the
        ' criteria group at x=394, whose width of 673 ends at 1067 and whose height of 115 ends at
        ' 141. esi3 covers the final 7-pixel strip to 148, and esi4 covers the right-hand 126
        ' column over the full height (1067+126=1193).
        lcgsearchVirIntBeneficiaires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esisearchVirIntBeneficiairesSelectionnezVosCriteres, lcisearchVirIntBeneficiairescePourLeGroupe, esisearchVirIntBeneficiaires3, lcisearchVirIntBeneficiairescboPourLeGroupe, esisearchVirIntBeneficiaires1, esisearchVirIntBeneficiaires4, lcgsearchVirIntBeneficiairesRechercherVosBenef, esisearchVirIntBeneficiaires2})
        lcgsearchVirIntBeneficiaires.Location = New System.Drawing.Point(0, 0)
        lcgsearchVirIntBeneficiaires.Name = "lcgsearchVirIntBeneficiaires"
        lcgsearchVirIntBeneficiaires.Size = New System.Drawing.Size(1193, 148)
        lcgsearchVirIntBeneficiaires.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgsearchVirIntBeneficiaires.Text = "lcgsearchVirIntBeneficiaires"
        lcgsearchVirIntBeneficiaires.TextVisible = False
        '
        'esisearchVirIntBeneficiairesSelectionnezVosCriteres
        '
        esisearchVirIntBeneficiairesSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        esisearchVirIntBeneficiairesSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esisearchVirIntBeneficiairesSelectionnezVosCriteres.CustomizationFormText = "esisearchVirementBeneficiairesSelectionnezVosCriteres"
        esisearchVirIntBeneficiairesSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        ' Equal MinSize and MaxSize heights of 26 fix the title row's height. A MaxSize width of 0
        ' leaves the width unconstrained.
        esisearchVirIntBeneficiairesSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 26)
        esisearchVirIntBeneficiairesSelectionnezVosCriteres.MinSize = New System.Drawing.Size(10, 26)
        ' The Name and CustomizationFormText strings use "Virement" where the variables use
        ' "VirInt". Any lookup of items by Name must use these strings, not the variable names.
        esisearchVirIntBeneficiairesSelectionnezVosCriteres.Name = "esisearchVirementBeneficiairesSelectionnezVosCriteres"
        esisearchVirIntBeneficiairesSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        esisearchVirIntBeneficiairesSelectionnezVosCriteres.Size = New System.Drawing.Size(1067, 26)
        esisearchVirIntBeneficiairesSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchVirIntBeneficiairesSelectionnezVosCriteres.Text = "Sélectionnez vos critères de recherche"
        esisearchVirIntBeneficiairesSelectionnezVosCriteres.TextSize = New System.Drawing.Size(90, 0)
        esisearchVirIntBeneficiairesSelectionnezVosCriteres.TextVisible = True
        '
        'lcisearchVirIntBeneficiairescePourLeGroupe
        '
        lcisearchVirIntBeneficiairescePourLeGroupe.Control = cesearchVirIntBeneficiairesPourLeGroupe
        lcisearchVirIntBeneficiairescePourLeGroupe.CustomizationFormText = "lcisearchVirementBeneficiairescePourLegroupe"
        lcisearchVirIntBeneficiairescePourLeGroupe.Location = New System.Drawing.Point(0, 26)
        ' The check box item's height is fixed at 31 by its MinSize and MaxSize. Its top spacing
        ' of 3 (against the combo item's 2) offsets the 18-pixel check edit relative to the
        ' 21-pixel combo on the same row.
        lcisearchVirIntBeneficiairescePourLeGroupe.MaxSize = New System.Drawing.Size(0, 31)
        lcisearchVirIntBeneficiairescePourLeGroupe.MinSize = New System.Drawing.Size(111, 31)
        lcisearchVirIntBeneficiairescePourLeGroupe.Name = "lcisearchVirementBeneficiairescePourLegroupe"
        lcisearchVirIntBeneficiairescePourLeGroupe.Size = New System.Drawing.Size(130, 31)
        lcisearchVirIntBeneficiairescePourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchVirIntBeneficiairescePourLeGroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        lcisearchVirIntBeneficiairescePourLeGroupe.Text = "lcisearchVirementBeneficiairescePourLegroupe"
        lcisearchVirIntBeneficiairescePourLeGroupe.TextSize = New System.Drawing.Size(0, 0)
        lcisearchVirIntBeneficiairescePourLeGroupe.TextToControlDistance = 0
        lcisearchVirIntBeneficiairescePourLeGroupe.TextVisible = False
        '
        'esisearchVirIntBeneficiaires3
        '
        esisearchVirIntBeneficiaires3.CustomizationFormText = "esisearchVirementBeneficiaires3"
        ' The custom MinSize of 1x1 allows this bottom strip to shrink to a single pixel.
        esisearchVirIntBeneficiaires3.Location = New System.Drawing.Point(0, 141)
        esisearchVirIntBeneficiaires3.MinSize = New System.Drawing.Size(1, 1)
        esisearchVirIntBeneficiaires3.Name = "esisearchVirementBeneficiaires3"
        esisearchVirIntBeneficiaires3.Size = New System.Drawing.Size(1067, 7)
        esisearchVirIntBeneficiaires3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchVirIntBeneficiaires3.Text = "esisearchVirementBeneficiaires3"
        esisearchVirIntBeneficiaires3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcisearchVirIntBeneficiairescboPourLeGroupe
        '
        lcisearchVirIntBeneficiairescboPourLeGroupe.Control = cbosearchVirIntBeneficiairesPourLeGroupe
        lcisearchVirIntBeneficiairescboPourLeGroupe.CustomizationFormText = "lcisearchVirementBeneficiairescboPourLegroupe"
        lcisearchVirIntBeneficiairescboPourLeGroupe.Location = New System.Drawing.Point(130, 26)
        lcisearchVirIntBeneficiairescboPourLeGroupe.MaxSize = New System.Drawing.Size(0, 31)
        lcisearchVirIntBeneficiairescboPourLeGroupe.MinSize = New System.Drawing.Size(111, 31)
        lcisearchVirIntBeneficiairescboPourLeGroupe.Name = "lcisearchVirementBeneficiairescboPourLegroupe"
        lcisearchVirIntBeneficiairescboPourLeGroupe.Size = New System.Drawing.Size(253, 31)
        lcisearchVirIntBeneficiairescboPourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchVirIntBeneficiairescboPourLeGroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
        lcisearchVirIntBeneficiairescboPourLeGroupe.Text = "lcisearchVirementBeneficiairescboPourLegroupe"
        lcisearchVirIntBeneficiairescboPourLeGroupe.TextSize = New System.Drawing.Size(0, 0)
        lcisearchVirIntBeneficiairescboPourLeGroupe.TextToControlDistance = 0
        lcisearchVirIntBeneficiairescboPourLeGroupe.TextVisible = False
        '
        'esisearchVirIntBeneficiaires1
        '
        esisearchVirIntBeneficiaires1.CustomizationFormText = "esisearchVirementBeneficiaires2"
        esisearchVirIntBeneficiaires1.Location = New System.Drawing.Point(0, 57)
        esisearchVirIntBeneficiaires1.Name = "esisearchVirementBeneficiaires2"
        ' esi1 keeps the default size constraints and fills the 383x84 area under the group
        ' selector, so the left column reaches the same y=141 as the criteria group.
        esisearchVirIntBeneficiaires1.Size = New System.Drawing.Size(383, 84)
        esisearchVirIntBeneficiaires1.Text = "esisearchVirementBeneficiaires2"
        esisearchVirIntBeneficiaires1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esisearchVirIntBeneficiaires4
        '
        esisearchVirIntBeneficiaires4.CustomizationFormText = "esisearchVirementBeneficiaires1"
        ' esi4 occupies the right-hand column from x=1067 to the 1193 edge over the full 148
        ' height. Its MinSize is 1x1.
        esisearchVirIntBeneficiaires4.Location = New System.Drawing.Point(1067, 0)
        esisearchVirIntBeneficiaires4.MinSize = New System.Drawing.Size(1, 1)
        esisearchVirIntBeneficiaires4.Name = "esisearchVirementBeneficiaires1"
        esisearchVirIntBeneficiaires4.Size = New System.Drawing.Size(126, 148)
        esisearchVirIntBeneficiaires4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchVirIntBeneficiaires4.Text = "esisearchVirementBeneficiaires1"
        esisearchVirIntBeneficiaires4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgsearchVirIntBeneficiairesRechercherVosBenef
        '
        lcgsearchVirIntBeneficiairesRechercherVosBenef.CustomizationFormText = "Rechercher vos bénéficiaires"
        lcgsearchVirIntBeneficiairesRechercherVosBenef.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lcgsearchVirIntBeneficiairesRechercherVosBenef.ExpandButtonVisible = True
        ' Inside the group, the Min items sit at x=0 (307 wide) and the Max items at x=307 (250
        ' wide). The button item starts at 307+250=557. The rows are at y=0, 27 and 54.
        lcgsearchVirIntBeneficiairesRechercherVosBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lcisearchVirIntBeneficiairesCodeBenefMin, lcisearchVirIntBeneficiairesCodeBenefMax, lcisearchVirIntBeneficiairesNomMin, lcisearchVirIntBeneficiairesNomMax, lcisearchVirIntBeneficiairesBanqueMin, lcisearchVirIntBeneficiairesBanqueMax, lcisearchVirIntBeneficiairesBoutonActiver})
        lcgsearchVirIntBeneficiairesRechercherVosBenef.Location = New System.Drawing.Point(394, 26)
        lcgsearchVirIntBeneficiairesRechercherVosBenef.Name = "lcgsearchVirementBeneficiairesRechercherVosBenef"
        ' The group padding of 9 on the left and right and 1 on the top and bottom is added around
        ' the item grid, on top of the group's own caption and borders.
        lcgsearchVirIntBeneficiairesRechercherVosBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgsearchVirIntBeneficiairesRechercherVosBenef.Size = New System.Drawing.Size(673, 115)
        lcgsearchVirIntBeneficiairesRechercherVosBenef.Text = "Rechercher vos bénéficiaires"
        '
        'lcisearchVirIntBeneficiairesCodeBenefMin
        '
        lcisearchVirIntBeneficiairesCodeBenefMin.Control = tesearchVirIntBeneficiairesCodeBenefMin
        lcisearchVirIntBeneficiairesCodeBenefMin.CustomizationFormText = "Code bénéficiaire :"
        lcisearchVirIntBeneficiairesCodeBenefMin.Location = New System.Drawing.Point(0, 0)
        ' Each row's height is fixed at 27 by equal MinSize and MaxSize heights, while MaxSize
        ' width 0 leaves the width free. The MinSize width of 186 keeps the caption and box
        ' readable when the layout control is narrowed.
        lcisearchVirIntBeneficiairesCodeBenefMin.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchVirIntBeneficiairesCodeBenefMin.MinSize = New System.Drawing.Size(186, 27)
        lcisearchVirIntBeneficiairesCodeBenefMin.Name = "lcisearchVirementBeneficiairesCodeBeneficiaireMin"
        lcisearchVirIntBeneficiairesCodeBenefMin.Size = New System.Drawing.Size(307, 27)
        lcisearchVirIntBeneficiairesCodeBenefMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A bottom spacing of 3 on each criteria item separates consecutive rows.
        lcisearchVirIntBeneficiairesCodeBenefMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchVirIntBeneficiairesCodeBenefMin.Text = "Code bénéficiaire :"
        ' All three Min items use a 90-pixel caption width, so their boxes start at the same x on
        ' every row.
        lcisearchVirIntBeneficiairesCodeBenefMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lcisearchVirIntBeneficiairesCodeBenefMax
        '
        lcisearchVirIntBeneficiairesCodeBenefMax.Control = tesearchVirIntBeneficiairesCodeBenefMax
        lcisearchVirIntBeneficiairesCodeBenefMax.CustomizationFormText = "à"
        lcisearchVirIntBeneficiairesCodeBenefMax.Location = New System.Drawing.Point(307, 0)
        lcisearchVirIntBeneficiairesCodeBenefMax.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchVirIntBeneficiairesCodeBenefMax.MinSize = New System.Drawing.Size(156, 27)
        lcisearchVirIntBeneficiairesCodeBenefMax.Name = "lcisearchVirementBeneficiairesCodeBeneficiaireMax"
        lcisearchVirIntBeneficiairesCodeBenefMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchVirIntBeneficiairesCodeBenefMax.Size = New System.Drawing.Size(250, 27)
        lcisearchVirIntBeneficiairesCodeBenefMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchVirIntBeneficiairesCodeBenefMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchVirIntBeneficiairesCodeBenefMax.Text = "à"
        ' CustomSize makes this item use its own TextSize of 6 for the "à" caption, instead of the
        ' shared caption width used by the Min items.
        lcisearchVirIntBeneficiairesCodeBenefMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lcisearchVirIntBeneficiairesCodeBenefMax.TextSize = New System.Drawing.Size(6, 13)
        ' The 5-pixel gap between "à" and its box, together with the 5-pixel left padding above,
        ' is part of the 250 = 5+6+5+232+2 width of each Max item.
        lcisearchVirIntBeneficiairesCodeBenefMax.TextToControlDistance = 5
        '
        'lcisearchVirIntBeneficiairesNomMin
        '
        lcisearchVirIntBeneficiairesNomMin.Control = tesearchVirIntBeneficiairesNomMin
        lcisearchVirIntBeneficiairesNomMin.CustomizationFormText = "Nom :"
        lcisearchVirIntBeneficiairesNomMin.Location = New System.Drawing.Point(0, 27)
        lcisearchVirIntBeneficiairesNomMin.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchVirIntBeneficiairesNomMin.MinSize = New System.Drawing.Size(186, 27)
        lcisearchVirIntBeneficiairesNomMin.Name = "lcisearchVirementBeneficiairesNomMin"
        lcisearchVirIntBeneficiairesNomMin.Size = New System.Drawing.Size(307, 27)
        lcisearchVirIntBeneficiairesNomMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchVirIntBeneficiairesNomMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchVirIntBeneficiairesNomMin.Text = "Nom :"
        lcisearchVirIntBeneficiairesNomMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lcisearchVirIntBeneficiairesNomMax
        '
        lcisearchVirIntBeneficiairesNomMax.Control = tesearchVirIntBeneficiairesNomMax
        lcisearchVirIntBeneficiairesNomMax.CustomizationFormText = "à"
        lcisearchVirIntBeneficiairesNomMax.Location = New System.Drawing.Point(307, 27)
        lcisearchVirIntBeneficiairesNomMax.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchVirIntBeneficiairesNomMax.MinSize = New System.Drawing.Size(102, 27)
        lcisearchVirIntBeneficiairesNomMax.Name = "lcisearchVirementBeneficiairesNomMax"
        lcisearchVirIntBeneficiairesNomMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchVirIntBeneficiairesNomMax.Size = New System.Drawing.Size(250, 27)
        lcisearchVirIntBeneficiairesNomMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchVirIntBeneficiairesNomMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchVirIntBeneficiairesNomMax.Text = "à"
        lcisearchVirIntBeneficiairesNomMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lcisearchVirIntBeneficiairesNomMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchVirIntBeneficiairesNomMax.TextToControlDistance = 5
        '
        'lcisearchVirIntBeneficiairesBanqueMin
        '
        lcisearchVirIntBeneficiairesBanqueMin.Control = tesearchVirIntBeneficiairesBanqueMin
        ' The visible caption comes from Text "Banque :". The Name and CustomizationFormText carry
        ' "Code postal" strings, so Name-based lookups must use
        ' "lcisearchVirementBeneficiairesCodePostalMin".
        lcisearchVirIntBeneficiairesBanqueMin.CustomizationFormText = "Code postal :"
        lcisearchVirIntBeneficiairesBanqueMin.Location = New System.Drawing.Point(0, 54)
        lcisearchVirIntBeneficiairesBanqueMin.MaxSize = New System.Drawing.Size(0, 27)
        ' The bank Min item allows a narrower minimum width (126) than the code and name Min items
        ' (186).
        lcisearchVirIntBeneficiairesBanqueMin.MinSize = New System.Drawing.Size(126, 27)
        lcisearchVirIntBeneficiairesBanqueMin.Name = "lcisearchVirementBeneficiairesCodePostalMin"
        lcisearchVirIntBeneficiairesBanqueMin.Size = New System.Drawing.Size(307, 27)
        lcisearchVirIntBeneficiairesBanqueMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchVirIntBeneficiairesBanqueMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchVirIntBeneficiairesBanqueMin.Text = "Banque :"
        lcisearchVirIntBeneficiairesBanqueMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lcisearchVirIntBeneficiairesBanqueMax
        '
        lcisearchVirIntBeneficiairesBanqueMax.Control = tesearchVirIntBeneficiairesBanqueMax
        lcisearchVirIntBeneficiairesBanqueMax.CustomizationFormText = "à"
        lcisearchVirIntBeneficiairesBanqueMax.Location = New System.Drawing.Point(307, 54)
        lcisearchVirIntBeneficiairesBanqueMax.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchVirIntBeneficiairesBanqueMax.MinSize = New System.Drawing.Size(102, 27)
        ' As with the bank Min item, this Name uses "CodePostalMax" while the visible caption is
        ' "à".
        lcisearchVirIntBeneficiairesBanqueMax.Name = "lcisearchVirementBeneficiairesCodePostalMax"
        lcisearchVirIntBeneficiairesBanqueMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchVirIntBeneficiairesBanqueMax.Size = New System.Drawing.Size(250, 27)
        lcisearchVirIntBeneficiairesBanqueMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchVirIntBeneficiairesBanqueMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchVirIntBeneficiairesBanqueMax.Text = "à"
        lcisearchVirIntBeneficiairesBanqueMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lcisearchVirIntBeneficiairesBanqueMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchVirIntBeneficiairesBanqueMax.TextToControlDistance = 5
        '
        'lcisearchVirIntBeneficiairesBoutonActiver
        '
        lcisearchVirIntBeneficiairesBoutonActiver.Control = sbsearchVirIntBeneficiairesBoutonActiver
        lcisearchVirIntBeneficiairesBoutonActiver.CustomizationFormText = "lcisearchVirementBeneficiairesActiver"
        ' The button item sits at x=557, directly right of the Max column. Its Size height of 81
        ' equals three 27-pixel rows.
        lcisearchVirIntBeneficiairesBoutonActiver.Location = New System.Drawing.Point(557, 0)
        ' Equal MinSize and MaxSize widths pin the button column at 92 pixels, so only the text
        ' box columns change width when the layout resizes.
        lcisearchVirIntBeneficiairesBoutonActiver.MaxSize = New System.Drawing.Size(92, 33)
        lcisearchVirIntBeneficiairesBoutonActiver.MinSize = New System.Drawing.Size(92, 33)
        lcisearchVirIntBeneficiairesBoutonActiver.Name = "lcisearchVirementBeneficiairesActiver"
        lcisearchVirIntBeneficiairesBoutonActiver.Size = New System.Drawing.Size(92, 81)
        lcisearchVirIntBeneficiairesBoutonActiver.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchVirIntBeneficiairesBoutonActiver.Text = "lcisearchVirementBeneficiairesActiver"
        lcisearchVirIntBeneficiairesBoutonActiver.TextSize = New System.Drawing.Size(0, 0)
        lcisearchVirIntBeneficiairesBoutonActiver.TextToControlDistance = 0
        lcisearchVirIntBeneficiairesBoutonActiver.TextVisible = False
        '
        'esisearchVirIntBeneficiaires2
        '
        esisearchVirIntBeneficiaires2.CustomizationFormText = "esisearchVirementBeneficiaires4"
        ' esi2 is the 11-pixel spacer between the group selector (ending at x=383) and the
        ' criteria group (starting at x=394).
        esisearchVirIntBeneficiaires2.Location = New System.Drawing.Point(383, 26)
        esisearchVirIntBeneficiaires2.Name = "esisearchVirementBeneficiaires4"
        esisearchVirIntBeneficiaires2.Size = New System.Drawing.Size(11, 115)
        esisearchVirIntBeneficiaires2.Text = "esisearchVirementBeneficiaires4"
        esisearchVirIntBeneficiaires2.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcsearchVirIntBeneficiaires
        '
        pcsearchVirIntBeneficiaires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcsearchVirIntBeneficiaires.Controls.Add(lcsearchVirIntBeneficiaires)
        ' Dock Fill makes the panel take the whole client area of kpSearch_82, and the layout
        ' control in turn fills the panel.
        pcsearchVirIntBeneficiaires.Dock = System.Windows.Forms.DockStyle.Fill
        pcsearchVirIntBeneficiaires.Location = New System.Drawing.Point(0, 0)
        pcsearchVirIntBeneficiaires.Name = "pcsearchVirIntBeneficiaires"
        pcsearchVirIntBeneficiaires.Size = New System.Drawing.Size(1193, 148)
        pcsearchVirIntBeneficiaires.TabIndex = 13
        '
        'gfrmMainForm.kpSearch_82
        '
        gfrmMainForm.kpSearch_82.Controls.Add(pcsearchVirIntBeneficiaires)
        ' EndInit calls mirror the BeginInit calls one for one, starting with the layout control.
        ' ResumeLayout(False) on the layout control skips an immediate layout pass, since the
        ' outer ResumeLayout(True) calls trigger one afterwards.
        CType(lcsearchVirIntBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        lcsearchVirIntBeneficiaires.ResumeLayout(False)
        CType(tesearchVirIntBeneficiairesBanqueMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchVirIntBeneficiairesBanqueMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchVirIntBeneficiairesNomMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchVirIntBeneficiairesNomMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchVirIntBeneficiairesCodeBenefMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchVirIntBeneficiairesCodeBenefMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cesearchVirIntBeneficiairesPourLeGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgsearchVirIntBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchVirIntBeneficiairesSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchVirIntBeneficiairescePourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchVirIntBeneficiaires3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchVirIntBeneficiairescboPourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchVirIntBeneficiaires1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchVirIntBeneficiaires4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgsearchVirIntBeneficiairesRechercherVosBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchVirIntBeneficiairesCodeBenefMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchVirIntBeneficiairesCodeBenefMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchVirIntBeneficiairesNomMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchVirIntBeneficiairesNomMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchVirIntBeneficiairesBanqueMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchVirIntBeneficiairesBanqueMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchVirIntBeneficiairesBoutonActiver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchVirIntBeneficiaires2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcsearchVirIntBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel resumes first, then the host container. The host's layout pass sizes the
        ' docked panel, which then re-lays out the docked layout control to its final size.
        pcsearchVirIntBeneficiaires.ResumeLayout(True)
        gfrmMainForm.kpSearch_82.ResumeLayout(True)
    End Sub

End Module
