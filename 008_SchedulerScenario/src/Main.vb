Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Resources

''' <summary>
''' Globals here are set by Main and the logo loading, then read by FormScheduler.
''' </summary>
Module Main

    Public Nom_scenario As String
    Public Heure_Scenario As String


#Region "Lecture et Ecriture d'un fichier INI"
    ''' <summary>
    ''' Buffer size in characters for INI reads; longer values come back truncated.
    ''' </summary>
    Private Const MAX_ENTRY = 32768
    'méthode de lecture du fichier
    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    'méthode d'écriture du fichier
    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer

    Public Function LireFichierINI(ByVal strCheminFichier As String, ByVal Entete As String, ByVal Variable As String, Optional ByVal StrDefault As String = "") As String
        Dim Cle As String
        Dim iRes As Integer
        Dim sRes As StringBuilder
        Cle = StrDefault
        Try
            sRes = New StringBuilder(MAX_ENTRY)
            ' The API copies the default into the buffer when the section or key is absent.
            iRes = GetPrivateProfileString(Entete, Variable, Cle, sRes, MAX_ENTRY, strCheminFichier)
            LireFichierINI = sRes.ToString
        Catch
            Return Cle
        End Try
    End Function

    Public Function EcrireFichierINI(ByVal strCheminFichier As String, ByVal Entete As String, ByVal Variable As String, ByVal Valeur As String) As Long
        WritePrivateProfileString(Entete, Variable, Valeur, strCheminFichier)
    End Function

#End Region

#Region "Lecture du fichier logo.ini"
    ' variable permettant de savoir si l'on utilise un logo Client ou celui de la banque, et lequel (gestion multiclient)
    Public Profil As String = ""
    Public gintLogoPackage As Integer = 0
    Public gstrAdresseWeb As String = ""

    Public IconeSuiteEntreprise As Icon = Nothing
    Public LogoSuiteEntreprise As Image = Nothing
    Public LogoBandeau As Image = Nothing

    ' Lecture du fichier logo.ini
    Public Sub LireFichierIniLogo()
        ' chemin du fichier logo.ini
        Dim pathFichierIni As String = Application.StartupPath & "\logo.ini"
        ' Le n° du logo de la banque à afficher dans la suite ; le logo du client se trouve dans le répertoire resources
        Dim strLogo As String = LireFichierINI(pathFichierIni, "LOGO", "Logo", 0)
        If strLogo = "" Then strLogo = "0"
        gintLogoPackage = strLogo
        ' The "-1" sentinel tells an absent key from an empty one; an empty AdresseWeb stays
        ' empty.
        If LireFichierINI(pathFichierIni, "LOGO", "AdresseWeb", "-1") <> "-1" Then
            gstrAdresseWeb = LireFichierINI(pathFichierIni, "LOGO", "AdresseWeb")
        Else
            gstrAdresseWeb = "http://www.partner-bank.example"
        End If

    End Sub

    Public Sub gestionLogo()
        Try
            ' A non-numeric Logo value fails conversion to Integer and is swallowed below, leaving
            ' every image Nothing.
            LireFichierIniLogo()
            ' Reads images.resources from the startup folder; if that file is missing, GetObject
            ' throws and all three images stay Nothing.
            Dim rm As Resources.ResourceManager = Resources.ResourceManager.CreateFileBasedResourceManager("images", _
            Application.StartupPath, Nothing)
            Dim strNomIcone As String = Nothing
            Dim strNomLogoAccueil As String = Nothing
            Dim strNomLogoBandeau As String = Nothing
            Select Case gintLogoPackage
                ' Numbers are padded to two digits: 7 gives Icone0732, accueil_logo_07 and
                ' bandeau_07; 12 gives Icone1232; negatives use the 00 set.
                Case 0 To 9
                    strNomIcone = "Icone0" & gintLogoPackage.ToString & "32"
                    strNomLogoAccueil = "accueil_logo_0" & gintLogoPackage.ToString
                    strNomLogoBandeau = "bandeau_0" & gintLogoPackage.ToString
                Case Is >= 10
                    strNomIcone = "Icone" & gintLogoPackage.ToString & "32"
                    strNomLogoAccueil = "accueil_logo_" & gintLogoPackage.ToString
                    strNomLogoBandeau = "bandeau_" & gintLogoPackage.ToString
                Case Else
                    strNomIcone = "Icone0032"
                    strNomLogoAccueil = "accueil_logo_00"
                    strNomLogoBandeau = "bandeau_00"
            End Select
            ' A failing lookup skips the ones after it; a name not in the file yields Nothing.
            IconeSuiteEntreprise = CType(rm.GetObject(strNomIcone), Icon)
            LogoSuiteEntreprise = CType(rm.GetObject(strNomLogoAccueil), Image)
            LogoBandeau = CType(rm.GetObject(strNomLogoBandeau), Image)

        Catch e As Exception
        End Try
    End Sub
#End Region

    Sub Main(ByVal CmdArgs() As String)

        Try
            ' Created but never shown, before any other form, so the skins are registered when
            ' FormScheduler is built.
            Dim Frm As New FormSkin()

            ' Must run before FormScheduler is built, since its constructor reads
            ' IconeSuiteEntreprise.
            gestionLogo()

            If CmdArgs.Length >= 2 Then
                ' lancement du scénario passé en argument dans le gestionnaire de tâches planifiées 

                Nom_scenario = Mid(CmdArgs(0), 6) ' Le premier argument de la ligne de commande est /sce+"nom du scénario", donc on supprime les 5 premiers caractères
                Heure_Scenario = Mid(CmdArgs(1), 8) ' Le second argument de la ligne de commande est /heure+"heure du scénario", donc on supprime les 7 premiers caractères

                If CmdArgs.Length = 3 Then
                    ' The third argument has nine characters to skip, so "/profils+Compta" gives
                    ' "Compta".
                    Profil = Mid(CmdArgs(2), 10)
                End If

                Dim Frmsche As New FormScheduler()
                Frmsche.ShowDialog()

            Else
                MsgBox("Il manque des paramètres pour le lancement automatique")
                End
            End If
        Catch ex As Exception
            MsgBox("Lancement du scénario programmé : " & ex.Message)

        End Try

    End Sub

End Module
