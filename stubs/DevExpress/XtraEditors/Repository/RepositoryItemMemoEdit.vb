' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit: the settings of a
' multi-line text editor.
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit

        ' The editor that these settings make (a grid cell's editor).
        Public Overrides Function CreateEditor() As BaseEdit
            Return New MemoEdit
        End Function

        Private mScrollBars As ScrollBars = ScrollBars.Vertical
        Private mWordWrap As Boolean = True
        Private mAcceptsTab As Boolean

        Public Property ScrollBars As ScrollBars
            Get
                Return mScrollBars
            End Get
            Set(ByVal value As ScrollBars)
                mScrollBars = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property WordWrap As Boolean
            Get
                Return mWordWrap
            End Get
            Set(ByVal value As Boolean)
                mWordWrap = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property AcceptsTab As Boolean
            Get
                Return mAcceptsTab
            End Get
            Set(ByVal value As Boolean)
                mAcceptsTab = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property AcceptsReturn As Boolean = True
        Public Property LinesCount As Integer
    End Class
End Namespace
