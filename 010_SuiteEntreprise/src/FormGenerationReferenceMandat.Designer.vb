<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGenerationReferenceMandat
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGenerationReferenceMandat))
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.TextEditAvpEx = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.sbBrowse = New DevExpress.XtraEditors.SimpleButton
        Me.sbExemple = New DevExpress.XtraEditors.SimpleButton
        Me.lblSelections = New DevExpress.XtraEditors.LabelControl
        Me.sbSupprimer = New DevExpress.XtraEditors.SimpleButton
        Me.sbNew = New DevExpress.XtraEditors.SimpleButton
        Me.ListBoxControlSelection = New System.Windows.Forms.ListBox
        Me.ListBoxOriginal = New System.Windows.Forms.ListBox
        Me.ListBoxResultat = New System.Windows.Forms.ListBox
        Me.sbDown = New DevExpress.XtraEditors.SimpleButton
        Me.sbUp = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.CheckEditDtSig = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.SpinEditColonneSig = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.TextEditFormatDateSig = New DevExpress.XtraEditors.TextEdit
        Me.ToolTipControllerFormatDate = New DevExpress.Utils.ToolTipController(Me.components)
        Me.sbAideFormatDate = New DevExpress.XtraEditors.SimpleButton
        Me.SpinEditColonneMigr = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.CheckEditMigration = New DevExpress.XtraEditors.CheckEdit
        Me.SpinEditColonneEtat = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.CheckEditEtat = New DevExpress.XtraEditors.CheckEdit
        Me.ComboBoxEditEnregistrementSig = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ComboBoxEditEnregistrementMigr = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ComboBoxEditEnregistrementEtat = New DevExpress.XtraEditors.ComboBoxEdit
        Me.sbAideIndicateurMigration = New DevExpress.XtraEditors.SimpleButton
        Me.SbAideIndicateurEtatMandat = New DevExpress.XtraEditors.SimpleButton
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.sbAideIndicateurCodeDestinataire = New DevExpress.XtraEditors.SimpleButton
        Me.ComboBoxEditEnregistrementCodeDestinataire = New DevExpress.XtraEditors.ComboBoxEdit
        Me.SpinEditCodeDestinataireColonneDebut = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.CheckEditCodeDestinataire = New DevExpress.XtraEditors.CheckEdit
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.sbUpCI = New DevExpress.XtraEditors.SimpleButton
        Me.SBDownCI = New DevExpress.XtraEditors.SimpleButton
        Me.sbSupprimerCI = New DevExpress.XtraEditors.SimpleButton
        Me.sbNewCI = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton
        Me.ListBoxControlSelectionCI = New System.Windows.Forms.ListBox
        Me.ListBoxResultatCI = New System.Windows.Forms.ListBox
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.CheckEdit3 = New DevExpress.XtraEditors.CheckEdit
        Me.SpinEditCodeDestinataireTaille = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.TextEditAvpEx.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditDtSig.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditColonneSig.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditFormatDateSig.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditColonneMigr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditMigration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditColonneEtat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditEtat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditEnregistrementSig.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditEnregistrementMigr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditEnregistrementEtat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.ComboBoxEditEnregistrementCodeDestinataire.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditCodeDestinataireColonneDebut.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditCodeDestinataire.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditCodeDestinataireTaille.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnEnregistrer)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 548)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(806, 40)
        Me.Panel1.TabIndex = 1001
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(806, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(605, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(81, 24)
        Me.btnEnregistrer.TabIndex = 5
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(692, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(81, 24)
        Me.btnQuitter.TabIndex = 6
        Me.btnQuitter.Text = "Quitter"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(19, 162)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(138, 13)
        Me.LabelControl1.TabIndex = 1006
        Me.LabelControl1.Text = "Contenu du fichier d'origine :"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(19, 261)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(306, 13)
        Me.LabelControl2.TabIndex = 1007
        Me.LabelControl2.Text = "Résultat (fusion de la liste des règles avec le contenu du fichier)"
        '
        'TextEditAvpEx
        '
        Me.TextEditAvpEx.Location = New System.Drawing.Point(297, 140)
        Me.TextEditAvpEx.Name = "TextEditAvpEx"
        Me.TextEditAvpEx.Size = New System.Drawing.Size(385, 20)
        Me.TextEditAvpEx.TabIndex = 1008
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(19, 143)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(253, 13)
        Me.LabelControl3.TabIndex = 1009
        Me.LabelControl3.Text = "Fichier d'exemple (Prélèvement CFONB 160) :"
        '
        'sbBrowse
        '
        Me.sbBrowse.Location = New System.Drawing.Point(688, 138)
        Me.sbBrowse.Name = "sbBrowse"
        Me.sbBrowse.Size = New System.Drawing.Size(27, 23)
        Me.sbBrowse.TabIndex = 1010
        Me.sbBrowse.Text = ">>"
        '
        'sbExemple
        '
        Me.sbExemple.Location = New System.Drawing.Point(721, 138)
        Me.sbExemple.Name = "sbExemple"
        Me.sbExemple.Size = New System.Drawing.Size(48, 23)
        Me.sbExemple.TabIndex = 1011
        Me.sbExemple.Text = "Exemple"
        '
        'lblSelections
        '
        Me.lblSelections.Location = New System.Drawing.Point(19, 43)
        Me.lblSelections.Name = "lblSelections"
        Me.lblSelections.Size = New System.Drawing.Size(74, 13)
        Me.lblSelections.TabIndex = 1013
        Me.lblSelections.Text = "Liste des règles"
        '
        'sbSupprimer
        '
        Me.sbSupprimer.Enabled = False
        Me.sbSupprimer.Location = New System.Drawing.Point(694, 33)
        Me.sbSupprimer.Name = "sbSupprimer"
        Me.sbSupprimer.Size = New System.Drawing.Size(75, 23)
        Me.sbSupprimer.TabIndex = 1017
        Me.sbSupprimer.Text = "Supprimer"
        '
        'sbNew
        '
        Me.sbNew.Location = New System.Drawing.Point(613, 33)
        Me.sbNew.Name = "sbNew"
        Me.sbNew.Size = New System.Drawing.Size(75, 23)
        Me.sbNew.TabIndex = 1018
        Me.sbNew.Text = "Ajouter"
        '
        'ListBoxControlSelection
        '
        Me.ListBoxControlSelection.FormattingEnabled = True
        Me.ListBoxControlSelection.Location = New System.Drawing.Point(19, 62)
        Me.ListBoxControlSelection.Name = "ListBoxControlSelection"
        Me.ListBoxControlSelection.Size = New System.Drawing.Size(712, 69)
        Me.ListBoxControlSelection.TabIndex = 1038
        '
        'ListBoxOriginal
        '
        Me.ListBoxOriginal.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxOriginal.FormattingEnabled = True
        Me.ListBoxOriginal.HorizontalScrollbar = True
        Me.ListBoxOriginal.ItemHeight = 11
        Me.ListBoxOriginal.Location = New System.Drawing.Point(19, 181)
        Me.ListBoxOriginal.Name = "ListBoxOriginal"
        Me.ListBoxOriginal.Size = New System.Drawing.Size(750, 59)
        Me.ListBoxOriginal.TabIndex = 1039
        '
        'ListBoxResultat
        '
        Me.ListBoxResultat.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxResultat.FormattingEnabled = True
        Me.ListBoxResultat.ItemHeight = 11
        Me.ListBoxResultat.Location = New System.Drawing.Point(19, 280)
        Me.ListBoxResultat.Name = "ListBoxResultat"
        Me.ListBoxResultat.Size = New System.Drawing.Size(750, 59)
        Me.ListBoxResultat.TabIndex = 1040
        '
        'sbDown
        '
        Me.sbDown.Enabled = False
        Me.sbDown.Image = CType(resources.GetObject("sbDown.Image"), System.Drawing.Image)
        Me.sbDown.Location = New System.Drawing.Point(737, 100)
        Me.sbDown.Name = "sbDown"
        Me.sbDown.Size = New System.Drawing.Size(32, 32)
        Me.sbDown.TabIndex = 1015
        '
        'sbUp
        '
        Me.sbUp.Enabled = False
        Me.sbUp.Image = CType(resources.GetObject("sbUp.Image"), System.Drawing.Image)
        Me.sbUp.Location = New System.Drawing.Point(737, 62)
        Me.sbUp.Name = "sbUp"
        Me.sbUp.Size = New System.Drawing.Size(32, 32)
        Me.sbUp.TabIndex = 1014
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.LineVisible = True
        Me.LabelControl5.Location = New System.Drawing.Point(3, 14)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(766, 13)
        Me.LabelControl5.TabIndex = 1041
        Me.LabelControl5.Text = "Structure de la Référence Unique de Mandat (RUM)"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl6.LineVisible = True
        Me.LabelControl6.Location = New System.Drawing.Point(3, 364)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(766, 13)
        Me.LabelControl6.TabIndex = 1042
        Me.LabelControl6.Text = "Autres éléments"
        '
        'CheckEditDtSig
        '
        Me.CheckEditDtSig.Location = New System.Drawing.Point(17, 389)
        Me.CheckEditDtSig.Name = "CheckEditDtSig"
        Me.CheckEditDtSig.Properties.Caption = "Date de signature :"
        Me.CheckEditDtSig.Size = New System.Drawing.Size(118, 19)
        Me.CheckEditDtSig.TabIndex = 1043
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(266, 392)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(92, 13)
        Me.LabelControl7.TabIndex = 1044
        Me.LabelControl7.Text = "Colonne de début :"
        '
        'SpinEditColonneSig
        '
        Me.SpinEditColonneSig.EditValue = New Decimal(New Integer() {7, 0, 0, 0})
        Me.SpinEditColonneSig.Enabled = False
        Me.SpinEditColonneSig.Location = New System.Drawing.Point(364, 389)
        Me.SpinEditColonneSig.Name = "SpinEditColonneSig"
        Me.SpinEditColonneSig.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.SpinEditColonneSig.Properties.IsFloatValue = False
        Me.SpinEditColonneSig.Properties.Mask.EditMask = "N00"
        Me.SpinEditColonneSig.Properties.MaxValue = New Decimal(New Integer() {154, 0, 0, 0})
        Me.SpinEditColonneSig.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEditColonneSig.Size = New System.Drawing.Size(43, 20)
        Me.SpinEditColonneSig.TabIndex = 1045
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(413, 392)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl8.TabIndex = 1047
        Me.LabelControl8.Text = "Format :"
        '
        'TextEditFormatDateSig
        '
        Me.TextEditFormatDateSig.EditValue = "DDMMYY"
        Me.TextEditFormatDateSig.Enabled = False
        Me.TextEditFormatDateSig.Location = New System.Drawing.Point(460, 389)
        Me.TextEditFormatDateSig.Name = "TextEditFormatDateSig"
        Me.TextEditFormatDateSig.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextEditFormatDateSig.Size = New System.Drawing.Size(73, 20)
        Me.TextEditFormatDateSig.TabIndex = 1048
        Me.TextEditFormatDateSig.ToolTip = "Seuls caractères autorisés : Y=Année, MM=Mois, DD=Jour" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Exemple de format au 21/01/2013 : YYYYMMD" & _
            "D=20130121, MMDDYY=012113"
        Me.TextEditFormatDateSig.ToolTipController = Me.ToolTipControllerFormatDate
        Me.TextEditFormatDateSig.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.TextEditFormatDateSig.ToolTipTitle = "Format de date"
        '
        'ToolTipControllerFormatDate
        '
        Me.ToolTipControllerFormatDate.AutoPopDelay = 10000
        Me.ToolTipControllerFormatDate.CloseOnClick = DevExpress.Utils.DefaultBoolean.[True]
        '
        'sbAideFormatDate
        '
        Me.sbAideFormatDate.Image = CType(resources.GetObject("sbAideFormatDate.Image"), System.Drawing.Image)
        Me.sbAideFormatDate.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.sbAideFormatDate.Location = New System.Drawing.Point(546, 389)
        Me.sbAideFormatDate.Name = "sbAideFormatDate"
        Me.sbAideFormatDate.Size = New System.Drawing.Size(20, 20)
        Me.sbAideFormatDate.TabIndex = 1049
        '
        'SpinEditColonneMigr
        '
        Me.SpinEditColonneMigr.EditValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.SpinEditColonneMigr.Enabled = False
        Me.SpinEditColonneMigr.Location = New System.Drawing.Point(364, 414)
        Me.SpinEditColonneMigr.Name = "SpinEditColonneMigr"
        Me.SpinEditColonneMigr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.SpinEditColonneMigr.Properties.IsFloatValue = False
        Me.SpinEditColonneMigr.Properties.Mask.EditMask = "N00"
        Me.SpinEditColonneMigr.Properties.MaxValue = New Decimal(New Integer() {154, 0, 0, 0})
        Me.SpinEditColonneMigr.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEditColonneMigr.Size = New System.Drawing.Size(43, 20)
        Me.SpinEditColonneMigr.TabIndex = 1052
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(266, 417)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl9.TabIndex = 1051
        Me.LabelControl9.Text = "Colonne :"
        '
        'CheckEditMigration
        '
        Me.CheckEditMigration.Location = New System.Drawing.Point(17, 414)
        Me.CheckEditMigration.Name = "CheckEditMigration"
        Me.CheckEditMigration.Properties.Caption = "Indicateur de migration :"
        Me.CheckEditMigration.Size = New System.Drawing.Size(144, 19)
        Me.CheckEditMigration.TabIndex = 1050
        '
        'SpinEditColonneEtat
        '
        Me.SpinEditColonneEtat.EditValue = New Decimal(New Integer() {6, 0, 0, 0})
        Me.SpinEditColonneEtat.Enabled = False
        Me.SpinEditColonneEtat.Location = New System.Drawing.Point(364, 439)
        Me.SpinEditColonneEtat.Name = "SpinEditColonneEtat"
        Me.SpinEditColonneEtat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.SpinEditColonneEtat.Properties.IsFloatValue = False
        Me.SpinEditColonneEtat.Properties.Mask.EditMask = "N00"
        Me.SpinEditColonneEtat.Properties.MaxValue = New Decimal(New Integer() {154, 0, 0, 0})
        Me.SpinEditColonneEtat.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEditColonneEtat.Size = New System.Drawing.Size(43, 20)
        Me.SpinEditColonneEtat.TabIndex = 1055
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(266, 442)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl10.TabIndex = 1054
        Me.LabelControl10.Text = "Colonne :"
        '
        'CheckEditEtat
        '
        Me.CheckEditEtat.Location = New System.Drawing.Point(17, 439)
        Me.CheckEditEtat.Name = "CheckEditEtat"
        Me.CheckEditEtat.Properties.Caption = "Indicateur d'état de mandat :"
        Me.CheckEditEtat.Size = New System.Drawing.Size(166, 19)
        Me.CheckEditEtat.TabIndex = 1053
        '
        'ComboBoxEditEnregistrementSig
        '
        Me.ComboBoxEditEnregistrementSig.EditValue = "Enr 06"
        Me.ComboBoxEditEnregistrementSig.Enabled = False
        Me.ComboBoxEditEnregistrementSig.Location = New System.Drawing.Point(201, 389)
        Me.ComboBoxEditEnregistrementSig.Name = "ComboBoxEditEnregistrementSig"
        Me.ComboBoxEditEnregistrementSig.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.ComboBoxEditEnregistrementSig.Properties.Items.AddRange(New Object() {"Enr 06", "Enr 07"})
        Me.ComboBoxEditEnregistrementSig.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditEnregistrementSig.Size = New System.Drawing.Size(59, 20)
        Me.ComboBoxEditEnregistrementSig.TabIndex = 1057
        '
        'ComboBoxEditEnregistrementMigr
        '
        Me.ComboBoxEditEnregistrementMigr.EditValue = "Enr 06"
        Me.ComboBoxEditEnregistrementMigr.Enabled = False
        Me.ComboBoxEditEnregistrementMigr.Location = New System.Drawing.Point(201, 413)
        Me.ComboBoxEditEnregistrementMigr.Name = "ComboBoxEditEnregistrementMigr"
        Me.ComboBoxEditEnregistrementMigr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.ComboBoxEditEnregistrementMigr.Properties.Items.AddRange(New Object() {"Enr 06", "Enr 07"})
        Me.ComboBoxEditEnregistrementMigr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditEnregistrementMigr.Size = New System.Drawing.Size(59, 20)
        Me.ComboBoxEditEnregistrementMigr.TabIndex = 1059
        '
        'ComboBoxEditEnregistrementEtat
        '
        Me.ComboBoxEditEnregistrementEtat.EditValue = "Enr 06"
        Me.ComboBoxEditEnregistrementEtat.Enabled = False
        Me.ComboBoxEditEnregistrementEtat.Location = New System.Drawing.Point(201, 438)
        Me.ComboBoxEditEnregistrementEtat.Name = "ComboBoxEditEnregistrementEtat"
        Me.ComboBoxEditEnregistrementEtat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.ComboBoxEditEnregistrementEtat.Properties.Items.AddRange(New Object() {"Enr 06", "Enr 07"})
        Me.ComboBoxEditEnregistrementEtat.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditEnregistrementEtat.Size = New System.Drawing.Size(59, 20)
        Me.ComboBoxEditEnregistrementEtat.TabIndex = 1061
        '
        'sbAideIndicateurMigration
        '
        Me.sbAideIndicateurMigration.Image = CType(resources.GetObject("sbAideIndicateurMigration.Image"), System.Drawing.Image)
        Me.sbAideIndicateurMigration.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.sbAideIndicateurMigration.Location = New System.Drawing.Point(546, 414)
        Me.sbAideIndicateurMigration.Name = "sbAideIndicateurMigration"
        Me.sbAideIndicateurMigration.Size = New System.Drawing.Size(20, 20)
        Me.sbAideIndicateurMigration.TabIndex = 1062
        '
        'SbAideIndicateurEtatMandat
        '
        Me.SbAideIndicateurEtatMandat.Image = CType(resources.GetObject("SbAideIndicateurEtatMandat.Image"), System.Drawing.Image)
        Me.SbAideIndicateurEtatMandat.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SbAideIndicateurEtatMandat.Location = New System.Drawing.Point(546, 439)
        Me.SbAideIndicateurEtatMandat.Name = "SbAideIndicateurEtatMandat"
        Me.SbAideIndicateurEtatMandat.Size = New System.Drawing.Size(20, 20)
        Me.SbAideIndicateurEtatMandat.TabIndex = 1063
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(12, 12)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(792, 527)
        Me.XtraTabControl1.TabIndex = 1064
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.SpinEditCodeDestinataireTaille)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl15)
        Me.XtraTabPage1.Controls.Add(Me.sbAideIndicateurCodeDestinataire)
        Me.XtraTabPage1.Controls.Add(Me.ComboBoxEditEnregistrementCodeDestinataire)
        Me.XtraTabPage1.Controls.Add(Me.SpinEditCodeDestinataireColonneDebut)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl14)
        Me.XtraTabPage1.Controls.Add(Me.CheckEditCodeDestinataire)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl5)
        Me.XtraTabPage1.Controls.Add(Me.SbAideIndicateurEtatMandat)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl1)
        Me.XtraTabPage1.Controls.Add(Me.sbAideIndicateurMigration)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl2)
        Me.XtraTabPage1.Controls.Add(Me.ComboBoxEditEnregistrementEtat)
        Me.XtraTabPage1.Controls.Add(Me.TextEditAvpEx)
        Me.XtraTabPage1.Controls.Add(Me.ComboBoxEditEnregistrementMigr)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl3)
        Me.XtraTabPage1.Controls.Add(Me.ComboBoxEditEnregistrementSig)
        Me.XtraTabPage1.Controls.Add(Me.sbBrowse)
        Me.XtraTabPage1.Controls.Add(Me.SpinEditColonneEtat)
        Me.XtraTabPage1.Controls.Add(Me.sbExemple)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl10)
        Me.XtraTabPage1.Controls.Add(Me.lblSelections)
        Me.XtraTabPage1.Controls.Add(Me.CheckEditEtat)
        Me.XtraTabPage1.Controls.Add(Me.sbUp)
        Me.XtraTabPage1.Controls.Add(Me.SpinEditColonneMigr)
        Me.XtraTabPage1.Controls.Add(Me.sbDown)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl9)
        Me.XtraTabPage1.Controls.Add(Me.sbSupprimer)
        Me.XtraTabPage1.Controls.Add(Me.CheckEditMigration)
        Me.XtraTabPage1.Controls.Add(Me.sbNew)
        Me.XtraTabPage1.Controls.Add(Me.sbAideFormatDate)
        Me.XtraTabPage1.Controls.Add(Me.ListBoxControlSelection)
        Me.XtraTabPage1.Controls.Add(Me.TextEditFormatDateSig)
        Me.XtraTabPage1.Controls.Add(Me.ListBoxOriginal)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl8)
        Me.XtraTabPage1.Controls.Add(Me.ListBoxResultat)
        Me.XtraTabPage1.Controls.Add(Me.SpinEditColonneSig)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl6)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl7)
        Me.XtraTabPage1.Controls.Add(Me.CheckEditDtSig)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(785, 498)
        Me.XtraTabPage1.Text = "Conversion de fichiers"
        '
        'sbAideIndicateurCodeDestinataire
        '
        Me.sbAideIndicateurCodeDestinataire.Image = CType(resources.GetObject("sbAideIndicateurCodeDestinataire.Image"), System.Drawing.Image)
        Me.sbAideIndicateurCodeDestinataire.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.sbAideIndicateurCodeDestinataire.Location = New System.Drawing.Point(546, 462)
        Me.sbAideIndicateurCodeDestinataire.Name = "sbAideIndicateurCodeDestinataire"
        Me.sbAideIndicateurCodeDestinataire.Size = New System.Drawing.Size(20, 20)
        Me.sbAideIndicateurCodeDestinataire.TabIndex = 1068
        '
        'ComboBoxEditEnregistrementCodeDestinataire
        '
        Me.ComboBoxEditEnregistrementCodeDestinataire.EditValue = "Enr 06"
        Me.ComboBoxEditEnregistrementCodeDestinataire.Enabled = False
        Me.ComboBoxEditEnregistrementCodeDestinataire.Location = New System.Drawing.Point(201, 461)
        Me.ComboBoxEditEnregistrementCodeDestinataire.Name = "ComboBoxEditEnregistrementCodeDestinataire"
        Me.ComboBoxEditEnregistrementCodeDestinataire.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.ComboBoxEditEnregistrementCodeDestinataire.Properties.Items.AddRange(New Object() {"Enr 06", "Enr 07"})
        Me.ComboBoxEditEnregistrementCodeDestinataire.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditEnregistrementCodeDestinataire.Size = New System.Drawing.Size(59, 20)
        Me.ComboBoxEditEnregistrementCodeDestinataire.TabIndex = 1067
        '
        'SpinEditCodeDestinataireColonneDebut
        '
        Me.SpinEditCodeDestinataireColonneDebut.EditValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.SpinEditCodeDestinataireColonneDebut.Enabled = False
        Me.SpinEditCodeDestinataireColonneDebut.Location = New System.Drawing.Point(364, 462)
        Me.SpinEditCodeDestinataireColonneDebut.Name = "SpinEditCodeDestinataireColonneDebut"
        Me.SpinEditCodeDestinataireColonneDebut.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.SpinEditCodeDestinataireColonneDebut.Properties.IsFloatValue = False
        Me.SpinEditCodeDestinataireColonneDebut.Properties.Mask.EditMask = "N00"
        Me.SpinEditCodeDestinataireColonneDebut.Properties.MaxValue = New Decimal(New Integer() {154, 0, 0, 0})
        Me.SpinEditCodeDestinataireColonneDebut.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEditCodeDestinataireColonneDebut.Size = New System.Drawing.Size(43, 20)
        Me.SpinEditCodeDestinataireColonneDebut.TabIndex = 1066
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(266, 465)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(92, 13)
        Me.LabelControl14.TabIndex = 1065
        Me.LabelControl14.Text = "Colonne de début :"
        '
        'CheckEditCodeDestinataire
        '
        Me.CheckEditCodeDestinataire.Location = New System.Drawing.Point(17, 462)
        Me.CheckEditCodeDestinataire.Name = "CheckEditCodeDestinataire"
        Me.CheckEditCodeDestinataire.Properties.Caption = "Code Destinataire :"
        Me.CheckEditCodeDestinataire.Size = New System.Drawing.Size(166, 19)
        Me.CheckEditCodeDestinataire.TabIndex = 1064
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.SimpleButton1)
        Me.XtraTabPage2.Controls.Add(Me.GridControl1)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl11)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl12)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl13)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl16)
        Me.XtraTabPage2.Controls.Add(Me.sbUpCI)
        Me.XtraTabPage2.Controls.Add(Me.SBDownCI)
        Me.XtraTabPage2.Controls.Add(Me.sbSupprimerCI)
        Me.XtraTabPage2.Controls.Add(Me.sbNewCI)
        Me.XtraTabPage2.Controls.Add(Me.SimpleButton9)
        Me.XtraTabPage2.Controls.Add(Me.ListBoxControlSelectionCI)
        Me.XtraTabPage2.Controls.Add(Me.ListBoxResultatCI)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl19)
        Me.XtraTabPage2.Controls.Add(Me.CheckEdit3)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(785, 498)
        Me.XtraTabPage2.Text = "RUM Interne"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(490, 33)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(117, 23)
        Me.SimpleButton1.TabIndex = 1087
        Me.SimpleButton1.Text = "Règles par défaut"
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(19, 156)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(750, 99)
        Me.GridControl1.TabIndex = 1086
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsCustomization.AllowColumnMoving = False
        Me.GridView1.OptionsCustomization.AllowFilter = False
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Code"
        Me.GridColumn1.FieldName = "CODE"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Raison Sociale"
        Me.GridColumn2.FieldName = "RAISON_SOCIALE"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Adresse"
        Me.GridColumn3.FieldNameSortGroup = "ADRESSE"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Complément"
        Me.GridColumn4.FieldName = "COMPLEMENT"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "RIB"
        Me.GridColumn5.FieldName = "RIB"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 3
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Domiciliation"
        Me.GridColumn6.FieldName = "DOMICILIATION"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 2
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Code Postal"
        Me.GridColumn7.FieldName = "CODE_POSTAL"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Intitulé du groupe"
        Me.GridColumn8.FieldName = "INTITULE_GROUPE"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 4
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Libellé du groupe"
        Me.GridColumn9.FieldName = "LIBELLE_GROUPE"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 5
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Référence du groupe"
        Me.GridColumn10.FieldName = "REFERENCE_GROUPE"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 6
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl11.LineVisible = True
        Me.LabelControl11.Location = New System.Drawing.Point(3, 14)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(766, 13)
        Me.LabelControl11.TabIndex = 1078
        Me.LabelControl11.Text = "Structure de la Référence Unique de Mandat (RUM)"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(19, 137)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl12.TabIndex = 1064
        Me.LabelControl12.Text = "Destinataires :"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(19, 261)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(287, 13)
        Me.LabelControl13.TabIndex = 1065
        Me.LabelControl13.Text = "Résultat (fusion de la liste des règles avec les destinataires)"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(19, 43)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl16.TabIndex = 1070
        Me.LabelControl16.Text = "Liste des règles"
        '
        'sbUpCI
        '
        Me.sbUpCI.Enabled = False
        Me.sbUpCI.Image = CType(resources.GetObject("sbUpCI.Image"), System.Drawing.Image)
        Me.sbUpCI.Location = New System.Drawing.Point(737, 62)
        Me.sbUpCI.Name = "sbUpCI"
        Me.sbUpCI.Size = New System.Drawing.Size(32, 32)
        Me.sbUpCI.TabIndex = 1071
        '
        'SBDownCI
        '
        Me.SBDownCI.Enabled = False
        Me.SBDownCI.Image = CType(resources.GetObject("SBDownCI.Image"), System.Drawing.Image)
        Me.SBDownCI.Location = New System.Drawing.Point(737, 100)
        Me.SBDownCI.Name = "SBDownCI"
        Me.SBDownCI.Size = New System.Drawing.Size(32, 32)
        Me.SBDownCI.TabIndex = 1072
        '
        'sbSupprimerCI
        '
        Me.sbSupprimerCI.Enabled = False
        Me.sbSupprimerCI.Location = New System.Drawing.Point(694, 33)
        Me.sbSupprimerCI.Name = "sbSupprimerCI"
        Me.sbSupprimerCI.Size = New System.Drawing.Size(75, 23)
        Me.sbSupprimerCI.TabIndex = 1073
        Me.sbSupprimerCI.Text = "Supprimer"
        '
        'sbNewCI
        '
        Me.sbNewCI.Location = New System.Drawing.Point(613, 33)
        Me.sbNewCI.Name = "sbNewCI"
        Me.sbNewCI.Size = New System.Drawing.Size(75, 23)
        Me.sbNewCI.TabIndex = 1074
        Me.sbNewCI.Text = "Ajouter"
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Image = CType(resources.GetObject("SimpleButton9.Image"), System.Drawing.Image)
        Me.SimpleButton9.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton9.Location = New System.Drawing.Point(182, 389)
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.Size = New System.Drawing.Size(20, 20)
        Me.SimpleButton9.TabIndex = 1085
        Me.SimpleButton9.Visible = False
        '
        'ListBoxControlSelectionCI
        '
        Me.ListBoxControlSelectionCI.FormattingEnabled = True
        Me.ListBoxControlSelectionCI.Location = New System.Drawing.Point(19, 62)
        Me.ListBoxControlSelectionCI.Name = "ListBoxControlSelectionCI"
        Me.ListBoxControlSelectionCI.Size = New System.Drawing.Size(712, 69)
        Me.ListBoxControlSelectionCI.TabIndex = 1075
        '
        'ListBoxResultatCI
        '
        Me.ListBoxResultatCI.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxResultatCI.FormattingEnabled = True
        Me.ListBoxResultatCI.ItemHeight = 11
        Me.ListBoxResultatCI.Location = New System.Drawing.Point(19, 280)
        Me.ListBoxResultatCI.Name = "ListBoxResultatCI"
        Me.ListBoxResultatCI.Size = New System.Drawing.Size(750, 59)
        Me.ListBoxResultatCI.TabIndex = 1077
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl19.LineVisible = True
        Me.LabelControl19.Location = New System.Drawing.Point(3, 364)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(766, 13)
        Me.LabelControl19.TabIndex = 1079
        Me.LabelControl19.Text = "Autres éléments constitutifs du mandat"
        Me.LabelControl19.Visible = False
        '
        'CheckEdit3
        '
        Me.CheckEdit3.Location = New System.Drawing.Point(17, 389)
        Me.CheckEdit3.Name = "CheckEdit3"
        Me.CheckEdit3.Properties.Caption = "Inclure le libellé du groupe"
        Me.CheckEdit3.Size = New System.Drawing.Size(159, 19)
        Me.CheckEdit3.TabIndex = 1080
        Me.CheckEdit3.Visible = False
        '
        'SpinEditCodeDestinataireTaille
        '
        Me.SpinEditCodeDestinataireTaille.EditValue = New Decimal(New Integer() {24, 0, 0, 0})
        Me.SpinEditCodeDestinataireTaille.Enabled = False
        Me.SpinEditCodeDestinataireTaille.Location = New System.Drawing.Point(490, 461)
        Me.SpinEditCodeDestinataireTaille.Name = "SpinEditCodeDestinataireTaille"
        Me.SpinEditCodeDestinataireTaille.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.SpinEditCodeDestinataireTaille.Properties.IsFloatValue = False
        Me.SpinEditCodeDestinataireTaille.Properties.Mask.EditMask = "N00"
        Me.SpinEditCodeDestinataireTaille.Properties.MaxValue = New Decimal(New Integer() {154, 0, 0, 0})
        Me.SpinEditCodeDestinataireTaille.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEditCodeDestinataireTaille.Size = New System.Drawing.Size(43, 20)
        Me.SpinEditCodeDestinataireTaille.TabIndex = 1070
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(413, 465)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl15.TabIndex = 1069
        Me.LabelControl15.Text = "Taille :"
        '
        'FormGenerationReferenceMandat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(806, 588)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormGenerationReferenceMandat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Paramétrage de conversion et RUM"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.TextEditAvpEx.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditDtSig.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditColonneSig.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditFormatDateSig.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditColonneMigr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditMigration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditColonneEtat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditEtat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditEnregistrementSig.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditEnregistrementMigr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditEnregistrementEtat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        CType(Me.ComboBoxEditEnregistrementCodeDestinataire.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditCodeDestinataireColonneDebut.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditCodeDestinataire.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        Me.XtraTabPage2.PerformLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditCodeDestinataireTaille.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditAvpEx As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sbBrowse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbExemple As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblSelections As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sbUp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbDown As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbSupprimer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListBoxControlSelection As System.Windows.Forms.ListBox
    Friend WithEvents ListBoxOriginal As System.Windows.Forms.ListBox
    Friend WithEvents ListBoxResultat As System.Windows.Forms.ListBox
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEditDtSig As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEditColonneSig As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditFormatDateSig As DevExpress.XtraEditors.TextEdit
    Friend WithEvents sbAideFormatDate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToolTipControllerFormatDate As DevExpress.Utils.ToolTipController
    Friend WithEvents SpinEditColonneMigr As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEditMigration As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SpinEditColonneEtat As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEditEtat As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ComboBoxEditEnregistrementSig As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ComboBoxEditEnregistrementMigr As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ComboBoxEditEnregistrementEtat As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents sbAideIndicateurMigration As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SbAideIndicateurEtatMandat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sbUpCI As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SBDownCI As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbSupprimerCI As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbNewCI As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListBoxControlSelectionCI As System.Windows.Forms.ListBox
    Friend WithEvents ListBoxResultatCI As System.Windows.Forms.ListBox
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEdit3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbAideIndicateurCodeDestinataire As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ComboBoxEditEnregistrementCodeDestinataire As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SpinEditCodeDestinataireColonneDebut As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEditCodeDestinataire As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SpinEditCodeDestinataireTaille As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
End Class
