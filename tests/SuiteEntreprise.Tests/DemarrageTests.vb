' Drives the suite's start-up inside the test process: the first run with serial, unlock password
' and data folder, the profile login, then the main window's modules, toolbar and navigation
' panel. Each test builds an Installation inside SurLeFilDeLInterface and answers every window
' through a Repondeur callback. It then asserts on what the callback stored and on the Repondeur's
' Messages, Fenetres and Erreur. A callback that returns False leaves the window for a later pass,
' and the tests use that to act on the same form several times.
Imports System.ComponentModel

''' <summary>The start of the suite: first run, login, main window and its module panel, toolbar.</summary>
Public Class DemarrageTests

    ''' <summary>
    ''' Typed in the serial form on the first pass, then put in its Tag on the second; the
    ''' configuration must end up holding it.
    ''' </summary>
    Private Const NUMERO_SERIE As String = "AB-12-XYZ-9"

    ''' <summary>
    ''' Answers any message box with OK and counts it. intMessages is ByRef, so the count lands in
    ''' the test's own variable captured by the callback.
    ''' </summary>
    Private Shared Function EstMessage(ByVal f As Form, ByRef intMessages As Integer) As Boolean
        If Not Repondeur.EstMessage(f) Then Return False
        intMessages += 1
        f.DialogResult = DialogResult.OK
        Return True
    End Function

    <Fact>
    Public Sub PremierDemarrage_RefuseLeNumeroDeSerieVerrouille_PuisCreeLaConfigurationDuNumeroAccepte()
        Installation.SurLeFilDeLInterface(
            Sub()
            ' Without a configuration, LanceurGeneral.Main takes the first-run path: serial,
            ' unlock password, data folder.
            Using inst As New Installation(blnConfiguration:=False)
                ' The data folder must exist before it is typed into FormDemandeCheminBases.
                Directory.CreateDirectory(inst.Donnees)
                Dim intNumSerie, intMdpBanque, intMessages As Integer
                Dim r As New Repondeur(
                    Function(f)
                        If EstMessage(f, intMessages) Then Return True
                        If TypeOf f Is FormNumSerie Then
                            Dim frm As FormNumSerie = DirectCast(f, FormNumSerie)
                            intNumSerie += 1
                            ' First pass: types the serial and clicks OK. Returning False leaves
                            ' the form, which stays open after the refused unlock password.
                            If intNumSerie = 1 Then
                                frm.txtNumSerie.Text = NUMERO_SERIE
                                frm.btnOK.PerformClick()
                                Return False
                            End If
                            ' The test's own call sets what the check sets for a serial it accepts: the
                            ' form's Tag, then the close with OK, past the check.
                            Dim controle = GetType(FormNumSerie).GetMethod("FormNumSerie_Closing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                            ' A delegate made on the same form and method equals the one
                            ' registered on Closing, so RemoveHandler really detaches the check.
                            RemoveHandler frm.Closing, DirectCast([Delegate].CreateDelegate(GetType(CancelEventHandler), frm, controle), CancelEventHandler)
                            frm.Tag = NUMERO_SERIE
                            ' Setting DialogResult closes the modal form, with the Tag set as an
                            ' accepted serial would set it.
                            frm.DialogResult = DialogResult.OK
                            Return True
                        End If
                        If TypeOf f Is FormDemandeMdpGenerique Then
                            Dim frm As FormDemandeMdpGenerique = DirectCast(f, FormDemandeMdpGenerique)
                            intMdpBanque += 1
                            ' The first password form is the unlock one: the wrong word gets the
                            ' incorrect-password message. The second is the bank password, which
                            ' is quit, producing the message that names the configuration file.
                            If intMdpBanque = 1 Then
                                frm.txtMDP.Text = "Deverrouillage"
                                frm.btnOK.PerformClick()
                                Return False
                            End If
                            frm.btnQuitter.PerformClick()
                            Return True
                        End If
                        If TypeOf f Is FormDemandeCheminBases Then
                            Dim frm As FormDemandeCheminBases = DirectCast(f, FormDemandeCheminBases)
                            ' Points the bases at the folder made above; the asserts later check
                            ' the default profile holds it.
                            frm.txtChemin.Text = inst.Donnees
                            frm.BouttonOk.PerformClick()
                            Return True
                        End If
                        Return False
                    End Function, 60)
                Try
                    ' Runs the whole start with no arguments; r is disposed in Finally, so its
                    ' answering stops even if Main throws.
                    LanceurGeneral.Main(New String() {})
                Finally
                    r.Dispose()
                End Try
                ' Erreur is Nothing only if the Repondeur recorded no failure while answering.
                Assert.Null(r.Erreur)

                ' The serial form stayed open after the refused unlock password (message 8202), then
                ' the configuration was written before the bank password, which was not given (8308).
                Assert.Equal({"FormNumSerie", "FormDemandeMdpGenerique", "MessageBoxForm", "FormDemandeCheminBases", "FormDemandeMdpGenerique", "MessageBoxForm"}, r.Fenetres.ToArray())
                    ' The serial form was handled exactly twice: typed, then forced through.
                    Assert.Equal(2, intNumSerie)
                Assert.Contains("mot de passe est incorrect", r.Messages(0))
                Assert.Contains(inst.Config, r.Messages(1))
                Assert.True(File.Exists(inst.Config))
                Assert.True(ConfigXMLSe.Deserialize(inst.Config, False))
                Assert.Equal(NUMERO_SERIE, ConfigXMLSe.NUM_SERIE)
                ' GESTION_DES_PROFILS is stored encrypted; decrypted it reads non, so profile
                ' management is off after a first run.
                Assert.Equal("non", TurboDLL.General.DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS))
                ' The default profile, found under _DEFAULT_, holds the data folder given in
                ' FormDemandeCheminBases.
                Dim defaut As PROFILS = ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils("_DEFAULT_"))
                Assert.Equal(inst.Donnees, defaut.CHEMINDONNEES)
                Assert.True(Directory.Exists(Path.Combine(inst.Racine, "Remises")))
                Assert.True(Directory.Exists(Path.Combine(inst.Racine, "AFB")))
                ' The first run creates the Remises and AFB folders under the root and the
                ' companies database in the data folder.
                Assert.True(File.Exists(Path.Combine(inst.Donnees, "SE_SOCW.accdb")))
                ' bpeuro.ini, absent, was made with the transmission program beside the suite.
                Dim ini As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(Path.Combine(inst.Programme, "bpeuro.ini"))
                ' The fallback -1 makes the check fail if the ETEBAC key is missing.
                Assert.Equal(Path.Combine(inst.Programme, "Turbo_Teletransmission.exe"), ini.LireINI("GENERAL", "ETEBAC", "-1"))
            End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub Connexion_MauvaisMotDePasseDuProfil_EstRefuseTroisFois_PuisLaSessionSeFerme()
        Installation.SurLeFilDeLInterface(
            Sub()
            ' Profile management on, so FormDemandeMdp checks the profile's password.
            Using inst As New Installation(blnGestionDesProfils:=True)
                ' Cleared, so the final assertion shows the refused login left no current user
                ' behind.
                TurboDLL.General.gstrNomUtilisateurProfilEnCours = ""
                Dim intMessages As Integer
                ' The login form is built here and compared by reference in the callback, so only
                ' this instance gets the wrong password.
                Dim frm As New FormDemandeMdp(False)
                Dim r As New Repondeur(
                    Function(f)
                        If EstMessage(f, intMessages) Then Return True
                        If f Is frm Then
                            ' On every pass the same profile and a wrong password are submitted.
                            ' Returning False keeps the form for the next try, until it closes by
                            ' itself.
                            frm.cboUtilisateurs.EditValue = Installation.PROFIL
                            frm.txtMDP.Text = "Secret43"
                            frm.btnOK.PerformClick()
                            Return False
                        End If
                        Return False
                    End Function)
                Try
                    ' ShowDialog blocks here while the Repondeur answers the form and its
                    ' messages.
                    frm.ShowDialog()
                Finally
                    r.Dispose()
                End Try
                Assert.Null(r.Erreur)
                ' A False Tag means the login was refused.
                Assert.False(CBool(frm.Tag))
                ' Three incorrect-password messages, then a fourth as the session closes.
                Assert.Equal(4, r.Messages.Count)
                Assert.All(r.Messages.Take(3), Sub(m) Assert.Contains("mot de passe est incorrect", m))
                Assert.Equal("", TurboDLL.General.gstrNomUtilisateurProfilEnCours)
            End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub DemarrageAvecConfiguration_OuvreLaFenetrePrincipale_AvecLesSeulsModulesDuNumeroDeSerie()
        Installation.SurLeFilDeLInterface(
            Sub()
            Using inst As New Installation()
                Dim visibles As New Dictionary(Of String, Boolean)
                Dim r As Repondeur = inst.Demarrer(
                    Sub(modules)
                        modules.Virement = True
                        modules.SEPACreditTransfert = True
                        modules.Transmission = True
                    End Sub,
                    Function(f)
                        If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                        If TypeOf f IsNot Mainform Then Return False
                        Dim m As Mainform = DirectCast(f, Mainform)
                        ' Records every group's visibility by name, including the hidden ones that
                        ' the assertions check.
                        For Each g As DevExpress.XtraNavBar.NavBarGroup In m.nbcModulesFrame1.Groups
                            visibles(g.Name) = g.Visible
                        Next
                        ' The user closes the window while the currency rates' job that the start runs is still busy.
                        If Not m.bgwUpdateDevise.IsBusy Then m.bgwUpdateDevise.RunWorkerAsync()
                        m.Close()
                        Return True
                    End Function)
                ' The enabled modules and the companies group show; modules left off stay hidden.
                Assert.True(visibles("nbgVIR"))
                Assert.True(visibles("nbgSCT"))
                Assert.True(visibles("nbgTRANS"))
                Assert.True(visibles("nbgSOC"))
                Assert.False(visibles("nbgPORT"))
                Assert.False(visibles("nbgPREL"))
                Assert.False(visibles("nbgSDD"))
                Assert.False(visibles("nbgREL"))
            End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub BarreDOutil_NouveauDansLeModuleSociete_OuvreLaFicheSociete()
        Installation.SurLeFilDeLInterface(
            Sub()
            Using inst As New Installation()
                Dim fiches As New List(Of String)
                Dim r As Repondeur = inst.Demarrer(
                    Sub(modules) modules.Virement = True,
                    Function(f)
                        If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                        If TypeOf f Is FormSociete Then
                            fiches.Add(f.Text)
                            f.DialogResult = DialogResult.Cancel
                            Return True
                        End If
                        If TypeOf f IsNot Mainform Then Return False
                        ' The user opens the company module (its first node, the companies), then clicks New on the toolbar.
                        Dim m As Mainform = DirectCast(f, Mainform)
                        ' Activating the companies group selects its first node, which the
                        ' assertion on gstrNoeudSelectionne checks before New is clicked.
                        m.nbcModulesFrame1.ActiveGroup = m.nbgSOC
                        Assert.Equal(ListeModule.ModuleSociete.SOC_DOMICILIATION, General.gstrNoeudSelectionne)
                        ' New must open exactly one FormSociete, which the branch above records
                        ' and cancels.
                        Toolbar1.bbiBarreDOutilSocieteSocieteNouveau.Links(0).PerformClick()
                        f.Close()
                        Return True
                    End Function)
                ' One company form, opened once by the single click.
                Assert.Single(fiches)
            End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub PanneauDesModules_ChaqueEcranDeChaqueModuleMontreSaPropreGrille()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' Accounts under these codes are added before the start.
                    inst.AjouterCompte("TPFW", "GTVW", "GTAW", "TRVW", "VIREUR", "VIRINT", "RFT", "SCT", "SDD", "B2B", "SMR")
                    Dim erreurs As New List(Of String)
                    Dim intEcrans As Integer
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            ' Every Boolean property of AccesNumeroSerie is set, so each module
                            ' the serial can enable is on.
                            For Each p As Reflection.PropertyInfo In GetType(AccesNumeroSerie).GetProperties()
                                If p.PropertyType Is GetType(Boolean) Then p.SetValue(modules, True)
                            Next
                        End Sub,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.Yes : Return True
                            ' An exception window is recorded as an error and closed, so the walk
                            ' goes on.
                            If TypeOf f Is FormException Then erreurs.Add(DirectCast(f, FormException).RichTextBoxInfos.Text) : f.Close() : Return True
                            ' Loading and waiting windows are left open for a later pass; any
                            ' other unexpected window counts as an error.
                            If TypeOf f Is FormChargement Then Return False
                            If f.GetType().Name.StartsWith("FormAttente") Then Return False
                            If TypeOf f IsNot Mainform Then erreurs.Add("fenêtre " & f.GetType().Name) : f.Close() : Return True
                            ' The user opens each module, then each screen of its panel: its grid's page shows.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            For Each g As DevExpress.XtraNavBar.NavBarGroup In m.nbcModulesFrame1.Groups
                                If Not g.Visible Then Continue For
                                Try
                                    ' A group that fails on activation is recorded, and its
                                    ' screens are still walked.
                                    m.nbcModulesFrame1.ActiveGroup = g
                                Catch ex As Exception
                                    erreurs.Add(g.Name & " : " & ex.ToString())
                                End Try
                                For Each l As DevExpress.XtraNavBar.NavBarItemLink In g.ItemLinks
                                    If Not l.Item.Visible Then Continue For
                                    Try
                                        m.nbcModulesFrame1.SelectedLink = l
                                        intEcrans += 1
                                        ' Its grid's page, or for a screen without grid its detail's page.
                                        Dim n As ComponentFactory.Krypton.Navigator.KryptonNavigator = If(m.knFrame2.Pages.Cast(Of ComponentFactory.Krypton.Navigator.KryptonPage)().Any(Function(p) p.Name = "kpFrame2_" & General.gstrNoeudSelectionne), m.knFrame2, m.knFrame3)
                                        ' rien marks a navigator with no selected page, which then
                                        ' fails the suffix check.
                                        Dim strPage As String = If(n.SelectedPage Is Nothing, "rien", n.SelectedPage.Name)
                                        If Not strPage.EndsWith("_" & General.gstrNoeudSelectionne) Then erreurs.Add(g.Name & "/" & l.Item.Name & " (" & General.gstrNoeudSelectionne & ") montre " & strPage)
                                    Catch ex As Exception
                                        erreurs.Add(l.Item.Name & " : " & ex.ToString())
                                    End Try
                                Next
                            Next
                            m.Close()
                            Return True
                        End Function)
                    ' On failure, the message lists every error and every message box text.
                    Assert.True(erreurs.Count = 0, String.Join(vbLf, erreurs) & vbLf & String.Join(vbLf, r.Messages))
                    ' More than 90 screens must have been visited, so a panel that shows only a
                    ' few fails.
                    Assert.True(intEcrans > 90, intEcrans & " écrans")
                End Using
            End Sub)
    End Sub

    ''' <summary>One beneficiary or debtor of the company in a module's base, with its bank and account.</summary>
    Private Shared Sub Tiers(ByVal inst As Installation, ByVal strBase As String, ByVal strTable As String, ByVal strId As String, ByVal strPrefixe As String, ByVal strDomiciliation As String, ByVal strNom As String)
        ' Opens the module's Access base through the ACE OLEDB provider and inserts a bank, one
        ' third party named strNom, its account at that bank and its link to company 1.
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, strBase & ".accdb"))
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                ' The literal ids 1 refer to the rows just inserted, which holds only while these
                ' tables start empty.
                For Each strRequete As String In {
                    "INSERT INTO BANQUE (BQE_NOM, BQE_BIC, BQE_CODEPAYS) VALUES ('BANQUE DETAIL', 'BNPAFRPPXXX', 'FR')",
                    "INSERT INTO " & strTable & " (" & strPrefixe & "_CODE, " & strPrefixe & "_RS, " & strPrefixe & "_CODEPAYS) VALUES ('DETAIL', '" & strNom & "', 'FR')",
                    "INSERT INTO DOMICILIATION_" & strTable & " (" & strDomiciliation & "_AGENCE, " & strDomiciliation & "_IBAN, ID_BANQUE, " & strId & ") VALUES ('PARIS', 'FR7630004001230001234567843', 1, 1)",
                    "INSERT INTO SOCIETE_" & strTable & " (" & strId & ", SOC_CODE) VALUES (1, 1)"}
                    cmd.CommandText = strRequete
                    cmd.ExecuteNonQuery()
                Next
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub PanneauDesModules_UneLigneDeLaGrilleMontreSonDetail()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SCT", "SDD", "B2B", "SMR", "RFT")
                    ' One third party per module base, each with its own name, so each screen's
                    ' check can tell its data from another's.
                    Tiers(inst, "SE_SEPA_CT", "BENEFICIAIRE", "ID_BENEF", "BENEF", "DOB", "DETAIL SCT")
                    Tiers(inst, "SE_VIRINTW", "BENEFICIAIRE", "ID_BENEF", "BENEF", "DOB", "DETAIL RFT")
                    Tiers(inst, "SE_SEPA_DD", "DESTINATAIRE", "ID_DEST", "DEST", "DOD", "DETAIL SDD")
                    Tiers(inst, "SE_SEPA_DD_B2B", "DESTINATAIRE", "ID_DEST", "DEST", "DOD", "DETAIL B2B")
                    Tiers(inst, "SE_SMR", "DESTINATAIRE", "ID_DEST", "DEST", "DOD", "DETAIL SMR")
                    Dim erreurs As New List(Of String)
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            modules.SEPACreditTransfert = True : modules.SEPADebitDirect = True : modules.SEPADebitDirectB2b = True
                            modules.SEPAmailRUBIS = True : modules.RFT = True
                        End Sub,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.Yes : Return True
                            If TypeOf f Is FormException Then erreurs.Add(DirectCast(f, FormException).RichTextBoxInfos.Text) : f.Close() : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            ' Each module's screen of its beneficiaries or debtors: the grid's row shows in the detail beside it.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            ' Each tuple holds the module's group, the node of its third parties'
                            ' screen and the name that must appear in its detail.
                            For Each ecran In {Tuple.Create(m.nbgSCT, "SCT2", "DETAIL SCT"), Tuple.Create(m.nbgMT101, "RFT2", "DETAIL RFT"), Tuple.Create(m.nbgSDD, "SDD2", "DETAIL SDD"),
                                               Tuple.Create(m.nbgSDD_B2B, "B2B2", "DETAIL B2B"), Tuple.Create(m.nbgSMR, "SMR2", "DETAIL SMR")}
                                m.nbcModulesFrame1.ActiveGroup = ecran.Item1
                                ' Selects links in order until the selected node is the wanted
                                ' one; if none matches, the last link stays selected.
                                For Each l As DevExpress.XtraNavBar.NavBarItemLink In ecran.Item1.ItemLinks
                                    m.nbcModulesFrame1.SelectedLink = l
                                    If General.gstrNoeudSelectionne = ecran.Item2 Then Exit For
                                Next
                                Dim textes As New List(Of String)
                                ' The lambda reads its own variable, so it walks the page and
                                ' every nested control, collecting each Text.
                                Dim lire As Action(Of Control) = Sub(c)
                                                                     textes.Add(c.Text)
                                                                     For Each e As Control In c.Controls : lire(e) : Next
                                                                 End Sub
                                lire(m.knFrame3.Pages("kpFrame3_" & ecran.Item2))
                                ' On failure, records the node with the non-blank texts found, to
                                ' show what the detail held.
                                If Not textes.Any(Function(t) t.Contains(ecran.Item3)) Then erreurs.Add(ecran.Item2 & " : " & String.Join("|", textes.Where(Function(t) t.Trim() <> "")))
                            Next
                            m.Close()
                            Return True
                        End Function)
                    Assert.True(erreurs.Count = 0, String.Join(vbLf, erreurs) & vbLf & String.Join(vbLf, r.Messages))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub MenuUtilitairesMaintenance_LanceTurboMaintenanceDuDossierDuProgramme()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' TurboMaintenance.exe in the program's folder is the stand-in that records its start.
                    Dim strExe As String = Path.Combine(inst.Programme, "TurboMaintenance.exe")
                    Dim strJournal As String = Path.Combine(inst.Programme, "Turbo_Teletransmission.log")
                    File.Copy(Path.Combine(inst.Programme, "..", "..", "..", "..", "..", "bin", "Turbo_Teletransmission.exe"), strExe, True)
                    File.Delete(strJournal)
                    Try
                        Dim r As Repondeur = inst.Demarrer(
                            Sub(modules) modules.Virement = True,
                            Function(f)
                                ' 6908: the suite closes to start the maintenance: Yes.
                                If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.Yes : Return True
                                If TypeOf f IsNot Mainform Then Return False
                                ' Calls the menu item's handler directly, with Nothing for sender
                                ' and event arguments.
                                SuiteEntreprise.Menu.bbiMainMenuUtilitairesTurboMaintenance_ItemClick(Nothing, Nothing)
                                Return True
                            End Function)
                        ' One message only: the question answered Yes before the maintenance
                        ' starts.
                        Assert.Single(r.Messages)
                        ' Polls for up to 20 s, because the maintenance program starts after the
                        ' suite has closed.
                        Dim fin As DateTime = DateTime.Now.AddSeconds(20)
                        While Not File.Exists(strJournal) AndAlso DateTime.Now < fin
                            Threading.Thread.Sleep(200)
                        End While
                        Assert.True(File.Exists(strJournal))
                    Finally
                        ' Removes the copy and its log even when the test fails.
                        File.Delete(strExe)
                        File.Delete(strJournal)
                    End Try
                End Using
            End Sub)
    End Sub

End Class
