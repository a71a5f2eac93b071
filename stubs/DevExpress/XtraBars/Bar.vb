' Stand-in for DevExpress.XtraBars.Bar: a main menu, a toolbar or a status bar of a bar manager.
' It is shown as a MenuStrip (the manager's MainMenu), a StatusStrip (its StatusBar) or a
' ToolStrip, docked on the manager's form (in the BarDockControl of its side when there is one).
Namespace DevExpress.XtraBars
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class Bar
        Inherits Component
        Implements ILinksHost

        Private ReadOnly mItemLinks As BarItemLinkCollection
        Private ReadOnly mLinksInfo As LinksInfo
        Private mManager As BarManager
        Private mBarName As String = ""
        Private mText As String = ""
        Private mVisible As Boolean = True
        Private mDockStyle As BarDockStyle = BarDockStyle.Top
        Private mStrip As ToolStrip
        Private mUpdating As Integer

        Public Sub New()
            mItemLinks = New BarItemLinkCollection(Me)
            mLinksInfo = New LinksInfo(Me)
        End Sub

        Public Sub New(ByVal manager As BarManager)
            Me.New(manager, "")
        End Sub

        Public Sub New(ByVal manager As BarManager, ByVal name As String)
            Me.New()
            mBarName = name
            mText = name
            If manager IsNot Nothing Then manager.Bars.Add(Me)
        End Sub

        Public Property Manager As BarManager
            Get
                Return mManager
            End Get
            Set(ByVal value As BarManager)
                If mManager Is value Then Return
                If mManager IsNot Nothing Then mManager.Bars.Remove(Me)
                If value IsNot Nothing Then value.Bars.Add(Me)
            End Set
        End Property

        Friend Sub SetManager(ByVal manager As BarManager)
            If manager Is Nothing Then RemoveView()
            mManager = manager
        End Sub

        Public Property BarName As String
            Get
                Return mBarName
            End Get
            Set(ByVal value As String)
                mBarName = If(value, "")
            End Set
        End Property

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(ByVal value As String)
                mText = If(value, "")
                If mStrip IsNot Nothing Then mStrip.Text = mText
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                If mVisible = value Then Return
                mVisible = value
                If mStrip IsNot Nothing Then
                    mStrip.Visible = value
                    UpdateDockSize()
                End If
            End Set
        End Property

        Public Property DockStyle As BarDockStyle
            Get
                Return mDockStyle
            End Get
            Set(ByVal value As BarDockStyle)
                If mDockStyle = value Then Return
                mDockStyle = value
                If mStrip IsNot Nothing Then
                    RemoveView()
                    ShowView()
                End If
            End Set
        End Property

        ''' <summary>
        ''' DockRow, DockCol, Offset, CanDockStyle, FloatLocation and FloatSize are only kept in
        ''' this stub: the strip is docked by DockStyle alone and never floats, unlike DevExpress,
        ''' where these values place the bar within its dock side or as a floating window.
        ''' </summary>
        Public Property DockRow As Integer
        Public Property DockCol As Integer
        Public Property Offset As Integer
        Public Property CanDockStyle As BarCanDockStyle = BarCanDockStyle.All
        Public Property FloatLocation As Point
        Public Property FloatSize As Size
        Public Property Tag As Object
        ''' <summary>
        ''' OptionsBar and Appearance are kept here but never applied to the strip, whereas in
        ''' DevExpress they change how the bar is laid out and drawn.
        ''' </summary>
        Public Property OptionsBar As New BarOptions
        ' A StandaloneBarDockControl that the bar sits in.
        Public Property StandaloneBarDockControl As Control
        Public Property Appearance As New DevExpress.Utils.AppearanceObject

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
            Get
                Return mItemLinks
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property LinksPersistInfo As LinksInfo
            Get
                Return mLinksInfo
            End Get
        End Property

        Public ReadOnly Property IsMainMenu As Boolean
            Get
                Return mManager IsNot Nothing AndAlso mManager.MainMenu Is Me
            End Get
        End Property

        Public ReadOnly Property IsStatusBar As Boolean
            Get
                Return mManager IsNot Nothing AndAlso mManager.StatusBar Is Me
            End Get
        End Property

        ' The Windows Forms strip that shows the bar (Nothing until its manager has a form).
        Public ReadOnly Property Strip As ToolStrip
            Get
                Return mStrip
            End Get
        End Property

        Public Function AddItem(ByVal item As BarItem) As BarItemLink
            Return mItemLinks.Add(item)
        End Function

        Public Sub AddItems(ByVal items As BarItem())
            BeginUpdate()
            mItemLinks.AddRange(items)
            EndUpdate()
        End Sub

        Public Function InsertItem(ByVal beforeLink As BarItemLink, ByVal item As BarItem) As BarItemLink
            Return mItemLinks.Insert(beforeLink, item)
        End Function

        Public Sub ClearLinks()
            mItemLinks.Clear()
        End Sub

        ' Holds the strip's layout until the matching EndUpdate.
        Public Sub BeginUpdate()
            mUpdating += 1
        End Sub

        Public Sub EndUpdate()
            If mUpdating > 0 Then mUpdating -= 1
            If mUpdating = 0 Then RefreshView()
        End Sub

        Public Sub CancelUpdate()
            If mUpdating > 0 Then mUpdating -= 1
        End Sub

        Private ReadOnly Property ViewKind As BarViewKind
            Get
                If IsMainMenu Then Return BarViewKind.MainMenu
                If IsStatusBar Then Return BarViewKind.StatusBar
                Return BarViewKind.Toolbar
            End Get
        End Property

        ' Makes the strip, fills it and docks it on the manager's form.
        Friend Sub ShowView()
            If mManager Is Nothing OrElse mManager.Form Is Nothing Then Return
            If mStrip Is Nothing Then
                Select Case ViewKind
                    Case BarViewKind.MainMenu : mStrip = New MenuStrip()
                    Case BarViewKind.StatusBar : mStrip = New StatusStrip()
                    Case Else : mStrip = New ToolStrip() With {.GripStyle = ToolStripGripStyle.Hidden}
                End Select
                mStrip.Name = mBarName
                mStrip.Text = mText
                mStrip.Tag = Me
                mStrip.Visible = mVisible
                AddHandler mStrip.SizeChanged, Sub() UpdateDockSize()
            End If
            RefreshView()
            Dim dockControl As BarDockControl = mManager.FindDockControl(mDockStyle)
            Dim parent As Control = If(dockControl, mManager.Form)
            If StandaloneBarDockControl IsNot Nothing Then parent = StandaloneBarDockControl
            Select Case mDockStyle
                Case BarDockStyle.Bottom : mStrip.Dock = System.Windows.Forms.DockStyle.Bottom
                Case BarDockStyle.Left : mStrip.Dock = System.Windows.Forms.DockStyle.Left
                Case BarDockStyle.Right : mStrip.Dock = System.Windows.Forms.DockStyle.Right
                Case Else : mStrip.Dock = System.Windows.Forms.DockStyle.Top
            End Select
            If mStrip.Parent IsNot parent Then parent.Controls.Add(mStrip)
            If IsMainMenu AndAlso TypeOf mManager.Form Is Form Then DirectCast(mManager.Form, Form).MainMenuStrip = DirectCast(mStrip, MenuStrip)
            UpdateDockSize()
        End Sub

        ' Takes the strip off the form.
        Friend Sub RemoveView()
            If mStrip Is Nothing Then Return
            Dim parent As Control = mStrip.Parent
            If parent IsNot Nothing Then parent.Controls.Remove(mStrip)
            mStrip.Dispose()
            mStrip = Nothing
            Dim dockControl As BarDockControl = TryCast(parent, BarDockControl)
            If dockControl IsNot Nothing Then dockControl.UpdateSize()
        End Sub

        Private Sub RefreshView()
            If mStrip Is Nothing OrElse mUpdating > 0 Then Return
            BarStripBuilder.Fill(mStrip, mItemLinks, ViewKind)
        End Sub

        Private Sub UpdateDockSize()
            If mStrip Is Nothing Then Return
            Dim dockControl As BarDockControl = TryCast(mStrip.Parent, BarDockControl)
            If dockControl IsNot Nothing Then dockControl.UpdateSize()
        End Sub

        Private ReadOnly Property HostManager As BarManager Implements ILinksHost.HostManager
            Get
                Return mManager
            End Get
        End Property

        Private ReadOnly Property HostBar As Bar Implements ILinksHost.HostBar
            Get
                Return Me
            End Get
        End Property

        Private ReadOnly Property HostItem As BarItem Implements ILinksHost.HostItem
            Get
                Return Nothing
            End Get
        End Property

        Private Sub LinksChanged() Implements ILinksHost.LinksChanged
            RefreshView()
        End Sub

        Private Sub LinksInfoChanged() Implements ILinksHost.LinksInfoChanged
            If mManager Is Nothing OrElse Not mManager.IsInitializing Then ApplyLinksInfo()
        End Sub

        Friend Sub ApplyLinksInfo() Implements ILinksHost.ApplyLinksInfo
            BeginUpdate()
            mLinksInfo.ApplyTo(mItemLinks)
            EndUpdate()
        End Sub

        Public Overrides Function ToString() As String
            Return mText
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then RemoveView()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
