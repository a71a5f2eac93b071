' Tracks the files that wait for validation by smartphone, keyed by the Base64 SHA-256 of their
' content. RecupererListeFichierAValider finds a profile's files in the operation folders and can
' record them through EnregistrerFluxListe. SaveFichierEnvoye records what was sent,
' SaveActionFlux records a smartphone's answer, and SupprimerFlux forgets a file. Each write
' purges the in-memory copy of the tables it touched, so later in-memory reads see the change.
' IsSignatureIncoherente compares two textual forms of a file's signatures.
Imports System.Security.Cryptography
Imports System.Xml.Serialization

Partial Public Module TSS

    ''' <summary>The hash of a file's content (SHA-256): in Base64, its order id.</summary>
    Public Function CalculHashFichierAValider(ByVal strCheminFichier As String) As Byte()
        ' The hash is computed by streaming the file. FileShare.ReadWrite lets the file open even
        ' while another process still has it open for writing.
        Using sha As SHA256 = SHA256.Create()
            Using fs As New FileStream(strCheminFichier, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Return sha.ComputeHash(fs)
            End Using
        End Using
    End Function

    ''' <summary>
    ''' The files waiting for the validation of a profile: the files of the outgoing operations
    ''' (SENS_TRANSFERT A, NOM_FICHIER a path with its mask) whose validators (signing book, the
    ''' VALID_SERVICE rules) include the profile. With blnEnregistrer each is recorded with its hash
    ''' (SYNC_FILE_TSS) as listed by this suite, workstation and user (LISTEUR_FILE_TSS).
    ''' </summary>
    Public Function RecupererListeFichierAValider(ByVal strProfilSE As String, ByVal dtOperations As DataTable, ByRef lstAckToSend As List(Of Fichier_Mini), Optional ByVal blnEnregistrer As Boolean = False) As List(Of String)
        ' Returns full paths, each listed once, in the order the operations and folders give them.
        Dim lstFichiers As New List(Of String)
        If dtOperations Is Nothing Then Return lstFichiers
        For Each dr As DataRow In dtOperations.Rows
            If TransformeCStr(dr("SENS_TRANSFERT")) <> "A" Then Continue For
            Dim strModele As String = TransformeCStr(dr("NOM_FICHIER"))
            ' Both kinds of slash are accepted. For example, "C:\Out\VIR*.xml" gives the folder
            ' "C:\Out" and the mask "VIR*.xml". A model with no slash, or whose only slash is its
            ' first character, is skipped.
            Dim intSeparateur As Integer = Math.Max(strModele.LastIndexOf("\"c), strModele.LastIndexOf("/"c))
            If intSeparateur <= 0 Then Continue For
            Dim strDossier As String = strModele.Substring(0, intSeparateur)
            Dim strMasque As String = strModele.Substring(intSeparateur + 1)
            If strMasque = "" OrElse Not Directory.Exists(strDossier) Then Continue For
            For Each strFichier As String In Directory.GetFiles(strDossier, strMasque)
                ' Two operations whose masks match the same file must not list it twice.
                If lstFichiers.Contains(strFichier) Then Continue For
                Dim objParapheur As New ParapheurValideur.ClassParapheurValideur(strFichier, Nothing)
                ' A parapheur is built for each file; the file is kept only when the profile is
                ' among its PROFIL_SE validators.
                If objParapheur.RecupInfosValideurs("PROFIL_SE", True).Contains(strProfilSE) Then lstFichiers.Add(strFichier)
            Next
        Next
        If blnEnregistrer AndAlso lstFichiers.Count > 0 Then
            Dim bdd As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleTSS.BDD
            For Each strFichier As String In lstFichiers
                ' The hash is computed again for each file. EnregistrerFluxListe returns the
                ' existing ID or a new one; -1 means the row couldn't be written, and the file is
                ' skipped.
                Dim intId As Integer = EnregistrerFluxListe(strFichier, Convert.ToBase64String(CalculHashFichierAValider(strFichier)))
                If intId < 0 Then Continue For
                ' This check before the insert keeps one LISTEUR_FILE_TSS row per file, suite,
                ' machine and user, even across repeated calls.
                If BaseDeDonnees.RecupererDonneesDataRow("SELECT ID FROM LISTEUR_FILE_TSS WHERE ID_DONNEE = @P1 AND ID_SUITE = @P2 AND NOM_MACHINE = @P3 AND NOM_USER = @P4", bdd, Nothing, False, -1, Nothing, ParametresTSS(intId, gstrId, Environment.MachineName, Environment.UserName)) Is Nothing Then
                    BaseDeDonnees.ExecuterRequete("INSERT INTO LISTEUR_FILE_TSS (ID_DONNEE, ID_SUITE, NOM_MACHINE, NOM_USER) VALUES (@P1, @P2, @P3, @P4)", bdd, False, Nothing, True, -1, ParametresTSS(intId, gstrId, Environment.MachineName, Environment.UserName))
                End If
            Next
            ' Both in-memory tables are purged, since either may have gained rows.
            BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.TSS_SYNC_FILE_TSS)
            BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.TSS_LISTEUR_FILE_TSS)
        End If
        Return lstFichiers
    End Function

    ''' <summary>The SYNC_FILE_TSS row of a hash, made when absent; its ID (-1 when it can't be written).</summary>
    Private Function EnregistrerFluxListe(ByVal strFichier As String, ByVal strHash As String) As Integer
        Dim bdd As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleTSS.BDD
        ' The row is found by hash alone, so the same content under another path reuses the first
        ' row, and its NOM_FICHIER is left unchanged.
        Dim dr As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT ID FROM SYNC_FILE_TSS WHERE HASH_B64 = @P1", bdd, Nothing, False, -1, Nothing, ParametresTSS(strHash))
        If dr IsNot Nothing Then Return TransformeCInt(dr("ID"))
        ' A negative result from ExecuterRequete is taken as a failed insert.
        If BaseDeDonnees.ExecuterRequete("INSERT INTO SYNC_FILE_TSS (NOM_FICHIER, HASH_B64) VALUES (@P1, @P2)", bdd, False, Nothing, True, -1, ParametresTSS(strFichier, strHash)) < 0 Then Return -1
        Return BaseDeDonnees.RecupererDonneeIdDernierChampInserer(bdd)
    End Function

    ''' <summary>
    ''' Records what the server accepted: for a file order, the file and its smartphones
    ''' (SYNC_FILE_TSS, DESTINATAIRE_FILE_TSS, DERNIER_ESSAI_ENVOI); for statements, the statements
    ''' (by the hash of their list) as sent now to each smartphone (SYNC_REL_TSS).
    ''' </summary>
    Public Sub SaveFichierEnvoye(ByVal tsX As Tss_Xml)
        Dim bdd As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleTSS.BDD
        ' A Tss_Xml with no messages records nothing.
        If tsX.Messages Is Nothing OrElse tsX.Messages.Count = 0 Then Return
        ' Recipients are taken from the first message only, with blanks dropped: "A;;B;" gives A
        ' and B.
        Dim lstDestinataires As String() = TransformeCStr(tsX.Messages(0).Destinataire_Ids).Split(";"c).Where(Function(s) s.Trim() <> "").ToArray()
        Select Case tsX.Type_Order_Data
            Case Type_Message_TSS.USERS_ORDER
                ' For a file order, the first message must carry a Flux; its Order_Id serves as
                ' the hash.
                Dim objFlux As Flux = CType(tsX.Messages(0).orderDataClair, Flux)
                Dim intId As Integer = EnregistrerFluxListe(objFlux.Chemin_Fichier, tsX.Messages(0).Order_Id)
                If intId < 0 Then Return
                For Each strIdValnotra As String In lstDestinataires
                    If BaseDeDonnees.RecupererDonneesDataRow("SELECT ID FROM DESTINATAIRE_FILE_TSS WHERE ID_DONNEE = @P1 AND ID_SMARTPHONE = @P2", bdd, Nothing, False, -1, Nothing, ParametresTSS(intId, strIdValnotra)) Is Nothing Then
                        BaseDeDonnees.ExecuterRequete("INSERT INTO DESTINATAIRE_FILE_TSS (ID_DONNEE, ID_SMARTPHONE) VALUES (@P1, @P2)", bdd, False, Nothing, True, -1, ParametresTSS(intId, strIdValnotra))
                    End If
                Next
                ' The date of the last send is updated even when every recipient was already
                ' recorded.
                BaseDeDonnees.ExecuterRequete("UPDATE SYNC_FILE_TSS SET DERNIER_ESSAI_ENVOI = @P1 WHERE ID = @P2", bdd, False, Nothing, True, -1, ParametresTSS(Now, intId))
                BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.TSS_SYNC_FILE_TSS)
            Case Type_Message_TSS.USERS_RELEVE
                Dim lstReleves As New List(Of Releve)
                For Each msg As Message In tsX.Messages
                    lstReleves.Add(CType(msg.orderDataClair, Releve))
                Next
                ' The statements are hashed as one list, in message order, so sending the same
                ' statements again gives the same hash.
                Dim xmls As New XmlSerializer(GetType(List(Of Releve)))
                Dim ms As New MemoryStream()
                xmls.Serialize(ms, lstReleves)
                Dim strB64Hash As String = Convert.ToBase64String(New SHA1Managed().ComputeHash(ms.ToArray()))
                Dim lstRequetes As New List(Of String)
                Dim lstParametres As New List(Of Object)
                For Each strIdValnotra As String In lstDestinataires
                    ' Deleting before inserting leaves one row per hash and smartphone, carrying
                    ' the latest DATE_ENVOI; the transaction applies all the pairs together.
                    lstRequetes.Add("DELETE FROM SYNC_REL_TSS WHERE HASH_B64 = @P1 AND ID_SMARTPHONE = @P2")
                    lstParametres.Add(ParametresTSS(strB64Hash, strIdValnotra))
                    lstRequetes.Add("INSERT INTO SYNC_REL_TSS (HASH_B64, ID_SMARTPHONE, DATE_ENVOI) VALUES (@P1, @P2, @P3)")
                    lstParametres.Add(ParametresTSS(strB64Hash, strIdValnotra, Now))
                Next
                BaseDeDonnees.ExecuterTransaction(lstRequetes, bdd, lstParametres)
                BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.TSS_SYNC_REL_TSS)
        End Select
    End Sub

    ''' <summary>Forgets a file: its smartphones, its listeurs and its SYNC_FILE_TSS row.</summary>
    Public Sub SupprimerFlux(ByVal strHashB64 As String)
        ' The child rows are deleted before the SYNC_FILE_TSS row, since they find it by ID. Each
        ' statement gets its own parameter list.
        Dim lstRequetes As New List(Of String) From {
            "DELETE FROM DESTINATAIRE_FILE_TSS WHERE ID_DONNEE IN (SELECT ID FROM SYNC_FILE_TSS WHERE HASH_B64 = @P1)",
            "DELETE FROM LISTEUR_FILE_TSS WHERE ID_DONNEE IN (SELECT ID FROM SYNC_FILE_TSS WHERE HASH_B64 = @P1)",
            "DELETE FROM SYNC_FILE_TSS WHERE HASH_B64 = @P1"}
        BaseDeDonnees.ExecuterTransaction(lstRequetes, AccesModules.ListeModule.ModuleTSS.BDD, New List(Of Object) From {ParametresTSS(strHashB64), ParametresTSS(strHashB64), ParametresTSS(strHashB64)})
        BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.TSS_SYNC_FILE_TSS)
        BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.TSS_LISTEUR_FILE_TSS)
    End Sub

    ''' <summary>
    ''' Records a smartphone's validation or refusal of a file (ETAT, ACTEUR the smartphone,
    ''' DATE_ACTION); True when the file was known.
    ''' </summary>
    Public Function SaveActionFlux(ByVal tsXValidation As Tss_Xml, ByVal strOrderId As String) As Boolean
        ' The number of rows changed is kept. An unknown hash changes none, so nothing is reported
        ' and the function returns False.
        Dim intLignes As Integer = BaseDeDonnees.ExecuterRequete("UPDATE SYNC_FILE_TSS SET ETAT = @P1, ACTEUR = @P2, DATE_ACTION = @P3 WHERE HASH_B64 = @P4", AccesModules.ListeModule.ModuleTSS.BDD, False, Nothing, True, -1,
                                                                 ParametresTSS(tsXValidation.Action, tsXValidation.Id_Emetteur, tsXValidation.Timestamp, strOrderId))
        BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.TSS_SYNC_FILE_TSS)
        If intLignes > 0 Then
            ' Any action other than ACCEPTED is reported as a refusal. The file name is read from
            ' memory after the purge, so it reflects the current table.
            AddEntreeRapport(If(tsXValidation.Action = Action.ACCEPTED.ToString(), "Validation", "Refus") & " de '" & TransformeCStr(BaseDeDonnees.RecupererDonneeChampMemoire(BaseDeDonnees.ListeBDDMemoire.TSS_SYNC_FILE_TSS, "NOM_FICHIER", {strOrderId}, {"HASH_B64"})) & "' par " & tsXValidation.Id_Emetteur, , True)
        End If
        Return intLignes > 0
    End Function

    ''' <summary>
    ''' True when the signatures that a smartphone knows (profiles and dates, joined by ";") are not
    ''' those of the file (SYNC_FILE_TSS.SIGNATURES, "profil|date" joined by ";").
    ''' </summary>
    Public Function IsSignatureIncoherente(ByVal strSignedBy As String, ByVal strSignedAt As String, ByVal strSignatures As String) As Boolean
        Dim connues As New List(Of String)
        Dim profils As String() = TransformeCStr(strSignedBy).Split(";"c)
        Dim dates As String() = TransformeCStr(strSignedAt).Split(";"c)
        For i As Integer = 0 To profils.Length - 1
            ' Profiles and dates are paired by position, and a profile with no date gets an empty
            ' one. For example, "B;A" with "d2;d1" gives "B|d2" and "A|d1".
            If profils(i).Trim() <> "" Then connues.Add(profils(i).Trim() & "|" & If(i < dates.Length, dates(i).Trim(), ""))
        Next
        ' A stored signature with no "|" also ends in "|" here, so it matches a profile with no
        ' date.
        Dim attendues As List(Of String) = SignatureTss.DepuisTexte(strSignatures).Select(Function(s) s.Profil_Signature & "|" & s.Date_Signature).ToList()
        ' Sorting makes the comparison ignore order: "A|d1;B|d2" stored matches the pairs above,
        ' and the result is False. Duplicates still count.
        connues.Sort()
        attendues.Sort()
        Return Not connues.SequenceEqual(attendues)
    End Function

End Module
