''' <summary>Job 1: the login with a profile, then the choice of FormAccueil.</summary>
Public Class ConnexionTests

    <Fact>
    Public Sub SeConnecterAvecUnProfil_MotDePasseRefusePuisAccepte_ChoisirExport()
        Using inst As New Installation(True)
            Dim intEssais As Integer = 0
            Dim r As Repondeur = inst.Lancer(Function(f)
                                                 If Repondeur.EstMessage(f) Then
                                                     Repondre(f, DialogResult.OK) : Return True
                                                 ElseIf TypeOf f Is FormDemandeMotDePasse Then
                                                     Ctrl(Of DevExpress.XtraEditors.LookUpEdit)(f, "cboUtilisateurs").EditValue = Installation.PROFIL
                                                     Ctrl(Of ComponentFactory.Krypton.Toolkit.KryptonTextBox)(f, "txtMDP").Text = If(intEssais = 0, "mauvais", Installation.MOT_DE_PASSE)
                                                     intEssais += 1
                                                     Clic(f, "btnOK")
                                                     Return False
                                                 ElseIf TypeOf f Is FormAccueil Then
                                                     Ctrl(Of DevExpress.XtraEditors.CheckEdit)(f, "RadioExport").Checked = True
                                                     Clic(f, "BtnSuivant")
                                                     Return True
                                                 ElseIf TypeOf f Is FormExport Then
                                                     Clic(f, "BtnAnnuler")
                                                     Return True
                                                 End If
                                                 Return False
                                             End Function)
            Assert.Equal(2, intEssais)
            Assert.Contains("Le mot de passe est incorrect.", r.Messages)
            Assert.Equal({"FormDemandeMotDePasse", "MessageBoxForm", "FormAccueil", "FormExport"}, r.Fenetres.ToArray())
            Assert.Equal(Installation.PROFIL, Main.gProfil.NOM)
            Assert.Equal("Export", Main.gstrModuleSelec)
            Assert.Equal(inst.Donnees, TurboDLL.BaseDeDonnees.gstrCheminDonnees)
        End Using
    End Sub

End Class
