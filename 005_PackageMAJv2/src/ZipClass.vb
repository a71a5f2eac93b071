' Wraps one Xceed zip archive to build a backup from a queued list of file paths and to restore it
' into the application folder. Callers queue paths with ZipAjouterFichier; ZipCreerFichier then
' copies the ordinary files into the archive in one BeginUpdate/EndUpdate batch, and stores any
' .P12 certificates in a second archive under a Keys folder by way of a temporary folder.
' ZipDecompresserFichier, FichierPresentDansZIP, ListeFichierDansZIP and VerifierNumDisque read
' back the same archive. One ZipEvents object goes to every Xceed call; its handlers re-raise
' progress and disk requests and share a stop flag that both long operations check. Failures in
' creation and restore are written to a text log and reported through the Boolean result.
Imports Xceed
Imports Xceed.FileSystem
Imports Xceed.Zip
Imports Xceed.Compression
Public Class ZipClass

    ''' <summary>
    ''' The single archive that every method works on, opened once in the constructor on the path
    ''' given there.
    ''' </summary>
    Private FichierZip As ZipArchive
    ''' <summary>
    ''' Shared event sink handed to every Xceed call, so all progress and disk-request callbacks
    ''' land in the handlers at the end of the class.
    ''' </summary>
    Public WithEvents FichierZipEvents As New ZipEvents
    ''' <summary>
    ''' Paths queued by ZipAjouterFichier in call order. It stays Nothing until the first add, and
    ''' duplicates are kept.
    ''' </summary>
    Private strFichiersAZipper() As String
    ''' <summary>
    ''' Cancel flag written only by the event handlers from a Boolean UserData. ZipCreerFichier
    ''' checks it before each file, and ZipDecompresserFichier checks it before each entry.
    ''' </summary>
    Private blnStopperTraitement As Boolean = False

    ''' <summary>
    ''' The next four events relay Xceed progress. The two Decompression events are raised from the
    ''' plain ByteProgression and ItemProgression callbacks, not only during a restore.
    ''' </summary>
    Public Event AvancementZipBytes(ByVal sender As Object, ByVal e As Xceed.FileSystem.ByteProgressionEventArgs)
    Public Event AvancementZipItems(ByVal sender As Object, ByVal e As Xceed.FileSystem.ItemProgressionEventArgs)
    Public Event AvancementZipBytesDecompression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ByteProgressionEventArgs)
    Public Event AvancementZipItemsDecompression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ItemProgressionEventArgs)
    ''' <summary>
    ''' Relayed when a spanned archive needs another volume, so the caller can prompt for the next
    ''' disk.
    ''' </summary>
    Public Event DisqueSuivant(ByVal sender As Object, ByVal e As Xceed.Zip.DiskRequiredEventArgs)


    'Constructeur
    Sub New(ByVal StrZIPFilename As String, Optional ByVal StrPassword As String = "")
        ' Licence keys for the three Xceed assemblies are set before any Xceed object is built.
        Xceed.Zip.Licenser.LicenseKey = "YOUR-XCEED-LICENSE-KEY"
        Xceed.FileSystem.Licenser.LicenseKey = "YOUR-XCEED-LICENSE-KEY"
        Xceed.Compression.Licenser.LicenseKey = "YOUR-XCEED-LICENSE-KEY"

        Dim DiskFile1 As DiskFile
        DiskFile1 = New DiskFile(StrZIPFilename)

        FichierZip = New ZipArchive(DiskFile1)

        ' The same password is used to encrypt on creation and to decrypt on restore.
        FichierZip.DefaultEncryptionPassword = StrPassword
        FichierZip.DefaultDecryptionPassword = StrPassword
        ' Level None with the Deflated method means files are stored without being shrunk.
        FichierZip.DefaultCompressionLevel = CompressionLevel.None
        FichierZip.DefaultCompressionMethod = CompressionMethod.Deflated
        FichierZip.AllowSpanning = True

    End Sub

    ''' <summary>
    ''' Grows the array by exactly one slot and writes the path into it. For example, with 2 paths
    ''' queued, ReDim to upper bound 2 gives 3 slots, and index 2 receives FileName. The first call
    ''' creates a one-slot array.
    ''' </summary>
    Public Sub ZipAjouterFichier(ByVal FileName As String)

        If strFichiersAZipper IsNot Nothing Then
            ReDim Preserve strFichiersAZipper(strFichiersAZipper.Length)
        Else
            ReDim Preserve strFichiersAZipper(0)
        End If
        strFichiersAZipper(strFichiersAZipper.Length - 1) = FileName

    End Sub

    ''' <summary>
    ''' Returns the full path of a new empty folder under the startup path, or Nothing after logging
    ''' if creation fails.
    ''' </summary>
    Public Function CreerRepertoireTempP12() As String
        'Création d'un répertoire temporaire qui va accueillir les certificats numériques
        Dim strRepertoire As String
        strRepertoire = Application.StartupPath

        Dim strCheminRepertoireTemp As String = Nothing
        Dim blnContinuer As Boolean
        Dim strCheminTemp As String

        Try
            'Création du répertoire temp s'il existe pas déjà
            If IO.Directory.Exists(IO.Path.Combine(strRepertoire, "KeysTemp")) Then
                ' KeysTemp is already taken, so random suffixes 1 to 100 are tried until a free
                ' name turns up. For example, Rnd() = 0.423 gives Int(43.3) = 43, so the name is
                ' KeysTemp43.
                blnContinuer = False
                Do Until blnContinuer
                    Dim IntRandom As String = (Int(100 * Rnd() + 1)).ToString
                    strCheminTemp = "KeysTemp" & IntRandom
                    If IO.Directory.Exists(IO.Path.Combine(strRepertoire, strCheminTemp)) Then
                    Else
                        blnContinuer = True
                        strCheminRepertoireTemp = IO.Path.Combine(strRepertoire, strCheminTemp)
                    End If
                Loop
            Else
                strCheminRepertoireTemp = IO.Path.Combine(strRepertoire, "KeysTemp")
            End If
            IO.Directory.CreateDirectory(strCheminRepertoireTemp)
            Return strCheminRepertoireTemp
        Catch ex As Exception
            Ecrit_Log_ZIP("Erreur lors de la création du répertoire temporaire : " & ex.Message)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Returns False when the main archive cannot be built or a cancel is seen. A failure in the
    ''' certificate phase is only logged and still returns True.
    ''' </summary>
    Public Function ZipCreerFichier() As Boolean
        Dim ArchiveALancer As Xceed.FileSystem.DiskFile
        Dim strChemin As String
        Dim DossierPrincipalMatrice As DiskFolder
        Dim Compteur As Integer
        Dim strDestination As String

        'On affiche le curseur en mode busy
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        Try
            ' All additions are batched, so the archive is written once at EndUpdate instead of
            ' once per file.
            FichierZip.BeginUpdate(FichierZipEvents, Nothing)
            FichierZip.AllowSpanning = True
            Try

                For Each fichier As String In strFichiersAZipper
                    If IO.File.Exists(fichier) Then
                        ' The last four characters decide the file type, ignoring case, so every
                        ' path must be at least four characters long. A shorter one throws, and
                        ' the outer Catch turns that into False.
                        If UCase(fichier.Substring(fichier.Length - 4, 4)) <> ".P12" Then
                            If blnStopperTraitement Then
                                Return False
                            End If

                            If IO.File.Exists(fichier) = False Then
                                Ecrit_Log_ZIP("Le fichier " & fichier & " est introuvable. L'opération est annulée.")
                                Return False
                            End If

                            ArchiveALancer = New Xceed.FileSystem.DiskFile(fichier)
                            ' Copies the file into the root of the archive, replacing any entry
                            ' that has the same name.
                            ArchiveALancer.CopyTo(FichierZipEvents, Nothing, FichierZip, True)
                        End If
                    Else
                        If UCase(fichier.Substring(fichier.Length - 4, 4)) <> ".P12" Then
                            ' A missing ordinary file is logged and skipped; it does not abort the
                            ' backup. Missing certificates are reported in the second pass
                            ' instead.
                            Ecrit_Log_ZIP("Le fichier " & fichier & " n'a pas été trouvé, il ne sera donc pas présent dans la sauvegarde.")
                        End If
                    End If
                Next

            Finally
                ' Runs even after an early Return False, so anything added before a cancel is
                ' still committed. The path array passed as UserData is not a Boolean, so the
                ' handlers do not treat it as a stop flag.
                FichierZip.EndUpdate(FichierZipEvents, strFichiersAZipper)
            End Try

            'Section concernant la sauvegarde des certificats
            strChemin = ""
            ' If CreerRepertoireTempP12 failed, strChemin is Nothing and the Finally skips
            ' Directory.Delete.
            Try
                strChemin = CreerRepertoireTempP12()
                '=> On recherche les certificats uniquement
                Compteur = 0
                ' Second pass over the same queue, this time keeping only .P12 files.
                For Each fichier As String In strFichiersAZipper
                    If UCase(fichier.Substring(fichier.Length - 4, 4)) = ".P12" Then
                        If IO.File.Exists(fichier) Then
                            IO.File.Copy(fichier, IO.Path.Combine(strChemin, IO.Path.GetFileName(fichier)), True)
                            Compteur = Compteur + 1
                            ' Each copy is renamed to its flattened full path, so certificates
                            ' with the same file name from different folders do not overwrite each
                            ' other in the temporary folder.
                            Dim strNouveauNomFichier As String = RenommeFichier(fichier)
                            'Renommage du fichier
                            IO.File.Move(IO.Path.Combine(strChemin, IO.Path.GetFileName(fichier)), IO.Path.Combine(strChemin, strNouveauNomFichier))
                        Else
                            Ecrit_Log_ZIP("Fichier """ & fichier & """ non trouvé ou non accessible depuis le poste qui a effectué la sauvegarde => il ne sera pas sauvegardé.")
                        End If
                    Else
                        'Dans ce cas, on ne fait rien
                    End If
                Next

                'Si un certificat au-moins est présent, on va procéder à la sauvegarde
                If Compteur > 0 Then
                        ' The certificate archive path is the main archive path minus its last
                        ' character. For example, C:\Save\data.zip becomes C:\Save\data.zi.
                        strDestination = FichierZip.HostedFullName.Substring(0, FichierZip.HostedFullName.Length - 1)
                        Dim ArchiveCertificatsZIP As New Xceed.FileSystem.DiskFile(strDestination)
                        Dim ZipCertificats As New Xceed.Zip.ZipArchive(ArchiveCertificatsZIP)
                        Dim DossierKeys As New Xceed.Zip.ZippedFolder(ArchiveCertificatsZIP, "Keys")
                        DossierKeys.Create() 'Création du dossier à l'intérieur de l'archive
                    DossierPrincipalMatrice = New DiskFolder(strChemin)
                        ' Copies the renamed certificates from the temporary folder into Keys
                        ' inside the second archive, replacing existing entries.
                        DossierPrincipalMatrice.CopyFilesTo(DossierKeys, True, True)
                    End If


            Catch ex As Exception
                ' Certificates are optional, so an error here still reports the backup as
                ' successful.
                Ecrit_Log_ZIP("Erreur pendant la sauvegarde des certificats. Message d'erreur : " & ex.Message)
                'Si on se retrouve là, c'est pas grave, on a juste pas pu sauvegarder les certificats numériques
                Return True
            Finally
                'Dans tous les cas, on supprime le répertoire temporaire de sauvegarde des certificats
                If strChemin IsNot Nothing Then System.IO.Directory.Delete(strChemin, True)
            End Try


        Catch ex As Exception
            Ecrit_Log_ZIP("Erreur pendant la sauvegarde. Message d'erreur : " & ex.Message)
            Return False
        End Try

        'On restaure l'affichage par défaut du curseur
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Return True

    End Function

    Public Function RenommeFichier(ByVal NomFichierOrigine As String) As String
        Dim strFichierRenomme As String
        strFichierRenomme = NomFichierOrigine
        strFichierRenomme = strFichierRenomme.Replace("\", "_")
        strFichierRenomme = strFichierRenomme.Replace(":", "_")
        strFichierRenomme = strFichierRenomme.Replace("__", "_")
        strFichierRenomme = strFichierRenomme.Replace(" ", "_")

        'Si la longueur du nom de fichier est > à 100 caractères on ne garde que les 100 derniers
        If strFichierRenomme.Length > 100 Then
            ' Keeping the end of the name rather than its start means the .p12 extension survives
            ' the cut.
            strFichierRenomme = strFichierRenomme.Substring(strFichierRenomme.Length - 100, 100)
        End If
        Return strFichierRenomme
    End Function

    ''' <summary>
    ''' Every entry is restored under Application.StartupPath with its path inside the archive
    ''' appended, and the whole operation returns False on any error or on a cancel.
    ''' </summary>
    Public Function ZipDecompresserFichier(ByVal strRepertoireDeRestauration As String) As Boolean

        Dim DiskDestination As DiskFolder
        Dim DiskDestinationOrig As DiskFolder
        Dim DiskFilesZip As AbstractFile
        Dim strListeFichiersZip() As AbstractFile
        Dim fic As AbstractFile
        Dim strCheminDestination As String

        ' Stops before any Xceed read when the archive file does not exist.
        If Not FichierZip.Exists Then
            Ecrit_Log_ZIP("L'archive est introuvable. L'opération de décompression est annulée.")
            Return False
        End If

        Try

            'Récupération de la liste des fichiers à décompresser
            strListeFichiersZip = FichierZip.GetFiles(FichierZipEvents, Nothing, True)

            'Définition du répertoire de destination des fichiers décompressés
            DiskDestination = New DiskFolder(strRepertoireDeRestauration)

            'Définition du répertoire de sauvegarde
            DiskDestinationOrig = New DiskFolder(Application.StartupPath)

            'Copie des fichiers
            For Each DiskFilesZip In strListeFichiersZip

                Try
                    ' Checked before each entry, so a cancel raised during one copy stops the loop
                    ' at the next entry.
                    If blnStopperTraitement Then Return False
                    FichierZip.BeginUpdate(FichierZipEvents, Nothing)

                    ' The archive's own path is appended straight to the startup path, with no
                    ' separator added here.
                    strCheminDestination = Application.StartupPath & DiskFilesZip.FullName
                    ' Entries whose resolved path leaves the application folder, for example one
                    ' containing ..\, are logged and skipped rather than written.
                    If CheminDansRepertoire(Application.StartupPath, strCheminDestination) Then
                        fic = New DiskFile(strCheminDestination)
                        DiskFilesZip.CopyTo(FichierZipEvents, Nothing, fic, True)
                    Else
                        Ecrit_Log_ZIP("Le fichier " & DiskFilesZip.FullName & " a un chemin situé hors du répertoire de l'application, il ne sera pas restauré.")
                    End If
                Finally
                    FichierZip.EndUpdate(FichierZipEvents, Nothing)
                End Try

            Next

            'On libère les variables après la copie
            strListeFichiersZip = Nothing
            DiskDestination = Nothing
            DiskDestinationOrig = Nothing

            Return True
        Catch ex As Exception
            Ecrit_Log_ZIP("Problème lors de la décompression." & vbNewLine & vbNewLine & "Message d'erreur : " & ex.Message)
            Return False
        End Try


    End Function


    ''' <summary>
    ''' GetFullPath resolves . and .. segments before the prefix test, and the comparison ignores
    ''' case. The trailing separator stops C:\App from matching C:\AppOld\x.
    ''' </summary>
    Private Function CheminDansRepertoire(ByVal strRepertoire As String, ByVal strChemin As String) As Boolean
        Dim strBase As String = IO.Path.GetFullPath(strRepertoire)
        If Not strBase.EndsWith(IO.Path.DirectorySeparatorChar.ToString()) Then
            strBase = strBase & IO.Path.DirectorySeparatorChar.ToString()
        End If
        Return IO.Path.GetFullPath(strChemin).StartsWith(strBase, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Compares only the entry's file name, ignoring case and any folder inside the archive, so a
    ''' match in any folder returns True. An empty archive returns False.
    ''' </summary>
    Public Function FichierPresentDansZIP(ByVal strFichier As String) As Boolean
        'Fonction qui renvoi Vrai si le fichier est présent dans le zip, Faux s'il n'est pas présent
        Dim strListeFichiersZip() As AbstractFile = FichierZip.GetFiles(FichierZipEvents, Nothing, True)
        Dim fic As AbstractFile
        Dim Compteur As Integer = 0
        Dim strListeFichiersDansZip(strListeFichiersZip.Length - 1) As String
        For Each fic In strListeFichiersZip
            If UCase(strFichier) = UCase(fic.Name) Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Returns entry names without their folders, in the order GetFiles gives them. An empty
    ''' archive gives a zero-length array, because the upper bound is -1.
    ''' </summary>
    Public Function ListeFichierDansZIP() As String()
        'Fonction qui renvoi la liste des fichiers présents dans le zip
        Dim strListeFichiersZip() As AbstractFile = FichierZip.GetFiles(FichierZipEvents, Nothing, True)
        Dim fic As AbstractFile
        Dim Compteur As Integer = 0
        Dim strListeFichiersDansZip(strListeFichiersZip.Length - 1) As String
        For Each fic In strListeFichiersZip
            strListeFichiersDansZip.SetValue(fic.Name, Compteur)
            Compteur = Compteur + 1
        Next
        Return strListeFichiersDansZip

    End Function

    ''' <summary>
    ''' Refresh re-reads the archive so that DiskNumber reflects the volumes written so far. The
    ''' result is 0 when no archive object exists.
    ''' </summary>
    Public Function VerifierNumDisque() As Integer
        If FichierZip Is Nothing Then Return 0
        'Vérification du numéro du prochain volume à écrire
        FichierZip.Refresh()
        Return FichierZip.DiskNumber
    End Function

    ''' <summary>
    ''' Appends a time-stamped line to logZIP.txt in the startup folder. On Error Resume Next means
    ''' a logging failure never reaches the calling method.
    ''' </summary>
    Private Sub Ecrit_Log_ZIP(ByRef Msg As String)

        On Error Resume Next
        Dim intNumFic As Integer
        intNumFic = FreeFile()
        FileOpen(intNumFic, Application.StartupPath & "\logZIP.txt", OpenMode.Append)
        PrintLine(intNumFic, Now & " " & Msg)
        FileClose(intNumFic)

    End Sub

    ''' <summary>
    ''' All five handlers follow the same rule. A Boolean UserData is copied into the stop flag, a
    ''' True value swallows the event, and anything else is forwarded through this class's matching
    ''' event.
    ''' </summary>
    Private Sub FichierZipEvents_BuildingZipByteProgression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ByteProgressionEventArgs) Handles FichierZipEvents.BuildingZipByteProgression
        If Not IsNothing(e.UserData) Then
            If e.UserData.GetType() Is GetType(System.Boolean) Then
                blnStopperTraitement = CType(e.UserData, Boolean)
                If blnStopperTraitement = True Then
                    Exit Sub
                End If
            End If
        End If
        RaiseEvent AvancementZipBytes(sender, e)
    End Sub

    Private Sub FichierEvents_BuildingZipItemProgression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ItemProgressionEventArgs) Handles FichierZipEvents.BuildingZipItemProgression
        If Not IsNothing(e.UserData) Then
            If e.UserData.GetType() Is GetType(System.Boolean) Then
                blnStopperTraitement = CType(e.UserData, Boolean)
                If blnStopperTraitement = True Then
                    Exit Sub
                End If
            End If
        End If
        RaiseEvent AvancementZipItems(sender, e)
    End Sub

    Private Sub FichierEvents_ByteProgression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ByteProgressionEventArgs) Handles FichierZipEvents.ByteProgression
        If Not IsNothing(e.UserData) Then
            If e.UserData.GetType Is GetType(System.Boolean) Then
                blnStopperTraitement = CType(e.UserData, Boolean)
                If blnStopperTraitement = True Then
                    Exit Sub
                End If
            End If
        End If
        RaiseEvent AvancementZipBytesDecompression(sender, e)
    End Sub

    Private Sub FichierEvents_ItemProgression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ItemProgressionEventArgs) Handles FichierZipEvents.ItemProgression
        If Not IsNothing(e.UserData) Then
            If e.UserData.GetType() Is GetType(System.Boolean) Then
                blnStopperTraitement = CType(e.UserData, Boolean)
                If blnStopperTraitement = True Then
                    Exit Sub
                End If
            End If
        End If
        RaiseEvent AvancementZipItemsDecompression(sender, e)
    End Sub

    Private Sub FichierZipEvents_DiskRequired(ByVal sender As Object, ByVal e As Xceed.Zip.DiskRequiredEventArgs) Handles FichierZipEvents.DiskRequired
        If Not IsNothing(e.UserData) Then
            If e.UserData.GetType() Is GetType(System.Boolean) Then
                blnStopperTraitement = CType(e.UserData, Boolean)
                If blnStopperTraitement = True Then
                    Exit Sub
                End If
            End If
        End If
        RaiseEvent DisqueSuivant(sender, e)
    End Sub

End Class
