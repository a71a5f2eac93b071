' Stand-in for DevExpress.XtraPrinting.CommandVisibility: whether a preview command is shown.
Namespace DevExpress.XtraPrinting
    Public Enum CommandVisibility
        None = 0
        Toolbar = 1
        Menu = 2
        All = 3
    End Enum
End Namespace
