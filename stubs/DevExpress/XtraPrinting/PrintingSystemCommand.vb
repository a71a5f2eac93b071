' Stand-in for DevExpress.XtraPrinting.PrintingSystemCommand: the commands of a print preview
' (print, page moves, zoom, exports...). PrintingSystem.ExecCommand carries out those that print
' or export; the others change nothing in the plain preview.
Namespace DevExpress.XtraPrinting
    Public Enum PrintingSystemCommand
        None
        Background
        ClosePreview
        Customize
        DocumentMap
        EditPageHF
        ExportCsv
        ExportFile
        ExportGraphic
        ExportHtm
        ExportMht
        ExportPdf
        ExportRtf
        ExportTxt
        ExportXls
        ExportXlsx
        File
        FillBackground
        Find
        HandTool
        Magnifier
        MultiplePages
        Open
        PageLayout
        PageLayoutContinuous
        PageLayoutFacing
        PageSetup
        Parameters
        Print
        PrintDirect
        Save
        Scale
        SendCsv
        SendFile
        SendGraphic
        SendMht
        SendPdf
        SendRtf
        SendTxt
        SendXls
        SendXlsx
        ShowFirstPage
        ShowLastPage
        ShowNextPage
        ShowPrevPage
        StopPageBuilding
        View
        Watermark
        Zoom
        ZoomIn
        ZoomOut
        ZoomToPageWidth
        ZoomToWholePage
        ViewWholePage
        SubmitParameters
    End Enum
End Namespace
