' Stand-in for DevExpress.XtraGrid.Views.Base.BaseView: a way of showing a grid control's data.
' The grid control hands it its data list and the Windows Forms grid that shows it, and passes on
' the mouse and keyboard events.
Namespace DevExpress.XtraGrid.Views.Base
    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event KeyUp As KeyEventHandler
        Public Event KeyPress As KeyPressEventHandler
        Public Event MouseDown As MouseEventHandler
        Public Event MouseUp As MouseEventHandler
        Public Event GotFocus As EventHandler
        Public Event LostFocus As EventHandler
        Public Event DataSourceChanged As EventHandler

        Private mGrid As GridControl
        Protected InitCount As Integer

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property ViewCaption As String = ""
        Public Property LevelName As String = ""
        Public Property Appearance As New DevExpress.Utils.AppearanceObject
        Public Property PaintStyleName As String = ""
        Public Property DetailHeight As Integer = 350

        ' Saves the layout of the view (its columns, their order and widths, the sorting,
        ' grouping and filter) to an XML file, and reads it back.
        Public Overridable Sub SaveLayoutToXml(ByVal xmlFile As String)
        End Sub

        Public Sub SaveLayoutToXml(ByVal xmlFile As String, ByVal options As DevExpress.Utils.OptionsLayoutBase)
            SaveLayoutToXml(xmlFile)
        End Sub

        Public Overridable Sub RestoreLayoutFromXml(ByVal xmlFile As String)
        End Sub

        Public Sub RestoreLayoutFromXml(ByVal xmlFile As String, ByVal options As DevExpress.Utils.OptionsLayoutBase)
            RestoreLayoutFromXml(xmlFile)
        End Sub

        ' The grid control that holds the view.
        Public Property GridControl As GridControl
            Get
                Return mGrid
            End Get
            Set(ByVal value As GridControl)
                mGrid = value
            End Set
        End Property

        ' The Windows Forms grid that shows the view, when it is its grid control's main view.
        Protected ReadOnly Property Grid As DataGridView
            Get
                If mGrid Is Nothing OrElse mGrid.MainView IsNot Me Then Return Nothing
                Return mGrid.InnerGrid
            End Get
        End Property

        Public ReadOnly Property IsLoading As Boolean
            Get
                Return InitCount > 0
            End Get
        End Property

        Public Overridable ReadOnly Property DataSource As Object
            Get
                Return Nothing
            End Get
        End Property

        ' The grid control gives the view its data list.
        Friend Overridable Sub SetDataSource(ByVal list As IList)
            RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
        End Sub

        ' The grid control shows the view in its Windows Forms grid, or stops showing it.
        Friend Overridable Sub Attach(ByVal grid As DataGridView)
        End Sub

        Friend Overridable Sub Detach(ByVal grid As DataGridView)
        End Sub

        ' Shows the data again in the Windows Forms grid.
        Friend Overridable Sub RefreshDisplay()
        End Sub

        Public Overridable Sub RefreshData()
        End Sub

        Public Overridable Sub LayoutChanged()
        End Sub

        Public Overridable Sub BeginUpdate()
        End Sub

        Public Overridable Sub EndUpdate()
        End Sub

        Public Overridable Sub BeginDataUpdate()
            BeginUpdate()
        End Sub

        Public Overridable Sub EndDataUpdate()
            EndUpdate()
        End Sub

        Public Function IsFocusedView() As Boolean
            Return mGrid IsNot Nothing AndAlso mGrid.MainView Is Me AndAlso mGrid.ContainsFocus
        End Function

        Public Sub Focus()
            If mGrid IsNot Nothing Then mGrid.Focus()
        End Sub

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
            InitCount += 1
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
            InitCount = Math.Max(0, InitCount - 1)
        End Sub

        Protected Friend Overridable Sub OnClick(ByVal e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Protected Friend Overridable Sub OnDoubleClick(ByVal e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub

        Protected Friend Overridable Sub OnKeyDown(ByVal e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
        End Sub

        Protected Friend Overridable Sub OnKeyUp(ByVal e As KeyEventArgs)
            RaiseEvent KeyUp(Me, e)
        End Sub

        Protected Friend Overridable Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            RaiseEvent KeyPress(Me, e)
        End Sub

        Protected Friend Overridable Sub OnMouseDown(ByVal e As MouseEventArgs)
            RaiseEvent MouseDown(Me, e)
        End Sub

        Protected Friend Overridable Sub OnMouseUp(ByVal e As MouseEventArgs)
            RaiseEvent MouseUp(Me, e)
        End Sub

        Protected Friend Overridable Sub OnGotFocus(ByVal e As EventArgs)
            RaiseEvent GotFocus(Me, e)
        End Sub

        Protected Friend Overridable Sub OnLostFocus(ByVal e As EventArgs)
            RaiseEvent LostFocus(Me, e)
        End Sub
    End Class
End Namespace
