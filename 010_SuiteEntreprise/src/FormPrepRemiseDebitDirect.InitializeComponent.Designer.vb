Partial Class FormPrepRemiseDebitDirect
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbxCaracteristiques = New DevExpress.XtraEditors.PanelControl()
        Me.LookUpEditCompte = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.Label1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodeBic = New ControlUtil.TextboxAlphaNum()
        Me.pnlIbanBban = New DevExpress.XtraEditors.PanelControl()
        Me.pnlIban = New DevExpress.XtraEditors.PanelControl()
        Me.txtIban10 = New ControlUtil.TextboxUtil()
        Me.txtIban9 = New ControlUtil.TextboxUtil()
        Me.txtIban8 = New ControlUtil.TextboxUtil()
        Me.txtIban7 = New ControlUtil.TextboxUtil()
        Me.txtIban6 = New ControlUtil.TextboxUtil()
        Me.txtIban5 = New ControlUtil.TextboxUtil()
        Me.txtIban4 = New ControlUtil.TextboxUtil()
        Me.txtIban3 = New ControlUtil.TextboxUtil()
        Me.txtIban2 = New ControlUtil.TextboxUtil()
        Me.txtIban1 = New ControlUtil.TextboxUtil()
        Me.gbxDateExec = New DevExpress.XtraEditors.GroupControl()
        Me.dtpDateExecution = New ControlUtil.DateEditSuite()
        Me.radDate2 = New DevExpress.XtraEditors.CheckEdit()
        Me.radDate1 = New DevExpress.XtraEditors.CheckEdit()
        Me.txtEmetteur = New DevExpress.XtraEditors.TextEdit()
        Me.txtSociete = New DevExpress.XtraEditors.TextEdit()
        Me.lblEmetteur = New DevExpress.XtraEditors.LabelControl()
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl()
        Me.lblMontant = New DevExpress.XtraEditors.LabelControl()
        Me.lblSociete = New DevExpress.XtraEditors.LabelControl()
        Me.txtRefRemise = New ControlUtil.TextboxAlphaNum()
        Me.lblRefRemise = New DevExpress.XtraEditors.LabelControl()
        Me.lblIBAN = New DevExpress.XtraEditors.LabelControl()
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.btnMasquerUltimate = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMontrerUltimate = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelSeparUltimate = New System.Windows.Forms.Panel()
        Me.txtUltimateCreditorAdresse2 = New ControlUtil.TextboxAlphaNum()
        Me.txtUltimateCreditorAdresse1 = New ControlUtil.TextboxAlphaNum()
        Me.lblUltimateCreditorAdresse2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblUltimateCreditorAdresse1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblUltimateCreditorPays = New DevExpress.XtraEditors.LabelControl()
        Me.cboUltimateCreditorCodePays = New ControlUtil.ComboAlphaNum()
        Me.lblUltimateCreditorIdentification = New DevExpress.XtraEditors.LabelControl()
        Me.gbxUltimateCreditor = New DevExpress.XtraEditors.PanelControl()
        Me.btnNouveauUltimateCreditorDEST = New DevExpress.XtraEditors.SimpleButton()
        Me.cbosCodeUltimateCreditorDEST = New ControlUtil.ComboAlphaNum()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtUltimateCreditorIdentification = New ControlUtil.TextboxAlphaNum()
        Me.btnSupprimerUltimateCreditorDEST = New DevExpress.XtraEditors.SimpleButton()
        Me.lblUltimateCreditorRaisonSociale = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.CheckEditAddPieceJointe = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelControlPieceJointe = New DevExpress.XtraEditors.PanelControl()
        Me.TextEditCommentaire = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.lblType_Value = New DevExpress.XtraEditors.LabelControl()
        Me.lblTaille_Value = New DevExpress.XtraEditors.LabelControl()
        Me.lblType = New DevExpress.XtraEditors.LabelControl()
        Me.lblTaille = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButtonBrowsePieceJointe = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEditPathPieceJointe = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButtonCheck = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.gbxCaracteristiques, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCaracteristiques.SuspendLayout()
        CType(Me.LookUpEditCompte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodeBic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlIbanBban, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlIbanBban.SuspendLayout()
        CType(Me.pnlIban, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlIban.SuspendLayout()
        CType(Me.txtIban10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxDateExec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxDateExec.SuspendLayout()
        CType(Me.dtpDateExecution.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateExecution.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDate2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDate1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmetteur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSociete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefRemise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.txtUltimateCreditorAdresse2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUltimateCreditorAdresse1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboUltimateCreditorCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxUltimateCreditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxUltimateCreditor.SuspendLayout()
        CType(Me.cbosCodeUltimateCreditorDEST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUltimateCreditorIdentification.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.CheckEditAddPieceJointe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlPieceJointe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlPieceJointe.SuspendLayout()
        CType(Me.TextEditCommentaire.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditPathPieceJointe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbxCaracteristiques
        '
        Me.gbxCaracteristiques.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxCaracteristiques.Appearance.Options.UseBackColor = True
        Me.gbxCaracteristiques.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCaracteristiques.Controls.Add(Me.LookUpEditCompte)
        Me.gbxCaracteristiques.Controls.Add(Me.lblTotal)
        Me.gbxCaracteristiques.Controls.Add(Me.LabelControl1)
        Me.gbxCaracteristiques.Controls.Add(Me.Label1)
        Me.gbxCaracteristiques.Controls.Add(Me.txtCodeBic)
        Me.gbxCaracteristiques.Controls.Add(Me.pnlIbanBban)
        Me.gbxCaracteristiques.Controls.Add(Me.gbxDateExec)
        Me.gbxCaracteristiques.Controls.Add(Me.txtEmetteur)
        Me.gbxCaracteristiques.Controls.Add(Me.txtSociete)
        Me.gbxCaracteristiques.Controls.Add(Me.lblEmetteur)
        Me.gbxCaracteristiques.Controls.Add(Me.lblCompte)
        Me.gbxCaracteristiques.Controls.Add(Me.lblMontant)
        Me.gbxCaracteristiques.Controls.Add(Me.lblSociete)
        Me.gbxCaracteristiques.Controls.Add(Me.txtRefRemise)
        Me.gbxCaracteristiques.Controls.Add(Me.lblRefRemise)
        Me.gbxCaracteristiques.Controls.Add(Me.lblIBAN)
        Me.gbxCaracteristiques.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxCaracteristiques.Location = New System.Drawing.Point(0, 0)
        Me.gbxCaracteristiques.Name = "gbxCaracteristiques"
        Me.gbxCaracteristiques.Size = New System.Drawing.Size(537, Me.intHauteurGbxReference)
        Me.gbxCaracteristiques.TabIndex = 0
        '
        'LookUpEditCompte
        '
        Me.LookUpEditCompte.Location = New System.Drawing.Point(103, 171)
        Me.LookUpEditCompte.Name = "LookUpEditCompte"
        Me.LookUpEditCompte.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditCompte.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_CODE", "DOS_CODE", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("INTITULE", 160, "Intitule du compte"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_EMETTEUR", Me.MASQUER_ULTIMATE, "ICS")})
        Me.LookUpEditCompte.Properties.NullText = ""
        Me.LookUpEditCompte.Properties.ShowFooter = False
        Me.LookUpEditCompte.Properties.ShowHeader = False
        Me.LookUpEditCompte.Size = New System.Drawing.Size(434, 20)
        Me.LookUpEditCompte.TabIndex = 1002
        '
        'lblTotal
        '
        Me.lblTotal.Location = New System.Drawing.Point(120, 62)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(36, 13)
        Me.lblTotal.TabIndex = 999
        Me.lblTotal.Text = "0 effet "
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(537, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Caractéristiques"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(0, 255)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "Code BIC *"
        '
        'txtCodeBic
        '
        Me.txtCodeBic.AutoriserCaractEspace = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNum = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtCodeBic.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtCodeBic.CharacterCasing = "Upper"
        Me.txtCodeBic.EditValue = ""
        Me.txtCodeBic.Location = New System.Drawing.Point(103, 252)
        Me.txtCodeBic.MaxLength = 11
        Me.txtCodeBic.Name = "txtCodeBic"
        Me.txtCodeBic.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCodeBic.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodeBic.Properties.MaxLength = 11
        Me.txtCodeBic.Properties.ReadOnly = True
        Me.txtCodeBic.ReadOnlyTexte = True
        Me.txtCodeBic.Size = New System.Drawing.Size(434, 20)
        Me.txtCodeBic.TabIndex = 5
        Me.txtCodeBic.TabStop = False
        Me.txtCodeBic.TextAlign = ""
        '
        'pnlIbanBban
        '
        Me.pnlIbanBban.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIbanBban.Controls.Add(Me.pnlIban)
        Me.pnlIbanBban.Location = New System.Drawing.Point(103, 198)
        Me.pnlIbanBban.Name = "pnlIbanBban"
        Me.pnlIbanBban.Size = New System.Drawing.Size(434, 26)
        Me.pnlIbanBban.TabIndex = 3
        '
        'pnlIban
        '
        Me.pnlIban.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIban.Controls.Add(Me.txtIban10)
        Me.pnlIban.Controls.Add(Me.txtIban9)
        Me.pnlIban.Controls.Add(Me.txtIban8)
        Me.pnlIban.Controls.Add(Me.txtIban7)
        Me.pnlIban.Controls.Add(Me.txtIban6)
        Me.pnlIban.Controls.Add(Me.txtIban5)
        Me.pnlIban.Controls.Add(Me.txtIban4)
        Me.pnlIban.Controls.Add(Me.txtIban3)
        Me.pnlIban.Controls.Add(Me.txtIban2)
        Me.pnlIban.Controls.Add(Me.txtIban1)
        Me.pnlIban.Location = New System.Drawing.Point(0, 0)
        Me.pnlIban.Name = "pnlIban"
        Me.pnlIban.Size = New System.Drawing.Size(434, 26)
        Me.pnlIban.TabIndex = 0
        '
        'txtIban10
        '
        Me.txtIban10.AutoriserCaractAlphaMaj = True
        Me.txtIban10.AutoriserCaractEspace = False
        Me.txtIban10.AutoriserCaractNonAlphaNum = False
        Me.txtIban10.AutoriserCaractNum = True
        Me.txtIban10.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban10.CharacterCasing = Nothing
        Me.txtIban10.Location = New System.Drawing.Point(406, 2)
        Me.txtIban10.Name = "txtIban10"
        Me.txtIban10.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban10.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban10.Properties.MaxLength = 2
        Me.txtIban10.Properties.ReadOnly = True
        Me.txtIban10.Size = New System.Drawing.Size(28, 20)
        Me.txtIban10.TabIndex = 10
        Me.txtIban10.TabStop = False
        Me.txtIban10.TextAlign = "Center"
        '
        'txtIban9
        '
        Me.txtIban9.AutoriserCaractAlphaMaj = True
        Me.txtIban9.AutoriserCaractEspace = False
        Me.txtIban9.AutoriserCaractNonAlphaNum = False
        Me.txtIban9.AutoriserCaractNum = True
        Me.txtIban9.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban9.CharacterCasing = Nothing
        Me.txtIban9.Location = New System.Drawing.Point(356, 2)
        Me.txtIban9.Name = "txtIban9"
        Me.txtIban9.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban9.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban9.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban9.Properties.MaxLength = 4
        Me.txtIban9.Properties.ReadOnly = True
        Me.txtIban9.Size = New System.Drawing.Size(50, 20)
        Me.txtIban9.TabIndex = 9
        Me.txtIban9.TabStop = False
        Me.txtIban9.TextAlign = "Center"
        '
        'txtIban8
        '
        Me.txtIban8.AutoriserCaractAlphaMaj = True
        Me.txtIban8.AutoriserCaractEspace = False
        Me.txtIban8.AutoriserCaractNonAlphaNum = False
        Me.txtIban8.AutoriserCaractNum = True
        Me.txtIban8.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban8.CharacterCasing = Nothing
        Me.txtIban8.Location = New System.Drawing.Point(306, 2)
        Me.txtIban8.Name = "txtIban8"
        Me.txtIban8.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban8.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban8.Properties.MaxLength = 4
        Me.txtIban8.Properties.ReadOnly = True
        Me.txtIban8.Size = New System.Drawing.Size(50, 20)
        Me.txtIban8.TabIndex = 8
        Me.txtIban8.TabStop = False
        Me.txtIban8.TextAlign = "Center"
        '
        'txtIban7
        '
        Me.txtIban7.AutoriserCaractAlphaMaj = True
        Me.txtIban7.AutoriserCaractEspace = False
        Me.txtIban7.AutoriserCaractNonAlphaNum = False
        Me.txtIban7.AutoriserCaractNum = True
        Me.txtIban7.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban7.CharacterCasing = Nothing
        Me.txtIban7.Location = New System.Drawing.Point(256, 2)
        Me.txtIban7.Name = "txtIban7"
        Me.txtIban7.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban7.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban7.Properties.MaxLength = 4
        Me.txtIban7.Properties.ReadOnly = True
        Me.txtIban7.Size = New System.Drawing.Size(50, 20)
        Me.txtIban7.TabIndex = 7
        Me.txtIban7.TabStop = False
        Me.txtIban7.TextAlign = "Center"
        '
        'txtIban6
        '
        Me.txtIban6.AutoriserCaractAlphaMaj = True
        Me.txtIban6.AutoriserCaractEspace = False
        Me.txtIban6.AutoriserCaractNonAlphaNum = False
        Me.txtIban6.AutoriserCaractNum = True
        Me.txtIban6.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban6.CharacterCasing = Nothing
        Me.txtIban6.Location = New System.Drawing.Point(206, 2)
        Me.txtIban6.Name = "txtIban6"
        Me.txtIban6.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban6.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban6.Properties.MaxLength = 4
        Me.txtIban6.Properties.ReadOnly = True
        Me.txtIban6.Size = New System.Drawing.Size(50, 20)
        Me.txtIban6.TabIndex = 6
        Me.txtIban6.TabStop = False
        Me.txtIban6.TextAlign = "Center"
        '
        'txtIban5
        '
        Me.txtIban5.AutoriserCaractAlphaMaj = True
        Me.txtIban5.AutoriserCaractEspace = False
        Me.txtIban5.AutoriserCaractNonAlphaNum = False
        Me.txtIban5.AutoriserCaractNum = True
        Me.txtIban5.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban5.CharacterCasing = Nothing
        Me.txtIban5.Location = New System.Drawing.Point(156, 2)
        Me.txtIban5.Name = "txtIban5"
        Me.txtIban5.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban5.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban5.Properties.MaxLength = 4
        Me.txtIban5.Properties.ReadOnly = True
        Me.txtIban5.Size = New System.Drawing.Size(50, 20)
        Me.txtIban5.TabIndex = 5
        Me.txtIban5.TabStop = False
        Me.txtIban5.TextAlign = "Center"
        '
        'txtIban4
        '
        Me.txtIban4.AutoriserCaractAlphaMaj = True
        Me.txtIban4.AutoriserCaractEspace = False
        Me.txtIban4.AutoriserCaractNonAlphaNum = False
        Me.txtIban4.AutoriserCaractNum = True
        Me.txtIban4.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban4.CharacterCasing = Nothing
        Me.txtIban4.Location = New System.Drawing.Point(106, 2)
        Me.txtIban4.Name = "txtIban4"
        Me.txtIban4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban4.Properties.MaxLength = 4
        Me.txtIban4.Properties.ReadOnly = True
        Me.txtIban4.Size = New System.Drawing.Size(50, 20)
        Me.txtIban4.TabIndex = 4
        Me.txtIban4.TabStop = False
        Me.txtIban4.TextAlign = "Center"
        '
        'txtIban3
        '
        Me.txtIban3.AutoriserCaractAlphaMaj = True
        Me.txtIban3.AutoriserCaractEspace = False
        Me.txtIban3.AutoriserCaractNonAlphaNum = False
        Me.txtIban3.AutoriserCaractNum = True
        Me.txtIban3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban3.CharacterCasing = Nothing
        Me.txtIban3.Location = New System.Drawing.Point(56, 2)
        Me.txtIban3.Name = "txtIban3"
        Me.txtIban3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban3.Properties.MaxLength = 4
        Me.txtIban3.Properties.ReadOnly = True
        Me.txtIban3.Size = New System.Drawing.Size(50, 20)
        Me.txtIban3.TabIndex = 3
        Me.txtIban3.TabStop = False
        Me.txtIban3.TextAlign = "Center"
        '
        'txtIban2
        '
        Me.txtIban2.AutoriserCaractAlphaMaj = True
        Me.txtIban2.AutoriserCaractEspace = False
        Me.txtIban2.AutoriserCaractNonAlphaNum = False
        Me.txtIban2.AutoriserCaractNum = True
        Me.txtIban2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban2.CharacterCasing = Nothing
        Me.txtIban2.Location = New System.Drawing.Point(28, 2)
        Me.txtIban2.Name = "txtIban2"
        Me.txtIban2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban2.Properties.MaxLength = 2
        Me.txtIban2.Properties.ReadOnly = True
        Me.txtIban2.Size = New System.Drawing.Size(28, 20)
        Me.txtIban2.TabIndex = 2
        Me.txtIban2.TabStop = False
        Me.txtIban2.TextAlign = "Center"
        '
        'txtIban1
        '
        Me.txtIban1.AutoriserCaractAlphaMaj = True
        Me.txtIban1.AutoriserCaractEspace = False
        Me.txtIban1.AutoriserCaractNonAlphaNum = False
        Me.txtIban1.AutoriserCaractNum = True
        Me.txtIban1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban1.CharacterCasing = Nothing
        Me.txtIban1.Location = New System.Drawing.Point(0, 2)
        Me.txtIban1.Name = "txtIban1"
        Me.txtIban1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban1.Properties.MaxLength = 2
        Me.txtIban1.Properties.ReadOnly = True
        Me.txtIban1.Size = New System.Drawing.Size(28, 20)
        Me.txtIban1.TabIndex = 1
        Me.txtIban1.TabStop = False
        Me.txtIban1.TextAlign = "Center"
        '
        'gbxDateExec
        '
        Me.gbxDateExec.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbxDateExec.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gbxDateExec.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxDateExec.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxDateExec.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gbxDateExec.Controls.Add(Me.dtpDateExecution)
        Me.gbxDateExec.Controls.Add(Me.radDate2)
        Me.gbxDateExec.Controls.Add(Me.radDate1)
        Me.gbxDateExec.Location = New System.Drawing.Point(0, 84)
        Me.gbxDateExec.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gbxDateExec.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxDateExec.Name = "gbxDateExec"
        Me.gbxDateExec.Size = New System.Drawing.Size(537, 82)
        Me.gbxDateExec.TabIndex = 1
        Me.gbxDateExec.Text = "Date d'exécution"
        '
        'dtpDateExecution
        '
        Me.dtpDateExecution.EditValue = Nothing
        Me.dtpDateExecution.Location = New System.Drawing.Point(5, 31)
        Me.dtpDateExecution.Masque = "dd/MM/yyyy"
        Me.dtpDateExecution.Name = "dtpDateExecution"
        Me.dtpDateExecution.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDateExecution.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.dtpDateExecution.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDateExecution.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.dtpDateExecution.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDateExecution.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.dtpDateExecution.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dtpDateExecution.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtpDateExecution.Properties.MaxValue = New Date(2119, 4, 6, 0, 0, 0, 0)
        Me.dtpDateExecution.Properties.MinValue = New Date(1999, 4, 6, 0, 0, 0, 0)
        Me.dtpDateExecution.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpDateExecution.Size = New System.Drawing.Size(92, 20)
        Me.dtpDateExecution.TabIndex = 999
        '
        'radDate2
        '
        Me.radDate2.Location = New System.Drawing.Point(103, 41)
        Me.radDate2.Name = "radDate2"
        Me.radDate2.Properties.Appearance.Options.UseTextOptions = True
        Me.radDate2.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.radDate2.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.radDate2.Properties.Caption = "Uniquement pour les prélèvements SEPA sélectionnés n'ayant pas de date d'exécutio" & _
            "n prévisionnelle"
        Me.radDate2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radDate2.Properties.RadioGroupIndex = 1
        Me.radDate2.Size = New System.Drawing.Size(402, 31)
        Me.radDate2.TabIndex = 999
        Me.radDate2.TabStop = False
        '
        'radDate1
        '
        Me.radDate1.EditValue = True
        Me.radDate1.Location = New System.Drawing.Point(103, 19)
        Me.radDate1.Name = "radDate1"
        Me.radDate1.Properties.Caption = "Pour l'ensemble des prélèvements SEPA de la remise"
        Me.radDate1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radDate1.Properties.RadioGroupIndex = 1
        Me.radDate1.Size = New System.Drawing.Size(295, 19)
        Me.radDate1.TabIndex = 999
        '
        'txtEmetteur
        '
        Me.txtEmetteur.Location = New System.Drawing.Point(103, 226)
        Me.txtEmetteur.Name = "txtEmetteur"
        Me.txtEmetteur.Properties.ReadOnly = True
        Me.txtEmetteur.Size = New System.Drawing.Size(434, 20)
        Me.txtEmetteur.TabIndex = 4
        Me.txtEmetteur.TabStop = False
        '
        'txtSociete
        '
        Me.txtSociete.Location = New System.Drawing.Point(120, 36)
        Me.txtSociete.Name = "txtSociete"
        Me.txtSociete.Properties.MaxLength = 35
        Me.txtSociete.Properties.ReadOnly = True
        Me.txtSociete.Size = New System.Drawing.Size(417, 20)
        Me.txtSociete.TabIndex = 0
        Me.txtSociete.TabStop = False
        '
        'lblEmetteur
        '
        Me.lblEmetteur.Location = New System.Drawing.Point(0, 229)
        Me.lblEmetteur.Name = "lblEmetteur"
        Me.lblEmetteur.Size = New System.Drawing.Size(97, 13)
        Me.lblEmetteur.TabIndex = 999
        Me.lblEmetteur.Text = "Référence Emetteur"
        '
        'lblCompte
        '
        Me.lblCompte.Location = New System.Drawing.Point(0, 174)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(67, 13)
        Me.lblCompte.TabIndex = 999
        Me.lblCompte.Text = "Domiciliation *"
        '
        'lblMontant
        '
        Me.lblMontant.Location = New System.Drawing.Point(0, 62)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(Me.MASQUER_ULTIMATE, 13)
        Me.lblMontant.TabIndex = 999
        Me.lblMontant.Text = "Montant"
        '
        'lblSociete
        '
        Me.lblSociete.Location = New System.Drawing.Point(0, 39)
        Me.lblSociete.Name = "lblSociete"
        Me.lblSociete.Size = New System.Drawing.Size(35, 13)
        Me.lblSociete.TabIndex = 999
        Me.lblSociete.Text = "Société"
        '
        'txtRefRemise
        '
        Me.txtRefRemise.AutoriserCaractEspace = True
        Me.txtRefRemise.AutoriserCaractNonAlphaNum = True
        Me.txtRefRemise.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRefRemise.AutoriserCaractSpeciaux = New String(-1) {}
        Me.txtRefRemise.CharacterCasing = "Upper"
        Me.txtRefRemise.EditValue = ""
        Me.txtRefRemise.Location = New System.Drawing.Point(103, 278)
        Me.txtRefRemise.MaxLength = 35
        Me.txtRefRemise.Name = "txtRefRemise"
        Me.txtRefRemise.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRefRemise.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRefRemise.Properties.MaxLength = 32
        Me.txtRefRemise.ReadOnlyTexte = False
        Me.txtRefRemise.Size = New System.Drawing.Size(434, 20)
        Me.txtRefRemise.TabIndex = 6
        Me.txtRefRemise.TextAlign = ""
        '
        'lblRefRemise
        '
        Me.lblRefRemise.Location = New System.Drawing.Point(0, 281)
        Me.lblRefRemise.Name = "lblRefRemise"
        Me.lblRefRemise.Size = New System.Drawing.Size(93, 13)
        Me.lblRefRemise.TabIndex = 999
        Me.lblRefRemise.Text = "Référence remise *"
        '
        'lblIBAN
        '
        Me.lblIBAN.Location = New System.Drawing.Point(0, 203)
        Me.lblIBAN.Name = "lblIBAN"
        Me.lblIBAN.Size = New System.Drawing.Size(33, 13)
        Me.lblIBAN.TabIndex = 999
        Me.lblIBAN.Text = "IBAN *"
        '
        'btnValider
        '
        Me.btnValider.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValider.Appearance.Options.UseFont = True
        Me.btnValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnValider.Location = New System.Drawing.Point(338, 9)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(104, 24)
        Me.btnValider.TabIndex = 2
        Me.btnValider.Text = "Valider"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnuler.Appearance.Options.UseFont = True
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(448, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(104, 24)
        Me.btnAnnuler.TabIndex = 3
        Me.btnAnnuler.Text = "Annuler"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.LabelControl3)
        Me.Panel1.Controls.Add(Me.btnMasquerUltimate)
        Me.Panel1.Controls.Add(Me.btnValider)
        Me.Panel1.Controls.Add(Me.btnAnnuler)
        Me.Panel1.Controls.Add(Me.btnMontrerUltimate)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 592)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(571, Me.MASQUER_ULTIMATE)
        Me.Panel1.TabIndex = 999
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(571, 3)
        Me.LabelControl3.TabIndex = 1000
        '
        'btnMasquerUltimate
        '
        Me.btnMasquerUltimate.Location = New System.Drawing.Point(15, 9)
        Me.btnMasquerUltimate.Name = "btnMasquerUltimate"
        Me.btnMasquerUltimate.Size = New System.Drawing.Size(144, 23)
        Me.btnMasquerUltimate.TabIndex = 0
        Me.btnMasquerUltimate.Text = "<< Donneur d'ordre initial"
        Me.btnMasquerUltimate.Visible = False
        '
        'btnMontrerUltimate
        '
        Me.btnMontrerUltimate.Location = New System.Drawing.Point(15, 9)
        Me.btnMontrerUltimate.Name = "btnMontrerUltimate"
        Me.btnMontrerUltimate.Size = New System.Drawing.Size(144, 23)
        Me.btnMontrerUltimate.TabIndex = 1
        Me.btnMontrerUltimate.Text = ">> Donneur d'ordre initial"
        Me.btnMontrerUltimate.Visible = False
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(634, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'PanelSeparUltimate
        '
        Me.PanelSeparUltimate.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSeparUltimate.Location = New System.Drawing.Point(0, Me.intHauteurGbxReference)
        Me.PanelSeparUltimate.Name = "PanelSeparUltimate"
        Me.PanelSeparUltimate.Size = New System.Drawing.Size(537, 8)
        Me.PanelSeparUltimate.TabIndex = 999
        Me.PanelSeparUltimate.Visible = False
        '
        'txtUltimateCreditorAdresse2
        '
        Me.txtUltimateCreditorAdresse2.AutoriserCaractEspace = True
        Me.txtUltimateCreditorAdresse2.AutoriserCaractNonAlphaNum = True
        Me.txtUltimateCreditorAdresse2.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtUltimateCreditorAdresse2.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z"}
        Me.txtUltimateCreditorAdresse2.CharacterCasing = "Upper"
        Me.txtUltimateCreditorAdresse2.EditValue = ""
        Me.txtUltimateCreditorAdresse2.Location = New System.Drawing.Point(103, 88)
        Me.txtUltimateCreditorAdresse2.MaxLength = 70
        Me.txtUltimateCreditorAdresse2.Name = "txtUltimateCreditorAdresse2"
        Me.txtUltimateCreditorAdresse2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtUltimateCreditorAdresse2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUltimateCreditorAdresse2.Properties.MaxLength = 70
        Me.txtUltimateCreditorAdresse2.ReadOnlyTexte = False
        Me.txtUltimateCreditorAdresse2.Size = New System.Drawing.Size(363, 20)
        Me.txtUltimateCreditorAdresse2.TabIndex = 2
        Me.txtUltimateCreditorAdresse2.TextAlign = ""
        '
        'txtUltimateCreditorAdresse1
        '
        Me.txtUltimateCreditorAdresse1.AutoriserCaractEspace = True
        Me.txtUltimateCreditorAdresse1.AutoriserCaractNonAlphaNum = True
        Me.txtUltimateCreditorAdresse1.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtUltimateCreditorAdresse1.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z"}
        Me.txtUltimateCreditorAdresse1.CharacterCasing = "Upper"
        Me.txtUltimateCreditorAdresse1.EditValue = ""
        Me.txtUltimateCreditorAdresse1.Location = New System.Drawing.Point(103, 62)
        Me.txtUltimateCreditorAdresse1.MaxLength = 70
        Me.txtUltimateCreditorAdresse1.Name = "txtUltimateCreditorAdresse1"
        Me.txtUltimateCreditorAdresse1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtUltimateCreditorAdresse1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUltimateCreditorAdresse1.Properties.MaxLength = 70
        Me.txtUltimateCreditorAdresse1.ReadOnlyTexte = False
        Me.txtUltimateCreditorAdresse1.Size = New System.Drawing.Size(363, 20)
        Me.txtUltimateCreditorAdresse1.TabIndex = 1
        Me.txtUltimateCreditorAdresse1.TextAlign = ""
        '
        'lblUltimateCreditorAdresse2
        '
        Me.lblUltimateCreditorAdresse2.Location = New System.Drawing.Point(0, 91)
        Me.lblUltimateCreditorAdresse2.Name = "lblUltimateCreditorAdresse2"
        Me.lblUltimateCreditorAdresse2.Size = New System.Drawing.Size(41, 13)
        Me.lblUltimateCreditorAdresse2.TabIndex = 999
        Me.lblUltimateCreditorAdresse2.Text = "CP - Ville"
        '
        'lblUltimateCreditorAdresse1
        '
        Me.lblUltimateCreditorAdresse1.Location = New System.Drawing.Point(0, 65)
        Me.lblUltimateCreditorAdresse1.Name = "lblUltimateCreditorAdresse1"
        Me.lblUltimateCreditorAdresse1.Size = New System.Drawing.Size(47, 13)
        Me.lblUltimateCreditorAdresse1.TabIndex = 999
        Me.lblUltimateCreditorAdresse1.Text = "N° et Rue"
        '
        'lblUltimateCreditorPays
        '
        Me.lblUltimateCreditorPays.Location = New System.Drawing.Point(0, 117)
        Me.lblUltimateCreditorPays.Name = "lblUltimateCreditorPays"
        Me.lblUltimateCreditorPays.Size = New System.Drawing.Size(23, 13)
        Me.lblUltimateCreditorPays.TabIndex = 999
        Me.lblUltimateCreditorPays.Text = "Pays"
        '
        'cboUltimateCreditorCodePays
        '
        Me.cboUltimateCreditorCodePays.AutoriserAutoCompletion = True
        Me.cboUltimateCreditorCodePays.AutoriserCaractAlpha = True
        Me.cboUltimateCreditorCodePays.AutoriserCaractEspace = True
        Me.cboUltimateCreditorCodePays.AutoriserCaractNonAlphaNum = True
        Me.cboUltimateCreditorCodePays.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboUltimateCreditorCodePays.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboUltimateCreditorCodePays.CausesValidation = False
        Me.cboUltimateCreditorCodePays.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboUltimateCreditorCodePays.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUltimateCreditorCodePays.DropDownWidth = 392
        Me.cboUltimateCreditorCodePays.Location = New System.Drawing.Point(103, 114)
        Me.cboUltimateCreditorCodePays.MaxDropDownItems = 6
        Me.cboUltimateCreditorCodePays.MaxLength = 70
        Me.cboUltimateCreditorCodePays.Name = "cboUltimateCreditorCodePays"
        Me.cboUltimateCreditorCodePays.Size = New System.Drawing.Size(363, 21)
        Me.cboUltimateCreditorCodePays.TabIndex = 3
        '
        'lblUltimateCreditorIdentification
        '
        Me.lblUltimateCreditorIdentification.Location = New System.Drawing.Point(0, 143)
        Me.lblUltimateCreditorIdentification.Name = "lblUltimateCreditorIdentification"
        Me.lblUltimateCreditorIdentification.Size = New System.Drawing.Size(50, 13)
        Me.lblUltimateCreditorIdentification.TabIndex = 999
        Me.lblUltimateCreditorIdentification.Text = "Identifiant"
        '
        'gbxUltimateCreditor
        '
        Me.gbxUltimateCreditor.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxUltimateCreditor.Controls.Add(Me.btnNouveauUltimateCreditorDEST)
        Me.gbxUltimateCreditor.Controls.Add(Me.cbosCodeUltimateCreditorDEST)
        Me.gbxUltimateCreditor.Controls.Add(Me.LabelControl2)
        Me.gbxUltimateCreditor.Controls.Add(Me.lblUltimateCreditorAdresse1)
        Me.gbxUltimateCreditor.Controls.Add(Me.lblUltimateCreditorAdresse2)
        Me.gbxUltimateCreditor.Controls.Add(Me.lblUltimateCreditorIdentification)
        Me.gbxUltimateCreditor.Controls.Add(Me.txtUltimateCreditorAdresse1)
        Me.gbxUltimateCreditor.Controls.Add(Me.txtUltimateCreditorAdresse2)
        Me.gbxUltimateCreditor.Controls.Add(Me.txtUltimateCreditorIdentification)
        Me.gbxUltimateCreditor.Controls.Add(Me.lblUltimateCreditorPays)
        Me.gbxUltimateCreditor.Controls.Add(Me.btnSupprimerUltimateCreditorDEST)
        Me.gbxUltimateCreditor.Controls.Add(Me.cboUltimateCreditorCodePays)
        Me.gbxUltimateCreditor.Controls.Add(Me.lblUltimateCreditorRaisonSociale)
        Me.gbxUltimateCreditor.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxUltimateCreditor.Location = New System.Drawing.Point(0, 311)
        Me.gbxUltimateCreditor.Name = "gbxUltimateCreditor"
        Me.gbxUltimateCreditor.Size = New System.Drawing.Size(537, 165)
        Me.gbxUltimateCreditor.TabIndex = 1
        Me.gbxUltimateCreditor.Visible = False
        '
        'btnNouveauUltimateCreditorDEST
        '
        Me.btnNouveauUltimateCreditorDEST.CausesValidation = False
        Me.btnNouveauUltimateCreditorDEST.Location = New System.Drawing.Point(472, 27)
        Me.btnNouveauUltimateCreditorDEST.Name = "btnNouveauUltimateCreditorDEST"
        Me.btnNouveauUltimateCreditorDEST.Size = New System.Drawing.Size(65, 23)
        Me.btnNouveauUltimateCreditorDEST.TabIndex = 999
        Me.btnNouveauUltimateCreditorDEST.TabStop = False
        Me.btnNouveauUltimateCreditorDEST.Text = "Nouveau"
        '
        'cbosCodeUltimateCreditorDEST
        '
        Me.cbosCodeUltimateCreditorDEST.AutoriserAutoCompletion = False
        Me.cbosCodeUltimateCreditorDEST.AutoriserCaractAlpha = True
        Me.cbosCodeUltimateCreditorDEST.AutoriserCaractEspace = True
        Me.cbosCodeUltimateCreditorDEST.AutoriserCaractNonAlphaNum = True
        Me.cbosCodeUltimateCreditorDEST.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosCodeUltimateCreditorDEST.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosCodeUltimateCreditorDEST.CausesValidation = False
        Me.cbosCodeUltimateCreditorDEST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosCodeUltimateCreditorDEST.DropDownWidth = 392
        Me.cbosCodeUltimateCreditorDEST.Location = New System.Drawing.Point(103, 36)
        Me.cbosCodeUltimateCreditorDEST.MaxLength = 70
        Me.cbosCodeUltimateCreditorDEST.Name = "cbosCodeUltimateCreditorDEST"
        Me.cbosCodeUltimateCreditorDEST.Size = New System.Drawing.Size(363, 21)
        Me.cbosCodeUltimateCreditorDEST.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        Me.cbosCodeUltimateCreditorDEST.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(537, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Tiers créancier initial (facultatif)"
        '
        'txtUltimateCreditorIdentification
        '
        Me.txtUltimateCreditorIdentification.AutoriserCaractEspace = True
        Me.txtUltimateCreditorIdentification.AutoriserCaractNonAlphaNum = True
        Me.txtUltimateCreditorIdentification.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtUltimateCreditorIdentification.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z"}
        Me.txtUltimateCreditorIdentification.CharacterCasing = "Upper"
        Me.txtUltimateCreditorIdentification.EditValue = ""
        Me.txtUltimateCreditorIdentification.Location = New System.Drawing.Point(103, 140)
        Me.txtUltimateCreditorIdentification.MaxLength = 35
        Me.txtUltimateCreditorIdentification.Name = "txtUltimateCreditorIdentification"
        Me.txtUltimateCreditorIdentification.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtUltimateCreditorIdentification.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUltimateCreditorIdentification.Properties.MaxLength = 35
        Me.txtUltimateCreditorIdentification.ReadOnlyTexte = False
        Me.txtUltimateCreditorIdentification.Size = New System.Drawing.Size(363, 20)
        Me.txtUltimateCreditorIdentification.TabIndex = 4
        Me.txtUltimateCreditorIdentification.TextAlign = ""
        '
        'btnSupprimerUltimateCreditorDEST
        '
        Me.btnSupprimerUltimateCreditorDEST.CausesValidation = False
        Me.btnSupprimerUltimateCreditorDEST.Enabled = False
        Me.btnSupprimerUltimateCreditorDEST.Location = New System.Drawing.Point(472, 50)
        Me.btnSupprimerUltimateCreditorDEST.Name = "btnSupprimerUltimateCreditorDEST"
        Me.btnSupprimerUltimateCreditorDEST.Size = New System.Drawing.Size(65, 23)
        Me.btnSupprimerUltimateCreditorDEST.TabIndex = 999
        Me.btnSupprimerUltimateCreditorDEST.TabStop = False
        Me.btnSupprimerUltimateCreditorDEST.Text = "Supprimer"
        '
        'lblUltimateCreditorRaisonSociale
        '
        Me.lblUltimateCreditorRaisonSociale.Location = New System.Drawing.Point(0, 39)
        Me.lblUltimateCreditorRaisonSociale.Name = "lblUltimateCreditorRaisonSociale"
        Me.lblUltimateCreditorRaisonSociale.Size = New System.Drawing.Size(68, 13)
        Me.lblUltimateCreditorRaisonSociale.TabIndex = 999
        Me.lblUltimateCreditorRaisonSociale.Text = "Raison Sociale"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.gbxUltimateCreditor)
        Me.PanelControl1.Controls.Add(Me.PanelSeparUltimate)
        Me.PanelControl1.Controls.Add(Me.gbxCaracteristiques)
        Me.PanelControl1.Location = New System.Drawing.Point(19, 19)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(537, 477)
        Me.PanelControl1.TabIndex = 0
        '
        'CheckEditAddPieceJointe
        '
        Me.CheckEditAddPieceJointe.Location = New System.Drawing.Point(17, 499)
        Me.CheckEditAddPieceJointe.Name = "CheckEditAddPieceJointe"
        Me.CheckEditAddPieceJointe.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CheckEditAddPieceJointe.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAddPieceJointe.Properties.Caption = "Ajouter une pièce jointe et/ou un commentaire"
        Me.CheckEditAddPieceJointe.Size = New System.Drawing.Size(352, 19)
        Me.CheckEditAddPieceJointe.TabIndex = 1001
        '
        'PanelControlPieceJointe
        '
        Me.PanelControlPieceJointe.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlPieceJointe.Appearance.Options.UseBackColor = True
        Me.PanelControlPieceJointe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlPieceJointe.Controls.Add(Me.SimpleButtonCheck)
        Me.PanelControlPieceJointe.Controls.Add(Me.TextEditCommentaire)
        Me.PanelControlPieceJointe.Controls.Add(Me.LabelControl5)
        Me.PanelControlPieceJointe.Controls.Add(Me.lblType_Value)
        Me.PanelControlPieceJointe.Controls.Add(Me.lblTaille_Value)
        Me.PanelControlPieceJointe.Controls.Add(Me.lblType)
        Me.PanelControlPieceJointe.Controls.Add(Me.lblTaille)
        Me.PanelControlPieceJointe.Controls.Add(Me.SimpleButtonBrowsePieceJointe)
        Me.PanelControlPieceJointe.Controls.Add(Me.TextEditPathPieceJointe)
        Me.PanelControlPieceJointe.Controls.Add(Me.LabelControl6)
        Me.PanelControlPieceJointe.Enabled = False
        Me.PanelControlPieceJointe.Location = New System.Drawing.Point(19, 501)
        Me.PanelControlPieceJointe.Name = "PanelControlPieceJointe"
        Me.PanelControlPieceJointe.Size = New System.Drawing.Size(537, 91)
        Me.PanelControlPieceJointe.TabIndex = 1002
        '
        'TextEditCommentaire
        '
        Me.TextEditCommentaire.Location = New System.Drawing.Point(103, 62)
        Me.TextEditCommentaire.Name = "TextEditCommentaire"
        Me.TextEditCommentaire.Size = New System.Drawing.Size(431, 20)
        Me.TextEditCommentaire.TabIndex = 1027
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(0, 65)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl5.TabIndex = 1026
        Me.LabelControl5.Text = "Commentaire :"
        '
        'lblType_Value
        '
        Me.lblType_Value.Location = New System.Drawing.Point(478, 46)
        Me.lblType_Value.Name = "lblType_Value"
        Me.lblType_Value.Size = New System.Drawing.Size(31, 13)
        Me.lblType_Value.TabIndex = 1025
        Me.lblType_Value.Text = "Type :"
        '
        'lblTaille_Value
        '
        Me.lblTaille_Value.Location = New System.Drawing.Point(140, 46)
        Me.lblTaille_Value.Name = "lblTaille_Value"
        Me.lblTaille_Value.Size = New System.Drawing.Size(31, 13)
        Me.lblTaille_Value.TabIndex = 1024
        Me.lblTaille_Value.Text = "Taille :"
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(441, 46)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(31, 13)
        Me.lblType.TabIndex = 1023
        Me.lblType.Text = "Type :"
        '
        'lblTaille
        '
        Me.lblTaille.Location = New System.Drawing.Point(103, 46)
        Me.lblTaille.Name = "lblTaille"
        Me.lblTaille.Size = New System.Drawing.Size(31, 13)
        Me.lblTaille.TabIndex = 1022
        Me.lblTaille.Text = "Taille :"
        '
        'SimpleButtonBrowsePieceJointe
        '
        Me.SimpleButtonBrowsePieceJointe.Location = New System.Drawing.Point(487, 21)
        Me.SimpleButtonBrowsePieceJointe.Name = "SimpleButtonBrowsePieceJointe"
        Me.SimpleButtonBrowsePieceJointe.Size = New System.Drawing.Size(22, 23)
        Me.SimpleButtonBrowsePieceJointe.TabIndex = 2
        Me.SimpleButtonBrowsePieceJointe.Text = ">>"
        '
        'TextEditPathPieceJointe
        '
        Me.TextEditPathPieceJointe.Location = New System.Drawing.Point(103, 23)
        Me.TextEditPathPieceJointe.Name = "TextEditPathPieceJointe"
        Me.TextEditPathPieceJointe.Size = New System.Drawing.Size(378, 20)
        Me.TextEditPathPieceJointe.TabIndex = 1
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(0, 23)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl6.TabIndex = 0
        Me.LabelControl6.Text = "Chemin :"
        '
        'SimpleButtonCheck
        '
        Me.SimpleButtonCheck.Image = My.Resources.Resources.view
        Me.SimpleButtonCheck.Location = New System.Drawing.Point(512, 21)
        Me.SimpleButtonCheck.Name = "SimpleButtonCheck"
        Me.SimpleButtonCheck.Size = New System.Drawing.Size(22, 23)
        Me.SimpleButtonCheck.TabIndex = 1028
        Me.SimpleButtonCheck.ToolTip = "Ouvrir la pièce jointe renseignée"
        '
        'FormPrepRemiseDebitDirect
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnAnnuler
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(579, 632)
        Me.Controls.Add(Me.CheckEditAddPieceJointe)
        Me.Controls.Add(Me.PanelControlPieceJointe)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormPrepRemiseDebitDirect"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Création de la remise de prélèvements SEPA"
        CType(Me.gbxCaracteristiques, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCaracteristiques.ResumeLayout(False)
        Me.gbxCaracteristiques.PerformLayout()
        CType(Me.LookUpEditCompte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodeBic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlIbanBban, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlIbanBban.ResumeLayout(False)
        CType(Me.pnlIban, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlIban.ResumeLayout(False)
        CType(Me.txtIban10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxDateExec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxDateExec.ResumeLayout(False)
        CType(Me.dtpDateExecution.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateExecution.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radDate2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radDate1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmetteur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSociete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefRemise.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.txtUltimateCreditorAdresse2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUltimateCreditorAdresse1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboUltimateCreditorCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxUltimateCreditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxUltimateCreditor.ResumeLayout(False)
        Me.gbxUltimateCreditor.PerformLayout()
        CType(Me.cbosCodeUltimateCreditorDEST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUltimateCreditorIdentification.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.CheckEditAddPieceJointe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlPieceJointe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlPieceJointe.ResumeLayout(False)
        Me.PanelControlPieceJointe.PerformLayout()
        CType(Me.TextEditCommentaire.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditPathPieceJointe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
