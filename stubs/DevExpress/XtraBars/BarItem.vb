' Stand-in for DevExpress.XtraBars.BarItem: a command of a bar manager (caption, image, state),
' shown by one link or more on bars, submenus and popup menus. Its settings are shown at once on
' every link; a click on a link raises ItemClick here, then on the manager.
Imports DevExpress.Utils

Namespace DevExpress.XtraBars
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class BarItem
        Inherits Component

        Public Event ItemClick As ItemClickEventHandler
        ''' <summary>
        ''' ItemPress is raised in OnClick directly before ItemClick, on the same click; DevExpress
        ''' raises it when the link is pressed, before the click completes.
        ''' </summary>
        Public Event ItemPress As ItemClickEventHandler
        ''' <summary>
        ''' No code in this stub raises ItemDoubleClick, whereas DevExpress raises it when a link is
        ''' double-clicked.
        ''' </summary>
        Public Event ItemDoubleClick As ItemClickEventHandler

        Private ReadOnly mLinks As New BarItemLinkCollection()
        Private mManager As BarManager
        Private mCaption As String = ""
        Private mEnabled As Boolean = True
        Private mVisibility As BarItemVisibility = BarItemVisibility.Always
        Private mGlyph As Image
        Private mImageIndex As Integer = -1
        Private mHint As String = ""
        Private mPaintStyle As BarItemPaintStyle = BarItemPaintStyle.Standard
        Private mWidth As Integer
        Private mShortcut As BarShortcut = BarShortcut.Empty
        Private mName As String = ""
        Private mUpdating As Integer

        ' The links that show the item.
        Public ReadOnly Property Links As BarItemLinkCollection
            Get
                Return mLinks
            End Get
        End Property

        Public Property Manager As BarManager
            Get
                Return mManager
            End Get
            Set(ByVal value As BarManager)
                If mManager Is value Then Return
                Dim old As BarManager = mManager
                mManager = Nothing
                If old IsNot Nothing Then old.Items.Remove(Me)
                mManager = value
                If value IsNot Nothing AndAlso Not value.Items.Contains(Me) Then value.Items.Add(Me)
            End Set
        End Property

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
                OnItemChanged()
            End Set
        End Property

        Public Overridable Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(ByVal value As Boolean)
                If mEnabled = value Then Return
                mEnabled = value
                OnItemChanged()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return mVisibility
            End Get
            Set(ByVal value As BarItemVisibility)
                If mVisibility = value Then Return
                mVisibility = value
                OnItemChanged()
            End Set
        End Property

        Public Property Glyph As Image
            Get
                Return mGlyph
            End Get
            Set(ByVal value As Image)
                mGlyph = value
                OnItemChanged()
            End Set
        End Property

        ''' <summary>
        ''' LargeGlyph, GlyphDisabled and LargeGlyphDisabled are only stored here; UpdateView shows
        ''' just link.Glyph, while DevExpress paints these images for large links and for disabled
        ''' items.
        ''' </summary>
        Public Property LargeGlyph As Image
        Public Property GlyphDisabled As Image
        Public Property LargeGlyphDisabled As Image

        ' The image taken from the manager's Images when the item has no Glyph.
        Public Property ImageIndex As Integer
            Get
                Return mImageIndex
            End Get
            Set(ByVal value As Integer)
                mImageIndex = value
                OnItemChanged()
            End Set
        End Property

        Public Property LargeImageIndex As Integer = -1

        Public Property Hint As String
            Get
                Return mHint
            End Get
            Set(ByVal value As String)
                mHint = If(value, "")
                OnItemChanged()
            End Set
        End Property

        Public Property PaintStyle As BarItemPaintStyle
            Get
                Return mPaintStyle
            End Get
            Set(ByVal value As BarItemPaintStyle)
                mPaintStyle = value
                OnItemChanged()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return mWidth
            End Get
            Set(ByVal value As Integer)
                mWidth = value
                OnItemChanged()
            End Set
        End Property

        Public Property ItemShortcut As BarShortcut
            Get
                Return mShortcut
            End Get
            Set(ByVal value As BarShortcut)
                mShortcut = If(value, BarShortcut.Empty)
                OnItemChanged()
            End Set
        End Property

        Public Property Tag As Object
        Public Property Id As Integer
        Public Property Description As String = ""
        Public Property Category As BarManagerCategory
        Public Property CategoryGuid As Guid
        ' A DevExpress.Utils.SuperToolTip.
        Public Property SuperTip As Object
        Public Property Alignment As BarItemLinkAlignment
        Public Property AllowRightClickInMenu As Boolean = True
        Public Property ShowInCustomizationForm As Boolean = True
        Public Property AccessibleName As String = ""
        Public Property AccessibleDescription As String = ""
        Public Property MergeOrder As Integer
        ''' <summary>
        ''' Appearance, ItemAppearance and ItemInMenuAppearance are only stored; UpdateView applies
        ''' none of their fonts or colours to the strip item, unlike DevExpress, which paints links
        ''' with them.
        ''' </summary>
        Public Property Appearance As New AppearanceObject
        Public Property ItemAppearance As New AppearanceObject
        Public Property ItemInMenuAppearance As New AppearanceObject
        ''' <summary>
        ''' AllowHtmlText is only stored; captions go to the strip item as plain text, so HTML tags
        ''' show literally, whereas DevExpress formats them when this is enabled.
        ''' </summary>
        Public Property AllowHtmlText As DefaultBoolean = DefaultBoolean.Default
        Public Property ItemClickFireMode As BarItemEventFireMode = BarItemEventFireMode.Default

        ' Raises ItemClick as a click on no particular link does.
        Public Overridable Sub PerformClick()
            OnClick(Nothing)
        End Sub

        ' Raises ItemClick as a click on this link does.
        Public Sub PerformClick(ByVal link As BarItemLink)
            OnClick(link)
        End Sub

        ' A click: the item's own event, then the manager's.
        Protected Friend Overridable Sub OnClick(ByVal link As BarItemLink)
            Dim e As New ItemClickEventArgs(Me, link)
            RaiseEvent ItemPress(Me, e)
            RaiseEvent ItemClick(Me, e)
            Dim manager As BarManager = If(link IsNot Nothing AndAlso link.Manager IsNot Nothing, link.Manager, mManager)
            If manager IsNot Nothing Then manager.RaiseItemClick(e)
        End Sub

        ' Holds the links' display until the matching EndUpdate.
        Public Sub BeginUpdate()
            mUpdating += 1
        End Sub

        Public Sub EndUpdate()
            If mUpdating > 0 Then mUpdating -= 1
            If mUpdating = 0 Then OnItemChanged()
        End Sub

        Public Sub CancelUpdate()
            If mUpdating > 0 Then mUpdating -= 1
        End Sub

        Public Sub Refresh()
            OnItemChanged()
        End Sub

        Public Sub ResetSuperTip()
            SuperTip = Nothing
        End Sub

        ' Every link shows the new state.
        Protected Sub OnItemChanged()
            If mUpdating > 0 Then Return
            For Each link As BarItemLink In mLinks.ToArray()
                link.UpdateView()
            Next
        End Sub

        ' The image shown: Glyph, else the manager's image at ImageIndex.
        Friend Function GetGlyph() As Image
            If mGlyph IsNot Nothing Then Return mGlyph
            If mImageIndex >= 0 AndAlso mManager IsNot Nothing Then Return mManager.GetImage(mImageIndex)
            Return Nothing
        End Function

        ' The link that shows this kind of item.
        Friend Overridable Function CreateLink() As BarItemLink
            Return New BarItemLink(Me)
        End Function

        ' The strip item that shows a link of this item on that kind of strip.
        Friend Overridable Function CreateView(ByVal link As BarItemLink, ByVal kind As BarViewKind) As ToolStripItem
            Dim view As ToolStripItem
            Select Case kind
                Case BarViewKind.Toolbar : view = New ToolStripButton()
                Case BarViewKind.StatusBar : view = New ToolStripStatusLabel() With {.IsLink = False}
                Case Else : view = New ToolStripMenuItem()
            End Select
            AddHandler view.Click, Sub() OnClick(link)
            Return view
        End Function

        ' Shows the state of the item and of the link on the strip item.
        Friend Overridable Sub UpdateView(ByVal link As BarItemLink, ByVal view As ToolStripItem)
            view.Name = Name
            view.Text = link.Caption
            view.ToolTipText = If(mHint <> "", mHint, link.Caption)
            view.Enabled = mEnabled
            view.Available = link.IsShown
            view.Image = link.Glyph
            view.Alignment = If(Alignment = BarItemLinkAlignment.Right, ToolStripItemAlignment.Right, ToolStripItemAlignment.Left)
            If TypeOf view.Owner Is ToolStripDropDown OrElse TypeOf view.Owner Is MenuStrip Then
                view.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            Else
                Select Case link.PaintStyle
                    Case BarItemPaintStyle.Caption, BarItemPaintStyle.CaptionInMenu
                        view.DisplayStyle = ToolStripItemDisplayStyle.Text
                    Case BarItemPaintStyle.CaptionGlyph
                        view.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                    Case Else
                        view.DisplayStyle = If(view.Image IsNot Nothing, ToolStripItemDisplayStyle.Image, ToolStripItemDisplayStyle.Text)
                End Select
            End If
            If link.UserWidth > 0 OrElse mWidth > 0 Then
                view.AutoSize = False
                view.Width = If(link.UserWidth > 0, link.UserWidth, mWidth)
            End If
            Dim menuItem As ToolStripMenuItem = TryCast(view, ToolStripMenuItem)
            If menuItem IsNot Nothing AndAlso Not mShortcut.IsEmpty Then
                Try
                    menuItem.ShortcutKeys = mShortcut.Key
                Catch ex As InvalidEnumArgumentException
                    ' A key alone (without Ctrl, Alt or Shift) is no menu shortcut.
                    menuItem.ShortcutKeyDisplayString = mShortcut.ToString()
                End Try
            End If
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                For Each link As BarItemLink In mLinks.ToArray()
                    If link.Links IsNot Nothing Then link.Links.Remove(link)
                Next
                If mManager IsNot Nothing Then Manager = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
