Partial Class FormReleveDeplacerEcriture
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblSociete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxCompteActuel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtnumAncienRib4 As ControlUtil.TextboxNum
    Friend WithEvents txtnumAncienRib2 As ControlUtil.TextboxNum
    Friend WithEvents txtnumAncienRib1 As ControlUtil.TextboxNum
    Friend WithEvents txtnumAncienRib3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAncienCompte As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAncienSociete As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gbxNouveauCOmpte As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtnumNouveauRib4 As ControlUtil.TextboxNum
    Friend WithEvents txtnumNouveauRib2 As ControlUtil.TextboxNum
    Friend WithEvents txtnumNouveauRib1 As ControlUtil.TextboxNum
    Friend WithEvents txtnumNouveauRib3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboNouveauSociete As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cboNouveauCompte As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lblAncienRib As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNouveauRib As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAucunCompte As DevExpress.XtraEditors.LabelControl
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.gbxCompteActuel = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.lblAncienRib = New DevExpress.XtraEditors.LabelControl
        Me.txtnumAncienRib4 = New ControlUtil.TextboxNum
        Me.txtnumAncienRib2 = New ControlUtil.TextboxNum
        Me.txtnumAncienRib1 = New ControlUtil.TextboxNum
        Me.txtnumAncienRib3 = New ControlUtil.TextboxAlphaNum
        Me.txtAncienCompte = New DevExpress.XtraEditors.TextEdit
        Me.txtAncienSociete = New DevExpress.XtraEditors.TextEdit
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl
        Me.lblSociete = New DevExpress.XtraEditors.LabelControl
        Me.gbxNouveauCOmpte = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.lblAucunCompte = New DevExpress.XtraEditors.LabelControl
        Me.cboNouveauCompte = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.cboNouveauSociete = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.lblNouveauRib = New DevExpress.XtraEditors.LabelControl
        Me.txtnumNouveauRib4 = New ControlUtil.TextboxNum
        Me.txtnumNouveauRib2 = New ControlUtil.TextboxNum
        Me.txtnumNouveauRib1 = New ControlUtil.TextboxNum
        Me.txtnumNouveauRib3 = New ControlUtil.TextboxAlphaNum
        Me.Label2 = New DevExpress.XtraEditors.LabelControl
        Me.Label3 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton
        CType(Me.gbxCompteActuel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCompteActuel.SuspendLayout()
        CType(Me.txtnumAncienRib4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumAncienRib2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumAncienRib1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumAncienRib3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAncienCompte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAncienSociete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxNouveauCOmpte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxNouveauCOmpte.SuspendLayout()
        CType(Me.cboNouveauCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNouveauSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumNouveauRib4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumNouveauRib2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumNouveauRib1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumNouveauRib3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxCompteActuel
        '
        Me.gbxCompteActuel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxCompteActuel.Appearance.Options.UseBackColor = True
        Me.gbxCompteActuel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCompteActuel.Controls.Add(Me.LabelControl2)
        Me.gbxCompteActuel.Controls.Add(Me.lblAncienRib)
        Me.gbxCompteActuel.Controls.Add(Me.txtnumAncienRib4)
        Me.gbxCompteActuel.Controls.Add(Me.txtnumAncienRib2)
        Me.gbxCompteActuel.Controls.Add(Me.txtnumAncienRib1)
        Me.gbxCompteActuel.Controls.Add(Me.txtnumAncienRib3)
        Me.gbxCompteActuel.Controls.Add(Me.txtAncienCompte)
        Me.gbxCompteActuel.Controls.Add(Me.txtAncienSociete)
        Me.gbxCompteActuel.Controls.Add(Me.lblCompte)
        Me.gbxCompteActuel.Controls.Add(Me.lblSociete)
        Me.gbxCompteActuel.Location = New System.Drawing.Point(16, 9)
        Me.gbxCompteActuel.Name = "gbxCompteActuel"
        Me.gbxCompteActuel.Size = New System.Drawing.Size(362, 112)
        Me.gbxCompteActuel.TabIndex = 0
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
        Me.LabelControl2.Size = New System.Drawing.Size(362, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Compte actuel"
        '
        'lblAncienRib
        '
        Me.lblAncienRib.Location = New System.Drawing.Point(10, 78)
        Me.lblAncienRib.Name = "lblAncienRib"
        Me.lblAncienRib.Size = New System.Drawing.Size(48, 13)
        Me.lblAncienRib.TabIndex = 999
        Me.lblAncienRib.Text = "RIB (EUR)"
        '
        'txtnumAncienRib4
        '
        Me.txtnumAncienRib4.AutoriserCaractEspace = False
        Me.txtnumAncienRib4.AutoriserDecimales = False
        Me.txtnumAncienRib4.CharacterCasing = "Upper"
        Me.txtnumAncienRib4.EditValue = ""
        Me.txtnumAncienRib4.Location = New System.Drawing.Point(337, 75)
        Me.txtnumAncienRib4.LongPartieEntiere = 0
        Me.txtnumAncienRib4.MaxLength = 2
        Me.txtnumAncienRib4.Name = "txtnumAncienRib4"
        Me.txtnumAncienRib4.NbDecimales = 0
        Me.txtnumAncienRib4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumAncienRib4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumAncienRib4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumAncienRib4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumAncienRib4.Properties.MaxLength = 2
        Me.txtnumAncienRib4.Properties.ReadOnly = True
        Me.txtnumAncienRib4.ReadOnlyTexte = True
        Me.txtnumAncienRib4.Size = New System.Drawing.Size(25, 20)
        Me.txtnumAncienRib4.TabIndex = 5
        Me.txtnumAncienRib4.TabStop = False
        Me.txtnumAncienRib4.TextAlign = "Center"
        '
        'txtnumAncienRib2
        '
        Me.txtnumAncienRib2.AutoriserCaractEspace = False
        Me.txtnumAncienRib2.AutoriserDecimales = False
        Me.txtnumAncienRib2.CharacterCasing = "Upper"
        Me.txtnumAncienRib2.EditValue = ""
        Me.txtnumAncienRib2.Location = New System.Drawing.Point(124, 75)
        Me.txtnumAncienRib2.LongPartieEntiere = 0
        Me.txtnumAncienRib2.MaxLength = 5
        Me.txtnumAncienRib2.Name = "txtnumAncienRib2"
        Me.txtnumAncienRib2.NbDecimales = 0
        Me.txtnumAncienRib2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumAncienRib2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumAncienRib2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumAncienRib2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumAncienRib2.Properties.MaxLength = 5
        Me.txtnumAncienRib2.Properties.ReadOnly = True
        Me.txtnumAncienRib2.ReadOnlyTexte = True
        Me.txtnumAncienRib2.Size = New System.Drawing.Size(50, 20)
        Me.txtnumAncienRib2.TabIndex = 3
        Me.txtnumAncienRib2.TabStop = False
        Me.txtnumAncienRib2.TextAlign = "Center"
        '
        'txtnumAncienRib1
        '
        Me.txtnumAncienRib1.AutoriserCaractEspace = False
        Me.txtnumAncienRib1.AutoriserDecimales = False
        Me.txtnumAncienRib1.CharacterCasing = "Upper"
        Me.txtnumAncienRib1.EditValue = ""
        Me.txtnumAncienRib1.Location = New System.Drawing.Point(74, 75)
        Me.txtnumAncienRib1.LongPartieEntiere = 0
        Me.txtnumAncienRib1.MaxLength = 5
        Me.txtnumAncienRib1.Name = "txtnumAncienRib1"
        Me.txtnumAncienRib1.NbDecimales = 0
        Me.txtnumAncienRib1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumAncienRib1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumAncienRib1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumAncienRib1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumAncienRib1.Properties.MaxLength = 5
        Me.txtnumAncienRib1.Properties.ReadOnly = True
        Me.txtnumAncienRib1.ReadOnlyTexte = True
        Me.txtnumAncienRib1.Size = New System.Drawing.Size(50, 20)
        Me.txtnumAncienRib1.TabIndex = 2
        Me.txtnumAncienRib1.TabStop = False
        Me.txtnumAncienRib1.TextAlign = "Center"
        '
        'txtnumAncienRib3
        '
        Me.txtnumAncienRib3.AutoriserCaractEspace = False
        Me.txtnumAncienRib3.AutoriserCaractNonAlphaNum = False
        Me.txtnumAncienRib3.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtnumAncienRib3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtnumAncienRib3.CharacterCasing = "Upper"
        Me.txtnumAncienRib3.EditValue = ""
        Me.txtnumAncienRib3.Location = New System.Drawing.Point(174, 75)
        Me.txtnumAncienRib3.MaxLength = 11
        Me.txtnumAncienRib3.Name = "txtnumAncienRib3"
        Me.txtnumAncienRib3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumAncienRib3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumAncienRib3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumAncienRib3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumAncienRib3.Properties.MaxLength = 11
        Me.txtnumAncienRib3.Properties.ReadOnly = True
        Me.txtnumAncienRib3.ReadOnlyTexte = True
        Me.txtnumAncienRib3.Size = New System.Drawing.Size(163, 20)
        Me.txtnumAncienRib3.TabIndex = 4
        Me.txtnumAncienRib3.TabStop = False
        Me.txtnumAncienRib3.TextAlign = "Center"
        '
        'txtAncienCompte
        '
        Me.txtAncienCompte.Location = New System.Drawing.Point(74, 49)
        Me.txtAncienCompte.Name = "txtAncienCompte"
        Me.txtAncienCompte.Properties.ReadOnly = True
        Me.txtAncienCompte.Size = New System.Drawing.Size(288, 20)
        Me.txtAncienCompte.TabIndex = 1
        Me.txtAncienCompte.TabStop = False
        '
        'txtAncienSociete
        '
        Me.txtAncienSociete.Location = New System.Drawing.Point(74, 23)
        Me.txtAncienSociete.Name = "txtAncienSociete"
        Me.txtAncienSociete.Properties.MaxLength = 35
        Me.txtAncienSociete.Properties.ReadOnly = True
        Me.txtAncienSociete.Size = New System.Drawing.Size(288, 20)
        Me.txtAncienSociete.TabIndex = 0
        Me.txtAncienSociete.TabStop = False
        '
        'lblCompte
        '
        Me.lblCompte.Location = New System.Drawing.Point(10, 52)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(58, 13)
        Me.lblCompte.TabIndex = 999
        Me.lblCompte.Text = "Domiciliation"
        '
        'lblSociete
        '
        Me.lblSociete.Location = New System.Drawing.Point(10, 26)
        Me.lblSociete.Name = "lblSociete"
        Me.lblSociete.Size = New System.Drawing.Size(35, 13)
        Me.lblSociete.TabIndex = 999
        Me.lblSociete.Text = "Société"
        '
        'gbxNouveauCOmpte
        '
        Me.gbxNouveauCOmpte.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxNouveauCOmpte.Appearance.Options.UseBackColor = True
        Me.gbxNouveauCOmpte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxNouveauCOmpte.Controls.Add(Me.LabelControl1)
        Me.gbxNouveauCOmpte.Controls.Add(Me.lblAucunCompte)
        Me.gbxNouveauCOmpte.Controls.Add(Me.cboNouveauCompte)
        Me.gbxNouveauCOmpte.Controls.Add(Me.cboNouveauSociete)
        Me.gbxNouveauCOmpte.Controls.Add(Me.lblNouveauRib)
        Me.gbxNouveauCOmpte.Controls.Add(Me.txtnumNouveauRib4)
        Me.gbxNouveauCOmpte.Controls.Add(Me.txtnumNouveauRib2)
        Me.gbxNouveauCOmpte.Controls.Add(Me.txtnumNouveauRib1)
        Me.gbxNouveauCOmpte.Controls.Add(Me.txtnumNouveauRib3)
        Me.gbxNouveauCOmpte.Controls.Add(Me.Label2)
        Me.gbxNouveauCOmpte.Controls.Add(Me.Label3)
        Me.gbxNouveauCOmpte.Location = New System.Drawing.Point(16, 127)
        Me.gbxNouveauCOmpte.Name = "gbxNouveauCOmpte"
        Me.gbxNouveauCOmpte.Size = New System.Drawing.Size(362, 112)
        Me.gbxNouveauCOmpte.TabIndex = 1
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
        Me.LabelControl1.Size = New System.Drawing.Size(362, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Déplacer vers le compte"
        '
        'lblAucunCompte
        '
        Me.lblAucunCompte.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.lblAucunCompte.Appearance.Options.UseBorderColor = True
        Me.lblAucunCompte.Appearance.Options.UseTextOptions = True
        Me.lblAucunCompte.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAucunCompte.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblAucunCompte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblAucunCompte.Location = New System.Drawing.Point(74, 52)
        Me.lblAucunCompte.Name = "lblAucunCompte"
        Me.lblAucunCompte.Size = New System.Drawing.Size(288, 20)
        Me.lblAucunCompte.TabIndex = 1
        Me.lblAucunCompte.Text = "Aucun compte valide"
        Me.lblAucunCompte.Visible = False
        '
        'cboNouveauCompte
        '
        Me.cboNouveauCompte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNouveauCompte.DropDownWidth = 288
        Me.cboNouveauCompte.Location = New System.Drawing.Point(74, 52)
        Me.cboNouveauCompte.Name = "cboNouveauCompte"
        Me.cboNouveauCompte.Size = New System.Drawing.Size(288, 20)
        Me.cboNouveauCompte.TabIndex = 2
        '
        'cboNouveauSociete
        '
        Me.cboNouveauSociete.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNouveauSociete.DropDownWidth = 288
        Me.cboNouveauSociete.Location = New System.Drawing.Point(74, 23)
        Me.cboNouveauSociete.Name = "cboNouveauSociete"
        Me.cboNouveauSociete.Size = New System.Drawing.Size(288, 20)
        Me.cboNouveauSociete.TabIndex = 0
        '
        'lblNouveauRib
        '
        Me.lblNouveauRib.Location = New System.Drawing.Point(10, 81)
        Me.lblNouveauRib.Name = "lblNouveauRib"
        Me.lblNouveauRib.Size = New System.Drawing.Size(48, 13)
        Me.lblNouveauRib.TabIndex = 999
        Me.lblNouveauRib.Text = "RIB (EUR)"
        '
        'txtnumNouveauRib4
        '
        Me.txtnumNouveauRib4.AutoriserCaractEspace = False
        Me.txtnumNouveauRib4.AutoriserDecimales = False
        Me.txtnumNouveauRib4.CharacterCasing = "Upper"
        Me.txtnumNouveauRib4.EditValue = ""
        Me.txtnumNouveauRib4.Location = New System.Drawing.Point(337, 78)
        Me.txtnumNouveauRib4.LongPartieEntiere = 0
        Me.txtnumNouveauRib4.MaxLength = 2
        Me.txtnumNouveauRib4.Name = "txtnumNouveauRib4"
        Me.txtnumNouveauRib4.NbDecimales = 0
        Me.txtnumNouveauRib4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumNouveauRib4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumNouveauRib4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumNouveauRib4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumNouveauRib4.Properties.MaxLength = 2
        Me.txtnumNouveauRib4.Properties.ReadOnly = True
        Me.txtnumNouveauRib4.ReadOnlyTexte = True
        Me.txtnumNouveauRib4.Size = New System.Drawing.Size(25, 20)
        Me.txtnumNouveauRib4.TabIndex = 6
        Me.txtnumNouveauRib4.TabStop = False
        Me.txtnumNouveauRib4.TextAlign = "Center"
        '
        'txtnumNouveauRib2
        '
        Me.txtnumNouveauRib2.AutoriserCaractEspace = False
        Me.txtnumNouveauRib2.AutoriserDecimales = False
        Me.txtnumNouveauRib2.CharacterCasing = "Upper"
        Me.txtnumNouveauRib2.EditValue = ""
        Me.txtnumNouveauRib2.Location = New System.Drawing.Point(124, 78)
        Me.txtnumNouveauRib2.LongPartieEntiere = 0
        Me.txtnumNouveauRib2.MaxLength = 5
        Me.txtnumNouveauRib2.Name = "txtnumNouveauRib2"
        Me.txtnumNouveauRib2.NbDecimales = 0
        Me.txtnumNouveauRib2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumNouveauRib2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumNouveauRib2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumNouveauRib2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumNouveauRib2.Properties.MaxLength = 5
        Me.txtnumNouveauRib2.Properties.ReadOnly = True
        Me.txtnumNouveauRib2.ReadOnlyTexte = True
        Me.txtnumNouveauRib2.Size = New System.Drawing.Size(50, 20)
        Me.txtnumNouveauRib2.TabIndex = 4
        Me.txtnumNouveauRib2.TabStop = False
        Me.txtnumNouveauRib2.TextAlign = "Center"
        '
        'txtnumNouveauRib1
        '
        Me.txtnumNouveauRib1.AutoriserCaractEspace = False
        Me.txtnumNouveauRib1.AutoriserDecimales = False
        Me.txtnumNouveauRib1.CharacterCasing = "Upper"
        Me.txtnumNouveauRib1.EditValue = ""
        Me.txtnumNouveauRib1.Location = New System.Drawing.Point(74, 78)
        Me.txtnumNouveauRib1.LongPartieEntiere = 0
        Me.txtnumNouveauRib1.MaxLength = 5
        Me.txtnumNouveauRib1.Name = "txtnumNouveauRib1"
        Me.txtnumNouveauRib1.NbDecimales = 0
        Me.txtnumNouveauRib1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumNouveauRib1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumNouveauRib1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumNouveauRib1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumNouveauRib1.Properties.MaxLength = 5
        Me.txtnumNouveauRib1.Properties.ReadOnly = True
        Me.txtnumNouveauRib1.ReadOnlyTexte = True
        Me.txtnumNouveauRib1.Size = New System.Drawing.Size(50, 20)
        Me.txtnumNouveauRib1.TabIndex = 3
        Me.txtnumNouveauRib1.TabStop = False
        Me.txtnumNouveauRib1.TextAlign = "Center"
        '
        'txtnumNouveauRib3
        '
        Me.txtnumNouveauRib3.AutoriserCaractEspace = False
        Me.txtnumNouveauRib3.AutoriserCaractNonAlphaNum = False
        Me.txtnumNouveauRib3.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtnumNouveauRib3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtnumNouveauRib3.CharacterCasing = "Upper"
        Me.txtnumNouveauRib3.EditValue = ""
        Me.txtnumNouveauRib3.Location = New System.Drawing.Point(174, 78)
        Me.txtnumNouveauRib3.MaxLength = 11
        Me.txtnumNouveauRib3.Name = "txtnumNouveauRib3"
        Me.txtnumNouveauRib3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumNouveauRib3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumNouveauRib3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumNouveauRib3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumNouveauRib3.Properties.MaxLength = 11
        Me.txtnumNouveauRib3.Properties.ReadOnly = True
        Me.txtnumNouveauRib3.ReadOnlyTexte = True
        Me.txtnumNouveauRib3.Size = New System.Drawing.Size(163, 20)
        Me.txtnumNouveauRib3.TabIndex = 5
        Me.txtnumNouveauRib3.TabStop = False
        Me.txtnumNouveauRib3.TextAlign = "Center"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 999
        Me.Label2.Text = "Domiciliation"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 999
        Me.Label3.Text = "Société"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.btnQuitter)
        Me.PanelControl1.Controls.Add(Me.btnValider)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(4, 246)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(392, 40)
        Me.PanelControl1.TabIndex = 999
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
        Me.LabelControl4.Size = New System.Drawing.Size(392, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnQuitter
        '
        Me.btnQuitter.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitter.Appearance.Options.UseFont = True
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(270, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(104, 25)
        Me.btnQuitter.TabIndex = 1
        Me.btnQuitter.Text = "Quitter"
        '
        'btnValider
        '
        Me.btnValider.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValider.Appearance.Options.UseFont = True
        Me.btnValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnValider.Enabled = False
        Me.btnValider.Location = New System.Drawing.Point(160, 9)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(104, 25)
        Me.btnValider.TabIndex = 0
        Me.btnValider.Text = "Valider"
        '
        'FormReleveDeplacerEcriture
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(400, 286)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.gbxNouveauCOmpte)
        Me.Controls.Add(Me.gbxCompteActuel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormReleveDeplacerEcriture"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Déplacement d'écriture"
        CType(Me.gbxCompteActuel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCompteActuel.ResumeLayout(False)
        Me.gbxCompteActuel.PerformLayout()
        CType(Me.txtnumAncienRib4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumAncienRib2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumAncienRib1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumAncienRib3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAncienCompte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAncienSociete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxNouveauCOmpte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxNouveauCOmpte.ResumeLayout(False)
        Me.gbxNouveauCOmpte.PerformLayout()
        CType(Me.cboNouveauCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNouveauSociete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumNouveauRib4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumNouveauRib2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumNouveauRib1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumNouveauRib3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
