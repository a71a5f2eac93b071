' Builds the "Rechercher vos destinataires" search-criteria panel in code and docks it into the
' main form's kpSearch_42 container. A DevExpress LayoutControl holds the editors, and each editor
' is placed by a layout item on a 1164 by 162 grid: a group check box with a Krypton combo box, an
' auto-debit-only check box, three min/max text box pairs (code, name, postal code) and an Activer
' button. Every control goes into a field rather than a local, so the entered criteria stay
' reachable after the method returns. All configuration runs between BeginInit/SuspendLayout and
' the matching EndInit/ResumeLayout calls.
Imports System.Data.OleDb
Imports TurboDLL.DLGW
Imports System.Collections.Generic
Imports Microsoft.VisualBasic
Imports System.Drawing.Color
Imports TurboDLL.IMPRESSIONS
Imports ComponentFactory.Krypton.Toolkit
Imports TurboDLL.SGBD
Imports ComponentFactory.Krypton.Navigator
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraEditors
Imports System.Reflection
Imports SuiteEntreprise.ReportsModel
Imports DevExpress.XtraGrid.Columns
Imports ControlUtil
Imports DevExpress.XtraGrid.Views.Base

Partial Module Recherche

#Region "FONCTIONS DE CREATION D'UN PANEL DE RECHERCHE"
    ''' <summary>
    ''' Creates, configures and attaches every control of the recipient search panel in one pass.
    ''' General.gfrmMainForm and its kpSearch_42 container must already exist, because the method
    ''' suspends, fills and resumes kpSearch_42 directly. Each call assigns new instances to the
    ''' same fields and adds one more panel to kpSearch_42, so the fields always point at the
    ''' controls from the latest call.
    ''' </summary>
    Private Sub RechercheCreerPanelRecherchePREL_DESTINATAIRES()

        ' Every component is created before any property is set, because later steps wire them to
        ' each other (Root, StyleController, Control, Items) and each needs its target to exist
        ' already.
        lcsearchPrelDestinataires = New DevExpress.XtraLayout.LayoutControl
        cesearchPrelDestinatairesAfficherUniquement = New DevExpress.XtraEditors.CheckEdit
        sbsearchPrelDestinatairesBoutonActiver = New DevExpress.XtraEditors.SimpleButton
        tesearchPrelDestinatairesCodePostalMax = New ControlUtil.TextboxNum
        tesearchPrelDestinatairesCodePostalMin = New ControlUtil.TextboxNum
        tesearchPrelDestinatairesNomMax = New ControlUtil.TextboxAlphaNum
        tesearchPrelDestinatairesNomMin = New ControlUtil.TextboxAlphaNum
        tesearchPrelDestinatairesCodeDestinataireMax = New ControlUtil.TextboxAlphaNum
        tesearchPrelDestinatairesCodeDestinataireMin = New ControlUtil.TextboxAlphaNum
        ' The group selector is a Krypton combo box, not a DevExpress editor. Further down it
        ' therefore gets no StyleController, and its look comes from the Krypton toolkit instead
        ' of the layout control.
        cbosearchPrelDestinatairesGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        cesearchPrelDestinatairesPourLeGroupe = New DevExpress.XtraEditors.CheckEdit
        ' Root group of the layout control. Its Items list decides which layout items take part in
        ' the arrangement; a layout item left out of it or out of a nested group is never shown.
        lcgsearchPrelDestinataires = New DevExpress.XtraLayout.LayoutControlGroup
        ' An empty space item with visible text serves as the bold section caption, so no separate
        ' label control is needed.
        esisearchPrelDestinatairesSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem
        lcisearchPrelDestinatairesCePourLegroupe = New DevExpress.XtraLayout.LayoutControlItem
        esisearchPrelDestinataires3 = New DevExpress.XtraLayout.EmptySpaceItem
        lcisearchPrelDestinatairesCboPourLegroupe = New DevExpress.XtraLayout.LayoutControlItem
        esisearchPrelDestinataires1 = New DevExpress.XtraLayout.EmptySpaceItem
        esisearchPrelDestinataires4 = New DevExpress.XtraLayout.EmptySpaceItem
        ' Nested, collapsible group holding the three min/max range rows and the Activer button.
        lcgsearchPrelDestinatairesRechercherVosDest = New DevExpress.XtraLayout.LayoutControlGroup
        lcisearchPrelDestinatairesCodeDestinataireMin = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchPrelDestinatairesCodeDestinataireMax = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchPrelDestinatairesNomMin = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchPrelDestinatairesNomMax = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchPrelDestinatairesCodePostalMin = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchPrelDestinatairesCodePostalMax = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchPrelDestinatairesBoutonActiver = New DevExpress.XtraLayout.LayoutControlItem
        esisearchPrelDestinataires2 = New DevExpress.XtraLayout.EmptySpaceItem
        lcisearchPrelDestinatairesAfficherUniquement = New DevExpress.XtraLayout.LayoutControlItem
        ' Borderless outer panel that holds the layout control and is what actually gets added to
        ' kpSearch_42.
        pcsearchPrelDestinataires = New DevExpress.XtraEditors.PanelControl
        ' BeginInit makes the layout control defer work on property changes until EndInit. Root,
        ' sizes and items can then be set in any order without intermediate recalculations. Each
        ' BeginInit here is paired with an EndInit in the closing block.
        CType(lcsearchPrelDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspends WinForms layout so the many Location/Size/Dock assignments do not each trigger
        ' a layout pass.
        lcsearchPrelDestinataires.SuspendLayout()
        ' The DevExpress editors keep their settings in a Properties repository object, which has
        ' its own ISupportInitialize. It is initialised separately from the control itself.
        CType(cesearchPrelDestinatairesAfficherUniquement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchPrelDestinatairesCodePostalMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchPrelDestinatairesCodePostalMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchPrelDestinatairesNomMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchPrelDestinatairesNomMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchPrelDestinatairesCodeDestinataireMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchPrelDestinatairesCodeDestinataireMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cesearchPrelDestinatairesPourLeGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout groups, items and empty space items support ISupportInitialize too. They stay in
        ' init mode until their EndInit calls near the end.
        CType(lcgsearchPrelDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchPrelDestinatairesSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchPrelDestinatairesCePourLegroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchPrelDestinataires3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchPrelDestinatairesCboPourLegroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchPrelDestinataires1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchPrelDestinataires4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgsearchPrelDestinatairesRechercherVosDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchPrelDestinatairesCodeDestinataireMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchPrelDestinatairesCodeDestinataireMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchPrelDestinatairesNomMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchPrelDestinatairesNomMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchPrelDestinatairesCodePostalMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchPrelDestinatairesCodePostalMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchPrelDestinatairesBoutonActiver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchPrelDestinataires2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchPrelDestinatairesAfficherUniquement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcsearchPrelDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The outer panel and the host container are suspended as well. Adding the new panel to
        ' kpSearch_42 then causes a single layout pass when they resume.
        pcsearchPrelDestinataires.SuspendLayout()
        ' kpSearch_42 belongs to the main form and is shared with the rest of the application. It
        ' is suspended last here and resumed last at the end, so its layout stays frozen while the
        ' panel is built.
        General.gfrmMainForm.kpSearch_42.SuspendLayout()
        '
        'lcsearchPrelDestinataires
        '
        lcsearchPrelDestinataires.AllowCustomizationMenu = False
        ' The layout control must own every editor as a child control before a layout item can
        ' reference it through its Control property. The Krypton combo box is added here just like
        ' the DevExpress editors.
        lcsearchPrelDestinataires.Controls.Add(cesearchPrelDestinatairesAfficherUniquement)
        lcsearchPrelDestinataires.Controls.Add(sbsearchPrelDestinatairesBoutonActiver)
        lcsearchPrelDestinataires.Controls.Add(tesearchPrelDestinatairesCodePostalMax)
        lcsearchPrelDestinataires.Controls.Add(tesearchPrelDestinatairesCodePostalMin)
        lcsearchPrelDestinataires.Controls.Add(tesearchPrelDestinatairesNomMax)
        lcsearchPrelDestinataires.Controls.Add(tesearchPrelDestinatairesNomMin)
        lcsearchPrelDestinataires.Controls.Add(tesearchPrelDestinatairesCodeDestinataireMax)
        lcsearchPrelDestinataires.Controls.Add(tesearchPrelDestinatairesCodeDestinataireMin)
        lcsearchPrelDestinataires.Controls.Add(cbosearchPrelDestinatairesGroupe)
        lcsearchPrelDestinataires.Controls.Add(cesearchPrelDestinatairesPourLeGroupe)
        ' Fill docking makes the layout control take the whole outer panel, which is itself
        ' fill-docked in kpSearch_42. The 1164 by 162 size is therefore only the starting design
        ' size.
        lcsearchPrelDestinataires.Dock = System.Windows.Forms.DockStyle.Fill
        lcsearchPrelDestinataires.Location = New System.Drawing.Point(0, 0)
        lcsearchPrelDestinataires.Name = "lcsearchPrelDestinataires"
        ' Root ties the layout control to the group tree built below. Every position given to a
        ' layout item is relative to this root group.
        lcsearchPrelDestinataires.Root = lcgsearchPrelDestinataires
        ' Matches the root group and outer panel size, 1164 by 162. The item grid below adds up to
        ' exactly these dimensions before any resize.
        lcsearchPrelDestinataires.Size = New System.Drawing.Size(1164, 162)
        lcsearchPrelDestinataires.TabIndex = 2
        ' The control's Text is a plain string and has no effect on the layout. It does not follow
        ' the field name.
        lcsearchPrelDestinataires.Text = "lcselectionVirementGroupeDeBenef"
        ' With automatic tab order disabled, the layout control does not derive focus order from
        ' item positions. The explicit TabIndex values 1 to 10 set on the editors decide the
        ' order: group check box, combo, auto-debit check box, then code min/max, name min/max,
        ' postal code min/max, and finally Activer.
        lcsearchPrelDestinataires.OptionsFocus.EnableAutoTabOrder = False
        '
        'cesearchPrelDestinatairesAfficherUniquement
        '
        cesearchPrelDestinatairesAfficherUniquement.Location = New System.Drawing.Point(2, 59)
        ' The Name strings given to controls and layout items are what name-based lookups and the
        ' customization form see. Where one differs from its field name, code must search by the
        ' string set here.
        cesearchPrelDestinatairesAfficherUniquement.Name = "cesearchPrelDestinatairesAfficherUniquement"
        ' Check box caption "Afficher uniquement les prélèvements auto." Its checked state is read
        ' through the field. No handler is attached to it in this method.
        cesearchPrelDestinatairesAfficherUniquement.Properties.Caption = "Afficher uniquement les prélèvements auto."
        cesearchPrelDestinatairesAfficherUniquement.Size = New System.Drawing.Size(369, 18)
        ' Sharing the layout control as StyleController gives this DevExpress editor the layout
        ' control's appearance settings. The same is done for every DevExpress editor here; the
        ' Krypton combo is the one control left out.
        cesearchPrelDestinatairesAfficherUniquement.StyleController = lcsearchPrelDestinataires
        cesearchPrelDestinatairesAfficherUniquement.TabIndex = 3
        '
        'sbsearchPrelDestinatairesBoutonActiver
        '
        sbsearchPrelDestinatairesBoutonActiver.Location = New System.Drawing.Point(946, 59)
        ' The Activer button gets its caption and size here, but no Click handler is wired in this
        ' method.
        sbsearchPrelDestinatairesBoutonActiver.Name = "sbsearchPrelDestinatairesBoutonActiver"
        ' The 88 by 29 button sits in a layout item whose width is fixed at 92 and which spans the
        ' three range rows.
        sbsearchPrelDestinatairesBoutonActiver.Size = New System.Drawing.Size(88, 29)
        sbsearchPrelDestinatairesBoutonActiver.StyleController = lcsearchPrelDestinataires
        sbsearchPrelDestinatairesBoutonActiver.TabIndex = 10
        sbsearchPrelDestinatairesBoutonActiver.Text = "Activer"
        '
        'tesearchPrelDestinatairesCodePostalMax
        '
        tesearchPrelDestinatairesCodePostalMax.AutoriserCaractEspace = False
        ' The postal code bounds use the numeric text box with decimals and spaces turned off, so
        ' only whole-number input is meant to be accepted.
        tesearchPrelDestinatairesCodePostalMax.AutoriserDecimales = False
        ' Upper casing is set twice, once on the ControlUtil wrapper (ChCasing.UpperCase) and once
        ' on the inner Properties (CharacterCasing.Upper). Keep both in step when changing casing
        ' on any of these editors.
        tesearchPrelDestinatairesCodePostalMax.CharacterCasing = ControlUtil.ControlUtil.ChCasing.UpperCase
        tesearchPrelDestinatairesCodePostalMax.Location = New System.Drawing.Point(711, 113)
        tesearchPrelDestinatairesCodePostalMax.LongPartieEntiere = 0
        ' The wrapper's own MaxLength stays 0, and the length limit is given separately through
        ' Properties.MaxLength. The two are independent settings.
        tesearchPrelDestinatairesCodePostalMax.MaxLength = 0
        tesearchPrelDestinatairesCodePostalMax.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchPrelDestinatairesCodePostalMax.Name = "tesearchPrelDestinatairesCodePostalMax"
        tesearchPrelDestinatairesCodePostalMax.NbDecimales = 0
        ' ChrW(0) is the null character, the WinForms convention for "no password masking
        ' character". Typed text is shown as entered.
        tesearchPrelDestinatairesCodePostalMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchPrelDestinatairesCodePostalMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' Postal code bounds accept at most 5 characters. The min and max fields share the same
        ' limit, so any change must be made on both.
        tesearchPrelDestinatairesCodePostalMax.Properties.MaxLength = 5
        tesearchPrelDestinatairesCodePostalMax.ReadOnlyTexte = False
        ' Max editors are 231 wide and min editors 208. The difference comes from label space: a
        ' min item carries a 92 px label, while a max item has only the short "à" label plus
        ' padding.
        tesearchPrelDestinatairesCodePostalMax.Size = New System.Drawing.Size(231, 20)
        tesearchPrelDestinatairesCodePostalMax.StyleController = lcsearchPrelDestinataires
        tesearchPrelDestinatairesCodePostalMax.TabIndex = 9
        tesearchPrelDestinatairesCodePostalMax.TextAlign = ControlUtil.ControlUtil.TextAlignmnt.Left
        '
        'tesearchPrelDestinatairesCodePostalMin
        '
        tesearchPrelDestinatairesCodePostalMin.AutoriserCaractEspace = False
        tesearchPrelDestinatairesCodePostalMin.AutoriserDecimales = False
        tesearchPrelDestinatairesCodePostalMin.CharacterCasing = ControlUtil.ControlUtil.ChCasing.UpperCase
        ' x=485 in layout-control coordinates. The inner group starts at x=384, the min item's
        ' label takes 92 px plus 2 px text-to-control distance, and the remaining few pixels come
        ' from the group frame and item padding.
        tesearchPrelDestinatairesCodePostalMin.Location = New System.Drawing.Point(485, 113)
        tesearchPrelDestinatairesCodePostalMin.LongPartieEntiere = 0
        tesearchPrelDestinatairesCodePostalMin.MaxLength = 0
        tesearchPrelDestinatairesCodePostalMin.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchPrelDestinatairesCodePostalMin.Name = "tesearchPrelDestinatairesCodePostalMin"
        tesearchPrelDestinatairesCodePostalMin.NbDecimales = 0
        tesearchPrelDestinatairesCodePostalMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchPrelDestinatairesCodePostalMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tesearchPrelDestinatairesCodePostalMin.Properties.MaxLength = 5
        tesearchPrelDestinatairesCodePostalMin.ReadOnlyTexte = False
        tesearchPrelDestinatairesCodePostalMin.Size = New System.Drawing.Size(208, 20)
        tesearchPrelDestinatairesCodePostalMin.StyleController = lcsearchPrelDestinataires
        tesearchPrelDestinatairesCodePostalMin.TabIndex = 8
        tesearchPrelDestinatairesCodePostalMin.TextAlign = ControlUtil.ControlUtil.TextAlignmnt.Left
        '
        'tesearchPrelDestinatairesNomMax
        '
        tesearchPrelDestinatairesNomMax.AutoriserCaractEspace = True
        ' The name bounds accept spaces and non-alphanumeric characters, because names commonly
        ' contain them. The SEPA-specific character option is off for them.
        tesearchPrelDestinatairesNomMax.AutoriserCaractNonAlphaNum = True
        tesearchPrelDestinatairesNomMax.AutoriserCaractNonAlphaNumSEPA = False
        ' New String(-1) {} is an empty String array, since an upper bound of -1 means zero
        ' elements. No extra special characters are whitelisted beyond the flags above.
        tesearchPrelDestinatairesNomMax.AutoriserCaractSpeciaux = New String(-1) {}
        tesearchPrelDestinatairesNomMax.CharacterCasing = ControlUtil.ControlUtil.ChCasing.UpperCase
        tesearchPrelDestinatairesNomMax.Location = New System.Drawing.Point(711, 86)
        tesearchPrelDestinatairesNomMax.MaxLength = 0
        tesearchPrelDestinatairesNomMax.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchPrelDestinatairesNomMax.Name = "tesearchPrelDestinatairesNomMax"
        tesearchPrelDestinatairesNomMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchPrelDestinatairesNomMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' Name bounds accept up to 24 characters, the same limit on min and max.
        tesearchPrelDestinatairesNomMax.Properties.MaxLength = 24
        tesearchPrelDestinatairesNomMax.ReadOnlyTexte = False
        tesearchPrelDestinatairesNomMax.Size = New System.Drawing.Size(231, 20)
        tesearchPrelDestinatairesNomMax.StyleController = lcsearchPrelDestinataires
        tesearchPrelDestinatairesNomMax.TabIndex = 7
        tesearchPrelDestinatairesNomMax.TextAlign = ControlUtil.ControlUtil.TextAlignmnt.Left
        '
        'tesearchPrelDestinatairesNomMin
        '
        tesearchPrelDestinatairesNomMin.AutoriserCaractEspace = True
        tesearchPrelDestinatairesNomMin.AutoriserCaractNonAlphaNum = True
        tesearchPrelDestinatairesNomMin.AutoriserCaractNonAlphaNumSEPA = False
        tesearchPrelDestinatairesNomMin.AutoriserCaractSpeciaux = New String(-1) {}
        tesearchPrelDestinatairesNomMin.CharacterCasing = ControlUtil.ControlUtil.ChCasing.UpperCase
        ' Each min/max pair sits on one row at the same y; here y=86 is the name row, with the
        ' code row at 59 and the postal code row at 113, 27 px apart like the layout rows.
        tesearchPrelDestinatairesNomMin.Location = New System.Drawing.Point(485, 86)
        tesearchPrelDestinatairesNomMin.MaxLength = 0
        tesearchPrelDestinatairesNomMin.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchPrelDestinatairesNomMin.Name = "tesearchPrelDestinatairesNomMin"
        tesearchPrelDestinatairesNomMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchPrelDestinatairesNomMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tesearchPrelDestinatairesNomMin.Properties.MaxLength = 24
        tesearchPrelDestinatairesNomMin.ReadOnlyTexte = False
        tesearchPrelDestinatairesNomMin.Size = New System.Drawing.Size(208, 20)
        tesearchPrelDestinatairesNomMin.StyleController = lcsearchPrelDestinataires
        tesearchPrelDestinatairesNomMin.TabIndex = 6
        tesearchPrelDestinatairesNomMin.TextAlign = ControlUtil.ControlUtil.TextAlignmnt.Left
        '
        'tesearchPrelDestinatairesCodeDestinataireMax
        '
        tesearchPrelDestinatairesCodeDestinataireMax.AutoriserCaractEspace = True
        tesearchPrelDestinatairesCodeDestinataireMax.AutoriserCaractNonAlphaNum = True
        tesearchPrelDestinatairesCodeDestinataireMax.AutoriserCaractNonAlphaNumSEPA = False
        tesearchPrelDestinatairesCodeDestinataireMax.AutoriserCaractSpeciaux = New String(-1) {}
        tesearchPrelDestinatairesCodeDestinataireMax.CharacterCasing = ControlUtil.ControlUtil.ChCasing.UpperCase
        ' Code max shares y=59 with code min. The two form the first row of the range group.
        tesearchPrelDestinatairesCodeDestinataireMax.Location = New System.Drawing.Point(711, 59)
        tesearchPrelDestinatairesCodeDestinataireMax.MaxLength = 0
        tesearchPrelDestinatairesCodeDestinataireMax.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchPrelDestinatairesCodeDestinataireMax.Name = "tesearchPrelDestinatairesCodeDestinataireMax"
        tesearchPrelDestinatairesCodeDestinataireMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchPrelDestinatairesCodeDestinataireMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' Recipient code bounds accept up to 20 characters, the same limit for min and max.
        tesearchPrelDestinatairesCodeDestinataireMax.Properties.MaxLength = 20
        tesearchPrelDestinatairesCodeDestinataireMax.ReadOnlyTexte = False
        tesearchPrelDestinatairesCodeDestinataireMax.Size = New System.Drawing.Size(231, 20)
        tesearchPrelDestinatairesCodeDestinataireMax.StyleController = lcsearchPrelDestinataires
        tesearchPrelDestinatairesCodeDestinataireMax.TabIndex = 5
        tesearchPrelDestinatairesCodeDestinataireMax.TextAlign = ControlUtil.ControlUtil.TextAlignmnt.Left
        '
        'tesearchPrelDestinatairesCodeDestinataireMin
        '
        tesearchPrelDestinatairesCodeDestinataireMin.AutoriserCaractEspace = True
        tesearchPrelDestinatairesCodeDestinataireMin.AutoriserCaractNonAlphaNum = True
        tesearchPrelDestinatairesCodeDestinataireMin.AutoriserCaractNonAlphaNumSEPA = False
        tesearchPrelDestinatairesCodeDestinataireMin.AutoriserCaractSpeciaux = New String(-1) {}
        tesearchPrelDestinatairesCodeDestinataireMin.CharacterCasing = ControlUtil.ControlUtil.ChCasing.UpperCase
        tesearchPrelDestinatairesCodeDestinataireMin.Location = New System.Drawing.Point(485, 59)
        tesearchPrelDestinatairesCodeDestinataireMin.MaxLength = 0
        tesearchPrelDestinatairesCodeDestinataireMin.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchPrelDestinatairesCodeDestinataireMin.Name = "tesearchPrelDestinatairesCodeDestinataireMin"
        tesearchPrelDestinatairesCodeDestinataireMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchPrelDestinatairesCodeDestinataireMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tesearchPrelDestinatairesCodeDestinataireMin.Properties.MaxLength = 20
        tesearchPrelDestinatairesCodeDestinataireMin.ReadOnlyTexte = False
        tesearchPrelDestinatairesCodeDestinataireMin.Size = New System.Drawing.Size(208, 20)
        tesearchPrelDestinatairesCodeDestinataireMin.StyleController = lcsearchPrelDestinataires
        tesearchPrelDestinatairesCodeDestinataireMin.TabIndex = 4
        tesearchPrelDestinatairesCodeDestinataireMin.TextAlign = ControlUtil.ControlUtil.TextAlignmnt.Left
        '
        'cbosearchPrelDestinatairesGroupe
        '
        cbosearchPrelDestinatairesGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' DropDownList makes the combo selection-only: the user can pick only entries present in
        ' its item list. The list receives no items in this method.
        cbosearchPrelDestinatairesGroupe.DropDownWidth = 134
        cbosearchPrelDestinatairesGroupe.FormattingEnabled = False
        cbosearchPrelDestinatairesGroupe.Location = New System.Drawing.Point(129, 30)
        cbosearchPrelDestinatairesGroupe.MinimumSize = New System.Drawing.Size(100, 0)
        cbosearchPrelDestinatairesGroupe.Name = "cbosearchPrelDestinatairesGroupe"
        ' Combo width 242 plus 4 px of item padding gives the 246 px width of its layout item.
        cbosearchPrelDestinatairesGroupe.Size = New System.Drawing.Size(242, 21)
        ' Tab position 2 puts the combo right after the "Pour le groupe" check box that comes
        ' before it on the same row.
        cbosearchPrelDestinatairesGroupe.TabIndex = 2
        '
        'cesearchPrelDestinatairesPourLeGroupe
        '
        cesearchPrelDestinatairesPourLeGroupe.Location = New System.Drawing.Point(2, 31)
        ' MinimumSize on the WinForms control is 100 wide. The layout item's own MinSize of 111
        ' also limits how far the item can shrink.
        cesearchPrelDestinatairesPourLeGroupe.MinimumSize = New System.Drawing.Size(100, 0)
        cesearchPrelDestinatairesPourLeGroupe.Name = "cesearchPrelDestinatairesPourLeGroupe"
        ' Check box caption "Pour le groupe :". It sits to the left of the group combo and gets
        ' first tab position (1).
        cesearchPrelDestinatairesPourLeGroupe.Properties.Caption = "Pour le groupe :"
        cesearchPrelDestinatairesPourLeGroupe.Size = New System.Drawing.Size(123, 18)
        cesearchPrelDestinatairesPourLeGroupe.StyleController = lcsearchPrelDestinataires
        cesearchPrelDestinatairesPourLeGroupe.TabIndex = 1
        '
        'lcgsearchPrelDestinataires
        '
        lcgsearchPrelDestinataires.CustomizationFormText = "Root"
        ' Root group borders are hidden, so only the nested "Rechercher vos destinataires" group
        ' shows a frame.
        lcgsearchPrelDestinataires.GroupBordersVisible = False
        ' Lists all nine top-level items. Together they tile the 1164 by 162 root: a 26 px caption
        ' row on top; a left column of 373 px (group row, auto-debit row, filler); an 11 px gap;
        ' the 657 px range group; and a 123 px right filler. The widths add up as
        ' 373+11+657+123=1164.
        lcgsearchPrelDestinataires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esisearchPrelDestinatairesSelectionnezVosCriteres, lcisearchPrelDestinatairesCePourLegroupe, esisearchPrelDestinataires3, lcisearchPrelDestinatairesCboPourLegroupe, esisearchPrelDestinataires1, esisearchPrelDestinataires4, lcgsearchPrelDestinatairesRechercherVosDest, esisearchPrelDestinataires2, lcisearchPrelDestinatairesAfficherUniquement})
        lcgsearchPrelDestinataires.Location = New System.Drawing.Point(0, 0)
        ' The root group is named "Root", the name the layout control's customization tools show
        ' for the root.
        lcgsearchPrelDestinataires.Name = "Root"
        ' A 2 px default gap between item captions and their controls applies to items in this
        ' group unless an item sets its own.
        lcgsearchPrelDestinataires.OptionsItemText.TextToControlDistance = 2
        ' Zero padding and, two lines down, zero spacing let child items start exactly at (0,0).
        ' This keeps the item coordinates below equal to layout-control coordinates.
        lcgsearchPrelDestinataires.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgsearchPrelDestinataires.Size = New System.Drawing.Size(1164, 162)
        lcgsearchPrelDestinataires.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgsearchPrelDestinataires.Text = "Root"
        ' Root caption hidden, so the root adds no header height and the first row really starts
        ' at y=0.
        lcgsearchPrelDestinataires.TextVisible = False
        '
        'esisearchPrelDestinatairesSelectionnezVosCriteres
        '
        esisearchPrelDestinatairesSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont must be True for the custom Tahoma bold font to override the default caption
        ' appearance. Without it the font assignment above is ignored.
        esisearchPrelDestinatairesSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esisearchPrelDestinatairesSelectionnezVosCriteres.CustomizationFormText = "esisearchVirementBeneficiairesSelectionnezVosCriteres"
        esisearchPrelDestinatairesSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        ' MaxSize width 0 means no width limit; height is pinned to 26 by equal min and max
        ' heights. Custom constraints make the layout control honour these values.
        esisearchPrelDestinatairesSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 26)
        esisearchPrelDestinatairesSelectionnezVosCriteres.MinSize = New System.Drawing.Size(10, 26)
        esisearchPrelDestinatairesSelectionnezVosCriteres.Name = "esisearchVirementBeneficiairesSelectionnezVosCriteres"
        ' The (5,2,2,2) padding follows DevExpress order left, right, top, bottom. The caption
        ' text is indented 5 px from the left edge.
        esisearchPrelDestinatairesSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        ' Width 1041 runs up to the start of the right filler at x=1041, so the caption spans the
        ' left column, the gap and the range group.
        esisearchPrelDestinatairesSelectionnezVosCriteres.Size = New System.Drawing.Size(1041, 26)
        esisearchPrelDestinatairesSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Caption "Sélectionnez vos critères de recherche" is shown because TextVisible is True
        ' further down. Empty space items normally display nothing.
        esisearchPrelDestinatairesSelectionnezVosCriteres.Text = "Sélectionnez vos critères de recherche"
        ' A 92 px text width matches the label width used by the min items in the range group.
        esisearchPrelDestinatairesSelectionnezVosCriteres.TextSize = New System.Drawing.Size(92, 0)
        esisearchPrelDestinatairesSelectionnezVosCriteres.TextVisible = True
        '
        'lcisearchPrelDestinatairesCePourLegroupe
        '
        lcisearchPrelDestinatairesCePourLegroupe.Control = cesearchPrelDestinatairesPourLeGroupe
        ' CustomizationFormText and Name for this item use a different naming pattern from the
        ' field. Only these strings appear in the customization form.
        lcisearchPrelDestinatairesCePourLegroupe.CustomizationFormText = "lcisearchVirementBeneficiairescePourLegroupe"
        ' Second row starts at y=26, directly under the 26 px caption row.
        lcisearchPrelDestinatairesCePourLegroupe.Location = New System.Drawing.Point(0, 26)
        ' Height fixed at 31 by equal min and max heights, width unconstrained (0). The check box
        ' and combo items share this 31 px row.
        lcisearchPrelDestinatairesCePourLegroupe.MaxSize = New System.Drawing.Size(0, 31)
        lcisearchPrelDestinatairesCePourLegroupe.MinSize = New System.Drawing.Size(111, 31)
        lcisearchPrelDestinatairesCePourLegroupe.Name = "lcisearchVirementBeneficiairescePourLegroupe"
        lcisearchPrelDestinatairesCePourLegroupe.Size = New System.Drawing.Size(127, 31)
        lcisearchPrelDestinatairesCePourLegroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Spacing (0,0,3,0) adds 3 px above the check box. Its 18 px control then lines up
        ' vertically with the 21 px combo, which gets 2 px top spacing.
        lcisearchPrelDestinatairesCePourLegroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        lcisearchPrelDestinatairesCePourLegroupe.Text = "lcisearchVirementBeneficiairescePourLegroupe"
        lcisearchPrelDestinatairesCePourLegroupe.TextSize = New System.Drawing.Size(0, 0)
        lcisearchPrelDestinatairesCePourLegroupe.TextToControlDistance = 0
        ' Item caption hidden, because the check box shows its own caption text.
        lcisearchPrelDestinatairesCePourLegroupe.TextVisible = False
        '
        'esisearchPrelDestinataires3
        '
        esisearchPrelDestinataires3.CustomizationFormText = "esisearchVirementBeneficiaires3"
        ' Bottom filler at y=143 takes the last 19 px (143+19=162) under the left column and the
        ' range group.
        esisearchPrelDestinataires3.Location = New System.Drawing.Point(0, 143)
        esisearchPrelDestinataires3.MinSize = New System.Drawing.Size(1, 1)
        esisearchPrelDestinataires3.Name = "esisearchVirementBeneficiaires3"
        ' Width 1041 matches the caption row, so the filler stops where the right filler begins.
        esisearchPrelDestinataires3.Size = New System.Drawing.Size(1041, 19)
        esisearchPrelDestinataires3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchPrelDestinataires3.Text = "esisearchVirementBeneficiaires3"
        esisearchPrelDestinataires3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcisearchPrelDestinatairesCboPourLegroupe
        '
        lcisearchPrelDestinatairesCboPourLegroupe.Control = cbosearchPrelDestinatairesGroupe
        lcisearchPrelDestinatairesCboPourLegroupe.CustomizationFormText = "lcisearchVirementBeneficiairescboPourLegroupe"
        ' x=127 places the combo item right after the 127 px check box item. The two end at
        ' 127+246=373, the width of the left column.
        lcisearchPrelDestinatairesCboPourLegroupe.Location = New System.Drawing.Point(127, 26)
        lcisearchPrelDestinatairesCboPourLegroupe.MaxSize = New System.Drawing.Size(0, 31)
        lcisearchPrelDestinatairesCboPourLegroupe.MinSize = New System.Drawing.Size(111, 31)
        lcisearchPrelDestinatairesCboPourLegroupe.Name = "lcisearchVirementBeneficiairescboPourLegroupe"
        ' Size 246 by 31, the remainder of the 373 px left column after the 127 px check box item.
        lcisearchPrelDestinatairesCboPourLegroupe.Size = New System.Drawing.Size(246, 31)
        lcisearchPrelDestinatairesCboPourLegroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' 2 px top spacing vertically centres the 21 px combo against the check box item next to
        ' it.
        lcisearchPrelDestinatairesCboPourLegroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
        lcisearchPrelDestinatairesCboPourLegroupe.Text = "lcisearchVirementBeneficiairescboPourLegroupe"
        lcisearchPrelDestinatairesCboPourLegroupe.TextSize = New System.Drawing.Size(0, 0)
        lcisearchPrelDestinatairesCboPourLegroupe.TextToControlDistance = 0
        lcisearchPrelDestinatairesCboPourLegroupe.TextVisible = False
        '
        'esisearchPrelDestinataires1
        '
        esisearchPrelDestinataires1.CustomizationFormText = "esisearchVirementBeneficiaires2"
        ' Left filler from y=79 to 143 (79+64) keeps the left column as tall as the range group,
        ' which ends at y=143.
        esisearchPrelDestinataires1.Location = New System.Drawing.Point(0, 79)
        esisearchPrelDestinataires1.Name = "esisearchVirementBeneficiaires2"
        ' Width 373 matches the left column, the same as the group row and auto-debit row above
        ' it.
        esisearchPrelDestinataires1.Size = New System.Drawing.Size(373, 64)
        esisearchPrelDestinataires1.Text = "esisearchVirementBeneficiaires2"
        esisearchPrelDestinataires1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esisearchPrelDestinataires4
        '
        esisearchPrelDestinataires4.CustomizationFormText = "esisearchVirementBeneficiaires1"
        ' Right filler at x=1041 spans the full 162 px height and absorbs extra width when the
        ' panel is widened.
        esisearchPrelDestinataires4.Location = New System.Drawing.Point(1041, 0)
        esisearchPrelDestinataires4.MinSize = New System.Drawing.Size(1, 1)
        esisearchPrelDestinataires4.Name = "esisearchVirementBeneficiaires1"
        ' 123 px is the rest of the 1164 root width after the 1041 px used by the other columns.
        esisearchPrelDestinataires4.Size = New System.Drawing.Size(123, 162)
        esisearchPrelDestinataires4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchPrelDestinataires4.Text = "esisearchVirementBeneficiaires1"
        esisearchPrelDestinataires4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgsearchPrelDestinatairesRechercherVosDest
        '
        lcgsearchPrelDestinatairesRechercherVosDest.CustomizationFormText = "Rechercher vos bénéficiaires"
        ' An expand button after the caption lets the user collapse the range group. Collapsing
        ' hides the range editors and the Activer button together.
        lcgsearchPrelDestinatairesRechercherVosDest.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lcgsearchPrelDestinatairesRechercherVosDest.ExpandButtonVisible = True
        ' Seven items: three min items at x=0, three max items at x=306, and the Activer button at
        ' x=555. Rows fall at y=0, 27 and 54, each 27 px high, 81 px in total.
        lcgsearchPrelDestinatairesRechercherVosDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lcisearchPrelDestinatairesCodeDestinataireMin, lcisearchPrelDestinatairesCodeDestinataireMax, lcisearchPrelDestinatairesNomMin, lcisearchPrelDestinatairesNomMax, lcisearchPrelDestinatairesCodePostalMin, lcisearchPrelDestinatairesCodePostalMax, lcisearchPrelDestinatairesBoutonActiver})
        ' Starts at x=384, after the 373 px left column and the 11 px gap item, and at y=26 under
        ' the caption row.
        lcgsearchPrelDestinatairesRechercherVosDest.Location = New System.Drawing.Point(384, 26)
        lcgsearchPrelDestinatairesRechercherVosDest.Name = "lcgsearchVirementBeneficiairesRechercherVosBenef"
        lcgsearchPrelDestinatairesRechercherVosDest.OptionsItemText.TextToControlDistance = 2
        lcgsearchPrelDestinatairesRechercherVosDest.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        ' Inside, the items span 555+92=647 by 81 px. The extra 10 px of width and 36 px of height
        ' go to the group's padding, frame and caption bar.
        lcgsearchPrelDestinatairesRechercherVosDest.Size = New System.Drawing.Size(657, 117)
        ' The visible caption reads "destinataires", while CustomizationFormText above reads
        ' "bénéficiaires". Only this Text is shown on screen.
        lcgsearchPrelDestinatairesRechercherVosDest.Text = "Rechercher vos destinataires"
        '
        'lcisearchPrelDestinatairesCodeDestinataireMin
        '
        lcisearchPrelDestinatairesCodeDestinataireMin.Control = tesearchPrelDestinatairesCodeDestinataireMin
        ' Min items carry the row label ("Code destinataire :", "Nom :", "Code postal :"), and max
        ' items carry only "à".
        lcisearchPrelDestinatairesCodeDestinataireMin.CustomizationFormText = "Code bénéficiaire :"
        lcisearchPrelDestinatairesCodeDestinataireMin.Location = New System.Drawing.Point(0, 0)
        ' Each range row is fixed at 27 px high by equal min and max heights, while width stays
        ' free (0).
        lcisearchPrelDestinatairesCodeDestinataireMin.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchPrelDestinatairesCodeDestinataireMin.MinSize = New System.Drawing.Size(186, 27)
        lcisearchPrelDestinatairesCodeDestinataireMin.Name = "lcisearchVirementBeneficiairesCodeBeneficiaireMin"
        ' The 306 px min item holds a 92 px label, 2 px text distance and the 208 px editor, with
        ' the remaining 4 px as item padding.
        lcisearchPrelDestinatairesCodeDestinataireMin.Size = New System.Drawing.Size(306, 27)
        lcisearchPrelDestinatairesCodeDestinataireMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Spacing (0,0,0,3) adds 3 px under each row. Editor 20 + padding 2+2 + spacing 3 = 27,
        ' the row height used throughout this group.
        lcisearchPrelDestinatairesCodeDestinataireMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchPrelDestinatairesCodeDestinataireMin.Text = "Code destinataire :"
        ' All three min items use a 92 px label width, so their editors start at the same x and
        ' line up in a column.
        lcisearchPrelDestinatairesCodeDestinataireMin.TextSize = New System.Drawing.Size(92, 13)
        '
        'lcisearchPrelDestinatairesCodeDestinataireMax
        '
        lcisearchPrelDestinatairesCodeDestinataireMax.Control = tesearchPrelDestinatairesCodeDestinataireMax
        ' Label "à" turns each min/max pair into a readable range, for example code from X à Y.
        lcisearchPrelDestinatairesCodeDestinataireMax.CustomizationFormText = "à"
        lcisearchPrelDestinatairesCodeDestinataireMax.Location = New System.Drawing.Point(306, 0)
        lcisearchPrelDestinatairesCodeDestinataireMax.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchPrelDestinatairesCodeDestinataireMax.MinSize = New System.Drawing.Size(156, 27)
        lcisearchPrelDestinatairesCodeDestinataireMax.Name = "lcisearchVirementBeneficiairesCodeBeneficiaireMax"
        ' Padding (5,2,2,2) puts 5 px on the left, separating the "à" label from the min editor
        ' before it.
        lcisearchPrelDestinatairesCodeDestinataireMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        ' Width 249 = 5 left padding + 6 label + 5 text distance + 231 editor + 2 right padding.
        ' This item ends at x=306+249=555, where the button column begins.
        lcisearchPrelDestinatairesCodeDestinataireMax.Size = New System.Drawing.Size(249, 27)
        lcisearchPrelDestinatairesCodeDestinataireMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchPrelDestinatairesCodeDestinataireMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchPrelDestinatairesCodeDestinataireMax.Text = "à"
        ' AutoSize text mode sizes the label to "à" itself (6 px) instead of the group's common
        ' label width. Without it the max editors would be pushed right and narrowed.
        lcisearchPrelDestinatairesCodeDestinataireMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lcisearchPrelDestinatairesCodeDestinataireMax.TextSize = New System.Drawing.Size(6, 13)
        ' 5 px between "à" and the max editor, wider than the group's default of 2.
        lcisearchPrelDestinatairesCodeDestinataireMax.TextToControlDistance = 5
        '
        'lcisearchPrelDestinatairesNomMin
        '
        lcisearchPrelDestinatairesNomMin.Control = tesearchPrelDestinatairesNomMin
        lcisearchPrelDestinatairesNomMin.CustomizationFormText = "Nom :"
        ' Name row at y=27, directly under the code row.
        lcisearchPrelDestinatairesNomMin.Location = New System.Drawing.Point(0, 27)
        lcisearchPrelDestinatairesNomMin.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchPrelDestinatairesNomMin.MinSize = New System.Drawing.Size(186, 27)
        lcisearchPrelDestinatairesNomMin.Name = "lcisearchVirementBeneficiairesNomMin"
        lcisearchPrelDestinatairesNomMin.Size = New System.Drawing.Size(306, 27)
        lcisearchPrelDestinatairesNomMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchPrelDestinatairesNomMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchPrelDestinatairesNomMin.Text = "Nom :"
        ' Same 92 px label width as the other min items, keeping the three min editors aligned.
        lcisearchPrelDestinatairesNomMin.TextSize = New System.Drawing.Size(92, 13)
        '
        'lcisearchPrelDestinatairesNomMax
        '
        lcisearchPrelDestinatairesNomMax.Control = tesearchPrelDestinatairesNomMax
        lcisearchPrelDestinatairesNomMax.CustomizationFormText = "à"
        lcisearchPrelDestinatairesNomMax.Location = New System.Drawing.Point(306, 27)
        lcisearchPrelDestinatairesNomMax.MaxSize = New System.Drawing.Size(0, 27)
        ' The name and postal code max items have a 102 px minimum width, smaller than the 156 px
        ' of the code max item.
        lcisearchPrelDestinatairesNomMax.MinSize = New System.Drawing.Size(102, 27)
        lcisearchPrelDestinatairesNomMax.Name = "lcisearchVirementBeneficiairesNomMax"
        lcisearchPrelDestinatairesNomMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchPrelDestinatairesNomMax.Size = New System.Drawing.Size(249, 27)
        lcisearchPrelDestinatairesNomMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchPrelDestinatairesNomMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchPrelDestinatairesNomMax.Text = "à"
        lcisearchPrelDestinatairesNomMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lcisearchPrelDestinatairesNomMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchPrelDestinatairesNomMax.TextToControlDistance = 5
        '
        'lcisearchPrelDestinatairesCodePostalMin
        '
        lcisearchPrelDestinatairesCodePostalMin.Control = tesearchPrelDestinatairesCodePostalMin
        lcisearchPrelDestinatairesCodePostalMin.CustomizationFormText = "Code postal :"
        ' Postal code row at y=54, the third and last range row, ending at 81.
        lcisearchPrelDestinatairesCodePostalMin.Location = New System.Drawing.Point(0, 54)
        lcisearchPrelDestinatairesCodePostalMin.MaxSize = New System.Drawing.Size(0, 27)
        ' Minimum width 126, smaller than the 186 of the other min items, so this row can shrink
        ' further.
        lcisearchPrelDestinatairesCodePostalMin.MinSize = New System.Drawing.Size(126, 27)
        lcisearchPrelDestinatairesCodePostalMin.Name = "lcisearchVirementBeneficiairesCodePostalMin"
        lcisearchPrelDestinatairesCodePostalMin.Size = New System.Drawing.Size(306, 27)
        lcisearchPrelDestinatairesCodePostalMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchPrelDestinatairesCodePostalMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchPrelDestinatairesCodePostalMin.Text = "Code postal :"
        lcisearchPrelDestinatairesCodePostalMin.TextSize = New System.Drawing.Size(92, 13)
        '
        'lcisearchPrelDestinatairesCodePostalMax
        '
        lcisearchPrelDestinatairesCodePostalMax.Control = tesearchPrelDestinatairesCodePostalMax
        lcisearchPrelDestinatairesCodePostalMax.CustomizationFormText = "à"
        ' x=306 keeps the postal code max editor in the same column as the other max editors.
        lcisearchPrelDestinatairesCodePostalMax.Location = New System.Drawing.Point(306, 54)
        lcisearchPrelDestinatairesCodePostalMax.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchPrelDestinatairesCodePostalMax.MinSize = New System.Drawing.Size(102, 27)
        lcisearchPrelDestinatairesCodePostalMax.Name = "lcisearchVirementBeneficiairesCodePostalMax"
        lcisearchPrelDestinatairesCodePostalMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchPrelDestinatairesCodePostalMax.Size = New System.Drawing.Size(249, 27)
        lcisearchPrelDestinatairesCodePostalMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchPrelDestinatairesCodePostalMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchPrelDestinatairesCodePostalMax.Text = "à"
        lcisearchPrelDestinatairesCodePostalMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lcisearchPrelDestinatairesCodePostalMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchPrelDestinatairesCodePostalMax.TextToControlDistance = 5
        '
        'lcisearchPrelDestinatairesBoutonActiver
        '
        lcisearchPrelDestinatairesBoutonActiver.AppearanceItemCaption.BackColor = System.Drawing.Color.Transparent
        ' UseBackColor must be True for the transparent caption background to apply.
        lcisearchPrelDestinatairesBoutonActiver.AppearanceItemCaption.Options.UseBackColor = True
        lcisearchPrelDestinatairesBoutonActiver.Control = sbsearchPrelDestinatairesBoutonActiver
        lcisearchPrelDestinatairesBoutonActiver.CustomizationFormText = "lcisearchVirementBeneficiairesActiver"
        ' The button column starts at x=555, right after the max items (306+249).
        lcisearchPrelDestinatairesBoutonActiver.Location = New System.Drawing.Point(555, 0)
        ' Equal max and min sizes fix the item at 92 by 33 under Custom constraints. The button
        ' itself is 88 by 29, leaving 2 px padding on each side.
        lcisearchPrelDestinatairesBoutonActiver.MaxSize = New System.Drawing.Size(92, 33)
        lcisearchPrelDestinatairesBoutonActiver.MinSize = New System.Drawing.Size(92, 33)
        lcisearchPrelDestinatairesBoutonActiver.Name = "lcisearchVirementBeneficiairesActiver"
        ' Size height 81 matches the three range rows stacked to the left (3 × 27).
        lcisearchPrelDestinatairesBoutonActiver.Size = New System.Drawing.Size(92, 81)
        lcisearchPrelDestinatairesBoutonActiver.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchPrelDestinatairesBoutonActiver.Text = "lcisearchVirementBeneficiairesActiver"
        lcisearchPrelDestinatairesBoutonActiver.TextSize = New System.Drawing.Size(0, 0)
        lcisearchPrelDestinatairesBoutonActiver.TextToControlDistance = 0
        ' Item caption hidden, because the button shows its own "Activer" text.
        lcisearchPrelDestinatairesBoutonActiver.TextVisible = False
        '
        'esisearchPrelDestinataires2
        '
        esisearchPrelDestinataires2.CustomizationFormText = "esisearchVirementBeneficiaires4"
        ' 11 px gap at x=373 to 384, as tall as the range group (117), separating the left column
        ' from the range group.
        esisearchPrelDestinataires2.Location = New System.Drawing.Point(373, 26)
        esisearchPrelDestinataires2.Name = "esisearchVirementBeneficiaires4"
        ' 373 + 11 = 384, exactly where the range group begins.
        esisearchPrelDestinataires2.Size = New System.Drawing.Size(11, 117)
        esisearchPrelDestinataires2.Text = "esisearchVirementBeneficiaires4"
        esisearchPrelDestinataires2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcisearchPrelDestinatairesAfficherUniquement
        '
        lcisearchPrelDestinatairesAfficherUniquement.Control = cesearchPrelDestinatairesAfficherUniquement
        lcisearchPrelDestinatairesAfficherUniquement.CustomizationFormText = "lcisearchPrelDestinatairesAfficherUniquement"
        ' Auto-debit row at y=57 (26+31), under the group row and above the left filler that
        ' starts at 79.
        lcisearchPrelDestinatairesAfficherUniquement.Location = New System.Drawing.Point(0, 57)
        lcisearchPrelDestinatairesAfficherUniquement.Name = "lcisearchPrelDestinatairesAfficherUniquement"
        ' 373 by 22: full left-column width, and 57+22 = 79 where the left filler begins.
        lcisearchPrelDestinatairesAfficherUniquement.Size = New System.Drawing.Size(373, 22)
        lcisearchPrelDestinatairesAfficherUniquement.Text = "lcisearchPrelDestinatairesAfficherUniquement"
        lcisearchPrelDestinatairesAfficherUniquement.TextSize = New System.Drawing.Size(0, 0)
        lcisearchPrelDestinatairesAfficherUniquement.TextToControlDistance = 0
        ' Item caption hidden, because the check box shows its own caption.
        lcisearchPrelDestinatairesAfficherUniquement.TextVisible = False
        '
        'pcsearchPrelDestinataires
        '
        pcsearchPrelDestinataires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The layout control is the panel's only child. Fill docking on both lets the panel decide
        ' the layout control's size, and the panel follows kpSearch_42.
        pcsearchPrelDestinataires.Controls.Add(lcsearchPrelDestinataires)
        ' Fill docking makes the panel take all of kpSearch_42. Any other control in kpSearch_42
        ' shares that space according to its own docking.
        pcsearchPrelDestinataires.Dock = System.Windows.Forms.DockStyle.Fill
        pcsearchPrelDestinataires.Location = New System.Drawing.Point(0, 0)
        pcsearchPrelDestinataires.Name = "pcsearchPrelDestinataires"
        pcsearchPrelDestinataires.Size = New System.Drawing.Size(1164, 162)
        pcsearchPrelDestinataires.TabIndex = 14
        ' Attaching to kpSearch_42 makes the panel visible in the main form. It happens while both
        ' are still suspended, so nothing is laid out until the resume calls below.
        General.gfrmMainForm.kpSearch_42.Controls.Add(pcsearchPrelDestinataires)
        ' EndInit runs in the same order as BeginInit, starting with the layout control. Any
        ' component added to this panel needs its own BeginInit and EndInit pair in both lists.
        CType(lcsearchPrelDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout without forcing an immediate pass. The pass
        ' happens when the outer panel and host resume with True below.
        lcsearchPrelDestinataires.ResumeLayout(False)
        ' Ends init mode on each editor's Properties object, so the casing and length settings
        ' take effect together.
        CType(cesearchPrelDestinatairesAfficherUniquement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchPrelDestinatairesCodePostalMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchPrelDestinatairesCodePostalMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchPrelDestinatairesNomMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchPrelDestinatairesNomMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchPrelDestinatairesCodeDestinataireMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchPrelDestinatairesCodeDestinataireMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cesearchPrelDestinatairesPourLeGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ' Ending init on the groups and items lets the layout control apply the positions and size
        ' constraints given above.
        CType(lcgsearchPrelDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchPrelDestinatairesSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchPrelDestinatairesCePourLegroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchPrelDestinataires3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchPrelDestinatairesCboPourLegroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchPrelDestinataires1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchPrelDestinataires4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgsearchPrelDestinatairesRechercherVosDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchPrelDestinatairesCodeDestinataireMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchPrelDestinatairesCodeDestinataireMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchPrelDestinatairesNomMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchPrelDestinatairesNomMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchPrelDestinatairesCodePostalMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchPrelDestinatairesCodePostalMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchPrelDestinatairesBoutonActiver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchPrelDestinataires2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchPrelDestinatairesAfficherUniquement, System.ComponentModel.ISupportInitialize).EndInit()
        ' The outer panel's init ends last among the components, after everything it contains.
        CType(pcsearchPrelDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) performs the pending layout of the panel and, through fill docking,
        ' of the layout control inside it.
        pcsearchPrelDestinataires.ResumeLayout(True)
        ' Resuming the shared host last triggers one layout pass that includes the newly added
        ' panel.
        General.gfrmMainForm.kpSearch_42.ResumeLayout(True)

    End Sub

#End Region

End Module
