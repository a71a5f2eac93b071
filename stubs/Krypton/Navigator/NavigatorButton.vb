' Stand-in for ComponentFactory.Krypton.Navigator.NavigatorButton: the buttons of a KryptonNavigator
' (KryptonNavigator.Button). ButtonDisplayLogic and CloseButtonDisplay decide which buttons its
' header shows; CloseButtonAction what closing the selected page does.
Namespace ComponentFactory.Krypton.Navigator
    Public Class NavigatorButton
        Private ReadOnly mOwner As KryptonNavigator
        Private mLogic As ButtonDisplayLogic = ButtonDisplayLogic.Context
        Private mCloseDisplay As ButtonDisplay = ButtonDisplay.Logic

        Friend Sub New(ByVal owner As KryptonNavigator)
            mOwner = owner
        End Sub

        Public Property ButtonDisplayLogic As ButtonDisplayLogic
            Get
                Return mLogic
            End Get
            Set(ByVal value As ButtonDisplayLogic)
                mLogic = value
                mOwner.UpdateHeader()
            End Set
        End Property

        Public Property CloseButtonDisplay As ButtonDisplay
            Get
                Return mCloseDisplay
            End Get
            Set(ByVal value As ButtonDisplay)
                mCloseDisplay = value
                mOwner.UpdateHeader()
            End Set
        End Property

        Public Property CloseButtonAction As CloseButtonAction = CloseButtonAction.RemovePageAndDispose

        ''' <summary>
        ''' Values set on these four are only stored here, and the header buttons keep their fixed
        ''' glyphs, whereas in Krypton these values change the buttons shown.
        ''' </summary>
        Public ReadOnly Property PreviousButton As New ButtonSpecNavFixed
        Public ReadOnly Property NextButton As New ButtonSpecNavFixed
        Public ReadOnly Property ContextButton As New ButtonSpecNavFixed
        Public ReadOnly Property CloseButton As New ButtonSpecNavFixed
    End Class
End Namespace
