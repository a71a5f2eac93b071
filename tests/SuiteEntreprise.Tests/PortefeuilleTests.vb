''' <summary>
''' The bills of exchange portfolio (Portefeuille): its clients, the bills waiting, their
''' remittance as a CFONB 160 LCR file, the outstanding and history, the charts and the reports.
''' </summary>
Public Class PortefeuilleTests

    ''' <summary>
    ''' CB, CG and COMPTE are used for both the company's account and the client's account. Joined
    ''' with their two-character key, they make the 23-character string (5 + 5 + 11 + 2) that the
    ''' tables and the remittance file are checked against.
    ''' </summary>
    Private Const CB As String = "30004"
    Private Const CG As String = "00123"
    Private Const COMPTE As String = "00012345678"

    ''' <summary>The company's SIRET and bank account, with its emitter number for the bills (NO_EMETTEUR TPFW).</summary>
    Private Shared Sub CompteLCR(ByVal inst As Installation)
        ' The company and its bank account are stored in SE_SOCW.accdb, separately from the
        ' portfolio database SE_PtfW.accdb that the other helpers open. The tests call this before
        ' Demarrer, so the remittance screen can list this account.
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_SOCW.accdb"))
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                ' The statement has no WHERE, so the SIRET is set on every company row. The
                ' remittance test reads this value back from the file header.
                cmd.CommandText = "UPDATE SOCIETE SET SOC_SIRET = '73282932000074'"
                cmd.ExecuteNonQuery()
                ' INSERT … SELECT creates one account per SOCIETE row and takes its SOC_CODE,
                ' which ties the account to the company without hard-coding the code. The four ?
                ' placeholders are filled below.
                cmd.CommandText = "INSERT INTO DOMICILIATION_SOCIETE (SOC_CODE, DOS_INTITULE, DOS_BANQUE, DOS_AGENCE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_NOMFIC, DOS_DEVISE, DOS_CODEPAYS, DOS_NBDECIMALE) " &
                    "SELECT SOC_CODE, 'COMPTE ESSAI', 'BANQUE ESSAI', 'PARIS', ?, ?, ?, ?, 'LCR01', 'EUR', 'FR', 2 FROM SOCIETE"
                ' OLE DB binds parameters by position, not by name, so the array order CB, CG,
                ' COMPTE, key must match the placeholders. The key is computed from the same parts
                ' with "00" appended. The client test expects that call to give "43", the key
                ' ClientEtEffets writes literally.
                For Each v As String In {CB, CG, COMPTE, TurboDLL.General.GeneralControlerRib(CB & CG & COMPTE & "00")}
                    ' The names @p0 to @p3 come from the growing Parameters.Count; they only need
                    ' to be distinct.
                    cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, v)
                Next
                cmd.ExecuteNonQuery()
                ' One emitter-number row is added per company account, for application code TPFW.
                ' The value 123456 appears again in the header record of the remittance file.
                cmd.CommandText = "INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE, DOS_EMETTEUR) SELECT DOS_CODE, 'TPFW', '123456' FROM DOMICILIATION_SOCIETE"
                ' This statement has no placeholders, so the four values bound for the account
                ' insert are dropped before it runs.
                cmd.Parameters.Clear()
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>The client MARTIN SARL of the company, its account, and its bills: amount, due date, state (EFF_ACCEPT) each.</summary>
    Private Shared Sub ClientEtEffets(ByVal inst As Installation, ByVal ParamArray effets As Object())
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_PtfW.accdb"))
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                ' The later inserts hard-code ID_CLIENT 1 and SOC_CODE 1. They rely on this being
                ' the first client in an empty table and on the company code being 1.
                cmd.CommandText = "INSERT INTO CLIENT (CLI_CODE, CLI_RS, CLI_AD1, CLI_CP, CLI_VILLE) VALUES ('CLI001', 'MARTIN SARL', '3 RUE HAUTE', '69001', 'LYON')"
                cmd.ExecuteNonQuery()
                cmd.CommandText = "INSERT INTO SOCIETE_CLIENT (ID_CLIENT, SOC_CODE) VALUES (1, 1)"
                cmd.ExecuteNonQuery()
                ' The client's account repeats the company's parts with the key 43. Each bill
                ' copies it below, so bill records and the tables hold the same account string.
                cmd.CommandText = "INSERT INTO DOMICILIATION_CLIENT (DOC_AGENCE, DOC_CB, DOC_CG, DOC_COMPTE, DOC_CLERIB, ID_CLIENT) VALUES ('COMPTE MARTIN', '30004', '00123', '00012345678', '43', 1)"
                cmd.ExecuteNonQuery()
                ' The placeholders are, in order: amount, creation date, due date and state. The
                ' currency 'E' and the client's name, address and account are written into every
                ' bill.
                cmd.CommandText = "INSERT INTO EFFET (SOC_CODE, DOC_CODE, CLI_CODE, ID_CLIENT, EFF_MONTANT, EFF_MONNAIE, EFF_CREATION, EFF_ECHEANCE, EFF_ACCEPT, EFF_RS, EFF_AD1, EFF_CP, EFF_VILLE, EFF_CB, EFF_CG, EFF_COMPTE, EFF_CLERIB, EFF_AGENCE) " &
                    "VALUES (1, 1, 'CLI001', 1, ?, 'E', ?, ?, ?, 'MARTIN SARL', '3 RUE HAUTE', '69001', 'LYON', '30004', '00123', '00012345678', '43', 'COMPTE MARTIN')"
                ' effets is read as triples of amount, due date and state. For example, (450D,
                ' Today.AddDays(45), "2") inserts one bill, and no arguments inserts the client
                ' only. A count that is not a multiple of three throws on the last, partial
                ' triple.
                For i As Integer = 0 To effets.Length - 1 Step 3
                    ' The command object is reused, so each bill gets a fresh set of four values.
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@p0", CDec(effets(i)))
                    ' The creation date is always today. The remittance test expects today as the
                    ' second date in each bill record.
                    cmd.Parameters.AddWithValue("@p1", Today)
                    cmd.Parameters.AddWithValue("@p2", CDate(effets(i + 1)))
                    cmd.Parameters.AddWithValue("@p3", CStr(effets(i + 2)))
                    cmd.ExecuteNonQuery()
                Next
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Fill opens and closes the connection itself, and each call uses a new connection, so a read
    ''' sees what the program has written so far. When no row matches, the table is empty, which is
    ''' how the tests check deletions.
    ''' </summary>
    Private Shared Function Lire(ByVal inst As Installation, ByVal strSql As String) As DataTable
        Dim dt As New DataTable
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_PtfW.accdb"))
            Using da As New OleDbDataAdapter(strSql, cnx)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' The answers every test gives: a deletion or the transmission asked is confirmed, other
    ''' questions get No, the other messages OK; an error of the program is kept; a preview's text is
    ''' kept and the preview closed (the program shows the same preview window again for each report).
    ''' </summary>
    Private Shared Function Repondre(ByVal f As Form, ByVal erreurs As List(Of String), ByVal apercus As List(Of String)) As Boolean
        ' Message boxes are checked first; Repondeur tells whether f is one and gives its text.
        If Repondeur.EstMessage(f) Then
            Dim strTexte As String = Repondeur.TexteMessage(f)
            ' The tests for "supprimer" and for the transmission question come before the "?"
            ' test. So "Voulez-vous supprimer ce client ?" gets Yes even though it contains "?",
            ' "Veuillez saisir le montant." gets OK, and any other question gets No.
            f.DialogResult = If(strTexte.Contains("supprimer") OrElse strTexte.Contains("transmettre la remise maintenant"), DialogResult.Yes, If(strTexte.Contains("?"), DialogResult.No, DialogResult.OK))
            Return True
        End If
        ' The error window's text is collected so each test can end with Assert.Empty(erreurs),
        ' and a failure shows the program's error text.
        If TypeOf f Is FormException Then
            erreurs.Add(DirectCast(f, FormException).RichTextBoxInfos.Text)
            f.DialogResult = DialogResult.OK
            Return True
        End If
        ' A preview is read and then closed without a DialogResult. The function then returns
        ' False, the same value it gives for any form it does not match.
        If TypeOf f Is FormImpressionDevExpress Then
            apercus.Add(Repondeur.TexteApercu(f))
            f.Close()
        End If
        Return False
    End Function

    ''' <summary>
    ''' Creates, changes and deletes a client through the screens, then checks the three tables a
    ''' client spans: CLIENT, DOMICILIATION_CLIENT and SOCIETE_CLIENT.
    ''' </summary>
    <Fact>
    Public Sub Clients_NouveauModifieSupprime_EnregistreLeClientEtSaDomiciliation()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' The company account must exist before start. No client exists yet, so the
                    ' first FormClient shown is a creation.
                    CompteLCR(inst)
                    Dim erreurs As New List(Of String), apercus As New List(Of String)
                    ' Counts FormClient openings: 1 is the new client and 2 the modification. The
                    ' final assertion expects exactly two.
                    Dim intClients As Integer
                    ' Filled right after creation and before the city changes, so the final
                    ' assertions see the values as first saved.
                    Dim dtApresCreation As DataTable = Nothing
                    ' Demarrer takes the module switches (only the portfolio here) and a callback
                    ' that is given each form the program shows.
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Portefeuille = True,
                        Function(f)
                            If TypeOf f Is FormClient Then
                                Dim frm As FormClient = DirectCast(f, FormClient)
                                intClients += 1
                                If intClients = 1 Then
                                    ' These are the fields of a new client. txtnumRib4 gets the
                                    ' computed key, which the final assertions expect to be stored
                                    ' as "43".
                                    frm.cbosCodeClient.Text = "CLI001"
                                    frm.txtRaisonSociale.Text = "MARTIN SARL"
                                    frm.txtAdresse1.Text = "3 RUE HAUTE"
                                    frm.txtnumCodePostal.Text = "69001"
                                    frm.txtVille.Text = "LYON"
                                    frm.cbosCompte.Text = "COMPTE MARTIN"
                                    frm.txtnumRib1.Text = CB
                                    frm.txtnumRib2.Text = CG
                                    frm.txtRib3.Text = COMPTE
                                    frm.txtnumRib4.Text = TurboDLL.General.GeneralControlerRib(CB & CG & COMPTE & "00")
                                Else
                                    ' The second opening is the modification: the form must come
                                    ' loaded with the saved client before its city is changed to
                                    ' VILLEURBANNE.
                                    Assert.Equal("MARTIN SARL", frm.txtRaisonSociale.Text)
                                    frm.txtVille.Text = "VILLEURBANNE"
                                End If
                                ' After saving, the callback returns False for the client form,
                                ' while it returns True once the main window has been driven.
                                frm.btnEnregistrer.PerformClick()
                                Return False
                            End If
                            ' Every form other than the main window and FormClient, including
                            ' messages, errors and previews, goes to Repondre.
                            If TypeOf f IsNot Mainform Then Return Repondre(f, erreurs, apercus)
                            ' The user opens the clients, creates one, then changes and deletes it.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' The portfolio group and its Clients node must be selected before
                                ' the toolbar buttons act on that screen. The New click then opens
                                ' the first FormClient.
                                m.nbcModulesFrame1.ActiveGroup = m.nbgPORT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PortClients.Links(0)
                                Toolbar1.bbiBarreDOutilPortefeuilleClientsNouveau.Links(0).PerformClick()
                                ' One row shows that the grid was reloaded after the save.
                                Assert.Equal(1, DataGrid1.gvFrame2PortClients.RowCount)
                                ' The join checks that the client has one account row and one
                                ' company link; the final assertions expect exactly one joined
                                ' row.
                                dtApresCreation = Lire(inst, "SELECT CLIENT.CLI_CODE, CLI_RS, CLI_VILLE, DOC_AGENCE, DOC_CB, DOC_CG, DOC_COMPTE, DOC_CLERIB, SOC_CODE FROM CLIENT, DOMICILIATION_CLIENT, SOCIETE_CLIENT " &
                                                           "WHERE DOMICILIATION_CLIENT.ID_CLIENT = CLIENT.ID_CLIENT AND SOCIETE_CLIENT.ID_CLIENT = CLIENT.ID_CLIENT")
                                ' Focuses row 0, the only client, so Modify opens it in the second
                                ' FormClient.
                                DataGrid1.gvFrame2PortClients.FocusedRowHandle = 0
                                Toolbar1.bbiBarreDOutilPortefeuilleClientsModifier.Links(0).PerformClick()
                                ' Reads the city from the database, not the grid, to prove the
                                ' modification was saved.
                                Assert.Equal("VILLEURBANNE", CStr(Lire(inst, "SELECT CLI_VILLE FROM CLIENT").Rows(0)(0)))
                                ' Repondre answers Yes to the deletion question because its text
                                ' contains "supprimer".
                                Toolbar1.bciBarreDOutilPortefeuilleClientsSupprimerClient.Links(0).PerformClick()
                                Assert.Equal(0, DataGrid1.gvFrame2PortClients.RowCount)
                            Finally
                                ' Placed in Finally so the main window is closed even when an
                                ' assertion above throws.
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Empty(erreurs)
                    Assert.Equal(2, intClients)
                    Assert.Equal(1, dtApresCreation.Rows.Count)
                    ' Take(8) leaves out SOC_CODE, a number that is compared as an Integer next.
                    ' The computed key must equal "43".
                    Assert.Equal({"CLI001", "MARTIN SARL", "LYON", "COMPTE MARTIN", CB, CG, COMPTE, "43"}, dtApresCreation.Rows(0).ItemArray.Take(8).Select(Function(o) CStr(o)).ToArray())
                    Assert.Equal(1, CInt(dtApresCreation.Rows(0)("SOC_CODE")))
                    Assert.Contains("Voulez-vous supprimer ce client ?", r.Messages)
                    ' Deleting the client must remove its rows from all three tables, not only
                    ' from CLIENT.
                    Assert.Equal(0, Lire(inst, "SELECT * FROM CLIENT").Rows.Count)
                    Assert.Equal(0, Lire(inst, "SELECT * FROM DOMICILIATION_CLIENT").Rows.Count)
                    Assert.Equal(0, Lire(inst, "SELECT * FROM SOCIETE_CLIENT").Rows.Count)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Creates a bill for the seeded client, changes its amount to 1600, reads the client's risk,
    ''' then deletes the seeded bill. The risk must be 450 + 1600 = 2050.
    ''' </summary>
    <Fact>
    Public Sub EffetsEnAttente_NouvelEffetModifieSupprime_LeRisqueClientFaitLaSommeDesEffets()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteLCR(inst)
                    ' Seeds one bill of 450, due in 45 days, in state "2".
                    ClientEtEffets(inst, 450D, Today.AddDays(45), "2")
                    Dim erreurs As New List(Of String), apercus As New List(Of String)
                    ' Counts FormEffet openings: 1 is the creation and 2 the modification.
                    Dim intEffets As Integer
                    Dim dtNouvel As DataTable = Nothing
                    ' Read inside the callback from the risk grid and asserted after the run.
                    Dim dblRisque As Double
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Portefeuille = True,
                        Function(f)
                            If TypeOf f Is FormEffet Then
                                Dim frm As FormEffet = DirectCast(f, FormEffet)
                                intEffets += 1
                                If intEffets = 1 Then
                                    ' A bill of the client, its account and address taken from the client's.
                                    frm.cbosCodeClient.SelectedValue = 1
                                    ' The amount is typed with a decimal comma. The modification
                                    ' form must return "1500.25" from getMontant, and the table
                                    ' must hold 1500.25.
                                    frm.txtMontant.getTextbox().Text = "1500,25"
                                    frm.dtpEcheance.DateTime = Today.AddDays(30)
                                    ' Checking radAccepte is expected to store EFF_ACCEPT "1".
                                    frm.radAccepte.Checked = True
                                    frm.btnEnregistrer.PerformClick()
                                Else
                                    ' On the second opening the form is loaded with the saved
                                    ' amount. The new amount, 1600, is saved with the modification
                                    ' button rather than btnEnregistrer.
                                    Assert.Equal("1500.25", frm.txtMontant.getMontant())
                                    frm.txtMontant.getTextbox().Text = "1600"
                                    frm.btnEnregistrerModif.PerformClick()
                                End If
                                Return False
                            End If
                            If TypeOf f IsNot Mainform Then Return Repondre(f, erreurs, apercus)
                            ' The user creates a bill, changes its amount, looks at the client's risk,
                            ' then deletes the other bill.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgPORT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PortEnAttente.Links(0)
                                Toolbar1.bbiBarreDOutilPortefeuilleEffetsEnStockNouveau.Links(0).PerformClick()
                                ' Amounts above 1000 select only the new bill, since the seeded
                                ' one is 450. The row is read right after creation, before the
                                ' amount becomes 1600.
                                dtNouvel = Lire(inst, "SELECT EFF_NUM, CLI_CODE, EFF_RS, EFF_AD1, EFF_MONTANT, EFF_ECHEANCE, EFF_ACCEPT, EFF_CB, EFF_CG, EFF_COMPTE, EFF_CLERIB, DOC_CODE, SOC_CODE FROM EFFET WHERE EFF_MONTANT > 1000")
                                Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.gvFrame2PortEnAttente
                                Assert.Equal(2, gv.RowCount)
                                ' No grid row order is assumed: the handle of the row above 1000
                                ' is searched among the two rows.
                                gv.FocusedRowHandle = Enumerable.Range(0, 2).First(Function(h) CDbl(gv.GetRowCellValue(h, "EFF_MONTANT")) > 1000)
                                Toolbar1.bbiBarreDOutilPortefeuilleEffetsEnStockModifier.Links(0).PerformClick()
                                ' The risk screen has one row per client. Its EFF_MONTANT is read
                                ' after the modification, so it should be 450 + 1600.
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PortGestionRisqueClient.Links(0)
                                Assert.Equal(1, DataGrid1.gvFrame2PortGestionRisqueClient.RowCount)
                                dblRisque = CDbl(DataGrid1.gvFrame2PortGestionRisqueClient.GetRowCellValue(0, "EFF_MONTANT"))
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PortEnAttente.Links(0)
                                ' Back on the waiting bills, the seeded 450 bill is focused and
                                ' deleted. Repondre confirms the question, which contains
                                ' "supprimer".
                                gv.FocusedRowHandle = Enumerable.Range(0, 2).First(Function(h) CDbl(gv.GetRowCellValue(h, "EFF_MONTANT")) = 450)
                                Toolbar1.bbiBarreDOutilPortefeuilleEffetsEnStockSupprimer.Links(0).PerformClick()
                                Assert.Equal(1, gv.RowCount)
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Empty(erreurs)
                    Assert.Equal(2, intEffets)
                    Assert.Equal(1, dtNouvel.Rows.Count)
                    Dim d As DataRow = dtNouvel.Rows(0)
                    Assert.Equal({"CLI001", "MARTIN SARL", "3 RUE HAUTE"}, {CStr(d("CLI_CODE")), CStr(d("EFF_RS")), CStr(d("EFF_AD1"))})
                    Assert.Equal(1500.25D, CDec(d("EFF_MONTANT")))
                    Assert.Equal(Today.AddDays(30), CDate(d("EFF_ECHEANCE")))
                    Assert.Equal("1", CStr(d("EFF_ACCEPT")))
                    ' The account string is compared whole: CB, CG, COMPTE and the key "43" taken
                    ' from the client.
                    Assert.Equal(CB & CG & COMPTE & "43", CStr(d("EFF_CB")) & CStr(d("EFF_CG")) & CStr(d("EFF_COMPTE")) & CStr(d("EFF_CLERIB")))
                    Assert.Equal({1, 1}, {CInt(d("DOC_CODE")), CInt(d("SOC_CODE"))})
                    Assert.Equal(450D + 1600D, dblRisque)
                    Assert.Contains("Voulez-vous supprimer cet effet ?", r.Messages)
                    Dim dtReste As DataTable = Lire(inst, "SELECT EFF_NUM, EFF_MONTANT FROM EFFET")
                    Assert.Equal(1, dtReste.Rows.Count)
                    ' The remaining bill is the one created in the form, with the same EFF_NUM and
                    ' its changed amount.
                    Assert.Equal(CInt(d("EFF_NUM")), CInt(dtReste.Rows(0)("EFF_NUM")))
                    Assert.Equal(1600D, CDec(dtReste.Rows(0)("EFF_MONTANT")))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A new bill saved without an amount must show the message, leave its form open and write
    ''' nothing.
    ''' </summary>
    <Fact>
    Public Sub NouvelEffet_SansMontant_DonneLeMessageEtNEnregistreRien()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteLCR(inst)
                    ' With no arguments only the client is created, so EFFET starts empty.
                    ClientEtEffets(inst)
                    Dim erreurs As New List(Of String), apercus As New List(Of String)
                    ' Counts callback calls for FormEffet: the first call saves without an amount,
                    ' and the second, after the message, leaves the form.
                    Dim intEnregistrements As Integer
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Portefeuille = True,
                        Function(f)
                            If TypeOf f Is FormEffet Then
                                Dim frm As FormEffet = DirectCast(f, FormEffet)
                                intEnregistrements += 1
                                If intEnregistrements = 1 Then
                                    frm.cbosCodeClient.SelectedValue = 1
                                    ' The client and acceptance are set so that the amount is the
                                    ' only missing field.
                                    frm.radAccepte.Checked = True
                                    frm.btnEnregistrer.PerformClick()
                                    Return False
                                End If
                                ' The form stayed open after the message: the user leaves it.
                                frm.btnQuitter.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return Repondre(f, erreurs, apercus)
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgPORT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PortEnAttente.Links(0)
                                ' Opens the FormEffet handled above. The callback sees that form
                                ' twice: before the save and after the message.
                                Toolbar1.bbiBarreDOutilPortefeuilleEffetsEnStockNouveau.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Empty(erreurs)
                    Assert.Equal(2, intEnregistrements)
                    ' The amount message must be the first message the program shows.
                    Assert.Equal("Veuillez saisir le montant.", r.Messages(0))
                    Assert.Equal(0, Lire(inst, "SELECT * FROM EFFET").Rows.Count)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Remits two waiting bills, then checks the file, the outbox, the REMISE_EFFET row and the
    ''' three screens that bills move between.
    ''' </summary>
    <Fact>
    Public Sub PreparerRemise_EcritLaRemiseLCREnCFONB160_LaListeDansLaBoiteDEnvoi_EtPasseLesEffetsEnEncoursEtHistorique()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteLCR(inst)
                    ' Two bills: 1500.25 due in 30 days in state "1", and 800 due in 60 days in
                    ' state "2". Both are expected in the file, so both states can be remitted.
                    ClientEtEffets(inst, 1500.25D, Today.AddDays(30), "1", 800D, Today.AddDays(60), "2")
                    Dim erreurs As New List(Of String), apercus As New List(Of String)
                    ' Holds the outbox file names joined with "|". A single file gives "LCR01.LCR"
                    ' with no separator.
                    Dim strBoite As String = Nothing
                    Dim intEnAttente, intEncours, intHistorique As Integer
                    Dim dblHistorique As Double
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            modules.Portefeuille = True
                            ' The transmission module must also be on, for the outbox that opens
                            ' after the transmission question.
                            modules.Transmission = True
                        End Sub,
                        Function(f)
                            If TypeOf f Is FormPrepRemiseEffet Then
                                Dim frm As FormPrepRemiseEffet = DirectCast(f, FormPrepRemiseEffet)
                                ' The company's only LCR account is chosen; the user picks the type.
                                Assert.Equal("PARIS - COMPTE ESSAI", frm.cboCompte.Text)
                                ' Index 0 is the first remittance type; it is expected to be
                                ' stored as TYR_CODE "1".
                                frm.cboTypeRemise.SelectedIndex = 0
                                frm.btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return Repondre(f, erreurs, apercus)
                            ' The user prepares the remittance of the bills waiting, then says yes to
                            ' its transmission (the outbox opens), then looks at the portfolio.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgPORT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PortEnAttente.Links(0)
                                ' Selects all rows so that both waiting bills go into the
                                ' remittance.
                                DataGrid1.gvFrame2PortEnAttente.SelectAll()
                                Toolbar1.bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemise.Links(0).PerformClick()
                                ' Answering Yes to the transmission question is expected to move
                                ' the program to the outbox node.
                                Assert.Equal(ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI, General.gstrNoeudSelectionne)
                                strBoite = String.Join("|", Enumerable.Range(0, DataGrid1.gvFrame2TransmissionBoiteEnvoi.RowCount).Select(Function(h) CStr(DataGrid1.gvFrame2TransmissionBoiteEnvoi.GetRowCellValue(h, "NOM_FICHIER"))))
                                ' The outbox belongs to another group, so the portfolio group and
                                ' node are selected again before the counts.
                                m.nbcModulesFrame1.ActiveGroup = m.nbgPORT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PortEnAttente.Links(0)
                                intEnAttente = DataGrid1.gvFrame2PortEnAttente.RowCount
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PortEncours.Links(0)
                                ' Only the remitted-not-due filter stays on, so waiting bills are
                                ' kept out of a count that must be 2.
                                Recherche.ceselectionPortEncoursNonRemis.Checked = False
                                Recherche.ceselectionPortEncoursRemisEtNonEchus.Checked = True
                                intEncours = DataGrid1.gvFrame2PortEncoursCC.RowCount
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PortHistorique.Links(0)
                                intHistorique = DataGrid1.gvFrame2PortHistorique.RowCount
                                ' Row 0 of the history is the remittance, with amount 1500.25 +
                                ' 800 = 2300.25.
                                dblHistorique = CDbl(DataGrid1.gvFrame2PortHistorique.GetRowCellValue(0, "EFF_MONTANT"))
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Empty(erreurs)
                    Assert.Contains("Voulez-vous transmettre la remise maintenant ?", r.Messages)

                    ' The file of the account (DOS_NOMFIC) in the profile's Remises folder: header,
                    ' each bill with its address record, total; 160 characters a record.
                    Dim lignes As String() = File.ReadAllLines(Path.Combine(inst.Racine, "Remises", "LCR01.LCR"))
                    ' 6 lines: 1 header, 2 bills with 2 records each, and 1 total.
                    Assert.Equal(6, lignes.Length)
                    Assert.All(lignes, Sub(l) Assert.Equal(160, l.Length))
                    ' Each bill record is followed by its address record.
                    Assert.Equal({"03", "06", "16", "06", "16", "08"}, lignes.Select(Function(l) l.Substring(0, 2)).ToArray())
                    ' The header's opening characters hold the emitter number 123456 from
                    ' NO_EMETTEUR and today's date as ddMMyy, followed by the company name.
                    Assert.StartsWith("036000000001123456      " & Today.ToString("ddMMyy") & "SOCIETE ESSAI", lignes(0))
                    ' Substring offsets count from 0. The 24 characters from 78 end with the
                    ' company's account parts: 5 + 5 + 11 characters.
                    Assert.Equal("10E" & CB & CG & COMPTE, lignes(0).Substring(78, 24))
                    ' The SIRET written by CompteLCR sits in a 15-character field starting at 134,
                    ' padded with spaces.
                    Assert.Equal("73282932000074", lignes(0).Substring(134, 15).Trim())
                    ' The drawee's name is padded to 24 characters starting at 30.
                    Assert.Equal("MARTIN SARL", lignes(1).Substring(30, 24).Trim())
                    ' The field ends with the amount in cents on 12 digits: 1500.25 gives 150025,
                    ' padded to 000000150025.
                    Assert.Equal("1  " & CB & CG & COMPTE & "000000150025", lignes(1).Substring(78, 36))
                    ' The due date and then today, both ddMMyy, make 12 characters starting at
                    ' 118.
                    Assert.Equal(Today.AddDays(30).ToString("ddMMyy") & Today.ToString("ddMMyy"), lignes(1).Substring(118, 12))
                    ' The second bill's record is the fourth line, since each bill line is
                    ' followed by an address line. 800 becomes 000000080000.
                    Assert.Equal("2  " & CB & CG & COMPTE & "000000080000", lignes(3).Substring(78, 36))
                    ' The address is only checked to appear somewhere in the first bill's address
                    ' record.
                    Assert.Contains("3 RUE HAUTE", lignes(2))
                    ' The total record carries the sum in cents: 150025 + 80000 = 230025.
                    Assert.Equal("000000230025", lignes(5).Substring(102, 12))

                    Assert.Equal("LCR01.LCR", strBoite)
                    ' Exactly one remittance row is expected, of type "1" on account 1, carrying
                    ' the company's bank code and account number.
                    Dim dtRemise As DataTable = Lire(inst, "SELECT REE_NUM, TYR_CODE, DOS_CODE, REE_CB, REE_COMPTE FROM REMISE_EFFET")
                    Assert.Equal(1, dtRemise.Rows.Count)
                    Assert.Equal({"1", "1", CB, COMPTE}, {CStr(dtRemise.Rows(0)("TYR_CODE")), CStr(dtRemise.Rows(0)("DOS_CODE")), CStr(dtRemise.Rows(0)("REE_CB")), CStr(dtRemise.Rows(0)("REE_COMPTE"))})
                    ' Both bills must point to that remittance through REE_NUM.
                    Assert.Equal(2, Lire(inst, "SELECT * FROM EFFET WHERE REE_NUM = " & CInt(dtRemise.Rows(0)("REE_NUM"))).Rows.Count)
                    ' No bill is left waiting, both are outstanding, and the history shows the one
                    ' remittance.
                    Assert.Equal(0, intEnAttente)
                    Assert.Equal(2, intEncours)
                    Assert.Equal(1, intHistorique)
                    Assert.Equal(2300.25, dblHistorique)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Seeds waiting and remitted bills, opens every portfolio screen's report and the risk chart,
    ''' and checks the totals they show.
    ''' </summary>
    <Fact>
    Public Sub GraphiqueDuRisqueEtApercusDesNoeuds_ReprennentLesEffets()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteLCR(inst)
                    ' Four bills: 800 (20 days, "1"), 450 (45 days, "2"), 300 (10 days, "1") and
                    ' 200 (15 days, "1").
                    ClientEtEffets(inst, 800D, Today.AddDays(20), "1", 450D, Today.AddDays(45), "2", 300D, Today.AddDays(10), "1", 200D, Today.AddDays(15), "1")
                    ' The last two bills were remitted ten and three days ago.
                    Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_PtfW.accdb"))
                        cnx.Open()
                        Using cmd As OleDbCommand = cnx.CreateCommand()
                            ' Two remittances are created and dated 10 days ago, then 3 days ago.
                            ' The updates below assume they get REE_NUM 1 and 2 in that order in
                            ' an empty table.
                            For Each intJours As Integer In {10, 3}
                                cmd.CommandText = "INSERT INTO REMISE_EFFET (TYR_CODE, TYC_CODE, DOS_CODE, REE_CREATION, REE_DATE, REE_CB, REE_CG, REE_COMPTE, REE_CLERIB) VALUES ('1', '0', 1, ?, ?, '30004', '00123', '00012345678', '43')"
                                cmd.Parameters.Clear()
                                cmd.Parameters.AddWithValue("@p0", Today.AddDays(-intJours))
                                cmd.Parameters.AddWithValue("@p1", Today.AddDays(-intJours))
                                cmd.ExecuteNonQuery()
                            Next
                            ' The UPDATE statements have no placeholders, so the dates bound for
                            ' the inserts are cleared.
                            cmd.Parameters.Clear()
                            ' The 300 bill goes on the older remittance and the 200 bill on the
                            ' newer one; 800 and 450 stay waiting.
                            cmd.CommandText = "UPDATE EFFET SET REE_NUM = 1 WHERE EFF_MONTANT = 300"
                            cmd.ExecuteNonQuery()
                            cmd.CommandText = "UPDATE EFFET SET REE_NUM = 2 WHERE EFF_MONTANT = 200"
                            cmd.ExecuteNonQuery()
                        End Using
                    End Using
                    Dim erreurs As New List(Of String), apercus As New List(Of String)
                    ' Charts are keyed by the node selected when the chart form opens; only one
                    ' entry is expected.
                    Dim graphes As New Dictionary(Of String, String)
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Portefeuille = True,
                        Function(f)
                            ' The chart form is handled here, before Repondre, which would return
                            ' False without reading it.
                            If TypeOf f Is FormGraphique Then
                                ' The points of the chart's series, from the data the chart is bound to.
                                graphes(General.gstrNoeudSelectionne) = String.Join(" ; ", DirectCast(f, FormGraphique).ChartControl1.Series.Cast(Of DevExpress.XtraCharts.Series)().SelectMany(
                                    Function(s) s.Points.Cast(Of DevExpress.XtraCharts.SeriesPoint)().Select(Function(pt) s.Name & " " & pt.Argument & "=" & pt.Values(0))))
                                f.Close()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return Repondre(f, erreurs, apercus)
                            ' The user opens each screen of the portfolio and its report, and the risk's chart.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgPORT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PortEnAttente.Links(0)
                                ' Six previews are collected in click order: waiting bills,
                                ' clients, risk, outstanding by client, outstanding by account,
                                ' and history. The chart opened between them goes to graphes, not
                                ' apercus.
                                Toolbar1.bbiBarreDOutilPortefeuilleEffetsEnStockApercuAvantImpressionTout.Links(0).PerformClick()
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PortClients.Links(0)
                                Toolbar1.bbiBarreDOutilPortefeuilleClientsApercuAvantImpressionTout.Links(0).PerformClick()
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PortGestionRisqueClient.Links(0)
                                Toolbar1.bbiBarreDOutilPortefeuilleGestionRisqueClientGraphique.Links(0).PerformClick()
                                Toolbar1.bbiBarreDOutilPortefeuilleGestionRisqueClientApercuAvantImpresssion.Links(0).PerformClick()
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PortEncours.Links(0)
                                ' The remitted-not-due filter is checked so the outstanding report
                                ' also counts the two remitted bills.
                                Recherche.ceselectionPortEncoursRemisEtNonEchus.Checked = True
                                Toolbar1.bbiBarreDOutilPortefeuilleEnCoursCodeClientApercuAvantImpressionTout.Links(0).PerformClick()
                                ' Switches the outstanding screen to grouping by bank account
                                ' before its report.
                                Recherche.ceselectionPortEncoursCompteBancaire.Checked = True
                                Toolbar1.bbiBarreDOutilPortefeuilleEnCoursCompteBancaireApercuAvantImpressionTout.Links(0).PerformClick()
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PortHistorique.Links(0)
                                Toolbar1.bbiBarreDOutilPortefeuilleHistoriqueApercuAvantImpression.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Empty(erreurs)
                    ' The risk screen's chart: each client's outstanding (bills waiting, and remitted
                    ' not yet due). The other screens show their chart with the Coface rating only.
                    Assert.Equal(1, graphes.Count)
                    ' 800 + 450 waiting plus 300 + 200 remitted and not yet due give 1750.
                    Assert.Equal("Encours MARTIN SARL=1750", graphes(ListeModule.ModulePortefeuille.PORT_RISQUE_CLIENT))
                    ' The reports of the screens, in their order.
                    Dim textes As String() = apercus.Select(Function(t) t.Replace(ChrW(160), " ").Replace(ChrW(&H202F), " ")).ToArray()
                    Assert.Equal(6, textes.Length)
                    Assert.Contains("Liste des effets en portefeuille", textes(0))
                    ' Only the two waiting bills count: 800 + 450 = 1250. The remitted ones are
                    ' left out.
                    Assert.Contains("Montant total : 1 250,00 EUR", textes(0))
                    Assert.Contains("Liste des clients", textes(1))
                    Assert.Contains("30004 00123 00012345678 43", textes(1))
                    Assert.Contains("Risque encours client", textes(2))
                    Assert.Contains("Encours (EUR) :  1 750,00", textes(2))
                    Assert.Contains("Détail de l'encours", textes(3))
                    ' Two bills are waiting (800 and 450) and two are remitted and not yet due
                    ' (300 and 200).
                    Assert.Contains("Nombre d'effets en attente (non remis) : 2", textes(3))
                    Assert.Contains("Nombre d'effets remis et non échus : 2", textes(3))
                    ' By account: the remitted bills falling due, by due date.
                    Assert.Contains("Domiciliation : COMPTE ESSAI - 30004 00123 00012345678 43", textes(4))
                    ' Matches the line for the date ten days ahead, the due date of the 300 bill,
                    ' with its exact spacing between the columns.
                    Assert.Contains(Today.AddDays(10).ToString("dd/MM/yyyy") & "                                 200,00 EUR                 300,00 EUR", textes(4))
                    Assert.Contains("Bordereau de remise en banque de LCR", textes(5))
                    ' The slip's amount is 300, the bill placed on remittance 1.
                    Assert.Contains("Montant remise :   300,00 EUR", textes(5))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The waiting-bills report sorted by drawee reference must group the bills with no reference
    ''' together and give each group its own subtotal.
    ''' </summary>
    <Fact>
    Public Sub ApercuDesEffetsEnStock_TriesParReferenceTireeParfoisVide_TotaliseChaqueReference()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteLCR(inst)
                    ' Three accepted bills: 800, 450 and 300.
                    ClientEtEffets(inst, 800D, Today.AddDays(20), "1", 450D, Today.AddDays(45), "1", 300D, Today.AddDays(10), "1")
                    ' Only the last bill has a drawee reference.
                    Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_PtfW.accdb"))
                        cnx.Open()
                        Using cmd As OleDbCommand = cnx.CreateCommand()
                            ' Only the 300 bill gets REF1; the other two keep no reference.
                            cmd.CommandText = "UPDATE EFFET SET EFF_REFTIRE = 'REF1' WHERE EFF_MONTANT = 300"
                            cmd.ExecuteNonQuery()
                        End Using
                    End Using
                    Dim erreurs As New List(Of String), apercus As New List(Of String)
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Portefeuille = True,
                        Function(f)
                            If TypeOf f IsNot Mainform Then Return Repondre(f, erreurs, apercus)
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgPORT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PortEnAttente.Links(0)
                                ' ClearSorting removes any sort the grid already had, so the
                                ' reference column is the only sort key, ascending.
                                DataGrid1.gvFrame2PortEnAttente.ClearSorting()
                                DataGrid1.gvFrame2PortEnAttente.Columns("EFF_REFTIRE").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                                Toolbar1.bbiBarreDOutilPortefeuilleEffetsEnStockApercuAvantImpressionTout.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Empty(erreurs)
                    ' Single requires exactly one preview. Spaces are normalised as in the chart
                    ' test.
                    Dim strTexte As String = apercus.Single().Replace(ChrW(160), " ").Replace(ChrW(&H202F), " ")
                    ' The bills without a reference make one group, the referenced one another.
                    Assert.Contains("Sous-total réf. tiré : 2 effets pour 1 250,00 EUR", strTexte)
                    Assert.Contains("300,00 EUR REF1", strTexte)
                    Assert.Contains("Sous-total réf. tiré : 1 effet pour 300,00 EUR", strTexte)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Builds each portfolio report a second time and expects the same text as the first build.
    ''' </summary>
    <Fact>
    Public Sub ApercusDesNoeuds_ConstruitsUneSecondeFois_RedonnentLeMemeTexte()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteLCR(inst)
                    ' 800 due in 20 days and 300 due in 10 days, both accepted.
                    ClientEtEffets(inst, 800D, Today.AddDays(20), "1", 300D, Today.AddDays(10), "1")
                    ' The second bill was remitted three days ago.
                    Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_PtfW.accdb"))
                        cnx.Open()
                        Using cmd As OleDbCommand = cnx.CreateCommand()
                            cmd.CommandText = "INSERT INTO REMISE_EFFET (TYR_CODE, TYC_CODE, DOS_CODE, REE_CREATION, REE_DATE, REE_CB, REE_CG, REE_COMPTE, REE_CLERIB) VALUES ('1', '0', 1, ?, ?, '30004', '00123', '00012345678', '43')"
                            cmd.Parameters.AddWithValue("@p0", Today.AddDays(-3))
                            cmd.Parameters.AddWithValue("@p1", Today.AddDays(-3))
                            cmd.ExecuteNonQuery()
                            cmd.Parameters.Clear()
                            cmd.CommandText = "UPDATE EFFET SET REE_NUM = 1 WHERE EFF_MONTANT = 300"
                            cmd.ExecuteNonQuery()
                        End Using
                    End Using
                    ' For each preview, secondes receives the text of the same report built a
                    ' second time, in the same order as apercus.
                    Dim erreurs As New List(Of String), apercus As New List(Of String), secondes As New List(Of String)
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Portefeuille = True,
                        Function(f)
                            ' Previews are handled here instead of by Repondre, which would keep
                            ' only the first text.
                            If TypeOf f Is FormImpressionDevExpress Then
                                ' Item1 is the text as first shown, and Item2 the text from a
                                ' second build.
                                Dim textes As Tuple(Of String, String) = Repondeur.TexteApercuEtSecondeConstruction(f)
                                apercus.Add(textes.Item1)
                                secondes.Add(textes.Item2)
                                f.Close()
                                ' The same preview window shows the next report.
                                Return False
                            End If
                            If TypeOf f IsNot Mainform Then Return Repondre(f, erreurs, apercus)
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgPORT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PortEnAttente.Links(0)
                                Toolbar1.bbiBarreDOutilPortefeuilleEffetsEnStockApercuAvantImpressionTout.Links(0).PerformClick()
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PortClients.Links(0)
                                Toolbar1.bbiBarreDOutilPortefeuilleClientsApercuAvantImpressionTout.Links(0).PerformClick()
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PortGestionRisqueClient.Links(0)
                                Toolbar1.bbiBarreDOutilPortefeuilleGestionRisqueClientApercuAvantImpresssion.Links(0).PerformClick()
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PortEncours.Links(0)
                                Recherche.ceselectionPortEncoursRemisEtNonEchus.Checked = True
                                Toolbar1.bbiBarreDOutilPortefeuilleEnCoursCodeClientApercuAvantImpressionTout.Links(0).PerformClick()
                                Recherche.ceselectionPortEncoursCompteBancaire.Checked = True
                                Toolbar1.bbiBarreDOutilPortefeuilleEnCoursCompteBancaireApercuAvantImpressionTout.Links(0).PerformClick()
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PortHistorique.Links(0)
                                Toolbar1.bbiBarreDOutilPortefeuilleHistoriqueApercuAvantImpression.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Empty(erreurs)
                    Assert.Equal(6, apercus.Count)
                    ' One waiting bill, the 800, since the 300 has been remitted.
                    Assert.Contains("Nombre d'effets en attente (non remis) : 1", apercus(3))
                    ' The outstanding's group header, painted white at its first printing, keeps in
                    ' its label the title of the last section built: the report is compared from its
                    ' sort line on.
                    apercus(3) = apercus(3).Substring(apercus(3).IndexOf("Tri par"))
                    ' Math.Max(0, …) keeps the whole second text when "Tri par" is absent, instead
                    ' of throwing; the comparison then fails on that report.
                    secondes(3) = secondes(3).Substring(Math.Max(0, secondes(3).IndexOf("Tri par")))
                    ' The two lists are compared element by element, report by report, in click
                    ' order.
                    Assert.Equal(apercus, secondes)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A remittance that includes a bill in state "3" must be refused before its preparation
    ''' window, writing no file and no remittance row.
    ''' </summary>
    <Fact>
    Public Sub PreparerRemise_DUnEffetEnAttenteDAcceptation_EstRefuseeSansFichier()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteLCR(inst)
                    ' The second bill is in state "3", which the expected message describes as
                    ' rejected or not accepted.
                    ClientEtEffets(inst, 1500.25D, Today.AddDays(30), "1", 800D, Today.AddDays(60), "3")
                    Dim erreurs As New List(Of String), apercus As New List(Of String)
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Portefeuille = True,
                        Function(f)
                            If TypeOf f IsNot Mainform Then Return Repondre(f, erreurs, apercus)
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgPORT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PortEnAttente.Links(0)
                                ' Both bills are selected, so the one bill in state "3" must stop
                                ' the whole remittance.
                                DataGrid1.gvFrame2PortEnAttente.SelectAll()
                                Toolbar1.bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemise.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Empty(erreurs)
                    ' r.Fenetres lists the windows that opened; the preparation window must not be
                    ' among them.
                    Assert.DoesNotContain("FormPrepRemiseEffet", r.Fenetres)
                    Assert.Contains("Un des effets a été rejeté ou n'a pas été accepté : il ne peut pas être remis.", r.Messages)
                    ' The Remises folder must stay empty, meaning no remittance file was written.
                    Assert.Empty(Directory.GetFiles(Path.Combine(inst.Racine, "Remises")))
                    ' The refusal also leaves REMISE_EFFET without any row.
                    Assert.Equal(0, Lire(inst, "SELECT * FROM REMISE_EFFET").Rows.Count)
                End Using
            End Sub)
    End Sub

End Class
