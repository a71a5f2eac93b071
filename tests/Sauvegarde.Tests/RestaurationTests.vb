''' <summary>
''' Tests the restore paths of the program against a fresh Installation. The constructor makes an
''' automatic backup, then alters a database and the ini, so each test can tell whether the
''' backed-up state came back. Each test drives the windows through Installation.Lancer with an
''' answer function. That function picks restore on the welcome window, fills the next window, and
''' polls the waiting window through Terminer, which stores the final header text in strFin.
''' Assertions then compare strFin, file contents, the ini and the absence of .BAK files.
''' </summary>
Public Class RestaurationTests
    Implements IDisposable

    Private ReadOnly inst As New Installation()
    ''' <summary>
    ''' The dated zip in the automatic backup folder returned by SauvegardeAuto; the restore tests
    ''' and the validity test read it back.
    ''' </summary>
    Private ReadOnly strArchive As String
    ''' <summary>
    ''' Set only by Terminer; it stays Nothing if the waiting window is never finished, and the
    ''' string assertions then fail.
    ''' </summary>
    Private strFin As String

    ''' <summary>
    ''' An automatic backup of the data, then changes made after it: a database rewritten and a
    ''' key added to RalreRex.ini.
    ''' </summary>
    Public Sub New()
        ' The backup is taken before the changes below. Its SE_SOCW.accdb therefore holds the text
        ' "SE_SOCW" written by Installation, and its RalreRex.ini has no [ESSAI] section.
        strArchive = inst.SauvegardeAuto()
        File.WriteAllText(Path.Combine(inst.Donnees, "SE_SOCW.accdb"), "modifiée")
        File.AppendAllText(inst.Ini, "[ESSAI]" & vbCrLf & "ApresSauvegarde=1" & vbCrLf)
        ' The backup run filled the program's shared list of expected files; clearing it lets the
        ' next start of the program fill it afresh.
        LanceurSauvegarde.ListeFichiersNormalementPresentDansLaSauvegarde.Clear()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        inst.Dispose()
    End Sub

    ''' <summary>The welcome window: restore, from a restore point or by hand.</summary>
    Private Shared Sub ChoisirRestauration(ByVal f As FormAccueilJalmeRauve2009, ByVal blnPointDeRestauration As Boolean)
        f.radRestaurer.Checked = True
        ' radRestaurer is checked before the restore kind, then Suivant moves on to the window of
        ' that kind.
        If blnPointDeRestauration Then f.radPointRestauration.Checked = True Else f.radManuelle.Checked = True
        f.btnSuivant.PerformClick()
    End Sub

    ''' <summary>The waiting window: once the restore has ended (its worker too), its outcome is kept and the button closes it.</summary>
    Private Function Terminer(ByVal f As FormRestaurationAttenteUtilisateur) As Boolean
        ' Returning False keeps the window polled at each tick until the button reads Terminé, is
        ' enabled and the worker has stopped. This way the header read below is the final one.
        If f.btnAction.Text <> "Terminé" OrElse Not f.btnAction.Enabled OrElse f.bgwRestauration.IsBusy Then Return False
        strFin = f.lblEnTete.Text
        f.btnAction.PerformClick()
        Return True
    End Function

    Private Function RestaurationManuelle(ByVal strFichier As String) As Repondeur
        Return inst.Lancer(Function(f)
                               If TypeOf f Is FormAccueilJalmeRauve2009 Then
                                   ChoisirRestauration(CType(f, FormAccueilJalmeRauve2009), False)
                               ElseIf TypeOf f Is FormRestaurationManuelleJalmeRauve2009 Then
                                   Dim fm = CType(f, FormRestaurationManuelleJalmeRauve2009)
                                   ' The manual restore window must propose the profile's data
                                   ' folder, the one Installation wrote into Config.XML.
                                   Assert.Equal(inst.Donnees, fm.txtRepertoireDonnees.Text)
                                   fm.txtFichierSauvegarde.Text = strFichier
                                   fm.btnSuivant.PerformClick()
                               ElseIf TypeOf f Is FormRestaurationAttenteUtilisateur Then
                                   Return Terminer(CType(f, FormRestaurationAttenteUtilisateur))
                               End If
                               ' Any other window, message boxes included, is marked handled
                               ' without being given a result. It then stays open until the
                               ' Repondeur's time runs out, and Lancer throws the timeout.
                               Return True
                           End Function)
    End Function

    <Fact>
    Public Sub Restauration_depuis_un_point_de_restauration_remet_les_bases_et_les_fichiers_de_conf()
        Dim r As Repondeur = inst.Lancer(Function(f)
                                             If TypeOf f Is FormAccueilJalmeRauve2009 Then
                                                 ChoisirRestauration(CType(f, FormAccueilJalmeRauve2009), True)
                                             ElseIf TypeOf f Is FormRestaurationPointDeRestauration Then
                                                 Dim fp = CType(f, FormRestaurationPointDeRestauration)
                                                 ' Single() fails unless exactly one restore point is
                                                 ' listed, the one made by the constructor's backup.
                                                 Dim ligne As DataRow = fp.DataTablePointDeRestauration.Rows.Cast(Of DataRow).Single()
                                                 Assert.Equal(strArchive, ligne("CHEMIN_SAUVEGARDE"))
                                                 Assert.Equal("_DEFAULT_", ligne("PROFIL"))
                                                 Assert.Equal(inst.Donnees, ligne("DESTINATION"))
                                                 Assert.True(CBool(ligne("SAUVEGARDE_VALIDE")))
                                                 fp.btnSuivant.PerformClick()
                                             ElseIf Repondeur.EstMessage(f) Then
                                                 ' Yes answers the confirmation message; the test
                                                 ' later checks it was the only message met.
                                                 f.DialogResult = DialogResult.Yes
                                             ElseIf TypeOf f Is FormRestaurationAttenteUtilisateur Then
                                                 Return Terminer(CType(f, FormRestaurationAttenteUtilisateur))
                                             End If
                                             Return True
                                         End Function)

        Assert.Equal({"Le point de restauration sélectionné va être restauré. Voulez-vous continuer ?"}, r.Messages)
        Assert.Equal("La restauration s'est terminée avec succès.", strFin)
        ' The restored base carries the install-time text instead of "modifiée", and the ini loses
        ' the key added after the backup.
        Assert.Equal("SE_SOCW", File.ReadAllText(Path.Combine(inst.Donnees, "SE_SOCW.accdb")))
        Assert.DoesNotContain("ApresSauvegarde", File.ReadAllText(inst.Ini))
        Assert.True(File.Exists(inst.Config))
        ' No .BAK copy of data or program files may remain once the restore has succeeded.
        Assert.Empty(inst.FichiersBAK())
    End Sub

    <Fact>
    Public Sub Restauration_manuelle_d_une_archive_choisie()
        RestaurationManuelle(strArchive)

        Assert.Equal("La restauration s'est terminée avec succès.", strFin)
        Assert.Equal("SE_SOCW", File.ReadAllText(Path.Combine(inst.Donnees, "SE_SOCW.accdb")))
        Assert.DoesNotContain("ApresSauvegarde", File.ReadAllText(inst.Ini))
        Assert.Empty(inst.FichiersBAK())
    End Sub

    <Fact>
    Public Sub Cle_du_profil_nommee_par_un_chemin_Linux_sauvegardee_dans_Keys_puis_restauree()
        ' The profile's key named with a Linux path, then a new backup.
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_ETEW.accdb"))
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                ' The key path is stored here with forward slashes, whereas Installation turns
                ' them into backslashes; the new backup must still find the key.
                cmd.CommandText = "UPDATE PROFILS SET CONFIG_CERT_AUTH = ?, CONFIG_CERT_ENCR = ?"
                cmd.Parameters.AddWithValue("@AUTH", "PKCS12;" & inst.Cle)
                cmd.Parameters.AddWithValue("@ENCR", "PKCS12;" & inst.Cle)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        ' The new backup overwrites strArchive, the automatic archive name depending only on the
        ' profile and today's date.
        inst.SauvegardeAuto()
        LanceurSauvegarde.ListeFichiersNormalementPresentDansLaSauvegarde.Clear()
        ' In the archive the key sits under Keys/ with every slash of its full path made an
        ' underscore. For example, /tmp/sauv009_x/Keys/banque.p12 becomes
        ' Keys/_tmp_sauv009_x_Keys_banque.p12.
        Dim strCle As String = inst.Cle.Replace("/", "_")
        Assert.Contains("Keys/" & strCle, Installation.Contenu(strArchive))

        RestaurationManuelle(strArchive)

        ' The restore puts the archive's files other than the bases beside the program.
        Assert.Equal("La restauration s'est terminée avec succès.", strFin)
        ' The restored key lands in the program's folder under that flattened name, holding the
        ' four bytes Installation wrote.
        Assert.Equal({1, 2, 3, 4}, File.ReadAllBytes(Path.Combine(inst.Programme, strCle)))
    End Sub

    <Fact>
    Public Sub Echec_de_la_decompression_remet_les_fichiers_BAK()
        ' SE_TSS.accdb can't be written back: a folder stands at its place.
        File.Delete(Path.Combine(inst.Donnees, "SE_TSS.accdb"))
        ' With this directory in place, the test expects a failed restore that leaves the altered
        ' base and ini as they were, with no .BAK files left behind.
        Directory.CreateDirectory(Path.Combine(inst.Donnees, "SE_TSS.accdb"))

        ' A window touched from the restore's worker thread throws, as under a debugger.
        Control.CheckForIllegalCrossThreadCalls = True
        ' The flag is set back to False in Finally, so later tests in the same process run with it
        ' off.
        Try
            RestaurationManuelle(strArchive)
        Finally
            Control.CheckForIllegalCrossThreadCalls = False
        End Try

        ' This header marks a failed restore; the asserts after it show the pre-restore state was
        ' kept.
        Assert.Equal("Restauration non effectuée.", strFin)
        Assert.Equal("modifiée", File.ReadAllText(Path.Combine(inst.Donnees, "SE_SOCW.accdb")))
        Assert.Contains("ApresSauvegarde", File.ReadAllText(inst.Ini))
        Assert.Empty(inst.FichiersBAK())
    End Sub

    <Fact>
    Public Sub Point_de_restauration_disparu_n_est_pas_annonce_restaure()
        inst.Lancer(Function(f)
                        If TypeOf f Is FormAccueilJalmeRauve2009 Then
                            ChoisirRestauration(CType(f, FormAccueilJalmeRauve2009), True)
                        ElseIf TypeOf f Is FormRestaurationPointDeRestauration Then
                            ' The archive is deleted after the restore point list was built, so
                            ' the listed point no longer exists when Suivant is clicked.
                            File.Delete(strArchive)
                            CType(f, FormRestaurationPointDeRestauration).btnSuivant.PerformClick()
                        ElseIf Repondeur.EstMessage(f) Then
                            f.DialogResult = DialogResult.Yes
                        ElseIf TypeOf f Is FormRestaurationAttenteUtilisateur Then
                            Return Terminer(CType(f, FormRestaurationAttenteUtilisateur))
                        End If
                        Return True
                    End Function)

        Assert.Equal("Restauration non effectuée.", strFin)
        Assert.Equal("modifiée", File.ReadAllText(Path.Combine(inst.Donnees, "SE_SOCW.accdb")))
        ' Even though the restore did not run, no .BAK copies may be left in the data or program
        ' folders.
        Assert.Empty(inst.FichiersBAK())
    End Sub

    <Fact>
    Public Sub Validite_d_une_archive_ne_reprend_pas_les_fichiers_de_la_precedente()
        ' An archive of the configuration files alone, with the backup trailer.
        Dim strIncomplete As String = Path.Combine(inst.SauvegardesAuto, "Sauvegarde Suite Entreprise _DEFAULT_ 01-01-2020.zip")
        ' The zip holds only the two configuration files. Appending CODE_SAUVEGARDE_SE after the
        ' zip data gives it the trailer of a real backup, so only its missing contents can make it
        ' fail the check.
        Using zip As IO.Compression.ZipArchive = IO.Compression.ZipFile.Open(strIncomplete, IO.Compression.ZipArchiveMode.Create)
            IO.Compression.ZipFileExtensions.CreateEntryFromFile(zip, inst.Ini, "RalreRex.ini")
            IO.Compression.ZipFileExtensions.CreateEntryFromFile(zip, inst.Config, "Config.XML")
        End Using
        File.AppendAllText(strIncomplete, LanceurSauvegarde.CODE_SAUVEGARDE_SE)
        ' The program's list of the files a backup holds.
        inst.Lancer(Function(f) False, "0")

        ' strArchive is checked first; the incomplete archive must then fail on its own contents,
        ' not pass on names found during the previous check.
        Assert.True(New ZipClass(strArchive).VerificationValiditeDeLaSauvegarde())
        Assert.False(New ZipClass(strIncomplete).VerificationValiditeDeLaSauvegarde())
    End Sub
End Class
