<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormChoixSocieteEasynage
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormChoixSocieteEasynage))
        Me.GroupBoxCoface = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.lblCodeNAFCofaceContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblSigleCofaceContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblCodeNAFCoface = New DevExpress.XtraEditors.LabelControl
        Me.lblSigleCoface = New DevExpress.XtraEditors.LabelControl
        Me.lblTELCofaceContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblTELCoface = New DevExpress.XtraEditors.LabelControl
        Me.lblActiviteCofaceContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblCPVilleCofaceContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresseCofaceContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblRSCofaceContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblActiviteCoface = New DevExpress.XtraEditors.LabelControl
        Me.lblRSCoface = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresseCoface = New DevExpress.XtraEditors.LabelControl
        Me.lblCPVilleCoface = New DevExpress.XtraEditors.LabelControl
        Me.GroupBoxSE2005 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.lblTELContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblCPVilleContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresseContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblRSContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblTEL = New DevExpress.XtraEditors.LabelControl
        Me.lblCPVille = New DevExpress.XtraEditors.LabelControl
        Me.lblRS = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresse = New DevExpress.XtraEditors.LabelControl
        Me.LogoEvreRa = New System.Windows.Forms.PictureBox
        Me.lblEnTete = New DevExpress.XtraEditors.LabelControl
        Me.PanelBas = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnPatientez = New DevExpress.XtraEditors.SimpleButton
        Me.chxRechercheEtendu = New DevExpress.XtraEditors.CheckEdit
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.Panel3 = New DevExpress.XtraEditors.PanelControl
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
        Me.Logo = New System.Windows.Forms.PictureBox
        Me.DataSetSiren = New System.Data.DataSet
        Me.DataTableSociete = New System.Data.DataTable
        Me.CS_RAISOC = New System.Data.DataColumn
        Me.CS_CPOS = New System.Data.DataColumn
        Me.CS_VILLE = New System.Data.DataColumn
        Me.CS_LACT = New System.Data.DataColumn
        Me.CS_NSCRL = New System.Data.DataColumn
        Me.lblNBReponses = New DevExpress.XtraEditors.LabelControl
        Me.GridControlSiren = New DevExpress.XtraGrid.GridControl
        Me.GridViewSiren = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colRaison_Sociale = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCODE_POSTAL = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colVILLE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colActivite = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNSCRL = New DevExpress.XtraGrid.Columns.GridColumn
        CType(Me.GroupBoxCoface, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxCoface.SuspendLayout()
        CType(Me.GroupBoxSE2005, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSE2005.SuspendLayout()
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBas.SuspendLayout()
        CType(Me.chxRechercheEtendu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetSiren, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlSiren, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSiren, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBoxCoface
        '
        Me.GroupBoxCoface.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxCoface.Appearance.Options.UseBackColor = True
        Me.GroupBoxCoface.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBoxCoface.Controls.Add(Me.LabelControl1)
        Me.GroupBoxCoface.Controls.Add(Me.lblCodeNAFCofaceContenu)
        Me.GroupBoxCoface.Controls.Add(Me.lblSigleCofaceContenu)
        Me.GroupBoxCoface.Controls.Add(Me.lblCodeNAFCoface)
        Me.GroupBoxCoface.Controls.Add(Me.lblSigleCoface)
        Me.GroupBoxCoface.Controls.Add(Me.lblTELCofaceContenu)
        Me.GroupBoxCoface.Controls.Add(Me.lblTELCoface)
        Me.GroupBoxCoface.Controls.Add(Me.lblActiviteCofaceContenu)
        Me.GroupBoxCoface.Controls.Add(Me.lblCPVilleCofaceContenu)
        Me.GroupBoxCoface.Controls.Add(Me.lblAdresseCofaceContenu)
        Me.GroupBoxCoface.Controls.Add(Me.lblRSCofaceContenu)
        Me.GroupBoxCoface.Controls.Add(Me.lblActiviteCoface)
        Me.GroupBoxCoface.Controls.Add(Me.lblRSCoface)
        Me.GroupBoxCoface.Controls.Add(Me.lblAdresseCoface)
        Me.GroupBoxCoface.Controls.Add(Me.lblCPVilleCoface)
        Me.GroupBoxCoface.Location = New System.Drawing.Point(454, 267)
        Me.GroupBoxCoface.Name = "GroupBoxCoface"
        Me.GroupBoxCoface.Size = New System.Drawing.Size(326, 227)
        Me.GroupBoxCoface.TabIndex = 999
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(326, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Ellisphère : Informations du tiré récupérées"
        '
        'lblCodeNAFCofaceContenu
        '
        Me.lblCodeNAFCofaceContenu.Appearance.Options.UseTextOptions = True
        Me.lblCodeNAFCofaceContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblCodeNAFCofaceContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblCodeNAFCofaceContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCodeNAFCofaceContenu.Location = New System.Drawing.Point(236, 200)
        Me.lblCodeNAFCofaceContenu.Name = "lblCodeNAFCofaceContenu"
        Me.lblCodeNAFCofaceContenu.Size = New System.Drawing.Size(78, 24)
        Me.lblCodeNAFCofaceContenu.TabIndex = 999
        '
        'lblSigleCofaceContenu
        '
        Me.lblSigleCofaceContenu.Appearance.Options.UseTextOptions = True
        Me.lblSigleCofaceContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblSigleCofaceContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblSigleCofaceContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSigleCofaceContenu.Location = New System.Drawing.Point(81, 200)
        Me.lblSigleCofaceContenu.Name = "lblSigleCofaceContenu"
        Me.lblSigleCofaceContenu.Size = New System.Drawing.Size(91, 24)
        Me.lblSigleCofaceContenu.TabIndex = 999
        '
        'lblCodeNAFCoface
        '
        Me.lblCodeNAFCoface.Appearance.Options.UseTextOptions = True
        Me.lblCodeNAFCoface.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblCodeNAFCoface.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCodeNAFCoface.Location = New System.Drawing.Point(178, 200)
        Me.lblCodeNAFCoface.Name = "lblCodeNAFCoface"
        Me.lblCodeNAFCoface.Size = New System.Drawing.Size(52, 13)
        Me.lblCodeNAFCoface.TabIndex = 999
        Me.lblCodeNAFCoface.Text = "Code NAF:"
        '
        'lblSigleCoface
        '
        Me.lblSigleCoface.Appearance.Options.UseTextOptions = True
        Me.lblSigleCoface.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblSigleCoface.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSigleCoface.Location = New System.Drawing.Point(0, 200)
        Me.lblSigleCoface.Name = "lblSigleCoface"
        Me.lblSigleCoface.Size = New System.Drawing.Size(26, 13)
        Me.lblSigleCoface.TabIndex = 999
        Me.lblSigleCoface.Text = "Sigle:"
        '
        'lblTELCofaceContenu
        '
        Me.lblTELCofaceContenu.Appearance.Options.UseTextOptions = True
        Me.lblTELCofaceContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblTELCofaceContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblTELCofaceContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTELCofaceContenu.Location = New System.Drawing.Point(81, 178)
        Me.lblTELCofaceContenu.Name = "lblTELCofaceContenu"
        Me.lblTELCofaceContenu.Size = New System.Drawing.Size(233, 16)
        Me.lblTELCofaceContenu.TabIndex = 999
        '
        'lblTELCoface
        '
        Me.lblTELCoface.Appearance.Options.UseTextOptions = True
        Me.lblTELCoface.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblTELCoface.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTELCoface.Location = New System.Drawing.Point(0, 178)
        Me.lblTELCoface.Name = "lblTELCoface"
        Me.lblTELCoface.Size = New System.Drawing.Size(57, 13)
        Me.lblTELCoface.TabIndex = 999
        Me.lblTELCoface.Text = "Téléphone :"
        '
        'lblActiviteCofaceContenu
        '
        Me.lblActiviteCofaceContenu.Appearance.Options.UseTextOptions = True
        Me.lblActiviteCofaceContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblActiviteCofaceContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblActiviteCofaceContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblActiviteCofaceContenu.Location = New System.Drawing.Point(81, 133)
        Me.lblActiviteCofaceContenu.Name = "lblActiviteCofaceContenu"
        Me.lblActiviteCofaceContenu.Size = New System.Drawing.Size(233, 40)
        Me.lblActiviteCofaceContenu.TabIndex = 999
        '
        'lblCPVilleCofaceContenu
        '
        Me.lblCPVilleCofaceContenu.Appearance.Options.UseTextOptions = True
        Me.lblCPVilleCofaceContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblCPVilleCofaceContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblCPVilleCofaceContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCPVilleCofaceContenu.Location = New System.Drawing.Point(83, 98)
        Me.lblCPVilleCofaceContenu.Name = "lblCPVilleCofaceContenu"
        Me.lblCPVilleCofaceContenu.Size = New System.Drawing.Size(231, 28)
        Me.lblCPVilleCofaceContenu.TabIndex = 999
        '
        'lblAdresseCofaceContenu
        '
        Me.lblAdresseCofaceContenu.Appearance.Options.UseTextOptions = True
        Me.lblAdresseCofaceContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblAdresseCofaceContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblAdresseCofaceContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAdresseCofaceContenu.Location = New System.Drawing.Point(81, 63)
        Me.lblAdresseCofaceContenu.Name = "lblAdresseCofaceContenu"
        Me.lblAdresseCofaceContenu.Size = New System.Drawing.Size(233, 30)
        Me.lblAdresseCofaceContenu.TabIndex = 999
        '
        'lblRSCofaceContenu
        '
        Me.lblRSCofaceContenu.Appearance.Options.UseTextOptions = True
        Me.lblRSCofaceContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblRSCofaceContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblRSCofaceContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRSCofaceContenu.Location = New System.Drawing.Point(81, 20)
        Me.lblRSCofaceContenu.Name = "lblRSCofaceContenu"
        Me.lblRSCofaceContenu.Size = New System.Drawing.Size(233, 36)
        Me.lblRSCofaceContenu.TabIndex = 999
        '
        'lblActiviteCoface
        '
        Me.lblActiviteCoface.Appearance.Options.UseTextOptions = True
        Me.lblActiviteCoface.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblActiviteCoface.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblActiviteCoface.Location = New System.Drawing.Point(0, 133)
        Me.lblActiviteCoface.Name = "lblActiviteCoface"
        Me.lblActiviteCoface.Size = New System.Drawing.Size(43, 13)
        Me.lblActiviteCoface.TabIndex = 999
        Me.lblActiviteCoface.Text = "Activité :"
        '
        'lblRSCoface
        '
        Me.lblRSCoface.Appearance.Options.UseTextOptions = True
        Me.lblRSCoface.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblRSCoface.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRSCoface.Location = New System.Drawing.Point(0, 20)
        Me.lblRSCoface.Name = "lblRSCoface"
        Me.lblRSCoface.Size = New System.Drawing.Size(75, 13)
        Me.lblRSCoface.TabIndex = 999
        Me.lblRSCoface.Text = "Raison Sociale :"
        '
        'lblAdresseCoface
        '
        Me.lblAdresseCoface.Appearance.Options.UseTextOptions = True
        Me.lblAdresseCoface.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblAdresseCoface.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAdresseCoface.Location = New System.Drawing.Point(0, 63)
        Me.lblAdresseCoface.Name = "lblAdresseCoface"
        Me.lblAdresseCoface.Size = New System.Drawing.Size(46, 13)
        Me.lblAdresseCoface.TabIndex = 999
        Me.lblAdresseCoface.Text = "Adresse :"
        '
        'lblCPVilleCoface
        '
        Me.lblCPVilleCoface.Appearance.Options.UseTextOptions = True
        Me.lblCPVilleCoface.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblCPVilleCoface.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCPVilleCoface.Location = New System.Drawing.Point(0, 98)
        Me.lblCPVilleCoface.Name = "lblCPVilleCoface"
        Me.lblCPVilleCoface.Size = New System.Drawing.Size(42, 13)
        Me.lblCPVilleCoface.TabIndex = 999
        Me.lblCPVilleCoface.Text = "CP-Ville :"
        '
        'GroupBoxSE2005
        '
        Me.GroupBoxSE2005.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxSE2005.Appearance.Options.UseBackColor = True
        Me.GroupBoxSE2005.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBoxSE2005.Controls.Add(Me.LabelControl2)
        Me.GroupBoxSE2005.Controls.Add(Me.lblTELContenu)
        Me.GroupBoxSE2005.Controls.Add(Me.lblCPVilleContenu)
        Me.GroupBoxSE2005.Controls.Add(Me.lblAdresseContenu)
        Me.GroupBoxSE2005.Controls.Add(Me.lblRSContenu)
        Me.GroupBoxSE2005.Controls.Add(Me.lblTEL)
        Me.GroupBoxSE2005.Controls.Add(Me.lblCPVille)
        Me.GroupBoxSE2005.Controls.Add(Me.lblRS)
        Me.GroupBoxSE2005.Controls.Add(Me.lblAdresse)
        Me.GroupBoxSE2005.Location = New System.Drawing.Point(140, 267)
        Me.GroupBoxSE2005.Name = "GroupBoxSE2005"
        Me.GroupBoxSE2005.Size = New System.Drawing.Size(307, 227)
        Me.GroupBoxSE2005.TabIndex = 999
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(307, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Informations du tiré dans votre portefeuille"
        '
        'lblTELContenu
        '
        Me.lblTELContenu.Appearance.Options.UseTextOptions = True
        Me.lblTELContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblTELContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblTELContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTELContenu.Location = New System.Drawing.Point(81, 178)
        Me.lblTELContenu.Name = "lblTELContenu"
        Me.lblTELContenu.Size = New System.Drawing.Size(214, 46)
        Me.lblTELContenu.TabIndex = 999
        '
        'lblCPVilleContenu
        '
        Me.lblCPVilleContenu.Appearance.Options.UseTextOptions = True
        Me.lblCPVilleContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblCPVilleContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblCPVilleContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCPVilleContenu.Location = New System.Drawing.Point(81, 98)
        Me.lblCPVilleContenu.Name = "lblCPVilleContenu"
        Me.lblCPVilleContenu.Size = New System.Drawing.Size(214, 74)
        Me.lblCPVilleContenu.TabIndex = 999
        '
        'lblAdresseContenu
        '
        Me.lblAdresseContenu.Appearance.Options.UseTextOptions = True
        Me.lblAdresseContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblAdresseContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblAdresseContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAdresseContenu.Location = New System.Drawing.Point(81, 63)
        Me.lblAdresseContenu.Name = "lblAdresseContenu"
        Me.lblAdresseContenu.Size = New System.Drawing.Size(214, 30)
        Me.lblAdresseContenu.TabIndex = 999
        '
        'lblRSContenu
        '
        Me.lblRSContenu.Appearance.Options.UseTextOptions = True
        Me.lblRSContenu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblRSContenu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblRSContenu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRSContenu.Location = New System.Drawing.Point(81, 20)
        Me.lblRSContenu.Name = "lblRSContenu"
        Me.lblRSContenu.Size = New System.Drawing.Size(214, 36)
        Me.lblRSContenu.TabIndex = 999
        '
        'lblTEL
        '
        Me.lblTEL.Appearance.Options.UseTextOptions = True
        Me.lblTEL.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblTEL.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTEL.Location = New System.Drawing.Point(0, 178)
        Me.lblTEL.Name = "lblTEL"
        Me.lblTEL.Size = New System.Drawing.Size(57, 13)
        Me.lblTEL.TabIndex = 999
        Me.lblTEL.Text = "Téléphone :"
        '
        'lblCPVille
        '
        Me.lblCPVille.Appearance.Options.UseTextOptions = True
        Me.lblCPVille.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblCPVille.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCPVille.Location = New System.Drawing.Point(0, 98)
        Me.lblCPVille.Name = "lblCPVille"
        Me.lblCPVille.Size = New System.Drawing.Size(42, 13)
        Me.lblCPVille.TabIndex = 999
        Me.lblCPVille.Text = "CP-Ville :"
        '
        'lblRS
        '
        Me.lblRS.Appearance.Options.UseTextOptions = True
        Me.lblRS.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblRS.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRS.Location = New System.Drawing.Point(0, 20)
        Me.lblRS.Name = "lblRS"
        Me.lblRS.Size = New System.Drawing.Size(75, 13)
        Me.lblRS.TabIndex = 999
        Me.lblRS.Text = "Raison Sociale :"
        '
        'lblAdresse
        '
        Me.lblAdresse.Appearance.Options.UseTextOptions = True
        Me.lblAdresse.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblAdresse.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAdresse.Location = New System.Drawing.Point(0, 63)
        Me.lblAdresse.Name = "lblAdresse"
        Me.lblAdresse.Size = New System.Drawing.Size(46, 13)
        Me.lblAdresse.TabIndex = 999
        Me.lblAdresse.Text = "Adresse :"
        '
        'LogoEvreRa
        '
        Me.LogoEvreRa.Location = New System.Drawing.Point(546, 0)
        Me.LogoEvreRa.Name = "LogoEvreRa"
        Me.LogoEvreRa.Size = New System.Drawing.Size(248, 52)
        Me.LogoEvreRa.TabIndex = 999
        Me.LogoEvreRa.TabStop = False
        '
        'lblEnTete
        '
        Me.lblEnTete.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnTete.Appearance.Options.UseFont = True
        Me.lblEnTete.Location = New System.Drawing.Point(140, 64)
        Me.lblEnTete.Name = "lblEnTete"
        Me.lblEnTete.Size = New System.Drawing.Size(146, 16)
        Me.lblEnTete.TabIndex = 999
        Me.lblEnTete.Text = "Recherche du SIREN"
        '
        'PanelBas
        '
        Me.PanelBas.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelBas.Appearance.Options.UseBackColor = True
        Me.PanelBas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBas.Controls.Add(Me.LabelControl4)
        Me.PanelBas.Controls.Add(Me.btnPatientez)
        Me.PanelBas.Controls.Add(Me.chxRechercheEtendu)
        Me.PanelBas.Controls.Add(Me.btnValider)
        Me.PanelBas.Controls.Add(Me.btnAnnuler)
        Me.PanelBas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBas.Location = New System.Drawing.Point(0, 498)
        Me.PanelBas.Name = "PanelBas"
        Me.PanelBas.Size = New System.Drawing.Size(794, 40)
        Me.PanelBas.TabIndex = 0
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
        Me.LabelControl4.Size = New System.Drawing.Size(794, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnPatientez
        '
        Me.btnPatientez.Appearance.ForeColor = System.Drawing.SystemColors.Window
        Me.btnPatientez.Appearance.Options.UseForeColor = True
        Me.btnPatientez.Location = New System.Drawing.Point(697, 9)
        Me.btnPatientez.Name = "btnPatientez"
        Me.btnPatientez.Size = New System.Drawing.Size(83, 28)
        Me.btnPatientez.TabIndex = 999
        Me.btnPatientez.Text = "Patientez.."
        Me.btnPatientez.Visible = False
        '
        'chxRechercheEtendu
        '
        Me.chxRechercheEtendu.Location = New System.Drawing.Point(8, 9)
        Me.chxRechercheEtendu.Name = "chxRechercheEtendu"
        Me.chxRechercheEtendu.Properties.Caption = "Faire une recherche étendue ?"
        Me.chxRechercheEtendu.Size = New System.Drawing.Size(180, 18)
        Me.chxRechercheEtendu.TabIndex = 1
        '
        'btnValider
        '
        Me.btnValider.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnValider.Location = New System.Drawing.Point(592, 9)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(99, 25)
        Me.btnValider.TabIndex = 0
        Me.btnValider.Text = "Valider ce client"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(700, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(80, 25)
        Me.btnAnnuler.TabIndex = 999
        Me.btnAnnuler.Text = "Annuler"
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Panel2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel2.Appearance.Options.UseBackColor = True
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Logo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Panel2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(128, 498)
        Me.Panel2.TabIndex = 999
        '
        'Panel3
        '
        Me.Panel3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Appearance.Options.UseBackColor = True
        Me.Panel3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel3.Controls.Add(Me.imgLogoTurbo)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 429)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(128, 69)
        Me.Panel3.TabIndex = 999
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 34)
        Me.imgLogoTurbo.Name = "imgLogoTurbo"
        Me.imgLogoTurbo.Size = New System.Drawing.Size(128, 35)
        Me.imgLogoTurbo.TabIndex = 999
        Me.imgLogoTurbo.TabStop = False
        '
        'Logo
        '
        Me.Logo.BackColor = System.Drawing.Color.Transparent
        Me.Logo.Location = New System.Drawing.Point(10, 17)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(104, 112)
        Me.Logo.TabIndex = 999
        Me.Logo.TabStop = False
        '
        'DataSetSiren
        '
        Me.DataSetSiren.DataSetName = "NewDataSet"
        Me.DataSetSiren.Locale = New System.Globalization.CultureInfo("fr-FR")
        Me.DataSetSiren.Tables.AddRange(New System.Data.DataTable() {Me.DataTableSociete})
        '
        'DataTableSociete
        '
        Me.DataTableSociete.Columns.AddRange(New System.Data.DataColumn() {Me.CS_RAISOC, Me.CS_CPOS, Me.CS_VILLE, Me.CS_LACT, Me.CS_NSCRL})
        Me.DataTableSociete.TableName = "DataTableSociete"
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
        'lblNBReponses
        '
        Me.lblNBReponses.Location = New System.Drawing.Point(140, 100)
        Me.lblNBReponses.Name = "lblNBReponses"
        Me.lblNBReponses.Size = New System.Drawing.Size(115, 13)
        Me.lblNBReponses.TabIndex = 999
        Me.lblNBReponses.Text = "Nombre de réponses : 0"
        '
        'GridControlSiren
        '
        Me.GridControlSiren.DataMember = "DataTableSociete"
        Me.GridControlSiren.DataSource = Me.DataSetSiren
        Me.GridControlSiren.Location = New System.Drawing.Point(140, 119)
        Me.GridControlSiren.MainView = Me.GridViewSiren
        Me.GridControlSiren.Name = "GridControlSiren"
        Me.GridControlSiren.Size = New System.Drawing.Size(640, 142)
        Me.GridControlSiren.TabIndex = 999
        Me.GridControlSiren.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSiren})
        '
        'GridViewSiren
        '
        Me.GridViewSiren.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRaison_Sociale, Me.colCODE_POSTAL, Me.colVILLE, Me.colActivite, Me.colNSCRL})
        Me.GridViewSiren.GridControl = Me.GridControlSiren
        Me.GridViewSiren.Name = "GridViewSiren"
        Me.GridViewSiren.OptionsMenu.EnableColumnMenu = False
        Me.GridViewSiren.OptionsView.ShowGroupPanel = False
        Me.GridViewSiren.OptionsView.ShowIndicator = False
        '
        'colRaison_Sociale
        '
        Me.colRaison_Sociale.Caption = "Raison Sociale"
        Me.colRaison_Sociale.FieldName = "CS_RAISOC"
        Me.colRaison_Sociale.MinWidth = 176
        Me.colRaison_Sociale.Name = "colRaison_Sociale"
        Me.colRaison_Sociale.OptionsColumn.AllowEdit = False
        Me.colRaison_Sociale.OptionsColumn.AllowSize = False
        Me.colRaison_Sociale.OptionsColumn.FixedWidth = True
        Me.colRaison_Sociale.OptionsFilter.AllowFilter = False
        Me.colRaison_Sociale.Visible = True
        Me.colRaison_Sociale.VisibleIndex = 0
        '
        'colCODE_POSTAL
        '
        Me.colCODE_POSTAL.Caption = "Code Postal"
        Me.colCODE_POSTAL.FieldName = "CS_CPOS"
        Me.colCODE_POSTAL.MinWidth = 100
        Me.colCODE_POSTAL.Name = "colCODE_POSTAL"
        Me.colCODE_POSTAL.OptionsColumn.AllowEdit = False
        Me.colCODE_POSTAL.OptionsColumn.AllowSize = False
        Me.colCODE_POSTAL.OptionsColumn.FixedWidth = True
        Me.colCODE_POSTAL.OptionsFilter.AllowFilter = False
        Me.colCODE_POSTAL.Visible = True
        Me.colCODE_POSTAL.VisibleIndex = 1
        '
        'colVILLE
        '
        Me.colVILLE.Caption = "Ville"
        Me.colVILLE.FieldName = "CS_VILLE"
        Me.colVILLE.MinWidth = 100
        Me.colVILLE.Name = "colVILLE"
        Me.colVILLE.OptionsColumn.AllowEdit = False
        Me.colVILLE.OptionsColumn.AllowSize = False
        Me.colVILLE.OptionsColumn.FixedWidth = True
        Me.colVILLE.OptionsFilter.AllowFilter = False
        Me.colVILLE.Visible = True
        Me.colVILLE.VisibleIndex = 2
        '
        'colActivite
        '
        Me.colActivite.Caption = "Activité"
        Me.colActivite.FieldName = "CS_LACT"
        Me.colActivite.MinWidth = 260
        Me.colActivite.Name = "colActivite"
        Me.colActivite.OptionsColumn.AllowEdit = False
        Me.colActivite.OptionsColumn.AllowSize = False
        Me.colActivite.OptionsColumn.FixedWidth = True
        Me.colActivite.OptionsFilter.AllowFilter = False
        Me.colActivite.Visible = True
        Me.colActivite.VisibleIndex = 3
        '
        'colNSCRL
        '
        Me.colNSCRL.Caption = "NSCRL"
        Me.colNSCRL.FieldName = "CS_NSCRL"
        Me.colNSCRL.Name = "colNSCRL"
        Me.colNSCRL.OptionsColumn.AllowEdit = False
        Me.colNSCRL.OptionsColumn.AllowSize = False
        Me.colNSCRL.OptionsColumn.FixedWidth = True
        Me.colNSCRL.OptionsFilter.AllowFilter = False
        '
        'FormChoixSocieteEasynage
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnAnnuler
        Me.ClientSize = New System.Drawing.Size(794, 538)
        Me.Controls.Add(Me.GridControlSiren)
        Me.Controls.Add(Me.lblNBReponses)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PanelBas)
        Me.Controls.Add(Me.LogoEvreRa)
        Me.Controls.Add(Me.lblEnTete)
        Me.Controls.Add(Me.GroupBoxCoface)
        Me.Controls.Add(Me.GroupBoxSE2005)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormChoixSocieteEasynage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recherche du tiré dans la base de donnée Ellisphere"
        CType(Me.GroupBoxCoface, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxCoface.ResumeLayout(False)
        CType(Me.GroupBoxSE2005, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSE2005.ResumeLayout(False)
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBas.ResumeLayout(False)
        CType(Me.chxRechercheEtendu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetSiren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSociete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlSiren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSiren, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControlSiren As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewSiren As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colRaison_Sociale As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCODE_POSTAL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVILLE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colActivite As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNSCRL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblEnTete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents lblRS As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupBoxCoface As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupBoxSE2005 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelBas As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblRSCoface As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresseCoface As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCPVille As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCPVilleCoface As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTEL As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRSContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresseContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCPVilleContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTELContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRSCofaceContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresseCofaceContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblActiviteCofaceContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCPVilleCofaceContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblActiviteCoface As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chxRechercheEtendu As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DataSetSiren As System.Data.DataSet
    Friend WithEvents DataTableSociete As System.Data.DataTable
    Friend WithEvents CS_RAISOC As System.Data.DataColumn
    Friend WithEvents CS_CPOS As System.Data.DataColumn
    Friend WithEvents CS_VILLE As System.Data.DataColumn
    Friend WithEvents CS_LACT As System.Data.DataColumn
    Friend WithEvents CS_NSCRL As System.Data.DataColumn
    Friend WithEvents lblTELCofaceContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTELCoface As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodeNAFCofaceContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSigleCofaceContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodeNAFCoface As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSigleCoface As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnPatientez As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblNBReponses As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents LogoEvreRa As PictureBox
End Class
