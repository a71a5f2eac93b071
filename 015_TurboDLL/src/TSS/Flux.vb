Partial Public Module TSS

    ''' <summary>
    ''' A file waiting for validation, as the smartphones receive it: its name, its hash (the order
    ''' id, in Base64), its content, and the comment or attached file that goes with it.
    ''' </summary>
    Public Class Flux

        Public Property Chemin_Fichier As String
        Public Property Nom_Fichier As String
        Public Property Hash_Fichier As String
        Public Property ZIP As Boolean
        Public Property Date_Fichier As Date
        Public Property Taille As Long
        ''' <summary>The file's content, in Base64.</summary>
        Public Property Contenu As String
        Public Property Commentaire As CommentaireFlux

        Public Sub New()
        End Sub

        ''' <summary>Reads the file; with a text or an attached file, the comment goes with it.</summary>
        Public Sub New(ByVal strCheminFichier As String, ByVal strHash As String, ByVal blnZip As Boolean, Optional ByVal strTexteCommentaire As String = Nothing, Optional ByVal strPieceJointe As String = Nothing)
            Chemin_Fichier = strCheminFichier
            Nom_Fichier = IO.Path.GetFileName(strCheminFichier)
            Hash_Fichier = strHash
            ZIP = blnZip
            Dim octets As Byte() = IO.File.ReadAllBytes(strCheminFichier)
            Taille = octets.Length
            Date_Fichier = IO.File.GetLastWriteTime(strCheminFichier)
            Contenu = Convert.ToBase64String(octets)
            If Not IsEmpty(strTexteCommentaire) OrElse Not IsEmpty(strPieceJointe) Then
                Commentaire = New CommentaireFlux With {.Texte_Commentaire = strTexteCommentaire}
                If Not IsEmpty(strPieceJointe) Then
                    Commentaire.Nom_Fichier_Commentaire = IO.Path.GetFileName(strPieceJointe)
                    Commentaire.Contenu_Fichier_Commentaire = Convert.ToBase64String(IO.File.ReadAllBytes(strPieceJointe))
                End If
            End If
        End Sub

    End Class

End Module
