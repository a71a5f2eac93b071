Partial Public Class FormParametrage
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'gbxSauvegarde
        '
        Me.gbxSauvegarde.Location = New System.Drawing.Point(3, 221)
        Me.gbxSauvegarde.Name = "gbxSauvegarde"
        Me.gbxSauvegarde.Size = New System.Drawing.Size(355, 101)
        Me.gbxSauvegarde.TabIndex = 4
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl10.Appearance.Options.UseBackColor = True
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseTextOptions = True
        Me.LabelControl10.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl10.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl10.LineVisible = True
        Me.LabelControl10.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(355, 21)
        Me.LabelControl10.TabIndex = 999
        Me.LabelControl10.Text = "Sauvegarde et Restauration"
        '
        'btnCheminSauvegarde
        '
        Me.btnCheminSauvegarde.Enabled = False
        Me.btnCheminSauvegarde.Location = New System.Drawing.Point(326, 74)
        Me.btnCheminSauvegarde.Name = "btnCheminSauvegarde"
        Me.btnCheminSauvegarde.Size = New System.Drawing.Size(24, 24)
        Me.btnCheminSauvegarde.TabIndex = 999
        Me.btnCheminSauvegarde.TabStop = False
        Me.btnCheminSauvegarde.Text = ">>"
        '
        'lblCheminSauvegarde
        '
        Me.lblCheminSauvegarde.Enabled = False
        Me.lblCheminSauvegarde.Location = New System.Drawing.Point(11, 56)
        Me.lblCheminSauvegarde.Name = "lblCheminSauvegarde"
        Me.lblCheminSauvegarde.Size = New System.Drawing.Size(133, 13)
        Me.lblCheminSauvegarde.TabIndex = 999
        Me.lblCheminSauvegarde.Text = "Répertoire de sauvegarde :"
        '
        'txtCheminSauvegarde
        '
        Me.txtCheminSauvegarde.Enabled = False
        Me.txtCheminSauvegarde.Location = New System.Drawing.Point(11, 75)
        Me.txtCheminSauvegarde.Name = "txtCheminSauvegarde"
        Me.txtCheminSauvegarde.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCheminSauvegarde.Size = New System.Drawing.Size(309, 20)
        Me.txtCheminSauvegarde.TabIndex = 1
        '
        'chkSauvegarde
        '
        Me.chkSauvegarde.Location = New System.Drawing.Point(-2, 29)
        Me.chkSauvegarde.Name = "chkSauvegarde"
        Me.chkSauvegarde.Properties.Caption = "Création d'un point de restauration"
        Me.chkSauvegarde.Size = New System.Drawing.Size(208, 19)
        Me.chkSauvegarde.TabIndex = 0
        '
        'chkExtraitsVides
        '
        Me.chkExtraitsVides.Location = New System.Drawing.Point(-2, 125)
        Me.chkExtraitsVides.Name = "chkExtraitsVides"
        Me.chkExtraitsVides.Properties.Caption = "Éditer les extraits vides (Édition automatique et Infos complémentaires)"
        Me.chkExtraitsVides.Size = New System.Drawing.Size(429, 19)
        Me.chkExtraitsVides.TabIndex = 5
        '
        'chkEditionAuto
        '
        Me.chkEditionAuto.Location = New System.Drawing.Point(198, 29)
        Me.chkEditionAuto.Name = "chkEditionAuto"
        Me.chkEditionAuto.Properties.Caption = "Édition automatique"
        Me.chkEditionAuto.Size = New System.Drawing.Size(128, 19)
        Me.chkEditionAuto.TabIndex = 1
        Me.chkEditionAuto.Visible = False
        '
        'chkLibellesComp
        '
        Me.chkLibellesComp.Location = New System.Drawing.Point(-2, 101)
        Me.chkLibellesComp.Name = "chkLibellesComp"
        Me.chkLibellesComp.Properties.Caption = "Affichage des libellés complémentaires"
        Me.chkLibellesComp.Size = New System.Drawing.Size(224, 19)
        Me.chkLibellesComp.TabIndex = 4
        '
        'chkEditionRapp
        '
        Me.chkEditionRapp.Location = New System.Drawing.Point(-2, 77)
        Me.chkEditionRapp.Name = "chkEditionRapp"
        Me.chkEditionRapp.Properties.Caption = "Édition du rapport d'intégration"
        Me.chkEditionRapp.Size = New System.Drawing.Size(200, 19)
        Me.chkEditionRapp.TabIndex = 3
        '
        'GroupBox4
        '
        Me.GroupBox4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox4.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.GroupBox4.Appearance.Options.UseBackColor = True
        Me.GroupBox4.Appearance.Options.UseBorderColor = True
        Me.GroupBox4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupBox4.Controls.Add(Me.btnAccesAuxRegles)
        Me.GroupBox4.Controls.Add(Me.radRapprochement)
        Me.GroupBox4.Controls.Add(Me.radSuppAuto)
        Me.GroupBox4.Controls.Add(Me.radSuppManuelle)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 231)
        Me.GroupBox4.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GroupBox4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(713, 55)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.Text = "Écritures prévisionnelles"
        '
        'btnAccesAuxRegles
        '
        Me.btnAccesAuxRegles.Location = New System.Drawing.Point(472, 23)
        Me.btnAccesAuxRegles.Name = "btnAccesAuxRegles"
        Me.btnAccesAuxRegles.Size = New System.Drawing.Size(119, 23)
        Me.btnAccesAuxRegles.TabIndex = 3
        Me.btnAccesAuxRegles.Text = "Accès aux règles"
        '
        'radRapprochement
        '
        Me.radRapprochement.Location = New System.Drawing.Point(344, 25)
        Me.radRapprochement.Name = "radRapprochement"
        Me.radRapprochement.Properties.Caption = "Rapprochement"
        Me.radRapprochement.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radRapprochement.Properties.RadioGroupIndex = 3
        Me.radRapprochement.Size = New System.Drawing.Size(122, 19)
        Me.radRapprochement.TabIndex = 2
        Me.radRapprochement.TabStop = False
        '
        'radSuppAuto
        '
        Me.radSuppAuto.Location = New System.Drawing.Point(146, 25)
        Me.radSuppAuto.Name = "radSuppAuto"
        Me.radSuppAuto.Properties.Caption = "Suppression automatique à J+1"
        Me.radSuppAuto.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radSuppAuto.Properties.RadioGroupIndex = 3
        Me.radSuppAuto.Size = New System.Drawing.Size(192, 19)
        Me.radSuppAuto.TabIndex = 1
        Me.radSuppAuto.TabStop = False
        '
        'radSuppManuelle
        '
        Me.radSuppManuelle.EditValue = True
        Me.radSuppManuelle.Location = New System.Drawing.Point(10, 25)
        Me.radSuppManuelle.Name = "radSuppManuelle"
        Me.radSuppManuelle.Properties.Caption = "Suppression manuelle"
        Me.radSuppManuelle.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radSuppManuelle.Properties.RadioGroupIndex = 3
        Me.radSuppManuelle.Size = New System.Drawing.Size(130, 19)
        Me.radSuppManuelle.TabIndex = 0
        '
        'chkForcageIntegration
        '
        Me.chkForcageIntegration.Location = New System.Drawing.Point(-2, 53)
        Me.chkForcageIntegration.Name = "chkForcageIntegration"
        Me.chkForcageIntegration.Properties.Caption = "Forçage autorisé de l'intégration"
        Me.chkForcageIntegration.Size = New System.Drawing.Size(200, 19)
        Me.chkForcageIntegration.TabIndex = 2
        '
        'chkIntegrationAuto
        '
        Me.chkIntegrationAuto.Location = New System.Drawing.Point(-2, 29)
        Me.chkIntegrationAuto.Name = "chkIntegrationAuto"
        Me.chkIntegrationAuto.Properties.Caption = "Intégration automatique"
        Me.chkIntegrationAuto.Size = New System.Drawing.Size(168, 19)
        Me.chkIntegrationAuto.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Appearance.Options.UseBackColor = True
        Me.GroupBox1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBox1.Controls.Add(Me.LabelControl2)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtDelaiRappel)
        Me.GroupBox1.Controls.Add(Me.txtnumDelaiSauvegarde)
        Me.GroupBox1.Controls.Add(Me.txtnumDureeHistorique)
        Me.GroupBox1.Controls.Add(Me.lblDelaiRappel)
        Me.GroupBox1.Controls.Add(Me.lblDelaiSauve)
        Me.GroupBox1.Controls.Add(Me.lblDureeHisto)
        Me.GroupBox1.Controls.Add(Me.chkEquivalent)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(355, 150)
        Me.GroupBox1.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(355, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Global"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(316, 81)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 13)
        Me.Label9.TabIndex = 999
        Me.Label9.Text = "jours"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(316, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 13)
        Me.Label4.TabIndex = 999
        Me.Label4.Text = "jours"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(316, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 13)
        Me.Label3.TabIndex = 999
        Me.Label3.Text = "jours"
        '
        'txtDelaiRappel
        '
        Me.txtDelaiRappel.AutoriserCaractEspace = False
        Me.txtDelaiRappel.AutoriserDecimales = False
        Me.txtDelaiRappel.CharacterCasing = "Upper"
        Me.txtDelaiRappel.EditValue = ""
        Me.txtDelaiRappel.Location = New System.Drawing.Point(222, 78)
        Me.txtDelaiRappel.LongPartieEntiere = 0
        Me.txtDelaiRappel.MaxLength = 3
        Me.txtDelaiRappel.Name = "txtDelaiRappel"
        Me.txtDelaiRappel.NbDecimales = 0
        Me.txtDelaiRappel.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtDelaiRappel.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDelaiRappel.Properties.MaxLength = 3
        Me.txtDelaiRappel.ReadOnlyTexte = False
        Me.txtDelaiRappel.Size = New System.Drawing.Size(88, 20)
        Me.txtDelaiRappel.TabIndex = 2
        Me.txtDelaiRappel.TextAlign = ""
        '
        'txtnumDelaiSauvegarde
        '
        Me.txtnumDelaiSauvegarde.AutoriserCaractEspace = False
        Me.txtnumDelaiSauvegarde.AutoriserDecimales = False
        Me.txtnumDelaiSauvegarde.CharacterCasing = "Upper"
        Me.txtnumDelaiSauvegarde.EditValue = ""
        Me.txtnumDelaiSauvegarde.Location = New System.Drawing.Point(222, 52)
        Me.txtnumDelaiSauvegarde.LongPartieEntiere = 0
        Me.txtnumDelaiSauvegarde.MaxLength = 3
        Me.txtnumDelaiSauvegarde.Name = "txtnumDelaiSauvegarde"
        Me.txtnumDelaiSauvegarde.NbDecimales = 0
        Me.txtnumDelaiSauvegarde.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumDelaiSauvegarde.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumDelaiSauvegarde.Properties.MaxLength = 3
        Me.txtnumDelaiSauvegarde.ReadOnlyTexte = False
        Me.txtnumDelaiSauvegarde.Size = New System.Drawing.Size(88, 20)
        Me.txtnumDelaiSauvegarde.TabIndex = 1
        Me.txtnumDelaiSauvegarde.TextAlign = ""
        '
        'txtnumDureeHistorique
        '
        Me.txtnumDureeHistorique.AutoriserCaractEspace = False
        Me.txtnumDureeHistorique.AutoriserDecimales = False
        Me.txtnumDureeHistorique.CharacterCasing = "Upper"
        Me.txtnumDureeHistorique.EditValue = ""
        Me.txtnumDureeHistorique.Location = New System.Drawing.Point(222, 26)
        Me.txtnumDureeHistorique.LongPartieEntiere = 0
        Me.txtnumDureeHistorique.MaxLength = 3
        Me.txtnumDureeHistorique.Name = "txtnumDureeHistorique"
        Me.txtnumDureeHistorique.NbDecimales = 0
        Me.txtnumDureeHistorique.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumDureeHistorique.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumDureeHistorique.Properties.MaxLength = 3
        Me.txtnumDureeHistorique.ReadOnlyTexte = False
        Me.txtnumDureeHistorique.Size = New System.Drawing.Size(88, 20)
        Me.txtnumDureeHistorique.TabIndex = 0
        Me.txtnumDureeHistorique.TextAlign = ""
        '
        'lblDelaiRappel
        '
        Me.lblDelaiRappel.Location = New System.Drawing.Point(0, 81)
        Me.lblDelaiRappel.Name = "lblDelaiRappel"
        Me.lblDelaiRappel.Size = New System.Drawing.Size(216, 13)
        Me.lblDelaiRappel.TabIndex = 999
        Me.lblDelaiRappel.Text = "Délai de rappel pour les opérations en stock :"
        '
        'lblDelaiSauve
        '
        Me.lblDelaiSauve.Location = New System.Drawing.Point(0, 55)
        Me.lblDelaiSauve.Name = "lblDelaiSauve"
        Me.lblDelaiSauve.Size = New System.Drawing.Size(115, 13)
        Me.lblDelaiSauve.TabIndex = 999
        Me.lblDelaiSauve.Text = "Délai pour sauvegarde :"
        '
        'lblDureeHisto
        '
        Me.lblDureeHisto.Location = New System.Drawing.Point(0, 29)
        Me.lblDureeHisto.Name = "lblDureeHisto"
        Me.lblDureeHisto.Size = New System.Drawing.Size(97, 13)
        Me.lblDureeHisto.TabIndex = 999
        Me.lblDureeHisto.Text = "Durée d'historique : "
        '
        'chkEquivalent
        '
        Me.chkEquivalent.Location = New System.Drawing.Point(-2, 104)
        Me.chkEquivalent.Name = "chkEquivalent"
        Me.chkEquivalent.Properties.Caption = "Affichage d'un Equivalent en Francs"
        Me.chkEquivalent.Size = New System.Drawing.Size(198, 19)
        Me.chkEquivalent.TabIndex = 3
        '
        'gbxEditions
        '
        Me.gbxEditions.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxEditions.Appearance.Options.UseBackColor = True
        Me.gbxEditions.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxEditions.Controls.Add(Me.LabelControl30)
        Me.gbxEditions.Controls.Add(Me.TxtTailleFichierMaxTransmission)
        Me.gbxEditions.Controls.Add(Me.LabelControl29)
        Me.gbxEditions.Controls.Add(Me.chkEditionCodeBenef)
        Me.gbxEditions.Controls.Add(Me.LabelControl1)
        Me.gbxEditions.Controls.Add(Me.cboTriBordereauxOrdre2)
        Me.gbxEditions.Controls.Add(Me.cboTriBordereaux2)
        Me.gbxEditions.Controls.Add(Me.Label17)
        Me.gbxEditions.Controls.Add(Me.cboTriBordereauxOrdre1)
        Me.gbxEditions.Controls.Add(Me.Label16)
        Me.gbxEditions.Controls.Add(Me.cboTriBordereaux1)
        Me.gbxEditions.Controls.Add(Me.chkEditionSimplifiee)
        Me.gbxEditions.Location = New System.Drawing.Point(374, 4)
        Me.gbxEditions.Name = "gbxEditions"
        Me.gbxEditions.Size = New System.Drawing.Size(354, 211)
        Me.gbxEditions.TabIndex = 1
        '
        'LabelControl30
        '
        Me.LabelControl30.Location = New System.Drawing.Point(288, 164)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl30.TabIndex = 1003
        Me.LabelControl30.Text = "Octets"
        '
        'TxtTailleFichierMaxTransmission
        '
        Me.TxtTailleFichierMaxTransmission.AutoriserCaractEspace = False
        Me.TxtTailleFichierMaxTransmission.AutoriserDecimales = False
        Me.TxtTailleFichierMaxTransmission.CharacterCasing = "Upper"
        Me.TxtTailleFichierMaxTransmission.EditValue = "2000000"
        Me.TxtTailleFichierMaxTransmission.Location = New System.Drawing.Point(199, 161)
        Me.TxtTailleFichierMaxTransmission.LongPartieEntiere = 0
        Me.TxtTailleFichierMaxTransmission.MaxLength = 3
        Me.TxtTailleFichierMaxTransmission.Name = "TxtTailleFichierMaxTransmission"
        Me.TxtTailleFichierMaxTransmission.NbDecimales = 0
        Me.TxtTailleFichierMaxTransmission.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtTailleFichierMaxTransmission.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTailleFichierMaxTransmission.Properties.MaxLength = 10
        Me.TxtTailleFichierMaxTransmission.ReadOnlyTexte = False
        Me.TxtTailleFichierMaxTransmission.Size = New System.Drawing.Size(86, 20)
        Me.TxtTailleFichierMaxTransmission.TabIndex = 1001
        Me.TxtTailleFichierMaxTransmission.TextAlign = ""
        '
        'LabelControl29
        '
        Me.LabelControl29.Location = New System.Drawing.Point(3, 164)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(190, 13)
        Me.LabelControl29.TabIndex = 1002
        Me.LabelControl29.Text = "Taille maximum de fichier pour analyse :"
        '
        'chkEditionCodeBenef
        '
        Me.chkEditionCodeBenef.Location = New System.Drawing.Point(0, 44)
        Me.chkEditionCodeBenef.Name = "chkEditionCodeBenef"
        Me.chkEditionCodeBenef.Properties.Caption = "Afficher le code dans le bordereau de remise"
        Me.chkEditionCodeBenef.Size = New System.Drawing.Size(308, 19)
        Me.chkEditionCodeBenef.TabIndex = 1000
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(354, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Éditions"
        '
        'cboTriBordereauxOrdre2
        '
        Me.cboTriBordereauxOrdre2.AutoriserAutoCompletion = True
        Me.cboTriBordereauxOrdre2.AutoriserCaractAlpha = True
        Me.cboTriBordereauxOrdre2.AutoriserCaractEspace = True
        Me.cboTriBordereauxOrdre2.AutoriserCaractNonAlphaNum = True
        Me.cboTriBordereauxOrdre2.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboTriBordereauxOrdre2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboTriBordereauxOrdre2.CausesValidation = False
        Me.cboTriBordereauxOrdre2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboTriBordereauxOrdre2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTriBordereauxOrdre2.DropDownWidth = 98
        Me.cboTriBordereauxOrdre2.Items.AddRange(New Object() {"Croissant", "Décroissant"})
        Me.cboTriBordereauxOrdre2.Location = New System.Drawing.Point(222, 127)
        Me.cboTriBordereauxOrdre2.MaxDropDownItems = 6
        Me.cboTriBordereauxOrdre2.MaxLength = 24
        Me.cboTriBordereauxOrdre2.Name = "cboTriBordereauxOrdre2"
        Me.cboTriBordereauxOrdre2.Size = New System.Drawing.Size(98, 21)
        Me.cboTriBordereauxOrdre2.TabIndex = 4
        '
        'cboTriBordereaux2
        '
        Me.cboTriBordereaux2.AutoriserAutoCompletion = True
        Me.cboTriBordereaux2.AutoriserCaractAlpha = True
        Me.cboTriBordereaux2.AutoriserCaractEspace = True
        Me.cboTriBordereaux2.AutoriserCaractNonAlphaNum = True
        Me.cboTriBordereaux2.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboTriBordereaux2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboTriBordereaux2.CausesValidation = False
        Me.cboTriBordereaux2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboTriBordereaux2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTriBordereaux2.DropDownWidth = 164
        Me.cboTriBordereaux2.Items.AddRange(New Object() {"Montant", "Raison sociale", "Date d'exécution/echéance"})
        Me.cboTriBordereaux2.Location = New System.Drawing.Point(11, 127)
        Me.cboTriBordereaux2.MaxDropDownItems = 6
        Me.cboTriBordereaux2.MaxLength = 24
        Me.cboTriBordereaux2.Name = "cboTriBordereaux2"
        Me.cboTriBordereaux2.Size = New System.Drawing.Size(205, 21)
        Me.cboTriBordereaux2.TabIndex = 3
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(0, 109)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(38, 13)
        Me.Label17.TabIndex = 999
        Me.Label17.Text = "puis par"
        '
        'cboTriBordereauxOrdre1
        '
        Me.cboTriBordereauxOrdre1.AutoriserAutoCompletion = True
        Me.cboTriBordereauxOrdre1.AutoriserCaractAlpha = True
        Me.cboTriBordereauxOrdre1.AutoriserCaractEspace = True
        Me.cboTriBordereauxOrdre1.AutoriserCaractNonAlphaNum = True
        Me.cboTriBordereauxOrdre1.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboTriBordereauxOrdre1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboTriBordereauxOrdre1.CausesValidation = False
        Me.cboTriBordereauxOrdre1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboTriBordereauxOrdre1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTriBordereauxOrdre1.DropDownWidth = 98
        Me.cboTriBordereauxOrdre1.Items.AddRange(New Object() {"Croissant", "Décroissant"})
        Me.cboTriBordereauxOrdre1.Location = New System.Drawing.Point(222, 87)
        Me.cboTriBordereauxOrdre1.MaxDropDownItems = 6
        Me.cboTriBordereauxOrdre1.MaxLength = 24
        Me.cboTriBordereauxOrdre1.Name = "cboTriBordereauxOrdre1"
        Me.cboTriBordereauxOrdre1.Size = New System.Drawing.Size(98, 21)
        Me.cboTriBordereauxOrdre1.TabIndex = 2
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(3, 68)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(255, 13)
        Me.Label16.TabIndex = 999
        Me.Label16.Text = "Tri des bordereaux de remise (hors Transmission) par"
        '
        'cboTriBordereaux1
        '
        Me.cboTriBordereaux1.AutoriserAutoCompletion = True
        Me.cboTriBordereaux1.AutoriserCaractAlpha = True
        Me.cboTriBordereaux1.AutoriserCaractEspace = True
        Me.cboTriBordereaux1.AutoriserCaractNonAlphaNum = True
        Me.cboTriBordereaux1.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboTriBordereaux1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboTriBordereaux1.CausesValidation = False
        Me.cboTriBordereaux1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboTriBordereaux1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTriBordereaux1.DropDownWidth = 164
        Me.cboTriBordereaux1.Items.AddRange(New Object() {"Montant", "Raison sociale", "Date d'exécution/echéance"})
        Me.cboTriBordereaux1.Location = New System.Drawing.Point(11, 87)
        Me.cboTriBordereaux1.MaxDropDownItems = 6
        Me.cboTriBordereaux1.MaxLength = 24
        Me.cboTriBordereaux1.Name = "cboTriBordereaux1"
        Me.cboTriBordereaux1.Size = New System.Drawing.Size(205, 21)
        Me.cboTriBordereaux1.TabIndex = 1
        '
        'chkEditionSimplifiee
        '
        Me.chkEditionSimplifiee.Location = New System.Drawing.Point(0, 21)
        Me.chkEditionSimplifiee.Name = "chkEditionSimplifiee"
        Me.chkEditionSimplifiee.Properties.Caption = "Édition simplifiée du bordereau de remise"
        Me.chkEditionSimplifiee.Size = New System.Drawing.Size(232, 19)
        Me.chkEditionSimplifiee.TabIndex = 0
        '
        'GroupBox10
        '
        Me.GroupBox10.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox10.Appearance.Options.UseBackColor = True
        Me.GroupBox10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBox10.Controls.Add(Me.LabelControl3)
        Me.GroupBox10.Controls.Add(Me.chkTurboUpdateAuto)
        Me.GroupBox10.Location = New System.Drawing.Point(3, 160)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(355, 55)
        Me.GroupBox10.TabIndex = 2
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(355, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Mise à jour"
        '
        'chkTurboUpdateAuto
        '
        Me.chkTurboUpdateAuto.Location = New System.Drawing.Point(-2, 29)
        Me.chkTurboUpdateAuto.Name = "chkTurboUpdateAuto"
        Me.chkTurboUpdateAuto.Properties.Caption = "Téléchargement automatique des mises à jour"
        Me.chkTurboUpdateAuto.Size = New System.Drawing.Size(257, 19)
        Me.chkTurboUpdateAuto.TabIndex = 0
        '
        'gbxMail
        '
        Me.gbxMail.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxMail.Appearance.Options.UseBackColor = True
        Me.gbxMail.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxMail.Controls.Add(Me.LabelControl11)
        Me.gbxMail.Controls.Add(Me.btnTesteOutlook)
        Me.gbxMail.Controls.Add(Me.radMailDefaut)
        Me.gbxMail.Controls.Add(Me.radMailOutlook)
        Me.gbxMail.Location = New System.Drawing.Point(3, 328)
        Me.gbxMail.Name = "gbxMail"
        Me.gbxMail.Size = New System.Drawing.Size(355, 110)
        Me.gbxMail.TabIndex = 6
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseTextOptions = True
        Me.LabelControl11.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl11.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl11.LineVisible = True
        Me.LabelControl11.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(355, 21)
        Me.LabelControl11.TabIndex = 999
        Me.LabelControl11.Text = "Envoi de mails"
        '
        'btnTesteOutlook
        '
        Me.btnTesteOutlook.Location = New System.Drawing.Point(11, 78)
        Me.btnTesteOutlook.Name = "btnTesteOutlook"
        Me.btnTesteOutlook.Size = New System.Drawing.Size(88, 28)
        Me.btnTesteOutlook.TabIndex = 999
        Me.btnTesteOutlook.Text = "Tester"
        '
        'radMailDefaut
        '
        Me.radMailDefaut.Location = New System.Drawing.Point(0, 29)
        Me.radMailDefaut.Name = "radMailDefaut"
        Me.radMailDefaut.Properties.Caption = "Utiliser la messagerie par défaut (format texte)"
        Me.radMailDefaut.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radMailDefaut.Properties.RadioGroupIndex = 1
        Me.radMailDefaut.Size = New System.Drawing.Size(342, 19)
        Me.radMailDefaut.TabIndex = 1
        Me.radMailDefaut.TabStop = False
        '
        'radMailOutlook
        '
        Me.radMailOutlook.Location = New System.Drawing.Point(0, 53)
        Me.radMailOutlook.Name = "radMailOutlook"
        Me.radMailOutlook.Properties.Caption = "Forcer l'utilisation d'Outlook (version>=9) si installé (format HTML)"
        Me.radMailOutlook.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radMailOutlook.Properties.RadioGroupIndex = 1
        Me.radMailOutlook.Size = New System.Drawing.Size(342, 19)
        Me.radMailOutlook.TabIndex = 1
        Me.radMailOutlook.TabStop = False
        '
        'gbxLangues
        '
        Me.gbxLangues.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxLangues.Appearance.Options.UseBackColor = True
        Me.gbxLangues.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxLangues.Controls.Add(Me.cboLangues)
        Me.gbxLangues.Controls.Add(Me.LabelControl4)
        Me.gbxLangues.Location = New System.Drawing.Point(373, 221)
        Me.gbxLangues.Name = "gbxLangues"
        Me.gbxLangues.Size = New System.Drawing.Size(355, 48)
        Me.gbxLangues.TabIndex = 3
        '
        'cboLangues
        '
        Me.cboLangues.Location = New System.Drawing.Point(0, 18)
        Me.cboLangues.Name = "cboLangues"
        Me.cboLangues.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboLangues.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LANGUE", "LANGUE")})
        Me.cboLangues.Properties.DisplayMember = "LANGUE"
        Me.cboLangues.Properties.NullText = ""
        Me.cboLangues.Properties.ShowFooter = False
        Me.cboLangues.Properties.ShowHeader = False
        Me.cboLangues.Properties.ValueMember = "CODE_ISO"
        Me.cboLangues.Size = New System.Drawing.Size(321, 20)
        Me.cboLangues.TabIndex = 0
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(355, 21)
        Me.LabelControl4.TabIndex = 999
        Me.LabelControl4.Text = "Langue"
        '
        'gbxSocDefaut
        '
        Me.gbxSocDefaut.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxSocDefaut.Appearance.Options.UseBackColor = True
        Me.gbxSocDefaut.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxSocDefaut.Controls.Add(Me.LabelControl14)
        Me.gbxSocDefaut.Controls.Add(Me.cboSocDefaut)
        Me.gbxSocDefaut.Location = New System.Drawing.Point(3, 224)
        Me.gbxSocDefaut.Name = "gbxSocDefaut"
        Me.gbxSocDefaut.Size = New System.Drawing.Size(725, 58)
        Me.gbxSocDefaut.TabIndex = 2
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl14.Appearance.Options.UseBackColor = True
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Appearance.Options.UseTextOptions = True
        Me.LabelControl14.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl14.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl14.LineVisible = True
        Me.LabelControl14.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(725, 21)
        Me.LabelControl14.TabIndex = 999
        Me.LabelControl14.Text = "Société par défaut"
        '
        'cboSocDefaut
        '
        Me.cboSocDefaut.AutoriserAutoCompletion = True
        Me.cboSocDefaut.AutoriserCaractAlpha = True
        Me.cboSocDefaut.AutoriserCaractEspace = True
        Me.cboSocDefaut.AutoriserCaractNonAlphaNum = True
        Me.cboSocDefaut.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboSocDefaut.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboSocDefaut.CausesValidation = False
        Me.cboSocDefaut.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboSocDefaut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSocDefaut.DropDownWidth = 300
        Me.cboSocDefaut.Location = New System.Drawing.Point(0, 27)
        Me.cboSocDefaut.MaxDropDownItems = 6
        Me.cboSocDefaut.MaxLength = 35
        Me.cboSocDefaut.Name = "cboSocDefaut"
        Me.cboSocDefaut.Size = New System.Drawing.Size(186, 21)
        Me.cboSocDefaut.TabIndex = 0
        '
        'gbxIntegrationRemise
        '
        Me.gbxIntegrationRemise.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxIntegrationRemise.Appearance.Options.UseBackColor = True
        Me.gbxIntegrationRemise.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxIntegrationRemise.Controls.Add(Me.radIntegRemiseSemiAuto)
        Me.gbxIntegrationRemise.Controls.Add(Me.chkActiverCompteLibre)
        Me.gbxIntegrationRemise.Controls.Add(Me.radEcritureUnitaire)
        Me.gbxIntegrationRemise.Controls.Add(Me.radEcritureTotale)
        Me.gbxIntegrationRemise.Controls.Add(Me.LabelControl17)
        Me.gbxIntegrationRemise.Controls.Add(Me.chkIntegRemiseInconnu)
        Me.gbxIntegrationRemise.Controls.Add(Me.radIntegRemiseInactive)
        Me.gbxIntegrationRemise.Controls.Add(Me.radIntegRemiseAuto)
        Me.gbxIntegrationRemise.Controls.Add(Me.radIntegRemiseManuelle)
        Me.gbxIntegrationRemise.Location = New System.Drawing.Point(3, 386)
        Me.gbxIntegrationRemise.Name = "gbxIntegrationRemise"
        Me.gbxIntegrationRemise.Size = New System.Drawing.Size(725, 126)
        Me.gbxIntegrationRemise.TabIndex = 999
        '
        'radIntegRemiseSemiAuto
        '
        Me.radIntegRemiseSemiAuto.Location = New System.Drawing.Point(0, 60)
        Me.radIntegRemiseSemiAuto.Name = "radIntegRemiseSemiAuto"
        Me.radIntegRemiseSemiAuto.Properties.Caption = "Mode Semi-automatique : Proposition d'Intégration automatique"
        Me.radIntegRemiseSemiAuto.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radIntegRemiseSemiAuto.Properties.RadioGroupIndex = 5
        Me.radIntegRemiseSemiAuto.Size = New System.Drawing.Size(375, 19)
        Me.radIntegRemiseSemiAuto.TabIndex = 1014
        Me.radIntegRemiseSemiAuto.TabStop = False
        '
        'chkActiverCompteLibre
        '
        Me.chkActiverCompteLibre.Location = New System.Drawing.Point(388, 27)
        Me.chkActiverCompteLibre.Name = "chkActiverCompteLibre"
        Me.chkActiverCompteLibre.Properties.Caption = "Activer Comptes Libres"
        Me.chkActiverCompteLibre.Size = New System.Drawing.Size(337, 19)
        Me.chkActiverCompteLibre.TabIndex = 1013
        '
        'radEcritureUnitaire
        '
        Me.radEcritureUnitaire.EditValue = True
        Me.radEcritureUnitaire.Location = New System.Drawing.Point(385, 77)
        Me.radEcritureUnitaire.Name = "radEcritureUnitaire"
        Me.radEcritureUnitaire.Properties.Caption = "Créer une écriture par opération"
        Me.radEcritureUnitaire.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radEcritureUnitaire.Size = New System.Drawing.Size(334, 19)
        Me.radEcritureUnitaire.TabIndex = 1003
        '
        'radEcritureTotale
        '
        Me.radEcritureTotale.Location = New System.Drawing.Point(385, 53)
    End Sub

End Class
