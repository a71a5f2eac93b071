<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormParametrageCashPooling
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents colGROUPEOPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMONTANTMIN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMONTANTMAX As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIDSERVICE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colECARTMONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDOS_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCOCHEPROFIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControlPivot As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPageMain As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPageOptions As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControlBENEF As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControlBENEF As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewBENEF As ControlUtil.TurboGridView
    Friend WithEvents colDOS_CODE_BENEF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIntitule_BENEF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSocNom_BENEF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBanque_BENEF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAgence_BENEF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBBAnIBAN_BENEF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCodePays_BENEF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDevise_BENEF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPiedCompte_BENEF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControlTypeDefaut As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblTypeDefaut As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAvant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEnvoyer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditAvant As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ComboBoxEditAvant As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PictureEditWarning As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ComboBoxEditApres As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridColumnAEqui As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleButtonParametrerComptePivot As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblIbanBban_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIbanBban As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBanque_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblComptePivot_value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblComptePivot As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButtonAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RepositoryItemCheckEditAEqui As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemTextEditPIED_COMPTE As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControlGroupe As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewGroupe As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colGroupName As DevExpress.XtraGrid.Columns.GridColumn
    Private WithEvents colSoldeComptePivot As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSoldeTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNbCompteFiliale As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnSupprimerGroupe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNouveauGroupe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colInfo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditPasSaissisable As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents lblNoGroup1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNoGroup2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colETAT As DevExpress.XtraGrid.Columns.GridColumn
    Private components As System.ComponentModel.IContainer
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RepositoryItemCheckEditAEqui = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.SimpleButtonAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LogoGroupeBP = New System.Windows.Forms.PictureBox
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
        Me.GroupControlPivot = New DevExpress.XtraEditors.GroupControl
        Me.lblNoGroup1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.SimpleButtonParametrerComptePivot = New DevExpress.XtraEditors.SimpleButton
        Me.lblIbanBban_Value = New DevExpress.XtraEditors.LabelControl
        Me.lblIbanBban = New DevExpress.XtraEditors.LabelControl
        Me.lblBanque_Value = New DevExpress.XtraEditors.LabelControl
        Me.lblComptePivot_value = New DevExpress.XtraEditors.LabelControl
        Me.lblBanque = New DevExpress.XtraEditors.LabelControl
        Me.lblComptePivot = New DevExpress.XtraEditors.LabelControl
        Me.XtraTabControl = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPageMain = New DevExpress.XtraTab.XtraTabPage
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.btnSupprimerGroupe = New DevExpress.XtraEditors.SimpleButton
        Me.btnNouveauGroupe = New DevExpress.XtraEditors.SimpleButton
        Me.GridControlGroupe = New DevExpress.XtraGrid.GridControl
        Me.GridViewGroupe = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colGroupName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSoldeComptePivot = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSoldeTotal = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNbCompteFiliale = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.GroupControlBENEF = New DevExpress.XtraEditors.GroupControl
        Me.lblNoGroup2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.GridControlBENEF = New DevExpress.XtraGrid.GridControl
        Me.GridViewBENEF = New ControlUtil.TurboGridView
        Me.colDOS_CODE_BENEF = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colIntitule_BENEF = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSocNom_BENEF = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBanque_BENEF = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAgence_BENEF = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBBAnIBAN_BENEF = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCodePays_BENEF = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDevise_BENEF = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPiedCompte_BENEF = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEditPIED_COMPTE = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.GridColumnAEqui = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colInfo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEditPasSaissisable = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.XtraTabPageOptions = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControlTypeDefaut = New DevExpress.XtraEditors.PanelControl
        Me.PictureEditWarning = New DevExpress.XtraEditors.PictureEdit
        Me.ComboBoxEditApres = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.ComboBoxEditAvant = New DevExpress.XtraEditors.ComboBoxEdit
        Me.lblEnvoyer = New DevExpress.XtraEditors.LabelControl
        Me.TextEditAvant = New DevExpress.XtraEditors.TextEdit
        Me.lblAvant = New DevExpress.XtraEditors.LabelControl
        Me.lblTypeDefaut = New DevExpress.XtraEditors.LabelControl
        CType(Me.RepositoryItemCheckEditAEqui, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.LogoGroupeBP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlPivot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlPivot.SuspendLayout()
        CType(Me.XtraTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl.SuspendLayout()
        Me.XtraTabPageMain.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GridControlGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlBENEF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlBENEF.SuspendLayout()
        CType(Me.GridControlBENEF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBENEF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditPIED_COMPTE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditPasSaissisable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageOptions.SuspendLayout()
        CType(Me.PanelControlTypeDefaut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlTypeDefaut.SuspendLayout()
        CType(Me.PictureEditWarning.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditApres.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditAvant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditAvant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(987, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'LogoGroupeBP
        '
        Me.LogoGroupeBP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoGroupeBP.Location = New System.Drawing.Point(-1803, 0)
        Me.LogoGroupeBP.Name = "LogoGroupeBP"
        Me.LogoGroupeBP.Size = New System.Drawing.Size(248, 52)
        Me.LogoGroupeBP.TabIndex = 999
        Me.LogoGroupeBP.TabStop = False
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
        'GroupControlPivot
        '
        Me.GroupControlPivot.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControlPivot.Controls.Add(Me.lblNoGroup1)
        Me.GroupControlPivot.Controls.Add(Me.LabelControl2)
        Me.GroupControlPivot.Controls.Add(Me.SimpleButtonParametrerComptePivot)
        Me.GroupControlPivot.Controls.Add(Me.lblIbanBban_Value)
        Me.GroupControlPivot.Controls.Add(Me.lblIbanBban)
        Me.GroupControlPivot.Controls.Add(Me.lblBanque_Value)
        Me.GroupControlPivot.Controls.Add(Me.lblComptePivot_value)
        Me.GroupControlPivot.Controls.Add(Me.lblBanque)
        Me.GroupControlPivot.Controls.Add(Me.lblComptePivot)
        Me.GroupControlPivot.Location = New System.Drawing.Point(3, 168)
        Me.GroupControlPivot.Name = "GroupControlPivot"
        Me.GroupControlPivot.ShowCaption = False
        Me.GroupControlPivot.Size = New System.Drawing.Size(970, 85)
        Me.GroupControlPivot.TabIndex = 1018
        Me.GroupControlPivot.Text = "Compte pivot"
        '
        'lblNoGroup1
        '
        Me.lblNoGroup1.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblNoGroup1.Appearance.Options.UseFont = True
        Me.lblNoGroup1.Location = New System.Drawing.Point(373, 44)
        Me.lblNoGroup1.Name = "lblNoGroup1"
        Me.lblNoGroup1.Size = New System.Drawing.Size(184, 19)
        Me.lblNoGroup1.TabIndex = 1023
        Me.lblNoGroup1.Text = "Pas de groupe sélectionné"
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(0, 5)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(965, 13)
        Me.LabelControl2.TabIndex = 1022
        Me.LabelControl2.Text = "Compte pivot"
        '
        'SimpleButtonParametrerComptePivot
        '
        Me.SimpleButtonParametrerComptePivot.Image = My.Resources.Resources.gear
        Me.SimpleButtonParametrerComptePivot.Location = New System.Drawing.Point(825, 58)
        Me.SimpleButtonParametrerComptePivot.Name = "SimpleButtonParametrerComptePivot"
        Me.SimpleButtonParametrerComptePivot.Size = New System.Drawing.Size(140, 23)
        Me.SimpleButtonParametrerComptePivot.TabIndex = 1021
        Me.SimpleButtonParametrerComptePivot.Text = "Choix du compte pivot"
        '
        'lblIbanBban_Value
        '
        Me.lblIbanBban_Value.Location = New System.Drawing.Point(78, 68)
        Me.lblIbanBban_Value.Name = "lblIbanBban_Value"
        Me.lblIbanBban_Value.Size = New System.Drawing.Size(53, 13)
        Me.lblIbanBban_Value.TabIndex = 1020
        Me.lblIbanBban_Value.Text = "BBAN IBAN"
        '
        'lblIbanBban
        '
        Me.lblIbanBban.Location = New System.Drawing.Point(5, 68)
        Me.lblIbanBban.Name = "lblIbanBban"
        Me.lblIbanBban.Size = New System.Drawing.Size(67, 13)
        Me.lblIbanBban.TabIndex = 1019
        Me.lblIbanBban.Text = "BBAN / IBAN :"
        '
        'lblBanque_Value
        '
        Me.lblBanque_Value.Location = New System.Drawing.Point(78, 49)
        Me.lblBanque_Value.Name = "lblBanque_Value"
        Me.lblBanque_Value.Size = New System.Drawing.Size(41, 13)
        Me.lblBanque_Value.TabIndex = 1018
        Me.lblBanque_Value.Text = "BANQUE"
        '
        'lblComptePivot_value
        '
        Me.lblComptePivot_value.Location = New System.Drawing.Point(78, 30)
        Me.lblComptePivot_value.Name = "lblComptePivot_value"
        Me.lblComptePivot_value.Size = New System.Drawing.Size(41, 13)
        Me.lblComptePivot_value.TabIndex = 1017
        Me.lblComptePivot_value.Text = "COMPTE"
        '
        'lblBanque
        '
        Me.lblBanque.Location = New System.Drawing.Point(5, 49)
        Me.lblBanque.Name = "lblBanque"
        Me.lblBanque.Size = New System.Drawing.Size(43, 13)
        Me.lblBanque.TabIndex = 1016
        Me.lblBanque.Text = "Banque :"
        '
        'lblComptePivot
        '
        Me.lblComptePivot.Location = New System.Drawing.Point(5, 30)
        Me.lblComptePivot.Name = "lblComptePivot"
        Me.lblComptePivot.Size = New System.Drawing.Size(44, 13)
        Me.lblComptePivot.TabIndex = 1015
        Me.lblComptePivot.Text = "Compte :"
        '
        'XtraTabControl
        '
        Me.XtraTabControl.Location = New System.Drawing.Point(0, 12)
        Me.XtraTabControl.Name = "XtraTabControl"
        Me.XtraTabControl.SelectedTabPage = Me.XtraTabPageMain
        Me.XtraTabControl.Size = New System.Drawing.Size(984, 518)
        Me.XtraTabControl.TabIndex = 1002
        Me.XtraTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPageMain, Me.XtraTabPageOptions})
        '
        'XtraTabPageMain
        '
        Me.XtraTabPageMain.Controls.Add(Me.GroupControl1)
        Me.XtraTabPageMain.Controls.Add(Me.GroupControlBENEF)
        Me.XtraTabPageMain.Controls.Add(Me.GroupControlPivot)
        Me.XtraTabPageMain.Image = My.Resources.Resources.SICAV_16px
        Me.XtraTabPageMain.Name = "XtraTabPageMain"
        Me.XtraTabPageMain.Size = New System.Drawing.Size(977, 487)
        Me.XtraTabPageMain.Text = "Paramétrages des comptes"
        '
        'GroupControl1
        '
        Me.GroupControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControl1.Controls.Add(Me.btnSupprimerGroupe)
        Me.GroupControl1.Controls.Add(Me.btnNouveauGroupe)
        Me.GroupControl1.Controls.Add(Me.GridControlGroupe)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.ShowCaption = False
        Me.GroupControl1.Size = New System.Drawing.Size(970, 162)
        Me.GroupControl1.TabIndex = 1023
        Me.GroupControl1.Text = "Compte pivot"
        '
        'btnSupprimerGroupe
        '
        Me.btnSupprimerGroupe.Appearance.Options.UseTextOptions = True
        Me.btnSupprimerGroupe.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnSupprimerGroupe.Enabled = False
        Me.btnSupprimerGroupe.Image = My.Resources.Resources.delete2
        Me.btnSupprimerGroupe.Location = New System.Drawing.Point(141, 24)
        Me.btnSupprimerGroupe.Name = "btnSupprimerGroupe"
        Me.btnSupprimerGroupe.Size = New System.Drawing.Size(130, 25)
        Me.btnSupprimerGroupe.TabIndex = 1029
        Me.btnSupprimerGroupe.Tag = "SUPPRIMER"
        Me.btnSupprimerGroupe.Text = "Supprimer"
        '
        'btnNouveauGroupe
        '
        Me.btnNouveauGroupe.Appearance.Options.UseTextOptions = True
        Me.btnNouveauGroupe.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnNouveauGroupe.Image = My.Resources.Resources.window_add
        Me.btnNouveauGroupe.Location = New System.Drawing.Point(5, 24)
        Me.btnNouveauGroupe.Name = "btnNouveauGroupe"
        Me.btnNouveauGroupe.Size = New System.Drawing.Size(130, 25)
        Me.btnNouveauGroupe.TabIndex = 1028
        Me.btnNouveauGroupe.Tag = "NOUVEAU"
        Me.btnNouveauGroupe.Text = "Nouveau"
        '
        'GridControlGroupe
        '
        Me.GridControlGroupe.Location = New System.Drawing.Point(3, 55)
        Me.GridControlGroupe.MainView = Me.GridViewGroupe
        Me.GridControlGroupe.Name = "GridControlGroupe"
        Me.GridControlGroupe.Size = New System.Drawing.Size(957, 104)
        Me.GridControlGroupe.TabIndex = 1023
        Me.GridControlGroupe.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewGroupe})
        '
        'GridViewGroupe
        '
        Me.GridViewGroupe.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colGroupName, Me.colSoldeComptePivot, Me.colSoldeTotal, Me.colNbCompteFiliale})
        Me.GridViewGroupe.GridControl = Me.GridControlGroupe
        Me.GridViewGroupe.Name = "GridViewGroupe"
        Me.GridViewGroupe.OptionsView.ShowGroupPanel = False
        Me.GridViewGroupe.OptionsView.ShowIndicator = False
        '
        'colGroupName
        '
        Me.colGroupName.Caption = "Nom"
        Me.colGroupName.FieldName = "GROUP_NAME"
        Me.colGroupName.Name = "colGroupName"
        Me.colGroupName.Visible = True
        Me.colGroupName.VisibleIndex = 0
        '
        'colSoldeComptePivot
        '
        Me.colSoldeComptePivot.Caption = "Solde compte pivot"
        Me.colSoldeComptePivot.DisplayFormat.FormatString = "### ### ##0.00 EUR"
        Me.colSoldeComptePivot.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSoldeComptePivot.FieldName = "SOLDE_COMPTE_PIVOT"
        Me.colSoldeComptePivot.Name = "colSoldeComptePivot"
        Me.colSoldeComptePivot.OptionsColumn.AllowEdit = False
        Me.colSoldeComptePivot.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colSoldeComptePivot.Visible = True
        Me.colSoldeComptePivot.VisibleIndex = 1
        '
        'colSoldeTotal
        '
        Me.colSoldeTotal.Caption = "Solde total"
        Me.colSoldeTotal.DisplayFormat.FormatString = "### ### ##0.00 EUR"
        Me.colSoldeTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSoldeTotal.FieldName = "SOLDE_TOTAL"
        Me.colSoldeTotal.Name = "colSoldeTotal"
        Me.colSoldeTotal.OptionsColumn.AllowEdit = False
        Me.colSoldeTotal.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colSoldeTotal.Visible = True
        Me.colSoldeTotal.VisibleIndex = 2
        '
        'colNbCompteFiliale
        '
        Me.colNbCompteFiliale.Caption = " "
        Me.colNbCompteFiliale.DisplayFormat.FormatString = "##0 compte(s) filiale(s)"
        Me.colNbCompteFiliale.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colNbCompteFiliale.FieldName = "NB_CPT_FILIALE"
        Me.colNbCompteFiliale.Name = "colNbCompteFiliale"
        Me.colNbCompteFiliale.OptionsColumn.AllowEdit = False
        Me.colNbCompteFiliale.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.colNbCompteFiliale.Visible = True
        Me.colNbCompteFiliale.VisibleIndex = 3
        '
        'LabelControl5
        '
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.LineVisible = True
        Me.LabelControl5.Location = New System.Drawing.Point(0, 5)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(965, 13)
        Me.LabelControl5.TabIndex = 1022
        Me.LabelControl5.Text = "Groupe"
        '
        'GroupControlBENEF
        '
        Me.GroupControlBENEF.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControlBENEF.Controls.Add(Me.lblNoGroup2)
        Me.GroupControlBENEF.Controls.Add(Me.LabelControl3)
        Me.GroupControlBENEF.Controls.Add(Me.GridControlBENEF)
        Me.GroupControlBENEF.Location = New System.Drawing.Point(3, 259)
        Me.GroupControlBENEF.Name = "GroupControlBENEF"
        Me.GroupControlBENEF.Size = New System.Drawing.Size(970, 225)
        Me.GroupControlBENEF.TabIndex = 1019
        Me.GroupControlBENEF.Text = "Comptes filiales"
        '
        'lblNoGroup2
        '
        Me.lblNoGroup2.Appearance.BackColor = System.Drawing.Color.White
        Me.lblNoGroup2.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblNoGroup2.Appearance.Options.UseBackColor = True
        Me.lblNoGroup2.Appearance.Options.UseFont = True
        Me.lblNoGroup2.Location = New System.Drawing.Point(373, 123)
        Me.lblNoGroup2.Name = "lblNoGroup2"
        Me.lblNoGroup2.Size = New System.Drawing.Size(184, 19)
        Me.lblNoGroup2.TabIndex = 1024
        Me.lblNoGroup2.Text = "Pas de groupe sélectionné"
        '
        'LabelControl3
        '
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 3)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(965, 13)
        Me.LabelControl3.TabIndex = 1023
        Me.LabelControl3.Text = "Comptes filiales"
        '
        'GridControlBENEF
        '
        Me.GridControlBENEF.Location = New System.Drawing.Point(5, 22)
        Me.GridControlBENEF.MainView = Me.GridViewBENEF
        Me.GridControlBENEF.Name = "GridControlBENEF"
        Me.GridControlBENEF.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEditPIED_COMPTE, Me.RepositoryItemTextEditPasSaissisable})
        Me.GridControlBENEF.Size = New System.Drawing.Size(960, 200)
        Me.GridControlBENEF.TabIndex = 1013
        Me.GridControlBENEF.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBENEF})
        '
        'GridViewBENEF
        '
        Me.GridViewBENEF.AllowMultiEdit = False
        Me.GridViewBENEF.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewBENEF.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewBENEF.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDOS_CODE_BENEF, Me.colIntitule_BENEF, Me.colSocNom_BENEF, Me.colBanque_BENEF, Me.colAgence_BENEF, Me.colBBAnIBAN_BENEF, Me.colCodePays_BENEF, Me.colDevise_BENEF, Me.colPiedCompte_BENEF, Me.GridColumnAEqui, Me.colInfo})
        Me.GridViewBENEF.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewBENEF.GridControl = Me.GridControlBENEF
        Me.GridViewBENEF.GroupCount = 1
        Me.GridViewBENEF.Name = "GridViewBENEF"
        Me.GridViewBENEF.OptionsCustomization.AllowFilter = False
        Me.GridViewBENEF.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridViewBENEF.OptionsSelection.MultiSelect = True
        Me.GridViewBENEF.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewBENEF.OptionsView.ShowGroupPanel = False
        Me.GridViewBENEF.OptionsView.ShowIndicator = False
        Me.GridViewBENEF.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colSocNom_BENEF, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colIntitule_BENEF, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colDOS_CODE_BENEF
        '
        Me.colDOS_CODE_BENEF.Caption = "DOS_CODE"
        Me.colDOS_CODE_BENEF.FieldName = "DOS_CODE"
        Me.colDOS_CODE_BENEF.Name = "colDOS_CODE_BENEF"
        Me.colDOS_CODE_BENEF.OptionsFilter.AllowAutoFilter = False
        Me.colDOS_CODE_BENEF.OptionsFilter.AllowFilter = False
        '
        'colIntitule_BENEF
        '
        Me.colIntitule_BENEF.Caption = "Intitulé du compte"
        Me.colIntitule_BENEF.FieldName = "DOS_INTITULE"
        Me.colIntitule_BENEF.Name = "colIntitule_BENEF"
        Me.colIntitule_BENEF.OptionsColumn.AllowEdit = False
        Me.colIntitule_BENEF.OptionsFilter.AllowAutoFilter = False
        Me.colIntitule_BENEF.OptionsFilter.AllowFilter = False
        Me.colIntitule_BENEF.Visible = True
        Me.colIntitule_BENEF.VisibleIndex = 0
        Me.colIntitule_BENEF.Width = 205
        '
        'colSocNom_BENEF
        '
        Me.colSocNom_BENEF.Caption = "Société "
        Me.colSocNom_BENEF.FieldName = "DOS_SOCIETE"
        Me.colSocNom_BENEF.Name = "colSocNom_BENEF"
        Me.colSocNom_BENEF.OptionsColumn.AllowEdit = False
        Me.colSocNom_BENEF.OptionsFilter.AllowAutoFilter = False
        Me.colSocNom_BENEF.OptionsFilter.AllowFilter = False
        Me.colSocNom_BENEF.Width = 87
        '
        'colBanque_BENEF
        '
        Me.colBanque_BENEF.Caption = "Banque"
        Me.colBanque_BENEF.FieldName = "DOS_BANQUE"
        Me.colBanque_BENEF.Name = "colBanque_BENEF"
        Me.colBanque_BENEF.OptionsColumn.AllowEdit = False
        Me.colBanque_BENEF.OptionsFilter.AllowAutoFilter = False
        Me.colBanque_BENEF.OptionsFilter.AllowFilter = False
        Me.colBanque_BENEF.Visible = True
        Me.colBanque_BENEF.VisibleIndex = 1
        Me.colBanque_BENEF.Width = 165
        '
        'colAgence_BENEF
        '
        Me.colAgence_BENEF.Caption = "Agence"
        Me.colAgence_BENEF.FieldName = "DOS_AGENCE"
        Me.colAgence_BENEF.Name = "colAgence_BENEF"
        Me.colAgence_BENEF.OptionsColumn.AllowEdit = False
        Me.colAgence_BENEF.OptionsFilter.AllowAutoFilter = False
        Me.colAgence_BENEF.OptionsFilter.AllowFilter = False
        Me.colAgence_BENEF.Width = 55
        '
        'colBBAnIBAN_BENEF
        '
        Me.colBBAnIBAN_BENEF.Caption = "BBAN / IBAN"
        Me.colBBAnIBAN_BENEF.FieldName = "DOS_BBAN_IBAN"
        Me.colBBAnIBAN_BENEF.Name = "colBBAnIBAN_BENEF"
        Me.colBBAnIBAN_BENEF.OptionsColumn.AllowEdit = False
        Me.colBBAnIBAN_BENEF.OptionsFilter.AllowAutoFilter = False
        Me.colBBAnIBAN_BENEF.OptionsFilter.AllowFilter = False
        Me.colBBAnIBAN_BENEF.Visible = True
        Me.colBBAnIBAN_BENEF.VisibleIndex = 2
        Me.colBBAnIBAN_BENEF.Width = 184
        '
        'colCodePays_BENEF
        '
        Me.colCodePays_BENEF.Caption = "Code pays du compte"
        Me.colCodePays_BENEF.FieldName = "DOS_CODEPAYS"
        Me.colCodePays_BENEF.Name = "colCodePays_BENEF"
        '
        'colDevise_BENEF
        '
        Me.colDevise_BENEF.Caption = "Devise"
        Me.colDevise_BENEF.FieldName = "DOS_DEVISE"
        Me.colDevise_BENEF.Name = "colDevise_BENEF"
        Me.colDevise_BENEF.OptionsColumn.AllowEdit = False
        Me.colDevise_BENEF.OptionsFilter.AllowAutoFilter = False
        Me.colDevise_BENEF.OptionsFilter.AllowFilter = False
        Me.colDevise_BENEF.Width = 73
        '
        'colPiedCompte_BENEF
        '
        Me.colPiedCompte_BENEF.Caption = "Pied de compte"
        Me.colPiedCompte_BENEF.ColumnEdit = Me.RepositoryItemTextEditPIED_COMPTE
        Me.colPiedCompte_BENEF.DisplayFormat.FormatString = "### ### ##0.00"
        Me.colPiedCompte_BENEF.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPiedCompte_BENEF.FieldName = "DOS_PIED_COMPTE"
        Me.colPiedCompte_BENEF.Name = "colPiedCompte_BENEF"
        Me.colPiedCompte_BENEF.Visible = True
        Me.colPiedCompte_BENEF.VisibleIndex = 3
        Me.colPiedCompte_BENEF.Width = 124
        '
        'RepositoryItemTextEditPIED_COMPTE
        '
        Me.RepositoryItemTextEditPIED_COMPTE.AutoHeight = False
        Me.RepositoryItemTextEditPIED_COMPTE.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditPIED_COMPTE.Name = "RepositoryItemTextEditPIED_COMPTE"
        '
        'GridColumnAEqui
        '
        Me.GridColumnAEqui.Caption = "Groupé"
        Me.GridColumnAEqui.ColumnEdit = Me.RepositoryItemCheckEditAEqui
        Me.GridColumnAEqui.FieldName = "DOS_A_EQUILIBRER"
        Me.GridColumnAEqui.Name = "GridColumnAEqui"
        Me.GridColumnAEqui.Visible = True
        Me.GridColumnAEqui.VisibleIndex = 4
        Me.GridColumnAEqui.Width = 53
        '
        'colInfo
        '
        Me.colInfo.Caption = " "
        Me.colInfo.FieldName = "INFO"
        Me.colInfo.Name = "colInfo"
        Me.colInfo.OptionsColumn.AllowEdit = False
        Me.colInfo.Visible = True
        Me.colInfo.VisibleIndex = 5
        Me.colInfo.Width = 204
        '
        'RepositoryItemTextEditPasSaissisable
        '
        Me.RepositoryItemTextEditPasSaissisable.AutoHeight = False
        Me.RepositoryItemTextEditPasSaissisable.DisplayFormat.FormatString = "### ### ##0.00 EUR"
        Me.RepositoryItemTextEditPasSaissisable.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEditPasSaissisable.Name = "RepositoryItemTextEditPasSaissisable"
        Me.RepositoryItemTextEditPasSaissisable.ReadOnly = True
        '
        'XtraTabPageOptions
        '
        Me.XtraTabPageOptions.Controls.Add(Me.PanelControlTypeDefaut)
        Me.XtraTabPageOptions.Image = My.Resources.Resources.config_16px
        Me.XtraTabPageOptions.Name = "XtraTabPageOptions"
        Me.XtraTabPageOptions.Size = New System.Drawing.Size(977, 487)
        Me.XtraTabPageOptions.Text = "Options"
        '
        'PanelControlTypeDefaut
        '
        Me.PanelControlTypeDefaut.Controls.Add(Me.PictureEditWarning)
        Me.PanelControlTypeDefaut.Controls.Add(Me.ComboBoxEditApres)
        Me.PanelControlTypeDefaut.Controls.Add(Me.LabelControl1)
        Me.PanelControlTypeDefaut.Controls.Add(Me.ComboBoxEditAvant)
        Me.PanelControlTypeDefaut.Controls.Add(Me.lblEnvoyer)
        Me.PanelControlTypeDefaut.Controls.Add(Me.TextEditAvant)
        Me.PanelControlTypeDefaut.Controls.Add(Me.lblAvant)
        Me.PanelControlTypeDefaut.Controls.Add(Me.lblTypeDefaut)
        Me.PanelControlTypeDefaut.Location = New System.Drawing.Point(3, 3)
        Me.PanelControlTypeDefaut.Name = "PanelControlTypeDefaut"
        Me.PanelControlTypeDefaut.Size = New System.Drawing.Size(260, 98)
        Me.PanelControlTypeDefaut.TabIndex = 10
        '
        'PictureEditWarning
        '
        Me.PictureEditWarning.EditValue = My.Resources.Resources.warning_32px
        Me.PictureEditWarning.Location = New System.Drawing.Point(224, 68)
        Me.PictureEditWarning.Name = "PictureEditWarning"
        Me.PictureEditWarning.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEditWarning.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEditWarning.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEditWarning.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEditWarning.Size = New System.Drawing.Size(20, 20)
        Me.PictureEditWarning.TabIndex = 8
        Me.PictureEditWarning.ToolTip = "L'heure sélectionnée est en dehors des horaires d'ouverture normale des banques. " & _
            vbCrLf & "Etes-vous sur de cette valeur ?"
        Me.PictureEditWarning.Visible = False
        '
        'ComboBoxEditApres
        '
        Me.ComboBoxEditApres.EditValue = "V.S.O.T. (Vir. Trésorerie)"
        Me.ComboBoxEditApres.Location = New System.Drawing.Point(72, 68)
        Me.ComboBoxEditApres.Name = "ComboBoxEditApres"
        Me.ComboBoxEditApres.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditApres.Properties.Items.AddRange(New Object() {"Virement SEPA", "V.S.O.T. (Vir. Trésorerie)", "Virement normal"})
        Me.ComboBoxEditApres.Size = New System.Drawing.Size(142, 20)
        Me.ComboBoxEditApres.TabIndex = 7
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(6, 71)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl1.TabIndex = 6
        Me.LabelControl1.Text = "puis des"
        '
        'ComboBoxEditAvant
        '
        Me.ComboBoxEditAvant.EditValue = "Virement SEPA"
        Me.ComboBoxEditAvant.Location = New System.Drawing.Point(72, 17)
        Me.ComboBoxEditAvant.Name = "ComboBoxEditAvant"
        Me.ComboBoxEditAvant.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditAvant.Properties.Items.AddRange(New Object() {"Virement SEPA", "V.S.O.T. (Vir. Trésorerie)", "Virement normal"})
        Me.ComboBoxEditAvant.Size = New System.Drawing.Size(142, 20)
        Me.ComboBoxEditAvant.TabIndex = 5
        '
        'lblEnvoyer
        '
        Me.lblEnvoyer.Location = New System.Drawing.Point(6, 20)
        Me.lblEnvoyer.Name = "lblEnvoyer"
        Me.lblEnvoyer.Size = New System.Drawing.Size(63, 13)
        Me.lblEnvoyer.TabIndex = 4
        Me.lblEnvoyer.Text = "Proposer des"
        '
        'TextEditAvant
        '
        Me.TextEditAvant.EditValue = "11:00"
        Me.TextEditAvant.Location = New System.Drawing.Point(72, 43)
        Me.TextEditAvant.Name = "TextEditAvant"
        Me.TextEditAvant.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEditAvant.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEditAvant.Properties.Mask.EditMask = "t"
        Me.TextEditAvant.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
        Me.TextEditAvant.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEditAvant.Size = New System.Drawing.Size(38, 20)
        Me.TextEditAvant.TabIndex = 3
        '
        'lblAvant
        '
        Me.lblAvant.Location = New System.Drawing.Point(6, 46)
        Me.lblAvant.Name = "lblAvant"
        Me.lblAvant.Size = New System.Drawing.Size(31, 13)
        Me.lblAvant.TabIndex = 2
        Me.lblAvant.Text = "avant "
        '
        'lblTypeDefaut
        '
        Me.lblTypeDefaut.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTypeDefaut.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTypeDefaut.LineColor = System.Drawing.Color.Transparent
        Me.lblTypeDefaut.LineVisible = True
        Me.lblTypeDefaut.Location = New System.Drawing.Point(4, 0)
        Me.lblTypeDefaut.Name = "lblTypeDefaut"
        Me.lblTypeDefaut.Size = New System.Drawing.Size(251, 13)
        Me.lblTypeDefaut.TabIndex = 1
        Me.lblTypeDefaut.Text = "Type d'opérations par défauts"
        '
        'FormParametrageCashPooling
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(987, 572)
        Me.Controls.Add(Me.XtraTabControl)
        Me.Controls.Add(Me.LogoGroupeBP)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormParametrageCashPooling"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Paramétrage cash pooling"
        CType(Me.RepositoryItemCheckEditAEqui, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.LogoGroupeBP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControlPivot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControlPivot.ResumeLayout(False)
        Me.GroupControlPivot.PerformLayout()
        CType(Me.XtraTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl.ResumeLayout(False)
        Me.XtraTabPageMain.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GridControlGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControlBENEF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControlBENEF.ResumeLayout(False)
        Me.GroupControlBENEF.PerformLayout()
        CType(Me.GridControlBENEF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBENEF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditPIED_COMPTE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditPasSaissisable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPageOptions.ResumeLayout(False)
        CType(Me.PanelControlTypeDefaut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlTypeDefaut.ResumeLayout(False)
        Me.PanelControlTypeDefaut.PerformLayout()
        CType(Me.PictureEditWarning.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditApres.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditAvant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditAvant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LogoGroupeBP As System.Windows.Forms.PictureBox
End Class
