Imports System.Security.Cryptography

Partial Public Module TSS

    ''' <summary>The largest attachment of a file to send that goes to the smartphones, in bytes.</summary>
    Public gintTailleMaxPieceJointe As Integer = 2 * 1024 * 1024
    ''' <summary>The largest attachment of a SEPAmail payment request, in bytes.</summary>
    Public gintTailleMaxPJ_SMR As Integer = 2 * 1024 * 1024
    ''' <summary>The largest scanned mandate, in bytes.</summary>
    Public gintTailleMaxMandatNumerise As Integer = 1024 * 1024

    ''' <summary>
    ''' Attaches a file and a comment to a file to send (PIECE_JOINTE of LOG, by the file's SHA-1
    ''' in Base64 and its path, replacing the one it had), as the smartphones receive them with the
    ''' file; the journal records it (10 attachment, 11 comment, 12 both). Nothing is attached when
    ''' there is neither a readable attachment nor a comment. True when it is written.
    ''' </summary>
    Public Function AjoutPieceJointe(ByVal strCheminFichier As String, ByVal strPathPieceJointe As String, Optional ByVal strCommentaire As String = Nothing) As Boolean
        Try
            If IsEmpty(strCheminFichier) OrElse Not File.Exists(strCheminFichier) Then Return False
            Dim blnPiece As Boolean = Not IsEmpty(strPathPieceJointe) AndAlso File.Exists(strPathPieceJointe)
            Dim strTexte As String = TransformeCStr(strCommentaire)
            If Not blnPiece AndAlso strTexte = "" Then Return False
            Dim strHash As String
            Using sha As SHA1 = SHA1.Create()
                Using fs As New FileStream(strCheminFichier, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    strHash = Convert.ToBase64String(sha.ComputeHash(fs))
                End Using
            End Using
            Dim octets As Byte() = If(blnPiece, File.ReadAllBytes(strPathPieceJointe), Nothing)
            If octets IsNot Nothing AndAlso octets.Length > gintTailleMaxPieceJointe Then
                AddErreurSev2ToLog("AjoutPieceJointe : " & strPathPieceJointe & " dépasse " & gintTailleMaxPieceJointe & " octets")
                Return False
            End If
            Dim bdd As BaseDeDonnees.ListeBDD = BaseDeDonnees.ListeBDD.LOG
            BaseDeDonnees.ExecuterRequete("DELETE FROM PIECE_JOINTE WHERE HASH_FICHIER = @P1 AND PATH_FICHIER = @P2", bdd, False, Nothing, True, -1, ParametresTSS(strHash, strCheminFichier))
            If BaseDeDonnees.ExecuterRequete("INSERT INTO PIECE_JOINTE (HASH_FICHIER, PATH_FICHIER, NOM_PIECE, DATA_PIECE, TEXTE_PIECE, HASH_RAPIDE_PJ) VALUES (@P1, @P2, @P3, @P4, @P5, @P6)", bdd, False, Nothing, True, -1,
                                             ParametresTSS(strHash, strCheminFichier, If(blnPiece, Path.GetFileName(strPathPieceJointe), Nothing), If(blnPiece, Convert.ToBase64String(octets), Nothing), strTexte,
                                                           If(blnPiece, GestionDesFichiers.CalculHashRapideFichier(strPathPieceJointe), Nothing))) < 0 Then Return False
            Dim code As GestionLogs.CodeActionLog = If(blnPiece AndAlso strTexte <> "", GestionLogs.CodeActionLog.CommentairePieceJointe, If(blnPiece, GestionLogs.CodeActionLog.PieceJointe, GestionLogs.CodeActionLog.Commentaire))
            GestionLogs.GestionLog.InsertLog(AccesModules.ListeModule.ModuleTSS.ValeurModule, code, GestionLogs.TypeElementLog.Fichier, Path.GetFileName(strCheminFichier), True, Nothing, True, strHash, Nothing, "", False)
            ContenuFichier.ResetContenuFichier(strCheminFichier)
            Return True
        Catch ex As Exception
            AddErreurSev2ToLog("AjoutPieceJointe " & strCheminFichier & " : " & ex.Message)
            Return False
        End Try
    End Function

End Module
