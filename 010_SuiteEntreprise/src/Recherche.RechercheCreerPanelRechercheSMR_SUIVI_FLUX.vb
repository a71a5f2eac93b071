' Builds the request-flow selection panel in code and plugs it into the main form's
' kpSelection_SMR7 container. The single routine first creates every control into variables shared
' by the Recherche module. All property setting is wrapped between BeginInit/SuspendLayout and
' EndInit/ResumeLayout, so nothing is laid out while half-configured. The controls are nested as
' five group boxes inside PanelControl1, inside the scrollable pcselectionSMR_SuiviFlux, inside
' kpSelection_SMR7. The panel offers independent status checkboxes, a three-way radio choice for
' the analysis period with disabled month and date inputs, and two empty drop-down lists plus two
' buttons for viewing criteria; no event handlers or list items are attached in this method.
Imports TurboDLL.General

Partial Module Recherche

    ''' <summary>
    ''' Each call creates a new set of controls and adds another pcselectionSMR_SuiviFlux to
    ''' kpSelection_SMR7 without removing any earlier child. Earlier instances therefore stay in
    ''' that container's Controls collection, while the module variables refer only to the newest
    ''' ones.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheSMR_SUIVI_FLUX()
        ' Every control is created before any of them is configured, so that the BeginInit and
        ' SuspendLayout block below can cover all objects. Assigning straight to these variables
        ' replaces whatever instances they held before.
        SMR_SuiviFlux_DemandesRefusees = New DevExpress.XtraEditors.CheckEdit
        SMR_SuiviFlux_DemandesExpirees = New DevExpress.XtraEditors.CheckEdit
        SMR_SuiviFlux_DemandesNonRepondues = New DevExpress.XtraEditors.CheckEdit
        SMR_SuiviFlux_DemandesClotureesEtPayees = New DevExpress.XtraEditors.CheckEdit
        SMR_SuiviFlux_DemandesAcceptees = New DevExpress.XtraEditors.CheckEdit
        ' The KryptonComboBox instances are cast directly to ISupportInitialize in the block
        ' below, not through a Properties object as the DevExpress editors are, so they must
        ' implement that interface or the CType cast throws.
        SMR_SuiviFlux_PourLeGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        SMR_SuiviFlux_PourLeDestinataire = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        PanelControl1 = New DevExpress.XtraEditors.PanelControl
        GroupBox5 = New System.Windows.Forms.GroupBox
        SMR_SuiviFlux_ProfondeurDanalyse_cboPourLeMois = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo = New ControlUtil.DateEditSuite
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom = New ControlUtil.DateEditSuite
        SMR_SuiviFlux_ProfondeurDanalyse_DuChkTo = New DevExpress.XtraEditors.CheckEdit
        LabelControl4 = New DevExpress.XtraEditors.LabelControl
        SMR_SuiviFlux_ProfondeurDanalyse_DuChkFrom = New DevExpress.XtraEditors.CheckEdit
        SMR_SuiviFlux_ProfondeurDanalyse_Du = New DevExpress.XtraEditors.CheckEdit
        SMR_SuiviFlux_ProfondeurDanalyse_PourLeMois = New DevExpress.XtraEditors.CheckEdit
        LabelControl3 = New DevExpress.XtraEditors.LabelControl
        SMR_SuiviFlux_ProfondeurDanalyse_ToutesLesDemandes = New DevExpress.XtraEditors.CheckEdit
        GroupBox4 = New System.Windows.Forms.GroupBox
        LabelControl2 = New DevExpress.XtraEditors.LabelControl
        LabelControl1 = New DevExpress.XtraEditors.LabelControl
        GroupBox3 = New System.Windows.Forms.GroupBox
        SMR_SuiviFlux_Historique_Des_Demandes = New DevExpress.XtraEditors.CheckEdit
        GroupBox2 = New System.Windows.Forms.GroupBox
        SMR_SuiviFlux_ErreursTechniques = New DevExpress.XtraEditors.CheckEdit
        SMR_SuiviFlux_DemandesEnErreur = New DevExpress.XtraEditors.CheckEdit
        GroupBox1 = New System.Windows.Forms.GroupBox
        SMR_SuiviFlux_DemandesAccepteesPartiellement = New DevExpress.XtraEditors.CheckEdit
        SMR_SuiviFlux_DemandesEnCours = New DevExpress.XtraEditors.CheckEdit
        ' This scrollable control is the outermost one created here and the only one added to the
        ' main form; every other control reaches the screen through it.
        pcselectionSMR_SuiviFlux = New DevExpress.XtraEditors.XtraScrollableControl
        sbSelectionSMRSuiviFluxAfficherMasquerDetail = New DevExpress.XtraEditors.SimpleButton
        sbSelectionSMRSuiviFluxChoixColonnes = New DevExpress.XtraEditors.SimpleButton
        ' BeginInit on each editor's Properties holds back the editor's internal updates until the
        ' matching EndInit near the end of the method, so masks, formats and captions can be set
        ' one at a time without repeated reprocessing. Each BeginInit here has a paired EndInit
        ' below, and a new editor needs both calls.
        CType(SMR_SuiviFlux_DemandesRefusees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SMR_SuiviFlux_DemandesExpirees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SMR_SuiviFlux_DemandesNonRepondues.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SMR_SuiviFlux_DemandesClotureesEtPayees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SMR_SuiviFlux_DemandesAcceptees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SMR_SuiviFlux_PourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SMR_SuiviFlux_PourLeDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout on each container, including the main form's kpSelection_SMR7, stops child
        ' positioning while many Location, Size and Controls.Add changes are made. The paired
        ' ResumeLayout calls at the end then lay everything out in one pass.
        PanelControl1.SuspendLayout()
        GroupBox5.SuspendLayout()
        CType(SMR_SuiviFlux_ProfondeurDanalyse_cboPourLeMois, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The date editors expose VistaTimeProperties as a separate initialisable object, so both
        ' it and Properties are bracketed for each of the two editors.
        CType(SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SMR_SuiviFlux_ProfondeurDanalyse_DuChkTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SMR_SuiviFlux_ProfondeurDanalyse_DuChkFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SMR_SuiviFlux_ProfondeurDanalyse_Du.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SMR_SuiviFlux_ProfondeurDanalyse_PourLeMois.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SMR_SuiviFlux_ProfondeurDanalyse_ToutesLesDemandes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox4.SuspendLayout()
        GroupBox3.SuspendLayout()
        CType(SMR_SuiviFlux_Historique_Des_Demandes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox2.SuspendLayout()
        CType(SMR_SuiviFlux_ErreursTechniques.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SMR_SuiviFlux_DemandesEnErreur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox1.SuspendLayout()
        CType(SMR_SuiviFlux_DemandesAccepteesPartiellement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SMR_SuiviFlux_DemandesEnCours.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionSMR_SuiviFlux.SuspendLayout()
        gfrmMainForm.kpSelection_SMR7.SuspendLayout()
        '
        'SMR_SuiviFlux_DemandesRefusees
        '
        SMR_SuiviFlux_DemandesRefusees.Location = New System.Drawing.Point(8, 58)
        SMR_SuiviFlux_DemandesRefusees.Name = "SMR_SuiviFlux_DemandesRefusees"
        SMR_SuiviFlux_DemandesRefusees.Properties.Caption = "Demandes refusées"
        SMR_SuiviFlux_DemandesRefusees.Size = New System.Drawing.Size(181, 19)
        SMR_SuiviFlux_DemandesRefusees.TabIndex = 10
        '
        'SMR_SuiviFlux_DemandesExpirees
        '
        SMR_SuiviFlux_DemandesExpirees.Location = New System.Drawing.Point(8, 33)
        SMR_SuiviFlux_DemandesExpirees.Name = "SMR_SuiviFlux_DemandesExpirees"
        SMR_SuiviFlux_DemandesExpirees.Properties.Caption = "Demandes expirées"
        SMR_SuiviFlux_DemandesExpirees.Size = New System.Drawing.Size(143, 19)
        SMR_SuiviFlux_DemandesExpirees.TabIndex = 11
        '
        'SMR_SuiviFlux_DemandesNonRepondues
        '
        SMR_SuiviFlux_DemandesNonRepondues.Location = New System.Drawing.Point(8, 83)
        SMR_SuiviFlux_DemandesNonRepondues.Name = "SMR_SuiviFlux_DemandesNonRepondues"
        SMR_SuiviFlux_DemandesNonRepondues.Properties.Caption = "Demandes non répondues"
        SMR_SuiviFlux_DemandesNonRepondues.Size = New System.Drawing.Size(175, 19)
        ' TabIndex only orders siblings within the same parent. This 11 (in GroupBox1) and the 11
        ' on Demandes expirées (in GroupBox2) therefore do not compete, and the same holds for the
        ' repeated 10 values.
        SMR_SuiviFlux_DemandesNonRepondues.TabIndex = 11
        '
        'SMR_SuiviFlux_DemandesClotureesEtPayees
        '
        SMR_SuiviFlux_DemandesClotureesEtPayees.Location = New System.Drawing.Point(8, 33)
        SMR_SuiviFlux_DemandesClotureesEtPayees.Name = "SMR_SuiviFlux_DemandesClotureesEtPayees"
        SMR_SuiviFlux_DemandesClotureesEtPayees.Properties.Caption = "Demandes clôturées et payées "
        SMR_SuiviFlux_DemandesClotureesEtPayees.Size = New System.Drawing.Size(184, 19)
        SMR_SuiviFlux_DemandesClotureesEtPayees.TabIndex = 10
        '
        'SMR_SuiviFlux_DemandesAcceptees
        '
        SMR_SuiviFlux_DemandesAcceptees.Location = New System.Drawing.Point(8, 33)
        SMR_SuiviFlux_DemandesAcceptees.Name = "SMR_SuiviFlux_DemandesAcceptees"
        SMR_SuiviFlux_DemandesAcceptees.Properties.Caption = "Demandes acceptées"
        SMR_SuiviFlux_DemandesAcceptees.Size = New System.Drawing.Size(137, 19)
        SMR_SuiviFlux_DemandesAcceptees.TabIndex = 8
        '
        'SMR_SuiviFlux_PourLeGroupe
        '
        SMR_SuiviFlux_PourLeGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' DropDownWidth 295 is wider than the 172-pixel field, so the opened list can show entries
        ' longer than the closed box.
        SMR_SuiviFlux_PourLeGroupe.DropDownWidth = 295
        SMR_SuiviFlux_PourLeGroupe.Location = New System.Drawing.Point(78, 43)
        SMR_SuiviFlux_PourLeGroupe.Name = "SMR_SuiviFlux_PourLeGroupe"
        SMR_SuiviFlux_PourLeGroupe.Size = New System.Drawing.Size(172, 21)
        SMR_SuiviFlux_PourLeGroupe.TabIndex = 13
        '
        'SMR_SuiviFlux_PourLeDestinataire
        '
        SMR_SuiviFlux_PourLeDestinataire.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        SMR_SuiviFlux_PourLeDestinataire.DropDownWidth = 295
        ' The two combo boxes start at x=78, clearing the labels at x=6: the wider label,
        ' "Destinataire :", is 65 pixels wide and ends at 71. The rows sit at y=16 and y=43, with
        ' the labels at y=20 and y=45.
        SMR_SuiviFlux_PourLeDestinataire.Location = New System.Drawing.Point(78, 16)
        SMR_SuiviFlux_PourLeDestinataire.Name = "SMR_SuiviFlux_PourLeDestinataire"
        SMR_SuiviFlux_PourLeDestinataire.Size = New System.Drawing.Size(172, 21)
        SMR_SuiviFlux_PourLeDestinataire.TabIndex = 12
        '
        'PanelControl1
        '
        PanelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        ' The custom colour applies only when gblnAfficherLogoTurbo is True; otherwise the panel
        ' keeps its default appearance. The header checkboxes read the same flag, so panel and
        ' headers switch together. Changing one of these settings without the others leaves the
        ' headers on a different background from the panel.
        PanelControl1.Appearance.Options.UseBackColor = gblnAfficherLogoTurbo
        PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The five group boxes do not overlap, so the order in which they are added does not
        ' change what is visible; only membership in PanelControl1 matters.
        PanelControl1.Controls.Add(GroupBox5)
        PanelControl1.Controls.Add(GroupBox4)
        PanelControl1.Controls.Add(GroupBox3)
        PanelControl1.Controls.Add(GroupBox2)
        PanelControl1.Controls.Add(GroupBox1)
        ' With Dock Fill, the 1216x154 size below is only an initial value. At layout time the
        ' panel takes the client area of pcselectionSMR_SuiviFlux, which in turn fills
        ' kpSelection_SMR7.
        PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        PanelControl1.Location = New System.Drawing.Point(0, 0)
        PanelControl1.Name = "PanelControl1"
        ' The group boxes run left to right with 6-pixel gaps: 12+205=217, next at 223;
        ' 223+205=428, next at 434; 434+205=639, next at 645; 645+300=945, next at 951; and
        ' 951+259=1210, leaving 6 pixels before the 1216 width. Each is 134 high from y=12, ending
        ' at 146, 8 pixels above the bottom. No anchors are set, so the boxes keep these positions
        ' when the panel grows.
        PanelControl1.Size = New System.Drawing.Size(1216, 154)
        PanelControl1.TabIndex = 10
        '
        'GroupBox5
        '
        GroupBox5.Controls.Add(SMR_SuiviFlux_ProfondeurDanalyse_cboPourLeMois)
        GroupBox5.Controls.Add(SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo)
        GroupBox5.Controls.Add(SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom)
        GroupBox5.Controls.Add(SMR_SuiviFlux_ProfondeurDanalyse_DuChkTo)
        GroupBox5.Controls.Add(LabelControl4)
        GroupBox5.Controls.Add(SMR_SuiviFlux_ProfondeurDanalyse_DuChkFrom)
        GroupBox5.Controls.Add(SMR_SuiviFlux_ProfondeurDanalyse_Du)
        GroupBox5.Controls.Add(SMR_SuiviFlux_ProfondeurDanalyse_PourLeMois)
        GroupBox5.Controls.Add(LabelControl3)
        GroupBox5.Controls.Add(SMR_SuiviFlux_ProfondeurDanalyse_ToutesLesDemandes)
        GroupBox5.Location = New System.Drawing.Point(645, 12)
        GroupBox5.Name = "GroupBox5"
        GroupBox5.Size = New System.Drawing.Size(300, 134)
        GroupBox5.TabIndex = 18
        GroupBox5.TabStop = False
        ' GroupBox5 and GroupBox4 carry a Text caption. GroupBox1 to 3 have none and use a
        ' checkbox placed on their top edge as a header instead.
        GroupBox5.Text = "Profondeur d'analyse"
        '
        'SMR_SuiviFlux_ProfondeurDanalyse_cboPourLeMois
        '
        SMR_SuiviFlux_ProfondeurDanalyse_cboPourLeMois.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        SMR_SuiviFlux_ProfondeurDanalyse_cboPourLeMois.DropDownWidth = 100
        SMR_SuiviFlux_ProfondeurDanalyse_cboPourLeMois.Enabled = False
        SMR_SuiviFlux_ProfondeurDanalyse_cboPourLeMois.Location = New System.Drawing.Point(169, 71)
        SMR_SuiviFlux_ProfondeurDanalyse_cboPourLeMois.Name = "SMR_SuiviFlux_ProfondeurDanalyse_cboPourLeMois"
        SMR_SuiviFlux_ProfondeurDanalyse_cboPourLeMois.Size = New System.Drawing.Size(121, 21)
        SMR_SuiviFlux_ProfondeurDanalyse_cboPourLeMois.TabIndex = 19
        '
        'SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo
        '
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.EditValue = Nothing
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.Enabled = False
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.Location = New System.Drawing.Point(209, 98)
        ' The dd/MM/yyyy pattern is set in Masque, DisplayFormat, EditFormat and Mask.EditMask.
        ' These must stay identical; otherwise the editor could show a date in day-month order but
        ' parse typed input in month-day order.
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.Masque = "dd/MM/yyyy"
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.Name = "SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo"
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.Properties.Mask.EditMask = "dd/MM/yyyy"
        ' DateTimeAdvancingCaret moves the caret to the next part of the date once the current one
        ' is complete. UseMaskAsDisplayFormat makes the same mask format the text while the editor
        ' is not focused.
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.Properties.Mask.UseMaskAsDisplayFormat = True
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.Size = New System.Drawing.Size(81, 20)
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.TabIndex = 20
        '
        'SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom
        '
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.EditValue = Nothing
        ' The From editor is configured exactly like the To editor. It sits at x=78 with TabIndex
        ' 19, against 209 and 20 for the other one.
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.Enabled = False
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.Location = New System.Drawing.Point(78, 98)
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.Masque = "dd/MM/yyyy"
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.Name = "SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom"
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.Properties.Mask.EditMask = "dd/MM/yyyy"
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.Properties.Mask.UseMaskAsDisplayFormat = True
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.Size = New System.Drawing.Size(81, 20)
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.TabIndex = 19
        '
        'SMR_SuiviFlux_ProfondeurDanalyse_DuChkTo
        '
        SMR_SuiviFlux_ProfondeurDanalyse_DuChkTo.Location = New System.Drawing.Point(165, 99)
        SMR_SuiviFlux_ProfondeurDanalyse_DuChkTo.Name = "SMR_SuiviFlux_ProfondeurDanalyse_DuChkTo"
        SMR_SuiviFlux_ProfondeurDanalyse_DuChkTo.Properties.Caption = ""
        SMR_SuiviFlux_ProfondeurDanalyse_DuChkTo.Size = New System.Drawing.Size(20, 19)
        SMR_SuiviFlux_ProfondeurDanalyse_DuChkTo.TabIndex = 7
        '
        'LabelControl4
        '
        LabelControl4.Location = New System.Drawing.Point(191, 102)
        LabelControl4.Name = "LabelControl4"
        LabelControl4.Size = New System.Drawing.Size(12, 13)
        LabelControl4.TabIndex = 6
        LabelControl4.Text = "au"
        '
        'SMR_SuiviFlux_ProfondeurDanalyse_DuChkFrom
        '
        SMR_SuiviFlux_ProfondeurDanalyse_DuChkFrom.Location = New System.Drawing.Point(56, 99)
        SMR_SuiviFlux_ProfondeurDanalyse_DuChkFrom.Name = "SMR_SuiviFlux_ProfondeurDanalyse_DuChkFrom"
        SMR_SuiviFlux_ProfondeurDanalyse_DuChkFrom.Properties.Caption = ""
        SMR_SuiviFlux_ProfondeurDanalyse_DuChkFrom.Size = New System.Drawing.Size(20, 19)
        SMR_SuiviFlux_ProfondeurDanalyse_DuChkFrom.TabIndex = 4
        '
        'SMR_SuiviFlux_ProfondeurDanalyse_Du
        '
        SMR_SuiviFlux_ProfondeurDanalyse_Du.Location = New System.Drawing.Point(6, 99)
        SMR_SuiviFlux_ProfondeurDanalyse_Du.Name = "SMR_SuiviFlux_ProfondeurDanalyse_Du"
        SMR_SuiviFlux_ProfondeurDanalyse_Du.Properties.Caption = "Du"
        ' Radio style with RadioGroupIndex 1 on "Toutes les demandes", "Pour le mois" and "Du"
        ' makes these three CheckEdits mutually exclusive within GroupBox5, so checking one clears
        ' the others. Any further period option needs the same index and the same parent.
        SMR_SuiviFlux_ProfondeurDanalyse_Du.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        SMR_SuiviFlux_ProfondeurDanalyse_Du.Properties.RadioGroupIndex = 1
        SMR_SuiviFlux_ProfondeurDanalyse_Du.Size = New System.Drawing.Size(44, 19)
        SMR_SuiviFlux_ProfondeurDanalyse_Du.TabIndex = 3
        ' TabStop False means the Tab key skips this option and "Pour le mois"; "Toutes les
        ' demandes" keeps its tab stop.
        SMR_SuiviFlux_ProfondeurDanalyse_Du.TabStop = False
        '
        'SMR_SuiviFlux_ProfondeurDanalyse_PourLeMois
        '
        SMR_SuiviFlux_ProfondeurDanalyse_PourLeMois.Location = New System.Drawing.Point(6, 70)
        SMR_SuiviFlux_ProfondeurDanalyse_PourLeMois.Name = "SMR_SuiviFlux_ProfondeurDanalyse_PourLeMois"
        SMR_SuiviFlux_ProfondeurDanalyse_PourLeMois.Properties.Caption = "Pour le mois"
        SMR_SuiviFlux_ProfondeurDanalyse_PourLeMois.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        SMR_SuiviFlux_ProfondeurDanalyse_PourLeMois.Properties.RadioGroupIndex = 1
        SMR_SuiviFlux_ProfondeurDanalyse_PourLeMois.Size = New System.Drawing.Size(102, 19)
        SMR_SuiviFlux_ProfondeurDanalyse_PourLeMois.TabIndex = 2
        SMR_SuiviFlux_ProfondeurDanalyse_PourLeMois.TabStop = False
        '
        'LabelControl3
        '
        LabelControl3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' AutoSizeMode None with LineVisible True and a fixed width draws a horizontal rule after
        ' the text, ending at 8+286=294 inside the 300-pixel box. The Right anchor stretches the
        ' rule if GroupBox5 becomes wider.
        LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl3.LineVisible = True
        LabelControl3.Location = New System.Drawing.Point(8, 45)
        LabelControl3.Name = "LabelControl3"
        LabelControl3.Size = New System.Drawing.Size(286, 19)
        LabelControl3.TabIndex = 1
        LabelControl3.Text = "Afficher les demandes :"
        '
        'SMR_SuiviFlux_ProfondeurDanalyse_ToutesLesDemandes
        '
        SMR_SuiviFlux_ProfondeurDanalyse_ToutesLesDemandes.EditValue = True
        SMR_SuiviFlux_ProfondeurDanalyse_ToutesLesDemandes.Location = New System.Drawing.Point(6, 20)
        SMR_SuiviFlux_ProfondeurDanalyse_ToutesLesDemandes.Name = "SMR_SuiviFlux_ProfondeurDanalyse_ToutesLesDemandes"
        SMR_SuiviFlux_ProfondeurDanalyse_ToutesLesDemandes.Properties.Caption = "Toutes les demandes"
        SMR_SuiviFlux_ProfondeurDanalyse_ToutesLesDemandes.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        SMR_SuiviFlux_ProfondeurDanalyse_ToutesLesDemandes.Properties.RadioGroupIndex = 1
        SMR_SuiviFlux_ProfondeurDanalyse_ToutesLesDemandes.Size = New System.Drawing.Size(189, 19)
        SMR_SuiviFlux_ProfondeurDanalyse_ToutesLesDemandes.TabIndex = 0
        '
        'GroupBox4
        '
        GroupBox4.Controls.Add(sbSelectionSMRSuiviFluxAfficherMasquerDetail)
        GroupBox4.Controls.Add(sbSelectionSMRSuiviFluxChoixColonnes)
        GroupBox4.Controls.Add(LabelControl2)
        GroupBox4.Controls.Add(LabelControl1)
        GroupBox4.Controls.Add(SMR_SuiviFlux_PourLeGroupe)
        GroupBox4.Controls.Add(SMR_SuiviFlux_PourLeDestinataire)
        GroupBox4.Location = New System.Drawing.Point(951, 12)
        GroupBox4.Name = "GroupBox4"
        GroupBox4.Size = New System.Drawing.Size(259, 134)
        GroupBox4.TabIndex = 17
        GroupBox4.TabStop = False
        GroupBox4.Text = "Critères de visualisation"
        '
        'LabelControl2
        '
        LabelControl2.Location = New System.Drawing.Point(6, 45)
        LabelControl2.Name = "LabelControl2"
        LabelControl2.Size = New System.Drawing.Size(42, 13)
        LabelControl2.TabIndex = 15
        LabelControl2.Text = "Groupe :"
        '
        'LabelControl1
        '
        LabelControl1.Location = New System.Drawing.Point(6, 20)
        LabelControl1.Name = "LabelControl1"
        LabelControl1.Size = New System.Drawing.Size(65, 13)
        LabelControl1.TabIndex = 14
        LabelControl1.Text = "Destinataire :"
        '
        'GroupBox3
        '
        GroupBox3.Controls.Add(SMR_SuiviFlux_Historique_Des_Demandes)
        GroupBox3.Controls.Add(SMR_SuiviFlux_DemandesClotureesEtPayees)
        GroupBox3.Location = New System.Drawing.Point(434, 12)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Size = New System.Drawing.Size(205, 134)
        GroupBox3.TabIndex = 16
        GroupBox3.TabStop = False
        '
        'SMR_SuiviFlux_Historique_Des_Demandes
        '
        SMR_SuiviFlux_Historique_Des_Demandes.Location = New System.Drawing.Point(8, -2)
        SMR_SuiviFlux_Historique_Des_Demandes.Name = "SMR_SuiviFlux_Historique_Des_Demandes"
        ' The header's background uses the panel colour under the same gblnAfficherLogoTurbo
        ' switch, so it matches PanelControl1 whichever way the flag is set.
        SMR_SuiviFlux_Historique_Des_Demandes.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        SMR_SuiviFlux_Historique_Des_Demandes.Properties.Appearance.Options.UseBackColor = gblnAfficherLogoTurbo
        SMR_SuiviFlux_Historique_Des_Demandes.Properties.Caption = "Historique des demandes"
        SMR_SuiviFlux_Historique_Des_Demandes.Size = New System.Drawing.Size(148, 19)
        SMR_SuiviFlux_Historique_Des_Demandes.TabIndex = 0
        '
        'GroupBox2
        '
        GroupBox2.Controls.Add(SMR_SuiviFlux_ErreursTechniques)
        GroupBox2.Controls.Add(SMR_SuiviFlux_DemandesEnErreur)
        GroupBox2.Controls.Add(SMR_SuiviFlux_DemandesExpirees)
        GroupBox2.Controls.Add(SMR_SuiviFlux_DemandesRefusees)
        GroupBox2.Location = New System.Drawing.Point(223, 12)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New System.Drawing.Size(205, 134)
        GroupBox2.TabIndex = 15
        GroupBox2.TabStop = False
        '
        'SMR_SuiviFlux_ErreursTechniques
        '
        SMR_SuiviFlux_ErreursTechniques.Location = New System.Drawing.Point(8, 83)
        SMR_SuiviFlux_ErreursTechniques.Name = "SMR_SuiviFlux_ErreursTechniques"
        SMR_SuiviFlux_ErreursTechniques.Properties.Caption = "Erreurs techniques"
        SMR_SuiviFlux_ErreursTechniques.Size = New System.Drawing.Size(181, 19)
        SMR_SuiviFlux_ErreursTechniques.TabIndex = 12
        '
        'SMR_SuiviFlux_DemandesEnErreur
        '
        SMR_SuiviFlux_DemandesEnErreur.Location = New System.Drawing.Point(8, -2)
        SMR_SuiviFlux_DemandesEnErreur.Name = "SMR_SuiviFlux_DemandesEnErreur"
        SMR_SuiviFlux_DemandesEnErreur.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        SMR_SuiviFlux_DemandesEnErreur.Properties.Appearance.Options.UseBackColor = gblnAfficherLogoTurbo
        SMR_SuiviFlux_DemandesEnErreur.Properties.Caption = "Demandes en erreur"
        SMR_SuiviFlux_DemandesEnErreur.Size = New System.Drawing.Size(129, 19)
        SMR_SuiviFlux_DemandesEnErreur.TabIndex = 0
        '
        'GroupBox1
        '
        GroupBox1.Controls.Add(SMR_SuiviFlux_DemandesAccepteesPartiellement)
        GroupBox1.Controls.Add(SMR_SuiviFlux_DemandesEnCours)
        GroupBox1.Controls.Add(SMR_SuiviFlux_DemandesAcceptees)
        GroupBox1.Controls.Add(SMR_SuiviFlux_DemandesNonRepondues)
        GroupBox1.Location = New System.Drawing.Point(12, 12)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New System.Drawing.Size(205, 134)
        GroupBox1.TabIndex = 14
        GroupBox1.TabStop = False
        '
        'SMR_SuiviFlux_DemandesAccepteesPartiellement
        '
        SMR_SuiviFlux_DemandesAccepteesPartiellement.Location = New System.Drawing.Point(8, 58)
        SMR_SuiviFlux_DemandesAccepteesPartiellement.Name = "SMR_SuiviFlux_DemandesAccepteesPartiellement"
        SMR_SuiviFlux_DemandesAccepteesPartiellement.Properties.Caption = "Demandes acceptées partiellement"
        SMR_SuiviFlux_DemandesAccepteesPartiellement.Size = New System.Drawing.Size(191, 19)
        SMR_SuiviFlux_DemandesAccepteesPartiellement.TabIndex = 9
        '
        'SMR_SuiviFlux_DemandesEnCours
        '
        SMR_SuiviFlux_DemandesEnCours.Location = New System.Drawing.Point(8, -2)
        SMR_SuiviFlux_DemandesEnCours.Name = "SMR_SuiviFlux_DemandesEnCours"
        ' Header of GroupBox1, coloured like the other two headers so that all three follow
        ' gblnAfficherLogoTurbo together.
        SMR_SuiviFlux_DemandesEnCours.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        SMR_SuiviFlux_DemandesEnCours.Properties.Appearance.Options.UseBackColor = gblnAfficherLogoTurbo
        SMR_SuiviFlux_DemandesEnCours.Properties.Caption = "Demandes en cours"
        SMR_SuiviFlux_DemandesEnCours.Size = New System.Drawing.Size(121, 19)
        SMR_SuiviFlux_DemandesEnCours.TabIndex = 0
        '
        'pcselectionSMR_SuiviFlux
        '
        pcselectionSMR_SuiviFlux.Appearance.BackColor = System.Drawing.Color.Transparent
        pcselectionSMR_SuiviFlux.Appearance.Options.UseBackColor = True
        pcselectionSMR_SuiviFlux.Controls.Add(PanelControl1)
        pcselectionSMR_SuiviFlux.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionSMR_SuiviFlux.Location = New System.Drawing.Point(0, 0)
        pcselectionSMR_SuiviFlux.Name = "pcselectionSMR_SuiviFlux"
        pcselectionSMR_SuiviFlux.Size = New System.Drawing.Size(1216, 154)
        pcselectionSMR_SuiviFlux.TabIndex = 11
        '
        'sbSelectionSMRSuiviFluxAfficherMasquerDetail
        '
        sbSelectionSMRSuiviFluxAfficherMasquerDetail.Image = My.Resources.Resources.view_details_16x16
        sbSelectionSMRSuiviFluxAfficherMasquerDetail.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        sbSelectionSMRSuiviFluxAfficherMasquerDetail.Location = New System.Drawing.Point(42, 88)
        ' Equal MinimumSize and MaximumSize fix the button at 30x30, so later layout passes cannot
        ' resize it.
        sbSelectionSMRSuiviFluxAfficherMasquerDetail.MaximumSize = New System.Drawing.Size(30, 30)
        sbSelectionSMRSuiviFluxAfficherMasquerDetail.MinimumSize = New System.Drawing.Size(30, 30)
        sbSelectionSMRSuiviFluxAfficherMasquerDetail.Name = "sbSelectionSMRSuiviFluxAfficherMasquerDetail"
        sbSelectionSMRSuiviFluxAfficherMasquerDetail.Size = New System.Drawing.Size(30, 30)
        sbSelectionSMRSuiviFluxAfficherMasquerDetail.TabIndex = 17
        ' The tooltip is the only description of the button given here; no Click handler is
        ' attached in this method.
        sbSelectionSMRSuiviFluxAfficherMasquerDetail.ToolTip = "Afficher / Masquer le détail"
        '
        'sbSelectionSMRSuiviFluxChoixColonnes
        '
        sbSelectionSMRSuiviFluxChoixColonnes.Image = My.Resources.Resources.preferences_24x24
        sbSelectionSMRSuiviFluxChoixColonnes.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        sbSelectionSMRSuiviFluxChoixColonnes.Location = New System.Drawing.Point(6, 88)
        sbSelectionSMRSuiviFluxChoixColonnes.MaximumSize = New System.Drawing.Size(30, 30)
        sbSelectionSMRSuiviFluxChoixColonnes.MinimumSize = New System.Drawing.Size(30, 30)
        sbSelectionSMRSuiviFluxChoixColonnes.Name = "sbSelectionSMRSuiviFluxChoixColonnes"
        sbSelectionSMRSuiviFluxChoixColonnes.Size = New System.Drawing.Size(30, 30)
        sbSelectionSMRSuiviFluxChoixColonnes.TabIndex = 16
        sbSelectionSMRSuiviFluxChoixColonnes.ToolTip = "Choisir les colonnes"
        '
        'Recherche
        '
        gfrmMainForm.kpSelection_SMR7.Controls.Add(pcselectionSMR_SuiviFlux)
        ' The EndInit calls mirror the BeginInit list; each one lets its editor apply the
        ' properties gathered since its BeginInit.
        CType(SMR_SuiviFlux_DemandesRefusees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SMR_SuiviFlux_DemandesExpirees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SMR_SuiviFlux_DemandesNonRepondues.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SMR_SuiviFlux_DemandesClotureesEtPayees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SMR_SuiviFlux_DemandesAcceptees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SMR_SuiviFlux_PourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SMR_SuiviFlux_PourLeDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) on the inner containers only lifts the suspension without laying
        ' them out. The actual arrangement waits for the final ResumeLayout(True) on
        ' kpSelection_SMR7.
        PanelControl1.ResumeLayout(False)
        GroupBox5.ResumeLayout(False)
        ' GroupBox5 and GroupBox4, which hold the labels and combo boxes, get an immediate
        ' PerformLayout after resuming, while GroupBox1 to 3 rely on the final pass.
        GroupBox5.PerformLayout()
        CType(SMR_SuiviFlux_ProfondeurDanalyse_cboPourLeMois, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SMR_SuiviFlux_ProfondeurDanalyse_DuChkTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SMR_SuiviFlux_ProfondeurDanalyse_DuChkFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SMR_SuiviFlux_ProfondeurDanalyse_Du.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SMR_SuiviFlux_ProfondeurDanalyse_PourLeMois.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SMR_SuiviFlux_ProfondeurDanalyse_ToutesLesDemandes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox4.ResumeLayout(False)
        GroupBox4.PerformLayout()
        GroupBox3.ResumeLayout(False)
        CType(SMR_SuiviFlux_Historique_Des_Demandes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox2.ResumeLayout(False)
        CType(SMR_SuiviFlux_ErreursTechniques.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SMR_SuiviFlux_DemandesEnErreur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox1.ResumeLayout(False)
        CType(SMR_SuiviFlux_DemandesAccepteesPartiellement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SMR_SuiviFlux_DemandesEnCours.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        pcselectionSMR_SuiviFlux.ResumeLayout(False)
        ' This is the call that lays out the whole tree: Dock Fill resizes
        ' pcselectionSMR_SuiviFlux and PanelControl1 to the container, and the group boxes settle
        ' at their fixed positions inside them.
        gfrmMainForm.kpSelection_SMR7.ResumeLayout(True)

    End Sub

End Module
