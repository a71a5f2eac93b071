' Wraps a single Xceed zip archive held in module state, so InitZip must run first to open the
' archive file and set its password, compression and spanning options. ZipAjouterFichier copies
' disk files into it, ZipDecompresserFichier extracts every entry to a folder and reprocesses
' extracted .accdb files through crypterBase, and ListeFichierDansZIP returns the entry names.
' Failures are appended to logZIP.txt beside the executable, and the caller gets False rather than
' an exception. One shared ZipEvents object is passed to every archive call, so its handlers drive
' the optional progress bar and record the item being processed.
Imports Xceed.Zip
Imports Xceed.FileSystem
Imports Xceed.Compression
Imports System.IO

Module Zip

    Private FichierZip As ZipArchive
    ''' <summary>
    ''' Passed to every GetFiles, CopyTo and update call so that the handlers below receive progress
    ''' for whichever operation is running.
    ''' </summary>
    Private WithEvents FichierZipEvents As New ZipEvents
    Dim strItemTraitee As String
    ''' <summary>
    ''' Stays Nothing when InitZip gets no progress bar, and the byte-progress handler then does
    ''' nothing.
    ''' </summary>
    Private ProgressBarZip As DevExpress.XtraEditors.ProgressBarControl = Nothing
    Private RichTextBoxZip As RichTextBox = Nothing

    ''' <summary>
    ''' Replaces any previously opened archive, so later calls act on the last file given here; the
    ''' same password, empty by default, is used for both encryption and decryption.
    ''' </summary>
    Public Sub InitZip(ByVal StrZIPFilename As String, Optional ByVal StrPassword As String = "", Optional ByRef ProgressBarEnCours As DevExpress.XtraEditors.ProgressBarControl = Nothing)

        Xceed.Zip.Licenser.LicenseKey = "<XCEED-LICENSE-KEY>"
        Xceed.FileSystem.Licenser.LicenseKey = "<XCEED-LICENSE-KEY>"
        Xceed.Compression.Licenser.LicenseKey = "<XCEED-LICENSE-KEY>"

        ProgressBarZip = ProgressBarEnCours

        Dim ZipFichier As New DiskFile(StrZIPFilename)
        FichierZip = New ZipArchive(ZipFichier)

        FichierZip.DefaultEncryptionPassword = StrPassword
        FichierZip.DefaultDecryptionPassword = StrPassword

        FichierZip.DefaultCompressionLevel = Xceed.Compression.CompressionLevel.Normal
        FichierZip.DefaultCompressionMethod = Xceed.Compression.CompressionMethod.Deflated

        FichierZip.AllowSpanning = True

    End Sub

    Public Function ZipAjouterFichier(ByVal FileName As String) As Boolean

        ' A missing source is logged and reported as False before any archive work starts.
        If Not File.Exists(FileName) Then
            Ecrit_Log_ZIP("Le fichier " & FileName & " est introuvable. L'opération est annulée.")
            Return False
        End If

        Try

            Dim DiskFilePourZip As New DiskFile(FileName)

            DiskFilePourZip.CopyTo(FichierZipEvents, Nothing, FichierZip, False)

            Return True

        Catch ex As Exception

            Ecrit_Log_ZIP("Erreur pendant l'ajout du fichier" & FileName & ". Message d'erreur : " & ex.Message)

            Return False

        End Try

    End Function

    Public Function ZipDecompresserFichier(ByVal mstrRepertoireDeRestauration As String) As Boolean

        ' Depends on InitZip having already assigned FichierZip.
        If Not FichierZip.Exists Then
            Ecrit_Log_ZIP("L'archive est introuvable. L'opération de décompression est annulée.")
            Return False
        End If

        Try

            Dim ArborescenceFichiers() As AbstractFile = FichierZip.GetFiles(FichierZipEvents, Nothing, True)

            Dim DestinationDirectory As New DiskFolder(mstrRepertoireDeRestauration)
            Dim DestinationDirectoryLicence As New DiskFolder(Application.StartupPath)


            Dim AbstractFileEnCours As AbstractFile
            For Each AbstractFileEnCours In ArborescenceFichiers

                Try

                    ' Each entry is extracted inside its own BeginUpdate/EndUpdate pair, and the
                    ' Finally below closes the pair even on an early Return or an exception.
                    FichierZip.BeginUpdate(FichierZipEvents, Nothing)

                    ' A zero-size entry shows a message and returns False, so any remaining
                    ' entries are not extracted.
                    If Not AbstractFileEnCours.Size = 0 Then

                        ' FILE SIZE se base sur la taille non compresse.
                        ' https://www.xceedsoft.com/wiki/Nr+Toolkit+for+.NET/Code+Library/Manual+Unzipping+and+Reporting+Progression

                        AbstractFileEnCours.CopyTo(FichierZipEvents, Nothing, DestinationDirectory, True)

                        ' Si decompression des bases - > essayer de les dechiffrer 

                        Dim strFichierDesFichiersDesscompressés As String = Path.Combine(DestinationDirectory.FullName, AbstractFileEnCours.Name)

                        ' Only .accdb files are passed to crypterBase; its output goes to a .temp
                        ' file.
                        If Path.GetExtension(strFichierDesFichiersDesscompressés).ToUpper = ".ACCDB" Then ' par securite...

                            Dim PasDeProbleme As Boolean = crypterBase(strFichierDesFichiersDesscompressés, strFichierDesFichiersDesscompressés & ".temp")

                            If PasDeProbleme Then

                                ' The extracted file is replaced by the .temp output only when
                                ' crypterBase returns True.
                                File.Delete(strFichierDesFichiersDesscompressés)
                                File.Move(strFichierDesFichiersDesscompressés & ".temp", strFichierDesFichiersDesscompressés)

                            End If

                        End If

                    Else

                        DevExpress.XtraEditors.XtraMessageBox.Show("Les bases receptionnées ne sont pas correctes. Veuillez contacter votre agence Norvalis afin que les bases vous soient renvoyées.")
                        Return False


                    End If

                Finally

                    FichierZip.EndUpdate(FichierZipEvents, Nothing)

                End Try

            Next

            ArborescenceFichiers = Nothing
            DestinationDirectory = Nothing
            Return True

        Catch ex As Exception

            Ecrit_Log_ZIP("Problème lors de la décompression " & vbCrLf & vbCrLf & "Message d'erreur : " & ex.Message)
            Return False

        End Try

    End Function

    Public Function ListeFichierDansZIP() As String()

        Dim i As Integer = 0
        Dim Arborescence() As AbstractFile = FichierZip.GetFiles(FichierZipEvents, Nothing, True)

        ' An empty archive gives an upper bound of -1, so an empty array is returned.
        Dim ListeFichier(Arborescence.Length - 1) As String

        For Each AbstractFileEnCours As AbstractFile In Arborescence

            ListeFichier.SetValue(AbstractFileEnCours.Name, i)
            i = i + 1

        Next

        Return ListeFichier

    End Function

    Public Sub Ecrit_Log_ZIP(ByRef Msg As String)

        'Ecriture d'un fichier Log
        On Error Resume Next
        Dim fnum2 As Object
        fnum2 = FreeFile()
        FileOpen(fnum2, Application.StartupPath & "\logZIP.txt", OpenMode.Append)
        PrintLine(fnum2, Date.Now & " " & Msg)
        FileClose(fnum2)

    End Sub

#Region "Code extensions Fichier ZIP pour progress bar"

    Private Sub FichierZipEvents_BuildingZipByteProgression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ByteProgressionEventArgs) Handles FichierZipEvents.BuildingZipByteProgression

        If Not ProgressBarZip Is Nothing Then

            Dim TotalOctets As Long = e.AllFilesBytes.Total
            Dim OctetsTraites As Long = e.AllFilesBytes.Processed
            ' The progress bar's Maximum is an Integer, so both counts are halved together until
            ' the total fits, which keeps their ratio; for example, a total of 5,000,000,000
            ' becomes 2,500,000,000 and then 1,250,000,000.
            Do While TotalOctets > Integer.MaxValue
                TotalOctets \= 2
                OctetsTraites \= 2
            Loop
            ProgressBarZip.Properties.Maximum = CInt(TotalOctets)
            ProgressBarZip.EditValue = OctetsTraites
            ProgressBarZip.Refresh()

        End If

    End Sub

    Private Sub FichierEvents_ItemProgression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ItemProgressionEventArgs) Handles FichierZipEvents.ItemProgression

        ' Records the name of the item currently being processed in strItemTraitee.
        strItemTraitee = e.CurrentItem.Name

    End Sub

#End Region

End Module
