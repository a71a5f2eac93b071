' Stand-in for DevExpress.XtraReports.UI.GroupHeaderBand: printed when the values of its
' GroupFields change (once for the whole data when it has none).
Namespace DevExpress.XtraReports.UI
    Public Class GroupHeaderBand
        Inherits GroupBand

        Private ReadOnly mGroupFields As New GroupFieldCollection

        Public Overrides ReadOnly Property BandKind As BandKind
            Get
                Return BandKind.GroupHeader
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property GroupFields As GroupFieldCollection
            Get
                Return mGroupFields
            End Get
        End Property

        Public Property GroupUnion As GroupUnion = GroupUnion.None
    End Class
End Namespace
