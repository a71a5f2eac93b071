' Builds the "groupes de destinataires" selection panel in code and docks it into the main form's
' kpSelection_SMR3 host. The routine follows the usual designer sequence: it creates every editor
' and layout item, then freezes initialization and layout, then sets properties and links the
' parts, and finally ends initialization and resumes layout. A DevExpress LayoutControl sits
' inside a borderless PanelControl. Its root group holds three things side by side: a group combo
' box on the left, a collapsible search group in the middle and empty space on the right. The
' search group lays out three rows of min/max text boxes (code, name, bank) next to an "Activer"
' button. The controls are stored in fields declared outside this routine, so other code works
' with the instances created here.
Imports System.Data.SqlClient
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraCharts.Designer
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports ControlUtil.WinFormUtil
Imports DevExpress.Utils


''' <summary>
''' Classe qui contient les recherches 
''' </summary>
Partial Module Recherche


    '' PHASE 2 - SEPA 
    Private Sub RechercheCreerPanelRechercheSMR_GROUPE_DEST()
        ' Every control is assigned to a field that is not declared in this routine, so other code
        ' shares these objects once the routine returns. A second call would create new instances
        ' and add one more panel to kpSelection_SMR3.
        lcselectionSMRGroupesDeDest = New DevExpress.XtraLayout.LayoutControl()
        ' The six TextboxAlphaNum editors make three from/to pairs: code, name and bank. In each
        ' pair the Min box is the left field and the Max box is the right field.
        teselectionSMRGroupesDeDestBanqueMax = New ControlUtil.TextboxAlphaNum()
        teselectionSMRGroupesDeDestBanqueMin = New ControlUtil.TextboxAlphaNum()
        ' The button is only created and placed here; this routine attaches no handler to it.
        sbselectionSMRGroupesDeDestBoutonActiver = New DevExpress.XtraEditors.SimpleButton()
        teselectionSMRGroupesDeDestCodeDestinataireMax = New ControlUtil.TextboxAlphaNum()
        teselectionSMRGroupesDeDestCodeDestinataireMin = New ControlUtil.TextboxAlphaNum()
        teselectionSMRGroupesDeDestNomMax = New ControlUtil.TextboxAlphaNum()
        teselectionSMRGroupesDeDestNomMin = New ControlUtil.TextboxAlphaNum()
        ' The group picker is a Krypton combo box, not a DevExpress editor. Unlike the text boxes,
        ' it gets no StyleController below.
        cboselectionSMRGroupesDeDestPourLeGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        ' The root group holds the combo item, the two empty-space items and the nested search
        ' group. The nested group holds the seven field and button items.
        lcgselectionSMRGroupesDeDest = New DevExpress.XtraLayout.LayoutControlGroup()
        lciselectionSMRGroupesDeDestPourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem()
        ' Two empty-space items take up the area the real items leave free: one under the search
        ' group and one to its right.
        esiselectionSMRGroupesDeDest1 = New DevExpress.XtraLayout.EmptySpaceItem()
        esiselectionSMRGroupesDeDest2 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcgselectionSMRGroupesDeDestRechercherVosDest = New DevExpress.XtraLayout.LayoutControlGroup()
        lciselectionSMRGroupesDeDestCodeDestinataireMin = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionSMRGroupesDeDestCodeDestinataireMax = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionSMRGroupesDeDestBoutonActiver = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionSMRGroupesDeDestNomMax = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionSMRGroupesDeDestNomMin = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionSMRGroupesDeDestBanqueMin = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionSMRGroupesDeDestBanqueMax = New DevExpress.XtraLayout.LayoutControlItem()
        ' This borderless panel wraps the layout control, and the panel, not the layout control,
        ' is what goes into the host.
        pcselectionSMRGroupesDeDest = New DevExpress.XtraEditors.PanelControl()
        ' BeginInit on each component that supports ISupportInitialize delays its internal setup
        ' until EndInit. The property values set below can then be applied in any order without
        ' intermediate validation or layout on half-configured items.
        CType(lcselectionSMRGroupesDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout is suspended so that adding controls and changing sizes below causes no repeated
        ' relayout. It is resumed near the end.
        lcselectionSMRGroupesDeDest.SuspendLayout()
        ' BeginInit targets the Properties object of each text box, the DevExpress repository item
        ' that holds MaxLength and CharacterCasing, rather than the editor itself.
        CType(teselectionSMRGroupesDeDestBanqueMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionSMRGroupesDeDestBanqueMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionSMRGroupesDeDestCodeDestinataireMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionSMRGroupesDeDestCodeDestinataireMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionSMRGroupesDeDestNomMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionSMRGroupesDeDestNomMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout groups and items get their own BeginInit, matched one for one by EndInit calls at
        ' the end of the routine.
        CType(lcgselectionSMRGroupesDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionSMRGroupesDeDestPourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionSMRGroupesDeDest1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionSMRGroupesDeDest2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionSMRGroupesDeDestRechercherVosDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionSMRGroupesDeDestCodeDestinataireMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionSMRGroupesDeDestCodeDestinataireMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionSMRGroupesDeDestBoutonActiver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionSMRGroupesDeDestNomMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionSMRGroupesDeDestNomMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionSMRGroupesDeDestBanqueMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionSMRGroupesDeDestBanqueMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionSMRGroupesDeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Both the wrapping panel and the host on the main form are suspended, so the single
        ' Controls.Add into the host triggers one layout pass when resumed.
        pcselectionSMRGroupesDeDest.SuspendLayout()
        ' The host is reached through General.gfrmMainForm, so the main form and its
        ' kpSelection_SMR3 control must already exist when this runs.
        General.gfrmMainForm.kpSelection_SMR3.SuspendLayout()
        '
        'lcselectionSMRGroupesDeDest
        '
        lcselectionSMRGroupesDeDest.AllowCustomizationMenu = False
        ' All eight editors are added to the layout control's Controls first. The layout items
        ' configured later bind to them through their Control property, and that is what positions
        ' them.
        lcselectionSMRGroupesDeDest.Controls.Add(teselectionSMRGroupesDeDestBanqueMax)
        lcselectionSMRGroupesDeDest.Controls.Add(teselectionSMRGroupesDeDestBanqueMin)
        lcselectionSMRGroupesDeDest.Controls.Add(sbselectionSMRGroupesDeDestBoutonActiver)
        lcselectionSMRGroupesDeDest.Controls.Add(teselectionSMRGroupesDeDestCodeDestinataireMax)
        lcselectionSMRGroupesDeDest.Controls.Add(teselectionSMRGroupesDeDestCodeDestinataireMin)
        lcselectionSMRGroupesDeDest.Controls.Add(teselectionSMRGroupesDeDestNomMax)
        lcselectionSMRGroupesDeDest.Controls.Add(teselectionSMRGroupesDeDestNomMin)
        lcselectionSMRGroupesDeDest.Controls.Add(cboselectionSMRGroupesDeDestPourLeGroupe)
        ' With Dock Fill, the layout control takes the panel's whole client area. The fixed
        ' 1165x130 size here matches the root group's size and only serves as the starting
        ' geometry.
        lcselectionSMRGroupesDeDest.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionSMRGroupesDeDest.Location = New System.Drawing.Point(0, 0)
        lcselectionSMRGroupesDeDest.Name = "lcselectionSMRGroupesDeDest"
        ' Making lcgselectionSMRGroupesDeDest the Root means every item reaches the screen through
        ' that group's Items collection.
        lcselectionSMRGroupesDeDest.Root = lcgselectionSMRGroupesDeDest
        lcselectionSMRGroupesDeDest.Size = New System.Drawing.Size(1165, 130)
        ' This TabIndex orders the layout control among its siblings; inside it, the editors carry
        ' their own TabIndex values.
        lcselectionSMRGroupesDeDest.TabIndex = 5
        lcselectionSMRGroupesDeDest.Text = "lcselectionSMRGroupesDeDest"
        ' Automatic tab order is off, so focus moves by the TabIndex values set on each editor.
        ' Combo is 1, code min/max are 2/3, name min/max are 4/5, bank min/max are 6/7 and the
        ' button is 8.
        lcselectionSMRGroupesDeDest.OptionsFocus.EnableAutoTabOrder = False
        '
        'teselectionSMRGroupesDeDestBanqueMax
        '
        teselectionSMRGroupesDeDestBanqueMax.AutoriserCaractEspace = True
        ' The AutoriserCaract flags are set the same way on all six text boxes, so every range
        ' field applies the same character rules.
        teselectionSMRGroupesDeDestBanqueMax.AutoriserCaractNonAlphaNum = True
        teselectionSMRGroupesDeDestBanqueMax.AutoriserCaractNonAlphaNumSEPA = False
        ' New String(-1) {} is a zero-length array: no extra special characters are listed for
        ' this box.
        teselectionSMRGroupesDeDestBanqueMax.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionSMRGroupesDeDestBanqueMax.CharacterCasing = Nothing
        teselectionSMRGroupesDeDestBanqueMax.Location = New System.Drawing.Point(493, 86)
        ' The MaxLength on the control itself is 0, while the limit set on Properties below is 35.
        ' Both assignments are kept as they stand.
        teselectionSMRGroupesDeDestBanqueMax.MaxLength = 0
        teselectionSMRGroupesDeDestBanqueMax.Name = "teselectionSMRGroupesDeDestBanqueMax"
        teselectionSMRGroupesDeDestBanqueMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ' Upper casing on the repository item converts typed letters to capitals as they are
        ' entered.
        teselectionSMRGroupesDeDestBanqueMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' Bank boxes accept up to 35 characters, while the code and name boxes below accept 70.
        teselectionSMRGroupesDeDestBanqueMax.Properties.MaxLength = 35
        teselectionSMRGroupesDeDestBanqueMax.ReadOnlyTexte = False
        ' The Max box width comes from its layout item: 162 item width minus padding 5 left and 2
        ' right gives 155. Minus the 6-pixel "à" caption and the 5-pixel caption gap, that leaves
        ' 144.
        teselectionSMRGroupesDeDestBanqueMax.Size = New System.Drawing.Size(144, 20)
        ' Using the layout control as StyleController gives the text box the same look as the
        ' layout control's other editors.
        teselectionSMRGroupesDeDestBanqueMax.StyleController = lcselectionSMRGroupesDeDest
        ' TabIndex 7 puts bank max just before the button in the focus order.
        teselectionSMRGroupesDeDestBanqueMax.TabIndex = 7
        teselectionSMRGroupesDeDestBanqueMax.TextAlign = ""
        '
        'teselectionSMRGroupesDeDestBanqueMin
        '
        teselectionSMRGroupesDeDestBanqueMin.AutoriserCaractEspace = True
        teselectionSMRGroupesDeDestBanqueMin.AutoriserCaractNonAlphaNum = True
        teselectionSMRGroupesDeDestBanqueMin.AutoriserCaractNonAlphaNumSEPA = False
        teselectionSMRGroupesDeDestBanqueMin.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionSMRGroupesDeDestBanqueMin.CharacterCasing = Nothing
        ' The Min boxes all sit at x 323 and the Max boxes at x 493. The rows fall at y 32, 59 and
        ' 86, which are 27 pixels apart, matching the 27-pixel row items in the search group.
        teselectionSMRGroupesDeDestBanqueMin.Location = New System.Drawing.Point(323, 86)
        teselectionSMRGroupesDeDestBanqueMin.MaxLength = 0
        teselectionSMRGroupesDeDestBanqueMin.Name = "teselectionSMRGroupesDeDestBanqueMin"
        teselectionSMRGroupesDeDestBanqueMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionSMRGroupesDeDestBanqueMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionSMRGroupesDeDestBanqueMin.Properties.MaxLength = 35
        teselectionSMRGroupesDeDestBanqueMin.ReadOnlyTexte = False
        ' The Min box is 152 wide rather than 144. Its layout item is 250 wide with a 90-pixel
        ' caption, against 162 and 6 for the Max side.
        teselectionSMRGroupesDeDestBanqueMin.Size = New System.Drawing.Size(152, 20)
        teselectionSMRGroupesDeDestBanqueMin.StyleController = lcselectionSMRGroupesDeDest
        teselectionSMRGroupesDeDestBanqueMin.TabIndex = 6
        teselectionSMRGroupesDeDestBanqueMin.TextAlign = ""
        '
        'sbselectionSMRGroupesDeDestBoutonActiver
        '
        sbselectionSMRGroupesDeDestBoutonActiver.Location = New System.Drawing.Point(641, 32)
        sbselectionSMRGroupesDeDestBoutonActiver.Name = "sbselectionSMRGroupesDeDestBoutonActiver"
        ' The 87x29 button sits inside a 91x33 minimum/maximum item, leaving two pixels of item
        ' padding on each side.
        sbselectionSMRGroupesDeDestBoutonActiver.Size = New System.Drawing.Size(87, 29)
        sbselectionSMRGroupesDeDestBoutonActiver.StyleController = lcselectionSMRGroupesDeDest
        ' TabIndex 8 makes the button the last stop after all six range fields.
        sbselectionSMRGroupesDeDestBoutonActiver.TabIndex = 8
        sbselectionSMRGroupesDeDestBoutonActiver.Text = "Activer"
        '
        'teselectionSMRGroupesDeDestCodeDestinataireMax
        '
        teselectionSMRGroupesDeDestCodeDestinataireMax.AutoriserCaractEspace = True
        teselectionSMRGroupesDeDestCodeDestinataireMax.AutoriserCaractNonAlphaNum = True
        teselectionSMRGroupesDeDestCodeDestinataireMax.AutoriserCaractNonAlphaNumSEPA = False
        teselectionSMRGroupesDeDestCodeDestinataireMax.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionSMRGroupesDeDestCodeDestinataireMax.CharacterCasing = Nothing
        ' The code pair occupies the first row, at y 32.
        teselectionSMRGroupesDeDestCodeDestinataireMax.Location = New System.Drawing.Point(493, 32)
        teselectionSMRGroupesDeDestCodeDestinataireMax.MaxLength = 0
        teselectionSMRGroupesDeDestCodeDestinataireMax.Name = "teselectionSMRGroupesDeDestCodeDestinataireMax"
        teselectionSMRGroupesDeDestCodeDestinataireMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionSMRGroupesDeDestCodeDestinataireMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' Code and name limits are 70 characters, twice the bank limit of 35.
        teselectionSMRGroupesDeDestCodeDestinataireMax.Properties.MaxLength = 70
        teselectionSMRGroupesDeDestCodeDestinataireMax.ReadOnlyTexte = False
        teselectionSMRGroupesDeDestCodeDestinataireMax.Size = New System.Drawing.Size(144, 20)
        teselectionSMRGroupesDeDestCodeDestinataireMax.StyleController = lcselectionSMRGroupesDeDest
        ' The code Max box follows its Min box (TabIndex 2) directly in the focus order.
        teselectionSMRGroupesDeDestCodeDestinataireMax.TabIndex = 3
        teselectionSMRGroupesDeDestCodeDestinataireMax.TextAlign = ""
        '
        'teselectionSMRGroupesDeDestCodeDestinataireMin
        '
        teselectionSMRGroupesDeDestCodeDestinataireMin.AutoriserCaractEspace = True
        teselectionSMRGroupesDeDestCodeDestinataireMin.AutoriserCaractNonAlphaNum = True
        teselectionSMRGroupesDeDestCodeDestinataireMin.AutoriserCaractNonAlphaNumSEPA = False
        teselectionSMRGroupesDeDestCodeDestinataireMin.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionSMRGroupesDeDestCodeDestinataireMin.CharacterCasing = Nothing
        teselectionSMRGroupesDeDestCodeDestinataireMin.Location = New System.Drawing.Point(323, 32)
        teselectionSMRGroupesDeDestCodeDestinataireMin.MaxLength = 0
        teselectionSMRGroupesDeDestCodeDestinataireMin.Name = "teselectionSMRGroupesDeDestCodeDestinataireMin"
        teselectionSMRGroupesDeDestCodeDestinataireMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionSMRGroupesDeDestCodeDestinataireMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionSMRGroupesDeDestCodeDestinataireMin.Properties.MaxLength = 70
        teselectionSMRGroupesDeDestCodeDestinataireMin.ReadOnlyTexte = False
        teselectionSMRGroupesDeDestCodeDestinataireMin.Size = New System.Drawing.Size(152, 20)
        teselectionSMRGroupesDeDestCodeDestinataireMin.StyleController = lcselectionSMRGroupesDeDest
        ' TabIndex 2 makes code min the first text field reached after the combo box (TabIndex 1).
        teselectionSMRGroupesDeDestCodeDestinataireMin.TabIndex = 2
        teselectionSMRGroupesDeDestCodeDestinataireMin.TextAlign = ""
        '
        'teselectionSMRGroupesDeDestNomMax
        '
        teselectionSMRGroupesDeDestNomMax.AutoriserCaractEspace = True
        teselectionSMRGroupesDeDestNomMax.AutoriserCaractNonAlphaNum = True
        teselectionSMRGroupesDeDestNomMax.AutoriserCaractNonAlphaNumSEPA = False
        teselectionSMRGroupesDeDestNomMax.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionSMRGroupesDeDestNomMax.CharacterCasing = Nothing
        ' The name pair occupies the second row, at y 59, 27 pixels below the code row.
        teselectionSMRGroupesDeDestNomMax.Location = New System.Drawing.Point(493, 59)
        teselectionSMRGroupesDeDestNomMax.MaxLength = 0
        teselectionSMRGroupesDeDestNomMax.Name = "teselectionSMRGroupesDeDestNomMax"
        teselectionSMRGroupesDeDestNomMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionSMRGroupesDeDestNomMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionSMRGroupesDeDestNomMax.Properties.MaxLength = 70
        teselectionSMRGroupesDeDestNomMax.ReadOnlyTexte = False
        teselectionSMRGroupesDeDestNomMax.Size = New System.Drawing.Size(144, 20)
        teselectionSMRGroupesDeDestNomMax.StyleController = lcselectionSMRGroupesDeDest
        ' Name min and max take TabIndex 4 and 5, between the code pair and the bank pair.
        teselectionSMRGroupesDeDestNomMax.TabIndex = 5
        teselectionSMRGroupesDeDestNomMax.TextAlign = ""
        '
        'teselectionSMRGroupesDeDestNomMin
        '
        teselectionSMRGroupesDeDestNomMin.AutoriserCaractEspace = True
        teselectionSMRGroupesDeDestNomMin.AutoriserCaractNonAlphaNum = True
        teselectionSMRGroupesDeDestNomMin.AutoriserCaractNonAlphaNumSEPA = False
        teselectionSMRGroupesDeDestNomMin.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionSMRGroupesDeDestNomMin.CharacterCasing = Nothing
        ' Name min shares the x 323 column with the other Min boxes, so the three "from" fields
        ' line up vertically.
        teselectionSMRGroupesDeDestNomMin.Location = New System.Drawing.Point(323, 59)
        teselectionSMRGroupesDeDestNomMin.MaxLength = 0
        teselectionSMRGroupesDeDestNomMin.Name = "teselectionSMRGroupesDeDestNomMin"
        teselectionSMRGroupesDeDestNomMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionSMRGroupesDeDestNomMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionSMRGroupesDeDestNomMin.Properties.MaxLength = 70
        teselectionSMRGroupesDeDestNomMin.ReadOnlyTexte = False
        teselectionSMRGroupesDeDestNomMin.Size = New System.Drawing.Size(152, 20)
        teselectionSMRGroupesDeDestNomMin.StyleController = lcselectionSMRGroupesDeDest
        teselectionSMRGroupesDeDestNomMin.TabIndex = 4
        teselectionSMRGroupesDeDestNomMin.TextAlign = ""
        '
        'cboselectionSMRGroupesDeDestPourLeGroupe
        '
        cboselectionSMRGroupesDeDestPourLeGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' DropDownList restricts the combo to items in its list; the user cannot type free text.
        ' The drop-down list is 170 pixels wide, narrower than the 195-pixel box.
        cboselectionSMRGroupesDeDestPourLeGroupe.DropDownWidth = 170
        cboselectionSMRGroupesDeDestPourLeGroupe.FormattingEnabled = False
        ' The x of 5 comes from the 5-pixel left padding of the layout item that hosts the combo.
        cboselectionSMRGroupesDeDestPourLeGroupe.Location = New System.Drawing.Point(5, 25)
        cboselectionSMRGroupesDeDestPourLeGroupe.Name = "cboselectionSMRGroupesDeDestPourLeGroupe"
        ' The 195 width is the item width 215 minus its 5 left and 15 right padding.
        cboselectionSMRGroupesDeDestPourLeGroupe.Size = New System.Drawing.Size(195, 21)
        ' TabIndex 1 makes the combo the first stop in the panel's focus order.
        cboselectionSMRGroupesDeDestPourLeGroupe.TabIndex = 1
        '
        'lcgselectionSMRGroupesDeDest
        '
        lcgselectionSMRGroupesDeDest.CustomizationFormText = "LayoutControlGroup29"
        ' The root group draws no border and no caption, so only the nested search group shows a
        ' frame and title.
        lcgselectionSMRGroupesDeDest.GroupBordersVisible = False
        ' Across the width, the combo item is 215 wide, the search group starts at 215 and is 527
        ' wide (ending at 742), and esi2 starts at 742 and is 423 wide. That gives 215+527+423 =
        ' 1165, the full control width.
        lcgselectionSMRGroupesDeDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionSMRGroupesDeDestPourLeGroupe, esiselectionSMRGroupesDeDest1, esiselectionSMRGroupesDeDest2, lcgselectionSMRGroupesDeDestRechercherVosDest})
        lcgselectionSMRGroupesDeDest.Location = New System.Drawing.Point(0, 0)
        lcgselectionSMRGroupesDeDest.Name = "Root"
        ' DevExpress Padding takes left, right, top, bottom, so the root keeps only a 5-pixel
        ' margin at the top.
        lcgselectionSMRGroupesDeDest.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 0)
        lcgselectionSMRGroupesDeDest.Size = New System.Drawing.Size(1165, 130)
        ' Zero spacing lets the root's children sit directly against one another.
        lcgselectionSMRGroupesDeDest.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionSMRGroupesDeDest.Text = "Root"
        lcgselectionSMRGroupesDeDest.TextVisible = False
        '
        'lciselectionSMRGroupesDeDestPourLeGroupe
        '
        lciselectionSMRGroupesDeDestPourLeGroupe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont must be True, or the bold Tahoma font set above is not applied to the caption.
        lciselectionSMRGroupesDeDestPourLeGroupe.AppearanceItemCaption.Options.UseFont = True
        lciselectionSMRGroupesDeDestPourLeGroupe.Control = cboselectionSMRGroupesDeDestPourLeGroupe
        lciselectionSMRGroupesDeDestPourLeGroupe.CustomizationFormText = "Sélectionnez un groupe"
        lciselectionSMRGroupesDeDestPourLeGroupe.Location = New System.Drawing.Point(0, 0)
        ' The item cannot shrink below 121x51, which keeps room for the caption above the combo.
        lciselectionSMRGroupesDeDestPourLeGroupe.MinSize = New System.Drawing.Size(121, 51)
        ' The Name string differs from the field name, so anything that looks items up by Name
        ' must use this string as written. This also applies to the other items below.
        lciselectionSMRGroupesDeDestPourLeGroupe.Name = "lciselectionDREGroupeDeDestSelectionnezUnGroupe"
        lciselectionSMRGroupesDeDestPourLeGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 15, 0, 5)
        lciselectionSMRGroupesDeDestPourLeGroupe.Size = New System.Drawing.Size(215, 130)
        ' Custom constraints make the MinSize (and MaxSize where given) values of an item take
        ' effect during layout.
        lciselectionSMRGroupesDeDestPourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionSMRGroupesDeDestPourLeGroupe.Text = "Sélectionnez un groupe"
        ' CustomSize fixes the caption box at the TextSize given below (50x20), rather than
        ' measuring the text.
        lciselectionSMRGroupesDeDestPourLeGroupe.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        ' The caption "Sélectionnez un groupe" is drawn above the combo, not to its left.
        lciselectionSMRGroupesDeDestPourLeGroupe.TextLocation = DevExpress.Utils.Locations.Top
        lciselectionSMRGroupesDeDestPourLeGroupe.TextSize = New System.Drawing.Size(50, 20)
        ' The 5-pixel distance separates the caption from the combo beneath it.
        lciselectionSMRGroupesDeDestPourLeGroupe.TextToControlDistance = 5
        '
        'esiselectionSMRGroupesDeDest1
        '
        esiselectionSMRGroupesDeDest1.CustomizationFormText = "esiselectionDREGroupeDeDest1"
        ' esi1 sits at (215,115), just under the 115-pixel-high search group. It is 15 high, so
        ' 115+15 = 130, the full height of the root.
        esiselectionSMRGroupesDeDest1.Location = New System.Drawing.Point(215, 115)
        ' The 1x1 minimum lets this filler shrink almost to nothing when the layout control is
        ' resized.
        esiselectionSMRGroupesDeDest1.MinSize = New System.Drawing.Size(1, 1)
        esiselectionSMRGroupesDeDest1.Name = "esiselectionDREGroupeDeDest1"
        esiselectionSMRGroupesDeDest1.Size = New System.Drawing.Size(527, 15)
        esiselectionSMRGroupesDeDest1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionSMRGroupesDeDest1.Text = "esiselectionDREGroupeDeDest1"
        esiselectionSMRGroupesDeDest1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionSMRGroupesDeDest2
        '
        esiselectionSMRGroupesDeDest2.CustomizationFormText = "esiselectionDREGroupeDeDest2"
        ' esi2 starts at x 742, where the search group ends (215+527), and spans the full
        ' 130-pixel height.
        esiselectionSMRGroupesDeDest2.Location = New System.Drawing.Point(742, 0)
        esiselectionSMRGroupesDeDest2.MinSize = New System.Drawing.Size(1, 1)
        esiselectionSMRGroupesDeDest2.Name = "esiselectionDREGroupeDeDest2"
        ' At 423 wide, esi2 takes the rest of the 1165-pixel width.
        esiselectionSMRGroupesDeDest2.Size = New System.Drawing.Size(423, 130)
        esiselectionSMRGroupesDeDest2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionSMRGroupesDeDest2.Text = "esiselectionDREGroupeDeDest2"
        esiselectionSMRGroupesDeDest2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgselectionSMRGroupesDeDestRechercherVosDest
        '
        lcgselectionSMRGroupesDeDestRechercherVosDest.CustomizationFormText = "Recherchez vos destinataires"
        ' The expand button sits after the group caption and lets the user collapse or expand the
        ' search group.
        lcgselectionSMRGroupesDeDestRechercherVosDest.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lcgselectionSMRGroupesDeDestRechercherVosDest.ExpandButtonVisible = True
        ' The seven items form a grid: Min items at x 0 and Max items at x 250 on rows y 0, 27 and
        ' 54, with the button item at x 412 spanning all three rows.
        lcgselectionSMRGroupesDeDestRechercherVosDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionSMRGroupesDeDestCodeDestinataireMin, lciselectionSMRGroupesDeDestCodeDestinataireMax, lciselectionSMRGroupesDeDestBoutonActiver, lciselectionSMRGroupesDeDestNomMax, lciselectionSMRGroupesDeDestNomMin, lciselectionSMRGroupesDeDestBanqueMin, lciselectionSMRGroupesDeDestBanqueMax})
        lcgselectionSMRGroupesDeDestRechercherVosDest.Location = New System.Drawing.Point(215, 0)
        lcgselectionSMRGroupesDeDestRechercherVosDest.Name = "lcgselectionDREGroupeDeDestRechercherVosDest"
        ' Padding 9 left and right and 1 top and bottom sets the inner margin between the group
        ' frame and its items.
        lcgselectionSMRGroupesDeDestRechercherVosDest.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The group is 527 wide. Its items reach 412+91 = 503 pixels, and the 9+9 padding brings
        ' that to 521, leaving a small margin.
        lcgselectionSMRGroupesDeDestRechercherVosDest.Size = New System.Drawing.Size(527, 115)
        ' This caption is shown in the group header, next to the expand button.
        lcgselectionSMRGroupesDeDestRechercherVosDest.Text = "Rechercher vos destinataires"
        '
        'lciselectionSMRGroupesDeDestCodeDestinataireMin
        '
        lciselectionSMRGroupesDeDestCodeDestinataireMin.Control = teselectionSMRGroupesDeDestCodeDestinataireMin
        lciselectionSMRGroupesDeDestCodeDestinataireMin.CustomizationFormText = "Code destinataire :"
        lciselectionSMRGroupesDeDestCodeDestinataireMin.Location = New System.Drawing.Point(0, 0)
        ' MinSize and MaxSize are both 250x27, so under the Custom constraints this item stays
        ' fixed at 250x27 whatever the window size.
        lciselectionSMRGroupesDeDestCodeDestinataireMin.MaxSize = New System.Drawing.Size(250, 27)
        lciselectionSMRGroupesDeDestCodeDestinataireMin.MinSize = New System.Drawing.Size(250, 27)
        lciselectionSMRGroupesDeDestCodeDestinataireMin.Name = "lciselectionDREGroupeDeDestCodeDestinataireMin"
        lciselectionSMRGroupesDeDestCodeDestinataireMin.Size = New System.Drawing.Size(250, 27)
        lciselectionSMRGroupesDeDestCodeDestinataireMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Spacing adds 3 pixels under each row item as a gap before the next row.
        lciselectionSMRGroupesDeDestCodeDestinataireMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionSMRGroupesDeDestCodeDestinataireMin.Text = "Code destinataire :"
        ' A 90-pixel caption width is used by all three Min items, so "Code destinataire :", "Nom
        ' :" and "Banque :" keep their boxes in one column.
        lciselectionSMRGroupesDeDestCodeDestinataireMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lciselectionSMRGroupesDeDestCodeDestinataireMax
        '
        lciselectionSMRGroupesDeDestCodeDestinataireMax.Control = teselectionSMRGroupesDeDestCodeDestinataireMax
        lciselectionSMRGroupesDeDestCodeDestinataireMax.CustomizationFormText = "à"
        ' The Max item starts at x 250, right where its 250-wide Min item ends.
        lciselectionSMRGroupesDeDestCodeDestinataireMax.Location = New System.Drawing.Point(250, 0)
        ' The Max item is fixed at 162x27 by equal minimum and maximum sizes.
        lciselectionSMRGroupesDeDestCodeDestinataireMax.MaxSize = New System.Drawing.Size(162, 27)
        lciselectionSMRGroupesDeDestCodeDestinataireMax.MinSize = New System.Drawing.Size(162, 27)
        lciselectionSMRGroupesDeDestCodeDestinataireMax.Name = "lciselectionDREGroupeDeDestCodeDestinataireMax"
        ' The extra 5-pixel left padding separates the "à" caption from the Min box to its left.
        lciselectionSMRGroupesDeDestCodeDestinataireMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciselectionSMRGroupesDeDestCodeDestinataireMax.Size = New System.Drawing.Size(162, 27)
        lciselectionSMRGroupesDeDestCodeDestinataireMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionSMRGroupesDeDestCodeDestinataireMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionSMRGroupesDeDestCodeDestinataireMax.Text = "à"
        ' AutoSize sizes the short "à" caption to its own text (6 pixels). Without it, the
        ' 90-pixel width of the Min captions would apply to it.
        lciselectionSMRGroupesDeDestCodeDestinataireMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciselectionSMRGroupesDeDestCodeDestinataireMax.TextSize = New System.Drawing.Size(6, 13)
        ' A 5-pixel gap separates the "à" caption from the Max box, which feeds the 144 width
        ' computed for the Max boxes.
        lciselectionSMRGroupesDeDestCodeDestinataireMax.TextToControlDistance = 5
        '
        'lciselectionSMRGroupesDeDestBoutonActiver
        '
        lciselectionSMRGroupesDeDestBoutonActiver.Control = sbselectionSMRGroupesDeDestBoutonActiver
        lciselectionSMRGroupesDeDestBoutonActiver.CustomizationFormText = "lciselectionDREGroupeDeDestBoutonActiver"
        ' The button item starts at x 412 = 250 + 162, the right edge of the Max column.
        lciselectionSMRGroupesDeDestBoutonActiver.Location = New System.Drawing.Point(412, 0)
        lciselectionSMRGroupesDeDestBoutonActiver.MaxSize = New System.Drawing.Size(91, 33)
        lciselectionSMRGroupesDeDestBoutonActiver.MinSize = New System.Drawing.Size(91, 33)
        lciselectionSMRGroupesDeDestBoutonActiver.Name = "lciselectionDREGroupeDeDestBoutonActiver"
        ' The item size is 91x81, three 27-pixel rows tall, while its MinSize and MaxSize are both
        ' 91x33.
        lciselectionSMRGroupesDeDestBoutonActiver.Size = New System.Drawing.Size(91, 81)
        lciselectionSMRGroupesDeDestBoutonActiver.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionSMRGroupesDeDestBoutonActiver.Text = "lciselectionDREGroupeDeDestBoutonActiver"
        lciselectionSMRGroupesDeDestBoutonActiver.TextSize = New System.Drawing.Size(0, 0)
        lciselectionSMRGroupesDeDestBoutonActiver.TextToControlDistance = 0
        ' The caption is hidden and given zero size and distance, so the button uses the whole
        ' item.
        lciselectionSMRGroupesDeDestBoutonActiver.TextVisible = False
        '
        'lciselectionSMRGroupesDeDestNomMax
        '
        lciselectionSMRGroupesDeDestNomMax.Control = teselectionSMRGroupesDeDestNomMax
        lciselectionSMRGroupesDeDestNomMax.CustomizationFormText = "à"
        ' The name pair's row starts at y 27, right below the 27-pixel code row.
        lciselectionSMRGroupesDeDestNomMax.Location = New System.Drawing.Point(250, 27)
        lciselectionSMRGroupesDeDestNomMax.MaxSize = New System.Drawing.Size(162, 27)
        lciselectionSMRGroupesDeDestNomMax.MinSize = New System.Drawing.Size(162, 27)
        lciselectionSMRGroupesDeDestNomMax.Name = "lciselectionDREGroupeDeDestNomMax"
        lciselectionSMRGroupesDeDestNomMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciselectionSMRGroupesDeDestNomMax.Size = New System.Drawing.Size(162, 27)
        lciselectionSMRGroupesDeDestNomMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionSMRGroupesDeDestNomMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionSMRGroupesDeDestNomMax.Text = "à"
        lciselectionSMRGroupesDeDestNomMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        ' The name Max caption uses the same 6-pixel auto-sized "à" as the code row, so the Max
        ' boxes line up.
        lciselectionSMRGroupesDeDestNomMax.TextSize = New System.Drawing.Size(6, 13)
        lciselectionSMRGroupesDeDestNomMax.TextToControlDistance = 5
        '
        'lciselectionSMRGroupesDeDestNomMin
        '
        lciselectionSMRGroupesDeDestNomMin.Control = teselectionSMRGroupesDeDestNomMin
        lciselectionSMRGroupesDeDestNomMin.CustomizationFormText = "Nom :"
        ' Name min opens the second row at (0,27), under code min.
        lciselectionSMRGroupesDeDestNomMin.Location = New System.Drawing.Point(0, 27)
        lciselectionSMRGroupesDeDestNomMin.MaxSize = New System.Drawing.Size(250, 27)
        lciselectionSMRGroupesDeDestNomMin.MinSize = New System.Drawing.Size(250, 27)
        lciselectionSMRGroupesDeDestNomMin.Name = "lciselectionDREGroupeDeDestNomMin"
        lciselectionSMRGroupesDeDestNomMin.Size = New System.Drawing.Size(250, 27)
        lciselectionSMRGroupesDeDestNomMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionSMRGroupesDeDestNomMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionSMRGroupesDeDestNomMin.Text = "Nom :"
        ' The 90-pixel caption width matches the code row, keeping the name box aligned with the
        ' other Min boxes.
        lciselectionSMRGroupesDeDestNomMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lciselectionSMRGroupesDeDestBanqueMin
        '
        lciselectionSMRGroupesDeDestBanqueMin.Control = teselectionSMRGroupesDeDestBanqueMin
        lciselectionSMRGroupesDeDestBanqueMin.CustomizationFormText = "Banque :"
        ' The bank pair forms the third row at y 54, and it ends at 81, the height given to the
        ' button item.
        lciselectionSMRGroupesDeDestBanqueMin.Location = New System.Drawing.Point(0, 54)
        lciselectionSMRGroupesDeDestBanqueMin.MaxSize = New System.Drawing.Size(250, 27)
        lciselectionSMRGroupesDeDestBanqueMin.MinSize = New System.Drawing.Size(250, 27)
        ' This Name string again differs from the field name; any lookup by Name must use it as
        ' written.
        lciselectionSMRGroupesDeDestBanqueMin.Name = "lciselectionDREEuropeenGroupeDeDestBanqueMin"
        lciselectionSMRGroupesDeDestBanqueMin.Size = New System.Drawing.Size(250, 27)
        lciselectionSMRGroupesDeDestBanqueMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionSMRGroupesDeDestBanqueMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionSMRGroupesDeDestBanqueMin.Text = "Banque :"
        ' Bank min reuses the 90-pixel caption width, keeping the bank box aligned with the other
        ' Min boxes.
        lciselectionSMRGroupesDeDestBanqueMin.TextSize = New System.Drawing.Size(90, 13)
        '
        'lciselectionSMRGroupesDeDestBanqueMax
        '
        lciselectionSMRGroupesDeDestBanqueMax.Control = teselectionSMRGroupesDeDestBanqueMax
        lciselectionSMRGroupesDeDestBanqueMax.CustomizationFormText = "à"
        ' Bank max sits at (250,54), the same Max column as the two rows above.
        lciselectionSMRGroupesDeDestBanqueMax.Location = New System.Drawing.Point(250, 54)
        lciselectionSMRGroupesDeDestBanqueMax.MaxSize = New System.Drawing.Size(162, 27)
        lciselectionSMRGroupesDeDestBanqueMax.MinSize = New System.Drawing.Size(162, 27)
        lciselectionSMRGroupesDeDestBanqueMax.Name = "lciselectionDREEuropeenGroupeDeDestBanqueMax"
        lciselectionSMRGroupesDeDestBanqueMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciselectionSMRGroupesDeDestBanqueMax.Size = New System.Drawing.Size(162, 27)
        lciselectionSMRGroupesDeDestBanqueMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionSMRGroupesDeDestBanqueMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lciselectionSMRGroupesDeDestBanqueMax.Text = "à"
        lciselectionSMRGroupesDeDestBanqueMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciselectionSMRGroupesDeDestBanqueMax.TextSize = New System.Drawing.Size(6, 13)
        ' The same 5-pixel caption gap as the other Max items keeps the bank max box at the same x
        ' and width.
        lciselectionSMRGroupesDeDestBanqueMax.TextToControlDistance = 5
        '
        'pcselectionSMRGroupesDeDest
        '
        pcselectionSMRGroupesDeDest.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The layout control is the panel's only child. Docked Fill, it follows any resize of the
        ' panel.
        pcselectionSMRGroupesDeDest.Controls.Add(lcselectionSMRGroupesDeDest)
        ' The panel in turn fills kpSelection_SMR3, so the whole selection area follows the host's
        ' size.
        pcselectionSMRGroupesDeDest.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionSMRGroupesDeDest.Location = New System.Drawing.Point(0, 0)
        pcselectionSMRGroupesDeDest.Name = "pcselectionSMRGroupesDeDest"
        pcselectionSMRGroupesDeDest.Size = New System.Drawing.Size(1165, 130)
        pcselectionSMRGroupesDeDest.TabIndex = 12
        '
        'kpSelection_SMR3
        '
        General.gfrmMainForm.kpSelection_SMR3.Controls.Add(pcselectionSMRGroupesDeDest)

        ' EndInit runs in the same order as BeginInit, so each component finishes its deferred
        ' setup with all of its properties already set.
        CType(lcselectionSMRGroupesDeDest, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) lifts the suspension without forcing an immediate layout pass. The
        ' pass happens when the panel and host resume below.
        lcselectionSMRGroupesDeDest.ResumeLayout(False)
        ' Ending the repository items' initialization applies the deferred MaxLength and
        ' upper-case settings to each text box.
        CType(teselectionSMRGroupesDeDestBanqueMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionSMRGroupesDeDestBanqueMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionSMRGroupesDeDestCodeDestinataireMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionSMRGroupesDeDestCodeDestinataireMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionSMRGroupesDeDestNomMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionSMRGroupesDeDestNomMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ' The root and nested groups end initialization before their items, mirroring the
        ' BeginInit order.
        CType(lcgselectionSMRGroupesDeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionSMRGroupesDeDestPourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionSMRGroupesDeDest1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionSMRGroupesDeDest2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionSMRGroupesDeDestRechercherVosDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionSMRGroupesDeDestCodeDestinataireMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionSMRGroupesDeDestCodeDestinataireMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionSMRGroupesDeDestBoutonActiver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionSMRGroupesDeDestNomMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionSMRGroupesDeDestNomMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionSMRGroupesDeDestBanqueMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionSMRGroupesDeDestBanqueMax, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel's EndInit runs after all its contents are complete.
        CType(pcselectionSMRGroupesDeDest, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) lays out the panel immediately, now that the layout control inside it
        ' is fully configured.
        pcselectionSMRGroupesDeDest.ResumeLayout(True)
        ' The host resumes last. This single layout pass places the new panel, after every nested
        ' control has finished its own setup.
        General.gfrmMainForm.kpSelection_SMR3.ResumeLayout(True)

    End Sub


End Module
