Partial Public Class FormCompte
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'pnlIbanDebiter
        '
        Me.pnlIbanDebiter.Size = New System.Drawing.Size(434, 26)
        Me.pnlIbanDebiter.TabIndex = 6
        '
        'txtIbanDebiter10
        '
        Me.txtIbanDebiter10.AutoriserCaractAlphaMaj = True
        Me.txtIbanDebiter10.AutoriserCaractEspace = False
        Me.txtIbanDebiter10.AutoriserCaractNonAlphaNum = False
        Me.txtIbanDebiter10.AutoriserCaractNum = True
        Me.txtIbanDebiter10.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanDebiter10.CharacterCasing = Nothing
        Me.txtIbanDebiter10.Location = New System.Drawing.Point(406, 2)
        Me.txtIbanDebiter10.Name = "txtIbanDebiter10"
        Me.txtIbanDebiter10.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanDebiter10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanDebiter10.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanDebiter10.Properties.MaxLength = 2
        Me.txtIbanDebiter10.Size = New System.Drawing.Size(28, 20)
        Me.txtIbanDebiter10.TabIndex = 9
        Me.txtIbanDebiter10.TextAlign = "Center"
        '
        'txtIbanDebiter9
        '
        Me.txtIbanDebiter9.AutoriserCaractAlphaMaj = True
        Me.txtIbanDebiter9.AutoriserCaractEspace = False
        Me.txtIbanDebiter9.AutoriserCaractNonAlphaNum = False
        Me.txtIbanDebiter9.AutoriserCaractNum = True
        Me.txtIbanDebiter9.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanDebiter9.CharacterCasing = Nothing
        Me.txtIbanDebiter9.Location = New System.Drawing.Point(356, 2)
        Me.txtIbanDebiter9.Name = "txtIbanDebiter9"
        Me.txtIbanDebiter9.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanDebiter9.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanDebiter9.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanDebiter9.Properties.MaxLength = 4
        Me.txtIbanDebiter9.Size = New System.Drawing.Size(50, 20)
        Me.txtIbanDebiter9.TabIndex = 8
        Me.txtIbanDebiter9.TextAlign = "Center"
        '
        'txtIbanDebiter8
        '
        Me.txtIbanDebiter8.AutoriserCaractAlphaMaj = True
        Me.txtIbanDebiter8.AutoriserCaractEspace = False
        Me.txtIbanDebiter8.AutoriserCaractNonAlphaNum = False
        Me.txtIbanDebiter8.AutoriserCaractNum = True
        Me.txtIbanDebiter8.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanDebiter8.CharacterCasing = Nothing
        Me.txtIbanDebiter8.Location = New System.Drawing.Point(306, 2)
        Me.txtIbanDebiter8.Name = "txtIbanDebiter8"
        Me.txtIbanDebiter8.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanDebiter8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanDebiter8.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanDebiter8.Properties.MaxLength = 4
        Me.txtIbanDebiter8.Size = New System.Drawing.Size(50, 20)
        Me.txtIbanDebiter8.TabIndex = 7
        Me.txtIbanDebiter8.TextAlign = "Center"
        '
        'txtIbanDebiter7
        '
        Me.txtIbanDebiter7.AutoriserCaractAlphaMaj = True
        Me.txtIbanDebiter7.AutoriserCaractEspace = False
        Me.txtIbanDebiter7.AutoriserCaractNonAlphaNum = False
        Me.txtIbanDebiter7.AutoriserCaractNum = True
        Me.txtIbanDebiter7.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanDebiter7.CharacterCasing = Nothing
        Me.txtIbanDebiter7.Location = New System.Drawing.Point(256, 2)
        Me.txtIbanDebiter7.Name = "txtIbanDebiter7"
        Me.txtIbanDebiter7.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanDebiter7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanDebiter7.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanDebiter7.Properties.MaxLength = 4
        Me.txtIbanDebiter7.Size = New System.Drawing.Size(50, 20)
        Me.txtIbanDebiter7.TabIndex = 6
        Me.txtIbanDebiter7.TextAlign = "Center"
        '
        'txtIbanDebiter6
        '
        Me.txtIbanDebiter6.AutoriserCaractAlphaMaj = True
        Me.txtIbanDebiter6.AutoriserCaractEspace = False
        Me.txtIbanDebiter6.AutoriserCaractNonAlphaNum = False
        Me.txtIbanDebiter6.AutoriserCaractNum = True
        Me.txtIbanDebiter6.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanDebiter6.CharacterCasing = Nothing
        Me.txtIbanDebiter6.Location = New System.Drawing.Point(206, 2)
        Me.txtIbanDebiter6.Name = "txtIbanDebiter6"
        Me.txtIbanDebiter6.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanDebiter6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanDebiter6.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanDebiter6.Properties.MaxLength = 4
        Me.txtIbanDebiter6.Size = New System.Drawing.Size(50, 20)
        Me.txtIbanDebiter6.TabIndex = 5
        Me.txtIbanDebiter6.TextAlign = "Center"
        '
        'txtIbanDebiter5
        '
        Me.txtIbanDebiter5.AutoriserCaractAlphaMaj = True
        Me.txtIbanDebiter5.AutoriserCaractEspace = False
        Me.txtIbanDebiter5.AutoriserCaractNonAlphaNum = False
        Me.txtIbanDebiter5.AutoriserCaractNum = True
        Me.txtIbanDebiter5.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanDebiter5.CharacterCasing = Nothing
        Me.txtIbanDebiter5.Location = New System.Drawing.Point(156, 2)
        Me.txtIbanDebiter5.Name = "txtIbanDebiter5"
        Me.txtIbanDebiter5.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanDebiter5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanDebiter5.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanDebiter5.Properties.MaxLength = 4
        Me.txtIbanDebiter5.Size = New System.Drawing.Size(50, 20)
        Me.txtIbanDebiter5.TabIndex = 4
        Me.txtIbanDebiter5.TextAlign = "Center"
        '
        'txtIbanDebiter4
        '
        Me.txtIbanDebiter4.AutoriserCaractAlphaMaj = True
        Me.txtIbanDebiter4.AutoriserCaractEspace = False
        Me.txtIbanDebiter4.AutoriserCaractNonAlphaNum = False
        Me.txtIbanDebiter4.AutoriserCaractNum = True
        Me.txtIbanDebiter4.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanDebiter4.CharacterCasing = Nothing
        Me.txtIbanDebiter4.Location = New System.Drawing.Point(106, 2)
        Me.txtIbanDebiter4.Name = "txtIbanDebiter4"
        Me.txtIbanDebiter4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanDebiter4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanDebiter4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanDebiter4.Properties.MaxLength = 4
        Me.txtIbanDebiter4.Size = New System.Drawing.Size(50, 20)
        Me.txtIbanDebiter4.TabIndex = 3
        Me.txtIbanDebiter4.TextAlign = "Center"
        '
        'txtIbanDebiter3
        '
        Me.txtIbanDebiter3.AutoriserCaractAlphaMaj = True
        Me.txtIbanDebiter3.AutoriserCaractEspace = False
        Me.txtIbanDebiter3.AutoriserCaractNonAlphaNum = False
        Me.txtIbanDebiter3.AutoriserCaractNum = True
        Me.txtIbanDebiter3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanDebiter3.CharacterCasing = Nothing
        Me.txtIbanDebiter3.Location = New System.Drawing.Point(56, 2)
        Me.txtIbanDebiter3.Name = "txtIbanDebiter3"
        Me.txtIbanDebiter3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanDebiter3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanDebiter3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanDebiter3.Properties.MaxLength = 4
        Me.txtIbanDebiter3.Size = New System.Drawing.Size(50, 20)
        Me.txtIbanDebiter3.TabIndex = 2
        Me.txtIbanDebiter3.TextAlign = "Center"
        '
        'txtIbanDebiter2
        '
        Me.txtIbanDebiter2.AutoriserCaractAlphaMaj = True
        Me.txtIbanDebiter2.AutoriserCaractEspace = False
        Me.txtIbanDebiter2.AutoriserCaractNonAlphaNum = False
        Me.txtIbanDebiter2.AutoriserCaractNum = True
        Me.txtIbanDebiter2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanDebiter2.CharacterCasing = Nothing
        Me.txtIbanDebiter2.Location = New System.Drawing.Point(28, 2)
        Me.txtIbanDebiter2.Name = "txtIbanDebiter2"
        Me.txtIbanDebiter2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanDebiter2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanDebiter2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanDebiter2.Properties.MaxLength = 2
        Me.txtIbanDebiter2.Size = New System.Drawing.Size(28, 20)
        Me.txtIbanDebiter2.TabIndex = 1
        Me.txtIbanDebiter2.TextAlign = "Center"
        '
        'txtIbanDebiter1
        '
        Me.txtIbanDebiter1.AutoriserCaractAlphaMaj = True
        Me.txtIbanDebiter1.AutoriserCaractEspace = False
        Me.txtIbanDebiter1.AutoriserCaractNonAlphaNum = False
        Me.txtIbanDebiter1.AutoriserCaractNum = True
        Me.txtIbanDebiter1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanDebiter1.CharacterCasing = Nothing
        Me.txtIbanDebiter1.Location = New System.Drawing.Point(0, 2)
        Me.txtIbanDebiter1.Name = "txtIbanDebiter1"
        Me.txtIbanDebiter1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanDebiter1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanDebiter1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanDebiter1.Properties.MaxLength = 2
        Me.txtIbanDebiter1.Properties.ReadOnly = True
        Me.txtIbanDebiter1.Size = New System.Drawing.Size(28, 20)
        Me.txtIbanDebiter1.TabIndex = 0
        Me.txtIbanDebiter1.TabStop = False
        Me.txtIbanDebiter1.TextAlign = "Center"
        '
        'pnlBbanInconnuDebiter
        '
        Me.pnlBbanInconnuDebiter.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlBbanInconnuDebiter.Appearance.Options.UseBackColor = True
        Me.pnlBbanInconnuDebiter.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBbanInconnuDebiter.Controls.Add(Me.txtBbanDebiter0)
        Me.pnlBbanInconnuDebiter.Location = New System.Drawing.Point(159, 102)
        Me.pnlBbanInconnuDebiter.Name = "pnlBbanInconnuDebiter"
        Me.pnlBbanInconnuDebiter.Size = New System.Drawing.Size(434, 26)
        Me.pnlBbanInconnuDebiter.TabIndex = 8
        '
        'txtBbanDebiter0
        '
        Me.txtBbanDebiter0.AutoriserCaractAlphaMaj = True
        Me.txtBbanDebiter0.AutoriserCaractEspace = False
        Me.txtBbanDebiter0.AutoriserCaractNonAlphaNum = False
        Me.txtBbanDebiter0.AutoriserCaractNum = True
        Me.txtBbanDebiter0.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtBbanDebiter0.CharacterCasing = Nothing
        Me.txtBbanDebiter0.Location = New System.Drawing.Point(0, 2)
        Me.txtBbanDebiter0.Name = "txtBbanDebiter0"
        Me.txtBbanDebiter0.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBbanDebiter0.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtBbanDebiter0.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBbanDebiter0.Properties.MaxLength = 30
        Me.txtBbanDebiter0.Size = New System.Drawing.Size(434, 20)
        Me.txtBbanDebiter0.TabIndex = 0
        Me.txtBbanDebiter0.TextAlign = "Left"
        '
        'pnlBbanConnuDebiter
        '
        Me.pnlBbanConnuDebiter.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlBbanConnuDebiter.Appearance.Options.UseBackColor = True
        Me.pnlBbanConnuDebiter.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBbanConnuDebiter.Controls.Add(Me.txtBbanDebiter4)
        Me.pnlBbanConnuDebiter.Controls.Add(Me.txtBbanDebiter3)
        Me.pnlBbanConnuDebiter.Controls.Add(Me.txtBbanDebiter2)
        Me.pnlBbanConnuDebiter.Controls.Add(Me.txtBbanDebiter1)
        Me.pnlBbanConnuDebiter.Location = New System.Drawing.Point(159, 102)
        Me.pnlBbanConnuDebiter.Name = "pnlBbanConnuDebiter"
        Me.pnlBbanConnuDebiter.Size = New System.Drawing.Size(434, 26)
        Me.pnlBbanConnuDebiter.TabIndex = 7
        '
        'txtBbanDebiter4
        '
        Me.txtBbanDebiter4.AutoriserCaractAlphaMaj = True
        Me.txtBbanDebiter4.AutoriserCaractEspace = False
        Me.txtBbanDebiter4.AutoriserCaractNonAlphaNum = False
        Me.txtBbanDebiter4.AutoriserCaractNum = True
        Me.txtBbanDebiter4.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtBbanDebiter4.CharacterCasing = Nothing
        Me.txtBbanDebiter4.Location = New System.Drawing.Point(406, 2)
        Me.txtBbanDebiter4.Name = "txtBbanDebiter4"
        Me.txtBbanDebiter4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBbanDebiter4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBbanDebiter4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBbanDebiter4.Properties.MaxLength = 2
        Me.txtBbanDebiter4.Size = New System.Drawing.Size(28, 20)
        Me.txtBbanDebiter4.TabIndex = 3
        Me.txtBbanDebiter4.TextAlign = "Center"
        '
        'txtBbanDebiter3
        '
        Me.txtBbanDebiter3.AutoriserCaractAlphaMaj = True
        Me.txtBbanDebiter3.AutoriserCaractEspace = False
        Me.txtBbanDebiter3.AutoriserCaractNonAlphaNum = False
        Me.txtBbanDebiter3.AutoriserCaractNum = True
        Me.txtBbanDebiter3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtBbanDebiter3.CharacterCasing = Nothing
        Me.txtBbanDebiter3.Location = New System.Drawing.Point(150, 2)
        Me.txtBbanDebiter3.Name = "txtBbanDebiter3"
        Me.txtBbanDebiter3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBbanDebiter3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBbanDebiter3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBbanDebiter3.Properties.MaxLength = 24
        Me.txtBbanDebiter3.Size = New System.Drawing.Size(256, 20)
        Me.txtBbanDebiter3.TabIndex = 2
        Me.txtBbanDebiter3.TextAlign = "Center"
        '
        'txtBbanDebiter2
        '
        Me.txtBbanDebiter2.AutoriserCaractAlphaMaj = True
        Me.txtBbanDebiter2.AutoriserCaractEspace = False
        Me.txtBbanDebiter2.AutoriserCaractNonAlphaNum = False
        Me.txtBbanDebiter2.AutoriserCaractNum = True
        Me.txtBbanDebiter2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtBbanDebiter2.CharacterCasing = Nothing
        Me.txtBbanDebiter2.Location = New System.Drawing.Point(100, 2)
        Me.txtBbanDebiter2.Name = "txtBbanDebiter2"
        Me.txtBbanDebiter2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBbanDebiter2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBbanDebiter2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBbanDebiter2.Properties.MaxLength = 8
        Me.txtBbanDebiter2.Size = New System.Drawing.Size(50, 20)
        Me.txtBbanDebiter2.TabIndex = 1
        Me.txtBbanDebiter2.TextAlign = "Center"
        '
        'txtBbanDebiter1
        '
        Me.txtBbanDebiter1.AutoriserCaractAlphaMaj = True
        Me.txtBbanDebiter1.AutoriserCaractEspace = False
        Me.txtBbanDebiter1.AutoriserCaractNonAlphaNum = False
        Me.txtBbanDebiter1.AutoriserCaractNum = True
        Me.txtBbanDebiter1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtBbanDebiter1.CharacterCasing = Nothing
        Me.txtBbanDebiter1.Location = New System.Drawing.Point(0, 2)
        Me.txtBbanDebiter1.Name = "txtBbanDebiter1"
        Me.txtBbanDebiter1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBbanDebiter1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBbanDebiter1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBbanDebiter1.Properties.MaxLength = 8
        Me.txtBbanDebiter1.Size = New System.Drawing.Size(100, 20)
        Me.txtBbanDebiter1.TabIndex = 0
        Me.txtBbanDebiter1.TextAlign = "Center"
        '
        'radIBANDebiter
        '
        Me.radIBANDebiter.EditValue = True
        Me.radIBANDebiter.Location = New System.Drawing.Point(50, 104)
        Me.radIBANDebiter.Name = "radIBANDebiter"
        Me.radIBANDebiter.Properties.Caption = "IBAN"
        Me.radIBANDebiter.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radIBANDebiter.Properties.RadioGroupIndex = 1
        Me.radIBANDebiter.Size = New System.Drawing.Size(50, 19)
        Me.radIBANDebiter.TabIndex = 5
        '
        'radLibreDebiter
        '
        Me.radLibreDebiter.Location = New System.Drawing.Point(102, 104)
        Me.radLibreDebiter.Name = "radLibreDebiter"
        Me.radLibreDebiter.Properties.Caption = "Libre"
        Me.radLibreDebiter.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radLibreDebiter.Properties.RadioGroupIndex = 1
        Me.radLibreDebiter.Size = New System.Drawing.Size(52, 19)
        Me.radLibreDebiter.TabIndex = 1000
        Me.radLibreDebiter.TabStop = False
        '
        'radBBANDebiter
        '
        Me.radBBANDebiter.Location = New System.Drawing.Point(-2, 104)
        Me.radBBANDebiter.Name = "radBBANDebiter"
        Me.radBBANDebiter.Properties.Caption = "BBAN"
        Me.radBBANDebiter.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radBBANDebiter.Properties.RadioGroupIndex = 1
        Me.radBBANDebiter.Size = New System.Drawing.Size(47, 19)
        Me.radBBANDebiter.TabIndex = 4
        Me.radBBANDebiter.TabStop = False
        '
        'cboTypeRemiseSwift
        '
        Me.cboTypeRemiseSwift.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTypeRemiseSwift.DropDownWidth = 264
        Me.cboTypeRemiseSwift.Enabled = False
        Me.cboTypeRemiseSwift.Location = New System.Drawing.Point(220, 34)
        Me.cboTypeRemiseSwift.Name = "cboTypeRemiseSwift"
        Me.cboTypeRemiseSwift.Size = New System.Drawing.Size(336, 21)
        Me.cboTypeRemiseSwift.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.Appearance.Options.UseTextOptions = True
        Me.Label10.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.Label10.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Label10.Location = New System.Drawing.Point(111, 37)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 13)
        Me.Label10.TabIndex = 999
        Me.Label10.Text = "Indice type de remise"
        '
        'txtSwift
        '
        Me.txtSwift.AutoriserCaractEspace = True
        Me.txtSwift.AutoriserCaractNonAlphaNum = True
        Me.txtSwift.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtSwift.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtSwift.CharacterCasing = "Upper"
        Me.txtSwift.EditValue = ""
        Me.txtSwift.Enabled = False
        Me.txtSwift.Location = New System.Drawing.Point(220, 8)
        Me.txtSwift.MaxLength = 16
        Me.txtSwift.Name = "txtSwift"
        Me.txtSwift.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtSwift.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSwift.Properties.MaxLength = 16
        Me.txtSwift.ReadOnlyTexte = False
        Me.txtSwift.Size = New System.Drawing.Size(334, 20)
        Me.txtSwift.TabIndex = 1
        Me.txtSwift.TextAlign = ""
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(111, 11)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 13)
        Me.Label11.TabIndex = 999
        Me.Label11.Text = "N° émetteur"
        '
        'chkSwift
        '
        Me.chkSwift.Location = New System.Drawing.Point(10, 8)
        Me.chkSwift.Name = "chkSwift"
        Me.chkSwift.Properties.Caption = "MT101 (SWIFT)"
        Me.chkSwift.Size = New System.Drawing.Size(128, 19)
        Me.chkSwift.TabIndex = 0
        '
        'TabPageSMR
        '
        Me.TabPageSMR.Controls.Add(Me.PanelControl3)
        Me.TabPageSMR.Controls.Add(Me.LabelControl7)
        Me.TabPageSMR.Controls.Add(Me.chkSMR)
        Me.TabPageSMR.Controls.Add(Me.txtSEPAmailICQX)
        Me.TabPageSMR.Name = "TabPageSMR"
        Me.TabPageSMR.Size = New System.Drawing.Size(674, 221)
        Me.TabPageSMR.Text = "SEPAmail"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.LabelControl9)
        Me.PanelControl3.Controls.Add(Me.pnlQXBAN)
        Me.PanelControl3.Location = New System.Drawing.Point(18, 64)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(561, 26)
        Me.PanelControl3.TabIndex = 1007
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(1, 6)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl9.TabIndex = 999
        Me.LabelControl9.Text = "QXBAN :"
        '
        'pnlQXBAN
        '
        Me.pnlQXBAN.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlQXBAN.Controls.Add(Me.txtQXBANIdentifiantInterneBIC)
        Me.pnlQXBAN.Controls.Add(Me.txtQXBANBIC)
        Me.pnlQXBAN.Controls.Add(Me.txtQXBANCle)
        Me.pnlQXBAN.Controls.Add(Me.txtQXBANQX)
        Me.pnlQXBAN.Enabled = False
        Me.pnlQXBAN.Location = New System.Drawing.Point(119, 0)
        Me.pnlQXBAN.Name = "pnlQXBAN"
        Me.pnlQXBAN.Size = New System.Drawing.Size(339, 26)
        Me.pnlQXBAN.TabIndex = 0
        '
        'txtQXBANIdentifiantInterneBIC
        '
        Me.txtQXBANIdentifiantInterneBIC.AutoriserCaractAlphaMaj = True
        Me.txtQXBANIdentifiantInterneBIC.AutoriserCaractEspace = False
        Me.txtQXBANIdentifiantInterneBIC.AutoriserCaractNonAlphaNum = False
        Me.txtQXBANIdentifiantInterneBIC.AutoriserCaractNum = True
        Me.txtQXBANIdentifiantInterneBIC.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtQXBANIdentifiantInterneBIC.CharacterCasing = Nothing
        Me.txtQXBANIdentifiantInterneBIC.Location = New System.Drawing.Point(154, 3)
        Me.txtQXBANIdentifiantInterneBIC.Name = "txtQXBANIdentifiantInterneBIC"
        Me.txtQXBANIdentifiantInterneBIC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQXBANIdentifiantInterneBIC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtQXBANIdentifiantInterneBIC.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtQXBANIdentifiantInterneBIC.Properties.MaxLength = 19
        Me.txtQXBANIdentifiantInterneBIC.Size = New System.Drawing.Size(156, 20)
        Me.txtQXBANIdentifiantInterneBIC.TabIndex = 3
        Me.txtQXBANIdentifiantInterneBIC.TextAlign = "Center"
        '
        'txtQXBANBIC
        '
        Me.txtQXBANBIC.AutoriserCaractAlphaMaj = True
        Me.txtQXBANBIC.AutoriserCaractEspace = False
        Me.txtQXBANBIC.AutoriserCaractNonAlphaNum = False
        Me.txtQXBANBIC.AutoriserCaractNum = True
        Me.txtQXBANBIC.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtQXBANBIC.CharacterCasing = Nothing
        Me.txtQXBANBIC.Location = New System.Drawing.Point(58, 3)
        Me.txtQXBANBIC.Name = "txtQXBANBIC"
        Me.txtQXBANBIC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQXBANBIC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtQXBANBIC.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtQXBANBIC.Properties.MaxLength = 11
        Me.txtQXBANBIC.Size = New System.Drawing.Size(99, 20)
        Me.txtQXBANBIC.TabIndex = 2
        Me.txtQXBANBIC.TextAlign = "Center"
        '
        'txtQXBANCle
        '
        Me.txtQXBANCle.AutoriserCaractAlphaMaj = True
        Me.txtQXBANCle.AutoriserCaractEspace = False
        Me.txtQXBANCle.AutoriserCaractNonAlphaNum = False
        Me.txtQXBANCle.AutoriserCaractNum = True
        Me.txtQXBANCle.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtQXBANCle.CharacterCasing = Nothing
        Me.txtQXBANCle.Location = New System.Drawing.Point(29, 3)
        Me.txtQXBANCle.Name = "txtQXBANCle"
        Me.txtQXBANCle.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQXBANCle.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtQXBANCle.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtQXBANCle.Properties.MaxLength = 2
        Me.txtQXBANCle.Size = New System.Drawing.Size(29, 20)
        Me.txtQXBANCle.TabIndex = 1
        Me.txtQXBANCle.TextAlign = "Center"
        '
        'txtQXBANQX
        '
        Me.txtQXBANQX.AutoriserCaractAlphaMaj = True
        Me.txtQXBANQX.AutoriserCaractEspace = False
        Me.txtQXBANQX.AutoriserCaractNonAlphaNum = False
        Me.txtQXBANQX.AutoriserCaractNum = True
        Me.txtQXBANQX.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtQXBANQX.CharacterCasing = Nothing
        Me.txtQXBANQX.EditValue = ""
        Me.txtQXBANQX.Location = New System.Drawing.Point(0, 3)
        Me.txtQXBANQX.Name = "txtQXBANQX"
        Me.txtQXBANQX.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQXBANQX.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtQXBANQX.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtQXBANQX.Properties.MaxLength = 2
        Me.txtQXBANQX.Properties.ReadOnly = True
        Me.txtQXBANQX.Size = New System.Drawing.Size(29, 20)
        Me.txtQXBANQX.TabIndex = 0
        Me.txtQXBANQX.TabStop = False
        Me.txtQXBANQX.TextAlign = "Center"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(18, 41)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(103, 13)
        Me.LabelControl7.TabIndex = 1006
        Me.LabelControl7.Text = "Id. SEPAmail (ICQX) :"
        '
        'chkSMR
        '
        Me.chkSMR.Location = New System.Drawing.Point(16, 13)
        Me.chkSMR.Name = "chkSMR"
        Me.chkSMR.Properties.Caption = "Activer SEPAmail"
        Me.chkSMR.Size = New System.Drawing.Size(137, 19)
        Me.chkSMR.TabIndex = 1004
        '
        'txtSEPAmailICQX
        '
        Me.txtSEPAmailICQX.AutoriserCaractEspace = False
        Me.txtSEPAmailICQX.AutoriserCaractNonAlphaNum = True
        Me.txtSEPAmailICQX.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtSEPAmailICQX.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtSEPAmailICQX.CharacterCasing = "Upper"
        Me.txtSEPAmailICQX.EditValue = ""
        Me.txtSEPAmailICQX.Enabled = False
        Me.txtSEPAmailICQX.Location = New System.Drawing.Point(137, 38)
        Me.txtSEPAmailICQX.MaxLength = 14
        Me.txtSEPAmailICQX.Name = "txtSEPAmailICQX"
        Me.txtSEPAmailICQX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtSEPAmailICQX.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSEPAmailICQX.Properties.MaxLength = 14
        Me.txtSEPAmailICQX.ReadOnlyTexte = False
        Me.txtSEPAmailICQX.Size = New System.Drawing.Size(226, 20)
        Me.txtSEPAmailICQX.TabIndex = 1005
        Me.txtSEPAmailICQX.TextAlign = ""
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
        Me.LabelControl2.Size = New System.Drawing.Size(698, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Applications rattachées"
        '
        'txtNomFichier
        '
        Me.txtNomFichier.AutoriserCaractEspace = True
        Me.txtNomFichier.AutoriserCaractNonAlphaNum = False
        Me.txtNomFichier.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtNomFichier.AutoriserCaractSpeciaux = New String() {"_"}
        Me.txtNomFichier.CharacterCasing = "Upper"
        Me.txtNomFichier.EditValue = ""
        Me.txtNomFichier.Location = New System.Drawing.Point(122, 279)
        Me.txtNomFichier.MaxLength = 45
        Me.txtNomFichier.Name = "txtNomFichier"
        Me.txtNomFichier.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNomFichier.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomFichier.Properties.MaxLength = 45
        Me.txtNomFichier.ReadOnlyTexte = False
        Me.txtNomFichier.Size = New System.Drawing.Size(538, 20)
        Me.txtNomFichier.TabIndex = 1
        Me.txtNomFichier.TextAlign = ""
        '
        'lblNomFichier
        '
        Me.lblNomFichier.Location = New System.Drawing.Point(0, 282)
        Me.lblNomFichier.Name = "lblNomFichier"
        Me.lblNomFichier.Size = New System.Drawing.Size(68, 13)
        Me.lblNomFichier.TabIndex = 999
        Me.lblNomFichier.Text = "Nom de fichier"
        '
        'PanelSeparBanqueAppl
        '
        Me.PanelSeparBanqueAppl.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelSeparBanqueAppl.Appearance.Options.UseBackColor = True
        Me.PanelSeparBanqueAppl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelSeparBanqueAppl.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSeparBanqueAppl.Location = New System.Drawing.Point(0, 231)
        Me.PanelSeparBanqueAppl.Name = "PanelSeparBanqueAppl"
        Me.PanelSeparBanqueAppl.Size = New System.Drawing.Size(698, 9)
        Me.PanelSeparBanqueAppl.TabIndex = 999
        '
        'gbxBanque
        '
        Me.gbxBanque.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxBanque.Appearance.Options.UseBackColor = True
        Me.gbxBanque.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxBanque.Controls.Add(Me.txtNomBanque)
        Me.gbxBanque.Controls.Add(Me.LabelControl1)
        Me.gbxBanque.Controls.Add(Me.btnListeBanques)
        Me.gbxBanque.Controls.Add(Me.txtCodeBIC)
        Me.gbxBanque.Controls.Add(Me.Label2)
        Me.gbxBanque.Controls.Add(Me.txtnumFax)
        Me.gbxBanque.Controls.Add(Me.txtSiege)
        Me.gbxBanque.Controls.Add(Me.lblFax)
        Me.gbxBanque.Controls.Add(Me.lblSiege)
        Me.gbxBanque.Controls.Add(Me.lblBanque)
        Me.gbxBanque.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxBanque.Location = New System.Drawing.Point(0, 107)
        Me.gbxBanque.Name = "gbxBanque"
        Me.gbxBanque.Size = New System.Drawing.Size(698, 124)
        Me.gbxBanque.TabIndex = 1
        '
        'txtNomBanque
        '
        Me.txtNomBanque.Location = New System.Drawing.Point(122, 26)
        Me.txtNomBanque.Name = "txtNomBanque"
        Me.txtNomBanque.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomBanque.Size = New System.Drawing.Size(538, 20)
        Me.txtNomBanque.TabIndex = 1000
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
        Me.LabelControl1.Size = New System.Drawing.Size(698, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Banque"
        '
        'btnListeBanques
        '
        Me.btnListeBanques.Image = My.Resources.Resources.selection_find
        Me.btnListeBanques.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnListeBanques.Location = New System.Drawing.Point(666, 24)
        Me.btnListeBanques.Name = "btnListeBanques"
        Me.btnListeBanques.Size = New System.Drawing.Size(24, 24)
        Me.btnListeBanques.TabIndex = 2
        Me.btnListeBanques.ToolTip = "Afficher la liste des banques françaises"
        Me.btnListeBanques.ToolTipController = Me.ToolTipController1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(0, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 999
        Me.Label2.Text = "Code BIC"
        '
        'txtnumFax
        '
        Me.txtnumFax.AutoriserCaractEspace = True
        Me.txtnumFax.AutoriserDecimales = False
        Me.txtnumFax.CharacterCasing = "Upper"
        Me.txtnumFax.EditValue = ""
        Me.txtnumFax.Location = New System.Drawing.Point(122, 104)
        Me.txtnumFax.LongPartieEntiere = 0
        Me.txtnumFax.MaxLength = 20
        Me.txtnumFax.Name = "txtnumFax"
        Me.txtnumFax.NbDecimales = 0
        Me.txtnumFax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumFax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumFax.Properties.MaxLength = 20
        Me.txtnumFax.ReadOnlyTexte = False
        Me.txtnumFax.Size = New System.Drawing.Size(538, 20)
        Me.txtnumFax.TabIndex = 5
        Me.txtnumFax.TextAlign = ""
        '
        'txtSiege
        '
        Me.txtSiege.AutoriserCaractEspace = True
        Me.txtSiege.AutoriserCaractNonAlphaNum = True
        Me.txtSiege.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtSiege.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtSiege.CharacterCasing = "Upper"
        Me.txtSiege.EditValue = ""
        Me.txtSiege.Location = New System.Drawing.Point(122, 78)
        Me.txtSiege.MaxLength = 40
        Me.txtSiege.Name = "txtSiege"
        Me.txtSiege.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtSiege.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSiege.Properties.MaxLength = 40
        Me.txtSiege.ReadOnlyTexte = False
        Me.txtSiege.Size = New System.Drawing.Size(538, 20)
        Me.txtSiege.TabIndex = 4
        Me.txtSiege.TextAlign = ""
        '
        'lblFax
        '
        Me.lblFax.Location = New System.Drawing.Point(0, 107)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(18, 13)
        Me.lblFax.TabIndex = 999
        Me.lblFax.Text = "Fax"
        '
        'lblSiege
        '
        Me.lblSiege.Location = New System.Drawing.Point(0, 81)
        Me.lblSiege.Name = "lblSiege"
        Me.lblSiege.Size = New System.Drawing.Size(55, 13)
        Me.lblSiege.TabIndex = 999
        Me.lblSiege.Text = "Siège social"
        '
        'lblBanque
        '
        Me.lblBanque.Location = New System.Drawing.Point(0, 29)
        Me.lblBanque.Name = "lblBanque"
        Me.lblBanque.Size = New System.Drawing.Size(36, 13)
        Me.lblBanque.TabIndex = 999
        Me.lblBanque.Text = "Banque"
        '
        'PanelSeparCompteBanque
        '
        Me.PanelSeparCompteBanque.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelSeparCompteBanque.Appearance.Options.UseBackColor = True
        Me.PanelSeparCompteBanque.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelSeparCompteBanque.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSeparCompteBanque.Location = New System.Drawing.Point(0, 98)
        Me.PanelSeparCompteBanque.Name = "PanelSeparCompteBanque"
        Me.PanelSeparCompteBanque.Size = New System.Drawing.Size(698, 9)
    End Sub

End Class
