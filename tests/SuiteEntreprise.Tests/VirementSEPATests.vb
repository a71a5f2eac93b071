''' <summary>
''' The SEPA credit transfers (Virement SEPA, pain.001): beneficiaries, banks, groups, waiting
''' transfers, the remittance file, the conversion of the domestic beneficiaries, the BIC-IBAN
''' check and the nodes' print previews, each reached from the main window.
''' </summary>
Public Class VirementSEPATests

    Private Const IBAN_ALLEMAND As String = "DE89370400440532013000"

    Private Shared Function Connexion(ByVal inst As Installation, ByVal strBase As String) As OleDbConnection
        Dim cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, strBase & ".accdb"))
        cnx.Open()
        Return cnx
    End Function

    Private Shared Sub Executer(ByVal inst As Installation, ByVal strBase As String, ParamArray strRequetes As String())
        Using cnx As OleDbConnection = Connexion(inst, strBase)
            Using cmd As OleDbCommand = cnx.CreateCommand()
                For Each strRequete As String In strRequetes
                    cmd.CommandText = strRequete
                    Assert.Equal(1, cmd.ExecuteNonQuery())
                Next
            End Using
        End Using
    End Sub

    Private Shared Function Lignes(ByVal inst As Installation, ByVal strBase As String, ByVal strRequete As String) As DataTable
        Dim dt As New DataTable
        Using cnx As OleDbConnection = Connexion(inst, strBase)
            Using da As New OleDbDataAdapter(strRequete, cnx)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    ''' <summary>The boxes of an IBAN, in their order: country, key, then groups of four.</summary>
    Private Shared Sub SaisirIban(ByVal cases As Control(), ByVal strIban As String)
        Dim i As Integer = 0
        For Each c As Control In cases
            Dim intLongueur As Integer = If(i < 2, 2, 4)
            c.Text = If(strIban.Length > 0, strIban.Substring(0, Math.Min(intLongueur, strIban.Length)), "")
            strIban = strIban.Substring(Math.Min(intLongueur, strIban.Length))
            i += 1
        Next
    End Sub

    ''' <summary>A message box: Yes to a deletion, No to the other questions (and the notices close).</summary>
    Private Shared Function RepondreMessage(ByVal f As Form) As Boolean
        f.DialogResult = If(Repondeur.TexteMessage(f).Contains("supprimer"), DialogResult.Yes, DialogResult.No)
        Return True
    End Function

    ''' <summary>Focuses the row of the grid shown whose column holds the value.</summary>
    Private Shared Sub FocaliserLigne(ByVal strColonne As String, ByVal strValeur As String)
        Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView()
        For i As Integer = 0 To gv.RowCount - 1
            If CStr(gv.GetDataRow(i)(strColonne)) = strValeur Then gv.FocusedRowHandle = i : Return
        Next
        Throw New Exception(strValeur & " absent de la grille")
    End Sub

    ''' <summary>The rows of the grid shown, sorted, each as its columns' values.</summary>
    Private Shared Function Grille(ParamArray strColonnes As String()) As String
        Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView()
        Return String.Join(" | ", Enumerable.Range(0, gv.RowCount).Select(Function(i) String.Join(" ", strColonnes.Select(Function(c) gv.GetDataRow(i)(c).ToString()))).OrderBy(Function(l) l))
    End Function

    <Fact>
    Public Sub Beneficiaires_IbanFauxRefuse_PuisNouveauModifieSupprime()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SCT")
                    Dim strErreur As String = Nothing
                    Dim intFormulaires As Integer = 0
                    Dim intApresRefus As Integer = -1
                    Dim dtCree As DataTable = Nothing
                    Dim strGrille As String = Nothing, strGrilleApresSuppression As String = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPACreditTransfert = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormBeneficiaireCT Then
                                Dim frm As FormBeneficiaireCT = DirectCast(f, FormBeneficiaireCT)
                                Dim cases As Control() = {frm.txtIban1, frm.txtIban2, frm.txtIban3, frm.txtIban4, frm.txtIban5, frm.txtIban6, frm.txtIban7, frm.txtIban8, frm.txtIban9, frm.txtIban10}
                                intFormulaires += 1
                                If intFormulaires = 1 Then
                                    ' A German beneficiary: a wrong key (88 for 89) is refused and nothing is written.
                                    frm.cbosCodeBenef.Text = "MULLER"
                                    frm.txtRaisonSociale.Text = "MULLER GMBH"
                                    frm.txtAdresse1.Text = "HAUPTSTRASSE 5"
                                    frm.cboCodePays.SelectedValue = "DE"
                                    frm.cbosCompte.Text = "BERLIN MITTE"
                                    frm.cboCodePaysBanque.SelectedValue = "DE"
                                    frm.txtCodeBic.Text = "COBADEFFXXX"
                                    SaisirIban(cases, "DE88370400440532013000")
                                    frm.btnEnregistrer.PerformClick()
                                    intApresRefus = Lignes(inst, "SE_SEPA_CT", "SELECT * FROM BENEFICIAIRE").Rows.Count
                                    ' Saved with the right key, the form then waits for the next one, a French beneficiary.
                                    SaisirIban(cases, IBAN_ALLEMAND)
                                    frm.btnEnrEtNouveau.PerformClick()
                                    frm.cbosCodeBenef.Text = "DUPONT"
                                    frm.txtRaisonSociale.Text = "DUPONT SA"
                                    frm.cbosCompte.Text = "PARIS"
                                    frm.txtCodeBic.Text = "BNPAFRPPXXX"
                                    SaisirIban(cases, "FR7630004001230001234567843")
                                Else
                                    frm.txtRaisonSociale.Text = "MULLER UND SOHN GMBH"
                                End If
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user opens the beneficiaries, clicks New, then modifies one and deletes the other.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSCT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SctBenef.Links(0)
                                Toolbar1.bbiBarreDOutilEurovirementBeneficiairesNouveau.Links(0).PerformClick()
                                dtCree = Lignes(inst, "SE_SEPA_CT", "SELECT BENEF_CODE, BENEF_RS, BENEF_CODEPAYS, DOB_AGENCE, DOB_IBAN, BQE_BIC, BQE_CODEPAYS, SOC_CODE " &
                                    "FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, BANQUE, SOCIETE_BENEFICIAIRE WHERE DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " &
                                    "AND BANQUE.ID_BANQUE = DOMICILIATION_BENEFICIAIRE.ID_BANQUE AND SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF ORDER BY BENEF_CODE")
                                FocaliserLigne("BENEF_CODE", "MULLER")
                                Toolbar1.bbiBarreDOutilEurovirementBeneficiairesModifier.Links(0).PerformClick()
                                strGrille = Grille("BENEF_CODE", "BENEF_RS", "DOB_IBAN")
                                FocaliserLigne("BENEF_CODE", "DUPONT")
                                Toolbar1.bsiBarreDOutilEurovirementBeneficiairesSupprimer.Links(0).PerformClick()
                                strGrilleApresSuppression = Grille("BENEF_CODE")
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal(2, intFormulaires)
                    Assert.Equal("L'IBAN saisi n'est pas valide : vérifiez sa clé et sa longueur.", r.Messages(0))
                    Assert.Equal(0, intApresRefus)
                    Assert.Equal({"DUPONT", "DUPONT SA", "FR", "PARIS", "FR7630004001230001234567843", "BNPAFRPPXXX", "FR", "1"},
                                 dtCree.Rows(0).ItemArray.Select(Function(o) o.ToString()).ToArray())
                    Assert.Equal({"MULLER", "MULLER GMBH", "DE", "BERLIN MITTE", IBAN_ALLEMAND, "COBADEFFXXX", "DE", "1"},
                                 dtCree.Rows(1).ItemArray.Select(Function(o) o.ToString()).ToArray())
                    Assert.Equal("DUPONT DUPONT SA FR76 3000 4001 2300 0123 4567 843 | MULLER MULLER UND SOHN GMBH DE89 3704 0044 0532 0130 00", strGrille)
                    Assert.Contains("Voulez-vous supprimer ce bénéficiaire ?", r.Messages)
                    Assert.Equal("MULLER", strGrilleApresSuppression)
                    Assert.Equal("MULLER UND SOHN GMBH", CStr(Lignes(inst, "SE_SEPA_CT", "SELECT BENEF_RS FROM BENEFICIAIRE").Rows.Cast(Of DataRow).Single()(0)))
                End Using
            End Sub)
    End Sub

End Class
