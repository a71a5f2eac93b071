<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSelection
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.lblCompteAAssocier = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.cboCompteExport = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.cboSocieteImport = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.chkRattacheAAucunCompte = New DevExpress.XtraEditors.CheckEdit
        Me.chkMemoriserRattacheAAucunCompte = New DevExpress.XtraEditors.CheckEdit
        Me.XTC = New DevExpress.XtraTab.XtraTabControl
        Me.XTPCompte = New DevExpress.XtraTab.XtraTabPage
        Me.XTPOperation = New DevExpress.XtraTab.XtraTabPage
        Me.lblSensFichier = New DevExpress.XtraEditors.LabelControl
        Me.lueOperation = New DevExpress.XtraEditors.LookUpEdit
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.lblOperationAAssocier = New DevExpress.XtraEditors.LabelControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.DS_CODEOPE = New System.Data.DataSet
        Me.DataTableOperation = New System.Data.DataTable
        Me.LIBELLE = New System.Data.DataColumn
        Me.CODEOPE = New System.Data.DataColumn
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.lblSensFormat = New DevExpress.XtraEditors.LabelControl
        CType(Me.cboCompteExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSocieteImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRattacheAAucunCompte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMemoriserRattacheAAucunCompte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XTC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTC.SuspendLayout()
        Me.XTPCompte.SuspendLayout()
        Me.XTPOperation.SuspendLayout()
        CType(Me.lueOperation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.DS_CODEOPE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(15, 25)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(446, 35)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Le compte à intégrer n'est pas encore associé un un compte SEv2, veuillez sélectio" & _
            "nner le compte associé :"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(14, 70)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(94, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Compte à intégrer :"
        '
        'lblCompteAAssocier
        '
        Me.lblCompteAAssocier.Location = New System.Drawing.Point(115, 70)
        Me.lblCompteAAssocier.Name = "lblCompteAAssocier"
        Me.lblCompteAAssocier.Size = New System.Drawing.Size(94, 13)
        Me.lblCompteAAssocier.TabIndex = 2
        Me.lblCompteAAssocier.Text = "lblCompteAAssocier"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(15, 104)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "Société :"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(15, 136)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl4.TabIndex = 5
        Me.LabelControl4.Text = "Compte :"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton1.Location = New System.Drawing.Point(341, 6)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Padding = New System.Windows.Forms.Padding(5)
        Me.SimpleButton1.Size = New System.Drawing.Size(118, 27)
        Me.SimpleButton1.TabIndex = 7
        Me.SimpleButton1.Text = "Associer"
        '
        'cboCompteExport
        '
        Me.cboCompteExport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCompteExport.DropDownWidth = 248
        Me.cboCompteExport.Location = New System.Drawing.Point(63, 133)
        Me.cboCompteExport.Name = "cboCompteExport"
        Me.cboCompteExport.Size = New System.Drawing.Size(280, 21)
        Me.cboCompteExport.TabIndex = 23
        '
        'cboSocieteImport
        '
        Me.cboSocieteImport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSocieteImport.DropDownWidth = 248
        Me.cboSocieteImport.Location = New System.Drawing.Point(63, 101)
        Me.cboSocieteImport.Name = "cboSocieteImport"
        Me.cboSocieteImport.Size = New System.Drawing.Size(280, 21)
        Me.cboSocieteImport.TabIndex = 22
        '
        'chkRattacheAAucunCompte
        '
        Me.chkRattacheAAucunCompte.Location = New System.Drawing.Point(12, 169)
        Me.chkRattacheAAucunCompte.Name = "chkRattacheAAucunCompte"
        Me.chkRattacheAAucunCompte.Properties.Caption = "Rattaché à aucun compte"
        Me.chkRattacheAAucunCompte.Size = New System.Drawing.Size(156, 19)
        Me.chkRattacheAAucunCompte.TabIndex = 24
        '
        'chkMemoriserRattacheAAucunCompte
        '
        Me.chkMemoriserRattacheAAucunCompte.Location = New System.Drawing.Point(14, 194)
        Me.chkMemoriserRattacheAAucunCompte.Name = "chkMemoriserRattacheAAucunCompte"
        Me.chkMemoriserRattacheAAucunCompte.Properties.Caption = "Mémoriser ce choix pour toutes les écritures"
        Me.chkMemoriserRattacheAAucunCompte.Size = New System.Drawing.Size(329, 19)
        Me.chkMemoriserRattacheAAucunCompte.TabIndex = 25
        Me.chkMemoriserRattacheAAucunCompte.Visible = False
        '
        'XTC
        '
        Me.XTC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XTC.Location = New System.Drawing.Point(0, 0)
        Me.XTC.Name = "XTC"
        Me.XTC.SelectedTabPage = Me.XTPCompte
        Me.XTC.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.XTC.Size = New System.Drawing.Size(471, 316)
        Me.XTC.TabIndex = 26
        Me.XTC.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XTPCompte, Me.XTPOperation})
        '
        'XTPCompte
        '
        Me.XTPCompte.Controls.Add(Me.LabelControl1)
        Me.XTPCompte.Controls.Add(Me.chkMemoriserRattacheAAucunCompte)
        Me.XTPCompte.Controls.Add(Me.LabelControl2)
        Me.XTPCompte.Controls.Add(Me.chkRattacheAAucunCompte)
        Me.XTPCompte.Controls.Add(Me.lblCompteAAssocier)
        Me.XTPCompte.Controls.Add(Me.cboCompteExport)
        Me.XTPCompte.Controls.Add(Me.LabelControl3)
        Me.XTPCompte.Controls.Add(Me.cboSocieteImport)
        Me.XTPCompte.Controls.Add(Me.LabelControl4)
        Me.XTPCompte.Name = "XTPCompte"
        Me.XTPCompte.Size = New System.Drawing.Size(464, 309)
        Me.XTPCompte.Text = "Compte"
        '
        'XTPOperation
        '
        Me.XTPOperation.Controls.Add(Me.lblSensFormat)
        Me.XTPOperation.Controls.Add(Me.LabelControl9)
        Me.XTPOperation.Controls.Add(Me.lblSensFichier)
        Me.XTPOperation.Controls.Add(Me.lueOperation)
        Me.XTPOperation.Controls.Add(Me.LabelControl8)
        Me.XTPOperation.Controls.Add(Me.LabelControl7)
        Me.XTPOperation.Controls.Add(Me.LabelControl5)
        Me.XTPOperation.Controls.Add(Me.LabelControl6)
        Me.XTPOperation.Controls.Add(Me.lblOperationAAssocier)
        Me.XTPOperation.Name = "XTPOperation"
        Me.XTPOperation.Size = New System.Drawing.Size(464, 309)
        Me.XTPOperation.Text = "Operation"
        '
        'lblSensFichier
        '
        Me.lblSensFichier.Location = New System.Drawing.Point(164, 166)
        Me.lblSensFichier.Name = "lblSensFichier"
        Me.lblSensFichier.Size = New System.Drawing.Size(33, 13)
        Me.lblSensFichier.TabIndex = 12
        Me.lblSensFichier.Text = "lblSens"
        '
        'lueOperation
        '
        Me.lueOperation.Location = New System.Drawing.Point(164, 208)
        Me.lueOperation.Name = "lueOperation"
        Me.lueOperation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueOperation.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CODEOPE", "CODEOPE", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LIBELLE", "LIBELLE")})
        Me.lueOperation.Properties.PopupSizeable = False
        Me.lueOperation.Properties.ShowFooter = False
        Me.lueOperation.Properties.ShowHeader = False
        Me.lueOperation.Size = New System.Drawing.Size(187, 20)
        Me.lueOperation.TabIndex = 11
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(15, 166)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(99, 13)
        Me.LabelControl8.TabIndex = 10
        Me.LabelControl8.Text = "Sens dans le fichier :"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(15, 211)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(99, 13)
        Me.LabelControl7.TabIndex = 7
        Me.LabelControl7.Text = "Opération associée :"
        '
        'LabelControl5
        '
        Me.LabelControl5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Location = New System.Drawing.Point(15, 25)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(422, 35)
        Me.LabelControl5.TabIndex = 3
        Me.LabelControl5.Text = "Le libellé de l'opération trouvé n'a pas encore été associé à un code opération c" & _
            "onnu, veuillez sélectionner le code opération associé à ce libellé :"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(14, 99)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(144, 13)
        Me.LabelControl6.TabIndex = 4
        Me.LabelControl6.Text = "Libellé d'opération à associer :"
        '
        'lblOperationAAssocier
        '
        Me.lblOperationAAssocier.Location = New System.Drawing.Point(164, 99)
        Me.lblOperationAAssocier.Name = "lblOperationAAssocier"
        Me.lblOperationAAssocier.Size = New System.Drawing.Size(105, 13)
        Me.lblOperationAAssocier.TabIndex = 5
        Me.lblOperationAAssocier.Text = "lblOperationAAssocier"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.SimpleButton2)
        Me.Panel1.Controls.Add(Me.SimpleButton1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 316)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(471, 41)
        Me.Panel1.TabIndex = 27
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton2.Image = My.Resources.Resources.delete2
        Me.SimpleButton2.Location = New System.Drawing.Point(12, 6)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Padding = New System.Windows.Forms.Padding(5)
        Me.SimpleButton2.Size = New System.Drawing.Size(122, 27)
        Me.SimpleButton2.TabIndex = 8
        Me.SimpleButton2.Text = "Tout Annuler"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.XTC)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(471, 316)
        Me.XtraScrollableControl1.TabIndex = 28
        '
        'DS_CODEOPE
        '
        Me.DS_CODEOPE.DataSetName = "DS_CODEOPE"
        Me.DS_CODEOPE.Locale = New System.Globalization.CultureInfo("fr-FR")
        Me.DS_CODEOPE.Tables.AddRange(New System.Data.DataTable() {Me.DataTableOperation})
        '
        'DataTableOperation
        '
        Me.DataTableOperation.Columns.AddRange(New System.Data.DataColumn() {Me.LIBELLE, Me.CODEOPE})
        Me.DataTableOperation.TableName = "DataTableOperation"
        '
        'LIBELLE
        '
        Me.LIBELLE.ColumnName = "LIBELLE"
        '
        'CODEOPE
        '
        Me.CODEOPE.ColumnName = "CODEOPE"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(15, 141)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl9.TabIndex = 13
        Me.LabelControl9.Text = "Sens du format :"
        '
        'lblSensFormat
        '
        Me.lblSensFormat.Location = New System.Drawing.Point(164, 141)
        Me.lblSensFormat.Name = "lblSensFormat"
        Me.lblSensFormat.Size = New System.Drawing.Size(134, 13)
        Me.lblSensFormat.TabIndex = 14
        Me.lblSensFormat.Text = "D pour Débit , C pour Crédit"
        '
        'FormSelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(471, 357)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSelection"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "textTitre"
        Me.TopMost = True
        CType(Me.cboCompteExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSocieteImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRattacheAAucunCompte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMemoriserRattacheAAucunCompte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XTC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTC.ResumeLayout(False)
        Me.XTPCompte.ResumeLayout(False)
        Me.XTPCompte.PerformLayout()
        Me.XTPOperation.ResumeLayout(False)
        Me.XTPOperation.PerformLayout()
        CType(Me.lueOperation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.DS_CODEOPE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableOperation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCompteAAssocier As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboCompteExport As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cboSocieteImport As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents chkRattacheAAucunCompte As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMemoriserRattacheAAucunCompte As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents XTC As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XTPCompte As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XTPOperation As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOperationAAssocier As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DS_CODEOPE As System.Data.DataSet
    Friend WithEvents lueOperation As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DataTableOperation As System.Data.DataTable
    Friend WithEvents LIBELLE As System.Data.DataColumn
    Friend WithEvents CODEOPE As System.Data.DataColumn
    Friend WithEvents lblSensFichier As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblSensFormat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
End Class
