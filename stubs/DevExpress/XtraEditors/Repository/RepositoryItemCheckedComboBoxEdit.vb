' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit: the settings of
' a combo box whose drop-down has check boxes: its value is the values of the items checked,
' joined by SeparatorChar.
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemCheckedComboBoxEdit
        Inherits RepositoryItemPopupBase

        Private ReadOnly mItems As New CheckedListBoxItemCollection

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Items As CheckedListBoxItemCollection
            Get
                Return mItems
            End Get
        End Property

        Public Property SeparatorChar As Char = ","c
        Public Property SelectAllItemVisible As Boolean = True
        Public Property DataSource As Object
        Public Property DisplayMember As String = ""
        Public Property ValueMember As String = ""

        ' The descriptions of the items whose values the text names.
        Public Overrides Function GetDisplayText(ByVal editValue As Object) As String
            If editValue Is Nothing OrElse TypeOf editValue Is DBNull Then Return NullText
            Dim parts = Convert.ToString(editValue).Split(SeparatorChar).Select(Function(p) p.Trim()).Where(Function(p) p <> "")
            Return String.Join(SeparatorChar & " ", parts.Select(Function(p)
                                                                    Dim it = mItems.Cast(Of CheckedListBoxItem)().FirstOrDefault(Function(i) Convert.ToString(i.Value) = p)
                                                                    Return If(it Is Nothing, p, it.ToString())
                                                                End Function))
        End Function
    End Class
End Namespace
