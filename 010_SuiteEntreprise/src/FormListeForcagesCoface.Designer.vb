<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormListeForcagesCoface
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Code généré par le Concepteur Windows Form "

    'La méthode substituée Dispose du formulaire pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requis par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ' REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    ' Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    ' Ne la modifiez pas à l'aide de l'éditeur de code.
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblInfosTire As DevExpress.XtraEditors.LabelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnImprimer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxIndice As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIndiceAvant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIndiceLimite As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIndiceApres As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxContexte As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblCodeClient As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblProfil As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboSociete As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRapport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DataSetOperation As System.Data.DataSet
    Friend WithEvents GridControlOperation As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewOperation As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DataTableOperation As System.Data.DataTable
    Friend WithEvents CONT_PROFIL As System.Data.DataColumn
    Friend WithEvents CONT_DATE As System.Data.DataColumn
    Friend WithEvents CLI_CODE As System.Data.DataColumn
    Friend WithEvents EFF_MONTANT As System.Data.DataColumn
    Friend WithEvents RISQUE As System.Data.DataColumn
    Friend WithEvents EFF_ETAT As System.Data.DataColumn
    Friend WithEvents EFF_ECHEANCE As System.Data.DataColumn
    Friend WithEvents REE_NUM As System.Data.DataColumn
    Friend WithEvents CONT_RISQUE_1_AVANT As System.Data.DataColumn
    Friend WithEvents CONT_RISQUE_1_LIMITE As System.Data.DataColumn
    Friend WithEvents CONT_RISQUE_1_APRES As System.Data.DataColumn
    Friend WithEvents CONT_RISQUE_2_AVANT As System.Data.DataColumn
    Friend WithEvents CONT_RISQUE_2_LIMITE As System.Data.DataColumn
    Friend WithEvents CONT_RISQUE_2_APRES As System.Data.DataColumn
    Friend WithEvents CONT_RISQUE_3_AVANT As System.Data.DataColumn
    Friend WithEvents CONT_RISQUE_3_LIMITE As System.Data.DataColumn
    Friend WithEvents CONT_RISQUE_3_APRES As System.Data.DataColumn
    Friend WithEvents CONT_RISQUE_FORT_AVANT As System.Data.DataColumn
    Friend WithEvents CONT_RISQUE_FORT_LIMITE As System.Data.DataColumn
    Friend WithEvents CONT_RISQUE_FORT_APRES As System.Data.DataColumn
    Friend WithEvents CONT_INDICE_AVANT As System.Data.DataColumn
    Friend WithEvents CONT_INDICE_LIMITE As System.Data.DataColumn
    Friend WithEvents CONT_INDICE_APRES As System.Data.DataColumn
    Friend WithEvents CLI_RATING_INT As System.Data.DataColumn
    Friend WithEvents EFF_NUM As System.Data.DataColumn
    Friend WithEvents CLI_SIREN As System.Data.DataColumn
    Friend WithEvents CLI_RS As System.Data.DataColumn
    Friend WithEvents SOC_CODE As System.Data.DataColumn
    Friend WithEvents VALIDER As System.Data.DataColumn
    Friend WithEvents RepositoryItemCheckEditValider As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colCONT_PROFIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCONT_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCLI_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEFF_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRISQUE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEFF_ETAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEFF_ECHEANCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colREE_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCONT_RISQUE_1_AVANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCONT_RISQUE_1_LIMITE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCONT_RISQUE_1_APRES As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCONT_RISQUE_2_AVANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCONT_RISQUE_2_LIMITE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCONT_RISQUE_2_APRES As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCONT_RISQUE_3_AVANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCONT_RISQUE_3_LIMITE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCONT_RISQUE_3_APRES As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCONT_RISQUE_FORT_AVANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCONT_RISQUE_FORT_LIMITE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCONT_RISQUE_FORT_APRES As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCONT_INDICE_AVANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCONT_INDICE_LIMITE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCONT_INDICE_APRES As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCLI_RATING_INT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEFF_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCLI_SIREN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCLI_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSOC_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVALIDER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ChartControl1 As DevExpress.XtraCharts.ChartControl
    Friend WithEvents DataSetGraphique As System.Data.DataSet
    Friend WithEvents DataTableAvant As System.Data.DataTable
    Friend WithEvents DataTableAvantName As System.Data.DataColumn
    Friend WithEvents DataTableAvantValue As System.Data.DataColumn
    Friend WithEvents DataTableLimite As System.Data.DataTable
    Friend WithEvents DataTableLimiteName As System.Data.DataColumn
    Friend WithEvents DataTableLimiteValue As System.Data.DataColumn
    Friend WithEvents DataTableApres As System.Data.DataTable
    Friend WithEvents DataTableApresName As System.Data.DataColumn
    Friend WithEvents DataTableApresValue As System.Data.DataColumn
    Friend WithEvents LogoEvreRa As System.Windows.Forms.PictureBox
    ' REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    ' Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    ' Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormListeForcagesCoface))
        Dim XyDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim SideBySideBarSeriesLabel1 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel
        Dim PointOptions1 As DevExpress.XtraCharts.PointOptions = New DevExpress.XtraCharts.PointOptions
        Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim SideBySideBarSeriesLabel2 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel
        Dim PointOptions2 As DevExpress.XtraCharts.PointOptions = New DevExpress.XtraCharts.PointOptions
        Dim Series3 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim SideBySideBarSeriesLabel3 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel
        Dim PointOptions3 As DevExpress.XtraCharts.PointOptions = New DevExpress.XtraCharts.PointOptions
        Dim SideBySideBarSeriesLabel4 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Dim StyleFormatCondition4 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Dim StyleFormatCondition5 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Dim StyleFormatCondition6 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Dim StyleFormatCondition7 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Dim StyleFormatCondition8 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Dim StyleFormatCondition9 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Dim StyleFormatCondition10 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Me.DataTableAvant = New System.Data.DataTable
        Me.DataTableAvantName = New System.Data.DataColumn
        Me.DataTableAvantValue = New System.Data.DataColumn
        Me.DataTableLimite = New System.Data.DataTable
        Me.DataTableLimiteName = New System.Data.DataColumn
        Me.DataTableLimiteValue = New System.Data.DataColumn
        Me.DataTableApres = New System.Data.DataTable
        Me.DataTableApresName = New System.Data.DataColumn
        Me.DataTableApresValue = New System.Data.DataColumn
        Me.colRISQUE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton
        Me.btnImprimer = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
        Me.Logo = New System.Windows.Forms.PictureBox
        Me.lblInfosTire = New DevExpress.XtraEditors.LabelControl
        Me.LogoEvreRa = New System.Windows.Forms.PictureBox
        Me.gbxIndice = New DevExpress.XtraEditors.GroupControl
        Me.lblIndiceApres = New DevExpress.XtraEditors.LabelControl
        Me.lblIndiceLimite = New DevExpress.XtraEditors.LabelControl
        Me.lblIndiceAvant = New DevExpress.XtraEditors.LabelControl
        Me.Label3 = New DevExpress.XtraEditors.LabelControl
        Me.Label2 = New DevExpress.XtraEditors.LabelControl
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        Me.gbxContexte = New DevExpress.XtraEditors.PanelControl
        Me.Label8 = New DevExpress.XtraEditors.LabelControl
        Me.ChartControl1 = New DevExpress.XtraCharts.ChartControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LblDate = New DevExpress.XtraEditors.LabelControl
        Me.Label9 = New DevExpress.XtraEditors.LabelControl
        Me.LblProfil = New DevExpress.XtraEditors.LabelControl
        Me.Label7 = New DevExpress.XtraEditors.LabelControl
        Me.lblMontant = New DevExpress.XtraEditors.LabelControl
        Me.Label5 = New DevExpress.XtraEditors.LabelControl
        Me.Label4 = New DevExpress.XtraEditors.LabelControl
        Me.lblCodeClient = New DevExpress.XtraEditors.LabelControl
        Me.Label6 = New DevExpress.XtraEditors.LabelControl
        Me.Label10 = New DevExpress.XtraEditors.LabelControl
        Me.cboSociete = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.btnRapport = New DevExpress.XtraEditors.SimpleButton
        Me.DataSetOperation = New System.Data.DataSet
        Me.DataTableOperation = New System.Data.DataTable
        Me.CONT_PROFIL = New System.Data.DataColumn
        Me.CONT_DATE = New System.Data.DataColumn
        Me.CLI_CODE = New System.Data.DataColumn
        Me.EFF_MONTANT = New System.Data.DataColumn
        Me.RISQUE = New System.Data.DataColumn
        Me.EFF_ETAT = New System.Data.DataColumn
        Me.EFF_ECHEANCE = New System.Data.DataColumn
        Me.REE_NUM = New System.Data.DataColumn
        Me.CONT_RISQUE_1_AVANT = New System.Data.DataColumn
        Me.CONT_RISQUE_1_LIMITE = New System.Data.DataColumn
        Me.CONT_RISQUE_1_APRES = New System.Data.DataColumn
        Me.CONT_RISQUE_2_AVANT = New System.Data.DataColumn
        Me.CONT_RISQUE_2_LIMITE = New System.Data.DataColumn
        Me.CONT_RISQUE_2_APRES = New System.Data.DataColumn
        Me.CONT_RISQUE_3_AVANT = New System.Data.DataColumn
        Me.CONT_RISQUE_3_LIMITE = New System.Data.DataColumn
        Me.CONT_RISQUE_3_APRES = New System.Data.DataColumn
        Me.CONT_RISQUE_FORT_AVANT = New System.Data.DataColumn
        Me.CONT_RISQUE_FORT_LIMITE = New System.Data.DataColumn
        Me.CONT_RISQUE_FORT_APRES = New System.Data.DataColumn
        Me.CONT_INDICE_AVANT = New System.Data.DataColumn
        Me.CONT_INDICE_LIMITE = New System.Data.DataColumn
        Me.CONT_INDICE_APRES = New System.Data.DataColumn
        Me.CLI_RATING_INT = New System.Data.DataColumn
        Me.EFF_NUM = New System.Data.DataColumn
        Me.CLI_SIREN = New System.Data.DataColumn
        Me.CLI_RS = New System.Data.DataColumn
        Me.SOC_CODE = New System.Data.DataColumn
        Me.VALIDER = New System.Data.DataColumn
        Me.GridControlOperation = New DevExpress.XtraGrid.GridControl
        Me.GridViewOperation = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colCONT_PROFIL = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCONT_DATE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCLI_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colEFF_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colEFF_ETAT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colEFF_ECHEANCE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colREE_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCONT_RISQUE_1_AVANT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCONT_RISQUE_1_LIMITE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCONT_RISQUE_1_APRES = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCONT_RISQUE_2_AVANT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCONT_RISQUE_2_LIMITE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCONT_RISQUE_2_APRES = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCONT_RISQUE_3_AVANT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCONT_RISQUE_3_LIMITE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCONT_RISQUE_3_APRES = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCONT_RISQUE_FORT_AVANT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCONT_RISQUE_FORT_LIMITE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCONT_RISQUE_FORT_APRES = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCONT_INDICE_AVANT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCONT_INDICE_LIMITE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCONT_INDICE_APRES = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCLI_RATING_INT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colEFF_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCLI_SIREN = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCLI_RS = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSOC_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colVALIDER = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEditValider = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.DataSetGraphique = New System.Data.DataSet
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl
        CType(Me.DataTableAvant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableLimite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableApres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxIndice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxIndice.SuspendLayout()
        CType(Me.gbxContexte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxContexte.SuspendLayout()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditValider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetGraphique, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataTableAvant
        '
        Me.DataTableAvant.Columns.AddRange(New System.Data.DataColumn() {Me.DataTableAvantName, Me.DataTableAvantValue})
        Me.DataTableAvant.TableName = "DataTableAvant"
        '
        'DataTableAvantName
        '
        Me.DataTableAvantName.ColumnName = "DataTableAvantName"
        '
        'DataTableAvantValue
        '
        Me.DataTableAvantValue.ColumnName = "DataTableAvantValue"
        Me.DataTableAvantValue.DataType = GetType(Double)
        '
        'DataTableLimite
        '
        Me.DataTableLimite.Columns.AddRange(New System.Data.DataColumn() {Me.DataTableLimiteName, Me.DataTableLimiteValue})
        Me.DataTableLimite.TableName = "DataTableLimite"
        '
        'DataTableLimiteName
        '
        Me.DataTableLimiteName.ColumnName = "DataTableLimiteName"
        '
        'DataTableLimiteValue
        '
        Me.DataTableLimiteValue.ColumnName = "DataTableLimiteValue"
        Me.DataTableLimiteValue.DataType = GetType(Double)
        '
        'DataTableApres
        '
        Me.DataTableApres.Columns.AddRange(New System.Data.DataColumn() {Me.DataTableApresName, Me.DataTableApresValue})
        Me.DataTableApres.TableName = "DataTableApres"
        '
        'DataTableApresName
        '
        Me.DataTableApresName.ColumnName = "DataTableApresName"
        '
        'DataTableApresValue
        '
        Me.DataTableApresValue.ColumnName = "DataTableApresValue"
        Me.DataTableApresValue.DataType = GetType(Double)
        '
        'colRISQUE
        '
        Me.colRISQUE.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colRISQUE.AppearanceCell.Options.UseFont = True
        Me.colRISQUE.AppearanceCell.Options.UseTextOptions = True
        Me.colRISQUE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colRISQUE.AppearanceHeader.Options.UseTextOptions = True
        Me.colRISQUE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colRISQUE.Caption = "Score"
        Me.colRISQUE.FieldName = "RISQUE"
        Me.colRISQUE.Name = "colRISQUE"
        Me.colRISQUE.OptionsColumn.AllowEdit = False
        Me.colRISQUE.OptionsColumn.AllowSize = False
        Me.colRISQUE.OptionsColumn.FixedWidth = True
        Me.colRISQUE.Visible = True
        Me.colRISQUE.VisibleIndex = 4
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnValider)
        Me.Panel1.Controls.Add(Me.btnImprimer)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 528)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(910, 40)
        Me.Panel1.TabIndex = 1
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
        Me.LabelControl4.Size = New System.Drawing.Size(910, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnValider
        '
        Me.btnValider.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnValider.Location = New System.Drawing.Point(732, 9)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(80, 25)
        Me.btnValider.TabIndex = 0
        Me.btnValider.Text = "Valider"
        '
        'btnImprimer
        '
        Me.btnImprimer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImprimer.Location = New System.Drawing.Point(136, 9)
        Me.btnImprimer.Name = "btnImprimer"
        Me.btnImprimer.Size = New System.Drawing.Size(96, 25)
        Me.btnImprimer.TabIndex = 1
        Me.btnImprimer.Text = "Imprimer"
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(818, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(80, 25)
        Me.btnQuitter.TabIndex = 2
        Me.btnQuitter.Text = "Quitter"
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Panel2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel2.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.imgLogoTurbo)
        Me.Panel2.Controls.Add(Me.Logo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Panel2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(132, 528)
        Me.Panel2.TabIndex = 999
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 494)
        Me.imgLogoTurbo.Name = "imgLogoTurbo"
        Me.imgLogoTurbo.Size = New System.Drawing.Size(132, 34)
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
        'lblInfosTire
        '
        Me.lblInfosTire.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfosTire.Appearance.Options.UseFont = True
        Me.lblInfosTire.Location = New System.Drawing.Point(6, 47)
        Me.lblInfosTire.Name = "lblInfosTire"
        Me.lblInfosTire.Size = New System.Drawing.Size(192, 16)
        Me.lblInfosTire.TabIndex = 999
        Me.lblInfosTire.Text = "Liste des opérations filtrées"
        '
        'LogoEvreRa
        '
        Me.LogoEvreRa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoEvreRa.Location = New System.Drawing.Point(530, 0)
        Me.LogoEvreRa.Name = "LogoEvreRa"
        Me.LogoEvreRa.Size = New System.Drawing.Size(248, 52)
        Me.LogoEvreRa.TabIndex = 999
        Me.LogoEvreRa.TabStop = False
        '
        'gbxIndice
        '
        Me.gbxIndice.Appearance.BackColor = System.Drawing.Color.White
        Me.gbxIndice.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.gbxIndice.Appearance.Options.UseBackColor = True
        Me.gbxIndice.Appearance.Options.UseBorderColor = True
        Me.gbxIndice.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gbxIndice.Controls.Add(Me.lblIndiceApres)
        Me.gbxIndice.Controls.Add(Me.lblIndiceLimite)
        Me.gbxIndice.Controls.Add(Me.lblIndiceAvant)
        Me.gbxIndice.Controls.Add(Me.Label3)
        Me.gbxIndice.Controls.Add(Me.Label2)
        Me.gbxIndice.Controls.Add(Me.Label1)
        Me.gbxIndice.Location = New System.Drawing.Point(0, 175)
        Me.gbxIndice.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gbxIndice.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxIndice.Name = "gbxIndice"
        Me.gbxIndice.Size = New System.Drawing.Size(304, 49)
        Me.gbxIndice.TabIndex = 999
        Me.gbxIndice.Text = "Impact sur l'indice pondéré"
        '
        'lblIndiceApres
        '
        Me.lblIndiceApres.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIndiceApres.Appearance.ForeColor = System.Drawing.Color.Firebrick
        Me.lblIndiceApres.Appearance.Options.UseFont = True
        Me.lblIndiceApres.Appearance.Options.UseForeColor = True
        Me.lblIndiceApres.Location = New System.Drawing.Point(240, 19)
        Me.lblIndiceApres.Name = "lblIndiceApres"
        Me.lblIndiceApres.Size = New System.Drawing.Size(8, 20)
        Me.lblIndiceApres.TabIndex = 999
        Me.lblIndiceApres.Text = "-"
        '
        'lblIndiceLimite
        '
        Me.lblIndiceLimite.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIndiceLimite.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblIndiceLimite.Appearance.Options.UseFont = True
        Me.lblIndiceLimite.Appearance.Options.UseForeColor = True
        Me.lblIndiceLimite.Location = New System.Drawing.Point(152, 19)
        Me.lblIndiceLimite.Name = "lblIndiceLimite"
        Me.lblIndiceLimite.Size = New System.Drawing.Size(8, 20)
        Me.lblIndiceLimite.TabIndex = 999
        Me.lblIndiceLimite.Text = "-"
        '
        'lblIndiceAvant
        '
        Me.lblIndiceAvant.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIndiceAvant.Appearance.ForeColor = System.Drawing.Color.Salmon
        Me.lblIndiceAvant.Appearance.Options.UseFont = True
        Me.lblIndiceAvant.Appearance.Options.UseForeColor = True
        Me.lblIndiceAvant.Location = New System.Drawing.Point(70, 19)
        Me.lblIndiceAvant.Name = "lblIndiceAvant"
        Me.lblIndiceAvant.Size = New System.Drawing.Size(8, 20)
        Me.lblIndiceAvant.TabIndex = 999
        Me.lblIndiceAvant.Text = "-"
        '
        'Label3
        '
        Me.Label3.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.BottomLeft
        Me.Label3.Location = New System.Drawing.Point(202, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 999
        Me.Label3.Text = "Après :"
        '
        'Label2
        '
        Me.Label2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.BottomLeft
        Me.Label2.Location = New System.Drawing.Point(115, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 999
        Me.Label2.Text = "Limite :"
        '
        'Label1
        '
        Me.Label1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.BottomLeft
        Me.Label1.Location = New System.Drawing.Point(31, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "Avant :"
        '
        'gbxContexte
        '
        Me.gbxContexte.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxContexte.Appearance.Options.UseBackColor = True
        Me.gbxContexte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxContexte.Controls.Add(Me.Label8)
        Me.gbxContexte.Controls.Add(Me.ChartControl1)
        Me.gbxContexte.Controls.Add(Me.LabelControl1)
        Me.gbxContexte.Controls.Add(Me.LblDate)
        Me.gbxContexte.Controls.Add(Me.Label9)
        Me.gbxContexte.Controls.Add(Me.LblProfil)
        Me.gbxContexte.Controls.Add(Me.Label7)
        Me.gbxContexte.Controls.Add(Me.lblMontant)
        Me.gbxContexte.Controls.Add(Me.Label5)
        Me.gbxContexte.Controls.Add(Me.Label4)
        Me.gbxContexte.Controls.Add(Me.lblCodeClient)
        Me.gbxContexte.Controls.Add(Me.gbxIndice)
        Me.gbxContexte.Location = New System.Drawing.Point(6, 255)
        Me.gbxContexte.Name = "gbxContexte"
        Me.gbxContexte.Size = New System.Drawing.Size(768, 235)
        Me.gbxContexte.TabIndex = 999
        '
        'Label8
        '
        Me.Label8.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Appearance.Options.UseFont = True
        Me.Label8.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.BottomLeft
        Me.Label8.Location = New System.Drawing.Point(331, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(124, 12)
        Me.Label8.TabIndex = 999
        Me.Label8.Text = "Impact sur la gestion du risque"
        '
        'ChartControl1
        '
        Me.ChartControl1.BorderOptions.Visible = False
        XyDiagram1.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram1.AxisX.Range.SideMarginsEnabled = True
        XyDiagram1.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram1.AxisY.GridSpacing = 10
        XyDiagram1.AxisY.GridSpacingAuto = False
        XyDiagram1.AxisY.NumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Number
        XyDiagram1.AxisY.NumericOptions.Precision = 0
        XyDiagram1.AxisY.Range.Auto = False
        XyDiagram1.AxisY.Range.MaxValueSerializable = "100"
        XyDiagram1.AxisY.Range.MinValueSerializable = "0"
        XyDiagram1.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram1.AxisY.Range.SideMarginsEnabled = True
        XyDiagram1.AxisY.Tickmarks.MinorVisible = False
        XyDiagram1.AxisY.Title.Antialiasing = False
        XyDiagram1.AxisY.Title.Font = New System.Drawing.Font("Tahoma", 8.0!)
        XyDiagram1.AxisY.Title.Text = "Pourcentage"
        XyDiagram1.AxisY.Title.Visible = True
        XyDiagram1.AxisY.VisibleInPanesSerializable = "-1"
        Me.ChartControl1.Diagram = XyDiagram1
        Me.ChartControl1.Legend.AlignmentHorizontal = DevExpress.XtraCharts.LegendAlignmentHorizontal.Right
        Me.ChartControl1.Legend.Direction = DevExpress.XtraCharts.LegendDirection.RightToLeft
        Me.ChartControl1.Legend.EquallySpacedItems = False
        Me.ChartControl1.Location = New System.Drawing.Point(304, 26)
        Me.ChartControl1.Name = "ChartControl1"
        Me.ChartControl1.RuntimeHitTesting = False
        Series1.ArgumentDataMember = "DataTableAvantName"
        Series1.DataSource = Me.DataTableAvant
        SideBySideBarSeriesLabel1.LineVisible = True
        SideBySideBarSeriesLabel1.Visible = False
        Series1.Label = SideBySideBarSeriesLabel1
        Series1.Name = "Avant"
        PointOptions1.Pattern = "{V} %"
        PointOptions1.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Number
        Series1.PointOptions = PointOptions1
        Series1.ValueDataMembersSerializable = "DataTableAvantValue"
        Series2.ArgumentDataMember = "DataTableLimiteName"
        Series2.DataSource = Me.DataTableLimite
        SideBySideBarSeriesLabel2.LineVisible = True
        SideBySideBarSeriesLabel2.Visible = False
        Series2.Label = SideBySideBarSeriesLabel2
        Series2.Name = "Limite"
        PointOptions2.Pattern = "{V} %"
        PointOptions2.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Number
        Series2.PointOptions = PointOptions2
        Series2.ValueDataMembersSerializable = "DataTableLimiteValue"
        Series3.ArgumentDataMember = "DataTableApresName"
        Series3.DataSource = Me.DataTableApres
        SideBySideBarSeriesLabel3.LineVisible = True
        SideBySideBarSeriesLabel3.Visible = False
        Series3.Label = SideBySideBarSeriesLabel3
        Series3.Name = "Apres"
        PointOptions3.Pattern = "{V} %"
        PointOptions3.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Number
        Series3.PointOptions = PointOptions3
        Series3.ValueDataMembersSerializable = "DataTableApresValue"
        Me.ChartControl1.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1, Series2, Series3}
        Me.ChartControl1.SeriesTemplate.ArgumentDataMember = "DataTableAvantName"
        SideBySideBarSeriesLabel4.LineVisible = True
        Me.ChartControl1.SeriesTemplate.Label = SideBySideBarSeriesLabel4
        Me.ChartControl1.SideBySideEqualBarWidth = True
        Me.ChartControl1.Size = New System.Drawing.Size(464, 215)
        Me.ChartControl1.TabIndex = 999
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
        Me.LabelControl1.Size = New System.Drawing.Size(768, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Contexte"
        '
        'LblDate
        '
        Me.LblDate.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.LblDate.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDate.Appearance.Options.UseBackColor = True
        Me.LblDate.Appearance.Options.UseFont = True
        Me.LblDate.Appearance.Options.UseTextOptions = True
        Me.LblDate.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LblDate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblDate.Location = New System.Drawing.Point(66, 98)
        Me.LblDate.Name = "LblDate"
        Me.LblDate.Size = New System.Drawing.Size(227, 20)
        Me.LblDate.TabIndex = 999
        '
        'Label9
        '
        Me.Label9.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.BottomLeft
        Me.Label9.Location = New System.Drawing.Point(0, 98)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(18, 13)
        Me.Label9.TabIndex = 999
        Me.Label9.Text = "Le :"
        '
        'LblProfil
        '
        Me.LblProfil.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.LblProfil.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProfil.Appearance.Options.UseBackColor = True
        Me.LblProfil.Appearance.Options.UseFont = True
        Me.LblProfil.Appearance.Options.UseTextOptions = True
        Me.LblProfil.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LblProfil.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblProfil.Location = New System.Drawing.Point(66, 72)
        Me.LblProfil.Name = "LblProfil"
        Me.LblProfil.Size = New System.Drawing.Size(227, 20)
        Me.LblProfil.TabIndex = 999
        '
        'Label7
        '
        Me.Label7.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.BottomLeft
        Me.Label7.Location = New System.Drawing.Point(0, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 13)
        Me.Label7.TabIndex = 999
        Me.Label7.Text = "Créée par :"
        '
        'lblMontant
        '
        Me.lblMontant.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.lblMontant.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMontant.Appearance.Options.UseBackColor = True
        Me.lblMontant.Appearance.Options.UseFont = True
        Me.lblMontant.Appearance.Options.UseTextOptions = True
        Me.lblMontant.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblMontant.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblMontant.Location = New System.Drawing.Point(66, 46)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(227, 20)
        Me.lblMontant.TabIndex = 999
        '
        'Label5
        '
        Me.Label5.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.BottomLeft
        Me.Label5.Location = New System.Drawing.Point(0, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 13)
        Me.Label5.TabIndex = 999
        Me.Label5.Text = "Montant :"
        '
        'Label4
        '
        Me.Label4.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.BottomLeft
        Me.Label4.Location = New System.Drawing.Point(0, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 999
        Me.Label4.Text = "Code client :"
        '
        'lblCodeClient
        '
        Me.lblCodeClient.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.lblCodeClient.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodeClient.Appearance.Options.UseBackColor = True
        Me.lblCodeClient.Appearance.Options.UseFont = True
        Me.lblCodeClient.Appearance.Options.UseTextOptions = True
        Me.lblCodeClient.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblCodeClient.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblCodeClient.Location = New System.Drawing.Point(66, 20)
        Me.lblCodeClient.Name = "lblCodeClient"
        Me.lblCodeClient.Size = New System.Drawing.Size(227, 20)
        Me.lblCodeClient.TabIndex = 999
        '
        'Label6
        '
        Me.Label6.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label6.Appearance.Options.UseForeColor = True
        Me.Label6.Appearance.Options.UseTextOptions = True
        Me.Label6.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.Label6.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.Label6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.Label6.Location = New System.Drawing.Point(6, 496)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(768, 32)
        Me.Label6.TabIndex = 999
        Me.Label6.Text = resources.GetString("Label6.Text")
        '
        'Label10
        '
        Me.Label10.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.BottomLeft
        Me.Label10.Location = New System.Drawing.Point(8, 83)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 13)
        Me.Label10.TabIndex = 999
        Me.Label10.Text = "Société :"
        '
        'cboSociete
        '
        Me.cboSociete.CausesValidation = False
        Me.cboSociete.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSociete.DropDownWidth = 280
        Me.cboSociete.Location = New System.Drawing.Point(56, 80)
        Me.cboSociete.MaxDropDownItems = 4
        Me.cboSociete.MaxLength = 35
        Me.cboSociete.Name = "cboSociete"
        Me.cboSociete.Size = New System.Drawing.Size(254, 18)
        Me.cboSociete.TabIndex = 0
        '
        'btnRapport
        '
        Me.btnRapport.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnRapport.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.btnRapport.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnRapport.Appearance.Options.UseBackColor = True
        Me.btnRapport.Appearance.Options.UseBorderColor = True
        Me.btnRapport.ImageLocation = CType(2, DevExpress.XtraEditors.ImageLocation)
        Me.btnRapport.Location = New System.Drawing.Point(670, 74)
        Me.btnRapport.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.btnRapport.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnRapport.Name = "btnRapport"
        Me.btnRapport.Size = New System.Drawing.Size(104, 26)
        Me.btnRapport.TabIndex = 2
        '
        'DataSetOperation
        '
        Me.DataSetOperation.DataSetName = "NewDataSet"
        Me.DataSetOperation.Tables.AddRange(New System.Data.DataTable() {Me.DataTableOperation})
        '
        'DataTableOperation
        '
        Me.DataTableOperation.Columns.AddRange(New System.Data.DataColumn() {Me.CONT_PROFIL, Me.CONT_DATE, Me.CLI_CODE, Me.EFF_MONTANT, Me.RISQUE, Me.EFF_ETAT, Me.EFF_ECHEANCE, Me.REE_NUM, Me.CONT_RISQUE_1_AVANT, Me.CONT_RISQUE_1_LIMITE, Me.CONT_RISQUE_1_APRES, Me.CONT_RISQUE_2_AVANT, Me.CONT_RISQUE_2_LIMITE, Me.CONT_RISQUE_2_APRES, Me.CONT_RISQUE_3_AVANT, Me.CONT_RISQUE_3_LIMITE, Me.CONT_RISQUE_3_APRES, Me.CONT_RISQUE_FORT_AVANT, Me.CONT_RISQUE_FORT_LIMITE, Me.CONT_RISQUE_FORT_APRES, Me.CONT_INDICE_AVANT, Me.CONT_INDICE_LIMITE, Me.CONT_INDICE_APRES, Me.CLI_RATING_INT, Me.EFF_NUM, Me.CLI_SIREN, Me.CLI_RS, Me.SOC_CODE, Me.VALIDER})
        Me.DataTableOperation.TableName = "DataTableOperation"
        '
        'CONT_PROFIL
        '
        Me.CONT_PROFIL.ColumnName = "CONT_PROFIL"
        '
        'CONT_DATE
        '
        Me.CONT_DATE.ColumnName = "CONT_DATE"
        '
        'CLI_CODE
        '
        Me.CLI_CODE.ColumnName = "CLI_CODE"
        '
        'EFF_MONTANT
        '
        Me.EFF_MONTANT.ColumnName = "EFF_MONTANT"
        Me.EFF_MONTANT.DataType = GetType(Double)
        '
        'RISQUE
        '
        Me.RISQUE.ColumnName = "RISQUE"
        '
        'EFF_ETAT
        '
        Me.EFF_ETAT.ColumnName = "EFF_ETAT"
        '
        'EFF_ECHEANCE
        '
        Me.EFF_ECHEANCE.ColumnName = "EFF_ECHEANCE"
        '
        'REE_NUM
        '
        Me.REE_NUM.ColumnName = "REE_NUM"
        '
        'CONT_RISQUE_1_AVANT
        '
        Me.CONT_RISQUE_1_AVANT.ColumnName = "CONT_RISQUE_1_AVANT"
        '
        'CONT_RISQUE_1_LIMITE
        '
        Me.CONT_RISQUE_1_LIMITE.ColumnName = "CONT_RISQUE_1_LIMITE"
        '
        'CONT_RISQUE_1_APRES
        '
        Me.CONT_RISQUE_1_APRES.ColumnName = "CONT_RISQUE_1_APRES"
        '
        'CONT_RISQUE_2_AVANT
        '
        Me.CONT_RISQUE_2_AVANT.ColumnName = "CONT_RISQUE_2_AVANT"
        '
        'CONT_RISQUE_2_LIMITE
        '
        Me.CONT_RISQUE_2_LIMITE.ColumnName = "CONT_RISQUE_2_LIMITE"
        '
        'CONT_RISQUE_2_APRES
        '
        Me.CONT_RISQUE_2_APRES.ColumnName = "CONT_RISQUE_2_APRES"
        '
        'CONT_RISQUE_3_AVANT
        '
        Me.CONT_RISQUE_3_AVANT.ColumnName = "CONT_RISQUE_3_AVANT"
        '
        'CONT_RISQUE_3_LIMITE
        '
        Me.CONT_RISQUE_3_LIMITE.ColumnName = "CONT_RISQUE_3_LIMITE"
        '
        'CONT_RISQUE_3_APRES
        '
        Me.CONT_RISQUE_3_APRES.ColumnName = "CONT_RISQUE_3_APRES"
        '
        'CONT_RISQUE_FORT_AVANT
        '
        Me.CONT_RISQUE_FORT_AVANT.ColumnName = "CONT_RISQUE_FORT_AVANT"
        '
        'CONT_RISQUE_FORT_LIMITE
        '
        Me.CONT_RISQUE_FORT_LIMITE.ColumnName = "CONT_RISQUE_FORT_LIMITE"
        '
        'CONT_RISQUE_FORT_APRES
        '
        Me.CONT_RISQUE_FORT_APRES.ColumnName = "CONT_RISQUE_FORT_APRES"
        '
        'CONT_INDICE_AVANT
        '
        Me.CONT_INDICE_AVANT.ColumnName = "CONT_INDICE_AVANT"
        '
        'CONT_INDICE_LIMITE
        '
        Me.CONT_INDICE_LIMITE.ColumnName = "CONT_INDICE_LIMITE"
        '
        'CONT_INDICE_APRES
        '
        Me.CONT_INDICE_APRES.ColumnName = "CONT_INDICE_APRES"
        '
        'CLI_RATING_INT
        '
        Me.CLI_RATING_INT.ColumnName = "CLI_RATING_INT"
        '
        'EFF_NUM
        '
        Me.EFF_NUM.ColumnName = "EFF_NUM"
        '
        'CLI_SIREN
        '
        Me.CLI_SIREN.ColumnName = "CLI_SIREN"
        '
        'CLI_RS
        '
        Me.CLI_RS.ColumnName = "CLI_RS"
        '
        'SOC_CODE
        '
        Me.SOC_CODE.ColumnName = "SOC_CODE"
        '
        'VALIDER
        '
        Me.VALIDER.ColumnName = "VALIDER"
        Me.VALIDER.DataType = GetType(Boolean)
        '
        'GridControlOperation
        '
        Me.GridControlOperation.DataMember = "DataTableOperation"
        Me.GridControlOperation.DataSource = Me.DataSetOperation
        Me.GridControlOperation.Location = New System.Drawing.Point(6, 108)
        Me.GridControlOperation.MainView = Me.GridViewOperation
        Me.GridControlOperation.Name = "GridControlOperation"
        Me.GridControlOperation.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEditValider})
        Me.GridControlOperation.Size = New System.Drawing.Size(767, 140)
        Me.GridControlOperation.TabIndex = 999
        Me.GridControlOperation.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewOperation})
        '
        'GridViewOperation
        '
        Me.GridViewOperation.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCONT_PROFIL, Me.colCONT_DATE, Me.colCLI_CODE, Me.colEFF_MONTANT, Me.colRISQUE, Me.colEFF_ETAT, Me.colEFF_ECHEANCE, Me.colREE_NUM, Me.colCONT_RISQUE_1_AVANT, Me.colCONT_RISQUE_1_LIMITE, Me.colCONT_RISQUE_1_APRES, Me.colCONT_RISQUE_2_AVANT, Me.colCONT_RISQUE_2_LIMITE, Me.colCONT_RISQUE_2_APRES, Me.colCONT_RISQUE_3_AVANT, Me.colCONT_RISQUE_3_LIMITE, Me.colCONT_RISQUE_3_APRES, Me.colCONT_RISQUE_FORT_AVANT, Me.colCONT_RISQUE_FORT_LIMITE, Me.colCONT_RISQUE_FORT_APRES, Me.colCONT_INDICE_AVANT, Me.colCONT_INDICE_LIMITE, Me.colCONT_INDICE_APRES, Me.colCLI_RATING_INT, Me.colEFF_NUM, Me.colCLI_SIREN, Me.colCLI_RS, Me.colSOC_CODE, Me.colVALIDER})
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Column = Me.colRISQUE
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = "1"
        StyleFormatCondition1.Value2 = ""
        StyleFormatCondition3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        StyleFormatCondition3.Appearance.Options.UseForeColor = True
        StyleFormatCondition3.Column = Me.colRISQUE
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition3.Value1 = "2"
        StyleFormatCondition4.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        StyleFormatCondition4.Appearance.Options.UseForeColor = True
        StyleFormatCondition4.Column = Me.colRISQUE
        StyleFormatCondition4.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition4.Value1 = "3"
        StyleFormatCondition5.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(42, Byte), Integer))
        StyleFormatCondition5.Appearance.Options.UseForeColor = True
        StyleFormatCondition5.Column = Me.colRISQUE
        StyleFormatCondition5.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition5.Value1 = "4"
        StyleFormatCondition6.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(42, Byte), Integer))
        StyleFormatCondition6.Appearance.Options.UseForeColor = True
        StyleFormatCondition6.Column = Me.colRISQUE
        StyleFormatCondition6.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition6.Value1 = "5"
        StyleFormatCondition7.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(42, Byte), Integer))
        StyleFormatCondition7.Appearance.Options.UseForeColor = True
        StyleFormatCondition7.Column = Me.colRISQUE
        StyleFormatCondition7.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition7.Value1 = "6"
        StyleFormatCondition8.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(74, Byte), Integer))
        StyleFormatCondition8.Appearance.Options.UseForeColor = True
        StyleFormatCondition8.Column = Me.colRISQUE
        StyleFormatCondition8.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition8.Value1 = "7"
        StyleFormatCondition9.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(74, Byte), Integer))
        StyleFormatCondition9.Appearance.Options.UseForeColor = True
        StyleFormatCondition9.Column = Me.colRISQUE
        StyleFormatCondition9.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition9.Value1 = "8"
        StyleFormatCondition10.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(74, Byte), Integer))
        StyleFormatCondition10.Appearance.Options.UseForeColor = True
        StyleFormatCondition10.Column = Me.colRISQUE
        StyleFormatCondition10.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition10.Value1 = "9"
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(74, Byte), Integer))
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.Column = Me.colRISQUE
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition2.Value1 = "10"
        Me.GridViewOperation.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition3, StyleFormatCondition4, StyleFormatCondition5, StyleFormatCondition6, StyleFormatCondition7, StyleFormatCondition8, StyleFormatCondition9, StyleFormatCondition10, StyleFormatCondition2})
        Me.GridViewOperation.GridControl = Me.GridControlOperation
        Me.GridViewOperation.Name = "GridViewOperation"
        Me.GridViewOperation.OptionsView.ShowGroupPanel = False
        Me.GridViewOperation.OptionsView.ShowIndicator = False
        '
        'colCONT_PROFIL
        '
        Me.colCONT_PROFIL.Caption = "Créée par"
        Me.colCONT_PROFIL.FieldName = "CONT_PROFIL"
        Me.colCONT_PROFIL.Name = "colCONT_PROFIL"
        Me.colCONT_PROFIL.OptionsColumn.AllowEdit = False
        Me.colCONT_PROFIL.OptionsColumn.AllowSize = False
        Me.colCONT_PROFIL.OptionsColumn.FixedWidth = True
        Me.colCONT_PROFIL.Visible = True
        Me.colCONT_PROFIL.VisibleIndex = 0
        '
        'colCONT_DATE
        '
        Me.colCONT_DATE.Caption = "Date"
        Me.colCONT_DATE.FieldName = "CONT_DATE"
        Me.colCONT_DATE.Name = "colCONT_DATE"
        Me.colCONT_DATE.OptionsColumn.AllowEdit = False
        Me.colCONT_DATE.OptionsColumn.AllowSize = False
        Me.colCONT_DATE.OptionsColumn.FixedWidth = True
        Me.colCONT_DATE.Visible = True
        Me.colCONT_DATE.VisibleIndex = 1
        '
        'colCLI_CODE
        '
        Me.colCLI_CODE.Caption = "Code client"
        Me.colCLI_CODE.FieldName = "CLI_CODE"
        Me.colCLI_CODE.Name = "colCLI_CODE"
        Me.colCLI_CODE.OptionsColumn.AllowEdit = False
        Me.colCLI_CODE.OptionsColumn.AllowSize = False
        Me.colCLI_CODE.OptionsColumn.FixedWidth = True
        Me.colCLI_CODE.Visible = True
        Me.colCLI_CODE.VisibleIndex = 2
        '
        'colEFF_MONTANT
        '
        Me.colEFF_MONTANT.AppearanceCell.Options.UseTextOptions = True
        Me.colEFF_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colEFF_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        Me.colEFF_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colEFF_MONTANT.Caption = "Montant (EUR)"
        Me.colEFF_MONTANT.FieldName = "EFF_MONTANT"
        Me.colEFF_MONTANT.Name = "colEFF_MONTANT"
        Me.colEFF_MONTANT.OptionsColumn.AllowEdit = False
        Me.colEFF_MONTANT.OptionsColumn.AllowSize = False
        Me.colEFF_MONTANT.OptionsColumn.FixedWidth = True
        Me.colEFF_MONTANT.Visible = True
        Me.colEFF_MONTANT.VisibleIndex = 3
        '
        'colEFF_ETAT
        '
        Me.colEFF_ETAT.Caption = "Etat"
        Me.colEFF_ETAT.FieldName = "EFF_ETAT"
        Me.colEFF_ETAT.Name = "colEFF_ETAT"
        Me.colEFF_ETAT.OptionsColumn.AllowEdit = False
        Me.colEFF_ETAT.OptionsColumn.AllowSize = False
        Me.colEFF_ETAT.OptionsColumn.FixedWidth = True
        Me.colEFF_ETAT.Visible = True
        Me.colEFF_ETAT.VisibleIndex = 5
        '
        'colEFF_ECHEANCE
        '
        Me.colEFF_ECHEANCE.FieldName = "EFF_ECHEANCE"
        Me.colEFF_ECHEANCE.Name = "colEFF_ECHEANCE"
        Me.colEFF_ECHEANCE.OptionsColumn.AllowEdit = False
        Me.colEFF_ECHEANCE.OptionsColumn.AllowSize = False
        Me.colEFF_ECHEANCE.OptionsColumn.FixedWidth = True
        '
        'colREE_NUM
        '
        Me.colREE_NUM.FieldName = "REE_NUM"
        Me.colREE_NUM.Name = "colREE_NUM"
        Me.colREE_NUM.OptionsColumn.AllowEdit = False
        Me.colREE_NUM.OptionsColumn.AllowSize = False
        Me.colREE_NUM.OptionsColumn.FixedWidth = True
        '
        'colCONT_RISQUE_1_AVANT
        '
        Me.colCONT_RISQUE_1_AVANT.FieldName = "CONT_RISQUE_1_AVANT"
        Me.colCONT_RISQUE_1_AVANT.Name = "colCONT_RISQUE_1_AVANT"
        Me.colCONT_RISQUE_1_AVANT.OptionsColumn.AllowEdit = False
        Me.colCONT_RISQUE_1_AVANT.OptionsColumn.AllowSize = False
        Me.colCONT_RISQUE_1_AVANT.OptionsColumn.FixedWidth = True
        '
        'colCONT_RISQUE_1_LIMITE
        '
        Me.colCONT_RISQUE_1_LIMITE.FieldName = "CONT_RISQUE_1_LIMITE"
        Me.colCONT_RISQUE_1_LIMITE.Name = "colCONT_RISQUE_1_LIMITE"
        Me.colCONT_RISQUE_1_LIMITE.OptionsColumn.AllowEdit = False
        Me.colCONT_RISQUE_1_LIMITE.OptionsColumn.AllowSize = False
        Me.colCONT_RISQUE_1_LIMITE.OptionsColumn.FixedWidth = True
        '
        'colCONT_RISQUE_1_APRES
        '
        Me.colCONT_RISQUE_1_APRES.FieldName = "CONT_RISQUE_1_APRES"
        Me.colCONT_RISQUE_1_APRES.Name = "colCONT_RISQUE_1_APRES"
        Me.colCONT_RISQUE_1_APRES.OptionsColumn.AllowEdit = False
        Me.colCONT_RISQUE_1_APRES.OptionsColumn.AllowSize = False
        Me.colCONT_RISQUE_1_APRES.OptionsColumn.FixedWidth = True
        '
        'colCONT_RISQUE_2_AVANT
        '
        Me.colCONT_RISQUE_2_AVANT.FieldName = "CONT_RISQUE_2_AVANT"
        Me.colCONT_RISQUE_2_AVANT.Name = "colCONT_RISQUE_2_AVANT"
        Me.colCONT_RISQUE_2_AVANT.OptionsColumn.AllowEdit = False
        Me.colCONT_RISQUE_2_AVANT.OptionsColumn.AllowSize = False
        Me.colCONT_RISQUE_2_AVANT.OptionsColumn.FixedWidth = True
        '
        'colCONT_RISQUE_2_LIMITE
        '
        Me.colCONT_RISQUE_2_LIMITE.FieldName = "CONT_RISQUE_2_LIMITE"
        Me.colCONT_RISQUE_2_LIMITE.Name = "colCONT_RISQUE_2_LIMITE"
        Me.colCONT_RISQUE_2_LIMITE.OptionsColumn.AllowEdit = False
        Me.colCONT_RISQUE_2_LIMITE.OptionsColumn.AllowSize = False
        Me.colCONT_RISQUE_2_LIMITE.OptionsColumn.FixedWidth = True
        '
        'colCONT_RISQUE_2_APRES
        '
        Me.colCONT_RISQUE_2_APRES.FieldName = "CONT_RISQUE_2_APRES"
        Me.colCONT_RISQUE_2_APRES.Name = "colCONT_RISQUE_2_APRES"
        Me.colCONT_RISQUE_2_APRES.OptionsColumn.AllowEdit = False
        Me.colCONT_RISQUE_2_APRES.OptionsColumn.AllowSize = False
        Me.colCONT_RISQUE_2_APRES.OptionsColumn.FixedWidth = True
        '
        'colCONT_RISQUE_3_AVANT
        '
        Me.colCONT_RISQUE_3_AVANT.FieldName = "CONT_RISQUE_3_AVANT"
        Me.colCONT_RISQUE_3_AVANT.Name = "colCONT_RISQUE_3_AVANT"
        Me.colCONT_RISQUE_3_AVANT.OptionsColumn.AllowEdit = False
        Me.colCONT_RISQUE_3_AVANT.OptionsColumn.AllowSize = False
        Me.colCONT_RISQUE_3_AVANT.OptionsColumn.FixedWidth = True
        '
        'colCONT_RISQUE_3_LIMITE
        '
        Me.colCONT_RISQUE_3_LIMITE.FieldName = "CONT_RISQUE_3_LIMITE"
        Me.colCONT_RISQUE_3_LIMITE.Name = "colCONT_RISQUE_3_LIMITE"
        Me.colCONT_RISQUE_3_LIMITE.OptionsColumn.AllowEdit = False
        Me.colCONT_RISQUE_3_LIMITE.OptionsColumn.AllowSize = False
        Me.colCONT_RISQUE_3_LIMITE.OptionsColumn.FixedWidth = True
        '
        'colCONT_RISQUE_3_APRES
        '
        Me.colCONT_RISQUE_3_APRES.FieldName = "CONT_RISQUE_3_APRES"
        Me.colCONT_RISQUE_3_APRES.Name = "colCONT_RISQUE_3_APRES"
        Me.colCONT_RISQUE_3_APRES.OptionsColumn.AllowEdit = False
        Me.colCONT_RISQUE_3_APRES.OptionsColumn.AllowSize = False
        Me.colCONT_RISQUE_3_APRES.OptionsColumn.FixedWidth = True
        '
        'colCONT_RISQUE_FORT_AVANT
        '
        Me.colCONT_RISQUE_FORT_AVANT.FieldName = "CONT_RISQUE_FORT_AVANT"
        Me.colCONT_RISQUE_FORT_AVANT.Name = "colCONT_RISQUE_FORT_AVANT"
        Me.colCONT_RISQUE_FORT_AVANT.OptionsColumn.AllowEdit = False
        Me.colCONT_RISQUE_FORT_AVANT.OptionsColumn.AllowSize = False
        Me.colCONT_RISQUE_FORT_AVANT.OptionsColumn.FixedWidth = True
        '
        'colCONT_RISQUE_FORT_LIMITE
        '
        Me.colCONT_RISQUE_FORT_LIMITE.FieldName = "CONT_RISQUE_FORT_LIMITE"
        Me.colCONT_RISQUE_FORT_LIMITE.Name = "colCONT_RISQUE_FORT_LIMITE"
        Me.colCONT_RISQUE_FORT_LIMITE.OptionsColumn.AllowEdit = False
        Me.colCONT_RISQUE_FORT_LIMITE.OptionsColumn.AllowSize = False
        Me.colCONT_RISQUE_FORT_LIMITE.OptionsColumn.FixedWidth = True
        '
        'colCONT_RISQUE_FORT_APRES
        '
        Me.colCONT_RISQUE_FORT_APRES.FieldName = "CONT_RISQUE_FORT_APRES"
        Me.colCONT_RISQUE_FORT_APRES.Name = "colCONT_RISQUE_FORT_APRES"
        Me.colCONT_RISQUE_FORT_APRES.OptionsColumn.AllowEdit = False
        Me.colCONT_RISQUE_FORT_APRES.OptionsColumn.AllowSize = False
        Me.colCONT_RISQUE_FORT_APRES.OptionsColumn.FixedWidth = True
        '
        'colCONT_INDICE_AVANT
        '
        Me.colCONT_INDICE_AVANT.FieldName = "CONT_INDICE_AVANT"
        Me.colCONT_INDICE_AVANT.Name = "colCONT_INDICE_AVANT"
        Me.colCONT_INDICE_AVANT.OptionsColumn.AllowEdit = False
        Me.colCONT_INDICE_AVANT.OptionsColumn.AllowSize = False
        Me.colCONT_INDICE_AVANT.OptionsColumn.FixedWidth = True
        '
        'colCONT_INDICE_LIMITE
        '
        Me.colCONT_INDICE_LIMITE.FieldName = "CONT_INDICE_LIMITE"
        Me.colCONT_INDICE_LIMITE.Name = "colCONT_INDICE_LIMITE"
        Me.colCONT_INDICE_LIMITE.OptionsColumn.AllowEdit = False
        Me.colCONT_INDICE_LIMITE.OptionsColumn.AllowSize = False
        Me.colCONT_INDICE_LIMITE.OptionsColumn.FixedWidth = True
        '
        'colCONT_INDICE_APRES
        '
        Me.colCONT_INDICE_APRES.FieldName = "CONT_INDICE_APRES"
        Me.colCONT_INDICE_APRES.Name = "colCONT_INDICE_APRES"
        Me.colCONT_INDICE_APRES.OptionsColumn.AllowEdit = False
        Me.colCONT_INDICE_APRES.OptionsColumn.AllowSize = False
        Me.colCONT_INDICE_APRES.OptionsColumn.FixedWidth = True
        '
        'colCLI_RATING_INT
        '
        Me.colCLI_RATING_INT.FieldName = "CLI_RATING_INT"
        Me.colCLI_RATING_INT.Name = "colCLI_RATING_INT"
        Me.colCLI_RATING_INT.OptionsColumn.AllowEdit = False
        Me.colCLI_RATING_INT.OptionsColumn.AllowSize = False
        Me.colCLI_RATING_INT.OptionsColumn.FixedWidth = True
        '
        'colEFF_NUM
        '
        Me.colEFF_NUM.FieldName = "EFF_NUM"
        Me.colEFF_NUM.Name = "colEFF_NUM"
        Me.colEFF_NUM.OptionsColumn.AllowEdit = False
        Me.colEFF_NUM.OptionsColumn.AllowSize = False
        Me.colEFF_NUM.OptionsColumn.FixedWidth = True
        '
        'colCLI_SIREN
        '
        Me.colCLI_SIREN.FieldName = "CLI_SIREN"
        Me.colCLI_SIREN.Name = "colCLI_SIREN"
        Me.colCLI_SIREN.OptionsColumn.AllowEdit = False
        Me.colCLI_SIREN.OptionsColumn.AllowSize = False
        Me.colCLI_SIREN.OptionsColumn.FixedWidth = True
        '
        'colCLI_RS
        '
        Me.colCLI_RS.FieldName = "CLI_RS"
        Me.colCLI_RS.Name = "colCLI_RS"
        Me.colCLI_RS.OptionsColumn.AllowEdit = False
        Me.colCLI_RS.OptionsColumn.AllowSize = False
        Me.colCLI_RS.OptionsColumn.FixedWidth = True
        '
        'colSOC_CODE
        '
        Me.colSOC_CODE.FieldName = "SOC_CODE"
        Me.colSOC_CODE.Name = "colSOC_CODE"
        Me.colSOC_CODE.OptionsColumn.AllowEdit = False
        Me.colSOC_CODE.OptionsColumn.AllowSize = False
        Me.colSOC_CODE.OptionsColumn.FixedWidth = True
        '
        'colVALIDER
        '
        Me.colVALIDER.Caption = "Valider"
        Me.colVALIDER.FieldName = "VALIDER"
        Me.colVALIDER.Name = "colVALIDER"
        Me.colVALIDER.OptionsColumn.AllowSize = False
        Me.colVALIDER.OptionsColumn.FixedWidth = True
        Me.colVALIDER.Visible = True
        Me.colVALIDER.VisibleIndex = 6
        '
        'RepositoryItemCheckEditValider
        '
        Me.RepositoryItemCheckEditValider.AutoHeight = False
        Me.RepositoryItemCheckEditValider.Name = "RepositoryItemCheckEditValider"
        '
        'DataSetGraphique
        '
        Me.DataSetGraphique.DataSetName = "NewDataSet"
        Me.DataSetGraphique.Tables.AddRange(New System.Data.DataTable() {Me.DataTableAvant, Me.DataTableLimite, Me.DataTableApres})
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.lblInfosTire)
        Me.XtraScrollableControl1.Controls.Add(Me.GridControlOperation)
        Me.XtraScrollableControl1.Controls.Add(Me.btnRapport)
        Me.XtraScrollableControl1.Controls.Add(Me.LogoEvreRa)
        Me.XtraScrollableControl1.Controls.Add(Me.cboSociete)
        Me.XtraScrollableControl1.Controls.Add(Me.gbxContexte)
        Me.XtraScrollableControl1.Controls.Add(Me.Label10)
        Me.XtraScrollableControl1.Controls.Add(Me.Label6)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(132, 0)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(778, 528)
        Me.XtraScrollableControl1.TabIndex = 1000
        '
        'FormListeForcagesCoface
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(910, 568)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormListeForcagesCoface"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Liste des opérations filtrées"
        CType(Me.DataTableAvant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableLimite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableApres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxIndice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxIndice.ResumeLayout(False)
        Me.gbxIndice.PerformLayout()
        CType(Me.gbxContexte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxContexte.ResumeLayout(False)
        Me.gbxContexte.PerformLayout()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSociete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditValider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetGraphique, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
