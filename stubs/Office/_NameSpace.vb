' Stands in for Outlook's NameSpace (Microsoft.Office.Interop.Outlook._NameSpace): the MAPI session,
' whose folders are directories under the user's local application data ("Outlook\<folder>").
Namespace Microsoft.Office.Interop.Outlook
    Public Class _NameSpace

        Private ReadOnly strType As String
        Private strProfil As String

        Friend Sub New(ByVal strTypePP As String)
            strType = strTypePP
        End Sub

        ''' <summary>Opens the session under the given profile (the user's name when none is given).</summary>
        Public Sub Logon(Optional ByVal Profile As Object = Nothing, Optional ByVal Password As Object = Nothing,
                         Optional ByVal ShowDialog As Object = Nothing, Optional ByVal NewSession As Object = Nothing)
            strProfil = If(Profile Is Nothing OrElse CStr(Profile) = "", System.Environment.UserName, CStr(Profile))
        End Sub

        ''' <summary>The default folder of the given kind, its directory made when missing.</summary>
        Public Function GetDefaultFolder(ByVal FolderType As OlDefaultFolders) As MAPIFolder
            Dim strNom As String
            Select Case FolderType
                Case OlDefaultFolders.olFolderOutbox
                    strNom = "Outbox"
                Case Else
                    Throw New System.ArgumentException("Dossier non géré : " & FolderType.ToString(), "FolderType")
            End Select
            Dim strChemin As String = System.IO.Path.Combine(System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData), "Outlook", strNom)
            System.IO.Directory.CreateDirectory(strChemin)
            Return New MAPIFolder(strNom, strChemin)
        End Function

    End Class
End Namespace
