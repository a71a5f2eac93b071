''' <summary>The domestic transfers (CFONB 160): beneficiaries, groups, transfers, remittance, prints.</summary>
Public Class VirementTests

    Private Const CB As String = "30004"
    Private Const CG As String = "00123"
    Private Const COMPTE As String = "00012345678"

    ''' <summary>The company's account open to transfers, as FormCompte writes it with Virements checked (issuer number 123456).</summary>
    Private Shared Sub CompteOuvertAuxVirements(ByVal inst As Installation)
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_SOCW.accdb"))
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                cmd.CommandText = "INSERT INTO DOMICILIATION_SOCIETE (SOC_CODE, DOS_INTITULE, DOS_BANQUE, DOS_AGENCE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_DEVISE, DOS_CODEPAYS, DOS_NBDECIMALE, DOS_NOMFIC) " &
                    "SELECT SOC_CODE, ?, ?, ?, ?, ?, ?, ?, 'EUR', 'FR', 2, 'MARTIN' FROM SOCIETE"
                For Each v As String In {"COMPTE COURANT", "BANQUE ESSAI", "PARIS", CB, CG, COMPTE, TurboDLL.General.GeneralControlerRib(CB & CG & COMPTE & "00")}
                    cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, v)
                Next
                Assert.Equal(1, cmd.ExecuteNonQuery())
                cmd.Parameters.Clear()
                cmd.CommandText = "INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE, DOS_EMETTEUR) SELECT DOS_CODE, 'GTVW', '123456' FROM DOMICILIATION_SOCIETE"
                Assert.Equal(1, cmd.ExecuteNonQuery())
            End Using
        End Using
    End Sub

    ''' <summary>The rows of a query on the transfers' base (SE_VIRW).</summary>
    Private Shared Function Lire(ByVal inst As Installation, ByVal strRequete As String) As DataTable
        Dim dt As New DataTable
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_VIRW.accdb"))
            cnx.Open()
            Using da As New OleDbDataAdapter(strRequete, cnx)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    ''' <summary>A beneficiary typed in its form: code, name, account and RIB (bank, branch, account number, key).</summary>
    Private Shared Sub SaisirBeneficiaire(ByVal frm As FormBeneficiaire, ByVal strCode As String, ByVal strRaisonSociale As String, ByVal strCle As String)
        frm.cbosCodeBenef.Text = strCode
        frm.txtRaisonSociale.Text = strRaisonSociale
        frm.cbosCompte.Text = "COMPTE " & strCode
        frm.txtnumRib1.Text = "30002"
        frm.txtnumRib2.Text = "00550"
        frm.txtRib3.Text = "0000157841Z"
        frm.txtnumRib4.Text = strCle
    End Sub

    Private Shared ReadOnly CLE_RIB As String = TurboDLL.General.GeneralControlerRib("30002" & "00550" & "0000157841Z" & "00")

    <Fact>
    Public Sub Beneficiaires_CleRibFausseRefusee_PuisNouveauModifieSupprime()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteOuvertAuxVirements(inst)
                    Dim intFiches As Integer
                    Dim intLignesGrille As Integer = -1
                    Dim strErreur As String = Nothing
                    Dim apresCreation As DataTable = Nothing, apresModification As DataTable = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Virement = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.Yes : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormBeneficiaire Then
                                Dim frm As FormBeneficiaire = DirectCast(f, FormBeneficiaire)
                                intFiches += 1
                                Select Case intFiches
                                    Case 1
                                        ' A wrong key first: the form says so and stays open.
                                        SaisirBeneficiaire(frm, "MARTIN", "MARTIN SA", If(CLE_RIB = "00", "01", "00"))
                                        frm.btnEnregistrer.PerformClick()
                                        Return False
                                    Case 2
                                        frm.txtnumRib4.Text = CLE_RIB
                                        frm.btnEnregistrer.PerformClick()
                                    Case 3
                                        frm.txtAdresse1.Text = "12 RUE DES LILAS"
                                        frm.btnEnregistrer.PerformClick()
                                End Select
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user opens the beneficiaries, clicks New, then Modify and Delete on the row saved.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIR
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirBenef.Links(0)
                                Toolbar1.bbiBarreDOutilVirementBeneficiairesNouveau.Links(0).PerformClick()
                                apresCreation = Lire(inst, "SELECT BENEF_CODE, BENEF_RS, BENEF_AD1, DOB_CB, DOB_CG, DOB_COMPTE, DOB_CLERIB, SOC_CODE FROM (BENEFICIAIRE INNER JOIN DOMICILIATION_BENEFICIAIRE ON BENEFICIAIRE.ID_BENEF = DOMICILIATION_BENEFICIAIRE.ID_BENEF) INNER JOIN SOCIETE_BENEFICIAIRE ON BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF")
                                intLignesGrille = DataGrid1.gvFrame2VirBeneficiaires.RowCount
                                DataGrid1.gvFrame2VirBeneficiaires.FocusedRowHandle = 0
                                Toolbar1.bbiBarreDOutilVirementBeneficiairesModifier.Links(0).PerformClick()
                                apresModification = Lire(inst, "SELECT BENEF_AD1 FROM BENEFICIAIRE")
                                DataGrid1.gvFrame2VirBeneficiaires.FocusedRowHandle = 0
                                Toolbar1.bciBarreDOutilVirementBeneficiairesSupprimerBeneficiaire.Links(0).PerformClick()
                            Catch ex As Exception
                                strErreur = ex.ToString()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal(3, intFiches)
                    Assert.Equal("Le RIB saisi n'est pas valide : vérifiez sa clé.", r.Messages(0))
                    Assert.Equal(1, apresCreation.Rows.Count)
                    Assert.Equal({"MARTIN", "MARTIN SA", "", "30002", "00550", "0000157841Z", CLE_RIB}, apresCreation.Rows(0).ItemArray.Take(7).Select(Function(v) v.ToString()).ToArray())
                    Assert.Equal(1, intLignesGrille)
                    Assert.Equal("12 RUE DES LILAS", apresModification.Rows(0)(0).ToString())
                    Assert.True(Lire(inst, "SELECT * FROM BENEFICIAIRE").Rows.Count = 0, String.Join(" | ", r.Messages) & " / " & String.Join(", ", r.Fenetres))
                    Assert.Equal(0, Lire(inst, "SELECT * FROM DOMICILIATION_BENEFICIAIRE").Rows.Count)
                End Using
            End Sub)
    End Sub

End Class
