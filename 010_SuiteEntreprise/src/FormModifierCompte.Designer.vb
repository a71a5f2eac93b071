<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormModifierCompte
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
     Private Sub InitializeComponent()
        Me.cboCompteExport = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cboSocieteImport = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton()
        Me.chkEcrituresNonRattachees = New DevExpress.XtraEditors.CheckEdit()
        Me.DS_CODEOPE = New System.Data.DataSet()
        Me.DataTableOperation = New System.Data.DataTable()
        Me.LIBELLE = New System.Data.DataColumn()
        Me.CODEOPE = New System.Data.DataColumn()
        CType(Me.cboCompteExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSocieteImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEcrituresNonRattachees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_CODEOPE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboCompteExport
        '
        Me.cboCompteExport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCompteExport.DropDownWidth = 248
        Me.cboCompteExport.Location = New System.Drawing.Point(75, 89)
        Me.cboCompteExport.Name = "cboCompteExport"
        Me.cboCompteExport.Size = New System.Drawing.Size(308, 21)
        Me.cboCompteExport.TabIndex = 27
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 63)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl3.TabIndex = 24
        Me.LabelControl3.Text = "Société :"
        '
        'cboSocieteImport
        '
        Me.cboSocieteImport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSocieteImport.DropDownWidth = 248
        Me.cboSocieteImport.Location = New System.Drawing.Point(75, 59)
        Me.cboSocieteImport.Name = "cboSocieteImport"
        Me.cboSocieteImport.Size = New System.Drawing.Size(308, 21)
        Me.cboSocieteImport.TabIndex = 26
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(12, 92)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl4.TabIndex = 25
        Me.LabelControl4.Text = "Compte :"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(350, 13)
        Me.LabelControl1.TabIndex = 28
        Me.LabelControl1.Text = "Veuillez définir le compte sur lequel rattacher les écritures sélectionnées :"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(308, 157)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 29
        Me.btnOK.Text = "OK"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(227, 157)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(75, 23)
        Me.btnAnnuler.TabIndex = 30
        Me.btnAnnuler.Text = "Annuler"
        '
        'chkEcrituresNonRattachees
        '
        Me.chkEcrituresNonRattachees.Location = New System.Drawing.Point(12, 119)
        Me.chkEcrituresNonRattachees.Name = "chkEcrituresNonRattachees"
        Me.chkEcrituresNonRattachees.Properties.Caption = "Ecritures non rattachées"
        Me.chkEcrituresNonRattachees.Size = New System.Drawing.Size(177, 19)
        Me.chkEcrituresNonRattachees.TabIndex = 31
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
        'FormModifierCompte
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(395, 192)
        Me.Controls.Add(Me.chkEcrituresNonRattachees)
        Me.Controls.Add(Me.btnAnnuler)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.cboCompteExport)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.cboSocieteImport)
        Me.Controls.Add(Me.LabelControl4)
        Me.Name = "FormModifierCompte"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Sélectionner le compte à rattacher"
        CType(Me.cboCompteExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSocieteImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEcrituresNonRattachees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_CODEOPE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableOperation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
   Friend WithEvents cboCompteExport As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
   Friend WithEvents cboSocieteImport As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
   Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
   Friend WithEvents chkEcrituresNonRattachees As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DS_CODEOPE As System.Data.DataSet
    Friend WithEvents DataTableOperation As System.Data.DataTable
    Friend WithEvents LIBELLE As System.Data.DataColumn
    Friend WithEvents CODEOPE As System.Data.DataColumn
End Class
