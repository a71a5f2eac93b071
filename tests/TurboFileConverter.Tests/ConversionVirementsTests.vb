''' <summary>
''' Tests the CFONB 160 transfer conversions run in process. Each test builds a source from
''' fixed-column records with the inherited Enregistrement and Fichier helpers. It fills the shared
''' NewPivot with RemplirPivotCFONB_160 and writes it with ToSCTv3 or ToSCTv4. It then reloads the
''' XML under the matching pain namespace to check amounts, BICs, IBANs and the side files. The
''' General globals a test relies on are set before the pivot calls, on top of the reset
''' Installation makes for each test.
''' </summary>
Public Class ConversionVirementsTests
    Inherits Installation

    ''' <summary>A CFONB 160 file of ordinary transfers (code 02): one batch of one transfer of 123.45.</summary>
    Private Function FichierVirementsCfonb160() As String
        ' Three 160-character records, header 03, transfer 06 and total 08, each starting with
        ' operation code 02. The amount 0000000000012345 at column 103 is expected to come out as
        ' 123.45.
        Return Fichier("VIR160.TXT",
            Enregistrement(160, 1, "0302", 13, "123456", 26, "15015", 31, "SOCIETE EMETTRICE", 55, "REF0001", 80, "E", 87, "00001", 92, "00012345678", 150, BANQUE_EMETTEUR),
            Enregistrement(160, 1, "0602", 13, "123456", 19, "VIR000000001", 31, "BENEFICIAIRE UN", 55, "AGENCE UN", 87, "00002", 92, "00098765432", 103, "0000000000012345", 119, "FACTURE 1", 150, BANQUE_BENEFICIAIRE),
            Enregistrement(160, 1, "0802", 13, "123456", 103, "0000000000012345"))
    End Function

    ''' <summary>A CFONB 160 transfer record (06, code 02) to the beneficiary of the tests.</summary>
    Private Shared Function Operation(ByVal strReference As String, ByVal strMontant As String) As String
        ' Only the reference at column 19 and the amount at column 103 change, so every transfer
        ' goes to bank BANQUE_BENEFICIAIRE, which the directories know. For example,
        ' 0000000000001000 is read back as 10.
        Return Enregistrement(160, 1, "0602", 13, "123456", 19, strReference, 31, "BENEFICIAIRE UN", 55, "AGENCE UN", 87, "00002", 92, "00098765432", 103, strMontant, 119, "FACTURE", 150, BANQUE_BENEFICIAIRE)
    End Function

    ''' <summary>The amounts of the transfers of a pain.001.001.02 file.</summary>
    Private Shared Function MontantsSCTv3(ByVal strFichier As String) As String()
        Dim doc As New XmlDocument()
        doc.Load(strFichier)
        Dim ns As New XmlNamespaceManager(doc.NameTable)
        ' The namespace must match the pain.001.001.02 output of ToSCTv3. Otherwise SelectNodes
        ' finds nothing and the array is empty instead of failing.
        ns.AddNamespace("p", "urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")
        Return doc.SelectNodes("//p:CdtTrfTxInf/p:Amt/p:InstdAmt", ns).Cast(Of XmlNode).Select(Function(n) n.InnerText).ToArray()
    End Function

    <Fact>
    Public Sub ConversionCFONB160_VirementsOrdinaires_EnSCTv3_FichierPain00100102()
        Dim strFichier As String = FichierVirementsCfonb160()
        ' Set as the current input before conversion; the last assertion expects a .BAK beside
        ' this path.
        General.gstrFileFrom = strFichier

        ' The detected type is handed on to RemplirPivotCFONB_160; for this file it is expected to
        ' be Automatique.
        Dim ft As General.FormatDeFichierEnEntree = Pivot.GetFileType(strFichier)
        NewPivot.RemplirPivotCFONB_160(strFichier, ft)
        NewPivot.ToSCTv3(strFichier & ".SCT")

        Assert.Equal(General.FormatDeFichierEnEntree.Automatique, ft)
        Dim doc As New XmlDocument()
        doc.Load(strFichier & ".SCT")
        Dim ns As New XmlNamespaceManager(doc.NameTable)
        ns.AddNamespace("p", "urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")
        ' 12345 in the record becomes 123.45, two decimals.
        Assert.Equal("123.45", doc.SelectSingleNode("//p:CdtTrfTxInf/p:Amt/p:InstdAmt", ns).InnerText)
        ' The record gives only bank code 30003 at column 150, so this BIC must come from the
        ' directories that Installation filled.
        Assert.Equal(BIC_BENEFICIAIRE, doc.SelectSingleNode("//p:CdtTrfTxInf/p:CdtrAgt/p:FinInstnId/p:BIC", ns).InnerText)
        ' The record carries no IBAN, so only its country prefix is checked.
        Assert.StartsWith("FR", doc.SelectSingleNode("//p:CdtTrfTxInf/p:CdtrAcct/p:Id/p:IBAN", ns).InnerText)
        Assert.True(File.Exists(strFichier & ".BAK"))
    End Sub

    <Fact>
    Public Sub DecoupageFichierCFONB_MaxNbLignes_PartiesConvertiesUneAUne()
        ' Bpeuro.ini [GENERAL] MaxNbLignesCFONB = 4: a part holds at most 4 records, its total included.
        General.gIntMaxNbLignesCFONB = 4
        ' Five records: a header, transfers of 10, 20 and 30, and a total. With at most 4 records
        ' to a part, total included, a part holds at most two transfers, so the split is 10 and
        ' 20, then 30.
        Dim strFichier As String = Fichier("GROS160.TXT",
            Enregistrement(160, 1, "0302", 13, "123456", 26, "15015", 31, "SOCIETE EMETTRICE", 55, "REF0001", 80, "E", 87, "00001", 92, "00012345678", 150, BANQUE_EMETTEUR),
            Operation("VIR000000001", "0000000000001000"), Operation("VIR000000002", "0000000000002000"), Operation("VIR000000003", "0000000000003000"),
            Enregistrement(160, 1, "0802", 13, "123456", 103, "0000000000006000"))
        Dim lstParties As New List(Of String)

        ' OK is the success result, and lstParties receives the paths of the parts in order.
        Assert.Equal("OK", General.DecoupageFichierCFONB(strFichier, lstParties))
        For Each strPartie As String In lstParties
            ' Each part is detected and converted alone through the same NewPivot, and its output
            ' must hold only its own transfers.
            NewPivot.RemplirPivotCFONB_160(strPartie, Pivot.GetFileType(strPartie))
            NewPivot.ToSCTv3(strPartie & ".SCT")
        Next

        Assert.Equal(2, lstParties.Count)
        Assert.Equal({"10", "20"}, MontantsSCTv3(lstParties(0) & ".SCT"))
        Assert.Equal({"30"}, MontantsSCTv3(lstParties(1) & ".SCT"))
    End Sub

    <Fact>
    Public Sub ConversionCFONB160_EnSCTv4_OperationNonSEPAbleEnFichierERREtRapports()
        ' The second transfer goes to a bank missing from the directories: it is not SEPA-able.
        Dim strFichier As String = Fichier("VIR160.TXT",
            Enregistrement(160, 1, "0302", 13, "123456", 26, "15015", 31, "SOCIETE EMETTRICE", 55, "REF0001", 80, "E", 87, "00001", 92, "00012345678", 150, BANQUE_EMETTEUR),
            Operation("VIR000000001", "0000000000001000"),
            Enregistrement(160, 1, "0602", 13, "123456", 19, "VIR000000002", 31, "BENEFICIAIRE DEUX", 87, "00003", 92, "00011111111", 103, "0000000000002000", 150, "99999"),
            Enregistrement(160, 1, "0802", 13, "123456", 103, "0000000000003000"))
        General.gstrFileFrom = strFichier
        General.gstrFileErr = Path.Combine(strDossier, "VIR160.ERR")
        ' The error file and the formatted report need paths before conversion, since both are
        ' checked afterwards.
        General.gstrFileRapportFormate = Path.Combine(strDossier, "RAPPORT.TXT")

        NewPivot.RemplirPivotCFONB_160(strFichier, Pivot.GetFileType(strFichier))
        NewPivot.ToSCTv4(strFichier & ".SCT")
        NewPivot.GenererRapport()

        Dim doc As New XmlDocument()
        doc.Load(strFichier & ".SCT")
        Dim ns As New XmlNamespaceManager(doc.NameTable)
        ns.AddNamespace("p", "urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")
        ' The transfer to bank 99999 is left out; only the 10 reaches the pain.001.001.03 output.
        Assert.Equal({"10"}, doc.SelectNodes("//p:CdtTrfTxInf/p:Amt/p:InstdAmt", ns).Cast(Of XmlNode).Select(Function(n) n.InnerText).ToArray())
        Dim lignesErreur() As String = File.ReadAllLines(General.gstrFileErr)
        ' The rejected transfer is written to the ERR file as CFONB records with a header and a
        ' total, checked by their two-character record codes.
        Assert.Equal({"03", "06", "08"}, lignesErreur.Select(Function(l) l.Substring(0, 2)).ToArray())
        Assert.Contains("BENEFICIAIRE DEUX", lignesErreur(1))
        Assert.True(File.Exists(strFichier & ".BAK"))
        ' RapportPivot is the failure message, so a failure shows the pivot's report entries.
        Assert.True(File.Exists(General.gstrFileRapportFormate), RapportPivot())
    End Sub

End Class
