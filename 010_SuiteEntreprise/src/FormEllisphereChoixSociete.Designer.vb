<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEllisphereChoixSociete
    Inherits DevExpress.XtraEditors.XtraForm

    'Form se remplace la méthode d'élimination pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControlSociete As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControlSociete As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewSociete As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colRAISON_SOCIALE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCODE_POSTAL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVILLE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colACTIVITE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSIREN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents RAISON_SOCIALE As System.Data.DataColumn
    Friend WithEvents CODE_POSTAL As System.Data.DataColumn
    Friend WithEvents VILLE As System.Data.DataColumn
    Friend WithEvents ACTIVITE As System.Data.DataColumn
    Friend WithEvents ADRESSE As System.Data.DataColumn
    Friend WithEvents CODE_PAYS As System.Data.DataColumn
    Friend WithEvents TELEPHONE As System.Data.DataColumn
    Friend WithEvents FAX As System.Data.DataColumn
    Friend WithEvents CODE_NAF As System.Data.DataColumn
    Friend WithEvents SIREN As System.Data.DataColumn
    Friend WithEvents lblEmailContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblURLContenu As System.Windows.Forms.LinkLabel
    Friend WithEvents lblURL As DevExpress.XtraEditors.LabelControl
    Friend WithEvents URL As System.Data.DataColumn
    Friend WithEvents MAIL As System.Data.DataColumn
    Friend WithEvents PanelSeparateur As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelEnTete As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblNbSocietetrouvee As DevExpress.XtraEditors.LabelControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormEllisphereChoixSociete))
        Me.DataSetSociete = New System.Data.DataSet
        Me.DataTableSociete = New System.Data.DataTable
        Me.RAISON_SOCIALE = New System.Data.DataColumn
        Me.CODE_POSTAL = New System.Data.DataColumn
        Me.VILLE = New System.Data.DataColumn
        Me.ACTIVITE = New System.Data.DataColumn
        Me.ADRESSE = New System.Data.DataColumn
        Me.CODE_PAYS = New System.Data.DataColumn
        Me.TELEPHONE = New System.Data.DataColumn
        Me.FAX = New System.Data.DataColumn
        Me.CODE_NAF = New System.Data.DataColumn
        Me.SIREN = New System.Data.DataColumn
        Me.URL = New System.Data.DataColumn
        Me.MAIL = New System.Data.DataColumn
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnPatientez = New DevExpress.XtraEditors.SimpleButton
        Me.BtnValider = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBoxInfosDetaillees = New DevExpress.XtraEditors.PanelControl
        Me.lblEmailContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblEmail = New DevExpress.XtraEditors.LabelControl
        Me.lblURLContenu = New System.Windows.Forms.LinkLabel
        Me.lblURL = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.lblTelephoneContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblFaxContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblCodeNAFContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblCodePaysContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblRSContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblActiviteContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblActivite = New DevExpress.XtraEditors.LabelControl
        Me.lbCPVilleContenu = New DevExpress.XtraEditors.LabelControl
        Me.lbCPVille = New DevExpress.XtraEditors.LabelControl
        Me.lblCodeNAF = New DevExpress.XtraEditors.LabelControl
        Me.lblFax = New DevExpress.XtraEditors.LabelControl
        Me.lblTelephone = New DevExpress.XtraEditors.LabelControl
        Me.lblCodePays = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresseContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresse = New DevExpress.XtraEditors.LabelControl
        Me.lblRS = New DevExpress.XtraEditors.LabelControl
        Me.PanelControlSociete = New DevExpress.XtraEditors.PanelControl
        Me.GridControlSociete = New DevExpress.XtraGrid.GridControl
        Me.GridViewSociete = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colRAISON_SOCIALE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCODE_POSTAL = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colVILLE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colACTIVITE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSIREN = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PanelSeparateur = New DevExpress.XtraEditors.PanelControl
        Me.PanelEnTete = New DevExpress.XtraEditors.PanelControl
        Me.LblNbSocietetrouvee = New DevExpress.XtraEditors.LabelControl
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl
        CType(Me.DataSetSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.GroupBoxInfosDetaillees, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxInfosDetaillees.SuspendLayout()
        CType(Me.PanelControlSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlSociete.SuspendLayout()
        CType(Me.GridControlSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelSeparateur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelEnTete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEnTete.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataSetSociete
        '
        Me.DataSetSociete.DataSetName = "NewDataSet"
        Me.DataSetSociete.Locale = New System.Globalization.CultureInfo("fr-FR")
        Me.DataSetSociete.Tables.AddRange(New System.Data.DataTable() {Me.DataTableSociete})
        '
        'DataTableSociete
        '
        Me.DataTableSociete.Columns.AddRange(New System.Data.DataColumn() {Me.RAISON_SOCIALE, Me.CODE_POSTAL, Me.VILLE, Me.ACTIVITE, Me.ADRESSE, Me.CODE_PAYS, Me.TELEPHONE, Me.FAX, Me.CODE_NAF, Me.SIREN, Me.URL, Me.MAIL})
        Me.DataTableSociete.TableName = "TableSociete"
        '
        'RAISON_SOCIALE
        '
        Me.RAISON_SOCIALE.ColumnName = "RAISON_SOCIALE"
        '
        'CODE_POSTAL
        '
        Me.CODE_POSTAL.ColumnName = "CODE_POSTAL"
        Me.CODE_POSTAL.DataType = GetType(String)
        '
        'VILLE
        '
        Me.VILLE.ColumnName = "VILLE"
        '
        'ACTIVITE
        '
        Me.ACTIVITE.ColumnName = "ACTIVITE"
        '
        'ADRESSE
        '
        Me.ADRESSE.ColumnName = "ADRESSE"
        '
        'CODE_PAYS
        '
        Me.CODE_PAYS.ColumnName = "CODE_PAYS"
        '
        'TELEPHONE
        '
        Me.TELEPHONE.ColumnName = "TELEPHONE"
        '
        'FAX
        '
        Me.FAX.ColumnName = "FAX"
        '
        'CODE_NAF
        '
        Me.CODE_NAF.ColumnName = "CODE_NAF"
        '
        'SIREN
        '
        Me.SIREN.ColumnName = "SIREN"
        '
        'URL
        '
        Me.URL.ColumnName = "URL"
        '
        'MAIL
        '
        Me.MAIL.ColumnName = "MAIL"
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnPatientez)
        Me.Panel1.Controls.Add(Me.BtnValider)
        Me.Panel1.Controls.Add(Me.btnAnnuler)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 588)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(776, 40)
        Me.Panel1.TabIndex = 0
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
        Me.LabelControl4.Size = New System.Drawing.Size(776, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnPatientez
        '
        Me.btnPatientez.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnPatientez.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPatientez.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.btnPatientez.Appearance.Options.UseFont = True
        Me.btnPatientez.Appearance.Options.UseForeColor = True
        Me.btnPatientez.CausesValidation = False
        Me.btnPatientez.Location = New System.Drawing.Point(591, 9)
        Me.btnPatientez.Name = "btnPatientez"
        Me.btnPatientez.Size = New System.Drawing.Size(160, 25)
        Me.btnPatientez.TabIndex = 999
        Me.btnPatientez.TabStop = False
        Me.btnPatientez.Text = "Veuillez patienter svp..."
        Me.btnPatientez.Visible = False
        '
        'BtnValider
        '
        Me.BtnValider.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnValider.Location = New System.Drawing.Point(591, 9)
        Me.BtnValider.Name = "BtnValider"
        Me.BtnValider.Size = New System.Drawing.Size(64, 25)
        Me.BtnValider.TabIndex = 0
        Me.BtnValider.Tag = "Valider"
        Me.BtnValider.Text = "Valider"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(687, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(64, 25)
        Me.btnAnnuler.TabIndex = 999
        Me.btnAnnuler.Tag = "Annuler"
        Me.btnAnnuler.Text = "Annuler"
        '
        'GroupBoxInfosDetaillees
        '
        Me.GroupBoxInfosDetaillees.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxInfosDetaillees.Appearance.Options.UseBackColor = True
        Me.GroupBoxInfosDetaillees.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblEmailContenu)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblEmail)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblURLContenu)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblURL)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.LabelControl3)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblTelephoneContenu)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblFaxContenu)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblCodeNAFContenu)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblCodePaysContenu)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblRSContenu)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblActiviteContenu)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblActivite)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lbCPVilleContenu)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lbCPVille)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblCodeNAF)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblFax)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblTelephone)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblCodePays)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblAdresseContenu)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblAdresse)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblRS)
        Me.GroupBoxInfosDetaillees.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxInfosDetaillees.Location = New System.Drawing.Point(0, 369)
        Me.GroupBoxInfosDetaillees.Name = "GroupBoxInfosDetaillees"
        Me.GroupBoxInfosDetaillees.Size = New System.Drawing.Size(727, 194)
        Me.GroupBoxInfosDetaillees.TabIndex = 999
        '
        'lblEmailContenu
        '
        Me.lblEmailContenu.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblEmailContenu.Appearance.Options.UseBackColor = True
        Me.lblEmailContenu.Appearance.Options.UseTextOptions = True
        Me.lblEmailContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblEmailContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblEmailContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblEmailContenu.Location = New System.Drawing.Point(452, 168)
        Me.lblEmailContenu.Name = "lblEmailContenu"
        Me.lblEmailContenu.Size = New System.Drawing.Size(271, 20)
        Me.lblEmailContenu.TabIndex = 1002
        '
        'lblEmail
        '
        Me.lblEmail.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblEmail.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.Appearance.Options.UseBackColor = True
        Me.lblEmail.Appearance.Options.UseFont = True
        Me.lblEmail.Appearance.Options.UseTextOptions = True
        Me.lblEmail.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblEmail.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblEmail.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblEmail.Location = New System.Drawing.Point(378, 168)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(43, 13)
        Me.lblEmail.TabIndex = 1003
        Me.lblEmail.Text = "E-Mail :"
        '
        'lblURLContenu
        '
        Me.lblURLContenu.BackColor = System.Drawing.Color.Transparent
        Me.lblURLContenu.Location = New System.Drawing.Point(94, 168)
        Me.lblURLContenu.Name = "lblURLContenu"
        Me.lblURLContenu.Size = New System.Drawing.Size(275, 20)
        Me.lblURLContenu.TabIndex = 1000
        '
        'lblURL
        '
        Me.lblURL.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblURL.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblURL.Appearance.Options.UseBackColor = True
        Me.lblURL.Appearance.Options.UseFont = True
        Me.lblURL.Appearance.Options.UseTextOptions = True
        Me.lblURL.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblURL.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblURL.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblURL.Location = New System.Drawing.Point(-1, 168)
        Me.lblURL.Name = "lblURL"
        Me.lblURL.Size = New System.Drawing.Size(33, 13)
        Me.lblURL.TabIndex = 1001
        Me.lblURL.Text = "URL :"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(727, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Informations détaillées"
        '
        'lblTelephoneContenu
        '
        Me.lblTelephoneContenu.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblTelephoneContenu.Appearance.Options.UseBackColor = True
        Me.lblTelephoneContenu.Appearance.Options.UseTextOptions = True
        Me.lblTelephoneContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblTelephoneContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblTelephoneContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblTelephoneContenu.Location = New System.Drawing.Point(452, 28)
        Me.lblTelephoneContenu.Name = "lblTelephoneContenu"
        Me.lblTelephoneContenu.Size = New System.Drawing.Size(275, 20)
        Me.lblTelephoneContenu.TabIndex = 999
        '
        'lblFaxContenu
        '
        Me.lblFaxContenu.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblFaxContenu.Appearance.Options.UseBackColor = True
        Me.lblFaxContenu.Appearance.Options.UseTextOptions = True
        Me.lblFaxContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblFaxContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblFaxContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblFaxContenu.Location = New System.Drawing.Point(452, 52)
        Me.lblFaxContenu.Name = "lblFaxContenu"
        Me.lblFaxContenu.Size = New System.Drawing.Size(275, 20)
        Me.lblFaxContenu.TabIndex = 999
        '
        'lblCodeNAFContenu
        '
        Me.lblCodeNAFContenu.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeNAFContenu.Appearance.Options.UseBackColor = True
        Me.lblCodeNAFContenu.Appearance.Options.UseTextOptions = True
        Me.lblCodeNAFContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblCodeNAFContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblCodeNAFContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblCodeNAFContenu.Location = New System.Drawing.Point(452, 78)
        Me.lblCodeNAFContenu.Name = "lblCodeNAFContenu"
        Me.lblCodeNAFContenu.Size = New System.Drawing.Size(275, 20)
        Me.lblCodeNAFContenu.TabIndex = 999
        '
        'lblCodePaysContenu
        '
        Me.lblCodePaysContenu.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblCodePaysContenu.Appearance.Options.UseBackColor = True
        Me.lblCodePaysContenu.Appearance.Options.UseTextOptions = True
        Me.lblCodePaysContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblCodePaysContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblCodePaysContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblCodePaysContenu.Location = New System.Drawing.Point(97, 138)
        Me.lblCodePaysContenu.Name = "lblCodePaysContenu"
        Me.lblCodePaysContenu.Size = New System.Drawing.Size(275, 20)
        Me.lblCodePaysContenu.TabIndex = 999
        '
        'lblRSContenu
        '
        Me.lblRSContenu.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblRSContenu.Appearance.Options.UseBackColor = True
        Me.lblRSContenu.Appearance.Options.UseTextOptions = True
        Me.lblRSContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblRSContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblRSContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblRSContenu.Location = New System.Drawing.Point(97, 28)
        Me.lblRSContenu.Name = "lblRSContenu"
        Me.lblRSContenu.Size = New System.Drawing.Size(275, 40)
        Me.lblRSContenu.TabIndex = 999
        '
        'lblActiviteContenu
        '
        Me.lblActiviteContenu.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblActiviteContenu.Appearance.Options.UseBackColor = True
        Me.lblActiviteContenu.Appearance.Options.UseTextOptions = True
        Me.lblActiviteContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblActiviteContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblActiviteContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblActiviteContenu.Location = New System.Drawing.Point(452, 104)
        Me.lblActiviteContenu.Name = "lblActiviteContenu"
        Me.lblActiviteContenu.Size = New System.Drawing.Size(275, 58)
        Me.lblActiviteContenu.TabIndex = 999
        '
        'lblActivite
        '
        Me.lblActivite.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblActivite.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActivite.Appearance.Options.UseBackColor = True
        Me.lblActivite.Appearance.Options.UseFont = True
        Me.lblActivite.Appearance.Options.UseTextOptions = True
        Me.lblActivite.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblActivite.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblActivite.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblActivite.Location = New System.Drawing.Point(378, 104)
        Me.lblActivite.Name = "lblActivite"
        Me.lblActivite.Size = New System.Drawing.Size(51, 13)
        Me.lblActivite.TabIndex = 999
        Me.lblActivite.Text = "Activité :"
        '
        'lbCPVilleContenu
        '
        Me.lbCPVilleContenu.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lbCPVilleContenu.Appearance.Options.UseBackColor = True
        Me.lbCPVilleContenu.Appearance.Options.UseTextOptions = True
        Me.lbCPVilleContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lbCPVilleContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lbCPVilleContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lbCPVilleContenu.Location = New System.Drawing.Point(97, 113)
        Me.lbCPVilleContenu.Name = "lbCPVilleContenu"
        Me.lbCPVilleContenu.Size = New System.Drawing.Size(275, 20)
        Me.lbCPVilleContenu.TabIndex = 999
        '
        'lbCPVille
        '
        Me.lbCPVille.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lbCPVille.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCPVille.Appearance.Options.UseBackColor = True
        Me.lbCPVille.Appearance.Options.UseFont = True
        Me.lbCPVille.Appearance.Options.UseTextOptions = True
        Me.lbCPVille.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lbCPVille.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lbCPVille.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lbCPVille.Location = New System.Drawing.Point(0, 117)
        Me.lbCPVille.Name = "lbCPVille"
        Me.lbCPVille.Size = New System.Drawing.Size(60, 13)
        Me.lbCPVille.TabIndex = 999
        Me.lbCPVille.Text = "CP - Ville :"
        '
        'lblCodeNAF
        '
        Me.lblCodeNAF.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeNAF.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodeNAF.Appearance.Options.UseBackColor = True
        Me.lblCodeNAF.Appearance.Options.UseFont = True
        Me.lblCodeNAF.Appearance.Options.UseTextOptions = True
        Me.lblCodeNAF.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblCodeNAF.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblCodeNAF.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblCodeNAF.Location = New System.Drawing.Point(378, 79)
        Me.lblCodeNAF.Name = "lblCodeNAF"
        Me.lblCodeNAF.Size = New System.Drawing.Size(65, 13)
        Me.lblCodeNAF.TabIndex = 999
        Me.lblCodeNAF.Text = "Code NAF :"
        '
        'lblFax
        '
        Me.lblFax.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblFax.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFax.Appearance.Options.UseBackColor = True
        Me.lblFax.Appearance.Options.UseFont = True
        Me.lblFax.Appearance.Options.UseTextOptions = True
        Me.lblFax.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblFax.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblFax.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblFax.Location = New System.Drawing.Point(378, 51)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(28, 13)
        Me.lblFax.TabIndex = 999
        Me.lblFax.Text = "Fax :"
        '
        'lblTelephone
        '
        Me.lblTelephone.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblTelephone.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelephone.Appearance.Options.UseBackColor = True
        Me.lblTelephone.Appearance.Options.UseFont = True
        Me.lblTelephone.Appearance.Options.UseTextOptions = True
        Me.lblTelephone.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblTelephone.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblTelephone.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblTelephone.Location = New System.Drawing.Point(378, 29)
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblTelephone.Size = New System.Drawing.Size(68, 13)
        Me.lblTelephone.TabIndex = 999
        Me.lblTelephone.Text = "Teléphone :"
        '
        'lblCodePays
        '
        Me.lblCodePays.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblCodePays.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodePays.Appearance.Options.UseBackColor = True
        Me.lblCodePays.Appearance.Options.UseFont = True
        Me.lblCodePays.Appearance.Options.UseTextOptions = True
        Me.lblCodePays.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblCodePays.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblCodePays.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblCodePays.Location = New System.Drawing.Point(0, 142)
        Me.lblCodePays.Name = "lblCodePays"
        Me.lblCodePays.Size = New System.Drawing.Size(67, 13)
        Me.lblCodePays.TabIndex = 999
        Me.lblCodePays.Text = "Code pays :"
        '
        'lblAdresseContenu
        '
        Me.lblAdresseContenu.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblAdresseContenu.Appearance.Options.UseBackColor = True
        Me.lblAdresseContenu.Appearance.Options.UseTextOptions = True
        Me.lblAdresseContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblAdresseContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblAdresseContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblAdresseContenu.Location = New System.Drawing.Point(97, 71)
        Me.lblAdresseContenu.Name = "lblAdresseContenu"
        Me.lblAdresseContenu.Size = New System.Drawing.Size(275, 40)
        Me.lblAdresseContenu.TabIndex = 999
        '
        'lblAdresse
        '
        Me.lblAdresse.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblAdresse.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdresse.Appearance.Options.UseBackColor = True
        Me.lblAdresse.Appearance.Options.UseFont = True
        Me.lblAdresse.Appearance.Options.UseTextOptions = True
        Me.lblAdresse.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblAdresse.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblAdresse.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblAdresse.Location = New System.Drawing.Point(0, 75)
        Me.lblAdresse.Name = "lblAdresse"
        Me.lblAdresse.Size = New System.Drawing.Size(53, 13)
        Me.lblAdresse.TabIndex = 999
        Me.lblAdresse.Text = "Adresse :"
        '
        'lblRS
        '
        Me.lblRS.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblRS.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRS.Appearance.Options.UseBackColor = True
        Me.lblRS.Appearance.Options.UseFont = True
        Me.lblRS.Appearance.Options.UseTextOptions = True
        Me.lblRS.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblRS.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblRS.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblRS.Location = New System.Drawing.Point(0, 29)
        Me.lblRS.Name = "lblRS"
        Me.lblRS.Size = New System.Drawing.Size(91, 13)
        Me.lblRS.TabIndex = 999
        Me.lblRS.Text = "Raison sociale :"
        '
        'PanelControlSociete
        '
        Me.PanelControlSociete.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlSociete.Appearance.Options.UseBackColor = True
        Me.PanelControlSociete.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlSociete.Controls.Add(Me.GroupBoxInfosDetaillees)
        Me.PanelControlSociete.Controls.Add(Me.GridControlSociete)
        Me.PanelControlSociete.Controls.Add(Me.PanelSeparateur)
        Me.PanelControlSociete.Controls.Add(Me.PanelEnTete)
        Me.PanelControlSociete.Location = New System.Drawing.Point(28, 18)
        Me.PanelControlSociete.Name = "PanelControlSociete"
        Me.PanelControlSociete.Size = New System.Drawing.Size(727, 563)
        Me.PanelControlSociete.TabIndex = 999
        '
        'GridControlSociete
        '
        Me.GridControlSociete.DataMember = "TableSociete"
        Me.GridControlSociete.DataSource = Me.DataSetSociete
        Me.GridControlSociete.Dock = System.Windows.Forms.DockStyle.Top
        Me.GridControlSociete.Location = New System.Drawing.Point(0, 42)
        Me.GridControlSociete.MainView = Me.GridViewSociete
        Me.GridControlSociete.Name = "GridControlSociete"
        Me.GridControlSociete.Size = New System.Drawing.Size(727, 327)
        Me.GridControlSociete.TabIndex = 999
        Me.GridControlSociete.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSociete})
        '
        'GridViewSociete
        '
        Me.GridViewSociete.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRAISON_SOCIALE, Me.colCODE_POSTAL, Me.colVILLE, Me.colACTIVITE, Me.colSIREN})
        Me.GridViewSociete.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridViewSociete.GridControl = Me.GridControlSociete
        Me.GridViewSociete.Name = "GridViewSociete"
        Me.GridViewSociete.OptionsMenu.EnableColumnMenu = False
        Me.GridViewSociete.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewSociete.OptionsView.ShowGroupPanel = False
        Me.GridViewSociete.OptionsView.ShowIndicator = False
        '
        'colRAISON_SOCIALE
        '
        Me.colRAISON_SOCIALE.Caption = "Raison Sociale"
        Me.colRAISON_SOCIALE.FieldName = "RAISON_SOCIALE"
        Me.colRAISON_SOCIALE.Name = "colRAISON_SOCIALE"
        Me.colRAISON_SOCIALE.OptionsColumn.AllowEdit = False
        Me.colRAISON_SOCIALE.OptionsColumn.AllowSize = False
        Me.colRAISON_SOCIALE.OptionsColumn.FixedWidth = True
        Me.colRAISON_SOCIALE.OptionsFilter.AllowFilter = False
        Me.colRAISON_SOCIALE.Visible = True
        Me.colRAISON_SOCIALE.VisibleIndex = 0
        Me.colRAISON_SOCIALE.Width = 175
        '
        'colCODE_POSTAL
        '
        Me.colCODE_POSTAL.Caption = "Code Postal"
        Me.colCODE_POSTAL.FieldName = "CODE_POSTAL"
        Me.colCODE_POSTAL.Name = "colCODE_POSTAL"
        Me.colCODE_POSTAL.OptionsColumn.AllowEdit = False
        Me.colCODE_POSTAL.OptionsColumn.AllowSize = False
        Me.colCODE_POSTAL.OptionsColumn.FixedWidth = True
        Me.colCODE_POSTAL.OptionsFilter.AllowFilter = False
        Me.colCODE_POSTAL.Visible = True
        Me.colCODE_POSTAL.VisibleIndex = 1
        Me.colCODE_POSTAL.Width = 101
        '
        'colVILLE
        '
        Me.colVILLE.Caption = "Ville"
        Me.colVILLE.FieldName = "VILLE"
        Me.colVILLE.Name = "colVILLE"
        Me.colVILLE.OptionsColumn.AllowEdit = False
        Me.colVILLE.OptionsColumn.AllowSize = False
        Me.colVILLE.OptionsColumn.FixedWidth = True
        Me.colVILLE.OptionsFilter.AllowFilter = False
        Me.colVILLE.Visible = True
        Me.colVILLE.VisibleIndex = 2
        Me.colVILLE.Width = 102
        '
        'colACTIVITE
        '
        Me.colACTIVITE.Caption = "Activité"
        Me.colACTIVITE.FieldName = "ACTIVITE"
        Me.colACTIVITE.Name = "colACTIVITE"
        Me.colACTIVITE.OptionsColumn.AllowEdit = False
        Me.colACTIVITE.OptionsColumn.AllowSize = False
        Me.colACTIVITE.OptionsColumn.FixedWidth = True
        Me.colACTIVITE.OptionsFilter.AllowFilter = False
        Me.colACTIVITE.Visible = True
        Me.colACTIVITE.VisibleIndex = 3
        Me.colACTIVITE.Width = 345
        '
        'colSIREN
        '
        Me.colSIREN.Caption = "SIREN"
        Me.colSIREN.FieldName = "SIREN"
        Me.colSIREN.Name = "colSIREN"
        Me.colSIREN.OptionsColumn.AllowEdit = False
        Me.colSIREN.OptionsColumn.AllowSize = False
        Me.colSIREN.OptionsColumn.FixedWidth = True
        Me.colSIREN.OptionsFilter.AllowFilter = False
        '
        'PanelSeparateur
        '
        Me.PanelSeparateur.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelSeparateur.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSeparateur.Location = New System.Drawing.Point(0, 33)
        Me.PanelSeparateur.Name = "PanelSeparateur"
        Me.PanelSeparateur.Size = New System.Drawing.Size(727, 9)
        Me.PanelSeparateur.TabIndex = 999
        '
        'PanelEnTete
        '
        Me.PanelEnTete.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelEnTete.Controls.Add(Me.LblNbSocietetrouvee)
        Me.PanelEnTete.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEnTete.Location = New System.Drawing.Point(0, 0)
        Me.PanelEnTete.Name = "PanelEnTete"
        Me.PanelEnTete.Size = New System.Drawing.Size(727, 33)
        Me.PanelEnTete.TabIndex = 999
        '
        'LblNbSocietetrouvee
        '
        Me.LblNbSocietetrouvee.Location = New System.Drawing.Point(10, 10)
        Me.LblNbSocietetrouvee.Name = "LblNbSocietetrouvee"
        Me.LblNbSocietetrouvee.Size = New System.Drawing.Size(0, 13)
        Me.LblNbSocietetrouvee.TabIndex = 999
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControlSociete)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(4, 4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(776, 584)
        Me.XtraScrollableControl1.TabIndex = 1000
        '
        'FormEllisphereChoixSociete
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnAnnuler
        Me.ClientSize = New System.Drawing.Size(784, 628)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormEllisphereChoixSociete"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sélectionnez une société"
        CType(Me.DataSetSociete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSociete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.GroupBoxInfosDetaillees, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxInfosDetaillees.ResumeLayout(False)
        CType(Me.PanelControlSociete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlSociete.ResumeLayout(False)
        CType(Me.GridControlSociete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSociete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelSeparateur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelEnTete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEnTete.ResumeLayout(False)
        Me.PanelEnTete.PerformLayout()
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataSetSociete As System.Data.DataSet
    Friend WithEvents DataTableSociete As System.Data.DataTable
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPatientez As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupBoxInfosDetaillees As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblRS As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresseContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodeNAF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbCPVille As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbCPVilleContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblActivite As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblActiviteContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRSContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodePaysContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodeNAFContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFaxContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTelephoneContenu As DevExpress.XtraEditors.LabelControl
End Class
