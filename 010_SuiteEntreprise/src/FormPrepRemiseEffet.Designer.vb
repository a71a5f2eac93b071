<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPrepRemiseEffet
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbxCaracteristiques = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.dtpDateRemise = New ControlUtil.DateEditSuite
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl
        Me.txtEmetteur = New DevExpress.XtraEditors.TextEdit
        Me.txtnumRib4 = New ControlUtil.TextboxNum
        Me.txtnumRib2 = New ControlUtil.TextboxNum
        Me.txtnumRib1 = New ControlUtil.TextboxNum
        Me.txtRib3 = New ControlUtil.TextboxAlphaNum
        Me.cboCompte = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.cboTypeRemise = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.txtSociete = New DevExpress.XtraEditors.TextEdit
        Me.lblEmetteur = New DevExpress.XtraEditors.LabelControl
        Me.lblRib = New DevExpress.XtraEditors.LabelControl
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl
        Me.lblTypeRemise = New DevExpress.XtraEditors.LabelControl
        Me.lblDateRemise = New DevExpress.XtraEditors.LabelControl
        Me.lblMontant = New DevExpress.XtraEditors.LabelControl
        Me.lblSociete = New DevExpress.XtraEditors.LabelControl
        Me.gbxOptions = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.dtpDateValeur = New ControlUtil.DateEditSuite
        Me.txtRefRemise = New ControlUtil.TextboxAlphaNum
        Me.cboTypeCession = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.lblTypeCession = New DevExpress.XtraEditors.LabelControl
        Me.lblRefRemise = New DevExpress.XtraEditors.LabelControl
        Me.chkDateValeur = New DevExpress.XtraEditors.CheckEdit
        Me.chkRemiseEcheance = New DevExpress.XtraEditors.CheckEdit
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton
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
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        CType(Me.gbxCaracteristiques, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCaracteristiques.SuspendLayout()
        CType(Me.dtpDateRemise.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateRemise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmetteur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRib3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTypeRemise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSociete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxOptions.SuspendLayout()
        CType(Me.dtpDateValeur.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateValeur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefRemise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTypeCession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDateValeur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRemiseEcheance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.gbxCaracteristiques.Controls.Add(Me.LabelControl2)
        Me.gbxCaracteristiques.Controls.Add(Me.dtpDateRemise)
        Me.gbxCaracteristiques.Controls.Add(Me.lblTotal)
        Me.gbxCaracteristiques.Controls.Add(Me.txtEmetteur)
        Me.gbxCaracteristiques.Controls.Add(Me.txtnumRib4)
        Me.gbxCaracteristiques.Controls.Add(Me.txtnumRib2)
        Me.gbxCaracteristiques.Controls.Add(Me.txtnumRib1)
        Me.gbxCaracteristiques.Controls.Add(Me.txtRib3)
        Me.gbxCaracteristiques.Controls.Add(Me.cboCompte)
        Me.gbxCaracteristiques.Controls.Add(Me.cboTypeRemise)
        Me.gbxCaracteristiques.Controls.Add(Me.txtSociete)
        Me.gbxCaracteristiques.Controls.Add(Me.lblEmetteur)
        Me.gbxCaracteristiques.Controls.Add(Me.lblRib)
        Me.gbxCaracteristiques.Controls.Add(Me.lblCompte)
        Me.gbxCaracteristiques.Controls.Add(Me.lblTypeRemise)
        Me.gbxCaracteristiques.Controls.Add(Me.lblDateRemise)
        Me.gbxCaracteristiques.Controls.Add(Me.lblMontant)
        Me.gbxCaracteristiques.Controls.Add(Me.lblSociete)
        Me.gbxCaracteristiques.Location = New System.Drawing.Point(19, 19)
        Me.gbxCaracteristiques.Name = "gbxCaracteristiques"
        Me.gbxCaracteristiques.Size = New System.Drawing.Size(411, 226)
        Me.gbxCaracteristiques.TabIndex = 0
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
        Me.LabelControl2.Size = New System.Drawing.Size(411, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Caractéristiques"
        '
        'dtpDateRemise
        '
        Me.dtpDateRemise.EditValue = Nothing
        Me.dtpDateRemise.Location = New System.Drawing.Point(123, 95)
        Me.dtpDateRemise.Masque = "dd/MM/yyyy"
        Me.dtpDateRemise.Name = "dtpDateRemise"
        Me.dtpDateRemise.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDateRemise.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.dtpDateRemise.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDateRemise.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.dtpDateRemise.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDateRemise.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.dtpDateRemise.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dtpDateRemise.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtpDateRemise.Size = New System.Drawing.Size(92, 20)
        Me.dtpDateRemise.TabIndex = 1
        '
        'lblTotal
        '
        Me.lblTotal.Appearance.Options.UseTextOptions = True
        Me.lblTotal.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblTotal.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTotal.Location = New System.Drawing.Point(123, 49)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(288, 40)
        Me.lblTotal.TabIndex = 999
        Me.lblTotal.Text = "0 effet "
        '
        'txtEmetteur
        '
        Me.txtEmetteur.Location = New System.Drawing.Point(123, 199)
        Me.txtEmetteur.Name = "txtEmetteur"
        Me.txtEmetteur.Properties.ReadOnly = True
        Me.txtEmetteur.Size = New System.Drawing.Size(288, 20)
        Me.txtEmetteur.TabIndex = 8
        Me.txtEmetteur.TabStop = False
        '
        'txtnumRib4
        '
        Me.txtnumRib4.AutoriserCaractEspace = False
        Me.txtnumRib4.AutoriserDecimales = False
        Me.txtnumRib4.CharacterCasing = "Upper"
        Me.txtnumRib4.EditValue = ""
        Me.txtnumRib4.Location = New System.Drawing.Point(387, 173)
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
        Me.txtnumRib4.TabIndex = 7
        Me.txtnumRib4.TabStop = False
        Me.txtnumRib4.TextAlign = "Center"
        '
        'txtnumRib2
        '
        Me.txtnumRib2.AutoriserCaractEspace = False
        Me.txtnumRib2.AutoriserDecimales = False
        Me.txtnumRib2.CharacterCasing = "Upper"
        Me.txtnumRib2.EditValue = ""
        Me.txtnumRib2.Location = New System.Drawing.Point(171, 173)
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
        Me.txtnumRib2.TabIndex = 5
        Me.txtnumRib2.TabStop = False
        Me.txtnumRib2.TextAlign = "Center"
        '
        'txtnumRib1
        '
        Me.txtnumRib1.AutoriserCaractEspace = False
        Me.txtnumRib1.AutoriserDecimales = False
        Me.txtnumRib1.CharacterCasing = "Upper"
        Me.txtnumRib1.EditValue = ""
        Me.txtnumRib1.Location = New System.Drawing.Point(123, 173)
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
        Me.txtnumRib1.TabIndex = 4
        Me.txtnumRib1.TabStop = False
        Me.txtnumRib1.TextAlign = "Center"
        '
        'txtRib3
        '
        Me.txtRib3.AutoriserCaractEspace = False
        Me.txtRib3.AutoriserCaractNonAlphaNum = False
        Me.txtRib3.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRib3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRib3.CharacterCasing = "Upper"
        Me.txtRib3.EditValue = ""
        Me.txtRib3.Location = New System.Drawing.Point(219, 173)
        Me.txtRib3.MaxLength = 11
        Me.txtRib3.Name = "txtRib3"
        Me.txtRib3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRib3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRib3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtRib3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRib3.Properties.MaxLength = 11
        Me.txtRib3.Properties.ReadOnly = True
        Me.txtRib3.ReadOnlyTexte = True
        Me.txtRib3.Size = New System.Drawing.Size(168, 20)
        Me.txtRib3.TabIndex = 6
        Me.txtRib3.TabStop = False
        Me.txtRib3.TextAlign = "Center"
        '
        'cboCompte
        '
        Me.cboCompte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCompte.DropDownWidth = 288
        Me.cboCompte.Location = New System.Drawing.Point(123, 147)
        Me.cboCompte.Name = "cboCompte"
        Me.cboCompte.Size = New System.Drawing.Size(288, 21)
        Me.cboCompte.TabIndex = 3
        '
        'cboTypeRemise
        '
        Me.cboTypeRemise.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTypeRemise.DropDownWidth = 288
        Me.cboTypeRemise.Location = New System.Drawing.Point(123, 121)
        Me.cboTypeRemise.Name = "cboTypeRemise"
        Me.cboTypeRemise.Size = New System.Drawing.Size(288, 21)
        Me.cboTypeRemise.TabIndex = 2
        '
        'txtSociete
        '
        Me.txtSociete.Location = New System.Drawing.Point(123, 23)
        Me.txtSociete.Name = "txtSociete"
        Me.txtSociete.Properties.MaxLength = 35
        Me.txtSociete.Properties.ReadOnly = True
        Me.txtSociete.Size = New System.Drawing.Size(288, 20)
        Me.txtSociete.TabIndex = 0
        Me.txtSociete.TabStop = False
        '
        'lblEmetteur
        '
        Me.lblEmetteur.Location = New System.Drawing.Point(10, 202)
        Me.lblEmetteur.Name = "lblEmetteur"
        Me.lblEmetteur.Size = New System.Drawing.Size(44, 13)
        Me.lblEmetteur.TabIndex = 999
        Me.lblEmetteur.Text = "Emetteur"
        '
        'lblRib
        '
        Me.lblRib.Location = New System.Drawing.Point(10, 176)
        Me.lblRib.Name = "lblRib"
        Me.lblRib.Size = New System.Drawing.Size(26, 13)
        Me.lblRib.TabIndex = 999
        Me.lblRib.Text = "RIB *"
        '
        'lblCompte
        '
        Me.lblCompte.Location = New System.Drawing.Point(10, 149)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(67, 13)
        Me.lblCompte.TabIndex = 999
        Me.lblCompte.Text = "Domiciliation *"
        '
        'lblTypeRemise
        '
        Me.lblTypeRemise.Location = New System.Drawing.Point(10, 124)
        Me.lblTypeRemise.Name = "lblTypeRemise"
        Me.lblTypeRemise.Size = New System.Drawing.Size(82, 13)
        Me.lblTypeRemise.TabIndex = 999
        Me.lblTypeRemise.Text = "Type de remise *"
        '
        'lblDateRemise
        '
        Me.lblDateRemise.Location = New System.Drawing.Point(10, 98)
        Me.lblDateRemise.Name = "lblDateRemise"
        Me.lblDateRemise.Size = New System.Drawing.Size(72, 13)
        Me.lblDateRemise.TabIndex = 999
        Me.lblDateRemise.Text = "Date de remise"
        '
        'lblMontant
        '
        Me.lblMontant.Location = New System.Drawing.Point(10, 50)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(40, 13)
        Me.lblMontant.TabIndex = 999
        Me.lblMontant.Text = "Montant"
        '
        'lblSociete
        '
        Me.lblSociete.Location = New System.Drawing.Point(10, 26)
        Me.lblSociete.Name = "lblSociete"
        Me.lblSociete.Size = New System.Drawing.Size(35, 13)
        Me.lblSociete.TabIndex = 999
        Me.lblSociete.Text = "Société"
        '
        'gbxOptions
        '
        Me.gbxOptions.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxOptions.Appearance.Options.UseBackColor = True
        Me.gbxOptions.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxOptions.Controls.Add(Me.LabelControl1)
        Me.gbxOptions.Controls.Add(Me.dtpDateValeur)
        Me.gbxOptions.Controls.Add(Me.txtRefRemise)
        Me.gbxOptions.Controls.Add(Me.cboTypeCession)
        Me.gbxOptions.Controls.Add(Me.lblTypeCession)
        Me.gbxOptions.Controls.Add(Me.lblRefRemise)
        Me.gbxOptions.Controls.Add(Me.chkDateValeur)
        Me.gbxOptions.Controls.Add(Me.chkRemiseEcheance)
        Me.gbxOptions.Location = New System.Drawing.Point(19, 251)
        Me.gbxOptions.Name = "gbxOptions"
        Me.gbxOptions.Size = New System.Drawing.Size(411, 146)
        Me.gbxOptions.TabIndex = 1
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
        Me.LabelControl1.Size = New System.Drawing.Size(411, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Options"
        '
        'dtpDateValeur
        '
        Me.dtpDateValeur.EditValue = Nothing
        Me.dtpDateValeur.Location = New System.Drawing.Point(167, 50)
        Me.dtpDateValeur.Masque = "dd/MM/yyyy"
        Me.dtpDateValeur.Name = "dtpDateValeur"
        Me.dtpDateValeur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDateValeur.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.dtpDateValeur.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDateValeur.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.dtpDateValeur.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDateValeur.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.dtpDateValeur.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dtpDateValeur.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtpDateValeur.Size = New System.Drawing.Size(92, 20)
        Me.dtpDateValeur.TabIndex = 2
        '
        'txtRefRemise
        '
        Me.txtRefRemise.AutoriserCaractEspace = True
        Me.txtRefRemise.AutoriserCaractNonAlphaNum = True
        Me.txtRefRemise.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRefRemise.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRefRemise.CharacterCasing = "Upper"
        Me.txtRefRemise.EditValue = ""
        Me.txtRefRemise.Location = New System.Drawing.Point(123, 76)
        Me.txtRefRemise.MaxLength = 11
        Me.txtRefRemise.Name = "txtRefRemise"
        Me.txtRefRemise.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRefRemise.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRefRemise.Properties.MaxLength = 11
        Me.txtRefRemise.ReadOnlyTexte = False
        Me.txtRefRemise.Size = New System.Drawing.Size(288, 20)
        Me.txtRefRemise.TabIndex = 3
        Me.txtRefRemise.TextAlign = ""
        '
        'cboTypeCession
        '
        Me.cboTypeCession.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTypeCession.DropDownWidth = 288
        Me.cboTypeCession.Location = New System.Drawing.Point(123, 102)
        Me.cboTypeCession.Name = "cboTypeCession"
        Me.cboTypeCession.Size = New System.Drawing.Size(288, 21)
        Me.cboTypeCession.TabIndex = 4
        '
        'lblTypeCession
        '
        Me.lblTypeCession.Location = New System.Drawing.Point(10, 105)
        Me.lblTypeCession.Name = "lblTypeCession"
        Me.lblTypeCession.Size = New System.Drawing.Size(77, 13)
        Me.lblTypeCession.TabIndex = 999
        Me.lblTypeCession.Text = "Type de cession"
        '
        'lblRefRemise
        '
        Me.lblRefRemise.Location = New System.Drawing.Point(10, 79)
        Me.lblRefRemise.Name = "lblRefRemise"
        Me.lblRefRemise.Size = New System.Drawing.Size(84, 13)
        Me.lblRefRemise.TabIndex = 999
        Me.lblRefRemise.Text = "Référence remise"
        '
        'chkDateValeur
        '
        Me.chkDateValeur.Location = New System.Drawing.Point(10, 50)
        Me.chkDateValeur.Name = "chkDateValeur"
        Me.chkDateValeur.Properties.Caption = "Date de valeur à appliquer"
        Me.chkDateValeur.Size = New System.Drawing.Size(151, 19)
        Me.chkDateValeur.TabIndex = 1
        '
        'chkRemiseEcheance
        '
        Me.chkRemiseEcheance.Location = New System.Drawing.Point(10, 26)
        Me.chkRemiseEcheance.Name = "chkRemiseEcheance"
        Me.chkRemiseEcheance.Properties.Caption = "Création d'une remise par échéance"
        Me.chkRemiseEcheance.Size = New System.Drawing.Size(224, 19)
        Me.chkRemiseEcheance.TabIndex = 0
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.btnAnnuler)
        Me.PanelControl1.Controls.Add(Me.btnValider)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(4, 495)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(447, 40)
        Me.PanelControl1.TabIndex = 999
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
        Me.LabelControl4.Size = New System.Drawing.Size(447, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnuler.Appearance.Options.UseFont = True
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(319, 6)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(104, 25)
        Me.btnAnnuler.TabIndex = 1
        Me.btnAnnuler.Text = "Annuler"
        '
        'btnValider
        '
        Me.btnValider.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValider.Appearance.Options.UseFont = True
        Me.btnValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnValider.Location = New System.Drawing.Point(209, 6)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(104, 25)
        Me.btnValider.TabIndex = 0
        Me.btnValider.Text = "Valider"
        '
        'CheckEditAddPieceJointe
        '
        Me.CheckEditAddPieceJointe.Location = New System.Drawing.Point(17, 401)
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
        Me.PanelControlPieceJointe.Controls.Add(Me.LabelControl5)
        Me.PanelControlPieceJointe.Enabled = False
        Me.PanelControlPieceJointe.Location = New System.Drawing.Point(19, 403)
        Me.PanelControlPieceJointe.Name = "PanelControlPieceJointe"
        Me.PanelControlPieceJointe.Size = New System.Drawing.Size(411, 91)
        Me.PanelControlPieceJointe.TabIndex = 1002
        '
        'SimpleButtonCheck
        '
        Me.SimpleButtonCheck.Image = Global.SuiteEntreprise.My.Resources.Resources.view
        Me.SimpleButtonCheck.Location = New System.Drawing.Point(389, 22)
        Me.SimpleButtonCheck.Name = "SimpleButtonCheck"
        Me.SimpleButtonCheck.Size = New System.Drawing.Size(22, 23)
        Me.SimpleButtonCheck.TabIndex = 1029
        Me.SimpleButtonCheck.ToolTip = "Ouvrir la pièce jointe renseignée"
        '
        'TextEditCommentaire
        '
        Me.TextEditCommentaire.Location = New System.Drawing.Point(123, 62)
        Me.TextEditCommentaire.Name = "TextEditCommentaire"
        Me.TextEditCommentaire.Size = New System.Drawing.Size(288, 20)
        Me.TextEditCommentaire.TabIndex = 1027
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 65)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl3.TabIndex = 1026
        Me.LabelControl3.Text = "Commentaire :"
        '
        'lblType_Value
        '
        Me.lblType_Value.Location = New System.Drawing.Point(330, 46)
        Me.lblType_Value.Name = "lblType_Value"
        Me.lblType_Value.Size = New System.Drawing.Size(31, 13)
        Me.lblType_Value.TabIndex = 1025
        Me.lblType_Value.Text = "Type :"
        '
        'lblTaille_Value
        '
        Me.lblTaille_Value.Location = New System.Drawing.Point(160, 46)
        Me.lblTaille_Value.Name = "lblTaille_Value"
        Me.lblTaille_Value.Size = New System.Drawing.Size(31, 13)
        Me.lblTaille_Value.TabIndex = 1024
        Me.lblTaille_Value.Text = "Taille :"
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(293, 46)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(31, 13)
        Me.lblType.TabIndex = 1023
        Me.lblType.Text = "Type :"
        '
        'lblTaille
        '
        Me.lblTaille.Location = New System.Drawing.Point(123, 46)
        Me.lblTaille.Name = "lblTaille"
        Me.lblTaille.Size = New System.Drawing.Size(31, 13)
        Me.lblTaille.TabIndex = 1022
        Me.lblTaille.Text = "Taille :"
        '
        'SimpleButtonBrowsePieceJointe
        '
        Me.SimpleButtonBrowsePieceJointe.Location = New System.Drawing.Point(365, 22)
        Me.SimpleButtonBrowsePieceJointe.Name = "SimpleButtonBrowsePieceJointe"
        Me.SimpleButtonBrowsePieceJointe.Size = New System.Drawing.Size(22, 23)
        Me.SimpleButtonBrowsePieceJointe.TabIndex = 2
        Me.SimpleButtonBrowsePieceJointe.Text = ">>"
        '
        'TextEditPathPieceJointe
        '
        Me.TextEditPathPieceJointe.Location = New System.Drawing.Point(123, 23)
        Me.TextEditPathPieceJointe.Name = "TextEditPathPieceJointe"
        Me.TextEditPathPieceJointe.Size = New System.Drawing.Size(238, 20)
        Me.TextEditPathPieceJointe.TabIndex = 1
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 22)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "Chemin :"
        '
        'FormPrepRemiseEffet
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(455, 535)
        Me.Controls.Add(Me.CheckEditAddPieceJointe)
        Me.Controls.Add(Me.PanelControlPieceJointe)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.gbxOptions)
        Me.Controls.Add(Me.gbxCaracteristiques)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormPrepRemiseEffet"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Création de la remise d'effets"
        CType(Me.gbxCaracteristiques, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCaracteristiques.ResumeLayout(False)
        Me.gbxCaracteristiques.PerformLayout()
        CType(Me.dtpDateRemise.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateRemise.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmetteur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRib3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTypeRemise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSociete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxOptions.ResumeLayout(False)
        Me.gbxOptions.PerformLayout()
        CType(Me.dtpDateValeur.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateValeur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefRemise.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTypeCession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDateValeur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRemiseEcheance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents dtpDateRemise As ControlUtil.DateEditSuite
    Friend WithEvents dtpDateValeur As ControlUtil.DateEditSuite
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEditAddPieceJointe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControlPieceJointe As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TextEditCommentaire As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblType_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTaille_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTaille As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButtonBrowsePieceJointe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEditPathPieceJointe As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButtonCheck As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxCaracteristiques As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gbxOptions As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblSociete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDateRemise As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTypeRemise As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRib As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEmetteur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkRemiseEcheance As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDateValeur As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblRefRemise As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTypeCession As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSociete As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboTypeRemise As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cboCompte As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents txtnumRib4 As ControlUtil.TextboxNum
    Friend WithEvents txtnumRib2 As ControlUtil.TextboxNum
    Friend WithEvents txtnumRib1 As ControlUtil.TextboxNum
    Friend WithEvents txtRib3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtEmetteur As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboTypeCession As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRefRemise As ControlUtil.TextboxAlphaNum
End Class
