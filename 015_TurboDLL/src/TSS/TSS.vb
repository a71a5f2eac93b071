''' <summary>
''' TurboDLL.TSS: the smartphone link of the suite (TSS, the VALNOTRA server and its smartphones).
''' The suite posts signed Tss_Xml messages to the server (gstrServeurTSS): its users and their
''' smartphones (USERS), the files waiting for validation (USERS_ORDER), the acknowledgements of
''' what happened to them (USERS_ACK), the statements (USERS_RELEVE); the server answers with a
''' Tss_Xml signed by its own key. Its state is kept in SE_TSS.accdb (AUTH_SEV2, SMARTPHONES,
''' VALID_PROFIL, SYNC_FILE_TSS, LISTEUR_FILE_TSS, DESTINATAIRE_FILE_TSS, SYNC_REL_TSS). The module
''' is split by concern into Partial files (TSS.*.vb), one class a file.
''' </summary>
Partial Public Module TSS

    ''' <summary>The address of the TSS server (bpeuro.ini [TSS] Adresse).</summary>
    Public gstrServeurTSS As String = "https://valnotra.server.example/"

    ''' <summary>The id that the server gave the suite on this data folder (RecupererID).</summary>
    Public gstrId As String = Nothing

    ''' <summary>The suite's certificate and key for TSS: &lt;data&gt;\Keys\TSS\&lt;Matricule&gt;.p12.</summary>
    Public gstrCurrentCertificatePath As String = Nothing

    ''' <summary>bpeuro.ini [TSS] Debug_Log: the detailed lines of the report are written too.</summary>
    Public gblnFullLogDebug As Boolean = False
    ''' <summary>bpeuro.ini [TSS] DesactivationLogEnBDD: the report is not kept in SE_TSS (LOG_TSS).</summary>
    Public gblnDesactivationLogEnBDD As Boolean = False
    ''' <summary>bpeuro.ini [TSS] ActivationLogTexte: the report is also written as a text file.</summary>
    Public gblnActivationLogTexte As Boolean = False
    ''' <summary>bpeuro.ini [TSS] DesactivationCheckSynchroTSS: a suite in conflict still synchronises.</summary>
    Public gblnDesactivationCheckSynchroTSS As Boolean = False

    ''' <summary>The report file of the run, in the log folder beside the programs.</summary>
    Public gstrFileNameRapportTSS As String = "RapportTSS.txt"

    ' The job that TSSLinker was started for (its argument).
    Public gblnEnvoiStats As Boolean = False
    Public gblnEnvoiReleves As Boolean = False
    Public gblnIntegrationAuto As Boolean = False
    Public gblnIntegrationImpayesAuto As Boolean = False
    Public gblnConversionOperationsCFONB As Boolean = False
    Public gblnIntegrationSEPAmail As Boolean = False

    ''' <summary>The data folders of the profiles of Config.XML, each once (ChargementConfigXML).</summary>
    Public glstCheminBaseDeDonnee As New List(Of String)

    ''' <summary>The SE profiles that have smartphones, quoted and joined by commas ('P1','P2').</summary>
    Public gstrProfilsXMLForRequete As String = Nothing
    Public gstrProfilsForRequete As String = Nothing

    ''' <summary>The smartphones whose data must be sent again (new, or back in service).</summary>
    Public lstIdValnotraToResendData As New List(Of String)

    ''' <summary>The smartphones of the suite, by their TSS id (Valnotra.GetAllMiniSmart).</summary>
    Public ghtSmartList As Hashtable = Nothing

    ''' <summary>The suite's settings for the smartphones (AUTH_SEV2): entries of a statement, operations of a file.</summary>
    Public gintNbEcrituresReleveMax As Integer = 1
    Public gintNbEcrituresFichierMax As Integer = 1
    Public gblnEcritureDernierReleveUniquement As Boolean = False

    ''' <summary>The dates up to which each smartphone has received its statements (GET_SYNC_DATES).</summary>
    Public glstDateSynchro As List(Of DateSynchroReleve) = Nothing

End Module
