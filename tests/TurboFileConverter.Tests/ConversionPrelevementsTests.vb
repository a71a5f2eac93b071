''' <summary>
''' Tests the conversion of CFONB 160 direct debit files into pain.008 XML. RemplirPivotCFONB_160
''' fills NewPivot from the file, then ToSDD writes the .SDD output; with automatic creation on, it
''' also adds debtors, accounts and mandates to the SEPA direct-debit database. Each test first sets
''' the General globals it relies on (input path, automatic creation, mandate quota, manual
''' reference rules, offline mode), since both calls read them rather than taking arguments.
''' FichierPrelevementsCfonb160 and Prelevement build the input records. Rapport gathers the pivot
''' report, batch and transaction messages and the error log, for assertions and failure messages.
''' </summary>
Public Class ConversionPrelevementsTests
    Inherits Installation

    ''' <summary>A CFONB 160 file of direct debits (code 08): one batch of the issuer 654321, the debits given (else one of 50.00).</summary>
    Private Function FichierPrelevementsCfonb160(ByVal ParamArray prelevements() As String) As String
        ' With no debit given, the batch holds one debit from DEBITEUR UN.
        If prelevements.Length = 0 Then prelevements = {Prelevement("DEBITEUR UN", "00002", "00098765432")}
        ' The batch is a 03 header record, then the debits in the order given, then an 08 total
        ' record of 0000000000005000, which is 50.00 in cents.
        Return Fichier("PRE160.TXT",
            {Enregistrement(160, 1, "0308", 13, "654321", 26, "15015", 31, "SOCIETE CREANCIERE", 55, "PRE0001", 80, "E", 87, "00001", 92, "00012345678", 150, BANQUE_EMETTEUR)}.Concat(prelevements).Concat(
            {Enregistrement(160, 1, "0808", 13, "654321", 103, "0000000000005000")}).ToArray())
    End Function

    ''' <summary>A debit record (06, code 08) of 50.00 from an account of the beneficiary's bank: its branch and number.</summary>
    Private Shared Function Prelevement(ByVal strNom As String, ByVal strGuichet As String, ByVal strCompte As String) As String
        ' The debit reference is PRE plus the last nine characters of the account: 00098765432
        ' gives PRE098765432, the reference that the offline test finds in its obsolete-mandate
        ' message.
        Return Enregistrement(160, 1, "0608", 13, "654321", 19, "PRE" & Right(strCompte, 9), 31, strNom, 55, "AGENCE UN", 87, strGuichet, 92, strCompte, 103, "0000000000005000", 119, "ABONNEMENT", 150, BANQUE_BENEFICIAIRE)
    End Function

    Private Function Rapport() As String
        ' Report lines come first, then one R: line per batch and one T: line per transaction,
        ' each joining its messages with |.
        Dim s As String = String.Join(vbLf, NewPivot.Rapport.Select(Function(e) e.Contenu))
        ' The batches are walked only when a pivot file exists.
        If NewPivot.FichierPivot IsNot Nothing Then
            For Each r As Remise In NewPivot.FichierPivot.ListOfRemise
                s &= vbLf & "R:" & String.Join("|", r.Messages)
                For Each t As TransactionInformation In r.ListOfTransaction
                    s &= vbLf & "T:" & String.Join("|", t.Messages)
                Next
            Next
        End If
        ' Carriage returns are stripped so that the log joins the LF-separated text.
        If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "log", "SEv2Erreur.log")) Then s &= vbLf & File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "log", "SEv2Erreur.log")).Replace(vbCr, "")
        Return s
    End Function

    <Fact>
    Public Sub ConversionCFONB160_Prelevements_AvecCreationCompteAuto_FichierPain008EtMandatCree()
        Dim strFichier As String = FichierPrelevementsCfonb160()
        General.gstrFileFrom = strFichier
        General.gblnCreationCompteAuto = True

        Dim ft As General.FormatDeFichierEnEntree = Pivot.GetFileType(strFichier)
        NewPivot.RemplirPivotCFONB_160(strFichier, ft)
        NewPivot.ToSDD(strFichier & ".SDD")

        Assert.True(File.Exists(strFichier & ".SDD"), Rapport())
        Dim doc As New XmlDocument()
        doc.Load(strFichier & ".SDD")
        Dim ns As New XmlNamespaceManager(doc.NameTable)
        ns.AddNamespace("p", "urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")
        ' The amount is parsed in the invariant culture because the XML writes a decimal point;
        ' 5000 in the input is 50.00.
        Assert.Equal(50D, Decimal.Parse(doc.SelectSingleNode("//p:DrctDbtTxInf/p:InstdAmt", ns).InnerText, Globalization.CultureInfo.InvariantCulture))
        Dim strRum As String = doc.SelectSingleNode("//p:DrctDbtTxInf/p:DrctDbtTx/p:MndtRltdInf/p:MndtId", ns).InnerText
        ' The field is read without a condition, which relies on the conversion having created the
        ' only mandate in the table, with the same reference as in the XML.
        Assert.Equal(strRum, TransformeCStr(RecupererDonneeChamp(ModuleSEPADebitDirect.BDD, "MANDAT", "MANDAT_REF")))
        ' Automatic creation also records an SDD issuer number, which is expected to start with
        ' FR.
        Assert.Equal("FR", Left(TransformeCStr(RecupererDonneeChamp(ModuleSociete.BDD, "NO_EMETTEUR", "DOS_EMETTEUR", "APPL_CODE = 'SDD'")), 2))
    End Sub

    <Fact>
    Public Sub ConversionCFONB160_Prelevements_LimiteDeMandatsAtteinte_MandatRefuse()
        ' The quota of the licence (accueil.XML, NB_MANDATS) is of one mandate, already used.
        Dim strAccueil As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "accueil.XML")
        File.WriteAllText(strAccueil, "<ACCUEIL><NB_MANDATS>1</NB_MANDATS></ACCUEIL>")
        Try
            ' A mandate of another company and account brings the count to 1, equal to the limit,
            ' before the conversion runs.
            ExecuterRequete("INSERT INTO MANDAT (SOC_CODE, DOD_CODE, MANDAT_REF, ETAT_MANDAT) VALUES (99, 99, 'AUTRE', 'RCUR')", ModuleSEPADebitDirect.BDD, False)
            Dim strFichier As String = FichierPrelevementsCfonb160()
            General.gstrFileFrom = strFichier
            General.gblnCreationCompteAuto = True
            ' The limit and the current count are loaded into the globals that the conversion
            ' checks, before it runs.
            General.gintLimitMandat = Acceuil.GetLimiteMandat
            General.gintNbMandat = TransformeCInt(RecupererDonneesDataRow("SELECT COUNT(ID_MANDAT) FROM MANDAT", ModuleSEPADebitDirect.BDD)(0))

            NewPivot.RemplirPivotCFONB_160(strFichier, Pivot.GetFileType(strFichier))
            NewPivot.ToSDD(strFichier & ".SDD")

            ' The refusal shows as a message on the first transaction of the first batch, and the
            ' test goes on to check the database.
            Assert.Contains("Limite de nombre de mandats atteintes.", NewPivot.FichierPivot.ListOfRemise(0).ListOfTransaction(0).Messages)
            ' The mandate count stays at 1, and with the only debit refused no .SDD file is
            ' written.
            Assert.Equal(1, TransformeCInt(RecupererDonneesDataRow("SELECT COUNT(ID_MANDAT) FROM MANDAT", ModuleSEPADebitDirect.BDD)(0)))
            Assert.False(File.Exists(strFichier & ".SDD"))
        Finally
            ' The file is removed even on failure, so that later tests do not see the quota.
            File.Delete(strAccueil)
        End Try
    End Sub

    <Fact>
    Public Sub ConversionCFONB160_Prelevements_ReferenceMandatPersonnalisee_AnneeSurDeuxCaracteres()
        ' The user's rules (PARAM_DIVERS CONVERSION_EXTERNE): "RUM", the year on 2 characters, the increment.
        General.gblnReferenceMandatManuelle = True
        General.gRefMandatManuelle = New TurboDLL.General.ReferenceMandatManuelle()
        ' The rules apply in order: the literal RUM, the year on two digits, then an increment.
        ' The first mandate here gets RUM, the two-digit year and 000001.
        General.gRefMandatManuelle.ReglesCreation.Add(New TurboDLL.General.RegleCreation("RUM"))
        General.gRefMandatManuelle.ReglesCreation.Add(New TurboDLL.General.RegleCreation(TurboDLL.General.RegleCreation.SelectionPredefinie.AnneeCourte))
        General.gRefMandatManuelle.ReglesCreation.Add(New TurboDLL.General.RegleCreation(TurboDLL.General.RegleCreation.SelectionPredefinie.Increment))
        Dim strFichier As String = FichierPrelevementsCfonb160()
        General.gstrFileFrom = strFichier
        General.gblnCreationCompteAuto = True

        NewPivot.RemplirPivotCFONB_160(strFichier, Pivot.GetFileType(strFichier))
        NewPivot.ToSDD(strFichier & ".SDD")

        ' The increment is six digits wide and starts at 1 for the first mandate created.
        Assert.Equal("RUM" & Now.ToString("yy") & "000001", TransformeCStr(RecupererDonneeChamp(ModuleSEPADebitDirect.BDD, "MANDAT", "MANDAT_REF")))
    End Sub

    ''' <summary>
    ''' Converts one file a state, each with the debit of DEBITEUR UN, under the user's rules: the
    ''' reference is the debit's reference (columns 19 to 30 of the 06 record), the state of the
    ''' mandate the letter of column 80 (F, R or L). The first file creates the mandate; the last
    ''' file is returned.
    ''' </summary>
    Private Function ConversionsAvecEtatsDuMandat(ByVal ParamArray strEtats() As String) As String
        General.gblnReferenceMandatManuelle = True
        General.gRefMandatManuelle = New TurboDLL.General.ReferenceMandatManuelle()
        General.gRefMandatManuelle.ReglesCreation.Add(New TurboDLL.General.RegleCreation(19, 30, False, 6))
        General.gRefMandatManuelle.IndicateurEtat = New TurboDLL.General.ReferenceMandatManuelle.LectureColonneMandat(True, 80, 6, 1)
        General.gblnCreationCompteAuto = True
        ' Nothing is returned when no state is given.
        Dim strFichier As String = Nothing
        For Each strEtat As String In strEtats
            Dim strPrelevement As String = Prelevement("DEBITEUR UN", "00002", "00098765432")
            ' Mid used as a statement overwrites one character in place, at the 1-based column 80
            ' of the debit record.
            Mid(strPrelevement, 80, 1) = strEtat
            strFichier = FichierPrelevementsCfonb160(strPrelevement)
            ' Removing the previous output makes the caller's existence check concern the last
            ' conversion only.
            File.Delete(strFichier & ".SDD")
            ' A new Pivot per file keeps batches and messages from carrying over, while the
            ' mandate created by the first file stays in the database for the next one.
            General.NewPivot = New Pivot
            General.gstrFileFrom = strFichier
            NewPivot.RemplirPivotCFONB_160(strFichier, Pivot.GetFileType(strFichier))
            NewPivot.ToSDD(strFichier & ".SDD")
        Next
        Return strFichier
    End Function

    <Fact>
    Public Sub ConversionCFONB160_Prelevements_ReferenceMandatPersonnalisee_MandatDitFinalDansLeFichier_EnvoyeEnFNAL()
        ' A first file (R) creates the recurrent mandate, the second one (L) gives its last debit.
        Dim strFichier As String = ConversionsAvecEtatsDuMandat("R", "L")

        Assert.True(File.Exists(strFichier & ".SDD"), Rapport())
        Dim doc As New XmlDocument()
        doc.Load(strFichier & ".SDD")
        Dim ns As New XmlNamespaceManager(doc.NameTable)
        ns.AddNamespace("p", "urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")
        ' The L column turns the debit on the existing mandate into a FNAL sequence, and the
        ' mandate is then marked terminated.
        Assert.Equal("FNAL", doc.SelectSingleNode("//p:PmtInf/p:PmtTpInf/p:SeqTp", ns).InnerText)
        Assert.True(CBool(RecupererDonneeChamp(ModuleSEPADebitDirect.BDD, "MANDAT", "MANDAT_TERMINE")), Rapport())
    End Sub

    <Fact>
    Public Sub ConversionCFONB160_Prelevements_ReferenceMandatPersonnalisee_PremierPuisRecurrent_MandatNonTermine()
        ' The first debit (F) creates the mandate, the second one is recurrent (R).
        ConversionsAvecEtatsDuMandat("F", "R")

        ' A recurrent debit after the first leaves the mandate open.
        Assert.False(CBool(RecupererDonneeChamp(ModuleSEPADebitDirect.BDD, "MANDAT", "MANDAT_TERMINE")), Rapport())
    End Sub

    <Fact>
    Public Sub ConversionCFONB160_Prelevements_ReferenceMandatPersonnaliseeSansAcces_DeuxPrelevementsDitsFinals_LeSecondSurUnMandatObsolete()
        ' Offline (the mandates in memory), two debits of one new mandate, each said final (L): the
        ' first creates the debtor, its account and the mandate terminated, so the second finds it
        ' obsolete, as with the base.
        General.gblnModeSansAcces = True
        Try
            Dim strPrelevement As String = Prelevement("DEBITEUR UN", "00002", "00098765432")
            ' Both debits come from this one record, so they share the reference PRE098765432 and
            ' the state L.
            Mid(strPrelevement, 80, 1) = "L"
            General.gblnReferenceMandatManuelle = True
            General.gRefMandatManuelle = New TurboDLL.General.ReferenceMandatManuelle()
            General.gRefMandatManuelle.ReglesCreation.Add(New TurboDLL.General.RegleCreation(19, 30, False, 6))
            General.gRefMandatManuelle.IndicateurEtat = New TurboDLL.General.ReferenceMandatManuelle.LectureColonneMandat(True, 80, 6, 1)
            General.gblnCreationCompteAuto = True
            Dim strFichier As String = FichierPrelevementsCfonb160(strPrelevement, strPrelevement)
            General.gstrFileFrom = strFichier

            NewPivot.RemplirPivotCFONB_160(strFichier, Pivot.GetFileType(strFichier))
            NewPivot.ToSDD(strFichier & ".SDD")

            ' The second debit is refused with the obsolete message naming the reference built
            ' from the account.
            Assert.True(Rapport().Contains("Le mandat 'PRE098765432' est obsolète."), Rapport())
            Assert.True(CBool(RecupererDonneeChamp(ModuleSEPADebitDirect.BDD, "MANDAT", "MANDAT_TERMINE")), Rapport())
        Finally
            ' Offline mode is switched off even on failure, since it is a shared global.
            General.gblnModeSansAcces = False
        End Try
    End Sub

    <Fact>
    Public Sub ConversionCFONB160_Prelevements_DeuxMandatsCrees_RapportLesCompte()
        ' Two debtors with different branches and accounts give two references, PRE098765432 and
        ' PRE222222222.
        Dim strFichier As String = FichierPrelevementsCfonb160(Prelevement("DEBITEUR UN", "00002", "00098765432"), Prelevement("DEBITEUR DEUX", "00011", "22222222222"))
        General.gstrFileFrom = strFichier
        General.gblnCreationCompteAuto = True

        NewPivot.RemplirPivotCFONB_160(strFichier, Pivot.GetFileType(strFichier))
        NewPivot.ToSDD(strFichier & ".SDD")

        Assert.Equal(2, TransformeCInt(RecupererDonneesDataRow("SELECT COUNT(ID_MANDAT) FROM MANDAT", ModuleSEPADebitDirect.BDD)(0)))
        ' The report counts the mandates created.
        Assert.Contains("2 mandats créés", RapportPivot())
    End Sub

    <Fact>
    Public Sub ConversionCFONB160_Prelevements_PrelevementRejete_FichierERRAvecLeCompteSansLaCleRib()
        ' The quota of mandates is reached: the debit from the account 30003 00011 22222222222 is rejected.
        General.gintLimitMandat = 1 : General.gintNbMandat = 1
        Dim strFichier As String = FichierPrelevementsCfonb160(Prelevement("DEBITEUR DEUX", "00011", "22222222222"))
        General.gstrFileFrom = strFichier
        General.gblnCreationCompteAuto = True
        ' The rejected debits are written to this path.
        General.gstrFileErr = Path.Combine(strDossier, "PRE160.ERR")

        NewPivot.RemplirPivotCFONB_160(strFichier, Pivot.GetFileType(strFichier))
        NewPivot.ToSDD(strFichier & ".SDD")

        ' The ERR file keeps the rejected 06 record, and exactly one such line is expected.
        Dim strLigne As String = File.ReadAllLines(General.gstrFileErr).Single(Function(l) l.StartsWith("06"))
        ' Mid is 1-based: the name is in columns 31 to 54, the branch in 87 to 91 and the account
        ' in 92 to 102, eleven characters with nothing after them.
        Assert.Equal("DEBITEUR DEUX", Mid(strLigne, 31, 24).Trim())
        Assert.Equal("00011", Mid(strLigne, 87, 5))
        Assert.Equal("22222222222", Mid(strLigne, 92, 11))
    End Sub

    <Fact>
    Public Sub ConversionCFONB160_Prelevements_DebiteurExistantSansCompte_CompteAjouteSansSecondDebiteur()
        ' A debtor whose code and name are DEBITEUR UN already exists, with no account.
        ExecuterRequete("INSERT INTO DESTINATAIRE (DEST_CODE, DEST_RS, DEST_CODEPAYS) VALUES ('DEBITEUR UN', 'DEBITEUR UN', 'FR')", ModuleSEPADebitDirect.BDD, False)
        Dim strFichier As String = FichierPrelevementsCfonb160()
        General.gstrFileFrom = strFichier
        General.gblnCreationCompteAuto = True

        NewPivot.RemplirPivotCFONB_160(strFichier, Pivot.GetFileType(strFichier))
        NewPivot.ToSDD(strFichier & ".SDD")

        ' The conversion reuses that debtor instead of adding a second one, and adds just one
        ' account row.
        Assert.Equal(1, TransformeCInt(RecupererDonneesDataRow("SELECT COUNT(ID_DEST) FROM DESTINATAIRE WHERE DEST_CODE = 'DEBITEUR UN'", ModuleSEPADebitDirect.BDD)(0)))
        Assert.Equal(1, TransformeCInt(RecupererDonneesDataRow("SELECT COUNT(DOD_CODE) FROM DOMICILIATION_DESTINATAIRE", ModuleSEPADebitDirect.BDD)(0)))
    End Sub

End Class
