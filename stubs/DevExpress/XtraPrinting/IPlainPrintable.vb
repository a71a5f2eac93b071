' Part of the XtraPrinting stand-in: a component that gives the lines it prints through a
' PrintableComponentLink (the chart control of the stand-in does).
Namespace DevExpress.XtraPrinting
    Friend Interface IPlainPrintable
        Function GetPrintLines() As IEnumerable(Of String)
    End Interface
End Namespace
