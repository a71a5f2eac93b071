' Loads the application icon and logo images from a file-based resource set named images in the
' startup folder. The resource names are chosen from the logo number that
' TurboDLL.General.LireFichierIniLogo puts in gintLogoPackage. The results are stored in shared
' properties of General, and any exception during loading shows alert 8324 instead of propagating.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports ComponentFactory.Krypton.Toolkit
Imports System.Drawing


Module Logo


#Region "GestionLogo"
    Public Sub gestionLogo()
        Try           ' récupération du logo
            TurboDLL.General.LireFichierIniLogo()      ' récupération du numéro de logo dans le fichier ini

            Dim ImagestrStream As System.Resources.ResourceManager = System.Resources.ResourceManager.CreateFileBasedResourceManager("images", System.Windows.Forms.Application.StartupPath, Nothing)
            Dim strNom As String = Nothing
            Dim strNomAppli As String = Nothing
            Dim strNomAppliSplash As String = Nothing
            Dim strNomBandeau As String = Nothing

            ' Numbers 0 to 9 are zero-padded to two digits, so 7 gives Icone0732 and
            ' accueil_logo_07, while 12 gives Icone1232. Negative values fall back to the 00
            ' names.
            Select Case TurboDLL.General.gintLogoPackage
                Case 0 To 9
                    strNom = "Icone0" & TurboDLL.General.gintLogoPackage.ToString & "32"
                    strNomAppli = "accueil_logo_0" & TurboDLL.General.gintLogoPackage.ToString
                    strNomAppliSplash = "_accueil_logo_0" & TurboDLL.General.gintLogoPackage.ToString
                    strNomBandeau = "bandeau_0" & TurboDLL.General.gintLogoPackage.ToString
                Case Is >= 10
                    strNom = "Icone" & TurboDLL.General.gintLogoPackage.ToString & "32"
                    strNomAppli = "accueil_logo_" & TurboDLL.General.gintLogoPackage.ToString 'le logo de l'accueil et de la bulle d'aide
                    strNomAppliSplash = "_accueil_logo_" & TurboDLL.General.gintLogoPackage.ToString 'le logo du splash screen
                    strNomBandeau = "bandeau_" & TurboDLL.General.gintLogoPackage.ToString
                Case Else
                    strNom = "Icone0032"
                    strNomAppli = "accueil_logo_00"
                    strNomAppliSplash = "_accueil_logo_00"
                    strNomBandeau = "bandeau_00"
            End Select

            ' Assignments run in order, so if one lookup or cast throws, the properties set before
            ' it keep their new values and the later ones stay unchanged. A name absent from a
            ' loaded resource set yields Nothing.
            General.IconeSuiteEntreprise = CType(ImagestrStream.GetObject(strNom), System.Drawing.Icon)
            General.LogoSuiteEntreprise = CType(ImagestrStream.GetObject(strNomAppli), System.Drawing.Image)
            General.LogoLancement = CType(ImagestrStream.GetObject(strNomAppliSplash), System.Drawing.Image)
            General.LogoBandeau = CType(ImagestrStream.GetObject(strNomBandeau), System.Drawing.Image)
            ' The turbo logo uses a fixed name that does not depend on the logo number.
            General.LogoTurbo = CType(ImagestrStream.GetObject("accueil_logoturbo"), System.Drawing.Image)

        Catch ex As Exception
            AlerteAfficherMessage(8324, "Probleme de chargement de l'icone et du logo", "", "")
        End Try
    End Sub


#End Region
End Module
