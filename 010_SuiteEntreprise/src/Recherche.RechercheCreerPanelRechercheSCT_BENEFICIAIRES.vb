' Builds the beneficiary search panel for the SCT2 search area in code and docks it into
' gfrmMainForm.kpSearch_SCT2. The one procedure follows the WinForms designer pattern. It creates
' every editor and layout item into module-level fields, then opens an initialization bracket with
' BeginInit on each ISupportInitialize and SuspendLayout on the containers. It then sets
' properties, nests the layout items under a root group and a collapsible inner group, and closes
' the bracket in the same order before resuming layout. The result is a check box and group
' drop-down on the left, and on the right three from/to text-box pairs (beneficiary code, name,
' bank) beside an Activer button. No event handlers are attached and no values are read here; the
' fields are how the rest of the module reaches these controls.
Imports DevExpress.XtraEditors
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors.Controls

Partial Module Recherche

      ''' <summary>
      ''' Requires gfrmMainForm and its kpSearch_SCT2 container to exist already; otherwise the
      ''' SuspendLayout call on the host throws a NullReferenceException. Each call builds fresh
      ''' instances, points the module fields at them and adds one more panel to kpSearch_SCT2.
      ''' </summary>
      Private Sub RechercheCreerPanelRechercheSCT_BENEFICIAIRES()

        'Déclarations
        lcsearchEuroVirBeneficiaires = New DevExpress.XtraLayout.LayoutControl
        ' Only the nine objects from here through the check box are real controls placed in the
        ' layout control's Controls collection. The LayoutControlGroup, LayoutControlItem and
        ' EmptySpaceItem objects that follow are layout components that size, label and position
        ' those controls.
        sbsearchEuroVirBeneficiairesBoutonActiver = New DevExpress.XtraEditors.SimpleButton
        ' The six ControlUtil.TextboxAlphaNum boxes form three Min/Max pairs. The layout gives
        ' each pair one row, with the Min box under a caption and the Max box after an "à"
        ' caption.
        tesearchEuroVirBeneficiairesBanqueMax = New ControlUtil.TextboxAlphaNum
        tesearchEuroVirBeneficiairesBanqueMin = New ControlUtil.TextboxAlphaNum
        tesearchEuroVirBeneficiairesNomMax = New ControlUtil.TextboxAlphaNum
        tesearchEuroVirBeneficiairesNomMin = New ControlUtil.TextboxAlphaNum
        tesearchEuroVirBeneficiairesCodeBeneficiaireMax = New ControlUtil.TextboxAlphaNum
        tesearchEuroVirBeneficiairesCodeBeneficiaireMin = New ControlUtil.TextboxAlphaNum
        ' The group drop-down comes from the Krypton toolkit rather than DevExpress. That is why
        ' it gets no StyleController and no Properties entry in the BeginInit/EndInit lists below.
        cbosearchEuroVirBeneficiairesGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        cesearchEuroVirBeneficiairesCePourLeGroupe = New DevExpress.XtraEditors.CheckEdit
        ' Root group of the layout control. Every other item is nested under it, either directly
        ' or through the inner group created a few lines further down.
        lcgsearchEuroVirBeneficiaires = New DevExpress.XtraLayout.LayoutControlGroup
        ' Empty space item that is used purely to show a bold caption line across the top of the
        ' panel.
        esisearchEuroVirBeneficiairesSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem
        lcisearchEuroVirBeneficiairesCePourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem
        esisearchEuroVirBeneficiaire3 = New DevExpress.XtraLayout.EmptySpaceItem
        lcisearchEuroVirBeneficiairesCboPourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem
        esisearchEuroVirBeneficiaire1 = New DevExpress.XtraLayout.EmptySpaceItem
        esisearchEuroVirBeneficiaire4 = New DevExpress.XtraLayout.EmptySpaceItem
        ' Inner, collapsible group that frames the three criteria rows and the Activer button.
        lcgsearchEuroVirBeneficiairesRechercherVosBenef = New DevExpress.XtraLayout.LayoutControlGroup
        lcisearchEuroVirBeneficiairesCodeBenefMin = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchEuroVirBeneficiairesCodeBenefMax = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchEuroVirBeneficiairesNomMin = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchEuroVirBeneficiairesNomMax = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchEuroVirBeneficiairesBanqueMin = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchEuroVirBeneficiairesBanqueMax = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchEuroVirBeneficiairesBoutonActiver = New DevExpress.XtraLayout.LayoutControlItem
        esisearchEuroVirBeneficiaire2 = New DevExpress.XtraLayout.EmptySpaceItem
        ' The panel is created last but becomes the outer parent: it hosts the layout control and
        ' is itself added to kpSearch_SCT2.
        pcsearchEuroVirBeneficiaires = New DevExpress.XtraEditors.PanelControl

        ' Opens the initialization bracket. Every BeginInit here is matched by an EndInit at the
        ' end of the method. This lets the components take all property values before acting on
        ' them, so no layout or validation runs against half-set state.
        DirectCast(lcsearchEuroVirBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        lcsearchEuroVirBeneficiaires.SuspendLayout()
        ' These casts target the editors' Properties objects, not the editors themselves. They
        ' depend on each Properties type implementing ISupportInitialize; if it did not,
        ' DirectCast would throw InvalidCastException at runtime.
        DirectCast(tesearchEuroVirBeneficiairesBanqueMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(tesearchEuroVirBeneficiairesBanqueMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(tesearchEuroVirBeneficiairesNomMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(tesearchEuroVirBeneficiairesNomMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(tesearchEuroVirBeneficiairesCodeBeneficiaireMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(tesearchEuroVirBeneficiairesCodeBeneficiaireMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(cesearchEuroVirBeneficiairesCePourLeGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcgsearchEuroVirBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(esisearchEuroVirBeneficiairesSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcisearchEuroVirBeneficiairesCePourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(esisearchEuroVirBeneficiaire3, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcisearchEuroVirBeneficiairesCboPourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(esisearchEuroVirBeneficiaire1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(esisearchEuroVirBeneficiaire4, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcgsearchEuroVirBeneficiairesRechercherVosBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcisearchEuroVirBeneficiairesCodeBenefMin, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcisearchEuroVirBeneficiairesCodeBenefMax, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcisearchEuroVirBeneficiairesNomMin, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcisearchEuroVirBeneficiairesNomMax, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcisearchEuroVirBeneficiairesBanqueMin, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcisearchEuroVirBeneficiairesBanqueMax, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcisearchEuroVirBeneficiairesBoutonActiver, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(esisearchEuroVirBeneficiaire2, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pcsearchEuroVirBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()

        ' Suspends layout on the panel and on the host container. Adding the panel and docking it
        ' then triggers no intermediate layout passes; both resume together at the very end.
        pcsearchEuroVirBeneficiaires.SuspendLayout()
        gfrmMainForm.kpSearch_SCT2.SuspendLayout()
        '
        'lcsearchEuroVirBeneficiaires
        '
        lcsearchEuroVirBeneficiaires.AllowCustomizationMenu = False
        ' Each control added here must also be the Control of exactly one layout item below. The
        ' layout control positions and sizes a hosted control only through the item that
        ' references it.
        lcsearchEuroVirBeneficiaires.Controls.Add(sbsearchEuroVirBeneficiairesBoutonActiver)
        lcsearchEuroVirBeneficiaires.Controls.Add(tesearchEuroVirBeneficiairesBanqueMax)
        lcsearchEuroVirBeneficiaires.Controls.Add(tesearchEuroVirBeneficiairesBanqueMin)
        lcsearchEuroVirBeneficiaires.Controls.Add(tesearchEuroVirBeneficiairesNomMax)
        lcsearchEuroVirBeneficiaires.Controls.Add(tesearchEuroVirBeneficiairesNomMin)
        lcsearchEuroVirBeneficiaires.Controls.Add(tesearchEuroVirBeneficiairesCodeBeneficiaireMax)
        lcsearchEuroVirBeneficiaires.Controls.Add(tesearchEuroVirBeneficiairesCodeBeneficiaireMin)
        lcsearchEuroVirBeneficiaires.Controls.Add(cbosearchEuroVirBeneficiairesGroupe)
        lcsearchEuroVirBeneficiaires.Controls.Add(cesearchEuroVirBeneficiairesCePourLeGroupe)
        ' With Fill docking, the 1048x154 size set below is only the starting size; the control
        ' then takes whatever space the panel gives it.
        lcsearchEuroVirBeneficiaires.Dock = System.Windows.Forms.DockStyle.Fill
        lcsearchEuroVirBeneficiaires.Location = New System.Drawing.Point(0, 0)
        lcsearchEuroVirBeneficiaires.Name = "lcsearchEuroVirBeneficiaires"
        ' Links the root group built below. All item Location and Size values are relative to this
        ' root.
        lcsearchEuroVirBeneficiaires.Root = lcgsearchEuroVirBeneficiaires
        lcsearchEuroVirBeneficiaires.Size = New System.Drawing.Size(1048, 154)
        lcsearchEuroVirBeneficiaires.TabIndex = 10
        lcsearchEuroVirBeneficiaires.Text = "lcselectionVirementGroupeDeBenef"
        ' With automatic tab order off, the explicit TabIndex values fix the keyboard order. It
        ' runs check box (1), group drop-down (2), code min (3), code max (4), name min (5), name
        ' max (6), bank min (7), bank max (8), then Activer (9).
        lcsearchEuroVirBeneficiaires.OptionsFocus.EnableAutoTabOrder = False
        '
        'sbsearchEuroVirBeneficiairesBoutonActiver
        '
        sbsearchEuroVirBeneficiairesBoutonActiver.Location = New System.Drawing.Point(835, 58)
        sbsearchEuroVirBeneficiairesBoutonActiver.Name = "sbsearchEuroVirBeneficiairesBoutonActiver"
        sbsearchEuroVirBeneficiairesBoutonActiver.Size = New System.Drawing.Size(88, 29)
        ' Using the layout control as StyleController makes the button take its look and feel from
        ' the layout control instead of its own defaults.
        sbsearchEuroVirBeneficiairesBoutonActiver.StyleController = lcsearchEuroVirBeneficiaires
        sbsearchEuroVirBeneficiairesBoutonActiver.TabIndex = 9
        sbsearchEuroVirBeneficiairesBoutonActiver.Text = "Activer"
        '
        'tesearchEuroVirBeneficiairesBanqueMax
        '
        tesearchEuroVirBeneficiairesBanqueMax.AutoriserCaractEspace = True
        tesearchEuroVirBeneficiairesBanqueMax.AutoriserCaractNonAlphaNum = True
        tesearchEuroVirBeneficiairesBanqueMax.AutoriserCaractNonAlphaNumSEPA = False
        ' New String(-1) {} is a zero-element array, not Nothing. Code that loops over this
        ' property sees no entries without needing a null check.
        tesearchEuroVirBeneficiairesBanqueMax.AutoriserCaractSpeciaux = New String(-1) {}
        ' The wrapper-level CharacterCasing is left at its type's default, while the editor's
        ' Properties.CharacterCasing is set to Upper two lines down. These are separate
        ' properties, so changing one does not change the other.
        tesearchEuroVirBeneficiairesBanqueMax.CharacterCasing = Nothing
        tesearchEuroVirBeneficiairesBanqueMax.Location = New System.Drawing.Point(636, 112)
        ' The wrapper's MaxLength of 0 and the editor's Properties.MaxLength are separate
        ' settings. The Properties value is the one DevExpress applies to typing: 35 for both bank
        ' boxes and 70 for the name and code boxes.
        tesearchEuroVirBeneficiairesBanqueMax.MaxLength = 0
        tesearchEuroVirBeneficiairesBanqueMax.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchEuroVirBeneficiairesBanqueMax.Name = "tesearchEuroVirBeneficiairesBanqueMax"
        ' ChrW(0) is the null character, the usual WinForms value for no password masking.
        tesearchEuroVirBeneficiairesBanqueMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchEuroVirBeneficiairesBanqueMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' The bank bounds are capped at 35 characters, half the 70 allowed in the name and code
        ' boxes.
        tesearchEuroVirBeneficiairesBanqueMax.Properties.MaxLength = 35
        tesearchEuroVirBeneficiairesBanqueMax.ReadOnlyTexte = False
        ' The Max boxes are 195 wide and the Min boxes 164. The gap comes from their layout items:
        ' the Min item spends 90 pixels on its caption, while the Max item spends only 6 plus a
        ' 5-pixel gap on "à".
        tesearchEuroVirBeneficiairesBanqueMax.Size = New System.Drawing.Size(195, 20)
        tesearchEuroVirBeneficiairesBanqueMax.StyleController = lcsearchEuroVirBeneficiaires
        tesearchEuroVirBeneficiairesBanqueMax.TabIndex = 8
        ' TextAlign here is a string property of the wrapper control, not a WinForms
        ' HorizontalAlignment, and it is set to an empty string.
        tesearchEuroVirBeneficiairesBanqueMax.TextAlign = ""
        '
        'tesearchEuroVirBeneficiairesBanqueMin
        '
        tesearchEuroVirBeneficiairesBanqueMin.AutoriserCaractEspace = True
        tesearchEuroVirBeneficiairesBanqueMin.AutoriserCaractNonAlphaNum = True
        tesearchEuroVirBeneficiairesBanqueMin.AutoriserCaractNonAlphaNumSEPA = False
        tesearchEuroVirBeneficiairesBanqueMin.AutoriserCaractSpeciaux = New String(-1) {}
        tesearchEuroVirBeneficiairesBanqueMin.CharacterCasing = Nothing
        ' Bank Min and Max share y 112, the third criteria row. The rows sit at y 58, 85 and 112,
        ' 27 pixels apart, matching the 27-pixel item height.
        tesearchEuroVirBeneficiairesBanqueMin.Location = New System.Drawing.Point(454, 112)
        tesearchEuroVirBeneficiairesBanqueMin.MaxLength = 0
        tesearchEuroVirBeneficiairesBanqueMin.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchEuroVirBeneficiairesBanqueMin.Name = "tesearchEuroVirBeneficiairesBanqueMin"
        tesearchEuroVirBeneficiairesBanqueMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchEuroVirBeneficiairesBanqueMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tesearchEuroVirBeneficiairesBanqueMin.Properties.MaxLength = 35
        tesearchEuroVirBeneficiairesBanqueMin.ReadOnlyTexte = False
        tesearchEuroVirBeneficiairesBanqueMin.Size = New System.Drawing.Size(164, 20)
        tesearchEuroVirBeneficiairesBanqueMin.StyleController = lcsearchEuroVirBeneficiaires
        tesearchEuroVirBeneficiairesBanqueMin.TabIndex = 7
        tesearchEuroVirBeneficiairesBanqueMin.TextAlign = ""
        '
        'tesearchEuroVirBeneficiairesNomMax
        '
        tesearchEuroVirBeneficiairesNomMax.AutoriserCaractEspace = True
        tesearchEuroVirBeneficiairesNomMax.AutoriserCaractNonAlphaNum = True
        tesearchEuroVirBeneficiairesNomMax.AutoriserCaractNonAlphaNumSEPA = False
        tesearchEuroVirBeneficiairesNomMax.AutoriserCaractSpeciaux = New String(-1) {}
        tesearchEuroVirBeneficiairesNomMax.CharacterCasing = Nothing
        ' Name Max is on the second row (y 85) and mirrors Bank Max in every setting except
        ' position, MaxLength and TabIndex.
        tesearchEuroVirBeneficiairesNomMax.Location = New System.Drawing.Point(636, 85)
        tesearchEuroVirBeneficiairesNomMax.MaxLength = 0
        tesearchEuroVirBeneficiairesNomMax.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchEuroVirBeneficiairesNomMax.Name = "tesearchEuroVirBeneficiairesNomMax"
        tesearchEuroVirBeneficiairesNomMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchEuroVirBeneficiairesNomMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tesearchEuroVirBeneficiairesNomMax.Properties.MaxLength = 70
        tesearchEuroVirBeneficiairesNomMax.ReadOnlyTexte = False
        tesearchEuroVirBeneficiairesNomMax.Size = New System.Drawing.Size(195, 20)
        tesearchEuroVirBeneficiairesNomMax.StyleController = lcsearchEuroVirBeneficiaires
        tesearchEuroVirBeneficiairesNomMax.TabIndex = 6
        tesearchEuroVirBeneficiairesNomMax.TextAlign = ""
        '
        'tesearchEuroVirBeneficiairesNomMin
        '
        tesearchEuroVirBeneficiairesNomMin.AutoriserCaractEspace = True
        tesearchEuroVirBeneficiairesNomMin.AutoriserCaractNonAlphaNum = True
        tesearchEuroVirBeneficiairesNomMin.AutoriserCaractNonAlphaNumSEPA = False
        tesearchEuroVirBeneficiairesNomMin.AutoriserCaractSpeciaux = New String(-1) {}
        tesearchEuroVirBeneficiairesNomMin.CharacterCasing = Nothing
        tesearchEuroVirBeneficiairesNomMin.Location = New System.Drawing.Point(454, 85)
        tesearchEuroVirBeneficiairesNomMin.MaxLength = 0
        tesearchEuroVirBeneficiairesNomMin.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchEuroVirBeneficiairesNomMin.Name = "tesearchEuroVirBeneficiairesNomMin"
        tesearchEuroVirBeneficiairesNomMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchEuroVirBeneficiairesNomMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tesearchEuroVirBeneficiairesNomMin.Properties.MaxLength = 70
        tesearchEuroVirBeneficiairesNomMin.ReadOnlyTexte = False
        tesearchEuroVirBeneficiairesNomMin.Size = New System.Drawing.Size(164, 20)
        tesearchEuroVirBeneficiairesNomMin.StyleController = lcsearchEuroVirBeneficiaires
        tesearchEuroVirBeneficiairesNomMin.TabIndex = 5
        tesearchEuroVirBeneficiairesNomMin.TextAlign = ""
        '
        'tesearchEuroVirBeneficiairesCodeBeneficiaireMax
        '
        tesearchEuroVirBeneficiairesCodeBeneficiaireMax.AutoriserCaractEspace = True
        tesearchEuroVirBeneficiairesCodeBeneficiaireMax.AutoriserCaractNonAlphaNum = True
        tesearchEuroVirBeneficiairesCodeBeneficiaireMax.AutoriserCaractNonAlphaNumSEPA = False
        tesearchEuroVirBeneficiairesCodeBeneficiaireMax.AutoriserCaractSpeciaux = New String(-1) {}
        tesearchEuroVirBeneficiairesCodeBeneficiaireMax.CharacterCasing = Nothing
        ' Code Max is on the first row (y 58), level with the Activer button's top edge.
        tesearchEuroVirBeneficiairesCodeBeneficiaireMax.Location = New System.Drawing.Point(636, 58)
        tesearchEuroVirBeneficiairesCodeBeneficiaireMax.MaxLength = 0
        tesearchEuroVirBeneficiairesCodeBeneficiaireMax.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchEuroVirBeneficiairesCodeBeneficiaireMax.Name = "tesearchEuroVirBeneficiairesCodeBeneficiaireMax"
        tesearchEuroVirBeneficiairesCodeBeneficiaireMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchEuroVirBeneficiairesCodeBeneficiaireMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' Beneficiary code bounds allow 70 characters, the same as the name bounds.
        tesearchEuroVirBeneficiairesCodeBeneficiaireMax.Properties.MaxLength = 70
        tesearchEuroVirBeneficiairesCodeBeneficiaireMax.ReadOnlyTexte = False
        tesearchEuroVirBeneficiairesCodeBeneficiaireMax.Size = New System.Drawing.Size(195, 20)
        tesearchEuroVirBeneficiairesCodeBeneficiaireMax.StyleController = lcsearchEuroVirBeneficiaires
        tesearchEuroVirBeneficiairesCodeBeneficiaireMax.TabIndex = 4
        tesearchEuroVirBeneficiairesCodeBeneficiaireMax.TextAlign = ""
        '
        'tesearchEuroVirBeneficiairesCodeBeneficiaireMin
        '
        tesearchEuroVirBeneficiairesCodeBeneficiaireMin.AutoriserCaractEspace = True
        tesearchEuroVirBeneficiairesCodeBeneficiaireMin.AutoriserCaractNonAlphaNum = True
        tesearchEuroVirBeneficiairesCodeBeneficiaireMin.AutoriserCaractNonAlphaNumSEPA = False
        tesearchEuroVirBeneficiairesCodeBeneficiaireMin.AutoriserCaractSpeciaux = New String(-1) {}
        tesearchEuroVirBeneficiairesCodeBeneficiaireMin.CharacterCasing = Nothing
        ' Code Min takes TabIndex 3, so it is the first text box reached after the group controls.
        tesearchEuroVirBeneficiairesCodeBeneficiaireMin.Location = New System.Drawing.Point(454, 58)
        tesearchEuroVirBeneficiairesCodeBeneficiaireMin.MaxLength = 0
        tesearchEuroVirBeneficiairesCodeBeneficiaireMin.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchEuroVirBeneficiairesCodeBeneficiaireMin.Name = "tesearchEuroVirBeneficiairesCodeBeneficiaireMin"
        tesearchEuroVirBeneficiairesCodeBeneficiaireMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchEuroVirBeneficiairesCodeBeneficiaireMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tesearchEuroVirBeneficiairesCodeBeneficiaireMin.Properties.MaxLength = 70
        tesearchEuroVirBeneficiairesCodeBeneficiaireMin.ReadOnlyTexte = False
        tesearchEuroVirBeneficiairesCodeBeneficiaireMin.Size = New System.Drawing.Size(164, 20)
        tesearchEuroVirBeneficiairesCodeBeneficiaireMin.StyleController = lcsearchEuroVirBeneficiaires
        tesearchEuroVirBeneficiairesCodeBeneficiaireMin.TabIndex = 3
        tesearchEuroVirBeneficiairesCodeBeneficiaireMin.TextAlign = ""
        '
        'cbosearchEuroVirBeneficiairesGroupe
        '
        cbosearchEuroVirBeneficiairesGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' The drop-down list is 134 pixels wide, narrower than the 217-pixel combo box itself.
        cbosearchEuroVirBeneficiairesGroupe.DropDownWidth = 134
        cbosearchEuroVirBeneficiairesGroupe.FormattingEnabled = False
        ' Placed just right of the check box item: that item is 115 wide, plus a 2-pixel offset
        ' from layout spacing, gives x 117.
        cbosearchEuroVirBeneficiairesGroupe.Location = New System.Drawing.Point(117, 30)
        cbosearchEuroVirBeneficiairesGroupe.MinimumSize = New System.Drawing.Size(100, 0)
        cbosearchEuroVirBeneficiairesGroupe.Name = "cbosearchEuroVirBeneficiairesGroupe"
        cbosearchEuroVirBeneficiairesGroupe.Size = New System.Drawing.Size(217, 21)
        cbosearchEuroVirBeneficiairesGroupe.TabIndex = 2
        '
        'cesearchEuroVirBeneficiairesCePourLeGroupe
        '
        cesearchEuroVirBeneficiairesCePourLeGroupe.Location = New System.Drawing.Point(2, 30)
        cesearchEuroVirBeneficiairesCePourLeGroupe.MinimumSize = New System.Drawing.Size(100, 0)
        cesearchEuroVirBeneficiairesCePourLeGroupe.Name = "cesearchEuroVirBeneficiairesCePourLeGroupe"
        ' The check box draws its own caption. This is why its layout item hides the item text
        ' further down.
        cesearchEuroVirBeneficiairesCePourLeGroupe.Properties.Caption = "Pour le groupe :"
        cesearchEuroVirBeneficiairesCePourLeGroupe.Size = New System.Drawing.Size(111, 18)
        cesearchEuroVirBeneficiairesCePourLeGroupe.StyleController = lcsearchEuroVirBeneficiaires
        cesearchEuroVirBeneficiairesCePourLeGroupe.TabIndex = 1
        '
        'lcgsearchEuroVirBeneficiaires
        '
        lcgsearchEuroVirBeneficiaires.CustomizationFormText = "Root"
        lcgsearchEuroVirBeneficiaires.GroupBordersVisible = False
        ' The eight root items tile the 1048x154 area. The top row is the 937x26 title plus a
        ' right column of 111x154, and 937 + 111 = 1048. At y 26 come the check box (115), combo
        ' (221), a 10-pixel gap and the inner group (591), ending at x 937. Below these, spacers
        ' fill down to y 154.
        lcgsearchEuroVirBeneficiaires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esisearchEuroVirBeneficiairesSelectionnezVosCriteres, lcisearchEuroVirBeneficiairesCePourLeGroupe, esisearchEuroVirBeneficiaire3, lcisearchEuroVirBeneficiairesCboPourLeGroupe, esisearchEuroVirBeneficiaire1, esisearchEuroVirBeneficiaire4, lcgsearchEuroVirBeneficiairesRechercherVosBenef, esisearchEuroVirBeneficiaire2})
        lcgsearchEuroVirBeneficiaires.Location = New System.Drawing.Point(0, 0)
        lcgsearchEuroVirBeneficiaires.Name = "Root"
        lcgsearchEuroVirBeneficiaires.Size = New System.Drawing.Size(1048, 154)
        ' Zero spacing on the root lets the child items meet edge to edge, as the coordinates
        ' above assume.
        lcgsearchEuroVirBeneficiaires.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgsearchEuroVirBeneficiaires.Text = "Root"
        lcgsearchEuroVirBeneficiaires.TextVisible = False
        '
        'esisearchEuroVirBeneficiairesSelectionnezVosCriteres
        '
        esisearchEuroVirBeneficiairesSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        esisearchEuroVirBeneficiairesSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esisearchEuroVirBeneficiairesSelectionnezVosCriteres.CustomizationFormText = "esisearchVirementBeneficiairesSelectionnezVosCriteres"
        esisearchEuroVirBeneficiairesSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        ' A MaxSize width of 0 leaves the width unconstrained, while equal 26-pixel min and max
        ' heights lock the title row to 26.
        esisearchEuroVirBeneficiairesSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 26)
        esisearchEuroVirBeneficiairesSelectionnezVosCriteres.MinSize = New System.Drawing.Size(10, 26)
        esisearchEuroVirBeneficiairesSelectionnezVosCriteres.Name = "esisearchVirementBeneficiairesSelectionnezVosCriteres"
        esisearchEuroVirBeneficiairesSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        esisearchEuroVirBeneficiairesSelectionnezVosCriteres.Size = New System.Drawing.Size(937, 26)
        ' Custom constraints are what make MinSize and MaxSize take effect. Without them the
        ' layout control would compute its own defaults and ignore the sizes set here.
        esisearchEuroVirBeneficiairesSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchEuroVirBeneficiairesSelectionnezVosCriteres.Text = "Sélectionnez vos critères de recherche"
        esisearchEuroVirBeneficiairesSelectionnezVosCriteres.TextSize = New System.Drawing.Size(90, 0)
        ' Showing the text is what turns this empty space item into a visible heading,
        ' "Sélectionnez vos critères de recherche".
        esisearchEuroVirBeneficiairesSelectionnezVosCriteres.TextVisible = True
        '
        'lcisearchEuroVirBeneficiairesCePourLeGroupe
        '
        lcisearchEuroVirBeneficiairesCePourLeGroupe.Control = cesearchEuroVirBeneficiairesCePourLeGroupe
        lcisearchEuroVirBeneficiairesCePourLeGroupe.CustomizationFormText = "lcisearchVirementBeneficiairescePourLegroupe"
        lcisearchEuroVirBeneficiairesCePourLeGroupe.Location = New System.Drawing.Point(0, 26)
        ' Width is free (0), height is fixed at 31, and the minimum width of 111 matches the check
        ' box's own 111-pixel width.
        lcisearchEuroVirBeneficiairesCePourLeGroupe.MaxSize = New System.Drawing.Size(0, 31)
        lcisearchEuroVirBeneficiairesCePourLeGroupe.MinSize = New System.Drawing.Size(111, 31)
        lcisearchEuroVirBeneficiairesCePourLeGroupe.Name = "lcisearchVirementBeneficiairescePourLegroupe"
        lcisearchEuroVirBeneficiairesCePourLeGroupe.Size = New System.Drawing.Size(115, 31)
        lcisearchEuroVirBeneficiairesCePourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Spacing is (left, right, top, bottom), so this adds 2 pixels above the check box. It is
        ' the source of the y 30 control position inside an item that starts at y 26.
        lcisearchEuroVirBeneficiairesCePourLeGroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
        lcisearchEuroVirBeneficiairesCePourLeGroupe.Text = "lcisearchVirementBeneficiairescePourLegroupe"
        lcisearchEuroVirBeneficiairesCePourLeGroupe.TextSize = New System.Drawing.Size(0, 0)
        lcisearchEuroVirBeneficiairesCePourLeGroupe.TextToControlDistance = 0
        ' The item caption is hidden because the check box already shows "Pour le groupe :".
        ' TextSize and TextToControlDistance are zeroed so no space is reserved for the hidden
        ' caption.
        lcisearchEuroVirBeneficiairesCePourLeGroupe.TextVisible = False
        '
        'esisearchEuroVirBeneficiaire3
        '
        esisearchEuroVirBeneficiaire3.CustomizationFormText = "esisearchVirementBeneficiaires3"
        ' Bottom filler from y 141 to 154 (13 pixels) under the left area and the inner group. It
        ' ends at x 937, where the right column begins.
        esisearchEuroVirBeneficiaire3.Location = New System.Drawing.Point(0, 141)
        esisearchEuroVirBeneficiaire3.MinSize = New System.Drawing.Size(1, 1)
        ' The item Name ends in 3 here, matching the field. The other three spacers carry Names
        ' whose numbers differ from their field names, so lookups by Name must use the strings as
        ' written.
        esisearchEuroVirBeneficiaire3.Name = "esisearchVirementBeneficiaires3"
        esisearchEuroVirBeneficiaire3.Size = New System.Drawing.Size(937, 13)
        esisearchEuroVirBeneficiaire3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchEuroVirBeneficiaire3.Text = "esisearchVirementBeneficiaires3"
        esisearchEuroVirBeneficiaire3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcisearchEuroVirBeneficiairesCboPourLeGroupe
        '
        lcisearchEuroVirBeneficiairesCboPourLeGroupe.Control = cbosearchEuroVirBeneficiairesGroupe
        lcisearchEuroVirBeneficiairesCboPourLeGroupe.CustomizationFormText = "lcisearchVirementBeneficiairescboPourLegroupe"
        ' x 115 is exactly where the check box item ends, so the two sit side by side on the y 26
        ' row.
        lcisearchEuroVirBeneficiairesCboPourLeGroupe.Location = New System.Drawing.Point(115, 26)
        lcisearchEuroVirBeneficiairesCboPourLeGroupe.MaxSize = New System.Drawing.Size(0, 31)
        lcisearchEuroVirBeneficiairesCboPourLeGroupe.MinSize = New System.Drawing.Size(111, 31)
        lcisearchEuroVirBeneficiairesCboPourLeGroupe.Name = "lcisearchVirementBeneficiairescboPourLegroupe"
        ' Width 221 spans x 115 to 336. The 10-pixel spacer then picks up from 336.
        lcisearchEuroVirBeneficiairesCboPourLeGroupe.Size = New System.Drawing.Size(221, 31)
        lcisearchEuroVirBeneficiairesCboPourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroVirBeneficiairesCboPourLeGroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
        lcisearchEuroVirBeneficiairesCboPourLeGroupe.Text = "lcisearchVirementBeneficiairescboPourLegroupe"
        lcisearchEuroVirBeneficiairesCboPourLeGroupe.TextSize = New System.Drawing.Size(0, 0)
        lcisearchEuroVirBeneficiairesCboPourLeGroupe.TextToControlDistance = 0
        lcisearchEuroVirBeneficiairesCboPourLeGroupe.TextVisible = False
        '
        'esisearchEuroVirBeneficiaire1
        '
        esisearchEuroVirBeneficiaire1.CustomizationFormText = "esisearchVirementBeneficiaires2"
        ' Fills the left area under the check box row. It starts at y 57 (26 + 31) and runs 84
        ' pixels down to y 141, where the bottom filler begins.
        esisearchEuroVirBeneficiaire1.Location = New System.Drawing.Point(0, 57)
        ' The Name and customization text end in 2 although the field ends in 1.
        esisearchEuroVirBeneficiaire1.Name = "esisearchVirementBeneficiaires2"
        esisearchEuroVirBeneficiaire1.Size = New System.Drawing.Size(336, 84)
        esisearchEuroVirBeneficiaire1.Text = "esisearchVirementBeneficiaires2"
        esisearchEuroVirBeneficiaire1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esisearchEuroVirBeneficiaire4
        '
        esisearchEuroVirBeneficiaire4.CustomizationFormText = "esisearchVirementBeneficiaires1"
        ' Right-hand column from x 937 to 1048, spanning the full 154-pixel height. It absorbs any
        ' extra width once the panel is wider than its design size.
        esisearchEuroVirBeneficiaire4.Location = New System.Drawing.Point(937, 0)
        esisearchEuroVirBeneficiaire4.MinSize = New System.Drawing.Size(1, 1)
        esisearchEuroVirBeneficiaire4.Name = "esisearchVirementBeneficiaires1"
        ' The minimum size of 1x1 under Custom constraints lets this column shrink almost to
        ' nothing before other items must give up width.
        esisearchEuroVirBeneficiaire4.Size = New System.Drawing.Size(111, 154)
        esisearchEuroVirBeneficiaire4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchEuroVirBeneficiaire4.Text = "esisearchVirementBeneficiaires1"
        esisearchEuroVirBeneficiaire4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgsearchEuroVirBeneficiairesRechercherVosBenef
        '
        lcgsearchEuroVirBeneficiairesRechercherVosBenef.CustomizationFormText = "Rechercher vos bénéficiaires"
        ' The expand button lets the user collapse the criteria group. When it is collapsed, its
        ' text boxes and the Activer button are hidden.
        lcgsearchEuroVirBeneficiairesRechercherVosBenef.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lcgsearchEuroVirBeneficiairesRechercherVosBenef.ExpandButtonVisible = True
        ' Seven items in two columns: the three Min items stacked at x 0 and the three Max items
        ' at x 262, each row 27 high, with the button at x 475 spanning all three rows.
        lcgsearchEuroVirBeneficiairesRechercherVosBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lcisearchEuroVirBeneficiairesCodeBenefMin, lcisearchEuroVirBeneficiairesCodeBenefMax, lcisearchEuroVirBeneficiairesNomMin, lcisearchEuroVirBeneficiairesNomMax, lcisearchEuroVirBeneficiairesBanqueMin, lcisearchEuroVirBeneficiairesBanqueMax, lcisearchEuroVirBeneficiairesBoutonActiver})
        ' x 346 = 336 (end of the combo item) + 10 (the fixed spacer); y 26 is directly under the
        ' title row.
        lcgsearchEuroVirBeneficiairesRechercherVosBenef.Location = New System.Drawing.Point(346, 26)
        lcgsearchEuroVirBeneficiairesRechercherVosBenef.Name = "lcgsearchVirementBeneficiairesRechercherVosBenef"
        ' Padding is (left, right, top, bottom), so the inner items get 9 pixels at each side and
        ' 1 pixel top and bottom inside the group frame.
        lcgsearchEuroVirBeneficiairesRechercherVosBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Height 115 takes the group from y 26 to 141, where the bottom filler starts. Width 591
        ' ends it at x 937, where the right column starts.
        lcgsearchEuroVirBeneficiairesRechercherVosBenef.Size = New System.Drawing.Size(591, 115)
        lcgsearchEuroVirBeneficiairesRechercherVosBenef.Text = "Rechercher vos bénéficiaires"
        '
        'lcisearchEuroVirBeneficiairesCodeBenefMin
        '
        lcisearchEuroVirBeneficiairesCodeBenefMin.Control = tesearchEuroVirBeneficiairesCodeBeneficiaireMin
        ' Row 1 of the group: the code range. The Min box carries the row caption and the Max box
        ' is introduced by "à".
        lcisearchEuroVirBeneficiairesCodeBenefMin.CustomizationFormText = "Code bénéficiaire :"
        lcisearchEuroVirBeneficiairesCodeBenefMin.Location = New System.Drawing.Point(0, 0)
        lcisearchEuroVirBeneficiairesCodeBenefMin.MaxSize = New System.Drawing.Size(0, 27)
        ' Under Custom constraints the item can narrow to 186 pixels, with unlimited width (0) and
        ' a fixed 27-pixel height.
        lcisearchEuroVirBeneficiairesCodeBenefMin.MinSize = New System.Drawing.Size(186, 27)
        lcisearchEuroVirBeneficiairesCodeBenefMin.Name = "lcisearchVirementBeneficiairesCodeBeneficiaireMin"
        lcisearchEuroVirBeneficiairesCodeBenefMin.Size = New System.Drawing.Size(262, 27)
        lcisearchEuroVirBeneficiairesCodeBenefMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Three pixels of bottom spacing below the first row. The name row has no such spacing.
        lcisearchEuroVirBeneficiairesCodeBenefMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchEuroVirBeneficiairesCodeBenefMin.Text = "Code bénéficiaire :"
        ' All three Min captions share a text width of 90, so their boxes start at the same x
        ' whatever the caption length.
        lcisearchEuroVirBeneficiairesCodeBenefMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lcisearchEuroVirBeneficiairesCodeBenefMax
        '
        lcisearchEuroVirBeneficiairesCodeBenefMax.Control = tesearchEuroVirBeneficiairesCodeBeneficiaireMax
        lcisearchEuroVirBeneficiairesCodeBenefMax.CustomizationFormText = "à"
        ' x 262 is where the Min item ends, so each Max item starts right after its Min partner.
        lcisearchEuroVirBeneficiairesCodeBenefMax.Location = New System.Drawing.Point(262, 0)
        lcisearchEuroVirBeneficiairesCodeBenefMax.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchEuroVirBeneficiairesCodeBenefMax.MinSize = New System.Drawing.Size(156, 27)
        lcisearchEuroVirBeneficiairesCodeBenefMax.Name = "lcisearchVirementBeneficiairesCodeBeneficiaireMax"
        ' Padding is (left, right, top, bottom), so the 5-pixel left padding separates "à" from
        ' the Min box before it.
        lcisearchEuroVirBeneficiairesCodeBenefMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchEuroVirBeneficiairesCodeBenefMax.Size = New System.Drawing.Size(213, 27)
        lcisearchEuroVirBeneficiairesCodeBenefMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroVirBeneficiairesCodeBenefMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchEuroVirBeneficiairesCodeBenefMax.Text = "à"
        ' AutoSize sizes this caption to its own text (6 pixels for "à") instead of aligning it to
        ' the 90-pixel Min captions.
        lcisearchEuroVirBeneficiairesCodeBenefMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lcisearchEuroVirBeneficiairesCodeBenefMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchEuroVirBeneficiairesCodeBenefMax.TextToControlDistance = 5
        '
        'lcisearchEuroVirBeneficiairesNomMin
        '
        lcisearchEuroVirBeneficiairesNomMin.Control = tesearchEuroVirBeneficiairesNomMin
        lcisearchEuroVirBeneficiairesNomMin.CustomizationFormText = "Nom :"
        ' Row 2 (y 27, one row height below row 1) holds the name range.
        lcisearchEuroVirBeneficiairesNomMin.Location = New System.Drawing.Point(0, 27)
        lcisearchEuroVirBeneficiairesNomMin.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchEuroVirBeneficiairesNomMin.MinSize = New System.Drawing.Size(186, 27)
        lcisearchEuroVirBeneficiairesNomMin.Name = "lcisearchVirementBeneficiairesNomMin"
        lcisearchEuroVirBeneficiairesNomMin.Size = New System.Drawing.Size(262, 27)
        lcisearchEuroVirBeneficiairesNomMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroVirBeneficiairesNomMin.Text = "Nom :"
        lcisearchEuroVirBeneficiairesNomMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lcisearchEuroVirBeneficiairesNomMax
        '
        lcisearchEuroVirBeneficiairesNomMax.Control = tesearchEuroVirBeneficiairesNomMax
        lcisearchEuroVirBeneficiairesNomMax.CustomizationFormText = "à"
        lcisearchEuroVirBeneficiairesNomMax.Location = New System.Drawing.Point(262, 27)
        lcisearchEuroVirBeneficiairesNomMax.MaxSize = New System.Drawing.Size(0, 27)
        ' The Name Max item can shrink to 102 pixels, narrower than the 156 minimum of the Code
        ' Max item above it.
        lcisearchEuroVirBeneficiairesNomMax.MinSize = New System.Drawing.Size(102, 27)
        lcisearchEuroVirBeneficiairesNomMax.Name = "lcisearchVirementBeneficiairesNomMax"
        lcisearchEuroVirBeneficiairesNomMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchEuroVirBeneficiairesNomMax.Size = New System.Drawing.Size(213, 27)
        lcisearchEuroVirBeneficiairesNomMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroVirBeneficiairesNomMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchEuroVirBeneficiairesNomMax.Text = "à"
        lcisearchEuroVirBeneficiairesNomMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lcisearchEuroVirBeneficiairesNomMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchEuroVirBeneficiairesNomMax.TextToControlDistance = 5
        '
        'lcisearchEuroVirBeneficiairesBanqueMin
        '
        lcisearchEuroVirBeneficiairesBanqueMin.Control = tesearchEuroVirBeneficiairesBanqueMin
        ' Only Text, "Banque :", is drawn as the caption. CustomizationFormText and Name keep the
        ' "Code postal" wording, so code that looks this item up by Name must use
        ' "lcisearchVirementBeneficiairesCodePostalMin".
        lcisearchEuroVirBeneficiairesBanqueMin.CustomizationFormText = "Code postal :"
        ' Row 3 (y 54) holds the bank range, completing 3 rows x 27 = 81 pixels of criteria
        ' height.
        lcisearchEuroVirBeneficiairesBanqueMin.Location = New System.Drawing.Point(0, 54)
        lcisearchEuroVirBeneficiairesBanqueMin.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchEuroVirBeneficiairesBanqueMin.MinSize = New System.Drawing.Size(126, 27)
        lcisearchEuroVirBeneficiairesBanqueMin.Name = "lcisearchVirementBeneficiairesCodePostalMin"
        lcisearchEuroVirBeneficiairesBanqueMin.Size = New System.Drawing.Size(262, 27)
        lcisearchEuroVirBeneficiairesBanqueMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroVirBeneficiairesBanqueMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchEuroVirBeneficiairesBanqueMin.Text = "Banque :"
        lcisearchEuroVirBeneficiairesBanqueMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lcisearchEuroVirBeneficiairesBanqueMax
        '
        lcisearchEuroVirBeneficiairesBanqueMax.Control = tesearchEuroVirBeneficiairesBanqueMax
        ' Its Name keeps the "CodePostalMax" wording like its Min partner, while its caption is
        ' "à".
        lcisearchEuroVirBeneficiairesBanqueMax.CustomizationFormText = "à"
        lcisearchEuroVirBeneficiairesBanqueMax.Location = New System.Drawing.Point(262, 54)
        lcisearchEuroVirBeneficiairesBanqueMax.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchEuroVirBeneficiairesBanqueMax.MinSize = New System.Drawing.Size(102, 27)
        lcisearchEuroVirBeneficiairesBanqueMax.Name = "lcisearchVirementBeneficiairesCodePostalMax"
        lcisearchEuroVirBeneficiairesBanqueMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchEuroVirBeneficiairesBanqueMax.Size = New System.Drawing.Size(213, 27)
        lcisearchEuroVirBeneficiairesBanqueMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroVirBeneficiairesBanqueMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchEuroVirBeneficiairesBanqueMax.Text = "à"
        lcisearchEuroVirBeneficiairesBanqueMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lcisearchEuroVirBeneficiairesBanqueMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchEuroVirBeneficiairesBanqueMax.TextToControlDistance = 5
        '
        'lcisearchEuroVirBeneficiairesBoutonActiver
        '
        lcisearchEuroVirBeneficiairesBoutonActiver.Control = sbsearchEuroVirBeneficiairesBoutonActiver
        lcisearchEuroVirBeneficiairesBoutonActiver.CustomizationFormText = "lcisearchVirementBeneficiairesActiver"
        ' x 475 = 262 + 213, the right edge of the Max column, so the button sits to the right of
        ' all three rows.
        lcisearchEuroVirBeneficiairesBoutonActiver.Location = New System.Drawing.Point(475, 0)
        ' Equal MinSize and MaxSize pin the item at 92x33 under Custom constraints, which keeps
        ' the 88x29 button from stretching.
        lcisearchEuroVirBeneficiairesBoutonActiver.MaxSize = New System.Drawing.Size(92, 33)
        lcisearchEuroVirBeneficiairesBoutonActiver.MinSize = New System.Drawing.Size(92, 33)
        lcisearchEuroVirBeneficiairesBoutonActiver.Name = "lcisearchVirementBeneficiairesActiver"
        ' The stored height of 81 equals the three 27-pixel rows the button's column spans.
        lcisearchEuroVirBeneficiairesBoutonActiver.Size = New System.Drawing.Size(92, 81)
        lcisearchEuroVirBeneficiairesBoutonActiver.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroVirBeneficiairesBoutonActiver.Text = "lcisearchVirementBeneficiairesActiver"
        lcisearchEuroVirBeneficiairesBoutonActiver.TextSize = New System.Drawing.Size(0, 0)
        lcisearchEuroVirBeneficiairesBoutonActiver.TextToControlDistance = 0
        lcisearchEuroVirBeneficiairesBoutonActiver.TextVisible = False
        '
        'esisearchEuroVirBeneficiaire2
        '
        esisearchEuroVirBeneficiaire2.CustomizationFormText = "esisearchVirementBeneficiaires4"
        ' The 10-pixel gap between the combo item (ending at x 336) and the inner group (starting
        ' at x 346).
        esisearchEuroVirBeneficiaire2.Location = New System.Drawing.Point(336, 26)
        ' A max width of 10 equal to the min width of 10 fixes the gap at exactly 10 pixels. The
        ' height of 0 leaves it free to follow the 115-pixel group.
        esisearchEuroVirBeneficiaire2.MaxSize = New System.Drawing.Size(10, 0)
        esisearchEuroVirBeneficiaire2.MinSize = New System.Drawing.Size(10, 10)
        esisearchEuroVirBeneficiaire2.Name = "esisearchVirementBeneficiaires4"
        esisearchEuroVirBeneficiaire2.Size = New System.Drawing.Size(10, 115)
        esisearchEuroVirBeneficiaire2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchEuroVirBeneficiaire2.Text = "esisearchVirementBeneficiaires4"
        esisearchEuroVirBeneficiaire2.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcsearchEuroVirBeneficiaires
        '
        pcsearchEuroVirBeneficiaires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The panel owns the layout control, and through it the nine editors. Disposing the panel
        ' disposes that whole tree.
        pcsearchEuroVirBeneficiaires.Controls.Add(lcsearchEuroVirBeneficiaires)
        pcsearchEuroVirBeneficiaires.Dock = System.Windows.Forms.DockStyle.Fill
        pcsearchEuroVirBeneficiaires.Location = New System.Drawing.Point(0, 0)
        pcsearchEuroVirBeneficiaires.Name = "pcsearchEuroVirBeneficiaires"
        pcsearchEuroVirBeneficiaires.Size = New System.Drawing.Size(1048, 154)
        ' The panel's TabIndex only orders it among the other children of kpSearch_SCT2; inside,
        ' the explicit editor TabIndex values apply.
        pcsearchEuroVirBeneficiaires.TabIndex = 13
        '
        'kpSearch_SCT2
        '
        gfrmMainForm.kpSearch_SCT2.Controls.Add(pcsearchEuroVirBeneficiaires)

        ' Closes the bracket opened at the top, in the same order. Each component now applies its
        ' settings; the layout control's EndInit is where the item tree built above takes effect.
        DirectCast(lcsearchEuroVirBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        ' False defers the layout pass. The final ResumeLayout(True) calls on the panel and the
        ' host then size everything at once.
        lcsearchEuroVirBeneficiaires.ResumeLayout(False)
        ' The editor Properties objects are finished after the layout control has ended its
        ' initialization, mirroring the order of the BeginInit calls.
        DirectCast(tesearchEuroVirBeneficiairesBanqueMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(tesearchEuroVirBeneficiairesBanqueMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(tesearchEuroVirBeneficiairesNomMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(tesearchEuroVirBeneficiairesNomMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(tesearchEuroVirBeneficiairesCodeBeneficiaireMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(tesearchEuroVirBeneficiairesCodeBeneficiaireMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(cesearchEuroVirBeneficiairesCePourLeGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ' Ending the root group, the items and the inner group only after their owning layout
        ' control keeps the whole item tree consistent before the first layout.
        DirectCast(lcgsearchEuroVirBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(esisearchEuroVirBeneficiairesSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcisearchEuroVirBeneficiairesCePourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(esisearchEuroVirBeneficiaire3, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcisearchEuroVirBeneficiairesCboPourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(esisearchEuroVirBeneficiaire1, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(esisearchEuroVirBeneficiaire4, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcgsearchEuroVirBeneficiairesRechercherVosBenef, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcisearchEuroVirBeneficiairesCodeBenefMin, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcisearchEuroVirBeneficiairesCodeBenefMax, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcisearchEuroVirBeneficiairesNomMin, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcisearchEuroVirBeneficiairesNomMax, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcisearchEuroVirBeneficiairesBanqueMin, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcisearchEuroVirBeneficiairesBanqueMax, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcisearchEuroVirBeneficiairesBoutonActiver, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(esisearchEuroVirBeneficiaire2, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pcsearchEuroVirBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        ' True forces an immediate layout of the panel, so the Fill-docked layout control takes
        ' the panel's size. The host's resume that follows does the same for the panel inside
        ' kpSearch_SCT2.
        pcsearchEuroVirBeneficiaires.ResumeLayout(True)
        ' This is the last step: only here is the panel docked into the main form's search area
        ' and laid out at the host's real size.
        gfrmMainForm.kpSearch_SCT2.ResumeLayout(True)

    End Sub

End Module
