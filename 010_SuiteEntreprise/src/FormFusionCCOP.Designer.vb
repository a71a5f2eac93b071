<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFusionCCOP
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

    Friend WithEvents GridControlBanque As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewCompte As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNouvel_Iban As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAncien_Iban As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNouveau_Solde As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDate_Dernier_Solde As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colAncien_Solde As DevExpress.XtraGrid.Columns.GridColumn

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GridControlBanque = New DevExpress.XtraGrid.GridControl
        Me.GridViewCompte = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLibelleCompte = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAncien_Iban = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAncien_Solde = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNouvel_Iban = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNouveau_Solde = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDate_Dernier_Solde = New DevExpress.XtraGrid.Columns.GridColumn
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        CType(Me.GridControlBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControlBanque
        '
        Me.GridControlBanque.Location = New System.Drawing.Point(12, 12)
        Me.GridControlBanque.MainView = Me.GridViewCompte
        Me.GridControlBanque.Name = "GridControlBanque"
        Me.GridControlBanque.Size = New System.Drawing.Size(908, 428)
        Me.GridControlBanque.TabIndex = 1001
        Me.GridControlBanque.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewCompte})
        '
        'GridViewCompte
        '
        Me.GridViewCompte.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ID, Me.colLibelleCompte, Me.colAncien_Iban, Me.colAncien_Solde, Me.colNouvel_Iban, Me.colNouveau_Solde, Me.colDate_Dernier_Solde})
        Me.GridViewCompte.GridControl = Me.GridControlBanque
        Me.GridViewCompte.Name = "GridViewCompte"
        '
        'ID
        '
        Me.ID.Caption = "ID"
        Me.ID.Name = "ID"
        '
        'colLibelleCompte
        '
        Me.colLibelleCompte.Caption = "Libellé du compte"
        Me.colLibelleCompte.FieldName = "Lib_compte"
        Me.colLibelleCompte.Name = "colLibelleCompte"
        Me.colLibelleCompte.OptionsColumn.AllowEdit = False
        Me.colLibelleCompte.Visible = True
        Me.colLibelleCompte.VisibleIndex = 0
        '
        'colAncien_Iban
        '
        Me.colAncien_Iban.Caption = "Ancien numéro de compte"
        Me.colAncien_Iban.FieldName = "Ancien_Iban"
        Me.colAncien_Iban.Name = "colAncien_Iban"
        Me.colAncien_Iban.OptionsColumn.AllowEdit = False
        Me.colAncien_Iban.Visible = True
        Me.colAncien_Iban.VisibleIndex = 1
        '
        'colAncien_Solde
        '
        Me.colAncien_Solde.Caption = "Ancien Solde"
        Me.colAncien_Solde.FieldName = "Ancien_Solde"
        Me.colAncien_Solde.Name = "colAncien_Solde"
        Me.colAncien_Solde.OptionsColumn.AllowEdit = False
        Me.colAncien_Solde.Visible = True
        Me.colAncien_Solde.VisibleIndex = 2
        '
        'colNouvel_Iban
        '
        Me.colNouvel_Iban.Caption = "Nouveau numéro de compte"
        Me.colNouvel_Iban.FieldName = "Nouvel_Iban"
        Me.colNouvel_Iban.Name = "colNouvel_Iban"
        Me.colNouvel_Iban.OptionsColumn.AllowEdit = False
        Me.colNouvel_Iban.Visible = True
        Me.colNouvel_Iban.VisibleIndex = 3
        '
        'colNouveau_Solde
        '
        Me.colNouveau_Solde.Caption = "Solde Depart Nouveau Compte"
        Me.colNouveau_Solde.FieldName = "Nouveau_Solde"
        Me.colNouveau_Solde.Name = "colNouveau_Solde"
        Me.colNouveau_Solde.OptionsColumn.AllowEdit = False
        Me.colNouveau_Solde.Visible = True
        Me.colNouveau_Solde.VisibleIndex = 4
        '
        'colDate_Dernier_Solde
        '
        Me.colDate_Dernier_Solde.Caption = "Date_Dernier_Solde"
        Me.colDate_Dernier_Solde.FieldName = "Date_Dernier_Solde"
        Me.colDate_Dernier_Solde.Name = "colDate_Dernier_Solde"
        Me.colDate_Dernier_Solde.OptionsColumn.AllowEdit = False
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(755, 446)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 25)
        Me.btnOK.TabIndex = 1002
        Me.btnOK.Text = "OK"
        '
        'btnQuitter
        '
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(841, 446)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(72, 25)
        Me.btnQuitter.TabIndex = 1003
        Me.btnQuitter.Text = "Quitter"
        '
        'FormFusionCCOP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(932, 498)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnQuitter)
        Me.Controls.Add(Me.GridControlBanque)
        Me.Name = "FormFusionCCOP"
        Me.Text = "Sélection du compte à migrer"
        CType(Me.GridControlBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewCompte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents colLibelleCompte As DevExpress.XtraGrid.Columns.GridColumn
End Class
