Partial Class FormServeurEbicsProfil
    Inherits DevExpress.XtraEditors.XtraForm

End Class
