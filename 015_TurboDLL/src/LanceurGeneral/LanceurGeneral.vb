''' <summary>
''' TurboDLL.LanceurGeneral: what the programs without the main window (TSSLinker,
''' TurboFileConverter, TurboImport) do at start: load Config.XML and the data folders of its
''' profiles, then, for a data folder, the rights of the serial number and the bases.
''' </summary>
Public Module LanceurGeneral

    ''' <summary>
    ''' Loads Config.XML (ConfigXMLSe.FichierConfig; the shared file instead when PARTAGE_CONFIG is
    ''' "oui" and CONFIG_PATH exists) and lists the data folders (TSS.glstCheminBaseDeDonnee): the
    ''' profile's, when one is named (the paths of the session are then the profile's), else those
    ''' of every profile, each once. False when the file can't be read or gives no data folder.
    ''' </summary>
    Public Function ChargementConfigXML(Optional ByVal strProfil As String = Nothing) As Boolean
        Try
            If Not File.Exists(ConfigXMLSe.FichierConfig) OrElse Not ConfigXMLSe.Deserialize(Nothing, False) Then Return False
            If DeCrypter(TransformeCStr(ConfigXMLSe.PARTAGE_CONFIG)) = "oui" AndAlso Not IsEmpty(ConfigXMLSe.CONFIG_PATH) AndAlso File.Exists(ConfigXMLSe.CONFIG_PATH) Then
                Dim strPartage As String = ConfigXMLSe.CONFIG_PATH
                If Not ConfigXMLSe.Deserialize(strPartage, False) Then Return False
                ConfigXMLSe.FichierConfig = strPartage
            End If
            gblnGestionDesProfilsActivee = DeCrypter(TransformeCStr(ConfigXMLSe.GESTION_DES_PROFILS)) = "oui"

            TSS.glstCheminBaseDeDonnee = New List(Of String)
            If ConfigXMLSe.PROFILSCollection Is Nothing Then Return False
            If Not IsEmpty(strProfil) AndAlso strProfil <> "-1" Then
                Dim intIndex As Integer = ConfigXMLSe.RecupIndexProfils(strProfil)
                If intIndex < 0 Then intIndex = ConfigXMLSe.RecupIndexProfils("_DEFAULT_")
                If intIndex < 0 Then Return False
                Dim objProfil As GestionFichierXML.PROFILS = ConfigXMLSe.PROFILSCollection(intIndex)
                gstrCheminDonnees = objProfil.CHEMINDONNEES
                gstrCheminRemises = objProfil.CHEMINREMISES
                gstrCheminAFB = objProfil.CHEMINAFB
                TSS.glstCheminBaseDeDonnee.Add(objProfil.CHEMINDONNEES)
            Else
                For Each objProfil As GestionFichierXML.PROFILS In ConfigXMLSe.PROFILSCollection
                    If Not gblnGestionDesProfilsActivee AndAlso objProfil.NOM <> "_DEFAULT_" Then Continue For
                    If IsEmpty(objProfil.CHEMINDONNEES) Then Continue For
                    If Not TSS.glstCheminBaseDeDonnee.Exists(Function(s) s.Equals(objProfil.CHEMINDONNEES, StringComparison.InvariantCultureIgnoreCase)) Then TSS.glstCheminBaseDeDonnee.Add(objProfil.CHEMINDONNEES)
                Next
            End If
            Return TSS.glstCheminBaseDeDonnee.Count > 0
        Catch ex As Exception
            AddErreurSev2ToLog("ChargementConfigXML > " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Starts work on the data folder (BaseDeDonnees.gstrCheminDonnees): the modules that the
    ''' serial number of Config.XML opens (AccesModule.NumeroSerie), an empty memory, and the
    ''' bases, the missing ones made blank. False when the folder holds no bases.
    ''' </summary>
    Public Function LanceurGeneralMainTSS(Optional ByVal objFormulaire As Object = Nothing) As Boolean
        Try
            LanceurGeneralMAJPosteAccesModule()
            BaseDeDonnees.PurgeBddMemoire()
            Return BaseDeDonnees.TestPresenceBaseDeDonnees(Nothing, True, False)
        Catch ex As Exception
            AddErreurSev2ToLog("LanceurGeneralMainTSS > " & ex.Message)
            Return False
        End Try
    End Function

End Module
