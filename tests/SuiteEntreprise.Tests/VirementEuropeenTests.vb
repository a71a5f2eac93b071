''' <summary>
''' The European transfers (Virement européen): beneficiaries, waiting transfers and groups, the
''' remittance file, the nodes' print previews, each reached from the main window.
''' </summary>
Public Class VirementEuropeenTests

    ''' <summary>
    ''' German IBAN that every fixture and form entry reuses: the beneficiary account row, each
    ''' waiting transfer, the IBAN boxes of the beneficiary form, and the lines of the remittance
    ''' file. The first test expects the form to accept this value and refuse it with one check
    ''' digit changed, so a replacement must still pass the form's key and length check.
    ''' </summary>
    Private Const IBAN_ALLEMAND As String = "DE89370400440532013000"

    ''' <summary>The company's address and its euro account, open to the European transfers (issuer number of VIREUR).</summary>
    Private Shared Sub CompteVirementEuropeen(ByVal inst As Installation)
        ' Executer asserts that each statement touches exactly one row. The UPDATE and both
        ' INSERT…SELECT statements therefore rely on the installation holding a single SOCIETE
        ' row, and then a single DOMICILIATION_SOCIETE row for the issuer number. DOS_NOMFIC
        ' 'VEUR01' becomes the name of the remittance file, which the remittance test reads back
        ' as VEUR01.ETR.
        Executer(inst, "SE_SOCW",
            "UPDATE SOCIETE SET SOC_AD1 = '12 RUE DES LILAS', SOC_CP = '75011', SOC_VILLE = 'PARIS', SOC_SIRET = '73282932000074'",
            "INSERT INTO DOMICILIATION_SOCIETE (SOC_CODE, DOS_NOMFIC, DOS_INTITULE, DOS_AGENCE, DOS_BANQUE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_IBAN, DOS_BIC, DOS_DEVISE, DOS_CODEPAYS, DOS_NBDECIMALE) " &
            "SELECT SOC_CODE, 'VEUR01', 'COMPTE EURO', 'PARIS BASTILLE', 'BANQUE ESSAI', '30004', '00123', '00012345678', '43', 'FR7630004001230001234567843', 'BNPAFRPPXXX', 'EUR', 'FR', 2 FROM SOCIETE",
            "INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE, DOS_EMETTEUR) SELECT DOS_CODE, 'VIREUR', '123456' FROM DOMICILIATION_SOCIETE")
    End Sub

    ''' <summary>A German beneficiary of the company with its account and bank, as the beneficiary form writes them.</summary>
    Private Shared Sub BeneficiaireAllemand(ByVal inst As Installation)
        ' ID_BANQUE 1, ID_BENEF 1 and SOC_CODE 1 are written as literals, so the bank and the
        ' beneficiary are expected to get id 1 in their empty tables. The tests depend on that id:
        ' they pick the beneficiary by SelectedValue 1 and expect ID_BENEF and DOB_CODE to read
        ' "1".
        Executer(inst, "SE_VIRINTW",
            "INSERT INTO BANQUE (BQE_NOM, BQE_BIC, BQE_CODEPAYS) VALUES ('COMMERZBANK', 'COBADEFFXXX', 'DE')",
            "INSERT INTO BENEFICIAIRE (BENEF_CODE, BENEF_RS, BENEF_AD1, BENEF_CODEPAYS) VALUES ('MULLER', 'MULLER GMBH', 'HAUPTSTRASSE 5', 'DE')",
            "INSERT INTO DOMICILIATION_BENEFICIAIRE (DOB_AGENCE, DOB_IBAN, DOB_TYPE, ID_BANQUE, ID_BENEF) VALUES ('BERLIN MITTE', '" & IBAN_ALLEMAND & "', '1', 1, 1)",
            "INSERT INTO SOCIETE_BENEFICIAIRE (ID_BENEF, SOC_CODE) VALUES (1, 1)")
    End Sub

    ''' <summary>A waiting European transfer to the German beneficiary, as the transfer form writes it.</summary>
    Private Shared Sub VirementEnAttente(ByVal inst As Installation, ByVal strMontant As String, ByVal strReference As String)
        ' strMontant is spliced into the SQL unquoted, so callers pass it with a dot ("1250.5"),
        ' whatever the culture. strReference must differ between transfers of one test, because
        ' later steps find, order and update rows by VIR_REF_OPE. VIR_REPERE is left empty and
        ' REV_NUM is not written, so the transfer belongs to no group and no remittance.
        Executer(inst, "SE_VIRINTW",
            "INSERT INTO VIREMENT (SOC_CODE, DOB_CODE, BENEF_CODE, ID_BENEF, VIR_RS, VIR_AD1, VIR_BENEF_CODEPAYS, VIR_AGENCE, ID_BANQUE, VIR_BQE_NOM, VIR_BQE_CODEPAYS, VIR_BQE_BIC, VIR_IBAN, VIR_TYPE, VIR_MONTANT, VIR_DEVISE, VIR_NBDECIMALE, VIR_REF_OPE, VIR_MOTIF1, VIR_REPERE, VIR_ECO, VIR_FRAIS, VIR_MODE_REG, VIR_MODULE) " &
            "VALUES (1, 1, 'MULLER', 1, 'MULLER GMBH', 'HAUPTSTRASSE 5', 'DE', 'BERLIN MITTE', 1, 'COMMERZBANK', 'DE', 'COBADEFFXXX', '" & IBAN_ALLEMAND & "', '1', " & strMontant & ", 'EUR', 2, '" & strReference & "', 'FACTURE', '', '010', '14', '0', 1)")
    End Sub

    ''' <summary>
    ''' Opens a connection to one of the installation's Access databases, named by strBase (SE_SOCW,
    ''' SE_VIRINTW), through the ACE OLE DB provider. The connection is returned already open, and
    ''' the caller must dispose it, as Executer and Lignes do with Using.
    ''' </summary>
    Private Shared Function Connexion(ByVal inst As Installation, ByVal strBase As String) As OleDbConnection
        ' The file is looked up in inst.Donnees with the .accdb extension, so strBase is given
        ' without an extension: "SE_VIRINTW" opens SE_VIRINTW.accdb.
        Dim cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, strBase & ".accdb"))
        cnx.Open()
        Return cnx
    End Function

    ''' <summary>
    ''' Runs the statements in order on one connection and one command, and re-uses the command for
    ''' each text. A statement that affects zero rows or more than one row fails the test at once,
    ''' and the statements after it do not run.
    ''' </summary>
    Private Shared Sub Executer(ByVal inst As Installation, ByVal strBase As String, ParamArray strRequetes As String())
        Using cnx As OleDbConnection = Connexion(inst, strBase)
            Using cmd As OleDbCommand = cnx.CreateCommand()
                For Each strRequete As String In strRequetes
                    cmd.CommandText = strRequete
                    ' ExecuteNonQuery returns the number of rows affected. Requiring 1 makes a
                    ' fixture fail loudly when an UPDATE matches nothing, for example if
                    ' VIR_REF_OPE 'FACT 17' were absent.
                    Assert.Equal(1, cmd.ExecuteNonQuery())
                Next
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Reads a query into a new DataTable and closes the connection before returning. Assertions
    ''' can then inspect the rows while the application still holds its own connections, and
    ''' callbacks can call it between two clicks.
    ''' </summary>
    Private Shared Function Lignes(ByVal inst As Installation, ByVal strBase As String, ByVal strRequete As String) As DataTable
        Dim dt As New DataTable
        Using cnx As OleDbConnection = Connexion(inst, strBase)
            Using da As New OleDbDataAdapter(strRequete, cnx)
                ' Fill works on the already-open connection from Connexion. The Using blocks close
                ' it afterwards, and the filled table stays usable without it.
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    ''' <summary>A grid's row kept after the grid is emptied.</summary>
    Private Shared Function Copie(ByVal dr As DataRow) As DataRow
        ' Clone copies only the columns. ImportRow then copies the values of dr into the new
        ' table, so the copy keeps the values when the grid's source is cleared or reloaded after
        ' the main window closes.
        Dim dt As DataTable = dr.Table.Clone()
        dt.ImportRow(dr)
        Return dt.Rows(0)
    End Function

    ''' <summary>The boxes of an IBAN, in their order: country, key, then groups of four.</summary>
    Private Shared Sub SaisirIban(ByVal cases As Control(), ByVal strIban As String)
        ' i counts the boxes. The first two take 2 characters each and every later box takes 4.
        ' For IBAN_ALLEMAND (22 characters) in 7 boxes this gives DE, 89, 3704, 0044, 0532, 0130,
        ' 00.
        Dim i As Integer = 0
        For Each c As Control In cases
            Dim intLongueur As Integer = If(i < 2, 2, 4)
            ' Math.Min keeps Substring inside the string when the last piece is shorter than its
            ' box ("00" in a 4-character box). Once the string is used up, every further box is
            ' set to "".
            c.Text = If(strIban.Length > 0, strIban.Substring(0, Math.Min(intLongueur, strIban.Length)), "")
            ' Drops what was just typed. Math.Min stops Substring from overrunning, so a short
            ' IBAN leaves an empty string instead of throwing.
            strIban = strIban.Substring(Math.Min(intLongueur, strIban.Length))
            i += 1
        Next
    End Sub

    ''' <summary>A message box: Yes to a deletion, No to the other questions (and the notices close).</summary>
    Private Shared Function RepondreMessage(ByVal f As Form) As Boolean
        ' Any message whose text contains "supprimer" is answered Yes, which confirms the
        ' deletions of beneficiaries and transfers. Every other message gets No, which also closes
        ' plain notices such as the refusal texts the tests later find in r.Messages.
        f.DialogResult = If(Repondeur.TexteMessage(f).Contains("supprimer"), DialogResult.Yes, DialogResult.No)
        Return True
    End Function

    <Fact>
    Public Sub Beneficiaires_IbanFauxRefuse_PuisNouveauModifieSupprime()
        ' Beneficiary round trip. A save with a wrong IBAN key must write nothing; the corrected
        ' save must write the beneficiary, its account, its bank and its company link; Modifier
        ' must update the same row; and Supprimer, confirmed, must leave no beneficiary and no
        ' account row.
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteVirementEuropeen(inst)
                    Dim strErreur As String = Nothing
                    Dim intFormulaires As Integer = 0
                    Dim intApresRefus As Integer = -1
                    Dim dtCree As DataTable = Nothing, dtModifie As DataTable = Nothing
                    Dim intLignesApresSuppression As Integer = -1
                    ' The first lambda switches on the European transfer module. The second is
                    ' called for each form the application shows. The values it captures are only
                    ' asserted after Demarrer returns, once the main window has been closed in the
                    ' Finally.
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.VirementEuropeen = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            ' Any FormException is recorded and acknowledged rather than left
                            ' open. The final Assert.Null(strErreur) then turns an error raised
                            ' anywhere in the run into a test failure that carries the exception
                            ' text.
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormBeneficiaireEuropeen Then
                                Dim frm As FormBeneficiaireEuropeen = DirectCast(f, FormBeneficiaireEuropeen)
                                ' The seven IBAN boxes in screen order, as SaisirIban expects
                                ' them: country, key, then groups of four.
                                Dim cases As Control() = {frm.txtIban1, frm.txtIban2, frm.txtIban3, frm.txtIban4, frm.txtIban5, frm.txtIban6, frm.txtIban7}
                                ' Counts the openings of the beneficiary form. The first comes
                                ' from New and does the entry. The second comes from Modifier and
                                ' only changes the company name.
                                intFormulaires += 1
                                If intFormulaires = 1 Then
                                    ' The bank's country shapes the IBAN boxes, so it comes before the IBAN.
                                    frm.cbosCodeBenef.Text = "MULLER"
                                    frm.txtRaisonSociale.Text = "MULLER GMBH"
                                    frm.txtAdresse1.Text = "HAUPTSTRASSE 5"
                                    frm.cboCodePays.SelectedValue = "DE"
                                    frm.cbosCompte.Text = "BERLIN MITTE"
                                    frm.cbosBanque.Text = "COMMERZBANK"
                                    frm.cboCodePaysBanque.SelectedValue = "DE"
                                    frm.txtCodeBic.Text = "COBADEFFXXX"
                                    ' A wrong key (88 for 89): refused, nothing written.
                                    SaisirIban(cases, "DE88370400440532013000")
                                    frm.btnEnregistrer.PerformClick()
                                    ' Read straight after the refused save. The expected 0 shows
                                    ' that the refusal wrote no BENEFICIAIRE row, not even a
                                    ' partial one.
                                    intApresRefus = Lignes(inst, "SE_VIRINTW", "SELECT * FROM BENEFICIAIRE").Rows.Count
                                    SaisirIban(cases, IBAN_ALLEMAND)
                                Else
                                    frm.txtRaisonSociale.Text = "MULLER UND SOHN GMBH"
                                End If
                                ' For the first form this is the second save, made after the
                                ' corrected IBAN. For the second form it saves the changed name.
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            ' Forms this callback does not handle are left to the responder by
                            ' returning False.
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user opens the beneficiaries, clicks New, then modifies and deletes the one made.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            ' The Finally closes the main window even when a step throws. Demarrer
                            ' can then return, and the assertions report what was captured instead
                            ' of the run hanging.
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIREUR
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirEurBenef.Links(0)
                                ' The beneficiary form opened by this click is answered by the
                                ' branch above. The query that follows already sees the saved
                                ' rows.
                                Toolbar1.bbiBarreDOutilVirementEuropeenBeneficiairesNouveau.Links(0).PerformClick()
                                ' Joins the beneficiary, its account, the bank and the company
                                ' link. One row is expected, so a second account or bank row
                                ' created by the save would show as a count of 2.
                                dtCree = Lignes(inst, "SE_VIRINTW", "SELECT BENEF_CODE, BENEF_RS, BENEF_CODEPAYS, DOB_AGENCE, DOB_IBAN, BQE_NOM, BQE_BIC, BQE_CODEPAYS, SOC_CODE " &
                                    "FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, BANQUE, SOCIETE_BENEFICIAIRE WHERE DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " &
                                    "AND BANQUE.ID_BANQUE = DOMICILIATION_BENEFICIAIRE.ID_BANQUE AND SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF")
                                ' Focuses the first grid row, so that Modifier and then Supprimer
                                ' act on the beneficiary just created.
                                DataGrid1.gvFrame2VirEuroBeneficiaires.FocusedRowHandle = 0
                                Toolbar1.bbiBarreDOutilVirementEuropeenBeneficiairesModifier.Links(0).PerformClick()
                                dtModifie = Lignes(inst, "SE_VIRINTW", "SELECT BENEF_CODE, BENEF_RS FROM BENEFICIAIRE")
                                Toolbar1.bsiBarreDOutilVirementEuropeenBeneficiairesSupprimer.Links(0).PerformClick()
                                ' The grid's row count after the confirmed deletion. It shows that
                                ' the list was refreshed, and the database checks follow after the
                                ' run.
                                intLignesApresSuppression = DataGrid1.gvFrame2VirEuroBeneficiaires.RowCount
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal(2, intFormulaires)
                    Assert.Contains("L'IBAN saisi n'est pas valide : vérifiez sa clé et sa longueur.", r.Messages)
                    Assert.Equal(0, intApresRefus)
                    Assert.Equal(1, dtCree.Rows.Count)
                    ' The array follows the SELECT's column order. ToString turns the numeric
                    ' SOC_CODE into "1", the company the beneficiary was linked to.
                    Assert.Equal({"MULLER", "MULLER GMBH", "DE", "BERLIN MITTE", IBAN_ALLEMAND, "COMMERZBANK", "COBADEFFXXX", "DE", "1"},
                                 dtCree.Rows(0).ItemArray.Select(Function(o) o.ToString()).ToArray())
                    ' Single also fails if the modification had inserted a second beneficiary
                    ' instead of updating the first.
                    Assert.Equal("MULLER UND SOHN GMBH", CStr(dtModifie.Rows.Cast(Of DataRow).Single()("BENEF_RS")))
                    Assert.Contains("Voulez-vous supprimer ce bénéficiaire ?", r.Messages)
                    Assert.Equal(0, intLignesApresSuppression)
                    Assert.Equal(0, Lignes(inst, "SE_VIRINTW", "SELECT * FROM BENEFICIAIRE").Rows.Count)
                    ' Deleting the beneficiary must also remove its account row in
                    ' DOMICILIATION_BENEFICIAIRE.
                    Assert.Equal(0, Lignes(inst, "SE_VIRINTW", "SELECT * FROM DOMICILIATION_BENEFICIAIRE").Rows.Count)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub Beneficiaires_GroupeChoisiPourLeCompte_LigneEnregistree()
        ' Adds a group line to an existing beneficiary's account through the form's grid. The test
        ' expects no duplicate warning and one REPERE_BENEFICIAIRE row for this beneficiary with
        ' the typed values.
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteVirementEuropeen(inst)
                    BeneficiaireAllemand(inst)
                    ' A group of another account, offered in the list of the new line.
                    Executer(inst, "SE_VIRINTW", "INSERT INTO REPERE_BENEFICIAIRE (ID_BENEF, DOB_CODE, BENEF_REPERE, BENEF_MONTANT, BENEF_DEVISE, BENEF_NBDECIMALE, BENEF_REF_OPE, BENEF_MOTIF1, BENEF_AUTO) " &
                                                 "VALUES (-100, -100, 'LOYERS', 0, 'EUR', 2, '', '', False)")
                    Dim strErreur As String = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.VirementEuropeen = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormBeneficiaireEuropeen Then
                                ' Associer adds a line; its group is picked in the list of the cell, then its amount, reference and motive.
                                Dim frm As FormBeneficiaireEuropeen = DirectCast(f, FormBeneficiaireEuropeen)
                                ' Associer adds the new group line. DoEvents lets the grid take in
                                ' that row before its editor is opened on the focused cell.
                                frm.btnAssocier.PerformClick()
                                Application.DoEvents()
                                frm.GridViewGroupe.ShowEditor()
                                ' The active editor of the group cell is a combo box, and choosing
                                ' LOYERS there fills the cell as a user would. CloseEditor then
                                ' writes the choice into the row before the other cells are set.
                                DirectCast(frm.GridViewGroupe.ActiveEditor, DevExpress.XtraEditors.ComboBoxEdit).SelectedItem = "LOYERS"
                                frm.GridViewGroupe.CloseEditor()
                                frm.GridViewGroupe.SetRowCellValue(frm.GridViewGroupe.FocusedRowHandle, "BENEF_MONTANT", 300)
                                frm.GridViewGroupe.SetRowCellValue(frm.GridViewGroupe.FocusedRowHandle, "BENEF_REF_OPE", "LOYER")
                                frm.txtMotif1.Text = "LOYER MARS"
                                ' Focus moves into the motive box and then to the save button, as
                                ' a user's tab would. Whatever the form does when those controls
                                ' lose or gain focus runs before the click.
                                frm.txtMotif1.Focus()
                                frm.btnEnregistrer.Focus()
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIREUR
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirEurBenef.Links(0)
                                DataGrid1.gvFrame2VirEuroBeneficiaires.FocusedRowHandle = 0
                                ' Modifier on the first beneficiary opens the form that the branch
                                ' above fills.
                                Toolbar1.bbiBarreDOutilVirementEuropeenBeneficiairesModifier.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' The duplicate-group message would mean the row of the other account had been
                    ' treated as this beneficiary's own.
                    Assert.DoesNotContain("Ce repère est déjà présent dans la liste.", r.Messages)
                    ' WHERE ID_BENEF = 1 leaves out the fixture row of the account -100. Single
                    ' then proves the save wrote exactly one line for the real beneficiary.
                    Dim dtGroupe As DataTable = Lignes(inst, "SE_VIRINTW", "SELECT BENEF_REPERE, ID_BENEF, DOB_CODE, BENEF_MONTANT, BENEF_REF_OPE, BENEF_MOTIF1 FROM REPERE_BENEFICIAIRE WHERE ID_BENEF = 1")
                    ' "1", "1" are the beneficiary and its account. The amount and reference were
                    ' typed in the grid, and the motive comes from txtMotif1.
                    Assert.Equal({"LOYERS", "1", "1", "300", "LOYER", "LOYER MARS"}, dtGroupe.Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(o) o.ToString()).ToArray())
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub VirementsEnAttente_MontantVideRefuse_PuisNouveauModifieSupprime_GroupeEtVirementsGroupes()
        ' Waiting transfers, then groups. A transfer without an amount is refused; the corrected
        ' one is saved, modified to 980 and deleted. Then a group FOURNIS receives the beneficiary
        ' with one line of 300, and the grouped-transfers node shows that group with one transfer
        ' of that amount.
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteVirementEuropeen(inst)
                    BeneficiaireAllemand(inst)
                    Dim strErreur As String = Nothing
                    Dim intFormulaires As Integer = 0
                    Dim intApresRefus As Integer = -1
                    Dim dtCree As DataTable = Nothing, dtModifie As DataTable = Nothing
                    Dim intApresSuppression As Integer = -1
                    Dim strGroupe As String = Nothing
                    Dim intMembres, intVirementsGroupes As Integer
                    Dim objMontantGroupe As Object = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.VirementEuropeen = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormVirementEuropeen Then
                                Dim frm As FormVirementEuropeen = DirectCast(f, FormVirementEuropeen)
                                ' The first transfer form comes from New and does the refused save
                                ' and then the valid save. The second comes from Modifier.
                                intFormulaires += 1
                                If intFormulaires = 1 Then
                                    ' The beneficiary chosen fills its account and bank; without an amount, refused.
                                    frm.cbosCodeBenef.SelectedValue = 1
                                    frm.txtReference.Text = "FACT 17"
                                    frm.txtMotif1.Text = "FACTURE 17"
                                    frm.btnEnregistrer.PerformClick()
                                    ' Nothing may be written by the save refused for lack of an
                                    ' amount. This count is expected to be 0.
                                    intApresRefus = Lignes(inst, "SE_VIRINTW", "SELECT * FROM VIREMENT").Rows.Count
                                    ' The amount is typed with a decimal comma. It is stored as
                                    ' 1250.5, as the assertion on VIR_MONTANT checks.
                                    frm.txtMontant.getTextbox().Text = "1250,50"
                                    frm.btnEnregistrer.PerformClick()
                                Else
                                    frm.txtMontant.getTextbox().Text = "980"
                                    ' A modification goes through btnEnregistrerModif, not
                                    ' btnEnregistrer.
                                    frm.btnEnregistrerModif.PerformClick()
                                End If
                                Return True
                            End If
                            If TypeOf f Is FormNouveauGroupe Then
                                ' Names the group created by the toolbar's Nouveau groupe. That
                                ' name is expected both in REPERE_BENEFICIAIRE and in the group
                                ' chooser of the grouped-transfers node.
                                DirectCast(f, FormNouveauGroupe).txtGroupe.Text = "FOURNIS"
                                DirectCast(f, FormNouveauGroupe).btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormBeneficiaireEuropeenGroupe Then
                                ' The beneficiary's line of the group: amount and reference in the grid, the motive in its box.
                                Dim frm As FormBeneficiaireEuropeenGroupe = DirectCast(f, FormBeneficiaireEuropeenGroupe)
                                frm.cbosCodeBenef.SelectedValue = 1
                                ' Row 0 is the beneficiary's only group line here, so the amount
                                ' and reference are written to it directly.
                                frm.GridViewGroupe.SetRowCellValue(0, "BENEF_MONTANT", 300)
                                frm.GridViewGroupe.SetRowCellValue(0, "BENEF_REF_OPE", "LOYER")
                                frm.txtMotif1.Text = "LOYER MARS"
                                frm.txtMotif1.Focus()
                                frm.btnEnregistrer.Focus()
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' A new waiting transfer, modified, then deleted.
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIREUR
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirEurEnAttente.Links(0)
                                ' The FormVirementEuropeen opened here is answered by the first
                                ' branch of the callback. Both saves have therefore happened when
                                ' dtCree is read.
                                Toolbar1.bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteNouveau.Links(0).PerformClick()
                                dtCree = Lignes(inst, "SE_VIRINTW", "SELECT VIR_NUM, BENEF_CODE, VIR_RS, VIR_IBAN, VIR_BQE_BIC, VIR_MONTANT, VIR_DEVISE, VIR_REF_OPE, VIR_MOTIF1, REV_NUM FROM VIREMENT")
                                DataGrid1.gvFrame2VirEuroEnAttente.FocusedRowHandle = 0
                                Toolbar1.bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteModifier.Links(0).PerformClick()
                                dtModifie = Lignes(inst, "SE_VIRINTW", "SELECT VIR_MONTANT FROM VIREMENT")
                                ' The confirmation text contains "supprimer" and is answered Yes,
                                ' so the count read next is expected to be 0.
                                Toolbar1.bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteSupprimer.Links(0).PerformClick()
                                intApresSuppression = Lignes(inst, "SE_VIRINTW", "SELECT * FROM VIREMENT").Rows.Count
                                ' A group, the beneficiary added to it, and the group's transfers.
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirEurGroupesBenef.Links(0)
                                Toolbar1.bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesNouveauGroupe.Links(0).PerformClick()
                                ' The group's beneficiary form opens from Ajouter au groupe.
                                ' Afterwards the group node's grid is expected to list one member.
                                Toolbar1.bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesAjouterAuGroupe.Links(0).PerformClick()
                                intMembres = DataGrid1.gvFrame2VirEuroGroupeDeBenef.RowCount
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirEurGroupes.Links(0)
                                ' The grouped-transfers node's chooser is expected to show the
                                ' only group, FOURNIS. Its grid then lists one transfer built from
                                ' the group line.
                                strGroupe = Recherche.cboselectionVirEuroVirGroupesSelectionnezUnGroupe.Text
                                intVirementsGroupes = DataGrid1.gvFrame2VirEuroVirGroupes.RowCount
                                ' GetDataRow(0) is only called when the grid has a row. An empty
                                ' grid is then reported by the count assertion rather than by an
                                ' exception.
                                If intVirementsGroupes > 0 Then objMontantGroupe = DataGrid1.gvFrame2VirEuroVirGroupes.GetDataRow(0)("VIR_MONTANT")
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Contains("Veuillez saisir le montant.", r.Messages)
                    Assert.Equal(0, intApresRefus)
                    Assert.Equal(1, dtCree.Rows.Count)
                    Dim v As DataRow = dtCree.Rows(0)
                    Assert.Equal({"MULLER", "MULLER GMBH", IBAN_ALLEMAND, "COBADEFFXXX", "EUR", "FACT 17", "FACTURE 17"},
                                 {v("BENEF_CODE"), v("VIR_RS"), v("VIR_IBAN"), v("VIR_BQE_BIC"), v("VIR_DEVISE"), v("VIR_REF_OPE"), v("VIR_MOTIF1")}.Select(Function(o) o.ToString()).ToArray())
                    Assert.Equal(1250.5D, CDec(v("VIR_MONTANT")))
                    ' REV_NUM stays empty because a waiting transfer is not yet part of any
                    ' remittance.
                    Assert.Equal(DBNull.Value, v("REV_NUM"))
                    Assert.Equal(980D, CDec(dtModifie.Rows.Cast(Of DataRow).Single()("VIR_MONTANT")))
                    Assert.Contains("Voulez-vous supprimer ce virement ?", r.Messages)
                    Assert.Equal(0, intApresSuppression)
                    Dim dtGroupe As DataTable = Lignes(inst, "SE_VIRINTW", "SELECT BENEF_REPERE, ID_BENEF, DOB_CODE, BENEF_MONTANT, BENEF_REF_OPE, BENEF_MOTIF1 FROM REPERE_BENEFICIAIRE")
                    ' One row in the whole table: the group name FOURNIS with the beneficiary, its
                    ' account and the values typed in the group form.
                    Assert.Equal({"FOURNIS", "1", "1", "300", "LOYER", "LOYER MARS"}, dtGroupe.Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(o) o.ToString()).ToArray())
                    Assert.Equal(1, intMembres)
                    Assert.Equal("FOURNIS", strGroupe)
                    Assert.Equal(1, intVirementsGroupes)
                    Assert.Equal(300D, CDec(objMontantGroupe))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub GroupesDeBeneficiaires_CompteSansIban_LigneAfficheeIbanVide()
        ' A group line whose account has no IBAN must still appear in the beneficiary-groups grid,
        ' with an empty IBAN and the line's amount of 300.
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteVirementEuropeen(inst)
                    BeneficiaireAllemand(inst)
                    ' An account kept without its IBAN (empty column), in a group.
                    Executer(inst, "SE_VIRINTW", "UPDATE DOMICILIATION_BENEFICIAIRE SET DOB_IBAN = NULL",
                             "INSERT INTO REPERE_BENEFICIAIRE (ID_BENEF, DOB_CODE, BENEF_REPERE, BENEF_MONTANT, BENEF_DEVISE, BENEF_NBDECIMALE, BENEF_REF_OPE, BENEF_MOTIF1, BENEF_AUTO) " &
                             "VALUES (1, 1, 'LOYERS', 300, 'EUR', 2, 'LOYER', 'LOYER MARS', False)")
                    Dim strErreur As String = Nothing
                    Dim intLignes As Integer = -1
                    Dim drLigne As DataRow = Nothing
                    inst.Demarrer(
                        Sub(modules) modules.VirementEuropeen = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIREUR
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirEurGroupesBenef.Links(0)
                                intLignes = DataGrid1.gvFrame2VirEuroGroupeDeBenef.RowCount
                                ' Copied because the grid's data goes with the main window. The
                                ' assertions read the copy after Demarrer returns.
                                If intLignes = 1 Then drLigne = Copie(DataGrid1.gvFrame2VirEuroGroupeDeBenef.GetDataRow(0))
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal(1, intLignes)
                    Assert.Equal("", CStr(drLigne("DOB_IBAN")))
                    ' The grid shows the group line's BENEF_MONTANT of 300 under the column
                    ' VIR_MONTANT.
                    Assert.Equal(300D, CDec(drLigne("VIR_MONTANT")))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub PreparerRemise_ReferenceVideRefusee_PuisFichierDansRemisesEtBoiteDEnvoi_VirementsEnEncoursEtHistorique()
        ' Remittance of two waiting transfers (1250.50 + 80 = 1330.50). The run checks: refusal
        ' without a remittance number, the account's .ETR file and its records, the
        ' REMISE_VIREMENT link, the Encours and history nodes, and the Transmission outbox entry.
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteVirementEuropeen(inst)
                    BeneficiaireAllemand(inst)
                    VirementEnAttente(inst, "1250.5", "FACT 17")
                    VirementEnAttente(inst, "80", "FACT 18")
                    ' The remittance file is expected in the installation's Remises folder. The
                    ' refused attempt must leave that folder empty.
                    Dim strRemises As String = Path.Combine(inst.Racine, "Remises")
                    Dim strErreur As String = Nothing
                    Dim strTotal As String = Nothing
                    Dim intFichiersApresRefus As Integer = -1, intRemisesApresRefus As Integer = -1
                    Dim intEnAttente As Integer = -1, intEnCours As Integer = -1
                    Dim drHistorique As DataRow = Nothing, drBoite As DataRow = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            modules.VirementEuropeen = True
                            ' Transmission is switched on so that its outbox node exists and can
                            ' be read at the end.
                            modules.Transmission = True
                        End Sub,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormPrepRemiseVirementEuropeen Then
                                ' The company's only account comes chosen; without a remittance number, refused.
                                Dim frm As FormPrepRemiseVirementEuropeen = DirectCast(f, FormPrepRemiseVirementEuropeen)
                                ' \s also matches non-breaking spaces. Any space the label uses to
                                ' group thousands becomes an ordinary space, and "1 330,50" can be
                                ' compared as plain text.
                                strTotal = Text.RegularExpressions.Regex.Replace(frm.lblTotal.Text, "\s", " ")
                                ' No remittance number yet. The refusal must create no file and no
                                ' REMISE_VIREMENT row, as the two counts just below check.
                                frm.btnValider.PerformClick()
                                intFichiersApresRefus = Directory.GetFiles(strRemises).Length
                                intRemisesApresRefus = Lignes(inst, "SE_VIRINTW", "SELECT * FROM REMISE_VIREMENT").Rows.Count
                                frm.txtRefRemise.Text = "REMISE 1"
                                frm.btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' The user selects the waiting transfers and prepares their remittance.
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIREUR
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirEurEnAttente.Links(0)
                                ' Selects every waiting transfer, so both go into the remittance.
                                DataGrid1.gvFrame2VirEuroEnAttente.SelectAll()
                                Toolbar1.bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemise.Links(0).PerformClick()
                                ' Read after the preparation, when the transferred rows are
                                ' expected to have left the waiting list.
                                intEnAttente = DataGrid1.gvFrame2VirEuroEnAttente.RowCount
                                ' Encours: the remitted transfers, once the box of the executed ones is clicked.
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirEurEnCours.Links(0)
                                ' Setting Checked alone is followed by a mouse release on the
                                ' check edit's inner control. Control.OnMouseUp is protected, so
                                ' it is reached through reflection, and whatever the panel does on
                                ' that release runs as after a real click.
                                Dim ce As DevExpress.XtraEditors.CheckEdit = Recherche.ceselectionVirEuroEncoursRemisEtExecutes
                                ce.Checked = True
                                GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ce.Controls(0), {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                                intEnCours = DataGrid1.gvFrame2VirEuroEncours.RowCount
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirEurHistorique.Links(0)
                                ' The history is expected to hold the single remittance. The copy
                                ' keeps its reference, count and total for the assertions.
                                If DataGrid1.gvFrame2VirEuroHistorique.RowCount = 1 Then drHistorique = Copie(DataGrid1.gvFrame2VirEuroHistorique.GetDataRow(0))
                                ' Transmission > Boîte d'envoi
                                m.nbcModulesFrame1.ActiveGroup = m.nbgTRANS
                                m.nbcModulesFrame1.SelectedLink = m.nbi_TransBoiteEnvoi.Links(0)
                                ' The outbox row names the file and its total. It is copied
                                ' because the grid is emptied when the window closes.
                                If DataGrid1.gvFrame2TransmissionBoiteEnvoi.RowCount = 1 Then drBoite = Copie(DataGrid1.gvFrame2TransmissionBoiteEnvoi.GetDataRow(0))
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' 1250.50 + 80 = 1330.50, shown with a grouped thousands digit and a decimal
                    ' comma once the spaces are normalised.
                    Assert.Equal("2 virements pour un montant de 1 330,50 EUR", strTotal)
                    Assert.Contains("Veuillez saisir le numéro de remise.", r.Messages)
                    Assert.Equal(0, intFichiersApresRefus)
                    Assert.Equal(0, intRemisesApresRefus)

                    ' The remittance file of the account (DOS_NOMFIC and .ETR): each transfer's amount, IBAN and BIC, then the total.
                    Dim strLignes As String() = File.ReadAllLines(Path.Combine(strRemises, "VEUR01.ETR"))
                    ' The test identifies the records by their first two characters: a 03 line
                    ' carrying the remittance reference, one 04 line per transfer with the IBAN
                    ' and its reference, 05 lines with the bank's BIC, and a closing 08 line.
                    Assert.StartsWith("03PI", strLignes(0))
                    Assert.Contains("REMISE 1", strLignes(0))
                    Dim strVirements As String() = strLignes.Where(Function(l) l.StartsWith("04")).ToArray()
                    Assert.Equal(2, strVirements.Length)
                    Assert.All(strVirements, Sub(l) Assert.Contains(IBAN_ALLEMAND, l))
                    Assert.Contains("FACT 17", strVirements(0))
                    ' The expected digit runs are copied literally for each transfer's line, in
                    ' the order FACT 17 then FACT 18, and a change of amount or of order shows
                    ' here.
                    Assert.Contains("000000001250502", strVirements(0))
                    Assert.Contains("FACT 18", strVirements(1))
                    Assert.Contains("000000000080002", strVirements(1))
                    Assert.Equal(2, strLignes.Count(Function(l) l.StartsWith("05") AndAlso l.Contains("COBADEFFXXX")))
                    Assert.StartsWith("08", strLignes.Last())
                    ' The closing record must carry the run for the remittance total, the same
                    ' 1330.50 as the label, the history and the outbox.
                    Assert.Contains("000000000000133050", strLignes.Last())

                    ' The inner join keeps only transfers linked to an existing remittance. Two
                    ' rows, both REMISE 1, show that every transfer got the same REV_NUM.
                    Dim dtVirements As DataTable = Lignes(inst, "SE_VIRINTW", "SELECT VIREMENT.REV_NUM, REV_REFERENCE FROM VIREMENT, REMISE_VIREMENT WHERE VIREMENT.REV_NUM = REMISE_VIREMENT.REV_NUM")
                    Assert.Equal(2, dtVirements.Rows.Count)
                    Assert.All(dtVirements.Rows.Cast(Of DataRow), Sub(l) Assert.Equal("REMISE 1", CStr(l("REV_REFERENCE"))))
                    Assert.Equal(0, intEnAttente)
                    Assert.Equal(2, intEnCours)
                    Assert.Equal("REMISE 1", CStr(drHistorique("REV_REFERENCE")))
                    ' The history line sums its remittance: 2 transfers for 1250.50 + 80 =
                    ' 1330.50.
                    Assert.Equal(2, CInt(drHistorique("NB_VIREMENTS")))
                    Assert.Equal(1330.5D, CDec(drHistorique("VIR_MONTANT")))
                    Assert.Equal("VEUR01.ETR", CStr(drBoite("NOM_FICHIER")))
                    Assert.Equal(1330.5D, CDec(drBoite("MONTANT_TOTAL")))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub PreparerRemise_PremierVirementDateSecondSansDate_DateDonneeAuSecondEtUneRemiseParDate()
        ' Two waiting transfers, only FACT 17 with a planned date ten days ahead. With kept dates,
        ' FACT 18 must get today and each date must get its own remittance, giving two REV_NUM
        ' values and two REMISE_VIREMENT rows.
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteVirementEuropeen(inst)
                    BeneficiaireAllemand(inst)
                    VirementEnAttente(inst, "100", "FACT 17")
                    VirementEnAttente(inst, "80", "FACT 18")
                    Dim dtmPrevue As Date = Today.AddDays(10)
                    ' An Access date literal in month/day/year between # signs. The escaped
                    ' slashes stay literal whatever the culture's date separator. The WHERE must
                    ' match one row, or Executer fails.
                    Executer(inst, "SE_VIRINTW", "UPDATE VIREMENT SET VIR_EXECUTION = #" & dtmPrevue.ToString("MM\/dd\/yyyy") & "# WHERE VIR_REF_OPE = 'FACT 17'")
                    Dim strErreur As String = Nothing
                    inst.Demarrer(
                        Sub(modules) modules.VirementEuropeen = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormPrepRemiseVirementEuropeen Then
                                ' Kept dates (the default): the first transfer has its own, the second takes the one shown.
                                DirectCast(f, FormPrepRemiseVirementEuropeen).txtRefRemise.Text = "REMISE 1"
                                DirectCast(f, FormPrepRemiseVirementEuropeen).btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIREUR
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirEurEnAttente.Links(0)
                                ' The user sorts the transfers by date, latest first: the dated one comes first.
                                DataGrid1.colVirEuroEnAttenteFrame2GrilleVIR_EXECUTION.SortOrder = DevExpress.Data.ColumnSortOrder.Descending
                                DataGrid1.gvFrame2VirEuroEnAttente.SelectAll()
                                Toolbar1.bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemise.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' One batch per date: the planned one, and today's for the transfer that had none.
                    Dim dtVirements As DataTable = Lignes(inst, "SE_VIRINTW", "SELECT VIR_EXECUTION, REV_NUM FROM VIREMENT ORDER BY VIR_REF_OPE")
                    ' ORDER BY VIR_REF_OPE gives FACT 17 then FACT 18, matching {planned date,
                    ' today}. .Date drops any time part of the stored value.
                    Assert.Equal({dtmPrevue, Today}, dtVirements.Rows.Cast(Of DataRow).Select(Function(l) CDate(l("VIR_EXECUTION")).Date).ToArray())
                    Assert.Equal(2, dtVirements.Rows.Cast(Of DataRow).Select(Function(l) CInt(l("REV_NUM"))).Distinct().Count())
                    Assert.Equal(2, Lignes(inst, "SE_VIRINTW", "SELECT * FROM REMISE_VIREMENT").Rows.Count)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub VirementsEnCours_DetailDUnVirementSansCodeEconomique_NonRenseigne()
        ' A transfer with NULL economic, fee and settlement codes must still show in the Encours
        ' detail. The reference must read FACT 17 and the economic code must read "Non renseigné"
        ' instead of failing on the empty column.
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteVirementEuropeen(inst)
                    BeneficiaireAllemand(inst)
                    VirementEnAttente(inst, "1250.5", "FACT 17")
                    ' A transfer stored without economic, fee or settlement code.
                    Executer(inst, "SE_VIRINTW", "UPDATE VIREMENT SET VIR_ECO = NULL, VIR_FRAIS = NULL, VIR_MODE_REG = NULL")
                    Dim strErreur As String = Nothing
                    Dim strCodeEco As String = Nothing, strReference As String = Nothing
                    inst.Demarrer(
                        Sub(modules) modules.VirementEuropeen = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' Encours lists the waiting transfers too; the detail panel shows the first one.
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIREUR
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirEurEnCours.Links(0)
                                ' Read as soon as the node is selected, when the detail panel
                                ' shows the first listed transfer.
                                strCodeEco = Details.lblFrame3VirEuroEncoursDetailVirementCodeEco.Text
                                strReference = Details.lblFrame3VirEuroEncoursDetailVirementReference.Text
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal("FACT 17", strReference)
                    Assert.Equal("Non renseigné", strCodeEco)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ApercusAvantImpression_RapportsDesNoeudsDuModule()
        ' Opens each print preview of the module's nodes, list and selected-line versions, and
        ' keeps each preview's text under its button name. Eight previews must open, each showing
        ' the fixture's transfer, beneficiary, group and counts in the expected wording.
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteVirementEuropeen(inst)
                    BeneficiaireAllemand(inst)
                    VirementEnAttente(inst, "1250.5", "FACT 17")
                    Executer(inst, "SE_VIRINTW", "INSERT INTO REPERE_BENEFICIAIRE (ID_BENEF, DOB_CODE, BENEF_REPERE, BENEF_MONTANT, BENEF_DEVISE, BENEF_NBDECIMALE, BENEF_REF_OPE, BENEF_MOTIF1, BENEF_AUTO) " &
                                                 "VALUES (1, 1, 'LOYERS', 300, 'EUR', 2, 'LOYER', 'LOYER MARS', False)")
                    Dim strErreur As String = Nothing
                    Dim strBouton As String = Nothing
                    Dim apercus As New Dictionary(Of String, String)
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.VirementEuropeen = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormImpressionDevExpress Then
                                ' The preview window is kept for the next one: asked again when shown again.
                                apercus(strBouton) = Text.RegularExpressions.Regex.Replace(DirectCast(f, FormImpressionDevExpress).PrintControl1.DocumentText, "\s+", " ")
                                f.Close()
                                Return False
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' Each node's preview, of the whole list or of the selected line (the drop-down of its Aperçu button).
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIREUR
                                ' Each step pairs a navigation node with a preview button of its
                                ' toolbar. The two buttons of one node run one after the other on
                                ' the same selection.
                                For Each etape In {Tuple.Create(m.nbi_VirEurEnAttente, CType(Toolbar1.bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteApercuAvantImpressionTout, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_VirEurEnAttente, CType(Toolbar1.bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteApercuAvantImpressionElementSelectionne, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_VirEurBenef, CType(Toolbar1.bbiBarreDOutilVirementEuropeenBeneficiairesApercuAvantImpressionTout, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_VirEurBenef, CType(Toolbar1.bbiBarreDOutilVirementEuropeenBeneficiairesApercuAvantImpressionElementSelectionne, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_VirEurGroupesBenef, CType(Toolbar1.bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesApercuAvantImpressionTout, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_VirEurGroupesBenef, CType(Toolbar1.bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesApercuAvantImpressionElementSelectionne, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_VirEurGroupes, CType(Toolbar1.bbiBarreDOutilVirementEuropeenVirementsEuropeensGroupesApercuAvantImpression, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_VirEurEnCours, CType(Toolbar1.bbiBarreDOutilVirementEuropeenEnCoursApercuAvantImpressionTout, DevExpress.XtraBars.BarItem))}
                                    ' Selecting the node first makes its grid the current view.
                                    ' The following lines then focus and select that grid's first
                                    ' row.
                                    m.nbcModulesFrame1.SelectedLink = etape.Item1.Links(0)
                                    ' Focusing and selecting row 0 gives the selected-line
                                    ' previews a line to print. Every node has at least one row
                                    ' from the fixtures.
                                    DataGrid1.DatagridRecupererView().FocusedRowHandle = 0
                                    DataGrid1.DatagridRecupererView().SelectRow(0)
                                    ' Removes the common prefix, so
                                    ' "bbiBarreDOutilVirementEuropeenBeneficiairesApercuAvantImpressionTout"
                                    ' becomes "BeneficiairesApercuAvantImpressionTout". It is set
                                    ' before the click because the preview form is handled during
                                    ' that click and files its text under this key.
                                    strBouton = etape.Item2.Name.Substring("bbiBarreDOutilVirementEuropeen".Length)
                                    etape.Item2.Links(0).PerformClick()
                                Next
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' Eight distinct keys, one per button. A button that opened no preview, or
                    ' opened it for another key, leaves fewer entries.
                    Assert.Equal(8, apercus.Count)
                    ' XR_VIREUR_VirementsStockListe, XR_VIREUR_VirementsStockDetail
                    Assert.Contains("Liste des virements européens en attente", apercus("VirementsEuropeensEnAttenteApercuAvantImpressionTout"))
                    Assert.Contains("MULLER MULLER GMBH COMMERZBANK FACT 17 1 250,50 EUR", apercus("VirementsEuropeensEnAttenteApercuAvantImpressionTout"))
                    Assert.Contains("Détail du virement européen", apercus("VirementsEuropeensEnAttenteApercuAvantImpressionElementSelectionne"))
                    ' The preview shows the IBAN in groups of four characters: "DE89 3704 0044
                    ' 0532 0130 00" for IBAN_ALLEMAND.
                    Assert.Contains("IBAN : DE89 3704 0044 0532 0130 00", apercus("VirementsEuropeensEnAttenteApercuAvantImpressionElementSelectionne"))
                    Assert.Contains("Montant : 1 250,50 EUR", apercus("VirementsEuropeensEnAttenteApercuAvantImpressionElementSelectionne"))
                    ' XR_VIREUR_BeneficiairesListe, XR_VIREUR_BeneficiairesDetail
                    Assert.Contains("Liste des bénéficiaires européens", apercus("BeneficiairesApercuAvantImpressionTout"))
                    Assert.Contains("MULLER MULLER GMBH LOYERS DE BERLIN MITTE DE89 3704 0044 0532 0130 00 COMMERZBANK COBADEFFXXX DE", apercus("BeneficiairesApercuAvantImpressionTout"))
                    Assert.Contains("Détail du bénéficiaire européen : MULLER", apercus("BeneficiairesApercuAvantImpressionElementSelectionne"))
                    Assert.Contains("Groupe LOYERS 300,00 EUR", apercus("BeneficiairesApercuAvantImpressionElementSelectionne"))
                    ' XR_VIREUR_GroupeBeneficiairesListe, XR_VIREUR_GroupeBeneficiairesDetail
                    Assert.Contains("Groupe : LOYERS", apercus("GroupesDeBeneficiairesApercuAvantImpressionTout"))
                    Assert.Contains("LOYER 300,00 EUR", apercus("GroupesDeBeneficiairesApercuAvantImpressionTout"))
                    Assert.Contains("Détail du destinataire : MULLER GMBH", apercus("GroupesDeBeneficiairesApercuAvantImpressionElementSelectionne"))
                    Assert.Contains("Référence : LOYER", apercus("GroupesDeBeneficiairesApercuAvantImpressionElementSelectionne"))
                    ' XR_VIREUR_VirementsGroupes
                    Assert.Contains("Liste des virements européens groupés", apercus("VirementsEuropeensGroupesApercuAvantImpression"))
                    Assert.Contains("Montant total : 300,00 EUR", apercus("VirementsEuropeensGroupesApercuAvantImpression"))
                    ' XR_VIREUR_EnCours
                    Assert.Contains("Détail de l'encours des virements européens", apercus("EnCoursApercuAvantImpressionTout"))
                    ' Only one transfer is waiting in this fixture, so the count is 1, with no
                    ' space before the figure.
                    Assert.Contains("Nombre de virements en attente (non remis) :1", apercus("EnCoursApercuAvantImpressionTout"))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ApercusDesNoeuds_CompteSansIban_ConstruitsUneSecondeFois_RedonnentLeMemeTexte()
        ' With an account without IBAN and two waiting transfers, each preview opens once without
        ' error. Each preview's text must be the same when its report is built a second time,
        ' apart from the Encours lines handled below.
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteVirementEuropeen(inst)
                    BeneficiaireAllemand(inst)
                    VirementEnAttente(inst, "1250.5", "FACT 17")
                    VirementEnAttente(inst, "80", "FACT 18")
                    ' An account kept without its IBAN (empty column), in a group.
                    Executer(inst, "SE_VIRINTW", "UPDATE DOMICILIATION_BENEFICIAIRE SET DOB_IBAN = NULL",
                             "INSERT INTO REPERE_BENEFICIAIRE (ID_BENEF, DOB_CODE, BENEF_REPERE, BENEF_MONTANT, BENEF_DEVISE, BENEF_NBDECIMALE, BENEF_REF_OPE, BENEF_MOTIF1, BENEF_AUTO) " &
                             "VALUES (1, 1, 'LOYERS', 300, 'EUR', 2, 'LOYER', 'LOYER MARS', False)")
                    ' erreurs collects every exception text rather than only the last, and ouverts
                    ' records the order in which previews opened.
                    Dim erreurs As New List(Of String), ouverts As New List(Of String)
                    Dim strBouton As String = Nothing
                    Dim documents As New Dictionary(Of String, String), apercus As New Dictionary(Of String, String), secondes As New Dictionary(Of String, String)
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.VirementEuropeen = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then erreurs.Add(DirectCast(f, FormException).RichTextBoxInfos.Text) : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormImpressionDevExpress Then
                                ouverts.Add(strBouton)
                                documents(strBouton) = Text.RegularExpressions.Regex.Replace(DirectCast(f, FormImpressionDevExpress).PrintControl1.DocumentText, "\s+", " ")
                                ' Gives the preview's text and the text of a second build of the
                                ' same report. Both are kept per button for the final comparison.
                                Dim textes As Tuple(Of String, String) = Repondeur.TexteApercuEtSecondeConstruction(f)
                                apercus(strBouton) = textes.Item1
                                secondes(strBouton) = textes.Item2
                                f.Close()
                                Return False
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIREUR
                                ' The subset of buttons exercised here. The resulting sequence of
                                ' keys must equal the list asserted for ouverts.
                                For Each etape In {Tuple.Create(m.nbi_VirEurEnAttente, CType(Toolbar1.bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteApercuAvantImpressionTout, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_VirEurBenef, CType(Toolbar1.bbiBarreDOutilVirementEuropeenBeneficiairesApercuAvantImpressionTout, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_VirEurGroupesBenef, CType(Toolbar1.bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesApercuAvantImpressionTout, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_VirEurGroupesBenef, CType(Toolbar1.bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesApercuAvantImpressionElementSelectionne, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_VirEurEnCours, CType(Toolbar1.bbiBarreDOutilVirementEuropeenEnCoursApercuAvantImpressionTout, DevExpress.XtraBars.BarItem))}
                                    m.nbcModulesFrame1.SelectedLink = etape.Item1.Links(0)
                                    DataGrid1.DatagridRecupererView().FocusedRowHandle = 0
                                    DataGrid1.DatagridRecupererView().SelectRow(0)
                                    strBouton = etape.Item2.Name.Substring("bbiBarreDOutilVirementEuropeen".Length)
                                    etape.Item2.Links(0).PerformClick()
                                Next
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    ' Empty means no preview, list or grid step raised an exception with the empty
                    ' IBAN.
                    Assert.Empty(erreurs)
                    ' One preview for each button.
                    Assert.Equal({"VirementsEuropeensEnAttenteApercuAvantImpressionTout", "BeneficiairesApercuAvantImpressionTout", "GroupesDeBeneficiairesApercuAvantImpressionTout",
                                  "GroupesDeBeneficiairesApercuAvantImpressionElementSelectionne", "EnCoursApercuAvantImpressionTout"}, ouverts)
                    Assert.Contains("FACT 17", apercus("VirementsEuropeensEnAttenteApercuAvantImpressionTout"))
                    Assert.Contains("Liste des bénéficiaires européens", documents("BeneficiairesApercuAvantImpressionTout"))
                    Assert.Contains("MULLER MULLER GMBH", documents("BeneficiairesApercuAvantImpressionTout"))
                    ' XR_VIREUR_GroupeBeneficiairesListe
                    Assert.Contains("Groupe : LOYERS", documents("GroupesDeBeneficiairesApercuAvantImpressionTout"))
                    Assert.Contains("LOYER 300,00 EUR", documents("GroupesDeBeneficiairesApercuAvantImpressionTout"))
                    Assert.Contains("MULLER GMBH", apercus("GroupesDeBeneficiairesApercuAvantImpressionElementSelectionne"))
                    ' Both waiting transfers (FACT 17 and FACT 18) are counted.
                    Assert.Contains("Nombre de virements en attente (non remis) :2", apercus("EnCoursApercuAvantImpressionTout"))
                    ' The outstanding's group header, painted white at its first printing, keeps in
                    ' its label the title of the last section built: the line before each column
                    ' header is left out.
                    For Each textes In {apercus, secondes}
                        ' (?m) lets ^ match at each line start. The pattern removes a whole line
                        ' and its line break when the next line starts with " Exécution". It is
                        ' applied to both builds, so they are compared without those lines.
                        textes("EnCoursApercuAvantImpressionTout") = Text.RegularExpressions.Regex.Replace(textes("EnCoursApercuAvantImpressionTout"), "(?m)^.*\r?\n(?= Exécution)", "")
                    Next
                    ' The dictionaries are compared entry by entry. Any other difference between
                    ' the first and the second build of a report fails here.
                    Assert.Equal(apercus, secondes)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub VirementsEnAttente_DetailDUnVirementSansModeDeReglementApresUnAutre_ModeDeReglementVide()
        ' Two waiting transfers, FACT 18 without a settlement code. Showing FACT 17's detail and
        ' then FACT 18's must leave the settlement label empty for FACT 18 rather than keeping
        ' FACT 17's text.
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteVirementEuropeen(inst)
                    BeneficiaireAllemand(inst)
                    VirementEnAttente(inst, "100", "FACT 17")
                    VirementEnAttente(inst, "200", "FACT 18")
                    ' The second transfer is stored without settlement code.
                    Executer(inst, "SE_VIRINTW", "UPDATE VIREMENT SET VIR_MODE_REG = NULL WHERE VIR_REF_OPE = 'FACT 18'")
                    Dim strErreur As String = Nothing
                    Dim modes As New Dictionary(Of String, String)
                    inst.Demarrer(
                        Sub(modules) modules.VirementEuropeen = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' The user selects the transfer with a settlement code, then the one without.
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIREUR
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirEurEnAttente.Links(0)
                                Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.gvFrame2VirEuroEnAttente
                                For Each strReference As String In {"FACT 17", "FACT 18"}
                                    ' A local copy for the lambda, so the predicate compares
                                    ' against the reference of this pass.
                                    Dim strRef As String = strReference
                                    ' The row handle is found by reference, so the check does not
                                    ' depend on the grid's sort order. First throws if no row has
                                    ' that reference.
                                    gv.FocusedRowHandle = Enumerable.Range(0, gv.RowCount).First(Function(h) gv.GetDataRow(h)("VIR_REF_OPE").ToString() = strRef)
                                    ' Read right after the focus change, so it holds the label the
                                    ' detail panel shows for the focused transfer.
                                    modes(strReference) = Details.lblFrame3VirEuroEnAttenteDetailVirementModeReglement.Text
                                Next
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.NotEqual("", modes("FACT 17"))
                    ' An empty text for FACT 18 shows that the label was cleared rather than left
                    ' with the previous transfer's value.
                    Assert.Equal("", modes("FACT 18"))
                End Using
            End Sub)
    End Sub

End Class
