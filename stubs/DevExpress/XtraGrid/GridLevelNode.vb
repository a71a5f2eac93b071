' Stand-in for DevExpress.XtraGrid.GridLevelNode: a level of the views of a grid control: the
' relation of the data it shows (RelationName) and its view (LevelTemplate). The stand-in shows
' the main view only; the levels are kept as set.
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid
    Public Class GridLevelNode
        Private ReadOnly mNodes As New GridLevelNodeCollection

        Public Property RelationName As String = ""
        Public Property LevelTemplate As BaseView

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Nodes As GridLevelNodeCollection
            Get
                Return mNodes
            End Get
        End Property

        Public ReadOnly Property HasChildren As Boolean
            Get
                Return mNodes.Count > 0
            End Get
        End Property
    End Class
End Namespace
