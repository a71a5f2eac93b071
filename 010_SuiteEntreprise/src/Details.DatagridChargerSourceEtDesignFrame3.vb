' Rebinds the third-frame detail grid to the data table that matches the selected module and
' management node, then reapplies that grid's saved column layout from an XML file. Before
' switching, it empties the rows of the table behind the shared DataViewGrid.
' blnGrilleEnCoursDInitialisation stays True for the whole rebinding and is set back to False at
' the end. Each handled node wraps one named table of DataSetGrilleFrame3 in a new DataView,
' assigns it to the matching grid control and keeps that grid's view for the layout step. Layout
' files sit in gstrCheminFichiersXML and are named from "D", the node value and a suffix that only
' the statements-to-integrate node varies.
Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Imports System.Reflection
Imports System.Net.Mail
Imports System.Windows.Forms
Imports System.Xml
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports CtrlForm = SuiteEntreprise.Formulaire
Imports TurboDLL.ExcelManager
Imports TurboDLL.AccesCBO
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports TurboDLL.Formulaire
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.AccesCFONB
Imports TurboDLL.General
Imports SuiteEntreprise.DataGrid1

#If xvers < 13 Then
Imports ADODB
#End If

Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGauges.Win
Imports DevExpress.XtraGauges.Core.Drawing
Imports DevExpress.XtraGauges.Core.Base
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Menu
Imports TurboDLL.AccesDonnees
Imports ComponentFactory.Krypton.Toolkit
Imports ClassImpression.ImprimerVirement
Imports Microsoft.Office.Interop.Outlook
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Repository
Imports Microsoft.Win32.TaskScheduler
Imports TurboDLL.AccesAccess
Imports SuiteEntreprise.frmFormGeneralMoteur


Partial Module Details

    ''' <summary>
    ''' Takes no arguments. Its inputs are the globals gstrModuleSelectionne and
    ''' gstrNoeudSelectionne. Its outputs are the DataSource of one grid control, the module-level
    ''' DataViewGrid and, when a file exists, the restored layout. Nodes listed in a Case with no
    ''' body change nothing beyond the row clearing, so grid stays Nothing and DataViewGrid keeps
    ''' pointing at the previous, now empty, view.
    ''' </summary>
    Public Sub DatagridChargerSourceEtDesignFrame3()

        ' Snapshot of the selected module; only this local drives the outer Select Case.
        Dim strModuleEncours As String = TurboDLL.General.gstrModuleSelectionne
        ' Snapshot of the selected node for the inner Select Cases. The layout path further down
        ' reads gstrNoeudSelectionne again directly, so both must name the same node while this
        ' runs.
        Dim strNoeudGestion As String = gstrNoeudSelectionne

        ' Set only by branches that bind a grid. It stays Nothing for every other module and node
        ' pair, and it is the view whose layout is restored at the end.
        Dim grid As GridView = Nothing

        ' Suffix placed after "D" and the node value to form the layout file name. It stays ".xml"
        ' unless the statements-to-integrate node picks the accounting-entries or LCR grid.
        Dim strExtensionLayout As String = ".xml"


        'L'enregistrement dans le fichier XML ne va pas se bloqué lors du changement des lignes
        blnGrilleEnCoursDInitialisation = True

        'Pour éviter l'erreur: KeyNotFoundException: Le tableau est vide
        'Parce qu'on changera la source data donc il y aura pas des colonnes dans la première lecture de xml layout
        '---------------------------------------------------------------------------------------------------------------------------------
        'Vider le dataTable pour éviter l'apparission de l'erreur
        If General.gfrmFormDonnees.DataSetGrilleFrame3 IsNot Nothing AndAlso DataViewGrid.Table IsNot Nothing Then

            ' Constraints are switched off so that removing every row at once does not trip key or
            ' relation checks during the clear. Setting the property back to True makes the
            ' dataset check its constraints again, and an exception there is not caught by this
            ' method.
            General.gfrmFormDonnees.DataSetGrilleFrame3.EnforceConstraints = False

            ' BeginLoadData suspends notifications, index maintenance and constraints on the table
            ' until EndLoadData, so the bound grid is not refreshed row by row while the table
            ' empties.
            DataViewGrid.Table.BeginLoadData()

            ' Clears the table under the view of the previously displayed node, not the one about
            ' to be bound; the new node's table keeps its rows unless both nodes share a table.
            DataViewGrid.Table.Rows.Clear()

            DataViewGrid.Table.EndLoadData()

            General.gfrmFormDonnees.DataSetGrilleFrame3.EnforceConstraints = True

        End If
        '---------------------------------------------------------------------------------------------------------------------------------


        Select Case strModuleEncours

            ' A module value that matches no Case here leaves grid as Nothing, so only the row
            ' clearing and the layout attempt happen.
            Case ModulePortefeuille.ValeurModule

                Select Case strNoeudGestion


                    ' Listing these nodes in an empty Case makes them match without binding
                    ' anything, so grid stays Nothing for them; the same pattern repeats in every
                    ' module block below.
                    Case ModulePortefeuille.PORT_PORTEFEUILLE, ModulePortefeuille.PORT_CLIENTS


                    ' Same steps in every binding branch: wrap a named table in a fresh DataView,
                    ' keep it in DataViewGrid so the next call clears the right table, hand it to
                    ' the GridControl, and keep its GridView for the layout step.
                    Case ModulePortefeuille.PORT_RISQUE_CLIENT

                        'Datatable par défaut
                        DataViewGrid = New DataView(General.gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3PORT_RISQUE_CLIENT"))

                        'Attacher la source de données à la grille
                        gcFrame3PortGestionRisqueClient.DataSource = DataViewGrid

                        grid = gvFrame3PortGestionRisqueClient


                    Case ModulePortefeuille.PORT_EN_COURS_CB

                        'Datatable par défaut
                        DataViewGrid = New DataView(General.gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3PORT_EN_COURS_CB"))

                        'Attacher la source de données à la grille
                        gcFrame3PortEncoursCB.DataSource = DataViewGrid

                        grid = gvFrame3PortEncoursCB


                    Case ModulePortefeuille.PORT_HISTORIQUE

                        'Datatable par défaut
                        DataViewGrid = New DataView(General.gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3PORT_HISTORIQUE"))

                        'Attacher la source de données à la grille
                        gcFrame3PortHistorique.DataSource = DataViewGrid

                        grid = gvFrame3PortHistorique

                End Select

            Case ModuleVirement.ValeurModule
                Select Case strNoeudGestion

                    Case ModuleVirement.VIR_VIREMENT_EN_ATTENTE, ModuleVirement.VIR_BENEFICIAIRES, ModuleVirement.VIR_GROUPE_BENEF, ModuleVirement.VIR_GENERATION_AUTOMATIQUE, ModuleVirement.VIR_VIREMENTS_GROUPES, ModuleVirement.VIR_EN_COURS

                    Case ModuleVirement.VIR_HISTORIQUE

                        'Datatable par défaut
                        DataViewGrid = New DataView(General.gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3VIR_HISTORIQUE"))

                        'Attacher la source de données à la grille
                        gcFrame3VirHistorique.DataSource = DataViewGrid

                        grid = gvFrame3VirHistorique
                End Select


            Case ModuleVIREUR.ValeurModule

                Select Case strNoeudGestion

                    Case ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE, ModuleVIREUR.VIREUR_BENEFICIAIRES, ModuleVIREUR.VIREUR_GROUPE_BENEF, ModuleVIREUR.VIREUR_BANQUE, ModuleVIREUR.VIREUR_VIREMENTS_GROUPES, ModuleVIREUR.VIREUR_EN_COURS

                    Case ModuleVIREUR.VIREUR_HISTORIQUE

                        DataViewGrid = New DataView(General.gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3VIREUR_HISTORIQUE"))

                        gcFrame3VirEuroHistorique.DataSource = DataViewGrid

                        grid = gvFrame3VirEuroHistorique

                End Select

            Case ModuleVIRINT.ValeurModule

                Select Case strNoeudGestion

                    Case ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE, ModuleVIRINT.VIRINT_BENEFICIAIRES, ModuleVIRINT.VIRINT_GROUPE_BENEF, ModuleVIRINT.VIRINT_BANQUE, ModuleVIRINT.VIRINT_VIREMENTS_GROUPES, ModuleVIRINT.VIRINT_EN_COURS

                    Case ModuleVIRINT.VIRINT_HISTORIQUE

                        DataViewGrid = New DataView(General.gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3VIRINT_HISTORIQUE"))
                        gcFrame3VirIntHistorique.DataSource = DataViewGrid
                        grid = gvFrame3VirIntHistorique

                End Select

            Case ModuleMT101.ValeurModule

                Select Case strNoeudGestion

                    Case ModuleMT101.MT101_VIREMENT_EN_ATTENTE, ModuleMT101.MT101_BENEFICIAIRES, ModuleMT101.MT101_GROUPE_BENEF, ModuleMT101.MT101_BANQUE, ModuleMT101.MT101_VIREMENTS_GROUPES, ModuleMT101.MT101_EN_COURS

                    Case ModuleMT101.MT101_HISTORIQUE
                        DataViewGrid = New DataView(General.gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3VIRINT_HISTORIQUE"))
                        gcFrame3MT101Historique.DataSource = DataViewGrid
                        grid = gvFrame3MT101Historique
                End Select
            Case ModulePrelevement.ValeurModule

                Select Case strNoeudGestion

                    Case ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE, ModulePrelevement.PREL_DESTINATAIRES, ModulePrelevement.PREL_GROUPE_DEST, ModulePrelevement.PREL_GENERATION_AUTOMATIQUE, ModulePrelevement.PREL_PRELEVEMENTS_GROUPES, ModulePrelevement.PREL_EN_COURS

                    Case ModulePrelevement.PREL_HISTORIQUE
                        DataViewGrid = New DataView(General.gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3PREL_HISTORIQUE"))

                        'Attacher la source de données à la grille
                        gcFrame3PrelHistorique.DataSource = DataViewGrid

                        grid = gvFrame3PrelHistorique
                End Select

            Case ModuleSEPACreditTransfert.ValeurModule


                Select Case strNoeudGestion

                    Case ModuleSEPACreditTransfert.SCT_EN_ATTENTE, ModuleSEPACreditTransfert.SCT_BENEFICIAIRES, ModuleSEPACreditTransfert.SCT_GROUPE_BENEF, ModuleSEPACreditTransfert.SCT_BANQUE, ModuleSEPACreditTransfert.SCT_GROUPES, ModuleSEPACreditTransfert.SCT_EN_COURS

                    Case ModuleSEPACreditTransfert.SCT_HISTORIQUE
                        'Datatable par défaut
                        DataViewGrid = New DataView(General.gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3SCT_HISTORIQUE"))
                        'Attacher la source de données à la grille
                        gcFrame3SCTHistorique.DataSource = DataViewGrid

                        grid = gvFrame3SCTHistorique

                End Select


            Case ModuleSEPADebitDirect.ValeurModule

                Select Case strNoeudGestion

                    Case ModuleSEPADebitDirect.SDD_EN_ATTENTE, ModuleSEPADebitDirect.SDD_DESTINATAIRES, ModuleSEPADebitDirect.SDD_GROUPE_DEST, ModuleSEPADebitDirect.SDD_BANQUE, ModuleSEPADebitDirect.SDD_GROUPES, ModuleSEPADebitDirect.SDD_EN_COURS

                    Case ModuleSEPADebitDirect.SDD_HISTORIQUE

                        'Datatable par défaut
                        DataViewGrid = New DataView(General.gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3SDD_HISTORIQUE"))

                        gcFrame3SDDHistorique.DataSource = DataViewGrid

                        grid = gvFrame3SDDHistorique

                    ' The mandate-management node is matched but binds no Frame 3 grid, like the
                    ' first Case of this block.
                    Case ModuleSEPADebitDirect.SDD_GESTION_DES_MANDATS

                End Select


            Case ModuleSEPADebitDirectB2B.ValeurModule

                Select Case strNoeudGestion

                    Case ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE, ModuleSEPADebitDirectB2B.SDD_B2B_DESTINATAIRES, ModuleSEPADebitDirectB2B.SDD_B2B_GROUPE_DEST, ModuleSEPADebitDirectB2B.SDD_B2B_BANQUE, ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES, ModuleSEPADebitDirectB2B.SDD_B2B_EN_COURS

                    Case ModuleSEPADebitDirectB2B.SDD_B2B_HISTORIQUE

                        DataViewGrid = New DataView(General.gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3SDD_B2B_HISTORIQUE"))

                        gcFrame3SDD_B2BHistorique.DataSource = DataViewGrid

                        grid = gvFrame3SDD_B2BHistorique

                    Case ModuleSEPADebitDirectB2B.SDD_B2B_GESTION_DES_MANDATS

                End Select

            ' This module binds two different grids: one for history and one for additional
            ' information. The tracking node SMR_SUIVI_FLUX is among those that bind nothing.
            Case ModuleSEPAmailRUBIS.ValeurModule

                Select Case strNoeudGestion

                    Case ModuleSEPAmailRUBIS.SMR_EN_ATTENTE, ModuleSEPAmailRUBIS.SMR_DESTINATAIRES, ModuleSEPAmailRUBIS.SMR_GROUPE_DEST, ModuleSEPAmailRUBIS.SMR_GENERATION_AUTO, ModuleSEPAmailRUBIS.SMR_GROUPES, ModuleSEPAmailRUBIS.SMR_EN_COURS, ModuleSEPAmailRUBIS.SMR_SUIVI_FLUX


                    Case ModuleSEPAmailRUBIS.SMR_HISTORIQUE

                        DataViewGrid = New DataView(General.gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3SMR_HISTORIQUE"))

                        'Attacher la source de données à la grille
                        gcFrame3SMRHistorique.DataSource = DataViewGrid

                        grid = gvFrame3SMRHistorique

                    ' Second grid of this module. Its layout is read from its own file, named from
                    ' this node value.
                    Case ModuleSEPAmailRUBIS.SMR_INFOS_COMPLEMENTAIRES

                        DataViewGrid = New DataView(General.gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3SMR_INFORMATIONS_COMPLEMENTAIRES"))

                        'Attacher la source de données à la grille
                        gcFrame3SMRInfoCompl.DataSource = DataViewGrid

                        grid = gvFrame3SMRInfoCompl


                End Select

            Case ModuleReleve.ValeurModule

                Select Case strNoeudGestion

                    ' One node drives three overlapping grid controls. The file type of the row
                    ' selected in the frame 2 list decides which table is bound, which control is
                    ' shown and which layout file applies.
                    Case ModuleReleve.REL_FICHIERS_A_INTEGRER

                        Dim intTypeDuFichier As Int32 = 0

                        ' While language administration is in progress, type 0 is used instead of
                        ' reading the frame 2 selection. That 0 then goes through the same
                        ' comparisons below as any other value.
                        If gblnAdministrationDesLanguesEnCours = True Then

                            intTypeDuFichier = 0

                        Else

                            ' Reads the TYPE_FICHIER column of the row that
                            ' DataGrid1.DataGridRecupererLigneSelectionnee returns for the frame 2
                            ' list, stored as an Int32 for the comparisons below.
                            intTypeDuFichier = DataGrid1.DataGridRecupererLigneSelectionnee(DataGrid1.gvFrame2ReleveFichiersAIntegrer)("TYPE_FICHIER")

                        End If


                        ' Each branch makes exactly one of the three controls visible and hides
                        ' the other two, so the control on screen is the one whose table was just
                        ' bound.
                        If intTypeDuFichier = TurboDLL.AccesDonnees.AccesDonnees.eTypeFichiersIntegres.Releve Then

                            DataViewGrid = New DataView(General.gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3REL_FICHIERS_A_INTEGRER"))

                            'Attacher la source de données à la grille
                            gcFrame3ReleveFichiersAIntegrer.DataSource = DataViewGrid

                            gcFrame3ReleveFichiersAIntegrer.Visible = True
                            gcFrame3ReleveFichiersAIntegrerReleveLcr.Visible = False
                            gcFrame3ReleveFichiersAIntegrerEcrituresComptables.Visible = False

                            grid = gvFrame3ReleveFichiersAIntegrer

                        ElseIf intTypeDuFichier = TurboDLL.AccesDonnees.AccesDonnees.eTypeFichiersIntegres.EcrituresComptables Then

                            DataViewGrid = New DataView(General.gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3REL_FICHIERS_A_INTEGRER_ECRITURES_COMPTABLES"))

                            'Attacher la source de données à la grille
                            gcFrame3ReleveFichiersAIntegrerEcrituresComptables.DataSource = DataViewGrid

                            ' For a node value N, the layout file becomes
                            ' DNEcrituresComptables.xml, so this grid's columns are stored apart
                            ' from the default DN.xml used by the statement grid.
                            strExtensionLayout = "EcrituresComptables.xml"
                            gcFrame3ReleveFichiersAIntegrer.Visible = False
                            gcFrame3ReleveFichiersAIntegrerReleveLcr.Visible = False
                            gcFrame3ReleveFichiersAIntegrerEcrituresComptables.Visible = True

                            grid = gvFrame3ReleveFichiersAIntegrerEcrituresComptables

                        Else

                            ' Any type value other than Releve and EcrituresComptables falls here
                            ' and shows the LCR statement grid.
                            DataViewGrid = New DataView(General.gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3REL_FICHIERS_A_INTEGRER_RELEVE_LCR"))

                            'Attacher la source de données à la grille
                            gcFrame3ReleveFichiersAIntegrerReleveLcr.DataSource = DataViewGrid

                            ' For a node value N, this gives DNLCR.xml, a third file separate from
                            ' DN.xml and DNEcrituresComptables.xml.
                            strExtensionLayout = "LCR.xml"
                            gcFrame3ReleveFichiersAIntegrer.Visible = False
                            gcFrame3ReleveFichiersAIntegrerReleveLcr.Visible = True
                            gcFrame3ReleveFichiersAIntegrerEcrituresComptables.Visible = False

                            grid = gvFrame3ReleveFichiersAIntegrerReleveLcr

                        End If


                    Case ModuleReleve.REL_RELEVE

                        'On peux afficher les données avec cette requete SQL Select distinct NUMERO_COMPTE FROM [REL_Releves] 
                        'pour afficher les relevés par compte
                        'Returns :Tous les relevés avec tous les comptes

                        DataViewGrid = New DataView(General.gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3REL_RELEVE"))

                        'Attacher la source de données à la grille
                        gcFrame3ReleveExtraits.DataSource = DataViewGrid

                        grid = gvFrame3ReleveExtraits


                    ' The entries node and the plain cash-flow table node bind no Frame 3 grid;
                    ' only the detailed cash-flow table below does.
                    Case ModuleReleve.REL_ECRITURES, ModuleReleve.REL_TABLEAU_DE_TRESORERIE


                    Case ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE


                        DataViewGrid = New DataView(General.gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3REL_TABLEAU_DE_TRESORERIE_DETAILLE"))

                        'Attacher la source de données à la grille
                        gcFrame3ReleveTableauTresoDetaille.DataSource = DataViewGrid

                        grid = gvFrame3ReleveTableauTresoDetaille


                    Case ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES


                        DataViewGrid = New DataView(General.gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3REL_INFORMATIONS_COMPLEMENTAIRES"))

                        'Attacher la source de données à la grille
                        gcFrame3ReleveInfoCompl.DataSource = DataViewGrid

                        grid = gvFrame3ReleveInfoCompl


                    Case ModuleReleve.REL_REPONSE_AUX_LCR


                        DataViewGrid = New DataView(General.gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3REL_REPONSE_AUX_LCR"))

                        'Attacher la source de données à la grille
                        gcFrame3ReleveReponsesAuxLcrEnAttente.DataSource = DataViewGrid

                        grid = gvFrame3ReleveReponsesAuxLcrEnAttente

                End Select

            Case ModuleTransmission.ValeurModule

                Select Case strNoeudGestion

                    Case ModuleTransmission.TRANS_BOITE_DENVOI


                        DataViewGrid = New DataView(General.gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3TRANS_BOITE_DENVOI"))
                        gcFrame3TransmissionBoiteEnvoi.DataSource = DataViewGrid
                        grid = gvFrame3TransmissionBoiteEnvoi


                    ' The action log, server and operation nodes match without binding, leaving
                    ' grid as Nothing.
                    Case ModuleTransmission.TRANS_JOURNAL_ACTION, ModuleTransmission.TRANS_SERVEUR, ModuleTransmission.TRANS_OPERATION


                    Case ModuleTransmission.TRANS_SCENARIO


                        DataViewGrid = New DataView(General.gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3TRANS_SCENARIO"))

                        'Attacher la source de données à la grille
                        gcFrame3TransmissionScenarios.DataSource = DataViewGrid

                        grid = gvFrame3TransmissionScenarios

                End Select

            Case ModuleParapheur.ValeurModule

                Select Case strNoeudGestion

                    Case ModuleParapheur.PARAPH_FICHIERS_EN_ATTENTE
                        DataViewGrid = New DataView(General.gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3PARAPH_FICHIERS_EN_ATTENTE"))
                        gcFrame3ParapheurFichiersEnAttente.DataSource = DataViewGrid
                        grid = gvFrame3ParapheurFichiersEnAttente
                    ' The history node of this module binds no Frame 3 grid.
                    Case ModuleParapheur.PARAPH_HISTORIQUE

                End Select


            ' Both company nodes are matched but bind nothing, so grid stays Nothing for the whole
            ' module.
            Case ModuleSociete.ValeurModule

                Select Case strNoeudGestion

                    Case ModuleSociete.SOC_DOMICILIATION

                    Case ModuleSociete.SOC_COMPTE_BANCAIRE

                End Select


        End Select


        ' Everything in this Try is best effort. Any exception is swallowed by the empty Catch,
        ' including one from calling RestoreLayoutFromXml while grid is still Nothing, and the
        ' grid keeps whatever layout it had. Only exceptions raised here are absorbed; one raised
        ' earlier in the method leaves blnGrilleEnCoursDInitialisation at True.
        Try

            ' The path is rebuilt from gstrCheminFichiersXML, "D", the live node global and the
            ' suffix on every use. With no file, the grid keeps its current layout and no
            ' translation pass runs.
            If System.IO.File.Exists(Path.Combine(General.gstrCheminFichiersXML, "D" & gstrNoeudSelectionne & strExtensionLayout)) = True Then

                ' FileAttributes.ReadOnly is 1 and Archive is 32, so this test matches attribute
                ' values 33 and 1 exactly. It then replaces them with Archive alone, which clears
                ' the read-only flag. A read-only file carrying any other flag, such as Hidden (1
                ' + 2 + 32 = 35), is left unchanged.
                If (((System.IO.File.GetAttributes(Path.Combine(General.gstrCheminFichiersXML, "D" & gstrNoeudSelectionne & strExtensionLayout)) = (FileAttributes.ReadOnly + FileAttributes.Archive)) Or (System.IO.File.GetAttributes(Path.Combine(General.gstrCheminFichiersXML, "D" & gstrNoeudSelectionne & strExtensionLayout)) = FileAttributes.ReadOnly))) Then System.IO.File.SetAttributes(Path.Combine(General.gstrCheminFichiersXML, "D" & gstrNoeudSelectionne & strExtensionLayout), FileAttributes.Archive)

                ' FullLayout asks the grid to restore every layout category stored in the file,
                ' not just a subset such as appearance.
                grid.RestoreLayoutFromXml(Path.Combine(General.gstrCheminFichiersXML, "D" & gstrNoeudSelectionne & strExtensionLayout), DevExpress.Utils.OptionsLayoutBase.FullLayout)

                ' Runs only when a layout file exists, and after the restore, so the translation
                ' routine works on the grid as restored.
                TurboDLL.General.GeneralRechercherControlATraduire(grid)

            End If

        Catch ex As Exception

        End Try

        'Enregistrement automatique XML
        blnGrilleEnCoursDInitialisation = False

    End Sub


End Module
