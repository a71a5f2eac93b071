' Stand-in for DevExpress.XtraPrinting.SaveMode: how an export from the preview picks its file
' (the names the code sets).
Namespace DevExpress.XtraPrinting
    Public Enum SaveMode
        UsingDefaultPath
        UsingSaveFileDialog
        AllowOverwrite
        ForceSave
        SingleFile
    End Enum
End Namespace
