' Stands in for Microsoft.Office.Interop.Outlook.OlItemType: the kind of item CreateItem makes.
Namespace Microsoft.Office.Interop.Outlook
    Public Enum OlItemType
        olMailItem = 0
    End Enum
End Namespace
