' Shared support for converting the old Access bases (.mdb) of the Gestion Entreprise and of the
' Suite Entreprise 2005 into the new .accdb bases, plus the global paths, flags and display
' objects the forms read. OleDbConnection fields, mostly in source/target pairs, are filled by the
' opening functions and looked up by key through RecupererObjConnBases, which
' RecupererDonneesBase, ExecuterRequete and ExecuterTransaction use, so a base must be opened
' before a query names its key. TestLancementConvGEE and TestLancementConvSE set the folder
' globals and presence flags that the opening, cleaning, delete and rename functions rely on
' afterwards. LancerConversionGEE and LancerConversionSE chain those tests, dialogs and the modal
' conversion forms. Every error or progress message goes through AvertissementUtilisateur, which
' shows a dialog or adds a line to the report singleton depending on mode.
Imports System.IO
Imports System.Runtime.InteropServices

Module General

#Region "Déclarations des variables et constantes en global"

    Dim strVersion As String = ""
    Dim objConn As New OleDbConnection
    ''' <summary>
    ''' Connection string rebuilt just before each Open in the opening functions; being
    ''' module-level, it holds whatever the most recent open step built, which is why each step
    ''' assigns it again rather than reusing it.
    ''' </summary>
    Private sConnection As String
    ''' <summary>
    ''' Base file name, without suffix or extension, for the open step in progress; each step
    ''' overwrites it before building sConnection, so its value is only meaningful inside that step.
    ''' </summary>
    Private strNomFichier As String
    ''' <summary>
    ''' Name of the last field whose read failed in RecupererDonneesLigne; a further failure on the
    ''' same field is not reported again, so one missing column read over many rows produces one
    ''' message instead of one per row.
    ''' </summary>
    Private strChampTemp As String = ""

    '******************************************
    ' Déclaration connexions aux bases GEE
    '******************************************
    Dim objConnPORT_GEE1 As New OleDbConnection
    ''' <summary>
    ''' GEE connections come in pairs: the member ending in 1 reads the source copy (suffix Ini, old
    ''' extension) and the member ending in 2 writes the target copy (suffix Temp, new extension).
    ''' Each starts as a never-opened connection and is replaced by a new object in
    ''' OuvertureBasesGEE, so code must ask RecupererObjConnBases for it after opening rather than
    ''' keep an earlier reference.
    ''' </summary>
    Dim objConnPORT_GEE2 As New OleDbConnection
    Dim objConnVIR_GEE1 As New OleDbConnection
    Dim objConnVIR_GEE2 As New OleDbConnection
    Dim objConnPREL_GEE1 As New OleDbConnection
    Dim objConnPREL_GEE2 As New OleDbConnection
    Dim objConnREL_GEE1 As New OleDbConnection
    Dim objConnREL_GEE2 As New OleDbConnection
    Dim objConnTRANS_GEE1 As New OleDbConnection
    Dim objConnTRANS_GEE2 As New OleDbConnection
    Dim objConnSOC_GEE1 As New OleDbConnection
    Dim objConnSOC_GEE2 As New OleDbConnection


    '******************************************
    ' Déclaration connexions aux bases SE2005
    '******************************************
    Dim objConnBPEURO_SE1 As New OleDbConnection '>>>> Bases sources
    ''' <summary>
    ''' SE connections follow the same 1 = source, 2 = target pattern; the VIREUR base has only a
    ''' source member. OuvertureBasesSE opens the Ini/Temp copies, while OuvertureBasesPourMajSE
    ''' reopens the members ending in 1 directly on the original files in gstrRepAnciennesBases.
    ''' </summary>
    Dim objConnPORT_SE1 As New OleDbConnection

    Dim objConnPORT_SE2 As New OleDbConnection
    Dim objConnVIR_SE1 As New OleDbConnection
    Dim objConnVIR_SE2 As New OleDbConnection
    Dim objConnVIREUR_SE1 As New OleDbConnection
    Dim objConnVIRINT_SE1 As New OleDbConnection
    Dim objConnVIRINT_SE2 As New OleDbConnection
    Dim objConnSCT_SE1 As New OleDbConnection
    Dim objConnSCT_SE2 As New OleDbConnection
    Dim objConnPREL_SE1 As New OleDbConnection
    Dim objConnPREL_SE2 As New OleDbConnection
    Dim objConnREL_SE1 As New OleDbConnection
    Dim objConnREL_SE2 As New OleDbConnection
    Dim objConnRELLCR_SE1 As New OleDbConnection
    Dim objConnRELLCR_SE2 As New OleDbConnection
    Dim objConnTRANS_SE1 As New OleDbConnection
    Dim objConnTRANS_SE2 As New OleDbConnection
    Dim objConnSOC_SE1 As New OleDbConnection
    Dim objConnSOC_SE2 As New OleDbConnection
    ''' <summary>
    ''' The TurboRating pair is opened and closed like the others; its key constants are
    ''' TURBORATING_SE1 and TURBORATING_SE2 below.
    ''' </summary>
    Dim objConnTURBORATING_SE1 As New OleDbConnection '>>>> Bases sources
    Dim objConnTURBORATING_SE2 As New OleDbConnection

    '******************************************
    ' Noms de constantes pour appeler les bases
    ' de données
    '******************************************
    '******************************************
    ' Constantes pour les bases des bases GEE
    '******************************************
    Public Const PORT_GEE1 As String = "GEE_PORT1"
    ''' <summary>
    ''' Keys accepted by RecupererObjConnBases; in this module their text only serves as Select Case
    ''' labels, so what matters is that every constant stays distinct from the others and keeps its
    ''' case in that Select.
    ''' </summary>
    Public Const PORT_GEE2 As String = "GEE_PORT2"
    Public Const VIR_GEE1 As String = "GEE_VIR1"
    Public Const VIR_GEE2 As String = "GEE_VIR2"
    Public Const PREL_GEE1 As String = "GEE_PREL1"
    Public Const PREL_GEE2 As String = "GEE_PREL2"
    Public Const REL_GEE1 As String = "GEE_REL1"
    Public Const REL_GEE2 As String = "GEE_REL2"
    Public Const TRANS_GEE1 As String = "GEE_TRANS1"
    Public Const TRANS_GEE2 As String = "GEE_TRANS2"
    Public Const SOC_GEE1 As String = "GEE_SOC1"
    Public Const SOC_GEE2 As String = "GEE_SOC2"

    '******************************************
    ' Constantes pour les bases SE <2005
    '******************************************
    Public Const BPEURO_SE1 As String = "SE_BPEURO1"
    ''' <summary>
    ''' Of the SE keys, BPEURO_SE1 has no case in RecupererObjConnBases, so passing it there returns
    ''' Nothing; every other SE key maps to the connection of the same name.
    ''' </summary>
    Public Const PORT_SE1 As String = "SE_PORT1"
    Public Const PORT_SE2 As String = "SE_PORT2"
    Public Const VIR_SE1 As String = "SE_VIR1"
    Public Const VIR_SE2 As String = "SE_VIR2"
    Public Const VIREUR_SE1 As String = "SE_VIREUR1"
    Public Const VIRINT_SE1 As String = "SE_VIRINT1"
    Public Const VIRINT_SE2 As String = "SE_VIRINT2"
    Public Const SCT_SE1 As String = "SE_SCT1"
    Public Const SCT_SE2 As String = "SE_SCT2"
    Public Const PREL_SE1 As String = "SE_PREL1"
    Public Const PREL_SE2 As String = "SE_PREL2"
    Public Const REL_SE1 As String = "SE_REL1"
    Public Const REL_SE2 As String = "SE_REL2"
    Public Const RELLCR_SE1 As String = "SE_RELLCR1"
    Public Const RELLCR_SE2 As String = "SE_RELLCR2"
    Public Const TRANS_SE1 As String = "SE_TRANS1"
    Public Const TRANS_SE2 As String = "SE_TRANS2"
    Public Const SOC_SE1 As String = "SE_SOC1"
    Public Const SOC_SE2 As String = "SE_SOC2"
    Public Const TURBORATING_SE1 As String = "SE_TURBORATING1"
    Public Const TURBORATING_SE2 As String = "SE_TURBORATING2"

    '******************************************
    ' Déclaration des icones de status
    '******************************************
    Public ImageOK As System.Drawing.Image
    Public ImageNOK As System.Drawing.Image
    Public ImageNC As System.Drawing.Image
    Public IconeBP As System.Drawing.Icon   '< Icone du lanceur

    '******************************************
    ' Variables publiques
    '******************************************
    Public gstrExtentionNouvelleBases As String = ".accdb"
    ''' <summary>
    ''' The old extension also decides the compaction mode in CompacterBase: only a file whose
    ''' extension equals this value is compacted without the database password, any other extension
    ''' gets it.
    ''' </summary>
    Public gstrExtentionAncienneBases As String = ".mdb"
    ''' <summary>
    ''' Old installation folder: TestLancementConvGEE sets it to C:\Bpeuro32, or to C:\Bpeuro16 when
    ''' only that one exists, and TestLancementConvSE sets it from its parameter in automatic mode.
    ''' CopierFichierIni reads the old .ini files from here.
    ''' </summary>
    Public gstrRepAncienneGamme As String    '< Répertoire où trouver la gamme 2005
    ''' <summary>
    ''' New installation folder where CopierFichierIni and MajFichierIniGEE write .ini values; the
    ''' tests set it to Application.StartupPath, and MajFichierIniSE does nothing when it is Nothing
    ''' or empty.
    ''' </summary>
    Public gstrRepNouvelleGamme As String     '< Répertoire où trouver la nouvelle gamme
    Public gstrRepBasesVierges As String  '< La ou se trouvent les bases SEv2 vierge
    ''' <summary>
    ''' Working folder of the conversion: the Ini and Temp copies opened by OuvertureBasesGEE/SE,
    ''' the files deleted by DetruireFichiersGEE/SE and renamed by RenommerFichiersGEE/CiblesSE all
    ''' live here, and RepriseConfigXMLEtIni stores it as the profile data path.
    ''' </summary>
    Public gstrRepNouvellesBases As String '< Répertoire où trouver les nouvelles bases
    Public gstrRepNouveauRemises As String '< Répertoire où trouver les nouvelles bases
    Public gstrRepNouveauAFB As String  '< Répertoire ou mettre les fichiers AFB
    ''' <summary>
    ''' Folder of the original old bases: the tests record which sources exist here,
    ''' OuvertureBasesPourMajSE opens them here in exclusive mode, and RenommerFichiersSourcesSE
    ''' renames them here.
    ''' </summary>
    Public gstrRepAnciennesBases As String    '< Répertoire où trouver les anciennes bases
    Public gstrRepAncienRemises As String
    Public gstrRepAncienAFB As String
    Public SEUIL_BALANCE_PAIEMENTS As Double = 12500
    ''' <summary>
    ''' Formatted as quoted two-letter codes separated by commas, the shape an SQL IN (...) list
    ''' takes; a new code must keep the 'XX' form and the comma separator.
    ''' </summary>
    Public gstrListePaysEuropeens As String = "'AT', 'BE', 'CY', 'CZ', 'DE', 'DK', 'EE', 'ES', 'FI', 'FR', 'GB', 'GR', 'HU', 'IE', 'IT', 'LT', 'LU', 'LV', 'MT', 'NL', 'PL', 'PT', 'SE', 'SI', 'SK', 'LI', 'NO', 'IS', 'BG', 'RO'"

    '*** Objet contenant les données à afficher à l'utilisateur ***
    Public gblnGestionDeProfilsEnCours As Boolean = False
    ''' <summary>
    ''' While gblnGestionDeProfilsEnCours is True, AvertissementUtilisateur files automatic-mode
    ''' messages under the last profile of the report and RepriseConfigXMLEtIni writes the new paths
    ''' into the profile named here; left at Nothing, the profile branch of RepriseConfigXMLEtIni
    ''' writes nothing at all.
    ''' </summary>
    Public gstrProfilEncoursDeTraitement As String = Nothing

    '******************************************
    ' Variables publiques GEE
    '******************************************
    Public gstrNomsBasesIniGEE() As String = {"BPSOCW", "BP_ETEW", "BPPTFW", "BPPREW", "BPRELW", "BPVIRW"}
    ''' <summary>
    ''' The three GEE arrays are parallel: index i of the source names, of these target names and of
    ''' the presence flags describe the same base. Index 0 is the society base, the only one
    ''' required; 1 to 5 are the ETE, PTF, PRE, REL and VIR bases, in the order OuvertureBasesGEE
    ''' tests them.
    ''' </summary>
    Public gstrNomsBasesGEE() As String = {"SE_SOCW", "SE_ETEW", "SE_PtfW", "SE_PREW", "SE_RELW", "SE_VIRW"}
    ''' <summary>
    ''' Filled by TestLancementConvGEE from File.Exists for each source name; the array is typed
    ''' String, so each Boolean is stored as its text and converted back when compared with True in
    ''' the opening and cleaning functions.
    ''' </summary>
    Public gstrPresenceBasesIniGEE() As String = {False, False, False, False, False, False}

    '******************************************
    ' Variables publiques SE2005
    '******************************************
    Public objBasesDeDonneesSE As New clsBasesDeDonneesSE

    '******************************************
    ' Variables publiques Formulaires
    '******************************************
    Public frmFormConversionGEE As FormConversionGEE
    ''' <summary>
    ''' ExecuterTransaction reports progress to whichever of these two forms matches
    ''' gstrTypeConversion, so the matching field must hold the running form before any transaction
    ''' is executed.
    ''' </summary>
    Public frmFormConversionSE As FormConversionSE2005

    '******************************************
    ' Variables publiques pour affichage à
    ' l'utilisateur
    '******************************************
    Public clsDonneesUtilisateurConversionGEE As clsDonneesAAfficherConversionGEE = clsDonneesAAfficherConversionGEE.getInstance()
    ''' <summary>
    ''' Each field holds the single instance returned by getInstance, so the forms and this module
    ''' read and write the same display and report state.
    ''' </summary>
    Public clsDonneesUtilisateurConversionSE As clsDonneesAAfficherConversionSE = clsDonneesAAfficherConversionSE.getInstance()
    Public clsDonneesRapportConversionSE As clsDonneesRapport = clsDonneesRapport.getInstance()

    '******************************************
    ' Variables publiques pour conversion auto
    '******************************************
    Public ConfigXMLSE2005 As CONFIG_SE2005 = CONFIG_SE2005.getInstance() '< Contient les variables du fichier de config XML de la SE2005
    ''' <summary>
    ''' RepriseConfigXMLEtIni deserializes this object only when it holds no profile yet, updates
    ''' administrator, profile-management and path values from the SE2005 object above, then
    ''' serializes it back.
    ''' </summary>
    Public ConfigXMLSe As CONFIG_SE = CONFIG_SE.getInstance() '< Contient les variables du fichier de config XML de la SEv2
    ''' <summary>
    ''' Set to GEE or SE2005 at the start of LancerConversionGEE or LancerConversionSE.
    ''' ExecuterTransaction updates no form for any other value, and AvertissementUtilisateur then
    ''' only shows messages through its first, manual-mode branch.
    ''' </summary>
    Public gstrTypeConversion As String = Nothing
    ''' <summary>
    ''' Automatic mode: messages go to the report instead of dialogs, TestLancementConvSE reads a
    ''' previous RapportConversion.txt and may return 1 when all target bases already exist, and
    ''' LancerConversionSE derives the folders from the old Bpeuro.ini.
    ''' </summary>
    Public gblnConversionAuto As Boolean = False
    ''' <summary>
    ''' In automatic mode LancerConversionSE builds each new path by replacing every occurrence of
    ''' gStrRepertoireSE2005 with this folder, ignoring case, in the old AFB, Remises and data
    ''' paths.
    ''' </summary>
    Public gStrRepertoireSEv2 As String = ""
    Public gStrRepertoireSE2005 As String = ""

#End Region

#Region "Fonctions publiques"

    '******************************************
    ' Fonction Ouverture des bases GEE
    '******************************************
    Public Function OuvertureBasesGEE()
        ' Opens the society pair unconditionally, then each optional pair whose presence flag is
        ' True, and returns True only if every Open succeeded. Both sides live in
        ' gstrRepNouvellesBases: the source is the name plus Ini with the old extension, opened as
        ' admin, and the target is the name plus Temp with the new extension, opened with the
        ' database password. On the first failure it shows the message and returns False, leaving
        ' the connections already opened as they are.
        Try
            '>>>>>>>>>>> Ancienne base
            strNomFichier = "bpsocw"
            ' With gstrRepNouvellesBases = D:\Data this gives data source D:\Data\bpsocwIni.mdb;
            ' that Ini copy must already exist there, otherwise Open throws and the Catch returns
            ' False.
            sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
            "user id=admin;" & _
            "data source=" & _
            System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Ini" + gstrExtentionAncienneBases) & ";" & _
            "persist security info=false"
            ' A new connection object replaces the field each time, so any object obtained from
            ' RecupererObjConnBases before this call is no longer the one in use.
            objConnSOC_GEE1 = New OleDbConnection(sConnection)
            objConnSOC_GEE1.Open()

            '>>>>>>>>>>> Nouvelle base
            strNomFichier = "SE_socw"
            ' Target side: same folder, suffix Temp and the new extension, so SE_socw becomes
            ' SE_socwTemp.accdb; the connection string supplies the database password used
            ' throughout this module for the new bases.
            sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
            "Jet OLEDB:Database Password=<MOT_DE_PASSE_BASES>;" & _
            "data source=" & _
            System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Temp" + gstrExtentionNouvelleBases) & ";" & _
            "persist security info=false"
            objConnSOC_GEE2 = New OleDbConnection(sConnection)
            objConnSOC_GEE2.Open()


            '!!! If a condition juste à éxécuter si la base a été choisie
            If gstrPresenceBasesIniGEE(1) = True Then
                '>>>>>>>>>>> Ancienne base
                strNomFichier = "bp_etew"
                ' Index 1 of the presence flags is the ETE base and fills the TRANS pair; the
                ' following blocks take indexes 2 to 5 in array order but store them as PORT
                ' (ptf), PREL (pre), REL and VIR.
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "user id=admin;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Ini" + gstrExtentionAncienneBases) & ";" & _
                "persist security info=false"
                objConnTRANS_GEE1 = New OleDbConnection(sConnection)
                objConnTRANS_GEE1.Open()

                '>>>>>>>>>>> Nouvelle base
                strNomFichier = "SE_etew"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "Jet OLEDB:Database Password=<MOT_DE_PASSE_BASES>;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Temp" + gstrExtentionNouvelleBases) & ";" & _
                "persist security info=false"
                objConnTRANS_GEE2 = New OleDbConnection(sConnection)
                objConnTRANS_GEE2.Open()
            End If

            '!!! If a condition juste à éxécuter si la base a été choisie
            If gstrPresenceBasesIniGEE(2) = True Then
                '>>>>>>>>>>> Ancienne base
                strNomFichier = "bpptfw"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "user id=admin;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Ini" + gstrExtentionAncienneBases) & ";" & _
                "persist security info=false"
                objConnPORT_GEE1 = New OleDbConnection(sConnection)
                objConnPORT_GEE1.Open()

                '>>>>>>>>>>> Nouvelle base
                strNomFichier = "SE_ptfw"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "Jet OLEDB:Database Password=<MOT_DE_PASSE_BASES>;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Temp" + gstrExtentionNouvelleBases) & ";" & _
                "persist security info=false"
                objConnPORT_GEE2 = New OleDbConnection(sConnection)
                objConnPORT_GEE2.Open()
            End If

            '!!! If a condition juste à éxécuter si la base a été choisie
            If gstrPresenceBasesIniGEE(3) = True Then
                '>>>>>>>>>>> Ancienne base
                strNomFichier = "bpprew"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "user id=admin;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Ini" + gstrExtentionAncienneBases) & ";" & _
                "persist security info=false"
                objConnPREL_GEE1 = New OleDbConnection(sConnection)
                objConnPREL_GEE1.Open()

                '>>>>>>>>>>> Nouvelle base
                strNomFichier = "SE_prew"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "Jet OLEDB:Database Password=<MOT_DE_PASSE_BASES>;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Temp" + gstrExtentionNouvelleBases) & ";" & _
                "persist security info=false"
                objConnPREL_GEE2 = New OleDbConnection(sConnection)
                objConnPREL_GEE2.Open()
            End If

            '!!! If a condition juste à éxécuter si la base a été choisie
            If gstrPresenceBasesIniGEE(4) = True Then
                '>>>>>>>>>>> Ancienne base
                strNomFichier = "bprelw"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "user id=admin;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Ini" + gstrExtentionAncienneBases) & ";" & _
                "persist security info=false"
                objConnREL_GEE1 = New OleDbConnection(sConnection)
                objConnREL_GEE1.Open()

                '>>>>>>>>>>> Nouvelle base
                strNomFichier = "SE_relw"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "Jet OLEDB:Database Password=<MOT_DE_PASSE_BASES>;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Temp" + gstrExtentionNouvelleBases) & ";" & _
                "persist security info=false"
                objConnREL_GEE2 = New OleDbConnection(sConnection)
                objConnREL_GEE2.Open()
            End If

            '!!! If a condition juste à éxécuter si la base a été choisie
            If gstrPresenceBasesIniGEE(5) = True Then
                '>>>>>>>>>>> Ancienne base
                strNomFichier = "bpvirw"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "user id=admin;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Ini" + gstrExtentionAncienneBases) & ";" & _
                "persist security info=false"
                objConnVIR_GEE1 = New OleDbConnection(sConnection)
                objConnVIR_GEE1.Open()

                '>>>>>>>>>>> Nouvelle base
                strNomFichier = "SE_virw"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "Jet OLEDB:Database Password=<MOT_DE_PASSE_BASES>;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Temp" + gstrExtentionNouvelleBases) & ";" & _
                "persist security info=false"
                objConnVIR_GEE2 = New OleDbConnection(sConnection)
                objConnVIR_GEE2.Open()
            End If

        Catch Exc As Exception
            ' Any failure lands here, including a missing Ini or Temp file; the message is routed
            ' by AvertissementUtilisateur according to the current mode.
            AvertissementUtilisateur(Exc.Message, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

        Return True
    End Function

    '******************************************
    ' Fonction Fermeture des bases GEE
    '******************************************
    Public Function FermetureBasesGEE()
        ' Closes the twelve GEE connections in a fixed order; Close on a connection that is
        ' already closed or was never opened does nothing, so the function can run after a partial
        ' open. If one Close throws, the later ones stay open and False is returned.
        Try
            objConnSOC_GEE1.Close()
            objConnSOC_GEE2.Close()
            objConnPORT_GEE1.Close()
            objConnPORT_GEE2.Close()
            objConnVIR_GEE1.Close()
            objConnVIR_GEE2.Close()
            objConnPREL_GEE1.Close()
            objConnPREL_GEE2.Close()
            objConnREL_GEE1.Close()
            objConnREL_GEE2.Close()
            objConnTRANS_GEE1.Close()
            objConnTRANS_GEE2.Close()
        Catch Exc As Exception
            AvertissementUtilisateur(Exc.Message, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

        Return True
    End Function

    '******************************************
    ' Fonction Ouverture des bases SE2005 vers SEv2
    '******************************************
    Public Function OuvertureBasesSE()

        '******************************************
        ' Partie Non modifiables
        '******************************************
        Try
            '>>>>>>>>>>> Ancienne base
            strNomFichier = "bpsocw"
            ' Same Ini/Temp pairing as OuvertureBasesGEE, but the optional bases are chosen from
            ' the BasePresente flags of objBasesDeDonneesSE, so TestLancementConvSE must have run
            ' first. On failure this version also closes every SE and GEE connection before
            ' returning False.
            sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
            "user id=admin;" & _
            "data source=" & _
            System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Ini" + gstrExtentionAncienneBases) & ";" & _
            "persist security info=false"
            objConnSOC_SE1 = New OleDbConnection(sConnection)
            ' Close on the freshly created object does nothing; only the Open that follows can
            ' fail, and it throws to the shared Catch.
            objConnSOC_SE1.Close()
            objConnSOC_SE1.Open()

            '>>>>>>>>>>> Nouvelle base
            strNomFichier = "SE_socw"
            sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
            "Jet OLEDB:Database Password=<MOT_DE_PASSE_BASES>;" & _
            "data source=" & _
            System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Temp" + gstrExtentionNouvelleBases) & ";" & _
            "persist security info=false"
            objConnSOC_SE2 = New OleDbConnection(sConnection)
            objConnSOC_SE2.Close()
            objConnSOC_SE2.Open()

            '!!! If a condition juste à éxécuter si la base a été choisie
            If objBasesDeDonneesSE.BasesInitiales.BaseTransmissionInitiale.BasePresente = True Then
                '>>>>>>>>>>> Ancienne base
                strNomFichier = "bp_etew"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "user id=admin;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Ini" + gstrExtentionAncienneBases) & ";" & _
                "persist security info=false"
                objConnTRANS_SE1 = New OleDbConnection(sConnection)
                objConnTRANS_SE1.Close()
                objConnTRANS_SE1.Open()

                '>>>>>>>>>>> Nouvelle base
                strNomFichier = "SE_etew"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "Jet OLEDB:Database Password=<MOT_DE_PASSE_BASES>;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Temp" + gstrExtentionNouvelleBases) & ";" & _
                "persist security info=false"
                objConnTRANS_SE2 = New OleDbConnection(sConnection)
                objConnTRANS_SE2.Close()
                objConnTRANS_SE2.Open()
            End If

            '!!! If a condition juste à éxécuter si la base a été choisie
            If objBasesDeDonneesSE.BasesInitiales.BasePortefeuilleInitiale.BasePresente = True Then
                '>>>>>>>>>>> Ancienne base
                strNomFichier = "bpptfw"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "user id=admin;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Ini" + gstrExtentionAncienneBases) & ";" & _
                "persist security info=false"
                objConnPORT_SE1 = New OleDbConnection(sConnection)
                objConnPORT_SE1.Close()
                objConnPORT_SE1.Open()

                '>>>>>>>>>>> Nouvelle base
                strNomFichier = "SE_ptfw"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "Jet OLEDB:Database Password=<MOT_DE_PASSE_BASES>;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Temp" + gstrExtentionNouvelleBases) & ";" & _
                "persist security info=false"
                objConnPORT_SE2 = New OleDbConnection(sConnection)
                objConnPORT_SE2.Close()
                objConnPORT_SE2.Open()
            End If

            '!!! If a condition juste à éxécuter si la base a été choisie
            If objBasesDeDonneesSE.BasesInitiales.BasePrelevementInitiale.BasePresente = True Then
                '>>>>>>>>>>> Ancienne base
                strNomFichier = "bpprew"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "user id=admin;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Ini" + gstrExtentionAncienneBases) & ";" & _
                "persist security info=false"
                objConnPREL_SE1 = New OleDbConnection(sConnection)
                objConnPREL_SE1.Close()
                objConnPREL_SE1.Open()

                '>>>>>>>>>>> Nouvelle base
                strNomFichier = "SE_prew"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "Jet OLEDB:Database Password=<MOT_DE_PASSE_BASES>;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Temp" + gstrExtentionNouvelleBases) & ";" & _
                "persist security info=false"
                objConnPREL_SE2 = New OleDbConnection(sConnection)
                objConnPREL_SE2.Close()
                objConnPREL_SE2.Open()
            End If

            '!!! If a condition juste à éxécuter si la base a été choisie
            If objBasesDeDonneesSE.BasesInitiales.BaseReleveInitiale.BasePresente = True Then
                '>>>>>>>>>>> Ancienne base
                strNomFichier = "bprelw"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "user id=admin;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Ini" + gstrExtentionAncienneBases) & ";" & _
                "persist security info=false"
                objConnREL_SE1 = New OleDbConnection(sConnection)
                objConnREL_SE1.Close()
                objConnREL_SE1.Open()

                '>>>>>>>>>>> Nouvelle base
                strNomFichier = "SE_relw"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "Jet OLEDB:Database Password=<MOT_DE_PASSE_BASES>;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Temp" + gstrExtentionNouvelleBases) & ";" & _
                "persist security info=false"
                objConnREL_SE2 = New OleDbConnection(sConnection)
                objConnREL_SE2.Close()
                objConnREL_SE2.Open()
            End If

            '!!! If a condition juste à éxécuter si la base a été choisie
            If objBasesDeDonneesSE.BasesInitiales.BaseVirementInitiale.BasePresente = True Then
                '>>>>>>>>>>> Ancienne base
                strNomFichier = "bpvirw"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "user id=admin;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Ini" + gstrExtentionAncienneBases) & ";" & _
                "persist security info=false"
                objConnVIR_SE1 = New OleDbConnection(sConnection)
                objConnVIR_SE1.Close()
                objConnVIR_SE1.Open()

                '>>>>>>>>>>> Nouvelle base
                strNomFichier = "SE_virw"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "Jet OLEDB:Database Password=<MOT_DE_PASSE_BASES>;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Temp" + gstrExtentionNouvelleBases) & ";" & _
                "persist security info=false"
                objConnVIR_SE2 = New OleDbConnection(sConnection)
                objConnVIR_SE2.Close()
                objConnVIR_SE2.Open()
            End If

            '!!! If a condition juste à éxécuter si la base a été choisie
            If objBasesDeDonneesSE.BasesInitiales.BaseReleveLCRInitiale.BasePresente = True Then
                '>>>>>>>>>>> Ancienne base
                strNomFichier = "BPRELLCRW"
                ' The RELLCR, VIRINT, TurboRating and SCT pairs exist only on the SE side. The
                ' VIREUR base gets no pair here; only OuvertureBasesPourMajSE opens it.
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "user id=admin;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Ini" + gstrExtentionAncienneBases) & ";" & _
                "persist security info=false"
                objConnRELLCR_SE1 = New OleDbConnection(sConnection)
                objConnRELLCR_SE1.Close()
                objConnRELLCR_SE1.Open()

                '>>>>>>>>>>> Nouvelle base
                strNomFichier = "SE_RELLCRW"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "Jet OLEDB:Database Password=<MOT_DE_PASSE_BASES>;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Temp" + gstrExtentionNouvelleBases) & ";" & _
                "persist security info=false"
                objConnRELLCR_SE2 = New OleDbConnection(sConnection)
                objConnRELLCR_SE2.Close()
                objConnRELLCR_SE2.Open()
            End If

            '!!! If a condition juste à éxécuter si la base a été choisie
            If objBasesDeDonneesSE.BasesInitiales.BaseVirInternationalInitiale.BasePresente = True Then
                '>>>>>>>>>>> Ancienne base
                strNomFichier = "BPVIRINTW"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "user id=admin;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Ini" + gstrExtentionAncienneBases) & ";" & _
                "persist security info=false"
                objConnVIRINT_SE1 = New OleDbConnection(sConnection)
                objConnVIRINT_SE1.Close()
                objConnVIRINT_SE1.Open()

                '>>>>>>>>>>> Nouvelle base
                strNomFichier = "SE_VIRINTW"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "Jet OLEDB:Database Password=<MOT_DE_PASSE_BASES>;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Temp" + gstrExtentionNouvelleBases) & ";" & _
                "persist security info=false"
                objConnVIRINT_SE2 = New OleDbConnection(sConnection)
                objConnVIRINT_SE2.Close()
                objConnVIRINT_SE2.Open()
            End If

            '!!! If a condition juste à éxécuter si la base a été choisie
            If objBasesDeDonneesSE.BasesInitiales.BaseTurboRatingInitiale.BasePresente = True Then
                '>>>>>>>>>>> Ancienne base
                strNomFichier = "COFACERATING"
                ' The file name given here must match the NomBase of the corresponding entry in
                ' clsListeBasesInitialesSE, because TestLancementConvSE set BasePresente by
                ' testing that name; changing one without the other would open a file whose
                ' presence was never checked.
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "user id=admin;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Ini" + gstrExtentionAncienneBases) & ";" & _
                "persist security info=false"
                objConnTURBORATING_SE1 = New OleDbConnection(sConnection)
                objConnTURBORATING_SE1.Close()
                objConnTURBORATING_SE1.Open()

                '>>>>>>>>>>> Nouvelle base
                strNomFichier = "SE_COFACERATING"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "Jet OLEDB:Database Password=<MOT_DE_PASSE_BASES>;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Temp" + gstrExtentionNouvelleBases) & ";" & _
                "persist security info=false"
                objConnTURBORATING_SE2 = New OleDbConnection(sConnection)
                objConnTURBORATING_SE2.Close()
                objConnTURBORATING_SE2.Open()
            End If

            '!!! If a condition juste à éxécuter si la base a été choisie
            If objBasesDeDonneesSE.BasesInitiales.BaseSCTInitiale.BasePresente = True Then
                '>>>>>>>>>>> Ancienne base
                strNomFichier = "SEPA_CT"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "user id=admin;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Ini" + gstrExtentionAncienneBases) & ";" & _
                "persist security info=false"
                objConnSCT_SE1 = New OleDbConnection(sConnection)
                objConnSCT_SE1.Close()
                objConnSCT_SE1.Open()

                '>>>>>>>>>>> Nouvelle base
                strNomFichier = "SE_SEPA_CT"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "Jet OLEDB:Database Password=<MOT_DE_PASSE_BASES>;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepNouvellesBases, strNomFichier + "Temp" + gstrExtentionNouvelleBases) & ";" & _
                "persist security info=false"
                objConnSCT_SE2 = New OleDbConnection(sConnection)
                objConnSCT_SE2.Close()
                objConnSCT_SE2.Open()
            End If

        Catch Exc As Exception
            ' FermetureBasesGEE is called as well, so a failed SE open also closes the GEE
            ' connections; both closing functions accept connections that were never opened.
            AvertissementUtilisateur(Exc.Message, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
            FermetureBasesSE()
            FermetureBasesGEE()
            Return False
        End Try

        'Fin Partie modifiables en fonction du choix

        Return True
    End Function

    ''' <summary>
    ''' Opens only the source side, directly on the original files in gstrRepAnciennesBases with no
    ''' Ini suffix, in exclusive share mode. The society base is always opened, every other one only
    ''' when its BasePresente flag is True. A failure closes all connections, reports and returns
    ''' False; success sends one report-only message.
    ''' </summary>
    Public Function OuvertureBasesPourMajSE()
        Dim intModeOuverture As ADODB.ConnectModeEnum
        Try
            ' The enum is concatenated into the connection string as its numeric value through the
            ' Mode keyword; in exclusive mode opening fails when another process already holds the
            ' file, and while it is open here no other process can open it.
            intModeOuverture = ADODB.ConnectModeEnum.adModeShareExclusive

            '>>>>>>>>>>>>>>>> Modification des anciennes bases
            strNomFichier = "bpsocw"
            ' Unlike the conversion openings, no suffix is added: the name and old extension
            ' address the original file, e.g. <old data folder>\bpsocw.mdb.
            sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
            "user id=admin;" & _
            "data source=" & _
            System.IO.Path.Combine(gstrRepAnciennesBases, strNomFichier + gstrExtentionAncienneBases) & ";" & _
            "Mode=" & intModeOuverture & ";" & _
            "persist security info=false"
            objConnSOC_SE1 = New OleDbConnection(sConnection)
            objConnSOC_SE1.Close()
            objConnSOC_SE1.Open()

            If objBasesDeDonneesSE.BasesInitiales.BaseTransmissionInitiale.BasePresente = True Then
                strNomFichier = "bp_etew"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "user id=admin;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepAnciennesBases, strNomFichier + gstrExtentionAncienneBases) & ";" & _
                "Mode=" & intModeOuverture & ";" & _
                "persist security info=false"
                objConnTRANS_SE1 = New OleDbConnection(sConnection)
                objConnTRANS_SE1.Close()
                objConnTRANS_SE1.Open()
            End If

            If objBasesDeDonneesSE.BasesInitiales.BasePortefeuilleInitiale.BasePresente = True Then
                strNomFichier = "bpptfw"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "user id=admin;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepAnciennesBases, strNomFichier + gstrExtentionAncienneBases) & ";" & _
                "Mode=" & intModeOuverture & ";" & _
                "persist security info=false"
                objConnPORT_SE1 = New OleDbConnection(sConnection)
                objConnPORT_SE1.Close()
                objConnPORT_SE1.Open()
            End If

            If objBasesDeDonneesSE.BasesInitiales.BasePrelevementInitiale.BasePresente = True Then
                strNomFichier = "bpprew"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "user id=admin;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepAnciennesBases, strNomFichier + gstrExtentionAncienneBases) & ";" & _
                "Mode=" & intModeOuverture & ";" & _
                "persist security info=false"
                objConnPREL_SE1 = New OleDbConnection(sConnection)
                objConnPREL_SE1.Close()
                objConnPREL_SE1.Open()
            End If

            If objBasesDeDonneesSE.BasesInitiales.BaseReleveInitiale.BasePresente = True Then
                strNomFichier = "bprelw"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "user id=admin;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepAnciennesBases, strNomFichier + gstrExtentionAncienneBases) & ";" & _
                "Mode=" & intModeOuverture & ";" & _
                "persist security info=false"
                objConnREL_SE1 = New OleDbConnection(sConnection)
                objConnREL_SE1.Close()
                objConnREL_SE1.Open()
            End If

            If objBasesDeDonneesSE.BasesInitiales.BaseVirementInitiale.BasePresente = True Then
                strNomFichier = "bpvirw"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "user id=admin;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepAnciennesBases, strNomFichier + gstrExtentionAncienneBases) & ";" & _
                "Mode=" & intModeOuverture & ";" & _
                "persist security info=false"
                objConnVIR_SE1 = New OleDbConnection(sConnection)
                objConnVIR_SE1.Close()
                objConnVIR_SE1.Open()
            End If

            If objBasesDeDonneesSE.BasesInitiales.BaseReleveLCRInitiale.BasePresente = True Then
                strNomFichier = "BPRELLCRW"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "user id=admin;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepAnciennesBases, strNomFichier + gstrExtentionAncienneBases) & ";" & _
                "Mode=" & intModeOuverture & ";" & _
                "persist security info=false"
                objConnRELLCR_SE1 = New OleDbConnection(sConnection)
                objConnRELLCR_SE1.Close()
                objConnRELLCR_SE1.Open()
            End If

            If objBasesDeDonneesSE.BasesInitiales.BaseVirEuropeenInitiale.BasePresente = True Then
                strNomFichier = "BPVIREURW"
                ' This connection string carries no Mode clause, so this base is opened in the
                ' provider's default share mode rather than exclusively.
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "user id=admin;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepAnciennesBases, strNomFichier + gstrExtentionAncienneBases) & ";" & _
                "persist security info=false"
                objConnVIREUR_SE1 = New OleDbConnection(sConnection)
                objConnVIREUR_SE1.Close()
                objConnVIREUR_SE1.Open()
            End If

            If objBasesDeDonneesSE.BasesInitiales.BaseVirInternationalInitiale.BasePresente = True Then
                strNomFichier = "BPVIRINTW"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "user id=admin;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepAnciennesBases, strNomFichier + gstrExtentionAncienneBases) & ";" & _
                "Mode=" & intModeOuverture & ";" & _
                "persist security info=false"
                objConnVIRINT_SE1 = New OleDbConnection(sConnection)
                objConnVIRINT_SE1.Close()
                objConnVIRINT_SE1.Open()
            End If

            If objBasesDeDonneesSE.BasesInitiales.BaseTurboRatingInitiale.BasePresente = True Then
                strNomFichier = "COFACERATING"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "user id=admin;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepAnciennesBases, strNomFichier + gstrExtentionAncienneBases) & ";" & _
                "Mode=" & intModeOuverture & ";" & _
                "persist security info=false"
                objConnTURBORATING_SE1 = New OleDbConnection(sConnection)
                objConnTURBORATING_SE1.Close()
                objConnTURBORATING_SE1.Open()
            End If

            If objBasesDeDonneesSE.BasesInitiales.BaseSCTInitiale.BasePresente = True Then
                strNomFichier = "SEPA_CT"
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "user id=admin;" & _
                "data source=" & _
                System.IO.Path.Combine(gstrRepAnciennesBases, strNomFichier + gstrExtentionAncienneBases) & ";" & _
                "Mode=" & intModeOuverture & ";" & _
                "persist security info=false"
                objConnSCT_SE1 = New OleDbConnection(sConnection)
                objConnSCT_SE1.Close()
                objConnSCT_SE1.Open()
            End If

        Catch Exc As Exception
            ' Connections are closed before the message is raised. Outside profile management the
            ' message passes blnAfficherMsgBox True, which in automatic SE mode turns it into a
            ' dialog rather than a report line.
            FermetureBasesSE()
            FermetureBasesGEE()
            If gblnGestionDeProfilsEnCours Then
                AvertissementUtilisateur(Exc.Message, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                AvertissementUtilisateur(Exc.Message, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error, , True)
            End If
            Return False
        End Try
        ' With blnRapportUniquement True and no icon: in automatic SE mode with profiles this adds
        ' an OK task to the current profile, in GEE mode it shows a dialog, and in manual SE mode
        ' nothing is displayed.
        AvertissementUtilisateur("Ouverture des bases de données pour la mise à jour : OK", Nothing, MessageBoxButtons.OK, MessageBoxIcon.None, True)
        Return True
    End Function

    '******************************************
    ' Fermeture des bases SE2005 vers SEv2
    '******************************************
    Public Function FermetureBasesSE()
        ' Closes the SE connections one after another, pairs and single-sided ones; as with the
        ' GEE version, closing a never-opened connection does nothing, and a throw stops the
        ' sequence and returns False.
        Try
            objConnSOC_SE1.Close()
            objConnSOC_SE2.Close()
            objConnPORT_SE1.Close()
            objConnPORT_SE2.Close()
            objConnVIR_SE1.Close()
            objConnVIR_SE2.Close()
            objConnPREL_SE1.Close()
            objConnPREL_SE2.Close()
            objConnREL_SE1.Close()
            objConnREL_SE2.Close()
            objConnTRANS_SE1.Close()
            objConnTRANS_SE2.Close()
            objConnRELLCR_SE1.Close()
            objConnRELLCR_SE2.Close()
            objConnVIREUR_SE1.Close()
            objConnVIRINT_SE1.Close()
            objConnVIRINT_SE2.Close()
            objConnSCT_SE1.Close()
            objConnSCT_SE2.Close()
            objConnTURBORATING_SE1.Close()
            objConnTURBORATING_SE2.Close()

        Catch Exc As Exception
            AvertissementUtilisateur(Exc.Message, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

        Return True
    End Function

    '******************************************
    ' Compacter les bases
    '******************************************
    Public Function CompacterBase(ByVal strRepSource As String, ByVal strRepDest As String, ByVal strNomFicher As String, ByVal strExtension As String, ByVal strSuffixe As String) As Boolean

        ' Compacts <strRepSource>\<name><ext> into <strRepDest>\<name><suffix><ext> with the
        ' Access DAO engine, creating the destination folder and removing any previous output
        ' first. Example: ("C:\A", "C:\B", "bpsocw", ".mdb", "Ini") writes C:\B\bpsocwIni.mdb, the
        ' Ini copy OuvertureBasesGEE later opens. It returns False only when the source file is
        ' missing; a compaction error is shown to the user.
        Dim strFicSource As String
        Dim strFicDest As String

        strFicSource = Path.Combine(strRepSource, strNomFicher & strExtension)
        strFicDest = Path.Combine(strRepDest, strNomFicher & strSuffixe & strExtension)

        ' The source is checked before any folder is created or file deleted, so a missing source
        ' leaves the destination untouched.
        If Not File.Exists(strFicSource) Then
            Dim strMess As String

            strMess = "Une erreur s'est produite lors du compactage des bases de données." & vbLf & vbCr & vbLf & vbCr & "Erreur : La base " & strFicSource & " est introuvable."
            AvertissementUtilisateur(strMess, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return False
        End If

        Try
            If Not Directory.Exists(strRepDest) Then
                Directory.CreateDirectory(strRepDest)
            End If
            ' The DAO engine refuses to compact onto an existing file, so any earlier output is
            ' deleted first.
            If File.Exists(strFicDest) Then
                File.Delete(strFicDest)
            End If

            Dim daoEngine As Microsoft.Office.Interop.Access.Dao.DBEngine
            daoEngine = New Microsoft.Office.Interop.Access.Dao.DBEngineClass
            Dim strMDP As String

            ' The extension decides the password: a source with the old extension is compacted
            ' without one, any other extension passes the database password connect string as the
            ' fifth argument.
            If strExtension = gstrExtentionAncienneBases Then
                daoEngine.CompactDatabase(strFicSource, strFicDest)
            Else
                strMDP = ";pwd=<MOT_DE_PASSE_BASES>"
                daoEngine.CompactDatabase(strFicSource, strFicDest, , , strMDP)
            End If
            daoEngine = Nothing

        Catch Exc As Exception
            Dim strMess As String
            strMess = "Une erreur s'est produite lors du compactage des bases de données." & vbLf & vbCr & vbLf & vbCr & "Erreur : " & Exc.Message & vbLf & vbCr & vbLf & vbCr
            AvertissementUtilisateur(strMess, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Compacts in place each recognised new-format base found directly in strRepertoireDonnees,
    ''' ignoring other .accdb files. For each one it clears a read-only attribute, keeps a .cpy
    ''' safety copy, compacts into a .bak name and swaps that file in for the original. It returns
    ''' False at the first file that fails, after putting the copy back when the original is gone;
    ''' files handled before stay compacted.
    ''' </summary>
    Public Function CompacterBase(ByVal strRepertoireDonnees As String) As Boolean
        'Recherche de toutes les bases access dans le répertoire pre conversion.

        Dim strFicATraiter As String() = Directory.GetFiles(strRepertoireDonnees, "*.accdb")
        Dim item As String = ""

        For Each item In strFicATraiter
            Dim fiFicSource As New FileInfo(item)
            Dim strFicBak As String = ""
            Dim strFicCpy As String = ""

            ' Names are upper-cased before matching, so Se_Socw.accdb matches SE_SOCW.ACCDB; the
            ' twelve listed names are the only ones compacted.
            Select Case UCase(fiFicSource.Name)
                Case "SE_COFACERATING.ACCDB", "SE_PAYSDEVISE.ACCDB", "SE_CONNEXION.ACCDB", _
                     "SE_ETEW.ACCDB", "SE_SOCW.ACCDB", "SE_PTFW.ACCDB", _
                     "SE_VIRW.ACCDB", "SE_VIRINTW.ACCDB", "SE_PREW.ACCDB", _
                     "SE_RELW.ACCDB", "SE_RELLCRW.ACCDB", "SE_SEPA_CT.ACCDB"
                    'Dans le cas où elle est en READONLY
                    If File.GetAttributes(item) = (FileAttributes.ReadOnly Or FileAttributes.Archive) Or File.GetAttributes(item) = FileAttributes.ReadOnly Then
                        'Faire l'ablation : le retirer
                        File.SetAttributes(item, FileAttributes.Archive)
                    End If
                    'Pour les fichiers systèmes le fichier est le même alors on le compacte juste. C'est le cas des fichiers COFACERATING, CONNEXION
                    strFicBak = fiFicSource.FullName.Substring(0, fiFicSource.FullName.Length - 3) & "bak"
                    ' Both side names replace the last three characters of the full path:
                    ' X\SE_SOCW.accdb gives X\SE_SOCW.acbak for the compacted file and
                    ' X\SE_SOCW.accpy for the safety copy.
                    strFicCpy = fiFicSource.FullName.Substring(0, fiFicSource.FullName.Length - 3) & "cpy"
                    Try
                        ' A leftover .bak from an earlier run is removed first; its attribute
                        ' test, like the one on the source, only matches attributes exactly
                        ' ReadOnly or ReadOnly plus Archive and resets them to Archive alone.
                        If File.Exists(strFicBak) Then
                            'Vérifier que la base este bien
                            If File.GetAttributes(strFicBak) = (FileAttributes.ReadOnly Or FileAttributes.Archive) Or File.GetAttributes(strFicBak) = FileAttributes.ReadOnly Then
                                'Faire l'ablation : le retirer
                                File.SetAttributes(strFicBak, FileAttributes.Archive)
                            End If
                            File.Delete(strFicBak)
                        End If
                        ' The copy overwrites any earlier .cpy file and is the only fallback if
                        ' compaction or the swap fails.
                        fiFicSource.CopyTo(strFicCpy, True)
                        Dim daoEngine As Microsoft.Office.Interop.Access.Dao.DBEngine = New Microsoft.Office.Interop.Access.Dao.DBEngineClass
                        ' Compacting needs the source file free of other users; the password
                        ' string lets the engine open the protected base.
                        daoEngine.CompactDatabase(fiFicSource.FullName, strFicBak, , , ";pwd=<MOT_DE_PASSE_BASES>")
                        ' Swap: the original is deleted and the compacted file moved into its
                        ' name, after which the .bak and .cpy names are removed.
                        fiFicSource.Delete()
                        File.Move(strFicBak, fiFicSource.FullName)
                        File.Delete(strFicBak)
                        File.Delete(strFicCpy)

                    Catch exp As Exception
                        ' Recovery moves the copy back only when the original no longer exists,
                        ' meaning the failure came after the original was deleted; otherwise the
                        ' original is kept and the copy discarded.
                        If File.Exists(strFicCpy) Then
                            If Not File.Exists(item) Then
                                File.Move(strFicCpy, item)
                            End If
                        End If
                        File.Delete(strFicCpy)
                        fiFicSource = Nothing

                        Return False
                    End Try
            End Select

            fiFicSource = Nothing
        Next
        Return True
    End Function


    '******************************************
    ' Nettoyage des bases GEE
    '******************************************
    Public Sub NettoyerBasesGEE()
        ' Runs DELETE statements on the GEE source connections, so OuvertureBasesGEE must have
        ' opened them. The society statements always run; the PTF and PRE groups run only when
        ' presence flags 2 and 3 are set. Each statement goes through ExecuterRequete, so one
        ' failing statement is reported and the next still runs.
        Dim strRequete As String

        '******************************************
        ' Partie Obligatoire
        '******************************************
        strRequete = "DELETE * FROM SOCIETE WHERE SOC_CODE = Null OR SOC_NOM = Null;"
        ExecuterRequete(strRequete, SOC_GEE1)
        strRequete = "DELETE * FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = Null OR SOC_CODE = Null;"
        ExecuterRequete(strRequete, SOC_GEE1)
        strRequete = "DELETE * FROM NO_EMETTEUR WHERE DOS_CODE = Null;"
        ExecuterRequete(strRequete, SOC_GEE1)
        '******************************************
        ' Fin - Partie Obligatoire
        '******************************************

        If gstrPresenceBasesIniGEE(2) = True Then
            '******************************************
            ' Partie Optionnelle / Suite Entreprise
            '******************************************
            strRequete = "DELETE * FROM CLIENT WHERE CLI_CODE = Null;"
            ExecuterRequete(strRequete, PORT_GEE1)
            strRequete = "DELETE * FROM DOMICILIATION_CLIENT WHERE CLI_CODE = Null Or DOC_CODE = Null;"
            ExecuterRequete(strRequete, PORT_GEE1)
            strRequete = "DELETE * FROM EFFET WHERE EFF_NUM = Null OR CLI_CODE = Null Or DOC_CODE = Null;"
            ExecuterRequete(strRequete, PORT_GEE1)
            strRequete = "DELETE * FROM SOCIETE_CLIENT WHERE CLI_CODE = Null Or SOC_CODE = Null;"
            ExecuterRequete(strRequete, PORT_GEE1)
            '******************************************
            ' Fin - Partie Optionnelle / Suite Entreprise
            '******************************************
        End If

        If gstrPresenceBasesIniGEE(3) = True Then
            '******************************************
            ' Partie Optionnelle / Suite Entreprise
            '******************************************
            strRequete = "DELETE * FROM DESTINATAIRE WHERE DEST_CODE = Null;"
            ExecuterRequete(strRequete, PREL_GEE1)
            strRequete = "DELETE * FROM DOMICILIATION_DESTINATAIRE WHERE DEST_CODE = Null Or DOD_CODE = Null;"
            ExecuterRequete(strRequete, PREL_GEE1)
            strRequete = "DELETE * FROM REPERE_DESTINATAIRE WHERE DEST_CODE = Null Or DOD_CODE = Null Or DEST_REPERE = Null;"
            ExecuterRequete(strRequete, PREL_GEE1)
            strRequete = "DELETE * FROM PRELEVEMENT WHERE DOD_CODE = Null Or DEST_CODE = Null;"
            ExecuterRequete(strRequete, PREL_GEE1)
            strRequete = "DELETE * FROM SOCIETE_DESTINATAIRE WHERE DEST_CODE = Null Or SOC_CODE = Null;"
            ExecuterRequete(strRequete, PREL_GEE1)
            '******************************************
            ' Fin - Partie Optionnelle / Suite Entreprise
            '******************************************
        End If

    End Sub

    '******************************************
    ' Correction des bases SE <2005
    '******************************************
    Public Sub NettoyerBasesSE()
        ' Same statements as NettoyerBasesGEE, sent to the SE source connections; the optional PTF
        ' and PRE groups are gated by gstrPresenceBasesIniGEE indexes 2 and 3, which
        ' TestLancementConvGEE fills.
        Dim strRequete As String

        '******************************************
        ' Partie Obligatoire
        '******************************************
        strRequete = "DELETE * FROM SOCIETE WHERE SOC_CODE = Null OR SOC_NOM = Null;"
        ExecuterRequete(strRequete, SOC_SE1)
        strRequete = "DELETE * FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = Null OR SOC_CODE = Null;"
        ExecuterRequete(strRequete, SOC_SE1)
        strRequete = "DELETE * FROM NO_EMETTEUR WHERE DOS_CODE = Null;"
        ExecuterRequete(strRequete, SOC_SE1)
        '******************************************
        ' Fin - Partie Obligatoire
        '******************************************

        If gstrPresenceBasesIniGEE(2) = True Then
            '******************************************
            ' Partie Optionnelle / Suite Entreprise
            '******************************************
            strRequete = "DELETE * FROM CLIENT WHERE CLI_CODE = Null;"
            ExecuterRequete(strRequete, PORT_SE1)
            strRequete = "DELETE * FROM DOMICILIATION_CLIENT WHERE CLI_CODE = Null Or DOC_CODE = Null;"
            ExecuterRequete(strRequete, PORT_SE1)
            strRequete = "DELETE * FROM EFFET WHERE EFF_NUM = Null OR CLI_CODE = Null Or DOC_CODE = Null;"
            ExecuterRequete(strRequete, PORT_SE1)
            strRequete = "DELETE * FROM SOCIETE_CLIENT WHERE CLI_CODE = Null Or SOC_CODE = Null;"
            ExecuterRequete(strRequete, PORT_SE1)
            '******************************************
            ' Fin - Partie Optionnelle / Suite Entreprise
            '******************************************
        End If

        If gstrPresenceBasesIniGEE(3) = True Then
            '******************************************
            ' Partie Optionnelle / Suite Entreprise
            '******************************************
            strRequete = "DELETE * FROM DESTINATAIRE WHERE DEST_CODE = Null;"
            ExecuterRequete(strRequete, PREL_SE1)
            strRequete = "DELETE * FROM DOMICILIATION_DESTINATAIRE WHERE DEST_CODE = Null Or DOD_CODE = Null;"
            ExecuterRequete(strRequete, PREL_SE1)
            strRequete = "DELETE * FROM REPERE_DESTINATAIRE WHERE DEST_CODE = Null Or DOD_CODE = Null Or DEST_REPERE = Null;"
            ExecuterRequete(strRequete, PREL_SE1)
            strRequete = "DELETE * FROM PRELEVEMENT WHERE DOD_CODE = Null Or DEST_CODE = Null;"
            ExecuterRequete(strRequete, PREL_SE1)
            strRequete = "DELETE * FROM SOCIETE_DESTINATAIRE WHERE DEST_CODE = Null Or SOC_CODE = Null;"
            ExecuterRequete(strRequete, PREL_SE1)
            '******************************************
            ' Fin - Partie Optionnelle / Suite Entreprise
            '******************************************
        End If

    End Sub

    '******************************************
    ' Fonction pour récupérer l'objet
    ' connexion ouverte
    '******************************************
    Public Function RecupererObjConnBases(ByVal strModule As String) As OleDbConnection

        ' Maps a key constant to the connection field currently stored for it; the opening
        ' functions replace those fields with new objects, so callers fetch the connection at the
        ' time of use. An unknown key, BPEURO_SE1 included, yields Nothing.
        Select Case strModule
            Case PORT_GEE1
                Return objConnPORT_GEE1
            Case PORT_GEE2
                Return objConnPORT_GEE2
            Case VIR_GEE1
                Return objConnVIR_GEE1
            Case VIR_GEE2
                Return objConnVIR_GEE2
            Case PREL_GEE1
                Return objConnPREL_GEE1
            Case PREL_GEE2
                Return objConnPREL_GEE2
            Case REL_GEE1
                Return objConnREL_GEE1
            Case REL_GEE2
                Return objConnREL_GEE2
            Case TRANS_GEE1
                Return objConnTRANS_GEE1
            Case TRANS_GEE2
                Return objConnTRANS_GEE2
            Case SOC_GEE1
                Return objConnSOC_GEE1
            Case SOC_GEE2
                Return objConnSOC_GEE2
            Case PORT_SE1
                Return objConnPORT_SE1
            Case PORT_SE2
                Return objConnPORT_SE2
            Case VIR_SE1
                Return objConnVIR_SE1
            Case VIR_SE2
                Return objConnVIR_SE2
            Case PREL_SE1
                Return objConnPREL_SE1
            Case PREL_SE2
                Return objConnPREL_SE2
            Case REL_SE1
                Return objConnREL_SE1
            Case REL_SE2
                Return objConnREL_SE2
            Case TRANS_SE1
                Return objConnTRANS_SE1
            Case TRANS_SE2
                Return objConnTRANS_SE2
            Case SOC_SE1
                Return objConnSOC_SE1
            Case SOC_SE2
                Return objConnSOC_SE2
            Case RELLCR_SE1
                Return objConnRELLCR_SE1
            Case RELLCR_SE2
                Return objConnRELLCR_SE2
            Case VIREUR_SE1
                Return objConnVIREUR_SE1
            Case VIRINT_SE1
                Return objConnVIRINT_SE1
            Case VIRINT_SE2
                Return objConnVIRINT_SE2
            Case SCT_SE1
                Return objConnSCT_SE1
            Case SCT_SE2
                Return objConnSCT_SE2
            Case TURBORATING_SE1
                Return objConnTURBORATING_SE1
            Case TURBORATING_SE2
                Return objConnTURBORATING_SE2
            ' With Nothing, RecupererDonneesBase and ExecuterRequete fail inside their Try and
            ' report it, whereas ExecuterTransaction uses the connection before its Try and throws
            ' to its caller.
            Case Else
                Return Nothing
        End Select

    End Function

    '******************************************
    ' Fonction récupération données bases
    '******************************************
    Public Function RecupererDonneesBase(ByVal strRequeteSQL As String, ByVal strBasedeDonnees As String) As DataTable

        ' Fills a new DataSet through an OleDbDataAdapter on the keyed connection and returns its
        ' table named SuiteEntreprise. A query with no rows still returns a table with Rows.Count
        ' 0; on error the message shows the query text and Nothing is returned, so callers must
        ' test for Nothing before reading rows.
        Dim ds As New DataSet
        Dim objTable As New DataTable
        Dim objConnBases As OleDbConnection

        objConnBases = RecupererObjConnBases(strBasedeDonnees)

        Try
            ' Fill opens a closed connection itself and closes it again afterwards, but leaves an
            ' already opened connection open.
            Dim da As New OleDbDataAdapter(strRequeteSQL, objConnBases)
            da.Fill(ds, "SuiteEntreprise")
            objTable = ds.Tables("SuiteEntreprise")
        Catch Exc As Exception
            Dim strMess As String
            strMess = "Une erreur s'est produite lors de la récupération des informations de la base de données." & vbLf & vbCr & vbLf & vbCr & "Erreur : " & Exc.Message & vbLf & vbCr & vbLf & vbCr & "Requête : " & strRequeteSQL
            AvertissementUtilisateur(strMess, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
            objTable = Nothing
        Finally

        End Try
        Return objTable

    End Function

    '******************************************
    ' Fonction exécute une requete en SQL
    '******************************************
    Public Function ExecuterRequete(ByVal strRequeteSQL As String, ByVal strBase As String, Optional ByVal blnAfficherMsg As Boolean = True) As Integer

        ' Returns the number of rows affected, or 0 when the statement fails, so 0 alone does not
        ' tell a failure from a statement that matched no row. ExecuteNonQuery needs the
        ' connection already open; blnAfficherMsg False suppresses the failure message entirely.
        Dim intRetour As Integer = 0
        Dim objCmd As OleDbCommand
        Dim objConnBases As OleDbConnection

        objConnBases = RecupererObjConnBases(strBase)

        Try
            objCmd = New OleDbCommand(strRequeteSQL, objConnBases)

            intRetour = objCmd.ExecuteNonQuery()
        Catch Exc As Exception
            If blnAfficherMsg Then
                Dim strMess As String
                strMess = "Une erreur s'est produite lors de la mise à jour de la base de données." & vbCrLf & " Erreur : " & Exc.Message & vbCrLf & " Requête : " & strRequeteSQL
                AvertissementUtilisateur(strMess, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Finally

        End Try

        Return intRetour

    End Function

    '******************************************
    ' Fonction exécute une requete en SQL
    '******************************************
    Public Function ExecuterTransaction(ByVal requetesSQL() As String, ByVal strBase As String, Optional ByVal ctrl As DevExpress.XtraEditors.TextEdit = Nothing) As Integer

        ' Runs every statement in one transaction on the keyed connection and returns the summed
        ' affected-row count. After each statement the running conversion form receives the
        ' 1-based number of statements done, not rows. Example: three statements touching 2, 0 and
        ' 5 rows return 7; if the third fails, all are rolled back and 2 is returned although
        ' nothing persists.
        Dim intRetour As Integer = 0
        Dim objCmd As OleDbCommand
        Dim objConnBases As OleDbConnection
        Dim objTransaction As OleDbTransaction
        Dim intrCmptrEnreg As Integer

        objConnBases = RecupererObjConnBases(strBase)

        ' CreateCommand and BeginTransaction run before the Try, so a missing or closed connection
        ' throws to the caller rather than being reported here.
        objCmd = objConnBases.CreateCommand()
        objTransaction = objConnBases.BeginTransaction()

        ' Assign transaction object for a pending local transaction. 
        objCmd.Connection = objConnBases
        ' The command must carry the transaction: OleDb rejects a command on a connection with a
        ' pending local transaction unless it is enlisted in that transaction.
        objCmd.Transaction = objTransaction

        intrCmptrEnreg = 0
        Try
            ' The counter lives outside the loop so the Catch can quote the statement that failed;
            ' an empty array commits an empty transaction and returns 0.
            For intrCmptrEnreg = 0 To requetesSQL.Length - 1
                ' Execute queries. 
                objCmd.CommandText = requetesSQL(intrCmptrEnreg)
                intRetour = intRetour + objCmd.ExecuteNonQuery()

                'met à jour l'interface utilisateur
                If gstrTypeConversion = "GEE" Then
                    ' The form and ctrl are passed through unchanged; ctrl defaults to Nothing,
                    ' and when gstrTypeConversion is neither GEE nor SE2005 no form is updated.
                    frmFormConversionGEE.MajNombreEnregistrements(ctrl, intrCmptrEnreg + 1)

                ElseIf gstrTypeConversion = "SE2005" Then
                    frmFormConversionSE.MajNombreEnregistrements(ctrl, intrCmptrEnreg + 1)
                End If
            Next

            ' Commit the transaction.
            objTransaction.Commit()
        Catch Exc As Exception
            Dim strMess As String
            strMess = "Une erreur s'est produite lors de la mise à jour de la base de données." & vbLf & vbCr & vbLf & vbCr & "Erreur : " & Exc.Message & vbLf & vbCr & vbLf & vbCr & "Requête : " & requetesSQL(intrCmptrEnreg)
            AvertissementUtilisateur(strMess, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' Rollback undoes every statement of the array, including those that succeeded before
            ' the failing one.
            objTransaction.Rollback()
        Finally

        End Try

        Return intRetour
    End Function

    '******************************************
    ' Fonction récupération données ligne
    '******************************************
    Public Function RecupererDonneesLigne(ByVal objTableTemp As DataTable, ByVal intLigne As Integer, ByVal strItem As String)

        'Déclaration des variables
        Dim strResultat As String = ""
        ' Turns one cell into SQL literal text for concatenation into a statement. Strings are
        ' upper-cased and quoted with each apostrophe replaced by a space, a null string gives '',
        ' other null values give NULL, and other values are quoted as their upper-cased text.
        ' Examples: O'Neil gives 'O NEIL'; a null date gives NULL; a Double 12.5 gives '12,5'
        ' under French regional settings, since ToString follows the current culture.
        Dim strValeurDefaut As String = ""

        Try
            ' CLI_SIREN and EFF_SIREN are the only columns allowed to be absent: a missing one
            ' yields '' rather than an error. For any other name Columns.Item returns Nothing and
            ' reading its DataType throws into the Catch.
            If strItem = "CLI_SIREN" AndAlso objTableTemp.Columns.Item(strItem) Is Nothing Then
                strResultat = "''"
                Return strResultat
            End If

            If strItem = "EFF_SIREN" AndAlso objTableTemp.Columns.Item(strItem) Is Nothing Then
                strResultat = "''"
                Return strResultat
            End If

            ' Booleans are returned unquoted as the text True or False through implicit
            ' conversion; a null Boolean cannot convert, falls into the Catch and leaves the
            ' result as initialised.
            If objTableTemp.Columns.Item(strItem).DataType.FullName = "System.Boolean" Then
                strResultat = objTableTemp.Rows(intLigne).Item(strItem)
            ElseIf objTableTemp.Columns.Item(strItem).DataType.FullName = "System.String" Then
                If objTableTemp.Rows(intLigne).Item(strItem) Is System.DBNull.Value Then
                    strResultat = "''"
                Else
                    strResultat = "'" & objTableTemp.Rows(intLigne).Item(strItem).ToString.Replace("'", " ").ToUpper & "'"
                End If
            Else
                If objTableTemp.Rows(intLigne).Item(strItem) Is System.DBNull.Value Then
                    strResultat = "NULL"
                Else
                    strResultat = "'" & objTableTemp.Rows(intLigne).Item(strItem).ToString.Replace("'", " ").ToUpper & "'"
                End If
            End If

        Catch Exc As Exception
            ' Reports once per run of the same field: the first failure records strItem and later
            ' failures on that field stay silent until another field fails. Example: a missing
            ' column X read over 100 rows gives one message; failures alternating X, Y, X give
            ' three.
            If Not strChampTemp = strItem Then
                Dim strMess As String

                strMess = "Une erreur s'est produite lors de la récupération des informations de la base de données." & vbLf & vbCr & vbLf & vbCr & "Erreur : " & Exc.Message & vbLf & vbCr & vbLf & vbCr & "Le champ " & strItem & " est peut-être absent de la base à convertir."
                AvertissementUtilisateur(strMess, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
                strChampTemp = strItem
            End If
        End Try

        Return strResultat

    End Function

    '******************************************
    ' Fonction détruire les fichiers de
    ' Conversion de la Gestion Entreprise
    '******************************************
    Public Function DetruireFichiersGEE(ByVal strExtension As String, ByVal blnAncienNomBases As Boolean)

        ' Deletes from gstrRepNouvellesBases each GEE name followed by strExtension: target names
        ' when blnAncienNomBases is False, source names when True. File.Delete ignores a file that
        ' does not exist, so absent bases are skipped; a locked file stops the loop and returns
        ' False, leaving the later files in place.
        Dim intCptBase As Integer

        Try
            If blnAncienNomBases = False Then
                For intCptBase = 0 To gstrNomsBasesGEE.Length - 1
                    File.Delete(Path.Combine(gstrRepNouvellesBases, gstrNomsBasesGEE(intCptBase) & strExtension))
                Next
            Else
                For intCptBase = 0 To gstrNomsBasesIniGEE.Length - 1
                    File.Delete(Path.Combine(gstrRepNouvellesBases, gstrNomsBasesIniGEE(intCptBase) & strExtension))
                Next
            End If
        Catch Exc As Exception
            AvertissementUtilisateur(Exc.Message, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        Return True
    End Function

    '******************************************
    ' Fonction détruire les fichiers de
    ' Conversion de la Suite Entreprise
    '******************************************
    Public Function DetruireFichiersSE(ByVal strExtension As String, ByVal blnAncienNomBases As Boolean)

        ' Same deletion over the SE lists: all fifteen target names, or all eleven source names,
        ' whatever their BasePresente flag says.
        Try
            If blnAncienNomBases = False Then
                For Each bc As clsBasesCiblesSE In objBasesDeDonneesSE.BasesCibles.BasesCibles
                    File.Delete(Path.Combine(gstrRepNouvellesBases, bc.NomBase & strExtension))
                Next
            Else
                For Each bi As clsBasesInitialesSE In objBasesDeDonneesSE.BasesInitiales.BasesIntiales
                    File.Delete(Path.Combine(gstrRepNouvellesBases, bi.NomBase & strExtension))
                Next
            End If
        Catch Exc As Exception
            AvertissementUtilisateur(Exc.Message, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        Return True
    End Function

    '******************************************
    ' Fonction de renommage des fichiers
    ' de conversion de la Gestion Entreprise
    '******************************************
    Public Function RenommerFichiersGEE(ByVal strExtensionAvant As String, ByVal strExtensionApres As String)

        ' Renames by copy then delete inside gstrRepNouvellesBases: copying with overwrite
        ' replaces an existing destination, which File.Move would refuse. Names whose old file is
        ' missing are skipped. Example: ("Temp.accdb", ".accdb") turns SE_SOCWTemp.accdb into
        ' SE_SOCW.accdb.
        Dim intCptBase As Integer

        Try
            For intCptBase = 0 To gstrNomsBasesGEE.Length - 1

                ' A failure between Copy and Delete leaves both files present; the Catch returns
                ' False and the remaining names are not processed.
                If File.Exists(Path.Combine(gstrRepNouvellesBases, gstrNomsBasesGEE(intCptBase) & strExtensionAvant)) Then
                    File.Copy(Path.Combine(gstrRepNouvellesBases, gstrNomsBasesGEE(intCptBase) & strExtensionAvant), _
                        Path.Combine(gstrRepNouvellesBases, gstrNomsBasesGEE(intCptBase) & strExtensionApres), True)

                    File.Delete(Path.Combine(gstrRepNouvellesBases, gstrNomsBasesGEE(intCptBase) & strExtensionAvant))
                End If
            Next
        Catch Exc As Exception
            AvertissementUtilisateur(Exc.Message, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        Return True
    End Function

    '******************************************
    ' Fonction de renommage des fichiers
    ' de conversion de la Suite Entreprise
    '******************************************
    Public Function RenommerFichiersCiblesSE(ByVal strExtensionAvant As String, ByVal strExtensionApres As String)

        ' Same copy-then-delete renaming applied to the fifteen SE target names in
        ' gstrRepNouvellesBases.
        Try

            For Each bc As clsBasesCiblesSE In objBasesDeDonneesSE.BasesCibles.BasesCibles
                If File.Exists(Path.Combine(gstrRepNouvellesBases, bc.NomBase & strExtensionAvant)) Then
                    File.Copy(Path.Combine(gstrRepNouvellesBases, bc.NomBase & strExtensionAvant), _
                        Path.Combine(gstrRepNouvellesBases, bc.NomBase & strExtensionApres), True)

                    File.Delete(Path.Combine(gstrRepNouvellesBases, bc.NomBase & strExtensionAvant))
                End If
            Next
        Catch Exc As Exception
            AvertissementUtilisateur(Exc.Message, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Same copy-then-delete renaming, but on the source names in gstrRepAnciennesBases, so it acts
    ''' on the original old files themselves.
    ''' </summary>
    Public Function RenommerFichiersSourcesSE(ByVal strExtensionAvant As String, ByVal strExtensionApres As String)

        Try

            For Each bi As clsBasesInitialesSE In objBasesDeDonneesSE.BasesInitiales.BasesIntiales
                If File.Exists(Path.Combine(gstrRepAnciennesBases, bi.NomBase & strExtensionAvant)) Then
                    File.Copy(Path.Combine(gstrRepAnciennesBases, bi.NomBase & strExtensionAvant), _
                        Path.Combine(gstrRepAnciennesBases, bi.NomBase & strExtensionApres), True)

                    File.Delete(Path.Combine(gstrRepAnciennesBases, bi.NomBase & strExtensionAvant))
                End If
            Next
        Catch Exc As Exception
            AvertissementUtilisateur(Exc.Message, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        Return True
    End Function

    '******************************************
    ' Fonction de lecture d'un fichier de
    ' configuration de la Suite Entreprise
    '******************************************
    Private Declare Function GetPrivateProfileString Lib "kernel32" _
                Alias "GetPrivateProfileStringA" _
                (ByVal lpApplicationName As String, _
                  ByVal lpKeyName As String, _
                  ByVal lpDefault As String, _
                  ByVal lpReturnedString As System.Text.StringBuilder, _
                  ByVal nSize As Integer, _
                  ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' Buffer size in characters handed to GetPrivateProfileString; a longer value is cut to fit
    ''' the buffer.
    ''' </summary>
    Private Const MAX_ENTRY As Int32 = 32768

    ''' <summary>
    ''' Reads one key through the Win32 ANSI profile API. The default is the Integer -1 converted to
    ''' the text -1, so a missing file, section or key returns "-1", which every caller tests for; a
    ''' key whose stored value is -1 cannot be told apart from a missing one.
    ''' </summary>
    Public Function LireFichierINI(ByVal strCheminFichier As String, ByVal Entete As String, ByVal Variable As String) As String
        Dim Default_Renamed As String = -1
        Try
            Dim RetVal As Int32
            Dim sSb As New System.Text.StringBuilder(MAX_ENTRY)
            RetVal = GetPrivateProfileString(Entete, Variable, Default_Renamed, sSb, MAX_ENTRY, strCheminFichier)
            LireFichierINI = sSb.ToString
        Catch
            LireFichierINI = Default_Renamed
        End Try
    End Function

    ''' <summary>
    ''' Writes through WritePrivateProfileString, which creates the file, section or key when
    ''' needed; the API's Integer result, nonzero on success, is returned untyped.
    ''' </summary>
    Public Function EcrireFichierINI(ByVal strCheminFichier As String, ByVal Entete As String, ByVal Variable As String, ByVal Valeur As String)
        EcrireFichierINI = WritePrivateProfileString(Entete, Variable, Valeur, strCheminFichier)
    End Function

    Private Declare Function WritePrivateProfileString Lib "kernel32" _
                   Alias "WritePrivateProfileStringA" _
                   (ByVal lpApplicationName As String, _
                     ByVal lpKeyName As String, _
                     ByVal lpString As String, _
                     ByVal lpFileName As String) As Integer

    Public Function CopierFichierIni(ByVal strNomFic As String, ByVal Entete As String, ByVal Variable As String, ByVal strValeurDefaut As String) As Boolean
        Dim strValeur As String

        strValeur = LireFichierINI(gstrRepAncienneGamme & "\" & strNomFic & ".ini", Entete, Variable)
        If strValeur = "-1" Then strValeur = strValeurDefaut
        If strValeur <> "-1" Then EcrireFichierINI(gstrRepNouvelleGamme & "\" & strNomFic & ".ini", Entete, Variable, strValeur)

        Return True
    End Function

    '******************************************
    ' Fonction de mise à jour du fichier
    ' bpeuro.ini de la Suite Entreprise
    '******************************************
    Public Sub MajFichierIniGEE()

        'Vérifier si BPeuro 2005 et v2 existe avant et après.
        If File.Exists(Path.Combine(gstrRepAncienneGamme, "bpeuro.ini")) AndAlso _
            File.Exists(Path.Combine(gstrRepNouvelleGamme, "bpeuro.ini")) Then

            'Récupération des informations du Fichier Bpeuro.ini
            CopierFichierIni("BPEURO", "GENERAL", "Historique", "120")
            ' Runs only when both the old and the new bpeuro.ini exist, so the new file is never
            ' created from nothing; each key is copied with its fallback default.
            CopierFichierIni("BPEURO", "GENERAL", "DelaiSauv", "30")
            CopierFichierIni("BPEURO", "GENERAL", "DelaiRappel", "10")
            CopierFichierIni("BPEURO", "GENERAL", "BordSimp", "0")
            CopierFichierIni("BPEURO", "GENERAL", "MediaUtilise", "1")
            CopierFichierIni("BPEURO", "GENERAL", "CheminDisquette", "")

            ' CheminDonnees is not copied but set to gstrRepNouvellesBases, so the new range
            ' points at the converted bases.
            EcrireFichierINI(Path.Combine(gstrRepNouvelleGamme, "BPEURO.INI"), _
                "GENERAL", "CheminDonnees", gstrRepNouvellesBases)

            CopierFichierIni("BPEURO", "PORTEFEUILLE", "SaisieAdr", "-1")
            CopierFichierIni("BPEURO", "PRELEVEMENTS", "GeneAuto", "0")
            CopierFichierIni("BPEURO", "RELEVES", "RelScenario", "")
            CopierFichierIni("BPEURO", "RELEVES", "InteAuto", "0")
            CopierFichierIni("BPEURO", "RELEVES", "InteForce", "-1")
            CopierFichierIni("BPEURO", "RELEVES", "EditEquiv", "-1")
            CopierFichierIni("BPEURO", "RELEVES", "SuppAuto", "0")
            CopierFichierIni("BPEURO", "RELEVES", "EditionRapport", "0")
            CopierFichierIni("BPEURO", "RELEVES", "AffichageLibelle", "-1")
            CopierFichierIni("BPEURO", "RELEVES", "EditionAuto", "0")
        End If

        'Vérifier que le fichier BP_ETEW.ini existe avant et apres.
        If File.Exists(Path.Combine(gstrRepAncienneGamme, "bp_etew.ini")) AndAlso File.Exists(Path.Combine(gstrRepNouvelleGamme, "bp_etew.ini")) Then

            'Récupération des informations du Fichier Bp_etew.ini
            CopierFichierIni("BP_ETEW", "GENERAL", "Nbre_essais", "2")
            ' The bp_etew.ini keys are copied only when that file exists in both ranges,
            ' independently of the bpeuro.ini test above.
            CopierFichierIni("BP_ETEW", "GENERAL", "Delai_entre_essais", "5")
            CopierFichierIni("BP_ETEW", "GENERAL", "NUI", "")
            CopierFichierIni("BP_ETEW", "GENERAL", "Suppression_fichier", "BAK")
            CopierFichierIni("BP_ETEW", "GENERAL", "Duree_historique", "30")
            CopierFichierIni("BP_ETEW", "GENERAL", "Confirmation_internet", "")
            CopierFichierIni("BP_ETEW", "GENERAL", "Confirmation_autre", "")
        End If

    End Sub

    '******************************************
    ' Fonction de mise à jour du fichier
    ' bpeuro.ini de la Suite Entreprise
    '******************************************
    Public Sub MajFichierIniSE()

        'Vérification s'il n'existe pas de répertoire de profils pour la SEv2 règle fiche rtous d'incohérence
        If gstrRepNouvelleGamme IsNot Nothing AndAlso Not gstrRepNouvelleGamme = "" Then
            'Vérifier si BPeuro SE2005 et v2 existe avant et après.
            If File.Exists(Path.Combine(gstrRepAncienneGamme, "bpeuro.ini")) AndAlso File.Exists(Path.Combine(gstrRepNouvelleGamme, "bpeuro.ini")) Then
                'Récupération des informations du Fichier Bpeuro.ini
                CopierFichierIni("BPEURO", "GENERAL", "Historique", "120")
                ' Same copying as MajFichierIniGEE, guarded by a non-empty new-range folder and
                ' extended with the INTERNET and rating sections; CheminDonnees is not written
                ' here, the data path being written to the XML profile by RepriseConfigXMLEtIni.
                CopierFichierIni("BPEURO", "GENERAL", "DelaiSauv", "30")
                CopierFichierIni("BPEURO", "GENERAL", "DelaiRappel", "10")
                CopierFichierIni("BPEURO", "GENERAL", "BordSimp", "0")
                CopierFichierIni("BPEURO", "GENERAL", "MediaUtilise", "1")
                CopierFichierIni("BPEURO", "GENERAL", "CheminDisquette", "")


                CopierFichierIni("BPEURO", "PORTEFEUILLE", "SaisieAdr", "-1")
                CopierFichierIni("BPEURO", "PRELEVEMENTS", "GeneAuto", "0")
                CopierFichierIni("BPEURO", "RELEVES", "RelScenario", "")
                CopierFichierIni("BPEURO", "RELEVES", "InteAuto", "0")
                CopierFichierIni("BPEURO", "RELEVES", "InteForce", "-1")
                CopierFichierIni("BPEURO", "RELEVES", "EditEquiv", "-1")
                CopierFichierIni("BPEURO", "RELEVES", "SuppAuto", "0")
                CopierFichierIni("BPEURO", "RELEVES", "EditionRapport", "0")
                CopierFichierIni("BPEURO", "RELEVES", "AffichageLibelle", "-1")
                CopierFichierIni("BPEURO", "RELEVES", "EditionAuto", "0")

                'Connexion Internet
                CopierFichierIni("BPEURO", "INTERNET", "Type_Proxy", "Connexion_Directe")
                CopierFichierIni("BPEURO", "INTERNET", "ParametrageUserPassword", "")
                CopierFichierIni("BPEURO", "INTERNET", "LoginProxy", "")
                CopierFichierIni("BPEURO", "INTERNET", "PasswordProxy", "")
                CopierFichierIni("BPEURO", "INTERNET", "DomaineProxy", "")
                CopierFichierIni("BPEURO", "INTERNET", "AdresseProxy", "")
                CopierFichierIni("BPEURO", "INTERNET", "PortProxy", "")
                CopierFichierIni("BPEURO", "INTERNET", "AdresseProxyDynamique", "")

                'jalon 2 - Paramêtre turborating
                CopierFichierIni("BPEURO", "CofaceRating", "URL", "http://www.cofacerating.fr") 'Effectue avec la version V1.5 de la Suite Entreprise
                CopierFichierIni("BPEURO", "CofaceRating", "Produit", "citurbo") 'Effectue avec la version V1.5 de la Suite Entreprise
                CopierFichierIni("BPEURO", "CofaceRating", "ActiverCofaceRating", "0")
            End If

            'Vérifier que le fichier BP_ETEW.ini existe avant et apres.
            If File.Exists(Path.Combine(gstrRepAncienneGamme, "bp_etew.ini")) AndAlso File.Exists(Path.Combine(gstrRepNouvelleGamme, "bp_etew.ini")) Then

                'Récupération des informations du Fichier Bp_etew.ini
                CopierFichierIni("BP_ETEW", "GENERAL", "Nbre_essais", "2")
                ' Same bp_etew.ini key list as in MajFichierIniGEE, under the same
                ' both-files-exist test.
                CopierFichierIni("BP_ETEW", "GENERAL", "Delai_entre_essais", "5")
                CopierFichierIni("BP_ETEW", "GENERAL", "NUI", "")
                CopierFichierIni("BP_ETEW", "GENERAL", "Suppression_fichier", "BAK")
                CopierFichierIni("BP_ETEW", "GENERAL", "Duree_historique", "30")
                CopierFichierIni("BP_ETEW", "GENERAL", "Confirmation_internet", "")
                CopierFichierIni("BP_ETEW", "GENERAL", "Confirmation_autre", "")

            End If
        End If
    End Sub


    '******************************************
    ' Fonction de cryptage
    '******************************************
    Public Function Crypter(ByVal strPWD As String) As String
        ' Encodes each character by XOR with a character of the key strPass, walking the key from
        ' its second character and wrapping back to the first, and writes each result as three
        ' decimal digits. The output is three times the input length, so a four-character password
        ' gives twelve digits. DeCrypter reverses it with the same key.
        Dim intCar1 As Integer
        Dim intCar2 As Integer
        Dim alngLGMdp As Long
        Dim strPass As String
        Dim sMdp As String

        strPass = "<CLE_CRYPTAGE>"
        sMdp = ""
        ' Empty input is replaced by a fixed sixteen-character sentinel, so the output is never
        ' empty; DeCrypter maps that sentinel back to empty.
        If strPWD = "" Then strPWD = "videvidevidevide"

        For alngLGMdp = 1 To Len(strPWD)

            intCar1 = Asc(Mid(strPWD, alngLGMdp, 1))
            ' Key position is (i Mod key length) + 1: with a key of length L, input position 1
            ' uses key character 2, and position L uses key character 1.
            intCar2 = Asc(Mid(strPass, (alngLGMdp Mod Len(strPass)) + 1, 1))
            ' Format pads each code to three digits, e.g. 65 becomes 065, which lets DeCrypter cut
            ' the string in fixed groups of three.
            sMdp = sMdp & Format(Asc(Chr(intCar1 Xor intCar2)), "000")
        Next alngLGMdp
        Crypter = sMdp
    End Function

    '******************************************
    ' Fonction de décryptage
    '******************************************
    Public Function DeCrypter(ByVal strPWD As String) As String

        ' Reverses Crypter: cuts the input into three-digit groups, turns each back into a
        ' character, then XORs with the same key positions, again starting at the key's second
        ' character; the sentinel decodes to empty.
        Dim intCar1 As Integer
        Dim intCar2 As Integer
        Dim alngLGMdp As Long
        Dim sMdp As String
        Dim sMdp2 As String
        Dim strPasse As String

        alngLGMdp = 0
        intCar1 = 0
        intCar2 = 0
        Dim strPass As String
        sMdp = ""
        strPass = "<CLE_CRYPTAGE>"
        strPasse = ""
        sMdp2 = ""


        ' A length that is not a multiple of three leaves a shorter last group, and a non-numeric
        ' group makes CInt throw to the caller, since no Try surrounds this loop.
        For alngLGMdp = 1 To Len(strPWD) Step 3

            sMdp2 = sMdp2 & CStr(Chr(CInt(Mid(strPWD, alngLGMdp, 3))))
        Next

        For alngLGMdp = 1 To Len(sMdp2)
            intCar1 = Asc(Mid(sMdp2, alngLGMdp, 1))
            intCar2 = Asc(Mid(strPass, (alngLGMdp Mod Len(strPass)) + 1, 1))
            strPasse = strPasse & Chr(intCar1 Xor intCar2)
        Next alngLGMdp
        ' Only the exact sentinel is mapped to empty; any other decoded text is returned as is.
        If strPasse = "videvidevidevide" Then strPasse = ""
        DeCrypter = strPasse
    End Function    ''' <summary>
    ''' <summary>
    ''' Sets the GEE global paths and checks prerequisites: returns False after a message when a
    ''' blank target base is missing from gstrRepBasesVierges or the society source is missing from
    ''' gstrRepAnciennesBases, True otherwise. AFB, Remises and data paths come from the old range's
    ''' Bpeuro.ini, defaulting to subfolders of that range when a key is absent. The new-range paths
    ''' are only set when strRepertoireDonneesSEv2PP is given; otherwise the previous global values
    ''' are used.
    ''' </summary>
    Public Function TestLancementConvGEE(Optional ByVal strRepertoireDonneesSE2005PP As String = Nothing, Optional ByVal strRepertoireDonneesSEv2PP As String = Nothing) As Boolean
        Dim intCpt As Integer
        Dim strMess As String
        Dim strSuffMsg As String = ""

        ' The message suffix differs by mode: automatic runs say the conversion will stop, manual
        ' runs ask the user to change the base paths.
        If gblnConversionAuto Then
            strSuffMsg = "La conversion va être interrompue."
        Else
            strSuffMsg = "Veuillez modifier les chemins de bases."
        End If

        'variable publique Gestion
        gstrRepAncienneGamme = "C:\Bpeuro32"
        ' C:\Bpeuro16 is taken only when C:\Bpeuro32 is absent and C:\Bpeuro16 exists; if neither
        ' exists the range stays C:\Bpeuro32.
        If Not Directory.Exists("C:\Bpeuro32") _
            AndAlso Directory.Exists("C:\Bpeuro16") Then
            gstrRepAncienneGamme = "C:\Bpeuro16"
        End If

        Dim strCheminFichier As String
        strCheminFichier = Path.Combine(gstrRepAncienneGamme, "Bpeuro.ini")
        gstrRepAncienAFB = LireFichierINI(strCheminFichier, "GENERAL", "CheminAFB")
        ' A trailing backslash is removed through GetDirectoryName: C:\X\AFB\ becomes C:\X\AFB.
        If gstrRepAncienAFB = "-1" Then
            gstrRepAncienAFB = Path.Combine(gstrRepAncienneGamme, "AFB")
        ElseIf Right(gstrRepAncienAFB, 1) = "\" Then
            gstrRepAncienAFB = IO.Path.GetDirectoryName(gstrRepAncienAFB)
        End If

        ' Same defaulting and trailing-backslash handling as for the AFB path, with Remises as the
        ' default subfolder.
        gstrRepAncienRemises = LireFichierINI(strCheminFichier, "GENERAL", "CheminRemises")
        If gstrRepAncienRemises = "-1" Then
            gstrRepAncienRemises = Path.Combine(gstrRepAncienneGamme, "Remises")
        ElseIf Right(gstrRepAncienRemises, 1) = "\" Then
            gstrRepAncienRemises = IO.Path.GetDirectoryName(gstrRepAncienRemises)
        End If

        ' An explicit source data folder takes precedence over the ini; only the ini value is
        ' defaulted to <range>\DONNEES, and no trailing backslash is removed from it.
        If strRepertoireDonneesSE2005PP Is Nothing Then
            gstrRepAnciennesBases = LireFichierINI(strCheminFichier, "GENERAL", "CheminDonnees")
            If gstrRepAnciennesBases = "-1" Then
                gstrRepAnciennesBases = Path.Combine(gstrRepAncienneGamme, "DONNEES")
            End If
        Else
            gstrRepAnciennesBases = strRepertoireDonneesSE2005PP
        End If

        ' The new range and its REMISES and AFB folders are derived from Application.StartupPath
        ' only in this case; the blank bases are always expected in <StartupPath>\Donnees\Bases.
        If Not strRepertoireDonneesSEv2PP Is Nothing Then
            gstrRepNouvelleGamme = Application.StartupPath
            gstrRepBasesVierges = Path.Combine(Application.StartupPath, "Donnees\Bases")
            gstrRepNouvellesBases = strRepertoireDonneesSEv2PP
            gstrRepNouveauRemises = Path.Combine(gstrRepNouvelleGamme, "REMISES")
            gstrRepNouveauAFB = Path.Combine(gstrRepNouvelleGamme, "AFB")
        End If

        '******************************************
        ' Vérifier que les bases vierges sont la
        '******************************************

        For intCpt = 0 To gstrNomsBasesGEE.Length - 1
            ' Every target name needs its blank copy with the new extension; the first missing one
            ' stops the test before any presence flag is recorded.
            If Not File.Exists(Path.Combine(gstrRepBasesVierges, gstrNomsBasesGEE(intCpt) & gstrExtentionNouvelleBases)) Then
                strMess = "La base " & gstrNomsBasesGEE(intCpt) & " vierge est absente du répertoire " & gstrRepBasesVierges & "." & vbCrLf & vbLf & strSuffMsg
                AvertissementUtilisateur(strMess, "Conversion impossible", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
        Next

        '******************************************
        ' Vérifier que les anciennes bases sont la
        '******************************************
        For intCpt = 0 To gstrNomsBasesIniGEE.Length - 1
            ' Presence is recorded for all six sources before the society check, so the optional
            ' flags used by OuvertureBasesGEE and NettoyerBasesGEE are set even when that check
            ' then fails.
            gstrPresenceBasesIniGEE(intCpt) = File.Exists(Path.Combine(gstrRepAnciennesBases, gstrNomsBasesIniGEE(intCpt) & gstrExtentionAncienneBases))
        Next

        'Vérifier que les bases obligatoires sont la
        If Not CBool(gstrPresenceBasesIniGEE(0)) Then
            ' Index 0 is the only required source; the other sources may be absent and are then
            ' skipped when opening and cleaning.
            strMess = "La base " & gstrNomsBasesIniGEE(0) & " est obligatoire et absente du répertoire " & gstrRepAnciennesBases & "." & vbCrLf & vbLf & strSuffMsg
            AvertissementUtilisateur(strMess, "Conversion impossible", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns 0 when the conversion may proceed, 1 when in automatic mode every target base
    ''' already exists in the new data folder, and 2 when a blank target or the society source is
    ''' missing. A RapportConversion.txt in the old data folder first leads to a continue-or-quit
    ''' question, and in automatic mode to a folder dialog that replaces the paths. The final paths
    ''' are copied into the global folder variables and each source's BasePresente is refreshed.
    ''' </summary>
    Public Function TestLancementConvSE(ByVal blnGestionDeProfil As Boolean, ByVal strRepertoireSE2005PP As String, Optional ByVal strRepertoireDonneesSE2005PP As String = Nothing, Optional ByVal strRepertoireDonneesSEv2PP As String = Nothing, _
    Optional ByVal strRepertoireRemisesSE2005PP As String = Nothing, Optional ByVal strRepertoireRemisesSEv2PP As String = Nothing, _
    Optional ByVal strRepertoireAfbSE2005PP As String = Nothing, Optional ByVal strRepertoireAfbSEv2PP As String = Nothing, Optional ByVal strRepertoireSEv2PP As String = "") As Integer

        Dim strSuffMsg As String
        Dim strMess As String
        '0 : OK | 1 : Erreur | 2 : Err non bloquante | 
        Dim intRetour As Integer
        Dim blnLancerConvBases As Boolean = True
        intRetour = 0
        strSuffMsg = ""

        If gblnConversionAuto Then
            ' The report is split on semicolons and fields 0 to 8 are read: 0 and 1 open the
            ' sentence, 2 names the computer, and 3 to 8 are the old and new DONNEES, REMISES and
            ' AFB folders. A report with fewer than nine fields throws, and LancerConversionSE's
            ' Catch shows the message.
            If File.Exists(Path.Combine(strRepertoireDonneesSE2005PP, "RapportConversion.txt")) Then
                Dim objStreamReader As StreamReader = New StreamReader(Path.Combine(strRepertoireDonneesSE2005PP, "RapportConversion.txt"), System.Text.Encoding.Default)
                Dim strRapportConversion As String = objStreamReader.ReadToEnd()
                ' Encoding.Default reads the report with the system ANSI code page, which must
                ' match how the report was written for accented folder names to survive.
                Dim strDonneesRapport As String() = Split(strRapportConversion, ";")
                Dim reponseContinuerConver As MsgBoxResult
                objStreamReader.Close()

                If gblnGestionDeProfilsEnCours Then
                    reponseContinuerConver = DevExpress.XtraEditors.XtraMessageBox.Show( _
                        " La conversion automatique à été interrompue car  le " + strDonneesRapport(0) + " à " + strDonneesRapport(1) + _
                        ", " + vbCrLf + " l'ordinateur " + strDonneesRapport(2) + vbCrLf + _
                        " a migré l'ancien répertoire ""DONNEES"" de la Suite Entreprise 2005 : " + strDonneesRapport(3) + vbCrLf + _
                        " vers le nouveau répertoire ""DONNEES"" de la Suite Entreprise v2 : " + strDonneesRapport(4) + vbCrLf + _
                        " a migré l'ancien répertoire ""REMISES"" de la Suite Entreprise 2005 : " + strDonneesRapport(5) + vbCrLf + _
                        " vers le nouveau répertoire ""REMISES"" de la Suite Entreprise v2 : " + strDonneesRapport(6) + vbCrLf + _
                        " a migré l'ancien répertoire ""AFB"" de la Suite Entreprise 2005 : " + strDonneesRapport(7) + vbCrLf + _
                        " vers le nouveau répertoire ""AFB"" de la Suite Entreprise v2 : " + strDonneesRapport(8) + vbCrLf + _
                        vbCrLf + "Voulez-vous continuer avec le profil " + gstrProfilEncoursDeTraitement + " ?", _
                        "Voulez-vous continuer avec le profil " + gstrProfilEncoursDeTraitement + " ?", _
                        MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                Else
                    reponseContinuerConver = DevExpress.XtraEditors.XtraMessageBox.Show( _
                        " La conversion automatique à été interrompue car  le " + strDonneesRapport(0) + " à " + strDonneesRapport(1) + _
                        ", " + vbCrLf + " l'ordinateur " + strDonneesRapport(2) + vbCrLf + _
                        " a migré l'ancien répertoire ""DONNEES"" de la Suite Entreprise 2005 : " + strDonneesRapport(3) + vbCrLf + _
                        " vers le nouveau répertoire ""DONNEES"" de la Suite Entreprise v2 : " + strDonneesRapport(4) + vbCrLf + _
                        " a migré l'ancien répertoire ""REMISES"" de la Suite Entreprise 2005 : " + strDonneesRapport(5) + vbCrLf + _
                        " vers le nouveau répertoire ""REMISES"" de la Suite Entreprise v2 : " + strDonneesRapport(6) + vbCrLf + _
                        " a migré l'ancien répertoire ""AFB"" de la Suite Entreprise 2005 : " + strDonneesRapport(7) + vbCrLf + _
                        " vers le nouveau répertoire ""AFB"" de la Suite Entreprise v2 : " + strDonneesRapport(8) + vbCrLf + _
                        vbCrLf + "Voulez-vous continuer ?", _
                        "Voulez-vous continuer ?", _
                        MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                End If

                ' Yes simply continues; No runs End, which terminates the whole application
                ' immediately without returning to the caller or closing anything here.
                If reponseContinuerConver = MsgBoxResult.Yes Then

                ElseIf reponseContinuerConver = MsgBoxResult.No Then
                    End
                End If

                ' In automatic mode the folder dialog is pre-filled with the folders recorded in
                ' the report, and its six chosen paths replace all the corresponding parameters.
                Dim frmFormCheminBases As New FormDemandeRepertoire(strDonneesRapport(3), strDonneesRapport(4), strDonneesRapport(5), strDonneesRapport(6), strDonneesRapport(7), strDonneesRapport(8))
                frmFormCheminBases.ShowDialog()

                strRepertoireDonneesSE2005PP = frmFormCheminBases._strCheminDonneesSE2005
                strRepertoireDonneesSEv2PP = frmFormCheminBases._strCheminDonneesSEv2
                strRepertoireRemisesSE2005PP = frmFormCheminBases._strCheminRemisesSE2005
                strRepertoireRemisesSEv2PP = frmFormCheminBases._strCheminRemisesSEv2
                strRepertoireAfbSE2005PP = frmFormCheminBases._strCheminAfbSE2005
                strRepertoireAfbSEv2PP = frmFormCheminBases._strCheminAfbSEv2
            Else
                'S'il ne trouve pas le fichier rapport de conversion, mais qu'il ne soit pas un fichier local faire la conversion. dans les deux cas, si elle est deja faite afficher que la conversion est faite.
                Dim objUNC As New DetectUNC(strRepertoireDonneesSE2005PP)

                ' Without a report, a data folder detected as local keeps the given paths;
                ' otherwise the same dialog is shown pre-filled with them. IsLocal is True
                ' whenever the universal-name lookup returns a nonzero code.
                If objUNC.IsLocal Then
                    'si le fichier est local alors continuer la conversion
                Else
                    Dim frmFormCheminBases As New FormDemandeRepertoire(strRepertoireDonneesSE2005PP, strRepertoireDonneesSEv2PP, strRepertoireRemisesSE2005PP, strRepertoireRemisesSEv2PP, strRepertoireAfbSE2005PP, strRepertoireAfbSEv2PP)
                    frmFormCheminBases.ShowDialog()

                    strRepertoireDonneesSE2005PP = frmFormCheminBases._strCheminDonneesSE2005
                    strRepertoireDonneesSEv2PP = frmFormCheminBases._strCheminDonneesSEv2
                    strRepertoireRemisesSE2005PP = frmFormCheminBases._strCheminRemisesSE2005
                    strRepertoireRemisesSEv2PP = frmFormCheminBases._strCheminRemisesSEv2
                    strRepertoireAfbSE2005PP = frmFormCheminBases._strCheminAfbSE2005
                    strRepertoireAfbSEv2PP = frmFormCheminBases._strCheminAfbSEv2
                End If
            End If
        Else
            'Message ' Lancer la conversion
            If File.Exists(Path.Combine(strRepertoireDonneesSE2005PP, "RapportConversion.txt")) Then
                ' Manual mode asks the same question, but no dialog follows: continuing keeps the
                ' paths that were passed in.
                Dim objStreamReader As StreamReader = New StreamReader(Path.Combine(strRepertoireDonneesSE2005PP, "RapportConversion.txt"), System.Text.Encoding.Default)
                Dim strRapportConversion As String = objStreamReader.ReadToEnd()
                Dim strDonneesRapport As String() = Split(strRapportConversion, ";")
                Dim reponseContinuerConver As MsgBoxResult
                objStreamReader.Close()

                If gblnGestionDeProfilsEnCours Then
                    reponseContinuerConver = DevExpress.XtraEditors.XtraMessageBox.Show( _
                        " La conversion automatique à été interrompue car  le " + strDonneesRapport(0) + " à " + strDonneesRapport(1) + _
                        ", " + vbCrLf + " l'ordinateur " + strDonneesRapport(2) + vbCrLf + _
                        " a migré l'ancien répertoire ""DONNEES"" de la Suite Entreprise 2005 : " + strDonneesRapport(3) + vbCrLf + _
                        " vers le nouveau répertoire ""DONNEES"" de la Suite Entreprise v2 : " + strDonneesRapport(4) + vbCrLf + _
                        " a migré l'ancien répertoire ""REMISES"" de la Suite Entreprise 2005 : " + strDonneesRapport(5) + vbCrLf + _
                        " vers le nouveau répertoire ""REMISES"" de la Suite Entreprise v2 : " + strDonneesRapport(6) + vbCrLf + _
                        " a migré l'ancien répertoire ""AFB"" de la Suite Entreprise 2005 : " + strDonneesRapport(7) + vbCrLf + _
                        " vers le nouveau répertoire ""AFB"" de la Suite Entreprise v2 : " + strDonneesRapport(8) + vbCrLf + _
                        "Voulez-vous continuer avec le profil " + gstrProfilEncoursDeTraitement + " ?", _
                        "Voulez-vous continuer avec le profil " + gstrProfilEncoursDeTraitement + " ?", _
                        MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                Else
                    reponseContinuerConver = DevExpress.XtraEditors.XtraMessageBox.Show( _
                        " La conversion automatique à été interrompue car  le " + strDonneesRapport(0) + " à " + strDonneesRapport(1) + _
                        ", " + vbCrLf + " l'ordinateur " + strDonneesRapport(2) + vbCrLf + _
                        " a migré l'ancien répertoire ""DONNEES"" de la Suite Entreprise 2005 : " + strDonneesRapport(3) + vbCrLf + _
                        " vers le nouveau répertoire ""DONNEES"" de la Suite Entreprise v2 : " + strDonneesRapport(4) + vbCrLf + _
                        " a migré l'ancien répertoire ""REMISES"" de la Suite Entreprise 2005 : " + strDonneesRapport(5) + vbCrLf + _
                        " vers le nouveau répertoire ""REMISES"" de la Suite Entreprise v2 : " + strDonneesRapport(6) + vbCrLf + _
                        " a migré l'ancien répertoire ""AFB"" de la Suite Entreprise 2005 : " + strDonneesRapport(7) + vbCrLf + _
                        " vers le nouveau répertoire ""AFB"" de la Suite Entreprise v2 : " + strDonneesRapport(8) + vbCrLf + _
                        "Voulez-vous continuer ?", _
                        "Voulez-vous continuer ?", _
                        MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                End If

                If reponseContinuerConver = MsgBoxResult.Yes Then

                ElseIf reponseContinuerConver = MsgBoxResult.No Then
                    End
                End If
            End If
        End If
        ' Automatic runs add no advice to the error messages below, manual runs ask the user to
        ' change the base paths.
        If gblnConversionAuto Then
            strSuffMsg = ""
        Else
            strSuffMsg = "Veuillez modifier les chemins de bases."
        End If

        ' Automatic mode takes every folder from the parameters and places the new range at the
        ' application folder; manual mode leaves gstrRepAncienneGamme and gstrRepNouvelleGamme as
        ' they already were.
        If gblnConversionAuto Then
            gstrRepAncienneGamme = strRepertoireSE2005PP
            gstrRepAnciennesBases = strRepertoireDonneesSE2005PP
            gstrRepAncienRemises = strRepertoireRemisesSE2005PP
            gstrRepAncienAFB = strRepertoireAfbSE2005PP
            gstrRepNouvelleGamme = Application.StartupPath
            gstrRepBasesVierges = Path.Combine(Application.StartupPath, "Donnees\Bases")

            gstrRepNouvellesBases = strRepertoireDonneesSEv2PP
            gstrRepNouveauRemises = strRepertoireRemisesSEv2PP
            gstrRepNouveauAFB = strRepertoireAfbSEv2PP
        Else
            gstrRepAnciennesBases = strRepertoireDonneesSE2005PP
            gstrRepAncienRemises = strRepertoireRemisesSE2005PP
            gstrRepAncienAFB = strRepertoireAfbSE2005PP
            gstrRepBasesVierges = Path.Combine(Application.StartupPath, "Donnees\Bases")

            gstrRepNouvellesBases = strRepertoireDonneesSEv2PP
            gstrRepNouveauRemises = strRepertoireRemisesSEv2PP
            gstrRepNouveauAFB = strRepertoireAfbSEv2PP
        End If

        'Cas automatique
        If gblnConversionAuto AndAlso _
            UCase(gstrRepAnciennesBases) = UCase(Path.Combine(gstrRepAncienneGamme, "DONNEES")) Then
            ' The already-converted test is skipped when the source data folder equals <old
            ' range>\DONNEES compared upper-cased, and always in manual mode; e.g. range C:\SE2005
            ' with data C:\se2005\Donnees skips it.
            blnLancerConvBases = False
        End If

        If Not gblnConversionAuto Then
            blnLancerConvBases = False
        End If

        'Cas automatique seulement : tester si les bases sont dejà créer.
        If gblnConversionAuto Then
            If blnLancerConvBases Then
                ' Starts True and turns False at the first missing target, so 1 is returned only
                ' when all fifteen target bases already exist in gstrRepNouvellesBases.
                Dim blnBaseDejaCree As Boolean = True

                For Each bc As clsBasesCiblesSE In objBasesDeDonneesSE.BasesCibles.BasesCibles
                    If Not File.Exists(Path.Combine(gstrRepNouvellesBases, bc.NomBase & gstrExtentionNouvelleBases)) Then
                        blnBaseDejaCree = False
                    End If
                Next

                'Message d'erreur concernant la création des bases.
                If blnBaseDejaCree Then
                    ' Sent as report-only: in automatic SE mode it becomes an OK task under the
                    ' current profile when profile management is active, and is not displayed
                    ' otherwise; LancerConversionSE shows its own notice for result 1.
                    AvertissementUtilisateur("Test avant conversion : Il existe déjà des bases dans le dossier: ." & gstrRepNouvellesBases, Nothing, MessageBoxButtons.OK, MessageBoxIcon.None, True)
                    intRetour = 1
                    Return intRetour
                End If
            End If
        End If
        '******************************************
        ' Vérifier que les bases vierges sont la
        '******************************************
        For Each bc As clsBasesCiblesSE In objBasesDeDonneesSE.BasesCibles.BasesCibles
            ' Every one of the fifteen targets needs a blank copy; the first missing one returns 2
            ' before the source flags are refreshed.
            If Not File.Exists(Path.Combine(gstrRepBasesVierges, bc.NomBase & gstrExtentionNouvelleBases)) Then
                strMess = "La base " & bc.NomBase & " vierge est absente du répertoire " & gstrRepBasesVierges & "." & vbCrLf & vbLf & strSuffMsg
                AvertissementUtilisateur(strMess, "Conversion impossible", MessageBoxButtons.OK, MessageBoxIcon.Error)
                intRetour = 2
                Return intRetour
            End If
        Next

        '******************************************
        ' Vérifier que les anciennes bases sont la
        '******************************************
        For Each bi As clsBasesInitialesSE In objBasesDeDonneesSE.BasesInitiales.BasesIntiales
            ' Flags are recomputed on every call, so a source removed since an earlier test is no
            ' longer opened afterwards.
            bi.BasePresente = File.Exists(Path.Combine(gstrRepAnciennesBases, bi.NomBase & gstrExtentionAncienneBases))
        Next


        'Vérifier que les bases obligatoires sont la
        If Not objBasesDeDonneesSE.BasesInitiales.BaseSocieteInitiale.BasePresente Then
            ' The society base is the only required source; its absence returns 2 after the
            ' message.
            strMess = "La base " & objBasesDeDonneesSE.BasesInitiales.BaseSocieteInitiale.NomBase & " est obligatoire et absente du répertoire " & gstrRepAnciennesBases & "." & vbCrLf & vbLf & strSuffMsg
            AvertissementUtilisateur(strMess, "Conversion impossible", MessageBoxButtons.OK, MessageBoxIcon.Error)
            intRetour = 2
            Return intRetour
        End If

        'Message de lancement de la conversion en mode automatique.
        If gblnConversionAuto AndAlso _
           gstrTypeConversion = "SE2005" Then
            ' Start marker: with no icon and report-only routing it becomes an OK task under the
            ' current profile when profile management is active.
            AvertissementUtilisateur("Test avant conversion", Nothing, MessageBoxButtons.OK, MessageBoxIcon.None, True)

        End If
        'Convesion OK
        intRetour = 0
        Return intRetour
    End Function

    '******************************************
    ' Appels des procedures
    '******************************************

    Public Sub LancerConversionGEE(Optional ByVal strRepertoireDonneesSE2005PP As String = Nothing, Optional ByVal strRepertoireDonneesSEv2PP As String = Nothing, Optional ByVal strRepertoireRemisesSE2005PP As String = Nothing, _
        Optional ByVal strRepertoireremisesSEv2PP As String = Nothing, Optional ByVal strRepertoireAfbSE2005PP As String = Nothing, Optional ByVal strRepertoireafbSEv2PP As String = Nothing)

        ' GEE entry point. gstrTypeConversion is set first because AvertissementUtilisateur and
        ' ExecuterTransaction branch on it; then the folders are tested and the conversion form is
        ' opened modally.
        Try
            gstrTypeConversion = "GEE"
            ' The folders given (on the command line or in the welcome form) are checked and
            ' taken. A failed check opens the welcome form, and only OK there goes on to the
            ' conversion form.
            If Not TestLancementConvGEE(strRepertoireDonneesSE2005PP, strRepertoireDonneesSEv2PP) Then

                Dim frmAccueilConvBases As New FormAccueilConvBases
                frmAccueilConvBases.ShowDialog()

                If Not frmAccueilConvBases.DialogResult = System.Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            End If

            ' ExecuterTransaction reaches the form through this global, so it is assigned before
            ' the modal dialog starts.
            frmFormConversionGEE = New FormConversionGEE
            frmFormConversionGEE.ShowDialog()
        Catch Exc As Exception
            AvertissementUtilisateur(Exc.Message, "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub LancerConversionSE(Optional ByVal strRepertoireDonneesSE2005PP As String = Nothing, Optional ByVal strRepertoireDonneesSEv2PP As String = Nothing, Optional ByVal strRepertoireRemisesSE2005PP As String = Nothing, _
        Optional ByVal strRepertoireRemisesSEv2PP As String = Nothing, Optional ByVal strRepertoireAfbSE2005PP As String = Nothing, Optional ByVal strRepertoireAfbSEv2PP As String = Nothing, Optional ByVal strRepertoireSE2005PP As String = Nothing, Optional ByVal strRepertoireSEv2PP As String = Nothing)

        ' SE2005 entry point: finds the old Config.xml, deserializes it, and in automatic mode
        ' branches on its profile-management value. With profiles the conversion form handles the
        ' profiles itself; without, paths come from the old Bpeuro.ini, are mapped to the new root
        ' and checked by TestLancementConvSE. Manual mode checks the given folders and opens the
        ' form only on result 0.
        Try
            gstrTypeConversion = "SE2005"
            ' Search order for Config.xml: the given folder, then C:\SE2005, then C:\Program
            ' files\SE2005; with none found FichierConfig is Nothing.
            If IsNothing(strRepertoireSE2005PP) OrElse Not File.Exists(Path.Combine(strRepertoireSE2005PP, "Config.xml")) Then
                If File.Exists(Path.Combine("C:\SE2005", "Config.xml")) Then
                    ConfigXMLSE2005.FichierConfig = Path.Combine("C:\SE2005", "Config.xml")
                ElseIf File.Exists(Path.Combine("C:\Program files\SE2005", "Config.xml")) Then
                    ConfigXMLSE2005.FichierConfig = Path.Combine("C:\Program files\SE2005", "Config.xml")
                Else
                    ConfigXMLSE2005.FichierConfig = Nothing
                End If
            Else
                ConfigXMLSE2005.FichierConfig = Path.Combine(strRepertoireSE2005PP, "Config.xml")
            End If

            ' Without a config file automatic mode stops with a message, while manual mode
            ' continues; FichierConfig then stays Nothing, and File.Exists(Nothing) is False, so
            ' RepriseConfigXMLEtIni only updates the ini files.
            If Not IsNothing(ConfigXMLSE2005.FichierConfig) Then
                Dim blnSeriaOK As Boolean = ConfigXMLSE2005.Deserialize(Nothing, True)

                'Message d'erreur.
                If gblnConversionAuto AndAlso Not blnSeriaOK Then
                    Exit Sub
                End If
            Else
                If gblnConversionAuto = True Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, _
                        "Le fichier de configuration (Config.xml) de la Suite Entreprise 2005 n'a pas été trouvé." + vbCrLf + "Conversion impossible", _
                    "Utilitaire de conversion", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
            'Vérification si la SEv2 est dans un repertoire de profils.
            'Si il y a un repertoire de profils.
            If gblnConversionAuto Then
                ' The stored profile-management value goes through TurboDLL.General.DeCrypter and
                ' is compared upper-cased with OUI; any other result takes the single-installation
                ' path below.
                If (UCase(TurboDLL.General.DeCrypter(ConfigXMLSE2005.GESTION_DES_PROFILS)) = "OUI") Then
                    gblnGestionDeProfilsEnCours = True

                    frmFormConversionSE = New FormConversionSE2005(True, strRepertoireSE2005PP)
                    frmFormConversionSE.ShowDialog()
                Else
                    gblnGestionDeProfilsEnCours = False

                    Dim strPathConfigIni As String
                    Dim strCheminAFB, strCheminRemises, strCheminDonnees As String
                    Dim strCheminAFBNv, strCheminRemisesNv, strCheminDonneesNv As String
                    Dim intActionUtilisateur As Integer

                    strCheminAFB = "" : strCheminRemises = "" : strCheminDonnees = ""
                    strCheminAFBNv = "" : strCheminRemisesNv = "" : strCheminDonneesNv = ""

                    ' Each path absent from the old Bpeuro.ini defaults to a subfolder of
                    ' strRepertoireSE2005PP; a trailing backslash in an ini value is kept here.
                    strPathConfigIni = Path.Combine(strRepertoireSE2005PP, "Bpeuro.ini")
                    strCheminAFB = LireFichierINI(strPathConfigIni, "GENERAL", "CheminAFB")
                    If strCheminAFB = "-1" Then
                        strCheminAFB = Path.Combine(strRepertoireSE2005PP, "AFB")
                    End If
                    strCheminRemises = LireFichierINI(strPathConfigIni, "GENERAL", "CheminRemises")
                    If strCheminRemises = "-1" Then
                        strCheminRemises = Path.Combine(strRepertoireSE2005PP, "Remises")
                    End If

                    strCheminDonnees = LireFichierINI(strPathConfigIni, "GENERAL", "CheminDonnees")
                    If strCheminDonnees = "-1" Then
                        strCheminDonnees = Path.Combine(strRepertoireSE2005PP, "Donnees")
                    End If

                    strCheminAFBNv = ""
                    strCheminRemisesNv = ""
                    strCheminDonneesNv = ""
                    ' Start 1, count -1 and text comparison replace every occurrence regardless of
                    ' case: C:\se2005\Donnees with roots C:\SE2005 and C:\SEv2 gives
                    ' C:\SEv2\Donnees.
                    strCheminAFBNv = Replace(strCheminAFB, gStrRepertoireSE2005, gStrRepertoireSEv2, 1, -1, CompareMethod.Text)
                    strCheminRemisesNv = Replace(strCheminRemises, gStrRepertoireSE2005, gStrRepertoireSEv2, 1, -1, CompareMethod.Text)
                    strCheminDonneesNv = Replace(strCheminDonnees, gStrRepertoireSE2005, gStrRepertoireSEv2, 1, -1, CompareMethod.Text)


                    ' The old and new data, Remises and AFB paths go to TestLancementConvSE in
                    ' parameter order; its return code decides what happens next.
                    intActionUtilisateur = TestLancementConvSE(False, strRepertoireSE2005PP, strCheminDonnees, strCheminDonneesNv, strCheminRemises, strCheminRemisesNv, strCheminAFB, strCheminAFBNv, strRepertoireSEv2PP)

                    ' Result 1 shows a notice that the conversion already took place and still
                    ' refreshes the new configuration through RepriseConfigXMLEtIni; result 2 has
                    ' already been reported by the test.
                    Select Case intActionUtilisateur
                        Case 0 'OK
                            frmFormConversionSE = New FormConversionSE2005(False, Nothing)
                            frmFormConversionSE.ShowDialog()
                        Case 1 'Deja créer
                            DevExpress.XtraEditors.XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, _
                                "Il existe déjà des bases dans le dossier : " & gstrRepNouvellesBases & vbCrLf & "La conversion à déjà été effectuée, elle n'est donc pas nécessaire.", _
                                "Conversion terminée", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            'Reprise du fichier de config à jour.
                            RepriseConfigXMLEtIni()
                        Case 2 'Erreur non bloquante
                            'continue à vérifier 
                    End Select

                    ' Results 1 and 2 both open the welcome form afterwards; result 0 goes
                    ' straight to the conversion form.
                    If intActionUtilisateur = 2 OrElse intActionUtilisateur = 1 Then
                        Dim frmAccueilConvBases As New FormAccueilConvBases
                        frmAccueilConvBases.ShowDialog()
                    End If

                End If

            Else
                ' Mode manuel : the folders chosen in the welcome form are checked and taken.
                If TestLancementConvSE(False, Nothing, strRepertoireDonneesSE2005PP, strRepertoireDonneesSEv2PP, strRepertoireRemisesSE2005PP, strRepertoireRemisesSEv2PP, strRepertoireAfbSE2005PP, strRepertoireAfbSEv2PP) = 0 Then
                    ' Reached only when the manual test returned 0, meaning all blank bases and
                    ' the society source were found.
                    frmFormConversionSE = New FormConversionSE2005(False, Nothing)
                    frmFormConversionSE.ShowDialog()
                End If
            End If
        Catch Exc As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, _
            Exc.Message, "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '************************************************************************
    ' Ajouté v1.1
    ' Fonction d'affichage des message à l'utilisateur en direction de la RC
    '************************************************************************
    Public Sub AvertissementUtilisateur(ByVal strMessagePP As String, ByVal strTitrePP As String, ByVal MessageBoxButtonsPP As System.Windows.Forms.MessageBoxButtons, ByVal MessageBoxIconPP As System.Windows.Forms.MessageBoxIcon, Optional ByVal blnRapportUniquement As Boolean = False, Optional ByVal blnAfficherMsgBox As Boolean = False)
        ' Routes one message by mode. Manual runs show a dialog unless blnRapportUniquement.
        ' Automatic SE2005 runs without blnAfficherMsgBox append to the last report profile: no
        ' icon as OK, Error or Stop as ERREUR, other icons dropped, and nothing without profile
        ' management. Remaining GEE cases, and SE2005 runs with blnAfficherMsgBox, show a dialog.
        If gblnConversionAuto = False AndAlso blnRapportUniquement = False Then
            'conversion manuelle et on affiche pas avec la condition de surcharge
            DevExpress.XtraEditors.XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, strMessagePP, strTitrePP, MessageBoxButtonsPP, MessageBoxIconPP)
        ElseIf gblnConversionAuto AndAlso gstrTypeConversion = "SE2005" AndAlso blnAfficherMsgBox = False Then
            'si la conversion est automatique
            'si la conversion n'a pas l'autorisation d'afficher le message
            'si le test de surcharge est auorisé, que la conversion soit manuelle ou automatique.

            'Mettre à jours le controle status du niveau supérieur du rapport. cad niveau profils
            If gblnGestionDeProfilsEnCours Then
                ' The icon, not the text, decides the task type: MessageBoxIcon.None marks a
                ' successful task.
                If MessageBoxIconPP = MessageBoxIcon.None Then
                    'la taches ai été traitée avec succèes
                    Dim objTacheTraitee As New clsTachesTraitees(strMessagePP & vbCrLf, "OK")
                    ' The task goes under the last entry of ProfilsTraites, so a profile must be
                    ' added to the report before any message in profile mode; with an empty list
                    ' the index is -1 and the indexer throws.
                    clsDonneesRapportConversionSE.ProfilsTraites(clsDonneesRapportConversionSE.ProfilsTraites.Count - 1).TachesTraitees.Add(objTacheTraitee)
                ElseIf MessageBoxIconPP = MessageBoxIcon.Error OrElse MessageBoxIconPP = MessageBoxIcon.Stop Then
                    Dim objTacheTraitee As New clsTachesTraitees(vbTab & strMessagePP, "ERREUR")
                    clsDonneesRapportConversionSE.ProfilsTraites(clsDonneesRapportConversionSE.ProfilsTraites.Count - 1).TachesTraitees.Add(objTacheTraitee)
                End If
            End If
        ElseIf gstrTypeConversion = "GEE" OrElse _
                (gstrTypeConversion = "SE2005" AndAlso blnAfficherMsgBox) Then
            ' GEE messages reach this branch in automatic mode, and in manual mode when
            ' blnRapportUniquement is True.
            DevExpress.XtraEditors.XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, strMessagePP, strTitrePP, MessageBoxButtonsPP, MessageBoxIconPP)
        End If
    End Sub
    '************************************************************************
    ' Fin - Ajouté v1.1
    ' Fonction d'affichage des message à l'utilisateur en direction de la RC
    '************************************************************************

    Public Sub GeneralAfficherForm(ByRef Form1 As System.Windows.Forms.Form)
        ' Shrinks the form to the working area of the screen holding it, width and height each
        ' limited separately; it never enlarges or moves the form. Example: a 1400x900 form on a
        ' 1280x1024 working area becomes 1280x900.
        Dim intTailleMax As Integer
        Dim intLargeurMax As Integer

        intTailleMax = Windows.Forms.Screen.GetWorkingArea(Form1).Height
        intLargeurMax = Windows.Forms.Screen.GetWorkingArea(Form1).Width

        ' The nested tests cover every combination: whichever dimension is checked first, the
        ' other is still limited afterwards.
        If intLargeurMax < Form1.Width Then
            Form1.Width = intLargeurMax
            If intTailleMax < Form1.Height Then
                Form1.Height = intTailleMax
            End If
        ElseIf intTailleMax < Form1.Height Then
            Form1.Height = intTailleMax
            If intLargeurMax < Form1.Width Then
                Form1.Width = intLargeurMax
            End If
        End If
    End Sub

    ''' <summary>
    ''' Methode de mise à jour de l'ini SE2011 depuis l'ini SE2005
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RepriseConfigXMLEtIni()

        'Deserialisation.
        If ConfigXMLSe.PROFILSCollection.Count = 0 Then
            ' The new configuration is loaded only when it holds no profile yet, so values already
            ' in memory are kept. Then the new AFB and Remises folders are created, administrator
            ' and profile-management settings are copied from the old config, the three new paths
            ' go into the _DEFAULT_ profile or the profile being processed, the object is
            ' serialized and the ini files are updated.
            ConfigXMLSe.Deserialize(Nothing, True)
        End If

        'Creation des repertoires 
        If Not Directory.Exists(gstrRepNouveauAFB) Then
            ' The folders are created before any path is stored, so the configuration never names
            ' a missing AFB or Remises folder; an existing folder is left as is.
            Directory.CreateDirectory(gstrRepNouveauAFB)
        End If
        If Not Directory.Exists(gstrRepNouveauRemises) Then
            Directory.CreateDirectory(gstrRepNouveauRemises)
        End If

        ' Without an old Config.xml only the ini files are updated and the XML configuration is
        ' left unchanged.
        If File.Exists(ConfigXMLSE2005.FichierConfig) Then
            If UCase(TurboDLL.General.DeCrypter(ConfigXMLSE2005.GESTION_DES_PROFILS)) = "NON" Then
                Dim indexDefault As Integer = ConfigXMLSe.RecupIndexProfils("_DEFAULT_")

                ' When no _DEFAULT_ profile exists (index -1), nothing is written, not even the
                ' ini files.
                If Not indexDefault = -1 Then

                    ConfigXMLSe.PARAMETRAGE_PAR_ADMINISTRATEUR = ConfigXMLSE2005.PARAMETRAGE_PAR_ADMINISTRATEUR
                    ConfigXMLSe.GESTION_DES_PROFILS = ConfigXMLSE2005.GESTION_DES_PROFILS
                    ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils("_DEFAULT_")).CHEMINAFB = gstrRepNouveauAFB
                    ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils("_DEFAULT_")).CHEMINDONNEES = gstrRepNouvellesBases
                    ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils("_DEFAULT_")).CHEMINREMISES = gstrRepNouveauRemises
                    ConfigXMLSe.Serialize(Nothing)

                    'Mettre à jour les fichiers ini
                    MajFichierIniSE()

                End If
            Else
                'Récupération du nom du profil en cours de traitement. En cas d'erreur sur le choix de profil. le message d'erreur aurait été remontée.
                If Not gstrProfilEncoursDeTraitement Is Nothing Then
                    ' With profile management but no current profile name, this branch writes
                    ' nothing either; the name must match a profile already present in the new
                    ' configuration.
                    ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils(gstrProfilEncoursDeTraitement)).CHEMINAFB = gstrRepNouveauAFB
                    ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils(gstrProfilEncoursDeTraitement)).CHEMINDONNEES = gstrRepNouvellesBases
                    ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils(gstrProfilEncoursDeTraitement)).CHEMINREMISES = gstrRepNouveauRemises
                    ConfigXMLSe.PARAMETRAGE_PAR_ADMINISTRATEUR = ConfigXMLSE2005.PARAMETRAGE_PAR_ADMINISTRATEUR
                    ConfigXMLSe.GESTION_DES_PROFILS = ConfigXMLSE2005.GESTION_DES_PROFILS
                    ConfigXMLSe.Serialize(Nothing)

                    'Mettre à jour les fichiers ini
                    MajFichierIniSE()
                End If
            End If
        Else
            'MAJ. du fichier Ini
            MajFichierIniSE()
        End If
    End Sub

#End Region

#Region "Classes pour récupération données BDD"

#Region "clsDonneesAAfficherConversion"

    ''' <summary>
    ''' Holds what the GEE conversion form displays: task label, quit-button state, one status image
    ''' per base, two counter texts with the TextEdit controls they belong to, a progress step and
    ''' the cursor. The private constructor and getInstance give a single shared instance, created
    ''' on first access by the module field above; Init resets it for a new run.
    ''' </summary>
    Public Class clsDonneesAAfficherConversionGEE

        Private Shared instance As clsDonneesAAfficherConversionGEE
        '****************************************************************
        ' Propriétés pour valeurs à afficher à l'utilisateur
        '****************************************************************
        Private strTextLblTacheEffectuee As String '< Variable pour l'affichage de la tache en cours à l'utilisateaur
        Private blnEnabledBtnQuitter As Boolean '< Variable pour l'affichage du bouton annuler/quitter à l'utilisateur
        Private imgSOC As System.Drawing.Image '< Variable pour l'affichage de l'image en cours à l'utilisateaur
        Private imgPORT As System.Drawing.Image '< Variable pour l'affichage de l'image en cours à l'utilisateaur
        Private imgVIR As System.Drawing.Image '< Variable pour l'affichage de l'image en cours à l'utilisateaur
        Private imgREL As System.Drawing.Image '< Variable pour l'affichage de l'image en cours à l'utilisateaur
        Private imgPREL As System.Drawing.Image '< Variable pour l'affichage de l'image en cours à l'utilisateaur
        Private imgTRANS As System.Drawing.Image '< Variable pour l'affichage de l'image en cours à l'utilisateaur

        '>>>> Variables d'affichage des informations de compteur d'enregistrements (nombre traité/total enreg.)
        Private strTextTextbox2 As String '< Variable pour l'affichage de la tache en cours à l'utilisateaur
        Private txbTextbox2 As DevExpress.XtraEditors.TextEdit 'Contrôle objet
        Private strTextTextbox1 As String '< Variable pour l'affichage de la tache en cours à l'utilisateaur
        Private txbTextbox1 As DevExpress.XtraEditors.TextEdit 'Contrôle objet

        Private intStepProgress As Integer '< Variable de progression de la barre de tache

        'Ajouté v1.1
        Private curseurForm As Cursor

        Private Sub New()
            Init()
        End Sub


        ''' <summary>
        ''' Returns the same instance on every call, creating it only on the first one.
        ''' </summary>
        Public Shared Function getInstance() As clsDonneesAAfficherConversionGEE
            If IsNothing(instance) Then
                instance = New clsDonneesAAfficherConversionGEE()
            End If
            Return instance
        End Function

        ''' <summary>
        ''' Clears the texts, status images and control references and restores the default cursor;
        ''' the instance itself is kept, so references held by forms stay valid.
        ''' </summary>
        Public Sub Init()
            strTextLblTacheEffectuee = ""
            blnEnabledBtnQuitter = False
            imgSOC = Nothing
            imgPORT = Nothing
            imgVIR = Nothing
            imgREL = Nothing
            imgPREL = Nothing
            imgTRANS = Nothing

            '>>>> Variables d'affichage des informations de compteur d'enregistrements (nombre traité/total enreg.)
            strTextTextbox1 = ""
            txbTextbox1 = Nothing 'Contrôle objet

            '>>>> Variables d'affichage des informations de compteur d'enregistrements (nombre traité/total enreg.)
            strTextTextbox2 = ""
            txbTextbox2 = Nothing 'Contrôle objet

            ' The progress step restarts at 1 on every Init.
            intStepProgress = 1 '< Variable de progression de la barre de tache

            'Ajouté v1.1
            curseurForm = Cursors.Default
        End Sub


        Public Property TextLblTacheEffectuee() As String
            Get
                Return strTextLblTacheEffectuee
            End Get
            Set(ByVal Value As String)
                strTextLblTacheEffectuee = Value
            End Set
        End Property

        Public Property TextTextbox1() As String
            Get
                Return strTextTextbox1
            End Get
            Set(ByVal Value As String)
                strTextTextbox1 = Value
            End Set
        End Property

        Public Property TextTextbox2() As String
            Get
                Return strTextTextbox2
            End Get
            Set(ByVal Value As String)
                strTextTextbox2 = Value
            End Set
        End Property

        Public Property EnabledBtnQuitter() As Boolean
            Get
                Return blnEnabledBtnQuitter
            End Get
            Set(ByVal Value As Boolean)
                blnEnabledBtnQuitter = Value
            End Set
        End Property

        Public Property imgSOCAAfficher() As System.Drawing.Image
            Get
                Return imgSOC
            End Get
            Set(ByVal Value As System.Drawing.Image)
                imgSOC = Value
            End Set
        End Property

        Public Property imgPORTAAfficher() As System.Drawing.Image
            Get
                Return imgPORT
            End Get
            Set(ByVal Value As System.Drawing.Image)
                imgPORT = Value
            End Set
        End Property

        Public Property imgVIRAAfficher() As System.Drawing.Image
            Get
                Return imgVIR
            End Get
            Set(ByVal Value As System.Drawing.Image)
                imgVIR = Value
            End Set
        End Property

        Public Property imgRELAAfficher() As System.Drawing.Image
            Get
                Return imgREL
            End Get
            Set(ByVal Value As System.Drawing.Image)
                imgREL = Value
            End Set
        End Property

        Public Property imgPRELAAfficher() As System.Drawing.Image
            Get
                Return imgPREL
            End Get
            Set(ByVal Value As System.Drawing.Image)
                imgPREL = Value
            End Set
        End Property

        Public Property imgTRANSAAfficher() As System.Drawing.Image
            Get
                Return imgTRANS
            End Get
            Set(ByVal Value As System.Drawing.Image)
                imgTRANS = Value
            End Set
        End Property

        Public Property objTextbox1() As DevExpress.XtraEditors.TextEdit
            Get
                Return txbTextbox1
            End Get
            Set(ByVal Value As DevExpress.XtraEditors.TextEdit)
                txbTextbox1 = Value
            End Set
        End Property

        Public Property objTextbox2() As DevExpress.XtraEditors.TextEdit
            Get
                Return txbTextbox2
            End Get
            Set(ByVal Value As DevExpress.XtraEditors.TextEdit)
                txbTextbox2 = Value
            End Set
        End Property

        Property stepProgress() As Integer
            Get
                Return intStepProgress
            End Get
            Set(ByVal Value As Integer)
                intStepProgress = Value
            End Set
        End Property

        Property curseurFormAAfficher() As System.Windows.Forms.Cursor
            Get
                Return curseurForm
            End Get
            Set(ByVal Value As System.Windows.Forms.Cursor)
                curseurForm = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Same single-instance holder for the SE2005 form, with four more status images and two
    ''' progress counters: one for the current step, reset by Init, and one running through the
    ''' whole conversion with its own maximum.
    ''' </summary>
    Public Class clsDonneesAAfficherConversionSE
        Private Shared instance As clsDonneesAAfficherConversionSE

        '****************************************************************
        ' Propriétés pour valeurs à afficher à l'utilisateur
        '****************************************************************
        Private strTextLblTacheEffectuee As String '< Variable pour l'affichage de la tache en cours à l'utilisateaur
        Private blnEnabledBtnQuitter As Boolean '< Variable pour l'affichage du bouton annuler/quitter à l'utilisateur

        Private imgSOC As System.Drawing.Image '< Variable pour l'affichage de l'image en cours à l'utilisateaur
        Private imgPORT As System.Drawing.Image '< Variable pour l'affichage de l'image en cours à l'utilisateaur
        Private imgVIR As System.Drawing.Image '< Variable pour l'affichage de l'image en cours à l'utilisateaur
        Private imgREL As System.Drawing.Image '< Variable pour l'affichage de l'image en cours à l'utilisateaur
        Private imgPREL As System.Drawing.Image '< Variable pour l'affichage de l'image en cours à l'utilisateaur
        Private imgTRANS As System.Drawing.Image '< Variable pour l'affichage de l'image en cours à l'utilisateaur
        Private imgVIRINT As System.Drawing.Image '< Variable pour l'affichage de l'image en cours à l'utilisateaur
        Private imgRELLCR As System.Drawing.Image '< Variable pour l'affichage de l'image en cours à l'utilisateaur
        Private imgCOFACERATING As System.Drawing.Image '< Variable pour l'affichage de l'image en cours à l'utilisateaur
        Private imgSCT As System.Drawing.Image '< Variable pour l'affichage de l'image en cours à l'utilisateaur

        '>>>> Variables d'affichage des informations de compteur d'enregistrements (nombre traité/total enreg.)
        Private strTextTextbox2 As String '< Variable pour l'affichage de la tache en cours à l'utilisateaur
        Private txbTextbox2 As DevExpress.XtraEditors.TextEdit 'Contrôle objet
        Private strTextTextbox1 As String '< Variable pour l'affichage de la tache en cours à l'utilisateaur
        Private txbTextbox1 As DevExpress.XtraEditors.TextEdit 'Contrôle objet

        Private intStepProgressEnCours As Integer '< Variable de progression de la barre de tache en cours. Elle est vidée fasue à chaque fin de processus.
        Private intStepProgressTotal As Integer '<Variable de progression de la barre de tache totale. Elle est gardée de bout en bout de la conversion.
        ''' <summary>
        ''' The maximum, like the two report flags below, is not reset by Init and keeps its value
        ''' across runs.
        ''' </summary>
        Private intMaximumProgressTotal As Integer = 1
        'Ajouté v1.1
        Private curseurForm As Cursor
        Private blnInitInterface As Boolean = False
        Private blnAfficherbtnRapport As Boolean = False
        Private blnEditerLeRapport As Boolean = False


        Private Sub New()
            Init()
        End Sub


        Public Shared Function getInstance() As clsDonneesAAfficherConversionSE
            If IsNothing(instance) Then
                instance = New clsDonneesAAfficherConversionSE()
            End If
            Return instance
        End Function

        Public Sub Init()
            strTextLblTacheEffectuee = ""
            blnEnabledBtnQuitter = False
            imgSOC = Nothing
            imgPORT = Nothing
            imgVIR = Nothing
            imgREL = Nothing
            imgPREL = Nothing
            imgTRANS = Nothing
            imgVIRINT = Nothing
            imgRELLCR = Nothing
            imgCOFACERATING = Nothing
            imgSCT = Nothing

            '>>>> Variables d'affichage des informations de compteur d'enregistrements (nombre traité/total enreg.)
            strTextTextbox1 = ""
            txbTextbox1 = Nothing 'Contrôle objet

            '>>>> Variables d'affichage des informations de compteur d'enregistrements (nombre traité/total enreg.)
            strTextTextbox2 = ""
            txbTextbox2 = Nothing 'Contrôle objet

            intStepProgressEnCours = 1 '< Variable de progression de la barre de tache
            ' The total counter restarts at -1 while the per-step counter restarts at 1.
            intStepProgressTotal = -1

            'Ajouté v1.1
            curseurForm = Cursors.Default

            blnInitInterface = False
        End Sub


        Public Property TextLblTacheEffectuee() As String
            Get
                Return strTextLblTacheEffectuee
            End Get
            Set(ByVal Value As String)
                strTextLblTacheEffectuee = Value
            End Set
        End Property

        Public Property TextTextbox1() As String
            Get
                Return strTextTextbox1
            End Get
            Set(ByVal Value As String)
                strTextTextbox1 = Value
            End Set
        End Property

        Public Property TextTextbox2() As String
            Get
                Return strTextTextbox2
            End Get
            Set(ByVal Value As String)
                strTextTextbox2 = Value
            End Set
        End Property

        Public Property EnabledBtnQuitter() As Boolean
            Get
                Return blnEnabledBtnQuitter
            End Get
            Set(ByVal Value As Boolean)
                blnEnabledBtnQuitter = Value
            End Set
        End Property

        Public Property imgSOCAAfficher() As System.Drawing.Image
            Get
                Return imgSOC
            End Get
            Set(ByVal Value As System.Drawing.Image)
                imgSOC = Value
            End Set
        End Property

        Public Property imgPORTAAfficher() As System.Drawing.Image
            Get
                Return imgPORT
            End Get
            Set(ByVal Value As System.Drawing.Image)
                imgPORT = Value
            End Set
        End Property

        Public Property imgVIRAAfficher() As System.Drawing.Image
            Get
                Return imgVIR
            End Get
            Set(ByVal Value As System.Drawing.Image)
                imgVIR = Value
            End Set
        End Property

        Public Property imgRELAAfficher() As System.Drawing.Image
            Get
                Return imgREL
            End Get
            Set(ByVal Value As System.Drawing.Image)
                imgREL = Value
            End Set
        End Property

        Public Property imgPRELAAfficher() As System.Drawing.Image
            Get
                Return imgPREL
            End Get
            Set(ByVal Value As System.Drawing.Image)
                imgPREL = Value
            End Set
        End Property

        Public Property imgTRANSAAfficher() As System.Drawing.Image
            Get
                Return imgTRANS
            End Get
            Set(ByVal Value As System.Drawing.Image)
                imgTRANS = Value
            End Set
        End Property

        Public Property imgVIRINTAAfficher() As System.Drawing.Image
            Get
                Return imgVIRINT
            End Get
            Set(ByVal Value As System.Drawing.Image)
                imgVIRINT = Value
            End Set
        End Property

        Public Property imgRELLCRAAfficher() As System.Drawing.Image
            Get
                Return imgRELLCR
            End Get
            Set(ByVal Value As System.Drawing.Image)
                imgRELLCR = Value
            End Set
        End Property

        Public Property imgCOFACERATINGAAfficher() As System.Drawing.Image
            Get
                Return imgCOFACERATING
            End Get
            Set(ByVal Value As System.Drawing.Image)
                imgCOFACERATING = Value
            End Set
        End Property

        Public Property imgSCTAAfficher() As System.Drawing.Image
            Get
                Return imgSCT
            End Get
            Set(ByVal Value As System.Drawing.Image)
                imgSCT = Value
            End Set
        End Property

        Public Property objTextbox1() As DevExpress.XtraEditors.TextEdit
            Get
                Return txbTextbox1
            End Get
            Set(ByVal Value As DevExpress.XtraEditors.TextEdit)
                txbTextbox1 = Value
            End Set
        End Property

        Public Property objTextbox2() As DevExpress.XtraEditors.TextEdit
            Get
                Return txbTextbox2
            End Get
            Set(ByVal Value As DevExpress.XtraEditors.TextEdit)
                txbTextbox2 = Value
            End Set
        End Property

        Public Property stepProgressEnCours() As Integer
            Get
                Return intStepProgressEnCours
            End Get
            Set(ByVal Value As Integer)
                intStepProgressEnCours = Value
            End Set
        End Property

        Public Property stepProgressTotal() As Integer
            Get
                Return intStepProgressTotal
            End Get
            Set(ByVal Value As Integer)
                intStepProgressTotal = Value
            End Set
        End Property

        Public Property maxProgressTotal() As Integer
            Get
                Return intMaximumProgressTotal
            End Get
            Set(ByVal Value As Integer)
                intMaximumProgressTotal = Value
            End Set
        End Property

        Public Property curseurFormAAfficher() As System.Windows.Forms.Cursor
            Get
                Return curseurForm
            End Get
            Set(ByVal Value As System.Windows.Forms.Cursor)
                curseurForm = Value
            End Set
        End Property

        Public Property InitInterface() As Boolean
            Get
                Return blnInitInterface
            End Get
            Set(ByVal Value As Boolean)
                blnInitInterface = Value
            End Set
        End Property
        Public Property AfficherbtnRapport() As Boolean
            Get
                Return blnAfficherbtnRapport
            End Get
            Set(ByVal Value As Boolean)
                blnAfficherbtnRapport = Value
            End Set
        End Property
        Public Property EditerLeRapport() As Boolean
            Get
                Return blnEditerLeRapport
            End Get
            Set(ByVal Value As Boolean)
                blnEditerLeRapport = Value
            End Set
        End Property
    End Class

#End Region

#Region "Bases De Données SE2005 vers SEv2"

#Region "Bases inititales"
    'Enumération bases initiales

    Public Class clsBasesInitialesSE

        ''' <summary>
        ''' One source base: NomBase is the file name without extension, used for the presence test,
        ''' deletion and renaming; BasePresente is rewritten from File.Exists by each
        ''' TestLancementConvSE call.
        ''' </summary>
        Private strNomBase As String = ""
        Private blnBasePresente As Boolean = False

        Public Sub New(ByVal strNomBasePP As String, ByVal blnBasePresentePP As Boolean)
            strNomBase = strNomBasePP
            blnBasePresente = blnBasePresentePP
        End Sub

        Public Property NomBase() As String
            Get
                Return strNomBase
            End Get
            Set(ByVal Value As String)
                strNomBase = Value
            End Set
        End Property

        Public Property BasePresente() As Boolean
            Get
                Return blnBasePresente
            End Get
            Set(ByVal Value As Boolean)
                blnBasePresente = Value
            End Set
        End Property
    End Class
#End Region

#Region "Bases Cibles"
    'Enumération bases Cibles
    Public Class clsBasesCiblesSE

        ''' <summary>
        ''' One target base name without extension; the same name addresses the blank copy, the
        ''' converted file and the existence tests.
        ''' </summary>
        Private strNomBase As String = ""

        Public Sub New(ByVal strNomBasePP As String)
            strNomBase = strNomBasePP
        End Sub

        Public Property NomBase() As String
            Get
                Return strNomBase
            End Get
            Set(ByVal Value As String)
                strNomBase = Value
            End Set
        End Property

    End Class

    Public Class clsListeBasesCiblesSE
        ''' <summary>
        ''' The named Friend fields give direct access to each target while the list supplies
        ''' iteration order; both hold the same objects, so a change through a field shows in the
        ''' list. Init adds to the list, so calling it again would add all fifteen entries a second
        ''' time.
        ''' </summary>
        Private ListBasesCibles As New List(Of clsBasesCiblesSE)

        Friend BaseSocieteCible As New clsBasesCiblesSE("SE_SOCW")
        Friend BaseTransmissionCible As New clsBasesCiblesSE("SE_ETEW")
        Friend BasePortefeuilleCible As New clsBasesCiblesSE("SE_PtfW")
        Friend BasePrelevementCible As New clsBasesCiblesSE("SE_PREW")
        Friend BaseReleveCible As New clsBasesCiblesSE("SE_RELW")
        Friend BaseVirementCible As New clsBasesCiblesSE("SE_VIRW")
        Friend BaseReleveLCRCible As New clsBasesCiblesSE("SE_RELLCRW")
        Friend BaseVirInternationalCible As New clsBasesCiblesSE("SE_VIRINTW")
        Friend BaseTurboRatingCible As New clsBasesCiblesSE("SE_cofacerating")
        Friend BaseSCTCible As New clsBasesCiblesSE("SE_SEPA_CT")
        Friend BaseConnexionCible As New clsBasesCiblesSE("SE_CONNEXION")
        Friend BaseSemaphoreCible As New clsBasesCiblesSE("SE_semaphore")
        Friend BasePaysDeviseCible As New clsBasesCiblesSE("SE_PaysDevise")
        Friend BaseLogCible As New clsBasesCiblesSE("SE_LOGW")
        Friend BaseSDDCible As New clsBasesCiblesSE("SE_SEPA_DD")

        Public Sub New()
            Init()
        End Sub

        ''' <summary>
        ''' The order of the adds is the order in which the delete, rename and existence loops visit
        ''' the targets.
        ''' </summary>
        Public Sub Init()
            BasesCibles.Add(BaseSocieteCible)
            BasesCibles.Add(BaseTransmissionCible)
            BasesCibles.Add(BasePortefeuilleCible)
            BasesCibles.Add(BasePrelevementCible)
            BasesCibles.Add(BaseReleveCible)
            BasesCibles.Add(BaseVirementCible)
            BasesCibles.Add(BaseReleveLCRCible)
            BasesCibles.Add(BaseVirInternationalCible)
            BasesCibles.Add(BaseTurboRatingCible)
            BasesCibles.Add(BaseSCTCible)
            BasesCibles.Add(BaseConnexionCible)
            BasesCibles.Add(BaseSemaphoreCible)
            BasesCibles.Add(BasePaysDeviseCible)
            BasesCibles.Add(BaseLogCible)
            BasesCibles.Add(BaseSDDCible)
        End Sub


        ''' <summary>
        ''' The list itself is returned, so callers can change its contents even though the property
        ''' is read-only.
        ''' </summary>
        Public ReadOnly Property BasesCibles() As List(Of clsBasesCiblesSE)
            Get
                Return ListBasesCibles
            End Get
        End Property

    End Class

#End Region

#Region "Bases de Données inititales"

    Public Class clsListeBasesInitialesSE
        ''' <summary>
        ''' Same structure for the eleven sources, all starting as absent; the opening functions
        ''' reach them through the named fields, while the list drives the presence, delete and
        ''' rename loops.
        ''' </summary>
        Private ListBasesIntiales As New List(Of clsBasesInitialesSE)

        Friend BaseSocieteInitiale As New clsBasesInitialesSE("BPSOCW", False)
        Friend BaseTransmissionInitiale As New clsBasesInitialesSE("BP_ETEW", False)
        Friend BasePortefeuilleInitiale As New clsBasesInitialesSE("BPPTFW", False)
        Friend BasePrelevementInitiale As New clsBasesInitialesSE("BPPREW", False)
        Friend BaseReleveInitiale As New clsBasesInitialesSE("BPRELW", False)
        Friend BaseVirementInitiale As New clsBasesInitialesSE("BPVIRW", False)
        Friend BaseReleveLCRInitiale As New clsBasesInitialesSE("BPRELLCRW", False)
        Friend BaseVirEuropeenInitiale As New clsBasesInitialesSE("BPVIREURW", False)
        Friend BaseVirInternationalInitiale As New clsBasesInitialesSE("BPVIRINTW", False)
        Friend BaseTurboRatingInitiale As New clsBasesInitialesSE("COFACERATING", False)
        Friend BaseSCTInitiale As New clsBasesInitialesSE("SEPA_CT", False)

        Public Sub New()
            Init()
        End Sub

        Public Sub Init()
            ListBasesIntiales.Add(BaseSocieteInitiale)
            ListBasesIntiales.Add(BaseTransmissionInitiale)
            ListBasesIntiales.Add(BasePortefeuilleInitiale)
            ListBasesIntiales.Add(BasePrelevementInitiale)
            ListBasesIntiales.Add(BaseReleveInitiale)
            ListBasesIntiales.Add(BaseVirementInitiale)
            ListBasesIntiales.Add(BaseReleveLCRInitiale)
            ListBasesIntiales.Add(BaseVirEuropeenInitiale)
            ListBasesIntiales.Add(BaseVirInternationalInitiale)
            ListBasesIntiales.Add(BaseTurboRatingInitiale)
            ListBasesIntiales.Add(BaseSCTInitiale)
        End Sub

        Public ReadOnly Property BasesIntiales() As List(Of clsBasesInitialesSE)
            Get
                Return ListBasesIntiales
            End Get
        End Property
    End Class

#End Region

#Region "BaseseDeDonnéesSE"
    Public Class clsBasesDeDonneesSE
        ''' <summary>
        ''' Bundles the two lists; each instance builds its own, and the module shares one through
        ''' objBasesDeDonneesSE.
        ''' </summary>
        Private ListBasesInitiales As New clsListeBasesInitialesSE
        Private ListBasesCibles As New clsListeBasesCiblesSE

        Public Sub New()

        End Sub

        Public ReadOnly Property BasesInitiales() As clsListeBasesInitialesSE
            Get
                Return ListBasesInitiales
            End Get
        End Property


        Public ReadOnly Property BasesCibles() As clsListeBasesCiblesSE
            Get
                Return ListBasesCibles
            End Get
        End Property
    End Class


#End Region

#End Region

#Region "Rapports de données traitées"
    ''' <summary>
    ''' Report singleton: processed profiles, each holding its tasks, plus three counters and a
    ''' status image. Init resets the counters and image but keeps ProfilsTraites, so profiles
    ''' accumulate across runs unless the list is replaced through its setter.
    ''' </summary>
    Public Class clsDonneesRapport
        Private Shared instance As clsDonneesRapport
        '****************************************************************
        ' Propriétés pour valeurs à afficher à l'utilisateur
        '****************************************************************
        Private imgStatus As System.Drawing.Image '< Variable pour l'affichage de l'image en cours à l'utilisateaur
        Private intTextLblNbBDDTraitees As Integer = 0 '< Variable pour le décompte des BDD traitées
        Private intTextLblNbSansErreurs As Integer = 0 '< Variable pour le décompte des BDD traitées sans erreur
        Private intTextLblNbAvecErreurs As Integer = 0 '< Variable pour le décompte des BDD traitées avec au moins une erreur
        Private listProfilsTraites As New List(Of clsProfilsTraites)


        Private Sub New()
            Init()

        End Sub


        Public Shared Function getInstance() As clsDonneesRapport
            If IsNothing(instance) Then
                instance = New clsDonneesRapport()
            End If
            Return instance
        End Function

        ''' <summary>
        ''' Runs once from the private constructor; called again it zeroes the counters without
        ''' touching the profile list.
        ''' </summary>
        Public Sub Init()
            imgStatus = Nothing
            intTextLblNbBDDTraitees = 0
            intTextLblNbSansErreurs = 0
            intTextLblNbAvecErreurs = 0
        End Sub

        Property LblNbBDDTraitees() As Integer
            Get
                Return intTextLblNbBDDTraitees
            End Get
            Set(ByVal Value As Integer)
                intTextLblNbBDDTraitees = Value
            End Set
        End Property

        Property LblNbSansErreurs() As Integer
            Get
                Return intTextLblNbSansErreurs
            End Get
            Set(ByVal Value As Integer)
                intTextLblNbSansErreurs = Value
            End Set
        End Property

        Property LblNbAvecErreurs() As Integer
            Get
                Return intTextLblNbAvecErreurs
            End Get
            Set(ByVal Value As Integer)
                intTextLblNbAvecErreurs = Value
            End Set
        End Property

        Public Property Status() As System.Drawing.Image
            Get
                Return imgStatus
            End Get
            Set(ByVal Value As System.Drawing.Image)
                imgStatus = Value
            End Set
        End Property

        ''' <summary>
        ''' AvertissementUtilisateur always appends to the last element of this list in automatic
        ''' profile mode.
        ''' </summary>
        Public Property ProfilsTraites() As List(Of clsProfilsTraites)
            Get
                Return listProfilsTraites
            End Get
            Set(ByVal Value As List(Of clsProfilsTraites))
                listProfilsTraites = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One report entry per profile, with its name, data path, status image and task list;
    ''' AvertissementUtilisateur adds tasks to the most recent one.
    ''' </summary>
    Public Class clsProfilsTraites
        Private strNomProfil As String = ""
        Private strCheminBDD As String = ""
        Private imgStatus As System.Drawing.Image
        Private listTachesTraitees As New List(Of clsTachesTraitees)

        Public Sub New(Optional ByVal strNomProfilPP As String = Nothing, Optional ByVal strCheminBDDPP As String = Nothing)
            strNomProfil = strNomProfilPP
            strCheminBDD = strCheminBDDPP
        End Sub

        Public Property NomProfil() As String
            Get
                Return strNomProfil
            End Get
            Set(ByVal Value As String)
                strNomProfil = Value
            End Set
        End Property

        Public Property CheminBDD() As String
            Get
                Return strCheminBDD
            End Get
            Set(ByVal Value As String)
                strCheminBDD = Value
            End Set
        End Property

        Public Property Status() As System.Drawing.Image
            Get
                Return imgStatus
            End Get
            Set(ByVal Value As System.Drawing.Image)
                imgStatus = Value
            End Set
        End Property

        Public Property TachesTraitees() As List(Of clsTachesTraitees)
            Get
                Return listTachesTraitees
            End Get
            Set(ByVal Value As List(Of clsTachesTraitees))
                listTachesTraitees = Value
            End Set
        End Property
    End Class

    Public Class clsTachesTraitees

        ''' <summary>
        ''' One report line: the message text and a type, which AvertissementUtilisateur sets to OK
        ''' or ERREUR.
        ''' </summary>
        Private strMessage As String = ""
        Private strType As String = ""

        Public Sub New(Optional ByVal strMessagePP As String = Nothing, Optional ByVal strTypePP As String = Nothing)
            strMessage = strMessagePP
            strType = strTypePP
        End Sub

        Public Property Message() As String
            Get
                Return strMessage
            End Get
            Set(ByVal Value As String)
                strMessage = Value
            End Set
        End Property

        Public Property Type() As String
            Get
                Return strType
            End Get
            Set(ByVal Value As String)
                strType = Value
            End Set
        End Property
    End Class

#End Region

#Region "Class répertoires de données / remise / afb"


    ''' <summary>
    ''' Managed view of the structure WNetGetUniversalName writes at info level 2; the three string
    ''' pointers are read in declaration order by Marshal.PtrToStructure in GetUNCPath, so the field
    ''' order must not change.
    ''' </summary>
    <Serializable()> _
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)> _
    Public Class MyUNC
        ''' <summary>
        ''' The universal name is the only field GetUNCPath returns.
        ''' </summary>
        <MarshalAs(UnmanagedType.LPStr)> Public UniversalName As String
        <MarshalAs(UnmanagedType.LPStr)> Public ConnectionName As String
        <MarshalAs(UnmanagedType.LPStr)> Public RemainingPath As String
    End Class

    ''' <summary>
    ''' Asks the Windows network provider once, in the constructor, for the universal name of a path
    ''' and keeps the return code: 0 means the path resolved through a network connection, any other
    ''' code counts as local. The result structure is written into an unmanaged buffer that
    ''' GetUNCPath reads back.
    ''' </summary>
    Public Class DetectUNC

        Private _strDrive As String = ""
        Private _buffersize As Integer = 2000
        ''' <summary>
        ''' Allocated when the instance is created, with the size passed to every lookup call.
        ''' </summary>
        Private _buffer As IntPtr = Runtime.InteropServices.Marshal.AllocHGlobal(_buffersize)
        Private _iReturn As Integer

        <DllImport("mpr.dll", EntryPoint:="WNetGetUniversalName")> _
        Private Shared Function WNetGetUniversalName(ByVal lpLocalPath As String, _
        <MarshalAs(UnmanagedType.U4)> ByVal dwInfoLevel As Integer, ByVal lpBuffer As IntPtr, <MarshalAs(UnmanagedType.U4)> ByRef lpBufferSize As Integer) As Integer
        End Function

        Public Sub New(ByVal strChemin As String)
            _iReturn = WNetGetUniversalName(_strDrive, 2, _buffer, _buffersize)
            _strDrive = strChemin
            ' Only this call's return code is kept, and both GetUNCPath and IsLocal test it.
            _iReturn = WNetGetUniversalName(_strDrive, 2, _buffer, _buffersize)
        End Sub

        ''' <summary>
        ''' Returns the universal name read from the buffer after a successful lookup, otherwise the
        ''' path exactly as it was given, e.g. a drive mapped to a share comes back in
        ''' \\server\share form.
        ''' </summary>
        Public Function GetUNCPath() As String
            If _iReturn = 0 Then
                Dim objUNC As New MyUNC
                Runtime.InteropServices.Marshal.PtrToStructure(_buffer, objUNC)
                Return objUNC.UniversalName.ToString
            Else
                Return _strDrive
            End If
        End Function

        ''' <summary>
        ''' True for any nonzero return code, so a path that simply failed the lookup is also
        ''' treated as local.
        ''' </summary>
        Public ReadOnly Property IsLocal() As Boolean
            Get
                If _iReturn = 0 Then
                    Return False
                Else
                    Return True
                End If
            End Get
        End Property

    End Class

#End Region

#End Region

End Module
