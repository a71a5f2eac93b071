' Stand-in for DevExpress.XtraNavBar.NavBarItem: an entry of a navigation bar (caption, images,
' tag), shown by one link or more in its groups. Changes show at once on the bar.
Imports DevExpress.Utils

Namespace DevExpress.XtraNavBar
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class NavBarItem
        Inherits Component

        Public Event LinkClicked As NavBarLinkEventHandler
        Public Event LinkPressed As NavBarLinkEventHandler

        Private ReadOnly mLinks As New NavLinkCollection()
        Private mNavBar As NavBarControl
        Private mCaption As String = ""
        Private mVisible As Boolean = True
        Private mEnabled As Boolean = True
        Private mSmallImage As Image
        Private mLargeImage As Image
        Private mName As String = ""

        Public Sub New()
        End Sub

        Public Sub New(ByVal caption As String)
            mCaption = If(caption, "")
        End Sub

        ' The links that show the item.
        Public ReadOnly Property Links As NavLinkCollection
            Get
                Return mLinks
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

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(ByVal value As Boolean)
                If mEnabled = value Then Return
                mEnabled = value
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

        Public Property Tag As Object
        Public Property Hint As String = ""
        ''' <summary>
        ''' These image indexes are only stored and cause no rebuild; in DevExpress they pick an
        ''' image from the bar's SmallImages or LargeImages list.
        ''' </summary>
        Public Property SmallImageIndex As Integer = -1
        Public Property LargeImageIndex As Integer = -1
        ' A DevExpress.Utils.SuperToolTip.
        Public Property SuperTip As Object
        ''' <summary>
        ''' The appearance objects are only stored and cause no rebuild, unlike DevExpress, where
        ''' they set how the item's links are painted.
        ''' </summary>
        Public Property Appearance As New AppearanceObject
        Public Property AppearanceHotTracked As New AppearanceObject
        Public Property AppearancePressed As New AppearanceObject
        Public Property AppearanceDisabled As New AppearanceObject
        Public Property CanDrag As Boolean = True
        Public Property AllowAutoSelect As Boolean = True

        Friend Sub RaiseLinkPressed(ByVal e As NavBarLinkEventArgs)
            RaiseEvent LinkPressed(Me, e)
        End Sub

        Friend Sub RaiseLinkClicked(ByVal e As NavBarLinkEventArgs)
            RaiseEvent LinkClicked(Me, e)
        End Sub

        Private Sub Changed()
            For Each link As NavBarItemLink In mLinks
                If link.NavBar IsNot Nothing Then link.NavBar.RequestRebuild()
            Next
        End Sub

        Public Overrides Function ToString() As String
            Return mCaption
        End Function
    End Class
End Namespace
