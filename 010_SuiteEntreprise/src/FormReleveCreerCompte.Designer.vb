<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormReleveCreerCompte
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.PanelInfos = New DevExpress.XtraEditors.PanelControl
        Me.gbxSociete = New DevExpress.XtraEditors.PanelControl
        Me.cboSociete = New ControlUtil.ComboAlphaNum
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.gbxCompteBancaire = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.cboBanque = New ControlUtil.ComboAlphaNum
        Me.txtBanque = New ControlUtil.TextboxAlphaNum
        Me.txtnumRib1 = New ControlUtil.TextboxNum
        Me.txtnumRib2 = New ControlUtil.TextboxNum
        Me.txtRib3 = New ControlUtil.TextboxAlphaNum
        Me.txtnumRib4 = New ControlUtil.TextboxNum
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        Me.txtAgence = New ControlUtil.TextboxAlphaNum
        Me.txtIntitule = New ControlUtil.TextboxAlphaNum
        Me.lblAgence = New DevExpress.XtraEditors.LabelControl
        Me.lblRib = New DevExpress.XtraEditors.LabelControl
        Me.lblIntitule = New DevExpress.XtraEditors.LabelControl
        Me.PanelBoutons = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.btnNouvelleSociete = New DevExpress.XtraEditors.SimpleButton
        CType(Me.PanelInfos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInfos.SuspendLayout()
        CType(Me.gbxSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxSociete.SuspendLayout()
        CType(Me.cboSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCompteBancaire.SuspendLayout()
        CType(Me.cboBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBanque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRib3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAgence.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIntitule.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBoutons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBoutons.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelInfos
        '
        Me.PanelInfos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelInfos.Controls.Add(Me.gbxSociete)
        Me.PanelInfos.Controls.Add(Me.gbxCompteBancaire)
        Me.PanelInfos.Location = New System.Drawing.Point(19, 19)
        Me.PanelInfos.Name = "PanelInfos"
        Me.PanelInfos.Size = New System.Drawing.Size(432, 196)
        Me.PanelInfos.TabIndex = 0
        '
        'gbxSociete
        '
        Me.gbxSociete.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxSociete.Appearance.Options.UseBackColor = True
        Me.gbxSociete.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxSociete.Controls.Add(Me.cboSociete)
        Me.gbxSociete.Controls.Add(Me.LabelControl2)
        Me.gbxSociete.Location = New System.Drawing.Point(0, 0)
        Me.gbxSociete.Name = "gbxSociete"
        Me.gbxSociete.Size = New System.Drawing.Size(447, 51)
        Me.gbxSociete.TabIndex = 0
        '
        'cboSociete
        '
        Me.cboSociete.AutoriserAutoCompletion = False
        Me.cboSociete.AutoriserCaractAlpha = True
        Me.cboSociete.AutoriserCaractEspace = True
        Me.cboSociete.AutoriserCaractNonAlphaNum = True
        Me.cboSociete.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboSociete.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboSociete.CausesValidation = False
        Me.cboSociete.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboSociete.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSociete.DropDownWidth = 319
        Me.cboSociete.Location = New System.Drawing.Point(83, 27)
        Me.cboSociete.MaxLength = 35
        Me.cboSociete.Name = "cboSociete"
        Me.cboSociete.Size = New System.Drawing.Size(319, 21)
        Me.cboSociete.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        Me.cboSociete.TabIndex = 0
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
        Me.LabelControl2.Size = New System.Drawing.Size(447, 13)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Société *"
        '
        'gbxCompteBancaire
        '
        Me.gbxCompteBancaire.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxCompteBancaire.Appearance.Options.UseBackColor = True
        Me.gbxCompteBancaire.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCompteBancaire.Controls.Add(Me.LabelControl1)
        Me.gbxCompteBancaire.Controls.Add(Me.cboBanque)
        Me.gbxCompteBancaire.Controls.Add(Me.txtBanque)
        Me.gbxCompteBancaire.Controls.Add(Me.txtnumRib1)
        Me.gbxCompteBancaire.Controls.Add(Me.txtnumRib2)
        Me.gbxCompteBancaire.Controls.Add(Me.txtRib3)
        Me.gbxCompteBancaire.Controls.Add(Me.txtnumRib4)
        Me.gbxCompteBancaire.Controls.Add(Me.Label1)
        Me.gbxCompteBancaire.Controls.Add(Me.txtAgence)
        Me.gbxCompteBancaire.Controls.Add(Me.txtIntitule)
        Me.gbxCompteBancaire.Controls.Add(Me.lblAgence)
        Me.gbxCompteBancaire.Controls.Add(Me.lblRib)
        Me.gbxCompteBancaire.Controls.Add(Me.lblIntitule)
        Me.gbxCompteBancaire.Location = New System.Drawing.Point(0, 57)
        Me.gbxCompteBancaire.Name = "gbxCompteBancaire"
        Me.gbxCompteBancaire.Size = New System.Drawing.Size(447, 138)
        Me.gbxCompteBancaire.TabIndex = 1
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
        Me.LabelControl1.Size = New System.Drawing.Size(447, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Compte bancaire"
        '
        'cboBanque
        '
        Me.cboBanque.AutoriserAutoCompletion = False
        Me.cboBanque.AutoriserCaractAlpha = True
        Me.cboBanque.AutoriserCaractEspace = True
        Me.cboBanque.AutoriserCaractNonAlphaNum = True
        Me.cboBanque.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboBanque.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboBanque.CausesValidation = False
        Me.cboBanque.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboBanque.DropDownWidth = 288
        Me.cboBanque.Items.AddRange(New Object() {"aaa", "bbb"})
        Me.cboBanque.Location = New System.Drawing.Point(83, 105)
        Me.cboBanque.MaxLength = 40
        Me.cboBanque.Name = "cboBanque"
        Me.cboBanque.Size = New System.Drawing.Size(319, 21)
        Me.cboBanque.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        Me.cboBanque.TabIndex = 6
        '
        'txtBanque
        '
        Me.txtBanque.AutoriserCaractEspace = True
        Me.txtBanque.AutoriserCaractNonAlphaNum = True
        Me.txtBanque.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtBanque.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtBanque.CharacterCasing = "Upper"
        Me.txtBanque.EditValue = ""
        Me.txtBanque.Location = New System.Drawing.Point(83, 105)
        Me.txtBanque.MaxLength = 40
        Me.txtBanque.Name = "txtBanque"
        Me.txtBanque.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtBanque.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBanque.Properties.MaxLength = 40
        Me.txtBanque.ReadOnlyTexte = False
        Me.txtBanque.Size = New System.Drawing.Size(319, 20)
        Me.txtBanque.TabIndex = 999
        Me.txtBanque.TextAlign = ""
        '
        'txtnumRib1
        '
        Me.txtnumRib1.AutoriserCaractEspace = False
        Me.txtnumRib1.AutoriserDecimales = False
        Me.txtnumRib1.CharacterCasing = "Upper"
        Me.txtnumRib1.EditValue = ""
        Me.txtnumRib1.Location = New System.Drawing.Point(83, 53)
        Me.txtnumRib1.LongPartieEntiere = 0
        Me.txtnumRib1.MaxLength = 5
        Me.txtnumRib1.Name = "txtnumRib1"
        Me.txtnumRib1.NbDecimales = 0
        Me.txtnumRib1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumRib1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumRib1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumRib1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumRib1.Properties.MaxLength = 5
        Me.txtnumRib1.Properties.ReadOnly = True
        Me.txtnumRib1.ReadOnlyTexte = True
        Me.txtnumRib1.Size = New System.Drawing.Size(48, 20)
        Me.txtnumRib1.TabIndex = 1
        Me.txtnumRib1.TabStop = False
        Me.txtnumRib1.TextAlign = "Center"
        '
        'txtnumRib2
        '
        Me.txtnumRib2.AutoriserCaractEspace = False
        Me.txtnumRib2.AutoriserDecimales = False
        Me.txtnumRib2.CharacterCasing = "Upper"
        Me.txtnumRib2.EditValue = ""
        Me.txtnumRib2.Location = New System.Drawing.Point(131, 53)
        Me.txtnumRib2.LongPartieEntiere = 0
        Me.txtnumRib2.MaxLength = 5
        Me.txtnumRib2.Name = "txtnumRib2"
        Me.txtnumRib2.NbDecimales = 0
        Me.txtnumRib2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumRib2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumRib2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumRib2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumRib2.Properties.MaxLength = 5
        Me.txtnumRib2.Properties.ReadOnly = True
        Me.txtnumRib2.ReadOnlyTexte = True
        Me.txtnumRib2.Size = New System.Drawing.Size(48, 20)
        Me.txtnumRib2.TabIndex = 2
        Me.txtnumRib2.TabStop = False
        Me.txtnumRib2.TextAlign = "Center"
        '
        'txtRib3
        '
        Me.txtRib3.AutoriserCaractEspace = False
        Me.txtRib3.AutoriserCaractNonAlphaNum = False
        Me.txtRib3.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRib3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRib3.CharacterCasing = "Upper"
        Me.txtRib3.EditValue = ""
        Me.txtRib3.Location = New System.Drawing.Point(179, 53)
        Me.txtRib3.MaxLength = 11
        Me.txtRib3.Name = "txtRib3"
        Me.txtRib3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRib3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRib3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtRib3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRib3.Properties.MaxLength = 11
        Me.txtRib3.Properties.ReadOnly = True
        Me.txtRib3.ReadOnlyTexte = True
        Me.txtRib3.Size = New System.Drawing.Size(199, 20)
        Me.txtRib3.TabIndex = 3
        Me.txtRib3.TabStop = False
        Me.txtRib3.TextAlign = "Center"
        '
        'txtnumRib4
        '
        Me.txtnumRib4.AutoriserCaractEspace = False
        Me.txtnumRib4.AutoriserDecimales = False
        Me.txtnumRib4.CharacterCasing = "Upper"
        Me.txtnumRib4.EditValue = ""
        Me.txtnumRib4.Location = New System.Drawing.Point(378, 53)
        Me.txtnumRib4.LongPartieEntiere = 0
        Me.txtnumRib4.MaxLength = 2
        Me.txtnumRib4.Name = "txtnumRib4"
        Me.txtnumRib4.NbDecimales = 0
        Me.txtnumRib4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumRib4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumRib4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumRib4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumRib4.Properties.MaxLength = 2
        Me.txtnumRib4.Properties.ReadOnly = True
        Me.txtnumRib4.ReadOnlyTexte = True
        Me.txtnumRib4.Size = New System.Drawing.Size(24, 20)
        Me.txtnumRib4.TabIndex = 4
        Me.txtnumRib4.TabStop = False
        Me.txtnumRib4.TextAlign = "Center"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 108)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "Banque *"
        '
        'txtAgence
        '
        Me.txtAgence.AutoriserCaractEspace = True
        Me.txtAgence.AutoriserCaractNonAlphaNum = True
        Me.txtAgence.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAgence.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAgence.CharacterCasing = "Upper"
        Me.txtAgence.EditValue = ""
        Me.txtAgence.Location = New System.Drawing.Point(83, 79)
        Me.txtAgence.MaxLength = 24
        Me.txtAgence.Name = "txtAgence"
        Me.txtAgence.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAgence.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAgence.Properties.MaxLength = 24
        Me.txtAgence.ReadOnlyTexte = False
        Me.txtAgence.Size = New System.Drawing.Size(319, 20)
        Me.txtAgence.TabIndex = 5
        Me.txtAgence.TextAlign = ""
        '
        'txtIntitule
        '
        Me.txtIntitule.AutoriserCaractEspace = True
        Me.txtIntitule.AutoriserCaractNonAlphaNum = True
        Me.txtIntitule.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIntitule.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIntitule.CharacterCasing = "Upper"
        Me.txtIntitule.EditValue = ""
        Me.txtIntitule.Location = New System.Drawing.Point(83, 27)
        Me.txtIntitule.MaxLength = 20
        Me.txtIntitule.Name = "txtIntitule"
        Me.txtIntitule.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIntitule.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIntitule.Properties.MaxLength = 20
        Me.txtIntitule.ReadOnlyTexte = False
        Me.txtIntitule.Size = New System.Drawing.Size(319, 20)
        Me.txtIntitule.TabIndex = 0
        Me.txtIntitule.TextAlign = ""
        '
        'lblAgence
        '
        Me.lblAgence.Location = New System.Drawing.Point(10, 82)
        Me.lblAgence.Name = "lblAgence"
        Me.lblAgence.Size = New System.Drawing.Size(45, 13)
        Me.lblAgence.TabIndex = 999
        Me.lblAgence.Text = "Agence *"
        '
        'lblRib
        '
        Me.lblRib.Location = New System.Drawing.Point(10, 56)
        Me.lblRib.Name = "lblRib"
        Me.lblRib.Size = New System.Drawing.Size(48, 13)
        Me.lblRib.TabIndex = 999
        Me.lblRib.Text = "RIB (EUR)"
        '
        'lblIntitule
        '
        Me.lblIntitule.Location = New System.Drawing.Point(10, 30)
        Me.lblIntitule.Name = "lblIntitule"
        Me.lblIntitule.Size = New System.Drawing.Size(67, 13)
        Me.lblIntitule.TabIndex = 999
        Me.lblIntitule.Text = "Domiciliation *"
        '
        'PanelBoutons
        '
        Me.PanelBoutons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBoutons.Controls.Add(Me.LabelControl4)
        Me.PanelBoutons.Controls.Add(Me.btnQuitter)
        Me.PanelBoutons.Controls.Add(Me.btnEnregistrer)
        Me.PanelBoutons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBoutons.Location = New System.Drawing.Point(4, 214)
        Me.PanelBoutons.Name = "PanelBoutons"
        Me.PanelBoutons.Size = New System.Drawing.Size(461, 40)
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
        Me.LabelControl4.Size = New System.Drawing.Size(461, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnQuitter
        '
        Me.btnQuitter.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitter.Appearance.Options.UseFont = True
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(240, 6)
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
        Me.btnEnregistrer.Location = New System.Drawing.Point(120, 6)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(104, 25)
        Me.btnEnregistrer.TabIndex = 0
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'btnNouvelleSociete
        '
        Me.btnNouvelleSociete.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.btnNouvelleSociete.Appearance.Options.UseFont = True
        Me.btnNouvelleSociete.Image = My.Resources.Resources.window_add
        Me.btnNouvelleSociete.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnNouvelleSociete.Location = New System.Drawing.Point(427, 43)
        Me.btnNouvelleSociete.Name = "btnNouvelleSociete"
        Me.btnNouvelleSociete.Size = New System.Drawing.Size(24, 24)
        Me.btnNouvelleSociete.TabIndex = 1000
        Me.btnNouvelleSociete.TabStop = False
        Me.btnNouvelleSociete.Text = "Nouveau"
        '
        'FormReleveCreerCompte
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(469, 254)
        Me.Controls.Add(Me.btnNouvelleSociete)
        Me.Controls.Add(Me.PanelBoutons)
        Me.Controls.Add(Me.PanelInfos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormReleveCreerCompte"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Création d'un compte bancaire"
        CType(Me.PanelInfos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInfos.ResumeLayout(False)
        CType(Me.gbxSociete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxSociete.ResumeLayout(False)
        CType(Me.cboSociete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCompteBancaire.ResumeLayout(False)
        Me.gbxCompteBancaire.PerformLayout()
        CType(Me.cboBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBanque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRib3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAgence.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIntitule.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBoutons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBoutons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelInfos As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelBoutons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxCompteBancaire As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtIntitule As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblIntitule As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAgence As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRib As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAgence As ControlUtil.TextboxAlphaNum
    Friend WithEvents gbxSociete As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtnumRib1 As ControlUtil.TextboxNum
    Friend WithEvents txtnumRib2 As ControlUtil.TextboxNum
    Friend WithEvents txtRib3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtnumRib4 As ControlUtil.TextboxNum
    Friend WithEvents cboSociete As ControlUtil.ComboAlphaNum
    Friend WithEvents txtBanque As ControlUtil.TextboxAlphaNum
    Friend WithEvents cboBanque As ControlUtil.ComboAlphaNum
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnNouvelleSociete As DevExpress.XtraEditors.SimpleButton
End Class
