' Stand-in for DevExpress.XtraPrinting.LinkBase: builds a document of a printing system from
' something that is not a report: its CreateXxxArea events let code draw texts (through
' BrickGraphics) above and in the detail, and the page header/footer texts are added; the
' result is shown, printed or exported by the printing system.
Namespace DevExpress.XtraPrinting
    Public Class LinkBase
        Inherits Component

        Public Event CreateMarginalHeaderArea As CreateAreaEventHandler
        Public Event CreateMarginalFooterArea As CreateAreaEventHandler
        Public Event CreateReportHeaderArea As CreateAreaEventHandler
        Public Event CreateReportFooterArea As CreateAreaEventHandler
        Public Event CreateDetailHeaderArea As CreateAreaEventHandler
        Public Event CreateDetailArea As CreateAreaEventHandler
        Public Event CreateDetailFooterArea As CreateAreaEventHandler

        Private mPrintingSystem As PrintingSystem
        Private ReadOnly mImageCollection As New Utils.ImageCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub New(ByVal ps As PrintingSystem)
            PrintingSystem = ps
        End Sub

        Public Property PrintingSystem As PrintingSystem
            Get
                If mPrintingSystem Is Nothing Then mPrintingSystem = New PrintingSystem
                Return mPrintingSystem
            End Get
            Set(ByVal value As PrintingSystem)
                mPrintingSystem = value
            End Set
        End Property

        ' The printing system set on the link (Nothing until one is set or needed).
        Friend ReadOnly Property AssignedPrintingSystem As PrintingSystem
            Get
                Return mPrintingSystem
            End Get
        End Property

        Public Property PrintingSystemBase As PrintingSystem
            Get
                Return PrintingSystem
            End Get
            Set(ByVal value As PrintingSystem)
                PrintingSystem = value
            End Set
        End Property

        Public Property Landscape As Boolean
        Public Property Margins As New System.Drawing.Printing.Margins(100, 100, 100, 100)
        Public Property PaperKind As System.Drawing.Printing.PaperKind = System.Drawing.Printing.PaperKind.A4
        Public Property PageHeaderFooter As Object
        Public Property RtfReportHeader As String = ""
        Public Property RtfReportFooter As String = ""

        Public ReadOnly Property ImageCollection As Utils.ImageCollection
            Get
                Return mImageCollection
            End Get
        End Property

        ' Builds the pages: page header texts, the areas the code draws, the component's own
        ' content (see WriteComponent), then page footer texts.
        Public Sub CreateDocument()
            CreateDocument(PrintingSystem)
        End Sub

        Public Overridable Sub CreateDocument(ByVal ps As PrintingSystem)
            mPrintingSystem = ps
            Dim graph As New BrickGraphics(Me)
            Dim hf As PageHeaderFooter = TryCast(PageHeaderFooter, PageHeaderFooter)
            If hf IsNot Nothing Then graph.DrawLineOfTexts(hf.Header.Content.ToArray())
            RaiseEvent CreateMarginalHeaderArea(Me, New CreateAreaEventArgs(graph))
            RaiseEvent CreateReportHeaderArea(Me, New CreateAreaEventArgs(graph))
            RaiseEvent CreateDetailHeaderArea(Me, New CreateAreaEventArgs(graph))
            RaiseEvent CreateDetailArea(Me, New CreateAreaEventArgs(graph))
            WriteComponent(graph)
            RaiseEvent CreateDetailFooterArea(Me, New CreateAreaEventArgs(graph))
            RaiseEvent CreateReportFooterArea(Me, New CreateAreaEventArgs(graph))
            RaiseEvent CreateMarginalFooterArea(Me, New CreateAreaEventArgs(graph))
            If hf IsNot Nothing Then graph.DrawLineOfTexts(hf.Footer.Content.ToArray())
            Dim page As New Page With {.Landscape = Landscape, .Margins = Margins}
            page.Lines.AddRange(graph.Lines)
            ps.SetPages({page}, Me)
        End Sub

        ' What the link prints of its own (nothing for a plain link).
        Friend Overridable Sub WriteComponent(ByVal graph As BrickGraphics)
        End Sub

        Public Sub ShowPreview()
            If PrintingSystem.Pages.Count = 0 OrElse PrintingSystem.Document IsNot Me Then CreateDocument()
            PrintingSystem.ShowPreview(Nothing, False)
        End Sub

        Public Sub ShowPreviewDialog()
            If PrintingSystem.Pages.Count = 0 OrElse PrintingSystem.Document IsNot Me Then CreateDocument()
            PrintingSystem.ShowPreview(Nothing, True)
        End Sub

        Public Sub Print(ByVal printerName As String)
            If PrintingSystem.Pages.Count = 0 OrElse PrintingSystem.Document IsNot Me Then CreateDocument()
            PrintingSystem.Print(printerName)
        End Sub

        Public Function PrintDlg() As DialogResult
            If PrintingSystem.Pages.Count = 0 OrElse PrintingSystem.Document IsNot Me Then CreateDocument()
            Return PrintingSystem.PrintDlg()
        End Function
    End Class
End Namespace
