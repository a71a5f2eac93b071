' Checks that a camt.054 rejected direct debit, passed to Releve.IntegrationSDDRejete as
' notification, entry and transaction objects, creates the missing debtor and puts the debit back
' as pending, with its mandate returned to first-debit state. The company is found through the
' domiciliation whose IBAN equals the notification account. The debit row is then read back joined
' to its debtor account.
Imports TurboDLL.AccesModules.ListeModule

Public Class RetoursSepaTests
    Inherits DossierDeDonnees

    <Fact>
    Public Sub IntegrationSDDRejete_PremierPrelevementRejete_DestinataireCreeEtPrelevementRemisEnAttenteEnFRST()
        ExecuterRequete("INSERT INTO DOMICILIATION_SOCIETE (SOC_CODE, DOS_INTITULE, DOS_IBAN) VALUES (3, 'Compte courant', 'FR7630001007941234567890185')", ModuleSociete.BDD)
        ' The mandate starts as RCUR, so the final assertion shows that the rejection resets it to
        ' FRST.
        ExecuterRequete("INSERT INTO MANDAT (MANDAT_REF, ETAT_MANDAT) VALUES ('RUM-42', 'RCUR')", ModuleSEPADebitDirect.BDD)
        Dim notification As New camt_054_001_02.AccountNotification2
        notification.Acct.Id.IBAN = "FR7630001007941234567890185"
        Dim entry As New camt_054_001_02.ReportEntry2
        entry.Amt.Value = 150.25D
        entry.Amt.Ccy = "EUR"
        Dim tx As New camt_054_001_02.EntryTransaction2
        tx.RltdPties.Dbtr.Nm = "Dupont SA"
        ' The IBAN is given with spaces, and the stored debtor IBAN is expected without them.
        tx.RltdPties.DbtrAcct.Id.IBAN = "FR14 2004 1010 0505 0001 3M02 606"
        tx.RltdAgts.DbtrAgt.FinInstnId.BIC = "PSSTFRPPXXX"
        tx.Refs.MndtId = "RUM-42"
        tx.Refs.EndToEndId = "FAC-2024-001"
        tx.AddtlTxInf = "SQTP FRST"
        tx.RtrInf.AddtlInfCollection.Add("/RTYP/RJCT")
        tx.RtrInf.Rsn.Cd = "AC04"
        ' The counters start at zero and, like the error flag, are read back after the call, so
        ' each expected 1 is this transaction's own count.
        Dim blnErreur As Boolean = False, blnToujoursAjouter As Boolean = True, blnJamaisAjouter As Boolean = False
        Dim intNbCreationDest As Integer = 0, intNbFait As Integer = 0

        Releve.IntegrationSDDRejete(notification, entry, tx, False, blnErreur, intNbCreationDest, intNbFait, blnToujoursAjouter, blnJamaisAjouter)

        Assert.False(blnErreur)
        Assert.Equal(1, intNbCreationDest)
        Assert.Equal(1, intNbFait)
        Dim dd As DataRow = RecupererDonneesDataRow("SELECT DEBIT_DIRECT.*, DOD_IBAN FROM DEBIT_DIRECT INNER JOIN DOMICILIATION_DESTINATAIRE ON DEBIT_DIRECT.DOD_CODE = DOMICILIATION_DESTINATAIRE.DOD_CODE", ModuleSEPADebitDirect.BDD)
        Assert.Equal("FR1420041010050500013M02606", dd("DOD_IBAN"))
        Assert.Equal(3, CInt(dd("SOC_CODE")))
        Assert.Equal("Dupont SA", dd("DD_RS"))
        Assert.Equal(150.25D, CDec(dd("DD_MONTANT")))
        Assert.Equal("FRST", dd("DD_ETAT_MANDAT"))
        Assert.True(IsDBNull(dd("REDD_NUM")))
        Assert.Equal("FRST", RecupererDonneeChamp(ModuleSEPADebitDirect.BDD, "MANDAT", "ETAT_MANDAT", "MANDAT_REF = 'RUM-42'"))
    End Sub

End Class
