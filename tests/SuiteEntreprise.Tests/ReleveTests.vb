''' <summary>The bank statements (Relevé): the files of the profile's AFB folder integrated, their screens, utilities and reports.</summary>
Public Class ReleveTests

    ''' <summary>
    ''' These three values make up the test account's domiciliation. Every CFONB record built below
    ''' writes them side by side, on 5, 5 and 11 characters, and CreerCompte stores the same values,
    ''' so a file's account matches the row in the database. COMPTE2 is the second account. In the
    ''' LCR test it is also the account that is never created.
    ''' </summary>
    Private Const CB As String = "30004"
    Private Const CG As String = "00123"
    Private Const COMPTE As String = "00012345678"
    Private Const COMPTE2 As String = "00087654321"
    ''' <summary>
    ''' Only the camt tests pass this IBAN to CreerCompte. Those XML files name the account by IBAN
    ''' alone, while the CFONB records name it by bank, branch and account.
    ''' </summary>
    Private Const IBAN As String = "FR7630004001230001234567843"

    ''' <summary>A 120-character CFONB record of the test account: code, date, label, amount (cents, sign in the last character).</summary>
    Friend Shared Function Enregistrement(ByVal strCode As String, ByVal strCodeOpe As String, ByVal strDate As String, ByVal strLibelle As String, ByVal lngCentimes As Long, Optional ByVal strCompte As String = COMPTE) As String
        ' The amount is written on 14 digits from its absolute value, so -15000 gives
        ' "00000000015000". Only the first 13 digits go into the record as digits, and the 14th
        ' becomes the sign character. An amount longer than 14 digits would make the line longer
        ' than 120 and fail the length check.
        Dim strMontant As String = Math.Abs(lngCentimes).ToString().PadLeft(14, "0"c)
        ' The last digit, the one that is merged with the sign in a single character.
        Dim intChiffre As Integer = CInt(strMontant.Substring(13))
        ' Sign and last digit share one character. A positive 0 is "{" and a positive 1-9 is A-I
        ' (64 + digit); a negative 0 is "}" and a negative 1-9 is J-R (73 + digit). For example,
        ' -15000 ends in 0 and gives "}", 85005 ends in 5 and gives "E", and a debit ending in 3
        ' would give "L".
        Dim chrSigne As Char = If(lngCentimes >= 0, If(intChiffre = 0, "{"c, ChrW(64 + intChiffre)), If(intChiffre = 0, "}"c, ChrW(73 + intChiffre)))
        ' The zones, in order: code 2, bank 5, four blanks, branch 5, "EUR2 " 5, account 11,
        ' operation code 2, date 6, two blanks, a second date 6 (repeated only for 04 entries,
        ' blank otherwise), label 31, two blanks, "0000001" 7, two blanks, 13 digits, sign 1 and
        ' reference 16, for 120 in all. PadRight never truncates, so a label over 31 characters or
        ' an operation code over 2 breaks the length.
        Dim strLigne As String = strCode & CB & "    " & CG & "EUR2 " & strCompte & strCodeOpe.PadRight(2) & strDate & "  " & If(strCode = "04", strDate, "      ") &
            strLibelle.PadRight(31) & "  " & "0000001" & "  " & strMontant.Substring(0, 13) & chrSigne & "REF".PadRight(16)
        ' The assertion stops the test as soon as a record is malformed, before the file is even
        ' written, so a layout slip can't pass for a conformance error found by the program.
        Assert.Equal(120, strLigne.Length)
        Return strLigne
    End Function

    ''' <summary>
    ''' A file whose records are 100 characters long is listed with "Erreur 1003" in its comment.
    ''' Integrating it writes no statement and leaves it in the folder, while the well-formed file
    ''' beside it is listed without error.
    ''' </summary>
    <Fact>
    Public Sub FichiersAIntegrer_MontreLeFichierCFONB120DuDossierAFB_EtRefuseUnFichierDEnregistrementsDe100Caracteres()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CreerCompte(inst, "COMPTE ESSAI", COMPTE)
                    ' RELEVE.EXT balances: 1000.00 - 150.00 + 250.00 = 1100.00. Only the record
                    ' length tells it apart from COURT.EXT.
                    File.WriteAllLines(Path.Combine(inst.Racine, "AFB", "RELEVE.EXT"), {
                        Enregistrement("01", "", "011126", "", 100000),
                        Enregistrement("04", "01", "021126", "PRELEVEMENT ESSAI", -15000),
                        Enregistrement("04", "05", "031126", "VIREMENT RECU ESSAI", 25000),
                        Enregistrement("07", "", "031126", "", 110000)})
                    ' A file whose records are cut at 100 characters.
                    File.WriteAllLines(Path.Combine(inst.Racine, "AFB", "COURT.EXT"), {
                        Enregistrement("01", "", "011126", "", 100000).Substring(0, 100),
                        Enregistrement("07", "", "031126", "", 100000).Substring(0, 100)})

                    ' The action runs on the main window, which Essayer closes when the action
                    ' ends. Results are therefore copied into lists declared out here and asserted
                    ' after Essayer returns.
                    Dim lstFichiers As New List(Of String)
                    Dim r As Repondeur = Essayer(inst, New List(Of String),
                        Sub(m)
                            ' The user opens the statements module on its files to integrate, then integrates the short one.
                            Ouvrir(m, m.nbi_RelFichiersAIntegrer)
                            ' The rows are read before the click, so lstFichiers holds both files
                            ' as first listed, each with its comment.
                            Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.gvFrame2ReleveFichiersAIntegrer
                            For i As Integer = 0 To gv.RowCount - 1
                                lstFichiers.Add(gv.GetDataRow(i)("NOM_FICHIER").ToString() & " " & gv.GetDataRow(i)("COMMENTAIRE").ToString())
                                ' The focused row is the one the toolbar's Integrate button acts
                                ' on. Only COURT.EXT's row is focused here.
                                If gv.GetDataRow(i)("NOM_FICHIER").ToString() = "COURT.EXT" Then gv.FocusedRowHandle = i
                            Next
                            Toolbar1.bbiBarreDOutilReleveFichiersAIntegrerIntegrer.Links(0).PerformClick()
                        End Sub)
                    ' Two rows, one per file of the AFB folder.
                    Assert.Equal(2, lstFichiers.Count)
                    Assert.Contains(lstFichiers, Function(s) s.StartsWith("COURT.EXT") AndAlso s.Contains("Erreur 1003"))
                    Assert.Contains(lstFichiers, Function(s) s.StartsWith("RELEVE.EXT") AndAlso Not s.Contains("Erreur"))
                    ' RELEVE holds no statement after the integration of the short file.
                    Assert.Equal(0, Lire(inst, "SELECT REL_NUM FROM RELEVE").Rows.Count)
                    ' The refused file isn't moved to ARCHIVES; an integrated one would be.
                    Assert.True(File.Exists(Path.Combine(inst.Racine, "AFB", "COURT.EXT")))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The conformance check is called directly on one file path, outside any screen. Its report
    ''' starts with the code of the error found.
    ''' </summary>
    <Fact>
    Public Sub ControleDeConformite_ReleveCFONB120DontLeSoldeDeFinDiffereDeCinqCentimes_Erreur1014()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CreerCompte(inst, "COMPTE ESSAI", COMPTE)
                    ' 1000.00 - 150.00 gives 850.00, the closing balance says 850.05.
                    Dim strFichier As String = Path.Combine(inst.Racine, "AFB", "RELEVE.EXT")
                    ' The closing amount 85005 ends in 5, so its last character is "E". The sum
                    ' 1000.00 - 150.00 gives 850.00, which differs from 850.05 by only five cents,
                    ' and the check must still report it.
                    File.WriteAllLines(strFichier, {
                        Enregistrement("01", "", "011126", "", 100000),
                        Enregistrement("04", "01", "021126", "PRELEVEMENT ESSAI", -15000),
                        Enregistrement("07", "", "021126", "", 85005)})
                    Dim strRapport As String = Nothing
                    ' The check runs from inside the action, while the program started by Essayer
                    ' is running. Its report is returned as a string.
                    Essayer(inst, New List(Of String), Sub(m) strRapport = Releves.RelevesControleConformiteFichiersExtraits(strFichier, False))
                    ' Only the start is compared, since text may follow the error code.
                    Assert.StartsWith("Erreur 1014", strRapport)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' For a camt.053 file, the check of the folder's files stores its report on the statement's 01
    ''' row rather than returning it.
    ''' </summary>
    <Fact>
    Public Sub ControleDeConformite_ReleveCamt053DontLeSoldeDeFinNeSuitPasSesEcritures_RapportDIncoherence()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CreerCompte(inst, "COMPTE ESSAI", COMPTE, IBAN)
                    ' 1000 - 150 + 250 gives 1100, the closing balance says 1200.
                    Dim strFichier As String = Path.Combine(inst.Racine, "AFB", "CAMT053.EXT")
                    ' The summary Camt053 writes counts one credit and one debit, which agrees
                    ' with the entries. Only the closing balance breaks the sum.
                    File.WriteAllText(strFichier, Camt053(IBAN, 1000, 1200, {"2026-11-02|DBIT|150.00|PRELEVEMENT ESSAI|IDDT", "2026-11-03|CRDT|250.00|VIREMENT RECU ESSAI|RCDT"}))
                    Dim lstRapports As New List(Of String)
                    Essayer(inst, New List(Of String),
                        Sub(m)
                            ' The check of the AFB folder's files, as the list of the files to integrate makes it.
                            Releves.RelevesVerifierLesFichiersExtraits()
                            ' The check fills this shared table with rows keyed by file name and
                            ' record code. Selecting the 01 row of CAMT053.EXT gets the report of
                            ' the statement that the row opens.
                            For Each dr As DataRow In TurboDLL.Releve.TableDetailFichierAIntegrer.Select("NOM_FICHIER = 'CAMT053.EXT' AND CODE_ENREGISTREMENT = '01'")
                                lstRapports.Add(dr("RAPPORT_CONFORMITE_EXTRAIT").ToString())
                            Next
                        End Sub)
                    ' There is exactly one 01 row and one message: 1000 - 150 + 250 = 1100, not
                    ' 1200.
                    Assert.Equal({"Le solde de début additionné au montant des opérations est différent du solde de fin"}, lstRapports.ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A camt.053 statement whose summary gives only the total count and sum of its entries, not
    ''' the debits' and credits' apart (both optional): conform, no report.
    ''' </summary>
    <Fact>
    Public Sub ControleDeConformite_ReleveCamt053DontLeResumeNeDonneQueLeTotal_Conforme()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CreerCompte(inst, "COMPTE ESSAI", COMPTE, IBAN)
                    Dim strFichier As String = Path.Combine(inst.Racine, "AFB", "CAMT053.EXT")
                    ' These balances agree, 1000 - 150 + 250 = 1100, so only the summary differs
                    ' from the incoherent case above.
                    Dim strReleve As String = Camt053(IBAN, 1000, 1100, {"2026-11-02|DBIT|150.00|PRELEVEMENT ESSAI|IDDT", "2026-11-03|CRDT|250.00|VIREMENT RECU ESSAI|RCDT"})
                    ' The regex swaps the whole summary Camt053 wrote, with its total, credit and
                    ' debit counts, for a single TtlNtries holding count 2 and sum 400.00 (150.00
                    ' + 250.00). The pattern is greedy, but the XML is one line with one summary,
                    ' so the match covers exactly that summary.
                    File.WriteAllText(strFichier, Text.RegularExpressions.Regex.Replace(strReleve, "<TxsSummry>.*</TxsSummry>", "<TxsSummry><TtlNtries><NbOfNtries>2</NbOfNtries><Sum>400.00</Sum></TtlNtries></TxsSummry>"))
                    Dim lstRapports As New List(Of String)
                    Essayer(inst, New List(Of String),
                        Sub(m)
                            Releves.RelevesVerifierLesFichiersExtraits()
                            For Each dr As DataRow In TurboDLL.Releve.TableDetailFichierAIntegrer.Select("NOM_FICHIER = 'CAMT053.EXT' AND CODE_ENREGISTREMENT = '01'")
                                lstRapports.Add(dr("RAPPORT_CONFORMITE_EXTRAIT").ToString())
                            Next
                        End Sub)
                    ' An empty report text on the single 01 row means the statement is conform.
                    Assert.Equal({""}, lstRapports.ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A file of two accounts is integrated: both statements and their three entries are written
    ''' and the file is archived. The same file copied back is then refused and stays in the folder.
    ''' </summary>
    <Fact>
    Public Sub Integrer_ReleveCFONB120DeDeuxComptes_ExtraitsEtEcrituresEnBase_FichierArchive_PuisRefuseUneSecondeFois()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CreerCompte(inst, "COMPTE ESSAI", COMPTE)
                    CreerCompte(inst, "COMPTE DEUX", COMPTE2)
                    Dim strFichier As String = Path.Combine(inst.Racine, "AFB", "RELEVE.EXT")
                    ' Each 01…07 block carries its own account. For the second block, 500.00 -
                    ' 20.00 = 480.00.
                    File.WriteAllLines(strFichier, {
                        Enregistrement("01", "", "011126", "", 100000),
                        Enregistrement("04", "01", "021126", "PRELEVEMENT ESSAI", -15000),
                        Enregistrement("04", "05", "031126", "VIREMENT RECU ESSAI", 25000),
                        Enregistrement("07", "", "031126", "", 110000),
                        Enregistrement("01", "", "011126", "", 50000, COMPTE2),
                        Enregistrement("04", "01", "021126", "CHEQUE ESSAI", -2000, COMPTE2),
                        Enregistrement("07", "", "031126", "", 48000, COMPTE2)})
                    ' An integrated file is moved into AFB\ARCHIVES under the same name. The
                    ' second attempt copies it back from there.
                    Dim strArchive As String = Path.Combine(inst.Racine, "AFB", "ARCHIVES", "RELEVE.EXT")
                    ' The value -1 tells "the action never reached this point" apart from the
                    ' expected 0.
                    Dim intFichiersApres As Integer = -1
                    Dim lstEcrituresGrille As New List(Of String)
                    Dim apercus As New List(Of String)
                    Dim r As Repondeur = Essayer(inst, apercus,
                        Sub(m)
                            Ouvrir(m, m.nbi_RelFichiersAIntegrer)
                            ' No row is focused on purpose, so the button takes the listed file.
                            Toolbar1.bbiBarreDOutilReleveFichiersAIntegrerIntegrer.Links(0).PerformClick()
                            ' The grid is counted again after integration. Zero rows means the
                            ' file left the folder and the list.
                            intFichiersApres = DataGrid1.gvFrame2ReleveFichiersAIntegrer.RowCount
                            Ouvrir(m, m.nbi_RelEcritures)
                            For i As Integer = 0 To DataGrid1.gvFrame2ReleveEcritures.RowCount - 1
                                Dim dr As DataRow = DataGrid1.gvFrame2ReleveEcritures.GetDataRow(i)
                                ' LIBREF joins the label and the record's reference with " / ".
                                ' Debit and credit are separate columns, and each entry fills one
                                ' of them: 150 as a debit, 250 as a credit.
                                lstEcrituresGrille.Add(dr("LIBREF").ToString() & " " & dr("ECR_MONTANT_DEBIT").ToString() & "/" & dr("ECR_MONTANT_CREDIT").ToString())
                            Next
                            ' The same file again, from the grid's menu.
                            File.Copy(strArchive, strFichier)
                            Ouvrir(m, m.nbi_RelFichiersAIntegrer)
                            ' The second integration goes through the grid's context menu rather
                            ' than the toolbar.
                            m.tsmiGCFrame2IntegrerReleve.PerformClick()
                        End Sub)

                    Assert.Equal(0, intFichiersApres)
                    ' The entries' grid shows the account chosen in its panel, the first one: debits and credits apart.
                    Assert.Equal({"VIREMENT RECU ESSAI / REF /250", "PRELEVEMENT ESSAI / REF 150/"}, lstEcrituresGrille.ToArray())
                    ' Balances come back as 1000/1100 and 500/480, the cents of the records
                    ' divided by 100. The account codes are 1 and 2, in creation order.
                    Dim releves As DataTable = Lire(inst, "SELECT DOS_CODE, REL_DATE_DEBUT, REL_SOLDE_DEBUT, REL_DATE_FIN, REL_SOLDE_FIN FROM RELEVE ORDER BY REL_NUM")
                    Assert.Equal({"1 01/11/2026 1000 03/11/2026 1100", "2 01/11/2026 500 03/11/2026 480"},
                                 releves.Rows.Cast(Of DataRow).Select(Function(d) d(0).ToString() & " " & CDate(d(1)).ToString("dd/MM/yyyy") & " " & CDbl(d(2)).ToString() & " " & CDate(d(3)).ToString("dd/MM/yyyy") & " " & CDbl(d(4)).ToString()).ToArray())
                    ' ECR_MONTANT_TRANSMIS keeps the sign, so -15000 cents becomes -150. The value
                    ' date equals the operation date because Enregistrement repeats the date in 04
                    ' records.
                    Dim ecritures As DataTable = Lire(inst, "SELECT DOS_CODE, ECR_DATEOPE, ECR_CODEOPE, ECR_LIBELLE, ECR_MONTANT_TRANSMIS, ECR_DATEVAL FROM ECRITURE ORDER BY ECR_NUM")
                    Assert.Equal({"1 02/11/2026 01 PRELEVEMENT ESSAI -150 02/11/2026", "1 03/11/2026 05 VIREMENT RECU ESSAI 250 03/11/2026", "2 02/11/2026 01 CHEQUE ESSAI -20 02/11/2026"},
                                 ecritures.Rows.Cast(Of DataRow).Select(Function(d) d(0).ToString() & " " & CDate(d(1)).ToString("dd/MM/yyyy") & " " & CStr(d(2)) & " " & CStr(d(3)) & " " & CDbl(d(4)).ToString() & " " & CDate(d(5)).ToString("dd/MM/yyyy")).ToArray())
                    ' apercus(0) is the report shown after the first run. apercus(1) is the report
                    ' of the refused second run.
                    Assert.Contains("Fichier traité : RELEVE.EXT", apercus(0))
                    ' The second time, the statements don't follow the integrated ones: refused, the file stays.
                    Assert.Contains(r.Messages, Function(s) s.Contains("ne se suivent pas"))
                    Assert.Contains("Fichier rejeté : RELEVE.EXT", apercus(1))
                    Assert.True(File.Exists(strFichier))
                    ' Still three entries: the refused run wrote none.
                    Assert.Equal(3, Lire(inst, "SELECT ECR_NUM FROM ECRITURE").Rows.Count)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The account combo in the search panel drives the entries grid. The test checks the grid
    ''' after each pick.
    ''' </summary>
    <Fact>
    Public Sub Ecritures_AutreCompteChoisiDansLePanneau_MontreSesEcritures_PuisCellesDuPremierRechoisi()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CreerCompte(inst, "COMPTE ESSAI", COMPTE)
                    CreerCompte(inst, "COMPTE DEUX", COMPTE2)
                    File.WriteAllLines(Path.Combine(inst.Racine, "AFB", "RELEVE.EXT"), {
                        Enregistrement("01", "", "011126", "", 100000),
                        Enregistrement("04", "01", "021126", "PRELEVEMENT ESSAI", -15000),
                        Enregistrement("07", "", "021126", "", 85000),
                        Enregistrement("01", "", "011126", "", 50000, COMPTE2),
                        Enregistrement("04", "01", "021126", "CHEQUE ESSAI", -2000, COMPTE2),
                        Enregistrement("07", "", "021126", "", 48000, COMPTE2)})
                    Dim lstGrilles As New List(Of String)
                    Essayer(inst, New List(Of String),
                        Sub(m)
                            Ouvrir(m, m.nbi_RelFichiersAIntegrer)
                            Toolbar1.bbiBarreDOutilReleveFichiersAIntegrerIntegrer.Links(0).PerformClick()
                            Ouvrir(m, m.nbi_RelEcritures)
                            ' The combo's account text decides whose entries the grid shows.
                            Dim c As ComboBox = Recherche.cboselectionReleveEcrituresCompteBancaire.ComboBox
                            Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.gvFrame2ReleveEcritures
                            ' The panel's account stays from test to test: the picks end on the first account, where the other tests leave it.
                            For Each strCompte As String In {"COMPTE ESSAI", "COMPTE DEUX", "COMPTE ESSAI"}
                                ' The user opens the list and clicks the account in it (Mono's list box raises the events).
                                c.DroppedDown = True
                                ' The list box is private to ComboBox, so it is read by reflection
                                ' from the field listbox_ctrl. If that field doesn't exist,
                                ' GetField returns Nothing and GetValue throws.
                                Dim lb As Control = DirectCast(GetType(ComboBox).GetField("listbox_ctrl", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(c), Control)
                                ' OnMouseUp is protected on Control, so it is invoked by
                                ' reflection. The click is at x 5 and y = ItemHeight × index + 2,
                                ' two pixels inside the wanted row. With an item height of 13, the
                                ' second account (index 1) is clicked at y 15.
                                GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lb, {New MouseEventArgs(MouseButtons.Left, 1, 5, c.ItemHeight * c.FindStringExact(strCompte) + 2, 0)})
                                ' The grid is read right after the click, which relies on the
                                ' selection refreshing it before the call returns.
                                lstGrilles.Add(c.Text & ": " & String.Join(", ", Enumerable.Range(0, gv.RowCount).Select(Function(i) gv.GetDataRow(i)("LIBREF").ToString())))
                            Next
                        End Sub)
                    ' Each account shows only its own entry. Picking the first account again
                    ' replaces the second one's entries.
                    Assert.Equal({"COMPTE ESSAI: PRELEVEMENT ESSAI / REF", "COMPTE DEUX: CHEQUE ESSAI / REF", "COMPTE ESSAI: PRELEVEMENT ESSAI / REF"}, lstGrilles.ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The camt.053 integration is traced into the database. The file is archived, and a copy put
    ''' back is refused and stays.
    ''' </summary>
    <Fact>
    Public Sub Integrer_ReleveCamt053_ExtraitEtEcrituresEnBase_FichierArchive_PuisRefuseUneSecondeFois()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CreerCompte(inst, "COMPTE ESSAI", COMPTE, IBAN)
                    Dim strFichier As String = Path.Combine(inst.Racine, "AFB", "CAMT053.EXT")
                    ' This is the same balanced statement as in the conform case: 1000 - 150 + 250
                    ' = 1100.
                    File.WriteAllText(strFichier, Camt053(IBAN, 1000, 1100, {"2026-11-02|DBIT|150.00|PRELEVEMENT ESSAI|IDDT", "2026-11-03|CRDT|250.00|VIREMENT RECU ESSAI|RCDT"}))
                    Dim blnArchive As Boolean
                    Dim apercus As New List(Of String)
                    Dim r As Repondeur = Essayer(inst, apercus,
                        Sub(m)
                            Ouvrir(m, m.nbi_RelFichiersAIntegrer)
                            Toolbar1.bbiBarreDOutilReleveFichiersAIntegrerIntegrer.Links(0).PerformClick()
                            ' Archived means both conditions hold: the file is gone from AFB and
                            ' present in AFB\ARCHIVES.
                            blnArchive = Not File.Exists(strFichier) AndAlso File.Exists(Path.Combine(inst.Racine, "AFB", "ARCHIVES", "CAMT053.EXT"))
                            ' The same file again.
                            File.Copy(Path.Combine(inst.Racine, "AFB", "ARCHIVES", "CAMT053.EXT"), strFichier)
                            ' The statements node is opened between the two visits to the list of
                            ' files to integrate.
                            Ouvrir(m, m.nbi_RelExtraits)
                            Ouvrir(m, m.nbi_RelFichiersAIntegrer)
                            Toolbar1.bbiBarreDOutilReleveFichiersAIntegrerIntegrer.Links(0).PerformClick()
                        End Sub)

                    Assert.True(blnArchive)
                    ' Only one statement, because the second run was refused.
                    Dim releves As DataTable = Lire(inst, "SELECT DOS_CODE, REL_DATE_DEBUT, REL_SOLDE_DEBUT, REL_DATE_FIN, REL_SOLDE_FIN FROM RELEVE")
                    Assert.Equal({"1 01/11/2026 1000 03/11/2026 1100"},
                                 releves.Rows.Cast(Of DataRow).Select(Function(d) d(0).ToString() & " " & CDate(d(1)).ToString("dd/MM/yyyy") & " " & CDbl(d(2)).ToString() & " " & CDate(d(3)).ToString("dd/MM/yyyy") & " " & CDbl(d(4)).ToString()).ToArray())
                    Dim ecritures As DataTable = Lire(inst, "SELECT ECR_DATEOPE, ECR_CODEOPE, ECR_LIBELLE, ECR_MONTANT_TRANSMIS, ECR_DATEVAL FROM ECRITURE ORDER BY ECR_NUM")
                    ' The entry codes come from the family codes that Camt053 writes under Fmly:
                    ' IDDT gives B3 and RCDT gives 05.
                    Assert.Equal({"02/11/2026 B3 PRELEVEMENT ESSAI -150 02/11/2026", "03/11/2026 05 VIREMENT RECU ESSAI 250 03/11/2026"},
                                 ecritures.Rows.Cast(Of DataRow).Select(Function(d) CDate(d(0)).ToString("dd/MM/yyyy") & " " & CStr(d(1)) & " " & CStr(d(2)) & " " & CDbl(d(3)).ToString() & " " & CDate(d(4)).ToString("dd/MM/yyyy")).ToArray())
                    ' The second time the statement doesn't follow the integrated one: refused, the file stays.
                    Assert.Contains(r.Messages, Function(s) s.Contains("ne se suivent pas"))
                    ' apercus(1) is the report of the refused second run.
                    Assert.Contains("Problème dans la continuité de l'extrait.", apercus(1))
                    Assert.True(File.Exists(strFichier))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A reply file for bills of exchange is listed with its own type. Once integrated, its
    ''' statement and its bill appear in the screen of replies waiting, and the bill is stored in
    ''' its own database.
    ''' </summary>
    <Fact>
    Public Sub ReponseAuxLCR_FichierDeReponsesIntegre_ListeSonReleveEtSesLCR()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CreerCompte(inst, "COMPTE ESSAI", COMPTE)
                    ' The reply file holds one statement of one bill, drawn on the test account.
                    EcrireReponsesLCR(inst)
                    Dim lstFichiers As New List(Of String)
                    Dim lstReponses As New List(Of String)
                    ' As in a new process, no search criteria are kept from an earlier test's screens.
                    Recherche.RecherchePurgerElementRecherche()
                    Dim r As Repondeur = Essayer(inst, New List(Of String),
                        Sub(m)
                            Ouvrir(m, m.nbi_RelFichiersAIntegrer)
                            Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.gvFrame2ReleveFichiersAIntegrer
                            For i As Integer = 0 To gv.RowCount - 1
                                ' TYPE_EXTRAIT is the kind of statement the file was recognised
                                ' as.
                                lstFichiers.Add(gv.GetDataRow(i)("NOM_FICHIER").ToString() & " " & gv.GetDataRow(i)("TYPE_EXTRAIT").ToString())
                            Next
                            Toolbar1.bbiBarreDOutilReleveFichiersAIntegrerIntegrer.Links(0).PerformClick()
                            ' This node lists the replies still waiting, one row per bill.
                            Ouvrir(m, m.nbi_RelRepLcrAPayer)
                            gv = DataGrid1.gvFrame2ReleveReponsesAuxLcrEnAttente
                            For i As Integer = 0 To gv.RowCount - 1
                                Dim dr As DataRow = gv.GetDataRow(i)
                                ' RIB joins bank, branch, account and key with blanks. The amount
                                ' of 12345 cents is shown as 123,45, with the comma coming from
                                ' the current culture's ToString.
                                lstReponses.Add(dr("REL_LCR_NUM_RELEVE").ToString() & " " & CDate(dr("REL_LCR_DATE_LIMITE")).ToString("dd/MM/yyyy") & " " & dr("RIB").ToString() & " " & CDbl(dr("REL_LCR_MONTANT_INITIAL")).ToString())
                            Next
                        End Sub, blnReleveLCR:=True)

                    Assert.Equal({"REPONSES.RLC Relevé de LCR"}, lstFichiers.ToArray())
                    ' The statement number "00000001" is the text at column 17 of the 36 record.
                    ' The limit date comes from its column 25.
                    Assert.Equal({"00000001 08/11/2026 30004 00123 00012345678 43 123,45"}, lstReponses.ToArray())
                    ' The bills are kept in SE_RELLCRW.accdb, not in the statements' database
                    ' SE_RELW.accdb.
                    Dim lcr As DataTable = Lire(inst, "SELECT LCR_NOM_TIREUR, LCR_COMPTE_TIREUR, LCR_DATE_ECHEANCE, LCR_MONTANT_INITIAL, LCR_LIBELLE, ID_RELEVE_LCR FROM LCR_A_PAYER", "SE_RELLCRW.accdb")
                    Assert.Equal(1, lcr.Rows.Count)
                    ' The drawer's account is the last 11 characters of the 21-character
                    ' domiciliation at column 22 of the 34 record. ID_RELEVE_LCR 1 ties the bill
                    ' to the first statement of bills.
                    Assert.Equal("FOURNISSEUR ESSAI 00011122233 10/11/2026 123,45 FACTURE 123 1", String.Join(" ", CStr(lcr.Rows(0)(0)), CStr(lcr.Rows(0)(1)), CDate(lcr.Rows(0)(2)).ToString("dd/MM/yyyy"), CDbl(lcr.Rows(0)(3)).ToString(), CStr(lcr.Rows(0)(4)), lcr.Rows(0)(5).ToString()))
                    Assert.True(File.Exists(Path.Combine(inst.Racine, "AFB", "ARCHIVES", "REPONSES.RLC")))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Paying every bill from the reply form records the whole amount as accepted and nothing as
    ''' refused.
    ''' </summary>
    <Fact>
    Public Sub ReponseAuxLCR_ToutPayer_EnregistreLeMontantAccepteDeLaLCR()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CreerCompte(inst, "COMPTE ESSAI", COMPTE)
                    EcrireReponsesLCR(inst)
                    Recherche.RecherchePurgerElementRecherche()
                    Dim r As Repondeur = Essayer(inst, New List(Of String),
                        Sub(m)
                            Ouvrir(m, m.nbi_RelFichiersAIntegrer)
                            Toolbar1.bbiBarreDOutilReleveFichiersAIntegrerIntegrer.Links(0).PerformClick()
                            Ouvrir(m, m.nbi_RelRepLcrAPayer)
                            ' The focused row is the statement that the Modify button opens in
                            ' FormReponseReleveLCR.
                            DataGrid1.gvFrame2ReleveReponsesAuxLcrEnAttente.FocusedRowHandle = 0
                            Toolbar1.bbiBarreDOutilReleveReponseAuxLCRAPayerModifier.Links(0).PerformClick()
                        End Sub,
                        Function(f)
                            ' This function handles only the reply form and returns False for
                            ' every other window.
                            If TypeOf f IsNot FormReponseReleveLCR Then Return False
                            ' The user pays every bill of the statement and confirms.
                            Dim frm As FormReponseReleveLCR = DirectCast(f, FormReponseReleveLCR)
                            ' Pay-all is clicked before Valider, so the validation saves the
                            ' amounts it set.
                            frm.btnPayerTout.PerformClick()
                            frm.btnValider.PerformClick()
                            Return True
                        End Function, blnReleveLCR:=True)

                    Dim lcr As DataTable = Lire(inst, "SELECT LCR_MONTANT_ACC, LCR_MONTANT_REFUS FROM LCR_A_PAYER", "SE_RELLCRW.accdb")
                    ' All 123,45 is accepted and 0 is refused.
                    Assert.Equal("123,45 0", CDbl(lcr.Rows(0)(0)).ToString() & " " & CDbl(lcr.Rows(0)(1)).ToString())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Two 05 records follow the credit entry. Without the box ticked only the two entries show;
    ''' with it, each 05 line shows under its entry.
    ''' </summary>
    <Fact>
    Public Sub Ecritures_AfficherLesEcrituresComplementaires_MontreLesEnregistrements05SousLeurEcriture()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CreerCompte(inst, "COMPTE ESSAI", COMPTE)
                    ' The two 05 records come right after the 04 record of the credit, so they
                    ' belong to it and not to the debit written after them.
                    File.WriteAllLines(Path.Combine(inst.Racine, "AFB", "RELEVE.EXT"), {
                        Enregistrement("01", "", "011126", "", 100000),
                        Enregistrement("04", "05", "021126", "VIREMENT RECU ESSAI", 25000),
                        Complement("LIB", "FACTURE 2026-117 DU 15/10"),
                        Complement("LIB", "CLIENT DURAND SA"),
                        Enregistrement("04", "01", "031126", "PRELEVEMENT ESSAI", -15000),
                        Enregistrement("07", "", "031126", "", 110000)})
                    Dim lstSans As New List(Of String)
                    Dim lstAvec As New List(Of String)
                    Dim r As Repondeur = Essayer(inst, New List(Of String),
                        Sub(m)
                            Ouvrir(m, m.nbi_RelFichiersAIntegrer)
                            Toolbar1.bbiBarreDOutilReleveFichiersAIntegrerIntegrer.Links(0).PerformClick()
                            Ouvrir(m, m.nbi_RelEcritures)
                            ' The user ticks the box that shows the complementary entries.
                            For Each lst As List(Of String) In {lstSans, lstAvec}
                                ' The box is ticked only before the second pass, so the first pass
                                ' reads the grid as it was first shown. The grid is read right
                                ' after the tick.
                                If lst Is lstAvec Then Recherche.ceselectionReleveEcrituresAfficherEcrituresComplementaires.Checked = True
                                For i As Integer = 0 To DataGrid1.gvFrame2ReleveEcritures.RowCount - 1
                                    Dim dr As DataRow = DataGrid1.gvFrame2ReleveEcritures.GetDataRow(i)
                                    ' LIBELLE_LIAISON_ECR is the label of the entry a row belongs
                                    ' to, which for an entry row is its own label. ECR_COMPL_HIDE
                                    ' holds the texts of the entry's 05 records joined by one
                                    ' blank.
                                    lst.Add(dr("LIBREF").ToString() & " | " & dr("LIBELLE_LIAISON_ECR").ToString() & " | " & dr("ECR_COMPL_HIDE").ToString())
                                Next
                            Next
                        End Sub)

                    ' Without the box, only the two 04 entries show, the later-dated one first,
                    ' and no 05 text appears anywhere.
                    Assert.Equal({"PRELEVEMENT ESSAI / REF | PRELEVEMENT ESSAI / REF | ", "VIREMENT RECU ESSAI / REF | VIREMENT RECU ESSAI / REF | "}, lstSans.ToArray())
                    ' Each 05 record follows its entry, under the entry's label, and the entry carries them all.
                    Assert.Equal({"PRELEVEMENT ESSAI / REF | PRELEVEMENT ESSAI / REF | ",
                                  "VIREMENT RECU ESSAI / REF | VIREMENT RECU ESSAI / REF | FACTURE 2026-117 DU 15/10 CLIENT DURAND SA",
                                  "FACTURE 2026-117 DU 15/10 | VIREMENT RECU ESSAI / REF | FACTURE 2026-117 DU 15/10 CLIENT DURAND SA",
                                  "CLIENT DURAND SA | VIREMENT RECU ESSAI / REF | FACTURE 2026-117 DU 15/10 CLIENT DURAND SA"}, lstAvec.ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The coherence utility walks an account's statements in order and reports one whose opening
    ''' balance differs from the previous one's closing balance.
    ''' </summary>
    <Fact>
    Public Sub ControleDeCoherenceDesComptes_ListeLeReleveDontLeSoldeNeSuitPas()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CreerCompte(inst, "COMPTE ESSAI", COMPTE)
                    ' Two statements of the account: the second opens at 1200 where the first closed at 1100.
                    Executer(inst, "INSERT INTO RELEVE (DOS_CODE, REL_DATE_DEBUT, REL_SOLDE_DEBUT, REL_DATE_FIN, REL_SOLDE_FIN, REL_DEVISE, REL_TYPE_RELEVE) VALUES (1, #11/01/2026#, 1000, #11/03/2026#, 1100, 'EUR', 0)")
                    ' REL_NUM 1 is the first statement inserted just above.
                    Executer(inst, "INSERT INTO ECRITURE (DOS_CODE, REL_NUM, ECR_DATEOPE, ECR_DATEVAL, ECR_MONTANT_TRANSMIS, ECR_LIBELLE) VALUES (1, 1, #11/02/2026#, #11/02/2026#, 100, 'VIREMENT RECU ESSAI')")
                    ' This statement opens at 1200 although the previous one closed at 1100. That
                    ' is the break the check must list, once.
                    Executer(inst, "INSERT INTO RELEVE (DOS_CODE, REL_DATE_DEBUT, REL_SOLDE_DEBUT, REL_DATE_FIN, REL_SOLDE_FIN, REL_DEVISE, REL_TYPE_RELEVE) VALUES (1, #11/03/2026#, 1200, #11/05/2026#, 1200, 'EUR', 0)")
                    Dim lstIncoherences As New List(Of String)
                    Dim blnLance As Boolean
                    Dim r As Repondeur = Essayer(inst, New List(Of String),
                        Sub(m)
                            Ouvrir(m, m.nbi_RelExtraits)
                            ' This menu item opens FormReleveControlCoherence, which is handled by
                            ' the function below.
                            m.bbiMainMenuUtilitairesControlCoherence.PerformClick()
                        End Sub,
                        Function(f)
                            If TypeOf f IsNot FormReleveControlCoherence Then Return False
                            Dim frm As FormReleveControlCoherence = DirectCast(f, FormReleveControlCoherence)
                            ' The user runs the check on every account, then reads its results.
                            If Not blnLance Then frm.SimpleButtonContrôler.PerformClick() : blnLance = True : Return False
                            ' Results are read only once the run has made the results grid
                            ' visible.
                            If Not frm.GridControlResultats.Visible Then Return False
                            For Each dr As DataRow In DirectCast(frm.GridControlResultats.DataSource, DataTable).Rows
                                lstIncoherences.Add(dr("DOS_INTITULE").ToString() & " : " & dr("ERREUR").ToString())
                            Next
                            ' The label below the grid gives the count of incoherences found.
                            lstIncoherences.Add(frm.lblInfoErreur.Text)
                            ' Quitter closes the form after the results are read.
                            frm.btnQuitter.PerformClick()
                            Return True
                        End Function)

                    Assert.Equal({"COMPTE ESSAI : Solde incohérent entre le relevé du 03/11/2026 et son précédent", "1 incohérence"}, lstIncoherences.ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Initialising one account deletes its statements and entries and clears its last statement
    ''' number, but only after a question. The other account's data stays.
    ''' </summary>
    <Fact>
    Public Sub InitialisationDesComptes_VideLesRelevesEtEcrituresDuCompteChoisi()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CreerCompte(inst, "COMPTE ESSAI", COMPTE)
                    CreerCompte(inst, "COMPTE DEUX", COMPTE2)
                    ' Each account gets one statement with one entry, so exactly one statement and
                    ' one entry of account 1 must remain.
                    File.WriteAllLines(Path.Combine(inst.Racine, "AFB", "RELEVE.EXT"), {
                        Enregistrement("01", "", "011126", "", 100000),
                        Enregistrement("04", "05", "021126", "VIREMENT RECU ESSAI", 10000),
                        Enregistrement("07", "", "031126", "", 110000),
                        Enregistrement("01", "", "011126", "", 50000, COMPTE2),
                        Enregistrement("04", "01", "021126", "CHEQUE ESSAI", -2000, COMPTE2),
                        Enregistrement("07", "", "031126", "", 48000, COMPTE2)})
                    Dim r As Repondeur = Essayer(inst, New List(Of String),
                        Sub(m)
                            Ouvrir(m, m.nbi_RelFichiersAIntegrer)
                            Toolbar1.bbiBarreDOutilReleveFichiersAIntegrerIntegrer.Links(0).PerformClick()
                            ' The utility is opened from the main menu once the file is
                            ' integrated.
                            m.bbiMainMenuUtilitairesInitialisationDesComptesBancaires.PerformClick()
                        End Sub,
                        Function(f)
                            If TypeOf f IsNot FormReleveInitCompte Then Return False
                            ' The user chooses the company, then its account COMPTE DEUX, and initialises it.
                            Dim frm As FormReleveInitCompte = DirectCast(f, FormReleveInitCompte)
                            ' The company is chosen before the account is searched for in
                            ' cboIntitule by its exact text.
                            frm.cboSociete.SelectedIndex = 0
                            frm.cboIntitule.SelectedIndex = frm.cboIntitule.FindStringExact("COMPTE DEUX")
                            ' The confirmation question is answered Yes through reponseMessages.
                            frm.btnInitialiser.PerformClick()
                            ' Setting DialogResult closes the modal form after initialising.
                            frm.DialogResult = DialogResult.Cancel
                            Return True
                        End Function, reponseMessages:=DialogResult.Yes)

                    ' Question 6910 asked, then the account's statements and entries are gone; the other's stay.
                    Assert.Contains(r.Messages, Function(s) s.Contains("COMPTE DEUX"))
                    ' UNION ALL keeps duplicates, so "1","1" is one statement and one entry, both
                    ' of account 1. Nothing of account 2 remains.
                    Assert.Equal({"1", "1"}, Lire(inst, "SELECT DOS_CODE FROM RELEVE UNION ALL SELECT DOS_CODE FROM ECRITURE").Rows.Cast(Of DataRow).Select(Function(d) d(0).ToString()).ToArray())
                    ' Account 2's last statement number reads as NULL.
                    Assert.True(IsDBNull(Lire(inst, "SELECT DOS_NUM_DERN_RLV FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = 2", "SE_SOCW.accdb").Rows(0)(0)))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Remise à disposition stores the requested period on the EBICS operation and starts the
    ''' transmission program on it. Both effects are checked through the files that program and the
    ''' Suite leave.
    ''' </summary>
    <Fact>
    Public Sub RemiseADisposition_DemandeLesRelevesDeLaPeriodeALaBanqueParSonOperationEBICS()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' An EBICS server and its operation that downloads the statements.
                    Executer(inst, "INSERT INTO SERVEUR (NOM_SERVEUR, TYPE_SERVEUR) VALUES ('BANQUE EBICS', 'EBICS')", "SE_ETEW.accdb")
                    Executer(inst, "INSERT INTO OPERATION (ID_SERVEUR, TYPE_SERVEUR, NOM_OPERATION, NOM_FICHIER, SENS_TRANSFERT) VALUES (1, 'EBICS', 'RELEVES DU JOUR', 'RELEVE.EXT', 'R')", "SE_ETEW.accdb")
                    Executer(inst, "INSERT INTO OPE_EBICS (ID_OPERATION, ORDER_TYPE, FILE_FORMAT) VALUES (1, 'FDL', 'camt.fin')", "SE_ETEW.accdb")
                    ' The transmission program is looked for five folders above the program
                    ' folder, under bin. Its journal is the same path with the .log extension.
                    Dim strTeletransmission As String = Path.GetFullPath(Path.Combine(inst.Programme, "..", "..", "..", "..", "..", "bin", "Turbo_Teletransmission.exe"))
                    Dim strJournal As String = Path.ChangeExtension(strTeletransmission, ".log")
                    ' Lines already in the journal are counted first, so only the lines this run
                    ' adds are compared.
                    Dim intLignes As Integer = If(File.Exists(strJournal), File.ReadAllLines(strJournal).Length, 0)
                    Dim intOperations As Integer = -1
                    Dim r As Repondeur = Essayer(inst, New List(Of String),
                        Sub(m)
                            ' The transmission program of the install.
                            Dim ini As New GestionDesFichiersIni.GestionFichierIni(Path.Combine(inst.Programme, "bpeuro.ini"))
                            ' GENERAL/ETEBAC in bpeuro.ini is set to the program before the menu
                            ' item starts it.
                            ini.EcrireINI("GENERAL", "ETEBAC", strTeletransmission)
                            Ouvrir(m, m.nbi_RelExtraits)
                            m.bbiMainMenuUtilitairesRemiseDispo.PerformClick()
                        End Sub,
                        Function(f)
                            If TypeOf f IsNot FormRemiseDisposition Then Return False
                            ' The user ticks the operation, gives it the period, then asks the bank.
                            Dim frm As FormRemiseDisposition = DirectCast(f, FormRemiseDisposition)
                            ' The operations grid is bound to a DataView. Setting SELECTED on its
                            ' first row ticks the operation for the run.
                            Dim dv As DataView = DirectCast(frm.gcListeOpe.DataSource, DataView)
                            ' One row: the only operation inserted above.
                            intOperations = dv.Count
                            dv(0)("SELECTED") = True
                            ' The end date is set before the start date.
                            frm.DateEditFin.EditValue = #11/05/2026#
                            frm.DateEditDebut.EditValue = #11/02/2026#
                            ' spAdd records the period for the ticked operation; _Parameters, read
                            ' back below, holds it.
                            frm.spAdd.PerformClick()
                            frm.SimpleButtonLancerComm.PerformClick()
                            ' Annuler closes the form once the request has been started.
                            frm.btnAnnuler.PerformClick()
                            Return True
                        End Function)

                    Assert.Equal(1, intOperations)
                    ' The period is stored in _Parameters as label;value;# pairs, start first.
                    Assert.Equal("DATE DE DEBUT;02/11/2026;#DATE DE FIN;05/11/2026;#", CStr(Lire(inst, "SELECT _Parameters FROM OPE_EBICS", "SE_ETEW.accdb").Rows(0)(0)))
                    ' The transmission program is started on the operations to run again, listed beside it.
                    Assert.Equal({"/MOPE+"}, File.ReadAllLines(strJournal).Skip(intLignes).ToArray())
                    ' The operations to run are listed in log\Scenario_Fichier.XML, which names
                    ' the operation's file.
                    Assert.Contains("RELEVE.EXT", File.ReadAllText(Path.Combine(inst.Programme, "log", "Scenario_Fichier.XML")))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Two chained statements are integrated, then three previews are checked: the selected
    ''' statement, all statements, and the entries. The export is checked through the ini values it
    ''' leaves and the error it raises.
    ''' </summary>
    <Fact>
    Public Sub ApercusDesRelevesEtDesEcritures_PuisExportDesReleves()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CreerCompte(inst, "COMPTE ESSAI", COMPTE)
                    ' Two statements of the account in one file.
                    File.WriteAllLines(Path.Combine(inst.Racine, "AFB", "RELEVE.EXT"), {
                        Enregistrement("01", "", "011126", "", 100000),
                        Enregistrement("04", "05", "021126", "VIREMENT RECU ESSAI", 25000),
                        Enregistrement("04", "01", "031126", "PRELEVEMENT ESSAI", -15000),
                        Enregistrement("07", "", "031126", "", 110000),
                        Enregistrement("01", "", "031126", "", 110000),
                        Enregistrement("04", "01", "041126", "CHEQUE ESSAI", -2000),
                        Enregistrement("07", "", "051126", "", 108000)})
                    Dim apercus As New List(Of String)
                    Dim blnErreurExport As Boolean
                    ' apercus receives the integration report first, then one text per preview in
                    ' click order.
                    Dim r As Repondeur = Essayer(inst, apercus,
                        Sub(m)
                            Ouvrir(m, m.nbi_RelFichiersAIntegrer)
                            Toolbar1.bbiBarreDOutilReleveFichiersAIntegrerIntegrer.Links(0).PerformClick()
                            ' The statements: the one selected (the first of the grid), then all of them.
                            Ouvrir(m, m.nbi_RelExtraits)
                            ' Row 0 of the statements grid is the later statement, the one opening
                            ' at 1100, as the assertions on apercus(1) show.
                            DataGrid1.gvFrame2ReleveExtraits.FocusedRowHandle = 0
                            ' One preview is for the focused statement; the next covers every
                            ' statement.
                            Toolbar1.bbiBarreDOutilReleveRelevesApercuDuReleveSelectionne.Links(0).PerformClick()
                            Toolbar1.bbiBarreDOutilReleveRelevesApercuDeTousLesReleves.Links(0).PerformClick()
                            ' The entries.
                            Ouvrir(m, m.nbi_RelEcritures)
                            Toolbar1.bbiBarreDOutilReleveEcrituresApercuAvantImpression.Links(0).PerformClick()
                            ' The export of all the statements hands its criteria to TurboImport.exe, which
                            ' this folder of the tests doesn't hold: the program says so, then throws.
                            Ouvrir(m, m.nbi_RelExtraits)
                            ' "Tous les relevés" is ticked, so the export covers every statement.
                            Recherche.ceselectionReleveExtraitsTousLesReleves.Checked = True
                            Try
                                Toolbar1.bbiBarreDOutilReleveRelevesExport.Links(0).PerformClick()
                            Catch ex As Exception When ex.GetType() Is GetType(Exception)
                                blnErreurExport = True
                            End Try
                        End Sub)

                    ' The integration report, then the three previews (their spaces as one).
                    Assert.Equal(4, apercus.Count)
                    ' Blanks, tabs and line breaks collapse to one blank, so phrases spread over
                    ' report cells can be matched as plain text.
                    Dim textes As String() = apercus.Select(Function(a) Text.RegularExpressions.Regex.Replace(a, "\s+", " ")).ToArray()
                    ' The selected statement alone: the first of the grid, the last one.
                    For Each s As String In {"Relevé de compte du 03/11/2026 au 05/11/2026", "Solde créditeur au 03/11/2026 : 1 100,00 EUR", "CHEQUE ESSAI / REF", "TOTAL 20,00 Solde"}
                        ' The second statement alone: opening 1 100,00 and one debit of 20,00.
                        Assert.Contains(s, textes(1))
                    Next
                    Assert.DoesNotContain("VIREMENT RECU ESSAI", textes(1))
                    ' Both statements as one period: debits 150 + 20 = 170, credits 250, and
                    ' closing 1000 - 170 + 250 = 1080.
                    For Each s As String In {"Relevé de compte du 01/11/2026 au 05/11/2026", "Solde créditeur au 01/11/2026 : 1 000,00 EUR", "VIREMENT RECU ESSAI / REF", "CHEQUE ESSAI / REF",
                                             "TOTAL 170,00 250,00", "Solde créditeur au 05/11/2026 : 1 080,00 EUR"}
                        Assert.Contains(s, textes(2))
                    Next
                    ' Three entries. Credits sum to 250,00 and debits to 150 + 20 = 170,00.
                    For Each s As String In {"Liste des écritures bancaires sélectionnées", "Période analysée : 02/11/2026 au 04/11/2026", "Somme des écritures Crédit : 250,00 EUR", "Somme des écritures Débit : 170,00 EUR", "Nb écritures sélectionnées : 3"}
                        Assert.Contains(s, textes(3))
                    Next
                    ' The export's period and account, kept in bpeuro.ini for TurboImport.
                    Dim ini As New GestionDesFichiersIni.GestionFichierIni(Path.Combine(inst.Programme, "bpeuro.ini"))
                    ' The export's end date, written to bpeuro.ini, is the day after today.
                    Assert.Equal(Date.Now.AddDays(1).Date, CDate(ini.LireINI("IMPEXP", "dateFinReleve", "")))
                    ' The export account is the first account, code 1.
                    Assert.Equal("1", ini.LireINI("IMPEXP", "cboCompteExport", ""))
                    Assert.True(blnErreurExport)
                    ' The message naming TurboImport.exe is answered before the exception is
                    ' thrown.
                    Assert.Contains(r.Messages, Function(s) s.Contains("TurboImport.exe"))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A card statement is counted in the list, then described in the detail grid under it.
    ''' </summary>
    <Fact>
    Public Sub InformationsComplementaires_ReleveDebitsCarteBancaire_ListeDansLaGrilleEtSonDetail()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' ReleveCarte holds one statement of two card payments, 4,50 and 13,00.
                    File.WriteAllLines(Path.Combine(inst.Racine, "AFB", "CARTES.TXT"), ReleveCarte())
                    Dim lstFichiers As New List(Of String)
                    Dim lstDetail As New List(Of String)
                    Recherche.RecherchePurgerElementRecherche()
                    Dim r As Repondeur = Essayer(inst, New List(Of String),
                        Sub(m)
                            Ouvrir(m, m.nbi_RelInfoCompl)
                            ' Columns are joined by " | ". The empty COMMENTAIRES leaves the line
                            ' ending in " | ".
                            lstFichiers.AddRange(LignesInfoCompl("NOM_FICHIER", "TYPE_INFO", "NB_INFO", "NB_ECRITURES", "DEJA_INTEGRE", "COMMENTAIRES"))
                            ' The detail grid is bound to a DataView of the statements found in
                            ' the file.
                            For Each drv As DataRowView In DirectCast(Details.gcFrame3ReleveInfoCompl.DataSource, DataView)
                                lstDetail.Add(String.Join(" | ", drv("TYPE_INFO"), drv("RIB"), drv("MONTANT"), drv("NB_ECRITURES")))
                            Next
                        End Sub)

                    ' One line for the file, its two card payments; the detail shows its statement.
                    Assert.Equal({"CARTES.TXT | Relevé Débits Carte Bancaire | 1 | 2 | non | "}, lstFichiers.ToArray())
                    ' The total 0000000000175{ is 175 followed by a final 0 carried as "{", that
                    ' is 1750 cents or 17,5. The 2 is the number of payments.
                    Assert.Equal({"Relevé Débits Carte Bancaire | 30004 00123 00012345678  | 17,5 | 2"}, lstDetail.ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The statement is the same as in CARTES.TXT, saved under a name that contains an apostrophe.
    ''' It must be listed with the same values.
    ''' </summary>
    <Fact>
    Public Sub InformationsComplementaires_FichierDontLeNomPorteUneApostrophe_ListeDansLaGrille()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    File.WriteAllLines(Path.Combine(inst.Racine, "AFB", "CARTES D'AVRIL.TXT"), ReleveCarte())
                    Dim lstFichiers As New List(Of String)
                    Recherche.RecherchePurgerElementRecherche()
                    Essayer(inst, New List(Of String),
                        Sub(m)
                            Ouvrir(m, m.nbi_RelInfoCompl)
                            lstFichiers.AddRange(LignesInfoCompl("NOM_FICHIER", "TYPE_INFO", "NB_INFO", "NB_ECRITURES", "DEJA_INTEGRE"))
                        End Sub)

                    Assert.Equal({"CARTES D'AVRIL.TXT | Relevé Débits Carte Bancaire | 1 | 2 | non"}, lstFichiers.ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The export of the card statement writes a CSV named after today's date in the folder set
    ''' below. Its lines are compared after dropping the column that varies.
    ''' </summary>
    <Fact>
    Public Sub InformationsComplementaires_ExportExcel_EcritLeFichierCSVDesDebitsCarteBancaire()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    File.WriteAllLines(Path.Combine(inst.Racine, "AFB", "CARTES.TXT"), ReleveCarte())
                    Recherche.RecherchePurgerElementRecherche()
                    Dim r As Repondeur = Essayer(inst, New List(Of String),
                        Sub(m)
                            ' The folder the export's dialog opens on.
                            General.GBPEuroIni.EcrireINI("GENERAL", "CheminExportCSV", inst.Racine)
                            Ouvrir(m, m.nbi_RelInfoCompl)
                            ' This context menu item of the grid opens FormExportXLS.
                            m.tsmiGCFrame2ExportXLS.PerformClick()
                        End Sub,
                        Function(f)
                            ' The user exports the columns shown, then saves under the name proposed.
                            If TypeOf f Is FormExportXLS Then DirectCast(f, FormExportXLS).btnExporter.PerformClick() : Return True
                            ' Any other window whose AcceptButton is a Button, the save step among
                            ' them, is accepted as proposed. A window without one is left alone.
                            If TypeOf f.AcceptButton Is Button Then DirectCast(f.AcceptButton, Button).PerformClick() : Return True
                            Return False
                        End Function)

                    ' The file name carries today's date, so it is rebuilt here from Date.Now.
                    Dim strFichier As String = Path.Combine(inst.Racine, "Export_CB_Debit_" & Date.Now.ToString("dd-MM-yyyy") & ".CSV")
                    Assert.True(File.Exists(strFichier))
                    ' One line per card payment under its statement's header (the reception date, second, left aside).
                    Dim lignes As String() = File.ReadAllLines(strFichier, Text.Encoding.GetEncoding(1252)).Select(Function(l) String.Join(";", l.Split(";"c).Where(Function(c, k) k <> 1))).ToArray()
                    ' Amounts of 450 and 1300 cents show as 4,5 and 13. The last column joins
                    ' bank, branch and account without a key: 5 + 5 + 11 characters.
                    Assert.Equal({"Fichier analysé;Numéro Relevé;Domiciliation Bancaire (CB);Domiciliation Bancaire (CG);Domiciliation Bancaire (Compte);Domiciliation Bancaire (Clé RIB);Banque;Date de vente;Montant brut de la transaction;Numéro de Pièce;Numéro Carte;RIB",
                                  "CARTES.TXT;1;30004;00123;00012345678;43;;02/11/2026;4,5;FAC000100000000;497010123456;300040012300012345678",
                                  "CARTES.TXT;1;30004;00123;00012345678;43;;03/11/2026;13;FAC000200000000;497010123456;300040012300012345678"}, lignes)
                    ' The end message reaches r.Messages through Essayer's message handler.
                    Assert.Contains(r.Messages, Function(s) s.Contains("Export terminé"))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Three files of other information are previewed in turn from the same grid. Francs
    ''' equivalents are shown for the totals, and a rejection reason and indicator are shown for the
    ''' intraday movement.
    ''' </summary>
    <Fact>
    Public Sub InformationsComplementaires_ApercusDesPrelevementsRecusEnFrancsEtDesMouvementsIntradayAvecLeurMotifDeRejet()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' Direct debits received (type 80) on the test account: one of 100,00 EUR.
                    File.WriteAllLines(Path.Combine(inst.Racine, "AFB", "PRELEVEMENTS.TXT"), {
                        Enregistrement240(1, "31000001800411260", 22, CB & CG & COMPTE, 43, "BANQUE ESSAI"),
                        Enregistrement240(1, "34000002800411260", 22, CB & CG & COMPTE, 43, "CLIENT DURAND", 129, "COTISATION", 153, "REF PRE 42", 185, "NOVEMBRE", 229, "000000010000"),
                        Enregistrement240(1, "39000003800411260", 22, CB & CG & COMPTE, 229, "000000010000")})
                    ' Unpaid remote payments (type 88): one of 100,00 EUR.
                    File.WriteAllLines(Path.Combine(inst.Racine, "AFB", "TELEREGLEMENTS.TXT"), {
                        Enregistrement240(1, "31000001880411260", 22, CB & CG & COMPTE, 43, "BANQUE ESSAI"),
                        Enregistrement240(1, "34000002880411260", 22, CB & CG & COMPTE, 78, "100960003012345678901", 99, "CLIENT DURAND", 153, "REF TIP 42", 215, "031126", 227, "AM", 229, "000000010000"),
                        Enregistrement240(1, "39000003880411260", 22, CB & CG & COMPTE, 229, "000000010000")})
                    ' Intraday movements (DORVIMEX): one rejected, reason AC, exoneration indicator 1.
                    File.WriteAllLines(Path.Combine(inst.Racine, "AFB", "INTRADAY.TXT"), {
                        Enregistrement240(1, "10", 3, CB, 12, CG, 17, "EUR2", 21, COMPTE, 42, "01"),
                        Enregistrement240(1, "20", 3, CB, 12, CG, 17, "EUR2", 21, COMPTE, 34, "20261102", 42, "AC", 44, "20261103", 52, "VIREMENT REJETE", 90, "1", 91, "0000000000455{", 105, "REF INTRA 7", 121, "FACTURE 17"),
                        Enregistrement240(1, "30", 3, CB, 12, CG, 17, "EUR2", 21, COMPTE, 48, "0000000000000{", 62, "0000000000455{")})
                    ' Each preview adds one text here, in the order of the loop below.
                    Dim apercus As New List(Of String)
                    Recherche.RecherchePurgerElementRecherche()
                    Essayer(inst, apercus,
                        Sub(m)
                            ' The franc equivalent shown, as the settings ask it.
                            General.gblnAfficherEquivalent = True
                            Try
                                Ouvrir(m, m.nbi_RelInfoCompl)
                                Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.gvFrame2ReleveInfoCompl
                                For Each strFichier As String In {"PRELEVEMENTS.TXT", "TELEREGLEMENTS.TXT", "INTRADAY.TXT"}
                                    ' First throws if the file isn't listed. The focused row is
                                    ' the file that the preview button prints.
                                    gv.FocusedRowHandle = Enumerable.Range(0, gv.RowCount).First(Function(i) gv.GetDataRow(i)("NOM_FICHIER").ToString() = strFichier)
                                    Toolbar1.bbiBarreDOutilReleveInformationsComplementairesApercuAvantImpression.Links(0).PerformClick()
                                Next
                            Finally
                                General.gblnAfficherEquivalent = False
                            End Try
                        End Sub)

                    ' The previews (their spaces as one): the totals' equivalent at 6,55957 francs to the euro;
                    ' the movement's rejection reason under Motif Rejet, its indicator under Exoneration.
                    Assert.Equal(3, apercus.Count)
                    Dim textes As String() = apercus.Select(Function(a) Text.RegularExpressions.Regex.Replace(a, "\s+", " ")).ToArray()
                    For Each strTexte As String In textes.Take(2)
                        ' 100,00 × 6,55957 = 655,957, which the preview rounds to 655,96. Both the
                        ' direct-debit file and the remote-payment file show it.
                        Assert.Contains("Montant total : 100,00 EUR Equivalent à 655,96 FRF", strTexte)
                    Next
                    ' The amount 0000000000455{ is 455 followed by a final 0, so 4550 cents, shown
                    ' as 45,5. AC is the text at column 42.
                    Assert.Contains("VIREMENT REJETE AC 45,5", textes(2))
                    ' In the preview, the text at column 121 is followed by the indicator 1 at
                    ' column 90 and the currency.
                    Assert.Contains("FACTURE 17 1 EUR", textes(2))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A pain.002 status report is previewed. The group status, the remittance status and the
    ''' transfer status are each read from their own element.
    ''' </summary>
    <Fact>
    Public Sub InformationsComplementaires_ApercuDUnStatutDeRemiseSEPA_RemiseEtOrdresRegles()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' The bank's status report (pain.002.001.03) of a transfer file accepted, whose remittance and its transfer are settled (ACSC).
                    File.WriteAllText(Path.Combine(inst.Racine, "AFB", "STATUT.XML"), "<?xml version=""1.0"" encoding=""utf-8""?><Document xmlns=""urn:iso:std:iso:20022:tech:xsd:pain.002.001.03""><CstmrPmtStsRpt>" &
                        "<GrpHdr><MsgId>PSR1</MsgId><CreDtTm>2026-11-04T10:00:00</CreDtTm><InitgPty><Id><OrgId><BICOrBEI>BNPAFRPPXXX</BICOrBEI></OrgId></Id></InitgPty></GrpHdr>" &
                        "<OrgnlGrpInfAndSts><OrgnlMsgId>MSG0001</OrgnlMsgId><OrgnlMsgNmId>pain.001.001.03</OrgnlMsgNmId><OrgnlNbOfTxs>1</OrgnlNbOfTxs><OrgnlCtrlSum>150.25</OrgnlCtrlSum><GrpSts>ACCP</GrpSts></OrgnlGrpInfAndSts>" &
                        "<OrgnlPmtInfAndSts><OrgnlPmtInfId>REMISE 1</OrgnlPmtInfId><OrgnlNbOfTxs>1</OrgnlNbOfTxs><OrgnlCtrlSum>150.25</OrgnlCtrlSum><PmtInfSts>ACSC</PmtInfSts>" &
                        "<NbOfTxsPerSts><DtldNbOfTxs>1</DtldNbOfTxs><DtldSts>ACSC</DtldSts><DtldCtrlSum>150.25</DtldCtrlSum></NbOfTxsPerSts></OrgnlPmtInfAndSts></CstmrPmtStsRpt></Document>")
                    Dim apercus As New List(Of String)
                    Recherche.RecherchePurgerElementRecherche()
                    Essayer(inst, apercus,
                        Sub(m)
                            Ouvrir(m, m.nbi_RelInfoCompl)
                            Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.gvFrame2ReleveInfoCompl
                            ' The preview acts on the focused row, so the status file's row is
                            ' focused first. The restitution module is switched on through
                            ' blnRestitutionSepa.
                            gv.FocusedRowHandle = Enumerable.Range(0, gv.RowCount).First(Function(i) gv.GetDataRow(i)("NOM_FICHIER").ToString() = "STATUT.XML")
                            Toolbar1.bbiBarreDOutilReleveInformationsComplementairesApercuAvantImpression.Links(0).PerformClick()
                        End Sub, blnRestitutionSepa:=True)

                    ' The file accepted; the remittance and its transfer shown settled, under their own code.
                    Assert.Equal(1, apercus.Count)
                    Dim strTexte As String = Text.RegularExpressions.Regex.Replace(apercus(0), "\s+", " ")
                    ' The group status ACCP is shown as an executable order, not as an executable
                    ' remittance.
                    Assert.Contains("Ordre exécutable (ACCP)", strTexte)
                    Assert.DoesNotContain("Remise exécutable", strTexte)
                    ' Regex.Matches counts every ACSC, here two: the remittance and its one
                    ' transfer.
                    Assert.Equal(2, Text.RegularExpressions.Regex.Matches(strTexte, "ACSC").Count)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The camt.054 returns of the test account put its transfers back as waiting and create their
    ''' beneficiaries. The return of an unknown account is left out once its creation is refused.
    ''' </summary>
    <Fact>
    Public Sub InformationsComplementaires_IntegrationRetourSepaCamt054_VirementRejeteRemisEnAttente_CompteInconnuNonIntegre()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CreerCompte(inst, "COMPTE ESSAI", COMPTE, IBAN)
                    ' The account is one of the SEPA transfers and direct debits, whose returns the integration checks it is open to.
                    Executer(inst, "INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE) VALUES (1, 'SCT')", "SE_SOCW.accdb")
                    Executer(inst, "INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE) VALUES (1, 'SDD')", "SE_SOCW.accdb")
                    ' Two transfers of the test account returned by the bank, and one of an account the Suite doesn't hold.
                    File.WriteAllText(Path.Combine(inst.Racine, "AFB", "RETOURS.XML"), Camt054(
                        {IBAN & "|FOURNISSEUR ESSAI|FR7610096000301234567890188|150.00|FACTURE 117|AC04", IBAN & "|DUPONT SARL|FR7630002005500000157845Z02|80.50|FACTURE 118|MS03",
                         "FR7610107001011234567890129|AUTRE SOCIETE|FR7617515900000812345678911|20.00|FACTURE 119|AC04"}))
                    Dim lstFichiers As New List(Of String)
                    Dim lstDetail As New List(Of String)
                    Dim intFichiersApres As Integer = -1
                    Recherche.RecherchePurgerElementRecherche()
                    ' The function answers No to any account-creation question and Yes to every
                    ' other message, so the unknown account is never created.
                    Dim r As Repondeur = Essayer(inst, New List(Of String),
                        Sub(m)
                            Ouvrir(m, m.nbi_RelInfoCompl)
                            Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.gvFrame2ReleveInfoCompl
                            ' Read before the integration: NB_ECRITURES 3 counts the three
                            ' returns.
                            lstFichiers.AddRange(LignesInfoCompl("NOM_FICHIER", "TYPE_INFO", "NB_ECRITURES", "DEJA_INTEGRE"))
                            For Each drv As DataRowView In DirectCast(Details.gcFrame3ReleveInfoCompl.DataSource, DataView)
                                lstDetail.Add(String.Join(" | ", drv("TYPE_INFO"), drv("RIB"), drv("MONTANT"), drv("NB_ECRITURES")))
                            Next
                            ' The grid is counted again once the integration has run.
                            Toolbar1.bbiBarreDOutilReleveInformationsComplementairesIntegration.Links(0).PerformClick()
                            intFichiersApres = gv.RowCount
                        End Sub, blnSCT:=True, reponseMessage:=Function(t) If(t.Contains("n'existe pas"), DialogResult.No, DialogResult.Yes))
                    ' The file listed before, its returns by account in the detail; integrated, it leaves the list of the files not integrated.
                    Assert.Equal({"RETOURS.XML | Autres | 3 | non"}, lstFichiers.ToArray())
                    ' Per account: 150.00 + 80.50 gives 230,5 over 2 returns, and 20 over 1. The
                    ' RIB column pads the IBAN with blanks.
                    Assert.Equal({"Autres | " & IBAN & "    | 230,5 | 2", "Autres | FR7610107001011234567890129    | 20 | 1"}, lstDetail.ToArray())
                    Assert.Equal(0, intFichiersApres)
                    Assert.Equal(1, Lire(inst, "SELECT NOM_FICHIER FROM FICHIER_INTEGRE WHERE NOM_FICHIER = 'RETOURS.XML'").Rows.Count)
                    ' Each returned transfer of the test account is waiting again, for its beneficiary created from the file.
                    Dim ct As DataTable = Lire(inst, "SELECT CT_RS, CT_IBAN, CT_MONTANT, CT_REF_ID, CT_RI, SOC_CODE FROM CREDIT_TRANSFERT ORDER BY CT_MONTANT DESC", "SE_SEPA_CT.accdb")
                    ' Rows are ordered by amount, largest first. CT_REF_ID is the EndToEndId
                    ' Camt054 wrote, which is the label without blanks; CT_RI is the label itself.
                    Assert.Equal({"FOURNISSEUR ESSAI|FR7610096000301234567890188|150|FACTURE117|FACTURE 117|1", "DUPONT SARL|FR7630002005500000157845Z02|80,5|FACTURE118|FACTURE 118|1"},
                                 ct.Rows.Cast(Of DataRow).Select(Function(d) String.Join("|", d.ItemArray)).ToArray())
                    ' One beneficiary is created per returned transfer of the test account.
                    Assert.Equal(2, Lire(inst, "SELECT ID_BENEF FROM BENEFICIAIRE", "SE_SEPA_CT.accdb").Rows.Count)
                    ' The account the Suite doesn't hold: its creation refused, its return left out and written in the report.
                    Assert.Equal({"Voulez-vous intégrer ce fichier ?", "Le compte FR7610107001011234567890129 n'existe pas. Voulez-vous le créer ?"}, r.Messages.ToArray())
                    ' The last line of log\RapportFormate.txt records the skipped return and its
                    ' reason.
                    Assert.StartsWith("0;;Le compte débiteur FR7610107001011234567890129 n'est pas un compte de la Suite", File.ReadAllLines(Path.Combine(inst.Programme, "log", "RapportFormate.txt")).Last())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A received camt.054 transfer whose reference matches a payment request marks that request
    ''' paid. The other request is left alone.
    ''' </summary>
    <Fact>
    Public Sub InformationsComplementaires_IntegrationVirementsRecusCamt054_PaieLaDemandeDeReglementDeSaReference()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CreerCompte(inst, "COMPTE ESSAI", COMPTE, IBAN)
                    Executer(inst, "INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE) VALUES (1, 'SCT')", "SE_SOCW.accdb")
                    ' Two payment requests of the company; the file pays the first.
                    Executer(inst, "INSERT INTO DEMANDE_REGLEMENT (SOC_CODE, DRE_RS, DRE_MONTANT, DRE_REF_ID, ETAT_DRE) VALUES (1, 'CLIENT DURAND', 150, 'DRE0001', 'ACCEPTE')", "SE_SMR.accdb")
                    Executer(inst, "INSERT INTO DEMANDE_REGLEMENT (SOC_CODE, DRE_RS, DRE_MONTANT, DRE_REF_ID, ETAT_DRE) VALUES (1, 'CLIENT MARTIN', 80, 'DRE0002', 'ACCEPTE')", "SE_SMR.accdb")
                    ' With blnRecus, the payer is written as Dbtr, the family is RCDT/ESCT and no
                    ' return reason is written.
                    File.WriteAllText(Path.Combine(inst.Racine, "AFB", "RECUS.XML"), Camt054({IBAN & "|CLIENT DURAND|FR7610096000301234567890188|150.00|DRE0001|"}, True))
                    Recherche.RecherchePurgerElementRecherche()
                    Dim r As Repondeur = Essayer(inst, New List(Of String),
                        Sub(m)
                            Ouvrir(m, m.nbi_RelInfoCompl)
                            Toolbar1.bbiBarreDOutilReleveInformationsComplementairesIntegration.Links(0).PerformClick()
                        End Sub,
                        Function(f)
                            ' The SEPAmail integration report that an earlier run may have left is closed.
                            If TypeOf f Is FormRapport Then f.Close()
                            ' The function returns True only for FormRapport, which it has just
                            ' closed. Any other window is left unhandled.
                            Return TypeOf f Is FormRapport
                        End Function, blnSCT:=True, reponseMessages:=DialogResult.Yes)
                    Dim dre As DataTable = Lire(inst, "SELECT DRE_REF_ID, ETAT_DRE, PAYE, MONTANT_PAYE, DATE_PAYE FROM DEMANDE_REGLEMENT ORDER BY DRE_NUM", "SE_SMR.accdb")
                    ' The first request is PAYE, with the amount 150 and the entry's booking date.
                    ' The second keeps ACCEPTE with a NULL amount and date; the lambda turns the
                    ' NULL date into "".
                    Assert.Equal({"DRE0001|PAYE|True|150|03/11/2026", "DRE0002|ACCEPTE|False||"},
                                 dre.Rows.Cast(Of DataRow).Select(Function(d) String.Join("|", d(0), d(1), d(2), d(3), If(IsDBNull(d(4)), "", CDate(d(4)).ToString("dd/MM/yyyy")))).ToArray())
                    ' The report line gives the file, the kind of flow, the payer, his IBAN and
                    ' the request paid.
                    Assert.Equal("RECUS.XML;Virement reçu;CLIENT DURAND;;CLIENT DURAND;FR7610096000301234567890188;1;Demande de règlement DRE0001 payée", File.ReadAllLines(Path.Combine(inst.Programme, "log", "RapportFormate.txt")).Last())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A type 83 change in an AFB 240 file replaces a direct-debit recipient's old account by the
    ''' new one. A recipient the file doesn't name is untouched.
    ''' </summary>
    <Fact>
    Public Sub InformationsComplementaires_IntegrationChangementsDeDomiciliationAFB240_MetAJourLeCompteDuDestinataire()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CreerCompte(inst, "COMPTE ESSAI", COMPTE)
                    ' A recipient of direct debits whose bank moved his account, and one that the file doesn't name.
                    Executer(inst, "INSERT INTO DOMICILIATION_DESTINATAIRE (ID_DEST, DOD_CB, DOD_CG, DOD_COMPTE, DOD_CLERIB) VALUES (1, '10096', '00030', '12345678901', '" & TurboDLL.General.GeneralControlerRib("100960003012345678901" & "00") & "')", "SE_PREW.accdb")
                    ' This recipient has the same bank and branch but another account. The file
                    ' doesn't name it, so it must stay.
                    Executer(inst, "INSERT INTO DOMICILIATION_DESTINATAIRE (ID_DEST, DOD_CB, DOD_CG, DOD_COMPTE, DOD_CLERIB) VALUES (2, '10096', '00030', '99999999999', '11')", "SE_PREW.accdb")
                    File.WriteAllLines(Path.Combine(inst.Racine, "AFB", "CDM.TXT"), {
                        Enregistrement240(1, "31000001830411260", 22, CB & CG & COMPTE, 43, "BANQUE ESSAI"),
                        Enregistrement240(1, "34000002830411260", 78, "100960003012345678901", 99, "CLIENT DURAND", 185, "30002005500000157845Z"),
                        Enregistrement240(1, "39000003")})
                    Dim lstFichiers As New List(Of String)
                    Recherche.RecherchePurgerElementRecherche()
                    Dim r As Repondeur = Essayer(inst, New List(Of String),
                        Sub(m)
                            Ouvrir(m, m.nbi_RelInfoCompl)
                            lstFichiers.AddRange(LignesInfoCompl("NOM_FICHIER", "TYPE_INFO", "NB_ECRITURES", "COMMENTAIRES"))
                            Toolbar1.bbiBarreDOutilReleveInformationsComplementairesIntegration.Links(0).PerformClick()
                        End Sub, reponseMessages:=DialogResult.Yes)
                    ' Ordered by DOD_CODE, so the updated recipient comes first.
                    Dim dod As DataTable = Lire(inst, "SELECT DOD_CB, DOD_CG, DOD_COMPTE, DOD_CLERIB FROM DOMICILIATION_DESTINATAIRE ORDER BY DOD_CODE", "SE_PREW.accdb")
                    Assert.Equal({"CDM.TXT | Autres | 1 | "}, lstFichiers.ToArray())
                    ' The change's old account replaced by the new one (its key computed); the account the file doesn't name stays.
                    Assert.Equal({"Voulez-vous intégrer les informations complémentaires de ce fichier ?", "1 domiciliation(s) mise(s) à jour pour 1 changement(s) de coordonnées bancaires reçu(s)."}, r.Messages.ToArray())
                    ' The new RIB at column 185, 30002005500000157845Z, splits as 30002, 00550 and
                    ' 0000157845Z, with its key computed as 02. The second row is unchanged.
                    Assert.Equal({"30002|00550|0000157845Z|02", "10096|00030|99999999999|11"}, dod.Rows.Cast(Of DataRow).Select(Function(d) String.Join("|", d.ItemArray)).ToArray())
                    ' The file is recorded in FICHIER_INTEGRE once integrated.
                    Assert.Equal(1, Lire(inst, "SELECT NOM_FICHIER FROM FICHIER_INTEGRE WHERE NOM_FICHIER = 'CDM.TXT'").Rows.Count)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The same change, type 23, applied to transfer beneficiaries in SE_VIRW.accdb. A change whose
    ''' old account no beneficiary has is counted but changes nothing.
    ''' </summary>
    <Fact>
    Public Sub InformationsComplementaires_IntegrationChangementsDeDomiciliationAFB240_MetAJourLeCompteDuBeneficiaire_ChangementSansCompteConnuSansEffet()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CreerCompte(inst, "COMPTE ESSAI", COMPTE)
                    ' A beneficiary of transfers whose bank moved his account.
                    Executer(inst, "INSERT INTO DOMICILIATION_BENEFICIAIRE (ID_BENEF, DOB_CB, DOB_CG, DOB_COMPTE, DOB_CLERIB) VALUES (1, '10096', '00030', '12345678901', '" & TurboDLL.General.GeneralControlerRib("100960003012345678901" & "00") & "')", "SE_VIRW.accdb")
                    ' Changes of transfer beneficiaries (type 23): his, then one of an account no beneficiary has.
                    File.WriteAllLines(Path.Combine(inst.Racine, "AFB", "CDMVIR.TXT"), {
                        Enregistrement240(1, "31000001230411260", 22, CB & CG & COMPTE, 43, "BANQUE ESSAI"),
                        Enregistrement240(1, "34000002230411260", 78, "100960003012345678901", 99, "FOURNISSEUR DUPONT", 185, "30002005500000157845Z"),
                        Enregistrement240(1, "34000003230411260", 78, "175150000008123456789", 99, "FOURNISSEUR INCONNU", 185, "101070010112345678901"),
                        Enregistrement240(1, "39000004")})
                    Dim lstFichiers As New List(Of String)
                    Recherche.RecherchePurgerElementRecherche()
                    Dim r As Repondeur = Essayer(inst, New List(Of String),
                        Sub(m)
                            Ouvrir(m, m.nbi_RelInfoCompl)
                            lstFichiers.AddRange(LignesInfoCompl("NOM_FICHIER", "CODE_ENREGISTREMENT", "NB_ECRITURES"))
                            Toolbar1.bbiBarreDOutilReleveInformationsComplementairesIntegration.Links(0).PerformClick()
                        End Sub, reponseMessages:=DialogResult.Yes)
                    ' The code is CDM, and both 34 records are counted.
                    Assert.Equal({"CDMVIR.TXT | CDM | 2"}, lstFichiers.ToArray())
                    ' The beneficiary's old account replaced by the new one; the change that no beneficiary's account matches is counted, and updates nothing.
                    Assert.Equal({"Voulez-vous intégrer les informations complémentaires de ce fichier ?", "1 domiciliation(s) mise(s) à jour pour 2 changement(s) de coordonnées bancaires reçu(s)."}, r.Messages.ToArray())
                    ' The one beneficiary row now carries the new bank, branch, account and key.
                    Assert.Equal({"30002|00550|0000157845Z|02"}, Lire(inst, "SELECT DOB_CB, DOB_CG, DOB_COMPTE, DOB_CLERIB FROM DOMICILIATION_BENEFICIAIRE", "SE_VIRW.accdb").Rows.Cast(Of DataRow).Select(Function(d) String.Join("|", d.ItemArray)).ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Currency rates are integrated from the newest file, adding a currency the Suite lacks. An
    ''' older file is refused once the rates are already newer, and isn't recorded.
    ''' </summary>
    <Fact>
    Public Sub InformationsComplementaires_IntegrationCoursDeDevise_MetAJourLesCoursEtAjouteLaDevise_UnFichierPlusAncienNIntegreRien()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' A file of currency rates (records of at most 80 characters): the dollar known to the Suite, a currency it doesn't hold;
                    ' then an older file of the dollar.
                    File.WriteAllLines(Path.Combine(inst.Racine, "AFB", "COURS.TXT"), {
                        Enregistrement240(1, "03", 27, "041126").TrimEnd(),
                        Enregistrement240(1, "06", 15, "USDDOLLAR US", 64, "00000000125004").TrimEnd(),
                        Enregistrement240(1, "06", 15, "MURROUPIE MAURICIENNE", 64, "00000000050002").TrimEnd(),
                        Enregistrement240(1, "08", 15, "041126", 29, "002").TrimEnd()})
                    ' This older file's single rate must not replace the newer one.
                    File.WriteAllLines(Path.Combine(inst.Racine, "AFB", "ANCIENS.TXT"), {
                        Enregistrement240(1, "03", 27, "011126").TrimEnd(),
                        Enregistrement240(1, "06", 15, "USDDOLLAR US", 64, "00000000110004").TrimEnd(),
                        Enregistrement240(1, "08", 15, "011126", 29, "001").TrimEnd()})
                    Dim lstFichiers As New List(Of String)
                    Dim apercus As New List(Of String)
                    Dim blnIntegration As Boolean = False
                    Recherche.RecherchePurgerElementRecherche()
                    Dim r As Repondeur = Essayer(inst, apercus,
                        Sub(m)
                            Ouvrir(m, m.nbi_RelInfoCompl)
                            Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.gvFrame2ReleveInfoCompl
                            lstFichiers.AddRange(LignesInfoCompl("NOM_FICHIER", "CODE_ENREGISTREMENT", "NB_ECRITURES", "COMMENTAIRES"))
                            For Each strFichier As String In {"COURS.TXT", "ANCIENS.TXT"}
                                ' LocateByValue returns the handle of the row holding the file
                                ' name, and the button then acts on that row.
                                gv.FocusedRowHandle = gv.LocateByValue("NOM_FICHIER", strFichier)
                                ' The value is overwritten on each pass, so the one kept is the
                                ' button's state for ANCIENS.TXT: still enabled for the older
                                ' file.
                                blnIntegration = Toolbar1.bbiBarreDOutilReleveInformationsComplementairesIntegration.Enabled
                                Toolbar1.bbiBarreDOutilReleveInformationsComplementairesIntegration.Links(0).PerformClick()
                            Next
                        End Sub, reponseMessages:=DialogResult.Yes)
                    ' Sorted, because the grid's row order isn't what is checked.
                    Assert.Equal({"ANCIENS.TXT | COURS_DEVISE | 1 | Cours de devise", "COURS.TXT | COURS_DEVISE | 2 | Cours de devise"}, lstFichiers.OrderBy(Function(s) s).ToArray())
                    Assert.True(blnIntegration)
                    ' The Suite keeps euros for one unit: the file's rate inverted; the new currency added; the date of the file's rates.
                    Dim dev As DataTable = Lire(inst, "SELECT DEV_ISO_DEVISE, DEV_INTITULE_DEVISE, DEV_TAUX, DEV_DATE_MAJ FROM DEVISE WHERE DEV_ISO_DEVISE IN ('USD', 'MUR') ORDER BY DEV_ISO_DEVISE", "SE_PaysDevise.accdb")
                    Assert.Equal({"MUR|ROUPIE MAURICIENNE|0,02|04/11/2026", "USD|DOLLAR DES ETATS-UNIS|0,8|04/11/2026"},
                                 dev.Rows.Cast(Of DataRow).Select(Function(d) String.Join("|", d(0), d(1), d(2), CDate(d(3)).ToString("dd/MM/yyyy"))).ToArray())
                    ' The rates printed; the older file's dollar left as it was, the file not recorded.
                    Assert.Equal(1, apercus.Count)
                    ' There is only one preview: printing is offered after the first file, and the
                    ' second integrates nothing.
                    Assert.Matches("MUR.+ROUPIE MAURICIENNE", apercus(0))
                    Assert.Equal({"Voulez-vous intégrer les cours des devises de ce fichier ?", "Les cours des devises ont été intégrés. Voulez-vous les imprimer ?",
                                  "Voulez-vous intégrer les cours des devises de ce fichier ?", "Les cours des devises sont déjà à jour (1 cours à la date la plus récente du fichier)."}, r.Messages.ToArray())
                    ' Only COURS.TXT is recorded; ANCIENS.TXT is not.
                    Assert.Equal({"COURS.TXT"}, Lire(inst, "SELECT NOM_FICHIER FROM FICHIER_INTEGRE").Rows.Cast(Of DataRow).Select(Function(d) CStr(d(0))).ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' An acmt.022 correction moves a known customer's recipient and beneficiary accounts to the
    ''' new bank and updates the mandate and the waiting transfer. It reports an unknown account as
    ''' corrected nowhere.
    ''' </summary>
    <Fact>
    Public Sub InformationsComplementaires_IntegrationCorrectionsDeDomiciliationAcmt022_NouveauCompteDuDestinataireEtDuBeneficiaire_CompteInconnuNonCorrige()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Const ANCIEN As String = "FR7610096000301234567890188"
                    Const NOUVEAU As String = "FR7630002005500000157845Z02"
                    ' The customer DURAND, a recipient of SEPA direct debits (his mandate in use) and a beneficiary of SEPA transfers (one waiting), at his old bank.
                    Executer(inst, "INSERT INTO DESTINATAIRE (ID_DEST, DEST_CODE, DEST_RS) VALUES (1, 'DURAND', 'CLIENT DURAND')", "SE_SEPA_DD.accdb")
                    ' DOD_CODE 1 is the key the mandate refers to.
                    Executer(inst, "INSERT INTO DOMICILIATION_DESTINATAIRE (DOD_CODE, ID_DEST, DOD_IBAN) VALUES (1, 1, '" & ANCIEN & "')", "SE_SEPA_DD.accdb")
                    ' RCUR marks the mandate as one already in use.
                    Executer(inst, "INSERT INTO MANDAT (SOC_CODE, DOD_CODE, MANDAT_REF, ETAT_MANDAT) VALUES (1, 1, 'RUM0001', 'RCUR')", "SE_SEPA_DD.accdb")
                    Executer(inst, "INSERT INTO BENEFICIAIRE (ID_BENEF, BENEF_CODE, BENEF_RS) VALUES (1, 'DURAND', 'CLIENT DURAND')", "SE_SEPA_CT.accdb")
                    Executer(inst, "INSERT INTO DOMICILIATION_BENEFICIAIRE (DOB_CODE, ID_BENEF, DOB_IBAN) VALUES (1, 1, '" & ANCIEN & "')", "SE_SEPA_CT.accdb")
                    ' DOB_CODE 1 ties the waiting transfer to the beneficiary's domiciliation.
                    Executer(inst, "INSERT INTO CREDIT_TRANSFERT (SOC_CODE, ID_BENEF, DOB_CODE, CT_RS, CT_IBAN, CT_MONTANT) VALUES (1, 1, 1, 'CLIENT DURAND', '" & ANCIEN & "', 150)", "SE_SEPA_CT.accdb")
                    ' His new account at another bank; a customer the Suite doesn't know.
                    File.WriteAllText(Path.Combine(inst.Racine, "AFB", "MOBILITE.XML"), Acmt022(
                        {"CLIENT DURAND|" & ANCIEN & "|CMCIFRPPXXX|" & NOUVEAU & "|CRLYFRPPXXX|CREDIT LYONNAIS", "CLIENT INCONNU|FR7617515900000812345678911|CEPAFRPPXXX|FR7610107001011234567890129|BREDFRPPXXX|BRED"}))
                    Dim lstFichiers As New List(Of String)
                    Dim lstRapport As New List(Of String)
                    Recherche.RecherchePurgerElementRecherche()
                    Dim r As Repondeur = Essayer(inst, New List(Of String),
                        Sub(m)
                            Ouvrir(m, m.nbi_RelInfoCompl)
                            ' Two corrections, under the code CDM_ACMT.
                            lstFichiers.AddRange(LignesInfoCompl("NOM_FICHIER", "TYPE_INFO", "CODE_ENREGISTREMENT", "NB_ECRITURES"))
                            Toolbar1.bbiBarreDOutilReleveInformationsComplementairesIntegration.Links(0).PerformClick()
                        End Sub,
                        Function(f)
                            ' The integration's report: one line per correction.
                            If TypeOf f IsNot FormRapportMigration Then Return False
                            ' The report form's grid is bound to a DataTable with one row per
                            ' correction.
                            For Each dr As DataRow In DirectCast(DirectCast(f, FormRapportMigration).GridControlRapport.DataSource, DataTable).Rows
                                lstRapport.Add(String.Join(" | ", dr("NOM_EMETTEUR"), dr("DOM_EMETTEUR"), dr("NOM_DEST"), dr("DOM_DEST"), dr("CONVERTIT"), dr("MESSAGES")))
                            Next
                            ' The form is closed here once read, and True is returned.
                            f.Close()
                            Return True
                        End Function, reponseMessages:=DialogResult.Yes, blnRestitutionSepa:=True)
                    Assert.Equal({"MOBILITE.XML | Corrections de domiciliation applicables | CDM_ACMT | 2"}, lstFichiers.ToArray())
                    ' The recipient's and the beneficiary's account moved to the new bank; the mandate in use starts again (FRST) with the old BIC kept; the waiting transfer follows.
                    Assert.Equal(NOUVEAU & "|CREDIT LYONNAIS", String.Join("|", Lire(inst, "SELECT DOD_IBAN, DOD_AGENCE FROM DOMICILIATION_DESTINATAIRE", "SE_SEPA_DD.accdb").Rows(0).ItemArray))
                    ' RCUR becomes FRST, and OLD_DEST_BIC keeps the correction's old BIC.
                    Assert.Equal("FRST|CMCIFRPPXXX", String.Join("|", Lire(inst, "SELECT ETAT_MANDAT, OLD_DEST_BIC FROM MANDAT", "SE_SEPA_DD.accdb").Rows(0).ItemArray))
                    Assert.Equal(NOUVEAU & "|CREDIT LYONNAIS", String.Join("|", Lire(inst, "SELECT DOB_IBAN, DOB_AGENCE FROM DOMICILIATION_BENEFICIAIRE", "SE_SEPA_CT.accdb").Rows(0).ItemArray))
                    ' The waiting transfer takes the new IBAN and the new BIC.
                    Assert.Equal(NOUVEAU & "|CRLYFRPPXXX", String.Join("|", Lire(inst, "SELECT CT_IBAN, CT_BQE_BIC FROM CREDIT_TRANSFERT", "SE_SEPA_CT.accdb").Rows(0).ItemArray))
                    Assert.Equal(1, Lire(inst, "SELECT NOM_FICHIER FROM FICHIER_INTEGRE WHERE NOM_FICHIER = 'MOBILITE.XML'").Rows.Count)
                    ' The report: the correction done for the recipient and the beneficiary; the unknown customer's account corrected nowhere.
                    Assert.Equal({"CMCIFRPPXXX | " & ANCIEN & " | CRLYFRPPXXX | " & NOUVEAU & " | 1 | Destinataire CLIENT DURAND : compte " & ANCIEN & " remplacé par " & NOUVEAU & vbCrLf & "Bénéficiaire CLIENT DURAND : compte " & ANCIEN & " remplacé par " & NOUVEAU,
                                  "CEPAFRPPXXX | FR7617515900000812345678911 | BREDFRPPXXX | FR7610107001011234567890129 | 0 | Aucun destinataire ni bénéficiaire n'a le compte FR7617515900000812345678911 (CLIENT INCONNU)"}, lstRapport.ToArray())
                    ' Only the integration question is asked. The report comes in its form, not as
                    ' a message.
                    Assert.Equal({"Voulez-vous intégrer les informations complémentaires de ce fichier ?"}, r.Messages.ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>The rows of Informations complémentaires' grid, the columns given joined by " | ".</summary>
    Private Shared Function LignesInfoCompl(ByVal ParamArray strColonnes As String()) As String()
        ' GetDataRow(i)(c) throws for a column that isn't in the grid's table. String.Join turns
        ' DBNull into an empty text, which gives the empty fields at the line ends.
        Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.gvFrame2ReleveInfoCompl
        ' Rows follow the grid's current order and filter.
        Return Enumerable.Range(0, gv.RowCount).Select(Function(i) String.Join(" | ", strColonnes.Select(Function(c) gv.GetDataRow(i)(c)))).ToArray()
    End Function

    ''' <summary>A 240-character CFONB record: the given zones as pairs of a column (from 1) and a text.</summary>
    Private Shared Function Enregistrement240(ByVal ParamArray zones As Object()) As String
        ' The record starts as 240 blanks, so any column not given stays blank.
        Dim c As Char() = New String(" "c, 240).ToCharArray()
        ' Zones alternate column and text: (1, "03", 27, "x") writes "03" from index 0 and "x"
        ' from index 26. An odd count throws on zones(i + 1).
        For i As Integer = 0 To zones.Length - 1 Step 2
            ' Columns are counted from 1, hence the -1. CopyTo overwrites, so a later zone wins
            ' where zones overlap. A text running past column 240 throws
            ' ArgumentOutOfRangeException.
            CStr(zones(i + 1)).CopyTo(0, c, CInt(zones(i)) - 1, CStr(zones(i + 1)).Length)
        Next
        Return New String(c)
    End Function

    ''' <summary>
    ''' A camt.054 notification of SEPA credit transfers returned by the bank (or received, with
    ''' blnRecus), one account a notification: each given as "account's IBAN|beneficiary (payer)|his
    ''' IBAN|amount|label|reason".
    ''' </summary>
    Private Shared Function Camt054(ByVal retours As String(), Optional ByVal blnRecus As Boolean = False) As String
        ' The element name of the other party: Dbtr for a received transfer, Cdtr for a return.
        Dim strPartie As String = If(blnRecus, "Dbtr", "Cdtr")
        Dim sb As New Text.StringBuilder
        sb.Append("<?xml version=""1.0"" encoding=""UTF-8""?><Document xmlns=""urn:iso:std:iso:20022:tech:xsd:camt.054.001.02""><BkToCstmrDbtCdtNtfctn>")
        sb.Append("<GrpHdr><MsgId>NTF1</MsgId><CreDtTm>2026-11-04T08:00:00</CreDtTm></GrpHdr>")
        Dim intNtfctn As Integer = 0
        ' One Ntfctn per account, grouped on the first field in order of first appearance and
        ' numbered NTF1-1, NTF1-2 and so on.
        For Each notification In retours.GroupBy(Function(s) s.Split("|"c)(0))
            intNtfctn += 1
            ' The sum is parsed with the invariant culture because the fields use a dot: "150.00"
            ' + "80.50" = 230.50, written back with a dot.
            Dim somme As Decimal = notification.Sum(Function(s) Decimal.Parse(s.Split("|"c)(3), Globalization.CultureInfo.InvariantCulture))
            sb.Append("<Ntfctn><Id>NTF1-" & intNtfctn & "</Id><CreDtTm>2026-11-04T08:00:00</CreDtTm>")
            sb.Append("<Acct><Id><IBAN>" & notification.Key & "</IBAN></Id><Ccy>EUR</Ccy><Nm>COMPTE</Nm><Svcr><FinInstnId><BIC>BNPAFRPPXXX</BIC></FinInstnId></Svcr></Acct>")
            ' Every entry is counted as a credit; debit count and sum are written as 0.
            sb.Append("<TxsSummry><TtlNtries><NbOfNtries>" & notification.Count() & "</NbOfNtries></TtlNtries><TtlCdtNtries><NbOfNtries>" & notification.Count() & "</NbOfNtries><Sum>" & somme.ToString(Globalization.CultureInfo.InvariantCulture) & "</Sum></TtlCdtNtries>" &
                      "<TtlDbtNtries><NbOfNtries>0</NbOfNtries><Sum>0</Sum></TtlDbtNtries></TxsSummry>")
            For Each s In notification
                Dim t As String() = s.Split("|"c)
                ' Each entry is credited and booked, with the same fixed booking and value date.
                sb.Append("<Ntry><Amt Ccy=""EUR"">" & t(3) & "</Amt><CdtDbtInd>CRDT</CdtDbtInd><Sts>BOOK</Sts><BookgDt><Dt>2026-11-03</Dt></BookgDt><ValDt><Dt>2026-11-03</Dt></ValDt>")
                ' The family is RCDT/ESCT for a received transfer and ICDT/RRTN for a return.
                sb.Append("<BkTxCd><Domn><Cd>PMNT</Cd><Fmly><Cd>" & If(blnRecus, "RCDT</Cd><SubFmlyCd>ESCT", "ICDT</Cd><SubFmlyCd>RRTN") & "</SubFmlyCd></Fmly></Domn></BkTxCd>")
                ' EndToEndId is the label without blanks ("FACTURE 117" gives "FACTURE117"). The
                ' instructed amount repeats the entry amount.
                sb.Append("<NtryDtls><TxDtls><Refs><EndToEndId>" & t(4).Replace(" ", "") & "</EndToEndId></Refs><AmtDtls><InstdAmt><Amt Ccy=""EUR"">" & t(3) & "</Amt></InstdAmt></AmtDtls>")
                sb.Append("<RltdPties><" & strPartie & "><Nm>" & t(1) & "</Nm></" & strPartie & "><" & strPartie & "Acct><Id><IBAN>" & t(2) & "</IBAN></Id></" & strPartie & "Acct></RltdPties>")
                ' The other party's agent BIC is the same fixed value for every entry.
                sb.Append("<RltdAgts><" & strPartie & "Agt><FinInstnId><BIC>CMCIFRPPXXX</BIC></FinInstnId></" & strPartie & "Agt></RltdAgts><RmtInf><Ustrd>" & t(4) & "</Ustrd></RmtInf>")
                ' Only returns carry RtrInf, with the reason from the sixth field. For received
                ' transfers that field is written nowhere, so it may be empty.
                sb.Append(If(blnRecus, "", "<RtrInf><Rsn><Cd>" & t(5) & "</Cd></Rsn><AddtlInf>/RTYP/RJCT</AddtlInf></RtrInf>") & "</TxDtls></NtryDtls></Ntry>")
            Next
            sb.Append("</Ntfctn>")
        Next
        sb.Append("</BkToCstmrDbtCdtNtfctn></Document>")
        Return sb.ToString()
    End Function

    ''' <summary>An acmt.022 of corrections of bank details, each given as "holder|old IBAN|old BIC|new IBAN|new BIC|new bank's name".</summary>
    Private Shared Function Acmt022(ByVal corrections As String()) As String
        Dim sb As New Text.StringBuilder
        ' The document uses the acmt.022.001.02 namespace with one IdModAdvc root.
        sb.Append("<?xml version=""1.0"" encoding=""UTF-8""?><Document xmlns=""urn:iso:std:iso:20022:tech:xsd:acmt.022.001.02""><IdModAdvc>")
        sb.Append("<Assgnmt><MsgId>ACMT1</MsgId><CreDtTm>2026-11-04T08:00:00</CreDtTm><Cretr><Pty><Nm>BANQUE ESSAI</Nm></Pty><Agt><FinInstnId><BICFI>BNPAFRPPXXX</BICFI></FinInstnId></Agt></Cretr>")
        ' The assignee's name is the test company's, taken from Installation.SOCIETE.
        sb.Append("<Assgnr><Agt><FinInstnId><BICFI>BNPAFRPPXXX</BICFI></FinInstnId></Agt></Assgnr><Assgne><Pty><Nm>" & Installation.SOCIETE & "</Nm></Pty><Agt><FinInstnId><BICFI>BNPAFRPPXXX</BICFI></FinInstnId></Agt></Assgne></Assgnmt>")
        For Each c As String In corrections
            Dim t As String() = c.Split("|"c)
            ' Each Mod is identified by the old IBAN. A correction needs six "|" fields, or t(5)
            ' throws below.
            sb.Append("<Mod><Id>" & t(1) & "</Id><OrgnlPtyAndAcctId><Pty><Nm>" & t(0) & "</Nm></Pty><Acct><IBAN>" & t(1) & "</IBAN></Acct><Agt><FinInstnId><BICFI>" & t(2) & "</BICFI></FinInstnId></Agt></OrgnlPtyAndAcctId>")
            ' The updated account and agent, with the new bank's name under FinInstnId.
            sb.Append("<UpdtdPtyAndAcctId><Acct><IBAN>" & t(3) & "</IBAN></Acct><Agt><FinInstnId><BICFI>" & t(4) & "</BICFI><Nm>" & t(5) & "</Nm></FinInstnId></Agt></UpdtdPtyAndAcctId></Mod>")
        Next
        sb.Append("</IdModAdvc></Document>")
        Return sb.ToString()
    End Function

    ''' <summary>A statement of card debits (records of 105 characters): its 01 of the test account, the card (04 S), two payments, the end (07).</summary>
    Private Shared Function ReleveCarte() As String()
        ' Records of 105 characters. The 01 has the account at 22, the bank at 33, the branch at
        ' 38 and the total 1750 cents at 91. A 04 record has "S" at 8 and the card number at 72.
        ' Two payments follow, each with a label at 18, a date at 33, a piece number at 84 and an
        ' amount at 91: 450 and 1300 cents. The 07 closes it.
        Return {EnregistrementCarte(1, "01", 22, COMPTE, 33, CB, 38, CG, 91, "0000000000175{"),
                EnregistrementCarte(1, "04", 8, "S", 72, "497010123456"),
                EnregistrementCarte(1, "04", 18, "BOULANGERIE", 33, "261102", 84, "FAC0001", 91, "0000000000045{"),
                EnregistrementCarte(1, "04", 18, "LIBRAIRIE", 33, "261103", 84, "FAC0002", 91, "0000000000130{"),
                EnregistrementCarte(1, "07")}
    End Function

    ''' <summary>A 105-character record of a card statement: the given zones as pairs of a column (from 1) and a text, the last column filled.</summary>
    Private Shared Function EnregistrementCarte(ByVal ParamArray zones As Object()) As String
        ' The record starts as 105 blanks.
        Dim c As Char() = New String(" "c, 105).ToCharArray()
        ' The last column is set to "0" before the zones are written, so a zone reaching column
        ' 105 would replace it.
        c(104) = "0"c
        For i As Integer = 0 To zones.Length - 1 Step 2
            ' The same 1-based copy as in Enregistrement240, overwriting on overlap.
            CStr(zones(i + 1)).CopyTo(0, c, CInt(zones(i)) - 1, CStr(zones(i + 1)).Length)
        Next
        Return New String(c)
    End Function

    ''' <summary>A CFONB 120 complementary record (05) of the test account's last entry: its qualifier and 70 characters of information.</summary>
    Private Shared Function Complement(ByVal strQualifiant As String, ByVal strTexte As String) As String
        ' The zones are "05" 2, bank 5, four blanks, branch 5, "EUR2 " 5, account 11, then blanks
        ' of 2, 6 and 5, the qualifier, 70 of text and 2 blanks. That makes 117 plus the
        ' qualifier, so the qualifier must be 3 characters long, as "LIB" is, and the text at most
        ' 70.
        Dim strLigne As String = "05" & CB & "    " & CG & "EUR2 " & COMPTE & "  " & "      " & "     " & strQualifiant & strTexte.PadRight(70) & "  "
        Assert.Equal(120, strLigne.Length)
        Return strLigne
    End Function

    ''' <summary>
    ''' Starts the suite with the statements module (and the LCR replies when asked) and runs the
    ''' user's actions on the main window: messages answered OK (or as asked), each print
    ''' preview's text kept in apercus and the preview closed, an error window failing the test;
    ''' the other windows go to autres.
    ''' </summary>
    Private Shared Function Essayer(ByVal inst As Installation, ByVal apercus As List(Of String), ByVal actions As Action(Of Mainform), Optional ByVal autres As Func(Of Form, Boolean) = Nothing,
                                    Optional ByVal blnReleveLCR As Boolean = False, Optional ByVal reponseMessages As DialogResult = DialogResult.OK, Optional ByVal blnSCT As Boolean = False,
                                    Optional ByVal reponseMessage As Func(Of String, DialogResult) = Nothing, Optional ByVal blnRestitutionSepa As Boolean = False) As Repondeur
        ' Set by the handler when an error window appears, and checked once the program has ended.
        Dim strErreur As String = Nothing
        ' Printing systems are compared by identity, so a preview window seen twice with the same
        ' document adds its text once.
        Dim documents As New HashSet(Of DevExpress.XtraPrinting.PrintingSystem)
        Dim r As Repondeur = inst.Demarrer(
            Sub(modules)
                ' The statements module is always switched on; the other modules only when a test
                ' asks for them.
                modules.Releve = True
                modules.ReleveLCR = blnReleveLCR
                modules.SEPACreditTransfert = blnSCT
                modules.Restitution_SEPA = blnRestitutionSepa
            End Sub,
            Function(f)
                ' Messages are handled first. When reponseMessage is given, it answers from the
                ' message's text; otherwise every message gets the single reponseMessages result.
                If Repondeur.EstMessage(f) Then f.DialogResult = If(reponseMessage Is Nothing, reponseMessages, reponseMessage(Repondeur.TexteMessage(f))) : Return True
                ' The error window's text is kept and the window dismissed, so the run can end.
                ' The assertion after Demarrer then fails with that text.
                If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                If TypeOf f Is FormImpressionDevExpress Then
                    ' The suite shows every preview in one window: each report is read once, and
                    ' the window is answered again when it comes back with the next one.
                    Dim ps As DevExpress.XtraPrinting.PrintingSystem = DirectCast(f, FormImpressionDevExpress).PrintControl1.PrintingSystem
                    ' HashSet.Add returns False for a printing system already read, so its text
                    ' isn't added twice.
                    If documents.Add(ps) Then apercus.Add(Repondeur.TexteApercu(ps))
                    f.Close()
                    Return False
                End If
                ' Windows other than the main one go to autres. Without autres they are left
                ' unhandled, with False.
                If TypeOf f IsNot Mainform Then Return autres IsNot Nothing AndAlso autres(f)
                Try
                    ' The actions run once on the main window. The Finally closes it even when an
                    ' action throws, so the program ends and the exception reaches the test.
                    actions(DirectCast(f, Mainform))
                Finally
                    f.Close()
                End Try
                Return True
            End Function)
        ' The error window's text is the assertion's message.
        Assert.True(strErreur Is Nothing, strErreur)
        Return r
    End Function

    ''' <summary>A file of replies to bills in the AFB folder: a statement of one bill of exchange to pay, drawn by a supplier on the test account.</summary>
    Private Shared Sub EcrireReponsesLCR(ByVal inst As Installation)
        ' Records 31, 34, 36 and 39 are numbered 1 to 4. The amount 12345 at column 229 of the 34
        ' and 36 records is 123,45.
        File.WriteAllLines(Path.Combine(inst.Racine, "AFB", "REPONSES.RLC"), {
            EnregistrementLCR("31", 1, 11, "041126"),
            EnregistrementLCR("34", 2, 11, "101126", 22, "100961800000011122233", 43, "FOURNISSEUR ESSAI", 67, "101126", 131, "FACTURE 123", 155, "041126", 162, "1", 163, "REF123", 183, "011126", 229, "000000012345"),
            EnregistrementLCR("36", 3, 11, "101126", 17, "00000001", 25, "081126", 31, "101126", 229, "000000012345"),
            EnregistrementLCR("39", 4)})
    End Sub

    ''' <summary>
    ''' A 240-character record of a reply to bills of exchange (LCR) of the test account: code,
    ''' number, operation 60, the test account as the drawee (columns 78-98), then the given
    ''' zones as pairs of a column (from 1) and a text.
    ''' </summary>
    Private Shared Function EnregistrementLCR(ByVal strCode As String, ByVal intNumero As Integer, ByVal ParamArray zones As Object()) As String
        ' The record starts as 240 blanks.
        Dim c As Char() = New String(" "c, 240).ToCharArray()
        ' The first zone is written from column 1: the code, a six-digit number, then "60" except
        ' on the 39 record. ("34", 2) gives "3400000260".
        Dim lstZones As New List(Of Object) From {1, strCode & intNumero.ToString("000000") & If(strCode = "39", "", "60")}
        ' Records other than 39 get the drawee: the 21-character domiciliation in columns 78-98
        ' and the company name from 99.
        If strCode <> "39" Then lstZones.AddRange({78, CB & CG & COMPTE, 99, Installation.SOCIETE})
        ' Caller zones come last, so they can overwrite the fixed ones.
        lstZones.AddRange(zones)
        For i As Integer = 0 To lstZones.Count - 1 Step 2
            CStr(lstZones(i + 1)).CopyTo(0, c, CInt(lstZones(i)) - 1, CStr(lstZones(i + 1)).Length)
        Next
        Return New String(c)
    End Function

    ''' <summary>A camt.053 statement of one account: opening and closing balances, entries as "date|DBIT or CRDT|amount|label|family".</summary>
    Private Shared Function Camt053(ByVal strIban As String, ByVal dblSoldeDebut As Double, ByVal dblSoldeFin As Double, ByVal entrees As String()) As String
        ' Amounts are written with a dot whatever the current culture: 1000 becomes "1000.00".
        Dim inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
        Dim sb As New Text.StringBuilder
        sb.Append("<?xml version=""1.0"" encoding=""UTF-8""?><Document xmlns=""urn:iso:std:iso:20022:tech:xsd:camt.053.001.02""><BkToCstmrStmt>")
        sb.Append("<GrpHdr><MsgId>MSG1</MsgId><CreDtTm>2026-11-04T08:00:00</CreDtTm></GrpHdr><Stmt><Id>STMT1</Id><CreDtTm>2026-11-04T08:00:00</CreDtTm>")
        sb.Append("<Acct><Id><IBAN>" & strIban & "</IBAN></Id><Ccy>EUR</Ccy><Ownr><Nm>SOCIETE ESSAI</Nm></Ownr><Svcr><FinInstnId><BIC>BNPAFRPPXXX</BIC></FinInstnId></Svcr></Acct>")
        ' Opening and closing balances both use indicator CRDT and fixed dates, so they are always
        ' positive.
        For Each s In {"OPBD|" & dblSoldeDebut.ToString("0.00", inv) & "|2026-11-01", "CLBD|" & dblSoldeFin.ToString("0.00", inv) & "|2026-11-03"}
            Dim t As String() = s.Split("|"c)
            sb.Append("<Bal><Tp><CdOrPrtry><Cd>" & t(0) & "</Cd></CdOrPrtry></Tp><Amt Ccy=""EUR"">" & t(1) & "</Amt><CdtDbtInd>CRDT</CdtDbtInd><Dt><Dt>" & t(2) & "</Dt></Dt></Bal>")
        Next
        ' Credits are counted by "|CRDT|" in the entry text; the other entries count as debits.
        Dim intCredits As Integer = entrees.Count(Function(s) s.Contains("|CRDT|"))
        ' The summary gives counts only, no sums.
        sb.Append("<TxsSummry><TtlNtries><NbOfNtries>" & entrees.Length & "</NbOfNtries></TtlNtries><TtlCdtNtries><NbOfNtries>" & intCredits & "</NbOfNtries></TtlCdtNtries>" &
                  "<TtlDbtNtries><NbOfNtries>" & (entrees.Length - intCredits) & "</NbOfNtries></TtlDbtNtries></TxsSummry>")
        For Each s In entrees
            Dim t As String() = s.Split("|"c)
            ' The booking date and value date both come from the first field.
            sb.Append("<Ntry><Amt Ccy=""EUR"">" & t(2) & "</Amt><CdtDbtInd>" & t(1) & "</CdtDbtInd><Sts>BOOK</Sts><BookgDt><Dt>" & t(0) & "</Dt></BookgDt><ValDt><Dt>" & t(0) & "</Dt></ValDt>")
            ' The family comes from the fifth field and the label from the fourth, under
            ' AddtlNtryInf.
            sb.Append("<BkTxCd><Domn><Cd>PMNT</Cd><Fmly><Cd>" & t(4) & "</Cd><SubFmlyCd>ESCT</SubFmlyCd></Fmly></Domn></BkTxCd><AddtlNtryInf>" & t(3) & "</AddtlNtryInf></Ntry>")
        Next
        sb.Append("</Stmt></BkToCstmrStmt></Document>")
        Return sb.ToString()
    End Function

    ''' <summary>An account of the test company as its form writes it (type 1 with an IBAN, else 2), one of the statements.</summary>
    Private Shared Sub CreerCompte(ByVal inst As Installation, ByVal strIntitule As String, ByVal strCompte As String, Optional ByVal strIban As String = Nothing)
        ' Each database helper opens its own connection through the ACE OLE DB provider on a file
        ' of inst.Donnees.
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_SOCW.accdb"))
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                ' INSERT … SELECT FROM SOCIETE adds one account per company row. The assertion of
                ' one row affected therefore requires exactly one company.
                cmd.CommandText = "INSERT INTO DOMICILIATION_SOCIETE (SOC_CODE, DOS_INTITULE, DOS_BANQUE, DOS_AGENCE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_IBAN, DOS_TYPE, DOS_DEVISE, DOS_CODEPAYS, DOS_NBDECIMALE) " &
                    "SELECT SOC_CODE, ?, ?, ?, ?, ?, ?, ?, ?, ?, 'EUR', 'FR', 2 FROM SOCIETE"
                ' Values follow the order of the "?" marks, since OLE DB parameters are positional
                ' and their names only label them. The key is computed from bank, branch and
                ' account followed by "00". The IBAN is NULL when not given, and the type is 1
                ' with an IBAN, 2 without.
                For Each v As Object In {strIntitule, "BANQUE ESSAI", "PARIS BASTILLE", CB, CG, strCompte, TurboDLL.General.GeneralControlerRib(CB & CG & strCompte & "00"), If(strIban, CObj(DBNull.Value)), If(strIban Is Nothing, 2, 1)}
                    cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, v)
                Next
                ' Exactly one account inserted.
                Assert.Equal(1, cmd.ExecuteNonQuery())
                ' The account is one of the statements (application TRVW), as its form sets it.
                cmd.CommandText = "INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE) SELECT MAX(DOS_CODE), 'TRVW' FROM DOMICILIATION_SOCIETE"
                ' The second statement has no "?", so the first one's parameters are cleared.
                ' MAX(DOS_CODE) is the account just inserted, which gets code 1 and then 2 in
                ' these tests.
                cmd.Parameters.Clear()
                Assert.Equal(1, cmd.ExecuteNonQuery())
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Runs one statement on a database of the install, SE_RELW.accdb by default. It fails unless
    ''' exactly one row is affected, so it suits single-row INSERTs.
    ''' </summary>
    Private Shared Sub Executer(ByVal inst As Installation, ByVal strRequete As String, Optional ByVal strBase As String = "SE_RELW.accdb")
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, strBase))
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                cmd.CommandText = strRequete
                Assert.Equal(1, cmd.ExecuteNonQuery())
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Fills a DataTable from a query on the given database, SE_RELW.accdb by default. Columns keep
    ''' the provider's types, hence the CDate and CDbl conversions in the tests.
    ''' </summary>
    Private Shared Function Lire(ByVal inst As Installation, ByVal strRequete As String, Optional ByVal strBase As String = "SE_RELW.accdb") As DataTable
        Dim dt As New DataTable
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, strBase))
            cnx.Open()
            Using da As New OleDbDataAdapter(strRequete, cnx)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    ''' <summary>The user clicks a node of the statements module.</summary>
    Private Shared Sub Ouvrir(ByVal m As Mainform, ByVal item As DevExpress.XtraNavBar.NavBarItem)
        ' The statements group is made active before its link is selected. First throws if the
        ' item isn't a link of that group.
        m.nbcModulesFrame1.ActiveGroup = m.nbgREL
        m.nbcModulesFrame1.SelectedLink = m.nbgREL.ItemLinks.Cast(Of DevExpress.XtraNavBar.NavBarItemLink)().First(Function(l) l.Item Is item)
    End Sub

    ''' <summary>
    ''' Unpaid direct debits of type 81 put the test account's debit back as waiting, with its
    ''' debtor created from the file. The debit of an unknown account is skipped and named in the
    ''' report.
    ''' </summary>
    <Fact>
    Public Sub InformationsComplementaires_IntegrationImpayesDePrelevementAFB240_PrelevementRemisEnAttente_CompteInconnuIgnore()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CreerCompte(inst, "COMPTE ESSAI", COMPTE)
                    ' A direct debit of the test account sent back unpaid (type 81), and one of an account the Suite doesn't hold.
                    File.WriteAllLines(Path.Combine(inst.Racine, "AFB", "IMPAYES.TXT"), {
                        Enregistrement240(1, "31000001810411260", 22, CB & CG & COMPTE, 43, "BANQUE ESSAI"),
                        Enregistrement240(1, "34000002810411260", 22, CB & CG & COMPTE, 78, "100960003012345678901", 99, "CLIENT DURAND", 153, "REF PRE 42", 184, "COTISATION NOVEMBRE", 215, "031126", 227, "AM", 229, "000000004550"),
                        Enregistrement240(1, "34000003810411260", 22, CB & CG & "00099999999", 78, "300020055000001578450", 99, "CLIENT MARTIN", 153, "REF PRE 43", 184, "COTISATION NOVEMBRE", 215, "031126", 227, "AM", 229, "000000002000"),
                        Enregistrement240(1, "39000004810411260", 22, CB & CG & COMPTE, 229, "000000006550")})
                    Dim lstFichiers As New List(Of String)
                    Dim strRapport As String = Nothing
                    Recherche.RecherchePurgerElementRecherche()
                    ' Yes answers the integration question; the report form is handled below.
                    Dim r As Repondeur = Essayer(inst, New List(Of String),
                        Sub(m)
                            Ouvrir(m, m.nbi_RelInfoCompl)
                            ' Code IMP_PREL with 2 records, including the unknown account's.
                            lstFichiers.AddRange(LignesInfoCompl("NOM_FICHIER", "CODE_ENREGISTREMENT", "NB_ECRITURES"))
                            Toolbar1.bbiBarreDOutilReleveInformationsComplementairesIntegration.Links(0).PerformClick()
                        End Sub,
                        Function(f)
                            ' The integration's report.
                            If TypeOf f IsNot FormListeMAJ Then Return False
                            ' The report is read from the rich text box of FormListeMAJ before the
                            ' form is closed.
                            strRapport = DirectCast(f, FormListeMAJ).rtbListeMAJ.Text
                            f.Close()
                            Return True
                        End Function, reponseMessages:=DialogResult.Yes)
                    Assert.Equal({"IMPAYES.TXT | IMP_PREL | 2"}, lstFichiers.ToArray())
                    ' The unpaid debit of the test account is waiting again, to its debtor created from the file.
                    Dim pre As DataTable = Lire(inst, "SELECT DEST_CODE, PRE_RS, PRE_MONTANT, PRE_LIBELLE, PRE_REF, PRE_CB, PRE_CG, PRE_COMPTE, PRE_EXECUTION FROM PRELEVEMENT", "SE_PREW.accdb")
                    ' 4550 cents gives 45,5. Bank, branch and account come from the 21 characters
                    ' at column 78: 10096, 00030 and 12345678901. PRE_EXECUTION is empty.
                    Assert.Equal({"CLIENT DURAND|CLIENT DURAND|45,5|COTISATION NOVEMBRE|REF PRE 42|10096|00030|12345678901|"}, pre.Rows.Cast(Of DataRow).Select(Function(d) String.Join("|", d.ItemArray)).ToArray())
                    Assert.Equal(1, Lire(inst, "SELECT NOM_FICHIER FROM FICHIER_INTEGRE WHERE NOM_FICHIER = 'IMPAYES.TXT'").Rows.Count)
                    ' The account the Suite doesn't hold: its unpaid debit left out, said in the report.
                    Assert.Contains("Compte " & CB & CG & "00099999999", strRapport)
                    ' Only one debit is put back; the 2000 of the unknown account is not.
                    Assert.Contains("1 prélèvement(s) remis en attente", strRapport)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A reply file of an account that doesn't exist fails and is rolled back, leaving nothing in
    ''' LCR_A_PAYER and the file in place. The valid file is then integrated and archived.
    ''' </summary>
    <Fact>
    Public Sub InformationsComplementaires_IntegrationReponsesAuxLCR_LCRAPayerEnBase_FichierArchive_CompteInconnuRefuse()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CreerCompte(inst, "COMPTE ESSAI", COMPTE)
                    EcrireReponsesLCR(inst)
                    ' The same statement of an account the Suite doesn't hold.
                    File.WriteAllLines(Path.Combine(inst.Racine, "AFB", "AUTRE.RLC"), File.ReadAllLines(Path.Combine(inst.Racine, "AFB", "REPONSES.RLC")).Select(Function(l) l.Replace(CB & CG & COMPTE, CB & CG & COMPTE2)))
                    Dim lstFichiers As New List(Of String)
                    Dim intLCRAutre As Integer = -1
                    Dim intFichiersApres As Integer = -1
                    Recherche.RecherchePurgerElementRecherche()
                    Dim r As Repondeur = Essayer(inst, New List(Of String),
                        Sub(m)
                            Ouvrir(m, m.nbi_RelInfoCompl)
                            Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.gvFrame2ReleveInfoCompl
                            lstFichiers.AddRange(LignesInfoCompl("NOM_FICHIER", "CODE_ENREGISTREMENT", "NB_ECRITURES"))
                            ' The other account's file first, then the test account's.
                            For Each strFichier As String In {"AUTRE.RLC", "REPONSES.RLC"}
                                ' Focusing a row picks the file Integrate acts on. AUTRE.RLC goes
                                ' first, so the bill count after it shows only what that file
                                ' wrote.
                                gv.FocusedRowHandle = Enumerable.Range(0, gv.RowCount).First(Function(i) gv.GetDataRow(i)("NOM_FICHIER").ToString() = strFichier)
                                Toolbar1.bbiBarreDOutilReleveInformationsComplementairesIntegration.Links(0).PerformClick()
                                ' The guard keeps this count to the first pass, taken right after
                                ' AUTRE.RLC.
                                If intLCRAutre = -1 Then intLCRAutre = Lire(inst, "SELECT * FROM LCR_A_PAYER", "SE_RELLCRW.accdb").Rows.Count
                            Next
                            intFichiersApres = gv.RowCount
                        End Sub, blnReleveLCR:=True, reponseMessage:=Function(t) If(t.Contains("n'existe pas"), DialogResult.No, DialogResult.Yes))
                    Assert.Equal({"AUTRE.RLC | RLCR | 1", "REPONSES.RLC | RLCR | 1"}, lstFichiers.ToArray())
                    Dim lcr As DataTable = Lire(inst, "SELECT LCR_NOM_TIREUR, LCR_COMPTE_TIREUR, LCR_MONTANT_INITIAL, LCR_LIBELLE FROM LCR_A_PAYER", "SE_RELLCRW.accdb")
                    ' One bill, the one from REPONSES.RLC.
                    Assert.Equal({"FOURNISSEUR ESSAI|00011122233|123,45|FACTURE 123"}, lcr.Rows.Cast(Of DataRow).Select(Function(d) String.Join("|", d.ItemArray)).ToArray())
                    Assert.True(File.Exists(Path.Combine(inst.Racine, "AFB", "ARCHIVES", "REPONSES.RLC")))
                    ' The other account's file: refused, nothing written, left in the folder and the list.
                    Assert.Equal(0, intLCRAutre)
                    Assert.Equal("L'intégration du relevé de LCR a échoué. Les données de ce fichier ont été annulées.", r.Messages.Last())
                    ' Every message except the last is the creation question for COMPTE2's
                    ' domiciliation, however many times it comes.
                    Assert.All(r.Messages.Take(r.Messages.Count - 1), Sub(t) Assert.Equal("Le compte 30004 00123 00087654321 (EUR) n'existe pas. Voulez-vous le créer ?", t))
                    Assert.True(File.Exists(Path.Combine(inst.Racine, "AFB", "AUTRE.RLC")))
                    ' The one row left is AUTRE.RLC, still not integrated.
                    Assert.Equal(1, intFichiersApres)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub IntegrationPain14_FichierSEPAmailLuDepuisSonChemin()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' A SEPAmail file of the profile's AFB folder.
                    Dim strFichier As String = Path.Combine(inst.Racine, "AFB", "PAIN14.XML")
                    ' A SEPAMAIL_Fichier with only its message id and time set is serialised into
                    ' the AFB folder.
                    Call New TurboDLL.SEPAMAIL.SEPAMAIL_Fichier With {.MsgId = "MSG-PAIN14", .DatTim = "2026-11-02T10:00:00"}.Serialize(strFichier)
                    Dim blnIntegre As Boolean = False
                    Dim strMessage As String = Nothing
                    ' The integration is called directly with the path, inside the running
                    ' program.
                    Essayer(inst, New List(Of String), Sub(m) blnIntegre = Releves.RelevesIntegrerPain14(strFichier, strMessage))
                    Assert.Null(strMessage)
                    Assert.True(blnIntegre)
                    ' The integration keeps the path it read in TurboDLL.Releve.strFilePath.
                    Assert.Equal(strFichier, TurboDLL.Releve.strFilePath)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The option box of the LCR panel keeps the user's choice through a panel refresh, and
    ''' bpeuro.ini records it.
    ''' </summary>
    <Fact>
    Public Sub ReponseAuxLCR_CaseDesComptesAvecLCRDecochee_ResteDecocheeQuandLePanneauSeReinitialise()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CreerCompte(inst, "COMPTE ESSAI", COMPTE)
                    Dim strIni As String = Path.Combine(inst.Programme, "bpeuro.ini")
                    Dim blnCoche As Boolean = True
                    Essayer(inst, New List(Of String),
                        Sub(m)
                            ' The user unticks the box (bpeuro.ini keeps it), then the panel is reset.
                            Ouvrir(m, m.nbi_RelRepLcrAPayer)
                            ' Setting Checked to False plays the user's untick.
                            Recherche.ceSelectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo.Checked = False
                            ' The panel is refreshed with these arguments, as a reset does.
                            Recherche.RechercheMAJPanelRecherche(True, Nothing, False, True)
                            blnCoche = Recherche.ceSelectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo.Checked
                        End Sub, blnReleveLCR:=True)
                    Assert.False(blnCoche)
                    ' The choice is saved under Portefeuille/AfficherCompteAvecLCRAPayer as
                    ' "False".
                    Assert.Equal("False", TurboDLL.GestionDesFichiersIni.LireFichierINI(strIni, "Portefeuille", "AfficherCompteAvecLCRAPayer", ""))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' With no statement integrated, the entries preview must neither open nor raise an error
    ''' window; either would show in the results.
    ''' </summary>
    <Fact>
    Public Sub ApercuDesEcritures_AucuneEcriture_PasDApercuNiDErreur()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CreerCompte(inst, "COMPTE ESSAI", COMPTE)
                    ' No statement integrated: the entries' grid is empty when its preview is asked.
                    Dim apercus As New List(Of String)
                    Essayer(inst, apercus,
                        Sub(m)
                            Ouvrir(m, m.nbi_RelEcritures)
                            ' On an empty grid, the preview button shows nothing. An error window
                            ' here would fail Essayer's final assertion.
                            Toolbar1.bbiBarreDOutilReleveEcrituresApercuAvantImpression.Links(0).PerformClick()
                        End Sub)
                    Assert.Empty(apercus)
                End Using
            End Sub)
    End Sub

End Class
