Imports System.Security.Cryptography.X509Certificates
Imports TurboDLL.BaseDeDonnees

Public Class TSSLinkerTests

    ''' <summary>What Main does for a synchronisation once past the serial gates (the .p12 of the Matricule, SUITE_PIPO, IsSuiteActive).</summary>
    Private Shared Sub SynchroniserCommeMain()
        ' Each step is asserted in turn, so a failing sync stops at the first step that did not
        ' succeed. The profiles and the id must be set before the server is queried. The
        ' smartphone list (ghtSmartList) is read only after SynchronisationVALNOTRA has updated
        ' it.
        gstrProfilsXMLForRequete = GetProfilWithSmartphoneForRequest()
        gstrId = RecupererID()
        Assert.Equal(EnvironnementTSS.ID_SUITE, gstrId)
        Assert.True(IsSuiteActive())
        Assert.NotNull(RecupererP12SuiteTSS())
        TSSLinker.General.RecupererParametrageSuite()
        Assert.True(SynchronisationVALNOTRA())
        ghtSmartList = Valnotra.GetAllMiniSmart()
        Dim lstOrderId As New List(Of Order_Id)
        Dim lstValidations As New List(Of Tss_Xml)
        ' Both lists start empty. RecuperationFluxEtValidation fills them with the order ids and
        ' validations it fetched, and UpdateFluxAValider then consumes the same two lists.
        Assert.True(TSSLinker.General.RecuperationFluxEtValidation(lstOrderId, lstValidations))
        Assert.True(TSSLinker.General.UpdateFluxAValider(lstOrderId, lstValidations))
        Assert.True(TSSLinker.General.EnvoyerReleve(False))
    End Sub

    ''' <summary>A record of 120 characters (CFONB 120) or more, the fields at their 1-based positions.</summary>
    Private Shared Function Enregistrement(ByVal ParamArray champs() As Object) As String
        ' Arguments come in pairs (1-based position, text). The line is as long as the furthest
        ' field end, but never shorter than 120. For example, the pair (240, " ") ends at 239 + 1
        ' = 240, which gives a CFONB 240 record.
        Dim intLongueur As Integer = 120
        For i As Integer = 0 To champs.Length - 1 Step 2
            intLongueur = Math.Max(intLongueur, CInt(champs(i)) - 1 + CStr(champs(i + 1)).Length)
        Next
        ' Start from spaces so every position no field covers stays blank, as fixed-width records
        ' need. Later pairs overwrite earlier ones where they overlap.
        Dim ligne As Char() = New String(" "c, intLongueur).ToCharArray()
        For i As Integer = 0 To champs.Length - 1 Step 2
            Dim strValeur As String = CStr(champs(i + 1))
            ' Position p maps to index p − 1. Enregistrement(1, "04", 3, "30002") puts "04" at
            ' indexes 0–1 and "30002" at 2–6.
            strValeur.CopyTo(0, ligne, CInt(champs(i)) - 1, strValeur.Length)
        Next
        Return New String(ligne)
    End Function

    ''' <summary>A balance or movement record of the test account: code, date, amount (14, signed), then other fields.</summary>
    Private Shared Function LigneCompte(ByVal strCode As String, ByVal strDate As String, ByVal strMontant As String, ParamArray autres() As Object) As String
        ' Fills the fields shared by the test account's records: bank, branch, currency, "2" at
        ' position 20 and the account number. Per the integration test's assertions,
        ' "0000000010000{" reads as 1000.00, so that field gives the amount's decimals. The
        ' caller's extra pairs are appended after the amount.
        Return Enregistrement({1, strCode, 3, "30002", 12, "00550", 17, "EUR", 20, "2", 22, "0000157841Z", 35, strDate, 91, strMontant}.Concat(autres).ToArray())
    End Function

    ''' <summary>A statement with its last statement integrated (REL_NUM kept as the account's last).</summary>
    Private Shared Sub CreerReleveIntegre(ByVal intDosCode As Integer)
        ' The statement runs from 100 to 150 with a single entry of 50, so its movements add up to
        ' its closing balance.
        EnvironnementTSS.Executer("INSERT INTO RELEVE (DOS_CODE, REL_DATE_DEBUT, REL_SOLDE_DEBUT, REL_DATE_FIN, REL_SOLDE_FIN, REL_DEVISE, REL_TYPE_RELEVE) VALUES (@P1, @P2, 100, @P3, 150, 'EUR', 0)", ListeBDD.SE_RELW, intDosCode, #1/2/2024#, #1/3/2024#)
        Dim intRelNum As Integer = RecupererDonneeIdDernierChampInserer(ListeBDD.SE_RELW)
        EnvironnementTSS.Executer("INSERT INTO ECRITURE (DOS_CODE, REL_NUM, ECR_DATEOPE, ECR_DATEVAL, ECR_CODEOPE, ECR_LIBELLE, ECR_MONTANT_TRANSMIS) VALUES (@P1, @P2, @P3, @P4, '05', 'VIR RECU CLIENT', 50)", ListeBDD.SE_RELW, intDosCode, intRelNum, #1/3/2024#, #1/3/2024#)
        ' Marking this statement as the account's last one makes it look integrated. The
        ' statement-sending code reads its data from this account.
        EnvironnementTSS.Executer("UPDATE DOMICILIATION_SOCIETE SET DOS_NUM_DERN_RLV = @P1 WHERE DOS_CODE = @P2", ListeBDD.SE_SOCW, intRelNum, intDosCode)
        PurgeBddMemoire()
    End Sub

    <Fact>
    Public Sub Synchronisation_envoie_les_utilisateurs_les_fichiers_en_attente_de_validation_puis_les_releves()
        ' The sync must send three things: the pending remittance VIR1.SCT to smartphone S1, and
        ' then the account's statements.
        Using env As New EnvironnementTSS()
            env.PreparerSuite()
            Dim intDosCode As Integer = env.CreerCompte()
            CreerReleveIntegre(intDosCode)
            File.WriteAllText(Path.Combine(env.strRemises, "VIR1.SCT"), "<Document/>")

            SynchroniserCommeMain()

            ' The order of message types is checked. Index 2 is the order (USERS_ORDER) and index
            ' 4 the statement (USERS_RELEVE), which carries the account's DOS_CODE as its content.
            Assert.Equal({"USERS", "USERS", "USERS_ORDER", "GET_SYNC_DATES", "USERS_RELEVE"}, env.Serveur.Etat.Recus.Select(Function(r) r.Type).ToArray())
            Dim ordre As ServeurTSS.MessageRecu = env.Serveur.Etat.Recus(2)
            Assert.Equal("VIR1.SCT", ordre.Contenu)
            Assert.Equal("S1", ordre.Destinataires)
            Assert.Equal(intDosCode.ToString(), env.Serveur.Etat.Recus(4).Contenu)
            ' The server holds the order as PENDING until a smartphone answers.
            Assert.Equal("PENDING", env.Serveur.Etat.Ordres.Single().Action)

            ' Joins the synced file to its recipient and to the suite that listed it. Exactly one
            ' row means one file, one recipient and one lister.
            Dim dtFlux As DataTable = EnvironnementTSS.Lire("SELECT SYNC_FILE_TSS.NOM_FICHIER, DESTINATAIRE_FILE_TSS.ID_SMARTPHONE, LISTEUR_FILE_TSS.ID_SUITE FROM (SYNC_FILE_TSS INNER JOIN DESTINATAIRE_FILE_TSS ON SYNC_FILE_TSS.ID = DESTINATAIRE_FILE_TSS.ID_DONNEE) INNER JOIN LISTEUR_FILE_TSS ON SYNC_FILE_TSS.ID = LISTEUR_FILE_TSS.ID_DONNEE", ListeBDD.TSS)
            Assert.Equal(1, dtFlux.Rows.Count)
            Assert.EndsWith("VIR1.SCT", CStr(dtFlux.Rows(0)(0)))
            Assert.Equal("S1", CStr(dtFlux.Rows(0)(1)))
            Assert.Equal(EnvironnementTSS.ID_SUITE, CStr(dtFlux.Rows(0)(2)))
            ' The single SYNC_REL_TSS row records that S1 received the statements.
            Assert.Equal("S1", CStr(EnvironnementTSS.Lire("SELECT ID_SMARTPHONE FROM SYNC_REL_TSS", ListeBDD.TSS).Rows.Cast(Of DataRow)().Single()(0)))
            ' Once the statements are sent, the flag asking for a send is cleared, and a reference
            ' date is recorded.
            Assert.False(TurboDLL.General.TransformeCBool(RecupererDonneeChamp(ListeBDD.TSS, "AUTH_SEV2", "ENVOI_RELEVE_NECESSAIRE")))
            Assert.NotNull(RecupererDonneeChamp(ListeBDD.TSS, "AUTH_SEV2", "DATE_REFERENCE"))
        End Using
    End Sub

    <Fact>
    Public Sub Synchronisation_enregistre_la_validation_d_un_smartphone_et_l_acquitte()
        ' The first sync registers the order. The second sync collects the validation queued in
        ' between for that order's hash.
        Using env As New EnvironnementTSS()
            env.PreparerSuite()
            File.WriteAllText(Path.Combine(env.strRemises, "VIR1.SCT"), "<Document/>")
            SynchroniserCommeMain()
            ' The hash the server gave the order is the key that ties the smartphone's validation
            ' to it.
            Dim strHash As String = env.Serveur.Etat.Ordres.Single().Hash
            env.Serveur.AjouterValidation(New ServeurTSS.ValidationServeur With {.IdSuite = EnvironnementTSS.ID_SUITE, .IdValnotra = "S1", .Hashes = strHash, .Action = "ACCEPTED"})

            SynchroniserCommeMain()

            ' The local file now shows the smartphone's decision and who made it.
            ' NOUVELLE_VALIDATION is raised so the change is noticed.
            Dim drFlux As DataRow = EnvironnementTSS.Lire("SELECT ETAT, ACTEUR FROM SYNC_FILE_TSS", ListeBDD.TSS).Rows.Cast(Of DataRow)().Single()
            Assert.Equal("ACCEPTED", CStr(drFlux("ETAT")))
            Assert.Equal("S1", CStr(drFlux("ACTEUR")))
            Assert.True(TurboDLL.General.TransformeCBool(RecupererDonneeChamp(ListeBDD.TSS, "AUTH_SEV2", "NOUVELLE_VALIDATION")))
            ' The validation is acknowledged to the server with the same hash. The server's queue
            ' of validations is then empty, so a later sync would not apply it twice.
            Assert.Contains(env.Serveur.Etat.Recus, Function(r) r.Type = "USERS_ACK" AndAlso r.Action = "ACCEPTED" AndAlso r.OrderId = strHash)
            Assert.Equal("ACCEPTED", env.Serveur.Etat.Ordres.Single().Action)
            Assert.Empty(env.Serveur.Etat.Validations)
        End Using
    End Sub

    <Fact>
    Public Sub Releve_envoie_les_releves_non_envoyes_depuis_les_dates_de_synchro_du_serveur()
        Using env As New EnvironnementTSS()
            env.PreparerSuite()
            CreerReleveIntegre(env.CreerCompte())
            ' As Main does for /releve once past the serial gates.
            gstrId = RecupererID()

            ' Passing True forces the send. The server is first asked for its sync dates
            ' (GET_SYNC_DATES), and only then are the statements sent.
            Assert.True(TSSLinker.General.EnvoyerReleve(True))
            Assert.Equal({"GET_SYNC_DATES", "USERS_RELEVE"}, env.Serveur.Etat.Recus.Select(Function(r) r.Type).ToArray())
            Assert.Equal(1, EnvironnementTSS.Lire("SELECT * FROM SYNC_REL_TSS WHERE ID_SMARTPHONE = 'S1'", ListeBDD.TSS).Rows.Count)

            ' Once the smartphone has them, they go again only when forced (each run starts with an empty memory).
            PurgeBddMemoire()
            Assert.True(TSSLinker.General.EnvoyerReleve(False))
            ' The count of USERS_RELEVE messages stays at 1 because the unforced run found nothing
            ' newer than what S1 already has. The forced run raises it to 2.
            Assert.Equal(1, env.Serveur.Etat.Recus.Where(Function(r) r.Type = "USERS_RELEVE").Count())
            PurgeBddMemoire()
            Assert.True(TSSLinker.General.EnvoyerReleve(True))
            Assert.Equal(2, env.Serveur.Etat.Recus.Where(Function(r) r.Type = "USERS_RELEVE").Count())
        End Using
    End Sub

    <Fact>
    Public Sub Releve_envoie_autant_d_ecritures_que_le_permet_NB_ECR_REL_MAX()
        Using env As New EnvironnementTSS()
            env.PreparerSuite()
            Dim intDosCode As Integer = env.CreerCompte()
            ' The integrated statement's entry plus the two inserted below make 3 entries. That is
            ' under the limit of 10 set in PreparerSuite, so all of them are expected in the
            ' message.
            CreerReleveIntegre(intDosCode)
            ' Two more entries of the account (NB_ECR_REL_MAX is 10).
            For Each strLibelle As String In {"PRLV EDF", "CB CARBURANT"}
                ' These entries carry no REL_NUM, so they belong to no statement, yet they are
                ' still expected among the entries sent.
                EnvironnementTSS.Executer("INSERT INTO ECRITURE (DOS_CODE, ECR_DATEOPE, ECR_DATEVAL, ECR_CODEOPE, ECR_LIBELLE, ECR_MONTANT_TRANSMIS) VALUES (@P1, @P2, @P3, '01', @P4, -20)", ListeBDD.SE_RELW, intDosCode, #1/3/2024#, #1/3/2024#, strLibelle)
            Next
            gstrId = RecupererID()

            Assert.True(TSSLinker.General.EnvoyerReleve(True))

            Dim recu As ServeurTSS.MessageRecu = env.Serveur.Etat.Recus.Single(Function(r) r.Type = "USERS_RELEVE")
            ' Reads back the file the server received, which holds exactly one piece, and counts
            ' its EcritureReleve elements.
            Dim releve As XElement = ServeurTSS.MessageTss.Lire(XDocument.Load(recu.Fichier).Root).Pieces.Single().Contenu()
            Assert.Equal(3, releve.Descendants("EcritureReleve").Count())
        End Using
    End Sub

    <Fact>
    Public Sub Integration_integre_les_releves_du_dossier_AFB_puis_genere_les_soldes()
        Using env As New EnvironnementTSS()
            Dim intDosCode As Integer = env.CreerCompte()
            ' The records are: 01 old balance of 1000.00, 04 movement of 250.50 booked 010124 with
            ' value date 020124, 05 complement of that movement, and 07 new balance of 1250.50.
            ' Since 1000 + 250.50 = 1250.50, the file is consistent.
            File.WriteAllLines(Path.Combine(env.strAFB, "RELEVE.EXT"), {
                LigneCompte("01", "010124", "0000000010000{"),
                LigneCompte("04", "010124", "0000000002505{", 33, "05", 43, "020124", 49, "VIR RECU CLIENT DUPONT", 82, "0000001", 105, "REF0001"),
                Enregistrement(1, "05", 3, "30002", 12, "00550", 17, "EUR", 22, "0000157841Z", 46, "LIB", 49, "FACTURE 2024-001"),
                LigneCompte("07", "020124", "0000000012505{")})

            ' Runs the whole /integration job through Main, as a scheduled task would.
            EnvironnementTSS.LancerTSSLinker("/integration")

            Dim drReleve As DataRow = EnvironnementTSS.Lire("SELECT * FROM RELEVE", ListeBDD.SE_RELW).Rows.Cast(Of DataRow)().Single()
            Assert.Equal(1000.0, CDbl(drReleve("REL_SOLDE_DEBUT")))
            Assert.Equal(1250.5, CDbl(drReleve("REL_SOLDE_FIN")))
            Assert.Equal(#1/2/2024#, CDate(drReleve("REL_DATE_FIN")))
            Dim dtEcritures As DataTable = EnvironnementTSS.Lire("SELECT * FROM ECRITURE ORDER BY ECR_NUM", ListeBDD.SE_RELW)
            Assert.Equal(2, dtEcritures.Rows.Count)
            Assert.Equal("VIR RECU CLIENT DUPONT", CStr(dtEcritures.Rows(0)("ECR_LIBELLE")))
            Assert.Equal(250.5, CDbl(dtEcritures.Rows(0)("ECR_MONTANT_TRANSMIS")))
            Assert.Equal(#1/2/2024#, CDate(dtEcritures.Rows(0)("ECR_DATEVAL")))
            ' The 05 record becomes a second ECRITURE row. Its text at position 46 ("LIB") and at
            ' 49 are joined into ECR_COMPL.
            Assert.Equal("LIBFACTURE 2024-001", CStr(dtEcritures.Rows(1)("ECR_COMPL")))
            ' An integrated file is moved into the ARCHIVES subfolder of the AFB folder.
            Assert.True(File.Exists(Path.Combine(env.strAFB, "ARCHIVES", "RELEVE.EXT")))

            ' The booked balance takes the 250.50 one row before the value balance does, matching
            ' the movement's later value date (020124 against 010124).
            Dim dtSoldes As DataTable = EnvironnementTSS.Lire("SELECT * FROM TRESO_GENERALE ORDER BY DATE_COMPTABLE", ListeBDD.SE_RELW)
            Assert.Equal({1000.0, 1250.5, 1250.5}, dtSoldes.Rows.Cast(Of DataRow)().Select(Function(r) CDbl(r("SOLDE_COMPTABLE"))).ToArray())
            Assert.Equal({1000.0, 1000.0, 1250.5}, dtSoldes.Rows.Cast(Of DataRow)().Select(Function(r) CDbl(r("SOLDE_VALEUR"))).ToArray())
            Dim drCompte As DataRow = EnvironnementTSS.Lire("SELECT * FROM DOMICILIATION_SOCIETE", ListeBDD.SE_SOCW).Rows(0)
            ' The account now points at the new statement, and its balance-generation flag is
            ' cleared once the balances are written.
            Assert.Equal(CInt(drReleve("REL_NUM")), CInt(drCompte("DOS_NUM_DERN_RLV")))
            Assert.False(TurboDLL.General.TransformeCBool(drCompte("DOS_GEN_SOLDE")))
        End Using
    End Sub

    <Fact>
    Public Sub Integration_rejette_le_fichier_dont_les_mouvements_ne_menent_pas_au_nouveau_solde()
        Using env As New EnvironnementTSS()
            env.CreerCompte()
            Dim strFichier As String = Path.Combine(env.strAFB, "RELEVE.EXT")
            ' This file differs from the valid one only by the last character of the movement
            ' amount, "}" instead of "{". That marks the amount as a debit in CFONB 120, so 1000 −
            ' 250.50 = 749.50, which does not reach 1250.50.
            File.WriteAllLines(strFichier, {
                LigneCompte("01", "010124", "0000000010000{"),
                LigneCompte("04", "010124", "0000000002505}", 33, "01", 43, "010124", 49, "PRLV EDF"),
                LigneCompte("07", "020124", "0000000012505{")})

            EnvironnementTSS.LancerTSSLinker("/integration")

            ' Nothing is written for a rejected file, and the file stays in the AFB folder instead
            ' of going to ARCHIVES. The reason is given in the report.
            Assert.Equal(0, EnvironnementTSS.Lire("SELECT * FROM RELEVE", ListeBDD.SE_RELW).Rows.Count)
            Assert.Equal(0, EnvironnementTSS.Lire("SELECT * FROM ECRITURE", ListeBDD.SE_RELW).Rows.Count)
            Assert.True(File.Exists(strFichier))
            Assert.Contains("ne mène pas de son ancien solde", env.Rapport())
        End Using
    End Sub

    <Fact>
    Public Sub Bases_plus_recentes_que_le_programme_rien_n_est_integre_et_un_TurboUpdate_est_demande()
        Using env As New EnvironnementTSS()
            env.CreerCompte()
            ' Sets the company base's version number to 7, the "more recent" base named in the
            ' test. The integration must then refuse to touch the bases.
            EnvironnementTSS.Executer("UPDATE VERSION SET NUM_VERSION = 7", ListeBDD.SE_SOCW)
            File.WriteAllLines(Path.Combine(env.strAFB, "RELEVE.EXT"), {LigneCompte("01", "010124", "0000000010000{"), LigneCompte("07", "020124", "0000000010000{")})

            EnvironnementTSS.LancerTSSLinker("/integration")

            ' No statement is integrated. The report names the base and its version and asks for a
            ' TurboUpdate.
            Assert.Equal(0, EnvironnementTSS.Lire("SELECT * FROM RELEVE", ListeBDD.SE_RELW).Rows.Count)
            Assert.Contains("Un TurboUpdate est nécessaire", env.Rapport())
            Assert.Contains("SE_SOCW.accdb en version 7", env.Rapport())
        End Using
    End Sub

    <Fact>
    Public Sub Integration_impayes_integre_les_impayes_CFONB_240_du_dossier_AFB()
        Using env As New EnvironnementTSS()
            Dim intDosCode As Integer = env.CreerCompte()
            ' A CFONB 240 file: a 31 header, one 34 detail and a 39 trailer. The bank, branch and
            ' account fields match the test account, so the unpaid item can be tied to it. Per the
            ' assertions, 000000012550 reads as 125.50 and 040124 as the settlement date of 4 Jan
            ' 2024.
            File.WriteAllLines(Path.Combine(env.strAFB, "REJETS.IMP"), {
                Enregistrement(1, "31", 3, "000001", 9, "61", 11, "030124", 22, "30002", 27, "00550", 32, "0000157841Z", 240, " "),
                Enregistrement(1, "34", 3, "000002", 9, "61", 11, "030124", 17, "E", 22, "30002", 27, "00550", 32, "0000157841Z", 43, "SOCIETE TEST",
                               78, "10107", 83, "00123", 88, "00012345678", 99, "CLIENT MARTIN", 153, "REF-PRLV-1", 184, "ABONNEMENT", 215, "040124", 221, "000000", 227, "AM", 229, "000000012550"),
                Enregistrement(1, "39", 3, "000003", 9, "61", 11, "030124", 240, " ")})

            EnvironnementTSS.LancerTSSLinker("/integration_impayes")

            ' A single IMPAYE row is expected, linked to the account's DOS_CODE, with the name,
            ' reason code, amount and date taken from the 34 record.
            Dim drImpaye As DataRow = EnvironnementTSS.Lire("SELECT * FROM IMPAYE", ListeBDD.SE_RELW).Rows.Cast(Of DataRow)().Single()
            Assert.Equal(intDosCode, CInt(drImpaye("DOS_CODE")))
            Assert.Equal("CLIENT MARTIN", CStr(drImpaye("NOM_DESTINATAIRE")))
            Assert.Equal("AM", CStr(drImpaye("MOTIF_REJET")))
            Assert.Equal(125.5, CDbl(drImpaye("MONTANT")))
            Assert.Equal(#1/4/2024#, CDate(drImpaye("DATE_COMPENSATION")))
            Assert.True(File.Exists(Path.Combine(env.strAFB, "ARCHIVES", "REJETS.IMP")))
        End Using
    End Sub

    <Fact>
    Public Sub Integration_sepamail_garde_les_missives_recues_a_traiter()
        Using env As New EnvironnementTSS()
            ' No account is created, yet the missive is still stored. It is kept with its type and
            ' sender BIC.
            File.WriteAllText(Path.Combine(env.strAFB, "MISSIVES.XML"),
                "<SEPAMAIL_Fichier><MsgId>M1</MsgId><NbMsv>1</NbMsv><Msv><sepamail_missive_001><MsvHdr><SndDtTm>2024-01-05T10:00:00</SndDtTm>" &
                "<Snd><BIC>BNPAFRPP</BIC><IBAN>FR7630002005500000157841Z25</IBAN></Snd></MsvHdr><MsvTyp>ack</MsvTyp></sepamail_missive_001></Msv></SEPAMAIL_Fichier>")

            EnvironnementTSS.LancerTSSLinker("/integration_sepamail")

            Dim drMissive As DataRow = EnvironnementTSS.Lire("SELECT * FROM SMR_MISSIVE_RECUE", ListeBDD.SE_SMR).Rows.Cast(Of DataRow)().Single()
            Assert.Equal("ack", CStr(drMissive("MSV_TYP")))
            Assert.Equal("BNPAFRPP", CStr(drMissive("SND_BIC")))
            ' Received missives are stored in the A_TRAITER state, and the file is archived as
            ' statements are.
            Assert.Equal("A_TRAITER", CStr(drMissive("ETAT")))
            Assert.True(File.Exists(Path.Combine(env.strAFB, "ARCHIVES", "MISSIVES.XML")))
        End Using
    End Sub

    <Fact>
    Public Sub Conversion_operations_cfonb_passe_les_operations_et_les_emetteurs_en_SEPA_et_ouvre_SCT_au_profil()
        Using env As New EnvironnementTSS()
            Dim intDosCode As Integer = env.CreerCompte()
            ' The account has a GTVW emitter and an EBICS operation in the cfonb160 format, which
            ' together give the job something to convert.
            EnvironnementTSS.Executer("INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE, DOS_EMETTEUR) VALUES (@P1, 'GTVW', '123456')", ListeBDD.SE_SOCW, intDosCode)
            EnvironnementTSS.Executer("INSERT INTO SERVEUR (NOM_SERVEUR, TYPE_SERVEUR) VALUES ('BANQUE', 'EBICS')", ListeBDD.SE_ETEW)
            EnvironnementTSS.Executer("INSERT INTO OPERATION (ID_SERVEUR, TYPE_SERVEUR, NOM_OPERATION, NOM_FICHIER, SENS_TRANSFERT) VALUES (1, 'EBICS', 'VIREMENTS', @P1, 'A')", ListeBDD.SE_ETEW, Path.Combine(env.strRemises, "vir.dct"))
            EnvironnementTSS.Executer("INSERT INTO OPE_EBICS (ID_OPERATION, ORDER_TYPE, FILE_FORMAT) VALUES (1, 'FUL', 'pain.xxx.cfonb160.dct')", ListeBDD.SE_ETEW)

            EnvironnementTSS.LancerTSSLinker("/conversion_operations_cfonb")

            Dim dtOperations As DataTable = EnvironnementTSS.Lire("SELECT NOM_OPERATION, NOM_FICHIER, FILE_FORMAT FROM OPERATION INNER JOIN OPE_EBICS ON OPERATION.ID_OPERATION = OPE_EBICS.ID_OPERATION ORDER BY OPERATION.ID_OPERATION", ListeBDD.SE_ETEW)
            ' The conversion keeps the original operation and adds two more, with names suffixed
            ' _SCT and _ERR.
            Assert.Equal({"VIREMENTS", "VIREMENTS_SCT", "VIREMENTS_ERR"}, dtOperations.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray())
            ' The new operation's file is the original path with ".sct" appended, in upper case.
            ' Its format is the SEPA credit transfer one.
            Assert.Equal((Path.Combine(env.strRemises, "vir.dct") & ".sct").ToUpper(), CStr(dtOperations.Rows(1)(1)))
            Assert.Equal("pain.001.001.02.sct", CStr(dtOperations.Rows(1)(2)))
            Assert.Equal(1, EnvironnementTSS.Lire("SELECT * FROM NO_EMETTEUR WHERE APPL_CODE = 'SCT'", ListeBDD.SE_SOCW).Rows.Count)
            ' The IBAN is built from the account's bank, branch, number and RIB key: FR, the check
            ' digits, then 30002 00550 0000157841Z 25.
            Dim strIban As String = CStr(EnvironnementTSS.Lire("SELECT DOS_IBAN FROM DOMICILIATION_SOCIETE", ListeBDD.SE_SOCW).Rows(0)(0))
            Assert.StartsWith("FR", strIban)
            Assert.EndsWith("30002005500000157841Z25", strIban)
            ' Moving the first four characters to the end and taking the remainder modulo 97 must
            ' give 1 for a valid IBAN.
            Assert.Equal(1, Modulo97(strIban.Substring(4) & strIban.Substring(0, 4)))

            ' Clearing the collection makes Deserialize reload Config.XML from disk. The check
            ' then sees what the job saved, not what is in memory.
            ConfigXMLSe.PROFILSCollection = Nothing
            Assert.True(ConfigXMLSe.Deserialize(Nothing, False))
            ' The profile's SCT right was "non" when EnvironnementTSS was created. The job opened
            ' it to "oui".
            Assert.Equal("oui", TurboDLL.General.DeCrypter(ConfigXMLSe.PROFILSCollection(0).AUTORISATIONSCollection(0).ACCES_SCT))
        End Using
    End Sub

    ''' <summary>The remainder modulo 97 of an IBAN turned round, letters as numbers (A = 10).</summary>
    Private Shared Function Modulo97(ByVal strValeur As String) As Integer
        Dim intReste As Integer = 0
        For Each c As Char In strValeur
            ' A letter becomes its two-digit number: AscW("A") − 55 = 10, and Z gives 35. Digits
            ' stay as they are.
            For Each chiffre As Char In If(Char.IsLetter(c), (AscW(c) - 55).ToString(), c.ToString())
                ' Folding digit by digit keeps the running remainder below 97, so a 27-character
                ' IBAN never overflows an Integer. For example, remainder 50 followed by digit 3
                ' gives 503 Mod 97 = 18.
                intReste = (intReste * 10 + (AscW(chiffre) - 48)) Mod 97
            Next
        Next
        Return intReste
    End Function

    <Fact>
    Public Sub Statistic_envoie_les_statistiques_des_jeux_de_bases()
        Using env As New EnvironnementTSS()
            env.CreerCompte()

            ' PreparerSuite is not called here, so no suite is enrolled.
            EnvironnementTSS.LancerTSSLinker("/statistic")

            ' The statistics job sends exactly one message. Its Nb_Comptes is the single account
            ' made by CreerCompte, and it reports SUITE_PIPO as the suite id.
            Dim recu As ServeurTSS.MessageRecu = env.Serveur.Etat.Recus.Single()
            Assert.Equal("STATISTIQUES", recu.Type)
            Dim statistiques As XElement = XDocument.Load(recu.Fichier).Root
            Assert.Equal("1", statistiques.Descendants("Nb_Comptes").Single().Value)
            Assert.Equal("SUITE_PIPO", statistiques.Descendants("Id_Suite").Single().Value)
        End Using
    End Sub

    <Fact>
    Public Sub Sans_numero_de_serie_la_synchronisation_ne_depasse_pas_les_verrous()
        Using env As New EnvironnementTSS()
            env.PreparerSuite()
            File.WriteAllText(Path.Combine(env.strRemises, "VIR1.SCT"), "<Document/>")

            ' Config.XML holds no serial: Main reads the rights of the serial again and TSS stays closed.
            EnvironnementTSS.LancerTSSLinker()

            ' Nothing reaches the server. The TSS right that PreparerSuite set to True is reset to
            ' False by Main.
            Assert.Empty(env.Serveur.Etat.Recus)
            Assert.Contains("IdSuite = SUITE_PIPO", env.Rapport())
            Assert.False(AccesModules.AccesModule.NumeroSerie.TSS)
        End Using
    End Sub

    <Fact>
    Public Sub Reponse_qui_n_est_pas_signee_par_le_serveur_TSS_refusee()
        Using env As New EnvironnementTSS()
            env.PreparerSuite()
            ' Stores the public half of a freshly generated key as the TSS server's key. Replies
            ' signed with the server's real key then fail the check.
            Using autreCle As New Security.Cryptography.RSACryptoServiceProvider(1024)
                EnvironnementTSS.Executer("UPDATE AUTH_SEV2 SET CLE_TSS = @P1", ListeBDD.TSS, autreCle.ToXmlString(False))
            End Using
            gstrId = RecupererID()

            ' Both server calls return False instead of accepting the unverified replies.
            Assert.False(TSSLinker.General.RecuperationFluxEtValidation(New List(Of Order_Id), New List(Of Tss_Xml)))
            Assert.False(SynchronisationVALNOTRA())
        End Using
    End Sub

    <Fact>
    Public Sub Conversion_operations_cfonb_compte_le_compte_migre_qui_a_deja_son_IBAN()
        Using env As New EnvironnementTSS()
            Dim intDosCode As Integer = env.CreerCompte()
            EnvironnementTSS.Executer("INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE, DOS_EMETTEUR) VALUES (@P1, 'GTVW', '123456')", ListeBDD.SE_SOCW, intDosCode)
            ' This account already has its IBAN, so no IBAN needs to be computed.
            EnvironnementTSS.Executer("UPDATE DOMICILIATION_SOCIETE SET DOS_IBAN = 'FR7630002005500000157841Z25' WHERE DOS_CODE = @P1", ListeBDD.SE_SOCW, intDosCode)

            EnvironnementTSS.LancerTSSLinker("/conversion_operations_cfonb")

            ' An SCT emitter is still added, and the account is counted as migrated in the report.
            Assert.Equal(1, EnvironnementTSS.Lire("SELECT * FROM NO_EMETTEUR WHERE APPL_CODE = 'SCT'", ListeBDD.SE_SOCW).Rows.Count)
            Assert.Contains("1 compte émetteur migré en SCT", env.Rapport())
        End Using
    End Sub

End Class
