' Stand-in for ComponentFactory.Krypton.Navigator.KryptonPage: a panel that a KryptonNavigator shows
' when it is the selected page. Text is the page's name on its button; TextTitle, when set, the
' heading. Visible on a page held by a navigator shows or hides the page in the navigator
' (LastVisibleSet); the navigator decides which page is on screen.
Imports ComponentFactory.Krypton.Toolkit

Namespace ComponentFactory.Krypton.Navigator
    Public Class KryptonPage
        Inherits Panel
        Implements ISupportInitialize

        Private mNavigator As KryptonNavigator
        Private mLastVisibleSet As Boolean = True
        Private mTextTitle As String = ""

        Public Sub New()
            Size = New Size(150, 100)
        End Sub

        Public Sub New(ByVal text As String)
            Me.New()
            Me.Text = text
        End Sub

        Public Property UniqueName As String = Guid.NewGuid().ToString("N").ToUpperInvariant()

        Public Property TextTitle As String
            Get
                Return mTextTitle
            End Get
            Set(ByVal value As String)
                mTextTitle = If(value, "")
                If mNavigator IsNot Nothing Then mNavigator.UpdateHeader()
            End Set
        End Property

        Public Property TextDescription As String = ""
        Public Property ToolTipTitle As String = ""
        Public Property ToolTipBody As String = ""
        Public Property ImageSmall As Image
        Public Property ImageMedium As Image
        Public Property ImageLarge As Image
        Public Property Flags As Integer
        Public Property AutoHiddenSlideSize As Size = New Size(200, 200)

#Region "Looks"
        Public ReadOnly Property StateCommon As New PaletteNavigatorRedirect
        Public ReadOnly Property StateDisabled As New PaletteNavigatorRedirect
        Public ReadOnly Property StateNormal As New PaletteNavigatorRedirect
        Public ReadOnly Property StateTracking As New PaletteNavigatorRedirect
        Public ReadOnly Property StatePressed As New PaletteNavigatorRedirect
        Public ReadOnly Property StateSelected As New PaletteNavigatorRedirect
        Public ReadOnly Property OverrideFocus As New PaletteNavigatorRedirect
#End Region

        ' Whether the page is shown in its navigator.
        Public Property LastVisibleSet As Boolean
            Get
                Return mLastVisibleSet
            End Get
            Set(ByVal value As Boolean)
                If mLastVisibleSet = value Then Return
                mLastVisibleSet = value
                If mNavigator IsNot Nothing Then mNavigator.PageVisibilityChanged(Me)
            End Set
        End Property

        ' The navigator that holds the page.
        Friend Property Navigator As KryptonNavigator
            Get
                Return mNavigator
            End Get
            Set(ByVal value As KryptonNavigator)
                mNavigator = value
            End Set
        End Property

        ' Puts the page on screen or takes it off, for the navigator.
        Friend Sub ShowInNavigator(ByVal show As Boolean)
            MyBase.Visible = show
        End Sub

        ' In a navigator, whether the page is shown in it (LastVisibleSet); the navigator puts the
        ' selected page on screen.
        Public Shadows Property Visible As Boolean
            Get
                If mNavigator IsNot Nothing Then Return mLastVisibleSet
                Return MyBase.Visible
            End Get
            Set(ByVal value As Boolean)
                If mNavigator IsNot Nothing Then
                    LastVisibleSet = value
                Else
                    MyBase.Visible = value
                End If
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If mNavigator IsNot Nothing Then mNavigator.UpdateHeader()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
