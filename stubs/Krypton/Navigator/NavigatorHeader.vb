' Stand-in for ComponentFactory.Krypton.Navigator.NavigatorHeader: the headers of a KryptonNavigator
' (KryptonNavigator.Header): which are shown and their values. HeaderVisibleBar shows the header
' bar of the bar modes (its page buttons and heading); HeaderVisiblePrimary the header of the
' HeaderGroup mode.
Namespace ComponentFactory.Krypton.Navigator
    Public Class NavigatorHeader
        Private ReadOnly mOwner As KryptonNavigator
        Private mVisibleBar As Boolean = True
        Private mVisiblePrimary As Boolean = True

        Friend Sub New(ByVal owner As KryptonNavigator)
            mOwner = owner
            HeaderValuesPrimary = New HeaderGroupMapping(owner, "(Empty)")
            HeaderValuesSecondary = New HeaderGroupMapping(owner, "")
        End Sub

        Public Property HeaderVisibleBar As Boolean
            Get
                Return mVisibleBar
            End Get
            Set(ByVal value As Boolean)
                mVisibleBar = value
                mOwner.UpdateHeader()
            End Set
        End Property

        Public Property HeaderVisiblePrimary As Boolean
            Get
                Return mVisiblePrimary
            End Get
            Set(ByVal value As Boolean)
                mVisiblePrimary = value
                mOwner.UpdateHeader()
            End Set
        End Property

        Public Property HeaderVisibleSecondary As Boolean

        Public ReadOnly Property HeaderValuesPrimary As HeaderGroupMapping
        Public ReadOnly Property HeaderValuesSecondary As HeaderGroupMapping
    End Class
End Namespace
