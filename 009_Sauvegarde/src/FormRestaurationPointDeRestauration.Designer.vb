<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FormRestaurationPointDeRestauration
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblEnTete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pbGroupe As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSuivant As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrecedent As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents gcPointDeRestauration As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvPointDeRestauration As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gridcolDESTINATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridcolPROFIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridcolDATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridcolSAUVEGARDE_VALIDE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridcolCHEMIN_SAUVEGARDE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataSet1 As System.Data.DataSet
    Friend WithEvents DataTablePointDeRestauration As System.Data.DataTable
    Friend WithEvents colDESTINATION As System.Data.DataColumn
    Friend WithEvents colPROFIL As System.Data.DataColumn
    Friend WithEvents colSAUVEGARDE_VALIDE As System.Data.DataColumn
    Friend WithEvents colCHEMIN_SAUVEGARDE As System.Data.DataColumn
    Friend WithEvents lblBordureBase As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents pbLogo As System.Windows.Forms.PictureBox
    Friend WithEvents colDATE As System.Data.DataColumn
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRestaurationPointDeRestauration))
        Me.lblEnTete = New DevExpress.XtraEditors.LabelControl
        Me.pbGroupe = New System.Windows.Forms.PictureBox
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.lblBordureBase = New DevExpress.XtraEditors.LabelControl
        Me.btnSuivant = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrecedent = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.gcPointDeRestauration = New DevExpress.XtraGrid.GridControl
        Me.DataSet1 = New System.Data.DataSet
        Me.DataTablePointDeRestauration = New System.Data.DataTable
        Me.colDESTINATION = New System.Data.DataColumn
        Me.colPROFIL = New System.Data.DataColumn
        Me.colDATE = New System.Data.DataColumn
        Me.colSAUVEGARDE_VALIDE = New System.Data.DataColumn
        Me.colCHEMIN_SAUVEGARDE = New System.Data.DataColumn
        Me.gvPointDeRestauration = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.gridcolDESTINATION = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gridcolPROFIL = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gridcolDATE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gridcolSAUVEGARDE_VALIDE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gridcolCHEMIN_SAUVEGARDE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
        Me.pbLogo = New System.Windows.Forms.PictureBox
        CType(Me.pbGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.gcPointDeRestauration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTablePointDeRestauration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvPointDeRestauration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblEnTete
        '
        Me.lblEnTete.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnTete.Appearance.Options.UseFont = True
        Me.lblEnTete.Location = New System.Drawing.Point(231, 82)
        Me.lblEnTete.Name = "lblEnTete"
        Me.lblEnTete.Size = New System.Drawing.Size(259, 16)
        Me.lblEnTete.TabIndex = 102
        Me.lblEnTete.Text = "Sélectionnez un point de restauration."
        '
        'pbGroupe
        '
        Me.pbGroupe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbGroupe.Image = CType(resources.GetObject("pbGroupe.Image"), System.Drawing.Image)
        Me.pbGroupe.Location = New System.Drawing.Point(368, 0)
        Me.pbGroupe.Name = "pbGroupe"
        Me.pbGroupe.Size = New System.Drawing.Size(248, 52)
        Me.pbGroupe.TabIndex = 98
        Me.pbGroupe.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.lblBordureBase)
        Me.Panel1.Controls.Add(Me.btnSuivant)
        Me.Panel1.Controls.Add(Me.btnPrecedent)
        Me.Panel1.Controls.Add(Me.btnAnnuler)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 397)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(616, 43)
        Me.Panel1.TabIndex = 99
        '
        'lblBordureBase
        '
        Me.lblBordureBase.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBordureBase.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBordureBase.LineVisible = True
        Me.lblBordureBase.Location = New System.Drawing.Point(0, 0)
        Me.lblBordureBase.Margin = New System.Windows.Forms.Padding(0)
        Me.lblBordureBase.Name = "lblBordureBase"
        Me.lblBordureBase.Size = New System.Drawing.Size(616, 3)
        Me.lblBordureBase.TabIndex = 93
        '
        'btnSuivant
        '
        Me.btnSuivant.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSuivant.Location = New System.Drawing.Point(450, 11)
        Me.btnSuivant.Name = "btnSuivant"
        Me.btnSuivant.Size = New System.Drawing.Size(72, 25)
        Me.btnSuivant.TabIndex = 91
        Me.btnSuivant.Text = "Suivant >>"
        '
        'btnPrecedent
        '
        Me.btnPrecedent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrecedent.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.btnPrecedent.Location = New System.Drawing.Point(10, 11)
        Me.btnPrecedent.Name = "btnPrecedent"
        Me.btnPrecedent.Size = New System.Drawing.Size(88, 25)
        Me.btnPrecedent.TabIndex = 92
        Me.btnPrecedent.Text = "<< Précédent"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(538, 11)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(64, 25)
        Me.btnAnnuler.TabIndex = 6
        Me.btnAnnuler.Text = "Annuler"
        '
        'gcPointDeRestauration
        '
        Me.gcPointDeRestauration.DataMember = "DataTablePointDeRestauration"
        Me.gcPointDeRestauration.DataSource = Me.DataSet1
        Me.gcPointDeRestauration.Location = New System.Drawing.Point(148, 130)
        Me.gcPointDeRestauration.MainView = Me.gvPointDeRestauration
        Me.gcPointDeRestauration.Name = "gcPointDeRestauration"
        Me.gcPointDeRestauration.Size = New System.Drawing.Size(452, 200)
        Me.gcPointDeRestauration.TabIndex = 110
        Me.gcPointDeRestauration.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPointDeRestauration})
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTablePointDeRestauration})
        '
        'DataTablePointDeRestauration
        '
        Me.DataTablePointDeRestauration.Columns.AddRange(New System.Data.DataColumn() {Me.colDESTINATION, Me.colPROFIL, Me.colDATE, Me.colSAUVEGARDE_VALIDE, Me.colCHEMIN_SAUVEGARDE})
        Me.DataTablePointDeRestauration.TableName = "DataTablePointDeRestauration"
        '
        'colDESTINATION
        '
        Me.colDESTINATION.ColumnName = "DESTINATION"
        '
        'colPROFIL
        '
        Me.colPROFIL.ColumnName = "PROFIL"
        '
        'colDATE
        '
        Me.colDATE.ColumnName = "DATE"
        Me.colDATE.DataType = GetType(Date)
        '
        'colSAUVEGARDE_VALIDE
        '
        Me.colSAUVEGARDE_VALIDE.ColumnName = "SAUVEGARDE_VALIDE"
        Me.colSAUVEGARDE_VALIDE.DataType = GetType(Boolean)
        '
        'colCHEMIN_SAUVEGARDE
        '
        Me.colCHEMIN_SAUVEGARDE.ColumnName = "CHEMIN_SAUVEGARDE"
        '
        'gvPointDeRestauration
        '
        Me.gvPointDeRestauration.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gridcolDESTINATION, Me.gridcolPROFIL, Me.gridcolDATE, Me.gridcolSAUVEGARDE_VALIDE, Me.gridcolCHEMIN_SAUVEGARDE})
        Me.gvPointDeRestauration.GridControl = Me.gcPointDeRestauration
        Me.gvPointDeRestauration.Name = "gvPointDeRestauration"
        Me.gvPointDeRestauration.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvPointDeRestauration.OptionsView.ShowGroupPanel = False
        Me.gvPointDeRestauration.OptionsView.ShowHorzLines = False
        Me.gvPointDeRestauration.OptionsView.ShowIndicator = False
        Me.gvPointDeRestauration.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gridcolDATE, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'gridcolDESTINATION
        '
        Me.gridcolDESTINATION.Caption = "Destination"
        Me.gridcolDESTINATION.FieldName = "DESTINATION"
        Me.gridcolDESTINATION.MinWidth = 80
        Me.gridcolDESTINATION.Name = "gridcolDESTINATION"
        Me.gridcolDESTINATION.OptionsColumn.AllowEdit = False
        Me.gridcolDESTINATION.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.gridcolDESTINATION.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gridcolDESTINATION.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.gridcolDESTINATION.Visible = True
        Me.gridcolDESTINATION.VisibleIndex = 0
        Me.gridcolDESTINATION.Width = 264
        '
        'gridcolPROFIL
        '
        Me.gridcolPROFIL.Caption = "Profil"
        Me.gridcolPROFIL.FieldName = "PROFIL"
        Me.gridcolPROFIL.MinWidth = 60
        Me.gridcolPROFIL.Name = "gridcolPROFIL"
        Me.gridcolPROFIL.OptionsColumn.AllowEdit = False
        Me.gridcolPROFIL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.gridcolPROFIL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gridcolPROFIL.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.gridcolPROFIL.Visible = True
        Me.gridcolPROFIL.VisibleIndex = 1
        Me.gridcolPROFIL.Width = 115
        '
        'gridcolDATE
        '
        Me.gridcolDATE.Caption = "Date"
        Me.gridcolDATE.FieldName = "DATE"
        Me.gridcolDATE.MinWidth = 60
        Me.gridcolDATE.Name = "gridcolDATE"
        Me.gridcolDATE.OptionsColumn.AllowEdit = False
        Me.gridcolDATE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.gridcolDATE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gridcolDATE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        Me.gridcolDATE.Visible = True
        Me.gridcolDATE.VisibleIndex = 2
        Me.gridcolDATE.Width = 69
        '
        'gridcolSAUVEGARDE_VALIDE
        '
        Me.gridcolSAUVEGARDE_VALIDE.FieldName = "SAUVEGARDE_VALIDE"
        Me.gridcolSAUVEGARDE_VALIDE.Name = "gridcolSAUVEGARDE_VALIDE"
        Me.gridcolSAUVEGARDE_VALIDE.OptionsColumn.AllowEdit = False
        Me.gridcolSAUVEGARDE_VALIDE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.gridcolSAUVEGARDE_VALIDE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gridcolSAUVEGARDE_VALIDE.OptionsColumn.ShowCaption = False
        Me.gridcolSAUVEGARDE_VALIDE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'gridcolCHEMIN_SAUVEGARDE
        '
        Me.gridcolCHEMIN_SAUVEGARDE.FieldName = "CHEMIN_SAUVEGARDE"
        Me.gridcolCHEMIN_SAUVEGARDE.Name = "gridcolCHEMIN_SAUVEGARDE"
        Me.gridcolCHEMIN_SAUVEGARDE.OptionsColumn.AllowEdit = False
        Me.gridcolCHEMIN_SAUVEGARDE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.gridcolCHEMIN_SAUVEGARDE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gridcolCHEMIN_SAUVEGARDE.OptionsColumn.ShowCaption = False
        Me.gridcolCHEMIN_SAUVEGARDE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Panel2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel2.Appearance.Options.UseBackColor = True
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.imgLogoTurbo)
        Me.Panel2.Controls.Add(Me.pbLogo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Panel2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(128, 397)
        Me.Panel2.TabIndex = 111
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 362)
        Me.imgLogoTurbo.Name = "imgLogoTurbo"
        Me.imgLogoTurbo.Size = New System.Drawing.Size(128, 35)
        Me.imgLogoTurbo.TabIndex = 8
        Me.imgLogoTurbo.TabStop = False
        '
        'pbLogo
        '
        Me.pbLogo.BackColor = System.Drawing.Color.Transparent
        Me.pbLogo.Image = CType(resources.GetObject("pbLogo.Image"), System.Drawing.Image)
        Me.pbLogo.Location = New System.Drawing.Point(16, 17)
        Me.pbLogo.Name = "pbLogo"
        Me.pbLogo.Size = New System.Drawing.Size(104, 112)
        Me.pbLogo.TabIndex = 4
        Me.pbLogo.TabStop = False
        '
        'FormRestaurationPointDeRestauration
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(616, 440)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.gcPointDeRestauration)
        Me.Controls.Add(Me.lblEnTete)
        Me.Controls.Add(Me.pbGroupe)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRestaurationPointDeRestauration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Selection du point de restauration."
        CType(Me.pbGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.gcPointDeRestauration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTablePointDeRestauration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvPointDeRestauration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
