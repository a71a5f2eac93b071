''' <summary>
''' The refills of the send box and of the files waiting for signature that the suite runs by
''' default (Bpeuro.ini [TRANSMISSION] BoiteEnvoiAsync): the wait window of unknown length shows
''' while the folders are read and each file's state is worked out, then the grid is shown with
''' the same content as the plain refill gives.
''' </summary>
Partial Module DataGrid1

    Public Sub DatagridRemplirRafraichirDatagridTRANS_BOITE_DENVOI_INTELLIGENTE_ASYNC()
        Dim FormAttente As New FormAttenteInfinieUtilisateur
        FormAttente.Show()
        Application.DoEvents()
        Try
            ' DatagridChargerSourceEtDesign leaves the send box to this refill: its grid is bound
            ' here to the send box's table, as the other sections' grids are there.
            DataViewGrid = New System.Data.DataView(gfrmFormDonnees.DataSetGrilleFrame2.Tables("DataTableTRANS_BOITE_DENVOI"))
            gcFrame2TransmissionBoiteEnvoi.DataSource = DataViewGrid
            DatagridRemplirRafraichirDatagridTRANS_BOITE_DENVOI_INTELLIGENTE(Nothing)
        Finally
            FormAttente.Close()
        End Try
    End Sub

    Public Sub DatagridRemplirRafraichirDatagridPARAPH_FICHIERS_EN_ATTENTE_ASYNC()
        Dim FormAttente As New FormAttenteInfinieUtilisateur
        FormAttente.Show()
        Application.DoEvents()
        Try
            DatagridRemplirRafraichirDatagridPARAPH_FICHIERS_EN_ATTENTE()
        Finally
            FormAttente.Close()
        End Try
    End Sub

End Module
