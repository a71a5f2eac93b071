' Stand-in for DevExpress.Utils.DefaultBoolean.
Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum
End Namespace
