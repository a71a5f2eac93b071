' Runs the desktop application's startup and holds the checks it depends on. Main loads the XML
' separators, makes sure the XML configuration and the bpeuro.ini file exist, and reads the
' profile mode and serial number from the shared ConfigXMLSe object. Depending on that mode it may
' ask for a password, then compares the configuration hash and makes sure the database exists. It
' then waits on a loading form and runs the main form. Most failures end Main silently, or after
' showing a numbered alert, before any main form is run. The helper functions fill or reload
' ConfigXMLSe and the global g-prefixed variables that later steps read, so the order of calls in
' Main matters.
Imports System.Data.SqlClient
Imports System.Data
Imports System.Data.OleDb
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General
Imports TurboDLL.LanceurGeneral
Imports TurboDLL.GestionDesFichiersIni
Imports TurboDLL.GestionFichierXML
Imports TurboDLL.GestionImportsExports
Imports TurboDLL.GestionChartes
Imports TurboDLL.GestionLogs
Imports TurboDLL.GestionPortefeuille
Imports System.IO
Imports System.Resources
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports System.Threading
Imports System.Security.Cryptography
Imports DevExpress.DXperience.Demos
Imports ADODB


Module LanceurGeneral

    Private CleRegistre As Microsoft.Win32.RegistryKey
    ''' <summary>
    ''' Set to the start-page module first, then possibly replaced by the command-line switch.
    ''' gstrModuleSelectionne is copied from it before the switch is parsed, so it keeps the
    ''' start-page value.
    ''' </summary>
    Public strModuleALancer As String
    ''' <summary>
    ''' Reset to Now before each startup stage in Main.
    ''' </summary>
    Public tempsdebut As Date

#Region "Types"
    ''' <summary>
    ''' Selects whether GestionSecuriteConfigXML compares the stored hash with ConfigXMLSe.CLE or
    ''' deletes every SECURITE row and writes a new one.
    ''' </summary>
    Public Enum GestionSecuriteConfigXMLAction
        VerifierValiditeeDuHash
        SupprimerLeHashEtRemplacer
    End Enum
#End Region

    ''' <summary>
    ''' Single-threaded apartment for the WinForms dialogs. Only a single command-line argument is
    ''' treated as a module switch.
    ''' </summary>
    <STAThread>
    Public Sub Main(Optional ByVal strSlashModule() As String = Nothing)
        ActivationTLS()

        ' Registered before any form is built, so exceptions raised on the UI thread by the
        ' startup forms reach this handler.
        Dim MacroGestionExceptions As New Alerte1.GestionDesExceptionsNonInterceptees(False)
        AddHandler Windows.Forms.Application.ThreadException, AddressOf MacroGestionExceptions.OnThreadException
        tempsdebut = Now

        gestionLogo()
        tempsdebut = Now

        ''Charge les symboles séparateurs du xml
        If Not TrouverSymbolesSeparateurs() Then
            ' Startup stops with no form shown if the separators cannot be loaded.
            Exit Sub
        End If

        Try
            tempsdebut = Now
            gfrmFormSkinSuiteEntreprise = New FormSkinSuiteEntreprise
            tempsdebut = Now
            Dim frmFormTemp As New FormSkinSpecialKrypton

            '** Récupère le module à lancer '**
            strModuleALancer = ListeModule.ModulePageDemarrage.ValeurModule

            '** Teste la présence de la configuration XML
            tempsdebut = Now
            ' Stops when either the configuration XML or the ini file could not be found or
            ' created; the helper has already shown its alert.
            If Not LanceurGeneralTestPresenceConfiguration() Then
                Exit Sub
            End If

            ''Récupère le n° de série si une configuration XML existe
            tempsdebut = Now
            If File.Exists(ConfigXMLSe.FichierConfig) Then
                ChargementConfigXML()

                'Désérialize Config xml
                If Not ConfigXMLSe.Deserialize(Nothing, False) Then
                    Exit Sub
                End If

                ''Gère la gestion des profils
                If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                    gblnGestionDesProfilsActivee = True
                ElseIf DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "non" Then
                    gblnGestionDesProfilsActivee = False
                    gblnProfilEnCoursAdministrateur = True

                    ''Récupère cheminremises.txt dans la ligne de notre profil _DEFAULT_
                    Dim blnProfilTrouve As Boolean = False
                    ' The loop does not stop at the first match, so if several profiles are named
                    ' _DEFAULT_, the last one's paths are kept.
                    For Each obj_profil As PROFILS In ConfigXMLSe.PROFILSCollection
                        If obj_profil.NOM = "_DEFAULT_" Then
                            gstrCheminRemises = obj_profil.CHEMINREMISES
                            gstrCheminAFB = obj_profil.CHEMINAFB
                            gstrCheminDonnees = obj_profil.CHEMINDONNEES
                            ' gstrCheminDonnees set here is the folder that
                            ' GestionSecuriteConfigXML opens the Access database from.
                            blnProfilTrouve = True
                        End If
                    Next

                    If Not blnProfilTrouve Then
                        Exit Sub
                    End If


                End If

                '****************************
                '** Ligne nécessaire pour avoir le même postien dans les travaux et les logs
                Randomize()
                gintIdUtilisateur = rnd.Next(0, 1000000000)


                'Tester le N° de série avant de lancer la session
                If Not IsNothing(ConfigXMLSe.NUM_SERIE) Then
                    Dim s As String = ConfigXMLSe.NUM_SERIE
                    ' Checked only when a serial number is present. An empty string or a failed
                    ' control shows alert 8204 and ends startup.
                    If s = "" OrElse Not Controle_Numero_serie(s) Then
                        AlerteAfficherMessage(8204)
                        Exit Sub
                    End If
                End If

            End If


            '**************************************
            '** Alimente le champ SE_DICO de la table SE_DICO de la base de données
            tempsdebut = Now
            TurboDLL.General.GeneralConstruireDictionnaire()


            tempsdebut = Now
            ' The SQL Server parameters are read once before the login dialog. A failure there is
            ' only logged and does not stop startup.
            If TurboDLL.General.gblnGestionDesProfilsActivee Then
                '************************************
                '** Récupération des paramétres de connexion en mode SQL Server 
                ' Permet de stocker qu'une seule fois les paramétres et ainsi 
                ' accélére l'accés à la base SQL
                '************************************
                Try
                    SQLHelper.GetParametresSQLServer()
                Catch ex As Exception
                    AddErreurSev2ToLog("SQLHelper.GetParametresSQLServer > Erreyr > " & ex.Message & ex.StackTrace)
                End Try

                '****************************
                '** Lancement de l'écran de démarrage
                '****************************
                Dim frm As New FormDemandeMdp(False)
                Dim result As DialogResult = frm.ShowDialog()
                Application.DoEvents()
                If result = Windows.Forms.DialogResult.OK Then
                    ' The dialog reports a successful login through Tag. CBool of an unset
                    ' (Nothing) Tag gives False, so OK without a Tag still ends startup.
                    If CBool(frm.Tag) = False Then
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If

            End If

            '****************************
            '** Fin - Lancement de l'écran de démarrage
            tempsdebut = Now
            Dim blnverifier_flux_Xml As Boolean = False
            ' The flag passed to the hash comparison is True only when SECURISER_CONFIG decrypts
            ' to "oui". If the comparison fails, alert 8308 names the configuration file and
            ' startup ends.
            If DeCrypter(ConfigXMLSe.SECURISER_CONFIG) = "oui" Then
                blnverifier_flux_Xml = True
            End If
            If Not ComparerHashingConfigXMLSe(blnverifier_flux_Xml) Then
                AlerteAfficherMessage(8308, ConfigXMLSe.FichierConfig)
                Exit Sub
            End If


            ''MAJ de la table de postes (liste des postes utilisant la SE) 
            ''et de la table d'accès aux modules
            tempsdebut = Now
            LanceurGeneralMAJPosteAccesModule()

            tempsdebut = Now

            tempsdebut = Now
            LireFichierIniBpeuro()

            gstrModuleSelectionne = strModuleALancer

            '************************************
            '** Lance la création de la base de données si elle n'existe pas
            '************************************
            tempsdebut = Now
            ' Ends startup when the database is absent and cannot be created.
            If Not TestPresenceBaseDeDonnees() Then Exit Sub


            tempsdebut = Now
            gfrmMainForm = New Mainform

            tempsdebut = Now
            gfrmFormDonnees = New FormDonneesFrame2et3


            tempsdebut = Now
            gfrmFormChargement = New FormChargement

            gfrmFormChargement.DialogResult = Windows.Forms.DialogResult.None
            ' Shown modeless instead of with ShowDialog so that the loop below can poll it. The
            ' loop pumps messages every 100 ms until the form sets any DialogResult other than
            ' None.
            gfrmFormChargement.Show()
            'Boucle d'attente jusqu'à ce que l'utilisateur ait validé le formchargement
            While gfrmFormChargement.DialogResult = Windows.Forms.DialogResult.None
                Application.DoEvents()
                Thread.Sleep(100)
            End While

            tempsdebut = Now
            ' Slashes are removed and the text is upper-cased, so "/port" becomes "PORT" and
            ' selects the portfolio module. An unknown switch leaves the start-page module.
            ' ADMINLANGUES opens language administration and returns without running the main
            ' form.
            If strSlashModule.Length = 1 Then
                Dim strSlashModuleSansSlash As String = ""
                strSlashModuleSansSlash = Replace(strSlashModule(0), "/", "")

                Select Case UCase(strSlashModuleSansSlash)
                    Case "TRANS"
                        strModuleALancer = ListeModule.ModuleTransmission.ValeurModule
                    Case "SOC"
                        strModuleALancer = ListeModule.ModuleSociete.ValeurModule
                    Case "ACC"
                        strModuleALancer = ListeModule.ModulePageDemarrage.ValeurModule
                    Case "PORT"
                        strModuleALancer = ListeModule.ModulePortefeuille.ValeurModule
                    Case "PARAPH"
                        strModuleALancer = ListeModule.ModuleParapheur.ValeurModule
                    Case "ADMINLANGUES"
                        LanguesDemarrageAdministrationLangues()
                        Exit Sub
                End Select
            Else
                strModuleALancer = ListeModule.ModulePageDemarrage.ValeurModule
            End If

            '****************************
            '** Lancement de l'application
            '*****************************
            If gfrmFormChargement.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Blocks until the main form closes, and only then does the logout log below run.
                Application.Run(gfrmMainForm)
            Else
                'Ici, on gère la fermeture brutale (croix rouge ou alt+F4). Dans ce cas, on termine l'application. On aurait pu avoir un
                'End à la suite de Run. Mais dans ce cas l'appel au run est un appel bloquant qui empéche alors d'accéder au formchargement
                '(on ne peux pas lire le form.dialogresult dans la routine validerFermeture qui a lieu lors de la fermeture du form)
                End
            End If

            Try
                ''Insertion du log de déconnexion
                If Not IsEmpty(gstrNomUtilisateurProfilEnCours) Then
                    GestionLog.InsertLog(Traduire("Général"), CodeActionLog.Deconnexion, TypeElementLog.Connexion, , , , , , , Traduire("Déconnexion de l'utilisateur") & " '" & gstrNomUtilisateurProfilEnCours & "'")
                End If
            Catch
                'sometimes, under Windows 8, this call may fails
            End Try

        Catch ex As Exception
            ' The startup error message is suppressed while gblnChangementNumeroSerie is set.
            If Not gblnChangementNumeroSerie Then
                AlerteAfficherMessage(8324, ex.Message)
                Dim strPileAppels As String = ex.StackTrace
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Shows the serial-number dialog, which returns the value in Tag. On OK the value is stored in
    ''' ConfigXMLSe, the post and module-access tables are updated, and the serial is returned; any
    ''' other result returns Nothing.
    ''' </summary>
    Public Function LanceurGeneralSaisieNumSerie() As String

        Dim frm As New FormNumSerie(False)
        Dim result As DialogResult = frm.ShowDialog()

        If result = Windows.Forms.DialogResult.OK Then
            ConfigXMLSe.NUM_SERIE = CStr(frm.Tag)
            TurboDLL.General.LanceurGeneralMAJPosteAccesModule()
            Return ConfigXMLSe.NUM_SERIE
        End If

        Return Nothing
    End Function


    ''' <summary>
    ''' The ini check runs even when the XML check failed, so both alerts can appear. Returns True
    ''' only when both files are usable. A missing file or missing data triggers CreerConfigXMLSe;
    ''' NonValide shows alert 8308 with the message collected during the check.
    ''' </summary>
    Public Function LanceurGeneralTestPresenceConfiguration() As Boolean
        Dim blnConfigXMLOK As Boolean = False
        Dim blnBPeuroOK As Boolean = False

        Dim strMessageErreur As String = Nothing
        'Teste si le fichier configxmlse.xml en local existe et s'il est partagé
        Select Case LanceurGeneralTestPresenceConfigXML(True, strMessageErreur)

            Case PresenceValiditeConfigXML.Correcte
                blnConfigXMLOK = True

            Case PresenceValiditeConfigXML.DonneesManquantes
                blnConfigXMLOK = CreerConfigXMLSe()

            Case PresenceValiditeConfigXML.NonValide
                blnConfigXMLOK = False

            Case PresenceValiditeConfigXML.FichierManquant
                blnConfigXMLOK = CreerConfigXMLSe()

            Case Else
        End Select


        If Not blnConfigXMLOK Then
            AlerteAfficherMessage(8308, ConfigXMLSe.FichierConfig, strMessageErreur)
        End If


        'Si le fichier Ini existe on le garde sinon on crée un nouveau fichier ini 
        If Not LanceurGeneralTestPresenceBPeuro() Then
            blnBPeuroOK = GestionFichiersIniCreerFichierINIBPeuro() 'Crée le fichier BPEuro
            If Not blnBPeuroOK Then
                AlerteAfficherMessage(8328)
            End If
        Else
            blnBPeuroOK = True
        End If

        If blnBPeuroOK And blnConfigXMLOK Then
            Return True
        Else
            Return False
        End If
    End Function


    '<summary> Vérifie si le fichier Ini existe et le vérifie</summary>
    '<returns>True si le fichier existe,
    '         False sinon</returns>
    Public Function LanceurGeneralTestPresenceBPeuro() As Boolean

        ' bpeuro.ini is always looked for in the executable's folder.
        Dim strCheminEtNomFichierIni As String = Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini")

        Dim objFichierIni As New GestionFichierIni(strCheminEtNomFichierIni)
        If Not File.Exists(strCheminEtNomFichierIni) Then
            Return False
        End If

        ' An existing file is verified before it is reported as present.
        VerifierFichierIniBpeuro()
        Return True

    End Function

    ''' <summary>
    ''' Result of LanceurGeneralTestPresenceConfigXML. DonneesManquantes and FichierManquant lead to
    ''' the file being recreated; NonValide leads to an error.
    ''' </summary>
    Friend Enum PresenceValiditeConfigXML
        DonneesManquantes
        Correcte
        NonValide
        FichierManquant
    End Enum
    ''' <summary>
    ''' The checks run in this order: the file exists; it deserializes; NUM_SERIE,
    ''' GESTION_DES_PROFILS and PARAMETRAGE_PAR_ADMINISTRATEUR are set; a _DEFAULT_ profile exists;
    ''' and, when sharing is requested, the network copy is valid. Each Deserialize call refills the
    ''' shared ConfigXMLSe, so after the call it holds the last file that was read. Any exception
    ''' gives NonValide with the exception text as the message.
    ''' </summary>
    Public Function LanceurGeneralTestPresenceConfigXML(Optional ByVal blnVerifierPartageConfigXml As Boolean = True, Optional ByRef strMessageErreur As String = Nothing) As PresenceValiditeConfigXML
        Try
            '---------
            Dim blnExiste As Boolean = False

            If Not File.Exists(ConfigXMLSe.FichierConfig) Then
                Return PresenceValiditeConfigXML.FichierManquant
            End If

            '---------
            If Not ConfigXMLSe.Deserialize(ConfigXMLSe.FichierConfig, False) Then
                ' "local" names the outer call and "en réseau" the nested call, which is made with
                ' the flag False.
                strMessageErreur = "La structure du fichier ConfigXml " & If(blnVerifierPartageConfigXml, "local", "en réseau") & " n'est pas valide."
                Return PresenceValiditeConfigXML.NonValide
            End If


            '''Si le fichier est valide on extrait l'information
            If IsNothing(ConfigXMLSe.NUM_SERIE) Then
                Return PresenceValiditeConfigXML.DonneesManquantes
            End If


            If IsNothing(ConfigXMLSe.GESTION_DES_PROFILS) Then
                Return PresenceValiditeConfigXML.DonneesManquantes
            End If

            If IsNothing(ConfigXMLSe.PARAMETRAGE_PAR_ADMINISTRATEUR) Then
                Return PresenceValiditeConfigXML.DonneesManquantes
            End If

            Dim profildefautexist As Boolean = False
            For Each obj_profil As PROFILS In ConfigXMLSe.PROFILSCollection
                If obj_profil.NOM = "_DEFAULT_" Then
                    profildefautexist = True
                End If
            Next

            If Not profildefautexist Then
                strMessageErreur = "Le profil '_DEFAULT_' est absent."
                Return PresenceValiditeConfigXML.DonneesManquantes
            End If

            '---------
            If blnVerifierPartageConfigXml Then 'test spécifique du fichier configxmlse.xml local qui est partagé 
                'sur une unité réseau 
                'Retourne "Non Valide" si le XML Local est partagé et que le XML Reseau n'est pas présent

                If Not IsNothing(ConfigXMLSe.PARTAGE_CONFIG) AndAlso Not IsNothing(ConfigXMLSe.CONFIG_PATH) Then
                    If DeCrypter(ConfigXMLSe.PARTAGE_CONFIG) = "oui" Then
                        ' CONFIG_PATH is saved before the network file is deserialized, because
                        ' deserializing overwrites the ConfigXMLSe fields.
                        Dim configPathOriginellocal As String = ConfigXMLSe.CONFIG_PATH

                        If Not File.Exists(ConfigXMLSe.CONFIG_PATH) OrElse Not ConfigXMLSe.Deserialize(ConfigXMLSe.CONFIG_PATH, False) Then
                            strMessageErreur = "Le ConfigXml local est partagé mais le ConfigXml en réseau n'est pas accessible."
                            Return PresenceValiditeConfigXML.NonValide
                        End If

                        ' From here on, FichierConfig points to the network file, which is also
                        ' the file the rest of startup uses.
                        ConfigXMLSe.FichierConfig = configPathOriginellocal

                        ' If this nested check fails, this call reports the configuration as not
                        ' valid.
                        If LanceurGeneralTestPresenceConfigXML(False, strMessageErreur) <> PresenceValiditeConfigXML.Correcte Then
                            Return PresenceValiditeConfigXML.NonValide
                        End If

                    End If
                End If


            End If

        Catch ex As Exception
            strMessageErreur = ex.Message
            Return PresenceValiditeConfigXML.NonValide

        End Try

        Return PresenceValiditeConfigXML.Correcte

    End Function

    ''' <summary>
    ''' Opens SE_SOCW.accdb in gstrCheminDonnees. In verify mode, an empty SECURITE table is
    ''' refilled with strNouveauHash and the result is True whatever the rewrite returned. A single
    ''' row must match ConfigXMLSe.CLE, and more than one row returns True without any comparison.
    ''' Any exception shows alert 8337 and returns False.
    ''' </summary>
    Public Function GestionSecuriteConfigXML(ByVal GestionSecuriteConfigXMLActionPP As GestionSecuriteConfigXMLAction, Optional ByVal strNouveauHash As String = Nothing) As Boolean

        Dim objConnexion As OleDbConnection = Nothing
        Dim strNomFichierMdb As String = ""
        Dim strChemCompletBase As String = ""
        Dim strCnxString As String
        Dim strRequette As String = ""
        Dim dtAcces As New DataTable

        Try
            strNomFichierMdb = "SE_SOCW.accdb"

            strCnxString = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & getBddPass() & _
                                ";Data Source=" & _
                                IO.Path.Combine(gstrCheminDonnees,
                                                strNomFichierMdb) & _
                            ";Mode=" & ConnectModeEnum.adModeReadWrite & ";Persist Security Info=False"

            objConnexion = New OleDbConnection(strCnxString)
            objConnexion.Open()


            Select Case GestionSecuriteConfigXMLActionPP
                Case GestionSecuriteConfigXMLAction.VerifierValiditeeDuHash
                    strRequette = "SELECT * FROM SECURITE;"
                    dtAcces = RecupererDonneesBase(strRequette, Nothing, True, objConnexion, -1, Nothing, Nothing)
                    If IsNothing(dtAcces) OrElse dtAcces.Rows.Count = 0 Then
                        ' This recursive call opens a second connection while the outer one is
                        ' still open. If strNouveauHash is Nothing, an empty hash is stored.
                        GestionSecuriteConfigXML(GestionSecuriteConfigXMLAction.SupprimerLeHashEtRemplacer, strNouveauHash)
                    ElseIf dtAcces.Rows.Count = 1 Then
                        ' A DBNull SECU_HASH makes DirectCast throw, which leads to alert 8337 and
                        ' a False result.
                        If ConfigXMLSe.CLE <> DirectCast(dtAcces.Rows(0)("SECU_HASH"), String) Then
                            Return False
                        End If
                    End If

                Case GestionSecuriteConfigXMLAction.SupprimerLeHashEtRemplacer
                    ' Every existing row is deleted first, so the table ends with exactly the one
                    ' row inserted below.
                    strRequette = "DELETE FROM SECURITE;"

                    Dim cmd_suppresssion As New OleDbCommand(strRequette, objConnexion)
                    cmd_suppresssion.ExecuteNonQuery()

                    strRequette = "INSERT INTO SECURITE (SECU_HASH, SECU_CONFIG_PATH) VALUES (?, ?);"
                    Dim cmd As New OleDbCommand(strRequette, objConnexion)
                    ' OleDb binds "?" placeholders by position, so the order of these AddWithValue
                    ' calls must match the column list; the parameter names are ignored.
                    cmd.Parameters.AddWithValue("@SECU_HASH", If(strNouveauHash, ""))
                    cmd.Parameters.AddWithValue("@SECU_CONFIG_PATH", If(ConfigXMLSe.FichierConfig, ""))
                    cmd.ExecuteNonQuery()

            End Select
        Catch ex As Exception
            AlerteAfficherMessage(8337, ex.Message, ex.StackTrace)
            Return False
        Finally
            If Not IsNothing(objConnexion) Then
                ' Closed in Finally so that the early Return False and the exception path also
                ' release the database file.
                objConnexion.Close()
            End If
        End Try

        Return True
    End Function

End Module
