Partial Public Module TSS

    ''' <summary>The comment of a Flux: its text and its attached file (name and content in Base64).</summary>
    Public Class CommentaireFlux
        Public Property Texte_Commentaire As String
        Public Property Nom_Fichier_Commentaire As String
        Public Property Contenu_Fichier_Commentaire As String
    End Class

End Module
