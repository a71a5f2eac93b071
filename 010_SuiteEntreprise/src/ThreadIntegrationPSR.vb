Imports TurboDLL
Imports TurboDLL.Releve

''' <summary>
''' Background integration of one payment status report file, read into docPSR.
''' </summary>
Public Class ThreadIntegrationPSR
    Private docPSR As TurboDLL.pain_002_001_03.Document = Nothing
    Public Sub New(ByVal strPath As String)
        strFilePath = strPath
        ' The total is 1 for a recognised protocol status report and 0 for anything else. A status
        ' report file counts as a single entry.
        If TurboDLL.General.IsPSRProtocolaireSEPAmail(strPath, docPSR) Then
            intNbEcrituresTotal = 1
        Else
            intNbEcrituresTotal = 0
        End If
        ' Archives the previous report. Any failure is swallowed so that the file can still be
        ' loaded.
        Try
            archiverRapport()
        Catch
        End Try
    End Sub
    Public Sub ThreadLoop()
        Dim FicherSkin As New FormSkinSuiteEntreprise
        DevExpress.UserSkins.OfficeSkins.Register()
        DevExpress.UserSkins.BonusSkins.Register()
        ' enable theming for this form
        DevExpress.Skins.SkinManager.EnableFormSkins()
        ' this is recommended for default XtraForm template (when the Ribbon UI is enabled)
        DevExpress.LookAndFeel.LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
        DevExpress.Skins.SkinManager.EnableMdiFormSkins()
        FicherSkin.Dispose()

        ' Archives the previous report before this run's formatted lines are cleared and rebuilt.
        ' A failure here does not stop the integration.
        Try
            archiverRapport()
        Catch
        End Try
        'Réinitialisation LstRapport
        lstRapportFormate.Clear()

        'Lancement intégration
        RelevesIntegrationSMR_PSR(strFilePath, docPSR, lstRapportFormate)

        Dim Archivage As String = General.GBPEuroIni.LireINI("SEPAmail", "DossierArchivage")
        ' A missing key falls back to "False", so files are kept in place unless archiving is
        ' switched on.
        Dim ArchiverReports As Boolean = TurboDLL.General.TransformeCBool(General.GBPEuroIni.LireINI("SEPAmail", "ArchiverReports", "False"))

        'Archivage du fichier SEPAMail si traité correctement
        If IsPSRProtocolaireSEPAmail(strFilePath, docPSR) Then
            ' The file is moved only when it is still recognised as a protocol status report and
            ' archiving is enabled.
            If ArchiverReports Then
                TurboDLL.General.archiverFichier(strFilePath, Archivage)
            End If
        End If

        'Ecriture du fichier contenant le rapport sur chaque ligne
        If lstRapportFormate.Count > 0 Then
            '''''Writing
            ' In the SEPAmail module the lines go to the report with a header that FormRapport reads
            ' (log\RapportSMR.txt), as ThreadIntegrationRetourSepa writes them.
            Dim blnSMR As Boolean = TurboDLL.General.gstrModuleSelectionne = TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule()
            Dim strRapport As String = My.Application.Info.DirectoryPath & If(blnSMR, "\log\RapportSMR.txt", "\log\RapportFormate.txt")
            Dim blnEntete As Boolean = blnSMR AndAlso (Not IO.File.Exists(strRapport) OrElse New IO.FileInfo(strRapport).Length = 0)
            'Creation du fichier réception et lecture des données 
            Using sw As New IO.StreamWriter(strRapport, True)
                If blnEntete Then sw.WriteLine("Nom du fichier;Type de donnée;Destinataire;QXBAN Destinataire;Emetteur;QXBAN Emetteur;Résultat ;Commentaire")
                For Each laLigneFormate As String In lstRapportFormate
                    sw.WriteLine(laLigneFormate)
                Next
            End Using
        End If

    End Sub
    ''' <summary>
    ''' With blnEnd True the position prefix is dropped, which suits end-of-run summary lines.
    ''' </summary>
    Public Sub AddEntreeRapport(ByVal strTexte As String, Optional ByVal blnEnd As Boolean = False)
        lstRapport.AppendLine(Now.ToString & " - " & If(blnEnd = False, "Remise n°" & intIndiceNotif & ", Lot n°" & intIndiceEntry & ", Opération n°" & intIndiceTransaction & " - ", "") & strTexte)
    End Sub
End Class
