' Stand-in for DevExpress.XtraBars.BarManagerCategoryCollection: the categories of a bar manager,
' found by index, name or Guid.
Namespace DevExpress.XtraBars
    Public Class BarManagerCategoryCollection
        Inherits Collections.ObjectModel.Collection(Of BarManagerCategory)

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As BarManagerCategory
            Get
                For Each category As BarManagerCategory In Me
                    If category.Name = name Then Return category
                Next
                Return Nothing
            End Get
        End Property

        Default Public Overloads ReadOnly Property Item(ByVal guid As Guid) As BarManagerCategory
            Get
                For Each category As BarManagerCategory In Me
                    If category.Guid = guid Then Return category
                Next
                Return Nothing
            End Get
        End Property

        Public Sub AddRange(ByVal categories As BarManagerCategory())
            For Each category As BarManagerCategory In categories
                Add(category)
            Next
        End Sub
    End Class
End Namespace
