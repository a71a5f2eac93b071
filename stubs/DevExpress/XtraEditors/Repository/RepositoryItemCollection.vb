' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemCollection: the editor settings
' that a grid keeps for its columns.
Namespace DevExpress.XtraEditors.Repository
    ''' <summary>
    ''' In this stub, an unmatched name returns Nothing.
    ''' </summary>
    Public Class RepositoryItemCollection
        Inherits ObjectModel.Collection(Of RepositoryItem)

        Public Sub AddRange(ByVal items As RepositoryItem())
            For Each i In items
                Add(i)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As RepositoryItem
            Get
                For Each i In Me
                    If i.Name = name Then Return i
                Next
                Return Nothing
            End Get
        End Property
    End Class
End Namespace
