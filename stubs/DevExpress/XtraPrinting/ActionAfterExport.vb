' Stand-in for DevExpress.XtraPrinting.ActionAfterExport: what the preview does with a file it
' exported.
Namespace DevExpress.XtraPrinting
    Public Enum ActionAfterExport
        AskUser
        Open
        None
    End Enum
End Namespace
