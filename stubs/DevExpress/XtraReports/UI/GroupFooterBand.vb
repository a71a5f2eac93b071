' Stand-in for DevExpress.XtraReports.UI.GroupFooterBand: printed at the end of each group of the
' header with the same Level.
Namespace DevExpress.XtraReports.UI
    Public Class GroupFooterBand
        Inherits GroupBand

        Public Overrides ReadOnly Property BandKind As BandKind
            Get
                Return BandKind.GroupFooter
            End Get
        End Property

        Public Property GroupUnion As GroupFooterUnion = GroupFooterUnion.None
    End Class
End Namespace
