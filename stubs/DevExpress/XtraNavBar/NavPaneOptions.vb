' Stand-in for DevExpress.XtraNavBar.NavPaneOptions: the settings of a navigation pane view
' (OptionsNavPane). Setting NavPaneState collapses the bar to its group images or expands it,
' and raises NavPaneStateChanged.
Namespace DevExpress.XtraNavBar
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class NavPaneOptions
        Private ReadOnly mNavBar As NavBarControl
        Private mState As NavPaneState = NavPaneState.Expanded

        Friend Sub New(ByVal navBar As NavBarControl)
            mNavBar = navBar
        End Sub

        Public Property NavPaneState As NavPaneState
            Get
                Return mState
            End Get
            Set(ByVal value As NavPaneState)
                If mState = value Then Return
                mState = value
                mNavBar.OnNavPaneStateChanged()
            End Set
        End Property

        Public Property ExpandedWidth As Integer = 200
        Public Property CollapsedWidth As Integer = 42
        Public Property ShowExpandButton As Boolean = True
        Public Property ShowOverflowPanel As Boolean = True
        Public Property ShowOverflowButton As Boolean = True
        Public Property ShowSplitter As Boolean = True
        Public Property ShowGroupImageInHeader As Boolean
        Public Property AllowOptionsMenuItem As Boolean
        Public Property ShowHeaderText As Boolean = True
        ''' <summary>
        ''' This is a plain Integer here, where DevExpress types it as its GroupImageShowMode enum.
        ''' </summary>
        Public Property GroupImageShowMode As Integer
    End Class
End Namespace
