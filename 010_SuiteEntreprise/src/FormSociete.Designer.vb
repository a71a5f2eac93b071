Partial Class FormSociete
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelInfos As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelBoutons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblNumSiret As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodePostal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRaisonSociale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNumeroSiret As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtRaisonSociale As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtVille As ControlUtil.TextboxAlphaNum
    Friend WithEvents gbxSociete As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtnumCodePostal As ControlUtil.TextboxNum
    Friend WithEvents lblContactNom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblContactTel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblContactFax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxContact As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cbosContact As ControlUtil.ComboAlphaNum
    Friend WithEvents btnNouveauContact As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSupprimerContact As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtTelContact As ControlUtil.TextboxNum
    Friend WithEvents txtFaxContact As ControlUtil.TextboxNum
    Friend WithEvents txtMail As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblMail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboVilles As ControlUtil.ComboAlphaNum
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelInfos = New DevExpress.XtraEditors.PanelControl()
        Me.gbxContact = New DevExpress.XtraEditors.PanelControl()
        Me.btnNouveauContact = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMail = New ControlUtil.TextboxAlphaNum()
        Me.lblMail = New DevExpress.XtraEditors.LabelControl()
        Me.txtFaxContact = New ControlUtil.TextboxNum()
        Me.txtTelContact = New ControlUtil.TextboxNum()
        Me.btnSupprimerContact = New DevExpress.XtraEditors.SimpleButton()
        Me.cbosContact = New ControlUtil.ComboAlphaNum()
        Me.lblContactFax = New DevExpress.XtraEditors.LabelControl()
        Me.lblContactTel = New DevExpress.XtraEditors.LabelControl()
        Me.lblContactNom = New DevExpress.XtraEditors.LabelControl()
        Me.gbxSociete = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cboVilles = New ControlUtil.ComboAlphaNum()
        Me.txtVille = New ControlUtil.TextboxAlphaNum()
        Me.txtRaisonSociale = New ControlUtil.TextboxAlphaNum()
        Me.txtAdresse1 = New ControlUtil.TextboxAlphaNum()
        Me.txtAdresse2 = New ControlUtil.TextboxAlphaNum()
        Me.txtNumeroSiret = New ControlUtil.TextboxAlphaNum()
        Me.txtnumCodePostal = New ControlUtil.TextboxNum()
        Me.lblNumSiret = New DevExpress.XtraEditors.LabelControl()
        Me.lblCodePostal = New DevExpress.XtraEditors.LabelControl()
        Me.lblAdresse2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblAdresse1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblRaisonSociale = New DevExpress.XtraEditors.LabelControl()
        Me.PanelBoutons = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelInfos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInfos.SuspendLayout()
        CType(Me.gbxContact, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxContact.SuspendLayout()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFaxContact.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelContact.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxSociete.SuspendLayout()
        CType(Me.cboVilles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVille.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroSiret.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumCodePostal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBoutons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBoutons.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelInfos
        '
        Me.PanelInfos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelInfos.Controls.Add(Me.gbxContact)
        Me.PanelInfos.Controls.Add(Me.gbxSociete)
        Me.PanelInfos.Location = New System.Drawing.Point(19, 19)
        Me.PanelInfos.Name = "PanelInfos"
        Me.PanelInfos.Size = New System.Drawing.Size(464, 297)
        Me.PanelInfos.TabIndex = 0
        '
        'gbxContact
        '
        Me.gbxContact.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxContact.Appearance.Options.UseBackColor = True
        Me.gbxContact.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxContact.Controls.Add(Me.btnNouveauContact)
        Me.gbxContact.Controls.Add(Me.LabelControl1)
        Me.gbxContact.Controls.Add(Me.txtMail)
        Me.gbxContact.Controls.Add(Me.lblMail)
        Me.gbxContact.Controls.Add(Me.txtFaxContact)
        Me.gbxContact.Controls.Add(Me.txtTelContact)
        Me.gbxContact.Controls.Add(Me.btnSupprimerContact)
        Me.gbxContact.Controls.Add(Me.cbosContact)
        Me.gbxContact.Controls.Add(Me.lblContactFax)
        Me.gbxContact.Controls.Add(Me.lblContactTel)
        Me.gbxContact.Controls.Add(Me.lblContactNom)
        Me.gbxContact.Location = New System.Drawing.Point(0, 164)
        Me.gbxContact.Name = "gbxContact"
        Me.gbxContact.Size = New System.Drawing.Size(464, 132)
        Me.gbxContact.TabIndex = 1
        '
        'btnNouveauContact
        '
        Me.btnNouveauContact.CausesValidation = False
        Me.btnNouveauContact.Location = New System.Drawing.Point(389, 17)
        Me.btnNouveauContact.Name = "btnNouveauContact"
        Me.btnNouveauContact.Size = New System.Drawing.Size(75, 25)
        Me.btnNouveauContact.TabIndex = 999
        Me.btnNouveauContact.TabStop = False
        Me.btnNouveauContact.Text = "Nouveau"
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
        Me.LabelControl1.Size = New System.Drawing.Size(464, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Contact Société"
        '
        'txtMail
        '
        Me.txtMail.AutoriserCaractEspace = True
        Me.txtMail.AutoriserCaractNonAlphaNum = False
        Me.txtMail.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtMail.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "_", ".", "@"}
        Me.txtMail.CharacterCasing = "Normal"
        Me.txtMail.EditValue = ""
        Me.txtMail.Location = New System.Drawing.Point(79, 105)
        Me.txtMail.MaxLength = 255
        Me.txtMail.Name = "txtMail"
        Me.txtMail.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMail.Properties.MaxLength = 255
        Me.txtMail.ReadOnlyTexte = False
        Me.txtMail.Size = New System.Drawing.Size(304, 20)
        Me.txtMail.TabIndex = 3
        Me.txtMail.TextAlign = ""
        '
        'lblMail
        '
        Me.lblMail.Location = New System.Drawing.Point(0, 114)
        Me.lblMail.Name = "lblMail"
        Me.lblMail.Size = New System.Drawing.Size(28, 13)
        Me.lblMail.TabIndex = 999
        Me.lblMail.Text = "E-mail"
        '
        'txtFaxContact
        '
        Me.txtFaxContact.AutoriserCaractEspace = False
        Me.txtFaxContact.AutoriserDecimales = False
        Me.txtFaxContact.CharacterCasing = "Upper"
        Me.txtFaxContact.EditValue = ""
        Me.txtFaxContact.Location = New System.Drawing.Point(79, 79)
        Me.txtFaxContact.LongPartieEntiere = 0
        Me.txtFaxContact.MaxLength = 30
        Me.txtFaxContact.Name = "txtFaxContact"
        Me.txtFaxContact.NbDecimales = 0
        Me.txtFaxContact.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtFaxContact.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFaxContact.Properties.MaxLength = 30
        Me.txtFaxContact.ReadOnlyTexte = False
        Me.txtFaxContact.Size = New System.Drawing.Size(304, 20)
        Me.txtFaxContact.TabIndex = 2
        Me.txtFaxContact.TextAlign = ""
        '
        'txtTelContact
        '
        Me.txtTelContact.AutoriserCaractEspace = False
        Me.txtTelContact.AutoriserDecimales = False
        Me.txtTelContact.CharacterCasing = "Upper"
        Me.txtTelContact.EditValue = ""
        Me.txtTelContact.Location = New System.Drawing.Point(79, 53)
        Me.txtTelContact.LongPartieEntiere = 0
        Me.txtTelContact.MaxLength = 30
        Me.txtTelContact.Name = "txtTelContact"
        Me.txtTelContact.NbDecimales = 0
        Me.txtTelContact.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtTelContact.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTelContact.Properties.MaxLength = 30
        Me.txtTelContact.ReadOnlyTexte = False
        Me.txtTelContact.Size = New System.Drawing.Size(304, 20)
        Me.txtTelContact.TabIndex = 1
        Me.txtTelContact.TextAlign = ""
        '
        'btnSupprimerContact
        '
        Me.btnSupprimerContact.CausesValidation = False
        Me.btnSupprimerContact.Location = New System.Drawing.Point(389, 42)
        Me.btnSupprimerContact.Name = "btnSupprimerContact"
        Me.btnSupprimerContact.Size = New System.Drawing.Size(75, 25)
        Me.btnSupprimerContact.TabIndex = 999
        Me.btnSupprimerContact.TabStop = False
        Me.btnSupprimerContact.Text = "Supprimer"
        '
        'cbosContact
        '
        Me.cbosContact.AutoriserAutoCompletion = False
        Me.cbosContact.AutoriserCaractAlpha = True
        Me.cbosContact.AutoriserCaractEspace = True
        Me.cbosContact.AutoriserCaractNonAlphaNum = True
        Me.cbosContact.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosContact.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosContact.CausesValidation = False
        Me.cbosContact.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosContact.DropDownWidth = 248
        Me.cbosContact.Items.AddRange(New Object() {"aaa", "bbb"})
        Me.cbosContact.Location = New System.Drawing.Point(79, 27)
        Me.cbosContact.MaxLength = 20
        Me.cbosContact.Name = "cbosContact"
        Me.cbosContact.Size = New System.Drawing.Size(304, 21)
        Me.cbosContact.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        Me.cbosContact.TabIndex = 0
        '
        'lblContactFax
        '
        Me.lblContactFax.Location = New System.Drawing.Point(0, 88)
        Me.lblContactFax.Name = "lblContactFax"
        Me.lblContactFax.Size = New System.Drawing.Size(33, 13)
        Me.lblContactFax.TabIndex = 999
        Me.lblContactFax.Text = "N° Fax"
        '
        'lblContactTel
        '
        Me.lblContactTel.Location = New System.Drawing.Point(0, 56)
        Me.lblContactTel.Name = "lblContactTel"
        Me.lblContactTel.Size = New System.Drawing.Size(65, 13)
        Me.lblContactTel.TabIndex = 999
        Me.lblContactTel.Text = "N° Téléphone"
        '
        'lblContactNom
        '
        Me.lblContactNom.Location = New System.Drawing.Point(0, 30)
        Me.lblContactNom.Name = "lblContactNom"
        Me.lblContactNom.Size = New System.Drawing.Size(21, 13)
        Me.lblContactNom.TabIndex = 999
        Me.lblContactNom.Text = "Nom"
        '
        'gbxSociete
        '
        Me.gbxSociete.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxSociete.Appearance.Options.UseBackColor = True
        Me.gbxSociete.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxSociete.Controls.Add(Me.LabelControl2)
        Me.gbxSociete.Controls.Add(Me.cboVilles)
        Me.gbxSociete.Controls.Add(Me.txtVille)
        Me.gbxSociete.Controls.Add(Me.txtRaisonSociale)
        Me.gbxSociete.Controls.Add(Me.txtAdresse1)
        Me.gbxSociete.Controls.Add(Me.txtAdresse2)
        Me.gbxSociete.Controls.Add(Me.txtNumeroSiret)
        Me.gbxSociete.Controls.Add(Me.txtnumCodePostal)
        Me.gbxSociete.Controls.Add(Me.lblNumSiret)
        Me.gbxSociete.Controls.Add(Me.lblCodePostal)
        Me.gbxSociete.Controls.Add(Me.lblAdresse2)
        Me.gbxSociete.Controls.Add(Me.lblAdresse1)
        Me.gbxSociete.Controls.Add(Me.lblRaisonSociale)
        Me.gbxSociete.Location = New System.Drawing.Point(0, 0)
        Me.gbxSociete.Name = "gbxSociete"
        Me.gbxSociete.Size = New System.Drawing.Size(464, 158)
        Me.gbxSociete.TabIndex = 0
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
        Me.LabelControl2.Size = New System.Drawing.Size(464, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Société"
        '
        'cboVilles
        '
        Me.cboVilles.AutoriserAutoCompletion = False
        Me.cboVilles.AutoriserCaractAlpha = True
        Me.cboVilles.AutoriserCaractEspace = True
        Me.cboVilles.AutoriserCaractNonAlphaNum = True
        Me.cboVilles.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboVilles.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboVilles.CausesValidation = False
        Me.cboVilles.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboVilles.DropDownWidth = 256
        Me.cboVilles.Items.AddRange(New Object() {"aaa", "bbb"})
        Me.cboVilles.Location = New System.Drawing.Point(127, 105)
        Me.cboVilles.MaxLength = 27
        Me.cboVilles.Name = "cboVilles"
        Me.cboVilles.Size = New System.Drawing.Size(256, 21)
        Me.cboVilles.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        Me.cboVilles.TabIndex = 5
        Me.cboVilles.Visible = False
        '
        'txtVille
        '
        Me.txtVille.AllowDrop = False
        Me.txtVille.AutoriserCaractEspace = True
        Me.txtVille.AutoriserCaractNonAlphaNum = True
        Me.txtVille.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtVille.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtVille.CharacterCasing = "Upper"
        Me.txtVille.EditValue = ""
        Me.txtVille.Location = New System.Drawing.Point(127, 105)
        Me.txtVille.MaxLength = 27
        Me.txtVille.Name = "txtVille"
        Me.txtVille.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtVille.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVille.Properties.MaxLength = 27
        Me.txtVille.ReadOnlyTexte = False
        Me.txtVille.Size = New System.Drawing.Size(256, 20)
        Me.txtVille.TabIndex = 4
        Me.txtVille.TextAlign = ""
        '
        'txtRaisonSociale
        '
        Me.txtRaisonSociale.AllowDrop = False
        Me.txtRaisonSociale.AutoriserCaractEspace = True
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNum = True
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRaisonSociale.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRaisonSociale.CharacterCasing = "Upper"
        Me.txtRaisonSociale.EditValue = ""
        Me.txtRaisonSociale.Location = New System.Drawing.Point(79, 27)
        Me.txtRaisonSociale.MaxLength = 35
        Me.txtRaisonSociale.Name = "txtRaisonSociale"
        Me.txtRaisonSociale.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRaisonSociale.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRaisonSociale.Properties.MaxLength = 35
        Me.txtRaisonSociale.ReadOnlyTexte = False
        Me.txtRaisonSociale.Size = New System.Drawing.Size(304, 20)
        Me.txtRaisonSociale.TabIndex = 0
        Me.txtRaisonSociale.TextAlign = ""
        '
        'txtAdresse1
        '
        Me.txtAdresse1.AutoriserCaractEspace = True
        Me.txtAdresse1.AutoriserCaractNonAlphaNum = True
        Me.txtAdresse1.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresse1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse1.CharacterCasing = "Upper"
        Me.txtAdresse1.EditValue = ""
        Me.txtAdresse1.Location = New System.Drawing.Point(79, 53)
        Me.txtAdresse1.MaxLength = 32
        Me.txtAdresse1.Name = "txtAdresse1"
        Me.txtAdresse1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse1.Properties.MaxLength = 32
        Me.txtAdresse1.ReadOnlyTexte = False
        Me.txtAdresse1.Size = New System.Drawing.Size(304, 20)
        Me.txtAdresse1.TabIndex = 1
        Me.txtAdresse1.TextAlign = ""
        '
        'txtAdresse2
        '
        Me.txtAdresse2.AutoriserCaractEspace = True
        Me.txtAdresse2.AutoriserCaractNonAlphaNum = True
        Me.txtAdresse2.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresse2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse2.CharacterCasing = "Upper"
        Me.txtAdresse2.EditValue = ""
        Me.txtAdresse2.Location = New System.Drawing.Point(79, 79)
        Me.txtAdresse2.MaxLength = 32
        Me.txtAdresse2.Name = "txtAdresse2"
        Me.txtAdresse2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse2.Properties.MaxLength = 32
        Me.txtAdresse2.ReadOnlyTexte = False
        Me.txtAdresse2.Size = New System.Drawing.Size(304, 20)
        Me.txtAdresse2.TabIndex = 2
        Me.txtAdresse2.TextAlign = ""
        '
        'txtNumeroSiret
        '
        Me.txtNumeroSiret.AutoriserCaractEspace = False
        Me.txtNumeroSiret.AutoriserCaractNonAlphaNum = False
        Me.txtNumeroSiret.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtNumeroSiret.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtNumeroSiret.CharacterCasing = "Upper"
        Me.txtNumeroSiret.EditValue = ""
        Me.txtNumeroSiret.Location = New System.Drawing.Point(79, 131)
        Me.txtNumeroSiret.MaxLength = 14
        Me.txtNumeroSiret.Name = "txtNumeroSiret"
        Me.txtNumeroSiret.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNumeroSiret.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNumeroSiret.Properties.MaxLength = 14
        Me.txtNumeroSiret.ReadOnlyTexte = False
        Me.txtNumeroSiret.Size = New System.Drawing.Size(304, 20)
        Me.txtNumeroSiret.TabIndex = 6
        Me.txtNumeroSiret.TextAlign = ""
        '
        'txtnumCodePostal
        '
        Me.txtnumCodePostal.AutoriserCaractEspace = False
        Me.txtnumCodePostal.AutoriserDecimales = False
        Me.txtnumCodePostal.CharacterCasing = "Upper"
        Me.txtnumCodePostal.EditValue = ""
        Me.txtnumCodePostal.Location = New System.Drawing.Point(79, 105)
        Me.txtnumCodePostal.LongPartieEntiere = 0
        Me.txtnumCodePostal.MaxLength = 5
        Me.txtnumCodePostal.Name = "txtnumCodePostal"
        Me.txtnumCodePostal.NbDecimales = 0
        Me.txtnumCodePostal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumCodePostal.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumCodePostal.Properties.MaxLength = 5
        Me.txtnumCodePostal.ReadOnlyTexte = False
        Me.txtnumCodePostal.Size = New System.Drawing.Size(48, 20)
        Me.txtnumCodePostal.TabIndex = 3
        Me.txtnumCodePostal.TextAlign = ""
        '
        'lblNumSiret
        '
        Me.lblNumSiret.Location = New System.Drawing.Point(0, 134)
        Me.lblNumSiret.Name = "lblNumSiret"
        Me.lblNumSiret.Size = New System.Drawing.Size(46, 13)
        Me.lblNumSiret.TabIndex = 999
        Me.lblNumSiret.Text = "N° Siret *"
        '
        'lblCodePostal
        '
        Me.lblCodePostal.Location = New System.Drawing.Point(0, 108)
        Me.lblCodePostal.Name = "lblCodePostal"
        Me.lblCodePostal.Size = New System.Drawing.Size(47, 13)
        Me.lblCodePostal.TabIndex = 999
        Me.lblCodePostal.Text = "CP- Ville *"
        '
        'lblAdresse2
        '
        Me.lblAdresse2.Location = New System.Drawing.Point(0, 82)
        Me.lblAdresse2.Name = "lblAdresse2"
        Me.lblAdresse2.Size = New System.Drawing.Size(59, 13)
        Me.lblAdresse2.TabIndex = 999
        Me.lblAdresse2.Text = "Complément"
        '
        'lblAdresse1
        '
        Me.lblAdresse1.Location = New System.Drawing.Point(0, 56)
        Me.lblAdresse1.Name = "lblAdresse1"
        Me.lblAdresse1.Size = New System.Drawing.Size(48, 13)
        Me.lblAdresse1.TabIndex = 999
        Me.lblAdresse1.Text = "Adresse *"
        '
        'lblRaisonSociale
        '
        Me.lblRaisonSociale.Location = New System.Drawing.Point(0, 30)
        Me.lblRaisonSociale.Name = "lblRaisonSociale"
        Me.lblRaisonSociale.Size = New System.Drawing.Size(77, 13)
        Me.lblRaisonSociale.TabIndex = 999
        Me.lblRaisonSociale.Text = "Raison Sociale *"
        '
        'PanelBoutons
        '
        Me.PanelBoutons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBoutons.Controls.Add(Me.LabelControl4)
        Me.PanelBoutons.Controls.Add(Me.btnQuitter)
        Me.PanelBoutons.Controls.Add(Me.btnEnregistrer)
        Me.PanelBoutons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBoutons.Location = New System.Drawing.Point(4, 319)
        Me.PanelBoutons.Name = "PanelBoutons"
        Me.PanelBoutons.Size = New System.Drawing.Size(499, 40)
        Me.PanelBoutons.TabIndex = 999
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
        Me.LabelControl4.Size = New System.Drawing.Size(499, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnQuitter
        '
        Me.btnQuitter.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitter.Appearance.Options.UseFont = True
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(375, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(104, 25)
        Me.btnQuitter.TabIndex = 1
        Me.btnQuitter.Text = "Quitter"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnregistrer.Appearance.Options.UseFont = True
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(265, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(104, 25)
        Me.btnEnregistrer.TabIndex = 0
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'FormSociete
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(507, 359)
        Me.Controls.Add(Me.PanelBoutons)
        Me.Controls.Add(Me.PanelInfos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSociete"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Societe"
        CType(Me.PanelInfos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInfos.ResumeLayout(False)
        CType(Me.gbxContact, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxContact.ResumeLayout(False)
        Me.gbxContact.PerformLayout()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFaxContact.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelContact.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxSociete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxSociete.ResumeLayout(False)
        Me.gbxSociete.PerformLayout()
        CType(Me.cboVilles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVille.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroSiret.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumCodePostal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBoutons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBoutons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
