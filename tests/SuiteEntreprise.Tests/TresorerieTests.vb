''' <summary>The treasury (Trésorerie): reconciliation, groups of accounts, balancing transfers, surplus placements, treasury table.</summary>
Public Class TresorerieTests

    ''' <summary>
    ''' A rule made through the settings letters a forecast with the statement entry it meets.
    ''' Validation keeps the pair, drops the forecast, marks the entry reconciled, and prints the
    ''' confirmation first. The rule is saved once without a label and refused, which the sentinel
    ''' count and the message check.
    ''' </summary>
    <Fact>
    Public Sub Rapprochement_RegleCreeeAuParametrage_LettreLaPrevisionDuReleve_ValidationEnregistreEtImprime()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' The account gets a closed statement at 1000 and the next DOS_CODE of the
                    ' fresh base; the inserts below hang their entries on that code.
                    Dim intCompte As Integer = CreerCompte(inst, "COMPTE COURANT", "00012345678", 1000)
                    ' An entry of the statement two days ago, and the forecast of today it meets.
                    Executer(inst, "INSERT INTO ECRITURE (DOS_CODE, REL_NUM, ECR_DATEOPE, ECR_DATEVAL, ECR_CODEOPE, ECR_MONTANT_TRANSMIS, ECR_LIBELLE, ECR_DEVISE_TRANSMISE) VALUES (" & intCompte & ", 1, " & DateAccess(-2) & ", " & DateAccess(-2) & ", '02', 250, 'REMISE CHEQUES ESSAI', 'EUR')")
                    ' The statement entry is inserted first and the forecast second, so the
                    ' assertions below expect the entry as ECR_NUM 1 and the forecast as ECR_NUM
                    ' 2. The two rows share the code '02' and the amount 250, and their dates are
                    ' two days apart.
                    Executer(inst, "INSERT INTO ECRITURE (DOS_CODE, ECR_DATEOPE, ECR_DATEVAL, ECR_CODEOPE, ECR_MONTANT_TRANSMIS, ECR_LIBELLE, ECR_PREV, ECR_DEVISE_TRANSMISE) VALUES (" & intCompte & ", " & DateAccess(0) & ", " & DateAccess(0) & ", '02', 250, 'CHEQUES PREVUS', True, 'EUR')")
                    ' Each row of the two reconciliation views goes in as "label letter", so an
                    ' entry left unlettered ends with a trailing space.
                    Dim lstLettres As New List(Of String)
                    ' The -1 stays only if the rule form never opens, and then the check for 0
                    ' below fails rather than passing by default.
                    Dim intReglesSansLibelle As Integer = -1
                    Dim apercus As New List(Of String)
                    ' The main-window actions run in order. Each window opened by a click comes
                    ' back into the function below, which returns True for the windows it drives.
                    Dim r As Repondeur = Essayer(inst, apercus,
                        Sub(m)
                            ' The rule must exist before the reconciliation node opens at the next
                            ' line, since the lettering seen at opening is what lstLettres
                            ' records.
                            m.bbiParametrageTresorerieParamRappro.PerformClick()
                            Ouvrir(m, m.nbi_TresoRapprochement)
                            ' The forecast view is read before the realised one, which gives the
                            ' expected array its order: the forecast first, then the statement
                            ' entry.
                            For Each dv As DataView In {Trésorerie.DataViewRapprochementEcriturePrevisionelle, Trésorerie.DataViewRapprochementEcritureRealisee}
                                For Each d As DataRowView In dv
                                    lstLettres.Add(d("ECR_LIBELLE").ToString() & " " & d("RAPPRO").ToString())
                                Next
                            Next
                            ' Links(0) clicks the toolbar item's first link. With the confirmation
                            ' box ticked, validation shows a print preview, which Essayer captures
                            ' into apercus before anything is written.
                            Toolbar1.bbiBarreDOutilTresorerieRapprochementValidationRapprochement.Links(0).PerformClick()
                        End Sub,
                        Function(f)
                            ' The consultation window comes first. Its btnNouveau opens the
                            ' add-rule window, which re-enters this same function through the
                            ' second branch before btnQuitter runs.
                            If TypeOf f Is FormConsultationReglesRapprochement Then
                                ' The user asks the confirmation print, then adds a rule.
                                Dim frm As FormConsultationReglesRapprochement = DirectCast(f, FormConsultationReglesRapprochement)
                                ' Ticking this box is what makes validation print first, so the
                                ' check that apercus holds a single preview depends on it.
                                frm.ceEditionDeConfirmationAvantValidation.Checked = True
                                frm.btnNouveau.PerformClick()
                                frm.btnQuitter.PerformClick()
                                Return True
                            End If
                            ' Any other window is left to Essayer's caller by returning False.
                            If TypeOf f IsNot FormAjoutRegleRapprochement Then Return False
                            ' The rule of the cheques remitted (code 02, credit), first saved without its label.
                            Dim frmRegle As FormAjoutRegleRapprochement = DirectCast(f, FormAjoutRegleRapprochement)
                            ' These first-entry choices are what the stored row asserted below
                            ' reads as the code '02' and the direction C. The same row shows the
                            ' typed abbreviation CHQ as the letter prefix.
                            frmRegle.cbeType.SelectedIndex = 0
                            frmRegle.txtECART_MONTANT.Text = "0"
                            frmRegle.txtECART_JOURS.Text = "3"
                            frmRegle.txtAbreviation.Text = "CHQ"
                            frmRegle.lbcCODEOPE_D.SelectedIndex = 0
                            ' The chosen operation code is added to the rule's group of codes. The
                            ' saved ECR_CODEOPE then holds it in quotes, as '02'.
                            frmRegle.btnAjouterAuGroupe.PerformClick()
                            ' This first save carries no label. It must raise the label message
                            ' and write nothing, which the count taken on the next line checks.
                            frmRegle.btnEnregistrer.PerformClick()
                            ' The count is read straight from the base while the form is still
                            ' open. An expected 0 proves the refused save stored nothing.
                            intReglesSansLibelle = Lire(inst, "SELECT ID_REGLE FROM RAPPRO_REGLES").Rows.Count
                            ' With the label filled in, the second save stores the one rule the
                            ' assertions read.
                            frmRegle.txtLIBELLE_REGLE.Text = "REMISES DE CHEQUES"
                            frmRegle.btnEnregistrer.PerformClick()
                            Return True
                        End Function)

                    ' Repondeur.Messages gathers the texts of the message boxes Essayer answered
                    ' during the run.
                    Assert.Contains("Veuillez saisir le libellé de la règle.", r.Messages)
                    ' The 0 proves the first save was refused; a leftover -1 would mean the rule
                    ' form never appeared.
                    Assert.Equal(0, intReglesSansLibelle)
                    ' ItemArray is joined with "|". The code column keeps its quotes, so it reads
                    ' '02' rather than 02.
                    Assert.Equal({"REMISES DE CHEQUES|'02'|C|CHQ"}, Lire(inst, "SELECT LIBELLE_REGLE, ECR_CODEOPE, DEBIT_CREDIT, LETTRAGE FROM RAPPRO_REGLES").Rows.Cast(Of DataRow).Select(Function(d) String.Join("|", d.ItemArray)).ToArray())
                    ' The forecast and the statement's entry got the rule's letter.
                    Assert.Equal({"CHEQUES PREVUS CHQ0", "REMISE CHEQUES ESSAI CHQ0"}, lstLettres.ToArray())
                    ' Validated: the match kept, the forecast gone, the entry reconciled.
                    Assert.Equal({"1|2|CHEQUES PREVUS|250"}, Lire(inst, "SELECT ECR_NUM_REALISEE, ECR_PREV_NUM, ECR_PREV_LIBELLE, ECR_PREV_MONTANT_TRANSMIS FROM RAPPRO_ECRITURES").Rows.Cast(Of DataRow).Select(Function(d) String.Join("|", d.ItemArray)).ToArray())
                    ' No forecast row remains once validation has run, because the matched
                    ' forecast is deleted.
                    Assert.Equal(0, Lire(inst, "SELECT ECR_NUM FROM ECRITURE WHERE ECR_PREV = True").Rows.Count)
                    ' Entry 1 is the statement row inserted first, and its RAPPROCHE flag must now
                    ' read true.
                    Assert.True(CBool(Lire(inst, "SELECT RAPPROCHE FROM ECRITURE WHERE ECR_NUM = 1").Rows(0)(0)))
                    ' The confirmation printed before: the reconciliations made.
                    Assert.Single(apercus)
                    ' Essayer collapses runs of spaces, tabs and non-breaking spaces to single
                    ' spaces. The fragments here are therefore written with single spaces.
                    For Each s As String In {"Liste des ecritures prévisionnelles rapprochées", "Compte : COMPTE COURANT", "REMISE CHEQUES ESSAI/", "CHEQUES PREVUS/", "1 opération(s) sur les écritures prévisionnelles pour 1 compte(s)"}
                        Assert.Contains(s, apercus(0))
                    Next
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Validation runs while another connection holds an uncommitted update on the statements'
    ''' base. The write of the reconciliation fails, the user gets the error message, and neither
    ''' the forecast nor the match table changes.
    ''' </summary>
    <Fact>
    Public Sub Rapprochement_BaseDesRelevesEnCoursDEcritureSurUnAutrePoste_ValidationSignaleLEchec()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Dim intCompte As Integer = CreerCompte(inst, "COMPTE COURANT", "00012345678", 1000)
                    ' An entry of the statement, the forecast it meets and the rule that letters them.
                    Executer(inst, "INSERT INTO ECRITURE (DOS_CODE, REL_NUM, ECR_DATEOPE, ECR_DATEVAL, ECR_CODEOPE, ECR_MONTANT_TRANSMIS, ECR_LIBELLE, ECR_DEVISE_TRANSMISE) VALUES (" & intCompte & ", 1, " & DateAccess(-2) & ", " & DateAccess(-2) & ", '02', 250, 'REMISE CHEQUES ESSAI', 'EUR')")
                    Executer(inst, "INSERT INTO ECRITURE (DOS_CODE, ECR_DATEOPE, ECR_DATEVAL, ECR_CODEOPE, ECR_MONTANT_TRANSMIS, ECR_LIBELLE, ECR_PREV, ECR_DEVISE_TRANSMISE) VALUES (" & intCompte & ", " & DateAccess(0) & ", " & DateAccess(0) & ", '02', 250, 'CHEQUES PREVUS', True, 'EUR')")
                    ' The rule goes straight into RAPPRO_REGLES. The tripled quotes in SQL store
                    ' '02' with its quotes, the same form the settings window saved in the first
                    ' test. REGROUPE False pairs entries one to one.
                    Executer(inst, "INSERT INTO RAPPRO_REGLES (LIBELLE_REGLE, ECART_MONTANT, ECART_JOURS, REGROUPE, NUMERO_DE_PIECE, ECR_CODEOPE, DEBIT_CREDIT, LETTRAGE, INDICE_PRIORITE) VALUES ('REMISES DE CHEQUES', '0', 3, False, False, '''02''', 'C', 'CHQ', 1)")
                    ' This count of lettered realised rows shows that the pairing itself took
                    ' place. The failure checked later therefore comes from the write alone.
                    Dim intLettres As Integer = 0
                    Dim r As Repondeur = Essayer(inst, New List(Of String),
                        Sub(m)
                            Ouvrir(m, m.nbi_TresoRapprochement)
                            ' Rows whose RAPPRO is not empty are counted: 1 expected, the single
                            ' statement entry.
                            intLettres = Trésorerie.DataViewRapprochementEcritureRealisee.Cast(Of DataRowView)().Count(Function(d) d("RAPPRO").ToString() <> "")
                            ' Another workstation is writing in the statements' base while the user validates.
                            Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_RELW.accdb"))
                                cnx.Open()
                                ' The UPDATE stays uncommitted while the validation click runs
                                ' inside this Using. The program therefore meets rows another
                                ' connection is in the middle of writing.
                                Using tr As OleDbTransaction = cnx.BeginTransaction()
                                    Using cmd As OleDbCommand = cnx.CreateCommand()
                                        cmd.Transaction = tr
                                        cmd.CommandText = "UPDATE RELEVE SET REL_DEVISE = 'EUR'"
                                        cmd.ExecuteNonQuery()
                                    End Using
                                    ' The click runs synchronously within the open transaction,
                                    ' and its error message is answered by Essayer.
                                    Toolbar1.bbiBarreDOutilTresorerieRapprochementValidationRapprochement.Links(0).PerformClick()
                                    ' The rollback leaves RELEVE as it was. Whatever the base
                                    ' holds afterwards comes only from the program's validation.
                                    tr.Rollback()
                                End Using
                            End Using
                        End Sub)
                    ' One lettered entry before validation means the later failure is not a
                    ' matching failure.
                    Assert.Equal(1, intLettres)
                    ' The reconciliation could not be written: the user is told, and nothing is written.
                    Assert.Contains("Erreur lors de l'enregistrement des rapprochements effectués.", r.Messages)
                    ' The forecast is still there: the failed validation deleted nothing.
                    Assert.Equal(1, Lire(inst, "SELECT ECR_NUM FROM ECRITURE WHERE ECR_PREV = True").Rows.Count)
                    ' No match row was written either, so the failure left no partial
                    ' reconciliation behind.
                    Assert.Equal(0, Lire(inst, "SELECT ECR_NUM_REALISEE FROM RAPPRO_ECRITURES").Rows.Count)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A grouping rule letters several forecasts whose cent amounts add up to one statement entry,
    ''' and leaves the forecast outside that sum unlettered.
    ''' </summary>
    <Fact>
    Public Sub Rapprochement_RegleParRegroupement_MontantsAvecCentimes_LettreLesPrevisionsDontLaSommeEgaleLEcriture()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Dim intCompte As Integer = CreerCompte(inst, "COMPTE COURANT", "00012345678", 1000)
                    ' A remittance of 10.40 on the statement, forecast as three cheques (10.20 + 0.10 + 0.10) beside one of 0.40.
                    Executer(inst, "INSERT INTO ECRITURE (DOS_CODE, REL_NUM, ECR_DATEOPE, ECR_DATEVAL, ECR_CODEOPE, ECR_MONTANT_TRANSMIS, ECR_LIBELLE, ECR_DEVISE_TRANSMISE) VALUES (" & intCompte & ", 1, " & DateAccess(-2) & ", " & DateAccess(-2) & ", '02', 10.4, 'REMISE CHEQUES ESSAI', 'EUR')")
                    ' Four forecasts are inserted, each amount written into the SQL with a dot and
                    ' repeated in its label. Of all their subsets, only 10.2 + 0.1 + 0.1 = 10.4
                    ' matches the entry. 0.4 alone, 10.2 + 0.4 = 10.6 and all four at 10.8 do not.
                    For Each strMontant As String In {"10.2", "0.4", "0.1", "0.1"}
                        Executer(inst, "INSERT INTO ECRITURE (DOS_CODE, ECR_DATEOPE, ECR_DATEVAL, ECR_CODEOPE, ECR_MONTANT_TRANSMIS, ECR_LIBELLE, ECR_PREV, ECR_DEVISE_TRANSMISE) VALUES (" & intCompte & ", " & DateAccess(0) & ", " & DateAccess(0) & ", '02', " & strMontant & ", 'CHEQUE PREVU " & strMontant & "', True, 'EUR')")
                    Next
                    ' The rule of the cheques remitted, matching one entry with several forecasts.
                    Executer(inst, "INSERT INTO RAPPRO_REGLES (LIBELLE_REGLE, ECART_MONTANT, ECART_JOURS, REGROUPE, NUMERO_DE_PIECE, ECR_CODEOPE, DEBIT_CREDIT, LETTRAGE, INDICE_PRIORITE) VALUES ('REMISES DE CHEQUES', '0', 3, True, False, '''02''', 'C', 'CHQ', 1)")
                    ' The views are read once at opening, each row as "label letter".
                    Dim lstLettres As New List(Of String)
                    Essayer(inst, New List(Of String),
                        Sub(m)
                            Ouvrir(m, m.nbi_TresoRapprochement)
                            For Each dv As DataView In {Trésorerie.DataViewRapprochementEcriturePrevisionelle, Trésorerie.DataViewRapprochementEcritureRealisee}
                                For Each d As DataRowView In dv
                                    lstLettres.Add(d("ECR_LIBELLE").ToString() & " " & d("RAPPRO").ToString())
                                Next
                            Next
                        End Sub)
                    ' Sorting makes the check independent of the views' row order. "0.1" sorts
                    ' before "0.4", "10.2" and "REMISE".
                    lstLettres.Sort()
                    ' The 0.4 forecast ends with a bare space because its RAPPRO is empty. The
                    ' three forecasts in the sum share CHQ0 with the entry.
                    Assert.Equal({"CHEQUE PREVU 0.1 CHQ0", "CHEQUE PREVU 0.1 CHQ0", "CHEQUE PREVU 0.4 ", "CHEQUE PREVU 10.2 CHQ0", "REMISE CHEQUES ESSAI CHQ0"}, lstLettres.ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A group built around a pivot gets balancing transfers proposed from the account balances.
    ''' Validation writes waiting transfers and paired forecasts, empties the proposals and fills
    ''' the history.
    ''' </summary>
    <Fact>
    Public Sub GroupeDeComptesAvecPivot_VirementsDEquilibrageProposesDesSoldes_ValidesEnAttenteEtHistorique()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' The accounts are created in this order, so they take DOS_CODE 1, 2 and 3,
                    ' which the forecast check below relies on. Their balances are 1000, 300 and
                    ' -200.
                    CreerCompte(inst, "COMPTE PIVOT", "00011111111", 1000)
                    CreerCompte(inst, "COMPTE FILIALE", "00022222222", 300)
                    CreerCompte(inst, "COMPTE DEBITEUR", "00033333333", -200)
                    Dim lstGroupes As New List(Of String)
                    Dim lstPropositions As New List(Of String)
                    Dim lstHistorique As New List(Of String)
                    ' Both sentinels stay -1 if the step that sets them never runs, so their
                    ' checks fail.
                    Dim intGroupesSansNom As Integer = -1
                    Dim intPropositionsApres As Integer = -1
                    Dim r As Repondeur = Essayer(inst, New List(Of String),
                        Sub(m)
                            ' The user makes the group of the three accounts around the pivot.
                            Ouvrir(m, m.nbi_TresoGroupeDeCompte)
                            ' This click opens the group-selection window handled in the function
                            ' below. The grid is read only after that window has closed.
                            Toolbar1.bbiBarreDOutilTresorerieGroupeDeCompteNouveau.Links(0).PerformClick()
                            ' Each row of the groups grid is read through its DataRow and joined
                            ' with spaces: name, type, pivot's title and number of accounts.
                            For i As Integer = 0 To DataGrid1.gvFrame2TresorerieGroupeCompte.RowCount - 1
                                Dim dr As DataRow = DataGrid1.gvFrame2TresorerieGroupeCompte.GetDataRow(i)
                                lstGroupes.Add(String.Join(" ", dr("GROUP_NAME"), dr("TYPE_EQUI"), dr("DOS_INTITULE"), dr("NB_COMPTE")))
                            Next
                            ' The transfers proposed from the balances, then validated.
                            Ouvrir(m, m.nbi_TresoVirementsEquilibrage)
                            ' The proposals are read before validation. They come from the
                            ' balances: the subsidiary's 300 surplus goes up to the pivot, and the
                            ' pivot tops the debtor up by 200.
                            For Each d As DataRowView In Trésorerie.DataViewVirementsEquilibrage
                                lstPropositions.Add(String.Join(" ", d("NOM_CPT_EMETTEUR"), d("NOM_CPT_DEST"), d("MONTANT"), d("TYPE_OPE"), d("SOLDE_APRES_EQUI_EMETTEUR"), d("SOLDE_APRES_EQUI")))
                            Next
                            ' Validation turns the proposals into transfers and forecasts. The
                            ' count read right after should then be 0.
                            Toolbar1.bbiBarreDOutilTresorerieVirementsEquilibrageValidation.Links(0).PerformClick()
                            intPropositionsApres = Trésorerie.DataViewVirementsEquilibrage.Count
                            Ouvrir(m, m.nbi_TresoHistoVirEqui)
                            ' RowCount covers every visible row. A row with no DataRow behind it,
                            ' such as a group row, gives Nothing and is skipped.
                            For i As Integer = 0 To DataGrid1.gvFrame2TresorerieHistoriqueVirementEquilibrage.RowCount - 1
                                Dim dr As DataRow = DataGrid1.gvFrame2TresorerieHistoriqueVirementEquilibrage.GetDataRow(i)
                                If dr IsNot Nothing Then lstHistorique.Add(String.Join(" ", dr("DOS_INTITULE_PIVOT"), dr("DOS_INTITULE_ESCLAVE"), dr("DOS_MONTANT"), dr("DOS_SOLDE_APRES_EQUI_PIVOT")))
                            Next
                        End Sub,
                        Function(f)
                            ' Only the group-selection window is driven here; every other window
                            ' is left with False.
                            If TypeOf f IsNot FormSelectionCompteGroupe Then Return False
                            ' Its accounts and pivot chosen, OK first without a name.
                            Dim frm As FormSelectionCompteGroupe = DirectCast(f, FormSelectionCompteGroupe)
                            ' Every listed account is ticked, which gives the three members
                            ' asserted later.
                            For i As Integer = 0 To frm.clbComptes.Items.Count - 1
                                frm.clbComptes.SetItemChecked(i, True)
                            Next
                            ' The pivot is chosen by its exact text, so renaming the account in
                            ' CreerCompte means changing this too.
                            frm.cboPivot.SelectedIndex = frm.cboPivot.FindStringExact("COMPTE PIVOT")
                            ' This OK with no name must be refused, which the count on the next
                            ' line expects at 0.
                            frm.sbOK.PerformClick()
                            intGroupesSansNom = Lire(inst, "SELECT ID FROM GROUPE_EQUILIBRAGE").Rows.Count
                            frm.txtNom.Text = "GROUPE ESSAI"
                            ' With the name filled in, the second OK saves the group the grid then
                            ' shows.
                            frm.sbOK.PerformClick()
                            Return True
                        End Function)

                    ' The 0 proves the nameless OK stored no group.
                    Assert.Equal(0, intGroupesSansNom)
                    ' The pivot's type and a count of 3 accounts confirm that every checked
                    ' account joined the group around the chosen pivot.
                    Assert.Equal({"GROUPE ESSAI CPT_PIVOT COMPTE PIVOT 3"}, lstGroupes.ToArray())
                    ' The subsidiary's surplus goes up to the pivot, which tops the debtor up to its floor (0).
                    Assert.Equal({"COMPTE FILIALE COMPTE PIVOT 300 V.S.O.T. (Vir. Trésorerie) 0 1100", "COMPTE PIVOT COMPTE DEBITEUR 200 V.S.O.T. (Vir. Trésorerie) 1100 0"}, lstPropositions.ToArray())
                    ' Made: the waiting transfers of the company, the accounts' forecasts, and nothing left to propose.
                    Assert.Equal({"COMPTE PIVOT 300 VIREMENT EQUILIBRAGE 30004 00123 00011111111", "COMPTE DEBITEUR 200 VIREMENT EQUILIBRAGE 30004 00123 00033333333"},
                                 Lire(inst, "SELECT VIR_RS, VIR_MONTANT, VIR_LIBELLE, VIR_CB, VIR_CG, VIR_COMPTE FROM VIREMENT", "SE_VIRW.accdb").Rows.Cast(Of DataRow).Select(Function(d) String.Join(" ", d.ItemArray)).ToArray())
                    ' Each transfer gives two forecasts, the receiver's credit first and then the
                    ' sender's debit. So the rows read 1 +300, 2 -300, 3 +200, 1 -200. The pivot's
                    ' 1000 + 300 - 200 = 1100 is the balance after shown in both proposals.
                    Assert.Equal({"1 300", "2 -300", "3 200", "1 -200"}, Lire(inst, "SELECT DOS_CODE, ECR_MONTANT_TRANSMIS FROM ECRITURE WHERE ECR_PREV = True ORDER BY ECR_NUM").Rows.Cast(Of DataRow).Select(Function(d) String.Join(" ", d.ItemArray)).ToArray())
                    ' Nothing is left to propose once the transfers are validated.
                    Assert.Equal(0, intPropositionsApres)
                    ' Kept in their history.
                    Assert.Equal({"COMPTE PIVOT COMPTE FILIALE 300 1100", "COMPTE PIVOT COMPTE DEBITEUR 200 1100"}, lstHistorique.ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' In a group without a pivot, a -800 overdraft is covered first by the richer account and then
    ''' by a second one. The second gives only the remainder.
    ''' </summary>
    <Fact>
    Public Sub GroupeSansPivot_DecouvertCouvertParDeuxComptes_LeSecondNeDonneQueLeReste()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' The balances are -800, 500 and 400. The 500 account gives all it holds above
                    ' 0, which leaves -800 + 500 = -300. The 400 account then gives 300 and keeps
                    ' 100.
                    CreerCompte(inst, "COMPTE DEBITEUR", "00033333333", -800)
                    CreerCompte(inst, "COMPTE FILIALE", "00022222222", 500)
                    CreerCompte(inst, "COMPTE TIERS", "00044444444", 400)
                    Dim lstPropositions As New List(Of String)
                    ' There is no history or validation here: the proposals are only read after
                    ' the group is made.
                    Essayer(inst, New List(Of String),
                        Sub(m)
                            Ouvrir(m, m.nbi_TresoGroupeDeCompte)
                            Toolbar1.bbiBarreDOutilTresorerieGroupeDeCompteNouveau.Links(0).PerformClick()
                            Ouvrir(m, m.nbi_TresoVirementsEquilibrage)
                            For Each d As DataRowView In Trésorerie.DataViewVirementsEquilibrage
                                ' The amount is formatted with "0.##", so 500 prints without
                                ' decimals, whatever the column's numeric type.
                                lstPropositions.Add(String.Join(" ", d("NOM_CPT_EMETTEUR"), d("NOM_CPT_DEST"), CDec(d("MONTANT")).ToString("0.##")))
                            Next
                        End Sub,
                        Function(f)
                            ' Unlike the pivot test, cboPivot is never set here, so the group has
                            ' no pivot.
                            If TypeOf f IsNot FormSelectionCompteGroupe Then Return False
                            ' A group of the three accounts, with no pivot.
                            Dim frm As FormSelectionCompteGroupe = DirectCast(f, FormSelectionCompteGroupe)
                            For i As Integer = 0 To frm.clbComptes.Items.Count - 1
                                frm.clbComptes.SetItemChecked(i, True)
                            Next
                            frm.txtNom.Text = "GROUPE ESSAI"
                            ' This OK already has its name, so it saves on the first click.
                            frm.sbOK.PerformClick()
                            Return True
                        End Function)
                    ' The richer account gives all it has above its floor (500), the other only the 300 still missing.
                    Assert.Equal({"COMPTE FILIALE COMPTE DEBITEUR 500", "COMPTE TIERS COMPTE DEBITEUR 300"}, lstPropositions.ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' In a new balancing transfer, clearing the amount after typing one disables Enregistrer
    ''' without raising an error window.
    ''' </summary>
    <Fact>
    Public Sub VirementDEquilibrageNouveau_MontantEfface_EnregistrementDesactiveSansErreur()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CreerCompte(inst, "COMPTE PIVOT", "00011111111", 1000)
                    CreerCompte(inst, "COMPTE FILIALE", "00022222222", 300)
                    ' This list collects the button's Enabled state: one False is expected.
                    Dim lstEnregistrable As New List(Of Boolean)
                    Essayer(inst, New List(Of String),
                        Sub(m)
                            Ouvrir(m, m.nbi_TresoGroupeDeCompte)
                            Toolbar1.bbiBarreDOutilTresorerieGroupeDeCompteNouveau.Links(0).PerformClick()
                            Ouvrir(m, m.nbi_TresoVirementsEquilibrage)
                            ' Nouveau opens the transfer-editing window handled below. The group
                            ' needs to exist first, which is why the group node runs before it.
                            Toolbar1.bbiBarreDOutilTresorerieVirementsEquilibrageNouveau.Links(0).PerformClick()
                        End Sub,
                        Function(f)
                            ' The group window is driven as in the pivot test, but with its name
                            ' set before a single OK.
                            If TypeOf f Is FormSelectionCompteGroupe Then
                                Dim frm As FormSelectionCompteGroupe = DirectCast(f, FormSelectionCompteGroupe)
                                For i As Integer = 0 To frm.clbComptes.Items.Count - 1
                                    frm.clbComptes.SetItemChecked(i, True)
                                Next
                                frm.cboPivot.SelectedIndex = frm.cboPivot.FindStringExact("COMPTE PIVOT")
                                frm.txtNom.Text = "GROUPE ESSAI"
                                frm.sbOK.PerformClick()
                                Return True
                            End If
                            ' Every window other than these two goes back as unhandled.
                            If TypeOf f IsNot FormAjoutModificationVirementEquilibrage Then Return False
                            ' The user types an amount, then clears it: saving is refused, with no error.
                            Dim frmVir As FormAjoutModificationVirementEquilibrage = DirectCast(f, FormAjoutModificationVirementEquilibrage)
                            ' The Finally cancels the dialog even if reading the button throws, so
                            ' the modal closes and the test cannot hang on it.
                            Try
                                ' Typing 150 and then clearing the box drives the text-change
                                ' handling from a value to empty. Essayer's check for no error
                                ' window then covers that path.
                                frmVir.TextboxMontantOpe.Text = "150"
                                frmVir.TextboxMontantOpe.Text = ""
                                lstEnregistrable.Add(frmVir.btnEnregistrer.Enabled)
                            Finally
                                ' Setting DialogResult on a modal window closes it, and nothing is
                                ' saved.
                                frmVir.DialogResult = DialogResult.Cancel
                            End Try
                            Return True
                        End Function)
                    ' A single False: the button was read once, and was disabled after the amount
                    ' was cleared.
                    Assert.Equal({False}, lstEnregistrable)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The surplus-placement settings get the placement account, the split between SICAV and term
    ''' deposit, a SICAV and a personalised letter. The placement account's balance is then proposed
    ''' as placements, validated into history, forecasts and letters, and reported by kind.
    ''' </summary>
    <Fact>
    Public Sub PlacementDExcedent_ParametrageSicavDatCompte_PropositionDesSoldes_ValidationHistoriqueEtLettre()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CreerCompte(inst, "COMPTE COURANT", "00011111111", 1000)
                    ' The second account, DOS_CODE 2, is the one with 250000 to place. The
                    ' settings window selects it by that code.
                    CreerCompte(inst, "COMPTE PLACEMENT", "00022222222", 250000)
                    ' The group is written straight into the base, as the first row of
                    ' GROUPE_EQUILIBRAGE. The UPDATE below attaches the accounts to it with
                    ' ID_GROUPE = 1.
                    Executer(inst, "INSERT INTO GROUPE_EQUILIBRAGE (GROUP_NAME, TYPE_EQUI) VALUES ('GROUPE ESSAI', 'INTRA_SOC')")
                    Dim lstParametrage As New List(Of String)
                    Dim lstPropositions As New List(Of String)
                    Dim lstHistorique As New List(Of String)
                    Dim intSicavSansCode As Integer = -1
                    Dim lstPropositionsApres As New List(Of String)
                    Dim lstReporting As New List(Of String)
                    ' The deposit's payment mode is read from the detail panel after its
                    ' modification.
                    Dim strModeVersement As String = Nothing
                    Dim apercus As New List(Of String)
                    ' Messages are answered Yes (see reponseMessages below), which confirms the
                    ' change of placement account.
                    Dim r As Repondeur = Essayer(inst, apercus,
                        Sub(m)
                            ' The group's accounts (VIR_EQUI, filled when the node opens) joined to the group.
                            Ouvrir(m, m.nbi_TresoGroupeDeCompte)
                            ' VIR_EQUI only has rows after the node has opened, so this UPDATE
                            ' must follow Ouvrir. It may touch several rows, hence
                            ' blnUneLigne:=False.
                            Executer(inst, "UPDATE VIR_EQUI SET ID_GROUPE = 1", blnUneLigne:=False)
                            ' The OPCVM settings window must be saved before the placement node
                            ' opens, because the proposals are computed from it.
                            m.bbiParametrageTresorerieParamOPCVM.PerformClick()
                            ' The placements proposed from the placement account's balance, then validated.
                            Ouvrir(m, m.nbi_TresoPlacementExcedent)
                            ' With 250000 to place and shares of 70/30, the proposals are 175000
                            ' in the SICAV at 1000 each, which is 175 units, and 75000 on a term
                            ' deposit. Both leave the account at 0.
                            For Each d As DataRowView In Trésorerie.DataViewPlacementExcedent
                                ' Non-breaking spaces in the formatted comment become plain
                                ' spaces, so the expected text can use ordinary spaces.
                                lstPropositions.Add(String.Join("|", d("TYPE_PLACEMENT"), d("NAME"), d("MONTANT"), d("SOLDE_VALEUR_PREV"), d("SOLDE_APRES_PLACEMENT"), d("COMMENTAIRE").ToString().Replace(ChrW(160), " ")))
                            Next
                            ' The term deposit modified: its interest paid quarterly; its detail shown again.
                            Dim gvp = DataGrid1.gvFrame2TresoreriePlacementExcedent
                            ' LocateByValue returns the row handle whose TYPE_PLACEMENT matches.
                            ' Focusing that row makes Modifier act on the deposit.
                            gvp.FocusedRowHandle = gvp.LocateByValue("TYPE_PLACEMENT", "Dépôt à terme")
                            ' Modifier opens FormAjoutOperationDAT, where the handler picks the
                            ' payment mode at index 2.
                            Toolbar1.bbiBarreDOutilTresoreriePlacementExcedentModifier.Links(0).PerformClick()
                            ' Moving the focus away and back makes the detail panel show the
                            ' deposit again with its new mode, which is read on the next lines.
                            gvp.FocusedRowHandle = gvp.LocateByValue("TYPE_PLACEMENT", "OPCVM")
                            gvp.FocusedRowHandle = gvp.LocateByValue("TYPE_PLACEMENT", "Dépôt à terme")
                            strModeVersement = Details.lblFrame3TresoreriePlacementExcedentDATModeVersement_Value.Text
                            ' Validation writes the placements and prints the deposit's opening
                            ' letter, the first preview in apercus.
                            Toolbar1.bbiBarreDOutilTresoreriePlacementExcedentValidation.Links(0).PerformClick()
                            ' The comments are read again after validation. None may still propose
                            ' a subscription or an opening.
                            For Each d As DataRowView In Trésorerie.DataViewPlacementExcedent
                                lstPropositionsApres.Add(d("COMMENTAIRE").ToString())
                            Next
                            ' Their history, the deposit's letter printed again.
                            Ouvrir(m, m.nbi_TresoHistoPlacementExcedent)
                            Dim gvh = DataGrid1.gvFrame2TresorerieHistoriquePlacement
                            ' DataRowCount counts only data rows, so every GetDataRow here returns
                            ' a row.
                            For i As Integer = 0 To gvh.DataRowCount - 1
                                Dim dr As DataRow = gvh.GetDataRow(i)
                                lstHistorique.Add(String.Join("|", dr("GROUPE"), dr("TYPE_PLACEMENT"), dr("LIBELLE"), dr("MONTANT")))
                            Next
                            ' The SICAV's history row is focused, so Lettre prints its
                            ' subscription letter as the second preview.
                            gvh.FocusedRowHandle = gvh.LocateByValue("TYPE_PLACEMENT", "Fond de placement")
                            ' This second letter follows the deposit's, which gives apercus(1)
                            ' below its content.
                            Toolbar1.bbiBarreDOutilTresorerieHistoriquePlacementExcedentLettre.Links(0).PerformClick()
                            ' Reporting opens FormReporting. Its chart points are read and the
                            ' window closed in the handler.
                            Toolbar1.bbiBarreDOutilTresorerieHistoriquePlacementExcedentReporting.Links(0).PerformClick()
                        End Sub,
                        Function(f)
                            ' This window is driven in one pass: the account and shares, the SICAV
                            ' grid, a refused save, and then the code and the letter before the
                            ' final save.
                            If TypeOf f Is FormParametrageOPCVM Then
                                Dim frm As FormParametrageOPCVM = DirectCast(f, FormParametrageOPCVM)
                                ' The placement account, and the shares: the SICAV's give way to the deposits'.
                                frm.LookUpEditComptePlacement.EditValue = 2
                                frm.SpinEditPrcSicav.Value = 100
                                ' The SICAV share is set to 100 first, then the deposit share to
                                ' 30. The SICAV's share gives way to 70, so the total stays 100
                                ' with 0 for savings.
                                frm.SpinEditPrcDat.Value = 30
                                ' This line records the bank label and the three shares as the
                                ' window now holds them.
                                lstParametrage.Add(String.Join(" ", frm.lblBanque_Value.Text, frm.SpinEditPrcSicav.Value, frm.SpinEditPrcDat.Value, frm.SpinEditPrcEpargne.Value))
                                ' A SICAV added, a second added and removed; Valider first without its code.
                                frm.XtraTabControl.SelectedTabPage = frm.XtraTabPageSicav
                                ' NOM_SICAV, PRIX and NB_DISPO are set on the focused new row. The
                                ' first SICAV is priced 1000 with 0 units available.
                                Dim gv = frm.GridViewSicav
                                frm.btnNewSicav.PerformClick()
                                gv.SetRowCellValue(gv.FocusedRowHandle, "NOM_SICAV", "SICAV MONETAIRE")
                                gv.SetRowCellValue(gv.FocusedRowHandle, "PRIX", 1000)
                                gv.SetRowCellValue(gv.FocusedRowHandle, "NB_DISPO", 0)
                                ' A second row is added with only its name, then removed. The row
                                ' counts recorded around the removal should read 2 and then 1.
                                frm.btnNewSicav.PerformClick()
                                gv.SetRowCellValue(gv.FocusedRowHandle, "NOM_SICAV", "SICAV A RETIRER")
                                lstParametrage.Add(CStr(gv.RowCount))
                                ' The delete removes the focused row, which is the second one just
                                ' added.
                                frm.btnSupprimerSicav.PerformClick()
                                lstParametrage.Add(CStr(gv.RowCount))
                                ' The only SICAV still has no CODE_VALEUR, so this Valider must be
                                ' refused with the code/price/quantity message.
                                frm.btnValider.PerformClick()
                                ' The count read here is 0, proving the refused save stored no
                                ' SICAV.
                                intSicavSansCode = Lire(inst, "SELECT ID_SICAV FROM PORTEFEUILLE_SOLUTION").Rows.Count
                                gv.FocusedRowHandle = 0
                                ' With the code set on row 0, the SICAV is complete for the second
                                ' Valider.
                                gv.SetRowCellValue(0, "CODE_VALEUR", "FR0000000001")
                                ' The deposit's opening letter personalised.
                                frm.XtraTabControl.SelectedTabPage = frm.XtraTabPageDAT
                                ' This button opens FormLettreDeFusion, which the branch below
                                ' rewrites with a template.
                                frm.sbChangeLettre.PerformClick()
                                ' The second Valider stores the settings read back by the
                                ' assertions.
                                frm.btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormAjoutOperationDAT Then
                                Dim frm As FormAjoutOperationDAT = DirectCast(f, FormAjoutOperationDAT)
                                ' Index 2 of the payment-mode list is what the detail panel later
                                ' shows as "trimestriel".
                                frm.ComboBoxEditModeVersement.SelectedIndex = 2
                                frm.sbAdd.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormLettreDeFusion Then
                                ' Controles walks the whole control tree, so the first RichTextBox
                                ' is found however deeply it is nested.
                                Dim rtb As RichTextBox = Controles(f).OfType(Of RichTextBox)().First()
                                ' Each << FIELD >> is filled at printing. For the deposit, <<
                                ' CAPITAL >> becomes "75 000,00 EUR" and << DUREE >> becomes "5
                                ' ans", as the printed letter checked below shows.
                                rtb.Text = "Veuillez ouvrir un << TYPE DE DEPOT >> de << CAPITAL >> pour << DUREE >> sur le compte << INTITULE COMPTE EMETTEUR >>."
                                ' The save button is looked up by its text "Enregistrer" among
                                ' every nested SimpleButton.
                                Controles(f).OfType(Of DevExpress.XtraEditors.SimpleButton)().First(Function(b) b.Text = "Enregistrer").PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormReporting Then
                                ' The outstanding of the placements, by kind.
                                For Each pt As DevExpress.XtraCharts.SeriesPoint In DirectCast(f, FormReporting).ChartControlEncoursTotal.Series(0).Points
                                    ' Each point of the first series gives its argument and first
                                    ' value, one line per kind of placement.
                                    lstReporting.Add(pt.Argument & " " & pt.Values(0))
                                Next
                                ' Closing the window ends the modal and returns control to the
                                ' Reporting click.
                                f.Close()
                                Return True
                            End If
                            If TypeOf f Is FormAssociationDatTauxGroupe Then
                                ' The history's first opening in the program asks the rate of the deposit opened: 2.5 %.
                                Dim frmTaux As FormAssociationDatTauxGroupe = DirectCast(f, FormAssociationDatTauxGroupe)
                                ' The rate of 2.5 goes in row 0 of the deposits list, the only
                                ' deposit opened here.
                                frmTaux.GridViewListeDat.SetRowCellValue(0, frmTaux.GridColumnTaux, 2.5D)
                                frmTaux.SimpleButtonValider.PerformClick()
                                Return True
                            End If
                            ' Windows not listed above return False.
                            Return False
                        End Function, reponseMessages:=DialogResult.Yes)
                    ' The settings: the placement account (its change confirmed), the shares kept to 100, the SICAV kept alone, refused first without its code.
                    Assert.Equal({"BANQUE ESSAI 70 30 0", "2", "1"}, lstParametrage.ToArray())
                    ' The incomplete SICAV raised this message on the first Valider.
                    Assert.Contains("Le code, le prix ou la quantité disponible d'une SICAV n'est pas renseigné.", r.Messages)
                    ' The message shows the change of account was asked, and Yes confirmed it.
                    Assert.Contains("Voulez-vous changer le compte de placement ?", r.Messages)
                    Assert.Equal(0, intSicavSansCode)
                    ' The group's settings row holds account 2 and shares of 70, 30 and 0, the
                    ' values the window settled on.
                    Assert.Equal("2|70|30|0", String.Join("|", Lire(inst, "SELECT DOS_CPT_PLACEMENT, PRC_REPARTITION_SICAV, PRC_REPARTITION_DAT_BMT_CDN, PRC_REPARTITION_EPARGNE FROM GROUPE_EQUILIBRAGE").Rows(0).ItemArray))
                    ' The placement account's 250 000 placed: 70 % in the SICAV, 30 % in a term deposit.
                    Assert.Equal({"OPCVM|SICAV MONETAIRE|175000|250000|0,0|Souscription de 175 'SICAV MONETAIRE' a 1 000,00 EUR pour 175 000,00 EUR",
                                  "Dépôt à terme|Dépôt À Terme|75000,0|250000|0,0|Ouverture d'un Dépôt À Terme pour un capital de 75 000,00 sur une durée de 5 ans"}, lstPropositions.ToArray())
                    ' The mode picked at index 2 of the deposit's modification, as read from the
                    ' detail panel.
                    Assert.Equal("trimestriel", strModeVersement)
                    ' Validated: the units held, the history, the account's forecasts, the deposit's letter; not proposed again.
                    Assert.Equal("SICAV MONETAIRE|FR0000000001|175", String.Join("|", Lire(inst, "SELECT NOM_SICAV, CODE_VALEUR, NB_DISPO FROM PORTEFEUILLE_SOLUTION").Rows(0).ItemArray))
                    ' The history row links to group 1 and holds 175 units at 1000, for 175000.
                    Assert.Equal("1|Souscription|175|1000|175000", String.Join("|", Lire(inst, "SELECT ID_GROUPE, TYPE_OPE, NB_ACHAT, PRIX, MONTANT FROM HISTO_SICAV").Rows(0).ItemArray))
                    ' The deposit closes five years from today, the same duration as the
                    ' proposal's comment.
                    Assert.Equal({"1|75000|DAT|" & Date.Today.AddYears(5).ToShortDateString()}, Lire(inst, "SELECT ID_GROUPE, CAPITAL, TYPE_DEPOT, DATE_CLOTURE FROM HISTO_DAT").Rows.Cast(Of DataRow).Select(Function(d) String.Join("|", d(0), d(1), d(2), CDate(d(3)).ToShortDateString())).ToArray())
                    ' Both forecasts debit account 2: -175000 for the SICAV and -75000 for the
                    ' deposit, which together take its 250000 to 0.
                    Assert.Equal({"2 -175000", "2 -75000"}, Lire(inst, "SELECT DOS_CODE, ECR_MONTANT_TRANSMIS FROM ECRITURE WHERE ECR_PREV = True ORDER BY ECR_NUM").Rows.Cast(Of DataRow).Select(Function(d) String.Join(" ", d.ItemArray)).ToArray())
                    Assert.DoesNotContain(lstPropositionsApres, Function(s) s.StartsWith("Souscription") OrElse s.StartsWith("Ouverture"))
                    ' There are two previews: the deposit's letter at validation and the SICAV's
                    ' letter printed from history.
                    Assert.Equal(2, apercus.Count)
                    ' The personalised template with its fields filled in: the type, the capital
                    ' with its currency, the duration and the issuing account.
                    Assert.Contains("Veuillez ouvrir un Dépôt À Terme de 75 000,00 EUR pour 5 ans sur le compte COMPTE PLACEMENT.", apercus(0))
                    ' The history of the group, the SICAV's letter printed from it.
                    Assert.Equal({"GROUPE ESSAI|Fond de placement|Souscription de 175 SICAV MONETAIRE|175000"}, lstHistorique.Where(Function(s) s.Contains("SICAV")).ToArray())
                    ' History has two rows for the group, the SICAV and the deposit.
                    Assert.Equal(2, lstHistorique.Count)
                    ' The SICAV letter spells out the 175 units in words and shows its code.
                    Assert.Contains("Cent soixante-quinze (175) SICAV MONETAIRE code valeur FR0000000001", apercus(1))
                    ' The reporting of the placements: the outstanding of the SICAV and of the deposit.
                    Assert.Equal({"Fonds de placement 175000", "Dépôts à terme 75000"}, lstReporting.ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The treasury table gives each account's balances, then its graph, previews, situations by
    ''' bank and by company, consolidation and detail. The bank's integration conditions are then
    ''' changed for the cheques remitted.
    ''' </summary>
    <Fact>
    Public Sub TableauDeTresorerie_SoldesConsolidationEtDetail_GraphiqueApercusSituationsEtConditionsBancairesEtQuota()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' The balance is 1000, and the forecast added below adds 250 to today's
                    ' forecast balance only.
                    Dim intCompte As Integer = CreerCompte(inst, "COMPTE COURANT", "00012345678", 1000)
                    ' A forecast of today: the forecast balance of today grows by it.
                    Executer(inst, "INSERT INTO ECRITURE (DOS_CODE, ECR_DATEOPE, ECR_DATEVAL, ECR_CODEOPE, ECR_MONTANT_TRANSMIS, ECR_LIBELLE, ECR_PREV, ECR_DEVISE_TRANSMISE) VALUES (" & intCompte & ", " & DateAccess(0) & ", " & DateAccess(0) & ", '02', 250, 'CHEQUES PREVUS', True, 'EUR')")
                    Dim lstTableau As New List(Of String)
                    Dim lstDetail As New List(Of String)
                    Dim lstGraphique As New List(Of String)
                    Dim lstConsolidation As New List(Of String)
                    ' The sentinel stays -1 if the consolidation steps never reach Annuler.
                    Dim intLignesApresAnnuler As Integer = -1
                    Dim apercus As New List(Of String)
                    ' The previews are captured in the order their buttons are clicked. This sets
                    ' the indices apercus(0) to apercus(6) used below.
                    Dim r As Repondeur = Essayer(inst, apercus,
                        Sub(m)
                            Ouvrir(m, m.nbi_RelTabTreso)
                            ' The grid's DataSource is a DataView. Each row gives its title,
                            ' balance type and the two last date columns.
                            For Each d As DataRowView In DirectCast(DataGrid1.gcFrame2ReleveTableauTreso.DataSource, DataView)
                                lstTableau.Add(String.Join("|", d("DOS_INTITULE_IMP"), d("TYPE_SOLDE"), d("DATE6"), d("DATE7")).Replace(ChrW(160), " "))
                            Next
                            ' Graphique opens FormGraphique rather than a preview, so it adds
                            ' nothing to apercus.
                            Toolbar1.bbiBarreDOutilReleveTableauDeTresorerieGraphique.Links(0).PerformClick()
                            Toolbar1.bbiBarreDOutilReleveTableauDeTresorerieApercuAvantImpression.Links(0).PerformClick()
                            ' Four previews follow, in this order: quotas, evolution, situation by
                            ' bank and situation by company. They become apercus(1) to apercus(4).
                            For Each b As DevExpress.XtraBars.BarItem In {Toolbar1.bbiBarreDOutilReleveTableauDeTresorerieQuotas, Toolbar1.bbiBarreDOutilReleveTableauDeTresorerieEvolution, Toolbar1.bbiBarreDOutilReleveTableauDeTresorerieApercuSituationParBanque, Toolbar1.bbiBarreDOutilReleveTableauDeTresorerieApercuSituationParSociete}
                                b.Links(0).PerformClick()
                            Next
                            ' Consolider: every account chosen, the consolidated balances; then back, and the selected account's detail.
                            Toolbar1.bbiBarreDOutilReleveTableauDeTresorerieConsolider.Links(0).PerformClick()
                            ' Tout sélectionner chooses every account. The grid then shows extra
                            ' consolidated rows.
                            Toolbar1.bbiBarreDOutilReleveTableauDeTresorerieConsoliderToutSelectionner.Links(0).PerformClick()
                            For Each d As DataRowView In DirectCast(DataGrid1.gcFrame2ReleveTableauTreso.DataSource, DataView)
                                ' The consolidated rows are the ones whose COLONNE_TRIE starts
                                ' with "ZZZ". That prefix puts them after the accounts' rows.
                                If d("COLONNE_TRIE").ToString().StartsWith("ZZZ") Then lstConsolidation.Add(String.Join("|", d("TYPE_SOLDE"), d("DATE7")).Replace(ChrW(160), " "))
                            Next
                            ' The consolidated evolution preview becomes apercus(5).
                            Toolbar1.bbiBarreDOutilReleveTableauDeTresorerieConsoliderEvolution.Links(0).PerformClick()
                            Toolbar1.bbiBarreDOutilReleveTableauDeTresorerieConsoliderAnnuler.Links(0).PerformClick()
                            ' After Annuler, the grid holds only the account's own two rows, SV
                            ' and SVP.
                            intLignesApresAnnuler = DirectCast(DataGrid1.gcFrame2ReleveTableauTreso.DataSource, DataView).Count
                            ' The detail is for the selected account. Its columns are read by
                            ' position: 1 for the label and 9 for the amount.
                            Toolbar1.bbiBarreDOutilReleveTableauDeTresorerieDetail.Links(0).PerformClick()
                            For Each d As DataRowView In DirectCast(DataGrid1.gcFrame2ReleveTableauTresoDetaille.DataSource, DataView)
                                lstDetail.Add(String.Join("|", d(1), d(9)).Replace(ChrW(160), " "))
                            Next
                            ' The detailed preview becomes apercus(6), the last of the seven.
                            Toolbar1.bbiBarreDOutilReleveTableauDeTresorerieDetailleApercuAvantImpression.Links(0).PerformClick()
                            ' The integration-date settings open FormParametrageDateIntegration,
                            ' handled below.
                            m.bbiMainMenuParametragesIntegrationPrevisionelle.PerformClick()
                        End Sub,
                        Function(f)
                            If TypeOf f Is FormGraphique Then
                                For Each se As DevExpress.XtraCharts.Series In DirectCast(f, FormGraphique).ChartControl1.Series
                                    ' Each series gives its name and the first value of its last
                                    ' point.
                                    lstGraphique.Add(se.Name & " " & se.Points.Cast(Of DevExpress.XtraCharts.SeriesPoint).Last().Values(0))
                                Next
                                f.Close()
                                Return True
                            End If
                            If TypeOf f Is FormParametrageDateIntegration Then
                                Dim frm As FormParametrageDateIntegration = DirectCast(f, FormParametrageDateIntegration)
                                ' The grid's DataView holds one row per operation code of the
                                ' bank. Editing its rows is what Enregistrer saves.
                                Dim dv As DataView = DirectCast(frm.GridControlDate.DataSource, DataView)
                                ' The cheques remitted (02) reach the account two days later, out of the quota.
                                For Each d As DataRowView In dv
                                    ' Only code 02 is changed: 2 days of delay and QUOTA False.
                                    ' Code 01 keeps 0 and True, as the table read at the end
                                    ' shows.
                                    If d("ECR_CODEOPE").ToString() <> "02" Then Continue For
                                    d("NB_J_DECALAGE") = 2
                                    d("QUOTA") = False
                                Next
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            Return False
                        End Function)
                    ' The balances of the last days: the forecast of today in the forecast balance.
                    Assert.Equal({"COMPTE COURANT|SV|1 000,00|1 000,00", "COMPTE COURANT|SVP|1 000,00|1 250,00"}, lstTableau.ToArray())
                    ' The last point of each of the four series is 1000.
                    Assert.Equal({"Solde Valeur 1000", "Solde Valeur Prev 1000", "Solde Comptable 1000", "Solde Comptable Prev 1000"}, lstGraphique.ToArray())
                    ' Seven previews: the table, the four of the loop, the consolidated evolution
                    ' and the detail.
                    Assert.Equal(7, apercus.Count)
                    ' The SVP row ends with 1 250,00, the 1000 balance plus today's 250 forecast.
                    Assert.Contains("COMPTE COURANT - PARIS(EUR) SVP Non disponible Non disponible 1 000,00 1 000,00 1 000,00 1 000,00 1 250,00", apercus(0))
                    ' The quotas preview carries its title by bank.
                    Assert.Contains("Quotas Dépenses/Recettes par Banque", apercus(1))
                    ' The evolution preview has a line for today with 1 000,00 and 1 250,00.
                    Assert.Contains(Date.Today.ToShortDateString() & " 1 000,00 1 250,00", apercus(2))
                    ' The situations by bank and by company: the company's and the account's balances, their totals.
                    Assert.Contains("BANQUE ESSAI" & vbLf & " SOCIETE ESSAI SVP 0,00 0,00 1 000,00 1 000,00 1 000,00 1 000,00 1 250,00", apercus(3).Replace(vbCr, ""))
                    ' Removing carriage returns leaves vbLf alone between the company's header and
                    ' its account line, whatever line ending the preview text uses.
                    Assert.Contains("SOCIETE ESSAI" & vbLf & " COMPTE COURANT SVP 0,00 0,00 1 000,00 1 000,00 1 000,00 1 000,00 1 250,00", apercus(4).Replace(vbCr, ""))
                    ' Both situations end with a total equal to the single account's line.
                    For Each strSituation As String In {apercus(3), apercus(4)}
                        Assert.Contains("TOTAL : SVP 0,00 0,00 1 000,00 1 000,00 1 000,00 1 000,00 1 250,00", strSituation)
                        ' No cell should print the name of its report control instead of a value.
                        Assert.DoesNotContain("XrTableCell", strSituation)
                    Next
                    ' Consolidated: the balances of the accounts chosen, their evolution; none left after Annuler.
                    Assert.Equal({"SV|1 000,00", "SVP|1 250,00"}, lstConsolidation.ToArray())
                    ' The consolidated evolution shows the same figures for today as the account's
                    ' evolution.
                    Assert.Contains(Date.Today.ToShortDateString() & " 1 000,00 1 250,00", apercus(5))
                    ' Annuler leaves the account's two rows, SV and SVP.
                    Assert.Equal(2, intLignesApresAnnuler)
                    ' Its detail: the opening balance of the account.
                    Assert.Equal({"Solde initial|1 000,00"}, lstDetail.ToArray())
                    ' The detailed preview shows the opening balance of 1000.
                    Assert.Contains("Soldes initiaux 1 000,00", apercus(6))
                    ' The bank's conditions: the cheques remitted two days later, out of the quota.
                    Assert.Equal({"BANQUE ESSAI|01|0|Calendaire|True", "BANQUE ESSAI|02|2|Calendaire|False"}, Lire(inst, "SELECT DOS_BANQUE, ECR_CODEOPE, NB_J_DECALAGE, MODE_CALCUL, QUOTA FROM DECALAGE_INTEGRATION_PREV ORDER BY ECR_CODEOPE").Rows.Cast(Of DataRow).Select(Function(row) String.Join("|", row.ItemArray)).ToArray())
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub TableauDeTresorerie_ApercuSituationParBanque_BanqueDontLeNomPorteUneApostrophe()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' The bank's name is changed in SE_SOCW. The doubled quote in SQL stores the
                    ' single apostrophe.
                    Dim intCompte As Integer = CreerCompte(inst, "COMPTE COURANT", "00012345678", 1000)
                    ' A bank whose name holds an apostrophe, as many French banks' names do.
                    Executer(inst, "UPDATE DOMICILIATION_SOCIETE SET DOS_BANQUE = 'CAISSE D''EPARGNE' WHERE DOS_CODE = " & intCompte, "SE_SOCW.accdb")
                    ' Only the situation by bank is printed, so it is apercus(0).
                    Dim apercus As New List(Of String)
                    Essayer(inst, apercus,
                        Sub(m)
                            Ouvrir(m, m.nbi_RelTabTreso)
                            ' This preview builds its blocks by bank name, and here that name
                            ' holds an apostrophe.
                            Toolbar1.bbiBarreDOutilReleveTableauDeTresorerieApercuSituationParBanque.Links(0).PerformClick()
                        End Sub)
                    ' The bank's block: its company's balances, as for any other bank.
                    Assert.Equal(1, apercus.Count)
                    ' With no forecast here, the last column stays at 1 000,00 instead of 1
                    ' 250,00.
                    Assert.Contains("CAISSE D'EPARGNE" & vbLf & " SOCIETE ESSAI SVP 0,00 0,00 1 000,00 1 000,00 1 000,00 1 000,00 1 000,00", apercus(0).Replace(vbCr, ""))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A CFONB120 statement of two accounts is integrated. Its amounts are in cents, and the table,
    ''' graph and preview must show them in euros.
    ''' </summary>
    <Fact>
    Public Sub TableauDeTresorerie_ReleveCFONB120IntegreEnCentimes_SoldesDuTableauGraphiqueEtApercu()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' Account 1 starts at 5000 and account 2 at 800, both from CreerCompte's
                    ' closed statement.
                    Dim intCompte As Integer = CreerCompte(inst, "COMPTE COURANT", "00012345678", 5000)
                    CreerCompte(inst, "COMPTE DEUX", "00087654321", 800)
                    ' A forecast of today, and yesterday's statement of both accounts in cents.
                    Executer(inst, "INSERT INTO ECRITURE (DOS_CODE, ECR_DATEOPE, ECR_DATEVAL, ECR_CODEOPE, ECR_MONTANT_TRANSMIS, ECR_LIBELLE, ECR_PREV, ECR_DEVISE_TRANSMISE) VALUES (" & intCompte & ", " & DateAccess(0) & ", " & DateAccess(0) & ", '02', 250, 'CHEQUES PREVUS', True, 'EUR')")
                    ' The records carry yesterday as a ddMMyy date.
                    Dim strHier As String = Date.Today.AddDays(-1).ToString("ddMMyy")
                    ' Per account, the file has an opening balance, a movement and a closing
                    ' balance in cents. For account 1: 500000 + 64050 = 564050, which is 5 640,50.
                    ' For account 2: 80000 - 1530 = 78470, which is 784,70.
                    File.WriteAllLines(Path.Combine(inst.Racine, "AFB", "RELEVE.EXT"), {
                        ReleveTests.Enregistrement("01", "", strHier, "", 500000), ReleveTests.Enregistrement("04", "05", strHier, "VIREMENT RECU", 64050), ReleveTests.Enregistrement("07", "", strHier, "", 564050),
                        ReleveTests.Enregistrement("01", "", strHier, "", 80000, "00087654321"), ReleveTests.Enregistrement("04", "01", strHier, "CHEQUE", -1530, "00087654321"), ReleveTests.Enregistrement("07", "", strHier, "", 78470, "00087654321")})
                    ' The file must be in the AFB folder before the integration node opens, which
                    ' is why it is written here.
                    Dim lstTableau As New List(Of String)
                    Dim lstGraphique As New List(Of String)
                    Dim apercus As New List(Of String)
                    Essayer(inst, apercus,
                        Sub(m)
                            ' Integration reads RELEVE.EXT and writes the statements the table is
                            ' built from.
                            Ouvrir(m, m.nbi_RelFichiersAIntegrer)
                            Toolbar1.bbiBarreDOutilReleveFichiersAIntegrerIntegrer.Links(0).PerformClick()
                            ' The table is opened after the integration, so it already holds the
                            ' new balances.
                            Ouvrir(m, m.nbi_RelTabTreso)
                            For Each d As DataRowView In DirectCast(DataGrid1.gcFrame2ReleveTableauTreso.DataSource, DataView)
                                lstTableau.Add(String.Join("|", d("DOS_INTITULE_IMP"), d("TYPE_SOLDE"), d("DATE6"), d("DATE7")).Replace(ChrW(160), " "))
                            Next
                            Toolbar1.bbiBarreDOutilReleveTableauDeTresorerieGraphique.Links(0).PerformClick()
                            Toolbar1.bbiBarreDOutilReleveTableauDeTresorerieApercuAvantImpression.Links(0).PerformClick()
                        End Sub,
                        Function(f)
                            ' Only the graph window is driven; the others go back unhandled.
                            If TypeOf f IsNot FormGraphique Then Return False
                            For Each se As DevExpress.XtraCharts.Series In DirectCast(f, FormGraphique).ChartControl1.Series
                                ' The last point of each series is read, as in the full
                                ' treasury-table test.
                                lstGraphique.Add(se.Name & " " & se.Points.Cast(Of DevExpress.XtraCharts.SeriesPoint).Last().Values(0))
                            Next
                            f.Close()
                            Return True
                        End Function)
                    ' The SVP of account 1 ends at 5 640,50 + 250 = 5 890,50. Account 2 has no
                    ' forecast, so its SVP equals its SV.
                    Assert.Equal({"COMPTE COURANT|SV|5 640,50|5 640,50", "COMPTE COURANT|SVP|5 640,50|5 890,50", "COMPTE DEUX|SV|784,70|784,70", "COMPTE DEUX|SVP|784,70|784,70"}, lstTableau.ToArray())
                    ' The graph's total is 5640,50 + 784,70 = 6425,2.
                    Assert.Equal({"Solde Valeur 6425,2", "Solde Valeur Prev 6425,2", "Solde Comptable 6425,2", "Solde Comptable Prev 6425,2"}, lstGraphique.ToArray())
                    ' The earlier columns keep the 5000 of the first statement. The last two show
                    ' the integrated 5 640,50 and then 5 890,50 with the forecast.
                    Assert.Contains("COMPTE COURANT - PARIS(EUR) SVP Non disponible Non disponible 5 000,00 5 000,00 5 000,00 5 640,50 5 890,50", apercus.Last())
                    ' Account 2 moves from 800 to 784,70 after the cheque of 15,30.
                    Assert.Contains("COMPTE DEUX - PARIS(EUR) SVP Non disponible Non disponible 800,00 800,00 800,00 784,70 784,70", apercus.Last())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Forecasts of two accounts selected together in the reconciliation and moved to "Ecriture
    ''' non affectée": the balances of both accounts they came from are to be computed again.
    ''' </summary>
    <Fact>
    Public Sub Rapprochement_PrevisionsDeDeuxComptesDeplacees_SoldesDesDeuxComptesARecalculer()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' Each account gets one forecast of 250 today, so each one owns one row of the
                    ' forecasts grid.
                    Dim intCompte1 As Integer = CreerCompte(inst, "COMPTE UN", "00012345678", 1000)
                    Dim intCompte2 As Integer = CreerCompte(inst, "COMPTE DEUX", "00087654321", 500)
                    For Each intCompte As Integer In {intCompte1, intCompte2}
                        Executer(inst, "INSERT INTO ECRITURE (DOS_CODE, ECR_DATEOPE, ECR_DATEVAL, ECR_CODEOPE, ECR_MONTANT_TRANSMIS, ECR_LIBELLE, ECR_PREV, ECR_DEVISE_TRANSMISE) VALUES (" & intCompte & ", " & DateAccess(0) & ", " & DateAccess(0) & ", '02', 250, 'PREVISION', True, 'EUR')")
                    Next
                    ' The DOS_CODEs seen in the grid are gathered so both accounts can be shown
                    ' present.
                    Dim lstComptesGrille As New List(Of String)
                    ' The flags read after the move are joined as "True|True" in DOS_CODE order.
                    Dim strARecalculer As String = Nothing
                    Essayer(inst, New List(Of String),
                        Sub(m)
                            ' The balances are reset to computed only after the node opens. This
                            ' ensures the flags read later are set by the move and not by
                            ' CreerCompte.
                            Ouvrir(m, m.nbi_TresoRapprochement)
                            ' The balances computed: no account waits for them.
                            Executer(inst, "UPDATE DOMICILIATION_SOCIETE SET DOS_GEN_SOLDE = False", "SE_SOCW.accdb", False)
                            ' Every data row is selected, and rows with no DataRow, such as group
                            ' rows, are skipped.
                            Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.gvFrame2TresoRapprochementEcrPrev
                            For i As Integer = 0 To gv.RowCount - 1
                                If gv.GetDataRow(i) Is Nothing Then Continue For
                                lstComptesGrille.Add(gv.GetDataRow(i)("DOS_CODE").ToString())
                                ' SelectRow adds to the multi-selection, so both accounts'
                                ' forecasts are moved together.
                                gv.SelectRow(i)
                            Next
                            ' The context-menu item opens FormReleveDeplacerEcriture. Yes answers
                            ' any confirmation message.
                            m.tsmiGCFrame2DeplacerVers.PerformClick()
                            ' The flags are read while the program is still open, right after the
                            ' move.
                            strARecalculer = String.Join("|", Lire(inst, "SELECT DOS_GEN_SOLDE FROM DOMICILIATION_SOCIETE WHERE DOS_CODE IN (" & intCompte1 & ", " & intCompte2 & ") ORDER BY DOS_CODE", "SE_SOCW.accdb").Rows.Cast(Of DataRow).Select(Function(d) CBool(d(0)).ToString()))
                        End Sub,
                        Function(f)
                            If TypeOf f IsNot FormReleveDeplacerEcriture Then Return False
                            Dim frm As FormReleveDeplacerEcriture = DirectCast(f, FormReleveDeplacerEcriture)
                            ' Index 0 of the new-company list is the target the assertions read as
                            ' DOS_CODE -1.
                            frm.cboNouveauSociete.SelectedIndex = 0
                            frm.btnValider.PerformClick()
                            Return True
                        End Function, DialogResult.Yes)
                    ' The codes are sorted as integers, so the check ignores the grid's order.
                    Assert.Equal({intCompte1.ToString(), intCompte2.ToString()}, lstComptesGrille.OrderBy(Function(s) CInt(s)).ToArray())
                    ' Both forecasts now carry DOS_CODE -1.
                    Assert.Equal(2, Lire(inst, "SELECT ECR_NUM FROM ECRITURE WHERE DOS_CODE = -1").Rows.Count)
                    ' Both source accounts have DOS_GEN_SOLDE True again.
                    Assert.Equal("True|True", strARecalculer)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The purge of a SEPA transfers file (v3 and v4) by the message id, the BBAN or the economic
    ''' code: only the transfers that meet the criterion go, the other stays in the file.
    ''' </summary>
    <Fact>
    Public Sub PurgeTransactionSCT_ParIdentifiantDuMessageBbanOuCodeEconomique_NeRetireQueLesVirementsConcernes()
        ' A random folder under the temp path holds the two generated files. The Finally deletes
        ' it.
        Dim strDossier As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(strDossier)
        Try
            ' The version suffix "02" is purged by PurgeTransactionSCTv3 and "03" by
            ' PurgeTransactionSCTv4.
            For Each strVersion As String In {"02", "03"}
                Dim strNs As String = "urn:iso:std:iso:20022:tech:xsd:pain.001.001." & strVersion
                ' The two schemas differ in their root element below Document. They also differ,
                ' further down, in how the creditor's account and the regulatory code are nested.
                Dim strRacine As String = If(strVersion = "02", "pain.001.001.02", "CstmrCdtTrfInitn")
                ' The header counts 2 transactions with a control sum of 100.00 + 200.00 = 300.00,
                ' the same as the payment block.
                Dim sb As New Text.StringBuilder("<?xml version=""1.0"" encoding=""UTF-8""?><Document xmlns=""" & strNs & """><" & strRacine & "><GrpHdr><MsgId>MSG1</MsgId><NbOfTxs>2</NbOfTxs><CtrlSum>300.00</CtrlSum></GrpHdr>")
                sb.Append("<PmtInf><PmtInfId>REMISE1</PmtInfId><NbOfTxs>2</NbOfTxs><CtrlSum>300.00</CtrlSum><ReqdExctnDt>2026-11-05</ReqdExctnDt>")
                ' Each array is EndToEndId, amount, account id and economic code. E1 is
                ' 100.00/B1/150 and E2 is 200.00/B2/200.
                For Each t As String() In {New String() {"E1", "100.00", "B1", "150"}, New String() {"E2", "200.00", "B2", "200"}}
                    sb.Append("<CdtTrfTxInf><PmtId><EndToEndId>" & t(0) & "</EndToEndId></PmtId><Amt><InstdAmt Ccy=""EUR"">" & t(1) & "</InstdAmt></Amt>")
                    ' In version 02 the account sits in BBAN and the code in RgltryDtls. In
                    ' version 03 they sit in Othr/Id and Dtls.
                    sb.Append(If(strVersion = "02", "<CdtrAcct><Id><BBAN>" & t(2) & "</BBAN></Id></CdtrAcct><RgltryRptg><RgltryDtls><Cd>" & t(3) & "</Cd></RgltryDtls></RgltryRptg>",
                                 "<CdtrAcct><Id><Othr><Id>" & t(2) & "</Id></Othr></Id></CdtrAcct><RgltryRptg><Dtls><Cd>" & t(3) & "</Cd></Dtls></RgltryRptg>") & "</CdtTrfTxInf>")
                Next
                sb.Append("</PmtInf></" & strRacine & "></Document>")
                Dim strFichier As String = Path.Combine(strDossier, "SCT" & strVersion & ".XML")
                File.WriteAllText(strFichier, sb.ToString())
                ' The lambda keeps the three criteria in one call shape across both versions, and
                ' always passes DeleteLimit:=2.
                Dim purger As Action(Of String, String, String) =
                    Sub(strMsg, strBban, strCodeEco)
                        If strVersion = "02" Then
                            Trésorerie.PurgeTransactionSCTv3(strFichier, IdentificationDuMessagePP:=strMsg, BbanPP:=strBban, CodeEcoPP:=strCodeEco, DeleteLimit:=2)
                        Else
                            Trésorerie.PurgeTransactionSCTv4(strFichier, IdentificationDuMessagePP:=strMsg, BbanPP:=strBban, CodeEcoPP:=strCodeEco, DeleteLimit:=2)
                        End If
                    End Sub
                ' Another message's id, then E1's BBAN with E2's code: nothing meets them.
                purger("MSG2", Nothing, Nothing)
                ' B1 belongs to E1 but code 200 to E2. No transfer meets both, so neither goes.
                purger(Nothing, "B1", "200")
                ' E2's code: E2 goes.
                purger(Nothing, Nothing, "200")
                ' The XNamespace must be the file's own, or Descendants would find no EndToEndId.
                Dim ns As XNamespace = strNs
                ' Only E1 is left, after the three purges.
                Assert.Equal({"E1"}, XDocument.Load(strFichier).Descendants(ns + "EndToEndId").Select(Function(x) x.Value).ToArray())
            Next
        Finally
            ' Deleting with recursive True removes the folder even if a purge left other files in
            ' it.
            Directory.Delete(strDossier, True)
        End Try
    End Sub

    ''' <summary>
    ''' An account of the test company (RIB of the test bank), open to the treasury transfers
    ''' (GTVW) and the statements (TRVW), with one statement closed yesterday at the balance given,
    ''' its balances to compute as after an integration.
    ''' </summary>
    Private Shared Function CreerCompte(ByVal inst As Installation, ByVal strIntitule As String, ByVal strCompte As String, ByVal dblSolde As Double) As Integer
        ' The next DOS_CODE is taken with MAX after the insert, on the same connection.
        Dim intCompte As Integer
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_SOCW.accdb"))
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                ' INSERT ... SELECT ... FROM SOCIETE writes one account per company. The check for
                ' 1 row below therefore requires exactly one company in the base.
                cmd.CommandText = "INSERT INTO DOMICILIATION_SOCIETE (SOC_CODE, DOS_INTITULE, DOS_BANQUE, DOS_AGENCE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_TYPE, DOS_DEVISE, DOS_CODEPAYS, DOS_NBDECIMALE, DOS_GEN_SOLDE, DOS_BIC) " &
                    "SELECT SOC_CODE, ?, 'BANQUE ESSAI', 'PARIS', '30004', '00123', ?, ?, 2, 'EUR', 'FR', 2, True, 'BNPAFRPPXXX' FROM SOCIETE"
                ' OleDb binds ? parameters by position, so these three must be added in the order
                ' the ? appear. Their names carry no meaning.
                cmd.Parameters.AddWithValue("@p0", strIntitule)
                cmd.Parameters.AddWithValue("@p1", strCompte)
                ' The key column takes whatever GeneralControlerRib returns for the bank, branch
                ' and account digits followed by "00".
                cmd.Parameters.AddWithValue("@p2", TurboDLL.General.GeneralControlerRib("3000400123" & strCompte & "00"))
                ' Exactly one row must have been inserted, or the MAX below could pick another
                ' account.
                Assert.Equal(1, cmd.ExecuteNonQuery())
                ' The parameters are cleared so the plain SQL that follows runs with none bound.
                cmd.Parameters.Clear()
                cmd.CommandText = "SELECT MAX(DOS_CODE) FROM DOMICILIATION_SOCIETE"
                intCompte = CInt(cmd.ExecuteScalar())
                ' Each account gets an issuer number for both TRVW and GTVW, which the code string
                ' here writes as '123456'.
                For Each strAppl As String In {"TRVW", "GTVW"}
                    cmd.CommandText = "INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE, DOS_EMETTEUR) VALUES (" & intCompte & ", '" & strAppl & "', '123456')"
                    cmd.ExecuteNonQuery()
                Next
            End Using
        End Using
        ' The statement runs from three days ago to yesterday, with equal opening and closing
        ' balances. The invariant culture writes the amount with a dot, so -200 becomes -200 and
        ' 1000 becomes 1000 in the SQL.
        Executer(inst, "INSERT INTO RELEVE (DOS_CODE, REL_DATE_DEBUT, REL_SOLDE_DEBUT, REL_DATE_FIN, REL_SOLDE_FIN, REL_DEVISE, REL_TYPE_RELEVE) VALUES (" & intCompte & ", #" & Date.Today.AddDays(-3).ToString("MM/dd/yyyy") & "#, " & dblSolde.ToString(Globalization.CultureInfo.InvariantCulture) & ", #" & Date.Today.AddDays(-1).ToString("MM/dd/yyyy") & "#, " & dblSolde.ToString(Globalization.CultureInfo.InvariantCulture) & ", 'EUR', 0)")
        ' The new code is what the callers hang their entries and checks on.
        Return intCompte
    End Function

    ''' <summary>
    ''' Each call opens and closes its own connection. The base defaults to SE_RELW.accdb.
    ''' </summary>
    Private Shared Sub Executer(ByVal inst As Installation, ByVal strRequete As String, Optional ByVal strBase As String = "SE_RELW.accdb", Optional ByVal blnUneLigne As Boolean = True)
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, strBase))
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                cmd.CommandText = strRequete
                ' ExecuteNonQuery gives the number of rows touched.
                Dim intLignes As Integer = cmd.ExecuteNonQuery()
                ' By default exactly one row must change. An UPDATE touching several rows has to
                ' pass blnUneLigne:=False.
                If blnUneLigne Then Assert.Equal(1, intLignes)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The query runs on its own connection. The base defaults to SE_RELW.accdb, as for Executer.
    ''' </summary>
    Private Shared Function Lire(ByVal inst As Installation, ByVal strRequete As String, Optional ByVal strBase As String = "SE_RELW.accdb") As DataTable
        ' The table is filled and returned after the connection closes, so callers read it without
        ' any open connection.
        Dim dt As New DataTable
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, strBase))
            cnx.Open()
            ' The adapter opens no transaction, and an empty result gives a table with its columns
            ' and no rows.
            Using da As New OleDbDataAdapter(strRequete, cnx)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' Starts the suite with the statements and the treasury modules (reconciliation, surplus
    ''' placements, balancing transfers) and runs the user's actions on the main window: messages
    ''' answered OK (or as asked), each print preview's text kept in apercus and the preview
    ''' closed, an error window failing the test; the other windows go to autres.
    ''' </summary>
    Private Shared Function Essayer(ByVal inst As Installation, ByVal apercus As List(Of String), ByVal actions As Action(Of Mainform), Optional ByVal autres As Func(Of Form, Boolean) = Nothing,
                                    Optional ByVal reponseMessages As DialogResult = DialogResult.OK) As Repondeur
        ' An error window's text is kept here and asserted after the run, so the test fails with
        ' that text.
        Dim strErreur As String = Nothing
        ' The HashSet keeps a preview shown twice from being recorded twice.
        Dim documents As New HashSet(Of DevExpress.XtraPrinting.PrintingSystem)
        ' Demarrer passes each window it shows to the function below.
        Dim r As Repondeur = inst.Demarrer(
            Sub(modules)
                ' The statements, reconciliation, placement, balancing-transfer and transfer
                ' modules are switched on for every run.
                modules.Releve = True
                modules.Rapprochement = True
                modules.Placement_OPCVM = True
                modules.Virements_Equilibrage = True
                modules.Virement = True
            End Sub,
            Function(f)
                ' Messages come first and are closed with reponseMessages, OK unless the caller
                ' asks Yes.
                If Repondeur.EstMessage(f) Then f.DialogResult = reponseMessages : Return True
                ' The error's text is kept, and OK closes the window so the run can go on to its
                ' end.
                If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                ' Each preview's text is captured once, with runs of spaces, tabs and NBSP
                ' collapsed to single spaces. The preview is then closed and False returned.
                If TypeOf f Is FormImpressionDevExpress Then
                    Dim ps As DevExpress.XtraPrinting.PrintingSystem = DirectCast(f, FormImpressionDevExpress).PrintControl1.PrintingSystem
                    ' Add returns False for a PrintingSystem already seen, so its text is not
                    ' added again.
                    If documents.Add(ps) Then apercus.Add(Text.RegularExpressions.Regex.Replace(Repondeur.TexteApercu(ps), "[ \t\u00A0]+", " "))
                    f.Close()
                    Return False
                End If
                ' Wait and loading windows are left as they are, and False is returned.
                If f.GetType().Name.StartsWith("FormAttente") OrElse TypeOf f Is FormChargement Then Return False
                ' Any window other than the main one goes to autres when it is given, and
                ' otherwise counts as unhandled.
                If TypeOf f IsNot Mainform Then Return autres IsNot Nothing AndAlso autres(f)
                ' The main window runs the actions, and Finally closes it even if an action
                ' throws, so the run always ends.
                Try
                    actions(DirectCast(f, Mainform))
                Finally
                    f.Close()
                End Try
                Return True
            End Function)
        ' The run fails with the error window's text as its message if any was shown.
        Assert.True(strErreur Is Nothing, strErreur)
        Return r
    End Function

    ''' <summary>
    ''' Each child is yielded before its own children, depth first, down the whole tree.
    ''' </summary>
    Private Shared Function Controles(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Controles(x)))
    End Function

    ''' <summary>A day from today (0: today) as Access writes a date.</summary>
    Private Shared Function DateAccess(ByVal intJours As Integer) As String
        ' DateAccess(-2) gives two days ago as #MM/dd/yyyy#. The invariant culture keeps the
        ' slashes.
        Return "#" & Date.Today.AddDays(intJours).ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "#"
    End Function

    ''' <summary>The user clicks a node of the statements and treasury panel.</summary>
    Private Shared Sub Ouvrir(ByVal m As Mainform, ByVal item As DevExpress.XtraNavBar.NavBarItem)
        ' The statements group must be the active one before one of its links can be selected.
        m.nbcModulesFrame1.ActiveGroup = m.nbgREL
        ' Selecting the link whose Item is the given node acts as the user's click. First throws
        ' if the node is not in nbgREL.
        m.nbcModulesFrame1.SelectedLink = m.nbgREL.ItemLinks.Cast(Of DevExpress.XtraNavBar.NavBarItemLink)().First(Function(l) l.Item Is item)
    End Sub

End Class
