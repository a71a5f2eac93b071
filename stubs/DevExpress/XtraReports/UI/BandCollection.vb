' Stand-in for DevExpress.XtraReports.UI.BandCollection: the bands of a report or detail report.
Namespace DevExpress.XtraReports.UI
    Public Class BandCollection
        Inherits XRControlCollection

        Public Sub New(ByVal owner As XtraReportBase)
            MyBase.New(owner)
        End Sub

        Public Overloads Sub AddRange(ByVal bands As Band())
            For Each b As Band In bands
                Add(b)
            Next
        End Sub

        Default Public Shadows ReadOnly Property Item(ByVal kind As BandKind) As Band
            Get
                For Each b As Band In mItems
                    If b.BandKind = kind Then Return b
                Next
                Return Nothing
            End Get
        End Property

        Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As Band
            Get
                Return CType(mItems(index), Band)
            End Get
        End Property

        Default Public Shadows ReadOnly Property Item(ByVal name As String) As Band
            Get
                Return CType(MyBase.Item(name), Band)
            End Get
        End Property

        Public Function GetBandByType(ByVal bandType As Type) As Band
            For Each b As Band In mItems
                If bandType.IsInstanceOfType(b) Then Return b
            Next
            Return Nothing
        End Function
    End Class
End Namespace
