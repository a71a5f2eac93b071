<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRenouvellementEBICSTS
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRenouvellementEBICSTS))
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit
        Me.LabelNbCert = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.SelectProfil = New DevExpress.XtraEditors.ImageComboBoxEdit
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.PBar = New DevExpress.XtraEditors.MarqueeProgressBarControl
        Me.LabelPB = New DevExpress.XtraEditors.LabelControl
        Me.BtnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.BtnAuto = New DevExpress.XtraEditors.SimpleButton
        Me.DataSetCertificates = New System.Data.DataSet
        Me.DTCertMat = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.Nom = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DTServerEBICS = New System.Data.DataTable
        Me.DataColumn9 = New System.Data.DataColumn
        Me.NomServeur = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.DataColumn11 = New System.Data.DataColumn
        Me.DataColumn12 = New System.Data.DataColumn
        Me.DataColumn13 = New System.Data.DataColumn
        Me.DataColumn19 = New System.Data.DataColumn
        Me.DataColumn21 = New System.Data.DataColumn
        Me.DataColumn22 = New System.Data.DataColumn
        Me.DataColumn23 = New System.Data.DataColumn
        Me.DataColumn24 = New System.Data.DataColumn
        Me.DTCertPKCS11Sign = New System.Data.DataTable
        Me.DataColumn14 = New System.Data.DataColumn
        Me.DataColumn15 = New System.Data.DataColumn
        Me.DataColumn16 = New System.Data.DataColumn
        Me.DataColumn17 = New System.Data.DataColumn
        Me.DataColumn18 = New System.Data.DataColumn
        Me.DataColumn20 = New System.Data.DataColumn
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl
        Me.SelectCert = New DevExpress.XtraEditors.LookUpEdit
        Me.LabelNomCert = New DevExpress.XtraEditors.LabelControl
        Me.IssuerCert = New DevExpress.XtraEditors.LabelControl
        Me.LabelDateCert = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.NomCert = New DevExpress.XtraEditors.LabelControl
        Me.DateCert = New DevExpress.XtraEditors.LabelControl
        Me.IconDate = New DevExpress.XtraEditors.PictureEdit
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.BtnRefreshNewCert = New DevExpress.XtraEditors.SimpleButton
        Me.IconDateNew = New DevExpress.XtraEditors.PictureEdit
        Me.PanelNewCert = New DevExpress.XtraEditors.PanelControl
        Me.IssuerCertNew = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.DateCertNew = New DevExpress.XtraEditors.LabelControl
        Me.NomCertNew = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.SelectNewCert = New DevExpress.XtraEditors.LookUpEdit
        Me.LabelGridView = New DevExpress.XtraEditors.LabelControl
        Me.GridServeurs = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColSelection = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.ColIDServeur = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColServeur = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColUserId = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColPartnerId = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColURL = New DevExpress.XtraGrid.Columns.GridColumn
        Me.pem = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColHostId = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColIdProfil = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCERT_AUTH = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCERT_ENCR = New DevExpress.XtraGrid.Columns.GridColumn
        Me.CBSelection = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.BackgroundWorkerPBar = New System.ComponentModel.BackgroundWorker
        Me.CBVisualizeAll = New DevExpress.XtraEditors.CheckEdit
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectProfil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetCertificates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTCertMat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTServerEBICS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTCertPKCS11Sign, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.SelectCert.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IconDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.IconDateNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelNewCert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelNewCert.SuspendLayout()
        CType(Me.SelectNewCert.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridServeurs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CBSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CBVisualizeAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.GroupControl2.Appearance.Options.UseBorderColor = True
        Me.GroupControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupControl2.Controls.Add(Me.PictureEdit1)
        Me.GroupControl2.Controls.Add(Me.LabelNbCert)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.SelectProfil)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Location = New System.Drawing.Point(12, 12)
        Me.GroupControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GroupControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(769, 63)
        Me.GroupControl2.TabIndex = 1004
        Me.GroupControl2.Text = "Signataire EBICS TS"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = My.Resources.Resources.USB16x16
        Me.PictureEdit1.Location = New System.Drawing.Point(478, 23)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Size = New System.Drawing.Size(24, 24)
        Me.PictureEdit1.TabIndex = 1024
        '
        'LabelNbCert
        '
        Me.LabelNbCert.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelNbCert.Appearance.Options.UseFont = True
        Me.LabelNbCert.Location = New System.Drawing.Point(591, 29)
        Me.LabelNbCert.Name = "LabelNbCert"
        Me.LabelNbCert.Size = New System.Drawing.Size(115, 13)
        Me.LabelNbCert.TabIndex = 1011
        Me.LabelNbCert.Text = "1 certificat materiel."
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(505, 29)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(83, 13)
        Me.LabelControl4.TabIndex = 1010
        Me.LabelControl4.Text = "Ce profil possède"
        '
        'SelectProfil
        '
        Me.SelectProfil.Location = New System.Drawing.Point(54, 26)
        Me.SelectProfil.Name = "SelectProfil"
        Me.SelectProfil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SelectProfil.Properties.SmallImages = Me.ImageCollection1
        Me.SelectProfil.Size = New System.Drawing.Size(229, 20)
        Me.SelectProfil.TabIndex = 1008
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "err16x16.png")
        Me.ImageCollection1.Images.SetKeyName(1, "OK16x16.png")
        Me.ImageCollection1.Images.SetKeyName(2, "WAR16x16.png")
        Me.ImageCollection1.Images.SetKeyName(3, "user.png")
        Me.ImageCollection1.Images.SetKeyName(4, "USB16x16.png")
        Me.ImageCollection1.Images.SetKeyName(5, "CERT MAT.png")
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(17, 29)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl5.TabIndex = 1007
        Me.LabelControl5.Text = "Profil :"
        '
        'PBar
        '
        Me.PBar.EditValue = 0
        Me.PBar.Location = New System.Drawing.Point(184, 457)
        Me.PBar.Name = "PBar"
        Me.PBar.Properties.EndColor = System.Drawing.Color.LawnGreen
        Me.PBar.Properties.ProgressAnimationMode = DevExpress.Utils.Drawing.ProgressAnimationMode.Cycle
        Me.PBar.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Broken
        Me.PBar.Size = New System.Drawing.Size(330, 20)
        Me.PBar.TabIndex = 1011
        Me.PBar.Visible = False
        '
        'LabelPB
        '
        Me.LabelPB.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelPB.Appearance.Options.UseFont = True
        Me.LabelPB.Location = New System.Drawing.Point(12, 460)
        Me.LabelPB.Name = "LabelPB"
        Me.LabelPB.Size = New System.Drawing.Size(156, 13)
        Me.LabelPB.TabIndex = 1010
        Me.LabelPB.Text = "Renouvellement en cours ..."
        Me.LabelPB.Visible = False
        '
        'BtnQuitter
        '
        Me.BtnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnQuitter.Location = New System.Drawing.Point(681, 454)
        Me.BtnQuitter.Name = "BtnQuitter"
        Me.BtnQuitter.Size = New System.Drawing.Size(100, 23)
        Me.BtnQuitter.TabIndex = 1009
        Me.BtnQuitter.Text = "Quitter"
        '
        'BtnAuto
        '
        Me.BtnAuto.Enabled = False
        Me.BtnAuto.Image = My.Resources.Resources.data_refresh
        Me.BtnAuto.Location = New System.Drawing.Point(561, 454)
        Me.BtnAuto.Name = "BtnAuto"
        Me.BtnAuto.Size = New System.Drawing.Size(100, 23)
        Me.BtnAuto.TabIndex = 1008
        Me.BtnAuto.Text = "Renouveler"
        '
        'DataSetCertificates
        '
        Me.DataSetCertificates.DataSetName = "NewDataSet"
        Me.DataSetCertificates.Tables.AddRange(New System.Data.DataTable() {Me.DTCertMat, Me.DTServerEBICS, Me.DTCertPKCS11Sign})
        '
        'DTCertMat
        '
        Me.DTCertMat.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.Nom, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8})
        Me.DTCertMat.TableName = "DTCertMat"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "IdServeur"
        '
        'Nom
        '
        Me.Nom.ColumnName = "Nom"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "DateExpiration"
        Me.DataColumn2.DataType = GetType(Date)
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "DateCrea"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "pem"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "Issuer"
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "UserID"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "PartnerID"
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "Column1"
        '
        'DTServerEBICS
        '
        Me.DTServerEBICS.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn9, Me.NomServeur, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn13, Me.DataColumn19, Me.DataColumn21, Me.DataColumn22, Me.DataColumn23, Me.DataColumn24})
        Me.DTServerEBICS.TableName = "DTServerEBICS"
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "Selection"
        Me.DataColumn9.DataType = GetType(Boolean)
        '
        'NomServeur
        '
        Me.NomServeur.ColumnName = "NomServeur"
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "UserId"
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "PartnerId"
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "URL"
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "IDServeur"
        '
        'DataColumn19
        '
        Me.DataColumn19.ColumnName = "pem"
        '
        'DataColumn21
        '
        Me.DataColumn21.ColumnName = "HostId"
        '
        'DataColumn22
        '
        Me.DataColumn22.ColumnName = "IdProfil"
        '
        'DataColumn23
        '
        Me.DataColumn23.ColumnName = "CERT_ENCR"
        '
        'DataColumn24
        '
        Me.DataColumn24.ColumnName = "CERT_AUTH"
        '
        'DTCertPKCS11Sign
        '
        Me.DTCertPKCS11Sign.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn14, Me.DataColumn15, Me.DataColumn16, Me.DataColumn17, Me.DataColumn18, Me.DataColumn20})
        Me.DTCertPKCS11Sign.TableName = "DTCertPKCS11Sign"
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "Objet"
        '
        'DataColumn15
        '
        Me.DataColumn15.ColumnName = "Emetteur"
        '
        'DataColumn16
        '
        Me.DataColumn16.ColumnName = "Provider"
        '
        'DataColumn17
        '
        Me.DataColumn17.ColumnName = "Valid"
        Me.DataColumn17.DataType = GetType(Date)
        '
        'DataColumn18
        '
        Me.DataColumn18.ColumnName = "Config"
        '
        'DataColumn20
        '
        Me.DataColumn20.ColumnName = "pem"
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.GroupControl3.Appearance.Options.UseBorderColor = True
        Me.GroupControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupControl3.CaptionImage = CType(resources.GetObject("GroupControl3.CaptionImage"), System.Drawing.Image)
        Me.GroupControl3.Controls.Add(Me.SelectCert)
        Me.GroupControl3.Controls.Add(Me.LabelNomCert)
        Me.GroupControl3.Controls.Add(Me.IssuerCert)
        Me.GroupControl3.Controls.Add(Me.LabelDateCert)
        Me.GroupControl3.Controls.Add(Me.LabelControl6)
        Me.GroupControl3.Controls.Add(Me.NomCert)
        Me.GroupControl3.Controls.Add(Me.DateCert)
        Me.GroupControl3.Controls.Add(Me.IconDate)
        Me.GroupControl3.Location = New System.Drawing.Point(12, 88)
        Me.GroupControl3.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GroupControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(378, 150)
        Me.GroupControl3.TabIndex = 1041
        Me.GroupControl3.Text = "Ancien certificat materiel"
        '
        'SelectCert
        '
        Me.SelectCert.Location = New System.Drawing.Point(35, 33)
        Me.SelectCert.Name = "SelectCert"
        Me.SelectCert.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SelectCert.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code_banque", "Id_serveur", 76, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Type_serveur", "Type_serveur", 74, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DTServeurs.Nom_serveur", "DT Serveurs.Nom_serveur", 137, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DTServeurs.Id_serveur", "DT Serveurs.Id_serveur", 126, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.SelectCert.Properties.NullText = "Sélectionner le certificat materiel à renouveler"
        Me.SelectCert.Properties.ShowFooter = False
        Me.SelectCert.Size = New System.Drawing.Size(280, 20)
        Me.SelectCert.TabIndex = 1000
        '
        'LabelNomCert
        '
        Me.LabelNomCert.Location = New System.Drawing.Point(38, 69)
        Me.LabelNomCert.Name = "LabelNomCert"
        Me.LabelNomCert.Size = New System.Drawing.Size(85, 13)
        Me.LabelNomCert.TabIndex = 1014
        Me.LabelNomCert.Text = "Nom du certificat:"
        '
        'IssuerCert
        '
        Me.IssuerCert.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.IssuerCert.Appearance.Options.UseFont = True
        Me.IssuerCert.Location = New System.Drawing.Point(130, 124)
        Me.IssuerCert.Name = "IssuerCert"
        Me.IssuerCert.Size = New System.Drawing.Size(72, 13)
        Me.IssuerCert.TabIndex = 1023
        Me.IssuerCert.Text = "i.e. GEMALTO"
        '
        'LabelDateCert
        '
        Me.LabelDateCert.Location = New System.Drawing.Point(38, 97)
        Me.LabelDateCert.Name = "LabelDateCert"
        Me.LabelDateCert.Size = New System.Drawing.Size(86, 13)
        Me.LabelDateCert.TabIndex = 1015
        Me.LabelDateCert.Text = "Date d'expiration:"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(38, 124)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl6.TabIndex = 1022
        Me.LabelControl6.Text = "Délivré par:"
        '
        'NomCert
        '
        Me.NomCert.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.NomCert.Appearance.Options.UseFont = True
        Me.NomCert.Location = New System.Drawing.Point(130, 69)
        Me.NomCert.Name = "NomCert"
        Me.NomCert.Size = New System.Drawing.Size(96, 13)
        Me.NomCert.TabIndex = 1017
        Me.NomCert.Text = "Nom du certificat"
        '
        'DateCert
        '
        Me.DateCert.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DateCert.Appearance.Options.UseFont = True
        Me.DateCert.Location = New System.Drawing.Point(130, 97)
        Me.DateCert.Name = "DateCert"
        Me.DateCert.Size = New System.Drawing.Size(68, 13)
        Me.DateCert.TabIndex = 1018
        Me.DateCert.Text = "01/01/2020"
        '
        'IconDate
        '
        Me.IconDate.EditValue = My.Resources.Resources.OK16x16
        Me.IconDate.Location = New System.Drawing.Point(7, 31)
        Me.IconDate.Name = "IconDate"
        Me.IconDate.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.IconDate.Properties.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.IconDate.Properties.Appearance.Options.UseBackColor = True
        Me.IconDate.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.IconDate.Size = New System.Drawing.Size(24, 24)
        Me.IconDate.TabIndex = 1012
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.GroupControl1.Appearance.Options.UseBorderColor = True
        Me.GroupControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupControl1.CaptionImage = CType(resources.GetObject("GroupControl1.CaptionImage"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.BtnRefreshNewCert)
        Me.GroupControl1.Controls.Add(Me.IconDateNew)
        Me.GroupControl1.Controls.Add(Me.PanelNewCert)
        Me.GroupControl1.Controls.Add(Me.SelectNewCert)
        Me.GroupControl1.Location = New System.Drawing.Point(419, 88)
        Me.GroupControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GroupControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(362, 150)
        Me.GroupControl1.TabIndex = 1043
        Me.GroupControl1.Text = "Nouveau certificat materiel"
        '
        'BtnRefreshNewCert
        '
        Me.BtnRefreshNewCert.Image = CType(resources.GetObject("BtnRefreshNewCert.Image"), System.Drawing.Image)
        Me.BtnRefreshNewCert.Location = New System.Drawing.Point(324, 28)
        Me.BtnRefreshNewCert.Name = "BtnRefreshNewCert"
        Me.BtnRefreshNewCert.Size = New System.Drawing.Size(24, 24)
        Me.BtnRefreshNewCert.TabIndex = 1039
        Me.BtnRefreshNewCert.ToolTip = "Refresh le chargement"
        '
        'IconDateNew
        '
        Me.IconDateNew.EditValue = My.Resources.Resources.OK16x16
        Me.IconDateNew.Location = New System.Drawing.Point(10, 29)
        Me.IconDateNew.Name = "IconDateNew"
        Me.IconDateNew.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.IconDateNew.Properties.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.IconDateNew.Properties.Appearance.Options.UseBackColor = True
        Me.IconDateNew.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.IconDateNew.Size = New System.Drawing.Size(24, 24)
        Me.IconDateNew.TabIndex = 1029
        Me.IconDateNew.Visible = False
        '
        'PanelNewCert
        '
        Me.PanelNewCert.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelNewCert.Controls.Add(Me.IssuerCertNew)
        Me.PanelNewCert.Controls.Add(Me.LabelControl7)
        Me.PanelNewCert.Controls.Add(Me.DateCertNew)
        Me.PanelNewCert.Controls.Add(Me.NomCertNew)
        Me.PanelNewCert.Controls.Add(Me.LabelControl10)
        Me.PanelNewCert.Controls.Add(Me.LabelControl11)
        Me.PanelNewCert.Location = New System.Drawing.Point(5, 58)
        Me.PanelNewCert.Name = "PanelNewCert"
        Me.PanelNewCert.Size = New System.Drawing.Size(352, 83)
        Me.PanelNewCert.TabIndex = 1038
        Me.PanelNewCert.Visible = False
        '
        'IssuerCertNew
        '
        Me.IssuerCertNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.IssuerCertNew.Appearance.Options.UseFont = True
        Me.IssuerCertNew.Location = New System.Drawing.Point(128, 62)
        Me.IssuerCertNew.Name = "IssuerCertNew"
        Me.IssuerCertNew.Size = New System.Drawing.Size(72, 13)
        Me.IssuerCertNew.TabIndex = 1037
        Me.IssuerCertNew.Text = "i.e. GEMALTO"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(36, 62)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl7.TabIndex = 1036
        Me.LabelControl7.Text = "Délivré par:"
        '
        'DateCertNew
        '
        Me.DateCertNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DateCertNew.Appearance.Options.UseFont = True
        Me.DateCertNew.Location = New System.Drawing.Point(128, 35)
        Me.DateCertNew.Name = "DateCertNew"
        Me.DateCertNew.Size = New System.Drawing.Size(68, 13)
        Me.DateCertNew.TabIndex = 1033
        Me.DateCertNew.Text = "01/01/2020"
        '
        'NomCertNew
        '
        Me.NomCertNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.NomCertNew.Appearance.Options.UseFont = True
        Me.NomCertNew.Location = New System.Drawing.Point(128, 7)
        Me.NomCertNew.Name = "NomCertNew"
        Me.NomCertNew.Size = New System.Drawing.Size(96, 13)
        Me.NomCertNew.TabIndex = 1032
        Me.NomCertNew.Text = "Nom du certificat"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(36, 35)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(86, 13)
        Me.LabelControl10.TabIndex = 1031
        Me.LabelControl10.Text = "Date d'expiration:"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(36, 7)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl11.TabIndex = 1030
        Me.LabelControl11.Text = "Nom du certificat:"
        '
        'SelectNewCert
        '
        Me.SelectNewCert.Location = New System.Drawing.Point(37, 31)
        Me.SelectNewCert.Name = "SelectNewCert"
        Me.SelectNewCert.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SelectNewCert.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code_banque", "Id_serveur", 76, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Type_serveur", "Type_serveur", 74, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DTServeurs.Nom_serveur", "DT Serveurs.Nom_serveur", 137, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DTServeurs.Id_serveur", "DT Serveurs.Id_serveur", 126, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.SelectNewCert.Properties.NullText = "Sélectionner le nouveau certificat materiel"
        Me.SelectNewCert.Properties.ShowFooter = False
        Me.SelectNewCert.Size = New System.Drawing.Size(280, 20)
        Me.SelectNewCert.TabIndex = 1028
        '
        'LabelGridView
        '
        Me.LabelGridView.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelGridView.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.LabelGridView.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelGridView.Appearance.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelGridView.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelGridView.Appearance.ImageIndex = 1
        Me.LabelGridView.Appearance.ImageList = Me.ImageCollection1
        Me.LabelGridView.Appearance.Options.UseBackColor = True
        Me.LabelGridView.Appearance.Options.UseFont = True
        Me.LabelGridView.Appearance.Options.UseForeColor = True
        Me.LabelGridView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelGridView.LineColor = System.Drawing.Color.White
        Me.LabelGridView.Location = New System.Drawing.Point(248, 344)
        Me.LabelGridView.LookAndFeel.UseDefaultLookAndFeel = False
        Me.LabelGridView.Name = "LabelGridView"
        Me.LabelGridView.Size = New System.Drawing.Size(280, 16)
        Me.LabelGridView.TabIndex = 1040
        Me.LabelGridView.Text = "      Ce certificat ne doit pas être renouvelé"
        Me.LabelGridView.Visible = False
        '
        'GridServeurs
        '
        Me.GridServeurs.Location = New System.Drawing.Point(12, 267)
        Me.GridServeurs.MainView = Me.GridView1
        Me.GridServeurs.Name = "GridServeurs"
        Me.GridServeurs.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.CBSelection, Me.RepositoryItemCheckEdit1})
        Me.GridServeurs.Size = New System.Drawing.Size(769, 176)
        Me.GridServeurs.TabIndex = 1042
        Me.GridServeurs.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView1.Appearance.EvenRow.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.BackColor2 = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView1.AppearancePrint.EvenRow.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView1.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.OddRow.BackColor2 = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColSelection, Me.ColIDServeur, Me.ColServeur, Me.ColUserId, Me.ColPartnerId, Me.ColURL, Me.pem, Me.ColHostId, Me.ColIdProfil, Me.ColCERT_AUTH, Me.ColCERT_ENCR})
        Me.GridView1.GridControl = Me.GridServeurs
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsBehavior.AutoSelectAllInEditor = False
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsLayout.Columns.AddNewColumns = False
        Me.GridView1.OptionsLayout.Columns.RemoveOldColumns = False
        Me.GridView1.OptionsNavigation.AutoMoveRowFocus = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView1.OptionsSelection.EnableAppearanceHideSelection = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.RowHeight = 24
        '
        'ColSelection
        '
        Me.ColSelection.Caption = "Sélection"
        Me.ColSelection.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.ColSelection.FieldName = "Selection"
        Me.ColSelection.Name = "ColSelection"
        Me.ColSelection.OptionsColumn.AllowFocus = False
        Me.ColSelection.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        Me.ColSelection.Visible = True
        Me.ColSelection.VisibleIndex = 0
        Me.ColSelection.Width = 53
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'ColIDServeur
        '
        Me.ColIDServeur.Caption = "IDServeur"
        Me.ColIDServeur.FieldName = "IDServeur"
        Me.ColIDServeur.Name = "ColIDServeur"
        Me.ColIDServeur.OptionsColumn.AllowEdit = False
        Me.ColIDServeur.OptionsColumn.AllowFocus = False
        '
        'ColServeur
        '
        Me.ColServeur.Caption = "Nom serveur"
        Me.ColServeur.FieldName = "NomServeur"
        Me.ColServeur.Name = "ColServeur"
        Me.ColServeur.OptionsColumn.AllowEdit = False
        Me.ColServeur.OptionsColumn.AllowFocus = False
        Me.ColServeur.Visible = True
        Me.ColServeur.VisibleIndex = 1
        Me.ColServeur.Width = 240
        '
        'ColUserId
        '
        Me.ColUserId.Caption = "UserId"
        Me.ColUserId.FieldName = "UserId"
        Me.ColUserId.MinWidth = 70
        Me.ColUserId.Name = "ColUserId"
        Me.ColUserId.OptionsColumn.AllowEdit = False
        Me.ColUserId.OptionsColumn.AllowFocus = False
        Me.ColUserId.Visible = True
        Me.ColUserId.VisibleIndex = 2
        Me.ColUserId.Width = 135
        '
        'ColPartnerId
        '
        Me.ColPartnerId.Caption = "PartnerId"
        Me.ColPartnerId.FieldName = "PartnerId"
        Me.ColPartnerId.MinWidth = 70
        Me.ColPartnerId.Name = "ColPartnerId"
        Me.ColPartnerId.OptionsColumn.AllowEdit = False
        Me.ColPartnerId.OptionsColumn.AllowFocus = False
        Me.ColPartnerId.Visible = True
        Me.ColPartnerId.VisibleIndex = 3
        Me.ColPartnerId.Width = 136
        '
        'ColURL
        '
        Me.ColURL.Caption = "URL"
        Me.ColURL.FieldName = "URL"
        Me.ColURL.MinWidth = 100
        Me.ColURL.Name = "ColURL"
        Me.ColURL.OptionsColumn.AllowEdit = False
        Me.ColURL.OptionsColumn.AllowFocus = False
        Me.ColURL.Visible = True
        Me.ColURL.VisibleIndex = 4
        Me.ColURL.Width = 220
        '
        'pem
        '
        Me.pem.Caption = "pem"
        Me.pem.FieldName = "pem"
        Me.pem.Name = "pem"
        '
        'ColHostId
        '
        Me.ColHostId.Caption = "HostId"
        Me.ColHostId.FieldName = "HostId"
        Me.ColHostId.Name = "ColHostId"
        '
        'ColIdProfil
        '
        Me.ColIdProfil.Caption = "IdProfil"
        Me.ColIdProfil.FieldName = "IdProfil"
        Me.ColIdProfil.Name = "ColIdProfil"
        '
        'ColCERT_AUTH
        '
        Me.ColCERT_AUTH.Caption = "CERT_AUTH"
        Me.ColCERT_AUTH.FieldName = "CERT_AUTH"
        Me.ColCERT_AUTH.Name = "ColCERT_AUTH"
        '
        'ColCERT_ENCR
        '
        Me.ColCERT_ENCR.Caption = "CERT_ENCR"
        Me.ColCERT_ENCR.FieldName = "CERT_ENCR"
        Me.ColCERT_ENCR.Name = "ColCERT_ENCR"
        '
        'CBSelection
        '
        Me.CBSelection.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.CBSelection.AutoHeight = False
        Me.CBSelection.Name = "CBSelection"
        '
        'BackgroundWorkerPBar
        '
        Me.BackgroundWorkerPBar.WorkerReportsProgress = True
        Me.BackgroundWorkerPBar.WorkerSupportsCancellation = True
        '
        'CBVisualizeAll
        '
        Me.CBVisualizeAll.Location = New System.Drawing.Point(536, 244)
        Me.CBVisualizeAll.Name = "CBVisualizeAll"
        Me.CBVisualizeAll.Properties.Caption = "&Afficher également les certificats non expirés"
        Me.CBVisualizeAll.Size = New System.Drawing.Size(240, 19)
        Me.CBVisualizeAll.TabIndex = 1044
        Me.CBVisualizeAll.Visible = False
        '
        'FormRenouvellementEBICSTS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(798, 489)
        Me.Controls.Add(Me.CBVisualizeAll)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.LabelGridView)
        Me.Controls.Add(Me.GridServeurs)
        Me.Controls.Add(Me.PBar)
        Me.Controls.Add(Me.LabelPB)
        Me.Controls.Add(Me.BtnQuitter)
        Me.Controls.Add(Me.BtnAuto)
        Me.Controls.Add(Me.GroupControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRenouvellementEBICSTS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Renouvellement de certificats EBICS TS"
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectProfil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetCertificates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTCertMat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTServerEBICS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTCertPKCS11Sign, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.SelectCert.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IconDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.IconDateNew.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelNewCert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelNewCert.ResumeLayout(False)
        Me.PanelNewCert.PerformLayout()
        CType(Me.SelectNewCert.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridServeurs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CBSelection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CBVisualizeAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SelectProfil As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelNbCert As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PBar As DevExpress.XtraEditors.MarqueeProgressBarControl
    Friend WithEvents LabelPB As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnAuto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents DataSetCertificates As System.Data.DataSet
    Friend WithEvents DTCertMat As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents Nom As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DTServerEBICS As System.Data.DataTable
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents NomServeur As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents DataColumn13 As System.Data.DataColumn
    Friend WithEvents DTCertPKCS11Sign As System.Data.DataTable
    Friend WithEvents DataColumn14 As System.Data.DataColumn
    Friend WithEvents DataColumn15 As System.Data.DataColumn
    Friend WithEvents DataColumn16 As System.Data.DataColumn
    Friend WithEvents DataColumn17 As System.Data.DataColumn
    Friend WithEvents DataColumn18 As System.Data.DataColumn
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SelectCert As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelNomCert As DevExpress.XtraEditors.LabelControl
    Friend WithEvents IssuerCert As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelDateCert As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NomCert As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateCert As DevExpress.XtraEditors.LabelControl
    Friend WithEvents IconDate As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents IconDateNew As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PanelNewCert As DevExpress.XtraEditors.PanelControl
    Friend WithEvents IssuerCertNew As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateCertNew As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NomCertNew As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SelectNewCert As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelGridView As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridServeurs As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColSelection As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ColIDServeur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColServeur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColUserId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPartnerId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColURL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CBSelection As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BtnRefreshNewCert As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DataColumn19 As System.Data.DataColumn
    Friend WithEvents pem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataColumn20 As System.Data.DataColumn
    Friend WithEvents DataColumn21 As System.Data.DataColumn
    Friend WithEvents ColHostId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BackgroundWorkerPBar As System.ComponentModel.BackgroundWorker
    Friend WithEvents DataColumn22 As System.Data.DataColumn
    Friend WithEvents ColIdProfil As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCERT_AUTH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCERT_ENCR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataColumn23 As System.Data.DataColumn
    Friend WithEvents DataColumn24 As System.Data.DataColumn
    Friend WithEvents CBVisualizeAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
End Class
