''' <summary>The start page and the ? menu: the home page data from the update server (the stand-in on 127.0.0.1).</summary>
Public Class AccueilTests

    ''' <summary>The program's RalreRex.ini (the last backup and update, the update server), taken away at the end.</summary>
    Private Shared Sub EcrireRalreRex(ByVal inst As Installation, ByVal ParamArray strLignes As String())
        ' Overwrites any earlier file; Nettoyer removes it after each test.
        File.WriteAllLines(Path.Combine(inst.Programme, "RalreRex.ini"), strLignes)
    End Sub

    ''' <summary>
    ''' File.Delete does not fail on a missing file, so this can run before a test and in every
    ''' Finally block, whatever was written.
    ''' </summary>
    Private Shared Sub Nettoyer(ByVal inst As Installation)
        For Each strFichier As String In {"RalreRex.ini", "accueil.XML", "Liste_MAJ.XML"}
            File.Delete(Path.Combine(inst.Programme, strFichier))
        Next
    End Sub

    <Fact>
    Public Sub PageDeDemarrage_MontreLeResumeEtLaListeDesMisesAJourDuServeur()
        ' The body runs inside SurLeFilDeLInterface, and the Installation, server and files are
        ' disposed of within it.
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' The server's folder lives under the installation root, so it goes away with
                    ' the installation.
                    Dim strDossierServeur As String = Path.Combine(inst.Racine, "ServeurTurboUpdate")
                    Directory.CreateDirectory(strDossierServeur)
                    Using serveur As New ServeurTurboUpdate.Serveur(0, strDossierServeur)
                        serveur.Demarrer()
                        Dim strAccueil As String = Path.Combine(strDossierServeur, "accueil.XML")
                        ' A home page with a count, one update block (its version and changes) and
                        ' one bank message of type message.
                        File.WriteAllText(strAccueil, "<?xml version=""1.0"" encoding=""utf-8""?><ACCUEIL><NB_VALNOTRA>5</NB_VALNOTRA>" &
                            "<TURBOUPDATE><VERSION>2.7.1</VERSION><EVOLUTIONS>Nouveau format de relevé</EVOLUTIONS></TURBOUPDATE>" &
                            "<INFORMATION><MESSAGE>Fermeture exceptionnelle le 24/12</MESSAGE><TYPE_MESSAGE>message</TYPE_MESSAGE></INFORMATION></ACCUEIL>")
                        ' The hashing call runs on the finished file, so it must follow the write;
                        ' any later edit of accueil.XML comes after it.
                        TurboDLL.GestionFichierXML.HashageConfigXML.GestionFichierXMLAjoutHashingXML(strAccueil, "ACCUEIL")
                        ' Gives the last update and last backup and points the program at this
                        ' server through serveur.Adresse.
                        EcrireRalreRex(inst, "[GENERAL]", "NumVersion=27", "DernMiseAJour=11/02/2026", "[SAUVEGARDE]", "DernSauvegarde=12/01/2026",
                                       "[INTERNET]", "ServeurTurboUpdate=" & serveur.Adresse)
                        ' The updates are installed by the user (bpeuro.ini, the general settings).
                        File.WriteAllLines(Path.Combine(inst.Programme, "bpeuro.ini"), {"[GENERAL]", "ActiverMAJAuto=0"})
                        Try
                            ' Set to Nothing, so the assertions see a defined value even if the
                            ' callback never reached the step that fills them.
                            Dim strSauvegarde, strMiseAJour, strMessages, strListe As String
                            strSauvegarde = Nothing : strMiseAJour = Nothing : strMessages = Nothing : strListe = Nothing
                            Dim blnRevenue As Boolean
                            ' The callback is handed each window in turn. Returning False leaves a
                            ' window for a later pass, as it does while the main page is still
                            ' loading.
                            Dim r As Repondeur = inst.Demarrer(
                                Sub(modules) modules.Virement = True,
                                Function(f)
                                    ' Message boxes get OK and the message popup gets Cancel, so
                                    ' neither blocks the start.
                                    If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                                    If TypeOf f Is FormMessagePopup Then f.DialogResult = DialogResult.Cancel : Return True
                                    ' The update list opened from the start page's link arrives
                                    ' here: its text is kept for the version and changes checks,
                                    ' then it is closed.
                                    If TypeOf f Is FormListeMAJ Then strListe = DirectCast(f, FormListeMAJ).rtbListeMAJ.Text : f.Close() : Return True
                                    If TypeOf f IsNot Mainform Then Return False
                                    Dim m As Mainform = DirectCast(f, Mainform)
                                    ' The page is filled once the server's data has come.
                                    If Not m.lciFrame2DemarrageSuiteEntrepriseLienMAJ.ContentVisible Then Return False
                                    strSauvegarde = m.meFrame2DemarrageSauvegarde.Text
                                    strMiseAJour = m.meFrame2DemarrageSuiteEntreprise.Text
                                    strMessages = m.rtbFrame2DemarrageMessagesBanque.Text
                                    ' The user opens the list of the updates, goes to the companies, then back to the start page.
                                    m.hleFrame2DemarrageLienDetailMAJ.ShowBrowser()
                                    m.nbcModulesFrame1.ActiveGroup = m.nbgSOC
                                    m.bbiMainMenuFichiersPageDeDemarrage.PerformClick(m.bbiMainMenuFichiersPageDeDemarrage.Links(0))
                                    ' True only if the menu click brought back both the start
                                    ' group in the panel and the start page, whose name is built
                                    ' from ModulePageDemarrage.ValeurModule.
                                    blnRevenue = m.nbcModulesFrame1.ActiveGroup Is m.nbgDemarrage AndAlso m.knFrame2.SelectedPage.Name = "kpFrame2_" & ListeModule.ModulePageDemarrage.ValeurModule
                                    ' Closing the main window ends the run; the assertions below
                                    ' read only what this callback stored.
                                    m.Close()
                                    Return True
                                End Function)
                            ' The backup line is built from DernSauvegarde in RalreRex.ini.
                            Assert.Contains("Dernière sauvegarde effectuée le : 01/12/2026", strSauvegarde)
                            ' With ActiverMAJAuto=0 in bpeuro.ini, the page asks the user to run
                            ' the update.
                            Assert.Contains("pour mettre à jour le logiciel", strMiseAJour)
                            Assert.Contains("Fermeture exceptionnelle le 24/12", strMessages)
                            ' Version and changes come from the TURBOUPDATE block of the served
                            ' accueil.XML.
                            Assert.Contains("Version 2.7.1", strListe)
                            Assert.Contains("Nouveau format de relevé", strListe)
                            ' The user must be back on the start page after visiting the
                            ' companies.
                            Assert.True(blnRevenue)
                        Finally
                            Nettoyer(inst)
                        End Try
                    End Using
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub PageDeDemarrage_MessagesDeLaBanque_GardentLeursAccents()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Dim strDossierServeur As String = Path.Combine(inst.Racine, "ServeurTurboUpdate")
                    Directory.CreateDirectory(strDossierServeur)
                    Using serveur As New ServeurTurboUpdate.Serveur(0, strDossierServeur)
                        serveur.Demarrer()
                        Dim strAccueil As String = Path.Combine(strDossierServeur, "accueil.XML")
                        ' Two messages, an alerte and a message, both with accented letters. They
                        ' must reach the box unchanged through the file, the hash and the server.
                        File.WriteAllText(strAccueil, "<?xml version=""1.0"" encoding=""utf-8""?><ACCUEIL><NB_VALNOTRA>5</NB_VALNOTRA>" &
                            "<INFORMATION><MESSAGE>Agence Bellecour fermée</MESSAGE><TYPE_MESSAGE>alerte</TYPE_MESSAGE></INFORMATION>" &
                            "<INFORMATION><MESSAGE>Nouveau numéro de téléphone</MESSAGE><TYPE_MESSAGE>message</TYPE_MESSAGE></INFORMATION></ACCUEIL>")
                        TurboDLL.GestionFichierXML.HashageConfigXML.GestionFichierXMLAjoutHashingXML(strAccueil, "ACCUEIL")
                        ' Only the server address is given, so no backup or update dates are read.
                        EcrireRalreRex(inst, "[INTERNET]", "ServeurTurboUpdate=" & serveur.Adresse)
                        Try
                            Dim strMessages As String = Nothing
                            inst.Demarrer(
                                Sub(modules) modules.Virement = True,
                                Function(f)
                                    If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                                    If TypeOf f Is FormMessagePopup Then f.DialogResult = DialogResult.Cancel : Return True
                                    If TypeOf f IsNot Mainform Then Return False
                                    Dim m As Mainform = DirectCast(f, Mainform)
                                    ' The page is filled once the server's data has come.
                                    If m.rtbFrame2DemarrageMessagesBanque.Text = "" Then Return False
                                    strMessages = m.rtbFrame2DemarrageMessagesBanque.Text
                                    m.Close()
                                    Return True
                                End Function)
                            ' Both messages are shown, whatever their type, with their accents
                            ' intact.
                            Assert.Contains("Agence Bellecour fermée", strMessages)
                            Assert.Contains("Nouveau numéro de téléphone", strMessages)
                        Finally
                            Nettoyer(inst)
                        End Try
                    End Using
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub PageDeDemarrage_ServeurArrete_SOuvreSansLaListeDesMisesAJour()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' Removes any accueil.XML or update list left over, so the page has only the
                    ' failed connection to show.
                    Nettoyer(inst)
                    ' No accueil.XML beside the program, and the update server (this machine's, see
                    ' Installation) does not answer.
                    EcrireRalreRex(inst, "[INTERNET]", "ServeurTurboUpdate=http://127.0.0.1:9/")
                    Try
                        Dim strStatut As String = Nothing, strSauvegarde As String = Nothing
                        ' Starts at True, so the False assertion proves the callback really read
                        ' the link's visibility.
                        Dim blnLien As Boolean = True
                        Dim r As Repondeur = inst.Demarrer(
                            Sub(modules) modules.Virement = True,
                            Function(f)
                                If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f IsNot Mainform Then Return False
                                Dim m As Mainform = DirectCast(f, Mainform)
                                ' Compared with the translated caption, so the wait still works
                                ' whatever language Traduire gives; any other caption means the
                                ' connection attempt has finished.
                                If m.bsiStatusBarInformations.Caption = TurboDLL.General.Traduire("Connexion en cours...") Then Return False
                                strStatut = m.bsiStatusBarInformations.Caption
                                strSauvegarde = m.meFrame2DemarrageSauvegarde.Text
                                blnLien = m.lciFrame2DemarrageSuiteEntrepriseLienMAJ.ContentVisible
                                m.Close()
                                Return True
                            End Function)
                        ' The status bar reports the failed fetch, not a connection still in
                        ' progress.
                        Assert.Equal("La récupération des informations de mise à jour a échoué", strStatut)
                        ' With no DernSauvegarde in RalreRex.ini, the page says no backup was
                        ' made.
                        Assert.Equal("Aucune sauvegarde effectuée.", strSauvegarde)
                        ' No server answer, so the update link stays hidden.
                        Assert.False(blnLien)
                    Finally
                        Nettoyer(inst)
                    End Try
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub PageDeDemarrage_DelaiDeSauvegardeEnTexte_MontreLaDerniereSauvegarde()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Nettoyer(inst)
                    ' The backup reminder's delay written in words; the update server does not answer.
                    EcrireRalreRex(inst, "[GENERAL]", "DelaiSauv=30 jours", "[SAUVEGARDE]", "DernSauvegarde=12/01/2026", "[INTERNET]", "ServeurTurboUpdate=http://127.0.0.1:9/")
                    Try
                        Dim strSauvegarde As String = Nothing
                        inst.Demarrer(
                            Sub(modules) modules.Virement = True,
                            Function(f)
                                If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f IsNot Mainform Then Return False
                                Dim m As Mainform = DirectCast(f, Mainform)
                                ' Waits for the failure caption itself, so the backup box is read
                                ' only after the start-up has given up on the server.
                                If m.bsiStatusBarInformations.Caption <> "La récupération des informations de mise à jour a échoué" Then Return False
                                strSauvegarde = m.meFrame2DemarrageSauvegarde.Text
                                m.Close()
                                Return True
                            End Function)
                        ' The last-backup line still shows despite the non-numeric delay.
                        Assert.Equal("Dernière sauvegarde effectuée le : 01/12/2026", strSauvegarde)
                    Finally
                        Nettoyer(inst)
                    End Try
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub MenuAide_ListeDesMisesAJourDuServeur_AProposEtAide()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Dim strDossierServeur As String = Path.Combine(inst.Racine, "ServeurTurboUpdate")
                    ' Two version folders, 27 and 28, each with an Evolutions.txt that the update
                    ' list reads through the server.
                    For Each version As String() In {New String() {"27", "Relevés camt.053"}, New String() {"28", "Virements instantanés"}}
                        Directory.CreateDirectory(Path.Combine(strDossierServeur, version(0)))
                        File.WriteAllText(Path.Combine(strDossierServeur, version(0), "Evolutions.txt"), version(1))
                    Next
                    Using serveur As New ServeurTurboUpdate.Serveur(0, strDossierServeur)
                        serveur.Demarrer()
                        ' The server address without its trailing slash goes into bpeuro.ini under
                        ' [Internet] ServeurWeb.
                        File.WriteAllLines(Path.Combine(inst.Programme, "bpeuro.ini"), {"[Internet]", "ServeurWeb=" & serveur.Adresse.TrimEnd("/"c)})
                        Try
                            Dim strListe As String = Nothing, strSerie As String = Nothing, strVersion As String = Nothing, strAide As String = Nothing
                            Dim r As Repondeur = inst.Demarrer(
                                Sub(modules) modules.Virement = True,
                                Function(f)
                                    If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                                    ' The list is read and closed, and so is the about box below,
                                    ' so each menu click returns to this callback.
                                    If TypeOf f Is FormListeMAJ Then strListe = DirectCast(f, FormListeMAJ).rtbListeMAJ.Text : f.Close() : Return True
                                    If TypeOf f Is FormAPropos Then
                                        strSerie = DirectCast(f, FormAPropos).Lblnum_serie.Text
                                        strVersion = DirectCast(f, FormAPropos).lblVersion.Text
                                        f.Close()
                                        Return True
                                    End If
                                    If TypeOf f IsNot Mainform Then Return False
                                    ' The user opens the list of the updates, the about box, then the help of the companies' screen.
                                    Dim m As Mainform = DirectCast(f, Mainform)
                                    ' Each PerformClick needs one of the item's links; Links(0) is
                                    ' the menu entry.
                                    m.bbiMainMenuAideListeDesMisesAJours.PerformClick(m.bbiMainMenuAideListeDesMisesAJours.Links(0))
                                    m.bbiMainMenuAideAProposDe.PerformClick(m.bbiMainMenuAideAProposDe.Links(0))
                                    ' ? > Aide sends F1 to the window that has the focus, which none has under Xvfb
                                    ' (no window manager): the key comes as the window gets it.
                                    m.nbcModulesFrame1.ActiveGroup = m.nbgSOC
                                    m.bbiMainMenuAideAppelDeLAide.PerformClick(m.bbiMainMenuAideAppelDeLAide.Links(0))
                                    ' OnKeyDown is protected on Control, so reflection calls it to
                                    ' feed F1 straight to the main window.
                                    GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(m, {New KeyEventArgs(Keys.F1)})
                                    ' The keyword HelpProvider1 holds for the main window once the
                                    ' F1 has been handled.
                                    strAide = m.HelpProvider1.GetHelpKeyword(m)
                                    m.Close()
                                    Return True
                                End Function)
                            Assert.Contains("Version 28", strListe)
                            ' The newer version comes first: the index of Version 28 is below that
                            ' of Version 27.
                            Assert.True(strListe.IndexOf("Version 28") < strListe.IndexOf("Version 27"))
                            Assert.Contains("Virements instantanés", strListe)
                            ' The about box shows the serial number the installation is set up
                            ' with.
                            Assert.Equal("SERIE-ESSAI-010", strSerie)
                            ' The companies' topic of the help file, which Mono's Help does not open (nor is the file here).
                            Assert.Equal("Société/Domiciliation.htm", strAide)
                            ' The about box version must equal the ProductVersion in the file
                            ' version info of the assembly holding Mainform.
                            Assert.Equal(Diagnostics.FileVersionInfo.GetVersionInfo(GetType(Mainform).Assembly.Location).ProductVersion, strVersion)
                        Finally
                            Nettoyer(inst)
                        End Try
                    End Using
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub BoutonsDeLaPageDeDemarrage_LancentSauvegardeImportMiseAJour_EtOuvrentLeParametrage()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' Each program of the install is the stand-in that records its start.
                    Dim strJournal As String = Path.Combine(inst.Programme, "Turbo_Teletransmission.log")
                    ' Five levels up from the program folder, then bin: the
                    ' Turbo_Teletransmission.exe that writes Turbo_Teletransmission.log when it
                    ' starts.
                    Dim strEnregistreur As String = Path.Combine(inst.Programme, "..", "..", "..", "..", "..", "bin", "Turbo_Teletransmission.exe")
                    Dim lancements As New List(Of String)
                    Dim blnParametrage As Boolean
                    Try
                        ' One suite start per button. The empty name stands for the settings
                        ' button, which starts no program and must come last, because that pass
                        ' exits the loop.
                        For Each strProgramme As String In {"Turbo_Sauvegarde.exe", "TurboImport.exe", "IxroZo.exe", ""}
                            File.Delete(strJournal)
                            ' Copies the log-writing program under the name the button starts,
                            ' replacing any earlier copy.
                            If strProgramme <> "" Then File.Copy(strEnregistreur, Path.Combine(inst.Programme, strProgramme), True)
                            Dim strBouton As String = strProgramme
                            inst.Demarrer(
                                Sub(modules) modules.Virement = True,
                                Function(f)
                                    ' 6900, 6901, 6902: the suite closes to start the program: Yes.
                                    If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.Yes : Return True
                                    ' The settings window only raises the flag and is closed; no
                                    ' program is expected.
                                    If TypeOf f Is FormParametrage Then blnParametrage = True : f.Close() : Return True
                                    If TypeOf f IsNot Mainform Then Return False
                                    ' The user clicks the start page's button.
                                    Select Case strBouton
                                        Case "Turbo_Sauvegarde.exe" : Toolbar1.bbiBarreDOutilPageDeDemarrageSauvegardeRestauration.Links(0).PerformClick()
                                        Case "TurboImport.exe" : Toolbar1.bbiBarreDOutilPageDeDemarrageImportationExportation.Links(0).PerformClick()
                                        Case "IxroZo.exe" : Toolbar1.bbiBarreDOutilPageDeDemarrageTurboUpdate.Links(0).PerformClick()
                                        Case Else
                                            Toolbar1.bbiBarreDOutilPageDeDemarrageParametrageGeneral.Links(0).PerformClick()
                                            f.Close()
                                    End Select
                                    Return True
                                End Function)
                            ' The settings pass has no log to wait for.
                            If strProgramme = "" Then Exit For
                            ' Polls for up to 20 s, because the program is started after the suite
                            ' has closed. The name is recorded only if the log appeared.
                            Dim fin As DateTime = DateTime.Now.AddSeconds(20)
                            While Not File.Exists(strJournal) AndAlso DateTime.Now < fin
                                Threading.Thread.Sleep(200)
                            End While
                            If File.Exists(strJournal) Then lancements.Add(strProgramme)
                            ' Removes the copy, so the next pass's button can only start its own
                            ' program.
                            File.Delete(Path.Combine(inst.Programme, strProgramme))
                        Next
                    Finally
                        ' Removes the log even when a pass fails.
                        File.Delete(strJournal)
                    End Try
                    ' All three programs started, in button order, and the settings window opened.
                    Assert.Equal({"Turbo_Sauvegarde.exe", "TurboImport.exe", "IxroZo.exe"}, lancements.ToArray())
                    Assert.True(blnParametrage)
                End Using
            End Sub)
    End Sub

End Class
