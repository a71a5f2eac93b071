' Loads an icon and three branding images picked by a package number read from logo.ini in the
' startup folder, and stores them in module-level fields for the rest of the program. gestionLogo
' first calls LireFichierIniLogo, which sets gintLogoPackage and gstrAdresseWeb, then builds
' resource names from that number. Any failure while loading is swallowed, and fields not yet
' assigned keep their previous values.
Imports ADODB
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports ConvBasesSuiteEntreprise.General


Module Logo

    '------------------------------------------------------------------------------
    'Gestion des logo
    '------------------------------------------------------------------------------
    Public IconeSuiteEntreprise As Icon = Nothing
    Public LogoSuiteEntreprise As Image = Nothing
    Public LogoBandeau As Image = Nothing
    Public LogoLancement As Image = Nothing
    ''' <summary>
    ''' Nothing on an Integer gives 0.
    ''' </summary>
    Public gintLogoPackage As Integer = Nothing
    Public gstrAdresseWeb As String = ""

    Sub gestionLogo()
        Try
            'Lire fichier ini de logo
            LireFichierIniLogo()
            ' Resources are read from the "images" resource files beside the executable.
            Dim rm As System.Resources.ResourceManager = System.Resources.ResourceManager.CreateFileBasedResourceManager("images", Application.StartupPath, Nothing)
            Dim ChaineAccueil As String = Nothing
            Dim ChaineAccueilLancement As String = Nothing
            Dim ChaineLancement As String = Nothing
            Dim ChaineBandeau As String = Nothing

            Select Case gintLogoPackage
                ' The number is padded to two digits: package 7 gives "Icone0732",
                ' "accueil_logo_07", "_accueil_logo_07" and "bandeau_07"; package 12 gives
                ' "Icone1232" and "bandeau_12".
                Case 0 To 9
                    ChaineAccueil = "Icone0" + gintLogoPackage.ToString + "32"
                    ChaineLancement = "accueil_logo_0" + gintLogoPackage.ToString
                    ChaineAccueilLancement = "_accueil_logo_0" + gintLogoPackage.ToString
                    ChaineBandeau = "bandeau_0" + gintLogoPackage.ToString

                Case Is >= 10
                    ChaineAccueil = "Icone" + gintLogoPackage.ToString + "32"
                    ChaineLancement = "accueil_logo_" + gintLogoPackage.ToString
                    ChaineAccueilLancement = "_accueil_logo_" + gintLogoPackage.ToString
                    ChaineBandeau = "bandeau_" + gintLogoPackage.ToString

                ' Only negative numbers reach this branch, and they fall back to the package 00
                ' names.
                Case Else
                    ChaineAccueil = "Icone0032"
                    ChaineLancement = "accueil_logo_00"
                    ChaineAccueilLancement = "_accueil_logo_00"
                    ChaineBandeau = "bandeau_00"
            End Select

            ' A resource of the wrong type throws on assignment, so the assignments after it are
            ' skipped.
            IconeSuiteEntreprise = rm.GetObject(ChaineAccueil)
            LogoSuiteEntreprise = rm.GetObject(ChaineLancement)
            LogoLancement = rm.GetObject(ChaineAccueilLancement)
            LogoBandeau = rm.GetObject(ChaineBandeau)

        Catch ex As Exception
            'si impossible de charger le logo = pas grave
        End Try
    End Sub

    Sub LireFichierIniLogo()

        Dim strApplicationIni As String = Application.StartupPath + "\logo.ini"
        Dim strLogo As String = LireFichierINI(strApplicationIni, "LOGO", "Logo")
        If strLogo = "" Then
            gintLogoPackage = 0
        Else
            ' Non-numeric text makes CInt throw, and gestionLogo then skips loading the images.
            gintLogoPackage = CInt(strLogo)
        End If
        gstrAdresseWeb = LireFichierINI(strApplicationIni, "LOGO", "AdresseWeb")
        ' An empty value or "-1" is replaced by the default web address.
        If gstrAdresseWeb = "" OrElse gstrAdresseWeb = "-1" Then
            gstrAdresseWeb = "http://www.client.example"
        End If

    End Sub

End Module
