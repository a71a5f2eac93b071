' Fetches and reconciles client rating data: it looks up one company's record, scores the current
' grid of outstanding amounts, and synchronises client portfolios against a remote SIREN list.
' CofaceRatingSychroGestionPortefeuille drives the batch path. It reads each account whose last
' synchronisation is a week old or older and gathers that account's company codes into an IN
' clause. It then calls CofaceRatingSychroPortefeuilleSociete, which compares local client SIRENs
' with the list from CofaceRatingRecupererListeSIRENPortefeuilleCoface and queues an operation for
' each difference. The batch methods report status and progress through the shared
' clsDonneesUtilisateurCofaceRating object and the main form's background worker, and they stop
' when that worker has a cancellation pending. Each query goes to SQL Server when the rating
' database is listed in glstBddSql, and otherwise to an Access file under gstrCheminDonnees.
Imports System.IO
Imports System.Xml
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.GestionDesFichiersIni

Partial Module CofaceRating1

    'recupere les infos d'un fichier xml de la base tire Coface. 
    Public Function CofaceRatingRecupInfoSociete(ByVal clsCofaceRatingInfosTireSE2005 As CofaceRatingInfosTireSE2005) As CofaceRatingInfosTireCoface

        Dim clsCofaceRatingInfosTireCoface As New CofaceRatingInfosTireCoface
        Dim lResultDialog As DialogResult

        ' A non-blank SIREN allows a direct lookup. Otherwise the company is searched from the
        ' SE2005 record, and the user may have to pick among several candidates.
        If Trim(clsCofaceRatingInfosTireSE2005.SIREN) <> "" Then
            clsCofaceRatingInfosTireCoface = CofaceRatingRequeteEtRecupDonneesFichierXML(gintSocieteSelectionne, "", clsCofaceRatingInfosTireSE2005.SIREN, "")
            ' Probleme "0" marks a successful lookup, and only then is the client added or updated
            ' locally, so a failed lookup leaves the local data untouched.
            If clsCofaceRatingInfosTireCoface.Probleme = "0" Then
                Call CofaceRatingADDouMAJClient(clsCofaceRatingInfosTireCoface)
            End If
        Else
            'Mise à jour de la société uniquement si il manque des infos client dans la SE.
            clsCofaceRatingInfosTireCoface = CofaceRatingRequeteEtRecupDonneesFichierXMLSociete(clsCofaceRatingInfosTireSE2005, clsCofaceRatingInfosTireSE2005.idSociete)

            ' Probleme is compared with the number 0 here but with the string "0" in the SIREN
            ' branch; both test for a successful lookup.
            If clsCofaceRatingInfosTireCoface.Probleme = 0 Then
                ' Candidates are offered only when the search returned at least one row; with
                ' none, the search result is returned as it stands.
                If clsCofaceRatingInfosTireCoface.TableSocietes IsNot Nothing AndAlso clsCofaceRatingInfosTireCoface.TableSocietes.Rows.Count > 0 Then
                    Dim iNbreRagSoc As Integer
                    iNbreRagSoc = clsCofaceRatingInfosTireCoface.TableSocietes.Rows.Count
                    ' The form receives the candidate count, the candidate table and the RS value
                    ' of the SE2005 record.
                    Dim frmChoixSociete As New FormCOFACEChoixSociete(iNbreRagSoc, clsCofaceRatingInfosTireCoface.TableSocietes, clsCofaceRatingInfosTireSE2005.RS)
                    lResultDialog = frmChoixSociete.ShowDialog
                    Select Case lResultDialog
                        Case DialogResult.Cancel
                            ' Cancelling the choice is reported to the caller as Probleme "3" and
                            ' returned at once, skipping the final return.
                            clsCofaceRatingInfosTireCoface.Probleme = "3"
                            Return clsCofaceRatingInfosTireCoface
                        Case Else
                            ' Any other dialog result takes the chosen company from the form's
                            ' Tag, which must hold a CofaceRatingInfosTireCoface for the CType to
                            ' succeed.
                            clsCofaceRatingInfosTireCoface = CType(frmChoixSociete.Tag, CofaceRatingInfosTireCoface)
                            Application.DoEvents()
                    End Select
                End If
            End If
        End If
        Return clsCofaceRatingInfosTireCoface
    End Function

    ''' <summary>
    ''' Returns False when the parsed response holds exactly one table or cannot be parsed at all.
    ''' It returns True for zero tables or for two or more, so a reply with several tables counts as
    ''' a working connection.
    ''' </summary>
    Public Function CofaceRatingTestConnexion(ByVal ReaderXML As XmlTextReader) As Boolean

        Dim dsDonneesExportXML As New DataSet

        Try
            ' ReadXml consumes the caller's reader, which is not closed here.
            dsDonneesExportXML.ReadXml(ReaderXML)

            If dsDonneesExportXML.Tables IsNot Nothing Then
                Select Case dsDonneesExportXML.Tables.Count
                    Case 1
                        Return False
                    Case Is > 1
                End Select
            End If
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Computes an amount-weighted average rating over the rows of DataGrid1, counting only rows
    ''' whose EFF_SIREN has a numeric CLI_RATING in the rating table. The three ByRef values are
    ''' added to, not reset, so they must start at zero to return the total amount, the rated amount
    ''' and the average.
    ''' </summary>
    Public Function CofaceRatingCalculCotePORT_RISQUE_CLIENT(ByRef dblTotalEnCours As Double, ByRef dblTotalEnCoursNotable As Double, ByRef dblNoteEnCours As Double) As Boolean

        Dim dtEnCours As DataTable = DataGrid1.DataGridRecupererTable()
        Dim dtListeReportingDetailGLE As DataTable
        Dim lintPosRecherche As Integer = -1

        'Recup du 1er fichier clients notés
        Dim strChaineReqClientReporting As String = "SELECT * FROM rating;"

        ' Every row of the rating table is loaded once, and the lookups below use the sorted view
        ' instead of one query per grid row.
        dtListeReportingDetailGLE = RecupererDonneesBase(strChaineReqClientReporting, ListeBDD.COFACERATING, True, Nothing, -1, Nothing, Nothing)

        Dim dvListeReportingDetailGLE As DataView = New DataView(dtListeReportingDetailGLE)
        ' DataView.Find searches on the sort key, so this Sort must be set before Find is used;
        ' Find then matches EFF_SIREN against CLI_SIREN.
        dvListeReportingDetailGLE.Sort = "CLI_SIREN"

        If dtListeReportingDetailGLE IsNot Nothing Then

            For Each DrEnCours As DataRow In dtEnCours.Rows
                ' Every grid amount counts toward the total, whether rated or not.
                dblTotalEnCours = dblTotalEnCours + CDbl(DrEnCours.Item("EFF_MONTANT"))

                lintPosRecherche = dvListeReportingDetailGLE.Find(DrEnCours.Item("EFF_SIREN"))
                If (lintPosRecherche <> -1) Then
                    If IsNumeric(dvListeReportingDetailGLE.Item(lintPosRecherche).Item("CLI_RATING")) = True Then
                        dblTotalEnCoursNotable = dblTotalEnCoursNotable + CDbl(DrEnCours.Item("EFF_MONTANT"))
                    End If
                End If
            Next

            ' A second pass is needed because each weight divides by the rated total, which is
            ' complete only after the first pass. Example: 1000 rated 4, 3000 rated 2 and 500
            ' unrated give a total of 4500, a rated total of 4000 and a note of 4 x 0.25 + 2 x
            ' 0.75 = 2.5.
            For Each DrEnCours As DataRow In dtEnCours.Rows
                lintPosRecherche = dvListeReportingDetailGLE.Find(DrEnCours.Item("EFF_SIREN"))
                If (lintPosRecherche <> -1) Then
                    If IsNumeric(dvListeReportingDetailGLE.Item(lintPosRecherche).Item("CLI_RATING")) = True Then
                        dblNoteEnCours = dblNoteEnCours + CDbl(dvListeReportingDetailGLE.Item(lintPosRecherche).Item("CLI_RATING")) * (CDbl(DrEnCours.Item("EFF_MONTANT")) / dblTotalEnCoursNotable)
                    End If
                End If
            Next
        End If

        ' No rated rows, or ratings summing to zero, leave the note at 0 and return False.
        If dblNoteEnCours = 0 Then Return False
        ' Format yields a string rounded to two decimals that is converted back to Double on
        ' assignment, so 2.456 becomes 2.46.
        dblNoteEnCours = Format(dblNoteEnCours, "##0.00")
        Return True

    End Function

    ''' <summary>
    ''' Splits the grid amounts into three buckets added onto the caller's array, which needs at
    ''' least three elements, and returns that same array. Index 0 gets rows with no REE_NUM, index
    ''' 1 gets rows with REE_NUM whose EFF_ECHEANCE is after today, and index 2 gets the remaining
    ''' REE_NUM rows.
    ''' </summary>
    Public Function CofaceRatingCalculMontantPORT_EN_COURS(ByRef dblCoteEtMontant() As Double) As Double()

        Dim dtEnCours As DataTable = DataGrid1.DataGridRecupererTable()

        'REMISE : pour rebasculer sur l'acabit sans réescompte REEC on ajoute cette condition dur le If Then Else
        For Each DrEnCours As DataRow In dtEnCours.Rows
            'REMISE = IMPAYE 
            If DrEnCours("REE_NUM") Is DBNull.Value Then
                dblCoteEtMontant(0) = dblCoteEtMontant(0) + CDbl(DrEnCours("EFF_MONTANT"))
            ElseIf DrEnCours("REE_NUM") IsNot DBNull.Value AndAlso DrEnCours("EFF_ECHEANCE") IsNot DBNull.Value AndAlso DateDiff(Microsoft.VisualBasic.DateInterval.Day, Today, DrEnCours("EFF_ECHEANCE")) > 0 Then
                ' Reached when REE_NUM is set and DateDiff in days from today is positive: a due
                ' date tomorrow gives 1 and lands here, while one due today gives 0 and goes to
                ' index 2.
                dblCoteEtMontant(1) = dblCoteEtMontant(1) + CDbl(DrEnCours("EFF_MONTANT"))
            Else
                ' At this point REE_NUM is always set, so a missing EFF_ECHEANCE goes straight to
                ' index 2, and a present one has already failed the future-date test above.
                If DrEnCours("REE_NUM") IsNot DBNull.Value AndAlso DrEnCours("EFF_ECHEANCE") Is DBNull.Value Then
                Else
                    If DateDiff(Microsoft.VisualBasic.DateInterval.Day, Today, DrEnCours("EFF_ECHEANCE")) > 0 Then 'a coté mais l'échu basculera dans la 1ère catégorie!!!
                        Continue For
                    End If
                End If
                dblCoteEtMontant(2) = dblCoteEtMontant(2) + CDbl(DrEnCours("EFF_MONTANT"))
            End If
        Next

        Return dblCoteEtMontant

    End Function

    'Si Pas mono On synchronise les Portf: Pour l'instant, on re-synchronise chaque portefeuille (essayer de vérifier si la date de synchro de la mono a facturé ou pas au niveau de la base de la grille SOCIETE
    Private Function CofaceRatingSychroGestionPortefeuille() As Boolean

        ' blnMarqueDateSyncroComptes becomes True as soon as at least one due account exists, and
        ' it is returned whatever each account's synchronisation gives; blnSynchroOk only decides
        ' whether that account's date is stamped.
        Dim blnSynchroOk, blnMarqueDateSyncroComptes As Boolean
        Dim wclsCofaceRatingInfosTireCoface As CofaceRatingInfosTireCoface = Nothing
        Dim cn As OleDbConnection = Nothing
        Dim cnSql As SqlClient.SqlConnection = Nothing
        Dim MyData As New DataSet
        Dim sConnection As String = ""
        Dim strChaineRequete As String = ""
        Dim strFichierSource As String = ""
        Dim dataAdapter As OleDbDataAdapter
        Dim dataAdapterSql As SqlClient.SqlDataAdapter
        Dim dtPortefeuillesSelectionnes As DataTable = Nothing
        Dim pos As Integer = -1
        Dim dtResultat As DataTable = Nothing
        Dim dtSocietesDUnPortef As DataTable = Nothing

        Dim strClauseINRequETE As String = ""

        blnMarqueDateSyncroComptes = False
        blnSynchroOk = False

        Try

            ' The status text and blink flag travel in the shared
            ' clsDonneesUtilisateurCofaceRating object handed to ReportProgress; the progress
            ' handler interprets the -1 and 2 codes.
            clsDonneesUtilisateurCofaceRating.TextStatusBar = "Synchro portefeuilles"
            clsDonneesUtilisateurCofaceRating.FaireClignoterTextStatusBar = True
            gfrmMainForm.bgwCofaceRatingSychroGlobale.ReportProgress(-1, clsDonneesUtilisateurCofaceRating)

            'Initialisation de la ProgressBar
            clsDonneesUtilisateurCofaceRating.ProgressBarModifierStep = 1
            clsDonneesUtilisateurCofaceRating.ProgressBarModifierMin = 0
            clsDonneesUtilisateurCofaceRating.ProgressBarModifierMax = 1

            gfrmMainForm.bgwCofaceRatingSychroGlobale.ReportProgress(2, clsDonneesUtilisateurCofaceRating)

            'Si la base de données est SQL
            If glstBddSql IsNot Nothing Then
                ' The SQL connection is used only when the rating database name appears in
                ' glstBddSql; cnSql staying Nothing selects the Access path in every query below.
                If glstBddSql.Contains(SQLGetDbNameFromModule(ListeBDD.COFACERATING)) Then
                    cnSql = CType(RecupererObjConnBases(ListeBDD.COFACERATING, True, -1), Global.System.Data.SqlClient.SqlConnection)
                End If
            End If

            'Recup Infos table Pour Avoir la date de dernier ajout d'opération (Invocation)
            strChaineRequete = "SELECT COMPTE_COFACE.ID_COFACE, FIRST(COMPTE_COFACE.LOGIN) AS LOGIN, FIRST(COMPTE_COFACE.MDP) AS MDP, FIRST(COMPTE_COFACE.DATE_SYNCHRO) AS DATE_SYNCHRO " & _
                                "FROM SOCIETE,COMPTE_COFACE WHERE COMPTE_COFACE.ID_COFACE=SOCIETE.ID_COFACE AND (COMPTE_COFACE.DATE_SYNCHRO<=" & TurboDLL.General.FormaterDate(Today.AddDays(-7), False) & " OR COMPTE_COFACE.DATE_SYNCHRO IS NULL) GROUP BY COMPTE_COFACE.ID_COFACE;"

            'La synchri se faire par mono ou alors si n'est pas synchronisée plusieurs fois dans la journée 
            strFichierSource = "SE_SOCW.accdb"
            sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";Data Source=" & IO.Path.Combine(gstrCheminDonnees, strFichierSource) & ";Mode=" & ADODB.ConnectModeEnum.adModeReadWrite & ";Persist Security Info=False"

            Try
                ' The Comptes Coface table holds one row per due account. The join with SOCIETE
                ' repeats an account once per company, so GROUP BY with FIRST keeps a single
                ' login, password and date per ID_COFACE.
                If cnSql Is Nothing Then
                    cn = New OleDbConnection(sConnection)
                    cn.Open()

                    dataAdapter = New OleDbDataAdapter(strChaineRequete, cn)
                    dataAdapter.Fill(MyData, "Comptes Coface")

                Else
                    dataAdapterSql = New SqlClient.SqlDataAdapter(strChaineRequete, cnSql)
                    dataAdapterSql.Fill(MyData, "Comptes Coface")
                End If

                dtResultat = MyData.Tables("Comptes Coface")

            Catch ex As Exception
                'Gestion de l'erreur
            Finally
                ' Only the Access connection is closed in Finally; the SQL connection from
                ' RecupererObjConnBases stays in use for the later queries.
                If cn IsNot Nothing Then
                    If cn.State = ConnectionState.Open Then cn.Close()
                End If
            End Try

            ' A failed account query leaves dtResultat as Nothing, so nothing is synchronised and
            ' False is returned.
            If dtResultat IsNot Nothing Then

                If dtResultat.Rows.Count > 0 Then blnMarqueDateSyncroComptes = True

                'on effectue la sychro pour chaque compte coface
                For Each DrCompteCoface As DataRow In dtResultat.Rows

                    ' A pending cancellation jumps to LibererRessources1, which returns False even
                    ' if earlier accounts were already synchronised.
                    If gfrmMainForm.bgwCofaceRatingSychroGlobale.CancellationPending Then GoTo LibererRessources1

                    'Récupération des sociétés relatives au comptes CofaceRating
                    strChaineRequete = "SELECT * FROM SOCIETE WHERE SOCIETE.ID_COFACE=" & DrCompteCoface("ID_COFACE").ToString & ";"

                    'La synchri se faire par mono ou alors si n'est pas synchronisée plusieurs fois dans la journée 
                    strFichierSource = "SE_BPSOCW.accdb"
                    sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";Data Source=" & IO.Path.Combine(gstrCheminDonnees, strFichierSource) & ";Mode=" & ADODB.ConnectModeEnum.adModeReadWrite & ";Persist Security Info=False"

                    Try
                        If cnSql Is Nothing Then
                            cn = New OleDbConnection(sConnection)
                            cn.Open()

                            dataAdapter = New OleDbDataAdapter(strChaineRequete, cn)
                            dataAdapter.Fill(MyData, "Societes")
                        Else
                            dataAdapterSql = New SqlClient.SqlDataAdapter(strChaineRequete, cnSql)
                            dataAdapterSql.Fill(MyData, "Societes")
                        End If

                        ' Fill appends to the same Societes table for every account, which is why
                        ' the table is cleared after each synchronisation; otherwise the next IN
                        ' list would also contain the previous account's companies.
                        dtSocietesDUnPortef = MyData.Tables("Societes")

                    Catch ex As Exception
                        'Gestion de l'erreur
                    Finally
                        If cn IsNot Nothing Then
                            If cn.State = ConnectionState.Open Then cn.Close()
                        End If
                    End Try

                    ' Builds the company filter: codes 12 and 15 give " IN (12,15) ", with Left
                    ' dropping the trailing comma. Codes are written unquoted, so they enter the
                    ' SQL as numbers.
                    strClauseINRequETE = " IN ("
                    If dtSocietesDUnPortef IsNot Nothing Then
                        For Each DrSocieteDUnPortef As DataRow In dtSocietesDUnPortef.Rows
                            strClauseINRequETE = strClauseINRequETE & DrSocieteDUnPortef.Item("SOC_CODE").ToString & ","
                        Next
                        strClauseINRequETE = Left(strClauseINRequETE, strClauseINRequETE.Length - 1) & ") "
                    End If

                    'Synchro du portefeuille
                    blnSynchroOk = CofaceRatingSychroPortefeuilleSociete(DrCompteCoface("LOGIN"), DrCompteCoface("MDP"), strClauseINRequETE)
                    ' Clearing keeps this account's companies out of the next account's list.
                    If dtSocietesDUnPortef IsNot Nothing Then dtSocietesDUnPortef.Clear()

                    ' Only a successful synchronisation stamps the account with the current date,
                    ' so a failed account is picked up again on the next run.
                    If blnSynchroOk Then
                        Dim UpdLocal As String = ""
                        Dim intNbLignesMAJ As Integer = 0

                        'Mise à jour de la date de synchro du compte
                        UpdLocal = "UPDATE COMPTE_COFACE SET DATE_SYNCHRO=" & TurboDLL.General.FormaterDate(Now, False) & " WHERE ID_COFACE=" & DrCompteCoface("ID_COFACE").ToString & ";"

                        strFichierSource = "SE_SOCW.accdb"
                        sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";Data Source=" & IO.Path.Combine(gstrCheminDonnees, strFichierSource) & ";Mode=" & ADODB.ConnectModeEnum.adModeReadWrite & ";Persist Security Info=False"

                        Try
                            If cnSql Is Nothing Then
                                cn = New OleDbConnection(sConnection)
                                cn.Open()

                                Dim cmdMAJ As New OleDbCommand(UpdLocal, cn)
                                intNbLignesMAJ = cmdMAJ.ExecuteNonQuery()
                            Else
                                Dim cmdMAJSql As New SqlClient.SqlCommand(UpdLocal, cnSql)
                                intNbLignesMAJ = cmdMAJSql.ExecuteNonQuery()
                            End If
                        Catch ex As Exception
                            ' -1 marks a failed date update.
                            intNbLignesMAJ = -1
                        Finally
                            If cn IsNot Nothing Then
                                If cn.State = ConnectionState.Open Then cn.Close()
                            End If
                        End Try
                    End If
                Next 'DrCompteCoface in dtResultat
            End If
            ' An exception outside the inner Try blocks also returns the flag as it stood.
            Return blnMarqueDateSyncroComptes '/!\ pas exact ca dépend des droits de synchro
        Catch ex As Exception
            'Selon ex, traiter les cas un peu plus finement : un seul coface où une erreur grave
            Return blnMarqueDateSyncroComptes
        End Try
LibererRessources1:

        ' Reached only through the cancellation jump.
        Return False
    End Function

    ''' <summary>
    ''' For one account, compares the local client SIRENs of the companies in strClauseINRequete
    ''' with the SIREN list held remotely for strLogin, and queues an operation for each SIREN found
    ''' on one side only. It returns False when the local query fails, the remote list is not
    ''' confirmed, an exception occurs or cancellation is requested. strMDP arrives encrypted and is
    ''' decrypted before each remote use.
    ''' </summary>
    Private Function CofaceRatingSychroPortefeuilleSociete(ByVal strLogin As String, ByVal strMDP As String, ByVal strClauseINRequete As String) As Boolean

        Dim MyData As New DataSet
        Dim strChaineRequete As String = ""
        Dim strFichierSource As String = ""
        Dim listeClientsPortefeuille As DataTable = Nothing
        Dim listeSIRENPortefeuilleCoface As DataTable = Nothing
        Dim sConnection As String = ""
        Dim cn As OleDbConnection = Nothing
        Dim pos As Integer = -1
        Dim dvListeClientsPortefeuilleSQl As DataView = Nothing
        Dim dvListeSIRENPortefeuilleCoface As DataView = Nothing
        Dim blnListeBurersCorrectementRecuperee As Boolean = False

        Try 'Try Catch finally pour les ressources (connexions/requetes)

            'Récupération des clients dont le SIREN existe dans le fichier prospect et qui sont rattachés à une ou plusieurs sociétés du groupe SE
            '-------------------------------------------------------------------------------------------------------------------------------------
            'Requete DISTINCT parcequ'un SIREN peut se retrouver dans plusieurs sociétés d'un groupe

            Dim cnSql As SqlClient.SqlConnection = Nothing
            'Si la base de données est SQL
            If glstBddSql IsNot Nothing Then
                If glstBddSql.Contains(SQLGetDbNameFromModule(ListeBDD.COFACERATING)) Then
                    cnSql = CType(RecupererObjConnBases(ListeBDD.COFACERATING, True, -1), Global.System.Data.SqlClient.SqlConnection)
                End If
            End If

            'requéte pour obtenir la liste des siren positionxer sur les sociétés piloter par le compte coface demander
            strChaineRequete = "SELECT DISTINCT CLI_SIREN, SOC_CODE FROM CLIENT, SOCIETE_CLIENT WHERE CLIENT.ID_CLIENT=SOCIETE_CLIENT.ID_CLIENT AND CLIENT.CLI_SIREN<>'' AND CLIENT.CLI_SIREN IS NOT NULL AND SOCIETE_CLIENT.SOC_CODE " & strClauseINRequete & ";"

            ' DISTINCT keeps one row per SIREN and company pair, so a SIREN attached to several
            ' companies still appears once per company; blank and null SIRENs are excluded.
            strFichierSource = "SE_PtfW.accdb"
            sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";Data Source=" & IO.Path.Combine(gstrCheminDonnees, strFichierSource) & ";Mode=" & ADODB.ConnectModeEnum.adModeReadWrite & ";Persist Security Info=False"

            Try
                If cnSql Is Nothing Then
                    cn = New OleDbConnection(sConnection)
                    cn.Open()

                    Dim dataAdapter As New OleDbDataAdapter(strChaineRequete, cn)
                    dataAdapter.Fill(MyData, "Client")
                    listeClientsPortefeuille = MyData.Tables("Client")
                Else
                    Dim dataAdapterSql As New SqlClient.SqlDataAdapter(strChaineRequete, cnSql)
                    dataAdapterSql.Fill(MyData, "Client")
                    listeClientsPortefeuille = MyData.Tables("Client")
                End If

                dvListeClientsPortefeuilleSQl = New DataView(listeClientsPortefeuille)
                ' Sorting on CLI_SIREN enables the Find lookups of the second pass.
                dvListeClientsPortefeuilleSQl.Sort = "CLI_SIREN"
            Catch ex As Exception
                ' A failed local query ends with False before any remote call, and Finally still
                ' closes the Access connection.
                Return False
            Finally
                If cn IsNot Nothing Then
                    If cn.State = ConnectionState.Open Then cn.Close()
                End If
            End Try

            'Récupérer la liste des SIREN qui ont des assurances sur le portefeuille (Portefeuillle chez Coface)
            '--------------------------------------------------------------------------------------------------------------------------------------------
            listeSIRENPortefeuilleCoface = CofaceRatingRecupererListeSIRENPortefeuilleCoface(strLogin, TurboDLL.General.DeCrypter(strMDP), blnListeBurersCorrectementRecuperee)

            ' Without an explicit success code from the remote reply the method stops, so no
            ' operation is queued from a failed or unconfirmed list.
            If blnListeBurersCorrectementRecuperee = False Then Return False
            dvListeSIRENPortefeuilleCoface = New DataView(listeSIRENPortefeuilleCoface)

            'Initialisation de la taille de la progresse bar et demande de texte à afficher
            '------------------------------------------------------------------------------
            Dim iNbreSIRENATraiter As Integer = 0
            If listeSIRENPortefeuilleCoface IsNot Nothing Then
                ' The remote view is sorted only when a list came back. With a Nothing table its
                ' Table is Nothing, and the first pass then treats every local SIREN as missing
                ' remotely.
                dvListeSIRENPortefeuilleCoface.Sort = "CS_SIREN"
                iNbreSIRENATraiter = iNbreSIRENATraiter + listeSIRENPortefeuilleCoface.Rows.Count
            End If
            If listeClientsPortefeuille IsNot Nothing Then iNbreSIRENATraiter = iNbreSIRENATraiter + listeClientsPortefeuille.Rows.Count

            'Initialisation de la ProgressBar
            clsDonneesUtilisateurCofaceRating.ProgressBarModifierStep = 1
            clsDonneesUtilisateurCofaceRating.ProgressBarModifierMin = 0
            ' One step per row of both lists, so the bar spans both passes: 120 local rows and 80
            ' remote rows give a maximum of 200.
            clsDonneesUtilisateurCofaceRating.ProgressBarModifierMax = iNbreSIRENATraiter

            'Initialisation de la ProgressBar
            gfrmMainForm.bgwCofaceRatingSychroGlobale.ReportProgress(2, clsDonneesUtilisateurCofaceRating)

            'Récupérer la liste des codes smc récupéré et vérifier si il est dans le portefeuille SE
            '---------------------------------------------------------------------------------------
            If listeClientsPortefeuille IsNot Nothing Then

                ' First pass: a local SIREN absent from the remote list is refreshed individually
                ' and queued as operation type 1 with its company id.
                For Each drClientPtefeuilleSQl As DataRow In listeClientsPortefeuille.Rows

                    If gfrmMainForm.bgwCofaceRatingSychroGlobale.CancellationPending Then GoTo LibererRessources
                    If Trim(drClientPtefeuilleSQl("CLI_SIREN")) <> "" Then
                        If Not dvListeSIRENPortefeuilleCoface.Table Is Nothing Then
                            pos = dvListeSIRENPortefeuilleCoface.Find(drClientPtefeuilleSQl("CLI_SIREN"))
                        Else
                            pos = -1
                        End If
                        If pos = -1 Then
                            'Si le SIREN n'est pas dans la liste des SIREN du portefeuille on remonte le fichier XML de l'entreprise
                            '------------------------------------------------------------------------------------------------------
                            mstrSirenClient = drClientPtefeuilleSQl("CLI_SIREN")
                            ' mstrSirenClient is the module field set just before
                            ' CofaceRatingSynchroUnitaire, which takes no arguments.
                            CofaceRatingSynchroUnitaire()
                            CofaceRatingAjoutOperationListe(1, CofaceRatingRecupIDSocTire(drClientPtefeuilleSQl("CLI_SIREN")), Nothing, Nothing, Nothing, drClientPtefeuilleSQl("CLI_SIREN"))

                        End If

                    End If

                    ' Progress advances for every row, including blank and matched SIRENs, so the
                    ' count reaches the maximum set above.
                    gfrmMainForm.bgwCofaceRatingSychroGlobale.ReportProgress(1, clsDonneesUtilisateurCofaceRating)
                Next

            End If

            If listeSIRENPortefeuilleCoface IsNot Nothing Then

                'Récupérer la liste des SIREN qui ont des assurances sur le portefeuille (Portefeuillle chez Coface)
                '--------------------------------------------------------------------------------------------------------------------------------------------
                For Each drSIRENPtefeuilleBurer As DataRow In listeSIRENPortefeuilleCoface.Rows

                    ' Second pass: a remote SIREN with no local client in these companies is
                    ' queued as operation type 2, with the login, the decrypted password and the
                    ' CS_NSCRL value.
                    If gfrmMainForm.bgwCofaceRatingSychroGlobale.CancellationPending Then GoTo LibererRessources
                    If Trim(drSIRENPtefeuilleBurer("CS_SIREN")) <> "" Then
                        If Not dvListeClientsPortefeuilleSQl.Table Is Nothing Then
                            pos = dvListeClientsPortefeuilleSQl.Find(drSIRENPtefeuilleBurer("CS_SIREN"))
                        Else
                            pos = -1
                        End If
                        If pos = -1 Then
                            'Si le SIREN n'est pas dans la liste des SIREN des clients du portefeuille SE
                            '----------------------------------------------------------------------------
                            CofaceRatingAjoutOperationListe(2, -1, strLogin, TurboDLL.General.DeCrypter(strMDP), drSIRENPtefeuilleBurer("CS_NSCRL"), drSIRENPtefeuilleBurer("CS_SIREN"))
                        End If
                    End If
                    gfrmMainForm.bgwCofaceRatingSychroGlobale.ReportProgress(1, clsDonneesUtilisateurCofaceRating)

                Next
            End If

            ' True means both passes ran to the end, not that each individual refresh succeeded.
            Return True

        Catch ex As Exception
            Return False
        Finally
        End Try

LibererRessources:

        ' Reached only through the cancellation jumps, so a cancelled run reports failure and its
        ' account date is not stamped.
        Return False

    End Function

    ''' <summary>
    ''' Requests the SIREN list of one account from the remote server and returns its CS_SOCIETE
    ''' table, or Nothing on failure or when that table is absent. blnListeCorrectementRecuperee is
    ''' set True only when a REPONSE table carries CS_RET "00".
    ''' </summary>
    Private Function CofaceRatingRecupererListeSIRENPortefeuilleCoface(ByVal strLogin As String, ByVal strMDP As String, ByRef blnListeCorrectementRecuperee As Boolean) As DataTable

        Dim ConfigList As New GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "RalreRex.ini"))

        Dim xmlReader As XmlTextReader
        Dim StringReadeur As StringReader
        Dim dsDonneesExportXML As DataSet
        Dim strDonneesReponseRetour As String = ""

        Dim strCodeDate As String
        Dim strCodeHeure As String
        Dim strChaineSignature As String
        Dim strURLRequeteCoface As String
        ' The server URL and product code come from the CofaceRating section of RalreRex.ini next
        ' to the executable; "-1" is the not-found default that selects the global values instead.
        Dim strURLServeurCoface As String = ConfigList.LireINI("CofaceRating", "URL", "-1")
        Dim strCodeProduitCoface As String = gstrProduitCofaceRating

        'Gestion du code produit Coface via le fichier ini
        If ConfigList.LireINI("CofaceRating", "Produit", "-1") <> "-1" Then
            strCodeProduitCoface = ConfigList.LireINI("CofaceRating", "Produit", "-1")
        End If

        'Partie adresse URL Coface

        If strURLServeurCoface = "-1" Or strURLServeurCoface = "" Then strURLServeurCoface = gstrURLCofaceRating

        ' Date and time are formatted as eight and four digits and appear both in the URL and in
        ' the signature, so both must use these same strings.
        strCodeDate = Format(Now, "yyyyMMdd")
        strCodeHeure = Format(Now, "HHmm")

        strURLRequeteCoface = strURLServeurCoface & "/sda/requetes/liste_siren.asp?SOC=1&COS=" & strLogin & "&COC=&J=" & strCodeDate & "&H=" & strCodeHeure & "&mnemo=" & strCodeProduitCoface & "&"

        ' The signature repeats the query parameters and appends the password and a fixed suffix.
        ' It is sent only through EncryptCoface as the K parameter, so the password itself is
        ' never placed in the URL; mnemo is in the URL but not in the signature.
        strChaineSignature = "SOC=1&COS=" & strLogin & "&COC=&J=" & strCodeDate & "&H=" & strCodeHeure & strMDP & "ServeurSda"

        strURLRequeteCoface = strURLRequeteCoface & "K=" & EncryptCoface(strChaineSignature)

        Try
            'Requête XML coface, vérif du retour
            strDonneesReponseRetour = OpenUrl(strURLRequeteCoface)
            StringReadeur = New StringReader(strDonneesReponseRetour)
            xmlReader = New XmlTextReader(StringReadeur)
            ' With no resolver, DTDs or external entities referenced by the reply are not fetched
            ' while reading.
            xmlReader.XmlResolver = Nothing
            dsDonneesExportXML = New DataSet

            dsDonneesExportXML.ReadXml(xmlReader)

            If dsDonneesExportXML.Tables IsNot Nothing Then

                ' Tables are visited in dataset order, and CS_SOCIETE returns at once, so the flag
                ' reflects a REPONSE table only if it comes before CS_SOCIETE.
                For Each dt As DataTable In dsDonneesExportXML.Tables

                    Select Case dt.TableName
                        Case "REPONSE"
                            ' Only the first REPONSE row is read.
                            Dim Reponse As String = dt.Rows(0).Item("CS_RET").ToString
                            If Reponse = "00" Then blnListeCorrectementRecuperee = True Else blnListeCorrectementRecuperee = False

                        Case "CS_SOCIETE"
                            Return dt

                    End Select

                Next

            End If

            If Not xmlReader Is Nothing Then xmlReader.Close()

        Catch ex As Exception
            ' Any download or parse error reports failure and falls through to return Nothing.
            blnListeCorrectementRecuperee = False
        End Try

        Return Nothing

    End Function

End Module
