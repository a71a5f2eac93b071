Partial Public Class FormCompteDevise
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCompteDevise))
        '
        'txtIban2
        '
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
        Me.txtIban1.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtIban1.Properties.Appearance.Options.UseBackColor = True
        Me.txtIban1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban1.Properties.MaxLength = 2
        Me.txtIban1.Properties.ReadOnly = True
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
        Me.pnlBbanConnu.Location = New System.Drawing.Point(144, 52)
        Me.pnlBbanConnu.Name = "pnlBbanConnu"
        Me.pnlBbanConnu.Size = New System.Drawing.Size(443, 26)
        Me.pnlBbanConnu.TabIndex = 5
        '
        'txtBban4
        '
        Me.txtBban4.AutoriserCaractAlphaMaj = True
        Me.txtBban4.AutoriserCaractEspace = False
        Me.txtBban4.AutoriserCaractNonAlphaNum = False
        Me.txtBban4.AutoriserCaractNum = True
        Me.txtBban4.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtBban4.CharacterCasing = Nothing
        Me.txtBban4.Location = New System.Drawing.Point(409, 2)
        Me.txtBban4.Name = "txtBban4"
        Me.txtBban4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBban4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBban4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBban4.Properties.MaxLength = 2
        Me.txtBban4.Size = New System.Drawing.Size(34, 20)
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
        Me.txtBban3.Location = New System.Drawing.Point(161, 2)
        Me.txtBban3.Name = "txtBban3"
        Me.txtBban3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBban3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBban3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBban3.Properties.MaxLength = 24
        Me.txtBban3.Size = New System.Drawing.Size(248, 20)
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
        Me.txtBban2.Location = New System.Drawing.Point(108, 2)
        Me.txtBban2.Name = "txtBban2"
        Me.txtBban2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBban2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBban2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBban2.Properties.MaxLength = 8
        Me.txtBban2.Size = New System.Drawing.Size(53, 20)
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
        Me.txtBban1.Size = New System.Drawing.Size(108, 20)
        Me.txtBban1.TabIndex = 1
        Me.txtBban1.TextAlign = "Center"
        '
        'pnlBbanInconnu
        '
        Me.pnlBbanInconnu.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBbanInconnu.Controls.Add(Me.txtBban0)
        Me.pnlBbanInconnu.Location = New System.Drawing.Point(144, 52)
        Me.pnlBbanInconnu.Name = "pnlBbanInconnu"
        Me.pnlBbanInconnu.Size = New System.Drawing.Size(443, 26)
        Me.pnlBbanInconnu.TabIndex = 6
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
        'cboCodePays
        '
        Me.cboCodePays.AutoriserAutoCompletion = True
        Me.cboCodePays.AutoriserCaractAlpha = True
        Me.cboCodePays.AutoriserCaractEspace = True
        Me.cboCodePays.AutoriserCaractNonAlphaNum = True
        Me.cboCodePays.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboCodePays.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboCodePays.CausesValidation = False
        Me.cboCodePays.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboCodePays.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCodePays.DropDownWidth = 88
        Me.cboCodePays.Enabled = False
        Me.cboCodePays.Location = New System.Drawing.Point(499, 26)
        Me.cboCodePays.MaxDropDownItems = 6
        Me.cboCodePays.MaxLength = 24
        Me.cboCodePays.Name = "cboCodePays"
        Me.cboCodePays.Size = New System.Drawing.Size(88, 21)
        Me.cboCodePays.TabIndex = 1
        '
        'lblCodePays
        '
        Me.lblCodePays.Location = New System.Drawing.Point(442, 29)
        Me.lblCodePays.Name = "lblCodePays"
        Me.lblCodePays.Size = New System.Drawing.Size(51, 13)
        Me.lblCodePays.TabIndex = 999
        Me.lblCodePays.Text = "Code Pays"
        '
        'lblDevise2
        '
        Me.lblDevise2.Location = New System.Drawing.Point(14, 29)
        Me.lblDevise2.Name = "lblDevise2"
        Me.lblDevise2.Size = New System.Drawing.Size(41, 13)
        Me.lblDevise2.TabIndex = 999
        Me.lblDevise2.Text = "Devise *"
        '
        'cboDevise
        '
        Me.cboDevise.AutoriserAutoCompletion = True
        Me.cboDevise.AutoriserCaractAlpha = True
        Me.cboDevise.AutoriserCaractEspace = True
        Me.cboDevise.AutoriserCaractNonAlphaNum = True
        Me.cboDevise.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboDevise.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboDevise.CausesValidation = False
        Me.cboDevise.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboDevise.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDevise.DropDownWidth = 208
        Me.cboDevise.Location = New System.Drawing.Point(144, 26)
        Me.cboDevise.MaxDropDownItems = 6
        Me.cboDevise.MaxLength = 24
        Me.cboDevise.Name = "cboDevise"
        Me.cboDevise.Size = New System.Drawing.Size(211, 21)
        Me.cboDevise.TabIndex = 0
        '
        'radIBAN
        '
        Me.radIBAN.EditValue = True
        Me.radIBAN.Location = New System.Drawing.Point(68, 54)
        Me.radIBAN.Name = "radIBAN"
        Me.radIBAN.Properties.Caption = "IBAN"
        Me.radIBAN.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radIBAN.Properties.RadioGroupIndex = 1
        Me.radIBAN.Size = New System.Drawing.Size(60, 19)
        Me.radIBAN.TabIndex = 3
        '
        'radBBAN
        '
        Me.radBBAN.Location = New System.Drawing.Point(12, 54)
        Me.radBBAN.Name = "radBBAN"
        Me.radBBAN.Properties.Caption = "BBAN"
        Me.radBBAN.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radBBAN.Properties.RadioGroupIndex = 1
        Me.radBBAN.Size = New System.Drawing.Size(60, 19)
        Me.radBBAN.TabIndex = 2
        Me.radBBAN.TabStop = False
        '
        'PanelSeparBanqueCompte
        '
        Me.PanelSeparBanqueCompte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelSeparBanqueCompte.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSeparBanqueCompte.Location = New System.Drawing.Point(0, 280)
        Me.PanelSeparBanqueCompte.Name = "PanelSeparBanqueCompte"
        Me.PanelSeparBanqueCompte.Size = New System.Drawing.Size(638, 9)
        Me.PanelSeparBanqueCompte.TabIndex = 999
        '
        'gbxBanque
        '
        Me.gbxBanque.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxBanque.Appearance.Options.UseBackColor = True
        Me.gbxBanque.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxBanque.Controls.Add(Me.btnListeBanques)
        Me.gbxBanque.Controls.Add(Me.LabelControl3)
        Me.gbxBanque.Controls.Add(Me.BoutonTooltip1)
        Me.gbxBanque.Controls.Add(Me.txtnumFax)
        Me.gbxBanque.Controls.Add(Me.lblFax)
        Me.gbxBanque.Controls.Add(Me.cboCodePaysBanque)
        Me.gbxBanque.Controls.Add(Me.lblPays)
        Me.gbxBanque.Controls.Add(Me.txtAdresse3)
        Me.gbxBanque.Controls.Add(Me.txtAdresse2)
        Me.gbxBanque.Controls.Add(Me.txtAdresse1)
        Me.gbxBanque.Controls.Add(Me.cbosBanque)
        Me.gbxBanque.Controls.Add(Me.txtBIC)
        Me.gbxBanque.Controls.Add(Me.Label2)
        Me.gbxBanque.Controls.Add(Me.lblAdresse)
        Me.gbxBanque.Controls.Add(Me.lblBanque)
        Me.gbxBanque.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxBanque.Location = New System.Drawing.Point(0, 71)
        Me.gbxBanque.Name = "gbxBanque"
        Me.gbxBanque.Size = New System.Drawing.Size(638, 209)
        Me.gbxBanque.TabIndex = 1
        '
        'btnListeBanques
        '
        Me.btnListeBanques.Image = Global.SuiteEntreprise.My.Resources.Resources.selection_find
        Me.btnListeBanques.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnListeBanques.Location = New System.Drawing.Point(574, 25)
        Me.btnListeBanques.Name = "btnListeBanques"
        Me.btnListeBanques.Size = New System.Drawing.Size(24, 24)
        Me.btnListeBanques.TabIndex = 1
        Me.btnListeBanques.ToolTip = "Afficher la liste des banques internationales"
        Me.btnListeBanques.ToolTipController = Me.ToolTipController1
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(638, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Banque"
        '
        'BoutonTooltip1
        '
        Me.BoutonTooltip1.ControlSuivant = Me.txtBIC
        Me.BoutonTooltip1.Image = CType(resources.GetObject("BoutonTooltip1.Image"), System.Drawing.Image)
        Me.BoutonTooltip1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BoutonTooltip1.Location = New System.Drawing.Point(109, 26)
        Me.BoutonTooltip1.Name = "BoutonTooltip1"
        Me.BoutonTooltip1.Size = New System.Drawing.Size(20, 22)
        Me.BoutonTooltip1.TabIndex = 999
        Me.BoutonTooltip1.TabStop = False
        Me.BoutonTooltip1.Texte = "BIC"
        Me.BoutonTooltip1.ToolTip = "Saisissez le BIC, le libellé de la banque apparaîtra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automatiquement si celu" & _
            "i-ci n'est pas déjà renseigné."
        '
        'txtnumFax
        '
        Me.txtnumFax.AutoriserCaractEspace = True
        Me.txtnumFax.AutoriserDecimales = False
        Me.txtnumFax.CharacterCasing = Nothing
        Me.txtnumFax.EditValue = ""
        Me.txtnumFax.Location = New System.Drawing.Point(130, 180)
        Me.txtnumFax.LongPartieEntiere = 0
        Me.txtnumFax.MaxLength = 20
        Me.txtnumFax.Name = "txtnumFax"
        Me.txtnumFax.NbDecimales = 0
        Me.txtnumFax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumFax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumFax.Properties.MaxLength = 20
        Me.txtnumFax.ReadOnlyTexte = False
        Me.txtnumFax.Size = New System.Drawing.Size(443, 20)
        Me.txtnumFax.TabIndex = 7
        Me.txtnumFax.TextAlign = ""
        '
        'lblFax
        '
        Me.lblFax.Location = New System.Drawing.Point(0, 183)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(18, 13)
        Me.lblFax.TabIndex = 999
        Me.lblFax.Text = "Fax"
        '
        'cboCodePaysBanque
        '
        Me.cboCodePaysBanque.AutoriserAutoCompletion = True
        Me.cboCodePaysBanque.AutoriserCaractAlpha = True
        Me.cboCodePaysBanque.AutoriserCaractEspace = True
        Me.cboCodePaysBanque.AutoriserCaractNonAlphaNum = True
        Me.cboCodePaysBanque.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboCodePaysBanque.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboCodePaysBanque.CausesValidation = False
        Me.cboCodePaysBanque.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboCodePaysBanque.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCodePaysBanque.DropDownWidth = 208
        Me.cboCodePaysBanque.Location = New System.Drawing.Point(130, 77)
        Me.cboCodePaysBanque.MaxDropDownItems = 6
        Me.cboCodePaysBanque.MaxLength = 24
        Me.cboCodePaysBanque.Name = "cboCodePaysBanque"
        Me.cboCodePaysBanque.Size = New System.Drawing.Size(443, 21)
        Me.cboCodePaysBanque.TabIndex = 3
        '
        'lblPays
        '
        Me.lblPays.Location = New System.Drawing.Point(0, 80)
        Me.lblPays.Name = "lblPays"
        Me.lblPays.Size = New System.Drawing.Size(32, 13)
        Me.lblPays.TabIndex = 999
        Me.lblPays.Text = "Pays *"
        '
        'txtAdresse3
        '
        Me.txtAdresse3.AutoriserCaractEspace = True
        Me.txtAdresse3.AutoriserCaractNonAlphaNum = True
        Me.txtAdresse3.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresse3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse3.CharacterCasing = Nothing
        Me.txtAdresse3.EditValue = ""
        Me.txtAdresse3.Location = New System.Drawing.Point(130, 154)
        Me.txtAdresse3.MaxLength = 35
        Me.txtAdresse3.Name = "txtAdresse3"
        Me.txtAdresse3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse3.Properties.MaxLength = 35
        Me.txtAdresse3.ReadOnlyTexte = False
        Me.txtAdresse3.Size = New System.Drawing.Size(443, 20)
        Me.txtAdresse3.TabIndex = 6
        Me.txtAdresse3.TextAlign = ""
        '
        'txtAdresse2
        '
        Me.txtAdresse2.AutoriserCaractEspace = True
        Me.txtAdresse2.AutoriserCaractNonAlphaNum = True
        Me.txtAdresse2.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresse2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse2.CharacterCasing = Nothing
        Me.txtAdresse2.EditValue = ""
        Me.txtAdresse2.Location = New System.Drawing.Point(130, 128)
        Me.txtAdresse2.MaxLength = 35
        Me.txtAdresse2.Name = "txtAdresse2"
        Me.txtAdresse2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse2.Properties.MaxLength = 35
        Me.txtAdresse2.ReadOnlyTexte = False
        Me.txtAdresse2.Size = New System.Drawing.Size(443, 20)
        Me.txtAdresse2.TabIndex = 5
        Me.txtAdresse2.TextAlign = ""
        '
        'txtAdresse1
        '
        Me.txtAdresse1.AutoriserCaractEspace = True
        Me.txtAdresse1.AutoriserCaractNonAlphaNum = True
        Me.txtAdresse1.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresse1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse1.CharacterCasing = Nothing
        Me.txtAdresse1.EditValue = ""
        Me.txtAdresse1.Location = New System.Drawing.Point(130, 102)
        Me.txtAdresse1.MaxLength = 35
        Me.txtAdresse1.Name = "txtAdresse1"
        Me.txtAdresse1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse1.Properties.MaxLength = 35
        Me.txtAdresse1.ReadOnlyTexte = False
        Me.txtAdresse1.Size = New System.Drawing.Size(443, 20)
        Me.txtAdresse1.TabIndex = 4
        Me.txtAdresse1.TextAlign = ""
        '
        'cbosBanque
        '
        Me.cbosBanque.AutoriserAutoCompletion = True
        Me.cbosBanque.AutoriserCaractAlpha = True
        Me.cbosBanque.AutoriserCaractEspace = True
        Me.cbosBanque.AutoriserCaractNonAlphaNum = True
        Me.cbosBanque.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosBanque.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosBanque.CausesValidation = False
        Me.cbosBanque.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosBanque.DropDownWidth = 272
        Me.cbosBanque.Location = New System.Drawing.Point(130, 27)
        Me.cbosBanque.MaxDropDownItems = 6
        Me.cbosBanque.MaxLength = 40
        Me.cbosBanque.Name = "cbosBanque"
        Me.cbosBanque.Size = New System.Drawing.Size(443, 21)
        Me.cbosBanque.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(0, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 999
        Me.Label2.Text = "Code BIC"
        '
        'lblAdresse
        '
        Me.lblAdresse.Location = New System.Drawing.Point(0, 106)
        Me.lblAdresse.Name = "lblAdresse"
        Me.lblAdresse.Size = New System.Drawing.Size(39, 13)
        Me.lblAdresse.TabIndex = 999
        Me.lblAdresse.Text = "Adresse"
        '
        'lblBanque
        '
        Me.lblBanque.Location = New System.Drawing.Point(0, 30)
        Me.lblBanque.Name = "lblBanque"
        Me.lblBanque.Size = New System.Drawing.Size(45, 13)
        Me.lblBanque.TabIndex = 999
        Me.lblBanque.Text = "Banque *"
        '
        'PanelSeparIntituleBanque
        '
        Me.PanelSeparIntituleBanque.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelSeparIntituleBanque.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSeparIntituleBanque.Location = New System.Drawing.Point(0, 62)
        Me.PanelSeparIntituleBanque.Name = "PanelSeparIntituleBanque"
        Me.PanelSeparIntituleBanque.Size = New System.Drawing.Size(638, 9)
        Me.PanelSeparIntituleBanque.TabIndex = 999
        '
        'pnlIntitule
        '
        Me.pnlIntitule.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIntitule.Controls.Add(Me.LookUpEditSociete)
        Me.pnlIntitule.Controls.Add(Me.btnNouvelleSociete)
        Me.pnlIntitule.Controls.Add(Me.lblIntituleSociete)
        Me.pnlIntitule.Controls.Add(Me.lblIntitule)
        Me.pnlIntitule.Controls.Add(Me.txtIntitule)
        Me.pnlIntitule.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlIntitule.Location = New System.Drawing.Point(0, 0)
        Me.pnlIntitule.Name = "pnlIntitule"
        Me.pnlIntitule.Size = New System.Drawing.Size(638, 62)
        Me.pnlIntitule.TabIndex = 0
        '
        'LookUpEditSociete
        '
        Me.LookUpEditSociete.Location = New System.Drawing.Point(130, 10)
        Me.LookUpEditSociete.Name = "LookUpEditSociete"
        Me.LookUpEditSociete.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditSociete.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SOC_NOM", "SOC_NOM")})
        Me.LookUpEditSociete.Properties.DisplayMember = "SOC_NOM"
        Me.LookUpEditSociete.Properties.NullText = "Veuillez sélectionner ou créer une société"
        Me.LookUpEditSociete.Properties.ShowFooter = False
        Me.LookUpEditSociete.Properties.ShowHeader = False
        Me.LookUpEditSociete.Properties.ValueMember = "SOC_CODE"
        Me.LookUpEditSociete.Size = New System.Drawing.Size(409, 20)
        Me.LookUpEditSociete.TabIndex = 1005
        Me.LookUpEditSociete.Visible = False
        '
        'btnNouvelleSociete
        '
        Me.btnNouvelleSociete.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.btnNouvelleSociete.Appearance.Options.UseFont = True
        Me.btnNouvelleSociete.Image = Global.SuiteEntreprise.My.Resources.Resources.window_add
        Me.btnNouvelleSociete.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnNouvelleSociete.Location = New System.Drawing.Point(549, 7)
        Me.btnNouvelleSociete.Name = "btnNouvelleSociete"
        Me.btnNouvelleSociete.Size = New System.Drawing.Size(24, 24)
        Me.btnNouvelleSociete.TabIndex = 1004
        Me.btnNouvelleSociete.TabStop = False
        Me.btnNouvelleSociete.Text = "Nouveau"
        Me.btnNouvelleSociete.Visible = False
        '
        'lblIntituleSociete
        '
        Me.lblIntituleSociete.Location = New System.Drawing.Point(0, 13)
        Me.lblIntituleSociete.Name = "lblIntituleSociete"
        Me.lblIntituleSociete.Size = New System.Drawing.Size(42, 13)
        Me.lblIntituleSociete.TabIndex = 1003
        Me.lblIntituleSociete.Text = "Société :"
        Me.lblIntituleSociete.Visible = False
        '
        'lblIntitule
        '
        Me.lblIntitule.Location = New System.Drawing.Point(0, 39)
        Me.lblIntitule.Name = "lblIntitule"
        Me.lblIntitule.Size = New System.Drawing.Size(96, 13)
        Me.lblIntitule.TabIndex = 999
        Me.lblIntitule.Text = "Intitulé du compte *"
        '
        'txtIntitule
        '
        Me.txtIntitule.AutoriserCaractEspace = True
        Me.txtIntitule.AutoriserCaractNonAlphaNum = True
        Me.txtIntitule.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIntitule.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIntitule.CharacterCasing = Nothing
        Me.txtIntitule.EditValue = ""
        Me.txtIntitule.Location = New System.Drawing.Point(130, 36)
        Me.txtIntitule.MaxLength = 20
        Me.txtIntitule.Name = "txtIntitule"
        Me.txtIntitule.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIntitule.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIntitule.Properties.MaxLength = 20
        Me.txtIntitule.ReadOnlyTexte = False
        Me.txtIntitule.Size = New System.Drawing.Size(443, 20)
        Me.txtIntitule.TabIndex = 0
        Me.txtIntitule.TextAlign = ""
        '
        'PanelBoutons
        '
        Me.PanelBoutons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBoutons.Controls.Add(Me.LabelControl4)
        Me.PanelBoutons.Controls.Add(Me.btnQuitter)
        Me.PanelBoutons.Controls.Add(Me.btnEnregistrer)
        Me.PanelBoutons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBoutons.Location = New System.Drawing.Point(4, 711)
        Me.PanelBoutons.Name = "PanelBoutons"
        Me.PanelBoutons.Size = New System.Drawing.Size(682, 40)
        Me.PanelBoutons.TabIndex = 999
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(682, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnQuitter.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitter.Appearance.Options.UseFont = True
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(538, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(104, 25)
        Me.btnQuitter.TabIndex = 1
        Me.btnQuitter.Text = "Quitter"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnregistrer.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnregistrer.Appearance.Options.UseFont = True
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(428, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(104, 25)
        Me.btnEnregistrer.TabIndex = 0
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.Icon = CType(resources.GetObject("ErrorProvider1.Icon"), System.Drawing.Icon)
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.PanelInfos)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(4, 4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(682, 707)
        Me.XtraScrollableControl1.TabIndex = 1000
        '
        'Appearance
        '
        Me.Appearance.Options.UseBackColor = True
        '
        'FormCompteDevise
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(690, 751)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.PanelBoutons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.LookAndFeel.SkinName = "Office 2007 Blue"
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormCompteDevise"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Compte"
        CType(Me.PanelInfos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInfos.ResumeLayout(False)
        CType(Me.gbxApplications, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxApplications.ResumeLayout(False)
        Me.gbxApplications.PerformLayout()
        CType(Me.TabApplicationsRattachees, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabApplicationsRattachees.ResumeLayout(False)
        Me.TabInternational.ResumeLayout(False)
        Me.TabInternational.PerformLayout()
        CType(Me.gbxCompteFrais, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCompteFrais.ResumeLayout(False)
        CType(Me.pnlCompteFrais, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCompteFrais.ResumeLayout(False)
        Me.pnlCompteFrais.PerformLayout()
        CType(Me.pnlIbanFrais, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlIbanFrais.ResumeLayout(False)
        CType(Me.txtIbanFrais10.Properties, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
