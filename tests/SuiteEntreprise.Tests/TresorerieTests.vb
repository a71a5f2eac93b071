''' <summary>The treasury (Trésorerie): reconciliation, groups of accounts, balancing transfers, surplus placements, treasury table.</summary>
Public Class TresorerieTests

    <Fact>
    Public Sub Rapprochement_RegleCreeeAuParametrage_LettreLaPrevisionDuReleve_ValidationEnregistreEtImprime()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Dim intCompte As Integer = CreerCompte(inst, "COMPTE COURANT", "00012345678", 1000)
                    ' An entry of the statement two days ago, and the forecast of today it meets.
                    Executer(inst, "INSERT INTO ECRITURE (DOS_CODE, REL_NUM, ECR_DATEOPE, ECR_DATEVAL, ECR_CODEOPE, ECR_MONTANT_TRANSMIS, ECR_LIBELLE, ECR_DEVISE_TRANSMISE) VALUES (" & intCompte & ", 1, " & DateAccess(-2) & ", " & DateAccess(-2) & ", '02', 250, 'REMISE CHEQUES ESSAI', 'EUR')")
                    Executer(inst, "INSERT INTO ECRITURE (DOS_CODE, ECR_DATEOPE, ECR_DATEVAL, ECR_CODEOPE, ECR_MONTANT_TRANSMIS, ECR_LIBELLE, ECR_PREV, ECR_DEVISE_TRANSMISE) VALUES (" & intCompte & ", " & DateAccess(0) & ", " & DateAccess(0) & ", '02', 250, 'CHEQUES PREVUS', True, 'EUR')")
                    Dim lstLettres As New List(Of String)
                    Dim intReglesSansLibelle As Integer = -1
                    Dim apercus As New List(Of String)
                    Dim r As Repondeur = Essayer(inst, apercus,
                        Sub(m)
                            m.bbiParametrageTresorerieParamRappro.PerformClick()
                            Ouvrir(m, m.nbi_TresoRapprochement)
                            For Each dv As DataView In {Trésorerie.DataViewRapprochementEcriturePrevisionelle, Trésorerie.DataViewRapprochementEcritureRealisee}
                                For Each d As DataRowView In dv
                                    lstLettres.Add(d("ECR_LIBELLE").ToString() & " " & d("RAPPRO").ToString())
                                Next
                            Next
                            Toolbar1.bbiBarreDOutilTresorerieRapprochementValidationRapprochement.Links(0).PerformClick()
                        End Sub,
                        Function(f)
                            If TypeOf f Is FormConsultationReglesRapprochement Then
                                ' The user asks the confirmation print, then adds a rule.
                                Dim frm As FormConsultationReglesRapprochement = DirectCast(f, FormConsultationReglesRapprochement)
                                frm.ceEditionDeConfirmationAvantValidation.Checked = True
                                frm.btnNouveau.PerformClick()
                                frm.btnQuitter.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot FormAjoutRegleRapprochement Then Return False
                            ' The rule of the cheques remitted (code 02, credit), first saved without its label.
                            Dim frmRegle As FormAjoutRegleRapprochement = DirectCast(f, FormAjoutRegleRapprochement)
                            frmRegle.cbeType.SelectedIndex = 0
                            frmRegle.txtECART_MONTANT.Text = "0"
                            frmRegle.txtECART_JOURS.Text = "3"
                            frmRegle.txtAbreviation.Text = "CHQ"
                            frmRegle.lbcCODEOPE_D.SelectedIndex = 0
                            frmRegle.btnAjouterAuGroupe.PerformClick()
                            frmRegle.btnEnregistrer.PerformClick()
                            intReglesSansLibelle = Lire(inst, "SELECT ID_REGLE FROM RAPPRO_REGLES").Rows.Count
                            frmRegle.txtLIBELLE_REGLE.Text = "REMISES DE CHEQUES"
                            frmRegle.btnEnregistrer.PerformClick()
                            Return True
                        End Function)

                    Assert.Contains("Veuillez saisir le libellé de la règle.", r.Messages)
                    Assert.Equal(0, intReglesSansLibelle)
                    Assert.Equal({"REMISES DE CHEQUES|'02'|C|CHQ"}, Lire(inst, "SELECT LIBELLE_REGLE, ECR_CODEOPE, DEBIT_CREDIT, LETTRAGE FROM RAPPRO_REGLES").Rows.Cast(Of DataRow).Select(Function(d) String.Join("|", d.ItemArray)).ToArray())
                    ' The forecast and the statement's entry got the rule's letter.
                    Assert.Equal({"CHEQUES PREVUS CHQ0", "REMISE CHEQUES ESSAI CHQ0"}, lstLettres.ToArray())
                    ' Validated: the match kept, the forecast gone, the entry reconciled.
                    Assert.Equal({"1|2|CHEQUES PREVUS|250"}, Lire(inst, "SELECT ECR_NUM_REALISEE, ECR_PREV_NUM, ECR_PREV_LIBELLE, ECR_PREV_MONTANT_TRANSMIS FROM RAPPRO_ECRITURES").Rows.Cast(Of DataRow).Select(Function(d) String.Join("|", d.ItemArray)).ToArray())
                    Assert.Equal(0, Lire(inst, "SELECT ECR_NUM FROM ECRITURE WHERE ECR_PREV = True").Rows.Count)
                    Assert.True(CBool(Lire(inst, "SELECT RAPPROCHE FROM ECRITURE WHERE ECR_NUM = 1").Rows(0)(0)))
                    ' The confirmation printed before: the reconciliations made.
                    Assert.Single(apercus)
                    For Each s As String In {"Liste des ecritures prévisionnelles rapprochées", "Compte : COMPTE COURANT", "REMISE CHEQUES ESSAI/", "CHEQUES PREVUS/", "1 opération(s) sur les écritures prévisionnelles pour 1 compte(s)"}
                        Assert.Contains(s, apercus(0))
                    Next
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub GroupeDeComptesAvecPivot_VirementsDEquilibrageProposesDesSoldes_ValidesEnAttenteEtHistorique()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CreerCompte(inst, "COMPTE PIVOT", "00011111111", 1000)
                    CreerCompte(inst, "COMPTE FILIALE", "00022222222", 300)
                    CreerCompte(inst, "COMPTE DEBITEUR", "00033333333", -200)
                    Dim lstGroupes As New List(Of String)
                    Dim lstPropositions As New List(Of String)
                    Dim lstHistorique As New List(Of String)
                    Dim intGroupesSansNom As Integer = -1
                    Dim intPropositionsApres As Integer = -1
                    Dim r As Repondeur = Essayer(inst, New List(Of String),
                        Sub(m)
                            ' The user makes the group of the three accounts around the pivot.
                            Ouvrir(m, m.nbi_TresoGroupeDeCompte)
                            Toolbar1.bbiBarreDOutilTresorerieGroupeDeCompteNouveau.Links(0).PerformClick()
                            For i As Integer = 0 To DataGrid1.gvFrame2TresorerieGroupeCompte.RowCount - 1
                                Dim dr As DataRow = DataGrid1.gvFrame2TresorerieGroupeCompte.GetDataRow(i)
                                lstGroupes.Add(String.Join(" ", dr("GROUP_NAME"), dr("TYPE_EQUI"), dr("DOS_INTITULE"), dr("NB_COMPTE")))
                            Next
                            ' The transfers proposed from the balances, then validated.
                            Ouvrir(m, m.nbi_TresoVirementsEquilibrage)
                            For Each d As DataRowView In Trésorerie.DataViewVirementsEquilibrage
                                lstPropositions.Add(String.Join(" ", d("NOM_CPT_EMETTEUR"), d("NOM_CPT_DEST"), d("MONTANT"), d("TYPE_OPE"), d("SOLDE_APRES_EQUI_EMETTEUR"), d("SOLDE_APRES_EQUI")))
                            Next
                            Toolbar1.bbiBarreDOutilTresorerieVirementsEquilibrageValidation.Links(0).PerformClick()
                            intPropositionsApres = Trésorerie.DataViewVirementsEquilibrage.Count
                            Ouvrir(m, m.nbi_TresoHistoVirEqui)
                            For i As Integer = 0 To DataGrid1.gvFrame2TresorerieHistoriqueVirementEquilibrage.RowCount - 1
                                Dim dr As DataRow = DataGrid1.gvFrame2TresorerieHistoriqueVirementEquilibrage.GetDataRow(i)
                                If dr IsNot Nothing Then lstHistorique.Add(String.Join(" ", dr("DOS_INTITULE_PIVOT"), dr("DOS_INTITULE_ESCLAVE"), dr("DOS_MONTANT"), dr("DOS_SOLDE_APRES_EQUI_PIVOT")))
                            Next
                        End Sub,
                        Function(f)
                            If TypeOf f IsNot FormSelectionCompteGroupe Then Return False
                            ' Its accounts and pivot chosen, OK first without a name.
                            Dim frm As FormSelectionCompteGroupe = DirectCast(f, FormSelectionCompteGroupe)
                            For i As Integer = 0 To frm.clbComptes.Items.Count - 1
                                frm.clbComptes.SetItemChecked(i, True)
                            Next
                            frm.cboPivot.SelectedIndex = frm.cboPivot.FindStringExact("COMPTE PIVOT")
                            frm.sbOK.PerformClick()
                            intGroupesSansNom = Lire(inst, "SELECT ID FROM GROUPE_EQUILIBRAGE").Rows.Count
                            frm.txtNom.Text = "GROUPE ESSAI"
                            frm.sbOK.PerformClick()
                            Return True
                        End Function)

                    Assert.Equal(0, intGroupesSansNom)
                    Assert.Equal({"GROUPE ESSAI CPT_PIVOT COMPTE PIVOT 3"}, lstGroupes.ToArray())
                    ' The subsidiary's surplus goes up to the pivot, which tops the debtor up to its floor (0).
                    Assert.Equal({"COMPTE FILIALE COMPTE PIVOT 300 V.S.O.T. (Vir. Trésorerie) 0 1100", "COMPTE PIVOT COMPTE DEBITEUR 200 V.S.O.T. (Vir. Trésorerie) 1100 0"}, lstPropositions.ToArray())
                    ' Made: the waiting transfers of the company, the accounts' forecasts, and nothing left to propose.
                    Assert.Equal({"COMPTE PIVOT 300 VIREMENT EQUILIBRAGE 30004 00123 00011111111", "COMPTE DEBITEUR 200 VIREMENT EQUILIBRAGE 30004 00123 00033333333"},
                                 Lire(inst, "SELECT VIR_RS, VIR_MONTANT, VIR_LIBELLE, VIR_CB, VIR_CG, VIR_COMPTE FROM VIREMENT", "SE_VIRW.accdb").Rows.Cast(Of DataRow).Select(Function(d) String.Join(" ", d.ItemArray)).ToArray())
                    Assert.Equal({"1 300", "2 -300", "3 200", "1 -200"}, Lire(inst, "SELECT DOS_CODE, ECR_MONTANT_TRANSMIS FROM ECRITURE WHERE ECR_PREV = True ORDER BY ECR_NUM").Rows.Cast(Of DataRow).Select(Function(d) String.Join(" ", d.ItemArray)).ToArray())
                    Assert.Equal(0, intPropositionsApres)
                    ' Kept in their history.
                    Assert.Equal({"COMPTE PIVOT COMPTE FILIALE 300 1100", "COMPTE PIVOT COMPTE DEBITEUR 200 1100"}, lstHistorique.ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' An account of the test company (RIB of the test bank), open to the treasury transfers
    ''' (GTVW) and the statements (TRVW), with one statement closed yesterday at the balance given,
    ''' its balances to compute as after an integration.
    ''' </summary>
    Private Shared Function CreerCompte(ByVal inst As Installation, ByVal strIntitule As String, ByVal strCompte As String, ByVal dblSolde As Double) As Integer
        Dim intCompte As Integer
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_SOCW.accdb"))
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                cmd.CommandText = "INSERT INTO DOMICILIATION_SOCIETE (SOC_CODE, DOS_INTITULE, DOS_BANQUE, DOS_AGENCE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_TYPE, DOS_DEVISE, DOS_CODEPAYS, DOS_NBDECIMALE, DOS_GEN_SOLDE, DOS_BIC) " &
                    "SELECT SOC_CODE, ?, 'BANQUE ESSAI', 'PARIS', '30004', '00123', ?, ?, 2, 'EUR', 'FR', 2, True, 'BNPAFRPPXXX' FROM SOCIETE"
                cmd.Parameters.AddWithValue("@p0", strIntitule)
                cmd.Parameters.AddWithValue("@p1", strCompte)
                cmd.Parameters.AddWithValue("@p2", TurboDLL.General.GeneralControlerRib("3000400123" & strCompte & "00"))
                Assert.Equal(1, cmd.ExecuteNonQuery())
                cmd.Parameters.Clear()
                cmd.CommandText = "SELECT MAX(DOS_CODE) FROM DOMICILIATION_SOCIETE"
                intCompte = CInt(cmd.ExecuteScalar())
                For Each strAppl As String In {"TRVW", "GTVW"}
                    cmd.CommandText = "INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE, DOS_EMETTEUR) VALUES (" & intCompte & ", '" & strAppl & "', '123456')"
                    cmd.ExecuteNonQuery()
                Next
            End Using
        End Using
        Executer(inst, "INSERT INTO RELEVE (DOS_CODE, REL_DATE_DEBUT, REL_SOLDE_DEBUT, REL_DATE_FIN, REL_SOLDE_FIN, REL_DEVISE, REL_TYPE_RELEVE) VALUES (" & intCompte & ", #" & Date.Today.AddDays(-3).ToString("MM/dd/yyyy") & "#, " & dblSolde.ToString(Globalization.CultureInfo.InvariantCulture) & ", #" & Date.Today.AddDays(-1).ToString("MM/dd/yyyy") & "#, " & dblSolde.ToString(Globalization.CultureInfo.InvariantCulture) & ", 'EUR', 0)")
        Return intCompte
    End Function

    Private Shared Sub Executer(ByVal inst As Installation, ByVal strRequete As String, Optional ByVal strBase As String = "SE_RELW.accdb")
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, strBase))
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                cmd.CommandText = strRequete
                Assert.Equal(1, cmd.ExecuteNonQuery())
            End Using
        End Using
    End Sub

    Private Shared Function Lire(ByVal inst As Installation, ByVal strRequete As String, Optional ByVal strBase As String = "SE_RELW.accdb") As DataTable
        Dim dt As New DataTable
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, strBase))
            cnx.Open()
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
        Dim strErreur As String = Nothing
        Dim documents As New HashSet(Of DevExpress.XtraPrinting.PrintingSystem)
        Dim r As Repondeur = inst.Demarrer(
            Sub(modules)
                modules.Releve = True
                modules.Rapprochement = True
                modules.Placement_OPCVM = True
                modules.Virements_Equilibrage = True
                modules.Virement = True
            End Sub,
            Function(f)
                If Repondeur.EstMessage(f) Then f.DialogResult = reponseMessages : Return True
                If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                If TypeOf f Is FormImpressionDevExpress Then
                    Dim ps As DevExpress.XtraPrinting.PrintingSystem = DirectCast(f, FormImpressionDevExpress).PrintControl1.PrintingSystem
                    If documents.Add(ps) Then
                        Using ms As New MemoryStream
                            ps.ExportToText(ms)
                            apercus.Add(Text.RegularExpressions.Regex.Replace(Text.Encoding.UTF8.GetString(ms.ToArray()), "[ \t]+", " "))
                        End Using
                    End If
                    f.Close()
                    Return False
                End If
                If f.GetType().Name.StartsWith("FormAttente") OrElse TypeOf f Is FormChargement Then Return False
                If TypeOf f IsNot Mainform Then Return autres IsNot Nothing AndAlso autres(f)
                Try
                    actions(DirectCast(f, Mainform))
                Finally
                    f.Close()
                End Try
                Return True
            End Function)
        Assert.True(strErreur Is Nothing, strErreur)
        Return r
    End Function

    ''' <summary>A day from today (0: today) as Access writes a date.</summary>
    Private Shared Function DateAccess(ByVal intJours As Integer) As String
        Return "#" & Date.Today.AddDays(intJours).ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "#"
    End Function

    ''' <summary>The user clicks a node of the statements and treasury panel.</summary>
    Private Shared Sub Ouvrir(ByVal m As Mainform, ByVal item As DevExpress.XtraNavBar.NavBarItem)
        m.nbcModulesFrame1.ActiveGroup = m.nbgREL
        m.nbcModulesFrame1.SelectedLink = m.nbgREL.ItemLinks.Cast(Of DevExpress.XtraNavBar.NavBarItemLink)().First(Function(l) l.Item Is item)
    End Sub

End Class
