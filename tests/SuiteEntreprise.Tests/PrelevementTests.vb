''' <summary>The domestic direct debits (Prélèvement): recipients, groups, direct debits, remittances.</summary>
Public Class PrelevementTests

    ''' <summary>
    ''' Bank, branch and account codes of the company account. The same values come back from the
    ''' remittance file header: CG and COMPTE start at offset 86 and CB at offset 149.
    ''' </summary>
    Private Const CB As String = "30004"
    Private Const CG As String = "00123"
    Private Const COMPTE As String = "00012345678"
    ''' <summary>
    ''' Emitter number stored against the company account for application code GTAW. Every record of
    ''' the generated file carries it at offsets 12 to 17.
    ''' </summary>
    Private Const EMETTEUR As String = "123456"

    ''' <summary>The company's bank account, open to the direct debits (emitter number of the GTAW application).</summary>
    Private Shared Sub CompteOuvertAuxPrelevements(ByVal inst As Installation)
        ' Writes to SE_SOCW.accdb under inst.Donnees, whereas the other helpers use SE_PREW.accdb.
        ' The connection and command are disposed when the method returns.
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_SOCW.accdb"))
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                ' Inserts one account row per SOCIETE row, with fixed currency, country and
                ' decimal count. The eight placeholders are filled in the order of the array
                ' below.
                cmd.CommandText = "INSERT INTO DOMICILIATION_SOCIETE (SOC_CODE, DOS_INTITULE, DOS_BANQUE, DOS_AGENCE, DOS_NOMFIC, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_DEVISE, DOS_CODEPAYS, DOS_NBDECIMALE) " &
                    "SELECT SOC_CODE, ?, ?, ?, ?, ?, ?, ?, ?, 'EUR', 'FR', 2 FROM SOCIETE"
                ' The last value is the account key, computed from bank, branch and account with
                ' "00" appended. PREL01 is the name under which the remittance tests later find
                ' the file PREL01.AVP.
                For Each v As String In {"COMPTE ESSAI", "BANQUE ESSAI", "AGENCE ESSAI", "PREL01", CB, CG, COMPTE, TurboDLL.General.GeneralControlerRib(CB & CG & COMPTE & "00")}
                    ' OLE DB binds ? placeholders by position, so only the order of the Add calls
                    ' matters. The running count only gives each parameter a distinct name, @p0 to
                    ' @p7.
                    cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, v)
                Next
                ' Exactly one row must be written, so the fresh installation must hold a single
                ' company. Any other count fails here, in the setup, rather than in a later step.
                Assert.Equal(1, cmd.ExecuteNonQuery())
                ' The parameters are cleared first, otherwise the eight old values would still be
                ' bound ahead of the new placeholder.
                cmd.Parameters.Clear()
                ' Must follow the insert above. It takes DOS_CODE from DOMICILIATION_SOCIETE,
                ' which at this point holds only the row just written, hence the single row
                ' asserted next.
                cmd.CommandText = "INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE, DOS_EMETTEUR) SELECT DOS_CODE, 'GTAW', ? FROM DOMICILIATION_SOCIETE"
                cmd.Parameters.AddWithValue("@p0", EMETTEUR)
                Assert.Equal(1, cmd.ExecuteNonQuery())
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Runs a query on SE_PREW.accdb with a new connection on each call and returns the filled
    ''' table. The tests call it inside the window callback, to see what a click wrote, and again
    ''' after the run.
    ''' </summary>
    Private Shared Function Table(ByVal inst As Installation, ByVal strRequete As String) As DataTable
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_PREW.accdb"))
            cnx.Open()
            Dim dt As New DataTable
            Using da As New OleDbDataAdapter(strRequete, cnx)
                da.Fill(dt)
            End Using
            ' The DataTable keeps its rows after the adapter and connection are disposed, so
            ' callers can read it freely.
            Return dt
        End Using
    End Function

    ''' <summary>
    ''' Creates a recipient through its form with a wrong account key and checks the refusal. It
    ''' then corrects the key, modifies and deletes the recipient, checking the base after each
    ''' step.
    ''' </summary>
    <Fact>
    Public Sub Destinataires_CleRibFausseRefusee_PuisNouveauModifierSupprimer()
        Installation.SurLeFilDeLInterface(
            Sub()
                ' Each test gets its own Installation, disposed at the end. The company account is
                ' written before the application starts.
                Using inst As New Installation()
                    CompteOuvertAuxPrelevements(inst)
                    Dim strErreur As String = Nothing
                    Dim intFiches As Integer
                    ' Counters start at -1 so that an assertion of 0 fails if the callback never
                    ' reached the step that sets them.
                    Dim intEcrits As Integer = -1
                    Dim strModifie As String = Nothing
                    Dim intApresSuppression As Integer = -1
                    ' Demarrer enables only the Prelevement module and passes each window that
                    ' opens to this callback. The message texts are collected in r.Messages in the
                    ' order shown, which the asserts read by index.
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Prelevement = True,
                        Function(f)
                            ' 6406 (delete the recipient?): Yes.
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.Yes : Return True
                            ' An exception window is captured and closed with OK. The later
                            ' Assert.Null(strErreur) fails the test if any appeared.
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormDestinataire Then
                                Dim frm As FormDestinataire = DirectCast(f, FormDestinataire)
                                ' The recipient form opens twice, first from Nouveau and then from
                                ' Modifier, hence the count of 2 asserted below.
                                intFiches += 1
                                If intFiches = 1 Then
                                    frm.cbosCodeDest.Text = "DUPONT"
                                    frm.txtRaisonSociale.Text = "DUPONT SA"
                                    frm.txtAdresse1.Text = "1 RUE DU MOULIN"
                                    frm.txtnumCodePostal.Text = "69001"
                                    frm.txtVille.Text = "LYON"
                                    frm.cbosCompte.Text = "LCL LYON"
                                    ' The four RIB parts are bank, branch, account and key. Key
                                    ' "99" is the wrong one the form must reject.
                                    frm.txtnumRib1.Text = "30002"
                                    frm.txtnumRib2.Text = "00550"
                                    frm.txtRib3.Text = "0000157841Z"
                                    frm.txtnumRib4.Text = "99"
                                    ' First save with the wrong key. Its refusal text is the one
                                    ' asserted as r.Messages(0).
                                    frm.btnEnregistrer.PerformClick()
                                    ' The wrong key is refused: the form stays open and nothing is written.
                                    intEcrits = Table(inst, "SELECT ID_DEST FROM DESTINATAIRE").Rows.Count + Table(inst, "SELECT DOD_CODE FROM DOMICILIATION_DESTINATAIRE").Rows.Count
                                    ' The key is computed from the same bank, branch and account
                                    ' digits with "00" in the key position, as the helpers do, so
                                    ' the second save goes through.
                                    frm.txtnumRib4.Text = TurboDLL.General.GeneralControlerRib("30002005500000157841Z00")
                                    frm.btnEnregistrer.PerformClick()
                                Else
                                    ' Second opening, from Modifier. Only the company name
                                    ' changes, and it is read back below as DEST_RS.
                                    frm.txtRaisonSociale.Text = "DUPONT ET CIE"
                                    frm.btnEnregistrer.PerformClick()
                                End If
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user opens the recipients, makes one, modifies it, then deletes it.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' Selects the direct-debit group, then its recipients screen, so
                                ' the toolbar buttons below act on the recipients list.
                                m.nbcModulesFrame1.ActiveGroup = m.nbgPREL
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PrelDest.Links(0)
                                ' Nouveau opens the recipient form handled above. Modifier then
                                ' opens it a second time.
                                Toolbar1.bbiBarreDOutilPrelevementDestinatairesNouveau.Links(0).PerformClick()
                                Toolbar1.bbiBarreDOutilPrelevementDestinatairesModifier.Links(0).PerformClick()
                                ' Rows(0) is the only recipient, so its name shows whether the
                                ' modification was saved.
                                strModifie = CStr(Table(inst, "SELECT DEST_RS FROM DESTINATAIRE").Rows(0)(0))
                                ' Supprimer asks for a confirmation, answered Yes above. The grid
                                ' then must show no row.
                                Toolbar1.bsiBarreDOutilPrelevementDestinatairesSupprimer.Links(0).PerformClick()
                                intApresSuppression = DataGrid1.DatagridRecupererView().RowCount
                            Finally
                                ' Closes the main window even when a step throws, so the run ends
                                ' and the asserts below report what was captured.
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal(2, intFiches)
                    Assert.Equal(0, intEcrits)
                    ' The first message is the refusal of the wrong key, shown before the deletion
                    ' confirmation.
                    Assert.Equal("Le RIB saisi n'est pas valide : vérifiez sa clé.", r.Messages(0))
                    Assert.Equal("DUPONT ET CIE", strModifie)
                    Assert.Equal(0, intApresSuppression)
                    ' After the deletion, neither the recipient nor its account row remains.
                    Assert.Equal(0, Table(inst, "SELECT ID_DEST FROM DESTINATAIRE").Rows.Count)
                    Assert.Equal(0, Table(inst, "SELECT DOD_CODE FROM DOMICILIATION_DESTINATAIRE").Rows.Count)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Deleting two recipients at once is all or nothing. The second recipient has a debit not yet
    ''' remitted, so the refusal keeps both.
    ''' </summary>
    <Fact>
    Public Sub Destinataires_SuppressionDeDeux_LeSecondAvecPrelevementNonRemis_AucunSupprime()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteOuvertAuxPrelevements(inst)
                    ' Both recipients are written straight to the base before the start, so the
                    ' list shows two rows.
                    Destinataire(inst, "DUPONT", "DUPONT SA")
                    Destinataire(inst, "MARTIN", "MARTIN SARL")
                    Dim strErreur As String = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Prelevement = True,
                        Function(f)
                            ' 64061 (delete the 2 recipients?): Yes.
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.Yes : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            ' The second recipient of the list still has a pending direct debit; the
                            ' user selects both recipients and deletes them.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgPREL
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PrelDest.Links(0)
                                ' Row 1 of the grid is the second recipient shown. Its ID_DEST
                                ' gets a pending debit of 12,50, written straight to the base
                                ' while the screen is open.
                                Prelevement(inst, CInt(DataGrid1.DatagridRecupererView().GetDataRow(1)("ID_DEST")), 12.5, "COTISATION", "COT1")
                                ' Both rows are selected, so the confirmation names 2 recipients.
                                DataGrid1.DatagridRecupererView().SelectAll()
                                Toolbar1.bsiBarreDOutilPrelevementDestinatairesSupprimer.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' First comes the confirmation (answered Yes), then the refusal. Take(2)
                    ' ignores any later message.
                    Assert.Equal({"Voulez-vous supprimer les 2 destinataires sélectionnés ?", "Ce destinataire ne peut pas être supprimé : il a encore des prélèvements non remis."}, r.Messages.Take(2))
                    ' Both recipients remain, including the first one, which had no pending debit.
                    Assert.Equal(2, Table(inst, "SELECT ID_DEST FROM DESTINATAIRE").Rows.Count)
                End Using
            End Sub)
    End Sub

    ''' <summary>A recipient of the company, with its bank account; returns its ID_DEST.</summary>
    Private Shared Function Destinataire(ByVal inst As Installation, ByVal strCode As String, ByVal strRaisonSociale As String) As Integer
        ' Writes the recipient, links it to company 1 and gives it an account whose key is
        ' computed as on the form, all in SE_PREW.accdb. The returned ID_DEST is what the other
        ' helpers and the forms use to find it.
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_PREW.accdb"))
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                ' The address is fixed. The tests later read "1 RUE DU MOULIN" back from debits
                ' copied from this recipient.
                cmd.CommandText = "INSERT INTO DESTINATAIRE (DEST_CODE, DEST_RS, DEST_AD1, DEST_AD2, DEST_CP, DEST_VILLE, DEST_TEL) VALUES (?, ?, '1 RUE DU MOULIN', '', '69001', 'LYON', '')"
                cmd.Parameters.AddWithValue("@p0", strCode)
                cmd.Parameters.AddWithValue("@p1", strRaisonSociale)
                cmd.ExecuteNonQuery()
                cmd.Parameters.Clear()
                cmd.CommandText = "SELECT MAX(ID_DEST) FROM DESTINATAIRE"
                ' The new ID is taken as the largest ID_DEST. This relies on the row just inserted
                ' having the highest ID in this test's own base.
                Dim intId As Integer = CInt(cmd.ExecuteScalar())
                ' SOC_CODE is fixed at 1. The created debit is later asserted to carry the same
                ' code.
                cmd.CommandText = "INSERT INTO SOCIETE_DESTINATAIRE (SOC_CODE, ID_DEST) VALUES (1, " & intId & ")"
                cmd.ExecuteNonQuery()
                ' intId goes into the SQL text. The key is bound as the only ? placeholder.
                cmd.CommandText = "INSERT INTO DOMICILIATION_DESTINATAIRE (ID_DEST, DOD_CB, DOD_CG, DOD_COMPTE, DOD_CLERIB, DOD_AGENCE) VALUES (" & intId & ", '30002', '00550', '0000157841Z', ?, 'LCL LYON')"
                cmd.Parameters.AddWithValue("@p0", TurboDLL.General.GeneralControlerRib("30002005500000157841Z00"))
                cmd.ExecuteNonQuery()
                Return intId
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Creates a pending debit through its form, first without an amount and then with one. It
    ''' checks each copied column, then modifies the amount and deletes the debit.
    ''' </summary>
    <Fact>
    Public Sub EnAttente_MontantVideRefuse_PuisNouveauPrelevementModifierSupprimer()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteOuvertAuxPrelevements(inst)
                    Dim intIdDest As Integer = Destinataire(inst, "DUPONT", "DUPONT SA")
                    Dim strErreur As String = Nothing
                    Dim intFiches As Integer
                    Dim intEcrits As Integer = -1
                    Dim dtCree As DataTable = Nothing
                    Dim intLignes As Integer = -1
                    Dim strModifie As String = Nothing
                    Dim intApresSuppression As Integer = -1
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Prelevement = True,
                        Function(f)
                            ' 6406 (delete the direct debit?): Yes.
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.Yes : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormPrelevement Then
                                Dim frm As FormPrelevement = DirectCast(f, FormPrelevement)
                                intFiches += 1
                                If intFiches = 1 Then
                                    ' The recipient chosen fills its address and account.
                                    frm.cbosCodeDest.SelectedValue = intIdDest
                                    frm.txtLibelle.Text = "FACTURE 12"
                                    frm.txtReference.Text = "REF12"
                                    ' Without an amount the form refuses and writes nothing.
                                    frm.btnEnregistrer.PerformClick()
                                    intEcrits = Table(inst, "SELECT PRE_NUM FROM PRELEVEMENT").Rows.Count
                                    ' The amount is typed with a comma as the decimal mark, and
                                    ' the value 150.25 is asserted below.
                                    frm.txtMontant.getTextbox().Text = "150,25"
                                    frm.btnEnregistrer.PerformClick()
                                Else
                                    ' Second opening, from Modifier. Only the amount changes, and
                                    ' btnEnregistrerModif saves it.
                                    frm.txtMontant.getTextbox().Text = "99"
                                    frm.btnEnregistrerModif.PerformClick()
                                End If
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user makes a direct debit in En attente, modifies it, then deletes it.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgPREL
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PrelEnAttente.Links(0)
                                Toolbar1.bbiBarreDOutilPrelevementPrelevementEnAttenteNouveau.Links(0).PerformClick()
                                ' Read right after Nouveau, while the debit still exists, to check
                                ' what the form copied from the recipient.
                                dtCree = Table(inst, "SELECT SOC_CODE, ID_DEST, PRE_RS, PRE_AD1, PRE_CB, PRE_CG, PRE_COMPTE, PRE_AGENCE, PRE_MONTANT, PRE_LIBELLE, PRE_REF, REP_NUM FROM PRELEVEMENT")
                                intLignes = DataGrid1.DatagridRecupererView().RowCount
                                Toolbar1.bbiBarreDOutilPrelevementPrelevementEnAttenteModifier.Links(0).PerformClick()
                                ' The invariant culture turns the stored amount into "99" whatever
                                ' the machine's decimal mark.
                                strModifie = CDbl(Table(inst, "SELECT PRE_MONTANT FROM PRELEVEMENT").Rows(0)(0)).ToString(Globalization.CultureInfo.InvariantCulture)
                                ' Supprimer is confirmed with Yes. The grid must then be empty.
                                Toolbar1.bbiBarreDOutilPrelevementPrelevementEnAttenteSupprimer.Links(0).PerformClick()
                                intApresSuppression = DataGrid1.DatagridRecupererView().RowCount
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal(2, intFiches)
                    Assert.Equal("Veuillez saisir le montant.", r.Messages(0))
                    Assert.Equal(0, intEcrits)
                    Assert.Equal(1, dtCree.Rows.Count)
                    Dim p As DataRow = dtCree.Rows(0)
                    ' REP_NUM is read with ToString because CStr of a DBNull throws. The empty
                    ' string shows the debit belongs to no remittance yet.
                    Assert.Equal({"1", CStr(intIdDest), "DUPONT SA", "1 RUE DU MOULIN", "30002", "00550", "0000157841Z", "LCL LYON", "FACTURE 12", "REF12", ""},
                                 {CStr(p("SOC_CODE")), CStr(p("ID_DEST")), CStr(p("PRE_RS")), CStr(p("PRE_AD1")), CStr(p("PRE_CB")), CStr(p("PRE_CG")), CStr(p("PRE_COMPTE")), CStr(p("PRE_AGENCE")), CStr(p("PRE_LIBELLE")), CStr(p("PRE_REF")), p("REP_NUM").ToString()})
                    ' The amount is compared as a Double, not as text, since its string form
                    ' depends on culture.
                    Assert.Equal(150.25, CDbl(p("PRE_MONTANT")))
                    Assert.Equal(1, intLignes)
                    Assert.Equal("99", strModifie)
                    Assert.Equal(0, intApresSuppression)
                    Assert.Equal(0, Table(inst, "SELECT PRE_NUM FROM PRELEVEMENT").Rows.Count)
                End Using
            End Sub)
    End Sub

    ''' <summary>A pending direct debit of the company (no remittance yet) to the recipient's account.</summary>
    Private Shared Sub Prelevement(ByVal inst As Installation, ByVal intIdDest As Integer, ByVal dblMontant As Double, ByVal strLibelle As String, ByVal strRef As String)
        ' Copies the recipient's name, address and account into the debit, joining DESTINATAIRE
        ' and DOMICILIATION_DESTINATAIRE on ID_DEST. An ID without an account row inserts nothing,
        ' and the assert of 1 then fails.
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_PREW.accdb"))
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                cmd.CommandText = "INSERT INTO PRELEVEMENT (SOC_CODE, DOD_CODE, DEST_CODE, ID_DEST, PRE_MONTANT, PRE_MONNAIE, PRE_LIBELLE, PRE_REF, PRE_RS, PRE_AD1, PRE_AD2, PRE_CP, PRE_VILLE, PRE_TEL, PRE_CB, PRE_CG, PRE_COMPTE, PRE_CLERIB, PRE_REPERE, PRE_AGENCE) " &
                    "SELECT 1, DOD_CODE, DEST_CODE, DESTINATAIRE.ID_DEST, ?, 'E', ?, ?, DEST_RS, DEST_AD1, DEST_AD2, DEST_CP, DEST_VILLE, DEST_TEL, DOD_CB, DOD_CG, DOD_COMPTE, DOD_CLERIB, '', DOD_AGENCE " &
                    "FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE WHERE DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST AND DESTINATAIRE.ID_DEST = " & intIdDest
                ' The parameters follow the order of the three ? placeholders: amount, label,
                ' reference.
                cmd.Parameters.AddWithValue("@p0", dblMontant)
                cmd.Parameters.AddWithValue("@p1", strLibelle)
                cmd.Parameters.AddWithValue("@p2", strRef)
                Assert.Equal(1, cmd.ExecuteNonQuery())
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Remits two pending debits. A past date is refused; a future one then writes PREL01.AVP,
    ''' moves the debits to Encours and Historique, and lists the file in the send box.
    ''' </summary>
    <Fact>
    Public Sub PreparerRemise_DatePasseeRefusee_PuisFichierCFONB160EnBoiteDEnvoi_PrelevementsEnCoursEtHistorique()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteOuvertAuxPrelevements(inst)
                    ' Two debits of 150,25 and 80, total 230,25. These figures are read back from
                    ' the file and the send box.
                    Prelevement(inst, Destinataire(inst, "DUPONT", "DUPONT SA"), 150.25, "FACTURE 12", "REF12")
                    Prelevement(inst, Destinataire(inst, "MARTIN", "MARTIN SARL"), 80, "FACTURE 13", "REF13")
                    ' Five days ahead keeps the execution date valid on any run day. The same date
                    ' appears in the file header.
                    Dim dtmExecution As Date = Today.AddDays(5)
                    Dim strErreur As String = Nothing
                    Dim strFichiers As String() = Nothing
                    Dim intRemises As Integer = -1
                    Dim intEnAttente, intEnCours, intHistorique As Integer
                    Dim strBoiteDEnvoi As String = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Prelevement = True,
                        Function(f)
                            ' 6906 (print the remittance slip?), and those of the closing: No.
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.No : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormPrepRemisePrel Then
                                Dim frm As FormPrepRemisePrel = DirectCast(f, FormPrepRemisePrel)
                                frm.txtRefRemise.Text = "REM01"
                                frm.radDate1.Checked = True
                                ' A date already past is refused: no file, no remittance.
                                frm.dtpDateExecution.DateTime = Today.AddDays(-1)
                                frm.btnValider.PerformClick()
                                ' Read between the two clicks: after the refused date, no file
                                ' exists under Remises and no remittance row has been written.
                                strFichiers = Directory.GetFiles(Path.Combine(inst.Racine, "Remises"))
                                intRemises = Table(inst, "SELECT REP_NUM FROM REMISE_PRELEVEMENT").Rows.Count
                                frm.dtpDateExecution.DateTime = dtmExecution
                                frm.btnValider.PerformClick()
                                Return True
                            End If
                            ' The waiting window is neither handled nor closed here, unlike the
                            ' other non-main windows on the next line.
                            If TypeOf f Is FormAttenteInfinieUtilisateur Then Return False
                            ' Every other window except the main form is closed as soon as it
                            ' opens.
                            If TypeOf f IsNot Mainform Then f.Close() : Return True
                            ' The user selects the pending direct debits and prepares their remittance,
                            ' then looks at Encours (remitted, not yet executed), Historique and the send box.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgPREL
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PrelEnAttente.Links(0)
                                ' All pending debits are selected, so the remittance takes both
                                ' and the pending list ends empty (intEnAttente is 0).
                                DataGrid1.DatagridRecupererView().SelectAll()
                                Toolbar1.bbiBarreDOutilPrelevementPrelevementEnAttentePreparerRemise.Links(0).PerformClick()
                                intEnAttente = DataGrid1.DatagridRecupererView().RowCount
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PrelEnCours.Links(0)
                                ' Encours is switched from its pending debits to those remitted
                                ' but not executed, so it lists the two just remitted.
                                Recherche.ceselectionPrelEncoursEnAttente.Checked = False
                                Recherche.ceselectionPrelEncoursRemisEtNonExecutes.Checked = True
                                ' OnMouseUp is protected, so reflection raises it as a left click
                                ' at (5, 5) would. This lets the search react once both boxes are
                                ' set.
                                GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Recherche.ceselectionPrelEncoursRemisEtNonExecutes, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                                intEnCours = DataGrid1.DatagridRecupererView().RowCount
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PrelHistorique.Links(0)
                                ' Historique lists remittances and shows the single one just made.
                                intHistorique = DataGrid1.DatagridRecupererView().RowCount
                                m.nbcModulesFrame1.ActiveGroup = m.nbgTRANS
                                m.nbcModulesFrame1.SelectedLink = m.nbi_TransBoiteEnvoi.Links(0)
                                Dim b As DataRow = DataGrid1.DatagridRecupererView().GetDataRow(0)
                                ' The send box's row count, file name, operation type and total
                                ' are built into one string, compared with "1 PREL01.AVP Avis de
                                ' prélèvements 230.25".
                                strBoiteDEnvoi = DataGrid1.DatagridRecupererView().RowCount & " " & CStr(b("NOM_FICHIER")) & " " & CStr(b("TYPE_OPERATION")) & " " & CDbl(b("MONTANT_TOTAL")).ToString(Globalization.CultureInfo.InvariantCulture)
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal("La date d'exécution ne peut pas être antérieure à la date du jour.", r.Messages(0))
                    Assert.Empty(strFichiers)
                    Assert.Equal(0, intRemises)

                    ' The CFONB 160 file: header (emitter, date, company, reference, account), one
                    ' line per direct debit, total.
                    Dim strLignes As String() = File.ReadAllLines(Path.Combine(inst.Racine, "Remises", "PREL01.AVP"))
                    Assert.Equal(4, strLignes.Length)
                    ' Every record is exactly 160 characters long.
                    Assert.All(strLignes, Sub(l) Assert.Equal(160, l.Length))
                    ' The header runs as follows: "0308", 8 spaces, emitter at 12, 7 spaces, then
                    ' the date as day, month and the year's last digit ("14035" for 14 March
                    ' 2025). After the date come the company name padded to 24 and the reference
                    ' padded to 7.
                    Assert.Equal("0308        " & EMETTEUR & "       " & dtmExecution.ToString("ddMM") & dtmExecution.ToString("yyyy").Substring(3) & "SOCIETE ESSAI".PadRight(24) & "REM01  ", strLignes(0).Substring(0, 61))
                    ' From offset 80: "E", 5 spaces, then branch and account, 22 characters in
                    ' all.
                    Assert.Equal("E     " & CG & COMPTE, strLignes(0).Substring(80, 22))
                    Assert.Equal(CB, strLignes(0).Substring(149, 5))
                    ' The first debit record, up to offset 154, holds in order the reference
                    ' padded to 12 at 18, then name and agency padded to 24 each. Next come 8
                    ' spaces, branch and account at 86, and the amount in cents on 16 digits at
                    ' 102 (150,25 gives 0000000000015025). It ends with the label padded to 31 and
                    ' the bank code at 149.
                    Assert.Equal("0608        " & EMETTEUR & "REF12".PadRight(12) & "DUPONT SA".PadRight(24) & "LCL LYON".PadRight(24) & Space(8) & "005500000157841Z" & "0000000000015025" & "FACTURE 12".PadRight(31) & "30002", strLignes(1).Substring(0, 154))
                    ' In the second debit record, 80 becomes 0000000000008000 at the same offset.
                    Assert.Equal("0000000000008000", strLignes(2).Substring(102, 16))
                    Assert.Equal("0808        " & EMETTEUR, strLignes(3).Substring(0, 18))
                    ' The total record holds the sum 150,25 + 80 = 230,25 as 0000000000023025.
                    Assert.Equal("0000000000023025", strLignes(3).Substring(102, 16))

                    ' The remittance and its direct debits, moved out of En attente into Encours and Historique.
                    Dim remise As DataRow = Table(inst, "SELECT REP_NUM, TYP_CODE, REP_REFERENCE, REP_DATE FROM REMISE_PRELEVEMENT").Rows(0)
                    ' The remittance keeps type 08, the reference typed on the form and the chosen
                    ' execution date.
                    Assert.Equal("08 REM01 " & dtmExecution.ToShortDateString(), CStr(remise("TYP_CODE")) & " " & CStr(remise("REP_REFERENCE")) & " " & CDate(remise("REP_DATE")).ToShortDateString())
                    ' Both debits now point to this remittance.
                    Assert.Equal(2, Table(inst, "SELECT PRE_NUM FROM PRELEVEMENT WHERE REP_NUM = " & CInt(remise("REP_NUM"))).Rows.Count)
                    ' Counts read during the run: none pending, two in Encours and one remittance
                    ' in Historique.
                    Assert.Equal({0, 2, 1}, {intEnAttente, intEnCours, intHistorique})
                    Assert.Equal("1 PREL01.AVP Avis de prélèvements 230.25", strBoiteDEnvoi)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Makes a group, refusing an empty name, and adds a recipient with a monthly automatic debit.
    ''' It then remits the group's debits and then those generated, with all the remittances going
    ''' into one file.
    ''' </summary>
    <Fact>
    Public Sub Groupes_NomVideRefuse_PuisDestinataireAuGroupe_RemisePrelevementsGroupes_EtGenerationAutomatique()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteOuvertAuxPrelevements(inst)
                    Dim intIdDest As Integer = Destinataire(inst, "DUPONT", "DUPONT SA")
                    Dim strErreur As String = Nothing
                    Dim intNouveauxGroupes, intRemises As Integer
                    Dim intGroupesEcrits As Integer = -1
                    Dim intMembres, intPrelGroupes, intGeneres, intGeneresApres As Integer
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Prelevement = True,
                        Function(f)
                            ' 6906 (print the slip?), and those of the closing: No.
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.No : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormNouveauGroupe Then
                                Dim frm As FormNouveauGroupe = DirectCast(f, FormNouveauGroupe)
                                ' The group form opens once. The refused empty name leaves it
                                ' open, so the second click saves MENSUEL.
                                intNouveauxGroupes += 1
                                ' Without a name the group is refused and nothing is written.
                                frm.btnValider.PerformClick()
                                intGroupesEcrits = Table(inst, "SELECT DEST_REPERE FROM REPERE_DESTINATAIRE").Rows.Count
                                frm.txtGroupe.Text = "MENSUEL"
                                frm.btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormDestinataireGroupe Then
                                ' The recipient joins the group for a monthly automatic direct debit, twelve times from today.
                                Dim frm As FormDestinataireGroupe = DirectCast(f, FormDestinataireGroupe)
                                frm.cbosCodeDest.SelectedValue = intIdDest
                                ' Rows(0) holds the member's settings. Writing to it fills the
                                ' form before the save.
                                Dim g As DataRow = frm.DataTableGroupe.Rows(0)
                                g("DEST_MONTANT") = 45.5
                                g("DEST_LIBELLE") = "ABONNEMENT"
                                g("DEST_REF") = "ABO1"
                                g("DEST_AUTO") = True
                                g("DEST_PERIODICITE") = 1
                                ' The first debit falls today and repeats every month (periodicity
                                ' 1), twelve in all. Up to the end of next month this gives two
                                ' dates: today and one month later.
                                g("DEST_PREMIER_AVP") = Today
                                g("DEST_NB_AVP") = 12
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormPrepRemisePrel Then
                                Dim frm As FormPrepRemisePrel = DirectCast(f, FormPrepRemisePrel)
                                intRemises += 1
                                ' Each remittance form gets its own reference: REM01 for the
                                ' group, REM02 for the generated debits.
                                frm.txtRefRemise.Text = "REM0" & intRemises
                                frm.btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormConflitCreationRemise Then
                                ' The remittance file exists: the new remittance is added to it.
                                Dim frm As FormConflitCreationRemise = DirectCast(f, FormConflitCreationRemise)
                                ' The second remittance finds PREL01.AVP already there, and ADD
                                ' appends to it. The same file later holds the records of all
                                ' three remittances.
                                frm.RadioGroupChoixRemise.EditValue = "ADD"
                                frm.btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user makes a group and adds the recipient to it, then remits the
                            ' group's direct debits, then those that the automatic generation
                            ' gives up to the end of next month.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgPREL
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PrelGroupeDest.Links(0)
                                Toolbar1.bbiBarreDOutilPrelevementGroupesDeDestinatairesNouveauGroupe.Links(0).PerformClick()
                                ' AjouterAuGroupe opens the member form handled above, after which
                                ' the group lists one member.
                                Toolbar1.bbiBarreDOutilPrelevementGroupesDeDestinatairesAjouterAuGroupe.Links(0).PerformClick()
                                intMembres = DataGrid1.DatagridRecupererView().RowCount
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PrelGroupes.Links(0)
                                intPrelGroupes = DataGrid1.DatagridRecupererView().RowCount
                                ' CreerRemise on the group's debits opens the remittance form,
                                ' which gets REM01.
                                Toolbar1.bbiBarreDOutilPrelevementPrelevementsGroupesCreerRemise.Links(0).PerformClick()
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PrelGeneAuto.Links(0)
                                ' The generation screen lists the two dates before the remittance
                                ' and none after it.
                                intGeneres = DataGrid1.DatagridRecupererView().RowCount
                                DataGrid1.DatagridRecupererView().SelectAll()
                                Toolbar1.bbiBarreDOutilPrelevementGenerationAutomatiqueCreerRemise.Links(0).PerformClick()
                                intGeneresApres = DataGrid1.DatagridRecupererView().RowCount
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal(1, intNouveauxGroupes)
                    Assert.Equal("Veuillez saisir le nom du groupe.", r.Messages(0))
                    Assert.Equal(0, intGroupesEcrits)

                    ' The group's member (it takes the place of the empty group's row).
                    Dim reperes As DataTable = Table(inst, "SELECT ID_DEST, DEST_REPERE, DEST_MONTANT, DEST_LIBELLE, DEST_REF, DEST_AUTO, DEST_PERIODICITE, DEST_NB_AVP FROM REPERE_DESTINATAIRE")
                    Assert.Equal(1, reperes.Rows.Count)
                    Dim membre As DataRow = reperes.Rows(0)
                    ' Seven columns are joined into one string to compare them at once. DEST_AUTO
                    ' prints as True.
                    Assert.Equal(intIdDest & " MENSUEL ABONNEMENT ABO1 True 1 12", String.Join(" ", {membre("ID_DEST"), membre("DEST_REPERE"), membre("DEST_LIBELLE"), membre("DEST_REF"), membre("DEST_AUTO"), membre("DEST_PERIODICITE"), membre("DEST_NB_AVP")}))
                    Assert.Equal(45.5, CDbl(membre("DEST_MONTANT")))
                    Assert.Equal({1, 1, 2, 0}, {intMembres, intPrelGroupes, intGeneres, intGeneresApres})

                    ' Three remittances: the group's direct debit, then the two generated ones (one
                    ' a date), each direct debit of 45,50 kept with its remittance; the next
                    ' generation starts after the last date remitted.
                    Dim prel As DataTable = Table(inst, "SELECT PRE_EXECUTION, PRE_MONTANT, PRE_REPERE, REMISE_PRELEVEMENT.REP_REFERENCE FROM PRELEVEMENT, REMISE_PRELEVEMENT WHERE PRELEVEMENT.REP_NUM = REMISE_PRELEVEMENT.REP_NUM ORDER BY PRE_NUM")
                    Assert.Equal(3, prel.Rows.Count)
                    Assert.All(prel.Rows.Cast(Of DataRow)(), Sub(p) Assert.Equal(45.5, CDbl(p("PRE_MONTANT"))))
                    ' Ordered by PRE_NUM: the group's debit in REM01 comes first, then both
                    ' generated debits in REM02.
                    Assert.Equal({"REM01", "REM02", "REM02"}, prel.Rows.Cast(Of DataRow)().Select(Function(p) CStr(p("REP_REFERENCE"))).ToArray())
                    ' The generated debits fall on the first date and one month later.
                    Assert.Equal({Today, Today.AddMonths(1)}, {CDate(prel.Rows(1)("PRE_EXECUTION")), CDate(prel.Rows(2)("PRE_EXECUTION"))})
                    ' DEST_TOP_DATE holds the last remitted date, after which the next generation
                    ' starts.
                    Assert.Equal(Today.AddMonths(1), CDate(Table(inst, "SELECT DEST_TOP_DATE FROM REPERE_DESTINATAIRE WHERE ID_DEST = " & intIdDest).Rows(0)(0)))
                    Dim strLignes As String() = File.ReadAllLines(Path.Combine(inst.Racine, "Remises", "PREL01.AVP"))
                    ' Three remittances in one file, each written as header 03, debit 06 and total
                    ' 08.
                    Assert.Equal({"03", "06", "08", "03", "06", "08", "03", "06", "08"}, strLignes.Select(Function(l) l.Substring(0, 2)).ToArray())
                    ' Offsets 18 to 38 of each debit record hold the reference ABO1 padded to 12,
                    ' then the recipient name.
                    Assert.All(strLignes.Where(Function(l) l.StartsWith("06")), Sub(l) Assert.Equal("ABO1".PadRight(12) & "DUPONT SA", l.Substring(18, 21)))
                    ' Debit and total records alike hold 45,50 as 0000000000004550, since each
                    ' remittance has a single debit.
                    Assert.All(strLignes.Where(Function(l) Not l.StartsWith("03")), Sub(l) Assert.Equal("0000000000004550", l.Substring(102, 16)))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A quarterly member without a fixed count. The preview counts the debits left between its
    ''' first and last dates.
    ''' </summary>
    <Fact>
    Public Sub GroupesDeDestinataires_ApercuDuMembre_PrelevementTrimestrielJusquEnDecembre_QuatreRestantsAEffectuer()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' A group member debited every three months, without a fixed count, from January
                    ' to December (11 months): January, April, July, October.
                    CompteOuvertAuxPrelevements(inst)
                    Dim intIdDest As Integer = Destinataire(inst, "DUPONT", "DUPONT SA")
                    Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_PREW.accdb"))
                        cnx.Open()
                        Using cmd As OleDbCommand = cnx.CreateCommand()
                            ' DEST_NB_AVP 0 leaves the count to the dates. Every 3 months from 1
                            ' January to 1 December gives January, April, July and October, since
                            ' the next one, in January, is past the end.
                            cmd.CommandText = "INSERT INTO REPERE_DESTINATAIRE (ID_DEST, DOD_CODE, DEST_REPERE, DEST_MONTANT, DEST_MONNAIE, DEST_LIBELLE, DEST_REF, DEST_AUTO, DEST_PERIODICITE, DEST_PREMIER_AVP, DEST_FIN_AVP, DEST_NB_AVP) SELECT ID_DEST, DOD_CODE, 'TRIMESTRE', 45.5, 'E', 'ABONNEMENT', 'ABO1', True, 3, ?, ?, 0 FROM DOMICILIATION_DESTINATAIRE WHERE ID_DEST = " & intIdDest
                            ' Using next year puts all four dates after today, whatever day the
                            ' test runs.
                            cmd.Parameters.AddWithValue("@p0", New Date(Today.Year + 1, 1, 1))
                            cmd.Parameters.AddWithValue("@p1", New Date(Today.Year + 1, 12, 1))
                            cmd.ExecuteNonQuery()
                        End Using
                    End Using
                    Dim strErreur As String = Nothing
                    Dim apercus As New List(Of String)
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Prelevement = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.No : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormImpressionDevExpress Then
                                ' The preview text is kept and its window closed.
                                apercus.Add(DirectCast(f, FormImpressionDevExpress).PrintControl1.DocumentText)
                                f.Close()
                                Return False
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user previews the group's selected member.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgPREL
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PrelGroupeDest.Links(0)
                                ' Previews the selected element, which is the only member.
                                Toolbar1.bbiBarreDOutilPrelevementGroupesDeDestinatairesApercuAvantImpressionElementSelectionne.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal(1, apercus.Count)
                    ' The preview text is passed as the failure message, so a mismatch shows it.
                    Assert.True(apercus(0).Contains("Nombre de prélèvement restant à effectuer : 4"), apercus(0))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A member with no amount still appears in the generation list beside the other member.
    ''' </summary>
    <Fact>
    Public Sub GenerationAutomatique_MembreSansMontant_ListeAvecLesAutres()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' Two members of a group debited every month from today, twice: DUPONT for 45,50, MARTIN
                    ' with no amount in the base.
                    CompteOuvertAuxPrelevements(inst)
                    Dim intIdDest As Integer = Destinataire(inst, "DUPONT", "DUPONT SA")
                    Dim intIdDest2 As Integer = Destinataire(inst, "MARTIN", "MARTIN SARL")
                    Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_PREW.accdb"))
                        cnx.Open()
                        Using cmd As OleDbCommand = cnx.CreateCommand()
                            ' The amount is put into the SQL as text, NULL for MARTIN, so that
                            ' column stays empty.
                            For Each e As Tuple(Of Integer, String) In {Tuple.Create(intIdDest, "45.5"), Tuple.Create(intIdDest2, "NULL")}
                                ' Date() is the Access function for today's date, so both members
                                ' start today, monthly, twice.
                                cmd.CommandText = "INSERT INTO REPERE_DESTINATAIRE (ID_DEST, DOD_CODE, DEST_REPERE, DEST_MONTANT, DEST_MONNAIE, DEST_LIBELLE, DEST_REF, DEST_AUTO, DEST_PERIODICITE, DEST_PREMIER_AVP, DEST_NB_AVP) SELECT ID_DEST, DOD_CODE, 'MENSUEL', " & e.Item2 & ", 'E', 'ABONNEMENT', 'ABO1', True, 1, Date(), 2 FROM DOMICILIATION_DESTINATAIRE WHERE ID_DEST = " & e.Item1
                                Assert.Equal(1, cmd.ExecuteNonQuery())
                            Next
                        End Using
                    End Using
                    Dim strErreur As String = Nothing
                    Dim lstGeneres As New List(Of String)
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Prelevement = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.No : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user opens the automatic generation.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgPREL
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PrelGeneAuto.Links(0)
                                Dim v As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView()
                                ' Reads DEST_CODE of every row through the grid view.
                                For i As Integer = 0 To v.RowCount - 1
                                    lstGeneres.Add(CStr(v.GetRowCellValue(i, "DEST_CODE")))
                                Next
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' Sorted because the grid's order is not what is checked. Two dates per member
                    ' give DUPONT twice and MARTIN twice.
                    lstGeneres.Sort()
                    Assert.Equal({"DUPONT", "DUPONT", "MARTIN", "MARTIN"}, lstGeneres.ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Opens each screen of the module with its full preview and checks that each shows the data of
    ''' its own state.
    ''' </summary>
    <Fact>
    Public Sub ApercuAvantImpression_ChaqueNoeudMontreSonEtat()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' A pending direct debit, two recipients, a group member for a monthly
                    ' automatic debit from today, a remittance of one direct debit to be executed.
                    CompteOuvertAuxPrelevements(inst)
                    Dim intIdDest As Integer = Destinataire(inst, "DUPONT", "DUPONT SA")
                    Dim intIdDest2 As Integer = Destinataire(inst, "MARTIN", "MARTIN SARL")
                    Prelevement(inst, intIdDest, 150.25, "FACTURE 12", "REF12")
                    Prelevement(inst, intIdDest2, 80, "FACTURE 13", "REF13")
                    Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_PREW.accdb"))
                        cnx.Open()
                        Using cmd As OleDbCommand = cnx.CreateCommand()
                            ' A monthly member from today, twelve debits, for DUPONT only.
                            cmd.CommandText = "INSERT INTO REPERE_DESTINATAIRE (ID_DEST, DOD_CODE, DEST_REPERE, DEST_MONTANT, DEST_MONNAIE, DEST_LIBELLE, DEST_REF, DEST_AUTO, DEST_PERIODICITE, DEST_PREMIER_AVP, DEST_NB_AVP) SELECT ID_DEST, DOD_CODE, 'MENSUEL', 45.5, 'E', 'ABONNEMENT', 'ABO1', True, 1, Date(), 12 FROM DOMICILIATION_DESTINATAIRE WHERE ID_DEST = " & intIdDest
                            cmd.ExecuteNonQuery()
                            ' A remittance five days ahead on the company account, with reference
                            ' REM01.
                            cmd.CommandText = "INSERT INTO REMISE_PRELEVEMENT (TYP_CODE, DOS_CODE, REP_CREATION, REP_DATE, REP_CB, REP_CG, REP_COMPTE, REP_CLERIB, REP_AGENCE, REP_BANQUE, REP_REFERENCE) VALUES ('08', 1, Date(), Date() + 5, '30004', '00123', '00012345678', '43', 'AGENCE ESSAI', 'BANQUE ESSAI', 'REM01')"
                            cmd.ExecuteNonQuery()
                            ' REP_NUM 1 assumes the remittance just inserted is the first one in
                            ' this fresh base. MARTIN's debit of 80 thus leaves the pending list.
                            cmd.CommandText = "UPDATE PRELEVEMENT SET REP_NUM = 1, PRE_EXECUTION = Date() + 5 WHERE ID_DEST = " & intIdDest2
                            cmd.ExecuteNonQuery()
                        End Using
                    End Using
                    Dim strErreur As String = Nothing
                    Dim apercus As New List(Of String)
                    Dim etats As New Dictionary(Of String, String)
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Prelevement = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.No : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormImpressionDevExpress Then
                                ' The preview, read then closed; the same window shows the next one.
                                apercus.Add(DirectCast(f, FormImpressionDevExpress).PrintControl1.DocumentText)
                                f.Close()
                                Return False
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user opens each screen of the module and its print preview (all the rows).
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgPREL
                                For Each e As Tuple(Of DevExpress.XtraNavBar.NavBarItem, DevExpress.XtraBars.BarItem) In {
                                        Tuple.Create(m.nbi_PrelEnAttente, CType(Toolbar1.bbiBarreDOutilPrelevementPrelevementEnAttenteApercuAvantImpressionTout, DevExpress.XtraBars.BarItem)),
                                        Tuple.Create(m.nbi_PrelDest, CType(Toolbar1.bbiBarreDOutilPrelevementDestinatairesApercuAvantImpressionTout, DevExpress.XtraBars.BarItem)),
                                        Tuple.Create(m.nbi_PrelGroupeDest, CType(Toolbar1.bbiBarreDOutilPrelevementGroupesDeDestinatairesApercuAvantImpressionTout, DevExpress.XtraBars.BarItem)),
                                        Tuple.Create(m.nbi_PrelGeneAuto, CType(Toolbar1.bbiBarreDOutilPrelevementGenerationAutomatiqueApercuAvantImpression, DevExpress.XtraBars.BarItem)),
                                        Tuple.Create(m.nbi_PrelGroupes, CType(Toolbar1.bbiBarreDOutilPrelevementPrelevementsGroupesApercuAvantImpression, DevExpress.XtraBars.BarItem)),
                                        Tuple.Create(m.nbi_PrelEnCours, CType(Toolbar1.bbiBarreDOutilPrelevementEnCoursApercuAvantImpressionTout, DevExpress.XtraBars.BarItem)),
                                        Tuple.Create(m.nbi_PrelHistorique, CType(Toolbar1.bbiBarreDOutilPrelevementHistoriqueApercuAvantImpression, DevExpress.XtraBars.BarItem))}
                                    m.nbcModulesFrame1.SelectedLink = e.Item1.Links(0)
                                    ' Cleared before each click so that each entry holds only that
                                    ' screen's previews, joined by line feeds.
                                    apercus.Clear()
                                    e.Item2.Links(0).PerformClick()
                                    ' Keyed by the navigation item's Name, as in the expected list
                                    ' below.
                                    etats(e.Item1.Name) = String.Join(vbLf, apercus)
                                Next
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' Pending shows only DUPONT's 150,25 and the generation two debits of 45,50,
                    ' total 91,00. Historique shows the REM01 slip of 80,00.
                    For Each attendu As String() In {
                            New String() {"nbi_PrelEnAttente", "Liste des prélèvements en attente", "DUPONT SA", "Montant total : 150,25 EUR"},
                            New String() {"nbi_PrelDest", "Liste des destinataires", "MARTIN SARL", "Nombre de destinataires sélectionnés : 2"},
                            New String() {"nbi_PrelGroupeDest", "Groupe : MENSUEL", "ABONNEMENT", "45,50 EUR"},
                            New String() {"nbi_PrelGeneAuto", "Liste des prélèvements en génération automatique", "Nombre total de prélèvements : 2", "Montant total : 91,00 EUR"},
                            New String() {"nbi_PrelGroupes", "Liste des prélèvements groupés", "ABO1", "Montant total : 45,50 EUR"},
                            New String() {"nbi_PrelEnCours", "Détail de l'encours des prélèvements", "FACTURE 12", "150,25 EUR"},
                            New String() {"nbi_PrelHistorique", "Bordereau de remise en banque de Prélèvements", "Référence remise : REM01", "Montant remise (EUR) : 80,00"}}
                        ' A missing key means that screen's step never ran.
                        Assert.True(etats.ContainsKey(attendu(0)), attendu(0))
                        For Each strTexte As String In attendu.Skip(1)
                            ' The failure message names the screen and the text, followed by the
                            ' whole preview.
                            Assert.True(etats(attendu(0)).Contains(strTexte), attendu(0) & " : " & strTexte & vbLf & etats(attendu(0)))
                        Next
                    Next
                End Using
            End Sub)
    End Sub

End Class
