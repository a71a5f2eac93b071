' Stand-in for DevExpress.XtraEditors.Controls.LookUpColumnInfo: a column of a look-up editor's
' drop-down list.
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors.Controls
    Public Class LookUpColumnInfo
        Public Sub New()
        End Sub

        Public Sub New(ByVal fieldName As String)
            Me.New(fieldName, fieldName)
        End Sub

        Public Sub New(ByVal fieldName As String, ByVal width As Integer)
            Me.New(fieldName, fieldName, width)
        End Sub

        Public Sub New(ByVal fieldName As String, ByVal caption As String)
            Me.New(fieldName, caption, 20)
        End Sub

        Public Sub New(ByVal fieldName As String, ByVal caption As String, ByVal width As Integer)
            Me.New(fieldName, caption, width, FormatType.None, "", True, HorzAlignment.Default)
        End Sub

        Public Sub New(ByVal fieldName As String, ByVal width As Integer, ByVal caption As String)
            Me.New(fieldName, caption, width)
        End Sub

        Public Sub New(ByVal fieldName As String, ByVal caption As String, ByVal width As Integer, ByVal formatType As FormatType,
                       ByVal formatString As String, ByVal visible As Boolean, ByVal alignment As HorzAlignment, ByVal sortOrder As DevExpress.Data.ColumnSortOrder)
            Me.New(fieldName, caption, width, formatType, formatString, visible, alignment)
            Me.SortOrder = sortOrder
        End Sub

        Public Sub New(ByVal fieldName As String, ByVal caption As String, ByVal width As Integer, ByVal formatType As FormatType,
                       ByVal formatString As String, ByVal visible As Boolean, ByVal alignment As HorzAlignment)
            Me.FieldName = fieldName
            Me.Caption = caption
            Me.Width = width
            Me.FormatType = formatType
            Me.FormatString = formatString
            Me.Visible = visible
            Me.Alignment = alignment
        End Sub

        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 20
        Public Property FormatType As FormatType = FormatType.None
        Public Property FormatString As String = ""
        Public Property Visible As Boolean = True
        Public Property Alignment As HorzAlignment = HorzAlignment.Default
        Public Property SortOrder As DevExpress.Data.ColumnSortOrder = DevExpress.Data.ColumnSortOrder.None
    End Class
End Namespace
