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
