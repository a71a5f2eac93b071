' Stand-in for DevExpress.XtraBars.CheckBoxVisibility: where a check item draws its check box.
Namespace DevExpress.XtraBars
    Public Enum CheckBoxVisibility
        None
        BeforeText
        AfterText
    End Enum
End Namespace
