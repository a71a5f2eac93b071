''' <summary>Job 5: the exports of FormExport (CSV, companies, dematerialised mandates, the bases to MDB).</summary>
Public Class ExportTests

    <Fact>
    Public Sub ExporterDesVirements_CSV_SansLesVirementsHistorises()
        Using inst As New Installation()
            ' MARTIN carries a full RIB split in four fields: bank, branch, account and key.
            inst.Executer("SE_VIRW.accdb", "INSERT INTO VIREMENT (BENEF_CODE, VIR_RS, VIR_CB, VIR_CG, VIR_COMPTE, VIR_CLERIB, VIR_AGENCE, VIR_MONTANT, VIR_MONNAIE, VIR_LIBELLE, VIR_EXECUTION, SOC_CODE) VALUES ('MARTIN', 'MARTIN SARL', '30001', '00794', '12345678901', '85', 'PARIS', 300, 'E', 'LOYER MARS', #03/15/2024#, ?)", inst.SocCode)
            ' REV_NUM set marks this transfer as historised, so it must be left out of the export.
            inst.Executer("SE_VIRW.accdb", "INSERT INTO VIREMENT (BENEF_CODE, VIR_RS, VIR_MONTANT, SOC_CODE, REV_NUM) VALUES ('ANCIEN', 'ANCIEN SA', 10, ?, 1)", inst.SocCode)
            Dim strFichier As String = Path.Combine(inst.Fichiers, "virements.csv")
            Dim r As Repondeur = Exporter(inst, Sub(f)
                                                    ChoisirExport(inst, f, "Virements", "radVirements", strFichier)
                                                    Clic(f, "BtnExport")
                                                End Sub)
            Dim lignes As String() = File.ReadAllLines(strFichier, Text.Encoding.GetEncoding(1252))
            ' 2 lines: the header and MARTIN; ANCIEN is not there.
            Assert.Equal(2, lignes.Length)
            Assert.StartsWith("BENEF_CODE;VIR_RS;", lignes(0))
            Assert.StartsWith("MARTIN;MARTIN SARL;", lignes(1))
            ' The four RIB parts end up in a single field, joined by spaces.
            Assert.Contains(";30001 00794 12345678901 85;", lignes(1))
        End Using
    End Sub

    <Fact>
    Public Sub ExporterLesSocietesEtLeursComptes()
        Using inst As New Installation()
            Dim strFichier As String = Path.Combine(inst.Fichiers, "societes.csv")
            Dim r As Repondeur = Exporter(inst, Sub(f)
                                                    ChoisirExport(inst, f, "Societes", Nothing, strFichier)
                                                    Clic(f, "BtnExport")
                                                End Sub)
            Dim strContenu As String = File.ReadAllText(strFichier, Text.Encoding.GetEncoding(1252))
            ' The file starts with the header of the company fields; the test company and its
            ' account IBAN follow.
            Assert.StartsWith("SOC_NOM;SOC_AD1;", strContenu)
            Assert.Contains("SOCIETE ESSAI;", strContenu)
            Assert.Contains(Installation.IBAN_COMPTE, strContenu)
        End Using
    End Sub

    ' PETIT, a debtor of the company, with an account.
    Private Shared Sub DebiteurPETIT(ByVal inst As Installation)
        ' ID_DEST 1 assumes the inserted debtor gets 1 in a fresh base; the two rows below link it
        ' to the company and give it an account.
        inst.Executer("SE_SEPA_DD.accdb", "INSERT INTO DESTINATAIRE (DEST_CODE, DEST_RS) VALUES ('PETIT', 'PETIT SARL')")
        inst.Executer("SE_SEPA_DD.accdb", "INSERT INTO SOCIETE_DESTINATAIRE (ID_DEST, SOC_CODE) VALUES (1, ?)", inst.SocCode)
        inst.Executer("SE_SEPA_DD.accdb", "INSERT INTO DOMICILIATION_DESTINATAIRE (ID_DEST, DOD_IBAN) VALUES (1, ?)", Installation.IBAN_COMPTE)
    End Sub

    ' The B2C dematerialised mandates' export; gives the PDF files written under the install.
    Private Shared Function ExporterLesMandatsEnPDF(ByVal inst As Installation) As String()
        Exporter(inst, Sub(f)
                           ChoisirExport(inst, f, "SDD_B2C", "radMandatNum_B2C", Path.Combine(inst.Fichiers, "mandats.csv"))
                           Clic(f, "BtnExport")
                       End Sub)
        ' Every PDF under the whole install root is collected, so the tests see the files the
        ' export wrote wherever it put them, and any stray PDF would be counted too.
        Return Directory.GetFiles(inst.Racine, "*.pdf", SearchOption.AllDirectories)
    End Function

    <Fact>
    Public Sub ExporterLesMandatsDematerialises_EnPDF()
        Using inst As New Installation()
            Dim pdf As Byte() = Text.Encoding.ASCII.GetBytes("%PDF-1.4 mandat signe")
            DebiteurPETIT(inst)
            ' ID_MANDAT_DEMAT '1-1' names document 1 of base 1, stored below in SE_MANDATS under
            ' ID 1.
            inst.Executer("SE_SEPA_DD.accdb", "INSERT INTO MANDAT (SOC_CODE, DOD_CODE, MANDAT_REF, MANDAT_DATE_SIGN, ID_MANDAT_DEMAT) VALUES (?, 1, 'RUM-PETIT-1', #02/01/2024#, '1-1')", inst.SocCode)
            ' The PDF is stored base 64 encoded; the exported file must hold the exact original
            ' bytes.
            inst.Executer("SE_MANDATS.accdb", "INSERT INTO MANDATS (ID, MANDAT_DEMATERIALISE, NOM_FICHIER) VALUES (1, ?, 'mandat.pdf')", Convert.ToBase64String(pdf))
            Dim fichiers As String() = ExporterLesMandatsEnPDF(inst)
            Assert.Single(fichiers)
            ' The file name is built from the mandate reference and the debtor name.
            Assert.Contains("RUM-PETIT-1-PETIT SARL", fichiers(0))
            Assert.Equal(pdf, File.ReadAllBytes(fichiers(0)))
        End Using
    End Sub

    <Fact>
    Public Sub ExporterLesBasesDeDonneesEnMDB()
        Using inst As New Installation()
            Dim strCible As String = Path.Combine(inst.Racine, "MDB")
            Directory.CreateDirectory(strCible)
            Dim r As Repondeur = Exporter(inst, Sub(f)
                                                    ChoisirExport(inst, f, "BaseDeDonnees", Nothing, Nothing)
                                                    ' The folder is given with a trailing separator.
                                                    Ctrl(Of DevExpress.XtraEditors.TextEdit)(f, "txtRepertoireBasesDeDonneesExportees").Text = strCible & Path.DirectorySeparatorChar
                                                    ' Only the company base is selected, so only
                                                    ' SE_SOCW.mdb is expected.
                                                    Ctrl(Of DevExpress.XtraEditors.CheckEdit)(f, "chkToutesLesBases").Checked = False
                                                    Ctrl(Of DevExpress.XtraEditors.CheckEdit)(f, "chkSociete").Checked = True
                                                    Clic(f, "BtnExport")
                                                End Sub)
            Dim strMdb As String = Path.Combine(strCible, "SE_SOCW.mdb")
            Assert.True(File.Exists(strMdb))
            ' The exported file is opened with the Jet 4.0 OLE DB provider, which reads the .mdb
            ' format.
            Using cnx As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strMdb)
                cnx.Open()
                Using cmd As OleDbCommand = cnx.CreateCommand()
                    cmd.CommandText = "SELECT SOC_NOM FROM SOCIETE"
                    ' ExecuteScalar returns the first column of the first row: the company name.
                    Assert.Equal(Installation.SOCIETE, cmd.ExecuteScalar())
                End Using
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ExporterLesMandatsDematerialises_IdentifiantSansBaseEtDocumentSansNom()
        Using inst As New Installation()
            Dim pdf1 As Byte() = Text.Encoding.ASCII.GetBytes("%PDF-1.4 mandat un")
            Dim pdf2 As Byte() = Text.Encoding.ASCII.GetBytes("%PDF-1.4 mandat deux")
            DebiteurPETIT(inst)
            ' "1" names its document without the base number: base 1, as the main program reads it.
            inst.Executer("SE_SEPA_DD.accdb", "INSERT INTO MANDAT (SOC_CODE, DOD_CODE, MANDAT_REF, MANDAT_DATE_SIGN, ID_MANDAT_DEMAT) VALUES (?, 1, 'RUM-PETIT-1', #02/01/2024#, '1')", inst.SocCode)
            inst.Executer("SE_SEPA_DD.accdb", "INSERT INTO MANDAT (SOC_CODE, DOD_CODE, MANDAT_REF, MANDAT_DATE_SIGN, ID_MANDAT_DEMAT) VALUES (?, 1, 'RUM-PETIT-2', #02/02/2024#, '2-1')", inst.SocCode)
            ' Document 1 has no NOM_FICHIER, yet its file is still expected, named after its
            ' mandate.
            inst.Executer("SE_MANDATS.accdb", "INSERT INTO MANDATS (ID, MANDAT_DEMATERIALISE) VALUES (1, ?)", Convert.ToBase64String(pdf1))
            inst.Executer("SE_MANDATS.accdb", "INSERT INTO MANDATS (ID, MANDAT_DEMATERIALISE, NOM_FICHIER) VALUES (2, ?, 'mandat2.pdf')", Convert.ToBase64String(pdf2))
            Dim fichiers As String() = ExporterLesMandatsEnPDF(inst)
            Assert.Equal(2, fichiers.Length)
            ' Each file is matched to its mandate by name and must hold that mandate's bytes, so
            ' two documents swapped between mandates would fail.
            Assert.Equal(pdf1, File.ReadAllBytes(fichiers.Single(Function(f) f.Contains("RUM-PETIT-1-PETIT SARL"))))
            Assert.Equal(pdf2, File.ReadAllBytes(fichiers.Single(Function(f) f.Contains("RUM-PETIT-2-PETIT SARL"))))
        End Using
    End Sub

End Class
