<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCOFACEChoixSociete
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControlSociete As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControlSociete As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewSociete As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCS_RAISOC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCS_CPOS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCS_VILLE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCS_LACT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCS_NSCRL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
#Region " Code généré par le Concepteur Windows Form "

    'NOTE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCOFACEChoixSociete))
        Me.DataSetSociete = New System.Data.DataSet
        Me.DataTableSociete = New System.Data.DataTable
        Me.CS_RAISOC = New System.Data.DataColumn
        Me.CS_CPOS = New System.Data.DataColumn
        Me.CS_VILLE = New System.Data.DataColumn
        Me.CS_LACT = New System.Data.DataColumn
        Me.CS_NSCRL = New System.Data.DataColumn
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnPatientez = New DevExpress.XtraEditors.SimpleButton
        Me.BtnValider = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.PanelEnTete = New DevExpress.XtraEditors.PanelControl
        Me.chxRechercheEtendu = New DevExpress.XtraEditors.CheckEdit
        Me.LblNbSocietetrouvee = New DevExpress.XtraEditors.LabelControl
        Me.PanelSeparateur = New DevExpress.XtraEditors.PanelControl
        Me.GroupBoxInfosDetaillees = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.lblEmailContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblTelephoneContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblFaxContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblCodeNAFContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblCodeISINContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblCodePaysContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblSigleContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblRSContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblEmail = New DevExpress.XtraEditors.LabelControl
        Me.lblURLContenu = New System.Windows.Forms.LinkLabel
        Me.lblURL = New DevExpress.XtraEditors.LabelControl
        Me.lblCodeISIN = New DevExpress.XtraEditors.LabelControl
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
        Me.lblSigle = New DevExpress.XtraEditors.LabelControl
        Me.lblRS = New DevExpress.XtraEditors.LabelControl
        Me.PanelControlSociete = New DevExpress.XtraEditors.PanelControl
        Me.GridControlSociete = New DevExpress.XtraGrid.GridControl
        Me.GridViewSociete = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colCS_RAISOC = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCS_CPOS = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCS_VILLE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCS_LACT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCS_NSCRL = New DevExpress.XtraGrid.Columns.GridColumn
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl
        CType(Me.DataSetSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PanelEnTete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEnTete.SuspendLayout()
        CType(Me.chxRechercheEtendu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelSeparateur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxInfosDetaillees, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxInfosDetaillees.SuspendLayout()
        CType(Me.PanelControlSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlSociete.SuspendLayout()
        CType(Me.GridControlSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSociete, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.DataTableSociete.Columns.AddRange(New System.Data.DataColumn() {Me.CS_RAISOC, Me.CS_CPOS, Me.CS_VILLE, Me.CS_LACT, Me.CS_NSCRL})
        Me.DataTableSociete.TableName = "TableSociete"
        '
        'CS_RAISOC
        '
        Me.CS_RAISOC.ColumnName = "CS_RAISOC"
        '
        'CS_CPOS
        '
        Me.CS_CPOS.ColumnName = "CS_CPOS"
        '
        'CS_VILLE
        '
        Me.CS_VILLE.ColumnName = "CS_VILLE"
        '
        'CS_LACT
        '
        Me.CS_LACT.ColumnName = "CS_LACT"
        '
        'CS_NSCRL
        '
        Me.CS_NSCRL.ColumnName = "CS_NSCRL"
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
        Me.Panel1.Location = New System.Drawing.Point(4, 581)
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
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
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
        'PanelEnTete
        '
        Me.PanelEnTete.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelEnTete.Controls.Add(Me.chxRechercheEtendu)
        Me.PanelEnTete.Controls.Add(Me.LblNbSocietetrouvee)
        Me.PanelEnTete.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEnTete.Location = New System.Drawing.Point(0, 0)
        Me.PanelEnTete.Name = "PanelEnTete"
        Me.PanelEnTete.Size = New System.Drawing.Size(727, 33)
        Me.PanelEnTete.TabIndex = 999
        '
        'chxRechercheEtendu
        '
        Me.chxRechercheEtendu.Location = New System.Drawing.Point(269, 10)
        Me.chxRechercheEtendu.Name = "chxRechercheEtendu"
        Me.chxRechercheEtendu.Properties.Caption = "Recherche étendue."
        Me.chxRechercheEtendu.Size = New System.Drawing.Size(258, 19)
        Me.chxRechercheEtendu.TabIndex = 999
        '
        'LblNbSocietetrouvee
        '
        Me.LblNbSocietetrouvee.Location = New System.Drawing.Point(10, 10)
        Me.LblNbSocietetrouvee.Name = "LblNbSocietetrouvee"
        Me.LblNbSocietetrouvee.Size = New System.Drawing.Size(0, 13)
        Me.LblNbSocietetrouvee.TabIndex = 999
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
        'GroupBoxInfosDetaillees
        '
        Me.GroupBoxInfosDetaillees.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxInfosDetaillees.Appearance.Options.UseBackColor = True
        Me.GroupBoxInfosDetaillees.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.LabelControl3)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblEmailContenu)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblTelephoneContenu)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblFaxContenu)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblCodeNAFContenu)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblCodeISINContenu)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblCodePaysContenu)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblSigleContenu)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblRSContenu)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblEmail)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblURLContenu)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblURL)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblCodeISIN)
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
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblSigle)
        Me.GroupBoxInfosDetaillees.Controls.Add(Me.lblRS)
        Me.GroupBoxInfosDetaillees.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxInfosDetaillees.Location = New System.Drawing.Point(0, 334)
        Me.GroupBoxInfosDetaillees.Name = "GroupBoxInfosDetaillees"
        Me.GroupBoxInfosDetaillees.Size = New System.Drawing.Size(727, 225)
        Me.GroupBoxInfosDetaillees.TabIndex = 999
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
        Me.LabelControl3.Size = New System.Drawing.Size(727, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Informations détaillées"
        '
        'lblEmailContenu
        '
        Me.lblEmailContenu.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblEmailContenu.Appearance.Options.UseBackColor = True
        Me.lblEmailContenu.Appearance.Options.UseTextOptions = True
        Me.lblEmailContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblEmailContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblEmailContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblEmailContenu.Location = New System.Drawing.Point(452, 196)
        Me.lblEmailContenu.Name = "lblEmailContenu"
        Me.lblEmailContenu.Size = New System.Drawing.Size(275, 20)
        Me.lblEmailContenu.TabIndex = 999
        '
        'lblTelephoneContenu
        '
        Me.lblTelephoneContenu.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblTelephoneContenu.Appearance.Options.UseBackColor = True
        Me.lblTelephoneContenu.Appearance.Options.UseTextOptions = True
        Me.lblTelephoneContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblTelephoneContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblTelephoneContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTelephoneContenu.Location = New System.Drawing.Point(452, 26)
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
        Me.lblFaxContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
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
        Me.lblCodeNAFContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCodeNAFContenu.Location = New System.Drawing.Point(452, 78)
        Me.lblCodeNAFContenu.Name = "lblCodeNAFContenu"
        Me.lblCodeNAFContenu.Size = New System.Drawing.Size(275, 20)
        Me.lblCodeNAFContenu.TabIndex = 999
        '
        'lblCodeISINContenu
        '
        Me.lblCodeISINContenu.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeISINContenu.Appearance.Options.UseBackColor = True
        Me.lblCodeISINContenu.Appearance.Options.UseTextOptions = True
        Me.lblCodeISINContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblCodeISINContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblCodeISINContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCodeISINContenu.Location = New System.Drawing.Point(452, 150)
        Me.lblCodeISINContenu.Name = "lblCodeISINContenu"
        Me.lblCodeISINContenu.Size = New System.Drawing.Size(275, 20)
        Me.lblCodeISINContenu.TabIndex = 999
        '
        'lblCodePaysContenu
        '
        Me.lblCodePaysContenu.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblCodePaysContenu.Appearance.Options.UseBackColor = True
        Me.lblCodePaysContenu.Appearance.Options.UseTextOptions = True
        Me.lblCodePaysContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblCodePaysContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblCodePaysContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCodePaysContenu.Location = New System.Drawing.Point(97, 170)
        Me.lblCodePaysContenu.Name = "lblCodePaysContenu"
        Me.lblCodePaysContenu.Size = New System.Drawing.Size(275, 20)
        Me.lblCodePaysContenu.TabIndex = 999
        '
        'lblSigleContenu
        '
        Me.lblSigleContenu.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblSigleContenu.Appearance.Options.UseBackColor = True
        Me.lblSigleContenu.Appearance.Options.UseTextOptions = True
        Me.lblSigleContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblSigleContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblSigleContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSigleContenu.Location = New System.Drawing.Point(97, 72)
        Me.lblSigleContenu.Name = "lblSigleContenu"
        Me.lblSigleContenu.Size = New System.Drawing.Size(275, 20)
        Me.lblSigleContenu.TabIndex = 999
        '
        'lblRSContenu
        '
        Me.lblRSContenu.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblRSContenu.Appearance.Options.UseBackColor = True
        Me.lblRSContenu.Appearance.Options.UseTextOptions = True
        Me.lblRSContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblRSContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblRSContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRSContenu.Location = New System.Drawing.Point(97, 26)
        Me.lblRSContenu.Name = "lblRSContenu"
        Me.lblRSContenu.Size = New System.Drawing.Size(275, 40)
        Me.lblRSContenu.TabIndex = 999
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
        Me.lblEmail.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblEmail.Location = New System.Drawing.Point(378, 199)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(43, 13)
        Me.lblEmail.TabIndex = 999
        Me.lblEmail.Text = "E-Mail :"
        '
        'lblURLContenu
        '
        Me.lblURLContenu.BackColor = System.Drawing.Color.Transparent
        Me.lblURLContenu.Location = New System.Drawing.Point(452, 173)
        Me.lblURLContenu.Name = "lblURLContenu"
        Me.lblURLContenu.Size = New System.Drawing.Size(275, 20)
        Me.lblURLContenu.TabIndex = 999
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
        Me.lblURL.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblURL.Location = New System.Drawing.Point(378, 173)
        Me.lblURL.Name = "lblURL"
        Me.lblURL.Size = New System.Drawing.Size(33, 13)
        Me.lblURL.TabIndex = 999
        Me.lblURL.Text = "URL :"
        '
        'lblCodeISIN
        '
        Me.lblCodeISIN.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeISIN.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodeISIN.Appearance.Options.UseBackColor = True
        Me.lblCodeISIN.Appearance.Options.UseFont = True
        Me.lblCodeISIN.Appearance.Options.UseTextOptions = True
        Me.lblCodeISIN.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblCodeISIN.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblCodeISIN.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCodeISIN.Location = New System.Drawing.Point(378, 149)
        Me.lblCodeISIN.Name = "lblCodeISIN"
        Me.lblCodeISIN.Size = New System.Drawing.Size(66, 13)
        Me.lblCodeISIN.TabIndex = 999
        Me.lblCodeISIN.Text = "Code ISIN :"
        '
        'lblActiviteContenu
        '
        Me.lblActiviteContenu.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblActiviteContenu.Appearance.Options.UseBackColor = True
        Me.lblActiviteContenu.Appearance.Options.UseTextOptions = True
        Me.lblActiviteContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblActiviteContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblActiviteContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblActiviteContenu.Location = New System.Drawing.Point(452, 104)
        Me.lblActiviteContenu.Name = "lblActiviteContenu"
        Me.lblActiviteContenu.Size = New System.Drawing.Size(275, 40)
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
        Me.lblActivite.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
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
        Me.lbCPVilleContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbCPVilleContenu.Location = New System.Drawing.Point(97, 144)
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
        Me.lbCPVille.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbCPVille.Location = New System.Drawing.Point(0, 148)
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
        Me.lblCodeNAF.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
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
        Me.lblFax.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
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
        Me.lblTelephone.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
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
        Me.lblCodePays.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCodePays.Location = New System.Drawing.Point(0, 180)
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
        Me.lblAdresseContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAdresseContenu.Location = New System.Drawing.Point(97, 98)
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
        Me.lblAdresse.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAdresse.Location = New System.Drawing.Point(0, 102)
        Me.lblAdresse.Name = "lblAdresse"
        Me.lblAdresse.Size = New System.Drawing.Size(53, 13)
        Me.lblAdresse.TabIndex = 999
        Me.lblAdresse.Text = "Adresse :"
        '
        'lblSigle
        '
        Me.lblSigle.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblSigle.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSigle.Appearance.Options.UseBackColor = True
        Me.lblSigle.Appearance.Options.UseFont = True
        Me.lblSigle.Appearance.Options.UseTextOptions = True
        Me.lblSigle.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblSigle.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblSigle.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSigle.Location = New System.Drawing.Point(0, 75)
        Me.lblSigle.Name = "lblSigle"
        Me.lblSigle.Size = New System.Drawing.Size(36, 13)
        Me.lblSigle.TabIndex = 999
        Me.lblSigle.Text = "Sigle :"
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
        Me.lblRS.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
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
        Me.PanelControlSociete.Size = New System.Drawing.Size(727, 559)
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
        Me.GridControlSociete.Size = New System.Drawing.Size(727, 292)
        Me.GridControlSociete.TabIndex = 999
        Me.GridControlSociete.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSociete})
        '
        'GridViewSociete
        '
        Me.GridViewSociete.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCS_RAISOC, Me.colCS_CPOS, Me.colCS_VILLE, Me.colCS_LACT, Me.colCS_NSCRL})
        Me.GridViewSociete.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewSociete.GridControl = Me.GridControlSociete
        Me.GridViewSociete.Name = "GridViewSociete"
        Me.GridViewSociete.OptionsMenu.EnableColumnMenu = False
        Me.GridViewSociete.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewSociete.OptionsView.ShowGroupPanel = False
        Me.GridViewSociete.OptionsView.ShowIndicator = False
        '
        'colCS_RAISOC
        '
        Me.colCS_RAISOC.Caption = "Raison Sociale"
        Me.colCS_RAISOC.FieldName = "CS_RAISOC"
        Me.colCS_RAISOC.Name = "colCS_RAISOC"
        Me.colCS_RAISOC.OptionsColumn.AllowEdit = False
        Me.colCS_RAISOC.OptionsColumn.AllowSize = False
        Me.colCS_RAISOC.OptionsColumn.FixedWidth = True
        Me.colCS_RAISOC.OptionsFilter.AllowFilter = False
        Me.colCS_RAISOC.Visible = True
        Me.colCS_RAISOC.VisibleIndex = 0
        Me.colCS_RAISOC.Width = 175
        '
        'colCS_CPOS
        '
        Me.colCS_CPOS.Caption = "Code Postal"
        Me.colCS_CPOS.FieldName = "CS_CPOS"
        Me.colCS_CPOS.Name = "colCS_CPOS"
        Me.colCS_CPOS.OptionsColumn.AllowEdit = False
        Me.colCS_CPOS.OptionsColumn.AllowSize = False
        Me.colCS_CPOS.OptionsColumn.FixedWidth = True
        Me.colCS_CPOS.OptionsFilter.AllowFilter = False
        Me.colCS_CPOS.Visible = True
        Me.colCS_CPOS.VisibleIndex = 1
        Me.colCS_CPOS.Width = 101
        '
        'colCS_VILLE
        '
        Me.colCS_VILLE.Caption = "Ville"
        Me.colCS_VILLE.FieldName = "CS_VILLE"
        Me.colCS_VILLE.Name = "colCS_VILLE"
        Me.colCS_VILLE.OptionsColumn.AllowEdit = False
        Me.colCS_VILLE.OptionsColumn.AllowSize = False
        Me.colCS_VILLE.OptionsColumn.FixedWidth = True
        Me.colCS_VILLE.OptionsFilter.AllowFilter = False
        Me.colCS_VILLE.Visible = True
        Me.colCS_VILLE.VisibleIndex = 2
        Me.colCS_VILLE.Width = 102
        '
        'colCS_LACT
        '
        Me.colCS_LACT.Caption = "Activité"
        Me.colCS_LACT.FieldName = "CS_LACT"
        Me.colCS_LACT.Name = "colCS_LACT"
        Me.colCS_LACT.OptionsColumn.AllowEdit = False
        Me.colCS_LACT.OptionsColumn.AllowSize = False
        Me.colCS_LACT.OptionsColumn.FixedWidth = True
        Me.colCS_LACT.OptionsFilter.AllowFilter = False
        Me.colCS_LACT.Visible = True
        Me.colCS_LACT.VisibleIndex = 3
        Me.colCS_LACT.Width = 345
        '
        'colCS_NSCRL
        '
        Me.colCS_NSCRL.Caption = "CS_NSCRL"
        Me.colCS_NSCRL.FieldName = "CS_NSCRL"
        Me.colCS_NSCRL.Name = "colCS_NSCRL"
        Me.colCS_NSCRL.OptionsColumn.AllowEdit = False
        Me.colCS_NSCRL.OptionsColumn.AllowSize = False
        Me.colCS_NSCRL.OptionsColumn.FixedWidth = True
        Me.colCS_NSCRL.OptionsFilter.AllowFilter = False
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControlSociete)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(4, 4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(776, 577)
        Me.XtraScrollableControl1.TabIndex = 1000
        '
        'FormCOFACEChoixSociete
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnAnnuler
        Me.ClientSize = New System.Drawing.Size(784, 621)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormCOFACEChoixSociete"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sélectionnez une société"
        CType(Me.DataSetSociete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSociete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PanelEnTete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEnTete.ResumeLayout(False)
        Me.PanelEnTete.PerformLayout()
        CType(Me.chxRechercheEtendu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelSeparateur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBoxInfosDetaillees, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxInfosDetaillees.ResumeLayout(False)
        CType(Me.PanelControlSociete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlSociete.ResumeLayout(False)
        CType(Me.GridControlSociete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSociete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents DataSetSociete As System.Data.DataSet
    Friend WithEvents DataTableSociete As System.Data.DataTable
    Friend WithEvents CS_RAISOC As System.Data.DataColumn
    Friend WithEvents CS_CPOS As System.Data.DataColumn
    Friend WithEvents CS_VILLE As System.Data.DataColumn
    Friend WithEvents CS_LACT As System.Data.DataColumn
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CS_NSCRL As System.Data.DataColumn
    Friend WithEvents btnPatientez As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelEnTete As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chxRechercheEtendu As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblNbSocietetrouvee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelSeparateur As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupBoxInfosDetaillees As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblRS As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSigle As DevExpress.XtraEditors.LabelControl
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
    Friend WithEvents lblCodeISIN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblURL As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblURLContenu As System.Windows.Forms.LinkLabel
    Friend WithEvents lblEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRSContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSigleContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodePaysContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodeISINContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodeNAFContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFaxContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTelephoneContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEmailContenu As DevExpress.XtraEditors.LabelControl
End Class
