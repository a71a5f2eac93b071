' Stand-in for DevExpress.XtraReports.UI.XRBinding: a property of a report control bound to a data
' field ("Text" to "TABLE.COLUMN"), with its format string ("{0:n2}").
Namespace DevExpress.XtraReports.UI
    Public Class XRBinding
        Public Sub New(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String)
            Me.New(propertyName, dataSource, dataMember, "")
        End Sub

        Public Sub New(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String, ByVal formatString As String)
            Me.PropertyName = propertyName
            Me.DataSource = dataSource
            Me.DataMember = If(dataMember, "")
            Me.FormatString = If(formatString, "")
        End Sub

        Public Property PropertyName As String
        Public Property DataSource As Object
        Public Property DataMember As String
        Public Property FormatString As String

        ' The value as the report shows it: through the format string when there is one.
        Friend Shared Function FormatValue(ByVal value As Object, ByVal formatString As String) As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return ""
            If String.IsNullOrEmpty(formatString) Then Return Convert.ToString(value)
            If formatString.Contains("{") Then Return String.Format(formatString, value)
            Dim f As IFormattable = TryCast(value, IFormattable)
            If f IsNot Nothing Then Return f.ToString(formatString, Nothing)
            Return Convert.ToString(value)
        End Function
    End Class
End Namespace
