''' <summary>
''' Tests two bank file conversions of NewPivot. The first turns a camt.054 notification of returned
''' credit transfers into a CFONB 240 file (.IMP), whose detail lines carry the reason mapped
''' through the MOTIF_REJET table. The second turns an MT940 statement into a camt.053 XML document
''' (.EXT). Each test writes the input under strDossier, points General.gstrFileFrom at it, runs the
''' conversion and inspects the output, with RapportPivot as the failure message when no output
''' appears. The MT940 tests switch the thread to fr-FR for the decimal comma and restore the
''' previous culture in Finally, so later tests are unaffected.
''' </summary>
Public Class ConversionCamtEtMT940Tests
    Inherits Installation

    <Fact>
    Public Sub ConversionCamt54_RejetDeVirement_FichierIMPCfonb240AvecMotif()
        ' AC04 (account closed) is the CFONB reason 04.
        Assert.True(ExecuterRequete("DELETE FROM MOTIF_REJET", ListeBDD.BPEURO, False) >= 0)
        ExecuterRequete("INSERT INTO MOTIF_REJET (ECR_MOTIF_REJET, ECR_EQUIVALENCE_CFONB) VALUES ('AC04', '04')", ListeBDD.BPEURO, False)
        Dim strFichier As String = Path.Combine(strDossier, "REJETS.XML")
        ' The file holds one booked entry of 12.34 EUR, family ICDT and sub-family RRTN, with one
        ' transaction that carries return reason AC04 and the creditor BENEFICIAIRE UN.
        File.WriteAllText(strFichier, "<?xml version=""1.0"" encoding=""utf-8""?><Document xmlns=""urn:iso:std:iso:20022:tech:xsd:camt.054.001.02""><BkToCstmrDbtCdtNtfctn>" &
            "<GrpHdr><MsgId>M1</MsgId><CreDtTm>2025-01-15T10:00:00</CreDtTm></GrpHdr><Ntfctn><Id>N1</Id><CreDtTm>2025-01-15T10:00:00</CreDtTm>" &
            "<Acct><Id><IBAN>FR7630002000010001234567814</IBAN></Id><Nm>SOCIETE EMETTRICE</Nm></Acct>" &
            "<Ntry><Amt Ccy=""EUR"">12.34</Amt><CdtDbtInd>CRDT</CdtDbtInd><Sts>BOOK</Sts><BookgDt><Dt>2025-01-16</Dt></BookgDt><ValDt><Dt>2025-01-16</Dt></ValDt>" &
            "<BkTxCd><Domn><Cd>PMNT</Cd><Fmly><Cd>ICDT</Cd><SubFmlyCd>RRTN</SubFmlyCd></Fmly></Domn></BkTxCd>" &
            "<NtryDtls><TxDtls><Refs><EndToEndId>VIR000000001</EndToEndId></Refs>" &
            "<RltdPties><Dbtr><Nm>SOCIETE EMETTRICE</Nm></Dbtr><DbtrAcct><Id><IBAN>FR7630002000010001234567814</IBAN></Id></DbtrAcct>" &
            "<Cdtr><Nm>BENEFICIAIRE UN</Nm></Cdtr><CdtrAcct><Id><IBAN>FR7630003000020009876543217</IBAN></Id></CdtrAcct></RltdPties>" &
            "<RmtInf><Ustrd>FACTURE 1</Ustrd></RmtInf><RtrInf><Rsn><Cd>AC04</Cd></Rsn></RtrInf></TxDtls></NtryDtls></Ntry></Ntfctn></BkToCstmrDbtCdtNtfctn></Document>")
        ' ConversionCamt54 takes no argument; it reads the input path from this global, and its
        ' outputs are named after it.
        General.gstrFileFrom = strFichier

        Assert.Equal(General.FormatDeFichierEnEntree.CAMT_54, Pivot.GetFileType(strFichier))
        NewPivot.ConversionCamt54()

        Assert.True(File.Exists(strFichier & ".IMP"), RapportPivot())
        Dim lignes() As String = File.ReadAllLines(strFichier & ".IMP")
        ' One 31 line opens the file and one 39 line closes it, with a 34 line for the single
        ' returned transaction.
        Assert.Equal({"31", "34", "39"}, lignes.Select(Function(l) l.Substring(0, 2)).ToArray())
        ' Substring is zero-based, so this checks columns 9 and 10 of the 34 line.
        Assert.Equal("02", lignes(1).Substring(8, 2))
        ' The line ends with the CFONB reason 04, then the amount in cents on twelve digits: 12.34
        ' gives 000000001234.
        Assert.EndsWith("04000000001234", lignes(1))
        Assert.Contains("BENEFICIAIRE UN", lignes(1))
        ' The conversion also leaves a .BAK copy beside the input.
        Assert.True(File.Exists(strFichier & ".BAK"))
    End Sub

    <Fact>
    Public Sub ConversionCamt53_ReleveMT940_DocumentCamt053AvecSoldesEtEcritures()
        ' MT940 amounts are written with a decimal comma, read in the French culture of the users.
        Dim cultureAvant As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("fr-FR")
        Try
            ' The statement has an opening credit balance of 1000,00, one debit of 12,34 with
            ' value date 250115 and entry date 0115, and a closing balance of 987,66, which is
            ' 1000.00 minus 12.34.
            Dim strFichier As String = Fichier("RELEVE.STA", ":20:REL0001", ":25:FR7630002000010001234567814", ":28C:12/1",
                                               ":60F:C250114EUR1000,00", ":61:2501150115D12,34NTRFNONREF//REF1", ":86:PRELEVEMENT ABONNEMENT",
                                               ":62F:C250115EUR987,66", "-}")
            General.gstrFileFrom = strFichier

            Assert.Equal(General.FormatDeFichierEnEntree.MT940, Pivot.GetFileType(strFichier))
            NewPivot.ConversionCamt53(strFichier)

            ' The output name is the input path followed by today's date as ddMMyy and .EXT, so
            ' the test rebuilds it the same way.
            Dim strSortie As String = strFichier & Now.ToString("ddMMyy") & ".EXT"
            Assert.True(File.Exists(strSortie), RapportPivot())
            Dim doc As New XmlDocument()
            doc.Load(strSortie)
            Dim ns As New XmlNamespaceManager(doc.NameTable)
            ns.AddNamespace("c", "urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")
            Dim stmt As XmlNode = doc.SelectSingleNode("/c:Document/c:BkToCstmrStmt/c:Stmt", ns)
            Assert.Equal("FR7630002000010001234567814", stmt.SelectSingleNode("c:Acct/c:Id/c:IBAN", ns).InnerText)
            ' Balances come out in order, opening OPBD then closing CLBD, with a decimal point
            ' although the input used commas.
            Assert.Equal({"OPBD:1000.00", "CLBD:987.66"}, stmt.SelectNodes("c:Bal", ns).Cast(Of XmlNode).Select(Function(b) b.SelectSingleNode("c:Tp/c:CdOrPrtry/c:Cd", ns).InnerText & ":" & b.SelectSingleNode("c:Amt", ns).InnerText).ToArray())
            Dim ntry As XmlNode = stmt.SelectSingleNode("c:Ntry", ns)
            Assert.Equal("12.34", ntry.SelectSingleNode("c:Amt", ns).InnerText)
            ' The D mark of the :61: line becomes DBIT.
            Assert.Equal("DBIT", ntry.SelectSingleNode("c:CdtDbtInd", ns).InnerText)
            Assert.Equal("2025-01-15", ntry.SelectSingleNode("c:ValDt/c:Dt", ns).InnerText)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultureAvant
        End Try
    End Sub

    <Fact>
    Public Sub ConversionCamt54_EcritureDeDeuxRejets_ChaqueLigne34PorteSonMontant()
        Assert.True(ExecuterRequete("DELETE FROM MOTIF_REJET", ListeBDD.BPEURO, False) >= 0)
        ExecuterRequete("INSERT INTO MOTIF_REJET (ECR_MOTIF_REJET, ECR_EQUIVALENCE_CFONB) VALUES ('AC04', '04')", ListeBDD.BPEURO, False)
        ' {0} goes into the end-to-end reference and the creditor name, and {1} is the
        ' transaction's own amount; the entry total of 12.34 is 10.00 plus 2.34.
        Dim strRejet As String = "<TxDtls><Refs><EndToEndId>VIR{0}</EndToEndId></Refs><AmtDtls><TxAmt><Amt Ccy=""EUR"">{1}</Amt></TxAmt></AmtDtls>" &
            "<RltdPties><Dbtr><Nm>SOCIETE EMETTRICE</Nm></Dbtr><DbtrAcct><Id><IBAN>FR7630002000010001234567814</IBAN></Id></DbtrAcct>" &
            "<Cdtr><Nm>BENEFICIAIRE {0}</Nm></Cdtr><CdtrAcct><Id><IBAN>FR7630003000020009876543217</IBAN></Id></CdtrAcct></RltdPties>" &
            "<RtrInf><Rsn><Cd>AC04</Cd></Rsn></RtrInf></TxDtls>"
        Dim strFichier As String = Path.Combine(strDossier, "REJETS.XML")
        File.WriteAllText(strFichier, "<?xml version=""1.0"" encoding=""utf-8""?><Document xmlns=""urn:iso:std:iso:20022:tech:xsd:camt.054.001.02""><BkToCstmrDbtCdtNtfctn>" &
            "<GrpHdr><MsgId>M1</MsgId><CreDtTm>2025-01-15T10:00:00</CreDtTm></GrpHdr><Ntfctn><Id>N1</Id><CreDtTm>2025-01-15T10:00:00</CreDtTm>" &
            "<Acct><Id><IBAN>FR7630002000010001234567814</IBAN></Id><Nm>SOCIETE EMETTRICE</Nm></Acct>" &
            "<Ntry><Amt Ccy=""EUR"">12.34</Amt><CdtDbtInd>CRDT</CdtDbtInd><Sts>BOOK</Sts><BookgDt><Dt>2025-01-16</Dt></BookgDt><ValDt><Dt>2025-01-16</Dt></ValDt>" &
            "<BkTxCd><Domn><Cd>PMNT</Cd><Fmly><Cd>ICDT</Cd><SubFmlyCd>RRTN</SubFmlyCd></Fmly></Domn></BkTxCd>" &
            "<NtryDtls>" & String.Format(strRejet, "UN", "10.00") & String.Format(strRejet, "DEUX", "2.34") & "</NtryDtls></Ntry></Ntfctn></BkToCstmrDbtCdtNtfctn></Document>")
        General.gstrFileFrom = strFichier

        NewPivot.ConversionCamt54()

        Assert.True(File.Exists(strFichier & ".IMP"), RapportPivot())
        Dim lignes() As String = File.ReadAllLines(strFichier & ".IMP")
        ' Two returned transactions give two 34 lines between the 31 and 39 lines.
        Assert.Equal({"31", "34", "34", "39"}, lignes.Select(Function(l) l.Substring(0, 2)).ToArray())
        ' Each 34 line carries its transaction amount, not the entry total: 10.00 gives
        ' 000000001000 and 2.34 gives 000000000234.
        Assert.EndsWith("04000000001000", lignes(1))
        Assert.EndsWith("04000000000234", lignes(2))
    End Sub

    <Fact>
    Public Sub ConversionCamt53_EcritureDeFinDecembreComptabiliseeEnJanvier_DateEtReferenceEntieres()
        Dim cultureAvant As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("fr-FR")
        Try
            ' Value date 31 December 2024, booked on 2 January; the line ends with the owner reference.
            Dim strFichier As String = Fichier("RELEVE.STA", ":20:REL0001", ":25:FR7630002000010001234567814", ":28C:12/1",
                                               ":60F:C241231EUR1000,00", ":61:2412310102D12,34NTRFFACT2024",
                                               ":62F:C250102EUR987,66", "-}")
            General.gstrFileFrom = strFichier

            ' The entry date 0102 on the :61: line carries no year, and the assertion expects it
            ' in 2025, the year after the value date, not in 2024.
            NewPivot.ConversionCamt53(strFichier)

            Dim strSortie As String = strFichier & Now.ToString("ddMMyy") & ".EXT"
            Assert.True(File.Exists(strSortie), RapportPivot())
            Dim doc As New XmlDocument()
            doc.Load(strSortie)
            Dim ns As New XmlNamespaceManager(doc.NameTable)
            ns.AddNamespace("c", "urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")
            Dim ntry As XmlNode = doc.SelectSingleNode("/c:Document/c:BkToCstmrStmt/c:Stmt/c:Ntry", ns)
            Assert.Equal("2025-01-02", ntry.SelectSingleNode("c:BookgDt/c:Dt", ns).InnerText)
            ' The whole text after NTRF, which has no // part, is expected as the proprietary
            ' reference.
            Assert.Equal("FACT2024", ntry.SelectSingleNode("c:NtryDtls/c:TxDtls/c:Refs/c:Prtry/c:Ref", ns).InnerText)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultureAvant
        End Try
    End Sub

End Class
