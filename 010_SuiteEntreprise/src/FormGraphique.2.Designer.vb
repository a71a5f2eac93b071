Partial Class FormGraphique
    Inherits DevExpress.XtraEditors.XtraForm

End Class
