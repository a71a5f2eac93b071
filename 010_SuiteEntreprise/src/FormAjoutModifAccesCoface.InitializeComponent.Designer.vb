Partial Class FormAjoutModifAccesCoface
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAjoutModifAccesCoface))
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.btnSupprimer = New DevExpress.XtraEditors.SimpleButton
        Me.btnNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.txtMDPCoface = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.btnTesterCI = New DevExpress.XtraEditors.SimpleButton
        Me.Label4 = New DevExpress.XtraEditors.LabelControl
        Me.gbxAcces = New DevExpress.XtraEditors.PanelControl
        Me.lblNumContrat = New DevExpress.XtraEditors.LabelControl
        Me.txtNumContrat = New DevExpress.XtraEditors.TextEdit
        Me.btnSupprimerCompteTurboRating = New DevExpress.XtraEditors.SimpleButton
        Me.cbosLogin = New ControlUtil.ComboAlphaNum
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.lblMDP = New DevExpress.XtraEditors.LabelControl
        Me.lblLogin = New DevExpress.XtraEditors.LabelControl
        Me.txtSociete = New DevExpress.XtraEditors.LabelControl
        Me.gbxGestionRisque = New DevExpress.XtraEditors.PanelControl
        Me.lblAvertissement = New DevExpress.XtraEditors.LabelControl
        Me.chkNonScore = New DevExpress.XtraEditors.CheckEdit
        Me.chkActiverGestionRisque = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.Panel3 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.pnlIndicePondere = New DevExpress.XtraEditors.PanelControl
        Me.Label19 = New DevExpress.XtraEditors.LabelControl
        Me.Label20 = New DevExpress.XtraEditors.LabelControl
        Me.Label26 = New DevExpress.XtraEditors.LabelControl
        Me.Panel8 = New DevExpress.XtraEditors.PanelControl
        Me.TrackBar5 = New DevExpress.XtraEditors.TrackBarControl
        Me.Label32 = New DevExpress.XtraEditors.LabelControl
        Me.Label33 = New DevExpress.XtraEditors.LabelControl
        Me.Label31 = New DevExpress.XtraEditors.LabelControl
        Me.Label30 = New DevExpress.XtraEditors.LabelControl
        Me.Label29 = New DevExpress.XtraEditors.LabelControl
        Me.Label28 = New DevExpress.XtraEditors.LabelControl
        Me.Label27 = New DevExpress.XtraEditors.LabelControl
        Me.Panel7 = New DevExpress.XtraEditors.PanelControl
        Me.TrackBar4 = New DevExpress.XtraEditors.TrackBarControl
        Me.Panel6 = New DevExpress.XtraEditors.PanelControl
        Me.TrackBar3 = New DevExpress.XtraEditors.TrackBarControl
        Me.Panel5 = New DevExpress.XtraEditors.PanelControl
        Me.TrackBar2 = New DevExpress.XtraEditors.TrackBarControl
        Me.Panel4 = New DevExpress.XtraEditors.PanelControl
        Me.TrackBar1 = New DevExpress.XtraEditors.TrackBarControl
        Me.Label18 = New DevExpress.XtraEditors.LabelControl
        Me.TextboxMontant1 = New ControlUtil.TextboxMontant
        Me.Label5 = New DevExpress.XtraEditors.LabelControl
        Me.Label8 = New DevExpress.XtraEditors.LabelControl
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        Me.Label14 = New DevExpress.XtraEditors.LabelControl
        Me.TextboxMontant2 = New ControlUtil.TextboxMontant
        Me.Label9 = New DevExpress.XtraEditors.LabelControl
        Me.Label2 = New DevExpress.XtraEditors.LabelControl
        Me.Label15 = New DevExpress.XtraEditors.LabelControl
        Me.Label6 = New DevExpress.XtraEditors.LabelControl
        Me.Label3 = New DevExpress.XtraEditors.LabelControl
        Me.Label10 = New DevExpress.XtraEditors.LabelControl
        Me.Label16 = New DevExpress.XtraEditors.LabelControl
        Me.TextboxMontant3 = New ControlUtil.TextboxMontant
        Me.Label7 = New DevExpress.XtraEditors.LabelControl
        Me.Label11 = New DevExpress.XtraEditors.LabelControl
        Me.Label12 = New DevExpress.XtraEditors.LabelControl
        Me.Label17 = New DevExpress.XtraEditors.LabelControl
        Me.Label13 = New DevExpress.XtraEditors.LabelControl
        Me.TextboxMontant4 = New ControlUtil.TextboxMontant
        Me.Label25 = New DevExpress.XtraEditors.LabelControl
        Me.Label24 = New DevExpress.XtraEditors.LabelControl
        Me.Label23 = New DevExpress.XtraEditors.LabelControl
        Me.Label22 = New DevExpress.XtraEditors.LabelControl
        Me.Label35 = New DevExpress.XtraEditors.LabelControl
        Me.CheckBox4 = New DevExpress.XtraEditors.CheckEdit
        Me.CheckBox3 = New DevExpress.XtraEditors.CheckEdit
        Me.CheckBox2 = New DevExpress.XtraEditors.CheckEdit
        Me.CheckBox1 = New DevExpress.XtraEditors.CheckEdit
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.gbxAcces, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxAcces.SuspendLayout()
        CType(Me.txtNumContrat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosLogin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxGestionRisque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxGestionRisque.SuspendLayout()
        CType(Me.chkNonScore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkActiverGestionRisque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.pnlIndicePondere, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlIndicePondere.SuspendLayout()
        CType(Me.Panel8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextboxMontant1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextboxMontant2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextboxMontant3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextboxMontant4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckBox4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckBox3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckBox2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckBox1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnEnregistrer)
        Me.Panel1.Controls.Add(Me.btnAnnuler)
        Me.Panel1.Controls.Add(Me.btnSupprimer)
        Me.Panel1.Controls.Add(Me.btnNouveau)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 526)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(672, 40)
        Me.Panel1.TabIndex = 999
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
        Me.LabelControl4.Size = New System.Drawing.Size(672, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(469, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(88, 26)
        Me.btnEnregistrer.TabIndex = 0
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(563, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(76, 26)
        Me.btnAnnuler.TabIndex = 999
        Me.btnAnnuler.Text = "Annuler"
        '
        'btnSupprimer
        '
        Me.btnSupprimer.CausesValidation = False
        Me.btnSupprimer.DialogResult = System.Windows.Forms.DialogResult.Abort
        Me.btnSupprimer.Location = New System.Drawing.Point(108, 9)
        Me.btnSupprimer.Name = "btnSupprimer"
        Me.btnSupprimer.Size = New System.Drawing.Size(176, 25)
        Me.btnSupprimer.TabIndex = 999
        Me.btnSupprimer.TabStop = False
        Me.btnSupprimer.Text = "Supprimer la société du service"
        '
        'btnNouveau
        '
        Me.btnNouveau.CausesValidation = False
        Me.btnNouveau.Location = New System.Drawing.Point(27, 9)
        Me.btnNouveau.Name = "btnNouveau"
        Me.btnNouveau.Size = New System.Drawing.Size(75, 25)
        Me.btnNouveau.TabIndex = 999
        Me.btnNouveau.TabStop = False
        Me.btnNouveau.Text = "Nouveau"
        '
        'txtMDPCoface
        '
        Me.txtMDPCoface.Location = New System.Drawing.Point(78, 46)
        Me.txtMDPCoface.Name = "txtMDPCoface"
        Me.txtMDPCoface.MaxLength = 50
        Me.txtMDPCoface.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtMDPCoface.Size = New System.Drawing.Size(236, 20)
        Me.txtMDPCoface.TabIndex = 1
        '
        'btnTesterCI
        '
        Me.btnTesterCI.Location = New System.Drawing.Point(479, 20)
        Me.btnTesterCI.Name = "btnTesterCI"
        Me.btnTesterCI.Size = New System.Drawing.Size(133, 46)
        Me.btnTesterCI.TabIndex = 2
        Me.btnTesterCI.Text = "Tester Ellisphere"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(31, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 13)
        Me.Label4.TabIndex = 999
        Me.Label4.Text = "Société :"
        '
        'gbxAcces
        '
        Me.gbxAcces.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxAcces.Appearance.Options.UseBackColor = True
        Me.gbxAcces.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxAcces.Controls.Add(Me.lblNumContrat)
        Me.gbxAcces.Controls.Add(Me.txtNumContrat)
        Me.gbxAcces.Controls.Add(Me.btnTesterCI)
        Me.gbxAcces.Controls.Add(Me.btnSupprimerCompteTurboRating)
        Me.gbxAcces.Controls.Add(Me.cbosLogin)
        Me.gbxAcces.Controls.Add(Me.LabelControl1)
        Me.gbxAcces.Controls.Add(Me.lblMDP)
        Me.gbxAcces.Controls.Add(Me.lblLogin)
        Me.gbxAcces.Controls.Add(Me.txtMDPCoface)
        Me.gbxAcces.Location = New System.Drawing.Point(31, 34)
        Me.gbxAcces.Name = "gbxAcces"
        Me.gbxAcces.Size = New System.Drawing.Size(612, 98)
        Me.gbxAcces.TabIndex = 0
        '
        'lblNumContrat
        '
        Me.lblNumContrat.Location = New System.Drawing.Point(0, 72)
        Me.lblNumContrat.Name = "lblNumContrat"
        Me.lblNumContrat.Size = New System.Drawing.Size(61, 13)
        Me.lblNumContrat.TabIndex = 1001
        Me.lblNumContrat.Text = "N° Contrat *"
        '
        'txtNumContrat
        '
        Me.txtNumContrat.Location = New System.Drawing.Point(78, 72)
        Me.txtNumContrat.Name = "txtNumContrat"
        Me.txtNumContrat.Properties.MaxLength = 10
        Me.txtNumContrat.Size = New System.Drawing.Size(236, 20)
        Me.txtNumContrat.TabIndex = 1000
        '
        'btnSupprimerCompteTurboRating
        '
        Me.btnSupprimerCompteTurboRating.Location = New System.Drawing.Point(315, 19)
        Me.btnSupprimerCompteTurboRating.Name = "btnSupprimerCompteTurboRating"
        Me.btnSupprimerCompteTurboRating.Size = New System.Drawing.Size(120, 22)
        Me.btnSupprimerCompteTurboRating.TabIndex = 999
        Me.btnSupprimerCompteTurboRating.Text = "Supprimer ce compte"
        '
        'cbosLogin
        '
        Me.cbosLogin.AutoriserAutoCompletion = False
        Me.cbosLogin.AutoriserCaractAlpha = True
        Me.cbosLogin.AutoriserCaractEspace = True
        Me.cbosLogin.AutoriserCaractNonAlphaNum = True
        Me.cbosLogin.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosLogin.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosLogin.CausesValidation = False
        Me.cbosLogin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosLogin.DropDownWidth = 208
        Me.cbosLogin.Items.AddRange(New Object() {"aaa", "bbb"})
        Me.cbosLogin.Location = New System.Drawing.Point(78, 20)
        Me.cbosLogin.MaxLength = 20
        Me.cbosLogin.Name = "cbosLogin"
        Me.cbosLogin.Size = New System.Drawing.Size(236, 21)
        Me.cbosLogin.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        Me.cbosLogin.TabIndex = 0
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
        Me.LabelControl1.Size = New System.Drawing.Size(612, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Compte Ellisphere"
        '
        'lblMDP
        '
        Me.lblMDP.Location = New System.Drawing.Point(0, 46)
        Me.lblMDP.Name = "lblMDP"
        Me.lblMDP.Size = New System.Drawing.Size(73, 13)
        Me.lblMDP.TabIndex = 999
        Me.lblMDP.Text = "Mot de passe *"
        '
        'lblLogin
        '
        Me.lblLogin.Location = New System.Drawing.Point(0, 20)
        Me.lblLogin.Name = "lblLogin"
        Me.lblLogin.Size = New System.Drawing.Size(59, 13)
        Me.lblLogin.TabIndex = 999
        Me.lblLogin.Text = "Identifiant *"
        '
        'txtSociete
        '
        Me.txtSociete.Appearance.Options.UseTextOptions = True
        Me.txtSociete.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.txtSociete.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.txtSociete.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtSociete.Location = New System.Drawing.Point(79, 8)
        Me.txtSociete.Name = "txtSociete"
        Me.txtSociete.Size = New System.Drawing.Size(563, 20)
        Me.txtSociete.TabIndex = 999
        '
        'gbxGestionRisque
        '
        Me.gbxGestionRisque.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxGestionRisque.Appearance.Options.UseBackColor = True
        Me.gbxGestionRisque.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxGestionRisque.Controls.Add(Me.lblAvertissement)
        Me.gbxGestionRisque.Controls.Add(Me.chkNonScore)
        Me.gbxGestionRisque.Controls.Add(Me.chkActiverGestionRisque)
        Me.gbxGestionRisque.Controls.Add(Me.LabelControl2)
        Me.gbxGestionRisque.Controls.Add(Me.Panel3)
        Me.gbxGestionRisque.Location = New System.Drawing.Point(31, 137)
        Me.gbxGestionRisque.Name = "gbxGestionRisque"
        Me.gbxGestionRisque.Size = New System.Drawing.Size(612, 382)
        Me.gbxGestionRisque.TabIndex = 1
        '
        'lblAvertissement
        '
        Me.lblAvertissement.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvertissement.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.lblAvertissement.Appearance.Options.UseFont = True
        Me.lblAvertissement.Appearance.Options.UseForeColor = True
        Me.lblAvertissement.Appearance.Options.UseTextOptions = True
        Me.lblAvertissement.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblAvertissement.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblAvertissement.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAvertissement.Location = New System.Drawing.Point(0, 20)
        Me.lblAvertissement.Name = "lblAvertissement"
        Me.lblAvertissement.Size = New System.Drawing.Size(597, 26)
        Me.lblAvertissement.TabIndex = 999
        Me.lblAvertissement.Text = "Les profils doivent être activés et vous devez posséder les droits ""Gestionnaire " & _
            "du risque""  " & _
            "pour accéder à cette fonctionnalité."
        Me.lblAvertissement.Visible = False
        '
        'chkNonScore
        '
        Me.chkNonScore.Location = New System.Drawing.Point(162, 20)
        Me.chkNonScore.Name = "chkNonScore"
        Me.chkNonScore.Properties.Caption = "Filtrer les clients non scorés"
        Me.chkNonScore.Size = New System.Drawing.Size(296, 19)
        Me.chkNonScore.TabIndex = 999
        '
        'chkActiverGestionRisque
        '
        Me.chkActiverGestionRisque.Location = New System.Drawing.Point(0, 20)
        Me.chkActiverGestionRisque.Name = "chkActiverGestionRisque"
        Me.chkActiverGestionRisque.Properties.Caption = "Activer la gestion du risque"
        Me.chkActiverGestionRisque.Size = New System.Drawing.Size(190, 19)
        Me.chkActiverGestionRisque.TabIndex = 999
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
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(648, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Gestion du risque (encours non remis et remis non échu)"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel3.Controls.Add(Me.LabelControl8)
        Me.Panel3.Controls.Add(Me.LabelControl7)
        Me.Panel3.Controls.Add(Me.LabelControl6)
        Me.Panel3.Controls.Add(Me.LabelControl5)
        Me.Panel3.Controls.Add(Me.LabelControl3)
        Me.Panel3.Controls.Add(Me.pnlIndicePondere)
        Me.Panel3.Controls.Add(Me.Label33)
        Me.Panel3.Controls.Add(Me.Label31)
        Me.Panel3.Controls.Add(Me.Label30)
        Me.Panel3.Controls.Add(Me.Label29)
        Me.Panel3.Controls.Add(Me.Label28)
        Me.Panel3.Controls.Add(Me.Label27)
        Me.Panel3.Controls.Add(Me.Panel7)
        Me.Panel3.Controls.Add(Me.Panel6)
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.TextboxMontant1)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.TextboxMontant2)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.TextboxMontant3)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.TextboxMontant4)
        Me.Panel3.Controls.Add(Me.Label25)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label35)
        Me.Panel3.Controls.Add(Me.CheckBox4)
        Me.Panel3.Controls.Add(Me.CheckBox3)
        Me.Panel3.Controls.Add(Me.CheckBox2)
        Me.Panel3.Controls.Add(Me.CheckBox1)
        Me.Panel3.Enabled = False
        Me.Panel3.Location = New System.Drawing.Point(-8, 57)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(619, 320)
        Me.Panel3.TabIndex = 0
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.LineVisible = True
        Me.LabelControl8.Location = New System.Drawing.Point(17, 59)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(600, 3)
        Me.LabelControl8.TabIndex = 999
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.LineVisible = True
        Me.LabelControl7.Location = New System.Drawing.Point(17, 267)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(600, 3)
        Me.LabelControl7.TabIndex = 999
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.LineVisible = True
        Me.LabelControl6.Location = New System.Drawing.Point(17, 215)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(600, 3)
        Me.LabelControl6.TabIndex = 999
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.LineVisible = True
        Me.LabelControl5.Location = New System.Drawing.Point(17, 163)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(600, 3)
        Me.LabelControl5.TabIndex = 999
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(17, 111)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(600, 3)
        Me.LabelControl3.TabIndex = 999
        '
        'pnlIndicePondere
        '
        Me.pnlIndicePondere.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIndicePondere.Controls.Add(Me.Label19)
        Me.pnlIndicePondere.Controls.Add(Me.Label20)
        Me.pnlIndicePondere.Controls.Add(Me.Label26)
        Me.pnlIndicePondere.Controls.Add(Me.Panel8)
        Me.pnlIndicePondere.Controls.Add(Me.Label32)
        Me.pnlIndicePondere.Location = New System.Drawing.Point(0, 267)
        Me.pnlIndicePondere.Name = "pnlIndicePondere"
        Me.pnlIndicePondere.Size = New System.Drawing.Size(620, 52)
        Me.pnlIndicePondere.TabIndex = 12
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(17, 28)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(243, 13)
        Me.Label19.TabIndex = 999
        Me.Label19.Text = "Indice pondéré minimal de l'encours (entre 1 et 10)"
        '
        'Label20
        '
        Me.Label20.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label20.Appearance.Options.UseBackColor = True
        Me.Label20.Appearance.Options.UseFont = True
        Me.Label20.Appearance.Options.UseForeColor = True
        Me.Label20.Appearance.Options.UseTextOptions = True
        Me.Label20.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label20.Location = New System.Drawing.Point(366, 17)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(50, 35)
        Me.Label20.TabIndex = 999
        Me.Label20.Text = "10.00"
        '
        'Label26
        '
        Me.Label26.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Appearance.Options.UseFont = True
        Me.Label26.Appearance.Options.UseTextOptions = True
        Me.Label26.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label26.Enabled = False
        Me.Label26.Location = New System.Drawing.Point(502, 17)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(106, 35)
        Me.Label26.TabIndex = 999
        Me.Label26.Text = "-"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel8.Controls.Add(Me.TrackBar5)
        Me.Panel8.Location = New System.Drawing.Point(262, 17)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(104, 34)
        Me.Panel8.TabIndex = 999
        '
        'TrackBar5
        '
        Me.TrackBar5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBar5.EditValue = 500
        Me.TrackBar5.Location = New System.Drawing.Point(0, 0)
        Me.TrackBar5.Name = "TrackBar5"
        Me.TrackBar5.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TrackBar5.Properties.Appearance.Options.UseBackColor = True
        Me.TrackBar5.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TrackBar5.Properties.LargeChange = 100
        Me.TrackBar5.Properties.Maximum = 1000
        Me.TrackBar5.Properties.Minimum = 100
        Me.TrackBar5.Properties.TickFrequency = 100
        Me.TrackBar5.Size = New System.Drawing.Size(104, 34)
        Me.TrackBar5.TabIndex = 0
        Me.TrackBar5.ToolTip = "Si vous désirez limiter l'indice pondéré de votre encours, sélectionnez ici l'indic" & _
            "e à ne pas dépasser."
        Me.TrackBar5.Value = 500
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(430, 28)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(69, 13)
        Me.Label32.TabIndex = 999
        Me.Label32.Text = "Actuellement :"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(395, 40)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(70, 13)
        Me.Label33.TabIndex = 999
        Me.Label33.Text = "Montants maxi"
        '
        'Label31
        '
        Me.Label31.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Appearance.Options.UseBackColor = True
        Me.Label31.Appearance.Options.UseFont = True
        Me.Label31.Appearance.Options.UseTextOptions = True
        Me.Label31.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label31.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label31.Enabled = False
        Me.Label31.Location = New System.Drawing.Point(221, 232)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(91, 35)
        Me.Label31.TabIndex = 999
        Me.Label31.Text = "0 %"
        '
        'Label30
        '
        Me.Label30.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Appearance.Options.UseBackColor = True
        Me.Label30.Appearance.Options.UseFont = True
        Me.Label30.Appearance.Options.UseTextOptions = True
        Me.Label30.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label30.Enabled = False
        Me.Label30.Location = New System.Drawing.Point(221, 180)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(91, 35)
        Me.Label30.TabIndex = 999
        Me.Label30.Text = "0 %"
        '
        'Label29
        '
        Me.Label29.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Appearance.Options.UseBackColor = True
        Me.Label29.Appearance.Options.UseFont = True
        Me.Label29.Appearance.Options.UseTextOptions = True
        Me.Label29.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label29.Enabled = False
        Me.Label29.Location = New System.Drawing.Point(221, 128)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(91, 35)
        Me.Label29.TabIndex = 999
        Me.Label29.Text = "0 %"
        '
        'Label28
        '
        Me.Label28.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Appearance.Options.UseBackColor = True
        Me.Label28.Appearance.Options.UseFont = True
        Me.Label28.Appearance.Options.UseTextOptions = True
        Me.Label28.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label28.Enabled = False
        Me.Label28.Location = New System.Drawing.Point(221, 76)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(91, 35)
        Me.Label28.TabIndex = 999
        Me.Label28.Text = "0 %"
        '
        'Label27
        '
        Me.Label27.Enabled = False
        Me.Label27.Location = New System.Drawing.Point(250, 40)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(62, 13)
        Me.Label27.TabIndex = 999
        Me.Label27.Text = "Actuellement"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel7.Controls.Add(Me.TrackBar4)
        Me.Panel7.Location = New System.Drawing.Point(75, 232)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(104, 35)
        Me.Panel7.TabIndex = 999
        '
        'TrackBar4
        '
        Me.TrackBar4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBar4.EditValue = 100
        Me.TrackBar4.Location = New System.Drawing.Point(0, 0)
        Me.TrackBar4.Name = "TrackBar4"
        Me.TrackBar4.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TrackBar4.Properties.Appearance.Options.UseBackColor = True
        Me.TrackBar4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TrackBar4.Properties.LargeChange = 10
        Me.TrackBar4.Properties.Maximum = 100
        Me.TrackBar4.Properties.TickFrequency = 10
        Me.TrackBar4.Size = New System.Drawing.Size(104, 35)
        Me.TrackBar4.TabIndex = 9
        Me.TrackBar4.ToolTip = resources.GetString("TrackBar4.ToolTip")
        Me.TrackBar4.Value = 100
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel6.Controls.Add(Me.TrackBar3)
        Me.Panel6.Location = New System.Drawing.Point(75, 181)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(104, 34)
        Me.Panel6.TabIndex = 999
        '
        'TrackBar3
        '
        Me.TrackBar3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBar3.EditValue = 100
        Me.TrackBar3.Location = New System.Drawing.Point(0, 0)
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TrackBar3.Properties.Appearance.Options.UseBackColor = True
        Me.TrackBar3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TrackBar3.Properties.LargeChange = 10
        Me.TrackBar3.Properties.Maximum = 100
        Me.TrackBar3.Properties.TickFrequency = 10
        Me.TrackBar3.Size = New System.Drawing.Size(104, 34)
        Me.TrackBar3.TabIndex = 6
        Me.TrackBar3.ToolTip = resources.GetString("TrackBar3.ToolTip")
        Me.TrackBar3.Value = 100
        '
        'Panel5
        '
        Me.Panel5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Appearance.Options.UseBackColor = True
        Me.Panel5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel5.Controls.Add(Me.TrackBar2)
        Me.Panel5.Location = New System.Drawing.Point(75, 129)
        Me.Panel5.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Panel5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(104, 34)
        Me.Panel5.TabIndex = 999
        '
        'TrackBar2
        '
        Me.TrackBar2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBar2.EditValue = 100
        Me.TrackBar2.Location = New System.Drawing.Point(0, 0)
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TrackBar2.Properties.Appearance.Options.UseBackColor = True
        Me.TrackBar2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TrackBar2.Properties.LargeChange = 10
        Me.TrackBar2.Properties.Maximum = 100
        Me.TrackBar2.Properties.TickFrequency = 10
        Me.TrackBar2.Size = New System.Drawing.Size(104, 34)
        Me.TrackBar2.TabIndex = 3
        Me.TrackBar2.ToolTip = resources.GetString("TrackBar2.ToolTip")
        Me.TrackBar2.Value = 100
        '
        'Panel4
        '
        Me.Panel4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Appearance.Options.UseBackColor = True
        Me.Panel4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel4.Controls.Add(Me.TrackBar1)
        Me.Panel4.Location = New System.Drawing.Point(75, 76)
        Me.Panel4.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Panel4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(104, 35)
        Me.Panel4.TabIndex = 999
        '
        'TrackBar1
        '
        Me.TrackBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBar1.EditValue = 100
        Me.TrackBar1.Location = New System.Drawing.Point(0, 0)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TrackBar1.Properties.Appearance.Options.UseBackColor = True
        Me.TrackBar1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TrackBar1.Properties.LargeChange = 10
        Me.TrackBar1.Properties.Maximum = 100
        Me.TrackBar1.Properties.TickFrequency = 10
        Me.TrackBar1.Size = New System.Drawing.Size(104, 35)
        Me.TrackBar1.TabIndex = 0
        Me.TrackBar1.ToolTip = resources.GetString("TrackBar1.ToolTip")
        Me.TrackBar1.Value = 100
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(8, 3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(177, 13)
        Me.Label18.TabIndex = 999
        Me.Label18.Text = "Saisir les valeurs à ne pas dépasser :"
        '
        'TextboxMontant1
        '
        Me.TextboxMontant1.AutoriserNegatif = False
        Me.TextboxMontant1.AutoriserNegatifUniquement = False
        Me.TextboxMontant1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextboxMontant1.EditValue = "0,00"
        Me.TextboxMontant1.Enabled = False
        Me.TextboxMontant1.Location = New System.Drawing.Point(351, 84)
        Me.TextboxMontant1.longueurPartieEntiereDuMontant = 10
        Me.TextboxMontant1.MaxLength = 0
        Me.TextboxMontant1.Name = "TextboxMontant1"
        Me.TextboxMontant1.NbDecimales = 2
        Me.TextboxMontant1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TextboxMontant1.Properties.Appearance.Options.UseTextOptions = True
        Me.TextboxMontant1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextboxMontant1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextboxMontant1.Properties.Mask.EditMask = "#,###,###,##0.00"
        Me.TextboxMontant1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextboxMontant1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextboxMontant1.ReadOnlyTexte = False
        Me.TextboxMontant1.Size = New System.Drawing.Size(92, 20)
        Me.TextboxMontant1.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Appearance.Options.UseBackColor = True
        Me.Label5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label5.Enabled = False
        Me.Label5.Location = New System.Drawing.Point(445, 76)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 35)
        Me.Label5.TabIndex = 999
        Me.Label5.Text = "EUR"
        '
        'Label8
        '
        Me.Label8.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Appearance.Options.UseBackColor = True
        Me.Label8.Appearance.Options.UseFont = True
        Me.Label8.Appearance.Options.UseTextOptions = True
        Me.Label8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label8.Location = New System.Drawing.Point(179, 76)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(26, 35)
        Me.Label8.TabIndex = 999
        Me.Label8.Text = "100"
        '
        'Label1
        '
        Me.Label1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Appearance.Options.UseBackColor = True
        Me.Label1.Location = New System.Drawing.Point(17, 87)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "Score 1"
        '
        'Label14
        '
        Me.Label14.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Appearance.Options.UseBackColor = True
        Me.Label14.Appearance.Options.UseFont = True
        Me.Label14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label14.Location = New System.Drawing.Point(205, 76)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(10, 35)
        Me.Label14.TabIndex = 999
        Me.Label14.Text = "%"
        '
        'TextboxMontant2
        '
        Me.TextboxMontant2.AutoriserNegatif = False
        Me.TextboxMontant2.AutoriserNegatifUniquement = False
        Me.TextboxMontant2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextboxMontant2.EditValue = "0,00"
        Me.TextboxMontant2.Enabled = False
        Me.TextboxMontant2.Location = New System.Drawing.Point(351, 137)
        Me.TextboxMontant2.longueurPartieEntiereDuMontant = 10
        Me.TextboxMontant2.MaxLength = 0
        Me.TextboxMontant2.Name = "TextboxMontant2"
        Me.TextboxMontant2.NbDecimales = 2
        Me.TextboxMontant2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TextboxMontant2.Properties.Appearance.Options.UseTextOptions = True
        Me.TextboxMontant2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextboxMontant2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextboxMontant2.Properties.Mask.EditMask = "#,###,###,##0.00"
        Me.TextboxMontant2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextboxMontant2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextboxMontant2.ReadOnlyTexte = False
        Me.TextboxMontant2.Size = New System.Drawing.Size(92, 20)
        Me.TextboxMontant2.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Appearance.Options.UseBackColor = True
        Me.Label9.Appearance.Options.UseFont = True
        Me.Label9.Appearance.Options.UseTextOptions = True
        Me.Label9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label9.Location = New System.Drawing.Point(179, 128)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(26, 35)
        Me.Label9.TabIndex = 999
        Me.Label9.Text = "100"
        '
        'Label2
        '
        Me.Label2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Appearance.Options.UseBackColor = True
        Me.Label2.Location = New System.Drawing.Point(17, 139)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 999
        Me.Label2.Text = "Score 2"
        '
        'Label15
        '
        Me.Label15.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Appearance.Options.UseBackColor = True
        Me.Label15.Appearance.Options.UseFont = True
        Me.Label15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label15.Location = New System.Drawing.Point(205, 128)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(10, 35)
        Me.Label15.TabIndex = 999
        Me.Label15.Text = "%"
        '
        'Label6
        '
        Me.Label6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Appearance.Options.UseBackColor = True
        Me.Label6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label6.Enabled = False
        Me.Label6.Location = New System.Drawing.Point(445, 129)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(20, 35)
        Me.Label6.TabIndex = 999
        Me.Label6.Text = "EUR"
        '
        'Label3
        '
        Me.Label3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Appearance.Options.UseBackColor = True
        Me.Label3.Location = New System.Drawing.Point(17, 191)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 999
        Me.Label3.Text = "Score 3"
        '
        'Label10
        '
        Me.Label10.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Appearance.Options.UseBackColor = True
        Me.Label10.Appearance.Options.UseFont = True
        Me.Label10.Appearance.Options.UseTextOptions = True
        Me.Label10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label10.Location = New System.Drawing.Point(179, 180)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(26, 35)
        Me.Label10.TabIndex = 999
        Me.Label10.Text = "100"
        '
        'Label16
        '
        Me.Label16.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Appearance.Options.UseBackColor = True
        Me.Label16.Appearance.Options.UseFont = True
        Me.Label16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label16.Location = New System.Drawing.Point(205, 180)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(10, 35)
        Me.Label16.TabIndex = 999
        Me.Label16.Text = "%"
        '
        'TextboxMontant3
        '
        Me.TextboxMontant3.AutoriserNegatif = False
        Me.TextboxMontant3.AutoriserNegatifUniquement = False
        Me.TextboxMontant3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextboxMontant3.EditValue = "0,00"
        Me.TextboxMontant3.Enabled = False
        Me.TextboxMontant3.Location = New System.Drawing.Point(351, 188)
        Me.TextboxMontant3.longueurPartieEntiereDuMontant = 10
        Me.TextboxMontant3.MaxLength = 0
        Me.TextboxMontant3.Name = "TextboxMontant3"
        Me.TextboxMontant3.NbDecimales = 2
        Me.TextboxMontant3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TextboxMontant3.Properties.Appearance.Options.UseTextOptions = True
        Me.TextboxMontant3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextboxMontant3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextboxMontant3.Properties.Mask.EditMask = "#,###,###,##0.00"
        Me.TextboxMontant3.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextboxMontant3.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextboxMontant3.ReadOnlyTexte = False
        Me.TextboxMontant3.Size = New System.Drawing.Size(92, 20)
        Me.TextboxMontant3.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Appearance.Options.UseBackColor = True
        Me.Label7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label7.Enabled = False
        Me.Label7.Location = New System.Drawing.Point(445, 181)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 35)
        Me.Label7.TabIndex = 999
        Me.Label7.Text = "EUR"
        '
        'Label11
        '
        Me.Label11.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Appearance.Options.UseBackColor = True
        Me.Label11.Location = New System.Drawing.Point(17, 243)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 13)
        Me.Label11.TabIndex = 999
        Me.Label11.Text = "Risque Fort"
        '
        'Label12
        '
        Me.Label12.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Appearance.Options.UseBackColor = True
        Me.Label12.Appearance.Options.UseFont = True
        Me.Label12.Appearance.Options.UseTextOptions = True
        Me.Label12.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label12.Location = New System.Drawing.Point(179, 232)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(26, 35)
        Me.Label12.TabIndex = 999
        Me.Label12.Text = "100"
        '
        'Label17
        '
        Me.Label17.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Appearance.Options.UseBackColor = True
        Me.Label17.Appearance.Options.UseFont = True
        Me.Label17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label17.Location = New System.Drawing.Point(205, 232)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(10, 35)
        Me.Label17.TabIndex = 999
        Me.Label17.Text = "%"
        '
        'Label13
        '
        Me.Label13.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Appearance.Options.UseBackColor = True
        Me.Label13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label13.Enabled = False
        Me.Label13.Location = New System.Drawing.Point(445, 232)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(20, 35)
        Me.Label13.TabIndex = 999
        Me.Label13.Text = "EUR"
        '
        'TextboxMontant4
        '
        Me.TextboxMontant4.AutoriserNegatif = False
        Me.TextboxMontant4.AutoriserNegatifUniquement = False
        Me.TextboxMontant4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextboxMontant4.EditValue = "0,00"
        Me.TextboxMontant4.Enabled = False
        Me.TextboxMontant4.Location = New System.Drawing.Point(351, 240)
        Me.TextboxMontant4.longueurPartieEntiereDuMontant = 10
        Me.TextboxMontant4.MaxLength = 0
        Me.TextboxMontant4.Name = "TextboxMontant4"
        Me.TextboxMontant4.NbDecimales = 2
        Me.TextboxMontant4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TextboxMontant4.Properties.Appearance.Options.UseTextOptions = True
        Me.TextboxMontant4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextboxMontant4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextboxMontant4.Properties.Mask.EditMask = "#,###,###,##0.00"
        Me.TextboxMontant4.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextboxMontant4.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextboxMontant4.ReadOnlyTexte = False
        Me.TextboxMontant4.Size = New System.Drawing.Size(92, 20)
        Me.TextboxMontant4.TabIndex = 11
        '
        'Label25
        '
        Me.Label25.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Appearance.Options.UseBackColor = True
        Me.Label25.Appearance.Options.UseFont = True
        Me.Label25.Appearance.Options.UseTextOptions = True
        Me.Label25.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label25.Enabled = False
        Me.Label25.Location = New System.Drawing.Point(502, 232)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(106, 35)
        Me.Label25.TabIndex = 999
        Me.Label25.Text = "0"
        '
        'Label24
        '
        Me.Label24.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Appearance.Options.UseBackColor = True
        Me.Label24.Appearance.Options.UseFont = True
        Me.Label24.Appearance.Options.UseTextOptions = True
        Me.Label24.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label24.Enabled = False
        Me.Label24.Location = New System.Drawing.Point(502, 180)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(106, 35)
        Me.Label24.TabIndex = 999
        Me.Label24.Text = "0"
        '
        'Label23
        '
        Me.Label23.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Appearance.Options.UseBackColor = True
        Me.Label23.Appearance.Options.UseFont = True
        Me.Label23.Appearance.Options.UseTextOptions = True
        Me.Label23.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label23.Enabled = False
        Me.Label23.Location = New System.Drawing.Point(502, 128)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(106, 35)
        Me.Label23.TabIndex = 999
        Me.Label23.Text = "0"
        '
        'Label22
        '
        Me.Label22.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Appearance.Options.UseBackColor = True
        Me.Label22.Appearance.Options.UseFont = True
        Me.Label22.Appearance.Options.UseTextOptions = True
        Me.Label22.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label22.Enabled = False
        Me.Label22.Location = New System.Drawing.Point(502, 76)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(106, 35)
        Me.Label22.TabIndex = 999
        Me.Label22.Text = "123 500 EUR"
        '
        'Label35
        '
        Me.Label35.Enabled = False
        Me.Label35.Location = New System.Drawing.Point(546, 40)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(62, 13)
        Me.Label35.TabIndex = 999
        Me.Label35.Text = "Actuellement"
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(335, 240)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Properties.Caption = ""
        Me.CheckBox4.Size = New System.Drawing.Size(24, 19)
        Me.CheckBox4.TabIndex = 10
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(335, 188)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Properties.Caption = ""
        Me.CheckBox3.Size = New System.Drawing.Size(24, 19)
        Me.CheckBox3.TabIndex = 7
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(335, 137)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Properties.Caption = ""
        Me.CheckBox2.Size = New System.Drawing.Size(24, 19)
        Me.CheckBox2.TabIndex = 4
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(335, 84)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Properties.Caption = ""
        Me.CheckBox1.Size = New System.Drawing.Size(24, 19)
        Me.CheckBox1.TabIndex = 1
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.Label4)
        Me.XtraScrollableControl1.Controls.Add(Me.gbxGestionRisque)
        Me.XtraScrollableControl1.Controls.Add(Me.txtSociete)
        Me.XtraScrollableControl1.Controls.Add(Me.gbxAcces)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(4, 4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(672, 522)
        Me.XtraScrollableControl1.TabIndex = 1000
        '
        'FormAjoutModifAccesCoface
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(680, 566)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAjoutModifAccesCoface"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Suite Entreprise v2 : Création / Modification d'accès à Ellisphere"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.gbxAcces, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxAcces.ResumeLayout(False)
        Me.gbxAcces.PerformLayout()
        CType(Me.txtNumContrat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosLogin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxGestionRisque, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxGestionRisque.ResumeLayout(False)
        CType(Me.chkNonScore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkActiverGestionRisque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.pnlIndicePondere, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlIndicePondere.ResumeLayout(False)
        Me.pnlIndicePondere.PerformLayout()
        CType(Me.Panel8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        CType(Me.TrackBar5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        CType(Me.TrackBar4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.TrackBar3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.TrackBar2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.TrackBar1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextboxMontant1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextboxMontant2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextboxMontant3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextboxMontant4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckBox4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckBox3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckBox2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckBox1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
