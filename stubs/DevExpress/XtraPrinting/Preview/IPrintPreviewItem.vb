' Part of the XtraPrinting stand-in: a bar item of a print preview that carries a command of the
' printing system.
Namespace DevExpress.XtraPrinting.Preview
    Friend Interface IPrintPreviewItem
        ReadOnly Property Command As PrintingSystemCommand
    End Interface
End Namespace
