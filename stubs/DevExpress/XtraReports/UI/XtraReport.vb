' Stand-in for DevExpress.XtraReports.UI.XtraReport: a report. CreateDocument runs the plain
' renderer (ReportRenderer) over the bands and data, raising the report's own BeforePrint
' handlers, and puts the pages in PrintingSystem.Pages; ShowPreview/ShowPreviewDialog show them
' in a plain preview window, Print/PrintDialog send them to a printer, and the ExportTo methods
' write them to plain files (see XtraPrinting.PrintingSystem).
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.Parameters

Namespace DevExpress.XtraReports.UI
    Public Class XtraReport
        Inherits XtraReportBase

        Private mPrintingSystem As PrintingSystem
        Private mDocumentCreated As Boolean
        Private ReadOnly mCrossBandControls As New XRCrossBandControlCollection
        Private ReadOnly mCalculatedFields As New CalculatedFieldCollection
        Private ReadOnly mParameters As New ParameterCollection
        Private ReadOnly mFormattingRuleSheet As New FormattingRuleCollection

        Public Overrides ReadOnly Property BandKind As BandKind
            Get
                Return BandKind.DetailReport
            End Get
        End Property

        Public ReadOnly Property PrintingSystem As PrintingSystem
            Get
                If mPrintingSystem Is Nothing Then mPrintingSystem = New PrintingSystem
                Return mPrintingSystem
            End Get
        End Property

        Public ReadOnly Property Pages As PageList
            Get
                Return PrintingSystem.Pages
            End Get
        End Property

        Public ReadOnly Property ExportOptions As ExportOptions
            Get
                Return PrintingSystem.ExportOptions
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property CrossBandControls As XRCrossBandControlCollection
            Get
                Return mCrossBandControls
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property CalculatedFields As CalculatedFieldCollection
            Get
                Return mCalculatedFields
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Parameters As ParameterCollection
            Get
                Return mParameters
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property FormattingRuleSheet As FormattingRuleCollection
            Get
                Return mFormattingRuleSheet
            End Get
        End Property

        Public Property Margins As New Margins(100, 100, 100, 100)
        Public Property PaperKind As PaperKind = PaperKind.Letter
        Public Property PaperName As String = ""
        ''' <summary>
        ''' PageWidth and PageHeight keep whatever they are set to, so changing PaperKind or
        ''' Landscape neither resizes the page nor changes PrintableWidth here, whereas DevExpress
        ''' takes the page size from the paper kind and swaps the sides for landscape.
        ''' </summary>
        Public Property PageWidth As Integer = 850
        Public Property PageHeight As Integer = 1100
        Public Property Landscape As Boolean
        Public Property Version As String = ""
        Public Property ReportUnit As ReportUnit = ReportUnit.HundredthsOfAnInch
        Public Property SnapToGrid As Boolean = True
        Public Property DrawGrid As Boolean = True
        Public Property GridSize As Size = New Size(8, 8)
        Public Property ShowPreviewMarginLines As Boolean = True
        Public Property ShowPrintMarginsWarning As Boolean = True
        Public Property ShowPrintStatusDialog As Boolean = True
        Public Property ShowPrintingWarnings As Boolean = True
        Public Property DisplayName As String = ""
        Public Property ScriptLanguage As ScriptLanguage = ScriptLanguage.CSharp
        Public Property ScriptsSource As String = ""
        Public Property ScriptReferences As String()
        Public Property RequestParameters As Boolean = True
        Public Property PrinterName As String = ""
        Public Property DefaultPrinterSettingsUsing As New PrinterSettingsUsing

        ' The width the bands have between the left and right margins.
        Friend ReadOnly Property PrintableWidth As Integer
            Get
                Return PageWidth - Margins.Left - Margins.Right
            End Get
        End Property

        ' Builds the pages again from the data and the report's code.
        Public Sub CreateDocument()
            CreateDocument(False)
        End Sub

        ''' <summary>
        ''' buildPagesInBackground is ignored: this stub always renders every page before it
        ''' returns, whereas DevExpress, given True, returns at once and builds the pages in the
        ''' background.
        ''' </summary>
        Public Sub CreateDocument(ByVal buildPagesInBackground As Boolean)
            Dim ps As PrintingSystem = PrintingSystem
            If ps.ProgressReflector IsNot Nothing Then ps.ProgressReflector.InitializeRange(1)
            Dim pages As List(Of Page) = New ReportRenderer(Me).Render()
            ps.SetPages(pages, Me)
            mDocumentCreated = True
            If ps.ProgressReflector IsNot Nothing Then ps.ProgressReflector.MaximizeRange()
        End Sub

        ' A preview, print or export builds the document first when nothing was built or added.
        Private Sub EnsureDocument()
            If Not mDocumentCreated AndAlso Pages.Count = 0 Then CreateDocument()
        End Sub

        Public Sub ShowPreview()
            EnsureDocument()
            PrintingSystem.ShowPreview(Nothing, False)
        End Sub

        ''' <summary>
        ''' The look-and-feel argument is dropped, and the preview opens in its plain form, whereas
        ''' DevExpress styles its preview window with it.
        ''' </summary>
        Public Sub ShowPreview(ByVal lookAndFeel As Object)
            ShowPreview()
        End Sub

        Public Sub ShowPreviewDialog()
            EnsureDocument()
            PrintingSystem.ShowPreview(Nothing, True)
        End Sub

        ''' <summary>
        ''' As with ShowPreview, the look-and-feel argument is dropped here, whereas DevExpress
        ''' applies it to the preview dialog.
        ''' </summary>
        Public Sub ShowPreviewDialog(ByVal lookAndFeel As Object)
            ShowPreviewDialog()
        End Sub

        Public Sub Print()
            EnsureDocument()
            PrintingSystem.Print(If(PrinterName, ""))
        End Sub

        Public Sub Print(ByVal printerName As String)
            EnsureDocument()
            PrintingSystem.Print(printerName)
        End Sub

        Public Function PrintDialog() As DialogResult
            EnsureDocument()
            Return PrintingSystem.PrintDlg()
        End Function

        Public Sub ExportToPdf(ByVal path As String)
            EnsureDocument()
            PrintingSystem.ExportToPdf(path)
        End Sub

        Public Sub ExportToPdf(ByVal stream As IO.Stream)
            EnsureDocument()
            PrintingSystem.ExportToPdf(stream)
        End Sub

        Public Sub ExportToXls(ByVal path As String)
            EnsureDocument()
            PrintingSystem.ExportToXls(path)
        End Sub

        Public Sub ExportToXls(ByVal stream As IO.Stream)
            EnsureDocument()
            PrintingSystem.ExportToXls(stream)
        End Sub

        Public Sub ExportToXlsx(ByVal path As String)
            EnsureDocument()
            PrintingSystem.ExportToXlsx(path)
        End Sub

        Public Sub ExportToXlsx(ByVal stream As IO.Stream)
            EnsureDocument()
            PrintingSystem.ExportToXlsx(stream)
        End Sub

        Public Sub ExportToRtf(ByVal path As String)
            EnsureDocument()
            PrintingSystem.ExportToRtf(path)
        End Sub

        Public Sub ExportToRtf(ByVal stream As IO.Stream)
            EnsureDocument()
            PrintingSystem.ExportToRtf(stream)
        End Sub

        Public Sub ExportToHtml(ByVal path As String)
            EnsureDocument()
            PrintingSystem.ExportToHtml(path)
        End Sub

        Public Sub ExportToHtml(ByVal stream As IO.Stream)
            EnsureDocument()
            PrintingSystem.ExportToHtml(stream)
        End Sub

        Public Sub ExportToMht(ByVal path As String)
            EnsureDocument()
            PrintingSystem.ExportToMht(path)
        End Sub

        Public Sub ExportToCsv(ByVal path As String)
            EnsureDocument()
            PrintingSystem.ExportToCsv(path)
        End Sub

        Public Sub ExportToCsv(ByVal stream As IO.Stream)
            EnsureDocument()
            PrintingSystem.ExportToCsv(stream)
        End Sub

        Public Sub ExportToText(ByVal path As String)
            EnsureDocument()
            PrintingSystem.ExportToText(path)
        End Sub

        Public Sub ExportToText(ByVal stream As IO.Stream)
            EnsureDocument()
            PrintingSystem.ExportToText(stream)
        End Sub

        Public Sub ExportToImage(ByVal path As String)
            EnsureDocument()
            PrintingSystem.ExportToImage(path)
        End Sub

        Public Sub ExportToImage(ByVal path As String, ByVal format As Imaging.ImageFormat)
            EnsureDocument()
            PrintingSystem.ExportToImage(path, format)
        End Sub

        Public Sub ExportToImage(ByVal stream As IO.Stream, ByVal format As Imaging.ImageFormat)
            EnsureDocument()
            PrintingSystem.ExportToImage(stream, format)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso mPrintingSystem IsNot Nothing Then mPrintingSystem.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
