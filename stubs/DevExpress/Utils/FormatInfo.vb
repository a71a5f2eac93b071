' Stand-in for DevExpress.Utils.FormatInfo: turns an editor's value into its display text.
Namespace DevExpress.Utils
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class FormatInfo
        Public Property FormatString As String = ""
        Public Property FormatType As FormatType = FormatType.None
        Public Property Format As IFormatProvider

        ' "{0:n2}" is used as a composite format, "n2" as the value's own format.
        Public Overridable Function GetDisplayText(ByVal value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If String.IsNullOrEmpty(FormatString) OrElse FormatType = FormatType.None Then Return Convert.ToString(value)
            If FormatString.Contains("{") Then Return String.Format(Format, FormatString, value)
            Dim f = TryCast(value, IFormattable)
            If f Is Nothing Then Return Convert.ToString(value)
            Return f.ToString(FormatString, Format)
        End Function

        Public Sub Assign(ByVal info As FormatInfo)
            FormatString = info.FormatString
            FormatType = info.FormatType
            Format = info.Format
        End Sub
    End Class
End Namespace
