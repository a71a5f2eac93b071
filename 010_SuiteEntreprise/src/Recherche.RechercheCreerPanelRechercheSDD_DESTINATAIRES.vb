' Builds the recipient search panel in code and places it in the main form's kpSearch_SDD2 host.
' The panel holds a group checkbox with a drop-down list, a checkbox for showing only automatic
' direct debits, and a collapsible group with from/to ranges for recipient code and name plus an
' Activer button. The single procedure first creates every control and layout item into
' module-level fields. It then configures them between BeginInit/EndInit and
' SuspendLayout/ResumeLayout pairs, nests the layout control in a borderless panel and adds that
' panel to the host. It attaches no event handlers and adds no list items. Because the controls
' live in module fields rather than locals, each call replaces those references with a new set and
' adds one more panel to the host.
Imports System.String
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports System.Data.SqlDbType
Imports DevExpress.XtraEditors.Controls
Imports DevExpress
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList.ViewInfo
Imports System.Drawing
Imports TurboDLL
Imports System.Resources
Imports ComponentFactory.Krypton.Toolkit

Partial Module Recherche

#Region " CREER PANEL RECHERCHE "

#Region " SDD_DESTINATAIRES "

    '*********************************************************************************************************************************
    'Nom de la procedure : RechercheCreerPanelRechercheSDD_DESTINATAIRES
    'Objet de la procedure : On construit le panel suivant : rechercher vos destinataires
    '*********************************************************************************************************************************
    Private Sub RechercheCreerPanelRechercheSDD_DESTINATAIRES()

        ' *******************************************************************************
        ' Init du tableau layout (lcsearchEuroPrelDestinataires )
        ' *******************************************************************************

        lcsearchEuroPrelDestinataires = New DevExpress.XtraLayout.LayoutControl
        ' The fields are assigned here, not declared, so the controls stay reachable after this
        ' procedure returns. Every object is created before any property is set, because the later
        ' steps refer to each other: items point at editors, groups list items, and the layout
        ' control names its root group.
        cesearchEuroPrelDestinatairesAfficherUniquement = New DevExpress.XtraEditors.CheckEdit
        sbsearchEuroPrelDestinatairesBoutonActiver = New DevExpress.XtraEditors.SimpleButton
        tesearchEuroPrelDestinatairesNomMax = New ControlUtil.TextboxAlphaNum
        tesearchEuroPrelDestinatairesNomMin = New ControlUtil.TextboxAlphaNum
        tesearchEuroPrelDestinatairesCodeDestinataireMax = New ControlUtil.TextboxAlphaNum
        tesearchEuroPrelDestinatairesCodeDestinataireMin = New ControlUtil.TextboxAlphaNum
        cbosearchEuroPrelDestinatairesGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        cesearchEuroPrelDestinatairesPourLeGroupe = New DevExpress.XtraEditors.CheckEdit
        lcgsearchEuroPrelDestinataires = New DevExpress.XtraLayout.LayoutControlGroup
        esisearchEuroPrelDestinatairesSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem
        lcisearchEuroPrelDestinatairesCePourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchEuroPrelDestinatairesCboPourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem
        esisearchEuroPrelDestinataires1 = New DevExpress.XtraLayout.EmptySpaceItem
        esisearchEuroPrelDestinataires4 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgsearchEuroPrelDestinatairesRechercherVosDestinataires = New DevExpress.XtraLayout.LayoutControlGroup
        lcisearchEuroPrelDestinatairesCodeDestinataireMin = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchEuroPrelDestinatairesCodeDestinataireMax = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchEuroPrelDestinatairesNomMin = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchEuroPrelDestinatairesNomMax = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchEuroPrelDestinatairesBoutonActiver = New DevExpress.XtraLayout.LayoutControlItem
        esisearchEuroPrelDestinataires2 = New DevExpress.XtraLayout.EmptySpaceItem
        lcisearchEuroPrelDestinatairesAfficherUniquement = New DevExpress.XtraLayout.LayoutControlItem
        pcsearchEuroPrelDestinataires = New DevExpress.XtraEditors.PanelControl
        ' BeginInit runs on the layout control, on every layout item and group, on the Krypton
        ' combo itself and on the Properties of the checkboxes and text boxes, so property changes
        ' are batched until the matching EndInit. SuspendLayout on the layout control, the panel
        ' and the host stops a layout pass after each child is added. Each BeginInit has an
        ' EndInit below in the same order, so a new component needs both calls.
        CType(lcsearchEuroPrelDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        lcsearchEuroPrelDestinataires.SuspendLayout()
        CType(cesearchEuroPrelDestinatairesAfficherUniquement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchEuroPrelDestinatairesNomMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchEuroPrelDestinatairesNomMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchEuroPrelDestinatairesCodeDestinataireMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchEuroPrelDestinatairesCodeDestinataireMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cbosearchEuroPrelDestinatairesGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cesearchEuroPrelDestinatairesPourLeGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgsearchEuroPrelDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchEuroPrelDestinatairesSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchEuroPrelDestinatairesCePourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchEuroPrelDestinatairesCboPourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchEuroPrelDestinataires1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchEuroPrelDestinataires4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgsearchEuroPrelDestinatairesRechercherVosDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchEuroPrelDestinatairesCodeDestinataireMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchEuroPrelDestinatairesCodeDestinataireMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchEuroPrelDestinatairesNomMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchEuroPrelDestinatairesNomMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchEuroPrelDestinatairesBoutonActiver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchEuroPrelDestinataires2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchEuroPrelDestinatairesAfficherUniquement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcsearchEuroPrelDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        pcsearchEuroPrelDestinataires.SuspendLayout()
        ' The host from the main form is suspended as well, since the finished panel is added to
        ' it at the end; it is resumed last so the whole tree is laid out together.
        gfrmMainForm.kpSearch_SDD2.SuspendLayout()
        '
        'lcsearchEuroPrelDestinataires
        '
        lcsearchEuroPrelDestinataires.AllowCustomizationMenu = False
        ' Only the editors and the button are added as child controls. The layout items and groups
        ' are not controls: they reach the layout control through the Root group's item lists, and
        ' each item takes its editor through its Control property.
        lcsearchEuroPrelDestinataires.Controls.Add(cesearchEuroPrelDestinatairesAfficherUniquement)
        lcsearchEuroPrelDestinataires.Controls.Add(sbsearchEuroPrelDestinatairesBoutonActiver)
        lcsearchEuroPrelDestinataires.Controls.Add(tesearchEuroPrelDestinatairesNomMax)
        lcsearchEuroPrelDestinataires.Controls.Add(tesearchEuroPrelDestinatairesNomMin)
        lcsearchEuroPrelDestinataires.Controls.Add(tesearchEuroPrelDestinatairesCodeDestinataireMax)
        lcsearchEuroPrelDestinataires.Controls.Add(tesearchEuroPrelDestinatairesCodeDestinataireMin)
        lcsearchEuroPrelDestinataires.Controls.Add(cbosearchEuroPrelDestinatairesGroupe)
        lcsearchEuroPrelDestinataires.Controls.Add(cesearchEuroPrelDestinatairesPourLeGroupe)
        ' The layout control is docked to fill the panel, which in turn is docked to fill the
        ' host, so the 892 by 110 size set below is only the starting size before docking resizes
        ' it.
        lcsearchEuroPrelDestinataires.Dock = System.Windows.Forms.DockStyle.Fill
        lcsearchEuroPrelDestinataires.Location = New System.Drawing.Point(0, 0)
        ' The Name and Text strings of this control and of several items below use other wording
        ' (Virement, bénéficiaires, different numbers) than the field names, so any lookup by Name
        ' must use these strings, not the field names.
        lcsearchEuroPrelDestinataires.Name = "lcsearchEuroPrelDestinataires"
        ' With automatic tab ordering off, focus follows the TabIndex values set below: the group
        ' checkbox is 1, the group list 2, the automatic-debit checkbox 3, code from 4, code to 5,
        ' name from 6, name to 7, then Activer 10.
        lcsearchEuroPrelDestinataires.OptionsFocus.EnableAutoTabOrder = False
        ' Root ties the layout control to the group built below; every layout item reaches the
        ' layout control only through this group or the search group nested in it.
        lcsearchEuroPrelDestinataires.Root = lcgsearchEuroPrelDestinataires
        lcsearchEuroPrelDestinataires.Size = New System.Drawing.Size(892, 110)
        lcsearchEuroPrelDestinataires.TabIndex = 3
        lcsearchEuroPrelDestinataires.Text = "lcselectionVirementGroupeDeBenef"
        '
        'cesearchEuroPrelDestinatairesAfficherUniquement
        '
        cesearchEuroPrelDestinatairesAfficherUniquement.Location = New System.Drawing.Point(2, 59)
        ' On the editors, Location and Size are starting coordinates; once the layout control
        ' arranges them, each editor's position comes from its layout item, here the item at (0,
        ' 57) in the root group. The caption reads "show only automatic direct debits".
        cesearchEuroPrelDestinatairesAfficherUniquement.Name = "cesearchEuroPrelDestinatairesAfficherUniquement"
        cesearchEuroPrelDestinatairesAfficherUniquement.Properties.Caption = "Afficher uniquement les prélèvements auto."
        cesearchEuroPrelDestinatairesAfficherUniquement.Size = New System.Drawing.Size(257, 19)
        ' StyleController makes the editor take its appearance from the layout control; the
        ' Krypton combo below is not a DevExpress editor and is given none.
        cesearchEuroPrelDestinatairesAfficherUniquement.StyleController = lcsearchEuroPrelDestinataires
        cesearchEuroPrelDestinatairesAfficherUniquement.TabIndex = 3
        '
        'sbsearchEuroPrelDestinatairesBoutonActiver
        '
        sbsearchEuroPrelDestinatairesBoutonActiver.Location = New System.Drawing.Point(726, 52)
        sbsearchEuroPrelDestinatairesBoutonActiver.Name = "sbsearchEuroPrelDestinatairesBoutonActiver"
        sbsearchEuroPrelDestinatairesBoutonActiver.Size = New System.Drawing.Size(54, 31)
        sbsearchEuroPrelDestinatairesBoutonActiver.StyleController = lcsearchEuroPrelDestinataires
        ' At 10 this value leaves a gap after the name boxes (7), so Tab reaches the button only
        ' after all four range boxes.
        sbsearchEuroPrelDestinatairesBoutonActiver.TabIndex = 10
        sbsearchEuroPrelDestinatairesBoutonActiver.Text = "Activer"
        '
        'tesearchEuroPrelDestinatairesNomMax
        '
        tesearchEuroPrelDestinatairesNomMax.AutoriserCaractEspace = True
        tesearchEuroPrelDestinatairesNomMax.AutoriserCaractNonAlphaNum = True
        tesearchEuroPrelDestinatairesNomMax.AutoriserCaractNonAlphaNumSEPA = False
        ' New String(-1) {} is a zero-length array (upper bound -1), so the property holds an
        ' empty array rather than Nothing.
        tesearchEuroPrelDestinatairesNomMax.AutoriserCaractSpeciaux = New String(-1) {}
        tesearchEuroPrelDestinatairesNomMax.CharacterCasing = Nothing
        tesearchEuroPrelDestinatairesNomMax.Location = New System.Drawing.Point(570, 79)
        tesearchEuroPrelDestinatairesNomMax.MaxLength = 0
        tesearchEuroPrelDestinatairesNomMax.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchEuroPrelDestinatairesNomMax.Name = "tesearchEuroPrelDestinatairesNomMax"
        ' ChrW(0) as PasswordChar sets no masking character, so typed text is shown as entered.
        tesearchEuroPrelDestinatairesNomMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ' Properties.CharacterCasing Upper makes the editor turn typed letters into capitals, and
        ' Properties.MaxLength caps the name at 24 characters; the two code boxes use the same
        ' casing with a cap of 20.
        tesearchEuroPrelDestinatairesNomMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tesearchEuroPrelDestinatairesNomMax.Properties.MaxLength = 24
        tesearchEuroPrelDestinatairesNomMax.ReadOnlyTexte = False
        tesearchEuroPrelDestinatairesNomMax.Size = New System.Drawing.Size(152, 20)
        tesearchEuroPrelDestinatairesNomMax.StyleController = lcsearchEuroPrelDestinataires
        tesearchEuroPrelDestinatairesNomMax.TabIndex = 7
        tesearchEuroPrelDestinatairesNomMax.TextAlign = ""
        '
        'tesearchEuroPrelDestinatairesNomMin
        '
        tesearchEuroPrelDestinatairesNomMin.AutoriserCaractEspace = True
        tesearchEuroPrelDestinatairesNomMin.AutoriserCaractNonAlphaNum = True
        tesearchEuroPrelDestinatairesNomMin.AutoriserCaractNonAlphaNumSEPA = False
        tesearchEuroPrelDestinatairesNomMin.AutoriserCaractSpeciaux = New String(-1) {}
        tesearchEuroPrelDestinatairesNomMin.CharacterCasing = Nothing
        ' The from boxes start at x 382 and the to boxes at x 570 in the layout control; the name
        ' boxes sit one row below the code boxes, at y 79 against 52.
        tesearchEuroPrelDestinatairesNomMin.Location = New System.Drawing.Point(382, 79)
        tesearchEuroPrelDestinatairesNomMin.MaxLength = 0
        tesearchEuroPrelDestinatairesNomMin.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchEuroPrelDestinatairesNomMin.Name = "tesearchEuroPrelDestinatairesNomMin"
        tesearchEuroPrelDestinatairesNomMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchEuroPrelDestinatairesNomMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tesearchEuroPrelDestinatairesNomMin.Properties.MaxLength = 24
        tesearchEuroPrelDestinatairesNomMin.ReadOnlyTexte = False
        tesearchEuroPrelDestinatairesNomMin.Size = New System.Drawing.Size(170, 20)
        tesearchEuroPrelDestinatairesNomMin.StyleController = lcsearchEuroPrelDestinataires
        tesearchEuroPrelDestinatairesNomMin.TabIndex = 6
        tesearchEuroPrelDestinatairesNomMin.TextAlign = ""
        '
        'tesearchEuroPrelDestinatairesCodeDestinataireMax
        '
        tesearchEuroPrelDestinatairesCodeDestinataireMax.AutoriserCaractEspace = True
        tesearchEuroPrelDestinatairesCodeDestinataireMax.AutoriserCaractNonAlphaNum = True
        tesearchEuroPrelDestinatairesCodeDestinataireMax.AutoriserCaractNonAlphaNumSEPA = False
        tesearchEuroPrelDestinatairesCodeDestinataireMax.AutoriserCaractSpeciaux = New String(-1) {}
        tesearchEuroPrelDestinatairesCodeDestinataireMax.CharacterCasing = Nothing
        tesearchEuroPrelDestinatairesCodeDestinataireMax.Location = New System.Drawing.Point(570, 52)
        tesearchEuroPrelDestinatairesCodeDestinataireMax.MaxLength = 0
        tesearchEuroPrelDestinatairesCodeDestinataireMax.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchEuroPrelDestinatairesCodeDestinataireMax.Name = "tesearchEuroPrelDestinatairesCodeDestinataireMax"
        tesearchEuroPrelDestinatairesCodeDestinataireMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchEuroPrelDestinatairesCodeDestinataireMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' Both code boxes share this 20-character cap, so the two ends of a code range accept the
        ' same lengths.
        tesearchEuroPrelDestinatairesCodeDestinataireMax.Properties.MaxLength = 20
        tesearchEuroPrelDestinatairesCodeDestinataireMax.ReadOnlyTexte = False
        tesearchEuroPrelDestinatairesCodeDestinataireMax.Size = New System.Drawing.Size(152, 20)
        tesearchEuroPrelDestinatairesCodeDestinataireMax.StyleController = lcsearchEuroPrelDestinataires
        tesearchEuroPrelDestinatairesCodeDestinataireMax.TabIndex = 5
        tesearchEuroPrelDestinatairesCodeDestinataireMax.TextAlign = ""
        '
        'tesearchEuroPrelDestinatairesCodeDestinataireMin
        '
        tesearchEuroPrelDestinatairesCodeDestinataireMin.AutoriserCaractEspace = True
        tesearchEuroPrelDestinatairesCodeDestinataireMin.AutoriserCaractNonAlphaNum = True
        tesearchEuroPrelDestinatairesCodeDestinataireMin.AutoriserCaractNonAlphaNumSEPA = False
        tesearchEuroPrelDestinatairesCodeDestinataireMin.AutoriserCaractSpeciaux = New String(-1) {}
        tesearchEuroPrelDestinatairesCodeDestinataireMin.CharacterCasing = Nothing
        tesearchEuroPrelDestinatairesCodeDestinataireMin.Location = New System.Drawing.Point(382, 52)
        tesearchEuroPrelDestinatairesCodeDestinataireMin.MaxLength = 0
        tesearchEuroPrelDestinatairesCodeDestinataireMin.MinimumSize = New System.Drawing.Size(80, 0)
        tesearchEuroPrelDestinatairesCodeDestinataireMin.Name = "tesearchEuroPrelDestinatairesCodeDestinataireMin"
        tesearchEuroPrelDestinatairesCodeDestinataireMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tesearchEuroPrelDestinatairesCodeDestinataireMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tesearchEuroPrelDestinatairesCodeDestinataireMin.Properties.MaxLength = 20
        tesearchEuroPrelDestinatairesCodeDestinataireMin.ReadOnlyTexte = False
        tesearchEuroPrelDestinatairesCodeDestinataireMin.Size = New System.Drawing.Size(170, 20)
        tesearchEuroPrelDestinatairesCodeDestinataireMin.StyleController = lcsearchEuroPrelDestinataires
        tesearchEuroPrelDestinatairesCodeDestinataireMin.TabIndex = 4
        tesearchEuroPrelDestinatairesCodeDestinataireMin.TextAlign = ""
        '
        'cbosearchEuroPrelDestinatairesGroupe
        '
        cbosearchEuroPrelDestinatairesGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cbosearchEuroPrelDestinatairesGroupe.DropDownWidth = 134
        cbosearchEuroPrelDestinatairesGroupe.Location = New System.Drawing.Point(113, 30)
        ' The 100-pixel minimum width keeps the combo from being squeezed narrower than that, even
        ' though its layout item never goes below 150.
        cbosearchEuroPrelDestinatairesGroupe.MinimumSize = New System.Drawing.Size(100, 0)
        cbosearchEuroPrelDestinatairesGroupe.Name = "cbosearchEuroPrelDestinatairesGroupe"
        cbosearchEuroPrelDestinatairesGroupe.Size = New System.Drawing.Size(146, 21)
        ' TabIndex 2 follows the "Pour le groupe :" checkbox at 1, so Tab moves from that checkbox
        ' straight into the list.
        cbosearchEuroPrelDestinatairesGroupe.TabIndex = 2
        '
        'cesearchEuroPrelDestinatairesPourLeGroupe
        '
        cesearchEuroPrelDestinatairesPourLeGroupe.Location = New System.Drawing.Point(2, 31)
        cesearchEuroPrelDestinatairesPourLeGroupe.MinimumSize = New System.Drawing.Size(100, 0)
        cesearchEuroPrelDestinatairesPourLeGroupe.Name = "cesearchEuroPrelDestinatairesPourLeGroupe"
        cesearchEuroPrelDestinatairesPourLeGroupe.Properties.Caption = "Pour le groupe :"
        cesearchEuroPrelDestinatairesPourLeGroupe.Size = New System.Drawing.Size(107, 19)
        cesearchEuroPrelDestinatairesPourLeGroupe.StyleController = lcsearchEuroPrelDestinataires
        cesearchEuroPrelDestinatairesPourLeGroupe.TabIndex = 1
        '
        'lcgsearchEuroPrelDestinataires
        '
        lcgsearchEuroPrelDestinataires.CustomizationFormText = "Root"
        ' The root group draws no border and hides its caption (TextVisible False below), so the
        ' nested "Rechercher vos destinataires" group is the only framed group.
        lcgsearchEuroPrelDestinataires.GroupBordersVisible = False
        ' Root layout on the 892 by 110 area: the heading strip takes (0,0), 794 wide and 26 high.
        ' Below it the left column is 261 wide: checkbox item 111 plus list item 150 at y 26, the
        ' automatic-debit checkbox at y 57 (26 + 31), and a filler from y 80 to 110. An 11-wide
        ' spacer at x 261 moves the search group to x 272, whose 522 width ends at 794, and the
        ' 98-wide right filler closes at 892. Moving or resizing one item means keeping these
        ' sums.
        lcgsearchEuroPrelDestinataires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esisearchEuroPrelDestinatairesSelectionnezVosCriteres, lcisearchEuroPrelDestinatairesCePourLeGroupe, lcisearchEuroPrelDestinatairesCboPourLeGroupe, esisearchEuroPrelDestinataires1, esisearchEuroPrelDestinataires4, lcgsearchEuroPrelDestinatairesRechercherVosDestinataires, esisearchEuroPrelDestinataires2, lcisearchEuroPrelDestinatairesAfficherUniquement})
        lcgsearchEuroPrelDestinataires.Location = New System.Drawing.Point(0, 0)
        lcgsearchEuroPrelDestinataires.Name = "Root"
        lcgsearchEuroPrelDestinataires.Size = New System.Drawing.Size(892, 110)
        lcgsearchEuroPrelDestinataires.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgsearchEuroPrelDestinataires.Text = "Root"
        lcgsearchEuroPrelDestinataires.TextVisible = False
        '
        'esisearchEuroPrelDestinatairesSelectionnezVosCriteres
        '
        esisearchEuroPrelDestinatairesSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        esisearchEuroPrelDestinatairesSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esisearchEuroPrelDestinatairesSelectionnezVosCriteres.CustomizationFormText = "esisearchVirementDestinatairesSelectionnezVosCriteres"
        esisearchEuroPrelDestinatairesSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        ' A maximum width of 0 leaves the width unconstrained, while a minimum and maximum height
        ' of 26 pin the heading row at 26 pixels; the Custom constraint type makes the layout
        ' apply these bounds.
        esisearchEuroPrelDestinatairesSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 26)
        esisearchEuroPrelDestinatairesSelectionnezVosCriteres.MinSize = New System.Drawing.Size(10, 26)
        esisearchEuroPrelDestinatairesSelectionnezVosCriteres.Name = "esisearchVirementDestinatairesSelectionnezVosCriteres"
        esisearchEuroPrelDestinatairesSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        esisearchEuroPrelDestinatairesSelectionnezVosCriteres.Size = New System.Drawing.Size(794, 26)
        esisearchEuroPrelDestinatairesSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchEuroPrelDestinatairesSelectionnezVosCriteres.Text = "Sélectionnez vos critères de recherche"
        ' The 92-pixel text width matches the label width of the code and name items inside the
        ' search group.
        esisearchEuroPrelDestinatairesSelectionnezVosCriteres.TextSize = New System.Drawing.Size(92, 0)
        esisearchEuroPrelDestinatairesSelectionnezVosCriteres.TextVisible = True
        '
        'lcisearchEuroPrelDestinatairesCePourLeGroupe
        '
        lcisearchEuroPrelDestinatairesCePourLeGroupe.Control = cesearchEuroPrelDestinatairesPourLeGroupe
        lcisearchEuroPrelDestinatairesCePourLeGroupe.CustomizationFormText = "lcisearchVirementDestinatairescePourLegroupe"
        lcisearchEuroPrelDestinatairesCePourLeGroupe.Location = New System.Drawing.Point(0, 26)
        ' Equal minimum and maximum sizes of 111 by 31 fix the checkbox item. Its 3-pixel top
        ' spacing, against 2 on the list item, sets where each editor sits vertically within the
        ' 31-pixel row.
        lcisearchEuroPrelDestinatairesCePourLeGroupe.MaxSize = New System.Drawing.Size(111, 31)
        lcisearchEuroPrelDestinatairesCePourLeGroupe.MinSize = New System.Drawing.Size(111, 31)
        lcisearchEuroPrelDestinatairesCePourLeGroupe.Name = "lcisearchVirementDestinatairescePourLegroupe"
        lcisearchEuroPrelDestinatairesCePourLeGroupe.Size = New System.Drawing.Size(111, 31)
        lcisearchEuroPrelDestinatairesCePourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroPrelDestinatairesCePourLeGroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        lcisearchEuroPrelDestinatairesCePourLeGroupe.Text = "lcisearchVirementDestinatairescePourLegroupe"
        lcisearchEuroPrelDestinatairesCePourLeGroupe.TextSize = New System.Drawing.Size(0, 0)
        lcisearchEuroPrelDestinatairesCePourLeGroupe.TextToControlDistance = 0
        lcisearchEuroPrelDestinatairesCePourLeGroupe.TextVisible = False
        '
        'lcisearchEuroPrelDestinatairesCboPourLeGroupe
        '
        lcisearchEuroPrelDestinatairesCboPourLeGroupe.Control = cbosearchEuroPrelDestinatairesGroupe
        lcisearchEuroPrelDestinatairesCboPourLeGroupe.CustomizationFormText = "lcisearchVirementDestinatairescboPourLegroupe"
        lcisearchEuroPrelDestinatairesCboPourLeGroupe.Location = New System.Drawing.Point(111, 26)
        ' The list item can grow from 150 to 275 wide; with the checkbox item fixed at 111, the
        ' left column ranges from 261 to 386 wide.
        lcisearchEuroPrelDestinatairesCboPourLeGroupe.MaxSize = New System.Drawing.Size(275, 31)
        lcisearchEuroPrelDestinatairesCboPourLeGroupe.MinSize = New System.Drawing.Size(150, 31)
        lcisearchEuroPrelDestinatairesCboPourLeGroupe.Name = "lcisearchVirementDestinatairescboPourLegroupe"
        lcisearchEuroPrelDestinatairesCboPourLeGroupe.Size = New System.Drawing.Size(150, 31)
        lcisearchEuroPrelDestinatairesCboPourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroPrelDestinatairesCboPourLeGroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
        lcisearchEuroPrelDestinatairesCboPourLeGroupe.Text = "lcisearchVirementDestinatairescboPourLegroupe"
        lcisearchEuroPrelDestinatairesCboPourLeGroupe.TextSize = New System.Drawing.Size(0, 0)
        lcisearchEuroPrelDestinatairesCboPourLeGroupe.TextToControlDistance = 0
        lcisearchEuroPrelDestinatairesCboPourLeGroupe.TextVisible = False
        '
        'esisearchEuroPrelDestinataires1
        '
        esisearchEuroPrelDestinataires1.CustomizationFormText = "esisearchVirementDestinataires2"
        ' This bottom-left filler runs from y 80 to the 110-pixel bottom of the root, so the left
        ' column matches the search group's height.
        esisearchEuroPrelDestinataires1.Location = New System.Drawing.Point(0, 80)
        esisearchEuroPrelDestinataires1.Name = "esisearchVirementDestinataires2"
        esisearchEuroPrelDestinataires1.Size = New System.Drawing.Size(261, 30)
        esisearchEuroPrelDestinataires1.Text = "esisearchVirementDestinataires2"
        esisearchEuroPrelDestinataires1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esisearchEuroPrelDestinataires4
        '
        esisearchEuroPrelDestinataires4.CustomizationFormText = "esisearchVirementDestinataires1"
        esisearchEuroPrelDestinataires4.Location = New System.Drawing.Point(794, 0)
        ' A custom minimum of 1 by 1 lets this right-hand filler shrink almost to nothing, so it
        ' can take or give up width when the host is resized.
        esisearchEuroPrelDestinataires4.MinSize = New System.Drawing.Size(1, 1)
        esisearchEuroPrelDestinataires4.Name = "esisearchVirementDestinataires1"
        esisearchEuroPrelDestinataires4.Size = New System.Drawing.Size(98, 110)
        esisearchEuroPrelDestinataires4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchEuroPrelDestinataires4.Text = "esisearchVirementDestinataires1"
        esisearchEuroPrelDestinataires4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgsearchEuroPrelDestinatairesRechercherVosDestinataires
        '
        lcgsearchEuroPrelDestinatairesRechercherVosDestinataires.CustomizationFormText = "Rechercher vos bénéficiaires"
        lcgsearchEuroPrelDestinatairesRechercherVosDestinataires.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        ' The expand button placed after the caption lets the user collapse the group, hiding the
        ' four range boxes and the Activer button.
        lcgsearchEuroPrelDestinatairesRechercherVosDestinataires.ExpandButtonVisible = True
        lcgsearchEuroPrelDestinatairesRechercherVosDestinataires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lcisearchEuroPrelDestinatairesCodeDestinataireMin, lcisearchEuroPrelDestinatairesCodeDestinataireMax, lcisearchEuroPrelDestinatairesNomMin, lcisearchEuroPrelDestinatairesNomMax, lcisearchEuroPrelDestinatairesBoutonActiver})
        ' x 272 is the 261-pixel left column plus the 11-pixel spacer; the 522-pixel width puts
        ' the group's right edge at 794, where the right filler starts.
        lcgsearchEuroPrelDestinatairesRechercherVosDestinataires.Location = New System.Drawing.Point(272, 26)
        lcgsearchEuroPrelDestinatairesRechercherVosDestinataires.Name = "lcgsearchVirementDestinatairesRechercherVosBenef"
        ' Padding is 9 on the left and right and 1 on the top and bottom; the items inside use 498
        ' pixels of width (270 + 170 + 58).
        lcgsearchEuroPrelDestinatairesRechercherVosDestinataires.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgsearchEuroPrelDestinatairesRechercherVosDestinataires.Size = New System.Drawing.Size(522, 84)
        lcgsearchEuroPrelDestinatairesRechercherVosDestinataires.Text = "Rechercher vos destinataires"
        '
        'lcisearchEuroPrelDestinatairesCodeDestinataireMin
        '
        lcisearchEuroPrelDestinatairesCodeDestinataireMin.Control = tesearchEuroPrelDestinatairesCodeDestinataireMin
        ' MiddleCenter centres the editor within the control area of its item.
        lcisearchEuroPrelDestinatairesCodeDestinataireMin.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        lcisearchEuroPrelDestinatairesCodeDestinataireMin.CustomizationFormText = "Code bénéficiaire :"
        lcisearchEuroPrelDestinatairesCodeDestinataireMin.Location = New System.Drawing.Point(0, 0)
        ' Each from item may be 270 to 300 wide and each to item 170 wide, up to 200 for codes and
        ' 300 for names, with a minimum height of 27; the Custom type makes the layout use these
        ' bounds.
        lcisearchEuroPrelDestinatairesCodeDestinataireMin.MaxSize = New System.Drawing.Size(300, 27)
        lcisearchEuroPrelDestinatairesCodeDestinataireMin.MinSize = New System.Drawing.Size(270, 27)
        lcisearchEuroPrelDestinatairesCodeDestinataireMin.Name = "lcisearchVirementDestinatairesCodeDestinataireMin"
        lcisearchEuroPrelDestinatairesCodeDestinataireMin.Size = New System.Drawing.Size(270, 27)
        lcisearchEuroPrelDestinatairesCodeDestinataireMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroPrelDestinatairesCodeDestinataireMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        ' Text is the visible label; the CustomizationFormText above still reads "Code
        ' bénéficiaire :" and appears only in the layout customization form.
        lcisearchEuroPrelDestinatairesCodeDestinataireMin.Text = "Code destinataire :"
        ' Both from items use a 92-pixel label column, so the code and name boxes start at the
        ' same x (382 in the layout control).
        lcisearchEuroPrelDestinatairesCodeDestinataireMin.TextSize = New System.Drawing.Size(92, 13)
        '
        'lcisearchEuroPrelDestinatairesCodeDestinataireMax
        '
        lcisearchEuroPrelDestinatairesCodeDestinataireMax.Control = tesearchEuroPrelDestinatairesCodeDestinataireMax
        lcisearchEuroPrelDestinatairesCodeDestinataireMax.CustomizationFormText = "à"
        lcisearchEuroPrelDestinatairesCodeDestinataireMax.Location = New System.Drawing.Point(270, 0)
        lcisearchEuroPrelDestinatairesCodeDestinataireMax.MaxSize = New System.Drawing.Size(200, 27)
        lcisearchEuroPrelDestinatairesCodeDestinataireMax.MinSize = New System.Drawing.Size(170, 27)
        lcisearchEuroPrelDestinatairesCodeDestinataireMax.Name = "lcisearchVirementDestinatairesCodeDestinataireMax"
        lcisearchEuroPrelDestinatairesCodeDestinataireMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchEuroPrelDestinatairesCodeDestinataireMax.Size = New System.Drawing.Size(170, 27)
        lcisearchEuroPrelDestinatairesCodeDestinataireMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroPrelDestinatairesCodeDestinataireMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchEuroPrelDestinatairesCodeDestinataireMax.Text = "à"
        ' AutoSize text mode gives the "à" label its own 6-pixel width instead of the shared
        ' 92-pixel column; the 5-pixel left padding and TextToControlDistance 5 then place the to
        ' box just after it.
        lcisearchEuroPrelDestinatairesCodeDestinataireMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lcisearchEuroPrelDestinatairesCodeDestinataireMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchEuroPrelDestinatairesCodeDestinataireMax.TextToControlDistance = 5
        '
        'lcisearchEuroPrelDestinatairesNomMin
        '
        lcisearchEuroPrelDestinatairesNomMin.Control = tesearchEuroPrelDestinatairesNomMin
        lcisearchEuroPrelDestinatairesNomMin.CustomizationFormText = "Nom :"
        lcisearchEuroPrelDestinatairesNomMin.Location = New System.Drawing.Point(0, 27)
        lcisearchEuroPrelDestinatairesNomMin.MaxSize = New System.Drawing.Size(300, 27)
        lcisearchEuroPrelDestinatairesNomMin.MinSize = New System.Drawing.Size(270, 27)
        lcisearchEuroPrelDestinatairesNomMin.Name = "lcisearchVirementDestinatairesNomMin"
        ' The name row is 29 high against 27 for the code row, so together the two rows are 56
        ' high, the height given to the Activer item beside them.
        lcisearchEuroPrelDestinatairesNomMin.Size = New System.Drawing.Size(270, 29)
        lcisearchEuroPrelDestinatairesNomMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroPrelDestinatairesNomMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchEuroPrelDestinatairesNomMin.Text = "Nom :"
        lcisearchEuroPrelDestinatairesNomMin.TextSize = New System.Drawing.Size(92, 13)
        '
        'lcisearchEuroPrelDestinatairesNomMax
        '
        lcisearchEuroPrelDestinatairesNomMax.Control = tesearchEuroPrelDestinatairesNomMax
        lcisearchEuroPrelDestinatairesNomMax.CustomizationFormText = "à"
        lcisearchEuroPrelDestinatairesNomMax.Location = New System.Drawing.Point(270, 27)
        lcisearchEuroPrelDestinatairesNomMax.MaxSize = New System.Drawing.Size(300, 27)
        lcisearchEuroPrelDestinatairesNomMax.MinSize = New System.Drawing.Size(170, 27)
        lcisearchEuroPrelDestinatairesNomMax.Name = "lcisearchVirementDestinatairesNomMax"
        lcisearchEuroPrelDestinatairesNomMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchEuroPrelDestinatairesNomMax.Size = New System.Drawing.Size(170, 29)
        lcisearchEuroPrelDestinatairesNomMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroPrelDestinatairesNomMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchEuroPrelDestinatairesNomMax.Text = "à"
        lcisearchEuroPrelDestinatairesNomMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lcisearchEuroPrelDestinatairesNomMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchEuroPrelDestinatairesNomMax.TextToControlDistance = 5
        '
        'lcisearchEuroPrelDestinatairesBoutonActiver
        '
        lcisearchEuroPrelDestinatairesBoutonActiver.Control = sbsearchEuroPrelDestinatairesBoutonActiver
        lcisearchEuroPrelDestinatairesBoutonActiver.CustomizationFormText = "lcisearchVirementDestinatairesActiver"
        ' x 440 is the 270-pixel from item plus the 170-pixel to item, so the button sits to the
        ' right of both ranges. Its 58 by 56 size spans both the code row and the name row.
        lcisearchEuroPrelDestinatairesBoutonActiver.Location = New System.Drawing.Point(440, 0)
        lcisearchEuroPrelDestinatairesBoutonActiver.MaxSize = New System.Drawing.Size(106, 35)
        lcisearchEuroPrelDestinatairesBoutonActiver.MinSize = New System.Drawing.Size(58, 35)
        lcisearchEuroPrelDestinatairesBoutonActiver.Name = "lcisearchVirementDestinatairesActiver"
        lcisearchEuroPrelDestinatairesBoutonActiver.Size = New System.Drawing.Size(58, 56)
        lcisearchEuroPrelDestinatairesBoutonActiver.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroPrelDestinatairesBoutonActiver.Text = "lcisearchVirementDestinatairesActiver"
        lcisearchEuroPrelDestinatairesBoutonActiver.TextSize = New System.Drawing.Size(0, 0)
        lcisearchEuroPrelDestinatairesBoutonActiver.TextToControlDistance = 0
        lcisearchEuroPrelDestinatairesBoutonActiver.TextVisible = False
        '
        'esisearchEuroPrelDestinataires2
        '
        esisearchEuroPrelDestinataires2.CustomizationFormText = "esisearchVirementDestinataires4"
        esisearchEuroPrelDestinataires2.Location = New System.Drawing.Point(261, 26)
        ' The width is fixed at 11 by equal minimum and maximum, and a maximum height of 0 leaves
        ' the height free, which keeps a constant gap between the left column and the search
        ' group.
        esisearchEuroPrelDestinataires2.MaxSize = New System.Drawing.Size(11, 0)
        esisearchEuroPrelDestinataires2.MinSize = New System.Drawing.Size(11, 10)
        esisearchEuroPrelDestinataires2.Name = "esisearchVirementDestinataires4"
        esisearchEuroPrelDestinataires2.Size = New System.Drawing.Size(11, 84)
        esisearchEuroPrelDestinataires2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchEuroPrelDestinataires2.Text = "esisearchVirementDestinataires4"
        esisearchEuroPrelDestinataires2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcisearchEuroPrelDestinatairesAfficherUniquement
        '
        lcisearchEuroPrelDestinatairesAfficherUniquement.Control = cesearchEuroPrelDestinatairesAfficherUniquement
        lcisearchEuroPrelDestinatairesAfficherUniquement.CustomizationFormText = "lcisearchPrelDestinatairesAfficherUniquement"
        ' Placed at y 57 under the group row (26 + 31) and 23 high, it ends at y 80, where the
        ' bottom filler begins; it keeps the default size constraints.
        lcisearchEuroPrelDestinatairesAfficherUniquement.Location = New System.Drawing.Point(0, 57)
        lcisearchEuroPrelDestinatairesAfficherUniquement.Name = "lcisearchPrelDestinatairesAfficherUniquement"
        lcisearchEuroPrelDestinatairesAfficherUniquement.Size = New System.Drawing.Size(261, 23)
        lcisearchEuroPrelDestinatairesAfficherUniquement.Text = "lcisearchPrelDestinatairesAfficherUniquement"
        lcisearchEuroPrelDestinatairesAfficherUniquement.TextSize = New System.Drawing.Size(0, 0)
        lcisearchEuroPrelDestinatairesAfficherUniquement.TextToControlDistance = 0
        lcisearchEuroPrelDestinatairesAfficherUniquement.TextVisible = False
        '
        'pcsearchEuroPrelDestinataires
        '
        pcsearchEuroPrelDestinataires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcsearchEuroPrelDestinataires.Controls.Add(lcsearchEuroPrelDestinataires)
        pcsearchEuroPrelDestinataires.Dock = System.Windows.Forms.DockStyle.Fill
        pcsearchEuroPrelDestinataires.Location = New System.Drawing.Point(0, 0)
        pcsearchEuroPrelDestinataires.Name = "pcsearchEuroPrelDestinataires"
        pcsearchEuroPrelDestinataires.Size = New System.Drawing.Size(892, 110)
        pcsearchEuroPrelDestinataires.TabIndex = 14
        '
        'kpSearch_SDD2
        '
        gfrmMainForm.kpSearch_SDD2.Controls.Add(pcsearchEuroPrelDestinataires)
        ' These EndInit calls mirror the BeginInit calls above one for one. The layout control
        ' resumes with False, so it performs no layout at this point and leaves that to the
        ' ResumeLayout(True) calls at the end.
        CType(lcsearchEuroPrelDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        lcsearchEuroPrelDestinataires.ResumeLayout(False)
        CType(cesearchEuroPrelDestinatairesAfficherUniquement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchEuroPrelDestinatairesNomMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchEuroPrelDestinatairesNomMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchEuroPrelDestinatairesCodeDestinataireMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchEuroPrelDestinatairesCodeDestinataireMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cbosearchEuroPrelDestinatairesGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cesearchEuroPrelDestinatairesPourLeGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgsearchEuroPrelDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchEuroPrelDestinatairesSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchEuroPrelDestinatairesCePourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchEuroPrelDestinatairesCboPourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchEuroPrelDestinataires1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchEuroPrelDestinataires4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgsearchEuroPrelDestinatairesRechercherVosDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchEuroPrelDestinatairesCodeDestinataireMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchEuroPrelDestinatairesCodeDestinataireMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchEuroPrelDestinatairesNomMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchEuroPrelDestinatairesNomMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchEuroPrelDestinatairesBoutonActiver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchEuroPrelDestinataires2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchEuroPrelDestinatairesAfficherUniquement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcsearchEuroPrelDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel resumes before the host, and the host's ResumeLayout(True) then carries out
        ' its pending layout with the finished panel in place.
        pcsearchEuroPrelDestinataires.ResumeLayout(True)
        gfrmMainForm.kpSearch_SDD2.ResumeLayout(True)

    End Sub 'RechercheCreerPanelRechercheSDD_DESTINATAIRES

#End Region

#End Region

End Module
