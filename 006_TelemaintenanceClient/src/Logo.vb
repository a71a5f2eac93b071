''' <summary>
''' Loads the application's branding: LireFichierIniLogo reads logo.ini into a logo package number
''' and a web address, then gestionLogo uses that number to pick the icon and images from the
''' "images" resource file in the startup folder. gestionLogo must run first, because it fills the
''' public image fields that stay Nothing until then.
''' </summary>
Module Logo

    'Logo de Suite Entreprise
    Public IconeSuiteEntreprise As Icon = Nothing
    Public LogoSuiteEntreprise As Image = Nothing
    Public LogoBandeau As Image = Nothing
    Public LogoLancement As Image = Nothing

    'Widget de Suite Entreprise
    Public gintLogoPackage As Integer = 0
    Public gstrAdresseWeb As String = ""

    Public Sub gestionLogo()

        'Gère les différents logos de l'application

        Try

            'Lecture du fichier INI
            LireFichierIniLogo()

            ' File-based resource manager over an "images" resources file in the application's
            ' startup folder.
            Dim Ressource As System.Resources.ResourceManager = System.Resources.ResourceManager.CreateFileBasedResourceManager("images", Application.StartupPath, Nothing)
            Dim IconeRessourceSuiteEntreprise As String = Nothing
            Dim LogoRessourceSuiteEntreprise As String = Nothing
            Dim LogoRessourceLancement As String = Nothing
            Dim LogoRessourceBandeau As String = Nothing
            Select Case gintLogoPackage
                ' Package numbers 0 to 9 are padded to two digits: 3 gives "Icone0332" and
                ' "accueil_logo_03".
                Case 0 To 9 'Si c'est un de base Suite Entreprise
                    IconeRessourceSuiteEntreprise = "Icone0" & gintLogoPackage.ToString & "32"
                    LogoRessourceSuiteEntreprise = "accueil_logo_0" & gintLogoPackage.ToString
                    LogoRessourceLancement = "_accueil_logo_0" & gintLogoPackage.ToString
                    LogoRessourceBandeau = "bandeau_0" & gintLogoPackage.ToString
                ' From 10 upward the number is used as it is: 12 gives "Icone1232" and
                ' "bandeau_12".
                Case Is >= 10 'Si c'est une autre marque on prend les logos présents dans le Widget
                    IconeRessourceSuiteEntreprise = "Icone" & gintLogoPackage.ToString & "32"
                    LogoRessourceSuiteEntreprise = "accueil_logo_" & gintLogoPackage.ToString
                    LogoRessourceLancement = "_accueil_logo_" & gintLogoPackage.ToString
                    LogoRessourceBandeau = "bandeau_" & gintLogoPackage.ToString
                ' Only negative numbers reach this branch, such as the -1 default, which uses the
                ' "00" resources.
                Case Else
                    IconeRessourceSuiteEntreprise = "Icone0032"
                    LogoRessourceSuiteEntreprise = "accueil_logo_00"
                    LogoRessourceLancement = "_accueil_logo_00"
                    LogoRessourceBandeau = "bandeau_00"
            End Select
            IconeSuiteEntreprise = CType(Ressource.GetObject(IconeRessourceSuiteEntreprise), Icon)
            LogoSuiteEntreprise = CType(Ressource.GetObject(LogoRessourceSuiteEntreprise), Image)
            LogoLancement = CType(Ressource.GetObject(LogoRessourceLancement), Image)
            LogoBandeau = CType(Ressource.GetObject(LogoRessourceBandeau), Image)
        Catch ex As Exception
        End Try

    End Sub

    Public Sub LireFichierIniLogo()
        '-------------------------------------------------------------------
        'But : Lire le fichier INI 

        'Paramètres d'entrée : 
        '*******************
        '/

        'Paramètres de sortie : 
        '*******************
        '/

        'Variables locales : 
        '******************
        '/

        'Date : 23/06/2010 Version 1.19.1
        '------
        '-------------------------------------------------------------------
        Dim strFichierIni As String = System.IO.Path.Combine(Application.StartupPath, "logo.ini")

        If System.IO.File.Exists(strFichierIni) Then
            Dim strLogo As String = LireFichierINI(strFichierIni, "LOGO", "Logo", "")
            If strLogo = "" Then strLogo = "-1"
            ' The text is converted to an Integer implicitly, so a value that is not a number
            ' raises an exception that gestionLogo catches.
            gintLogoPackage = strLogo
            gstrAdresseWeb = LireFichierINI(strFichierIni, "LOGO", "AdresseWeb", "")
        Else
            gintLogoPackage = "-1"
            gstrAdresseWeb = "-1"
        End If

        ' An empty or missing address falls back to a fixed default site.
        If gstrAdresseWeb = "" OrElse gstrAdresseWeb = "-1" Then gstrAdresseWeb = "http://www.client.example"

    End Sub

End Module
