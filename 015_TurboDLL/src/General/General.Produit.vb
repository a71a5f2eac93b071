Partial Public Module General

    ' Joined from the copies of 009 and 014 (Logo.vb, LireFichierIniLogo and its fields): the
    ' product as logo.ini beside the programs names it.

    ''' <summary>The logo package of the product (logo.ini [LOGO] Logo): it picks the icon, the logos and the banner.</summary>
    Public gintLogoPackage As Integer = 0
    ''' <summary>The web site of the product (logo.ini [LOGO] AdresseWeb).</summary>
    Public gstrAdresseWeb As String = ""
    ''' <summary>The name of the product, in the titles of the windows and on the reports (logo.ini [LOGO] NomProduit).</summary>
    Public gstrNomProduit As String = ""
    ''' <summary>The name of the smartphone product that validates the files (logo.ini [LOGO] NomProduitValnotra).</summary>
    Public gstrNomProduitValnotra As String = ""
    ''' <summary>Shows the logo of the smartphone product (logo.ini [LOGO] AfficherLogoVALNOTRA).</summary>
    Public gblnAfficherLogoVALNOTRA As Boolean = True
    ''' <summary>The skin of the windows (logo.ini [LOGO] ThemeProduit).</summary>
    Public gstrThemeProduit As String = ""

    ''' <summary>
    ''' Reads the product from logo.ini beside the programs ([LOGO]): its logo package, web site,
    ''' names, the logos to show and its skin; a missing key, or an empty logo number, keeps the
    ''' product's default. A logo number that is no number, or a flag that is neither true nor
    ''' false, throws (gestionLogo of the programs catches it).
    ''' </summary>
    Public Sub LireFichierIniLogo()
        Dim strFichierLogo As String = Path.Combine(Application.StartupPath, "logo.ini")

        Dim strLogo As String = GestionDesFichiersIni.LireFichierINI(strFichierLogo, "LOGO", "Logo", "0")
        If strLogo = "" Then strLogo = "0"
        gintLogoPackage = CInt(strLogo)
        gstrAdresseWeb = GestionDesFichiersIni.LireFichierINI(strFichierLogo, "LOGO", "AdresseWeb", "http://www.suite-entreprise.example")
        gstrNomProduit = GestionDesFichiersIni.LireFichierINI(strFichierLogo, "LOGO", "NomProduit", "Turbo Suite Entreprise v2")
        gstrNomProduitValnotra = GestionDesFichiersIni.LireFichierINI(strFichierLogo, "LOGO", "NomProduitValnotra", "Suite Entreprise Mobile")
        gblnAfficherLogoTurbo = CBool(GestionDesFichiersIni.LireFichierINI(strFichierLogo, "LOGO", "AfficherLogoTurbo", "true"))
        gblnAfficherLogoVALNOTRA = CBool(GestionDesFichiersIni.LireFichierINI(strFichierLogo, "LOGO", "AfficherLogoVALNOTRA", "true"))
        gstrThemeProduit = GestionDesFichiersIni.LireFichierINI(strFichierLogo, "LOGO", "ThemeProduit", "Office 2007 Blue")
    End Sub

End Module
