' Stand-in for DevExpress.XtraGrid.Columns.OptionsColumn: what the user may do with a column.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Columns
    Public Class OptionsColumn
        Inherits ColumnOptions

        Private mAllowEdit As Boolean = True
        Private mReadOnly As Boolean
        Private mShowCaption As Boolean = True

        Public Property AllowEdit As Boolean
            Get
                Return mAllowEdit
            End Get
            Set(ByVal value As Boolean)
                mAllowEdit = value
                OnChanged()
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return mReadOnly
            End Get
            Set(ByVal value As Boolean)
                mReadOnly = value
                OnChanged()
            End Set
        End Property

        Public Property ShowCaption As Boolean
            Get
                Return mShowCaption
            End Get
            Set(ByVal value As Boolean)
                mShowCaption = value
                OnChanged()
            End Set
        End Property

        ''' <summary>
        ''' These setters raise no OnChanged here, unlike DevExpress, where column options report
        ''' each change.
        ''' </summary>
        Public Property AllowFocus As Boolean = True
        Public Property AllowMove As Boolean = True
        Public Property AllowSize As Boolean = True
        Public Property FixedWidth As Boolean
        Public Property ShowInCustomizationForm As Boolean = True
        Public Property AllowShowHide As Boolean = True
        Public Property TabStop As Boolean = True
        Public Property ShowInExpressionEditor As Boolean = True
    End Class
End Namespace
