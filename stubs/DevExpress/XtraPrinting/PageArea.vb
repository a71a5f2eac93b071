' Stand-in for DevExpress.XtraPrinting.PageArea: the left, centre and right texts of a page
' header or footer, with "[# de #]", "[Date d'impression]"... standing for page information.
Namespace DevExpress.XtraPrinting
    Public Class PageArea
        Public Sub New()
        End Sub

        Public Sub New(ByVal content As String(), ByVal font As Font, ByVal lineAlignment As BrickAlignment)
            Me.Content.AddRange(content)
            Me.Font = font
            Me.LineAlignment = lineAlignment
        End Sub

        Public ReadOnly Property Content As New List(Of String)
        Public Property Font As Font
        Public Property LineAlignment As BrickAlignment
    End Class
End Namespace
