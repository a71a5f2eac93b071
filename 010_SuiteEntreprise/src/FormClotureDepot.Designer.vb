<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FormClotureDepot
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormClotureDepot))
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.SimpleButtonValider = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
        Me.Logo = New System.Windows.Forms.PictureBox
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
        Me.PanelControl = New DevExpress.XtraEditors.PanelControl
        Me.lblCapital = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.lblBbanIban = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.lblComptePlacement = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.lblGroupe = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.lblInteret = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.lblTaux = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.lblDateCloturePrevue = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.lblDateOuverture = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.lblTypeDAT = New DevExpress.XtraEditors.LabelControl
        Me.LogoGroupeBP = New System.Windows.Forms.PictureBox
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl.SuspendLayout()
        CType(Me.LogoGroupeBP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.Panel1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.SimpleButtonValider)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 267)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(569, 40)
        Me.Panel1.TabIndex = 0
        '
        'SimpleButtonValider
        '
        Me.SimpleButtonValider.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButtonValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.SimpleButtonValider.Location = New System.Drawing.Point(377, 9)
        Me.SimpleButtonValider.Name = "SimpleButtonValider"
        Me.SimpleButtonValider.Size = New System.Drawing.Size(87, 26)
        Me.SimpleButtonValider.TabIndex = 1002
        Me.SimpleButtonValider.Text = "Valider"
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(470, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(87, 26)
        Me.btnQuitter.TabIndex = 1001
        Me.btnQuitter.Text = "Annuler"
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
        Me.LabelControl4.Size = New System.Drawing.Size(569, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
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
        Me.Panel2.Size = New System.Drawing.Size(132, 267)
        Me.Panel2.TabIndex = 999
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 232)
        Me.imgLogoTurbo.Name = "imgLogoTurbo"
        Me.imgLogoTurbo.Size = New System.Drawing.Size(132, 35)
        Me.imgLogoTurbo.TabIndex = 999
        Me.imgLogoTurbo.TabStop = False
        '
        'Logo
        '
        Me.Logo.BackColor = System.Drawing.Color.Transparent
        Me.Logo.Location = New System.Drawing.Point(25, 7)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(84, 84)
        Me.Logo.TabIndex = 999
        Me.Logo.TabStop = False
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
        Me.PanelControl.Controls.Add(Me.lblCapital)
        Me.PanelControl.Controls.Add(Me.LabelControl10)
        Me.PanelControl.Controls.Add(Me.lblBbanIban)
        Me.PanelControl.Controls.Add(Me.LabelControl9)
        Me.PanelControl.Controls.Add(Me.lblComptePlacement)
        Me.PanelControl.Controls.Add(Me.LabelControl8)
        Me.PanelControl.Controls.Add(Me.lblGroupe)
        Me.PanelControl.Controls.Add(Me.LabelControl7)
        Me.PanelControl.Controls.Add(Me.lblInteret)
        Me.PanelControl.Controls.Add(Me.LabelControl5)
        Me.PanelControl.Controls.Add(Me.lblTaux)
        Me.PanelControl.Controls.Add(Me.LabelControl3)
        Me.PanelControl.Controls.Add(Me.lblDateCloturePrevue)
        Me.PanelControl.Controls.Add(Me.LabelControl2)
        Me.PanelControl.Controls.Add(Me.lblDateOuverture)
        Me.PanelControl.Controls.Add(Me.LabelControl1)
        Me.PanelControl.Controls.Add(Me.lblTypeDAT)
        Me.PanelControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl.Location = New System.Drawing.Point(132, 0)
        Me.PanelControl.Name = "PanelControl"
        Me.PanelControl.Size = New System.Drawing.Size(437, 267)
        Me.PanelControl.TabIndex = 1000
        '
        'lblCapital
        '
        Me.lblCapital.Location = New System.Drawing.Point(148, 38)
        Me.lblCapital.Name = "lblCapital"
        Me.lblCapital.Size = New System.Drawing.Size(66, 13)
        Me.lblCapital.TabIndex = 16
        Me.lblCapital.Text = "LabelControl2"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(6, 38)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl10.TabIndex = 15
        Me.LabelControl10.Text = "Capital :"
        '
        'lblBbanIban
        '
        Me.lblBbanIban.Location = New System.Drawing.Point(148, 230)
        Me.lblBbanIban.Name = "lblBbanIban"
        Me.lblBbanIban.Size = New System.Drawing.Size(35, 13)
        Me.lblBbanIban.TabIndex = 14
        Me.lblBbanIban.Text = "Groupe"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(6, 230)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl9.TabIndex = 13
        Me.LabelControl9.Text = "BBAN/IBAN :"
        '
        'lblComptePlacement
        '
        Me.lblComptePlacement.Location = New System.Drawing.Point(148, 211)
        Me.lblComptePlacement.Name = "lblComptePlacement"
        Me.lblComptePlacement.Size = New System.Drawing.Size(35, 13)
        Me.lblComptePlacement.TabIndex = 12
        Me.lblComptePlacement.Text = "Groupe"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(6, 211)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(111, 13)
        Me.LabelControl8.TabIndex = 11
        Me.LabelControl8.Text = "Compte de placement :"
        '
        'lblGroupe
        '
        Me.lblGroupe.Location = New System.Drawing.Point(148, 192)
        Me.lblGroupe.Name = "lblGroupe"
        Me.lblGroupe.Size = New System.Drawing.Size(35, 13)
        Me.lblGroupe.TabIndex = 10
        Me.lblGroupe.Text = "Groupe"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(6, 192)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl7.TabIndex = 9
        Me.LabelControl7.Text = "Groupe :"
        '
        'lblInteret
        '
        Me.lblInteret.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblInteret.Appearance.Options.UseFont = True
        Me.lblInteret.Location = New System.Drawing.Point(148, 139)
        Me.lblInteret.Name = "lblInteret"
        Me.lblInteret.Size = New System.Drawing.Size(13, 13)
        Me.lblInteret.TabIndex = 8
        Me.lblInteret.Text = "lbl"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(6, 139)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(108, 13)
        Me.LabelControl5.TabIndex = 7
        Me.LabelControl5.Text = "Interêt estimé à J :"
        '
        'lblTaux
        '
        Me.lblTaux.Location = New System.Drawing.Point(148, 120)
        Me.lblTaux.Name = "lblTaux"
        Me.lblTaux.Size = New System.Drawing.Size(66, 13)
        Me.lblTaux.TabIndex = 6
        Me.lblTaux.Text = "LabelControl2"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(6, 120)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl3.TabIndex = 5
        Me.LabelControl3.Text = "Taux :"
        '
        'lblDateCloturePrevue
        '
        Me.lblDateCloturePrevue.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblDateCloturePrevue.Appearance.Options.UseFont = True
        Me.lblDateCloturePrevue.Location = New System.Drawing.Point(148, 78)
        Me.lblDateCloturePrevue.Name = "lblDateCloturePrevue"
        Me.lblDateCloturePrevue.Size = New System.Drawing.Size(78, 13)
        Me.lblDateCloturePrevue.TabIndex = 4
        Me.lblDateCloturePrevue.Text = "LabelControl2"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(6, 78)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(136, 13)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Date de cloture prévue :"
        '
        'lblDateOuverture
        '
        Me.lblDateOuverture.Location = New System.Drawing.Point(148, 57)
        Me.lblDateOuverture.Name = "lblDateOuverture"
        Me.lblDateOuverture.Size = New System.Drawing.Size(66, 13)
        Me.lblDateOuverture.TabIndex = 2
        Me.lblDateOuverture.Text = "LabelControl2"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(6, 57)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(89, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Date d'ouverture :"
        '
        'lblTypeDAT
        '
        Me.lblTypeDAT.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblTypeDAT.Appearance.Options.UseFont = True
        Me.lblTypeDAT.Location = New System.Drawing.Point(6, 5)
        Me.lblTypeDAT.Name = "lblTypeDAT"
        Me.lblTypeDAT.Size = New System.Drawing.Size(106, 18)
        Me.lblTypeDAT.TabIndex = 0
        Me.lblTypeDAT.Text = "LabelControl1"
        '
        'LogoGroupeBP
        '
        Me.LogoGroupeBP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoGroupeBP.Location = New System.Drawing.Point(-2221, 0)
        Me.LogoGroupeBP.Name = "LogoGroupeBP"
        Me.LogoGroupeBP.Size = New System.Drawing.Size(248, 52)
        Me.LogoGroupeBP.TabIndex = 999
        Me.LogoGroupeBP.TabStop = False
        '
        'FormClotureDepot
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(569, 307)
        Me.Controls.Add(Me.PanelControl)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.LogoGroupeBP)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormClotureDepot"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Clôture de dépôt"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl.ResumeLayout(False)
        Me.PanelControl.PerformLayout()
        CType(Me.LogoGroupeBP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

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
    Friend WithEvents PanelControl As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SimpleButtonValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colETAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDateCloturePrevue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDateOuverture As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTypeDAT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInteret As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTaux As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCapital As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBbanIban As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblComptePlacement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblGroupe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LogoGroupeBP As System.Windows.Forms.PictureBox
End Class
