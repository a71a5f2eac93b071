''' <summary>
''' The company rating (menu Ellisphere, the Portefeuille's clients' menu) against the rating
''' service's stand-in on 127.0.0.1 (stubs/ServeurEllisphere, its made-up accounts and companies).
''' </summary>
Public Class EllisphereTests

    Private Shared Function Lire(ByVal inst As Installation, ByVal strBase As String, ByVal strRequete As String) As DataTable
        Dim dt As New DataTable
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, strBase)), da As New OleDbDataAdapter(strRequete, cnx)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    Private Shared Sub Executer(ByVal inst As Installation, ByVal strBase As String, ByVal ParamArray strRequetes As String())
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, strBase))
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
        File.WriteAllLines(Path.Combine(inst.Programme, "bpeuro.ini"), {"[CofaceRating]", "ActiverCofaceRating=1"})
        Executer(inst, "SE_SOCW.accdb",
                 "INSERT INTO COMPTE_COFACE (LOGIN, MDP, ELLI_LOGIN, ELLI_MDP, ELLI_NumContrat, ELLI_NumClient) VALUES ('ESSAI', '" & TurboDLL.General.Crypter("Secret42") & "', 'ESSAI', '" & TurboDLL.General.Crypter("Secret42") & "', 'C-0001', 'DORVOTOR')",
                 "UPDATE SOCIETE SET ID_COFACE = '1'")
        For i As Integer = 0 To tabClients.Length - 1 Step 3
            Executer(inst, "SE_PtfW.accdb",
                     "INSERT INTO CLIENT (CLI_CODE, CLI_RS, CLI_CP, CLI_VILLE) VALUES ('C" & i & "', '" & tabClients(i) & "', '" & tabClients(i + 1) & "', '" & tabClients(i + 2) & "')",
                     "INSERT INTO SOCIETE_CLIENT (ID_CLIENT, SOC_CODE) SELECT MAX(ID_CLIENT), 1 FROM CLIENT")
        Next
    End Sub

    ''' <summary>
    ''' Starts the suite with the rating service opened (what the rights would have set) and
    ''' RalreRex.ini [Ellisphere] URL pointing at the stand-in; the rating's settings are forgotten
    ''' at the end, as in a new process.
    ''' </summary>
    Private Shared Function Demarrer(ByVal inst As Installation, ByVal reponse As Func(Of Form, Boolean)) As Repondeur
        Using serveur As New ServeurEllisphere.Serveur(0, Path.Combine(inst.Programme, "ServeurEllisphere"))
            serveur.Demarrer()
            File.AppendAllLines(Path.Combine(inst.Programme, "RalreRex.ini"), {"[Ellisphere]", "URL=" & serveur.Adresse})
            Try
                Return inst.Demarrer(Sub(modules)
                                         modules.Portefeuille = True
                                         TurboDLL.General.gblnAccessCoface = True
                                     End Sub, reponse)
            Finally
                TurboDLL.General.gblnAccessCoface = False
                General.gintActiverCofaceRating = 0
                General.gblnEllisphereFonctionnel = False
            End Try
        End Using
    End Function

    <Fact>
    Public Sub Configuration_AccesAjouteModifieSupprime_UnIdentifiantFauxRefuseParLeService()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Dim intAcces As Integer
                    Dim dtApresMotDePasseVide, dtAjoute, dtModifie As DataTable
                    dtApresMotDePasseVide = Nothing : dtAjoute = Nothing : dtModifie = Nothing
                    Dim r As Repondeur = Demarrer(inst,
                        Function(f)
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
                                        dtApresMotDePasseVide = Lire(inst, "SE_SOCW.accdb", "SELECT * FROM COMPTE_COFACE")
                                        ' A wrong password: the service refuses the test of the access.
                                        frm.txtMDPCoface.Text = "Faux"
                                        frm.btnTesterCI.PerformClick()
                                        frm.txtMDPCoface.Text = "Secret42"
                                        frm.btnTesterCI.PerformClick()
                                        frm.btnEnregistrer.PerformClick()
                                    Case 2
                                        dtAjoute = Lire(inst, "SE_SOCW.accdb", "SELECT SOCIETE.ID_COFACE, ELLI_LOGIN, ELLI_MDP, ELLI_NumContrat FROM SOCIETE, COMPTE_COFACE WHERE SOCIETE.ID_COFACE = COMPTE_COFACE.ID_COFACE")
                                        frm.txtNumContrat.Text = "C-0002"
                                        frm.btnEnregistrer.PerformClick()
                                    Case 3
                                        dtModifie = Lire(inst, "SE_SOCW.accdb", "SELECT ELLI_LOGIN, ELLI_NumContrat FROM COMPTE_COFACE")
                                        frm.btnSupprimer.PerformClick()
                                End Select
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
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
                    Assert.Equal("Secret42", TurboDLL.General.DeCrypter(CStr(dtAjoute.Rows(0)("ELLI_MDP"))))
                    Assert.Equal("C-0001", dtAjoute.Rows(0)("ELLI_NumContrat"))
                    Assert.Equal(1, dtModifie.Rows.Count)
                    Assert.Equal("C-0002", dtModifie.Rows(0)("ELLI_NumContrat"))
                    Assert.Equal(DBNull.Value, Lire(inst, "SE_SOCW.accdb", "SELECT ID_COFACE FROM SOCIETE").Rows(0)(0))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub SirenisationDesTires_TrouveEtEnregistreLeSirenDesClientsSansSiren()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    AccesEtClients(inst, "DURAND MENUISERIE", "69003", "LYON", "MARTIN", "31000", "TOULOUSE")
                    Dim intChoix As Integer
                    Dim lstProposees As New List(Of String)
                    Demarrer(inst,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.Yes : Return True
                            If TypeOf f Is FormChoixSocieteEasynageEllisphere Then
                                ' The companies the service found for the client: the user takes the one offered.
                                Dim frm As FormChoixSocieteEasynageEllisphere = DirectCast(f, FormChoixSocieteEasynageEllisphere)
                                intChoix += 1
                                For i As Integer = 0 To frm.GridViewSiren.RowCount - 1
                                    lstProposees.Add(CStr(frm.GridViewSiren.GetRowCellValue(i, "RAISON_SOCIALE")))
                                Next
                                frm.btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormTraitementEasynageCofaceRating Then
                                Dim frm As FormTraitementEasynageCofaceRating = DirectCast(f, FormTraitementEasynageCofaceRating)
                                frm.btnDemarrer.PerformClick()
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

End Class
