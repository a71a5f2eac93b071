''' <summary>
''' Loads branding. Settings are read from logo.ini in the startup folder into the public fields. An
''' icon and images are then chosen by logo package number and loaded from a file-based resource set
''' named "images" in the startup folder. gestionLogo calls LireFichierIniLogo first, so the package
''' number is known before resource names are built. Any failure is swallowed, leaving the image
''' fields at their previous values, which start as Nothing.
''' </summary>
Module Logo
    ' 07/07/2009 Logo Pack
    Public IconeSuiteEntreprise As Icon = Nothing
    ' 07/07/2009 Image de la suite entreprise
    Public LogoSuiteEntreprise As Image = Nothing
    Public LogoBandeau As Image = Nothing
    Public LogoLancement As Image = Nothing
    Public LogoTurbo As Image = Nothing
    ''' <summary>
    ''' Package number from the Logo key; it selects the resource names in gestionLogo.
    ''' </summary>
    Public gintLogoPackage As Integer = 0
    Public gstrAdresseWeb As String = ""
    Public gstrNomProduit As String = ""
    Public gstrNomProduitValnotra As String = ""
    Public gblnAfficherLogoTurbo As Boolean = True
    Public gblnAfficherLogoVALNOTRA As Boolean = True
    Public gstrThemeProduit As String = ""

    Public Sub gestionLogo()

        Try

            Dim ResManagerImagesFR As Resources.ResourceManager
            LireFichierIniLogo()
            ' File-based lookup reads "images.resources" from the startup folder.
            ResManagerImagesFR = Resources.ResourceManager.CreateFileBasedResourceManager("images", Application.StartupPath, Nothing)
            Dim strIcone As String = Nothing
            Dim strImageLogo As String = Nothing
            Dim strImageAccueilLogo As String = Nothing
            Dim strImageBandeauLogo As String = Nothing

            ' Numbers 0 to 9 are padded to two digits, so 3 gives "Icone0332" and "bandeau_03".
            ' Numbers of 10 and above are used as is, so 12 gives "Icone1232". Negative numbers
            ' fall back to the 00 names.
            Select Case gintLogoPackage
                Case 0 To 9
                    strIcone = "Icone0" & gintLogoPackage.ToString & "32"
                    strImageLogo = "accueil_logo_0" & gintLogoPackage.ToString
                    strImageAccueilLogo = "_accueil_logo_0" & gintLogoPackage.ToString
                    strImageBandeauLogo = "bandeau_0" & gintLogoPackage.ToString
                Case Is >= 10
                    strIcone = "Icone" & gintLogoPackage.ToString & "32"
                    strImageLogo = "accueil_logo_" & gintLogoPackage.ToString
                    strImageAccueilLogo = "_accueil_logo_" & gintLogoPackage.ToString
                    strImageBandeauLogo = "bandeau_" & gintLogoPackage.ToString
                Case Else
                    strIcone = "Icone0032"
                    strImageLogo = "accueil_logo_00"
                    strImageAccueilLogo = "_accueil_logo_00"
                    strImageBandeauLogo = "bandeau_00"
            End Select


            ' The turbo logo uses a fixed name, whatever the package.
            IconeSuiteEntreprise = CType(ResManagerImagesFR.GetObject(strIcone), Icon)
            LogoSuiteEntreprise = CType(ResManagerImagesFR.GetObject(strImageLogo), Image)
            LogoLancement = CType(ResManagerImagesFR.GetObject(strImageAccueilLogo), Image)
            LogoBandeau = CType(ResManagerImagesFR.GetObject(strImageBandeauLogo), Image)
            LogoTurbo = CType(ResManagerImagesFR.GetObject("accueil_logoturbo"), Image)

        Catch exp As Exception
        End Try

    End Sub

    Public Sub LireFichierIniLogo()
        Dim strFichierLogo As String = Application.StartupPath & "\logo.ini"

        Dim strLogo As String = TurboDLL.GestionDesFichiersIni.LireFichierINI(strFichierLogo, "LOGO", "Logo", "0")
        ' An empty value counts as package 0. Non-numeric text makes CInt throw, which
        ' gestionLogo's Try absorbs.
        If strLogo = "" Then strLogo = "0"
        gintLogoPackage = CInt(strLogo)
        gstrAdresseWeb = TurboDLL.GestionDesFichiersIni.LireFichierINI(strFichierLogo, "LOGO", "AdresseWeb", "http://www.suite-entreprise.example")
        gstrNomProduit = TurboDLL.GestionDesFichiersIni.LireFichierINI(strFichierLogo, "LOGO", "NomProduit", "Turbo Suite Entreprise v2")
        gstrNomProduitValnotra = TurboDLL.GestionDesFichiersIni.LireFichierINI(strFichierLogo, "LOGO", "NomProduitValnotra", "Suite Entreprise Mobile")
        ' CBool accepts "true"/"false" text; any other value throws.
        gblnAfficherLogoTurbo = CBool(TurboDLL.GestionDesFichiersIni.LireFichierINI(strFichierLogo, "LOGO", "AfficherLogoTurbo", "true"))
        gblnAfficherLogoVALNOTRA = CBool(TurboDLL.GestionDesFichiersIni.LireFichierINI(strFichierLogo, "LOGO", "AfficherLogoVALNOTRA", "true"))
        gstrThemeProduit = TurboDLL.GestionDesFichiersIni.LireFichierINI(strFichierLogo, "LOGO", "ThemeProduit", "Office 2007 Blue")

    End Sub

End Module
