' Stand-in for DevExpress.Utils.SuperToolTipSetupArgs: the title, text and footer with which
' SuperToolTip.Setup fills a tooltip.
Namespace DevExpress.Utils
    Public Class SuperToolTipSetupArgs
        Public Property Title As New ToolTipSetupItem
        Public Property Contents As New ToolTipSetupItem
        Public Property Footer As New ToolTipSetupItem
        Public Property ShowFooterSeparator As Boolean
        Public Property AllowHtmlText As DefaultBoolean = DefaultBoolean.Default
    End Class

    ' A part of a SuperToolTipSetupArgs: a text and an image.
    Public Class ToolTipSetupItem
        Public Property Text As String = ""
        Public Property Image As Image

        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return String.IsNullOrEmpty(Text) AndAlso Image Is Nothing
            End Get
        End Property

        Friend Function CreateItem(ByVal title As Boolean) As ToolTipItem
            Dim i As ToolTipItem = If(title, New ToolTipTitleItem, New ToolTipItem)
            i.Text = Text
            i.Image = Image
            Return i
        End Function
    End Class
End Namespace
