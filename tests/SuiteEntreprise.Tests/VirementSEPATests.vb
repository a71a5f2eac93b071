' Drives the SEPA credit-transfer module end to end through the program's own windows, with one
' xUnit fact per feature. Each fact creates an Installation, seeds its Access databases with the
' OLE DB helpers below, and then starts the program with two lambdas. The first lambda switches
' modules on. The second answers each form shown: it fills dialogs, clicks the main window's
' navigation bar and toolbar, and closes the main window in a Finally. Results are captured into
' locals of the enclosing lambda while the program runs, and are asserted only after Demarrer
' returns. Directory rows written in the program folder are inserted before the start and removed
' after it by the same helper.
Imports System.Xml.Linq

''' <summary>
''' The SEPA credit transfers (Virement SEPA, pain.001): beneficiaries, banks, groups, waiting
''' transfers, the remittance file, the conversion of the domestic beneficiaries, the BIC-IBAN
''' check and the nodes' print previews, each reached from the main window.
''' </summary>
Public Class VirementSEPATests

    ''' <summary>
    ''' The German IBAN that the fixtures and the expectations share: country DE, check digits 89,
    ''' then 18 digits. AjouterBeneficiaire, AjouterVirement and several assertions use it, so
    ''' changing it also means changing the grid and preview texts that show it in groups of four,
    ''' such as DE89 3704 0044 0532 0130 00.
    ''' </summary>
    Private Const IBAN_ALLEMAND As String = "DE89370400440532013000"

    ''' <summary>
    ''' Opens the Access file named strBase plus .accdb in the installation's data folder through
    ''' the ACE OLE DB provider. The connection is returned already open, and the caller owns it and
    ''' must dispose it, as Executer and Lignes do with Using.
    ''' </summary>
    Private Shared Function Connexion(ByVal inst As Installation, ByVal strBase As String) As OleDbConnection
        Dim cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, strBase & ".accdb"))
        cnx.Open()
        Return cnx
    End Function

    ''' <summary>
    ''' Runs the statements in order on one connection, reusing a single command. Every statement
    ''' must affect exactly one row, or the assertion throws and the remaining statements are not
    ''' run. An UPDATE without WHERE, such as the one on DOMICILIATION_SOCIETE, therefore also
    ''' checks that the table holds a single row.
    ''' </summary>
    Private Shared Sub Executer(ByVal inst As Installation, ByVal strBase As String, ParamArray strRequetes As String())
        Using cnx As OleDbConnection = Connexion(inst, strBase)
            Using cmd As OleDbCommand = cnx.CreateCommand()
                For Each strRequete As String In strRequetes
                    cmd.CommandText = strRequete
                    Assert.Equal(1, cmd.ExecuteNonQuery())
                Next
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Reads a query's result into a new DataTable through OleDbDataAdapter.Fill. A query that
    ''' matches nothing gives an empty table, so callers either count Rows or call Single to demand
    ''' exactly one row.
    ''' </summary>
    Private Shared Function Lignes(ByVal inst As Installation, ByVal strBase As String, ByVal strRequete As String) As DataTable
        Dim dt As New DataTable
        Using cnx As OleDbConnection = Connexion(inst, strBase)
            Using da As New OleDbDataAdapter(strRequete, cnx)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    ''' <summary>The boxes of an IBAN, in their order: country, key, then groups of four.</summary>
    Private Shared Sub SaisirIban(ByVal cases As Control(), ByVal strIban As String)
        ' The first two boxes take two characters each and the others four, each cut from the
        ' front of what remains. With DE89370400440532013000 the boxes get DE, 89, 3704, 0044,
        ' 0532, 0130 and 00, and the last three are emptied.
        Dim i As Integer = 0
        For Each c As Control In cases
            Dim intLongueur As Integer = If(i < 2, 2, 4)
            ' Math.Min keeps Substring in range when fewer characters remain than the box width.
            ' The Length test puts an empty text in every box once the string is used up, so a
            ' short IBAN never throws.
            c.Text = If(strIban.Length > 0, strIban.Substring(0, Math.Min(intLongueur, strIban.Length)), "")
            strIban = strIban.Substring(Math.Min(intLongueur, strIban.Length))
            i += 1
        Next
    End Sub

    ''' <summary>A message box: Yes to a deletion, No to the other questions (and the notices close).</summary>
    Private Shared Function RepondreMessage(ByVal f As Form) As Boolean
        ' The answer depends only on the message text: any message containing "supprimer" gets
        ' Yes, so deletions go through, and every other one gets No. It returns True, as the other
        ' handlers do for the forms they answer.
        f.DialogResult = If(Repondeur.TexteMessage(f).Contains("supprimer"), DialogResult.Yes, DialogResult.No)
        Return True
    End Function

    ''' <summary>Focuses the row of the grid shown whose column holds the value.</summary>
    Private Shared Sub FocaliserLigne(ByVal strColonne As String, ByVal strValeur As String)
        ' DatagridRecupererView gives the view of whatever grid the selected node shows, so the
        ' node must be chosen before this call. The first row whose column matches gets the focus,
        ' which the following toolbar click acts on. When no row matches, an exception is thrown
        ' that names the value.
        Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView()
        For i As Integer = 0 To gv.RowCount - 1
            If CStr(gv.GetDataRow(i)(strColonne)) = strValeur Then gv.FocusedRowHandle = i : Return
        Next
        Throw New Exception(strValeur & " absent de la grille")
    End Sub

    ''' <summary>The rows of the grid shown, sorted, each as its columns' values.</summary>
    Private Shared Function Grille(ParamArray strColonnes As String()) As String
        ' Each row becomes its chosen column values joined by spaces. The rows are then sorted as
        ' strings and joined by " | ", so the result does not depend on grid order. Two rows give
        ' "A x | B y", and no rows give an empty string, which the deletion checks expect.
        Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView()
        Return String.Join(" | ", Enumerable.Range(0, gv.RowCount).Select(Function(i) String.Join(" ", strColonnes.Select(Function(c) gv.GetDataRow(i)(c).ToString()))).OrderBy(Function(l) l))
    End Function

    ''' <summary>A German beneficiary of the test company, MULLER, with its account at its bank.</summary>
    Private Shared Sub AjouterBeneficiaire(ByVal inst As Installation)
        ' Writes to SE_SEPA_CT one bank, one beneficiary, its account at that bank and its link to
        ' company 1. The literal ids 1 rely on empty tables whose counters start at 1, so that the
        ' account points at the bank and the beneficiary just inserted. Later fixtures and form
        ' choices reuse ID_BENEF 1, DOB_CODE 1 and ID_BANQUE 1.
        Executer(inst, "SE_SEPA_CT",
                 "INSERT INTO BANQUE (BQE_NOM, BQE_BIC, BQE_CODEPAYS) VALUES ('COMMERZBANK', 'COBADEFFXXX', 'DE')",
                 "INSERT INTO BENEFICIAIRE (BENEF_CODE, BENEF_RS, BENEF_AD1, BENEF_CODEPAYS) VALUES ('MULLER', 'MULLER GMBH', 'HAUPTSTRASSE 5', 'DE')",
                 "INSERT INTO DOMICILIATION_BENEFICIAIRE (ID_BENEF, DOB_AGENCE, DOB_IBAN, ID_BANQUE) VALUES (1, 'BERLIN MITTE', '" & IBAN_ALLEMAND & "', 1)",
                 "INSERT INTO SOCIETE_BENEFICIAIRE (ID_BENEF, SOC_CODE) VALUES (1, 1)")
    End Sub

    ''' <summary>
    ''' The BIC of MULLER's bank in (or out of) the directory of the BICs reachable in SEPA
    ''' (SE_BICSEPA, beside the program, as its updates fill it: the values hidden by Crypter).
    ''' </summary>
    Private Shared Sub BicSepa(ByVal inst As Installation, ByVal blnInscrire As Boolean)
        ' The directory file is opened in the program folder, not the data folder. Each fact that
        ' inserts here therefore calls again with False once the program has run.
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Programme, "SE_BICSEPA.accdb"))
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                ' OLE DB binds the ? markers by position, so the order of the AddWithValue calls
                ' must match the column order; the names given are not used for binding. Both
                ' values go through Crypter before binding, so the insertion and the deletion
                ' compare against the stored form.
                cmd.CommandText = If(blnInscrire, "INSERT INTO LISTE_BIC_SEPA (CODE_BIC, SCHEME, DATE_VALIDITE) VALUES (?, ?, #01/01/2020#)", "DELETE FROM LISTE_BIC_SEPA WHERE CODE_BIC = ? AND SCHEME = ?")
                cmd.Parameters.AddWithValue("CODE_BIC", TurboDLL.General.Crypter("COBADEFF"))
                cmd.Parameters.AddWithValue("SCHEME", TurboDLL.General.Crypter("SCT"))
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The French banks of the RIBs 30002 00550 and 30004 00123 (the company's) in (or out of) the SWIFT BIC and IBAN directory
    ''' (SE_SWIFT_BICPlusIBAN, beside the program, as its updates fill it: the values hidden by Crypter).
    ''' </summary>
    Private Shared Sub AnnuaireSwift(ByVal inst As Installation, ByVal blnInscrire As Boolean)
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Programme, "SE_SWIFT_BICPlusIBAN.accdb"))
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                ' The insertion binds all four columns and the deletion binds only the national
                ' id. This is why the same arrays are used in both directions, with Take(4) or
                ' Take(1).
                cmd.CommandText = If(blnInscrire, "INSERT INTO BANQUE (UniqueIbanNationalId, IbanCountryCode, IbanBicCode, InstitutionName) VALUES (?, ?, ?, ?)", "DELETE FROM BANQUE WHERE UniqueIbanNationalId = ?")
                ' Each array holds the national id (bank and branch codes run together), the
                ' country, the BIC and the institution name. The first belongs to
                ' FR3330002005500000157841Z25, whose characters 5 to 14 read 3000200550. The
                ' second belongs to FR7630004001230001234567843, whose characters 5 to 14 read
                ' 3000400123.
                For Each strBanque As String() In {({"3000200550", "FR", "CRLYFRPPXXX", "LE CREDIT LYONNAIS"}), ({"3000400123", "FR", "BNPAFRPPXXX", "BNP PARIBAS"})}
                    ' The command is reused, so its parameters are cleared for each bank. The
                    ' names P0, P1 and so on only need to be distinct.
                    cmd.Parameters.Clear()
                    For Each strValeur As String In strBanque.Take(If(blnInscrire, 4, 1))
                        cmd.Parameters.AddWithValue("P" & cmd.Parameters.Count, TurboDLL.General.Crypter(strValeur))
                    Next
                    cmd.ExecuteNonQuery()
                Next
                ' A French IBAN's national id: the 10 characters of bank and branch codes, from the 5th.
                cmd.Parameters.Clear()
                ' This row is deleted by country in a single statement. The parameter list was
                ' emptied just before because this statement has no markers.
                cmd.CommandText = If(blnInscrire, "INSERT INTO TAILLE_CODE_BANQUE (CODE_PAYS, TAILLE, BankIdentifierPosition) VALUES ('FR', 10, 5)", "DELETE FROM TAILLE_CODE_BANQUE WHERE CODE_PAYS = 'FR'")
                cmd.ExecuteNonQuery()
            End Using
        End Using
        ' The copies in memory that the screens made of the directory go with it.
        If Not blnInscrire Then
            ' Purging these cached copies on removal means a later fact in the same process does
            ' not find banks that are no longer in the file.
            TurboDLL.BaseDeDonnees.PurgeBddMemoire()
            Pivot.PivotGeneral.DataView_1000_BANQUE = Nothing
            Pivot.PivotGeneral.DataView_1000_TAILLE_CODE_BANQUE = Nothing
        End If
    End Sub

    ''' <summary>A waiting transfer to MULLER (amount as SQL, reference).</summary>
    Private Shared Sub AjouterVirement(ByVal inst As Installation, ByVal strMontant As String, ByVal strReference As String)
        ' Inserts one waiting transfer that copies the account data AjouterBeneficiaire wrote (ids
        ' 1, COMMERZBANK, COBADEFFXXX, the German IBAN), so that helper must run first. The amount
        ' goes into the SQL as written and needs a dot as decimal separator, for example 1250.5.
        ' The reference is quoted and must not contain an apostrophe.
        Executer(inst, "SE_SEPA_CT", "INSERT INTO CREDIT_TRANSFERT (SOC_CODE, DOB_CODE, BENEF_CODE, ID_BENEF, CT_RS, CT_AD1, CT_BENEF_CODEPAYS, CT_AGENCE, ID_BANQUE, CT_BQE_NOM, CT_BQE_CODEPAYS, CT_BQE_BIC, CT_IBAN, CT_MONTANT, CT_REF_ID, CT_DEVISE, CT_RI) " &
                 "VALUES (1, 1, 'MULLER', 1, 'MULLER GMBH', 'HAUPTSTRASSE 5', 'DE', 'BERLIN MITTE', 1, 'COMMERZBANK', 'DE', 'COBADEFFXXX', '" & IBAN_ALLEMAND & "', " & strMontant & ", '" & strReference & "', 'EUR', 'FACTURE')")
    End Sub

    ''' <summary>
    ''' Beneficiaries. An IBAN with a wrong key is refused and nothing is written. The same form
    ''' then saves MULLER and, through Save and New, DUPONT. Modifier reopens the form to rename
    ''' MULLER, and Supprimer removes DUPONT after a confirmation that is answered Yes.
    ''' </summary>
    <Fact>
    Public Sub Beneficiaires_IbanFauxRefuse_PuisNouveauModifieSupprime()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SCT")
                    Dim strErreur As String = Nothing
                    Dim intFormulaires As Integer = 0
                    Dim intApresRefus As Integer = -1
                    Dim dtCree As DataTable = Nothing
                    Dim strGrille As String = Nothing, strGrilleApresSuppression As String = Nothing
                    ' The first lambda switches on the modules the scenario needs. The second
                    ' receives each form the program shows, and r collects the texts of the
                    ' messages shown.
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPACreditTransfert = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            ' The text of an exception window is kept and checked to be Nothing at
                            ' the end, so that an error cannot pass unnoticed. OK closes the
                            ' window.
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormBeneficiaireCT Then
                                Dim frm As FormBeneficiaireCT = DirectCast(f, FormBeneficiaireCT)
                                Dim cases As Control() = {frm.txtIban1, frm.txtIban2, frm.txtIban3, frm.txtIban4, frm.txtIban5, frm.txtIban6, frm.txtIban7, frm.txtIban8, frm.txtIban9, frm.txtIban10}
                                ' The form opens twice: first from Nouveau, where both
                                ' beneficiaries are entered, then from Modifier. The counter tells
                                ' which pass this is, and it must reach 2.
                                intFormulaires += 1
                                If intFormulaires = 1 Then
                                    ' A German beneficiary: a wrong key (88 for 89) is refused and nothing is written.
                                    frm.cbosCodeBenef.Text = "MULLER"
                                    frm.txtRaisonSociale.Text = "MULLER GMBH"
                                    frm.txtAdresse1.Text = "HAUPTSTRASSE 5"
                                    frm.cboCodePays.SelectedValue = "DE"
                                    frm.cbosCompte.Text = "BERLIN MITTE"
                                    frm.cboCodePaysBanque.SelectedValue = "DE"
                                    frm.txtCodeBic.Text = "COBADEFFXXX"
                                    ' DE88… differs from the accepted IBAN only in its check
                                    ' digits, so the refusal comes from the key check alone. The
                                    ' row count read just after must be 0.
                                    SaisirIban(cases, "DE88370400440532013000")
                                    frm.btnEnregistrer.PerformClick()
                                    intApresRefus = Lignes(inst, "SE_SEPA_CT", "SELECT * FROM BENEFICIAIRE").Rows.Count
                                    ' Saved with the right key, the form then waits for the next one, a French beneficiary.
                                    SaisirIban(cases, IBAN_ALLEMAND)
                                    ' Save and New writes MULLER, and the same form is then filled
                                    ' for DUPONT. DUPONT's two country codes are not set here, yet
                                    ' dtCree expects FR for both.
                                    frm.btnEnrEtNouveau.PerformClick()
                                    frm.cbosCodeBenef.Text = "DUPONT"
                                    frm.txtRaisonSociale.Text = "DUPONT SA"
                                    frm.cbosCompte.Text = "PARIS"
                                    frm.txtCodeBic.Text = "BNPAFRPPXXX"
                                    SaisirIban(cases, "FR7630004001230001234567843")
                                Else
                                    frm.txtRaisonSociale.Text = "MULLER UND SOHN GMBH"
                                End If
                                ' This save serves both passes: DUPONT on the first, the renamed
                                ' MULLER on the second.
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            ' Any other form is left unanswered here: False is returned.
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user opens the beneficiaries, clicks New, then modifies one and deletes the other.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' The SCT group must be active before one of its links is
                                ' selected. The selected link decides which grid and toolbar the
                                ' following clicks act on.
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSCT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SctBenef.Links(0)
                                Toolbar1.bbiBarreDOutilEurovirementBeneficiairesNouveau.Links(0).PerformClick()
                                ' Read after Nouveau returns and before the modification, so it
                                ' holds both beneficiaries as first saved. They are joined to
                                ' account, bank and company link and sorted by code, which puts
                                ' DUPONT in row 0 and MULLER in row 1.
                                dtCree = Lignes(inst, "SE_SEPA_CT", "SELECT BENEF_CODE, BENEF_RS, BENEF_CODEPAYS, DOB_AGENCE, DOB_IBAN, BQE_BIC, BQE_CODEPAYS, SOC_CODE " &
                                    "FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, BANQUE, SOCIETE_BENEFICIAIRE WHERE DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " &
                                    "AND BANQUE.ID_BANQUE = DOMICILIATION_BENEFICIAIRE.ID_BANQUE AND SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF ORDER BY BENEF_CODE")
                                FocaliserLigne("BENEF_CODE", "MULLER")
                                Toolbar1.bbiBarreDOutilEurovirementBeneficiairesModifier.Links(0).PerformClick()
                                ' Captured before the deletion. The grid shows MULLER already
                                ' renamed and the IBANs in groups of four, such as FR76 3000 4001
                                ' 2300 0123 4567 843.
                                strGrille = Grille("BENEF_CODE", "BENEF_RS", "DOB_IBAN")
                                FocaliserLigne("BENEF_CODE", "DUPONT")
                                ' The confirmation "Voulez-vous supprimer ce bénéficiaire ?" is
                                ' answered Yes by RepondreMessage because it contains "supprimer".
                                Toolbar1.bsiBarreDOutilEurovirementBeneficiairesSupprimer.Links(0).PerformClick()
                                strGrilleApresSuppression = Grille("BENEF_CODE")
                            Finally
                                ' The main window is closed in Finally, so it closes even when one
                                ' of the steps above throws.
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal(2, intFormulaires)
                    ' r.Messages keeps the messages in the order they were shown, so index 0 is
                    ' the refusal of the first save.
                    Assert.Equal("L'IBAN saisi n'est pas valide : vérifiez sa clé et sa longueur.", r.Messages(0))
                    Assert.Equal(0, intApresRefus)
                    Assert.Equal({"DUPONT", "DUPONT SA", "FR", "PARIS", "FR7630004001230001234567843", "BNPAFRPPXXX", "FR", "1"},
                                 dtCree.Rows(0).ItemArray.Select(Function(o) o.ToString()).ToArray())
                    Assert.Equal({"MULLER", "MULLER GMBH", "DE", "BERLIN MITTE", IBAN_ALLEMAND, "COBADEFFXXX", "DE", "1"},
                                 dtCree.Rows(1).ItemArray.Select(Function(o) o.ToString()).ToArray())
                    Assert.Equal("DUPONT DUPONT SA FR76 3000 4001 2300 0123 4567 843 | MULLER MULLER UND SOHN GMBH DE89 3704 0044 0532 0130 00", strGrille)
                    Assert.Contains("Voulez-vous supprimer ce bénéficiaire ?", r.Messages)
                    Assert.Equal("MULLER", strGrilleApresSuppression)
                    ' Single fails unless exactly one beneficiary remains, so this one check
                    ' confirms both the deletion and the saved rename.
                    Assert.Equal("MULLER UND SOHN GMBH", CStr(Lignes(inst, "SE_SEPA_CT", "SELECT BENEF_RS FROM BENEFICIAIRE").Rows.Cast(Of DataRow).Single()(0)))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Beneficiaries' detail panel: when one account belongs to two groups, the panel lists both
    ''' groups.
    ''' </summary>
    <Fact>
    Public Sub Beneficiaires_DetailDUnCompteDansDeuxGroupes_LesDeuxGroupesListes()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SCT")
                    AjouterBeneficiaire(inst)
                    ' The beneficiary's account belongs to two groups.
                    Executer(inst, "SE_SEPA_CT",
                             "INSERT INTO REPERE_BENEFICIAIRE (BENEF_REPERE, ID_BENEF, DOB_CODE, BENEF_MONTANT, BENEF_REF_ID) VALUES ('FOURNIS', 1, 1, 300, 'FACT')",
                             "INSERT INTO REPERE_BENEFICIAIRE (BENEF_REPERE, ID_BENEF, DOB_CODE, BENEF_MONTANT, BENEF_REF_ID) VALUES ('LOYERS', 1, 1, 800, 'LOYER')")
                    Dim strErreur As String = Nothing
                    Dim strGroupes As String = Nothing
                    inst.Demarrer(
                        Sub(modules) modules.SEPACreditTransfert = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' The detail panel of the beneficiary lists its account with its groups.
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSCT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SctBenef.Links(0)
                                ' The panel's source is a DataView. The expected value below
                                ' contains no " | ", so the view holds a single row whose REPERE
                                ' text puts each group on its own line.
                                strGroupes = String.Join(" | ", DirectCast(Details.gcFrame3SCTBeneficiaires.DataSource, DataView).Cast(Of DataRowView).Select(Function(l) l("REPERE").ToString()))
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' Each line shows the group name, its amount with currency and its reference,
                    ' separated by ten spaces. Lines are separated by vbNewLine, FOURNIS first.
                    ' The amounts 300 and 800 appear without decimals.
                    Assert.Equal("FOURNIS" & Space(10) & "300 EUR" & Space(10) & "FACT" & vbNewLine & "LOYERS" & Space(10) & "800 EUR" & Space(10) & "LOYER", strGroupes)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Banks. A bank without a BIC is refused, then saved. A beneficiary at that bank reuses it
    ''' instead of adding a bank. A group is created, the beneficiary is added to it, and the
    ''' group's transfers then show that beneficiary.
    ''' </summary>
    <Fact>
    Public Sub Banques_BicVideRefuse_PuisBanqueUtiliseeParUnBeneficiaire_GroupeEtVirementsGroupes()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SCT")
                    Dim strErreur As String = Nothing
                    Dim intApresRefus As Integer = -1
                    Dim strBanques As String = Nothing, strMembres As String = Nothing, strVirementsGroupes As String = Nothing, strGroupe As String = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPACreditTransfert = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormBanqueCT Then
                                ' A German bank: without its BIC, refused.
                                Dim frm As FormBanqueCT = DirectCast(f, FormBanqueCT)
                                frm.txtNomBanque.Text = "COMMERZBANK"
                                frm.cboCodePaysBanque.SelectedValue = "DE"
                                ' This save has no BIC. The first message and an empty BANQUE
                                ' table are asserted below.
                                frm.btnEnregistrer.PerformClick()
                                intApresRefus = Lignes(inst, "SE_SEPA_CT", "SELECT * FROM BANQUE").Rows.Count
                                ' The BIC names the bank after the directory (none here: the BIC itself), then the user names it.
                                frm.txtCodeBic.Text = "COBADEFFXXX"
                                frm.txtNomBanque.Text = "COMMERZBANK"
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormBeneficiaireCT Then
                                ' A beneficiary at that bank, known by its BIC.
                                Dim frm As FormBeneficiaireCT = DirectCast(f, FormBeneficiaireCT)
                                frm.cbosCodeBenef.Text = "MULLER"
                                frm.txtRaisonSociale.Text = "MULLER GMBH"
                                frm.cboCodePays.SelectedValue = "DE"
                                frm.cbosCompte.Text = "BERLIN MITTE"
                                frm.cboCodePaysBanque.SelectedValue = "DE"
                                ' This is the BIC of the bank saved first, so the account is
                                ' linked to that bank. One BANQUE row and ID_BANQUE 1 are
                                ' asserted.
                                frm.txtCodeBic.Text = "COBADEFFXXX"
                                SaisirIban({frm.txtIban1, frm.txtIban2, frm.txtIban3, frm.txtIban4, frm.txtIban5, frm.txtIban6, frm.txtIban7, frm.txtIban8, frm.txtIban9, frm.txtIban10}, IBAN_ALLEMAND)
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormNouveauGroupe Then
                                DirectCast(f, FormNouveauGroupe).txtGroupe.Text = "FOURNIS"
                                DirectCast(f, FormNouveauGroupe).btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormBeneficiaireCTGroupe Then
                                ' The beneficiary's line in the group: its amount, reference and remittance information.
                                Dim frm As FormBeneficiaireCTGroupe = DirectCast(f, FormBeneficiaireCTGroupe)
                                ' SelectedValue 1 picks the beneficiary by its ID_BENEF, which is
                                ' the only one in the table.
                                frm.cbosCodeBenef.SelectedValue = 1
                                ' The form names the account after the bank that the BIC directory gives, empty here
                                ' (no directory): the user types the account's name again.
                                frm.cbosCompte.Text = "BERLIN MITTE"
                                frm.txtMontant.Text = "300"
                                frm.txtReferenceGroupe.Text = "LOYER"
                                frm.txtMotif1.Text = "LOYER MARS"
                                ' Writes the REPERE_BENEFICIAIRE row asserted below: group
                                ' FOURNIS, ids 1, amount 300, LOYER as reference and LOYER MARS as
                                ' remittance information.
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSCT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SctBanques.Links(0)
                                ' Each toolbar click opens a dialog that a handler above fills and
                                ' saves during the click, so the grid can be read as soon as the
                                ' click returns.
                                Toolbar1.bbiBarreDOutilEurovirementBanquesNouveau.Links(0).PerformClick()
                                strBanques = Grille("BQE_NOM", "BQE_BIC", "BQE_CODEPAYS")
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SctBenef.Links(0)
                                Toolbar1.bbiBarreDOutilEurovirementBeneficiairesNouveau.Links(0).PerformClick()
                                ' A group, the beneficiary added to it, and the group's transfers.
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SctGroupesBenef.Links(0)
                                ' NouveauGroupe opens FormNouveauGroupe, which names the group
                                ' FOURNIS. AjouterAuGroupe then opens FormBeneficiaireCTGroupe to
                                ' add MULLER to that group.
                                Toolbar1.bbiBarreDOutilEurovirementGroupesDeBeneficiairesNouveauGroupe.Links(0).PerformClick()
                                Toolbar1.bbiBarreDOutilEurovirementGroupesDeBeneficiairesAjouterAuGroupe.Links(0).PerformClick()
                                strMembres = Grille("BENEF_CODE", "CT_MONTANT")
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SctGroupes.Links(0)
                                ' The search combo of the grouped-transfers node shows the chosen
                                ' group, and FOURNIS is the only group.
                                strGroupe = Recherche.cboselectionEuroVirEuroVirGroupesGroupe.Text
                                strVirementsGroupes = Grille("BENEF_CODE", "CT_MONTANT")
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal("Veuillez saisir le code BIC de la banque du bénéficiaire.", r.Messages(0))
                    Assert.Equal(0, intApresRefus)
                    Assert.Equal("COMMERZBANK COBADEFFXXX DE", strBanques)
                    ' The beneficiary's account is at the bank entered, which is not added again.
                    Assert.Equal("1", Lignes(inst, "SE_SEPA_CT", "SELECT ID_BANQUE FROM DOMICILIATION_BENEFICIAIRE").Rows.Cast(Of DataRow).Single()(0).ToString())
                    Assert.Equal(1, Lignes(inst, "SE_SEPA_CT", "SELECT * FROM BANQUE").Rows.Count)
                    Dim dtGroupe As DataTable = Lignes(inst, "SE_SEPA_CT", "SELECT BENEF_REPERE, ID_BENEF, DOB_CODE, BENEF_MONTANT, BENEF_REF_ID, BENEF_RI FROM REPERE_BENEFICIAIRE")
                    Assert.Equal({"FOURNIS", "1", "1", "300", "LOYER", "LOYER MARS"}, dtGroupe.Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(o) o.ToString()).ToArray())
                    Assert.Equal("MULLER 300", strMembres)
                    Assert.Equal("FOURNIS", strGroupe)
                    Assert.Equal("MULLER 300", strVirementsGroupes)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Waiting transfers. A transfer without an amount is refused. It is then saved with an amount,
    ''' modified to 1300 and deleted.
    ''' </summary>
    <Fact>
    Public Sub EnAttente_MontantVideRefuse_PuisNouveauModifieSupprime()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SCT")
                    AjouterBeneficiaire(inst)
                    ' Puts MULLER's BIC in the SEPA directory for the run. The matching removal
                    ' follows Demarrer.
                    BicSepa(inst, True)
                    Dim strErreur As String = Nothing
                    Dim intFormulaires As Integer = 0
                    Dim intApresRefus As Integer = -1
                    Dim dtCree As DataTable = Nothing
                    Dim strGrille As String = Nothing, strGrilleApresSuppression As String = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPACreditTransfert = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormCreditTransfert Then
                                Dim frm As FormCreditTransfert = DirectCast(f, FormCreditTransfert)
                                intFormulaires += 1
                                If intFormulaires = 1 Then
                                    ' The beneficiary chosen, its account's name typed again (no BIC directory names it);
                                    ' without an amount the transfer is refused and nothing is written.
                                    frm.cbosCodeBenef.SelectedValue = 1
                                    frm.cbosCompte.Text = "BERLIN MITTE"
                                    frm.txtReferencePaiement.Text = "FACT001"
                                    frm.txtMotif1.Text = "FACTURE 001"
                                    frm.btnEnregistrer.PerformClick()
                                    intApresRefus = Lignes(inst, "SE_SEPA_CT", "SELECT * FROM CREDIT_TRANSFERT").Rows.Count
                                    ' The amount is typed with a decimal comma, as the screen
                                    ' takes it. The stored row is read back in invariant culture,
                                    ' which gives 1250.5.
                                    frm.txtMontant.getTextbox().Text = "1250,50"
                                    frm.btnEnregistrer.PerformClick()
                                Else
                                    ' The modification's own panel of buttons.
                                    frm.txtMontant.getTextbox().Text = "1300"
                                    ' The modification form saves through btnEnregistrerModif, not
                                    ' btnEnregistrer.
                                    frm.btnEnregistrerModif.PerformClick()
                                End If
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSCT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SctEnAttente.Links(0)
                                Toolbar1.bbiBarreDOutilEurovirementEurovirementsEnAttenteNouveau.Links(0).PerformClick()
                                ' Read between the creation and the modification, so it holds the
                                ' amount as first saved.
                                dtCree = Lignes(inst, "SE_SEPA_CT", "SELECT SOC_CODE, BENEF_CODE, CT_RS, CT_AGENCE, CT_IBAN, CT_BQE_BIC, CT_MONTANT, CT_REF_ID, CT_RI FROM CREDIT_TRANSFERT")
                                FocaliserLigne("BENEF_CODE", "MULLER")
                                Toolbar1.bbiBarreDOutilEurovirementEurovirementsEnAttenteModifier.Links(0).PerformClick()
                                strGrille = Grille("BENEF_CODE", "CT_MONTANT", "CT_REF_ID")
                                ' The focus is set again before Supprimer, so that the deletion
                                ' acts on MULLER's row once the modification is done.
                                FocaliserLigne("BENEF_CODE", "MULLER")
                                Toolbar1.bbiBarreDOutilEurovirementEurovirementsEnAttenteSupprimer.Links(0).PerformClick()
                                strGrilleApresSuppression = Grille("BENEF_CODE")
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    ' The directory row is removed before the assertions run, so a failing
                    ' assertion does not leave it in the file.
                    BicSepa(inst, False)
                    Assert.Null(strErreur)
                    Assert.Equal(2, intFormulaires)
                    Assert.Equal("Veuillez saisir le montant.", r.Messages(0))
                    Assert.Equal(0, intApresRefus)
                    Assert.Equal({"1", "MULLER", "MULLER GMBH", "BERLIN MITTE", IBAN_ALLEMAND, "COBADEFFXXX", "1250.5", "FACT001", "FACTURE 001"},
                                 dtCree.Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(o) Convert.ToString(o, Globalization.CultureInfo.InvariantCulture)).ToArray())
                    Assert.Equal("MULLER 1300 FACT001", strGrille)
                    ' An empty grid makes Grille return an empty string.
                    Assert.Equal("", strGrilleApresSuppression)
                    Assert.Equal(0, Lignes(inst, "SE_SEPA_CT", "SELECT * FROM CREDIT_TRANSFERT").Rows.Count)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Remittance. Without a reference nothing is produced. With one, SCT01.SCT is written in
    ''' Remises, the transfers move from the waiting list to the outstanding and history nodes, and
    ''' the send box lists the file.
    ''' </summary>
    <Fact>
    Public Sub PreparerRemise_ReferenceVideRefusee_PuisFichierPain001DansRemisesEtBoiteDEnvoi_VirementsEnEncoursEtHistorique()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SCT")
                    ' DOS_NOMFIC names the remittance file, so SCT01 here gives SCT01.SCT.
                    ' Executer also confirms that the company has a single account row.
                    Executer(inst, "SE_SOCW", "UPDATE DOMICILIATION_SOCIETE SET DOS_NOMFIC = 'SCT01'")
                    AjouterBeneficiaire(inst)
                    ' The two amounts, 1250.5 and 80, add up to 1330.5. That sum is the control
                    ' sum of the file and the send box total asserted below.
                    AjouterVirement(inst, "1250.5", "FACT 17")
                    AjouterVirement(inst, "80", "FACT 18")
                    Dim strRemises As String = Path.Combine(inst.Racine, "Remises")
                    Dim strErreur As String = Nothing
                    Dim intFichiersApresRefus As Integer = -1, intRemisesApresRefus As Integer = -1
                    Dim intEnAttente As Integer = -1, intEnCours As Integer = -1, intHistorique As Integer = -1
                    Dim drBoite As DataRow = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            modules.SEPACreditTransfert = True
                            ' Transmission is switched on so that the send box node exists.
                            modules.Transmission = True
                        End Sub,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormPrepRemiseCreditTransfert Then
                                ' The company's only account comes chosen; without a remittance reference, refused.
                                Dim frm As FormPrepRemiseCreditTransfert = DirectCast(f, FormPrepRemiseCreditTransfert)
                                frm.btnValider.PerformClick()
                                ' Counted right after the refused click: Remises must hold no file
                                ' and REMISE_CT no row.
                                intFichiersApresRefus = Directory.GetFiles(strRemises).Length
                                intRemisesApresRefus = Lignes(inst, "SE_SEPA_CT", "SELECT * FROM REMISE_CT").Rows.Count
                                frm.txtRefRemise.Text = "REMISE 1"
                                frm.btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSCT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SctEnAttente.Links(0)
                                ' All waiting transfers are selected, so the remittance takes both
                                ' of them.
                                DataGrid1.gvFrame2SCTEnAttente.SelectAll()
                                Toolbar1.bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemise.Links(0).PerformClick()
                                ' Read after PreparerRemise returns. Expected 0, since both
                                ' transfers were remitted.
                                intEnAttente = DataGrid1.gvFrame2SCTEnAttente.RowCount
                                ' Encours: the remitted transfers, once the box of the executed ones is clicked.
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SctEnCours.Links(0)
                                Dim ce As DevExpress.XtraEditors.CheckEdit = Recherche.ceselectionEuroVirEncoursRemisEtExecutes
                                ce.Checked = True
                                ' OnMouseUp is protected, so it is invoked through reflection on
                                ' the editor's first child control, as a left click at (5, 5). The
                                ' outstanding count is read after it.
                                GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ce.Controls(0), {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                                intEnCours = DataGrid1.gvFrame2SCTEncours.RowCount
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SctHistorique.Links(0)
                                intHistorique = DataGrid1.gvFrame2SCTHistorique.RowCount
                                m.nbcModulesFrame1.ActiveGroup = m.nbgTRANS
                                m.nbcModulesFrame1.SelectedLink = m.nbi_TransBoiteEnvoi.Links(0)
                                ' The row is kept only when the send box holds exactly one line.
                                ' It is copied with its table so its values stay readable after
                                ' the main window closes. Otherwise drBoite stays Nothing.
                                If DataGrid1.gvFrame2TransmissionBoiteEnvoi.RowCount = 1 Then drBoite = DataGrid1.gvFrame2TransmissionBoiteEnvoi.GetDataRow(0).Table.Copy().Rows(0)
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Contains("Veuillez saisir le numéro de remise.", r.Messages)
                    Assert.Equal(0, intFichiersApresRefus)
                    Assert.Equal(0, intRemisesApresRefus)
                    ' The account's file (DOS_NOMFIC and .SCT), pain.001.001.02 by default (bpeuro.ini [SCT]
                    ' ActiverSCTv4 off): the count, the control sum, each transfer's reference, amount, BIC and IBAN.
                    Dim doc As XDocument = XDocument.Load(Path.Combine(strRemises, "SCT01.SCT"))
                    ' The namespace must match the file's schema version exactly, or Descendants
                    ' finds nothing and Single throws.
                    Dim ns As XNamespace = "urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"
                    ' NbOfTxs counts the two transfers, and CtrlSum is 1250.5 + 80 = 1330.5,
                    ' written with a dot.
                    Assert.Equal("2", doc.Descendants(ns + "NbOfTxs").Single().Value)
                    Assert.Equal("1330.5", doc.Descendants(ns + "CtrlSum").Single().Value)
                    Assert.Equal({"FACT 17 1250.5 COBADEFFXXX " & IBAN_ALLEMAND, "FACT 18 80 COBADEFFXXX " & IBAN_ALLEMAND},
                                 doc.Descendants(ns + "CdtTrfTxInf").Select(Function(t) String.Join(" ", t.Element(ns + "PmtId").Element(ns + "EndToEndId").Value,
                                     t.Descendants(ns + "InstdAmt").Single().Value, t.Descendants(ns + "BIC").Single().Value, t.Descendants(ns + "IBAN").Single().Value)).OrderBy(Function(l) l).ToArray())
                    ' The remittance's reference takes its sequence number, as the file's PmtInfId.
                    Assert.Equal(2, Lignes(inst, "SE_SEPA_CT", "SELECT * FROM CREDIT_TRANSFERT, REMISE_CT WHERE CREDIT_TRANSFERT.RECT_NUM = REMISE_CT.RECT_NUM AND RECT_REF_ID = 'REMISE 1 00001'").Rows.Count)
                    ' Nothing is left waiting.
                    Assert.Equal(0, intEnAttente)
                    Assert.Equal(2, intEnCours)
                    ' Both transfers are outstanding, and the history has one line for the single
                    ' remittance.
                    Assert.Equal(1, intHistorique)
                    ' The file name and total are read from the send-box row copied above.
                    Assert.Equal("SCT01.SCT", CStr(drBoite("NOM_FICHIER")))
                    Assert.Equal(1330.5D, CDec(drBoite("MONTANT_TOTAL")))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A creditor address without a country code still gives a file, and the Ctry element is left
    ''' out of it.
    ''' </summary>
    <Fact>
    Public Sub PreparerRemise_BeneficiaireAvecAdresseSansCodePays_FichierPain001Cree()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SCT")
                    Executer(inst, "SE_SOCW", "UPDATE DOMICILIATION_SOCIETE SET DOS_NOMFIC = 'SCT01'")
                    AjouterBeneficiaire(inst)
                    AjouterVirement(inst, "300", "FACT 19")
                    ' Executer requires exactly one updated row, which holds because only one
                    ' transfer exists.
                    Executer(inst, "SE_SEPA_CT", "UPDATE CREDIT_TRANSFERT SET CT_BENEF_CODEPAYS = NULL")
                    Dim strErreur As String = Nothing
                    inst.Demarrer(
                        Sub(modules) modules.SEPACreditTransfert = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormPrepRemiseCreditTransfert Then
                                DirectCast(f, FormPrepRemiseCreditTransfert).txtRefRemise.Text = "REMISE 2"
                                DirectCast(f, FormPrepRemiseCreditTransfert).btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSCT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SctEnAttente.Links(0)
                                DataGrid1.gvFrame2SCTEnAttente.SelectAll()
                                Toolbar1.bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemise.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' The creditor's address goes out without a country; the transfer is in the file.
                    Dim doc As XDocument = XDocument.Load(Path.Combine(inst.Racine, "Remises", "SCT01.SCT"))
                    Dim ns As XNamespace = "urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"
                    ' Single requires one creditor element, matching the single transfer.
                    Dim cdtr As XElement = doc.Descendants(ns + "Cdtr").Single()
                    Assert.Equal("HAUPTSTRASSE 5", cdtr.Descendants(ns + "AdrLine").Single().Value)
                    Assert.Empty(cdtr.Descendants(ns + "Ctry"))
                    Assert.Equal("300", doc.Descendants(ns + "InstdAmt").Single().Value)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Ultimate debtor. A party with only a name and an identifier is kept and written into the
    ''' file.
    ''' </summary>
    <Fact>
    Public Sub PreparerRemise_DonneurDOrdreInitialNommeSansAdresseNiPays_EnregistreAvecSonIdentifiant()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SCT")
                    Executer(inst, "SE_SOCW", "UPDATE DOMICILIATION_SOCIETE SET DOS_NOMFIC = 'SCT01'")
                    AjouterBeneficiaire(inst)
                    AjouterVirement(inst, "300", "FACT 22")
                    ' The initial ordering parties allowed (bpeuro.ini [SCT]).
                    File.WriteAllLines(Path.Combine(inst.Programme, "bpeuro.ini"), {"[SCT]", "DateActivationUltimate=01/01/2020", "AutoriserUltimate=1"})
                    Dim strErreur As String = Nothing
                    inst.Demarrer(
                        Sub(modules) modules.SEPACreditTransfert = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormPrepRemiseCreditTransfert Then
                                Dim frm As FormPrepRemiseCreditTransfert = DirectCast(f, FormPrepRemiseCreditTransfert)
                                ' This button shows the ultimate-debtor fields first. The name is
                                ' then typed into the combo and the identifier into its box.
                                frm.btnMontrerUltimate.PerformClick()
                                frm.cbosCodeUltimateDebtorBenef.Text = "DONNEUR SA"
                                frm.txtUltimateDebtorIdentification.Text = "ID123"
                                frm.txtRefRemise.Text = "REMISE 4"
                                frm.btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSCT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SctEnAttente.Links(0)
                                DataGrid1.gvFrame2SCTEnAttente.SelectAll()
                                Toolbar1.bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemise.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' A name alone needs no country: the party is kept with the identifier typed, and named in the file.
                    Assert.Equal("DONNEUR SA ID123", String.Join(" ", Lignes(inst, "SE_SEPA_CT", "SELECT ULTDEB_RS, ULTDEB_IDENT FROM ULTIMATE_DEBTOR").Rows.Cast(Of DataRow).Single().ItemArray))
                    Dim doc As XDocument = XDocument.Load(Path.Combine(inst.Racine, "Remises", "SCT01.SCT"))
                    Dim ns As XNamespace = "urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"
                    Assert.Equal("DONNEUR SA", doc.Descendants(ns + "UltmtDbtr").Single().Element(ns + "Nm").Value)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Treasury remittance. Two transfers with different execution dates go into two remittances,
    ''' each transfer into the one of its date.
    ''' </summary>
    <Fact>
    Public Sub PreparerRemiseDeTresorerie_DeuxDatesDExecution_ChaqueVirementDansLaRemiseDeSaDate()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SCT")
                    Executer(inst, "SE_SOCW", "UPDATE DOMICILIATION_SOCIETE SET DOS_NOMFIC = 'SCT01'")
                    AjouterBeneficiaire(inst)
                    AjouterVirement(inst, "100", "FACT 20")
                    AjouterVirement(inst, "200", "FACT 21")
                    ' FACT 21 gets an execution date seven days ahead, formatted for SQL by
                    ' FormaterDate. FACT 20 is left as AjouterVirement wrote it.
                    Executer(inst, "SE_SEPA_CT", "UPDATE CREDIT_TRANSFERT SET CT_EXECUTION = " & TurboDLL.General.FormaterDate(Today.AddDays(7)) & " WHERE CT_REF_ID = 'FACT 21'")
                    Dim strErreur As String = Nothing
                    inst.Demarrer(
                        Sub(modules) modules.SEPACreditTransfert = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormPrepRemiseCreditTransfert Then
                                ' Index 1 of the operation type selects the treasury kind, which
                                ' makes one remittance per execution date.
                                DirectCast(f, FormPrepRemiseCreditTransfert).cbeTypeOpe.SelectedIndex = 1
                                DirectCast(f, FormPrepRemiseCreditTransfert).txtRefRemise.Text = "REMISE 3"
                                DirectCast(f, FormPrepRemiseCreditTransfert).btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSCT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SctEnAttente.Links(0)
                                DataGrid1.gvFrame2SCTEnAttente.SelectAll()
                                Toolbar1.bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemise.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' A treasury remittance (V.S.O.T.) per execution date, each transfer in the one of its date.
                    Assert.Equal(2, Lignes(inst, "SE_SEPA_CT", "SELECT * FROM REMISE_CT").Rows.Count)
                    ' The join on the remittance number counts a transfer only when its execution
                    ' date equals its remittance's date. A count of 2 means both transfers sit in
                    ' the remittance of their own date.
                    Assert.Equal(2, Lignes(inst, "SE_SEPA_CT", "SELECT * FROM CREDIT_TRANSFERT, REMISE_CT WHERE CREDIT_TRANSFERT.RECT_NUM = REMISE_CT.RECT_NUM AND CT_EXECUTION = RECT_DATE").Rows.Count)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Print previews. Each node's whole-list and selected-item previews open and show that node's
    ''' data.
    ''' </summary>
    <Fact>
    Public Sub ApercusAvantImpression_RapportsDesNoeudsDuModule()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SCT")
                    AjouterBeneficiaire(inst)
                    AjouterVirement(inst, "1250.5", "FACT 17")
                    Executer(inst, "SE_SEPA_CT", "INSERT INTO REPERE_BENEFICIAIRE (BENEF_REPERE, ID_BENEF, DOB_CODE, BENEF_MONTANT, BENEF_REF_ID, BENEF_RI) VALUES ('LOYERS', 1, 1, 300, 'LOYER', 'LOYER MARS')")
                    Dim strErreur As String = Nothing
                    Dim strBouton As String = Nothing
                    ' Keyed by the button name without its common prefix. A button that fed two
                    ' previews would overwrite its own entry, so the count of 9 also shows that
                    ' each button gave its own preview.
                    Dim apercus As New Dictionary(Of String, String)
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPACreditTransfert = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormImpressionDevExpress Then
                                ' The preview window is kept for the next one: asked again when shown again.
                                apercus(strBouton) = Text.RegularExpressions.Regex.Replace(DirectCast(f, FormImpressionDevExpress).PrintControl1.DocumentText, "\s+", " ")
                                f.Close()
                                ' The preview is closed here and False is returned, as the comment
                                ' above explains.
                                Return False
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' Each node's preview, of the whole list or of the selected line (the drop-down of its Aperçu button).
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSCT
                                ' Nine pairs of node and button. A node appears twice when it has
                                ' both a whole-list and a selected-item preview.
                                For Each etape In {Tuple.Create(m.nbi_SctEnAttente, CType(Toolbar1.bbiBarreDOutilEurovirementEurovirementsEnAttenteApercuAvantImpressionTout, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_SctEnAttente, CType(Toolbar1.bbiBarreDOutilEurovirementEurovirementsEnAttenteApercuAvantImpressionElementSelectionne, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_SctBenef, CType(Toolbar1.bbiBarreDOutilEurovirementBeneficiairesApercuAvantImpressionTout, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_SctBenef, CType(Toolbar1.bbiBarreDOutilEurovirementBeneficiairesApercuAvantImpressionElementSelectionne, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_SctBanques, CType(Toolbar1.bbiBarreDOutilEurovirementBanquesApercuAvantImpression, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_SctGroupesBenef, CType(Toolbar1.bbiBarreDOutilEurovirementGroupesDeBeneficiairesApercuAvantImpressionTout, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_SctGroupesBenef, CType(Toolbar1.bbiBarreDOutilEurovirementGroupesDeBeneficiairesApercuAvantImpressionElementSelectionne, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_SctGroupes, CType(Toolbar1.bbiBarreDOutilEurovirementEurovirementsGroupesApercuAvantImpression, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_SctEnCours, CType(Toolbar1.bbiBarreDOutilEurovirementEnCoursApercuAvantImpressionTout, DevExpress.XtraBars.BarItem))}
                                    m.nbcModulesFrame1.SelectedLink = etape.Item1.Links(0)
                                    ' Row 0 is focused and selected before each click, so the
                                    ' selected-item previews have a line to show.
                                    DataGrid1.DatagridRecupererView().FocusedRowHandle = 0
                                    DataGrid1.DatagridRecupererView().SelectRow(0)
                                    ' For example,
                                    ' bbiBarreDOutilEurovirementBanquesApercuAvantImpression gives
                                    ' BanquesApercuAvantImpression, the key asserted below. It is
                                    ' set before the click because the preview handler reads it
                                    ' during the click.
                                    strBouton = etape.Item2.Name.Substring("bbiBarreDOutilEurovirement".Length)
                                    etape.Item2.Links(0).PerformClick()
                                Next
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal(9, apercus.Count)
                    Assert.Contains("Liste des Virements SEPA en attente", apercus("EurovirementsEnAttenteApercuAvantImpressionTout"))
                    ' Amounts are printed in French format, so 1250.5 appears as 1 250,50, and the
                    ' IBAN appears in groups of four.
                    Assert.Contains("MULLER MULLER GMBH COMMERZBANK FACT 17 1 250,50 DE DE89 3704 0044 0532 0130 00 FACTURE", apercus("EurovirementsEnAttenteApercuAvantImpressionTout"))
                    Assert.Contains("Détail du Virement SEPA", apercus("EurovirementsEnAttenteApercuAvantImpressionElementSelectionne"))
                    Assert.Contains("Montant : 1 250,50 EUR", apercus("EurovirementsEnAttenteApercuAvantImpressionElementSelectionne"))
                    Assert.Contains("MULLER MULLER GMBH DE BERLIN MITTE COMMERZBANK COBADEFFXXX LOYERS DE89 3704 0044 0532 0130 00", apercus("BeneficiairesApercuAvantImpressionTout"))
                    Assert.Contains("Groupe LOYERS : 300,00 Référence : LOYER Motif : LOYER MARS", apercus("BeneficiairesApercuAvantImpressionElementSelectionne"))
                    ' The bank's country is printed as its name directly followed by its code,
                    ' ALLEMAGNEDE.
                    Assert.Contains("COMMERZBANK ALLEMAGNEDE COBADEFFXXX", apercus("BanquesApercuAvantImpression"))
                    Assert.Contains("Groupe : LOYERS", apercus("GroupesDeBeneficiairesApercuAvantImpressionTout"))
                    Assert.Contains("MULLER MULLER GMBH DE BERLIN MITTE LOYER 300,00 COMMERZBANK LOYER MARS", apercus("GroupesDeBeneficiairesApercuAvantImpressionTout"))
                    Assert.Contains("Détail du bénéficiaire : MULLER", apercus("GroupesDeBeneficiairesApercuAvantImpressionElementSelectionne"))
                    Assert.Contains("Liste des Virements SEPA groupés", apercus("EurovirementsGroupesApercuAvantImpression"))
                    Assert.Contains("LOYER 300,00 EUR COMMERZBANK", apercus("EurovirementsGroupesApercuAvantImpression"))
                    Assert.Contains("Détail de l'encours des Virements SEPA", apercus("EnCoursApercuAvantImpressionTout"))
                    ' The outstanding report counts the one transfer that is still waiting.
                    Assert.Contains("Nombre de virements SEPA en attente (non remis) :1", apercus("EnCoursApercuAvantImpressionTout"))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Conversion. DURAND's domestic RIB becomes a SEPA account with its IBAN and its bank from the
    ''' directory. MARTIN's bank and branch are unknown to the directory, so MARTIN is reported and
    ''' not converted.
    ''' </summary>
    <Fact>
    Public Sub ConversionDesBeneficiairesEnSEPA_BeneficiaireDomestiqueAvecRib()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' Accounts SCT and TRVW are both created: the conversion reads SE_VIRW and
                    ' writes SE_SEPA_CT.
                    inst.AjouterCompte("SCT", "TRVW")
                    ' The stored RIB key is whatever GeneralControlerRib returns for the bank,
                    ' branch and account codes followed by 00. It is computed the same way for
                    ' MARTIN below.
                    Dim strCle As String = TurboDLL.General.GeneralControlerRib("30002" & "00550" & "0000157841Z" & "00")
                    Executer(inst, "SE_VIRW",
                             "INSERT INTO BENEFICIAIRE (BENEF_CODE, BENEF_RS, BENEF_AD1) VALUES ('DURAND', 'DURAND SARL', '3 RUE HAUTE')",
                             "INSERT INTO DOMICILIATION_BENEFICIAIRE (ID_BENEF, DOB_AGENCE, DOB_CB, DOB_CG, DOB_COMPTE, DOB_CLERIB) VALUES (1, 'LYON', '30002', '00550', '0000157841Z', '" & strCle & "')",
                             "INSERT INTO SOCIETE_BENEFICIAIRE (ID_BENEF, SOC_CODE) VALUES (1, 1)",
                             "INSERT INTO BENEFICIAIRE (BENEF_CODE, BENEF_RS) VALUES ('MARTIN', 'MARTIN SA')",
                             "INSERT INTO DOMICILIATION_BENEFICIAIRE (ID_BENEF, DOB_AGENCE, DOB_CB, DOB_CG, DOB_COMPTE, DOB_CLERIB) VALUES (2, 'NANTES', '10107', '00175', '00012345678', '" & TurboDLL.General.GeneralControlerRib("10107" & "00175" & "00012345678" & "00") & "')",
                             "INSERT INTO SOCIETE_BENEFICIAIRE (ID_BENEF, SOC_CODE) VALUES (2, 1)")
                    ' The directory gets DURAND's bank and branch, 30002 00550, but not MARTIN's,
                    ' 10107 00175. That gap is what the report must explain.
                    AnnuaireSwift(inst, True)
                    Dim strErreur As String = Nothing
                    Dim strRapport As String = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            modules.SEPACreditTransfert = True
                            modules.Virement = True
                        End Sub,
                        Function(f)
                            If Repondeur.EstMessage(f) Then
                                ' Yes to the conversion of the domestic beneficiaries, No to the others.
                                f.DialogResult = If(Repondeur.TexteMessage(f).Contains("base des virements"), DialogResult.Yes, DialogResult.No)
                                Return True
                            End If
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormRapportMigration Then
                                Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(f, FormRapportMigration).GridViewRapport
                                ' The values of each report row are joined by spaces and the rows
                                ' by " | ", in grid order. The assertion only looks for one phrase
                                ' in the result.
                                strRapport = String.Join(" | ", Enumerable.Range(0, gv.RowCount).Select(Function(i) String.Join(" ", gv.GetDataRow(i).ItemArray)))
                                f.Close()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' The conversion is started from the main menu's utilities item,
                                ' not from a node.
                                m.bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa.PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    ' The directory rows are removed after the run and before the assertions.
                    AnnuaireSwift(inst, False)
                    Assert.Null(strErreur)
                    ' DURAND's RIB becomes its IBAN (key 97), its bank's BIC and name from the directory; MARTIN's
                    ' bank, unknown to the directory, is not converted and the report says why.
                    Dim dtConverti As DataTable = Lignes(inst, "SE_SEPA_CT", "SELECT BENEF_CODE, BENEF_RS, DOB_AGENCE, DOB_IBAN, BQE_BIC, BQE_NOM, SOC_CODE FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, BANQUE, SOCIETE_BENEFICIAIRE " &
                        "WHERE DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF AND BANQUE.ID_BANQUE = DOMICILIATION_BENEFICIAIRE.ID_BANQUE AND SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF")
                    ' Only DURAND passes the inner joins, since MARTIN has no converted account.
                    ' After FR33 the IBAN holds 30002, 00550 and 0000157841Z. The BIC and the bank
                    ' name come from the directory row for 3000200550.
                    Assert.Equal({"DURAND", "DURAND SARL", "LYON", "FR3330002005500000157841Z25", "CRLYFRPPXXX", "LE CREDIT LYONNAIS", "1"},
                                 dtConverti.Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(o) o.ToString()).ToArray())
                    ' The converted IBAN is also passed through GeneralControlerIban, whose result
                    ' must be 97.
                    Assert.Equal("97", TurboDLL.General.GeneralControlerIban("FR3330002005500000157841Z25"))
                    Assert.Contains("Compte non converti car le code banque 10107 et le code guichet 00175 sont inconnus", strRapport)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Conversion of groups (repères). Both of DURAND's domestic repères, with and without an
    ''' amount, move to its converted account.
    ''' </summary>
    <Fact>
    Public Sub ConversionDesBeneficiairesEnSEPA_ReperesDuBeneficiaireDomestique_AvecEtSansMontant()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SCT", "TRVW")
                    ' The second repère has no BENEF_MONTANT, so the column is NULL. BENEF_LIBELLE
                    ' and BENEF_REF are expected to reappear as BENEF_RI and BENEF_REF_ID.
                    Executer(inst, "SE_VIRW",
                             "INSERT INTO BENEFICIAIRE (BENEF_CODE, BENEF_RS, BENEF_AD1) VALUES ('DURAND', 'DURAND SARL', '3 RUE HAUTE')",
                             "INSERT INTO DOMICILIATION_BENEFICIAIRE (ID_BENEF, DOB_AGENCE, DOB_CB, DOB_CG, DOB_COMPTE, DOB_CLERIB) VALUES (1, 'LYON', '30002', '00550', '0000157841Z', '" & TurboDLL.General.GeneralControlerRib("30002" & "00550" & "0000157841Z" & "00") & "')",
                             "INSERT INTO SOCIETE_BENEFICIAIRE (ID_BENEF, SOC_CODE) VALUES (1, 1)",
                             "INSERT INTO REPERE_BENEFICIAIRE (ID_BENEF, DOB_CODE, BENEF_REPERE, BENEF_MONTANT, BENEF_LIBELLE, BENEF_REF) VALUES (1, 1, 'LOYER', 150.5, 'LOYER MARS', 'L03')",
                             "INSERT INTO REPERE_BENEFICIAIRE (ID_BENEF, DOB_CODE, BENEF_REPERE, BENEF_LIBELLE, BENEF_REF) VALUES (1, 1, 'CHARGES', 'CHARGES', 'C03')")
                    AnnuaireSwift(inst, True)
                    Dim strErreur As String = Nothing
                    inst.Demarrer(
                        Sub(modules)
                            modules.SEPACreditTransfert = True
                            modules.Virement = True
                        End Sub,
                        Function(f)
                            If Repondeur.EstMessage(f) Then
                                f.DialogResult = If(Repondeur.TexteMessage(f).Contains("base des virements"), DialogResult.Yes, DialogResult.No)
                                Return True
                            End If
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            ' The migration report is closed unread, since only the repères are
                            ' checked here.
                            If TypeOf f Is FormRapportMigration Then f.Close() : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            Try
                                DirectCast(f, Mainform).bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa.PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    AnnuaireSwift(inst, False)
                    Assert.Null(strErreur)
                    ' Both of DURAND's repères come over to its converted account, the one without an amount too.
                    Dim dtReperes As DataTable = Lignes(inst, "SE_SEPA_CT", "SELECT BENEF_REPERE, BENEF_MONTANT, BENEF_DEVISE, BENEF_RI, BENEF_REF_ID FROM REPERE_BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE " &
                        "WHERE REPERE_BENEFICIAIRE.DOB_CODE = DOMICILIATION_BENEFICIAIRE.DOB_CODE AND DOB_IBAN = 'FR3330002005500000157841Z25' ORDER BY BENEF_REPERE")
                    ' The NULL amount converts to an empty string, hence the two spaces in
                    ' "CHARGES  EUR". Both rows get EUR, and 150.5 is printed with a dot. Sorting
                    ' by BENEF_REPERE puts CHARGES before LOYER.
                    Assert.Equal({"CHARGES  EUR CHARGES C03", "LOYER 150.5 EUR LOYER MARS L03"},
                                 dtReperes.Rows.Cast(Of DataRow).Select(Function(dr) String.Join(" ", dr.ItemArray.Select(Function(o) Convert.ToString(o, Globalization.CultureInfo.InvariantCulture)))).ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' BIC-IBAN consistency check. A beneficiary whose bank BIC disagrees with the directory is
    ''' listed, and its row's correction button writes the directory's BIC.
    ''' </summary>
    <Fact>
    Public Sub ControleCoherenceBicIban_BeneficiaireIncoherentListePuisCorrige()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SCT")
                    ' DURAND's IBAN is at LE CREDIT LYONNAIS (30002 00550) but its bank has BNP PARIBAS's BIC.
                    Executer(inst, "SE_SEPA_CT",
                             "INSERT INTO BANQUE (BQE_NOM, BQE_BIC, BQE_CODEPAYS) VALUES ('BNP PARIBAS', 'BNPAFRPPXXX', 'FR')",
                             "INSERT INTO BENEFICIAIRE (BENEF_CODE, BENEF_RS, BENEF_CODEPAYS) VALUES ('DURAND', 'DURAND SARL', 'FR')",
                             "INSERT INTO DOMICILIATION_BENEFICIAIRE (ID_BENEF, DOB_AGENCE, DOB_IBAN, ID_BANQUE) VALUES (1, 'LYON', 'FR3330002005500000157841Z25', 1)",
                             "INSERT INTO SOCIETE_BENEFICIAIRE (ID_BENEF, SOC_CODE) VALUES (1, 1)")
                    ' The directory maps 3000200550 to CRLYFRPPXXX, which differs from the bank's
                    ' BNPAFRPPXXX. The check must report that difference.
                    AnnuaireSwift(inst, True)
                    Dim strErreur As String = Nothing
                    Dim strResultats As String = Nothing, strApresCorrection As String = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPACreditTransfert = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormControleCoherenceBicIban Then
                                Dim frm As FormControleCoherenceBicIban = DirectCast(f, FormControleCoherenceBicIban)
                                ' Clicks Contrôler, waits for the form to settle, then flattens
                                ' the results grid into one string.
                                Dim controler As Func(Of String) =
                                    Function()
                                        frm.SimpleButtonContrôler.PerformClick()
                                        ' The wait lasts while the form's timer is enabled or its
                                        ' Contrôler button is disabled. It pumps messages with
                                        ' DoEvents and sleeps 20 ms per turn. After 20 seconds it
                                        ' stops waiting and the grid is read as it stands.
                                        Dim fin As Date = Now.AddSeconds(20)
                                        Do While (frm.TimerControl.Enabled OrElse Not frm.SimpleButtonContrôler.Enabled) AndAlso Now < fin
                                            Application.DoEvents()
                                            Threading.Thread.Sleep(20)
                                        Loop
                                        Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = frm.GridViewResultats
                                        ' Five columns per row: module, account title, IBAN, the
                                        ' BIC in use, and the BIC the directory proposes.
                                        Return String.Join(" | ", Enumerable.Range(0, gv.RowCount).Select(Function(i) String.Join(" ", {"MODULE", "INTITULE", "IBAN", "BIC", "BIC_CORRECTIF"}.Select(Function(c) gv.GetDataRow(i)(c).ToString()))))
                                    End Function
                                strResultats = controler()
                                ' Corriger on the line: the correction's button of the grid.
                                frm.GridViewResultats.FocusedRowHandle = 0
                                ' The grid's correction button is a repository item, so its click
                                ' is raised through the non-public RaiseClick by reflection. It
                                ' acts on the row focused just before.
                                GetType(DevExpress.XtraEditors.Repository.RepositoryItem).GetMethod("RaiseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.RepositoryItemButtonEditCorrection, {frm.RepositoryItemButtonEditCorrection, EventArgs.Empty})
                                Dim fin2 As Date = Now.AddSeconds(20)
                                ' The same wait as in controler, before the label and the row
                                ' count are read.
                                Do While (frm.TimerControl.Enabled OrElse Not frm.SimpleButtonContrôler.Enabled) AndAlso Now < fin2
                                    Application.DoEvents()
                                    Threading.Thread.Sleep(20)
                                Loop
                                ' The label and the row count are joined with " / ", so "0
                                ' incohérence / 0" means nothing is left to correct.
                                strApresCorrection = frm.lblInfoErreur.Text & " / " & frm.GridViewResultats.RowCount
                                f.Close()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.bbiMainMenuUtilitairesControleCoherenceBicIban.PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    AnnuaireSwift(inst, False)
                    Assert.Null(strErreur)
                    ' Listed: DURAND's account with the directory's BIC to put; the company's account agrees and is not.
                    Assert.Equal("SCT DURAND SARL FR3330002005500000157841Z25 BNPAFRPPXXX CRLYFRPPXXX", strResultats)
                    Assert.Equal("0 incohérence / 0", strApresCorrection)
                    ' The correction wrote the directory's BIC into the bank row of DURAND's
                    ' account.
                    Assert.Equal("CRLYFRPPXXX", CStr(Lignes(inst, "SE_SEPA_CT", "SELECT BQE_BIC FROM DOMICILIATION_BENEFICIAIRE, BANQUE WHERE BANQUE.ID_BANQUE = DOMICILIATION_BENEFICIAIRE.ID_BANQUE").Rows.Cast(Of DataRow).Single()(0)))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Previews built twice. The whole-list previews of the waiting and outstanding nodes must give
    ''' the same text when their report is built a second time.
    ''' </summary>
    <Fact>
    Public Sub ApercusDesNoeuds_ConstruitsUneSecondeFois_RedonnentLeMemeTexte()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SCT")
                    AjouterBeneficiaire(inst)
                    AjouterVirement(inst, "1250.5", "FACT 17")
                    AjouterVirement(inst, "300", "FACT 18")
                    Dim strErreur As String = Nothing
                    ' Names the node whose preview is being opened. It is set before the click
                    ' because the preview handler runs during the click.
                    Dim strNoeud As String = Nothing
                    ' Each preview shown: its node, its text, then its text built a second time.
                    Dim apercus As New List(Of Tuple(Of String, String, String))
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPACreditTransfert = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormImpressionDevExpress Then
                                ' Gives the preview's text as Item1 and, as Item2, the text of the
                                ' same report built a second time.
                                Dim textes As Tuple(Of String, String) = Repondeur.TexteApercuEtSecondeConstruction(f)
                                apercus.Add(Tuple.Create(strNoeud, textes.Item1, textes.Item2))
                                f.Close()
                                Return False
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSCT
                                For Each noeud In {Tuple.Create("EnAttente", m.nbi_SctEnAttente, CType(Toolbar1.bbiBarreDOutilEurovirementEurovirementsEnAttenteApercuAvantImpressionTout, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create("EnCours", m.nbi_SctEnCours, CType(Toolbar1.bbiBarreDOutilEurovirementEnCoursApercuAvantImpressionTout, DevExpress.XtraBars.BarItem))}
                                    m.nbcModulesFrame1.SelectedLink = noeud.Item2.Links(0)
                                    strNoeud = noeud.Item1
                                    noeud.Item3.Links(0).PerformClick()
                                Next
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' One preview a node.
                    Assert.Equal({"EnAttente", "EnCours"}, apercus.Select(Function(a) a.Item1).ToArray())
                    Dim enAttente As Tuple(Of String, String, String) = apercus(0), enCours As Tuple(Of String, String, String) = apercus(1)
                    Assert.Contains("Liste des Virements SEPA en attente", enAttente.Item2)
                    Assert.Equal(enAttente.Item2, enAttente.Item3)
                    Assert.Contains("Nombre de virements SEPA en attente (non remis) :2", enCours.Item2)
                    ' The outstanding's group header, painted white at its first printing, keeps in its
                    ' label the title of the last section built: that report is compared from its
                    ' column titles on.
                    Assert.Equal(enCours.Item2.Substring(enCours.Item2.IndexOf("Exécution")), enCours.Item3.Substring(Math.Max(0, enCours.Item3.IndexOf("Exécution"))))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Remittance slip. The slip printed with a remittance must give the same text when built a
    ''' second time.
    ''' </summary>
    <Fact>
    Public Sub PreparerRemise_BordereauConstruitUneSecondeFois_RedonneLeMemeTexte()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SCT")
                    Executer(inst, "SE_SOCW", "UPDATE DOMICILIATION_SOCIETE SET DOS_NOMFIC = 'SCT01'")
                    AjouterBeneficiaire(inst)
                    AjouterVirement(inst, "1250.5", "FACT 17")
                    Dim strErreur As String = Nothing
                    Dim strPremier As String = Nothing, strSecond As String = Nothing
                    inst.Demarrer(
                        Sub(modules)
                            modules.SEPACreditTransfert = True
                            modules.Transmission = True
                        End Sub,
                        Function(f)
                            ' The remittance's slip is printed, then built a second time, as the preview does when
                            ' it is printed or exported again; the time of day is left out.
                            If Repondeur.EstMessage(f) AndAlso Repondeur.TexteMessage(f).Contains("bordereau") Then f.DialogResult = DialogResult.Yes : Return True
                            ' This handler sits before the generic checks so the slip's preview is
                            ' captured.
                            If TypeOf f Is FormImpressionDevExpress Then
                                Dim textes As Tuple(Of String, String) = Repondeur.TexteApercuEtSecondeConstruction(f)
                                strPremier = textes.Item1
                                strSecond = textes.Item2
                                f.Close()
                                Return False
                            End If
                            ' The generic answer comes after the slip's question is handled above,
                            ' because RepondreMessage would answer No to that question.
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormPrepRemiseCreditTransfert Then
                                Dim frm As FormPrepRemiseCreditTransfert = DirectCast(f, FormPrepRemiseCreditTransfert)
                                frm.txtRefRemise.Text = "REMISE 1"
                                frm.btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSCT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SctEnAttente.Links(0)
                                DataGrid1.gvFrame2SCTEnAttente.SelectAll()
                                Toolbar1.bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemise.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    ' XR_SCT_RemiseVirements: the company's IBAN with its account's title, once.
                    Assert.Null(strErreur)
                    ' The first text must contain the account title in parentheses, and the second
                    ' text must match the first exactly.
                    Assert.Contains("(COMPTE COURANT)", strPremier)
                    Assert.Equal(strPremier, strSecond)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Detail of a waiting transfer. The execution date and the franc equivalent each appear in
    ''' their own label.
    ''' </summary>
    <Fact>
    Public Sub EnAttente_DetailDUnVirement_DateDExecutionEtEquivalentChacunDansSonChamp()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SCT")
                    AjouterBeneficiaire(inst)
                    AjouterVirement(inst, "100", "FACT001")
                    ' Date() + 5 in Access SQL sets the execution date to five days after today.
                    ' Executer confirms that one transfer was updated.
                    Executer(inst, "SE_SEPA_CT", "UPDATE CREDIT_TRANSFERT SET CT_EXECUTION = Date() + 5")
                    Dim strErreur As String = Nothing
                    Dim champs As String() = Nothing
                    inst.Demarrer(
                        Sub(modules) modules.SEPACreditTransfert = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' The franc equivalent shown, as the settings ask it.
                                General.gblnAfficherEquivalent = True
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSCT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SctEnAttente.Links(0)
                                champs = {Details.lblFrame3SCTEnAttenteDetailVirementExecutionPrev.Text, Details.lblFrame3SCTEnAttenteDetailVirementEquivalent.Text}
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' The date is expected as today plus 5 in dd/MM/yyyy. The 100 EUR amount at
                    ' the fixed euro-franc rate of 6.55957 gives 655.957, shown as 655,96 FRF.
                    Assert.Equal({Today.AddDays(5).ToString("dd/MM/yyyy"), "655,96 FRF"}, champs)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Copy to the SEPA direct debits. A beneficiary whose bank has no BIC is copied as a payee,
    ''' with the BIC taken from the directory.
    ''' </summary>
    <Fact>
    Public Sub CopierVersLePrelevementSEPA_BanqueSansBic_BicPrisDeLAnnuaire()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' Accounts SCT and SDD are created, since the copy writes into SE_SEPA_DD.
                    inst.AjouterCompte("SCT", "SDD")
                    ' A second company, so that the copy is offered.
                    Executer(inst, "SE_SOCW",
                             "INSERT INTO SOCIETE (SOC_NOM, SOC_CODEPAYS) VALUES ('VILLE NOUVELLE', 'FR')",
                             "INSERT INTO DOMICILIATION_SOCIETE (SOC_CODE, DOS_INTITULE, DOS_IBAN, DOS_BIC, DOS_DEVISE, DOS_CODEPAYS) VALUES (2, 'COMPTE FILIALE', 'FR7630004001230001234567843', 'BNPAFRPPXXX', 'EUR', 'FR')",
                             "INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE, DOS_EMETTEUR) VALUES (2, 'SCT', '654321')")
                    ' DURAND's bank, at LE CREDIT LYONNAIS (30002 00550), was saved without its BIC.
                    Executer(inst, "SE_SEPA_CT",
                             "INSERT INTO BANQUE (BQE_NOM, BQE_BIC, BQE_CODEPAYS) VALUES ('LE CREDIT LYONNAIS', '', 'FR')",
                             "INSERT INTO BENEFICIAIRE (BENEF_CODE, BENEF_RS, BENEF_CODEPAYS) VALUES ('DURAND', 'DURAND SARL', 'FR')",
                             "INSERT INTO DOMICILIATION_BENEFICIAIRE (ID_BENEF, DOB_AGENCE, DOB_IBAN, ID_BANQUE) VALUES (1, 'LYON', 'FR3330002005500000157841Z25', 1)",
                             "INSERT INTO SOCIETE_BENEFICIAIRE (ID_BENEF, SOC_CODE) VALUES (1, 1)")
                    ' The directory supplies the BIC that is missing for 30002 00550.
                    AnnuaireSwift(inst, True)
                    Dim strErreur As String = Nothing
                    ' True only while btnValider runs, so that the messages raised by the copy get
                    ' Yes and all other messages go to RepondreMessage.
                    Dim blnCopie As Boolean = False
                    Try
                        inst.Demarrer(
                            Sub(modules)
                                modules.SEPACreditTransfert = True
                                modules.SEPADebitDirect = True
                            End Sub,
                            Function(f)
                                ' Checked before RepondreMessage, which would otherwise answer the
                                ' copy's questions with No.
                                If Repondeur.EstMessage(f) AndAlso blnCopie Then f.DialogResult = DialogResult.Yes : Return True
                                If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                                If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormTransfert Then
                                    ' DURAND copied to the SEPA direct debits as a payee.
                                    Dim frm As FormTransfert = DirectCast(f, FormTransfert)
                                    frm.XtraTabControl1.SelectedTabPage = frm.XtraTabPage2
                                    ' The combo takes the SEPA direct debit module's value as the
                                    ' target of the copy.
                                    frm.cboModules.EditValue = TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule()
                                    ' All listed beneficiaries are selected and moved across with
                                    ' btnSelect2 before validation.
                                    frm.GridView4.SelectAll()
                                    frm.btnSelect2.PerformClick()
                                    blnCopie = True
                                    frm.btnValider.PerformClick()
                                    blnCopie = False
                                    ' Setting DialogResult to Cancel closes the transfer window
                                    ' once the validation has run.
                                    frm.DialogResult = DialogResult.Cancel
                                    Return True
                                End If
                                If TypeOf f IsNot Mainform Then Return False
                                Dim m As Mainform = DirectCast(f, Mainform)
                                Try
                                    m.nbcModulesFrame1.ActiveGroup = m.nbgSCT
                                    m.nbcModulesFrame1.SelectedLink = m.nbi_SctBenef.Links(0)
                                    Toolbar1.bbiBarreDOutilEurovirementBeneficiairesCopierVers.Links(0).PerformClick()
                                Finally
                                    f.Close()
                                End Try
                                Return True
                            End Function)
                    Finally
                        ' Removing the rows in Finally clears them from the directory even when
                        ' Demarrer throws.
                        AnnuaireSwift(inst, False)
                    End Try
                    Assert.Null(strErreur)
                    ' The payee at a bank with the directory's BIC.
                    Dim dt As DataTable = Lignes(inst, "SE_SEPA_DD", "SELECT DEST_CODE, DOD_IBAN, BQE_BIC FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE, BANQUE " &
                        "WHERE DOMICILIATION_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST AND BANQUE.ID_BANQUE = DOMICILIATION_DESTINATAIRE.ID_BANQUE")
                    ' Single requires one payee. Its bank row carries the directory's BIC,
                    ' although the source bank had an empty one.
                    Assert.Equal({"DURAND", "FR3330002005500000157841Z25", "CRLYFRPPXXX"}, dt.Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(o) o.ToString()).ToArray())
                End Using
            End Sub)
    End Sub

End Class
