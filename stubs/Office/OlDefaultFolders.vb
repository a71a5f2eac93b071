' Stands in for Microsoft.Office.Interop.Outlook.OlDefaultFolders: the default folders of a session.
Namespace Microsoft.Office.Interop.Outlook
    Public Enum OlDefaultFolders
        olFolderOutbox = 4
    End Enum
End Namespace
