' Runs the client end to end inside the test process, or as a separate mono process for the
' licence test. Each test builds an Installation, calls Lancer, and drives every modal window
' through a Repondeur. The answer function returns False to be asked again on the next tick (for
' example while a worker is busy) and True once it has acted. Values seen in the windows are
' captured into locals and asserted after the windows close. The shared helpers Controle,
' Terminer, ControleIntervention and Reception hold the steps common to several tests. Main's
' shared fields, such as Module_Selectionne, are read after Lancer returns.
Imports System.Threading

Public Class TelemaintenanceTests

    ' The window's control by its name.
    Private Shared Function Controle(Of T As Control)(ByVal frm As Form, ByVal nom As String) As T
        ' Nested controls are searched too. A missing name throws on index 0, and because the
        ' throw happens inside an answer, Repondeur records it as its error.
        Return CType(frm.Controls.Find(nom, True)(0), T)
    End Function

    ' The last window of a job (FrmEnvoi, FrmReception) once its worker is done: its end message,
    ' then closed (Terminer would end the process).
    Private Shared Function Terminer(ByVal frm As Form, ByVal travail As ComponentModel.BackgroundWorker, ByRef message As String) As Boolean
        ' Returning False leaves the window unhandled, so Repondeur polls it again every 50 ms
        ' until the worker finishes and the Terminer button shows.
        If travail.IsBusy OrElse Not Controle(Of Button)(frm, "BtnTerminer").Visible Then Return False
        message = Controle(Of Label)(frm, "LblMessageFin").Text
        ' Setting DialogResult ends the modal loop, and Lancer then returns instead of the process
        ' ending.
        frm.DialogResult = DialogResult.OK
        Return True
    End Function

    <Fact>
    Public Sub Accueil_une_reparation_en_cours_propose_de_receptionner_et_A_propos_s_ouvre()
        Dim texteAccueil As String = Nothing, serieAPropos As String = Nothing
        ' These extra [TELEMAINTENANCE] lines describe a pending case, which is what makes the
        ' welcome window preselect Reception, as the assertion inside the answer checks.
        Using inst As New Installation("Statut=En cours de resolution", "DateDernierEnvoi=3/14/2024")
            Using New Repondeur(Function(frm)
                                    If TypeOf frm Is FormAPropos Then
                                        serieAPropos = Controle(Of Label)(frm, "Lblnum_serie").Text
                                        Controle(Of Button)(frm, "BtnAnnuler").PerformClick()
                                        Return True
                                    End If
                                    ' On the first visit the answer returns False through the
                                    ' final line, so the welcome window stays unhandled. Once the
                                    ' About box closes and serieAPropos is set, the next branch
                                    ' takes it to the next step.
                                    If TypeOf frm Is FrmAccueil AndAlso serieAPropos Is Nothing Then
                                        Assert.True(Controle(Of RadioButton)(frm, "RadioReception").Checked)
                                        texteAccueil = Controle(Of Label)(frm, "LblEnvoiEnCours").Text
                                        ' A Posted click: the About box's modal loop runs outside this answer.
                                        frm.BeginInvoke(New MethodInvoker(AddressOf Controle(Of Button)(frm, "Button1").PerformClick))
                                    ElseIf TypeOf frm Is FrmAccueil Then
                                        Controle(Of Button)(frm, "BtnSuivant").PerformClick()
                                        Return True
                                    ElseIf TypeOf frm Is FrmReceptionAvertissement Then
                                        Controle(Of Button)(frm, "BtnAnnuler").PerformClick()
                                        Return True
                                    End If
                                    Return False
                                End Function)
                inst.Lancer()
            End Using
        End Using
        ' The expected date is converted with CStr, so it follows the current culture's date
        ' format.
        Assert.Contains("Date de l'intervention : " & CStr(New Date(2024, 3, 14)), texteAccueil)
        Assert.EndsWith("Statut : En cours de resolution", texteAccueil)
        Assert.Equal(Installation.NumSerie, serieAPropos)
        ' The welcome window's choice stays in Main's shared state even though the warning window
        ' was cancelled.
        Assert.Equal("Reception", Main.Module_Selectionne)
    End Sub

    ' From the welcome window, Envoi, to the check of the open case; the answer shown.
    Private Shared Function ControleIntervention(ByVal inst As Installation, ByRef suivantPossible As Boolean) As String
        ' The results are captured in locals and copied to the ByRef parameter afterwards, because
        ' a VB lambda cannot use a ByRef parameter.
        Dim message As String = Nothing
        Dim possible As Boolean
        Using New Repondeur(Function(frm)
                                If TypeOf frm Is FrmAccueil Then
                                    Controle(Of RadioButton)(frm, "RadioEnvoi").Checked = True
                                    Controle(Of Button)(frm, "BtnSuivant").PerformClick()
                                    Return True
                                End If
                                Dim selection = TryCast(frm, FrmSelectionModule)
                                ' The window is only read after its background check of the case
                                ' has finished, since the message and the Next button are set by
                                ' that check.
                                If selection Is Nothing OrElse selection.bgwSelection.IsBusy Then Return False
                                message = selection.LblMessage.Text
                                possible = selection.BtnSuivant.Enabled
                                ' Cancelling here makes Lancer return without opening FrmEnvoi.
                                selection.BtnAnnuler.PerformClick()
                                Return True
                            End Function)
            inst.Lancer()
        End Using
        suivantPossible = possible
        Return message
    End Function

    <Fact>
    Public Sub Controle_de_l_intervention_une_intervention_est_ouverte_pour_l_envoi()
        Dim suivant As Boolean
        Using inst As New Installation()
            inst.Serveur.OuvrirIntervention(Installation.NumSerie)
            Assert.StartsWith("Une intervention est ouverte pour l'envoi de vos données.", ControleIntervention(inst, suivant))
        End Using
        ' A case is open for this install's serial number, so Next is enabled.
        Assert.True(suivant)
    End Sub

    <Fact>
    Public Sub Controle_de_l_intervention_sans_intervention_l_envoi_reste_ferme()
        ' The flag starts True, so the False assertion proves the helper really wrote it. The case
        ' is opened for another serial number, so none matches this install.
        Dim suivant As Boolean = True
        Using inst As New Installation()
            inst.Serveur.OuvrirIntervention("2000-0002")
            Assert.StartsWith("Aucune intervention n'a été trouvée.", ControleIntervention(inst, suivant))
        End Using
        Assert.False(suivant)
    End Sub

    <Fact>
    Public Sub Envoi_les_bases_compactees_partent_cryptees_et_le_fichier_ini_note_l_envoi()
        Dim message As String = Nothing
        Using inst As New Installation()
            ' AUTRE.accdb sits in DONNEES but must not appear among the archive entries checked
            ' below.
            Installation.CreerBase(Path.Combine(inst.Donnees, "AUTRE.accdb"), "ORIGINALE")
            Dim numero As String = inst.Serveur.OuvrirIntervention(Installation.NumSerie)
            Using New Repondeur(Function(frm)
                                    If TypeOf frm Is FrmAccueil Then
                                        Controle(Of RadioButton)(frm, "RadioEnvoi").Checked = True
                                        Controle(Of Button)(frm, "BtnSuivant").PerformClick()
                                        Return True
                                    End If
                                    Dim selection = TryCast(frm, FrmSelectionModule)
                                    If selection IsNot Nothing Then
                                        If selection.bgwSelection.IsBusy Then Return False
                                        selection.BtnSuivant.PerformClick()
                                        Return True
                                    End If
                                    Dim envoi = TryCast(frm, FrmEnvoi)
                                    Return envoi IsNot Nothing AndAlso Terminer(envoi, envoi.bgwEnvoi, message)
                                End Function, 30)
                inst.Lancer()
            End Using
            Assert.StartsWith("L'envoi des bases est terminé.", message)
            ' Once the upload is done, the server's step for the case moves to ReparationBanque.
            Assert.Equal(Intervention.Etapes.ReparationBanque, inst.Serveur.Etape(numero).Value)

            ' The bank's side: the file kept under the case's number is the encrypted archive.
            Dim zip As String = Path.Combine(inst.Racine, "recu.zip")
            ' The key is built exactly as DeposerBasesReparees builds it, the key start followed
            ' by the case's number, so a successful decryption shows what was encrypted.
            Assert.True(Main.EncryptOrDecryptFile(inst.Serveur.Fichier(numero, ".cry"), zip, Text.Encoding.UTF8.GetBytes(Main.AES_Debut_Cle & numero), Main.AES_IV, Main.CryptoAction.ActionDecrypt))
            Using archive As ZipArchive = ZipFile.OpenRead(zip)
                ' Ordinal order puts uppercase before lowercase: C (67) and S (83) come before b
                ' (98). That is why bpeuro.ini is last.
                Assert.Equal({"Config.XML", "SE_ETEW.accdb", "SE_SOCW.accdb", "bpeuro.ini"}, archive.Entries.Select(Function(e) e.Name).OrderBy(Function(n) n, StringComparer.Ordinal))
                archive.GetEntry("SE_SOCW.accdb").ExtractToFile(Path.Combine(inst.Racine, "SE_SOCW.accdb"))
            End Using
            ' The base is sent unchanged; compacting keeps its ETAT row.
            Assert.Equal("ORIGINALE", Installation.EtatBase(Path.Combine(inst.Racine, "SE_SOCW.accdb")))

            Assert.Equal("En cours de resolution", inst.Telemaintenance("Statut"))
            ' The date is expected as month/day/year with no zero padding, taken from the local
            ' clock.
            Assert.Equal(Date.Now.Month & "/" & Date.Now.Day & "/" & Date.Now.Year, inst.Telemaintenance("DateDernierEnvoi"))
            ' CheminDonnees is written with a trailing backslash after the DONNEES path.
            Assert.Equal(inst.Donnees & "\", inst.Telemaintenance("CheminDonnees"))
            ' Nothing left in the program's Intervention folder.
            Assert.Empty(Directory.GetFileSystemEntries(inst.Intervention))
        End Using
    End Sub

    ' From the welcome window (Reception preselected by the pending case) to the end of the
    ' reception; the end message shown.
    Private Shared Function Reception(ByVal inst As Installation, ByVal messages As List(Of String)) As String
        Dim message As String = Nothing
        Using rep As New Repondeur(Function(frm)
                                      If TypeOf frm Is FrmAccueil OrElse TypeOf frm Is FrmReceptionAvertissement Then
                                          Controle(Of Button)(frm, "BtnSuivant").PerformClick()
                                          Return True
                                      End If
                                      Dim frmReception = TryCast(frm, FrmReception)
                                      Return frmReception IsNot Nothing AndAlso Terminer(frmReception, frmReception.bgwReception, message)
                                  End Function, 30)
            inst.Lancer()
            ' The message-box texts are copied before Dispose, which throws if the Repondeur
            ' recorded an error.
            messages.AddRange(rep.Messages)
        End Using
        Return message
    End Function

    <Fact>
    Public Sub Reception_les_bases_reparees_remplacent_les_bases_et_le_fichier_ini_est_vide()
        Using inst As New Installation("Statut=En cours de resolution", "DateDernierEnvoi=3/14/2024")
            ' The Intervention folder and the CheminDonnees key are prepared the way a previous
            ' send leaves them, before the reception runs.
            Directory.CreateDirectory(inst.Intervention)
            Main.EcrireFichierINI(inst.BpeuroIni, "TELEMAINTENANCE", "CheminDonnees", inst.Donnees & "\")
            Dim numero As String = inst.Serveur.OuvrirIntervention(Installation.NumSerie)
            Dim reparee As String = Path.Combine(inst.Racine, "SE_SOCW.accdb")
            Installation.CreerBase(reparee, "REPAREE")
            ' Only SE_SOCW.accdb is repaired, so SE_ETEW.accdb must stay ORIGINALE after the
            ' reception.
            inst.DeposerBasesReparees(numero, {reparee})

            Dim messages As New List(Of String)
            Assert.StartsWith("L'opération de récupération s'est déroulée correctement.", Reception(inst, messages))
            ' A successful reception shows no message box.
            Assert.Empty(messages)
            Assert.Equal("REPAREE", Installation.EtatBase(Path.Combine(inst.Donnees, "SE_SOCW.accdb")))
            Assert.Equal("ORIGINALE", Installation.EtatBase(Path.Combine(inst.Donnees, "SE_ETEW.accdb")))
            ' Success clears Statut and DateDernierEnvoi, which leaves both keys empty.
            Assert.Equal("", inst.Telemaintenance("Statut"))
            Assert.Equal("", inst.Telemaintenance("DateDernierEnvoi"))
            Assert.Equal(Intervention.Etapes.Terminee, inst.Serveur.Etape(numero).Value)
            Assert.Empty(Directory.GetFiles(inst.Intervention))
        End Using
    End Sub

    <Fact>
    Public Sub Reception_echouee_les_bases_sauvegardees_reviennent()
        Using inst As New Installation("Statut=En cours de resolution", "DateDernierEnvoi=3/14/2024")
            Directory.CreateDirectory(inst.Intervention)
            Main.EcrireFichierINI(inst.BpeuroIni, "TELEMAINTENANCE", "CheminDonnees", inst.Donnees & "\")
            Dim numero As String = inst.Serveur.OuvrirIntervention(Installation.NumSerie)
            ' A repaired SE_SOCW.accdb, then an empty SE_ETEW.accdb, which stops the unpacking.
            Dim reparee As String = Path.Combine(inst.Racine, "SE_SOCW.accdb")
            Installation.CreerBase(reparee, "REPAREE")
            Dim vide As String = Path.Combine(inst.Racine, "SE_ETEW.accdb")
            ' A zero-byte file is not a readable base, which is what makes the unpacking fail
            ' partway.
            File.WriteAllBytes(vide, {})
            inst.DeposerBasesReparees(numero, {reparee, vide})

            Dim messages As New List(Of String)
            Assert.StartsWith("L'opération de récupération a échoué.", Reception(inst, messages))
            ' The failure shows exactly one message box, and Repondeur answered it with OK.
            Assert.Equal({"Les bases receptionnées ne sont pas correctes. Veuillez contacter votre agence Norvalis afin que les bases vous soient renvoyées."}, messages)
            ' Both bases are back to ORIGINALE even though SE_SOCW.accdb came before the failing
            ' entry, so the saved copies were restored.
            Assert.Equal("ORIGINALE", Installation.EtatBase(Path.Combine(inst.Donnees, "SE_SOCW.accdb")))
            Assert.Equal("ORIGINALE", Installation.EtatBase(Path.Combine(inst.Donnees, "SE_ETEW.accdb")))
            Assert.Equal("En cours de resolution", inst.Telemaintenance("Statut"))
            ' After a failure the case stays at BasesReparees and Statut is kept, so the reception
            ' can be tried again.
            Assert.Equal(Intervention.Etapes.BasesReparees, inst.Serveur.Etape(numero).Value)
        End Using
    End Sub

    <Fact>
    Public Sub Sans_abonnement_a_la_telemaintenance_le_programme_refuse_et_se_termine()
        Using inst As New Installation()
            ' TurboMaintenance.exe and what it loads, in the program folder of the install.
            For Each fichier As String In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory)
                Dim nom As String = Path.GetFileName(fichier)
                ' Files already in the install, such as its proxyv2.dll, are kept. Only code and
                ' config files are copied, so the program runs from the install folder and reads
                ' its bpeuro.ini and Config.XML.
                If Not File.Exists(Path.Combine(inst.Programme, nom)) AndAlso {".dll", ".exe", ".so", ".config"}.Contains(Path.GetExtension(nom)) Then File.Copy(fichier, Path.Combine(inst.Programme, nom))
            Next
            ' The snapshot is taken before the program starts, so this process's own windows are
            ' never matched below.
            Dim dejaOuvertes As HashSet(Of IntPtr) = FenetresX11.Fenetres()
            Dim info As New ProcessStartInfo("mono", """" & Path.Combine(inst.Programme, "TurboMaintenance.exe") & """") With {.UseShellExecute = False}
            Using programme As Process = Process.Start(info)
                ' The message box (titled with an empty text) and never the welcome window.
                Dim fermees As Integer = 0
                Dim attente As Date = Now.AddSeconds(15)
                ' The loop stops once a window is closed, after 15 seconds, or when the program
                ' exits by itself.
                While fermees = 0 AndAlso Now < attente AndAlso Not programme.HasExited
                    Thread.Sleep(100)
                    ' Each pass first checks that no welcome window (titled Etape 1/3) has
                    ' appeared, and then tries to close the message box.
                    Assert.Equal(0, FenetresX11.FermerFenetres("TurboMaintenance v2 - Etape 1/3", dejaOuvertes))
                    fermees = FenetresX11.FermerFenetres("", dejaOuvertes)
                End While
                Assert.Equal(1, fermees)
                Assert.True(programme.WaitForExit(10000), "le programme ne s'est pas terminé")
                ' Exit code 0 shows the program ended normally after its refusal.
                Assert.Equal(0, programme.ExitCode)
            End Using
        End Using
    End Sub

End Class
