''' <summary>
''' TurboDLL.ContenuFichier: the contents of the files to send as the screens use them. The
''' signing book and validation state of each file (ClassParapheurValideur, which reads the file)
''' is kept while the file is unchanged, so that the grids, details and toolbars of one screen read
''' it once; the contents of each file analysed are kept in the log (LOG.Contenu_Fichier, by hash
''' and message id) for the history of the files sent and the bank's returns.
''' </summary>
Partial Public Module ContenuFichier

    Private ReadOnly _objets As New Dictionary(Of String, ParapheurValideur.ClassParapheurValideur)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly _versions As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    ''' <summary>
    ''' The signing book and validation state of a file, read again when the file changed (its
    ''' size or time) or was reset; for no file (none focused in a grid, or gone), an empty one
    ''' with no content, which the toolbars read as nothing to send or sign. Called without a
    ''' file, forgets every file kept.
    ''' </summary>
    Public Function GetAvailableObjParapheurValideur(Optional ByVal strCheminFichier As String = Nothing) As ParapheurValideur.ClassParapheurValideur
        SyncLock _objets
            If IsEmpty(strCheminFichier) Then
                _objets.Clear()
                _versions.Clear()
                Return New ParapheurValideur.ClassParapheurValideur()
            End If
            If Not File.Exists(strCheminFichier) Then
                _objets.Remove(strCheminFichier)
                Return New ParapheurValideur.ClassParapheurValideur()
            End If
            Dim fi As New FileInfo(strCheminFichier)
            Dim strVersion As String = fi.Length & "|" & fi.LastWriteTimeUtc.Ticks
            Dim objet As ParapheurValideur.ClassParapheurValideur = Nothing
            Dim strConnue As String = Nothing
            If _objets.TryGetValue(strCheminFichier, objet) AndAlso _versions.TryGetValue(strCheminFichier, strConnue) AndAlso strConnue = strVersion Then Return objet
            objet = New ParapheurValideur.ClassParapheurValideur(strCheminFichier, Nothing)
            _objets(strCheminFichier) = objet
            _versions(strCheminFichier) = strVersion
            EnregistrerContenuFichier(objet.Contenu_Fichier)
            Return objet
        End SyncLock
    End Function

    ''' <summary>Forgets every file kept: the next call reads them again (their state may have changed on the server).</summary>
    Public Sub ResetAvailableObjParapheurValideur()
        SyncLock _objets
            _objets.Clear()
            _versions.Clear()
        End SyncLock
    End Sub

    ''' <summary>Forgets one file (its issuing account was just created, for instance).</summary>
    Public Sub ResetContenuFichier(ByVal strCheminFichier As String)
        If strCheminFichier Is Nothing Then Return
        SyncLock _objets
            _objets.Remove(strCheminFichier)
            _versions.Remove(strCheminFichier)
        End SyncLock
    End Sub

    ''' <summary>
    ''' The account of an IBAN or a RIB with what the company accounts say of it (in the currency
    ''' given, else in any): its company, label, bank, BIC.
    ''' </summary>
    Public Function Recuperation_Info_Compte(ByVal strNumeroCompte As String, Optional ByVal strDevise As String = "", Optional ByVal strBic As String = "") As Compte_Emetteur
        Dim compte As New Compte_Emetteur(strNumeroCompte, strBic, strDevise)
        CompleterCompteEmetteur(compte)
        Return compte
    End Function

    ''' <summary>
    ''' Fills an issuing account from the company account that has its number (DOMICILIATION_SOCIETE
    ''' and SOCIETE, SE_SOCW): codes, company, label, bank, branch and BIC; a number that no company
    ''' account has keeps what the file gave, with the name of the issuer as company.
    ''' </summary>
    Friend Sub CompleterCompteEmetteur(ByVal compte As Compte_Emetteur)
        If compte Is Nothing Then Return
        Try
            Dim strDosCode As String = Nothing
            If Not IsEmpty(compte.Numero_Compte) Then
                strDosCode = General.GetDosCodeFromRibIban(compte.Numero_Compte, compte.Devise)
                If strDosCode Is Nothing AndAlso Not IsEmpty(compte.Devise) Then strDosCode = General.GetDosCodeFromRibIban(compte.Numero_Compte)
            End If
            Dim dr As DataRow = Nothing
            If strDosCode IsNot Nothing Then
                dr = BaseDeDonnees.RecupererDonneesDataRow("SELECT D.*, S.SOC_NOM FROM DOMICILIATION_SOCIETE AS D LEFT JOIN SOCIETE AS S ON D.SOC_CODE = S.SOC_CODE WHERE D.DOS_CODE = @P1",
                                                           AccesModules.ListeModule.ModuleSociete.BDD, Nothing, False, -1, Nothing, ParapheurValideur.Parametres(TransformeCInt(strDosCode)))
            End If
            If dr Is Nothing Then
                If IsEmpty(compte.Societe_Nom) Then compte.Societe_Nom = compte.Nom_Emetteur
                If IsEmpty(compte.Libelle_Banque) AndAlso Not IsEmpty(compte.Numero_Compte) AndAlso compte.Numero_Compte.Length > 10 Then
                    Dim strBic As String = If(compte.Code_Bic = "NOTPROVIDED", "", compte.Code_Bic)
                    Dim strBanque As String = Nothing, strAgence As String = Nothing
                    General.GetBankFromIban(compte.Numero_Compte, strBic, strBanque, strAgence)
                    compte.Libelle_Banque = TransformeCStr(strBanque)
                    compte.Libelle_Agence = TransformeCStr(strAgence)
                    If IsEmpty(compte.Code_Bic) OrElse compte.Code_Bic = "NOTPROVIDED" Then compte.Code_Bic = TransformeCStr(strBic)
                End If
                Return
            End If
            compte.Dos_Code = TransformeCInt(dr("DOS_CODE"))
            compte.Soc_Code = TransformeCInt(dr("SOC_CODE"))
            compte.Societe_Nom = TransformeCStr(dr("SOC_NOM"))
            compte.Libelle_Compte = TransformeCStr(dr("DOS_INTITULE"))
            compte.Libelle_Banque = TransformeCStr(dr("DOS_BANQUE"))
            compte.Libelle_Agence = TransformeCStr(dr("DOS_AGENCE"))
            If IsEmpty(compte.Code_Bic) OrElse compte.Code_Bic = "NOTPROVIDED" Then compte.Code_Bic = TransformeCStr(dr("DOS_BIC"))
            If IsEmpty(compte.Devise) Then compte.Devise = TransformeCStr(dr("DOS_DEVISE"))
        Catch ex As Exception
            General.AddErreurSev2ToLog("CompleterCompteEmetteur " & compte.Numero_Compte & " : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the contents of a file analysed in the log (LOG.Contenu_Fichier: its hash, message
    ''' id, issuer, date of analysis and contents as XML), once for each hash; the converter marks
    ''' there the files it checked.
    ''' </summary>
    Friend Sub EnregistrerContenuFichier(ByVal contenu As CLSContenuFichier)
        Try
            If contenu Is Nothing OrElse IsEmpty(contenu.Hash_Fichier) OrElse contenu.CodeOperation = General.TypeFichier.Inconnu Then Return
            Dim bdd As BaseDeDonnees.ListeBDD = BaseDeDonnees.ListeBDD.LOG
            If BaseDeDonnees.RecupererDonneesDataRow("SELECT HASH FROM Contenu_Fichier WHERE HASH = @P1", bdd, Nothing, False, -1, Nothing, ParapheurValideur.Parametres(contenu.Hash_Fichier)) IsNot Nothing Then Return
            Dim xs As New Xml.Serialization.XmlSerializer(GetType(CLSContenuFichier))
            Using ms As New MemoryStream()
                xs.Serialize(ms, contenu)
                BaseDeDonnees.ExecuterRequete("INSERT INTO Contenu_Fichier (HASH, HASH_RAPIDE, HASH_EBICS, REFERENCE, EMETTEUR, DATE_ANALYSE, Contenu_Fichier) VALUES (@P1, @P2, @P3, @P4, @P5, @P6, @P7)", bdd, False, Nothing, True, -1,
                                              ParapheurValideur.Parametres(contenu.Hash_Fichier, contenu.Hash_Rapide, contenu.Hash_Fichier_Valide, contenu.Reference, EmetteurFichier(contenu), contenu.Date_Analyse, Convert.ToBase64String(ms.ToArray())))
            End Using
        Catch ex As Exception
            General.AddErreurSev2ToLog("EnregistrerContenuFichier : " & ex.Message)
        End Try
    End Sub

    ''' <summary>Who issued a file, as a bank's return names it: the BIC of its issuing account, else its name.</summary>
    Private Function EmetteurFichier(ByVal contenu As CLSContenuFichier) As String
        Dim compte As Compte_Emetteur = contenu.Compte_Emetteur
        If compte Is Nothing Then Return ""
        Return If(Not IsEmpty(compte.Code_Bic) AndAlso compte.Code_Bic <> "NOTPROVIDED", compte.Code_Bic, compte.Nom_Emetteur)
    End Function

    ''' <summary>
    ''' The contents of the file that the log keeps for a message id (the original message id of
    ''' a bank's return; a file marked as checked has "|CHKED" after it), issued by strEmetteur (a
    ''' BIC or a name) when one is given; Nothing when none is kept.
    ''' </summary>
    Public Function GetClsContenuFichierFromOrderId(ByVal strOrderId As String, Optional ByVal strEmetteur As String = Nothing) As CLSContenuFichier
        Try
            If IsEmpty(strOrderId) Then Return Nothing
            Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT EMETTEUR, Contenu_Fichier FROM Contenu_Fichier WHERE REFERENCE = @P1 OR REFERENCE LIKE @P2 ORDER BY DATE_ANALYSE DESC", BaseDeDonnees.ListeBDD.LOG, False, Nothing, -1, Nothing, ParapheurValideur.Parametres(strOrderId, strOrderId & "|%"))
            If dt Is Nothing Then Return Nothing
            Dim rows As IEnumerable(Of DataRow) = dt.Rows.Cast(Of DataRow)()
            If Not IsEmpty(strEmetteur) AndAlso rows.Any(Function(r) String.Equals(TransformeCStr(r("EMETTEUR")), strEmetteur.Trim(), StringComparison.OrdinalIgnoreCase)) Then
                rows = rows.Where(Function(r) String.Equals(TransformeCStr(r("EMETTEUR")), strEmetteur.Trim(), StringComparison.OrdinalIgnoreCase))
            End If
            Dim dr As DataRow = rows.FirstOrDefault()
            If dr Is Nothing Then Return Nothing
            Dim xs As New Xml.Serialization.XmlSerializer(GetType(CLSContenuFichier))
            Using ms As New MemoryStream(Convert.FromBase64String(TransformeCStr(dr("Contenu_Fichier"))))
                Using lecteur As Xml.XmlReader = Xml.XmlReader.Create(ms, New Xml.XmlReaderSettings With {.DtdProcessing = Xml.DtdProcessing.Prohibit, .XmlResolver = Nothing})
                    Return CType(xs.Deserialize(lecteur), CLSContenuFichier)
                End Using
            End Using
        Catch ex As Exception
            General.AddErreurSev2ToLog("GetClsContenuFichierFromOrderId " & strOrderId & " : " & ex.Message)
            Return Nothing
        End Try
    End Function

End Module
