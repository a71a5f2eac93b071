<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormChoixCompte
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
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
    Friend WithEvents PanelControl As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditComptePivot As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControlTitre As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBanque_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSoldeDernierReleve As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBBAN_IBAN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBBAN_IBAN_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSoldeDernierReleve_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButtonValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colETAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LogoGroupeBP As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormChoixCompte))
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.SimpleButtonValider = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LogoGroupeBP = New System.Windows.Forms.PictureBox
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
        Me.lblSoldeDernierReleve_Value = New DevExpress.XtraEditors.LabelControl
        Me.lblBBAN_IBAN_Value = New DevExpress.XtraEditors.LabelControl
        Me.lblBanque_Value = New DevExpress.XtraEditors.LabelControl
        Me.lblSoldeDernierReleve = New DevExpress.XtraEditors.LabelControl
        Me.lblBBAN_IBAN = New DevExpress.XtraEditors.LabelControl
        Me.lblBanque = New DevExpress.XtraEditors.LabelControl
        Me.LookUpEditComptePivot = New DevExpress.XtraEditors.LookUpEdit
        Me.LabelControlTitre = New DevExpress.XtraEditors.LabelControl
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.LogoGroupeBP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl.SuspendLayout()
        CType(Me.LookUpEditComptePivot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.SimpleButtonValider)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 139)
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
        'LogoGroupeBP
        '
        Me.LogoGroupeBP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoGroupeBP.Location = New System.Drawing.Point(-2221, 0)
        Me.LogoGroupeBP.Name = "LogoGroupeBP"
        Me.LogoGroupeBP.Size = New System.Drawing.Size(248, 52)
        Me.LogoGroupeBP.TabIndex = 999
        Me.LogoGroupeBP.TabStop = False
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
        Me.Panel2.Size = New System.Drawing.Size(132, 139)
        Me.Panel2.TabIndex = 999
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 104)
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
        Me.PanelControl.Controls.Add(Me.lblSoldeDernierReleve_Value)
        Me.PanelControl.Controls.Add(Me.lblBBAN_IBAN_Value)
        Me.PanelControl.Controls.Add(Me.lblBanque_Value)
        Me.PanelControl.Controls.Add(Me.lblSoldeDernierReleve)
        Me.PanelControl.Controls.Add(Me.lblBBAN_IBAN)
        Me.PanelControl.Controls.Add(Me.lblBanque)
        Me.PanelControl.Controls.Add(Me.LookUpEditComptePivot)
        Me.PanelControl.Controls.Add(Me.LabelControlTitre)
        Me.PanelControl.Location = New System.Drawing.Point(138, 3)
        Me.PanelControl.Name = "PanelControl"
        Me.PanelControl.Size = New System.Drawing.Size(427, 133)
        Me.PanelControl.TabIndex = 1000
        '
        'lblSoldeDernierReleve_Value
        '
        Me.lblSoldeDernierReleve_Value.Location = New System.Drawing.Point(129, 102)
        Me.lblSoldeDernierReleve_Value.Name = "lblSoldeDernierReleve_Value"
        Me.lblSoldeDernierReleve_Value.Size = New System.Drawing.Size(94, 13)
        Me.lblSoldeDernierReleve_Value.TabIndex = 8
        Me.lblSoldeDernierReleve_Value.Text = "SOLDE DER RELEVE"
        '
        'lblBBAN_IBAN_Value
        '
        Me.lblBBAN_IBAN_Value.Location = New System.Drawing.Point(129, 74)
        Me.lblBBAN_IBAN_Value.Name = "lblBBAN_IBAN_Value"
        Me.lblBBAN_IBAN_Value.Size = New System.Drawing.Size(53, 13)
        Me.lblBBAN_IBAN_Value.TabIndex = 7
        Me.lblBBAN_IBAN_Value.Text = "BBAN IBAN"
        '
        'lblBanque_Value
        '
        Me.lblBanque_Value.Location = New System.Drawing.Point(130, 46)
        Me.lblBanque_Value.Name = "lblBanque_Value"
        Me.lblBanque_Value.Size = New System.Drawing.Size(41, 13)
        Me.lblBanque_Value.TabIndex = 6
        Me.lblBanque_Value.Text = "BANQUE"
        '
        'lblSoldeDernierReleve
        '
        Me.lblSoldeDernierReleve.Location = New System.Drawing.Point(5, 102)
        Me.lblSoldeDernierReleve.Name = "lblSoldeDernierReleve"
        Me.lblSoldeDernierReleve.Size = New System.Drawing.Size(118, 13)
        Me.lblSoldeDernierReleve.TabIndex = 4
        Me.lblSoldeDernierReleve.Text = "Solde au dernier relevé :"
        '
        'lblBBAN_IBAN
        '
        Me.lblBBAN_IBAN.Location = New System.Drawing.Point(5, 74)
        Me.lblBBAN_IBAN.Name = "lblBBAN_IBAN"
        Me.lblBBAN_IBAN.Size = New System.Drawing.Size(67, 13)
        Me.lblBBAN_IBAN.TabIndex = 3
        Me.lblBBAN_IBAN.Text = "BBAN \ IBAN :"
        '
        'lblBanque
        '
        Me.lblBanque.Location = New System.Drawing.Point(6, 46)
        Me.lblBanque.Name = "lblBanque"
        Me.lblBanque.Size = New System.Drawing.Size(43, 13)
        Me.lblBanque.TabIndex = 2
        Me.lblBanque.Text = "Banque :"
        '
        'LookUpEditComptePivot
        '
        Me.LookUpEditComptePivot.Location = New System.Drawing.Point(130, 7)
        Me.LookUpEditComptePivot.Name = "LookUpEditComptePivot"
        Me.LookUpEditComptePivot.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditComptePivot.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_INTITULE", "Intitule"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_BANQUE", "Banque"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_BBAN_IBAN", "BBAN \ IBAN")})
        Me.LookUpEditComptePivot.Properties.DisplayMember = "DOS_INTITULE"
        Me.LookUpEditComptePivot.Properties.PopupWidth = 550
        Me.LookUpEditComptePivot.Properties.ShowFooter = False
        Me.LookUpEditComptePivot.Properties.ShowHeader = False
        Me.LookUpEditComptePivot.Properties.ValueMember = "DOS_CODE"
        Me.LookUpEditComptePivot.Size = New System.Drawing.Size(245, 20)
        Me.LookUpEditComptePivot.TabIndex = 1
        '
        'LabelControlTitre
        '
        Me.LabelControlTitre.Location = New System.Drawing.Point(6, 10)
        Me.LabelControlTitre.Name = "LabelControlTitre"
        Me.LabelControlTitre.Size = New System.Drawing.Size(71, 13)
        Me.LabelControlTitre.TabIndex = 0
        Me.LabelControlTitre.Text = "Compte pivot :"
        '
        'FormChoixCompte
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(569, 179)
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
        Me.Name = "FormChoixCompte"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Paramétrage du compte pivot"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.LogoGroupeBP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl.ResumeLayout(False)
        Me.PanelControl.PerformLayout()
        CType(Me.LookUpEditComptePivot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
