''' <summary>
''' Tests the backup paths through Installation.Lancer. It covers a manual backup driven from the
''' welcome window, the automatic backup started with the arguments 1 1 and the profile with its
''' rotation of old archives, and the automatic backup with no folder to write into. It also covers
''' the 1 0 arguments that open the backup window alone. Each test answers only the windows it
''' expects, then checks the archive contents, the files left in the backup folders and what the
''' program wrote to RalreRex.ini.
''' </summary>
Public Class SauvegardeTests
    Implements IDisposable

    ''' <summary>
    ''' Not ReadOnly because one test disposes this install and replaces it; Dispose then removes
    ''' whichever install is current.
    ''' </summary>
    Private inst As New Installation()

    Public Sub Dispose() Implements IDisposable.Dispose
        inst.Dispose()
    End Sub

    <Fact>
    Public Sub Sauvegarde_manuelle_zippe_les_bases_les_fichiers_de_conf_et_les_cles_puis_ecrit_SAUVEGARDE()
        ' The expected name ends with today's date in dd-MM-yyyy form, the same as the program
        ' proposes in its backup window.
        Dim strArchive As String = Path.Combine(inst.Sauvegardes, "Sauvegarde Suite Entreprise " & Installation.Aujourdhui & ".zip")
        ' A previous archive of that name is kept as .bak while the new one is made.
        File.WriteAllText(strArchive, "ancienne")
        Dim strFin As String = Nothing
        Dim r As Repondeur = inst.Lancer(Function(f)
                                             If TypeOf f Is FormAccueilJalmeRauve2009 Then
                                                 CType(f, FormAccueilJalmeRauve2009).radSauvegarder.Checked = True
                                                 CType(f, FormAccueilJalmeRauve2009).btnSuivant.PerformClick()
                                             ElseIf TypeOf f Is FormSauvegardeJalmeRauve2009 Then
                                                 Dim fs = CType(f, FormSauvegardeJalmeRauve2009)
                                                 Assert.Equal(inst.Donnees, fs.txtRepertoireDonnees.Text)
                                                 Assert.Equal(inst.Sauvegardes, fs.txtRepertoireSauvegarde.Text)
                                                 fs.btnSuivant.PerformClick()
                                             ElseIf Repondeur.EstMessage(f) Then
                                                 ' Yes answers the message about the existing
                                                 ' archive, the only message the test expects.
                                                 f.DialogResult = DialogResult.Yes
                                             ElseIf TypeOf f Is FormSauvegardeAttenteUtilisateur Then
                                                 Dim fa = CType(f, FormSauvegardeAttenteUtilisateur)
                                                 ' The waiting window is polled until its button
                                                 ' reads Terminé and the worker has stopped. At that
                                                 ' point the old archive's .bak copy must still
                                                 ' exist.
                                                 If fa.btnAnnulerQuitter.Text <> "Terminé" OrElse fa.bgwSauvegarde.IsBusy Then Return False
                                                 Assert.True(File.Exists(Path.ChangeExtension(strArchive, ".bak")))
                                                 strFin = fa.lblEnTete.Text
                                                 fa.btnAnnulerQuitter.PerformClick()
                                             End If
                                             Return True
                                         End Function)

        Assert.Equal({"Le fichier spécifié pour la sauvegarde existe déjà. Voulez-vous continuer ?"}, r.Messages)
        Assert.Equal("La sauvegarde s'est terminée avec succès.", strFin)
        Dim contenu As List(Of String) = Installation.Contenu(strArchive)
        For Each strBase As String In Installation.Bases
            Assert.Contains(strBase & ".accdb", contenu)
        Next
        Assert.Contains("RalreRex.ini", contenu)
        Assert.Contains("Config.XML", contenu)
        Assert.Contains("Keys/" & inst.Cle.Replace("/", "_"), contenu)
        Assert.True(LanceurSauvegarde.VerificationFichierSauvegarde(strArchive))
        ' Once the window is closed, the .bak copy of the old archive is gone.
        Assert.False(File.Exists(Path.ChangeExtension(strArchive, ".bak")))
        Dim ini As New GestionDesFichiersIni.GestionFichierIni(inst.Ini)
        Assert.Equal(inst.Sauvegardes, ini.LireINI("SAUVEGARDE", "CheminSauvegarde"))
        Assert.Equal(Path.GetFileName(strArchive), ini.LireINI("SAUVEGARDE", "NomFichier"))
        ' The stored data folder is compared after Trim, so spaces around the value don't fail the
        ' check.
        Assert.Equal(inst.Donnees, ini.LireINI("SAUVEGARDE", "RepertoireDonnees").Trim())
    End Sub

    <Fact>
    Public Sub Sauvegarde_automatique_du_profil_garde_les_7_plus_recentes()
        ' Nine earlier archives of the profile, one a day, and one of another profile.
        For i As Integer = 1 To 9
            ' Names run from 01-01-2020 to 09-01-2020, and each file's write time is set to its
            ' own day, so names and times give the same order.
            Dim strAncienne As String = Path.Combine(inst.SauvegardesAuto, "Sauvegarde Suite Entreprise _DEFAULT_ 0" & i & "-01-2020.zip")
            File.WriteAllText(strAncienne, "")
            File.SetLastWriteTime(strAncienne, New Date(2020, 1, i))
        Next
        Dim strAutreProfil As String = Path.Combine(inst.SauvegardesAuto, "Sauvegarde Suite Entreprise COMPTA 01-01-2019.zip")
        File.WriteAllText(strAutreProfil, "")
        File.SetLastWriteTime(strAutreProfil, New Date(2019, 1, 1))

        Dim strArchive As String = inst.SauvegardeAuto()

        Assert.True(LanceurSauvegarde.VerificationFichierSauvegarde(strArchive))
        Assert.Contains("SE_ETEW.accdb", Installation.Contenu(strArchive))
        ' Of the nine earlier archives, the two oldest go and 03 to 09 stay. With today's archive
        ' and the other profile's file, nine files remain. The COMPTA archive is kept although it
        ' is older than all of them.
        Assert.False(File.Exists(Path.Combine(inst.SauvegardesAuto, "Sauvegarde Suite Entreprise _DEFAULT_ 01-01-2020.zip")))
        Assert.False(File.Exists(Path.Combine(inst.SauvegardesAuto, "Sauvegarde Suite Entreprise _DEFAULT_ 02-01-2020.zip")))
        Assert.True(File.Exists(Path.Combine(inst.SauvegardesAuto, "Sauvegarde Suite Entreprise _DEFAULT_ 03-01-2020.zip")))
        Assert.True(File.Exists(strAutreProfil))
        Assert.Equal(9, Directory.GetFiles(inst.SauvegardesAuto).Length)
        Assert.Equal("_DEFAULT_", New GestionDesFichiersIni.GestionFichierIni(inst.Ini).LireINI("GENERAL", "Profil"))
    End Sub

    <Fact>
    Public Sub Sauvegarde_automatique_sans_dossier_CheminSauvegardeAuto_ne_fait_rien()
        ' The install made by the field initializer is removed first, so its temporary folder does
        ' not linger. It is replaced by one whose ini names an automatic folder that was never
        ' created.
        inst.Dispose()
        inst = New Installation(blnAvecDossierAuto:=False)
        Dim blnFenetre As Boolean = False
        inst.Lancer(Function(f)
                        ' Any window at all fails the test; Ignore closes it so the run does not
                        ' wait until the time is up.
                        blnFenetre = True
                        f.DialogResult = DialogResult.Ignore
                        Return True
                    End Function, "1", "1", "_DEFAULT_")
        Assert.False(blnFenetre)
        Assert.False(Directory.Exists(inst.SauvegardesAuto))
        ' The automatic folder is not created, and nothing is written to the manual backup folder
        ' either.
        Assert.Empty(Directory.GetFiles(inst.Sauvegardes))
    End Sub

    <Fact>
    Public Sub Arguments_1_0_ouvrent_le_formulaire_de_sauvegarde_seul()
        Dim blnVu As Boolean = False
        inst.Lancer(Function(f)
                        ' The direct cast makes any window other than the backup window throw
                        ' inside the answer, which Lancer rethrows.
                        Dim fs = CType(f, FormSauvegardeJalmeRauve2009)
                        Assert.Equal(inst.Donnees, fs.txtRepertoireDonnees.Text)
                        Assert.Equal(inst.Sauvegardes, fs.txtRepertoireSauvegarde.Text)
                        Assert.Equal("Sauvegarde Suite Entreprise " & Installation.Aujourdhui, fs.txtNomFichierSauvegarde.Text)
                        blnVu = True
                        ' Clicking Suivant records the file name, with .zip added, in
                        ' gstrNomFichierSauvegarde, while the backup folder stays empty.
                        fs.btnSuivant.PerformClick()
                        Return True
                    End Function, "1", "0")
        Assert.True(blnVu)
        Assert.Equal("Sauvegarde Suite Entreprise " & Installation.Aujourdhui & ".zip", LanceurSauvegarde.gstrNomFichierSauvegarde)
        Assert.Empty(Directory.GetFiles(inst.Sauvegardes))
    End Sub

    <Fact>
    Public Sub Arguments_1_0_profil_sans_dossier_des_donnees_ouvrent_le_formulaire_sur_le_dossier_du_programme()
        Dim configuration As CONFIG_SE = CONFIG_SE.getInstance()
        ' Empties the profile's data folder in the shared configuration and writes it back to
        ' Config.XML before the program reads it.
        configuration.PROFILSCollection(0).CHEMINDONNEES = ""
        configuration.Serialize(inst.Config, False)
        Dim strDonnees As String = Nothing
        Dim r As Repondeur = inst.Lancer(Function(f)
                                             If Repondeur.EstMessage(f) Then
                                                 f.DialogResult = DialogResult.OK
                                             Else
                                                 strDonnees = CType(f, FormSauvegardeJalmeRauve2009).txtRepertoireDonnees.Text
                                                 ' Cancel closes the backup window without backing
                                                 ' up, once its data folder text has been read.
                                                 f.DialogResult = DialogResult.Cancel
                                             End If
                                             Return True
                                         End Function, "1", "0")
        Assert.Empty(r.Messages)
        ' With no data folder in the profile, the window proposes the program's folder, and no
        ' message box is shown.
        Assert.Equal(inst.Programme, strDonnees)
    End Sub
End Class
