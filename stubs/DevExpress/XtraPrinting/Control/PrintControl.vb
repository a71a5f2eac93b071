' Stand-in for DevExpress.XtraPrinting.Control.PrintControl: shows the pages of a printing system
' as plain text, page after page, and follows the document when it is built again. Its context
' menu prints and exports the document (PrintingSystem.ExecCommand).
Namespace DevExpress.XtraPrinting.Control
    Public Class PrintControl
        Inherits UserControl

        Private WithEvents mText As TextBox

        ' Raised when the control shows another document (or the same one built again).
        Friend Event DocumentShown As EventHandler
        Private mPrintingSystem As PrintingSystem

        Public Sub New()
            mText = New TextBox With {.Multiline = True, .ReadOnly = True, .WordWrap = False,
                .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill, .BackColor = Color.White,
                .Font = New Font(FontFamily.GenericMonospace, 9.0F)}
            Controls.Add(mText)
            Dim menu As New ContextMenuStrip
            AddCommand(menu, "Imprimer...", PrintingSystemCommand.Print)
            AddCommand(menu, "Exporter en PDF", PrintingSystemCommand.ExportPdf)
            AddCommand(menu, "Exporter en XLS", PrintingSystemCommand.ExportXls)
            AddCommand(menu, "Exporter en XLSX", PrintingSystemCommand.ExportXlsx)
            AddCommand(menu, "Exporter en RTF", PrintingSystemCommand.ExportRtf)
            AddCommand(menu, "Exporter en HTML", PrintingSystemCommand.ExportHtm)
            AddCommand(menu, "Exporter en CSV", PrintingSystemCommand.ExportCsv)
            AddCommand(menu, "Exporter en texte", PrintingSystemCommand.ExportTxt)
            AddCommand(menu, "Exporter en image", PrintingSystemCommand.ExportGraphic)
            mText.ContextMenuStrip = menu
        End Sub

        Private Sub AddCommand(ByVal menu As ContextMenuStrip, ByVal caption As String, ByVal command As PrintingSystemCommand)
            menu.Items.Add(caption, Nothing, Sub(s, e) ExecCommand(command))
        End Sub

        Public Property PrintingSystem As PrintingSystem
            Get
                Return mPrintingSystem
            End Get
            Set(ByVal value As PrintingSystem)
                If mPrintingSystem IsNot Nothing Then RemoveHandler mPrintingSystem.DocumentChanged, AddressOf DocumentChanged
                mPrintingSystem = value
                If mPrintingSystem IsNot Nothing Then AddHandler mPrintingSystem.DocumentChanged, AddressOf DocumentChanged
                ShowDocument()
            End Set
        End Property

        Public Property ShowPageMargins As Boolean = True
        Public Property IsMetric As Boolean
        Public Property TooltipFont As Font
        Public Property Zoom As Single = 1.0F
        Public Property SelectedPageIndex As Integer

        ' The text shown: every page, with a line naming it.
        Public ReadOnly Property DocumentText As String
            Get
                Return mText.Text
            End Get
        End Property

        Public Sub ExecCommand(ByVal command As PrintingSystemCommand)
            If mPrintingSystem IsNot Nothing Then mPrintingSystem.ExecCommand(command)
        End Sub

        Private Sub DocumentChanged(ByVal sender As Object, ByVal e As EventArgs)
            If InvokeRequired Then
                BeginInvoke(New MethodInvoker(AddressOf ShowDocument))
            Else
                ShowDocument()
            End If
        End Sub

        Private Sub ShowDocument()
            Dim sb As New System.Text.StringBuilder
            If mPrintingSystem IsNot Nothing Then
                Dim count As Integer = mPrintingSystem.Pages.Count
                For i As Integer = 0 To count - 1
                    sb.Append("---------- ").Append(i + 1).Append(" / ").Append(count).AppendLine(" ----------")
                    sb.Append(mPrintingSystem.GetPageText(i).Replace(vbLf, vbCrLf).Replace(vbCr & vbCrLf, vbCrLf))
                Next
            End If
            mText.Text = sb.ToString()
            RaiseEvent DocumentShown(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace
