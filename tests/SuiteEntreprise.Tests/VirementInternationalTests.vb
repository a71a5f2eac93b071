''' <summary>
''' The international transfers (CFONB 320) and the MT101 transfers: countries and currencies,
''' banks, beneficiaries, waiting transfers and groups, the remittance files, the nodes' print
''' previews, each reached from the main window.
''' </summary>
Public Class VirementInternationalTests

    ''' <summary>
    ''' Opens a new connection to one of the installation's Access databases, found as strBase plus
    ''' ".accdb" under inst.Donnees, and returns it already open. The caller owns it and must
    ''' dispose it, as Executer and Lignes do with Using. Nothing is shared between calls, so each
    ''' read or write made between UI steps gets its own connection.
    ''' </summary>
    Private Shared Function Connexion(ByVal inst As Installation, ByVal strBase As String) As OleDbConnection
        Dim cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, strBase & ".accdb"))
        cnx.Open()
        Return cnx
    End Function

    ''' <summary>
    ''' Runs the statements in order on one connection and one reused command. It asserts that every
    ''' statement affects exactly one row, so a statement matching no row, or several, fails the
    ''' test at once. Setup that would touch two rows must therefore be split into two statements.
    ''' An empty ParamArray runs nothing.
    ''' </summary>
    Private Shared Sub Executer(ByVal inst As Installation, ByVal strBase As String, ParamArray strRequetes As String())
        Using cnx As OleDbConnection = Connexion(inst, strBase)
            Using cmd As OleDbCommand = cnx.CreateCommand()
                For Each strRequete As String In strRequetes
                    cmd.CommandText = strRequete
                    ' Example: "UPDATE VIREMENT SET VIR_IDNAT = ... WHERE VIR_MODULE = 0" touches
                    ' the one international transfer and passes. Without the WHERE it would touch
                    ' both seeded transfers, return 2 and fail here.
                    Assert.Equal(1, cmd.ExecuteNonQuery())
                Next
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Fills a new DataTable with the whole result of one query. The table keeps its rows after the
    ''' adapter and connection are disposed. Tests use Rows.Count for before-and-after checks and
    ''' ItemArray for column-by-column comparisons in SELECT order.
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

    ''' <summary>A message box: Yes to a deletion or a change asked for, No to the other questions (and the notices close).</summary>
    Private Shared Function RepondreMessage(ByVal f As Form) As Boolean
        ' The answer depends only on the message text. "Voulez-vous supprimer ce virement ?" and
        ' "Cette devise existe déjà. Voulez-vous la modifier ?" get Yes. "Voulez-vous transmettre
        ' la remise maintenant ?" gets No, so a remittance is never sent from these tests. It
        ' always returns True, marking the message as handled.
        Dim strTexte As String = Repondeur.TexteMessage(f)
        f.DialogResult = If(strTexte.Contains("supprimer") OrElse strTexte.Contains("Voulez-vous la modifier"), DialogResult.Yes, DialogResult.No)
        Return True
    End Function

    ''' <summary>A Japanese beneficiary of the company with its account and bank, as the beneficiary form writes them.</summary>
    Private Shared Sub BeneficiaireJaponais(ByVal inst As Installation)
        ' The rows refer to each other by literal ids of 1: the bank, the beneficiary and the
        ' company SOC_CODE. This relies on it running on a fresh installation where the first bank
        ' and beneficiary get id 1; the zero-amount group test likewise counts on its second
        ' beneficiary getting id 2. The account is type '2', with its number in DOB_IBAN and an
        ' empty DOB_COMPTE, the same shape the beneficiary test asserts the form writes.
        Executer(inst, "SE_VIRINTW",
            "INSERT INTO BANQUE (BQE_NOM, BQE_BIC, BQE_CODEPAYS, BQE_AD1, BQE_AD2, BQE_AD3) VALUES ('BANK OF TOKYO', 'BOTKJPJTXXX', 'JP', '', '', '')",
            "INSERT INTO BENEFICIAIRE (BENEF_CODE, BENEF_RS, BENEF_AD1, BENEF_AD2, BENEF_AD3, BENEF_CODEPAYS) VALUES ('TANAKA', 'TANAKA TRADING', '1-2 GINZA', '104-0061 TOKYO', '', 'JP')",
            "INSERT INTO DOMICILIATION_BENEFICIAIRE (DOB_AGENCE, DOB_COMPTE, DOB_IBAN, DOB_TYPE, ID_BANQUE, ID_BENEF) VALUES ('TOKYO GINZA', '', '1234567', '2', 1, 1)",
            "INSERT INTO SOCIETE_BENEFICIAIRE (ID_BENEF, SOC_CODE) VALUES (1, 1)")
    End Sub

    ''' <summary>
    ''' Drives the countries-and-currencies node and the banks node through the main window. The
    ''' handler counts how often each editing form opens, so the first opening is the New click and
    ''' the second is the Modify click. Values seen inside the callback are kept in locals and
    ''' asserted only after Demarrer returns.
    ''' </summary>
    <Fact>
    Public Sub PaysDevisesEtBanques_CodeIsoVideRefuse_PuisAjoutesEtModifies()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("VIRINT", "RFT")
                    Dim strErreur As String = Nothing
                    Dim intPays, intBanques, intBanquesGrille As Integer
                    ' Starts at -1 so that a final 0 proves the count was taken after the refused
                    ' save. If that branch never ran, the assertion fails on -1 instead of
                    ' passing.
                    Dim intApresRefus As Integer = -1
                    Dim dtPays As DataTable = Nothing, dtBanque As DataTable = Nothing
                    ' Demarrer receives a sub that switches modules on and a function called for
                    ' each form the application shows. The returned Repondeur's Messages holds the
                    ' message texts the assertions search.
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            ' Both modules are needed: the countries sit in the international
                            ' group, while the banks are reached from the MT101 group.
                            modules.VirementInternational = True
                            modules.OperationSwift = True
                        End Sub,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            ' An error window is recorded and closed with OK.
                            ' Assert.Null(strErreur) then fails with the error's text rather than
                            ' leaving the window open.
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormPaysDevises Then
                                Dim frm As FormPaysDevises = DirectCast(f, FormPaysDevises)
                                intPays += 1
                                ' The first opening saves twice. The first save, without the
                                ' country's ISO code, must be refused with nothing written in
                                ' either table. The second, after "BR" is typed, goes through the
                                ' shared click at the end of the branch. The second opening only
                                ' changes the rate, so the final rate shows the modification
                                ' reached the database.
                                If intPays = 1 Then
                                    ' A country without its ISO code: refused, nothing written.
                                    frm.txtIntitulePays.Text = "BRESIL"
                                    frm.cbosIntituleDevise.Text = "REAL BRESILIEN"
                                    frm.txtIsoDevise.Text = "BRL"
                                    frm.txtDecimales.Text = "2"
                                    ' The rate is typed with a decimal comma. The assertion reads
                                    ' it back through the invariant culture as "0.18", so the form
                                    ' must take the comma as the decimal separator.
                                    frm.txtCours.Text = "0,17"
                                    frm.btnEnregistrer.PerformClick()
                                    ' Adds the country rows named BRESIL to the currency rows with
                                    ' ISO code BRL. A sum of 0 shows the refused save wrote
                                    ' neither the country nor its currency.
                                    intApresRefus = Lignes(inst, "SE_PaysDevise", "SELECT * FROM PAYS WHERE DEV_INTITULE_PAYS = 'BRESIL'").Rows.Count + Lignes(inst, "SE_PaysDevise", "SELECT * FROM DEVISE WHERE DEV_ISO_DEVISE = 'BRL'").Rows.Count
                                    frm.txtIsoPays.Text = "BR"
                                Else
                                    frm.txtCours.Text = "0,18"
                                End If
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormBanque Then
                                Dim frm As FormBanque = DirectCast(f, FormBanque)
                                intBanques += 1
                                If intBanques = 1 Then
                                    frm.cbosBanque.Text = "BANK OF TOKYO"
                                    ' The country combo is set by value, the two-letter code, not
                                    ' by its displayed text.
                                    frm.cboCodePaysBanque.SelectedValue = "JP"
                                    frm.txtAdresseBanque1.Text = "2 MARUNOUCHI"
                                    frm.txtCodeBic.Text = "BOTKJPJTXXX"
                                Else
                                    frm.txtAdresseBanque2.Text = "CHIYODA TOKYO"
                                End If
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            ' Any form not matched above is left unhandled by returning False;
                            ' from here on f is the main window.
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user opens the countries and currencies, clicks New, then modifies the
                            ' country made; then the same with the banks.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            ' The Finally closes the main window even when a step throws, so the
                            ' run ends and the assertions below can report. Locals still at their
                            ' starting values then show which step was not reached.
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIRINT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirIntPayesDevises.Links(0)
                                Toolbar1.bbiBarreDOutilVirementInternationalPaysEtDevisesNouveau.Links(0).PerformClick()
                                ' The list shipped with the suite holds the other countries: the new one is found by its name.
                                DataGrid1.gvFrame2VirIntPaysDevises.FocusedRowHandle = Enumerable.Range(0, DataGrid1.gvFrame2VirIntPaysDevises.RowCount).First(Function(i) CStr(DataGrid1.gvFrame2VirIntPaysDevises.GetDataRow(i)("DEV_INTITULE_PAYS")) = "BRESIL")
                                Toolbar1.bbiBarreDOutilVirementInternationalPaysEtDevisesModifier.Links(0).PerformClick()
                                ' Joins each country to its currency and keeps the ISO code "BR".
                                ' The later Single requires exactly one match, so a second BR
                                ' country made by the modify would fail it.
                                dtPays = Lignes(inst, "SE_PaysDevise", "SELECT DEV_INTITULE_PAYS, DEV_ISO_PAYS, DEV_INTITULE_DEVISE, DEV_ISO_DEVISE, DEV_DECIMALE, DEV_TAUX FROM PAYS, DEVISE WHERE PAYS.ID_DEVISE = DEVISE.ID_DEVISE AND DEV_ISO_PAYS = 'BR'")
                                ' The banks from the MT101 module, which shares them.
                                m.nbcModulesFrame1.ActiveGroup = m.nbgMT101
                                m.nbcModulesFrame1.SelectedLink = m.nbi_Mt101Banques.Links(0)
                                Toolbar1.bbiBarreDOutilMT101BanquesNouveau.Links(0).PerformClick()
                                ' Only one bank exists in this installation, so row 0 is the bank
                                ' just created.
                                DataGrid1.gvFrame2MT101Banques.FocusedRowHandle = 0
                                Toolbar1.bbiBarreDOutilMT101BanquesModifier.Links(0).PerformClick()
                                intBanquesGrille = DataGrid1.gvFrame2MT101Banques.RowCount
                                ' Read from the database, not from the grid, once the Modify click
                                ' has returned.
                                dtBanque = Lignes(inst, "SE_VIRINTW", "SELECT BQE_NOM, BQE_CODEPAYS, BQE_AD1, BQE_AD2, BQE_BIC FROM BANQUE")
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' Both messages must have appeared: the refusal of the save without ISO code,
                    ' and the question about an existing currency. RepondreMessage answers Yes to
                    ' that question, so the rate change is written.
                    Assert.Contains("Veuillez saisir le code ISO du pays.", r.Messages)
                    Assert.Contains("Cette devise existe déjà. Voulez-vous la modifier ?", r.Messages)
                    Assert.Equal(0, intApresRefus)
                    Assert.Equal(2, intPays)
                    ' Each value goes through Convert.ToString with the invariant culture, so the
                    ' decimals and the rate compare as "2" and "0.18" whatever the machine's
                    ' culture. The expected order is the SELECT's column order.
                    Assert.Equal({"BRESIL", "BR", "REAL BRESILIEN", "BRL", "2", "0.18"}, dtPays.Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(o) Convert.ToString(o, Globalization.CultureInfo.InvariantCulture)).ToArray())
                    Assert.Equal(2, intBanques)
                    Assert.Equal(1, intBanquesGrille)
                    Assert.Equal({"BANK OF TOKYO", "JP", "2 MARUNOUCHI", "CHIYODA TOKYO", "BOTKJPJTXXX"}, dtBanque.Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(o) o.ToString()).ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The beneficiary form opens twice. New makes one refused save and then an accepted one;
    ''' Modify changes the name. The delete question is answered Yes by RepondreMessage because its
    ''' text contains "supprimer".
    ''' </summary>
    <Fact>
    Public Sub Beneficiaires_AdresseIncompleteRefusee_PuisNouveauModifieSupprime()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("VIRINT")
                    Dim strErreur As String = Nothing
                    Dim intFormulaires As Integer = 0
                    Dim intApresRefus As Integer = -1
                    Dim dtCree As DataTable = Nothing, dtModifie As DataTable = Nothing
                    Dim intLignesApresSuppression As Integer = -1
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.VirementInternational = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormBeneficiaireInternational Then
                                Dim frm As FormBeneficiaireInternational = DirectCast(f, FormBeneficiaireInternational)
                                intFormulaires += 1
                                If intFormulaires = 1 Then
                                    frm.cbosCodeBenef.Text = "TANAKA"
                                    frm.txtRaisonSociale.Text = "TANAKA TRADING"
                                    frm.cboCodePays.SelectedValue = "JP"
                                    ' The bank's country shapes the account boxes, so it comes before the account number.
                                    frm.cbosCompte.Text = "TOKYO GINZA"
                                    frm.cbosBanque.Text = "BANK OF TOKYO"
                                    ' btnMontrerBanque is clicked before the bank's country, BIC
                                    ' and account are filled on the same form.
                                    frm.btnMontrerBanque.PerformClick()
                                    frm.cboCodePaysBanque.SelectedValue = "JP"
                                    frm.txtCodeBic.Text = "BOTKJPJTXXX"
                                    ' Choosing BBAN rather than IBAN makes the number a national
                                    ' account number. The assertion finds it stored with type "2".
                                    frm.radBBAN.Checked = True
                                    frm.txtBban0.Text = "1234567"
                                    ' Outside the European Economic Area, both address lines: refused, nothing written.
                                    frm.txtAdresse1.Text = "1-2 GINZA"
                                    frm.btnEnregistrer.PerformClick()
                                    ' Counted between the refused save and the retry. 0
                                    ' beneficiaries means the refusal wrote nothing, not even a
                                    ' partial row.
                                    intApresRefus = Lignes(inst, "SE_VIRINTW", "SELECT * FROM BENEFICIAIRE").Rows.Count
                                    frm.txtAdresse2.Text = "104-0061 TOKYO"
                                Else
                                    frm.txtRaisonSociale.Text = "TANAKA TRADING CO"
                                End If
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user opens the beneficiaries, clicks New, then modifies and deletes the one made.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIRINT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirIntBenef.Links(0)
                                Toolbar1.bbiBarreDOutilVirementInternationalBeneficiairesNouveau.Links(0).PerformClick()
                                ' Chains the beneficiary to its account, its bank and its company
                                ' link. Single in the assertion needs exactly one full chain, so a
                                ' missing bank or company row leaves the join empty and fails.
                                dtCree = Lignes(inst, "SE_VIRINTW", "SELECT BENEF_CODE, BENEF_RS, BENEF_AD1, BENEF_AD2, BENEF_CODEPAYS, DOB_AGENCE, DOB_COMPTE, DOB_IBAN, DOB_TYPE, BQE_NOM, BQE_BIC, BQE_CODEPAYS, SOC_CODE " &
                                    "FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, BANQUE, SOCIETE_BENEFICIAIRE WHERE DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " &
                                    "AND BANQUE.ID_BANQUE = DOMICILIATION_BENEFICIAIRE.ID_BANQUE AND SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF")
                                DataGrid1.gvFrame2VirIntBeneficiaires.FocusedRowHandle = 0
                                Toolbar1.bbiBarreDOutilVirementInternationalBeneficiairesModifier.Links(0).PerformClick()
                                dtModifie = Lignes(inst, "SE_VIRINTW", "SELECT BENEF_CODE, BENEF_RS FROM BENEFICIAIRE")
                                ' A bsi item, unlike the bbi items around it, but it is clicked
                                ' the same way through its first link.
                                Toolbar1.bsiBarreDOutilVirementInternationalBeneficiairesSupprimer.Links(0).PerformClick()
                                ' The grid is counted right after the delete, and both tables are
                                ' checked below. The delete must remove the account row along with
                                ' the beneficiary.
                                intLignesApresSuppression = DataGrid1.gvFrame2VirIntBeneficiaires.RowCount
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal(2, intFormulaires)
                    Assert.Contains("Hors de l'Espace économique européen, les deux lignes d'adresse sont obligatoires.", r.Messages)
                    Assert.Equal(0, intApresRefus)
                    ' The account number (type 2, not an IBAN) is kept in the account's IBAN column.
                    Assert.Equal({"TANAKA", "TANAKA TRADING", "1-2 GINZA", "104-0061 TOKYO", "JP", "TOKYO GINZA", "", "1234567", "2", "BANK OF TOKYO", "BOTKJPJTXXX", "JP", "1"},
                                 dtCree.Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(o) o.ToString()).ToArray())
                    ' Only the company name changed on Modify. Single also shows the modify added
                    ' no second beneficiary.
                    Assert.Equal("TANAKA TRADING CO", CStr(dtModifie.Rows.Cast(Of DataRow).Single()("BENEF_RS")))
                    Assert.Contains("Voulez-vous supprimer ce bénéficiaire ?", r.Messages)
                    Assert.Equal(0, intLignesApresSuppression)
                    Assert.Equal(0, Lignes(inst, "SE_VIRINTW", "SELECT * FROM BENEFICIAIRE").Rows.Count)
                    Assert.Equal(0, Lignes(inst, "SE_VIRINTW", "SELECT * FROM DOMICILIATION_BENEFICIAIRE").Rows.Count)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Seeds the beneficiary in SQL. Through the UI it then creates, modifies and deletes one
    ''' waiting transfer, creates a group, adds the beneficiary to it and reads the group's
    ''' transfers. The form counter tells the New opening of the transfer form from the Modify one.
    ''' </summary>
    <Fact>
    Public Sub VirementsEnAttente_MontantVideRefuse_PuisNouveauEnDeviseModifieSupprime_GroupeEtVirementsGroupes()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("VIRINT")
                    BeneficiaireJaponais(inst)
                    Dim strErreur As String = Nothing
                    Dim intFormulaires As Integer = 0
                    Dim intApresRefus As Integer = -1
                    Dim dtCree As DataTable = Nothing, dtModifie As DataTable = Nothing
                    Dim intApresSuppression As Integer = -1
                    Dim strGroupe As String = Nothing
                    Dim intMembres As Integer = -1, intVirementsGroupes As Integer = -1
                    Dim objMontantGroupe As Object = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.VirementInternational = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormVirementInternational Then
                                Dim frm As FormVirementInternational = DirectCast(f, FormVirementInternational)
                                intFormulaires += 1
                                If intFormulaires = 1 Then
                                    ' The beneficiary chosen fills its account and bank; in yen, without an amount: refused.
                                    frm.cbosCodeBenef.SelectedValue = 1
                                    frm.cboDevise.SelectedValue = "JPY"
                                    frm.txtReference.Text = "FACT 17"
                                    frm.txtMotif1.Text = "FACTURE 17"
                                    frm.btnEnregistrer.PerformClick()
                                    ' Counted before any amount is typed: 0 transfer rows confirms
                                    ' the refused save wrote nothing.
                                    intApresRefus = Lignes(inst, "SE_VIRINTW", "SELECT * FROM VIREMENT").Rows.Count
                                    ' The amount is typed into the inner text box returned by
                                    ' getTextbox(), not into the amount control itself.
                                    frm.txtMontant.getTextbox().Text = "250000"
                                    frm.btnEnregistrer.PerformClick()
                                Else
                                    frm.txtMontant.getTextbox().Text = "180000"
                                    ' The modify opening saves through btnEnregistrerModif, not
                                    ' the button used on creation.
                                    frm.btnEnregistrerModif.PerformClick()
                                End If
                                Return True
                            End If
                            If TypeOf f Is FormNouveauGroupe Then
                                DirectCast(f, FormNouveauGroupe).txtGroupe.Text = "FOURNIS"
                                DirectCast(f, FormNouveauGroupe).btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormBeneficiaireInternationalGroupe Then
                                ' The beneficiary's line of the group: amount, currency and reference in the grid, the motive in its box.
                                Dim frm As FormBeneficiaireInternationalGroupe = DirectCast(f, FormBeneficiaireInternationalGroupe)
                                frm.cbosCodeBenef.SelectedValue = 1
                                ' Row 0's cells are set by column name. The assertion reads them
                                ' back from REPERE_BENEFICIAIRE's matching BENEF_ columns as
                                ' "40000", "JPY" and "LOYER".
                                frm.GridViewGroupe.SetRowCellValue(0, "BENEF_MONTANT", 40000)
                                frm.GridViewGroupe.SetRowCellValue(0, "BENEF_DEVISE", "JPY")
                                frm.GridViewGroupe.SetRowCellValue(0, "BENEF_REF_OPE", "LOYER")
                                frm.txtMotif1.Text = "LOYER MARS"
                                ' Focus moves into the motive box and then onto the save button
                                ' before the click, as a user's would. The saved line must hold
                                ' both the grid's edited cells and the motive, as the
                                ' REPERE_BENEFICIAIRE assertion checks.
                                frm.txtMotif1.Focus()
                                frm.btnEnregistrer.Focus()
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' A new waiting transfer, modified, then deleted.
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIRINT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirIntEnAttente.Links(0)
                                Toolbar1.bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteNouveau.Links(0).PerformClick()
                                ' Snapshot taken right after the New click and before Modify
                                ' changes the amount, so the 250000 asserted below comes from this
                                ' copy.
                                dtCree = Lignes(inst, "SE_VIRINTW", "SELECT * FROM VIREMENT")
                                DataGrid1.gvFrame2VirIntEnAttente.FocusedRowHandle = 0
                                Toolbar1.bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteModifier.Links(0).PerformClick()
                                dtModifie = Lignes(inst, "SE_VIRINTW", "SELECT VIR_MONTANT FROM VIREMENT")
                                Toolbar1.bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteSupprimer.Links(0).PerformClick()
                                ' Counted from the database after the delete, whose question
                                ' RepondreMessage answers Yes.
                                intApresSuppression = Lignes(inst, "SE_VIRINTW", "SELECT * FROM VIREMENT").Rows.Count
                                ' A group, the beneficiary added to it, and the group's transfers.
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirIntGroupesBenef.Links(0)
                                ' New group asks the name through FormNouveauGroupe, which gets
                                ' FOURNIS. Add to group then opens the group-line form handled
                                ' above.
                                Toolbar1.bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesNouveauGroupe.Links(0).PerformClick()
                                Toolbar1.bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesAjouterAuGroupe.Links(0).PerformClick()
                                intMembres = DataGrid1.gvFrame2VirIntGroupeDeBenef.RowCount
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirIntGroupes.Links(0)
                                ' The group selector's text must name the new group. The node's
                                ' grid lists the transfers built from the group's standing
                                ' amounts.
                                strGroupe = Recherche.cboselectionVirIntVirGroupesSelectionnezUnGroupe.Text
                                intVirementsGroupes = DataGrid1.gvFrame2VirIntVirGroupes.RowCount
                                ' The guard keeps an empty list from throwing in GetDataRow.
                                ' objMontantGroupe stays Nothing, and the count assertion reports
                                ' the failure.
                                If intVirementsGroupes > 0 Then objMontantGroupe = DataGrid1.gvFrame2VirIntVirGroupes.GetDataRow(0)("VIR_MONTANT")
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Contains("Veuillez saisir le montant.", r.Messages)
                    Assert.Equal(0, intApresRefus)
                    ' The beneficiary's name, address, account and bank copied on the transfer, in yen (no decimals).
                    Dim v As DataRow = dtCree.Rows.Cast(Of DataRow).Single()
                    ' Selected columns of the one transfer row are compared as strings. "010",
                    ' "14" and "0" are the economic, fee and settlement codes the form wrote
                    ' without their being typed. REV_NUM is DBNull, whose ToString is "", so the
                    ' transfer belongs to no remittance yet.
                    Assert.Equal({"TANAKA", "TANAKA TRADING", "1-2 GINZA", "JP", "TOKYO GINZA", "1234567", "2", "BANK OF TOKYO", "BOTKJPJTXXX", "JPY", "0", "FACT 17", "FACTURE 17", "010", "14", "0", ""},
                                 {v("BENEF_CODE"), v("VIR_RS"), v("VIR_AD1"), v("VIR_BENEF_CODEPAYS"), v("VIR_AGENCE"), v("VIR_IBAN"), v("VIR_TYPE"), v("VIR_BQE_NOM"), v("VIR_BQE_BIC"), v("VIR_DEVISE"), v("VIR_NBDECIMALE"),
                                  v("VIR_REF_OPE"), v("VIR_MOTIF1"), v("VIR_ECO"), v("VIR_FRAIS"), v("VIR_MODE_REG"), v("REV_NUM")}.Select(Function(o) o.ToString()).ToArray())
                    Assert.Equal(250000D, CDec(v("VIR_MONTANT")))
                    Assert.Equal(180000D, CDec(dtModifie.Rows.Cast(Of DataRow).Single()("VIR_MONTANT")))
                    Assert.Contains("Voulez-vous supprimer ce virement ?", r.Messages)
                    Assert.Equal(0, intApresSuppression)
                    Dim dtGroupe As DataTable = Lignes(inst, "SE_VIRINTW", "SELECT BENEF_REPERE, ID_BENEF, DOB_CODE, BENEF_MONTANT, BENEF_DEVISE, BENEF_REF_OPE, BENEF_MOTIF1 FROM REPERE_BENEFICIAIRE")
                    ' The group line holds the group name, the beneficiary id and its account code
                    ' (both 1), and the amount, currency, reference and motive entered in the
                    ' group's form.
                    Assert.Equal({"FOURNIS", "1", "1", "40000", "JPY", "LOYER", "LOYER MARS"}, dtGroupe.Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(o) o.ToString()).ToArray())
                    Assert.Equal(1, intMembres)
                    Assert.Equal("FOURNIS", strGroupe)
                    Assert.Equal(1, intVirementsGroupes)
                    ' The group's transfer carries the standing amount, 40000, not the 250000 or
                    ' 180000 of the deleted waiting transfer.
                    Assert.Equal(40000D, CDec(objMontantGroupe))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The group has two members, a normal one and one at amount 0 with an empty DOB_IBAN. The
    ''' grouped list shows both as 2 rows. Yet Create remittance raises no message and opens the
    ''' preparation form, which is cancelled so nothing is written.
    ''' </summary>
    <Fact>
    Public Sub VirementsGroupes_MembreAMontantNulSansIban_RemisePreparee()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("VIRINT")
                    BeneficiaireJaponais(inst)
                    ' A second member, with no IBAN, at 0 in the group: the remittance leaves it out.
                    Executer(inst, "SE_VIRINTW",
                        "INSERT INTO BENEFICIAIRE (BENEF_CODE, BENEF_RS, BENEF_AD1, BENEF_AD2, BENEF_AD3, BENEF_CODEPAYS) VALUES ('SATO', 'SATO KK', '3-4 UMEDA', '530-0001 OSAKA', '', 'JP')",
                        "INSERT INTO DOMICILIATION_BENEFICIAIRE (DOB_AGENCE, DOB_COMPTE, DOB_IBAN, DOB_TYPE, ID_BANQUE, ID_BENEF) VALUES ('OSAKA UMEDA', '', '', '2', 1, 2)",
                        "INSERT INTO SOCIETE_BENEFICIAIRE (ID_BENEF, SOC_CODE) VALUES (2, 1)",
                        "INSERT INTO REPERE_BENEFICIAIRE (BENEF_REPERE, ID_BENEF, DOB_CODE, BENEF_MONTANT, BENEF_DEVISE, BENEF_NBDECIMALE, BENEF_REF_OPE, BENEF_MOTIF1, BENEF_ECO, BENEF_FRAIS, BENEF_MODE_REG) VALUES ('FOURNIS', 1, 1, 40000, 'JPY', 0, 'LOYER', 'LOYER MARS', '010', '14', '0')",
                        "INSERT INTO REPERE_BENEFICIAIRE (BENEF_REPERE, ID_BENEF, DOB_CODE, BENEF_MONTANT, BENEF_DEVISE, BENEF_NBDECIMALE, BENEF_REF_OPE, BENEF_MOTIF1, BENEF_ECO, BENEF_FRAIS, BENEF_MODE_REG) VALUES ('FOURNIS', 2, 2, 0, 'JPY', 0, 'LOYER', 'LOYER MARS', '010', '14', '0')")
                    Dim strErreur As String = Nothing
                    Dim intVirementsGroupes As Integer = -1
                    Dim blnRemiseOuverte As Boolean = False
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.VirementInternational = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormPrepRemiseVirementInternational Then
                                blnRemiseOuverte = True
                                ' Cancel closes the preparation without creating a remittance;
                                ' blnRemiseOuverte only records that the form was reached.
                                f.DialogResult = DialogResult.Cancel
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIRINT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirIntGroupes.Links(0)
                                intVirementsGroupes = DataGrid1.gvFrame2VirIntVirGroupes.RowCount
                                Toolbar1.bbiBarreDOutilVirementInternationalVirementsInternationauxGroupesCreerRemise.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal(2, intVirementsGroupes)
                    ' No message at all: no warning or question was raised about the zero-amount
                    ' member.
                    Assert.Empty(r.Messages)
                    Assert.True(blnRemiseOuverte)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Seeds one waiting transfer, then blanks its three codes with one UPDATE that must match
    ''' exactly that row. The detail panel must still show the reference, with "Non renseigné" for
    ''' the missing economic code.
    ''' </summary>
    <Fact>
    Public Sub VirementsEnAttente_DetailDUnVirementSansCodeEconomique_NonRenseigne()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("VIRINT")
                    BeneficiaireJaponais(inst)
                    VirementEnAttente(inst, "250000", "FACT 17")
                    ' A transfer stored without economic, fee or settlement code.
                    Executer(inst, "SE_VIRINTW", "UPDATE VIREMENT SET VIR_ECO = NULL, VIR_FRAIS = NULL, VIR_MODE_REG = NULL")
                    Dim strErreur As String = Nothing
                    Dim strCodeEco As String = Nothing, strReference As String = Nothing
                    ' The Repondeur is not kept, since this test asserts no message.
                    inst.Demarrer(
                        Sub(modules) modules.VirementInternational = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' The detail panel shows the first waiting transfer.
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIRINT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirIntEnAttente.Links(0)
                                strCodeEco = Details.lblFrame3VirIntEnAttenteDetailVirementCodeEco.Text
                                strReference = Details.lblFrame3VirIntEnAttenteDetailVirementReference.Text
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

    ''' <summary>A waiting transfer in yen to the Japanese beneficiary, as the transfer form writes it (VIR_MODULE 0, the international transfers; 2, MT101).</summary>
    Private Shared Sub VirementEnAttente(ByVal inst As Installation, ByVal strMontant As String, ByVal strReference As String, Optional ByVal intModule As Integer = 0)
        ' The amount is concatenated unquoted, so strMontant must be a numeric literal. The
        ' reference is concatenated between quotes. REV_NUM is left unset, so the row is a
        ' transfer not yet remitted. Its ids 1 (company, account, beneficiary, bank) point to the
        ' rows made by BeneficiaireJaponais, which must run first.
        Executer(inst, "SE_VIRINTW",
            "INSERT INTO VIREMENT (SOC_CODE, DOB_CODE, BENEF_CODE, ID_BENEF, VIR_RS, VIR_AD1, VIR_AD2, VIR_AD3, VIR_BENEF_CODEPAYS, VIR_AGENCE, ID_BANQUE, VIR_BQE_NOM, VIR_BQE_CODEPAYS, VIR_BQE_AD1, VIR_BQE_AD2, VIR_BQE_AD3, VIR_BQE_BIC, VIR_IBAN, VIR_TYPE, VIR_MONTANT, VIR_DEVISE, VIR_NBDECIMALE, VIR_REF_OPE, VIR_MOTIF1, VIR_REPERE, VIR_ECO, VIR_FRAIS, VIR_MODE_REG, VIR_MODULE, VIR_QUALIFIANT_MONTANT_ORDRE) " &
            "VALUES (1, 1, 'TANAKA', 1, 'TANAKA TRADING', '1-2 GINZA', '104-0061 TOKYO', '', 'JP', 'TOKYO GINZA', 1, 'BANK OF TOKYO', 'JP', '', '', '', 'BOTKJPJTXXX', '1234567', '2', " & strMontant & ", 'JPY', 0, '" & strReference & "', 'FACTURE', '', '010', '14', '0', " & intModule & ", 0)")
    End Sub

    ''' <summary>The company's address and SIRET, and its account given as an IBAN with the name of its remittance files.</summary>
    Private Shared Sub CompteDeRemise(ByVal inst As Installation, ByVal strNomFichier As String)
        ' Neither UPDATE has a WHERE, so Executer's one-row check requires exactly one company and
        ' one company account. DOS_NOMFIC becomes the base name of the remittance file found under
        ' Remises, for example VINT01.ETR or VMT01.RFT.
        Executer(inst, "SE_SOCW", "UPDATE SOCIETE SET SOC_AD1 = '12 RUE DES LILAS', SOC_CP = '75011', SOC_VILLE = 'PARIS', SOC_SIRET = '73282932000074'",
                 "UPDATE DOMICILIATION_SOCIETE SET DOS_NOMFIC = '" & strNomFichier & "', DOS_TYPE = '1'")
    End Sub

    ''' <summary>The account to debit abroad, in dollars, that the company's account orders through MT101.</summary>
    Private Shared Sub CompteADebiterALEtranger(ByVal inst As Installation)
        ' Adds one foreign account on company account 1 (DOS_CODE 1), in USD with 2 decimals and
        ' type '2'. The MT101 preparation form offers it preselected, and the RFT header carries
        ' its BIC, number and currency.
        Executer(inst, "SE_SOCW", "INSERT INTO COMPTE_RFT (DOS_CODE, DOS_BANQUE_RFT, DOS_BIC_RFT, DOS_CODEPAYS_RFT, DOS_DEVISE_RFT, DOS_NBDECIMALE_RFT, DOS_IBAN_RFT, DOS_TYPE_RFT) " &
                                 "VALUES (1, 'BANK OF AMERICA', 'BOFAUS3NXXX', 'US', 'USD', 2, '123456789', '2')")
    End Sub

    Private Shared Function Copie(ByVal dr As DataRow) As DataRow
        ' Clone copies only the schema, and ImportRow then copies the row's values into the new
        ' table. The returned row stays readable after the main window and its grids are closed.
        Dim dt As DataTable = dr.Table.Clone()
        dt.ImportRow(dr)
        Return dt.Rows(0)
    End Function

    ''' <summary>
    ''' Remits two waiting yen transfers, of 250000 and 12000, through the UI. It checks the refusal
    ''' without a remittance number, the CFONB 320 file written under Remises and the
    ''' REMISE_VIREMENT link. It then checks how the transfers appear in the Encours, Historique and
    ''' send-box nodes.
    ''' </summary>
    <Fact>
    Public Sub PreparerRemise_ReferenceVideRefusee_PuisFichierCFONB320DansRemisesEtBoiteDEnvoi_VirementsEnEncoursEtHistorique()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("VIRINT")
                    BeneficiaireJaponais(inst)
                    CompteDeRemise(inst, "VINT01")
                    VirementEnAttente(inst, "250000", "FACT 17")
                    VirementEnAttente(inst, "12000", "FACT 18")
                    ' The remittance file is expected in the Remises folder under inst.Racine.
                    ' Directory.GetFiles needs that folder to exist to count 0 after the refusal.
                    Dim strRemises As String = Path.Combine(inst.Racine, "Remises")
                    Dim strErreur As String = Nothing
                    Dim strTotal As String = Nothing
                    Dim intFichiersApresRefus As Integer = -1, intRemisesApresRefus As Integer = -1
                    Dim intEnAttente As Integer = -1, intEnCours As Integer = -1
                    Dim drHistorique As DataRow = Nothing, drBoite As DataRow = Nothing
                    Dim objGroupe As Object = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            modules.VirementInternational = True
                            modules.Transmission = True
                        End Sub,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormPrepRemiseVirementInternational Then
                                ' The company's only account comes chosen; without a remittance number, refused.
                                Dim frm As FormPrepRemiseVirementInternational = DirectCast(f, FormPrepRemiseVirementInternational)
                                ' \s matches every whitespace character, including non-breaking
                                ' spaces, and each becomes a plain space. The label's "262 000"
                                ' then compares as typed. Worked: 250000 + 12000 = 262000 over 2
                                ' transfers.
                                strTotal = Text.RegularExpressions.Regex.Replace(frm.lblTotal.Text, "\s", " ")
                                frm.btnValider.PerformClick()
                                ' Both counts are taken after the refused click and before the
                                ' number is typed: no file in Remises and no REMISE_VIREMENT row.
                                intFichiersApresRefus = Directory.GetFiles(strRemises).Length
                                intRemisesApresRefus = Lignes(inst, "SE_VIRINTW", "SELECT * FROM REMISE_VIREMENT").Rows.Count
                                frm.txtRefRemise.Text = "REMISE 1"
                                frm.btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' The user opens Fichiers > Virement international, selects the waiting transfers and prepares their remittance.
                                m.bbiMainMenuFichiersVirementInternational.PerformClick(m.bbiMainMenuFichiersVirementInternational.Links(0))
                                objGroupe = m.nbcModulesFrame1.ActiveGroup
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirIntEnAttente.Links(0)
                                ' Selecting every row puts both seeded transfers in the
                                ' remittance, and the waiting list must then be empty.
                                DataGrid1.gvFrame2VirIntEnAttente.SelectAll()
                                Toolbar1.bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttentePreparerRemise.Links(0).PerformClick()
                                intEnAttente = DataGrid1.gvFrame2VirIntEnAttente.RowCount
                                ' Encours: the remitted transfers, once the box of the executed ones is clicked.
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirIntEnCours.Links(0)
                                Dim ce As DevExpress.XtraEditors.CheckEdit = Recherche.ceselectionVirIntEncoursRemisEtExecutes
                                ce.Checked = True
                                ' After Checked is set, a left-button mouse-up at (5, 5) is raised
                                ' on the editor's first inner control. Reflection is needed
                                ' because OnMouseUp is protected on Control. The Encours grid then
                                ' has to list the 2 remitted transfers.
                                GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ce.Controls(0), {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                                intEnCours = DataGrid1.gvFrame2VirIntEncours.RowCount
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirIntHistorique.Links(0)
                                ' Copied only when exactly one remittance is listed. Otherwise
                                ' drHistorique stays Nothing and the assertions on it fail.
                                If DataGrid1.gvFrame2VirIntHistorique.RowCount = 1 Then drHistorique = Copie(DataGrid1.gvFrame2VirIntHistorique.GetDataRow(0))
                                ' Transmission > Boîte d'envoi
                                m.nbcModulesFrame1.ActiveGroup = m.nbgTRANS
                                m.nbcModulesFrame1.SelectedLink = m.nbi_TransBoiteEnvoi.Links(0)
                                If DataGrid1.gvFrame2TransmissionBoiteEnvoi.RowCount = 1 Then drBoite = Copie(DataGrid1.gvFrame2TransmissionBoiteEnvoi.GetDataRow(0))
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal("nbgVIRINT", DirectCast(objGroupe, DevExpress.XtraNavBar.NavBarGroup).Name)
                    Assert.Equal("2 virements pour un montant de 262 000 JPY", strTotal)
                    Assert.Contains("Veuillez saisir le numéro de remise.", r.Messages)
                    Assert.Equal(0, intFichiersApresRefus)
                    Assert.Equal(0, intRemisesApresRefus)

                    ' The CFONB 320 file of the account (DOS_NOMFIC and .ETR): the header with the remittance's
                    ' reference and currency, each transfer's beneficiary, reference and amount in yen (14 digits,
                    ' then 0 decimals) with its bank's BIC, then the total.
                    Dim strLignes As String() = File.ReadAllLines(Path.Combine(strRemises, "VINT01.ETR"))
                    ' Every record is 320 characters. Offsets below are zero-based: the remittance
                    ' number at 172 for 16 characters, and the currency at 317 for 3, the header's
                    ' last three characters.
                    Assert.All(strLignes, Sub(l) Assert.Equal(320, l.Length))
                    Assert.StartsWith("03PI", strLignes(0))
                    Assert.Equal("REMISE 1", strLignes(0).Substring(172, 16).Trim())
                    Assert.Equal("JPY", strLignes(0).Substring(317, 3))
                    ' 04PI lines are the transfer records, one per transfer, in the order FACT 17
                    ' then FACT 18.
                    Dim strVirements As String() = strLignes.Where(Function(l) l.StartsWith("04PI")).ToArray()
                    Assert.Equal(2, strVirements.Length)
                    Assert.All(strVirements, Sub(l) Assert.Equal("TANAKA TRADING", l.Substring(45, 35).Trim()))
                    Assert.Equal({"FACT 17", "FACT 18"}, strVirements.Select(Function(l) l.Substring(204, 16).Trim()).ToArray())
                    ' Worked: 250000 padded to 14 digits is 00000000250000, followed by the
                    ' decimal count 0. 12000 gives 00000000012000, then 0.
                    Assert.Equal({"000000002500000", "000000000120000"}, strVirements.Select(Function(l) l.Substring(225, 15)).ToArray())
                    ' Each transfer has one 05PI record carrying its bank's BIC, so there are two.
                    Assert.Equal(2, strLignes.Count(Function(l) l.StartsWith("05PI") AndAlso l.Contains("BOTKJPJTXXX")))
                    Assert.StartsWith("08PI", strLignes.Last())
                    ' The closing 08PI record holds 262000, that is 250000 + 12000, padded to 18
                    ' digits.
                    Assert.Contains("000000000000262000", strLignes.Last())

                    ' Joins each transfer to its remittance through REV_NUM. Two rows, both REMISE
                    ' 1, show both transfers were attached to the one remittance.
                    Dim dtVirements As DataTable = Lignes(inst, "SE_VIRINTW", "SELECT REV_REFERENCE FROM VIREMENT, REMISE_VIREMENT WHERE VIREMENT.REV_NUM = REMISE_VIREMENT.REV_NUM")
                    Assert.Equal({"REMISE 1", "REMISE 1"}, dtVirements.Rows.Cast(Of DataRow).Select(Function(l) CStr(l("REV_REFERENCE"))).ToArray())
                    Assert.Equal(0, intEnAttente)
                    Assert.Equal(2, intEnCours)
                    ' The history row sums the remittance: 2 transfers, 262000 in JPY, under the
                    ' number typed in the preparation form.
                    Assert.Equal({"REMISE 1", "2", "262000", "JPY"}, {drHistorique("REV_REFERENCE"), drHistorique("NB_VIREMENTS"), drHistorique("VIR_MONTANT"), drHistorique("VIR_DEVISE")}.Select(Function(o) o.ToString()).ToArray())
                    Assert.Equal("VINT01.ETR", CStr(drBoite("NOM_FICHIER")))
                    ' The send box lists the file by its name, DOS_NOMFIC plus .ETR, with the same
                    ' 262000 total.
                    Assert.Equal(262000D, CDec(drBoite("MONTANT_TOTAL")))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Remits the group's standing transfers. The transmission question is recorded and answered No
    ''' by RepondreMessage, so nothing is sent. Only the new REMISE_VIREMENT row is checked.
    ''' </summary>
    <Fact>
    Public Sub VirementsGroupes_RemiseCreee_TransmissionProposee()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("VIRINT")
                    BeneficiaireJaponais(inst)
                    CompteDeRemise(inst, "VINT01")
                    ' TANAKA in the group FOURNIS with its standing transfer in yen, as the group's form writes it.
                    Executer(inst, "SE_VIRINTW",
                        "INSERT INTO REPERE_BENEFICIAIRE (BENEF_REPERE, ID_BENEF, DOB_CODE, BENEF_MONTANT, BENEF_DEVISE, BENEF_NBDECIMALE, BENEF_REF_OPE, BENEF_MOTIF1, BENEF_ECO, BENEF_FRAIS, BENEF_MODE_REG) " &
                        "VALUES ('FOURNIS', 1, 1, 40000, 'JPY', 0, 'LOYER', 'LOYER MARS', '010', '14', '0')")
                    Dim strErreur As String = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            modules.VirementInternational = True
                            modules.Transmission = True
                        End Sub,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormPrepRemiseVirementInternational Then
                                DirectCast(f, FormPrepRemiseVirementInternational).txtRefRemise.Text = "REMISE 1"
                                DirectCast(f, FormPrepRemiseVirementInternational).btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user remits the group's transfers: as for the waiting ones, sending the remittance is then offered.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIRINT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirIntGroupes.Links(0)
                                Toolbar1.bbiBarreDOutilVirementInternationalVirementsInternationauxGroupesCreerRemise.Links(0).PerformClick()
                            Catch ex As Exception
                                strErreur = ex.ToString()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal({"REMISE 1"}, Lignes(inst, "SE_VIRINTW", "SELECT REV_REFERENCE FROM REMISE_VIREMENT").Rows.Cast(Of DataRow).Select(Function(l) CStr(l("REV_REFERENCE"))).ToArray())
                    Assert.Contains("Voulez-vous transmettre la remise maintenant ?", r.Messages)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Only the MT101 module is on. The Encours node's two remitted-transfer boxes are read for
    ''' Enabled, and both must be True.
    ''' </summary>
    <Fact>
    Public Sub MT101_Encours_SansRestrictionDeProfil_LesDeuxCasesDeVirementsRemisSontOffertes()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("RFT")
                    Dim strErreur As String = Nothing
                    Dim blnExecutes As Boolean, blnNonExecutes As Boolean
                    inst.Demarrer(
                        Sub(modules) modules.OperationSwift = True,
                        Function(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgMT101
                                m.nbcModulesFrame1.SelectedLink = m.nbi_Mt101EnCours.Links(0)
                                blnExecutes = Recherche.ceselectionMT101EncoursRemisEtExecutes.Enabled
                                blnNonExecutes = Recherche.ceselectionMT101EncoursRemisEtNonExecutes.Enabled
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' The profile may see the history: "Remis et exécutés" and "Remis et non exécutés" can both be ticked.
                    Assert.Equal({True, True}, {blnExecutes, blnNonExecutes})
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Seeds one MT101 transfer (VIR_MODULE 2, 250000 JPY) and adds a second of 12000 through New.
    ''' Both are remitted against the foreign dollar account with an execution date: yesterday is
    ''' refused with no file written, then tomorrow is accepted. The test checks the slip's preview,
    ''' the RFT file, and the Encours, Historique and send-box rows.
    ''' </summary>
    <Fact>
    Public Sub MT101_NouveauVirementPuisRemise_DateDepasseeRefusee_FichierRFTDansRemisesEtBoiteDEnvoi_VirementsEnEncoursEtHistorique()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("RFT")
                    BeneficiaireJaponais(inst)
                    CompteDeRemise(inst, "VMT01")
                    CompteADebiterALEtranger(inst)
                    VirementEnAttente(inst, "250000", "FACT 17", 2)
                    Dim strRemises As String = Path.Combine(inst.Racine, "Remises")
                    ' Computed once, so the date in the form, the slip's dd/MM/yyyy text and the
                    ' file's yyyyMMdd field all use the same day.
                    Dim dtDemain As Date = Today.AddDays(1)
                    Dim strErreur As String = Nothing
                    Dim strCompte As String = Nothing, strBordereau As String = Nothing
                    Dim intFichiersApresRefus As Integer = -1
                    Dim intEnAttente As Integer = -1, intEnCours As Integer = -1
                    Dim drHistorique As DataRow = Nothing, drBoite As DataRow = Nothing
                    Dim objGroupe As Object = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            modules.OperationSwift = True
                            modules.Transmission = True
                        End Sub,
                        Function(f)
                            ' The remittance's slip is printed (its preview read), the other questions are answered No.
                            If Repondeur.EstMessage(f) AndAlso Repondeur.TexteMessage(f).Contains("bordereau") Then f.DialogResult = DialogResult.Yes : Return True
                            If TypeOf f Is FormImpressionDevExpress Then
                                ' The preview's text is kept with each whitespace run collapsed to
                                ' one space, for the Contains checks on the slip. The window is
                                ' closed and False returned.
                                strBordereau = Text.RegularExpressions.Regex.Replace(DirectCast(f, FormImpressionDevExpress).PrintControl1.DocumentText, "\s+", " ")
                                f.Close()
                                Return False
                            End If
                            ' The general branch comes after the slip question handled at the top.
                            ' That question must get Yes, where RepondreMessage would answer No.
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormVirementInternational Then
                                ' A new MT101 transfer in yen to the beneficiary.
                                Dim frm As FormVirementInternational = DirectCast(f, FormVirementInternational)
                                frm.cbosCodeBenef.SelectedValue = 1
                                frm.cboDevise.SelectedValue = "JPY"
                                frm.txtReference.Text = "FACT 18"
                                frm.txtMotif1.Text = "FACTURE 18"
                                frm.txtMontant.getTextbox().Text = "12000"
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormPrepRemiseVirementInternational Then
                                ' The account to debit comes chosen; an execution date already past is refused.
                                Dim frm As FormPrepRemiseVirementInternational = DirectCast(f, FormPrepRemiseVirementInternational)
                                ' Read before anything changes: the account to debit comes
                                ' preselected and must be the dollar account from
                                ' CompteADebiterALEtranger.
                                strCompte = frm.cboCompte.Text
                                frm.txtRefRemise.Text = "MT101 1"
                                frm.dtpDateExecution.DateTime = Today.AddDays(-1)
                                frm.btnValider.PerformClick()
                                ' Counted after the refused click: the Remises folder must still
                                ' hold no file.
                                intFichiersApresRefus = Directory.GetFiles(strRemises).Length
                                frm.dtpDateExecution.DateTime = dtDemain
                                frm.btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' Fichiers > MT101
                                m.bbiMainMenuFichiersMt101.PerformClick(m.bbiMainMenuFichiersMt101.Links(0))
                                objGroupe = m.nbcModulesFrame1.ActiveGroup
                                m.nbcModulesFrame1.SelectedLink = m.nbi_Mt101EnAttente.Links(0)
                                ' The New click opens the transfer form handled above, from the
                                ' MT101 node. The file must then carry both FACT 17 and FACT 18.
                                Toolbar1.bbiBarreDOutilMT101MT101EnAttenteNouveau.Links(0).PerformClick()
                                DataGrid1.gvFrame2MT101EnAttente.SelectAll()
                                Toolbar1.bbiBarreDOutilMT101MT101EnAttentePreparerRemise.Links(0).PerformClick()
                                intEnAttente = DataGrid1.gvFrame2MT101EnAttente.RowCount
                                ' Encours: the transfers remitted and not yet executed (tomorrow), once their box is clicked.
                                m.nbcModulesFrame1.SelectedLink = m.nbi_Mt101EnCours.Links(0)
                                Dim ce As DevExpress.XtraEditors.CheckEdit = Recherche.ceselectionMT101EncoursRemisEtNonExecutes
                                ce.Checked = True
                                ' The same simulated mouse-up as in the CFONB test, here on the
                                ' box for transfers remitted and not executed. It matches
                                ' tomorrow's execution date.
                                GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ce.Controls(0), {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                                intEnCours = DataGrid1.gvFrame2MT101Encours.RowCount
                                m.nbcModulesFrame1.SelectedLink = m.nbi_Mt101Historique.Links(0)
                                If DataGrid1.gvFrame2MT101Historique.RowCount = 1 Then drHistorique = Copie(DataGrid1.gvFrame2MT101Historique.GetDataRow(0))
                                m.nbcModulesFrame1.ActiveGroup = m.nbgTRANS
                                m.nbcModulesFrame1.SelectedLink = m.nbi_TransBoiteEnvoi.Links(0)
                                If DataGrid1.gvFrame2TransmissionBoiteEnvoi.RowCount = 1 Then drBoite = Copie(DataGrid1.gvFrame2TransmissionBoiteEnvoi.GetDataRow(0))
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal("nbgMT101", DirectCast(objGroupe, DevExpress.XtraNavBar.NavBarGroup).Name)
                    Assert.Equal("BANK OF AMERICA", strCompte)
                    Assert.Contains("La date d'exécution ne peut pas être antérieure à la date du jour.", r.Messages)
                    Assert.Equal(0, intFichiersApresRefus)
                    ' XR_VIRINT_RemiseVirements: the slip names the company's account and the account to debit abroad.
                    Assert.Contains("Bordereau de remise en banque de MT101", strBordereau)
                    ' Worked: 250000 + 12000 gives "262 000" and "Nombre de MT101 : 2". The date
                    ' is tomorrow in dd/MM/yyyy.
                    Assert.Contains("Compte à débiter : Banque : BANK OF AMERICA IBAN : 123456789 Devise du compte : USD Date d'exécution : " & dtDemain.ToString("dd/MM/yyyy") & " Référence remise : MT101 1 Nombre de MT101 : 2", strBordereau)
                    Assert.Contains("Montant par devise : 262 000 JPY", strBordereau)

                    ' The MT101 file (.RFT, CFONB 320 with code RF): the header names the account to debit abroad (BIC,
                    ' number, currency), the company's account and the execution date; then each transfer, and the total.
                    Dim strLignes As String() = File.ReadAllLines(Path.Combine(strRemises, "VMT01.RFT"))
                    Assert.All(strLignes, Sub(l) Assert.Equal(320, l.Length))
                    Dim strEntete As String = strLignes(0)
                    ' Code RF replaces PI in the same 320-character layout.
                    Assert.StartsWith("03RF", strEntete)
                    ' Zero-based offsets: remittance number 172 (16), debited account's BIC 188
                    ' (11), its number 200 (34), its currency 234 (3), company account 254 (34),
                    ' execution date 309 (8, yyyyMMdd), transfer currency 317 (3).
                    Assert.Equal({"MT101 1", "BOFAUS3NXXX", "123456789", "USD", "FR7630004001230001234567843", dtDemain.ToString("yyyyMMdd"), "JPY"},
                                 {strEntete.Substring(172, 16).Trim(), strEntete.Substring(188, 11), strEntete.Substring(200, 34).Trim(), strEntete.Substring(234, 3),
                                  strEntete.Substring(254, 34).Trim(), strEntete.Substring(309, 8), strEntete.Substring(317, 3)})
                    Dim strVirements As String() = strLignes.Where(Function(l) l.StartsWith("04RF")).ToArray()
                    Assert.Equal({"FACT 17", "FACT 18"}, strVirements.Select(Function(l) l.Substring(204, 16).Trim()).ToArray())
                    ' The amounts use the same encoding as the CFONB file. 250000 becomes
                    ' 00000000250000 followed by 0 decimals, and 12000 becomes 00000000012000
                    ' followed by 0.
                    Assert.Equal({"000000002500000", "000000000120000"}, strVirements.Select(Function(l) l.Substring(225, 15)).ToArray())
                    Assert.StartsWith("08RF", strLignes.Last())
                    Assert.Contains("000000000000262000", strLignes.Last())

                    Assert.Equal(0, intEnAttente)
                    Assert.Equal(2, intEnCours)
                    ' TYPE_VIREMENT "MT101" marks this remittance in the history apart from an
                    ' international one.
                    Assert.Equal({"MT101 1", "2", "262000", "JPY", "MT101"}, {drHistorique("REV_REFERENCE"), drHistorique("NB_VIREMENTS"), drHistorique("VIR_MONTANT"), drHistorique("VIR_DEVISE"), drHistorique("TYPE_VIREMENT")}.Select(Function(o) o.ToString()).ToArray())
                    ' The send box reads the file: the company's account that sends it, the total in yen.
                    Assert.Equal({"VMT01.RFT", "Virements MT101", "COMPTE COURANT", "262000"}, {drBoite("NOM_FICHIER"), drBoite("TYPE_OPERATION"), drBoite("LIBELLE"), drBoite("MONTANT_TOTAL")}.Select(Function(o) o.ToString()).ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Opens the print preview of each international node plus the MT101 waiting list, keying each
    ''' text by its button. The data holds one waiting international transfer (FACT 17), one MT101
    ''' transfer (FACT 19), one remitted transfer (FACT 16) with its remittance, and one group line.
    ''' </summary>
    <Fact>
    Public Sub ApercusAvantImpression_RapportsDesNoeudsDuModule()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("VIRINT", "RFT")
                    BeneficiaireJaponais(inst)
                    CompteDeRemise(inst, "VINT01")
                    CompteADebiterALEtranger(inst)
                    VirementEnAttente(inst, "250000", "FACT 17")
                    VirementEnAttente(inst, "5000", "FACT 19", 2)
                    ' A transfer already remitted, and a group of the beneficiary.
                    VirementEnAttente(inst, "90000", "FACT 16")
                    ' REV_MODULE '0' and REV_RFT False tie the remittance to the international
                    ' module. The UPDATE matches only FACT 16, giving it REV_NUM 1 and today's
                    ' execution date, so the history slip shows one transfer of 90 000.
                    Executer(inst, "SE_VIRINTW", "INSERT INTO REMISE_VIREMENT (DOS_CODE, REV_CREATION, REV_DATE, REV_BANQUE, REV_REFERENCE, REV_MODULE, REV_RFT) VALUES (1, Date(), Date(), 'BANQUE ESSAI', 'REMISE 1', '0', False)",
                             "UPDATE VIREMENT SET REV_NUM = 1, VIR_EXECUTION = Date() WHERE VIR_REF_OPE = 'FACT 16'",
                             "INSERT INTO REPERE_BENEFICIAIRE (ID_BENEF, DOB_CODE, BENEF_REPERE, BENEF_MONTANT, BENEF_DEVISE, BENEF_NBDECIMALE, BENEF_REF_OPE, BENEF_MOTIF1, BENEF_AUTO) VALUES (1, 1, 'FOURNIS', 40000, 'JPY', 0, 'LOYER', 'LOYER MARS', False)")
                    Dim strErreur As String = Nothing
                    Dim strBouton As String = Nothing
                    Dim apercus As New Dictionary(Of String, String)
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            modules.VirementInternational = True
                            modules.OperationSwift = True
                        End Sub,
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
                                ' First the MT101 list (its transfers "à exécution déplacée"), then the international transfers' nodes.
                                m.nbcModulesFrame1.ActiveGroup = m.nbgMT101
                                m.nbcModulesFrame1.SelectedLink = m.nbi_Mt101EnAttente.Links(0)
                                ' The MT101 button's name does not start with the international
                                ' prefix stripped below, so its key is set by hand.
                                strBouton = "MT101EnAttente"
                                Toolbar1.bbiBarreDOutilMT101MT101EnAttenteApercuAvantImpressionTout.Links(0).PerformClick()
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIRINT
                                ' Each step pairs a navigation link with the Aperçu button to
                                ' click there. CType to BarItem gives every tuple the same type,
                                ' so they fit in one array.
                                For Each etape In {Tuple.Create(m.nbi_VirIntEnAttente, CType(Toolbar1.bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteApercuAvantImpressionTout, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_VirIntEnAttente, CType(Toolbar1.bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteApercuAvantImpressionElementSelectionne, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_VirIntBenef, CType(Toolbar1.bbiBarreDOutilVirementInternationalBeneficiairesApercuAvantImpressionTout, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_VirIntBenef, CType(Toolbar1.bbiBarreDOutilVirementInternationalBeneficiairesApercuAvantImpressionElementSelectionne, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_VirIntBanques, CType(Toolbar1.bbiBarreDOutilVirementInternationalBanquesApercuAvantImpression, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_VirIntPayesDevises, CType(Toolbar1.bbiBarreDOutilVirementInternationalPaysEtDevisesApercuAvantImpression, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_VirIntGroupesBenef, CType(Toolbar1.bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesApercuAvantImpressionTout, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_VirIntGroupesBenef, CType(Toolbar1.bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesApercuAvantImpressionElementSelectionne, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_VirIntGroupes, CType(Toolbar1.bbiBarreDOutilVirementInternationalVirementsInternationauxGroupesApercuAvantImpression, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_VirIntEnCours, CType(Toolbar1.bbiBarreDOutilVirementInternationalEnCoursApercuAvantImpressionTout, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_VirIntEnCours, CType(Toolbar1.bbiBarreDOutilVirementInternationalEnCoursApercuAvantImpressionElementSelectionne, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_VirIntHistorique, CType(Toolbar1.bbiBarreDOutilVirementInternationalHistoriqueApercuAvantImpression, DevExpress.XtraBars.BarItem))}
                                    m.nbcModulesFrame1.SelectedLink = etape.Item1.Links(0)
                                    ' Row 0 is focused and selected before each click, so the
                                    ' selected-line previews have a line to print.
                                    DataGrid1.DatagridRecupererView().FocusedRowHandle = 0
                                    DataGrid1.DatagridRecupererView().SelectRow(0)
                                    ' The key is the button name without
                                    ' "bbiBarreDOutilVirementInternational". For example,
                                    ' bbiBarreDOutilVirementInternationalBanquesApercuAvantImpression
                                    ' gives BanquesApercuAvantImpression.
                                    strBouton = etape.Item2.Name.Substring("bbiBarreDOutilVirementInternational".Length)
                                    etape.Item2.Links(0).PerformClick()
                                Next
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' 12 steps plus the MT101 list give 13 keys.
                    Assert.Equal(13, apercus.Count)
                    ' XR_VIRINT_VirementsStockListe, XR_VIRINT_VirementsStockDetail (also the selected line of Encours)
                    Assert.Contains("Liste des virements internationaux en attente Société", apercus("VirementsInternationauxEnAttenteApercuAvantImpressionTout"))
                    Assert.Contains("TANAKA TANAKA TRADING JP 250 000 JPY BANK OF TOKYO FACT 17", apercus("VirementsInternationauxEnAttenteApercuAvantImpressionTout"))
                    ' Both selected-line previews must show the 250 000 JPY transfer, FACT 17, at
                    ' row 0 of the waiting list and of Encours.
                    For Each strBoutonDetail In {"VirementsInternationauxEnAttenteApercuAvantImpressionElementSelectionne", "EnCoursApercuAvantImpressionElementSelectionne"}
                        Assert.Contains("Détail du virement international", apercus(strBoutonDetail))
                        Assert.Contains("Code BIC : BOTKJPJTXXX IBAN / BBAN : 1234567", apercus(strBoutonDetail))
                        Assert.Contains("Montant : 250 000 JPY", apercus(strBoutonDetail))
                    Next
                    ' XR_VIRINT_BeneficiairesListe, XR_VIRINT_BeneficiairesDetail
                    Assert.Contains("TANAKA TANAKA TRADING JP TOKYO GINZA 1234567 FOURNIS BANK OF TOKYO JP BOTKJPJTXXX", apercus("BeneficiairesApercuAvantImpressionTout"))
                    Assert.Contains("Détail du bénéficiaire : TANAKA", apercus("BeneficiairesApercuAvantImpressionElementSelectionne"))
                    Assert.Contains("Groupe FOURNIS 40 000,00 JPY LOYER", apercus("BeneficiairesApercuAvantImpressionElementSelectionne"))
                    ' XR_VIRINT_BanquesListe, XR_VIRINT_PaysDevisesListe
                    Assert.Contains("Liste des banques internationales Tri par banque Nom Pays Code BIC Adresse BANK OF TOKYO JP BOTKJPJTXXX", apercus("BanquesApercuAvantImpression"))
                    Assert.Contains("Liste des pays et devises", apercus("PaysEtDevisesApercuAvantImpression"))
                    Assert.Contains("JP JAPON JPY YEN 0", apercus("PaysEtDevisesApercuAvantImpression"))
                    ' XR_VIRINT_GroupeBeneficiairesListe, XR_VIRINT_GroupeBeneficiairesDetail, XR_VIRINT_VirementGroupe
                    Assert.Contains("Groupe : FOURNIS", apercus("GroupesDeBeneficiairesApercuAvantImpressionTout"))
                    Assert.Contains("BOTKJPJTXXX LOYER 40 000,00 JPY", apercus("GroupesDeBeneficiairesApercuAvantImpressionTout"))
                    Assert.Contains("Détail du destinataire : TANAKA TRADING", apercus("GroupesDeBeneficiairesApercuAvantImpressionElementSelectionne"))
                    ' The group detail prints the amount without grouping or decimals, "40000JPY",
                    ' while the group list prints "40 000,00 JPY".
                    Assert.Contains("Montant : 40000JPY Référence : LOYER", apercus("GroupesDeBeneficiairesApercuAvantImpressionElementSelectionne"))
                    Assert.Contains("Liste des virements internationaux groupés", apercus("VirementsInternationauxGroupesApercuAvantImpression"))
                    Assert.Contains("BOTKJPJTXXX 40 000 JPY LOYER", apercus("VirementsInternationauxGroupesApercuAvantImpression"))
                    ' XR_VIRINT_EnCours: the waiting transfers; XR_VIRINT_Historique: the slip of the remittance
                    Assert.Contains("Détail de l'encours des virements internationaux", apercus("EnCoursApercuAvantImpressionTout"))
                    Assert.Contains("250 000,00 JPY TANAKA TANAKA TRADING 1234567 BANK OF TOKYO JP FACT 17", apercus("EnCoursApercuAvantImpressionTout"))
                    Assert.Contains("Bordereau de remise en banque de Virements Internationaux", apercus("HistoriqueApercuAvantImpression"))
                    ' Only the remitted FACT 16 counts: 1 transfer for 90 000.
                    Assert.Contains("Référence remise : REMISE 1 Nombre de virements : 1 Somme de contrôle interne banque : 90 000", apercus("HistoriqueApercuAvantImpression"))
                    Assert.Contains("Liste des virements internationaux à exécution déplacée en attente", apercus("MT101EnAttente"))
                    Assert.Contains("TANAKA TANAKA TRADING JP 5 000 JPY BANK OF TOKYO FACT 19", apercus("MT101EnAttente"))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Each preview is read through Repondeur.TexteApercuEtSecondeConstruction as a pair of texts,
    ''' from a first and a second construction. Two lists must match whole, and every report must
    ''' match from its column titles on.
    ''' </summary>
    <Fact>
    Public Sub ApercusDesNoeuds_ConstruitsUneSecondeFois_RedonnentLeMemeTexte()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("VIRINT", "RFT")
                    BeneficiaireJaponais(inst)
                    CompteDeRemise(inst, "VINT01")
                    CompteADebiterALEtranger(inst)
                    VirementEnAttente(inst, "250000", "FACT 17")
                    VirementEnAttente(inst, "90000", "FACT 18")
                    VirementEnAttente(inst, "5000", "FACT 19")
                    Executer(inst, "SE_VIRINTW", "INSERT INTO REPERE_BENEFICIAIRE (ID_BENEF, DOB_CODE, BENEF_REPERE, BENEF_MONTANT, BENEF_DEVISE, BENEF_NBDECIMALE, BENEF_REF_OPE, BENEF_MOTIF1, BENEF_AUTO) VALUES (1, 1, 'FOURNIS', 40000, 'JPY', 0, 'LOYER', 'LOYER MARS', False)")
                    Dim erreurs As New List(Of String)
                    Dim strBouton As String = Nothing
                    Dim apercus As New Dictionary(Of String, Tuple(Of String, String))
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.VirementInternational = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            ' Error texts are collected in a list, so every error shown is
                            ' reported by Assert.Empty, not just the last.
                            If TypeOf f Is FormException Then erreurs.Add(DirectCast(f, FormException).RichTextBoxInfos.Text) : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormImpressionDevExpress Then
                                apercus(strBouton) = Repondeur.TexteApercuEtSecondeConstruction(f)
                                f.Close()
                                Return False
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIRINT
                                For Each etape In {Tuple.Create(m.nbi_VirIntEnAttente, CType(Toolbar1.bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteApercuAvantImpressionTout, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_VirIntBanques, CType(Toolbar1.bbiBarreDOutilVirementInternationalBanquesApercuAvantImpression, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_VirIntGroupesBenef, CType(Toolbar1.bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesApercuAvantImpressionTout, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_VirIntGroupes, CType(Toolbar1.bbiBarreDOutilVirementInternationalVirementsInternationauxGroupesApercuAvantImpression, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_VirIntEnCours, CType(Toolbar1.bbiBarreDOutilVirementInternationalEnCoursApercuAvantImpressionTout, DevExpress.XtraBars.BarItem))}
                                    m.nbcModulesFrame1.SelectedLink = etape.Item1.Links(0)
                                    strBouton = etape.Item2.Name.Substring("bbiBarreDOutilVirementInternational".Length)
                                    etape.Item2.Links(0).PerformClick()
                                Next
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Empty(erreurs)
                    Assert.Equal(5, apercus.Count)
                    Assert.Contains("BANK OF TOKYO", apercus("BanquesApercuAvantImpression").Item1)
                    ' Item1 is raw text here, so its whitespace is collapsed before the check.
                    Assert.Contains("BOTKJPJTXXX LOYER 40 000,00 JPY", Text.RegularExpressions.Regex.Replace(apercus("GroupesDeBeneficiairesApercuAvantImpressionTout").Item1, "\s+", " "))
                    ' The lists come back whole.
                    For Each strListe In {"VirementsInternationauxEnAttenteApercuAvantImpressionTout", "BanquesApercuAvantImpression"}
                        Assert.Equal(apercus(strListe).Item1, apercus(strListe).Item2)
                    Next
                    ' The outstanding's group header, painted white at its first printing, keeps in its
                    ' label the title of the last section built: each report is compared from its
                    ' column titles on.
                    For Each apercu In apercus.Values
                        ' IndexOf gives -1 when "Exécution" is absent, and Math.Max turns that
                        ' into 0, so the whole texts are compared. When it is present, both texts
                        ' are compared from the first "Exécution" on.
                        Assert.Equal(apercu.Item1.Substring(Math.Max(0, apercu.Item1.IndexOf("Exécution"))), apercu.Item2.Substring(Math.Max(0, apercu.Item2.IndexOf("Exécution"))))
                    Next
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Gives the same national identifier to the international transfer (VIR_MODULE 0) and to the
    ''' MT101 one (VIR_MODULE 2). It then reads both modules' Encours detail panels, where the
    ''' identifier and the beneficiary's country must fill separate labels.
    ''' </summary>
    <Fact>
    Public Sub EnCours_DetailDUnVirement_IdentifiantNationalEtPaysDuBeneficiaireChacunDansSonChamp()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("VIRINT", "RFT")
                    BeneficiaireJaponais(inst)
                    VirementEnAttente(inst, "250000", "FACT 17")
                    VirementEnAttente(inst, "5000", "FACT 19", 2)
                    ' Two UPDATEs because Executer requires each to affect exactly one row; each
                    ' WHERE matches one of the two seeded transfers.
                    Executer(inst, "SE_VIRINTW", "UPDATE VIREMENT SET VIR_IDNAT = 'JP-4510' WHERE VIR_MODULE = 0", "UPDATE VIREMENT SET VIR_IDNAT = 'JP-4510' WHERE VIR_MODULE = 2")
                    Dim strErreur As String = Nothing
                    Dim champs As New List(Of String)
                    inst.Demarrer(
                        Sub(modules)
                            modules.VirementInternational = True
                            modules.OperationSwift = True
                        End Sub,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' Encours lists the waiting transfers too; the detail panel shows the first one.
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIRINT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirIntEnCours.Links(0)
                                champs.Add(Details.lblFrame3VirIntEncoursDetailBenefIdentenfiantNational.Text)
                                champs.Add(Details.lblFrame3VirIntEncoursDetailBenefCodePaysBDF.Text)
                                m.nbcModulesFrame1.ActiveGroup = m.nbgMT101
                                m.nbcModulesFrame1.SelectedLink = m.nbi_Mt101EnCours.Links(0)
                                champs.Add(Details.lblFrame3MT101EncoursDetailBenefIdentenfiantNational.Text)
                                champs.Add(Details.lblFrame3MT101EncoursDetailBenefCodePaysBDF.Text)
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' The order follows the Add calls: identifier then country, for the
                    ' international module and then for MT101.
                    Assert.Equal({"JP-4510", "JP", "JP-4510", "JP"}, champs.ToArray())
                End Using
            End Sub)
    End Sub

End Class
