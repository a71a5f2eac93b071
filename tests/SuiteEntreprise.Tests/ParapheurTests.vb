''' <summary>The signature book (Parapheur) and the Suite Mobile smartphones.</summary>
Public Class ParapheurTests

    Private Const DIRECTEUR As String = "DIRECTEUR"

    ''' <summary>A profile of the install's data folder, with the transfers' and transmission's rights (not administrator).</summary>
    Private Shared Sub AjouterProfil(ByVal inst As Installation, ByVal strNom As String, ByVal strMotDePasse As String)
        Dim oui As String = TurboDLL.General.Crypter("oui")
        Dim non As String = TurboDLL.General.Crypter("non")
        Assert.True(ConfigXMLSe.Deserialize(inst.Config, False))
        Dim p As New PROFILS With {.NOM = strNom, .PASSWORD = TurboDLL.General.Crypter(strMotDePasse), .CHEMINDONNEES = inst.Donnees,
            .CHEMINAFB = Path.Combine(inst.Racine, "AFB"), .CHEMINREMISES = Path.Combine(inst.Racine, "Remises"), .SOCIETE_DEFAUT = "-1",
            .DROITS_ADMINISTRATEUR = non, .DROITS_MANAGER_RISQUE = non, .INTERDIRE_GESTION_CLIENT = non, .INTERDIRE_HISTORIQUE = non}
        p.AUTORISATIONSCollection.Add(New AUTORISATIONS With {.ACCES_PORT = non, .ACCES_VIR = oui, .ACCES_VIREUR = non, .ACCES_PREL = non, .ACCES_REL = non,
            .ACCES_TRANS = oui, .ACCES_SOC = non, .ACCES_VIRINT = non, .ACCES_OPESWIFT = non, .ACCES_SCT = non, .ACCES_SDD = non})
        ConfigXMLSe.PROFILSCollection.Add(p)
        ConfigXMLSe.Serialize(inst.Config, True)
    End Sub

    ''' <summary>The login of a profile, as the start or the change of profile asks it.</summary>
    Private Shared Sub Connecter(ByVal f As Form, ByVal strProfil As String, ByVal strMotDePasse As String)
        Dim frm As FormDemandeMdp = DirectCast(f, FormDemandeMdp)
        frm.cboUtilisateurs.EditValue = strProfil
        frm.txtMDP.Text = strMotDePasse
        frm.btnOK.PerformClick()
    End Sub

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
                    Dim blnServiceRefuseEcrit As Boolean = True
                    Dim blnGroupeParapheur As Boolean
                    Try
                        Dim r As Repondeur = inst.Demarrer(
                            Sub(modules)
                                modules.Virement = True
                                modules.Transmission = True
                                modules.Parapheur = True
                            End Sub,
                            Function(f)
                                If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormDemandeMdp Then Connecter(f, Installation.PROFIL, Installation.MOT_DE_PASSE) : Return True
                                If TypeOf f Is FormAccueilParamParapheur Then
                                    ' The signing book switched on, the accountant and the director given the right to sign,
                                    ' then a new rule on the Services tab.
                                    Dim frm As FormAccueilParamParapheur = DirectCast(f, FormAccueilParamParapheur)
                                    frm.ckeActiverParapheur.Checked = True
                                    For Each strProfil As String In {Installation.PROFIL, DIRECTEUR}
                                        Dim i As Integer = frm.GridViewProfil.LocateByValue("PROFIL_SE", strProfil)
                                        frm.GridViewProfil.FocusedRowHandle = i
                                        frm.GridViewProfil.SetRowCellValue(i, "SIGNATURE", True)
                                    Next
                                    frm.XtraTabControl1.SelectedTabPageIndex = 1
                                    frm.btnNouveau.PerformClick()
                                    serviceAffiche = String.Join("|", {"SOCIETE", "COMPTE", "OPERATION", "NB_SIGNATAIRES_REQUIS", "MONTANT", "MODE"}.Select(Function(c) frm.GridViewServices.GetRowCellValue(0, c).ToString()))
                                    f.Close()
                                    Return True
                                End If
                                If TypeOf f Is FormRegleParapheur Then
                                    ' The company's account, its domestic transfers, two signatures from 1 000 EUR on, the
                                    ' accountant in the basket: refused (two signers at least), then the director added.
                                    Dim frm As FormRegleParapheur = DirectCast(f, FormRegleParapheur)
                                    intRegles += 1
                                    If intRegles = 1 Then
                                        frm.lueSociete.EditValue = 1
                                        frm.lueCompte.EditValue = 1
                                        frm.lueOperation.EditValue = "Virements Domestiques"
                                        frm.ckeMontantDoubleSignature.Checked = True
                                        frm.txtMontant.EditValue = 1000
                                        frm.LBCPanierProfilsDispo.SelectedValue = Installation.PROFIL
                                        frm.AjouterAuPanier.PerformClick()
                                        frm.btnEnregistrer.PerformClick()
                                        blnServiceRefuseEcrit = Lire(inst, "SE_ETEW", "SELECT * FROM SIGN_SERVICE").Rows.Count > 0
                                        Return False
                                    End If
                                    frm.LBCPanierProfilsDispo.SelectedValue = DIRECTEUR
                                    frm.AjouterAuPanier.PerformClick()
                                    frm.btnEnregistrer.PerformClick()
                                    Return True
                                End If
                                If TypeOf f IsNot Mainform Then Return False
                                Dim m As Mainform = DirectCast(f, Mainform)
                                Try
                                    m.bbiParametrageParapheur.Links(0).PerformClick()
                                    blnGroupeParapheur = m.nbgPARAPH.Visible
                                Catch ex As Exception
                                    strErreur = ex.ToString()
                                Finally
                                    f.Close()
                                End Try
                                Return True
                            End Function)
                        Assert.Null(strErreur)
                        Assert.Equal({"Le panier doit contenir au moins deux signataires."}, r.Messages.ToArray())
                        Assert.False(blnServiceRefuseEcrit)
                        Assert.Equal(2, intRegles)
                        Assert.Equal("SOCIETE ESSAI|COMPTE COURANT|Virements Domestiques|2|1000|PANIER", serviceAffiche)
                        ' The signing book now shows in the module panel of the accountant, who may sign.
                        Assert.True(blnGroupeParapheur)

                        Assert.True(CBool(Lire(inst, "SE_ETEW", "SELECT ACTIF FROM PARAPHEUR").Rows(0)(0)))
                        Assert.Equal({"COMPTA|1", "DIRECTEUR|1"}, Lire(inst, "SE_ETEW", "SELECT PROFIL_SE, DROITS_S FROM SIGN_PROFIL ORDER BY PROFIL_SE").Rows.Cast(Of DataRow).Select(Function(d) d(0).ToString() & "|" & d(1).ToString()).ToArray())
                        Dim service As DataTable = Lire(inst, "SE_ETEW", "SELECT ID_SERVICE, SOC_CODE, DOS_CODE, TYPE_OPERATION, MONTANT, NB_SIGNATAIRES, MODE FROM SIGN_SERVICE")
                        Assert.Equal(1, service.Rows.Count)
                        Assert.Equal({"1", "1", "VIR", "1000", "2", "PANIER"}, service.Rows(0).ItemArray.Skip(1).Select(Function(v) v.ToString()).ToArray())
                        Assert.Equal({"COMPTA", "DIRECTEUR"}, Lire(inst, "SE_ETEW", "SELECT PROFIL_SE FROM SIGN_PANIER WHERE ID_SERVICE = " & service.Rows(0)(0).ToString() & " ORDER BY PROFIL_SE").Rows.Cast(Of DataRow).Select(Function(d) d(0).ToString()).ToArray())
                    Finally
                        TurboDLL.General.gstrNomUtilisateurProfilEnCours = ""
                    End Try
                End Using
            End Sub)
    End Sub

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
