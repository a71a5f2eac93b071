Partial Public Module TSS

    Private Function Smartphones() As DataRowView()
        Return BaseDeDonnees.RecupererDonneesBaseMemoire(Nothing, Nothing, BaseDeDonnees.ListeBDDMemoire.TSS_SMARTPHONES)
    End Function

    Private Function Smartphone(ByVal strIdValnotra As String) As DataRowView
        Return Smartphones().FirstOrDefault(Function(drv) TransformeCStr(drv("ID_TSS")) = TransformeCStr(strIdValnotra))
    End Function

    Private Function EnService(ByVal drv As DataRowView) As Boolean
        Return TransformeCStr(drv("ID_TSS")) <> "" AndAlso TransformeCStr(drv("STATE")) = "OK"
    End Function

    ''' <summary>The SE profiles that have smartphones, quoted and joined by commas ('P1','P2'); Nothing when none.</summary>
    Public Function GetProfilWithSmartphoneForRequest() As String
        Dim lst As List(Of String) = Smartphones().Select(Function(drv) TransformeCStr(drv("PROFIL_SE"))).Where(Function(s) s <> "").Distinct().ToList()
        If lst.Count = 0 Then Return Nothing
        Return String.Join(",", lst.Select(Function(s) "'" & s & "'"))
    End Function

    ''' <summary>The SE profiles that have a smartphone in service.</summary>
    Public Function RecupererProfilSeAvecSmartphone() As String()
        Return Smartphones().Where(AddressOf EnService).Select(Function(drv) TransformeCStr(drv("PROFIL_SE"))).Distinct().ToArray()
    End Function

    ''' <summary>The smartphones in service of the profiles, joined by ";" ("" when none).</summary>
    Public Function ListeProfilsToListeSmartphones(ByVal lstProfils As IEnumerable(Of String)) As String
        Dim profils As New HashSet(Of String)(If(lstProfils, Enumerable.Empty(Of String)()))
        Return String.Join(";", Smartphones().Where(Function(drv) EnService(drv) AndAlso profils.Contains(TransformeCStr(drv("PROFIL_SE")))).Select(Function(drv) TransformeCStr(drv("ID_TSS"))))
    End Function

    ''' <summary>The smartphones of a profile, joined by ";"; Nothing when it has none.</summary>
    Public Function ListeSmartphonesProfil(ByVal strProfil As String) As String
        Dim lst As List(Of String) = Smartphones().Where(Function(drv) TransformeCStr(drv("ID_TSS")) <> "" AndAlso TransformeCStr(drv("PROFIL_SE")) = TransformeCStr(strProfil)).Select(Function(drv) TransformeCStr(drv("ID_TSS"))).ToList()
        Return If(lst.Count = 0, Nothing, String.Join(";", lst))
    End Function

    ''' <summary>The TSS ids of the mini profiles, joined by ";".</summary>
    Public Function ListeMiniProfilsToListeSmartphones(ByVal lstMiniProfils As IEnumerable(Of MiniProfil)) As String
        Return String.Join(";", lstMiniProfils.Select(Function(mp) mp.IdTss))
    End Function

    ''' <summary>True when the profile may validate files from its smartphones (VALID_PROFIL.VALIDATION).</summary>
    Public Function IsProfilDroitValidation(ByVal strProfil As String) As Boolean
        Dim drv As DataRowView = BaseDeDonnees.RecupererDonneesDataRowMemoire({TransformeCStr(strProfil)}, {"PROFIL_SE"}, BaseDeDonnees.ListeBDDMemoire.TSS_VALID_PROFIL)
        Return drv IsNot Nothing AndAlso TransformeCBool(drv("VALIDATION"))
    End Function

    ''' <summary>True when the smartphone is in service and its profile may validate.</summary>
    Public Function IsSmartphoneDroitValidation(ByVal strIdValnotra As String) As Boolean
        Dim drv As DataRowView = Smartphone(strIdValnotra)
        Return drv IsNot Nothing AndAlso EnService(drv) AndAlso IsProfilDroitValidation(TransformeCStr(drv("PROFIL_SE")))
    End Function

    ''' <summary>True when the smartphone takes its content zipped (SMARTPHONES.CAPABLE_ZIP).</summary>
    Public Function IsSmartphoneCapableZip(ByVal strIdValnotra As String) As Boolean
        Dim drv As DataRowView = Smartphone(strIdValnotra)
        Return drv IsNot Nothing AndAlso TransformeCBool(drv("CAPABLE_ZIP"))
    End Function

    ''' <summary>The SE profile of the smartphone (Nothing when unknown).</summary>
    Public Function RecupererProfilSeAssocierAvecSmartphoneTSS(ByVal strIdValnotra As String) As String
        Dim drv As DataRowView = Smartphone(strIdValnotra)
        Return If(drv Is Nothing, Nothing, TransformeCStr(drv("PROFIL_SE")))
    End Function

    ''' <summary>The smartphone's comment; with blnFormater, " (comment)" or "" when it has none.</summary>
    Public Function RecupererCommentaireSmartphone(ByVal strIdValnotra As String, Optional ByVal blnFormater As Boolean = False) As String
        Dim drv As DataRowView = Smartphone(strIdValnotra)
        Dim strCommentaire As String = If(drv Is Nothing, "", TransformeCStr(drv("COMMENTAIRE")))
        If blnFormater Then Return If(strCommentaire = "", "", " (" & strCommentaire & ")")
        Return strCommentaire
    End Function

    ''' <summary>
    ''' The rights of a profile that Config.XML does not hold, as the base keeps them (PROFILS_SE of
    ''' the company base): its name, the data folder, whether its accounts are restricted. Nothing
    ''' when the base has no such profile.
    ''' </summary>
    Public Function LoadProfilXmlFromBase(ByVal strProfil As String) As GestionFichierXML.PROFILS
        Dim dr As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM PROFILS_SE WHERE PROFIL_SE = @P1", AccesModules.ListeModule.ModuleSociete.BDD, Nothing, False, -1, Nothing, ParametresTSS(TransformeCStr(strProfil)))
        If dr Is Nothing Then Return Nothing
        Return New GestionFichierXML.PROFILS With {
            .NOM = TransformeCStr(dr("PROFIL_SE")),
            .CHEMINDONNEES = BaseDeDonnees.gstrCheminDonnees,
            .RESTREINDRE_SOCIETES_COMPTES = TransformeCBool(dr("RESTREINDRE_SOCIETES_COMPTES"))}
    End Function

    ''' <summary>
    ''' With no smartphone on the server, the files waiting for validation are only listed for the
    ''' suite's screens (SYNC_FILE_TSS, LISTEUR_FILE_TSS), for each profile that validates.
    ''' </summary>
    Public Sub LoadFilesWithoutSmartphones()
        Dim dtOperations As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM OPERATION WHERE SENS_TRANSFERT = 'A'", AccesModules.ListeModule.ModuleTransmission.BDD)
        If dtOperations Is Nothing Then Return
        For Each drv As DataRowView In BaseDeDonnees.RecupererDonneesBaseMemoire(Nothing, Nothing, BaseDeDonnees.ListeBDDMemoire.TSS_VALID_PROFIL)
            If Not TransformeCBool(drv("VALIDATION")) Then Continue For
            Dim strProfil As String = TransformeCStr(drv("PROFIL_SE"))
            Dim intIndex As Integer = GestionFichierXML.ConfigXMLSe.RecupIndexProfils(strProfil)
            Dim dt As DataTable = dtOperations.Copy()
            If intIndex >= 0 Then
                Dim drRemises As DataRow = dt.NewRow()
                drRemises("SENS_TRANSFERT") = "A"
                drRemises("NOM_FICHIER") = GestionFichierXML.ConfigXMLSe.PROFILSCollection(intIndex).CHEMINREMISES & "\*.*"
                dt.Rows.Add(drRemises)
            End If
            RecupererListeFichierAValider(strProfil, dt, New List(Of Fichier_Mini), True)
        Next
    End Sub

End Module
