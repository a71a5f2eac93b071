''' <summary>
''' Loads the application's branding. LireFichierIniLogo reads logo.ini from the program folder into
''' the module's global settings. gestionLogo calls it first and then uses the package number to
''' build resource names, so the loaded images always follow the current number. It loads the icon
''' and images from a file-based resource set named images in the same folder, and any exception
''' stops loading and leaves the remaining logos Nothing.
''' </summary>
Module Logo

    Public IconeSuiteEntreprise As Icon = Nothing
    Public LogoSuiteEntreprise As Image = Nothing
    Public LogoBandeau As Image = Nothing
    Public LogoLancement As Image = Nothing
    Public LogoTurbo As Image = Nothing

    Public gintLogoPackage As Integer = 0
    Public gstrAdresseWeb As String = ""
    Public gstrNomProduit As String = ""
    Public gstrNomProduitValnotra As String = ""
    Public gblnAfficherLogoTurbo As Boolean = True
    Public gblnAfficherLogoVALNOTRA As Boolean = True
    Public gstrThemeProduit As String = ""

    Sub gestionLogo()

        Try

            'Lecture fichier logo.ini
            LireFichierIniLogo()

            'Recuperation des images des logos c.f. langue
            Dim rm As Resources.ResourceManager = Resources.ResourceManager.CreateFileBasedResourceManager("images", Application.StartupPath, Nothing)

            Dim NomImageIconeSuiteE32 As String = Nothing
            Dim NomImageSuiteE As String = Nothing
            Dim NomImageLancement As String = Nothing
            Dim NomImageBandeau As String = Nothing

            'Recupération du n° du package en référence dans le fichier ini unique
            Select Case gintLogoPackage
                ' Package numbers 0 to 9 are zero-padded to two digits: 7 gives Icone0732,
                ' accueil_logo_07, _accueil_logo_07 and bandeau_07, while 12 gives Icone1232 and
                ' accueil_logo_12; a negative number falls to the 00 names.
                Case 0 To 9
                    NomImageIconeSuiteE32 = "Icone0" & gintLogoPackage.ToString & "32"
                    NomImageSuiteE = "accueil_logo_0" & gintLogoPackage.ToString
                    NomImageLancement = "_accueil_logo_0" & gintLogoPackage.ToString
                    NomImageBandeau = "bandeau_0" & gintLogoPackage.ToString
                Case Is >= 10
                    NomImageIconeSuiteE32 = "Icone" & gintLogoPackage.ToString & "32"
                    NomImageSuiteE = "accueil_logo_" & gintLogoPackage.ToString
                    NomImageLancement = "_accueil_logo_" & gintLogoPackage.ToString
                    NomImageBandeau = "bandeau_" & gintLogoPackage.ToString
                Case Else
                    NomImageIconeSuiteE32 = "Icone0032"
                    NomImageSuiteE = "accueil_logo_00"
                    NomImageLancement = "_accueil_logo_00"
                    NomImageBandeau = "bandeau_00"
            End Select

            'Icone + Logo
            IconeSuiteEntreprise = CType(rm.GetObject(NomImageIconeSuiteE32), Icon)
            ' GetObject returns Nothing for a missing name, so a package lacking one image leaves
            ' that logo Nothing without throwing; a resource of the wrong type throws on the cast
            ' and skips the loads after it.
            LogoSuiteEntreprise = CType(rm.GetObject(NomImageSuiteE), Image)
            LogoLancement = CType(rm.GetObject(NomImageLancement), Image)
            LogoBandeau = CType(rm.GetObject(NomImageBandeau), Image)
            LogoTurbo = CType(rm.GetObject("accueil_logoturbo"), Image)

        Catch ex As Exception
            ' Continue sans logo

        End Try

    End Sub

    Sub LireFichierIniLogo()

        'Lecture fichier logo.ini
        Dim strlogoini As String = IO.Path.Combine(Application.StartupPath, "logo.ini")

        ' An empty Logo entry is forced to "0"; the string is then converted implicitly to
        ' Integer, so a non-numeric value throws, which the Try in gestionLogo catches before any
        ' image is loaded.
        Dim strLogo As String = LireFichierINI(strlogoini, "LOGO", "Logo", "0")
        If strLogo = "" Then strLogo = "0"
        gintLogoPackage = strLogo
        gstrAdresseWeb = LireFichierINI(strlogoini, "LOGO", "AdresseWeb", "http://www.portail-client.example")
        gstrNomProduit = LireFichierINI(strlogoini, "LOGO", "NomProduit", "Turbo Suite Entreprise v2")
        gstrNomProduitValnotra = LireFichierINI(strlogoini, "LOGO", "NomProduitValnotra", "Suite Entreprise Mobile")
        ' The display flags are read as text and converted implicitly to Boolean, so entries must
        ' hold values such as true or false.
        gblnAfficherLogoTurbo = LireFichierINI(strlogoini, "LOGO", "AfficherLogoTurbo", "true")
        gblnAfficherLogoVALNOTRA = LireFichierINI(strlogoini, "LOGO", "AfficherLogoVALNOTRA", "true")
        gstrThemeProduit = LireFichierINI(strlogoini, "LOGO", "ThemeProduit", "Office 2007 Blue")

    End Sub

End Module
