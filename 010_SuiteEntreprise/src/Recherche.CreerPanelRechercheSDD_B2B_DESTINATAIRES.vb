' Builds a search-criteria panel for recipients ("Rechercher vos destinataires") and docks it into
' gfrmMainForm.kpSearch_B2B2. One method creates every editor and DevExpress layout item and
' stores each in a field of the Recherche module, so the rest of the module reaches these controls
' through those fields once it has run. The panel holds a "Pour le groupe" checkbox with a
' pick-only combo, an "Afficher uniquement" checkbox, two from/to ranges (recipient code and name)
' typed in upper case, and an "Activer" button. No event handlers are attached here. All property
' setting sits between BeginInit/SuspendLayout and the matching EndInit/ResumeLayout calls, so the
' layout is computed once at the end.
Imports ControlUtil
Imports SuiteEntreprise.General


Partial Module Recherche

#Region " Initialisations des panels "

#Region " Panel d'initialisation des mandats SDD B2B "
    ''' <summary>
    ''' Creates the controls, sets their properties, arranges them in a LayoutControl tree and adds
    ''' the result to kpSearch_B2B2. Every call makes brand-new instances and overwrites the module
    ''' fields. A second call would therefore leave the earlier panel inside kpSearch_B2B2's
    ''' Controls, and the fields would then point only at the newest controls. Callers that read the
    ''' editors (group combo, range boxes, checkboxes) must run after this method, because before it
    ''' the fields hold no instances from here.
    ''' </summary>
    Private Sub CreerPanelRechercheSDD_B2B_DESTINATAIRES()
        ' Every object is created before any BeginInit or property assignment. The later steps
        ' cross-reference these objects (Root, Control, StyleController, Items.AddRange), so each
        ' one must already exist when it is wired to another.
        lcsearchEuroPrel_B2BDestinataires = New DevExpress.XtraLayout.LayoutControl
        cesearchEuroPrel_B2BDestinatairesAfficherUniquement = New DevExpress.XtraEditors.CheckEdit
        sbsearchEuroPrel_B2BDestinatairesBoutonActiver = New DevExpress.XtraEditors.SimpleButton
        tesearchEuroPrel_B2BDestinatairesNomMax = New ControlUtil.TextboxAlphaNum
        tesearchEuroPrel_B2BDestinatairesNomMin = New ControlUtil.TextboxAlphaNum
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax = New ControlUtil.TextboxAlphaNum
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin = New ControlUtil.TextboxAlphaNum
        cbosearchEuroPrel_B2BDestinatairesGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        cesearchEuroPrel_B2BDestinatairesPourLeGroupe = New DevExpress.XtraEditors.CheckEdit
        lcgsearchEuroPrel_B2BDestinataires = New DevExpress.XtraLayout.LayoutControlGroup
        esisearchEuroPrel_B2BDestinatairesSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem
        lcisearchEuroPrel_B2BDestinatairesCePourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchEuroPrel_B2BDestinatairesCboPourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem
        esisearchEuroPrel_B2BDestinataires1 = New DevExpress.XtraLayout.EmptySpaceItem
        esisearchEuroPrel_B2BDestinataires4 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgsearchEuroPrel_B2BDestinatairesRechercherVosDestinataires = New DevExpress.XtraLayout.LayoutControlGroup
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMin = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMax = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchEuroPrel_B2BDestinatairesNomMin = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchEuroPrel_B2BDestinatairesNomMax = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchEuroPrel_B2BDestinatairesBoutonActiver = New DevExpress.XtraLayout.LayoutControlItem
        esisearchEuroPrel_B2BDestinataires2 = New DevExpress.XtraLayout.EmptySpaceItem
        lcisearchEuroPrel_B2BDestinatairesAfficherUniquement = New DevExpress.XtraLayout.LayoutControlItem
        pcsearchEuroPrel_B2BDestinataires = New DevExpress.XtraEditors.PanelControl
        ' Each component that supports ISupportInitialize is put into initialization mode, and the
        ' layout control and its host containers are suspended. Property changes made below are
        ' then batched instead of triggering a relayout each time. Every BeginInit here has a
        ' matching EndInit at the end of the method, in the same order. Removing a control must
        ' remove both calls, otherwise that component stays in initialization mode.
        CType(lcsearchEuroPrel_B2BDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        lcsearchEuroPrel_B2BDestinataires.SuspendLayout()
        CType(cesearchEuroPrel_B2BDestinatairesAfficherUniquement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchEuroPrel_B2BDestinatairesNomMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchEuroPrel_B2BDestinatairesNomMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cbosearchEuroPrel_B2BDestinatairesGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cesearchEuroPrel_B2BDestinatairesPourLeGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgsearchEuroPrel_B2BDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchEuroPrel_B2BDestinatairesSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchEuroPrel_B2BDestinatairesCePourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchEuroPrel_B2BDestinatairesCboPourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchEuroPrel_B2BDestinataires1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchEuroPrel_B2BDestinataires4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgsearchEuroPrel_B2BDestinatairesRechercherVosDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchEuroPrel_B2BDestinatairesNomMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchEuroPrel_B2BDestinatairesNomMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchEuroPrel_B2BDestinatairesBoutonActiver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchEuroPrel_B2BDestinataires2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchEuroPrel_B2BDestinatairesAfficherUniquement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcsearchEuroPrel_B2BDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        pcsearchEuroPrel_B2BDestinataires.SuspendLayout()
        ' The host container on the main form is suspended as well, because the finished panel is
        ' added to it below. Its ResumeLayout(True) is the last statement, so only one layout pass
        ' runs on the main form for the whole construction.
        gfrmMainForm.kpSearch_B2B2.SuspendLayout()
        '
        'lcsearchEuroPrel_B2BDestinataires
        '
        lcsearchEuroPrel_B2BDestinataires.AllowCustomizationMenu = False
        ' Only the actual editors and the button are added to Controls. Their positions come from
        ' the LayoutControlItem that wraps each one, set further down, so the Location values on
        ' the editors are only starting values that the layout recomputes.
        lcsearchEuroPrel_B2BDestinataires.Controls.Add(cesearchEuroPrel_B2BDestinatairesAfficherUniquement)
        lcsearchEuroPrel_B2BDestinataires.Controls.Add(sbsearchEuroPrel_B2BDestinatairesBoutonActiver)
        lcsearchEuroPrel_B2BDestinataires.Controls.Add(tesearchEuroPrel_B2BDestinatairesNomMax)
        lcsearchEuroPrel_B2BDestinataires.Controls.Add(tesearchEuroPrel_B2BDestinatairesNomMin)
        lcsearchEuroPrel_B2BDestinataires.Controls.Add(tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax)
        lcsearchEuroPrel_B2BDestinataires.Controls.Add(tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin)
        lcsearchEuroPrel_B2BDestinataires.Controls.Add(cbosearchEuroPrel_B2BDestinatairesGroupe)
        lcsearchEuroPrel_B2BDestinataires.Controls.Add(cesearchEuroPrel_B2BDestinatairesPourLeGroupe)
        lcsearchEuroPrel_B2BDestinataires.Dock = System.Windows.Forms.DockStyle.Fill
        lcsearchEuroPrel_B2BDestinataires.Location = New System.Drawing.Point(0, 0)
        lcsearchEuroPrel_B2BDestinataires.Name = "lcsearchEuroPrel_B2BDestinataires"
        ' With automatic tab order off, focus follows the TabIndex values set below. These run 1
        ' (group checkbox), 2 (group combo), 3 (display-only checkbox), 4 and 5 (code from/to), 6
        ' and 7 (name from/to) and 10 (Activer button). Renumbering one editor changes that
        ' sequence.
        lcsearchEuroPrel_B2BDestinataires.OptionsFocus.EnableAutoTabOrder = False
        ' The root group assigned here is lcgsearchEuroPrel_B2BDestinataires. Every layout item
        ' reaches the control only through that group's Items or through the nested "Rechercher
        ' vos destinataires" group. An item left out of both AddRange calls would not be shown.
        lcsearchEuroPrel_B2BDestinataires.Root = lcgsearchEuroPrel_B2BDestinataires
        ' The 892x110 size is repeated on the root group and on the panel control. The root's
        ' columns add up to it as 261 + 11 + 522 + 98 = 892, and its rows as 26 + 84 = 110.
        lcsearchEuroPrel_B2BDestinataires.Size = New System.Drawing.Size(892, 110)
        lcsearchEuroPrel_B2BDestinataires.TabIndex = 3
        lcsearchEuroPrel_B2BDestinataires.Text = "lcselectionVirementGroupeDeBenef"
        '
        'cesearchEuroPrel_B2BDestinatairesAfficherUniquement
        '
        cesearchEuroPrel_B2BDestinatairesAfficherUniquement.Location = New System.Drawing.Point(2, 59)
        cesearchEuroPrel_B2BDestinatairesAfficherUniquement.Name = "cesearchEuroPrel_B2BDestinatairesAfficherUniquement"
        cesearchEuroPrel_B2BDestinatairesAfficherUniquement.Properties.Caption = "Afficher uniquement les prélèvements auto."
        cesearchEuroPrel_B2BDestinatairesAfficherUniquement.Size = New System.Drawing.Size(257, 19)
        ' StyleController ties the editor's look to the layout control. The Krypton combo below
        ' has no StyleController assignment, so its appearance is set independently of this layout
        ' control.
        cesearchEuroPrel_B2BDestinatairesAfficherUniquement.StyleController = lcsearchEuroPrel_B2BDestinataires
        cesearchEuroPrel_B2BDestinatairesAfficherUniquement.TabIndex = 3
        '
        'sbsearchEuroPrel_B2BDestinatairesBoutonActiver
        '
        sbsearchEuroPrel_B2BDestinatairesBoutonActiver.Location = New System.Drawing.Point(726, 52)
        sbsearchEuroPrel_B2BDestinatairesBoutonActiver.Name = "sbsearchEuroPrel_B2BDestinatairesBoutonActiver"
        sbsearchEuroPrel_B2BDestinatairesBoutonActiver.Size = New System.Drawing.Size(54, 31)
        sbsearchEuroPrel_B2BDestinatairesBoutonActiver.StyleController = lcsearchEuroPrel_B2BDestinataires
        sbsearchEuroPrel_B2BDestinatairesBoutonActiver.TabIndex = 10
        sbsearchEuroPrel_B2BDestinatairesBoutonActiver.Text = "Activer"
        '
        'tesearchEuroPrel_B2BDestinatairesNomMax
        '
        tesearchEuroPrel_B2BDestinatairesNomMax.AutoriserCaractEspace = True
        tesearchEuroPrel_B2BDestinatairesNomMax.AutoriserCaractNonAlphaNum = True
        tesearchEuroPrel_B2BDestinatairesNomMax.AutoriserCaractNonAlphaNumSEPA = False
        ' New String(-1) {} creates an array with zero elements, so no extra special characters
        ' are listed for this box.
        tesearchEuroPrel_B2BDestinatairesNomMax.AutoriserCaractSpeciaux = New String(-1) {}
        ' Assigning Nothing gives this control-level property the default value of its type. The
        ' casing that applies to typed text is the Upper value set on Properties a few lines
        ' below.
        tesearchEuroPrel_B2BDestinatairesNomMax.CharacterCasing = Nothing
        tesearchEuroPrel_B2BDestinatairesNomMax.Location = New System.Drawing.Point(570, 79)
        tesearchEuroPrel_B2BDestinatairesNomMax.MaxLength = 0
        tesearchEuroPrel_B2BDestinatairesNomMax.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchEuroPrel_B2BDestinatairesNomMax.Name = "tesearchEuroPrel_B2BDestinatairesNomMax"
        ' PasswordChar is set to the null character. This block sets no other masking character.
        tesearchEuroPrel_B2BDestinatairesNomMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ' Upper casing on Properties converts typed letters to capitals. For example, "dupont"
        ' typed into the box becomes "DUPONT", so both bounds of a name range are in the same
        ' case.
        tesearchEuroPrel_B2BDestinatairesNomMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' The name bounds accept at most 24 characters through Properties.MaxLength, while the
        ' code bounds further down accept 20. The control-level MaxLength is set to 0 separately,
        ' and its effect depends on TextboxAlphaNum.
        tesearchEuroPrel_B2BDestinatairesNomMax.Properties.MaxLength = 24
        tesearchEuroPrel_B2BDestinatairesNomMax.ReadOnlyTexte = False
        tesearchEuroPrel_B2BDestinatairesNomMax.Size = New System.Drawing.Size(152, 20)
        tesearchEuroPrel_B2BDestinatairesNomMax.StyleController = lcsearchEuroPrel_B2BDestinataires
        tesearchEuroPrel_B2BDestinatairesNomMax.TabIndex = 7
        tesearchEuroPrel_B2BDestinatairesNomMax.TextAlign = ""
        '
        'tesearchEuroPrel_B2BDestinatairesNomMin
        '
        tesearchEuroPrel_B2BDestinatairesNomMin.AutoriserCaractEspace = True
        tesearchEuroPrel_B2BDestinatairesNomMin.AutoriserCaractNonAlphaNum = True
        tesearchEuroPrel_B2BDestinatairesNomMin.AutoriserCaractNonAlphaNumSEPA = False
        tesearchEuroPrel_B2BDestinatairesNomMin.AutoriserCaractSpeciaux = New String(-1) {}
        tesearchEuroPrel_B2BDestinatairesNomMin.CharacterCasing = Nothing
        tesearchEuroPrel_B2BDestinatairesNomMin.Location = New System.Drawing.Point(382, 79)
        tesearchEuroPrel_B2BDestinatairesNomMin.MaxLength = 0
        tesearchEuroPrel_B2BDestinatairesNomMin.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchEuroPrel_B2BDestinatairesNomMin.Name = "tesearchEuroPrel_B2BDestinatairesNomMin"
        tesearchEuroPrel_B2BDestinatairesNomMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchEuroPrel_B2BDestinatairesNomMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tesearchEuroPrel_B2BDestinatairesNomMin.Properties.MaxLength = 24
        tesearchEuroPrel_B2BDestinatairesNomMin.ReadOnlyTexte = False
        tesearchEuroPrel_B2BDestinatairesNomMin.Size = New System.Drawing.Size(170, 20)
        tesearchEuroPrel_B2BDestinatairesNomMin.StyleController = lcsearchEuroPrel_B2BDestinataires
        tesearchEuroPrel_B2BDestinatairesNomMin.TabIndex = 6
        tesearchEuroPrel_B2BDestinatairesNomMin.TextAlign = ""
        '
        'tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax
        '
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax.AutoriserCaractEspace = True
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax.AutoriserCaractNonAlphaNum = True
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax.AutoriserCaractNonAlphaNumSEPA = False
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax.AutoriserCaractSpeciaux = New String(-1) {}
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax.CharacterCasing = Nothing
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax.Location = New System.Drawing.Point(570, 52)
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax.MaxLength = 0
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax.Name = "tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax"
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' Recipient code bounds are capped at 20 characters through Properties.MaxLength, 4 fewer
        ' than the name bounds.
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax.Properties.MaxLength = 20
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax.ReadOnlyTexte = False
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax.Size = New System.Drawing.Size(152, 20)
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax.StyleController = lcsearchEuroPrel_B2BDestinataires
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax.TabIndex = 5
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax.TextAlign = ""
        '
        'tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin
        '
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin.AutoriserCaractEspace = True
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin.AutoriserCaractNonAlphaNum = True
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin.AutoriserCaractNonAlphaNumSEPA = False
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin.AutoriserCaractSpeciaux = New String(-1) {}
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin.CharacterCasing = Nothing
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin.Location = New System.Drawing.Point(382, 52)
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin.MaxLength = 0
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin.Name = "tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin"
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin.Properties.MaxLength = 20
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin.ReadOnlyTexte = False
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin.Size = New System.Drawing.Size(170, 20)
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin.StyleController = lcsearchEuroPrel_B2BDestinataires
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin.TabIndex = 4
        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin.TextAlign = ""
        '
        'cbosearchEuroPrel_B2BDestinatairesGroupe
        '
        cbosearchEuroPrel_B2BDestinatairesGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cbosearchEuroPrel_B2BDestinatairesGroupe.DropDownWidth = 134
        cbosearchEuroPrel_B2BDestinatairesGroupe.Location = New System.Drawing.Point(113, 30)
        cbosearchEuroPrel_B2BDestinatairesGroupe.MinimumSize = New System.Drawing.Size(100, 0)
        cbosearchEuroPrel_B2BDestinatairesGroupe.Name = "cbosearchEuroPrel_B2BDestinatairesGroupe"
        cbosearchEuroPrel_B2BDestinatairesGroupe.Size = New System.Drawing.Size(146, 21)
        cbosearchEuroPrel_B2BDestinatairesGroupe.TabIndex = 2
        '
        'cesearchEuroPrel_B2BDestinatairesPourLeGroupe
        '
        cesearchEuroPrel_B2BDestinatairesPourLeGroupe.Location = New System.Drawing.Point(2, 31)
        cesearchEuroPrel_B2BDestinatairesPourLeGroupe.MinimumSize = New System.Drawing.Size(100, 0)
        cesearchEuroPrel_B2BDestinatairesPourLeGroupe.Name = "cesearchEuroPrel_B2BDestinatairesPourLeGroupe"
        ' This checkbox sits directly left of the group combo in the same row. Its layout item is
        ' 111 wide and the combo's item starts at x = 111, so the pair spans 111 + 150 = 261, the
        ' width of the left column.
        cesearchEuroPrel_B2BDestinatairesPourLeGroupe.Properties.Caption = "Pour le groupe :"
        cesearchEuroPrel_B2BDestinatairesPourLeGroupe.Size = New System.Drawing.Size(107, 19)
        cesearchEuroPrel_B2BDestinatairesPourLeGroupe.StyleController = lcsearchEuroPrel_B2BDestinataires
        cesearchEuroPrel_B2BDestinatairesPourLeGroupe.TabIndex = 1
        '
        'lcgsearchEuroPrel_B2BDestinataires
        '
        lcgsearchEuroPrel_B2BDestinataires.CustomizationFormText = "Root"
        lcgsearchEuroPrel_B2BDestinataires.GroupBordersVisible = False
        ' Eight items go into the root group: a bold caption row, the two group controls, the
        ' display-only checkbox, three empty spacers and the nested range group. The left column
        ' stacks the rows 26 (caption) + 31 (group row) + 23 (display-only checkbox) + 30 (spacer
        ' esi1) = 110.
        lcgsearchEuroPrel_B2BDestinataires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esisearchEuroPrel_B2BDestinatairesSelectionnezVosCriteres, lcisearchEuroPrel_B2BDestinatairesCePourLeGroupe, lcisearchEuroPrel_B2BDestinatairesCboPourLeGroupe, esisearchEuroPrel_B2BDestinataires1, esisearchEuroPrel_B2BDestinataires4, lcgsearchEuroPrel_B2BDestinatairesRechercherVosDestinataires, esisearchEuroPrel_B2BDestinataires2, lcisearchEuroPrel_B2BDestinatairesAfficherUniquement})
        lcgsearchEuroPrel_B2BDestinataires.Location = New System.Drawing.Point(0, 0)
        lcgsearchEuroPrel_B2BDestinataires.Name = "Root"
        lcgsearchEuroPrel_B2BDestinataires.Size = New System.Drawing.Size(892, 110)
        ' Zero spacing on the root lets the items' Location and Size values line up exactly.
        ' Without it, extra gaps would push the columns past 892.
        lcgsearchEuroPrel_B2BDestinataires.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgsearchEuroPrel_B2BDestinataires.Text = "Root"
        lcgsearchEuroPrel_B2BDestinataires.TextVisible = False
        '
        'esisearchEuroPrel_B2BDestinatairesSelectionnezVosCriteres
        '
        esisearchEuroPrel_B2BDestinatairesSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        esisearchEuroPrel_B2BDestinatairesSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esisearchEuroPrel_B2BDestinatairesSelectionnezVosCriteres.CustomizationFormText = "esisearchVirementDestinatairesSelectionnezVosCriteres"
        esisearchEuroPrel_B2BDestinatairesSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        esisearchEuroPrel_B2BDestinatairesSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 26)
        esisearchEuroPrel_B2BDestinatairesSelectionnezVosCriteres.MinSize = New System.Drawing.Size(10, 26)
        ' The Name strings given to many layout items use a different prefix and numbering than
        ' the fields that hold them. For example, esisearchEuroPrel_B2BDestinataires1 is named
        ' "esisearchVirementDestinataires2". Code that looks items up by Name must use these
        ' strings, not the field names.
        esisearchEuroPrel_B2BDestinatairesSelectionnezVosCriteres.Name = "esisearchVirementDestinatairesSelectionnezVosCriteres"
        esisearchEuroPrel_B2BDestinatairesSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        esisearchEuroPrel_B2BDestinatairesSelectionnezVosCriteres.Size = New System.Drawing.Size(794, 26)
        esisearchEuroPrel_B2BDestinatairesSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchEuroPrel_B2BDestinatairesSelectionnezVosCriteres.Text = "Sélectionnez vos critères de recherche"
        ' A text width of 92 matches the label width of the "Code destinataire :" and "Nom :"
        ' items, so their text blocks are reserved the same width.
        esisearchEuroPrel_B2BDestinatairesSelectionnezVosCriteres.TextSize = New System.Drawing.Size(92, 0)
        esisearchEuroPrel_B2BDestinatairesSelectionnezVosCriteres.TextVisible = True
        '
        'lcisearchEuroPrel_B2BDestinatairesCePourLeGroupe
        '
        lcisearchEuroPrel_B2BDestinatairesCePourLeGroupe.Control = cesearchEuroPrel_B2BDestinatairesPourLeGroupe
        lcisearchEuroPrel_B2BDestinatairesCePourLeGroupe.CustomizationFormText = "lcisearchVirementDestinatairescePourLegroupe"
        lcisearchEuroPrel_B2BDestinatairesCePourLeGroupe.Location = New System.Drawing.Point(0, 26)
        ' Equal MinSize and MaxSize of 111x31 under Custom constraints pin the checkbox item to
        ' that size. The top spacing of 3 drops the checkbox slightly within the 31-pixel row that
        ' the combo item shares.
        lcisearchEuroPrel_B2BDestinatairesCePourLeGroupe.MaxSize = New System.Drawing.Size(111, 31)
        lcisearchEuroPrel_B2BDestinatairesCePourLeGroupe.MinSize = New System.Drawing.Size(111, 31)
        lcisearchEuroPrel_B2BDestinatairesCePourLeGroupe.Name = "lcisearchVirementDestinatairescePourLegroupe"
        lcisearchEuroPrel_B2BDestinatairesCePourLeGroupe.Size = New System.Drawing.Size(111, 31)
        lcisearchEuroPrel_B2BDestinatairesCePourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroPrel_B2BDestinatairesCePourLeGroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        lcisearchEuroPrel_B2BDestinatairesCePourLeGroupe.Text = "lcisearchVirementDestinatairescePourLegroupe"
        lcisearchEuroPrel_B2BDestinatairesCePourLeGroupe.TextSize = New System.Drawing.Size(0, 0)
        lcisearchEuroPrel_B2BDestinatairesCePourLeGroupe.TextToControlDistance = 0
        lcisearchEuroPrel_B2BDestinatairesCePourLeGroupe.TextVisible = False
        '
        'lcisearchEuroPrel_B2BDestinatairesCboPourLeGroupe
        '
        lcisearchEuroPrel_B2BDestinatairesCboPourLeGroupe.Control = cbosearchEuroPrel_B2BDestinatairesGroupe
        lcisearchEuroPrel_B2BDestinatairesCboPourLeGroupe.CustomizationFormText = "lcisearchVirementDestinatairescboPourLegroupe"
        lcisearchEuroPrel_B2BDestinatairesCboPourLeGroupe.Location = New System.Drawing.Point(111, 26)
        ' The combo's item may stretch from 150 to 275 pixels wide but is pinned at 31 high. Its
        ' Location x of 111 equals the checkbox item's width, so the two sit side by side starting
        ' at y = 26, just under the caption bar.
        lcisearchEuroPrel_B2BDestinatairesCboPourLeGroupe.MaxSize = New System.Drawing.Size(275, 31)
        lcisearchEuroPrel_B2BDestinatairesCboPourLeGroupe.MinSize = New System.Drawing.Size(150, 31)
        lcisearchEuroPrel_B2BDestinatairesCboPourLeGroupe.Name = "lcisearchVirementDestinatairescboPourLegroupe"
        lcisearchEuroPrel_B2BDestinatairesCboPourLeGroupe.Size = New System.Drawing.Size(150, 31)
        lcisearchEuroPrel_B2BDestinatairesCboPourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroPrel_B2BDestinatairesCboPourLeGroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
        lcisearchEuroPrel_B2BDestinatairesCboPourLeGroupe.Text = "lcisearchVirementDestinatairescboPourLegroupe"
        lcisearchEuroPrel_B2BDestinatairesCboPourLeGroupe.TextSize = New System.Drawing.Size(0, 0)
        lcisearchEuroPrel_B2BDestinatairesCboPourLeGroupe.TextToControlDistance = 0
        lcisearchEuroPrel_B2BDestinatairesCboPourLeGroupe.TextVisible = False
        '
        'esisearchEuroPrel_B2BDestinataires1
        '
        esisearchEuroPrel_B2BDestinataires1.CustomizationFormText = "esisearchVirementDestinataires2"
        ' This spacer fills the bottom of the left column, at y = 80 with a height of 30, so that
        ' column reaches the full 110 height of the root.
        esisearchEuroPrel_B2BDestinataires1.Location = New System.Drawing.Point(0, 80)
        esisearchEuroPrel_B2BDestinataires1.Name = "esisearchVirementDestinataires2"
        esisearchEuroPrel_B2BDestinataires1.Size = New System.Drawing.Size(261, 30)
        esisearchEuroPrel_B2BDestinataires1.Text = "esisearchVirementDestinataires2"
        esisearchEuroPrel_B2BDestinataires1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esisearchEuroPrel_B2BDestinataires4
        '
        esisearchEuroPrel_B2BDestinataires4.CustomizationFormText = "esisearchVirementDestinataires1"
        ' The right-hand filler starts at x = 794, where the range group ends (272 + 522), and
        ' takes the remaining 98 of the 892 width over the full 110 height. Its custom minimum of
        ' 1x1 lets it shrink almost entirely when space is short.
        esisearchEuroPrel_B2BDestinataires4.Location = New System.Drawing.Point(794, 0)
        esisearchEuroPrel_B2BDestinataires4.MinSize = New System.Drawing.Size(1, 1)
        esisearchEuroPrel_B2BDestinataires4.Name = "esisearchVirementDestinataires1"
        esisearchEuroPrel_B2BDestinataires4.Size = New System.Drawing.Size(98, 110)
        esisearchEuroPrel_B2BDestinataires4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchEuroPrel_B2BDestinataires4.Text = "esisearchVirementDestinataires1"
        esisearchEuroPrel_B2BDestinataires4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgsearchEuroPrel_B2BDestinatairesRechercherVosDestinataires
        '
        lcgsearchEuroPrel_B2BDestinatairesRechercherVosDestinataires.CustomizationFormText = "Rechercher vos bénéficiaires"
        lcgsearchEuroPrel_B2BDestinatairesRechercherVosDestinataires.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        ' The expand button appears after the caption text, so users can collapse the whole range
        ' block. This hides the four range boxes and the Activer button together, because all five
        ' items belong to this group.
        lcgsearchEuroPrel_B2BDestinatairesRechercherVosDestinataires.ExpandButtonVisible = True
        ' Inside the group the items form two rows. Code from/to are at y = 0 and name from/to at
        ' y = 27. The "from" items are 270 wide at x = 0, the "to" items are 170 wide at x = 270,
        ' and the button at x = 440 takes 58 of the width and covers the 56 pixels of both rows.
        lcgsearchEuroPrel_B2BDestinatairesRechercherVosDestinataires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMin, lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMax, lcisearchEuroPrel_B2BDestinatairesNomMin, lcisearchEuroPrel_B2BDestinatairesNomMax, lcisearchEuroPrel_B2BDestinatairesBoutonActiver})
        ' The group starts at x = 272, which is the 261-wide left column plus the 11-wide spacer
        ' esi2. It starts at y = 26, below the caption bar, and its 84 height ends at 26 + 84 =
        ' 110.
        lcgsearchEuroPrel_B2BDestinatairesRechercherVosDestinataires.Location = New System.Drawing.Point(272, 26)
        lcgsearchEuroPrel_B2BDestinatairesRechercherVosDestinataires.Name = "lcgsearchVirementDestinatairesRechercherVosBenef"
        lcgsearchEuroPrel_B2BDestinatairesRechercherVosDestinataires.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgsearchEuroPrel_B2BDestinatairesRechercherVosDestinataires.Size = New System.Drawing.Size(522, 84)
        lcgsearchEuroPrel_B2BDestinatairesRechercherVosDestinataires.Text = "Rechercher vos destinataires"
        '
        'lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMin
        '
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMin.Control = tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin
        ' MiddleCenter centres the code "from" box within its item's cell.
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMin.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMin.CustomizationFormText = "Code bénéficiaire :"
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMin.Location = New System.Drawing.Point(0, 0)
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMin.MaxSize = New System.Drawing.Size(300, 27)
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMin.MinSize = New System.Drawing.Size(270, 27)
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMin.Name = "lcisearchVirementDestinatairesCodeDestinataireMin"
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMin.Size = New System.Drawing.Size(270, 27)
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        ' The visible label is Text, while CustomizationFormText above only names the item in
        ' customization. The bottom spacing of 3 matches the name rows and keeps the two rows
        ' evenly separated.
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMin.Text = "Code destinataire :"
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMin.TextSize = New System.Drawing.Size(92, 13)
        '
        'lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMax
        '
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMax.Control = tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax
        ' The "to" items use the short label "à" with AutoSize text alignment. Their label takes
        ' only 6 pixels plus a 5-pixel gap instead of the 92-pixel width reserved on the "from"
        ' items.
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMax.CustomizationFormText = "à"
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMax.Location = New System.Drawing.Point(270, 0)
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMax.MaxSize = New System.Drawing.Size(200, 27)
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMax.MinSize = New System.Drawing.Size(170, 27)
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMax.Name = "lcisearchVirementDestinatairesCodeDestinataireMax"
        ' A left padding of 5 keeps the "à" label from touching the "from" box in the same row.
        ' The "from" item ends exactly at x = 270, where this item begins.
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMax.Size = New System.Drawing.Size(170, 27)
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMax.Text = "à"
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMax.TextToControlDistance = 5
        '
        'lcisearchEuroPrel_B2BDestinatairesNomMin
        '
        lcisearchEuroPrel_B2BDestinatairesNomMin.Control = tesearchEuroPrel_B2BDestinatairesNomMin
        lcisearchEuroPrel_B2BDestinatairesNomMin.CustomizationFormText = "Nom :"
        lcisearchEuroPrel_B2BDestinatairesNomMin.Location = New System.Drawing.Point(0, 27)
        lcisearchEuroPrel_B2BDestinatairesNomMin.MaxSize = New System.Drawing.Size(300, 27)
        lcisearchEuroPrel_B2BDestinatairesNomMin.MinSize = New System.Drawing.Size(270, 27)
        lcisearchEuroPrel_B2BDestinatairesNomMin.Name = "lcisearchVirementDestinatairesNomMin"
        ' The name rows start at y = 27, right under the code rows, whose items are 27 high.
        lcisearchEuroPrel_B2BDestinatairesNomMin.Size = New System.Drawing.Size(270, 29)
        lcisearchEuroPrel_B2BDestinatairesNomMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroPrel_B2BDestinatairesNomMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchEuroPrel_B2BDestinatairesNomMin.Text = "Nom :"
        lcisearchEuroPrel_B2BDestinatairesNomMin.TextSize = New System.Drawing.Size(92, 13)
        '
        'lcisearchEuroPrel_B2BDestinatairesNomMax
        '
        lcisearchEuroPrel_B2BDestinatairesNomMax.Control = tesearchEuroPrel_B2BDestinatairesNomMax
        lcisearchEuroPrel_B2BDestinatairesNomMax.CustomizationFormText = "à"
        lcisearchEuroPrel_B2BDestinatairesNomMax.Location = New System.Drawing.Point(270, 27)
        ' The name "to" item may widen up to 300. The code "to" item above is capped at 200, so
        ' when the panel grows the name's upper bound box can stretch further than the code's.
        lcisearchEuroPrel_B2BDestinatairesNomMax.MaxSize = New System.Drawing.Size(300, 27)
        lcisearchEuroPrel_B2BDestinatairesNomMax.MinSize = New System.Drawing.Size(170, 27)
        lcisearchEuroPrel_B2BDestinatairesNomMax.Name = "lcisearchVirementDestinatairesNomMax"
        lcisearchEuroPrel_B2BDestinatairesNomMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchEuroPrel_B2BDestinatairesNomMax.Size = New System.Drawing.Size(170, 29)
        lcisearchEuroPrel_B2BDestinatairesNomMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroPrel_B2BDestinatairesNomMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchEuroPrel_B2BDestinatairesNomMax.Text = "à"
        lcisearchEuroPrel_B2BDestinatairesNomMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lcisearchEuroPrel_B2BDestinatairesNomMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchEuroPrel_B2BDestinatairesNomMax.TextToControlDistance = 5
        '
        'lcisearchEuroPrel_B2BDestinatairesBoutonActiver
        '
        lcisearchEuroPrel_B2BDestinatairesBoutonActiver.Control = sbsearchEuroPrel_B2BDestinatairesBoutonActiver
        lcisearchEuroPrel_B2BDestinatairesBoutonActiver.CustomizationFormText = "lcisearchVirementDestinatairesActiver"
        ' The button is placed at x = 440, after the code row's 270 + 170, and its item height
        ' spans both range rows. Its MinSize and MaxSize bound it between 58 and 106 wide.
        lcisearchEuroPrel_B2BDestinatairesBoutonActiver.Location = New System.Drawing.Point(440, 0)
        lcisearchEuroPrel_B2BDestinatairesBoutonActiver.MaxSize = New System.Drawing.Size(106, 35)
        lcisearchEuroPrel_B2BDestinatairesBoutonActiver.MinSize = New System.Drawing.Size(58, 35)
        lcisearchEuroPrel_B2BDestinatairesBoutonActiver.Name = "lcisearchVirementDestinatairesActiver"
        lcisearchEuroPrel_B2BDestinatairesBoutonActiver.Size = New System.Drawing.Size(58, 56)
        lcisearchEuroPrel_B2BDestinatairesBoutonActiver.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroPrel_B2BDestinatairesBoutonActiver.Text = "lcisearchVirementDestinatairesActiver"
        lcisearchEuroPrel_B2BDestinatairesBoutonActiver.TextSize = New System.Drawing.Size(0, 0)
        lcisearchEuroPrel_B2BDestinatairesBoutonActiver.TextToControlDistance = 0
        lcisearchEuroPrel_B2BDestinatairesBoutonActiver.TextVisible = False
        '
        'esisearchEuroPrel_B2BDestinataires2
        '
        esisearchEuroPrel_B2BDestinataires2.CustomizationFormText = "esisearchVirementDestinataires4"
        ' This 11-wide vertical gap separates the left column (ending at 261) from the range group
        ' (starting at 272). MaxSize width 11 with MinSize width 11 fixes that width, while a
        ' MaxSize height of 0 leaves the height unlimited.
        esisearchEuroPrel_B2BDestinataires2.Location = New System.Drawing.Point(261, 26)
        esisearchEuroPrel_B2BDestinataires2.MaxSize = New System.Drawing.Size(11, 0)
        esisearchEuroPrel_B2BDestinataires2.MinSize = New System.Drawing.Size(11, 10)
        esisearchEuroPrel_B2BDestinataires2.Name = "esisearchVirementDestinataires4"
        esisearchEuroPrel_B2BDestinataires2.Size = New System.Drawing.Size(11, 84)
        esisearchEuroPrel_B2BDestinataires2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchEuroPrel_B2BDestinataires2.Text = "esisearchVirementDestinataires4"
        esisearchEuroPrel_B2BDestinataires2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcisearchEuroPrel_B2BDestinatairesAfficherUniquement
        '
        lcisearchEuroPrel_B2BDestinatairesAfficherUniquement.Control = cesearchEuroPrel_B2BDestinatairesAfficherUniquement
        lcisearchEuroPrel_B2BDestinatairesAfficherUniquement.CustomizationFormText = "lcisearchPrelDestinatairesAfficherUniquement"
        ' The display-only checkbox row sits at y = 57. That is the 26-high caption plus the
        ' 31-high group row, placing it directly under the group checkbox and combo.
        lcisearchEuroPrel_B2BDestinatairesAfficherUniquement.Location = New System.Drawing.Point(0, 57)
        lcisearchEuroPrel_B2BDestinatairesAfficherUniquement.Name = "lcisearchPrelDestinatairesAfficherUniquement"
        lcisearchEuroPrel_B2BDestinatairesAfficherUniquement.Size = New System.Drawing.Size(261, 23)
        lcisearchEuroPrel_B2BDestinatairesAfficherUniquement.Text = "lcisearchPrelDestinatairesAfficherUniquement"
        lcisearchEuroPrel_B2BDestinatairesAfficherUniquement.TextSize = New System.Drawing.Size(0, 0)
        lcisearchEuroPrel_B2BDestinatairesAfficherUniquement.TextToControlDistance = 0
        lcisearchEuroPrel_B2BDestinatairesAfficherUniquement.TextVisible = False
        '
        'pcsearchEuroPrel_B2BDestinataires
        '
        pcsearchEuroPrel_B2BDestinataires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcsearchEuroPrel_B2BDestinataires.Controls.Add(lcsearchEuroPrel_B2BDestinataires)
        pcsearchEuroPrel_B2BDestinataires.Dock = System.Windows.Forms.DockStyle.Fill
        pcsearchEuroPrel_B2BDestinataires.Location = New System.Drawing.Point(0, 0)
        pcsearchEuroPrel_B2BDestinataires.Name = "pcsearchEuroPrel_B2BDestinataires"
        pcsearchEuroPrel_B2BDestinataires.Size = New System.Drawing.Size(892, 110)
        pcsearchEuroPrel_B2BDestinataires.TabIndex = 14
        ' The panel joins the main form's host only after the layout control has been placed
        ' inside it. The host therefore receives the fully assembled panel while its own layout is
        ' still suspended.
        gfrmMainForm.kpSearch_B2B2.Controls.Add(pcsearchEuroPrel_B2BDestinataires)
        '
        'CreerPanelRechercheSDD_B2B_DESTINATAIRES
        '
        CType(lcsearchEuroPrel_B2BDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing False resumes the layout control without forcing an immediate layout. The panel
        ' and the host container below use True, so the actual layout pass happens once they
        ' resume.
        lcsearchEuroPrel_B2BDestinataires.ResumeLayout(False)
        CType(cesearchEuroPrel_B2BDestinatairesAfficherUniquement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchEuroPrel_B2BDestinatairesNomMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchEuroPrel_B2BDestinatairesNomMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cbosearchEuroPrel_B2BDestinatairesGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cesearchEuroPrel_B2BDestinatairesPourLeGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgsearchEuroPrel_B2BDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchEuroPrel_B2BDestinatairesSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchEuroPrel_B2BDestinatairesCePourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchEuroPrel_B2BDestinatairesCboPourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchEuroPrel_B2BDestinataires1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchEuroPrel_B2BDestinataires4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgsearchEuroPrel_B2BDestinatairesRechercherVosDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchEuroPrel_B2BDestinatairesNomMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchEuroPrel_B2BDestinatairesNomMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchEuroPrel_B2BDestinatairesBoutonActiver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchEuroPrel_B2BDestinataires2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchEuroPrel_B2BDestinatairesAfficherUniquement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcsearchEuroPrel_B2BDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        pcsearchEuroPrel_B2BDestinataires.ResumeLayout(True)
        ' The host container resumes last with True. This performs the layout pass that sizes the
        ' newly added panel, and through its Fill docking, the layout control inside it.
        gfrmMainForm.kpSearch_B2B2.ResumeLayout(True)

    End Sub
#End Region


#End Region

End Module
