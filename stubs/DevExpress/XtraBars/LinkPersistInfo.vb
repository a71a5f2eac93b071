' Stand-in for DevExpress.XtraBars.LinkPersistInfo: how the designer writes a link of a bar, a
' submenu or a popup menu. The manager turns each one into a real link (BarItemLink) when the
' form's initialisation ends.
Namespace DevExpress.XtraBars
    ''' <summary>
    ''' Keeps what the designer writes, but CreateLink passes on only the group start, the
    ''' visibility and the caption, glyph, paint style and width that the user-define flags select;
    ''' KeyTip, DropDownKeyTip and MostRecentlyUsed are stored and never reach the link, unlike
    ''' DevExpress links, which use them.
    ''' </summary>
    Public Class LinkPersistInfo
        Public Sub New()
            Visible = True
        End Sub

        Public Sub New(ByVal item As BarItem)
            Me.New(item, False)
        End Sub

        Public Sub New(ByVal item As BarItem, ByVal beginGroup As Boolean)
            Me.New(BarLinkUserDefines.None, item, "", beginGroup, True, True, 0)
        End Sub

        Public Sub New(ByVal userDefines As BarLinkUserDefines, ByVal visible As Boolean, ByVal item As BarItem, ByVal beginGroup As Boolean)
            Me.New(userDefines, item, "", beginGroup, visible, True, 0)
        End Sub

        Public Sub New(ByVal userDefines As BarLinkUserDefines, ByVal item As BarItem, ByVal paintStyle As BarItemPaintStyle)
            Me.New(userDefines, item, "", False, True, True, 0)
            Me.PaintStyle = paintStyle
        End Sub

        Public Sub New(ByVal userDefines As BarLinkUserDefines, ByVal item As BarItem, ByVal caption As String,
                       ByVal beginGroup As Boolean, ByVal visible As Boolean, ByVal mostRecentlyUsed As Boolean, ByVal width As Integer)
            Me.UserDefine = userDefines
            Me.Item = item
            Me.UserCaption = caption
            Me.BeginGroup = beginGroup
            Me.Visible = visible
            Me.MostRecentlyUsed = mostRecentlyUsed
            Me.Width = width
        End Sub

        Public Sub New(ByVal userDefines As BarLinkUserDefines, ByVal item As BarItem, ByVal caption As String,
                       ByVal beginGroup As Boolean, ByVal visible As Boolean, ByVal mostRecentlyUsed As Boolean, ByVal width As Integer,
                       ByVal glyph As Image, ByVal paintStyle As BarItemPaintStyle, ByVal keyTip As String, ByVal dropDownKeyTip As String)
            Me.New(userDefines, item, caption, beginGroup, visible, mostRecentlyUsed, width)
            Me.Glyph = glyph
            Me.PaintStyle = paintStyle
            Me.KeyTip = keyTip
            Me.DropDownKeyTip = dropDownKeyTip
        End Sub

        Public Property Item As BarItem
        Public Property UserDefine As BarLinkUserDefines
        Public Property UserCaption As String = ""
        Public Property BeginGroup As Boolean
        Public Property Visible As Boolean
        Public Property MostRecentlyUsed As Boolean = True
        Public Property Width As Integer
        Public Property Glyph As Image
        Public Property PaintStyle As BarItemPaintStyle
        Public Property KeyTip As String = ""
        Public Property DropDownKeyTip As String = ""

        ' Makes the link in its container, with the settings written by the designer.
        Friend Function CreateLink(ByVal links As BarItemLinkCollection) As BarItemLink
            If Item Is Nothing Then Return Nothing
            Dim link As BarItemLink = links.Add(Item)
            link.BeginGroup = BeginGroup
            link.Visible = Visible
            If (UserDefine And BarLinkUserDefines.Caption) <> 0 Then link.UserCaption = UserCaption
            If (UserDefine And BarLinkUserDefines.Glyph) <> 0 Then link.UserGlyph = Glyph
            If (UserDefine And BarLinkUserDefines.PaintStyle) <> 0 Then link.UserPaintStyle = PaintStyle
            If (UserDefine And BarLinkUserDefines.Width) <> 0 Then link.UserWidth = Width
            Return link
        End Function
    End Class
End Namespace
