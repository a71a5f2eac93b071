' Stand-in for DevExpress.XtraEditors.MemoEdit: a multi-line text editor.
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            MaskBox.Multiline = True
            MaskBox.AcceptsReturn = True
            MaskBox.ScrollBars = ScrollBars.Vertical
            Size = New Size(100, 96)
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemMemoEdit
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property

        Public Property Lines As String()
            Get
                Return MaskBox.Lines
            End Get
            Set(ByVal value As String())
                Text = String.Join(Environment.NewLine, value)
            End Set
        End Property

        Friend Overrides Sub PropertiesChanged()
            MyBase.PropertiesChanged()
            MaskBox.ScrollBars = Properties.ScrollBars
            MaskBox.WordWrap = Properties.WordWrap
            MaskBox.AcceptsTab = Properties.AcceptsTab
        End Sub
    End Class
End Namespace
