''' <summary>
''' TurboDLL.General: the globals of a session of the suite, shared by the parts, and the helpers
''' they all call. The module is split by concern into Partial files (General.*.vb).
''' </summary>
Partial Public Module General

    ''' <summary>
    ''' The identifier of this session (a random number drawn at start, rnd.Next), written in the
    ''' locks and the logs so that the jobs and the logs of one workstation carry the same value.
    ''' </summary>
    Public gintIdUtilisateur As Integer = 0

    ''' <summary>The random generator of the session (draws gintIdUtilisateur).</summary>
    Public rnd As New Random()

    ''' <summary>True when Config.XML manages profiles (GESTION_DES_PROFILS = "oui").</summary>
    Public gblnGestionDesProfilsActivee As Boolean = False

    ''' <summary>The module shown (a ListeModule value, "-1" for none yet).</summary>
    Public gstrModuleSelectionne As String = "-1"

    ''' <summary>The profile logged in (its NOM in Config.XML).</summary>
    Public gstrNomUtilisateurProfilEnCours As String = ""

    ''' <summary>The profile's folder of files waiting to be sent (CHEMINREMISES).</summary>
    Public gstrCheminRemises As String = ""

    ''' <summary>The profile's folder of bank files received (CHEMINAFB).</summary>
    Public gstrCheminAFB As String = ""

    ''' <summary>The language of the screens, as a three-letter ISO code ("FRA" by default).</summary>
    Public gstrLangueUtilisee As String = "FRA"

    ''' <summary>
    ''' The folder of the programs (where TurboDLL.dll is installed): the INI files, the
    ''' dictionaries, the reference databases and the schemas of the blank databases are there.
    ''' </summary>
    Friend Function RepertoireProgramme() As String
        Return Path.GetDirectoryName(GetType(General).Assembly.Location)
    End Function

End Module
