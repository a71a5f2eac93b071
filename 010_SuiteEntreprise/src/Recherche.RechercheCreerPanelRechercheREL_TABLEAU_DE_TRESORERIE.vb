' Builds the selection panel for the bank-statement treasury search and docks it into the main
' form's kpSelection_54 container. The panel holds five drop-down lists (Société, Banque, Compte
' bancaire, Période, Devise), a start-date editor, a read-only end-date box, an account-group
' lookup and four check boxes. They are arranged on a fixed three-column grid 863 by 101 pixels,
' with empty spacer items filling every gap. The one method runs in a strict order: create every
' component into the module's fields, enter initialization and suspended-layout state, set
' properties, attach the panel to the host, then end initialization and resume layout. Other code
' in the module reaches the controls through those fields.
Partial Module Recherche

#Region "Release"

    ''' <summary>
    ''' Takes no arguments and returns nothing; its only effects are the module fields it assigns
    ''' and the panel it adds to gfrmMainForm.kpSelection_54. Each call builds a fresh set of
    ''' controls, points the fields at them and adds one more panel to the host. gfrmMainForm and
    ''' its kpSelection_54 container must already exist, or the first access to them throws a
    ''' NullReferenceException.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheREL_TABLEAU_DE_TRESORERIE()

        ' All components are created before any property is set because the configuration
        ' cross-references them: layout items point at editors through Control, editors point back
        ' at the layout control through StyleController, and the layout control takes the root
        ' group through Root. If a field were still Nothing when such a link was assigned, that
        ' link would simply be empty.
        lcselectionReleveTabTreso = New DevExpress.XtraLayout.LayoutControl
        ceselectionReleveTabTresoSoldePrevisionnel = New DevExpress.XtraEditors.CheckEdit
        ceselectionReleveTabTresoSoldeComptable = New DevExpress.XtraEditors.CheckEdit
        ceselectionReleveTabTresoSoldeValeur = New DevExpress.XtraEditors.CheckEdit
        teselectionReleveTabTresoDateDebutMax = New DevExpress.XtraEditors.TextEdit
        deselectionReleveTabTresoDateDebutMin = New ControlUtil.DateEditSuite
        cboselectionReleveTabTresoPeriode = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        cboselectionReleveTabTresoDevise = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        cboselectionReleveTabTresoBanque = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        cboselectionReleveTabTresoCompteBancaire = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        cboselectionReleveTabTresoSociete = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        lcgselectionReleveTabTreso = New DevExpress.XtraLayout.LayoutControlGroup
        lciselectionReleveTabTresoSociete = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionReleveTabTresoCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionReleveTabTresoBanque = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionReleveTabTreso1 = New DevExpress.XtraLayout.EmptySpaceItem
        esiselectionReleveTabTreso2 = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionReleveTabTresoDateDebutMin = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionReleveTabTresoDateDebutMax = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionReleveTabTreso4 = New DevExpress.XtraLayout.EmptySpaceItem
        esiselectionReleveTabTreso3 = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionReleveTabTresoSoldeValeur = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionReleveTabTreso6 = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionReleveTabTresoSoldeComptable = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionReleveTabTresoSoldePrevisionnel = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionReleveTabTreso5 = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionReleveTabTresoPeriode = New DevExpress.XtraLayout.LayoutControlItem
        sliselectionReleveTabTresoMultiDevise = New DevExpress.XtraLayout.SimpleLabelItem
        lciselectionReleveTabTresoDevise = New DevExpress.XtraLayout.LayoutControlItem
        pcselectionReleveTabTreso = New DevExpress.XtraEditors.PanelControl
        ceselectionReleveTabTresoInclueComptePlacement = New DevExpress.XtraEditors.CheckEdit
        lciselectionReleveTabTresoInclureComptePlacement = New DevExpress.XtraLayout.LayoutControlItem
        lueselectionReleveTabTresoGroupeCompte = New DevExpress.XtraEditors.LookUpEdit
        lciselectionReleveTabTresoGroupeCompte = New DevExpress.XtraLayout.LayoutControlItem
        ' BeginInit through the ISupportInitialize interface defers the components' internal
        ' checks and change propagation until EndInit. Because of this, the property assignments
        ' below can come in any order without one component reacting to another that is only half
        ' configured. SuspendLayout likewise stops the layout control from recalculating positions
        ' after every single assignment.
        CType(lcselectionReleveTabTreso, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionReleveTabTreso.SuspendLayout()
        CType(ceselectionReleveTabTresoSoldePrevisionnel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionReleveTabTresoSoldeComptable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionReleveTabTresoSoldeValeur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionReleveTabTresoDateDebutMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The date editor's VistaTimeProperties object gets its own BeginInit before the editor's
        ' main Properties. The matching EndInit calls at the end keep the same pairing, so every
        ' BeginInit here has exactly one EndInit below.
        CType(deselectionReleveTabTresoDateDebutMin.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(deselectionReleveTabTresoDateDebutMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cboselectionReleveTabTresoPeriode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cboselectionReleveTabTresoDevise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cboselectionReleveTabTresoBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cboselectionReleveTabTresoCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cboselectionReleveTabTresoSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionReleveTabTreso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveTabTresoSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveTabTresoCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveTabTresoBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionReleveTabTreso1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionReleveTabTreso2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveTabTresoDateDebutMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveTabTresoDateDebutMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionReleveTabTreso4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionReleveTabTreso3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveTabTresoSoldeValeur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionReleveTabTreso6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveTabTresoSoldeComptable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveTabTresoSoldePrevisionnel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionReleveTabTreso5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveTabTresoPeriode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(sliselectionReleveTabTresoMultiDevise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveTabTresoDevise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionReleveTabTreso, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel is a container, so its layout is suspended too. It is resumed only after the
        ' layout control inside it has finished initializing.
        pcselectionReleveTabTreso.SuspendLayout()
        CType(ceselectionReleveTabTresoInclueComptePlacement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveTabTresoInclureComptePlacement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lueselectionReleveTabTresoGroupeCompte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveTabTresoGroupeCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host container is suspended last, because the new panel will be added to it. It is
        ' resumed as the very last step, so that the host lays out once with the finished panel
        ' instead of once per change.
        gfrmMainForm.kpSelection_54.SuspendLayout()
        '
        'lcselectionReleveTabTreso
        '
        lcselectionReleveTabTreso.AllowCustomizationMenu = False
        ' Each editor must be a child control of the layout control before a layout item can
        ' position it. The order of these Add calls does not decide where anything appears; only
        ' the Location and Size of the layout items do. AllowCustomizationMenu set to False above
        ' stops users from opening the runtime menu that would let them rearrange this grid.
        lcselectionReleveTabTreso.Controls.Add(lueselectionReleveTabTresoGroupeCompte)
        lcselectionReleveTabTreso.Controls.Add(ceselectionReleveTabTresoSoldePrevisionnel)
        lcselectionReleveTabTreso.Controls.Add(ceselectionReleveTabTresoSoldeComptable)
        lcselectionReleveTabTreso.Controls.Add(ceselectionReleveTabTresoSoldeValeur)
        lcselectionReleveTabTreso.Controls.Add(teselectionReleveTabTresoDateDebutMax)
        lcselectionReleveTabTreso.Controls.Add(deselectionReleveTabTresoDateDebutMin)
        lcselectionReleveTabTreso.Controls.Add(cboselectionReleveTabTresoPeriode)
        lcselectionReleveTabTreso.Controls.Add(cboselectionReleveTabTresoDevise)
        lcselectionReleveTabTreso.Controls.Add(cboselectionReleveTabTresoBanque)
        lcselectionReleveTabTreso.Controls.Add(ceselectionReleveTabTresoInclueComptePlacement)
        lcselectionReleveTabTreso.Controls.Add(cboselectionReleveTabTresoCompteBancaire)
        lcselectionReleveTabTreso.Controls.Add(cboselectionReleveTabTresoSociete)
        lcselectionReleveTabTreso.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionReleveTabTreso.Location = New System.Drawing.Point(0, 0)
        lcselectionReleveTabTreso.Name = "lcselectionReleveTabTreso"
        ' With automatic tab ordering off, keyboard focus follows the TabIndex values set on each
        ' control: Société 1, Banque 2, Compte bancaire 3, Période 4, start date 5, Devise 6, the
        ' three balance boxes 7 to 9, the end-date box 10, the placement box 15 and the group
        ' lookup 16.
        lcselectionReleveTabTreso.OptionsFocus.EnableAutoTabOrder = False
        lcselectionReleveTabTreso.Root = lcgselectionReleveTabTreso
        ' 863 by 101 matches the root group and the hosting panel. The grid arithmetic in the item
        ' definitions below assumes this exact area.
        lcselectionReleveTabTreso.Size = New System.Drawing.Size(863, 101)
        lcselectionReleveTabTreso.TabIndex = 0
        lcselectionReleveTabTreso.Text = "LayoutControl1"
        '
        'ceselectionReleveTabTresoSoldePrevisionnel
        '
        ceselectionReleveTabTresoSoldePrevisionnel.EditValue = True
        ' The box's location is its layout item's position at (723, 50) shifted by a 2-pixel inner
        ' margin, giving (725, 52). Its EditValue of True above means it starts checked. It shares
        ' this default with the Solde valeur box; the Solde comptable box gets no EditValue.
        ceselectionReleveTabTresoSoldePrevisionnel.Location = New System.Drawing.Point(725, 52)
        ceselectionReleveTabTresoSoldePrevisionnel.Name = "ceselectionReleveTabTresoSoldePrevisionnel"
        ceselectionReleveTabTresoSoldePrevisionnel.Properties.Caption = "Solde prévisionnel"
        ceselectionReleveTabTresoSoldePrevisionnel.Size = New System.Drawing.Size(128, 19)
        ' Setting StyleController makes the DevExpress editors take their appearance from the
        ' layout control. The Krypton combo boxes have no such link and keep their own styling.
        ceselectionReleveTabTresoSoldePrevisionnel.StyleController = lcselectionReleveTabTreso
        ceselectionReleveTabTresoSoldePrevisionnel.TabIndex = 9
        '
        'ceselectionReleveTabTresoSoldeComptable
        '
        ceselectionReleveTabTresoSoldeComptable.Location = New System.Drawing.Point(725, 27)
        ' No EditValue is assigned, so this box starts in the CheckEdit's default state rather
        ' than the checked state given to the boxes above and below it.
        ceselectionReleveTabTresoSoldeComptable.Name = "ceselectionReleveTabTresoSoldeComptable"
        ceselectionReleveTabTresoSoldeComptable.Properties.Caption = "Solde comptable"
        ceselectionReleveTabTresoSoldeComptable.Size = New System.Drawing.Size(128, 19)
        ceselectionReleveTabTresoSoldeComptable.StyleController = lcselectionReleveTabTreso
        ceselectionReleveTabTresoSoldeComptable.TabIndex = 8
        '
        'ceselectionReleveTabTresoSoldeValeur
        '
        ceselectionReleveTabTresoSoldeValeur.EditValue = True
        ' Top of the third column: its item sits at (723, 0), so the control lands at (725, 2). It
        ' starts checked through the EditValue of True above.
        ceselectionReleveTabTresoSoldeValeur.Location = New System.Drawing.Point(725, 2)
        ceselectionReleveTabTresoSoldeValeur.Name = "ceselectionReleveTabTresoSoldeValeur"
        ceselectionReleveTabTresoSoldeValeur.Properties.Caption = "Solde valeur"
        ceselectionReleveTabTresoSoldeValeur.Size = New System.Drawing.Size(128, 19)
        ceselectionReleveTabTresoSoldeValeur.StyleController = lcselectionReleveTabTreso
        ceselectionReleveTabTresoSoldeValeur.TabIndex = 7
        '
        'teselectionReleveTabTresoDateDebutMax
        '
        teselectionReleveTabTresoDateDebutMax.Location = New System.Drawing.Point(624, 36)
        teselectionReleveTabTresoDateDebutMax.Name = "teselectionReleveTabTresoDateDebutMax"
        ' Read-only, so the user cannot type the date shown after "au"; any value in it must be
        ' written by code. It is a plain TextEdit, so it has no date mask or date parsing of its
        ' own, unlike the start-date editor beside it.
        teselectionReleveTabTresoDateDebutMax.Properties.ReadOnly = True
        teselectionReleveTabTresoDateDebutMax.Size = New System.Drawing.Size(90, 20)
        teselectionReleveTabTresoDateDebutMax.StyleController = lcselectionReleveTabTreso
        teselectionReleveTabTresoDateDebutMax.TabIndex = 10
        '
        'deselectionReleveTabTresoDateDebutMin
        '
        deselectionReleveTabTresoDateDebutMin.EditValue = Nothing
        ' The start date begins empty because EditValue is Nothing above. The same pattern
        ' "dd/MM/yyyy" is repeated in Masque, the display format, the edit format and the edit
        ' mask; changing the date format means changing all of them together.
        deselectionReleveTabTresoDateDebutMin.Location = New System.Drawing.Point(484, 36)
        deselectionReleveTabTresoDateDebutMin.Masque = "dd/MM/yyyy"
        deselectionReleveTabTresoDateDebutMin.Name = "deselectionReleveTabTresoDateDebutMin"
        ' The single Combo-style button is what opens the editor's drop-down.
        deselectionReleveTabTresoDateDebutMin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        deselectionReleveTabTresoDateDebutMin.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        deselectionReleveTabTresoDateDebutMin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        deselectionReleveTabTresoDateDebutMin.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        deselectionReleveTabTresoDateDebutMin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        deselectionReleveTabTresoDateDebutMin.Properties.Mask.EditMask = "dd/MM/yyyy"
        ' With the DateTimeAdvancingCaret mask the caret moves to the next part of the date once a
        ' part is complete; typing "15" for the day moves straight on to the month.
        ' UseMaskAsDisplayFormat below keeps the same dd/MM/yyyy form when the editor does not
        ' have focus.
        deselectionReleveTabTresoDateDebutMin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        deselectionReleveTabTresoDateDebutMin.Properties.Mask.UseMaskAsDisplayFormat = True
        ' Pressing Enter validates and commits the typed date without the user having to leave the
        ' field.
        deselectionReleveTabTresoDateDebutMin.Properties.ValidateOnEnterKey = True
        deselectionReleveTabTresoDateDebutMin.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        deselectionReleveTabTresoDateDebutMin.Size = New System.Drawing.Size(83, 20)
        deselectionReleveTabTresoDateDebutMin.StyleController = lcselectionReleveTabTreso
        deselectionReleveTabTresoDateDebutMin.TabIndex = 5
        '
        'cboselectionReleveTabTresoPeriode
        '
        cboselectionReleveTabTresoPeriode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' DropDownList style restricts the choice to items already in the list; no free text can
        ' be typed. The drop-down opens 188 pixels wide, much wider than the 83-pixel box, so
        ' longer entries stay readable.
        cboselectionReleveTabTresoPeriode.DropDownWidth = 188
        cboselectionReleveTabTresoPeriode.Location = New System.Drawing.Point(484, 5)
        cboselectionReleveTabTresoPeriode.Name = "cboselectionReleveTabTresoPeriode"
        ' The 83-pixel width follows from its layout item: 189 wide, less a left padding of 5 and
        ' a right padding of 2, less the 95-pixel label and a 4-pixel gap, gives 83.
        cboselectionReleveTabTresoPeriode.Size = New System.Drawing.Size(83, 21)
        cboselectionReleveTabTresoPeriode.TabIndex = 4
        '
        'cboselectionReleveTabTresoDevise
        '
        cboselectionReleveTabTresoDevise.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionReleveTabTresoDevise.DropDownWidth = 188
        ' The x position 624 follows from the Devise item at 569, plus 5 of padding, plus the
        ' 45-pixel custom label and a text-to-control distance of 5.
        cboselectionReleveTabTresoDevise.Location = New System.Drawing.Point(624, 5)
        cboselectionReleveTabTresoDevise.Name = "cboselectionReleveTabTresoDevise"
        ' The width is 147 minus 5 and 2 of padding, minus 45 for the label and 5 for the gap,
        ' which gives 90. This is the same width as the end-date box directly below it.
        cboselectionReleveTabTresoDevise.Size = New System.Drawing.Size(90, 21)
        cboselectionReleveTabTresoDevise.TabIndex = 6
        '
        'cboselectionReleveTabTresoBanque
        '
        cboselectionReleveTabTresoBanque.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionReleveTabTresoBanque.DropDownWidth = 223
        ' The position (104, 36) comes from the Banque item at (0, 31): 5 of left padding, a
        ' 95-pixel label and a 4-pixel gap give x 104, and the top padding of 5 gives y 36.
        cboselectionReleveTabTresoBanque.Location = New System.Drawing.Point(104, 36)
        cboselectionReleveTabTresoBanque.Name = "cboselectionReleveTabTresoBanque"
        cboselectionReleveTabTresoBanque.Size = New System.Drawing.Size(267, 21)
        cboselectionReleveTabTresoBanque.TabIndex = 2
        '
        'ceselectionReleveTabTresoInclueComptePlacement
        '
        ceselectionReleveTabTresoInclueComptePlacement.Location = New System.Drawing.Point(725, 77)
        ceselectionReleveTabTresoInclueComptePlacement.Name = "ceselectionReleveTabTresoInclueComptePlacement"
        ' Fourth check box of the third column. Like Solde comptable it has no EditValue, so it
        ' starts in the default CheckEdit state.
        ceselectionReleveTabTresoInclueComptePlacement.Properties.Caption = "Compte de placement"
        ceselectionReleveTabTresoInclueComptePlacement.Size = New System.Drawing.Size(128, 19)
        ceselectionReleveTabTresoInclueComptePlacement.StyleController = lcselectionReleveTabTreso
        ' TabIndex 15 places this box after the end-date box (10) and before the group lookup (16)
        ' in keyboard order.
        ceselectionReleveTabTresoInclueComptePlacement.TabIndex = 15
        '
        'cboselectionReleveTabTresoCompteBancaire
        '
        cboselectionReleveTabTresoCompteBancaire.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionReleveTabTresoCompteBancaire.DropDownWidth = 223
        ' y 67 is the Compte bancaire item's y of 62 plus 5 of top padding, placing it on the
        ' third row of the first column.
        cboselectionReleveTabTresoCompteBancaire.Location = New System.Drawing.Point(104, 67)
        cboselectionReleveTabTresoCompteBancaire.Name = "cboselectionReleveTabTresoCompteBancaire"
        cboselectionReleveTabTresoCompteBancaire.Size = New System.Drawing.Size(267, 21)
        cboselectionReleveTabTresoCompteBancaire.TabIndex = 3
        '
        'cboselectionReleveTabTresoSociete
        '
        cboselectionReleveTabTresoSociete.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionReleveTabTresoSociete.DropDownWidth = 223
        ' Top of the first column and TabIndex 1, so this list is the first field keyboard focus
        ' reaches in the panel.
        cboselectionReleveTabTresoSociete.Location = New System.Drawing.Point(104, 5)
        cboselectionReleveTabTresoSociete.Name = "cboselectionReleveTabTresoSociete"
        cboselectionReleveTabTresoSociete.Size = New System.Drawing.Size(267, 21)
        cboselectionReleveTabTresoSociete.TabIndex = 1
        '
        'lcgselectionReleveTabTreso
        '
        lcgselectionReleveTabTreso.CustomizationFormText = "Root"
        ' Hiding the group border and caption, together with zero Spacing below, gives the items
        ' the whole 863 by 101 area with no frame taking up room.
        lcgselectionReleveTabTreso.GroupBordersVisible = False
        ' All eighteen items must tile the root area with no gap or overlap, so resizing one item
        ' means adjusting its neighbours or a spacer. Across the width, 373 (first column) + 7 +
        ' 336 (middle) + 7 + 132 (check boxes) + 8 comes to 863. The order of this array has no
        ' effect on placement.
        lcgselectionReleveTabTreso.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionReleveTabTresoSociete, lciselectionReleveTabTresoCompteBancaire, lciselectionReleveTabTresoBanque, lciselectionReleveTabTresoDateDebutMin, lciselectionReleveTabTresoDateDebutMax, esiselectionReleveTabTreso4, lciselectionReleveTabTresoSoldeValeur, esiselectionReleveTabTreso6, lciselectionReleveTabTresoSoldeComptable, lciselectionReleveTabTresoSoldePrevisionnel, esiselectionReleveTabTreso5, lciselectionReleveTabTresoPeriode, lciselectionReleveTabTresoDevise, lciselectionReleveTabTresoInclureComptePlacement, lciselectionReleveTabTresoGroupeCompte, esiselectionReleveTabTreso2, esiselectionReleveTabTreso3, esiselectionReleveTabTreso1})
        lcgselectionReleveTabTreso.Location = New System.Drawing.Point(0, 0)
        lcgselectionReleveTabTreso.Name = "Root"
        lcgselectionReleveTabTreso.Size = New System.Drawing.Size(863, 101)
        lcgselectionReleveTabTreso.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionReleveTabTreso.Text = "Root"
        lcgselectionReleveTabTreso.TextVisible = False
        '
        'lciselectionReleveTabTresoSociete
        '
        lciselectionReleveTabTresoSociete.Control = cboselectionReleveTabTresoSociete
        lciselectionReleveTabTresoSociete.CustomizationFormText = "Société :"
        ' Custom size constraints let this item stretch in width between 204 and 380 pixels at a
        ' fixed height of 31. The Banque and Compte bancaire items below use the same limits. The
        ' shared 95-pixel TextSize keeps all the left-hand labels aligned.
        lciselectionReleveTabTresoSociete.Location = New System.Drawing.Point(0, 0)
        lciselectionReleveTabTresoSociete.MaxSize = New System.Drawing.Size(380, 31)
        lciselectionReleveTabTresoSociete.MinSize = New System.Drawing.Size(204, 31)
        lciselectionReleveTabTresoSociete.Name = "lciselectionReleveTabTresoSociete"
        ' Padding is left 5, right 2, top 5, bottom 2, and Spacing adds 2 more below the item.
        ' With a 31-pixel row, that leaves 31 − 5 − 2 − 2 = 22 pixels for the control's height.
        lciselectionReleveTabTresoSociete.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionReleveTabTresoSociete.Size = New System.Drawing.Size(373, 31)
        lciselectionReleveTabTresoSociete.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveTabTresoSociete.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionReleveTabTresoSociete.Text = "Société :"
        lciselectionReleveTabTresoSociete.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciselectionReleveTabTresoCompteBancaire
        '
        lciselectionReleveTabTresoCompteBancaire.Control = cboselectionReleveTabTresoCompteBancaire
        lciselectionReleveTabTresoCompteBancaire.CustomizationFormText = "Compte bancaire :"
        ' This item sits at y 62, below Banque at y 31. On screen the first column therefore reads
        ' Société, Banque, Compte bancaire, even though the items are defined in a different order
        ' here.
        lciselectionReleveTabTresoCompteBancaire.Location = New System.Drawing.Point(0, 62)
        lciselectionReleveTabTresoCompteBancaire.MaxSize = New System.Drawing.Size(380, 31)
        lciselectionReleveTabTresoCompteBancaire.MinSize = New System.Drawing.Size(204, 31)
        lciselectionReleveTabTresoCompteBancaire.Name = "lciselectionReleveTabTresoCompteBancaire"
        lciselectionReleveTabTresoCompteBancaire.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionReleveTabTresoCompteBancaire.Size = New System.Drawing.Size(373, 31)
        lciselectionReleveTabTresoCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveTabTresoCompteBancaire.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionReleveTabTresoCompteBancaire.Text = "Compte bancaire :"
        lciselectionReleveTabTresoCompteBancaire.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciselectionReleveTabTresoBanque
        '
        lciselectionReleveTabTresoBanque.Control = cboselectionReleveTabTresoBanque
        lciselectionReleveTabTresoBanque.CustomizationFormText = "Banque :"
        lciselectionReleveTabTresoBanque.Location = New System.Drawing.Point(0, 31)
        lciselectionReleveTabTresoBanque.MaxSize = New System.Drawing.Size(380, 31)
        lciselectionReleveTabTresoBanque.MinSize = New System.Drawing.Size(204, 31)
        lciselectionReleveTabTresoBanque.Name = "lciselectionReleveTabTresoBanque"
        lciselectionReleveTabTresoBanque.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionReleveTabTresoBanque.Size = New System.Drawing.Size(373, 31)
        lciselectionReleveTabTresoBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveTabTresoBanque.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionReleveTabTresoBanque.Text = "Banque :"
        lciselectionReleveTabTresoBanque.TextSize = New System.Drawing.Size(95, 13)
        '
        'esiselectionReleveTabTreso1
        '
        esiselectionReleveTabTreso1.CustomizationFormText = "EmptySpaceItem1"
        ' This spacer closes the first column: three 31-pixel rows end at 93, and this 8-pixel
        ' spacer brings the column to the full height of 101.
        esiselectionReleveTabTreso1.Location = New System.Drawing.Point(0, 93)
        esiselectionReleveTabTreso1.MinSize = New System.Drawing.Size(1, 1)
        esiselectionReleveTabTreso1.Name = "esiselectionReleveTabTreso1"
        esiselectionReleveTabTreso1.Size = New System.Drawing.Size(373, 8)
        esiselectionReleveTabTreso1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionReleveTabTreso1.Text = "esiselectionReleveTabTreso1"
        esiselectionReleveTabTreso1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionReleveTabTreso2
        '
        esiselectionReleveTabTreso2.CustomizationFormText = "EmptySpaceItem2"
        ' This is a vertical gutter between the first and middle columns, from 373 to 380. Its
        ' minimum and maximum widths are both 7, which fixes its width. Its maximum height of 0
        ' leaves the height unconstrained, so it runs the full 101 pixels.
        esiselectionReleveTabTreso2.Location = New System.Drawing.Point(373, 0)
        esiselectionReleveTabTreso2.MaxSize = New System.Drawing.Size(7, 0)
        esiselectionReleveTabTreso2.MinSize = New System.Drawing.Size(7, 1)
        esiselectionReleveTabTreso2.Name = "esiselectionReleveTabTreso2"
        esiselectionReleveTabTreso2.Size = New System.Drawing.Size(7, 101)
        esiselectionReleveTabTreso2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionReleveTabTreso2.Text = "esiselectionReleveTabTreso2"
        esiselectionReleveTabTreso2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciselectionReleveTabTresoDateDebutMin
        '
        lciselectionReleveTabTresoDateDebutMin.Control = deselectionReleveTabTresoDateDebutMin
        lciselectionReleveTabTresoDateDebutMin.CustomizationFormText = "Date de début :"
        ' Minimum and maximum sizes are both 189 by 31, so the start-date item is fixed in size.
        ' It lies directly under Période, at the same x of 380.
        lciselectionReleveTabTresoDateDebutMin.Location = New System.Drawing.Point(380, 31)
        lciselectionReleveTabTresoDateDebutMin.MaxSize = New System.Drawing.Size(189, 31)
        lciselectionReleveTabTresoDateDebutMin.MinSize = New System.Drawing.Size(189, 31)
        lciselectionReleveTabTresoDateDebutMin.Name = "lciselectionReleveTabTresoDateDebutMin"
        lciselectionReleveTabTresoDateDebutMin.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionReleveTabTresoDateDebutMin.Size = New System.Drawing.Size(189, 31)
        lciselectionReleveTabTresoDateDebutMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveTabTresoDateDebutMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionReleveTabTresoDateDebutMin.Text = "Date de début :"
        lciselectionReleveTabTresoDateDebutMin.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciselectionReleveTabTresoDateDebutMax
        '
        lciselectionReleveTabTresoDateDebutMax.Control = teselectionReleveTabTresoDateDebutMax
        lciselectionReleveTabTresoDateDebutMax.CustomizationFormText = "au"
        ' The "au" item sits right after the start date at 569 (380 + 189). Its size is fixed at
        ' 147 by 31 so that it lines up with the Devise item above it.
        lciselectionReleveTabTresoDateDebutMax.Location = New System.Drawing.Point(569, 31)
        lciselectionReleveTabTresoDateDebutMax.MaxSize = New System.Drawing.Size(147, 31)
        lciselectionReleveTabTresoDateDebutMax.MinSize = New System.Drawing.Size(147, 31)
        lciselectionReleveTabTresoDateDebutMax.Name = "lciselectionReleveTabTresoDateDebutMax"
        lciselectionReleveTabTresoDateDebutMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionReleveTabTresoDateDebutMax.Size = New System.Drawing.Size(147, 31)
        lciselectionReleveTabTresoDateDebutMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveTabTresoDateDebutMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionReleveTabTresoDateDebutMax.Text = "au"
        ' CustomSize lets this item use its own 45-pixel label width instead of the 95 pixels
        ' shared by the other labels. Without it the label would take 95 pixels and the 90-pixel
        ' box would be squeezed out of the 147-pixel item.
        lciselectionReleveTabTresoDateDebutMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciselectionReleveTabTresoDateDebutMax.TextSize = New System.Drawing.Size(45, 13)
        lciselectionReleveTabTresoDateDebutMax.TextToControlDistance = 5
        '
        'esiselectionReleveTabTreso4
        '
        esiselectionReleveTabTreso4.CustomizationFormText = "EmptySpaceItem3"
        ' This is the second 7-pixel vertical gutter, from 716 to 723, between the middle column
        ' and the check boxes. Like the first gutter, its width is fixed and it spans the full
        ' height.
        esiselectionReleveTabTreso4.Location = New System.Drawing.Point(716, 0)
        esiselectionReleveTabTreso4.MaxSize = New System.Drawing.Size(7, 0)
        esiselectionReleveTabTreso4.MinSize = New System.Drawing.Size(7, 1)
        esiselectionReleveTabTreso4.Name = "esiselectionReleveTabTreso4"
        esiselectionReleveTabTreso4.Size = New System.Drawing.Size(7, 101)
        esiselectionReleveTabTreso4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionReleveTabTreso4.Text = "esiselectionReleveTabTreso4"
        esiselectionReleveTabTreso4.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionReleveTabTreso3
        '
        esiselectionReleveTabTreso3.CustomizationFormText = "EmptySpaceItem4"
        ' This spacer fills the bottom strip of the middle column under the group lookup: it
        ' starts at y 93 and is 336 wide, matching the lookup item above it, with a height of 8 to
        ' reach 101.
        esiselectionReleveTabTreso3.Location = New System.Drawing.Point(380, 93)
        esiselectionReleveTabTreso3.MinSize = New System.Drawing.Size(1, 1)
        esiselectionReleveTabTreso3.Name = "esiselectionReleveTabTreso3"
        esiselectionReleveTabTreso3.Size = New System.Drawing.Size(336, 8)
        esiselectionReleveTabTreso3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionReleveTabTreso3.Text = "esiselectionReleveTabTreso3"
        esiselectionReleveTabTreso3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciselectionReleveTabTresoSoldeValeur
        '
        lciselectionReleveTabTresoSoldeValeur.Control = ceselectionReleveTabTresoSoldeValeur
        lciselectionReleveTabTresoSoldeValeur.CustomizationFormText = "LayoutControlItem8"
        ' The check-box items hide their text, and their TextSize and distance are 0, so the
        ' control gets the whole item except a 2-pixel margin on each side: 132 − 2 − 2 = 128
        ' wide. This item sets only a minimum size, while the next two fix both minimum and
        ' maximum at 132 by 25.
        lciselectionReleveTabTresoSoldeValeur.Location = New System.Drawing.Point(723, 0)
        lciselectionReleveTabTresoSoldeValeur.MinSize = New System.Drawing.Size(132, 25)
        lciselectionReleveTabTresoSoldeValeur.Name = "lciselectionReleveTabTresoSoldeValeur"
        lciselectionReleveTabTresoSoldeValeur.Size = New System.Drawing.Size(132, 25)
        lciselectionReleveTabTresoSoldeValeur.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveTabTresoSoldeValeur.Text = "lciselectionReleveTabTresoSoldeValeur"
        lciselectionReleveTabTresoSoldeValeur.TextSize = New System.Drawing.Size(0, 0)
        lciselectionReleveTabTresoSoldeValeur.TextToControlDistance = 0
        lciselectionReleveTabTresoSoldeValeur.TextVisible = False
        '
        'esiselectionReleveTabTreso6
        '
        esiselectionReleveTabTreso6.CustomizationFormText = "EmptySpaceItem5"
        ' This 8-pixel spacer on the right edge takes the grid from 855 to 863 over the full
        ' height.
        esiselectionReleveTabTreso6.Location = New System.Drawing.Point(855, 0)
        esiselectionReleveTabTreso6.MinSize = New System.Drawing.Size(1, 1)
        esiselectionReleveTabTreso6.Name = "esiselectionReleveTabTreso6"
        esiselectionReleveTabTreso6.Size = New System.Drawing.Size(8, 101)
        esiselectionReleveTabTreso6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionReleveTabTreso6.Text = "esiselectionReleveTabTreso6"
        esiselectionReleveTabTreso6.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciselectionReleveTabTresoSoldeComptable
        '
        lciselectionReleveTabTresoSoldeComptable.Control = ceselectionReleveTabTresoSoldeComptable
        lciselectionReleveTabTresoSoldeComptable.CustomizationFormText = "LayoutControlItem9"
        lciselectionReleveTabTresoSoldeComptable.Location = New System.Drawing.Point(723, 25)
        lciselectionReleveTabTresoSoldeComptable.MaxSize = New System.Drawing.Size(132, 25)
        lciselectionReleveTabTresoSoldeComptable.MinSize = New System.Drawing.Size(132, 25)
        lciselectionReleveTabTresoSoldeComptable.Name = "lciselectionReleveTabTresoSoldeComptable"
        lciselectionReleveTabTresoSoldeComptable.Size = New System.Drawing.Size(132, 25)
        lciselectionReleveTabTresoSoldeComptable.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveTabTresoSoldeComptable.Text = "lciselectionReleveTabTresoSoldeComptable"
        lciselectionReleveTabTresoSoldeComptable.TextSize = New System.Drawing.Size(0, 0)
        lciselectionReleveTabTresoSoldeComptable.TextToControlDistance = 0
        lciselectionReleveTabTresoSoldeComptable.TextVisible = False
        '
        'lciselectionReleveTabTresoSoldePrevisionnel
        '
        lciselectionReleveTabTresoSoldePrevisionnel.Control = ceselectionReleveTabTresoSoldePrevisionnel
        lciselectionReleveTabTresoSoldePrevisionnel.CustomizationFormText = "LayoutControlItem10"
        ' Third row of the check-box column: the rows are 25 pixels high, so the y positions run
        ' 0, 25 and 50.
        lciselectionReleveTabTresoSoldePrevisionnel.Location = New System.Drawing.Point(723, 50)
        lciselectionReleveTabTresoSoldePrevisionnel.MaxSize = New System.Drawing.Size(132, 25)
        lciselectionReleveTabTresoSoldePrevisionnel.MinSize = New System.Drawing.Size(132, 25)
        lciselectionReleveTabTresoSoldePrevisionnel.Name = "lciselectionReleveTabTresoSoldePrevisionnel"
        lciselectionReleveTabTresoSoldePrevisionnel.Size = New System.Drawing.Size(132, 25)
        lciselectionReleveTabTresoSoldePrevisionnel.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveTabTresoSoldePrevisionnel.Text = "lciselectionReleveTabTresoSoldePrevisionnel"
        lciselectionReleveTabTresoSoldePrevisionnel.TextSize = New System.Drawing.Size(0, 0)
        lciselectionReleveTabTresoSoldePrevisionnel.TextToControlDistance = 0
        lciselectionReleveTabTresoSoldePrevisionnel.TextVisible = False
        '
        'esiselectionReleveTabTreso5
        '
        esiselectionReleveTabTreso5.CustomizationFormText = "EmptySpaceItem6"
        ' This spacer closes the check-box column: the placement item ends at 75 + 23 = 98, and
        ' this 3-pixel strip reaches 101.
        esiselectionReleveTabTreso5.Location = New System.Drawing.Point(723, 98)
        esiselectionReleveTabTreso5.MinSize = New System.Drawing.Size(1, 1)
        esiselectionReleveTabTreso5.Name = "esiselectionReleveTabTreso5"
        esiselectionReleveTabTreso5.Size = New System.Drawing.Size(132, 3)
        esiselectionReleveTabTreso5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionReleveTabTreso5.Text = "esiselectionReleveTabTreso5"
        esiselectionReleveTabTreso5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciselectionReleveTabTresoPeriode
        '
        lciselectionReleveTabTresoPeriode.Control = cboselectionReleveTabTresoPeriode
        lciselectionReleveTabTresoPeriode.CustomizationFormText = "Période :"
        ' Top-left of the middle column at (380, 0), with a fixed size of 189 by 31, the same as
        ' the start-date item below it.
        lciselectionReleveTabTresoPeriode.Location = New System.Drawing.Point(380, 0)
        lciselectionReleveTabTresoPeriode.MaxSize = New System.Drawing.Size(189, 31)
        lciselectionReleveTabTresoPeriode.MinSize = New System.Drawing.Size(189, 31)
        lciselectionReleveTabTresoPeriode.Name = "lciselectionReleveTabTresoPeriode"
        lciselectionReleveTabTresoPeriode.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionReleveTabTresoPeriode.Size = New System.Drawing.Size(189, 31)
        lciselectionReleveTabTresoPeriode.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveTabTresoPeriode.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionReleveTabTresoPeriode.Text = "Période :"
        lciselectionReleveTabTresoPeriode.TextSize = New System.Drawing.Size(95, 13)
        '
        'lciselectionReleveTabTresoDevise
        '
        lciselectionReleveTabTresoDevise.Control = cboselectionReleveTabTresoDevise
        lciselectionReleveTabTresoDevise.CustomizationFormText = "Devise :"
        ' Placed at 569 (380 + 189) beside Période. Its label uses the same 45-pixel custom size
        ' and 5-pixel distance as the "au" item, so the two right-hand boxes start at the same x.
        lciselectionReleveTabTresoDevise.Location = New System.Drawing.Point(569, 0)
        lciselectionReleveTabTresoDevise.MaxSize = New System.Drawing.Size(147, 31)
        lciselectionReleveTabTresoDevise.MinSize = New System.Drawing.Size(147, 31)
        lciselectionReleveTabTresoDevise.Name = "lciselectionReleveTabTresoDevise"
        lciselectionReleveTabTresoDevise.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionReleveTabTresoDevise.Size = New System.Drawing.Size(147, 31)
        lciselectionReleveTabTresoDevise.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveTabTresoDevise.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionReleveTabTresoDevise.Text = "Devise :"
        lciselectionReleveTabTresoDevise.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciselectionReleveTabTresoDevise.TextSize = New System.Drawing.Size(45, 13)
        lciselectionReleveTabTresoDevise.TextToControlDistance = 5
        '
        'lciselectionReleveTabTresoInclureComptePlacement
        '
        lciselectionReleveTabTresoInclureComptePlacement.Control = ceselectionReleveTabTresoInclueComptePlacement
        lciselectionReleveTabTresoInclureComptePlacement.CustomizationFormText = "lciselectionReleveTabTresoInclureComptePlacement"
        ' Unlike the other check-box items, this one sets no custom size constraints. Its 23-pixel
        ' height is what brings the column to 98 before the closing spacer.
        lciselectionReleveTabTresoInclureComptePlacement.Location = New System.Drawing.Point(723, 75)
        lciselectionReleveTabTresoInclureComptePlacement.Name = "lciselectionReleveTabTresoInclureComptePlacement"
        lciselectionReleveTabTresoInclureComptePlacement.Size = New System.Drawing.Size(132, 23)
        lciselectionReleveTabTresoInclureComptePlacement.Text = "lciselectionReleveTabTresoInclureComptePlacement"
        lciselectionReleveTabTresoInclureComptePlacement.TextSize = New System.Drawing.Size(0, 0)
        lciselectionReleveTabTresoInclureComptePlacement.TextToControlDistance = 0
        lciselectionReleveTabTresoInclureComptePlacement.TextVisible = False
        '
        'pcselectionReleveTabTreso
        '
        pcselectionReleveTabTreso.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The borderless panel (NoBorder above) holds the layout control. Both are docked to fill,
        ' so the grid takes the whole area the host container gives the panel.
        pcselectionReleveTabTreso.Controls.Add(lcselectionReleveTabTreso)
        pcselectionReleveTabTreso.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionReleveTabTreso.Location = New System.Drawing.Point(0, 0)
        pcselectionReleveTabTreso.Name = "pcselectionReleveTabTreso"
        pcselectionReleveTabTreso.Size = New System.Drawing.Size(863, 101)
        pcselectionReleveTabTreso.TabIndex = 14
        '
        'lueselectionReleveTabTresoGroupeCompte
        '
        lueselectionReleveTabTresoGroupeCompte.Location = New System.Drawing.Point(484, 67)
        lueselectionReleveTabTresoGroupeCompte.Name = "lueselectionReleveTabTresoGroupeCompte"
        ' The Combo-style button is what opens the lookup's drop-down list.
        lueselectionReleveTabTresoGroupeCompte.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Two columns are declared: ID at width 20, with its visibility argument set to False so
        ' it stays hidden, and GROUP_NAME captioned "Nom". Any list bound to this editor must
        ' expose fields with exactly these names for the columns to fill.
        lueselectionReleveTabTresoGroupeCompte.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GROUP_NAME", "Nom")})
        ' An empty NullText leaves the box blank when nothing is selected. Hiding the header and
        ' footer below leaves only the group names visible in the drop-down.
        lueselectionReleveTabTresoGroupeCompte.Properties.NullText = ""
        lueselectionReleveTabTresoGroupeCompte.Properties.ShowFooter = False
        lueselectionReleveTabTresoGroupeCompte.Properties.ShowHeader = False
        ' The width 230 is the group item's 336 minus 5 and 2 of padding, minus the 95-pixel label
        ' and the 4-pixel gap.
        lueselectionReleveTabTresoGroupeCompte.Size = New System.Drawing.Size(230, 20)
        lueselectionReleveTabTresoGroupeCompte.StyleController = lcselectionReleveTabTreso
        lueselectionReleveTabTresoGroupeCompte.TabIndex = 16
        '
        'lciselectionReleveTabTresoGroupeCompte
        '
        lciselectionReleveTabTresoGroupeCompte.Control = lueselectionReleveTabTresoGroupeCompte
        lciselectionReleveTabTresoGroupeCompte.CustomizationFormText = "Groupe de compte :"
        ' The group item spans the full width of the middle column: 336 = 189 (Période) + 147
        ' (Devise). It is fixed in size because its minimum and maximum sizes are equal.
        lciselectionReleveTabTresoGroupeCompte.Location = New System.Drawing.Point(380, 62)
        lciselectionReleveTabTresoGroupeCompte.MaxSize = New System.Drawing.Size(336, 31)
        lciselectionReleveTabTresoGroupeCompte.MinSize = New System.Drawing.Size(336, 31)
        lciselectionReleveTabTresoGroupeCompte.Name = "lciselectionReleveTabTresoGroupeCompte"
        lciselectionReleveTabTresoGroupeCompte.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 2)
        lciselectionReleveTabTresoGroupeCompte.Size = New System.Drawing.Size(336, 31)
        lciselectionReleveTabTresoGroupeCompte.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveTabTresoGroupeCompte.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionReleveTabTresoGroupeCompte.Text = "Groupe de compte :"
        lciselectionReleveTabTresoGroupeCompte.TextSize = New System.Drawing.Size(95, 13)
        ' The panel is attached to the host only after everything in it has been configured, and
        ' while the host is still suspended, so the host does not lay out a half-built panel.
        gfrmMainForm.kpSelection_54.Controls.Add(pcselectionReleveTabTreso)
        ' EndInit runs in the same order as the BeginInit calls above. It applies the deferred
        ' initialization, and ResumeLayout(True) then forces an immediate layout pass now that all
        ' items and controls are in place.
        CType(lcselectionReleveTabTreso, System.ComponentModel.ISupportInitialize).EndInit()
        lcselectionReleveTabTreso.ResumeLayout(True)
        CType(ceselectionReleveTabTresoSoldePrevisionnel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionReleveTabTresoSoldeComptable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionReleveTabTresoSoldeValeur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionReleveTabTresoDateDebutMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(deselectionReleveTabTresoDateDebutMin.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(deselectionReleveTabTresoDateDebutMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cboselectionReleveTabTresoPeriode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cboselectionReleveTabTresoDevise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cboselectionReleveTabTresoBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cboselectionReleveTabTresoCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cboselectionReleveTabTresoSociete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionReleveTabTreso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveTabTresoSociete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveTabTresoCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveTabTresoBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionReleveTabTreso1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionReleveTabTreso2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveTabTresoDateDebutMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveTabTresoDateDebutMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionReleveTabTreso4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionReleveTabTreso3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveTabTresoSoldeValeur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionReleveTabTreso6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveTabTresoSoldeComptable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveTabTresoSoldePrevisionnel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionReleveTabTreso5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveTabTresoPeriode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(sliselectionReleveTabTresoMultiDevise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveTabTresoDevise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionReleveTabTreso, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel resumes after the layout control inside it has finished, so its own layout
        ' pass sees the final child.
        pcselectionReleveTabTreso.ResumeLayout(True)
        CType(ceselectionReleveTabTresoInclueComptePlacement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveTabTresoInclureComptePlacement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lueselectionReleveTabTresoGroupeCompte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveTabTresoGroupeCompte, System.ComponentModel.ISupportInitialize).EndInit()
        ' The host resumes last, performing a single layout that includes the finished panel.
        ' Resuming it before its children had ended initialization would lay it out against
        ' incomplete content.
        gfrmMainForm.kpSelection_54.ResumeLayout(True)
    End Sub

#End Region '/ Release
End Module
