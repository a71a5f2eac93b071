' Runs the data-access helpers against the real bases of a fresh data folder that DossierDeDonnees
' makes for each test and removes after it. The tests cover plain queries and inserts, the id of
' the last insert, and all-or-nothing transactions. They also cover an open transaction whose rows
' another connection sees only after the commit, the in-memory tables and their purge, and the
' creation of missing bases. Each test seeds its own rows with ExecuterRequete first, so ids start
' from an empty table.
Imports TurboDLL.AccesModules.ListeModule

Public Class BaseDeDonneesTests
    Inherits DossierDeDonnees

    <Fact>
    Public Sub RecupererDonneesBase_RequeteJetAvecDateEtConcatenation_RendLesLignes()
        ' FormaterDate is joined straight into the SQL, so it must give a complete date literal;
        ' the row is read back below as 15 March 2024.
        ExecuterRequete("INSERT INTO ECRITURE (DOS_CODE, ECR_DATEOPE, ECR_CODEOPE, ECR_LIBELLE, ECR_MONTANT) VALUES (1, " & General.FormaterDate(New Date(2024, 3, 15)) & ", '0100', 'Virement Dupont', 120.5)", ModuleReleve.BDD, True, Nothing, True, -1, Nothing)
        ' Jet reads #7/2/2024# month first, so this row is dated 2 July and falls after the
        ' #6/30/2024# bound of the query below, which is why only one row comes back.
        ExecuterRequete("INSERT INTO ECRITURE (DOS_CODE, ECR_DATEOPE, ECR_CODEOPE, ECR_LIBELLE, ECR_MONTANT) VALUES (1, #7/2/2024#, '0200', 'Prélèvement', 30)", ModuleReleve.BDD, True, Nothing, True, -1, Nothing)

        ' The query keeps Jet syntax the helper must pass through as is: & joins code and label
        ' into LIBELLE2, and # delimits the dates. Neither insert sets ECR_PREV, so the count of
        ' one also needs ECR_PREV to come out as 0.
        Dim dt As DataTable = RecupererDonneesBase("SELECT ECR_NUM, ECR_DATEOPE, ECR_CODEOPE & ' - ' & ECR_LIBELLE AS LIBELLE2, ECR_MONTANT FROM ECRITURE WHERE DOS_CODE = 1 AND ECR_DATEOPE < #6/30/2024# AND ECR_DATEOPE > #1/1/2024# AND ECR_PREV = 0 ORDER BY ECR_NUM", ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)

        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("0100 - Virement Dupont", dt.Rows(0)("LIBELLE2"))
        Assert.Equal(New Date(2024, 3, 15), dt.Rows(0)("ECR_DATEOPE"))
        ' Assert.Equal compares the boxed cell here, so the amount has to come back as a Decimal,
        ' and the number below as an Integer, not only as equal values.
        Assert.Equal(120.5D, dt.Rows(0)("ECR_MONTANT"))
        Assert.IsType(Of Integer)(dt.Rows(0)("ECR_NUM"))
    End Sub

    <Fact>
    Public Sub RecupererDonneeIdDernierChampInserer_ApresInsertion_DonneLeNouvelId()
        ExecuterRequete("INSERT INTO SOCIETE (SOC_NOM) VALUES ('Société A')", ModuleSociete.BDD, True, Nothing, True, -1, Nothing)
        Dim intId As Integer
        If ExecuterRequete("INSERT INTO SOCIETE (SOC_NOM, SOC_VILLE) VALUES ('Société B', 'Lyon')", ModuleSociete.BDD, True, Nothing, True, -1, Nothing) = 1 Then
            intId = RecupererDonneeIdDernierChampInserer(ModuleSociete.BDD, -1, Nothing, Nothing)
        End If

        ' The second insert into an empty SOCIETE table gets id 2; the id is read only when
        ' ExecuterRequete reports 1 for that insert, otherwise it stays 0 and this check fails.
        Assert.Equal(2, intId)
        Assert.Equal("Société B", RecupererDonneeChamp(ModuleSociete.BDD, "SOCIETE", "SOC_NOM", "SOC_CODE = " & intId, "", Nothing))
    End Sub

    <Fact>
    Public Sub ExecuterTransaction_SecondeRequeteEnErreur_RienNEstEcrit()
        Dim requetes As New List(Of String) From {
            "INSERT INTO SOCIETE (SOC_NOM) VALUES ('Société A')",
            "INSERT INTO SOCIETE_INCONNUE (SOC_NOM) VALUES ('Société B')"}

        ' The second statement names a table the base lacks; ExecuterTransaction answers -1, and
        ' the count of 0 below shows the first insert was undone too.
        Assert.Equal(-1, ExecuterTransaction(requetes.ToArray(), ModuleSociete.BDD))

        Assert.Equal(0, CInt(RecupererDonneesBase("SELECT COUNT(*) FROM SOCIETE", ModuleSociete.BDD).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub AddRequeteTransaction_IdLuAvantLeCommit_LesLignesEcritesAuCommit()
        OuvrirTransaction(ModuleSociete.BDD())
        Assert.True(AddRequeteTransaction("INSERT INTO SOCIETE (SOC_NOM) VALUES ('Société A')", ModuleSociete.BDD))
        ' Read inside the open transaction, so the new society's id is known before anything is
        ' committed and can key the account row that follows.
        Dim intIdSociete As Integer = RecupererDonneeIdDernierChampInserer(ModuleSociete.BDD)
        Assert.True(AddRequeteTransaction("INSERT INTO DOMICILIATION_SOCIETE (SOC_CODE, DOS_INTITULE) VALUES (" & intIdSociete & ", 'Compte courant')", ModuleSociete.BDD))

        ' Another connection doesn't see them before the commit.
        Assert.Equal(0, RecupererDonneesBase("SELECT * FROM SOCIETE", ModuleSociete.BDD, Isolation:=True).Rows.Count)
        ' After the commit both rows, joined on the id read before it, are visible to an ordinary
        ' read.
        Assert.True(CommitTransaction(ModuleSociete.BDD()))

        Dim dr As DataRow = RecupererDonneesDataRow("SELECT SOCIETE.SOC_NOM, DOMICILIATION_SOCIETE.DOS_INTITULE FROM SOCIETE INNER JOIN DOMICILIATION_SOCIETE ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE", ModuleSociete.BDD, Nothing, True, -1, Nothing, Nothing)
        Assert.Equal("Compte courant", dr("DOS_INTITULE"))
    End Sub

    <Fact>
    Public Sub RecupererDonneesDataRowMemoire_TrouveLaLigneEtCelleAjouteeEnMemoire()
        ExecuterRequete("INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE, DOS_EMETTEUR) VALUES (4, 'SDD', 'FR12ZZZ123456')", ModuleSociete.BDD)

        ' The in-memory table is searched on a composite key, with values and column names given
        ' in the same order.
        Dim drv As DataRowView = RecupererDonneesDataRowMemoire(New Object() {4, "SDD"}, New String() {"DOS_CODE", "APPL_CODE"}, ListeBDDMemoire.SE_SOC_NO_EMETTEUR)
        Assert.Equal("FR12ZZZ123456", drv("DOS_EMETTEUR"))

        ' A row added in memory is found at once; the base knows nothing of it until purged.
        Assert.True(InsertionDonneesMemoire(New String() {"DOS_CODE", "APPL_CODE", "DOS_EMETTEUR"}, New Object() {5, "SDD", "FR34ZZZ654321"}, ListeBDDMemoire.SE_SOC_NO_EMETTEUR))
        Assert.Equal("FR34ZZZ654321", RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_NO_EMETTEUR, "DOS_EMETTEUR", New Object() {5, "SDD"}, New String() {"DOS_CODE", "APPL_CODE"}))
        PurgeBddMemoire(ModuleSociete.BDD())
        ' After PurgeBddMemoire the key 5 comes back as Nothing, so a row inserted only in memory
        ' is not found after the purge.
        Assert.Null(RecupererDonneesDataRowMemoire(New Object() {5, "SDD"}, New String() {"DOS_CODE", "APPL_CODE"}, ListeBDDMemoire.SE_SOC_NO_EMETTEUR))
    End Sub

    <Fact>
    Public Sub TestPresenceBaseDeDonnees_DossierSansBases_FauxSansCreation()
        Dim strVide As String = Path.Combine(strDossier, "vide")
        Directory.CreateDirectory(strVide)

        ' The first call only checks the empty folder and answers False; the second, allowed to
        ' create, makes the bases there and answers True.
        Assert.False(TestPresenceBaseDeDonnees(strVide, False, False))
        Assert.True(TestPresenceBaseDeDonnees(strVide, True, False))
        Assert.True(File.Exists(Path.Combine(strVide, "SE_SOCW.accdb")))
    End Sub

End Class
