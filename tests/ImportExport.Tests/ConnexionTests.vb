''' <summary>Job 1: the login with a profile, then the choice of FormAccueil.</summary>
Public Class ConnexionTests

    <Fact>
    Public Sub SeConnecterAvecUnProfil_MotDePasseRefusePuisAccepte_ChoisirExport()
        Using inst As New Installation(True)
            Dim intEssais As Integer = 0
            ' The login window is answered twice: first with a wrong password, then, after the
            ' error box is closed with OK, with the right one. Returning False lets the same
            ' window be answered again.
            Dim r As Repondeur = inst.Lancer(Function(f)
                                                 If Repondeur.EstMessage(f) Then
                                                     Repondre(f, DialogResult.OK) : Return True
                                                 ElseIf TypeOf f Is FormDemandeMotDePasse Then
                                                     Ctrl(Of DevExpress.XtraEditors.LookUpEdit)(f, "cboUtilisateurs").EditValue = Installation.PROFIL
                                                     ' intEssais picks the password: 0 gives the wrong
                                                     ' one, any later try gives the right one.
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
            ' 2 submissions: the refused one and the accepted one.
            Assert.Equal(2, intEssais)
            Assert.Contains("Le mot de passe est incorrect.", r.Messages)
            ' The login window appears once in the list, although it was answered twice.
            Assert.Equal({"FormDemandeMotDePasse", "MessageBoxForm", "FormAccueil", "FormExport"}, r.Fenetres.ToArray())
            ' The choices made are checked in the program's global state: profile, selected module
            ' and data folder.
            Assert.Equal(Installation.PROFIL, Main.gProfil.NOM)
            Assert.Equal("Export", Main.gstrModuleSelec)
            Assert.Equal(inst.Donnees, TurboDLL.BaseDeDonnees.gstrCheminDonnees)
        End Using
    End Sub

    <Fact>
    Public Sub ConfigXML_UnHashDeSecuriteQuiNeCorrespondPas_ArreteLApplication()
        Using inst As New Installation()
            ' The SECURITE table holds the key of another Config.XML.
            inst.Executer("SE_SOCW.accdb", "INSERT INTO SECURITE (SECU_HASH, SECU_CONFIG_PATH) VALUES ('CLE-D-UN-AUTRE-CONFIG', ?)", inst.Config)
            ' No window is answered; the test only needs FormAccueil never to open.
            Dim r As Repondeur = inst.Lancer(Function(f) False)
            Assert.DoesNotContain("FormAccueil", r.Fenetres)
        End Using
    End Sub

    <Fact>
    Public Sub ConfigXML_ModifieHorsDeLApplication_ArreteLApplication()
        Using inst As New Installation()
            ' The serial is changed in the file behind the program's back; the test expects this
            ' to be caught at start.
            File.WriteAllText(inst.Config, File.ReadAllText(inst.Config).Replace("SERIE-ESSAI-013", "SERIE-MODIFIEE"))
            Dim r As Repondeur = inst.Lancer(Function(f)
                                                 If Repondeur.EstMessage(f) Then Repondre(f, DialogResult.OK) : Return True
                                                 Return False
                                             End Function)
            Assert.DoesNotContain("FormAccueil", r.Fenetres)
            ' The stop is announced in a message box, answered OK above.
            Assert.Contains(r.Messages, Function(m) m.Contains("L'application va être arrêtée"))
        End Using
    End Sub

    <Fact>
    Public Sub TachePlanifiee_UnProfilQuiNExistePlus_DemandeLeMotDePasse()
        Using inst As New Installation(True)
            ' -1 remains if the login window is never read, so the 0 asserted below proves it
            ' opened with an empty user list.
            Dim intUtilisateurs As Integer = -1
            Dim r As Repondeur = inst.Lancer(Function(f)
                                                 If TypeOf f Is FormDemandeMotDePasse Then
                                                     intUtilisateurs = CType(Ctrl(Of DevExpress.XtraEditors.LookUpEdit)(f, "cboUtilisateurs").Properties.DataSource, DataView).Count
                                                     Clic(f, "btnQuitter")
                                                     Return True
                                                 End If
                                                 Return False
                                             End Function, "/import", "/profil=SUPPRIME", "/societe=" & Installation.SOCIETE, "/file=" & Path.Combine(inst.Fichiers, "avp.csv"))
            Assert.Equal({"FormDemandeMotDePasse"}, r.Fenetres.ToArray())
            Assert.Equal(0, intUtilisateurs)
        End Using
    End Sub

End Class
