Partial Class FormClient
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form. 
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim RectangleGradientFillOptions6 As DevExpress.XtraCharts.RectangleGradientFillOptions = New DevExpress.XtraCharts.RectangleGradientFillOptions()
        Dim RectangleGradientFillOptions7 As DevExpress.XtraCharts.RectangleGradientFillOptions = New DevExpress.XtraCharts.RectangleGradientFillOptions()
        Dim RectangleGradientFillOptions8 As DevExpress.XtraCharts.RectangleGradientFillOptions = New DevExpress.XtraCharts.RectangleGradientFillOptions()
        Dim RectangleGradientFillOptions9 As DevExpress.XtraCharts.RectangleGradientFillOptions = New DevExpress.XtraCharts.RectangleGradientFillOptions()
        Dim RectangleGradientFillOptions10 As DevExpress.XtraCharts.RectangleGradientFillOptions = New DevExpress.XtraCharts.RectangleGradientFillOptions()
        Dim RectangleGradientFillOptions11 As DevExpress.XtraCharts.RectangleGradientFillOptions = New DevExpress.XtraCharts.RectangleGradientFillOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormClient))
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim SideBySideBarSeriesLabel1 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel()
        Dim SideBySideBarSeriesView1 As DevExpress.XtraCharts.SideBySideBarSeriesView = New DevExpress.XtraCharts.SideBySideBarSeriesView()
        Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim SideBySideBarSeriesLabel2 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel()
        Dim SideBySideBarSeriesView2 As DevExpress.XtraCharts.SideBySideBarSeriesView = New DevExpress.XtraCharts.SideBySideBarSeriesView()
        Dim Series3 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim SideBySideBarSeriesLabel3 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel()
        Dim SideBySideBarSeriesView3 As DevExpress.XtraCharts.SideBySideBarSeriesView = New DevExpress.XtraCharts.SideBySideBarSeriesView()
        Dim Series4 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim SideBySideBarSeriesLabel4 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel()
        Dim SideBySideBarSeriesView4 As DevExpress.XtraCharts.SideBySideBarSeriesView = New DevExpress.XtraCharts.SideBySideBarSeriesView()
        Dim Series5 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim SideBySideBarSeriesLabel5 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel()
        Dim SideBySideBarSeriesView5 As DevExpress.XtraCharts.SideBySideBarSeriesView = New DevExpress.XtraCharts.SideBySideBarSeriesView()
        Dim Series6 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim SideBySideBarSeriesLabel6 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel()
        Dim SideBySideBarSeriesView6 As DevExpress.XtraCharts.SideBySideBarSeriesView = New DevExpress.XtraCharts.SideBySideBarSeriesView()
        Dim XyDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim SideBySideBarSeriesLabel7 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel()
        Me.DataTableGraphique = New System.Data.DataTable()
        Me.DATE1 = New System.Data.DataColumn()
        Me.SERIE1 = New System.Data.DataColumn()
        Me.DATE2 = New System.Data.DataColumn()
        Me.SERIE2 = New System.Data.DataColumn()
        Me.DATE3 = New System.Data.DataColumn()
        Me.SERIE3 = New System.Data.DataColumn()
        Me.DATE4 = New System.Data.DataColumn()
        Me.SERIE4 = New System.Data.DataColumn()
        Me.DATE5 = New System.Data.DataColumn()
        Me.SERIE5 = New System.Data.DataColumn()
        Me.DATE6 = New System.Data.DataColumn()
        Me.SERIE6 = New System.Data.DataColumn()
        Me.gbxClient = New DevExpress.XtraEditors.PanelControl()
        Me.pnlClientBAS = New DevExpress.XtraEditors.PanelControl()
        Me.pnlBoutonCoface = New DevExpress.XtraEditors.PanelControl()
        Me.lblTextExplicatif = New DevExpress.XtraEditors.LabelControl()
        Me.btnCoface2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCoface = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlClient3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControlBeneficiaire3 = New DevExpress.XtraEditors.PanelControl()
        Me.lblRefTire = New DevExpress.XtraEditors.LabelControl()
        Me.txtRefTire = New ControlUtil.TextboxAlphaNum()
        Me.lblEncours2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblEncours = New DevExpress.XtraEditors.LabelControl()
        Me.pnlClientHAUT = New DevExpress.XtraEditors.PanelControl()
        Me.pnlClient1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControlBeneficiaire1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblRaisonSociale = New DevExpress.XtraEditors.LabelControl()
        Me.lblSiren = New DevExpress.XtraEditors.LabelControl()
        Me.lblTelephone = New DevExpress.XtraEditors.LabelControl()
        Me.txtnumSiren = New ControlUtil.TextboxNum()
        Me.lblCodePostal = New DevExpress.XtraEditors.LabelControl()
        Me.txtRaisonSociale = New ControlUtil.TextboxAlphaNum()
        Me.lblAdresse2 = New DevExpress.XtraEditors.LabelControl()
        Me.cboVilles = New ControlUtil.ComboAlphaNum()
        Me.lblAdresse1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAdresse1 = New ControlUtil.TextboxAlphaNum()
        Me.txtVille = New ControlUtil.TextboxAlphaNum()
        Me.txtMail = New ControlUtil.TextboxAlphaNum()
        Me.lblMail = New DevExpress.XtraEditors.LabelControl()
        Me.txtnumCodePostal = New ControlUtil.TextboxNum()
        Me.txtnumTelephone = New ControlUtil.TextboxNum()
        Me.txtAdresse2 = New ControlUtil.TextboxAlphaNum()
        Me.lblCode = New DevExpress.XtraEditors.LabelControl()
        Me.cbosCodeClient = New ControlUtil.ComboAlphaNum()
        Me.pnlClient4 = New DevExpress.XtraEditors.PanelControl()
        Me.pnlCoface = New DevExpress.XtraEditors.PanelControl()
        Me.pnlDateInfo = New DevExpress.XtraEditors.PanelControl()
        Me.lblDateInfo = New DevExpress.XtraEditors.LabelControl()
        Me.lblDate = New DevExpress.XtraEditors.LabelControl()
        Me.pnlTendance = New DevExpress.XtraEditors.PanelControl()
        Me.pctTendance = New System.Windows.Forms.PictureBox()
        Me.pnlGraph = New DevExpress.XtraEditors.PanelControl()
        Me.ChartControlGraphique = New DevExpress.XtraCharts.ChartControl()
        Me.lblRisqueCouleur = New DevExpress.XtraEditors.LabelControl()
        Me.btnSupprimerClient = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNouveauClient = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlClientEasy = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControlBeneficiaire2 = New DevExpress.XtraEditors.PanelControl()
        Me.txtEasy = New ControlUtil.TextboxAlphaNum()
        Me.lblEasy = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblRIB = New DevExpress.XtraEditors.LabelControl()
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl()
        Me.btnEnrEtNouveau = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton()
        Me.gbxCompte = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControlBeneficiaire5 = New DevExpress.XtraEditors.PanelControl()
        Me.btnNouveauCompte = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSupprimerCompte = New DevExpress.XtraEditors.SimpleButton()
        Me.cbosCompte = New ControlUtil.ComboAlphaNum()
        Me.PanelControlBeneficiaire4 = New DevExpress.XtraEditors.PanelControl()
        Me.txtnumRib1 = New ControlUtil.TextboxNum()
        Me.txtnumRib2 = New ControlUtil.TextboxNum()
        Me.txtRib3 = New ControlUtil.TextboxAlphaNum()
        Me.txtnumRib4 = New ControlUtil.TextboxNum()
        Me.BoutonTooltip1 = New ControlUtil.BoutonTooltip(Me.components)
        Me.lbcCompte = New DevExpress.XtraEditors.LabelControl()
        Me.PanelSepar1 = New DevExpress.XtraEditors.PanelControl()
        Me.pnlBoutons = New DevExpress.XtraEditors.PanelControl()
        Me.btnHistorique = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelSepar2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.DataSetGraphique = New System.Data.DataSet()
        CType(Me.DataTableGraphique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxClient, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxClient.SuspendLayout()
        CType(Me.pnlClientBAS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlClientBAS.SuspendLayout()
        CType(Me.pnlBoutonCoface, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBoutonCoface.SuspendLayout()
        CType(Me.pnlClient3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlClient3.SuspendLayout()
        CType(Me.PanelControlBeneficiaire3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlBeneficiaire3.SuspendLayout()
        CType(Me.txtRefTire.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlClientHAUT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlClientHAUT.SuspendLayout()
        CType(Me.pnlClient1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlClient1.SuspendLayout()
        CType(Me.PanelControlBeneficiaire1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlBeneficiaire1.SuspendLayout()
        CType(Me.txtnumSiren.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboVilles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVille.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumCodePostal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumTelephone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosCodeClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlClient4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlClient4.SuspendLayout()
        CType(Me.pnlCoface, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCoface.SuspendLayout()
        CType(Me.pnlDateInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDateInfo.SuspendLayout()
        CType(Me.pnlTendance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTendance.SuspendLayout()
        CType(Me.pctTendance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGraph.SuspendLayout()
        CType(Me.ChartControlGraphique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlClientEasy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlClientEasy.SuspendLayout()
        CType(Me.PanelControlBeneficiaire2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlBeneficiaire2.SuspendLayout()
        CType(Me.txtEasy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCompte.SuspendLayout()
        CType(Me.PanelControlBeneficiaire5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlBeneficiaire5.SuspendLayout()
        CType(Me.cbosCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlBeneficiaire4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlBeneficiaire4.SuspendLayout()
        CType(Me.txtnumRib1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRib3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelSepar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBoutons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBoutons.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelSepar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.DataSetGraphique, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataTableGraphique
        '
        Me.DataTableGraphique.Columns.AddRange(New System.Data.DataColumn() {Me.DATE1, Me.SERIE1, Me.DATE2, Me.SERIE2, Me.DATE3, Me.SERIE3, Me.DATE4, Me.SERIE4, Me.DATE5, Me.SERIE5, Me.DATE6, Me.SERIE6})
        Me.DataTableGraphique.TableName = "DataTableGraphique"
        '
        'DATE1
        '
        Me.DATE1.ColumnName = "DATE1"
        '
        'SERIE1
        '
        Me.SERIE1.ColumnName = "SERIE1"
        Me.SERIE1.DataType = GetType(Double)
        '
        'DATE2
        '
        Me.DATE2.ColumnName = "DATE2"
        '
        'SERIE2
        '
        Me.SERIE2.ColumnName = "SERIE2"
        Me.SERIE2.DataType = GetType(Double)
        '
        'DATE3
        '
        Me.DATE3.ColumnName = "DATE3"
        '
        'SERIE3
        '
        Me.SERIE3.ColumnName = "SERIE3"
        Me.SERIE3.DataType = GetType(Double)
        '
        'DATE4
        '
        Me.DATE4.ColumnName = "DATE4"
        '
        'SERIE4
        '
        Me.SERIE4.ColumnName = "SERIE4"
        Me.SERIE4.DataType = GetType(Double)
        '
        'DATE5
        '
        Me.DATE5.ColumnName = "DATE5"
        '
        'SERIE5
        '
        Me.SERIE5.ColumnName = "SERIE5"
        Me.SERIE5.DataType = GetType(Double)
        '
        'DATE6
        '
        Me.DATE6.ColumnName = "DATE6"
        '
        'SERIE6
        '
        Me.SERIE6.ColumnName = "SERIE6"
        Me.SERIE6.DataType = GetType(Double)
        '
        'gbxClient
        '
        Me.gbxClient.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxClient.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbxClient.Appearance.Options.UseBackColor = True
        Me.gbxClient.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxClient.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxClient.Controls.Add(Me.pnlClientBAS)
        Me.gbxClient.Controls.Add(Me.pnlClientHAUT)
        Me.gbxClient.Controls.Add(Me.LabelControl3)
        Me.gbxClient.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxClient.Location = New System.Drawing.Point(0, 0)
        Me.gbxClient.Name = "gbxClient"
        Me.gbxClient.Size = New System.Drawing.Size(666, 315)
        Me.gbxClient.TabIndex = 0
        '
        'pnlClientBAS
        '
        Me.pnlClientBAS.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlClientBAS.Appearance.Options.UseBackColor = True
        Me.pnlClientBAS.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlClientBAS.Controls.Add(Me.pnlBoutonCoface)
        Me.pnlClientBAS.Controls.Add(Me.pnlClient3)
        Me.pnlClientBAS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlClientBAS.Location = New System.Drawing.Point(0, 261)
        Me.pnlClientBAS.Name = "pnlClientBAS"
        Me.pnlClientBAS.Size = New System.Drawing.Size(666, 54)
        Me.pnlClientBAS.TabIndex = 1
        '
        'pnlBoutonCoface
        '
        Me.pnlBoutonCoface.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlBoutonCoface.Appearance.Options.UseBackColor = True
        Me.pnlBoutonCoface.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBoutonCoface.Controls.Add(Me.lblTextExplicatif)
        Me.pnlBoutonCoface.Controls.Add(Me.btnCoface2)
        Me.pnlBoutonCoface.Controls.Add(Me.btnCoface)
        Me.pnlBoutonCoface.Location = New System.Drawing.Point(382, 0)
        Me.pnlBoutonCoface.Name = "pnlBoutonCoface"
        Me.pnlBoutonCoface.Size = New System.Drawing.Size(283, 54)
        Me.pnlBoutonCoface.TabIndex = 11
        '
        'lblTextExplicatif
        '
        Me.lblTextExplicatif.Location = New System.Drawing.Point(56, 3)
        Me.lblTextExplicatif.Name = "lblTextExplicatif"
        Me.lblTextExplicatif.Size = New System.Drawing.Size(147, 13)
        Me.lblTextExplicatif.TabIndex = 999
        Me.lblTextExplicatif.Text = "Récupération Infos Ellisphere :"
        '
        'btnCoface2
        '
        Me.btnCoface2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCoface2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.btnCoface2.Appearance.Options.UseFont = True
        Me.btnCoface2.Appearance.Options.UseForeColor = True
        Me.btnCoface2.CausesValidation = False
        Me.btnCoface2.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnCoface2.Location = New System.Drawing.Point(56, 22)
        Me.btnCoface2.Name = "btnCoface2"
        Me.btnCoface2.Size = New System.Drawing.Size(170, 32)
        Me.btnCoface2.TabIndex = 999
        Me.btnCoface2.TabStop = False
        Me.btnCoface2.Text = "Veuillez patienter svp..."
        Me.btnCoface2.Visible = False
        '
        'btnCoface
        '
        Me.btnCoface.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCoface.Appearance.Options.UseFont = True
        Me.btnCoface.CausesValidation = False
        Me.btnCoface.Location = New System.Drawing.Point(56, 22)
        Me.btnCoface.Name = "btnCoface"
        Me.btnCoface.Size = New System.Drawing.Size(170, 32)
        Me.btnCoface.TabIndex = 999
        Me.btnCoface.TabStop = False
        Me.btnCoface.Text = "TurboRating"
        '
        'pnlClient3
        '
        Me.pnlClient3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlClient3.Appearance.Options.UseBackColor = True
        Me.pnlClient3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlClient3.Controls.Add(Me.PanelControlBeneficiaire3)
        Me.pnlClient3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlClient3.Location = New System.Drawing.Point(0, 0)
        Me.pnlClient3.Name = "pnlClient3"
        Me.pnlClient3.Size = New System.Drawing.Size(666, 54)
        Me.pnlClient3.TabIndex = 0
        '
        'PanelControlBeneficiaire3
        '
        Me.PanelControlBeneficiaire3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlBeneficiaire3.Appearance.Options.UseBackColor = True
        Me.PanelControlBeneficiaire3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlBeneficiaire3.Controls.Add(Me.lblRefTire)
        Me.PanelControlBeneficiaire3.Controls.Add(Me.txtRefTire)
        Me.PanelControlBeneficiaire3.Controls.Add(Me.lblEncours2)
        Me.PanelControlBeneficiaire3.Controls.Add(Me.lblEncours)
        Me.PanelControlBeneficiaire3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlBeneficiaire3.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControlBeneficiaire3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlBeneficiaire3.Name = "PanelControlBeneficiaire3"
        Me.PanelControlBeneficiaire3.Size = New System.Drawing.Size(379, 48)
        Me.PanelControlBeneficiaire3.TabIndex = 3
        '
        'lblRefTire
        '
        Me.lblRefTire.Location = New System.Drawing.Point(0, 3)
        Me.lblRefTire.Name = "lblRefTire"
        Me.lblRefTire.Size = New System.Drawing.Size(71, 13)
        Me.lblRefTire.TabIndex = 999
        Me.lblRefTire.Text = "Référence Tiré"
        '
        'txtRefTire
        '
        Me.txtRefTire.AutoriserCaractEspace = True
        Me.txtRefTire.AutoriserCaractNonAlphaNum = True
        Me.txtRefTire.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRefTire.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRefTire.CharacterCasing = "Upper"
        Me.txtRefTire.EditValue = ""
        Me.txtRefTire.Location = New System.Drawing.Point(99, 0)
        Me.txtRefTire.MaxLength = 10
        Me.txtRefTire.Name = "txtRefTire"
        Me.txtRefTire.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRefTire.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRefTire.Properties.MaxLength = 10
        Me.txtRefTire.ReadOnlyTexte = False
        Me.txtRefTire.Size = New System.Drawing.Size(280, 20)
        Me.txtRefTire.TabIndex = 0
        Me.txtRefTire.TextAlign = ""
        '
        'lblEncours2
        '
        Me.lblEncours2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEncours2.Appearance.Options.UseFont = True
        Me.lblEncours2.Location = New System.Drawing.Point(99, 26)
        Me.lblEncours2.Name = "lblEncours2"
        Me.lblEncours2.Size = New System.Drawing.Size(55, 13)
        Me.lblEncours2.TabIndex = 999
        Me.lblEncours2.Text = "0,00 EUR"
        '
        'lblEncours
        '
        Me.lblEncours.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEncours.Appearance.Options.UseFont = True
        Me.lblEncours.Location = New System.Drawing.Point(0, 26)
        Me.lblEncours.Name = "lblEncours"
        Me.lblEncours.Size = New System.Drawing.Size(93, 13)
        Me.lblEncours.TabIndex = 999
        Me.lblEncours.Text = "Encours client : "
        '
        'pnlClientHAUT
        '
        Me.pnlClientHAUT.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlClientHAUT.Appearance.Options.UseBackColor = True
        Me.pnlClientHAUT.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlClientHAUT.Controls.Add(Me.pnlClient1)
        Me.pnlClientHAUT.Controls.Add(Me.pnlClient4)
        Me.pnlClientHAUT.Controls.Add(Me.pnlClientEasy)
        Me.pnlClientHAUT.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlClientHAUT.Location = New System.Drawing.Point(0, 21)
        Me.pnlClientHAUT.Name = "pnlClientHAUT"
        Me.pnlClientHAUT.Size = New System.Drawing.Size(666, 240)
        Me.pnlClientHAUT.TabIndex = 0
        '
        'pnlClient1
        '
        Me.pnlClient1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlClient1.Appearance.Options.UseBackColor = True
        Me.pnlClient1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlClient1.Controls.Add(Me.PanelControlBeneficiaire1)
        Me.pnlClient1.Controls.Add(Me.lblCode)
        Me.pnlClient1.Controls.Add(Me.cbosCodeClient)
        Me.pnlClient1.Location = New System.Drawing.Point(0, 0)
        Me.pnlClient1.Name = "pnlClient1"
        Me.pnlClient1.Size = New System.Drawing.Size(388, 213)
        Me.pnlClient1.TabIndex = 0
        '
        'PanelControlBeneficiaire1
        '
        Me.PanelControlBeneficiaire1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlBeneficiaire1.Appearance.Options.UseBackColor = True
        Me.PanelControlBeneficiaire1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblRaisonSociale)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblSiren)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblTelephone)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtnumSiren)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblCodePostal)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtRaisonSociale)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblAdresse2)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.cboVilles)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblAdresse1)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtAdresse1)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtVille)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtMail)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblMail)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtnumCodePostal)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtnumTelephone)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtAdresse2)
        Me.PanelControlBeneficiaire1.Location = New System.Drawing.Point(0, 31)
        Me.PanelControlBeneficiaire1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControlBeneficiaire1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlBeneficiaire1.Name = "PanelControlBeneficiaire1"
        Me.PanelControlBeneficiaire1.Size = New System.Drawing.Size(388, 176)
        Me.PanelControlBeneficiaire1.TabIndex = 1
        '
        'lblRaisonSociale
        '
        Me.lblRaisonSociale.Location = New System.Drawing.Point(0, 3)
        Me.lblRaisonSociale.Name = "lblRaisonSociale"
        Me.lblRaisonSociale.Size = New System.Drawing.Size(77, 13)
        Me.lblRaisonSociale.TabIndex = 999
        Me.lblRaisonSociale.Text = "Raison Sociale *"
        '
        'lblSiren
        '
        Me.lblSiren.Location = New System.Drawing.Point(0, 159)
        Me.lblSiren.Name = "lblSiren"
        Me.lblSiren.Size = New System.Drawing.Size(30, 13)
        Me.lblSiren.TabIndex = 999
        Me.lblSiren.Text = "SIREN"
        '
        'lblTelephone
        '
        Me.lblTelephone.Location = New System.Drawing.Point(0, 107)
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblTelephone.Size = New System.Drawing.Size(50, 13)
        Me.lblTelephone.TabIndex = 999
        Me.lblTelephone.Text = "Téléphone"
        '
        'txtnumSiren
        '
        Me.txtnumSiren.AutoriserCaractEspace = False
        Me.txtnumSiren.AutoriserDecimales = False
        Me.txtnumSiren.CharacterCasing = "Upper"
        Me.txtnumSiren.EditValue = ""
        Me.txtnumSiren.Location = New System.Drawing.Point(99, 156)
        Me.txtnumSiren.LongPartieEntiere = 0
        Me.txtnumSiren.MaxLength = 9
        Me.txtnumSiren.Name = "txtnumSiren"
        Me.txtnumSiren.NbDecimales = 0
        Me.txtnumSiren.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumSiren.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumSiren.Properties.MaxLength = 9
        Me.txtnumSiren.ReadOnlyTexte = False
        Me.txtnumSiren.Size = New System.Drawing.Size(280, 20)
        Me.txtnumSiren.TabIndex = 9
        Me.txtnumSiren.TextAlign = ""
        '
        'lblCodePostal
        '
        Me.lblCodePostal.Location = New System.Drawing.Point(0, 81)
        Me.lblCodePostal.Name = "lblCodePostal"
        Me.lblCodePostal.Size = New System.Drawing.Size(38, 13)
        Me.lblCodePostal.TabIndex = 999
        Me.lblCodePostal.Text = "CP- Ville"
        '
        'txtRaisonSociale
        '
        Me.txtRaisonSociale.AutoriserCaractEspace = True
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNum = True
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRaisonSociale.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRaisonSociale.CharacterCasing = "Upper"
        Me.txtRaisonSociale.EditValue = ""
        Me.txtRaisonSociale.Location = New System.Drawing.Point(99, 0)
        Me.txtRaisonSociale.MaxLength = 24
        Me.txtRaisonSociale.Name = "txtRaisonSociale"
        Me.txtRaisonSociale.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRaisonSociale.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRaisonSociale.Properties.MaxLength = 24
        Me.txtRaisonSociale.ReadOnlyTexte = False
        Me.txtRaisonSociale.Size = New System.Drawing.Size(280, 20)
        Me.txtRaisonSociale.TabIndex = 1
        Me.txtRaisonSociale.TextAlign = ""
        '
        'lblAdresse2
        '
        Me.lblAdresse2.Location = New System.Drawing.Point(0, 54)
        Me.lblAdresse2.Name = "lblAdresse2"
        Me.lblAdresse2.Size = New System.Drawing.Size(59, 13)
        Me.lblAdresse2.TabIndex = 999
        Me.lblAdresse2.Text = "Complément"
        '
        'cboVilles
        '
        Me.cboVilles.AutoriserAutoCompletion = False
        Me.cboVilles.AutoriserCaractAlpha = True
        Me.cboVilles.AutoriserCaractEspace = True
        Me.cboVilles.AutoriserCaractNonAlphaNum = True
        Me.cboVilles.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboVilles.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboVilles.CausesValidation = False
        Me.cboVilles.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboVilles.DropDownWidth = 234
        Me.cboVilles.Items.AddRange(New Object() {"aaa", "bbb"})
        Me.cboVilles.Location = New System.Drawing.Point(147, 78)
        Me.cboVilles.MaxLength = 27
        Me.cboVilles.Name = "cboVilles"
        Me.cboVilles.Size = New System.Drawing.Size(232, 21)
        Me.cboVilles.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        Me.cboVilles.TabIndex = 5
        Me.cboVilles.Visible = False
        '
        'lblAdresse1
        '
        Me.lblAdresse1.Location = New System.Drawing.Point(0, 29)
        Me.lblAdresse1.Name = "lblAdresse1"
        Me.lblAdresse1.Size = New System.Drawing.Size(39, 13)
        Me.lblAdresse1.TabIndex = 999
        Me.lblAdresse1.Text = "Adresse"
        '
        'txtAdresse1
        '
        Me.txtAdresse1.AutoriserCaractEspace = True
        Me.txtAdresse1.AutoriserCaractNonAlphaNum = True
        Me.txtAdresse1.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresse1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse1.CharacterCasing = "Upper"
        Me.txtAdresse1.EditValue = ""
        Me.txtAdresse1.Location = New System.Drawing.Point(99, 26)
        Me.txtAdresse1.MaxLength = 32
        Me.txtAdresse1.Name = "txtAdresse1"
        Me.txtAdresse1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse1.Properties.MaxLength = 32
        Me.txtAdresse1.ReadOnlyTexte = False
        Me.txtAdresse1.Size = New System.Drawing.Size(280, 20)
        Me.txtAdresse1.TabIndex = 2
        Me.txtAdresse1.TextAlign = ""
        '
        'txtVille
        '
        Me.txtVille.AllowDrop = True
        Me.txtVille.AutoriserCaractEspace = True
        Me.txtVille.AutoriserCaractNonAlphaNum = True
        Me.txtVille.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtVille.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtVille.CharacterCasing = "Upper"
        Me.txtVille.EditValue = ""
        Me.txtVille.Location = New System.Drawing.Point(147, 78)
        Me.txtVille.MaxLength = 27
        Me.txtVille.Name = "txtVille"
        Me.txtVille.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtVille.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVille.Properties.MaxLength = 27
        Me.txtVille.ReadOnlyTexte = False
        Me.txtVille.Size = New System.Drawing.Size(232, 20)
        Me.txtVille.TabIndex = 6
        Me.txtVille.TextAlign = ""
        '
        'txtMail
        '
        Me.txtMail.AutoriserCaractEspace = True
        Me.txtMail.AutoriserCaractNonAlphaNum = False
        Me.txtMail.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtMail.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "_", ".", "@"}
        Me.txtMail.CharacterCasing = "Normal"
        Me.txtMail.EditValue = ""
        Me.txtMail.Location = New System.Drawing.Point(99, 130)
        Me.txtMail.MaxLength = 255
        Me.txtMail.Name = "txtMail"
        Me.txtMail.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMail.Properties.MaxLength = 255
        Me.txtMail.ReadOnlyTexte = False
        Me.txtMail.Size = New System.Drawing.Size(280, 20)
        Me.txtMail.TabIndex = 8
        Me.txtMail.TextAlign = ""
        '
        'lblMail
        '
        Me.lblMail.Location = New System.Drawing.Point(0, 133)
        Me.lblMail.Name = "lblMail"
        Me.lblMail.Size = New System.Drawing.Size(28, 13)
        Me.lblMail.TabIndex = 999
        Me.lblMail.Text = "E-mail"
        '
        'txtnumCodePostal
        '
        Me.txtnumCodePostal.AutoriserCaractEspace = False
        Me.txtnumCodePostal.AutoriserDecimales = False
        Me.txtnumCodePostal.CharacterCasing = "Upper"
        Me.txtnumCodePostal.EditValue = ""
        Me.txtnumCodePostal.Location = New System.Drawing.Point(99, 78)
        Me.txtnumCodePostal.LongPartieEntiere = 0
        Me.txtnumCodePostal.MaxLength = 5
        Me.txtnumCodePostal.Name = "txtnumCodePostal"
        Me.txtnumCodePostal.NbDecimales = 0
        Me.txtnumCodePostal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumCodePostal.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumCodePostal.Properties.MaxLength = 5
        Me.txtnumCodePostal.ReadOnlyTexte = False
        Me.txtnumCodePostal.Size = New System.Drawing.Size(48, 20)
        Me.txtnumCodePostal.TabIndex = 4
        Me.txtnumCodePostal.TextAlign = ""
        '
        'txtnumTelephone
        '
        Me.txtnumTelephone.AutoriserCaractEspace = False
        Me.txtnumTelephone.AutoriserDecimales = False
        Me.txtnumTelephone.CharacterCasing = "Upper"
        Me.txtnumTelephone.EditValue = ""
        Me.txtnumTelephone.Location = New System.Drawing.Point(99, 104)
        Me.txtnumTelephone.LongPartieEntiere = 0
        Me.txtnumTelephone.MaxLength = 20
        Me.txtnumTelephone.Name = "txtnumTelephone"
        Me.txtnumTelephone.NbDecimales = 0
        Me.txtnumTelephone.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumTelephone.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumTelephone.Properties.MaxLength = 20
        Me.txtnumTelephone.ReadOnlyTexte = False
        Me.txtnumTelephone.Size = New System.Drawing.Size(280, 20)
        Me.txtnumTelephone.TabIndex = 7
        Me.txtnumTelephone.TextAlign = ""
        '
        'txtAdresse2
        '
        Me.txtAdresse2.AutoriserCaractEspace = True
        Me.txtAdresse2.AutoriserCaractNonAlphaNum = True
        Me.txtAdresse2.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresse2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse2.CharacterCasing = "Upper"
        Me.txtAdresse2.EditValue = ""
        Me.txtAdresse2.Location = New System.Drawing.Point(99, 52)
        Me.txtAdresse2.MaxLength = 32
        Me.txtAdresse2.Name = "txtAdresse2"
        Me.txtAdresse2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse2.Properties.MaxLength = 32
        Me.txtAdresse2.ReadOnlyTexte = False
        Me.txtAdresse2.Size = New System.Drawing.Size(280, 20)
        Me.txtAdresse2.TabIndex = 3
        Me.txtAdresse2.TextAlign = ""
        '
        'lblCode
        '
        Me.lblCode.Location = New System.Drawing.Point(0, 8)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(34, 13)
        Me.lblCode.TabIndex = 999
        Me.lblCode.Text = "Code *"
        '
        'cbosCodeClient
        '
        Me.cbosCodeClient.AutoriserAutoCompletion = False
        Me.cbosCodeClient.AutoriserCaractAlpha = True
        Me.cbosCodeClient.AutoriserCaractEspace = True
        Me.cbosCodeClient.AutoriserCaractNonAlphaNum = True
        Me.cbosCodeClient.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosCodeClient.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosCodeClient.CausesValidation = False
        Me.cbosCodeClient.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosCodeClient.DropDownWidth = 284
        Me.cbosCodeClient.Items.AddRange(New Object() {"aaa", "bbb"})
        Me.cbosCodeClient.Location = New System.Drawing.Point(99, 5)
        Me.cbosCodeClient.MaxLength = 20
        Me.cbosCodeClient.Name = "cbosCodeClient"
        Me.cbosCodeClient.Size = New System.Drawing.Size(280, 21)
        Me.cbosCodeClient.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        Me.cbosCodeClient.TabIndex = 0
        '
        'pnlClient4
        '
        Me.pnlClient4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlClient4.Appearance.Options.UseBackColor = True
        Me.pnlClient4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlClient4.Controls.Add(Me.pnlCoface)
        Me.pnlClient4.Controls.Add(Me.lblRisqueCouleur)
        Me.pnlClient4.Controls.Add(Me.btnSupprimerClient)
        Me.pnlClient4.Controls.Add(Me.btnNouveauClient)
        Me.pnlClient4.Location = New System.Drawing.Point(388, 0)
        Me.pnlClient4.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlClient4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlClient4.Name = "pnlClient4"
        Me.pnlClient4.Size = New System.Drawing.Size(277, 240)
        Me.pnlClient4.TabIndex = 10
        '
        'pnlCoface
        '
        Me.pnlCoface.Appearance.BackColor = System.Drawing.Color.White
        Me.pnlCoface.Appearance.Options.UseBackColor = True
        Me.pnlCoface.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlCoface.Controls.Add(Me.pnlDateInfo)
        Me.pnlCoface.Controls.Add(Me.pnlGraph)
        Me.pnlCoface.Location = New System.Drawing.Point(0, 46)
        Me.pnlCoface.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlCoface.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlCoface.Name = "pnlCoface"
        Me.pnlCoface.Size = New System.Drawing.Size(277, 194)
        Me.pnlCoface.TabIndex = 999
        '
        'pnlDateInfo
        '
        Me.pnlDateInfo.Appearance.BackColor = System.Drawing.Color.White
        Me.pnlDateInfo.Appearance.Options.UseBackColor = True
        Me.pnlDateInfo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlDateInfo.Controls.Add(Me.lblDateInfo)
        Me.pnlDateInfo.Controls.Add(Me.lblDate)
        Me.pnlDateInfo.Controls.Add(Me.pnlTendance)
        Me.pnlDateInfo.Location = New System.Drawing.Point(41, 1)
        Me.pnlDateInfo.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlDateInfo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlDateInfo.Name = "pnlDateInfo"
        Me.pnlDateInfo.Size = New System.Drawing.Size(195, 26)
        Me.pnlDateInfo.TabIndex = 999
        '
        'lblDateInfo
        '
        Me.lblDateInfo.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblDateInfo.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateInfo.Appearance.Options.UseBackColor = True
        Me.lblDateInfo.Appearance.Options.UseFont = True
        Me.lblDateInfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDateInfo.Location = New System.Drawing.Point(60, 0)
        Me.lblDateInfo.Name = "lblDateInfo"
        Me.lblDateInfo.Size = New System.Drawing.Size(94, 26)
        Me.lblDateInfo.TabIndex = 999
        '
        'lblDate
        '
        Me.lblDate.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblDate.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDate.Appearance.Options.UseBackColor = True
        Me.lblDate.Appearance.Options.UseForeColor = True
        Me.lblDate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDate.Location = New System.Drawing.Point(0, 0)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblDate.Size = New System.Drawing.Size(60, 26)
        Me.lblDate.TabIndex = 999
        Me.lblDate.Text = "Date info :"
        '
        'pnlTendance
        '
        Me.pnlTendance.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlTendance.Appearance.Options.UseBackColor = True
        Me.pnlTendance.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTendance.Controls.Add(Me.pctTendance)
        Me.pnlTendance.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlTendance.Location = New System.Drawing.Point(155, 0)
        Me.pnlTendance.Name = "pnlTendance"
        Me.pnlTendance.Size = New System.Drawing.Size(40, 26)
        Me.pnlTendance.TabIndex = 999
        '
        'pctTendance
        '
        Me.pctTendance.BackColor = System.Drawing.SystemColors.Window
        Me.pctTendance.Location = New System.Drawing.Point(5, 4)
        Me.pctTendance.Name = "pctTendance"
        Me.pctTendance.Size = New System.Drawing.Size(32, 17)
        Me.pctTendance.TabIndex = 999
        Me.pctTendance.TabStop = False
        '
        'pnlGraph
        '
        Me.pnlGraph.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlGraph.Appearance.Options.UseBackColor = True
        Me.pnlGraph.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlGraph.Controls.Add(Me.ChartControlGraphique)
        Me.pnlGraph.Location = New System.Drawing.Point(1, 26)
        Me.pnlGraph.Name = "pnlGraph"
        Me.pnlGraph.Size = New System.Drawing.Size(275, 167)
        Me.pnlGraph.TabIndex = 999
        '
        'ChartControlGraphique
        '
        Me.ChartControlGraphique.BorderOptions.Visible = False
        XyDiagram1.AxisX.Label.Font = New System.Drawing.Font("Arial", 7.0!)
        XyDiagram1.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram1.AxisX.Range.SideMarginsEnabled = True
        XyDiagram1.AxisX.Tickmarks.MinorVisible = False
        XyDiagram1.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram1.AxisY.GridSpacingAuto = False
        XyDiagram1.AxisY.Range.Auto = False
        XyDiagram1.AxisY.Range.MaxValueSerializable = "12"
        XyDiagram1.AxisY.Range.MinValueSerializable = "0"
        XyDiagram1.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram1.AxisY.Range.SideMarginsEnabled = True
        XyDiagram1.AxisY.Visible = False
        XyDiagram1.AxisY.VisibleInPanesSerializable = "-1"
        Me.ChartControlGraphique.Diagram = XyDiagram1
        Me.ChartControlGraphique.Legend.Visible = False
        Me.ChartControlGraphique.Location = New System.Drawing.Point(-2, -2)
        Me.ChartControlGraphique.Name = "ChartControlGraphique"
        Me.ChartControlGraphique.PaletteRepository.Add("Palette 1", New DevExpress.XtraCharts.Palette("Palette 1", DevExpress.XtraCharts.PaletteScaleMode.Repeat, New DevExpress.XtraCharts.PaletteEntry() {New DevExpress.XtraCharts.PaletteEntry(System.Drawing.Color.Silver, System.Drawing.Color.Silver), New DevExpress.XtraCharts.PaletteEntry(System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer)))}))
        Me.ChartControlGraphique.RuntimeHitTesting = False
        Series1.ArgumentDataMember = "DATE1"
        SideBySideBarSeriesLabel1.LineVisible = True
        Series1.Label = SideBySideBarSeriesLabel1
        Series1.Name = "SERIE1"
        Series1.ValueDataMembersSerializable = "SERIE1"
        SideBySideBarSeriesView1.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        RectangleGradientFillOptions6.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.FromCenter
        SideBySideBarSeriesView1.FillStyle.Options = RectangleGradientFillOptions6
        Series1.View = SideBySideBarSeriesView1
        Series2.ArgumentDataMember = "DATE2"
        SideBySideBarSeriesLabel2.LineVisible = True
        Series2.Label = SideBySideBarSeriesLabel2
        Series2.Name = "SERIE2"
        Series2.ValueDataMembersSerializable = "SERIE2"
        SideBySideBarSeriesView2.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        RectangleGradientFillOptions7.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.FromCenter
        SideBySideBarSeriesView2.FillStyle.Options = RectangleGradientFillOptions7
        Series2.View = SideBySideBarSeriesView2
        Series3.ArgumentDataMember = "DATE3"
        SideBySideBarSeriesLabel3.LineVisible = True
        Series3.Label = SideBySideBarSeriesLabel3
        Series3.Name = "SERIE3"
        Series3.ValueDataMembersSerializable = "SERIE3"
        SideBySideBarSeriesView3.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        RectangleGradientFillOptions8.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.FromCenter
        SideBySideBarSeriesView3.FillStyle.Options = RectangleGradientFillOptions8
        Series3.View = SideBySideBarSeriesView3
        Series4.ArgumentDataMember = "DATE4"
        SideBySideBarSeriesLabel4.LineVisible = True
        Series4.Label = SideBySideBarSeriesLabel4
        Series4.Name = "SERIE4"
        Series4.ValueDataMembersSerializable = "SERIE4"
        SideBySideBarSeriesView4.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        RectangleGradientFillOptions9.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.FromCenter
        SideBySideBarSeriesView4.FillStyle.Options = RectangleGradientFillOptions9
        Series4.View = SideBySideBarSeriesView4
        Series5.ArgumentDataMember = "DATE5"
        SideBySideBarSeriesLabel5.LineVisible = True
        Series5.Label = SideBySideBarSeriesLabel5
        Series5.Name = "SERIE5"
        Series5.ValueDataMembersSerializable = "SERIE5"
        SideBySideBarSeriesView5.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        RectangleGradientFillOptions10.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.FromCenter
        SideBySideBarSeriesView5.FillStyle.Options = RectangleGradientFillOptions10
        Series5.View = SideBySideBarSeriesView5
        Series6.ArgumentDataMember = "DATE6"
        SideBySideBarSeriesLabel6.LineVisible = True
        Series6.Label = SideBySideBarSeriesLabel6
        Series6.Name = "SERIE6"
        Series6.ValueDataMembersSerializable = "SERIE6"
        SideBySideBarSeriesView6.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        RectangleGradientFillOptions11.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.FromCenter
        SideBySideBarSeriesView6.FillStyle.Options = RectangleGradientFillOptions11
        Series6.View = SideBySideBarSeriesView6
        Me.ChartControlGraphique.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1, Series2, Series3, Series4, Series5, Series6}
        SideBySideBarSeriesLabel7.LineVisible = True
        Me.ChartControlGraphique.SeriesTemplate.Label = SideBySideBarSeriesLabel7
        Me.ChartControlGraphique.SideBySideEqualBarWidth = True
        Me.ChartControlGraphique.Size = New System.Drawing.Size(279, 171)
        Me.ChartControlGraphique.TabIndex = 999
        '
        'lblRisqueCouleur
        '
        Me.lblRisqueCouleur.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblRisqueCouleur.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRisqueCouleur.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblRisqueCouleur.Appearance.Options.UseBackColor = True
        Me.lblRisqueCouleur.Appearance.Options.UseFont = True
        Me.lblRisqueCouleur.Appearance.Options.UseForeColor = True
        Me.lblRisqueCouleur.Appearance.Options.UseTextOptions = True
        Me.lblRisqueCouleur.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblRisqueCouleur.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblRisqueCouleur.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRisqueCouleur.Location = New System.Drawing.Point(0, 31)
        Me.lblRisqueCouleur.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.lblRisqueCouleur.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblRisqueCouleur.Name = "lblRisqueCouleur"
        Me.lblRisqueCouleur.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblRisqueCouleur.Size = New System.Drawing.Size(277, 16)
        Me.lblRisqueCouleur.TabIndex = 999
        Me.lblRisqueCouleur.Visible = False
        '
        'btnSupprimerClient
        '
        Me.btnSupprimerClient.CausesValidation = False
        Me.btnSupprimerClient.Enabled = False
        Me.btnSupprimerClient.Location = New System.Drawing.Point(107, 3)
        Me.btnSupprimerClient.Name = "btnSupprimerClient"
        Me.btnSupprimerClient.Size = New System.Drawing.Size(161, 24)
        Me.btnSupprimerClient.TabIndex = 999
        Me.btnSupprimerClient.TabStop = False
        Me.btnSupprimerClient.Text = "Supprimer"
        Me.btnSupprimerClient.Visible = False
        '
        'btnNouveauClient
        '
        Me.btnNouveauClient.CausesValidation = False
        Me.btnNouveauClient.Location = New System.Drawing.Point(0, 3)
        Me.btnNouveauClient.Name = "btnNouveauClient"
        Me.btnNouveauClient.Size = New System.Drawing.Size(101, 24)
        Me.btnNouveauClient.TabIndex = 999
        Me.btnNouveauClient.TabStop = False
        Me.btnNouveauClient.Text = "Nouveau"
        '
        'pnlClientEasy
        '
        Me.pnlClientEasy.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlClientEasy.Appearance.Options.UseBackColor = True
        Me.pnlClientEasy.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlClientEasy.Controls.Add(Me.PanelControlBeneficiaire2)
        Me.pnlClientEasy.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlClientEasy.Location = New System.Drawing.Point(0, 213)
        Me.pnlClientEasy.Name = "pnlClientEasy"
        Me.pnlClientEasy.Size = New System.Drawing.Size(666, 27)
        Me.pnlClientEasy.TabIndex = 1
        '
        'PanelControlBeneficiaire2
        '
        Me.PanelControlBeneficiaire2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlBeneficiaire2.Appearance.Options.UseBackColor = True
        Me.PanelControlBeneficiaire2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlBeneficiaire2.Controls.Add(Me.txtEasy)
        Me.PanelControlBeneficiaire2.Controls.Add(Me.lblEasy)
        Me.PanelControlBeneficiaire2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlBeneficiaire2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControlBeneficiaire2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlBeneficiaire2.Name = "PanelControlBeneficiaire2"
        Me.PanelControlBeneficiaire2.Size = New System.Drawing.Size(379, 20)
        Me.PanelControlBeneficiaire2.TabIndex = 2
        '
        'txtEasy
        '
        Me.txtEasy.AutoriserCaractEspace = True
        Me.txtEasy.AutoriserCaractNonAlphaNum = True
        Me.txtEasy.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtEasy.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtEasy.CharacterCasing = "Upper"
        Me.txtEasy.EditValue = ""
        Me.txtEasy.Location = New System.Drawing.Point(99, 0)
        Me.txtEasy.MaxLength = 255
        Me.txtEasy.Name = "txtEasy"
        Me.txtEasy.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtEasy.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEasy.Properties.MaxLength = 255
        Me.txtEasy.ReadOnlyTexte = False
        Me.txtEasy.Size = New System.Drawing.Size(280, 20)
        Me.txtEasy.TabIndex = 0
        Me.txtEasy.TextAlign = ""
        '
        'lblEasy
        '
        Me.lblEasy.Location = New System.Drawing.Point(0, 3)
        Me.lblEasy.Name = "lblEasy"
        Me.lblEasy.Size = New System.Drawing.Size(65, 13)
        Me.lblEasy.TabIndex = 999
        Me.lblEasy.Text = "EASY Number"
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
        Me.LabelControl3.Size = New System.Drawing.Size(666, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Client"
        '
        'lblRIB
        '
        Me.lblRIB.Location = New System.Drawing.Point(0, 3)
        Me.lblRIB.Name = "lblRIB"
        Me.lblRIB.Size = New System.Drawing.Size(26, 13)
        Me.lblRIB.TabIndex = 999
        Me.lblRIB.Text = "RIB *"
        '
        'lblCompte
        '
        Me.lblCompte.Appearance.Options.UseTextOptions = True
        Me.lblCompte.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblCompte.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblCompte.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCompte.Location = New System.Drawing.Point(0, 22)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(67, 28)
        Me.lblCompte.TabIndex = 999
        Me.lblCompte.Text = "Domiciliation *"
        '
        'btnEnrEtNouveau
        '
        Me.btnEnrEtNouveau.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnrEtNouveau.Location = New System.Drawing.Point(186, 9)
        Me.btnEnrEtNouveau.Name = "btnEnrEtNouveau"
        Me.btnEnrEtNouveau.Size = New System.Drawing.Size(127, 25)
        Me.btnEnrEtNouveau.TabIndex = 999
        Me.btnEnrEtNouveau.Text = "Enregistrer et Nouveau"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(319, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(75, 25)
        Me.btnEnregistrer.TabIndex = 0
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'btnQuitter
        '
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(400, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(75, 25)
        Me.btnQuitter.TabIndex = 999
        Me.btnQuitter.Text = "Quitter"
        '
        'gbxCompte
        '
        Me.gbxCompte.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxCompte.Appearance.Options.UseBackColor = True
        Me.gbxCompte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCompte.Controls.Add(Me.PanelControlBeneficiaire5)
        Me.gbxCompte.Controls.Add(Me.cbosCompte)
        Me.gbxCompte.Controls.Add(Me.PanelControlBeneficiaire4)
        Me.gbxCompte.Controls.Add(Me.BoutonTooltip1)
        Me.gbxCompte.Controls.Add(Me.lblCompte)
        Me.gbxCompte.Controls.Add(Me.lbcCompte)
        Me.gbxCompte.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxCompte.Location = New System.Drawing.Point(0, 324)
        Me.gbxCompte.Name = "gbxCompte"
        Me.gbxCompte.Size = New System.Drawing.Size(666, 73)
        Me.gbxCompte.TabIndex = 12
        '
        'PanelControlBeneficiaire5
        '
        Me.PanelControlBeneficiaire5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlBeneficiaire5.Appearance.Options.UseBackColor = True
        Me.PanelControlBeneficiaire5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlBeneficiaire5.Controls.Add(Me.btnNouveauCompte)
        Me.PanelControlBeneficiaire5.Controls.Add(Me.btnSupprimerCompte)
        Me.PanelControlBeneficiaire5.Location = New System.Drawing.Point(390, 15)
        Me.PanelControlBeneficiaire5.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControlBeneficiaire5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlBeneficiaire5.Name = "PanelControlBeneficiaire5"
        Me.PanelControlBeneficiaire5.Size = New System.Drawing.Size(275, 58)
        Me.PanelControlBeneficiaire5.TabIndex = 999
        '
        'btnNouveauCompte
        '
        Me.btnNouveauCompte.CausesValidation = False
        Me.btnNouveauCompte.Location = New System.Drawing.Point(0, 0)
        Me.btnNouveauCompte.Name = "btnNouveauCompte"
        Me.btnNouveauCompte.Size = New System.Drawing.Size(75, 24)
        Me.btnNouveauCompte.TabIndex = 999
        Me.btnNouveauCompte.TabStop = False
        Me.btnNouveauCompte.Text = "Nouveau"
        '
        'btnSupprimerCompte
        '
        Me.btnSupprimerCompte.CausesValidation = False
        Me.btnSupprimerCompte.Enabled = False
        Me.btnSupprimerCompte.Location = New System.Drawing.Point(0, 24)
        Me.btnSupprimerCompte.Name = "btnSupprimerCompte"
        Me.btnSupprimerCompte.Size = New System.Drawing.Size(75, 25)
        Me.btnSupprimerCompte.TabIndex = 999
        Me.btnSupprimerCompte.TabStop = False
        Me.btnSupprimerCompte.Text = "Supprimer"
        '
        'cbosCompte
        '
        Me.cbosCompte.AutoriserAutoCompletion = False
        Me.cbosCompte.AutoriserCaractAlpha = True
        Me.cbosCompte.AutoriserCaractEspace = True
        Me.cbosCompte.AutoriserCaractNonAlphaNum = True
        Me.cbosCompte.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosCompte.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosCompte.CausesValidation = False
        Me.cbosCompte.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosCompte.DropDownWidth = 284
        Me.cbosCompte.Location = New System.Drawing.Point(99, 25)
        Me.cbosCompte.MaxDropDownItems = 6
        Me.cbosCompte.MaxLength = 24
        Me.cbosCompte.Name = "cbosCompte"
        Me.cbosCompte.Size = New System.Drawing.Size(285, 21)
        Me.cbosCompte.TabIndex = 0
        '
        'PanelControlBeneficiaire4
        '
        Me.PanelControlBeneficiaire4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlBeneficiaire4.Appearance.Options.UseBackColor = True
        Me.PanelControlBeneficiaire4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlBeneficiaire4.Controls.Add(Me.txtnumRib1)
        Me.PanelControlBeneficiaire4.Controls.Add(Me.txtnumRib2)
        Me.PanelControlBeneficiaire4.Controls.Add(Me.txtRib3)
        Me.PanelControlBeneficiaire4.Controls.Add(Me.txtnumRib4)
        Me.PanelControlBeneficiaire4.Controls.Add(Me.lblRIB)
        Me.PanelControlBeneficiaire4.Location = New System.Drawing.Point(0, 52)
        Me.PanelControlBeneficiaire4.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControlBeneficiaire4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlBeneficiaire4.Name = "PanelControlBeneficiaire4"
        Me.PanelControlBeneficiaire4.Size = New System.Drawing.Size(666, 20)
        Me.PanelControlBeneficiaire4.TabIndex = 1
        '
        'txtnumRib1
        '
        Me.txtnumRib1.AutoriserCaractEspace = False
        Me.txtnumRib1.AutoriserDecimales = False
        Me.txtnumRib1.CharacterCasing = "Upper"
        Me.txtnumRib1.EditValue = ""
        Me.txtnumRib1.Location = New System.Drawing.Point(99, 0)
        Me.txtnumRib1.LongPartieEntiere = 0
        Me.txtnumRib1.MaxLength = 5
        Me.txtnumRib1.Name = "txtnumRib1"
        Me.txtnumRib1.NbDecimales = 0
        Me.txtnumRib1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumRib1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumRib1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumRib1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumRib1.Properties.MaxLength = 5
        Me.txtnumRib1.ReadOnlyTexte = False
        Me.txtnumRib1.Size = New System.Drawing.Size(48, 20)
        Me.txtnumRib1.TabIndex = 0
        Me.txtnumRib1.TextAlign = "Center"
        '
        'txtnumRib2
        '
        Me.txtnumRib2.AutoriserCaractEspace = False
        Me.txtnumRib2.AutoriserDecimales = False
        Me.txtnumRib2.CharacterCasing = "Upper"
        Me.txtnumRib2.EditValue = ""
        Me.txtnumRib2.Location = New System.Drawing.Point(147, 0)
        Me.txtnumRib2.LongPartieEntiere = 0
        Me.txtnumRib2.MaxLength = 5
        Me.txtnumRib2.Name = "txtnumRib2"
        Me.txtnumRib2.NbDecimales = 0
        Me.txtnumRib2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumRib2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumRib2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumRib2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumRib2.Properties.MaxLength = 5
        Me.txtnumRib2.ReadOnlyTexte = False
        Me.txtnumRib2.Size = New System.Drawing.Size(48, 20)
        Me.txtnumRib2.TabIndex = 1
        Me.txtnumRib2.TextAlign = "Center"
        '
        'txtRib3
        '
        Me.txtRib3.AutoriserCaractEspace = False
        Me.txtRib3.AutoriserCaractNonAlphaNum = False
        Me.txtRib3.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRib3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRib3.CharacterCasing = "Upper"
        Me.txtRib3.EditValue = ""
        Me.txtRib3.Location = New System.Drawing.Point(195, 0)
        Me.txtRib3.MaxLength = 11
        Me.txtRib3.Name = "txtRib3"
        Me.txtRib3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRib3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRib3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtRib3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRib3.Properties.MaxLength = 11
        Me.txtRib3.ReadOnlyTexte = False
        Me.txtRib3.Size = New System.Drawing.Size(165, 20)
        Me.txtRib3.TabIndex = 2
        Me.txtRib3.TextAlign = "Center"
        '
        'txtnumRib4
        '
        Me.txtnumRib4.AutoriserCaractEspace = False
        Me.txtnumRib4.AutoriserDecimales = False
        Me.txtnumRib4.CharacterCasing = "Upper"
        Me.txtnumRib4.EditValue = ""
        Me.txtnumRib4.Location = New System.Drawing.Point(360, 0)
        Me.txtnumRib4.LongPartieEntiere = 0
        Me.txtnumRib4.MaxLength = 2
        Me.txtnumRib4.Name = "txtnumRib4"
        Me.txtnumRib4.NbDecimales = 0
        Me.txtnumRib4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumRib4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumRib4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumRib4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumRib4.Properties.MaxLength = 2
        Me.txtnumRib4.ReadOnlyTexte = False
        Me.txtnumRib4.Size = New System.Drawing.Size(24, 20)
        Me.txtnumRib4.TabIndex = 3
        Me.txtnumRib4.TextAlign = "Center"
        '
        'BoutonTooltip1
        '
        Me.BoutonTooltip1.ControlSuivant = Me.txtnumRib1
        Me.BoutonTooltip1.Image = CType(resources.GetObject("BoutonTooltip1.Image"), System.Drawing.Image)
        Me.BoutonTooltip1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BoutonTooltip1.Location = New System.Drawing.Point(78, 25)
        Me.BoutonTooltip1.Name = "BoutonTooltip1"
        Me.BoutonTooltip1.Size = New System.Drawing.Size(20, 22)
        Me.BoutonTooltip1.TabIndex = 999
        Me.BoutonTooltip1.TabStop = False
        Me.BoutonTooltip1.Texte = "RIB"
        Me.BoutonTooltip1.ToolTip = "Saisissez le RIB, le libellé de la domiciliation apparaîtra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automatiquemen" & _
            "t si celui-ci n'est pas déjà renseigné."
        '
        'lbcCompte
        '
        Me.lbcCompte.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lbcCompte.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbcCompte.Appearance.Options.UseBackColor = True
        Me.lbcCompte.Appearance.Options.UseFont = True
        Me.lbcCompte.Appearance.Options.UseTextOptions = True
        Me.lbcCompte.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lbcCompte.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbcCompte.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbcCompte.LineVisible = True
        Me.lbcCompte.Location = New System.Drawing.Point(0, 0)
        Me.lbcCompte.Name = "lbcCompte"
        Me.lbcCompte.Size = New System.Drawing.Size(666, 21)
        Me.lbcCompte.TabIndex = 999
        Me.lbcCompte.Text = "Comptes bancaires associés"
        '
        'PanelSepar1
        '
        Me.PanelSepar1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelSepar1.Appearance.Options.UseBackColor = True
        Me.PanelSepar1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelSepar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSepar1.Location = New System.Drawing.Point(0, 315)
        Me.PanelSepar1.Name = "PanelSepar1"
        Me.PanelSepar1.Size = New System.Drawing.Size(666, 9)
        Me.PanelSepar1.TabIndex = 999
        '
        'pnlBoutons
        '
        Me.pnlBoutons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBoutons.Controls.Add(Me.btnHistorique)
        Me.pnlBoutons.Controls.Add(Me.btnEnrEtNouveau)
        Me.pnlBoutons.Controls.Add(Me.btnEnregistrer)
        Me.pnlBoutons.Controls.Add(Me.btnQuitter)
        Me.pnlBoutons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBoutons.Location = New System.Drawing.Point(4, 426)
        Me.pnlBoutons.Name = "pnlBoutons"
        Me.pnlBoutons.Size = New System.Drawing.Size(694, 40)
        Me.pnlBoutons.TabIndex = 999
        '
        'btnHistorique
        '
        Me.btnHistorique.Enabled = False
        Me.btnHistorique.Location = New System.Drawing.Point(15, 9)
        Me.btnHistorique.Name = "btnHistorique"
        Me.btnHistorique.Size = New System.Drawing.Size(59, 25)
        Me.btnHistorique.TabIndex = 999
        Me.btnHistorique.Text = "Historique"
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
        Me.LabelControl4.Size = New System.Drawing.Size(623, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Location = New System.Drawing.Point(19, 19)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(588, 404)
        Me.PanelControl1.TabIndex = 999
        '
        'PanelControl2
        '
        Me.PanelControl2.Location = New System.Drawing.Point(20, 17)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(200, 100)
        Me.PanelControl2.TabIndex = 999
        '
        'PanelSepar2
        '
        Me.PanelSepar2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelSepar2.Appearance.Options.UseBackColor = True
        Me.PanelSepar2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelSepar2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSepar2.Location = New System.Drawing.Point(0, 397)
        Me.PanelSepar2.Name = "PanelSepar2"
        Me.PanelSepar2.Size = New System.Drawing.Size(666, 9)
        Me.PanelSepar2.TabIndex = 999
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.PanelSepar2)
        Me.PanelControl3.Controls.Add(Me.gbxCompte)
        Me.PanelControl3.Controls.Add(Me.PanelSepar1)
        Me.PanelControl3.Controls.Add(Me.gbxClient)
        Me.PanelControl3.Location = New System.Drawing.Point(19, 19)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(666, 407)
        Me.PanelControl3.TabIndex = 0
        '
        'DataSetGraphique
        '
        Me.DataSetGraphique.DataSetName = "NewDataSet"
        Me.DataSetGraphique.Tables.AddRange(New System.Data.DataTable() {Me.DataTableGraphique})
        '
        'FormClient
        '
        Me.AllowDrop = True
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(702, 466)
        Me.Controls.Add(Me.pnlBoutons)
        Me.Controls.Add(Me.PanelControl3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormClient"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Client"
        CType(Me.DataTableGraphique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxClient, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxClient.ResumeLayout(False)
        CType(Me.pnlClientBAS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlClientBAS.ResumeLayout(False)
        CType(Me.pnlBoutonCoface, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBoutonCoface.ResumeLayout(False)
        Me.pnlBoutonCoface.PerformLayout()
        CType(Me.pnlClient3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlClient3.ResumeLayout(False)
        CType(Me.PanelControlBeneficiaire3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlBeneficiaire3.ResumeLayout(False)
        Me.PanelControlBeneficiaire3.PerformLayout()
        CType(Me.txtRefTire.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlClientHAUT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlClientHAUT.ResumeLayout(False)
        CType(Me.pnlClient1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlClient1.ResumeLayout(False)
        Me.pnlClient1.PerformLayout()
        CType(Me.PanelControlBeneficiaire1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlBeneficiaire1.ResumeLayout(False)
        Me.PanelControlBeneficiaire1.PerformLayout()
        CType(Me.txtnumSiren.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboVilles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVille.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumCodePostal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumTelephone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosCodeClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlClient4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlClient4.ResumeLayout(False)
        CType(Me.pnlCoface, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCoface.ResumeLayout(False)
        CType(Me.pnlDateInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDateInfo.ResumeLayout(False)
        CType(Me.pnlTendance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTendance.ResumeLayout(False)
        CType(Me.pctTendance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlGraph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGraph.ResumeLayout(False)
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControlGraphique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlClientEasy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlClientEasy.ResumeLayout(False)
        CType(Me.PanelControlBeneficiaire2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlBeneficiaire2.ResumeLayout(False)
        Me.PanelControlBeneficiaire2.PerformLayout()
        CType(Me.txtEasy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxCompte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCompte.ResumeLayout(False)
        CType(Me.PanelControlBeneficiaire5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlBeneficiaire5.ResumeLayout(False)
        CType(Me.cbosCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlBeneficiaire4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlBeneficiaire4.ResumeLayout(False)
        Me.PanelControlBeneficiaire4.PerformLayout()
        CType(Me.txtnumRib1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRib3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelSepar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBoutons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBoutons.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelSepar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.DataSetGraphique, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
