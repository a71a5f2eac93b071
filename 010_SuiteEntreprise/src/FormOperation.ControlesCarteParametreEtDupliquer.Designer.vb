Partial Class FormOperation
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents lblNomFichier As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCarteParametre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnEnrEtDupliquer As DevExpress.XtraEditors.SimpleButton
End Class
