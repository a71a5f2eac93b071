Partial Class FormAjoutParCopierColler
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Windows Form Designer
    'Elle peut être modifiée à l'aide du Windows Form Designer.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAjoutParCopierColler))
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.RII = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.ImageCollectionConvertit = New DevExpress.Utils.ImageCollection
        Me.btnImporter = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.cboTypeImport = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip
        Me.CouperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CollerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SupprimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.btnReinit = New DevExpress.XtraEditors.SimpleButton
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip
        Me.cboColonne = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController
        Me.chkAfficherErreurs = New DevExpress.XtraEditors.CheckEdit
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton
        Me.btnSauv = New DevExpress.XtraEditors.SimpleButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.beCheminFichier = New DevExpress.XtraEditors.ButtonEdit
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.chkFormatDate = New DevExpress.XtraEditors.CheckEdit
        Me.txtFormatDate = New DevExpress.XtraEditors.TextEdit
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboSocieteImport = New DevExpress.XtraEditors.LookUpEdit
        Me.chkFormatSimplifie = New DevExpress.XtraEditors.CheckEdit
        Me.chkImportDepuisIE = New DevExpress.XtraEditors.CheckEdit
        Me.lblInformations = New DevExpress.XtraEditors.LabelControl
        Me.beCheminFichierDestination = New DevExpress.XtraEditors.ButtonEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.sbDemo = New DevExpress.XtraEditors.SimpleButton
        Me.lblBordureBase = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.bgwValidation = New System.ComponentModel.BackgroundWorker
        Me.ProgressBarControl1 = New DevExpress.XtraEditors.ProgressBarControl
        Me.bgwCreationFichier = New System.ComponentModel.BackgroundWorker
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RII, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollectionConvertit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTypeImport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.cboColonne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAfficherErreurs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.beCheminFichier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFormatDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFormatDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSocieteImport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFormatSimplifie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImportDepuisIE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.beCheminFichierDestination.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.AllowDrop = True
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(12, 167)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RII})
        Me.GridControl1.Size = New System.Drawing.Size(1177, 391)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.CopyToClipboardWithColumnHeaders = False
        Me.GridView1.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.Click
        Me.GridView1.OptionsCustomization.AllowColumnMoving = False
        Me.GridView1.OptionsCustomization.AllowFilter = False
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView1.OptionsCustomization.AllowSort = False
        Me.GridView1.OptionsFilter.AllowColumnMRUFilterList = False
        Me.GridView1.OptionsFilter.AllowFilterEditor = False
        Me.GridView1.OptionsFilter.AllowMRUFilterList = False
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'RII
        '
        Me.RII.AutoHeight = False
        Me.RII.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RII.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RII.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("0", 0, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("1", 1, 1)})
        Me.RII.LargeImages = Me.ImageCollectionConvertit
        Me.RII.Name = "RII"
        Me.RII.SmallImages = Me.ImageCollectionConvertit
        '
        'ImageCollectionConvertit
        '
        Me.ImageCollectionConvertit.ImageStream = CType(resources.GetObject("ImageCollectionConvertit.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollectionConvertit.Images.SetKeyName(0, "delete2.png")
        Me.ImageCollectionConvertit.Images.SetKeyName(1, "check2.png")
        '
        'btnImporter
        '
        Me.btnImporter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImporter.Appearance.Image = My.Resources.Resources.import1
        Me.btnImporter.Appearance.Options.UseImage = True
        Me.btnImporter.Image = My.Resources.Resources.import1
        Me.btnImporter.Location = New System.Drawing.Point(1083, 15)
        Me.btnImporter.Name = "btnImporter"
        Me.btnImporter.Size = New System.Drawing.Size(96, 23)
        Me.btnImporter.TabIndex = 1
        Me.btnImporter.Text = "Importer >>"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnuler.Image = My.Resources.Resources.delete21
        Me.btnAnnuler.Location = New System.Drawing.Point(981, 15)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(96, 23)
        Me.btnAnnuler.TabIndex = 2
        Me.btnAnnuler.Text = "Annuler"
        '
        'cboTypeImport
        '
        Me.cboTypeImport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTypeImport.EditValue = ""
        Me.cboTypeImport.Location = New System.Drawing.Point(167, 26)
        Me.cboTypeImport.Name = "cboTypeImport"
        Me.cboTypeImport.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTypeImport.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboTypeImport.Size = New System.Drawing.Size(367, 20)
        Me.cboTypeImport.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Type de données à importer : "
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CouperToolStripMenuItem, Me.CopierToolStripMenuItem, Me.CollerToolStripMenuItem, Me.SupprimerToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(181, 92)
        '
        'CouperToolStripMenuItem
        '
        Me.CouperToolStripMenuItem.Image = My.Resources.Resources.cut
        Me.CouperToolStripMenuItem.Name = "CouperToolStripMenuItem"
        Me.CouperToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.CouperToolStripMenuItem.Text = "Couper"
        '
        'CopierToolStripMenuItem
        '
        Me.CopierToolStripMenuItem.Image = My.Resources.Resources.paste
        Me.CopierToolStripMenuItem.Name = "CopierToolStripMenuItem"
        Me.CopierToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.CopierToolStripMenuItem.Text = "Copier"
        '
        'CollerToolStripMenuItem
        '
        Me.CollerToolStripMenuItem.Image = CType(resources.GetObject("CollerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CollerToolStripMenuItem.Name = "CollerToolStripMenuItem"
        Me.CollerToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.CollerToolStripMenuItem.Text = "Coller"
        '
        'SupprimerToolStripMenuItem
        '
        Me.SupprimerToolStripMenuItem.Image = My.Resources.Resources.delete2
        Me.SupprimerToolStripMenuItem.Name = "SupprimerToolStripMenuItem"
        Me.SupprimerToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SupprimerToolStripMenuItem.Text = "Supprimer les lignes"
        '
        'btnReinit
        '
        Me.btnReinit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReinit.Image = My.Resources.Resources.undo
        Me.btnReinit.Location = New System.Drawing.Point(879, 15)
        Me.btnReinit.Name = "btnReinit"
        Me.btnReinit.Size = New System.Drawing.Size(96, 23)
        Me.btnReinit.TabIndex = 5
        Me.btnReinit.Text = "Réinitialiser"
        Me.btnReinit.ToolTip = "Réinitialise la grille"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(61, 4)
        '
        'cboColonne
        '
        Me.cboColonne.Location = New System.Drawing.Point(134, 102)
        Me.cboColonne.Name = "cboColonne"
        Me.cboColonne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColonne.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboColonne.Size = New System.Drawing.Size(165, 19)
        Me.cboColonne.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 105)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Ajouter une colonne :"
        '
        'ToolTipController1
        '
        Me.ToolTipController1.AutoPopDelay = 2000
        '
        'chkAfficherErreurs
        '
        Me.chkAfficherErreurs.Location = New System.Drawing.Point(10, 13)
        Me.chkAfficherErreurs.Name = "chkAfficherErreurs"
        Me.chkAfficherErreurs.Properties.Caption = "Afficher uniquement les erreurs"
        Me.chkAfficherErreurs.Size = New System.Drawing.Size(174, 18)
        Me.chkAfficherErreurs.TabIndex = 9
        '
        'btnValider
        '
        Me.btnValider.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnValider.Image = My.Resources.Resources.check2
        Me.btnValider.Location = New System.Drawing.Point(777, 15)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(96, 23)
        Me.btnValider.TabIndex = 11
        Me.btnValider.Text = "Valider"
        Me.btnValider.ToolTip = "Valide les enregistrements avant création du fichier d'import"
        '
        'btnSauv
        '
        Me.btnSauv.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSauv.Image = My.Resources.Resources.disk_blue
        Me.btnSauv.Location = New System.Drawing.Point(662, 15)
        Me.btnSauv.Name = "btnSauv"
        Me.btnSauv.Size = New System.Drawing.Size(109, 23)
        Me.btnSauv.TabIndex = 12
        Me.btnSauv.Text = "Sauvegarder"
        Me.btnSauv.ToolTip = "Sauvegarde le format d'importation"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Fichier source :"
        '
        'beCheminFichier
        '
        Me.beCheminFichier.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.beCheminFichier.Location = New System.Drawing.Point(167, 76)
        Me.beCheminFichier.Name = "beCheminFichier"
        Me.beCheminFichier.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.beCheminFichier.Size = New System.Drawing.Size(439, 20)
        Me.beCheminFichier.TabIndex = 14
        '
        'OpenFileDialog1
        '
        '
        'chkFormatDate
        '
        Me.chkFormatDate.Location = New System.Drawing.Point(18, 76)
        Me.chkFormatDate.Name = "chkFormatDate"
        Me.chkFormatDate.Properties.Caption = "Date personnalisée :"
        Me.chkFormatDate.Size = New System.Drawing.Size(126, 18)
        Me.chkFormatDate.TabIndex = 15
        '
        'txtFormatDate
        '
        Me.txtFormatDate.EditValue = "jj/mm/aaaa"
        Me.txtFormatDate.Enabled = False
        Me.txtFormatDate.Location = New System.Drawing.Point(150, 76)
        Me.txtFormatDate.Name = "txtFormatDate"
        Me.txtFormatDate.Size = New System.Drawing.Size(100, 20)
        Me.txtFormatDate.TabIndex = 16
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Société :"
        '
        'cboSocieteImport
        '
        Me.cboSocieteImport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboSocieteImport.Location = New System.Drawing.Point(167, 50)
        Me.cboSocieteImport.Name = "cboSocieteImport"
        Me.cboSocieteImport.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSocieteImport.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SOC_CODE", "SOC_CODE", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SOC_NOM", "SOC_NOM")})
        Me.cboSocieteImport.Properties.NullText = ""
        Me.cboSocieteImport.Properties.ShowHeader = False
        Me.cboSocieteImport.Size = New System.Drawing.Size(470, 20)
        Me.cboSocieteImport.TabIndex = 21
        '
        'chkFormatSimplifie
        '
        Me.chkFormatSimplifie.Location = New System.Drawing.Point(18, 26)
        Me.chkFormatSimplifie.Name = "chkFormatSimplifie"
        Me.chkFormatSimplifie.Properties.Caption = "Format simplifié"
        Me.chkFormatSimplifie.Size = New System.Drawing.Size(126, 18)
        Me.chkFormatSimplifie.TabIndex = 22
        '
        'chkImportDepuisIE
        '
        Me.chkImportDepuisIE.Location = New System.Drawing.Point(18, 51)
        Me.chkImportDepuisIE.Name = "chkImportDepuisIE"
        Me.chkImportDepuisIE.Properties.Caption = "Import depuis Internet Explorer"
        Me.chkImportDepuisIE.Size = New System.Drawing.Size(190, 18)
        Me.chkImportDepuisIE.TabIndex = 23
        '
        'lblInformations
        '
        Me.lblInformations.Location = New System.Drawing.Point(210, 16)
        Me.lblInformations.Name = "lblInformations"
        Me.lblInformations.Size = New System.Drawing.Size(63, 13)
        Me.lblInformations.TabIndex = 27
        Me.lblInformations.Text = "0 information"
        '
        'beCheminFichierDestination
        '
        Me.beCheminFichierDestination.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.beCheminFichierDestination.Location = New System.Drawing.Point(167, 102)
        Me.beCheminFichierDestination.Name = "beCheminFichierDestination"
        Me.beCheminFichierDestination.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.beCheminFichierDestination.Size = New System.Drawing.Size(470, 20)
        Me.beCheminFichierDestination.TabIndex = 113
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 105)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 13)
        Me.Label5.TabIndex = 112
        Me.Label5.Text = "Fichier destination :"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton1.Image = My.Resources.Resources.refresh
        Me.SimpleButton1.Location = New System.Drawing.Point(611, 73)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(25, 24)
        Me.SimpleButton1.TabIndex = 15
        '
        'GroupControl2
        '
        Me.GroupControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl2.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.Appearance.Options.UseBorderColor = True
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupControl2.Controls.Add(Me.beCheminFichierDestination)
        Me.GroupControl2.Controls.Add(Me.cboTypeImport)
        Me.GroupControl2.Controls.Add(Me.Label5)
        Me.GroupControl2.Controls.Add(Me.Label1)
        Me.GroupControl2.Controls.Add(Me.Label4)
        Me.GroupControl2.Controls.Add(Me.cboSocieteImport)
        Me.GroupControl2.Controls.Add(Me.beCheminFichier)
        Me.GroupControl2.Controls.Add(Me.SimpleButton1)
        Me.GroupControl2.Controls.Add(Me.Label3)
        Me.GroupControl2.Location = New System.Drawing.Point(12, 16)
        Me.GroupControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GroupControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(649, 134)
        Me.GroupControl2.TabIndex = 29
        Me.GroupControl2.Text = "Paramètres d'entrée"
        '
        'GroupControl3
        '
        Me.GroupControl3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl3.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.Appearance.Options.UseBorderColor = True
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupControl3.Controls.Add(Me.chkFormatSimplifie)
        Me.GroupControl3.Controls.Add(Me.txtFormatDate)
        Me.GroupControl3.Controls.Add(Me.chkFormatDate)
        Me.GroupControl3.Controls.Add(Me.cboColonne)
        Me.GroupControl3.Controls.Add(Me.Label2)
        Me.GroupControl3.Controls.Add(Me.chkImportDepuisIE)
        Me.GroupControl3.Location = New System.Drawing.Point(667, 16)
        Me.GroupControl3.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GroupControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(522, 134)
        Me.GroupControl3.TabIndex = 29
        Me.GroupControl3.Text = "Options"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.sbDemo)
        Me.PanelControl1.Controls.Add(Me.lblBordureBase)
        Me.PanelControl1.Controls.Add(Me.btnImporter)
        Me.PanelControl1.Controls.Add(Me.btnReinit)
        Me.PanelControl1.Controls.Add(Me.btnAnnuler)
        Me.PanelControl1.Controls.Add(Me.btnValider)
        Me.PanelControl1.Controls.Add(Me.btnSauv)
        Me.PanelControl1.Controls.Add(Me.lblInformations)
        Me.PanelControl1.Controls.Add(Me.chkAfficherErreurs)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 565)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1201, 49)
        Me.PanelControl1.TabIndex = 30
        '
        'sbDemo
        '
        Me.sbDemo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbDemo.Image = CType(resources.GetObject("sbDemo.Image"), System.Drawing.Image)
        Me.sbDemo.Location = New System.Drawing.Point(547, 15)
        Me.sbDemo.Name = "sbDemo"
        Me.sbDemo.Size = New System.Drawing.Size(109, 23)
        Me.sbDemo.TabIndex = 111
        Me.sbDemo.Text = "Démo"
        Me.sbDemo.ToolTip = "Génère des données de démonstration"
        '
        'lblBordureBase
        '
        Me.lblBordureBase.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblBordureBase.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBordureBase.LineVisible = True
        Me.lblBordureBase.Location = New System.Drawing.Point(0, 0)
        Me.lblBordureBase.Margin = New System.Windows.Forms.Padding(0)
        Me.lblBordureBase.Name = "lblBordureBase"
        Me.lblBordureBase.Size = New System.Drawing.Size(1201, 3)
        Me.lblBordureBase.TabIndex = 110
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Controls.Add(Me.GroupControl3)
        Me.PanelControl2.Controls.Add(Me.GroupControl2)
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1196, 161)
        Me.PanelControl2.TabIndex = 31
        '
        'LabelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 151)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(1196, 10)
        Me.LabelControl1.TabIndex = 111
        '
        'bgwValidation
        '
        Me.bgwValidation.WorkerReportsProgress = True
        Me.bgwValidation.WorkerSupportsCancellation = True
        '
        'ProgressBarControl1
        '
        Me.ProgressBarControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarControl1.EditValue = "0"
        Me.ProgressBarControl1.Location = New System.Drawing.Point(12, 160)
        Me.ProgressBarControl1.Name = "ProgressBarControl1"
        Me.ProgressBarControl1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ProgressBarControl1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.ProgressBarControl1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.ProgressBarControl1.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid
        Me.ProgressBarControl1.Size = New System.Drawing.Size(1177, 5)
        Me.ProgressBarControl1.TabIndex = 32
        '
        'bgwCreationFichier
        '
        Me.bgwCreationFichier.WorkerReportsProgress = True
        Me.bgwCreationFichier.WorkerSupportsCancellation = True
        '
        'FormAjoutParCopierColler
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1201, 614)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.ProgressBarControl1)
        Me.Controls.Add(Me.GridControl1)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(932, 500)
        Me.Name = "FormAjoutParCopierColler"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import par Copier/Coller"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RII, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollectionConvertit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTypeImport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.cboColonne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAfficherErreurs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.beCheminFichier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFormatDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFormatDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSocieteImport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFormatSimplifie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImportDepuisIE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.beCheminFichierDestination.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
