<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormReleveInitCompte
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelInfos = New DevExpress.XtraEditors.PanelControl
        Me.gbxSociete = New DevExpress.XtraEditors.PanelControl
        Me.cboSociete = New ControlUtil.ComboAlphaNum
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.gbxCompteBancaire = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.txtBanque = New ControlUtil.TextboxAlphaNum
        Me.cboIntitule = New ControlUtil.ComboAlphaNum
        Me.txtnumRib1 = New ControlUtil.TextboxNum
        Me.txtnumRib2 = New ControlUtil.TextboxNum
        Me.txtRib3 = New ControlUtil.TextboxAlphaNum
        Me.txtnumRib4 = New ControlUtil.TextboxNum
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        Me.txtAgence = New ControlUtil.TextboxAlphaNum
        Me.lblAgence = New DevExpress.XtraEditors.LabelControl
        Me.lblRib = New DevExpress.XtraEditors.LabelControl
        Me.lblIntitule = New DevExpress.XtraEditors.LabelControl
        Me.PanelBoutons = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnToutInitialiser = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.btnInitialiser = New DevExpress.XtraEditors.SimpleButton
        CType(Me.PanelInfos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInfos.SuspendLayout()
        CType(Me.gbxSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxSociete.SuspendLayout()
        CType(Me.cboSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCompteBancaire.SuspendLayout()
        CType(Me.txtBanque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboIntitule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRib3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAgence.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PanelInfos.Size = New System.Drawing.Size(393, 198)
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
        Me.gbxSociete.Size = New System.Drawing.Size(393, 51)
        Me.gbxSociete.TabIndex = 0
        '
        'cboSociete
        '
        Me.cboSociete.AutoriserCaractAlpha = True
        Me.cboSociete.AutoriserCaractEspace = True
        Me.cboSociete.AutoriserCaractNonAlphaNum = True
        Me.cboSociete.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboSociete.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboSociete.CausesValidation = False
        Me.cboSociete.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboSociete.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSociete.DropDownWidth = 319
        Me.cboSociete.Items.AddRange(New Object() {"aaa", "bbb"})
        Me.cboSociete.Location = New System.Drawing.Point(74, 27)
        Me.cboSociete.MaxLength = 35
        Me.cboSociete.Name = "cboSociete"
        Me.cboSociete.Size = New System.Drawing.Size(319, 20)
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
        Me.LabelControl2.Size = New System.Drawing.Size(393, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Société"
        '
        'gbxCompteBancaire
        '
        Me.gbxCompteBancaire.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxCompteBancaire.Appearance.Options.UseBackColor = True
        Me.gbxCompteBancaire.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCompteBancaire.Controls.Add(Me.LabelControl1)
        Me.gbxCompteBancaire.Controls.Add(Me.txtBanque)
        Me.gbxCompteBancaire.Controls.Add(Me.cboIntitule)
        Me.gbxCompteBancaire.Controls.Add(Me.txtnumRib1)
        Me.gbxCompteBancaire.Controls.Add(Me.txtnumRib2)
        Me.gbxCompteBancaire.Controls.Add(Me.txtRib3)
        Me.gbxCompteBancaire.Controls.Add(Me.txtnumRib4)
        Me.gbxCompteBancaire.Controls.Add(Me.Label1)
        Me.gbxCompteBancaire.Controls.Add(Me.txtAgence)
        Me.gbxCompteBancaire.Controls.Add(Me.lblAgence)
        Me.gbxCompteBancaire.Controls.Add(Me.lblRib)
        Me.gbxCompteBancaire.Controls.Add(Me.lblIntitule)
        Me.gbxCompteBancaire.Location = New System.Drawing.Point(0, 57)
        Me.gbxCompteBancaire.Name = "gbxCompteBancaire"
        Me.gbxCompteBancaire.Size = New System.Drawing.Size(393, 131)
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
        Me.LabelControl1.Size = New System.Drawing.Size(393, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Compte bancaire"
        '
        'txtBanque
        '
        Me.txtBanque.AutoriserCaractEspace = True
        Me.txtBanque.AutoriserCaractNonAlphaNum = True
        Me.txtBanque.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtBanque.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtBanque.CharacterCasing = "Upper"
        Me.txtBanque.EditValue = ""
        Me.txtBanque.Location = New System.Drawing.Point(74, 102)
        Me.txtBanque.MaxLength = 24
        Me.txtBanque.Name = "txtBanque"
        Me.txtBanque.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtBanque.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBanque.Properties.MaxLength = 24
        Me.txtBanque.Properties.ReadOnly = True
        Me.txtBanque.ReadOnlyTexte = True
        Me.txtBanque.Size = New System.Drawing.Size(319, 20)
        Me.txtBanque.TabIndex = 6
        Me.txtBanque.TextAlign = ""
        '
        'cboIntitule
        '
        Me.cboIntitule.AutoriserCaractAlpha = True
        Me.cboIntitule.AutoriserCaractEspace = True
        Me.cboIntitule.AutoriserCaractNonAlphaNum = True
        Me.cboIntitule.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboIntitule.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboIntitule.CausesValidation = False
        Me.cboIntitule.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboIntitule.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIntitule.DropDownWidth = 288
        Me.cboIntitule.Enabled = False
        Me.cboIntitule.Location = New System.Drawing.Point(74, 24)
        Me.cboIntitule.MaxLength = 40
        Me.cboIntitule.Name = "cboIntitule"
        Me.cboIntitule.Size = New System.Drawing.Size(319, 20)
        Me.cboIntitule.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        Me.cboIntitule.TabIndex = 0
        '
        'txtnumRib1
        '
        Me.txtnumRib1.AutoriserCaractEspace = False
        Me.txtnumRib1.AutoriserDecimales = False
        Me.txtnumRib1.CharacterCasing = "Upper"
        Me.txtnumRib1.EditValue = ""
        Me.txtnumRib1.Location = New System.Drawing.Point(74, 50)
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
        Me.txtnumRib2.Location = New System.Drawing.Point(122, 50)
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
        Me.txtRib3.Location = New System.Drawing.Point(170, 50)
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
        Me.txtnumRib4.Location = New System.Drawing.Point(369, 50)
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
        Me.Label1.Location = New System.Drawing.Point(10, 105)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "Banque"
        '
        'txtAgence
        '
        Me.txtAgence.AutoriserCaractEspace = True
        Me.txtAgence.AutoriserCaractNonAlphaNum = True
        Me.txtAgence.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAgence.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAgence.CharacterCasing = "Upper"
        Me.txtAgence.EditValue = ""
        Me.txtAgence.Location = New System.Drawing.Point(74, 76)
        Me.txtAgence.MaxLength = 24
        Me.txtAgence.Name = "txtAgence"
        Me.txtAgence.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAgence.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAgence.Properties.MaxLength = 24
        Me.txtAgence.Properties.ReadOnly = True
        Me.txtAgence.ReadOnlyTexte = True
        Me.txtAgence.Size = New System.Drawing.Size(319, 20)
        Me.txtAgence.TabIndex = 5
        Me.txtAgence.TextAlign = ""
        '
        'lblAgence
        '
        Me.lblAgence.Location = New System.Drawing.Point(10, 79)
        Me.lblAgence.Name = "lblAgence"
        Me.lblAgence.Size = New System.Drawing.Size(36, 13)
        Me.lblAgence.TabIndex = 999
        Me.lblAgence.Text = "Agence"
        '
        'lblRib
        '
        Me.lblRib.Location = New System.Drawing.Point(10, 53)
        Me.lblRib.Name = "lblRib"
        Me.lblRib.Size = New System.Drawing.Size(17, 13)
        Me.lblRib.TabIndex = 999
        Me.lblRib.Text = "RIB"
        '
        'lblIntitule
        '
        Me.lblIntitule.Location = New System.Drawing.Point(10, 27)
        Me.lblIntitule.Name = "lblIntitule"
        Me.lblIntitule.Size = New System.Drawing.Size(58, 13)
        Me.lblIntitule.TabIndex = 999
        Me.lblIntitule.Text = "Domiciliation"
        '
        'PanelBoutons
        '
        Me.PanelBoutons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBoutons.Controls.Add(Me.LabelControl4)
        Me.PanelBoutons.Controls.Add(Me.btnToutInitialiser)
        Me.PanelBoutons.Controls.Add(Me.btnAnnuler)
        Me.PanelBoutons.Controls.Add(Me.btnInitialiser)
        Me.PanelBoutons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBoutons.Location = New System.Drawing.Point(4, 224)
        Me.PanelBoutons.Name = "PanelBoutons"
        Me.PanelBoutons.Size = New System.Drawing.Size(432, 40)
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
        Me.LabelControl4.Size = New System.Drawing.Size(432, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnToutInitialiser
        '
        Me.btnToutInitialiser.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnToutInitialiser.Appearance.Options.UseFont = True
        Me.btnToutInitialiser.Location = New System.Drawing.Point(84, 9)
        Me.btnToutInitialiser.Name = "btnToutInitialiser"
        Me.btnToutInitialiser.Size = New System.Drawing.Size(104, 24)
        Me.btnToutInitialiser.TabIndex = 0
        Me.btnToutInitialiser.Text = "Tout Initialiser"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnuler.Appearance.Options.UseFont = True
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(304, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(104, 24)
        Me.btnAnnuler.TabIndex = 2
        Me.btnAnnuler.Text = "Annuler"
        '
        'btnInitialiser
        '
        Me.btnInitialiser.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInitialiser.Appearance.Options.UseFont = True
        Me.btnInitialiser.Location = New System.Drawing.Point(194, 9)
        Me.btnInitialiser.Name = "btnInitialiser"
        Me.btnInitialiser.Size = New System.Drawing.Size(104, 24)
        Me.btnInitialiser.TabIndex = 1
        Me.btnInitialiser.Text = "Initialiser"
        '
        'FormReleveInitCompte
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnAnnuler
        Me.ClientSize = New System.Drawing.Size(440, 264)
        Me.Controls.Add(Me.PanelBoutons)
        Me.Controls.Add(Me.PanelInfos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormReleveInitCompte"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Initialisation d'un compte bancaire"
        CType(Me.PanelInfos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInfos.ResumeLayout(False)
        CType(Me.gbxSociete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxSociete.ResumeLayout(False)
        CType(Me.cboSociete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCompteBancaire.ResumeLayout(False)
        Me.gbxCompteBancaire.PerformLayout()
        CType(Me.txtBanque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboIntitule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRib3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAgence.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBoutons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBoutons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelInfos As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelBoutons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gbxCompteBancaire As DevExpress.XtraEditors.PanelControl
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
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnInitialiser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnToutInitialiser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboIntitule As ControlUtil.ComboAlphaNum
    Friend WithEvents txtBanque As ControlUtil.TextboxAlphaNum
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
End Class
