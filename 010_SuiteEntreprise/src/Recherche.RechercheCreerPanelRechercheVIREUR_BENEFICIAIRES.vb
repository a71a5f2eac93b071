' Builds the beneficiary search panel in code. On the left are a group checkbox and a dropdown. On
' the right is a collapsible titled group holding three from/to text ranges (beneficiary code,
' name and bank) and an "Activer" button. The panel is docked into
' General.gfrmMainForm.kpSearch_32. The single method follows the form-designer pattern: create
' every control and layout item into variables declared outside the method, call BeginInit and
' SuspendLayout, set properties and link items to controls, attach the outer panel, then call
' EndInit and ResumeLayout in the same order. The DevExpress LayoutControl item rectangles tile a
' 1188×151 root exactly, and each hosted editor takes its real bounds from its item; no event
' handlers, dropdown entries or initial values are set here.
Partial Module Recherche

#Region "Panel des recherches Beneficiaires"

    ''' <summary>
    ''' Takes no arguments and works only through shared variables and the Controls collection of
    ''' kpSearch_32. Each call creates a complete new set of objects, overwrites the shared
    ''' references and adds one more panel to kpSearch_32; no earlier panel is removed in this
    ''' method. Being Private, it can only be called from code inside the Recherche module's partial
    ''' files.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheVIREUR_BENEFICIAIRES()
        ' Every control, group, layout item and empty-space item is created before any property is
        ' set. This lets the BeginInit calls below reach all of them, and lets later
        ' cross-references (Root, Control, StyleController, Items.AddRange) point at live objects
        ' rather than Nothing.
        lcsearchVirEuroBeneficiaires = New DevExpress.XtraLayout.LayoutControl

        ' These are the visible input controls; they become children of the LayoutControl, while
        ' the LayoutControlItem objects created below only decide where each one sits and how
        ' large it is.
        sbsearchVirEuroBeneficiairesBoutonActiver = New DevExpress.XtraEditors.SimpleButton
        tesearchVirEuroBeneficiairesBanqueMax = New ControlUtil.TextboxAlphaNum
        tesearchVirEuroBeneficiairesBanqueMin = New ControlUtil.TextboxAlphaNum
        tesearchVirEuroBeneficiairesNomMax = New ControlUtil.TextboxAlphaNum
        tesearchVirEuroBeneficiairesNomMin = New ControlUtil.TextboxAlphaNum
        tesearchVirEuroBeneficiairesCodeBenefMax = New ControlUtil.TextboxAlphaNum
        tesearchVirEuroBeneficiairesCodeBenefMin = New ControlUtil.TextboxAlphaNum
        ' The group selector is a Krypton combo box rather than a DevExpress editor, so it has no
        ' Properties block in the BeginInit list and is the one input below that receives no
        ' StyleController.
        cbosearchVirEuroBeneficiairesPourLeGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        cesearchVirEuroBeneficiairesPourLeGroupe = New DevExpress.XtraEditors.CheckEdit

        ' Layout objects: one borderless root group, one titled inner group, one LayoutControlItem
        ' per hosted control, and four EmptySpaceItems used as fillers and as a header caption.
        ' Their Location and Size values are set further down and must tile their parent group.
        lcgisearchVirEuroBeneficiaires = New DevExpress.XtraLayout.LayoutControlGroup
        esisearchVirEuroBeneficiairesSelectionVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem
        lcisearchVirEuroBeneficiairesCePourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem
        esisearchVirEuroBeneficiaires3 = New DevExpress.XtraLayout.EmptySpaceItem
        lcisearchVirEuroBeneficiairesCboPourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem
        esisearchVirEuroBeneficiaires1 = New DevExpress.XtraLayout.EmptySpaceItem
        esisearchVirEuroBeneficiaires4 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgsearchVirEuroBeneficiairesRechercherVosBenef = New DevExpress.XtraLayout.LayoutControlGroup
        lcisearchVirEuroBeneficiairesCodeBenefMin = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchVirEuroBeneficiairesCodeBenefMax = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchVirEuroBeneficiairesNomMin = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchVirEuroBeneficiairesNomMax = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchVirEuroBeneficiairesBanqueMin = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchVirEuroBeneficiairesBanqueMax = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchVirEuroBeneficiairesBoutonActiver = New DevExpress.XtraLayout.LayoutControlItem
        esisearchVirEuroBeneficiaires2 = New DevExpress.XtraLayout.EmptySpaceItem
        ' The PanelControl is the outer container: the LayoutControl is placed inside it, and the
        ' panel is what gets added to kpSearch_32.
        pcsearchVirEuroBeneficiaires = New DevExpress.XtraEditors.PanelControl

        ' BeginInit tells each ISupportInitialize object to defer handling of interdependent
        ' property changes until the matching EndInit, so the assignment order below does not
        ' matter to it. For the text and check editors the cast targets .Properties, the
        ' DevExpress properties object, rather than the editor itself.
        DirectCast(lcsearchVirEuroBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        lcsearchVirEuroBeneficiaires.SuspendLayout()
        DirectCast(tesearchVirEuroBeneficiairesBanqueMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(tesearchVirEuroBeneficiairesBanqueMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(tesearchVirEuroBeneficiairesNomMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(tesearchVirEuroBeneficiairesNomMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(tesearchVirEuroBeneficiairesCodeBenefMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(tesearchVirEuroBeneficiairesCodeBenefMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(cesearchVirEuroBeneficiairesPourLeGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcgisearchVirEuroBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(esisearchVirEuroBeneficiairesSelectionVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcisearchVirEuroBeneficiairesCePourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(esisearchVirEuroBeneficiaires3, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcisearchVirEuroBeneficiairesCboPourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(esisearchVirEuroBeneficiaires1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(esisearchVirEuroBeneficiaires4, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcgsearchVirEuroBeneficiairesRechercherVosBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcisearchVirEuroBeneficiairesCodeBenefMin, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcisearchVirEuroBeneficiairesCodeBenefMax, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcisearchVirEuroBeneficiairesNomMin, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcisearchVirEuroBeneficiairesNomMax, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcisearchVirEuroBeneficiairesBanqueMin, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcisearchVirEuroBeneficiairesBanqueMax, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcisearchVirEuroBeneficiairesBoutonActiver, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(esisearchVirEuroBeneficiaires2, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pcsearchVirEuroBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()

        ' SuspendLayout on the panel and, next, on kpSearch_32 stops them from re-laying out
        ' children after every Controls.Add, Dock or Size assignment; one pass is done when they
        ' are resumed at the end.
        pcsearchVirEuroBeneficiaires.SuspendLayout()

        ' kpSearch_32 is reached through General.gfrmMainForm, so that form object must already
        ' exist when this runs, otherwise this line throws a NullReferenceException.
        General.gfrmMainForm.kpSearch_32.SuspendLayout()

        'lcsearchVirEuroBeneficiaires
        lcsearchVirEuroBeneficiaires.AllowCustomizationMenu = False
        ' All nine hosted controls are added to the LayoutControl here, and each is then
        ' referenced by one LayoutControlItem through its Control property. Adding a new input
        ' therefore takes an Add here plus a new item in one of the groups.
        lcsearchVirEuroBeneficiaires.Controls.Add(sbsearchVirEuroBeneficiairesBoutonActiver)
        lcsearchVirEuroBeneficiaires.Controls.Add(tesearchVirEuroBeneficiairesBanqueMax)
        lcsearchVirEuroBeneficiaires.Controls.Add(tesearchVirEuroBeneficiairesBanqueMin)
        lcsearchVirEuroBeneficiaires.Controls.Add(tesearchVirEuroBeneficiairesNomMax)
        lcsearchVirEuroBeneficiaires.Controls.Add(tesearchVirEuroBeneficiairesNomMin)
        lcsearchVirEuroBeneficiaires.Controls.Add(tesearchVirEuroBeneficiairesCodeBenefMax)
        lcsearchVirEuroBeneficiaires.Controls.Add(tesearchVirEuroBeneficiairesCodeBenefMin)
        lcsearchVirEuroBeneficiaires.Controls.Add(cbosearchVirEuroBeneficiairesPourLeGroupe)
        lcsearchVirEuroBeneficiaires.Controls.Add(cesearchVirEuroBeneficiairesPourLeGroupe)
        ' Fill docking makes the LayoutControl take the whole client area of the panel, so the
        ' 1188×151 Size below is only the starting value; the root group is then resized to
        ' whatever space kpSearch_32 gives the panel.
        lcsearchVirEuroBeneficiaires.Dock = System.Windows.Forms.DockStyle.Fill
        lcsearchVirEuroBeneficiaires.Location = New System.Drawing.Point(0, 0)
        lcsearchVirEuroBeneficiaires.Name = "lcsearchVirEuroBeneficiaires"
        ' Root links this control to the layout tree; only items placed in
        ' lcgisearchVirEuroBeneficiaires or its nested group below are arranged.
        lcsearchVirEuroBeneficiaires.Root = lcgisearchVirEuroBeneficiaires
        lcsearchVirEuroBeneficiaires.Size = New System.Drawing.Size(1188, 151)
        lcsearchVirEuroBeneficiaires.TabIndex = 2
        lcsearchVirEuroBeneficiaires.Text = "lcselectionVirementGroupeDeBenef"
        ' With automatic tab ordering off, the layout does not renumber tabs from item positions,
        ' so the TabIndex values assigned below are the tab order. They run 1 checkbox, 2 combo,
        ' 3–4 code from/to, 5–6 name from/to, 7–8 bank from/to and 9 the Activer button; a new
        ' input needs its own value fitted into that sequence.
        lcsearchVirEuroBeneficiaires.OptionsFocus.EnableAutoTabOrder = False

        'sbsearchVirementBeneficiairesBoutonActiver
        sbsearchVirEuroBeneficiairesBoutonActiver.Location = New System.Drawing.Point(960, 58)
        sbsearchVirEuroBeneficiairesBoutonActiver.Name = "sbsearchVirEuroBeneficiairesBoutonActiver"
        sbsearchVirEuroBeneficiairesBoutonActiver.Size = New System.Drawing.Size(88, 29)
        ' StyleController ties the button's look to the LayoutControl, as is done for every
        ' DevExpress editor in this panel.
        sbsearchVirEuroBeneficiairesBoutonActiver.StyleController = lcsearchVirEuroBeneficiaires
        sbsearchVirEuroBeneficiairesBoutonActiver.TabIndex = 9
        sbsearchVirEuroBeneficiairesBoutonActiver.Text = "Activer"

        'tesearchVirementBeneficiairesBanqueMax
        tesearchVirEuroBeneficiairesBanqueMax.AutoriserCaractEspace = True
        tesearchVirEuroBeneficiairesBanqueMax.AutoriserCaractNonAlphaNum = True
        tesearchVirEuroBeneficiairesBanqueMax.AutoriserCaractNonAlphaNumSEPA = False
        tesearchVirEuroBeneficiairesBanqueMax.AutoriserCaractSpeciaux = New String() {}
        ' Assigning Nothing gives this ControlUtil property the default value of its type; the
        ' casing actually applied to the DevExpress editor is set on Properties two lines below.
        tesearchVirEuroBeneficiairesBanqueMax.CharacterCasing = Nothing
        tesearchVirEuroBeneficiairesBanqueMax.Location = New System.Drawing.Point(722, 112)
        ' The control-level MaxLength is 0 here, while the length limit placed on the editor's
        ' Properties further down is 35.
        tesearchVirEuroBeneficiairesBanqueMax.MaxLength = 0
        tesearchVirEuroBeneficiairesBanqueMax.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchVirEuroBeneficiairesBanqueMax.Name = "tesearchVirEuroBeneficiairesBanqueMax"
        ' ChrW(0) is the null character, the usual "no masking character" value for a PasswordChar
        ' property.
        tesearchVirEuroBeneficiairesBanqueMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ' Upper casing converts letters as they are entered, so text read from either bound of a
        ' range is in capitals whatever the user typed.
        tesearchVirEuroBeneficiairesBanqueMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' Bank bounds are limited to 35 characters, and the bank Min editor uses the same 35. The
        ' name pair uses 24 and the code pair 20, with Min and Max of each pair always equal.
        tesearchVirEuroBeneficiairesBanqueMax.Properties.MaxLength = 35
        tesearchVirEuroBeneficiairesBanqueMax.ReadOnlyTexte = False
        tesearchVirEuroBeneficiairesBanqueMax.Size = New System.Drawing.Size(234, 20)
        tesearchVirEuroBeneficiairesBanqueMax.StyleController = lcsearchVirEuroBeneficiaires
        tesearchVirEuroBeneficiairesBanqueMax.TabIndex = 8
        tesearchVirEuroBeneficiairesBanqueMax.TextAlign = ""

        'tesearchVirementBeneficiairesBanqueMin
        tesearchVirEuroBeneficiairesBanqueMin.AutoriserCaractEspace = True
        tesearchVirEuroBeneficiairesBanqueMin.AutoriserCaractNonAlphaNum = True
        tesearchVirEuroBeneficiairesBanqueMin.AutoriserCaractNonAlphaNumSEPA = False
        tesearchVirEuroBeneficiairesBanqueMin.AutoriserCaractSpeciaux = New String() {}
        tesearchVirEuroBeneficiairesBanqueMin.CharacterCasing = Nothing
        tesearchVirEuroBeneficiairesBanqueMin.Location = New System.Drawing.Point(500, 112)
        tesearchVirEuroBeneficiairesBanqueMin.MaxLength = 0
        tesearchVirEuroBeneficiairesBanqueMin.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchVirEuroBeneficiairesBanqueMin.Name = "tesearchVirEuroBeneficiairesBanqueMin"
        tesearchVirEuroBeneficiairesBanqueMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchVirEuroBeneficiairesBanqueMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tesearchVirEuroBeneficiairesBanqueMin.Properties.MaxLength = 35
        tesearchVirEuroBeneficiairesBanqueMin.ReadOnlyTexte = False
        tesearchVirEuroBeneficiairesBanqueMin.Size = New System.Drawing.Size(207, 20)
        tesearchVirEuroBeneficiairesBanqueMin.StyleController = lcsearchVirEuroBeneficiaires
        tesearchVirEuroBeneficiairesBanqueMin.TabIndex = 7
        tesearchVirEuroBeneficiairesBanqueMin.TextAlign = ""

        'tesearchVirementBeneficiairesNomMax
        tesearchVirEuroBeneficiairesNomMax.AutoriserCaractEspace = True
        tesearchVirEuroBeneficiairesNomMax.AutoriserCaractNonAlphaNum = True
        tesearchVirEuroBeneficiairesNomMax.AutoriserCaractNonAlphaNumSEPA = False
        tesearchVirEuroBeneficiairesNomMax.AutoriserCaractSpeciaux = New String() {}
        tesearchVirEuroBeneficiairesNomMax.CharacterCasing = Nothing
        tesearchVirEuroBeneficiairesNomMax.Location = New System.Drawing.Point(722, 85)
        tesearchVirEuroBeneficiairesNomMax.MaxLength = 0
        tesearchVirEuroBeneficiairesNomMax.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchVirEuroBeneficiairesNomMax.Name = "tesearchVirEuroBeneficiairesNomMax"
        tesearchVirEuroBeneficiairesNomMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchVirEuroBeneficiairesNomMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' Names are limited to 24 characters at both bounds.
        tesearchVirEuroBeneficiairesNomMax.Properties.MaxLength = 24
        tesearchVirEuroBeneficiairesNomMax.ReadOnlyTexte = False
        tesearchVirEuroBeneficiairesNomMax.Size = New System.Drawing.Size(234, 20)
        tesearchVirEuroBeneficiairesNomMax.StyleController = lcsearchVirEuroBeneficiaires
        tesearchVirEuroBeneficiairesNomMax.TabIndex = 6
        tesearchVirEuroBeneficiairesNomMax.TextAlign = ""

        'tesearchVirementBeneficiairesNomMin
        tesearchVirEuroBeneficiairesNomMin.AutoriserCaractEspace = True
        tesearchVirEuroBeneficiairesNomMin.AutoriserCaractNonAlphaNum = True
        tesearchVirEuroBeneficiairesNomMin.AutoriserCaractNonAlphaNumSEPA = False
        tesearchVirEuroBeneficiairesNomMin.AutoriserCaractSpeciaux = New String() {}
        tesearchVirEuroBeneficiairesNomMin.CharacterCasing = Nothing
        tesearchVirEuroBeneficiairesNomMin.Location = New System.Drawing.Point(500, 85)
        tesearchVirEuroBeneficiairesNomMin.MaxLength = 0
        tesearchVirEuroBeneficiairesNomMin.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchVirEuroBeneficiairesNomMin.Name = "tesearchVirEuroBeneficiairesNomMin"
        tesearchVirEuroBeneficiairesNomMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchVirEuroBeneficiairesNomMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tesearchVirEuroBeneficiairesNomMin.Properties.MaxLength = 24
        tesearchVirEuroBeneficiairesNomMin.ReadOnlyTexte = False
        tesearchVirEuroBeneficiairesNomMin.Size = New System.Drawing.Size(207, 20)
        tesearchVirEuroBeneficiairesNomMin.StyleController = lcsearchVirEuroBeneficiaires
        tesearchVirEuroBeneficiairesNomMin.TabIndex = 5
        tesearchVirEuroBeneficiairesNomMin.TextAlign = ""

        'tesearchVirementBeneficiairesCodeBenefMax
        tesearchVirEuroBeneficiairesCodeBenefMax.AutoriserCaractEspace = True
        tesearchVirEuroBeneficiairesCodeBenefMax.AutoriserCaractNonAlphaNum = True
        tesearchVirEuroBeneficiairesCodeBenefMax.AutoriserCaractNonAlphaNumSEPA = False
        tesearchVirEuroBeneficiairesCodeBenefMax.AutoriserCaractSpeciaux = New String() {}
        tesearchVirEuroBeneficiairesCodeBenefMax.CharacterCasing = Nothing
        tesearchVirEuroBeneficiairesCodeBenefMax.Location = New System.Drawing.Point(722, 58)
        tesearchVirEuroBeneficiairesCodeBenefMax.MaxLength = 0
        tesearchVirEuroBeneficiairesCodeBenefMax.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchVirEuroBeneficiairesCodeBenefMax.Name = "tesearchVirEuroBeneficiairesCodeBenefMax"
        tesearchVirEuroBeneficiairesCodeBenefMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchVirEuroBeneficiairesCodeBenefMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' Codes are limited to 20 characters, the shortest limit of the three ranges; the Min
        ' editor below uses the same 20.
        tesearchVirEuroBeneficiairesCodeBenefMax.Properties.MaxLength = 20
        tesearchVirEuroBeneficiairesCodeBenefMax.ReadOnlyTexte = False
        tesearchVirEuroBeneficiairesCodeBenefMax.Size = New System.Drawing.Size(234, 20)
        tesearchVirEuroBeneficiairesCodeBenefMax.StyleController = lcsearchVirEuroBeneficiaires
        tesearchVirEuroBeneficiairesCodeBenefMax.TabIndex = 4
        tesearchVirEuroBeneficiairesCodeBenefMax.TextAlign = ""

        'tesearchVirementBeneficiairesCodeBenefMin
        tesearchVirEuroBeneficiairesCodeBenefMin.AutoriserCaractEspace = True
        tesearchVirEuroBeneficiairesCodeBenefMin.AutoriserCaractNonAlphaNum = True
        tesearchVirEuroBeneficiairesCodeBenefMin.AutoriserCaractNonAlphaNumSEPA = False
        tesearchVirEuroBeneficiairesCodeBenefMin.AutoriserCaractSpeciaux = New String() {}
        tesearchVirEuroBeneficiairesCodeBenefMin.CharacterCasing = Nothing
        tesearchVirEuroBeneficiairesCodeBenefMin.Location = New System.Drawing.Point(500, 58)
        tesearchVirEuroBeneficiairesCodeBenefMin.MaxLength = 0
        tesearchVirEuroBeneficiairesCodeBenefMin.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchVirEuroBeneficiairesCodeBenefMin.Name = "tesearchVirEuroBeneficiairesCodeBenefMin"
        tesearchVirEuroBeneficiairesCodeBenefMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchVirEuroBeneficiairesCodeBenefMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tesearchVirEuroBeneficiairesCodeBenefMin.Properties.MaxLength = 20
        tesearchVirEuroBeneficiairesCodeBenefMin.ReadOnlyTexte = False
        tesearchVirEuroBeneficiairesCodeBenefMin.Size = New System.Drawing.Size(207, 20)
        tesearchVirEuroBeneficiairesCodeBenefMin.StyleController = lcsearchVirEuroBeneficiaires
        ' TabIndex 3 makes the lower code bound the first text field reached after the group
        ' checkbox (1) and the combo (2).
        tesearchVirEuroBeneficiairesCodeBenefMin.TabIndex = 3
        tesearchVirEuroBeneficiairesCodeBenefMin.TextAlign = ""

        'cbosearchVirementBeneficiairesPourLeGroupe
        cbosearchVirEuroBeneficiairesPourLeGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cbosearchVirEuroBeneficiairesPourLeGroupe.DropDownWidth = 134
        cbosearchVirEuroBeneficiairesPourLeGroupe.FormattingEnabled = False
        ' x=131 is the combo item's left edge, 129, plus 2 pixels of item padding; the checkbox
        ' below sits at x=2 for the same reason, its item starting at 0.
        cbosearchVirEuroBeneficiairesPourLeGroupe.Location = New System.Drawing.Point(131, 30)
        cbosearchVirEuroBeneficiairesPourLeGroupe.MinimumSize = New System.Drawing.Size(100, 0)
        cbosearchVirEuroBeneficiairesPourLeGroupe.Name = "cbosearchVirEuroBeneficiairesPourLeGroupe"
        cbosearchVirEuroBeneficiairesPourLeGroupe.Size = New System.Drawing.Size(248, 21)
        ' Unlike the DevExpress editors, this Krypton combo gets no StyleController, so its
        ' appearance is not tied to the LayoutControl.
        cbosearchVirEuroBeneficiairesPourLeGroupe.TabIndex = 2

        'cesearchVirementBeneficiairesPourLeGroupe
        cesearchVirEuroBeneficiairesPourLeGroupe.Location = New System.Drawing.Point(2, 31)
        cesearchVirEuroBeneficiairesPourLeGroupe.MinimumSize = New System.Drawing.Size(100, 0)
        cesearchVirEuroBeneficiairesPourLeGroupe.Name = "cesearchVirEuroBeneficiairesPourLeGroupe"
        ' The caption is drawn by the CheckEdit itself, which is why its layout item further down
        ' hides its own text with TextVisible False.
        cesearchVirEuroBeneficiairesPourLeGroupe.Properties.Caption = "Pour le groupe :"
        cesearchVirEuroBeneficiairesPourLeGroupe.Size = New System.Drawing.Size(125, 18)
        cesearchVirEuroBeneficiairesPourLeGroupe.StyleController = lcsearchVirEuroBeneficiaires
        cesearchVirEuroBeneficiairesPourLeGroupe.TabIndex = 1

        'lcgisearchVirementBeneficiaires
        lcgisearchVirEuroBeneficiaires.CustomizationFormText = "Root"
        lcgisearchVirEuroBeneficiaires.GroupBordersVisible = False
        ' Eight items tile the root with no gaps: header (0,0 1062×26), checkbox (0,26 129×31),
        ' combo (129,26 252×31), filler below them (0,57 381×84), gap (381,26 11×115), titled
        ' group (392,26 670×115), bottom strip (0,141 1062×10) and right column (1062,0 126×151).
        ' Checks: 392+670=1062, 1062+126=1188, 26+115+10=151, 57+84=141. Any move or resize must
        ' keep these sums, or rectangles overlap or leave holes.
        lcgisearchVirEuroBeneficiaires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esisearchVirEuroBeneficiairesSelectionVosCriteres, lcisearchVirEuroBeneficiairesCePourLeGroupe, esisearchVirEuroBeneficiaires3, lcisearchVirEuroBeneficiairesCboPourLeGroupe, esisearchVirEuroBeneficiaires1, esisearchVirEuroBeneficiaires4, lcgsearchVirEuroBeneficiairesRechercherVosBenef, esisearchVirEuroBeneficiaires2})
        lcgisearchVirEuroBeneficiaires.Location = New System.Drawing.Point(0, 0)
        lcgisearchVirEuroBeneficiaires.Name = "lcgisearchVirEuroBeneficiaires"
        lcgisearchVirEuroBeneficiaires.Size = New System.Drawing.Size(1188, 151)
        lcgisearchVirEuroBeneficiaires.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgisearchVirEuroBeneficiaires.Text = "lcgisearchVirEuroBeneficiaires"
        lcgisearchVirEuroBeneficiaires.TextVisible = False

        'esisearchVirementBeneficiairesSelectionVosCriteres
        esisearchVirEuroBeneficiairesSelectionVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        esisearchVirEuroBeneficiairesSelectionVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esisearchVirEuroBeneficiairesSelectionVosCriteres.CustomizationFormText = "esisearchVirementBeneficiairesSelectionnezVosCriteres"
        esisearchVirEuroBeneficiairesSelectionVosCriteres.Location = New System.Drawing.Point(0, 0)
        ' Under Custom constraints, MaxSize 0×26 and MinSize 10×26 pin the header height at 26
        ' while its width stays free, a 0 in MaxSize meaning no upper bound on that axis.
        esisearchVirEuroBeneficiairesSelectionVosCriteres.MaxSize = New System.Drawing.Size(0, 26)
        esisearchVirEuroBeneficiairesSelectionVosCriteres.MinSize = New System.Drawing.Size(10, 26)
        esisearchVirEuroBeneficiairesSelectionVosCriteres.Name = "esisearchVirementBeneficiairesSelectionnezVosCriteres"
        ' Padding is given as left, right, top, bottom, so the heading text starts 5 pixels from
        ' the left edge instead of the default 2.
        esisearchVirEuroBeneficiairesSelectionVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        esisearchVirEuroBeneficiairesSelectionVosCriteres.Size = New System.Drawing.Size(1062, 26)
        esisearchVirEuroBeneficiairesSelectionVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchVirEuroBeneficiairesSelectionVosCriteres.Text = "Sélectionnez vos critères de recherche"
        ' A text width of 90 matches the 90-pixel captions of the three "from" items in the inner
        ' group, so the heading and the field captions use the same label width.
        esisearchVirEuroBeneficiairesSelectionVosCriteres.TextSize = New System.Drawing.Size(90, 0)
        esisearchVirEuroBeneficiairesSelectionVosCriteres.TextVisible = True

        'lcisearchVirementBeneficiairescePourLegroupe
        lcisearchVirEuroBeneficiairesCePourLeGroupe.Control = cesearchVirEuroBeneficiairesPourLeGroupe
        lcisearchVirEuroBeneficiairesCePourLeGroupe.CustomizationFormText = "lcisearchVirementBeneficiairescePourLegroupe"
        lcisearchVirEuroBeneficiairesCePourLeGroupe.Location = New System.Drawing.Point(0, 26)
        ' Height is fixed at 31 (MinSize and MaxSize both 31 high) and width may not drop below
        ' 111, with MaxSize width 0 leaving it unbounded; the same constraints are used for the
        ' combo item.
        lcisearchVirEuroBeneficiairesCePourLeGroupe.MaxSize = New System.Drawing.Size(0, 31)
        lcisearchVirEuroBeneficiairesCePourLeGroupe.MinSize = New System.Drawing.Size(111, 31)
        lcisearchVirEuroBeneficiairesCePourLeGroupe.Name = "lcisearchVirementBeneficiairescePourLegroupe"
        lcisearchVirEuroBeneficiairesCePourLeGroupe.Size = New System.Drawing.Size(129, 31)
        lcisearchVirEuroBeneficiairesCePourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Spacing (0,0,3,0) adds 3 pixels above the checkbox: 26 item top + 2 padding + 3 = 31,
        ' the checkbox y. The combo item's 2-pixel top Spacing gives 26+2+2 = 30, the combo y, so
        ' the two controls sit almost level.
        lcisearchVirEuroBeneficiairesCePourLeGroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        lcisearchVirEuroBeneficiairesCePourLeGroupe.Text = "lcisearchVirementBeneficiairescePourLegroupe"
        lcisearchVirEuroBeneficiairesCePourLeGroupe.TextSize = New System.Drawing.Size(0, 0)
        ' With TextVisible False, TextSize 0×0 and distance 0, the item reserves no label space,
        ' so the checkbox gets the full width of the item less padding.
        lcisearchVirEuroBeneficiairesCePourLeGroupe.TextToControlDistance = 0
        lcisearchVirEuroBeneficiairesCePourLeGroupe.TextVisible = False

        'esisearchVirementBeneficiaires3
        esisearchVirEuroBeneficiaires3.CustomizationFormText = "esisearchVirementBeneficiaires3"
        ' Bottom filler from y=141 to 151, closing the 10 pixels under the titled group and the
        ' left filler; MinSize 1×1 under Custom constraints lets it shrink to a single pixel.
        esisearchVirEuroBeneficiaires3.Location = New System.Drawing.Point(0, 141)
        esisearchVirEuroBeneficiaires3.MinSize = New System.Drawing.Size(1, 1)
        esisearchVirEuroBeneficiaires3.Name = "esisearchVirementBeneficiaires3"
        esisearchVirEuroBeneficiaires3.Size = New System.Drawing.Size(1062, 10)
        esisearchVirEuroBeneficiaires3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchVirEuroBeneficiaires3.Text = "esisearchVirementBeneficiaires3"
        esisearchVirEuroBeneficiaires3.TextSize = New System.Drawing.Size(0, 0)

        'lcisearchVirementBeneficiairescboPourLegroupe
        lcisearchVirEuroBeneficiairesCboPourLeGroupe.Control = cbosearchVirEuroBeneficiairesPourLeGroupe
        lcisearchVirEuroBeneficiairesCboPourLeGroupe.CustomizationFormText = "lcisearchVirementBeneficiairescboPourLegroupe"
        lcisearchVirEuroBeneficiairesCboPourLeGroupe.Location = New System.Drawing.Point(129, 26)
        lcisearchVirEuroBeneficiairesCboPourLeGroupe.MaxSize = New System.Drawing.Size(0, 31)
        lcisearchVirEuroBeneficiairesCboPourLeGroupe.MinSize = New System.Drawing.Size(111, 31)
        lcisearchVirEuroBeneficiairesCboPourLeGroupe.Name = "lcisearchVirementBeneficiairescboPourLegroupe"
        lcisearchVirEuroBeneficiairesCboPourLeGroupe.Size = New System.Drawing.Size(252, 31)
        lcisearchVirEuroBeneficiairesCboPourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchVirEuroBeneficiairesCboPourLeGroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
        lcisearchVirEuroBeneficiairesCboPourLeGroupe.Text = "lcisearchVirementBeneficiairescboPourLegroupe"
        lcisearchVirEuroBeneficiairesCboPourLeGroupe.TextSize = New System.Drawing.Size(0, 0)
        lcisearchVirEuroBeneficiairesCboPourLeGroupe.TextToControlDistance = 0
        lcisearchVirEuroBeneficiairesCboPourLeGroupe.TextVisible = False

        'esisearchVirementBeneficiaires1
        esisearchVirEuroBeneficiaires1.CustomizationFormText = "esisearchVirementBeneficiaires2"
        ' Blank area under the checkbox and combo (381×84) that brings the left column down to
        ' y=141, the same bottom edge as the titled group: 57+84=141.
        esisearchVirEuroBeneficiaires1.Location = New System.Drawing.Point(0, 57)
        esisearchVirEuroBeneficiaires1.Name = "esisearchVirementBeneficiaires2"
        esisearchVirEuroBeneficiaires1.Size = New System.Drawing.Size(381, 84)
        esisearchVirEuroBeneficiaires1.Text = "esisearchVirementBeneficiaires2"
        esisearchVirEuroBeneficiaires1.TextSize = New System.Drawing.Size(0, 0)

        'esisearchVirementBeneficiaires4
        esisearchVirEuroBeneficiaires4.CustomizationFormText = "esisearchVirementBeneficiaires1"
        ' Right-hand column from x=1062 to the root's 1188 edge over the full 151-pixel height;
        ' MinSize 1×1 under Custom constraints lets it shrink to a single pixel.
        esisearchVirEuroBeneficiaires4.Location = New System.Drawing.Point(1062, 0)
        esisearchVirEuroBeneficiaires4.MinSize = New System.Drawing.Size(1, 1)
        esisearchVirEuroBeneficiaires4.Name = "esisearchVirementBeneficiaires1"
        esisearchVirEuroBeneficiaires4.Size = New System.Drawing.Size(126, 151)
        esisearchVirEuroBeneficiaires4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchVirEuroBeneficiaires4.Text = "esisearchVirementBeneficiaires1"
        esisearchVirEuroBeneficiaires4.TextSize = New System.Drawing.Size(0, 0)

        'lcgsearchVirementBeneficiairesRechercherVosBenef
        lcgsearchVirEuroBeneficiairesRechercherVosBenef.CustomizationFormText = "Rechercher vos bénéficiaires"
        ' A visible expand button placed after the title "Rechercher vos bénéficiaires" lets the
        ' user fold the range fields and the Activer button away and unfold them again.
        lcgsearchVirEuroBeneficiairesRechercherVosBenef.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lcgsearchVirEuroBeneficiairesRechercherVosBenef.ExpandButtonVisible = True
        ' Seven items form three rows of 27 pixels at y=0, 27 and 54. Each row has a "from" item
        ' 305 wide at x=0 and a "to" item 249 wide at x=305, and the Activer item sits at x=554,
        ' so a row plus the button is 305+249+92 = 646 pixels wide.
        lcgsearchVirEuroBeneficiairesRechercherVosBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lcisearchVirEuroBeneficiairesCodeBenefMin, lcisearchVirEuroBeneficiairesCodeBenefMax, lcisearchVirEuroBeneficiairesNomMin, lcisearchVirEuroBeneficiairesNomMax, lcisearchVirEuroBeneficiairesBanqueMin, lcisearchVirEuroBeneficiairesBanqueMax, lcisearchVirEuroBeneficiairesBoutonActiver})
        lcgsearchVirEuroBeneficiairesRechercherVosBenef.Location = New System.Drawing.Point(392, 26)
        lcgsearchVirEuroBeneficiairesRechercherVosBenef.Name = "lcgsearchVirementBeneficiairesRechercherVosBenef"
        ' Padding (9,9,1,1) is left, right, top, bottom: 9 pixels inside each side edge and 1 at
        ' the top and bottom, instead of the group's default padding.
        lcgsearchVirEuroBeneficiairesRechercherVosBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' 670×115 at (392,26) makes the group end exactly at x=1062 and y=141, the edges where the
        ' right column and the bottom strip of the root begin.
        lcgsearchVirEuroBeneficiairesRechercherVosBenef.Size = New System.Drawing.Size(670, 115)
        lcgsearchVirEuroBeneficiairesRechercherVosBenef.Text = "Rechercher vos bénéficiaires"

        'lcisearchVirementBeneficiairesCodeBeneficiaireMin
        lcisearchVirEuroBeneficiairesCodeBenefMin.Control = tesearchVirEuroBeneficiairesCodeBenefMin
        lcisearchVirEuroBeneficiairesCodeBenefMin.CustomizationFormText = "Code bénéficiaire :"
        lcisearchVirEuroBeneficiairesCodeBenefMin.Location = New System.Drawing.Point(0, 0)
        ' MaxSize 0×27 with MinSize 186×27 fixes the row height and lets width grow. 27 is the
        ' 20-pixel editor + 2 padding top + 2 padding bottom + 3 bottom Spacing (20+2+2+3).
        lcisearchVirEuroBeneficiairesCodeBenefMin.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchVirEuroBeneficiairesCodeBenefMin.MinSize = New System.Drawing.Size(186, 27)
        lcisearchVirEuroBeneficiairesCodeBenefMin.Name = "lcisearchVirementBeneficiairesCodeBeneficiaireMin"
        lcisearchVirEuroBeneficiairesCodeBenefMin.Size = New System.Drawing.Size(305, 27)
        lcisearchVirEuroBeneficiairesCodeBenefMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchVirEuroBeneficiairesCodeBenefMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchVirEuroBeneficiairesCodeBenefMin.Text = "Code bénéficiaire :"
        lcisearchVirEuroBeneficiairesCodeBenefMin.TextSize = New System.Drawing.Size(90, 13)

        'lcisearchVirementBeneficiairesCodeBeneficiaireMax
        lcisearchVirEuroBeneficiairesCodeBenefMax.Control = tesearchVirEuroBeneficiairesCodeBenefMax
        lcisearchVirEuroBeneficiairesCodeBenefMax.CustomizationFormText = "à"
        lcisearchVirEuroBeneficiairesCodeBenefMax.Location = New System.Drawing.Point(305, 0)
        lcisearchVirEuroBeneficiairesCodeBenefMax.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchVirEuroBeneficiairesCodeBenefMax.MinSize = New System.Drawing.Size(156, 27)
        lcisearchVirEuroBeneficiairesCodeBenefMax.Name = "lcisearchVirementBeneficiairesCodeBeneficiaireMax"
        lcisearchVirEuroBeneficiairesCodeBenefMax.Size = New System.Drawing.Size(249, 27)
        lcisearchVirEuroBeneficiairesCodeBenefMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchVirEuroBeneficiairesCodeBenefMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchVirEuroBeneficiairesCodeBenefMax.Text = "à"
        ' CustomSize alignment with TextSize 6×13 shrinks the "à" label to 6 pixels instead of the
        ' 90 used by captions; with TextToControlDistance 5 the width adds up as 2+6+5+234+2 =
        ' 249, the item width.
        lcisearchVirEuroBeneficiairesCodeBenefMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lcisearchVirEuroBeneficiairesCodeBenefMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchVirEuroBeneficiairesCodeBenefMax.TextToControlDistance = 5

        'lcisearchVirementBeneficiairesNomMin
        lcisearchVirEuroBeneficiairesNomMin.Control = tesearchVirEuroBeneficiairesNomMin
        lcisearchVirEuroBeneficiairesNomMin.CustomizationFormText = "Nom :"
        lcisearchVirEuroBeneficiairesNomMin.Location = New System.Drawing.Point(0, 27)
        lcisearchVirEuroBeneficiairesNomMin.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchVirEuroBeneficiairesNomMin.MinSize = New System.Drawing.Size(186, 27)
        lcisearchVirEuroBeneficiairesNomMin.Name = "lcisearchVirementBeneficiairesNomMin"
        lcisearchVirEuroBeneficiairesNomMin.Size = New System.Drawing.Size(305, 27)
        lcisearchVirEuroBeneficiairesNomMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchVirEuroBeneficiairesNomMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchVirEuroBeneficiairesNomMin.Text = "Nom :"
        lcisearchVirEuroBeneficiairesNomMin.TextSize = New System.Drawing.Size(90, 13)

        'lcisearchVirementBeneficiairesNomMax
        lcisearchVirEuroBeneficiairesNomMax.Control = tesearchVirEuroBeneficiairesNomMax
        lcisearchVirEuroBeneficiairesNomMax.CustomizationFormText = "à"
        lcisearchVirEuroBeneficiairesNomMax.Location = New System.Drawing.Point(305, 27)
        lcisearchVirEuroBeneficiairesNomMax.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchVirEuroBeneficiairesNomMax.MinSize = New System.Drawing.Size(102, 27)
        lcisearchVirEuroBeneficiairesNomMax.Name = "lcisearchVirementBeneficiairesNomMax"
        lcisearchVirEuroBeneficiairesNomMax.Size = New System.Drawing.Size(249, 27)
        lcisearchVirEuroBeneficiairesNomMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchVirEuroBeneficiairesNomMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchVirEuroBeneficiairesNomMax.Text = "à"
        lcisearchVirEuroBeneficiairesNomMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lcisearchVirEuroBeneficiairesNomMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchVirEuroBeneficiairesNomMax.TextToControlDistance = 5

        'lcisearchVirementBeneficiairesCodePostalMin
        lcisearchVirEuroBeneficiairesBanqueMin.Control = tesearchVirEuroBeneficiairesBanqueMin
        lcisearchVirEuroBeneficiairesBanqueMin.CustomizationFormText = "Code postal :"
        lcisearchVirEuroBeneficiairesBanqueMin.Location = New System.Drawing.Point(0, 54)
        lcisearchVirEuroBeneficiairesBanqueMin.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchVirEuroBeneficiairesBanqueMin.MinSize = New System.Drawing.Size(126, 27)
        lcisearchVirEuroBeneficiairesBanqueMin.Name = "lcisearchVirementBeneficiairesCodePostalMin"
        lcisearchVirEuroBeneficiairesBanqueMin.Size = New System.Drawing.Size(305, 27)
        lcisearchVirEuroBeneficiairesBanqueMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchVirEuroBeneficiairesBanqueMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchVirEuroBeneficiairesBanqueMin.Text = "Banque :"
        lcisearchVirEuroBeneficiairesBanqueMin.TextSize = New System.Drawing.Size(90, 13)

        'lcisearchVirementBeneficiairesCodePostalMax
        lcisearchVirEuroBeneficiairesBanqueMax.Control = tesearchVirEuroBeneficiairesBanqueMax
        lcisearchVirEuroBeneficiairesBanqueMax.CustomizationFormText = "à"
        lcisearchVirEuroBeneficiairesBanqueMax.Location = New System.Drawing.Point(305, 54)
        lcisearchVirEuroBeneficiairesBanqueMax.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchVirEuroBeneficiairesBanqueMax.MinSize = New System.Drawing.Size(102, 27)
        lcisearchVirEuroBeneficiairesBanqueMax.Name = "lcisearchVirementBeneficiairesCodePostalMax"
        lcisearchVirEuroBeneficiairesBanqueMax.Size = New System.Drawing.Size(249, 27)
        lcisearchVirEuroBeneficiairesBanqueMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchVirEuroBeneficiairesBanqueMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchVirEuroBeneficiairesBanqueMax.Text = "à"
        lcisearchVirEuroBeneficiairesBanqueMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lcisearchVirEuroBeneficiairesBanqueMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchVirEuroBeneficiairesBanqueMax.TextToControlDistance = 5

        'lcisearchVirementBeneficiairesActiver
        lcisearchVirEuroBeneficiairesBoutonActiver.Control = sbsearchVirEuroBeneficiairesBoutonActiver
        lcisearchVirEuroBeneficiairesBoutonActiver.CustomizationFormText = "lcisearchVirementBeneficiairesActiver"
        lcisearchVirEuroBeneficiairesBoutonActiver.Location = New System.Drawing.Point(554, 0)
        lcisearchVirEuroBeneficiairesBoutonActiver.MaxSize = New System.Drawing.Size(92, 33)
        lcisearchVirEuroBeneficiairesBoutonActiver.MinSize = New System.Drawing.Size(92, 33)
        lcisearchVirEuroBeneficiairesBoutonActiver.Name = "lcisearchVirementBeneficiairesActiver"
        lcisearchVirEuroBeneficiairesBoutonActiver.Size = New System.Drawing.Size(92, 81)
        lcisearchVirEuroBeneficiairesBoutonActiver.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchVirEuroBeneficiairesBoutonActiver.Text = "lcisearchVirementBeneficiairesActiver"
        lcisearchVirEuroBeneficiairesBoutonActiver.TextSize = New System.Drawing.Size(0, 0)
        ' Text is hidden and takes no space, so the whole item, less padding, goes to the button.
        lcisearchVirEuroBeneficiairesBoutonActiver.TextToControlDistance = 0
        lcisearchVirEuroBeneficiairesBoutonActiver.TextVisible = False

        'esisearchVirementBeneficiaires4
        esisearchVirEuroBeneficiaires2.CustomizationFormText = "esisearchVirementBeneficiaires4"
        esisearchVirEuroBeneficiaires2.Location = New System.Drawing.Point(381, 26)
        esisearchVirEuroBeneficiaires2.Name = "esisearchVirementBeneficiaires4"
        esisearchVirEuroBeneficiaires2.Size = New System.Drawing.Size(11, 115)
        esisearchVirEuroBeneficiaires2.Text = "esisearchVirementBeneficiaires4"
        esisearchVirEuroBeneficiaires2.TextSize = New System.Drawing.Size(0, 0)

        'pcsearchVirEuroBeneficiaires
        pcsearchVirEuroBeneficiaires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcsearchVirEuroBeneficiaires.Controls.Add(lcsearchVirEuroBeneficiaires)
        ' Fill docking makes the panel take the client area of kpSearch_32, and the LayoutControl
        ' inside it does the same with the panel, so the root group ends up sized to kpSearch_32.
        pcsearchVirEuroBeneficiaires.Dock = System.Windows.Forms.DockStyle.Fill
        pcsearchVirEuroBeneficiaires.Location = New System.Drawing.Point(0, 0)
        pcsearchVirEuroBeneficiaires.Name = "pcsearchVirEuroBeneficiaires"
        pcsearchVirEuroBeneficiaires.Size = New System.Drawing.Size(1188, 151)
        pcsearchVirEuroBeneficiaires.TabIndex = 13

        ' The panel is attached while both it and kpSearch_32 are still suspended, so the new tree
        ' is laid out in one pass when layouts resume below.
        General.gfrmMainForm.kpSearch_32.Controls.Add(pcsearchVirEuroBeneficiaires)

        ' EndInit runs in the same order as the BeginInit calls above; at this point each object
        ' applies the property changes it deferred during initialization.
        DirectCast(lcsearchVirEuroBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout on the LayoutControl without an immediate pass;
        ' the pass is done when the panel and kpSearch_32 resume with True, after every EndInit
        ' has run.
        lcsearchVirEuroBeneficiaires.ResumeLayout(False)
        DirectCast(tesearchVirEuroBeneficiairesBanqueMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(tesearchVirEuroBeneficiairesBanqueMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(tesearchVirEuroBeneficiairesNomMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(tesearchVirEuroBeneficiairesNomMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(tesearchVirEuroBeneficiairesCodeBenefMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(tesearchVirEuroBeneficiairesCodeBenefMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(cesearchVirEuroBeneficiairesPourLeGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcgisearchVirEuroBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(esisearchVirEuroBeneficiairesSelectionVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcisearchVirEuroBeneficiairesCePourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(esisearchVirEuroBeneficiaires3, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcisearchVirEuroBeneficiairesCboPourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(esisearchVirEuroBeneficiaires1, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(esisearchVirEuroBeneficiaires4, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcgsearchVirEuroBeneficiairesRechercherVosBenef, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcisearchVirEuroBeneficiairesCodeBenefMin, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcisearchVirEuroBeneficiairesCodeBenefMax, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcisearchVirEuroBeneficiairesNomMin, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcisearchVirEuroBeneficiairesNomMax, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcisearchVirEuroBeneficiairesBanqueMin, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcisearchVirEuroBeneficiairesBanqueMax, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcisearchVirEuroBeneficiairesBoutonActiver, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(esisearchVirEuroBeneficiaires2, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pcsearchVirEuroBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        ' Resuming with True performs the pending layout now, first on the panel and then on
        ' kpSearch_32, so the new panel is sized to its docked bounds by the time this method
        ' returns.
        pcsearchVirEuroBeneficiaires.ResumeLayout(True)
        General.gfrmMainForm.kpSearch_32.ResumeLayout(True)
    End Sub

#End Region

End Module
