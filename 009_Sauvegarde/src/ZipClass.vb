Imports Xceed.FileSystem
Imports Xceed.Zip
Imports Xceed.Compression

Public Class ZipClass

#Region " Member Variables "

    Private FichierZip As Xceed.Zip.ZipArchive 'ZIP en cours de création
    Public WithEvents FichierZipEvents As New Xceed.Zip.ZipEvents

    Dim strFichiersAZipper() As String
    Dim blnStopperTraitement As Boolean = False 'pour demander l'annulation du traitement par le process principal

#End Region

#Region " Public Events "

    Public Event AvancementZipBytes(ByVal sender As Object, ByVal e As Xceed.FileSystem.ByteProgressionEventArgs)
    Public Event AvancementZipItems(ByVal sender As Object, ByVal e As Xceed.FileSystem.ItemProgressionEventArgs)

    Public Event AvancementZipBytesDecompression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ByteProgressionEventArgs)
    Public Event AvancementZipItemsDecompression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ItemProgressionEventArgs)

    Public Event DisqueSuivant(ByVal sender As Object, ByVal e As DiskRequiredEventArgs)

#End Region

#Region " Public Methods "

    Public Sub New(ByVal StrZIPFilename As String, Optional ByVal StrPassword As String = "")

        Dim _dfic As Xceed.FileSystem.DiskFile

        'clé de la librairie d'Xceed
        Xceed.Zip.Licenser.LicenseKey = "VOTRE_CLE_LICENCE_XCEED"
        Xceed.FileSystem.Licenser.LicenseKey = "VOTRE_CLE_LICENCE_XCEED"
        Xceed.Compression.Licenser.LicenseKey = "VOTRE_CLE_LICENCE_XCEED"

        'création du fichier zip
        _dfic = New Xceed.FileSystem.DiskFile(StrZIPFilename)
        FichierZip = New Xceed.Zip.ZipArchive(_dfic)

        'attribution du mot de passe
        FichierZip.DefaultEncryptionPassword = StrPassword
        FichierZip.DefaultDecryptionPassword = StrPassword

        FichierZip.DefaultCompressionLevel = CompressionLevel.Level0

        FichierZip.DefaultCompressionMethod = CompressionMethod.Deflated

        'le fichier d'archive peut faire plus de 2Go
        FichierZip.AllowSpanning = True

    End Sub

    ''' <summary>
    ''' Cette méthode permet d'ajouter un fichier dans la liste des fichiers à zipper
    ''' </summary>
    ''' <param name="FileName">fichier à zipper</param>
    ''' <remarks></remarks>
    Public Sub ZipAjouterFichier(ByVal FileName As String)

        If strFichiersAZipper IsNot Nothing Then
            ReDim Preserve strFichiersAZipper(strFichiersAZipper.Length)
        Else
            ReDim Preserve strFichiersAZipper(0)
        End If

        strFichiersAZipper(strFichiersAZipper.Length - 1) = FileName

    End Sub

    ''' <summary>
    ''' Permet de créer un répertoire temporaire dans le répertoire de l'application
    ''' </summary>
    ''' <returns>Retourne le chemin complet du répertoire créé si ok, Nothing en cas d'erreur</returns>
    ''' <remarks></remarks>
    Public Function CreerRepertoireTempP12() As String

        Dim strRep As String = Application.StartupPath
        Dim UNFichierRepTemp As String = Nothing

        Try

            If IO.Directory.Exists(IO.Path.Combine(strRep, "KeysTemp")) Then
                Dim blnTrouve As Boolean = False
                Dim strNumTemp As String
                Dim strDosTemp As String
                While blnTrouve = False
                    strNumTemp = Int(100 * Rnd() + 1).ToString
                    strDosTemp = "KeysTemp" & strNumTemp
                    If Not IO.Directory.Exists(IO.Path.Combine(strRep, strDosTemp)) Then
                        blnTrouve = True
                        UNFichierRepTemp = IO.Path.Combine(strRep, strDosTemp)

                    End If

                End While

            Else
                UNFichierRepTemp = IO.Path.Combine(strRep, "KeysTemp")

            End If

            IO.Directory.CreateDirectory(UNFichierRepTemp)

            Return UNFichierRepTemp

        Catch Exp As Exception

            Ecrit_Log_ZIP("Erreur lors de la création du répertoire temporaire : " & Exp.Message)
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Méthode principale de création du fichier zip à partir de la liste des fichiers à zipper remplie avec ZipAjouterFichier
    ''' </summary>
    ''' <returns>retourne True si fichier créé, False sinon</returns> 
    ''' <remarks></remarks>
    Public Function ZipCreerFichier() As Boolean

        Cursor.Current = Cursors.WaitCursor

        Try

            FichierZip.BeginUpdate(FichierZipEvents, Nothing)

            'le fichier d'archive peut faire plus de 2Go
            FichierZip.AllowSpanning = True

            Dim unFichier As String

            'Ici on va ajouter les fichiers à zipper
            Try

                For Each unFichier In strFichiersAZipper

                    If IO.File.Exists(unFichier) Then

                        'Lorsque un ajoute un fichier avec in trouve des Keys et des Fichiers P12, il peut avoir un problème si on a utilisé WinZIP à la main sur le poste => GESTION DES CERTIFICATS A METTRE EN PLACE
                        'POUR LE MOMENT ON NE SAUVEGARDE PAS LES FICHIERS P12.
                        If UCase(unFichier.Substring(unFichier.Length - 4, 4)) <> ".P12" Then

                            If blnStopperTraitement Then
                                Return False
                            End If

                            'On test si le fichier existe (il peut être supprimer pdt le temps entre la création de la liste et l'ajout)
                            If Not IO.File.Exists(unFichier) Then
                                Ecrit_Log_ZIP("Le fichier " & unFichier & " est introuvable. L'opération est annulée.")
                                Return False
                            End If

                            Dim _dfile As New Xceed.FileSystem.DiskFile(unFichier)
                            _dfile.CopyTo(FichierZipEvents, Nothing, FichierZip, True)

                        End If

                    Else

                        If UCase(unFichier.Substring(unFichier.Length - 4, 4)) <> ".P12" Then
                            Ecrit_Log_ZIP("Le fichier " & unFichier & " n'a pas été trouvé, il ne sera donc pas présent dans la sauvegarde.")
                        End If

                    End If

                Next

            Finally

                FichierZip.EndUpdate(FichierZipEvents, strFichiersAZipper)

            End Try

            'Ici, on va récupéré les certificats et clés privées et publiques (=> les fichiers P12) à sauvegarder

            Dim CheminRepertoireTempP12 As String = ""
            Try

                CheminRepertoireTempP12 = CreerRepertoireTempP12()

                'On récupère les fichiers .P12 à sauvegarder dans le répertoire temporaire 
                Dim intNumP12 As Integer = 0
                Dim unFichierP12 As String
                For Each unFichierP12 In strFichiersAZipper

                    If UCase(unFichierP12.Substring(unFichierP12.Length - 4, 4)) = ".P12" Then

                        'Si le fichier P12 existe on le copie dans le répertoire devant accueillir les certificat et clés
                        If IO.File.Exists(unFichierP12) Then

                            IO.File.Copy(unFichierP12, IO.Path.Combine(CheminRepertoireTempP12, IO.Path.GetFileName(unFichierP12)), True)

                            intNumP12 = intNumP12 + 1

                            'On renomme le fichier P12 standardisé dans le répertoire temproaire
                            Dim NomApresModif As String = RenommeFichier(unFichierP12)

                            IO.File.Move(IO.Path.Combine(CheminRepertoireTempP12, IO.Path.GetFileName(unFichierP12)), IO.Path.Combine(CheminRepertoireTempP12, NomApresModif))

                        Else
                            Ecrit_Log_ZIP("Fichier """ & unFichierP12 & """ non trouvé ou non accessible depuis le poste qui a effectué la sauvegarde => il ne sera pas sauvegardé.")
                        End If

                    End If

                Next

                If intNumP12 > 0 Then

                    'Ici, on va créer un sous dossier "Keys" dans le Zip et on va mettre les P12 dedans
                    Dim cheminfichierarchive As String = FichierZip.HostedFullName.Substring(0, FichierZip.HostedFullName.Length - 1)

                    'On ouvre le zip
                    Dim ArchiveFichier As New Xceed.FileSystem.DiskFile(cheminfichierarchive)
                    Dim unArchive As New Xceed.Zip.ZipArchive(ArchiveFichier)

                    'Création du sous répertoire Keys dans le zip
                    Dim dirInZip As New Xceed.Zip.ZippedFolder(ArchiveFichier, "Keys")
                    dirInZip.Create()

                    'Copie des fichiers P12 dans le sous dossier "Keys" du fichier zip
                    Dim _disk As New Xceed.FileSystem.DiskFolder(CheminRepertoireTempP12)
                    _disk.CopyFilesTo(dirInZip, True, True)

                End If

            Catch ex As Exception
                Ecrit_Log_ZIP("Erreur pendant la sauvegarde des certificats. Message d'erreur : " & ex.Message)
                Return True

            Finally

                'On supprime le répertoire temporaire => à priori pas interne au zip, cela provoque une erreur de conflit de fichier
                'J'ai donc déplacé ce process en dehors du zip
                'Puis on surpprime le répertoire Keys en local une fois les fichiers copié
                IO.Directory.Delete(CheminRepertoireTempP12, True)

            End Try

        Catch ex As Exception
            Ecrit_Log_ZIP("Erreur pendant la sauvegarde. Message d'erreur : " & ex.Message)
            Return False

        End Try

        Cursor.Current = Cursors.Default
        Return True

    End Function

    ''' <summary>
    ''' Permet de standardiser au niveau zip le nom des certificats à sauvegarder car les clés des certificats peuvent contenir des caractères non compatible "|" dans le nom
    ''' </summary>
    ''' <param name="NomFichierOrigine">Nom du fichier P12 d'origine</param>
    ''' <returns>Nom du fichier P12 normé</returns> 
    ''' <remarks></remarks>
    Public Function RenommeFichier(ByVal NomFichierOrigine As String) As String

        Dim UnNommeFichier As String = NomFichierOrigine

        UnNommeFichier = UnNommeFichier.Replace("\", "_")
        UnNommeFichier = UnNommeFichier.Replace(":", "_")
        UnNommeFichier = UnNommeFichier.Replace("/", "_")
        UnNommeFichier = UnNommeFichier.Replace("__", "_")
        UnNommeFichier = UnNommeFichier.Replace(" ", "_")

        If UnNommeFichier.Length > 100 Then 'le nom des fichiers doit être inférieur à 100 caractères (chemin qui suit compris)
            UnNommeFichier = UnNommeFichier.Substring(UnNommeFichier.Length - 100, 100)
        End If

        Return UnNommeFichier

    End Function

    ''' <summary>
    ''' Décompression de l'archive
    ''' </summary>
    ''' <param name="strRepertoireDeRestauration">Chemin du répertoire de restauration</param>
    ''' <returns>retourne True si la décompression a réussi, False sinon</returns> 
    ''' <remarks></remarks>
    Public Function ZipDecompresserFichier(ByVal strRepertoireDeRestauration As String) As Boolean

        'Vérifie si le fichier existe et sinon envoie un message et annule l'opération
        If FichierZip.Exists = False Then
            Ecrit_Log_ZIP("L'archive est introuvable. L'opération de décompression est annulée.")
            Return False
        End If

        Try

            'Je décidé de dézipper tous les fichiers étant dans l'archive zip
            Dim lstrTousLesFichiers As AbstractFile() = _
             FichierZip.GetFiles(FichierZipEvents, Nothing, True)

            Dim unFichier As AbstractFile

            'Dossier ou copier les fichiers de la base à restaurer
            Dim _dfic As New Xceed.FileSystem.DiskFolder(strRepertoireDeRestauration)

            'Dossier ou recopier les fichiers de conf, os et nativefiles
            Dim folder As New Xceed.FileSystem.DiskFolder(Application.StartupPath)

            For Each unFichier In lstrTousLesFichiers

                'Gestion des fichiers .accdb
                Try

                    If blnStopperTraitement Then
                        Return False
                    End If

                    FichierZip.BeginUpdate(FichierZipEvents, Nothing)

                    If StrComp(UCase(System.IO.Path.GetExtension(unFichier.FullName)), ".ACCDB", CompareMethod.Text) = 0 Then
                        'Cas d'un fichier de base de donnée
                        unFichier.CopyTo(FichierZipEvents, Nothing, _dfic, True)
                    Else
                        'Cas des fichiers de restauration de conf et autre.
                        unFichier.CopyTo(FichierZipEvents, Nothing, folder, True)
                    End If

                Finally
                    FichierZip.EndUpdate(FichierZipEvents, Nothing)
                End Try

            Next

            _dfic = Nothing
            folder = Nothing

            Return True

        Catch ex As Exception

            Ecrit_Log_ZIP("Problème lors de la décompression." & vbNewLine & vbNewLine & "Message d'erreur : " & ex.Message)

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Méthode de test de la présence d'un fichier dans l'archive sauvegardé
    ''' </summary>
    ''' <param name="strFichier">Nom du fichier à tester</param>
    ''' <returns>Retourne True ou False</returns>
    ''' <remarks></remarks>
    Public Function FichierPresentDansZIP(ByVal strFichier As String) As Boolean

        Dim lstrTousLesFichiers As AbstractFile() = _
            FichierZip.GetFiles(FichierZipEvents, Nothing, True)

        Dim TableauDeFichiers(lstrTousLesFichiers.Length - 1) As String

        Dim unFichier As AbstractFile
        For Each unFichier In lstrTousLesFichiers
            If UCase(strFichier) = UCase(unFichier.Name) Then
                Return True
            End If
        Next

        Return False

    End Function

    ''' <summary>
    ''' Méthode de liste des fichiers dans l'archive sauvegardé
    ''' </summary>
    ''' <returns>Retourne la liste des noms des fichiers présent dans l'archive sauvegardé</returns>
    ''' <remarks></remarks>
    Public Function ListeFichierDansZIP() As String()

        Dim lstrTousLesFichiers As AbstractFile() = _
            FichierZip.GetFiles(FichierZipEvents, Nothing, True)

        Dim TableauDeFichiers(lstrTousLesFichiers.Length - 1) As String
        Dim ii As Integer = 0

        Dim unFichier As AbstractFile
        For Each unFichier In lstrTousLesFichiers

            TableauDeFichiers.SetValue(unFichier.Name, ii)
            ii = ii + 1

        Next

        Return TableauDeFichiers

    End Function

    ''' <summary>
    ''' Permet de retourner le chemin des données dans lequel le backup doit être effectué
    ''' </summary>
    ''' <param name="strNomProfil">Nom du profil actif</param>
    ''' <returns>chemin des données si ok, Nothing en cas d'erreur</returns>
    ''' <remarks></remarks>
    Public Function RecupererCheminDonneesDuConfigDansLaSauvegarde(ByVal strNomProfil As String) As String

        Dim unFichierXML As String = ""
        Dim Result As String = "-1"
        Dim blnConfigPARTAGEpresent As Boolean = False

        Try

            Dim lstrTousLesFichiers As AbstractFile() = _
             FichierZip.GetFiles(FichierZipEvents, Nothing, True)

            Dim unFichier As AbstractFile

            unFichierXML = System.IO.Path.Combine(Application.StartupPath, "Configtemp")

            'Priorité de récupération du Config local pour récupérer les chemins
            For Each unFichier In lstrTousLesFichiers
                If UCase(unFichier.Name) = "CONFIGPARTAGE.XML" Then 'On privilégie le chemin indiqué dans le CONFIGPARTAGE.XML s'il est don=ponible
                    Dim unDestinationFichier As New Xceed.FileSystem.DiskFile(unFichierXML)
                    unFichier.CopyTo(unDestinationFichier, True)
                    blnConfigPARTAGEpresent = True
                End If
            Next

            If Not blnConfigPARTAGEpresent Then
                For Each unFichier In lstrTousLesFichiers
                    If UCase(unFichier.Name) = "CONFIG.XML" Then
                        Dim unDestinationFichier As New Xceed.FileSystem.DiskFile(unFichierXML)
                        unFichier.CopyTo(unDestinationFichier, True)
                    End If
                Next
            End If

            LanceurSauvegarde.ConfigXMLSe.Deserialize(unFichierXML, True)

            Result = LanceurSauvegarde.ConfigXMLSe.PROFILSCollection(LanceurSauvegarde.ConfigXMLSe.RecupIndexProfils(strNomProfil)).CHEMINDONNEES

            If Not IsNothing(Result) Then
                Return Result
            Else
                Return Nothing
            End If

        Catch ex As Exception
            Return Nothing

        Finally
            If IO.File.Exists(unFichierXML) Then
                IO.File.Delete(unFichierXML)
            End If

        End Try

    End Function

    ''' <summary>
    ''' Permet de retourner le nom du profil actif du BPEuro sauvegardé dans l'archive
    ''' </summary>
    ''' <returns>nom du profil si ok, Nothing en cas d'erreur</returns>
    ''' <remarks></remarks>
    Public Function RecupererNomProfilDuBPEuroDansLaSauvegarde() As String

        Dim unFichierBPeuroIni As String = ""
        Dim Result As String = "-1"

        Try

            Dim lstrTousLesFichiers As AbstractFile() = _
             FichierZip.GetFiles(FichierZipEvents, Nothing, True)

            Dim unFichier As AbstractFile

            unFichierBPeuroIni = System.IO.Path.Combine(Application.StartupPath, "BPeurotemp")

            'Récupération du nom du profil actif du BPEuro
            For Each unFichier In lstrTousLesFichiers

                If UCase(unFichier.Name) = "RALREREX.INI" Then
                    Dim unDestinationFichier As New Xceed.FileSystem.DiskFile(unFichierBPeuroIni)
                    unFichier.CopyTo(unDestinationFichier, True)
                End If

            Next

            Dim ConfigIniBPEuro As New GestionDesFichiersIni.GestionFichierIni(unFichierBPeuroIni)
            Result = ConfigIniBPEuro.LireINI("GENERAL", "PROFIL")

            If Result <> "-1" Then
                Return Result
            Else
                Return Nothing
            End If

        Catch ex As Exception
            Return Nothing

        Finally
            If IO.File.Exists(unFichierBPeuroIni) Then
                IO.File.Delete(unFichierBPeuroIni)
            End If

        End Try

    End Function

    ''' <summary>
    ''' Permet de verifér la validité de la sauvegarde en cours d'archivage
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function VerificationValiditeDeLaSauvegarde() As Boolean

        Try

            'Test de validité de l'archive : si elle ne contient pas les bons fichiers
            Dim lstrTousLesFichiers As AbstractFile() = _
             FichierZip.GetFiles(FichierZipEvents, Nothing, True)

            Dim unFichier As AbstractFile

            Dim uneEntreeInit As Object
            For Each uneEntreeInit In New ArrayList(LanceurSauvegarde.ListeFichiersNormalementPresentDansLaSauvegarde.Keys)
                LanceurSauvegarde.ListeFichiersNormalementPresentDansLaSauvegarde(uneEntreeInit) = False
            Next

            'MAJ de la liste ListeFichiersNormalementPresentDansLaSauvegarde : avec les fichiers de conf qu'on ajoute par défaut => Ils sont indispensables au restore
            For Each unFichier In lstrTousLesFichiers
                If blnStopperTraitement Then
                    Return False
                End If
                If LanceurSauvegarde.ListeFichiersNormalementPresentDansLaSauvegarde.Contains(UCase(unFichier.Name)) Then
                    LanceurSauvegarde.ListeFichiersNormalementPresentDansLaSauvegarde(UCase(unFichier.Name)) = True
                End If
            Next

            'Contrôle dans la Collection de hashTable ListeFichiersNormalementPresentDansLaSauvegarde que tous les fichiers prévus/obligatoire sont présents
            Dim myEntry As System.Collections.DictionaryEntry
            For Each myEntry In LanceurSauvegarde.ListeFichiersNormalementPresentDansLaSauvegarde
                If myEntry.Key.ToString() <> "CONFIGPARTAGE.XML" Then
                    If blnStopperTraitement Then
                        Return False
                    End If
                    If CBool(myEntry.Value) Then
                        'OK
                    Else
                        'le fichier obligatoire n'a pas été sauvegardé
                        Return False
                    End If
                End If

            Next

            Return True

        Catch ex As Exception
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Permet de retourner le numéro du disque en cours de gravure si spanning actif sur le disque
    ''' </summary>
    ''' <returns>
    ''' Retourne le numéro du disque si ok, 
    ''' Retourne 0 si le fichier n'est pas disponible
    ''' </returns>
    ''' <remarks></remarks>
    Public Function VerifierNumDisque() As Integer
        If FichierZip Is Nothing Then
            Return 0
        Else
            FichierZip.Refresh()
            Return FichierZip.DiskNumber
        End If
    End Function

#End Region


#Region " Private Methods "

    Private Sub Ecrit_Log_ZIP(ByRef Msg As String)
        'Purpose: écrit dans le fichier Log, les diverses erreurs qui ont eu lieu

        On Error Resume Next
        'Ouverture du fichier en append, qui sera fermé après cette procédure automatiquement
        Dim NumFichier As Object = FreeFile()
        FileOpen(NumFichier, Application.StartupPath & "\logZIP.txt", OpenMode.Append)
        PrintLine(NumFichier, CStr(Date.Now) & " " & Msg)
        FileClose(NumFichier)

    End Sub

#End Region

#Region " Private Events "

    'Pour interagir sur le Zip en cours
    Private Sub FichierZipEvents_BuildingZipByteProgression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ByteProgressionEventArgs) Handles FichierZipEvents.BuildingZipByteProgression

        If Not IsNothing(e.UserData) Then
            If e.UserData.GetType Is GetType(Boolean) Then
                blnStopperTraitement = CBool(e.UserData)
                If blnStopperTraitement Then
                    Exit Sub
                End If
            End If
        End If

        RaiseEvent AvancementZipBytes(sender, e)

    End Sub

    Private Sub FichierEvents_BuildingZipItemProgression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ItemProgressionEventArgs) Handles FichierZipEvents.BuildingZipItemProgression

        If Not IsNothing(e.UserData) Then
            If e.UserData.GetType Is GetType(Boolean) Then
                blnStopperTraitement = CBool(e.UserData)
                If blnStopperTraitement Then
                    Exit Sub
                End If
            End If
        End If

        RaiseEvent AvancementZipItems(sender, e)

    End Sub

    Private Sub FichierEvents_ByteProgression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ByteProgressionEventArgs) Handles FichierZipEvents.ByteProgression

        If Not IsNothing(e.UserData) Then
            If e.UserData.GetType Is GetType(Boolean) Then
                blnStopperTraitement = CBool(e.UserData)
                If blnStopperTraitement Then
                    Exit Sub
                End If
            End If
        End If

        RaiseEvent AvancementZipBytesDecompression(sender, e)

    End Sub

    Private Sub FichierEvents_ItemProgression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ItemProgressionEventArgs) Handles FichierZipEvents.ItemProgression

        If Not IsNothing(e.UserData) Then
            If e.UserData.GetType Is GetType(Boolean) Then
                blnStopperTraitement = CBool(e.UserData)
                If blnStopperTraitement Then
                    Exit Sub
                End If
            End If
        End If

        RaiseEvent AvancementZipItemsDecompression(sender, e)

    End Sub

    Private Sub FichierZipEvents_DiskRequired(ByVal sender As Object, ByVal e As Xceed.Zip.DiskRequiredEventArgs) Handles FichierZipEvents.DiskRequired

        If Not IsNothing(e.UserData) Then
            If e.UserData.GetType Is GetType(Boolean) Then
                blnStopperTraitement = CBool(e.UserData)
                If blnStopperTraitement Then
                    Exit Sub
                End If
            End If
        End If

        RaiseEvent DisqueSuivant(sender, e)

    End Sub

#End Region

End Class
