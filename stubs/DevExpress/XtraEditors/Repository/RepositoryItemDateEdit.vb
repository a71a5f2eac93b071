' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemDateEdit: the settings of a date
' editor: its display and edit formats (dd/MM/yyyy by default) and its range.
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase

        ' The editor that these settings make (a grid cell's editor).
        Public Overrides Function CreateEditor() As BaseEdit
            Return New DateEdit
        End Function

        Public Sub New()
            DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            DisplayFormat.FormatString = "d"
            EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            EditFormat.FormatString = "d"
        End Sub

        Public Property VistaTimeProperties As New RepositoryItemTimeEdit
        Public Property MinValue As Date = Date.MinValue
        Public Property MaxValue As Date = Date.MinValue
        Public Property NullDate As Object
        Public Property ShowClear As Boolean = True
        Public Property ShowWeekNumbers As Boolean
        Public Property CalendarTimeEditing As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property ShowToday As Boolean = True
        Public Property VistaDisplayMode As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property VistaEditTime As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default

        ' Reads a date typed in the editor: the edit format (or the mask) first, then the
        ' culture's own forms.
        Public Function ParseDate(ByVal text As String, ByRef value As Date) As Boolean
            Dim formats As New List(Of String)
            If Mask.EditMask <> "" AndAlso Mask.EditMask.Length > 1 Then formats.Add(Mask.EditMask)
            If EditFormat.FormatString.Length > 1 Then formats.Add(EditFormat.FormatString)
            If DisplayFormat.FormatString.Length > 1 Then formats.Add(DisplayFormat.FormatString)
            If Date.TryParseExact(text, formats.ToArray(), Globalization.CultureInfo.CurrentCulture,
                                  Globalization.DateTimeStyles.None, value) Then Return True
            Return Date.TryParse(text, value)
        End Function
    End Class
End Namespace
