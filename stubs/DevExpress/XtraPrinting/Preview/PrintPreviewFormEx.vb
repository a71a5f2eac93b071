' Stand-in for DevExpress.XtraPrinting.Preview.PrintPreviewFormEx: the preview window of a
' document: its text in a PrintControl, with buttons to print, export and close.
Namespace DevExpress.XtraPrinting.Preview
    Public Class PrintPreviewFormEx
        Inherits Form

        Private ReadOnly mControl As New Control.PrintControl

        Public Sub New()
            Text = "Aperçu avant impression"
            Size = New Size(900, 700)
            StartPosition = FormStartPosition.CenterScreen
            KeyPreview = True
            mControl.Dock = DockStyle.Fill
            ' This stub's toolbar is a plain ToolStrip with a print button, a menu of nine export
            ' formats and a close button, unlike DevExpress, whose preview form is built on a full
            ' bar manager.
            Dim tools As New ToolStrip With {.Dock = DockStyle.Top}
            tools.Items.Add(New ToolStripButton("Imprimer", Nothing, Sub(s, e) mControl.ExecCommand(PrintingSystemCommand.Print)))
            Dim export As New ToolStripDropDownButton("Exporter")
            For Each pair As KeyValuePair(Of String, PrintingSystemCommand) In {
                    New KeyValuePair(Of String, PrintingSystemCommand)("PDF", PrintingSystemCommand.ExportPdf),
                    New KeyValuePair(Of String, PrintingSystemCommand)("XLS", PrintingSystemCommand.ExportXls),
                    New KeyValuePair(Of String, PrintingSystemCommand)("XLSX", PrintingSystemCommand.ExportXlsx),
                    New KeyValuePair(Of String, PrintingSystemCommand)("RTF", PrintingSystemCommand.ExportRtf),
                    New KeyValuePair(Of String, PrintingSystemCommand)("HTML", PrintingSystemCommand.ExportHtm),
                    New KeyValuePair(Of String, PrintingSystemCommand)("MHT", PrintingSystemCommand.ExportMht),
                    New KeyValuePair(Of String, PrintingSystemCommand)("CSV", PrintingSystemCommand.ExportCsv),
                    New KeyValuePair(Of String, PrintingSystemCommand)("Texte", PrintingSystemCommand.ExportTxt),
                    New KeyValuePair(Of String, PrintingSystemCommand)("Image", PrintingSystemCommand.ExportGraphic)}
                Dim command As PrintingSystemCommand = pair.Value
                export.DropDownItems.Add(pair.Key, Nothing, Sub(s, e) mControl.ExecCommand(command))
            Next
            tools.Items.Add(export)
            tools.Items.Add(New ToolStripButton("Fermer", Nothing, Sub(s, e) Close()))
            Controls.Add(mControl)
            Controls.Add(tools)
        End Sub

        Public Property PrintingSystem As PrintingSystem
            Get
                Return mControl.PrintingSystem
            End Get
            Set(ByVal value As PrintingSystem)
                mControl.PrintingSystem = value
            End Set
        End Property

        Public ReadOnly Property PrintControl As Control.PrintControl
            Get
                Return mControl
            End Get
        End Property

        Protected Overrides Sub OnKeyUp(ByVal e As KeyEventArgs)
            MyBase.OnKeyUp(e)
            If e.KeyCode = Keys.Escape Then Close()
        End Sub
    End Class
End Namespace
