' Stand-in for DevExpress.Utils.ToolTipControlInfo: a hint for an object of a control: the
' object it stands for, its text and title.
Namespace DevExpress.Utils
    Public Class ToolTipControlInfo
        Public Sub New()
        End Sub

        Public Sub New(ByVal obj As Object, ByVal text As String)
            Me.Object = obj
            Me.Text = text
        End Sub

        Public Sub New(ByVal obj As Object, ByVal text As String, ByVal title As String)
            Me.New(obj, text)
            Me.Title = title
        End Sub

        Public Property [Object] As Object
        Public Property Text As String = ""
        Public Property Title As String = ""
        Public Property ToolTipType As ToolTipType = ToolTipType.Default
        Public Property IconType As ToolTipIconType = ToolTipIconType.None
        Public Property SuperTip As SuperToolTip
        Public Property ToolTipLocation As ToolTipLocation = ToolTipLocation.Default
        Public Property ToolTipPosition As Point
        Public Property AllowHtmlText As DefaultBoolean = DefaultBoolean.Default
        Public Property Interval As Integer
        Public Property ToolTipImage As Image
    End Class
End Namespace
