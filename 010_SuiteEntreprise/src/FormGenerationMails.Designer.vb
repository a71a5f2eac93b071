Partial Class FormGenerationMails
    Inherits DevExpress.XtraEditors.XtraForm

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing Then

            If Not (components Is Nothing) Then

                components.Dispose()

            End If

        End If

        MyBase.Dispose(disposing)

    End Sub

    Friend WithEvents gbxCaracteristiques As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlGrid As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtSujet As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSujet As DevExpress.XtraEditors.LabelControl
#Region " Code généré par le Concepteur Windows Form "

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DataSetMail As System.Data.DataSet
    Friend WithEvents DataTableMail As System.Data.DataTable
    Friend WithEvents ID As System.Data.DataColumn
    Friend WithEvents NOM As System.Data.DataColumn
    Friend WithEvents MONTANT As System.Data.DataColumn
    Friend WithEvents MONNAIE As System.Data.DataColumn
    Friend WithEvents LIBELLE As System.Data.DataColumn
    Friend WithEvents REFERENCE As System.Data.DataColumn
    Friend WithEvents MAIL As System.Data.DataColumn
    Friend WithEvents Générer As System.Data.DataColumn
    Friend WithEvents MAIl_GENERE As System.Data.DataColumn
    Friend WithEvents GridControlMail As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewMail As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMONNAIE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLIBELLE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colREFERENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMAIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGénérer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMAIl_GENERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBoxGenerer As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents ImageCollectionGenerer As DevExpress.Utils.ImageCollection
    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGenerationMails))
        Me.gbxCaracteristiques = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSujet = New DevExpress.XtraEditors.TextEdit()
        Me.lblSujet = New DevExpress.XtraEditors.LabelControl()
        Me.pnlGrid = New DevExpress.XtraEditors.PanelControl()
        Me.GridControlMail = New DevExpress.XtraGrid.GridControl()
        Me.DataSetMail = New System.Data.DataSet()
        Me.DataTableMail = New System.Data.DataTable()
        Me.ID = New System.Data.DataColumn()
        Me.NOM = New System.Data.DataColumn()
        Me.MONTANT = New System.Data.DataColumn()
        Me.MONNAIE = New System.Data.DataColumn()
        Me.LIBELLE = New System.Data.DataColumn()
        Me.REFERENCE = New System.Data.DataColumn()
        Me.MAIL = New System.Data.DataColumn()
        Me.Générer = New System.Data.DataColumn()
        Me.MAIl_GENERE = New System.Data.DataColumn()
        Me.GridViewMail = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNOM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMONNAIE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLIBELLE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colREFERENCE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMAIL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGénérer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBoxGenerer = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ImageCollectionGenerer = New DevExpress.Utils.ImageCollection(Me.components)
        Me.colMAIl_GENERE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.gbxCaracteristiques, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCaracteristiques.SuspendLayout()
        CType(Me.txtSujet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGrid.SuspendLayout()
        CType(Me.GridControlMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBoxGenerer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollectionGenerer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxCaracteristiques
        '
        Me.gbxCaracteristiques.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxCaracteristiques.Appearance.Options.UseBackColor = True
        Me.gbxCaracteristiques.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCaracteristiques.Controls.Add(Me.LabelControl1)
        Me.gbxCaracteristiques.Controls.Add(Me.txtSujet)
        Me.gbxCaracteristiques.Controls.Add(Me.lblSujet)
        Me.gbxCaracteristiques.Location = New System.Drawing.Point(19, 19)
        Me.gbxCaracteristiques.Name = "gbxCaracteristiques"
        Me.gbxCaracteristiques.Size = New System.Drawing.Size(745, 61)
        Me.gbxCaracteristiques.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(745, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Caractéristiques des mails"
        '
        'txtSujet
        '
        Me.txtSujet.EditValue = ""
        Me.txtSujet.Location = New System.Drawing.Point(31, 27)
        Me.txtSujet.Name = "txtSujet"
        Me.txtSujet.Properties.MaxLength = 80
        Me.txtSujet.Size = New System.Drawing.Size(432, 20)
        Me.txtSujet.TabIndex = 0
        Me.txtSujet.TabStop = False
        '
        'lblSujet
        '
        Me.lblSujet.Location = New System.Drawing.Point(0, 30)
        Me.lblSujet.Name = "lblSujet"
        Me.lblSujet.Size = New System.Drawing.Size(25, 13)
        Me.lblSujet.TabIndex = 999
        Me.lblSujet.Text = "Sujet"
        '
        'pnlGrid
        '
        Me.pnlGrid.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.pnlGrid.Appearance.Options.UseBorderColor = True
        Me.pnlGrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlGrid.Controls.Add(Me.GridControlMail)
        Me.pnlGrid.Location = New System.Drawing.Point(19, 80)
        Me.pnlGrid.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlGrid.Name = "pnlGrid"
        Me.pnlGrid.Size = New System.Drawing.Size(745, 414)
        Me.pnlGrid.TabIndex = 999
        '
        'GridControlMail
        '
        Me.GridControlMail.DataMember = "DataTableMail"
        Me.GridControlMail.DataSource = Me.DataSetMail
        Me.GridControlMail.Location = New System.Drawing.Point(0, 0)
        Me.GridControlMail.MainView = Me.GridViewMail
        Me.GridControlMail.Name = "GridControlMail"
        Me.GridControlMail.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBoxGenerer})
        Me.GridControlMail.Size = New System.Drawing.Size(745, 414)
        Me.GridControlMail.TabIndex = 999
        Me.GridControlMail.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewMail})
        '
        'DataSetMail
        '
        Me.DataSetMail.DataSetName = "NewDataSet"
        Me.DataSetMail.Tables.AddRange(New System.Data.DataTable() {Me.DataTableMail})
        '
        'DataTableMail
        '
        Me.DataTableMail.Columns.AddRange(New System.Data.DataColumn() {Me.ID, Me.NOM, Me.MONTANT, Me.MONNAIE, Me.LIBELLE, Me.REFERENCE, Me.MAIL, Me.Générer, Me.MAIl_GENERE})
        Me.DataTableMail.TableName = "DataTableMail"
        '
        'ID
        '
        Me.ID.ColumnName = "ID"
        '
        'NOM
        '
        Me.NOM.ColumnName = "NOM"
        '
        'MONTANT
        '
        Me.MONTANT.ColumnName = "MONTANT"
        '
        'MONNAIE
        '
        Me.MONNAIE.ColumnName = "MONNAIE"
        '
        'LIBELLE
        '
        Me.LIBELLE.ColumnName = "LIBELLE"
        '
        'REFERENCE
        '
        Me.REFERENCE.ColumnName = "REFERENCE"
        '
        'MAIL
        '
        Me.MAIL.ColumnName = "MAIL"
        '
        'Générer
        '
        Me.Générer.ColumnName = "Générer"
        '
        'MAIl_GENERE
        '
        Me.MAIl_GENERE.ColumnName = "MAIl_GENERE"
        '
        'GridViewMail
        '
        Me.GridViewMail.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colNOM, Me.colMONTANT, Me.colMONNAIE, Me.colLIBELLE, Me.colREFERENCE, Me.colMAIL, Me.colGénérer, Me.colMAIl_GENERE})
        Me.GridViewMail.GridControl = Me.GridControlMail
        Me.GridViewMail.Name = "GridViewMail"
        Me.GridViewMail.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewMail.OptionsView.ShowGroupPanel = False
        Me.GridViewMail.OptionsView.ShowIndicator = False
        '
        'colID
        '
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.OptionsColumn.AllowEdit = False
        Me.colID.OptionsColumn.FixedWidth = True
        '
        'colNOM
        '
        Me.colNOM.Caption = "Nom"
        Me.colNOM.FieldName = "NOM"
        Me.colNOM.Name = "colNOM"
        Me.colNOM.OptionsColumn.AllowEdit = False
        Me.colNOM.OptionsColumn.FixedWidth = True
        Me.colNOM.Visible = True
        Me.colNOM.VisibleIndex = 0
        '
        'colMONTANT
        '
        Me.colMONTANT.AppearanceCell.Options.UseTextOptions = True
        Me.colMONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colMONTANT.Caption = "Montant"
        Me.colMONTANT.FieldName = "MONTANT"
        Me.colMONTANT.Name = "colMONTANT"
        Me.colMONTANT.OptionsColumn.AllowEdit = False
        Me.colMONTANT.OptionsColumn.FixedWidth = True
        Me.colMONTANT.Visible = True
        Me.colMONTANT.VisibleIndex = 1
        '
        'colMONNAIE
        '
        Me.colMONNAIE.Caption = "Monnaie"
        Me.colMONNAIE.FieldName = "MONNAIE"
        Me.colMONNAIE.Name = "colMONNAIE"
        Me.colMONNAIE.OptionsColumn.AllowEdit = False
        Me.colMONNAIE.OptionsColumn.FixedWidth = True
        Me.colMONNAIE.Visible = True
        Me.colMONNAIE.VisibleIndex = 2
        '
        'colLIBELLE
        '
        Me.colLIBELLE.Caption = "Libellé"
        Me.colLIBELLE.FieldName = "LIBELLE"
        Me.colLIBELLE.Name = "colLIBELLE"
        Me.colLIBELLE.OptionsColumn.AllowEdit = False
        Me.colLIBELLE.OptionsColumn.FixedWidth = True
        Me.colLIBELLE.Visible = True
        Me.colLIBELLE.VisibleIndex = 3
        '
        'colREFERENCE
        '
        Me.colREFERENCE.Caption = "Référence"
        Me.colREFERENCE.FieldName = "REFERENCE"
        Me.colREFERENCE.Name = "colREFERENCE"
        Me.colREFERENCE.OptionsColumn.AllowEdit = False
        Me.colREFERENCE.OptionsColumn.FixedWidth = True
        Me.colREFERENCE.Visible = True
        Me.colREFERENCE.VisibleIndex = 4
        '
        'colMAIL
        '
        Me.colMAIL.Caption = "E-mail"
        Me.colMAIL.FieldName = "MAIL"
        Me.colMAIL.Name = "colMAIL"
        Me.colMAIL.OptionsColumn.AllowEdit = False
        Me.colMAIL.OptionsColumn.FixedWidth = True
        Me.colMAIL.Visible = True
        Me.colMAIL.VisibleIndex = 5
        '
        'colGénérer
        '
        Me.colGénérer.Caption = "Générer"
        Me.colGénérer.ColumnEdit = Me.RepositoryItemImageComboBoxGenerer
        Me.colGénérer.FieldName = "Générer"
        Me.colGénérer.Name = "colGénérer"
        Me.colGénérer.OptionsColumn.AllowEdit = False
        Me.colGénérer.OptionsColumn.FixedWidth = True
        Me.colGénérer.Visible = True
        Me.colGénérer.VisibleIndex = 6
        '
        'RepositoryItemImageComboBoxGenerer
        '
        Me.RepositoryItemImageComboBoxGenerer.AutoHeight = False
        Me.RepositoryItemImageComboBoxGenerer.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBoxGenerer.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Générer", "Générer", 0)})
        Me.RepositoryItemImageComboBoxGenerer.LargeImages = Me.ImageCollectionGenerer
        Me.RepositoryItemImageComboBoxGenerer.Name = "RepositoryItemImageComboBoxGenerer"
        Me.RepositoryItemImageComboBoxGenerer.SmallImages = Me.ImageCollectionGenerer
        '
        'ImageCollectionGenerer
        '
        Me.ImageCollectionGenerer.ImageStream = CType(resources.GetObject("ImageCollectionGenerer.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollectionGenerer.Images.SetKeyName(0, "mail_out.png")
        '
        'colMAIl_GENERE
        '
        Me.colMAIl_GENERE.Caption = "Généré"
        Me.colMAIl_GENERE.FieldName = "MAIl_GENERE"
        Me.colMAIl_GENERE.Name = "colMAIl_GENERE"
        Me.colMAIl_GENERE.OptionsColumn.AllowEdit = False
        Me.colMAIl_GENERE.OptionsColumn.FixedWidth = True
        Me.colMAIl_GENERE.Visible = True
        Me.colMAIl_GENERE.VisibleIndex = 7
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 494)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(782, 40)
        Me.Panel1.TabIndex = 999
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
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
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(688, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(72, 25)
        Me.btnQuitter.TabIndex = 999
        Me.btnQuitter.Text = "Quitter"
        '
        'FormGenerationMails
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(790, 534)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlGrid)
        Me.Controls.Add(Me.gbxCaracteristiques)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormGenerationMails"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Génération de mails"
        CType(Me.gbxCaracteristiques, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCaracteristiques.ResumeLayout(False)
        Me.gbxCaracteristiques.PerformLayout()
        CType(Me.txtSujet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGrid.ResumeLayout(False)
        CType(Me.GridControlMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBoxGenerer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollectionGenerer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
