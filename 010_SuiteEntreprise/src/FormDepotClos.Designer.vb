<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDepotClos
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDepotClos))
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LogoEvreRa = New System.Windows.Forms.PictureBox()
        Me.colGROUPEOPE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMONTANTMIN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMONTANTMAX = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMODE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIDSERVICE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colECARTMONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDOS_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCOCHEPROFIL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colETAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl = New DevExpress.XtraEditors.PanelControl()
        Me.GridControlListeDat = New DevExpress.XtraGrid.GridControl()
        Me.GridViewListeDat = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDateOuverture = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDateCloture = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnCapital = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnTaux = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnID_GROUPE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnInteret = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEditGroupe = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemTextEditTaux = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl.SuspendLayout()
        CType(Me.GridControlListeDat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewListeDat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditTaux, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 316)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(828, 40)
        Me.Panel1.TabIndex = 0
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(729, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(87, 26)
        Me.btnQuitter.TabIndex = 1001
        Me.btnQuitter.Text = "Quitter"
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
        Me.LabelControl4.Size = New System.Drawing.Size(828, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'LogoEvreRa
        '
        Me.LogoEvreRa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoEvreRa.Location = New System.Drawing.Point(-1962, 0)
        Me.LogoEvreRa.Name = "LogoEvreRa"
        Me.LogoEvreRa.Size = New System.Drawing.Size(248, 52)
        Me.LogoEvreRa.TabIndex = 999
        Me.LogoEvreRa.TabStop = False
        '
        'colGROUPEOPE
        '
        Me.colGROUPEOPE.Caption = "Type d'Opération"
        Me.colGROUPEOPE.FieldName = "GROUPEOPE"
        Me.colGROUPEOPE.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.colGROUPEOPE.MinWidth = 40
        Me.colGROUPEOPE.Name = "colGROUPEOPE"
        Me.colGROUPEOPE.OptionsColumn.AllowEdit = False
        Me.colGROUPEOPE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.colGROUPEOPE.OptionsColumn.AllowSize = False
        Me.colGROUPEOPE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colGROUPEOPE.Visible = True
        Me.colGROUPEOPE.VisibleIndex = 0
        Me.colGROUPEOPE.Width = 96
        '
        'colMONTANTMIN
        '
        Me.colMONTANTMIN.Caption = "Montant min."
        Me.colMONTANTMIN.FieldName = "MONTANTMIN"
        Me.colMONTANTMIN.MinWidth = 52
        Me.colMONTANTMIN.Name = "colMONTANTMIN"
        Me.colMONTANTMIN.OptionsColumn.AllowEdit = False
        Me.colMONTANTMIN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.colMONTANTMIN.OptionsColumn.AllowSize = False
        Me.colMONTANTMIN.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colMONTANTMIN.Visible = True
        Me.colMONTANTMIN.VisibleIndex = 1
        Me.colMONTANTMIN.Width = 81
        '
        'colMONTANTMAX
        '
        Me.colMONTANTMAX.Caption = "Montant Max."
        Me.colMONTANTMAX.FieldName = "MONTANTMAX"
        Me.colMONTANTMAX.MinWidth = 50
        Me.colMONTANTMAX.Name = "colMONTANTMAX"
        Me.colMONTANTMAX.OptionsColumn.AllowEdit = False
        Me.colMONTANTMAX.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.colMONTANTMAX.OptionsColumn.AllowSize = False
        Me.colMONTANTMAX.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colMONTANTMAX.Visible = True
        Me.colMONTANTMAX.VisibleIndex = 2
        Me.colMONTANTMAX.Width = 78
        '
        'colMONTANT
        '
        Me.colMONTANT.Caption = "Montant"
        Me.colMONTANT.FieldName = "MONTANT"
        Me.colMONTANT.Name = "colMONTANT"
        Me.colMONTANT.OptionsColumn.AllowEdit = False
        Me.colMONTANT.OptionsColumn.AllowSize = False
        Me.colMONTANT.Visible = True
        Me.colMONTANT.VisibleIndex = 3
        Me.colMONTANT.Width = 487
        '
        'colMODE
        '
        Me.colMODE.Caption = "MODE"
        Me.colMODE.FieldName = "MODE"
        Me.colMODE.Name = "colMODE"
        Me.colMODE.OptionsColumn.AllowEdit = False
        Me.colMODE.Width = 60
        '
        'colIDSERVICE
        '
        Me.colIDSERVICE.Caption = "ID_SERVICE"
        Me.colIDSERVICE.FieldName = "ID_SERVICE"
        Me.colIDSERVICE.Name = "colIDSERVICE"
        Me.colIDSERVICE.OptionsColumn.AllowEdit = False
        Me.colIDSERVICE.Width = 68
        '
        'colECARTMONTANT
        '
        Me.colECARTMONTANT.AppearanceCell.Options.UseTextOptions = True
        Me.colECARTMONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colECARTMONTANT.Caption = "Ecart Montant"
        Me.colECARTMONTANT.FieldName = "ECARTMONTANT"
        Me.colECARTMONTANT.Name = "colECARTMONTANT"
        Me.colECARTMONTANT.OptionsColumn.AllowEdit = False
        Me.colECARTMONTANT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.colECARTMONTANT.OptionsColumn.AllowMove = False
        Me.colECARTMONTANT.OptionsColumn.AllowShowHide = False
        Me.colECARTMONTANT.OptionsColumn.AllowSize = False
        Me.colECARTMONTANT.Visible = True
        Me.colECARTMONTANT.VisibleIndex = 3
        Me.colECARTMONTANT.Width = 79
        '
        'colDOS_CODE
        '
        Me.colDOS_CODE.FieldName = "DOS_CODE"
        Me.colDOS_CODE.Name = "colDOS_CODE"
        '
        'colCOCHEPROFIL
        '
        Me.colCOCHEPROFIL.Name = "colCOCHEPROFIL"
        Me.colCOCHEPROFIL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.colCOCHEPROFIL.Width = 80
        '
        'colETAT
        '
        Me.colETAT.AppearanceCell.Options.UseTextOptions = True
        Me.colETAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colETAT.AppearanceHeader.Options.UseTextOptions = True
        Me.colETAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colETAT.Caption = "Etat"
        Me.colETAT.FieldName = "ETAT"
        Me.colETAT.Name = "colETAT"
        Me.colETAT.OptionsColumn.AllowEdit = False
        Me.colETAT.OptionsColumn.AllowSize = False
        Me.colETAT.Width = 70
        '
        'PanelControl
        '
        Me.PanelControl.Controls.Add(Me.GridControlListeDat)
        Me.PanelControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl.Name = "PanelControl"
        Me.PanelControl.Size = New System.Drawing.Size(828, 316)
        Me.PanelControl.TabIndex = 1000
        '
        'GridControlListeDat
        '
        Me.GridControlListeDat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlListeDat.Location = New System.Drawing.Point(2, 2)
        Me.GridControlListeDat.MainView = Me.GridViewListeDat
        Me.GridControlListeDat.Name = "GridControlListeDat"
        Me.GridControlListeDat.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEditGroupe, Me.RepositoryItemTextEditTaux})
        Me.GridControlListeDat.Size = New System.Drawing.Size(824, 312)
        Me.GridControlListeDat.TabIndex = 0
        Me.GridControlListeDat.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewListeDat})
        '
        'GridViewListeDat
        '
        Me.GridViewListeDat.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnId, Me.GridColumnType, Me.GridColumnDateOuverture, Me.GridColumnDateCloture, Me.GridColumnCapital, Me.GridColumnTaux, Me.GridColumnID_GROUPE, Me.GridColumnInteret})
        Me.GridViewListeDat.GridControl = Me.GridControlListeDat
        Me.GridViewListeDat.Name = "GridViewListeDat"
        Me.GridViewListeDat.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewListeDat.OptionsView.ShowGroupPanel = False
        Me.GridViewListeDat.OptionsView.ShowIndicator = False
        '
        'GridColumnId
        '
        Me.GridColumnId.Caption = "ID"
        Me.GridColumnId.FieldName = "ID"
        Me.GridColumnId.Name = "GridColumnId"
        Me.GridColumnId.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnId.OptionsFilter.AllowFilter = False
        '
        'GridColumnType
        '
        Me.GridColumnType.Caption = "Type"
        Me.GridColumnType.FieldName = "TYPE_DEPOT"
        Me.GridColumnType.Name = "GridColumnType"
        Me.GridColumnType.OptionsColumn.AllowEdit = False
        Me.GridColumnType.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnType.OptionsFilter.AllowFilter = False
        Me.GridColumnType.Visible = True
        Me.GridColumnType.VisibleIndex = 0
        Me.GridColumnType.Width = 59
        '
        'GridColumnDateOuverture
        '
        Me.GridColumnDateOuverture.Caption = "Date d'ouverture"
        Me.GridColumnDateOuverture.DisplayFormat.FormatString = "d"
        Me.GridColumnDateOuverture.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnDateOuverture.FieldName = "DATE_OUVERTURE"
        Me.GridColumnDateOuverture.Name = "GridColumnDateOuverture"
        Me.GridColumnDateOuverture.OptionsColumn.AllowEdit = False
        Me.GridColumnDateOuverture.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnDateOuverture.OptionsFilter.AllowFilter = False
        Me.GridColumnDateOuverture.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        Me.GridColumnDateOuverture.Visible = True
        Me.GridColumnDateOuverture.VisibleIndex = 1
        Me.GridColumnDateOuverture.Width = 95
        '
        'GridColumnDateCloture
        '
        Me.GridColumnDateCloture.Caption = "Date de cloture"
        Me.GridColumnDateCloture.FieldName = "DATE_CLOTURE"
        Me.GridColumnDateCloture.Name = "GridColumnDateCloture"
        Me.GridColumnDateCloture.OptionsColumn.AllowEdit = False
        Me.GridColumnDateCloture.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnDateCloture.OptionsFilter.AllowFilter = False
        Me.GridColumnDateCloture.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        Me.GridColumnDateCloture.Visible = True
        Me.GridColumnDateCloture.VisibleIndex = 2
        Me.GridColumnDateCloture.Width = 84
        '
        'GridColumnCapital
        '
        Me.GridColumnCapital.Caption = "Capital"
        Me.GridColumnCapital.DisplayFormat.FormatString = "### ### ##0.00 EUR"
        Me.GridColumnCapital.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnCapital.FieldName = "CAPITAL"
        Me.GridColumnCapital.Name = "GridColumnCapital"
        Me.GridColumnCapital.OptionsColumn.AllowEdit = False
        Me.GridColumnCapital.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnCapital.OptionsFilter.AllowFilter = False
        Me.GridColumnCapital.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.GridColumnCapital.Visible = True
        Me.GridColumnCapital.VisibleIndex = 3
        Me.GridColumnCapital.Width = 209
        '
        'GridColumnTaux
        '
        Me.GridColumnTaux.Caption = "Taux"
        Me.GridColumnTaux.DisplayFormat.FormatString = "### ##0.0000 %"
        Me.GridColumnTaux.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnTaux.FieldName = "TAUX"
        Me.GridColumnTaux.Name = "GridColumnTaux"
        Me.GridColumnTaux.OptionsColumn.AllowEdit = False
        Me.GridColumnTaux.OptionsFilter.AllowFilter = False
        Me.GridColumnTaux.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.GridColumnTaux.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.GridColumnTaux.Visible = True
        Me.GridColumnTaux.VisibleIndex = 5
        Me.GridColumnTaux.Width = 93
        '
        'GridColumnID_GROUPE
        '
        Me.GridColumnID_GROUPE.Caption = "Groupe"
        Me.GridColumnID_GROUPE.FieldName = "ID_GROUPE"
        Me.GridColumnID_GROUPE.Name = "GridColumnID_GROUPE"
        Me.GridColumnID_GROUPE.OptionsColumn.AllowEdit = False
        Me.GridColumnID_GROUPE.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnID_GROUPE.OptionsFilter.AllowFilter = False
        Me.GridColumnID_GROUPE.Visible = True
        Me.GridColumnID_GROUPE.VisibleIndex = 4
        Me.GridColumnID_GROUPE.Width = 92
        '
        'GridColumnInteret
        '
        Me.GridColumnInteret.Caption = "Intérêts estimés"
        Me.GridColumnInteret.DisplayFormat.FormatString = "### ### ### ##0.0000 EUR"
        Me.GridColumnInteret.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnInteret.FieldName = "INTERET"
        Me.GridColumnInteret.Name = "GridColumnInteret"
        Me.GridColumnInteret.OptionsColumn.AllowEdit = False
        Me.GridColumnInteret.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnInteret.OptionsFilter.AllowFilter = False
        Me.GridColumnInteret.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.GridColumnInteret.Visible = True
        Me.GridColumnInteret.VisibleIndex = 6
        Me.GridColumnInteret.Width = 188
        '
        'RepositoryItemLookUpEditGroupe
        '
        Me.RepositoryItemLookUpEditGroupe.AutoHeight = False
        Me.RepositoryItemLookUpEditGroupe.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditGroupe.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GROUP_NAME", "GROUP_NAME")})
        Me.RepositoryItemLookUpEditGroupe.DisplayMember = "GROUP_NAME"
        Me.RepositoryItemLookUpEditGroupe.Name = "RepositoryItemLookUpEditGroupe"
        Me.RepositoryItemLookUpEditGroupe.NullText = ""
        Me.RepositoryItemLookUpEditGroupe.ShowFooter = False
        Me.RepositoryItemLookUpEditGroupe.ShowHeader = False
        Me.RepositoryItemLookUpEditGroupe.ValueMember = "ID"
        '
        'RepositoryItemTextEditTaux
        '
        Me.RepositoryItemTextEditTaux.AutoHeight = False
        Me.RepositoryItemTextEditTaux.DisplayFormat.FormatString = "### ##0.0000 %"
        Me.RepositoryItemTextEditTaux.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEditTaux.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEditTaux.Name = "RepositoryItemTextEditTaux"
        Me.RepositoryItemTextEditTaux.NullText = "0.0000 %"
        '
        'FormDepotClos
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(828, 356)
        Me.Controls.Add(Me.PanelControl)
        Me.Controls.Add(Me.LogoEvreRa)
        Me.Controls.Add(Me.Panel1)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "FormDepotClos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dépôts à terme clos"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl.ResumeLayout(False)
        CType(Me.GridControlListeDat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewListeDat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditTaux, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridColumnInteret As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGROUPEOPE As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colMONTANTMIN As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colMONTANTMAX As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colMONTANT As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colMODE As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colIDSERVICE As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colECARTMONTANT As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colDOS_CODE As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colCOCHEPROFIL As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents PanelControl As DevExpress.XtraEditors.PanelControl

    Friend WithEvents colETAT As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl

    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl

    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControlListeDat As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewListeDat As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDateOuverture As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDateCloture As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCapital As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnTaux As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnID_GROUPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEditGroupe As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemTextEditTaux As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents LogoEvreRa As System.Windows.Forms.PictureBox
End Class
