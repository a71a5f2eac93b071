' Builds the transfer-beneficiary search panel at run time and docks it into the main form's
' kpSearch_22 container. One method creates every editor and layout item into fields rather than
' locals, so the rest of the module can work on these same instances once it has run. The steps
' follow the designer pattern: create all objects, open BeginInit and SuspendLayout, set
' properties and bind layout items to editors, attach the panel to the host, then close with
' EndInit and ResumeLayout. The panel holds a group checkbox with a drop-down list, three from/to
' ranges (beneficiary code, name, postal code) and an "Activer" button.
Partial Module Recherche


    ''' <summary>
    ''' Needs General.gfrmMainForm and its kpSearch_22 to exist before the call, because kpSearch_22
    ''' is suspended before any panel property is set; a Nothing form raises NullReferenceException
    ''' there. Each call assigns brand-new objects to every field and adds the new panel to
    ''' kpSearch_22. Nothing here removes a panel added earlier. The method attaches no event
    ''' handlers and puts no entries in the combo box.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheVIR_BENEFICIAIRES()

        ' The layout control is the single parent of all the input editors. Their on-screen
        ' placement comes from the layout items created below, not from the Location values given
        ' to each editor.
        lcsearchVirementBeneficiaires = New DevExpress.XtraLayout.LayoutControl
        ' The nine visible inputs are created first. Two come from the Windows Forms component
        ' libraries: the button and checkbox are DevExpress editors, and the combo box is a
        ' Krypton control. The six range boxes are ControlUtil wrappers: numeric boxes for postal
        ' codes and alphanumeric boxes for codes and names.
        sbsearchVirementBeneficiairesActiver = New DevExpress.XtraEditors.SimpleButton
        tesearchVirementBeneficiairesCodePostalMax = New ControlUtil.TextboxNum
        tesearchVirementBeneficiairesCodePostalMin = New ControlUtil.TextboxNum
        tesearchVirementBeneficiairesNomMax = New ControlUtil.TextboxAlphaNum
        tesearchVirementBeneficiairesNomMin = New ControlUtil.TextboxAlphaNum
        tesearchVirementBeneficiairesCodeBeneficiaireMax = New ControlUtil.TextboxAlphaNum
        tesearchVirementBeneficiairesCodeBeneficiaireMin = New ControlUtil.TextboxAlphaNum
        cbosearchVirementBeneficiairesPourLeGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        cesearchVirementBeneficiairesPourLeGroupe = New DevExpress.XtraEditors.CheckEdit
        ' Non-visual layout objects follow. Two groups form the item tree, control items bind one
        ' editor each to a cell, and empty-space items fill the cells that hold no editor, so the
        ' grid has no holes.
        lcgsearchVirementBeneficiaires = New DevExpress.XtraLayout.LayoutControlGroup
        esisearchVirementBeneficiairesSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem
        lcisearchVirementBeneficiairescePourLegroupe = New DevExpress.XtraLayout.LayoutControlItem
        esisearchVirementBeneficiaires3 = New DevExpress.XtraLayout.EmptySpaceItem
        lcisearchVirementBeneficiairescboPourLegroupe = New DevExpress.XtraLayout.LayoutControlItem
        esisearchVirementBeneficiaires2 = New DevExpress.XtraLayout.EmptySpaceItem
        esisearchVirementBeneficiaires1 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgsearchVirementBeneficiairesRechercherVosBenef = New DevExpress.XtraLayout.LayoutControlGroup
        lcisearchVirementBeneficiairesCodeBeneficiaireMin = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchVirementBeneficiairesCodeBeneficiaireMax = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchVirementBeneficiairesNomMin = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchVirementBeneficiairesNomMax = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchVirementBeneficiairesCodePostalMin = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchVirementBeneficiairesCodePostalMax = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchVirementBeneficiairesActiver = New DevExpress.XtraLayout.LayoutControlItem
        esisearchVirementBeneficiaires4 = New DevExpress.XtraLayout.EmptySpaceItem
        ' The panel control is the outer container. It alone is added to the main form's host, and
        ' it carries the layout control inside it.
        pcsearchVirementBeneficiaires = New DevExpress.XtraEditors.PanelControl
        ' Every object that implements ISupportInitialize, including the Properties object of each
        ' DevExpress-style editor, is put in initialization mode. Dependent property changes are
        ' then held until the matching EndInit calls at the end. Skipping an EndInit would leave
        ' that object stuck in init mode.
        CType(lcsearchVirementBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the layout control stops it from recalculating once per assignment while more
        ' than twenty items get their sizes and positions. The matching ResumeLayout(False) comes
        ' only after all EndInit calls.
        lcsearchVirementBeneficiaires.SuspendLayout()
        CType(tesearchVirementBeneficiairesCodePostalMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchVirementBeneficiairesCodePostalMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchVirementBeneficiairesNomMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchVirementBeneficiairesNomMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchVirementBeneficiairesCodeBeneficiaireMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchVirementBeneficiairesCodeBeneficiaireMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cesearchVirementBeneficiairesPourLeGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgsearchVirementBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchVirementBeneficiairesSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchVirementBeneficiairescePourLegroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchVirementBeneficiaires3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchVirementBeneficiairescboPourLegroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchVirementBeneficiaires2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchVirementBeneficiaires1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgsearchVirementBeneficiairesRechercherVosBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchVirementBeneficiairesCodeBeneficiaireMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchVirementBeneficiairesCodeBeneficiaireMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchVirementBeneficiairesNomMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchVirementBeneficiairesNomMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchVirementBeneficiairesCodePostalMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchVirementBeneficiairesCodePostalMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchVirementBeneficiairesActiver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchVirementBeneficiaires4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcsearchVirementBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel and the host container are suspended too, so that adding the layout control to
        ' the panel and the panel to the host causes no intermediate layout passes.
        pcsearchVirementBeneficiaires.SuspendLayout()
        General.gfrmMainForm.kpSearch_22.SuspendLayout()
        '
        'lcsearchVirementBeneficiaires
        '
        lcsearchVirementBeneficiaires.AllowCustomizationMenu = False
        ' An editor must be a child control of the layout control before a layout item can host it
        ' through its Control property. The order of these Add calls has no effect on the tab
        ' order, which is set by TabIndex.
        lcsearchVirementBeneficiaires.Controls.Add(sbsearchVirementBeneficiairesActiver)
        lcsearchVirementBeneficiaires.Controls.Add(tesearchVirementBeneficiairesCodePostalMax)
        lcsearchVirementBeneficiaires.Controls.Add(tesearchVirementBeneficiairesCodePostalMin)
        lcsearchVirementBeneficiaires.Controls.Add(tesearchVirementBeneficiairesNomMax)
        lcsearchVirementBeneficiaires.Controls.Add(tesearchVirementBeneficiairesNomMin)
        lcsearchVirementBeneficiaires.Controls.Add(tesearchVirementBeneficiairesCodeBeneficiaireMax)
        lcsearchVirementBeneficiaires.Controls.Add(tesearchVirementBeneficiairesCodeBeneficiaireMin)
        lcsearchVirementBeneficiaires.Controls.Add(cbosearchVirementBeneficiairesPourLeGroupe)
        lcsearchVirementBeneficiaires.Controls.Add(cesearchVirementBeneficiairesPourLeGroupe)
        ' Dock Fill inside the panel means the size 1015 by 151 is only the starting size. The
        ' control stretches with the panel, and the panel stretches with kpSearch_22.
        lcsearchVirementBeneficiaires.Dock = System.Windows.Forms.DockStyle.Fill
        lcsearchVirementBeneficiaires.Location = New System.Drawing.Point(0, 0)
        lcsearchVirementBeneficiaires.Name = "lcsearchVirementBeneficiaires"
        ' The root group is the top of the item tree. Every item reaches the layout only through
        ' this group or the nested search group inside it.
        lcsearchVirementBeneficiaires.Root = lcgsearchVirementBeneficiaires
        lcsearchVirementBeneficiaires.Size = New System.Drawing.Size(1015, 151)
        lcsearchVirementBeneficiaires.TabIndex = 1
        lcsearchVirementBeneficiaires.Text = "lcselectionVirementGroupeDeBenef"
        ' With automatic tab order off, Tab follows the TabIndex values: checkbox 1, combo 2, code
        ' from 3, code to 4, name from 5, name to 6, postal from 7, postal to 8, button 9.
        ' Reordering the layout therefore does not change keyboard order unless these numbers are
        ' edited.
        lcsearchVirementBeneficiaires.OptionsFocus.EnableAutoTabOrder = False
        '
        'sbsearchVirementBeneficiairesActiver
        '
        sbsearchVirementBeneficiairesActiver.Location = New System.Drawing.Point(709, 58)
        sbsearchVirementBeneficiairesActiver.Name = "sbsearchVirementBeneficiairesActiver"
        sbsearchVirementBeneficiairesActiver.Size = New System.Drawing.Size(88, 29)
        ' Giving the layout control as StyleController makes the button take its appearance from
        ' the layout control. All the DevExpress-based editors here use the same setting, so the
        ' panel looks uniform.
        sbsearchVirementBeneficiairesActiver.StyleController = lcsearchVirementBeneficiaires
        sbsearchVirementBeneficiairesActiver.TabIndex = 9
        ' The caption is "Activer". This method wires no Click handler, so pressing the button
        ' does nothing until a handler is attached.
        sbsearchVirementBeneficiairesActiver.Text = "Activer"
        '
        'tesearchVirementBeneficiairesCodePostalMax
        '
        tesearchVirementBeneficiairesCodePostalMax.AutoriserCaractEspace = False
        tesearchVirementBeneficiairesCodePostalMax.AutoriserDecimales = False
        tesearchVirementBeneficiairesCodePostalMax.CharacterCasing = Nothing
        tesearchVirementBeneficiairesCodePostalMax.Location = New System.Drawing.Point(567, 112)
        tesearchVirementBeneficiairesCodePostalMax.LongPartieEntiere = 0
        ' The wrapper's own MaxLength is set to 0 here, while the effective limit of 5 is written
        ' later through Properties.MaxLength. That later assignment is the last length limit set
        ' on this box in this method.
        tesearchVirementBeneficiairesCodePostalMax.MaxLength = 0
        ' A minimum width of 80 with height 0 puts a floor only on width. The layout can narrow
        ' the box to 80 px but no further, and the height is left unconstrained.
        tesearchVirementBeneficiairesCodePostalMax.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchVirementBeneficiairesCodePostalMax.Name = "tesearchVirementBeneficiairesCodePostalMax"
        tesearchVirementBeneficiairesCodePostalMax.NbDecimales = 0
        tesearchVirementBeneficiairesCodePostalMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ' CharacterCasing.Upper on the DevExpress Properties turns any typed letter to uppercase
        ' as it is entered.
        tesearchVirementBeneficiairesCodePostalMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' MaxLength 5 on the Properties object caps the entry at five characters, so a sixth
        ' keystroke is refused. The lower bound box uses the same limit.
        tesearchVirementBeneficiairesCodePostalMax.Properties.MaxLength = 5
        tesearchVirementBeneficiairesCodePostalMax.ReadOnlyTexte = False
        ' The "to" boxes are 138 wide and the "from" boxes 108 wide, because the "from" cells give
        ' 90 px to their long label while the "to" cells give only 6 px to "à".
        tesearchVirementBeneficiairesCodePostalMax.Size = New System.Drawing.Size(138, 20)
        tesearchVirementBeneficiairesCodePostalMax.StyleController = lcsearchVirementBeneficiaires
        tesearchVirementBeneficiairesCodePostalMax.TabIndex = 8
        tesearchVirementBeneficiairesCodePostalMax.TextAlign = ""
        '
        'tesearchVirementBeneficiairesCodePostalMin
        '
        tesearchVirementBeneficiairesCodePostalMin.AutoriserCaractEspace = False
        tesearchVirementBeneficiairesCodePostalMin.AutoriserDecimales = False
        tesearchVirementBeneficiairesCodePostalMin.CharacterCasing = Nothing
        ' The lower postal-code bound sits in the third row of the search grid, in the same column
        ' as the lower code and name bounds. Their shared x of 441 shows that alignment.
        tesearchVirementBeneficiairesCodePostalMin.Location = New System.Drawing.Point(441, 112)
        tesearchVirementBeneficiairesCodePostalMin.LongPartieEntiere = 0
        tesearchVirementBeneficiairesCodePostalMin.MaxLength = 0
        tesearchVirementBeneficiairesCodePostalMin.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchVirementBeneficiairesCodePostalMin.Name = "tesearchVirementBeneficiairesCodePostalMin"
        tesearchVirementBeneficiairesCodePostalMin.NbDecimales = 0
        tesearchVirementBeneficiairesCodePostalMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchVirementBeneficiairesCodePostalMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' The lower postal bound uses the same 5-character cap and uppercase rule as the upper
        ' bound, so either end of the range holds at most five characters.
        tesearchVirementBeneficiairesCodePostalMin.Properties.MaxLength = 5
        tesearchVirementBeneficiairesCodePostalMin.ReadOnlyTexte = False
        tesearchVirementBeneficiairesCodePostalMin.Size = New System.Drawing.Size(108, 20)
        tesearchVirementBeneficiairesCodePostalMin.StyleController = lcsearchVirementBeneficiaires
        tesearchVirementBeneficiairesCodePostalMin.TabIndex = 7
        tesearchVirementBeneficiairesCodePostalMin.TextAlign = ""
        '
        'tesearchVirementBeneficiairesNomMax
        '
        tesearchVirementBeneficiairesNomMax.AutoriserCaractEspace = True
        tesearchVirementBeneficiairesNomMax.AutoriserCaractNonAlphaNum = True
        tesearchVirementBeneficiairesNomMax.AutoriserCaractNonAlphaNumSEPA = False
        ' New String(-1) {} is an array with upper bound -1, that is, zero elements.
        ' AutoriserCaractSpeciaux is therefore given an empty array, not Nothing.
        tesearchVirementBeneficiairesNomMax.AutoriserCaractSpeciaux = New String(-1) {}
        tesearchVirementBeneficiairesNomMax.CharacterCasing = Nothing
        tesearchVirementBeneficiairesNomMax.Location = New System.Drawing.Point(567, 85)
        tesearchVirementBeneficiairesNomMax.MaxLength = 0
        tesearchVirementBeneficiairesNomMax.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchVirementBeneficiairesNomMax.Name = "tesearchVirementBeneficiairesNomMax"
        tesearchVirementBeneficiairesNomMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchVirementBeneficiairesNomMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' Names are capped at 24 characters on both ends of the range. Both boxes are uppercased
        ' as the user types, so the two bounds are always entered in the same case.
        tesearchVirementBeneficiairesNomMax.Properties.MaxLength = 24
        tesearchVirementBeneficiairesNomMax.ReadOnlyTexte = False
        tesearchVirementBeneficiairesNomMax.Size = New System.Drawing.Size(138, 20)
        tesearchVirementBeneficiairesNomMax.StyleController = lcsearchVirementBeneficiaires
        tesearchVirementBeneficiairesNomMax.TabIndex = 6
        tesearchVirementBeneficiairesNomMax.TextAlign = ""
        '
        'tesearchVirementBeneficiairesNomMin
        '
        tesearchVirementBeneficiairesNomMin.AutoriserCaractEspace = True
        tesearchVirementBeneficiairesNomMin.AutoriserCaractNonAlphaNum = True
        tesearchVirementBeneficiairesNomMin.AutoriserCaractNonAlphaNumSEPA = False
        tesearchVirementBeneficiairesNomMin.AutoriserCaractSpeciaux = New String(-1) {}
        tesearchVirementBeneficiairesNomMin.CharacterCasing = Nothing
        ' The lower name bound is placed in the second row of the search grid, directly below the
        ' lower beneficiary-code bound.
        tesearchVirementBeneficiairesNomMin.Location = New System.Drawing.Point(441, 85)
        tesearchVirementBeneficiairesNomMin.MaxLength = 0
        tesearchVirementBeneficiairesNomMin.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchVirementBeneficiairesNomMin.Name = "tesearchVirementBeneficiairesNomMin"
        tesearchVirementBeneficiairesNomMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchVirementBeneficiairesNomMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' The same 24-character cap as the upper name bound keeps the two ends of the name range
        ' symmetric.
        tesearchVirementBeneficiairesNomMin.Properties.MaxLength = 24
        tesearchVirementBeneficiairesNomMin.ReadOnlyTexte = False
        tesearchVirementBeneficiairesNomMin.Size = New System.Drawing.Size(108, 20)
        tesearchVirementBeneficiairesNomMin.StyleController = lcsearchVirementBeneficiaires
        tesearchVirementBeneficiairesNomMin.TabIndex = 5
        tesearchVirementBeneficiairesNomMin.TextAlign = ""
        '
        'tesearchVirementBeneficiairesCodeBeneficiaireMax
        '
        tesearchVirementBeneficiairesCodeBeneficiaireMax.AutoriserCaractEspace = True
        tesearchVirementBeneficiairesCodeBeneficiaireMax.AutoriserCaractNonAlphaNum = True
        tesearchVirementBeneficiairesCodeBeneficiaireMax.AutoriserCaractNonAlphaNumSEPA = False
        tesearchVirementBeneficiairesCodeBeneficiaireMax.AutoriserCaractSpeciaux = New String(-1) {}
        tesearchVirementBeneficiairesCodeBeneficiaireMax.CharacterCasing = Nothing
        tesearchVirementBeneficiairesCodeBeneficiaireMax.Location = New System.Drawing.Point(567, 58)
        tesearchVirementBeneficiairesCodeBeneficiaireMax.MaxLength = 0
        tesearchVirementBeneficiairesCodeBeneficiaireMax.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchVirementBeneficiairesCodeBeneficiaireMax.Name = "tesearchVirementBeneficiairesCodeBeneficiaireMax"
        tesearchVirementBeneficiairesCodeBeneficiaireMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchVirementBeneficiairesCodeBeneficiaireMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' Beneficiary codes are capped at 20 characters, fewer than names (24) and more than
        ' postal codes (5).
        tesearchVirementBeneficiairesCodeBeneficiaireMax.Properties.MaxLength = 20
        tesearchVirementBeneficiairesCodeBeneficiaireMax.ReadOnlyTexte = False
        tesearchVirementBeneficiairesCodeBeneficiaireMax.Size = New System.Drawing.Size(138, 20)
        tesearchVirementBeneficiairesCodeBeneficiaireMax.StyleController = lcsearchVirementBeneficiaires
        tesearchVirementBeneficiairesCodeBeneficiaireMax.TabIndex = 4
        tesearchVirementBeneficiairesCodeBeneficiaireMax.TextAlign = ""
        '
        'tesearchVirementBeneficiairesCodeBeneficiaireMin
        '
        tesearchVirementBeneficiairesCodeBeneficiaireMin.AutoriserCaractEspace = True
        tesearchVirementBeneficiairesCodeBeneficiaireMin.AutoriserCaractNonAlphaNum = True
        tesearchVirementBeneficiairesCodeBeneficiaireMin.AutoriserCaractNonAlphaNumSEPA = False
        tesearchVirementBeneficiairesCodeBeneficiaireMin.AutoriserCaractSpeciaux = New String(-1) {}
        tesearchVirementBeneficiairesCodeBeneficiaireMin.CharacterCasing = Nothing
        ' The lower code bound opens the first row of the search grid at y 58, the same row as the
        ' upper bound and the Activer button.
        tesearchVirementBeneficiairesCodeBeneficiaireMin.Location = New System.Drawing.Point(441, 58)
        tesearchVirementBeneficiairesCodeBeneficiaireMin.MaxLength = 0
        tesearchVirementBeneficiairesCodeBeneficiaireMin.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchVirementBeneficiairesCodeBeneficiaireMin.Name = "tesearchVirementBeneficiairesCodeBeneficiaireMin"
        tesearchVirementBeneficiairesCodeBeneficiaireMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchVirementBeneficiairesCodeBeneficiaireMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' The lower code bound uses the same 20-character cap and uppercase rule as the upper code
        ' bound.
        tesearchVirementBeneficiairesCodeBeneficiaireMin.Properties.MaxLength = 20
        tesearchVirementBeneficiairesCodeBeneficiaireMin.ReadOnlyTexte = False
        tesearchVirementBeneficiairesCodeBeneficiaireMin.Size = New System.Drawing.Size(108, 20)
        tesearchVirementBeneficiairesCodeBeneficiaireMin.StyleController = lcsearchVirementBeneficiaires
        tesearchVirementBeneficiairesCodeBeneficiaireMin.TabIndex = 3
        tesearchVirementBeneficiairesCodeBeneficiaireMin.TextAlign = ""
        '
        'cbosearchVirementBeneficiairesPourLeGroupe
        '
        cbosearchVirementBeneficiairesPourLeGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cbosearchVirementBeneficiairesPourLeGroupe.DropDownWidth = 134
        cbosearchVirementBeneficiairesPourLeGroupe.FormattingEnabled = False
        ' The combo box sits next to the checkbox in the row below the heading. Its recorded
        ' Location of (116, 30) is its cell origin (114, 26) plus 2 px item padding and 2 px top
        ' spacing.
        cbosearchVirementBeneficiairesPourLeGroupe.Location = New System.Drawing.Point(116, 30)
        cbosearchVirementBeneficiairesPourLeGroupe.MinimumSize = New System.Drawing.Size(100, 0)
        cbosearchVirementBeneficiairesPourLeGroupe.Name = "cbosearchVirementBeneficiairesPourLeGroupe"
        ' No StyleController is set on the combo box, since it is a Krypton control and not a
        ' DevExpress editor. Its look therefore does not follow the layout control's style.
        cbosearchVirementBeneficiairesPourLeGroupe.Size = New System.Drawing.Size(205, 21)
        cbosearchVirementBeneficiairesPourLeGroupe.TabIndex = 2
        '
        'cesearchVirementBeneficiairesPourLeGroupe
        '
        cesearchVirementBeneficiairesPourLeGroupe.Location = New System.Drawing.Point(2, 31)
        cesearchVirementBeneficiairesPourLeGroupe.MinimumSize = New System.Drawing.Size(100, 0)
        cesearchVirementBeneficiairesPourLeGroupe.Name = "cesearchVirementBeneficiairesPourLeGroupe"
        ' The checkbox draws its own caption "Pour le groupe :", so its layout item hides the item
        ' text instead of showing a second label.
        cesearchVirementBeneficiairesPourLeGroupe.Properties.Caption = "Pour le groupe :"
        cesearchVirementBeneficiairesPourLeGroupe.Size = New System.Drawing.Size(110, 18)
        cesearchVirementBeneficiairesPourLeGroupe.StyleController = lcsearchVirementBeneficiaires
        cesearchVirementBeneficiairesPourLeGroupe.TabIndex = 1
        '
        'lcgsearchVirementBeneficiaires
        '
        lcgsearchVirementBeneficiaires.CustomizationFormText = "Root"
        ' The root group draws no border, no caption and has zero spacing. Its eight items
        ' therefore start right at the panel edge and use the full 1015 by 151 area.
        lcgsearchVirementBeneficiaires.GroupBordersVisible = False
        ' The eight items tile the area exactly. The heading, 811 by 26, covers the top left.
        ' Below it, at y 26, come the checkbox (114), the combo (209), a 10 px gap and the search
        ' group (478), which reach x 811. Another 84 px fill under checkbox and combo, a 10 px
        ' strip closes the bottom (26 + 115 + 10 = 151), and the right column of 204 makes 811 +
        ' 204 = 1015.
        lcgsearchVirementBeneficiaires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esisearchVirementBeneficiairesSelectionnezVosCriteres, lcisearchVirementBeneficiairescePourLegroupe, esisearchVirementBeneficiaires3, lcisearchVirementBeneficiairescboPourLegroupe, esisearchVirementBeneficiaires2, esisearchVirementBeneficiaires1, lcgsearchVirementBeneficiairesRechercherVosBenef, esisearchVirementBeneficiaires4})
        lcgsearchVirementBeneficiaires.Location = New System.Drawing.Point(0, 0)
        lcgsearchVirementBeneficiaires.Name = "lcgsearchVirementBeneficiaires"
        lcgsearchVirementBeneficiaires.Size = New System.Drawing.Size(1015, 151)
        lcgsearchVirementBeneficiaires.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgsearchVirementBeneficiaires.Text = "lcgsearchVirementBeneficiaires"
        lcgsearchVirementBeneficiaires.TextVisible = False
        '
        'esisearchVirementBeneficiairesSelectionnezVosCriteres
        '
        esisearchVirementBeneficiairesSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        esisearchVirementBeneficiairesSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esisearchVirementBeneficiairesSelectionnezVosCriteres.CustomizationFormText = "esisearchVirementBeneficiairesSelectionnezVosCriteres"
        esisearchVirementBeneficiairesSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        ' MaxSize width 0 leaves the width unlimited, while MinSize and MaxSize both at 26 pin the
        ' height. SizeConstraintsType Custom is what makes these Min and Max values apply.
        esisearchVirementBeneficiairesSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 26)
        esisearchVirementBeneficiairesSelectionnezVosCriteres.MinSize = New System.Drawing.Size(10, 26)
        esisearchVirementBeneficiairesSelectionnezVosCriteres.Name = "esisearchVirementBeneficiairesSelectionnezVosCriteres"
        ' A 5 px left padding (left, right, top, bottom order) indents the heading text slightly
        ' from the panel edge.
        esisearchVirementBeneficiairesSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        esisearchVirementBeneficiairesSelectionnezVosCriteres.Size = New System.Drawing.Size(811, 26)
        esisearchVirementBeneficiairesSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchVirementBeneficiairesSelectionnezVosCriteres.Text = "Sélectionnez vos critères de recherche"
        esisearchVirementBeneficiairesSelectionnezVosCriteres.TextSize = New System.Drawing.Size(90, 0)
        esisearchVirementBeneficiairesSelectionnezVosCriteres.TextVisible = True
        '
        'lcisearchVirementBeneficiairescePourLegroupe
        '
        lcisearchVirementBeneficiairescePourLegroupe.Control = cesearchVirementBeneficiairesPourLeGroupe
        lcisearchVirementBeneficiairescePourLegroupe.CustomizationFormText = "lcisearchVirementBeneficiairescePourLegroupe"
        lcisearchVirementBeneficiairescePourLegroupe.Location = New System.Drawing.Point(0, 26)
        ' Min and max heights of 31 fix the row height of the checkbox cell, and width 0 in
        ' MaxSize leaves it free to widen. The combo cell uses the same 31 px height, so both sit
        ' on one row.
        lcisearchVirementBeneficiairescePourLegroupe.MaxSize = New System.Drawing.Size(0, 31)
        lcisearchVirementBeneficiairescePourLegroupe.MinSize = New System.Drawing.Size(111, 31)
        lcisearchVirementBeneficiairescePourLegroupe.Name = "lcisearchVirementBeneficiairescePourLegroupe"
        lcisearchVirementBeneficiairescePourLegroupe.Size = New System.Drawing.Size(114, 31)
        lcisearchVirementBeneficiairescePourLegroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A top spacing of 3 px for the checkbox, against 2 px for the combo, lowers the shorter
        ' checkbox by one pixel. This lines up its caption with the combo text.
        lcisearchVirementBeneficiairescePourLegroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        lcisearchVirementBeneficiairescePourLegroupe.Text = "lcisearchVirementBeneficiairescePourLegroupe"
        ' Text size 0 and TextToControlDistance 0 give the checkbox the whole cell. There is no
        ' hidden label width left over.
        lcisearchVirementBeneficiairescePourLegroupe.TextSize = New System.Drawing.Size(0, 0)
        lcisearchVirementBeneficiairescePourLegroupe.TextToControlDistance = 0
        lcisearchVirementBeneficiairescePourLegroupe.TextVisible = False
        '
        'esisearchVirementBeneficiaires3
        '
        esisearchVirementBeneficiaires3.CustomizationFormText = "esisearchVirementBeneficiaires3"
        ' The bottom strip spans x 0 to 811 at y 141. Its custom MinSize of 1 by 1 lets the layout
        ' shrink it to almost nothing when space is short.
        esisearchVirementBeneficiaires3.Location = New System.Drawing.Point(0, 141)
        esisearchVirementBeneficiaires3.MinSize = New System.Drawing.Size(1, 1)
        esisearchVirementBeneficiaires3.Name = "esisearchVirementBeneficiaires3"
        esisearchVirementBeneficiaires3.Size = New System.Drawing.Size(811, 10)
        esisearchVirementBeneficiaires3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchVirementBeneficiaires3.Text = "esisearchVirementBeneficiaires3"
        esisearchVirementBeneficiaires3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcisearchVirementBeneficiairescboPourLegroupe
        '
        lcisearchVirementBeneficiairescboPourLegroupe.Control = cbosearchVirementBeneficiairesPourLeGroupe
        lcisearchVirementBeneficiairescboPourLegroupe.CustomizationFormText = "lcisearchVirementBeneficiairescboPourLegroupe"
        lcisearchVirementBeneficiairescboPourLegroupe.Location = New System.Drawing.Point(114, 26)
        lcisearchVirementBeneficiairescboPourLegroupe.MaxSize = New System.Drawing.Size(0, 31)
        lcisearchVirementBeneficiairescboPourLegroupe.MinSize = New System.Drawing.Size(111, 31)
        lcisearchVirementBeneficiairescboPourLegroupe.Name = "lcisearchVirementBeneficiairescboPourLegroupe"
        lcisearchVirementBeneficiairescboPourLegroupe.Size = New System.Drawing.Size(209, 31)
        lcisearchVirementBeneficiairescboPourLegroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Top spacing of 2 px, added to 2 px padding, puts the combo top at 26 + 4 = 30, matching
        ' its recorded Location.
        lcisearchVirementBeneficiairescboPourLegroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
        lcisearchVirementBeneficiairescboPourLegroupe.Text = "lcisearchVirementBeneficiairescboPourLegroupe"
        lcisearchVirementBeneficiairescboPourLegroupe.TextSize = New System.Drawing.Size(0, 0)
        lcisearchVirementBeneficiairescboPourLegroupe.TextToControlDistance = 0
        lcisearchVirementBeneficiairescboPourLegroupe.TextVisible = False
        '
        'esisearchVirementBeneficiaires2
        '
        esisearchVirementBeneficiaires2.CustomizationFormText = "esisearchVirementBeneficiaires2"
        ' This filler covers the area under the checkbox and combo. It is 114 + 209 = 323 wide and
        ' runs from y 57 (26 + 31) down to 141, hence 84 high.
        esisearchVirementBeneficiaires2.Location = New System.Drawing.Point(0, 57)
        esisearchVirementBeneficiaires2.Name = "esisearchVirementBeneficiaires2"
        esisearchVirementBeneficiaires2.Size = New System.Drawing.Size(323, 84)
        esisearchVirementBeneficiaires2.Text = "esisearchVirementBeneficiaires2"
        esisearchVirementBeneficiaires2.TextSize = New System.Drawing.Size(0, 0)
        '
        'esisearchVirementBeneficiaires1
        '
        esisearchVirementBeneficiaires1.CustomizationFormText = "esisearchVirementBeneficiaires1"
        ' The right-hand filler runs the full 151 px height from x 811 to 1015. Everything of
        ' interest therefore stays within the left 811 px.
        esisearchVirementBeneficiaires1.Location = New System.Drawing.Point(811, 0)
        esisearchVirementBeneficiaires1.MinSize = New System.Drawing.Size(1, 1)
        esisearchVirementBeneficiaires1.Name = "esisearchVirementBeneficiaires1"
        esisearchVirementBeneficiaires1.Size = New System.Drawing.Size(204, 151)
        esisearchVirementBeneficiaires1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchVirementBeneficiaires1.Text = "esisearchVirementBeneficiaires1"
        esisearchVirementBeneficiaires1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgsearchVirementBeneficiairesRechercherVosBenef
        '
        lcgsearchVirementBeneficiairesRechercherVosBenef.CustomizationFormText = "Rechercher vos bénéficiaires"
        ' The expand button after the caption lets the user collapse the "Rechercher vos
        ' bénéficiaires" group. The range editors and the Activer button then hide together.
        lcgsearchVirementBeneficiairesRechercherVosBenef.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lcgsearchVirementBeneficiairesRechercherVosBenef.ExpandButtonVisible = True
        ' Inside the group, the seven items form three rows of 27 px at y 0, 27 and 54. "From"
        ' cells are 206 wide and "to" cells 156 wide, so they end at x 362, and the Activer cell
        ' starts at 362 and is 92 wide, ending at 454.
        lcgsearchVirementBeneficiairesRechercherVosBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lcisearchVirementBeneficiairesCodeBeneficiaireMin, lcisearchVirementBeneficiairesCodeBeneficiaireMax, lcisearchVirementBeneficiairesNomMin, lcisearchVirementBeneficiairesNomMax, lcisearchVirementBeneficiairesCodePostalMin, lcisearchVirementBeneficiairesCodePostalMax, lcisearchVirementBeneficiairesActiver})
        ' The group starts at x 333, which is the combo's right edge at 323 plus the 10 px gap of
        ' the spacer column.
        lcgsearchVirementBeneficiairesRechercherVosBenef.Location = New System.Drawing.Point(333, 26)
        lcgsearchVirementBeneficiairesRechercherVosBenef.Name = "lcgsearchVirementBeneficiairesRechercherVosBenef"
        ' The padding of 9 left and right and 1 top and bottom (left, right, top, bottom order)
        ' sets the inner margin between the group border and its three rows of range fields.
        lcgsearchVirementBeneficiairesRechercherVosBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgsearchVirementBeneficiairesRechercherVosBenef.Size = New System.Drawing.Size(478, 115)
        lcgsearchVirementBeneficiairesRechercherVosBenef.Text = "Rechercher vos bénéficiaires"
        '
        'lcisearchVirementBeneficiairesCodeBeneficiaireMin
        '
        lcisearchVirementBeneficiairesCodeBeneficiaireMin.Control = tesearchVirementBeneficiairesCodeBeneficiaireMin
        lcisearchVirementBeneficiairesCodeBeneficiaireMin.CustomizationFormText = "Code bénéficiaire :"
        lcisearchVirementBeneficiairesCodeBeneficiaireMin.Location = New System.Drawing.Point(0, 0)
        ' Each range cell is 27 high, which is the 20 px editor plus 2 px padding above and below
        ' plus the 3 px bottom spacing set on every range item.
        lcisearchVirementBeneficiairesCodeBeneficiaireMin.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchVirementBeneficiairesCodeBeneficiaireMin.MinSize = New System.Drawing.Size(186, 27)
        lcisearchVirementBeneficiairesCodeBeneficiaireMin.Name = "lcisearchVirementBeneficiairesCodeBeneficiaireMin"
        lcisearchVirementBeneficiairesCodeBeneficiaireMin.Size = New System.Drawing.Size(206, 27)
        lcisearchVirementBeneficiairesCodeBeneficiaireMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchVirementBeneficiairesCodeBeneficiaireMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchVirementBeneficiairesCodeBeneficiaireMin.Text = "Code bénéficiaire :"
        ' All three "from" labels get the same 90 by 13 text area, so the "from" editors in the
        ' three rows start at the same x and line up as a column.
        lcisearchVirementBeneficiairesCodeBeneficiaireMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lcisearchVirementBeneficiairesCodeBeneficiaireMax
        '
        lcisearchVirementBeneficiairesCodeBeneficiaireMax.Control = tesearchVirementBeneficiairesCodeBeneficiaireMax
        lcisearchVirementBeneficiairesCodeBeneficiaireMax.CustomizationFormText = "à"
        lcisearchVirementBeneficiairesCodeBeneficiaireMax.Location = New System.Drawing.Point(206, 0)
        lcisearchVirementBeneficiairesCodeBeneficiaireMax.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchVirementBeneficiairesCodeBeneficiaireMax.MinSize = New System.Drawing.Size(156, 27)
        lcisearchVirementBeneficiairesCodeBeneficiaireMax.Name = "lcisearchVirementBeneficiairesCodeBeneficiaireMax"
        ' The left padding of 5, instead of the default 2, leaves a small gap between the "from"
        ' editor and the "à" label.
        lcisearchVirementBeneficiairesCodeBeneficiaireMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchVirementBeneficiairesCodeBeneficiaireMax.Size = New System.Drawing.Size(156, 27)
        lcisearchVirementBeneficiairesCodeBeneficiaireMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchVirementBeneficiairesCodeBeneficiaireMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchVirementBeneficiairesCodeBeneficiaireMax.Text = "à"
        ' CustomSize keeps this label at its own 6 px width instead of the group's shared 90 px
        ' label width, so "à" takes only the room it needs.
        lcisearchVirementBeneficiairesCodeBeneficiaireMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lcisearchVirementBeneficiairesCodeBeneficiaireMax.TextSize = New System.Drawing.Size(6, 13)
        ' The "to" editor width follows from the cell: 156 minus 5 left padding, 2 right padding,
        ' 6 label width and 5 label-to-editor distance leaves 138, the width given to each "to"
        ' box.
        lcisearchVirementBeneficiairesCodeBeneficiaireMax.TextToControlDistance = 5
        '
        'lcisearchVirementBeneficiairesNomMin
        '
        lcisearchVirementBeneficiairesNomMin.Control = tesearchVirementBeneficiairesNomMin
        lcisearchVirementBeneficiairesNomMin.CustomizationFormText = "Nom :"
        lcisearchVirementBeneficiairesNomMin.Location = New System.Drawing.Point(0, 27)
        lcisearchVirementBeneficiairesNomMin.MaxSize = New System.Drawing.Size(0, 27)
        ' The 186 px minimum width keeps the 90 px label plus at least part of the editor visible
        ' if the panel narrows.
        lcisearchVirementBeneficiairesNomMin.MinSize = New System.Drawing.Size(186, 27)
        lcisearchVirementBeneficiairesNomMin.Name = "lcisearchVirementBeneficiairesNomMin"
        lcisearchVirementBeneficiairesNomMin.Size = New System.Drawing.Size(206, 27)
        lcisearchVirementBeneficiairesNomMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchVirementBeneficiairesNomMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchVirementBeneficiairesNomMin.Text = "Nom :"
        lcisearchVirementBeneficiairesNomMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lcisearchVirementBeneficiairesNomMax
        '
        lcisearchVirementBeneficiairesNomMax.Control = tesearchVirementBeneficiairesNomMax
        lcisearchVirementBeneficiairesNomMax.CustomizationFormText = "à"
        lcisearchVirementBeneficiairesNomMax.Location = New System.Drawing.Point(206, 27)
        lcisearchVirementBeneficiairesNomMax.MaxSize = New System.Drawing.Size(0, 27)
        ' The "to" name cell can shrink to 102 px, unlike the "to" code cell whose minimum equals
        ' its 156 px size. The code range therefore keeps its full width when space runs short.
        lcisearchVirementBeneficiairesNomMax.MinSize = New System.Drawing.Size(102, 27)
        lcisearchVirementBeneficiairesNomMax.Name = "lcisearchVirementBeneficiairesNomMax"
        lcisearchVirementBeneficiairesNomMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchVirementBeneficiairesNomMax.Size = New System.Drawing.Size(156, 27)
        lcisearchVirementBeneficiairesNomMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchVirementBeneficiairesNomMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchVirementBeneficiairesNomMax.Text = "à"
        lcisearchVirementBeneficiairesNomMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lcisearchVirementBeneficiairesNomMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchVirementBeneficiairesNomMax.TextToControlDistance = 5
        '
        'lcisearchVirementBeneficiairesCodePostalMin
        '
        lcisearchVirementBeneficiairesCodePostalMin.Control = tesearchVirementBeneficiairesCodePostalMin
        lcisearchVirementBeneficiairesCodePostalMin.CustomizationFormText = "Code postal :"
        lcisearchVirementBeneficiairesCodePostalMin.Location = New System.Drawing.Point(0, 54)
        lcisearchVirementBeneficiairesCodePostalMin.MaxSize = New System.Drawing.Size(0, 27)
        ' The postal-code "from" cell may shrink to 126 px, less than the 186 of the code and name
        ' rows, since a five-character postal code needs little room.
        lcisearchVirementBeneficiairesCodePostalMin.MinSize = New System.Drawing.Size(126, 27)
        lcisearchVirementBeneficiairesCodePostalMin.Name = "lcisearchVirementBeneficiairesCodePostalMin"
        lcisearchVirementBeneficiairesCodePostalMin.Size = New System.Drawing.Size(206, 27)
        lcisearchVirementBeneficiairesCodePostalMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchVirementBeneficiairesCodePostalMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchVirementBeneficiairesCodePostalMin.Text = "Code postal :"
        lcisearchVirementBeneficiairesCodePostalMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lcisearchVirementBeneficiairesCodePostalMax
        '
        lcisearchVirementBeneficiairesCodePostalMax.Control = tesearchVirementBeneficiairesCodePostalMax
        lcisearchVirementBeneficiairesCodePostalMax.CustomizationFormText = "à"
        lcisearchVirementBeneficiairesCodePostalMax.Location = New System.Drawing.Point(206, 54)
        lcisearchVirementBeneficiairesCodePostalMax.MaxSize = New System.Drawing.Size(0, 27)
        ' The postal "to" cell uses the same 102 px minimum as the name "to" cell and the same 156
        ' px starting width.
        lcisearchVirementBeneficiairesCodePostalMax.MinSize = New System.Drawing.Size(102, 27)
        lcisearchVirementBeneficiairesCodePostalMax.Name = "lcisearchVirementBeneficiairesCodePostalMax"
        lcisearchVirementBeneficiairesCodePostalMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchVirementBeneficiairesCodePostalMax.Size = New System.Drawing.Size(156, 27)
        lcisearchVirementBeneficiairesCodePostalMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchVirementBeneficiairesCodePostalMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchVirementBeneficiairesCodePostalMax.Text = "à"
        lcisearchVirementBeneficiairesCodePostalMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lcisearchVirementBeneficiairesCodePostalMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchVirementBeneficiairesCodePostalMax.TextToControlDistance = 5
        '
        'lcisearchVirementBeneficiairesActiver
        '
        lcisearchVirementBeneficiairesActiver.Control = sbsearchVirementBeneficiairesActiver
        lcisearchVirementBeneficiairesActiver.CustomizationFormText = "lcisearchVirementBeneficiairesActiver"
        ' The button cell sits at x 362 in row 0. Its size of 92 by 81 spans all three 27 px rows,
        ' beside the range fields.
        lcisearchVirementBeneficiairesActiver.Location = New System.Drawing.Point(362, 0)
        ' Min and max sizes of 92 by 33 match the button plus padding, and Custom constraints let
        ' these explicit values apply.
        lcisearchVirementBeneficiairesActiver.MaxSize = New System.Drawing.Size(92, 33)
        lcisearchVirementBeneficiairesActiver.MinSize = New System.Drawing.Size(92, 33)
        lcisearchVirementBeneficiairesActiver.Name = "lcisearchVirementBeneficiairesActiver"
        lcisearchVirementBeneficiairesActiver.Size = New System.Drawing.Size(92, 81)
        lcisearchVirementBeneficiairesActiver.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchVirementBeneficiairesActiver.Text = "lcisearchVirementBeneficiairesActiver"
        lcisearchVirementBeneficiairesActiver.TextSize = New System.Drawing.Size(0, 0)
        lcisearchVirementBeneficiairesActiver.TextToControlDistance = 0
        ' Hiding the item text gives the whole cell to the button, which shows its own caption.
        lcisearchVirementBeneficiairesActiver.TextVisible = False
        '
        'esisearchVirementBeneficiaires4
        '
        esisearchVirementBeneficiaires4.CustomizationFormText = "esisearchVirementBeneficiaires4"
        ' This 10 px column from x 323 to 333 spans the full 115 px height of the search group. It
        ' separates the checkbox and combo area from the group border.
        esisearchVirementBeneficiaires4.Location = New System.Drawing.Point(323, 26)
        esisearchVirementBeneficiaires4.Name = "esisearchVirementBeneficiaires4"
        esisearchVirementBeneficiaires4.Size = New System.Drawing.Size(10, 115)
        esisearchVirementBeneficiaires4.Text = "esisearchVirementBeneficiaires4"
        esisearchVirementBeneficiaires4.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcsearchVirementBeneficiaires
        '
        pcsearchVirementBeneficiaires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcsearchVirementBeneficiaires.Controls.Add(lcsearchVirementBeneficiaires)
        pcsearchVirementBeneficiaires.Dock = System.Windows.Forms.DockStyle.Fill
        pcsearchVirementBeneficiaires.Location = New System.Drawing.Point(0, 0)
        pcsearchVirementBeneficiaires.Name = "pcsearchVirementBeneficiaires"
        pcsearchVirementBeneficiaires.Size = New System.Drawing.Size(1015, 151)
        pcsearchVirementBeneficiaires.TabIndex = 13
        '
        'gfrmMainForm.kpSearch_22
        '
        General.gfrmMainForm.kpSearch_22.Controls.Add(pcsearchVirementBeneficiaires)

        ' EndInit runs in the same order as BeginInit, so each object applies its deferred
        ' settings. The layout control is resumed with False, so it does not lay out at once; the
        ' outer resumes trigger that.
        CType(lcsearchVirementBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        lcsearchVirementBeneficiaires.ResumeLayout(False)
        CType(tesearchVirementBeneficiairesCodePostalMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchVirementBeneficiairesCodePostalMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchVirementBeneficiairesNomMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchVirementBeneficiairesNomMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchVirementBeneficiairesCodeBeneficiaireMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchVirementBeneficiairesCodeBeneficiaireMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cesearchVirementBeneficiairesPourLeGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgsearchVirementBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchVirementBeneficiairesSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchVirementBeneficiairescePourLegroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchVirementBeneficiaires3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchVirementBeneficiairescboPourLegroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchVirementBeneficiaires2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchVirementBeneficiaires1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgsearchVirementBeneficiairesRechercherVosBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchVirementBeneficiairesCodeBeneficiaireMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchVirementBeneficiairesCodeBeneficiaireMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchVirementBeneficiairesNomMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchVirementBeneficiairesNomMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchVirementBeneficiairesCodePostalMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchVirementBeneficiairesCodePostalMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchVirementBeneficiairesActiver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchVirementBeneficiaires4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcsearchVirementBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) on the panel and then on the host performs the pending layout right
        ' away. The docked panel and its layout control take the host's real size before the
        ' method returns.
        pcsearchVirementBeneficiaires.ResumeLayout(True)
        General.gfrmMainForm.kpSearch_22.ResumeLayout(True)

    End Sub


End Module
