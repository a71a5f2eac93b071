' Stand-in for DevExpress.XtraPrinting.PaddingInfo: the inner margins of a report control, kept as
' the designer sets them.
Namespace DevExpress.XtraPrinting
    Public Structure PaddingInfo
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
        Public Property Dpi As Single

        Public Sub New(ByVal left As Integer, ByVal right As Integer, ByVal top As Integer, ByVal bottom As Integer, ByVal dpi As Single)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
            Me.Dpi = dpi
        End Sub

        Public Sub New(ByVal left As Integer, ByVal right As Integer, ByVal top As Integer, ByVal bottom As Integer)
            Me.New(left, right, top, bottom, 100.0F)
        End Sub

        Public Sub New(ByVal all As Integer)
            Me.New(all, all, all, all, 100.0F)
        End Sub

        Public Property All As Integer
            Get
                If Left = Right AndAlso Left = Top AndAlso Left = Bottom Then Return Left
                Return -1
            End Get
            Set(ByVal value As Integer)
                Left = value
                Right = value
                Top = value
                Bottom = value
            End Set
        End Property
    End Structure
End Namespace
