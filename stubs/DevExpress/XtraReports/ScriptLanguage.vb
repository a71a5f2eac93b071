' Stand-in for DevExpress.XtraReports.ScriptLanguage: the language of a report's scripts.
Namespace DevExpress.XtraReports
    Public Enum ScriptLanguage
        CSharp
        VisualBasic
        JScript
    End Enum
End Namespace
