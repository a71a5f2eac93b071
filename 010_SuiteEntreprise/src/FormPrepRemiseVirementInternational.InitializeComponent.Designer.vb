<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPrepRemiseVirementInternational
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbxCaracteristiques = New DevExpress.XtraEditors.PanelControl
        Me.CheckEditAddPieceJointe = New DevExpress.XtraEditors.CheckEdit
        Me.PanelControlPieceJointe = New DevExpress.XtraEditors.PanelControl
        Me.SimpleButtonCheck = New DevExpress.XtraEditors.SimpleButton
        Me.TextEditCommentaire = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.lblType_Value = New DevExpress.XtraEditors.LabelControl
        Me.lblTaille_Value = New DevExpress.XtraEditors.LabelControl
        Me.lblType = New DevExpress.XtraEditors.LabelControl
        Me.lblTaille = New DevExpress.XtraEditors.LabelControl
        Me.SimpleButtonBrowsePieceJointe = New DevExpress.XtraEditors.SimpleButton
        Me.TextEditPathPieceJointe = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.Panel3 = New DevExpress.XtraEditors.PanelControl
        Me.txtCodeBic = New ControlUtil.TextboxAlphaNum
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        Me.radIBAN = New DevExpress.XtraEditors.CheckEdit
        Me.pnlIbanBban = New DevExpress.XtraEditors.PanelControl
        Me.pnlIban = New DevExpress.XtraEditors.PanelControl
        Me.txtIban10 = New ControlUtil.TextboxUtil
        Me.txtIban9 = New ControlUtil.TextboxUtil
        Me.txtIban8 = New ControlUtil.TextboxUtil
        Me.txtIban7 = New ControlUtil.TextboxUtil
        Me.txtIban6 = New ControlUtil.TextboxUtil
        Me.txtIban5 = New ControlUtil.TextboxUtil
        Me.txtIban4 = New ControlUtil.TextboxUtil
        Me.txtIban3 = New ControlUtil.TextboxUtil
        Me.txtIban2 = New ControlUtil.TextboxUtil
        Me.txtIban1 = New ControlUtil.TextboxUtil
        Me.pnlBbanConnu = New DevExpress.XtraEditors.PanelControl
        Me.txtBban4 = New ControlUtil.TextboxUtil
        Me.txtBban3 = New ControlUtil.TextboxUtil
        Me.txtBban2 = New ControlUtil.TextboxUtil
        Me.txtBban1 = New ControlUtil.TextboxUtil
        Me.pnlBbanInconnu = New DevExpress.XtraEditors.PanelControl
        Me.txtBban0 = New ControlUtil.TextboxUtil
        Me.lblIBAN = New DevExpress.XtraEditors.LabelControl
        Me.radBBAN = New DevExpress.XtraEditors.CheckEdit
        Me.txtTypeRemise = New DevExpress.XtraEditors.TextEdit
        Me.txtEmetteur = New DevExpress.XtraEditors.TextEdit
        Me.lblEmetteur = New DevExpress.XtraEditors.LabelControl
        Me.txtRefRemise = New ControlUtil.TextboxAlphaNum
        Me.lblRefRemise = New DevExpress.XtraEditors.LabelControl
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.txtCompte = New DevExpress.XtraEditors.TextEdit
        Me.Label2 = New DevExpress.XtraEditors.LabelControl
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.cboCompte = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl
        Me.txtSociete = New DevExpress.XtraEditors.TextEdit
        Me.lblMontant = New DevExpress.XtraEditors.LabelControl
        Me.lblSociete = New DevExpress.XtraEditors.LabelControl
        Me.gbxDateExec = New DevExpress.XtraEditors.GroupControl
        Me.dtpDateExecution = New ControlUtil.DateEditSuite
        Me.radDate2 = New DevExpress.XtraEditors.CheckEdit
        Me.radDate1 = New DevExpress.XtraEditors.CheckEdit
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl
        Me.lblPays = New DevExpress.XtraEditors.LabelControl
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.pnlCaracteristiques = New DevExpress.XtraEditors.PanelControl
        Me.pnlBoutons = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.radLibre = New DevExpress.XtraEditors.CheckEdit
        CType(Me.gbxCaracteristiques, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCaracteristiques.SuspendLayout()
        CType(Me.CheckEditAddPieceJointe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlPieceJointe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlPieceJointe.SuspendLayout()
        CType(Me.TextEditCommentaire.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditPathPieceJointe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.txtCodeBic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radIBAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.pnlBbanConnu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBbanConnu.SuspendLayout()
        CType(Me.txtBban4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBban3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBban2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBban1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBbanInconnu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBbanInconnu.SuspendLayout()
        CType(Me.txtBban0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radBBAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTypeRemise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmetteur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefRemise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.txtCompte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.cboCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSociete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxDateExec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxDateExec.SuspendLayout()
        CType(Me.dtpDateExecution.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateExecution.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDate2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDate1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlCaracteristiques, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCaracteristiques.SuspendLayout()
        CType(Me.pnlBoutons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBoutons.SuspendLayout()
        CType(Me.radLibre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbxCaracteristiques
        '
        Me.gbxCaracteristiques.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxCaracteristiques.Appearance.Options.UseBackColor = True
        Me.gbxCaracteristiques.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCaracteristiques.Controls.Add(Me.CheckEditAddPieceJointe)
        Me.gbxCaracteristiques.Controls.Add(Me.PanelControlPieceJointe)
        Me.gbxCaracteristiques.Controls.Add(Me.Panel3)
        Me.gbxCaracteristiques.Controls.Add(Me.Panel2)
        Me.gbxCaracteristiques.Controls.Add(Me.Panel1)
        Me.gbxCaracteristiques.Controls.Add(Me.lblPays)
        Me.gbxCaracteristiques.Location = New System.Drawing.Point(0, 0)
        Me.gbxCaracteristiques.Name = "gbxCaracteristiques"
        Me.gbxCaracteristiques.Size = New System.Drawing.Size(563, 463)
        Me.gbxCaracteristiques.TabIndex = 1
        '
        'CheckEditAddPieceJointe
        '
        Me.CheckEditAddPieceJointe.Location = New System.Drawing.Point(-2, 346)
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
        Me.PanelControlPieceJointe.Controls.Add(Me.LabelControl3)
        Me.PanelControlPieceJointe.Controls.Add(Me.lblType_Value)
        Me.PanelControlPieceJointe.Controls.Add(Me.lblTaille_Value)
        Me.PanelControlPieceJointe.Controls.Add(Me.lblType)
        Me.PanelControlPieceJointe.Controls.Add(Me.lblTaille)
        Me.PanelControlPieceJointe.Controls.Add(Me.SimpleButtonBrowsePieceJointe)
        Me.PanelControlPieceJointe.Controls.Add(Me.TextEditPathPieceJointe)
        Me.PanelControlPieceJointe.Controls.Add(Me.LabelControl1)
        Me.PanelControlPieceJointe.Enabled = False
        Me.PanelControlPieceJointe.Location = New System.Drawing.Point(0, 348)
        Me.PanelControlPieceJointe.Name = "PanelControlPieceJointe"
        Me.PanelControlPieceJointe.Size = New System.Drawing.Size(563, 112)
        Me.PanelControlPieceJointe.TabIndex = 1002
        '
        'SimpleButtonCheck
        '
        Me.SimpleButtonCheck.Image = My.Resources.Resources.view
        Me.SimpleButtonCheck.Location = New System.Drawing.Point(532, 21)
        Me.SimpleButtonCheck.Name = "SimpleButtonCheck"
        Me.SimpleButtonCheck.Size = New System.Drawing.Size(22, 23)
        Me.SimpleButtonCheck.TabIndex = 1031
        Me.SimpleButtonCheck.ToolTip = "Ouvrir la pièce jointe renseignée"
        '
        'TextEditCommentaire
        '
        Me.TextEditCommentaire.Location = New System.Drawing.Point(110, 62)
        Me.TextEditCommentaire.Name = "TextEditCommentaire"
        Me.TextEditCommentaire.Size = New System.Drawing.Size(425, 20)
        Me.TextEditCommentaire.TabIndex = 1027
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(10, 65)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl3.TabIndex = 1026
        Me.LabelControl3.Text = "Commentaire :"
        '
        'lblType_Value
        '
        Me.lblType_Value.Location = New System.Drawing.Point(467, 46)
        Me.lblType_Value.Name = "lblType_Value"
        Me.lblType_Value.Size = New System.Drawing.Size(31, 13)
        Me.lblType_Value.TabIndex = 1025
        Me.lblType_Value.Text = "Type :"
        '
        'lblTaille_Value
        '
        Me.lblTaille_Value.Location = New System.Drawing.Point(147, 46)
        Me.lblTaille_Value.Name = "lblTaille_Value"
        Me.lblTaille_Value.Size = New System.Drawing.Size(31, 13)
        Me.lblTaille_Value.TabIndex = 1024
        Me.lblTaille_Value.Text = "Taille :"
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(430, 46)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(31, 13)
        Me.lblType.TabIndex = 1023
        Me.lblType.Text = "Type :"
        '
        'lblTaille
        '
        Me.lblTaille.Location = New System.Drawing.Point(110, 46)
        Me.lblTaille.Name = "lblTaille"
        Me.lblTaille.Size = New System.Drawing.Size(31, 13)
        Me.lblTaille.TabIndex = 1022
        Me.lblTaille.Text = "Taille :"
        '
        'SimpleButtonBrowsePieceJointe
        '
        Me.SimpleButtonBrowsePieceJointe.Location = New System.Drawing.Point(504, 21)
        Me.SimpleButtonBrowsePieceJointe.Name = "SimpleButtonBrowsePieceJointe"
        Me.SimpleButtonBrowsePieceJointe.Size = New System.Drawing.Size(22, 23)
        Me.SimpleButtonBrowsePieceJointe.TabIndex = 2
        Me.SimpleButtonBrowsePieceJointe.Text = ">>"
        '
        'TextEditPathPieceJointe
        '
        Me.TextEditPathPieceJointe.Location = New System.Drawing.Point(110, 23)
        Me.TextEditPathPieceJointe.Name = "TextEditPathPieceJointe"
        Me.TextEditPathPieceJointe.Size = New System.Drawing.Size(388, 20)
        Me.TextEditPathPieceJointe.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(10, 26)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Chemin :"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel3.Controls.Add(Me.radLibre)
        Me.Panel3.Controls.Add(Me.txtCodeBic)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.radIBAN)
        Me.Panel3.Controls.Add(Me.pnlIbanBban)
        Me.Panel3.Controls.Add(Me.lblIBAN)
        Me.Panel3.Controls.Add(Me.radBBAN)
        Me.Panel3.Controls.Add(Me.txtTypeRemise)
        Me.Panel3.Controls.Add(Me.txtEmetteur)
        Me.Panel3.Controls.Add(Me.lblEmetteur)
        Me.Panel3.Controls.Add(Me.txtRefRemise)
        Me.Panel3.Controls.Add(Me.lblRefRemise)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 236)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(563, 111)
        Me.Panel3.TabIndex = 2
        '
        'txtCodeBic
        '
        Me.txtCodeBic.AutoriserCaractEspace = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNum = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtCodeBic.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtCodeBic.CharacterCasing = "Upper"
        Me.txtCodeBic.EditValue = ""
        Me.txtCodeBic.Location = New System.Drawing.Point(491, 84)
        Me.txtCodeBic.MaxLength = 11
        Me.txtCodeBic.Name = "txtCodeBic"
        Me.txtCodeBic.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCodeBic.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodeBic.Properties.MaxLength = 11
        Me.txtCodeBic.Properties.ReadOnly = True
        Me.txtCodeBic.ReadOnlyTexte = True
        Me.txtCodeBic.Size = New System.Drawing.Size(72, 20)
        Me.txtCodeBic.TabIndex = 999
        Me.txtCodeBic.TextAlign = ""
        Me.txtCodeBic.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "Type de remise"
        '
        'radIBAN
        '
        Me.radIBAN.Location = New System.Drawing.Point(440, 59)
        Me.radIBAN.Name = "radIBAN"
        Me.radIBAN.Properties.Caption = "IBAN"
        Me.radIBAN.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radIBAN.Properties.RadioGroupIndex = 2
        Me.radIBAN.Size = New System.Drawing.Size(104, 19)
        Me.radIBAN.TabIndex = 999
        Me.radIBAN.TabStop = False
        Me.radIBAN.Visible = False
        '
        'pnlIbanBban
        '
        Me.pnlIbanBban.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIbanBban.Controls.Add(Me.pnlIban)
        Me.pnlIbanBban.Controls.Add(Me.pnlBbanConnu)
        Me.pnlIbanBban.Controls.Add(Me.pnlBbanInconnu)
        Me.pnlIbanBban.Location = New System.Drawing.Point(120, 4)
        Me.pnlIbanBban.Name = "pnlIbanBban"
        Me.pnlIbanBban.Size = New System.Drawing.Size(443, 26)
        Me.pnlIbanBban.TabIndex = 0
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
        Me.pnlIban.Size = New System.Drawing.Size(443, 26)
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
        Me.txtIban10.Location = New System.Drawing.Point(415, 2)
        Me.txtIban10.Name = "txtIban10"
        Me.txtIban10.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban10.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban10.Properties.MaxLength = 2
        Me.txtIban10.Size = New System.Drawing.Size(28, 20)
        Me.txtIban10.TabIndex = 10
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
        Me.txtIban9.Location = New System.Drawing.Point(364, 2)
        Me.txtIban9.Name = "txtIban9"
        Me.txtIban9.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban9.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban9.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban9.Properties.MaxLength = 4
        Me.txtIban9.Size = New System.Drawing.Size(51, 20)
        Me.txtIban9.TabIndex = 9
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
        Me.txtIban8.Location = New System.Drawing.Point(313, 2)
        Me.txtIban8.Name = "txtIban8"
        Me.txtIban8.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban8.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban8.Properties.MaxLength = 4
        Me.txtIban8.Size = New System.Drawing.Size(51, 20)
        Me.txtIban8.TabIndex = 8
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
        Me.txtIban7.Location = New System.Drawing.Point(262, 2)
        Me.txtIban7.Name = "txtIban7"
        Me.txtIban7.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban7.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban7.Properties.MaxLength = 4
        Me.txtIban7.Size = New System.Drawing.Size(51, 20)
        Me.txtIban7.TabIndex = 7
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
        Me.txtIban6.Location = New System.Drawing.Point(211, 2)
        Me.txtIban6.Name = "txtIban6"
        Me.txtIban6.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban6.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban6.Properties.MaxLength = 4
        Me.txtIban6.Size = New System.Drawing.Size(51, 20)
        Me.txtIban6.TabIndex = 6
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
        Me.txtIban5.Location = New System.Drawing.Point(160, 2)
        Me.txtIban5.Name = "txtIban5"
        Me.txtIban5.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban5.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban5.Properties.MaxLength = 4
        Me.txtIban5.Size = New System.Drawing.Size(51, 20)
        Me.txtIban5.TabIndex = 5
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
        Me.txtIban4.Location = New System.Drawing.Point(109, 2)
        Me.txtIban4.Name = "txtIban4"
        Me.txtIban4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban4.Properties.MaxLength = 4
        Me.txtIban4.Size = New System.Drawing.Size(51, 20)
        Me.txtIban4.TabIndex = 4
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
        Me.txtIban3.Location = New System.Drawing.Point(58, 2)
        Me.txtIban3.Name = "txtIban3"
        Me.txtIban3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban3.Properties.MaxLength = 4
        Me.txtIban3.Size = New System.Drawing.Size(51, 20)
        Me.txtIban3.TabIndex = 3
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
        Me.txtIban2.Location = New System.Drawing.Point(29, 2)
        Me.txtIban2.Name = "txtIban2"
        Me.txtIban2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban2.Properties.MaxLength = 2
        Me.txtIban2.Size = New System.Drawing.Size(29, 20)
        Me.txtIban2.TabIndex = 2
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
        Me.txtIban1.Size = New System.Drawing.Size(29, 20)
        Me.txtIban1.TabIndex = 1
        Me.txtIban1.TabStop = False
        Me.txtIban1.TextAlign = "Center"
        '
        'pnlBbanConnu
        '
        Me.pnlBbanConnu.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBbanConnu.Controls.Add(Me.txtBban4)
        Me.pnlBbanConnu.Controls.Add(Me.txtBban3)
        Me.pnlBbanConnu.Controls.Add(Me.txtBban2)
        Me.pnlBbanConnu.Controls.Add(Me.txtBban1)
        Me.pnlBbanConnu.Location = New System.Drawing.Point(0, 0)
        Me.pnlBbanConnu.Name = "pnlBbanConnu"
        Me.pnlBbanConnu.Size = New System.Drawing.Size(443, 26)
        Me.pnlBbanConnu.TabIndex = 1
        '
        'txtBban4
        '
        Me.txtBban4.AutoriserCaractAlphaMaj = True
        Me.txtBban4.AutoriserCaractEspace = False
        Me.txtBban4.AutoriserCaractNonAlphaNum = False
        Me.txtBban4.AutoriserCaractNum = True
        Me.txtBban4.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtBban4.CharacterCasing = Nothing
        Me.txtBban4.Location = New System.Drawing.Point(415, 2)
        Me.txtBban4.Name = "txtBban4"
        Me.txtBban4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBban4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBban4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBban4.Properties.MaxLength = 2
        Me.txtBban4.Size = New System.Drawing.Size(28, 20)
        Me.txtBban4.TabIndex = 4
        Me.txtBban4.TextAlign = "Center"
        '
        'txtBban3
        '
        Me.txtBban3.AutoriserCaractAlphaMaj = True
        Me.txtBban3.AutoriserCaractEspace = False
        Me.txtBban3.AutoriserCaractNonAlphaNum = False
        Me.txtBban3.AutoriserCaractNum = True
        Me.txtBban3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtBban3.CharacterCasing = Nothing
        Me.txtBban3.Location = New System.Drawing.Point(151, 2)
        Me.txtBban3.Name = "txtBban3"
        Me.txtBban3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBban3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBban3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBban3.Properties.MaxLength = 24
        Me.txtBban3.Size = New System.Drawing.Size(264, 20)
        Me.txtBban3.TabIndex = 3
        Me.txtBban3.TextAlign = "Center"
        '
        'txtBban2
        '
        Me.txtBban2.AutoriserCaractAlphaMaj = True
        Me.txtBban2.AutoriserCaractEspace = False
        Me.txtBban2.AutoriserCaractNonAlphaNum = False
        Me.txtBban2.AutoriserCaractNum = True
        Me.txtBban2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtBban2.CharacterCasing = Nothing
        Me.txtBban2.Location = New System.Drawing.Point(100, 2)
        Me.txtBban2.Name = "txtBban2"
        Me.txtBban2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBban2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBban2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBban2.Properties.MaxLength = 8
        Me.txtBban2.Size = New System.Drawing.Size(51, 20)
        Me.txtBban2.TabIndex = 2
        Me.txtBban2.TextAlign = "Center"
        '
        'txtBban1
        '
        Me.txtBban1.AutoriserCaractAlphaMaj = True
        Me.txtBban1.AutoriserCaractEspace = False
        Me.txtBban1.AutoriserCaractNonAlphaNum = False
        Me.txtBban1.AutoriserCaractNum = True
        Me.txtBban1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtBban1.CharacterCasing = Nothing
        Me.txtBban1.Location = New System.Drawing.Point(0, 2)
        Me.txtBban1.Name = "txtBban1"
        Me.txtBban1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBban1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBban1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBban1.Properties.MaxLength = 8
        Me.txtBban1.Size = New System.Drawing.Size(100, 20)
        Me.txtBban1.TabIndex = 1
        Me.txtBban1.TextAlign = "Center"
        '
        'pnlBbanInconnu
        '
        Me.pnlBbanInconnu.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBbanInconnu.Controls.Add(Me.txtBban0)
        Me.pnlBbanInconnu.Location = New System.Drawing.Point(0, 0)
        Me.pnlBbanInconnu.Name = "pnlBbanInconnu"
        Me.pnlBbanInconnu.Size = New System.Drawing.Size(443, 26)
        Me.pnlBbanInconnu.TabIndex = 2
        '
        'txtBban0
        '
        Me.txtBban0.AutoriserCaractAlphaMaj = True
        Me.txtBban0.AutoriserCaractEspace = False
        Me.txtBban0.AutoriserCaractNonAlphaNum = False
        Me.txtBban0.AutoriserCaractNum = True
        Me.txtBban0.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtBban0.CharacterCasing = Nothing
        Me.txtBban0.Location = New System.Drawing.Point(0, 2)
        Me.txtBban0.Name = "txtBban0"
        Me.txtBban0.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBban0.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtBban0.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBban0.Properties.MaxLength = 30
        Me.txtBban0.Size = New System.Drawing.Size(443, 20)
        Me.txtBban0.TabIndex = 0
        Me.txtBban0.TextAlign = "Left"
        '
        'lblIBAN
        '
        Me.lblIBAN.Location = New System.Drawing.Point(10, 9)
        Me.lblIBAN.Name = "lblIBAN"
        Me.lblIBAN.Size = New System.Drawing.Size(69, 13)
        Me.lblIBAN.TabIndex = 999
        Me.lblIBAN.Text = "IBAN / BBAN *"
        '
        'radBBAN
        '
        Me.radBBAN.Location = New System.Drawing.Point(440, 83)
        Me.radBBAN.Name = "radBBAN"
        Me.radBBAN.Properties.Caption = "BBAN"
        Me.radBBAN.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radBBAN.Properties.RadioGroupIndex = 2
        Me.radBBAN.Size = New System.Drawing.Size(104, 19)
        Me.radBBAN.TabIndex = 999
        Me.radBBAN.TabStop = False
        Me.radBBAN.Visible = False
        '
        'txtTypeRemise
        '
        Me.txtTypeRemise.Location = New System.Drawing.Point(120, 32)
        Me.txtTypeRemise.Name = "txtTypeRemise"
        Me.txtTypeRemise.Properties.ReadOnly = True
        Me.txtTypeRemise.Size = New System.Drawing.Size(288, 20)
        Me.txtTypeRemise.TabIndex = 1
        '
        'txtEmetteur
        '
        Me.txtEmetteur.Location = New System.Drawing.Point(120, 58)
        Me.txtEmetteur.Name = "txtEmetteur"
        Me.txtEmetteur.Properties.ReadOnly = True
        Me.txtEmetteur.Size = New System.Drawing.Size(288, 20)
        Me.txtEmetteur.TabIndex = 2
        Me.txtEmetteur.TabStop = False
        '
        'lblEmetteur
        '
        Me.lblEmetteur.Location = New System.Drawing.Point(10, 61)
        Me.lblEmetteur.Name = "lblEmetteur"
        Me.lblEmetteur.Size = New System.Drawing.Size(97, 13)
        Me.lblEmetteur.TabIndex = 999
        Me.lblEmetteur.Text = "Référence Emetteur"
        '
        'txtRefRemise
        '
        Me.txtRefRemise.AutoriserCaractEspace = True
        Me.txtRefRemise.AutoriserCaractNonAlphaNum = True
        Me.txtRefRemise.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRefRemise.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRefRemise.CharacterCasing = "Upper"
        Me.txtRefRemise.EditValue = ""
        Me.txtRefRemise.Location = New System.Drawing.Point(120, 84)
        Me.txtRefRemise.MaxLength = 16
        Me.txtRefRemise.Name = "txtRefRemise"
        Me.txtRefRemise.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRefRemise.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRefRemise.Properties.MaxLength = 16
        Me.txtRefRemise.ReadOnlyTexte = False
        Me.txtRefRemise.Size = New System.Drawing.Size(288, 20)
        Me.txtRefRemise.TabIndex = 3
        Me.txtRefRemise.TextAlign = ""
        '
        'lblRefRemise
        '
        Me.lblRefRemise.Location = New System.Drawing.Point(10, 87)
        Me.lblRefRemise.Name = "lblRefRemise"
        Me.lblRefRemise.Size = New System.Drawing.Size(93, 13)
        Me.lblRefRemise.TabIndex = 999
        Me.lblRefRemise.Text = "Référence remise *"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.txtCompte)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 210)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(563, 26)
        Me.Panel2.TabIndex = 1
        '
        'txtCompte
        '
        Me.txtCompte.Location = New System.Drawing.Point(120, 6)
        Me.txtCompte.Name = "txtCompte"
        Me.txtCompte.Properties.ReadOnly = True
        Me.txtCompte.Size = New System.Drawing.Size(288, 20)
        Me.txtCompte.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 999
        Me.Label2.Text = "Donneur d'ordre"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.cboCompte)
        Me.Panel1.Controls.Add(Me.LabelControl2)
        Me.Panel1.Controls.Add(Me.lblTotal)
        Me.Panel1.Controls.Add(Me.txtSociete)
        Me.Panel1.Controls.Add(Me.lblMontant)
        Me.Panel1.Controls.Add(Me.lblSociete)
        Me.Panel1.Controls.Add(Me.gbxDateExec)
        Me.Panel1.Controls.Add(Me.lblCompte)
        Me.Panel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(563, 210)
        Me.Panel1.TabIndex = 0
        '
        'cboCompte
        '
        Me.cboCompte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCompte.DropDownWidth = 280
        Me.cboCompte.Location = New System.Drawing.Point(120, 190)
        Me.cboCompte.Name = "cboCompte"
        Me.cboCompte.Size = New System.Drawing.Size(288, 21)
        Me.cboCompte.TabIndex = 2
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
        Me.LabelControl2.Size = New System.Drawing.Size(563, 20)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Caractéristiques"
        '
        'lblTotal
        '
        Me.lblTotal.Appearance.Options.UseTextOptions = True
        Me.lblTotal.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblTotal.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTotal.Location = New System.Drawing.Point(120, 52)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(280, 40)
        Me.lblTotal.TabIndex = 999
        Me.lblTotal.Text = "0 effet "
        '
        'txtSociete
        '
        Me.txtSociete.Location = New System.Drawing.Point(120, 26)
        Me.txtSociete.Name = "txtSociete"
        Me.txtSociete.Properties.MaxLength = 35
        Me.txtSociete.Properties.ReadOnly = True
        Me.txtSociete.Size = New System.Drawing.Size(288, 20)
        Me.txtSociete.TabIndex = 0
        Me.txtSociete.TabStop = False
        '
        'lblMontant
        '
        Me.lblMontant.Location = New System.Drawing.Point(10, 52)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(40, 13)
        Me.lblMontant.TabIndex = 999
        Me.lblMontant.Text = "Montant"
        '
        'lblSociete
        '
        Me.lblSociete.Location = New System.Drawing.Point(10, 29)
        Me.lblSociete.Name = "lblSociete"
        Me.lblSociete.Size = New System.Drawing.Size(35, 13)
        Me.lblSociete.TabIndex = 999
        Me.lblSociete.Text = "Société"
        '
        'gbxDateExec
        '
        Me.gbxDateExec.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbxDateExec.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.gbxDateExec.Appearance.Options.UseBackColor = True
        Me.gbxDateExec.Appearance.Options.UseBorderColor = True
        Me.gbxDateExec.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gbxDateExec.Controls.Add(Me.dtpDateExecution)
        Me.gbxDateExec.Controls.Add(Me.radDate2)
        Me.gbxDateExec.Controls.Add(Me.radDate1)
        Me.gbxDateExec.Location = New System.Drawing.Point(10, 98)
        Me.gbxDateExec.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gbxDateExec.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxDateExec.Name = "gbxDateExec"
        Me.gbxDateExec.Size = New System.Drawing.Size(553, 86)
        Me.gbxDateExec.TabIndex = 1
        Me.gbxDateExec.Text = "Date d'exécution"
        '
        'dtpDateExecution
        '
        Me.dtpDateExecution.EditValue = Nothing
        Me.dtpDateExecution.Location = New System.Drawing.Point(10, 34)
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
        Me.dtpDateExecution.Size = New System.Drawing.Size(92, 20)
        Me.dtpDateExecution.TabIndex = 0
        '
        'radDate2
        '
        Me.radDate2.Location = New System.Drawing.Point(108, 46)
        Me.radDate2.Name = "radDate2"
        Me.radDate2.Properties.Caption = "Uniquement pour les virements sélectionnés n'ayant pas de date d'exécution prévis" & _
            "ionnelle"
        Me.radDate2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radDate2.Properties.RadioGroupIndex = 1
        Me.radDate2.Size = New System.Drawing.Size(445, 19)
        Me.radDate2.TabIndex = 2
        Me.radDate2.TabStop = False
        '
        'radDate1
        '
        Me.radDate1.EditValue = True
        Me.radDate1.Location = New System.Drawing.Point(108, 22)
        Me.radDate1.Name = "radDate1"
        Me.radDate1.Properties.Caption = "Pour l'ensemble des virements de la remise"
        Me.radDate1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radDate1.Properties.RadioGroupIndex = 1
        Me.radDate1.Size = New System.Drawing.Size(280, 19)
        Me.radDate1.TabIndex = 1
        '
        'lblCompte
        '
        Me.lblCompte.Location = New System.Drawing.Point(10, 193)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(67, 13)
        Me.lblCompte.TabIndex = 999
        Me.lblCompte.Text = "Domiciliation *"
        '
        'lblPays
        '
        Me.lblPays.Location = New System.Drawing.Point(430, 274)
        Me.lblPays.Name = "lblPays"
        Me.lblPays.Size = New System.Drawing.Size(0, 13)
        Me.lblPays.TabIndex = 999
        '
        'btnValider
        '
        Me.btnValider.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValider.Appearance.Options.UseFont = True
        Me.btnValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnValider.Location = New System.Drawing.Point(364, 9)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(104, 24)
        Me.btnValider.TabIndex = 0
        Me.btnValider.Text = "Valider"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnuler.Appearance.Options.UseFont = True
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(474, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(104, 24)
        Me.btnAnnuler.TabIndex = 1
        Me.btnAnnuler.Text = "Annuler"
        '
        'pnlCaracteristiques
        '
        Me.pnlCaracteristiques.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlCaracteristiques.Controls.Add(Me.gbxCaracteristiques)
        Me.pnlCaracteristiques.Location = New System.Drawing.Point(18, 7)
        Me.pnlCaracteristiques.Name = "pnlCaracteristiques"
        Me.pnlCaracteristiques.Size = New System.Drawing.Size(564, 493)
        Me.pnlCaracteristiques.TabIndex = 0
        '
        'pnlBoutons
        '
        Me.pnlBoutons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBoutons.Controls.Add(Me.LabelControl4)
        Me.pnlBoutons.Controls.Add(Me.btnAnnuler)
        Me.pnlBoutons.Controls.Add(Me.btnValider)
        Me.pnlBoutons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBoutons.Location = New System.Drawing.Point(4, 467)
        Me.pnlBoutons.Name = "pnlBoutons"
        Me.pnlBoutons.Size = New System.Drawing.Size(597, 40)
        Me.pnlBoutons.TabIndex = 999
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
        Me.LabelControl4.Size = New System.Drawing.Size(597, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'radLibre
        '
        Me.radLibre.Location = New System.Drawing.Point(441, 36)
        Me.radLibre.Name = "radLibre"
        Me.radLibre.Properties.Caption = "Libre"
        Me.radLibre.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radLibre.Properties.RadioGroupIndex = 2
        Me.radLibre.Size = New System.Drawing.Size(104, 19)
        Me.radLibre.TabIndex = 1000
        Me.radLibre.TabStop = False
        Me.radLibre.Visible = False
        '
        'FormPrepRemiseVirementInternational
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnAnnuler
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(605, 507)
        Me.Controls.Add(Me.pnlBoutons)
        Me.Controls.Add(Me.pnlCaracteristiques)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormPrepRemiseVirementInternational"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Création de la remise de virements internationaux"
        CType(Me.gbxCaracteristiques, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCaracteristiques.ResumeLayout(False)
        Me.gbxCaracteristiques.PerformLayout()
        CType(Me.CheckEditAddPieceJointe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlPieceJointe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlPieceJointe.ResumeLayout(False)
        Me.PanelControlPieceJointe.PerformLayout()
        CType(Me.TextEditCommentaire.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditPathPieceJointe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.txtCodeBic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radIBAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.pnlBbanConnu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBbanConnu.ResumeLayout(False)
        CType(Me.txtBban4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBban3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBban2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBban1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBbanInconnu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBbanInconnu.ResumeLayout(False)
        CType(Me.txtBban0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radBBAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTypeRemise.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmetteur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefRemise.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.txtCompte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.cboCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSociete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxDateExec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxDateExec.ResumeLayout(False)
        CType(Me.dtpDateExecution.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateExecution.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radDate2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radDate1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlCaracteristiques, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCaracteristiques.ResumeLayout(False)
        CType(Me.pnlBoutons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBoutons.ResumeLayout(False)
        CType(Me.radLibre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
