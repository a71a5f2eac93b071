Partial Public Class FormCompte
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCompte))
        '
        'chkAcc
        '
        Me.chkAcc.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAcc.Properties.Appearance.Options.UseFont = True
        Me.chkAcc.Properties.Appearance.Options.UseTextOptions = True
        Me.chkAcc.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkAcc.Properties.Caption = "Edition acte cession créances"
        Me.chkAcc.Size = New System.Drawing.Size(94, 29)
        Me.chkAcc.TabIndex = 2
        '
        'txtSDD
        '
        Me.txtSDD.AutoriserCaractEspace = False
        Me.txtSDD.AutoriserCaractNonAlphaNum = True
        Me.txtSDD.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtSDD.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtSDD.CharacterCasing = "Upper"
        Me.txtSDD.EditValue = ""
        Me.txtSDD.Enabled = False
        Me.txtSDD.Location = New System.Drawing.Point(258, 50)
        Me.txtSDD.MaxLength = 35
        Me.txtSDD.Name = "txtSDD"
        Me.txtSDD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtSDD.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSDD.Properties.MaxLength = 35
        Me.txtSDD.ReadOnlyTexte = False
        Me.txtSDD.Size = New System.Drawing.Size(139, 20)
        Me.txtSDD.TabIndex = 1
        Me.txtSDD.TextAlign = ""
        '
        'txtVirEur
        '
        Me.txtVirEur.AutoriserCaractEspace = True
        Me.txtVirEur.AutoriserCaractNonAlphaNum = True
        Me.txtVirEur.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtVirEur.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtVirEur.CharacterCasing = "Upper"
        Me.txtVirEur.EditValue = ""
        Me.txtVirEur.Enabled = False
        Me.txtVirEur.Location = New System.Drawing.Point(258, 145)
        Me.txtVirEur.MaxLength = 16
        Me.txtVirEur.Name = "txtVirEur"
        Me.txtVirEur.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtVirEur.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVirEur.Properties.MaxLength = 16
        Me.txtVirEur.ReadOnlyTexte = False
        Me.txtVirEur.Size = New System.Drawing.Size(139, 20)
        Me.txtVirEur.TabIndex = 5
        Me.txtVirEur.TextAlign = ""
        '
        'TabPageInternational
        '
        Me.TabPageInternational.Appearance.PageClient.BackColor = System.Drawing.Color.Transparent
        Me.TabPageInternational.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPageInternational.Controls.Add(Me.chkAncNorme)
        Me.TabPageInternational.Controls.Add(Me.cboTypeRemise)
        Me.TabPageInternational.Controls.Add(Me.gbxCompteFrais)
        Me.TabPageInternational.Controls.Add(Me.Label5)
        Me.TabPageInternational.Controls.Add(Me.txtVirInt)
        Me.TabPageInternational.Controls.Add(Me.Label4)
        Me.TabPageInternational.Controls.Add(Me.chkVirInt)
        Me.TabPageInternational.Controls.Add(Me.chkFluxNxBP2)
        Me.TabPageInternational.Name = "TabPageInternational"
        Me.TabPageInternational.Size = New System.Drawing.Size(674, 221)
        Me.TabPageInternational.Text = "International"
        '
        'chkAncNorme
        '
        Me.chkAncNorme.Enabled = False
        Me.chkAncNorme.Location = New System.Drawing.Point(218, 62)
        Me.chkAncNorme.Name = "chkAncNorme"
        Me.chkAncNorme.Properties.Appearance.Options.UseFont = True
        Me.chkAncNorme.Properties.Appearance.Options.UseTextOptions = True
        Me.chkAncNorme.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkAncNorme.Properties.Caption = "Ancienne norme CFONB "
        Me.chkAncNorme.Size = New System.Drawing.Size(336, 19)
        Me.chkAncNorme.TabIndex = 3
        Me.chkAncNorme.Visible = False
        '
        'cboTypeRemise
        '
        Me.cboTypeRemise.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTypeRemise.DropDownWidth = 264
        Me.cboTypeRemise.Enabled = False
        Me.cboTypeRemise.Location = New System.Drawing.Point(220, 34)
        Me.cboTypeRemise.Name = "cboTypeRemise"
        Me.cboTypeRemise.Size = New System.Drawing.Size(334, 21)
        Me.cboTypeRemise.TabIndex = 2
        '
        'gbxCompteFrais
        '
        Me.gbxCompteFrais.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbxCompteFrais.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.gbxCompteFrais.Appearance.Options.UseBackColor = True
        Me.gbxCompteFrais.Appearance.Options.UseBorderColor = True
        Me.gbxCompteFrais.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gbxCompteFrais.Controls.Add((Me.pnlCompteFrais))
        Me.gbxCompteFrais.Location = New System.Drawing.Point(8, 88)
        Me.gbxCompteFrais.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gbxCompteFrais.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxCompteFrais.Name = "gbxCompteFrais"
        Me.gbxCompteFrais.Size = New System.Drawing.Size(641, 100)
        Me.gbxCompteFrais.TabIndex = 5
        Me.gbxCompteFrais.Text = "Compte de frais"
        '
        'pnlCompteFrais
        '
        Me.pnlCompteFrais.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlCompteFrais.Appearance.Options.UseBackColor = True
        Me.pnlCompteFrais.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlCompteFrais.Controls.Add((Me.Label6))
        Me.pnlCompteFrais.Controls.Add((Me.txtCodePays))
        Me.pnlCompteFrais.Controls.Add((Me.cbosCompteFrais))
        Me.pnlCompteFrais.Controls.Add((Me.txtDevise))
        Me.pnlCompteFrais.Controls.Add((Me.Label7))
        Me.pnlCompteFrais.Controls.Add((Me.Label9))
        Me.pnlCompteFrais.Controls.Add((Me.Label8))
        Me.pnlCompteFrais.Controls.Add((Me.Panel1))
        Me.pnlCompteFrais.Enabled = False
        Me.pnlCompteFrais.Location = New System.Drawing.Point(10, 22)
        Me.pnlCompteFrais.Name = "pnlCompteFrais"
        Me.pnlCompteFrais.Size = New System.Drawing.Size(631, 72)
        Me.pnlCompteFrais.TabIndex = 1000
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(0, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 999
        Me.Label6.Text = "Libellé"
        '
        'txtCodePays
        '
        Me.txtCodePays.AutoriserCaractEspace = True
        Me.txtCodePays.AutoriserCaractNonAlphaNum = True
        Me.txtCodePays.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtCodePays.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtCodePays.CharacterCasing = "Upper"
        Me.txtCodePays.EditValue = ""
        Me.txtCodePays.Location = New System.Drawing.Point(474, 26)
        Me.txtCodePays.MaxLength = 6
        Me.txtCodePays.Name = "txtCodePays"
        Me.txtCodePays.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCodePays.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodePays.Properties.MaxLength = 6
        Me.txtCodePays.Properties.ReadOnly = True
        Me.txtCodePays.ReadOnlyTexte = True
        Me.txtCodePays.Size = New System.Drawing.Size(62, 20)
        Me.txtCodePays.TabIndex = 2
        Me.txtCodePays.TextAlign = ""
        '
        'cbosCompteFrais
        '
        Me.cbosCompteFrais.AutoriserAutoCompletion = True
        Me.cbosCompteFrais.AutoriserCaractAlpha = True
        Me.cbosCompteFrais.AutoriserCaractEspace = True
        Me.cbosCompteFrais.AutoriserCaractNonAlphaNum = True
        Me.cbosCompteFrais.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosCompteFrais.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosCompteFrais.CausesValidation = False
        Me.cbosCompteFrais.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosCompteFrais.DropDownWidth = 288
        Me.cbosCompteFrais.Items.AddRange(New Object() {"aaa", "bbb"})
        Me.cbosCompteFrais.Location = New System.Drawing.Point(102, 0)
        Me.cbosCompteFrais.MaxLength = 35
        Me.cbosCompteFrais.Name = "cbosCompteFrais"
        Me.cbosCompteFrais.Size = New System.Drawing.Size(434, 21)
        Me.cbosCompteFrais.TabIndex = 0
        '
        'txtDevise
        '
        Me.txtDevise.AutoriserCaractEspace = True
        Me.txtDevise.AutoriserCaractNonAlphaNum = True
        Me.txtDevise.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtDevise.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtDevise.CharacterCasing = "Upper"
        Me.txtDevise.EditValue = ""
        Me.txtDevise.Location = New System.Drawing.Point(349, 26)
        Me.txtDevise.MaxLength = 6
        Me.txtDevise.Name = "txtDevise"
        Me.txtDevise.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtDevise.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDevise.Properties.MaxLength = 6
        Me.txtDevise.Properties.ReadOnly = True
        Me.txtDevise.ReadOnlyTexte = True
        Me.txtDevise.Size = New System.Drawing.Size(62, 20)
        Me.txtDevise.TabIndex = 1
        Me.txtDevise.TextAlign = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(311, 29)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 13)
        Me.Label7.TabIndex = 999
        Me.Label7.Text = "Devise"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(0, 55)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 13)
        Me.Label9.TabIndex = 999
        Me.Label9.Text = "IBAN (EUR)"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(417, 29)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 13)
        Me.Label8.TabIndex = 999
        Me.Label8.Text = "Code pays"
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add((Me.txtIbanFrais7))
        Me.Panel1.Controls.Add((Me.txtIbanFrais6))
        Me.Panel1.Controls.Add((Me.txtIbanFrais5))
        Me.Panel1.Controls.Add((Me.txtIbanFrais4))
        Me.Panel1.Controls.Add((Me.txtIbanFrais3))
        Me.Panel1.Controls.Add((Me.txtIbanFrais1))
        Me.Panel1.Controls.Add((Me.txtIbanFrais2))
        Me.Panel1.Controls.Add((Me.txtIbanFrais8))
        Me.Panel1.Location = New System.Drawing.Point(102, 52)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(434, 20)
        Me.Panel1.TabIndex = 3
        '
        'txtIbanFrais7
        '
        Me.txtIbanFrais7.AutoriserCaractEspace = False
        Me.txtIbanFrais7.AutoriserCaractNonAlphaNum = False
        Me.txtIbanFrais7.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIbanFrais7.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanFrais7.CharacterCasing = "Upper"
        Me.txtIbanFrais7.EditValue = ""
        Me.txtIbanFrais7.Location = New System.Drawing.Point(322, 0)
        Me.txtIbanFrais7.MaxLength = 4
        Me.txtIbanFrais7.Name = "txtIbanFrais7"
        Me.txtIbanFrais7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIbanFrais7.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanFrais7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanFrais7.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanFrais7.Properties.MaxLength = 4
        Me.txtIbanFrais7.ReadOnlyTexte = False
        Me.txtIbanFrais7.Size = New System.Drawing.Size(65, 20)
        Me.txtIbanFrais7.TabIndex = 6
        Me.txtIbanFrais7.TextAlign = "Center"
        '
        'txtIbanFrais6
        '
        Me.txtIbanFrais6.AutoriserCaractEspace = False
        Me.txtIbanFrais6.AutoriserCaractNonAlphaNum = False
        Me.txtIbanFrais6.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIbanFrais6.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanFrais6.CharacterCasing = "Upper"
        Me.txtIbanFrais6.EditValue = ""
        Me.txtIbanFrais6.Location = New System.Drawing.Point(257, 0)
        Me.txtIbanFrais6.MaxLength = 4
        Me.txtIbanFrais6.Name = "txtIbanFrais6"
        Me.txtIbanFrais6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIbanFrais6.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanFrais6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanFrais6.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanFrais6.Properties.MaxLength = 4
        Me.txtIbanFrais6.ReadOnlyTexte = False
        Me.txtIbanFrais6.Size = New System.Drawing.Size(65, 20)
        Me.txtIbanFrais6.TabIndex = 5
        Me.txtIbanFrais6.TextAlign = "Center"
        '
        'txtIbanFrais5
        '
        Me.txtIbanFrais5.AutoriserCaractEspace = False
        Me.txtIbanFrais5.AutoriserCaractNonAlphaNum = False
        Me.txtIbanFrais5.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIbanFrais5.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanFrais5.CharacterCasing = "Upper"
        Me.txtIbanFrais5.EditValue = ""
        Me.txtIbanFrais5.Location = New System.Drawing.Point(192, 0)
        Me.txtIbanFrais5.MaxLength = 4
        Me.txtIbanFrais5.Name = "txtIbanFrais5"
        Me.txtIbanFrais5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIbanFrais5.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanFrais5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanFrais5.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanFrais5.Properties.MaxLength = 4
        Me.txtIbanFrais5.ReadOnlyTexte = False
        Me.txtIbanFrais5.Size = New System.Drawing.Size(65, 20)
        Me.txtIbanFrais5.TabIndex = 4
        Me.txtIbanFrais5.TextAlign = "Center"
        '
        'txtIbanFrais4
        '
        Me.txtIbanFrais4.AutoriserCaractEspace = False
        Me.txtIbanFrais4.AutoriserCaractNonAlphaNum = False
        Me.txtIbanFrais4.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIbanFrais4.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanFrais4.CharacterCasing = "Upper"
        Me.txtIbanFrais4.EditValue = ""
        Me.txtIbanFrais4.Location = New System.Drawing.Point(127, 0)
        Me.txtIbanFrais4.MaxLength = 4
        Me.txtIbanFrais4.Name = "txtIbanFrais4"
        Me.txtIbanFrais4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIbanFrais4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanFrais4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanFrais4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanFrais4.Properties.MaxLength = 4
        Me.txtIbanFrais4.ReadOnlyTexte = False
        Me.txtIbanFrais4.Size = New System.Drawing.Size(65, 20)
        Me.txtIbanFrais4.TabIndex = 3
        Me.txtIbanFrais4.TextAlign = "Center"
        '
        'txtIbanFrais3
        '
        Me.txtIbanFrais3.AutoriserCaractEspace = False
        Me.txtIbanFrais3.AutoriserCaractNonAlphaNum = False
        Me.txtIbanFrais3.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIbanFrais3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanFrais3.CharacterCasing = "Upper"
        Me.txtIbanFrais3.EditValue = ""
        Me.txtIbanFrais3.Location = New System.Drawing.Point(62, 0)
        Me.txtIbanFrais3.MaxLength = 4
        Me.txtIbanFrais3.Name = "txtIbanFrais3"
        Me.txtIbanFrais3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIbanFrais3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanFrais3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanFrais3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanFrais3.Properties.MaxLength = 4
        Me.txtIbanFrais3.ReadOnlyTexte = False
        Me.txtIbanFrais3.Size = New System.Drawing.Size(65, 20)
        Me.txtIbanFrais3.TabIndex = 2
        Me.txtIbanFrais3.TextAlign = "Center"
        '
        'txtIbanFrais1
        '
        Me.txtIbanFrais1.AutoriserCaractEspace = False
        Me.txtIbanFrais1.AutoriserCaractNonAlphaNum = False
        Me.txtIbanFrais1.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIbanFrais1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanFrais1.CharacterCasing = "Upper"
        Me.txtIbanFrais1.EditValue = ""
        Me.txtIbanFrais1.Location = New System.Drawing.Point(0, 0)
        Me.txtIbanFrais1.MaxLength = 2
        Me.txtIbanFrais1.Name = "txtIbanFrais1"
        Me.txtIbanFrais1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIbanFrais1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanFrais1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanFrais1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanFrais1.Properties.MaxLength = 2
        Me.txtIbanFrais1.Properties.ReadOnly = True
        Me.txtIbanFrais1.ReadOnlyTexte = True
        Me.txtIbanFrais1.Size = New System.Drawing.Size(33, 20)
        Me.txtIbanFrais1.TabIndex = 0
        Me.txtIbanFrais1.TextAlign = "Center"
        '
        'txtIbanFrais2
        '
        Me.txtIbanFrais2.AutoriserCaractEspace = False
        Me.txtIbanFrais2.AutoriserDecimales = False
        Me.txtIbanFrais2.CharacterCasing = "Upper"
        Me.txtIbanFrais2.EditValue = ""
        Me.txtIbanFrais2.Location = New System.Drawing.Point(33, 0)
        Me.txtIbanFrais2.LongPartieEntiere = 0
        Me.txtIbanFrais2.MaxLength = 2
        Me.txtIbanFrais2.Name = "txtIbanFrais2"
        Me.txtIbanFrais2.NbDecimales = 0
        Me.txtIbanFrais2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIbanFrais2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanFrais2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanFrais2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanFrais2.Properties.MaxLength = 2
        Me.txtIbanFrais2.ReadOnlyTexte = False
        Me.txtIbanFrais2.Size = New System.Drawing.Size(29, 20)
        Me.txtIbanFrais2.TabIndex = 1
        Me.txtIbanFrais2.TextAlign = "Center"
        '
        'txtIbanFrais8
        '
        Me.txtIbanFrais8.AutoriserCaractEspace = False
        Me.txtIbanFrais8.AutoriserCaractNonAlphaNum = False
        Me.txtIbanFrais8.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIbanFrais8.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanFrais8.CharacterCasing = "Upper"
        Me.txtIbanFrais8.EditValue = ""
        Me.txtIbanFrais8.Location = New System.Drawing.Point(387, 0)
        Me.txtIbanFrais8.MaxLength = 3
        Me.txtIbanFrais8.Name = "txtIbanFrais8"
        Me.txtIbanFrais8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIbanFrais8.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanFrais8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanFrais8.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanFrais8.Properties.MaxLength = 3
        Me.txtIbanFrais8.ReadOnlyTexte = False
        Me.txtIbanFrais8.Size = New System.Drawing.Size(47, 20)
        Me.txtIbanFrais8.TabIndex = 7
        Me.txtIbanFrais8.TextAlign = "Center"
        '
        'Label5
        '
        Me.Label5.Appearance.Options.UseTextOptions = True
        Me.Label5.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.Label5.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.Label5.Location = New System.Drawing.Point(111, 37)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(103, 13)
        Me.Label5.TabIndex = 999
        Me.Label5.Text = "Indice type de remise"
        '
        'txtVirInt
        '
        Me.txtVirInt.AutoriserCaractEspace = True
        Me.txtVirInt.AutoriserCaractNonAlphaNum = True
        Me.txtVirInt.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtVirInt.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtVirInt.CharacterCasing = "Upper"
        Me.txtVirInt.EditValue = ""
        Me.txtVirInt.Enabled = False
        Me.txtVirInt.Location = New System.Drawing.Point(220, 8)
        Me.txtVirInt.MaxLength = 16
        Me.txtVirInt.Name = "txtVirInt"
        Me.txtVirInt.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtVirInt.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVirInt.Properties.MaxLength = 16
        Me.txtVirInt.ReadOnlyTexte = False
        Me.txtVirInt.Size = New System.Drawing.Size(334, 20)
        Me.txtVirInt.TabIndex = 1
        Me.txtVirInt.TextAlign = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(111, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
        Me.Label4.TabIndex = 999
        Me.Label4.Text = "N° émetteur"
        '
        'chkVirInt
        '
        Me.chkVirInt.Location = New System.Drawing.Point(10, 2)
        Me.chkVirInt.Name = "chkVirInt"
        Me.chkVirInt.Properties.Appearance.Options.UseFont = True
        Me.chkVirInt.Properties.Appearance.Options.UseTextOptions = True
        Me.chkVirInt.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkVirInt.Properties.Caption = "Vir. Internationaux"
        Me.chkVirInt.Size = New System.Drawing.Size(100, 31)
        Me.chkVirInt.TabIndex = 0
        '
        'chkFluxNxBP2
        '
        Me.chkFluxNxBP2.Enabled = False
        Me.chkFluxNxBP2.Location = New System.Drawing.Point(218, 86)
        Me.chkFluxNxBP2.Name = "chkFluxNxBP2"
        Me.chkFluxNxBP2.Properties.Appearance.Options.UseFont = True
        Me.chkFluxNxBP2.Properties.Appearance.Options.UseTextOptions = True
        Me.chkFluxNxBP2.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkFluxNxBP2.Properties.Caption = "Flux Banques Populaires via NxBP"
        Me.chkFluxNxBP2.Size = New System.Drawing.Size(336, 19)
        Me.chkFluxNxBP2.TabIndex = 4
        Me.chkFluxNxBP2.Visible = False
        '
        'TabPageMT101
        '
        Me.TabPageMT101.Controls.Add(Me.pnlNonDispo)
        Me.TabPageMT101.Controls.Add(Me.chkAncNorme2)
        Me.TabPageMT101.Controls.Add(Me.gbxCompteDebiter)
        Me.TabPageMT101.Controls.Add(Me.cboTypeRemiseSwift)
        Me.TabPageMT101.Controls.Add(Me.Label10)
        Me.TabPageMT101.Controls.Add(Me.txtSwift)
        Me.TabPageMT101.Controls.Add(Me.Label11)
        Me.TabPageMT101.Controls.Add(Me.chkSwift)
        Me.TabPageMT101.Name = "TabPageMT101"
        Me.TabPageMT101.Size = New System.Drawing.Size(674, 221)
        Me.TabPageMT101.Text = "MT101 (SWIFT)"
        '
        'pnlNonDispo
        '
        Me.pnlNonDispo.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlNonDispo.Appearance.Options.UseBackColor = True
        Me.pnlNonDispo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlNonDispo.Controls.Add((Me.Label16))
        Me.pnlNonDispo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlNonDispo.Location = New System.Drawing.Point(0, 0)
        Me.pnlNonDispo.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlNonDispo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlNonDispo.Name = "pnlNonDispo"
        Me.pnlNonDispo.Size = New System.Drawing.Size(674, 221)
        Me.pnlNonDispo.TabIndex = 999
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(239, 105)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(208, 13)
        Me.Label16.TabIndex = 999
        Me.Label16.Text = "Cette option sera disponible prochainement"
        '
        'chkAncNorme2
        '
        Me.chkAncNorme2.EditValue = True
        Me.chkAncNorme2.Enabled = False
        Me.chkAncNorme2.Location = New System.Drawing.Point(557, 27)
        Me.chkAncNorme2.Name = "chkAncNorme2"
        Me.chkAncNorme2.Properties.Appearance.Options.UseFont = True
        Me.chkAncNorme2.Properties.Appearance.Options.UseTextOptions = True
        Me.chkAncNorme2.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkAncNorme2.Properties.Caption = "Ancienne norme CFONB "
        Me.chkAncNorme2.Size = New System.Drawing.Size(132, 31)
        Me.chkAncNorme2.TabIndex = 3
        Me.chkAncNorme2.Visible = False
        '
        'gbxCompteDebiter
        '
        Me.gbxCompteDebiter.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbxCompteDebiter.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.gbxCompteDebiter.Appearance.Options.UseBackColor = True
        Me.gbxCompteDebiter.Appearance.Options.UseBorderColor = True
        Me.gbxCompteDebiter.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gbxCompteDebiter.Controls.Add((Me.pnlCompteDebiter))
        Me.gbxCompteDebiter.Location = New System.Drawing.Point(8, 62)
        Me.gbxCompteDebiter.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gbxCompteDebiter.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxCompteDebiter.Name = "gbxCompteDebiter"
        Me.gbxCompteDebiter.Size = New System.Drawing.Size(641, 155)
        Me.gbxCompteDebiter.TabIndex = 4
        Me.gbxCompteDebiter.Text = "Compte à débiter"
        '
        'pnlCompteDebiter
        '
        Me.pnlCompteDebiter.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlCompteDebiter.Appearance.Options.UseBackColor = True
        Me.pnlCompteDebiter.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlCompteDebiter.Controls.Add((Me.Label13))
        Me.pnlCompteDebiter.Controls.Add((Me.BoutonTooltip2))
        Me.pnlCompteDebiter.Controls.Add((Me.txtCodeBicDebiter))
        Me.pnlCompteDebiter.Controls.Add((Me.Label12))
        Me.pnlCompteDebiter.Controls.Add((Me.cboDeviseDebiter))
        Me.pnlCompteDebiter.Controls.Add((Me.btnListeBanquesDebiter))
        Me.pnlCompteDebiter.Controls.Add((Me.Label15))
        Me.pnlCompteDebiter.Controls.Add((Me.cbosBanqueDebiter))
        Me.pnlCompteDebiter.Controls.Add((Me.Label14))
        Me.pnlCompteDebiter.Controls.Add((Me.cboCodePaysDebiter))
        Me.pnlCompteDebiter.Controls.Add((Me.pnlIbanDebiter))
        Me.pnlCompteDebiter.Controls.Add((Me.pnlBbanInconnuDebiter))
        Me.pnlCompteDebiter.Controls.Add((Me.pnlBbanConnuDebiter))
        Me.pnlCompteDebiter.Controls.Add((Me.radIBANDebiter))
        Me.pnlCompteDebiter.Controls.Add((Me.radLibreDebiter))
        Me.pnlCompteDebiter.Controls.Add((Me.radBBANDebiter))
        Me.pnlCompteDebiter.Enabled = False
        Me.pnlCompteDebiter.Location = New System.Drawing.Point(10, 22)
        Me.pnlCompteDebiter.Name = "pnlCompteDebiter"
        Me.pnlCompteDebiter.Size = New System.Drawing.Size(597, 170)
        Me.pnlCompteDebiter.TabIndex = 1000
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(0, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(36, 13)
        Me.Label13.TabIndex = 999
        Me.Label13.Text = "Banque"
        '
        'BoutonTooltip2
        '
        Me.BoutonTooltip2.ControlSuivant = (Me.txtCodeBicDebiter)
        Me.BoutonTooltip2.Image = (CType(resources.GetObject("BoutonTooltip2.Image"), System.Drawing.Image))
        Me.BoutonTooltip2.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BoutonTooltip2.Location = New System.Drawing.Point(118, 0)
        Me.BoutonTooltip2.Name = "BoutonTooltip2"
        Me.BoutonTooltip2.Size = New System.Drawing.Size(20, 22)
        Me.BoutonTooltip2.TabIndex = 999
        Me.BoutonTooltip2.TabStop = False
        Me.BoutonTooltip2.Texte = "BIC"
        Me.BoutonTooltip2.ToolTip = "Saisissez le BIC, le libellé de la banque apparaîtra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automatiquement si " & _
            "celui-ci n'est pas déjà renseigné."
        '
        'txtCodeBIC
        '
        Me.txtCodeBIC.AutoriserCaractEspace = False
        Me.txtCodeBIC.AutoriserCaractNonAlphaNum = False
        Me.txtCodeBIC.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtCodeBIC.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtCodeBIC.CharacterCasing = "Upper"
        Me.txtCodeBIC.EditValue = ""
        Me.txtCodeBIC.Location = New System.Drawing.Point(122, 52)
        Me.txtCodeBIC.MaxLength = 11
        Me.txtCodeBIC.Name = "txtCodeBIC"
        Me.txtCodeBIC.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCodeBIC.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodeBIC.Properties.MaxLength = 11
        Me.txtCodeBIC.ReadOnlyTexte = False
        Me.txtCodeBIC.Size = New System.Drawing.Size(538, 20)
        Me.txtCodeBIC.TabIndex = 3
        Me.txtCodeBIC.TextAlign = ""
        '
        'txtCodeBicDebiter
        '
        Me.txtCodeBicDebiter.AutoriserCaractEspace = False
        Me.txtCodeBicDebiter.AutoriserCaractNonAlphaNum = False
        Me.txtCodeBicDebiter.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtCodeBicDebiter.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtCodeBicDebiter.CharacterCasing = "Upper"
        Me.txtCodeBicDebiter.EditValue = ""
        Me.txtCodeBicDebiter.Location = New System.Drawing.Point(160, 26)
        Me.txtCodeBicDebiter.MaxLength = 11
        Me.txtCodeBicDebiter.Name = "txtCodeBicDebiter"
        Me.txtCodeBicDebiter.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCodeBicDebiter.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodeBicDebiter.Properties.MaxLength = 11
        Me.txtCodeBicDebiter.ReadOnlyTexte = False
        Me.txtCodeBicDebiter.Size = New System.Drawing.Size(434, 20)
        Me.txtCodeBicDebiter.TabIndex = 1
        Me.txtCodeBicDebiter.TextAlign = ""
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(0, 29)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(45, 13)
        Me.Label12.TabIndex = 999
        Me.Label12.Text = "Code BIC"
        '
        'cboDeviseDebiter
        '
        Me.cboDeviseDebiter.AutoriserAutoCompletion = True
        Me.cboDeviseDebiter.AutoriserCaractAlpha = True
        Me.cboDeviseDebiter.AutoriserCaractEspace = True
        Me.cboDeviseDebiter.AutoriserCaractNonAlphaNum = True
        Me.cboDeviseDebiter.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboDeviseDebiter.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboDeviseDebiter.CausesValidation = False
        Me.cboDeviseDebiter.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboDeviseDebiter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDeviseDebiter.DropDownWidth = 209
        Me.cboDeviseDebiter.Location = New System.Drawing.Point(159, 78)
        Me.cboDeviseDebiter.MaxDropDownItems = 6
        Me.cboDeviseDebiter.MaxLength = 24
        Me.cboDeviseDebiter.Name = "cboDeviseDebiter"
        Me.cboDeviseDebiter.Size = New System.Drawing.Size(434, 21)
        Me.cboDeviseDebiter.TabIndex = 3
        '
        'btnListeBanquesDebiter
        '
        Me.btnListeBanquesDebiter.Image = Global.SuiteEntreprise.My.Resources.Resources.selection_find
        Me.btnListeBanquesDebiter.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnListeBanquesDebiter.Location = New System.Drawing.Point(574, 0)
        Me.btnListeBanquesDebiter.Name = "btnListeBanquesDebiter"
        Me.btnListeBanquesDebiter.Size = New System.Drawing.Size(24, 24)
        Me.btnListeBanquesDebiter.TabIndex = 999
        Me.btnListeBanquesDebiter.ToolTip = "Afficher la liste des banques internationales"
        Me.btnListeBanquesDebiter.ToolTipController = Me.ToolTipController1
        '
        'ToolTipController1
        '
        Me.ToolTipController1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.ToolTipController1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.ToolTipController1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.ToolTipController1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.ToolTipController1.Appearance.Options.UseBackColor = True
        Me.ToolTipController1.Appearance.Options.UseBorderColor = True
        Me.ToolTipController1.Appearance.Options.UseTextOptions = True
        Me.ToolTipController1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ToolTipController1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ToolTipController1.Rounded = True
        Me.ToolTipController1.RoundRadius = 3
        Me.ToolTipController1.ToolTipLocation = DevExpress.Utils.ToolTipLocation.BottomLeft
        Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.Standard
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(0, 81)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(32, 13)
        Me.Label15.TabIndex = 999
        Me.Label15.Text = "Devise"
        '
        'cbosBanqueDebiter
        '
        Me.cbosBanqueDebiter.AutoriserAutoCompletion = True
        Me.cbosBanqueDebiter.AutoriserCaractAlpha = True
        Me.cbosBanqueDebiter.AutoriserCaractEspace = True
        Me.cbosBanqueDebiter.AutoriserCaractNonAlphaNum = True
        Me.cbosBanqueDebiter.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosBanqueDebiter.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosBanqueDebiter.CausesValidation = False
        Me.cbosBanqueDebiter.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosBanqueDebiter.DropDownWidth = 272
        Me.cbosBanqueDebiter.Location = New System.Drawing.Point(139, 0)
        Me.cbosBanqueDebiter.MaxDropDownItems = 6
        Me.cbosBanqueDebiter.MaxLength = 40
        Me.cbosBanqueDebiter.Name = "cbosBanqueDebiter"
        Me.cbosBanqueDebiter.Size = New System.Drawing.Size(434, 21)
        Me.cbosBanqueDebiter.TabIndex = 0
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(0, 55)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 13)
        Me.Label14.TabIndex = 999
        Me.Label14.Text = "Pays"
        '
        'cboCodePaysDebiter
        '
        Me.cboCodePaysDebiter.AutoriserAutoCompletion = True
        Me.cboCodePaysDebiter.AutoriserCaractAlpha = True
        Me.cboCodePaysDebiter.AutoriserCaractEspace = True
        Me.cboCodePaysDebiter.AutoriserCaractNonAlphaNum = True
        Me.cboCodePaysDebiter.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboCodePaysDebiter.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboCodePaysDebiter.CausesValidation = False
        Me.cboCodePaysDebiter.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboCodePaysDebiter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCodePaysDebiter.DropDownWidth = 208
        Me.cboCodePaysDebiter.Location = New System.Drawing.Point(160, 52)
        Me.cboCodePaysDebiter.MaxDropDownItems = 6
        Me.cboCodePaysDebiter.MaxLength = 24
        Me.cboCodePaysDebiter.Name = "cboCodePaysDebiter"
        Me.cboCodePaysDebiter.Size = New System.Drawing.Size(434, 21)
        Me.cboCodePaysDebiter.TabIndex = 2
        '
        'pnlIbanDebiter
        '
        Me.pnlIbanDebiter.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlIbanDebiter.Appearance.Options.UseBackColor = True
        Me.pnlIbanDebiter.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIbanDebiter.Controls.Add((Me.txtIbanDebiter10))
        Me.pnlIbanDebiter.Controls.Add((Me.txtIbanDebiter9))
        Me.pnlIbanDebiter.Controls.Add((Me.txtIbanDebiter8))
        Me.pnlIbanDebiter.Controls.Add((Me.txtIbanDebiter7))
        Me.pnlIbanDebiter.Controls.Add((Me.txtIbanDebiter6))
        Me.pnlIbanDebiter.Controls.Add((Me.txtIbanDebiter5))
        Me.pnlIbanDebiter.Controls.Add((Me.txtIbanDebiter4))
        Me.pnlIbanDebiter.Controls.Add((Me.txtIbanDebiter3))
        Me.pnlIbanDebiter.Controls.Add((Me.txtIbanDebiter2))
        Me.pnlIbanDebiter.Controls.Add((Me.txtIbanDebiter1))
        Me.pnlIbanDebiter.Location = New System.Drawing.Point(159, 102)
        Me.pnlIbanDebiter.Name = "pnlIbanDebiter"
    End Sub

End Class
