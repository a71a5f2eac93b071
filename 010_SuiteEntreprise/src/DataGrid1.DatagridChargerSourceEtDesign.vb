' Binds the grid for the selected module and tree node to a new DataView over the matching table
' of gfrmFormDonnees.DataSetGrilleFrame2, stores that view in the shared DataViewGrid, and then
' restores the grid's column layout from an XML file named after the node. Two nested Select Case
' blocks pick the grid: the outer one switches on TurboDLL.General.gstrModuleSelectionne and the
' inner one on gstrNoeudSelectionne. The chosen GridView is kept in a local variable for the final
' layout step. The shared flag blnGrilleEnCoursDInitialisation is raised for the whole call and
' lowered on each exit that does not throw. Data sources are assigned before the layout is read,
' so the layout is always applied to a grid that is already bound.
Partial Module DataGrid1

    ''' <summary>
    ''' Takes no arguments and reads everything from module-level state: the selected module and
    ''' node strings, the form that owns DataSetGrilleFrame2, the layout folder
    ''' gstrCheminFichiersXML, and the grid controls and their views. Set the selection strings
    ''' before calling. Both the table and the layout file are chosen from their values at the
    ''' moment of the call, so calling too early binds and lays out the previously selected node.
    ''' </summary>
    Public Sub DatagridChargerSourceEtDesign()

        ' Suffix appended to the node string to form the layout file name. It is fixed at ".xml",
        ' so a node value of "ABC" maps to ABC.xml inside gstrCheminFichiersXML.
        Dim strExtension As String
        ' Receives the view of whichever grid the Select Case binds. When no case assigns it, it
        ' stays Nothing. The layout restore at the end runs only when it is set.
        Dim grdView As DevExpress.XtraGrid.Views.Grid.GridView

        strExtension = ".xml"
        ' Starting at Nothing is what lets the final If skip the layout file. That happens for an
        ' unlisted module, an unlisted node, or a matching case that assigns no view.
        grdView = Nothing
        ' Raised before anything is read or bound. Every DataSource assignment and the layout
        ' restore below therefore run while the flag reads True.
        blnGrilleEnCoursDInitialisation = True
        ' The send-box shortcut applies only after a grid has been bound at least once. On the
        ' very first call DataViewGrid is Nothing, the INI file is not opened, and the send box is
        ' bound normally through the Transmission case below. AndAlso matters here: it keeps
        ' .Table from being read on a Nothing view.
        If Not DataViewGrid Is Nothing AndAlso Not DataViewGrid.Table Is Nothing Then

            ' Looks up key BoiteEnvoiAsync in section TRANSMISSION of bpeuro.ini in the
            ' application folder, using "True" when the key is absent, and converts the text with
            ' CBool. "True" and "False" convert directly, and numeric text converts by value, so
            ' "0" gives False. Text that is neither makes CBool throw, and since nothing catches
            ' it the flag stays True. A new reader object is built on each call, so the key is
            ' looked up every time this runs.
            If CBool(New TurboDLL.GestionDesFichiersIni.GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, _
                                                                                                 "bpeuro.ini")).LireINI( _
                                                                                                                    "TRANSMISSION", "BoiteEnvoiAsync", _
                                                                                                                    "True")) Then
                ' With the setting on and the send box selected, the method leaves without
                ' touching anything else. The send-box grid keeps its DataSource, DataViewGrid
                ' keeps its current view, and no layout is restored. Example: DataViewGrid already
                ' bound, key absent so the default "True" applies, node TRANS_BOITE_DENVOI, so the
                ' method returns here. With the key set to "False", control goes on and rebinds
                ' the send box like any other node.
                If gstrNoeudSelectionne = TurboDLL.AccesModules.ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI Then
                    ' This exit returns before the last line of the method, so
                    ' blnGrilleEnCoursDInitialisation is lowered here before leaving.
                    blnGrilleEnCoursDInitialisation = False
                    Exit Sub
                End If
            End If
        End If


        ' The outer switch is on the module string. A module not listed here matches no case, so
        ' DataViewGrid keeps its previous view, grdView stays Nothing, no layout is read, and only
        ' the flag reset at the end takes effect.
        Select Case TurboDLL.General.gstrModuleSelectionne
            Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.ValeurModule
                ' Inside each module, the node string picks one table, one GridControl and its
                ' GridView. A node not listed for the module binds nothing and behaves like an
                ' unlisted module.
                Select Case gstrNoeudSelectionne
                    Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE
                        ' In this case the grid gets a second DataView built over the same table,
                        ' not the instance stored in DataViewGrid. The grid and DataViewGrid
                        ' therefore share the rows but not Sort, RowFilter or RowStateFilter. A
                        ' filter set later on DataViewGrid does not change what
                        ' gcFrame2PortEnAttente displays.
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTablePORT_PORTEFEUILLE"))
                        gcFrame2PortEnAttente.DataSource = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTablePORT_PORTEFEUILLE"))
                        ' grdView must be the view of the grid control bound just above. The
                        ' layout file is keyed by node and is applied to this view, so pairing it
                        ' with another grid's view would put this node's layout on that grid.
                        grdView = gvFrame2PortEnAttente

                    ' The remaining cases follow one pattern: create a new DataView over the named
                    ' table, store it in DataViewGrid, give the same instance to the grid control,
                    ' and record the grid's view. A new DataView is made on every call, so sort or
                    ' filter settings on the previous DataViewGrid do not carry over.
                    Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.PORT_CLIENTS
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTablePORT_CLIENTS"))
                        gcFrame2PortClients.DataSource = DataViewGrid
                        grdView = gvFrame2PortClients
                    Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.PORT_RISQUE_CLIENT
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTablePORT_RISQUE_CLIENT"))
                        gcFrame2PortGestionRisqueClient.DataSource = DataViewGrid
                        grdView = gvFrame2PortGestionRisqueClient
                    ' Both node values share one Case, and the inner If chooses the table, grid
                    ' and view for each. The Case already restricts the node to these two values,
                    ' so one of the branches always runs.
                    Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.PORT_EN_COURS_CC, TurboDLL.AccesModules.ListeModule.ModulePortefeuille.PORT_EN_COURS_CB
                        If gstrNoeudSelectionne = TurboDLL.AccesModules.ListeModule.ModulePortefeuille.PORT_EN_COURS_CC Then
                            DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTablePORT_EN_COURS_CC"))
                            gcFrame2PortEncoursCC.DataSource = DataViewGrid
                            grdView = gvFrame2PortEncoursCC
                        ElseIf gstrNoeudSelectionne = TurboDLL.AccesModules.ListeModule.ModulePortefeuille.PORT_EN_COURS_CB Then
                            DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTablePORT_EN_COURS_CB"))
                            gcFrame2PortEncoursCB.DataSource = DataViewGrid
                            grdView = gvFrame2PortEncoursCB
                        End If

                    ' Same pattern for the history node. The table name repeats the node
                    ' constant's identifier after a DataTable prefix: PORT_HISTORIQUE reads
                    ' DataTablePORT_HISTORIQUE.
                    Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.PORT_HISTORIQUE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTablePORT_HISTORIQUE"))
                        gcFrame2PortHistorique.DataSource = DataViewGrid
                        grdView = gvFrame2PortHistorique
                End Select
                '************************************************************************************************************
            Case TurboDLL.AccesModules.ListeModule.ModuleVirement.ValeurModule
                ' Transfer module. Tables are looked up by name string at run time, so renaming a
                ' table in DataSetGrilleFrame2 requires the same change to the string here. The
                ' compiler does not check it.
                Select Case gstrNoeudSelectionne
                    ' Example: module ModuleVirement with node VIR_VIREMENT_EN_ATTENTE binds
                    ' DataTableVIR_VIREMENT_EN_ATTENTE to gcFrame2VirEnAttente. The layout is then
                    ' read from the file named after that node's value.
                    Case TurboDLL.AccesModules.ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIR_VIREMENT_EN_ATTENTE"))
                        gcFrame2VirEnAttente.DataSource = DataViewGrid
                        grdView = gvFrame2VirEnAttente

                    Case TurboDLL.AccesModules.ListeModule.ModuleVirement.VIR_BENEFICIAIRES
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIR_BENEFICIAIRES"))
                        gcFrame2VirBeneficiaires.DataSource = DataViewGrid
                        grdView = gvFrame2VirBeneficiaires

                    Case TurboDLL.AccesModules.ListeModule.ModuleVirement.VIR_GROUPE_BENEF
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIR_GROUPE_BENEF"))
                        gcFrame2VirGroupesDeBenef.DataSource = DataViewGrid
                        grdView = gvFrame2VirGroupesDeBenef

                    Case TurboDLL.AccesModules.ListeModule.ModuleVirement.VIR_VIREMENTS_GROUPES
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIR_VIREMENTS_GROUPES"))
                        gcFrame2VirVirGroupes.DataSource = DataViewGrid
                        grdView = gvFrame2VirVirGroupes

                    Case TurboDLL.AccesModules.ListeModule.ModuleVirement.VIR_EN_COURS
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIR_EN_COURS"))
                        gcFrame2VirEncours.DataSource = DataViewGrid
                        grdView = gvFrame2VirEncours

                    Case TurboDLL.AccesModules.ListeModule.ModuleVirement.VIR_HISTORIQUE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIR_HISTORIQUE"))
                        gcFrame2VirHistorique.DataSource = DataViewGrid
                        grdView = gvFrame2VirHistorique

                End Select
                '************************************************************************************************************
            Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.ValeurModule
                ' This module follows the same pattern as the transfer module and adds a bank
                ' node. Each node has its own DataTableVIREUR_ table and its own gcFrame2VirEuro
                ' grid.
                Select Case gstrNoeudSelectionne
                    Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIREUR_VIREMENT_EN_ATTENTE"))
                        gcFrame2VirEuroEnAttente.DataSource = DataViewGrid
                        grdView = gvFrame2VirEuroEnAttente

                    Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.VIREUR_BENEFICIAIRES
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIREUR_BENEFICIAIRES"))
                        gcFrame2VirEuroBeneficiaires.DataSource = DataViewGrid
                        grdView = gvFrame2VirEuroBeneficiaires

                    Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.VIREUR_GROUPE_BENEF
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIREUR_GROUPE_BENEF"))
                        gcFrame2VirEuroGroupeDeBenef.DataSource = DataViewGrid
                        grdView = gvFrame2VirEuroGroupeDeBenef

                    ' The bank list binds DataTableVIREUR_BANQUE to its own grid. Its layout file
                    ' is separate from the other nodes' because the file name comes from the node
                    ' value.
                    Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.VIREUR_BANQUE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIREUR_BANQUE"))
                        gcFrame2VirEuroBanques.DataSource = DataViewGrid
                        grdView = gvFrame2VirEuroBanques

                    Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENTS_GROUPES
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIREUR_VIREMENTS_GROUPES"))
                        gcFrame2VirEuroVirGroupes.DataSource = DataViewGrid
                        grdView = gvFrame2VirEuroVirGroupes

                    Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.VIREUR_EN_COURS
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIREUR_EN_COURS"))
                        gcFrame2VirEuroEncours.DataSource = DataViewGrid
                        grdView = gvFrame2VirEuroEncours

                    Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.VIREUR_HISTORIQUE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIREUR_HISTORIQUE"))
                        gcFrame2VirEuroHistorique.DataSource = DataViewGrid
                        grdView = gvFrame2VirEuroHistorique

                End Select
                '************************************************************************************************************
            Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.ValeurModule
                ' Like the module above, with an extra node for countries and currencies. Each
                ' node binds a DataTableVIRINT_ table to a gcFrame2VirInt grid.
                Select Case gstrNoeudSelectionne
                    Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIRINT_VIREMENT_EN_ATTENTE"))
                        gcFrame2VirIntEnAttente.DataSource = DataViewGrid
                        grdView = gvFrame2VirIntEnAttente

                    Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_BENEFICIAIRES
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIRINT_BENEFICIAIRES"))
                        gcFrame2VirIntBeneficiaires.DataSource = DataViewGrid
                        grdView = gvFrame2VirIntBeneficiaires

                    Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_GROUPE_BENEF
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIRINT_GROUPE_BENEF"))
                        gcFrame2VirIntGroupeDeBenef.DataSource = DataViewGrid
                        grdView = gvFrame2VirIntGroupeDeBenef

                    Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_BANQUE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIRINT_BANQUE"))
                        gcFrame2VirIntBanques.DataSource = DataViewGrid
                        grdView = gvFrame2VirIntBanques

                    ' The countries and currencies node binds DataTableVIRINT_PAYS_DEVISES. The
                    ' MT101 module below reads this same table.
                    Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_PAYS_DEVISES
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIRINT_PAYS_DEVISES"))
                        gcFrame2VirIntPaysDevises.DataSource = DataViewGrid
                        grdView = gvFrame2VirIntPaysDevises

                    Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_VIREMENTS_GROUPES
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIRINT_VIREMENTS_GROUPES"))
                        gcFrame2VirIntVirGroupes.DataSource = DataViewGrid
                        grdView = gvFrame2VirIntVirGroupes

                    Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_EN_COURS
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIRINT_EN_COURS"))
                        gcFrame2VirIntEncours.DataSource = DataViewGrid
                        grdView = gvFrame2VirIntEncours

                    Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_HISTORIQUE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIRINT_HISTORIQUE"))
                        gcFrame2VirIntHistorique.DataSource = DataViewGrid
                        grdView = gvFrame2VirIntHistorique
                End Select
                '************************************************************************************************************
            Case TurboDLL.AccesModules.ListeModule.ModuleMT101.ValeurModule
                ' MT101 nodes read the same VIRINT tables as the module above and bind them to
                ' MT101 grids. For example, MT101_BENEFICIAIRES reads
                ' DataTableVIRINT_BENEFICIAIRES. Both modules display the same rows, but each grid
                ' gets its own DataView and its own layout file, keyed by its own node value.
                Select Case gstrNoeudSelectionne
                    Case TurboDLL.AccesModules.ListeModule.ModuleMT101.MT101_VIREMENT_EN_ATTENTE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIRINT_VIREMENT_EN_ATTENTE"))
                        gcFrame2MT101EnAttente.DataSource = DataViewGrid
                        grdView = gvFrame2MT101EnAttente

                    Case TurboDLL.AccesModules.ListeModule.ModuleMT101.MT101_BENEFICIAIRES
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIRINT_BENEFICIAIRES"))
                        gcFrame2MT101Beneficiaires.DataSource = DataViewGrid
                        grdView = gvFrame2MT101Beneficiaires

                    Case TurboDLL.AccesModules.ListeModule.ModuleMT101.MT101_GROUPE_BENEF
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIRINT_GROUPE_BENEF"))
                        gcFrame2MT101GroupeDeBenef.DataSource = DataViewGrid
                        grdView = gvFrame2MT101GroupeDeBenef

                    Case TurboDLL.AccesModules.ListeModule.ModuleMT101.MT101_BANQUE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIRINT_BANQUE"))
                        gcFrame2MT101Banques.DataSource = DataViewGrid
                        grdView = gvFrame2MT101Banques

                    Case TurboDLL.AccesModules.ListeModule.ModuleMT101.MT101_PAYS_DEVISES
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIRINT_PAYS_DEVISES"))
                        gcFrame2MT101PaysDevises.DataSource = DataViewGrid
                        grdView = gvFrame2MT101PaysDevises

                    Case TurboDLL.AccesModules.ListeModule.ModuleMT101.MT101_VIREMENTS_GROUPES
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIRINT_VIREMENTS_GROUPES"))
                        gcFrame2MT101MT101Groupes.DataSource = DataViewGrid
                        grdView = gvFrame2MT101MT101Groupes

                    Case TurboDLL.AccesModules.ListeModule.ModuleMT101.MT101_EN_COURS
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIRINT_EN_COURS"))
                        gcFrame2MT101Encours.DataSource = DataViewGrid
                        grdView = gvFrame2MT101Encours

                    Case TurboDLL.AccesModules.ListeModule.ModuleMT101.MT101_HISTORIQUE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableVIRINT_HISTORIQUE"))
                        gcFrame2MT101Historique.DataSource = DataViewGrid
                        grdView = gvFrame2MT101Historique
                End Select
                '************************************************************************************************************
            Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.ValeurModule
                ' Direct-debit module. It uses destination lists and an automatic-generation node
                ' in place of the bank and country nodes, with tables prefixed DataTablePREL_.
                Select Case gstrNoeudSelectionne
                    Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTablePREL_PRELEVEMENT_EN_ATTENTE"))
                        gcFrame2PrelEnAttente.DataSource = DataViewGrid
                        grdView = gvFrame2PrelEnAttente

                    Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_DESTINATAIRES
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTablePREL_DESTINATAIRES"))
                        gcFrame2PrelDestinataires.DataSource = DataViewGrid
                        grdView = gvFrame2PrelDestinataires

                    Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_GROUPE_DEST
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTablePREL_GROUPE_DEST"))
                        gcFrame2PreGroupesDeDest.DataSource = DataViewGrid
                        grdView = gvFrame2PreGroupesDeDest

                    ' The automatic-generation node binds DataTablePREL_GENERATION_AUTOMATIQUE to
                    ' gcFrame2PrelGenerationAuto. The pattern is the same as the other nodes.
                    Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_GENERATION_AUTOMATIQUE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTablePREL_GENERATION_AUTOMATIQUE"))
                        gcFrame2PrelGenerationAuto.DataSource = DataViewGrid
                        grdView = gvFrame2PrelGenerationAuto

                    Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENTS_GROUPES
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTablePREL_PRELEVEMENTS_GROUPES"))
                        gcFrame2PrelPrelGroupes.DataSource = DataViewGrid
                        grdView = gvFrame2PrelPrelGroupes

                    Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_EN_COURS
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTablePREL_EN_COURS"))
                        gcFrame2PrelEncours.DataSource = DataViewGrid
                        grdView = gvFrame2PrelEncours

                    Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_HISTORIQUE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTablePREL_HISTORIQUE"))
                        gcFrame2PrelHistorique.DataSource = DataViewGrid
                        grdView = gvFrame2PrelHistorique
                End Select
                '************************************************************************************************************
            Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule
                ' This credit-transfer module follows the common pattern. Every node binds a
                ' DataTableSCT_ table whose suffix repeats the node identifier.
                Select Case gstrNoeudSelectionne
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_EN_ATTENTE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSCT_EN_ATTENTE"))
                        gcFrame2SCTEnAttente.DataSource = DataViewGrid
                        grdView = gvFrame2SCTEnAttente

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_BENEFICIAIRES
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSCT_BENEFICIAIRES"))
                        gcFrame2SCTBeneficiaires.DataSource = DataViewGrid
                        grdView = gvFrame2SCTBeneficiaires

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPE_BENEF
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSCT_GROUPE_BENEF"))
                        gcFrame2SCTGroupeDeBenef.DataSource = DataViewGrid
                        grdView = gvFrame2SCTGroupeDeBenef

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_BANQUE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSCT_BANQUE"))
                        gcFrame2SCTBanques.DataSource = DataViewGrid
                        grdView = gvFrame2SCTBanques

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPES
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSCT_GROUPES"))
                        gcFrame2SCTGroupes.DataSource = DataViewGrid
                        grdView = gvFrame2SCTGroupes

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_EN_COURS
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSCT_EN_COURS"))
                        gcFrame2SCTEncours.DataSource = DataViewGrid
                        grdView = gvFrame2SCTEncours

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_HISTORIQUE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSCT_HISTORIQUE"))
                        gcFrame2SCTHistorique.DataSource = DataViewGrid
                        grdView = gvFrame2SCTHistorique
                End Select
                '************************************************************************************************************
            Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                ' Here the table string does not always repeat the node identifier.
                ' SMR_GROUPE_DEST reads DataTableSMR_GROUPES_DEST, SMR_GENERATION_AUTO reads
                ' DataTableSMR_GENERATION_AUTOMATIQUE, and SMR_INFOS_COMPLEMENTAIRES reads
                ' DataTableSMR_INFORMATIONS_COMPLEMENTAIRES. Read the string in each case rather
                ' than deriving it from the node name.
                Select Case gstrNoeudSelectionne
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSMR_EN_ATTENTE"))
                        gcFrame2SMREnAttente.DataSource = DataViewGrid
                        grdView = gvFrame2SMREnAttente

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_DESTINATAIRES
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSMR_DESTINATAIRES"))
                        gcFrame2SMRDestinataires.DataSource = DataViewGrid
                        grdView = gvFrame2SMRDestinataires

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPE_DEST
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSMR_GROUPES_DEST"))
                        gcFrame2SMRGroupeDeDest.DataSource = DataViewGrid
                        grdView = gvFrame2SMRGroupeDeDest

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GENERATION_AUTO
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSMR_GENERATION_AUTOMATIQUE"))
                        gcFrame2SMRGeneAuto.DataSource = DataViewGrid
                        grdView = gvFrame2SMRGeneAuto

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPES
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSMR_GROUPES"))
                        gcFrame2SMRGroupes.DataSource = DataViewGrid
                        grdView = gvFrame2SMRGroupes

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_EN_COURS
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSMR_EN_COURS"))
                        gcFrame2SMREncours.DataSource = DataViewGrid
                        grdView = gvFrame2SMREncours

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_HISTORIQUE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSMR_HISTORIQUE"))
                        gcFrame2SMRHistorique.DataSource = DataViewGrid
                        grdView = gvFrame2SMRHistorique

                    ' The flow-tracking node binds DataTableSMR_SUIVI_FLUX to
                    ' gcFrame2SMR_SuiviFlux. The pattern is the same as the rest of the module.
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_SUIVI_FLUX
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSMR_SUIVI_FLUX"))
                        gcFrame2SMR_SuiviFlux.DataSource = DataViewGrid
                        grdView = gvFrame2SMR_SuiviFlux

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_INFOS_COMPLEMENTAIRES
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSMR_INFORMATIONS_COMPLEMENTAIRES"))
                        gcFrame2SMRInfoCompl.DataSource = DataViewGrid
                        grdView = gvFrame2SMRInfoCompl
                End Select
                '************************************************************************************************************
            Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule
                ' This module follows the common pattern, with a bank node and a
                ' mandate-management node added. Every table string here repeats its node
                ' identifier after the DataTable prefix.
                Select Case gstrNoeudSelectionne
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSDD_EN_ATTENTE"))
                        gcFrame2SDDEnAttente.DataSource = DataViewGrid
                        grdView = gvFrame2SDDEnAttente

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_DESTINATAIRES
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSDD_DESTINATAIRES"))
                        gcFrame2SDDDestinataires.DataSource = DataViewGrid
                        grdView = gvFrame2SDDDestinataires

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GROUPE_DEST
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSDD_GROUPE_DEST"))
                        gcFrame2SDDGroupeDeDest.DataSource = DataViewGrid
                        grdView = gvFrame2SDDGroupeDeDest

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_BANQUE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSDD_BANQUE"))
                        gcFrame2SDDBanques.DataSource = DataViewGrid
                        grdView = gvFrame2SDDBanques

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GENERATION_AUTOMATIQUE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSDD_GENERATION_AUTOMATIQUE"))
                        gcFrame2SDDGeneAuto.DataSource = DataViewGrid
                        grdView = gvFrame2SDDGeneAuto

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GROUPES
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSDD_GROUPES"))
                        gcFrame2SDDGroupes.DataSource = DataViewGrid
                        grdView = gvFrame2SDDGroupes

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_COURS
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSDD_EN_COURS"))
                        gcFrame2SDDEncours.DataSource = DataViewGrid
                        grdView = gvFrame2SDDEncours

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_HISTORIQUE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSDD_HISTORIQUE"))
                        gcFrame2SDDHistorique.DataSource = DataViewGrid
                        grdView = gvFrame2SDDHistorique

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GESTION_DES_MANDATS
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSDD_GESTION_DES_MANDATS"))
                        gcFrame2SDDGestionDesMandats.DataSource = DataViewGrid
                        grdView = gvFrame2SDDGestionDesMandats
                End Select
                '************************************************************************************************************
            Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                ' This module mirrors the one above node for node. It uses separate
                ' DataTableSDD_B2B_ tables and separate gcFrame2SDD_B2B grids, so the two modules
                ' never share a DataView.
                Select Case gstrNoeudSelectionne
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSDD_B2B_EN_ATTENTE"))
                        gcFrame2SDD_B2BEnAttente.DataSource = DataViewGrid
                        grdView = gvFrame2SDD_B2BEnAttente

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_DESTINATAIRES
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSDD_B2B_DESTINATAIRES"))
                        gcFrame2SDD_B2BDestinataires.DataSource = DataViewGrid
                        grdView = gvFrame2SDD_B2BDestinataires

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPE_DEST
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSDD_B2B_GROUPE_DEST"))
                        gcFrame2SDD_B2BGroupeDeDest.DataSource = DataViewGrid
                        grdView = gvFrame2SDD_B2BGroupeDeDest

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_BANQUE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSDD_B2B_BANQUE"))
                        gcFrame2SDD_B2BBanques.DataSource = DataViewGrid
                        grdView = gvFrame2SDD_B2BBanques

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GENERATION_AUTOMATIQUE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSDD_B2B_GENERATION_AUTOMATIQUE"))
                        gcFrame2SDD_B2BGeneAuto.DataSource = DataViewGrid
                        grdView = gvFrame2SDD_B2BGeneAuto

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSDD_B2B_GROUPES"))
                        gcFrame2SDD_B2BGroupes.DataSource = DataViewGrid
                        grdView = gvFrame2SDD_B2BGroupes

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_COURS
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSDD_B2B_EN_COURS"))
                        gcFrame2SDD_B2BEncours.DataSource = DataViewGrid
                        grdView = gvFrame2SDD_B2BEncours

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_HISTORIQUE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSDD_B2B_HISTORIQUE"))
                        gcFrame2SDD_B2BHistorique.DataSource = DataViewGrid
                        grdView = gvFrame2SDD_B2BHistorique

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GESTION_DES_MANDATS
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSDD_B2B_GESTION_DES_MANDATS"))
                        gcFrame2SDD_B2BGestionDesMandats.DataSource = DataViewGrid
                        grdView = gvFrame2SDD_B2BGestionDesMandats
                End Select
                '************************************************************************************************************
            Case TurboDLL.AccesModules.ListeModule.ModuleReleve.ValeurModule
                ' Statement module. Each node binds its own DataTableREL_ table. The grid control
                ' names do not follow the node names, for example REL_RELEVE binds
                ' gcFrame2ReleveExtraits.
                Select Case gstrNoeudSelectionne
                    Case TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_FICHIERS_A_INTEGRER
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableREL_FICHIERS_A_INTEGRER"))
                        gcFrame2ReleveFichiersAIntegrer.DataSource = DataViewGrid
                        grdView = gvFrame2ReleveFichiersAIntegrer

                    Case TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_RELEVE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableREL_RELEVE"))
                        gcFrame2ReleveExtraits.DataSource = DataViewGrid
                        grdView = gvFrame2ReleveExtraits

                    Case TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_ECRITURES
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableREL_ECRITURES"))
                        gcFrame2ReleveEcritures.DataSource = DataViewGrid
                        grdView = gvFrame2ReleveEcritures

                    Case TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableREL_TABLEAU_DE_TRESORERIE"))
                        gcFrame2ReleveTableauTreso.DataSource = DataViewGrid
                        grdView = gvFrame2ReleveTableauTreso

                    Case TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableREL_INFORMATIONS_COMPLEMENTAIRES"))
                        gcFrame2ReleveInfoCompl.DataSource = DataViewGrid
                        grdView = gvFrame2ReleveInfoCompl

                    Case TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableREL_TABLEAU_DE_TRESORERIE_DETAILLE"))
                        gcFrame2ReleveTableauTresoDetaille.DataSource = DataViewGrid
                        grdView = gvFrame2ReleveTableauTresoDetaille

                    ' REL_REPONSE_AUX_LCR binds DataTableREL_REPONSE_AUX_LCR to
                    ' gcFrame2ReleveReponsesAuxLcrEnAttente. Its layout file is keyed by this
                    ' node's value.
                    Case TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_REPONSE_AUX_LCR
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableREL_REPONSE_AUX_LCR"))
                        gcFrame2ReleveReponsesAuxLcrEnAttente.DataSource = DataViewGrid
                        grdView = gvFrame2ReleveReponsesAuxLcrEnAttente
                End Select
                '************************************************************************************************************
            Case TurboDLL.AccesModules.ListeModule.ModuleTransmission.ValeurModule
                ' TRANS_BOITE_DENVOI reaches its case only when the early return at the top did
                ' not fire. That is the first load, when DataViewGrid is still Nothing, or when
                ' BoiteEnvoiAsync converts to False.
                Select Case gstrNoeudSelectionne
                    Case TurboDLL.AccesModules.ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableTRANS_BOITE_DENVOI"))
                        gcFrame2TransmissionBoiteEnvoi.DataSource = DataViewGrid
                        grdView = gvFrame2TransmissionBoiteEnvoi

                    Case TurboDLL.AccesModules.ListeModule.ModuleTransmission.TRANS_SERVEUR
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableTRANS_SERVEUR"))
                        gcFrame2TransmissionServeurs.DataSource = DataViewGrid
                        grdView = gvFrame2TransmissionServeurs

                    Case TurboDLL.AccesModules.ListeModule.ModuleTransmission.TRANS_OPERATION
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableTRANS_OPERATION"))
                        gcFrame2TransmissionOperations.DataSource = DataViewGrid
                        grdView = gvFrame2TransmissionOperations

                    Case TurboDLL.AccesModules.ListeModule.ModuleTransmission.TRANS_SCENARIO
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableTRANS_SCENARIO"))
                        gcFrame2TransmissionScenarios.DataSource = DataViewGrid
                        grdView = gvFrame2TransmissionScenarios

                    Case TurboDLL.AccesModules.ListeModule.ModuleTransmission.TRANS_JOURNAL_ACTION
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableTRANS_JOURNAL_ACTION"))
                        gcFrame2TransmissionJournalAction.DataSource = DataViewGrid
                        grdView = gvFrame2TransmissionJournalAction

                    Case TurboDLL.AccesModules.ListeModule.ModuleTransmission.TRANS_JOURNAL_TELETRANSMISSION
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableTRANS_JOURNAL_ACTION"))
                        gcFrame2TransmissionJournalTeletransmission.DataSource = DataViewGrid
                        grdView = gvFrame2TransmissionJournalTeletransmission

                End Select
                '************************************************************************************************************
            Case TurboDLL.AccesModules.ListeModule.ModuleParapheur.ValeurModule
                ' This module has two nodes, each with its own table and grid.
                Select Case gstrNoeudSelectionne
                    Case TurboDLL.AccesModules.ListeModule.ModuleParapheur.PARAPH_FICHIERS_EN_ATTENTE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTablePARAPH_FICHIERS_EN_ATTENTE"))
                        gcFrame2ParapheurFichiersEnAttente.DataSource = DataViewGrid
                        grdView = gvFrame2ParapheurFichiersEnAttente

                    Case TurboDLL.AccesModules.ListeModule.ModuleParapheur.PARAPH_HISTORIQUE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTablePARAPH_HISTORIQUE"))
                        gcFrame2ParapheurHistorique.DataSource = DataViewGrid
                        grdView = gvFrame2ParapheurHistorique

                End Select
                '************************************************************************************************************
            Case TurboDLL.AccesModules.ListeModule.ModuleSociete.ValeurModule
                ' Company module. Only some of its nodes bind a table.
                Select Case gstrNoeudSelectionne
                    Case TurboDLL.AccesModules.ListeModule.ModuleSociete.SOC_DOMICILIATION

                    Case TurboDLL.AccesModules.ListeModule.ModuleSociete.SOC_COMPTE_BANCAIRE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSOC_COMPTE_BANCAIRE"))
                        gcFrame2SocieteComptesBancaires.DataSource = DataViewGrid
                        grdView = gvFrame2SocieteComptesBancaires

                    Case TurboDLL.AccesModules.ListeModule.ModuleSociete.SOC_COMPTE_BANCAIRE_DEVISE
                        DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableSOC_COMPTE_BANCAIRE_DEVISE"))
                        gcFrame2SocieteComptesEnDevises.DataSource = DataViewGrid
                        grdView = gvFrame2SocieteComptesEnDevises

                    ' This node only chooses the view. No DataSource is set and DataViewGrid is
                    ' not replaced here, so the layout file is applied to whatever this grid is
                    ' already bound to.
                    Case TurboDLL.AccesModules.ListeModule.ModuleSociete.SOC_COMPTE_LIBRE
                        grdView = gvFrame2SocieteComptesPipot

                End Select
                '************************************************************************************************************
        End Select

        '************************************************************************************************************

        If System.IO.File.Exists(System.IO.Path.Combine(gstrCheminFichiersXML, gstrNoeudSelectionne + strExtension)) AndAlso Not (grdView Is Nothing) Then
            ' The test compares whole attribute values, not single bits. ReadOnly is 1 and Archive
            ' is 32, so only a value of exactly 33 or exactly 1 matches. A file that is ReadOnly
            ' and Hidden (value 3) does not match and keeps its read-only bit. The
            ' non-short-circuit Or calls GetAttributes twice.
            If System.IO.File.GetAttributes(System.IO.Path.Combine(gstrCheminFichiersXML, gstrNoeudSelectionne + strExtension)) = (IO.FileAttributes.ReadOnly Or IO.FileAttributes.Archive) Or _
                System.IO.File.GetAttributes(System.IO.Path.Combine(gstrCheminFichiersXML, gstrNoeudSelectionne + strExtension)) = IO.FileAttributes.ReadOnly Then
                ' SetAttributes replaces the whole attribute set with Archive alone. This drops
                ' ReadOnly, and any other bit, so the file is writable after this call.
                System.IO.File.SetAttributes(System.IO.Path.Combine(gstrCheminFichiersXML, gstrNoeudSelectionne + strExtension), System.IO.FileAttributes.Archive)
            End If

            ' Applies the saved layout to the view chosen above. That grid's DataSource was set in
            ' the matching case, so the layout is applied to a bound grid. Any exception thrown
            ' here is not caught, which skips the reset below and leaves
            ' blnGrilleEnCoursDInitialisation True.
            grdView.RestoreLayoutFromXml(System.IO.Path.Combine(gstrCheminFichiersXML, gstrNoeudSelectionne + strExtension))
        End If

        ' Lowered here on this path. The early return above lowers it before leaving.
        blnGrilleEnCoursDInitialisation = False
    End Sub

End Module
