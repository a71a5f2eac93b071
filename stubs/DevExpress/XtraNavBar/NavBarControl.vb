' Stand-in for DevExpress.XtraNavBar.NavBarControl: a navigation bar of groups of item links.
' It is drawn with Windows Forms buttons. In a navigation pane (or side bar) view the caption
' of the active group is at the top, its links or its control container under it, and a button
' for each visible group at the bottom; in an explorer bar view each group has a header and, when
' expanded, its content under it. Pressing a link raises LinkPressed, selects it
' (SelectedLinkChanged) and raises LinkClicked; a header click activates its group
' (ActiveGroupChanged) or expands it. The layout (order of groups and links, expanded groups,
' pane state) is saved to and restored from a plain XML file.
Imports System.Xml
Imports DevExpress.Utils
Imports DevExpress.XtraNavBar.ViewInfo

Namespace DevExpress.XtraNavBar
    Public Class NavBarControl
        Inherits Panel
        Implements ISupportInitialize

        Public Event LinkClicked As NavBarLinkEventHandler
        Public Event LinkPressed As NavBarLinkEventHandler
        Public Event SelectedLinkChanged As NavBarSelectedLinkChangedEventHandler
        Public Event ActiveGroupChanged As NavBarGroupEventHandler
        Public Event GroupExpanded As NavBarGroupEventHandler
        Public Event GroupCollapsed As NavBarGroupEventHandler
        Public Event NavPaneStateChanged As EventHandler

        Private ReadOnly mGroups As NavGroupCollection
        Private ReadOnly mItems As NavItemCollection
        Private ReadOnly mOptionsNavPane As NavPaneOptions
        Private ReadOnly mViewControls As New List(Of Control)
        Private mActiveGroup As NavBarGroup
        Private mSelectedLink As NavBarItemLink
        Private mInitializing As Integer
        Private mRebuildPosted As Boolean
        Private mDirty As Boolean = True
        Private mNavPaneForm As Form
        Private mPaintStyleKind As NavBarViewKind = NavBarViewKind.Default
        ' The measures of the view, by the name the program reads through reflection.
        Private viewInfo As NavBarViewInfo

        Public Sub New()
            mGroups = New NavGroupCollection(Me)
            mItems = New NavItemCollection(Me)
            mOptionsNavPane = New NavPaneOptions(Me)
            viewInfo = New NavBarViewInfo(Me)
            AutoScroll = True
        End Sub

        ' The height of the caption band at the top of a navigation pane.
        Friend ReadOnly Property PaneHeaderHeight As Integer
            Get
                Return Math.Max(28, Font.Height + 12)
            End Get
        End Property

        Public ReadOnly Property Groups As NavGroupCollection
            Get
                Return mGroups
            End Get
        End Property

        Public ReadOnly Property Items As NavItemCollection
            Get
                Return mItems
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsNavPane As NavPaneOptions
            Get
                Return mOptionsNavPane
            End Get
        End Property

        Public Property PaintStyleKind As NavBarViewKind
            Get
                Return mPaintStyleKind
            End Get
            Set(ByVal value As NavBarViewKind)
                mPaintStyleKind = value
                viewInfo = If(value = NavBarViewKind.NavigationPane, New NavigationPaneViewInfo(Me), New NavBarViewInfo(Me))
                RequestRebuild()
            End Set
        End Property

        ''' <summary>
        ''' PaintStyleName is only stored here and never changes the view. In DevExpress it selects
        ''' the paint style by name, while in this stub only PaintStyleKind switches between views.
        ''' </summary>
        Public Property PaintStyleName As String = ""
        Public Property AllowSelectedLink As Boolean
        Public Property EachGroupHasSelectedLink As Boolean
        Public Property LayoutVersion As String = ""
        Public Property StoreDefaultPaintStyleName As Boolean
        ''' <summary>
        ''' Ignored here: in a pane view the active group's content takes whatever height the
        ''' caption band and group buttons leave. DevExpress sizes the navigation pane's group
        ''' client area by this value.
        ''' </summary>
        Public Property NavigationPaneGroupClientHeight As Integer = -1
        ''' <summary>
        ''' Ignored here: every visible group gets a button at the bottom of a pane view. DevExpress
        ''' shows at most this many group buttons in the navigation pane.
        ''' </summary>
        Public Property NavigationPaneMaxVisibleGroups As Integer = -1
        ''' <summary>
        ''' Never read, since this stub has no overflow panel. DevExpress uses it for the images of
        ''' the groups shown in the navigation pane's overflow panel.
        ''' </summary>
        Public Property NavigationPaneOverflowPanelUseSmallImages As Boolean = True
        ''' <summary>
        ''' Ignored here: OnLayout stacks each part right under the previous one with no gap.
        ''' DevExpress leaves this distance between adjacent groups in an explorer bar view.
        ''' </summary>
        Public Property ExplorerBarGroupInterval As Integer = 3
        ''' <summary>
        ''' Ignored here: every part is placed at the left edge at the full client width. DevExpress
        ''' indents explorer bar groups from the control's edges by this value.
        ''' </summary>
        Public Property ExplorerBarGroupOuterIndent As Integer = -1
        ''' <summary>
        ''' Ignored here: scrolling is the Panel's AutoScroll, set in the constructor, not the
        ''' scroll style DevExpress applies in a skinned explorer bar view.
        ''' </summary>
        Public Property SkinExplorerBarViewScrollStyle As SkinExplorerBarViewScrollStyle = SkinExplorerBarViewScrollStyle.Default
        Public Property HideGroupCaptions As Boolean
        ''' <summary>
        ''' Neither hint setting is read here, so no tooltips appear over headers or links.
        ''' DevExpress shows group and link hints when these are on.
        ''' </summary>
        Public Property ShowGroupHint As Boolean = True
        Public Property ShowLinkHint As Boolean = True
        Public Property ContentButtonHint As String
        ''' <summary>
        ''' Ignored here: nothing in this stub drags links or groups. DevExpress enables that drag
        ''' and drop through these flags.
        ''' </summary>
        Public Property DragDropFlags As Integer
        ''' <summary>
        ''' Only stored here: headers and links are flat Windows Forms buttons. DevExpress paints
        ''' the whole bar with this look and feel.
        ''' </summary>
        Public Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        ''' <summary>
        ''' Neither image collection is read here: link and header images come only from each item's
        ''' and group's own SmallImage and LargeImage. DevExpress also takes images from these
        ''' collections by the items' image indexes.
        ''' </summary>
        Public Property SmallImages As Object
        Public Property LargeImages As Object
        ''' <summary>
        ''' Only stored here: the one appearance used is each item's own Appearance, which
        ''' CreateLinkList applies to its link button. DevExpress paints the bar's parts with these
        ''' appearances.
        ''' </summary>
        Public Property Appearance As New NavBarAppearances

        ' The window that shows the active group's content while the pane is collapsed.
        Public ReadOnly Property NavPaneForm As Form
            Get
                Return mNavPaneForm
            End Get
        End Property

        Public Property ActiveGroup As NavBarGroup
            Get
                Return mActiveGroup
            End Get
            Set(ByVal value As NavBarGroup)
                If value Is mActiveGroup Then Return
                If value IsNot Nothing AndAlso Not mGroups.Contains(value) Then Return
                mActiveGroup = value
                RequestRebuild()
                If IsInitializing Then Return
                OnActiveGroupChanged(New NavBarGroupEventArgs(value))
            End Set
        End Property

        ' The selected link: that of the active group when each group keeps its own.
        Public Property SelectedLink As NavBarItemLink
            Get
                If EachGroupHasSelectedLink Then Return If(mActiveGroup Is Nothing, Nothing, mActiveGroup.SelectedLink)
                Return mSelectedLink
            End Get
            Set(ByVal value As NavBarItemLink)
                If value Is Nothing Then
                    If EachGroupHasSelectedLink Then
                        If mActiveGroup IsNot Nothing Then mActiveGroup.SelectedLink = Nothing
                    ElseIf mSelectedLink IsNot Nothing AndAlso mSelectedLink.Group IsNot Nothing Then
                        mSelectedLink.Group.SelectedLink = Nothing
                    End If
                    Return
                End If
                If value.Group Is Nothing OrElse value.NavBar IsNot Me Then Return
                value.Group.SelectedLink = value
            End Set
        End Property

        Public ReadOnly Property IsInitializing As Boolean
            Get
                Return mInitializing > 0
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInitializing += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If mInitializing > 0 Then mInitializing -= 1
            If mInitializing > 0 Then Return
            For Each group As NavBarGroup In mGroups
                ' A selection the designer set before the links were there.
                If group.SelectedLinkIndex >= group.ItemLinks.Count Then group.ClearSelection()
                If Not EachGroupHasSelectedLink AndAlso mSelectedLink Is Nothing Then mSelectedLink = group.SelectedLink
            Next
            If mActiveGroup Is Nothing AndAlso mGroups.Count > 0 Then mActiveGroup = mGroups(0)
            RequestRebuild()
        End Sub

        Public Sub BeginUpdate()
            mInitializing += 1
        End Sub

        Public Sub EndUpdate()
            EndInit()
        End Sub

        Protected Overridable Sub OnActiveGroupChanged(ByVal e As NavBarGroupEventArgs)
            RaiseEvent ActiveGroupChanged(Me, e)
        End Sub

        ' A group's selected link changed: with one selection for the whole bar the other groups
        ' lose theirs; the event is raised for the active group (or any group when the bar has one
        ' selection only).
        Friend Sub OnGroupSelectedLinkChanged(ByVal group As NavBarGroup)
            Dim link As NavBarItemLink = group.SelectedLink
            If Not EachGroupHasSelectedLink Then
                For Each other As NavBarGroup In mGroups
                    If other IsNot group Then other.ClearSelection()
                Next
                mSelectedLink = link
            End If
            RequestRebuild()
            If IsInitializing Then Return
            If EachGroupHasSelectedLink AndAlso group IsNot mActiveGroup Then Return
            RaiseEvent SelectedLinkChanged(Me, New NavBarSelectedLinkChangedEventArgs(group, link))
        End Sub

        Friend Sub OnGroupExpandedChanged(ByVal group As NavBarGroup)
            If IsInitializing Then Return
            If group.Expanded Then
                RaiseEvent GroupExpanded(Me, New NavBarGroupEventArgs(group))
            Else
                RaiseEvent GroupCollapsed(Me, New NavBarGroupEventArgs(group))
            End If
        End Sub

        Friend Sub OnNavPaneStateChanged()
            If mNavPaneForm IsNot Nothing Then mNavPaneForm.Hide()
            RequestRebuild()
            RaiseEvent NavPaneStateChanged(Me, EventArgs.Empty)
        End Sub

        Friend Sub GroupAdded(ByVal group As NavBarGroup)
            RequestRebuild()
        End Sub

        Friend Sub GroupRemoved(ByVal group As NavBarGroup)
            If mActiveGroup Is group Then mActiveGroup = If(mGroups.Count > 0, mGroups(0), Nothing)
            If mSelectedLink IsNot Nothing AndAlso mSelectedLink.Group Is group Then mSelectedLink = Nothing
            RequestRebuild()
        End Sub

        ' A link's item belongs to the bar's items.
        Friend Sub AddItemOf(ByVal link As NavBarItemLink)
            If Not mItems.Contains(link.Item) Then mItems.Add(link.Item)
        End Sub

        ' A press then a click on the link, as the mouse does.
        Friend Sub ClickLink(ByVal link As NavBarItemLink)
            If Not link.Enabled Then Return
            PressLink(link)
            ReleaseLink(link)
        End Sub

        Private Sub PressLink(ByVal link As NavBarItemLink)
            Dim e As New NavBarLinkEventArgs(link)
            link.Item.RaiseLinkPressed(e)
            RaiseEvent LinkPressed(Me, e)
        End Sub

        Private Sub ReleaseLink(ByVal link As NavBarItemLink)
            If AllowSelectedLink AndAlso link.Group IsNot Nothing Then
                If link.Group IsNot mActiveGroup AndAlso IsPaneView Then ActiveGroup = link.Group
                link.Group.SelectedLink = link
            End If
            Dim e As New NavBarLinkEventArgs(link)
            link.Item.RaiseLinkClicked(e)
            RaiseEvent LinkClicked(Me, e)
            If mNavPaneForm IsNot Nothing Then mNavPaneForm.Hide()
        End Sub

        Private Sub ClickHeader(ByVal group As NavBarGroup)
            If Not IsPaneView Then
                group.Expanded = Not group.Expanded
                Return
            End If
            ActiveGroup = group
            If mOptionsNavPane.NavPaneState = NavPaneState.Collapsed Then ShowNavPaneForm()
        End Sub

        ' Whether one group at a time shows its content (navigation pane, side bar); the default
        ' view is an explorer bar.
        Private ReadOnly Property IsPaneView As Boolean
            Get
                Return mPaintStyleKind = NavBarViewKind.NavigationPane OrElse mPaintStyleKind = NavBarViewKind.SideBar
            End Get
        End Property

#Region "View"

        ' The view is made again once the current changes are over.
        Friend Sub RequestRebuild()
            mDirty = True
            If mRebuildPosted OrElse IsInitializing OrElse Not IsHandleCreated Then Return
            mRebuildPosted = True
            BeginInvoke(New MethodInvoker(AddressOf RebuildView))
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            If mDirty Then RebuildView()
        End Sub

        ' Makes the headers and link lists of the groups again.
        Friend Sub RebuildView()
            mRebuildPosted = False
            If IsInitializing Then Return
            mDirty = False
            SuspendLayout()
            For Each c As Control In mViewControls
                Controls.Remove(c)
                c.Dispose()
            Next
            mViewControls.Clear()
            Dim collapsed As Boolean = IsPaneView AndAlso mOptionsNavPane.NavPaneState = NavPaneState.Collapsed
            If mPaintStyleKind = NavBarViewKind.NavigationPane Then
                Dim paneHeader As New Label() With {
                    .Text = If(collapsed OrElse mActiveGroup Is Nothing, "", mActiveGroup.Caption),
                    .Font = New Font(Font.FontFamily, Font.Size + 2, FontStyle.Bold),
                    .TextAlign = ContentAlignment.MiddleLeft,
                    .Height = PaneHeaderHeight,
                    .Tag = Me}
                If mOptionsNavPane.ShowExpandButton Then
                    Dim expandButton As New Button() With {.Text = If(collapsed, ">", "<"), .Dock = DockStyle.Right, .Width = 24, .FlatStyle = FlatStyle.Flat, .TabStop = False}
                    AddHandler expandButton.Click, Sub() mOptionsNavPane.NavPaneState = If(collapsed, NavPaneState.Expanded, NavPaneState.Collapsed)
                    paneHeader.Controls.Add(expandButton)
                End If
                mViewControls.Add(paneHeader)
            End If
            For Each group As NavBarGroup In mGroups
                If group.ControlContainer IsNot Nothing AndAlso group.ControlContainer.Parent Is Me Then group.ControlContainer.Visible = False
                If Not group.Visible Then Continue For
                If Not HideGroupCaptions Then mViewControls.Add(CreateHeader(group, collapsed))
                If collapsed OrElse Not GroupShowsContent(group) Then Continue For
                If group.GroupStyle = NavBarGroupStyle.ControlContainer AndAlso group.ControlContainer IsNot Nothing Then
                    If group.ControlContainer.Parent IsNot Me Then
                        ' Back from the collapsed pane's window.
                        group.ControlContainer.Dock = DockStyle.None
                        Controls.Add(group.ControlContainer)
                    End If
                    group.ControlContainer.Visible = True
                Else
                    mViewControls.Add(CreateLinkList(group))
                End If
            Next
            For Each c As Control In mViewControls
                Controls.Add(c)
            Next
            ResumeLayout(False)
            PerformLayout()
        End Sub

        Private Function GroupShowsContent(ByVal group As NavBarGroup) As Boolean
            If IsPaneView Then Return group Is mActiveGroup
            Return group.Expanded
        End Function

        Private Function CreateHeader(ByVal group As NavBarGroup, ByVal imageOnly As Boolean) As Control
            Dim image As Image = If(group.GroupCaptionUseImage = NavBarImage.Large, If(group.LargeImage, group.SmallImage), If(group.SmallImage, group.LargeImage))
            Dim header As New Button() With {
                .Text = If(imageOnly AndAlso image IsNot Nothing, "", group.Caption),
                .Image = image,
                .Tag = group,
                .FlatStyle = FlatStyle.Flat,
                .TextAlign = ContentAlignment.MiddleLeft,
                .ImageAlign = ContentAlignment.MiddleLeft,
                .TextImageRelation = TextImageRelation.ImageBeforeText,
                .Height = Math.Max(24, If(image Is Nothing, 0, image.Height + 8)),
                .Font = New Font(Font, If(group Is mActiveGroup AndAlso IsPaneView, FontStyle.Bold, FontStyle.Regular)),
                .TabStop = False}
            AddHandler header.Click, Sub() ClickHeader(group)
            Return header
        End Function

        Private Function CreateLinkList(ByVal group As NavBarGroup) As Control
            Dim list As New FlowLayoutPanel() With {
                .FlowDirection = FlowDirection.TopDown,
                .WrapContents = False,
                .AutoScroll = IsPaneView,
                .Tag = group}
            Dim large As Boolean = group.GroupStyle = NavBarGroupStyle.LargeIconsText OrElse group.GroupStyle = NavBarGroupStyle.LargeIconsList
            For Each link As NavBarItemLink In group.ItemLinks
                If Not link.Visible Then Continue For
                Dim current As NavBarItemLink = link
                Dim image As Image = If(large, If(link.Item.LargeImage, link.Item.SmallImage), If(link.Item.SmallImage, link.Item.LargeImage))
                Dim entry As New Button() With {
                    .Text = link.Caption,
                    .Image = image,
                    .Tag = link,
                    .Enabled = link.Enabled,
                    .FlatStyle = FlatStyle.Flat,
                    .TextAlign = ContentAlignment.MiddleLeft,
                    .ImageAlign = ContentAlignment.MiddleLeft,
                    .TextImageRelation = TextImageRelation.ImageBeforeText,
                    .Height = Math.Max(22, If(image Is Nothing, 0, image.Height + 6)),
                    .Margin = New Padding(0),
                    .TabStop = False}
                entry.FlatAppearance.BorderSize = 0
                link.Item.Appearance.ApplyTo(entry)
                If AllowSelectedLink AndAlso link Is group.SelectedLink Then entry.BackColor = SystemColors.Highlight : entry.ForeColor = SystemColors.HighlightText
                AddHandler entry.MouseDown, Sub(sender As Object, e As MouseEventArgs) If e.Button = MouseButtons.Left Then PressLink(current)
                AddHandler entry.Click, Sub() ReleaseLink(current)
                list.Controls.Add(entry)
            Next
            Return list
        End Function

        ' Places the parts: in a pane view the caption band, the active group's content (which
        ' takes the room left) and the group buttons; in an explorer bar view each header followed
        ' by its content.
        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            ' Layout may come from the base constructor, before the collections exist.
            If viewInfo Is Nothing Then Return
            viewInfo.Calc(ClientRectangle)
            If mDirty AndAlso Not IsHandleCreated Then Return
            Dim width As Integer = ClientSize.Width
            Dim headers As New List(Of Control)
            Dim contents As New List(Of Control)
            Dim parts As New List(Of Control)
            For Each c As Control In mViewControls
                If c.Tag Is Me Then parts.Add(c)
            Next
            For Each group As NavBarGroup In mGroups
                If Not group.Visible Then Continue For
                Dim groupParts As New List(Of Control)
                For Each c As Control In mViewControls
                    If c.Tag Is group AndAlso TypeOf c Is Button Then headers.Add(c) : groupParts.Add(c)
                Next
                If group.ControlContainer IsNot Nothing AndAlso group.ControlContainer.Visible AndAlso group.ControlContainer.Parent Is Me Then
                    contents.Add(group.ControlContainer) : groupParts.Add(group.ControlContainer)
                End If
                For Each c As Control In mViewControls
                    If c.Tag Is group AndAlso Not TypeOf c Is Button Then contents.Add(c) : groupParts.Add(c)
                Next
                If Not IsPaneView Then parts.AddRange(groupParts)
            Next
            If IsPaneView Then
                parts.AddRange(contents)
                parts.AddRange(headers)
            End If
            For Each c As Control In parts
                If TypeOf c Is FlowLayoutPanel Then
                    For Each entry As Control In c.Controls
                        entry.Width = Math.Max(0, width - If(IsPaneView, SystemInformation.VerticalScrollBarWidth, 4))
                    Next
                    c.Height = c.PreferredSize.Height
                ElseIf TypeOf c Is NavBarGroupControlContainer AndAlso Not IsPaneView Then
                    Dim group As NavBarGroup = DirectCast(c, NavBarGroupControlContainer).Group
                    If group IsNot Nothing AndAlso group.GroupClientHeight > 0 Then c.Height = group.GroupClientHeight
                End If
                c.Width = width
            Next
            If IsPaneView AndAlso contents.Count > 0 Then
                Dim fixedHeight As Integer = 0
                For Each c As Control In parts
                    If Not contents.Contains(c) Then fixedHeight += c.Height
                Next
                contents(0).Height = Math.Max(0, ClientSize.Height - fixedHeight)
            End If
            Dim y As Integer = If(AutoScroll, AutoScrollPosition.Y, 0)
            For Each c As Control In parts
                c.Location = New Point(0, y)
                y += c.Height
            Next
            If Not IsPaneView Then AutoScrollMinSize = New Size(0, y - If(AutoScroll, AutoScrollPosition.Y, 0))
        End Sub

        Private Sub ShowNavPaneForm()
            If mActiveGroup Is Nothing Then Return
            If mNavPaneForm Is Nothing Then
                mNavPaneForm = New Form() With {.FormBorderStyle = FormBorderStyle.None, .ShowInTaskbar = False, .StartPosition = FormStartPosition.Manual}
                AddHandler mNavPaneForm.Deactivate, Sub() mNavPaneForm.Hide()
            End If
            For Each c As Control In mNavPaneForm.Controls.Cast(Of Control)().ToArray()
                mNavPaneForm.Controls.Remove(c)
                If Not TypeOf c Is NavBarGroupControlContainer Then c.Dispose() Else Controls.Add(c)
            Next
            Dim content As Control
            If mActiveGroup.GroupStyle = NavBarGroupStyle.ControlContainer AndAlso mActiveGroup.ControlContainer IsNot Nothing Then
                content = mActiveGroup.ControlContainer
                content.Visible = True
            Else
                content = CreateLinkList(mActiveGroup)
            End If
            content.Dock = DockStyle.Fill
            mNavPaneForm.Controls.Add(content)
            mNavPaneForm.Size = New Size(Math.Max(150, mOptionsNavPane.ExpandedWidth), Height)
            mNavPaneForm.Location = PointToScreen(New Point(Width, 0))
            mNavPaneForm.Show(FindForm())
        End Sub

#End Region

#Region "Layout"

        ' Writes the layout: the groups in order (expanded, client height), each with its links in
        ' order (the item's Name), and the pane's state and width.
        Public Sub SaveToXml(ByVal xmlFile As String)
            Using stream As New IO.FileStream(xmlFile, IO.FileMode.Create, IO.FileAccess.Write)
                SaveToStream(stream)
            End Using
        End Sub

        Public Sub SaveToStream(ByVal stream As IO.Stream)
            Using writer As XmlWriter = XmlWriter.Create(stream, New XmlWriterSettings With {.Indent = True})
                writer.WriteStartElement("NavBarLayout")
                writer.WriteAttributeString("LayoutVersion", LayoutVersion)
                writer.WriteAttributeString("NavPaneState", mOptionsNavPane.NavPaneState.ToString())
                writer.WriteAttributeString("ExpandedWidth", XmlConvert.ToString(mOptionsNavPane.ExpandedWidth))
                For Each group As NavBarGroup In mGroups
                    writer.WriteStartElement("Group")
                    writer.WriteAttributeString("Name", group.Name)
                    writer.WriteAttributeString("Expanded", XmlConvert.ToString(group.Expanded))
                    writer.WriteAttributeString("GroupClientHeight", XmlConvert.ToString(group.GroupClientHeight))
                    For Each link As NavBarItemLink In group.ItemLinks
                        writer.WriteStartElement("Link")
                        writer.WriteAttributeString("Item", link.Item.Name)
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()
            End Using
        End Sub

        ' Reads a layout written by SaveToXml: the groups it names come first in its order, with
        ' their expanded state and height, and their links in its order (links it names that a
        ' group lacks are made when the item exists); what it does not name stays after them.
        Public Sub RestoreFromXml(ByVal xmlFile As String)
            Using stream As New IO.FileStream(xmlFile, IO.FileMode.Open, IO.FileAccess.Read)
                RestoreFromStream(stream)
            End Using
        End Sub

        Public Sub RestoreFromStream(ByVal stream As IO.Stream)
            Dim doc As New XmlDocument()
            doc.Load(stream)
            Dim root As XmlElement = doc.DocumentElement
            ' The XML is this stub's own format, not the serialization DevExpress writes, so a
            ' layout file saved by DevExpress's NavBarControl is not read here: any root other
            ' than NavBarLayout makes the restore end silently.
            If root Is Nothing OrElse root.Name <> "NavBarLayout" Then Return
            Dim remaining As List(Of NavBarGroup) = mGroups.ToList()
            Dim ordered As New List(Of NavBarGroup)
            For Each node As XmlElement In root.SelectNodes("Group")
                Dim group As NavBarGroup = remaining.Find(Function(g) g.Name = node.GetAttribute("Name"))
                If group Is Nothing Then Continue For
                remaining.Remove(group)
                ordered.Add(group)
                If node.HasAttribute("GroupClientHeight") Then group.GroupClientHeight = XmlConvert.ToInt32(node.GetAttribute("GroupClientHeight"))
                If node.HasAttribute("Expanded") Then group.Expanded = XmlConvert.ToBoolean(node.GetAttribute("Expanded"))
                RestoreLinks(group, node)
            Next
            ordered.AddRange(remaining)
            mGroups.Reorder(ordered)
            If root.HasAttribute("ExpandedWidth") Then mOptionsNavPane.ExpandedWidth = XmlConvert.ToInt32(root.GetAttribute("ExpandedWidth"))
            If root.HasAttribute("NavPaneState") Then mOptionsNavPane.NavPaneState = DirectCast([Enum].Parse(GetType(NavPaneState), root.GetAttribute("NavPaneState")), NavPaneState)
            RequestRebuild()
        End Sub

        Private Sub RestoreLinks(ByVal group As NavBarGroup, ByVal node As XmlElement)
            Dim selected As NavBarItemLink = group.SelectedLink
            Dim remaining As List(Of NavBarItemLink) = group.ItemLinks.ToList()
            Dim ordered As New List(Of NavBarItemLink)
            For Each linkNode As XmlElement In node.SelectNodes("Link")
                Dim name As String = linkNode.GetAttribute("Item")
                Dim link As NavBarItemLink = remaining.Find(Function(l) l.Item.Name = name)
                If link IsNot Nothing Then
                    remaining.Remove(link)
                    ordered.Add(link)
                ElseIf mItems(name) IsNot Nothing Then
                    link = group.ItemLinks.Add(mItems(name))
                    ordered.Add(link)
                End If
            Next
            For Each link As NavBarItemLink In remaining
                If group.ItemLinks.Contains(link) Then ordered.Add(link)
            Next
            group.ItemLinks.Reorder(ordered)
            ' The selection stays on the same link.
            group.ClearSelection()
            If selected IsNot Nothing Then
                Dim index As Integer = group.ItemLinks.IndexOf(selected)
                If index >= 0 Then group.SetSelectedLinkQuiet(index)
            End If
        End Sub

#End Region

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso mNavPaneForm IsNot Nothing Then mNavPaneForm.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
