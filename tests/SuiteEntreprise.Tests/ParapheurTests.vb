''' <summary>The signature book (Parapheur) and the Suite Mobile smartphones.</summary>
Public Class ParapheurTests

    ''' <summary>
    ''' Profile name of the second signer. The same literal appears in the SQL that
    ''' RegleDeDoubleSignature inserts into SIGN_PROFIL and SIGN_PANIER, so changing it here alone
    ''' would leave those rows naming a profile the configuration does not have.
    ''' </summary>
    Private Const DIRECTEUR As String = "DIRECTEUR"
    ''' <summary>The matricule of the serial number, which names the suite's key for the smartphone server.</summary>
    Private Const MATRICULE As String = "TEST01"

    ''' <summary>A profile of the install's data folder, with the transfers' and transmission's rights (not administrator).</summary>
    Private Shared Sub AjouterProfil(ByVal inst As Installation, ByVal strNom As String, ByVal strMotDePasse As String)
        ' A profile's boolean rights are stored as the encrypted form of "oui" or "non". Both
        ' words are encrypted once and reused for every flag below.
        Dim oui As String = TurboDLL.General.Crypter("oui")
        Dim non As String = TurboDLL.General.Crypter("non")
        ' ConfigXMLSe is reached through its type, so its profile collection is shared. Reading
        ' the install's file first appends the new profile to the profiles already there. The
        ' assertion stops the test if the file cannot be read, before anything is written back.
        Assert.True(ConfigXMLSe.Deserialize(inst.Config, False))
        ' The password is stored encrypted like the rights, and the AFB and Remises paths point
        ' into the install's own root folder.
        Dim p As New PROFILS With {.NOM = strNom, .PASSWORD = TurboDLL.General.Crypter(strMotDePasse), .CHEMINDONNEES = inst.Donnees,
            .CHEMINAFB = Path.Combine(inst.Racine, "AFB"), .CHEMINREMISES = Path.Combine(inst.Racine, "Remises"), .SOCIETE_DEFAUT = "-1",
            .DROITS_ADMINISTRATEUR = non, .DROITS_MANAGER_RISQUE = non, .INTERDIRE_GESTION_CLIENT = non, .INTERDIRE_HISTORIQUE = non}
        ' Only ACCES_VIR and ACCES_TRANS are set to the encrypted "oui". Every other access flag,
        ' like every rights flag above, gets "non".
        p.AUTORISATIONSCollection.Add(New AUTORISATIONS With {.ACCES_PORT = non, .ACCES_VIR = oui, .ACCES_VIREUR = non, .ACCES_PREL = non, .ACCES_REL = non,
            .ACCES_TRANS = oui, .ACCES_SOC = non, .ACCES_VIRINT = non, .ACCES_OPESWIFT = non, .ACCES_SCT = non, .ACCES_SDD = non})
        ' Serialize writes the whole shared collection back to the install's Config file, so the
        ' new profile is on disk before Demarrer starts the suite.
        ConfigXMLSe.PROFILSCollection.Add(p)
        ConfigXMLSe.Serialize(inst.Config, True)
    End Sub

    ''' <summary>The login of a profile, as the start or the change of profile asks it.</summary>
    Private Shared Sub Connecter(ByVal f As Form, ByVal strProfil As String, ByVal strMotDePasse As String)
        ' DirectCast throws InvalidCastException for any other form, so every caller checks TypeOf
        ' f Is FormDemandeMdp first. The profile is picked by setting the combo's EditValue to its
        ' name, and clicking OK submits the pair.
        Dim frm As FormDemandeMdp = DirectCast(f, FormDemandeMdp)
        frm.cboUtilisateurs.EditValue = strProfil
        frm.txtMDP.Text = strMotDePasse
        frm.btnOK.PerformClick()
    End Sub

    ''' <summary>
    ''' Drives the signing-book settings screen through the UI and opens it again under another
    ''' culture. It then checks what the screens showed and what landed in SE_ETEW: the switch, both
    ''' signers' rights, one service rule and its two-profile basket.
    ''' </summary>
    <Fact>
    Public Sub ParametrageParapheur_DroitsDesProfilsEtRegleDeDoubleSignature_Enregistres()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation(blnGestionDesProfils:=True)
                    inst.AjouterCompte("GTVW")
                    AjouterProfil(inst, DIRECTEUR, "Direction1")
                    Dim strErreur As String = Nothing
                    Dim intRegles As Integer
                    Dim serviceAffiche As String = Nothing
                    ' Starts as True so that, if the first rule attempt never runs, Assert.False
                    ' below fails instead of passing on a default False.
                    Dim blnServiceRefuseEcrit As Boolean = True
                    Dim blnGroupeParapheur As Boolean
                    ' Counts openings of the settings screen. The first opening configures it; the
                    ' second only has to open without error.
                    Dim intOuvertures As Integer
                    Try
                        ' Demarrer takes two delegates: one that sets which modules are enabled,
                        ' and one that answers each form the suite shows. The returned Repondeur
                        ' exposes the message texts, which are checked after the run.
                        Dim r As Repondeur = inst.Demarrer(
                            Sub(modules)
                                modules.Virement = True
                                modules.Transmission = True
                                modules.Parapheur = True
                            End Sub,
                            Function(f)
                                ' Every message box is accepted with OK. Their texts remain
                                ' available through r.Messages, which is how the basket refusal is
                                ' checked below.
                                If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                                ' An error form is answered and its text kept in strErreur. An
                                ' exception anywhere in the run therefore makes
                                ' Assert.Null(strErreur) fail and show the full report.
                                If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormDemandeMdp Then Connecter(f, Installation.PROFIL, Installation.MOT_DE_PASSE) : Return True
                                If TypeOf f Is FormAccueilParamParapheur Then
                                    intOuvertures += 1
                                    ' On the second opening, made under the fr-BE culture, the
                                    ' Services tab is selected so its grid loads the saved rule,
                                    ' and the form closes at once. Getting past this without an
                                    ' error form is what the test checks.
                                    If intOuvertures = 2 Then DirectCast(f, FormAccueilParamParapheur).XtraTabControl1.SelectedTabPageIndex = 1 : f.Close() : Return True
                                    ' The signing book switched on, the accountant and the director given the right to sign,
                                    ' then a new rule on the Services tab.
                                    Dim frm As FormAccueilParamParapheur = DirectCast(f, FormAccueilParamParapheur)
                                    frm.ckeActiverParapheur.Checked = True
                                    ' Each profile row is found by its PROFIL_SE value, focused,
                                    ' and its SIGNATURE cell ticked. These two ticks are where the
                                    ' expected DROITS_S of 1 for both SIGN_PROFIL rows comes from.
                                    For Each strProfil As String In {Installation.PROFIL, DIRECTEUR}
                                        Dim i As Integer = frm.GridViewProfil.LocateByValue("PROFIL_SE", strProfil)
                                        frm.GridViewProfil.FocusedRowHandle = i
                                        frm.GridViewProfil.SetRowCellValue(i, "SIGNATURE", True)
                                    Next
                                    frm.XtraTabControl1.SelectedTabPageIndex = 1
                                    ' Clicking Nouveau opens FormRegleParapheur, handled further
                                    ' down, before the next line runs. Afterwards row 0 of the
                                    ' Services grid is read to capture how the saved rule is
                                    ' displayed.
                                    frm.btnNouveau.PerformClick()
                                    ' Joins six columns of the first row with "|". Calling
                                    ' ToString on each cell means an empty grid or empty cell
                                    ' raises an exception here instead of producing a partial
                                    ' string.
                                    serviceAffiche = String.Join("|", {"SOCIETE", "COMPTE", "OPERATION", "NB_SIGNATAIRES_REQUIS", "MONTANT", "MODE"}.Select(Function(c) frm.GridViewServices.GetRowCellValue(0, c).ToString()))
                                    f.Close()
                                    Return True
                                End If
                                If TypeOf f Is FormRegleParapheur Then
                                    ' The company's account, its domestic transfers, two signatures from 1 000 EUR on, the
                                    ' accountant in the basket: refused (two signers at least), then the director added.
                                    Dim frm As FormRegleParapheur = DirectCast(f, FormRegleParapheur)
                                    ' The same branch handles both attempts of the rule, and
                                    ' intRegles tells them apart. The final assertion that it
                                    ' equals 2 shows the branch ran again after the refusal.
                                    intRegles += 1
                                    If intRegles = 1 Then
                                        frm.lueSociete.EditValue = 1
                                        frm.lueCompte.EditValue = 1
                                        frm.lueOperation.EditValue = "Virements Domestiques"
                                        frm.ckeMontantDoubleSignature.Checked = True
                                        frm.txtMontant.EditValue = 1000
                                        ' Only the accountant goes into the basket on the first
                                        ' attempt. Saving must therefore be refused with the
                                        ' two-signer message that r.Messages is compared against.
                                        frm.LBCPanierProfilsDispo.SelectedValue = Installation.PROFIL
                                        frm.AjouterAuPanier.PerformClick()
                                        frm.btnEnregistrer.PerformClick()
                                        ' Reads SIGN_SERVICE directly from the database right
                                        ' after the refused save. Any row there means the refusal
                                        ' still wrote the service.
                                        blnServiceRefuseEcrit = Lire(inst, "SE_ETEW", "SELECT * FROM SIGN_SERVICE").Rows.Count > 0
                                        Return False
                                    End If
                                    ' On the second pass the form still holds the company,
                                    ' account, operation and 1000 threshold from the first pass.
                                    ' Adding the director brings the basket to two profiles, and
                                    ' the save goes through with those values.
                                    frm.LBCPanierProfilsDispo.SelectedValue = DIRECTEUR
                                    frm.AjouterAuPanier.PerformClick()
                                    frm.btnEnregistrer.PerformClick()
                                    Return True
                                End If
                                ' Any other form that is not the main window is answered by
                                ' returning False.
                                If TypeOf f IsNot Mainform Then Return False
                                Dim m As Mainform = DirectCast(f, Mainform)
                                Try
                                    ' The first click opens the settings screen, which the branch
                                    ' above fills and closes. The module panel's signing-book
                                    ' group is read only afterwards, once the activation has been
                                    ' saved.
                                    m.bbiParametrageParapheur.Links(0).PerformClick()
                                    blnGroupeParapheur = m.nbgPARAPH.Visible
                                    ' The screen opened again on its Services tab on a workstation in Belgian French, whose
                                    ' amounts ("1.000") the grid's French table can't read: the service's row fails, and the
                                    ' service stays.
                                    Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("fr-BE")
                                    m.bbiParametrageParapheur.Links(0).PerformClick()
                                Catch ex As Exception
                                    strErreur = ex.ToString()
                                Finally
                                    ' The culture is restored in Finally, so a failure on the
                                    ' second opening cannot leave fr-BE on this thread for the
                                    ' steps that follow.
                                    Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
                                    ' The main window is closed in every outcome, so Demarrer
                                    ' returns and the assertions below run.
                                    f.Close()
                                End Try
                                Return True
                            End Function)
                        Assert.Null(strErreur)
                        ' Exactly one message is expected: the refusal of a one-profile basket.
                        ' Any other message box during the run would add to this array and fail
                        ' the comparison.
                        Assert.Equal({"Le panier doit contenir au moins deux signataires."}, r.Messages.ToArray())
                        Assert.False(blnServiceRefuseEcrit)
                        Assert.Equal(2, intRegles)
                        Assert.Equal(2, intOuvertures)
                        ' Displayed values of the saved rule: company and account by their labels,
                        ' the operation by its caption, 2 signers, the 1000 threshold and the
                        ' basket mode.
                        Assert.Equal("SOCIETE ESSAI|COMPTE COURANT|Virements Domestiques|2|1000|PANIER", serviceAffiche)
                        ' The signing book now shows in the module panel of the accountant, who may sign.
                        Assert.True(blnGroupeParapheur)

                        Assert.True(CBool(Lire(inst, "SE_ETEW", "SELECT ACTIF FROM PARAPHEUR").Rows(0)(0)))
                        ' Rows are ordered by profile so the comparison does not depend on
                        ' insertion order. Each row is rendered as name|DROITS_S.
                        Assert.Equal({"COMPTA|1", "DIRECTEUR|1"}, Lire(inst, "SE_ETEW", "SELECT PROFIL_SE, DROITS_S FROM SIGN_PROFIL ORDER BY PROFIL_SE").Rows.Cast(Of DataRow).Select(Function(d) d(0).ToString() & "|" & d(1).ToString()).ToArray())
                        Dim service As DataTable = Lire(inst, "SE_ETEW", "SELECT ID_SERVICE, SOC_CODE, DOS_CODE, TYPE_OPERATION, MONTANT, NB_SIGNATAIRES, MODE FROM SIGN_SERVICE")
                        Assert.Equal(1, service.Rows.Count)
                        ' ID_SERVICE is skipped because it is generated. The remaining columns
                        ' show the stored code VIR where the form displayed the operation's
                        ' caption.
                        Assert.Equal({"1", "1", "VIR", "1000", "2", "PANIER"}, service.Rows(0).ItemArray.Skip(1).Select(Function(v) v.ToString()).ToArray())
                        ' The basket query uses the ID read just above, so both profiles are
                        ' checked against the service actually written.
                        Assert.Equal({"COMPTA", "DIRECTEUR"}, Lire(inst, "SE_ETEW", "SELECT PROFIL_SE FROM SIGN_PANIER WHERE ID_SERVICE = " & service.Rows(0)(0).ToString() & " ORDER BY PROFIL_SE").Rows.Cast(Of DataRow).Select(Function(d) d(0).ToString()).ToArray())
                    Finally
                        ' The current profile name is a shared TurboDLL global. Resetting it here
                        ' keeps this run's login from carrying into the tests that follow.
                        TurboDLL.General.gstrNomUtilisateurProfilEnCours = ""
                    End Try
                End Using
            End Sub)
    End Sub

    ''' <summary>Runs statements on a base of the install's data folder.</summary>
    Private Shared Sub Executer(ByVal inst As Installation, ByVal strBase As String, ByVal ParamArray requetes As String())
        ' Each call opens its own ACE connection on the named .accdb in the data folder and runs
        ' the statements in the order given. There is no transaction: if one statement fails, the
        ' exception stops the loop and the earlier ones stay applied.
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, strBase & ".accdb"))
            cnx.Open()
            For Each strRequete As String In requetes
                Using cmd As OleDbCommand = cnx.CreateCommand()
                    cmd.CommandText = strRequete
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    ''' <summary>
    ''' The signing book switched on (unsigned files not sent), the accountant and the director
    ''' allowed to sign without limit, and the rule that Paramétrage > Parapheur saves: the domestic
    ''' transfers of the company's account ask for one signature of the basket, two from 1 000 EUR on.
    ''' </summary>
    Private Shared Sub RegleDeDoubleSignature(ByVal inst As Installation)
        ' The SIGN_PANIER rows name ID_SERVICE 1, which only holds when SIGN_SERVICE has no
        ' earlier rows. 999999999999 is a limit no test amount reaches. The service reads as
        ' threshold 1000, 2 signers, basket mode, which is the rule the first test builds through
        ' the screens.
        Executer(inst, "SE_ETEW", "UPDATE PARAPHEUR SET ACTIF = True, ENVOI_MODE_T = 0",
                 "INSERT INTO SIGN_PROFIL (PROFIL_SE, DROITS_T, DROITS_S, DROITS_V, MONTANT_SIMPLE_SIGNATURE, MONTANT_DOUBLE_SIGNATURE, ADRESSEMAIL) VALUES ('COMPTA', 0, 1, 0, 999999999999, 999999999999, '')",
                 "INSERT INTO SIGN_PROFIL (PROFIL_SE, DROITS_T, DROITS_S, DROITS_V, MONTANT_SIMPLE_SIGNATURE, MONTANT_DOUBLE_SIGNATURE, ADRESSEMAIL) VALUES ('DIRECTEUR', 0, 1, 0, 999999999999, 999999999999, '')",
                 "INSERT INTO SIGN_SERVICE (SOC_CODE, DOS_CODE, TYPE_OPERATION, MONTANT, NB_SIGNATAIRES, MODE) VALUES (1, 1, 'VIR', 1000, 2, 'PANIER')",
                 "INSERT INTO SIGN_PANIER (ID_SERVICE, PROFIL_SE, PLAFOND) VALUES (1, 'COMPTA', 999999999999)",
                 "INSERT INTO SIGN_PANIER (ID_SERVICE, PROFIL_SE, PLAFOND) VALUES (1, 'DIRECTEUR', 999999999999)")
    End Sub

    ''' <summary>A 160-character CFONB record: each text at its place (1-based).</summary>
    Private Shared Function Enregistrement(ByVal ParamArray zones As Object()) As String
        ' Starts from 160 spaces, so every column not set stays blank. Arguments come in pairs of
        ' a 1-based position then its text: Enregistrement(1, "0302", 13, "123456") puts 0302 in
        ' columns 1–4 and 123456 in columns 13–18. A text running past column 160 makes CopyTo
        ' throw, and an odd argument count fails on zones(k + 1).
        Dim c As Char() = New String(" "c, 160).ToCharArray()
        For k As Integer = 0 To zones.Length - 1 Step 2
            CStr(zones(k + 1)).CopyTo(0, c, CInt(zones(k)) - 1, CStr(zones(k + 1)).Length)
        Next
        Return New String(c)
    End Function

    ''' <summary>
    ''' The CFONB 160 transfer remittance that the transfers' module writes in the Remises folder
    ''' from the company's account (Installation.AjouterCompte): two transfers, 1 234,56 EUR.
    ''' </summary>
    Private Shared Function RemiseDeVirements(ByVal inst As Installation) As String
        ' Builds five characters: day and month from "ddMM", then only the last digit of the
        ' two-digit year, since Substring(1) keeps the second character of "yy".
        Dim strDate As String = Date.Today.ToString("ddMM") & Date.Today.ToString("yy").Substring(1)
        ' The file goes into the Remises folder, the same path AjouterProfil sets as
        ' CHEMINREMISES. This full path is what the journal and .SIG checks compare against.
        Dim strFichier As String = Path.Combine(inst.Racine, "Remises", "VIR160.TXT")
        ' One header, two detail records and one total record. Amounts sit at column 103 in cents:
        ' 100000 is 1 000,00 and 23456 is 234,56, and the total holds their sum 123456, which the
        ' screens show as 1234,56. Column 150 of the header carries 30004, the bank code the
        ' diagnostic test's EBICS server is tied to.
        File.WriteAllLines(strFichier, {
            Enregistrement(1, "0302", 13, "123456", 26, strDate, 31, Installation.SOCIETE, 55, "REM0001", 80, "E", 87, "00123", 92, "00012345678", 150, "30004"),
            Enregistrement(1, "0602", 13, "123456", 19, "FACT0001", 31, "DUPONT ET FILS", 55, "BANQUE DUPONT", 87, "00456", 92, "00098765432", 103, "0000000000100000", 119, "FACTURE 1", 150, "30003"),
            Enregistrement(1, "0602", 13, "123456", 19, "FACT0002", 31, "MARTIN SARL", 55, "BANQUE MARTIN", 87, "00789", 92, "00011122233", 103, "0000000000023456", 119, "FACTURE 2", 150, "30002"),
            Enregistrement(1, "0802", 13, "123456", 103, "0000000000123456")})
        Return strFichier
    End Function

    ''' <summary>
    ''' The transmission program, which signs, beside the suite with the configuration (Config.XML)
    ''' as an install has them, and named in RalreRex.ini [GENERAL] ETEBAC; its log's path.
    ''' </summary>
    Private Shared Function ProgrammeDeSignature(ByVal inst As Installation) As String
        ' The program is copied from the bin folder five levels above the install's program
        ' folder, overwriting any earlier copy, and given its own Config.XML next to it.
        Dim strProgramme As String = Path.Combine(inst.Programme, "Turbo_Teletransmission.exe")
        File.Copy(Path.Combine(inst.Programme, "..", "..", "..", "..", "..", "bin", "Turbo_Teletransmission.exe"), strProgramme, True)
        File.Copy(inst.Config, Path.Combine(inst.Programme, "Config.XML"), True)
        Dim strJournal As String = Path.Combine(inst.Programme, "Turbo_Teletransmission.log")
        ' Deleting the old log first means ReadAllLines in the test sees only this run's lines.
        ' File.Delete does nothing when the file is absent.
        File.Delete(strJournal)
        Dim ini As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(Path.Combine(inst.Programme, "RalreRex.ini"))
        ini.EcrireINI("GENERAL", "ETEBAC", strProgramme)
        Return strJournal
    End Function

    ''' <summary>
    ''' Removes the three files ProgrammeDeSignature put in the program folder. It is called from
    ''' Finally, so they are removed even when the test fails; files already gone raise nothing.
    ''' </summary>
    Private Shared Sub RetirerProgrammeDeSignature(ByVal inst As Installation)
        For Each strFichier As String In {"Turbo_Teletransmission.exe", "Turbo_Teletransmission.log", "Config.XML"}
            File.Delete(Path.Combine(inst.Programme, strFichier))
        Next
    End Sub

    ''' <summary>The rows of a grid: the values of the columns given, joined by "|".</summary>
    Private Shared Function Lignes(ByVal gv As DevExpress.XtraGrid.Views.Grid.GridView, ByVal ParamArray colonnes As String()) As String()
        ' Produces one string per grid row, from index 0 to RowCount − 1. Convert.ToString turns
        ' an empty cell into an empty string, which is why an unsigned file reads
        ' "VIR160.TXT|1234,56|" with a trailing separator.
        Return Enumerable.Range(0, gv.RowCount).Select(Function(i) String.Join("|", colonnes.Select(Function(c) Convert.ToString(gv.GetRowCellValue(i, c))))).ToArray()
    End Function

    ''' <summary>
    ''' Signs the remittance as the accountant, twice, then as the director after a change of
    ''' profile. It checks the screens at each step, the transmission program's log, the .SIG file,
    ''' the LOG rows and three previews.
    ''' </summary>
    <Fact>
    Public Sub SignerEtToutSigner_LaRegleAtteinte_LeFichierPasseSigneALaBoiteDEnvoi_HistoriqueEtTickets()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation(blnGestionDesProfils:=True)
                    inst.AjouterCompte("GTVW")
                    AjouterProfil(inst, DIRECTEUR, "Direction1")
                    RegleDeDoubleSignature(inst)
                    Dim strFichier As String = RemiseDeVirements(inst)
                    Dim strJournal As String = ProgrammeDeSignature(inst)
                    Dim strErreur As String = Nothing
                    ' Counts logins. The first, at start-up, is answered as the accountant; every
                    ' later one, raised by the change of profile, is answered as the director.
                    Dim intConnexions As Integer
                    Dim etapes As New List(Of String)
                    Dim apercus As New List(Of String)
                    Try
                        Dim r As Repondeur = inst.Demarrer(
                            Sub(modules)
                                modules.Virement = True
                                modules.Transmission = True
                                modules.Parapheur = True
                            End Sub,
                            Function(f)
                                ' The files are not sent when the suite closes.
                                If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.No : Return True
                                If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormDemandeMdp Then
                                    intConnexions += 1
                                    If intConnexions = 1 Then Connecter(f, Installation.PROFIL, Installation.MOT_DE_PASSE) Else Connecter(f, DIRECTEUR, "Direction1")
                                    Return True
                                End If
                                If TypeOf f Is FormImpressionDevExpress Then
                                    ' Non-breaking and narrow no-break spaces are replaced with
                                    ' plain spaces, so the thousands separator in "1 234,56"
                                    ' compares equal whatever the culture emits.
                                    apercus.Add(DirectCast(f, FormImpressionDevExpress).PrintControl1.DocumentText.Replace(ChrW(160), " ").Replace(ChrW(&H202F), " "))
                                    f.Close()
                                    Return False
                                End If
                                If TypeOf f IsNot Mainform Then Return False
                                Dim m As Mainform = DirectCast(f, Mainform)
                                Dim attente = Sub()
                                                  ' Through the history, so that the waiting files are read again.
                                                  m.nbcModulesFrame1.ActiveGroup = m.nbgPARAPH
                                                  m.nbcModulesFrame1.SelectedLink = m.nbi_ParaphHistorique.Links(0)
                                                  m.nbcModulesFrame1.SelectedLink = m.nbi_ParaphFichiersEnAttente.Links(0)
                                                  ' Each call appends one snapshot of the
                                                  ' waiting-files grid as name|total|signatures done,
                                                  ' so the order of etapes mirrors the order of the
                                                  ' steps below.
                                                  etapes.Add("attente " & String.Join(" / ", Lignes(DataGrid1.gvFrame2ParapheurFichiersEnAttente, "NOM_FICHIER", "MONTANT_TOTAL", "SIGNATURES_EFFECTUEES")))
                                              End Sub
                                Dim boiteDEnvoi = Sub()
                                                      m.nbcModulesFrame1.ActiveGroup = m.nbgTRANS
                                                      m.nbcModulesFrame1.SelectedLink = m.nbi_TransBoiteEnvoi.Links(0)
                                                      ' Records FLUX_SIGNE as shown: 1 while the file
                                                      ' still needs signatures and 0 once the rule is met,
                                                      ' per the expected steps.
                                                      etapes.Add("envoi " & String.Join(" / ", Lignes(DataGrid1.gvFrame2TransmissionBoiteEnvoi, "NOM_FICHIER", "FLUX_SIGNE")))
                                                  End Sub
                                Try
                                    ' The accountant signs the file, twice by mistake: the second is refused.
                                    attente()
                                    ' Each click starts the transmission program with /sign for
                                    ' the file. Its log therefore holds two /sign lines, the first
                                    ' followed by a success and the second by a refusal.
                                    Toolbar1.bbiBarreDOutilParapheurFichiersEnAttenteSigner.Links(0).PerformClick()
                                    Toolbar1.bbiBarreDOutilParapheurFichiersEnAttenteSigner.Links(0).PerformClick()
                                    ' After the accountant's signature, his waiting list is empty,
                                    ' while the send box still shows the file with FLUX_SIGNE 1.
                                    attente()
                                    boiteDEnvoi()
                                    ' The director signs all that waits for him: the rule is met.
                                    m.bbiMainMenuUtilitairesChangementDeProfilUtilisateur.Links(0).PerformClick()
                                    attente()
                                    ' Sign all starts the program once with /msign for the
                                    ' director's profile instead of once per file. The snapshot
                                    ' just before lists the file with COMPTA among the signatures
                                    ' done.
                                    Toolbar1.bbiBarreDOutilParapheurFichiersEnAttenteToutSigner.Links(0).PerformClick()
                                    attente()
                                    boiteDEnvoi()
                                    ' Ticket from the send box. This click and the two print
                                    ' clicks below each open a preview, captured by the
                                    ' FormImpressionDevExpress branch, giving apercus its three
                                    ' entries in this order.
                                    Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiTicketSignature.Links(0).PerformClick()
                                    m.nbcModulesFrame1.ActiveGroup = m.nbgPARAPH
                                    m.nbcModulesFrame1.SelectedLink = m.nbi_ParaphHistorique.Links(0)
                                    ' Keeps only history rows ending in Signature, in the grid's
                                    ' order, which the test expects as DIRECTEUR then COMPTA.
                                    etapes.Add("historique " & String.Join(" / ", Lignes(DataGrid1.gvFrame2ParapheurHistorique, "NOM_PROFIL", "TYPE_ACTION").Where(Function(l) l.EndsWith("Signature"))))
                                    Toolbar1.bbiBarreDOutilParapheurHistoriqueTicketSignature.Links(0).PerformClick()
                                    Toolbar1.bbiBarreDOutilParapheurHistoriqueApercuAvantImpression.Links(0).PerformClick()
                                Catch ex As Exception
                                    strErreur = ex.ToString()
                                Finally
                                    f.Close()
                                End Try
                                Return True
                            End Function)
                        Assert.Null(strErreur)
                        ' The two rounds mirror each other. Before a profile signs, the file lists
                        ' its total and the signatures already made; after it signs, the waiting
                        ' list is empty; the send box shows FLUX_SIGNE 1, then 0.
                        Assert.Equal({"attente VIR160.TXT|1234,56|", "attente ", "envoi VIR160.TXT|1",
                                      "attente VIR160.TXT|1234,56|COMPTA", "attente ", "envoi VIR160.TXT|0",
                                      "historique DIRECTEUR|Signature / COMPTA|Signature"}, etapes.ToArray())
                        ' The transmission program was started to sign for the profile logged in, and refused the
                        ' accountant's second signature.
                        Assert.Equal({"/sign /pathfichier=" & strFichier & " /profils+COMPTA",
                                      "Fichier " & strFichier & " signé par le profil 'COMPTA'",
                                      "/sign /pathfichier=" & strFichier & " /profils+COMPTA",
                                      "Signature refusée : le profil 'COMPTA' ne peut pas signer le fichier " & strFichier,
                                      "/msign /profils+DIRECTEUR",
                                      "Fichier " & strFichier & " signé par le profil 'DIRECTEUR'"}, File.ReadAllLines(strJournal))
                        ' The .SIG file beside the remittance is read line by line, taking the
                        ' first |-field of each. Exactly COMPTA then DIRECTEUR are expected, so
                        ' the refused second attempt must not add a line.
                        Assert.Equal({"COMPTA", "DIRECTEUR"}, File.ReadAllLines(strFichier & ".SIG").Select(Function(l) l.Split("|"c)(0)).ToArray())
                        ' Exactly two SE_LOGW rows with action code 6 are expected for the file
                        ' name.
                        Assert.Equal(2, Lire(inst, "SE_LOGW", "SELECT * FROM LOG WHERE CODE_ACTION = 6 AND FICHIER_ACTION = 'VIR160.TXT'").Rows.Count)

                        ' The tickets of the send box and of the history, then the history's report.
                        Assert.Equal(3, apercus.Count)
                        ' The first two previews are the send-box and history tickets and share
                        ' the issuer, total and amount format. Only the first is checked for the
                        ' signer count; the third is the history report.
                        For Each strTicket As String In apercus.Take(2)
                            Assert.Contains("Ticket de signature", strTicket)
                            Assert.Contains("Société émettrice : SOCIETE ESSAI", strTicket)
                            Assert.Contains("Montant total : 1 234,56 EUR", strTicket)
                        Next
                        Assert.Contains("Nombre de signataire : 2", apercus(0))
                        Assert.Contains("Liste des actions effectuées", apercus(2))
                        Assert.Contains("DIRECTEUR Signature du fichier 'VIR160.TXT'           Signature", apercus(2))
                    Finally
                        TurboDLL.General.gstrNomUtilisateurProfilEnCours = ""
                        ' The copied program and its log are removed after the global profile is
                        ' cleared, whether or not the assertions passed.
                        RetirerProgrammeDeSignature(inst)
                    End Try
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Runs the signing-book diagnostic on a mistyped path and then on the remittance, and compares
    ''' the second report line by line.
    ''' </summary>
    <Fact>
    Public Sub DiagnosticParapheur_FichierInexistantPuisRemiseDeVirements_VerificationsRapportees()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation(blnGestionDesProfils:=True)
                    inst.AjouterCompte("GTVW")
                    ' The signing rule gives the accountant signing rights and a matching service
                    ' for the account's transfers, which two of the expected checks rely on.
                    RegleDeDoubleSignature(inst)
                    ' The bank's EBICS server, on which the accountant has his EBICS profile.
                    Executer(inst, "SE_ETEW", "INSERT INTO SERVEUR (NOM_SERVEUR, TYPE_SERVEUR, CODE_BANQUE) VALUES ('BANQUE ESSAI', 'EBICS', '30004')",
                             "INSERT INTO SERV_EBICS (ID_SERVEUR, URL, HOSTID) VALUES (1, 'https://127.0.0.1/ebics', 'ESSAI')",
                             "INSERT INTO SERV_EBICS_PROFIL (ID_SERVEUR, NOM_PROFIL_SE, NOM_PROFIL_EBICS) VALUES (1, '" & Installation.PROFIL & "', 'COMPTA')")
                    ' The remittance header carries bank code 30004 at column 150, the CODE_BANQUE
                    ' of the server inserted above. That match is what the server/operation check
                    ' reports as one server found.
                    Dim strFichier As String = RemiseDeVirements(inst)
                    Dim strErreur As String = Nothing
                    Dim rapports As New List(Of String)
                    Try
                        inst.Demarrer(
                            Sub(modules)
                                modules.Virement = True
                                modules.Transmission = True
                                modules.Parapheur = True
                            End Sub,
                            Function(f)
                                If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.No : Return True
                                If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormDemandeMdp Then Connecter(f, Installation.PROFIL, Installation.MOT_DE_PASSE) : Return True
                                If TypeOf f Is FormDiagnosticParapheur Then
                                    Dim frm As FormDiagnosticParapheur = DirectCast(f, FormDiagnosticParapheur)
                                    ' A path mistyped first, then the remittance.
                                    For Each strChemin As String In {strFichier & ".ABSENT", strFichier}
                                        frm.teFilePath.Text = strChemin
                                        frm.spDiagnostic.PerformClick()
                                        rapports.Add(frm.meDiagnostic.Text)
                                    Next
                                    f.Close()
                                    Return True
                                End If
                                If TypeOf f IsNot Mainform Then Return False
                                Try
                                    ' Opening the diagnostic from the menu shows
                                    ' FormDiagnosticParapheur, answered above. The main window is
                                    ' then closed in every case.
                                    DirectCast(f, Mainform).bbiMainMenuUtilitairesDiagnosticParapheur.Links(0).PerformClick()
                                Catch ex As Exception
                                    strErreur = ex.ToString()
                                Finally
                                    f.Close()
                                End Try
                                Return True
                            End Function)
                    Finally
                        ' The assertions come after this Finally, so the global profile is reset
                        ' even when the run itself throws.
                        TurboDLL.General.gstrNomUtilisateurProfilEnCours = ""
                    End Try
                    Assert.Null(strErreur)
                    Assert.Equal(2, rapports.Count)
                    Assert.Contains("Vérification de l'existence du fichier ..." & vbCrLf & "Le fichier n'existe pas.", rapports(0))
                    ' The second report is split on CRLF with blank lines dropped, so it is
                    ' compared as a flat list of check headers and their results in order.
                    Assert.EndsWith("Il y a au moins une erreur bloquante. Ce flux ne peut pas être signé", rapports(0))
                    ' Each check of the remittance passes: the accountant signs, the rule of the account's transfers
                    ' holds him, and the server of the account's bank (30004) knows him.
                    Assert.Equal({"Vérification de l'existence du fichier ...", "OK", "Vérification de l'analyse du fichier ...", "OK",
                                  "Vérification de l'état de signataire du profil ...", "OK", "Vérification du flux ...", "OK",
                                  "Vérification de l'existence d'un service adéquat ...", "Profil OK", "OK",
                                  "Vérification de l'existence d'une association Serveur/Opération adéquate ...",
                                  "Il y a 1 serveur associé au code banque '30004' référençant ce profil", "OK", "Le flux peut être signé"},
                                 rapports(1).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The smartphone server stand-in on 127.0.0.1, named in bpeuro.ini [TSS] Adresse; it knows the
    ''' suite by its serial's matricule and certificate, whose key is in the data folder (Keys\TSS),
    ''' and the suite holds the server's public key (AUTH_SEV2.CLE_TSS), as the bank hands them.
    ''' </summary>
    Private Shared Function ServeurSmartphones(ByVal inst As Installation) As ServeurTSS.ServeurTSS
        ' Port 0 lets the system pick a free loopback port. The listener runs only long enough to
        ' learn that number, which the server is then started on.
        Dim ecoute As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        ecoute.Start()
        Dim intPort As Integer = CType(ecoute.LocalEndpoint, Net.IPEndPoint).Port
        ecoute.Stop()
        Dim serveur As New ServeurTSS.ServeurTSS(Path.Combine(inst.Racine, "ServeurTSS"), intPort)
        serveur.Demarrer()
        ' bpeuro.ini is written into the program folder with both TSS entries set to the server's
        ' URL, replacing any earlier file.
        File.WriteAllLines(Path.Combine(inst.Programme, "bpeuro.ini"), {"[TSS]", "Adresse=" & serveur.Url, "AdresseAdmin=" & serveur.Url})
        Dim strCle As String = Path.Combine(inst.Donnees, "Keys", "TSS", MATRICULE & ".p12")
        Directory.CreateDirectory(Path.GetDirectoryName(strCle))
        ' The folder is created first. File.Copy is called without overwrite, so it throws if the
        ' key is already in Keys\TSS.
        File.Copy(Path.Combine(inst.Programme, "Donnees", MATRICULE & ".p12"), strCle)
        ' The certificate is loaded from the copied key with the matricule as its password and
        ' registered on the server under the same matricule.
        serveur.EnregistrerSuite(MATRICULE, New Security.Cryptography.X509Certificates.X509Certificate2(strCle, MATRICULE))
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_TSS.accdb"))
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                ' ACTIF False leaves the suite for the screen to activate. The server's public key
                ' goes in as the single positional ? parameter; OleDb ignores the @p0 name.
                cmd.CommandText = "INSERT INTO AUTH_SEV2 (ACTIF, NB_ECR_REL_MAX, NB_OPE_REM_MAX, CLE_TSS) VALUES (False, 10, 10, ?)"
                cmd.Parameters.AddWithValue("@p0", serveur.ClePublique)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Return serveur
    End Function

    ''' <summary>
    ''' Walks the smartphone settings screen through activation, adding the accountant's phone and a
    ''' validation rule. It checks the screen states, the requests the server received and the
    ''' SE_TSS tables.
    ''' </summary>
    <Fact>
    Public Sub SuiteMobile_SuiteActiveeSmartphoneAssocieEtRegleDeValidation_Enregistres()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("GTVW")
                    Dim serveur As ServeurTSS.ServeurTSS = ServeurSmartphones(inst)
                    Dim strErreur As String = Nothing
                    Dim intRegles As Integer
                    Dim etapes As New List(Of String)
                    Try
                        Dim r As Repondeur = inst.Demarrer(
                            Sub(modules)
                                modules.Virement = True
                                modules.Transmission = True
                                modules.TSS = True
                                modules.Matricule = MATRICULE
                            End Sub,
                            Function(f)
                                If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormNomEquipement Then
                                    ' Adding a smartphone asks for a device name. This text
                                    ' becomes the COMMENTAIRE shown in the grid and stored in
                                    ' SMARTPHONES.
                                    DirectCast(f, FormNomEquipement).TextEditNom.Text = "TELEPHONE COMPTA"
                                    DirectCast(f, FormNomEquipement).btnValider.PerformClick()
                                    Return True
                                End If
                                If TypeOf f Is FormGestionSmartphone Then
                                    Dim frm As FormGestionSmartphone = DirectCast(f, FormGestionSmartphone)
                                    ' The form read the serial number again, whose check opens nothing for the test's: what a
                                    ' serial with the Suite Mobile would have set.
                                    AccesModule.NumeroSerie.TSS = True
                                    AccesModule.NumeroSerie.Matricule = MATRICULE
                                    TurboDLL.TSS.gstrCurrentCertificatePath = Path.Combine(inst.Donnees, "Keys", "TSS", MATRICULE & ".p12")
                                    ' Button states are recorded before and after ticking the
                                    ' activation box: both off at opening, and the activation
                                    ' button on once the box is ticked.
                                    etapes.Add("ouverture " & frm.SimpleButtonActiverSuite.Enabled & " " & frm.SimpleButtonAdd.Enabled)
                                    frm.ckeActiverSuite.Checked = True
                                    etapes.Add("activer " & frm.SimpleButtonActiverSuite.Enabled)
                                    ' After activation, the suite id label is expected to show the
                                    ' matricule, Add to be enabled, and the info label to be empty
                                    ' (the trailing space in the expected step).
                                    frm.SimpleButtonActiverSuite.PerformClick()
                                    etapes.Add("activee " & frm.lblIdSuite_Value.Text & " " & frm.SimpleButtonAdd.Enabled & " " & frm.LabelControlInfoActivation.Text)
                                    ' LocateByValue returns the accountant's row handle. The
                                    ' expected "profil 0 1" means row 0 of a single row, and
                                    ' focusing it decides whose phone Add registers.
                                    Dim i As Integer = frm.GridViewProfil.LocateByValue("PROFIL_SE", Installation.PROFIL)
                                    etapes.Add("profil " & i & " " & frm.GridViewProfil.RowCount)
                                    frm.GridViewProfil.FocusedRowHandle = i
                                    frm.SimpleButtonAdd.PerformClick()
                                    ' Records each phone row's profile, one-time code and name as
                                    ' display texts. The code is compared afterwards with the OTP
                                    ' read back from SMARTPHONES.
                                    etapes.Add("smartphones " & String.Join(" / ", Enumerable.Range(0, frm.GridViewSmartphone.RowCount).Select(Function(k) frm.GridViewSmartphone.GetRowCellDisplayText(k, "PROFIL_SE") & "|" & frm.GridViewSmartphone.GetRowCellDisplayText(k, "OTP") & "|" & frm.GridViewSmartphone.GetRowCellDisplayText(k, "COMMENTAIRE"))))
                                    ' The accountant validates the files; then a rule on the Services tab.
                                    frm.GridViewProfil.SetRowCellValue(i, "VALIDATION", True)
                                    frm.XtraTabControl.SelectedTabPage = frm.XtraTabPageService
                                    ' Nouveau runs the FormRegleSmartphone branch below.
                                    ' Afterwards every column of the Services grid is dumped as
                                    ' FieldName=text, so a new or renamed column changes the
                                    ' expected string.
                                    frm.btnNouveau.PerformClick()
                                    etapes.Add("regles " & String.Join(" / ", Enumerable.Range(0, frm.GridViewServices.RowCount).Select(Function(k) String.Join("|", frm.GridViewServices.Columns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn).Select(Function(c) c.FieldName & "=" & frm.GridViewServices.GetRowCellDisplayText(k, c))))))
                                    ' Validating the screen saves the VALIDATION tick given to the
                                    ' accountant, which is read back from VALID_PROFIL later.
                                    frm.btnValider.PerformClick()
                                    Return True
                                End If
                                If TypeOf f Is FormRegleSmartphone Then
                                    ' Saved first without a validator: refused; then with the accountant.
                                    Dim frm As FormRegleSmartphone = DirectCast(f, FormRegleSmartphone)
                                    intRegles += 1
                                    ' The first pass sets only company and account. Saving with no
                                    ' validator is refused, and the VALID_SERVICE row count
                                    ' recorded here must be 0.
                                    If intRegles = 1 Then
                                        frm.lueSociete.EditValue = 1
                                        frm.lueCompte.EditValue = 1
                                        frm.btnEnregistrer.PerformClick()
                                        etapes.Add("regle refusee " & Lire(inst, "SE_TSS", "SELECT * FROM VALID_SERVICE").Rows.Count)
                                        Return False
                                    End If
                                    ' The second pass adds the accountant as validator and saves.
                                    ' This gives one VALID_SERVICE row and one VALID_VALIDEUR row
                                    ' linking service 1 to COMPTA.
                                    frm.ListProfilsDispo.SelectedItem = Installation.PROFIL
                                    frm.AjouterAuPanier.PerformClick()
                                    frm.btnEnregistrer.PerformClick()
                                    Return True
                                End If
                                If TypeOf f IsNot Mainform Then Return False
                                Dim m As Mainform = DirectCast(f, Mainform)
                                Try
                                    m.bbiParametrageSmartphones.Links(0).PerformClick()
                                Catch ex As Exception
                                    strErreur = ex.ToString()
                                Finally
                                    f.Close()
                                End Try
                                Return True
                            End Function)
                        Assert.Null(strErreur)
                        ' The suite enrolled on the server under its matricule, the accountant's smartphone waits for its
                        ' one-time code, a rule without a validator refused, then saved with the accountant.
                        Assert.Equal({"USERS"}, serveur.Etat.Recus.Select(Function(x) x.Type).ToArray())
                        Dim suite As DataRow = Lire(inst, "SE_TSS", "SELECT ID_SUITE, ACTIF FROM AUTH_SEV2").Rows(0)
                        Assert.Equal(MATRICULE, suite("ID_SUITE").ToString())
                        Assert.True(CBool(suite("ACTIF")))
                        ' Single throws unless exactly one phone row exists. The OTP is not fixed
                        ' in advance, so it is matched against nine digits and then reused in the
                        ' expected steps.
                        Dim smartphone As DataRow = Lire(inst, "SE_TSS", "SELECT PROFIL_SE, STATE, OTP, COMMENTAIRE FROM SMARTPHONES").Rows.Cast(Of DataRow).Single()
                        Assert.Matches("^[0-9]{9}$", smartphone("OTP").ToString())
                        Assert.Equal({"ouverture False False", "activer True", "activee " & MATRICULE & " True ", "profil 0 1",
                                      "smartphones COMPTA|" & smartphone("OTP").ToString() & "|TELEPHONE COMPTA", "regle refusee 0",
                                      "regles SOC_NOM=SOCIETE ESSAI|DOS_INTITULE=COMPTE COURANT|LIBELLE=Toutes Opérations|MONTANT=0 €"}, etapes.ToArray())
                        Assert.Equal("COMPTA|WAITING|TELEPHONE COMPTA", smartphone("PROFIL_SE").ToString() & "|" & smartphone("STATE").ToString() & "|" & smartphone("COMMENTAIRE").ToString())
                        Assert.Equal({"Veuillez ajouter au moins un valideur à la règle."}, r.Messages.ToArray())
                        Assert.True(CBool(Lire(inst, "SE_TSS", "SELECT VALIDATION FROM VALID_PROFIL WHERE PROFIL_SE = 'COMPTA'").Rows(0)(0)))
                        Assert.Equal({"1", "1", "1", "0", "0"}, Lire(inst, "SE_TSS", "SELECT * FROM VALID_SERVICE").Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(v) v.ToString()).ToArray())
                        Assert.Equal({"1", "COMPTA"}, Lire(inst, "SE_TSS", "SELECT * FROM VALID_VALIDEUR").Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(v) v.ToString()).ToArray())
                    Finally
                        ' The server is stopped in Finally, so it stops even when the run or the
                        ' assertions fail.
                        serveur.Arreter()
                    End Try
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A profile whose name holds an apostrophe is stored in VALID_PROFIL, with the quote doubled
    ''' in the SQL literal. The screen must still open and list it next to the accountant.
    ''' </summary>
    <Fact>
    Public Sub SuiteMobile_ProfilAuNomAvecApostrophe_LEcranSOuvreSurSesProfils()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Dim serveur As ServeurTSS.ServeurTSS = ServeurSmartphones(inst)
                    ' A profile whose name holds an apostrophe, already in the smartphone settings.
                    Executer(inst, "SE_TSS", "INSERT INTO VALID_PROFIL (PROFIL_SE, VALIDATION, RELEVE) VALUES ('D''ARTAGNAN', False, False)")
                    Dim strErreur As String = Nothing
                    Dim profils As New List(Of String)
                    Try
                        inst.Demarrer(
                            Sub(modules)
                                modules.Transmission = True
                                modules.TSS = True
                                modules.Matricule = MATRICULE
                            End Sub,
                            Function(f)
                                If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormGestionSmartphone Then
                                    Dim frm As FormGestionSmartphone = DirectCast(f, FormGestionSmartphone)
                                    ' Collects the display texts of all profile rows, then leaves
                                    ' the screen with Annuler so nothing is saved.
                                    For k As Integer = 0 To frm.GridViewProfil.RowCount - 1
                                        profils.Add(frm.GridViewProfil.GetRowCellDisplayText(k, "PROFIL_SE"))
                                    Next
                                    frm.btnAnnuler.PerformClick()
                                    Return True
                                End If
                                If TypeOf f IsNot Mainform Then Return False
                                Try
                                    DirectCast(f, Mainform).bbiParametrageSmartphones.Links(0).PerformClick()
                                Catch ex As Exception
                                    strErreur = ex.ToString()
                                Finally
                                    f.Close()
                                End Try
                                Return True
                            End Function)
                    Finally
                        serveur.Arreter()
                    End Try
                    Assert.Null(strErreur)
                    ' Sorted before comparing, so the grid's row order does not matter.
                    Assert.Equal({"COMPTA", "D'ARTAGNAN"}, profils.OrderBy(Function(x) x).ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' What the smartphone link TSSLinker (which the suite starts, TSS.LancementTSS_Linker) does for a
    ''' synchronisation once past its serial gates, as its Main: the suite's id and key, its
    ''' smartphones from the server, then the files waiting for validation sent and the validations
    ''' received. TSSLinker is read from the install folder (bin/), not put beside the suite, which
    ''' would start it.
    ''' </summary>
    Private Shared Sub Synchroniser(ByVal inst As Installation)
        ' These calls fill shared TurboDLL.TSS fields that persist after the method returns. That
        ' is why the calling test clears gstrId and gstrCurrentCertificatePath in its Finally.
        TurboDLL.TSS.gstrProfilsXMLForRequete = TurboDLL.TSS.GetProfilWithSmartphoneForRequest()
        TurboDLL.TSS.gstrId = TurboDLL.TSS.RecupererID()
        TurboDLL.TSS.gstrCurrentCertificatePath = Path.Combine(inst.Donnees, "Keys", "TSS", MATRICULE & ".p12")
        TSSLinker.General.RecupererParametrageSuite()
        ' Each step is asserted, so a failed synchronisation stops the test at that step instead
        ' of later at the screens.
        Assert.True(TurboDLL.TSS.SynchronisationVALNOTRA())
        TurboDLL.TSS.ghtSmartList = TurboDLL.TSS.Valnotra.GetAllMiniSmart()
        Dim lstOrderId As New List(Of TurboDLL.TSS.Order_Id)
        Dim lstValidations As New List(Of TurboDLL.TSS.Tss_Xml)
        ' The same two list instances are passed to both calls, linking what is retrieved to what
        ' UpdateFluxAValider applies.
        Assert.True(TSSLinker.General.RecuperationFluxEtValidation(lstOrderId, lstValidations))
        Assert.True(TSSLinker.General.UpdateFluxAValider(lstOrderId, lstValidations))
    End Sub

    ''' <summary>
    ''' Sends the remittance to the accountant's phone over two synchronisations, with the server
    ''' recording an acceptance in between. It checks the file moves from waiting for validation to
    ''' validated.
    ''' </summary>
    <Fact>
    Public Sub SuiteMobile_FichierEnvoyeAuxSmartphones_LaValidationRevientEtValideLeFichier()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation(blnGestionDesProfils:=True)
                    inst.AjouterCompte("GTVW")
                    RegleDeDoubleSignature(inst)
                    Dim strFichier As String = RemiseDeVirements(inst)
                    Dim serveur As ServeurTSS.ServeurTSS = ServeurSmartphones(inst)
                    ' The suite enrolled, the accountant's smartphone S1 in service on both sides, and a rule:
                    ' the accountant validates every file of the company's account.
                    Executer(inst, "SE_TSS", "UPDATE AUTH_SEV2 SET ID_SUITE = '" & MATRICULE & "', ACTIF = True",
                             "INSERT INTO SMARTPHONES (ID_TSS, PROFIL_SE, STATE, COMMENTAIRE, CAPABLE_ZIP) VALUES ('S1', 'COMPTA', 'OK', 'TELEPHONE COMPTA', False)",
                             "INSERT INTO VALID_PROFIL (PROFIL_SE, VALIDATION, RELEVE) VALUES ('COMPTA', True, False)",
                             "INSERT INTO VALID_SERVICE (SOC_CODE, DOS_CODE, TYPE_OPERATION, MONTANT) VALUES (1, 1, '0', 0)",
                             "INSERT INTO VALID_VALIDEUR (ID_SERVICE, PROFIL_SE) VALUES (1, 'COMPTA')")
                    ' The server side of phone S1 mirrors the SMARTPHONES row inserted above: same
                    ' id, same suite and same profile.
                    serveur.AjouterSmartphone(New ServeurTSS.SmartphoneServeur With {.Id = "S1", .IdSuite = MATRICULE, .Profil = Installation.PROFIL})
                    Dim strLinker As String = Path.GetFullPath(Path.Combine(inst.Programme, "..", "..", "..", "..", "..", "bin", "TSSLinker.exe"))
                    ' The runtime calls this handler only for assemblies it cannot find. For
                    ' TSSLinker it loads the executable from the bin folder; for any other name it
                    ' returns Nothing, leaving that resolution unchanged.
                    Dim chargerLinker As ResolveEventHandler = Function(s, e) If(New Reflection.AssemblyName(e.Name).Name = "TSSLinker", Reflection.Assembly.LoadFrom(strLinker), Nothing)
                    ' The handler must be in place before Synchroniser first calls into
                    ' TSSLinker.General. It is removed in Finally so it does not outlive this
                    ' test.
                    AddHandler AppDomain.CurrentDomain.AssemblyResolve, chargerLinker
                    Dim strErreur As String = Nothing
                    Dim etapes As New List(Of String)
                    Try
                        inst.Demarrer(
                            Sub(modules)
                                modules.Virement = True
                                modules.Transmission = True
                                modules.Parapheur = True
                                modules.TSS = True
                                modules.Matricule = MATRICULE
                            End Sub,
                            Function(f)
                                If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.No : Return True
                                If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormDemandeMdp Then Connecter(f, Installation.PROFIL, Installation.MOT_DE_PASSE) : Return True
                                If TypeOf f IsNot Mainform Then Return False
                                Dim m As Mainform = DirectCast(f, Mainform)
                                Dim attente = Sub()
                                                  m.nbcModulesFrame1.ActiveGroup = m.nbgPARAPH
                                                  m.nbcModulesFrame1.SelectedLink = m.nbi_ParaphHistorique.Links(0)
                                                  m.nbcModulesFrame1.SelectedLink = m.nbi_ParaphFichiersEnAttente.Links(0)
                                                  ' Each snapshot records the waiting files with their
                                                  ' FLUX_VALIDE value, followed by the state label of
                                                  ' the details pane.
                                                  etapes.Add("attente " & String.Join(" / ", Lignes(DataGrid1.gvFrame2ParapheurFichiersEnAttente, "NOM_FICHIER", "FLUX_VALIDE")) & " " & Details.lblFrame3ParapheurFichiersEnAttenteEtatDuFlux2.Text)
                                              End Sub
                                Try
                                    attente()
                                    ' TSSLinker sends the file to the smartphone; the smartphone validates it on the server.
                                    Synchroniser(inst)
                                    ' Single throws unless the first synchronisation left exactly
                                    ' one order on the server. Its hash ties the acceptance from
                                    ' phone S1 to that order.
                                    serveur.AjouterValidation(New ServeurTSS.ValidationServeur With {.IdSuite = MATRICULE, .IdValnotra = "S1", .Hashes = serveur.Etat.Ordres.Single().Hash, .Action = "ACCEPTED"})
                                    ' The next synchronisation brings the validation back.
                                    Synchroniser(inst)
                                    ' NOUVELLE_VALIDATION is read before and after the send box is
                                    ' shown, so the snapshots show that opening the send box is
                                    ' what clears it.
                                    etapes.Add("nouvelle validation " & Lire(inst, "SE_TSS", "SELECT NOUVELLE_VALIDATION FROM AUTH_SEV2").Rows(0)(0).ToString())
                                    m.nbcModulesFrame1.ActiveGroup = m.nbgTRANS
                                    m.nbcModulesFrame1.SelectedLink = m.nbi_TransBoiteEnvoi.Links(0)
                                    etapes.Add("envoi " & String.Join(" / ", Lignes(DataGrid1.gvFrame2TransmissionBoiteEnvoi, "NOM_FICHIER", "FLUX_SIGNE", "FLUX_VALIDE")))
                                    etapes.Add("nouvelle validation " & Lire(inst, "SE_TSS", "SELECT NOUVELLE_VALIDATION FROM AUTH_SEV2").Rows(0)(0).ToString())
                                    attente()
                                Catch ex As Exception
                                    strErreur = ex.ToString()
                                Finally
                                    f.Close()
                                End Try
                                Return True
                            End Function)
                    Finally
                        ' Undoes every shared change made by the test: the resolve handler, the
                        ' TSS globals, the current profile and the running server.
                        RemoveHandler AppDomain.CurrentDomain.AssemblyResolve, chargerLinker
                        TurboDLL.TSS.gstrId = Nothing : TurboDLL.TSS.gstrCurrentCertificatePath = Nothing
                        TurboDLL.General.gstrNomUtilisateurProfilEnCours = ""
                        serveur.Arreter()
                    End Try
                    Assert.Null(strErreur)
                    ' The file went to the smartphone (USERS_ORDER) and its validation was acknowledged to the server.
                    Assert.Equal({"USERS", "USERS", "USERS_ORDER", "USERS", "USERS", "USERS_ACK"}, serveur.Etat.Recus.Select(Function(x) x.Type).ToArray())
                    Assert.Equal("ACCEPTED", serveur.Etat.Ordres.Single().Action)
                    ' SYNC_FILE_TSS must hold a single row for the file, with its full path, the
                    ' ACCEPTED state and S1 as actor.
                    Assert.Equal({strFichier, "ACCEPTED", "S1"}, Lire(inst, "SE_TSS", "SELECT NOM_FICHIER, ETAT, ACTEUR FROM SYNC_FILE_TSS").Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(v) v.ToString()).ToArray())
                    ' In the suite: waiting for validation (2), then validated (0) in the send box, still to be
                    ' signed (FLUX_SIGNE 1), and in the signature book with its validator; the mark of new
                    ' validations is taken off once the send box shows them.
                    Assert.Equal({"attente VIR160.TXT|2 Flux en attente de validation", "nouvelle validation True", "envoi VIR160.TXT|1|0", "nouvelle validation False"}, etapes.Take(4).ToArray())
                    ' The last snapshot is matched by pattern because its state label includes
                    ' when the validation happened.
                    Assert.Matches("^attente VIR160\.TXT\|0 Flux validé par COMPTA le \d\d/\d\d/\d{4} à \d\d:\d\d$", etapes(4))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Fills a DataTable from the query on the named .accdb in the data folder; the query text runs
    ''' as given. An empty result gives a table with no rows, which callers reading Rows(0) turn
    ''' into an exception.
    ''' </summary>
    Private Shared Function Lire(ByVal inst As Installation, ByVal strBase As String, ByVal strRequete As String) As DataTable
        Dim dt As New DataTable
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, strBase & ".accdb"))
            cnx.Open()
            Using da As New OleDbDataAdapter(strRequete, cnx)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

End Class
