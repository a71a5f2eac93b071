' Talks to the rating service by posting XML with WebClient, and keeps the local rating data in
' step with it. A background pass (EllisphereSychroGlobale) first sends the queued watch and
' unwatch operations. It then reads each account's monitored list and writes the scores to RATING,
' reporting progress through the one shared clsDonneesAAfficherEllisphere. The forms use the unit
' path: EllisphereRecupInfoSociete or EllisphereSynchroUnitaireReturnObj order a report, which
' EllisphereRecupJSONRapport parses, archives and hands to EllisphereEnregistrerRating. Each
' request gets its credentials from Administration and travels through Poster, and Appeler adds
' deserialization and the check of the service's error code. Credentials come from the cached
' DataViewRecupereeCompteEllisphere, which EllisphereRecupererListeComptesEllisphere fills and
' CompteSociete fills on first need.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization
Imports TurboDLL
Imports TurboDLL.BaseDeDonnees
Imports SuiteEntreprise.Ellisphere
Imports SuiteEntreprise.Ellisphere.requestEllisphere

''' <summary>
''' The Ellisphere rating service, the successor of CofaceRating1: the same accounts
''' (COMPTE_COFACE, columns ELLI_*), the same queue of portfolio operations (liste_operations of the
''' rating base), the same status bar progress codes (-1 text, 2 bounds, 1 step, 3 done,
''' 4 cancelled) and the same RATING rows. Requests are the XML messages of requestEllisphere,
''' posted to the service address read from RalreRex.ini [Ellisphere] URL; reports come back as
''' reportEssentiel.report, are archived encrypted as "dd-MM-yyyy SIREN.js" under
''' "Rapports JSON" and shown by the report viewer of rapportturborating from
''' data\rapport_new_total.json.
''' </summary>
Public Module ModuleEllisphere

    ''' <summary>Address used when RalreRex.ini gives none.</summary>
    Public gstrURLEllisphere As String = "https://services.data-access-gateway.com/1/rest"
    ''' <summary>Report product asked for when RalreRex.ini [Ellisphere] Produit gives none.</summary>
    Public gstrProduitEllisphere As String = "ESSENTIEL"

    ''' <summary>
    ''' Taken once when the module is first used, so the worker and the forms share one progress
    ''' object; the worker passes it as the userState of each ReportProgress.
    ''' </summary>
    Public clsDonneesUtilisateurEllisphere As clsDonneesAAfficherEllisphere = clsDonneesAAfficherEllisphere.getInstance()
    ''' <summary>
    ''' Cache of the accounts joined to their companies, sorted on SOC_CODE; it is Nothing when the
    ''' join gave no row, which every reader treats as no account. Each launch refills it through
    ''' EllisphereRecupererListeComptesEllisphere, and CompteSociete fills it when it is still
    ''' empty.
    ''' </summary>
    Private DataViewRecupereeCompteEllisphere As DataView

#Region "Classes"

    ''' <summary>What the user typed for a drawee (client form, siren assignment pass).</summary>
    Public Class clsEllisphereInfosTireSaisieClient
        ''' <summary>
        ''' Key of the company whose account is used for the look-up; -1 until set.
        ''' </summary>
        Public idSociete As Integer = -1
        ''' <summary>
        ''' Used as ID_CLIENT when EllisphereEasynageMAJClient updates the client row.
        ''' </summary>
        Public idTire As Integer = -1
        Public RS As String = ""
        Public Adresse1 As String = ""
        Public Adresse2 As String = ""
        Public CP As String = ""
        Public Ville As String = ""
        Public Tel As String = ""
        Public MAIL As String = ""
        Public NumEasy As String = ""
        ''' <summary>
        ''' When not blank, EllisphereRecupInfoSociete skips the name search and orders the report
        ''' of this number directly.
        ''' </summary>
        Public SIREN As String = ""
    End Class

    ''' <summary>What the service returned for a drawee, or why it returned nothing.</summary>
    Public Class clsEllisphereInfosTireIssuEllisphere
        ''' <summary>
        ''' Set from the request, then replaced by the report's companyId when that is non-empty, so
        ''' the archive name and the RATING key follow the report.
        ''' </summary>
        Public SIREN As String = ""
        Public RS As String = ""
        Public Adresse1 As String = ""
        Public Adresse2 As String = ""
        Public CP As String = ""
        Public Ville As String = ""
        Public Tel As String = ""
        Public MAIL As String = ""
        Public Cote As String = ""
        ''' <summary>"-" falling, "+" rising, "=" stable, "" unknown.</summary>
        Public Tendance As String = ""
        ''' <summary>
        ''' Scores of historicalScoreS1 to S5 in that order, empty when the report lacks one; CA1 is
        ''' also the value Tendance compares the current score with.
        ''' </summary>
        Public CA1 As String = "", CA2 As String = "", CA3 As String = "", CA4 As String = "", CA5 As String = ""
        ''' <summary>
        ''' Dates of those scores. They are DBNull by default and whenever the score or its date is
        ''' missing, so RATING gets NULL there.
        ''' </summary>
        Public DA1 As Object = DBNull.Value, DA2 As Object = DBNull.Value, DA3 As Object = DBNull.Value, DA4 As Object = DBNull.Value, DA5 As Object = DBNull.Value
        ''' <summary>The service answered with an error (MessageErreur holds its text).</summary>
        Public ProblemeEllisphere As Boolean = False
        ''' <summary>No account, no network, unreadable answer...</summary>
        Public ProblemeAutre As Boolean = False
        ''' <summary>
        ''' Set only by EllisphereRecupInfoSociete when the choice form closes without a pick; both
        ''' problem flags stay False then.
        ''' </summary>
        Public AnnulationUtilisateur As Boolean = False
        Public MessageErreur As String = ""
        ''' <summary>Companies found by a search (columns of the choice forms).</summary>
        Public TableSocietes As DataTable = NouvelleTableSocietes()
    End Class

    ''' <summary>Progress shared with the main form's Ellisphere worker (one instance).</summary>
    Public Class clsDonneesAAfficherEllisphere
        ''' <summary>
        ''' Single instance created by getInstance; the private constructor keeps other code from
        ''' making a second one.
        ''' </summary>
        Private Shared instance As clsDonneesAAfficherEllisphere
        Public Property TextStatusBar As String = ""
        Public Property FaireClignoterTextStatusBar As Boolean = False
        ''' <summary>
        ''' Set just before code 3 or 4 is reported, so the UI handler can tell from the object
        ''' alone how the pass ended.
        ''' </summary>
        Public Property ThreadEllisphereTermine As Boolean = False
        Public Property ThreadEllisphereAnnule As Boolean = False
        ''' <summary>
        ''' Bounds and step read on progress code 2; before each loop the worker sets Max to the row
        ''' or company count minus one.
        ''' </summary>
        Public Property ProgressBarModifierStep As Integer = 1
        Public Property ProgressBarModifierMin As Integer = 0
        Public Property ProgressBarModifierMax As Integer = 1

        Private Sub New()
        End Sub

        Public Shared Function getInstance() As clsDonneesAAfficherEllisphere
            If instance Is Nothing Then instance = New clsDonneesAAfficherEllisphere()
            Return instance
        End Function

        ''' <summary>
        ''' Puts every property back to the values of its initializers. Nothing in this module calls
        ''' it, and the Termine and Annule flags set at the end of a pass stay set until it is
        ''' called.
        ''' </summary>
        Public Sub Initialiser()
            TextStatusBar = ""
            FaireClignoterTextStatusBar = False
            ThreadEllisphereTermine = False
            ThreadEllisphereAnnule = False
            ProgressBarModifierStep = 1
            ProgressBarModifierMin = 0
            ProgressBarModifierMax = 1
        End Sub
    End Class

    ''' <summary>
    ''' Builds the empty table of twelve text columns that each result object owns. Search rows are
    ''' filled by column name, so a column renamed here makes EllisphereRechercherSociete throw.
    ''' </summary>
    Private Function NouvelleTableSocietes() As DataTable
        Dim dtb As New DataTable("SOCIETES")
        For Each strColonne As String In New String() {"RAISON_SOCIALE", "ADRESSE", "CODE_POSTAL", "VILLE", "CODE_PAYS", "ACTIVITE", "CODE_NAF", "SIREN", "TELEPHONE", "FAX", "MAIL", "URL"}
            dtb.Columns.Add(strColonne, GetType(String))
        Next
        Return dtb
    End Function

#End Region

#Region "Lancement, arrêt, synchronisation"

    ''' <summary>Starts the global synchronisation in the main form's worker.</summary>
    Public Sub LancementEllisphere()
        ' Nothing happens unless the rating module is enabled (value 1).
        If gintActiverCofaceRating <> 1 Then Exit Sub
        ' Reloads the accounts before the worker starts, so the pass uses the current logins and
        ' passwords.
        EllisphereRecupererListeComptesEllisphere()
        Try
            ' Month, day and year, unpadded and slash-separated; a failure to write the ini file
            ' is ignored and does not stop the launch.
            IniRalreRex().EcrireINI("Ellisphere", "DateSynchro", Now.Month & "/" & Now.Day & "/" & Now.Year)
        Catch ex As Exception
        End Try
        ' A launch while a pass is still running starts no second one.
        If Not gfrmMainForm.bgwEllisphereSynchroGlobale.IsBusy Then
            gfrmMainForm.bgwEllisphereSynchroGlobale.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>Cancels the worker and waits for it, as CofaceRatingArretService does.</summary>
    Public Sub EllisphereArretService()
        If gintActiverCofaceRating <> 1 Then Exit Sub
        If gfrmMainForm.bgwEllisphereSynchroGlobale.IsBusy Then
            ' CancelAsync only raises CancellationPending; the worker notices it at its next
            ' per-row or per-company check.
            gfrmMainForm.bgwEllisphereSynchroGlobale.CancelAsync()
            clsDonneesUtilisateurEllisphere.TextStatusBar = "Arrêt en cours.."
            gfrmMainForm.bgwEllisphereSynchroGlobale.ReportProgress(-1, clsDonneesUtilisateurEllisphere)
            ' Pumps the UI message loop while CancellationPending stays set. Progress reports
            ' marshalled to the UI thread, the one just above included, can then be handled during
            ' the wait.
            While gfrmMainForm.bgwEllisphereSynchroGlobale.CancellationPending
                Application.DoEvents()
            End While
            ' The status bar goes back to its idle label once the wait ends.
            StatusBar.StatusBarChangerTexte("TurboRating", Nothing, Nothing, False, False)
        End If
    End Sub

    ''' <summary>
    ''' Worker body: the queued portfolio operations are sent, then the monitored list of each
    ''' account is read and its scores written to RATING. Code 3 or 4 is always reported.
    ''' </summary>
    Public Sub EllisphereSychroGlobale()
        ' The worker is read from the main form rather than passed in, so this body only fits
        ' bgwEllisphereSynchroGlobale.
        Dim bgw As System.ComponentModel.BackgroundWorker = gfrmMainForm.bgwEllisphereSynchroGlobale
        Try
            ' The queue goes first, so the monitored lists are read after this pass's additions
            ' and removals were sent.
            EllisphereGestionListeOperation(bgw)
            If Not bgw.CancellationPending Then EllisphereSynchroListesSurveillance(bgw)
        Catch ex As Exception
        Finally
            ' An exception from either step is swallowed and the final report still goes out. Code
            ' 4 is sent when a cancel was asked, otherwise code 3, even after an error.
            If Not bgw.CancellationPending Then
                clsDonneesUtilisateurEllisphere.ThreadEllisphereTermine = True
                bgw.ReportProgress(3, clsDonneesUtilisateurEllisphere)
            Else
                clsDonneesUtilisateurEllisphere.ThreadEllisphereAnnule = True
                bgw.ReportProgress(4, clsDonneesUtilisateurEllisphere)
            End If
        End Try
    End Sub

    Private Sub EllisphereGestionListeOperation(ByVal bgw As System.ComponentModel.BackgroundWorker)
        clsDonneesUtilisateurEllisphere.TextStatusBar = "Gestion des abonnés"
        bgw.ReportProgress(-1, clsDonneesUtilisateurEllisphere)
        ' Reads the whole queue from the rating base; Nothing means the read failed, and the pass
        ' moves on without setting bounds.
        Dim dtbOperations As DataTable = RecupererDonneesBase("SELECT * FROM liste_operations;", ListeBDD.COFACERATING, True, Nothing, -1, Nothing, Nothing)
        If dtbOperations Is Nothing Then Exit Sub
        clsDonneesUtilisateurEllisphere.ProgressBarModifierStep = 1
        clsDonneesUtilisateurEllisphere.ProgressBarModifierMin = 0
        ' With N rows the bar runs from 0 to N-1, and each row, done or not, advances it by one
        ' step.
        clsDonneesUtilisateurEllisphere.ProgressBarModifierMax = dtbOperations.Rows.Count - 1
        bgw.ReportProgress(2, clsDonneesUtilisateurEllisphere)
        For Each drw As DataRow In dtbOperations.Rows
            If bgw.CancellationPending Then Exit Sub
            Dim intType As Integer = CInt(drw("TYPE_OPE"))
            Dim strLogin As String = drw("LOGIN_COFACE").ToString
            Dim strContrat As String = "", strPrefixe As String = ""
            ' The queue row keeps the login and the encrypted password but no contract or prefix.
            ' These come from the cached account with the same login and stay empty when none
            ' matches.
            CompteParLogin(strLogin, strContrat, strPrefixe)
            Dim blnFait As Boolean = False
            ' Only types 1 and 2 are sent; a row of any other type is never marked done and stays
            ' queued.
            If intType = 1 OrElse intType = 2 Then
                blnFait = EllisphereGererSurveillance(intType, drw("CLI_SIREN").ToString, strLogin, TurboDLL.General.DeCrypter(drw("PWD_COFACE").ToString), strContrat, strPrefixe)
            End If
            ' A row leaves the queue only once the service took it.
            If blnFait Then
                ' Deleted by the same three keys that EllisphereAjoutOperationListe checks against
                ' duplicates, so the entry just handled is the one removed.
                ExecuterRequete("DELETE FROM liste_operations WHERE CLI_SIREN=@CLI_SIREN AND TYPE_OPE=@TYPE_OPE AND LOGIN_COFACE=@LOGIN_COFACE;", ListeBDD.COFACERATING, False, Nothing, True, -1,
                                Parametres("@CLI_SIREN", drw("CLI_SIREN").ToString, "@TYPE_OPE", intType, "@LOGIN_COFACE", strLogin))
            End If
            bgw.ReportProgress(1, clsDonneesUtilisateurEllisphere)
        Next
    End Sub

    Private Sub EllisphereSynchroListesSurveillance(ByVal bgw As System.ComponentModel.BackgroundWorker)
        ' Without cached accounts there is nothing to read; the accounts are not reloaded here.
        If DataViewRecupereeCompteEllisphere Is Nothing Then Exit Sub
        clsDonneesUtilisateurEllisphere.TextStatusBar = "Synchro Ellisphere en cours"
        bgw.ReportProgress(-1, clsDonneesUtilisateurEllisphere)
        Dim lstLogins As New List(Of String)
        For Each drv As DataRowView In DataViewRecupereeCompteEllisphere
            If bgw.CancellationPending Then Exit Sub
            Dim strLogin As String = drv("ELLI_LOGIN").ToString
            ' Several companies may share one account, so each distinct non-empty login is queried
            ' once.
            If strLogin = "" OrElse lstLogins.Contains(strLogin) Then Continue For
            lstLogins.Add(strLogin)
            Dim objRequete As New Svc_ConsultListRequest
            ' The stored password is decrypted for the request; the contract and prefix columns go
            ' in as they are.
            objRequete.admin = Administration(strLogin, TurboDLL.General.DeCrypter(drv("ELLI_MDP").ToString), drv("ELLI_NumContrat").ToString, drv("ELLI_NumClient").ToString)
            objRequete.request = New Svc_ConsultListRequestRequest
            ' The criteria object is left empty, so no filter is put on the list.
            objRequete.request.listCriteria = New Svc_ConsultListRequestRequestListCriteria
            Dim objReponse As Svc_ConsultListResponse = Nothing
            Dim strErreur As String = ""
            ' An account whose call fails or whose answer has no company is skipped silently.
            ' OrElse keeps objReponse from being read when Appeler returned False.
            If Not Appeler("svcConsultList", objRequete, objReponse, strErreur) OrElse objReponse.response Is Nothing OrElse objReponse.response.company Is Nothing Then Continue For
            clsDonneesUtilisateurEllisphere.ProgressBarModifierMin = 0
            ' Bounds are reset for each account, so the bar restarts with each list.
            clsDonneesUtilisateurEllisphere.ProgressBarModifierMax = objReponse.response.company.Count - 1
            bgw.ReportProgress(2, clsDonneesUtilisateurEllisphere)
            For Each objSociete As Svc_ConsultListResponseResponseCompany In objReponse.response.company
                If bgw.CancellationPending Then Exit Sub
                ' Entries lacking an id or a score are skipped but still advance the bar.
                If objSociete.id IsNot Nothing AndAlso objSociete.score IsNot Nothing Then
                    Dim objInfos As New clsEllisphereInfosTireIssuEllisphere
                    objInfos.SIREN = objSociete.id.Value
                    objInfos.Cote = objSociete.score.Value
                    ' Only the SIREN and the score are known here, so no history is written and
                    ' Tendance keeps its empty default in the UPDATE.
                    EllisphereEnregistrerRating(objInfos, False)
                End If
                bgw.ReportProgress(1, clsDonneesUtilisateurEllisphere)
            Next
        Next
    End Sub

    ''' <summary>Rating of one drawee fetched now (client and bill forms).</summary>
    Public Function EllisphereSynchroUnitaire(ByVal intIdSociete As Integer, Optional ByVal strLogin As String = Nothing, Optional ByVal strMDP As String = Nothing,
                                              Optional ByVal strContrat As String = Nothing, Optional ByVal strPrefixe As String = Nothing,
                                              Optional ByVal strSIREN As String = "", Optional ByVal blnAfficherErreurs As Boolean = True) As Boolean
        ' True when neither problem flag is set; with blnAfficherErreurs the reason has already
        ' been shown.
        Dim objInfos As clsEllisphereInfosTireIssuEllisphere = EllisphereSynchroUnitaireReturnObj(strSIREN, intIdSociete, strLogin, strMDP, strContrat, strPrefixe, blnAfficherErreurs)
        Return Not (objInfos.ProblemeEllisphere OrElse objInfos.ProblemeAutre)
    End Function

    ''' <summary>The report of the SIREN is fetched and archived, its rating stored, and its data returned.</summary>
    Public Function EllisphereSynchroUnitaireReturnObj(ByVal strSIREN As String, ByVal intIdSociete As Integer, Optional ByVal strLogin As String = Nothing, Optional ByVal strMDP As String = Nothing,
                                                       Optional ByVal strContrat As String = Nothing, Optional ByVal strPrefixe As String = Nothing,
                                                       Optional ByVal blnAfficherErreurs As Boolean = True) As clsEllisphereInfosTireIssuEllisphere
        ' Credentials left Nothing make EllisphereRecupJSONRapport take the company's account.
        Dim objInfos As clsEllisphereInfosTireIssuEllisphere = EllisphereRecupJSONRapport(intIdSociete, "", strSIREN, "", strLogin, strMDP, strContrat, strPrefixe)
        If objInfos.ProblemeEllisphere OrElse objInfos.ProblemeAutre Then
            ' Errors are shown only on request; the caller gets the flags and the message either
            ' way.
            If blnAfficherErreurs Then EllisphereGestionErreurs(objInfos, False)
        Else
            ' On success the current score, the trend and the five historical scores with their
            ' dates are written.
            EllisphereEnregistrerRating(objInfos, True)
        End If
        Return objInfos
    End Function

#End Region

#Region "Comptes, migration, liste des opérations"

    Public Sub EllisphereRecupererListeComptesEllisphere()
        ' Each company row carries its account columns through ID_COFACE; a company without an
        ' account gives no row at all.
        Dim dtb As DataTable = RecupererDonneesBase("SELECT * FROM SOCIETE,COMPTE_COFACE WHERE COMPTE_COFACE.ID_COFACE=SOCIETE.ID_COFACE;", AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        If dtb Is Nothing OrElse dtb.Rows.Count = 0 Then
            DataViewRecupereeCompteEllisphere = Nothing
        Else
            DataViewRecupereeCompteEllisphere = New DataView(dtb)
            ' Sorted on SOC_CODE because CompteSociete finds accounts with DataView.Find, which
            ' searches the sort key, so the company id it passes is matched against SOC_CODE.
            DataViewRecupereeCompteEllisphere.Sort = "SOC_CODE"
        End If
    End Sub

    ''' <summary>True when there are accounts and each has its Ellisphere login and contract.</summary>
    Public Function EllisphereMigrationEffectuee() As Boolean
        Dim dtb As DataTable = RecupererDonneesBase("SELECT ELLI_LOGIN, ELLI_NumContrat FROM COMPTE_COFACE;", AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        ' Having no account at all also counts as not migrated.
        If dtb Is Nothing OrElse dtb.Rows.Count = 0 Then Return False
        For Each drw As DataRow In dtb.Rows
            ' One account lacking its login or its contract number is enough for False.
            ' EllisphereEffectuerMigration fills the login but not the contract number, so this
            ' can stay False after it ran.
            If drw("ELLI_LOGIN").ToString = "" OrElse drw("ELLI_NumContrat").ToString = "" Then Return False
        Next
        Return True
    End Function

    ''' <summary>The Coface logins are carried over to the Ellisphere columns where these are empty.</summary>
    Public Function EllisphereEffectuerMigration() As Boolean
        ' Only rows whose login is NULL or empty are touched, so a second run leaves migrated rows
        ' alone. The result is True whenever ExecuterRequete returns zero or more, an update of no
        ' row included.
        Return ExecuterRequete("UPDATE COMPTE_COFACE SET ELLI_LOGIN=LOGIN, ELLI_MDP=MDP, ELLI_NumClient=@PREFIXE WHERE ELLI_LOGIN IS NULL OR ELLI_LOGIN='';",
                               AccesModules.ListeModule.ModuleSociete.BDD(), False, Nothing, True, -1, Parametres("@PREFIXE", "DORVOTOR")) >= 0
    End Function

    ''' <summary>
    ''' Queues a portfolio operation (1 watch, 2 stop watching) for the next synchronisation. The
    ''' company's account is used unless credentials are given. False when nothing was queued.
    ''' </summary>
    Public Function EllisphereAjoutOperationListe(ByVal intTypeOperation As Integer, ByVal strSIREN As String, Optional ByVal intIdSociete As Integer = -1,
                                                  Optional ByVal strLogin As String = Nothing, Optional ByVal strMDP As String = Nothing,
                                                  Optional ByVal strContrat As String = Nothing, Optional ByVal strPrefixe As String = Nothing) As Boolean
        ' A blank SIREN or a disabled module queues nothing.
        If gintActiverCofaceRating <> 1 OrElse Trim(strSIREN) = "" Then Return False
        ' -1 stands for the company currently selected.
        If intIdSociete = -1 Then intIdSociete = gintSocieteSelectionne
        ' Omitted optional arguments are Nothing, which VB compares equal to "", so leaving out
        ' both login and password takes the company's account.
        If strLogin = "" AndAlso strMDP = "" Then
            If Not CompteSociete(intIdSociete, strLogin, strMDP, strContrat, strPrefixe) Then Return False
        End If
        Dim dtb As DataTable = RecupererDonneesBase("SELECT * FROM liste_operations WHERE CLI_SIREN=@CLI_SIREN AND TYPE_OPE=@TYPE_OPE AND LOGIN_COFACE=@LOGIN_COFACE;", ListeBDD.COFACERATING, True, Nothing, -1, Nothing,
                                                    Parametres("@CLI_SIREN", strSIREN, "@TYPE_OPE", intTypeOperation, "@LOGIN_COFACE", strLogin))
        ' When the same SIREN, type and login are already queued, nothing is added and False comes
        ' back.
        If dtb IsNot Nothing AndAlso dtb.Rows.Count > 0 Then Return False
        ' The password is stored encrypted and decrypted when the worker sends the operation; True
        ' only when the insert reports at least one row.
        Return ExecuterRequete("INSERT INTO liste_operations (LOGIN_COFACE, PWD_COFACE, NUM_SCRL, CLI_SIREN, TYPE_OPE) VALUES (@LOGIN_COFACE, @PWD_COFACE, @NUM_SCRL, @CLI_SIREN, @TYPE_OPE);",
                               ListeBDD.COFACERATING, False, Nothing, True, -1,
                               Parametres("@LOGIN_COFACE", strLogin, "@PWD_COFACE", TurboDLL.General.Crypter(strMDP), "@NUM_SCRL", "", "@CLI_SIREN", strSIREN, "@TYPE_OPE", intTypeOperation)) > 0
    End Function

    ''' <summary>Checks an account against the service (the accounts form's Test button).</summary>
    Public Function EllisphereTestConnexion(ByVal strLogin As String, ByVal strMDP As String, ByVal strContrat As String, ByVal strPrefixe As String) As Boolean
        ' A list query used only as a probe: any answer without an error code proves the
        ' credentials.
        Dim objRequete As New Svc_ListUserListRequest
        ' Here the password is taken as typed, not decrypted like the stored ones.
        objRequete.admin = Administration(strLogin, strMDP, strContrat, strPrefixe)
        Dim objReponse As Svc_ListUserListResponse = Nothing
        Dim strErreur As String = ""
        If Appeler("svcListUserList", objRequete, objReponse, strErreur) Then
            MessageBox.Show(TurboDLL.General.Traduire("Connexion à Ellisphere réussie."), "Ellisphere", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return True
        End If
        MessageBox.Show(TurboDLL.General.Traduire("Connexion à Ellisphere impossible.") & vbNewLine & strErreur, "Ellisphere", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Return False
    End Function

#End Region

#Region "Recherche, rapports"

    ''' <summary>Companies matching a name and place (or a SIREN), in TableSocietes.</summary>
    Public Function EllisphereRechercherSociete(ByVal intIdSociete As Integer, Optional ByVal strLogin As String = Nothing, Optional ByVal strMDP As String = Nothing,
                                                Optional ByVal strContrat As String = Nothing, Optional ByVal strPrefixe As String = Nothing,
                                                Optional ByVal strRS As String = "", Optional ByVal strCP As String = "", Optional ByVal strVille As String = "",
                                                Optional ByVal strAdresse As String = "", Optional ByVal blnRechercheEtendue As Boolean = False,
                                                Optional ByVal strSIREN As String = "") As clsEllisphereInfosTireIssuEllisphere
        ' Every failure comes back inside the returned object rather than as an exception.
        Dim objInfos As New clsEllisphereInfosTireIssuEllisphere
        ' The account is looked up only when neither login nor password was given; Nothing equals
        ' "" in VB.
        If strLogin = "" AndAlso strMDP = "" AndAlso Not CompteSociete(intIdSociete, strLogin, strMDP, strContrat, strPrefixe) Then
            objInfos.ProblemeAutre = True
            objInfos.MessageErreur = TurboDLL.General.Traduire("Aucun compte Ellisphere n'est associé à cette société.")
            Return objInfos
        End If
        Dim objRequete As New Svc_SearchRequest
        objRequete.admin = Administration(strLogin, strMDP, strContrat, strPrefixe)
        objRequete.request = New Svc_SearchRequestRequest
        objRequete.request.searchCriteria = New Svc_SearchRequestRequestSearchCriteria
        ' A SIREN, when given, replaces the name and place criteria entirely.
        If Trim(strSIREN) <> "" Then
            objRequete.request.searchCriteria.id = New Id With {.type = IdType.register, .idName = "SIREN", .Value = Trim(strSIREN)}
        Else
            objRequete.request.searchCriteria.name = strRS
            ' The search is limited to French addresses; postal code and street line are added
            ' only when typed.
            objRequete.request.searchCriteria.address = New Address With {.cityName = strVille, .country = New Country With {.code = "FR"}}
            If strCP <> "" Then objRequete.request.searchCriteria.address.cityCode = New List(Of CityCode) From {New CityCode With {.Value = strCP}}
            If strAdresse <> "" Then objRequete.request.searchCriteria.address.addressLine = New List(Of AddressAddressLine) From {New AddressAddressLine With {.Value = strAdresse}}
        End If
        ' Extended search drops the main-establishment restriction and turns on phonetic matching;
        ' the default does the reverse.
        objRequete.request.searchOptions = New SearchOptions With {.mainOnly = Not blnRechercheEtendue, .phoneticSearch = blnRechercheEtendue}
        Dim objReponse As Svc_SearchResponse = Nothing
        ' Appeler leaves objReponse Nothing when transport or parsing failed and sets it when the
        ' service answered with an error code, and that difference picks the flag.
        If Not Appeler("svcSearch", objRequete, objReponse, objInfos.MessageErreur) Then
            objInfos.ProblemeEllisphere = objReponse IsNot Nothing
            objInfos.ProblemeAutre = objReponse Is Nothing
            Return objInfos
        End If
        If objReponse.response IsNot Nothing AndAlso objReponse.response.Items IsNot Nothing Then
            ' Items of any type other than Entity are ignored.
            For Each objItem As Object In objReponse.response.Items
                Dim objEntite As Entity = TryCast(objItem, Entity)
                If objEntite Is Nothing Then Continue For
                Dim drw As DataRow = objInfos.TableSocietes.NewRow
                ' Only the first name and, below, the first address are kept.
                If objEntite.name IsNot Nothing AndAlso objEntite.name.Count > 0 Then drw("RAISON_SOCIALE") = objEntite.name(0).Value
                If objEntite.id IsNot Nothing Then
                    For Each objId As EntityID In objEntite.id
                        ' With several register ids the last one wins.
                        If objId.type = IdType.register Then drw("SIREN") = objId.Value
                    Next
                End If
                If objEntite.address IsNot Nothing AndAlso objEntite.address.Count > 0 Then
                    Dim objAdresse As Address = objEntite.address(0)
                    ' Address lines are joined by single spaces: {"12 RUE A", "BAT B"} gives "12
                    ' RUE A BAT B".
                    If objAdresse.addressLine IsNot Nothing Then drw("ADRESSE") = String.Join(" ", objAdresse.addressLine.Select(Function(l) l.Value))
                    drw("VILLE") = objAdresse.cityName
                    If objAdresse.cityCode IsNot Nothing AndAlso objAdresse.cityCode.Count > 0 Then drw("CODE_POSTAL") = objAdresse.cityCode(0).Value
                    If objAdresse.country IsNot Nothing Then drw("CODE_PAYS") = objAdresse.country.code
                End If
                If objEntite.activity IsNot Nothing Then
                    drw("ACTIVITE") = objEntite.activity.Value
                    drw("CODE_NAF") = objEntite.activity.code
                End If
                If objEntite.communication IsNot Nothing Then
                    For Each objComm As Communication In objEntite.communication
                        ' Each communication type fills its own column. A repeated type keeps its
                        ' last value, and other types are dropped.
                        Select Case objComm.type
                            Case CommunicationType.phone : drw("TELEPHONE") = objComm.Value
                            Case CommunicationType.fax : drw("FAX") = objComm.Value
                            Case CommunicationType.mail : drw("MAIL") = objComm.Value
                            Case CommunicationType.url : drw("URL") = objComm.Value
                        End Select
                    Next
                End If
                objInfos.TableSocietes.Rows.Add(drw)
            Next
        End If
        Return objInfos
    End Function

    ''' <summary>
    ''' The client form's look-up: by SIREN when typed, else by name and place; several companies (or none,
    ''' which it says) are offered in FormEllisphereChoixSociete, whose choice comes back with its report.
    ''' </summary>
    Public Function EllisphereRecupInfoSociete(ByVal objSaisie As clsEllisphereInfosTireSaisieClient) As clsEllisphereInfosTireIssuEllisphere
        ' A typed SIREN skips the search; errors are not shown here but returned in the flags.
        If Trim(objSaisie.SIREN) <> "" Then
            Return EllisphereSynchroUnitaireReturnObj(Trim(objSaisie.SIREN), objSaisie.idSociete, , , , , False)
        End If
        Dim objRecherche As clsEllisphereInfosTireIssuEllisphere = EllisphereRechercherSociete(objSaisie.idSociete, , , , , objSaisie.RS, objSaisie.CP, objSaisie.Ville, objSaisie.Adresse1, False)
        ' Search failures go straight back to the caller.
        If objRecherche.ProblemeEllisphere OrElse objRecherche.ProblemeAutre Then Return objRecherche
        ' Exactly one match needs no choice, and its report is ordered at once.
        If objRecherche.TableSocietes.Rows.Count = 1 Then
            Return EllisphereSynchroUnitaireReturnObj(objRecherche.TableSocietes.Rows(0)("SIREN").ToString, objSaisie.idSociete, , , , , False)
        End If
        ' Zero or several matches open the choice form with the count, the rows and the typed
        ' name.
        Dim frmChoix As New FormEllisphereChoixSociete(objRecherche.TableSocietes.Rows.Count, objRecherche.TableSocietes, objSaisie.RS)
        ' The form must close with OK and leave a result object in Tag; anything else counts as a
        ' cancel.
        If frmChoix.ShowDialog() = DialogResult.OK AndAlso TypeOf frmChoix.Tag Is clsEllisphereInfosTireIssuEllisphere Then
            Return DirectCast(frmChoix.Tag, clsEllisphereInfosTireIssuEllisphere)
        End If
        ' A cancel is reported through AnnulationUtilisateur with both problem flags False;
        ' EllisphereEasynageMAJClient tests it and then updates nothing.
        Dim objAnnule As New clsEllisphereInfosTireIssuEllisphere
        objAnnule.AnnulationUtilisateur = True
        Return objAnnule
    End Function

    ''' <summary>
    ''' Orders the report of a company, archives it (encrypted) and puts it where the report viewer
    ''' reads it, and returns its identity and rating.
    ''' </summary>
    Public Function EllisphereRecupJSONRapport(ByVal intIDSociete As Integer, Optional ByVal strNumEllisphere As String = "", Optional ByVal strSIRENClient As String = "",
                                               Optional ByVal strNumEasy As String = "", Optional ByVal strLogin As String = Nothing, Optional ByVal strMDP As String = Nothing,
                                               Optional ByVal strContrat As String = Nothing, Optional ByVal strPrefixe As String = Nothing) As clsEllisphereInfosTireIssuEllisphere
        Dim objInfos As New clsEllisphereInfosTireIssuEllisphere
        ' The SIREN typed for the client wins over strNumEllisphere; when both are blank the call
        ' stops here, before any network call.
        objInfos.SIREN = Trim(strSIRENClient)
        If objInfos.SIREN = "" Then objInfos.SIREN = Trim(strNumEllisphere)
        If objInfos.SIREN = "" Then
            objInfos.ProblemeAutre = True
            objInfos.MessageErreur = TurboDLL.General.Traduire("Le numéro SIREN est vide.")
            Return objInfos
        End If
        ' Credentials not given are taken from the company's account.
        If strLogin = "" AndAlso strMDP = "" AndAlso Not CompteSociete(intIDSociete, strLogin, strMDP, strContrat, strPrefixe) Then
            objInfos.ProblemeAutre = True
            objInfos.MessageErreur = TurboDLL.General.Traduire("Aucun compte Ellisphere n'est associé à cette société.")
            Return objInfos
        End If

        ' Product range from the ini file. "-1" is the read's default and, like an empty value,
        ' falls back to gstrProduitEllisphere.
        Dim strProduit As String = IniRalreRex().LireINI("Ellisphere", "Produit", "-1")
        If strProduit = "-1" OrElse strProduit = "" Then strProduit = gstrProduitEllisphere
        Dim objRequete As New Svc_OnlineOrderRequest
        objRequete.admin = Administration(strLogin, strMDP, strContrat, strPrefixe)
        objRequete.request = New Svc_OnlineOrderRequestRequest
        objRequete.request.country = New Country With {.code = "FR"}
        objRequete.request.id = New Id With {.type = IdType.register, .idName = "SIREN", .Value = objInfos.SIREN}
        objRequete.request.product = New Product With {.range = strProduit}
        ' XML delivery is asked for because the answer is parsed with XmlDocument below.
        objRequete.request.deliveryOptions = New DeliveryOptions With {.format = DeliveryOptionsFormat.XML}

        Dim strReponse As String = ""
        ' Poster rather than Appeler: the answer is read node by node, and only its report part is
        ' deserialized into reportEssentiel.report.
        If Not Poster("svcOnlineOrder", objRequete, strReponse, objInfos.MessageErreur) Then
            objInfos.ProblemeAutre = True
            Return objInfos
        End If
        Try
            Dim xmlDoc As New XmlDocument
            ' With no resolver, external DTDs and entities named in the answer are not fetched
            ' while loading.
            xmlDoc.XmlResolver = Nothing
            xmlDoc.LoadXml(strReponse)
            Dim xmlResultat As XmlNode = xmlDoc.SelectSingleNode("//result")
            ' A result node whose majorCode is other than "0" is the service's refusal; a missing
            ' result node or code counts as success.
            If xmlResultat IsNot Nothing AndAlso xmlResultat.SelectSingleNode("majorCode") IsNot Nothing AndAlso xmlResultat.SelectSingleNode("majorCode").InnerText <> "0" Then
                objInfos.ProblemeEllisphere = True
                objInfos.MessageErreur = If(xmlResultat.SelectSingleNode("majorMessage") Is Nothing, "", xmlResultat.SelectSingleNode("majorMessage").InnerText)
                Return objInfos
            End If
            ' The first report element anywhere in the answer; without one there is nothing to
            ' store.
            Dim xmlRapport As XmlNode = xmlDoc.SelectSingleNode("//report")
            If xmlRapport Is Nothing Then
                objInfos.ProblemeEllisphere = True
                objInfos.MessageErreur = TurboDLL.General.Traduire("Aucun rapport renvoyé.")
                Return objInfos
            End If
            Dim objRapport As reportEssentiel.report
            Using lecteur As New XmlNodeReader(xmlRapport)
                ' XmlNodeReader lets the serializer start at the report node instead of the
                ' envelope.
                objRapport = DirectCast(New XmlSerializer(GetType(reportEssentiel.report)).Deserialize(lecteur), reportEssentiel.report)
            End Using
            ' Filling comes before archiving because it may replace SIREN with the report's
            ' companyId, which then names the archive.
            RemplirInfosDepuisRapport(objRapport, objInfos)
            ' The report object is stored as JSON, encrypted in the archive and plain for the
            ' viewer.
            ArchiverRapport(objInfos.SIREN, Newtonsoft.Json.JsonConvert.SerializeObject(objRapport))
        Catch ex As Exception
            ' Any parse, deserialization or file error ends as ProblemeAutre with the exception
            ' text, and EllisphereSynchroUnitaireReturnObj then writes no rating.
            objInfos.ProblemeAutre = True
            objInfos.MessageErreur = ex.Message
        End Try
        Return objInfos
    End Function

    ''' <summary>True when a report of the SIREN is archived (on the given day, when one is given).</summary>
    Public Function EllisphereVeriferPresenceRapportJSONArchive(ByVal strSIREN As String, Optional ByVal DateRapport As Object = Nothing) As Boolean
        If Trim(strSIREN) = "" Then Return False
        Dim strRepertoire As String = RepertoireRapports()
        If Not Directory.Exists(strRepertoire) Then Return False
        ' Files are matched by the SIREN anywhere in their name, then kept only with a .js
        ' extension in any letter case.
        For Each strFichier As String In Directory.GetFiles(strRepertoire, "*" & strSIREN & "*")
            If StrComp(Path.GetExtension(strFichier), ".JS", CompareMethod.Text) <> 0 Then Continue For
            ' With no date given, any archived report counts.
            If DateRapport Is Nothing Then Return True
            ' The date is checked against the file's creation time, not against the date written
            ' in its name.
            If IsDate(DateRapport) AndAlso CDate(DateRapport).Date = File.GetCreationTime(strFichier).Date Then Return True
        Next
        Return False
    End Function

    ''' <summary>Shows the report last written to data\rapport_new_total.json in the report viewer.</summary>
    Public Sub EllisphereOuvrirRapport()
        ' The viewer page reads the data file that FichierRapportCourant names; when the page is
        ' missing, that JSON file itself is opened.
        Dim strPage As String = Path.Combine(Application.StartupPath, "rapportturborating", "index.html")
        If Not File.Exists(strPage) Then strPage = FichierRapportCourant()
        Try
            ' UseShellExecute hands the file to the program registered for its type; a failure is
            ' shown, not thrown.
            Process.Start(New ProcessStartInfo(strPage) With {.UseShellExecute = True})
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Ellisphere", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>Tells the user why the service gave nothing (silently traced when blnSilencieux).</summary>
    Public Sub EllisphereGestionErreurs(ByVal objInfos As clsEllisphereInfosTireIssuEllisphere, ByVal blnSilencieux As Boolean)
        ' Nothing is said when there is no object or no problem flag, so a user cancellation alone
        ' shows nothing.
        If objInfos Is Nothing OrElse Not (objInfos.ProblemeEllisphere OrElse objInfos.ProblemeAutre) Then Exit Sub
        ' ProblemeEllisphere means the service answered with a refusal; ProblemeAutre covers
        ' everything else and is shown as unreachable.
        Dim strMessage As String = If(objInfos.ProblemeEllisphere, TurboDLL.General.Traduire("Le service Ellisphere a refusé la demande."), TurboDLL.General.Traduire("Le service Ellisphere est injoignable."))
        If objInfos.MessageErreur <> "" Then strMessage &= vbNewLine & objInfos.MessageErreur
        If blnSilencieux Then
            Trace.WriteLine("Ellisphere : " & strMessage)
        Else
            MessageBox.Show(strMessage, "Ellisphere", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

#End Region

#Region "Sirénisation des tirés"

    Public Sub EllisphereGestionEasynage()
        Dim frmTraitement As New FormTraitementEasynageCofaceRating
        ' Only a Retry result from the treatment form raises the alert.
        If frmTraitement.ShowDialog() = DialogResult.Retry Then
            AlerteAfficherMessage(1123, "", "", "")
        End If
    End Sub

    ''' <summary>
    ''' Fills the client's blank fields from the service's data; the SIREN is always written.
    ''' True when the client row was updated.
    ''' </summary>
    Public Function EllisphereEasynageMAJClient(ByVal objSaisie As clsEllisphereInfosTireSaisieClient, ByVal objIssu As Object) As Boolean
        ' Takes Object so callers can pass the look-up result as it comes. Any other type, a
        ' failed look-up or a cancel updates nothing.
        Dim objInfos As clsEllisphereInfosTireIssuEllisphere = TryCast(objIssu, clsEllisphereInfosTireIssuEllisphere)
        If objInfos Is Nothing OrElse objInfos.ProblemeEllisphere OrElse objInfos.ProblemeAutre OrElse objInfos.AnnulationUtilisateur Then Return False
        Dim lstSet As New List(Of String)
        Dim lstValeurs As New List(Of Object)
        ' Adds column=@column and its value only when the user left that field blank, so typed
        ' values are never overwritten; the service value goes in even when it is empty.
        Dim Ajouter = Sub(strChamp As String, strSaisi As String, strIssu As String)
                          If strSaisi = "" Then
                              lstSet.Add(strChamp & "=@" & strChamp)
                              lstValeurs.Add("@" & strChamp) : lstValeurs.Add(strIssu)
                          End If
                      End Sub
        Ajouter("CLI_AD1", objSaisie.Adresse1, objInfos.Adresse1)
        Ajouter("CLI_AD2", objSaisie.Adresse2, objInfos.Adresse2)
        Ajouter("CLI_CP", objSaisie.CP, objInfos.CP)
        Ajouter("CLI_VILLE", objSaisie.Ville, objInfos.Ville)
        Ajouter("CLI_TEL", objSaisie.Tel, objInfos.Tel)
        ' Mail is handled apart: an empty service mail is written as NULL instead of an empty
        ' string.
        If objSaisie.MAIL = "" Then
            lstSet.Add("CLI_MAIL=@CLI_MAIL")
            lstValeurs.Add("@CLI_MAIL") : lstValeurs.Add(If(objInfos.MAIL = "", CObj(DBNull.Value), objInfos.MAIL))
        End If
        ' The SIREN is written whether or not one was typed.
        lstSet.Add("CLI_SIREN=@CLI_SIREN")
        lstValeurs.Add("@CLI_SIREN") : lstValeurs.Add(objInfos.SIREN)
        ' Names and values alternate in one list, the shape Parametres expects. With only the city
        ' blank and a mail typed, this gives SET CLI_VILLE=@CLI_VILLE, CLI_SIREN=@CLI_SIREN and
        ' three pairs.
        lstValeurs.Add("@ID_CLIENT") : lstValeurs.Add(objSaisie.idTire)
        ' Runs against the portfolio base; True when at least one client row changed.
        Return ExecuterRequete("UPDATE CLIENT SET " & String.Join(", ", lstSet) & " WHERE ID_CLIENT=@ID_CLIENT;", AccesModules.ListeModule.ModulePortefeuille.BDD(), True, Nothing, True, -1,
                               Parametres(lstValeurs.ToArray())) > 0
    End Function

#End Region

#Region "Outils"

    Private Function IniRalreRex() As GestionDesFichiersIni.GestionFichierIni
        ' A fresh reader for each call, on the file beside the executable, so an edit to the file
        ' is seen by the next read.
        Return New GestionDesFichiersIni.GestionFichierIni(Path.Combine(My.Application.Info.DirectoryPath, "RalreRex.ini"))
    End Function

    Private Function RepertoireRapports() As String
        Return Path.Combine(BaseDeDonnees.gstrCheminDonnees, "Rapports JSON")
    End Function

    Private Function FichierRapportCourant() As String
        Return Path.Combine(Application.StartupPath, "rapportturborating", "data", "rapport_new_total.json")
    End Function

    ''' <summary>"dd-MM-yyyy SIREN.js", encrypted, replaces the same day's; the viewer's copy is plain.</summary>
    Private Sub ArchiverRapport(ByVal strSIREN As String, ByVal strJSON As String)
        ' The folder is created on demand. The same day and the same SIREN give the same name, so
        ' a later report that day replaces the earlier one.
        Directory.CreateDirectory(RepertoireRapports())
        ' The archive is written encrypted, in the system's default encoding.
        File.WriteAllText(Path.Combine(RepertoireRapports(), Format(Today, "dd-MM-yyyy") & " " & strSIREN & ".js"), TurboDLL.General.Crypter(strJSON), Encoding.Default)
        Directory.CreateDirectory(Path.GetDirectoryName(FichierRapportCourant()))
        ' The viewer's copy is overwritten at each archived report, so it holds the last one
        ' fetched, whatever the company.
        File.WriteAllText(FichierRapportCourant(), strJSON, Encoding.UTF8)
    End Sub

    Private Sub RemplirInfosDepuisRapport(ByVal objRapport As reportEssentiel.report, ByVal objInfos As clsEllisphereInfosTireIssuEllisphere)
        ' Any part of the report may be missing; whatever is absent leaves the object's defaults.
        Dim objIdentite = objRapport.identityModule
        If objIdentite IsNot Nothing Then
            If objIdentite.companyId IsNot Nothing AndAlso objIdentite.companyId.Value <> "" Then objInfos.SIREN = objIdentite.companyId.Value
            objInfos.RS = If(objIdentite.officialCompanyName, "")
            ' The head establishment is preferred, and the main establishment is used when there
            ' is none.
            Dim objEtab = If(objIdentite.headEstablishment, objIdentite.mainEstablishment)
            If objEtab IsNot Nothing Then
                If objEtab.address IsNot Nothing Then
                    Dim a = objEtab.address
                    ' The ready-made address line when present, else number, letter and street
                    ' name: "12", "B" and "RUE X" give "12B RUE X".
                    objInfos.Adresse1 = Trim(If(a.address, Trim(a.wayNumber & a.wayLetter & " " & a.wayName)))
                    objInfos.Adresse2 = If(a.addressComplement, "")
                    ' "75008 PARIS": the postal code, then the town.
                    Dim strCPVille As String = Trim(If(a.postalDelivery, ""))
                    Dim intEspace As Integer = strCPVille.IndexOf(" "c)
                    ' Split at the first space only. Since the text was trimmed, the > 0 test
                    ' sends a text without a space, such as "PARIS", entirely to the town and
                    ' leaves the postal code empty.
                    If intEspace > 0 Then
                        objInfos.CP = strCPVille.Substring(0, intEspace)
                        objInfos.Ville = Trim(strCPVille.Substring(intEspace + 1))
                    Else
                        objInfos.Ville = strCPVille
                    End If
                End If
                If objEtab.phoneNumber IsNot Nothing Then objInfos.Tel = If(objEtab.phoneNumber.Value, "")
                objInfos.MAIL = If(objEtab.email, "")
            End If
        End If
        Dim objScore = objRapport.scoreModule
        If objScore IsNot Nothing Then
            objInfos.Cote = ValeurScore(objScore.actualScore)
            ' The five history slots are read in order into CA1..CA5 and DA1..DA5.
            Dim tabHistorique() As reportEssentiel.ScoreElement = {objScore.historicalScoreS1, objScore.historicalScoreS2, objScore.historicalScoreS3, objScore.historicalScoreS4, objScore.historicalScoreS5}
            Dim tabCotes(4) As String, tabDates(4) As Object
            For i As Integer = 0 To 4
                tabCotes(i) = ValeurScore(tabHistorique(i))
                ' A date is kept only when its slot has a score and a parsable update value;
                ' otherwise it is DBNull, so a slot without a score never carries a date.
                tabDates(i) = If(tabHistorique(i) Is Nothing OrElse tabCotes(i) = "" OrElse tabHistorique(i).update Is Nothing OrElse Not IsDate(tabHistorique(i).update.Value), CObj(DBNull.Value), CObj(CDate(tabHistorique(i).update.Value)))
            Next
            objInfos.CA1 = tabCotes(0) : objInfos.CA2 = tabCotes(1) : objInfos.CA3 = tabCotes(2) : objInfos.CA4 = tabCotes(3) : objInfos.CA5 = tabCotes(4)
            objInfos.DA1 = tabDates(0) : objInfos.DA2 = tabDates(1) : objInfos.DA3 = tabDates(2) : objInfos.DA4 = tabDates(3) : objInfos.DA5 = tabDates(4)
            Dim dblActuelle, dblPrecedente As Double
            ' The trend compares the current score with the first history slot when both parse as
            ' numbers: current 7 and CA1 5 give "+", equal values give "=". Otherwise Tendance
            ' stays empty.
            If Double.TryParse(objInfos.Cote, dblActuelle) AndAlso Double.TryParse(objInfos.CA1, dblPrecedente) Then
                objInfos.Tendance = If(dblActuelle > dblPrecedente, "+", If(dblActuelle < dblPrecedente, "-", "="))
            End If
        End If
    End Sub

    Private Function ValeurScore(ByVal objElement As reportEssentiel.ScoreElement) As String
        ' A missing element or score gives "", which the callers read as no score.
        If objElement Is Nothing OrElse objElement.score Is Nothing Then Return ""
        Return If(objElement.score.Value, "")
    End Function

    ''' <summary>The drawee's rating and trend in RATING (rating base); the history too when blnHistorique.</summary>
    Private Sub EllisphereEnregistrerRating(ByVal objInfos As clsEllisphereInfosTireIssuEllisphere, ByVal blnHistorique As Boolean)
        ' Rows are keyed on the SIREN, so an object without one writes nothing.
        If objInfos.SIREN = "" Then Exit Sub
        ' Parameter names and values alternate in one list; the INSERT below builds its column
        ' list from these names.
        Dim lstValeurs As New List(Of Object) From {"@CLI_RATING", objInfos.Cote, "@CLI_TENDANCE", objInfos.Tendance, "@DATE_RATING", Date.Now}
        Dim strSet As String = "CLI_RATING=@CLI_RATING, CLI_TENDANCE=@CLI_TENDANCE, DATE_RATING=@DATE_RATING"
        If blnHistorique Then
            Dim tabCotes() As String = {objInfos.CA1, objInfos.CA2, objInfos.CA3, objInfos.CA4, objInfos.CA5}
            Dim tabDates() As Object = {objInfos.DA1, objInfos.DA2, objInfos.DA3, objInfos.DA4, objInfos.DA5}
            For i As Integer = 1 To 5
                ' History columns follow the pattern CLI_RATING_ANTERIEURi and
                ' DATE_RATING_ANTERIEUREi, for i from 1 to 5.
                strSet &= ", CLI_RATING_ANTERIEUR" & i & "=@CA" & i & ", DATE_RATING_ANTERIEURE" & i & "=@DA" & i
                lstValeurs.AddRange(New Object() {"@CA" & i, tabCotes(i - 1), "@DA" & i, tabDates(i - 1)})
            Next
        End If
        lstValeurs.AddRange(New Object() {"@CLI_SIREN", objInfos.SIREN})
        ' Update first; when no row is updated, the SIREN is not in RATING yet and it is inserted.
        If ExecuterRequete("UPDATE RATING SET " & strSet & " WHERE CLI_SIREN=@CLI_SIREN;", ListeBDD.COFACERATING, False, Nothing, True, -1, Parametres(lstValeurs.ToArray())) <= 0 Then
            Dim lstNoms As New List(Of String)
            ' Every even index of the list holds a parameter name.
            For i As Integer = 0 To lstValeurs.Count - 1 Step 2
                lstNoms.Add(CStr(lstValeurs(i)))
            Next
            ' Names map back to columns: "@CA3" gives CLI_RATING_ANTERIEUR3 and "@DA3" gives
            ' DATE_RATING_ANTERIEURE3, while any other name just loses its @, so "@CLI_RATING"
            ' gives CLI_RATING. The length test of 4 keeps "@CLI_..." names out of the first two
            ' cases.
            Dim strColonnes As String = String.Join(", ", lstNoms.Select(Function(n) If(n.Length = 4 AndAlso n.StartsWith("@CA"), "CLI_RATING_ANTERIEUR" & n.Substring(3), If(n.Length = 4 AndAlso n.StartsWith("@DA"), "DATE_RATING_ANTERIEURE" & n.Substring(3), n.Substring(1)))))
            ' The insert's result is not checked; a failure leaves RATING without the row.
            ExecuterRequete("INSERT INTO RATING (" & strColonnes & ") VALUES (" & String.Join(", ", lstNoms) & ");", ListeBDD.COFACERATING, False, Nothing, True, -1, Parametres(lstValeurs.ToArray()))
        End If
    End Sub

    ''' <summary>The account of a company (its Ellisphere login, password, contract and prefix).</summary>
    Private Function CompteSociete(ByVal intIdSociete As Integer, ByRef strLogin As String, ByRef strMDP As String, ByRef strContrat As String, ByRef strPrefixe As String) As Boolean
        ' Fills the cache on first use; if it is still Nothing afterwards, there are no accounts.
        If DataViewRecupereeCompteEllisphere Is Nothing Then EllisphereRecupererListeComptesEllisphere()
        If DataViewRecupereeCompteEllisphere Is Nothing Then Return False
        ' Find works on the SOC_CODE sort key, so intIdSociete is compared with SOC_CODE; -1 means
        ' the company has no account.
        Dim intPosition As Integer = DataViewRecupereeCompteEllisphere.Find(intIdSociete)
        If intPosition = -1 Then Return False
        Dim drv As DataRowView = DataViewRecupereeCompteEllisphere(intPosition)
        strLogin = drv("ELLI_LOGIN").ToString
        ' The password is stored encrypted and comes back decrypted through the ByRef argument.
        strMDP = TurboDLL.General.DeCrypter(drv("ELLI_MDP").ToString)
        strContrat = drv("ELLI_NumContrat").ToString
        strPrefixe = drv("ELLI_NumClient").ToString
        ' The ByRef values are set even when the login is empty, but False then says the account
        ' cannot be used.
        Return strLogin <> ""
    End Function

    Private Sub CompteParLogin(ByVal strLogin As String, ByRef strContrat As String, ByRef strPrefixe As String)
        ' A linear scan of the cache: the first account with that login gives the contract and
        ' prefix, and with no match the arguments keep their values.
        If DataViewRecupereeCompteEllisphere Is Nothing Then Exit Sub
        For Each drv As DataRowView In DataViewRecupereeCompteEllisphere
            If drv("ELLI_LOGIN").ToString = strLogin Then
                strContrat = drv("ELLI_NumContrat").ToString
                strPrefixe = drv("ELLI_NumClient").ToString
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>Adds (1) or removes (2) a company in the account's monitored list.</summary>
    Private Function EllisphereGererSurveillance(ByVal intTypeOperation As Integer, ByVal strSIREN As String, ByVal strLogin As String, ByVal strMDP As String,
                                                 ByVal strContrat As String, ByVal strPrefixe As String) As Boolean
        Dim objRequete As New Svc_ManageUserListRequest
        objRequete.admin = Administration(strLogin, strMDP, strContrat, strPrefixe)
        objRequete.request = New Svc_ManageUserListRequestRequest
        ' Type 1 adds the SIREN to the list and any other value deletes it; typeSpecified must be
        ' True, or XmlSerializer leaves the type out of the request.
        objRequete.request.action = New Svc_ManageUserListRequestRequestAction With {.type = If(intTypeOperation = 1, Svc_ManageUserListRequestRequestActionType.add, Svc_ManageUserListRequestRequestActionType.delete), .typeSpecified = True}
        objRequete.request.country = New Country With {.code = "FR"}
        objRequete.request.id = New Id With {.type = IdType.register, .idName = "SIREN", .Value = strSIREN}
        Dim objReponse As Svc_ManageUserListResponse = Nothing
        ' The error text is discarded; success alone decides whether the queue row is removed.
        Return Appeler("svcManageUserList", objRequete, objReponse, "")
    End Function

    Private Function Administration(ByVal strLogin As String, ByVal strMDP As String, ByVal strContrat As String, ByVal strPrefixe As String) As Admin
        Dim objAdmin As New Admin
        objAdmin.client = New Client With {.contractId = strContrat, .userPrefix = strPrefixe, .userId = strLogin, .password = strMDP}
        ' Every request carries the same header: contract, prefix, login and password, plus the
        ' application's product name and version and the time of the call.
        objAdmin.context = New Context With {.appId = New ContextAppId With {.Value = My.Application.Info.ProductName, .version = My.Application.Info.Version.ToString}, .date = Date.Now}
        Return objAdmin
    End Function

    ''' <summary>Posts a request and reads its answer; False with the reason when it failed.</summary>
    Private Function Appeler(Of TReponse As Class)(ByVal strService As String, ByVal objRequete As Object, ByRef objReponse As TReponse, ByRef strErreur As String) As Boolean
        Dim strReponse As String = ""
        ' On a transport failure objReponse stays Nothing, which callers use to tell it from a
        ' service error.
        If Not Poster(strService, objRequete, strReponse, strErreur) Then Return False
        Try
            Using lecteur As New StringReader(strReponse)
                ' The whole answer is deserialized into the expected response type.
                objReponse = DirectCast(New XmlSerializer(GetType(TReponse)).Deserialize(lecteur), TReponse)
            End Using
            ' The result property is found by reflection, so any response type with an
            ' ErrorResponse result is checked the same way; a type without one counts as success.
            Dim objResultat As ErrorResponse = TryCast(objReponse.GetType().GetProperty("result")?.GetValue(objReponse), ErrorResponse)
            ' An empty or "0" majorCode means success; otherwise objReponse is kept and only the
            ' message is returned.
            If objResultat IsNot Nothing AndAlso objResultat.majorCode <> "" AndAlso objResultat.majorCode <> "0" Then
                strErreur = objResultat.majorMessage
                Return False
            End If
            Return True
        Catch ex As Exception
            strErreur = ex.Message
            ' A parse failure clears objReponse, so callers read it like a transport failure.
            objReponse = Nothing
            Return False
        End Try
    End Function

    Private Function Poster(ByVal strService As String, ByVal objRequete As Object, ByRef strReponse As String, ByRef strErreur As String) As Boolean
        ' Service address from the ini file. "-1" is the read's default and, like an empty value,
        ' falls back to gstrURLEllisphere.
        Dim strURL As String = IniRalreRex().LireINI("Ellisphere", "URL", "-1")
        If strURL = "-1" OrElse strURL = "" Then strURL = gstrURLEllisphere
        Try
            Dim sbRequete As New StringBuilder
            Using ecrivain As New StringWriter(sbRequete)
                ' Serialized by its runtime type, so any generated request class can be passed as
                ' Object.
                Dim serialiseur As New XmlSerializer(objRequete.GetType())
                serialiseur.Serialize(ecrivain, objRequete)
            End Using
            ActivationTLS()
            Using client As New WebClient
                client.Encoding = Encoding.UTF8
                client.Headers(HttpRequestHeader.ContentType) = "application/xml; charset=utf-8"
                ' Trailing slashes are trimmed before the service name is appended, so a base
                ' ending in "/rest/" and svcSearch give ".../rest/svcSearch". An HTTP error status
                ' raises a WebException, which comes back here as its message.
                strReponse = client.UploadString(strURL.TrimEnd("/"c) & "/" & strService, "POST", sbRequete.ToString)
            End Using
            Return True
        Catch ex As Exception
            strErreur = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>Name/value pairs as the parameters TurboDLL's queries take.</summary>
    Private Function Parametres(ByVal ParamArray tabNomsValeurs() As Object) As List(Of SqlParameter)
        Dim lst As New List(Of SqlParameter)
        ' Items are read two by two, and a trailing name without a value is dropped: five items
        ' give two parameters.
        For i As Integer = 0 To tabNomsValeurs.Length - 2 Step 2
            ' Nothing becomes DBNull.Value; an empty string is passed as it is.
            lst.Add(New SqlParameter(CStr(tabNomsValeurs(i)), If(tabNomsValeurs(i + 1), DBNull.Value)))
        Next
        Return lst
    End Function

#End Region

End Module
