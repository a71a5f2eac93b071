' Stands in for Outlook's Application object (Microsoft.Office.Interop.Outlook.Application, ProgId
' "Outlook.Application"): its version, its MAPI session and the items it creates.
Namespace Microsoft.Office.Interop.Outlook
    <System.Runtime.InteropServices.ProgId("Outlook.Application")>
    Public Class Application

        Private objSession As _NameSpace

        ''' <summary>The version of the object model, "major.minor.build.revision".</summary>
        Public ReadOnly Property Version As String
            Get
                Return "16.0.0.0"
            End Get
        End Property

        ''' <summary>The session of the given type ("MAPI"), made on first use.</summary>
        Public Function GetNamespace(ByVal Type As String) As _NameSpace
            If objSession Is Nothing Then objSession = New _NameSpace(Type)
            Return objSession
        End Function

        ''' <summary>A new, empty item of the given kind.</summary>
        Public Function CreateItem(ByVal ItemType As OlItemType) As Object
            Select Case ItemType
                Case OlItemType.olMailItem
                    Return New _MailItem(GetNamespace("MAPI").GetDefaultFolder(OlDefaultFolders.olFolderOutbox))
                Case Else
                    Throw New System.ArgumentException("Type d'élément non géré : " & ItemType.ToString(), "ItemType")
            End Select
        End Function

    End Class
End Namespace
