' Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsBehavior: whether and how cells are
' edited, and how the grid copies.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsBehavior
        Inherits ViewBaseOptions

        Private mEditable As Boolean = True
        Private mReadOnly As Boolean

        Public Property Editable As Boolean
            Get
                Return mEditable
            End Get
            Set(ByVal value As Boolean)
                mEditable = value
                OnChanged()
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return mReadOnly
            End Get
            Set(ByVal value As Boolean)
                mReadOnly = value
                OnChanged()
            End Set
        End Property

        Public Property EditorShowMode As EditorShowMode = EditorShowMode.Default
        Public Property CopyToClipboardWithColumnHeaders As Boolean = True
        Public Property AllowIncrementalSearch As Boolean
        Public Property AutoPopulateColumns As Boolean = True
        Public Property AutoExpandAllGroups As Boolean
        Public Property AllowAddRows As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowDeleteRows As DefaultBoolean = DefaultBoolean.Default
        Public Property ImmediateUpdateRowPosition As Boolean = True
    End Class
End Namespace
