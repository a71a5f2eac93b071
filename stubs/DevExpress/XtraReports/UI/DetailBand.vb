' Stand-in for DevExpress.XtraReports.UI.DetailBand: the band printed once a data row (or
' RepeatCountOnEmptyDataSource times without data), its rows sorted by SortFields.
Namespace DevExpress.XtraReports.UI
    Public Class DetailBand
        Inherits Band

        Private ReadOnly mSortFields As New GroupFieldCollection

        Public Overrides ReadOnly Property BandKind As BandKind
            Get
                Return BandKind.Detail
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property SortFields As GroupFieldCollection
            Get
                Return mSortFields
            End Get
        End Property

        Public Property KeepTogetherWithDetailReports As Boolean
        Public Property MultiColumn As New MultiColumn
    End Class
End Namespace
