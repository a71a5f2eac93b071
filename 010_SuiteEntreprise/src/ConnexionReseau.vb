' Keeps this workstation's presence row in the ALIVE table current, counts the other connected
' profiles for the status bar, and runs the TSSLinker process both periodically and for weekly
' statistics. It also polls TSS and automatic statement-processing state to show alerts. All of
' this is driven by the Tick handlers of the three timers declared here, and TimerTSS sets its own
' interval to one minute on each tick. The handlers share module counters and flags across ticks,
' and each one swallows exceptions so that a lost network connection does not stop the
' application.
Imports TurboDLL
Module ConnexionReseau

  Public WithEvents TimerTSS As Windows.Forms.Timer = New Windows.Forms.Timer
  Public WithEvents TimerTSS_ProcessTssLinker As Windows.Forms.Timer = New Windows.Forms.Timer
  Public WithEvents TimerRAZConnexion As Windows.Forms.Timer = New Windows.Forms.Timer
  Private intCompteurTimerRAZ As Integer = 0
  Private intCompteurTimerStats As Integer = 0
  ''' <summary>
  ''' Advanced by 10 on each TSS_Linker timer tick and reset to 0 when the linker is launched.
  ''' </summary>
  Private intCompteurTimerTSS As Integer = 0
  Private strNomMachine As String = SystemInformation.ComputerName
  ''' <summary>
  ''' Once True, the weekly statistics check in TimerRAZConnexion_Tick is skipped until the
  ''' application restarts.
  ''' </summary>
  Private gblnStatsLancee As Boolean = False

  ''' <summary>
  ''' Set after the integration-error popup is shown, so the idle branch of TimerTSS_Tick does not
  ''' close it. It is cleared again when a new integration is seen in progress.
  ''' </summary>
  Public gblnPopupPrevenuErreur As Boolean = False

  ''' <summary>
  ''' Returns 1 for the current user plus one for each distinct PROFIL_SE of another user id,
  ''' skipping rows whose profile equals the current profile name. For example, rows "A", "B" and
  ''' the current profile give "Vous, A, B" and 3. Pass False to get the count without updating the
  ''' status bar.
  ''' </summary>
  Public Function ConnexionNBConnectes(Optional ByVal blnMajStatusBar As Boolean = True) As Integer
    Dim dtViewGestionPV As New DataTable
    Dim intNbConnectes As Integer
    Dim strListOperateurs As String = ""
    Dim sql As String = "SELECT DISTINCT(PROFIL_SE) FROM ALIVE WHERE ID_UTILISATEUR <>'" & gintIdUtilisateur & "'"
    dtViewGestionPV = BaseDeDonnees.RecupererDonneesBase(sql, BaseDeDonnees.ListeBDD.CONNEXION, False, Nothing, -1, Nothing, Nothing)

    strListOperateurs = "Vous"
    intNbConnectes = 1

    For Each r As DataRow In dtViewGestionPV.Rows
      If TransformeCStr(r.Item("PROFIL_SE"), False, True) = gstrNomUtilisateurProfilEnCours Then Continue For
      If strListOperateurs.Length > 0 Then strListOperateurs &= ", "
      strListOperateurs &= TransformeCStr(r.Item("PROFIL_SE"), False, True)
      intNbConnectes += 1
    Next

    If blnMajStatusBar Then
      StatusBar.StatusBarChangerNBConnectes(intNbConnectes, strListOperateurs)
    End If

    Return intNbConnectes

  End Function

  ''' <summary>
  ''' Upserts the ALIVE row for gintIdUtilisateur by inserting it when missing and otherwise
  ''' refreshing the profile and HEURE_POINTAGE. The insert writes only the id and the profile.
  ''' </summary>
  Private Sub ImStillAlive()

    Try
      ' Single quotes are doubled so the profile name can sit inside a SQL string literal.
      Dim strProfil As String = Replace(gstrNomUtilisateurProfilEnCours, "'", "''")
      ' When the connection database is in the SQL list, the timestamp comes from the server's
      ' CURRENT_TIMESTAMP. Otherwise the local Now is formatted by FormaterDate.
      If BaseDeDonnees.glstBddSql IsNot Nothing AndAlso BaseDeDonnees.glstBddSql.Contains(BaseDeDonnees.SQLGetDbNameFromModule(BaseDeDonnees.ListeBDD.CONNEXION)) Then
        If BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM ALIVE WHERE ID_UTILISATEUR = '" & gintIdUtilisateur & "'", BaseDeDonnees.ListeBDD.CONNEXION, Nothing, False, -1, Nothing, Nothing) Is Nothing Then
          BaseDeDonnees.ExecuterRequete(String.Format("INSERT INTO ALIVE (ID_UTILISATEUR, PROFIL_SE) VALUES ('{0}','{1}')", gintIdUtilisateur, strProfil), BaseDeDonnees.ListeBDD.CONNEXION, False, Nothing, True, -1, Nothing)
        Else
          BaseDeDonnees.ExecuterRequete(String.Format("UPDATE ALIVE SET PROFIL_SE = '{0}', HEURE_POINTAGE = CURRENT_TIMESTAMP WHERE ID_UTILISATEUR = '{1}'", strProfil, gintIdUtilisateur), BaseDeDonnees.ListeBDD.CONNEXION, False, Nothing, True, -1, Nothing)
        End If

      Else
        If BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM ALIVE WHERE ID_UTILISATEUR = '" & gintIdUtilisateur & "'", BaseDeDonnees.ListeBDD.CONNEXION, Nothing, False, -1, Nothing, Nothing) Is Nothing Then
          BaseDeDonnees.ExecuterRequete(String.Format("INSERT INTO ALIVE (ID_UTILISATEUR, PROFIL_SE) VALUES ('{0}','{1}')", gintIdUtilisateur, strProfil), BaseDeDonnees.ListeBDD.CONNEXION, False, Nothing, True, -1, Nothing)
        Else
          BaseDeDonnees.ExecuterRequete(String.Format("UPDATE ALIVE SET PROFIL_SE = '{0}', HEURE_POINTAGE = {1} WHERE ID_UTILISATEUR = '{2}'", strProfil, TurboDLL.General.FormaterDate(Now(), True), gintIdUtilisateur), BaseDeDonnees.ListeBDD.CONNEXION, False, Nothing, True, -1, Nothing)
        End If
      End If
    Catch ex As Exception
      Dim msg1, msg2 As String
      msg1 = String.Empty
      msg2 = String.Empty
    End Try

  End Sub

  ''' <summary>
  ''' Runs in this order each tick: the reset request, the connected count, the heartbeat, and then
  ''' at most one statistics decision per session.
  ''' </summary>
  Private Sub TimerRAZConnexion_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerRAZConnexion.Tick
    Try
      'Traitement de mise à jour du compteur de connexion
      BaseDeDonnees.ConnexionRAZDemandeModification(gintIdUtilisateur)
      ConnexionNBConnectes()

      ImStillAlive()

      If Not gblnStatsLancee Then
        Dim myIniFile As New GestionDesFichiersIni.GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))
        Dim dtDernieEnvoiStats As Date
        ' A missing key defaults to ten days ago, and an unparsable value leaves Date.MinValue, so
        ' either case counts as overdue. A send three days ago gives 3 < 7, which just sets the
        ' flag without launching.
        Date.TryParse(myIniFile.LireINI("GENERAL", "DernieEnvoiStats", Now.AddDays(-10).ToShortDateString), dtDernieEnvoiStats)
        If (Now - dtDernieEnvoiStats).TotalDays >= 7 Then
          ' The date is written whatever the launch returns. After a failed launch (False), the
          ' next tick finds fewer than 7 days and sets the flag anyway.
          gblnStatsLancee = TSS.LancementTSS_Linker("/statistic")
          myIniFile.EcrireINI("GENERAL", "DernieEnvoiStats", Now.ToShortDateString)
        Else
          gblnStatsLancee = True
        End If
      End If
    Catch ex As Exception
      ' pas de connexion réseau ... mais on continue de fonctionner 
    End Try

  End Sub

  ''' <summary>
  ''' Acts only when the TSS module is enabled. With the default RefreshTransmission of 6000, the
  ''' counter reads 10n after n ticks, so the linker is launched on tick 601 and every 601 ticks
  ''' after that. A non-numeric INI value makes CInt throw, and the tick then does nothing.
  ''' </summary>
  Private Sub TimerTSS_ProcessTssLinker_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerTSS_ProcessTssLinker.Tick

    Try
      If (AccesModules.AccesModule.NumeroSerie.TSS = True) Then
        Dim myIniFile As New GestionDesFichiersIni.GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))
        Dim intNbProcess As Integer
        Dim intRefreshTssLinker As Integer = CInt(myIniFile.LireINI("TSS", "RefreshTransmission", "6000"))
        If intCompteurTimerTSS >= intRefreshTssLinker Then
          intCompteurTimerTSS = 0
          TSS.LancementTSS_Linker(Nothing)
        Else
          intCompteurTimerTSS += 10
        End If

        'si le process TSS_Linker est lancé, gestion des menus etc. 
        intNbProcess = Process.GetProcessesByName("TSSLinker").Length
        ' The visibility tests make each swap happen only on a transition. When the process
        ' disappears, the running indicator is replaced by the refresh item, whose tip records
        ' that moment as the last synchronisation.
        If intNbProcess = 0 AndAlso gfrmMainForm.beiStatusBarTSS_LINKER.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then
          gfrmMainForm.beiStatusBarTSS_LINKER.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
          gfrmMainForm.beiStatusBarTss_LinkerRefresh.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
          gfrmMainForm.beiStatusBarTss_LinkerRefresh.SuperTip.Items.Clear()
          gfrmMainForm.beiStatusBarTss_LinkerRefresh.SuperTip.Items.Add("Dernière synchronisation le " & Now.ToShortDateString & " à " & Now.ToLongTimeString)
        ElseIf intNbProcess > 0 AndAlso gfrmMainForm.beiStatusBarTSS_LINKER.Visibility = DevExpress.XtraBars.BarItemVisibility.Never Then
          gfrmMainForm.beiStatusBarTSS_LINKER.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
          gfrmMainForm.beiStatusBarTss_LinkerRefresh.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
      End If
    Catch ex As Exception
      Dim msg As String = String.Empty
    End Try

  End Sub

  ''' <summary>
  ''' TimerTSS_Tick polls once a minute from its first tick onward.
  ''' </summary>
  Private Sub TimerTSS_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerTSS.Tick
    Try
      TimerTSS.Interval = 60000

      If (AccesModules.AccesModule.NumeroSerie.TSS = True) Then
        Dim dataRowTss As DataRow
        Dim strEtatTransAuto As String
        dataRowTss = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM AUTH_SEV2", AccesModules.ListeModule.ModuleTSS.BDD, Nothing, False, -1, Nothing, Nothing)
        ' Exit Sub here also skips the automatic-process section below, so statement popups are
        ' not updated while AUTH_SEV2 has no row.
        If dataRowTss Is Nothing Then Exit Sub
        ' A DBNull flag makes CBool throw, and the catch then ends the tick.
        If CBool(dataRowTss.Item("NOUVELLE_VALIDATION")) Then
          TSS.AfficherAlerteNouvelleValidation()
        End If

        strEtatTransAuto = TurboDLL.General.TransformeCStr(dataRowTss.Item("ETAT_TELETRANS_AUTO"), False, True)
        If Not TurboDLL.General.IsEmpty(strEtatTransAuto, True) Then
          If AccesModules.AccesModule.Profil.Transmission Then
            ' "KO" means the automatic transmission failed, and any other non-empty state is
            ' passed on to the new-transmission alert. Both alerts require the Transmission
            ' profile.
            If strEtatTransAuto <> "KO" Then
              TSS.AfficherAlerteNouvelleTeletransmissionAutomatique(strEtatTransAuto)
            Else
              TSS.AfficherAlerteTeletransmissionAutomatiqueEchouee()
            End If
            If gstrNoeudSelectionne = AccesModules.ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI OrElse _
               gstrNoeudSelectionne = AccesModules.ListeModule.ModuleParapheur.PARAPH_FICHIERS_EN_ATTENTE Then
              ' on rafraichie le datagrid en cours
              DataGrid1.DatagridRemplirRafraichirDatagrid(Nothing)
            End If
          End If
        End If

        ' The conflict alert's wording depends on whether the current profile is an administrator.
        If TSS.IsSuiteEnConflit Then
          If gblnProfilEnCoursAdministrateur Then
            gfrmMainForm.acProblemeValnotra.Show(gfrmMainForm, gstrNomProduitValnotra, "Conflit avec une autre " & gstrNomProduit & ". Cliquez ici pour résoudre cette situation", My.Resources.warning_32px)
          Else
            gfrmMainForm.acProblemeValnotra.Show(gfrmMainForm, gstrNomProduitValnotra, "Conflit avec une autre " & gstrNomProduit & ". Loguer vous avec un profil administrateur pour résoudre cette situation.", My.Resources.warning_32px)
          End If
        Else
          ' on rafraichi le tableau principal de la fenetre du processus d'intégration des releves
          DataGrid1.UpdateGridSilencieux()
        End If
      End If

      ' gestion des processus automatique
      Dim blnReleveIntegrationEnCours As Boolean = Releve.IsIntegrationEnCours
      Dim blnReleveIntegrationEnErreur As Boolean = Releve.IsIntegrationEnErreur
      Dim blnGenerationSoldeEnCours As Boolean = Releve.IsGenerationEnCours

      ' The checks run in priority order: integration in progress, then integration error, then
      ' balance generation, then idle. Each branch requires the Releve profile, and without it
      ' control always falls to the idle branch. The error branch calls FinIntegration after its
      ' popup and raises gblnPopupPrevenuErreur.
      If blnReleveIntegrationEnCours AndAlso AccesModules.AccesModule.Profil.Releve Then
        Releves.FermeturePopupValidation()
        ' on affiche que l'on est en cours de lancement de l'intégration automatique
        gfrmMainForm.acActionAutoEnCours.Show(gfrmMainForm, "Intégration de relevé", vbCrLf & "Une intégration automatique de relevé est en cours.", My.Resources.data_into_24_24)
        gblnPopupPrevenuErreur = False
      ElseIf blnReleveIntegrationEnErreur AndAlso AccesModules.AccesModule.Profil.Releve Then
        Releves.FermeturePopupValidation()
        ' on affiche qu'il y a eu une erreur dans l'integration automatique des releves
        gfrmMainForm.acActionAutoEnCours.Show(gfrmMainForm, "Intégration de relevé", vbCrLf & "L'intégration automatique a rencontré un problème.", My.Resources.stop_32px)
        Releve.FinIntegration()
        gblnPopupPrevenuErreur = True
      ElseIf blnGenerationSoldeEnCours AndAlso AccesModules.AccesModule.Profil.Releve Then
        Releves.FermeturePopupValidation()
        gfrmMainForm.acActionAutoEnCours.Show(gfrmMainForm, "Génération des soldes", vbCrLf & "La génération des soldes automatique est en cours.", My.Resources.data_refresh_24_24)
      Else
        ' The validation popup is closed only when nothing is running and no error popup is being
        ' kept open.
        If Not blnReleveIntegrationEnCours AndAlso Not blnReleveIntegrationEnErreur AndAlso Not gblnPopupPrevenuErreur Then
          Releves.FermeturePopupValidation()
        End If
      End If

    Catch ex As Exception
      ' pas de connexion réseau ... mais on continue de travailler 
    End Try

  End Sub
End Module
