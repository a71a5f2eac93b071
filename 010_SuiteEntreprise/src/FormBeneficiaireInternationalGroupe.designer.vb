Partial Class FormBeneficiaireInternationalGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lbcCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodePostal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAdresse1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnMasquerBenef As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMontrerBenef As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DataSetGroupe As System.Data.DataSet
    Friend WithEvents DataTableGroupe As System.Data.DataTable
    Friend WithEvents BENEF_REPERE As System.Data.DataColumn
    Friend WithEvents BENEF_MONTANT As System.Data.DataColumn
    Friend WithEvents BENEF_DEVISE As System.Data.DataColumn
    Friend WithEvents BENEF_REF_OPE As System.Data.DataColumn
    Friend WithEvents BENEF_CODEPAYS_BDF As System.Data.DataColumn
    Friend WithEvents BENEF_ECO As System.Data.DataColumn
    Friend WithEvents BENEF_FRAIS As System.Data.DataColumn
    Friend WithEvents BENEF_MODE_REG As System.Data.DataColumn
    Friend WithEvents BENEF_MOTIF1 As System.Data.DataColumn
    Friend WithEvents BENEF_MOTIF2 As System.Data.DataColumn
    Friend WithEvents BENEF_MOTIF3 As System.Data.DataColumn
    Friend WithEvents BENEF_MOTIF4 As System.Data.DataColumn
    Friend WithEvents BENEF_PERIODICITE As System.Data.DataColumn
    Friend WithEvents BENEF_PREMIER_VIR As System.Data.DataColumn
    Friend WithEvents BENEF_NB_VIR As System.Data.DataColumn
    Friend WithEvents BENEF_FIN_VIR As System.Data.DataColumn
    Friend WithEvents BENEF_TOP_DATE As System.Data.DataColumn
    Friend WithEvents BENEF_NBDECIMALE As System.Data.DataColumn
    Friend WithEvents BENEF_AUTO As System.Data.DataColumn
    Friend WithEvents GridControlGroupe As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewGroupe As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colBENEF_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_DEVISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_REF_OPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_CODEPAYS_BDF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_ECO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_FRAIS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_MODE_REG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_MOTIF1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_MOTIF2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_MOTIF3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_MOTIF4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_PERIODICITE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_PREMIER_VIR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_NB_VIR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_FIN_VIR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_TOP_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_NBDECIMALE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_AUTO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControlAutreGroupe As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataSetAutreGroupe As System.Data.DataSet
    Friend WithEvents DataTableAutreGroupe As System.Data.DataTable
    Friend WithEvents AutreBENEF_REPERE As System.Data.DataColumn
    Friend WithEvents AutreBENEF_MONTANT As System.Data.DataColumn
    Friend WithEvents AutreBENEF_DEVISE As System.Data.DataColumn
    Friend WithEvents AutreBENEF_NBDECIMALE As System.Data.DataColumn
    Friend WithEvents AutreBENEF_AUTO As System.Data.DataColumn
    Friend WithEvents GridViewAutreGroupe As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colAutreBENEF_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAutreBENEF_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAutreBENEF_DEVISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAutreBENEF_NBDECIMALE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAutreBENEF_AUTO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEditDevise As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEditCodePaysBDF As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemTextEditMontant As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEditCFONB As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents pnlgbxBanque As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
End Class
