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

End Class
