' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit: the settings of a
' picture editor: how its image is sized and placed.
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem

        ' The editor that these settings make (a grid cell's editor).
        Public Overrides Function CreateEditor() As BaseEdit
            Return New PictureEdit
        End Function

        Private mSizeMode As PictureSizeMode = PictureSizeMode.Clip

        Public Property SizeMode As PictureSizeMode
            Get
                Return mSizeMode
            End Get
            Set(ByVal value As PictureSizeMode)
                mSizeMode = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property PictureAlignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property ShowMenu As Boolean = True
        Public Property ShowZoomSubMenu As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property PictureStoreMode As Integer
        Public Property ZoomPercent As Double = 100

        Public Overrides Function GetDisplayText(ByVal editValue As Object) As String
            Return If(editValue Is Nothing OrElse TypeOf editValue Is DBNull, NullText, "")
        End Function
    End Class
End Namespace
