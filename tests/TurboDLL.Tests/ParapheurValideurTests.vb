' Checks how a file waiting to be sent is read and approved. CLSContenuFichier parses SEPA XML or
' CFONB 160 transfers into remittances, amounts, countries and the issuing account found in the
' bases. ClassParapheurValideur combines the signing and validation rules of the bases with the
' .SIG file and validation records kept for the file. Each test seeds its rules in a fresh data
' folder first, and a new object is built after each change to see it. The last tests feed CFONB
' 120 statement records to the statement integration and check how CFONB 160 files written in
' lines of 80 are re-cut.
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.ParapheurValideur

''' <summary>
''' The files to send as 010's outbox, signing book and validation screens read them: their
''' contents (CLSContenuFichier), their signatures by the rules of the signing book and their
''' validation (ClassParapheurValideur, through ContenuFichier.GetAvailableObjParapheurValideur).
''' </summary>
Public Class ParapheurValideurTests
    Inherits DossierDeDonnees

    ''' <summary>
    ''' The same IBAN is the debtor account in the file and DOS_IBAN of the seeded account, which is
    ''' how the file's issuing account is found.
    ''' </summary>
    Private Const IBAN_EMETTEUR As String = "FR7630001007941234567890185"

    ''' <summary>
    ''' Two transfers of 100.00 and 50.50 make 150.50; strCtrlSum goes into both the group header
    ''' and the payment block, so any other value makes the control sum disagree with the amounts.
    ''' </summary>
    Private Function FichierVirementsSepa(Optional ByVal strCtrlSum As String = "150.50") As String
        Dim strChemin As String = Path.Combine(strDossier, "VIR_SEPA.xml")
        File.WriteAllText(strChemin,
            "<?xml version=""1.0"" encoding=""UTF-8""?><Document xmlns=""urn:iso:std:iso:20022:tech:xsd:pain.001.001.03""><CstmrCdtTrfInitn>" &
            "<GrpHdr><MsgId>MSG-1</MsgId><CreDtTm>2024-03-01T10:00:00</CreDtTm><NbOfTxs>2</NbOfTxs><CtrlSum>" & strCtrlSum & "</CtrlSum></GrpHdr>" &
            "<PmtInf><PmtInfId>REM-1</PmtInfId><PmtMtd>TRF</PmtMtd><NbOfTxs>2</NbOfTxs><CtrlSum>" & strCtrlSum & "</CtrlSum><ReqdExctnDt>2024-03-05</ReqdExctnDt>" &
            "<Dbtr><Nm>SOCIETE A</Nm></Dbtr><DbtrAcct><Id><IBAN>" & IBAN_EMETTEUR & "</IBAN></Id></DbtrAcct><DbtrAgt><FinInstnId><BIC>BNPAFRPP</BIC></FinInstnId></DbtrAgt>" &
            "<CdtTrfTxInf><PmtId><EndToEndId>E1</EndToEndId></PmtId><Amt><InstdAmt Ccy=""EUR"">100.00</InstdAmt></Amt><Cdtr><Nm>DUPONT</Nm></Cdtr><CdtrAcct><Id><IBAN>DE89370400440532013000</IBAN></Id></CdtrAcct></CdtTrfTxInf>" &
            "<CdtTrfTxInf><PmtId><EndToEndId>E2</EndToEndId></PmtId><Amt><InstdAmt Ccy=""EUR"">50.50</InstdAmt></Amt><Cdtr><Nm>MARTIN</Nm></Cdtr><CdtrAcct><Id><IBAN>FR1420041010050500013M02606</IBAN></Id></CdtrAcct></CdtTrfTxInf>" &
            "</PmtInf></CstmrCdtTrfInitn></Document>")
        Return strChemin
    End Function

    ''' <summary>
    ''' The account row names SOC_CODE 1, the id the first society of a fresh base gets; the
    ''' returned id is that of the account insert, its DOS_CODE.
    ''' </summary>
    Private Function CreerCompteEmetteur() As Integer
        ExecuterRequete("INSERT INTO SOCIETE (SOC_NOM) VALUES ('Société A')", ModuleSociete.BDD)
        ExecuterRequete("INSERT INTO DOMICILIATION_SOCIETE (SOC_CODE, DOS_INTITULE, DOS_BANQUE, DOS_IBAN, DOS_DEVISE) VALUES (1, 'Compte courant', 'BNP', '" & IBAN_EMETTEUR & "', 'EUR')", ModuleSociete.BDD)
        Return RecupererDonneeIdDernierChampInserer(ModuleSociete.BDD)
    End Function

    <Fact>
    Public Sub ContenuFichier_VirementsSEPA_RemiseCompteEmetteurEtMontant()
        Dim intDosCode As Integer = CreerCompteEmetteur()

        Dim contenu As New CLSContenuFichier(FichierVirementsSepa(), True, True, False)

        Assert.Equal("SCT", contenu.Type_Fichier)
        Assert.Equal(General.TypeFichier.VirementInternational, contenu.CodeOperation)
        ' The operation name for the signing book is SCT too, derived from the operation code, the
        ' CFONB code and the category purpose.
        Assert.Equal("SCT", TypeFichierToOperationParapheur(contenu.CodeOperation, contenu.CodeOperationCFONB, contenu.Category_Purpose))
        Assert.Equal(1, contenu.RemiseCollection.Count)
        Assert.Equal(2, contenu.RemiseCollection(0).Nombre_Operations)
        Assert.Equal(150.5D, contenu.Montant_Global.Value)
        Assert.Equal("EUR", contenu.Montant_Global.Currency)
        ' MontantMax is the largest single transfer, 100 of the 150.50 total.
        Assert.Equal(100D, contenu.MontantMax)
        ' The countries come from the creditor IBANs, DE and FR, joined with a comma and a space.
        Assert.Equal("DE, FR", contenu.CodesPays)
        ' The issuing account is matched to the seeded DOMICILIATION_SOCIETE row through the
        ' debtor IBAN, giving its DOS_CODE and society name.
        Assert.Equal(intDosCode, contenu.Compte_Emetteur.Dos_Code)
        Assert.Equal("Société A", contenu.Compte_Emetteur.Societe_Nom)
        ' An empty comment means no inconsistency was found.
        Assert.Equal("", contenu.Commentaire)
        Assert.True(contenu.isFichierCorresponParametreImplementation)
    End Sub

    <Fact>
    Public Sub ContenuFichier_SommeDeControleIncoherente_Commentaire()
        ' 999.00 is declared while the transfers add up to 150.50; the file is still read, but the
        ' comment reports it and the file no longer matches the implementation rules.
        Dim contenu As New CLSContenuFichier(FichierVirementsSepa("999.00"), True, True, False)

        Assert.StartsWith("Somme de contrôle incohérente", contenu.Commentaire)
        Assert.False(contenu.isFichierCorresponParametreImplementation)
    End Sub

    <Fact>
    Public Sub ContenuFichier_VirementsCFONB160_RemiseEtMontant()
        Dim strChemin As String = Path.Combine(strDossier, "VIR160.TXT")
        ' Three records, header 03, detail 06 and total 08, each padded to 160 characters and
        ' ended by CRLF.
        File.WriteAllText(strChemin, String.Join(vbCrLf, {
            "0302        123456       15015SOCIETE EMETTRICE       REF0001                  E      0000100012345678                                               30002",
            "0602        123456VIR000000001BENEFICIAIRE UN         AGENCE UN                       00002000987654320000000000012345FACTURE 1                      30003",
            "0802        123456                                                                                    0000000000012345"}.Select(Function(l) l.PadRight(160))) & vbCrLf)

        Dim contenu As New CLSContenuFichier(strChemin, True, True, False)

        Assert.Equal("VIR", contenu.Type_Fichier)
        Assert.Equal(General.TypeFichier.Virement160, contenu.CodeOperation)
        ' The total 0000000000012345 reads as 123.45, with two decimals.
        Assert.Equal(123.45D, contenu.Montant_Global.Value)
        Assert.Equal("REF0001", contenu.Reference)
        Assert.Equal(1, contenu.RemiseCollection(0).Numero_Ligne_Debut)
        Assert.Equal(3, contenu.RemiseCollection(0).Numero_Ligne_Fin)
        Assert.Equal("BENEFICIAIRE UN", contenu.RemiseCollection(0).Operations(0).Nom_Operant)
        Assert.Equal("", contenu.Commentaire)
    End Sub

    <Fact>
    Public Sub ParapheurValideur_AuDelaDuSeuilDuPanier_DeuxSignaturesDemandees()
        ' A basket rule for every debit operation, with a double signature from 100 EUR on.
        ExecuterRequete("INSERT INTO SIGN_SERVICE (SOC_CODE, DOS_CODE, TYPE_OPERATION, MONTANT, NB_SIGNATAIRES, MODE) VALUES (0, 0, 'TOUSDEBIT', 100, 1, 'PANIER')", ModuleParapheur.BDD)
        For Each strProfil As String In {"A", "B"}
            ' Profiles A and B are both in the basket and have signing rights with zero limits.
            ExecuterRequete("INSERT INTO SIGN_PANIER (ID_SERVICE, PROFIL_SE, PLAFOND) VALUES (1, '" & strProfil & "', 0)", ModuleParapheur.BDD)
            ExecuterRequete("INSERT INTO SIGN_PROFIL (PROFIL_SE, DROITS_S, MONTANT_SIMPLE_SIGNATURE, MONTANT_DOUBLE_SIGNATURE) VALUES ('" & strProfil & "', True, 0, 0)", ModuleParapheur.BDD)
        Next
        Dim strFichier As String = FichierVirementsSepa()

        ' The service is chosen for the file; no signature file exists yet, so the flow is
        ' unsigned and both profiles may sign.
        Dim objParapheur As ClassParapheurValideur = ContenuFichier.GetAvailableObjParapheurValideur(strFichier)
        Assert.Equal(1, objParapheur.IDServiceSignature)
        Assert.False(objParapheur.FluxSigne)
        Assert.Equal(New List(Of String) From {"A", "B"}, objParapheur.ProfilsSignatairesPossibles)

        ' Each line of the .SIG file beside the flow is a profile and a date split by a pipe; a
        ' new object is built to read it.
        File.WriteAllText(strFichier & ".SIG", "A|01/03/2024 10:00:00" & vbCrLf)
        objParapheur = New ClassParapheurValideur(strFichier, Nothing)
        ' With one of two signatures given the state is 2; A has already signed, so only B may
        ' sign.
        Assert.Equal(2, objParapheur.EtatSignature)
        Assert.True(objParapheur.IsProfilAutoriseSignature("B"))
        Assert.False(objParapheur.IsProfilAutoriseSignature("A"))

        File.AppendAllText(strFichier & ".SIG", "B|01/03/2024 11:00:00" & vbCrLf)
        objParapheur = New ClassParapheurValideur(strFichier, Nothing)
        ' After B's line both required signatures are there: the flow is signed and no profile is
        ' left to sign.
        Assert.True(objParapheur.FluxSigne)
        Assert.Empty(objParapheur.ProfilsSignatairesPossibles)

        ' Removing the signature file leaves a fresh object with no signers.
        Assert.True(Parapheur_fct_Suppression_Fichier_Signature(strFichier))
        Assert.Empty(New ClassParapheurValideur(strFichier, Nothing).Signataires)
    End Sub

    <Fact>
    Public Sub ParapheurValideur_ValidationParUnValideur_FluxValideAvecPieceJointe()
        ' Service 1, with V1 as its only validator and V1's profile holding validation rights.
        ExecuterRequete("INSERT INTO VALID_SERVICE (SOC_CODE, DOS_CODE, TYPE_OPERATION, MONTANT) VALUES (0, 0, '0', 0)", ModuleTSS.BDD)
        ExecuterRequete("INSERT INTO VALID_VALIDEUR (ID_SERVICE, PROFIL_SE) VALUES (1, 'V1')", ModuleTSS.BDD)
        ExecuterRequete("INSERT INTO VALID_PROFIL (PROFIL_SE, VALIDATION) VALUES ('V1', True)", ModuleTSS.BDD)
        Dim strFichier As String = FichierVirementsSepa()

        Dim objParapheur As ClassParapheurValideur = ContenuFichier.GetAvailableObjParapheurValideur(strFichier)
        ' No validation yet, so the flow is still being validated; V2 is not a validator of the
        ' service.
        Assert.Equal(EtatValidationFlux.EnCoursValidation, objParapheur.FluxValide)
        Assert.False(objParapheur.IsProfilAutoriseValidation("V2"))

        ' ValiderCeFlux validates as the current profile, which is why V1 is set first; the return
        ' text then names V1.
        General.gstrNomUtilisateurProfilEnCours = "V1"
        Assert.True(TSS.ValiderCeFlux(strFichier))
        Dim strPieceJointe As String = Path.Combine(strDossier, "facture.txt")
        File.WriteAllText(strPieceJointe, "facture")
        ' The attachment is recorded with its comment; the object rebuilt below reports the file
        ' name and comment.
        Assert.True(TSS.AjoutPieceJointe(strFichier, strPieceJointe, "Voir la facture"))

        objParapheur = ContenuFichier.GetAvailableObjParapheurValideur(strFichier)
        Assert.Equal(EtatValidationFlux.TOUS_VALIDES, objParapheur.FluxValide)
        Assert.Equal(EtatValidationFlux.OKWithPieceJointe, objParapheur.FluxValideWithPieceJointe)
        Assert.StartsWith("Flux validé par V1", objParapheur.LibelleRetourValidation)
        Assert.Equal("facture.txt", objParapheur.Nom_Piece_Jointe)
        Assert.Equal("Voir la facture", objParapheur.Commentaire_Piece_Jointe)
    End Sub

    ''' <summary>A CFONB 120 record of the account 30002 00001 00012345678 in EUR with 2 decimals.</summary>
    Private Shared Function Ligne120(ByVal strEnregistrement As String, ByVal strDate As String, ByVal strMontant As String, Optional ByVal strCodeOperation As String = "", Optional ByVal strLibelle As String = "") As String
        Dim tab As Char() = New String(" "c, 120).ToCharArray()
        Dim placer As Action(Of Integer, String) = Sub(intPosition, strValeur) strValeur.CopyTo(0, tab, intPosition, strValeur.Length)
        placer(0, strEnregistrement) : placer(2, "30002") : placer(11, "00001") : placer(16, "EUR") : placer(19, "2") : placer(21, "00012345678")
        placer(32, strCodeOperation) : placer(34, strDate) : placer(42, strDate) : placer(48, strLibelle) : placer(90, strMontant)
        Return New String(tab)
    End Function

    <Fact>
    Public Sub RelevesIntegrationDesSoldesEtMouvements_SoldesIncoherents_Refuse()
        Dim intDosCode As Integer = CreerCompteEmetteur()
        Dim intIdReleve, intIdEcriture, intCalcul As Integer
        Dim strMsg As String = Nothing

        ' 01 opens the statement at 100.00, going by the asserted 125.0 below, the 04 record adds
        ' 25.00 and 07 closes it; the statement and entry ids come back through the ByRef
        ' arguments.
        Assert.True(Releve.RelevesIntegrationDesSoldesEtMouvements(Ligne120("01", "010324", "0000000001000{"), intDosCode, intIdReleve, intIdEcriture, intCalcul, strMsg, False, 2, "REL.EXT"))
        Assert.True(Releve.RelevesIntegrationDesSoldesEtMouvements(Ligne120("04", "020324", "0000000000250{", "05", "VIREMENT RECU"), intDosCode, intIdReleve, intIdEcriture, intCalcul, strMsg, False, 2, "REL.EXT"))
        ' A closing of 130.00 does not follow from 100.00 plus 25.00, so the call fails with a
        ' message saying the balance does not lead there.
        Assert.False(Releve.RelevesIntegrationDesSoldesEtMouvements(Ligne120("07", "020324", "0000000001300{"), intDosCode, intIdReleve, intIdEcriture, intCalcul, strMsg, False, 2, "REL.EXT"))
        Assert.Contains("ne mène pas", strMsg)

        ' The matching closing of 125.00 is accepted: the statement keeps it as its final balance,
        ' the entry keeps 25.00, and the account records this statement as its last one.
        Assert.True(Releve.RelevesIntegrationDesSoldesEtMouvements(Ligne120("07", "020324", "0000000001250{"), intDosCode, intIdReleve, intIdEcriture, intCalcul, strMsg, False, 2, "REL.EXT"))
        Assert.Equal(125.0, CDbl(RecupererDonneeChamp(ModuleReleve.BDD, "RELEVE", "REL_SOLDE_FIN", "REL_NUM = " & intIdReleve)))
        Assert.Equal(25.0, CDbl(RecupererDonneeChamp(ModuleReleve.BDD, "ECRITURE", "ECR_MONTANT_TRANSMIS", "ECR_NUM = " & intIdEcriture)))
        Assert.Equal(intIdReleve, CInt(RecupererDonneeChamp(ModuleSociete.BDD, "DOMICILIATION_SOCIETE", "DOS_NUM_DERN_RLV", "DOS_CODE = " & intDosCode)))
    End Sub

    <Fact>
    Public Sub TransmissionVerificationFichier_CFONB160EnLignesDe80_EnregistrementsDe160()
        Dim strChemin As String = Path.Combine(strDossier, "VIR80.TXT")
        Dim strEntete As String = "0302        123456       15015SOCIETE EMETTRICE       REF0001                  E      0000100012345678                                               30002".PadRight(160)
        ' The 160-character header is written as two lines of 80.
        File.WriteAllText(strChemin, strEntete.Substring(0, 80) & vbCrLf & strEntete.Substring(80) & vbCrLf)

        ' TransmissionVerificationFichier rewrites the file in place, joining the two halves back
        ' into one 160-character record.
        Transmission.TransmissionVerificationFichier(strChemin)

        Assert.Equal({strEntete}, File.ReadAllLines(strChemin))
    End Sub

End Class
