' Stand-in for DevExpress.XtraEditors.NavigatorButton: a button of a grid's navigator.
Namespace DevExpress.XtraEditors
    Public Class NavigatorButton
        Public Event Changed As EventHandler

        Private mVisible As Boolean = True
        Private mEnabled As Boolean = True

        Friend Sub New(ByVal kind As NavigatorButtonType, ByVal text As String)
            Me.ButtonType = kind
            Me.Hint = text
        End Sub

        Public ReadOnly Property ButtonType As NavigatorButtonType
        Public Property Hint As String
        Public Property ImageIndex As Integer = -1
        Public Property Tag As Object

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(ByVal value As Boolean)
                mEnabled = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    ' What a navigator button does.
    Public Enum NavigatorButtonType
        First
        PrevPage
        Prev
        [Next]
        NextPage
        Last
        Append
        Remove
        Edit
        EndEdit
        CancelEdit
        Custom
    End Enum
End Namespace
