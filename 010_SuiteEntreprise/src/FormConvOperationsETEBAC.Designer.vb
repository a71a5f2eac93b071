<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormConvOperationsETEBAC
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
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormConvOperationsETEBAC))
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.Panel3 = New DevExpress.XtraEditors.PanelControl
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
        Me.Logo = New System.Windows.Forms.PictureBox
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.LogoEvreRa = New System.Windows.Forms.PictureBox
        Me.LookUpEditServeurETEBAC3 = New DevExpress.XtraEditors.LookUpEdit
        Me.lblNomServeur = New DevExpress.XtraEditors.LabelControl
        Me.DataSetServeurETEBAC3 = New System.Data.DataSet
        Me.DataTableServeurETEBAC3 = New System.Data.DataTable
        Me.TYPE_SERVEUR = New System.Data.DataColumn
        Me.NOM_SERVEUR = New System.Data.DataColumn
        Me.ID_SERVEUR = New System.Data.DataColumn
        Me.PAYS = New System.Data.DataColumn
        Me.CODE_BANQUE = New System.Data.DataColumn
        Me.DataSetServeurEBICS = New System.Data.DataSet
        Me.DataTableServeurEBICS = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.LookUpEditServeurEBICS = New DevExpress.XtraEditors.LookUpEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.lblNombreOpeAConvertir = New DevExpress.XtraEditors.LabelControl
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditServeurETEBAC3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetServeurETEBAC3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableServeurETEBAC3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetServeurEBICS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableServeurEBICS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditServeurEBICS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.Panel2.Size = New System.Drawing.Size(132, 313)
        Me.Panel2.TabIndex = 1002
        '
        'Panel3
        '
        Me.Panel3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Appearance.Options.UseBackColor = True
        Me.Panel3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel3.Controls.Add(Me.imgLogoTurbo)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 261)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(132, 52)
        Me.Panel3.TabIndex = 999
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 17)
        Me.imgLogoTurbo.Name = "imgLogoTurbo"
        Me.imgLogoTurbo.Size = New System.Drawing.Size(132, 35)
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
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(644, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnValider)
        Me.Panel1.Controls.Add(Me.btnAnnuler)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 313)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(644, 40)
        Me.Panel1.TabIndex = 1001
        '
        'btnValider
        '
        Me.btnValider.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnValider.Location = New System.Drawing.Point(396, 9)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(123, 25)
        Me.btnValider.TabIndex = 0
        Me.btnValider.Text = "Démarrer la conversion"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(535, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(80, 25)
        Me.btnAnnuler.TabIndex = 1
        Me.btnAnnuler.Text = "Annuler"
        '
        'LogoEvreRa
        '
        Me.LogoEvreRa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoEvreRa.Location = New System.Drawing.Point(396, 0)
        Me.LogoEvreRa.Name = "LogoEvreRa"
        Me.LogoEvreRa.Size = New System.Drawing.Size(248, 52)
        Me.LogoEvreRa.TabIndex = 1000
        Me.LogoEvreRa.TabStop = False
        '
        'LookUpEditServeurETEBAC3
        '
        Me.LookUpEditServeurETEBAC3.Location = New System.Drawing.Point(340, 146)
        Me.LookUpEditServeurETEBAC3.Name = "LookUpEditServeurETEBAC3"
        Me.LookUpEditServeurETEBAC3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditServeurETEBAC3.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("NOM_SERVEUR", 70, "NOM_SERVEUR"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("TYPE_SERVEUR", 30, "TYPE_SERVEUR"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID_SERVEUR", "ID_SERVEUR", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PAYS", "PAYS")})
        Me.LookUpEditServeurETEBAC3.Properties.DisplayMember = "NOM_SERVEUR"
        Me.LookUpEditServeurETEBAC3.Properties.NullText = ""
        Me.LookUpEditServeurETEBAC3.Properties.ShowFooter = False
        Me.LookUpEditServeurETEBAC3.Properties.ShowHeader = False
        Me.LookUpEditServeurETEBAC3.Properties.ValueMember = "ID_SERVEUR"
        Me.LookUpEditServeurETEBAC3.Size = New System.Drawing.Size(275, 20)
        Me.LookUpEditServeurETEBAC3.TabIndex = 1003
        '
        'lblNomServeur
        '
        Me.lblNomServeur.Location = New System.Drawing.Point(166, 149)
        Me.lblNomServeur.Name = "lblNomServeur"
        Me.lblNomServeur.Size = New System.Drawing.Size(133, 13)
        Me.lblNomServeur.TabIndex = 1004
        Me.lblNomServeur.Text = "Nom du serveur ETEBAC 3 :"
        '
        'DataSetServeurETEBAC3
        '
        Me.DataSetServeurETEBAC3.DataSetName = "NewDataSet"
        Me.DataSetServeurETEBAC3.Tables.AddRange(New System.Data.DataTable() {Me.DataTableServeurETEBAC3})
        '
        'DataTableServeurETEBAC3
        '
        Me.DataTableServeurETEBAC3.Columns.AddRange(New System.Data.DataColumn() {Me.TYPE_SERVEUR, Me.NOM_SERVEUR, Me.ID_SERVEUR, Me.PAYS, Me.CODE_BANQUE})
        Me.DataTableServeurETEBAC3.TableName = "DataTableServeur"
        '
        'TYPE_SERVEUR
        '
        Me.TYPE_SERVEUR.ColumnName = "TYPE_SERVEUR"
        '
        'NOM_SERVEUR
        '
        Me.NOM_SERVEUR.ColumnName = "NOM_SERVEUR"
        '
        'ID_SERVEUR
        '
        Me.ID_SERVEUR.ColumnName = "ID_SERVEUR"
        '
        'PAYS
        '
        Me.PAYS.ColumnName = "PAYS"
        '
        'CODE_BANQUE
        '
        Me.CODE_BANQUE.ColumnName = "CODE_BANQUE"
        '
        'DataSetServeurEBICS
        '
        Me.DataSetServeurEBICS.DataSetName = "NewDataSet"
        Me.DataSetServeurEBICS.Tables.AddRange(New System.Data.DataTable() {Me.DataTableServeurEBICS})
        '
        'DataTableServeurEBICS
        '
        Me.DataTableServeurEBICS.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5})
        Me.DataTableServeurEBICS.TableName = "DataTableServeur"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "TYPE_SERVEUR"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "NOM_SERVEUR"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "ID_SERVEUR"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "PAYS"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "CODE_BANQUE"
        '
        'LookUpEditServeurEBICS
        '
        Me.LookUpEditServeurEBICS.Location = New System.Drawing.Point(340, 226)
        Me.LookUpEditServeurEBICS.Name = "LookUpEditServeurEBICS"
        Me.LookUpEditServeurEBICS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditServeurEBICS.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("NOM_SERVEUR", 70, "NOM_SERVEUR"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("TYPE_SERVEUR", 30, "TYPE_SERVEUR"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID_SERVEUR", "ID_SERVEUR", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PAYS", "PAYS")})
        Me.LookUpEditServeurEBICS.Properties.DisplayMember = "NOM_SERVEUR"
        Me.LookUpEditServeurEBICS.Properties.NullText = ""
        Me.LookUpEditServeurEBICS.Properties.ShowFooter = False
        Me.LookUpEditServeurEBICS.Properties.ShowHeader = False
        Me.LookUpEditServeurEBICS.Properties.ValueMember = "ID_SERVEUR"
        Me.LookUpEditServeurEBICS.Size = New System.Drawing.Size(275, 20)
        Me.LookUpEditServeurEBICS.TabIndex = 1005
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(166, 229)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(115, 13)
        Me.LabelControl1.TabIndex = 1006
        Me.LabelControl1.Text = "Nom du serveur EBICS :"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(166, 88)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(292, 16)
        Me.LabelControl2.TabIndex = 1007
        Me.LabelControl2.Text = "Conversion des opérations ETEBAC3 en EBICS"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(166, 178)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(161, 13)
        Me.LabelControl3.TabIndex = 1008
        Me.LabelControl3.Text = "Nombre d'opérations à convertir :"
        '
        'lblNombreOpeAConvertir
        '
        Me.lblNombreOpeAConvertir.Location = New System.Drawing.Point(340, 178)
        Me.lblNombreOpeAConvertir.Name = "lblNombreOpeAConvertir"
        Me.lblNombreOpeAConvertir.Size = New System.Drawing.Size(6, 13)
        Me.lblNombreOpeAConvertir.TabIndex = 1009
        Me.lblNombreOpeAConvertir.Text = "0"
        '
        'FormConvOperationsETEBAC
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 353)
        Me.Controls.Add(Me.lblNombreOpeAConvertir)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LookUpEditServeurEBICS)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LookUpEditServeurETEBAC3)
        Me.Controls.Add(Me.lblNomServeur)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LogoEvreRa)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormConvOperationsETEBAC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Conversion des opérations ETEBAC 3 en EBICS"
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditServeurETEBAC3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetServeurETEBAC3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableServeurETEBAC3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetServeurEBICS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableServeurEBICS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditServeurEBICS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LogoEvreRa As System.Windows.Forms.PictureBox
    Friend WithEvents LookUpEditServeurETEBAC3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblNomServeur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DataSetServeurETEBAC3 As System.Data.DataSet
    Friend WithEvents DataTableServeurETEBAC3 As System.Data.DataTable
    Friend WithEvents TYPE_SERVEUR As System.Data.DataColumn
    Friend WithEvents NOM_SERVEUR As System.Data.DataColumn
    Friend WithEvents ID_SERVEUR As System.Data.DataColumn
    Friend WithEvents PAYS As System.Data.DataColumn
    Friend WithEvents CODE_BANQUE As System.Data.DataColumn
    Friend WithEvents DataSetServeurEBICS As System.Data.DataSet
    Friend WithEvents DataTableServeurEBICS As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents LookUpEditServeurEBICS As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNombreOpeAConvertir As DevExpress.XtraEditors.LabelControl
End Class
