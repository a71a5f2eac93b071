Partial Module General

    ''' <summary>
    ''' The lock connection on the semaphore base, opened by GeneralOuvrirSemaphore and closed once
    ''' the databases have been compacted.
    ''' </summary>
    Private objConnSEMAPHORE As New OleDbConnection

    ''' <summary>
    ''' How remittances found in statements are integrated (gintIntegrationRemise, Bpeuro.ini
    ''' through TurboDLL.Releve.SetModeIntegrationRemise): not at all, chosen by the user each time
    ''' (the toolbar then offers "Intégrer en prévisionnel"), automatically for every remittance, or
    ''' automatically remittance by remittance. The values are those FormParametrage reads back.
    ''' </summary>
    Public Enum IntegRemiseEnum As Integer
        Inactive = 0
        Manuelle = 1
        AutoTotal = 2
        AutoRemise = 3
    End Enum

    ''' <summary>
    ''' The medium the remittances go out on (gintMediaUtilise, Bpeuro.ini [GENERAL] MediaUtilise):
    ''' 1 for teletransmission, 2 for diskette, as EcrireFichierIniBpeuro writes them.
    ''' </summary>
    Public Enum MediaEnum As Integer
        Teletransmission = 1
        Disquette = 2
    End Enum

    ''' <summary>
    ''' The Coface/Ellisphere rating switch (gintActiverCofaceRating, Bpeuro.ini [CofaceRating]
    ''' ActiverCofaceRating): only 1 turns the rating on.
    ''' </summary>
    Public Enum EnumCofaceRating As Integer
        ActivationDesCoface = 1
    End Enum

    ''' <summary>An Integer setting holding a boolean: 1 stands for True.</summary>
    Public Enum BooleanToEnum As Integer
        EnumVrai = 1
    End Enum

End Module
