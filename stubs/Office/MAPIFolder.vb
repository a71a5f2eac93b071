' Stands in for an Outlook folder (Microsoft.Office.Interop.Outlook.MAPIFolder): a named directory
' that holds the folder's messages as .eml files.
Namespace Microsoft.Office.Interop.Outlook
    Public Class MAPIFolder

        Private ReadOnly strNom As String
        Private ReadOnly strChemin As String

        Friend Sub New(ByVal strNomPP As String, ByVal strCheminPP As String)
            strNom = strNomPP
            strChemin = strCheminPP
        End Sub

        Friend ReadOnly Property FolderPath As String
            Get
                Return strChemin
            End Get
        End Property

    End Class
End Namespace
