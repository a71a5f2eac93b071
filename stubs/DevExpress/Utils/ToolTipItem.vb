' Stand-in for DevExpress.Utils.ToolTipItem: a text of a SuperToolTip, with an image.
Namespace DevExpress.Utils
    Public Class ToolTipItem
        Inherits BaseToolTipItem

        Public Property Text As String = ""
        Public Property Image As Image
        Public Property ImageIndex As Integer = -1
        Public Property ImageToTextDistance As Integer = 12
        Public Property AllowHtmlText As DefaultBoolean = DefaultBoolean.Default
        Public Property Appearance As New AppearanceObject
    End Class
End Namespace
