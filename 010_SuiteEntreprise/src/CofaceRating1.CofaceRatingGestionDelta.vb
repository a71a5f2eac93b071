' Runs a per-account rating synchronisation. CofaceRatingGestionDelta reads each account linked to
' a company and collects that account's SOC_CODE values into an " IN (...) " fragment. It asks
' CofaceRatingRecupDateDeltaCompteCoface for the oldest rating date of those companies' clients
' and passes it, with the login and decrypted password, to CofaceRatingRecupDeltaEtMAJ. On success
' it stamps the clients' RATING rows through CofaceRatingMAJDateInfoClientsCompteCoface and then
' calls CofaceRatingSupprBAL. Each query uses the SQL connection from BaseDeDonnees when
' glstBddSql lists the rating database, and otherwise opens an ACE OLE DB connection to an .accdb
' file under gstrCheminDonnees.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports TurboDLL

Partial Module CofaceRating1

#Region "Synchro CofaceRating"

    ''' <summary>
    ''' Returns False when the worker is cancelled, or when the account query fails or returns no
    ''' rows. Otherwise it returns True after every account has been processed, whatever the outcome
    ''' of each account's steps.
    ''' </summary>
    Private Function CofaceRatingGestionDelta() As Boolean
        Dim cnSourceSuiteE As OleDbConnection = Nothing
        Dim dtsSourceDSuiteE As New DataSet
        Dim strCheminenlocalfichierSocieteToutesDelta As String = ""
        Dim strCheminBaseMDBDistante As String = ""
        Dim strRequeteSocieteDelta As String = ""
        Dim strListeIDSocietesDeltas As String = ""
        Dim dttSocieteToutes As DataTable = Nothing
        Dim dttSocietesDeltas As DataTable = Nothing
        Dim strSQLAddSociete As String = ""
        Dim tabInfosCompte() As String = Nothing
        ' A Date set to Nothing holds Date's default value, so the test further down compares
        ' against that default to detect "no rating found".
        Dim dattDeltaSocCompteCoface As Date = Nothing
        Dim mblnDeltaClient As Boolean = False
        Dim mblnDeltaHistoGammeTaux As Boolean = False

        Dim dataAdapator As OleDbDataAdapter
        Dim dataAdapatorSQL As SqlClient.SqlDataAdapter
        Dim drwSociete, drwSocieteDelta As DataRow

        ' The status text and blink flag are set on the shared user-data object before
        ' ReportProgress, because that object is what the UI thread reads; the -1 percentage
        ' carries no progress value.
        clsDonneesUtilisateurCofaceRating.TextStatusBar = "Mise à jour.."
        clsDonneesUtilisateurCofaceRating.FaireClignoterTextStatusBar = True
        General.gfrmMainForm.bgwCofaceRatingSychroGlobale.ReportProgress(-1, clsDonneesUtilisateurCofaceRating)

        ' Grouping by ID_COFACE gives one row per account that has at least one SOCIETE row, so
        ' three companies sharing account 5 produce a single row for 5.
        strRequeteSocieteDelta = "SELECT COMPTE_COFACE.ID_COFACE, FIRST(COMPTE_COFACE.LOGIN) AS LOGIN, FIRST(COMPTE_COFACE.MDP) AS MDP FROM SOCIETE,COMPTE_COFACE WHERE COMPTE_COFACE.ID_COFACE=SOCIETE.ID_COFACE GROUP BY COMPTE_COFACE.ID_COFACE;"
        strCheminenlocalfichierSocieteToutesDelta = "SE_SOCW.accdb"

        ' Used only when objConnBase stays Nothing; the file name is combined with the data folder
        ' and the password comes from TurboDLL.General.getBddPass.
        strCheminBaseMDBDistante = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & _
                                                                     TurboDLL.General.getBddPass() & _
                                                                     ";Data Source=" & _
                                                                     System.IO.Path.Combine(BaseDeDonnees.gstrCheminDonnees, strCheminenlocalfichierSocieteToutesDelta) & _
                                                                     ";Mode=" & ADODB.ConnectModeEnum.adModeReadWrite & _
                                                                     ";Persist Security Info=False"

        ' objConnBase is set only when the rating database name appears in glstBddSql; in every
        ' other case all queries below go to the local .accdb files instead.
        Dim objConnBase As SqlClient.SqlConnection = Nothing
        If BaseDeDonnees.glstBddSql IsNot Nothing Then
            If BaseDeDonnees.glstBddSql.Contains(BaseDeDonnees.SQLGetDbNameFromModule(BaseDeDonnees.ListeBDD.COFACERATING)) Then objConnBase = BaseDeDonnees.RecupererObjConnBases(BaseDeDonnees.ListeBDD.COFACERATING, True, -1)
        End If
        ' Any exception is swallowed here, which leaves dttSocieteToutes Nothing, so the function
        ' ends with False below.
        Try
            If objConnBase Is Nothing Then
                cnSourceSuiteE = New OleDbConnection(strCheminBaseMDBDistante)
                cnSourceSuiteE.Open()
                dataAdapator = New OleDbDataAdapter(strRequeteSocieteDelta, cnSourceSuiteE)
                dataAdapator.Fill(dtsSourceDSuiteE, "Societe")
            Else
                dataAdapatorSQL = New SqlClient.SqlDataAdapter(strRequeteSocieteDelta, objConnBase)
                dataAdapatorSQL.Fill(dtsSourceDSuiteE, "Societe")
            End If
            dttSocieteToutes = dtsSourceDSuiteE.Tables("Societe")
        Catch ex As Exception
        Finally
            ' Only the OLE DB connection is closed; the SQL connection obtained from BaseDeDonnees
            ' is never closed in this method.
            If cnSourceSuiteE IsNot Nothing Then cnSourceSuiteE.Close()
        End Try

        If dttSocieteToutes IsNot Nothing AndAlso dttSocieteToutes.Rows.Count > 0 Then
            For Each drwSociete In dttSocieteToutes.Rows
                ' Cancellation is checked once per account, before any work for it, and returns
                ' without resetting the status bar text or blinking.
                If General.gfrmMainForm.bgwCofaceRatingSychroGlobale.CancellationPending Then
                    Return False
                End If
                ' This query binds the account ID as a parameter, unlike the SOC_CODE and SIREN
                ' lists built later, which are concatenated into the SQL text.
                strRequeteSocieteDelta = "SELECT * FROM SOCIETE WHERE SOCIETE.ID_COFACE=@ID_COFACE;"
                strCheminenlocalfichierSocieteToutesDelta = "SE_SOCW.accdb"

                strCheminBaseMDBDistante = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & _
                                                                            TurboDLL.General.getBddPass() & _
                                                                            ";Data Source=" & _
                                                                            System.IO.Path.Combine(BaseDeDonnees.gstrCheminDonnees, strCheminenlocalfichierSocieteToutesDelta) & _
                                                                            ";Mode=" & ADODB.ConnectModeEnum.adModeReadWrite & _
                                                                            ";Persist Security Info=False"
                Try
                    If objConnBase Is Nothing Then
                        cnSourceSuiteE = New OleDbConnection(strCheminBaseMDBDistante)
                        cnSourceSuiteE.Open()
                        dataAdapator = New OleDbDataAdapter(strRequeteSocieteDelta, cnSourceSuiteE)
                        dataAdapator.SelectCommand.Parameters.AddWithValue("@ID_COFACE", drwSociete.Item("ID_COFACE"))
                        ' Fill appends to the existing "Societes" table of the shared DataSet, so
                        ' rows from earlier accounts stay there until the Clear at the end of the
                        ' loop.
                        dataAdapator.Fill(dtsSourceDSuiteE, "Societes")
                    Else
                        dataAdapatorSQL = New SqlClient.SqlDataAdapter(strRequeteSocieteDelta, objConnBase)
                        dataAdapatorSQL.SelectCommand.Parameters.AddWithValue("@ID_COFACE", drwSociete.Item("ID_COFACE"))
                        dataAdapatorSQL.Fill(dtsSourceDSuiteE, "Societes")
                        dttSocietesDeltas = dtsSourceDSuiteE.Tables("Societes")
                    End If

                    dttSocietesDeltas = dtsSourceDSuiteE.Tables("Societes")
                Catch ex As Exception
                Finally
                    If cnSourceSuiteE IsNot Nothing Then cnSourceSuiteE.Close()
                End Try


                ' The SOC_CODE values are inserted without quotes; companies 12 and 40 give " IN
                ' (12,40) " once the trailing comma is trimmed.
                strListeIDSocietesDeltas = " IN ("

                If dttSocietesDeltas IsNot Nothing Then
                    For Each drwSocieteDelta In dttSocietesDeltas.Rows
                        strListeIDSocietesDeltas = strListeIDSocietesDeltas & drwSocieteDelta.Item("SOC_CODE").ToString & ","
                    Next
                    ' Left removes the last character, which is the trailing comma, before the
                    ' closing parenthesis is appended.
                    strListeIDSocietesDeltas = Microsoft.VisualBasic.Left(strListeIDSocietesDeltas, strListeIDSocietesDeltas.Length - 1) & ") "
                End If

                ' The same fragment is reused for the date lookup, the delta fetch and the date
                ' update, so all three act on the same set of companies.
                dattDeltaSocCompteCoface = CofaceRatingRecupDateDeltaCompteCoface(strListeIDSocietesDeltas)

                ' When a date is found it is passed as an eight-digit year-month-day string;
                ' otherwise an empty string is passed.
                If dattDeltaSocCompteCoface <> Nothing Then strSQLAddSociete = Format(dattDeltaSocCompteCoface, "yyyyMMdd") Else strSQLAddSociete = ""

                ' MDP is stored encrypted and is decrypted with TurboDLL.General.DeCrypter just
                ' before it is passed on, here and again for CofaceRatingSupprBAL.
                mblnDeltaClient = CofaceRatingRecupDeltaEtMAJ(drwSociete.Item("LOGIN"), TurboDLL.General.DeCrypter(drwSociete.Item("MDP")), strSQLAddSociete, strListeIDSocietesDeltas)

                ' The flag is reset for every account so that an earlier account's success cannot
                ' trigger CofaceRatingSupprBAL for this one.
                mblnDeltaHistoGammeTaux = False
                ' Rating dates are stamped only after the delta fetch reports success, and
                ' CofaceRatingSupprBAL runs only after that stamping succeeds.
                If mblnDeltaClient Then
                    mblnDeltaHistoGammeTaux = CofaceRatingMAJDateInfoClientsCompteCoface(strListeIDSocietesDeltas)
                End If

                If mblnDeltaHistoGammeTaux Then
                    CofaceRatingSupprBAL(drwSociete.Item("LOGIN"), TurboDLL.General.DeCrypter(drwSociete.Item("MDP")))
                End If
                ' Clearing is required because Fill keeps appending to "Societes"; without it,
                ' each account's IN list would also contain every earlier account's companies.
                If dttSocietesDeltas IsNot Nothing Then dttSocietesDeltas.Clear()
            Next
        Else
            Return False
        End If

        ' This is reached only after the loop has gone through all accounts without cancellation.
        clsDonneesUtilisateurCofaceRating.TextStatusBar = "MAJ terminée"
        clsDonneesUtilisateurCofaceRating.FaireClignoterTextStatusBar = False
        General.gfrmMainForm.bgwCofaceRatingSychroGlobale.ReportProgress(-1, clsDonneesUtilisateurCofaceRating)
        Return True
    End Function

    ''' <summary>
    ''' Returns the oldest DATE_RATING among the ratings of the clients of the given companies, or
    ''' Nothing (Date's default value) when the client or rating read fails or no rating is found.
    ''' strListeIDSociete must be an " IN (...) " fragment, since it is appended right after
    ''' SOC_CODE.
    ''' </summary>
    Private Function CofaceRatingRecupDateDeltaCompteCoface(ByVal strListeIDSociete As String) As Date
        ' Client rows are read from SE_PtfW.accdb and ratings from SE_cofacerating.accdb, or both
        ' from the SQL connection when one is configured.
        Dim strRequeteListeRating As String = ""
        Dim strRequeteListeClient As String = ""
        Dim cnSourceClientConnecte As OleDbConnection = Nothing
        Dim dtsSourceClientConnecte As New DataSet
        Dim strCheminenlocalfichierCoface As String = ""
        Dim strCheminBaseMDBDistante As String = ""
        Dim dttListeClient As DataTable = Nothing
        Dim dtvRecherche As DataView = Nothing
        Dim drwClient As DataRow = Nothing
        Dim dttListeRating As DataTable = Nothing
        Dim dateRecup As Date = Nothing
        Dim mblnClientExistant As Boolean = False
        Dim objConnBase As SqlClient.SqlConnection = Nothing
        Dim dataAdapator As OleDbDataAdapter
        Dim dataAdapatorSQL As SqlClient.SqlDataAdapter

        If BaseDeDonnees.glstBddSql IsNot Nothing Then
            If BaseDeDonnees.glstBddSql.Contains(BaseDeDonnees.SQLGetDbNameFromModule(BaseDeDonnees.ListeBDD.COFACERATING)) Then objConnBase = BaseDeDonnees.RecupererObjConnBases(BaseDeDonnees.ListeBDD.COFACERATING, True, -1)
        End If

        Try
            ' strListeIDSociete is appended right after SOC_CODE, so it must include the IN
            ' keyword and the parentheses.
            strRequeteListeClient = "SELECT * FROM CLIENT, SOCIETE_CLIENT WHERE CLIENT.ID_CLIENT=SOCIETE_CLIENT.ID_CLIENT AND SOC_CODE " & strListeIDSociete & ";"
            strCheminenlocalfichierCoface = "SE_PtfW.accdb"

            strCheminBaseMDBDistante = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & _
                                                                            TurboDLL.General.getBddPass() & _
                                                                            ";Data Source=" & _
                                                                            System.IO.Path.Combine(BaseDeDonnees.gstrCheminDonnees, strCheminenlocalfichierCoface) & _
                                                                            ";Mode=" & ADODB.ConnectModeEnum.adModeReadWrite & _
                                                                            ";Persist Security Info=False"

            Try
                If objConnBase Is Nothing Then
                    cnSourceClientConnecte = New OleDbConnection(strCheminBaseMDBDistante)
                    cnSourceClientConnecte.Open()
                    dataAdapator = New OleDbDataAdapter(strRequeteListeClient, cnSourceClientConnecte)
                    dataAdapator.Fill(dtsSourceClientConnecte, "Client")
                Else
                    dataAdapatorSQL = New SqlClient.SqlDataAdapter(strRequeteListeClient, objConnBase)
                    dataAdapatorSQL.Fill(dtsSourceClientConnecte, "Client")
                End If
                dttListeClient = dtsSourceClientConnecte.Tables("Client")

                dtvRecherche = New DataView(dttListeClient)
                dtvRecherche.Sort = "CLI_SIREN"
            Catch ex As Exception
                CofaceRatingRecupDateDeltaCompteCoface = Nothing
                ' The return value is already Nothing; GoTo jumps to the label at the end,
                ' skipping the rating queries, and the Finally block still closes the connection.
                GoTo clotureRecupClientCoface
            Finally
                If cnSourceClientConnecte IsNot Nothing Then cnSourceClientConnecte.Close()
            End Try


            If dttListeClient IsNot Nothing Then
                strRequeteListeRating = "SELECT DATE_RATING, idRating FROM RATING WHERE CLI_SIREN IN ("

                ' All client rows are walked, and the batch-size check runs after every row,
                ' including rows skipped for a missing SIREN.
                For Each drwClient In dttListeClient.Rows
                    ' Null or empty SIRENs are skipped, and single quotes are doubled so that each
                    ' value stays one SQL string literal.
                    If drwClient.Item("CLI_SIREN") IsNot System.DBNull.Value AndAlso drwClient.Item("CLI_SIREN").ToString <> "" Then
                        strRequeteListeRating = strRequeteListeRating & "'" & Replace(drwClient.Item("CLI_SIREN").ToString, "'", "''") & "',"
                        mblnClientExistant = True
                    End If
                    ' Batches are flushed once the SQL text passes 1000 characters. The prefix is
                    ' 61 characters and a nine-digit SIREN adds 12 ("'123456789',"), so the flush
                    ' happens after the 79th value (61+79*12=1009).
                    If strRequeteListeRating.Length > 1000 Then
                        strRequeteListeRating = Microsoft.VisualBasic.Left(strRequeteListeRating, strRequeteListeRating.Length - 1)
                        strRequeteListeRating = strRequeteListeRating & ");"
                        ' Ratings live in a different file from clients, so the connection string
                        ' is rebuilt for SE_cofacerating.accdb.
                        strCheminenlocalfichierCoface = "SE_cofacerating.accdb"
                        strCheminBaseMDBDistante = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & _
                                                                                        TurboDLL.General.getBddPass() & _
                                                                                        ";Data Source=" & _
                                                                                        System.IO.Path.Combine(BaseDeDonnees.gstrCheminDonnees, strCheminenlocalfichierCoface) & _
                                                                                        ";Mode=" & ADODB.ConnectModeEnum.adModeReadWrite & _
                                                                                        ";Persist Security Info=False"

                        Try
                            If objConnBase Is Nothing Then
                                cnSourceClientConnecte = New OleDbConnection(strCheminBaseMDBDistante)
                                cnSourceClientConnecte.Open()
                                dataAdapator = New OleDbDataAdapter(strRequeteListeRating, cnSourceClientConnecte)
                                ' Each batch's Fill appends to the same "Rating" table, so after
                                ' the last batch dttListeRating holds the ratings from every batch
                                ' and the minimum covers them all.
                                dataAdapator.Fill(dtsSourceClientConnecte, "Rating")
                            Else
                                dataAdapatorSQL = New SqlClient.SqlDataAdapter(strRequeteListeRating, objConnBase)
                                dataAdapatorSQL.Fill(dtsSourceClientConnecte, "Rating")
                            End If

                            dttListeRating = dtsSourceClientConnecte.Tables("Rating")
                        Catch ex As Exception
                            CofaceRatingRecupDateDeltaCompteCoface = Nothing
                            GoTo clotureRecupClientCoface
                        Finally
                            If cnSourceClientConnecte IsNot Nothing Then cnSourceClientConnecte.Close()
                        End Try
                        ' The prefix is reset so that the next batch starts a new IN list.
                        strRequeteListeRating = "SELECT DATE_RATING, idRating FROM RATING WHERE CLI_SIREN IN ("
                    End If
                Next
                ' This sends the last partial batch, which holds the values added since the most
                ' recent flush.
                If mblnClientExistant Then
                    strRequeteListeRating = Microsoft.VisualBasic.Left(strRequeteListeRating, strRequeteListeRating.Length - 1)
                    strRequeteListeRating = strRequeteListeRating & ");"
                    strCheminenlocalfichierCoface = "SE_cofacerating.accdb"
                    strCheminBaseMDBDistante = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & _
                                                                                    TurboDLL.General.getBddPass() & _
                                                                                    ";Data Source=" & _
                                                                                    System.IO.Path.Combine(BaseDeDonnees.gstrCheminDonnees, strCheminenlocalfichierCoface) & _
                                                                                    ";Mode=" & ADODB.ConnectModeEnum.adModeReadWrite & _
                                                                                    ";Persist Security Info=False"

                    Try
                        If objConnBase Is Nothing Then
                            cnSourceClientConnecte = New OleDbConnection(strCheminBaseMDBDistante)
                            cnSourceClientConnecte.Open()
                            dataAdapator = New OleDbDataAdapter(strRequeteListeRating, cnSourceClientConnecte)
                            dataAdapator.Fill(dtsSourceClientConnecte, "Rating")
                        Else
                            dataAdapatorSQL = New SqlClient.SqlDataAdapter(strRequeteListeRating, objConnBase)
                            dataAdapatorSQL.Fill(dtsSourceClientConnecte, "Rating")
                        End If

                        dttListeRating = dtsSourceClientConnecte.Tables("Rating")
                        mblnClientExistant = False
                    Catch ex As Exception
                        CofaceRatingRecupDateDeltaCompteCoface = Nothing
                        GoTo clotureRecupClientCoface
                    Finally
                        If cnSourceClientConnecte IsNot Nothing Then cnSourceClientConnecte.Close()
                    End Try
                End If


                ' Compute takes the minimum DATE_RATING only over rows with idRating greater than
                ' zero. If no row qualifies, the result is DBNull, DirectCast throws, and the
                ' outer Catch returns Nothing.
                If dttListeRating IsNot Nothing AndAlso dttListeRating.Rows.Count > 0 Then
                    dateRecup = DirectCast(dttListeRating.Compute("Min(DATE_RATING)", "idRating>0"), Date)
                    CofaceRatingRecupDateDeltaCompteCoface = CDate(dateRecup.ToString)
                Else
                    CofaceRatingRecupDateDeltaCompteCoface = Nothing
                End If
            End If
        Catch ex As Exception
            CofaceRatingRecupDateDeltaCompteCoface = Nothing
        End Try
' This label is reached both by normal fall-through and by the GoTo jumps; in every path the
' function value has already been assigned.
clotureRecupClientCoface:
    End Function

    ''' <summary>
    ''' Sets DATE_RATING to the current time on every RATING row whose CLI_SIREN belongs to a client
    ''' of the companies in the " IN (...) " fragment; no rating rows are added. It returns True
    ''' when all reads and updates succeed, and False as soon as any of them throws.
    ''' </summary>
    Private Function CofaceRatingMAJDateInfoClientsCompteCoface(ByVal strListeIDSociete As String) As Boolean
        Dim strRequeteListeRating As String = ""
        Dim strRequeteListeClient As String = ""
        Dim strRequeteMAJRating As String = ""
        Dim cnSourceClientConnecte As OleDbConnection = Nothing
        Dim dtsSourceClientConnecte As New DataSet
        Dim strCheminLocalBDDCoface As String = ""
        Dim strCheminBaseMDBDistante As String = ""
        Dim drwClient As DataRow = Nothing
        Dim dttListeClient As DataTable
        Dim dttListeRating As DataTable = Nothing
        Dim dtvRecherche As DataView = Nothing
        Dim lngIndexRecherche As Integer = -1
        Dim mblnUpdateFait As Boolean = False
        Dim returnvalue2 As Integer = 0
        Dim objConnBase As SqlClient.SqlConnection = Nothing

        If BaseDeDonnees.glstBddSql IsNot Nothing Then
            If BaseDeDonnees.glstBddSql.Contains(BaseDeDonnees.SQLGetDbNameFromModule(BaseDeDonnees.ListeBDD.COFACERATING)) Then objConnBase = BaseDeDonnees.RecupererObjConnBases(BaseDeDonnees.ListeBDD.COFACERATING, True, -1)
        End If

        Try
            ' The whole RATING table is loaded and sorted on CLI_SIREN so that DataView.Find can
            ' check each client's SIREN without another query.
            strRequeteListeRating = "SELECT * FROM RATING;"
            strCheminLocalBDDCoface = "SE_cofacerating.accdb"

            strCheminBaseMDBDistante = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & _
                                                                       TurboDLL.General.getBddPass() & _
                                                                       ";Data Source=" & _
                                                                       System.IO.Path.Combine(BaseDeDonnees.gstrCheminDonnees, strCheminLocalBDDCoface) & _
                                                                       ";Mode=" & ADODB.ConnectModeEnum.adModeReadWrite & _
                                                                       ";Persist Security Info=False"

            Try
                Dim dataAdapator As OleDbDataAdapter
                Dim dataAdapatorSQL As SqlClient.SqlDataAdapter
                If objConnBase Is Nothing Then
                    cnSourceClientConnecte = New OleDbConnection(strCheminBaseMDBDistante)
                    cnSourceClientConnecte.Open()
                    dataAdapator = New OleDbDataAdapter(strRequeteListeRating, cnSourceClientConnecte)
                    dataAdapator.Fill(dtsSourceClientConnecte, "Coface")
                Else
                    dataAdapatorSQL = New SqlClient.SqlDataAdapter(strRequeteListeRating, objConnBase)
                    dataAdapatorSQL.Fill(dtsSourceClientConnecte, "Coface")
                End If
                dttListeRating = dtsSourceClientConnecte.Tables("Coface")
                dtvRecherche = New DataView(dttListeRating)
                dtvRecherche.Sort = "CLI_SIREN"
            Catch ex As Exception
                CofaceRatingMAJDateInfoClientsCompteCoface = False
                ' GoTo jumps past Return True to the end label, so the function returns the False
                ' set just before.
                GoTo clotureListeMAJDateInfoClientsCoface
            Finally
                If cnSourceClientConnecte IsNot Nothing Then cnSourceClientConnecte.Close()
            End Try


            ' This uses the same client-and-company join as
            ' CofaceRatingRecupDateDeltaCompteCoface, restricted by the caller's fragment.
            strRequeteListeClient = "SELECT * FROM CLIENT, SOCIETE_CLIENT WHERE CLIENT.ID_CLIENT=SOCIETE_CLIENT.ID_CLIENT AND SOC_CODE " & strListeIDSociete & ";"
            strCheminLocalBDDCoface = "SE_PtfW.accdb"

            strCheminBaseMDBDistante = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & _
                                                                           TurboDLL.General.getBddPass() & _
                                                                           ";Data Source=" & _
                                                                           System.IO.Path.Combine(BaseDeDonnees.gstrCheminDonnees, strCheminLocalBDDCoface) & _
                                                                           ";Mode=" & ADODB.ConnectModeEnum.adModeReadWrite & _
                                                                           ";Persist Security Info=False"

            Try
                Dim dataAdapator As OleDbDataAdapter
                Dim dataAdapatorSQL As SqlClient.SqlDataAdapter
                If objConnBase Is Nothing Then
                    cnSourceClientConnecte = New OleDbConnection(strCheminBaseMDBDistante)
                    cnSourceClientConnecte.Open()
                    dataAdapator = New OleDbDataAdapter(strRequeteListeClient, cnSourceClientConnecte)
                    dataAdapator.Fill(dtsSourceClientConnecte, "Client")
                Else
                    dataAdapatorSQL = New SqlClient.SqlDataAdapter(strRequeteListeClient, objConnBase)
                    dataAdapatorSQL.Fill(dtsSourceClientConnecte, "Client")
                End If
                dttListeClient = dtsSourceClientConnecte.Tables("Client")
            Catch ex As Exception
                CofaceRatingMAJDateInfoClientsCompteCoface = False
                GoTo clotureListeMAJDateInfoClientsCoface
            Finally
                If cnSourceClientConnecte IsNot Nothing Then cnSourceClientConnecte.Close()
            End Try


            If dttListeClient IsNot Nothing Then
                ' The timestamp is computed once per batch from Now and formatted by
                ' TurboDLL.General.FormaterDate, so separate batches can carry slightly different
                ' times.
                strRequeteMAJRating = "UPDATE rating SET DATE_RATING=" & TurboDLL.General.FormaterDate(Now, False) & "WHERE CLI_SIREN IN ("

                For Each drwClient In dttListeClient.Rows
                    ' Find returns -1 when no RATING row has this SIREN, so clients with no rating
                    ' are left out of the update.
                    lngIndexRecherche = dtvRecherche.Find(drwClient.Item("CLI_SIREN"))
                    If lngIndexRecherche <> -1 Then
                        If drwClient.Item("CLI_SIREN").ToString <> "" Then
                            strRequeteMAJRating = strRequeteMAJRating & "'" & Replace(drwClient.Item("CLI_SIREN").ToString, "'", "''") & "',"
                            mblnUpdateFait = True
                        End If
                    End If
                    ' This uses the same 1000-character batching as the date lookup, but each
                    ' batch is executed at once as an UPDATE.
                    If strRequeteMAJRating.Length > 1000 Then
                        strRequeteMAJRating = Microsoft.VisualBasic.Left(strRequeteMAJRating, strRequeteMAJRating.Length - 1)
                        strRequeteMAJRating = strRequeteMAJRating & ");"
                        strCheminLocalBDDCoface = "SE_cofacerating.accdb"
                        strCheminBaseMDBDistante = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & _
                                                                                   TurboDLL.General.getBddPass() & _
                                                                                   ";Data Source=" & _
                                                                                   System.IO.Path.Combine(BaseDeDonnees.gstrCheminDonnees, strCheminLocalBDDCoface) & _
                                                                                   ";Mode=" & ADODB.ConnectModeEnum.adModeReadWrite & _
                                                                                   ";Persist Security Info=False"

                        Dim sqlCommand As SqlClient.SqlCommand
                        Dim oleDBcommand As OleDbCommand
                        Try
                            If objConnBase Is Nothing Then
                                cnSourceClientConnecte = New OleDbConnection(strCheminBaseMDBDistante)
                                cnSourceClientConnecte.Open()
                                oleDBcommand = New OleDbCommand(strRequeteMAJRating, cnSourceClientConnecte)
                                ' The affected-row count goes into returnvalue2 but does not
                                ' change the function's result.
                                returnvalue2 = oleDBcommand.ExecuteNonQuery()
                            Else
                                sqlCommand = New SqlClient.SqlCommand(strRequeteMAJRating, objConnBase)
                                returnvalue2 = sqlCommand.ExecuteNonQuery()
                            End If
                            mblnUpdateFait = False
                        Catch ex As Exception
                            ' A failure stops all remaining batches; batches already executed are
                            ' not rolled back, since no transaction wraps them.
                            returnvalue2 = -1
                            CofaceRatingMAJDateInfoClientsCompteCoface = False
                            GoTo clotureListeMAJDateInfoClientsCoface
                        Finally
                            If cnSourceClientConnecte IsNot Nothing Then cnSourceClientConnecte.Close()
                        End Try
                        ' The prefix is rebuilt with a fresh Now for the next batch.
                        strRequeteMAJRating = "UPDATE rating SET DATE_RATING=" & TurboDLL.General.FormaterDate(Now, False) & " WHERE CLI_SIREN IN ("
                    End If
                Next
                ' This executes the last partial batch with the same connection choice as the
                ' earlier batches.
                If mblnUpdateFait Then
                    strRequeteMAJRating = Microsoft.VisualBasic.Left(strRequeteMAJRating, strRequeteMAJRating.Length - 1)
                    strRequeteMAJRating = strRequeteMAJRating & ");"
                    strCheminLocalBDDCoface = "SE_cofacerating.accdb"
                    strCheminBaseMDBDistante = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & _
                                                                               TurboDLL.General.getBddPass() & _
                                                                               ";Data Source=" & _
                                                                               System.IO.Path.Combine(BaseDeDonnees.gstrCheminDonnees, strCheminLocalBDDCoface) & _
                                                                               ";Mode=" & ADODB.ConnectModeEnum.adModeReadWrite & _
                                                                               ";Persist Security Info=False"

                    Dim sqlCommand As SqlClient.SqlCommand
                    Dim oleDBcommand As OleDbCommand
                    Try
                        If objConnBase Is Nothing Then
                            cnSourceClientConnecte = New OleDbConnection(strCheminBaseMDBDistante)
                            cnSourceClientConnecte.Open()
                            oleDBcommand = New OleDbCommand(strRequeteMAJRating, cnSourceClientConnecte)
                            returnvalue2 = oleDBcommand.ExecuteNonQuery()
                        Else
                            sqlCommand = New SqlClient.SqlCommand(strRequeteMAJRating, objConnBase)
                            returnvalue2 = sqlCommand.ExecuteNonQuery()
                        End If
                        mblnUpdateFait = False
                    Catch ex As Exception
                        returnvalue2 = -1
                        CofaceRatingMAJDateInfoClientsCompteCoface = False
                        GoTo clotureListeMAJDateInfoClientsCoface
                    Finally
                        If cnSourceClientConnecte IsNot Nothing Then cnSourceClientConnecte.Close()
                    End Try
                End If
            End If
        Catch ex As Exception
            CofaceRatingMAJDateInfoClientsCompteCoface = False
            GoTo clotureListeMAJDateInfoClientsCoface
        End Try

        ' Only normal completion reaches Return True; every failure path jumps to the label after
        ' it, keeping the False already assigned.
        Return True
clotureListeMAJDateInfoClientsCoface:
    End Function
#End Region
End Module
