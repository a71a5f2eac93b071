' Stand-in for DevExpress.XtraGrid.Columns.GridColumn: a column of a grid view: the field it shows
' (FieldName), its header (Caption), its place among the visible columns (VisibleIndex, -1 when
' hidden), its display format or editor settings (ColumnEdit), and its part in the view's
' sorting and grouping (SortOrder, GroupIndex).
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumn
        Inherits Component

        Private mView As ColumnView
        Private mFieldName As String = ""
        Private mCaption As String = ""
        Private mWidth As Integer = 75
        Private mColumnEdit As RepositoryItem
        Private mUnboundType As UnboundColumnType = UnboundColumnType.Bound
        Private WithEvents mOptions As New OptionsColumn
        Private WithEvents mDisplayFormat As New FormatInfo
        Friend mVisibleIndex As Integer = -1
        Private mSortMode As ColumnSortMode = ColumnSortMode.Default

        ' The view that holds the column.
        Public ReadOnly Property View As ColumnView
            Get
                Return mView
            End Get
        End Property

        Friend Sub SetView(ByVal view As ColumnView)
            mView = view
        End Sub

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property ToolTip As String = ""
        Public Property CustomizationCaption As String = ""
        Public Property MinWidth As Integer = 20
        Public Property MaxWidth As Integer
        Public Property AppearanceCell As New AppearanceObject
        Public Property AppearanceHeader As New AppearanceObject
        Public Property ImageAlignment As StringAlignment = StringAlignment.Near
        Public Property ImageIndex As Integer = -1
        Public Property Image As Image
        Public Property FieldNameSortGroup As String = ""
        Public Property ShowButtonMode As ShowButtonModeEnum = ShowButtonModeEnum.Default
        Public Property UnboundExpression As String = ""
        Public Property Fixed As Integer

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Property OptionsFilter As New OptionsColumnFilter

        ' What the column sorts by: its values, its texts, or the code (CustomColumnSort).
        Public Property SortMode As ColumnSortMode
            Get
                Return mSortMode
            End Get
            Set(ByVal value As ColumnSortMode)
                mSortMode = value
                If mView IsNot Nothing AndAlso SortOrder <> ColumnSortOrder.None Then mView.SortChanged()
            End Set
        End Property

        ' The name of the column's editor settings (ColumnEdit).
        Public Property ColumnEditName As String
            Get
                Return If(mColumnEdit Is Nothing, "", mColumnEdit.Name)
            End Get
            Set(ByVal value As String)
                If mView Is Nothing OrElse mView.GridControl Is Nothing Then Return
                For Each it In mView.GridControl.RepositoryItems
                    If it.Name = value Then ColumnEdit = it
                Next
            End Set
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsColumn As OptionsColumn
            Get
                Return mOptions
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property DisplayFormat As FormatInfo
            Get
                Return mDisplayFormat
            End Get
        End Property

        Public Property FieldName As String
            Get
                Return mFieldName
            End Get
            Set(ByVal value As String)
                mFieldName = If(value, "")
                Changed()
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

        ' The header text: the caption, or else the field name.
        Public Function GetCaption() As String
            Return If(mCaption <> "", mCaption, mFieldName)
        End Function

        Public Property Width As Integer
            Get
                Return mWidth
            End Get
            Set(ByVal value As Integer)
                mWidth = Math.Max(value, 0)
                Changed()
            End Set
        End Property

        Public Property ColumnEdit As RepositoryItem
            Get
                Return mColumnEdit
            End Get
            Set(ByVal value As RepositoryItem)
                mColumnEdit = value
                Changed()
            End Set
        End Property

        Public Property UnboundType As UnboundColumnType
            Get
                Return mUnboundType
            End Get
            Set(ByVal value As UnboundColumnType)
                mUnboundType = value
                Changed()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return mVisibleIndex
            End Get
            Set(ByVal value As Integer)
                If mView Is Nothing Then
                    mVisibleIndex = Math.Max(-1, value)
                Else
                    mView.SetColumnVisibleIndex(Me, value)
                End If
            End Set
        End Property

        ' Showing a hidden column puts it after the visible ones.
        Public Property Visible As Boolean
            Get
                Return mVisibleIndex >= 0
            End Get
            Set(ByVal value As Boolean)
                If value = Visible Then Return
                VisibleIndex = If(value, Short.MaxValue, -1)
            End Set
        End Property

        ' The place of the column in the view's Columns, hidden columns included.
        Public ReadOnly Property AbsoluteIndex As Integer
            Get
                Return If(mView Is Nothing, -1, mView.Columns.IndexOf(Me))
            End Get
        End Property

        ' The width the user gave the column in the grid: kept without showing the grid again.
        Friend Sub SetWidthFromGrid(ByVal value As Integer)
            mWidth = Math.Max(value, 0)
        End Sub

        ' The type of the column's values: the field's type, or the unbound type.
        Public ReadOnly Property ColumnType As Type
            Get
                If mView IsNot Nothing Then
                    Dim t = mView.GetFieldType(mFieldName)
                    If t IsNot Nothing Then Return t
                End If
                Select Case mUnboundType
                    Case UnboundColumnType.Integer : Return GetType(Integer)
                    Case UnboundColumnType.Decimal : Return GetType(Decimal)
                    Case UnboundColumnType.DateTime : Return GetType(Date)
                    Case UnboundColumnType.String : Return GetType(String)
                    Case UnboundColumnType.Boolean : Return GetType(Boolean)
                    Case Else : Return GetType(Object)
                End Select
            End Get
        End Property

        Public Property SortOrder As ColumnSortOrder
            Get
                If mView Is Nothing Then Return ColumnSortOrder.None
                Dim info = mView.SortInfo(Me)
                Return If(info Is Nothing, ColumnSortOrder.None, info.SortOrder)
            End Get
            Set(ByVal value As ColumnSortOrder)
                If mView IsNot Nothing Then mView.SetColumnSortOrder(Me, value)
            End Set
        End Property

        ' The place of the column among the sorted columns that are not grouped; -1 if unsorted.
        Public Property SortIndex As Integer
            Get
                If mView Is Nothing Then Return -1
                Dim i = mView.SortInfo.IndexOf(Me)
                Return If(i < mView.GroupCount, -1, i - mView.GroupCount)
            End Get
            Set(ByVal value As Integer)
                If mView IsNot Nothing Then mView.SetColumnSortIndex(Me, value)
            End Set
        End Property

        ' The level of grouping by the column; -1 when the view is not grouped by it.
        Public Property GroupIndex As Integer
            Get
                If mView Is Nothing Then Return -1
                Dim i = mView.SortInfo.IndexOf(Me)
                Return If(i >= 0 AndAlso i < mView.GroupCount, i, -1)
            End Get
            Set(ByVal value As Integer)
                If mView IsNot Nothing Then mView.SetColumnGroupIndex(Me, value)
            End Set
        End Property

        ' Groups the view by the column, after the columns it is already grouped by.
        Public Sub Group()
            GroupIndex = If(mView Is Nothing, 0, mView.GroupCount)
        End Sub

        Public Sub UnGroup()
            GroupIndex = -1
        End Sub

        Public Sub BestFit()
            If mView IsNot Nothing Then mView.BestFitColumn(Me)
        End Sub

        Private Sub Changed()
            If mView IsNot Nothing Then mView.LayoutChanged()
        End Sub

        Private Sub mOptions_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles mOptions.Changed
            Changed()
        End Sub

        Public Overrides Function ToString() As String
            Return GetCaption()
        End Function
    End Class
End Namespace
