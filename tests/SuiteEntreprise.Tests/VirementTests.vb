''' <summary>The domestic transfers (CFONB 160): beneficiaries, groups, transfers, remittance, prints.</summary>
Public Class VirementTests

    ''' <summary>
    ''' The company's own bank code, branch code and account number. They seed its account here and
    ''' are checked again at fixed positions in the header of the remittance file.
    ''' </summary>
    Private Const CB As String = "30004"
    Private Const CG As String = "00123"
    Private Const COMPTE As String = "00012345678"

    ''' <summary>The company's account open to transfers, as FormCompte writes it with Virements checked (issuer number 123456).</summary>
    Private Shared Sub CompteOuvertAuxVirements(ByVal inst As Installation)
        ' Each helper opens its own connection to one ACE database file under inst.Donnees. Here
        ' it is the company base, which is a different file from the transfers' base that the
        ' other helpers use.
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_SOCW.accdb"))
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                ' Inserting with SELECT … FROM SOCIETE writes one account row per company. The
                ' assertion below therefore also requires that the fresh installation holds
                ' exactly one company.
                cmd.CommandText = "INSERT INTO DOMICILIATION_SOCIETE (SOC_CODE, DOS_INTITULE, DOS_BANQUE, DOS_AGENCE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_DEVISE, DOS_CODEPAYS, DOS_NBDECIMALE, DOS_NOMFIC) " &
                    "SELECT SOC_CODE, ?, ?, ?, ?, ?, ?, ?, 'EUR', 'FR', 2, 'MARTIN' FROM SOCIETE"
                ' Values are listed in the order of the seven placeholders: label, bank name,
                ' branch name, bank code, branch code, account and key. The key is
                ' GeneralControlerRib's result for the same account with "00" put where the key
                ' goes.
                For Each v As String In {"COMPTE COURANT", "BANQUE ESSAI", "PARIS", CB, CG, COMPTE, TurboDLL.General.GeneralControlerRib(CB & CG & COMPTE & "00")}
                    ' OLE DB parameters bind by position, not by name. "@p" plus the current count
                    ' only labels them, so the order of addition must match the order of the
                    ' placeholders.
                    cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, v)
                Next
                ' Exactly one row must be written. A second company, or none, fails the setup here
                ' instead of somewhere later in the scenario.
                Assert.Equal(1, cmd.ExecuteNonQuery())
                ' The parameters are cleared because the next statement has no placeholders.
                ' Leftover values would be sent with it.
                cmd.Parameters.Clear()
                ' One issuer number is attached to each company account for the transfer
                ' application. This number reappears at characters 12 to 17 of every line of the
                ' remittance file.
                cmd.CommandText = "INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE, DOS_EMETTEUR) SELECT DOS_CODE, 'GTVW', '123456' FROM DOMICILIATION_SOCIETE"
                Assert.Equal(1, cmd.ExecuteNonQuery())
            End Using
        End Using
    End Sub

    ''' <summary>The rows of a query on the transfers' base (SE_VIRW).</summary>
    Private Shared Function Lire(ByVal inst As Installation, ByVal strRequete As String) As DataTable
        ' The table is created before the connection opens. An empty result therefore still comes
        ' back as a table with zero rows, never Nothing.
        Dim dt As New DataTable
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_VIRW.accdb"))
            cnx.Open()
            Using da As New OleDbDataAdapter(strRequete, cnx)
                ' Fill runs the given SQL text as it is. Callers build their WHERE clauses by
                ' concatenation, so only test-made values go into them.
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    ''' <summary>The element locks (not the company ones) that this workstation still holds.</summary>
    Private Shared Function VerrousDElements(ByVal inst As Installation) As Integer
        ' Locks are read from the connection base, which is separate from the transfers' base. The
        ' count can be taken while the main form is still open.
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_CONNEXION.accdb"))
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                ' Only rows with a negative AccesSociete and a non-zero idElement are counted.
                ' This matches the summary's split between element locks and company locks.
                cmd.CommandText = "SELECT COUNT(*) FROM CONNEXION WHERE AccesSociete < 0 AND idElement <> 0"
                ' COUNT(*) comes back from the provider as an object, so CInt turns it into the
                ' Integer the lock assertions compare with 0.
                Return CInt(cmd.ExecuteScalar())
            End Using
        End Using
    End Function

    ''' <summary>A beneficiary typed in its form: code, name, account and RIB (bank, branch, account number, key).</summary>
    Private Shared Sub SaisirBeneficiaire(ByVal frm As FormBeneficiaire, ByVal strCode As String, ByVal strRaisonSociale As String, ByVal strCle As String)
        ' The code, name and account label are typed into the form's own controls, as a user would
        ' type them. The form's save then validates and writes them.
        frm.cbosCodeBenef.Text = strCode
        frm.txtRaisonSociale.Text = strRaisonSociale
        frm.cbosCompte.Text = "COMPTE " & strCode
        ' Every beneficiary in these tests shares the same bank, branch and account. Only the key
        ' passed in decides whether the RIB is valid.
        frm.txtnumRib1.Text = "30002"
        frm.txtnumRib2.Text = "00550"
        frm.txtRib3.Text = "0000157841Z"
        frm.txtnumRib4.Text = strCle
    End Sub

    ''' <summary>
    ''' The valid key for the shared beneficiary RIB is computed once, the same way as the company's
    ''' key. Typed entries, seeded rows and expected rows all compare against it.
    ''' </summary>
    Private Shared ReadOnly CLE_RIB As String = TurboDLL.General.GeneralControlerRib("30002" & "00550" & "0000157841Z" & "00")

    <Fact>
    Public Sub Beneficiaires_CleRibFausseRefusee_PuisNouveauModifieSupprime()
        ' Each scenario runs inside SurLeFilDeLInterface and builds a fresh Installation that is
        ' disposed at the end. No data carries over between tests.
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' The company account must exist before the module starts. Beneficiaries,
                    ' transfers and remittances all hang on it.
                    CompteOuvertAuxVirements(inst)
                    Dim intFiches As Integer
                    ' The value -1 is used so that a grid count that was never read fails the
                    ' assertion that expects 1.
                    Dim intLignesGrille As Integer = -1
                    Dim strErreur As String = Nothing
                    Dim apresCreation As DataTable = Nothing, apresModification As DataTable = Nothing
                    ' Demarrer enables the transfer module, then hands each form that appears to
                    ' this function. The returned Repondeur keeps the texts of the message boxes
                    ' that were answered.
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Virement = True,
                        Function(f)
                            ' On a single-line If, every statement after Then, colons included,
                            ' runs only when the condition holds. Any other form falls through to
                            ' the next checks.
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.Yes : Return True
                            ' An exception window is answered and its text kept. The final
                            ' Assert.Null then fails with the application's own error text.
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormBeneficiaire Then
                                Dim frm As FormBeneficiaire = DirectCast(f, FormBeneficiaire)
                                ' The counter tells the three showings apart. The first two are
                                ' the same creation form, kept open after the refused save; the
                                ' third is the modification form.
                                intFiches += 1
                                Select Case intFiches
                                    Case 1
                                        ' A wrong key first: the form says so and stays open.
                                        SaisirBeneficiaire(frm, "MARTIN", "MARTIN SA", If(CLE_RIB = "00", "01", "00"))
                                        frm.btnEnregistrer.PerformClick()
                                        ' Returning False here, as for forms not handled, leaves
                                        ' the form open. It then comes back with the count at 2,
                                        ' and only the key needs retyping.
                                        Return False
                                    Case 2
                                        ' Only the key is corrected. Code, name and account stay
                                        ' as typed in the first pass, which shows the form kept
                                        ' them after the refusal.
                                        frm.txtnumRib4.Text = CLE_RIB
                                        frm.btnEnregistrer.PerformClick()
                                    Case 3
                                        ' The modification pass changes the address alone. The
                                        ' later read of BENEF_AD1 shows the save touched the
                                        ' existing row rather than adding one.
                                        frm.txtAdresse1.Text = "12 RUE DES LILAS"
                                        frm.btnEnregistrer.PerformClick()
                                End Select
                                Return True
                            End If
                            ' The main form drives the whole scenario from its first showing.
                            ' Every step happens inside this branch, before the form is closed.
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user opens the beneficiaries, clicks New, then Modify and Delete on the row saved.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' The navigation group is activated before its link is selected.
                                ' Selecting the link is what brings the beneficiaries node and its
                                ' grid into view.
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIR
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirBenef.Links(0)
                                Toolbar1.bbiBarreDOutilVirementBeneficiairesNouveau.Links(0).PerformClick()
                                ' The three-table join checks that one save wrote the beneficiary,
                                ' its domiciliation and its link to the company. Any missing row
                                ' would drop the join to zero rows.
                                apresCreation = Lire(inst, "SELECT BENEF_CODE, BENEF_RS, BENEF_AD1, DOB_CB, DOB_CG, DOB_COMPTE, DOB_CLERIB, SOC_CODE FROM (BENEFICIAIRE INNER JOIN DOMICILIATION_BENEFICIAIRE ON BENEFICIAIRE.ID_BENEF = DOMICILIATION_BENEFICIAIRE.ID_BENEF) INNER JOIN SOCIETE_BENEFICIAIRE ON BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF")
                                ' The grid's row count is read right after the creation. A count
                                ' of 1 shows the grid was reloaded with the saved row.
                                intLignesGrille = DataGrid1.gvFrame2VirBeneficiaires.RowCount
                                ' Row 0 is focused before Modify and again before Delete. Both
                                ' toolbar actions are given the saved row as the focused row.
                                DataGrid1.gvFrame2VirBeneficiaires.FocusedRowHandle = 0
                                Toolbar1.bbiBarreDOutilVirementBeneficiairesModifier.Links(0).PerformClick()
                                apresModification = Lire(inst, "SELECT BENEF_AD1 FROM BENEFICIAIRE")
                                DataGrid1.gvFrame2VirBeneficiaires.FocusedRowHandle = 0
                                Toolbar1.bciBarreDOutilVirementBeneficiairesSupprimerBeneficiaire.Links(0).PerformClick()
                            Catch ex As Exception
                                strErreur = ex.ToString()
                            Finally
                                ' Closing the main form in Finally ends the run even when a step
                                ' throws. The exception text kept in strErreur is then reported by
                                ' Assert.Null.
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' Three showings are expected: the refused entry, the corrected entry and the
                    ' modification. An extra or missing form shows up here.
                    Assert.Equal(3, intFiches)
                    ' The refused key gives the first message. The delete confirmation, answered
                    ' Yes, gives the second.
                    Assert.Equal("Le RIB saisi n'est pas valide : vérifiez sa clé.", r.Messages(0))
                    Assert.Equal(1, apresCreation.Rows.Count)
                    ' Each column is turned to text so the whole row compares at once. The address
                    ' that was never typed comes back as DBNull, whose text is "", and SOC_CODE
                    ' comes back as "1".
                    Assert.Equal({"MARTIN", "MARTIN SA", "", "30002", "00550", "0000157841Z", CLE_RIB, "1"}, apresCreation.Rows(0).ItemArray.Select(Function(v) v.ToString()).ToArray())
                    Assert.Equal(1, intLignesGrille)
                    Assert.Equal("12 RUE DES LILAS", apresModification.Rows(0)(0).ToString())
                    Assert.Equal("Voulez-vous supprimer ce bénéficiaire ?", r.Messages(1))
                    ' The deletion must remove the beneficiary row and its domiciliation row. A
                    ' leftover account row would be counted by the second query.
                    Assert.Equal(0, Lire(inst, "SELECT * FROM BENEFICIAIRE").Rows.Count)
                    Assert.Equal(0, Lire(inst, "SELECT * FROM DOMICILIATION_BENEFICIAIRE").Rows.Count)
                End Using
            End Sub)
    End Sub

    ''' <summary>A beneficiary of the company, with its account, as FormBeneficiaire saves it.</summary>
    Private Shared Sub BeneficiaireEnregistre(ByVal inst As Installation, ByVal strCode As String, ByVal strRaisonSociale As String)
        ' The beneficiary is seeded straight into the transfers' base, in the shape the form
        ' writes. Tests that are not about the form then skip it.
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_VIRW.accdb"))
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                cmd.CommandText = "INSERT INTO BENEFICIAIRE (BENEF_CODE, BENEF_RS) VALUES (?, ?)"
                cmd.Parameters.AddWithValue("@p0", strCode)
                cmd.Parameters.AddWithValue("@p1", strRaisonSociale)
                cmd.ExecuteNonQuery()
                cmd.Parameters.Clear()
                ' @@IDENTITY is asked on the same connection right after the insert. It returns
                ' the autonumber just given to the beneficiary, before any other insert can change
                ' it.
                cmd.CommandText = "SELECT @@IDENTITY"
                Dim intId As Integer = CInt(cmd.ExecuteScalar())
                ' The domiciliation reuses the shared RIB and the valid key. The account label is
                ' "COMPTE " followed by the code, the same as SaisirBeneficiaire types.
                cmd.CommandText = "INSERT INTO DOMICILIATION_BENEFICIAIRE (ID_BENEF, DOB_AGENCE, DOB_CB, DOB_CG, DOB_COMPTE, DOB_CLERIB) VALUES (?, ?, '30002', '00550', '0000157841Z', ?)"
                cmd.Parameters.AddWithValue("@p0", intId)
                cmd.Parameters.AddWithValue("@p1", "COMPTE " & strCode)
                cmd.Parameters.AddWithValue("@p2", CLE_RIB)
                cmd.ExecuteNonQuery()
                cmd.Parameters.Clear()
                ' The link to company 1 is what makes the beneficiary visible to the company
                ' opened by the tests. It is the same SOC_CODE the first test reads back as "1".
                cmd.CommandText = "INSERT INTO SOCIETE_BENEFICIAIRE (ID_BENEF, SOC_CODE) VALUES (?, 1)"
                cmd.Parameters.AddWithValue("@p0", intId)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Beneficiaires_DeuxSelectionnesDontLeSecondAUnVirementEnAttente_AucunSupprime()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteOuvertAuxVirements(inst)
                    ' Two beneficiaries are seeded, and only the second gets a pending transfer.
                    ' Only the second code therefore has a reason to block deletion.
                    BeneficiaireEnregistre(inst, "DURAND", "DURAND SARL")
                    BeneficiaireEnregistre(inst, "MARTIN", "MARTIN SA")
                    VirementEnAttente(inst, "MARTIN", 100, "LOYER")
                    Dim strErreur As String = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Virement = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.Yes : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user selects both beneficiaries (DURAND first) and deletes them.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIR
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirBenef.Links(0)
                                Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.gvFrame2VirBeneficiaires
                                ' Row 0 is focused, then rows 0 and 1 are both selected. The
                                ' single Delete click is then given both beneficiaries at once.
                                gv.FocusedRowHandle = 0
                                gv.SelectRow(0)
                                gv.SelectRow(1)
                                Toolbar1.bciBarreDOutilVirementBeneficiairesSupprimerBeneficiaire.Links(0).PerformClick()
                            Catch ex As Exception
                                strErreur = ex.ToString()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' MARTIN's pending transfer stops the whole deletion.
                    Assert.Equal({"DURAND", "MARTIN"}, Lire(inst, "SELECT BENEF_CODE FROM BENEFICIAIRE ORDER BY BENEF_CODE").Rows.Cast(Of DataRow)().Select(Function(dr) dr(0).ToString()).ToArray())
                    ' The inner join counts the pending transfer only while its beneficiary row
                    ' still exists. A count of 1 shows the link survived.
                    Assert.Equal(1, Lire(inst, "SELECT VIR_NUM FROM VIREMENT INNER JOIN BENEFICIAIRE ON VIREMENT.ID_BENEF = BENEFICIAIRE.ID_BENEF").Rows.Count)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub GroupesDeBeneficiaires_NomVideRefuse_PuisMembresAjoutesMontantsMisAJourEtMembreRetire()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteOuvertAuxVirements(inst)
                    BeneficiaireEnregistre(inst, "DURAND", "DURAND SARL")
                    BeneficiaireEnregistre(inst, "MARTIN", "MARTIN SA")
                    ' One counter tracks the showings of the new-group form, the other the
                    ' showings of the member form. Each counter picks what to type on that pass.
                    Dim intGroupes, intMembres As Integer
                    Dim strSelection As String = Nothing
                    Dim strErreur As String = Nothing
                    Dim virementsGroupes As New List(Of String)
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Virement = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.Yes : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormNouveauGroupe Then
                                ' No name first: the form says so and stays open.
                                intGroupes += 1
                                ' The first showing gets an empty name, which the form refuses
                                ' with a message. The second showing gets the group name.
                                DirectCast(f, FormNouveauGroupe).txtGroupe.Text = If(intGroupes = 1, "", "LOYERS")
                                DirectCast(f, FormNouveauGroupe).btnValider.PerformClick()
                                ' False after the refused first pass leaves the form to come back.
                                ' True after the accepted second pass.
                                Return intGroupes > 1
                            End If
                            If TypeOf f Is FormBeneficiaireGroupe Then
                                ' Each beneficiary joins the group with its standing amount.
                                Dim frm As FormBeneficiaireGroupe = DirectCast(f, FormBeneficiaireGroupe)
                                intMembres += 1
                                ' FindStringExact returns the index of the exact code, or -1 when
                                ' it is absent. The second code is added first, then the first
                                ' code.
                                frm.cbosCodeBenef.SelectedIndex = frm.cbosCodeBenef.FindStringExact(If(intMembres = 1, "MARTIN", "DURAND"))
                                ' The standing amount is set in row 0 of the form's grid: 100 for
                                ' the first member added, 250 for the second.
                                frm.GridViewGroupe.SetRowCellValue(0, "BENEF_MONTANT", If(intMembres = 1, 100, 250))
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormMAJMontants Then
                                ' The group's amounts raised by 10 %.
                                Dim frm As FormMAJMontants = DirectCast(f, FormMAJMontants)
                                ' The selection label is read before validating. It shows how many
                                ' beneficiaries and transfers the raise will touch.
                                strSelection = frm.lblSelection.Text
                                ' A raise of 10 turns 100 into 110 and 250 into 275. Both values
                                ' are checked in the grouped transfers below.
                                frm.txtAugmentMontant.Text = "10"
                                frm.btnValider.PerformClick()
                                ' Validating applies the raise and reports it. Quitting closes the
                                ' form, which would otherwise keep the handler waiting.
                                frm.btnQuitter.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user makes the group, adds two beneficiaries, updates the amounts, looks at the
                            ' grouped transfers, then takes DURAND out of the group.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIR
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirGroupesBenef.Links(0)
                                Toolbar1.bbiBarreDOutilVirementGroupesDeBeneficiairesNouveauGroupe.Links(0).PerformClick()
                                ' Add to group is clicked twice. Each click opens the member form
                                ' once, which the member counter answers.
                                Toolbar1.bbiBarreDOutilVirementGroupesDeBeneficiairesAjouterAuGroupe.Links(0).PerformClick()
                                Toolbar1.bbiBarreDOutilVirementGroupesDeBeneficiairesAjouterAuGroupe.Links(0).PerformClick()
                                Toolbar1.bbiBarreDOutilVirementGroupesDeBeneficiairesMiseAJourMontants.Links(0).PerformClick()
                                ' The grouped transfers node lists one transfer per group member,
                                ' built from the standing amounts just raised.
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirGroupes.Links(0)
                                Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.gvFrame2VirVirGroupes
                                For i As Integer = 0 To gv.RowCount - 1
                                    ' Each row becomes its code and amount with two decimals in
                                    ' the current culture. The expected "275,00" therefore relies
                                    ' on a comma as decimal separator.
                                    virementsGroupes.Add(gv.GetRowCellValue(i, "BENEF_CODE").ToString() & " " & CDec(gv.GetRowCellValue(i, "VIR_MONTANT")).ToString("0.00"))
                                Next
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirGroupesBenef.Links(0)
                                ' Back on the group's members, the grid is scanned for the first
                                ' beneficiary's code. The last row that matches gets the focus.
                                gv = DataGrid1.gvFrame2VirGroupesDeBenef
                                For i As Integer = 0 To gv.RowCount - 1
                                    If gv.GetRowCellValue(i, "BENEF_CODE").ToString() = "DURAND" Then gv.FocusedRowHandle = i
                                Next
                                ' Removing the member asks for confirmation, which the message
                                ' branch answers Yes.
                                Toolbar1.bbiBarreDOutilVirementGroupesDeBeneficiairesSupprimerLeBeneficiaireDuGroupe.Links(0).PerformClick()
                            Catch ex As Exception
                                strErreur = ex.ToString()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' The full message list is compared in order: the refused empty name, the
                    ' raise question, its report, and the removal question.
                    Assert.Equal({"Veuillez saisir le nom du groupe.", "Voulez-vous augmenter les montants sélectionnés de 10 % ?", "Les montants ont été mis à jour.", "Voulez-vous retirer ce bénéficiaire du groupe ?"}, r.Messages.ToArray())
                    Assert.Equal("2 bénéficiaires pour 2 virements", strSelection)
                    ' The grouped amounts are sorted because the grid order is not checked. 250
                    ' plus 10 % gives 275,00 and 100 plus 10 % gives 110,00.
                    Assert.Equal({"DURAND 275,00", "MARTIN 110,00"}, virementsGroupes.OrderBy(Function(v) v).ToArray())
                    Dim membres As DataTable = Lire(inst, "SELECT BENEF_CODE, BENEF_REPERE, BENEF_MONTANT FROM REPERE_BENEFICIAIRE INNER JOIN BENEFICIAIRE ON REPERE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF")
                    Assert.Equal(1, membres.Rows.Count)
                    ' Only the remaining member is left in the group, with its raised amount
                    ' stored as 110.
                    Assert.Equal({"MARTIN", "LOYERS", "110"}, membres.Rows(0).ItemArray.Select(Function(v) v.ToString()).ToArray())
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub VirementsGroupes_BeneficiaireDuGroupeModifie_VerrouRenduALaFermeture()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteOuvertAuxVirements(inst)
                    BeneficiaireEnregistre(inst, "DURAND", "DURAND SARL")
                    ' The beneficiary is made a member of the group with a standing amount of 500.
                    ' The grouped transfers node then has a row for it.
                    MembreDuGroupe(inst, "DURAND", "LOYERS", 500)
                    Dim strErreur As String = Nothing
                    Dim blnFormulaire As Boolean = False
                    Dim intVerrous As Integer = -1
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Virement = True,
                        Function(f)
                            ' Every message box is answered No in this scenario.
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.No : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormBeneficiaireGroupe Then
                                ' The flag proves the member form actually opened. Without it, a
                                ' lock count of 0 would pass even if the Modify click did nothing.
                                blnFormulaire = True
                                ' Leaving with Quitter writes nothing. The check is only whether
                                ' opening and leaving the form gives the lock back.
                                DirectCast(f, FormBeneficiaireGroupe).btnQuitter.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' From the grouped transfers, the user opens the group's beneficiary and leaves it:
                            ' no lock of this workstation may stay on it for the others.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIR
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirGroupes.Links(0)
                                DataGrid1.gvFrame2VirVirGroupes.FocusedRowHandle = 0
                                Toolbar1.bbiBarreDOutilVirementVirementsGroupesModifierLeBeneficiaireDuGoupe.Links(0).PerformClick()
                                ' Locks are counted after the member form has closed but while the
                                ' main form is still open. A lock released only at shutdown would
                                ' still be counted.
                                intVerrous = VerrousDElements(inst)
                            Catch ex As Exception
                                strErreur = ex.ToString()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.True(blnFormulaire)
                    Assert.Equal(0, intVerrous)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub VirementsGroupes_BeneficiaireRetireDuGroupe_SonVerrouEstLibere()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteOuvertAuxVirements(inst)
                    BeneficiaireEnregistre(inst, "DURAND", "DURAND SARL")
                    BeneficiaireEnregistre(inst, "MARTIN", "MARTIN SA")
                    ' The group LOYERS, as FormNouveauGroupe and FormBeneficiaireGroupe write it.
                    Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_VIRW.accdb"))
                        cnx.Open()
                        Using cmd As OleDbCommand = cnx.CreateCommand()
                            ' Each string fills ID_BENEF, DOB_CODE and BENEF_MONTANT in that
                            ' order. The first string, with negative IDs and a zero amount, is not
                            ' a beneficiary of the group.
                            For Each strValeurs As String In {"-100, -100, 0", "1, 1, 100", "2, 2, 250"}
                                ' The group name and currency code are appended to every row. The
                                ' values are concatenated into the SQL because they are fixed test
                                ' text.
                                cmd.CommandText = "INSERT INTO REPERE_BENEFICIAIRE (ID_BENEF, DOB_CODE, BENEF_MONTANT, BENEF_REPERE, BENEF_MONNAIE) VALUES (" & strValeurs & ", 'LOYERS', 'E')"
                                Assert.Equal(1, cmd.ExecuteNonQuery())
                            Next
                        End Using
                    End Using
                    Dim strErreur As String = Nothing
                    Dim intVerrous As Integer = -1
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Virement = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.Yes : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user takes DURAND out of the group from the grouped transfers.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIR
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirGroupes.Links(0)
                                Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.gvFrame2VirVirGroupes
                                For i As Integer = 0 To gv.RowCount - 1
                                    ' The grouped transfers grid is scanned for the first
                                    ' beneficiary's code. That row gets the focus before the
                                    ' removal click.
                                    If gv.GetRowCellValue(i, "BENEF_CODE").ToString() = "DURAND" Then gv.FocusedRowHandle = i
                                Next
                                Toolbar1.bbiBarreDOutilVirementVirementsGroupesSupprimerLeBeneficiaireDuGroupe.Links(0).PerformClick()
                                ' Locks are counted right after the removal, with the main form
                                ' still open.
                                intVerrous = VerrousDElements(inst)
                            Catch ex As Exception
                                strErreur = ex.ToString()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' Only rows with a positive ID_BENEF are counted, which leaves out the
                    ' negative row. One member must remain after the removal.
                    Assert.Equal(1, Lire(inst, "SELECT * FROM REPERE_BENEFICIAIRE WHERE ID_BENEF > 0").Rows.Count)
                    ' No beneficiary stays locked once it is out of the group.
                    Assert.Equal(0, intVerrous)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub VirementsEnAttente_MontantNulRefuse_PuisNouveauModifieSupprime()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteOuvertAuxVirements(inst)
                    BeneficiaireEnregistre(inst, "MARTIN", "MARTIN SA")
                    ' The counter separates three showings: the refused creation, the corrected
                    ' creation on the same open form, and the modification form.
                    Dim intFiches As Integer
                    Dim intLignesGrille As Integer = -1
                    Dim strErreur As String = Nothing
                    Dim apresCreation As DataTable = Nothing, apresModification As DataTable = Nothing
                    Dim strNoeud As String = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Virement = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.Yes : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormVirement Then
                                Dim frm As FormVirement = DirectCast(f, FormVirement)
                                intFiches += 1
                                Select Case intFiches
                                    Case 1
                                        ' The beneficiary chosen, no amount: the form says so and stays open.
                                        frm.cbosCodeBenef.SelectedIndex = frm.cbosCodeBenef.FindStringExact("MARTIN")
                                        ' The label is filled but the amount is left empty. The
                                        ' save is refused for the missing amount, which gives the
                                        ' first message.
                                        frm.txtLibelle.Text = "FACTURE 42"
                                        frm.btnEnregistrer.PerformClick()
                                        ' False leaves the refused form open, so it comes back
                                        ' with the count at 2. The beneficiary and label chosen
                                        ' are kept.
                                        Return False
                                    Case 2
                                        ' The amount is typed with a comma as decimal separator,
                                        ' into the inner text box of the amount control.
                                        frm.txtMontant.getTextbox().Text = "1234,56"
                                        frm.btnEnregistrer.PerformClick()
                                    Case 3
                                        frm.txtMontant.getTextbox().Text = "99,9"
                                        ' The modification form saves with btnEnregistrerModif
                                        ' rather than btnEnregistrer.
                                        frm.btnEnregistrerModif.PerformClick()
                                End Select
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user opens the module from the menu Fichiers > Virement on its pending transfers,
                            ' clicks New, then Modify and Delete on the row saved.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' Opening the module from the menu must land on the pending
                                ' transfers. The node name recorded just after is compared with
                                ' the pending-transfer constant.
                                m.bbiMainMenuFichiersVirement.Links(0).PerformClick()
                                strNoeud = General.gstrNoeudSelectionne
                                Toolbar1.bbiBarreDOutilVirementVirementsEnAttenteNouveau.Links(0).PerformClick()
                                ' One row must come back, copying the beneficiary's name and full
                                ' RIB into the transfer itself. An empty REV_NUM shows it belongs
                                ' to no remittance yet.
                                apresCreation = Lire(inst, "SELECT BENEF_CODE, VIR_RS, VIR_MONTANT, VIR_LIBELLE, VIR_CB, VIR_CG, VIR_COMPTE, VIR_CLERIB, REV_NUM FROM VIREMENT")
                                intLignesGrille = DataGrid1.gvFrame2VirEnAttente.RowCount
                                DataGrid1.gvFrame2VirEnAttente.FocusedRowHandle = 0
                                Toolbar1.bbiBarreDOutilVirementVirementsEnAttenteModifier.Links(0).PerformClick()
                                apresModification = Lire(inst, "SELECT VIR_MONTANT FROM VIREMENT")
                                DataGrid1.gvFrame2VirEnAttente.FocusedRowHandle = 0
                                Toolbar1.bbiBarreDOutilVirementVirementsEnAttenteSupprimer.Links(0).PerformClick()
                            Catch ex As Exception
                                strErreur = ex.ToString()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal(ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE, strNoeud)
                    Assert.Equal(3, intFiches)
                    Assert.Equal("Veuillez saisir le montant.", r.Messages(0))
                    Assert.Equal(1, apresCreation.Rows.Count)
                    Assert.Equal({"MARTIN", "MARTIN SA", "1234,56", "FACTURE 42", "30002", "00550", "0000157841Z", CLE_RIB, ""}, apresCreation.Rows(0).ItemArray.Select(Function(v) v.ToString()).ToArray())
                    Assert.Equal(1, intLignesGrille)
                    ' The typed "99,9" must be stored as the decimal 99.9. This confirms the
                    ' modification replaced the amount in the existing row.
                    Assert.Equal(99.9D, CDec(apresModification.Rows(0)(0)))
                    Assert.Equal("Voulez-vous supprimer ce virement ?", r.Messages(1))
                    ' After the confirmed deletion, the transfer table must be empty.
                    Assert.Equal(0, Lire(inst, "SELECT * FROM VIREMENT").Rows.Count)
                End Using
            End Sub)
    End Sub

    ''' <summary>A pending transfer to a beneficiary of the company, as FormVirement saves it.</summary>
    Private Shared Sub VirementEnAttente(ByVal inst As Installation, ByVal strCode As String, ByVal dblMontant As Double, ByVal strLibelle As String)
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_VIRW.accdb"))
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                ' The insert copies the beneficiary's name, domiciliation code, RIB and branch
                ' into the transfer row. It reads them from the join, as the form would.
                cmd.CommandText = "INSERT INTO VIREMENT (SOC_CODE, DOB_CODE, BENEF_CODE, ID_BENEF, VIR_MONTANT, VIR_MONNAIE, VIR_LIBELLE, VIR_REF, VIR_RS, VIR_CB, VIR_CG, VIR_COMPTE, VIR_CLERIB, VIR_REPERE, VIR_AGENCE) " &
                    "SELECT 1, DOB_CODE, BENEF_CODE, BENEFICIAIRE.ID_BENEF, ?, 'E', ?, '', BENEF_RS, DOB_CB, DOB_CG, DOB_COMPTE, DOB_CLERIB, '', DOB_AGENCE " &
                    "FROM BENEFICIAIRE INNER JOIN DOMICILIATION_BENEFICIAIRE ON BENEFICIAIRE.ID_BENEF = DOMICILIATION_BENEFICIAIRE.ID_BENEF WHERE BENEF_CODE = ?"
                ' Placeholders bind by position: amount, then label, then the beneficiary code in
                ' the WHERE clause. Reordering these lines would swap the values.
                cmd.Parameters.AddWithValue("@p0", dblMontant)
                cmd.Parameters.AddWithValue("@p1", strLibelle)
                cmd.Parameters.AddWithValue("@p2", strCode)
                ' Exactly one row is required. An unknown code, or a beneficiary without
                ' domiciliation, inserts nothing and fails the setup here.
                Assert.Equal(1, cmd.ExecuteNonQuery())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub PreparerRemise_FichierCFONB160DansRemises_ListeDansLaBoiteDEnvoi_VirementsEnEncoursEtHistorique()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteOuvertAuxVirements(inst)
                    BeneficiaireEnregistre(inst, "DURAND", "DURAND SARL")
                    BeneficiaireEnregistre(inst, "MARTIN", "MARTIN SA")
                    ' The two amounts give totals the file and prints must show: 1234.56 plus
                    ' 100.1 makes 1334.66.
                    VirementEnAttente(inst, "MARTIN", 1234.56, "FACTURE 42")
                    VirementEnAttente(inst, "DURAND", 100.1, "LOYER MARS")
                    ' The execution date is put ten days ahead of today. The header's date field
                    ' and the stored remittance date are both derived from it.
                    Dim dtmExecution As Date = Today.AddDays(10)
                    Dim strErreur As String = Nothing, strBordereau As String = Nothing
                    Dim intEnAttente As Integer = -1, intEncours As Integer = -1
                    Dim historique As Object() = Nothing, boiteDEnvoi As Object() = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            ' The transmission module is enabled too, so that the remittance file
                            ' also appears in the send box.
                            modules.Virement = True
                            modules.Transmission = True
                        End Sub,
                        Function(f)
                            ' The remittance slip printed; the files are not sent when the suite closes.
                            If Repondeur.EstMessage(f) Then f.DialogResult = If(Repondeur.TexteMessage(f).Contains("transmettre"), DialogResult.No, DialogResult.Yes) : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            ' The remittance slip's text is kept, and its preview closed. Only the
                            ' first slip shown is checked.
                            If TypeOf f Is FormImpressionDevExpress Then strBordereau = DirectCast(f, FormImpressionDevExpress).PrintControl1.DocumentText : f.Close() : Return True
                            If TypeOf f Is FormPrepRemiseVirement Then
                                ' The account and type offered, the execution date chosen.
                                Dim frm As FormPrepRemiseVirement = DirectCast(f, FormPrepRemiseVirement)
                                ' The date, reference and validation are set in the preparation
                                ' form. The account and type it offers are left as they are.
                                frm.dtpDateExecution.DateTime = dtmExecution
                                frm.txtRefRemise.Text = "REM1"
                                frm.btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user selects the pending transfers and prepares the remittance, then looks at
                            ' the transfers remitted and not yet executed, the history and the send box.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIR
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirEnAttente.Links(0)
                                ' All pending rows are selected. Both transfers go into the one
                                ' remittance.
                                DataGrid1.gvFrame2VirEnAttente.SelectAll()
                                Toolbar1.bbiBarreDOutilVirementVirementsEnAttentePreparerRemise.Links(0).PerformClick()
                                ' Both transfers must leave the pending list once the remittance
                                ' is prepared, so the count is expected to be 0.
                                intEnAttente = DataGrid1.gvFrame2VirEnAttente.RowCount
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirEnCours.Links(0)
                                ' The filter boxes are switched to transfers remitted but not
                                ' executed. They are set in code rather than clicked.
                                Recherche.ceselectionVirementEncoursEnAttente.Checked = False
                                Recherche.ceselectionVirementEncoursRemiseEtNonExecutes.Checked = True
                                ' The protected OnMouseUp of Control is called through reflection,
                                ' with a left click at 5,5. Handlers tied to the mouse-up then run
                                ' as after a real click.
                                GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Recherche.ceselectionVirementEncoursRemiseEtNonExecutes, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                                intEncours = DataGrid1.gvFrame2VirEncours.RowCount
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirHistorique.Links(0)
                                ' The history row 0 is read for the number of transfers and the
                                ' total. The remittance must appear there as one row.
                                historique = {DataGrid1.gvFrame2VirHistorique.RowCount, DataGrid1.gvFrame2VirHistorique.GetRowCellValue(0, "NB_VIREMENTS"), DataGrid1.gvFrame2VirHistorique.GetRowCellValue(0, "VIR_MONTANT")}
                                ' Switching to the transmission group shows the send box, where
                                ' the prepared file must be listed.
                                m.nbcModulesFrame1.ActiveGroup = m.nbgTRANS
                                m.nbcModulesFrame1.SelectedLink = m.nbi_TransBoiteEnvoi.Links(0)
                                boiteDEnvoi = {DataGrid1.gvFrame2TransmissionBoiteEnvoi.RowCount, DataGrid1.gvFrame2TransmissionBoiteEnvoi.GetRowCellValue(0, "NOM_FICHIER"), DataGrid1.gvFrame2TransmissionBoiteEnvoi.GetRowCellValue(0, "MONTANT_TOTAL")}
                            Catch ex As Exception
                                strErreur = ex.ToString()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)

                    ' The file: the issuer's header, one line a transfer with its beneficiary and amount, the total.
                    Dim fichiers As String() = Directory.GetFiles(Path.Combine(inst.Racine, "Remises"))
                    Assert.Single(fichiers)
                    Dim lignes As String() = File.ReadAllLines(fichiers(0))
                    Assert.Equal(4, lignes.Length)
                    ' CFONB 160 lines are fixed-width. Every line must be exactly 160 characters
                    ' for the field offsets below to hold.
                    Assert.All(lignes, Sub(l) Assert.Equal(160, l.Length))
                    ' The four lines are one header, two transfer lines and one total, told apart
                    ' by their first four characters.
                    Assert.Equal({"0302", "0602", "0602", "0802"}, lignes.Select(Function(l) l.Substring(0, 4)).ToArray())
                    Assert.All(lignes, Sub(l) Assert.Equal("123456", l.Substring(12, 6)))
                    ' The date field is five characters: day and month on two digits each, then
                    ' only the last digit of the two-digit year, taken by Substring(1).
                    Assert.Equal(dtmExecution.ToString("ddMM") & dtmExecution.ToString("yy").Substring(1), lignes(0).Substring(25, 5))
                    Assert.Equal("SOCIETE ESSAI", lignes(0).Substring(30, 24).Trim())
                    Assert.Equal("REM1", lignes(0).Substring(54, 7).Trim())
                    ' The branch and account codes make 5 + 11 = 16 characters at offset 86. The
                    ' bank code sits apart at offset 149.
                    Assert.Equal(CG & COMPTE, lignes(0).Substring(86, 16))
                    Assert.Equal(CB, lignes(0).Substring(149, 5))
                    ' Each transfer line is cut into name, branch plus account, amount, label and
                    ' bank. The results are sorted, so the order of lines in the file does not
                    ' matter.
                    Dim virements As String() = lignes.Skip(1).Take(2).Select(Function(l) l.Substring(30, 24).Trim() & "|" & l.Substring(86, 16) & "|" & l.Substring(102, 16) & "|" & l.Substring(118, 31).Trim() & "|" & l.Substring(149, 5)).OrderBy(Function(v) v).ToArray()
                    ' Amounts are written in cents, padded to 16 digits. For example, 100.1
                    ' becomes 10010 and 1234.56 becomes 123456.
                    Assert.Equal({"DURAND SARL|005500000157841Z|0000000000010010|LOYER MARS|30002", "MARTIN SA|005500000157841Z|0000000000123456|FACTURE 42|30002"}, virements)
                    ' The total line carries the sum in cents: 123456 + 10010 = 133466, which is
                    ' 1334.66.
                    Assert.Equal("0000000000133466", lignes(3).Substring(102, 16))

                    ' The slip, the transfers moved out of the pending ones, the remittance in the history and the send box.
                    Assert.Contains("Nombre de virements : 2", strBordereau)
                    ' No-break and narrow no-break spaces, which the French format may use between
                    ' thousands, are turned into plain spaces so that "1 334,66" matches.
                    Assert.Contains("Montant remise (EUR) : 1 334,66", strBordereau.Replace(ChrW(160), " ").Replace(ChrW(&H202F), " "))
                    Assert.Equal(0, intEnAttente)
                    Assert.Equal(2, intEncours)
                    ' The history shows one remittance of two transfers, for 1334.66.
                    Assert.Equal({1, 2, 1334.66D}, {CInt(historique(0)), CInt(historique(1)), CDec(historique(2))})
                    ' The send box lists one file, named as on disk, with the same total in the
                    ' comma format.
                    Assert.Equal({"1", Path.GetFileName(fichiers(0)), "1334,66"}, boiteDEnvoi.Select(Function(v) v.ToString()).ToArray())
                    Dim remise As DataTable = Lire(inst, "SELECT REV_NUM, TYV_CODE, REV_DATE, REV_REFERENCE FROM REMISE_VIREMENT")
                    ' The first column, the number, is skipped. The type, the execution date and
                    ' the reference remain to be compared.
                    Assert.Equal({"02", dtmExecution.ToString(), "REM1"}, remise.Rows(0).ItemArray.Skip(1).Select(Function(v) v.ToString()).ToArray())
                    ' The remittance number read back is used to count the transfers now linked to
                    ' it. Both transfers must point to it.
                    Assert.Equal(2, Lire(inst, "SELECT * FROM VIREMENT WHERE REV_NUM = " & remise.Rows(0)(0).ToString()).Rows.Count)
                End Using
            End Sub)
    End Sub

    ''' <summary>A beneficiary's standing amount in a group, as FormBeneficiaireGroupe saves it.</summary>
    Private Shared Sub MembreDuGroupe(ByVal inst As Installation, ByVal strCode As String, ByVal strGroupe As String, ByVal dblMontant As Double)
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_VIRW.accdb"))
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                ' The member row takes the domiciliation code from the beneficiary's join.
                ' BENEF_AUTO is set False.
                cmd.CommandText = "INSERT INTO REPERE_BENEFICIAIRE (ID_BENEF, DOB_CODE, BENEF_REPERE, BENEF_MONTANT, BENEF_MONNAIE, BENEF_AUTO) " &
                    "SELECT BENEFICIAIRE.ID_BENEF, DOB_CODE, ?, ?, 'E', False FROM BENEFICIAIRE INNER JOIN DOMICILIATION_BENEFICIAIRE ON BENEFICIAIRE.ID_BENEF = DOMICILIATION_BENEFICIAIRE.ID_BENEF WHERE BENEF_CODE = ?"
                ' Placeholders bind in this order: group name, amount, beneficiary code for the
                ' WHERE clause.
                cmd.Parameters.AddWithValue("@p0", strGroupe)
                cmd.Parameters.AddWithValue("@p1", dblMontant)
                cmd.Parameters.AddWithValue("@p2", strCode)
                Assert.Equal(1, cmd.ExecuteNonQuery())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ApercuAvantImpression_DeChaqueNoeud_MontreSesVirements()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteOuvertAuxVirements(inst)
                    BeneficiaireEnregistre(inst, "DURAND", "DURAND SARL")
                    BeneficiaireEnregistre(inst, "MARTIN", "MARTIN SA")
                    ' Two members, with 500 and 450, make the grouped transfers total 950.
                    MembreDuGroupe(inst, "DURAND", "LOYERS", 500)
                    MembreDuGroupe(inst, "MARTIN", "LOYERS", 450)
                    VirementEnAttente(inst, "MARTIN", 1234.56, "FACTURE 42")
                    VirementEnAttente(inst, "DURAND", 100.1, "LOYER MARS")
                    ' A remittance already made, in the history.
                    VirementEnAttente(inst, "MARTIN", 640, "ACOMPTE")
                    Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_VIRW.accdb"))
                        cnx.Open()
                        Using cmd As OleDbCommand = cnx.CreateCommand()
                            ' The remittance is written with the company's account details, the
                            ' same as the constants at the top, and the reference that its slip
                            ' must show.
                            cmd.CommandText = "INSERT INTO REMISE_VIREMENT (TYV_CODE, DOS_CODE, REV_CREATION, REV_DATE, REV_CB, REV_CG, REV_COMPTE, REV_CLERIB, REV_AGENCE, REV_BANQUE, REV_REFERENCE) " &
                                "VALUES ('02', 1, ?, ?, '30004', '00123', '00012345678', '43', 'PARIS', 'BANQUE ESSAI', 'REM0')"
                            cmd.Parameters.AddWithValue("@p0", Today)
                            cmd.Parameters.AddWithValue("@p1", Today)
                            cmd.ExecuteNonQuery()
                            ' The third transfer is tied to remittance number 1. This relies on
                            ' that being the first autonumber of the fresh table, and it gets an
                            ' execution date.
                            cmd.CommandText = "UPDATE VIREMENT SET REV_NUM = 1, VIR_EXECUTION = ? WHERE VIR_LIBELLE = 'ACOMPTE'"
                            cmd.Parameters.Clear()
                            cmd.Parameters.AddWithValue("@p0", Today)
                            ' Exactly one transfer carries that label, so exactly one row must be
                            ' updated.
                            Assert.Equal(1, cmd.ExecuteNonQuery())
                        End Using
                    End Using
                    Dim strErreur As String = Nothing
                    Dim apercus As New Dictionary(Of String, String)
                    Dim strNoeud As String = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Virement = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.Yes : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormImpressionDevExpress Then
                                ' The one preview window serves every report: it is answered each time it shows.
                                apercus(strNoeud) = DirectCast(f, FormImpressionDevExpress).PrintControl1.DocumentText.Replace(ChrW(160), " ").Replace(ChrW(&H202F), " ")
                                f.Close()
                                ' False leaves the single preview window to be answered again by
                                ' the next node's click.
                                Return False
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user opens each node and asks for the preview of all its rows.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIR
                                ' Each node is paired with its preview button. The node is
                                ' selected first so the preview covers that node's rows.
                                For Each noeud In {Tuple.Create(m.nbi_VirEnAttente, Toolbar1.bbiBarreDOutilVirementVirementsEnAttenteApercuAvantImpressionTout),
                                                   Tuple.Create(m.nbi_VirBenef, Toolbar1.bbiBarreDOutilVirementBeneficiairesApercuAvantImpressionTout),
                                                   Tuple.Create(m.nbi_VirGroupesBenef, Toolbar1.bbiBarreDOutilVirementGroupesDeBeneficiairesApercuAvantImpressionTout),
                                                   Tuple.Create(m.nbi_VirGroupes, Toolbar1.bbiBarreDOutilVirementVirementsGroupesApercuAvantImpression),
                                                   Tuple.Create(m.nbi_VirEnCours, Toolbar1.bbiBarreDOutilVirementEnCoursApercuAvantImpressionTout),
                                                   Tuple.Create(m.nbi_VirHistorique, Toolbar1.bbiBarreDOutilVirementHistoriqueApercuAvantImpression)}
                                    m.nbcModulesFrame1.SelectedLink = noeud.Item1.Links(0)
                                    ' The caption is recorded before the click, so the preview
                                    ' handler knows which node the text belongs to.
                                    strNoeud = noeud.Item1.Caption
                                    noeud.Item2.Links(0).PerformClick()
                                Next
                            Catch ex As Exception
                                strErreur = ex.ToString()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' All six captions must appear as keys. A node whose preview never showed
                    ' would be missing.
                    Assert.Equal({"En attente", "Bénéficiaires", "Groupes de bénéficiaires", "Virements groupés", "Encours", "Historique"}, apercus.Keys.ToArray())
                    Assert.Contains("Liste des virements en attente", apercus("En attente"))
                    Assert.Contains("MARTIN SA       FACTURE 42", apercus("En attente"))
                    ' Only the two unremitted transfers are counted: 1234.56 + 100.1 = 1334.66.
                    ' The remitted 640 is left out.
                    Assert.Contains("Montant total : 1 334,66 EUR", apercus("En attente"))
                    Assert.Contains("Liste des bénéficiaires", apercus("Bénéficiaires"))
                    Assert.Contains("Nombre de bénéficiaires sélectionnés : 2", apercus("Bénéficiaires"))
                    Assert.Contains("Groupe : LOYERS", apercus("Groupes de bénéficiaires"))
                    Assert.Contains("450,00 EUR", apercus("Groupes de bénéficiaires"))
                    Assert.Contains("Liste des virements groupés", apercus("Virements groupés"))
                    ' The grouped total is the sum of the two standing amounts: 500 + 450 = 950.
                    Assert.Contains("Montant total : 950,00 EUR", apercus("Virements groupés"))
                    Assert.Contains("Détail de l'encours des virements", apercus("Encours"))
                    ' Two of the three transfers are still pending. The third already belongs to
                    ' the remittance.
                    Assert.Contains("Nombre de virements en attente (non remis) :2", apercus("Encours"))
                    Assert.Contains("Bordereau de remise en banque de virements", apercus("Historique"))
                    Assert.Contains("Référence remise : REM0", apercus("Historique"))
                    ' The history preview is the slip of the seeded remittance, with its reference
                    ' and the one amount it holds.
                    Assert.Contains("Montant remise (EUR) : 640,00", apercus("Historique"))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ApercusDesNoeuds_ConstruitsUneSecondeFois_RedonnentLeMemeTexte()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteOuvertAuxVirements(inst)
                    BeneficiaireEnregistre(inst, "DURAND", "DURAND SARL")
                    BeneficiaireEnregistre(inst, "MARTIN", "MARTIN SA")
                    MembreDuGroupe(inst, "DURAND", "LOYERS", 500)
                    MembreDuGroupe(inst, "MARTIN", "LOYERS", 450)
                    VirementEnAttente(inst, "MARTIN", 1234.56, "FACTURE 42")
                    VirementEnAttente(inst, "DURAND", 100.1, "LOYER MARS")
                    Dim strErreur As String = Nothing
                    Dim strNoeud As String = Nothing
                    Dim apercus As New Dictionary(Of String, String), secondes As New Dictionary(Of String, String)
                    ' The order in which previews showed is kept. It proves each node produced
                    ' exactly one preview, in the order of the clicks.
                    Dim noeudsMontres As New List(Of String)
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Virement = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.Yes : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormImpressionDevExpress Then
                                noeudsMontres.Add(strNoeud)
                                ' The returned pair holds the shown text and the text of a second
                                ' build of the same report. They are filed side by side under the
                                ' node.
                                Dim textes As Tuple(Of String, String) = Repondeur.TexteApercuEtSecondeConstruction(f)
                                apercus(strNoeud) = textes.Item1
                                secondes(strNoeud) = textes.Item2
                                f.Close()
                                Return False
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIR
                                For Each noeud In {Tuple.Create(m.nbi_VirEnAttente, Toolbar1.bbiBarreDOutilVirementVirementsEnAttenteApercuAvantImpressionTout),
                                                   Tuple.Create(m.nbi_VirBenef, Toolbar1.bbiBarreDOutilVirementBeneficiairesApercuAvantImpressionTout),
                                                   Tuple.Create(m.nbi_VirGroupes, Toolbar1.bbiBarreDOutilVirementVirementsGroupesApercuAvantImpression),
                                                   Tuple.Create(m.nbi_VirEnCours, Toolbar1.bbiBarreDOutilVirementEnCoursApercuAvantImpressionTout)}
                                    m.nbcModulesFrame1.SelectedLink = noeud.Item1.Links(0)
                                    strNoeud = noeud.Item1.Caption
                                    noeud.Item2.Links(0).PerformClick()
                                Next
                            Catch ex As Exception
                                strErreur = ex.ToString()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' Each node's preview shows once, in the order clicked.
                    Assert.Equal({"En attente", "Bénéficiaires", "Virements groupés", "Encours"}, noeudsMontres)
                    Assert.Contains("Liste des virements en attente", apercus("En attente"))
                    ' The outstanding's group header, painted white at its first printing, keeps in
                    ' its label the title of the last section built: the line before each column
                    ' header is left out.
                    For Each textes In {apercus, secondes}
                        ' In multiline mode, any whole line followed by a line that starts with "
                        ' Exécution" is removed. This is done in both texts before comparing them.
                        textes("Encours") = Text.RegularExpressions.Regex.Replace(textes("Encours"), "(?m)^.*\r?\n(?= Exécution)", "")
                    Next
                    ' With that line removed, every node's second build must give the same text as
                    ' its first.
                    Assert.Equal(apercus, secondes)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub Historique_ExporterLesVirementsRemis_FichierDesVirements()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteOuvertAuxVirements(inst)
                    ' A remittance of two transfers, in the history.
                    Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_VIRW.accdb"))
                        cnx.Open()
                        Using cmd As OleDbCommand = cnx.CreateCommand()
                            ' A remittance is inserted with the creation one day before its date,
                            ' and only the fields the history export reads.
                            cmd.CommandText = "INSERT INTO REMISE_VIREMENT (TYV_CODE, DOS_CODE, REV_CREATION, REV_DATE, REV_REFERENCE) VALUES ('02', 1, ?, ?, 'REM1')"
                            cmd.Parameters.AddWithValue("@p0", New Date(2026, 11, 2))
                            cmd.Parameters.AddWithValue("@p1", New Date(2026, 11, 3))
                            Assert.Equal(1, cmd.ExecuteNonQuery())
                            ' Two transfers are tied to remittance 1, sharing the RIB and key and
                            ' the execution date. Only the parameters differ.
                            cmd.CommandText = "INSERT INTO VIREMENT (SOC_CODE, REV_NUM, BENEF_CODE, VIR_RS, VIR_CB, VIR_CG, VIR_COMPTE, VIR_CLERIB, VIR_MONTANT, VIR_LIBELLE, VIR_EXECUTION) VALUES (1, 1, ?, ?, '30002', '00550', '0000157841Z', '70', ?, ?, ?)"
                            For Each v As Object() In {New Object() {"DURAND", "DURAND SARL", 100.1, "LOYER MARS"}, New Object() {"MARTIN", "MARTIN SA", 1234.56, "FACTURE 42"}}
                                cmd.Parameters.Clear()
                                ' Parameters follow the five placeholders: code, name, amount,
                                ' label, execution date.
                                For Each o As Object In {v(0), v(1), v(2), v(3), New Date(2026, 11, 3)}
                                    cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, o)
                                Next
                                Assert.Equal(1, cmd.ExecuteNonQuery())
                            Next
                        End Using
                    End Using
                    ' The export path is inside the installation root, so the file goes away with
                    ' the installation.
                    Dim strExport As String = Path.Combine(inst.Racine, "HISTORIQUE.CSV")
                    Dim strErreur As String = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Virement = True,
                        Function(f)
                            ' The export's report box is answered OK.
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormChoixPlageDateExport Then
                                ' The target path is typed into the export form, which is then
                                ' validated.
                                DirectCast(f, FormChoixPlageDateExport).TextEditPath.Text = strExport
                                DirectCast(f, FormChoixPlageDateExport).SimpleButtonValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user opens the history and clicks Export.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIR
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirHistorique.Links(0)
                                Toolbar1.bbiBarreDOutilVirementHistoriqueExport.Links(0).PerformClick()
                            Catch ex As Exception
                                strErreur = ex.ToString()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' The report must be the only message, and it names the chosen file.
                    Assert.Equal({"L'export est terminé. Les fichiers se trouvent dans le répertoire " & strExport & "."}, r.Messages)
                    Dim strLignes As String() = File.ReadAllLines(strExport)
                    ' The first line is the semicolon-separated header with fourteen columns, in
                    ' this order.
                    Assert.Equal("BENEF_CODE;VIR_RS;VIR_AD1;VIR_AD2;VIR_CP;VIR_VILLE;VIR_TEL;VIR_RIB;VIR_AGENCE;VIR_MONTANT;VIR_MONNAIE;VIR_LIBELLE;VIR_REF;VIR_EXECUTION", strLignes(0))
                    ' Columns 0, 1, 7, 9, 11 and 13 are taken: code, name, RIB, amount, label and
                    ' execution date. The RIB is the bank, branch, account and key joined, as in
                    ' "30002005500000157841Z70".
                    Assert.Equal({"DURAND|DURAND SARL|30002005500000157841Z70|100,1|LOYER MARS|03/11/2026", "MARTIN|MARTIN SA|30002005500000157841Z70|1234,56|FACTURE 42|03/11/2026"},
                                 strLignes.Skip(1).Select(Function(l) l.Split(";"c)).Select(Function(c) String.Join("|", c(0), c(1), c(7), c(9), c(11), c(13))).OrderBy(Function(l) l))
                End Using
            End Sub)
    End Sub

End Class
