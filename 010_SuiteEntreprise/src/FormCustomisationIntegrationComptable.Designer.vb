<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCustomisationIntegrationComptable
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
        Me.components = New System.ComponentModel.Container()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.sbReinitialiser = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupBox10 = New DevExpress.XtraEditors.PanelControl()
        Me.chkPresenceLigneEntete = New DevExpress.XtraEditors.CheckEdit()
        Me.sbDefinir = New DevExpress.XtraEditors.SimpleButton()
        Me.chkLargeurFixe = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAvecSeparateurs = New DevExpress.XtraEditors.CheckEdit()
        Me.cbSeparateurDeDonnees = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtIndicateurCredit = New DevExpress.XtraEditors.TextEdit()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtIndicateurDebit = New DevExpress.XtraEditors.TextEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtFormatDate = New DevExpress.XtraEditors.TextEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblEtatFichier = New System.Windows.Forms.Label()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnCheminFichierSoucre = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsAjouterColonneVide = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsSupprimerLaColonne = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsNonAttribuee = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsCommentaire = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsCompte = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsDateDOperation = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsDateDeValeur = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsDebitCredit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsDevise = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsLibelle = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsMontant = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsMontantCredit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsMontantDebit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsNumeroPiece = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsReference = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsTypeOperation = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.GroupBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        CType(Me.chkPresenceLigneEntete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLargeurFixe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAvecSeparateurs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbSeparateurDeDonnees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIndicateurCredit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIndicateurDebit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFormatDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.btnCheminFichierSoucre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(6, 57)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1067, 289)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.Click
        Me.GridView1.OptionsCustomization.AllowColumnMoving = False
        Me.GridView1.OptionsCustomization.AllowFilter = False
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.SimpleButton2)
        Me.Panel1.Controls.Add(Me.SimpleButton1)
        Me.Panel1.Controls.Add(Me.sbReinitialiser)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 468)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1097, 40)
        Me.Panel1.TabIndex = 1
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButton2.Location = New System.Drawing.Point(998, 6)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(87, 26)
        Me.SimpleButton2.TabIndex = 1002
        Me.SimpleButton2.Text = "Quitter"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton1.Image = My.Resources.Resources.check2
        Me.SimpleButton1.Location = New System.Drawing.Point(801, 6)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(111, 26)
        Me.SimpleButton1.TabIndex = 1001
        Me.SimpleButton1.Text = "Valider format"
        '
        'sbReinitialiser
        '
        Me.sbReinitialiser.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbReinitialiser.Image = My.Resources.Resources.undo
        Me.sbReinitialiser.Location = New System.Drawing.Point(706, 6)
        Me.sbReinitialiser.Name = "sbReinitialiser"
        Me.sbReinitialiser.Size = New System.Drawing.Size(89, 26)
        Me.sbReinitialiser.TabIndex = 1000
        Me.sbReinitialiser.Text = "Réinitialiser"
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
        Me.LabelControl4.Size = New System.Drawing.Size(1097, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(918, 6)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(64, 26)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        '
        'GroupBox10
        '
        Me.GroupBox10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox10.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox10.Appearance.Options.UseBackColor = True
        Me.GroupBox10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBox10.Controls.Add(Me.chkPresenceLigneEntete)
        Me.GroupBox10.Controls.Add(Me.sbDefinir)
        Me.GroupBox10.Controls.Add(Me.chkLargeurFixe)
        Me.GroupBox10.Controls.Add(Me.chkAvecSeparateurs)
        Me.GroupBox10.Controls.Add(Me.cbSeparateurDeDonnees)
        Me.GroupBox10.Controls.Add(Me.txtIndicateurCredit)
        Me.GroupBox10.Controls.Add(Me.Label5)
        Me.GroupBox10.Controls.Add(Me.txtIndicateurDebit)
        Me.GroupBox10.Controls.Add(Me.Label4)
        Me.GroupBox10.Controls.Add(Me.txtFormatDate)
        Me.GroupBox10.Controls.Add(Me.Label1)
        Me.GroupBox10.Controls.Add(Me.LabelControl3)
        Me.GroupBox10.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(1073, 95)
        Me.GroupBox10.TabIndex = 3
        '
        'chkPresenceLigneEntete
        '
        Me.chkPresenceLigneEntete.Location = New System.Drawing.Point(703, 24)
        Me.chkPresenceLigneEntete.Name = "chkPresenceLigneEntete"
        Me.chkPresenceLigneEntete.Properties.Caption = "Présence d'une ligne d'entête"
        Me.chkPresenceLigneEntete.Size = New System.Drawing.Size(259, 19)
        Me.chkPresenceLigneEntete.TabIndex = 1014
        Me.chkPresenceLigneEntete.TabStop = False
        '
        'sbDefinir
        '
        Me.sbDefinir.Enabled = False
        Me.sbDefinir.Location = New System.Drawing.Point(151, 59)
        Me.sbDefinir.Name = "sbDefinir"
        Me.sbDefinir.Size = New System.Drawing.Size(75, 23)
        Me.sbDefinir.TabIndex = 1013
        Me.sbDefinir.Text = "Définir ..."
        '
        'chkLargeurFixe
        '
        Me.chkLargeurFixe.Location = New System.Drawing.Point(11, 60)
        Me.chkLargeurFixe.Name = "chkLargeurFixe"
        Me.chkLargeurFixe.Properties.Caption = "Champs de largeur fixe"
        Me.chkLargeurFixe.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chkLargeurFixe.Properties.RadioGroupIndex = 1
        Me.chkLargeurFixe.Size = New System.Drawing.Size(134, 19)
        Me.chkLargeurFixe.TabIndex = 1012
        Me.chkLargeurFixe.TabStop = False
        '
        'chkAvecSeparateurs
        '
        Me.chkAvecSeparateurs.EditValue = True
        Me.chkAvecSeparateurs.Location = New System.Drawing.Point(11, 27)
        Me.chkAvecSeparateurs.Name = "chkAvecSeparateurs"
        Me.chkAvecSeparateurs.Properties.Caption = "Avec Séparateur :"
        Me.chkAvecSeparateurs.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chkAvecSeparateurs.Properties.RadioGroupIndex = 1
        Me.chkAvecSeparateurs.Size = New System.Drawing.Size(114, 19)
        Me.chkAvecSeparateurs.TabIndex = 1011
        '
        'cbSeparateurDeDonnees
        '
        Me.cbSeparateurDeDonnees.EditValue = "Point virgule"
        Me.cbSeparateurDeDonnees.Location = New System.Drawing.Point(131, 27)
        Me.cbSeparateurDeDonnees.Name = "cbSeparateurDeDonnees"
        Me.cbSeparateurDeDonnees.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbSeparateurDeDonnees.Properties.Items.AddRange(New Object() {"Point virgule", "Tabulation", "Virgule", "Espace"})
        Me.cbSeparateurDeDonnees.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbSeparateurDeDonnees.Size = New System.Drawing.Size(95, 20)
        Me.cbSeparateurDeDonnees.TabIndex = 1010
        '
        'txtIndicateurCredit
        '
        Me.txtIndicateurCredit.EditValue = "C"
        Me.txtIndicateurCredit.Location = New System.Drawing.Point(627, 57)
        Me.txtIndicateurCredit.Name = "txtIndicateurCredit"
        Me.txtIndicateurCredit.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIndicateurCredit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIndicateurCredit.Size = New System.Drawing.Size(36, 20)
        Me.txtIndicateurCredit.TabIndex = 1007
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(494, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 13)
        Me.Label5.TabIndex = 1006
        Me.Label5.Text = "Indicateur Crédit :"
        '
        'txtIndicateurDebit
        '
        Me.txtIndicateurDebit.EditValue = "D"
        Me.txtIndicateurDebit.Location = New System.Drawing.Point(627, 24)
        Me.txtIndicateurDebit.Name = "txtIndicateurDebit"
        Me.txtIndicateurDebit.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIndicateurDebit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIndicateurDebit.Size = New System.Drawing.Size(36, 20)
        Me.txtIndicateurDebit.TabIndex = 1005
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(494, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 13)
        Me.Label4.TabIndex = 1004
        Me.Label4.Text = "Indicateur Débit :"
        '
        'txtFormatDate
        '
        Me.txtFormatDate.EditValue = "jjmmaaaa"
        Me.txtFormatDate.Location = New System.Drawing.Point(366, 27)
        Me.txtFormatDate.Name = "txtFormatDate"
        Me.txtFormatDate.Size = New System.Drawing.Size(66, 20)
        Me.txtFormatDate.TabIndex = 1001
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(272, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 1000
        Me.Label1.Text = "Format de date :"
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
        Me.LabelControl3.Size = New System.Drawing.Size(1073, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Paramètres généraux"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.lblEtatFichier)
        Me.PanelControl1.Controls.Add(Me.btnRefresh)
        Me.PanelControl1.Controls.Add(Me.Label3)
        Me.PanelControl1.Controls.Add(Me.btnCheminFichierSoucre)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 113)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1073, 349)
        Me.PanelControl1.TabIndex = 4
        '
        'lblEtatFichier
        '
        Me.lblEtatFichier.AutoSize = True
        Me.lblEtatFichier.Location = New System.Drawing.Point(531, 24)
        Me.lblEtatFichier.Name = "lblEtatFichier"
        Me.lblEtatFichier.Size = New System.Drawing.Size(0, 13)
        Me.lblEtatFichier.TabIndex = 1015
        '
        'btnRefresh
        '
        Me.btnRefresh.Image = My.Resources.Resources.refresh___16px
        Me.btnRefresh.Location = New System.Drawing.Point(500, 18)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(25, 25)
        Me.btnRefresh.TabIndex = 1014
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 13)
        Me.Label3.TabIndex = 1001
        Me.Label3.Text = "Fichier source :"
        '
        'btnCheminFichierSoucre
        '
        Me.btnCheminFichierSoucre.Location = New System.Drawing.Point(143, 21)
        Me.btnCheminFichierSoucre.Name = "btnCheminFichierSoucre"
        Me.btnCheminFichierSoucre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnCheminFichierSoucre.Size = New System.Drawing.Size(351, 20)
        Me.btnCheminFichierSoucre.TabIndex = 1000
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
        Me.LabelControl1.Size = New System.Drawing.Size(1073, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Fichier d'exemple"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsAjouterColonneVide, Me.tsSupprimerLaColonne, Me.tsNonAttribuee, Me.ToolStripSeparator1, Me.tsCommentaire, Me.tsCompte, Me.tsDateDOperation, Me.tsDateDeValeur, Me.tsDebitCredit, Me.tsDevise, Me.tsLibelle, Me.tsMontant, Me.tsMontantCredit, Me.tsMontantDebit, Me.tsNumeroPiece, Me.tsReference, Me.tsTypeOperation})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(194, 362)
        '
        'tsAjouterColonneVide
        '
        Me.tsAjouterColonneVide.Name = "tsAjouterColonneVide"
        Me.tsAjouterColonneVide.Size = New System.Drawing.Size(193, 22)
        Me.tsAjouterColonneVide.Text = "Ajouter une colonne"
        '
        'tsSupprimerLaColonne
        '
        Me.tsSupprimerLaColonne.Name = "tsSupprimerLaColonne"
        Me.tsSupprimerLaColonne.Size = New System.Drawing.Size(193, 22)
        Me.tsSupprimerLaColonne.Text = "Supprimer la colonne"
        '
        'tsNonAttribuee
        '
        Me.tsNonAttribuee.Name = "tsNonAttribuee"
        Me.tsNonAttribuee.Size = New System.Drawing.Size(193, 22)
        Me.tsNonAttribuee.Text = "Colonne non attribuée"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(190, 6)
        '
        'tsCommentaire
        '
        Me.tsCommentaire.Name = "tsCommentaire"
        Me.tsCommentaire.Size = New System.Drawing.Size(193, 22)
        Me.tsCommentaire.Text = "Commentaire"
        '
        'tsCompte
        '
        Me.tsCompte.Name = "tsCompte"
        Me.tsCompte.Size = New System.Drawing.Size(193, 22)
        Me.tsCompte.Text = "Compte"
        '
        'tsDateDOperation
        '
        Me.tsDateDOperation.Name = "tsDateDOperation"
        Me.tsDateDOperation.Size = New System.Drawing.Size(193, 22)
        Me.tsDateDOperation.Text = "Date d'opération"
        '
        'tsDateDeValeur
        '
        Me.tsDateDeValeur.Name = "tsDateDeValeur"
        Me.tsDateDeValeur.Size = New System.Drawing.Size(193, 22)
        Me.tsDateDeValeur.Text = "Date de valeur"
        '
        'tsDebitCredit
        '
        Me.tsDebitCredit.Name = "tsDebitCredit"
        Me.tsDebitCredit.Size = New System.Drawing.Size(193, 22)
        Me.tsDebitCredit.Text = "Débit/Crédit"
        '
        'tsDevise
        '
        Me.tsDevise.Name = "tsDevise"
        Me.tsDevise.Size = New System.Drawing.Size(193, 22)
        Me.tsDevise.Text = "Devise"
        '
        'tsLibelle
        '
        Me.tsLibelle.Name = "tsLibelle"
        Me.tsLibelle.Size = New System.Drawing.Size(193, 22)
        Me.tsLibelle.Text = "Libellé"
        '
        'tsMontant
        '
        Me.tsMontant.Name = "tsMontant"
        Me.tsMontant.Size = New System.Drawing.Size(193, 22)
        Me.tsMontant.Text = "Montant"
        '
        'tsMontantCredit
        '
        Me.tsMontantCredit.Name = "tsMontantCredit"
        Me.tsMontantCredit.Size = New System.Drawing.Size(193, 22)
        Me.tsMontantCredit.Text = "Montant en crédit"
        '
        'tsMontantDebit
        '
        Me.tsMontantDebit.Name = "tsMontantDebit"
        Me.tsMontantDebit.Size = New System.Drawing.Size(193, 22)
        Me.tsMontantDebit.Text = "Montant en Débit"
        '
        'tsNumeroPiece
        '
        Me.tsNumeroPiece.Name = "tsNumeroPiece"
        Me.tsNumeroPiece.Size = New System.Drawing.Size(193, 22)
        Me.tsNumeroPiece.Text = "Numéro de pièce"
        '
        'tsReference
        '
        Me.tsReference.Name = "tsReference"
        Me.tsReference.Size = New System.Drawing.Size(193, 22)
        Me.tsReference.Text = "Référence"
        '
        'tsTypeOperation
        '
        Me.tsTypeOperation.Name = "tsTypeOperation"
        Me.tsTypeOperation.Size = New System.Drawing.Size(193, 22)
        Me.tsTypeOperation.Text = "Type d'opération"
        '
        'FormCustomisationIntegrationComptable
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1097, 508)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.Name = "FormCustomisationIntegrationComptable"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Intégration des écritures comptables : personnalisation du format"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.GroupBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.chkPresenceLigneEntete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLargeurFixe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAvecSeparateurs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbSeparateurDeDonnees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIndicateurCredit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIndicateurDebit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFormatDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.btnCheminFichierSoucre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupBox10 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFormatDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCheminFichierSoucre As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtIndicateurCredit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtIndicateurDebit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cbSeparateurDeDonnees As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents sbReinitialiser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsSupprimerLaColonne As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsCompte As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsCommentaire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsDateDOperation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsDebitCredit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsDevise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsLibelle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsMontant As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsMontantCredit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsMontantDebit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsNumeroPiece As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsReference As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsTypeOperation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsAjouterColonneVide As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbDefinir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkLargeurFixe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAvecSeparateurs As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPresenceLigneEntete As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tsNonAttribuee As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsDateDeValeur As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblEtatFichier As System.Windows.Forms.Label
End Class
