' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit: the settings of a
' check box editor: its caption and the values it stands for when checked or not.
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    ''' <summary>
    ''' In this stub, GetDisplayText returns the fixed English words Checked or Unchecked by
    ''' comparing with ValueChecked, and it ignores NullText, ValueGrayed and the formats.
    ''' </summary>
    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        ' The editor that these settings make (a grid cell's editor).
        Public Overrides Function CreateEditor() As BaseEdit
            Return New CheckEdit
        End Function

        Public Event CheckedChanged As EventHandler

        Private mCaption As String = "Check"

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(ByVal value As String)
                mCaption = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
        Public Property ValueGrayed As Object
        Public Property AllowGrayed As Boolean
        Public Property CheckStyle As CheckStyles = CheckStyles.Standard
        Public Property GlyphAlignment As DevExpress.Utils.HorzAlignment = DevExpress.Utils.HorzAlignment.Default
        Public Property RadioGroupIndex As Integer = -1
        Public Property FullFocusRect As Boolean
        Public Property NullStyle As StyleIndeterminate = StyleIndeterminate.Grayed
        Public Property PictureChecked As Image
        Public Property PictureUnchecked As Image
        Public Property PictureGrayed As Image

        Public Overrides Function GetDisplayText(ByVal editValue As Object) As String
            Return If(Object.Equals(editValue, ValueChecked), "Checked", "Unchecked")
        End Function

        Friend Sub RaiseCheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent CheckedChanged(sender, e)
        End Sub
    End Class
End Namespace
