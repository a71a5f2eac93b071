<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class FormExportEcritures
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

    Friend WithEvents sbExporter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cboCompteExport As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cboSocieteExport As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lbCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEcrituresRelevesDu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sbReleveFinJourSuivant As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbReleveDebutJourSuivant As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbReleveFinJourPrecedent As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbReleveDebutJourPrecedent As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dateFinReleve As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dateDebutReleve As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lbEcrRel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkDateValeur As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDateOpe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkInferieurStrict As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSuperieurStrict As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnReinit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbExclure As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colValidation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateDebutReleve As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateFinReleve As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSoldeDebutReleve As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSoldeFinReleve As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLibelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReference As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMontant As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ImageCollectionConvertit As DevExpress.Utils.ImageCollection
    Friend WithEvents colDateOperation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateValeur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkMasquerEcrituresNonIncluses As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colSoldeDebutApresRecalcul As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkExporterEcrituresPrevisionnelles As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkExporterEcrituresRealisees As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents sbInclure As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colCompte As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSociete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSoldeFinApresRecalcul As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblSoldeFinApresRecalcul As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSoldeDebutApresRecalcul As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSoldeFin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSoldeDebut As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNombreEcrituresIncluses As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colEcrNum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RII As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents beCheminExport As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MarqueeProgressBarControl1 As DevExpress.XtraEditors.MarqueeProgressBarControl
    Friend WithEvents chkExporterEcrituresComplementaires As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkEcrituresAjouterSoldes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkRecalculerSoldes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colRelNum As DevExpress.XtraGrid.Columns.GridColumn
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormExportEcritures))
        Me.RII = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.ImageCollectionConvertit = New DevExpress.Utils.ImageCollection(Me.components)
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.lblSoldeFinApresRecalcul = New DevExpress.XtraEditors.LabelControl
        Me.lblSoldeDebutApresRecalcul = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.lblSoldeFin = New DevExpress.XtraEditors.LabelControl
        Me.lblSoldeDebut = New DevExpress.XtraEditors.LabelControl
        Me.sbExporter = New DevExpress.XtraEditors.SimpleButton
        Me.lblNombreEcrituresIncluses = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colValidation = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDateDebutReleve = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDateFinReleve = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSoldeDebutReleve = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSoldeFinReleve = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLibelle = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colReference = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMontant = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDateOperation = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDateValeur = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSoldeDebutApresRecalcul = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSoldeFinApresRecalcul = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCompte = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSociete = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colEcrNum = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colRelNum = New DevExpress.XtraGrid.Columns.GridColumn
        Me.cboCompteExport = New DevExpress.XtraEditors.LookUpEdit
        Me.cboSocieteExport = New DevExpress.XtraEditors.LookUpEdit
        Me.lbCompte = New DevExpress.XtraEditors.LabelControl
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        Me.lblEcrituresRelevesDu = New DevExpress.XtraEditors.LabelControl
        Me.sbReleveFinJourSuivant = New DevExpress.XtraEditors.SimpleButton
        Me.sbReleveDebutJourSuivant = New DevExpress.XtraEditors.SimpleButton
        Me.sbReleveFinJourPrecedent = New DevExpress.XtraEditors.SimpleButton
        Me.sbReleveDebutJourPrecedent = New DevExpress.XtraEditors.SimpleButton
        Me.dateFinReleve = New DevExpress.XtraEditors.DateEdit
        Me.dateDebutReleve = New DevExpress.XtraEditors.DateEdit
        Me.lbEcrRel = New DevExpress.XtraEditors.LabelControl
        Me.chkDateValeur = New DevExpress.XtraEditors.CheckEdit
        Me.chkDateOpe = New DevExpress.XtraEditors.CheckEdit
        Me.chkInferieurStrict = New DevExpress.XtraEditors.CheckEdit
        Me.chkSuperieurStrict = New DevExpress.XtraEditors.CheckEdit
        Me.btnReinit = New DevExpress.XtraEditors.SimpleButton
        Me.sbExclure = New DevExpress.XtraEditors.SimpleButton
        Me.chkMasquerEcrituresNonIncluses = New DevExpress.XtraEditors.CheckEdit
        Me.chkExporterEcrituresPrevisionnelles = New DevExpress.XtraEditors.CheckEdit
        Me.chkExporterEcrituresRealisees = New DevExpress.XtraEditors.CheckEdit
        Me.sbInclure = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.beCheminExport = New DevExpress.XtraEditors.ButtonEdit
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.MarqueeProgressBarControl1 = New DevExpress.XtraEditors.MarqueeProgressBarControl
        Me.chkExporterEcrituresComplementaires = New DevExpress.XtraEditors.CheckEdit
        Me.chkEcrituresAjouterSoldes = New DevExpress.XtraEditors.CheckEdit
        Me.chkRecalculerSoldes = New DevExpress.XtraEditors.CheckEdit
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.chkRelInclureRelevesApresDateFin = New DevExpress.XtraEditors.CheckEdit
        Me.chkRelInclureRelevesAvantDateDebut = New DevExpress.XtraEditors.CheckEdit
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.chkSeparerParMois = New DevExpress.XtraEditors.CheckEdit
        CType(Me.RII, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollectionConvertit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCompteExport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSocieteExport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateFinReleve.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateFinReleve.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateDebutReleve.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateDebutReleve.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDateValeur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDateOpe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkInferieurStrict.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSuperieurStrict.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMasquerEcrituresNonIncluses.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExporterEcrituresPrevisionnelles.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExporterEcrituresRealisees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.beCheminExport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MarqueeProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExporterEcrituresComplementaires.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEcrituresAjouterSoldes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRecalculerSoldes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.chkRelInclureRelevesApresDateFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRelInclureRelevesAvantDateDebut.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.chkSeparerParMois.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.LabelControl1)
        Me.Panel1.Controls.Add(Me.lblSoldeFinApresRecalcul)
        Me.Panel1.Controls.Add(Me.lblSoldeDebutApresRecalcul)
        Me.Panel1.Controls.Add(Me.LabelControl10)
        Me.Panel1.Controls.Add(Me.LabelControl11)
        Me.Panel1.Controls.Add(Me.lblSoldeFin)
        Me.Panel1.Controls.Add(Me.lblSoldeDebut)
        Me.Panel1.Controls.Add(Me.sbExporter)
        Me.Panel1.Controls.Add(Me.lblNombreEcrituresIncluses)
        Me.Panel1.Controls.Add(Me.LabelControl15)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Controls.Add(Me.LabelControl16)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 569)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1167, 92)
        Me.Panel1.TabIndex = 49
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Location = New System.Drawing.Point(12, 10)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(135, 13)
        Me.LabelControl1.TabIndex = 74
        Me.LabelControl1.Text = "Pour le compte sélectionné :"
        '
        'lblSoldeFinApresRecalcul
        '
        Me.lblSoldeFinApresRecalcul.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSoldeFinApresRecalcul.Location = New System.Drawing.Point(388, 67)
        Me.lblSoldeFinApresRecalcul.Name = "lblSoldeFinApresRecalcul"
        Me.lblSoldeFinApresRecalcul.Size = New System.Drawing.Size(42, 13)
        Me.lblSoldeFinApresRecalcul.TabIndex = 73
        Me.lblSoldeFinApresRecalcul.Text = "10 000 €"
        '
        'lblSoldeDebutApresRecalcul
        '
        Me.lblSoldeDebutApresRecalcul.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSoldeDebutApresRecalcul.Location = New System.Drawing.Point(166, 67)
        Me.lblSoldeDebutApresRecalcul.Name = "lblSoldeDebutApresRecalcul"
        Me.lblSoldeDebutApresRecalcul.Size = New System.Drawing.Size(42, 13)
        Me.lblSoldeDebutApresRecalcul.TabIndex = 72
        Me.lblSoldeDebutApresRecalcul.Text = "10 000 €"
        '
        'LabelControl10
        '
        Me.LabelControl10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl10.Location = New System.Drawing.Point(244, 67)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(117, 13)
        Me.LabelControl10.TabIndex = 71
        Me.LabelControl10.Text = "Solde fin après recalcul :"
        '
        'LabelControl11
        '
        Me.LabelControl11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl11.Location = New System.Drawing.Point(12, 67)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(148, 13)
        Me.LabelControl11.TabIndex = 70
        Me.LabelControl11.Text = "Solde de début après recalcul :"
        '
        'lblSoldeFin
        '
        Me.lblSoldeFin.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSoldeFin.Location = New System.Drawing.Point(388, 48)
        Me.lblSoldeFin.Name = "lblSoldeFin"
        Me.lblSoldeFin.Size = New System.Drawing.Size(42, 13)
        Me.lblSoldeFin.TabIndex = 69
        Me.lblSoldeFin.Text = "10 000 €"
        '
        'lblSoldeDebut
        '
        Me.lblSoldeDebut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSoldeDebut.Location = New System.Drawing.Point(166, 48)
        Me.lblSoldeDebut.Name = "lblSoldeDebut"
        Me.lblSoldeDebut.Size = New System.Drawing.Size(42, 13)
        Me.lblSoldeDebut.TabIndex = 68
        Me.lblSoldeDebut.Text = "10 000 €"
        '
        'sbExporter
        '
        Me.sbExporter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbExporter.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.sbExporter.Location = New System.Drawing.Point(999, 55)
        Me.sbExporter.Name = "sbExporter"
        Me.sbExporter.Size = New System.Drawing.Size(75, 25)
        Me.sbExporter.TabIndex = 8
        Me.sbExporter.Text = "Exporter"
        '
        'lblNombreEcrituresIncluses
        '
        Me.lblNombreEcrituresIncluses.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNombreEcrituresIncluses.Location = New System.Drawing.Point(12, 29)
        Me.lblNombreEcrituresIncluses.Name = "lblNombreEcrituresIncluses"
        Me.lblNombreEcrituresIncluses.Size = New System.Drawing.Size(97, 13)
        Me.lblNombreEcrituresIncluses.TabIndex = 67
        Me.lblNombreEcrituresIncluses.Text = "30 écritures incluses"
        '
        'LabelControl15
        '
        Me.LabelControl15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl15.Location = New System.Drawing.Point(244, 48)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl15.TabIndex = 66
        Me.LabelControl15.Text = "Solde de fin :"
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(1080, 55)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(75, 25)
        Me.btnQuitter.TabIndex = 7
        Me.btnQuitter.Text = "Quitter"
        '
        'LabelControl16
        '
        Me.LabelControl16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl16.Location = New System.Drawing.Point(13, 48)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl16.TabIndex = 65
        Me.LabelControl16.Text = "Solde de début :"
        '
        'GridControl1
        '
        Me.GridControl1.AllowDrop = True
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(12, 243)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1143, 295)
        Me.GridControl1.TabIndex = 50
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colValidation, Me.colDateDebutReleve, Me.colDateFinReleve, Me.colSoldeDebutReleve, Me.colSoldeFinReleve, Me.colLibelle, Me.colReference, Me.colMontant, Me.colDateOperation, Me.colDateValeur, Me.colSoldeDebutApresRecalcul, Me.colSoldeFinApresRecalcul, Me.colCompte, Me.colSociete, Me.colEcrNum, Me.colRelNum})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupCount = 2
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
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colSociete, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colRelNum, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colCompte, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colValidation
        '
        Me.colValidation.Caption = "Inclus"
        Me.colValidation.ColumnEdit = Me.RII
        Me.colValidation.FieldName = "INCLUS"
        Me.colValidation.Name = "colValidation"
        Me.colValidation.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        Me.colValidation.Visible = True
        Me.colValidation.VisibleIndex = 0
        Me.colValidation.Width = 58
        '
        'colDateDebutReleve
        '
        Me.colDateDebutReleve.Caption = "Date Début"
        Me.colDateDebutReleve.FieldName = "REL_DATE_DEBUT"
        Me.colDateDebutReleve.Name = "colDateDebutReleve"
        Me.colDateDebutReleve.Visible = True
        Me.colDateDebutReleve.VisibleIndex = 10
        Me.colDateDebutReleve.Width = 73
        '
        'colDateFinReleve
        '
        Me.colDateFinReleve.Caption = "Date Fin"
        Me.colDateFinReleve.FieldName = "REL_DATE_FIN"
        Me.colDateFinReleve.Name = "colDateFinReleve"
        Me.colDateFinReleve.Visible = True
        Me.colDateFinReleve.VisibleIndex = 11
        Me.colDateFinReleve.Width = 83
        '
        'colSoldeDebutReleve
        '
        Me.colSoldeDebutReleve.Caption = "Solde Début"
        Me.colSoldeDebutReleve.DisplayFormat.FormatString = "c"
        Me.colSoldeDebutReleve.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colSoldeDebutReleve.FieldName = "REL_SOLDE_DEBUT"
        Me.colSoldeDebutReleve.Name = "colSoldeDebutReleve"
        Me.colSoldeDebutReleve.Visible = True
        Me.colSoldeDebutReleve.VisibleIndex = 6
        Me.colSoldeDebutReleve.Width = 87
        '
        'colSoldeFinReleve
        '
        Me.colSoldeFinReleve.Caption = "Solde Fin"
        Me.colSoldeFinReleve.DisplayFormat.FormatString = "c"
        Me.colSoldeFinReleve.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colSoldeFinReleve.FieldName = "REL_SOLDE_FIN"
        Me.colSoldeFinReleve.Name = "colSoldeFinReleve"
        Me.colSoldeFinReleve.Visible = True
        Me.colSoldeFinReleve.VisibleIndex = 7
        Me.colSoldeFinReleve.Width = 70
        '
        'colLibelle
        '
        Me.colLibelle.Caption = "Libellé"
        Me.colLibelle.FieldName = "ECR_LIBELLE"
        Me.colLibelle.Name = "colLibelle"
        Me.colLibelle.Visible = True
        Me.colLibelle.VisibleIndex = 3
        Me.colLibelle.Width = 108
        '
        'colReference
        '
        Me.colReference.Caption = "Référence"
        Me.colReference.FieldName = "ECR_REF"
        Me.colReference.Name = "colReference"
        Me.colReference.Visible = True
        Me.colReference.VisibleIndex = 4
        Me.colReference.Width = 120
        '
        'colMontant
        '
        Me.colMontant.Caption = "Montant Ecriture"
        Me.colMontant.DisplayFormat.FormatString = "c"
        Me.colMontant.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colMontant.FieldName = "ECR_MONTANT_TRANSMIS"
        Me.colMontant.Name = "colMontant"
        Me.colMontant.Visible = True
        Me.colMontant.VisibleIndex = 5
        Me.colMontant.Width = 122
        '
        'colDateOperation
        '
        Me.colDateOperation.Caption = "Date Opé."
        Me.colDateOperation.FieldName = "ECR_DATEOPE"
        Me.colDateOperation.Name = "colDateOperation"
        Me.colDateOperation.Visible = True
        Me.colDateOperation.VisibleIndex = 1
        Me.colDateOperation.Width = 83
        '
        'colDateValeur
        '
        Me.colDateValeur.Caption = "Date Valeur"
        Me.colDateValeur.FieldName = "ECR_DATEVAL"
        Me.colDateValeur.Name = "colDateValeur"
        Me.colDateValeur.Visible = True
        Me.colDateValeur.VisibleIndex = 2
        Me.colDateValeur.Width = 79
        '
        'colSoldeDebutApresRecalcul
        '
        Me.colSoldeDebutApresRecalcul.Caption = "Solde Début Recalculé"
        Me.colSoldeDebutApresRecalcul.DisplayFormat.FormatString = "c"
        Me.colSoldeDebutApresRecalcul.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colSoldeDebutApresRecalcul.FieldName = "REL_SOLDE_DEBUT_RECALCULE"
        Me.colSoldeDebutApresRecalcul.Name = "colSoldeDebutApresRecalcul"
        Me.colSoldeDebutApresRecalcul.Visible = True
        Me.colSoldeDebutApresRecalcul.VisibleIndex = 8
        Me.colSoldeDebutApresRecalcul.Width = 125
        '
        'colSoldeFinApresRecalcul
        '
        Me.colSoldeFinApresRecalcul.Caption = "Solde Fin Recalculé"
        Me.colSoldeFinApresRecalcul.DisplayFormat.FormatString = "c"
        Me.colSoldeFinApresRecalcul.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colSoldeFinApresRecalcul.FieldName = "REL_SOLDE_FIN_RECALCULE"
        Me.colSoldeFinApresRecalcul.Name = "colSoldeFinApresRecalcul"
        Me.colSoldeFinApresRecalcul.Visible = True
        Me.colSoldeFinApresRecalcul.VisibleIndex = 9
        Me.colSoldeFinApresRecalcul.Width = 114
        '
        'colCompte
        '
        Me.colCompte.Caption = "Compte"
        Me.colCompte.FieldName = "DOS_INTITULE"
        Me.colCompte.Name = "colCompte"
        Me.colCompte.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        '
        'colSociete
        '
        Me.colSociete.Caption = "Société"
        Me.colSociete.FieldName = "SOC_NOM"
        Me.colSociete.Name = "colSociete"
        Me.colSociete.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        '
        'colEcrNum
        '
        Me.colEcrNum.Caption = "EcrNum"
        Me.colEcrNum.FieldName = "ECR_NUM"
        Me.colEcrNum.Name = "colEcrNum"
        Me.colEcrNum.Visible = True
        Me.colEcrNum.VisibleIndex = 12
        '
        'colRelNum
        '
        Me.colRelNum.Caption = "Numéro de relevé"
        Me.colRelNum.FieldName = "REL_NUM"
        Me.colRelNum.Name = "colRelNum"
        Me.colRelNum.Visible = True
        Me.colRelNum.VisibleIndex = 13
        '
        'cboCompteExport
        '
        Me.cboCompteExport.EditValue = ""
        Me.cboCompteExport.Location = New System.Drawing.Point(146, 61)
        Me.cboCompteExport.Name = "cboCompteExport"
        Me.cboCompteExport.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCompteExport.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_CODE", "DOS_CODE", 78, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_INTITULE", "DOS_INTITULE", 82, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.cboCompteExport.Properties.NullText = ""
        Me.cboCompteExport.Properties.ShowHeader = False
        Me.cboCompteExport.Size = New System.Drawing.Size(247, 20)
        Me.cboCompteExport.TabIndex = 52
        '
        'cboSocieteExport
        '
        Me.cboSocieteExport.EditValue = ""
        Me.cboSocieteExport.Location = New System.Drawing.Point(146, 35)
        Me.cboSocieteExport.Name = "cboSocieteExport"
        Me.cboSocieteExport.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSocieteExport.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SOC_CODE", "SOC_CODE", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SOC_NOM", "SOC_NOM")})
        Me.cboSocieteExport.Properties.NullText = ""
        Me.cboSocieteExport.Properties.ShowHeader = False
        Me.cboSocieteExport.Size = New System.Drawing.Size(247, 20)
        Me.cboSocieteExport.TabIndex = 51
        '
        'lbCompte
        '
        Me.lbCompte.Location = New System.Drawing.Point(10, 64)
        Me.lbCompte.Name = "lbCompte"
        Me.lbCompte.Size = New System.Drawing.Size(44, 13)
        Me.lbCompte.TabIndex = 54
        Me.lbCompte.Text = "Compte :"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(9, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 13)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = "Société source de l'export :"
        '
        'lblEcrituresRelevesDu
        '
        Me.lblEcrituresRelevesDu.Location = New System.Drawing.Point(12, 103)
        Me.lblEcrituresRelevesDu.Name = "lblEcrituresRelevesDu"
        Me.lblEcrituresRelevesDu.Size = New System.Drawing.Size(60, 13)
        Me.lblEcrituresRelevesDu.TabIndex = 64
        Me.lblEcrituresRelevesDu.Text = "Relevés du :"
        '
        'sbReleveFinJourSuivant
        '
        Me.sbReleveFinJourSuivant.Location = New System.Drawing.Point(267, 126)
        Me.sbReleveFinJourSuivant.Name = "sbReleveFinJourSuivant"
        Me.sbReleveFinJourSuivant.Size = New System.Drawing.Size(16, 20)
        Me.sbReleveFinJourSuivant.TabIndex = 63
        Me.sbReleveFinJourSuivant.Text = ">"
        '
        'sbReleveDebutJourSuivant
        '
        Me.sbReleveDebutJourSuivant.Location = New System.Drawing.Point(267, 100)
        Me.sbReleveDebutJourSuivant.Name = "sbReleveDebutJourSuivant"
        Me.sbReleveDebutJourSuivant.Size = New System.Drawing.Size(16, 20)
        Me.sbReleveDebutJourSuivant.TabIndex = 62
        Me.sbReleveDebutJourSuivant.Text = ">"
        '
        'sbReleveFinJourPrecedent
        '
        Me.sbReleveFinJourPrecedent.Location = New System.Drawing.Point(145, 126)
        Me.sbReleveFinJourPrecedent.Name = "sbReleveFinJourPrecedent"
        Me.sbReleveFinJourPrecedent.Size = New System.Drawing.Size(16, 20)
        Me.sbReleveFinJourPrecedent.TabIndex = 61
        Me.sbReleveFinJourPrecedent.Text = "<"
        '
        'sbReleveDebutJourPrecedent
        '
        Me.sbReleveDebutJourPrecedent.Location = New System.Drawing.Point(145, 99)
        Me.sbReleveDebutJourPrecedent.Name = "sbReleveDebutJourPrecedent"
        Me.sbReleveDebutJourPrecedent.Size = New System.Drawing.Size(16, 20)
        Me.sbReleveDebutJourPrecedent.TabIndex = 60
        Me.sbReleveDebutJourPrecedent.Text = "<"
        '
        'dateFinReleve
        '
        Me.dateFinReleve.EditValue = Nothing
        Me.dateFinReleve.Location = New System.Drawing.Point(162, 126)
        Me.dateFinReleve.Name = "dateFinReleve"
        Me.dateFinReleve.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dateFinReleve.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dateFinReleve.Size = New System.Drawing.Size(104, 20)
        Me.dateFinReleve.TabIndex = 57
        Me.dateFinReleve.Tag = ""
        '
        'dateDebutReleve
        '
        Me.dateDebutReleve.EditValue = Nothing
        Me.dateDebutReleve.Location = New System.Drawing.Point(162, 100)
        Me.dateDebutReleve.Name = "dateDebutReleve"
        Me.dateDebutReleve.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dateDebutReleve.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dateDebutReleve.Size = New System.Drawing.Size(104, 20)
        Me.dateDebutReleve.TabIndex = 56
        Me.dateDebutReleve.Tag = ""
        '
        'lbEcrRel
        '
        Me.lbEcrRel.Location = New System.Drawing.Point(12, 129)
        Me.lbEcrRel.Name = "lbEcrRel"
        Me.lbEcrRel.Size = New System.Drawing.Size(19, 13)
        Me.lbEcrRel.TabIndex = 55
        Me.lbEcrRel.Text = "au :"
        '
        'chkDateValeur
        '
        Me.chkDateValeur.Location = New System.Drawing.Point(464, 208)
        Me.chkDateValeur.Name = "chkDateValeur"
        Me.chkDateValeur.Properties.Caption = "Se baser sur les dates de valeur"
        Me.chkDateValeur.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chkDateValeur.Properties.RadioGroupIndex = 83
        Me.chkDateValeur.Size = New System.Drawing.Size(182, 19)
        Me.chkDateValeur.TabIndex = 66
        Me.chkDateValeur.TabStop = False
        Me.chkDateValeur.Tag = "DateValeur"
        '
        'chkDateOpe
        '
        Me.chkDateOpe.EditValue = True
        Me.chkDateOpe.Location = New System.Drawing.Point(464, 183)
        Me.chkDateOpe.Name = "chkDateOpe"
        Me.chkDateOpe.Properties.Caption = "Se baser sur les dates d'opération"
        Me.chkDateOpe.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chkDateOpe.Properties.RadioGroupIndex = 83
        Me.chkDateOpe.Size = New System.Drawing.Size(194, 19)
        Me.chkDateOpe.TabIndex = 65
        Me.chkDateOpe.Tag = "DateOpe"
        '
        'chkInferieurStrict
        '
        Me.chkInferieurStrict.Location = New System.Drawing.Point(10, 183)
        Me.chkInferieurStrict.Name = "chkInferieurStrict"
        Me.chkInferieurStrict.Properties.Caption = "Les écritures s'arrêtent strictement avant la date de fin"
        Me.chkInferieurStrict.Size = New System.Drawing.Size(383, 19)
        Me.chkInferieurStrict.TabIndex = 68
        Me.chkInferieurStrict.TabStop = False
        Me.chkInferieurStrict.Tag = "InferieurStrict"
        '
        'chkSuperieurStrict
        '
        Me.chkSuperieurStrict.EditValue = True
        Me.chkSuperieurStrict.Location = New System.Drawing.Point(10, 158)
        Me.chkSuperieurStrict.Name = "chkSuperieurStrict"
        Me.chkSuperieurStrict.Properties.Caption = "Les écritures démarrent strictement après la date de début"
        Me.chkSuperieurStrict.Size = New System.Drawing.Size(396, 19)
        Me.chkSuperieurStrict.TabIndex = 67
        Me.chkSuperieurStrict.Tag = "SuperieurStrict"
        '
        'btnReinit
        '
        Me.btnReinit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReinit.Image = My.Resources.Resources.undo
        Me.btnReinit.Location = New System.Drawing.Point(1059, 210)
        Me.btnReinit.Name = "btnReinit"
        Me.btnReinit.Size = New System.Drawing.Size(96, 23)
        Me.btnReinit.TabIndex = 69
        Me.btnReinit.Text = "Réinitialiser"
        Me.btnReinit.ToolTip = "Réinitialise les modifications"
        '
        'sbExclure
        '
        Me.sbExclure.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbExclure.Location = New System.Drawing.Point(957, 210)
        Me.sbExclure.Name = "sbExclure"
        Me.sbExclure.Size = New System.Drawing.Size(96, 23)
        Me.sbExclure.TabIndex = 70
        Me.sbExclure.Text = "Exclure"
        Me.sbExclure.ToolTip = "Retire les écritures sélectionnées de l'exportation"
        '
        'chkMasquerEcrituresNonIncluses
        '
        Me.chkMasquerEcrituresNonIncluses.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkMasquerEcrituresNonIncluses.Location = New System.Drawing.Point(11, 544)
        Me.chkMasquerEcrituresNonIncluses.Name = "chkMasquerEcrituresNonIncluses"
        Me.chkMasquerEcrituresNonIncluses.Properties.Caption = "Afficher uniquement les écritures incluses"
        Me.chkMasquerEcrituresNonIncluses.Size = New System.Drawing.Size(282, 19)
        Me.chkMasquerEcrituresNonIncluses.TabIndex = 71
        Me.chkMasquerEcrituresNonIncluses.TabStop = False
        Me.chkMasquerEcrituresNonIncluses.Tag = "InferieurStrict"
        '
        'chkExporterEcrituresPrevisionnelles
        '
        Me.chkExporterEcrituresPrevisionnelles.Location = New System.Drawing.Point(18, 19)
        Me.chkExporterEcrituresPrevisionnelles.Name = "chkExporterEcrituresPrevisionnelles"
        Me.chkExporterEcrituresPrevisionnelles.Properties.Caption = "Exporter les écritures prévisionnelles"
        Me.chkExporterEcrituresPrevisionnelles.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chkExporterEcrituresPrevisionnelles.Properties.RadioGroupIndex = 20
        Me.chkExporterEcrituresPrevisionnelles.Size = New System.Drawing.Size(223, 19)
        Me.chkExporterEcrituresPrevisionnelles.TabIndex = 72
        Me.chkExporterEcrituresPrevisionnelles.TabStop = False
        Me.chkExporterEcrituresPrevisionnelles.Tag = ""
        Me.chkExporterEcrituresPrevisionnelles.ToolTip = "Exporte les écritures prévisionnelles de la liste"
        Me.chkExporterEcrituresPrevisionnelles.Visible = False
        '
        'chkExporterEcrituresRealisees
        '
        Me.chkExporterEcrituresRealisees.EditValue = True
        Me.chkExporterEcrituresRealisees.Location = New System.Drawing.Point(18, 45)
        Me.chkExporterEcrituresRealisees.Name = "chkExporterEcrituresRealisees"
        Me.chkExporterEcrituresRealisees.Properties.Caption = "Exporter les écritures réalisées"
        Me.chkExporterEcrituresRealisees.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chkExporterEcrituresRealisees.Properties.RadioGroupIndex = 20
        Me.chkExporterEcrituresRealisees.Size = New System.Drawing.Size(212, 19)
        Me.chkExporterEcrituresRealisees.TabIndex = 73
        Me.chkExporterEcrituresRealisees.Tag = ""
        Me.chkExporterEcrituresRealisees.ToolTip = "Exporte les écritures réalisées"
        Me.chkExporterEcrituresRealisees.Visible = False
        '
        'sbInclure
        '
        Me.sbInclure.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbInclure.Location = New System.Drawing.Point(855, 210)
        Me.sbInclure.Name = "sbInclure"
        Me.sbInclure.Size = New System.Drawing.Size(96, 23)
        Me.sbInclure.TabIndex = 74
        Me.sbInclure.Text = "Inclure"
        Me.sbInclure.ToolTip = "Ajoute les écritures sélectionnées de l'exportation"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl2.TabIndex = 75
        Me.LabelControl2.Text = "Fichier exporté :"
        '
        'beCheminExport
        '
        Me.beCheminExport.Location = New System.Drawing.Point(146, 8)
        Me.beCheminExport.Name = "beCheminExport"
        Me.beCheminExport.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.beCheminExport.Size = New System.Drawing.Size(564, 20)
        Me.beCheminExport.TabIndex = 76
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.CheckPathExists = False
        Me.SaveFileDialog1.DefaultExt = "EXT"
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'MarqueeProgressBarControl1
        '
        Me.MarqueeProgressBarControl1.EditValue = 0
        Me.MarqueeProgressBarControl1.Location = New System.Drawing.Point(1102, 6)
        Me.MarqueeProgressBarControl1.Name = "MarqueeProgressBarControl1"
        Me.MarqueeProgressBarControl1.Size = New System.Drawing.Size(53, 19)
        Me.MarqueeProgressBarControl1.TabIndex = 77
        Me.MarqueeProgressBarControl1.Visible = False
        '
        'chkExporterEcrituresComplementaires
        '
        Me.chkExporterEcrituresComplementaires.Location = New System.Drawing.Point(10, 208)
        Me.chkExporterEcrituresComplementaires.Name = "chkExporterEcrituresComplementaires"
        Me.chkExporterEcrituresComplementaires.Properties.Caption = "Exporter les écritures complémentaires (peut prendre plus de temps de traitement)"
        Me.chkExporterEcrituresComplementaires.Size = New System.Drawing.Size(439, 19)
        Me.chkExporterEcrituresComplementaires.TabIndex = 78
        Me.chkExporterEcrituresComplementaires.Tag = "SuperieurStrict"
        '
        'chkEcrituresAjouterSoldes
        '
        Me.chkEcrituresAjouterSoldes.Location = New System.Drawing.Point(24, 93)
        Me.chkEcrituresAjouterSoldes.Name = "chkEcrituresAjouterSoldes"
        Me.chkEcrituresAjouterSoldes.Properties.Caption = "Visualiser les soldes"
        Me.chkEcrituresAjouterSoldes.Size = New System.Drawing.Size(117, 19)
        Me.chkEcrituresAjouterSoldes.TabIndex = 79
        Me.chkEcrituresAjouterSoldes.Tag = "SuperieurStrict"
        Me.chkEcrituresAjouterSoldes.ToolTip = "Si cette case est cochée, les soldes seront affichés dans l'export des écritures"
        Me.chkEcrituresAjouterSoldes.Visible = False
        '
        'chkRecalculerSoldes
        '
        Me.chkRecalculerSoldes.Location = New System.Drawing.Point(24, 18)
        Me.chkRecalculerSoldes.Name = "chkRecalculerSoldes"
        Me.chkRecalculerSoldes.Properties.Caption = "Recalculer les soldes de début et de fin des relevés"
        Me.chkRecalculerSoldes.Size = New System.Drawing.Size(286, 19)
        Me.chkRecalculerSoldes.TabIndex = 80
        Me.chkRecalculerSoldes.Tag = "SuperieurStrict"
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.ItemSize = New System.Drawing.Size(0, 1)
        Me.TabControl1.Location = New System.Drawing.Point(436, 38)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(719, 139)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 85
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.chkRelInclureRelevesApresDateFin)
        Me.TabPage1.Controls.Add(Me.chkRelInclureRelevesAvantDateDebut)
        Me.TabPage1.Controls.Add(Me.chkRecalculerSoldes)
        Me.TabPage1.Controls.Add(Me.chkEcrituresAjouterSoldes)
        Me.TabPage1.Location = New System.Drawing.Point(4, 5)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(711, 130)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPageReleves"
        '
        'chkRelInclureRelevesApresDateFin
        '
        Me.chkRelInclureRelevesApresDateFin.Location = New System.Drawing.Point(24, 68)
        Me.chkRelInclureRelevesApresDateFin.Name = "chkRelInclureRelevesApresDateFin"
        Me.chkRelInclureRelevesApresDateFin.Properties.Caption = "Inclure les relevés commençant  avant la date de fin et terminant après la date de" & _
            " fin"
        Me.chkRelInclureRelevesApresDateFin.Size = New System.Drawing.Size(559, 19)
        Me.chkRelInclureRelevesApresDateFin.TabIndex = 82
        Me.chkRelInclureRelevesApresDateFin.Tag = "SuperieurStrict"
        '
        'chkRelInclureRelevesAvantDateDebut
        '
        Me.chkRelInclureRelevesAvantDateDebut.Location = New System.Drawing.Point(24, 43)
        Me.chkRelInclureRelevesAvantDateDebut.Name = "chkRelInclureRelevesAvantDateDebut"
        Me.chkRelInclureRelevesAvantDateDebut.Properties.Caption = "Inclure les relevés commençant avant la date de début et terminant après la date " & _
            "de début"
        Me.chkRelInclureRelevesAvantDateDebut.Size = New System.Drawing.Size(559, 19)
        Me.chkRelInclureRelevesAvantDateDebut.TabIndex = 81
        Me.chkRelInclureRelevesAvantDateDebut.Tag = "SuperieurStrict"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.chkExporterEcrituresPrevisionnelles)
        Me.TabPage2.Controls.Add(Me.chkExporterEcrituresRealisees)
        Me.TabPage2.Location = New System.Drawing.Point(4, 5)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(711, 130)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPageEcritures"
        '
        'chkSeparerParMois
        '
        Me.chkSeparerParMois.Location = New System.Drawing.Point(725, 9)
        Me.chkSeparerParMois.Name = "chkSeparerParMois"
        Me.chkSeparerParMois.Properties.Caption = "Séparer les fichiers par mois"
        Me.chkSeparerParMois.Size = New System.Drawing.Size(286, 19)
        Me.chkSeparerParMois.TabIndex = 86
        Me.chkSeparerParMois.Tag = "SuperieurStrict"
        '
        'FormExportEcritures
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1167, 661)
        Me.Controls.Add(Me.chkSeparerParMois)
        Me.Controls.Add(Me.chkSuperieurStrict)
        Me.Controls.Add(Me.chkExporterEcrituresComplementaires)
        Me.Controls.Add(Me.chkDateOpe)
        Me.Controls.Add(Me.chkInferieurStrict)
        Me.Controls.Add(Me.chkDateValeur)
        Me.Controls.Add(Me.btnReinit)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.sbExclure)
        Me.Controls.Add(Me.MarqueeProgressBarControl1)
        Me.Controls.Add(Me.beCheminExport)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.sbInclure)
        Me.Controls.Add(Me.chkMasquerEcrituresNonIncluses)
        Me.Controls.Add(Me.lblEcrituresRelevesDu)
        Me.Controls.Add(Me.sbReleveFinJourSuivant)
        Me.Controls.Add(Me.sbReleveDebutJourSuivant)
        Me.Controls.Add(Me.sbReleveFinJourPrecedent)
        Me.Controls.Add(Me.sbReleveDebutJourPrecedent)
        Me.Controls.Add(Me.dateFinReleve)
        Me.Controls.Add(Me.dateDebutReleve)
        Me.Controls.Add(Me.lbEcrRel)
        Me.Controls.Add(Me.lbCompte)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboCompteExport)
        Me.Controls.Add(Me.cboSocieteExport)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormExportEcritures"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Export des relevés CFONB120"
        CType(Me.RII, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollectionConvertit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCompteExport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSocieteExport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateFinReleve.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateFinReleve.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateDebutReleve.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateDebutReleve.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDateValeur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDateOpe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkInferieurStrict.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSuperieurStrict.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMasquerEcrituresNonIncluses.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExporterEcrituresPrevisionnelles.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExporterEcrituresRealisees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.beCheminExport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MarqueeProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExporterEcrituresComplementaires.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEcrituresAjouterSoldes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRecalculerSoldes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.chkRelInclureRelevesApresDateFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRelInclureRelevesAvantDateDebut.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.chkSeparerParMois.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents chkRelInclureRelevesApresDateFin As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkRelInclureRelevesAvantDateDebut As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSeparerParMois As DevExpress.XtraEditors.CheckEdit
End Class
