' Stand-in for DevExpress.XtraBars.BarManager: the menus, toolbars and status bar of a form.
' Its bars are shown as Windows Forms strips docked on Form (in its BarDockControls); a click on
' a link raises the item's ItemClick, then ItemClick here. The layout of the bars (their links,
' in order, with their visibility and groups) is saved to and restored from a plain XML file.
Imports System.Xml
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars
    <ProvideProperty("PopupContextMenu", GetType(Control))>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize, IExtenderProvider

        Public Event ItemClick As ItemClickEventHandler
        Public Event ItemPress As ItemClickEventHandler
        ''' <summary>
        ''' ItemDoubleClick, LayoutUpgrade, EndCustomization and StartCustomization are declared but
        ''' never raised in this class. DevExpress raises them on a double click of a link, on
        ''' restoring a layout of another version, and when customisation begins or ends.
        ''' </summary>
        Public Event ItemDoubleClick As ItemClickEventHandler
        Public Event HighlightedLinkChanged As HighlightedLinkChangedEventHandler
        Public Event PressedLinkChanged As HighlightedLinkChangedEventHandler
        Public Event LayoutUpgrade As EventHandler
        Public Event EndCustomization As EventHandler
        Public Event StartCustomization As EventHandler

        Private ReadOnly mBars As Bars
        Private ReadOnly mItems As BarItems
        Private ReadOnly mCategories As New BarManagerCategoryCollection()
        Private ReadOnly mDockControls As New BarDockControls(Me)
        Private ReadOnly mPopupMenus As New List(Of ILinksHost)
        Private ReadOnly mContextMenus As New Dictionary(Of Control, PopupMenu)
        Private mForm As Control
        Private mInitializing As Integer
        Private mMainMenu As Bar
        Private mStatusBar As Bar
        Private mHighlightedLink As BarItemLink
        Private mPressedLink As BarItemLink

        Public Sub New()
            mBars = New Bars(Me)
            mItems = New BarItems(Me)
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Public ReadOnly Property Bars As Bars
            Get
                Return mBars
            End Get
        End Property

        Public ReadOnly Property Items As BarItems
            Get
                Return mItems
            End Get
        End Property

        Public ReadOnly Property Categories As BarManagerCategoryCollection
            Get
                Return mCategories
            End Get
        End Property

        Public ReadOnly Property DockControls As BarDockControls
            Get
                Return mDockControls
            End Get
        End Property

        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)

        ' The form (or user control) the bars are docked on.
        Public Property Form As Control
            Get
                Return mForm
            End Get
            Set(ByVal value As Control)
                If mForm Is value Then Return
                For Each bar As Bar In mBars
                    bar.RemoveView()
                Next
                mForm = value
                ShowBars()
            End Set
        End Property

        Public Property MainMenu As Bar
            Get
                Return mMainMenu
            End Get
            Set(ByVal value As Bar)
                SetSpecialBar(mMainMenu, value)
                mMainMenu = value
                RefreshSpecialBar(value)
            End Set
        End Property

        Public Property StatusBar As Bar
            Get
                Return mStatusBar
            End Get
            Set(ByVal value As Bar)
                SetSpecialBar(mStatusBar, value)
                mStatusBar = value
                RefreshSpecialBar(value)
            End Set
        End Property

        ' A DevExpress.Utils.ImageCollection or an ImageList: the images of the items' ImageIndex.
        Public Property Images As Object
        Public Property LargeImages As Object
        Public Property Controller As BarAndDockingController
        Public Property AllowCustomization As Boolean = True
        Public Property AllowMoveBarOnToolbar As Boolean = True
        Public Property AllowQuickCustomization As Boolean = True
        Public Property AllowShowToolbarsPopup As Boolean = True
        Public Property AllowItemAnimatedHighlighting As Boolean = True
        Public Property CloseButtonAffectAllTabs As Boolean = True
        Public Property ShowFullMenus As Boolean
        Public Property ShowFullMenusAfterDelay As Boolean = True
        Public Property ShowScreenTipsInToolbars As Boolean = True
        Public Property ShowShortcutInScreenTips As Boolean = True
        Public Property ShowCloseButton As Boolean
        Public Property MaxItemId As Integer
        Public Property LayoutVersion As String = ""
        Public Property MdiMenuMergeStyle As BarMdiMenuMergeStyle = BarMdiMenuMergeStyle.Always
        Public Property TransparentEditors As Boolean
        Public Property UseAltKeyForMenu As Boolean = True
        ''' <summary>
        ''' Nothing in this class reads AutoSaveInRegistry or RegistryPath, so no layout is saved to
        ''' or restored from the registry. DevExpress does this when AutoSaveInRegistry is set.
        ''' </summary>
        Public Property AutoSaveInRegistry As Boolean
        Public Property RegistryPath As String = ""
        Public Property ToolTipController As Object

        ' Whether the form's initialisation (BeginInit ... EndInit) is under way.
        Public ReadOnly Property IsInitializing As Boolean
            Get
                Return mInitializing > 0
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInitializing += 1
        End Sub

        ' The links written by the designer are made, then the bars are shown on the form.
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If mInitializing > 0 Then mInitializing -= 1
            If mInitializing > 0 Then Return
            For Each bar As Bar In mBars
                bar.ApplyLinksInfo()
            Next
            For Each item As BarItem In mItems.ToArray()
                If TypeOf item Is ILinksHost Then DirectCast(item, ILinksHost).ApplyLinksInfo()
            Next
            For Each popup As ILinksHost In mPopupMenus.ToArray()
                popup.ApplyLinksInfo()
            Next
            ShowBars()
        End Sub

        Public Sub BeginUpdate()
            For Each bar As Bar In mBars
                bar.BeginUpdate()
            Next
        End Sub

        Public Sub EndUpdate()
            For Each bar As Bar In mBars
                bar.EndUpdate()
            Next
        End Sub

        Public Sub ForceInitialize()
            ShowBars()
        End Sub

        Public Sub ForceLinkCreate()
            EndInit()
        End Sub

        ' The bars, shown on the form: first row nearest the edge of the form.
        Private Sub ShowBars()
            If mForm Is Nothing OrElse IsInitializing Then Return
            For Each bar As Bar In mBars.Cast(Of Bar)().OrderByDescending(Function(b) b.DockRow).ThenByDescending(Function(b) b.DockCol)
                bar.ShowView()
            Next
        End Sub

        Friend Sub BarAdded(ByVal bar As Bar)
            If mForm IsNot Nothing AndAlso Not IsInitializing Then bar.ShowView()
        End Sub

        ' A bar that becomes or stops being the main menu or the status bar changes its strip.
        Private Sub SetSpecialBar(ByVal oldBar As Bar, ByVal newBar As Bar)
            If oldBar IsNot Nothing AndAlso oldBar IsNot newBar Then oldBar.RemoveView()
        End Sub

        Private Sub RefreshSpecialBar(ByVal bar As Bar)
            If bar Is Nothing OrElse bar.Strip Is Nothing Then Return
            bar.RemoveView()
            bar.ShowView()
        End Sub

        Friend Function FindDockControl(ByVal dockStyle As BarDockStyle) As BarDockControl
            For Each dockControl As BarDockControl In mDockControls
                If dockControl.DockStyle = dockStyle Then Return dockControl
            Next
            Return Nothing
        End Function

        Friend Sub RegisterPopup(ByVal popup As ILinksHost)
            If Not mPopupMenus.Contains(popup) Then mPopupMenus.Add(popup)
        End Sub

        Friend Sub UnregisterPopup(ByVal popup As ILinksHost)
            mPopupMenus.Remove(popup)
        End Sub

        ' The image at this index of Images.
        Friend Function GetImage(ByVal index As Integer) As Image
            If Images Is Nothing OrElse index < 0 Then Return Nothing
            Try
                Dim imageList As ImageList = TryCast(Images, ImageList)
                If imageList IsNot Nothing Then Return If(index < imageList.Images.Count, imageList.Images(index), Nothing)
                Dim list As Object = Images.Images
                If index >= list.Count Then Return Nothing
                Return DirectCast(list(index), Image)
            Catch ex As MissingMemberException
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Here both events come on the click, ItemPress first. In DevExpress, ItemPress comes as
        ''' soon as the link is pressed down, and ItemClick comes only when the click completes.
        ''' </summary>
        Friend Sub RaiseItemClick(ByVal e As ItemClickEventArgs)
            RaiseEvent ItemPress(Me, e)
            RaiseEvent ItemClick(Me, e)
        End Sub

        Public ReadOnly Property HighlightedLink As BarItemLink
            Get
                Return mHighlightedLink
            End Get
        End Property

        Public ReadOnly Property PressedLink As BarItemLink
            Get
                Return mPressedLink
            End Get
        End Property

        Friend Sub SetHighlightedLink(ByVal link As BarItemLink)
            If link Is mHighlightedLink Then Return
            Dim e As New HighlightedLinkChangedEventArgs(link, mHighlightedLink)
            mHighlightedLink = link
            RaiseEvent HighlightedLinkChanged(Me, e)
        End Sub

        Friend Sub SetPressedLink(ByVal link As BarItemLink)
            If link Is mPressedLink Then Return
            Dim e As New HighlightedLinkChangedEventArgs(link, mPressedLink)
            mPressedLink = link
            RaiseEvent PressedLinkChanged(Me, e)
        End Sub

        ' The popup menu shown by a right click on the control.
        Public Function GetPopupContextMenu(ByVal control As Control) As PopupMenu
            Dim popup As PopupMenu = Nothing
            mContextMenus.TryGetValue(control, popup)
            Return popup
        End Function

        Public Sub SetPopupContextMenu(ByVal control As Control, ByVal popup As PopupMenu)
            If popup Is Nothing Then
                mContextMenus.Remove(control)
                control.ContextMenuStrip = Nothing
            Else
                mContextMenus(control) = popup
                control.ContextMenuStrip = popup.Strip
            End If
        End Sub

        Private Function CanExtend(ByVal extendee As Object) As Boolean Implements IExtenderProvider.CanExtend
            Return TypeOf extendee Is Control
        End Function

        ' Writes the layout of the bars: for each bar its place and visibility, then its links in
        ' order (the item's Name, the link's visibility and group).
        Public Sub SaveLayoutToXml(ByVal xmlFile As String)
            Using stream As New IO.FileStream(xmlFile, IO.FileMode.Create, IO.FileAccess.Write)
                SaveLayoutToStream(stream)
            End Using
        End Sub

        Public Sub SaveLayoutToStream(ByVal stream As IO.Stream)
            Dim settings As New XmlWriterSettings With {.Indent = True}
            Using writer As XmlWriter = XmlWriter.Create(stream, settings)
                writer.WriteStartElement("BarManagerLayout")
                writer.WriteAttributeString("LayoutVersion", LayoutVersion)
                For Each bar As Bar In mBars
                    writer.WriteStartElement("Bar")
                    writer.WriteAttributeString("BarName", bar.BarName)
                    writer.WriteAttributeString("Visible", XmlConvert.ToString(bar.Visible))
                    writer.WriteAttributeString("DockStyle", bar.DockStyle.ToString())
                    writer.WriteAttributeString("DockRow", XmlConvert.ToString(bar.DockRow))
                    writer.WriteAttributeString("DockCol", XmlConvert.ToString(bar.DockCol))
                    WriteLinks(writer, bar.ItemLinks)
                    writer.WriteEndElement()
                Next
                For Each item As BarItem In mItems
                    Dim container As BarLinkContainerItem = TryCast(item, BarLinkContainerItem)
                    If container Is Nothing OrElse container.Name = "" Then Continue For
                    writer.WriteStartElement("Menu")
                    writer.WriteAttributeString("Item", container.Name)
                    WriteLinks(writer, container.ItemLinks)
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()
            End Using
        End Sub

        Private Shared Sub WriteLinks(ByVal writer As XmlWriter, ByVal links As BarItemLinkCollection)
            For Each link As BarItemLink In links
                writer.WriteStartElement("Link")
                writer.WriteAttributeString("Item", link.Item.Name)
                writer.WriteAttributeString("Visible", XmlConvert.ToString(link.Visible))
                writer.WriteAttributeString("BeginGroup", XmlConvert.ToString(link.BeginGroup))
                If link.UserCaption <> "" Then writer.WriteAttributeString("Caption", link.UserCaption)
                writer.WriteEndElement()
            Next
        End Sub

        ' Reads a layout written by SaveLayoutToXml: the bars named in it take its place and
        ' visibility; their links (the same link objects) come in its order with its visibility
        ' and groups. Links that the file names and the bar lacks are made; links the file does not
        ' name stay, after them.
        Public Sub RestoreLayoutFromXml(ByVal xmlFile As String)
            Using stream As New IO.FileStream(xmlFile, IO.FileMode.Open, IO.FileAccess.Read)
                RestoreLayoutFromStream(stream)
            End Using
        End Sub

        Public Sub RestoreLayoutFromStream(ByVal stream As IO.Stream)
            Dim doc As New XmlDocument()
            doc.Load(stream)
            Dim root As XmlElement = doc.DocumentElement
            If root Is Nothing OrElse root.Name <> "BarManagerLayout" Then Return
            ' The file's LayoutVersion attribute is never read, and LayoutUpgrade is not raised.
            ' DevExpress raises LayoutUpgrade when the restored layout's version differs from
            ' LayoutVersion.
            For Each node As XmlElement In root.SelectNodes("Bar")
                Dim bar As Bar = mBars(node.GetAttribute("BarName"))
                If bar Is Nothing Then Continue For
                bar.BeginUpdate()
                If node.HasAttribute("DockRow") Then bar.DockRow = XmlConvert.ToInt32(node.GetAttribute("DockRow"))
                If node.HasAttribute("DockCol") Then bar.DockCol = XmlConvert.ToInt32(node.GetAttribute("DockCol"))
                If node.HasAttribute("DockStyle") Then bar.DockStyle = DirectCast([Enum].Parse(GetType(BarDockStyle), node.GetAttribute("DockStyle")), BarDockStyle)
                If node.HasAttribute("Visible") Then bar.Visible = XmlConvert.ToBoolean(node.GetAttribute("Visible"))
                ReadLinks(node, bar.ItemLinks)
                bar.EndUpdate()
            Next
            For Each node As XmlElement In root.SelectNodes("Menu")
                Dim container As BarLinkContainerItem = TryCast(mItems(node.GetAttribute("Item")), BarLinkContainerItem)
                If container IsNot Nothing Then ReadLinks(node, container.ItemLinks)
            Next
        End Sub

        Private Sub ReadLinks(ByVal node As XmlElement, ByVal links As BarItemLinkCollection)
            Dim remaining As New List(Of BarItemLink)(links.ToArray())
            Dim ordered As New List(Of BarItemLink)
            For Each linkNode As XmlElement In node.SelectNodes("Link")
                Dim item As BarItem = mItems(linkNode.GetAttribute("Item"))
                If item Is Nothing Then Continue For
                Dim link As BarItemLink = remaining.Find(Function(l) l.Item Is item)
                If link Is Nothing Then
                    link = links.Add(item)
                Else
                    remaining.Remove(link)
                End If
                ordered.Add(link)
                If linkNode.HasAttribute("Visible") Then link.Visible = XmlConvert.ToBoolean(linkNode.GetAttribute("Visible"))
                If linkNode.HasAttribute("BeginGroup") Then link.BeginGroup = XmlConvert.ToBoolean(linkNode.GetAttribute("BeginGroup"))
                If linkNode.HasAttribute("Caption") Then link.UserCaption = linkNode.GetAttribute("Caption")
            Next
            If ordered.Count = 0 Then Return
            ' The links the file does not name stay, after those it names.
            ordered.AddRange(remaining)
            links.Reorder(ordered)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                For Each bar As Bar In mBars
                    bar.RemoveView()
                Next
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
