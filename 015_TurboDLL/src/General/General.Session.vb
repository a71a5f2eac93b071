Partial Public Module General

    ''' <summary>The company selected in the main window (its name, "" for all companies).</summary>
    Public gstrSocieteSelectionne As String = ""

    ''' <summary>
    ''' How long the history is kept, in days (RalreRex.ini [GENERAL] Historique, 999 when unset):
    ''' the purges remove what is older.
    ''' </summary>
    Public gintDureeHistorique As Integer = 999

    ''' <summary>
    ''' How many days before a mandate lapses (36 months unused) the suite warns of it (RalreRex.ini
    ''' [GENERAL] DelaiRappelExpMandat, 90 when unset).
    ''' </summary>
    Public gintDelaiRappelExpMandat As Integer = 90

    ''' <summary>
    ''' The files are recognised by their quick hash (CalculHashRapideFichier) rather than by the
    ''' hash of their whole content (RalreRex.ini [GENERAL] AnalyseRapideFichier).
    ''' </summary>
    Public gblnUseHashRapide As Boolean = False

    ''' <summary>
    ''' The access to the rating service of the drawees (Turbo Rating, Coface): its menus and
    ''' settings show only when it is opened. Closed until the rights open it.
    ''' </summary>
    Public gblnAccessCoface As Boolean = False

    ''' <summary>
    ''' The settings of the smartphone link are locked once it is active: opening them asks for the
    ''' bank's unlocking password. On unless the bank lifts it.
    ''' </summary>
    Public gblnProtectionValnotra As Boolean = True

    ''' <summary>The texts of the EBICS files are sent in capitals.</summary>
    Public gblnEbicsTransformeEnMajuscule As Boolean = False

End Module
