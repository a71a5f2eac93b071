Imports DevExpress.XtraEditors.Controls

Imports ClassImpression

Imports DevExpress.XtraEditors

Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports Microsoft.Win32.TaskScheduler

Imports ProcessTimeOut
Imports Microsoft.Office.Interop


Imports CFONB
Imports CFONB_Messages
Imports CFONB_Tools

Partial Public Class FormParametrage
    Inherits DevExpress.XtraEditors.XtraForm


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'radEcritureTotale
        '
        Me.radEcritureTotale.Name = "radEcritureTotale"
        Me.radEcritureTotale.Properties.Caption = "Créer une écriture globale par date d'opération et date de valeur"
        Me.radEcritureTotale.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radEcritureTotale.Size = New System.Drawing.Size(334, 19)
        Me.radEcritureTotale.TabIndex = 1002
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.Options.UseBackColor = True
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Appearance.Options.UseTextOptions = True
        Me.LabelControl17.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl17.LineVisible = True
        Me.LabelControl17.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(725, 21)
        Me.LabelControl17.TabIndex = 999
        Me.LabelControl17.Text = "Intégration des remises en prévisionnel"
        '
        'chkIntegRemiseInconnu
        '
        Me.chkIntegRemiseInconnu.EditValue = True
        Me.chkIntegRemiseInconnu.Location = New System.Drawing.Point(16, 79)
        Me.chkIntegRemiseInconnu.Name = "chkIntegRemiseInconnu"
        Me.chkIntegRemiseInconnu.Properties.Caption = "Afficher les remises non intégrables"
        Me.chkIntegRemiseInconnu.Size = New System.Drawing.Size(400, 19)
        Me.chkIntegRemiseInconnu.TabIndex = 3
        '
        'radIntegRemiseInactive
        '
        Me.radIntegRemiseInactive.Location = New System.Drawing.Point(0, 19)
        Me.radIntegRemiseInactive.Name = "radIntegRemiseInactive"
        Me.radIntegRemiseInactive.Properties.Caption = "Inactive"
        Me.radIntegRemiseInactive.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radIntegRemiseInactive.Properties.RadioGroupIndex = 5
        Me.radIntegRemiseInactive.Size = New System.Drawing.Size(408, 19)
        Me.radIntegRemiseInactive.TabIndex = 0
        Me.radIntegRemiseInactive.TabStop = False
        '
        'radIntegRemiseAuto
        '
        Me.radIntegRemiseAuto.Location = New System.Drawing.Point(1, 100)
        Me.radIntegRemiseAuto.Name = "radIntegRemiseAuto"
        Me.radIntegRemiseAuto.Properties.Caption = "Mode automatique : Intégration des remises au moment de l'envoi"
        Me.radIntegRemiseAuto.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radIntegRemiseAuto.Properties.RadioGroupIndex = 5
        Me.radIntegRemiseAuto.Size = New System.Drawing.Size(408, 19)
        Me.radIntegRemiseAuto.TabIndex = 2
        Me.radIntegRemiseAuto.TabStop = False
        '
        'radIntegRemiseManuelle
        '
        Me.radIntegRemiseManuelle.EditValue = True
        Me.radIntegRemiseManuelle.Location = New System.Drawing.Point(0, 40)
        Me.radIntegRemiseManuelle.Name = "radIntegRemiseManuelle"
        Me.radIntegRemiseManuelle.Properties.Caption = "Mode manuel : Intégration des remises par le bouton ""Intégrer remise"""
        Me.radIntegRemiseManuelle.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radIntegRemiseManuelle.Properties.RadioGroupIndex = 5
        Me.radIntegRemiseManuelle.Size = New System.Drawing.Size(408, 19)
        Me.radIntegRemiseManuelle.TabIndex = 1
        '
        'GroupBox11
        '
        Me.GroupBox11.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox11.Appearance.Options.UseBackColor = True
        Me.GroupBox11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBox11.Controls.Add(Me.CheckEditAfficherCodeOpe)
        Me.GroupBox11.Controls.Add(Me.LabelControl16)
        Me.GroupBox11.Controls.Add(Me.radTypeEcritureGroupe)
        Me.GroupBox11.Controls.Add(Me.radTypeEcritureDetaille)
        Me.GroupBox11.Location = New System.Drawing.Point(5, 299)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(374, 80)
        Me.GroupBox11.TabIndex = 999
        '
        'CheckEditAfficherCodeOpe
        '
        Me.CheckEditAfficherCodeOpe.Location = New System.Drawing.Point(-2, 16)
        Me.CheckEditAfficherCodeOpe.Name = "CheckEditAfficherCodeOpe"
        Me.CheckEditAfficherCodeOpe.Properties.Caption = "Indiquer le code d'opération pour les écritures"
        Me.CheckEditAfficherCodeOpe.Size = New System.Drawing.Size(240, 19)
        Me.CheckEditAfficherCodeOpe.TabIndex = 1000
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl16.Appearance.Options.UseBackColor = True
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Appearance.Options.UseTextOptions = True
        Me.LabelControl16.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl16.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl16.LineVisible = True
        Me.LabelControl16.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(374, 21)
        Me.LabelControl16.TabIndex = 999
        Me.LabelControl16.Text = "Création d'écriture"
        '
        'radTypeEcritureGroupe
        '
        Me.radTypeEcritureGroupe.EditValue = True
        Me.radTypeEcritureGroupe.Location = New System.Drawing.Point(-2, 61)
        Me.radTypeEcritureGroupe.Name = "radTypeEcritureGroupe"
        Me.radTypeEcritureGroupe.Properties.Caption = "par type groupé"
        Me.radTypeEcritureGroupe.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radTypeEcritureGroupe.Properties.RadioGroupIndex = 4
        Me.radTypeEcritureGroupe.Size = New System.Drawing.Size(114, 19)
        Me.radTypeEcritureGroupe.TabIndex = 1
        '
        'radTypeEcritureDetaille
        '
        Me.radTypeEcritureDetaille.Location = New System.Drawing.Point(-2, 37)
        Me.radTypeEcritureDetaille.Name = "radTypeEcritureDetaille"
        Me.radTypeEcritureDetaille.Properties.Caption = "par type détaillé"
        Me.radTypeEcritureDetaille.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radTypeEcritureDetaille.Properties.RadioGroupIndex = 4
        Me.radTypeEcritureDetaille.Size = New System.Drawing.Size(114, 19)
        Me.radTypeEcritureDetaille.TabIndex = 0
        Me.radTypeEcritureDetaille.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Appearance.Options.UseBackColor = True
        Me.GroupBox3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBox3.Controls.Add(Me.GroupControl1)
        Me.GroupBox3.Controls.Add(Me.panRestitutionSEPA)
        Me.GroupBox3.Controls.Add(Me.cbeModeVisualisation)
        Me.GroupBox3.Controls.Add(Me.LabelControl24)
        Me.GroupBox3.Controls.Add(Me.chkAutoriserEcrituresNonAffectees)
        Me.GroupBox3.Controls.Add(Me.CheckEditLibelleCodeOpeDansImpression)
        Me.GroupBox3.Controls.Add(Me.LabelControl23)
        Me.GroupBox3.Controls.Add(Me.chkSupprimerLesEcritures)
        Me.GroupBox3.Controls.Add(Me.LabelControl15)
        Me.GroupBox3.Controls.Add(Me.chkExtraitsVides)
        Me.GroupBox3.Controls.Add(Me.chkEditionAuto)
        Me.GroupBox3.Controls.Add(Me.chkLibellesComp)
        Me.GroupBox3.Controls.Add(Me.chkEditionRapp)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.chkForcageIntegration)
        Me.GroupBox3.Controls.Add(Me.chkIntegrationAuto)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(725, 299)
        Me.GroupBox3.TabIndex = 999
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupControl1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.Appearance.Options.UseBorderColor = True
        Me.GroupControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupControl1.Controls.Add(Me.chkArchivageReleves)
        Me.GroupControl1.Controls.Add(Me.beDossierDArchivage)
        Me.GroupControl1.Controls.Add(Me.rbIntegrationReleve_HorodaterEtRenommer)
        Me.GroupControl1.Controls.Add(Me.rbIntegrationReleve_Renommer)
        Me.GroupControl1.Location = New System.Drawing.Point(3, 173)
        Me.GroupControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GroupControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(712, 53)
        Me.GroupControl1.TabIndex = 1008
        Me.GroupControl1.Text = "Après intégration"
        '
        'chkArchivageReleves
        '
        Me.chkArchivageReleves.EditValue = True
        Me.chkArchivageReleves.Location = New System.Drawing.Point(344, 22)
        Me.chkArchivageReleves.Name = "chkArchivageReleves"
        Me.chkArchivageReleves.Properties.Caption = "Dossier d'archivage"
        Me.chkArchivageReleves.Size = New System.Drawing.Size(122, 19)
        Me.chkArchivageReleves.TabIndex = 1037
        '
        'beDossierDArchivage
        '
        Me.beDossierDArchivage.Location = New System.Drawing.Point(472, 22)
        Me.beDossierDArchivage.Name = "beDossierDArchivage"
        Me.beDossierDArchivage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.beDossierDArchivage.Size = New System.Drawing.Size(231, 20)
        Me.beDossierDArchivage.TabIndex = 1036
        '
        'rbIntegrationReleve_HorodaterEtRenommer
        '
        Me.rbIntegrationReleve_HorodaterEtRenommer.EditValue = True
        Me.rbIntegrationReleve_HorodaterEtRenommer.Location = New System.Drawing.Point(146, 22)
        Me.rbIntegrationReleve_HorodaterEtRenommer.Name = "rbIntegrationReleve_HorodaterEtRenommer"
        Me.rbIntegrationReleve_HorodaterEtRenommer.Properties.Caption = "Horodater et renommer en .BAK"
        Me.rbIntegrationReleve_HorodaterEtRenommer.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.rbIntegrationReleve_HorodaterEtRenommer.Properties.RadioGroupIndex = 10
        Me.rbIntegrationReleve_HorodaterEtRenommer.Size = New System.Drawing.Size(192, 19)
        Me.rbIntegrationReleve_HorodaterEtRenommer.TabIndex = 1
        '
        'rbIntegrationReleve_Renommer
        '
        Me.rbIntegrationReleve_Renommer.Location = New System.Drawing.Point(10, 22)
        Me.rbIntegrationReleve_Renommer.Name = "rbIntegrationReleve_Renommer"
        Me.rbIntegrationReleve_Renommer.Properties.Caption = "Renommer en .BAK"
        Me.rbIntegrationReleve_Renommer.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.rbIntegrationReleve_Renommer.Properties.RadioGroupIndex = 10
        Me.rbIntegrationReleve_Renommer.Size = New System.Drawing.Size(130, 19)
        Me.rbIntegrationReleve_Renommer.TabIndex = 0
        Me.rbIntegrationReleve_Renommer.TabStop = False
        '
        'panRestitutionSEPA
        '
        Me.panRestitutionSEPA.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.panRestitutionSEPA.Appearance.Options.UseBackColor = True
        Me.panRestitutionSEPA.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panRestitutionSEPA.Controls.Add(Me.LabelControl37)
        Me.panRestitutionSEPA.Controls.Add(Me.chkEmpecherCreationRemiseIntegrationCAMT)
        Me.panRestitutionSEPA.Location = New System.Drawing.Point(383, 103)
        Me.panRestitutionSEPA.Name = "panRestitutionSEPA"
        Me.panRestitutionSEPA.Size = New System.Drawing.Size(332, 63)
        Me.panRestitutionSEPA.TabIndex = 1007
        Me.panRestitutionSEPA.Visible = False
        '
        'LabelControl37
        '
        Me.LabelControl37.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl37.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl37.Appearance.Options.UseBackColor = True
        Me.LabelControl37.Appearance.Options.UseFont = True
        Me.LabelControl37.Appearance.Options.UseTextOptions = True
        Me.LabelControl37.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl37.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl37.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl37.LineVisible = True
        Me.LabelControl37.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(332, 21)
        Me.LabelControl37.TabIndex = 999
        Me.LabelControl37.Text = "Intégration des impayés SEPA"
        '
        'chkEmpecherCreationRemiseIntegrationCAMT
        '
        Me.chkEmpecherCreationRemiseIntegrationCAMT.Location = New System.Drawing.Point(8, 23)
        Me.chkEmpecherCreationRemiseIntegrationCAMT.Name = "chkEmpecherCreationRemiseIntegrationCAMT"
        Me.chkEmpecherCreationRemiseIntegrationCAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.chkEmpecherCreationRemiseIntegrationCAMT.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkEmpecherCreationRemiseIntegrationCAMT.Properties.Caption = "Corriger le cycle de vie des mandats sans créer les destinataires/prélèvements"
        Me.chkEmpecherCreationRemiseIntegrationCAMT.Size = New System.Drawing.Size(321, 31)
        Me.chkEmpecherCreationRemiseIntegrationCAMT.TabIndex = 1003
        Me.chkEmpecherCreationRemiseIntegrationCAMT.ToolTip = "Si cette case est cochée, l'intégration des impayés SEPA ne provoquera pas la cré" & _
            "ation de prélèvements dans la zone ""En Attente"""
        Me.chkEmpecherCreationRemiseIntegrationCAMT.ToolTipController = Me.ToolTipController1
        Me.chkEmpecherCreationRemiseIntegrationCAMT.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'ToolTipController1
        '
        Me.ToolTipController1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.ToolTipController1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.ToolTipController1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.ToolTipController1.Appearance.Options.UseBackColor = True
        Me.ToolTipController1.Appearance.Options.UseBorderColor = True
        '
        'cbeModeVisualisation
        '
        Me.cbeModeVisualisation.Location = New System.Drawing.Point(599, 77)
        Me.cbeModeVisualisation.Name = "cbeModeVisualisation"
        Me.cbeModeVisualisation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeModeVisualisation.Properties.Items.AddRange(New Object() {"J", "J-7"})
        Me.cbeModeVisualisation.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbeModeVisualisation.Size = New System.Drawing.Size(91, 20)
        Me.cbeModeVisualisation.TabIndex = 1006
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(390, 80)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(203, 13)
        Me.LabelControl24.TabIndex = 1005
        Me.LabelControl24.Text = "Date par défaut du tableau de trésorerie :"
        '
        'chkAutoriserEcrituresNonAffectees
        '
        Me.chkAutoriserEcrituresNonAffectees.Location = New System.Drawing.Point(391, 53)
        Me.chkAutoriserEcrituresNonAffectees.Name = "chkAutoriserEcrituresNonAffectees"
        Me.chkAutoriserEcrituresNonAffectees.Properties.Caption = "Autoriser les écritures non affectées"
        Me.chkAutoriserEcrituresNonAffectees.Size = New System.Drawing.Size(240, 19)
        Me.chkAutoriserEcrituresNonAffectees.TabIndex = 1004
        '
        'CheckEditLibelleCodeOpeDansImpression
        '
        Me.CheckEditLibelleCodeOpeDansImpression.Location = New System.Drawing.Point(391, 29)
        Me.CheckEditLibelleCodeOpeDansImpression.Name = "CheckEditLibelleCodeOpeDansImpression"
        Me.CheckEditLibelleCodeOpeDansImpression.Properties.Caption = "Indiquer le type d'opération dans les éditions"
        Me.CheckEditLibelleCodeOpeDansImpression.Size = New System.Drawing.Size(240, 19)
        Me.CheckEditLibelleCodeOpeDansImpression.TabIndex = 1002
        '
        'LabelControl23
        '
        Me.LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl23.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.LabelControl23.LineVisible = True
        Me.LabelControl23.Location = New System.Drawing.Point(364, 17)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(11, 149)
        Me.LabelControl23.TabIndex = 1001
        '
        'chkSupprimerLesEcritures
        '
        Me.chkSupprimerLesEcritures.Location = New System.Drawing.Point(-2, 147)
        Me.chkSupprimerLesEcritures.Name = "chkSupprimerLesEcritures"
        Me.chkSupprimerLesEcritures.Properties.Caption = "Suppression autorisée pour les écritures issues de relevé"
        Me.chkSupprimerLesEcritures.Size = New System.Drawing.Size(378, 19)
        Me.chkSupprimerLesEcritures.TabIndex = 1000
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl15.Appearance.Options.UseBackColor = True
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Appearance.Options.UseTextOptions = True
        Me.LabelControl15.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl15.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl15.LineVisible = True
        Me.LabelControl15.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(725, 21)
        Me.LabelControl15.TabIndex = 999
        Me.LabelControl15.Text = "Module Relevé"
        '
        'chkECValiderPropositionIntegration
        '
        Me.chkECValiderPropositionIntegration.Enabled = False
        Me.chkECValiderPropositionIntegration.Location = New System.Drawing.Point(8, 44)
        Me.chkECValiderPropositionIntegration.Name = "chkECValiderPropositionIntegration"
        Me.chkECValiderPropositionIntegration.Properties.Appearance.Options.UseTextOptions = True
        Me.chkECValiderPropositionIntegration.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkECValiderPropositionIntegration.Properties.Caption = "Valider automatiquement la proposition d'intégration"
        Me.chkECValiderPropositionIntegration.Size = New System.Drawing.Size(334, 19)
        Me.chkECValiderPropositionIntegration.TabIndex = 1005
        Me.chkECValiderPropositionIntegration.Visible = False
        '
        'chkECAutomatiserIntegrationEcrituresComptables
        '
        Me.chkECAutomatiserIntegrationEcrituresComptables.Enabled = False
        Me.chkECAutomatiserIntegrationEcrituresComptables.Location = New System.Drawing.Point(8, 23)
        Me.chkECAutomatiserIntegrationEcrituresComptables.Name = "chkECAutomatiserIntegrationEcrituresComptables"
        Me.chkECAutomatiserIntegrationEcrituresComptables.Properties.Appearance.Options.UseTextOptions = True
        Me.chkECAutomatiserIntegrationEcrituresComptables.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkECAutomatiserIntegrationEcrituresComptables.Properties.Caption = "Déclenchement automatique de l'intégration"
        Me.chkECAutomatiserIntegrationEcrituresComptables.Size = New System.Drawing.Size(334, 19)
        Me.chkECAutomatiserIntegrationEcrituresComptables.TabIndex = 1003
        Me.chkECAutomatiserIntegrationEcrituresComptables.Visible = False
        '
        'GroupBox13
        '
        Me.GroupBox13.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox13.Appearance.Options.UseBackColor = True
        Me.GroupBox13.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBox13.Controls.Add(Me.LabelControl9)
        Me.GroupBox13.Controls.Add(Me.chkGenererRemisePourAcceptation)
        Me.GroupBox13.Location = New System.Drawing.Point(398, 94)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(217, 49)
        Me.GroupBox13.TabIndex = 3
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseTextOptions = True
        Me.LabelControl9.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl9.LineVisible = True
        Me.LabelControl9.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(217, 21)
        Me.LabelControl9.TabIndex = 999
        Me.LabelControl9.Text = "Module Réponse aux relevés de LCR"
        '
        'chkGenererRemisePourAcceptation
        '
        Me.chkGenererRemisePourAcceptation.Location = New System.Drawing.Point(-2, 22)
        Me.chkGenererRemisePourAcceptation.Name = "chkGenererRemisePourAcceptation"
        Me.chkGenererRemisePourAcceptation.Properties.Caption = "Générer une remise pour acceptation"
        Me.chkGenererRemisePourAcceptation.Size = New System.Drawing.Size(218, 19)
        Me.chkGenererRemisePourAcceptation.TabIndex = 0
        '
        'GroupBox12
        '
        Me.GroupBox12.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox12.Appearance.Options.UseBackColor = True
        Me.GroupBox12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBox12.Controls.Add(Me.CheckEditCodeBloquant)
        Me.GroupBox12.Controls.Add(Me.CheckEditBoiteEnvoiAsynchrone)
        Me.GroupBox12.Controls.Add(Me.chkAfficherCheminComplet)
        Me.GroupBox12.Controls.Add(Me.chkAfficherLesOpe)
        Me.GroupBox12.Controls.Add(Me.LabelControl6)
        Me.GroupBox12.Controls.Add(Me.chkEditionDetailleeTrans)
        Me.GroupBox12.Location = New System.Drawing.Point(3, 94)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(372, 117)
        Me.GroupBox12.TabIndex = 2
        '
        'CheckEditBoiteEnvoiAsynchrone
        '
        Me.CheckEditBoiteEnvoiAsynchrone.Location = New System.Drawing.Point(-2, 77)
        Me.CheckEditBoiteEnvoiAsynchrone.Name = "CheckEditBoiteEnvoiAsynchrone"
        Me.CheckEditBoiteEnvoiAsynchrone.Properties.Caption = "Utiliser la boite d'envoi asynchrone"
        Me.CheckEditBoiteEnvoiAsynchrone.Size = New System.Drawing.Size(255, 19)
        Me.CheckEditBoiteEnvoiAsynchrone.TabIndex = 1002
        '
        'chkAfficherCheminComplet
        '
        Me.chkAfficherCheminComplet.Location = New System.Drawing.Point(-2, 59)
        Me.chkAfficherCheminComplet.Name = "chkAfficherCheminComplet"
        Me.chkAfficherCheminComplet.Properties.Caption = "Afficher le chemin complet dans la boite d'envoi"
        Me.chkAfficherCheminComplet.Size = New System.Drawing.Size(255, 19)
        Me.chkAfficherCheminComplet.TabIndex = 1001
        '
        'chkAfficherLesOpe
        '
        Me.chkAfficherLesOpe.Location = New System.Drawing.Point(-2, 38)
        Me.chkAfficherLesOpe.Name = "chkAfficherLesOpe"
        Me.chkAfficherLesOpe.Properties.Caption = "Afficher les opérations dans la boite d'envoi"
        Me.chkAfficherLesOpe.Size = New System.Drawing.Size(255, 19)
        Me.chkAfficherLesOpe.TabIndex = 1000
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl6.LineVisible = True
        Me.LabelControl6.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(372, 21)
        Me.LabelControl6.TabIndex = 999
        Me.LabelControl6.Text = "Module Transmission"
        '
        'chkEditionDetailleeTrans
        '
        Me.chkEditionDetailleeTrans.Location = New System.Drawing.Point(-2, 18)
        Me.chkEditionDetailleeTrans.Name = "chkEditionDetailleeTrans"
        Me.chkEditionDetailleeTrans.Properties.Caption = "Édition détaillée du fichier"
        Me.chkEditionDetailleeTrans.Size = New System.Drawing.Size(218, 19)
        Me.chkEditionDetailleeTrans.TabIndex = 0
        '
        'CheckEditProposerEditionBordereauRemise
        '
        Me.CheckEditProposerEditionBordereauRemise.Location = New System.Drawing.Point(0, 63)
        Me.CheckEditProposerEditionBordereauRemise.Name = "CheckEditProposerEditionBordereauRemise"
        Me.CheckEditProposerEditionBordereauRemise.Properties.Caption = "Proposer édition bordereau remise lors création"
        Me.CheckEditProposerEditionBordereauRemise.Size = New System.Drawing.Size(269, 19)
        Me.CheckEditProposerEditionBordereauRemise.TabIndex = 1003
        '
        'GroupBox8
        '
        Me.GroupBox8.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Appearance.Options.UseBackColor = True
        Me.GroupBox8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBox8.Controls.Add(Me.LabelControl18)
        Me.GroupBox8.Controls.Add(Me.chkSaisieIBANobligatoire)
        Me.GroupBox8.Controls.Add(Me.cboIndiceRemise)
        Me.GroupBox8.Controls.Add(Me.Label14)
        Me.GroupBox8.Controls.Add(Me.Label13)
        Me.GroupBox8.Controls.Add(Me.cboModeReg)
        Me.GroupBox8.Controls.Add(Me.cboFrais)
        Me.GroupBox8.Controls.Add(Me.cboEco)
        Me.GroupBox8.Controls.Add(Me.Label11)
        Me.GroupBox8.Controls.Add(Me.Label10)
        Me.GroupBox8.Controls.Add(Me.Label12)
        Me.GroupBox8.Controls.Add(Me.Label15)
        Me.GroupBox8.Location = New System.Drawing.Point(3, 212)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(724, 188)
        Me.GroupBox8.TabIndex = 6
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl18.Appearance.Options.UseBackColor = True
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Appearance.Options.UseTextOptions = True
        Me.LabelControl18.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl18.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl18.LineVisible = True
        Me.LabelControl18.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(724, 21)
        Me.LabelControl18.TabIndex = 999
        Me.LabelControl18.Text = "Module Virements Internationaux"
        '
        'chkSaisieIBANobligatoire
        '
        Me.chkSaisieIBANobligatoire.Location = New System.Drawing.Point(-2, 144)
        Me.chkSaisieIBANobligatoire.Name = "chkSaisieIBANobligatoire"
        Me.chkSaisieIBANobligatoire.Properties.Caption = "IBAN et BIC obligatoires pour les émetteurs et les bénéficiaires domiciliés en Eu" & _
            "rope (UE et EEE)"
        Me.chkSaisieIBANobligatoire.Size = New System.Drawing.Size(528, 19)
        Me.chkSaisieIBANobligatoire.TabIndex = 4
        '
        'cboIndiceRemise
        '
        Me.cboIndiceRemise.AutoriserAutoCompletion = True
        Me.cboIndiceRemise.AutoriserCaractAlpha = True
        Me.cboIndiceRemise.AutoriserCaractEspace = True
        Me.cboIndiceRemise.AutoriserCaractNonAlphaNum = True
        Me.cboIndiceRemise.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboIndiceRemise.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboIndiceRemise.CausesValidation = False
        Me.cboIndiceRemise.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboIndiceRemise.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIndiceRemise.DropDownWidth = 344
        Me.cboIndiceRemise.Location = New System.Drawing.Point(182, 118)
        Me.cboIndiceRemise.MaxDropDownItems = 6
        Me.cboIndiceRemise.MaxLength = 24
        Me.cboIndiceRemise.Name = "cboIndiceRemise"
        Me.cboIndiceRemise.Size = New System.Drawing.Size(344, 21)
        Me.cboIndiceRemise.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(11, 118)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(163, 13)
        Me.Label14.TabIndex = 999
        Me.Label14.Text = "Indice type de débit de la remise :"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(0, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(205, 13)
        Me.Label13.TabIndex = 999
        Me.Label13.Text = "Informations complémentaires par défaut :"
        '
        'cboModeReg
        '
        Me.cboModeReg.AutoriserAutoCompletion = True
        Me.cboModeReg.AutoriserCaractAlpha = True
        Me.cboModeReg.AutoriserCaractEspace = True
        Me.cboModeReg.AutoriserCaractNonAlphaNum = True
        Me.cboModeReg.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboModeReg.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboModeReg.CausesValidation = False
        Me.cboModeReg.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboModeReg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboModeReg.DropDownWidth = 344
        Me.cboModeReg.Location = New System.Drawing.Point(182, 92)
        Me.cboModeReg.MaxDropDownItems = 6
        Me.cboModeReg.MaxLength = 24
        Me.cboModeReg.Name = "cboModeReg"
        Me.cboModeReg.Size = New System.Drawing.Size(344, 21)
        Me.cboModeReg.TabIndex = 2
        '
        'cboFrais
        '
        Me.cboFrais.AutoriserAutoCompletion = True
        Me.cboFrais.AutoriserCaractAlpha = True
        Me.cboFrais.AutoriserCaractEspace = True
        Me.cboFrais.AutoriserCaractNonAlphaNum = True
        Me.cboFrais.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboFrais.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboFrais.CausesValidation = False
        Me.cboFrais.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboFrais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFrais.DropDownWidth = 344
        Me.cboFrais.Location = New System.Drawing.Point(182, 66)
        Me.cboFrais.MaxDropDownItems = 6
        Me.cboFrais.MaxLength = 24
        Me.cboFrais.Name = "cboFrais"
        Me.cboFrais.Size = New System.Drawing.Size(344, 21)
        Me.cboFrais.TabIndex = 1
        '
        'cboEco
        '
        Me.cboEco.AutoriserAutoCompletion = True
        Me.cboEco.AutoriserCaractAlpha = True
        Me.cboEco.AutoriserCaractEspace = True
        Me.cboEco.AutoriserCaractNonAlphaNum = True
        Me.cboEco.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboEco.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboEco.CausesValidation = False
        Me.cboEco.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboEco.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEco.DropDownWidth = 344
        Me.cboEco.Location = New System.Drawing.Point(182, 40)
        Me.cboEco.MaxDropDownItems = 6
        Me.cboEco.MaxLength = 24
        Me.cboEco.Name = "cboEco"
        Me.cboEco.Size = New System.Drawing.Size(344, 21)
        Me.cboEco.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Appearance.Options.UseFont = True
        Me.Label11.Location = New System.Drawing.Point(11, 92)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(91, 13)
        Me.Label11.TabIndex = 999
        Me.Label11.Text = "Mode de règlement"
        '
        'Label10
        '
        Me.Label10.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Appearance.Options.UseFont = True
        Me.Label10.Location = New System.Drawing.Point(11, 66)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(22, 13)
        Me.Label10.TabIndex = 999
        Me.Label10.Text = "Frais"
        '
        'Label12
        '
        Me.Label12.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Appearance.Options.UseFont = True
        Me.Label12.Location = New System.Drawing.Point(11, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(86, 13)
        Me.Label12.TabIndex = 999
        Me.Label12.Text = "Code économique"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(15, 166)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(471, 13)
        Me.Label15.TabIndex = 999
        Me.Label15.Text = "(Par résolution de l'EPC, données obligatoires à partir du 31/12/2006 pour tout v" & _
            "irement en euros)"
        '
        'GroupBox6
        '
        Me.GroupBox6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Appearance.Options.UseBackColor = True
        Me.GroupBox6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBox6.Controls.Add(Me.LabelControl8)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.txtDelaiRappelPrelAuto)
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.chkGenerationAuto)
        Me.GroupBox6.Location = New System.Drawing.Point(298, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(430, 85)
        Me.GroupBox6.TabIndex = 1
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseTextOptions = True
        Me.LabelControl8.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl8.LineVisible = True
        Me.LabelControl8.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(430, 21)
        Me.LabelControl8.TabIndex = 999
        Me.LabelControl8.Text = "Module Prélèvements"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(401, 49)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 13)
        Me.Label18.TabIndex = 999
        Me.Label18.Text = "jours"
        '
        'txtDelaiRappelPrelAuto
        '
        Me.txtDelaiRappelPrelAuto.AutoriserCaractEspace = False
        Me.txtDelaiRappelPrelAuto.AutoriserDecimales = False
        Me.txtDelaiRappelPrelAuto.CharacterCasing = "Upper"
        Me.txtDelaiRappelPrelAuto.EditValue = ""
        Me.txtDelaiRappelPrelAuto.Location = New System.Drawing.Point(336, 46)
        Me.txtDelaiRappelPrelAuto.LongPartieEntiere = 0
        Me.txtDelaiRappelPrelAuto.MaxLength = 3
        Me.txtDelaiRappelPrelAuto.Name = "txtDelaiRappelPrelAuto"
        Me.txtDelaiRappelPrelAuto.NbDecimales = 0
        Me.txtDelaiRappelPrelAuto.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtDelaiRappelPrelAuto.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDelaiRappelPrelAuto.Properties.MaxLength = 3
        Me.txtDelaiRappelPrelAuto.ReadOnlyTexte = False
        Me.txtDelaiRappelPrelAuto.Size = New System.Drawing.Size(62, 20)
        Me.txtDelaiRappelPrelAuto.TabIndex = 1
        Me.txtDelaiRappelPrelAuto.TextAlign = ""
        '
        'Label19
        '
        Me.Label19.Appearance.Options.UseTextOptions = True
        Me.Label19.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.Label19.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Label19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label19.Location = New System.Drawing.Point(11, 49)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(319, 13)
        Me.Label19.TabIndex = 999
    End Sub

End Class
