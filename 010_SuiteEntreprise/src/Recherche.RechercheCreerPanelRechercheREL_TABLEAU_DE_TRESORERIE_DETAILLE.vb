' Builds the search-criteria panel for the detailed treasury statement and places it on the main
' form's kpSelection_55 page. A single routine creates every editor and layout item into
' module-level fields. It wraps their setup in BeginInit/EndInit and SuspendLayout/ResumeLayout
' pairs, gives each a fixed position in a DevExpress layout grid, and only then adds the host
' panel to the form. The controls form four columns: company, bank and bank-account pickers;
' period, start date range and an account-group lookup; three check boxes; and a bold
' multi-currency notice. No data is loaded and no event is wired here, so the pickers and the
' lookup start with nothing to choose from.
Imports ComponentFactory.Krypton.Navigator
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask

Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraRichEdit
Imports System.ComponentModel
Imports System.Reflection
Imports System.Security.Cryptography

Imports System.Windows.Forms
Imports ControlUtil


Partial Module Recherche

    '***********************************************************************************************************************
    'XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX DECLARATIONS VARIABLES PROPRES AUX MODULES - DEBUT XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX
    '***********************************************************************************************************************

#Region "Déclaration des variables propres au module"

    'Création des objets de disposition des contrôles
    'Objets spécifiques
    '******************

#Region "REL_TABLEAU_DE_TRESORERIE_DETAILLE"
#End Region

#End Region

    '***********************************************************************************************************************
    'XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX DECLARATIONS VARIABLES PROPRES AUX MODULES - FIN XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX
    '***********************************************************************************************************************


#Region "Regions des panels du module"

    '***********************************************************************************************************************
    '                                             REL_TABLEAU_DE_TRESORERIE_DETAILLE
    '***********************************************************************************************************************
    Private Sub RechercheCreerPanelRechercheREL_TABLEAU_DE_TRESORERIE_DETAILLE()

        'Initialisation des objets
        'Objets spécifiques
        '******************
        '#Region "REL_TABLEAU_DE_TRESORERIE_DETAILLE"
        esiselectionReleveTabTresoDetaille6 = New EmptySpaceItem
        ' Each call assigns new instances to the module's fields, so references from an earlier
        ' call are replaced. Nothing here removes a panel already on kpSelection_55, so a second
        ' call would add another panel beside the first. The layout control created here hosts
        ' every editor below and arranges them through its Root group.
        lcselectionReleveTabTresoDetaille = New LayoutControl
        ' Three DevExpress CheckEdit boxes share the third column. Only the "réalisées" box is set
        ' checked further down; the other two keep the control's unchecked default.
        ceselectionReleveTabTresoDetailleEcrituresPrevisionnelles = New CheckEdit
        ceselectionReleveTabTresoDetailleEcrituresRealisees = New CheckEdit
        ' The upper bound of the date range is a plain TextEdit, not a date editor. It is made
        ' read-only further down, so its text can change only through code and never by typing.
        teselectionReleveTabTresoDetailleDateDebutMax = New TextEdit
        ' DateEditSuite is the editable lower bound of the range. It is configured below with a
        ' dd/MM/yyyy mask and starts empty.
        deselectionReleveTabTresoDetailleDateDebutMin = New DateEditSuite
        ' The four pickers are Krypton combo boxes rather than DevExpress editors. That is why
        ' they get no StyleController below and keep their own styling.
        cboselectionReleveTabTresoDetaillePeriode = New KryptonComboBox
        cboselectionReleveTabTresoDetailleBanque = New KryptonComboBox
        cboselectionReleveTabTresoDetailleCompteBancaire = New KryptonComboBox
        cboselectionReleveTabTresoDetailleSociete = New KryptonComboBox
        ' The group becomes the layout control's Root. Each LayoutControlItem wraps one editor and
        ' carries its caption, while the EmptySpaceItem objects only fill gaps so the columns line
        ' up.
        lcgselectionReleveTabTresoDetaille = New LayoutControlGroup
        lciselectionReleveTabTresoDetailleSociete = New LayoutControlItem
        lciselectionReleveTabTresoDetailleCompteBancaire = New LayoutControlItem
        lciselectionReleveTabTresoDetailleBanque = New LayoutControlItem
        esiselectionReleveTabTresoDetaille1 = New EmptySpaceItem
        esiselectionReleveTabTresoDetaille2 = New EmptySpaceItem
        lciselectionReleveTabTresoDetaillePeriode = New LayoutControlItem
        lciselectionReleveTabTresoDetailleDateDebutMin = New LayoutControlItem
        lciselectionReleveTabTresoDetailleDateDebutMax = New LayoutControlItem
        esiselectionReleveTabTresoDetaille4 = New EmptySpaceItem
        esiselectionReleveTabTresoDetaille3 = New EmptySpaceItem
        lciselectionReleveTabTresoDetailleEcrituresRealisees = New LayoutControlItem
        lciselectionReleveTabTresoDetailleEcrituresPrevisionnelles = New LayoutControlItem
        esiselectionReleveTabTresoDetaille5 = New EmptySpaceItem
        ' A SimpleLabelItem shows caption text without any editor; it holds the multi-currency
        ' notice.
        lsiselectionReleveTabTresoDetailleMultiDevise = New SimpleLabelItem
        ' The PanelControl is the outer host: it contains the layout control and is the only thing
        ' added to the main form.
        pcselectionReleveTabTresoDetaille = New PanelControl
        ceselectionReleveTabTresoDetailleComptesPlacement = New CheckEdit
        lciselectionReleveTabTresoDetailleComptesPlacement = New LayoutControlItem
        ' A LookUpEdit is used for the account group because it can keep a key column (ID) hidden
        ' and show a name column, as set up below.
        lueselectionReleveTabTresoDetailleGroupeDeCompte = New LookUpEdit
        lciselectionReleveTabTresoDetailleGroupeDeCompte = New LayoutControlItem
        esiselectionReleveTabTresoDetaille7 = New EmptySpaceItem
        '#End Region

        'Début de l'initialisation des objets
        'Objets spécifiques
        '******************
        '#Region "REL_TABLEAU_DE_TRESORERIE_DETAILLE"
        CType(esiselectionReleveTabTresoDetaille6, ISupportInitialize).BeginInit()
        ' BeginInit defers each component's property-change handling until the matching EndInit
        ' near the end of the routine. Every BeginInit here has an EndInit there. A component
        ' added to this routine needs both calls, or it is left in its initialization state.
        CType(lcselectionReleveTabTresoDetaille, ISupportInitialize).BeginInit()
        ' SuspendLayout stops the layout control from recomputing positions during the many
        ' Location and Size assignments below. ResumeLayout(True) later does a single pass.
        lcselectionReleveTabTresoDetaille.SuspendLayout()
        CType(ceselectionReleveTabTresoDetailleEcrituresPrevisionnelles.Properties, ISupportInitialize).BeginInit()
        CType(ceselectionReleveTabTresoDetailleEcrituresRealisees.Properties, ISupportInitialize).BeginInit()
        CType(teselectionReleveTabTresoDetailleDateDebutMax.Properties, ISupportInitialize).BeginInit()
        ' For the date editor, both the nested VistaTimeProperties and the Properties object are
        ' put into initialization. This matches the two EndInit calls on the same objects at the
        ' end.
        CType(deselectionReleveTabTresoDetailleDateDebutMin.Properties.VistaTimeProperties, ISupportInitialize).BeginInit()
        CType(deselectionReleveTabTresoDetailleDateDebutMin.Properties, ISupportInitialize).BeginInit()
        CType(cboselectionReleveTabTresoDetaillePeriode, ISupportInitialize).BeginInit()
        CType(cboselectionReleveTabTresoDetailleBanque, ISupportInitialize).BeginInit()
        CType(cboselectionReleveTabTresoDetailleCompteBancaire, ISupportInitialize).BeginInit()
        CType(cboselectionReleveTabTresoDetailleSociete, ISupportInitialize).BeginInit()
        CType(lcgselectionReleveTabTresoDetaille, ISupportInitialize).BeginInit()
        CType(lciselectionReleveTabTresoDetailleSociete, ISupportInitialize).BeginInit()
        CType(lciselectionReleveTabTresoDetailleCompteBancaire, ISupportInitialize).BeginInit()
        CType(lciselectionReleveTabTresoDetailleBanque, ISupportInitialize).BeginInit()
        CType(esiselectionReleveTabTresoDetaille1, ISupportInitialize).BeginInit()
        CType(esiselectionReleveTabTresoDetaille2, ISupportInitialize).BeginInit()
        CType(lciselectionReleveTabTresoDetaillePeriode, ISupportInitialize).BeginInit()
        CType(lciselectionReleveTabTresoDetailleDateDebutMin, ISupportInitialize).BeginInit()
        CType(lciselectionReleveTabTresoDetailleDateDebutMax, ISupportInitialize).BeginInit()
        CType(esiselectionReleveTabTresoDetaille4, ISupportInitialize).BeginInit()
        CType(esiselectionReleveTabTresoDetaille3, ISupportInitialize).BeginInit()
        CType(lciselectionReleveTabTresoDetailleEcrituresRealisees, ISupportInitialize).BeginInit()
        CType(lciselectionReleveTabTresoDetailleEcrituresPrevisionnelles, ISupportInitialize).BeginInit()
        CType(esiselectionReleveTabTresoDetaille5, ISupportInitialize).BeginInit()
        CType(lsiselectionReleveTabTresoDetailleMultiDevise, ISupportInitialize).BeginInit()
        CType(pcselectionReleveTabTresoDetaille, ISupportInitialize).BeginInit()
        ' The host panel is suspended as well, so adding the layout control to it triggers no
        ' intermediate layout.
        pcselectionReleveTabTresoDetaille.SuspendLayout()
        CType(ceselectionReleveTabTresoDetailleComptesPlacement.Properties, ISupportInitialize).BeginInit()
        CType(lciselectionReleveTabTresoDetailleComptesPlacement, ISupportInitialize).BeginInit()
        CType(lueselectionReleveTabTresoDetailleGroupeDeCompte.Properties, ISupportInitialize).BeginInit()
        CType(lciselectionReleveTabTresoDetailleGroupeDeCompte, ISupportInitialize).BeginInit()
        CType(esiselectionReleveTabTresoDetaille7, ISupportInitialize).BeginInit()
        ' kpSelection_55 is reached through gfrmMainForm, so the main form must already exist when
        ' this routine runs. The page's layout is resumed only as the very last step.
        gfrmMainForm.kpSelection_55.SuspendLayout()
        '#End Region

        'Ajout des contrôles
        'Objets spécifiques
        '******************
        '#Region "REL_TABLEAU_DE_TRESORERIE_DETAILLE"
        esiselectionReleveTabTresoDetaille6.CustomizationFormText = "EmptySpaceItem5"
        ' Grid for the 1108 x 99 area: first column x 0 to 329, a 7-wide gutter to 336, second
        ' column 281 wide to 617, a 6-wide gutter to 623, check-box column 158 wide to 781, notice
        ' column 281 wide to 1062, and a 46-wide filler to 1108. 329+7+281+6+158+281+46 = 1108.
        ' This item fills the notice column under the 24-high label: 24+75 = 99.
        esiselectionReleveTabTresoDetaille6.Location = New Point(781, 24)
        esiselectionReleveTabTresoDetaille6.MinSize = New Size(1, 1)
        esiselectionReleveTabTresoDetaille6.Name = "esiselectionReleveTabTresoDetaille6"
        esiselectionReleveTabTresoDetaille6.Size = New Size(281, 75)
        ' Custom constraints make the layout honour the MinSize set just above, so this filler may
        ' shrink down to 1 x 1.
        esiselectionReleveTabTresoDetaille6.SizeConstraintsType = SizeConstraintsType.Custom
        esiselectionReleveTabTresoDetaille6.Text = "esiselectionReleveTabTresoDetaille6"
        esiselectionReleveTabTresoDetaille6.TextSize = New Size(0, 0)

        ' Turning off the customization menu keeps users from rearranging or hiding the layout
        ' items at run time.
        lcselectionReleveTabTresoDetaille.AllowCustomizationMenu = False

        ' The editors become children of the layout control here, before the layout items below
        ' bind to them through their Control property.
        lcselectionReleveTabTresoDetaille.Controls.Add(lueselectionReleveTabTresoDetailleGroupeDeCompte)
        lcselectionReleveTabTresoDetaille.Controls.Add(ceselectionReleveTabTresoDetailleComptesPlacement)
        lcselectionReleveTabTresoDetaille.Controls.Add(ceselectionReleveTabTresoDetailleEcrituresPrevisionnelles)
        lcselectionReleveTabTresoDetaille.Controls.Add(ceselectionReleveTabTresoDetailleEcrituresRealisees)
        lcselectionReleveTabTresoDetaille.Controls.Add(teselectionReleveTabTresoDetailleDateDebutMax)
        lcselectionReleveTabTresoDetaille.Controls.Add(deselectionReleveTabTresoDetailleDateDebutMin)
        lcselectionReleveTabTresoDetaille.Controls.Add(cboselectionReleveTabTresoDetaillePeriode)
        lcselectionReleveTabTresoDetaille.Controls.Add(cboselectionReleveTabTresoDetailleBanque)
        lcselectionReleveTabTresoDetaille.Controls.Add(cboselectionReleveTabTresoDetailleCompteBancaire)
        lcselectionReleveTabTresoDetaille.Controls.Add(cboselectionReleveTabTresoDetailleSociete)
        ' Docked to fill the host panel, which is itself docked to fill the page. The 1108 x 99
        ' sizes are therefore the starting layout, and the items resize within their Min/Max
        ' bounds when the page changes size.
        lcselectionReleveTabTresoDetaille.Dock = DockStyle.Fill
        lcselectionReleveTabTresoDetaille.Location = New Point(0, 0)
        lcselectionReleveTabTresoDetaille.Name = "lcselectionReleveTabTresoDetaille"
        ' With automatic tab order off, the TabIndex set on each editor decides keyboard order.
        ' The order is company 1, bank 2, bank account 3, period 4, start date 5, realised 6,
        ' forecast 7, end date 10, investment accounts 14, account group 15. Changing one number
        ' can move focus out of its visual row.
        lcselectionReleveTabTresoDetaille.OptionsFocus.EnableAutoTabOrder = False
        ' Root links the layout control to the group that holds every layout item. The group's own
        ' properties are filled in further down, while initialization is still pending.
        lcselectionReleveTabTresoDetaille.Root = lcgselectionReleveTabTresoDetaille
        lcselectionReleveTabTresoDetaille.Size = New Size(1108, 99)
        lcselectionReleveTabTresoDetaille.TabIndex = 1
        lcselectionReleveTabTresoDetaille.Text = "LayoutControl1"

        ' Editor positions follow from their layout items. x 625 is the column start 623 plus the
        ' item's left padding 2. Width 154 is the item width 158 minus padding 2+2. y 67 is the
        ' item's top 62 plus top padding 5.
        ceselectionReleveTabTresoDetailleComptesPlacement.Location = New Point(625, 67)
        ceselectionReleveTabTresoDetailleComptesPlacement.Name = "ceselectionReleveTabTresoDetailleComptesPlacement"
        ceselectionReleveTabTresoDetailleComptesPlacement.Properties.Caption = "Comptes de placement"
        ceselectionReleveTabTresoDetailleComptesPlacement.Size = New System.Drawing.Size(154, 19)
        ceselectionReleveTabTresoDetailleComptesPlacement.StyleController = lcselectionReleveTabTresoDetaille
        ceselectionReleveTabTresoDetailleComptesPlacement.TabIndex = 14

        ' Same column as the box above, one row higher: y 38 is the item top 33 plus padding 5.
        ceselectionReleveTabTresoDetailleEcrituresPrevisionnelles.Location = New Point(625, 38)
        ceselectionReleveTabTresoDetailleEcrituresPrevisionnelles.Name = "ceselectionReleveTabTresoDetailleEcrituresPrevisionnelles"
        ceselectionReleveTabTresoDetailleEcrituresPrevisionnelles.Properties.Caption = "Ecritures prévisionnelles"
        ceselectionReleveTabTresoDetailleEcrituresPrevisionnelles.Size = New System.Drawing.Size(154, 19)
        ceselectionReleveTabTresoDetailleEcrituresPrevisionnelles.StyleController = lcselectionReleveTabTresoDetaille
        ceselectionReleveTabTresoDetailleEcrituresPrevisionnelles.TabIndex = 7

        ' Only this box starts checked, so the panel opens with "Ecritures réalisées" ticked and
        ' the forecast and investment-account boxes unticked.
        ceselectionReleveTabTresoDetailleEcrituresRealisees.EditValue = True
        ceselectionReleveTabTresoDetailleEcrituresRealisees.Location = New Point(625, 5)
        ceselectionReleveTabTresoDetailleEcrituresRealisees.Name = "ceselectionReleveTabTresoDetailleEcrituresRealisees"
        ceselectionReleveTabTresoDetailleEcrituresRealisees.Properties.Caption = "Ecritures réalisées"
        ceselectionReleveTabTresoDetailleEcrituresRealisees.Size = New System.Drawing.Size(154, 19)
        ceselectionReleveTabTresoDetailleEcrituresRealisees.StyleController = lcselectionReleveTabTresoDetaille
        ceselectionReleveTabTresoDetailleEcrituresRealisees.TabIndex = 6

        ' The initial text is a fixed string rather than a computed value. Because the box is
        ' read-only, whatever appears here stays until code writes a new value.
        teselectionReleveTabTresoDetailleDateDebutMax.EditValue = "20/10/2009"
        ' x 545 = item left 523 + padding 5 + the 12-wide "au" caption + distance 5. The width 70
        ' is the padded right edge 615 minus 545.
        teselectionReleveTabTresoDetailleDateDebutMax.Location = New Point(545, 36)
        teselectionReleveTabTresoDetailleDateDebutMax.Name = "teselectionReleveTabTresoDetailleDateDebutMax"
        ' FromArgb(240, 240, 240) is a light gray. The UseBackColor flag on the next line is what
        ' makes DevExpress apply it, and together with ReadOnly it marks the box as not editable.
        teselectionReleveTabTresoDetailleDateDebutMax.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        teselectionReleveTabTresoDetailleDateDebutMax.Properties.Appearance.Options.UseBackColor = True
        teselectionReleveTabTresoDetailleDateDebutMax.Properties.ReadOnly = True
        teselectionReleveTabTresoDetailleDateDebutMax.Size = New System.Drawing.Size(70, 20)
        teselectionReleveTabTresoDetailleDateDebutMax.StyleController = lcselectionReleveTabTresoDetaille
        teselectionReleveTabTresoDetailleDateDebutMax.TabIndex = 10

        ' Nothing leaves the start date empty, so the panel opens with no lower bound chosen.
        deselectionReleveTabTresoDetailleDateDebutMin.EditValue = Nothing
        deselectionReleveTabTresoDetailleDateDebutMin.Location = New Point(431, 36)
        ' Masque is set on DateEditSuite itself, with the same dd/MM/yyyy pattern as the
        ' DevExpress mask, display format and edit format below. Changing the pattern means
        ' changing all of them together.
        deselectionReleveTabTresoDetailleDateDebutMin.Masque = "dd/MM/yyyy"
        deselectionReleveTabTresoDetailleDateDebutMin.Name = "deselectionReleveTabTresoDetailleDateDebutMin"
        ' The Combo button opens the calendar drop-down.
        deselectionReleveTabTresoDetailleDateDebutMin.Properties.Buttons.AddRange(New EditorButton() {New EditorButton(ButtonPredefines.Combo)})
        deselectionReleveTabTresoDetailleDateDebutMin.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        deselectionReleveTabTresoDetailleDateDebutMin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        deselectionReleveTabTresoDetailleDateDebutMin.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        deselectionReleveTabTresoDetailleDateDebutMin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        ' The DateTimeAdvancingCaret mask moves the caret to the next part once a part is
        ' complete: typing 0 then 5 fills the day and jumps to the month. UseMaskAsDisplayFormat
        ' keeps showing dd/MM/yyyy when the editor is not focused.
        deselectionReleveTabTresoDetailleDateDebutMin.Properties.Mask.EditMask = "dd/MM/yyyy"
        deselectionReleveTabTresoDetailleDateDebutMin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        deselectionReleveTabTresoDetailleDateDebutMin.Properties.Mask.UseMaskAsDisplayFormat = True
        ' Pressing Enter validates the typed text at once, instead of waiting for focus to leave
        ' the editor.
        deselectionReleveTabTresoDetailleDateDebutMin.Properties.ValidateOnEnterKey = True
        deselectionReleveTabTresoDetailleDateDebutMin.Properties.VistaTimeProperties.Buttons.AddRange(New EditorButton() {New EditorButton()})
        deselectionReleveTabTresoDetailleDateDebutMin.Size = New System.Drawing.Size(90, 20)
        deselectionReleveTabTresoDetailleDateDebutMin.StyleController = lcselectionReleveTabTresoDetaille
        deselectionReleveTabTresoDetailleDateDebutMin.TabIndex = 5

        ' DropDownList restricts each picker to the items in its list, so no free text can be
        ' typed. The lists are not filled here, so each picker stays empty until items are added.
        cboselectionReleveTabTresoDetaillePeriode.DropDownStyle = ComboBoxStyle.DropDownList
        ' The drop-down is 188 wide while the box is only 90, so longer period entries are not cut
        ' off when the list opens.
        cboselectionReleveTabTresoDetaillePeriode.DropDownWidth = 188
        ' x 431 = item left 336 + padding 2 + caption width 88 + distance 5. The start-date editor
        ' below uses the same x, so the two editors line up.
        cboselectionReleveTabTresoDetaillePeriode.Location = New Point(431, 5)
        cboselectionReleveTabTresoDetaillePeriode.Name = "cboselectionReleveTabTresoDetaillePeriode"
        cboselectionReleveTabTresoDetaillePeriode.Size = New System.Drawing.Size(90, 21)
        cboselectionReleveTabTresoDetaillePeriode.TabIndex = 4

        ' The three first-column pickers share width 199 and drop-down width 223. x 128 lies past
        ' the left padding 5 and the 119-wide caption. 199 is the item's padded right edge 327
        ' minus 128.
        cboselectionReleveTabTresoDetailleBanque.DropDownStyle = ComboBoxStyle.DropDownList
        cboselectionReleveTabTresoDetailleBanque.DropDownWidth = 223
        ' Rows are 31 high, so y 36 is row top 31 plus padding 5. The bank-account picker sits at
        ' 62 + 5 = 67.
        cboselectionReleveTabTresoDetailleBanque.Location = New Point(128, 36)
        cboselectionReleveTabTresoDetailleBanque.Name = "cboselectionReleveTabTresoDetailleBanque"
        cboselectionReleveTabTresoDetailleBanque.Size = New System.Drawing.Size(199, 21)
        cboselectionReleveTabTresoDetailleBanque.TabIndex = 2

        cboselectionReleveTabTresoDetailleCompteBancaire.DropDownStyle = ComboBoxStyle.DropDownList
        cboselectionReleveTabTresoDetailleCompteBancaire.DropDownWidth = 223
        cboselectionReleveTabTresoDetailleCompteBancaire.Location = New Point(128, 67)
        cboselectionReleveTabTresoDetailleCompteBancaire.Name = "cboselectionReleveTabTresoDetailleCompteBancaire"
        cboselectionReleveTabTresoDetailleCompteBancaire.Size = New System.Drawing.Size(199, 21)
        cboselectionReleveTabTresoDetailleCompteBancaire.TabIndex = 3

        cboselectionReleveTabTresoDetailleSociete.DropDownStyle = ComboBoxStyle.DropDownList
        cboselectionReleveTabTresoDetailleSociete.DropDownWidth = 223
        cboselectionReleveTabTresoDetailleSociete.Location = New Point(128, 5)
        cboselectionReleveTabTresoDetailleSociete.Name = "cboselectionReleveTabTresoDetailleSociete"
        cboselectionReleveTabTresoDetailleSociete.Size = New System.Drawing.Size(199, 21)
        cboselectionReleveTabTresoDetailleSociete.TabIndex = 1

        ' Hidden group borders, a hidden caption and zero Spacing make the root group itself
        ' invisible, so items start flush at the layout control's edge.
        lcgselectionReleveTabTresoDetaille.CustomizationFormText = "Root"
        lcgselectionReleveTabTresoDetaille.GroupBordersVisible = False
        ' All 18 layout items of the panel are registered here, wrapped editors and spacers alike.
        ' The pcselection panel is not among them because it hosts the layout control rather than
        ' sitting inside it.
        lcgselectionReleveTabTresoDetaille.Items.AddRange(New BaseLayoutItem() {lciselectionReleveTabTresoDetailleSociete, lciselectionReleveTabTresoDetailleCompteBancaire, lciselectionReleveTabTresoDetailleBanque, esiselectionReleveTabTresoDetaille1, esiselectionReleveTabTresoDetaille2, lciselectionReleveTabTresoDetaillePeriode, lciselectionReleveTabTresoDetailleDateDebutMin, lciselectionReleveTabTresoDetailleDateDebutMax, esiselectionReleveTabTresoDetaille4, esiselectionReleveTabTresoDetaille3, lciselectionReleveTabTresoDetailleEcrituresRealisees, esiselectionReleveTabTresoDetaille6, lciselectionReleveTabTresoDetailleEcrituresPrevisionnelles, esiselectionReleveTabTresoDetaille5, lciselectionReleveTabTresoDetailleComptesPlacement, lsiselectionReleveTabTresoDetailleMultiDevise, lciselectionReleveTabTresoDetailleGroupeDeCompte, esiselectionReleveTabTresoDetaille7})
        lcgselectionReleveTabTresoDetaille.Location = New Point(0, 0)
        lcgselectionReleveTabTresoDetaille.Name = "Root"
        lcgselectionReleveTabTresoDetaille.Size = New Size(1108, 99)
        lcgselectionReleveTabTresoDetaille.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionReleveTabTresoDetaille.Text = "Root"
        lcgselectionReleveTabTresoDetaille.TextVisible = False

        ' A minimum width of 204 and a maximum of 380 let this item stretch or shrink with the
        ' page while its height stays 31. The caption keeps its fixed 119-pixel width.
        lciselectionReleveTabTresoDetailleSociete.Control = cboselectionReleveTabTresoDetailleSociete
        lciselectionReleveTabTresoDetailleSociete.CustomizationFormText = "Société :"
        lciselectionReleveTabTresoDetailleSociete.Location = New Point(0, 0)
        lciselectionReleveTabTresoDetailleSociete.MaxSize = New Size(380, 31)
        lciselectionReleveTabTresoDetailleSociete.MinSize = New Size(204, 31)
        lciselectionReleveTabTresoDetailleSociete.Name = "lciselectionReleveTabTresoDetailleSociete"
        ' Padding(5, 2, 5, 2) is left, right, top, bottom. It produces the 5-pixel offset seen in
        ' the editor's x and y coordinates.
        lciselectionReleveTabTresoDetailleSociete.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionReleveTabTresoDetailleSociete.Size = New System.Drawing.Size(329, 31)
        lciselectionReleveTabTresoDetailleSociete.SizeConstraintsType = SizeConstraintsType.Custom
        ' Spacing adds 2 pixels below the item (its last argument is bottom), leaving a gap
        ' between rows.
        lciselectionReleveTabTresoDetailleSociete.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionReleveTabTresoDetailleSociete.Text = "Société :"
        lciselectionReleveTabTresoDetailleSociete.TextSize = New Size(119, 13)

        ' Placed at y 62 as the third row even though it comes second in the item list above.
        ' Location, not list order, sets the row.
        lciselectionReleveTabTresoDetailleCompteBancaire.Control = cboselectionReleveTabTresoDetailleCompteBancaire
        lciselectionReleveTabTresoDetailleCompteBancaire.CustomizationFormText = "Compte bancaire :"
        lciselectionReleveTabTresoDetailleCompteBancaire.Location = New Point(0, 62)
        lciselectionReleveTabTresoDetailleCompteBancaire.MaxSize = New Size(380, 31)
        lciselectionReleveTabTresoDetailleCompteBancaire.MinSize = New Size(204, 31)
        lciselectionReleveTabTresoDetailleCompteBancaire.Name = "lciselectionReleveTabTresoDetailleCompteBancaire"
        lciselectionReleveTabTresoDetailleCompteBancaire.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionReleveTabTresoDetailleCompteBancaire.Size = New System.Drawing.Size(329, 31)
        lciselectionReleveTabTresoDetailleCompteBancaire.SizeConstraintsType = SizeConstraintsType.Custom
        lciselectionReleveTabTresoDetailleCompteBancaire.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        ' The visible caption includes "(EUR)" while CustomizationFormText does not. Only Text is
        ' shown on the panel.
        lciselectionReleveTabTresoDetailleCompteBancaire.Text = "Compte bancaire (EUR) :"
        lciselectionReleveTabTresoDetailleCompteBancaire.TextSize = New Size(119, 13)

        lciselectionReleveTabTresoDetailleBanque.Control = cboselectionReleveTabTresoDetailleBanque
        lciselectionReleveTabTresoDetailleBanque.CustomizationFormText = "Banque :"
        lciselectionReleveTabTresoDetailleBanque.Location = New Point(0, 31)
        lciselectionReleveTabTresoDetailleBanque.MaxSize = New Size(380, 31)
        lciselectionReleveTabTresoDetailleBanque.MinSize = New Size(204, 31)
        lciselectionReleveTabTresoDetailleBanque.Name = "lciselectionReleveTabTresoDetailleBanque"
        lciselectionReleveTabTresoDetailleBanque.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionReleveTabTresoDetailleBanque.Size = New System.Drawing.Size(329, 31)
        lciselectionReleveTabTresoDetailleBanque.SizeConstraintsType = SizeConstraintsType.Custom
        lciselectionReleveTabTresoDetailleBanque.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionReleveTabTresoDetailleBanque.Text = "Banque :"
        lciselectionReleveTabTresoDetailleBanque.TextSize = New Size(119, 13)

        ' Fills the bottom of the first column: three 31-high rows end at 93, and 93 + 6 = 99
        ' reaches the full height.
        esiselectionReleveTabTresoDetaille1.CustomizationFormText = "EmptySpaceItem1"
        esiselectionReleveTabTresoDetaille1.Location = New Point(0, 93)
        esiselectionReleveTabTresoDetaille1.MinSize = New Size(1, 1)
        esiselectionReleveTabTresoDetaille1.Name = "esiselectionReleveTabTresoDetaille1"
        esiselectionReleveTabTresoDetaille1.Size = New Size(329, 6)
        esiselectionReleveTabTresoDetaille1.SizeConstraintsType = SizeConstraintsType.Custom
        esiselectionReleveTabTresoDetaille1.Text = "esiselectionReleveTabTresoDetaille1"
        esiselectionReleveTabTresoDetaille1.TextSize = New Size(0, 0)

        esiselectionReleveTabTresoDetaille2.CustomizationFormText = "EmptySpaceItem2"
        esiselectionReleveTabTresoDetaille2.Location = New Point(329, 0)
        ' A zero height in MaxSize leaves the height free while the width stays pinned at 7. The
        ' gutter therefore stretches over the full 99 and keeps the first two columns exactly 7
        ' pixels apart.
        esiselectionReleveTabTresoDetaille2.MaxSize = New Size(7, 0)
        esiselectionReleveTabTresoDetaille2.MinSize = New Size(7, 1)
        esiselectionReleveTabTresoDetaille2.Name = "esiselectionReleveTabTresoDetaille2"
        esiselectionReleveTabTresoDetaille2.Size = New Size(7, 99)
        esiselectionReleveTabTresoDetaille2.SizeConstraintsType = SizeConstraintsType.Custom
        esiselectionReleveTabTresoDetaille2.Text = "esiselectionReleveTabTresoDetaille2"
        esiselectionReleveTabTresoDetaille2.TextSize = New Size(0, 0)

        lciselectionReleveTabTresoDetaillePeriode.Control = cboselectionReleveTabTresoDetaillePeriode
        lciselectionReleveTabTresoDetaillePeriode.CustomizationFormText = "Période :"
        lciselectionReleveTabTresoDetaillePeriode.Location = New Point(336, 0)
        lciselectionReleveTabTresoDetaillePeriode.MaxSize = New Size(187, 31)
        lciselectionReleveTabTresoDetaillePeriode.MinSize = New Size(187, 31)
        lciselectionReleveTabTresoDetaillePeriode.Name = "lciselectionReleveTabTresoDetaillePeriode"
        lciselectionReleveTabTresoDetaillePeriode.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionReleveTabTresoDetaillePeriode.Size = New System.Drawing.Size(281, 31)
        lciselectionReleveTabTresoDetaillePeriode.SizeConstraintsType = SizeConstraintsType.Custom
        lciselectionReleveTabTresoDetaillePeriode.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionReleveTabTresoDetaillePeriode.Text = "Période :"
        ' CustomSize holds the caption width at the 88 given by TextSize. "Période :" and "Date de
        ' début :" thus share one caption width, which is why their editors both start at x 431.
        lciselectionReleveTabTresoDetaillePeriode.TextAlignMode = TextAlignModeItem.CustomSize
        lciselectionReleveTabTresoDetaillePeriode.TextSize = New Size(88, 20)
        lciselectionReleveTabTresoDetaillePeriode.TextToControlDistance = 5

        lciselectionReleveTabTresoDetailleDateDebutMin.Control = deselectionReleveTabTresoDetailleDateDebutMin
        lciselectionReleveTabTresoDetailleDateDebutMin.CustomizationFormText = "Date de début :"
        lciselectionReleveTabTresoDetailleDateDebutMin.Location = New Point(336, 31)
        lciselectionReleveTabTresoDetailleDateDebutMin.MaxSize = New Size(187, 31)
        lciselectionReleveTabTresoDetailleDateDebutMin.MinSize = New Size(187, 31)
        lciselectionReleveTabTresoDetailleDateDebutMin.Name = "lciselectionReleveTabTresoDetailleDateDebutMin"
        lciselectionReleveTabTresoDetailleDateDebutMin.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionReleveTabTresoDetailleDateDebutMin.Size = New System.Drawing.Size(187, 31)
        lciselectionReleveTabTresoDetailleDateDebutMin.SizeConstraintsType = SizeConstraintsType.Custom
        lciselectionReleveTabTresoDetailleDateDebutMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionReleveTabTresoDetailleDateDebutMin.Text = "Date de début :"
        lciselectionReleveTabTresoDetailleDateDebutMin.TextAlignMode = TextAlignModeItem.CustomSize
        lciselectionReleveTabTresoDetailleDateDebutMin.TextSize = New Size(88, 20)
        lciselectionReleveTabTresoDetailleDateDebutMin.TextToControlDistance = 5

        lciselectionReleveTabTresoDetailleDateDebutMax.Control = teselectionReleveTabTresoDetailleDateDebutMax
        lciselectionReleveTabTresoDetailleDateDebutMax.CustomizationFormText = "au"
        lciselectionReleveTabTresoDetailleDateDebutMax.Location = New Point(523, 31)
        lciselectionReleveTabTresoDetailleDateDebutMax.MaxSize = New Size(94, 31)
        lciselectionReleveTabTresoDetailleDateDebutMax.MinSize = New Size(94, 31)
        lciselectionReleveTabTresoDetailleDateDebutMax.Name = "lciselectionReleveTabTresoDetailleDateDebutMax"
        lciselectionReleveTabTresoDetailleDateDebutMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionReleveTabTresoDetailleDateDebutMax.Size = New System.Drawing.Size(94, 31)
        lciselectionReleveTabTresoDetailleDateDebutMax.SizeConstraintsType = SizeConstraintsType.Custom
        lciselectionReleveTabTresoDetailleDateDebutMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionReleveTabTresoDetailleDateDebutMax.Text = "au"
        ' AutoSize measures the short "au" caption, giving the 12-pixel width used in the editor's
        ' x offset.
        lciselectionReleveTabTresoDetailleDateDebutMax.TextAlignMode = TextAlignModeItem.AutoSize
        lciselectionReleveTabTresoDetailleDateDebutMax.TextSize = New Size(12, 13)
        lciselectionReleveTabTresoDetailleDateDebutMax.TextToControlDistance = 5

        esiselectionReleveTabTresoDetaille4.CustomizationFormText = "EmptySpaceItem3"
        ' The second gutter, 6 wide, separates the date column from the check-box column and again
        ' spans the full height.
        esiselectionReleveTabTresoDetaille4.Location = New Point(617, 0)
        esiselectionReleveTabTresoDetaille4.MaxSize = New Size(6, 0)
        esiselectionReleveTabTresoDetaille4.MinSize = New Size(6, 1)
        esiselectionReleveTabTresoDetaille4.Name = "esiselectionReleveTabTresoDetaille4"
        esiselectionReleveTabTresoDetaille4.Size = New Size(6, 99)
        esiselectionReleveTabTresoDetaille4.SizeConstraintsType = SizeConstraintsType.Custom
        esiselectionReleveTabTresoDetaille4.Text = "esiselectionReleveTabTresoDetaille4"
        esiselectionReleveTabTresoDetaille4.TextSize = New Size(0, 0)

        esiselectionReleveTabTresoDetaille3.CustomizationFormText = "EmptySpaceItem4"
        ' Closes the second column: 31 + 31 + 29 = 91, and 91 + 8 = 99.
        esiselectionReleveTabTresoDetaille3.Location = New Point(336, 91)
        esiselectionReleveTabTresoDetaille3.MinSize = New Size(1, 1)
        esiselectionReleveTabTresoDetaille3.Name = "esiselectionReleveTabTresoDetaille3"
        esiselectionReleveTabTresoDetaille3.Size = New Size(281, 8)
        esiselectionReleveTabTresoDetaille3.SizeConstraintsType = SizeConstraintsType.Custom
        esiselectionReleveTabTresoDetaille3.Text = "esiselectionReleveTabTresoDetaille3"
        esiselectionReleveTabTresoDetaille3.TextSize = New Size(0, 0)

        lciselectionReleveTabTresoDetailleEcrituresRealisees.Control = ceselectionReleveTabTresoDetailleEcrituresRealisees
        lciselectionReleveTabTresoDetailleEcrituresRealisees.CustomizationFormText = "LayoutControlItem8"
        ' The check-box items hide their captions (TextVisible False, TextSize 0) because each
        ' CheckEdit draws its own caption. Heights 33, 29 and 26 stack to 88, and the spacer below
        ' adds 11 to reach 99.
        lciselectionReleveTabTresoDetailleEcrituresRealisees.Location = New Point(623, 0)
        lciselectionReleveTabTresoDetailleEcrituresRealisees.MaxSize = New Size(158, 33)
        lciselectionReleveTabTresoDetailleEcrituresRealisees.MinSize = New Size(158, 33)
        lciselectionReleveTabTresoDetailleEcrituresRealisees.Name = "lciselectionReleveTabTresoDetailleEcrituresRealisees"
        lciselectionReleveTabTresoDetailleEcrituresRealisees.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionReleveTabTresoDetailleEcrituresRealisees.Size = New System.Drawing.Size(158, 33)
        lciselectionReleveTabTresoDetailleEcrituresRealisees.SizeConstraintsType = SizeConstraintsType.Custom
        lciselectionReleveTabTresoDetailleEcrituresRealisees.Text = "lciselectionReleveTabTresoDetailleEcrituresRealisees"
        lciselectionReleveTabTresoDetailleEcrituresRealisees.TextSize = New Size(0, 0)
        lciselectionReleveTabTresoDetailleEcrituresRealisees.TextToControlDistance = 0
        lciselectionReleveTabTresoDetailleEcrituresRealisees.TextVisible = False

        lciselectionReleveTabTresoDetailleEcrituresPrevisionnelles.Control = ceselectionReleveTabTresoDetailleEcrituresPrevisionnelles
        lciselectionReleveTabTresoDetailleEcrituresPrevisionnelles.CustomizationFormText = "LayoutControlItem9"
        lciselectionReleveTabTresoDetailleEcrituresPrevisionnelles.Location = New Point(623, 33)
        lciselectionReleveTabTresoDetailleEcrituresPrevisionnelles.MaxSize = New Size(158, 29)
        lciselectionReleveTabTresoDetailleEcrituresPrevisionnelles.MinSize = New Size(158, 29)
        lciselectionReleveTabTresoDetailleEcrituresPrevisionnelles.Name = "lciselectionReleveTabTresoDetailleEcrituresPrevisionnelles"
        lciselectionReleveTabTresoDetailleEcrituresPrevisionnelles.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionReleveTabTresoDetailleEcrituresPrevisionnelles.Size = New System.Drawing.Size(158, 29)
        lciselectionReleveTabTresoDetailleEcrituresPrevisionnelles.SizeConstraintsType = SizeConstraintsType.Custom
        lciselectionReleveTabTresoDetailleEcrituresPrevisionnelles.Text = "lciselectionReleveTabTresoDetailleEcrituresPrevisionnelles"
        lciselectionReleveTabTresoDetailleEcrituresPrevisionnelles.TextSize = New Size(0, 0)
        lciselectionReleveTabTresoDetailleEcrituresPrevisionnelles.TextToControlDistance = 0
        lciselectionReleveTabTresoDetailleEcrituresPrevisionnelles.TextVisible = False

        esiselectionReleveTabTresoDetaille5.CustomizationFormText = "EmptySpaceItem6"
        esiselectionReleveTabTresoDetaille5.Location = New Point(623, 88)
        esiselectionReleveTabTresoDetaille5.MinSize = New Size(1, 1)
        esiselectionReleveTabTresoDetaille5.Name = "esiselectionReleveTabTresoDetaille5"
        esiselectionReleveTabTresoDetaille5.Size = New Size(158, 11)
        esiselectionReleveTabTresoDetaille5.SizeConstraintsType = SizeConstraintsType.Custom
        esiselectionReleveTabTresoDetaille5.Text = "esiselectionReleveTabTresoDetaille5"
        esiselectionReleveTabTresoDetaille5.TextSize = New Size(0, 0)

        ' The notice uses bold Tahoma 8.25, centered within its 281-wide cell. ContentVisible
        ' False drops the control area, so only the caption shows.
        lsiselectionReleveTabTresoDetailleMultiDevise.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lsiselectionReleveTabTresoDetailleMultiDevise.AppearanceItemCaption.Options.UseFont = True
        lsiselectionReleveTabTresoDetailleMultiDevise.AppearanceItemCaption.Options.UseTextOptions = True
        lsiselectionReleveTabTresoDetailleMultiDevise.AppearanceItemCaption.TextOptions.HAlignment = HorzAlignment.Center
        lsiselectionReleveTabTresoDetailleMultiDevise.ContentVisible = False
        lsiselectionReleveTabTresoDetailleMultiDevise.CustomizationFormText = "Multi-devise : Vérifiez le cours de vos devises. *"
        lsiselectionReleveTabTresoDetailleMultiDevise.Location = New Point(781, 0)
        lsiselectionReleveTabTresoDetailleMultiDevise.MaxSize = New Size(281, 24)
        lsiselectionReleveTabTresoDetailleMultiDevise.MinSize = New Size(281, 24)
        lsiselectionReleveTabTresoDetailleMultiDevise.Name = "lsiselectionReleveTabTresoDetailleMultiDevise"
        lsiselectionReleveTabTresoDetailleMultiDevise.Size = New Size(281, 24)
        lsiselectionReleveTabTresoDetailleMultiDevise.SizeConstraintsType = SizeConstraintsType.Custom
        lsiselectionReleveTabTresoDetailleMultiDevise.Text = "Multi-devise : Vérifiez le cours de vos devises. *"
        lsiselectionReleveTabTresoDetailleMultiDevise.TextAlignMode = TextAlignModeItem.CustomSize
        lsiselectionReleveTabTresoDetailleMultiDevise.TextSize = New Size(50, 20)

        ' This item sets no MinSize, MaxSize or constraint type. Unlike the two check-box items
        ' above, its size is left to the layout defaults.
        lciselectionReleveTabTresoDetailleComptesPlacement.Control = ceselectionReleveTabTresoDetailleComptesPlacement
        lciselectionReleveTabTresoDetailleComptesPlacement.CustomizationFormText = "lciselectionReleveTabTresoDetailleComptesPlacement"
        lciselectionReleveTabTresoDetailleComptesPlacement.Location = New Point(623, 62)
        lciselectionReleveTabTresoDetailleComptesPlacement.Name = "lciselectionReleveTabTresoDetailleComptesPlacement"
        lciselectionReleveTabTresoDetailleComptesPlacement.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionReleveTabTresoDetailleComptesPlacement.Size = New System.Drawing.Size(158, 26)
        lciselectionReleveTabTresoDetailleComptesPlacement.Text = "lciselectionReleveTabTresoDetailleComptesPlacement"
        lciselectionReleveTabTresoDetailleComptesPlacement.TextSize = New Size(0, 0)
        lciselectionReleveTabTresoDetailleComptesPlacement.TextToControlDistance = 0
        lciselectionReleveTabTresoDetailleComptesPlacement.TextVisible = False

        ' NoBorder keeps the host panel from drawing a frame around the layout control.
        pcselectionReleveTabTresoDetaille.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcselectionReleveTabTresoDetaille.Controls.Add(lcselectionReleveTabTresoDetaille)
        pcselectionReleveTabTresoDetaille.Dock = DockStyle.Fill
        pcselectionReleveTabTresoDetaille.Location = New Point(0, 0)
        pcselectionReleveTabTresoDetaille.Name = "pcselectionReleveTabTresoDetaille"
        pcselectionReleveTabTresoDetaille.Size = New Size(1108, 99)
        pcselectionReleveTabTresoDetaille.TabIndex = 13

        lueselectionReleveTabTresoDetailleGroupeDeCompte.Location = New Point(461, 67)
        lueselectionReleveTabTresoDetailleGroupeDeCompte.Name = "lueselectionReleveTabTresoDetailleGroupeDeCompte"
        lueselectionReleveTabTresoDetailleGroupeDeCompte.Properties.Buttons.AddRange(New EditorButton() {New EditorButton(ButtonPredefines.Combo)})
        ' Two columns are defined. ID is 20 wide and its visible flag is False, so it stays
        ' hidden. GROUP_NAME is shown under the caption "Nom". The bound data must expose fields
        ' with exactly these names, and no data source is assigned here.
        lueselectionReleveTabTresoDetailleGroupeDeCompte.Properties.Columns.AddRange(New LookUpColumnInfo() {New LookUpColumnInfo("ID", "ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New LookUpColumnInfo("GROUP_NAME", "Nom")})
        ' An empty NullText shows a blank box when nothing is selected. Hiding the header and
        ' footer leaves a plain list of names in the drop-down.
        lueselectionReleveTabTresoDetailleGroupeDeCompte.Properties.NullText = ""
        lueselectionReleveTabTresoDetailleGroupeDeCompte.Properties.ShowFooter = False
        lueselectionReleveTabTresoDetailleGroupeDeCompte.Properties.ShowHeader = False
        lueselectionReleveTabTresoDetailleGroupeDeCompte.Size = New System.Drawing.Size(154, 20)
        lueselectionReleveTabTresoDetailleGroupeDeCompte.StyleController = lcselectionReleveTabTresoDetaille
        lueselectionReleveTabTresoDetailleGroupeDeCompte.TabIndex = 15

        lciselectionReleveTabTresoDetailleGroupeDeCompte.Control = lueselectionReleveTabTresoDetailleGroupeDeCompte
        lciselectionReleveTabTresoDetailleGroupeDeCompte.CustomizationFormText = "Groupe de compte : "
        ' Sits in the third row of the second column (y 62), under the dates. It uses the 119-wide
        ' caption like the first column, so its editor starts at x 461 and spans 154 up to the
        ' padded right edge 615.
        lciselectionReleveTabTresoDetailleGroupeDeCompte.Location = New Point(336, 62)
        lciselectionReleveTabTresoDetailleGroupeDeCompte.MaxSize = New Size(281, 29)
        lciselectionReleveTabTresoDetailleGroupeDeCompte.MinSize = New Size(281, 29)
        lciselectionReleveTabTresoDetailleGroupeDeCompte.Name = "lciselectionReleveTabTresoDetailleGroupeDeCompte"
        lciselectionReleveTabTresoDetailleGroupeDeCompte.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionReleveTabTresoDetailleGroupeDeCompte.Size = New System.Drawing.Size(281, 29)
        lciselectionReleveTabTresoDetailleGroupeDeCompte.SizeConstraintsType = SizeConstraintsType.Custom
        lciselectionReleveTabTresoDetailleGroupeDeCompte.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionReleveTabTresoDetailleGroupeDeCompte.Text = "Groupe de compte : "
        lciselectionReleveTabTresoDetailleGroupeDeCompte.TextSize = New Size(119, 13)

        esiselectionReleveTabTresoDetaille7.CustomizationFormText = "EmptySpaceItem1"
        ' Closes each row at the right edge: 1062 + 46 = 1108, the full width of the layout
        ' control.
        esiselectionReleveTabTresoDetaille7.Location = New Point(1062, 0)
        esiselectionReleveTabTresoDetaille7.Name = "esiselectionReleveTabTresoDetaille7"
        esiselectionReleveTabTresoDetaille7.Size = New Size(46, 99)
        esiselectionReleveTabTresoDetaille7.Text = "esiselectionReleveTabTresoDetaille7"
        esiselectionReleveTabTresoDetaille7.TextSize = New Size(0, 0)

        ' The finished panel is attached to the main form only here, after every child is
        ' configured, so the page receives it in one step.
        gfrmMainForm.kpSelection_55.Controls.Add(pcselectionReleveTabTresoDetaille)
        '#End Region

        'Fin de l'ajout de contrôles
        'Objets spécifiques
        '******************
        '#Region "REL_TABLEAU_DE_TRESORERIE_DETAILLE"
        CType(esiselectionReleveTabTresoDetaille6, ISupportInitialize).EndInit()
        ' EndInit calls follow the same order as the BeginInit calls above. ResumeLayout(True)
        ' right after the layout control's EndInit applies all the deferred positions at once.
        CType(lcselectionReleveTabTresoDetaille, ISupportInitialize).EndInit()
        lcselectionReleveTabTresoDetaille.ResumeLayout(True)
        CType(ceselectionReleveTabTresoDetailleEcrituresPrevisionnelles.Properties, ISupportInitialize).EndInit()
        CType(ceselectionReleveTabTresoDetailleEcrituresRealisees.Properties, ISupportInitialize).EndInit()
        CType(teselectionReleveTabTresoDetailleDateDebutMax.Properties, ISupportInitialize).EndInit()
        CType(deselectionReleveTabTresoDetailleDateDebutMin.Properties.VistaTimeProperties, ISupportInitialize).EndInit()
        CType(deselectionReleveTabTresoDetailleDateDebutMin.Properties, ISupportInitialize).EndInit()
        CType(cboselectionReleveTabTresoDetaillePeriode, ISupportInitialize).EndInit()
        CType(cboselectionReleveTabTresoDetailleBanque, ISupportInitialize).EndInit()
        CType(cboselectionReleveTabTresoDetailleCompteBancaire, ISupportInitialize).EndInit()
        CType(cboselectionReleveTabTresoDetailleSociete, ISupportInitialize).EndInit()
        CType(lcgselectionReleveTabTresoDetaille, ISupportInitialize).EndInit()
        CType(lciselectionReleveTabTresoDetailleSociete, ISupportInitialize).EndInit()
        CType(lciselectionReleveTabTresoDetailleCompteBancaire, ISupportInitialize).EndInit()
        CType(lciselectionReleveTabTresoDetailleBanque, ISupportInitialize).EndInit()
        CType(esiselectionReleveTabTresoDetaille1, ISupportInitialize).EndInit()
        CType(esiselectionReleveTabTresoDetaille2, ISupportInitialize).EndInit()
        CType(lciselectionReleveTabTresoDetaillePeriode, ISupportInitialize).EndInit()
        CType(lciselectionReleveTabTresoDetailleDateDebutMin, ISupportInitialize).EndInit()
        CType(lciselectionReleveTabTresoDetailleDateDebutMax, ISupportInitialize).EndInit()
        CType(esiselectionReleveTabTresoDetaille4, ISupportInitialize).EndInit()
        CType(esiselectionReleveTabTresoDetaille3, ISupportInitialize).EndInit()
        CType(lciselectionReleveTabTresoDetailleEcrituresRealisees, ISupportInitialize).EndInit()
        CType(lciselectionReleveTabTresoDetailleEcrituresPrevisionnelles, ISupportInitialize).EndInit()
        CType(esiselectionReleveTabTresoDetaille5, ISupportInitialize).EndInit()
        CType(lsiselectionReleveTabTresoDetailleMultiDevise, ISupportInitialize).EndInit()
        CType(pcselectionReleveTabTresoDetaille, ISupportInitialize).EndInit()
        ' The host panel resumes after its own EndInit, laying out the docked layout control
        ' inside it.
        pcselectionReleveTabTresoDetaille.ResumeLayout(True)
        CType(ceselectionReleveTabTresoDetailleComptesPlacement.Properties, ISupportInitialize).EndInit()
        CType(lciselectionReleveTabTresoDetailleComptesPlacement, ISupportInitialize).EndInit()
        CType(lueselectionReleveTabTresoDetailleGroupeDeCompte.Properties, ISupportInitialize).EndInit()
        CType(lciselectionReleveTabTresoDetailleGroupeDeCompte, ISupportInitialize).EndInit()
        CType(esiselectionReleveTabTresoDetaille7, ISupportInitialize).EndInit()
        ' The page is resumed last, with True, forcing a layout pass that fits the newly added
        ' panel to the page.
        gfrmMainForm.kpSelection_55.ResumeLayout(True)
        '#End Region

    End Sub

#End Region

End Module
