Partial Class FormMAJMontants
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

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxOptions As DevExpress.XtraEditors.PanelControl
    Friend WithEvents radAugmentMontant As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radReducMontant As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radChangerMontant As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblMontActuel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNouveauMont As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtReducMontant As ControlUtil.TextboxNum
    Friend WithEvents txtNouveauMontant As ControlUtil.TextboxMontant
    Friend WithEvents gbxSelectionEnCours As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblSelection As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblReducMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAugmentMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNouveauMont2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMontActuel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxSelection As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cboGroupe As ControlUtil.ComboAlphaNum
    Friend WithEvents chkGroupe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboAncienMontant As ControlUtil.ComboAlphaNum
    Friend WithEvents radTous As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radAutoExclus As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radAutoSeul As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtAugmentMontant As ControlUtil.TextboxNum
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.gbxOptions = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAugmentMontant = New ControlUtil.TextboxNum()
        Me.cboAncienMontant = New ControlUtil.ComboAlphaNum()
        Me.lblMontActuel2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblNouveauMont2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNouveauMontant = New ControlUtil.TextboxMontant()
        Me.lblReducMontant = New DevExpress.XtraEditors.LabelControl()
        Me.lblAugmentMontant = New DevExpress.XtraEditors.LabelControl()
        Me.txtReducMontant = New ControlUtil.TextboxNum()
        Me.lblNouveauMont = New DevExpress.XtraEditors.LabelControl()
        Me.lblMontActuel = New DevExpress.XtraEditors.LabelControl()
        Me.radChangerMontant = New DevExpress.XtraEditors.CheckEdit()
        Me.radReducMontant = New DevExpress.XtraEditors.CheckEdit()
        Me.radAugmentMontant = New DevExpress.XtraEditors.CheckEdit()
        Me.gbxSelectionEnCours = New DevExpress.XtraEditors.PanelControl()
        Me.lblSelection = New DevExpress.XtraEditors.LabelControl()
        Me.gbxSelection = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cboGroupe = New ControlUtil.ComboAlphaNum()
        Me.chkGroupe = New DevExpress.XtraEditors.CheckEdit()
        Me.radTous = New DevExpress.XtraEditors.CheckEdit()
        Me.radAutoExclus = New DevExpress.XtraEditors.CheckEdit()
        Me.radAutoSeul = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton()
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.gbxOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxOptions.SuspendLayout()
        CType(Me.txtAugmentMontant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboAncienMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNouveauMontant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReducMontant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radChangerMontant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radReducMontant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radAugmentMontant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxSelectionEnCours, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxSelectionEnCours.SuspendLayout()
        CType(Me.gbxSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxSelection.SuspendLayout()
        CType(Me.cboGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radTous.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radAutoExclus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radAutoSeul.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxOptions
        '
        Me.gbxOptions.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxOptions.Appearance.Options.UseBackColor = True
        Me.gbxOptions.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxOptions.Controls.Add(Me.LabelControl1)
        Me.gbxOptions.Controls.Add(Me.txtAugmentMontant)
        Me.gbxOptions.Controls.Add(Me.cboAncienMontant)
        Me.gbxOptions.Controls.Add(Me.lblMontActuel2)
        Me.gbxOptions.Controls.Add(Me.lblNouveauMont2)
        Me.gbxOptions.Controls.Add(Me.txtNouveauMontant)
        Me.gbxOptions.Controls.Add(Me.lblReducMontant)
        Me.gbxOptions.Controls.Add(Me.lblAugmentMontant)
        Me.gbxOptions.Controls.Add(Me.txtReducMontant)
        Me.gbxOptions.Controls.Add(Me.lblNouveauMont)
        Me.gbxOptions.Controls.Add(Me.lblMontActuel)
        Me.gbxOptions.Controls.Add(Me.radChangerMontant)
        Me.gbxOptions.Controls.Add(Me.radReducMontant)
        Me.gbxOptions.Controls.Add(Me.radAugmentMontant)
        Me.gbxOptions.Location = New System.Drawing.Point(316, 19)
        Me.gbxOptions.Name = "gbxOptions"
        Me.gbxOptions.Size = New System.Drawing.Size(303, 249)
        Me.gbxOptions.TabIndex = 2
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
        Me.LabelControl1.Size = New System.Drawing.Size(303, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Options de mise à jour"
        '
        'txtAugmentMontant
        '
        Me.txtAugmentMontant.AutoriserCaractEspace = False
        Me.txtAugmentMontant.AutoriserDecimales = True
        Me.txtAugmentMontant.CausesValidation = False
        Me.txtAugmentMontant.CharacterCasing = "Upper"
        Me.txtAugmentMontant.EditValue = "0"
        Me.txtAugmentMontant.Location = New System.Drawing.Point(115, 27)
        Me.txtAugmentMontant.LongPartieEntiere = 3
        Me.txtAugmentMontant.MaxLength = 6
        Me.txtAugmentMontant.Name = "txtAugmentMontant"
        Me.txtAugmentMontant.NbDecimales = 6
        Me.txtAugmentMontant.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAugmentMontant.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAugmentMontant.Properties.MaxLength = 6
        Me.txtAugmentMontant.ReadOnlyTexte = False
        Me.txtAugmentMontant.Size = New System.Drawing.Size(56, 20)
        Me.txtAugmentMontant.TabIndex = 1
        Me.txtAugmentMontant.TextAlign = ""
        '
        'cboAncienMontant
        '
        Me.cboAncienMontant.AutoriserAutoCompletion = False
        Me.cboAncienMontant.AutoriserCaractAlpha = False
        Me.cboAncienMontant.AutoriserCaractEspace = False
        Me.cboAncienMontant.AutoriserCaractNonAlphaNum = False
        Me.cboAncienMontant.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboAncienMontant.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboAncienMontant.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboAncienMontant.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAncienMontant.DropDownWidth = 128
        Me.cboAncienMontant.Location = New System.Drawing.Point(113, 133)
        Me.cboAncienMontant.MaxDropDownItems = 6
        Me.cboAncienMontant.MaxLength = 24
        Me.cboAncienMontant.Name = "cboAncienMontant"
        Me.cboAncienMontant.Size = New System.Drawing.Size(128, 21)
        Me.cboAncienMontant.TabIndex = 5
        '
        'lblMontActuel2
        '
        Me.lblMontActuel2.Location = New System.Drawing.Point(243, 135)
        Me.lblMontActuel2.Name = "lblMontActuel2"
        Me.lblMontActuel2.Size = New System.Drawing.Size(20, 13)
        Me.lblMontActuel2.TabIndex = 999
        Me.lblMontActuel2.Text = "EUR"
        '
        'lblNouveauMont2
        '
        Me.lblNouveauMont2.Location = New System.Drawing.Point(243, 160)
        Me.lblNouveauMont2.Name = "lblNouveauMont2"
        Me.lblNouveauMont2.Size = New System.Drawing.Size(20, 13)
        Me.lblNouveauMont2.TabIndex = 999
        Me.lblNouveauMont2.Text = "EUR"
        '
        'txtNouveauMontant
        '
        Me.txtNouveauMontant.AutoriserNegatif = False
        Me.txtNouveauMontant.AutoriserNegatifUniquement = False
        Me.txtNouveauMontant.CausesValidation = False
        Me.txtNouveauMontant.CharacterCasing = ControlUtil.TextboxMontant.CharacterCasingEnum.Upper
        Me.txtNouveauMontant.EditValue = "0,00"
        Me.txtNouveauMontant.Location = New System.Drawing.Point(113, 157)
        Me.txtNouveauMontant.longueurPartieEntiereDuMontant = 10
        Me.txtNouveauMontant.MaxLength = 12
        Me.txtNouveauMontant.Name = "txtNouveauMontant"
        Me.txtNouveauMontant.NbDecimales = 2
        Me.txtNouveauMontant.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNouveauMontant.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNouveauMontant.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtNouveauMontant.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNouveauMontant.Properties.Mask.EditMask = "#,###,###,##0.00"
        Me.txtNouveauMontant.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtNouveauMontant.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtNouveauMontant.Properties.MaxLength = 12
        Me.txtNouveauMontant.ReadOnlyTexte = False
        Me.txtNouveauMontant.Size = New System.Drawing.Size(128, 20)
        Me.txtNouveauMontant.TabIndex = 6
        '
        'lblReducMontant
        '
        Me.lblReducMontant.Location = New System.Drawing.Point(173, 54)
        Me.lblReducMontant.Name = "lblReducMontant"
        Me.lblReducMontant.Size = New System.Drawing.Size(11, 13)
        Me.lblReducMontant.TabIndex = 999
        Me.lblReducMontant.Text = "%"
        '
        'lblAugmentMontant
        '
        Me.lblAugmentMontant.Location = New System.Drawing.Point(173, 30)
        Me.lblAugmentMontant.Name = "lblAugmentMontant"
        Me.lblAugmentMontant.Size = New System.Drawing.Size(11, 13)
        Me.lblAugmentMontant.TabIndex = 999
        Me.lblAugmentMontant.Text = "%"
        '
        'txtReducMontant
        '
        Me.txtReducMontant.AutoriserCaractEspace = False
        Me.txtReducMontant.AutoriserDecimales = True
        Me.txtReducMontant.CausesValidation = False
        Me.txtReducMontant.CharacterCasing = "Upper"
        Me.txtReducMontant.EditValue = "0"
        Me.txtReducMontant.Location = New System.Drawing.Point(115, 51)
        Me.txtReducMontant.LongPartieEntiere = 3
        Me.txtReducMontant.MaxLength = 6
        Me.txtReducMontant.Name = "txtReducMontant"
        Me.txtReducMontant.NbDecimales = 6
        Me.txtReducMontant.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtReducMontant.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtReducMontant.Properties.MaxLength = 6
        Me.txtReducMontant.ReadOnlyTexte = False
        Me.txtReducMontant.Size = New System.Drawing.Size(56, 20)
        Me.txtReducMontant.TabIndex = 3
        Me.txtReducMontant.TextAlign = ""
        '
        'lblNouveauMont
        '
        Me.lblNouveauMont.Location = New System.Drawing.Point(10, 160)
        Me.lblNouveauMont.Name = "lblNouveauMont"
        Me.lblNouveauMont.Size = New System.Drawing.Size(93, 13)
        Me.lblNouveauMont.TabIndex = 999
        Me.lblNouveauMont.Text = "Nouveau montant :"
        '
        'lblMontActuel
        '
        Me.lblMontActuel.Location = New System.Drawing.Point(10, 135)
        Me.lblMontActuel.Name = "lblMontActuel"
        Me.lblMontActuel.Size = New System.Drawing.Size(79, 13)
        Me.lblMontActuel.TabIndex = 999
        Me.lblMontActuel.Text = "Montant actuel :"
        '
        'radChangerMontant
        '
        Me.radChangerMontant.Location = New System.Drawing.Point(10, 109)
        Me.radChangerMontant.Name = "radChangerMontant"
        Me.radChangerMontant.Properties.Caption = "Changer un montant commun à plusieurs destinataires :"
        Me.radChangerMontant.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radChangerMontant.Properties.RadioGroupIndex = 2
        Me.radChangerMontant.Size = New System.Drawing.Size(312, 19)
        Me.radChangerMontant.TabIndex = 4
        Me.radChangerMontant.TabStop = False
        '
        'radReducMontant
        '
        Me.radReducMontant.Location = New System.Drawing.Point(10, 51)
        Me.radReducMontant.Name = "radReducMontant"
        Me.radReducMontant.Properties.Caption = "Réduction de"
        Me.radReducMontant.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radReducMontant.Properties.RadioGroupIndex = 2
        Me.radReducMontant.Size = New System.Drawing.Size(128, 19)
        Me.radReducMontant.TabIndex = 2
        Me.radReducMontant.TabStop = False
        '
        'radAugmentMontant
        '
        Me.radAugmentMontant.Location = New System.Drawing.Point(10, 27)
        Me.radAugmentMontant.Name = "radAugmentMontant"
        Me.radAugmentMontant.Properties.Caption = "Augmentation de"
        Me.radAugmentMontant.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radAugmentMontant.Properties.RadioGroupIndex = 2
        Me.radAugmentMontant.Size = New System.Drawing.Size(128, 19)
        Me.radAugmentMontant.TabIndex = 0
        Me.radAugmentMontant.TabStop = False
        '
        'gbxSelectionEnCours
        '
        Me.gbxSelectionEnCours.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxSelectionEnCours.Appearance.Options.UseBackColor = True
        Me.gbxSelectionEnCours.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxSelectionEnCours.Controls.Add(Me.lblSelection)
        Me.gbxSelectionEnCours.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gbxSelectionEnCours.Location = New System.Drawing.Point(0, 25)
        Me.gbxSelectionEnCours.Name = "gbxSelectionEnCours"
        Me.gbxSelectionEnCours.Size = New System.Drawing.Size(292, 91)
        Me.gbxSelectionEnCours.TabIndex = 999
        '
        'lblSelection
        '
        Me.lblSelection.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.lblSelection.Appearance.Options.UseForeColor = True
        Me.lblSelection.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.TopLeft
        Me.lblSelection.Location = New System.Drawing.Point(6, 15)
        Me.lblSelection.Name = "lblSelection"
        Me.lblSelection.Size = New System.Drawing.Size(0, 13)
        Me.lblSelection.TabIndex = 999
        '
        'gbxSelection
        '
        Me.gbxSelection.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxSelection.Appearance.Options.UseBackColor = True
        Me.gbxSelection.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxSelection.Controls.Add(Me.LabelControl2)
        Me.gbxSelection.Controls.Add(Me.cboGroupe)
        Me.gbxSelection.Controls.Add(Me.chkGroupe)
        Me.gbxSelection.Controls.Add(Me.radTous)
        Me.gbxSelection.Controls.Add(Me.radAutoExclus)
        Me.gbxSelection.Controls.Add(Me.radAutoSeul)
        Me.gbxSelection.Location = New System.Drawing.Point(19, 19)
        Me.gbxSelection.Name = "gbxSelection"
        Me.gbxSelection.Size = New System.Drawing.Size(291, 128)
        Me.gbxSelection.TabIndex = 0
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
        Me.LabelControl2.Size = New System.Drawing.Size(291, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Sélection"
        '
        'cboGroupe
        '
        Me.cboGroupe.AutoriserAutoCompletion = False
        Me.cboGroupe.AutoriserCaractAlpha = True
        Me.cboGroupe.AutoriserCaractEspace = True
        Me.cboGroupe.AutoriserCaractNonAlphaNum = True
        Me.cboGroupe.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboGroupe.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboGroupe.CausesValidation = False
        Me.cboGroupe.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGroupe.DropDownWidth = 144
        Me.cboGroupe.Location = New System.Drawing.Point(120, 108)
        Me.cboGroupe.MaxDropDownItems = 4
        Me.cboGroupe.MaxLength = 24
        Me.cboGroupe.Name = "cboGroupe"
        Me.cboGroupe.Size = New System.Drawing.Size(171, 21)
        Me.cboGroupe.TabIndex = 4
        '
        'chkGroupe
        '
        Me.chkGroupe.Location = New System.Drawing.Point(10, 109)
        Me.chkGroupe.Name = "chkGroupe"
        Me.chkGroupe.Properties.Caption = "Pour le groupe :"
        Me.chkGroupe.Size = New System.Drawing.Size(104, 19)
        Me.chkGroupe.TabIndex = 3
        '
        'radTous
        '
        Me.radTous.Location = New System.Drawing.Point(10, 75)
        Me.radTous.Name = "radTous"
        Me.radTous.Properties.Caption = "Tous les prélèvements"
        Me.radTous.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radTous.Properties.RadioGroupIndex = 1
        Me.radTous.Size = New System.Drawing.Size(256, 19)
        Me.radTous.TabIndex = 2
        Me.radTous.TabStop = False
        '
        'radAutoExclus
        '
        Me.radAutoExclus.Location = New System.Drawing.Point(10, 51)
        Me.radAutoExclus.Name = "radAutoExclus"
        Me.radAutoExclus.Properties.Caption = "Prélèvements automatiques exclus"
        Me.radAutoExclus.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radAutoExclus.Properties.RadioGroupIndex = 1
        Me.radAutoExclus.Size = New System.Drawing.Size(256, 19)
        Me.radAutoExclus.TabIndex = 1
        Me.radAutoExclus.TabStop = False
        '
        'radAutoSeul
        '
        Me.radAutoSeul.Location = New System.Drawing.Point(10, 27)
        Me.radAutoSeul.Name = "radAutoSeul"
        Me.radAutoSeul.Properties.Caption = "Prélèvements automatiques seulement"
        Me.radAutoSeul.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radAutoSeul.Properties.RadioGroupIndex = 1
        Me.radAutoSeul.Size = New System.Drawing.Size(256, 19)
        Me.radAutoSeul.TabIndex = 0
        Me.radAutoSeul.TabStop = False
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.btnQuitter)
        Me.PanelControl1.Controls.Add(Me.btnValider)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(4, 268)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(632, 40)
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
        Me.LabelControl4.Size = New System.Drawing.Size(632, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnQuitter
        '
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(504, 6)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(80, 25)
        Me.btnQuitter.TabIndex = 1
        Me.btnQuitter.Text = "Quitter"
        '
        'btnValider
        '
        Me.btnValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnValider.Location = New System.Drawing.Point(416, 6)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(80, 25)
        Me.btnValider.TabIndex = 0
        Me.btnValider.Text = "Valider"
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
        Me.LabelControl3.Size = New System.Drawing.Size(292, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Sélection en cours"
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Controls.Add(Me.gbxSelectionEnCours)
        Me.PanelControl2.Location = New System.Drawing.Point(18, 153)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(292, 116)
        Me.PanelControl2.TabIndex = 1
        '
        'FormMAJMontants
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(640, 308)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.gbxSelection)
        Me.Controls.Add(Me.gbxOptions)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormMAJMontants"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mise à jour des montants permanents"
        CType(Me.gbxOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxOptions.ResumeLayout(False)
        Me.gbxOptions.PerformLayout()
        CType(Me.txtAugmentMontant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboAncienMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNouveauMontant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReducMontant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radChangerMontant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radReducMontant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radAugmentMontant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxSelectionEnCours, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxSelectionEnCours.ResumeLayout(False)
        Me.gbxSelectionEnCours.PerformLayout()
        CType(Me.gbxSelection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxSelection.ResumeLayout(False)
        CType(Me.cboGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radTous.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radAutoExclus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radAutoSeul.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
