' Stand-in for DevExpress.XtraReports.UI.Band: a strip of a report (header, detail, footer...)
' holding controls. The plain renderer prints it once a page, group or row as its kind says; a
' detail band with no data rows prints RepeatCountOnEmptyDataSource times when
' PrintOnEmptyDataSource is set (and a detail report prints only when it is set).
Namespace DevExpress.XtraReports.UI
    Public MustInherit Class Band
        Inherits XRControl

        Private mHeight As Integer

        Public Overrides Property Height As Integer
            Get
                Return mHeight
            End Get
            Set(ByVal value As Integer)
                mHeight = value
            End Set
        End Property

        Public Overrides Property Size As Size
            Get
                Return New Size(If(RootReport IsNot Nothing, RootReport.PrintableWidth, 0), mHeight)
            End Get
            Set(ByVal value As Size)
                mHeight = value.Height
            End Set
        End Property

        Public Property PageBreak As PageBreak = PageBreak.None
        Public Property RepeatCountOnEmptyDataSource As Integer = 1
        Public Property PrintOnEmptyDataSource As Boolean = True
        Public Property SnapLinePadding As XtraPrinting.PaddingInfo

        Public MustOverride ReadOnly Property BandKind As BandKind
    End Class
End Namespace
