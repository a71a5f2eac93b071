' Stand-in for DevExpress.XtraEditors.ListBoxControl: a Windows Forms list box with a skin, an
' appearance and common looks; SortOrder sorts its items.
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors
    Public Class ListBoxControl
        Inherits ListBox
        Implements ISupportInitialize

        Private WithEvents mAppearance As New AppearanceObject
        Private mSortOrder As SortOrder = SortOrder.None

        Public Sub New()
            IntegralHeight = False
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return mAppearance
            End Get
        End Property

        Public Property LookAndFeel As New UserLookAndFeel
        Public Property StyleController As IStyleController
        Public Property HotTrackItems As Boolean
        Public Property HighlightedItemStyle As Integer
        Public Property ToolTipController As ToolTipController

        Public ReadOnly Property ItemCount As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public Property SortOrder As SortOrder
            Get
                Return mSortOrder
            End Get
            Set(ByVal value As SortOrder)
                mSortOrder = value
                ' Descending also sorts ascending in this stub, since the Windows Forms list box
                ' sorts only one way, unlike DevExpress, which sorts Descending in reverse order.
                Sorted = value <> SortOrder.None
            End Set
        End Property

        Private Sub mAppearance_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles mAppearance.Changed
            mAppearance.ApplyTo(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
