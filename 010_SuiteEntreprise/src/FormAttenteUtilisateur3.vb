' Shows a waiting dialog while a background job runs. A timer polls that job to drive the progress
' bar and label, then hands its results to the shared treasury views and grids, shows any report
' and closes. The job being watched is chosen by strMode, or by General.gstrNoeudSelectionne when
' strMode is Nothing. Progress comes from the DataGrid1 thread objects, or from the ExportIntegre
' thread objects when blnIsExport is True. Closing refreshes reconciliation details, and the close
' picture aborts the running worker thread.
Imports TurboDLL.AccesModules

Public Class FormAttenteUtilisateur3

#Region "Déclaration des variables"
    ''' <summary>
    ''' Selects the polling branch: False reads DataGrid1.threadManager and the per-node worker,
    ''' True reads ExportIntegre.gthThreadExportManager and gthThreadExport. It starts False.
    ''' </summary>
    Private blnIsExport As Boolean = False
    ''' <summary>
    ''' Nothing means the tick picks the job from the selected node. Otherwise the tick tests the
    ''' values "MAINTENANCE_BASES" and "CAMT054_VRE".
    ''' </summary>
    Private strMode As String = Nothing
    Private blnIntegrationAuto As Boolean = False
#End Region


#Region "Initialisation de Form"
    ''' <summary>
    ''' Both parameters are optional, so a plain New() gives the node-driven mode.
    ''' </summary>
    Public Sub New(Optional ByVal strModePP As String = Nothing, _
                   Optional ByVal blnIntegrationAutoPP As Boolean = False)
        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()
        blnIntegrationAuto = blnIntegrationAutoPP
        'Définit l'icône de l'application
        Me.Icon = General.IconeSuiteEntreprise

        ' Only the reconciliation and balancing-transfer nodes set a title. Other nodes keep the
        ' designer's text in lblTitre.
        Select Case General.gstrNoeudSelectionne
            Case ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT
                lblTitre.Text = "Rapprochement"
            Case ListeModule.ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE
                lblTitre.Text = "Virements d'équilibrage"
        End Select
        strMode = strModePP
        ' Runs after InitializeComponent, so the controls it walks already exist.
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
        AddHandler Me.Load, AddressOf FormAttenteUtilisateur_Load
    End Sub
#End Region

    ''' <summary>
    ''' Each tick does three things in order: close if there is nothing left to watch, mirror
    ''' progress while the thread is alive, and take the results once it has finished.
    ''' </summary>
    Private Sub TimerMain_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerMain.Tick
        Dim blnFermerForm As Boolean = False

        ' With neither manager thread present there is no job to follow, so the form is marked for
        ' closing.
        If DataGrid1.threadManager Is Nothing AndAlso ExportIntegre.gthThreadExportManager Is Nothing Then
            blnFermerForm = True
        End If

        ' These checks guard the dereferences further down. Once a result hand-over sets a worker
        ' to Nothing, a later tick closes here instead of reading it.
        If strMode Is Nothing Then
            Select Case General.gstrNoeudSelectionne
                Case ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT
                    If DataGrid1.gcFrame2TresoRapprochementEcrPrev Is Nothing OrElse _
                        DataGrid1.gcFrame2TresoRapprochementEcrRel Is Nothing OrElse _
                        DataGrid1.threadClsRapprochementAutomatique Is Nothing Then
                        blnFermerForm = True
                    End If
                Case ListeModule.ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE
                    If DataGrid1.gcFrame2TresorerieVirementsEquilibrage Is Nothing OrElse _
                        DataGrid1.threadClsVirementsEquilibrageAutomatique Is Nothing Then
                        blnFermerForm = True
                    End If
                Case ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
                    If DataGrid1.gcFrame2TresoreriePlacementExcedent Is Nothing OrElse _
                       DataGrid1.threadClsPlacementExcedentAutomatique Is Nothing Then
                        blnFermerForm = True
                    End If
                Case ListeModule.ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES
                    If Releves.threadClsIntegrationRetourSepa Is Nothing Then
                        blnFermerForm = True
                    End If
                Case ListeModule.ModuleSEPAmailRUBIS.SMR_INFOS_COMPLEMENTAIRES
                    If Releves.threadClsIntegrationRetourSepaMail Is Nothing Then
                        blnFermerForm = True
                    End If
            End Select

        Else
            Select Case strMode
                Case "MAINTENANCE_BASES"
                    If General.threadClsMaintenanceBases Is Nothing Then blnFermerForm = True
            End Select
        End If

        ' The timer is stopped before Close so no further tick runs against a closing form.
        If blnFermerForm = True Then
            TimerMain.Stop()
            TimerMain.Enabled = False
            Me.Close()
            Exit Sub
        End If


        If blnIsExport = False Then
            If DataGrid1.threadManager.IsAlive = True Then
                If strMode Is Nothing Then
                    Select Case General.gstrNoeudSelectionne
                        Case ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT
                            ' The maximum is only reassigned when the worker's total changes.
                            ' Example: NbEcrituresAFaire 250 and NbEcritureFaites 100 put the bar
                            ' at 100 of 250.
                            If ProgressBarMain.Properties.Maximum <> DataGrid1.threadClsRapprochementAutomatique.NbEcrituresAFaire _
                            Then ProgressBarMain.Properties.Maximum = DataGrid1.threadClsRapprochementAutomatique.NbEcrituresAFaire

                            ProgressBarMain.Position = DataGrid1.threadClsRapprochementAutomatique.NbEcritureFaites
                            If DataGrid1.threadClsRapprochementAutomatique.State = ThreadRapprochementEcriture.StateRappro.Rapprochement Then
                                ' NumPasseCourante is shown plus one. With NumPasseCourante 0 and
                                ' NbPasse 3 the label reads "passe 1/3".
                                lblTexte.Text = "Rapprochement en cours (passe " & (DataGrid1.threadClsRapprochementAutomatique.NumPasseCourante + 1) & "/" _
                                    & DataGrid1.threadClsRapprochementAutomatique.NbPasse & ") ..."
                            ElseIf DataGrid1.threadClsRapprochementAutomatique.State = ThreadRapprochementEcriture.StateRappro.Preparation Then
                                lblTexte.Text = "Préparation ..."
                            End If

                        Case ListeModule.ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE
                            ' Only Position is set here, so the bar keeps whatever Maximum it
                            ' already has.
                            ProgressBarMain.Position = DataGrid1.threadClsVirementsEquilibrageAutomatique.NbGroupeFait
                        Case ListeModule.ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES
                            ' Both statement nodes read the same shared counter. The placement
                            ' node has no case here, so its bar does not move.
                            ProgressBarMain.Position = TurboDLL.Releve.intNbEcrituresFaites
                        Case ListeModule.ModuleSEPAmailRUBIS.SMR_INFOS_COMPLEMENTAIRES
                            ProgressBarMain.Position = TurboDLL.Releve.intNbEcrituresFaites
                    End Select
                Else
                    Select Case strMode
                        Case "MAINTENANCE_BASES"
                            ' Maintenance reports both its current step text and its count of
                            ' modules done.
                            lblTexte.Text = General.threadClsMaintenanceBases.EtapeCourante
                            ProgressBarMain.Position = General.threadClsMaintenanceBases.NbModuleFait
                    End Select
                End If

            Else
                ' The thread has ended. The timer stops first because the hand-over below can open
                ' modal dialogs, and a still-running timer would tick again during them.
                TimerMain.Stop()
                TimerMain.Enabled = False
                If strMode Is Nothing Then
                    Select Case General.gstrNoeudSelectionne
                        Case ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT
                            ' New views are built over the worker's tables, sorted by ECR_NUM with
                            ' no filter and current rows only. This keeps the grids independent of
                            ' the worker's own views before it is disposed.
                            Trésorerie.DataViewRapprochementEcriturePrevisionelle = New DataView(DataGrid1.threadClsRapprochementAutomatique.DataViewEcriturePrev.Table, _
                                                                                                 "", "ECR_NUM ASC", DataViewRowState.CurrentRows)
                            Trésorerie.DataViewRapprochementEcritureRealisee = New DataView(DataGrid1.threadClsRapprochementAutomatique.DataViewEcritureRecue.Table, _
                                                                                            "", "ECR_NUM ASC", DataViewRowState.CurrentRows)
                            ' Read before Dispose, because the worker is released right after.
                            Trésorerie.IsEcritureDeplaceeAJ = DataGrid1.threadClsRapprochementAutomatique.IsEcrPrevBougeeAJ
                            DataGrid1.threadClsRapprochementAutomatique.Dispose()
                            DataGrid1.threadClsRapprochementAutomatique = Nothing
                            ' With threadManager cleared, a later tick with no export manager
                            ' closes at once.
                            DataGrid1.threadManager = Nothing

                            DataGrid1.gcFrame2TresoRapprochementEcrPrev.DataSource = Trésorerie.DataViewRapprochementEcriturePrevisionelle 'ne pas oublier
                            DataGrid1.gcFrame2TresoRapprochementEcrRel.DataSource = Trésorerie.DataViewRapprochementEcritureRealisee

                            ' Views are rebound before the refresh, and groups are expanded after
                            ' it, so the groups of the new rows open.
                            DataGrid1.gvFrame2TresoRapprochementEcrPrev.RefreshData()
                            DataGrid1.gvFrame2TresoRapprochementEcrRel.RefreshData()
                            Call Recherche.RechercheMAJPanelRechercheTRESO_RAPPROCHEMENT(False, False)

                            DataGrid1.gvFrame2TresoRapprochementEcrRel.ExpandAllGroups()
                            DataGrid1.gvFrame2TresoRapprochementEcrPrev.ExpandAllGroups()

                            ' The details and filter update last, once both grids hold the new
                            ' data.
                            Call Trésorerie.UpdateDetailsRapprochement()
                            Call Trésorerie.UpdateFiltreRapprochement()

                        Case ListeModule.ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE
                            Trésorerie.DataViewVirementsEquilibrage = DataGrid1.threadClsVirementsEquilibrageAutomatique.ListeVirementsEquilibrage
                            ' Warnings collected by the worker are shown once, joined with ", " in
                            ' message 59300. When there are none, no message appears.
                            If DataGrid1.threadClsVirementsEquilibrageAutomatique.Avertissements.Count > 0 Then
                                Call Alerte1.AlerteAfficherMessage( _
                                    59300, _
                                    TurboDLL.General.ListOfStringToListWithComma(DataGrid1.threadClsVirementsEquilibrageAutomatique.Avertissements, ", ", "", False), _
                                    "", _
                                    "" _
                                )
                            End If

                            DataGrid1.threadClsVirementsEquilibrageAutomatique = Nothing
                            ' Clearing RowFilter makes every proposed transfer visible.
                            Trésorerie.DataViewVirementsEquilibrage.RowFilter = ""

                            DataGrid1.gcFrame2TresorerieVirementsEquilibrage.DataSource = _
                            Trésorerie.DataViewVirementsEquilibrage

                            DataGrid1.gvFrame2TresorerieVirementsEquilibrage.RefreshData()
                            DataGrid1.gvFrame2TresorerieVirementsEquilibrage.ExpandAllGroups()
                            Trésorerie.UpdateStatusBarVirementEquilibrage()
                        Case ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
                            ' All four results are copied out before the worker reference is
                            ' dropped.
                            Trésorerie.DataViewPlacementExcedent = DataGrid1.threadClsPlacementExcedentAutomatique.PlacementExcedent
                            Trésorerie.DataViewOPCVM = DataGrid1.threadClsPlacementExcedentAutomatique.OPCVM
                            Trésorerie.DataViewDAT = DataGrid1.threadClsPlacementExcedentAutomatique.DepotTerme
                            Trésorerie.ListeComptePivot = DataGrid1.threadClsPlacementExcedentAutomatique.ListeComptePivot
                            DataGrid1.threadClsPlacementExcedentAutomatique = Nothing

                            DataGrid1.gcFrame2TresoreriePlacementExcedent.DataSource = Trésorerie.DataViewPlacementExcedent 'ne pas oublier
                            DataGrid1.gvFrame2TresoreriePlacementExcedent.RefreshData()
                            DataGrid1.gvFrame2TresoreriePlacementExcedent.ExpandAllGroups()

                            ' Balances are recomputed after the grid is bound to the new placement
                            ' view.
                            Trésorerie.RecalculDesSoldesDesComptesPlacementApresOperation()

                            ' Affiche le panel Aucun élément trouvé si on a affecté plus aucun montant
                            DataGrid1.DataGridAfficherPanelAucunElements(Trésorerie.DataViewPlacementExcedent.Count = 0, DataGrid1.gcFrame2TresoreriePlacementExcedent, "Aucun élément sélectionné.", True)

                        ' These nodes have nothing to hand over, so the form simply closes.
                        Case ListeModule.ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES
                        Case Else
                    End Select
                Else
                    Select Case strMode
                        Case "MAINTENANCE_BASES"
                            ' The report is shown modally. Finally disposes the dialog even if
                            ' ShowDialog throws.
                            Dim fLAT As New FormListeMAJ(General.threadClsMaintenanceBases.Rapport, "Rapport de maintenance des bases")
                            Try
                                fLAT.ShowDialog()
                            Finally
                                If fLAT IsNot Nothing Then fLAT.Dispose()
                            End Try
                        Case "CAMT054_VRE"
                            ' The report dialog appears only if log\RapportSMR.txt exists under
                            ' the startup folder. Otherwise the form closes without a report.
                            If System.IO.File.Exists(System.IO.Path.Combine(Application.StartupPath, "log\RapportSMR.txt")) Then

                                Dim fFR As New FormRapport("Rapport d'intégration de missive SEPAmail", System.IO.Path.Combine(Application.StartupPath, "log\RapportSMR.txt"))
                                Try
                                    fFR.ShowDialog()
                                Finally
                                    If fFR IsNot Nothing Then fFR.Dispose()
                                End Try
                            End If
                    End Select

                End If
                ' Close comes after the modal reports return, so the waiting form stays open while
                ' the user reads them.
                Me.Close()
            End If
        Else
            ' Export progress: with NbExport 10 and NbExportFait 4 the bar shows 4 of 10. When the
            ' thread has ended, the form closes with nothing to hand over.
            If ExportIntegre.gthThreadExportManager.IsAlive = True Then
                If ProgressBarMain.Properties.Maximum <> ExportIntegre.gthThreadExport.NbExport _
                    Then ProgressBarMain.Properties.Maximum = ExportIntegre.gthThreadExport.NbExport

                ProgressBarMain.Position = ExportIntegre.gthThreadExport.NbExportFait
            Else
                TimerMain.Stop()
                TimerMain.Enabled = False
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on every close, including after an abort, so the reconciliation details are refreshed
    ''' whatever ended the wait.
    ''' </summary>
    Private Sub FormAttenteUtilisateur3_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Select Case General.gstrNoeudSelectionne
            Case ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT
                Call Trésorerie.UpdateDetailsRapprochement()
            Case Else
        End Select

    End Sub

    Private Sub PictureEditClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureEditClose.Click
        ' Abort is only attempted on a live thread, and Thread.Abort raises a ThreadAbortException
        ' inside it. Close then triggers the FormClosing handler.
        If DataGrid1.threadManager.IsAlive Then
            DataGrid1.threadManager.Abort()
        End If
        Me.Close()
    End Sub

End Class
