Partial Public Module General

    ''' <summary>
    ''' How the batches found in statements are integrated, as Releve.SetModeIntegrationRemise
    ''' keeps it (bpeuro.ini [Releves] InteRemise): "0" not at all when it was never set.
    ''' </summary>
    Public Function GetModeIntegrationRemise() As String
        Dim strMode As String = TransformeCStr(GestionDesFichiersIni.LireFichierINI(GestionDesFichiersIni.gstrPathBPEuroIni, "Releves", "InteRemise", "0"))
        Return If(strMode = "", "0", strMode)
    End Function

End Module
