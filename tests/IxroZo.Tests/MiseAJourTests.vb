' Runs the update program against the Installation's server and checks each stage: the welcome
' window, the server's version and queue pages, the stop at the subscription refusal, and the
' download and install that MettreAJourApresControle reaches past that check. Tests that open
' windows wrap the run in a Repondeur, whose answer function clicks through each window on the
' test thread. Terminer reads the end message once the worker is idle. Several tests set the
' program's module-level globals (ServeurWeb, FormMiseAjour, gListe_Fichier_A_Installer,
' blTelech_donnees) before calling its routines, so those values must be in place first. Demarrer
' starts the program as a separate mono process for the tests that need one.
Imports System.Threading
Imports ServeurTurboUpdate

Public Class MiseAJourTests

    ''' <summary>
    ''' Shortcut to Repondeur.Controle: it searches the whole control tree of the window by name and
    ''' casts the match. An absent name makes the index 0 throw; inside an answer, Repondeur keeps
    ''' that exception and rethrows it when it is disposed.
    ''' </summary>
    Private Shared Function Controle(Of T As Control)(ByVal frm As Form, ByVal nom As String) As T
        Return Repondeur.Controle(Of T)(frm, nom)
    End Function

    ' FrmMiseAJour once its worker is done (Terminer shown): its end message, then Terminer.
    Private Shared Function Terminer(ByVal frm As Form, ByRef message As String) As Boolean
        Dim maj = TryCast(frm, FrmMiseAJour)
        ' Returns False for any other window, while the background receiver is still busy, or
        ' before the cancel button reads Terminer. Repondeur keeps polling every 50 ms until all
        ' three conditions hold.
        If maj Is Nothing OrElse maj.BgwReception.IsBusy OrElse maj.BtnAnnuler.Text <> "Terminer" Then Return False
        message = maj.LblFinMessage.Text
        ' Returning True afterwards puts the window in Repondeur's handled set, so this click
        ' happens only once.
        maj.BtnAnnuler.PerformClick()
        Return True
    End Function

    ''' <summary>
    ''' Compared exactly with the end label, and looked for inside the update log.
    ''' </summary>
    Private Const RefusAbonnement As String = "Vous n'êtes pas habilité à utiliser le module de mise à jour."

    <Fact>
    Public Sub Mise_a_jour_attend_la_fermeture_de_la_Suite_puis_interroge_le_serveur_jusqu_au_controle_de_l_abonnement()
        Using inst As New Installation()
            ' The suite running ("Suite Entreprise", the process the updater looks for).
            Dim suiteExe As String = Path.Combine(inst.Racine, "Suite Entreprise")
            ' Copying /bin/sleep under the name the updater looks for gives a real process with
            ' that name. With argument 30 it lives long enough for the warning box to appear.
            File.Copy("/bin/sleep", suiteExe)
            Dim suite As Process = Process.Start(suiteExe, "30")
            Dim fin As String = Nothing
            Try
                ' The window answer moves past the welcome window and then waits for Terminer. The
                ' message answer kills the running process before returning OK, so the program's
                ' next check finds it gone.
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
                                               ' Waiting for the exit means the process is gone
                                               ' before OK reaches the program, not merely being
                                               ' killed.
                                               suite.WaitForExit()
                                               Return DialogResult.OK
                                           End Function)
                    inst.Lancer()
                    ' Exactly one box text was recorded, so the warning appeared once and the run
                    ' went on after OK.
                    Assert.Equal({Logo.gstrNomProduit & " est en cours d'utilisation." & vbNewLine & "Veuillez fermer l'application " & Logo.gstrNomProduit & " avant de cliquer sur 'OK'"}, rep.Messages)
                End Using
            Finally
                ' Reached if the test failed before the message answer ran, so the 30-second
                ' process is not left behind.
                If Not suite.HasExited Then suite.Kill()
            End Try
            Assert.Equal(RefusAbonnement, fin)
            ' The proxy's test of the server, the global version, the download server; no list.
            Assert.Equal({"/", "/version.php", "/file_attente.php"}, inst.Pages)
            ' Month, day and year without zero padding: month 3, day 7 gives "3/7/" followed by
            ' the year.
            Assert.Equal(Date.Now.Month & "/" & Date.Now.Day & "/" & Date.Now.Year, inst.Ini("GENERAL", "DernMiseAJour"))
            ' The cache folder is created even though this run downloads nothing.
            Assert.True(Directory.Exists(inst.Cache))
            Assert.Contains(RefusAbonnement, inst.Texte("logTurboUpdate.txt"))
        End Using
    End Sub

    <Fact>
    Public Sub Mise_a_jour_derriere_le_controle_telecharge_les_fichiers_plus_recents_et_les_installe_selon_leur_type()
        Using inst As New Installation()
            ' Every installed file gets this old write time, so a server date is newer unless it
            ' is set earlier, as Lisezmoi's is below.
            Dim ancienne As New Date(2020, 1, 1)
            File.WriteAllText(Path.Combine(inst.Programme, "Aide.txt"), "aide 1")
            File.WriteAllText(Path.Combine(inst.Programme, "Gamme_Entreprise.chm"), "gamme 1")
            File.WriteAllText(Path.Combine(inst.Programme, "Lisezmoi.txt"), "a jour")
            For Each f As String In {"Aide.txt", "Gamme_Entreprise.chm", "Lisezmoi.txt"}
                File.SetLastWriteTime(Path.Combine(inst.Programme, f), ancienne)
            Next
            inst.AjouterFichier("Aide.txt", "", New Date(2024, 6, 1), "Fichier", "Aide.txt.maj", "aide 2")
            inst.AjouterFichier("Gamme_Entreprise.chm", "", New Date(2024, 6, 1), "Gamme_Entreprise", "Gamme_Entreprise.chm", "gamme 2")
            ' The three types ("Fichier", "Gamme_Entreprise", "Module_MiseAjour2") select three
            ' different install paths, which the assertions below check one by one.
            inst.AjouterFichier("IxroZo.exe", "9.0.0.0", New Date(2024, 6, 1), "Module_MiseAjour2", "IxroZo.exe", "nouvelle mise a jour")
            ' Not newer than the installed file: not downloaded.
            inst.AjouterFichier("Lisezmoi.txt", "", New Date(2019, 6, 1), "Fichier", "Lisezmoi.txt.maj", "jamais")

            ' The log is passed as the failure message, so a failed run shows what the updater
            ' wrote.
            Assert.True(inst.MettreAJourApresControle(), inst.Texte("logTurboUpdate.txt"))

            ' Sorted ordinally so the order is the same everywhere. Each downloaded file leaves
            ' its zip; the help file also leaves its previous copy as .old, and the exe stays
            ' unpacked in the cache. Aide.txt and the new help file appear only as zips, which
            ' shows they were moved out of the cache.
            Assert.Equal({"Aide.txt.zip", "Gamme_Entreprise.chm.old", "Gamme_Entreprise.chm.zip", "IxroZo.exe", "IxroZo.exe.zip"},
                         Directory.GetFiles(inst.Cache).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n, StringComparer.Ordinal))
            Assert.Equal("aide 2", inst.Texte("Aide.txt"))
            Assert.Equal("gamme 2", inst.Texte("Gamme_Entreprise.chm"))
            ' The replaced help file is kept as .old under TurboUpdate/<version> in the program
            ' folder.
            Assert.Equal("gamme 1", inst.Texte("TurboUpdate", Installation.Version, "Gamme_Entreprise.chm.old"))
            Assert.Equal("a jour", inst.Texte("Lisezmoi.txt"))
            ' The updater's own update module, written beside it; it runs when the install ends.
            Assert.True(FlagMAJonQuit)
            Using module2009 As New MemoryStream()
                ' The embedded resource is compared byte for byte with the file written into the
                ' program folder.
                GetType(FrmMiseAJour).Assembly.GetManifestResourceStream("MiseAJour.MAJTurboMAJ2009.exe").CopyTo(module2009)
                Assert.Equal(module2009.ToArray(), File.ReadAllBytes(Path.Combine(inst.Programme, "MAJTurboMAJ2009.exe")))
            End Using
            ' Lisezmoi's zip was never requested, because its server date is older than the
            ' installed file's.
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
                                    ' The answer works in three phases. While liste is Nothing, it
                                    ' inspects the icon and opens "A propos". The FormEnSavoirPlus
                                    ' branch above then fills liste. After that it waits for the
                                    ' ini and cancels.
                                    If liste Is Nothing Then
                                        Assert.True(maj.TurboUpdateSilent.Visible)
                                        infoBulle = maj.TurboUpdateSilent.Text
                                        menu = maj.TurboUpdateSilent.ContextMenu.MenuItems.Cast(Of MenuItem).Select(Function(m) m.Text).ToArray()
                                        ' The connection timer: every 5 minutes, TurboUpdate.ini says when it last ran.
                                        minuteur = CType(GetType(FrmMiseAJour).Assembly.GetType("IxroZo.DiversTurboUpdate").GetField("_TimerConnexion", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), Windows.Forms.Timer)
                                        intervalle = minuteur.Interval
                                        ' The original interval is saved first; an interval of 1
                                        ' makes the timer fire almost at once, so TurboUpdate.ini
                                        ' is written without waiting 5 minutes.
                                        minuteur.Interval = 1
                                        ' "A propos" (posted: its window's modal loop runs outside this answer).
                                        maj.BeginInvoke(New MethodInvoker(AddressOf maj.EnSavoirPlus.PerformClick))
                                        ' False leaves the form unhandled, so later ticks come
                                        ' back to it for the next phases.
                                        Return False
                                    End If
                                    ' Cancelling waits until the connection timer has written
                                    ' TurboUpdate.ini.
                                    If Not File.Exists(turboUpdateIni) Then Return False
                                    ' Cancelling before releasing the server means the version
                                    ' answer arrives only after the cancellation.
                                    maj.AnnulerTelechargement.PerformClick()
                                    reprendre.Set()
                                    Return True
                                End Function)
                inst.Lancer("/SILENT")
            End Using
            Assert.Equal("Lancement de la mise à jour...", infoBulle)
            Assert.Equal({"Annuler le téléchargement", "A propos"}, menu)
            Assert.Equal("Version " & Installation.Version & vbCrLf & vbCrLf & Installation.Evolutions & vbCrLf, liste)
            ' 5 minutes in milliseconds: 300000.
            Assert.Equal(5 * 60 * 1000, intervalle)
            Assert.False(minuteur.Enabled)
            Assert.True(IsDate(LireFichierINI(turboUpdateIni, "TURBOUPDATE", "DateHeureDernUtilisation")))
            ' Set by the cancel menu item; the icon is hidden and Mode stays "SILENT" afterwards.
            Assert.True(Interruption_Utilisateur)
            Assert.False(FormMiseAjour.TurboUpdateSilent.Visible)
            Assert.Equal("SILENT", Mode)
        End Using
    End Sub

    ' The state of the server's queue as the background download reads it (Etat_file_Attente).
    Private Shared Function EtatFileAttente() As DiversTurboUpdate.Cls_Etat_File_Attente
        ' Calls the private instance method through reflection on the global FormMiseAjour, so
        ' that global must be set before the call, as the queue test does.
        Return CType(GetType(FrmMiseAJour).GetMethod("Etat_file_Attente", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(FormMiseAjour, Nothing), DiversTurboUpdate.Cls_Etat_File_Attente)
    End Function

    <Fact>
    Public Sub File_d_attente_attendre_sa_place_la_prendre_ou_s_arreter_a_la_demande_du_serveur()
        Using inst As New Installation()
            ' The globals the method reads are set first: the server address, the serial number
            ' and the form instance.
            ServeurWeb = inst.Serveur.Adresse
            Numero_Serie = Installation.NumSerie
            FormMiseAjour = New FrmMiseAJour
            ' The server's wait time of 250 comes back unchanged as Temps_Attente.
            inst.Serveur.TempsAttente = 250
            ' Another customer is downloading.
            inst.Serveur.Attente.Demander("2000-0002")
            Dim etat = EtatFileAttente()
            Assert.False(etat.blnOK)
            Assert.Equal("ATTENTE", etat.strTextEtat)
            Assert.Equal(250L, etat.Temps_Attente)
            Assert.Equal("Position dans la file d'attente : 1", etat.strTextTooltip)
            ' Its download is over: the place is this one's.
            inst.Serveur.Attente.Terminer("2000-0002")
            etat = EtatFileAttente()
            Assert.True(etat.blnOK)
            Assert.Equal(inst.Serveur.Adresse & Installation.Version & "/", ServeurWebTelechargement)
            ' The server stops the updates.
            inst.Serveur.Arret = True
            etat = EtatFileAttente()
            Assert.False(etat.blnOK)
            Assert.Equal("ARRET", etat.strTextEtat)
        End Using
    End Sub

    <Fact>
    Public Sub Donnees_seules_TELECH_DONNEES_telecharge_les_bases_et_INSTALL_DONNEES_les_installe()
        Using inst As New Installation()
            inst.AjouterFichier("SE_BPEURO.accdb", "", New Date(2024, 6, 1), "Gamme_Entreprise", "SE_BPEURO.accdb", "base 2")
            inst.AjouterFichier("Aide.txt", "", New Date(2024, 6, 1), "Fichier", "Aide.txt.maj", "aide 2")
            ' 010 starts the download of the data in the background when the list holds newer bases.
            Dim icone As Boolean = True
            Using New Repondeur(Function(frm)
                                    Dim maj = TryCast(frm, FrmMiseAJour)
                                    If maj IsNot Nothing Then icone = maj.TurboUpdateSilent.Visible
                                    ' Any FrmMiseAJour is marked handled at once; other windows
                                    ' are left as they are.
                                    Return maj IsNot Nothing
                                End Function)
                inst.Lancer("/TELECH_DONNEES")
            End Using
            Assert.False(icone)
            Assert.Equal("SILENT", Mode)
            Assert.Contains(RefusAbonnement, inst.Texte("logTurboUpdate.txt"))
            ' From behind the check: the bases only are downloaded, and not installed.
            Assert.True(inst.MettreAJourApresControle())
            Assert.Equal({"SE_BPEURO.accdb", "SE_BPEURO.accdb.zip"}, Directory.GetFiles(inst.Cache).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n, StringComparer.Ordinal))
            Assert.False(File.Exists(Path.Combine(inst.Programme, "SE_BPEURO.accdb")))

            ' At the next start of the suite, the install of the data (a new process: no download of data).
            blTelech_donnees = False
            ' Cleared so the DoesNotContain check below sees only this run's requests.
            inst.Pages.Clear()
            inst.Lancer("/INSTALL_DONNEES")
            Assert.True(blInstall_donnees)
            ' Installing data leaves Mode empty, unlike the silent data download.
            Assert.Equal("", Mode)
            Assert.True(inst.MettreAJourApresControle())
            ' The base already in the cache is not downloaded again.
            Assert.DoesNotContain("/" & Installation.Version & "/SE_BPEURO.accdb.zip", inst.Pages)
            Assert.Equal("base 2", inst.Texte("SE_BPEURO.accdb"))
            ' The help file on the list is not installed in data mode.
            Assert.False(File.Exists(Path.Combine(inst.Programme, "Aide.txt")))
        End Using
    End Sub

    <Fact>
    Public Sub En_savoir_plus_liste_les_evolutions_de_chaque_version_de_accueil_XML()
        Using inst As New Installation()
            ' Three entries: the one with an empty version and empty changes must be skipped, and
            ' the others kept in file order (9001 before 9000).
            File.WriteAllText(Path.Combine(inst.Programme, "accueil.XML"),
                "<?xml version=""1.0"" encoding=""utf-8""?><ACCUEIL>" &
                "<TURBOUPDATE><VERSION>9001</VERSION><EVOLUTIONS>Virements instantanés</EVOLUTIONS></TURBOUPDATE>" &
                "<TURBOUPDATE><VERSION></VERSION><EVOLUTIONS></EVOLUTIONS></TURBOUPDATE>" &
                "<TURBOUPDATE><VERSION>9000</VERSION><EVOLUTIONS>Relevés camt.053</EVOLUTIONS></TURBOUPDATE></ACCUEIL>")
            Dim liste As String = Nothing, fin As String = Nothing
            Using New Repondeur(Function(frm)
                                    If TypeOf frm Is FormEnSavoirPlus Then
                                        liste = Controle(Of RichTextBox)(frm, "rtbListeMAJ").Text
                                        Controle(Of Button)(frm, "BtnAnnuler").PerformClick()
                                        Return True
                                    End If
                                    Dim accueil = TryCast(frm, FrmAccueil)
                                    ' On the first visit the link is clicked; once liste is
                                    ' filled, the next visit moves on with Suivant.
                                    If accueil IsNot Nothing AndAlso liste Is Nothing Then
                                        ' "En savoir plus sur les mises à jour..." (posted: its window's modal loop runs outside this answer).
                                        Dim lien As LinkLabel = accueil.LienEnSavoirPlus
                                        ' OnLinkClicked is protected, so it is invoked through
                                        ' reflection with the first link, raising LinkClicked as a
                                        ' user's click would.
                                        accueil.BeginInvoke(New MethodInvoker(Sub() GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lien, {New LinkLabelLinkClickedEventArgs(lien.Links(0))})))
                                        Return False
                                    ElseIf accueil IsNot Nothing Then
                                        accueil.BtnSuivant.PerformClick()
                                        Return True
                                    End If
                                    Return Terminer(frm, fin)
                                End Function)
                inst.Lancer()
            End Using
            Assert.Equal("Version 9001" & vbCrLf & vbCrLf & "Virements instantanés" & vbCrLf & "Version 9000" & vbCrLf & vbCrLf & "Relevés camt.053" & vbCrLf, liste)
            Assert.Equal(RefusAbonnement, fin)
        End Using
    End Sub

    <Fact>
    Public Sub Parametres_Internet_la_fenetre_du_proxy_teste_la_connexion_et_enregistre_le_parametrage()
        Using inst As New Installation()
            Dim fin As String = Nothing
            Using rep As New Repondeur(Function(frm)
                                           ' Matched by full type name, with no typed reference to
                                           ' the window's class.
                                           If frm.GetType().FullName = "Proxy.FrmParamInternet" Then
                                               Dim test = Controle(Of Button)(frm, "BtnTestConnexion")
                                               ' No recorded message means the connection test has
                                               ' not run yet.
                                               If rep.Messages.Count = 0 Then
                                                   ' The test button is only clicked once the window
                                                   ' has enabled it.
                                                   If Not test.Enabled Then Return False
                                                   Controle(Of DevExpress.XtraEditors.CheckEdit)(frm, "RadioConnexionDirecte").Checked = True
                                                   ' (posted: the result's message box runs its loop outside this answer)
                                                   frm.BeginInvoke(New MethodInvoker(AddressOf test.PerformClick))
                                                   Return False
                                               End If
                                               ' After the result box has been answered (OK by
                                               ' default), the answer waits for the button to be
                                               ' enabled again, then validates.
                                               If Not test.Enabled Then Return False
                                               Controle(Of Button)(frm, "BtnValider").PerformClick()
                                               Return True
                                           End If
                                           Dim accueil = TryCast(frm, FrmAccueil)
                                           ' On the first visit the parameters window is opened;
                                           ' once a message has been recorded, the test moves on
                                           ' with Suivant.
                                           If accueil IsNot Nothing AndAlso rep.Messages.Count = 0 Then
                                               accueil.BeginInvoke(New MethodInvoker(AddressOf accueil.BtnParamInternet.PerformClick))
                                               Return False
                                           ElseIf accueil IsNot Nothing Then
                                               accueil.BtnSuivant.PerformClick()
                                               Return True
                                           End If
                                           Return Terminer(frm, fin)
                                       End Function)
                inst.Lancer()
                ' One box only: the successful result of the connection test.
                Assert.Equal({"La connexion a réussi"}, rep.Messages)
            End Using
            ' The direct connection chosen in the window was saved under INTERNET.
            Assert.Equal("Connexion_Directe", inst.Ini("INTERNET", "Type_Proxy"))
            Assert.Equal(RefusAbonnement, fin)
        End Using
    End Sub

    <Fact>
    Public Sub Controle_des_versions_un_fichier_en_9_5_0_est_plus_ancien_que_la_10_0_0_0()
        Using inst As New Installation()
            ' A file of version 9.5.0 (this test assembly).
            File.Copy(GetType(MiseAJourTests).Assembly.Location, Path.Combine(inst.Programme, "Module.dll"))
            Assert.True(ControleMAJ("Module.dll", "10.0.0.0", New Date(2000, 1, 1)))
            ' An equal version is not an update, even with a later date.
            Assert.False(ControleMAJ("Module.dll", "9.5.0", New Date(2030, 1, 1)))
        End Using
    End Sub

    <Fact>
    Public Sub Installation_un_fichier_Regsvr_n_arrete_pas_l_installation_des_suivants()
        Using inst As New Installation()
            ' The globals the install routine reads are set by hand: the version, the form, and
            ' the list of files to install.
            gVersion_Globale = Installation.Version
            Directory.CreateDirectory(inst.Cache)
            File.WriteAllText(Path.Combine(inst.Cache, "Composant.ocx"), "ocx 2")
            File.WriteAllText(Path.Combine(inst.Cache, "Gamme_Entreprise.chm"), "gamme 2")
            FormMiseAjour = New FrmMiseAJour
            gListe_Fichier_A_Installer = New List(Of DiversTurboUpdate.Cls_Fichier_A_Mettre_A_Jour) From {
                New DiversTurboUpdate.Cls_Fichier_A_Mettre_A_Jour("Composant.ocx", "Regsvr"),
                New DiversTurboUpdate.Cls_Fichier_A_Mettre_A_Jour("Gamme_Entreprise.chm", "Gamme_Entreprise")}
            Assert.True(Installation_Mise_A_Jour())
            Assert.Equal("ocx 2", inst.Texte("Composant.ocx"))
            Assert.Equal("gamme 2", inst.Texte("Gamme_Entreprise.chm"))
        End Using
    End Sub

    ' IxroZo.exe and what it loads, in the program folder of the install; started as 010 starts it.
    Private Shared Function Demarrer(ByVal inst As Installation, ByVal Argument As String) As Process
        ' Copies the program and the libraries it loads from the test folder, skipping names the
        ' install already holds.
        For Each fichier As String In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory)
            Dim nom As String = Path.GetFileName(fichier)
            If Not File.Exists(Path.Combine(inst.Programme, nom)) AndAlso {".dll", ".exe", ".so", ".config"}.Contains(Path.GetExtension(nom)) Then File.Copy(fichier, Path.Combine(inst.Programme, nom))
        Next
        ' The path is quoted so spaces in the temporary folder survive, and the program runs from
        ' its own folder.
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(inst.Programme, "IxroZo.exe") & """ " & Argument) With {.UseShellExecute = False, .WorkingDirectory = inst.Programme}
        Return Process.Start(info)
    End Function

    <Fact>
    Public Sub Lancee_par_la_Suite_en_tache_de_fond_la_mise_a_jour_s_arrete_au_controle_de_l_abonnement()
        Using inst As New Installation()
            Using programme As Process = Demarrer(inst, "/SILENT")
                ' The process is given 20 seconds and must end with code 0.
                Assert.True(programme.WaitForExit(20000), "le programme ne s'est pas terminé")
                Assert.Equal(0, programme.ExitCode)
            End Using
            ' The same pages as the in-process run, in the same order.
            Assert.Equal({"/", "/version.php", "/file_attente.php"}, inst.Pages)
            Assert.EndsWith(RefusAbonnement, inst.Texte("logTurboUpdate.txt").TrimEnd())
        End Using
    End Sub

    <Fact>
    Public Sub Une_seule_mise_a_jour_a_la_fois_la_seconde_se_termine_sans_rien_faire()
        Using inst As New Installation()
            ' A first update running (its single-instance name held).
            Using New ClsGestionProcessus("{TurboUpdate - GarbeRo}")
                Using programme As Process = Demarrer(inst, "/SILENT")
                    Assert.True(programme.WaitForExit(20000), "le programme ne s'est pas terminé")
                    Assert.Equal(0, programme.ExitCode)
                End Using
            End Using
            Assert.Empty(inst.Pages)
            Assert.False(File.Exists(Path.Combine(inst.Programme, "logTurboUpdate.txt")))
        End Using
    End Sub

    <Fact>
    Public Sub Telechargement_un_fichier_absent_du_serveur_echoue_sans_garder_le_fichier_du_cache_ouvert()
        Using inst As New Installation()
            inst.AjouterFichier("Aide.txt", "", New Date(2024, 6, 1), "Fichier", "Aide.txt.maj", "aide 2")
            ' Removing the zip from the server's folder makes the request for it fail.
            File.Delete(Path.Combine(inst.MisesAJour, Installation.Version, "Aide.txt.zip"))
            IniFile = Application.StartupPath & "\bpeuro.ini"
            ' The server address is read from the ini, and the calls then follow the program's
            ' order: global version, download server, then the file.
            ServeurWeb = LireFichierINI(IniFile, "INTERNET", "ServeurTurboUpdate", "")
            FormMiseAjour = New FrmMiseAJour
            Assert.True(Get_NumeroVersionGlobale())
            Directory.CreateDirectory(inst.Cache)
            Assert.True(Get_ServeurTelechargement(""))
            Assert.False(Get_Fichier_A_Jour(ServeurWebTelechargement, "Aide.txt"))
            ' The failed download released the file it had begun in the cache.
            File.Open(Path.Combine(inst.Cache, "Aide.txt.zip"), FileMode.Open, FileAccess.ReadWrite, FileShare.None).Close()
        End Using
    End Sub

End Class
