' Stand-in for DevExpress.XtraPrinting.PrintingSystem: holds a built document (its pages of text
' lines), shows it in a plain preview window, prints it through System.Drawing.Printing and
' exports it to plain files (see DocumentExport: text, CSV, HTML, MHT, RTF, a minimal PDF, an
' XML spreadsheet for .xls, a minimal .xlsx, an image).
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting.Preview

Namespace DevExpress.XtraPrinting
    Public Class PrintingSystem
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly mPages As New PageList
        Private ReadOnly mLinks As New LinkCollection(Me)
        Private ReadOnly mExportOptions As New ExportOptions
        Private ReadOnly mCommandVisibility As New Dictionary(Of PrintingSystemCommand, CommandVisibility)

        ' Raised when the pages change (built again, added or cleared).
        Public Event DocumentChanged As EventHandler
        Public Event StartPrint As PrintDocumentEventHandler
        Public Event AfterBuildPages As EventHandler

        Public Sub New()
            AddHandler mPages.Changed, Sub(s, e) RaiseEvent DocumentChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Pages As PageList
            Get
                Return mPages
            End Get
        End Property

        Public ReadOnly Property Links As LinkCollection
            Get
                Return mLinks
            End Get
        End Property

        Public ReadOnly Property ExportOptions As ExportOptions
            Get
                Return mExportOptions
            End Get
        End Property

        Public ReadOnly Property PageSettings As New XtraPageSettings

        ' True: merged pages are numbered 1..N in this document; False: each page keeps the number
        ' and count it had in the document that built it.
        Public Property ContinuousPageNumbering As Boolean = True
        Public Property ProgressReflector As ProgressReflector
        Public Property ShowMarginsWarning As Boolean = True
        Public Property ShowPrintStatusDialog As Boolean = True
        Public Property Document As Object
        Public Property PreviewFormEx As PrintPreviewFormEx

        Public ReadOnly Property IsDocumentEmpty As Boolean
            Get
                Return mPages.Count = 0
            End Get
        End Property

        Public Sub ResetProgressReflector()
            If ProgressReflector IsNot Nothing Then ProgressReflector.Reset()
        End Sub

        Public Sub ClearContent()
            mPages.Clear()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' Puts a freshly built document in place of the pages held.
        Friend Sub SetPages(ByVal pages As IEnumerable(Of Page), ByVal source As Object)
            Document = source
            mPages.Clear()
            mPages.AddRange(pages.ToList())
            RaiseEvent AfterBuildPages(Me, EventArgs.Empty)
        End Sub

        ' The number and count shown on a page of this document.
        Friend Sub GetPageNumbers(ByVal index As Integer, ByRef number As Integer, ByRef count As Integer)
            If ContinuousPageNumbering Then
                number = index + 1
                count = mPages.Count
            Else
                number = mPages(index).OriginalNumber
                count = mPages(index).OriginalCount
            End If
        End Sub

        Friend Function GetPageText(ByVal index As Integer) As String
            Dim number, count As Integer
            GetPageNumbers(index, number, count)
            Return mPages(index).GetText(number, count)
        End Function

        Friend Function GetPageLines(ByVal index As Integer) As List(Of String)
            Dim number, count As Integer
            GetPageNumbers(index, number, count)
            Return mPages(index).Lines.Select(Function(l) l.GetText(number, count)).ToList()
        End Function

        Friend Function GetPageCells(ByVal index As Integer) As List(Of List(Of String))
            Dim number, count As Integer
            GetPageNumbers(index, number, count)
            Return mPages(index).Lines.Select(Function(l) l.GetCellTexts(number, count)).ToList()
        End Function

        ' The whole document as plain text, pages separated by a form feed.
        Friend Function GetDocumentText() As String
            Dim sb As New System.Text.StringBuilder
            For i As Integer = 0 To mPages.Count - 1
                If i > 0 Then sb.Append(vbFormFeed)
                sb.Append(GetPageText(i))
            Next
            Return sb.ToString()
        End Function

#Region " Preview "

        Public Sub ShowPreview()
            ShowPreview(Nothing, False)
        End Sub

        Public Sub ShowPreviewDialog()
            ShowPreview(Nothing, True)
        End Sub

        Friend Sub ShowPreview(ByVal owner As IWin32Window, ByVal modal As Boolean)
            Dim form As New PrintPreviewFormEx
            form.PrintingSystem = Me
            PreviewFormEx = form
            If modal Then
                Try
                    form.ShowDialog(owner)
                Finally
                    form.Dispose()
                End Try
            Else
                form.Show(owner)
            End If
        End Sub

#End Region

#Region " Commands "

        Public Sub SetCommandVisibility(ByVal command As PrintingSystemCommand, ByVal visibility As CommandVisibility)
            mCommandVisibility(command) = visibility
        End Sub

        Public Sub SetCommandVisibility(ByVal commands As PrintingSystemCommand(), ByVal visibility As CommandVisibility)
            For Each c As PrintingSystemCommand In commands
                SetCommandVisibility(c, visibility)
            Next
        End Sub

        Public Function GetCommandVisibility(ByVal command As PrintingSystemCommand) As CommandVisibility
            Dim v As CommandVisibility
            If mCommandVisibility.TryGetValue(command, v) Then Return v
            Return CommandVisibility.All
        End Function

        ' Carries out a preview command: print (with or without the dialog) or export to a file
        ' chosen as ExportOptions.PrintPreview says.
        Public Sub ExecCommand(ByVal command As PrintingSystemCommand)
            ExecCommand(command, Nothing)
        End Sub

        ''' <summary>
        ''' The args array is ignored, and commands other than Print, PrintDirect, ClosePreview and
        ''' the export and send commands do nothing in this stub, whereas the DevExpress method also
        ''' carries out page moves, zoom and the other preview commands.
        ''' </summary>
        Public Sub ExecCommand(ByVal command As PrintingSystemCommand, ByVal args As Object())
            Select Case command
                Case PrintingSystemCommand.Print
                    PrintDlg()
                Case PrintingSystemCommand.PrintDirect
                    Print()
                Case PrintingSystemCommand.ClosePreview
                    If PreviewFormEx IsNot Nothing Then PreviewFormEx.Close()
                Case Else
                    Dim format As String = ExportFormatOf(command)
                    If format IsNot Nothing Then ExportWithOptions(format)
            End Select
        End Sub

        Friend Shared Function ExportFormatOf(ByVal command As PrintingSystemCommand) As String
            Select Case command
                ' Each Send command only writes the file, as its Export twin does; DevExpress also
                ' opens a new e-mail with the exported file attached.
                Case PrintingSystemCommand.ExportPdf, PrintingSystemCommand.SendPdf : Return "pdf"
                Case PrintingSystemCommand.ExportXls, PrintingSystemCommand.SendXls : Return "xls"
                Case PrintingSystemCommand.ExportXlsx, PrintingSystemCommand.SendXlsx : Return "xlsx"
                Case PrintingSystemCommand.ExportRtf, PrintingSystemCommand.SendRtf : Return "rtf"
                Case PrintingSystemCommand.ExportHtm : Return "html"
                Case PrintingSystemCommand.ExportMht, PrintingSystemCommand.SendMht : Return "mht"
                Case PrintingSystemCommand.ExportCsv, PrintingSystemCommand.SendCsv : Return "csv"
                Case PrintingSystemCommand.ExportTxt, PrintingSystemCommand.SendTxt : Return "txt"
                Case PrintingSystemCommand.ExportGraphic, PrintingSystemCommand.SendGraphic : Return "png"
                ' Save gives a plain text file in this stub, whereas DevExpress saves the document
                ' in its own PRNX format.
                Case PrintingSystemCommand.ExportFile, PrintingSystemCommand.SendFile, PrintingSystemCommand.Save : Return "txt"
                Case Else : Return Nothing
            End Select
        End Function

        ' Exports to the file that the preview options give; returns the path, or Nothing when the
        ' user cancels the save dialog.
        Friend Function ExportWithOptions(ByVal format As String) As String
            Dim opts As PrintPreviewExportOptions = mExportOptions.PrintPreview
            Dim path As String
            If opts.SaveMode = SaveMode.UsingSaveFileDialog Then
                Using dlg As New SaveFileDialog
                    dlg.FileName = opts.DefaultFileName & "." & format
                    dlg.Filter = format.ToUpperInvariant() & " (*." & format & ")|*." & format
                    If opts.DefaultDirectory <> "" Then dlg.InitialDirectory = opts.DefaultDirectory
                    If dlg.ShowDialog() <> DialogResult.OK Then Return Nothing
                    path = dlg.FileName
                End Using
            Else
                Dim folder As String = If(opts.DefaultDirectory <> "", opts.DefaultDirectory, IO.Path.GetTempPath())
                path = IO.Path.Combine(folder, opts.DefaultFileName & "." & format)
            End If
            ExportTo(format, path)
            Return path
        End Function

        Friend Sub ExportTo(ByVal format As String, ByVal path As String)
            Using stream As New IO.FileStream(path, IO.FileMode.Create, IO.FileAccess.Write)
                ExportTo(format, stream)
            End Using
        End Sub

        Friend Sub ExportTo(ByVal format As String, ByVal stream As IO.Stream)
            Dim export As New DocumentExport(Me)
            Select Case format
                Case "pdf" : export.WritePdf(stream)
                Case "xls" : export.WriteXmlSpreadsheet(stream)
                Case "xlsx" : export.WriteXlsx(stream)
                Case "rtf" : export.WriteRtf(stream)
                Case "html", "htm" : export.WriteHtml(stream)
                Case "mht" : export.WriteMht(stream)
                Case "csv" : export.WriteCsv(stream, mExportOptions.Csv.Separator, mExportOptions.Csv.Encoding)
                Case "png" : export.WriteImage(stream, Imaging.ImageFormat.Png)
                Case Else : export.WriteText(stream)
            End Select
        End Sub

#End Region

#Region " Exports "

        Public Sub ExportToPdf(ByVal path As String)
            ExportTo("pdf", path)
        End Sub

        Public Sub ExportToPdf(ByVal stream As IO.Stream)
            ExportTo("pdf", stream)
        End Sub

        Public Sub ExportToXls(ByVal path As String)
            ExportTo("xls", path)
        End Sub

        Public Sub ExportToXls(ByVal stream As IO.Stream)
            ExportTo("xls", stream)
        End Sub

        Public Sub ExportToXlsx(ByVal path As String)
            ExportTo("xlsx", path)
        End Sub

        Public Sub ExportToXlsx(ByVal stream As IO.Stream)
            ExportTo("xlsx", stream)
        End Sub

        Public Sub ExportToRtf(ByVal path As String)
            ExportTo("rtf", path)
        End Sub

        Public Sub ExportToRtf(ByVal stream As IO.Stream)
            ExportTo("rtf", stream)
        End Sub

        Public Sub ExportToHtml(ByVal path As String)
            ExportTo("html", path)
        End Sub

        Public Sub ExportToHtml(ByVal stream As IO.Stream)
            ExportTo("html", stream)
        End Sub

        Public Sub ExportToMht(ByVal path As String)
            ExportTo("mht", path)
        End Sub

        Public Sub ExportToCsv(ByVal path As String)
            ExportTo("csv", path)
        End Sub

        Public Sub ExportToCsv(ByVal stream As IO.Stream)
            ExportTo("csv", stream)
        End Sub

        Public Sub ExportToText(ByVal path As String)
            ExportTo("txt", path)
        End Sub

        Public Sub ExportToText(ByVal stream As IO.Stream)
            ExportTo("txt", stream)
        End Sub

        Public Sub ExportToImage(ByVal path As String)
            ExportToImage(path, Imaging.ImageFormat.Png)
        End Sub

        Public Sub ExportToImage(ByVal path As String, ByVal format As Imaging.ImageFormat)
            Using stream As New IO.FileStream(path, IO.FileMode.Create, IO.FileAccess.Write)
                ExportToImage(stream, format)
            End Using
        End Sub

        Public Sub ExportToImage(ByVal stream As IO.Stream, ByVal format As Imaging.ImageFormat)
            Dim export As New DocumentExport(Me)
            export.WriteImage(stream, format)
        End Sub

#End Region

#Region " Printing "

        ' Prints the pages on the given printer (the default one when empty).
        Public Sub Print()
            Print("")
        End Sub

        Public Sub Print(ByVal printerName As String)
            Dim settings As New PrinterSettings
            If Not String.IsNullOrEmpty(printerName) Then settings.PrinterName = printerName
            PrintWith(settings)
        End Sub

        ' Asks for the printer and pages, then prints; gives back the dialog's answer.
        Public Function PrintDlg() As DialogResult
            Using dlg As New PrintDialog
                dlg.AllowSomePages = True
                dlg.UseEXDialog = True
                dlg.PrinterSettings.MinimumPage = 1
                dlg.PrinterSettings.MaximumPage = Math.Max(1, mPages.Count)
                dlg.PrinterSettings.FromPage = 1
                dlg.PrinterSettings.ToPage = Math.Max(1, mPages.Count)
                Dim result As DialogResult = dlg.ShowDialog()
                If result = DialogResult.OK Then PrintWith(dlg.PrinterSettings)
                Return result
            End Using
        End Function

        Private Sub PrintWith(ByVal settings As PrinterSettings)
            If mPages.Count = 0 Then Return
            Dim first As Integer = 0
            Dim last As Integer = mPages.Count - 1
            If settings.PrintRange = PrintRange.SomePages Then
                first = Math.Max(0, settings.FromPage - 1)
                last = Math.Min(last, settings.ToPage - 1)
            End If
            Dim index As Integer = first
            Using doc As New PrintDocument
                doc.PrinterSettings = settings
                doc.DocumentName = If(TypeOf Document Is Component, Document.GetType().Name, "Document")
                If mPages(0).Margins IsNot Nothing Then doc.DefaultPageSettings.Margins = mPages(0).Margins
                doc.DefaultPageSettings.Landscape = mPages(0).Landscape
                AddHandler doc.BeginPrint, Sub(s, e) RaiseEvent StartPrint(Me, New PrintDocumentEventArgs(doc))
                ' Every page is drawn as lines of 9-point black monospace text, spaced one line
                ' height apart down from the top margin, so the fonts, colours, positions and
                ' pictures that DevExpress prints are not reproduced.
                Using font As New Font(FontFamily.GenericMonospace, 9.0F)
                    AddHandler doc.PrintPage,
                        Sub(s, e)
                            Dim y As Single = e.MarginBounds.Top
                            For Each line As String In GetPageLines(index)
                                e.Graphics.DrawString(line, font, Brushes.Black, e.MarginBounds.Left, y)
                                y += font.GetHeight(e.Graphics)
                            Next
                            index += 1
                            e.HasMorePages = index <= last
                        End Sub
                    doc.Print()
                End Using
            End Using
        End Sub

#End Region

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then mLinks.Clear()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
