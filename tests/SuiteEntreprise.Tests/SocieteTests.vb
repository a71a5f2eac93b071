''' <summary>
''' The company module (companies, bank, currency and free accounts, their reports), the conversion
''' of the companies into beneficiaries and the currency rates, through the main window.
''' </summary>
Public Class SocieteTests

    ''' <summary>
    ''' Bank code, branch code and account number of the seeded accounts. The tests also compare
    ''' stored columns and preview text against them, and they are the same digits as inside the
    ''' IBAN FR76 3000 4001 2300 0123 4567 843 that the forms are given.
    ''' </summary>
    Private Const CB As String = "30004"
    Private Const CG As String = "00123"
    Private Const COMPTE As String = "00012345678"

    ''' <summary>The ECB daily file of the test (made-up rates of one day): units of currency for one euro.</summary>
    Private Const FICHIER_BCE As String = "<?xml version=""1.0"" encoding=""UTF-8""?>" & vbLf &
        "<gesmes:Envelope xmlns:gesmes=""http://www.gesmes.org/xml/2002-08-01"" xmlns=""http://www.ecb.int/vocabulary/2002-08-01/eurofxref"">" & vbLf &
        "<gesmes:subject>Reference rates</gesmes:subject>" & vbLf &
        "<gesmes:Sender><gesmes:name>European Central Bank</gesmes:name></gesmes:Sender>" & vbLf &
        "<Cube><Cube time='2026-03-02'><Cube currency='USD' rate='1.25'/><Cube currency='GBP' rate='0.8'/></Cube></Cube>" & vbLf &
        "</gesmes:Envelope>"

    ''' <summary>
    ''' Opens a connection to one Access file of the installation's data folder, named by strBase.
    ''' The connection is returned already open, and the caller owns it and disposes it, as Executer
    ''' and Lire do with Using.
    ''' </summary>
    Private Shared Function Connexion(ByVal inst As Installation, ByVal strBase As String) As OleDbConnection
        ' The ACE OLE DB provider reads the .accdb files. Path.Combine puts the base's name under
        ' inst.Donnees, so each test works on the copy of the bases held by its own Installation.
        Dim cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, strBase))
        cnx.Open()
        Return cnx
    End Function

    ''' <summary>
    ''' Runs the statements in the order given, on one connection opened once. A later statement can
    ''' therefore read what an earlier one wrote, as the INSERT ... SELECT from InsererCompte needs
    ''' when a company is inserted just before it. The first statement that throws stops the rest.
    ''' </summary>
    Private Shared Sub Executer(ByVal inst As Installation, ByVal strBase As String, ByVal ParamArray strRequetes As String())
        Using cnx As OleDbConnection = Connexion(inst, strBase)
            For Each strRequete As String In strRequetes
                Using cmd As OleDbCommand = cnx.CreateCommand()
                    cmd.CommandText = strRequete
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Fills a new table from one SELECT and then disposes the connection and adapter. The table
    ''' that is returned keeps its rows after that. Callers index Rows(0) directly, which throws
    ''' when the query finds nothing, and that fails the test.
    ''' </summary>
    Private Shared Function Lire(ByVal inst As Installation, ByVal strBase As String, ByVal strRequete As String) As DataTable
        Dim dt As New DataTable
        Using cnx As OleDbConnection = Connexion(inst, strBase), da As New OleDbDataAdapter(strRequete, cnx)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    ''' <summary>A bank account of the company in euros, with its RIB (DOS_TYPE 2).</summary>
    Private Shared Function InsererCompte(ByVal strSociete As String, ByVal strIntitule As String) As String
        ' INSERT ... SELECT takes SOC_CODE from the company found by name, so one account row is
        ' written for each company of that name and none when no company matches. The RIB key
        ' comes from GeneralControlerRib over the bank, branch and account digits with "00"
        ' appended. For the constants above, the preview test expects 43, the same key that sits
        ' at the end of the IBAN typed in the forms.
        Return "INSERT INTO DOMICILIATION_SOCIETE (SOC_CODE, DOS_TYPE, DOS_INTITULE, DOS_BANQUE, DOS_AGENCE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_DEVISE, DOS_CODEPAYS, DOS_NBDECIMALE) " &
            "SELECT SOC_CODE, '2', '" & strIntitule & "', 'BANQUE ESSAI', 'PARIS BASTILLE', '" & CB & "', '" & CG & "', '" & COMPTE & "', '" & TurboDLL.General.GeneralControlerRib(CB & CG & COMPTE & "00") & "', 'EUR', 'FR', 2 FROM SOCIETE WHERE SOC_NOM = '" & strSociete & "'"
    End Function

    ''' <summary>The text of the report that the print preview shows.</summary>
    <Fact>
    Public Sub NouvelleSociete_PuisNouveauCompteBancaire_EnregistrentSocieteEtDomiciliation()
        ' Creates one company through its form, then one SEPA transfer account for it through the
        ' account form. It checks both rows, including bank codes and a key that are never typed
        ' but come from the IBAN.
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' Counts how many times each form is shown. Both counts must end at 1, which
                    ' proves that each New click opened its form exactly once.
                    Dim intSocietes, intComptes As Integer
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            ' Transfers and SEPA credit transfer are switched on, so the account
                            ' form offers the SCT tick box used below.
                            modules.Virement = True
                            modules.SEPACreditTransfert = True
                        End Sub,
                        Function(f)
                            ' 6206 (services added to the account, prepare the bank server?) and the like: No.
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.No : Return True
                            ' The company form gets a name, an address and a SIRET, and is saved.
                            ' The row is then looked up by that name once the run is over.
                            If TypeOf f Is FormSociete Then
                                Dim frm As FormSociete = DirectCast(f, FormSociete)
                                intSocietes += 1
                                frm.txtRaisonSociale.Text = "DUPONT ET FILS"
                                frm.txtAdresse1.Text = "12 RUE DES LILAS"
                                frm.txtnumCodePostal.Text = "75011"
                                frm.txtVille.Text = "PARIS"
                                frm.txtNumeroSiret.Text = "73282932000074"
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormCompte Then
                                Dim frm As FormCompte = DirectCast(f, FormCompte)
                                intComptes += 1
                                frm.txtIntitule.Text = "COMPTE COURANT"
                                frm.txtAgence.Text = "PARIS BASTILLE"
                                ' A SEPA credit transfer account: the IBAN is typed, the bank codes come from it.
                                frm.chkSCT.Checked = True
                                frm.txtNomFichier.Text = "SCT01"
                                Dim i As Integer = 0
                                ' The IBAN is spread over eight boxes, filled in order from the
                                ' array with the same index i. Joined, the pieces give
                                ' FR7630004001230001234567843, from which the account row must
                                ' hold bank 30004, account 00012345678 and key 43.
                                For Each t As Control In {frm.txtIban1, frm.txtIban2, frm.txtIban3, frm.txtIban4, frm.txtIban5, frm.txtIban6, frm.txtIban7, frm.txtIban8}
                                    t.Text = {"FR", "76", "3000", "4001", "2300", "0123", "4567", "843"}(i)
                                    i += 1
                                Next
                                ' The BIC is typed as is and is expected unchanged in DOS_BIC
                                ' below.
                                frm.txtCodeBIC.Text = "BNPAFRPPXXX"
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            ' Returning False leaves any other window to the default handling.
                            ' Only the main window drives the scenario.
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user opens the company module, clicks New, then opens the bank accounts and clicks New.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' The company group is made active first. The toolbar's company
                                ' buttons used next act on it.
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSOC
                                Toolbar1.bbiBarreDOutilSocieteSocieteNouveau.Links(0).PerformClick()
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SOCComptesBancaires.Links(0)
                                ' Selecting the bank accounts link must set the selected node to
                                ' the bank accounts node. Otherwise the New click that follows
                                ' would open another form, and intComptes would stay 0.
                                Assert.Equal(ListeModule.ModuleSociete.SOC_COMPTE_BANCAIRE, General.gstrNoeudSelectionne)
                                Toolbar1.bbiBarreDOutilSocieteComptesBancairesNouveau.Links(0).PerformClick()
                            Finally
                                ' Closing the main window in Finally ends the run even when a
                                ' click or an assertion throws. The failure then surfaces instead
                                ' of leaving the window open.
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Equal(1, intSocietes)
                    Assert.Equal(1, intComptes)

                    ' The base is read here, after the run, so the rows checked are those the
                    ' forms really wrote.
                    Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_SOCW.accdb"))
                        cnx.Open()
                        Dim societes As New DataTable
                        Using da As New OleDbDataAdapter("SELECT SOC_CODE, SOC_NOM, SOC_VILLE, SOC_SIRET FROM SOCIETE WHERE SOC_NOM = 'DUPONT ET FILS'", cnx)
                            da.Fill(societes)
                        End Using
                        ' Exactly one row with that name: a second save or a duplicate company
                        ' would make the count 2.
                        Assert.Equal(1, societes.Rows.Count)
                        Assert.Equal("73282932000074", CStr(societes.Rows(0)("SOC_SIRET")))
                        Dim comptes As New DataTable
                        ' Filtering on the new company's SOC_CODE proves that the account was
                        ' attached to the company just created and not to the one seeded in the
                        ' base.
                        Using da As New OleDbDataAdapter("SELECT DOS_INTITULE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_IBAN, DOS_BIC, DOS_DEVISE FROM DOMICILIATION_SOCIETE WHERE SOC_CODE = " & CInt(societes.Rows(0)("SOC_CODE")), cnx)
                            da.Fill(comptes)
                        End Using
                        Assert.Equal(1, comptes.Rows.Count)
                        Assert.Equal("COMPTE COURANT", CStr(comptes.Rows(0)("DOS_INTITULE")))
                        ' The bank code 30004 and the account 00012345678 are the IBAN's
                        ' characters five to nine and fifteen to twenty-five. The form derived
                        ' them, since only the IBAN was typed.
                        Assert.Equal("30004", CStr(comptes.Rows(0)("DOS_CB")))
                        Assert.Equal("00012345678", CStr(comptes.Rows(0)("DOS_COMPTE")))
                        ' The key 43 is the last two digits of the IBAN
                        ' FR7630004001230001234567843, after bank 30004, branch 00123 and account
                        ' 00012345678.
                        Assert.Equal("43", CStr(comptes.Rows(0)("DOS_CLERIB")))
                        Assert.Equal("FR7630004001230001234567843", CStr(comptes.Rows(0)("DOS_IBAN")))
                        Assert.Equal("BNPAFRPPXXX", CStr(comptes.Rows(0)("DOS_BIC")))
                        Assert.Equal("EUR", CStr(comptes.Rows(0)("DOS_DEVISE")))
                    End Using
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Covers editing a company and its account, a refused save with an empty name, a refused
    ''' deletion of a company still holding an account, and then the deletion of the account
    ''' together with its statement entry, SEPA remittance and transfer, which sit in other bases.
    ''' </summary>
    <Fact>
    Public Sub SocieteEtCompteModifies_PuisSupprimes_AvecLesOperationsDuCompte_SocieteSansNomRefusee()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' The account is inserted into a base where the rows below refer to it as
                    ' DOS_CODE 1 and to its company as SOC_CODE 1. The final checks expect those
                    ' rows to go with the account.
                    Executer(inst, "SE_SOCW.accdb", InsererCompte(Installation.SOCIETE, "COMPTE ESSAI"))
                    ' The account's operations: an entry of its statements, a SEPA transfer remittance.
                    Executer(inst, "SE_RELW.accdb", "INSERT INTO ECRITURE (DOS_CODE, ECR_LIBELLE, ECR_MONTANT) VALUES (1, 'VIREMENT RECU ESSAI', 250)")
                    ' The transfer refers to remittance number 1, the one inserted by the
                    ' statement before it in the same call.
                    Executer(inst, "SE_SEPA_CT.accdb", "INSERT INTO REMISE_CT (DOS_CODE, SOC_CODE) VALUES (1, 1)", "INSERT INTO CREDIT_TRANSFERT (RECT_NUM, BENEF_CODE) VALUES (1, 'DURAND')")
                    ' Both values start at sentinels, Nothing and -1. If the handler never reaches
                    ' the line that sets them, the assertions after the run fail.
                    Dim strNomRefuse As String = Nothing
                    Dim intSocietesApresRefus As Integer = -1
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            modules.Releve = True
                            modules.SEPACreditTransfert = True
                        End Sub,
                        Function(f)
                            ' Only questions that begin with the deletion wording get Yes. Any
                            ' other question, such as offering a new company once the last one is
                            ' gone, gets No.
                            If Repondeur.EstMessage(f) Then
                                ' Yes to the deletions; no new company once the last one is gone.
                                f.DialogResult = If(Repondeur.TexteMessage(f).StartsWith("Voulez-vous supprimer"), DialogResult.Yes, DialogResult.No)
                                Return True
                            End If
                            ' An error window becomes an exception that carries the window's text.
                            ' The test then fails with the program's own message.
                            If TypeOf f Is FormException Then Throw New Exception(DirectCast(f, FormException).RichTextBoxInfos.Text)
                            If TypeOf f Is FormSociete Then
                                Dim frm As FormSociete = DirectCast(f, FormSociete)
                                ' The name emptied: the form's message, the form stays, nothing written.
                                frm.txtRaisonSociale.Text = ""
                                frm.txtAdresse1.Text = "5 AVENUE FOCH"
                                frm.txtnumCodePostal.Text = "69006"
                                frm.txtVille.Text = "LYON"
                                frm.txtNumeroSiret.Text = "73282932000074"
                                frm.btnEnregistrer.PerformClick()
                                ' The seeded company has no city, so the row with a NULL city is
                                ' still that company. Reading its name right after the refused
                                ' save proves that nothing was written, and strNomRefuse must
                                ' equal Installation.SOCIETE.
                                strNomRefuse = CStr(Lire(inst, "SE_SOCW.accdb", "SELECT SOC_NOM FROM SOCIETE WHERE SOC_VILLE IS NULL").Rows(0)(0))
                                frm.txtRaisonSociale.Text = "SOCIETE RENOMMEE"
                                ' The second save has a name and succeeds. The city typed before
                                ' the first save is kept, which the join below checks.
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormCompte Then
                                Dim frm As FormCompte = DirectCast(f, FormCompte)
                                frm.txtIntitule.Text = "COMPTE RENOMME"
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' Sociétés: Modifier; Comptes bancaires: Modifier; Sociétés: Supprimer (refused while
                            ' it has an account); Comptes bancaires: Supprimer; Sociétés: Supprimer.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSOC
                                Toolbar1.bbiBarreDOutilSocieteSocieteModifier.Links(0).PerformClick()
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SOCComptesBancaires.Links(0)
                                Toolbar1.bbiBarreDOutilSocieteComptesBancairesModifier.Links(0).PerformClick()
                                ' Read inside the handler, between Modifier and the deletions.
                                ' After the run both rows are gone, so the edits can only be seen
                                ' here.
                                Dim comptes As DataTable = Lire(inst, "SE_SOCW.accdb", "SELECT SOC_NOM, SOC_VILLE, DOS_INTITULE FROM SOCIETE, DOMICILIATION_SOCIETE WHERE SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE")
                                Assert.Equal("SOCIETE RENOMMEE", CStr(comptes.Rows(0)("SOC_NOM")))
                                Assert.Equal("LYON", CStr(comptes.Rows(0)("SOC_VILLE")))
                                Assert.Equal("COMPTE RENOMME", CStr(comptes.Rows(0)("DOS_INTITULE")))
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SOCSociete.Links(0)
                                ' First deletion attempt: the company still has its account, so
                                ' the program shows its refusal message and no question. The count
                                ' read next must still be 1.
                                Toolbar1.bbiBarreDOutilSocieteSocieteSupprimer.Links(0).PerformClick()
                                intSocietesApresRefus = Lire(inst, "SE_SOCW.accdb", "SELECT SOC_CODE FROM SOCIETE").Rows.Count
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SOCComptesBancaires.Links(0)
                                ' Answered Yes, this deletion removes the account. The final
                                ' checks show that it also removes the account's rows in the
                                ' statements and SEPA transfer bases.
                                Toolbar1.bbiBarreDOutilSocieteComptesBancairesSupprimer.Links(0).PerformClick()
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SOCSociete.Links(0)
                                ' With no account left, the company deletion asks its question and
                                ' goes ahead. The offer of a new company that follows gets No.
                                Toolbar1.bbiBarreDOutilSocieteSocieteSupprimer.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Equal(Installation.SOCIETE, strNomRefuse)
                    Assert.Equal(1, intSocietesApresRefus)
                    ' The first four messages come in the order of the scenario: the empty name,
                    ' the refused deletion, then the two questions answered Yes. Later messages,
                    ' such as the new-company offer, are not checked.
                    Assert.Equal({"Veuillez saisir la raison sociale du bénéficiaire.",
                                  "Cette société ne peut pas être supprimée : elle a encore des comptes bancaires. Supprimez d'abord ses comptes.",
                                  "Voulez-vous supprimer ce compte bancaire ?", "Voulez-vous supprimer cette société ?"}, r.Messages.Take(4).ToArray())
                    Assert.Equal(0, Lire(inst, "SE_SOCW.accdb", "SELECT SOC_CODE FROM SOCIETE").Rows.Count)
                    Assert.Equal(0, Lire(inst, "SE_SOCW.accdb", "SELECT DOS_CODE FROM DOMICILIATION_SOCIETE").Rows.Count)
                    ' These three checks show that deleting the account also cleared its statement
                    ' entry, its remittance and that remittance's transfer, each kept in another
                    ' Access file.
                    Assert.Equal(0, Lire(inst, "SE_RELW.accdb", "SELECT ECR_NUM FROM ECRITURE").Rows.Count)
                    Assert.Equal(0, Lire(inst, "SE_SEPA_CT.accdb", "SELECT RECT_NUM FROM REMISE_CT").Rows.Count)
                    Assert.Equal(0, Lire(inst, "SE_SEPA_CT.accdb", "SELECT RECT_NUM FROM CREDIT_TRANSFERT").Rows.Count)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Comptes bancaires: Modifier, the account's mandate personalised: the return address typed
    ''' under the text is saved with it.
    ''' </summary>
    <Fact>
    Public Sub MandatPersonnalise_AdresseDeRetourSaisie_EnregistreeAvecLeTexte()
        ' Opens the seeded account for editing, ticks SEPA direct debit, personalises the mandate
        ' and quits without saving the account. The mandate text and its return address must still
        ' be stored together.
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' Direct debit is the only module switched on. The mandate's personalisation
                    ' button is what the test needs.
                    Executer(inst, "SE_SOCW.accdb", InsererCompte(Installation.SOCIETE, "COMPTE ESSAI"))
                    inst.Demarrer(
                        Sub(modules) modules.SEPADebitDirect = True,
                        Function(f)
                            ' The save's confirmation; the account's changes left unsaved: No.
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.No : Return True
                            If TypeOf f Is FormException Then Throw New Exception(DirectCast(f, FormException).RichTextBoxInfos.Text)
                            If TypeOf f Is FormPersonnalisation Then
                                Dim frm As FormPersonnalisation = DirectCast(f, FormPersonnalisation)
                                frm.MemoEdit1.Text = "Mandat de la SOCIETE EMETTRICE"
                                frm.txtBxAdresse.Text = "BP 12 75001 PARIS"
                                ' Saving the personalisation writes to the company row, apart from
                                ' the account. Quitting the account unsaved afterwards therefore
                                ' does not undo it.
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormCompte Then
                                Dim frm As FormCompte = DirectCast(f, FormCompte)
                                frm.chkSDD.Checked = True
                                frm.btPersonnalisation.PerformClick()
                                ' Quitting asks whether to save the account's changes, and the
                                ' message handler answers No. Only the personalisation's own save
                                ' counts.
                                frm.btnQuitter.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSOC
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SOCComptesBancaires.Links(0)
                                Toolbar1.bbiBarreDOutilSocieteComptesBancairesModifier.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    ' TEXTE holds the memo text, a bar, then the address: "Mandat de la SOCIETE
                    ' EMETTRICE" and "BP 12 75001 PARIS" give "Mandat de la SOCIETE EMETTRICE|BP
                    ' 12 75001 PARIS". The base has one company, so Rows(0)(0) is its value.
                    Assert.Equal("Mandat de la SOCIETE EMETTRICE|BP 12 75001 PARIS", CStr(Lire(inst, "SE_SOCW.accdb", "SELECT TEXTE FROM SOCIETE").Rows(0)(0)))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Creates and then renames one currency account and one free account. The first save of the
    ''' currency account, with no application ticked, is refused. The statement records the two
    ''' accounts get are checked, and so is the free account's opening statement.
    ''' </summary>
    <Fact>
    Public Sub ComptesDevisesEtComptesLibres_CreesPuisModifies_CompteSansApplicationRefuse()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' The forms' combos look up currencies and countries in this base. EUR, USD
                    ' and FR are put there first, FR pointing at the euro row by its ID_DEVISE 1.
                    Executer(inst, "SE_PaysDevise.accdb",
                        "INSERT INTO DEVISE (DEV_INTITULE_DEVISE, DEV_ISO_DEVISE, DEV_DECIMALE, DEV_TAUX) VALUES ('EURO', 'EUR', 2, 1)",
                        "INSERT INTO DEVISE (DEV_INTITULE_DEVISE, DEV_ISO_DEVISE, DEV_DECIMALE, DEV_TAUX) VALUES ('DOLLAR US', 'USD', 2, 0.9)",
                        "INSERT INTO PAYS (DEV_INTITULE_PAYS, DEV_ISO_PAYS, ID_DEVISE) VALUES ('FRANCE', 'FR', 1)")
                    ' The free accounts' node shows when RalreRex.ini says so ([GENERAL] CompteLibre).
                    Dim strIni As String = Path.Combine(inst.Programme, "RalreRex.ini")
                    ' The ini text is kept so that the Finally can write the file back exactly as
                    ' it was, whatever the run does.
                    Dim strIniAvant As String = File.ReadAllText(strIni)
                    Call New TurboDLL.GestionDesFichiersIni.GestionFichierIni(strIni).EcrireINI("GENERAL", "CompteLibre", "True")
                    Dim intComptesApresRefus As Integer = -1
                    Dim intLignesDevises As Integer = -1
                    ' r is assigned only if Demarrer returns. If it throws, the Finally still
                    ' restores the ini and the exception skips the assertions that read r.
                    Dim r As Repondeur
                    Try
                        r = inst.Demarrer(
                            Sub(modules) modules.Releve = True,
                            Function(f)
                                ' No server to preselect for the account's operations (6206).
                                If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.No : Return True
                                If TypeOf f Is FormException Then Throw New Exception(DirectCast(f, FormException).RichTextBoxInfos.Text)
                                If TypeOf f Is FormCompteDevise Then
                                    Dim frm As FormCompteDevise = DirectCast(f, FormCompteDevise)
                                    ' An empty title means the form opened for New. A filled one
                                    ' means Modifier, opened on the account that New saved.
                                    If frm.txtIntitule.Text = "" Then
                                        ' A USD account at a French bank, its IBAN typed; no application ticked first.
                                        frm.txtIntitule.Text = "COMPTE DOLLARS"
                                        frm.cboDevise.SelectedValue = "USD"
                                        frm.cboCodePaysBanque.SelectedValue = "FR"
                                        frm.cbosBanque.Text = "BANQUE ESSAI"
                                        Dim i As Integer = 0
                                        For Each t As Control In {frm.txtIban1, frm.txtIban2, frm.txtIban3, frm.txtIban4, frm.txtIban5, frm.txtIban6, frm.txtIban7, frm.txtIban8}
                                            t.Text = {"FR", "76", "3000", "4001", "2300", "0123", "4567", "843"}(i)
                                            i += 1
                                        Next
                                        ' This save is refused because no application is ticked.
                                        ' The count read right after it must be 0, and the refusal
                                        ' is the first message asserted below.
                                        frm.btnEnregistrer.PerformClick()
                                        intComptesApresRefus = Lire(inst, "SE_SOCW.accdb", "SELECT DOS_CODE FROM DOMICILIATION_SOCIETE").Rows.Count
                                        ' Ticking statements lets the save after the If succeed.
                                        ' That makes both the TRVW record and the account itself,
                                        ' with type 1.
                                        frm.chkReleve.Checked = True
                                    Else
                                        frm.txtIntitule.Text = "COMPTE USD"
                                    End If
                                    frm.btnEnregistrer.PerformClick()
                                    Return True
                                End If
                                If TypeOf f Is FormComptePipot Then
                                    Dim frm As FormComptePipot = DirectCast(f, FormComptePipot)
                                    If frm.txtIntitule.Text = "" Then
                                        frm.txtIntitule.Text = "CAISSE"
                                        frm.TextEditBanque.Text = "COFFRE"
                                        ' An opening balance of 150 becomes an opening statement
                                        ' in the statements base, with end balance 150, linked to
                                        ' this free account's DOS_CODE.
                                        frm.SpinEditSolde.EditValue = 150D
                                    Else
                                        frm.txtIntitule.Text = "CAISSE CENTRALE"
                                    End If
                                    frm.btnEnregistrer.PerformClick()
                                    Return True
                                End If
                                If TypeOf f IsNot Mainform Then Return False
                                ' Comptes devises: Nouveau, Modifier; Comptes libres: Nouveau, Modifier.
                                Dim m As Mainform = DirectCast(f, Mainform)
                                Try
                                    m.nbcModulesFrame1.ActiveGroup = m.nbgSOC
                                    m.nbcModulesFrame1.SelectedLink = m.nbi_SOCComptesDevises.Links(0)
                                    Toolbar1.bbiBarreDOutilSocieteComptesEnDevisesNouveau.Links(0).PerformClick()
                                    ' Read right after New: the grid must hold the one currency
                                    ' account just saved, so Modifier acts on it.
                                    intLignesDevises = DataGrid1.gvFrame2SocieteComptesEnDevises.RowCount
                                    Toolbar1.bbiBarreDOutilSocieteComptesEnDevisesModifier.Links(0).PerformClick()
                                    m.nbcModulesFrame1.SelectedLink = m.nbi_SOCComptesLibres.Links(0)
                                    Toolbar1.bbiBarreDOutilSocieteComptesLibresNouveau.Links(0).PerformClick()
                                    Toolbar1.bbiBarreDOutilSocieteComptesLibresModifier.Links(0).PerformClick()
                                Finally
                                    f.Close()
                                End Try
                                Return True
                            End Function)
                    Finally
                        ' The ini is restored before the assertions, so a failing assertion does
                        ' not leave CompteLibre switched on in the file.
                        File.WriteAllText(strIni, strIniAvant)
                    End Try
                    Assert.Equal(0, intComptesApresRefus)
                    Assert.Equal("Veuillez cocher au moins une application rattachée au compte.", r.Messages(0))
                    Assert.Equal(1, intLignesDevises)

                    Dim comptes As DataTable = Lire(inst, "SE_SOCW.accdb", "SELECT DOS_CODE, DOS_TYPE, DOS_INTITULE, DOS_BANQUE, DOS_DEVISE, DOS_IBAN, DOS_CB, DOS_COMPTE FROM DOMICILIATION_SOCIETE ORDER BY DOS_CODE")
                    Assert.Equal(2, comptes.Rows.Count)
                    ' The first row by DOS_CODE is the currency account, type "1", with the title
                    ' given on Modifier and the bank codes derived from the typed IBAN. The bank
                    ' accounts from InsererCompte are type "2".
                    Assert.Equal({"1", "COMPTE USD", "BANQUE ESSAI", "USD", "FR7630004001230001234567843", "30004", "00012345678"},
                                 {"DOS_TYPE", "DOS_INTITULE", "DOS_BANQUE", "DOS_DEVISE", "DOS_IBAN", "DOS_CB", "DOS_COMPTE"}.Select(Function(c) CStr(comptes.Rows(0)(c))).ToArray())
                    ' The free account is type "3" and holds its renamed title, the bank text
                    ' typed and EUR, although its form was given no currency.
                    Assert.Equal({"3", "CAISSE CENTRALE", "COFFRE", "EUR"},
                                 {"DOS_TYPE", "DOS_INTITULE", "DOS_BANQUE", "DOS_DEVISE"}.Select(Function(c) CStr(comptes.Rows(1)(c))).ToArray())
                    ' Both are statement accounts; the free one has its opening statement of 150.
                    Assert.Equal(2, Lire(inst, "SE_SOCW.accdb", "SELECT DOS_CODE FROM NO_EMETTEUR WHERE APPL_CODE = 'TRVW'").Rows.Count)
                    Dim releves As DataTable = Lire(inst, "SE_RELW.accdb", "SELECT DOS_CODE, REL_SOLDE_FIN FROM RELEVE")
                    Assert.Equal(1, releves.Rows.Count)
                    ' The only statement belongs to the free account, the second row by DOS_CODE,
                    ' and carries the 150 typed as its balance.
                    Assert.Equal(CInt(comptes.Rows(1)("DOS_CODE")), CInt(releves.Rows(0)("DOS_CODE")))
                    Assert.Equal(150.0, CDbl(releves.Rows(0)("REL_SOLDE_FIN")))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A euro account at a French bank is not meant for this form. The program asks for
    ''' confirmation, and answering No must leave the base without the account.
    ''' </summary>
    <Fact>
    Public Sub CompteDevise_EnEurosDansUneBanqueFrancaise_RefuseALaConfirmation_NEstPasEnregistre()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' Only EUR and FR are needed here. The question is triggered by that currency
                    ' and country pair.
                    Executer(inst, "SE_PaysDevise.accdb",
                        "INSERT INTO DEVISE (DEV_INTITULE_DEVISE, DEV_ISO_DEVISE, DEV_DECIMALE, DEV_TAUX) VALUES ('EURO', 'EUR', 2, 1)",
                        "INSERT INTO PAYS (DEV_INTITULE_PAYS, DEV_ISO_PAYS, ID_DEVISE) VALUES ('FRANCE', 'FR', 1)")
                    Dim intComptesApresRefus As Integer = -1
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Releve = True,
                        Function(f)
                            ' No to "Ce compte est tenu en euros dans une banque française. Voulez-vous quand même
                            ' l'enregistrer ?", then No to saving on leaving.
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.No : Return True
                            If TypeOf f Is FormException Then Throw New Exception(DirectCast(f, FormException).RichTextBoxInfos.Text)
                            If TypeOf f Is FormCompteDevise Then
                                Dim frm As FormCompteDevise = DirectCast(f, FormCompteDevise)
                                frm.txtIntitule.Text = "COMPTE EUROS"
                                frm.cboDevise.SelectedValue = "EUR"
                                frm.cboCodePaysBanque.SelectedValue = "FR"
                                frm.cbosBanque.Text = "BANQUE ESSAI"
                                Dim i As Integer = 0
                                For Each t As Control In {frm.txtIban1, frm.txtIban2, frm.txtIban3, frm.txtIban4, frm.txtIban5, frm.txtIban6, frm.txtIban7, frm.txtIban8}
                                    t.Text = {"FR", "76", "3000", "4001", "2300", "0123", "4567", "843"}(i)
                                    i += 1
                                Next
                                ' Statements are ticked so the application check passes. The save
                                ' then reaches the euro question instead of stopping at the
                                ' missing application.
                                frm.chkReleve.Checked = True
                                frm.btnEnregistrer.PerformClick()
                                ' Counted right after the No to the euro question and before
                                ' quitting: no account row may exist yet.
                                intComptesApresRefus = Lire(inst, "SE_SOCW.accdb", "SELECT DOS_CODE FROM DOMICILIATION_SOCIETE").Rows.Count
                                frm.btnQuitter.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' Comptes devises: Nouveau.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSOC
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SOCComptesDevises.Links(0)
                                Toolbar1.bbiBarreDOutilSocieteComptesEnDevisesNouveau.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Equal("Ce compte est tenu en euros dans une banque française. Voulez-vous quand même l'enregistrer ?", r.Messages(0))
                    Assert.Equal(0, intComptesApresRefus)
                    ' Checked again after quitting, because leaving the form answered No to saving
                    ' and must not write the account either.
                    Assert.Equal(0, Lire(inst, "SE_SOCW.accdb", "SELECT DOS_CODE FROM DOMICILIATION_SOCIETE").Rows.Count)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A free account is numbered from the free accounts that exist. After a deletion, the new
    ''' account must not take the number of the one still present.
    ''' </summary>
    <Fact>
    Public Sub CompteLibre_CreeApresUnCompteLibreSupprime_PrendUnNumeroDeCompteLibre()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' The free account form needs the euro in the currency table. The seeded free
                    ' account below is in EUR.
                    Executer(inst, "SE_PaysDevise.accdb",
                        "INSERT INTO DEVISE (DEV_INTITULE_DEVISE, DEV_ISO_DEVISE, DEV_DECIMALE, DEV_TAUX) VALUES ('EURO', 'EUR', 2, 1)")
                    ' Of the two free accounts made before, numbered 0 and 1, the first was deleted: one is left,
                    ' with the number 1.
                    Executer(inst, "SE_SOCW.accdb",
                        "INSERT INTO DOMICILIATION_SOCIETE (SOC_CODE, DOS_TYPE, DOS_INTITULE, DOS_BANQUE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_DEVISE, DOS_CODEPAYS) " &
                        "SELECT SOC_CODE, '3', 'CAISSE', 'COFFRE', '00000', '00000', '00000000001', '" & TurboDLL.General.GeneralControlerRib("0000000000" & "00000000001" & "00") & "', 'EUR', 'FR' FROM SOCIETE WHERE SOC_NOM = '" & Installation.SOCIETE & "'")
                    ' The free accounts' node shows only when the ini's [GENERAL] CompteLibre is
                    ' True, so it is set for this run and restored afterwards.
                    Dim strIni As String = Path.Combine(inst.Programme, "RalreRex.ini")
                    Dim strIniAvant As String = File.ReadAllText(strIni)
                    Call New TurboDLL.GestionDesFichiersIni.GestionFichierIni(strIni).EcrireINI("GENERAL", "CompteLibre", "True")
                    Try
                        inst.Demarrer(
                            Sub(modules) modules.Releve = True,
                            Function(f)
                                ' Every message gets No, including the offer of a bank server for
                                ' the new account.
                                If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.No : Return True
                                If TypeOf f Is FormException Then Throw New Exception(DirectCast(f, FormException).RichTextBoxInfos.Text)
                                If TypeOf f Is FormComptePipot Then
                                    Dim frm As FormComptePipot = DirectCast(f, FormComptePipot)
                                    frm.txtIntitule.Text = "PETITE CAISSE"
                                    frm.TextEditBanque.Text = "TIROIR"
                                    ' No balance is typed. The test only looks at the account
                                    ' number the save assigns.
                                    frm.btnEnregistrer.PerformClick()
                                    Return True
                                End If
                                If TypeOf f IsNot Mainform Then Return False
                                ' Comptes libres: Nouveau.
                                Dim m As Mainform = DirectCast(f, Mainform)
                                Try
                                    m.nbcModulesFrame1.ActiveGroup = m.nbgSOC
                                    m.nbcModulesFrame1.SelectedLink = m.nbi_SOCComptesLibres.Links(0)
                                    Toolbar1.bbiBarreDOutilSocieteComptesLibresNouveau.Links(0).PerformClick()
                                Finally
                                    f.Close()
                                End Try
                                Return True
                            End Function)
                    Finally
                        File.WriteAllText(strIni, strIniAvant)
                    End Try
                    ' The new account has its own number, not that of CAISSE.
                    Dim comptes As DataTable = Lire(inst, "SE_SOCW.accdb", "SELECT DOS_INTITULE, DOS_COMPTE FROM DOMICILIATION_SOCIETE WHERE DOS_TYPE = '3' ORDER BY DOS_CODE")
                    Assert.Equal(2, comptes.Rows.Count)
                    Assert.Equal("PETITE CAISSE", CStr(comptes.Rows(1)("DOS_INTITULE")))
                    ' CAISSE holds 00000000001. If the number came from the count of free accounts
                    ' left, one account left would give 1 again and both rows would hold the same
                    ' number. This assert rules that out.
                    Assert.NotEqual(CStr(comptes.Rows(0)("DOS_COMPTE")), CStr(comptes.Rows(1)("DOS_COMPTE")))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Converting companies into transfer beneficiaries refuses an empty selection. With all
    ''' companies chosen, it must create one beneficiary and one account for the only company that
    ''' has an account.
    ''' </summary>
    <Fact>
    Public Sub ConversionDesSocietesEnBeneficiaires_CreeLesBeneficiairesDeVirement_SelectionVideRefusee()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' A second company and its bank account are seeded in one call. The INSERT ...
                    ' SELECT finds the company by name because the statement before it runs first
                    ' on the same connection.
                    Executer(inst, "SE_SOCW.accdb",
                        "INSERT INTO SOCIETE (SOC_NOM, SOC_AD1, SOC_CP, SOC_VILLE, SOC_CODEPAYS) VALUES ('FILIALE NORD', '3 RUE DU PORT', '59000', 'LILLE', 'FR')",
                        InsererCompte("FILIALE NORD", "COMPTE LILLE"))
                    Dim intBenefsApresRefus As Integer = -1
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Virement = True,
                        Function(f)
                            ' OK closes both the refusal message and the summary that counts the
                            ' beneficiaries and accounts created. Both texts are asserted below.
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormException Then Throw New Exception(DirectCast(f, FormException).RichTextBoxInfos.Text)
                            If TypeOf f Is FormConvComptesEnBeneficiaires Then
                                Dim frm As FormConvComptesEnBeneficiaires = DirectCast(f, FormConvComptesEnBeneficiaires)
                                ' A selection of companies with none selected, then all the companies.
                                frm.radSelectionSocietes.Checked = True
                                frm.btnEnregistrer.PerformClick()
                                ' Read right after the refused save: an empty selection must
                                ' create no beneficiary.
                                intBenefsApresRefus = Lire(inst, "SE_VIRW.accdb", "SELECT ID_BENEF FROM BENEFICIAIRE").Rows.Count
                                frm.radToutesSocietes.Checked = True
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user picks the company in the main window, then Utilitaires > Conversion des
                            ' sociétés en bénéficiaires.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' Setting SelectedIndex from code does not raise
                                ' SelectionChangeCommitted, which WinForms raises only on a user's
                                ' choice. The handler is therefore called by hand to make the
                                ' picked company current.
                                m.kcbFrame1Societes.SelectedIndex = m.kcbFrame1Societes.FindStringExact(Installation.SOCIETE)
                                ComboSociete.ComboSociete_kcbFrame1Societes_SelectionChangeCommitted(m.kcbFrame1Societes, EventArgs.Empty)
                                m.bbiMainMenuUtilitairesConversionDesSocieteesEnBeneficiaires.PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Equal(0, intBenefsApresRefus)
                    Assert.Equal("Veuillez sélectionner au moins une société.", r.Messages(0))
                    ' The summary gives 1 and 1: the seeded company has no account, so only the
                    ' second company and its one account are converted.
                    Assert.Contains("Bénéficiaires créés : 1", r.Messages(1))
                    Assert.Contains("Comptes créés : 1", r.Messages(1))

                    ' FILIALE NORD, with its account, is a beneficiary of SOCIETE ESSAI's transfers, in the
                    ' group CPT A CPT; SOCIETE ESSAI, without an account, is not.
                    Dim benefs As DataTable = Lire(inst, "SE_VIRW.accdb", "SELECT BENEFICIAIRE.ID_BENEF, BENEF_RS, BENEF_VILLE, SOC_CODE FROM BENEFICIAIRE, SOCIETE_BENEFICIAIRE WHERE BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF")
                    Assert.Equal(1, benefs.Rows.Count)
                    Assert.Equal("FILIALE NORD", CStr(benefs.Rows(0)("BENEF_RS")))
                    Assert.Equal("LILLE", CStr(benefs.Rows(0)("BENEF_VILLE")))
                    ' The beneficiary is linked to the current company, the one picked in the
                    ' combo, not to the company it was made from.
                    Assert.Equal(CInt(Lire(inst, "SE_SOCW.accdb", "SELECT SOC_CODE FROM SOCIETE WHERE SOC_NOM = '" & Installation.SOCIETE & "'").Rows(0)(0)), CInt(benefs.Rows(0)("SOC_CODE")))
                    Dim comptes As DataTable = Lire(inst, "SE_VIRW.accdb", "SELECT DOB_AGENCE, DOB_CB, DOB_CG, DOB_COMPTE, BENEF_REPERE FROM DOMICILIATION_BENEFICIAIRE, REPERE_BENEFICIAIRE WHERE DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE AND DOMICILIATION_BENEFICIAIRE.ID_BENEF = " & CInt(benefs.Rows(0)("ID_BENEF")))
                    ' The account's title "COMPTE LILLE" lands in DOB_AGENCE, followed by the
                    ' bank, branch and number from the constants and the group CPT A CPT. The row
                    ' comes from joining the account with its group on DOB_CODE.
                    Assert.Equal({"COMPTE LILLE", CB, CG, COMPTE, "CPT A CPT"}, comptes.Rows(0).ItemArray.Select(Function(v) CStr(v)).ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Refreshes the currency rates from a local HTTP site that fails the first request and then
    ''' serves the test file. It then types one rate by hand, prints the rates and saves, and checks
    ''' the grid, the preview and the stored rates and dates.
    ''' </summary>
    <Fact>
    Public Sub CoursDeDevises_LusDuFichierBCE_ModifiesALaMain_EtImprimes_SiteIndisponibleSignale()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' The test's own three currencies in place of those the base ships with.
                    Executer(inst, "SE_PaysDevise.accdb", "DELETE FROM DEVISE",
                        "INSERT INTO DEVISE (DEV_INTITULE_DEVISE, DEV_ISO_DEVISE, DEV_DECIMALE, DEV_TAUX) VALUES ('DOLLAR US', 'USD', 4, 1)",
                        "INSERT INTO DEVISE (DEV_INTITULE_DEVISE, DEV_ISO_DEVISE, DEV_DECIMALE, DEV_TAUX) VALUES ('LIVRE STERLING', 'GBP', 4, 1)",
                        "INSERT INTO DEVISE (DEV_INTITULE_DEVISE, DEV_ISO_DEVISE, DEV_DECIMALE, DEV_TAUX) VALUES ('FRANC SUISSE', 'CHF', 4, 1)")
                    ' The bank's site on this machine: out of service at the first request, then its file.
                    Dim intPort As Integer
                    ' Port 0 makes the system pick a free port. The port is read and the listener
                    ' stopped, so HttpListener can be given a prefix with a fixed port, which the
                    ' ini address needs.
                    Dim libre As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
                    libre.Start()
                    intPort = CType(libre.LocalEndpoint, Net.IPEndPoint).Port
                    libre.Stop()
                    ' intRequetes and strChemin are written by the site's thread and read on this
                    ' one once the run is over.
                    Dim intRequetes As Integer = 0
                    Dim strChemin As String = Nothing
                    Dim site As New Net.HttpListener()
                    site.Prefixes.Add("http://127.0.0.1:" & intPort & "/")
                    site.Start()
                    ' The site answers on its own thread, so requests are served while the refresh
                    ' waits for them. IsBackground stops the thread from keeping the process alive
                    ' if it is still blocked in GetContext.
                    Dim filSite As New Threading.Thread(
                        Sub()
                            Try
                                While True
                                    Dim ctx As Net.HttpListenerContext = site.GetContext()
                                    intRequetes += 1
                                    strChemin = ctx.Request.Url.AbsolutePath
                                    ' The first request gets 503 and no body, so the first refresh
                                    ' fails. Every later request gets the whole test file in
                                    ' UTF-8.
                                    If intRequetes = 1 Then
                                        ctx.Response.StatusCode = 503
                                    Else
                                        Dim b As Byte() = Text.Encoding.UTF8.GetBytes(FICHIER_BCE)
                                        ctx.Response.OutputStream.Write(b, 0, b.Length)
                                    End If
                                    ' Closing the response sends it and ends the request. Without
                                    ' it the refresh would wait for the rest of the answer.
                                    ctx.Response.Close()
                                End While
                            Catch ex As Exception
                                ' The site closed.
                            End Try
                        End Sub) With {.IsBackground = True}
                    filSite.Start()
                    ' RalreRex.ini: the refresh button shown, the address of the rates' file.
                    Dim strIni As String = Path.Combine(inst.Programme, "RalreRex.ini")
                    Dim strIniAvant As String = File.ReadAllText(strIni)
                    Dim ini As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(strIni)
                    ' MajCoursDevise shows the refresh button on the rates form, and [INTERNET]
                    ' CoursDevise points the refresh at the local site.
                    ini.EcrireINI("GENERAL", "MajCoursDevise", "True")
                    ini.EcrireINI("INTERNET", "CoursDevise", "http://127.0.0.1:" & intPort & "/stats/eurofxref/eurofxref-daily.xml")
                    Dim strTauxApresPanne As String = Nothing
                    Dim strGrille As String = Nothing
                    Dim strApercu As String = Nothing
                    Dim r As Repondeur
                    Try
                        r = inst.Demarrer(
                            Sub(modules)
                            End Sub,
                            Function(f)
                                If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormException Then Throw New Exception(DirectCast(f, FormException).RichTextBoxInfos.Text)
                                If TypeOf f Is FormImpressionDevExpress Then
                                    strApercu = Repondeur.TexteApercu(f)
                                    f.Close()
                                    Return True
                                End If
                                If TypeOf f Is FormModifCoursDevises Then
                                    Dim frm As FormModifCoursDevises = DirectCast(f, FormModifCoursDevises)
                                    ' The first click meets the 503: the rates stay at the seeded
                                    ' 1 and the message is the failure text.
                                    frm.SimpleButtonMajCours.PerformClick()
                                    ' Each row becomes ISO=rate joined by spaces. The & operator
                                    ' formats the rate with the thread's culture, so 1.25 appears
                                    ' as "1,25" under a comma culture.
                                    strTauxApresPanne = String.Join(" ", frm.DataTableDevise.Rows.Cast(Of DataRow)().Select(Function(l) l("DEV_ISO_DEVISE") & "=" & l("DEV_TAUX")))
                                    ' The second click gets the file and converts its rates. The
                                    ' same string is then taken again for comparison.
                                    frm.SimpleButtonMajCours.PerformClick()
                                    strGrille = String.Join(" ", frm.DataTableDevise.Rows.Cast(Of DataRow)().Select(Function(l) l("DEV_ISO_DEVISE") & "=" & l("DEV_TAUX")))
                                    ' Printing opens the preview window, whose text the
                                    ' FormImpressionDevExpress branch above captures before
                                    ' closing it.
                                    frm.btnImpressionCoursDeDevise.PerformClick()
                                    ' The Swiss franc's rate typed in the grid, then saved.
                                    frm.GridViewDevise.SetRowCellValue(frm.GridViewDevise.LocateByValue("DEV_ISO_DEVISE", "CHF"), "DEV_TAUX", 0.95)
                                    frm.btnEnregistrer.PerformClick()
                                    Return True
                                End If
                                If TypeOf f IsNot Mainform Then Return False
                                ' Paramétrage > Cours de devises.
                                Try
                                    DirectCast(f, Mainform).bbiMainMenuParametragesCoursDeDevises.PerformClick()
                                Finally
                                    f.Close()
                                End Try
                                Return True
                            End Function)
                    Finally
                        ' Closing the listener makes the site's GetContext throw, which ends its
                        ' loop in the Catch. The ini is then put back.
                        site.Close()
                        File.WriteAllText(strIni, strIniAvant)
                    End Try
                    ' The path asked for is the path part of the address written in the ini.
                    Assert.Equal("/stats/eurofxref/eurofxref-daily.xml", strChemin)
                    ' Exactly two messages, in this order: the failure on the 503, then the
                    ' success on the file.
                    Assert.Equal({"Problème lors de la mise à jour des cours des devises.", "Les cours des devises ont été mis à jour."}, r.Messages.ToArray())
                    ' After the failure every rate keeps the seeded 1, so a failed refresh changes
                    ' none of them.
                    Assert.Equal("CHF=1 GBP=1 USD=1", strTauxApresPanne)
                    ' The file gives units for one euro: the suite keeps euros for one unit.
                    Assert.Equal("CHF=1 GBP=1,25 USD=0,8", strGrille)
                    Assert.Contains("Cours des devises", strApercu)
                    ' " +" allows any run of spaces between the columns. The rate shows four
                    ' decimals, matching DEV_DECIMALE 4.
                    Assert.Matches("USD +02/03/2026 +DOLLAR US +0,8000", strApercu)
                    Assert.Matches("GBP +02/03/2026 +LIVRE STERLING +1,2500", strApercu)

                    Dim devises As DataTable = Lire(inst, "SE_PaysDevise.accdb", "SELECT DEV_ISO_DEVISE, DEV_TAUX, DEV_DATE_MAJ FROM DEVISE ORDER BY DEV_ISO_DEVISE")
                    Assert.Equal({"CHF", "GBP", "USD"}, devises.Rows.Cast(Of DataRow)().Select(Function(l) CStr(l("DEV_ISO_DEVISE"))).ToArray())
                    ' CHF keeps the 0.95 typed by hand. GBP is 1 / 0.8 = 1.25 and USD is 1 / 1.25
                    ' = 0.8, the inverse of the file's units for one euro.
                    Assert.Equal({0.95, 1.25, 0.8}, devises.Rows.Cast(Of DataRow)().Select(Function(l) CDbl(l("DEV_TAUX"))).ToArray())
                    ' Rows are ordered CHF, GBP, USD. CHF, absent from the file, keeps a NULL
                    ' update date, while USD takes the date of the file's dated Cube.
                    Assert.Equal(DBNull.Value, devises.Rows(0)("DEV_DATE_MAJ"))
                    Assert.Equal(New Date(2026, 3, 2), CDate(devises.Rows(2)("DEV_DATE_MAJ")))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The ECB file read where the decimal separator is the point (an English Windows): the
    ''' rates kept are those of the file.
    ''' </summary>
    <Fact>
    Public Sub CoursDeDevises_LusDuFichierBCE_SousUneCultureAuPointDecimal()
        ' Refreshes the rates from the same file under a culture whose decimal separator is the
        ' point. The stored rates must be the same as under the default culture.
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' Only USD and GBP are seeded, both present in the file, so both must change.
                    Executer(inst, "SE_PaysDevise.accdb", "DELETE FROM DEVISE",
                        "INSERT INTO DEVISE (DEV_INTITULE_DEVISE, DEV_ISO_DEVISE, DEV_DECIMALE, DEV_TAUX) VALUES ('DOLLAR US', 'USD', 4, 1)",
                        "INSERT INTO DEVISE (DEV_INTITULE_DEVISE, DEV_ISO_DEVISE, DEV_DECIMALE, DEV_TAUX) VALUES ('LIVRE STERLING', 'GBP', 4, 1)")
                    ' A free port is chosen as in the test above. This site never fails: every
                    ' request gets the file.
                    Dim libre As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
                    libre.Start()
                    Dim intPort As Integer = CType(libre.LocalEndpoint, Net.IPEndPoint).Port
                    libre.Stop()
                    Dim site As New Net.HttpListener()
                    site.Prefixes.Add("http://127.0.0.1:" & intPort & "/")
                    site.Start()
                    Dim filSite As New Threading.Thread(
                        Sub()
                            Try
                                While True
                                    Dim ctx As Net.HttpListenerContext = site.GetContext()
                                    Dim b As Byte() = Text.Encoding.UTF8.GetBytes(FICHIER_BCE)
                                    ctx.Response.OutputStream.Write(b, 0, b.Length)
                                    ctx.Response.Close()
                                End While
                            Catch ex As Exception
                                ' The site closed.
                            End Try
                        End Sub) With {.IsBackground = True}
                    filSite.Start()
                    Dim strIni As String = Path.Combine(inst.Programme, "RalreRex.ini")
                    Dim strIniAvant As String = File.ReadAllText(strIni)
                    Dim ini As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(strIni)
                    ini.EcrireINI("GENERAL", "MajCoursDevise", "True")
                    ini.EcrireINI("INTERNET", "CoursDevise", "http://127.0.0.1:" & intPort & "/stats/eurofxref/eurofxref-daily.xml")
                    Dim r As Repondeur
                    Try
                        r = inst.Demarrer(
                            Sub(modules)
                            End Sub,
                            Function(f)
                                ' OK to the one message expected, the success of the refresh.
                                If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormModifCoursDevises Then
                                    ' The rates refreshed on a machine whose culture writes 1.25.
                                    Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                                    Try
                                        DirectCast(f, FormModifCoursDevises).SimpleButtonMajCours.PerformClick()
                                    Finally
                                        ' The thread's culture is set back in Finally, so the code
                                        ' that runs after the click formats as before even when
                                        ' the click throws.
                                        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
                                    End Try
                                    f.Close()
                                    Return True
                                End If
                                If TypeOf f IsNot Mainform Then Return False
                                Try
                                    DirectCast(f, Mainform).bbiMainMenuParametragesCoursDeDevises.PerformClick()
                                Finally
                                    f.Close()
                                End Try
                                Return True
                            End Function)
                    Finally
                        site.Close()
                        File.WriteAllText(strIni, strIniAvant)
                    End Try
                    ' A single message, the success. A parse error or a rate refused under this
                    ' culture would add another message or change the stored values.
                    Assert.Equal({"Les cours des devises ont été mis à jour."}, r.Messages.ToArray())
                    Dim devises As DataTable = Lire(inst, "SE_PaysDevise.accdb", "SELECT DEV_ISO_DEVISE, DEV_TAUX FROM DEVISE ORDER BY DEV_ISO_DEVISE")
                    ' Rows ordered GBP then USD: 1 / 0.8 = 1.25 and 1 / 1.25 = 0.8, as under the
                    ' default culture.
                    Assert.Equal({1.25, 0.8}, devises.Rows.Cast(Of DataRow)().Select(Function(l) CDbl(l("DEV_TAUX"))).ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Prints the company's list of bank accounts and the RIB of the emitting account. It captures
    ''' the text of each preview and checks the address, codes, key, IBAN and holder shown.
    ''' </summary>
    <Fact>
    Public Sub ApercuDesSocietesEtComptes_EtDuRIBEmetteur()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' The seeded company gets an address and a SIRET. Its account becomes type 1
                    ' with an IBAN and a BIC, which the RIB preview prints.
                    Executer(inst, "SE_SOCW.accdb",
                        "UPDATE SOCIETE SET SOC_AD1 = '12 RUE DES LILAS', SOC_CP = '75011', SOC_VILLE = 'PARIS', SOC_SIRET = '73282932000074'",
                        InsererCompte(Installation.SOCIETE, "COMPTE COURANT"),
                        "UPDATE DOMICILIATION_SOCIETE SET DOS_TYPE = '1', DOS_IBAN = 'FR7630004001230001234567843', DOS_BIC = 'BNPAFRPPXXX'")
                    Dim apercus As New List(Of String)
                    ' Printing systems already seen. The same preview window shows again for the
                    ' second report, and each report's text is taken once.
                    Dim vus As New HashSet(Of Object)
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                        End Sub,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormException Then Throw New Exception(DirectCast(f, FormException).RichTextBoxInfos.Text)
                            If TypeOf f Is FormImpressionDevExpress Then
                                ' One preview window serves every preview: it is asked again when it shows again,
                                ' with the printing system of its new report.
                                If vus.Add(DirectCast(f, FormImpressionDevExpress).PrintControl1.PrintingSystem) Then apercus.Add(Repondeur.TexteApercu(f))
                                f.Close()
                                ' The preview is closed here. The two previews must give two
                                ' texts, in the order they were asked for.
                                Return False
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' Sociétés: Aperçu avant impression; Comptes bancaires: Aperçu RIB émetteur.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSOC
                                ' The company group's print preview gives the list of bank
                                ' accounts of the current company.
                                Toolbar1.bbiBarreDOutilSocieteSocieteApercuAvantImpression.Links(0).PerformClick()
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SOCComptesBancaires.Links(0)
                                Toolbar1.bbiBarreDOutilSocieteComptesBancairesApercuRIBEmetteur.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Equal(2, apercus.Count)
                    Assert.Contains("Liste des Comptes Bancaires pour la société", apercus(0))
                    Assert.Contains("Siret :  73282932000074", apercus(0))
                    ' " +" allows any spacing. Agency and title come from InsererCompte, then the
                    ' bank, branch and account codes and the key 43.
                    Assert.Matches("PARIS BASTILLE +COMPTE COURANT +30004 00123 00012345678 43", apercus(0))
                    ' The footer counts one account for the company, whose name this test expects
                    ' to be SOCIETE ESSAI.
                    Assert.Contains("TOTAL : 1 compte pour la société SOCIETE ESSAI", apercus(0))
                    Assert.Contains("Relevé d'identité bancaire", apercus(1))
                    Assert.Matches("30004 +00123 +00012345678 +43", apercus(1))
                    Assert.Contains("BIC - SWIFT : BNPAFRPPXXX", apercus(1))
                    ' The RIB shows the IBAN in groups of four characters, so the first 24
                    ' characters of FR7630004001230001234567843 read FR76 3000 4001 2300 0123
                    ' 4567.
                    Assert.Contains("IBAN : FR76 3000 4001 2300 0123 4567", apercus(1))
                    Assert.Contains("Titulaire du compte : SOCIETE ESSAI", apercus(1))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' An account form built for both SEPA direct debit modules, core and B2B, must open with both
    ''' boxes ticked.
    ''' </summary>
    <Fact>
    Public Sub NouveauCompte_ProposePourLesPrelevementsSEPACoreEtB2B_CocheLesDeuxModules()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Dim coches As Boolean() = Nothing
                    inst.Demarrer(
                        Sub(modules)
                            ' Both direct debit modules are switched on, so the form shows both
                            ' boxes.
                            modules.SEPADebitDirect = True
                            modules.SEPADebitDirectB2b = True
                        End Sub,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.No : Return True
                            If TypeOf f Is FormException Then Throw New Exception(DirectCast(f, FormException).RichTextBoxInfos.Text)
                            If TypeOf f Is FormCompte Then
                                Dim frm As FormCompte = DirectCast(f, FormCompte)
                                ' The ticks are read as the form first shows, before any input,
                                ' and then the form is left. No means nothing is saved.
                                coches = {frm.chkSDD.Checked, frm.chkSDD_B2B.Checked}
                                frm.btnQuitter.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' A new account offered from its IBAN for both SEPA direct debit modules.
                            Try
                                ' The form is built here instead of from a toolbar, with the IBAN
                                ' and the two modules' values joined by a bar. ShowDialog lets the
                                ' handler see it while the main window stays open.
                                Using frm As New FormCompte(False, "FR7630004001230001234567843", True, ListeModule.ModuleSEPADebitDirect.ValeurModule & "|" & ListeModule.ModuleSEPADebitDirectB2B.ValeurModule, "FR12ZZZ123456")
                                    frm.ShowDialog()
                                End Using
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    ' coches stays Nothing if the form never showed, so this assert also fails in
                    ' that case.
                    Assert.Equal({True, True}, coches)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Unticking only SEPAmail on a currency account and then quitting must ask to save. Yes must
    ''' remove that application's record and leave the statements record.
    ''' </summary>
    <Fact>
    Public Sub CompteDevise_SEPAmailDecocheSeul_PuisQuitter_DemandeDEnregistrer_EtLeRetire()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Executer(inst, "SE_PaysDevise.accdb",
                        "INSERT INTO DEVISE (DEV_INTITULE_DEVISE, DEV_ISO_DEVISE, DEV_DECIMALE, DEV_TAUX) VALUES ('EURO', 'EUR', 2, 1)",
                        "INSERT INTO DEVISE (DEV_INTITULE_DEVISE, DEV_ISO_DEVISE, DEV_DECIMALE, DEV_TAUX) VALUES ('DOLLAR US', 'USD', 2, 0.9)",
                        "INSERT INTO PAYS (DEV_INTITULE_PAYS, DEV_ISO_PAYS, ID_DEVISE) VALUES ('FRANCE', 'FR', 1)")
                    ' A USD account for the statements and the SEPAmail requests.
                    Executer(inst, "SE_SOCW.accdb", InsererCompte(Installation.SOCIETE, "COMPTE USD"),
                        "UPDATE DOMICILIATION_SOCIETE SET DOS_TYPE = '1', DOS_DEVISE = 'USD', DOS_IBAN = 'FR7630004001230001234567843', DOS_BIC = 'BNPAFRPPXXX', DOS_QXBAN = 'QX21BDFEFRPP000777'",
                        "INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE) SELECT DOS_CODE, 'TRVW' FROM DOMICILIATION_SOCIETE",
                        "INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE, DOS_EMETTEUR) SELECT DOS_CODE, 'SMR', '12345' FROM DOMICILIATION_SOCIETE")
                    ' The account is seeded with two records: TRVW for statements and SMR with its
                    ' emitter number 12345. SEPAmail needs the QXBAN set just before.
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            modules.Releve = True
                            modules.SEPAmailRUBIS = True
                        End Sub,
                        Function(f)
                            ' Yes to saving the changes on leaving, No to the rest.
                            If Repondeur.EstMessage(f) Then f.DialogResult = If(Repondeur.TexteMessage(f).Contains("Voulez-vous enregistrer les modifications"), DialogResult.Yes, DialogResult.No) : Return True
                            If TypeOf f Is FormException Then Throw New Exception(DirectCast(f, FormException).RichTextBoxInfos.Text)
                            If TypeOf f Is FormCompteDevise Then
                                Dim frm As FormCompteDevise = DirectCast(f, FormCompteDevise)
                                ' Unticking SEPAmail alone is enough to mark the account as
                                ' changed, so quitting asks the question asserted below.
                                frm.chkSMR.Checked = False
                                frm.btnQuitter.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' Comptes devises: Modifier.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSOC
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SOCComptesDevises.Links(0)
                                Toolbar1.bbiBarreDOutilSocieteComptesEnDevisesModifier.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    ' The question on leaving is among the messages. Only it was answered Yes.
                    Assert.Contains("Les informations du compte ont été modifiées. Voulez-vous enregistrer les modifications ?", r.Messages)
                    ' After saving, only the TRVW record remains: the Yes on leaving removed the
                    ' SMR record along with its emitter number.
                    Assert.Equal({"TRVW"}, Lire(inst, "SE_SOCW.accdb", "SELECT APPL_CODE FROM NO_EMETTEUR").Rows.Cast(Of DataRow)().Select(Function(dr) CStr(dr(0))).ToArray())
                End Using
            End Sub)
    End Sub

End Class
