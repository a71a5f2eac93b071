' Stand-in for DevExpress.XtraGrid.Views.Base.ColumnViewOptionsBehavior: whether and how the cells
' of a view are edited and searched.
Imports DevExpress.Utils

Namespace DevExpress.XtraGrid.Views.Base
    Public Class ColumnViewOptionsBehavior
        Inherits ViewBaseOptions

        Private mEditable As Boolean = True
        Private mReadOnly As Boolean

        ''' <summary>
        ''' Both setters raise Changed even when the value is unchanged, while DevExpress options
        ''' raise it only on a real change.
        ''' </summary>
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
        Public Property AllowIncrementalSearch As Boolean
        Public Property AutoPopulateColumns As Boolean = True
        Public Property AutoSelectAllInEditor As Boolean = True
        Public Property ImmediateUpdateRowPosition As Boolean = True
        Public Property FocusLeaveOnTab As Boolean
        Public Property CacheValuesOnRowUpdating As Integer
        Public Property AllowRuntimeCustomization As Boolean
    End Class
End Namespace
