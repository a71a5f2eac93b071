' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemImageEdit: the settings of an
' editor whose drop-down shows an image.
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemImageEdit
        Inherits RepositoryItemPopupBase

        Public Property Images As Object
        Public Property SizeMode As DevExpress.XtraEditors.Controls.PictureSizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Clip
        Public Property ShowMenu As Boolean = True

        Public Overrides Function GetDisplayText(ByVal editValue As Object) As String
            Return If(editValue Is Nothing OrElse TypeOf editValue Is DBNull, NullText, "")
        End Function
    End Class
End Namespace
