Partial Public Class FormCompte

   Inherits DevExpress.XtraEditors.XtraForm

#Region " Code généré par le Concepteur Windows Form "

#End Region

End Class
