Imports System.Threading
Imports ServeurTurboUpdate

Public Class MiseAJourTests

    Private Shared Function Controle(Of T As Control)(ByVal frm As Form, ByVal nom As String) As T
        Return Repondeur.Controle(Of T)(frm, nom)
    End Function

    ' FrmMiseAJour once its worker is done (Terminer shown): its end message, then Terminer.
    Private Shared Function Terminer(ByVal frm As Form, ByRef message As String) As Boolean
        Dim maj = TryCast(frm, FrmMiseAJour)
        If maj Is Nothing OrElse maj.BgwReception.IsBusy OrElse maj.BtnAnnuler.Text <> "Terminer" Then Return False
        message = maj.LblFinMessage.Text
        maj.BtnAnnuler.PerformClick()
        Return True
    End Function

    Private Const RefusAbonnement As String = "Vous n'êtes pas habilité à utiliser le module de mise à jour."

    <Fact>
    Public Sub Mise_a_jour_attend_la_fermeture_de_la_Suite_puis_interroge_le_serveur_jusqu_au_controle_de_l_abonnement()
        Using inst As New Installation()
            ' The suite running ("Suite Entreprise", the process the updater looks for).
            Dim suiteExe As String = Path.Combine(inst.Racine, "Suite Entreprise")
            File.Copy("/bin/sleep", suiteExe)
            Dim suite As Process = Process.Start(suiteExe, "30")
            Dim fin As String = Nothing
            Try
                Using rep As New Repondeur(Function(frm)
                                               If TypeOf frm Is FrmAccueil Then
                                                   Controle(Of Button)(frm, "BtnSuivant").PerformClick()
                                                   Return True
                                               End If
                                               Return Terminer(frm, fin)
                                           End Function,
                                           Function(texte)
                                               ' The suite is closed, then OK.
                                               suite.Kill()
                                               suite.WaitForExit()
                                               Return DialogResult.OK
                                           End Function)
                    inst.Lancer()
                    Assert.Equal({Logo.gstrNomProduit & " est en cours d'utilisation." & vbNewLine & "Veuillez fermer l'application " & Logo.gstrNomProduit & " avant de cliquer sur 'OK'"}, rep.Messages)
                End Using
            Finally
                If Not suite.HasExited Then suite.Kill()
            End Try
            Assert.Equal(RefusAbonnement, fin)
            ' The proxy's test of the server, the global version, the download server; no list.
            Assert.Equal({"/", "/version.php", "/file_attente.php"}, inst.Pages)
            Assert.Equal(Date.Now.Month & "/" & Date.Now.Day & "/" & Date.Now.Year, inst.Ini("GENERAL", "DernMiseAJour"))
            Assert.True(Directory.Exists(inst.Cache))
            Assert.Contains(RefusAbonnement, inst.Texte("logTurboUpdate.txt"))
        End Using
    End Sub

    <Fact>
    Public Sub Mise_a_jour_derriere_le_controle_telecharge_les_fichiers_plus_recents_et_les_installe_selon_leur_type()
        Using inst As New Installation()
            Dim ancienne As New Date(2020, 1, 1)
            File.WriteAllText(Path.Combine(inst.Programme, "Aide.txt"), "aide 1")
            File.WriteAllText(Path.Combine(inst.Programme, "Gamme_Entreprise.chm"), "gamme 1")
            File.WriteAllText(Path.Combine(inst.Programme, "Lisezmoi.txt"), "a jour")
            For Each f As String In {"Aide.txt", "Gamme_Entreprise.chm", "Lisezmoi.txt"}
                File.SetLastWriteTime(Path.Combine(inst.Programme, f), ancienne)
            Next
            inst.AjouterFichier("Aide.txt", "", New Date(2024, 6, 1), "Fichier", "Aide.txt.maj", "aide 2")
            inst.AjouterFichier("Gamme_Entreprise.chm", "", New Date(2024, 6, 1), "Gamme_Entreprise", "Gamme_Entreprise.chm", "gamme 2")
            inst.AjouterFichier("IxroZo.exe", "9.0.0.0", New Date(2024, 6, 1), "Module_MiseAjour2", "IxroZo.exe", "nouvelle mise a jour")
            ' Not newer than the installed file: not downloaded.
            inst.AjouterFichier("Lisezmoi.txt", "", New Date(2019, 6, 1), "Fichier", "Lisezmoi.txt.maj", "jamais")

            Assert.True(inst.MettreAJourApresControle(), inst.Texte("logTurboUpdate.txt"))

            Assert.Equal({"Aide.txt.zip", "Gamme_Entreprise.chm.old", "Gamme_Entreprise.chm.zip", "IxroZo.exe", "IxroZo.exe.zip"},
                         Directory.GetFiles(inst.Cache).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n, StringComparer.Ordinal))
            Assert.Equal("aide 2", inst.Texte("Aide.txt"))
            Assert.Equal("gamme 2", inst.Texte("Gamme_Entreprise.chm"))
            Assert.Equal("gamme 1", inst.Texte("TurboUpdate", Installation.Version, "Gamme_Entreprise.chm.old"))
            Assert.Equal("a jour", inst.Texte("Lisezmoi.txt"))
            ' The updater's own update module, written beside it; it runs when the install ends.
            Assert.True(FlagMAJonQuit)
            Assert.Equal("MZ", inst.Texte("MAJTurboMAJ2009.exe").Substring(0, 2))
            Assert.DoesNotContain("/" & Installation.Version & "/Lisezmoi.txt.zip", inst.Pages)
        End Using
    End Sub

    <Fact>
    Public Sub Mode_silencieux_l_icone_et_son_menu_le_minuteur_de_connexion_et_l_annulation_du_telechargement()
        Using inst As New Installation()
            ' The server holds its answer of the global version while the test goes through the icon's menu.
            Dim reprendre As New ManualResetEventSlim(False)
            AddHandler inst.Serveur.Requete, Sub(page, parametres)
                                                 If page = "/version.php" Then reprendre.Wait(10000)
                                             End Sub
            Dim infoBulle As String = Nothing, liste As String = Nothing
            Dim menu As String() = Nothing
            Dim minuteur As Windows.Forms.Timer = Nothing, intervalle As Integer
            Dim turboUpdateIni As String = Path.Combine(inst.Programme, "TurboUpdate.ini")
            Using New Repondeur(Function(frm)
                                    If TypeOf frm Is FormEnSavoirPlus Then
                                        liste = Controle(Of RichTextBox)(frm, "rtbListeMAJ").Text
                                        Controle(Of Button)(frm, "BtnAnnuler").PerformClick()
                                        Return True
                                    End If
                                    Dim maj = TryCast(frm, FrmMiseAJour)
                                    If maj Is Nothing Then Return False
                                    If liste Is Nothing Then
                                        Assert.True(maj.TurboUpdateSilent.Visible)
                                        infoBulle = maj.TurboUpdateSilent.Text
                                        menu = maj.TurboUpdateSilent.ContextMenu.MenuItems.Cast(Of MenuItem).Select(Function(m) m.Text).ToArray()
                                        ' The connection timer: every 5 minutes, TurboUpdate.ini says when it last ran.
                                        minuteur = CType(GetType(FrmMiseAJour).Assembly.GetType("IxroZo.DiversTurboUpdate").GetField("_TimerConnexion", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), Windows.Forms.Timer)
                                        intervalle = minuteur.Interval
                                        minuteur.Interval = 1
                                        ' "A propos" (posted: its window's modal loop runs outside this answer).
                                        maj.BeginInvoke(New MethodInvoker(AddressOf maj.EnSavoirPlus.PerformClick))
                                        Return False
                                    End If
                                    If Not File.Exists(turboUpdateIni) Then Return False
                                    maj.AnnulerTelechargement.PerformClick()
                                    reprendre.Set()
                                    Return True
                                End Function)
                inst.Lancer("/SILENT")
            End Using
            Assert.Equal("Lancement de la mise à jour...", infoBulle)
            Assert.Equal({"Annuler le téléchargement", "A propos"}, menu)
            Assert.Equal("Version " & Installation.Version & vbCrLf & vbCrLf & Installation.Evolutions & vbCrLf, liste)
            Assert.Equal(5 * 60 * 1000, intervalle)
            Assert.False(minuteur.Enabled)
            Assert.True(IsDate(LireFichierINI(turboUpdateIni, "TURBOUPDATE", "DateHeureDernUtilisation")))
            Assert.True(Interruption_Utilisateur)
            Assert.False(FormMiseAjour.TurboUpdateSilent.Visible)
            Assert.Equal("SILENT", Mode)
        End Using
    End Sub

End Class
