Imports System.IO
Imports System.Xml
Imports TurboDLL
Imports ADODB

Partial Module CofaceRating1
    Public clsDonneesUtilisateurCofaceRating As clsDonneesAAfficherCofaceRating = clsDonneesAAfficherCofaceRating.getInstance()
    Private DataViewRecupereeCompteCoface As DataView
    Private mstrSirenClient As String = ""

    ''' <summary>
    ''' Méthode incluant les méthodes pour lancer la synchro TurboRating
    ''' </summary>
    ''' <param name="strSirenClient">numéro de siren à synchroniser (optionnel)</param>
    ''' <remarks></remarks>
    Public Sub LancementCofaceRating(Optional ByVal strSirenClient As String = "")

        ' Utilisation de TurboRating car CofaceRating inaccessible
        If gintActiverCofaceRating = 1 Then

            Dim objIniFile As New GestionDesFichiersIni.GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "RalreRex.ini"))

            ' Lecture de l'URL stockée dans RalreRex.ini
            Dim strURL As String = objIniFile.LireINI("CofaceRating", "URL", "-1")
            ' The old host is rewritten in RalreRex.ini only. strURL keeps the old value here, but
            ' CofaceRatingRequeteEtRecupDonneesFichierXML rereads the ini, so requests pick up the
            ' new host.
            If strURL = "http://www.cofacerating.fr" Then
                objIniFile.EcrireINI("CofaceRating", "URL", "http://ws.elliscore.fr")
            End If

            ' This is kept at module level so the background run can read it. An empty value means
            ' a global run over all clients.
            mstrSirenClient = strSirenClient

            If mstrSirenClient = "" Then
                ' Only the global run reloads the Coface account list. A single-SIREN run uses
                ' whatever DataViewRecupereeCompteCoface already holds, and requests answer
                ' Probleme "4" while it is empty.
                CofaceRatingRecupererListeComptesCoface()
                Try
                    ' Mise à jour de la date de synchro
                    objIniFile.EcrireINI("CofaceRating", "DateSynchro", Now.Month & "/" & Now.Day & "/" & Now.Year)
                Catch ex As Exception

                End Try
                ' RunWorkerAsync throws InvalidOperationException if the worker is already busy.
                gfrmMainForm.bgwCofaceRatingSychroGlobale.RunWorkerAsync()
            Else
                gfrmMainForm.bgwCofaceRatingSychroGlobale.RunWorkerAsync()
            End If
        End If

    End Sub


    ''' <summary>
    ''' Méthode permettant de gérer l'arrêt du bgworker TurboRating.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CofaceRatingArretService()

        If gintActiverCofaceRating = 1 Then

            If gfrmMainForm.bgwCofaceRatingSychroGlobale.IsBusy Then
                ' Progress codes used in this module are: -1 for a status text, 2 after setting
                ' the progress bar bounds, 1 per processed row, 3 for normal completion and 4 for
                ' cancellation.
                gfrmMainForm.bgwCofaceRatingSychroGlobale.CancelAsync()
                clsDonneesUtilisateurCofaceRating.TextStatusBar = "Arrêt en cours.."
                gfrmMainForm.bgwCofaceRatingSychroGlobale.ReportProgress(-1, clsDonneesUtilisateurCofaceRating)

                ' CancellationPending only falls back once the worker has completed, and that
                ' completion is delivered on the UI thread. DoEvents keeps the message loop
                ' running so this wait can end.
                While gfrmMainForm.bgwCofaceRatingSychroGlobale.CancellationPending
                    Application.DoEvents()
                End While

                StatusBar.StatusBarChangerTexte("TurboRating", Nothing, Nothing, False, False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Méthode incluant toutes les méthodes de la synchro TurboRating
    ''' </summary>
    Friend Sub CofaceRatingSychroGlobale()

        ' Exit Sub in the Catch still runs the Finally, so code 3 or 4 is always reported, even
        ' after an unexpected error.
        Try
            Dim blnSynchroBALOK As Boolean = False

            ' Synchronisation des informations du client
            If CofaceRatingBALFonctionne() Then
                blnSynchroBALOK = True
            End If

            ' Synchronisation des infos dans le portefeuille
            If CofaceRatingSychroGestionPortefeuille() Then
                ' The BAL is replaced here only when both the BAL check and the portfolio synchro
                ' succeed. If the BAL check failed, it is replaced after the operation list
                ' instead.
                If blnSynchroBALOK = True Then
                    ' Synchronisation de la BAL Douane.
                    CofaceRatingSynchroGlobalRemplaceBAL()
                End If
            End If

            ' Maj des infos des nouveaux clients
            CofaceRatingRecupInfosNouveauTiresCoface()

            ' Recup de la liste des opérations
            CofaceRatingGestionListeOperation()

            If blnSynchroBALOK Then
                ' Synchronisation de la BAL Douane : gestion des deltas
                CofaceRatingGestionDelta()

            Else
                ' BAL non synchro : synchronisation de la BAL Douane
                CofaceRatingSynchroGlobalRemplaceBAL()
            End If

        Catch ex As Exception
            ' Rebond erreur inopiné
            Exit Sub
        Finally

            ' A step that returns early on cancellation does not stop the steps after it. Only
            ' this check decides between code 3 and code 4.
            If Not gfrmMainForm.bgwCofaceRatingSychroGlobale.CancellationPending Then
                ' Fin ni annulation de la tâche
                clsDonneesUtilisateurCofaceRating.ThreadCofaceRatingTermine = True
                gfrmMainForm.bgwCofaceRatingSychroGlobale.ReportProgress(3, clsDonneesUtilisateurCofaceRating)
            Else
                ' Annulation de la tache
                clsDonneesUtilisateurCofaceRating.ThreadCofaceRatingAnnule = True
                gfrmMainForm.bgwCofaceRatingSychroGlobale.ReportProgress(4, clsDonneesUtilisateurCofaceRating)
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Méthode permettant de synchro pour un seul Tire
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub CofaceRatingSynchroUnitaire()
        Dim objValeurRetour As CofaceRatingInfosTireCoface
        Dim intTireID As Integer
        ' The ID lookup sits outside the Try, so its exceptions reach the caller.
        intTireID = CofaceRatingRecupIDSocTire(mstrSirenClient)

        Try

            ' -1 means the SIREN was not found, and nothing is requested.
            If intTireID <> -1 Then
                ' Client présent, on récupére la requete
                objValeurRetour = CofaceRatingRequeteEtRecupDonneesFichierXML(intTireID, , mstrSirenClient)

                ' Si pas de problème'
                If objValeurRetour.Probleme = "0" Then
                    CofaceRatingADDouMAJClient(objValeurRetour)
                End If
            End If

        Catch ex As Exception
            Exit Sub
        Finally
        End Try

    End Sub


    ''' <summary>
    ''' Méthode permettant de synchro d'un seul Tire
    ''' </summary>
    ''' <remarks></remarks>
    ''' True : synchronisation complète OK
    ''' False : pas synchronisation complète
    Private Function CofaceRatingSynchroUnitaire(ByVal blnRetour As Boolean) As Boolean
        ' The Boolean parameter is never read. It only distinguishes this overload from the Sub of
        ' the same name.
        Dim objValeurRetour As CofaceRatingInfosTireCoface
        Dim intTireID As Integer
        intTireID = CofaceRatingRecupIDSocTire(mstrSirenClient)

        Try

            ' When the SIREN is not found, no value is assigned and the function returns False.
            If intTireID <> -1 Then
                ' Client présent, on récupére la requete
                objValeurRetour = CofaceRatingRequeteEtRecupDonneesFichierXML(intTireID, , mstrSirenClient)

                ' Si pas de problème'
                If objValeurRetour.Probleme = "0" Then
                    ' pas de probleme
                    CofaceRatingADDouMAJClient(objValeurRetour)
                    CofaceRatingSynchroUnitaire = True
                Else
                    CofaceRatingSynchroUnitaire = False
                End If
            End If

        Catch ex As Exception
            CofaceRatingSynchroUnitaire = False
            Exit Function
        Finally
        End Try

    End Function

    ''' <summary>
    ''' Permet de récupérer les infos de nouveaux clients, pas encore présent soit dans la BAL, soit dans le portefeuille'
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CofaceRatingRecupInfosNouveauTiresCoface()

        Dim objInfosApresReeval As CofaceRatingInfosTireCoface
        Dim dataSetRecup As DataSet
        Dim datoTableSirenPresent, datoTableInexistant As DataTable
        Dim dataViewInexistant As DataView
        Dim objTireReeval As Date
        Dim objIDTire As Integer

        Dim datoRowInexistant As DataRow
        Dim strRequeteSiren As String = ""
        Dim strCheminBase As String
        Dim strConnexionCoface As String
        Dim cnxBddCoface As OleDbConnection
        Dim cnxBddCofaceSql As SqlClient.SqlConnection

        cnxBddCoface = Nothing
        cnxBddCofaceSql = Nothing
        dataSetRecup = New DataSet
        strCheminBase = ""
        strConnexionCoface = ""

        datoTableSirenPresent = Nothing
        datoRowInexistant = Nothing
        objInfosApresReeval = Nothing
        datoTableInexistant = Nothing
        dataViewInexistant = Nothing
        objIDTire = -1
        objTireReeval = Nothing
        Dim strRequeteUpdate As String = ""

        ' Information
        clsDonneesUtilisateurCofaceRating.TextStatusBar = "Recup TurboRating"
        clsDonneesUtilisateurCofaceRating.FaireClignoterTextStatusBar = True
        gfrmMainForm.bgwCofaceRatingSychroGlobale.ReportProgress(-1, clsDonneesUtilisateurCofaceRating)

        ' Requete à la base de données
        strRequeteSiren = "SELECT * FROM RATING;"

        ' The SQL Server connection is used only when the COFACERATING base is listed among the
        ' SQL bases. Otherwise the local Access files are opened.
        If Not BaseDeDonnees.glstBddSql Is Nothing Then
            If BaseDeDonnees.glstBddSql.Contains(BaseDeDonnees.SQLGetDbNameFromModule(BaseDeDonnees.ListeBDD.COFACERATING)) Then
                cnxBddCofaceSql = BaseDeDonnees.RecupererObjConnBases(BaseDeDonnees.ListeBDD.COFACERATING, True, -1)
            End If
        End If

        strCheminBase = "SE_cofacerating.accdb"
        strConnexionCoface = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";Data Source=" & IO.Path.Combine(BaseDeDonnees.gstrCheminDonnees, strCheminBase) & ";Mode=" & ConnectModeEnum.adModeReadWrite & ";Persist Security Info=False"

        Try

            If cnxBddCofaceSql Is Nothing Then
                ' Ouverture de la connexion à la base COFACE
                cnxBddCoface = New OleDbConnection(strConnexionCoface)
                cnxBddCoface.Open()
                ' Création du dataAdaptor
                Dim dataAdapteurCoface As New OleDbDataAdapter(strRequeteSiren, cnxBddCoface)
                ' Remplissage du dataSet
                dataAdapteurCoface.Fill(dataSetRecup, "Coface")
            Else
                Dim dataAdapteurCofaceSql As New SqlClient.SqlDataAdapter(strRequeteSiren, cnxBddCofaceSql)
                dataAdapteurCofaceSql.Fill(dataSetRecup, "Coface")
            End If

            datoTableSirenPresent = dataSetRecup.Tables("Coface")
            dataViewInexistant = New DataView(datoTableSirenPresent)

            If datoTableSirenPresent IsNot Nothing Then
                ' The view is sorted on CLI_SIREN because Find at the row loop searches on that
                ' key. Find returns the row index in the view, or -1.
                dataViewInexistant.Sort = "CLI_SIREN"
            End If


        Catch ex As Exception
            ' Rebond erreur inopiné
            Exit Sub

        Finally
            ' The connection is closed here because the same variable is reopened on SE_PtfW.accdb
            ' below.
            If cnxBddCoface IsNot Nothing AndAlso cnxBddCoface.State = ConnectionState.Open Then cnxBddCoface.Close()
        End Try

        ' Requete à la base de données
        strRequeteSiren = "SELECT * FROM CLIENT, SOCIETE_CLIENT WHERE CLIENT.ID_CLIENT=SOCIETE_CLIENT.ID_CLIENT;"

        strCheminBase = "SE_PtfW.accdb"
        strConnexionCoface = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";Data Source=" & IO.Path.Combine(BaseDeDonnees.gstrCheminDonnees, strCheminBase) & ";Mode=" & ConnectModeEnum.adModeReadWrite & ";Persist Security Info=False"

        Try

            If cnxBddCofaceSql Is Nothing Then
                ' Ouverture de la connexion à la base COFACE
                cnxBddCoface = New OleDbConnection(strConnexionCoface)
                cnxBddCoface.Open()
                ' Création du dataAdaptor
                Dim dataAdapteurClientCoface As New OleDbDataAdapter(strRequeteSiren, cnxBddCoface)
                dataAdapteurClientCoface.Fill(dataSetRecup, "Client")
            Else
                Dim dataAdapteurClientCofaceSql As New SqlClient.SqlDataAdapter(strRequeteSiren, cnxBddCofaceSql)
                dataAdapteurClientCofaceSql.Fill(dataSetRecup, "Client")
            End If

            datoTableInexistant = dataSetRecup.Tables("Client")
        Catch ex As Exception
            ' Rebond erreur inopiné'
        Finally
            If cnxBddCoface IsNot Nothing AndAlso cnxBddCoface.State = ConnectionState.Open Then cnxBddCoface.Close()
        End Try

        If datoTableInexistant IsNot Nothing Then
            ' Initialisation de la progressBar
            clsDonneesUtilisateurCofaceRating.ProgressBarModifierStep = 1
            clsDonneesUtilisateurCofaceRating.ProgressBarModifierMin = 0
            ' Max is the row count minus one, so one step per row fills the bar; 120 rows give a
            ' range of 0 to 119.
            clsDonneesUtilisateurCofaceRating.ProgressBarModifierMax = datoTableInexistant.Rows.Count - 1
            gfrmMainForm.bgwCofaceRatingSychroGlobale.ReportProgress(2, clsDonneesUtilisateurCofaceRating)

            ' **** Boucler sur tous les clients du portefeuille
            For Each datoRowInexistant In datoTableInexistant.Rows

                ' Si annulation en cours, sortir de cette méthode
                If gfrmMainForm.bgwCofaceRatingSychroGlobale.CancellationPending Then Exit Sub

                gfrmMainForm.bgwCofaceRatingSychroGlobale.ReportProgress(1, clsDonneesUtilisateurCofaceRating)

                If dataViewInexistant IsNot Nothing AndAlso dataViewInexistant.Table IsNot Nothing Then
                    objIDTire = dataViewInexistant.Find(datoRowInexistant.Item("CLI_SIREN"))
                Else
                    ' Table RATING absente
                    objIDTire = -1
                End If

                ' Chercher si le tire existe dans la table RATING
                If datoRowInexistant.Item("CLI_SIREN") IsNot DBNull.Value Then
                    ' Only rows with a non-empty SIREN that are missing from RATING are sent to
                    ' reevaluation. Rows with a null or empty SIREN are never requested.
                    If datoRowInexistant.Item("CLI_SIREN").ToString <> "" Then
                        If objIDTire = -1 Then GoTo ReevaluationPortefeuille
                    End If
                End If

                ' Le Tire existe dans la table RATING, il faut voir s'il existe une date de mise à jour
                If objIDTire <> -1 AndAlso dataViewInexistant(objIDTire).Item("DATE_MAJ_TIRE") IsNot DBNull.Value AndAlso (DirectCast(dataViewInexistant(objIDTire).Item("DATE_MAJ_TIRE"), Date) <> objTireReeval) Then
                    ' Faire la différence entre la date de mise à jour du tire dans la table Rating et la date du jour (aujourd'hui)
                    If DateDiff(DateInterval.Day, CDate(dataViewInexistant(objIDTire).Item("DATE_MAJ_TIRE")), Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) > gintDelaiAffichageCoface Then
                        ' Only records already marked as read are reset. MAJ_TIRE and LU are both
                        ' set back to False.
                        If DirectCast(dataViewInexistant(objIDTire).Item("LU"), Boolean) = True Then
                            ' Lecture => il faut passer MAJ tire à 0
                            strRequeteUpdate = "UPDATE RATING SET " & _
                                            "MAJ_TIRE=" & False & _
                                            ", LU=" & False & _
                                            " WHERE CLI_SIREN='" & datoRowInexistant.Item("CLI_SIREN").ToString.Replace("'", "''") & "';"

                            ' Lancement de la requete
                            BaseDeDonnees.ExecuterRequete(strRequeteUpdate, BaseDeDonnees.ListeBDD.COFACERATING, True, Nothing, True, -1, Nothing)
                        End If
                    End If
                End If
                ' This skips the block below, which is reached only through the GoTo.
                Continue For

                ' ****** Tire absent de la table RATING : réévaluation
ReevaluationPortefeuille:
                Try
                    'Faire une requete sur le SIREN pour récupére les infos
                    objInfosApresReeval = CofaceRatingRequeteEtRecupDonneesFichierXML(datoRowInexistant.Item("SOC_CODE"), , datoRowInexistant.Item("CLI_SIREN"))

                    ' Si pas de problème'
                    If objInfosApresReeval.Probleme = "0" Then
                        ' Only answers with Probleme "0" are stored. Failed answers leave RATING
                        ' unchanged.
                        CofaceRatingADDouMAJClient(objInfosApresReeval)
                    End If
                Catch ex As Exception
                    ' A failure on one client shows the alert and the loop moves on to the next
                    ' client.
                    Dim isBin As MsgBoxResult = Alerte1.AlerteAfficherMessage(8957, "", "", "")
                End Try
            Next
        End If

    End Sub

    ''' <summary>
    ''' Méthode pour récupérer l'ensemble des infos d'un SIREN
    ''' </summary>
    ''' <param name="intIDSociete">Ce paramétre est utilisé pour le protocole SDA</param>
    ''' <param name="strSIRENClient ">Obligatoire si strNumCoface est vide</param>
    ''' <remarks></remarks>
    Public Function CofaceRatingRequeteEtRecupDonneesFichierXML(ByVal intIDSociete As Integer, Optional ByVal strNumCoface As String = "", Optional ByVal strSIRENClient As String = "", Optional ByVal strNumEasy As String = "") As CofaceRatingInfosTireCoface
        ' Cette fonction stocke et retourne pour un tire donnée, ses informations renvoyées par le serveur COFACERATING'
        ' Pour gérer le ini
        Dim objIniFile As New GestionDesFichiersIni.GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "RalreRex.ini"))

        Dim strNomFichierCofaceRating As String
        Dim XmlTexteReader As XmlTextReader

        ' Réponse du serveur COFACERATING 2.0
        Dim strRequeteCofaceRating1 As String = ""
        Dim strRequeteCofaceRating2 As String = ""
        Dim strReponseServeurCofaceLangue1 As String = ""
        ' Variable stockant les données pour construire une requete
        Dim strDateRequete As String = ""

        Dim strHeureRequete As String = ""

        Dim strSociete As String = ""
        Dim strCleDeProtection As String = ""
        Dim strMnemo As String = ""
        Dim strURL As String = ""

        strNomFichierCofaceRating = IO.Path.Combine(My.Application.Info.DirectoryPath, "cofacerating.xml")

        ' Lecture de l'URL stockée dans RalreRex.ini
        strURL = objIniFile.LireINI("CofaceRating", "URL", "-1")

        ' Lecture du produit stocké dans RalreRex.ini
        strMnemo = gstrProduitCofaceRating
        ' A Produit entry in the ini overrides gstrProduitCofaceRating. "-1" stands for a missing
        ' entry.
        If objIniFile.LireINI("CofaceRating", "Produit", "-1") <> "-1" Then
            strMnemo = objIniFile.LireINI("CofaceRating", "Produit", "-1")
        End If

        Dim intIDResulat As Integer

        ' On vérifie que nous sommes connecter à la database
        If DataViewRecupereeCompteCoface IsNot Nothing AndAlso DataViewRecupereeCompteCoface.Table IsNot Nothing AndAlso DataViewRecupereeCompteCoface.Table.Rows.Count > 0 Then
            intIDResulat = DataViewRecupereeCompteCoface.Find(intIDSociete)

            If intIDResulat <> -1 Then
                strSociete = DataViewRecupereeCompteCoface.Item(intIDResulat).Item("LOGIN")
                ' The decrypted password only goes into the string passed to EncryptCoface. It is
                ' not added to the URL as its own parameter.
                strCleDeProtection = TurboDLL.General.DeCrypter(DataViewRecupereeCompteCoface.Item(intIDResulat).Item("MDP"))
            Else
                Dim objValeurRetourErreur As New CofaceRatingInfosTireCoface
                objValeurRetourErreur.Probleme = "4"

                Return objValeurRetourErreur
            End If
        Else
            Dim objValeurRetourErreur As New CofaceRatingInfosTireCoface
            objValeurRetourErreur.Probleme = "4"

            Return objValeurRetourErreur
        End If

        ' A missing or empty URL entry falls back to gstrURLCofaceRating.
        If strURL = "-1" Or strURL = "" Then
            strURL = gstrURLCofaceRating
        End If


        ' Date and time use yyyyMMdd and HHmm, so 14:05 gives "1405". The same values appear both
        ' in the URL and in the string passed to EncryptCoface.
        strDateRequete = Format(Now, "yyyyMMdd")
        strHeureRequete = Format(Now, "HHmm")

        strRequeteCofaceRating1 = strURL & "/sda/requetes/infos.asp?SOC=1&COS=" & strSociete & "&COC=&J=" & strDateRequete & "&H=" & strHeureRequete & "&mnemo=" & strMnemo & "&"

        ' When a Coface number is given, it is sent as nscrl and the SIREN is not sent.
        If strNumCoface = "" Then
            ' Requete de réévaluation avec le siren coface
            strRequeteCofaceRating1 = strRequeteCofaceRating1 & "siren=" & strSIRENClient & "&"
        Else
            ' Requete classique avec le numéro coface
            strRequeteCofaceRating1 = strRequeteCofaceRating1 & "nscrl=" & strNumCoface & "&"
        End If

        ' Mdp'
        strRequeteCofaceRating2 = "SOC=1&COS=" & strSociete & "&COC=&J=" & strDateRequete & "&H=" & strHeureRequete & strCleDeProtection & "ServeurSda"

        ' The K string repeats SOC, COS, COC, J and H in the same order as the URL, then adds the
        ' key and the literal "ServeurSda".
        strRequeteCofaceRating1 = strRequeteCofaceRating1 & "K=" & EncryptCoface(strRequeteCofaceRating2)

        ' Réponse du serveur 1
        strReponseServeurCofaceLangue1 = Internet.OpenUrl(strRequeteCofaceRating1)

        ' OpenUrl runs before this Try, so its exceptions reach the caller. Only failures while
        ' reading the answer become Probleme "1".
        Try
            'Instanciation du lecteur XML
            Dim oSR As New System.IO.StringReader(strReponseServeurCofaceLangue1)
            XmlTexteReader = New XmlTextReader(oSR)
            ' With no resolver, the reader does not fetch external DTDs or entities named in the
            ' server answer.
            XmlTexteReader.XmlResolver = Nothing
            CofaceRatingRequeteEtRecupDonneesFichierXML = CofaceRatingRecupDonneesTire(XmlTexteReader, strSIRENClient, strNumCoface)

            If Not XmlTexteReader Is Nothing Then XmlTexteReader.Close()
        Catch ex As Exception
            ' Problème avec le serveur Coface Automatique
            Dim objValeurRetourErreur As New CofaceRatingInfosTireCoface
            objValeurRetourErreur.Probleme = "1"

            Return objValeurRetourErreur
        End Try

    End Function


End Module
