Partial Class FormBeneficiaireInternational
    Inherits DevExpress.XtraEditors.XtraForm

    'DataSet

    'Table DataTable dans DataSet
    'Colonnes DataColumn dans Table DataTable

End Class
