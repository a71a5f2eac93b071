' Wraps one Xceed zip archive on disk so files can be added, entries listed and entries extracted
' into a folder. A shared ZipEvents object reports progress to an optional ProgressBar. The
' constructor sets the library licence keys and the archive defaults that later copies use, and
' every operation passes FichierZipEvents to Xceed so the handlers below fire. Failures are
' written to logZIP.txt by Ecrit_Log_ZIP rather than thrown, except in ListeFichierDansZIP, which
' has no handler.
Imports Xceed.Zip
Imports Xceed.FileSystem
Imports Xceed.Compression
Public Class ZipClass

    Dim FichierZip As ZipArchive
    Dim WithEvents FichierZipEvents As New ZipEvents
    Dim strItemTraitee As String
    Dim ProgressBarZip As ProgressBar = Nothing
    Dim RichTextBoxZip As RichTextBox = Nothing


    Sub New(ByVal StrZIPFilename As String, Optional ByVal StrPassword As String = "", Optional ByRef RichTextBoxEnCours As RichTextBox = Nothing, Optional ByRef ProgressBarEnCours As ProgressBar = Nothing)
        Xceed.Zip.Licenser.LicenseKey = "YOUR-XCEED-LICENSE-KEY"
        Xceed.FileSystem.Licenser.LicenseKey = "YOUR-XCEED-LICENSE-KEY"
        Xceed.Compression.Licenser.LicenseKey = "YOUR-XCEED-LICENSE-KEY"
        ProgressBarZip = ProgressBarEnCours
        RichTextBoxZip = RichTextBoxEnCours
        FichierZip = New ZipArchive(New DiskFile(StrZIPFilename))
        ' One password is used for both encryption and decryption, so entries this object writes
        ' can be read back with it.
        FichierZip.DefaultEncryptionPassword = StrPassword
        FichierZip.DefaultDecryptionPassword = StrPassword
        FichierZip.DefaultCompressionLevel = CompressionLevel.Normal
        FichierZip.DefaultCompressionMethod = CompressionMethod.Deflated
        FichierZip.AllowSpanning = True
    End Sub

    Public Function ZipAjouterFichier(ByVal FileName As String) As Boolean
        Dim msgLog As String
        ' A missing source file is logged and returns False without touching the archive.
        If Not System.IO.File.Exists(FileName) Then
            msgLog = "Le fichier " & FileName & " est introuvable. L'opération est annulée."
            Ecrit_Log_ZIP(msgLog)
            Return False
        End If
        Try
            Dim FichierTraite As New DiskFile(FileName)
            ' Copying through FichierZipEvents is what raises the byte-progression events that
            ' drive the progress bar.
            FichierTraite.CopyTo(FichierZipEvents, Nothing, FichierZip, False)
            Return True
        Catch ex As Exception
            msgLog = "Erreur pendant la sauvegarde. Message d'erreur : " & ex.Message
            Ecrit_Log_ZIP(msgLog)
            Return False
        End Try
    End Function

    Public Function ZipDecompresserFichier(ByVal mstrRepertoireDeRestauration As String) As Boolean
        Dim msgLog As String
        If Not FichierZip.Exists Then
            msgLog = "L'archive est introuvable. L'opération de décompression est annulée."
            Ecrit_Log_ZIP(msgLog)
            Return False
        End If
        Try
            ' Boucle de décompression des fichiers de l'archive zip
            Dim FichierArchives As AbstractFile() = FichierZip.GetFiles(FichierZipEvents, Nothing, True)
            Dim repDestination As New DiskFolder(mstrRepertoireDeRestauration)
            Dim FichierACopier As AbstractFile
            Dim repSource As New DiskFolder(Application.StartupPath)
            For Each FichierACopier In FichierArchives
                Try
                    ' Each move runs in its own BeginUpdate/EndUpdate batch, and Finally closes
                    ' the batch even when the move throws. Moving rather than copying removes each
                    ' entry from the archive as it is extracted.
                    FichierZip.BeginUpdate(FichierZipEvents, Nothing)
                    FichierACopier.MoveTo(FichierZipEvents, Nothing, repDestination, True)
                Finally
                    FichierZip.EndUpdate(FichierZipEvents, Nothing)
                End Try
            Next
            repDestination = Nothing
            Return True
        Catch ex As Exception
            msgLog = "Problème lors de la décompression." & vbNewLine & vbNewLine & "Message d'erreur : " & ex.Message
            Ecrit_Log_ZIP(msgLog)
            Return False
        End Try

    End Function

    Public Function ListeFichierDansZIP() As String()
        Dim Fichiers As AbstractFile()
        Dim x As Integer = 0
        Dim results As String
        Dim Fichier As AbstractFile
        Fichiers = FichierZip.GetFiles(FichierZipEvents, Nothing, True)
        ' The array is sized to the entry count, so an empty archive gives New String(-1) {}, a
        ' zero-length array.
        Dim NomsDeFichiers() As String = New String(Fichiers.Length - 1) {}
        For Each Fichier In Fichiers
            NomsDeFichiers.SetValue(Fichier.Name, x)
            x += 1
        Next
        Return NomsDeFichiers
    End Function

    Private Sub FichierZipEvents_BuildingZipByteProgression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ByteProgressionEventArgs) Handles FichierZipEvents.BuildingZipByteProgression
        If ProgressBarZip IsNot Nothing Then
            Dim TotalOctets As Long = e.AllFilesBytes.Total
            Dim OctetsTraites As Long = e.AllFilesBytes.Processed
            ' ProgressBar limits are Integer, so both counts are halved together until the total
            ' fits. For example, a total of 6,000,000,000 with 3,000,000,000 processed becomes
            ' 1,500,000,000 and 750,000,000 after two halvings, which keeps the ratio.
            Do While TotalOctets > Integer.MaxValue
                TotalOctets \= 2
                OctetsTraites \= 2
            Loop
            ProgressBarZip.Maximum = TotalOctets
            ProgressBarZip.Value = OctetsTraites
            ' Refresh repaints the bar right away, while the copy is still running.
            ProgressBarZip.Refresh()
        End If
    End Sub

    Private Sub FichierEvents_ItemProgression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ItemProgressionEventArgs) Handles FichierZipEvents.ItemProgression
        strItemTraitee = e.CurrentItem.Name
    End Sub


    Public Sub Ecrit_Log_ZIP(ByRef Msg As String)
        ' On Error Resume Next makes a failed log write silent, so logging never interrupts the
        ' zip operations. Each call appends one timestamped line to a file next to the executable.
        On Error Resume Next
        Dim NFichier As String = System.Windows.Forms.Application.StartupPath & "\logZIP.txt"
        Dim NumFichier = FreeFile()
        FileOpen(NumFichier, NFichier, OpenMode.Append)
        PrintLine(NumFichier, Date.Now & " " & Msg)
        FileClose(NumFichier)
    End Sub

End Class
