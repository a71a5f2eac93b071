' Stand-in for DevExpress.XtraPrinting.Preview.PrintBarManager: the bar manager of a print preview
' form. It follows its PrintControl: when a document is shown, the items whose command prints or
' exports are enabled and the page count is shown; a click on an item carries out its command on
' the document (ClosePreview closes the form).
Imports DevExpress.XtraBars

Namespace DevExpress.XtraPrinting.Preview
    Public Class PrintBarManager
        Inherits BarManager

        Private mPrintControl As Control.PrintControl

        Public Sub New()
            MyBase.New()
            AddHandler ItemClick, AddressOf OnPreviewItemClick
        End Sub

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
            AddHandler ItemClick, AddressOf OnPreviewItemClick
        End Sub

        Public Property PreviewBar As PreviewBar
        Public Property ImageStream As Utils.ImageCollectionStreamer

        Public Property PrintControl As Control.PrintControl
            Get
                Return mPrintControl
            End Get
            Set(ByVal value As Control.PrintControl)
                If mPrintControl IsNot Nothing Then RemoveHandler mPrintControl.DocumentShown, AddressOf UpdateItems
                mPrintControl = value
                If mPrintControl IsNot Nothing Then AddHandler mPrintControl.DocumentShown, AddressOf UpdateItems
                UpdateItems(Me, EventArgs.Empty)
            End Set
        End Property

        ' Enables the commands that the plain preview carries out once it shows a document.
        Private Sub UpdateItems(ByVal sender As Object, ByVal e As EventArgs)
            Dim ps As PrintingSystem = If(mPrintControl Is Nothing, Nothing, mPrintControl.PrintingSystem)
            Dim hasDocument As Boolean = ps IsNot Nothing AndAlso ps.Pages.Count > 0
            For Each item As BarItem In Items
                Dim previewItem As IPrintPreviewItem = TryCast(item, IPrintPreviewItem)
                If previewItem IsNot Nothing AndAlso IsCarriedOut(previewItem.Command) Then
                    item.Enabled = hasDocument OrElse previewItem.Command = PrintingSystemCommand.ClosePreview
                End If
                Dim pageItem As PrintPreviewStaticItem = TryCast(item, PrintPreviewStaticItem)
                If pageItem IsNot Nothing AndAlso pageItem.Type = "PageOfPages" Then
                    ' The caption always reads page 1 of the page count (0 / 0 with no document)
                    ' and changes only when a document is shown or the PrintControl is set, unlike
                    ' DevExpress, where it follows the page in view.
                    pageItem.Caption = "Page " & If(hasDocument, 1, 0) & " / " & If(ps Is Nothing, 0, ps.Pages.Count)
                End If
            Next
        End Sub

        Private Shared Function IsCarriedOut(ByVal command As PrintingSystemCommand) As Boolean
            Select Case command
                Case PrintingSystemCommand.Print, PrintingSystemCommand.PrintDirect, PrintingSystemCommand.ClosePreview,
                     PrintingSystemCommand.File, PrintingSystemCommand.ExportFile, PrintingSystemCommand.SendFile
                    Return True
                Case Else
                    Return PrintingSystem.ExportFormatOf(command) IsNot Nothing
            End Select
        End Function

        Private Sub OnPreviewItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
            Dim previewItem As IPrintPreviewItem = TryCast(e.Item, IPrintPreviewItem)
            If previewItem Is Nothing OrElse mPrintControl Is Nothing Then Return
            If previewItem.Command = PrintingSystemCommand.ClosePreview Then
                Dim f As Form = TryCast(Form, Form)
                If f Is Nothing Then f = mPrintControl.FindForm()
                If f IsNot Nothing Then f.Close()
            Else
                mPrintControl.ExecCommand(previewItem.Command)
            End If
        End Sub
    End Class
End Namespace
