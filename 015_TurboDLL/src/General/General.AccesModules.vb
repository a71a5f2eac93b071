Partial Public Module General

    ''' <summary>
    ''' Sets the modules that the serial number of Config.XML (ConfigXMLSe.NUM_SERIE) opens; all
    ''' stay closed without a valid serial.
    ''' </summary>
    Public Sub LanceurGeneralMAJPosteAccesModule()
        AccesModules.AccesModule.NumeroSerie.InitialiserAccesModule(ConfigXMLSe.NUM_SERIE)
    End Sub

End Module
