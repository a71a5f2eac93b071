''' <summary>
''' The company rating (menu Ellisphere, the Portefeuille's clients' menu) against the rating
''' service's stand-in on 127.0.0.1 (stubs/ServeurEllisphere, its made-up accounts and companies).
''' </summary>
Public Class EllisphereTests

    ''' <summary>
    ''' Runs one SELECT against an Access file in the installation's data folder and returns every
    ''' row it yields, or an empty table when nothing matches. The adapter opens and closes the
    ''' connection itself. The tests use it to read the databases directly, so their assertions do
    ''' not depend on what the forms display.
    ''' </summary>
    Private Shared Function Lire(ByVal inst As Installation, ByVal strBase As String, ByVal strRequete As String) As DataTable
        Dim dt As New DataTable
        ' The file name is joined to inst.Donnees. Each call works on that installation's own copy
        ' of the database, whichever test is running.
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, strBase)), da As New OleDbDataAdapter(strRequete, cnx)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' Runs the given statements in the order passed, on one open connection and with no
    ''' transaction. If a statement throws, the ones before it stay applied and the ones after it
    ''' never run. Callers rely on this order, for example to insert a row and then link it through
    ''' MAX(ID_CLIENT).
    ''' </summary>
    Private Shared Sub Executer(ByVal inst As Installation, ByVal strBase As String, ByVal ParamArray strRequetes As String())
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, strBase))
            ' Unlike Lire's adapter, a command needs the connection opened explicitly before
            ' ExecuteNonQuery.
            cnx.Open()
            For Each strRequete As String In strRequetes
                Using cmd As OleDbCommand = cnx.CreateCommand()
                    cmd.CommandText = strRequete
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    ''' <summary>
    ''' The service turned on (bpeuro.ini, as its settings form writes it) and the company's access
    ''' (the stand-in's account ESSAI), as Configuration records them; the company's clients
    ''' (name, postal code, town) without SIREN.
    ''' </summary>
    Private Shared Sub AccesEtClients(ByVal inst As Installation, ByVal ParamArray tabClients As String())
        ' WriteAllLines replaces the whole settings file, so the rating section is the only
        ' content the suite finds there.
        File.WriteAllLines(Path.Combine(inst.Programme, "bpeuro.ini"), {"[CofaceRating]", "ActiverCofaceRating=1"})
        ' Both passwords go through Crypter before they are stored, so the suite reads them the
        ' same way as values saved by its own form. The UPDATE has no WHERE clause, so every
        ' SOCIETE row is pointed at account '1'.
        Executer(inst, "SE_SOCW.accdb",
                 "INSERT INTO COMPTE_COFACE (LOGIN, MDP, ELLI_LOGIN, ELLI_MDP, ELLI_NumContrat, ELLI_NumClient) VALUES ('ESSAI', '" & TurboDLL.General.Crypter("Secret42") & "', 'ESSAI', '" & TurboDLL.General.Crypter("Secret42") & "', 'C-0001', 'DORVOTOR')",
                 "UPDATE SOCIETE SET ID_COFACE = '1'")
        ' The client values are read in groups of three: name, postal code, town. The array length
        ' must be a multiple of three, or tabClients(i + 1) or tabClients(i + 2) falls outside the
        ' array. The code is built from i, the array index, not from a counter: two clients give i
        ' = 0 and i = 3, so the codes are 'C0' and 'C3'.
        For i As Integer = 0 To tabClients.Length - 1 Step 3
            ' The second statement links the client just inserted to company 1. It finds that
            ' client through MAX(ID_CLIENT), so it only works because Executer runs it after the
            ' CLIENT insert.
            Executer(inst, "SE_PtfW.accdb",
                     "INSERT INTO CLIENT (CLI_CODE, CLI_RS, CLI_CP, CLI_VILLE) VALUES ('C" & i & "', '" & tabClients(i) & "', '" & tabClients(i + 1) & "', '" & tabClients(i + 2) & "')",
                     "INSERT INTO SOCIETE_CLIENT (ID_CLIENT, SOC_CODE) SELECT MAX(ID_CLIENT), 1 FROM CLIENT")
        Next
    End Sub

    ''' <summary>
    ''' Starts the suite with the rating service opened (what the rights would have set) and
    ''' RalreRex.ini [Ellisphere] URL pointing at the stand-in; the rating's settings and the
    ''' profile's rights are forgotten at the end, as in a new process.
    ''' </summary>
    Private Shared Function Demarrer(ByVal inst As Installation, ByVal reponse As Func(Of Form, Boolean)) As Repondeur
        ' The Using keeps the rating server alive for the whole run of the suite. It is disposed
        ' only after inst.Demarrer has returned, when every window has been answered and closed.
        Using serveur As New ServeurEllisphere.Serveur(0, Path.Combine(inst.Programme, "ServeurEllisphere"))
            serveur.Demarrer()
            ' Adresse is read after Demarrer has started the server. AppendAllLines adds the
            ' [Ellisphere] section after whatever the file already holds.
            File.AppendAllLines(Path.Combine(inst.Programme, "RalreRex.ini"), {"[Ellisphere]", "URL=" & serveur.Adresse})
            Try
                ' The first lambda sets the modules before the suite opens. Every window the suite
                ' then shows goes to reponse. The Repondeur returned is what the tests read the
                ' shown messages from.
                Return inst.Demarrer(Sub(modules)
                                         modules.Portefeuille = True
                                         TurboDLL.General.gblnAccessCoface = True
                                     End Sub, reponse)
            Finally
                ' These are shared flags that outlive the suite within the test process. Resetting
                ' them in Finally means they are cleared even when the suite throws, so the next
                ' test does not start with the rating opened or a profile still logged in.
                TurboDLL.General.gblnAccessCoface = False
                General.gintActiverCofaceRating = 0
                General.gblnEllisphereFonctionnel = False
                General.gblnDroitsManagerRisque = False
                TurboDLL.General.gstrNomUtilisateurProfilEnCours = ""
            End Try
        End Using
    End Function

    ''' <summary>Portefeuille > Clients, the first client, toolbar Modifier (its form, FormClient, answered by the test); the main window then closes.</summary>
    Private Shared Sub ModifierLePremierClient(ByVal m As Mainform)
        ' The group is chosen before the link, and the link before the row, so the clients' grid
        ' and toolbar are the active ones when row 0 is focused and Modifier is clicked.
        Try
            m.nbcModulesFrame1.ActiveGroup = m.nbgPORT
            m.nbcModulesFrame1.SelectedLink = m.nbi_PortClients.Links(0)
            DataGrid1.gvFrame2PortClients.FocusedRowHandle = 0
            Toolbar1.bbiBarreDOutilPortefeuilleClientsModifier.Links(0).PerformClick()
        Finally
            ' Closing the main window in Finally lets inst.Demarrer return even when a step above
            ' throws.
            m.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The test adds, modifies and removes the company's access through the settings forms. It also
    ''' checks that saving without a password writes nothing, and that the service refuses a wrong
    ''' password and accepts the right one.
    ''' </summary>
    <Fact>
    Public Sub Configuration_AccesAjouteModifieSupprime_UnIdentifiantFauxRefuseParLeService()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' Counts the openings of the access form. Opening 1 adds the access, opening 2
                    ' modifies it, opening 3 deletes it; the assertion checks that there are
                    ' exactly three.
                    Dim intAcces As Integer
                    Dim dtApresMotDePasseVide, dtAjoute, dtModifie As DataTable
                    ' These tables are filled inside the lambda. They start as Nothing so each one
                    ' holds a snapshot only if its step actually ran.
                    dtApresMotDePasseVide = Nothing : dtAjoute = Nothing : dtModifie = Nothing
                    Dim r As Repondeur = Demarrer(inst,
                        Function(f)
                            ' Every message box is answered Yes, so the suite continues past each
                            ' confirmation and each error it shows.
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.Yes : Return True
                            If TypeOf f Is FormParametrageGestionCoface Then
                                ' First use: the service is turned on.
                                DirectCast(f, FormParametrageGestionCoface).radActiverGestion.Checked = True
                                DirectCast(f, FormParametrageGestionCoface).btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormGestionDesAccesCoface Then
                                Dim frm As FormGestionDesAccesCoface = DirectCast(f, FormGestionDesAccesCoface)
                                ' The company's access: added, modified, then removed.
                                For i As Integer = 1 To 3
                                    frm.GridViewCompte.FocusedRowHandle = 0
                                    frm.btnModifier.PerformClick()
                                Next
                                ' Quitter closes the access management form once the three steps
                                ' are done, which returns control to the menu click on the main
                                ' window.
                                frm.btnQuitter.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormAjoutModifAccesCoface Then
                                Dim frm As FormAjoutModifAccesCoface = DirectCast(f, FormAjoutModifAccesCoface)
                                intAcces += 1
                                Select Case intAcces
                                    Case 1
                                        frm.cbosLogin.Text = "ESSAI"
                                        frm.txtNumContrat.Text = "C-0001"
                                        ' No password: the form's message, nothing written.
                                        frm.btnEnregistrer.PerformClick()
                                        ' Read right after the refused save. The assertion expects
                                        ' no COMPTE_COFACE row at this point.
                                        dtApresMotDePasseVide = Lire(inst, "SE_SOCW.accdb", "SELECT * FROM COMPTE_COFACE")
                                        ' A wrong password: the service refuses the test of the access.
                                        frm.txtMDPCoface.Text = "Faux"
                                        ' The service checks the login and password sent with the
                                        ' test. A wrong one produces a message that holds both the
                                        ' connection failure and the refusal, which the assertions
                                        ' look for.
                                        frm.btnTesterCI.PerformClick()
                                        frm.txtMDPCoface.Text = "Secret42"
                                        frm.btnTesterCI.PerformClick()
                                        ' Saving with the right password creates the access.
                                        ' Opening 2 then sees it in the grid.
                                        frm.btnEnregistrer.PerformClick()
                                    Case 2
                                        ' The join keeps only the COMPTE_COFACE rows that a
                                        ' SOCIETE row points to. A single row here shows that
                                        ' saving both created the access and linked the company to
                                        ' it.
                                        dtAjoute = Lire(inst, "SE_SOCW.accdb", "SELECT SOCIETE.ID_COFACE, ELLI_LOGIN, ELLI_MDP, ELLI_NumContrat FROM SOCIETE, COMPTE_COFACE WHERE SOCIETE.ID_COFACE = COMPTE_COFACE.ID_COFACE")
                                        frm.txtNumContrat.Text = "C-0002"
                                        frm.btnEnregistrer.PerformClick()
                                    Case 3
                                        ' Read before the delete, so the changed contract number
                                        ' is checked while the row still exists.
                                        dtModifie = Lire(inst, "SE_SOCW.accdb", "SELECT ELLI_LOGIN, ELLI_NumContrat FROM COMPTE_COFACE")
                                        ' After the delete, the final assertion expects
                                        ' SOCIETE.ID_COFACE to be null: removing the access also
                                        ' unlinks the company.
                                        frm.btnSupprimer.PerformClick()
                                End Select
                                Return True
                            End If
                            ' Any other window that is not the main window is left unhandled.
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' On first use, the Configuration menu shows the settings form
                                ' handled above before the access management form.
                                m.bbiMainMenuTurboRatingConfigurationTurboRating.PerformClick(m.bbiMainMenuTurboRatingConfigurationTurboRating.Links(0))
                            Finally
                                m.Close()
                            End Try
                            Return True
                        End Function)

                    Assert.Equal(3, intAcces)
                    Assert.Contains("Veuillez saisir le mot de passe Coface.", r.Messages)
                    Assert.Equal(0, dtApresMotDePasseVide.Rows.Count)
                    Assert.Contains(r.Messages, Function(s) s.Contains("Connexion à Ellisphere impossible.") AndAlso s.Contains("accès refusé"))
                    Assert.Contains("Connexion à Ellisphere réussie.", r.Messages)
                    Assert.Equal(1, dtAjoute.Rows.Count)
                    Assert.Equal("ESSAI", dtAjoute.Rows(0)("ELLI_LOGIN"))
                    ' The stored password is decrypted with DeCrypter, which checks that what the
                    ' form saved round-trips through the same encryption the suite uses.
                    Assert.Equal("Secret42", TurboDLL.General.DeCrypter(CStr(dtAjoute.Rows(0)("ELLI_MDP"))))
                    Assert.Equal("C-0001", dtAjoute.Rows(0)("ELLI_NumContrat"))
                    Assert.Equal(1, dtModifie.Rows.Count)
                    Assert.Equal("C-0002", dtModifie.Rows(0)("ELLI_NumContrat"))
                    ' Once the access is removed, the company row keeps no link to it.
                    Assert.Equal(DBNull.Value, Lire(inst, "SE_SOCW.accdb", "SELECT ID_COFACE FROM SOCIETE").Rows(0)(0))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The test fills in the SIREN of two clients that have none. The service proposes one matching
    ''' company for each client, the choice is accepted, and the SIRENs, phone number and ratings
    ''' are then checked in the databases.
    ''' </summary>
    <Fact>
    Public Sub SirenisationDesTires_TrouveEtEnregistreLeSirenDesClientsSansSiren()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    AccesEtClients(inst, "DURAND MENUISERIE", "69003", "LYON", "MARTIN", "31000", "TOULOUSE")
                    ' Counts the openings of the choice form: one per client without a SIREN, so
                    ' two here.
                    Dim intChoix As Integer
                    Dim lstProposees As New List(Of String)
                    Demarrer(inst,
                        Function(f)
                            ' Answering Yes keeps the run going from the first client to the
                            ' second.
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.Yes : Return True
                            If TypeOf f Is FormChoixSocieteEasynageEllisphere Then
                                ' The companies the service found for the client: the user takes the one offered.
                                Dim frm As FormChoixSocieteEasynageEllisphere = DirectCast(f, FormChoixSocieteEasynageEllisphere)
                                intChoix += 1
                                ' Collects every name the grid offers before validating, so the
                                ' assertion can check both which companies were proposed and their
                                ' order.
                                For i As Integer = 0 To frm.GridViewSiren.RowCount - 1
                                    lstProposees.Add(CStr(frm.GridViewSiren.GetRowCellValue(i, "RAISON_SOCIALE")))
                                Next
                                frm.btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormTraitementEasynageCofaceRating Then
                                Dim frm As FormTraitementEasynageCofaceRating = DirectCast(f, FormTraitementEasynageCofaceRating)
                                frm.btnDemarrer.PerformClick()
                                ' The second click happens only if the form is still shown after
                                ' the first one, so the test never clicks on a form that has
                                ' already closed.
                                If frm.Visible Then frm.btnDemarrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.bbiMainMenuTurboRatingSirenisationDesTires.PerformClick(m.bbiMainMenuTurboRatingSirenisationDesTires.Links(0))
                            Finally
                                m.Close()
                            End Try
                            Return True
                        End Function)

                    Assert.Equal(2, intChoix)
                    Assert.Equal({"DURAND MENUISERIE", "MARTIN TRANSPORTS"}, lstProposees)
                    ' Sorting by CLI_RS fixes the row order, so row 0 is the first client and row
                    ' 1 the second. CLI_TEL shows the phone number was also copied from the
                    ' service.
                    Dim dtClients As DataTable = Lire(inst, "SE_PtfW.accdb", "SELECT CLI_RS, CLI_SIREN, CLI_TEL FROM CLIENT ORDER BY CLI_RS")
                    Assert.Equal("552100554", dtClients.Rows(0)("CLI_SIREN"))
                    Assert.Equal("0478000001", dtClients.Rows(0)("CLI_TEL"))
                    Assert.Equal("401234567", dtClients.Rows(1)("CLI_SIREN"))
                    ' Their ratings, from the reports the service gave.
                    Dim dtNotes As DataTable = Lire(inst, "SE_cofacerating.accdb", "SELECT CLI_SIREN, CLI_RATING, CLI_RATING_ANTERIEUR1 FROM RATING ORDER BY CLI_SIREN")
                    Assert.Equal(2, dtNotes.Rows.Count)
                    Assert.Equal("8", dtNotes.Rows(0)("CLI_RATING"))
                    Assert.Equal("7", dtNotes.Rows(1)("CLI_RATING"))
                    Assert.Equal("5", dtNotes.Rows(1)("CLI_RATING_ANTERIEUR1"))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The question asked between two clients names both the client just done and the next one.
    ''' Answering No stops the run there, so it is the only message shown.
    ''' </summary>
    <Fact>
    Public Sub SirenisationDesTires_LaQuestionEntreDeuxClientsNommeLeClientTraiteEtLeSuivant()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    AccesEtClients(inst, "DURAND MENUISERIE", "69003", "LYON", "MARTIN", "31000", "TOULOUSE")
                    Dim r As Repondeur = Demarrer(inst,
                        Function(f)
                            ' The question before the second client: the user stops there.
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.No : Return True
                            ' The choice is validated as offered; only the wording of the question
                            ' is under test here.
                            If TypeOf f Is FormChoixSocieteEasynageEllisphere Then DirectCast(f, FormChoixSocieteEasynageEllisphere).btnValider.PerformClick() : Return True
                            ' The processing form is started once and then closed.
                            If TypeOf f Is FormTraitementEasynageCofaceRating Then DirectCast(f, FormTraitementEasynageCofaceRating).btnDemarrer.PerformClick() : f.Close() : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.bbiMainMenuTurboRatingSirenisationDesTires.PerformClick(m.bbiMainMenuTurboRatingSirenisationDesTires.Links(0))
                            Finally
                                m.Close()
                            End Try
                            Return True
                        End Function)
                    ' The assertion requires exactly one message. This shows that the No answer
                    ' stopped the run before the second client was processed and before any
                    ' further question was asked.
                    Assert.Equal({"Le client DURAND MENUISERIE a été traité. Voulez-vous poursuivre le traitement avec le client MARTIN ?"}, r.Messages)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The test orders a report for a client with a known SIREN from the clients' context menu. The
    ''' report must be archived encrypted under the day's date and the SIREN, and copied to the
    ''' report viewer's data folder.
    ''' </summary>
    <Fact>
    Public Sub DemanderUnRapport_DepuisLeMenuDesClients_ArchiveLeRapportDuService()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("TPFW")
                    AccesEtClients(inst, "DURAND MENUISERIE", "69003", "LYON")
                    ' Gives the first client its SIREN and adds a bank domiciliation for client 1,
                    ' which assumes the client created just above has ID_CLIENT 1.
                    Executer(inst, "SE_PtfW.accdb", "UPDATE CLIENT SET CLI_SIREN = '552100554'",
                             "INSERT INTO DOMICILIATION_CLIENT (DOC_AGENCE, DOC_CB, DOC_CG, DOC_COMPTE, DOC_CLERIB, ID_CLIENT) VALUES ('COMPTE DURAND', '30004', '00123', '00012345678', '43', 1)")
                    Dim blnMenu As Boolean
                    Demarrer(inst,
                        Function(f)
                            ' Messages are answered OK, since only acknowledgements are expected
                            ' on this path.
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' The user opens the clients, and asks the report of the client from its menu.
                                m.nbcModulesFrame1.ActiveGroup = m.nbgPORT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PortClients.Links(0)
                                DataGrid1.gvFrame2PortClients.FocusedRowHandle = 0
                                ' The right-click handler is called directly so the context menu's
                                ' items are updated for the focused client before Enabled is read.
                                DataGrid1.DataGridGestionClickDroit(True)
                                ' Enabled is recorded before the click, which checks that the item
                                ' was available and not merely clickable through PerformClick.
                                blnMenu = m.tsmiGCFrame2DemanderUnRapport.Enabled
                                m.tsmiGCFrame2DemanderUnRapport.PerformClick()
                            Finally
                                m.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.True(blnMenu)
                    ' The report ordered from the service, archived (encrypted) by day and SIREN, and
                    ' handed to the report viewer; Mono starts no viewer for it here (no desktop).
                    Dim strArchive As String = Path.Combine(inst.Donnees, "Rapports JSON", Format(Today, "dd-MM-yyyy") & " 552100554.js")
                    Assert.True(File.Exists(strArchive))
                    ' The archive is read with Encoding.Default before DeCrypter, which gives back
                    ' the plain report text.
                    Dim strRapport As String = TurboDLL.General.DeCrypter(File.ReadAllText(strArchive, Text.Encoding.Default))
                    Assert.Contains("DURAND MENUISERIE", strRapport)
                    Dim strVisionneuse As String = Path.Combine(inst.Programme, "rapportturborating")
                    Try
                        ' The viewer's copy under data/rapport_new_total.json is expected to be
                        ' the decrypted report, not the encrypted archive.
                        Assert.Equal(strRapport, File.ReadAllText(Path.Combine(strVisionneuse, "data", "rapport_new_total.json")))
                    Finally
                        ' The viewer folder is created under the program folder, so it is deleted
                        ' in Finally even when the assertion fails.
                        Directory.Delete(strVisionneuse, True)
                    End Try
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The test prints the client list when a client has a rating with no trend, and expects the
    ''' preview to appear without any error message or exception form.
    ''' </summary>
    <Fact>
    Public Sub ListeDesClients_NoteSansTendance_LEtatEstImprime()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("TPFW")
                    AccesEtClients(inst, "DURAND MENUISERIE", "69003", "LYON")
                    ' The client's score, from the service, came without a trend.
                    Executer(inst, "SE_PtfW.accdb", "UPDATE CLIENT SET CLI_SIREN = '552100554'",
                             "INSERT INTO DOMICILIATION_CLIENT (DOC_AGENCE, DOC_CB, DOC_CG, DOC_COMPTE, DOC_CLERIB, ID_CLIENT) VALUES ('COMPTE DURAND', '30004', '00123', '00012345678', '43', 1)")
                    ' Only the SIREN, rating and date are inserted, so every other column of the
                    ' rating row, including its trend, is left empty.
                    Executer(inst, "SE_cofacerating.accdb", "INSERT INTO RATING (CLI_SIREN, CLI_RATING, DATE_RATING) VALUES ('552100554', '3', #12/01/2026#)")
                    Dim erreurs As New List(Of String), apercus As New List(Of String)
                    Demarrer(inst,
                        Function(f)
                            ' Every message and exception form is recorded before it is dismissed,
                            ' so the assertion that erreurs is empty catches any of them.
                            If Repondeur.EstMessage(f) Then erreurs.Add(Repondeur.TexteMessage(f)) : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormException Then erreurs.Add(DirectCast(f, FormException).RichTextBoxInfos.Text) : f.DialogResult = DialogResult.OK : Return True
                            ' The preview text is kept and its form closed. A single entry shows
                            ' that printing the whole list produced exactly one report.
                            If TypeOf f Is FormImpressionDevExpress Then apercus.Add(Repondeur.TexteApercu(f)) : f.Close() : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' The user opens the clients and prints their list.
                                m.nbcModulesFrame1.ActiveGroup = m.nbgPORT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PortClients.Links(0)
                                Toolbar1.bbiBarreDOutilPortefeuilleClientsApercuAvantImpressionTout.Links(0).PerformClick()
                            Finally
                                m.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Empty(erreurs)
                    Assert.Single(apercus)
                    Assert.Contains("DURAND MENUISERIE", apercus(0))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The test is run with profile management on. An accountant records a bill that exceeds the
    ''' company's risk limit and forces it; a separate risk-manager profile then lists the filtered
    ''' bills and validates the forcing.
    ''' </summary>
    <Fact>
    Public Sub OperationsFiltrees_EffetHorsLimitesForce_ListeEtValidationDuForcage()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation(blnGestionDesProfils:=True)
                    ' The accountant records the bills; the risk manager, a profile of his own, manages the risk.
                    Dim oui As String = TurboDLL.General.Crypter("oui")
                    Dim non As String = TurboDLL.General.Crypter("non")
                    ' The configuration is loaded, the risk profile is added to its profile
                    ' collection, and the configuration is saved again before the suite starts, so
                    ' the profile-change dialog can offer it.
                    Assert.True(ConfigXMLSe.Deserialize(inst.Config, False))
                    Dim p As New PROFILS With {.NOM = "RISQUES", .PASSWORD = TurboDLL.General.Crypter("Risque7"), .CHEMINDONNEES = inst.Donnees,
                        .CHEMINAFB = Path.Combine(inst.Racine, "AFB"), .CHEMINREMISES = Path.Combine(inst.Racine, "Remises"), .SOCIETE_DEFAUT = "-1",
                        .DROITS_ADMINISTRATEUR = non, .DROITS_MANAGER_RISQUE = oui, .INTERDIRE_GESTION_CLIENT = non, .INTERDIRE_HISTORIQUE = non}
                    ' The risk profile gets access to the portfolio module only; every other
                    ' module is set to "non".
                    p.AUTORISATIONSCollection.Add(New AUTORISATIONS With {.ACCES_PORT = oui, .ACCES_VIR = non, .ACCES_VIREUR = non, .ACCES_PREL = non, .ACCES_REL = non,
                        .ACCES_TRANS = non, .ACCES_SOC = non, .ACCES_VIRINT = non, .ACCES_OPESWIFT = non, .ACCES_SCT = non, .ACCES_SDD = non})
                    ConfigXMLSe.PROFILSCollection.Add(p)
                    ConfigXMLSe.Serialize(inst.Config, True)
                    inst.AjouterCompte("TPFW")
                    AccesEtClients(inst, "BOULANGERIE MARTIN", "33000", "BORDEAUX")
                    ' The client's score 3, from the service; the company's limits: 10 % of the outstanding at score 3.
                    Executer(inst, "SE_PtfW.accdb", "UPDATE CLIENT SET CLI_SIREN = '732829320', CLI_AD1 = '3 PLACE DU MARCHE'",
                             "INSERT INTO DOMICILIATION_CLIENT (DOC_AGENCE, DOC_CB, DOC_CG, DOC_COMPTE, DOC_CLERIB, ID_CLIENT) VALUES ('COMPTE MARTIN', '30004', '00123', '00012345678', '43', 1)")
                    Executer(inst, "SE_cofacerating.accdb", "INSERT INTO RATING (CLI_SIREN, CLI_RATING, DATE_RATING) VALUES ('732829320', '3', #12/01/2026#)")
                    ' The same 10 % limit applies to scores 1 to 3, and 20 % to the highest risk.
                    ' A score-3 client is therefore held to 10 % of the outstanding.
                    Executer(inst, "SE_SOCW.accdb", "INSERT INTO RISQUE (SOC_CODE, RIS_ACTIVE, RIS_POURC_1, RIS_POURC_2, RIS_POURC_3, RIS_POURC_FORT, RIS_SAISIE_MONTANT_1, RIS_SAISIE_MONTANT_2, RIS_SAISIE_MONTANT_3, RIS_SAISIE_MONTANT_FORT, RIS_FILTRER_NON_SCORE) VALUES (1, True, 10, 10, 10, 20, False, False, False, False, False)")
                    Dim intConnexions, intEffets As Integer
                    Dim dtAvantValidation As DataTable = Nothing
                    Dim lstFiltrees As New List(Of String)
                    Dim r As Repondeur = Demarrer(inst,
                        Function(f)
                            ' Questions, recognised by "?", are answered Yes, so the bill over the
                            ' limit is forced; plain messages get OK.
                            If Repondeur.EstMessage(f) Then f.DialogResult = If(Repondeur.TexteMessage(f).Contains("?"), DialogResult.Yes, DialogResult.OK) : Return True
                            If TypeOf f Is FormDemandeMdp Then
                                ' The accountant, then the risk manager.
                                Dim frm As FormDemandeMdp = DirectCast(f, FormDemandeMdp)
                                intConnexions += 1
                                ' The first login is the installation's own profile, stored as
                                ' COMPTA in the forcing rows. The second login happens after the
                                ' profile change and uses RISQUES.
                                frm.cboUtilisateurs.EditValue = If(intConnexions = 1, Installation.PROFIL, "RISQUES")
                                frm.txtMDP.Text = If(intConnexions = 1, Installation.MOT_DE_PASSE, "Risque7")
                                frm.btnOK.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormEffet Then
                                Dim frm As FormEffet = DirectCast(f, FormEffet)
                                intEffets += 1
                                If intEffets = 1 Then
                                    ' Client value 1 is the only client here, which the risk limit
                                    ' applies to.
                                    frm.cbosCodeClient.SelectedValue = 1
                                    frm.txtMontant.getTextbox().Text = "1000"
                                    frm.dtpEcheance.DateTime = Today.AddDays(30)
                                    frm.radAccepte.Checked = True
                                    frm.btnEnregistrer.PerformClick()
                                    ' The first bill form is filled in and saved, then returned as
                                    ' False.
                                    Return False
                                End If
                                ' Any later bill form is closed unfilled, so exactly one EFFET row
                                ' is created.
                                f.Close()
                                Return True
                            End If
                            If TypeOf f Is FormListeForcagesCoface Then
                                Dim frm As FormListeForcagesCoface = DirectCast(f, FormListeForcagesCoface)
                                For i As Integer = 0 To frm.DataTableOperation.Rows.Count - 1
                                    Dim dr As DataRow = frm.DataTableOperation.Rows(i)
                                    ' Each filtered bill becomes one string of name, amount,
                                    ' profile that forced it, risk and state. This lets a single
                                    ' assertion check the whole listed row.
                                    lstFiltrees.Add(dr("CLI_RS").ToString() & " " & dr("EFF_MONTANT").ToString() & " " & dr("CONT_PROFIL").ToString() & " " & dr("RISQUE").ToString() & " " & dr("EFF_ETAT").ToString())
                                Next
                                ' Read before validation, so the assertion can show that
                                ' CONT_PROFIL_VALID is still empty until the manager validates.
                                dtAvantValidation = Lire(inst, "SE_PtfW.accdb", "SELECT CONT_PROFIL, CONT_PROFIL_VALID FROM CONTEXTE_FORCAGE")
                                ' Ticking VALIDER on the only row and then clicking Valider
                                ' records the manager's profile as the validator.
                                frm.DataTableOperation.Rows(0)("VALIDER") = True
                                frm.btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' The accountant records a bill of the client.
                                m.nbcModulesFrame1.ActiveGroup = m.nbgPORT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PortEnAttente.Links(0)
                                Toolbar1.bbiBarreDOutilPortefeuilleEffetsEnStockNouveau.Links(0).PerformClick()
                                ' The risk manager lists the filtered bills and validates the forcing.
                                m.bbiMainMenuUtilitairesChangementDeProfilUtilisateur.Links(0).PerformClick()
                                m.nbcModulesFrame1.ActiveGroup = m.nbgPORT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_PortEnAttente.Links(0)
                                m.bbiMainMenuTurboRatingListeDesOperationsFiltrees.PerformClick(m.bbiMainMenuTurboRatingListeDesOperationsFiltrees.Links(0))
                            Finally
                                m.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Equal(2, intConnexions)
                    ' The warning must mention the exceeded percentage and ask whether to record
                    ' the bill anyway. Answering it Yes is what forces the bill.
                    Assert.Contains(r.Messages, Function(m) m.Contains("(Pourcentage trop important pour le risque fort)") AndAlso m.Contains("Voulez-vous quand même enregistrer cet effet ?"))
                    ' The bill waits for the manager (EFF_ACCEPT 3), with the forcing of the accountant.
                    Dim dtEffet As DataTable = Lire(inst, "SE_PtfW.accdb", "SELECT EFF_NUM, EFF_MONTANT, EFF_ACCEPT, EFF_SIREN FROM EFFET")
                    Assert.Equal(1, dtEffet.Rows.Count)
                    ' The amount, the state 3 (waiting for the manager) and the SIREN copied from
                    ' the client are compared together as strings.
                    Assert.Equal({"1000", "3", "732829320"}, {CDec(dtEffet.Rows(0)("EFF_MONTANT")).ToString(), CStr(dtEffet.Rows(0)("EFF_ACCEPT")), CStr(dtEffet.Rows(0)("EFF_SIREN"))})
                    Assert.Equal({"BOULANGERIE MARTIN 1000 COMPTA 3 Non remis"}, lstFiltrees)
                    Assert.Equal(DBNull.Value, dtAvantValidation.Rows(0)("CONT_PROFIL_VALID"))
                    Dim dtForcage As DataTable = Lire(inst, "SE_PtfW.accdb", "SELECT EFF_NUM, CONT_PROFIL, CONT_RISQUE, CONT_RISQUE_3_APRES, CONT_RISQUE_3_LIMITE, CONT_PROFIL_VALID FROM CONTEXTE_FORCAGE")
                    Assert.Equal(1, dtForcage.Rows.Count)
                    ' The forcing row refers to the bill through EFF_NUM, which the assertion
                    ' matches against the bill just created.
                    Assert.Equal(CInt(dtEffet.Rows(0)("EFF_NUM")), CInt(dtForcage.Rows(0)("EFF_NUM")))
                    Assert.Equal({"COMPTA", "3", "RISQUES"}, {CStr(dtForcage.Rows(0)("CONT_PROFIL")), CStr(dtForcage.Rows(0)("CONT_RISQUE")), CStr(dtForcage.Rows(0)("CONT_PROFIL_VALID"))})
                    ' With only this one 1000 bill, the client's share after it is 100 % against
                    ' the 10 % limit set for score 3.
                    Assert.Equal({100.0, 10.0}, {CDbl(dtForcage.Rows(0)("CONT_RISQUE_3_APRES")), CDbl(dtForcage.Rows(0)("CONT_RISQUE_3_LIMITE"))})
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' From the client form, the test searches the service with an empty name, then with an unknown
    ''' name, then with the client's name. It chooses one of the proposed companies and checks that
    ''' the form and the saved client take that company's data and rating.
    ''' </summary>
    <Fact>
    Public Sub FicheClient_RechercheDuTire_LaSocieteChoisieRemplitLaFiche()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("TPFW")
                    ' The client is inserted with an empty postal code and town, so any values
                    ' these fields end up with come from the chosen company.
                    AccesEtClients(inst, "MARTIN", "", "")
                    Executer(inst, "SE_PtfW.accdb", "INSERT INTO DOMICILIATION_CLIENT (DOC_AGENCE, DOC_CB, DOC_CG, DOC_COMPTE, DOC_CLERIB, ID_CLIENT) VALUES ('COMPTE MARTIN', '30004', '00123', '00012345678', '43', 1)")
                    Dim intChoix As Integer
                    Dim lstVide As New List(Of String), lstProposees As New List(Of String), lstFiche As New List(Of String)
                    Dim r As Repondeur = Demarrer(inst,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormEllisphereChoixSociete Then
                                Dim frm As FormEllisphereChoixSociete = DirectCast(f, FormEllisphereChoixSociete)
                                ' Counts the openings of the choice form. The empty-name search
                                ' opens none, so opening 1 is the unknown name and opening 2 the
                                ' client's name.
                                intChoix += 1
                                If intChoix = 1 Then
                                    ' Nothing found: the form says so, the user cancels.
                                    lstVide.Add(frm.LblNbSocietetrouvee.Text)
                                    ' The grid's empty-result text is read from its visible label
                                    ' controls, so the assertion checks exactly what the user
                                    ' sees.
                                    lstVide.AddRange(frm.GridControlSociete.Controls.OfType(Of DevExpress.XtraEditors.LabelControl)().Where(Function(l) l.Visible).Select(Function(l) l.Text))
                                    frm.btnAnnuler.PerformClick()
                                    Return True
                                End If
                                For i As Integer = 0 To frm.GridViewSociete.RowCount - 1
                                    lstProposees.Add(CStr(frm.GridViewSociete.GetRowCellValue(i, "RAISON_SOCIALE")))
                                    ' Focus is moved to the wanted company by name rather than by
                                    ' position, so the choice does not depend on the order the
                                    ' service returns.
                                    If lstProposees(i) = "MARTIN TRANSPORTS" Then frm.GridViewSociete.FocusedRowHandle = i
                                Next
                                frm.BtnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormClient Then
                                Dim frm As FormClient = DirectCast(f, FormClient)
                                ' No name, SIREN nor phone: the form's message; then a name the service doesn't know; then the client's.
                                frm.txtRaisonSociale.Text = ""
                                frm.btnCoface.PerformClick()
                                frm.txtRaisonSociale.Text = "INCONNUE"
                                frm.btnCoface.PerformClick()
                                frm.txtRaisonSociale.Text = "MARTIN"
                                frm.btnCoface.PerformClick()
                                ' The fields are read after the last search, before saving. The
                                ' risk label shows the wording that goes with the chosen company's
                                ' rating.
                                lstFiche.AddRange({frm.txtRaisonSociale.Text, frm.txtnumSiren.Text, frm.txtAdresse1.Text, frm.txtnumCodePostal.Text, frm.txtVille.Text, frm.txtnumTelephone.Text, frm.lblRisqueCouleur.Text})
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ModifierLePremierClient(DirectCast(f, Mainform))
                            Return True
                        End Function)

                    Assert.Contains("Veuillez saisir au moins la raison sociale ou le SIREN pour lancer la recherche.", r.Messages)
                    Assert.Equal({"Nombre de sociétés trouvées : 0", "Aucune réponse à votre demande."}, lstVide)
                    Assert.Equal({"BOULANGERIE MARTIN", "MARTIN TRANSPORTS"}, lstProposees)
                    Assert.Equal({"MARTIN TRANSPORTS", "401234567", "45 AVENUE JEAN JAURES", "31000", "TOULOUSE", "0561000003", "Risque faible"}, lstFiche)
                    ' The client saved with the chosen company's data, its rating kept from its report.
                    Assert.Equal({"MARTIN TRANSPORTS", "401234567", "45 AVENUE JEAN JAURES", "31000", "TOULOUSE"}, Lire(inst, "SE_PtfW.accdb", "SELECT CLI_RS, CLI_SIREN, CLI_AD1, CLI_CP, CLI_VILLE FROM CLIENT").Rows(0).ItemArray.Select(Function(o) CStr(o)).ToArray())
                    ' The chosen company's rating is written to the rating database under its
                    ' SIREN.
                    Assert.Equal("8", CStr(Lire(inst, "SE_cofacerating.accdb", "SELECT CLI_RATING FROM RATING WHERE CLI_SIREN = '401234567'").Rows(0)(0)))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The test uses a company access with only a login and password, and no Ellisphere contract
    ''' columns. The client search then goes to the older rating server, which the test runs itself
    ''' with its own account and companies.
    ''' </summary>
    <Fact>
    Public Sub FicheClient_RechercheDuTireSansContratEllisphere_LeServiceCofaceRemplitLaFiche()
        Installation.SurLeFilDeLInterface(
            Sub()
                ' The older server is declared in the same Using as the installation, so it is
                ' disposed when the test ends.
                Using inst As New Installation(), coface As New ServeurEllisphere.ServeurCoface(0)
                    ' The company's older access (no Ellisphere contract): the older service, with its own account and companies.
                    inst.AjouterCompte("TPFW")
                    File.WriteAllLines(Path.Combine(inst.Programme, "bpeuro.ini"), {"[CofaceRating]", "ActiverCofaceRating=1"})
                    ' The older server's address goes under its own [CofaceRating] section.
                    ' Demarrer still adds the [Ellisphere] section for the other server.
                    File.AppendAllLines(Path.Combine(inst.Programme, "RalreRex.ini"), {"[CofaceRating]", "URL=" & coface.Adresse})
                    ' The server's password for ESSAI differs from the stored one, so the first
                    ' search is refused.
                    coface.Comptes("ESSAI") = "Autre"
                    ' Each company is one semicolon-separated line whose first fields are SIREN,
                    ' name, address, postal code, town and phone. For the second line, the fields
                    ' "8;6" come back in the assertions as the current rating 8 and the previous
                    ' rating 6.
                    coface.Societes.AddRange({"732829320;BOULANGERIE MARTIN;3 PLACE DU MARCHE;33000;BORDEAUX;0556000002;;1071C;Boulangerie;3;4",
                                              "401234562;MARTIN TRANSPORTS;45 AVENUE JEAN JAURES;31000;TOULOUSE;0561000003;;4941A;Transports routiers;8;6"})
                    coface.Demarrer()
                    ' Only LOGIN and MDP are filled, leaving the Ellisphere columns empty for this
                    ' access.
                    Executer(inst, "SE_SOCW.accdb", "INSERT INTO COMPTE_COFACE (LOGIN, MDP) VALUES ('ESSAI', '" & TurboDLL.General.Crypter("Secret42") & "')", "UPDATE SOCIETE SET ID_COFACE = '1'")
                    Executer(inst, "SE_PtfW.accdb", "INSERT INTO CLIENT (CLI_CODE, CLI_RS) VALUES ('C0', 'MARTIN')", "INSERT INTO SOCIETE_CLIENT (ID_CLIENT, SOC_CODE) SELECT MAX(ID_CLIENT), 1 FROM CLIENT",
                             "INSERT INTO DOMICILIATION_CLIENT (DOC_AGENCE, DOC_CB, DOC_CG, DOC_COMPTE, DOC_CLERIB, ID_CLIENT) VALUES ('COMPTE MARTIN', '30004', '00123', '00012345678', '43', 1)")
                    Dim lstProposees As New List(Of String), lstFiche As New List(Of String)
                    Dim r As Repondeur = Demarrer(inst,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormCOFACEChoixSociete Then
                                Dim frm As FormCOFACEChoixSociete = DirectCast(f, FormCOFACEChoixSociete)
                                For i As Integer = 0 To frm.GridViewSociete.RowCount - 1
                                    lstProposees.Add(CStr(frm.GridViewSociete.GetRowCellValue(i, "CS_RAISOC")))
                                    If lstProposees(i) = "MARTIN TRANSPORTS" Then frm.GridViewSociete.FocusedRowHandle = i
                                Next
                                frm.BtnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormClient Then
                                Dim frm As FormClient = DirectCast(f, FormClient)
                                ' The password changed at the service: the request refused; then the right one.
                                frm.btnCoface.PerformClick()
                                ' The server's account is changed while it runs, and the second
                                ' search succeeds. This shows that the server checks the password
                                ' on each request.
                                coface.Comptes("ESSAI") = "Secret42"
                                frm.btnCoface.PerformClick()
                                lstFiche.AddRange({frm.txtRaisonSociale.Text, frm.txtnumSiren.Text, frm.txtAdresse1.Text, frm.txtnumCodePostal.Text, frm.txtVille.Text, frm.txtnumTelephone.Text, frm.lblRisqueCouleur.Text})
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ModifierLePremierClient(DirectCast(f, Mainform))
                            Return True
                        End Function)

                    ' The refusal is the only message expected. The empty client name does not
                    ' trigger the search-criteria message here, because the client is inserted
                    ' with a name.
                    Assert.Equal({"Les informations n'ont pas pu être récupérées : l'utilisateur du service de notation est bloqué ou la société n'est pas disponible."}, r.Messages)
                    Assert.Equal({"BOULANGERIE MARTIN", "MARTIN TRANSPORTS"}, lstProposees)
                    Assert.Equal({"MARTIN TRANSPORTS", "401234562", "45 AVENUE JEAN JAURES", "31000", "TOULOUSE", "0561000003", "Risque faible"}, lstFiche)
                    Assert.Equal({"MARTIN TRANSPORTS", "401234562", "45 AVENUE JEAN JAURES", "31000", "TOULOUSE"}, Lire(inst, "SE_PtfW.accdb", "SELECT CLI_RS, CLI_SIREN, CLI_AD1, CLI_CP, CLI_VILLE FROM CLIENT").Rows(0).ItemArray.Select(Function(o) CStr(o)).ToArray())
                    Dim dtNote As DataTable = Lire(inst, "SE_cofacerating.accdb", "SELECT CLI_RATING, CLI_RATING_ANTERIEUR1, CLI_TENDANCE FROM RATING WHERE CLI_SIREN = '401234562'")
                    ' The saved rating row pairs the current rating 8 and the previous rating 6
                    ' with the trend "+".
                    Assert.Equal({"8", "6", "+"}, dtNote.Rows(0).ItemArray.Select(Function(o) CStr(o)).ToArray())
                End Using
            End Sub)
    End Sub

End Class
