' Stand-in for DevExpress.XtraNavBar.NavBarGroup: a group of a navigation bar, with a caption
' and either links to items or a control container. Each group keeps its selected link; the
' navigation bar raises SelectedLinkChanged when that of the active group changes.
Imports DevExpress.Utils

Namespace DevExpress.XtraNavBar
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class NavBarGroup
        Inherits Component

        Private ReadOnly mItemLinks As NavLinkCollection
        Private mNavBar As NavBarControl
        Private mCaption As String = ""
        Private mVisible As Boolean = True
        Private mExpanded As Boolean
        Private mSelectedLinkIndex As Integer = -1
        Private mSmallImage As Image
        Private mLargeImage As Image
        Private mGroupStyle As NavBarGroupStyle = NavBarGroupStyle.Default
        Private mControlContainer As NavBarGroupControlContainer
        Private mGroupClientHeight As Integer = -1
        Private mName As String = ""

        Public Sub New()
            mItemLinks = New NavLinkCollection(Me)
        End Sub

        Public Sub New(ByVal caption As String)
            Me.New()
            mCaption = If(caption, "")
        End Sub

        Public ReadOnly Property ItemLinks As NavLinkCollection
            Get
                Return mItemLinks
            End Get
        End Property

        Public ReadOnly Property NavBar As NavBarControl
            Get
                Return mNavBar
            End Get
        End Property

        Friend Sub SetNavBar(ByVal navBar As NavBarControl)
            mNavBar = navBar
        End Sub

        Public Property Name As String
            Get
                If mName = "" AndAlso Site IsNot Nothing Then Return Site.Name
                Return mName
            End Get
            Set(ByVal value As String)
                mName = If(value, "")
            End Set
        End Property

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(ByVal value As String)
                mCaption = If(value, "")
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                If mVisible = value Then Return
                mVisible = value
                Changed()
            End Set
        End Property

        ' Whether the group shows its content (in an explorer bar view).
        Public Property Expanded As Boolean
            Get
                Return mExpanded
            End Get
            Set(ByVal value As Boolean)
                If mExpanded = value Then Return
                mExpanded = value
                If mNavBar IsNot Nothing Then mNavBar.OnGroupExpandedChanged(Me)
                Changed()
            End Set
        End Property

        Public Property SmallImage As Image
            Get
                Return mSmallImage
            End Get
            Set(ByVal value As Image)
                mSmallImage = value
                Changed()
            End Set
        End Property

        Public Property LargeImage As Image
            Get
                Return mLargeImage
            End Get
            Set(ByVal value As Image)
                mLargeImage = value
                Changed()
            End Set
        End Property

        Public Property GroupStyle As NavBarGroupStyle
            Get
                Return mGroupStyle
            End Get
            Set(ByVal value As NavBarGroupStyle)
                mGroupStyle = value
                Changed()
            End Set
        End Property

        ' The panel shown as the group's content when GroupStyle is ControlContainer.
        Public Property ControlContainer As NavBarGroupControlContainer
            Get
                Return mControlContainer
            End Get
            Set(ByVal value As NavBarGroupControlContainer)
                If mControlContainer IsNot Nothing Then mControlContainer.OwnerGroup = Nothing
                mControlContainer = value
                If value IsNot Nothing Then value.OwnerGroup = Me
                Changed()
            End Set
        End Property

        Public Property GroupClientHeight As Integer
            Get
                Return mGroupClientHeight
            End Get
            Set(ByVal value As Integer)
                mGroupClientHeight = value
                Changed()
            End Set
        End Property

        Public Property Tag As Object
        Public Property Hint As String = ""
        Public Property GroupCaptionUseImage As NavBarImage = NavBarImage.Default
        Public Property NavigationPaneVisible As Boolean = True
        ''' <summary>
        ''' These image indexes are only stored and cause no rebuild; in DevExpress they pick an
        ''' image from the bar's SmallImages or LargeImages list.
        ''' </summary>
        Public Property SmallImageIndex As Integer = -1
        Public Property LargeImageIndex As Integer = -1
        Public Property TopVisibleLinkIndex As Integer
        ''' <summary>
        ''' This is a plain Integer that nothing in this stub reads. DevExpress types this property
        ''' as its NavBarDragDrop flags enum.
        ''' </summary>
        Public Property DragDropFlags As Integer
        ' A DevExpress.Utils.SuperToolTip.
        Public Property SuperTip As Object
        ''' <summary>
        ''' The appearance objects are only stored and cause no rebuild, unlike DevExpress, where
        ''' they set how the group is painted.
        ''' </summary>
        Public Property Appearance As New AppearanceObject
        Public Property AppearanceBackground As New AppearanceObject
        Public Property AppearanceHotTracked As New AppearanceObject
        Public Property AppearancePressed As New AppearanceObject

        ' The index of the selected link in ItemLinks (-1: none).
        Public Property SelectedLinkIndex As Integer
            Get
                Return mSelectedLinkIndex
            End Get
            Set(ByVal value As Integer)
                If value < -1 OrElse value >= mItemLinks.Count Then value = -1
                If mItemLinks.Count = 0 AndAlso mNavBar Is Nothing Then
                    ' Set by the designer before the links: kept as is.
                    mSelectedLinkIndex = value
                    Return
                End If
                SetSelectedLinkIndex(value)
            End Set
        End Property

        Public Property SelectedLink As NavBarItemLink
            Get
                If mSelectedLinkIndex < 0 OrElse mSelectedLinkIndex >= mItemLinks.Count Then Return Nothing
                Return mItemLinks(mSelectedLinkIndex)
            End Get
            Set(ByVal value As NavBarItemLink)
                SetSelectedLinkIndex(If(value Is Nothing, -1, mItemLinks.IndexOf(value)))
            End Set
        End Property

        ' Selects the link at this index, and tells the navigation bar when it changed.
        Friend Sub SetSelectedLinkIndex(ByVal value As Integer)
            If value = mSelectedLinkIndex Then Return
            mSelectedLinkIndex = value
            If mNavBar IsNot Nothing Then mNavBar.OnGroupSelectedLinkChanged(Me)
        End Sub

        ' The selection is dropped without notice (another group's link was selected).
        Friend Sub ClearSelection()
            mSelectedLinkIndex = -1
        End Sub

        ' The selection is put back without notice (the links were put in another order).
        Friend Sub SetSelectedLinkQuiet(ByVal index As Integer)
            mSelectedLinkIndex = index
        End Sub

        Public Function AddItem() As NavBarItemLink
            Dim item As New NavBarItem()
            If mNavBar IsNot Nothing Then mNavBar.Items.Add(item)
            Return mItemLinks.Add(item)
        End Function

        Friend Sub LinksChanged()
            Changed()
        End Sub

        ' A link left the group: the selection follows the link it was on.
        Friend Sub LinkRemoved(ByVal index As Integer)
            If mSelectedLinkIndex = index Then
                SetSelectedLinkIndex(-1)
            ElseIf mSelectedLinkIndex > index Then
                mSelectedLinkIndex -= 1
            End If
            Changed()
        End Sub

        Private Sub Changed()
            If mNavBar IsNot Nothing Then mNavBar.RequestRebuild()
        End Sub

        Public Overrides Function ToString() As String
            Return mCaption
        End Function
    End Class
End Namespace
