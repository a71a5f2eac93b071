' Stand-in for DevExpress.Utils.GroupElementLocation.
Namespace DevExpress.Utils
    Public Enum GroupElementLocation
        [Default]
        BeforeText
        AfterText
    End Enum
End Namespace
