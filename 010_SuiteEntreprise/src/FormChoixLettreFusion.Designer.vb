<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormChoixLettreFusion
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelInfos = New DevExpress.XtraEditors.PanelControl
        Me.pnlLettre = New DevExpress.XtraEditors.PanelControl
        Me.gbxCible = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.radMail = New DevExpress.XtraEditors.CheckEdit
        Me.txtNomFichier = New ControlUtil.TextboxAlphaNum
        Me.btnCheminFichier = New DevExpress.XtraEditors.SimpleButton
        Me.radFichier = New DevExpress.XtraEditors.CheckEdit
        Me.radImprimante = New DevExpress.XtraEditors.CheckEdit
        Me.gbxChoixLettre = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.btnCreerLettre = New DevExpress.XtraEditors.SimpleButton
        Me.btnModifierLettre = New DevExpress.XtraEditors.SimpleButton
        Me.cboLettre = New ControlUtil.ComboAlphaNum
        Me.gbxCaracteristiques = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.txtType = New DevExpress.XtraEditors.TextEdit
        Me.lblType = New DevExpress.XtraEditors.LabelControl
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit
        Me.lblNombre = New DevExpress.XtraEditors.LabelControl
        Me.txtMontant = New DevExpress.XtraEditors.TextEdit
        Me.lblMontant = New DevExpress.XtraEditors.LabelControl
        Me.txtDateExecution = New DevExpress.XtraEditors.TextEdit
        Me.lblDateExecution = New DevExpress.XtraEditors.LabelControl
        Me.txtSociete = New DevExpress.XtraEditors.TextEdit
        Me.lblSociete = New DevExpress.XtraEditors.LabelControl
        Me.PanelBoutons = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.btnFusionner = New DevExpress.XtraEditors.SimpleButton
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        CType(Me.PanelInfos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInfos.SuspendLayout()
        CType(Me.pnlLettre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLettre.SuspendLayout()
        CType(Me.gbxCible, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCible.SuspendLayout()
        CType(Me.radMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomFichier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radFichier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radImprimante.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxChoixLettre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxChoixLettre.SuspendLayout()
        CType(Me.cboLettre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxCaracteristiques, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCaracteristiques.SuspendLayout()
        CType(Me.txtType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMontant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateExecution.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSociete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBoutons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBoutons.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelInfos
        '
        Me.PanelInfos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelInfos.Controls.Add(Me.pnlLettre)
        Me.PanelInfos.Controls.Add(Me.gbxCaracteristiques)
        Me.PanelInfos.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelInfos.Location = New System.Drawing.Point(4, 4)
        Me.PanelInfos.Name = "PanelInfos"
        Me.PanelInfos.Size = New System.Drawing.Size(636, 293)
        Me.PanelInfos.TabIndex = 0
        '
        'pnlLettre
        '
        Me.pnlLettre.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlLettre.Controls.Add(Me.gbxCible)
        Me.pnlLettre.Controls.Add(Me.gbxChoixLettre)
        Me.pnlLettre.Location = New System.Drawing.Point(35, 133)
        Me.pnlLettre.Name = "pnlLettre"
        Me.pnlLettre.Size = New System.Drawing.Size(562, 159)
        Me.pnlLettre.TabIndex = 1
        '
        'gbxCible
        '
        Me.gbxCible.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCible.Controls.Add(Me.LabelControl3)
        Me.gbxCible.Controls.Add(Me.radMail)
        Me.gbxCible.Controls.Add(Me.txtNomFichier)
        Me.gbxCible.Controls.Add(Me.btnCheminFichier)
        Me.gbxCible.Controls.Add(Me.radFichier)
        Me.gbxCible.Controls.Add(Me.radImprimante)
        Me.gbxCible.Location = New System.Drawing.Point(0, 62)
        Me.gbxCible.Name = "gbxCible"
        Me.gbxCible.Size = New System.Drawing.Size(562, 96)
        Me.gbxCible.TabIndex = 999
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
        Me.LabelControl3.Size = New System.Drawing.Size(562, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Cible de la fusion"
        '
        'radMail
        '
        Me.radMail.Location = New System.Drawing.Point(0, 75)
        Me.radMail.Name = "radMail"
        Me.radMail.Properties.Caption = "Mail"
        Me.radMail.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radMail.Properties.RadioGroupIndex = 1
        Me.radMail.Size = New System.Drawing.Size(104, 19)
        Me.radMail.TabIndex = 4
        Me.radMail.TabStop = False
        '
        'txtNomFichier
        '
        Me.txtNomFichier.AutoriserCaractEspace = True
        Me.txtNomFichier.AutoriserCaractNonAlphaNum = False
        Me.txtNomFichier.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtNomFichier.AutoriserCaractSpeciaux = New String() {"_", "\", ".", ":"}
        Me.txtNomFichier.CharacterCasing = "Upper"
        Me.txtNomFichier.EditValue = ""
        Me.txtNomFichier.Location = New System.Drawing.Point(93, 51)
        Me.txtNomFichier.MaxLength = 255
        Me.txtNomFichier.Name = "txtNomFichier"
        Me.txtNomFichier.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNomFichier.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomFichier.Properties.MaxLength = 255
        Me.txtNomFichier.ReadOnlyTexte = False
        Me.txtNomFichier.Size = New System.Drawing.Size(444, 20)
        Me.txtNomFichier.TabIndex = 2
        Me.txtNomFichier.TextAlign = ""
        Me.txtNomFichier.Visible = False
        '
        'btnCheminFichier
        '
        Me.btnCheminFichier.Location = New System.Drawing.Point(538, 49)
        Me.btnCheminFichier.Name = "btnCheminFichier"
        Me.btnCheminFichier.Size = New System.Drawing.Size(24, 24)
        Me.btnCheminFichier.TabIndex = 3
        Me.btnCheminFichier.Text = ">>"
        Me.btnCheminFichier.Visible = False
        '
        'radFichier
        '
        Me.radFichier.Location = New System.Drawing.Point(0, 51)
        Me.radFichier.Name = "radFichier"
        Me.radFichier.Properties.Caption = "Fichier"
        Me.radFichier.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radFichier.Properties.RadioGroupIndex = 1
        Me.radFichier.Size = New System.Drawing.Size(104, 19)
        Me.radFichier.TabIndex = 1
        Me.radFichier.TabStop = False
        '
        'radImprimante
        '
        Me.radImprimante.EditValue = True
        Me.radImprimante.Location = New System.Drawing.Point(0, 27)
        Me.radImprimante.Name = "radImprimante"
        Me.radImprimante.Properties.Caption = "Imprimante"
        Me.radImprimante.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radImprimante.Properties.RadioGroupIndex = 1
        Me.radImprimante.Size = New System.Drawing.Size(104, 19)
        Me.radImprimante.TabIndex = 0
        '
        'gbxChoixLettre
        '
        Me.gbxChoixLettre.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxChoixLettre.Controls.Add(Me.LabelControl2)
        Me.gbxChoixLettre.Controls.Add(Me.btnCreerLettre)
        Me.gbxChoixLettre.Controls.Add(Me.btnModifierLettre)
        Me.gbxChoixLettre.Controls.Add(Me.cboLettre)
        Me.gbxChoixLettre.Location = New System.Drawing.Point(0, 0)
        Me.gbxChoixLettre.Name = "gbxChoixLettre"
        Me.gbxChoixLettre.Size = New System.Drawing.Size(562, 56)
        Me.gbxChoixLettre.TabIndex = 999
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(562, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Choix de la lettre type *"
        '
        'btnCreerLettre
        '
        Me.btnCreerLettre.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreerLettre.Appearance.Options.UseFont = True
        Me.btnCreerLettre.Location = New System.Drawing.Point(474, 24)
        Me.btnCreerLettre.Name = "btnCreerLettre"
        Me.btnCreerLettre.Size = New System.Drawing.Size(88, 25)
        Me.btnCreerLettre.TabIndex = 1
        Me.btnCreerLettre.Text = "Créer"
        '
        'btnModifierLettre
        '
        Me.btnModifierLettre.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModifierLettre.Appearance.Options.UseFont = True
        Me.btnModifierLettre.Enabled = False
        Me.btnModifierLettre.Location = New System.Drawing.Point(377, 24)
        Me.btnModifierLettre.Name = "btnModifierLettre"
        Me.btnModifierLettre.Size = New System.Drawing.Size(88, 25)
        Me.btnModifierLettre.TabIndex = 2
        Me.btnModifierLettre.Text = "Modifier"
        '
        'cboLettre
        '
        Me.cboLettre.AutoriserAutoCompletion = False
        Me.cboLettre.AutoriserCaractAlpha = True
        Me.cboLettre.AutoriserCaractEspace = True
        Me.cboLettre.AutoriserCaractNonAlphaNum = True
        Me.cboLettre.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboLettre.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboLettre.CausesValidation = False
        Me.cboLettre.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboLettre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLettre.DropDownWidth = 280
        Me.cboLettre.Location = New System.Drawing.Point(0, 26)
        Me.cboLettre.MaxLength = 50
        Me.cboLettre.Name = "cboLettre"
        Me.cboLettre.Size = New System.Drawing.Size(371, 21)
        Me.cboLettre.TabIndex = 0
        '
        'gbxCaracteristiques
        '
        Me.gbxCaracteristiques.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxCaracteristiques.Appearance.Options.UseBackColor = True
        Me.gbxCaracteristiques.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCaracteristiques.Controls.Add(Me.LabelControl1)
        Me.gbxCaracteristiques.Controls.Add(Me.txtType)
        Me.gbxCaracteristiques.Controls.Add(Me.lblType)
        Me.gbxCaracteristiques.Controls.Add(Me.txtNombre)
        Me.gbxCaracteristiques.Controls.Add(Me.lblNombre)
        Me.gbxCaracteristiques.Controls.Add(Me.txtMontant)
        Me.gbxCaracteristiques.Controls.Add(Me.lblMontant)
        Me.gbxCaracteristiques.Controls.Add(Me.txtDateExecution)
        Me.gbxCaracteristiques.Controls.Add(Me.lblDateExecution)
        Me.gbxCaracteristiques.Controls.Add(Me.txtSociete)
        Me.gbxCaracteristiques.Controls.Add(Me.lblSociete)
        Me.gbxCaracteristiques.Location = New System.Drawing.Point(35, 20)
        Me.gbxCaracteristiques.Name = "gbxCaracteristiques"
        Me.gbxCaracteristiques.Size = New System.Drawing.Size(562, 107)
        Me.gbxCaracteristiques.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(562, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Caractéristiques de la remise"
        '
        'txtType
        '
        Me.txtType.Location = New System.Drawing.Point(410, 78)
        Me.txtType.Name = "txtType"
        Me.txtType.Properties.MaxLength = 35
        Me.txtType.Properties.ReadOnly = True
        Me.txtType.Size = New System.Drawing.Size(152, 20)
        Me.txtType.TabIndex = 4
        Me.txtType.TabStop = False
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(295, 81)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(91, 13)
        Me.lblType.TabIndex = 999
        Me.lblType.Text = "Type de virement :"
        '
        'txtNombre
        '
        Me.txtNombre.Location = New System.Drawing.Point(410, 52)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Properties.MaxLength = 35
        Me.txtNombre.Properties.ReadOnly = True
        Me.txtNombre.Size = New System.Drawing.Size(152, 20)
        Me.txtNombre.TabIndex = 3
        Me.txtNombre.TabStop = False
        '
        'lblNombre
        '
        Me.lblNombre.Location = New System.Drawing.Point(295, 55)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(109, 13)
        Me.lblNombre.TabIndex = 999
        Me.lblNombre.Text = "Nombre de virements :"
        '
        'txtMontant
        '
        Me.txtMontant.Location = New System.Drawing.Point(93, 78)
        Me.txtMontant.Name = "txtMontant"
        Me.txtMontant.Properties.MaxLength = 35
        Me.txtMontant.Properties.ReadOnly = True
        Me.txtMontant.Size = New System.Drawing.Size(152, 20)
        Me.txtMontant.TabIndex = 2
        Me.txtMontant.TabStop = False
        '
        'lblMontant
        '
        Me.lblMontant.Location = New System.Drawing.Point(0, 81)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(47, 13)
        Me.lblMontant.TabIndex = 999
        Me.lblMontant.Text = "Montant :"
        '
        'txtDateExecution
        '
        Me.txtDateExecution.Location = New System.Drawing.Point(93, 52)
        Me.txtDateExecution.Name = "txtDateExecution"
        Me.txtDateExecution.Properties.MaxLength = 35
        Me.txtDateExecution.Properties.ReadOnly = True
        Me.txtDateExecution.Size = New System.Drawing.Size(152, 20)
        Me.txtDateExecution.TabIndex = 1
        Me.txtDateExecution.TabStop = False
        '
        'lblDateExecution
        '
        Me.lblDateExecution.Location = New System.Drawing.Point(0, 55)
        Me.lblDateExecution.Name = "lblDateExecution"
        Me.lblDateExecution.Size = New System.Drawing.Size(87, 13)
        Me.lblDateExecution.TabIndex = 999
        Me.lblDateExecution.Text = "Date de création :"
        '
        'txtSociete
        '
        Me.txtSociete.Location = New System.Drawing.Point(93, 26)
        Me.txtSociete.Name = "txtSociete"
        Me.txtSociete.Properties.MaxLength = 35
        Me.txtSociete.Properties.ReadOnly = True
        Me.txtSociete.Size = New System.Drawing.Size(152, 20)
        Me.txtSociete.TabIndex = 0
        Me.txtSociete.TabStop = False
        '
        'lblSociete
        '
        Me.lblSociete.Location = New System.Drawing.Point(0, 27)
        Me.lblSociete.Name = "lblSociete"
        Me.lblSociete.Size = New System.Drawing.Size(42, 13)
        Me.lblSociete.TabIndex = 999
        Me.lblSociete.Text = "Société :"
        '
        'PanelBoutons
        '
        Me.PanelBoutons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBoutons.Controls.Add(Me.LabelControl4)
        Me.PanelBoutons.Controls.Add(Me.btnQuitter)
        Me.PanelBoutons.Controls.Add(Me.btnFusionner)
        Me.PanelBoutons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBoutons.Location = New System.Drawing.Point(4, 297)
        Me.PanelBoutons.Name = "PanelBoutons"
        Me.PanelBoutons.Size = New System.Drawing.Size(636, 40)
        Me.PanelBoutons.TabIndex = 999
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(-122, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(852, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnQuitter
        '
        Me.btnQuitter.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitter.Appearance.Options.UseFont = True
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(509, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(88, 24)
        Me.btnQuitter.TabIndex = 999
        Me.btnQuitter.Text = "Quitter"
        '
        'btnFusionner
        '
        Me.btnFusionner.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFusionner.Appearance.Options.UseFont = True
        Me.btnFusionner.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnFusionner.Enabled = False
        Me.btnFusionner.Location = New System.Drawing.Point(415, 9)
        Me.btnFusionner.Name = "btnFusionner"
        Me.btnFusionner.Size = New System.Drawing.Size(88, 24)
        Me.btnFusionner.TabIndex = 0
        Me.btnFusionner.Text = "Fusionner"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "rtf"
        Me.SaveFileDialog1.Filter = "Fichiers RTF|*.rtf"
        Me.SaveFileDialog1.RestoreDirectory = True
        Me.SaveFileDialog1.ShowHelp = True
        Me.SaveFileDialog1.Title = "Fichier pour enregistrer la lettre."
        '
        'FormChoixLettreFusion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(644, 337)
        Me.Controls.Add(Me.PanelBoutons)
        Me.Controls.Add(Me.PanelInfos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormChoixLettreFusion"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lettres d'accompagnement"
        CType(Me.PanelInfos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInfos.ResumeLayout(False)
        CType(Me.pnlLettre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLettre.ResumeLayout(False)
        CType(Me.gbxCible, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCible.ResumeLayout(False)
        CType(Me.radMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomFichier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radFichier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radImprimante.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxChoixLettre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxChoixLettre.ResumeLayout(False)
        CType(Me.cboLettre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxCaracteristiques, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCaracteristiques.ResumeLayout(False)
        Me.gbxCaracteristiques.PerformLayout()
        CType(Me.txtType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMontant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateExecution.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSociete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBoutons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBoutons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelInfos As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelBoutons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxCaracteristiques As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblSociete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlLettre As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gbxChoixLettre As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cboLettre As ControlUtil.ComboAlphaNum
    Friend WithEvents btnFusionner As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtSociete As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDateExecution As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDateExecution As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMontant As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblNombre As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNombre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnModifierLettre As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCreerLettre As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCheminFichier As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents radFichier As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radImprimante As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gbxCible As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtNomFichier As ControlUtil.TextboxAlphaNum
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents radMail As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
End Class
