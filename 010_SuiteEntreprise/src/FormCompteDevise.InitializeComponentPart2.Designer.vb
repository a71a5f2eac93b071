Partial Public Class FormCompteDevise
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Code généré par le Concepteur Windows Form "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCompteDevise))
        '
        'txtBbanFrais3
        '
        Me.txtBbanFrais3.AutoriserCaractSpeciaux = New String(0) {Nothing}
        Me.txtBbanFrais3.CharacterCasing = Nothing
        Me.txtBbanFrais3.Location = New System.Drawing.Point(161, 2)
        Me.txtBbanFrais3.Name = "txtBbanFrais3"
        Me.txtBbanFrais3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBbanFrais3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBbanFrais3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBbanFrais3.Properties.MaxLength = 24
        Me.txtBbanFrais3.Size = New System.Drawing.Size(248, 20)
        Me.txtBbanFrais3.TabIndex = 3
        Me.txtBbanFrais3.TextAlign = "Center"
        '
        'txtBbanFrais2
        '
        Me.txtBbanFrais2.AutoriserCaractAlphaMaj = True
        Me.txtBbanFrais2.AutoriserCaractEspace = False
        Me.txtBbanFrais2.AutoriserCaractNonAlphaNum = False
        Me.txtBbanFrais2.AutoriserCaractNum = True
        Me.txtBbanFrais2.AutoriserCaractSpeciaux = New String(0) {Nothing}
        Me.txtBbanFrais2.CharacterCasing = Nothing
        Me.txtBbanFrais2.Location = New System.Drawing.Point(108, 2)
        Me.txtBbanFrais2.Name = "txtBbanFrais2"
        Me.txtBbanFrais2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBbanFrais2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBbanFrais2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBbanFrais2.Properties.MaxLength = 8
        Me.txtBbanFrais2.Size = New System.Drawing.Size(53, 20)
        Me.txtBbanFrais2.TabIndex = 2
        Me.txtBbanFrais2.TextAlign = "Center"
        '
        'txtBbanFrais1
        '
        Me.txtBbanFrais1.AutoriserCaractAlphaMaj = True
        Me.txtBbanFrais1.AutoriserCaractEspace = False
        Me.txtBbanFrais1.AutoriserCaractNonAlphaNum = False
        Me.txtBbanFrais1.AutoriserCaractNum = True
        Me.txtBbanFrais1.AutoriserCaractSpeciaux = New String(0) {Nothing}
        Me.txtBbanFrais1.CharacterCasing = Nothing
        Me.txtBbanFrais1.Location = New System.Drawing.Point(0, 2)
        Me.txtBbanFrais1.Name = "txtBbanFrais1"
        Me.txtBbanFrais1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBbanFrais1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBbanFrais1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBbanFrais1.Properties.MaxLength = 8
        Me.txtBbanFrais1.Size = New System.Drawing.Size(108, 20)
        Me.txtBbanFrais1.TabIndex = 1
        Me.txtBbanFrais1.TextAlign = "Center"
        '
        'pnlBbanInconnuFrais
        '
        Me.pnlBbanInconnuFrais.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlBbanInconnuFrais.Appearance.Options.UseBackColor = True
        Me.pnlBbanInconnuFrais.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBbanInconnuFrais.Controls.Add(Me.txtBbanFrais0)
        Me.pnlBbanInconnuFrais.Location = New System.Drawing.Point(103, 50)
        Me.pnlBbanInconnuFrais.Name = "pnlBbanInconnuFrais"
        Me.pnlBbanInconnuFrais.Size = New System.Drawing.Size(443, 25)
        Me.pnlBbanInconnuFrais.TabIndex = 5
        '
        'txtBbanFrais0
        '
        Me.txtBbanFrais0.AutoriserCaractAlphaMaj = True
        Me.txtBbanFrais0.AutoriserCaractEspace = False
        Me.txtBbanFrais0.AutoriserCaractNonAlphaNum = False
        Me.txtBbanFrais0.AutoriserCaractNum = True
        Me.txtBbanFrais0.AutoriserCaractSpeciaux = New String(0) {Nothing}
        Me.txtBbanFrais0.CharacterCasing = Nothing
        Me.txtBbanFrais0.Location = New System.Drawing.Point(0, 2)
        Me.txtBbanFrais0.Name = "txtBbanFrais0"
        Me.txtBbanFrais0.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBbanFrais0.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtBbanFrais0.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBbanFrais0.Properties.MaxLength = 30
        Me.txtBbanFrais0.Size = New System.Drawing.Size(443, 20)
        Me.txtBbanFrais0.TabIndex = 0
        Me.txtBbanFrais0.TextAlign = "Left"
        '
        'cboDeviseFrais
        '
        Me.cboDeviseFrais.AutoriserAutoCompletion = True
        Me.cboDeviseFrais.AutoriserCaractAlpha = True
        Me.cboDeviseFrais.AutoriserCaractEspace = True
        Me.cboDeviseFrais.AutoriserCaractNonAlphaNum = True
        Me.cboDeviseFrais.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboDeviseFrais.AutoriserCaractSpeciaux = New String(0) {Nothing}
        Me.cboDeviseFrais.CausesValidation = False
        Me.cboDeviseFrais.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboDeviseFrais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDeviseFrais.DropDownWidth = 212
        Me.cboDeviseFrais.Location = New System.Drawing.Point(103, 26)
        Me.cboDeviseFrais.MaxDropDownItems = 6
        Me.cboDeviseFrais.MaxLength = 24
        Me.cboDeviseFrais.Name = "cboDeviseFrais"
        Me.cboDeviseFrais.Size = New System.Drawing.Size(212, 21)
        Me.cboDeviseFrais.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(0, 29)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 13)
        Me.Label11.TabIndex = 999
        Me.Label11.Text = "Devise"
        '
        'cbosCompteFrais
        '
        Me.cbosCompteFrais.AutoriserAutoCompletion = True
        Me.cbosCompteFrais.AutoriserCaractAlpha = True
        Me.cbosCompteFrais.AutoriserCaractEspace = True
        Me.cbosCompteFrais.AutoriserCaractNonAlphaNum = True
        Me.cbosCompteFrais.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosCompteFrais.AutoriserCaractSpeciaux = New String(0) {Nothing}
        Me.cbosCompteFrais.CausesValidation = False
        Me.cbosCompteFrais.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosCompteFrais.DropDownWidth = 288
        Me.cbosCompteFrais.Location = New System.Drawing.Point(103, 0)
        Me.cbosCompteFrais.MaxLength = 35
        Me.cbosCompteFrais.Name = "cbosCompteFrais"
        Me.cbosCompteFrais.Size = New System.Drawing.Size(443, 21)
        Me.cbosCompteFrais.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(397, 29)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 13)
        Me.Label10.TabIndex = 999
        Me.Label10.Text = "Code Pays"
        '
        'cboCodesPaysFrais
        '
        Me.cboCodesPaysFrais.AutoriserAutoCompletion = True
        Me.cboCodesPaysFrais.AutoriserCaractAlpha = True
        Me.cboCodesPaysFrais.AutoriserCaractEspace = True
        Me.cboCodesPaysFrais.AutoriserCaractNonAlphaNum = True
        Me.cboCodesPaysFrais.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboCodesPaysFrais.AutoriserCaractSpeciaux = New String(0) {Nothing}
        Me.cboCodesPaysFrais.CausesValidation = False
        Me.cboCodesPaysFrais.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboCodesPaysFrais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCodesPaysFrais.DropDownWidth = 92
        Me.cboCodesPaysFrais.Enabled = False
        Me.cboCodesPaysFrais.Location = New System.Drawing.Point(454, 26)
        Me.cboCodesPaysFrais.MaxDropDownItems = 6
        Me.cboCodesPaysFrais.MaxLength = 24
        Me.cboCodesPaysFrais.Name = "cboCodesPaysFrais"
        Me.cboCodesPaysFrais.Size = New System.Drawing.Size(92, 21)
        Me.cboCodesPaysFrais.TabIndex = 2
        '
        'radIBANFrais
        '
        Me.radIBANFrais.EditValue = True
        Me.radIBANFrais.Location = New System.Drawing.Point(50, 52)
        Me.radIBANFrais.Name = "radIBANFrais"
        Me.radIBANFrais.Properties.Caption = "IBAN"
        Me.radIBANFrais.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radIBANFrais.Properties.RadioGroupIndex = 2
        Me.radIBANFrais.Size = New System.Drawing.Size(60, 19)
        Me.radIBANFrais.TabIndex = 999
        '
        'radBBANFrais
        '
        Me.radBBANFrais.Location = New System.Drawing.Point(-2, 52)
        Me.radBBANFrais.Name = "radBBANFrais"
        Me.radBBANFrais.Properties.Caption = "BBAN"
        Me.radBBANFrais.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radBBANFrais.Properties.RadioGroupIndex = 2
        Me.radBBANFrais.Size = New System.Drawing.Size(60, 19)
        Me.radBBANFrais.TabIndex = 999
        Me.radBBANFrais.TabStop = False
        '
        'cboTypeRemise
        '
        Me.cboTypeRemise.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTypeRemise.DropDownWidth = 264
        Me.cboTypeRemise.Enabled = False
        Me.cboTypeRemise.Location = New System.Drawing.Point(272, 67)
        Me.cboTypeRemise.Name = "cboTypeRemise"
        Me.cboTypeRemise.Size = New System.Drawing.Size(304, 21)
        Me.cboTypeRemise.TabIndex = 4
        '
        'lblDevise
        '
        Me.lblDevise.Location = New System.Drawing.Point(374, 18)
        Me.lblDevise.Name = "lblDevise"
        Me.lblDevise.Size = New System.Drawing.Size(0, 13)
        Me.lblDevise.TabIndex = 999
        '
        'txtMontantDecouvert
        '
        Me.txtMontantDecouvert.AutoriserNegatif = False
        Me.txtMontantDecouvert.AutoriserNegatifUniquement = False
        Me.txtMontantDecouvert.CharacterCasing = 1
        Me.txtMontantDecouvert.EditValue = "0,00"
        Me.txtMontantDecouvert.Enabled = False
        Me.txtMontantDecouvert.Location = New System.Drawing.Point(272, 14)
        Me.txtMontantDecouvert.longueurPartieEntiereDuMontant = 10
        Me.txtMontantDecouvert.MaxLength = 0
        Me.txtMontantDecouvert.Name = "txtMontantDecouvert"
        Me.txtMontantDecouvert.NbDecimales = 2
        Me.txtMontantDecouvert.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMontantDecouvert.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMontantDecouvert.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMontantDecouvert.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMontantDecouvert.Properties.Mask.EditMask = "#,###,###,##0.00"
        Me.txtMontantDecouvert.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMontantDecouvert.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtMontantDecouvert.ReadOnlyTexte = False
        Me.txtMontantDecouvert.Size = New System.Drawing.Size(100, 20)
        Me.txtMontantDecouvert.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(135, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(134, 13)
        Me.Label4.TabIndex = 999
        Me.Label4.Text = "Montant découvert autorisé"
        '
        'chkReleve
        '
        Me.chkReleve.Location = New System.Drawing.Point(20, 15)
        Me.chkReleve.Name = "chkReleve"
        Me.chkReleve.Properties.Caption = "Relevé"
        Me.chkReleve.Size = New System.Drawing.Size(104, 19)
        Me.chkReleve.TabIndex = 0
        '
        'chkAncNorme
        '
        Me.chkAncNorme.EditValue = True
        Me.chkAncNorme.Enabled = False
        Me.chkAncNorme.Location = New System.Drawing.Point(270, 88)
        Me.chkAncNorme.Name = "chkAncNorme"
        Me.chkAncNorme.Properties.Caption = "Ancienne norme CFONB "
        Me.chkAncNorme.Size = New System.Drawing.Size(256, 19)
        Me.chkAncNorme.TabIndex = 5
        Me.chkAncNorme.Visible = False
        '
        'chkFluxNxBP
        '
        Me.chkFluxNxBP.Enabled = False
        Me.chkFluxNxBP.Location = New System.Drawing.Point(270, 109)
        Me.chkFluxNxBP.Name = "chkFluxNxBP"
        Me.chkFluxNxBP.Properties.Caption = "Flux Banques Populaires via NxBP"
        Me.chkFluxNxBP.Size = New System.Drawing.Size(256, 19)
        Me.chkFluxNxBP.TabIndex = 6
        Me.chkFluxNxBP.Visible = False
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(135, 71)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(103, 13)
        Me.Label15.TabIndex = 999
        Me.Label15.Text = "Indice type de remise"
        '
        'txtVirInt
        '
        Me.txtVirInt.AutoriserCaractEspace = True
        Me.txtVirInt.AutoriserCaractNonAlphaNum = True
        Me.txtVirInt.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtVirInt.AutoriserCaractSpeciaux = New String(0) {Nothing}
        Me.txtVirInt.CharacterCasing = Nothing
        Me.txtVirInt.EditValue = ""
        Me.txtVirInt.Enabled = False
        Me.txtVirInt.Location = New System.Drawing.Point(272, 41)
        Me.txtVirInt.MaxLength = 16
        Me.txtVirInt.Name = "txtVirInt"
        Me.txtVirInt.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtVirInt.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVirInt.Properties.MaxLength = 16
        Me.txtVirInt.ReadOnlyTexte = False
        Me.txtVirInt.Size = New System.Drawing.Size(304, 20)
        Me.txtVirInt.TabIndex = 3
        Me.txtVirInt.TextAlign = ""
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(135, 45)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(59, 13)
        Me.Label16.TabIndex = 999
        Me.Label16.Text = "N° émetteur"
        '
        'chkVirInt
        '
        Me.chkVirInt.Location = New System.Drawing.Point(20, 42)
        Me.chkVirInt.Name = "chkVirInt"
        Me.chkVirInt.Properties.Caption = "Vir. Internationaux"
        Me.chkVirInt.Size = New System.Drawing.Size(128, 19)
        Me.chkVirInt.TabIndex = 2
        '
        'TabSEPA
        '
        Me.TabSEPA.Controls.Add(Me.PanelControl1)
        Me.TabSEPA.Controls.Add(Me.PanelControlEuroPrelevements)
        Me.TabSEPA.Name = "TabSEPA"
        Me.TabSEPA.Size = New System.Drawing.Size(617, 230)
        Me.TabSEPA.Text = "SEPA"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.ChkSCT)
        Me.PanelControl1.Controls.Add(Me.txtSCT)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Location = New System.Drawing.Point(14, 12)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(532, 34)
        Me.PanelControl1.TabIndex = 3
        '
        'ChkSCT
        '
        Me.ChkSCT.Location = New System.Drawing.Point(-2, 6)
        Me.ChkSCT.Name = "ChkSCT"
        Me.ChkSCT.Properties.Caption = "Virements SEPA"
        Me.ChkSCT.Size = New System.Drawing.Size(111, 19)
        Me.ChkSCT.TabIndex = 0
        '
        'txtSCT
        '
        Me.txtSCT.AutoriserCaractEspace = True
        Me.txtSCT.AutoriserCaractNonAlphaNum = True
        Me.txtSCT.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtSCT.AutoriserCaractSpeciaux = New String(0) {Nothing}
        Me.txtSCT.CharacterCasing = "Upper"
        Me.txtSCT.EditValue = ""
        Me.txtSCT.Enabled = False
        Me.txtSCT.Location = New System.Drawing.Point(262, 6)
        Me.txtSCT.MaxLength = 35
        Me.txtSCT.Name = "txtSCT"
        Me.txtSCT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtSCT.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSCT.Properties.MaxLength = 35
        Me.txtSCT.ReadOnlyTexte = False
        Me.txtSCT.Size = New System.Drawing.Size(204, 20)
        Me.txtSCT.TabIndex = 1
        Me.txtSCT.TextAlign = ""
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(150, 9)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl6.TabIndex = 1003
        Me.LabelControl6.Text = "N° émetteur"
        '
        'PanelControlEuroPrelevements
        '
        Me.PanelControlEuroPrelevements.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlEuroPrelevements.Appearance.Options.UseBackColor = True
        Me.PanelControlEuroPrelevements.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlEuroPrelevements.Controls.Add(Me.txtSDDB2B)
        Me.PanelControlEuroPrelevements.Controls.Add(Me.LabelControl8)
        Me.PanelControlEuroPrelevements.Controls.Add(Me.chkSDD_B2B)
        Me.PanelControlEuroPrelevements.Controls.Add(Me.chkSDD)
        Me.PanelControlEuroPrelevements.Controls.Add(Me.txtSDD)
        Me.PanelControlEuroPrelevements.Controls.Add(Me.LabelControl5)
        Me.PanelControlEuroPrelevements.Location = New System.Drawing.Point(14, 52)
        Me.PanelControlEuroPrelevements.Name = "PanelControlEuroPrelevements"
        Me.PanelControlEuroPrelevements.Size = New System.Drawing.Size(532, 59)
        Me.PanelControlEuroPrelevements.TabIndex = 2
        '
        'txtSDDB2B
        '
        Me.txtSDDB2B.AutoriserCaractEspace = True
        Me.txtSDDB2B.AutoriserCaractNonAlphaNum = True
        Me.txtSDDB2B.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtSDDB2B.AutoriserCaractSpeciaux = New String(0) {Nothing}
        Me.txtSDDB2B.CharacterCasing = "Upper"
        Me.txtSDDB2B.EditValue = ""
        Me.txtSDDB2B.Enabled = False
        Me.txtSDDB2B.Location = New System.Drawing.Point(262, 31)
        Me.txtSDDB2B.MaxLength = 35
        Me.txtSDDB2B.Name = "txtSDDB2B"
        Me.txtSDDB2B.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtSDDB2B.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSDDB2B.Properties.MaxLength = 35
        Me.txtSDDB2B.ReadOnlyTexte = False
        Me.txtSDDB2B.Size = New System.Drawing.Size(204, 20)
        Me.txtSDDB2B.TabIndex = 1006
        Me.txtSDDB2B.TextAlign = ""
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(150, 33)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(91, 13)
        Me.LabelControl8.TabIndex = 1007
        Me.LabelControl8.Text = "Id. Créancier (ICS)"
        '
        'chkSDD_B2B
        '
        Me.chkSDD_B2B.Location = New System.Drawing.Point(-2, 31)
        Me.chkSDD_B2B.Name = "chkSDD_B2B"
        Me.chkSDD_B2B.Properties.Caption = "Prélèvements SEPA B2B"
        Me.chkSDD_B2B.Size = New System.Drawing.Size(137, 19)
        Me.chkSDD_B2B.TabIndex = 1005
        '
        'chkSDD
        '
        Me.chkSDD.Location = New System.Drawing.Point(-2, 6)
        Me.chkSDD.Name = "chkSDD"
        Me.chkSDD.Properties.Caption = "Prélèvements SEPA"
        Me.chkSDD.Size = New System.Drawing.Size(122, 19)
        Me.chkSDD.TabIndex = 0
        '
        'txtSDD
        '
        Me.txtSDD.AutoriserCaractEspace = True
        Me.txtSDD.AutoriserCaractNonAlphaNum = True
        Me.txtSDD.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtSDD.AutoriserCaractSpeciaux = New String(0) {Nothing}
        Me.txtSDD.CharacterCasing = "Upper"
        Me.txtSDD.EditValue = ""
        Me.txtSDD.Enabled = False
        Me.txtSDD.Location = New System.Drawing.Point(262, 7)
        Me.txtSDD.MaxLength = 35
        Me.txtSDD.Name = "txtSDD"
        Me.txtSDD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtSDD.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSDD.Properties.MaxLength = 35
        Me.txtSDD.ReadOnlyTexte = False
        Me.txtSDD.Size = New System.Drawing.Size(204, 20)
        Me.txtSDD.TabIndex = 1
        Me.txtSDD.TextAlign = ""
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(150, 10)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(91, 13)
        Me.LabelControl5.TabIndex = 1003
        Me.LabelControl5.Text = "Id. Créancier (ICS)"
        '
        'TabMT101
        '
        Me.TabMT101.Controls.Add(Me.gbxCompteDebiter)
        Me.TabMT101.Controls.Add(Me.cboTypeRemiseSwift)
        Me.TabMT101.Controls.Add(Me.Label21)
        Me.TabMT101.Controls.Add(Me.txtSwift)
        Me.TabMT101.Controls.Add(Me.Label22)
        Me.TabMT101.Controls.Add(Me.pnlNonDispo)
        Me.TabMT101.Controls.Add(Me.chkSwift)
        Me.TabMT101.Controls.Add(Me.chkAncNorme2)
        Me.TabMT101.Name = "TabMT101"
        Me.TabMT101.Size = New System.Drawing.Size(617, 230)
        Me.TabMT101.Text = "MT101 (SWIFT)"
        '
        'gbxCompteDebiter
        '
        Me.gbxCompteDebiter.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbxCompteDebiter.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.gbxCompteDebiter.Appearance.Options.UseBackColor = True
        Me.gbxCompteDebiter.Appearance.Options.UseBorderColor = True
        Me.gbxCompteDebiter.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gbxCompteDebiter.Controls.Add(Me.pnlCompteDebiter)
        Me.gbxCompteDebiter.Location = New System.Drawing.Point(3, 76)
        Me.gbxCompteDebiter.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gbxCompteDebiter.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxCompteDebiter.Name = "gbxCompteDebiter"
        Me.gbxCompteDebiter.Size = New System.Drawing.Size(603, 152)
        Me.gbxCompteDebiter.TabIndex = 4
        Me.gbxCompteDebiter.Text = "Compte à débiter"
        '
        'pnlCompteDebiter
        '
        Me.pnlCompteDebiter.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlCompteDebiter.Appearance.Options.UseBackColor = True
        Me.pnlCompteDebiter.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlCompteDebiter.Controls.Add(Me.Label18)
        Me.pnlCompteDebiter.Controls.Add(Me.BoutonTooltip2)
        Me.pnlCompteDebiter.Controls.Add(Me.txtBICDebiter)
        Me.pnlCompteDebiter.Controls.Add(Me.Label17)
        Me.pnlCompteDebiter.Controls.Add(Me.cboDeviseDebiter)
        Me.pnlCompteDebiter.Controls.Add(Me.btnListeBanquesDebiter)
        Me.pnlCompteDebiter.Controls.Add(Me.Label20)
        Me.pnlCompteDebiter.Controls.Add(Me.cbosBanqueDebiter)
        Me.pnlCompteDebiter.Controls.Add(Me.Label19)
        Me.pnlCompteDebiter.Controls.Add(Me.cboCodePaysDebiter)
        Me.pnlCompteDebiter.Controls.Add(Me.pnlIbanDebiter)
        Me.pnlCompteDebiter.Controls.Add(Me.pnlBbanInconnuDebiter)
        Me.pnlCompteDebiter.Controls.Add(Me.pnlBbanConnuDebiter)
        Me.pnlCompteDebiter.Controls.Add(Me.radIBANDebiter)
        Me.pnlCompteDebiter.Controls.Add(Me.radLibreDebiter)
        Me.pnlCompteDebiter.Controls.Add(Me.radBBANDebiter)
        Me.pnlCompteDebiter.Enabled = False
        Me.pnlCompteDebiter.Location = New System.Drawing.Point(10, 20)
        Me.pnlCompteDebiter.Name = "pnlCompteDebiter"
        Me.pnlCompteDebiter.Size = New System.Drawing.Size(593, 130)
        Me.pnlCompteDebiter.TabIndex = 1000
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(0, 5)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(36, 13)
        Me.Label18.TabIndex = 999
        Me.Label18.Text = "Banque"
        '
        'BoutonTooltip2
        '
        Me.BoutonTooltip2.ControlSuivant = Me.txtBICDebiter
        Me.BoutonTooltip2.Image = CType(resources.GetObject("BoutonTooltip2.Image"), System.Drawing.Image)
        Me.BoutonTooltip2.ImageLocation = CType(2, DevExpress.XtraEditors.ImageLocation)
        Me.BoutonTooltip2.Location = New System.Drawing.Point(97, 1)
        Me.BoutonTooltip2.Name = "BoutonTooltip2"
        Me.BoutonTooltip2.Size = New System.Drawing.Size(20, 22)
        Me.BoutonTooltip2.TabIndex = 999
        Me.BoutonTooltip2.TabStop = False
        Me.BoutonTooltip2.Texte = "BIC"
        Me.BoutonTooltip2.ToolTip = "Saisissez le BIC, le libellé de la banque apparaîtra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automatiquement si celui-ci n'est pas d" & _
        "éjà renseigné."
        '
        'txtBIC
        '
        Me.txtBIC.AutoriserCaractEspace = False
        Me.txtBIC.AutoriserCaractNonAlphaNum = False
        Me.txtBIC.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtBIC.AutoriserCaractSpeciaux = New String(0) {Nothing}
        Me.txtBIC.CharacterCasing = Nothing
        Me.txtBIC.EditValue = ""
        Me.txtBIC.Location = New System.Drawing.Point(130, 51)
        Me.txtBIC.MaxLength = 11
        Me.txtBIC.Name = "txtBIC"
        Me.txtBIC.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtBIC.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBIC.Properties.MaxLength = 11
        Me.txtBIC.ReadOnlyTexte = False
        Me.txtBIC.Size = New System.Drawing.Size(443, 20)
        Me.txtBIC.TabIndex = 2
        Me.txtBIC.TextAlign = ""
        '
        'txtBICDebiter
        '
        Me.txtBICDebiter.AutoriserCaractEspace = False
        Me.txtBICDebiter.AutoriserCaractNonAlphaNum = False
        Me.txtBICDebiter.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtBICDebiter.AutoriserCaractSpeciaux = New String(0) {Nothing}
        Me.txtBICDebiter.CharacterCasing = Nothing
        Me.txtBICDebiter.EditValue = ""
        Me.txtBICDebiter.Location = New System.Drawing.Point(142, 28)
        Me.txtBICDebiter.MaxLength = 11
        Me.txtBICDebiter.Name = "txtBICDebiter"
        Me.txtBICDebiter.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtBICDebiter.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBICDebiter.Properties.MaxLength = 11
        Me.txtBICDebiter.ReadOnlyTexte = False
        Me.txtBICDebiter.Size = New System.Drawing.Size(445, 20)
        Me.txtBICDebiter.TabIndex = 1
        Me.txtBICDebiter.TextAlign = ""
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(0, 31)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(45, 13)
        Me.Label17.TabIndex = 999
        Me.Label17.Text = "Code BIC"
        '
        'cboDeviseDebiter
        '
        Me.cboDeviseDebiter.AutoriserAutoCompletion = True
        Me.cboDeviseDebiter.AutoriserCaractAlpha = True
        Me.cboDeviseDebiter.AutoriserCaractEspace = True
        Me.cboDeviseDebiter.AutoriserCaractNonAlphaNum = True
        Me.cboDeviseDebiter.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboDeviseDebiter.AutoriserCaractSpeciaux = New String(0) {Nothing}
        Me.cboDeviseDebiter.CausesValidation = False
        Me.cboDeviseDebiter.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboDeviseDebiter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDeviseDebiter.DropDownWidth = 209
        Me.cboDeviseDebiter.Location = New System.Drawing.Point(142, 80)
        Me.cboDeviseDebiter.MaxDropDownItems = 6
        Me.cboDeviseDebiter.MaxLength = 24
        Me.cboDeviseDebiter.Name = "cboDeviseDebiter"
        Me.cboDeviseDebiter.Size = New System.Drawing.Size(445, 21)
        Me.cboDeviseDebiter.TabIndex = 3
        '
        'btnListeBanquesDebiter
        '
        Me.btnListeBanquesDebiter.Image = Global.SuiteEntreprise.My.Resources.Resources.selection_find
        Me.btnListeBanquesDebiter.ImageLocation = CType(2, DevExpress.XtraEditors.ImageLocation)
        Me.btnListeBanquesDebiter.Location = New System.Drawing.Point(564, 0)
        Me.btnListeBanquesDebiter.Name = "btnListeBanquesDebiter"
        Me.btnListeBanquesDebiter.Size = New System.Drawing.Size(24, 24)
        Me.btnListeBanquesDebiter.TabIndex = 999
        Me.btnListeBanquesDebiter.TabStop = False
        Me.btnListeBanquesDebiter.ToolTip = "Afficher la liste des banques internationales"
        Me.btnListeBanquesDebiter.ToolTipController = Me.ToolTipController1
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(0, 83)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(32, 13)
        Me.Label20.TabIndex = 999
        Me.Label20.Text = "Devise"
        '
        'cbosBanqueDebiter
        '
        Me.cbosBanqueDebiter.AutoriserAutoCompletion = True
        Me.cbosBanqueDebiter.AutoriserCaractAlpha = True
        Me.cbosBanqueDebiter.AutoriserCaractEspace = True
        Me.cbosBanqueDebiter.AutoriserCaractNonAlphaNum = True
        Me.cbosBanqueDebiter.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosBanqueDebiter.AutoriserCaractSpeciaux = New String(0) {Nothing}
        Me.cbosBanqueDebiter.CausesValidation = False
        Me.cbosBanqueDebiter.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosBanqueDebiter.DropDownWidth = 272
        Me.cbosBanqueDebiter.Location = New System.Drawing.Point(118, 2)
        Me.cbosBanqueDebiter.MaxDropDownItems = 6
        Me.cbosBanqueDebiter.MaxLength = 40
        Me.cbosBanqueDebiter.Name = "cbosBanqueDebiter"
        Me.cbosBanqueDebiter.Size = New System.Drawing.Size(445, 21)
        Me.cbosBanqueDebiter.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(0, 57)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(23, 13)
        Me.Label19.TabIndex = 999
        Me.Label19.Text = "Pays"
        '
        'cboCodePaysDebiter
        '
        Me.cboCodePaysDebiter.AutoriserAutoCompletion = True
        Me.cboCodePaysDebiter.AutoriserCaractAlpha = True
        Me.cboCodePaysDebiter.AutoriserCaractEspace = True
        Me.cboCodePaysDebiter.AutoriserCaractNonAlphaNum = True
        Me.cboCodePaysDebiter.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboCodePaysDebiter.AutoriserCaractSpeciaux = New String(0) {Nothing}
        Me.cboCodePaysDebiter.CausesValidation = False
        Me.cboCodePaysDebiter.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboCodePaysDebiter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCodePaysDebiter.DropDownWidth = 208
        Me.cboCodePaysDebiter.Location = New System.Drawing.Point(142, 54)
        Me.cboCodePaysDebiter.MaxDropDownItems = 6
        Me.cboCodePaysDebiter.MaxLength = 24
        Me.cboCodePaysDebiter.Name = "cboCodePaysDebiter"
        Me.cboCodePaysDebiter.Size = New System.Drawing.Size(445, 21)
        Me.cboCodePaysDebiter.TabIndex = 2
        '
        'pnlIbanDebiter
        '
        Me.pnlIbanDebiter.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlIbanDebiter.Appearance.Options.UseBackColor = True
        Me.pnlIbanDebiter.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIbanDebiter.Controls.Add(Me.txtIbanDebiter10)
        Me.pnlIbanDebiter.Controls.Add(Me.txtIbanDebiter9)
        Me.pnlIbanDebiter.Controls.Add(Me.txtIbanDebiter8)
        Me.pnlIbanDebiter.Controls.Add(Me.txtIbanDebiter7)
        Me.pnlIbanDebiter.Controls.Add(Me.txtIbanDebiter6)
        Me.pnlIbanDebiter.Controls.Add(Me.txtIbanDebiter5)
        Me.pnlIbanDebiter.Controls.Add(Me.txtIbanDebiter4)
        Me.pnlIbanDebiter.Controls.Add(Me.txtIbanDebiter3)
        Me.pnlIbanDebiter.Controls.Add(Me.txtIbanDebiter2)
        Me.pnlIbanDebiter.Controls.Add(Me.txtIbanDebiter1)
        Me.pnlIbanDebiter.Location = New System.Drawing.Point(142, 104)
        Me.pnlIbanDebiter.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlIbanDebiter.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlIbanDebiter.Name = "pnlIbanDebiter"
        Me.pnlIbanDebiter.Size = New System.Drawing.Size(445, 26)
        Me.pnlIbanDebiter.TabIndex = 4
        '
        'txtIbanDebiter10
        '
        Me.txtIbanDebiter10.AutoriserCaractAlphaMaj = True
        Me.txtIbanDebiter10.AutoriserCaractEspace = False
        Me.txtIbanDebiter10.AutoriserCaractNonAlphaNum = False
        Me.txtIbanDebiter10.AutoriserCaractNum = True
        Me.txtIbanDebiter10.AutoriserCaractSpeciaux = New String(0) {Nothing}
        Me.txtIbanDebiter10.CharacterCasing = Nothing
        Me.txtIbanDebiter10.Location = New System.Drawing.Point(417, 2)
        Me.txtIbanDebiter10.Name = "txtIbanDebiter10"
        Me.txtIbanDebiter10.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanDebiter10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanDebiter10.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanDebiter10.Properties.MaxLength = 2
        Me.txtIbanDebiter10.Size = New System.Drawing.Size(28, 20)
        Me.txtIbanDebiter10.TabIndex = 10
        Me.txtIbanDebiter10.TextAlign = "Center"
        '
        'txtIbanDebiter9
        '
        Me.txtIbanDebiter9.AutoriserCaractAlphaMaj = True
        Me.txtIbanDebiter9.AutoriserCaractEspace = False
        Me.txtIbanDebiter9.AutoriserCaractNonAlphaNum = False
        Me.txtIbanDebiter9.AutoriserCaractNum = True
        Me.txtIbanDebiter9.AutoriserCaractSpeciaux = New String(0) {Nothing}
        Me.txtIbanDebiter9.CharacterCasing = Nothing
        Me.txtIbanDebiter9.Location = New System.Drawing.Point(366, 2)
        Me.txtIbanDebiter9.Name = "txtIbanDebiter9"
        Me.txtIbanDebiter9.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanDebiter9.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanDebiter9.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanDebiter9.Properties.MaxLength = 4
        Me.txtIbanDebiter9.Size = New System.Drawing.Size(51, 20)
        Me.txtIbanDebiter9.TabIndex = 9
        Me.txtIbanDebiter9.TextAlign = "Center"
        '
        'txtIbanDebiter8
        '
        Me.txtIbanDebiter8.AutoriserCaractAlphaMaj = True
        Me.txtIbanDebiter8.AutoriserCaractEspace = False
        Me.txtIbanDebiter8.AutoriserCaractNonAlphaNum = False
        Me.txtIbanDebiter8.AutoriserCaractNum = True
        Me.txtIbanDebiter8.AutoriserCaractSpeciaux = New String(0) {Nothing}
        Me.txtIbanDebiter8.CharacterCasing = Nothing
        Me.txtIbanDebiter8.Location = New System.Drawing.Point(315, 2)
        Me.txtIbanDebiter8.Name = "txtIbanDebiter8"
        Me.txtIbanDebiter8.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanDebiter8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanDebiter8.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanDebiter8.Properties.MaxLength = 4
        Me.txtIbanDebiter8.Size = New System.Drawing.Size(51, 20)
        Me.txtIbanDebiter8.TabIndex = 8
        Me.txtIbanDebiter8.TextAlign = "Center"
        '
        'txtIbanDebiter7
        '
        Me.txtIbanDebiter7.AutoriserCaractAlphaMaj = True
        Me.txtIbanDebiter7.AutoriserCaractEspace = False
        Me.txtIbanDebiter7.AutoriserCaractNonAlphaNum = False
        Me.txtIbanDebiter7.AutoriserCaractNum = True
        Me.txtIbanDebiter7.AutoriserCaractSpeciaux = New String(0) {Nothing}
        Me.txtIbanDebiter7.CharacterCasing = Nothing
        Me.txtIbanDebiter7.Location = New System.Drawing.Point(264, 2)
        Me.txtIbanDebiter7.Name = "txtIbanDebiter7"
        Me.txtIbanDebiter7.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanDebiter7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanDebiter7.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanDebiter7.Properties.MaxLength = 4
        Me.txtIbanDebiter7.Size = New System.Drawing.Size(51, 20)
        Me.txtIbanDebiter7.TabIndex = 7
        Me.txtIbanDebiter7.TextAlign = "Center"
        '
        'txtIbanDebiter6
        '
        Me.txtIbanDebiter6.AutoriserCaractAlphaMaj = True
        Me.txtIbanDebiter6.AutoriserCaractEspace = False
        Me.txtIbanDebiter6.AutoriserCaractNonAlphaNum = False
        Me.txtIbanDebiter6.AutoriserCaractNum = True
        Me.txtIbanDebiter6.AutoriserCaractSpeciaux = New String(0) {Nothing}
        Me.txtIbanDebiter6.CharacterCasing = Nothing
        Me.txtIbanDebiter6.Location = New System.Drawing.Point(213, 2)
        Me.txtIbanDebiter6.Name = "txtIbanDebiter6"
        Me.txtIbanDebiter6.Properties.Appearance.Options.UseTextOptions = True
    End Sub

#End Region

End Class
