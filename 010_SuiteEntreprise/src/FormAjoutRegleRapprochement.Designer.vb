<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAjoutRegleRapprochement
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents txtLIBELLE_REGLE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LBCPanier As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LBCPanierProfilsDispo As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents RetirerDuPanier As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AjouterAuPanier As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkREGROUPE As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNUMERO_DE_PIECE As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtECART_JOURS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbcCODEOPE_D As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents btnSupprimerDuGroupe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAjouterAuGroupe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XTCOperations As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnEnregistrerEtDupliquer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbeGroupe As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtAbreviation As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbcCODEOPE_A As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DS_CODEOPE As System.Data.DataSet
    Friend WithEvents DT_CODEOPE_A As System.Data.DataTable
    Friend WithEvents DT_CODEOPE_D As System.Data.DataTable
    Friend WithEvents CODEOPE_D As System.Data.DataColumn
    Friend WithEvents CODEOPE_A As System.Data.DataColumn
    Friend WithEvents txtMontantMaximum As ControlUtil.TextboxMontant
    Friend WithEvents txtMontantMinimum As ControlUtil.TextboxMontant
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEditMONTANT_MAX As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditMONTANT_MIN As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtECART_MONTANT As ControlUtil.TextboxMontant

    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAjoutRegleRapprochement))
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.btnEnregistrerEtDupliquer = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.LogoGroupeBP = New System.Windows.Forms.PictureBox
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.lbcCODEOPE_D = New DevExpress.XtraEditors.ListBoxControl
        Me.DS_CODEOPE = New System.Data.DataSet
        Me.DT_CODEOPE_A = New System.Data.DataTable
        Me.CODEOPE_A = New System.Data.DataColumn
        Me.DT_CODEOPE_D = New System.Data.DataTable
        Me.CODEOPE_D = New System.Data.DataColumn
        Me.btnSupprimerDuGroupe = New DevExpress.XtraEditors.SimpleButton
        Me.btnAjouterAuGroupe = New DevExpress.XtraEditors.SimpleButton
        Me.txtLIBELLE_REGLE = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LBCPanier = New DevExpress.XtraEditors.ListBoxControl
        Me.LBCPanierProfilsDispo = New DevExpress.XtraEditors.ListBoxControl
        Me.RetirerDuPanier = New DevExpress.XtraEditors.SimpleButton
        Me.AjouterAuPanier = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.chkREGROUPE = New DevExpress.XtraEditors.CheckEdit
        Me.chkNUMERO_DE_PIECE = New DevExpress.XtraEditors.CheckEdit
        Me.txtECART_JOURS = New DevExpress.XtraEditors.TextEdit
        Me.XTCOperations = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.cbeGroupe = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.lbcCODEOPE_A = New DevExpress.XtraEditors.ListBoxControl
        Me.txtMontantMaximum = New ControlUtil.TextboxMontant
        Me.txtMontantMinimum = New ControlUtil.TextboxMontant
        Me.cbeType = New DevExpress.XtraEditors.ComboBoxEdit
        Me.txtAbreviation = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.txtECART_MONTANT = New ControlUtil.TextboxMontant
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.CheckEditMONTANT_MAX = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEditMONTANT_MIN = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.LogoGroupeBP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbcCODEOPE_D, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_CODEOPE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_CODEOPE_A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_CODEOPE_D, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLIBELLE_REGLE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LBCPanier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LBCPanierProfilsDispo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkREGROUPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNUMERO_DE_PIECE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtECART_JOURS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XTCOperations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTCOperations.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.cbeGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbcCODEOPE_A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMontantMaximum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMontantMinimum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAbreviation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtECART_MONTANT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.CheckEditMONTANT_MAX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditMONTANT_MIN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.btnEnregistrerEtDupliquer)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Controls.Add(Me.btnEnregistrer)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 412)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(728, 40)
        Me.Panel1.TabIndex = 0
        '
        'btnEnregistrerEtDupliquer
        '
        Me.btnEnregistrerEtDupliquer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEnregistrerEtDupliquer.Location = New System.Drawing.Point(384, 9)
        Me.btnEnregistrerEtDupliquer.Name = "btnEnregistrerEtDupliquer"
        Me.btnEnregistrerEtDupliquer.Size = New System.Drawing.Size(142, 26)
        Me.btnEnregistrerEtDupliquer.TabIndex = 15
        Me.btnEnregistrerEtDupliquer.Text = "Enregistrer et Dupliquer"
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuitter.Location = New System.Drawing.Point(629, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(87, 26)
        Me.btnQuitter.TabIndex = 17
        Me.btnQuitter.Text = "Quitter"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEnregistrer.Location = New System.Drawing.Point(532, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(91, 26)
        Me.btnEnregistrer.TabIndex = 16
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'LogoGroupeBP
        '
        Me.LogoGroupeBP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoGroupeBP.Location = New System.Drawing.Point(-2062, 0)
        Me.LogoGroupeBP.Name = "LogoGroupeBP"
        Me.LogoGroupeBP.Size = New System.Drawing.Size(248, 52)
        Me.LogoGroupeBP.TabIndex = 999
        Me.LogoGroupeBP.TabStop = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(381, 9)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(131, 13)
        Me.LabelControl3.TabIndex = 1033
        Me.LabelControl3.Text = "Codes Opération associés :"
        '
        'lbcCODEOPE_D
        '
        Me.lbcCODEOPE_D.Location = New System.Drawing.Point(21, 51)
        Me.lbcCODEOPE_D.Name = "lbcCODEOPE_D"
        Me.lbcCODEOPE_D.Size = New System.Drawing.Size(301, 123)
        Me.lbcCODEOPE_D.TabIndex = 1031
        '
        'DS_CODEOPE
        '
        Me.DS_CODEOPE.DataSetName = "DS_CODEOPE"
        Me.DS_CODEOPE.Locale = New System.Globalization.CultureInfo("fr-FR")
        Me.DS_CODEOPE.Tables.AddRange(New System.Data.DataTable() {Me.DT_CODEOPE_A, Me.DT_CODEOPE_D})
        '
        'DT_CODEOPE_A
        '
        Me.DT_CODEOPE_A.Columns.AddRange(New System.Data.DataColumn() {Me.CODEOPE_A})
        Me.DT_CODEOPE_A.TableName = "DT_CODEOPE_A"
        '
        'CODEOPE_A
        '
        Me.CODEOPE_A.ColumnName = "CODEOPE_A"
        '
        'DT_CODEOPE_D
        '
        Me.DT_CODEOPE_D.Columns.AddRange(New System.Data.DataColumn() {Me.CODEOPE_D})
        Me.DT_CODEOPE_D.TableName = "DT_CODEOPE_D"
        '
        'CODEOPE_D
        '
        Me.CODEOPE_D.ColumnName = "CODEOPE_D"
        '
        'btnSupprimerDuGroupe
        '
        Me.btnSupprimerDuGroupe.Location = New System.Drawing.Point(328, 111)
        Me.btnSupprimerDuGroupe.Name = "btnSupprimerDuGroupe"
        Me.btnSupprimerDuGroupe.Size = New System.Drawing.Size(47, 23)
        Me.btnSupprimerDuGroupe.TabIndex = 13
        Me.btnSupprimerDuGroupe.Text = "<<"
        '
        'btnAjouterAuGroupe
        '
        Me.btnAjouterAuGroupe.Location = New System.Drawing.Point(328, 82)
        Me.btnAjouterAuGroupe.Name = "btnAjouterAuGroupe"
        Me.btnAjouterAuGroupe.Size = New System.Drawing.Size(47, 23)
        Me.btnAjouterAuGroupe.TabIndex = 14
        Me.btnAjouterAuGroupe.Text = ">>"
        '
        'txtLIBELLE_REGLE
        '
        Me.txtLIBELLE_REGLE.EditValue = ""
        Me.txtLIBELLE_REGLE.Location = New System.Drawing.Point(167, 23)
        Me.txtLIBELLE_REGLE.Name = "txtLIBELLE_REGLE"
        Me.txtLIBELLE_REGLE.Properties.Mask.EditMask = "[A-Z0-9]{1}[0-9A-Z{ }]{0,63}"
        Me.txtLIBELLE_REGLE.Properties.Mask.IgnoreMaskBlank = False
        Me.txtLIBELLE_REGLE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtLIBELLE_REGLE.Properties.Mask.ShowPlaceHolders = False
        Me.txtLIBELLE_REGLE.Properties.MaxLength = 20
        Me.txtLIBELLE_REGLE.Size = New System.Drawing.Size(181, 20)
        Me.txtLIBELLE_REGLE.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(61, 26)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl2.TabIndex = 1020
        Me.LabelControl2.Text = "Libellé :"
        '
        'LBCPanier
        '
        Me.LBCPanier.Location = New System.Drawing.Point(352, 39)
        Me.LBCPanier.Name = "LBCPanier"
        Me.LBCPanier.Size = New System.Drawing.Size(184, 262)
        Me.LBCPanier.TabIndex = 1024
        '
        'LBCPanierProfilsDispo
        '
        Me.LBCPanierProfilsDispo.Location = New System.Drawing.Point(20, 39)
        Me.LBCPanierProfilsDispo.Name = "LBCPanierProfilsDispo"
        Me.LBCPanierProfilsDispo.Size = New System.Drawing.Size(184, 262)
        Me.LBCPanierProfilsDispo.TabIndex = 1023
        '
        'RetirerDuPanier
        '
        Me.RetirerDuPanier.Location = New System.Drawing.Point(210, 158)
        Me.RetirerDuPanier.Name = "RetirerDuPanier"
        Me.RetirerDuPanier.Size = New System.Drawing.Size(136, 23)
        Me.RetirerDuPanier.TabIndex = 1022
        Me.RetirerDuPanier.Text = "<<"
        '
        'AjouterAuPanier
        '
        Me.AjouterAuPanier.Location = New System.Drawing.Point(210, 111)
        Me.AjouterAuPanier.Name = "AjouterAuPanier"
        Me.AjouterAuPanier.Size = New System.Drawing.Size(136, 23)
        Me.AjouterAuPanier.TabIndex = 1021
        Me.AjouterAuPanier.Text = ">>"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(20, 20)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(117, 13)
        Me.LabelControl14.TabIndex = 1020
        Me.LabelControl14.Text = "PROFILS DISPONIBLES :"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(352, 20)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(130, 13)
        Me.LabelControl5.TabIndex = 1001
        Me.LabelControl5.Text = "PANIER DE SIGNATAIRES :"
        '
        'chkREGROUPE
        '
        Me.chkREGROUPE.Location = New System.Drawing.Point(358, 75)
        Me.chkREGROUPE.Name = "chkREGROUPE"
        Me.chkREGROUPE.Properties.Caption = "Rapprochement par regroupement d'écritures"
        Me.chkREGROUPE.Size = New System.Drawing.Size(270, 19)
        Me.chkREGROUPE.TabIndex = 5
        '
        'chkNUMERO_DE_PIECE
        '
        Me.chkNUMERO_DE_PIECE.Location = New System.Drawing.Point(358, 48)
        Me.chkNUMERO_DE_PIECE.Name = "chkNUMERO_DE_PIECE"
        Me.chkNUMERO_DE_PIECE.Properties.Caption = "Rapprochement par numéro de pièce"
        Me.chkNUMERO_DE_PIECE.Size = New System.Drawing.Size(219, 19)
        Me.chkNUMERO_DE_PIECE.TabIndex = 4
        '
        'txtECART_JOURS
        '
        Me.txtECART_JOURS.Location = New System.Drawing.Point(167, 49)
        Me.txtECART_JOURS.Name = "txtECART_JOURS"
        Me.txtECART_JOURS.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtECART_JOURS.Properties.Appearance.Options.UseBackColor = True
        Me.txtECART_JOURS.Properties.Appearance.Options.UseTextOptions = True
        Me.txtECART_JOURS.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtECART_JOURS.Properties.Mask.EditMask = "[0-9]{1,5}"
        Me.txtECART_JOURS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtECART_JOURS.Properties.Mask.ShowPlaceHolders = False
        Me.txtECART_JOURS.Properties.MaxLength = 3
        Me.txtECART_JOURS.Properties.NullText = "0"
        Me.txtECART_JOURS.Size = New System.Drawing.Size(68, 20)
        Me.txtECART_JOURS.TabIndex = 2
        '
        'XTCOperations
        '
        Me.XTCOperations.Location = New System.Drawing.Point(6, 87)
        Me.XTCOperations.Name = "XTCOperations"
        Me.XTCOperations.SelectedTabPage = Me.XtraTabPage1
        Me.XTCOperations.ShowHeaderFocus = DevExpress.Utils.DefaultBoolean.[False]
        Me.XTCOperations.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.XTCOperations.Size = New System.Drawing.Size(704, 191)
        Me.XTCOperations.TabIndex = 1035
        Me.XTCOperations.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.LabelControl1)
        Me.XtraTabPage1.Controls.Add(Me.cbeGroupe)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl10)
        Me.XtraTabPage1.Controls.Add(Me.lbcCODEOPE_D)
        Me.XtraTabPage1.Controls.Add(Me.lbcCODEOPE_A)
        Me.XtraTabPage1.Controls.Add(Me.btnAjouterAuGroupe)
        Me.XtraTabPage1.Controls.Add(Me.btnSupprimerDuGroupe)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl3)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(697, 184)
        Me.XtraTabPage1.Text = "Groupe Prédéfini"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(381, 28)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(167, 13)
        Me.LabelControl1.TabIndex = 1062
        Me.LabelControl1.Text = "Utiliser un regroupement existant :"
        '
        'cbeGroupe
        '
        Me.cbeGroupe.Location = New System.Drawing.Point(554, 25)
        Me.cbeGroupe.Name = "cbeGroupe"
        Me.cbeGroupe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeGroupe.Properties.DropDownRows = 9
        Me.cbeGroupe.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbeGroupe.Size = New System.Drawing.Size(128, 20)
        Me.cbeGroupe.TabIndex = 8
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(21, 28)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(143, 13)
        Me.LabelControl10.TabIndex = 1046
        Me.LabelControl10.Text = "Codes Opération disponibles :"
        '
        'lbcCODEOPE_A
        '
        Me.lbcCODEOPE_A.Location = New System.Drawing.Point(381, 51)
        Me.lbcCODEOPE_A.Name = "lbcCODEOPE_A"
        Me.lbcCODEOPE_A.Size = New System.Drawing.Size(301, 123)
        Me.lbcCODEOPE_A.TabIndex = 1045
        '
        'txtMontantMaximum
        '
        Me.txtMontantMaximum.AutoriserNegatif = True
        Me.txtMontantMaximum.AutoriserNegatifUniquement = False
        Me.txtMontantMaximum.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMontantMaximum.EditValue = "0,00"
        Me.txtMontantMaximum.Enabled = False
        Me.txtMontantMaximum.Location = New System.Drawing.Point(484, 51)
        Me.txtMontantMaximum.longueurPartieEntiereDuMontant = CType(9, Short)
        Me.txtMontantMaximum.MaxLength = 0
        Me.txtMontantMaximum.Name = "txtMontantMaximum"
        Me.txtMontantMaximum.NbDecimales = 2
        Me.txtMontantMaximum.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMontantMaximum.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMontantMaximum.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMontantMaximum.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMontantMaximum.Properties.Mask.EditMask = "#,###,###,##0.00"
        Me.txtMontantMaximum.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMontantMaximum.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtMontantMaximum.ReadOnlyTexte = False
        Me.txtMontantMaximum.Size = New System.Drawing.Size(122, 20)
        Me.txtMontantMaximum.TabIndex = 12
        '
        'txtMontantMinimum
        '
        Me.txtMontantMinimum.AutoriserNegatif = True
        Me.txtMontantMinimum.AutoriserNegatifUniquement = False
        Me.txtMontantMinimum.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMontantMinimum.EditValue = "0,00"
        Me.txtMontantMinimum.Enabled = False
        Me.txtMontantMinimum.Location = New System.Drawing.Point(484, 25)
        Me.txtMontantMinimum.longueurPartieEntiereDuMontant = CType(9, Short)
        Me.txtMontantMinimum.MaxLength = 0
        Me.txtMontantMinimum.Name = "txtMontantMinimum"
        Me.txtMontantMinimum.NbDecimales = 2
        Me.txtMontantMinimum.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMontantMinimum.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMontantMinimum.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMontantMinimum.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMontantMinimum.Properties.Mask.EditMask = "#,###,###,##0.00"
        Me.txtMontantMinimum.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMontantMinimum.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtMontantMinimum.ReadOnlyTexte = False
        Me.txtMontantMinimum.Size = New System.Drawing.Size(122, 20)
        Me.txtMontantMinimum.TabIndex = 11
        '
        'cbeType
        '
        Me.cbeType.Location = New System.Drawing.Point(167, 25)
        Me.cbeType.Name = "cbeType"
        Me.cbeType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbeType.Size = New System.Drawing.Size(80, 20)
        Me.cbeType.TabIndex = 9
        '
        'txtAbreviation
        '
        Me.txtAbreviation.Location = New System.Drawing.Point(167, 54)
        Me.txtAbreviation.Name = "txtAbreviation"
        Me.txtAbreviation.Properties.Mask.EditMask = "[\A-Z]{1,4}"
        Me.txtAbreviation.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtAbreviation.Properties.MaxLength = 4
        Me.txtAbreviation.Size = New System.Drawing.Size(80, 20)
        Me.txtAbreviation.TabIndex = 10
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(61, 57)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl8.TabIndex = 1060
        Me.LabelControl8.Text = "Abréviation :"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.LabelControl9)
        Me.PanelControl2.Controls.Add(Me.LabelControl7)
        Me.PanelControl2.Controls.Add(Me.txtECART_MONTANT)
        Me.PanelControl2.Controls.Add(Me.LabelControl4)
        Me.PanelControl2.Controls.Add(Me.chkREGROUPE)
        Me.PanelControl2.Controls.Add(Me.txtLIBELLE_REGLE)
        Me.PanelControl2.Controls.Add(Me.chkNUMERO_DE_PIECE)
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Controls.Add(Me.txtECART_JOURS)
        Me.PanelControl2.Location = New System.Drawing.Point(12, 12)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(713, 108)
        Me.PanelControl2.TabIndex = 1036
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(61, 78)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(95, 13)
        Me.LabelControl9.TabIndex = 1065
        Me.LabelControl9.Text = "Ecarts de montant :"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(61, 51)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl7.TabIndex = 1064
        Me.LabelControl7.Text = "Ecarts en jours :"
        '
        'txtECART_MONTANT
        '
        Me.txtECART_MONTANT.AutoriserNegatif = False
        Me.txtECART_MONTANT.AutoriserNegatifUniquement = False
        Me.txtECART_MONTANT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtECART_MONTANT.EditValue = "0,00"
        Me.txtECART_MONTANT.Location = New System.Drawing.Point(167, 75)
        Me.txtECART_MONTANT.longueurPartieEntiereDuMontant = CType(9, Short)
        Me.txtECART_MONTANT.MaxLength = 0
        Me.txtECART_MONTANT.Name = "txtECART_MONTANT"
        Me.txtECART_MONTANT.NbDecimales = 2
        Me.txtECART_MONTANT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtECART_MONTANT.Properties.Appearance.Options.UseTextOptions = True
        Me.txtECART_MONTANT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtECART_MONTANT.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtECART_MONTANT.Properties.Mask.EditMask = "#,###,###,##0.00"
        Me.txtECART_MONTANT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtECART_MONTANT.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtECART_MONTANT.Properties.MaxLength = 10
        Me.txtECART_MONTANT.ReadOnlyTexte = False
        Me.txtECART_MONTANT.Size = New System.Drawing.Size(68, 20)
        Me.txtECART_MONTANT.TabIndex = 3
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelControl4.Size = New System.Drawing.Size(713, 13)
        Me.LabelControl4.TabIndex = 1008
        Me.LabelControl4.Text = "Paramètres de la règle"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.CheckEditMONTANT_MAX)
        Me.PanelControl1.Controls.Add(Me.CheckEditMONTANT_MIN)
        Me.PanelControl1.Controls.Add(Me.LabelControl11)
        Me.PanelControl1.Controls.Add(Me.txtMontantMaximum)
        Me.PanelControl1.Controls.Add(Me.XTCOperations)
        Me.PanelControl1.Controls.Add(Me.txtMontantMinimum)
        Me.PanelControl1.Controls.Add(Me.cbeType)
        Me.PanelControl1.Controls.Add(Me.LabelControl8)
        Me.PanelControl1.Controls.Add(Me.txtAbreviation)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 126)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(713, 281)
        Me.PanelControl1.TabIndex = 1037
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(61, 27)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl6.TabIndex = 1063
        Me.LabelControl6.Text = "Type :"
        '
        'CheckEditMONTANT_MAX
        '
        Me.CheckEditMONTANT_MAX.Location = New System.Drawing.Point(358, 51)
        Me.CheckEditMONTANT_MAX.Name = "CheckEditMONTANT_MAX"
        Me.CheckEditMONTANT_MAX.Properties.Caption = "Montant Maximum :"
        Me.CheckEditMONTANT_MAX.Size = New System.Drawing.Size(120, 19)
        Me.CheckEditMONTANT_MAX.TabIndex = 1061
        '
        'CheckEditMONTANT_MIN
        '
        Me.CheckEditMONTANT_MIN.Location = New System.Drawing.Point(358, 25)
        Me.CheckEditMONTANT_MIN.Name = "CheckEditMONTANT_MIN"
        Me.CheckEditMONTANT_MIN.Properties.Caption = "Montant Minimum :"
        Me.CheckEditMONTANT_MIN.Size = New System.Drawing.Size(120, 19)
        Me.CheckEditMONTANT_MIN.TabIndex = 1023
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseTextOptions = True
        Me.LabelControl11.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl11.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl11.LineVisible = True
        Me.LabelControl11.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelControl11.Size = New System.Drawing.Size(713, 13)
        Me.LabelControl11.TabIndex = 1008
        Me.LabelControl11.Text = "Paramètres de type d'opération"
        '
        'FormAjoutRegleRapprochement
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(728, 452)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.LogoGroupeBP)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAjoutRegleRapprochement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajout / Modification de règle"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.LogoGroupeBP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbcCODEOPE_D, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_CODEOPE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_CODEOPE_A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_CODEOPE_D, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLIBELLE_REGLE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LBCPanier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LBCPanierProfilsDispo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkREGROUPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNUMERO_DE_PIECE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtECART_JOURS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XTCOperations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTCOperations.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        CType(Me.cbeGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbcCODEOPE_A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMontantMaximum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMontantMinimum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAbreviation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.txtECART_MONTANT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.CheckEditMONTANT_MAX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditMONTANT_MIN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#Region "Data Members"

    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LogoGroupeBP As System.Windows.Forms.PictureBox

#End Region

End Class
