Partial Public Class FormCompte
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCompte))
        Me.PanelSeparCompteBanque.TabIndex = 999
        Me.gbxCompteBancaire.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxCompteBancaire.Appearance.Options.UseBackColor = True
        Me.gbxCompteBancaire.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCompteBancaire.Controls.Add(Me.lblIBAN)
        Me.gbxCompteBancaire.Controls.Add(Me.LabelControl3)
        Me.gbxCompteBancaire.Controls.Add(Me.BoutonTooltip1)
        Me.gbxCompteBancaire.Controls.Add(Me.txtAgence)
        Me.gbxCompteBancaire.Controls.Add(Me.txtIntitule)
        Me.gbxCompteBancaire.Controls.Add(Me.lblAgence)
        Me.gbxCompteBancaire.Controls.Add(Me.lblRib)
        Me.gbxCompteBancaire.Controls.Add(Me.lblIntitule)
        Me.gbxCompteBancaire.Controls.Add(Me.pnlIban)
        Me.gbxCompteBancaire.Controls.Add(Me.txtnumRib1)
        Me.gbxCompteBancaire.Controls.Add(Me.txtnumRib2)
        Me.gbxCompteBancaire.Controls.Add(Me.txtRib3)
        Me.gbxCompteBancaire.Controls.Add(Me.txtnumRib4)
        Me.gbxCompteBancaire.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxCompteBancaire.Location = New System.Drawing.Point(0, 0)
        Me.gbxCompteBancaire.Name = "gbxCompteBancaire"
        Me.gbxCompteBancaire.Size = New System.Drawing.Size(698, 98)
        Me.gbxCompteBancaire.TabIndex = 0
        '
        'lblIBAN
        '
        Me.lblIBAN.Location = New System.Drawing.Point(660, 56)
        Me.lblIBAN.Name = "lblIBAN"
        Me.lblIBAN.Size = New System.Drawing.Size(0, 13)
        Me.lblIBAN.TabIndex = 1000
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(698, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Compte bancaire"
        '
        'BoutonTooltip1
        '
        Me.BoutonTooltip1.ControlSuivant = Me.txtnumRib1
        Me.BoutonTooltip1.Image = CType(resources.GetObject("BoutonTooltip1.Image"), System.Drawing.Image)
        Me.BoutonTooltip1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BoutonTooltip1.Location = New System.Drawing.Point(101, 25)
        Me.BoutonTooltip1.Name = "BoutonTooltip1"
        Me.BoutonTooltip1.Size = New System.Drawing.Size(20, 22)
        Me.BoutonTooltip1.TabIndex = 999
        Me.BoutonTooltip1.TabStop = False
        Me.BoutonTooltip1.Texte = "RIB"
        Me.BoutonTooltip1.ToolTip = "Saisissez le RIB, le libellé de la domiciliation apparaîtra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automatiquement si celui" & _
            "-ci n'est pas déjà renseigné."
        '
        'txtnumRib1
        '
        Me.txtnumRib1.AutoriserCaractEspace = True
        Me.txtnumRib1.AutoriserCaractNonAlphaNum = True
        Me.txtnumRib1.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtnumRib1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtnumRib1.CharacterCasing = "Upper"
        Me.txtnumRib1.EditValue = ""
        Me.txtnumRib1.Location = New System.Drawing.Point(122, 52)
        Me.txtnumRib1.MaxLength = 5
        Me.txtnumRib1.Name = "txtnumRib1"
        Me.txtnumRib1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumRib1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumRib1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumRib1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumRib1.Properties.MaxLength = 5
        Me.txtnumRib1.ReadOnlyTexte = False
        Me.txtnumRib1.Size = New System.Drawing.Size(115, 20)
        Me.txtnumRib1.TabIndex = 2
        Me.txtnumRib1.TextAlign = "Center"
        '
        'txtAgence
        '
        Me.txtAgence.AutoriserCaractEspace = True
        Me.txtAgence.AutoriserCaractNonAlphaNum = True
        Me.txtAgence.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAgence.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAgence.CharacterCasing = "Upper"
        Me.txtAgence.EditValue = ""
        Me.txtAgence.Location = New System.Drawing.Point(122, 78)
        Me.txtAgence.MaxLength = 24
        Me.txtAgence.Name = "txtAgence"
        Me.txtAgence.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAgence.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAgence.Properties.MaxLength = 24
        Me.txtAgence.ReadOnlyTexte = False
        Me.txtAgence.Size = New System.Drawing.Size(538, 20)
        Me.txtAgence.TabIndex = 7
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
        Me.txtIntitule.Location = New System.Drawing.Point(122, 26)
        Me.txtIntitule.MaxLength = 20
        Me.txtIntitule.Name = "txtIntitule"
        Me.txtIntitule.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIntitule.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIntitule.Properties.MaxLength = 20
        Me.txtIntitule.ReadOnlyTexte = False
        Me.txtIntitule.Size = New System.Drawing.Size(538, 20)
        Me.txtIntitule.TabIndex = 0
        Me.txtIntitule.TextAlign = ""
        '
        'lblAgence
        '
        Me.lblAgence.Location = New System.Drawing.Point(0, 81)
        Me.lblAgence.Name = "lblAgence"
        Me.lblAgence.Size = New System.Drawing.Size(45, 13)
        Me.lblAgence.TabIndex = 999
        Me.lblAgence.Text = "Agence *"
        '
        'lblRib
        '
        Me.lblRib.Location = New System.Drawing.Point(0, 55)
        Me.lblRib.Name = "lblRib"
        Me.lblRib.Size = New System.Drawing.Size(48, 13)
        Me.lblRib.TabIndex = 999
        Me.lblRib.Text = "RIB (EUR)"
        '
        'lblIntitule
        '
        Me.lblIntitule.Location = New System.Drawing.Point(0, 29)
        Me.lblIntitule.Name = "lblIntitule"
        Me.lblIntitule.Size = New System.Drawing.Size(96, 13)
        Me.lblIntitule.TabIndex = 999
        Me.lblIntitule.Text = "Intitulé du compte *"
        '
        'pnlIban
        '
        Me.pnlIban.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlIban.Appearance.Options.UseBackColor = True
        Me.pnlIban.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIban.Controls.Add(Me.txtIban7)
        Me.pnlIban.Controls.Add(Me.txtIban6)
        Me.pnlIban.Controls.Add(Me.txtIban5)
        Me.pnlIban.Controls.Add(Me.txtIban4)
        Me.pnlIban.Controls.Add(Me.txtIban3)
        Me.pnlIban.Controls.Add(Me.txtIban1)
        Me.pnlIban.Controls.Add(Me.txtIban2)
        Me.pnlIban.Controls.Add(Me.txtIban8)
        Me.pnlIban.Location = New System.Drawing.Point(122, 52)
        Me.pnlIban.Name = "pnlIban"
        Me.pnlIban.Size = New System.Drawing.Size(538, 20)
        Me.pnlIban.TabIndex = 1
        '
        'txtIban7
        '
        Me.txtIban7.AutoriserCaractEspace = False
        Me.txtIban7.AutoriserCaractNonAlphaNum = False
        Me.txtIban7.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIban7.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban7.CharacterCasing = "Upper"
        Me.txtIban7.EditValue = ""
        Me.txtIban7.Location = New System.Drawing.Point(420, 0)
        Me.txtIban7.MaxLength = 4
        Me.txtIban7.Name = "txtIban7"
        Me.txtIban7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIban7.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban7.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban7.Properties.MaxLength = 4
        Me.txtIban7.ReadOnlyTexte = False
        Me.txtIban7.Size = New System.Drawing.Size(84, 20)
        Me.txtIban7.TabIndex = 6
        Me.txtIban7.TextAlign = "Center"
        '
        'txtIban6
        '
        Me.txtIban6.AutoriserCaractEspace = False
        Me.txtIban6.AutoriserCaractNonAlphaNum = False
        Me.txtIban6.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIban6.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban6.CharacterCasing = "Upper"
        Me.txtIban6.EditValue = ""
        Me.txtIban6.Location = New System.Drawing.Point(336, 0)
        Me.txtIban6.MaxLength = 4
        Me.txtIban6.Name = "txtIban6"
        Me.txtIban6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIban6.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban6.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban6.Properties.MaxLength = 4
        Me.txtIban6.ReadOnlyTexte = False
        Me.txtIban6.Size = New System.Drawing.Size(84, 20)
        Me.txtIban6.TabIndex = 5
        Me.txtIban6.TextAlign = "Center"
        '
        'txtIban5
        '
        Me.txtIban5.AutoriserCaractEspace = False
        Me.txtIban5.AutoriserCaractNonAlphaNum = False
        Me.txtIban5.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIban5.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban5.CharacterCasing = "Upper"
        Me.txtIban5.EditValue = ""
        Me.txtIban5.Location = New System.Drawing.Point(252, 0)
        Me.txtIban5.MaxLength = 4
        Me.txtIban5.Name = "txtIban5"
        Me.txtIban5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIban5.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban5.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban5.Properties.MaxLength = 4
        Me.txtIban5.ReadOnlyTexte = False
        Me.txtIban5.Size = New System.Drawing.Size(84, 20)
        Me.txtIban5.TabIndex = 4
        Me.txtIban5.TextAlign = "Center"
        '
        'txtIban4
        '
        Me.txtIban4.AutoriserCaractEspace = False
        Me.txtIban4.AutoriserCaractNonAlphaNum = False
        Me.txtIban4.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIban4.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban4.CharacterCasing = "Upper"
        Me.txtIban4.EditValue = ""
        Me.txtIban4.Location = New System.Drawing.Point(168, 0)
        Me.txtIban4.MaxLength = 4
        Me.txtIban4.Name = "txtIban4"
        Me.txtIban4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIban4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban4.Properties.MaxLength = 4
        Me.txtIban4.ReadOnlyTexte = False
        Me.txtIban4.Size = New System.Drawing.Size(84, 20)
        Me.txtIban4.TabIndex = 3
        Me.txtIban4.TextAlign = "Center"
        '
        'txtIban3
        '
        Me.txtIban3.AutoriserCaractEspace = False
        Me.txtIban3.AutoriserCaractNonAlphaNum = False
        Me.txtIban3.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIban3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban3.CharacterCasing = "Upper"
        Me.txtIban3.EditValue = ""
        Me.txtIban3.Location = New System.Drawing.Point(84, 0)
        Me.txtIban3.MaxLength = 4
        Me.txtIban3.Name = "txtIban3"
        Me.txtIban3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIban3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban3.Properties.MaxLength = 4
        Me.txtIban3.ReadOnlyTexte = False
        Me.txtIban3.Size = New System.Drawing.Size(84, 20)
        Me.txtIban3.TabIndex = 2
        Me.txtIban3.TextAlign = "Center"
        '
        'txtIban1
        '
        Me.txtIban1.AutoriserCaractEspace = False
        Me.txtIban1.AutoriserCaractNonAlphaNum = False
        Me.txtIban1.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIban1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban1.CharacterCasing = "Upper"
        Me.txtIban1.EditValue = ""
        Me.txtIban1.Location = New System.Drawing.Point(0, 0)
        Me.txtIban1.MaxLength = 2
        Me.txtIban1.Name = "txtIban1"
        Me.txtIban1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIban1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban1.Properties.MaxLength = 2
        Me.txtIban1.Properties.ReadOnly = True
        Me.txtIban1.ReadOnlyTexte = True
        Me.txtIban1.Size = New System.Drawing.Size(42, 20)
        Me.txtIban1.TabIndex = 0
        Me.txtIban1.TextAlign = "Center"
        '
        'txtIban2
        '
        Me.txtIban2.AutoriserCaractEspace = False
        Me.txtIban2.AutoriserDecimales = False
        Me.txtIban2.CharacterCasing = "Upper"
        Me.txtIban2.EditValue = ""
        Me.txtIban2.Location = New System.Drawing.Point(42, 0)
        Me.txtIban2.LongPartieEntiere = 0
        Me.txtIban2.MaxLength = 2
        Me.txtIban2.Name = "txtIban2"
        Me.txtIban2.NbDecimales = 0
        Me.txtIban2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIban2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban2.Properties.MaxLength = 2
        Me.txtIban2.ReadOnlyTexte = False
        Me.txtIban2.Size = New System.Drawing.Size(42, 20)
        Me.txtIban2.TabIndex = 1
        Me.txtIban2.TextAlign = "Center"
        '
        'txtIban8
        '
        Me.txtIban8.AutoriserCaractEspace = False
        Me.txtIban8.AutoriserCaractNonAlphaNum = False
        Me.txtIban8.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIban8.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban8.CharacterCasing = "Upper"
        Me.txtIban8.EditValue = ""
        Me.txtIban8.Location = New System.Drawing.Point(504, 0)
        Me.txtIban8.MaxLength = 3
        Me.txtIban8.Name = "txtIban8"
        Me.txtIban8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIban8.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban8.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban8.Properties.MaxLength = 3
        Me.txtIban8.ReadOnlyTexte = False
        Me.txtIban8.Size = New System.Drawing.Size(34, 20)
        Me.txtIban8.TabIndex = 7
        Me.txtIban8.TextAlign = "Center"
        '
        'txtnumRib2
        '
        Me.txtnumRib2.AutoriserCaractEspace = True
        Me.txtnumRib2.AutoriserCaractNonAlphaNum = True
        Me.txtnumRib2.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtnumRib2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtnumRib2.CharacterCasing = "Upper"
        Me.txtnumRib2.EditValue = ""
        Me.txtnumRib2.Location = New System.Drawing.Point(237, 52)
        Me.txtnumRib2.MaxLength = 5
        Me.txtnumRib2.Name = "txtnumRib2"
        Me.txtnumRib2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumRib2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumRib2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumRib2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumRib2.Properties.MaxLength = 5
        Me.txtnumRib2.ReadOnlyTexte = False
        Me.txtnumRib2.Size = New System.Drawing.Size(115, 20)
        Me.txtnumRib2.TabIndex = 3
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
        Me.txtRib3.Location = New System.Drawing.Point(352, 52)
        Me.txtRib3.MaxLength = 11
        Me.txtRib3.Name = "txtRib3"
        Me.txtRib3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRib3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRib3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtRib3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRib3.Properties.MaxLength = 11
        Me.txtRib3.ReadOnlyTexte = False
        Me.txtRib3.Size = New System.Drawing.Size(253, 20)
        Me.txtRib3.TabIndex = 4
        Me.txtRib3.TextAlign = "Center"
        '
        'txtnumRib4
        '
        Me.txtnumRib4.AutoriserCaractEspace = False
        Me.txtnumRib4.AutoriserDecimales = False
        Me.txtnumRib4.CharacterCasing = "Upper"
        Me.txtnumRib4.EditValue = ""
        Me.txtnumRib4.Location = New System.Drawing.Point(605, 52)
        Me.txtnumRib4.LongPartieEntiere = 0
        Me.txtnumRib4.MaxLength = 2
        Me.txtnumRib4.Name = "txtnumRib4"
        Me.txtnumRib4.NbDecimales = 0
        Me.txtnumRib4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumRib4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumRib4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumRib4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumRib4.Properties.MaxLength = 2
        Me.txtnumRib4.ReadOnlyTexte = False
        Me.txtnumRib4.Size = New System.Drawing.Size(55, 20)
        Me.txtnumRib4.TabIndex = 5
        Me.txtnumRib4.TextAlign = "Center"
        '
        'PanelBoutons
        '
        Me.PanelBoutons.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelBoutons.Appearance.Options.UseBackColor = True
        Me.PanelBoutons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBoutons.Controls.Add(Me.LabelControl4)
        Me.PanelBoutons.Controls.Add(Me.btnQuitter)
        Me.PanelBoutons.Controls.Add(Me.btnEnregistrer)
        Me.PanelBoutons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBoutons.Location = New System.Drawing.Point(4, 570)
        Me.PanelBoutons.Name = "PanelBoutons"
        Me.PanelBoutons.Size = New System.Drawing.Size(782, 40)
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
        Me.LabelControl4.Size = New System.Drawing.Size(782, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnQuitter.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitter.Appearance.Options.UseFont = True
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(649, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(94, 24)
        Me.btnQuitter.TabIndex = 1
        Me.btnQuitter.Text = "Quitter"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnregistrer.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnregistrer.Appearance.Options.UseFont = True
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(549, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(94, 24)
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
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.LookUpEditSociete)
        Me.XtraScrollableControl1.Controls.Add(Me.btnNouvelleSociete)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl6)
        Me.XtraScrollableControl1.Controls.Add(Me.PanelInfos)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(4, 4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(782, 566)
        Me.XtraScrollableControl1.TabIndex = 1000
        '
        'LookUpEditSociete
        '
        Me.LookUpEditSociete.Enabled = False
        Me.LookUpEditSociete.Location = New System.Drawing.Point(164, 3)
        Me.LookUpEditSociete.Name = "LookUpEditSociete"
        Me.LookUpEditSociete.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.LookUpEditSociete.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SOC_NOM", "SOC_NOM")})
        Me.LookUpEditSociete.Properties.DisplayMember = "SOC_NOM"
        Me.LookUpEditSociete.Properties.NullText = "Veuillez sélectionner ou créer une société"
        Me.LookUpEditSociete.Properties.ShowFooter = False
        Me.LookUpEditSociete.Properties.ShowHeader = False
        Me.LookUpEditSociete.Properties.ValueMember = "SOC_CODE"
        Me.LookUpEditSociete.Size = New System.Drawing.Size(538, 20)
        Me.LookUpEditSociete.TabIndex = 1002
        '
        'btnNouvelleSociete
        '
        Me.btnNouvelleSociete.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.btnNouvelleSociete.Appearance.Options.UseFont = True
        Me.btnNouvelleSociete.Enabled = False
        Me.btnNouvelleSociete.Image = Global.SuiteEntreprise.My.Resources.Resources.window_add
        Me.btnNouvelleSociete.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnNouvelleSociete.Location = New System.Drawing.Point(708, 2)
        Me.btnNouvelleSociete.Name = "btnNouvelleSociete"
        Me.btnNouvelleSociete.Size = New System.Drawing.Size(24, 24)
        Me.btnNouvelleSociete.TabIndex = 1001
        Me.btnNouvelleSociete.TabStop = False
        Me.btnNouvelleSociete.Text = "Nouveau"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(42, 6)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl6.TabIndex = 2
        Me.LabelControl6.Text = "Société :"
        '
        'FormCompte
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(790, 610)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.PanelBoutons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormCompte"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Compte"
        CType(Me.PanelInfos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInfos.ResumeLayout(False)
        CType(Me.gbxApplications, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxApplications.ResumeLayout(False)
        Me.gbxApplications.PerformLayout()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageDomestique.ResumeLayout(False)
        Me.TabPageDomestique.PerformLayout()
        CType(Me.txtSDDB2B.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPortefeuille.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrelevements.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSDD_B2B.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrelevements.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFluxNxBP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReleve.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVirements.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRemiseExecution.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDateExecution, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDateExecution.ResumeLayout(False)
        CType(Me.dtpDateAcc.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateAcc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateAcc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVirEur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPortefeuille.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSDD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMontantDecouvert.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVirements.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSCT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAcc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSDD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVirEur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageInternational.ResumeLayout(False)
        Me.TabPageInternational.PerformLayout()
        CType(Me.chkAncNorme.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTypeRemise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxCompteFrais, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCompteFrais.ResumeLayout(False)
        CType(Me.pnlCompteFrais, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCompteFrais.ResumeLayout(False)
        Me.pnlCompteFrais.PerformLayout()
        CType(Me.txtCodePays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosCompteFrais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDevise.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.txtIbanFrais7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIbanFrais6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIbanFrais5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIbanFrais4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIbanFrais3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIbanFrais1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIbanFrais2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIbanFrais8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVirInt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVirInt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFluxNxBP2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageMT101.ResumeLayout(False)
        Me.TabPageMT101.PerformLayout()
        CType(Me.pnlNonDispo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNonDispo.ResumeLayout(False)
        Me.pnlNonDispo.PerformLayout()
        CType(Me.chkAncNorme2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxCompteDebiter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCompteDebiter.ResumeLayout(False)
        CType(Me.pnlCompteDebiter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCompteDebiter.ResumeLayout(False)
        Me.pnlCompteDebiter.PerformLayout()
        CType(Me.txtCodeBIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodeBicDebiter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDeviseDebiter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosBanqueDebiter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCodePaysDebiter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlIbanDebiter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlIbanDebiter.ResumeLayout(False)
        CType(Me.txtIbanDebiter10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIbanDebiter9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIbanDebiter8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIbanDebiter7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIbanDebiter6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIbanDebiter5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIbanDebiter4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIbanDebiter3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIbanDebiter2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIbanDebiter1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBbanInconnuDebiter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBbanInconnuDebiter.ResumeLayout(False)
        CType(Me.txtBbanDebiter0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBbanConnuDebiter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBbanConnuDebiter.ResumeLayout(False)
        CType(Me.txtBbanDebiter4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBbanDebiter3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBbanDebiter2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBbanDebiter1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radIBANDebiter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radLibreDebiter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radBBANDebiter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTypeRemiseSwift, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSwift.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSwift.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageSMR.ResumeLayout(False)
        Me.TabPageSMR.PerformLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.pnlQXBAN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlQXBAN.ResumeLayout(False)
        CType(Me.txtQXBANIdentifiantInterneBIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQXBANBIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQXBANCle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQXBANQX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSMR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSEPAmailICQX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomFichier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelSeparBanqueAppl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxBanque, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxBanque.ResumeLayout(False)
        Me.gbxBanque.PerformLayout()
        CType(Me.txtNomBanque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumFax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSiege.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelSeparCompteBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCompteBancaire.ResumeLayout(False)
        Me.gbxCompteBancaire.PerformLayout()
        CType(Me.txtnumRib1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAgence.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIntitule.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlIban, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlIban.ResumeLayout(False)
        CType(Me.txtIban7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRib3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBoutons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBoutons.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.LookUpEditSociete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
