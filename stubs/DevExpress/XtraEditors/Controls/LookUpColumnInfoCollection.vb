' Stand-in for DevExpress.XtraEditors.Controls.LookUpColumnInfoCollection: the columns of a
' look-up editor's drop-down list.
Namespace DevExpress.XtraEditors.Controls
    Public Class LookUpColumnInfoCollection
        Inherits ObjectModel.Collection(Of LookUpColumnInfo)

        Public Sub AddRange(ByVal columns As LookUpColumnInfo())
            For Each c In columns
                Add(c)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal fieldName As String) As LookUpColumnInfo
            Get
                For Each c In Me
                    If c.FieldName = fieldName Then Return c
                Next
                Return Nothing
            End Get
        End Property

        Public ReadOnly Property VisibleCount As Integer
            Get
                Return Me.Where(Function(c) c.Visible).Count()
            End Get
        End Property
    End Class
End Namespace
