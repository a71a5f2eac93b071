Imports System.IO
Imports System.Linq
Imports System.Security.Cryptography
Imports System.Text
Imports System.Text.RegularExpressions
Imports TurboDLL.GestionDesFichiersIni
Imports TurboDLL.GestionFichierXML

''' <summary>
''' The start of TurboImport.exe and the globals that the forms, the importers and the exporters
''' share. Three starts:
''' - no argument (the suite's menu Utilitaires > Importations et exportations): the profile
'''   login when Config.XML manages profiles, then FormAccueil (Import or Export), then FormImport
'''   or FormExport;
''' - "2 &lt;parameters&gt;" (files dropped on a grid of the suite) and "3 &lt;parameters&gt;" (the
'''   statement export): the parameters are the /profil+"x" /module+"x" /noeud+"x" ... line that
'''   the suite encrypts with TripleDES and writes in Base64 (DataGrid1.TripleDesEncrypt);
''' - the scheduled task: /import|/export [/profil=] /societe= /file= [/inserer_remises]
'''   [/type_export=] [/inclure_histo] [/fichier_rapport=] [/afficher_rapport].
''' </summary>
Public Module Main

#Region "Fenêtres et profil"

    Public frmImport As FormImport
    Public frmExport As FormExport

    ''' <summary>The profile in use (Config.XML PROFILS), Nothing until a login or analyseConfigXML.</summary>
    Public gProfil As PROFILS
    ''' <summary>The name of the profile in use.</summary>
    Public gstrProfil As String = String.Empty
    ''' <summary>"Import" or "Export", as chosen in FormAccueil.</summary>
    Public gstrModuleSelec As String = "Import"
    ''' <summary>The settings of the suite (bpeuro.ini beside the programs).</summary>
    Public GBPEuroIni As New GestionFichierIni(gstrPathBPEuroIni)
    ''' <summary>The command line of the program.</summary>
    Public Arguments As String() = New String() {}
    ''' <summary>Set by the automatic export of the ACCDB bases (FormDemandeMotDePasse asks then for an administrator).</summary>
    Public blnExportACCDB As Boolean = False
    ''' <summary>Shows the technical columns (ECR_NUM) and writes log\logImport.txt.</summary>
    Public gDebug As Boolean = False
    ''' <summary>True when the worker of the wait window has ended.</summary>
    Public blnFini As Boolean = False

    ''' <summary>The folder of the blank import files (Fichier_Import_&lt;type&gt;_Vierge.csv).</summary>
    Public CHEMIN_FICHIERS_VIERGES As String = Path.Combine(Application.StartupPath, "Fichiers vierges")
    ''' <summary>The blank file of the kind chosen (General.sub_Retourne_Fichier_Vierge).</summary>
    Public gstrFichierVierge As String = String.Empty

#End Region

#Region "Logos"

    Public IconeSuiteEntreprise As Icon = Nothing
    Public LogoSuiteEntreprise As Image = Nothing
    Public LogoBandeau As Image = Nothing
    Public LogoTurbo As Image = Nothing
    Public gintLogoPackage As Integer = 0

#End Region

#Region "Rapport"

    ''' <summary>The report of the last import or export, shown by FormRapportImportation.</summary>
    Public gstrCheminRapportImportation As String = Path.Combine(Application.StartupPath, "log", "RapportImportation.txt")
    ''' <summary>Shows the report when the import ends.</summary>
    Public gblnAfficherRapport As Boolean = True
    Public gRapport As New List(Of EntreeRapport)
    Public gRecapitulatif As New List(Of clsRecapRapport)
    Public gIntNumeroEnregistrementRapport As Integer = 0
    Public gIsEntreeRapportCorrecte As Boolean = True
    Public gstrMessageRapport As String = String.Empty
    Public gstrInformationRapport As String = String.Empty
    ''' <summary>The steps of progress, in percent, reported to the wait window (each once).</summary>
    Public gListeDizaines As New List(Of Integer)(New Integer() {10, 20, 30, 40, 50, 60, 70, 80, 90, 100})
    Public gListeDizainesDejaInscritesEnProgression As New List(Of Integer)

#End Region

#Region "Importation"

    ''' <summary>The scheduled task's import (/import).</summary>
    Public gblnImportAuto As Boolean = False
    ''' <summary>The import of a file dropped on a grid of the suite (start "2"), which asks nothing.</summary>
    Public blnAuto As Boolean = False
    Public gintOngletImport As Integer = 0
    Public gstrRBImport As String = String.Empty
    Public gstrModuleImp As String = String.Empty
    Public gstrNomBaseImp As String = String.Empty
    Public gstrCheminDonneesImp As String = String.Empty
    Public gstrNumSocImp As String = "-1"
    Public gstrNomSocieteImport As String = String.Empty
    Public gstrNomGroupeImport As String = String.Empty
    Public gstrCheminFichierImp As String = String.Empty
    Public gstrNomFichierSource As String = String.Empty
    Public gstrExtFichierSource As String = String.Empty
    Public gstrCheminCompletFichierImport As String = String.Empty
    Public gstrCheminFichierLogImp As String = Path.Combine(Application.StartupPath, "log")
    Public gstrNomFichierLogImp As String = "RapportDeConversion.txt"
    Public gstrDevise As String = String.Empty
    Public gNVCComptesImport As New Specialized.NameValueCollection
    Public gDictionaryDobAgenceConnus As New Dictionary(Of String, String)
    Public gDataTableAgence As DataTable = Nothing
    Public gListeMandatsAvecId As New Dictionary(Of String, Integer)
    Public gSCTdateExecution As Date
    Public gblnPresenceVbCrLf As Boolean = False
    Public gintIndiceDomVide As Integer = 0
    Public gIntNbComptesEmetteursImportes As Integer = 0
    Public index_reference_mandat As Integer = -1
    Public gstrReferenceMandatEnCours As String = String.Empty

    ' The layout of the file and of the tables of the kind imported (Import.Renseigne_Var_Globales).
    Public gstrChampsFichier As String()
    Public gstrChampsFichierRem As String()
    Public gstrChampsBase As String()
    Public gstrChampsBaseRem As String()
    Public gstrNomTableCoord As String = String.Empty
    Public gstrNomTableDom As String = String.Empty
    Public gstrNomTableRep As String = String.Empty
    Public gstrNomTableRem As String = String.Empty
    Public gstrNomTableSoc As String = String.Empty
    Public gstrNomTableBqe As String = String.Empty
    Public gstrNomTableBIC As String = String.Empty
    Public gstrChampId As String = String.Empty
    Public gstrChampIdDom As String = String.Empty
    Public gstrChampIdBqe As String = String.Empty
    Public gstrChampNumRem As String = String.Empty
    Public gintPositionChampRIBIBAN As Integer = -1
    Public gintNbreChampsFichierTotal As Integer = -1
    Public gintNbreChampsFichierCoord As Integer = -1
    Public gintNbreChampsFichierDom As Integer = -1
    Public gintNbreChampsFichierRep As Integer = -1
    Public gintNbreChampsFichierRem As Integer = -1
    Public gintNbreChampsFichierBqe As Integer = -1
    Public gintNbreChampsBaseTotal As Integer = -1
    Public gintNbreChampsBaseCoord As Integer = -1
    Public gintNbreChampsBaseDom As Integer = -1
    Public gintNbreChampsBaseRep As Integer = -1
    Public gintNbreChampsBaseRem As Integer = -1
    Public gintNbreChampsBaseBqe As Integer = -1
    Public gintIndiceChampsFichierCoord As Integer = -1
    Public gintIndiceChampsFichierDom As Integer = -1
    Public gintIndiceChampsFichierRep As Integer = -1
    Public gintIndiceChampsFichierRem As Integer = -1
    Public gintIndiceChampsFichierBqe As Integer = -1
    Public gintIndiceChampsFichierAuto As Integer = -1
    Public gintIndiceChampsBaseCoord As Integer = -1
    Public gintIndiceChampsBaseDom As Integer = -1
    Public gintIndiceChampsBaseRep As Integer = -1
    Public gintIndiceChampsBaseRem As Integer = -1
    Public gintIndiceChampsBaseBqe As Integer = -1
    Public gintIndiceChampsBaseAuto As Integer = -1

#End Region

#Region "Exportation"

    Public gblnExportAuto As Boolean = False
    Public gstrModuleExp As String = String.Empty
    Public gstrNomBaseExp As String = String.Empty
    Public gstrNomBaseBIC As String = String.Empty
    Public gstrCheminDonneesExp As String = String.Empty
    Public gstrRepertoireCibleDonneesExportee As String = String.Empty
    Public gstrCheminFichierCible As String = String.Empty
    Public gstrNomFichierExp As String = String.Empty
    Public gstrCheminFichierLogExp As String = Path.Combine(Application.StartupPath, "log")
    Public gstrNomFichierLogExp As String = "RapportExportation.txt"
    Public gstrNumSocExp As String = "-1"
    Public gstrRSocialeSocExp As String = String.Empty
    Public gstrCodeDomExp As String = String.Empty
    Public gstrNomDomExp As String = String.Empty
    Public gblnInclureHistoDansExport As Boolean = False
    Public gsRequeteSQLExp As String = String.Empty
    Public gstrNomTableExp As String = String.Empty
    Public gstrNomChampAutoExp As String = String.Empty
    Public gstrNomChampRIBExp As String = String.Empty
    Public gstrDataSoc As DataTable = Nothing
    Public gdtDateMinExp As Date
    Public gdtDateMaxExp As Date
    Public gBlnEcrPrev As Boolean = False
    Public gstrTypeDate As String = "ECR_DATEOPE"
    Public gintNumRelExp As Integer = -1
    Public gintNumsRelExp As Integer() = New Integer() {}
    Public gListeDosCode As New List(Of Integer)
    Public gListeComptes As New List(Of String)
    Public gDateDebutReleve As Date
    Public gDateFinReleves As Date
    Public gblnPrevisionnelReleves As Boolean = False
    Public gListeMandatDemats As New List(Of MandatsDemats)
    Friend objListeExportBDD As New Export.clsListeExportBDD

    ''' <summary>The layouts of the statements export.</summary>
    Public Enum gEnumFormatReleves
        RELEVE
        CFONB120
    End Enum
    Public gFormatReleves As gEnumFormatReleves = gEnumFormatReleves.RELEVE

#End Region

#Region "Démarrage"

    Public Sub Main(ByVal CmdArgs() As String)
        Arguments = CmdArgs
        Application.EnableVisualStyles()
        gestionLogo()
        Directory.CreateDirectory(Path.GetDirectoryName(gstrCheminRapportImportation))

        If CmdArgs.Length >= 2 AndAlso (CmdArgs(0) = "2" OrElse CmdArgs(0) = "3") Then
            LancementDepuisLaSuite(CmdArgs(0), LireParametresSuite(CmdArgs(1)))
        ElseIf General.isArgumentPresentDansLigneDeCommande(CmdArgs, "import") OrElse General.isArgumentPresentDansLigneDeCommande(CmdArgs, "export") Then
            LancementEnLigneDeCommande(CmdArgs)
        Else
            LancementInteractif()
        End If
    End Sub

    ''' <summary>
    ''' The menu of the suite: the login when Config.XML manages profiles, then the choice of
    ''' FormAccueil, then the import or export window.
    ''' </summary>
    Private Sub LancementInteractif()
        If Not OuvrirProfil(String.Empty, General.enumTypeBatch.None) Then Exit Sub

        Dim frmAccueil As New FormAccueil()
        If frmAccueil.ShowDialog() <> DialogResult.OK Then Exit Sub

        If gstrModuleSelec = "Export" Then
            frmExport = New FormExport()
            frmExport.ShowDialog()
        Else
            frmImport = New FormImport()
            frmImport.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Starts from the suite: "2" imports the file whose path the suite wrote in
    ''' log\fileToImport (one file dropped on a grid), "3" opens the statement export.
    ''' </summary>
    Private Sub LancementDepuisLaSuite(ByVal strMode As String, ByVal parametres As Dictionary(Of String, String))
        Dim strProfil As String = String.Empty
        parametres.TryGetValue("profil", strProfil)
        If Not ChargerProfil(strProfil) Then Exit Sub

        If strMode = "2" Then
            Dim strFichier As String = File.ReadAllLines(Path.Combine(Application.StartupPath, "log", "fileToImport"))(0).Trim
            Dim strSociete As String = "-1"
            parametres.TryGetValue("intSociete", strSociete)
            If parametres.ContainsKey("nomgroupe") Then gstrNomGroupeImport = parametres("nomgroupe")

            gstrModuleSelec = "Import"
            frmImport = New FormImport()
            AddHandler frmImport.Shown, Sub()
                                            ' The file picks the tab and the kind (txtFichierImport_EditValueChanged).
                                            frmImport.txtFichierImport.Text = strFichier
                                            frmImport.cboSocieteImport.EditValue = CInt(strSociete)
                                            frmImport.BtnImport.PerformClick()
                                            frmImport.Close()
                                        End Sub
            frmImport.ShowDialog()
        Else
            gstrModuleSelec = "Export"
            frmExport = New FormExport()
            AddHandler frmExport.Shown, Sub()
                                            ' The suite wrote the company and the account in bpeuro.ini [IMPEXP].
                                            frmExport.XtraTabControl1.SelectedTabPage = frmExport.Relevés
                                            frmExport.sbInterfaceExportReleve.PerformClick()
                                            frmExport.Close()
                                        End Sub
            frmExport.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' The scheduled task: imports the file (its kind is read from its header) or exports the
    ''' kind /type_export= of the company /societe= to the file, then writes the report in
    ''' /fichier_rapport= and shows it with /afficher_rapport.
    ''' </summary>
    Private Sub LancementEnLigneDeCommande(ByVal CmdArgs() As String)
        Dim blnImport As Boolean = General.isArgumentPresentDansLigneDeCommande(CmdArgs, "import")
        Dim strProfil As String = String.Empty
        Dim strSociete As String = String.Empty
        Dim strFichier As String = String.Empty
        Dim strRapport As String = String.Empty
        Dim strTypeExport As String = String.Empty

        If Not General.getArgumentLigneDeCommande(CmdArgs, "profil", strProfil) Then strProfil = String.Empty
        If Not General.getArgumentLigneDeCommande(CmdArgs, "societe", strSociete) OrElse
           Not General.getArgumentLigneDeCommande(CmdArgs, "file", strFichier) Then
            General.wLog("Ligne de commande incomplète : /societe= et /file= sont attendus")
            Exit Sub
        End If
        strSociete = strSociete.Trim(""""c)
        strFichier = strFichier.Trim(""""c)
        If General.getArgumentLigneDeCommande(CmdArgs, "fichier_rapport", strRapport) Then gstrCheminRapportImportation = strRapport.Trim(""""c)
        gblnAfficherRapport = General.isArgumentPresentDansLigneDeCommande(CmdArgs, "afficher_rapport")

        If Not OuvrirProfil(strProfil, If(blnImport, General.enumTypeBatch.Import, General.enumTypeBatch.Export)) Then Exit Sub

        Dim intSocCode As Integer = CodeSociete(strSociete)
        If intSocCode = -1 Then
            General.wLog("La société " & strSociete & " est introuvable")
            Exit Sub
        End If

        If blnImport Then
            gstrModuleSelec = "Import"
            gblnImportAuto = True
            Dim parametres As New FormImport.clsParametresImportationDossier
            With parametres
                ' The folder import of the wait window, limited to this one file.
                .strCheminDossierImport = Path.GetDirectoryName(strFichier)
                .extensionFichier = Path.GetFileName(strFichier)
                .isRechercheRecursive = False
                .blnInsererRemises = General.isArgumentPresentDansLigneDeCommande(CmdArgs, "inserer_remises")
                .lstTypesImportDossier = New List(Of FormImport.EnumTypeImportFichier)([Enum].GetValues(GetType(FormImport.EnumTypeImportFichier)).Cast(Of FormImport.EnumTypeImportFichier))
                .strCheminBDD = TurboDLL.BaseDeDonnees.gstrCheminDonnees
                .intSocCode = intSocCode
            End With
            General.viderFichierRapport()
            Dim frmAttente As New FormAttenteUtilisateur(gstrModuleSelec, Nothing, parametres, "Importation en cours ...")
            frmAttente.ActiverImportation()
        Else
            gstrModuleSelec = "Export"
            gblnExportAuto = True
            General.getArgumentLigneDeCommande(CmdArgs, "type_export", strTypeExport)
            If Not RenseignerTypeExport(strTypeExport.Trim(""""c)) Then
                General.wLog("Type d'export inconnu : " & strTypeExport)
                Exit Sub
            End If
            gstrNumSocExp = CStr(intSocCode)
            gstrCheminDonneesExp = TurboDLL.BaseDeDonnees.gstrCheminDonnees
            gstrCheminFichierCible = Path.GetDirectoryName(strFichier)
            gstrNomFichierExp = Path.GetFileName(strFichier)
            gblnInclureHistoDansExport = General.isArgumentPresentDansLigneDeCommande(CmdArgs, "inclure_histo")
            Dim frmAttente As New FormAttenteUtilisateur(gstrModuleSelec, Nothing, Nothing, "Exportation en cours ...")
            Export.Exporte(frmAttente, Nothing)
        End If

        If gblnAfficherRapport AndAlso File.Exists(gstrCheminRapportImportation) AndAlso New FileInfo(gstrCheminRapportImportation).Length > 0 Then
            Using frmRapport As New FormRapportImportation("")
                frmRapport.ShowDialog()
            End Using
        End If
    End Sub

    ''' <summary>
    ''' The kinds of the scheduled export, as the suite names them
    ''' (FormGestionTachesPlanifiees.EnumTypeExport), and the module and base of each.
    ''' </summary>
    Private Function RenseignerTypeExport(ByVal strTypeExport As String) As Boolean
        Select Case strTypeExport.ToLower
            Case "portefeuille" : gstrModuleExp = "Effets" : gstrNomBaseExp = "SE_PtfW.accdb"
            Case "clients" : gstrModuleExp = "Clients" : gstrNomBaseExp = "SE_PtfW.accdb"
            Case "vir" : gstrModuleExp = "Virements" : gstrNomBaseExp = "SE_VIRW.accdb"
            Case "benef" : gstrModuleExp = "Bénéficiaires" : gstrNomBaseExp = "SE_VIRW.accdb"
            Case "virsct" : gstrModuleExp = "Virements SEPA" : gstrNomBaseExp = "SE_SEPA_CT.accdb"
            Case "benefsct" : gstrModuleExp = "bénéficiaires SEPA" : gstrNomBaseExp = "SE_SEPA_CT.accdb"
            Case "virint" : gstrModuleExp = "Virements Internationaux" : gstrNomBaseExp = "SE_VIRINTW.accdb"
            Case "benefint" : gstrModuleExp = "Bénéficiaires Internationaux" : gstrNomBaseExp = "SE_VIRINTW.accdb"
            Case "avp" : gstrModuleExp = "Prélèvements" : gstrNomBaseExp = "SE_PREW.accdb"
            Case "dest" : gstrModuleExp = "Destinataires" : gstrNomBaseExp = "SE_PREW.accdb"
            Case "sdd_b2c" : gstrModuleExp = "Prélèvements SEPA Business to Client" : gstrNomBaseExp = "SE_SEPA_DD.accdb"
            Case "dest_sdd_b2c" : gstrModuleExp = "Destinataires de prélèvements SEPA Business to Client" : gstrNomBaseExp = "SE_SEPA_DD.accdb"
            Case "sdd_b2b" : gstrModuleExp = "Prélèvements SEPA Business to Business" : gstrNomBaseExp = "SE_SEPA_DD_B2B.accdb"
            Case "dest_sdd_b2b" : gstrModuleExp = "Destinataires de Prélèvements SEPA Business to Business" : gstrNomBaseExp = "SE_SEPA_DD_B2B.accdb"
            Case Else
                Return False
        End Select
        Return True
    End Function

    ''' <summary>The code of the company of this name in SE_SOCW, -1 when there is none.</summary>
    Private Function CodeSociete(ByVal strNomSociete As String) As Integer
        Dim dt As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT SOC_CODE FROM SOCIETE WHERE SOC_NOM = '" & strNomSociete.Replace("'", "''") & "'", TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), False, Nothing, -1, Nothing, Nothing)
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return -1
        Return CInt(dt.Rows(0)("SOC_CODE"))
    End Function

#End Region

#Region "Profil"

    ''' <summary>
    ''' Loads Config.XML and the profile strProfil (the default profile when Config.XML manages
    ''' none), its data folder, and checks the signature of Config.XML against the SECURITE table.
    ''' </summary>
    Private Function ChargerProfil(ByVal strProfil As String) As Boolean
        gstrProfil = If(General.IsEmpty(strProfil, True), "_DEFAULT_", strProfil)
        If Not General.analyseConfigXML(gstrProfil, Arguments.Length > 0) Then Return False
        Return OuvrirDonnees()
    End Function

    ''' <summary>
    ''' The login: with profiles managed by Config.XML, the password of the profile is asked
    ''' (FormDemandeMotDePasse), unless a scheduled task finds it memorised in RalreRex.INI;
    ''' without, the default profile is taken.
    ''' </summary>
    Private Function OuvrirProfil(ByVal strProfil As String, ByVal typeBatch As General.enumTypeBatch) As Boolean
        If Not General.analyseConfigXML(String.Empty, typeBatch <> General.enumTypeBatch.None) Then Return False

        If TurboDLL.General.DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) <> "oui" Then
            Return ChargerProfil("_DEFAULT_")
        End If

        If typeBatch <> General.enumTypeBatch.None AndAlso isMotDePasseMemorise(strProfil, typeBatch) Then
            Return ChargerProfil(strProfil)
        End If

        Using frmMotDePasse As New FormDemandeMotDePasse(False, typeBatch, strProfil)
            frmMotDePasse.ShowDialog()
            If Not TypeOf frmMotDePasse.Tag Is Boolean OrElse Not CBool(frmMotDePasse.Tag) Then Return False
        End Using
        Return OuvrirDonnees()
    End Function

    ''' <summary>
    ''' True when the "profil|mot de passe" pairs that FormDemandeMotDePasse memorised for this
    ''' kind of task (RalreRex.INI [IMPEXP] ABRC for imports, ENREG for exports) hold the right
    ''' password of the profile.
    ''' </summary>
    Private Function isMotDePasseMemorise(ByVal strProfil As String, ByVal typeBatch As General.enumTypeBatch) As Boolean
        Try
            Dim strCle As String = If(typeBatch = General.enumTypeBatch.Import, "ABRC", "ENREG")
            Dim strCrypt As String = New GestionFichierIni(Path.Combine(Application.StartupPath, "RalreRex.INI")).LireINI("IMPEXP", strCle, "-1")
            If strCrypt = "-1" OrElse strCrypt = String.Empty Then Return False
            Dim intIndex As Integer = ConfigXMLSe.RecupIndexProfils(strProfil)
            If intIndex < 0 Then Return False
            Dim profil As PROFILS = CType(ConfigXMLSe.PROFILSCollection(intIndex), PROFILS)
            For Each strProfilMdp As String In TurboDLL.General.DeCrypter(strCrypt).Split(";"c)
                Dim i As Integer = strProfilMdp.IndexOf("|"c)
                If i > 0 AndAlso String.Compare(strProfilMdp.Substring(0, i), strProfil, True) = 0 Then
                    Dim strMdp As String = strProfilMdp.Substring(i + 1)
                    If StrComp(If(General.IsEmpty(profil.PASSWORD, True), "", TurboDLL.General.DeCrypter(profil.PASSWORD)), strMdp, CompareMethod.Text) = 0 _
                        OrElse TurboDLL.General.IsPasswordBanqueValide(strMdp, Nothing) Then Return True
                End If
            Next
        Catch ex As Exception
            General.wLog("Lecture des mots de passe mémorisés : " & ex.Message)
        End Try
        Return False
    End Function

    ''' <summary>The data folder of the profile, then the check of Config.XML's signature.</summary>
    Private Function OuvrirDonnees() As Boolean
        If gProfil Is Nothing Then Return False
        If General.IsEmpty(gstrProfil, True) Then gstrProfil = gProfil.NOM
        TurboDLL.BaseDeDonnees.gstrCheminDonnees = gProfil.CHEMINDONNEES
        TurboDLL.General.gstrNomUtilisateurProfilEnCours = gProfil.NOM
        Return General.GestionSecuriteConfigXML(General.GestionSecuriteConfigXMLAction.VerifierValiditeeDuHash)
    End Function

#End Region

#Region "Ligne de commande de la suite"

    ''' <summary>
    ''' The parameters that the suite passes after "2" or "3": TripleDES over UTF-8, in Base64
    ''' (DataGrid1.TripleDesEncrypt), decrypted with the same key and vector, then read as
    ''' /nom+"valeur" pairs.
    ''' </summary>
    Public Function LireParametresSuite(ByVal strParametresCryptes As String) As Dictionary(Of String, String)
        Dim parametres As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each m As Match In Regex.Matches(TripleDesDecrypt(Convert.FromBase64String(strParametresCryptes)), "/(\w+)\+""([^""]*)""")
            parametres(m.Groups(1).Value) = m.Groups(2).Value
        Next
        Return parametres
    End Function

    Private Function TripleDesDecrypt(ByVal cipherTextBytes As Byte()) As String
        Dim byteCipherKey As Byte() = Encoding.UTF8.GetBytes("CHANGE_ME_24_BYTES_KEY!!")
        Dim byteInitVector As Byte() = {65, 111, 68, &H1A, 69, 178, 222, 219}
        Using tripleDes As New TripleDESCryptoServiceProvider
            Using decryptor As ICryptoTransform = tripleDes.CreateDecryptor(byteCipherKey, byteInitVector)
                Return Encoding.UTF8.GetString(decryptor.TransformFinalBlock(cipherTextBytes, 0, cipherTextBytes.Length))
            End Using
        End Using
    End Function

#End Region

#Region "Fonctions communes"

    Public Function Crypter(ByVal strValeur As String) As String
        Return TurboDLL.General.Crypter(strValeur)
    End Function

    Public Function DeCrypter(ByVal strValeur As String) As String
        Return TurboDLL.General.DeCrypter(strValeur)
    End Function

    ''' <summary>
    ''' The key of a RIB: strRib is the bank, branch and account codes followed by "00"; letters
    ''' of the account count as digits (A and J as 1, B and K as 2, ... S as 2), and the key is
    ''' 97 minus the remainder of the number by 97, on two digits.
    ''' </summary>
    Public Function GeneralGenererCleRib(ByVal strRib As String) As String
        Dim sb As New StringBuilder
        For Each c As Char In strRib.ToUpper
            If Char.IsDigit(c) Then
                sb.Append(c)
            ElseIf c >= "A"c AndAlso c <= "Z"c Then
                sb.Append("12345678912345678923456789".Chars(AscW(c) - AscW("A"c)))
            End If
        Next
        Dim intReste As Integer = 0
        For Each c As Char In sb.ToString
            intReste = (intReste * 10 + AscW(c) - AscW("0"c)) Mod 97
        Next
        Return (97 - intReste).ToString("00")
    End Function

    ''' <summary>
    ''' Writes ECRITURES.CSV beside the program: the header of the entries import, the layout
    ''' that ImportEcritures reads. False with the reason when it can't be written.
    ''' </summary>
    Public Function creerFichierEcrituresVierge(ByRef strMessageErreur As String) As Boolean
        Try
            File.WriteAllText(Path.Combine(Application.StartupPath, "ECRITURES.CSV"),
                              "ECR_DATEVAL;ECR_DATEOPE;ECR_MONTANT_TRANSMIS;ECR_DEVISE_TRANSMISE;ECR_MONTANT_ORIGINE;ECR_RIB;ECR_LIBELLE;ECR_REF;ECR_NUMPIECE;ECR_CODEOPE;ECR_OPE_INTERNE;ECR_MOTIF_REJET;ECR_EXO;ECR_COMPL" & vbCrLf,
                              Encoding.GetEncoding(1252))
            Return True
        Catch ex As Exception
            strMessageErreur = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>Writes a table as a CSV file: the column names, then one ";" line a row.</summary>
    Public Sub CreerFichierExport(ByVal strCheminFichier As String, ByVal dt As DataTable)
        Using sw As New StreamWriter(strCheminFichier, False, Encoding.GetEncoding(1252))
            sw.WriteLine(String.Join(";", dt.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
            For Each row As DataRow In dt.Rows
                sw.WriteLine(String.Join(";", row.ItemArray.Select(Function(v) General.TransformeCStr(v, False, True))))
            Next
        End Using
    End Sub

#End Region

#Region "Logos"

    ''' <summary>
    ''' The icon and the logos of the bank's package (logo.ini [LOGO] Logo, images.resources
    ''' beside the program), as the other programs of the suite load them. Every error leaves
    ''' them empty.
    ''' </summary>
    Public Sub gestionLogo()
        Try
            Dim strFichierLogo As String = Path.Combine(Application.StartupPath, "logo.ini")
            gintLogoPackage = CInt(LireFichierINI(strFichierLogo, "LOGO", "Logo", "0"))
            TurboDLL.General.gblnAfficherLogoTurbo = CBool(LireFichierINI(strFichierLogo, "LOGO", "AfficherLogoTurbo", "true"))

            Dim strNumero As String = If(gintLogoPackage >= 0, gintLogoPackage.ToString("00"), "00")
            Dim rm As Resources.ResourceManager = Resources.ResourceManager.CreateFileBasedResourceManager("images", Application.StartupPath, Nothing)
            IconeSuiteEntreprise = CType(rm.GetObject("Icone" & strNumero & "32"), Icon)
            LogoSuiteEntreprise = CType(rm.GetObject("accueil_logo_" & strNumero), Image)
            LogoBandeau = CType(rm.GetObject("bandeau_" & strNumero), Image)
            LogoTurbo = CType(rm.GetObject("accueil_logoturbo"), Image)
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Module
