Imports ControlUtil

Partial Public Class FormParametrage
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

        '
        'Label19
        '
        Me.Label19.Text = "Délai de rappel pour les prvlts automatiques arrivant à leur terme :"
        '
        'chkGenerationAuto
        '
        Me.chkGenerationAuto.Location = New System.Drawing.Point(9, 21)
        Me.chkGenerationAuto.Name = "chkGenerationAuto"
        Me.chkGenerationAuto.Properties.Caption = "Génération automatique au démarrage"
        Me.chkGenerationAuto.Size = New System.Drawing.Size(218, 19)
        Me.chkGenerationAuto.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Appearance.Options.UseBackColor = True
        Me.GroupBox5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBox5.Controls.Add(Me.LabelControl5)
        Me.GroupBox5.Controls.Add(Me.chkSaisieAdresses)
        Me.GroupBox5.Location = New System.Drawing.Point(398, 148)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(217, 51)
        Me.GroupBox5.TabIndex = 0
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl5.LineVisible = True
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(217, 21)
        Me.LabelControl5.TabIndex = 999
        Me.LabelControl5.Text = "Module Portefeuille"
        '
        'chkSaisieAdresses
        '
        Me.chkSaisieAdresses.Location = New System.Drawing.Point(-2, 22)
        Me.chkSaisieAdresses.Name = "chkSaisieAdresses"
        Me.chkSaisieAdresses.Properties.Caption = "Saisie des adresses obligatoire"
        Me.chkSaisieAdresses.Size = New System.Drawing.Size(184, 19)
        Me.chkSaisieAdresses.TabIndex = 0
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl20)
        Me.PanelControl1.Controls.Add(Me.btnConfigXML)
        Me.PanelControl1.Controls.Add(Me.LabelControl21)
        Me.PanelControl1.Controls.Add(Me.txtCheminConfigXML)
        Me.PanelControl1.Controls.Add(Me.chkConfigXML)
        Me.PanelControl1.Location = New System.Drawing.Point(374, 328)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(354, 110)
        Me.PanelControl1.TabIndex = 5
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl20.Appearance.Options.UseBackColor = True
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Appearance.Options.UseTextOptions = True
        Me.LabelControl20.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl20.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl20.LineVisible = True
        Me.LabelControl20.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(354, 21)
        Me.LabelControl20.TabIndex = 999
        Me.LabelControl20.Text = "Config.xml"
        '
        'btnConfigXML
        '
        Me.btnConfigXML.Enabled = False
        Me.btnConfigXML.Location = New System.Drawing.Point(326, 55)
        Me.btnConfigXML.Name = "btnConfigXML"
        Me.btnConfigXML.Size = New System.Drawing.Size(24, 24)
        Me.btnConfigXML.TabIndex = 999
        Me.btnConfigXML.TabStop = False
        Me.btnConfigXML.Text = ">>"
        '
        'LabelControl21
        '
        Me.LabelControl21.Enabled = False
        Me.LabelControl21.Location = New System.Drawing.Point(11, 43)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(130, 13)
        Me.LabelControl21.TabIndex = 999
        Me.LabelControl21.Text = "Chemin du fichier partagé :"
        '
        'txtCheminConfigXML
        '
        Me.txtCheminConfigXML.Enabled = False
        Me.txtCheminConfigXML.Location = New System.Drawing.Point(11, 59)
        Me.txtCheminConfigXML.Name = "txtCheminConfigXML"
        Me.txtCheminConfigXML.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCheminConfigXML.Size = New System.Drawing.Size(309, 20)
        Me.txtCheminConfigXML.TabIndex = 1
        '
        'chkConfigXML
        '
        Me.chkConfigXML.Location = New System.Drawing.Point(-2, 18)
        Me.chkConfigXML.Name = "chkConfigXML"
        Me.chkConfigXML.Properties.Caption = "Partager le fichier Config.xml"
        Me.chkConfigXML.Size = New System.Drawing.Size(177, 19)
        Me.chkConfigXML.TabIndex = 0
        '
        'FormOpenFileDialogConfigXML
        '
        Me.FormOpenFileDialogConfigXML.DefaultExt = "xml"
        Me.FormOpenFileDialogConfigXML.Filter = "Extensible Markup Language |*.xml"
        Me.FormOpenFileDialogConfigXML.Title = "Rechercher un XML"
        '
        'XtraTabControl
        '
        Me.XtraTabControl.Location = New System.Drawing.Point(7, 7)
        Me.XtraTabControl.Name = "XtraTabControl"
        Me.XtraTabControl.SelectedTabPage = Me.XtraTabPageGeneral
        Me.XtraTabControl.Size = New System.Drawing.Size(741, 544)
        Me.XtraTabControl.TabIndex = 1000
        Me.XtraTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPageGeneral, Me.XtraTabPageChemin, Me.XtraTabPageReleve, Me.XtraXtraTabPageAutreModule, Me.XtraTabPageUtilitaire, Me.XtraTabPageSMR, Me.XtraTabPage1})
        '
        'XtraTabPageGeneral
        '
        Me.XtraTabPageGeneral.Controls.Add(Me.pcCreationRemise)
        Me.XtraTabPageGeneral.Controls.Add(Me.GroupBox1)
        Me.XtraTabPageGeneral.Controls.Add(Me.gbxLangues)
        Me.XtraTabPageGeneral.Controls.Add(Me.PanelControl1)
        Me.XtraTabPageGeneral.Controls.Add(Me.gbxMail)
        Me.XtraTabPageGeneral.Controls.Add(Me.gbxEditions)
        Me.XtraTabPageGeneral.Controls.Add(Me.gbxSauvegarde)
        Me.XtraTabPageGeneral.Controls.Add(Me.GroupBox10)
        Me.XtraTabPageGeneral.Name = "XtraTabPageGeneral"
        Me.XtraTabPageGeneral.Size = New System.Drawing.Size(734, 515)
        Me.XtraTabPageGeneral.Text = "Général"
        '
        'pcCreationRemise
        '
        Me.pcCreationRemise.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pcCreationRemise.Appearance.Options.UseBackColor = True
        Me.pcCreationRemise.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcCreationRemise.Controls.Add(Me.ComboBoxEditConflitRemise)
        Me.pcCreationRemise.Controls.Add(Me.lblConflitRemise)
        Me.pcCreationRemise.Controls.Add(Me.lblGroupeCreationRemise)
        Me.pcCreationRemise.Location = New System.Drawing.Point(373, 272)
        Me.pcCreationRemise.Name = "pcCreationRemise"
        Me.pcCreationRemise.Size = New System.Drawing.Size(355, 47)
        Me.pcCreationRemise.TabIndex = 7
        '
        'ComboBoxEditConflitRemise
        '
        Me.ComboBoxEditConflitRemise.EditValue = "Poser la question"
        Me.ComboBoxEditConflitRemise.Location = New System.Drawing.Point(172, 20)
        Me.ComboBoxEditConflitRemise.Name = "ComboBoxEditConflitRemise"
        Me.ComboBoxEditConflitRemise.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditConflitRemise.Properties.Items.AddRange(New Object() {"Poser la question", "Ajouter la remise au fichier existant", "Créer un nouveau fichier", "Écraser/Supprimer l'ancien fichier"})
        Me.ComboBoxEditConflitRemise.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditConflitRemise.Size = New System.Drawing.Size(179, 20)
        Me.ComboBoxEditConflitRemise.TabIndex = 1006
        '
        'lblConflitRemise
        '
        Me.lblConflitRemise.Location = New System.Drawing.Point(3, 23)
        Me.lblConflitRemise.Name = "lblConflitRemise"
        Me.lblConflitRemise.Size = New System.Drawing.Size(163, 13)
        Me.lblConflitRemise.TabIndex = 1005
        Me.lblConflitRemise.Text = "Si le fichier de remise existe déjà :"
        '
        'lblGroupeCreationRemise
        '
        Me.lblGroupeCreationRemise.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblGroupeCreationRemise.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblGroupeCreationRemise.Appearance.Options.UseBackColor = True
        Me.lblGroupeCreationRemise.Appearance.Options.UseFont = True
        Me.lblGroupeCreationRemise.Appearance.Options.UseTextOptions = True
        Me.lblGroupeCreationRemise.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblGroupeCreationRemise.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblGroupeCreationRemise.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblGroupeCreationRemise.LineVisible = True
        Me.lblGroupeCreationRemise.Location = New System.Drawing.Point(0, 0)
        Me.lblGroupeCreationRemise.Name = "lblGroupeCreationRemise"
        Me.lblGroupeCreationRemise.Size = New System.Drawing.Size(355, 21)
        Me.lblGroupeCreationRemise.TabIndex = 999
        Me.lblGroupeCreationRemise.Text = "Création de remise"
        '
        'XtraTabPageChemin
        '
        Me.XtraTabPageChemin.Controls.Add(Me.GroupBox2)
        Me.XtraTabPageChemin.Controls.Add(Me.gbxSocDefaut)
        Me.XtraTabPageChemin.Controls.Add(Me.GroupBox9)
        Me.XtraTabPageChemin.Controls.Add(Me.lblInfo)
        Me.XtraTabPageChemin.Name = "XtraTabPageChemin"
        Me.XtraTabPageChemin.Size = New System.Drawing.Size(734, 515)
        Me.XtraTabPageChemin.Text = "Chemins"
        '
        'XtraTabPageReleve
        '
        Me.XtraTabPageReleve.Controls.Add(Me.pcEcrituresComptables)
        Me.XtraTabPageReleve.Controls.Add(Me.GroupBox3)
        Me.XtraTabPageReleve.Controls.Add(Me.gbxIntegrationRemise)
        Me.XtraTabPageReleve.Controls.Add(Me.GroupBox11)
        Me.XtraTabPageReleve.Name = "XtraTabPageReleve"
        Me.XtraTabPageReleve.Size = New System.Drawing.Size(734, 515)
        Me.XtraTabPageReleve.Text = "Relevé"
        '
        'pcEcrituresComptables
        '
        Me.pcEcrituresComptables.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pcEcrituresComptables.Appearance.Options.UseBackColor = True
        Me.pcEcrituresComptables.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcEcrituresComptables.Controls.Add(Me.chkECIntegrerEcrituresAnterieuresAJ)
        Me.pcEcrituresComptables.Controls.Add(Me.chkECValiderPropositionIntegration)
        Me.pcEcrituresComptables.Controls.Add(Me.LabelControl28)
        Me.pcEcrituresComptables.Controls.Add(Me.chkECAutomatiserIntegrationEcrituresComptables)
        Me.pcEcrituresComptables.Location = New System.Drawing.Point(383, 299)
        Me.pcEcrituresComptables.Name = "pcEcrituresComptables"
        Me.pcEcrituresComptables.Size = New System.Drawing.Size(345, 90)
        Me.pcEcrituresComptables.TabIndex = 1000
        '
        'chkECIntegrerEcrituresAnterieuresAJ
        '
        Me.chkECIntegrerEcrituresAnterieuresAJ.Location = New System.Drawing.Point(8, 67)
        Me.chkECIntegrerEcrituresAnterieuresAJ.Name = "chkECIntegrerEcrituresAnterieuresAJ"
        Me.chkECIntegrerEcrituresAnterieuresAJ.Properties.Appearance.Options.UseTextOptions = True
        Me.chkECIntegrerEcrituresAnterieuresAJ.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkECIntegrerEcrituresAnterieuresAJ.Properties.Caption = "Intégrer les écritures antérieures à J"
        Me.chkECIntegrerEcrituresAnterieuresAJ.Size = New System.Drawing.Size(334, 19)
        Me.chkECIntegrerEcrituresAnterieuresAJ.TabIndex = 1006
        '
        'LabelControl28
        '
        Me.LabelControl28.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl28.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl28.Appearance.Options.UseBackColor = True
        Me.LabelControl28.Appearance.Options.UseFont = True
        Me.LabelControl28.Appearance.Options.UseTextOptions = True
        Me.LabelControl28.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl28.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl28.LineVisible = True
        Me.LabelControl28.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(345, 21)
        Me.LabelControl28.TabIndex = 999
        Me.LabelControl28.Text = "Intégration des écritures comptables"
        '
        'XtraXtraTabPageAutreModule
        '
        Me.XtraXtraTabPageAutreModule.Controls.Add(Me.PanelMT101)
        Me.XtraXtraTabPageAutreModule.Controls.Add(Me.PanelControl5)
        Me.XtraXtraTabPageAutreModule.Controls.Add(Me.PanelControlCoursDevise)
        Me.XtraXtraTabPageAutreModule.Controls.Add(Me.PanelControl2)
        Me.XtraXtraTabPageAutreModule.Controls.Add(Me.GroupBox5)
        Me.XtraXtraTabPageAutreModule.Controls.Add(Me.GroupBox13)
        Me.XtraXtraTabPageAutreModule.Controls.Add(Me.GroupBox8)
        Me.XtraXtraTabPageAutreModule.Controls.Add(Me.GroupBox12)
        Me.XtraXtraTabPageAutreModule.Controls.Add(Me.GroupBox6)
        Me.XtraXtraTabPageAutreModule.Name = "XtraXtraTabPageAutreModule"
        Me.XtraXtraTabPageAutreModule.Size = New System.Drawing.Size(734, 515)
        Me.XtraXtraTabPageAutreModule.Text = "Autres modules"
        '
        'PanelMT101
        '
        Me.PanelMT101.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelMT101.Appearance.Options.UseBackColor = True
        Me.PanelMT101.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelMT101.Controls.Add(Me.TxtTABLECODEBANQUEMT101)
        Me.PanelMT101.Controls.Add(Me.LabelControl47)
        Me.PanelMT101.Controls.Add(Me.LabelControl46)
        Me.PanelMT101.Location = New System.Drawing.Point(3, 468)
        Me.PanelMT101.Name = "PanelMT101"
        Me.PanelMT101.Size = New System.Drawing.Size(720, 44)
        Me.PanelMT101.TabIndex = 13
        '
        'TxtTABLECODEBANQUEMT101
        '
        Me.TxtTABLECODEBANQUEMT101.AutoriserCaractEspace = True
        Me.TxtTABLECODEBANQUEMT101.AutoriserCaractNonAlphaNum = True
        Me.TxtTABLECODEBANQUEMT101.AutoriserCaractNonAlphaNumSEPA = True
        Me.TxtTABLECODEBANQUEMT101.AutoriserCaractSpeciaux = New String() {"|", ";"}
        Me.TxtTABLECODEBANQUEMT101.CharacterCasing = "Upper"
        Me.TxtTABLECODEBANQUEMT101.EditValue = ""
        Me.TxtTABLECODEBANQUEMT101.Location = New System.Drawing.Point(224, 18)
        Me.TxtTABLECODEBANQUEMT101.MaxLength = 255
        Me.TxtTABLECODEBANQUEMT101.Name = "TxtTABLECODEBANQUEMT101"
        Me.TxtTABLECODEBANQUEMT101.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtTABLECODEBANQUEMT101.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTABLECODEBANQUEMT101.Properties.MaxLength = 255
        Me.TxtTABLECODEBANQUEMT101.ReadOnlyTexte = False
        Me.TxtTABLECODEBANQUEMT101.Size = New System.Drawing.Size(482, 20)
        Me.TxtTABLECODEBANQUEMT101.TabIndex = 1000
        Me.TxtTABLECODEBANQUEMT101.TextAlign = ""
        Me.TxtTABLECODEBANQUEMT101.ToolTip = "Format pour translater le code banque ""CODE1"" en ""CODE2"" : ""CODE1|CODE2;"""
        '
        'LabelControl47
        '
        Me.LabelControl47.Location = New System.Drawing.Point(11, 21)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(198, 13)
        Me.LabelControl47.TabIndex = 1001
        Me.LabelControl47.Text = "Correspondance Codes Banques MT101 :"
        Me.LabelControl47.ToolTip = "Indique le code banque à utiliser lorsque la signature et la transmission des MT1" & _
            "01 utilisent un serveur EBICS tiers"
        '
        'LabelControl46
        '
        Me.LabelControl46.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl46.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl46.Appearance.Options.UseBackColor = True
        Me.LabelControl46.Appearance.Options.UseFont = True
        Me.LabelControl46.Appearance.Options.UseTextOptions = True
        Me.LabelControl46.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl46.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl46.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl46.LineVisible = True
        Me.LabelControl46.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(720, 21)
        Me.LabelControl46.TabIndex = 999
        Me.LabelControl46.Text = "MT101"
        '
        'PanelControl5
        '
        Me.PanelControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl5.Appearance.Options.UseBackColor = True
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.chkSauvegarderMontants)
        Me.PanelControl5.Controls.Add(Me.LabelControl42)
        Me.PanelControl5.Location = New System.Drawing.Point(3, 400)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(354, 66)
        Me.PanelControl5.TabIndex = 12
        '
        'chkSauvegarderMontants
        '
        Me.chkSauvegarderMontants.Location = New System.Drawing.Point(-2, 20)
        Me.chkSauvegarderMontants.Name = "chkSauvegarderMontants"
        Me.chkSauvegarderMontants.Properties.Caption = "Sauvegarder les montants, libellés et références"
        Me.chkSauvegarderMontants.Size = New System.Drawing.Size(297, 19)
        Me.chkSauvegarderMontants.TabIndex = 1000
        Me.chkSauvegarderMontants.ToolTip = "Si cette fonctionnalité est activée, les montants, motifs et références seront co" & _
            "nservés dans les Virements et Prélèvements groupés"
        Me.chkSauvegarderMontants.ToolTipController = Me.ToolTipController1
        '
        'LabelControl42
        '
        Me.LabelControl42.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl42.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl42.Appearance.Options.UseBackColor = True
        Me.LabelControl42.Appearance.Options.UseFont = True
        Me.LabelControl42.Appearance.Options.UseTextOptions = True
        Me.LabelControl42.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl42.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl42.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl42.LineVisible = True
        Me.LabelControl42.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(354, 21)
        Me.LabelControl42.TabIndex = 999
        Me.LabelControl42.Text = "Remises groupées"
        '
        'PanelControlCoursDevise
        '
        Me.PanelControlCoursDevise.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlCoursDevise.Appearance.Options.UseBackColor = True
        Me.PanelControlCoursDevise.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlCoursDevise.Controls.Add(Me.Label20)
        Me.PanelControlCoursDevise.Controls.Add(Me.CheckEditMajAutoCoursDevises)
        Me.PanelControlCoursDevise.Controls.Add(Me.LabelControl27)
        Me.PanelControlCoursDevise.Location = New System.Drawing.Point(363, 404)
        Me.PanelControlCoursDevise.Name = "PanelControlCoursDevise"
        Me.PanelControlCoursDevise.Size = New System.Drawing.Size(364, 66)
        Me.PanelControlCoursDevise.TabIndex = 11
        Me.PanelControlCoursDevise.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(27, 44)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(199, 13)
        Me.Label20.TabIndex = 1001
        Me.Label20.Text = "(Source : Banque Centrale Européenne)"
        '
        'CheckEditMajAutoCoursDevises
        '
        Me.CheckEditMajAutoCoursDevises.Location = New System.Drawing.Point(3, 20)
        Me.CheckEditMajAutoCoursDevises.Name = "CheckEditMajAutoCoursDevises"
        Me.CheckEditMajAutoCoursDevises.Properties.Caption = "Mettre à jour les principales devises automatiquement"
        Me.CheckEditMajAutoCoursDevises.Size = New System.Drawing.Size(297, 19)
        Me.CheckEditMajAutoCoursDevises.TabIndex = 1000
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl27.Appearance.Options.UseBackColor = True
        Me.LabelControl27.Appearance.Options.UseFont = True
        Me.LabelControl27.Appearance.Options.UseTextOptions = True
        Me.LabelControl27.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl27.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl27.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl27.LineVisible = True
        Me.LabelControl27.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(364, 21)
        Me.LabelControl27.TabIndex = 999
        Me.LabelControl27.Text = "Cours de devises"
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.CheckEditProposerEditionBordereauRemise)
        Me.PanelControl2.Controls.Add(Me.CheckEditUtiliserAnalyseFichierRapide)
        Me.PanelControl2.Controls.Add(Me.LabelControl7)
        Me.PanelControl2.Controls.Add(Me.CheckEditEmpecherCodeBicIncoherent)
        Me.PanelControl2.Location = New System.Drawing.Point(3, 6)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(289, 82)
        Me.PanelControl2.TabIndex = 8
        '
        'CheckEditUtiliserAnalyseFichierRapide
        '
        Me.CheckEditUtiliserAnalyseFichierRapide.Location = New System.Drawing.Point(0, 41)
        Me.CheckEditUtiliserAnalyseFichierRapide.Name = "CheckEditUtiliserAnalyseFichierRapide"
        Me.CheckEditUtiliserAnalyseFichierRapide.Properties.Caption = "Utiliser l'analyse rapide des fichiers"
        Me.CheckEditUtiliserAnalyseFichierRapide.Size = New System.Drawing.Size(251, 19)
        Me.CheckEditUtiliserAnalyseFichierRapide.TabIndex = 1000
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl7.LineVisible = True
        Me.LabelControl7.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(289, 21)
        Me.LabelControl7.TabIndex = 999
        Me.LabelControl7.Text = "Tous Modules"
        '
        'CheckEditEmpecherCodeBicIncoherent
        '
        Me.CheckEditEmpecherCodeBicIncoherent.Location = New System.Drawing.Point(0, 18)
        Me.CheckEditEmpecherCodeBicIncoherent.Name = "CheckEditEmpecherCodeBicIncoherent"
        Me.CheckEditEmpecherCodeBicIncoherent.Properties.Caption = "Activer le contrôle de code BIC"
        Me.CheckEditEmpecherCodeBicIncoherent.Size = New System.Drawing.Size(251, 19)
        Me.CheckEditEmpecherCodeBicIncoherent.TabIndex = 7
        '
        'XtraTabPageUtilitaire
        '
        Me.XtraTabPageUtilitaire.Controls.Add(Me.gbxConv)
        Me.XtraTabPageUtilitaire.Controls.Add(Me.LabelControl39)
        Me.XtraTabPageUtilitaire.Controls.Add(Me.chkUltimate)
        Me.XtraTabPageUtilitaire.Controls.Add(Me.gbxPrelSEPA)
        Me.XtraTabPageUtilitaire.Controls.Add(Me.gbxUltimate)
        Me.XtraTabPageUtilitaire.Controls.Add(Me.sbAideControleBbanIban)
        Me.XtraTabPageUtilitaire.Controls.Add(Me.PanelControl3)
        Me.XtraTabPageUtilitaire.Controls.Add(Me.PanelControlCorrection)
        Me.XtraTabPageUtilitaire.Name = "XtraTabPageUtilitaire"
        Me.XtraTabPageUtilitaire.Size = New System.Drawing.Size(734, 515)
        Me.XtraTabPageUtilitaire.Text = "SEPA"
        '
        'gbxConv
        '
        Me.gbxConv.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxConv.Controls.Add(Me.chkSupprimerExtension)
        Me.gbxConv.Controls.Add(Me.ceConversionAutoCamt54)
        Me.gbxConv.Controls.Add(Me.CheckEditPasRenommageCamt54Origine)
        Me.gbxConv.Controls.Add(Me.LabelControl40)
        Me.gbxConv.Controls.Add(Me.CheckEditConv160)
        Me.gbxConv.Controls.Add(Me.CheckEditConv320)
        Me.gbxConv.Controls.Add(Me.CheckEditConvAVP)
        Me.gbxConv.Controls.Add(Me.gbxConvSDD)
        Me.gbxConv.Controls.Add(Me.CheckEditAfficherRapportConversion)
        Me.gbxConv.Location = New System.Drawing.Point(3, 253)
        Me.gbxConv.Name = "gbxConv"
        Me.gbxConv.Size = New System.Drawing.Size(724, 212)
        Me.gbxConv.TabIndex = 1025
        '
        'chkSupprimerExtension
        '
        Me.chkSupprimerExtension.EditValue = True
        Me.chkSupprimerExtension.Location = New System.Drawing.Point(2, 153)
        Me.chkSupprimerExtension.Name = "chkSupprimerExtension"
        Me.chkSupprimerExtension.Properties.Caption = "Supprimer l'extension initiale lors de la conversion de fichier"
        Me.chkSupprimerExtension.Size = New System.Drawing.Size(316, 19)
        Me.chkSupprimerExtension.TabIndex = 1030
        Me.chkSupprimerExtension.ToolTip = "Si l'option est cochée, le fichier TEST.VIR deviendra TEST.SCT au lieu de TEST.VI" & _
            "R.SCT (l'extension .VIR sera supprimée)"
        Me.chkSupprimerExtension.ToolTipController = Me.ToolTipController1
        Me.chkSupprimerExtension.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'ceConversionAutoCamt54
        '
        Me.ceConversionAutoCamt54.Location = New System.Drawing.Point(2, 94)
        Me.ceConversionAutoCamt54.Name = "ceConversionAutoCamt54"
        Me.ceConversionAutoCamt54.Properties.Caption = "Conversion automatique Camt 054 -> CFONB 240"
        Me.ceConversionAutoCamt54.Size = New System.Drawing.Size(297, 19)
        Me.ceConversionAutoCamt54.TabIndex = 1000
        '
        'CheckEditPasRenommageCamt54Origine
        '
        Me.CheckEditPasRenommageCamt54Origine.Location = New System.Drawing.Point(21, 119)
        Me.CheckEditPasRenommageCamt54Origine.Name = "CheckEditPasRenommageCamt54Origine"
        Me.CheckEditPasRenommageCamt54Origine.Properties.Caption = "Conserver le fichier CAMT 054 d'origine"
        Me.CheckEditPasRenommageCamt54Origine.Size = New System.Drawing.Size(297, 19)
        Me.CheckEditPasRenommageCamt54Origine.TabIndex = 0
        '
        'LabelControl40
        '
        Me.LabelControl40.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl40.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl40.Appearance.Options.UseBackColor = True
        Me.LabelControl40.Appearance.Options.UseFont = True
        Me.LabelControl40.Appearance.Options.UseTextOptions = True
        Me.LabelControl40.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl40.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl40.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl40.LineVisible = True
        Me.LabelControl40.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(724, 21)
        Me.LabelControl40.TabIndex = 1003
        Me.LabelControl40.Text = "Convertisseur SEPA"
        '
        'CheckEditConv160
        '
        Me.CheckEditConv160.Location = New System.Drawing.Point(2, 19)
        Me.CheckEditConv160.Name = "CheckEditConv160"
        Me.CheckEditConv160.Properties.Caption = "Conversion automatique des virements CFONB160"
        Me.CheckEditConv160.Size = New System.Drawing.Size(316, 19)
        Me.CheckEditConv160.TabIndex = 1001
        '
        'CheckEditConv320
        '
        Me.CheckEditConv320.Location = New System.Drawing.Point(2, 43)
        Me.CheckEditConv320.Name = "CheckEditConv320"
        Me.CheckEditConv320.Properties.Caption = "Conversion automatique des virements CFONB320"
        Me.CheckEditConv320.Size = New System.Drawing.Size(282, 19)
        Me.CheckEditConv320.TabIndex = 1002
        '
        'CheckEditConvAVP
        '
        Me.CheckEditConvAVP.Location = New System.Drawing.Point(2, 69)
        Me.CheckEditConvAVP.Name = "CheckEditConvAVP"
        Me.CheckEditConvAVP.Properties.Caption = "Conversion automatique des Prélèvements CFONB160"
        Me.CheckEditConvAVP.Size = New System.Drawing.Size(296, 19)
        Me.CheckEditConvAVP.TabIndex = 1003
        '
        'gbxConvSDD
        '
        Me.gbxConvSDD.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxConvSDD.Controls.Add(Me.LabelControl33)
        Me.gbxConvSDD.Controls.Add(Me.LabelControl38)
        Me.gbxConvSDD.Controls.Add(Me.CheckEditConvAVPRapprocherRUMavecComptesBancairesUniquement)
        Me.gbxConvSDD.Controls.Add(Me.deDateFinMigration)
        Me.gbxConvSDD.Controls.Add(Me.CheckEditConvAVPInsererNouveauxMandats)
        Me.gbxConvSDD.Controls.Add(Me.cbeConvSDDConflitNouveauCompte)
        Me.gbxConvSDD.Controls.Add(Me.LabelControl36)
        Me.gbxConvSDD.Location = New System.Drawing.Point(373, 22)
        Me.gbxConvSDD.Name = "gbxConvSDD"
        Me.gbxConvSDD.Size = New System.Drawing.Size(346, 175)
        Me.gbxConvSDD.TabIndex = 1025
        '
        'LabelControl33
        '
        Me.LabelControl33.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl33.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl33.Appearance.Options.UseBackColor = True
        Me.LabelControl33.Appearance.Options.UseFont = True
        Me.LabelControl33.Appearance.Options.UseTextOptions = True
        Me.LabelControl33.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl33.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl33.LineVisible = True
        Me.LabelControl33.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(346, 21)
        Me.LabelControl33.TabIndex = 1012
        Me.LabelControl33.Text = "Options de conversion Prélèvement SEPA"
        '
        'LabelControl38
        '
        Me.LabelControl38.Location = New System.Drawing.Point(6, 137)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(122, 13)
        Me.LabelControl38.TabIndex = 1027
        Me.LabelControl38.Text = "Date de fin de migration :"
        '
        'CheckEditConvAVPRapprocherRUMavecComptesBancairesUniquement
        '
        Me.CheckEditConvAVPRapprocherRUMavecComptesBancairesUniquement.Location = New System.Drawing.Point(3, 21)
        Me.CheckEditConvAVPRapprocherRUMavecComptesBancairesUniquement.Name = "CheckEditConvAVPRapprocherRUMavecComptesBancairesUniquement"
        Me.CheckEditConvAVPRapprocherRUMavecComptesBancairesUniquement.Properties.Appearance.Options.UseTextOptions = True
        Me.CheckEditConvAVPRapprocherRUMavecComptesBancairesUniquement.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.CheckEditConvAVPRapprocherRUMavecComptesBancairesUniquement.Properties.Caption = "Retrouver les destinataires existants par le compte bancaire au lieu du code dest" & _
            "inataire"
        Me.CheckEditConvAVPRapprocherRUMavecComptesBancairesUniquement.Size = New System.Drawing.Size(341, 31)
        Me.CheckEditConvAVPRapprocherRUMavecComptesBancairesUniquement.TabIndex = 1011
        Me.CheckEditConvAVPRapprocherRUMavecComptesBancairesUniquement.ToolTip = "Si cette option est cochée, le convertisseur ne regardera que le RIB pour rapproc" & _
            "her les RUM aux RUM existantes" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "si l'option est décochée, le con" & _
            "vertisseur se basera sur le code destinataire"
        Me.CheckEditConvAVPRapprocherRUMavecComptesBancairesUniquement.ToolTipController = Me.ToolTipController1
        Me.CheckEditConvAVPRapprocherRUMavecComptesBancairesUniquement.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'deDateFinMigration
        '
        Me.deDateFinMigration.EditValue = New Date(2014, 2, 1, 23, 18, 4, 0)
        Me.deDateFinMigration.Location = New System.Drawing.Point(134, 134)
        Me.deDateFinMigration.Name = "deDateFinMigration"
        Me.deDateFinMigration.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deDateFinMigration.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.deDateFinMigration.Properties.MaxValue = New Date(2017, 2, 1, 0, 0, 0, 0)
        Me.deDateFinMigration.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.deDateFinMigration.Size = New System.Drawing.Size(81, 20)
        Me.deDateFinMigration.TabIndex = 1026
        '
        'CheckEditConvAVPInsererNouveauxMandats
        '
        Me.CheckEditConvAVPInsererNouveauxMandats.Location = New System.Drawing.Point(4, 103)
        Me.CheckEditConvAVPInsererNouveauxMandats.Name = "CheckEditConvAVPInsererNouveauxMandats"
        Me.CheckEditConvAVPInsererNouveauxMandats.Properties.Caption = "Bloquer la création de nouveaux mandats"
        Me.CheckEditConvAVPInsererNouveauxMandats.Size = New System.Drawing.Size(230, 19)
        Me.CheckEditConvAVPInsererNouveauxMandats.TabIndex = 1010
        Me.CheckEditConvAVPInsererNouveauxMandats.ToolTip = "Si l'option est cochée, la conversion d'AVP ne créera pas de nouveaux mandats, ma" & _
            "is réutilisera obligatoirement les mandats existants (via import ou création)"
        Me.CheckEditConvAVPInsererNouveauxMandats.ToolTipController = Me.ToolTipController1
        Me.CheckEditConvAVPInsererNouveauxMandats.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'cbeConvSDDConflitNouveauCompte
        '
        Me.cbeConvSDDConflitNouveauCompte.EditValue = "Ajouter le compte (Si RUM non-utilisée)"
        Me.cbeConvSDDConflitNouveauCompte.Location = New System.Drawing.Point(22, 77)
        Me.cbeConvSDDConflitNouveauCompte.Name = "cbeConvSDDConflitNouveauCompte"
        Me.cbeConvSDDConflitNouveauCompte.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeConvSDDConflitNouveauCompte.Properties.Items.AddRange(New Object() {"Ajouter le compte (Si RUM non-utilisée)", "Mettre à jour le compte (Conserve la RUM)"})
        Me.cbeConvSDDConflitNouveauCompte.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeConvSDDConflitNouveauCompte.Size = New System.Drawing.Size(234, 20)
        Me.cbeConvSDDConflitNouveauCompte.TabIndex = 1009
        '
        'LabelControl36
        '
        Me.LabelControl36.Location = New System.Drawing.Point(6, 58)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(256, 13)
        Me.LabelControl36.TabIndex = 1008
        Me.LabelControl36.Text = "En cas de nouveau compte sur destinataire existant :"
        '
        'CheckEditAfficherRapportConversion
        '
        Me.CheckEditAfficherRapportConversion.Location = New System.Drawing.Point(2, 178)
        Me.CheckEditAfficherRapportConversion.Name = "CheckEditAfficherRapportConversion"
        Me.CheckEditAfficherRapportConversion.Properties.Caption = "Afficher le rapport de conversion"
        Me.CheckEditAfficherRapportConversion.Size = New System.Drawing.Size(189, 19)
        Me.CheckEditAfficherRapportConversion.TabIndex = 1000
        '
        'LabelControl39
        '
        Me.LabelControl39.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl39.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl39.Appearance.Options.UseBackColor = True
        Me.LabelControl39.Appearance.Options.UseFont = True
        Me.LabelControl39.Appearance.Options.UseTextOptions = True
        Me.LabelControl39.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl39.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl39.LineVisible = True
    End Sub

End Class
