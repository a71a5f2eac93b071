Imports System.Data.SqlClient

Partial Public Module ParapheurValideur

    ''' <summary>The action code of a signature in the journal (LOG.CODE_ACTION).</summary>
    Friend Const CODE_ACTION_SIGNATURE As Integer = GestionLogs.CodeActionLog.Signature

    ''' <summary>The signature file of a file: its path followed by .SIG.</summary>
    Friend Function CheminFichierSignature(ByVal strCheminFichier As String) As String
        Return strCheminFichier & ".SIG"
    End Function

    ''' <summary>
    ''' The profiles that signed a file: those of its signature file (a "profil|date" line for
    ''' each) and those that the journal records as signing it (LOG, action 6, by the file's SHA-1
    ''' in Base64), each once. None when the signature file is gone: removing it removes the
    ''' signatures.
    ''' </summary>
    Friend Function LireSignataires(ByVal strCheminFichier As String, ByVal strHashFichier As String) As List(Of String)
        Dim lst As New List(Of String)
        If IsEmpty(strCheminFichier) OrElse Not File.Exists(CheminFichierSignature(strCheminFichier)) Then Return lst
        Try
            For Each strLigne As String In File.ReadAllLines(CheminFichierSignature(strCheminFichier))
                Dim strProfil As String = strLigne.Split("|"c)(0).Trim()
                If strProfil <> "" AndAlso Not lst.Contains(strProfil) Then lst.Add(strProfil)
            Next
        Catch ex As Exception
            AddErreurSev2ToLog("LireSignataires " & strCheminFichier & " : " & ex.Message)
        End Try
        If Not IsEmpty(strHashFichier) Then
            Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT PROFIL FROM LOG WHERE CODE_ACTION = @P1 AND HASH_FICHIER = @P2 ORDER BY DATE_ACTION", BaseDeDonnees.ListeBDD.LOG, False, Nothing, -1, Nothing, Parametres(CODE_ACTION_SIGNATURE, strHashFichier))
            If dt IsNot Nothing Then
                For Each dr As DataRow In dt.Rows
                    Dim strProfil As String = TransformeCStr(dr("PROFIL"))
                    If strProfil <> "" AndAlso Not lst.Contains(strProfil) Then lst.Add(strProfil)
                Next
            End If
        End If
        Return lst
    End Function

    ''' <summary>True when the file has a signature file (it is in the signing book with signatures).</summary>
    Public Function Parapheur_fct_Presence_Fichier_Signature(ByVal strCheminFichier As String) As Boolean
        Return Not IsEmpty(strCheminFichier) AndAlso File.Exists(CheminFichierSignature(strCheminFichier))
    End Function

    ''' <summary>
    ''' Removes the signatures of a file (its signature file), as when the file is changed or
    ''' deleted; the journal records it. True when the file has no signature file left.
    ''' </summary>
    Public Function Parapheur_fct_Suppression_Fichier_Signature(ByVal strCheminFichier As String) As Boolean
        Try
            Dim strSignature As String = CheminFichierSignature(strCheminFichier)
            If Not File.Exists(strSignature) Then Return True
            File.Delete(strSignature)
            GestionLogs.GestionLog.InsertLog(AccesModules.ListeModule.ModuleParapheur.ValeurModule, GestionLogs.CodeActionLog.Suppression, GestionLogs.TypeElementLog.ASigner, Path.GetFileName(strCheminFichier), True, Nothing, True, Nothing, Nothing, "Suppression de la signature du fichier '" & Path.GetFileName(strCheminFichier) & "'", False)
            ContenuFichier.ResetContenuFichier(strCheminFichier)
            Return True
        Catch ex As Exception
            AddErreurSev2ToLog("Parapheur_fct_Suppression_Fichier_Signature " & strCheminFichier & " : " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' How a file without its signatures is sent (PARAPHEUR.ENVOI_MODE_T): 0 no signature asked,
    ''' 1 the signatures are asked by default, 2 the process of the one who sent it; -1 when not set.
    ''' </summary>
    Public Function Parapheur_fct_RecupParametrageEnvoiModeT() As Integer
        Dim obj As Object = BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleParapheur.BDD, "PARAPHEUR", "ENVOI_MODE_T")
        If obj Is Nothing OrElse IsDBNull(obj) Then Return -1
        Return TransformeCInt(obj, -1)
    End Function

    ''' <summary>
    ''' Removes a profile from the signing book of a data folder (its rights and its places in the
    ''' signature rules, in that folder's SE_ETEW); the data folder in use when none is given. True
    ''' when it is done (or the folder has no signing book).
    ''' </summary>
    Public Function Parapheur_fct_supprimer_profil(ByVal strProfil As String, Optional ByVal strCheminDonnees As String = Nothing) As Boolean
        Dim lstRequetes As New List(Of String) From {
            "DELETE FROM SIGN_PANIER WHERE PROFIL_SE = @P1",
            "DELETE FROM SIGN_COLLEGE WHERE PROFIL_SE = @P1",
            "DELETE FROM SIGN_SUPER_SIGNATAIRE WHERE PROFIL_SE = @P1",
            "DELETE FROM SIGN_P2P WHERE PROFIL_SE_1 = @P1 OR PROFIL_SE_2 = @P2",
            "DELETE FROM SIGN_PROFIL WHERE PROFIL_SE = @P1"}
        ' The parameters are taken in their order: the profile once for each of them.
        Dim parametresDe = Function(r As String) If(r.Contains("@P2"), Parametres(strProfil, strProfil), Parametres(strProfil))
        Dim bdd As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleParapheur.BDD
        Try
            If IsEmpty(strCheminDonnees) OrElse String.Equals(Path.GetFullPath(strCheminDonnees).TrimEnd(Path.DirectorySeparatorChar), Path.GetFullPath(TransformeCStr(BaseDeDonnees.gstrCheminDonnees, False, True) & "/").TrimEnd(Path.DirectorySeparatorChar), StringComparison.OrdinalIgnoreCase) Then
                Return BaseDeDonnees.ExecuterTransaction(lstRequetes, bdd, lstRequetes.Select(Function(r) CObj(parametresDe(r))).ToList()) >= 0
            End If
            Dim strFichier As String = Path.Combine(strCheminDonnees, BaseDeDonnees.NomFichierBase(bdd))
            If Not File.Exists(strFichier) Then Return True
            Using cnx As New OleDbConnection(BaseDeDonnees.ChaineConnexionAccess(strFichier))
                cnx.Open()
                For Each strRequete As String In lstRequetes
                    Using cmd As OleDbCommand = cnx.CreateCommand()
                        cmd.CommandText = strRequete
                        For Each p As SqlParameter In parametresDe(strRequete)
                            cmd.Parameters.AddWithValue(p.ParameterName, p.Value)
                        Next
                        cmd.ExecuteNonQuery()
                    End Using
                Next
            End Using
            Return True
        Catch ex As Exception
            AddErreurSev2ToLog("Parapheur_fct_supprimer_profil " & strProfil & " : " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Whether the roles of validator and signer are separated (PARAM_VALIDATION.SEPARATION_ROLE
    ''' of SE_TSS): a profile then neither validates a file it signed nor signs one it validated.
    ''' </summary>
    Public Function GetSeparationRoleValideurSignataire() As Boolean
        Return TransformeCBool(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleTSS.BDD, "PARAM_VALIDATION", "SEPARATION_ROLE"))
    End Function

    Public Sub SetSeparationRoleValideurSignataire(ByVal blnSeparation As Boolean)
        Dim bdd As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleTSS.BDD
        Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT SEPARATION_ROLE FROM PARAM_VALIDATION", bdd)
        If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
            BaseDeDonnees.ExecuterRequete("UPDATE PARAM_VALIDATION SET SEPARATION_ROLE = @P1", bdd, False, Nothing, True, -1, Parametres(blnSeparation))
        Else
            BaseDeDonnees.ExecuterRequete("INSERT INTO PARAM_VALIDATION (SEPARATION_ROLE) VALUES (@P1)", bdd, False, Nothing, True, -1, Parametres(blnSeparation))
        End If
    End Sub

    ''' <summary>
    ''' The files waiting in the signing book that the profile may sign: the files of the
    ''' outgoing operations (SENS_TRANSFERT A, NOM_FICHIER a path with its mask) and of the
    ''' folder of the files to send, without their .BAK and .SIG, each once.
    ''' </summary>
    Public Function RecupererListeFichierASigner(Optional ByVal strProfil As String = Nothing) As List(Of String)
        strProfil = If(strProfil, gstrNomUtilisateurProfilEnCours)
        Dim lstFichiers As New List(Of String)
        Dim lstCandidats As New List(Of String)
        Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT NOM_FICHIER FROM OPERATION WHERE SENS_TRANSFERT = 'A'", AccesModules.ListeModule.ModuleTransmission.BDD)
        If dt IsNot Nothing Then
            For Each dr As DataRow In dt.Rows
                Dim strModele As String = TransformeCStr(dr("NOM_FICHIER"))
                Dim intSeparateur As Integer = Math.Max(strModele.LastIndexOf("\"c), strModele.LastIndexOf("/"c))
                If intSeparateur <= 0 Then Continue For
                Dim strDossier As String = strModele.Substring(0, intSeparateur)
                Dim strMasque As String = strModele.Substring(intSeparateur + 1)
                If strMasque <> "" AndAlso Directory.Exists(strDossier) Then lstCandidats.AddRange(Directory.GetFiles(strDossier, strMasque))
            Next
        End If
        If Not IsEmpty(gstrCheminRemises) AndAlso Directory.Exists(gstrCheminRemises) Then lstCandidats.AddRange(Directory.GetFiles(gstrCheminRemises))
        For Each strFichier As String In lstCandidats
            Dim strExtension As String = Path.GetExtension(strFichier).ToUpperInvariant()
            If strExtension = ".BAK" OrElse strExtension = ".SIG" OrElse lstFichiers.Exists(Function(f) String.Equals(f, strFichier, StringComparison.OrdinalIgnoreCase)) Then Continue For
            Dim objParapheur As ClassParapheurValideur = ContenuFichier.GetAvailableObjParapheurValideur(strFichier)
            If objParapheur IsNot Nothing AndAlso objParapheur.IsProfilAutoriseSignature(strProfil) Then lstFichiers.Add(strFichier)
        Next
        Return lstFichiers
    End Function

End Module
