Partial Class FormParametrageAgios
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents colGROUPEOPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMONTANTMIN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMONTANTMAX As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIDSERVICE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colECARTMONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDOS_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCOCHEPROFIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleButtonAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RepositoryItemCheckEditAEqui As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GroupControlComptePivot As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblComptePivot_value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblComptePivot As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditCompteFiliale As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblCompteFiliale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLink As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnYear As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMonth As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControlPeriodeCourante As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblValeur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditValeur As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPeriode_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPeriode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateEditFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents colETAT As DevExpress.XtraGrid.Columns.GridColumn
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormParametrageAgios))
        Me.RepositoryItemCheckEditAEqui = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.SimpleButtonAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LogoEvreRa = New System.Windows.Forms.PictureBox
        Me.colGROUPEOPE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMONTANTMIN = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMONTANTMAX = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colIDSERVICE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colECARTMONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDOS_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCOCHEPROFIL = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colETAT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GroupControlComptePivot = New DevExpress.XtraEditors.GroupControl
        Me.DateEditTo = New DevExpress.XtraEditors.DateEdit
        Me.DateEditFrom = New DevExpress.XtraEditors.DateEdit
        Me.lblTo = New DevExpress.XtraEditors.LabelControl
        Me.lblFrom = New DevExpress.XtraEditors.LabelControl
        Me.lblLink = New DevExpress.XtraEditors.LabelControl
        Me.lblCompteFiliale = New DevExpress.XtraEditors.LabelControl
        Me.LookUpEditCompteFiliale = New DevExpress.XtraEditors.LookUpEdit
        Me.lblComptePivot_value = New DevExpress.XtraEditors.LabelControl
        Me.lblComptePivot = New DevExpress.XtraEditors.LabelControl
        Me.GridControl = New DevExpress.XtraGrid.GridControl
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumnYear = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnMonth = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GroupControlPeriodeCourante = New DevExpress.XtraEditors.GroupControl
        Me.lblValeur = New DevExpress.XtraEditors.LabelControl
        Me.TextEditValeur = New DevExpress.XtraEditors.TextEdit
        Me.lblPeriode_Value = New DevExpress.XtraEditors.LabelControl
        Me.lblPeriode = New DevExpress.XtraEditors.LabelControl
        CType(Me.RepositoryItemCheckEditAEqui, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlComptePivot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlComptePivot.SuspendLayout()
        CType(Me.DateEditTo.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditFrom.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditCompteFiliale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlPeriodeCourante, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlPeriodeCourante.SuspendLayout()
        CType(Me.TextEditValeur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemCheckEditAEqui
        '
        Me.RepositoryItemCheckEditAEqui.AutoHeight = False
        Me.RepositoryItemCheckEditAEqui.Name = "RepositoryItemCheckEditAEqui"
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.SimpleButtonAnnuler)
        Me.Panel1.Controls.Add(Me.btnValider)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 532)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(987, 40)
        Me.Panel1.TabIndex = 0
        '
        'SimpleButtonAnnuler
        '
        Me.SimpleButtonAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButtonAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButtonAnnuler.Location = New System.Drawing.Point(903, 9)
        Me.SimpleButtonAnnuler.Name = "SimpleButtonAnnuler"
        Me.SimpleButtonAnnuler.Size = New System.Drawing.Size(81, 24)
        Me.SimpleButtonAnnuler.TabIndex = 1002
        Me.SimpleButtonAnnuler.Text = "Annuler"
        '
        'btnValider
        '
        Me.btnValider.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnValider.Location = New System.Drawing.Point(816, 9)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(81, 24)
        Me.btnValider.TabIndex = 1001
        Me.btnValider.Text = "Valider"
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
        Me.LabelControl4.Size = New System.Drawing.Size(987, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'LogoEvreRa
        '
        Me.LogoEvreRa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoEvreRa.Location = New System.Drawing.Point(-1803, 0)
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
        'GroupControlComptePivot
        '
        Me.GroupControlComptePivot.Controls.Add(Me.DateEditTo)
        Me.GroupControlComptePivot.Controls.Add(Me.DateEditFrom)
        Me.GroupControlComptePivot.Controls.Add(Me.lblTo)
        Me.GroupControlComptePivot.Controls.Add(Me.lblFrom)
        Me.GroupControlComptePivot.Controls.Add(Me.lblLink)
        Me.GroupControlComptePivot.Controls.Add(Me.lblCompteFiliale)
        Me.GroupControlComptePivot.Controls.Add(Me.LookUpEditCompteFiliale)
        Me.GroupControlComptePivot.Controls.Add(Me.lblComptePivot_value)
        Me.GroupControlComptePivot.Controls.Add(Me.lblComptePivot)
        Me.GroupControlComptePivot.Location = New System.Drawing.Point(12, 12)
        Me.GroupControlComptePivot.Name = "GroupControlComptePivot"
        Me.GroupControlComptePivot.Size = New System.Drawing.Size(963, 91)
        Me.GroupControlComptePivot.TabIndex = 1001
        Me.GroupControlComptePivot.Text = "Comptes"
        '
        'DateEditTo
        '
        Me.DateEditTo.EditValue = Nothing
        Me.DateEditTo.Location = New System.Drawing.Point(205, 61)
        Me.DateEditTo.Name = "DateEditTo"
        Me.DateEditTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditTo.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.DateEditTo.Size = New System.Drawing.Size(100, 20)
        Me.DateEditTo.TabIndex = 1028
        '
        'DateEditFrom
        '
        Me.DateEditFrom.EditValue = Nothing
        Me.DateEditFrom.Location = New System.Drawing.Point(28, 61)
        Me.DateEditFrom.Name = "DateEditFrom"
        Me.DateEditFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditFrom.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.DateEditFrom.Size = New System.Drawing.Size(100, 20)
        Me.DateEditFrom.TabIndex = 1027
        '
        'lblTo
        '
        Me.lblTo.Location = New System.Drawing.Point(192, 64)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(7, 13)
        Me.lblTo.TabIndex = 1026
        Me.lblTo.Text = "A"
        '
        'lblFrom
        '
        Me.lblFrom.Location = New System.Drawing.Point(6, 64)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(16, 13)
        Me.lblFrom.TabIndex = 1023
        Me.lblFrom.Text = "De "
        '
        'lblLink
        '
        Me.lblLink.Appearance.Image = My.Resources.Resources.refresh___16px
        Me.lblLink.Appearance.Options.UseImage = True
        Me.lblLink.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblLink.Location = New System.Drawing.Point(430, 32)
        Me.lblLink.Name = "lblLink"
        Me.lblLink.Size = New System.Drawing.Size(37, 22)
        Me.lblLink.TabIndex = 1022
        '
        'lblCompteFiliale
        '
        Me.lblCompteFiliale.Location = New System.Drawing.Point(587, 36)
        Me.lblCompteFiliale.Name = "lblCompteFiliale"
        Me.lblCompteFiliale.Size = New System.Drawing.Size(71, 13)
        Me.lblCompteFiliale.TabIndex = 1021
        Me.lblCompteFiliale.Text = "Compte filiale :"
        '
        'LookUpEditCompteFiliale
        '
        Me.LookUpEditCompteFiliale.Location = New System.Drawing.Point(664, 33)
        Me.LookUpEditCompteFiliale.Name = "LookUpEditCompteFiliale"
        Me.LookUpEditCompteFiliale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditCompteFiliale.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_INTITULE", "Intitule"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_BANQUE", "Banque"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_BBAN_IBAN", "BBAN \ IBAN")})
        Me.LookUpEditCompteFiliale.Properties.DisplayMember = "DOS_INTITULE"
        Me.LookUpEditCompteFiliale.Properties.PopupWidth = 550
        Me.LookUpEditCompteFiliale.Properties.ShowFooter = False
        Me.LookUpEditCompteFiliale.Properties.ShowHeader = False
        Me.LookUpEditCompteFiliale.Properties.ValueMember = "DOS_CODE"
        Me.LookUpEditCompteFiliale.Size = New System.Drawing.Size(294, 20)
        Me.LookUpEditCompteFiliale.TabIndex = 1020
        '
        'lblComptePivot_value
        '
        Me.lblComptePivot_value.Location = New System.Drawing.Point(78, 36)
        Me.lblComptePivot_value.Name = "lblComptePivot_value"
        Me.lblComptePivot_value.Size = New System.Drawing.Size(41, 13)
        Me.lblComptePivot_value.TabIndex = 1019
        Me.lblComptePivot_value.Text = "COMPTE"
        '
        'lblComptePivot
        '
        Me.lblComptePivot.Location = New System.Drawing.Point(5, 36)
        Me.lblComptePivot.Name = "lblComptePivot"
        Me.lblComptePivot.Size = New System.Drawing.Size(71, 13)
        Me.lblComptePivot.TabIndex = 1018
        Me.lblComptePivot.Text = "Compte pivot :"
        '
        'GridControl
        '
        Me.GridControl.Location = New System.Drawing.Point(12, 109)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(963, 348)
        Me.GridControl.TabIndex = 1006
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnYear, Me.GridColumnMonth, Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn25, Me.GridColumn26, Me.GridColumn27, Me.GridColumn28, Me.GridColumn29, Me.GridColumn30, Me.GridColumn31})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.GroupCount = 2
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AutoSelectAllInEditor = False
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsCustomization.AllowColumnMoving = False
        Me.GridView.OptionsCustomization.AllowColumnResizing = False
        Me.GridView.OptionsCustomization.AllowSort = False
        Me.GridView.OptionsMenu.EnableColumnMenu = False
        Me.GridView.OptionsMenu.EnableFooterMenu = False
        Me.GridView.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.GridView.OptionsSelection.UseIndicatorForSelection = False
        Me.GridView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView.OptionsView.ShowGroupPanel = False
        Me.GridView.OptionsView.ShowIndicator = False
        Me.GridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumnYear, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumnMonth, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumnYear
        '
        Me.GridColumnYear.Caption = "Année"
        Me.GridColumnYear.FieldName = "YEAR"
        Me.GridColumnYear.Name = "GridColumnYear"
        Me.GridColumnYear.OptionsColumn.AllowEdit = False
        Me.GridColumnYear.Visible = True
        Me.GridColumnYear.VisibleIndex = 0
        Me.GridColumnYear.Width = 58
        '
        'GridColumnMonth
        '
        Me.GridColumnMonth.Caption = "Mois"
        Me.GridColumnMonth.FieldName = "MONTH"
        Me.GridColumnMonth.Name = "GridColumnMonth"
        Me.GridColumnMonth.OptionsColumn.AllowEdit = False
        Me.GridColumnMonth.Visible = True
        Me.GridColumnMonth.VisibleIndex = 0
        Me.GridColumnMonth.Width = 58
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn1.AppearanceHeader.Options.UseFont = True
        Me.GridColumn1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn1.Caption = "1"
        Me.GridColumn1.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn1.FieldName = "D1"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 58
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn2.AppearanceHeader.Options.UseFont = True
        Me.GridColumn2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn2.Caption = "2"
        Me.GridColumn2.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn2.FieldName = "D2"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 20
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn3.AppearanceHeader.Options.UseFont = True
        Me.GridColumn3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.Caption = "3"
        Me.GridColumn3.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn3.FieldName = "D3"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 20
        '
        'GridColumn4
        '
        Me.GridColumn4.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn4.AppearanceHeader.Options.UseFont = True
        Me.GridColumn4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn4.Caption = "4"
        Me.GridColumn4.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn4.FieldName = "D4"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 20
        '
        'GridColumn5
        '
        Me.GridColumn5.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn5.AppearanceHeader.Options.UseFont = True
        Me.GridColumn5.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn5.Caption = "5"
        Me.GridColumn5.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn5.FieldName = "D5"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 20
        '
        'GridColumn6
        '
        Me.GridColumn6.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn6.AppearanceHeader.Options.UseFont = True
        Me.GridColumn6.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn6.Caption = "6"
        Me.GridColumn6.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn6.FieldName = "D6"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 20
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn7.AppearanceHeader.Options.UseFont = True
        Me.GridColumn7.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn7.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn7.Caption = "7"
        Me.GridColumn7.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7.FieldName = "D7"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        Me.GridColumn7.Width = 20
        '
        'GridColumn8
        '
        Me.GridColumn8.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn8.AppearanceHeader.Options.UseFont = True
        Me.GridColumn8.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn8.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn8.Caption = "8"
        Me.GridColumn8.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn8.FieldName = "D8"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 7
        Me.GridColumn8.Width = 20
        '
        'GridColumn9
        '
        Me.GridColumn9.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn9.AppearanceHeader.Options.UseFont = True
        Me.GridColumn9.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn9.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn9.Caption = "9"
        Me.GridColumn9.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn9.FieldName = "D9"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 8
        Me.GridColumn9.Width = 20
        '
        'GridColumn10
        '
        Me.GridColumn10.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn10.AppearanceHeader.Options.UseFont = True
        Me.GridColumn10.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn10.Caption = "10"
        Me.GridColumn10.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn10.FieldName = "D10"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 9
        Me.GridColumn10.Width = 24
        '
        'GridColumn11
        '
        Me.GridColumn11.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn11.AppearanceHeader.Options.UseFont = True
        Me.GridColumn11.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn11.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn11.Caption = "11"
        Me.GridColumn11.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn11.FieldName = "D11"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 10
        Me.GridColumn11.Width = 24
        '
        'GridColumn12
        '
        Me.GridColumn12.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn12.AppearanceHeader.Options.UseFont = True
        Me.GridColumn12.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn12.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn12.Caption = "12"
        Me.GridColumn12.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn12.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn12.FieldName = "D12"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowEdit = False
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 11
        Me.GridColumn12.Width = 24
        '
        'GridColumn13
        '
        Me.GridColumn13.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn13.AppearanceHeader.Options.UseFont = True
        Me.GridColumn13.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn13.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn13.Caption = "13"
        Me.GridColumn13.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn13.FieldName = "D13"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 12
        Me.GridColumn13.Width = 24
        '
        'GridColumn14
        '
        Me.GridColumn14.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn14.AppearanceHeader.Options.UseFont = True
        Me.GridColumn14.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn14.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn14.Caption = "14"
        Me.GridColumn14.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn14.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn14.FieldName = "D14"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 13
        Me.GridColumn14.Width = 24
        '
        'GridColumn15
        '
        Me.GridColumn15.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn15.AppearanceHeader.Options.UseFont = True
        Me.GridColumn15.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn15.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn15.Caption = "15"
        Me.GridColumn15.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn15.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn15.FieldName = "D15"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowEdit = False
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 14
        Me.GridColumn15.Width = 24
        '
        'GridColumn16
        '
        Me.GridColumn16.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn16.AppearanceHeader.Options.UseFont = True
        Me.GridColumn16.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn16.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn16.Caption = "16"
        Me.GridColumn16.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn16.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn16.FieldName = "D16"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.AllowEdit = False
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 15
        Me.GridColumn16.Width = 24
        '
        'GridColumn17
        '
        Me.GridColumn17.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn17.AppearanceHeader.Options.UseFont = True
        Me.GridColumn17.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn17.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn17.Caption = "17"
        Me.GridColumn17.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn17.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn17.FieldName = "D17"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 16
        Me.GridColumn17.Width = 24
        '
        'GridColumn18
        '
        Me.GridColumn18.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn18.AppearanceHeader.Options.UseFont = True
        Me.GridColumn18.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn18.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn18.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn18.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn18.Caption = "18"
        Me.GridColumn18.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn18.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn18.FieldName = "D18"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.AllowEdit = False
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 17
        Me.GridColumn18.Width = 24
        '
        'GridColumn19
        '
        Me.GridColumn19.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn19.AppearanceHeader.Options.UseFont = True
        Me.GridColumn19.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn19.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn19.Caption = "19"
        Me.GridColumn19.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn19.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn19.FieldName = "D19"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.AllowEdit = False
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 18
        Me.GridColumn19.Width = 24
        '
        'GridColumn20
        '
        Me.GridColumn20.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn20.AppearanceHeader.Options.UseFont = True
        Me.GridColumn20.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn20.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn20.Caption = "20"
        Me.GridColumn20.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn20.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn20.FieldName = "D20"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.AllowEdit = False
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 19
        Me.GridColumn20.Width = 24
        '
        'GridColumn21
        '
        Me.GridColumn21.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn21.AppearanceHeader.Options.UseFont = True
        Me.GridColumn21.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn21.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn21.Caption = "21"
        Me.GridColumn21.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn21.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn21.FieldName = "D21"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsColumn.AllowEdit = False
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 20
        Me.GridColumn21.Width = 24
        '
        'GridColumn22
        '
        Me.GridColumn22.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn22.AppearanceHeader.Options.UseFont = True
        Me.GridColumn22.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn22.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn22.Caption = "22"
        Me.GridColumn22.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn22.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn22.FieldName = "D22"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.AllowEdit = False
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 21
        Me.GridColumn22.Width = 24
        '
        'GridColumn23
        '
        Me.GridColumn23.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn23.AppearanceHeader.Options.UseFont = True
        Me.GridColumn23.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn23.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn23.Caption = "23"
        Me.GridColumn23.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn23.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn23.FieldName = "D23"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.AllowEdit = False
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 22
        Me.GridColumn23.Width = 24
        '
        'GridColumn24
        '
        Me.GridColumn24.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn24.AppearanceHeader.Options.UseFont = True
        Me.GridColumn24.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn24.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn24.Caption = "24"
        Me.GridColumn24.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn24.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn24.FieldName = "D24"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsColumn.AllowEdit = False
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 23
        Me.GridColumn24.Width = 24
        '
        'GridColumn25
        '
        Me.GridColumn25.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn25.AppearanceHeader.Options.UseFont = True
        Me.GridColumn25.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn25.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn25.Caption = "25"
        Me.GridColumn25.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn25.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn25.FieldName = "D25"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.OptionsColumn.AllowEdit = False
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 24
        Me.GridColumn25.Width = 24
        '
        'GridColumn26
        '
        Me.GridColumn26.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn26.AppearanceHeader.Options.UseFont = True
        Me.GridColumn26.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn26.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn26.Caption = "26"
        Me.GridColumn26.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn26.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn26.FieldName = "D26"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.AllowEdit = False
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 25
        Me.GridColumn26.Width = 24
        '
        'GridColumn27
        '
        Me.GridColumn27.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn27.AppearanceHeader.Options.UseFont = True
        Me.GridColumn27.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn27.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn27.Caption = "27"
        Me.GridColumn27.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn27.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn27.FieldName = "D27"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.OptionsColumn.AllowEdit = False
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 26
        Me.GridColumn27.Width = 24
        '
        'GridColumn28
        '
        Me.GridColumn28.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn28.AppearanceHeader.Options.UseFont = True
        Me.GridColumn28.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn28.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn28.Caption = "28"
        Me.GridColumn28.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn28.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn28.FieldName = "D28"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.OptionsColumn.AllowEdit = False
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 27
        Me.GridColumn28.Width = 24
        '
        'GridColumn29
        '
        Me.GridColumn29.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn29.AppearanceHeader.Options.UseFont = True
        Me.GridColumn29.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn29.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn29.Caption = "29"
        Me.GridColumn29.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn29.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn29.FieldName = "D29"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.OptionsColumn.AllowEdit = False
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 28
        Me.GridColumn29.Width = 24
        '
        'GridColumn30
        '
        Me.GridColumn30.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn30.AppearanceHeader.Options.UseFont = True
        Me.GridColumn30.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn30.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn30.Caption = "30"
        Me.GridColumn30.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn30.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn30.FieldName = "D30"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.OptionsColumn.AllowEdit = False
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 29
        Me.GridColumn30.Width = 24
        '
        'GridColumn31
        '
        Me.GridColumn31.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GridColumn31.AppearanceHeader.Options.UseFont = True
        Me.GridColumn31.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn31.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn31.Caption = "31"
        Me.GridColumn31.DisplayFormat.FormatString = "##0.##"
        Me.GridColumn31.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn31.FieldName = "D31"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.OptionsColumn.AllowEdit = False
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 30
        Me.GridColumn31.Width = 24
        '
        'GroupControlPeriodeCourante
        '
        Me.GroupControlPeriodeCourante.Controls.Add(Me.lblValeur)
        Me.GroupControlPeriodeCourante.Controls.Add(Me.TextEditValeur)
        Me.GroupControlPeriodeCourante.Controls.Add(Me.lblPeriode_Value)
        Me.GroupControlPeriodeCourante.Controls.Add(Me.lblPeriode)
        Me.GroupControlPeriodeCourante.Location = New System.Drawing.Point(12, 463)
        Me.GroupControlPeriodeCourante.Name = "GroupControlPeriodeCourante"
        Me.GroupControlPeriodeCourante.Size = New System.Drawing.Size(963, 63)
        Me.GroupControlPeriodeCourante.TabIndex = 1007
        Me.GroupControlPeriodeCourante.Text = "Agios sur la période courante"
        '
        'lblValeur
        '
        Me.lblValeur.Location = New System.Drawing.Point(702, 35)
        Me.lblValeur.Name = "lblValeur"
        Me.lblValeur.Size = New System.Drawing.Size(121, 13)
        Me.lblValeur.TabIndex = 3
        Me.lblValeur.Text = "Valeur (en pourcentage):"
        '
        'TextEditValeur
        '
        Me.TextEditValeur.Location = New System.Drawing.Point(829, 32)
        Me.TextEditValeur.Name = "TextEditValeur"
        Me.TextEditValeur.Size = New System.Drawing.Size(100, 20)
        Me.TextEditValeur.TabIndex = 2
        '
        'lblPeriode_Value
        '
        Me.lblPeriode_Value.Location = New System.Drawing.Point(54, 35)
        Me.lblPeriode_Value.Name = "lblPeriode_Value"
        Me.lblPeriode_Value.Size = New System.Drawing.Size(44, 13)
        Me.lblPeriode_Value.TabIndex = 1
        Me.lblPeriode_Value.Text = "PERIODE"
        '
        'lblPeriode
        '
        Me.lblPeriode.Location = New System.Drawing.Point(5, 35)
        Me.lblPeriode.Name = "lblPeriode"
        Me.lblPeriode.Size = New System.Drawing.Size(43, 13)
        Me.lblPeriode.TabIndex = 0
        Me.lblPeriode.Text = "Période :"
        '
        'FormParametrageAgios
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(987, 572)
        Me.Controls.Add(Me.GroupControlComptePivot)
        Me.Controls.Add(Me.LogoEvreRa)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupControlPeriodeCourante)
        Me.Controls.Add(Me.GridControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormParametrageAgios"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Paramétrage des comptes"
        CType(Me.RepositoryItemCheckEditAEqui, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControlComptePivot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControlComptePivot.ResumeLayout(False)
        Me.GroupControlComptePivot.PerformLayout()
        CType(Me.DateEditTo.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditFrom.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditCompteFiliale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControlPeriodeCourante, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControlPeriodeCourante.ResumeLayout(False)
        Me.GroupControlPeriodeCourante.PerformLayout()
        CType(Me.TextEditValeur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LogoEvreRa As System.Windows.Forms.PictureBox
End Class
