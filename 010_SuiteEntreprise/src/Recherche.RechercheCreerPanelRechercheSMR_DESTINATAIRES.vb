' Builds the search criteria panel at run time and places it in the main form's kpSearch_SMR2
' container. The panel holds a checkbox with a drop-down list for choosing a group, three pairs of
' lower- and upper-bound text boxes (destination code, name, bank) and an "Activer" button, all
' arranged by a DevExpress layout control. The procedure first creates every control and layout
' item into module-level fields. It then opens an ISupportInitialize scope on each component and
' suspends layout, sets properties, and nests the items into a root group and an inner collapsible
' group. Finally it docks everything into a borderless panel added to the host and closes the init
' scopes and layout suspensions in the same order they were opened.
Option Strict Off
Option Explicit On

Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes
Imports TurboDLL.Securite
Imports TurboDLL.Outils
Imports TurboDLL.CommandesTbo
Imports TurboDLL.SQL
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports Microsoft.VisualBasic
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports System.Data.OleDb
Imports ClassImpression

Partial Module Recherche

#Region "Formulaire Recherche"

#Region "SMR DESTINATAIRES"

    ''' <summary>
    ''' General.gfrmMainForm and its kpSearch_SMR2 container must exist before this is called,
    ''' because the host is dereferenced both to suspend its layout and to receive the new panel.
    ''' Each call assigns fresh instances to the same module fields and adds one more panel to the
    ''' host, so afterwards the fields refer only to the controls from the latest call. The method
    ''' attaches no event handlers to any control and adds no entries to the group list.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheSMR_DESTINATAIRES()

        ' Every control, layout item and group is created before any property is set, because the
        ' assignments below cross-reference them: Root points to the root group, each item's
        ' Control points to an editor, and editors point back to the layout control as
        ' StyleController.
        lcsearchSMRDestinataires = New DevExpress.XtraLayout.LayoutControl()
        sbsearchSMRDestinatairesBoutonActiver = New DevExpress.XtraEditors.SimpleButton()
        ' The six range editors come in Min/Max pairs. Each pair shares one row of the inner
        ' group, with the Min box on the left and the Max box to its right.
        tesearchSMRDestinatairesBanqueMax = New ControlUtil.TextboxAlphaNum()
        tesearchSMRDestinatairesBanqueMin = New ControlUtil.TextboxAlphaNum()
        tesearchSMRDestinatairesNomMax = New ControlUtil.TextboxAlphaNum()
        tesearchSMRDestinatairesNomMin = New ControlUtil.TextboxAlphaNum()
        tesearchSMRDestinatairesCodeDestinataireMax = New ControlUtil.TextboxAlphaNum()
        tesearchSMRDestinatairesCodeDestinataireMin = New ControlUtil.TextboxAlphaNum()
        ' This list comes from the Krypton toolkit rather than DevExpress. It is hosted by the
        ' layout control like the other editors, but no StyleController is assigned to it below.
        cbosearchSMRDestinatairesGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        cesearchSMRDestinatairesCePourLeGroupe = New DevExpress.XtraEditors.CheckEdit()
        ' The root group holds the heading, the group selector, the spacers and the inner group.
        ' The inner group created a few lines further down holds the six range items and the
        ' button.
        lcgsearchSMRDestinataires = New DevExpress.XtraLayout.LayoutControlGroup()
        esisearchSMRDestinatairesSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem()
        lcisearchSMRDestinatairesCePourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem()
        esisearchSMRDestinataire3 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcisearchSMRDestinatairesCboPourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem()
        esisearchSMRDestinataire1 = New DevExpress.XtraLayout.EmptySpaceItem()
        esisearchSMRDestinataire4 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcgsearchSMRDestinatairesRechercherVosDest = New DevExpress.XtraLayout.LayoutControlGroup()
        lcisearchSMRDestinatairesCodeDestMin = New DevExpress.XtraLayout.LayoutControlItem()
        lcisearchSMRDestinatairesCodeDestMax = New DevExpress.XtraLayout.LayoutControlItem()
        lcisearchSMRDestinatairesNomMin = New DevExpress.XtraLayout.LayoutControlItem()
        lcisearchSMRDestinatairesNomMax = New DevExpress.XtraLayout.LayoutControlItem()
        lcisearchSMRDestinatairesBanqueMin = New DevExpress.XtraLayout.LayoutControlItem()
        lcisearchSMRDestinatairesBanqueMax = New DevExpress.XtraLayout.LayoutControlItem()
        lcisearchSMRDestinatairesBoutonActiver = New DevExpress.XtraLayout.LayoutControlItem()
        esisearchSMRDestinataire2 = New DevExpress.XtraLayout.EmptySpaceItem()
        ' The borderless panel is the single child added to the host container, and it holds the
        ' layout control.
        pcsearchSMRDestinataires = New DevExpress.XtraEditors.PanelControl()
        ' Each BeginInit here is matched by an EndInit near the end of the method, in the same
        ' order. While a component is in this scope it can defer reacting to property changes, so
        ' the many assignments below are applied together when EndInit runs.
        CType(lcsearchSMRDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        lcsearchSMRDestinataires.SuspendLayout()
        ' For the text editors and the checkbox, the init scope is opened on their Properties
        ' object rather than the control, because the editor settings below (casing, maximum
        ' length, caption) are set through Properties.
        CType(tesearchSMRDestinatairesBanqueMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchSMRDestinatairesBanqueMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchSMRDestinatairesNomMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchSMRDestinatairesNomMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchSMRDestinatairesCodeDestinataireMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchSMRDestinatairesCodeDestinataireMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cesearchSMRDestinatairesCePourLeGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgsearchSMRDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchSMRDestinatairesSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchSMRDestinatairesCePourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchSMRDestinataire3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchSMRDestinatairesCboPourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchSMRDestinataire1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchSMRDestinataire4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgsearchSMRDestinatairesRechercherVosDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchSMRDestinatairesCodeDestMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchSMRDestinatairesCodeDestMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchSMRDestinatairesNomMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchSMRDestinatairesNomMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchSMRDestinatairesBanqueMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchSMRDestinatairesBanqueMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchSMRDestinatairesBoutonActiver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchSMRDestinataire2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcsearchSMRDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout of the panel and of the host is also suspended, so adding the layout control to
        ' the panel and the panel to the host does not trigger intermediate layout passes. Both
        ' are resumed with a pass only after every EndInit.
        pcsearchSMRDestinataires.SuspendLayout()
        General.gfrmMainForm.kpSearch_SMR2.SuspendLayout()

        ' 
        'lcsearchSMRDestinataires
        '
        With lcsearchSMRDestinataires
            ' The With target is spelled out in full here but it is the same object. Turning the
            ' customization menu off stops users from changing the arrangement set below through
            ' the layout control's right-click menu at run time.
            lcsearchSMRDestinataires.AllowCustomizationMenu = False

            ' Only the editors are added as child controls. Layout items and groups are not
            ' controls; they reach the layout control through the Root group assigned a few lines
            ' below.
            .Controls.Add(sbsearchSMRDestinatairesBoutonActiver)
            .Controls.Add(tesearchSMRDestinatairesBanqueMax)
            .Controls.Add(tesearchSMRDestinatairesBanqueMin)
            .Controls.Add(tesearchSMRDestinatairesNomMax)
            .Controls.Add(tesearchSMRDestinatairesNomMin)
            .Controls.Add(tesearchSMRDestinatairesCodeDestinataireMax)
            .Controls.Add(tesearchSMRDestinatairesCodeDestinataireMin)
            .Controls.Add(cbosearchSMRDestinatairesGroupe)
            .Controls.Add(cesearchSMRDestinatairesCePourLeGroupe)
            ' Dock Fill makes the layout control follow the panel's size, which in turn follows
            ' the host. Location and Size are therefore starting values; 1048 by 154 matches both
            ' the root group and the panel.
            .Dock = System.Windows.Forms.DockStyle.Fill
            .Location = New System.Drawing.Point(0, 0)
            .Name = "lcsearchSMRDestinataires"
            ' Assigning Root makes the root group, and through it every item and the inner group,
            ' the arrangement this layout control displays.
            .Root = lcgsearchSMRDestinataires
            .Size = New System.Drawing.Size(1048, 154)
            .TabIndex = 10
            .Text = "lcselectionDREGroupeDeDest"
            ' With automatic tab order off, Tab follows the TabIndex values set on each editor:
            ' checkbox 1, group list 2, code min 3, code max 4, name min 5, name max 6, bank min
            ' 7, bank max 8, button 9.
            .OptionsFocus.EnableAutoTabOrder = False
        End With

        '
        'sbsearchSMRDestinatairesBoutonActiver
        '
        With sbsearchSMRDestinatairesBoutonActiver
            ' This position is in layout control coordinates. The y of 58 matches the code boxes'
            ' row, but the final placement comes from the button's layout item, not from this
            ' value.
            .Location = New System.Drawing.Point(835, 58)
            .Name = "sbsearchSMRDestinatairesBoutonActiver"
            .Size = New System.Drawing.Size(88, 29)
            ' StyleController ties the button's appearance to the layout control, as is done for
            ' each DevExpress editor in this panel.
            .StyleController = lcsearchSMRDestinataires
            .TabIndex = 9
            .Text = "Activer"
        End With
        '
        'tesearchSMRDestinatairesBanqueMax
        '
        With tesearchSMRDestinatairesBanqueMax
            ' The same four character flags are set on all six range editors, so every Min and Max
            ' box is configured alike. Keep them identical when changing one, so both ends of a
            ' range accept the same input.
            .AutoriserCaractEspace = True
            .AutoriserCaractNonAlphaNum = True
            .AutoriserCaractNonAlphaNumSEPA = False
            ' An empty array, not Nothing, is given for the extra allowed characters.
            .AutoriserCaractSpeciaux = New String() {}
            ' The control-level CharacterCasing is set to Nothing, while
            ' Properties.CharacterCasing is set to Upper a few lines below. The Properties value
            ' is the DevExpress editor setting that converts typed letters to upper case.
            .CharacterCasing = Nothing
            .Location = New System.Drawing.Point(636, 112)
            ' The control-level MaxLength is 0, while Properties.MaxLength below sets the
            ' DevExpress editor's input limit. The bank bounds take up to 35 characters, and the
            ' name and code bounds up to 70.
            .MaxLength = 0
            .MinimumSize = New System.Drawing.Size(80, 0)
            .Name = "tesearchSMRDestinatairesBanqueMax"
            ' ChrW(0) as the password character means typed text is shown as is, without masking.
            .PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            .Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            ' At 35 characters, the bank bounds accept half the length of the name and code
            ' bounds.
            .Properties.MaxLength = 35
            .ReadOnlyTexte = False
            ' Max boxes start 195 wide and Min boxes 164 wide, with a minimum width of 80 for
            ' both. The actual widths come from the layout item sizes set further down.
            .Size = New System.Drawing.Size(195, 20)
            .StyleController = lcsearchSMRDestinataires
            .TabIndex = 8
            .TextAlign = ""
        End With
        '
        'tesearchSMRDestinatairesBanqueMin
        '
        With tesearchSMRDestinatairesBanqueMin
            .AutoriserCaractEspace = True
            .AutoriserCaractNonAlphaNum = True
            .AutoriserCaractNonAlphaNumSEPA = False
            .AutoriserCaractSpeciaux = New String() {}
            .CharacterCasing = Nothing
            ' The Min boxes sit at x 454 and the Max boxes at x 636. The rows are at y 58 (code),
            ' 85 (name) and 112 (bank), 27 apart, which matches the 27-pixel height of each range
            ' layout item.
            .Location = New System.Drawing.Point(454, 112)
            .MaxLength = 0
            .MinimumSize = New System.Drawing.Size(80, 0)
            .Name = "tesearchSMRDestinatairesBanqueMin"
            .PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            .Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            .Properties.MaxLength = 35
            .ReadOnlyTexte = False
            ' The bank Min box is 164 wide, like the other two Min boxes.
            .Size = New System.Drawing.Size(164, 20)
            .StyleController = lcsearchSMRDestinataires
            .TabIndex = 7
            .TextAlign = ""
        End With
        '
        'tesearchSMRDestinatairesNomMax
        '
        With tesearchSMRDestinatairesNomMax
            .AutoriserCaractEspace = True
            .AutoriserCaractNonAlphaNum = True
            .AutoriserCaractNonAlphaNumSEPA = False
            .AutoriserCaractSpeciaux = New String() {}
            .CharacterCasing = Nothing
            ' The name row sits at y 85, one 27-pixel row below the code row at 58.
            .Location = New System.Drawing.Point(636, 85)
            .MaxLength = 0
            .MinimumSize = New System.Drawing.Size(80, 0)
            .Name = "tesearchSMRDestinatairesNomMax"
            .PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            .Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            ' Name bounds accept up to 70 characters, the same as the code bounds.
            .Properties.MaxLength = 70
            .ReadOnlyTexte = False
            .Size = New System.Drawing.Size(195, 20)
            .StyleController = lcsearchSMRDestinataires
            .TabIndex = 6
            .TextAlign = ""
        End With
        '
        'tesearchSMRDestinatairesNomMin
        '
        With tesearchSMRDestinatairesNomMin
            .AutoriserCaractEspace = True
            .AutoriserCaractNonAlphaNum = True
            .AutoriserCaractNonAlphaNumSEPA = False
            .AutoriserCaractSpeciaux = New String() {}
            .CharacterCasing = Nothing
            ' The name Min box shares x 454 with the other Min boxes, so the left column lines up.
            .Location = New System.Drawing.Point(454, 85)
            .MaxLength = 0
            .MinimumSize = New System.Drawing.Size(80, 0)
            .Name = "tesearchSMRDestinatairesNomMin"
            .PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            .Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            .Properties.MaxLength = 70
            .ReadOnlyTexte = False
            .Size = New System.Drawing.Size(164, 20)
            .StyleController = lcsearchSMRDestinataires
            .TabIndex = 5
            .TextAlign = ""
        End With
        '
        'tesearchSMRDestinatairesCodeDestinataireMax
        '
        With tesearchSMRDestinatairesCodeDestinataireMax
            .AutoriserCaractEspace = True
            .AutoriserCaractNonAlphaNum = True
            .AutoriserCaractNonAlphaNumSEPA = False
            .AutoriserCaractSpeciaux = New String() {}
            .CharacterCasing = Nothing
            ' The code row is the first of the three range rows, at y 58.
            .Location = New System.Drawing.Point(636, 58)
            .MaxLength = 0
            .MinimumSize = New System.Drawing.Size(80, 0)
            .Name = "tesearchSMRDestinatairesCodeDestinataireMax"
            .PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            .Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            ' The code bounds use the same 70-character limit as the name bounds.
            .Properties.MaxLength = 70
            .ReadOnlyTexte = False
            .Size = New System.Drawing.Size(195, 20)
            .StyleController = lcsearchSMRDestinataires
            .TabIndex = 4
            .TextAlign = ""
        End With
        '
        'tesearchSMRDestinatairesCodeDestinataireMin
        '
        With tesearchSMRDestinatairesCodeDestinataireMin
            .AutoriserCaractEspace = True
            .AutoriserCaractNonAlphaNum = True
            .AutoriserCaractNonAlphaNumSEPA = False
            .AutoriserCaractSpeciaux = New String() {}
            .CharacterCasing = Nothing
            ' The code Min box carries TabIndex 3, the first stop after the group checkbox and
            ' group list.
            .Location = New System.Drawing.Point(454, 58)
            .MaxLength = 0
            .MinimumSize = New System.Drawing.Size(80, 0)
            .Name = "tesearchSMRDestinatairesCodeDestinataireMin"
            .PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            .Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            .Properties.MaxLength = 70
            .ReadOnlyTexte = False
            .Size = New System.Drawing.Size(164, 20)
            .StyleController = lcsearchSMRDestinataires
            .TabIndex = 3
            .TextAlign = ""
        End With
        '
        'cbosearchSMRDestinatairesGroupe
        '
        cbosearchSMRDestinatairesGroupe.DropDownStyle = ComboBoxStyle.DropDownList
        ' DropDownList (set on the line just above) restricts the combo to choosing existing
        ' entries, so no free text can be typed. Since this method adds no items, the list is
        ' empty when the method returns.
        cbosearchSMRDestinatairesGroupe.DropDownWidth = 134
        cbosearchSMRDestinatairesGroupe.FormattingEnabled = False
        ' This starting x of 117 places the list just to the right of the 111-wide checkbox; the
        ' layout item positioned at x 115 decides the final spot.
        cbosearchSMRDestinatairesGroupe.Location = New System.Drawing.Point(117, 30)
        cbosearchSMRDestinatairesGroupe.MinimumSize = New System.Drawing.Size(100, 0)
        cbosearchSMRDestinatairesGroupe.Name = "cbosearchSMRDestinatairesGroupe"
        cbosearchSMRDestinatairesGroupe.Size = New System.Drawing.Size(217, 21)
        ' TabIndex 2 puts the group list right after the checkbox in the tab order.
        cbosearchSMRDestinatairesGroupe.TabIndex = 2

        '
        'cesearchSMRDestinatairesCePourLeGroupe
        '
        cesearchSMRDestinatairesCePourLeGroupe.Location = New System.Drawing.Point(2, 30)
        ' The 100-pixel minimum width keeps the checkbox caption from being squeezed when the host
        ' narrows.
        cesearchSMRDestinatairesCePourLeGroupe.MinimumSize = New System.Drawing.Size(100, 0)
        cesearchSMRDestinatairesCePourLeGroupe.Name = "cesearchSMRDestinatairesCePourLeGroupe"
        ' The checkbox shows its own caption "Pour le groupe :", which is why its layout item
        ' hides the item text below.
        cesearchSMRDestinatairesCePourLeGroupe.Properties.Caption = "Pour le groupe :"
        cesearchSMRDestinatairesCePourLeGroupe.Size = New System.Drawing.Size(111, 18)
        ' The checkbox takes its look from the layout control, like the text editors and the
        ' button.
        cesearchSMRDestinatairesCePourLeGroupe.StyleController = lcsearchSMRDestinataires
        cesearchSMRDestinatairesCePourLeGroupe.TabIndex = 1
        '
        'lcgsearchSMRDestinataires
        '
        lcgsearchSMRDestinataires.CustomizationFormText = "Root"
        ' Hiding the root group's border, together with TextVisible False below, means the panel
        ' shows only the items and no outer frame or caption.
        lcgsearchSMRDestinataires.GroupBordersVisible = False
        ' The coordinates below add up to the root size. On the first row, the heading (0,0) is
        ' 937 wide and the right spacer (937,0) is 111 wide, giving 1048. On the second row, the
        ' checkbox item (115) plus the list item (221) reach 336, a 10-wide spacer reaches 346,
        ' and the 591-wide inner group reaches 937. Vertically, 26 plus 115 reaches 141, and the
        ' bottom spacer adds 13 for 154.
        lcgsearchSMRDestinataires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esisearchSMRDestinatairesSelectionnezVosCriteres, lcisearchSMRDestinatairesCePourLeGroupe, esisearchSMRDestinataire3, lcisearchSMRDestinatairesCboPourLeGroupe, esisearchSMRDestinataire1, esisearchSMRDestinataire4, lcgsearchSMRDestinatairesRechercherVosDest, esisearchSMRDestinataire2})
        lcgsearchSMRDestinataires.Location = New System.Drawing.Point(0, 0)
        lcgsearchSMRDestinataires.Name = "Root"
        lcgsearchSMRDestinataires.Size = New System.Drawing.Size(1048, 154)
        ' Zero spacing lets the root's items meet edge to edge, so the sums above hold exactly.
        lcgsearchSMRDestinataires.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgsearchSMRDestinataires.Text = "Root"
        lcgsearchSMRDestinataires.TextVisible = False
        '
        'esisearchSMRDestinatairesSelectionnezVosCriteres
        '
        esisearchSMRDestinatairesSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' This empty space item has TextVisible set to True, so it works as a heading: it reserves
        ' a strip 26 high and shows its Text "Sélectionnez vos critères de recherche" in the bold
        ' font set just above.
        esisearchSMRDestinatairesSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esisearchSMRDestinatairesSelectionnezVosCriteres.CustomizationFormText = "esisearchDREDestinatairesSelectionnezVosCriteres"
        esisearchSMRDestinatairesSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        ' A width of 0 in MaxSize leaves the width unconstrained, while MinSize and MaxSize
        ' heights of 26 fix the height. The Custom constraint type makes the layout apply these
        ' values.
        esisearchSMRDestinatairesSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 26)
        esisearchSMRDestinatairesSelectionnezVosCriteres.MinSize = New System.Drawing.Size(10, 26)
        ' The Name strings of many items here use "DRE" while their fields use "SMR". Any lookup
        ' by Name must use the string exactly as assigned, not the field name.
        esisearchSMRDestinatairesSelectionnezVosCriteres.Name = "esisearchDREDestinatairesSelectionnezVosCriteres"
        esisearchSMRDestinatairesSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        esisearchSMRDestinatairesSelectionnezVosCriteres.Size = New System.Drawing.Size(937, 26)
        esisearchSMRDestinatairesSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchSMRDestinatairesSelectionnezVosCriteres.Text = "Sélectionnez vos critères de recherche"
        esisearchSMRDestinatairesSelectionnezVosCriteres.TextSize = New System.Drawing.Size(90, 0)
        esisearchSMRDestinatairesSelectionnezVosCriteres.TextVisible = True
        '
        'lcisearchSMRDestinatairesCePourLeGroupe
        '
        lcisearchSMRDestinatairesCePourLeGroupe.Control = cesearchSMRDestinatairesCePourLeGroupe
        lcisearchSMRDestinatairesCePourLeGroupe.CustomizationFormText = "lcisearchDREDestinatairescePourLegroupe"
        ' The group checkbox row starts at y 26, directly under the 26-high heading.
        lcisearchSMRDestinatairesCePourLeGroupe.Location = New System.Drawing.Point(0, 26)
        lcisearchSMRDestinatairesCePourLeGroupe.MaxSize = New System.Drawing.Size(0, 31)
        ' Min and max heights of 31 fix the row height, while the 0 width in MaxSize leaves the
        ' width free.
        lcisearchSMRDestinatairesCePourLeGroupe.MinSize = New System.Drawing.Size(111, 31)
        lcisearchSMRDestinatairesCePourLeGroupe.Name = "lcisearchDREDestinatairescePourLegroupe"
        lcisearchSMRDestinatairesCePourLeGroupe.Size = New System.Drawing.Size(115, 31)
        lcisearchSMRDestinatairesCePourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A top spacing of 2 is used on both the checkbox item and the list item, so the two
        ' controls are offset equally from the heading.
        lcisearchSMRDestinatairesCePourLeGroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
        lcisearchSMRDestinatairesCePourLeGroupe.Text = "lcisearchDREDestinatairescePourLegroupe"
        ' Item text is hidden and sized 0 with no gap, so the item shows only its control.
        lcisearchSMRDestinatairesCePourLeGroupe.TextSize = New System.Drawing.Size(0, 0)
        lcisearchSMRDestinatairesCePourLeGroupe.TextToControlDistance = 0
        lcisearchSMRDestinatairesCePourLeGroupe.TextVisible = False
        '
        'esisearchSMRDestinataire3
        '
        esisearchSMRDestinataire3.CustomizationFormText = "esisearchDREDestinataires3"
        ' The bottom spacer starts at y 141, where the inner group and the left filler end, and
        ' its 13-pixel height completes the 154 total.
        esisearchSMRDestinataire3.Location = New System.Drawing.Point(0, 141)
        esisearchSMRDestinataire3.MinSize = New System.Drawing.Size(1, 1)
        esisearchSMRDestinataire3.Name = "esisearchDREDestinataires3"
        esisearchSMRDestinataire3.Size = New System.Drawing.Size(937, 13)
        esisearchSMRDestinataire3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchSMRDestinataire3.Text = "esisearchDREDestinataires3"
        esisearchSMRDestinataire3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcisearchSMRDestinatairesCboPourLeGroupe
        '
        lcisearchSMRDestinatairesCboPourLeGroupe.Control = cbosearchSMRDestinatairesGroupe
        lcisearchSMRDestinatairesCboPourLeGroupe.CustomizationFormText = "lcisearchDREDestinatairescboPourLegroupe"
        ' The list item starts at x 115, exactly where the 115-wide checkbox item ends.
        lcisearchSMRDestinatairesCboPourLeGroupe.Location = New System.Drawing.Point(115, 26)
        lcisearchSMRDestinatairesCboPourLeGroupe.MaxSize = New System.Drawing.Size(0, 31)
        lcisearchSMRDestinatairesCboPourLeGroupe.MinSize = New System.Drawing.Size(111, 31)
        lcisearchSMRDestinatairesCboPourLeGroupe.Name = "lcisearchDREDestinatairescboPourLegroupe"
        lcisearchSMRDestinatairesCboPourLeGroupe.Size = New System.Drawing.Size(221, 31)
        lcisearchSMRDestinatairesCboPourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchSMRDestinatairesCboPourLeGroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
        lcisearchSMRDestinatairesCboPourLeGroupe.Text = "lcisearchDREDestinatairescboPourLegroupe"
        lcisearchSMRDestinatairesCboPourLeGroupe.TextSize = New System.Drawing.Size(0, 0)
        lcisearchSMRDestinatairesCboPourLeGroupe.TextToControlDistance = 0
        lcisearchSMRDestinatairesCboPourLeGroupe.TextVisible = False
        '
        'esisearchSMRDestinataire1
        '
        esisearchSMRDestinataire1.CustomizationFormText = "esisearchDREDestinataires2"
        ' This filler covers the area under the group selector: it starts at (0,57) because 26 +
        ' 31 = 57, and it is 336 wide by 84 high, so it ends at 141 and spans both selector items
        ' (115 + 221).
        esisearchSMRDestinataire1.Location = New System.Drawing.Point(0, 57)
        ' The field and Name numbers do not match. esisearchSMRDestinataire1 is named "...2",
        ' esisearchSMRDestinataire4 is named "...1", and esisearchSMRDestinataire2 is named
        ' "...4".
        esisearchSMRDestinataire1.Name = "esisearchDREDestinataires2"
        esisearchSMRDestinataire1.Size = New System.Drawing.Size(336, 84)
        esisearchSMRDestinataire1.Text = "esisearchDREDestinataires2"
        esisearchSMRDestinataire1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esisearchSMRDestinataire4
        '
        esisearchSMRDestinataire4.CustomizationFormText = "esisearchDREDestinataires1"
        ' The right spacer runs the full 154 height at x 937 and absorbs width to the right of the
        ' heading and the inner group.
        esisearchSMRDestinataire4.Location = New System.Drawing.Point(937, 0)
        esisearchSMRDestinataire4.MinSize = New System.Drawing.Size(1, 1)
        esisearchSMRDestinataire4.Name = "esisearchDREDestinataires1"
        esisearchSMRDestinataire4.Size = New System.Drawing.Size(111, 154)
        esisearchSMRDestinataire4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchSMRDestinataire4.Text = "esisearchDREDestinataires1"
        esisearchSMRDestinataire4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgsearchSMRDestinatairesRechercherVosDest
        '
        lcgsearchSMRDestinatairesRechercherVosDest.CustomizationFormText = "Rechercher vos destinataires"
        ' A visible expand button placed after the caption lets the user collapse the range group
        ' from its header.
        lcgsearchSMRDestinatairesRechercherVosDest.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lcgsearchSMRDestinatairesRechercherVosDest.ExpandButtonVisible = True
        ' The inner group holds the three Min items, the three Max items and the button item.
        ' Their coordinates below are relative to this group.
        lcgsearchSMRDestinatairesRechercherVosDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lcisearchSMRDestinatairesCodeDestMin, lcisearchSMRDestinatairesCodeDestMax, lcisearchSMRDestinatairesNomMin, lcisearchSMRDestinatairesNomMax, lcisearchSMRDestinatairesBanqueMin, lcisearchSMRDestinatairesBanqueMax, lcisearchSMRDestinatairesBoutonActiver})
        lcgsearchSMRDestinatairesRechercherVosDest.Location = New System.Drawing.Point(346, 26)
        lcgsearchSMRDestinatairesRechercherVosDest.Name = "lcgsearchDREDestinatairesRechercherVosDest"
        ' The left and right padding is 9 and the top and bottom padding is 1, in DevExpress's
        ' left, right, top, bottom order.
        lcgsearchSMRDestinatairesRechercherVosDest.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The items span 262 + 213 + 92 = 567 of the 591 width, and three 27-high rows give 81 of
        ' the 115 height. The rest goes to the group caption, borders and padding.
        lcgsearchSMRDestinatairesRechercherVosDest.Size = New System.Drawing.Size(591, 115)
        lcgsearchSMRDestinatairesRechercherVosDest.Text = "Rechercher vos destinataires"
        '
        'lcisearchSMRDestinatairesCodeDestMin
        '
        lcisearchSMRDestinatairesCodeDestMin.Control = tesearchSMRDestinatairesCodeDestinataireMin
        ' The three Min items all use a 90-wide text area, so their editors start at the same x
        ' even though the captions have different lengths.
        lcisearchSMRDestinatairesCodeDestMin.CustomizationFormText = "Code destinataire :"
        lcisearchSMRDestinatairesCodeDestMin.Location = New System.Drawing.Point(0, 0)
        ' A height of 27 in both MinSize and MaxSize fixes each range row. The rows therefore sit
        ' at y 0, 27 and 54 inside the inner group.
        lcisearchSMRDestinatairesCodeDestMin.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchSMRDestinatairesCodeDestMin.MinSize = New System.Drawing.Size(186, 27)
        lcisearchSMRDestinatairesCodeDestMin.Name = "lcisearchDREDestinatairesCodeDestinataireMin"
        lcisearchSMRDestinatairesCodeDestMin.Size = New System.Drawing.Size(262, 27)
        lcisearchSMRDestinatairesCodeDestMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A bottom spacing of 3 separates this row from the one below it.
        lcisearchSMRDestinatairesCodeDestMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchSMRDestinatairesCodeDestMin.Text = "Code destinataire :"
        lcisearchSMRDestinatairesCodeDestMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lcisearchSMRDestinatairesCodeDestMax
        '
        lcisearchSMRDestinatairesCodeDestMax.Control = tesearchSMRDestinatairesCodeDestinataireMax
        lcisearchSMRDestinatairesCodeDestMax.CustomizationFormText = "à"
        ' Each Max item starts at x 262, where its 262-wide Min item ends.
        lcisearchSMRDestinatairesCodeDestMax.Location = New System.Drawing.Point(262, 0)
        lcisearchSMRDestinatairesCodeDestMax.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchSMRDestinatairesCodeDestMax.MinSize = New System.Drawing.Size(156, 27)
        lcisearchSMRDestinatairesCodeDestMax.Name = "lcisearchDREDestinatairesCodeDestinataireMax"
        ' A left padding of 5 puts a small gap between the Min box and the "à" label of the Max
        ' item.
        lcisearchSMRDestinatairesCodeDestMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchSMRDestinatairesCodeDestMax.Size = New System.Drawing.Size(213, 27)
        lcisearchSMRDestinatairesCodeDestMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchSMRDestinatairesCodeDestMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchSMRDestinatairesCodeDestMax.Text = "à"
        ' AutoSize text alignment lets this short "à" label keep its own 6-pixel width instead of
        ' the 90 used by the Min labels. The next lines set that width and a 5-pixel gap to the
        ' editor.
        lcisearchSMRDestinatairesCodeDestMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lcisearchSMRDestinatairesCodeDestMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchSMRDestinatairesCodeDestMax.TextToControlDistance = 5
        '
        'lcisearchSMRDestinatairesNomMin
        '
        lcisearchSMRDestinatairesNomMin.Control = tesearchSMRDestinatairesNomMin
        lcisearchSMRDestinatairesNomMin.CustomizationFormText = "Nom :"
        lcisearchSMRDestinatairesNomMin.Location = New System.Drawing.Point(0, 27)
        lcisearchSMRDestinatairesNomMin.MaxSize = New System.Drawing.Size(0, 27)
        ' The name Min item has the same 186 minimum width as the code Min item.
        lcisearchSMRDestinatairesNomMin.MinSize = New System.Drawing.Size(186, 27)
        lcisearchSMRDestinatairesNomMin.Name = "lcisearchDREDestinatairesNomMin"
        lcisearchSMRDestinatairesNomMin.Size = New System.Drawing.Size(262, 27)
        lcisearchSMRDestinatairesNomMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchSMRDestinatairesNomMin.Text = "Nom :"
        lcisearchSMRDestinatairesNomMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lcisearchSMRDestinatairesNomMax
        '
        lcisearchSMRDestinatairesNomMax.Control = tesearchSMRDestinatairesNomMax
        lcisearchSMRDestinatairesNomMax.CustomizationFormText = "à"
        lcisearchSMRDestinatairesNomMax.Location = New System.Drawing.Point(262, 27)
        lcisearchSMRDestinatairesNomMax.MaxSize = New System.Drawing.Size(0, 27)
        ' The name Max item allows a minimum width of 102, lower than the 156 minimum of the code
        ' Max item.
        lcisearchSMRDestinatairesNomMax.MinSize = New System.Drawing.Size(102, 27)
        lcisearchSMRDestinatairesNomMax.Name = "lcisearchDREDestinatairesNomMax"
        lcisearchSMRDestinatairesNomMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchSMRDestinatairesNomMax.Size = New System.Drawing.Size(213, 27)
        lcisearchSMRDestinatairesNomMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchSMRDestinatairesNomMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchSMRDestinatairesNomMax.Text = "à"
        lcisearchSMRDestinatairesNomMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lcisearchSMRDestinatairesNomMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchSMRDestinatairesNomMax.TextToControlDistance = 5
        '
        'lcisearchSMRDestinatairesBanqueMin
        '
        lcisearchSMRDestinatairesBanqueMin.Control = tesearchSMRDestinatairesBanqueMin
        ' This item's CustomizationFormText and Name say "Code postal", but the label shown on the
        ' panel comes from Text, which is set to "Banque :" below.
        lcisearchSMRDestinatairesBanqueMin.CustomizationFormText = "Code postal :"
        lcisearchSMRDestinatairesBanqueMin.Location = New System.Drawing.Point(0, 54)
        lcisearchSMRDestinatairesBanqueMin.MaxSize = New System.Drawing.Size(0, 27)
        ' The bank Min item allows a minimum width of 126, lower than the 186 of the other two Min
        ' items.
        lcisearchSMRDestinatairesBanqueMin.MinSize = New System.Drawing.Size(126, 27)
        lcisearchSMRDestinatairesBanqueMin.Name = "lcisearchDREDestinatairesCodePostalMin"
        lcisearchSMRDestinatairesBanqueMin.Size = New System.Drawing.Size(262, 27)
        lcisearchSMRDestinatairesBanqueMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchSMRDestinatairesBanqueMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchSMRDestinatairesBanqueMin.Text = "Banque :"
        ' The 90-wide text area matches the other Min labels and keeps the third column of boxes
        ' aligned.
        lcisearchSMRDestinatairesBanqueMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lcisearchSMRDestinatairesBanqueMax
        '
        lcisearchSMRDestinatairesBanqueMax.Control = tesearchSMRDestinatairesBanqueMax
        lcisearchSMRDestinatairesBanqueMax.CustomizationFormText = "à"
        ' The bank row is the third row, at y 54 = 2 × 27.
        lcisearchSMRDestinatairesBanqueMax.Location = New System.Drawing.Point(262, 54)
        lcisearchSMRDestinatairesBanqueMax.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchSMRDestinatairesBanqueMax.MinSize = New System.Drawing.Size(102, 27)
        lcisearchSMRDestinatairesBanqueMax.Name = "lcisearchDREDestinatairesCodePostalMax"
        lcisearchSMRDestinatairesBanqueMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchSMRDestinatairesBanqueMax.Size = New System.Drawing.Size(213, 27)
        lcisearchSMRDestinatairesBanqueMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchSMRDestinatairesBanqueMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchSMRDestinatairesBanqueMax.Text = "à"
        lcisearchSMRDestinatairesBanqueMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lcisearchSMRDestinatairesBanqueMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchSMRDestinatairesBanqueMax.TextToControlDistance = 5
        '
        'lcisearchSMRDestinatairesBoutonActiver
        '
        lcisearchSMRDestinatairesBoutonActiver.Control = sbsearchSMRDestinatairesBoutonActiver
        lcisearchSMRDestinatairesBoutonActiver.CustomizationFormText = "lcisearchDREDestinatairesActiver"
        ' The button item starts at x 475 = 262 + 213, just right of the Max column. Its 81-pixel
        ' height equals three 27-pixel rows, so it stands beside all three ranges.
        lcisearchSMRDestinatairesBoutonActiver.Location = New System.Drawing.Point(475, 0)
        ' MinSize and MaxSize are both 92 by 33 under Custom constraints, which holds the item to
        ' a width of 92.
        lcisearchSMRDestinatairesBoutonActiver.MaxSize = New System.Drawing.Size(92, 33)
        lcisearchSMRDestinatairesBoutonActiver.MinSize = New System.Drawing.Size(92, 33)
        lcisearchSMRDestinatairesBoutonActiver.Name = "lcisearchDREDestinatairesActiver"
        lcisearchSMRDestinatairesBoutonActiver.Size = New System.Drawing.Size(92, 81)
        lcisearchSMRDestinatairesBoutonActiver.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchSMRDestinatairesBoutonActiver.Text = "lcisearchDREDestinatairesActiver"
        lcisearchSMRDestinatairesBoutonActiver.TextSize = New System.Drawing.Size(0, 0)
        lcisearchSMRDestinatairesBoutonActiver.TextToControlDistance = 0
        lcisearchSMRDestinatairesBoutonActiver.TextVisible = False
        '
        'esisearchSMRDestinataire2
        '
        esisearchSMRDestinataire2.CustomizationFormText = "esisearchDREDestinataires4"
        ' This spacer sits between the group selector (ending at 336) and the inner group
        ' (starting at 346). A max width of 10 with a 0 height keeps it 10 wide while letting it
        ' stretch vertically.
        esisearchSMRDestinataire2.Location = New System.Drawing.Point(336, 26)
        esisearchSMRDestinataire2.MaxSize = New System.Drawing.Size(10, 0)
        esisearchSMRDestinataire2.MinSize = New System.Drawing.Size(10, 10)
        esisearchSMRDestinataire2.Name = "esisearchDREDestinataires4"
        esisearchSMRDestinataire2.Size = New System.Drawing.Size(10, 115)
        esisearchSMRDestinataire2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchSMRDestinataire2.Text = "esisearchDREDestinataires4"
        esisearchSMRDestinataire2.TextSize = New System.Drawing.Size(0, 0)

        '
        'pcsearchSMRDestinataires
        '
        pcsearchSMRDestinataires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The layout control is the panel's only child. With both docked to Fill, the layout
        ' control takes the panel's full area.
        pcsearchSMRDestinataires.Controls.Add(lcsearchSMRDestinataires)
        ' Docking the panel to Fill makes it follow the size of kpSearch_SMR2 once it is added
        ' there.
        pcsearchSMRDestinataires.Dock = System.Windows.Forms.DockStyle.Fill
        pcsearchSMRDestinataires.Location = New System.Drawing.Point(0, 0)
        pcsearchSMRDestinataires.Name = "pcsearchSMRDestinataires"
        pcsearchSMRDestinataires.Size = New System.Drawing.Size(1048, 154)
        pcsearchSMRDestinataires.TabIndex = 13
        '
        General.gfrmMainForm.kpSearch_SMR2.Controls.Add(pcsearchSMRDestinataires)

        ' The EndInit calls follow the same order as the BeginInit calls above, so each component
        ' leaves its init scope only after all its properties and the item tree are complete.
        CType(lcsearchSMRDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) does not force a pass here; the layout control is laid out when the
        ' panel and the host resume with True below.
        lcsearchSMRDestinataires.ResumeLayout(False)
        CType(tesearchSMRDestinatairesBanqueMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchSMRDestinatairesBanqueMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchSMRDestinatairesNomMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchSMRDestinatairesNomMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchSMRDestinatairesCodeDestinataireMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchSMRDestinatairesCodeDestinataireMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ' Closing the checkbox's Properties scope applies its caption and style settings.
        CType(cesearchSMRDestinatairesCePourLeGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgsearchSMRDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchSMRDestinatairesSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchSMRDestinatairesCePourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchSMRDestinataire3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchSMRDestinatairesCboPourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchSMRDestinataire1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchSMRDestinataire4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgsearchSMRDestinatairesRechercherVosDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchSMRDestinatairesCodeDestMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchSMRDestinatairesCodeDestMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchSMRDestinatairesNomMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchSMRDestinatairesNomMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchSMRDestinatairesBanqueMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchSMRDestinatairesBanqueMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchSMRDestinatairesBoutonActiver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchSMRDestinataire2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcsearchSMRDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel resumes before the host, from the inside out, so the host's pass sees a panel
        ' that has already finished its own layout.
        pcsearchSMRDestinataires.ResumeLayout(True)
        ' This final pass sizes the docked panel, and through it the layout control, to the host,
        ' replacing the starting sizes set above.
        General.gfrmMainForm.kpSearch_SMR2.ResumeLayout(True)

    End Sub

#End Region

#End Region

End Module
