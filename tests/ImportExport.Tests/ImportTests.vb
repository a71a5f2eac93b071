''' <summary>Job 2: one file of each kind the importer recognises, imported from FormImport.</summary>
Public Class ImportTests


    <Fact>
    Public Sub ImporterDesEffets_CSV()
        ' The install gives a fresh data folder with one company and one account, in the fr-FR
        ' culture; leaving the Using block closes the bases, restores the process's arguments and
        ' culture and deletes the whole temporary folder.
        Using inst As New Installation()
            ' Fichier writes the header then each line in code page 1252, each followed by CRLF;
            ' the RIB 30001007941234567890185 splits into 30001, 00794, 12345678901 and 85, the
            ' bank, branch, account and key of the account the install creates.
            Dim f As String = inst.Fichier("effets.csv",
                "CLI_CODE;EFF_RS;EFF_AD1;EFF_CP;EFF_VILLE;EFF_RIB;EFF_MONTANT;EFF_CREATION;EFF_ECHEANCE",
                "DUPONT;DUPONT SA;1 RUE DU PORT;44000;NANTES;30001007941234567890185;125,50;01/03/2024;31/03/2024")
            Dim r As Repondeur = ImporterUnFichier(inst, "Portefeuille", "radEffets", f)
            ' The import report window among the windows of the run shows the import went through
            ' to its report.
            Assert.Contains("FormRapportImportation", r.Fenetres)
            Dim eff As DataTable = inst.Lire("SE_PtfW.accdb", "SELECT CLI_CODE, EFF_MONTANT, EFF_CB, EFF_CG, EFF_COMPTE, EFF_CLERIB, SOC_CODE FROM EFFET")
            Assert.Equal(1, eff.Rows.Count)
            Assert.Equal("DUPONT", eff.Rows(0)("CLI_CODE"))
            ' Under the fr-FR culture the install sets, "125,50" is read with a decimal comma and
            ' gives 125.5.
            Assert.Equal(125.5D, CDec(eff.Rows(0)("EFF_MONTANT")))
            ' SocCode is the highest SOC_CODE once the install has inserted its single company, so
            ' the effect is filed under that company.
            Assert.Equal(inst.SocCode, CInt(eff.Rows(0)("SOC_CODE")))
            ' The effect's RIB also gives its client one bank account.
            Assert.Equal(1, CInt(inst.Valeur("SE_PtfW.accdb", "SELECT COUNT(*) FROM DOMICILIATION_CLIENT")))
            ' The report is read in code page 1252 so that the accented "ajoutés" matches.
            Assert.Contains("Nombre d'effets ajoutés:1#", File.ReadAllText(inst.Rapport, Text.Encoding.GetEncoding(1252)))
        End Using
    End Sub

    <Fact>
    Public Sub ImporterDesVirements_CSV()
        Using inst As New Installation()
            Dim f As String = inst.Fichier("virements.csv",
                "BENEF_CODE;VIR_RS;VIR_AD1;VIR_CP;VIR_VILLE;VIR_RIB;VIR_MONTANT;VIR_LIBELLE;VIR_EXECUTION",
                "MARTIN;MARTIN SARL;2 AV DU MAINE;75014;PARIS;30001007941234567890185;300,00;LOYER MARS;15/03/2024")
            Dim r As Repondeur = ImporterUnFichier(inst, "Virements", "radVirements", f)
            Assert.Contains("FormRapportImportation", r.Fenetres)
            Dim vir As DataTable = inst.Lire("SE_VIRW.accdb", "SELECT BENEF_CODE, VIR_MONTANT, SOC_CODE FROM VIREMENT")
            Assert.Equal(1, vir.Rows.Count)
            Assert.Equal("MARTIN", vir.Rows(0)("BENEF_CODE"))
            ' "300,00" gives 300 under the French culture.
            Assert.Equal(300D, CDec(vir.Rows(0)("VIR_MONTANT")))
        End Using
    End Sub

    <Fact>
    Public Sub ImporterDesVirementsInternationaux_CSV()
        Using inst As New Installation()
            ' The header has 29 columns; the JONES line ends with a 30th, empty field, and the two
            ' SMITH lines differ only in BIC, amount, reference and first motive.
            Dim f As String = inst.Fichier("virint.csv",
                "BENEF_CODE;VIR_RS;VIR_AD1;VIR_AD2;VIR_AD3;VIR_BENEF_CODEPAYS;VIR_IDNAT;VIR_TEL;VIR_IBAN;VIR_TYPE;VIR_AGENCE;VIR_BQE_BIC;VIR_BQE_NOM;VIR_BQE_AD1;VIR_BQE_AD2;VIR_BQE_AD3;VIR_BQE_CODEPAYS;VIR_MONTANT;VIR_DEVISE;VIR_REF_OPE;VIR_CODEPAYS_BDF;VIR_MOTIF1;VIR_MOTIF2;VIR_MOTIF3;VIR_MOTIF4;VIR_ECO;VIR_FRAIS;VIR_MODE_REG;VIR_EXECUTION",
                "JONES;JONES LTD;2 HIGH STREET;;LONDON;GB;;;GB29NWBK60161331926819;;NATWEST;NWBKGB2L;NATWEST;;;;GB;500,00;GBP;REF0;GB;FACTURE 11;;;;;;;15/03/2024;",
                "SMITH;SMITH LTD;1 HIGH STREET;;LONDON;GB;;;GB29NWBK60161331926819;;NATWEST;NWBKGB2L;NATWEST;;;;GB;1000,00;GBP;REF1;GB;FACTURE 12;;;;;;;15/03/2024",
                "SMITH;SMITH LTD;1 HIGH STREET;;LONDON;GB;;;GB29NWBK60161331926819;;NATWEST;NWBKGB22;NATWEST;;;;GB;200,00;GBP;REF2;GB;FACTURE 13;;;;;;;15/03/2024")
            Dim r As Repondeur = ImporterUnFichier(inst, "VirEurInt", "radVirEur", f)
            Assert.Contains("FormRapportImportation", r.Fenetres)
            ' The line with one semicolon too many is rejected alone; the second transfer to the
            ' same beneficiary and agency, under another BIC, is imported too.
            Dim vir As DataTable = inst.Lire("SE_VIRINTW.accdb", "SELECT BENEF_CODE, VIR_MONTANT, VIR_DEVISE FROM VIREMENT ORDER BY VIR_MONTANT")
            ' Of the three lines only the two SMITH ones reach the base; the JONES one, at 500, is
            ' absent.
            Assert.Equal(2, vir.Rows.Count)
            ' Ordering by amount puts the 200 transfer first, whatever order the rows were
            ' inserted in.
            Assert.Equal("SMITH", vir.Rows(0)("BENEF_CODE"))
            Assert.Equal(200D, CDec(vir.Rows(0)("VIR_MONTANT")))
            Assert.Equal("SMITH", vir.Rows(1)("BENEF_CODE"))
            Assert.Equal(1000D, CDec(vir.Rows(1)("VIR_MONTANT")))
        End Using
    End Sub

    <Fact>
    Public Sub DetectionDuCompteEtDuMontant_VirementsSEPA_pain00100102()
        ' No install is needed here: a GUID file name in the temporary folder keeps this file
        ' apart from any other.
        Dim f As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xml")
        ' One group header with CtrlSum 250.00 and one payment block whose debtor account holds
        ' the expected IBAN; the file has no transaction element.
        File.WriteAllText(f, "<?xml version=""1.0"" encoding=""utf-8""?><Document xmlns=""urn:iso:std:iso:20022:tech:xsd:pain.001.001.02""><pain.001.001.02>" &
            "<GrpHdr><MsgId>M1</MsgId><CreDtTm>2024-03-15T10:00:00</CreDtTm><NbOfTxs>1</NbOfTxs><CtrlSum>250.00</CtrlSum><Grpg>MIXD</Grpg><InitgPty><Nm>SOCIETE</Nm></InitgPty></GrpHdr>" &
            "<PmtInf><PmtMtd>TRF</PmtMtd><ReqdExctnDt>2024-03-15</ReqdExctnDt><Dbtr><Nm>SOCIETE</Nm></Dbtr><DbtrAcct><Id><IBAN>FR7630001007941234567890185</IBAN></Id></DbtrAcct>" &
            "<DbtrAgt><FinInstnId><BIC>BDFEFRPPCCT</BIC></FinInstnId></DbtrAgt></PmtInf></pain.001.001.02></Document>")
        ' The file chosen for the import, as FormImport keeps its name.
        Main.gstrNomFichierSource = Path.GetFileName(f)
        ' The Finally resets the global file name and deletes the file even when an assertion
        ' fails, since the program's globals last as long as the process and a later test would
        ' see them.
        Try
            ' The account detected is the IBAN under DbtrAcct.
            Assert.Equal("FR7630001007941234567890185", ImportExport.General.Detection_Compte_Remise(f))
            ' The total comes out as 250 from the CtrlSum "250.00", written with a decimal point.
            Assert.Equal(250D, ImportExport.General.Detection_Montant_Total(f))
        Finally
            Main.gstrNomFichierSource = String.Empty
            File.Delete(f)
        End Try
    End Sub

    <Fact>
    Public Sub ImporterDesPrelevementsAVP_CSV()
        Using inst As New Installation()
            Dim f As String = inst.Fichier("avp.csv",
                "DEST_CODE;PRE_RS;PRE_AD1;PRE_AD2;PRE_CP;PRE_VILLE;PRE_TEL;PRE_RIB;PRE_AGENCE;PRE_MONTANT;PRE_MONNAIE;PRE_LIBELLE;PRE_REF;PRE_EXECUTION",
                "DURAND;DURAND JEAN;3 RUE HAUTE;;35000;RENNES;;30001007941234567890185;AGENCE RENNES;45,00;E;COTISATION;REF42;15/03/2024")
            Dim r As Repondeur = ImporterUnFichier(inst, "Prélèvements", "radPrelevements", f)
            Assert.Contains("FormRapportImportation", r.Fenetres)
            Dim pre As DataTable = inst.Lire("SE_PREW.accdb", "SELECT * FROM PRELEVEMENT")
            Assert.Equal(1, pre.Rows.Count)
            ' "45,00" gives 45 under the French culture.
            Assert.Equal(45D, CDec(pre.Rows(0)("PRE_MONTANT")))
        End Using
    End Sub

    <Fact>
    Public Sub ImporterDesVirementsSCT_CSV()
        Using inst As New Installation()
            Dim f As String = inst.Fichier("sct.csv",
                "BENEF_CODE;CT_RS;CT_AD1;CT_AD2;CT_BENEF_MAIL;CT_BENEF_REF;CT_BENEF_CODEPAYS;CT_IBAN;CT_AGENCE;CT_BQE_BIC;CT_BQE_NOM;CT_BQE_CODEPAYS;CT_MONTANT;CT_EXECUTION;CT_REF_ID;CT_CODEPAYS_BDF;CT_RI;CT_ECO;BENEF_REPERE;BENEF_MONTANT;BENEF_DEVISE;BENEF_RI;BENEF_REF_ID;BENEF_ECO;BENEF_CODEPAYS_BDF",
                "LEROY;LEROY SAS;4 PLACE VERTE;;;;FR;FR7630001007941234567890185;AGENCE;BDFEFRPPCCT;BANQUE DE FRANCE;FR;250,00;15/03/2024;FACT-7;;FACTURE 7;;;;;;;;")
            Dim r As Repondeur = ImporterUnFichier(inst, "SCT", "radVirSCT", f)
            Assert.Contains("FormRapportImportation", r.Fenetres)
            Dim ct As DataTable = inst.Lire("SE_SEPA_CT.accdb", "SELECT * FROM CREDIT_TRANSFERT")
            Assert.Equal(1, ct.Rows.Count)
            ' "250,00" in CT_MONTANT, the thirteenth field, gives 250.
            Assert.Equal(250D, CDec(ct.Rows(0)("CT_MONTANT")))
        End Using
    End Sub

    ''' <summary>
    ''' Fourteen columns, in the order every entries line of these tests follows.
    ''' </summary>
    Private Const ENTETE_ECRITURES As String = "ECR_DATEVAL;ECR_DATEOPE;ECR_MONTANT_TRANSMIS;ECR_DEVISE_TRANSMISE;ECR_MONTANT_ORIGINE;ECR_RIB;ECR_LIBELLE;ECR_REF;ECR_NUMPIECE;ECR_CODEOPE;ECR_OPE_INTERNE;ECR_MOTIF_REJET;ECR_EXO;ECR_COMPL"

    <Fact>
    Public Sub ImporterDesEcritures_CSV()
        Using inst As New Installation()
            ' The line fills ten fields and leaves the last four empty; its RIB is the install's
            ' account.
            Dim f As String = inst.Fichier("ecritures.csv", ENTETE_ECRITURES,
                "04/03/2024;01/03/2024;-80,25;EUR;-80,25;30001007941234567890185;PRLV EDF;EDF123;0000001;01;;;;")
            ' Nothing as the option: the Ecritures tab is imported without picking an option
            ' button.
            Dim r As Repondeur = ImporterUnFichier(inst, "Ecritures", Nothing, f)
            Assert.Contains("FormRapportImportation", r.Fenetres)
            Dim ecr As DataTable = inst.Lire("SE_RELW.accdb", "SELECT * FROM ECRITURE")
            Assert.Equal(1, ecr.Rows.Count)
            ' The entry is attached to DosCode, the account whose bank, branch, account number and
            ' key the line's RIB carries.
            Assert.Equal(inst.DosCode, CInt(ecr.Rows(0)("DOS_CODE")))
        End Using
    End Sub

    <Fact>
    Public Sub ImporterDesSocietesEtComptesEmetteurs_CSV()
        Using inst As New Installation()
            ' One company and one account: the flags OUI, NON, NON fill SCT_ACTIVE,
            ' PORTEFEUILLE_ACTIVE and VIRINT_ACTIVE, and its ICS goes in DOS_ICS_B2C.
            Dim f As String = inst.Fichier("societes.csv",
                "SOC_NOM;SOC_AD1;SOC_AD2;SOC_CP;SOC_VILLE;SOC_SIRET;DOS_SIEGE;DOS_INTITULE;DOS_DEVISE;DOS_NB_DECIMALE;DOS_SOLDE_INI;DOS_IBAN;DOS_BIC;DOS_ICS_B2C;DOS_ICS_B2B;SCT_ACTIVE;PORTEFEUILLE_ACTIVE;VIRINT_ACTIVE",
                "FILIALE NORD;1 RUE NATIONALE;;59000;LILLE;;;COMPTE NORD;EUR;2;0;FR7630001007941234567890185;BDFEFRPPCCT;FR72ZZZ123456;;OUI;NON;NON")
            Dim r As Repondeur = ImporterUnFichier(inst, "SOC_COMPTES_EMETTEURS", Nothing, f)
            Assert.Contains("FormRapportImportation", r.Fenetres)
            ' Counting by name checks that the new company was added beside the install's own, and
            ' the next count checks its account.
            Assert.Equal(1, CInt(inst.Valeur("SE_SOCW.accdb", "SELECT COUNT(*) FROM SOCIETE WHERE SOC_NOM = 'FILIALE NORD'")))
            Assert.Equal(1, CInt(inst.Valeur("SE_SOCW.accdb", "SELECT COUNT(*) FROM DOMICILIATION_SOCIETE WHERE DOS_INTITULE = 'COMPTE NORD'")))
        End Using
    End Sub

    <Fact>
    Public Sub ImporterDesDemandesDeReglementSEPAmail_CSV()
        Using inst As New Installation()
            Dim f As String = inst.Fichier("smr.csv",
                "DEST_CODE;DEST_RS;DEST_CODEPAYS;DOD_IBAN;BQE_BIC;DRE_MONTANT;DRE_RI;DRE_REF_ID;DRE_DATE_EXECUTION;DRE_DATE_EXPIRATION",
                "BERNARD;BERNARD SA;FR;FR7630001007941234567890185;BDFEFRPPCCT;99,90;FACTURE 9;REF9;15/03/2024;30/03/2024")
            Dim r As Repondeur = ImporterUnFichier(inst, "XTP_SMR", "chkSMRDemandesReglement", f)
            Assert.Contains("FormRapportImportation", r.Fenetres)
            Dim dre As DataTable = inst.Lire("SE_SMR.accdb", "SELECT * FROM DEMANDE_REGLEMENT")
            ' The one line, with amount "99,90" and execution and expiry dates, gives one row.
            Assert.Equal(1, dre.Rows.Count)
        End Using
    End Sub

    ''' <summary>
    ''' Thirty-eight columns; LigneSDD fills them in this order.
    ''' </summary>
    Private Const ENTETE_SDD As String = "DEST_CODE;DD_RS;DD_AD1;DD_AD2;DD_DEST_MAIL;DD_DEST_REF;DD_DEST_CODEPAYS;DD_DEST_TYPE_JURIDIQUE;DD_IBAN;DD_AGENCE;DD_BQE_CODEPAYS;DD_BQE_NOM;DD_BQE_BIC;DD_MONTANT;DD_DEVISE;DD_RI;DD_REF_ID;DD_EXECUTION;DD_ECO;DD_CODEPAYS_BDF;ULTDBT_RS;DD_REPERE;DEST_AUTO;DEST_PERIODICITE;DEST_PREMIER_AVP;DEST_NB_AVP;DEST_FIN_AVP;MANDAT_REF;MANDAT_TYPE;MANDAT_DATE_SIGN;MANDAT_DEMAT;MANDAT_FIRST;MANDAT_LAST_DATE_USE;MANDAT_TERMINE;ETAT_MANDAT;MIGRATION;MIGRATION_EFFECTUEE;MANDAT_ICS"

    ''' <summary>A debit line: its recipient, account, mandate, and its group and amount.</summary>
    Private Shared Function LigneSDD(ByVal strCode As String, ByVal strMandat As String, Optional ByVal strType As String = "CORE", Optional ByVal strGroupe As String = "", Optional ByVal strMontant As String = "60,00") As String
        ' By position: the type fills the eighth field, DD_DEST_TYPE_JURIDIQUE; the amount the
        ' fourteenth; the group the twenty-second, DD_REPERE; the mandate reference the
        ' twenty-eighth, followed by type RCUR; the ICS FR72ZZZ123456 is last, the one the SDD
        ' test registers for the account.
        Return strCode & ";" & strCode & " SARL;5 RUE DU LAC;;;;FR;" & strType & ";FR7630001007941234567890185;AGENCE;FR;BANQUE DE FRANCE;BDFEFRPPCCT;" & strMontant & ";EUR;ABONNEMENT;REF-" & strCode & ";15/03/2024;;;;" & strGroupe & ";;;;;;" & strMandat & ";RCUR;01/02/2024;0;0;;0;;;;FR72ZZZ123456"
    End Function

    ''' <summary>
    ''' Each case pairs a tab, its option button, the type written in the line and the base the
    ''' import fills: CORE goes to SE_SEPA_DD.accdb, B2B to SE_SEPA_DD_B2B.accdb.
    ''' </summary>
    <Theory>
    <InlineData("SDD_B2C", "radPrelevements_SDD_B2C", "CORE", "SE_SEPA_DD.accdb")>
    <InlineData("SDD_B2B", "radPrelevements_SDD_B2B", "B2B", "SE_SEPA_DD_B2B.accdb")>
    Public Sub ImporterDesPrelevementsSDD_AvecDestinatairesEtMandats(ByVal strOnglet As String, ByVal strOption As String, ByVal strType As String, ByVal strBase As String)
        Using inst As New Installation()
            ' The company's creditor identifier (ICS), on its account's SDD or B2B application.
            inst.Executer("SE_SOCW.accdb", "INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE, DOS_EMETTEUR) VALUES (?, ?, 'FR72ZZZ123456')", inst.DosCode, If(strType = "B2B", "B2B", "SDD"))
            ' Recipient PETIT, mandate RUM-PETIT-1, group ABONNES and the default amount "60,00".
            Dim f As String = inst.Fichier("sdd.csv", ENTETE_SDD, LigneSDD("PETIT", "RUM-PETIT-1", strType, "ABONNES"))
            Dim r As Repondeur = ImporterUnFichier(inst, strOnglet, strOption, f)
            Assert.Contains("FormRapportImportation", r.Fenetres)
            Assert.Equal(1, CInt(inst.Valeur(strBase, "SELECT COUNT(*) FROM DESTINATAIRE WHERE DEST_CODE = 'PETIT'")))
            ' Valeur gives the first cell of the first row, or Nothing on no rows, so a missing
            ' mandate fails here.
            Assert.Equal("RUM-PETIT-1", inst.Valeur(strBase, "SELECT MANDAT_REF FROM MANDAT"))
            Dim dd As DataTable = inst.Lire(strBase, "SELECT * FROM DEBIT_DIRECT")
            Assert.Equal(1, dd.Rows.Count)
            Assert.Equal(60D, CDec(dd.Rows(0)("DD_MONTANT")))
            ' The group's row for ABONNES takes the line's amount, 60.
            Assert.Equal(60D, CDec(inst.Valeur(strBase, "SELECT DEST_MONTANT FROM REPERE_DESTINATAIRE WHERE DEST_REPERE = 'ABONNES'")))
            ' The same line imported again with a new amount: the recipient is already in the group,
            ' whose amount becomes the new one.
            ImporterUnFichier(inst, strOnglet, strOption, inst.Fichier("sdd2.csv", ENTETE_SDD, LigneSDD("PETIT", "RUM-PETIT-1", strType, "ABONNES", "75,00")))
            ' The first ABONNES row now reads 75, the amount of the second file.
            Assert.Equal(75D, CDec(inst.Valeur(strBase, "SELECT DEST_MONTANT FROM REPERE_DESTINATAIRE WHERE DEST_REPERE = 'ABONNES'")))
        End Using
    End Sub

    <Fact>
    Public Sub ImporterDesEcritures_UnCompteSansRIBNArretePasLaLectureDesComptes()
        Using inst As New Installation()
            ' An account known by its IBAN only (no RIB key): its RIB reads Null, and it comes first.
            inst.Executer("SE_SOCW.accdb", "INSERT INTO DOMICILIATION_SOCIETE (SOC_CODE, DOS_INTITULE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_IBAN, DOS_DEVISE) VALUES (?, 'A COMPTE EN DEVISE', '30001', '00794', '99999999999', 'FR7630001007949999999999915', 'USD')", inst.SocCode)
            ' The line's RIB, with key 85, is the install's account and not the one just inserted.
            Dim f As String = inst.Fichier("ecritures.csv", ENTETE_ECRITURES,
                "04/03/2024;01/03/2024;-80,25;EUR;-80,25;30001007941234567890185;PRLV EDF;EDF123;0000001;01;;;;")
            Dim r As Repondeur = ImporterUnFichier(inst, "Ecritures", Nothing, f)
            ' No message names getListeComptes, so reading the accounts went on past the one whose
            ' RIB is Null.
            Assert.DoesNotContain(r.Messages, Function(m) m.Contains("getListeComptes"))
            Dim ecr As DataTable = inst.Lire("SE_RELW.accdb", "SELECT * FROM ECRITURE")
            Assert.Equal(1, ecr.Rows.Count)
            ' The entry still lands on the install's account.
            Assert.Equal(inst.DosCode, CInt(ecr.Rows(0)("DOS_CODE")))
        End Using
    End Sub

    ''' <summary>
    ''' Clients take six columns, effects nine.
    ''' </summary>
    <Theory>
    <InlineData("radClients", "CLI_CODE;CLI_RS;CLI_AD1;CLI_CP;CLI_VILLE;DOC_RIB")>
    <InlineData("radEffets", "CLI_CODE;EFF_RS;EFF_AD1;EFF_CP;EFF_VILLE;EFF_RIB;EFF_MONTANT;EFF_CREATION;EFF_ECHEANCE")>
    Public Sub ImporterDesClientsOuDesEffets_LigneSansCodeClientNonInseree(ByVal strOption As String, ByVal strEntete As String)
        Using inst As New Installation()
            ' Effects lines get their amount and two dates so that each line has as many fields as
            ' its header; client lines end at the RIB.
            Dim strFin As String = If(strOption = "radEffets", ";125,50;01/03/2024;31/03/2024", "")
            ' The second line leaves CLI_CODE empty and keeps the same RIB as the first.
            Dim f As String = inst.Fichier("portefeuille.csv", strEntete,
                "DUPONT;DUPONT SA;1 RUE DU PORT;44000;NANTES;30001007941234567890185" & strFin,
                ";SANS CODE;2 RUE BASSE;44000;NANTES;30001007941234567890185" & strFin)
            Dim r As Repondeur = ImporterUnFichier(inst, "Portefeuille", strOption, f)
            Assert.Contains("FormRapportImportation", r.Fenetres)
            ' Valeur reads only the first row, so the count that follows is what shows DUPONT is
            ' alone.
            Assert.Equal("DUPONT", inst.Valeur("SE_PtfW.accdb", "SELECT CLI_CODE FROM CLIENT"))
            Assert.Equal(1, CInt(inst.Valeur("SE_PtfW.accdb", "SELECT COUNT(*) FROM CLIENT")))
            ' One bank account: the line without a code left none behind.
            Assert.Equal(1, CInt(inst.Valeur("SE_PtfW.accdb", "SELECT COUNT(*) FROM DOMICILIATION_CLIENT")))
        End Using
    End Sub

    <Fact>
    Public Sub ImporterDesEcritures_LigneACinqChampsPuisTexteComplementaire()
        Using inst As New Installation()
            ' A line of five fields is refused alone; the next line, with its complementary text,
            ' is imported, and both rows are in the group that the main row's number heads.
            Dim f As String = inst.Fichier("ecritures.csv", ENTETE_ECRITURES,
                "04/03/2024;01/03/2024;-10,00;EUR;-10,00",
                "05/03/2024;02/03/2024;-80,25;EUR;-80,25;30001007941234567890185;PRLV EDF;EDF123;0000001;01;;;;FACTURE 42")
            Dim r As Repondeur = ImporterUnFichier(inst, "Ecritures", Nothing, f)
            Assert.Contains("FormRapportImportation", r.Fenetres)
            ' Ordering by ECR_NUM puts the lower-numbered row first, the one whose number both
            ' rows carry in ECR_NUM_04.
            Dim ecr As DataTable = inst.Lire("SE_RELW.accdb", "SELECT ECR_NUM, ECR_NUM_04, ECR_COMMENTAIRE FROM ECRITURE ORDER BY ECR_NUM")
            ' Two rows come from the one full line, the main entry and the one for "FACTURE 42",
            ' its fourteenth field, ECR_COMPL.
            Assert.Equal(2, ecr.Rows.Count)
            Assert.Equal(CInt(ecr.Rows(0)("ECR_NUM")), CInt(ecr.Rows(0)("ECR_NUM_04")))
            ' The second row points to the first, which points to itself.
            Assert.Equal(CInt(ecr.Rows(0)("ECR_NUM")), CInt(ecr.Rows(1)("ECR_NUM_04")))
        End Using
    End Sub

    <Fact>
    Public Sub ImporterDesVirementsSCT_CSV_RattacheLeBeneficiaireAuGroupeDuFichier()
        Using inst As New Installation()
            ' LOYERS fills the nineteenth field, BENEF_REPERE, which the plain SCT test leaves
            ' empty.
            Dim f As String = inst.Fichier("sct.csv",
                "BENEF_CODE;CT_RS;CT_AD1;CT_AD2;CT_BENEF_MAIL;CT_BENEF_REF;CT_BENEF_CODEPAYS;CT_IBAN;CT_AGENCE;CT_BQE_BIC;CT_BQE_NOM;CT_BQE_CODEPAYS;CT_MONTANT;CT_EXECUTION;CT_REF_ID;CT_CODEPAYS_BDF;CT_RI;CT_ECO;BENEF_REPERE;BENEF_MONTANT;BENEF_DEVISE;BENEF_RI;BENEF_REF_ID;BENEF_ECO;BENEF_CODEPAYS_BDF",
                "LEROY;LEROY SAS;4 PLACE VERTE;;;;FR;FR7630001007941234567890185;AGENCE;BDFEFRPPCCT;BANQUE DE FRANCE;FR;250,00;15/03/2024;FACT-7;;FACTURE 7;;LOYERS;;;;;;")
            Dim r As Repondeur = ImporterUnFichier(inst, "SCT", "radVirSCT", f)
            Assert.Contains("FormRapportImportation", r.Fenetres)
            Assert.Equal(1, CInt(inst.Valeur("SE_SEPA_CT.accdb", "SELECT COUNT(*) FROM CREDIT_TRANSFERT")))
            ' The file's group is recorded in REPERE_BENEFICIAIRE under the name the line gives.
            Assert.Equal("LOYERS", inst.Valeur("SE_SEPA_CT.accdb", "SELECT BENEF_REPERE FROM REPERE_BENEFICIAIRE"))
        End Using
    End Sub

    <Fact>
    Public Sub ImporterDesVirements_CSV_CodePostalCommencantParZero()
        Using inst As New Installation()
            ' The postal code 01000 starts with a zero.
            Dim f As String = inst.Fichier("virements.csv",
                "BENEF_CODE;VIR_RS;VIR_AD1;VIR_CP;VIR_VILLE;VIR_RIB;VIR_MONTANT;VIR_LIBELLE;VIR_EXECUTION",
                "MARTIN;MARTIN SARL;2 RUE DU LAC;01000;BOURG EN BRESSE;30001007941234567890185;300,00;LOYER MARS;15/03/2024")
            ImporterUnFichier(inst, "Virements", "radVirements", f)
            ' Read back as text, the code keeps its leading zero: "01000" and not 1000.
            Assert.Equal("01000", CStr(inst.Valeur("SE_VIRW.accdb", "SELECT VIR_CP FROM VIREMENT")))
        End Using
    End Sub

End Class
