' Stand-in for DevExpress.XtraReports.UI.MultiColumn: the column layout of a detail band, kept as
' set (the plain renderer prints one column).
Namespace DevExpress.XtraReports.UI
    Public Class MultiColumn
        Public Property ColumnCount As Integer = 1
        Public Property ColumnWidth As Single
        Public Property ColumnSpacing As Single
        Public Property Mode As Integer
    End Class
End Namespace
