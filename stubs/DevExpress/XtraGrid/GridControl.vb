' Stand-in for DevExpress.XtraGrid.GridControl: a control that shows a data list (DataSource,
' DataMember) through its main view (MainView, a GridView). It holds a Windows Forms DataGridView
' that the view fills; clicks, double clicks and keys go to the view, and Click comes with a
' DXMouseEventArgs. Under the rows, the navigator (UseEmbeddedNavigator) moves the focus; Load
' comes when the control is first made.
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid
    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        Public Const InvalidRowHandle As Integer = Integer.MinValue
        Public Const NewItemRowHandle As Integer = Integer.MinValue + 1
        Public Const AutoFilterRowHandle As Integer = Integer.MinValue + 2

        Public Event DataSourceChanged As EventHandler
        Public Event Load As EventHandler

        ''' <summary>
        ''' Rows are shown by a hosted Windows Forms DataGridView here, unlike DevExpress, whose
        ''' GridControl paints its views itself without one.
        ''' </summary>
        Private WithEvents mGrid As DataGridView
        Private ReadOnly mViews As ViewRepositoryCollection
        Private ReadOnly mRepository As New RepositoryItemCollection
        Private mMainView As BaseView
        Private mDataSource As Object
        Private mDataMember As String = ""
        Private mInit As Integer
        Private ReadOnly mNavigator As GridControlNavigator
        Private mToolTipController As ToolTipController
        Private mLoaded As Boolean

        Public Sub New()
            mViews = New ViewRepositoryCollection(Me)
            mGrid = New DataGridView With {
                .Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
                .AllowUserToResizeRows = False, .AutoGenerateColumns = False, .BackgroundColor = SystemColors.Window,
                .BorderStyle = Windows.Forms.BorderStyle.FixedSingle, .ClipboardCopyMode = DataGridViewClipboardCopyMode.Disable,
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False,
                .EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2}
            Controls.Add(mGrid)
            mNavigator = New GridControlNavigator(Me)
            Controls.Add(mNavigator)
            Size = New Size(400, 200)
        End Sub

        ' The Windows Forms grid that shows the main view.
        Friend ReadOnly Property InnerGrid As DataGridView
            Get
                Return mGrid
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ViewCollection As ViewRepositoryCollection
            Get
                Return mViews
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property RepositoryItems As RepositoryItemCollection
            Get
                Return mRepository
            End Get
        End Property

        Public Property LookAndFeel As New UserLookAndFeel
        Public Property ShowOnlyPredefinedDetails As Boolean
        ''' <summary>
        ''' MenuManager is a plain Object here, unlike DevExpress, where it is typed as
        ''' IDXMenuManager.
        ''' </summary>
        Public Property MenuManager As Object

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property LevelTree As New GridLevelTree

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property EmbeddedNavigator As GridControlNavigator
            Get
                Return mNavigator
            End Get
        End Property

        Public Property UseEmbeddedNavigator As Boolean
            Get
                Return mNavigator.Visible
            End Get
            Set(ByVal value As Boolean)
                mNavigator.Visible = value
            End Set
        End Property

        ' The views of the grid control.
        Public ReadOnly Property Views As ViewRepositoryCollection
            Get
                Return mViews
            End Get
        End Property

        ' The hints of the grid come from this controller (GetActiveObjectInfo).
        Public Property ToolTipController As ToolTipController
            Get
                Return mToolTipController
            End Get
            Set(ByVal value As ToolTipController)
                If mToolTipController IsNot Nothing Then mToolTipController.DetachControl(Me)
                mToolTipController = value
                If value IsNot Nothing Then value.AttachControl(Me)
            End Set
        End Property

        ' The view shown at a point of the control.
        Public Function GetViewAt(ByVal pt As Point) As BaseView
            ' Any point inside the control gives the main view here, unlike DevExpress, which
            ' returns the detail view under the point in a master-detail grid.
            If Not ClientRectangle.Contains(pt) Then Return Nothing
            Return mMainView
        End Function

        ' The view that the grid shows; setting it hands the view the data and the grid.
        Public Property MainView As BaseView
            Get
                Return mMainView
            End Get
            Set(ByVal value As BaseView)
                If value Is mMainView Then Return
                If mMainView IsNot Nothing Then mMainView.Detach(mGrid)
                mMainView = value
                If value Is Nothing Then Return
                If Not mViews.Contains(value) Then mViews.Add(value)
                value.GridControl = Me
                value.Attach(mGrid)
                BindView()
            End Set
        End Property

        ''' <summary>
        ''' DefaultView always gives the main view here, unlike DevExpress, where it gives the
        ''' top-level view being shown, which is a detail view while one is maximized.
        ''' </summary>
        Public ReadOnly Property DefaultView As BaseView
            Get
                Return mMainView
            End Get
        End Property

        ''' <summary>
        ''' The setter ignores its value and the getter always gives the main view, unlike
        ''' DevExpress, where the focused view can be a detail view and setting it moves the focus.
        ''' </summary>
        Public Property FocusedView As BaseView
            Get
                Return mMainView
            End Get
            Set(ByVal value As BaseView)
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(ByVal value As Object)
                mDataSource = value
                BindView()
                RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return mDataMember
            End Get
            Set(ByVal value As String)
                mDataMember = If(value, "")
                BindView()
            End Set
        End Property

        ' The list that DataSource and DataMember stand for: a table's default view for a table.
        Private Function ResolveList() As IList
            If mDataSource Is Nothing Then Return Nothing
            Dim ds = TryCast(mDataSource, DataSet)
            If ds IsNot Nothing Then
                If mDataMember = "" Then
                    Return If(ds.Tables.Count > 0, ds.Tables(0).DefaultView, Nothing)
                End If
                Dim t = ds.Tables(mDataMember.Split("."c)(0))
                If t IsNot Nothing AndAlso Not mDataMember.Contains(".") Then Return t.DefaultView
            End If
            Dim dt = TryCast(mDataSource, DataTable)
            If dt IsNot Nothing Then Return dt.DefaultView
            ' A view is its table's list as well, whatever member the designer left (a table's name).
            Dim dv = TryCast(mDataSource, DataView)
            If dv IsNot Nothing Then Return dv
            Return TryCast(ListBindingHelper.GetList(mDataSource, mDataMember), IList)
        End Function

        ' Hands the list to the main view; a data set or table still being built by the designer
        ' is handed over once built.
        Private Sub BindView()
            If mInit > 0 OrElse mMainView Is Nothing Then Return
            Dim pending = TryCast(mDataSource, ISupportInitializeNotification)
            If pending IsNot Nothing AndAlso Not pending.IsInitialized Then
                RemoveHandler pending.Initialized, AddressOf DataSource_Initialized
                AddHandler pending.Initialized, AddressOf DataSource_Initialized
                Return
            End If
            mMainView.SetDataSource(ResolveList())
        End Sub

        Private Sub DataSource_Initialized(ByVal sender As Object, ByVal e As EventArgs)
            RemoveHandler CType(sender, ISupportInitializeNotification).Initialized, AddressOf DataSource_Initialized
            If sender Is mDataSource Then BindView()
        End Sub

        Public Sub RefreshDataSource()
            BindView()
        End Sub

        Public Sub ForceInitialize()
            If mMainView IsNot Nothing Then mMainView.RefreshData()
        End Sub

        Public Sub BeginUpdate()
            If mMainView IsNot Nothing Then mMainView.BeginUpdate()
        End Sub

        Public Sub EndUpdate()
            If mMainView IsNot Nothing Then mMainView.EndUpdate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit = Math.Max(0, mInit - 1)
            If mInit = 0 Then BindView()
        End Sub

        ' Controls that the code puts on the grid (a message label) show over the rows.
        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control IsNot mGrid AndAlso e.Control IsNot mNavigator Then e.Control.BringToFront()
        End Sub

        Private Sub mGrid_HandleCreated(ByVal sender As Object, ByVal e As EventArgs) Handles mGrid.HandleCreated
            If mMainView IsNot Nothing Then mMainView.RefreshDisplay()
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            If Not mLoaded Then
                mLoaded = True
                RaiseEvent Load(Me, EventArgs.Empty)
            End If
        End Sub

        ' The navigator shows the place of the focused row.
        Private Sub mGrid_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mGrid.CurrentCellChanged
            If mNavigator.Visible Then mNavigator.UpdateText()
        End Sub

        Private Sub mGrid_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles mGrid.MouseMove
            OnMouseMove(New MouseEventArgs(e.Button, e.Clicks, e.X + mGrid.Left, e.Y + mGrid.Top, e.Delta))
        End Sub

        Private Sub mGrid_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles mGrid.MouseClick
            Dim dx As New DXMouseEventArgs(e.Button, e.Clicks, e.X + mGrid.Left, e.Y + mGrid.Top, e.Delta)
            OnClick(dx)
            OnMouseClick(dx)
            If mMainView IsNot Nothing Then mMainView.OnClick(dx)
        End Sub

        Private Sub mGrid_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles mGrid.MouseDoubleClick
            Dim dx As New DXMouseEventArgs(e.Button, e.Clicks, e.X + mGrid.Left, e.Y + mGrid.Top, e.Delta)
            OnDoubleClick(dx)
            OnMouseDoubleClick(dx)
            If mMainView IsNot Nothing Then mMainView.OnDoubleClick(dx)
        End Sub

        Private Sub mGrid_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles mGrid.MouseDown
            OnMouseDown(e)
            If mMainView IsNot Nothing Then mMainView.OnMouseDown(e)
        End Sub

        Private Sub mGrid_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles mGrid.MouseUp
            OnMouseUp(e)
            If mMainView IsNot Nothing Then mMainView.OnMouseUp(e)
        End Sub

        Private Sub mGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles mGrid.KeyDown
            OnKeyDown(e)
            If Not e.Handled AndAlso mMainView IsNot Nothing Then mMainView.OnKeyDown(e)
        End Sub

        Private Sub mGrid_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles mGrid.KeyUp
            OnKeyUp(e)
            If Not e.Handled AndAlso mMainView IsNot Nothing Then mMainView.OnKeyUp(e)
        End Sub

        Private Sub mGrid_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles mGrid.KeyPress
            OnKeyPress(e)
            If Not e.Handled AndAlso mMainView IsNot Nothing Then mMainView.OnKeyPress(e)
        End Sub

        Private Sub mGrid_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles mGrid.Enter
            If mMainView IsNot Nothing Then mMainView.OnGotFocus(e)
        End Sub

        Private Sub mGrid_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles mGrid.Leave
            If mMainView IsNot Nothing Then mMainView.OnLostFocus(e)
        End Sub

        Private Sub mGrid_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles mGrid.DragEnter
            OnDragEnter(e)
        End Sub

        Private Sub mGrid_DragOver(ByVal sender As Object, ByVal e As DragEventArgs) Handles mGrid.DragOver
            OnDragOver(e)
        End Sub

        Private Sub mGrid_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles mGrid.DragDrop
            OnDragDrop(e)
        End Sub

        ' Dropping on the grid is dropping on the control.
        Public Overrides Property AllowDrop As Boolean
            Get
                Return MyBase.AllowDrop
            End Get
            Set(ByVal value As Boolean)
                MyBase.AllowDrop = value
                mGrid.AllowDrop = value
            End Set
        End Property
    End Class
End Namespace
