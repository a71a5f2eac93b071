' Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsView: what a grid view shows.
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsView
        Inherits ViewBaseOptions

        Private mShowColumnHeaders As Boolean = True
        Private mShowIndicator As Boolean = True
        Private mShowHorzLines As Boolean = True
        Private mShowVertLines As Boolean = True
        Private mColumnAutoWidth As Boolean = True
        Private mRowAutoHeight As Boolean

        Public Property ShowColumnHeaders As Boolean
            Get
                Return mShowColumnHeaders
            End Get
            Set(ByVal value As Boolean)
                mShowColumnHeaders = value
                OnChanged()
            End Set
        End Property

        Public Property ShowIndicator As Boolean
            Get
                Return mShowIndicator
            End Get
            Set(ByVal value As Boolean)
                mShowIndicator = value
                OnChanged()
            End Set
        End Property

        Public Property ShowHorzLines As Boolean
            Get
                Return mShowHorzLines
            End Get
            Set(ByVal value As Boolean)
                mShowHorzLines = value
                OnChanged()
            End Set
        End Property

        Public Property ShowVertLines As Boolean
            Get
                Return mShowVertLines
            End Get
            Set(ByVal value As Boolean)
                mShowVertLines = value
                OnChanged()
            End Set
        End Property

        Public Property ColumnAutoWidth As Boolean
            Get
                Return mColumnAutoWidth
            End Get
            Set(ByVal value As Boolean)
                mColumnAutoWidth = value
                OnChanged()
            End Set
        End Property

        Public Property RowAutoHeight As Boolean
            Get
                Return mRowAutoHeight
            End Get
            Set(ByVal value As Boolean)
                mRowAutoHeight = value
                OnChanged()
            End Set
        End Property

        ''' <summary>
        ''' ShowGroupPanel and the settings below are plain properties: setting one raises no
        ''' Changed, so the view is not laid out again, unlike DevExpress, where every option change
        ''' notifies the view.
        ''' </summary>
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowGroupedColumns As Boolean
        Public Property ShowFooter As Boolean
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowDetailButtons As Boolean = True
        Public Property ShowFilterPanelMode As ShowFilterPanelMode = ShowFilterPanelMode.Default
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property ShowHeaderPanel As Boolean = True
        Public Property AnimationType As GridAnimationType = GridAnimationType.Default
        Public Property ShowNewItemRow As Boolean
        Public Property NewItemRowPosition As Integer
    End Class
End Namespace
