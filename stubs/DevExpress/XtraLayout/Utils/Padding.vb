' Stand-in for DevExpress.XtraLayout.Utils.Padding: the inner margins of a layout item (left,
' right, top, bottom).
Namespace DevExpress.XtraLayout.Utils
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Structure Padding
        Public Sub New(ByVal all As Integer)
            Me.New(all, all, all, all)
        End Sub

        Public Sub New(ByVal left As Integer, ByVal right As Integer, ByVal top As Integer, ByVal bottom As Integer)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub

        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer

        Public ReadOnly Property Width As Integer
            Get
                Return Left + Right
            End Get
        End Property

        Public ReadOnly Property Height As Integer
            Get
                Return Top + Bottom
            End Get
        End Property

        Public Shared Widening Operator CType(ByVal p As Windows.Forms.Padding) As Padding
            Return New Padding(p.Left, p.Right, p.Top, p.Bottom)
        End Operator
    End Structure
End Namespace
