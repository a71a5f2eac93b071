Imports System.Threading
Imports TurboDLL.AccesModules

Partial Class FormAttenteUtilisateur3

    ''' <summary>
    ''' Starts the job the window follows (TimerMain shows its progress and collects its results):
    ''' from the node selected, the reconciliation, the balancing transfer proposals, the surplus
    ''' placements, the integration of a SEPA return or of a SEPAmail missive (the file focused in
    ''' the complementary information), or the export of a history; from the mode, the maintenance
    ''' of the bases, the credit transfers received of a camt.054 or a status report of SEPAmail requests (ZENMEVEL). Each job is made by its Initialisation function and runs on
    ''' DataGrid1.threadManager (the export on ExportIntegre.gthThreadExportManager). With no job
    ''' for the node, the first tick closes the window.
    ''' </summary>
    Private Sub FormAttenteUtilisateur_Load(ByVal sender As Object, ByVal e As EventArgs)
        Dim travail As ThreadStart = Nothing

        If strMode Is Nothing Then
            Select Case General.gstrNoeudSelectionne
                Case ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT
                    DataGrid1.threadClsRapprochementAutomatique = Trésorerie.InitialisationThreadRapprochement()
                    If DataGrid1.threadClsRapprochementAutomatique IsNot Nothing Then
                        ProgressBarMain.Properties.Maximum = DataGrid1.threadClsRapprochementAutomatique.NbEcrituresAFaire
                        travail = AddressOf DataGrid1.threadClsRapprochementAutomatique.ThreadLoop
                    End If

                Case ListeModule.ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE
                    DataGrid1.threadClsVirementsEquilibrageAutomatique = Trésorerie.InitialisationThreadVirementsEquilibrage()
                    ProgressBarMain.Properties.Maximum = DataGrid1.threadClsVirementsEquilibrageAutomatique.NbGroupeAFaire
                    travail = AddressOf DataGrid1.threadClsVirementsEquilibrageAutomatique.ThreadLoop

                Case ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
                    ' The placements are computed on the portfolio of placement solutions as stored
                    ' (its settings may have changed, and a computation moves its units).
                    Trésorerie.PortefeuilleCourant = New PortefeuilleExcedent(TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM PORTEFEUILLE_SOLUTION", ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing))
                    DataGrid1.threadClsPlacementExcedentAutomatique = New ThreadPlacementExcedent()
                    travail = AddressOf DataGrid1.threadClsPlacementExcedentAutomatique.ThreadLoop

                Case ListeModule.ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES
                    Releves.threadClsIntegrationRetourSepa = Releves.InitialisationThreadIntegrationRetourSepa()
                    ProgressBarMain.Properties.Maximum = TurboDLL.Releve.intNbEcrituresTotal
                    travail = AddressOf Releves.threadClsIntegrationRetourSepa.ThreadLoop

                Case ListeModule.ModuleSEPAmailRUBIS.SMR_INFOS_COMPLEMENTAIRES
                    Releves.threadClsIntegrationRetourSepaMail = Releves.InitialisationThreadIntegrationRetourSepaMail()
                    ProgressBarMain.Properties.Maximum = TurboDLL.Releve.intNbEcrituresTotal
                    travail = AddressOf Releves.threadClsIntegrationRetourSepaMail.ThreadLoop

                Case ListeModule.ModuleVirement.VIR_HISTORIQUE, ListeModule.ModuleSEPACreditTransfert.SCT_HISTORIQUE,
                     ListeModule.ModulePrelevement.PREL_HISTORIQUE, ListeModule.ModulePortefeuille.PORT_HISTORIQUE,
                     ListeModule.ModuleVIRINT.VIRINT_HISTORIQUE, ListeModule.ModuleSEPADebitDirect.SDD_HISTORIQUE, ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_HISTORIQUE
                    ' The export of the history (ExportIntegre.ExporterHistorique), for the dates and
                    ' the path its date dialog left in General.
                    blnIsExport = True
                    ExportIntegre.InitialisationThreadExportHistorique()
                    ProgressBarMain.Properties.Maximum = ExportIntegre.gthThreadExport.NbExport
                    ExportIntegre.gthThreadExportManager = New Thread(AddressOf ExportIntegre.gthThreadExport.ThreadLoop) With {.IsBackground = True}
                    ExportIntegre.gthThreadExportManager.Start()
            End Select
        ElseIf strMode = "CAMT054_VRE" Then
            ' The credit transfers received of a camt.054 (Releves.IntegrerFichierInfoComplementaire):
            ' the SEPA returns' job on the file focused in the complementary information.
            Releves.threadClsIntegrationRetourSepa = Releves.InitialisationThreadIntegrationRetourSepa(General.gstrNoeudSelectionne = ListeModule.ModuleSEPAmailRUBIS.SMR_INFOS_COMPLEMENTAIRES)
            ProgressBarMain.Properties.Maximum = TurboDLL.Releve.intNbEcrituresTotal
            travail = AddressOf Releves.threadClsIntegrationRetourSepa.ThreadLoop
        ElseIf strMode = "ZENMEVEL" Then
            ' A status report of SEPAmail requests (Releves.IntegrerFichierInfoComplementaire): the
            ' PSR job on the file focused in the SEPAmail complementary information.
            Releves.threadClsIntegrationPSR = Releves.InitialisationThreadIntegrationPSR()
            ProgressBarMain.Properties.Maximum = TurboDLL.Releve.intNbEcrituresTotal
            travail = AddressOf Releves.threadClsIntegrationPSR.ThreadLoop
        ElseIf strMode = "MAINTENANCE_BASES" Then
            ' The maintenance asks its question (69684) first: the timer, which closes the window
            ' while it has no job, waits for the answer.
            TimerMain.Stop()
            General.threadClsMaintenanceBases = General.InitialisationThreadMaintenanceBase()
            ProgressBarMain.Properties.Maximum = General.threadClsMaintenanceBases.NbModule
            travail = AddressOf General.threadClsMaintenanceBases.ThreadLoop
        End If

        If travail IsNot Nothing Then
            DataGrid1.threadManager = New Thread(travail) With {.IsBackground = True}
            DataGrid1.threadManager.Start()
        End If
        TimerMain.Start()
    End Sub

End Class
