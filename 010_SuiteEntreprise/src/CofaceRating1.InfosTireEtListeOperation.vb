' Keeps a local CofaceRating store, either an Access file or SQL Server, in step with the remote
' rating service. The SQL Server path is used when glstBddSql contains the CofaceRating database
' name. CofaceRatingAjoutOperationListe queues an activation (TYPE_OPE 1) or deactivation
' (TYPE_OPE 2) in liste_operations, after resolving the login, the encrypted password and
' NUM_SCRL, and skips rows that are already queued. CofaceRatingGestionListeOperation later reads
' that table on the bgwCofaceRatingSychroGlobale worker. For each row it sends a gestion_siren.asp
' request signed by EncryptCoface, and on success CofaceRatingSupprInfoClientBase removes the
' handled row. Status and progress reach the worker's ReportProgress through a shared status
' object, and the two Infos classes carry company details.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Text
Imports System.Security.Cryptography
Imports TurboDLL.BaseDeDonnees

Partial Module CofaceRating1

#Region "Declaration de structures"
    ''' <summary>
    ''' A plain holder of company details: every setter stores the value exactly as given, with no
    ''' trimming, and the five numbered DA/CA pairs are kept as separate string fields.
    ''' </summary>
    Public Class CofaceRatingInfosTireCoface
        Private strRS As String
        Private strAdresse1 As String
        Private strAdresse2 As String
        Private strCP As String
        Private strVille As String
        Private strTel As String
        Private strFax As String
        Private strCote As String
        Private strTendance As String
        Private strSCRL As String
        Private strSIREN As String
        Private strMAIL As String
        Private strCommentaire As String
        Private strDA1 As String
        Private strCA1 As String
        Private strDA2 As String
        Private strCA2 As String
        Private strDA3 As String
        Private strCA3 As String
        Private strDA4 As String
        Private strCA4 As String
        Private strDA5 As String
        Private strCA5 As String
        Private strNumEasy As String
        Private strProbleme As String
        ''' <summary>
        ''' Starts as an empty DataTable, so TableSocietes returns a usable table rather than
        ''' Nothing until a caller assigns Nothing to it.
        ''' </summary>
        Private TableSocietesTrouvees As New DataTable

        Public Property RS() As String
            Get
                Return (strRS)
            End Get
            Set(ByVal Value As String)
                strRS = Value
            End Set
        End Property
        Public Property Adresse1() As String
            Get
                Return (strAdresse1)
            End Get
            Set(ByVal Value As String)
                strAdresse1 = Value
            End Set
        End Property
        Public Property Adresse2() As String
            Get
                Return (strAdresse2)
            End Get
            Set(ByVal Value As String)
                strAdresse2 = Value
            End Set
        End Property
        Public Property CP() As String
            Get
                Return (strCP)
            End Get
            Set(ByVal Value As String)
                strCP = Value
            End Set
        End Property
        Public Property Ville() As String
            Get
                Return (strVille)
            End Get
            Set(ByVal Value As String)
                strVille = Value
            End Set
        End Property
        Public Property Tel() As String
            Get
                Return (strTel)
            End Get
            Set(ByVal Value As String)
                strTel = Value
            End Set
        End Property
        Public Property Fax() As String
            Get
                Return (strFax)
            End Get
            Set(ByVal Value As String)
                strFax = Value
            End Set
        End Property
        Public Property Cote() As String
            Get
                Return (strCote)
            End Get
            Set(ByVal Value As String)
                strCote = Value
            End Set
        End Property
        Public Property Tendance() As String
            Get
                Return (strTendance)
            End Get
            Set(ByVal Value As String)
                strTendance = Value
            End Set
        End Property
        Public Property SIREN() As String
            Get
                Return (strSIREN)
            End Get
            Set(ByVal Value As String)
                strSIREN = Value
            End Set
        End Property
        Public Property SCRL() As String
            Get
                Return (strSCRL)
            End Get
            Set(ByVal Value As String)
                strSCRL = Value
            End Set
        End Property
        Public Property MAIL() As String
            Get
                Return (strMAIL)
            End Get
            Set(ByVal Value As String)
                strMAIL = Value
            End Set
        End Property
        Public Property Commentaire() As String
            Get
                Return (strCommentaire)
            End Get
            Set(ByVal Value As String)
                strCommentaire = Value
            End Set
        End Property
        Public Property DA1() As String
            Get
                Return (strDA1)
            End Get
            Set(ByVal Value As String)
                strDA1 = Value
            End Set
        End Property
        Public Property CA1() As String
            Get
                Return (strCA1)
            End Get
            Set(ByVal Value As String)
                strCA1 = Value
            End Set
        End Property
        Public Property DA2() As String
            Get
                Return (strDA2)
            End Get
            Set(ByVal Value As String)
                strDA2 = Value
            End Set
        End Property
        Public Property CA2() As String
            Get
                Return (strCA2)
            End Get
            Set(ByVal Value As String)
                strCA2 = Value
            End Set
        End Property
        Public Property DA3() As String
            Get
                Return (strDA3)
            End Get
            Set(ByVal Value As String)
                strDA3 = Value
            End Set
        End Property
        Public Property CA3() As String
            Get
                Return (strCA3)
            End Get
            Set(ByVal Value As String)
                strCA3 = Value
            End Set
        End Property
        Public Property DA4() As String
            Get
                Return (strDA4)
            End Get
            Set(ByVal Value As String)
                strDA4 = Value
            End Set
        End Property
        Public Property CA4() As String
            Get
                Return (strCA4)
            End Get
            Set(ByVal Value As String)
                strCA4 = Value
            End Set
        End Property
        Public Property DA5() As String
            Get
                Return (strDA5)
            End Get
            Set(ByVal Value As String)
                strDA5 = Value
            End Set
        End Property
        Public Property CA5() As String
            Get
                Return (strCA5)
            End Get
            Set(ByVal Value As String)
                strCA5 = Value
            End Set
        End Property
        Public Property Probleme() As String
            Get
                Return (strProbleme)
            End Get
            Set(ByVal Value As String)
                strProbleme = Value
            End Set
        End Property
        Public Property NumEasy() As String
            Get
                Return (strNumEasy)
            End Get
            Set(ByVal Value As String)
                strNumEasy = Value
            End Set
        End Property
        Public Property TableSocietes() As DataTable
            Get
                Return TableSocietesTrouvees
            End Get
            Set(ByVal Value As DataTable)
                TableSocietesTrouvees = Value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Every string setter except NumEasy passes its value through Trim, so "  Paris " is stored as
    ''' "Paris". Assigning Nothing stores "", because the Visual Basic Trim function returns an
    ''' empty string for Nothing.
    ''' </summary>
    Public Class CofaceRatingInfosTireSE2005
        Private strRS As String
        Private strAdresse1 As String
        Private strAdresse2 As String
        Private strCP As String
        Private strVille As String
        Private strTel As String
        Private strFax As String
        Private strSIREN As String
        Private strMAIL As String
        Private strNumEasy As String

        ''' <summary>
        ''' Both ids stay 0 until set through idSociete and idTire.
        ''' </summary>
        Private idSoc As Integer
        Private idClient As Integer

        Public Property RS() As String
            Get
                Return (strRS)
            End Get
            Set(ByVal Value As String)
                strRS = Trim(Value)
            End Set
        End Property
        Public Property Adresse1() As String
            Get
                Return (strAdresse1)
            End Get
            Set(ByVal Value As String)
                strAdresse1 = Trim(Value)
            End Set
        End Property
        Public Property Adresse2() As String
            Get
                Return (strAdresse2)
            End Get
            Set(ByVal Value As String)
                strAdresse2 = Trim(Value)
            End Set
        End Property
        Public Property CP() As String
            Get
                Return (strCP)
            End Get
            Set(ByVal Value As String)
                strCP = Trim(Value)
            End Set
        End Property
        Public Property Ville() As String
            Get
                Return (strVille)
            End Get
            Set(ByVal Value As String)
                strVille = Trim(Value)
            End Set
        End Property
        Public Property Tel() As String
            Get
                Return (strTel)
            End Get
            Set(ByVal Value As String)
                strTel = Trim(Value)
            End Set
        End Property
        Public Property Fax() As String
            Get
                Return (strFax)
            End Get
            Set(ByVal Value As String)
                strFax = Trim(Value)
            End Set
        End Property
        Public Property SIREN() As String
            Get
                Return (strSIREN)
            End Get
            Set(ByVal Value As String)
                strSIREN = Trim(Value)
            End Set
        End Property
        Public Property MAIL() As String
            Get
                Return (strMAIL)
            End Get
            Set(ByVal Value As String)
                strMAIL = Trim(Value)
            End Set
        End Property
        Public Property NumEasy() As String
            Get
                Return (strNumEasy)
            End Get
            Set(ByVal Value As String)
                ' Unlike the other text properties, NumEasy is stored without trimming.
                strNumEasy = Value
            End Set
        End Property
        Public Property idSociete() As Integer
            Get
                Return (idSoc)
            End Get
            Set(ByVal Value As Integer)
                idSoc = Value
            End Set
        End Property
        Public Property idTire() As Integer
            Get
                Return (idClient)
            End Get
            Set(ByVal Value As Integer)
                idClient = Value
            End Set
        End Property
    End Class

#End Region

#Region "Methodes de CofaceRating"

    ''' <summary>
    ''' A single shared object that carries the status-bar text, the blink flag, the progress-bar
    ''' step, min and max, and the finished and cancelled flags of the rating thread.
    ''' </summary>
    Public Class clsDonneesAAfficherCofaceRating
        Private Shared instance As clsDonneesAAfficherCofaceRating
        Private strTextStatusBar As String = ""
        ''' <summary>
        ''' The defaults give step 1, min 0 and max 1; Initialiser restores exactly these values.
        ''' </summary>
        Private intStepProgressBar As Integer = 1
        Private intMinProgressBar As Integer = 0
        Private intMaxProgressBar As Integer = 1
        Private blnFaireClignoterTextStatusBar As Boolean = False
        Private blnThreadCofaceRatingTermine As Boolean = False
        Private blnThreadCofaceRatingAnnule As Boolean = False

        ''' <summary>
        ''' The constructor is private, so getInstance is the only way to obtain an object of this
        ''' class.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' The first call creates the object, and later calls return the same one, so values set
        ''' during one run are still there in the next.
        ''' </summary>
        Public Shared Function getInstance() As clsDonneesAAfficherCofaceRating
            If IsNothing(instance) Then
                instance = New clsDonneesAAfficherCofaceRating()
            End If
            Return instance
        End Function
        ''' <summary>
        ''' Call this at the start of a run, so that Termine or Annule left True by the previous run
        ''' is not read as the state of the new one.
        ''' </summary>
        Public Sub Initialiser()
            strTextStatusBar = ""
            intStepProgressBar = 1
            intMinProgressBar = 0
            intMaxProgressBar = 1
            blnFaireClignoterTextStatusBar = False
            blnThreadCofaceRatingTermine = False
            blnThreadCofaceRatingAnnule = False
        End Sub
        Public Property TextStatusBar() As String
            Get
                Return (strTextStatusBar)
            End Get
            Set(ByVal Value As String)
                strTextStatusBar = Value
            End Set
        End Property

        Public Property FaireClignoterTextStatusBar() As Boolean
            Get
                Return (blnFaireClignoterTextStatusBar)
            End Get
            Set(ByVal Value As Boolean)
                blnFaireClignoterTextStatusBar = Value
            End Set
        End Property


        Public Property ThreadCofaceRatingTermine() As Boolean
            Get
                Return (blnThreadCofaceRatingTermine)
            End Get
            Set(ByVal Value As Boolean)
                blnThreadCofaceRatingTermine = Value
            End Set
        End Property

        Public Property ThreadCofaceRatingAnnule() As Boolean
            Get
                Return (blnThreadCofaceRatingAnnule)
            End Get
            Set(ByVal Value As Boolean)
                blnThreadCofaceRatingAnnule = Value
            End Set
        End Property

        Public Property ProgressBarModifierStep() As Integer
            Get
                Return (intStepProgressBar)
            End Get
            Set(ByVal Value As Integer)
                intStepProgressBar = Value
            End Set
        End Property

        Public Property ProgressBarModifierMin() As Integer
            Get
                Return (intMinProgressBar)
            End Get
            Set(ByVal Value As Integer)
                intMinProgressBar = Value
            End Set
        End Property

        Public Property ProgressBarModifierMax() As Integer
            Get
                Return (intMaxProgressBar)
            End Get
            Set(ByVal Value As Integer)
                intMaxProgressBar = Value
            End Set
        End Property
    End Class

    '-----------------------------------------------------
    'Cette procedure a pour but de recuperer le NUM_SCRL 
    'depuis la base de donnees CofaceRating 
    'a partir du SIREN
    '-----------------------------------------------------
    Private Function CofaceRatingRecupNumSCRL(ByVal strSIREN As String) As String
        ' Looks up the rating row for a SIREN and returns its NUM_SCRL. It returns "" when no row
        ' matches or when any step fails, because both Try blocks swallow errors.
        Dim sReq As String = ""
        Dim dataTableResultat As DataTable = Nothing             ' DataTable qui sert a recuperer le resultat de la requete
        Dim CofaceRatingInfosTireCoface As CofaceRatingInfosTireCoface = Nothing
        Dim oleCnx As OleDbConnection = Nothing
        Dim sConn As String
        Dim sBaseAUtiliser As String
        Dim dtsRequetes As New DataSet
        Dim sResultat As String = ""

        Dim sqlCnx As SqlClient.SqlConnection = Nothing

        '--Connexion avec la base en SQL correspondante si c'est une connexion SQL qui a été trouvée
        If Not glstBddSql Is Nothing AndAlso glstBddSql.Contains(SQLGetDbNameFromModule(ListeBDD.COFACERATING)) Then
            '----Si c'est le cas, AlimenterConnexionsBDD va ouvrir la connexion et on la recupere ici
            sqlCnx = CType(RecupererObjConnBases(ListeBDD.COFACERATING, True, -1), SqlConnection)
        End If

        Try
            '-------------------------------------
            '----Verification si rating existe
            '-------------------------------------

            'On recupere le num scrl depuis la table rating de cofarating
            sReq = "SELECT * FROM rating WHERE CLI_SIREN=@CLI_SIREN;"

            ' The Access file in gstrCheminDonnees is used only when no SQL Server connection was
            ' obtained above; the connection string is still built on every call.
            sBaseAUtiliser = "SE_cofacerating.accdb"

            sConn = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";Data Source=" & System.IO.Path.Combine(gstrCheminDonnees, sBaseAUtiliser) & ";Mode=" & ADODB.ConnectModeEnum.adModeReadWrite & ";Persist Security Info=False"

            'On fait un try catch pour eviter que le traitement s'arrete en cas de soucis access
            Try
                If sqlCnx Is Nothing Then
                    oleCnx = New OleDbConnection(sConn)
                    oleCnx.Open()
                    Dim oleDaRq As New OleDbDataAdapter(sReq, oleCnx)
                    ' A Nothing SIREN is sent as "", so the parameter always carries a value.
                    oleDaRq.SelectCommand.Parameters.AddWithValue("@CLI_SIREN", If(strSIREN, ""))
                    oleDaRq.Fill(dtsRequetes, "rating")
                Else
                    Dim oleDaRq As New SqlClient.SqlDataAdapter(sReq, sqlCnx)
                    oleDaRq.SelectCommand.Parameters.AddWithValue("@CLI_SIREN", If(strSIREN, ""))
                    oleDaRq.Fill(dtsRequetes, "rating")
                End If
                ' If Fill throws, this line is skipped and dataTableResultat stays Nothing, so the
                ' function returns "".
                dataTableResultat = dtsRequetes.Tables("rating")
            Catch ex As Exception

            Finally
                ' Only the OleDb connection opened here is closed; the SQL connection obtained
                ' from RecupererObjConnBases is left open.
                If oleCnx IsNot Nothing Then
                    oleCnx.Close()
                End If
            End Try

            If dataTableResultat IsNot Nothing AndAlso dataTableResultat.Rows.Count > 0 Then
                ' Only the first matching row is read. A DBNull NUM_SCRL makes CStr throw, the
                ' outer Catch absorbs it, and the function returns "".
                sResultat = CStr(dataTableResultat.Rows(0)("NUM_SCRL"))
            End If

        Catch ex As Exception
        Finally
        End Try
        CofaceRatingRecupNumSCRL = sResultat

    End Function
    '- Fonction d'encryption dans un style de coface
    Public Function EncryptCoface(ByVal sString As String) As String

        ' Hashes the UTF-8 bytes of the input with MD5 and returns 32 lowercase hex characters;
        ' the variable named Unicode holds a UTF8Encoding.
        Dim MD5 As New MD5CryptoServiceProvider
        Dim Unicode As New UTF8Encoding
        Dim strHex As String = ""

        Dim byteArray() As Byte = MD5.ComputeHash(Unicode.GetBytes(sString))

        For i As Integer = 0 To byteArray.Length - 1
            ' Hex of a byte yields one or two characters, so one-digit values are padded: byte 10
            ' gives "A", which becomes "0A" and then "0a" after LCase, while 255 gives "ff".
            Select Case Hex(byteArray(i)).Length
                Case 1
                    strHex = strHex & "0" & Hex(byteArray(i))
                Case 2
                    strHex = strHex & Hex(byteArray(i))
            End Select
        Next
        Unicode = Nothing
        MD5 = Nothing

        Return (LCase(strHex))
    End Function

    '- Fonction permettant de savoir  si la valeur saisie lors de la modif d'un champ d'un client est valide ou non
    Private Function CofaceRatingControlerScore(ByVal strScore As String, Optional ByVal blnPeutEtreVide As Boolean = False) As Boolean
        ' Trims the input before testing it. Blank text is rejected unless blnPeutEtreVide is
        ' True, and numeric text must lie in the range from just above 0 up to 10: "0" and "10.5"
        ' fail, while "0.5" and "10" pass.
        Dim blnValide As Boolean = True
        If blnPeutEtreVide = False Then
            If Trim(strScore) = "" Then
                blnValide = False
                Return blnValide
            End If
        End If
        If IsNumeric(Trim(strScore)) = True Then
            If CDbl(Trim(strScore)) > 0 AndAlso CDbl(Trim(strScore)) <= 10 Then
                blnValide = True
            Else
                blnValide = False
            End If
        Else
            ' Text that IsNumeric rejects is accepted. This includes "" when blank values are
            ' allowed, since IsNumeric("") is False.
            blnValide = True
        End If
        Return blnValide
    End Function

    '-----------------------------------------------------
    'Execute une requete parametree sur la base CofaceRating
    '(Access ou SQL Server). Si dtbResultat est fourni, il
    'est rempli avec le resultat de la requete.
    'Retourne le nombre de lignes, ou -1 en cas d'erreur
    '-----------------------------------------------------
    Private Function CofaceRatingExecuterCommande(ByVal strSql As String, ByVal tabNoms() As String, ByVal tabValeurs() As Object, _
                                                  Optional ByVal dtbResultat As DataTable = Nothing) As Integer
        ' Runs one parameterised statement against CofaceRating on SQL Server or Access. It
        ' returns the affected-row count, or the row count of dtbResultat when a table is passed,
        ' or -1 on any error.
        Dim oleCnx As OleDbConnection = Nothing
        Dim sqlCnx As SqlClient.SqlConnection = Nothing
        Dim cmd As System.Data.Common.DbCommand
        Dim sConn As String

        Try
            If Not glstBddSql Is Nothing AndAlso glstBddSql.Contains(SQLGetDbNameFromModule(ListeBDD.COFACERATING)) Then
                sqlCnx = CType(RecupererObjConnBases(ListeBDD.COFACERATING, True, -1), SqlConnection)
            End If

            ' In the Access branch each call opens its own connection, which the Finally block
            ' closes.
            If sqlCnx Is Nothing Then
                sConn = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";Data Source=" & Path.Combine(gstrCheminDonnees, "SE_cofacerating.accdb") & ";Mode=" & ADODB.ConnectModeEnum.adModeReadWrite & ";Persist Security Info=False"
                oleCnx = New OleDbConnection(sConn)
                oleCnx.Open()
                cmd = New OleDbCommand(strSql, oleCnx)
            Else
                cmd = New SqlClient.SqlCommand(strSql, sqlCnx)
            End If

            ' OleDb binds parameters by position, not by name, so tabNoms must list the names in
            ' the order they appear in strSql. tabValeurs must have at least as many entries,
            ' otherwise the index error ends up as -1.
            For i As Integer = 0 To tabNoms.Length - 1
                Dim prm As System.Data.Common.DbParameter = cmd.CreateParameter()
                prm.ParameterName = tabNoms(i)
                ' A Nothing value is sent as DBNull.Value, because a parameter whose Value is
                ' Nothing would not be sent at all.
                prm.Value = If(tabValeurs(i), CObj(DBNull.Value))
                cmd.Parameters.Add(prm)
            Next

            ' Without a result table the statement runs as a non-query. A return of 0 rows
            ' affected is not an error, which is why callers test for < 0.
            If dtbResultat Is Nothing Then
                Return cmd.ExecuteNonQuery()
            End If

            Using rdr As System.Data.Common.DbDataReader = cmd.ExecuteReader()
                ' Load appends to whatever dtbResultat already holds, so the returned count
                ' includes any rows that were in the table before the call.
                dtbResultat.Load(rdr)
            End Using
            Return dtbResultat.Rows.Count
        Catch ex As Exception
            ' Every exception, from the connection, the parameters or the SQL, collapses to -1 and
            ' no detail is kept.
            Return -1
        Finally
            ' Only the Access connection is owned and closed here; the shared SQL connection stays
            ' open for reuse.
            If oleCnx IsNot Nothing Then
                oleCnx.Close()
            End If
        End Try
    End Function

    '---------------------------------
    'Procedure d'ecriture dans un log
    '---------------------------------
    Private Sub Ecrit_Log_BAL(ByRef Msg As String)
        ' Each call appends one line, the current date and time followed by Msg, to logBAL.txt in
        ' the application folder. With On Error Resume Next, any failure to open or write the file
        ' is silently ignored.
        On Error Resume Next
        Dim Fichier As Object
        ' FreeFile returns a file number that is not in use, for FileOpen, PrintLine and FileClose
        ' to share.
        Fichier = FreeFile()
        FileOpen(Fichier, My.Application.Info.DirectoryPath & "\logBAL.txt", OpenMode.Append)
        PrintLine(Fichier, Date.Now & " " & Msg)
        FileClose(Fichier)
    End Sub


    'Récupère les modifications à faire sur les sociétés et lance les requêtes sur coface
    Private Function CofaceRatingGestionListeOperation() As Boolean
        ' Processes every queued operation in liste_operations. It returns False on cancellation
        ' or on an unexpected error, and True otherwise, even when some rows failed and were left
        ' in the table.
        Dim strSql As String = ""
        Dim dtbListeOperations As DataTable = Nothing
        Dim dtrLigneOperation As DataRow
        Dim blnValideAlimenationTableClient As Boolean = False
        Dim cnx As OleDbConnection = Nothing
        Dim OleDaRq As OleDbDataAdapter
        Dim sqlDaRq As SqlClient.SqlDataAdapter
        Dim dtsRequetes As New DataSet
        Dim sBaseAUtiliser As String = ""
        Dim sConn As String = ""

        Try
            ' The blinking status text and the progress value -1 are sent before the table is
            ' read, since that read can take time.
            clsDonneesUtilisateurCofaceRating.TextStatusBar = "Gestion des abonnés"
            clsDonneesUtilisateurCofaceRating.FaireClignoterTextStatusBar = True
            gfrmMainForm.bgwCofaceRatingSychroGlobale.ReportProgress(-1, clsDonneesUtilisateurCofaceRating)

            '---------------------------------------------------------------------------------------------
            'On recupere les informations stockees dans la table Liste_operations - Elles contiennent 
            ' le(s) client(s) a ajouter / supprimer depuis la base de donnees        
            '---------------------------------------------------------------------------------------------

            strSql = "SELECT * FROM liste_operations;"
            ' The table is loaded here and then loaded again directly below. If that second read
            ' throws, this first result is the one the loop uses.
            dtbListeOperations = RecupererDonneesBase(strSql, ListeBDD.COFACERATING, True, Nothing, -1, Nothing, Nothing)

            Dim sqlCnx As SqlClient.SqlConnection = Nothing
            '--Connexion avec la base en SQL correspondante si c'est une connexion SQL qui a été trouvée
            If Not glstBddSql Is Nothing AndAlso glstBddSql.Contains(SQLGetDbNameFromModule(ListeBDD.COFACERATING)) Then
                '----Si c'est le cas, AlimenterConnexionsBDD va ouvrir la connexion et on la recupere ici
                sqlCnx = CType(RecupererObjConnBases(ListeBDD.COFACERATING, True, -1), SqlConnection)
            End If
            sBaseAUtiliser = "SE_cofacerating.accdb"
            sConn = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";Data Source=" & Path.Combine(gstrCheminDonnees, sBaseAUtiliser) & ";Mode=" & ADODB.ConnectModeEnum.adModeReadWrite & ";Persist Security Info=False"

            'on declare le try catch ici pour eviter que le thread s'arrete en cas de pb sur access
            Try
                If sqlCnx Is Nothing Then
                    cnx = New OleDbConnection(sConn)
                    cnx.Open()
                    OleDaRq = New OleDbDataAdapter(strSql, cnx)
                    OleDaRq.Fill(dtsRequetes, "SuiteEntreprise")
                Else
                    sqlDaRq = New SqlClient.SqlDataAdapter(strSql, sqlCnx)
                    sqlDaRq.Fill(dtsRequetes, "SuiteEntreprise")
                End If

                ' Runs only when Fill succeeded, and then replaces the earlier result.
                dtbListeOperations = dtsRequetes.Tables("SuiteEntreprise")
            Catch ex As Exception

            Finally
                If cnx IsNot Nothing Then
                    cnx.Close()
                End If
            End Try

            'en suite, analyse de la table liste_operations
            If Not dtbListeOperations Is Nothing Then
                ' The bar runs from 0 to Rows.Count - 1 in steps of 1, and one ReportProgress(1)
                ' is sent per row. Five rows give a maximum of 4; zero rows give -1 and the loop
                ' does not run.
                clsDonneesUtilisateurCofaceRating.ProgressBarModifierStep = 1
                clsDonneesUtilisateurCofaceRating.ProgressBarModifierMin = 0
                clsDonneesUtilisateurCofaceRating.ProgressBarModifierMax = dtbListeOperations.Rows.Count - 1
                gfrmMainForm.bgwCofaceRatingSychroGlobale.ReportProgress(2, clsDonneesUtilisateurCofaceRating)

                For Each dtrLigneOperation In dtbListeOperations.Rows
                    blnValideAlimenationTableClient = False
                    ' Cancellation is checked before each row. Rows already handled have been
                    ' deleted from liste_operations, while the remaining rows stay queued for the
                    ' next pass.
                    If gfrmMainForm.bgwCofaceRatingSychroGlobale.CancellationPending Then
                        Return False

                    End If

                    ' TYPE_OPE 2 deactivates and 1 activates; any other value makes no request,
                    ' the flag stays False and the row stays queued. The stored PWD_COFACE is
                    ' decrypted before sending, because CofaceRatingAjoutOperationListe writes it
                    ' through Crypter. A DBNull in a read column makes CInt or CStr throw, which
                    ' ends the whole pass with False.
                    If CInt(dtrLigneOperation("TYPE_OPE")) = 2 Then
                        '' -------------------------------------------------
                        '' DESACTIVATION DANS GESTION D'ABONNEMENT COFACE
                        '' -------------------------------------------------
                        blnValideAlimenationTableClient = CofaceRatingRequeteAjoutSupprimerClientPortefeuille(CInt(dtrLigneOperation("TYPE_OPE")), _
                                                                                        CStr(dtrLigneOperation("LOGIN_COFACE")), _
                                                                                        TurboDLL.General.DeCrypter(CStr(dtrLigneOperation("PWD_COFACE"))), _
                                                                                        CStr(dtrLigneOperation("NUM_SCRL")), "")
                    ElseIf CInt(dtrLigneOperation("TYPE_OPE")) = 1 Then
                        '' ---------------------------------------------
                        '' ACTIVATION DANS GESTION D'ABONNEMENT COFACE
                        '' ---------------------------------------------
                        blnValideAlimenationTableClient = CofaceRatingRequeteAjoutSupprimerClientPortefeuille(CInt(dtrLigneOperation("TYPE_OPE")), _
                                                                                     CStr(dtrLigneOperation("LOGIN_COFACE")), _
                                                                                     TurboDLL.General.DeCrypter(CStr(dtrLigneOperation("PWD_COFACE"))), _
                                                                                     CStr(dtrLigneOperation("NUM_SCRL")), "")
                        '------------------------------------------------------------------------
                        'recup du siren pour envoyer la requete de recup des infos dans coface
                        '------------------------------------------------------------------------
                        mstrSirenClient = CStr(dtrLigneOperation("CLI_SIREN"))

                        ' mstrSirenClient must be assigned before this call, which reads the SIREN
                        ' from that module field. The call is made for every activation row,
                        ' whether or not the remote request succeeded.
                        CofaceRatingSynchroUnitaire()
                    End If

                    ' The row is removed only after the remote service reports success. Failed
                    ' rows are left in liste_operations and are retried on the next pass.
                    If blnValideAlimenationTableClient = True Then
                        blnValideAlimenationTableClient = CofaceRatingSupprInfoClientBase(CInt(dtrLigneOperation("TYPE_OPE")), CStr(dtrLigneOperation("NUM_SCRL")), CStr(dtrLigneOperation("CLI_SIREN")))
                    End If

                    ' The bar advances once per row, whatever the outcome.
                    gfrmMainForm.bgwCofaceRatingSychroGlobale.ReportProgress(1, clsDonneesUtilisateurCofaceRating)
                Next
            End If 'If Not dtbListeOperations Is Nothing Then
            Return True
        Catch ex As Exception

            ' Any error outside the inner read, such as a bad column value, stops the pass here
            ' with False.
            Return False

        End Try

    End Function


    '-------------------------------------------------------------------------------------
    'Cette procedure est chargee de contacter coface rating afin de mettre a jour les 
    'clients a importer dans le portefeuille coface ainsi que les clients a supprimer 
    '-------------------------------------------------------------------------------------
    Private Function CofaceRatingRequeteAjoutSupprimerClientPortefeuille(ByVal intTypeOperation As Integer, ByVal strLoginCoface As String, ByVal strMDPCoface As String, _
                                                                    ByVal strNumSCRL As String, Optional ByVal strNumEasy As String = "") As Boolean

        ' Sends one activation or deactivation request to the remote gestion_siren.asp page. It
        ' returns True only when the response's REPONSE code is "00" or "01".
        Dim monIniLocal As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(Path.Combine(My.Application.Info.DirectoryPath, "RalreRex.ini"))
        Dim str As String
        Dim result As String = ""
        Dim leXmlTextReader As System.Xml.XmlTextReader
        Dim sr As StringReader
        Dim aTable As DataTable
        Dim strDate As String
        Dim strHeure As String
        Dim strUrl As String
        Dim strChaineCryptage As String
        Dim strProduit As String
        Dim blnValideMajTableClient As Boolean

        '--------------------------
        'verif du produit
        '--------------------------
        strUrl = monIniLocal.LireINI("CofaceRating", "URL", "-1")
        str = ""

        strProduit = gstrProduitCofaceRating
        ' "-1" is the default returned when the key is missing, so gstrProduitCofaceRating is kept
        ' unless RalreRex.ini supplies a Produit value.
        If monIniLocal.LireINI("CofaceRating", "Produit", "-1") <> "-1" Then
            strProduit = monIniLocal.LireINI("CofaceRating", "Produit", "-1")
        End If

        '--------------------------
        ' verif de l'url
        '--------------------------
        If strUrl = "-1" Or strUrl = "" Then
            ' A missing or empty URL in the ini file falls back to gstrURLCofaceRating.
            strUrl = gstrURLCofaceRating
        End If

        ' recup de la date du jour & heure pour la requete sécurisée
        strDate = Format(Now, "yyyyMMdd")
        ' J is eight digits in yyyyMMdd form and H is four digits, for example "1405" at 14:05.
        ' Both go into the URL and into the hashed string, so the K value only matches that J and
        ' H.
        strHeure = Format(Now, "HHmm")

        ' Login, date, time, product and NUM_SCRL are concatenated as they are, with COC left
        ' empty.
        str = strUrl & "/sda/requetes/gestion_siren.asp?SOC=1&COS=" & strLoginCoface & "&COC=&J=" & strDate & "&H=" & strHeure & "&mnemo=" & strProduit & "&"
        str = str & "nscrl=" & strNumSCRL & "&"

        ' Only types 1 and 2 add an action flag; any other type sends the request without
        ' insertsoc or supprsoc.
        If intTypeOperation = 2 Then
            str = str & "supprsoc=oui&"
        ElseIf intTypeOperation = 1 Then
            str = str & "insertsoc=oui&"
        End If

        ' construction de la chaine de cryptage
        strChaineCryptage = "SOC=1&COS=" & strLoginCoface & "&COC=&J=" & strDate & "&H=" & strHeure & strMDPCoface & "ServeurSda"
        ' K is the MD5 of the same SOC..H prefix followed by the password and the literal suffix,
        ' so the password travels only inside the hash.
        str = str & "K=" & EncryptCoface(strChaineCryptage)

        Try
            ' The response text is parsed as XML into a DataSet, and each element group becomes a
            ' table.
            result = Internet.OpenUrl(str)

            sr = New StringReader(result)
            leXmlTextReader = New System.Xml.XmlTextReader(sr)
            'creation du dataset
            Dim ds As New DataSet()
            ' lecture du buffer de xml
            ds.ReadXml(leXmlTextReader)

            'teste au niveau du code retour si une erreur est apparue
            If Not ds.Tables Is Nothing Then
                For Each aTable In ds.Tables
                    Select Case aTable.TableName
                        Case "REPONSE"

                            ' Only the first row of the first REPONSE table is checked, and the
                            ' method returns as soon as it is found.
                            Select Case aTable.Rows(0).Item("C_RET").ToString
                                Case "00", "01" ' OK -> connexion reussie ou suppression
                                    Return True

                                Case Else
                                    Return False
                            End Select
                        Case Else
                    End Select
                Next
            End If
            If leXmlTextReader IsNot Nothing Then
                leXmlTextReader.Close()
            End If
        Catch ex As Exception
            blnValideMajTableClient = False
        End Try

        ' Reached when no REPONSE table exists or an exception was caught; the flag is never set
        ' to True, so this always returns False.
        Return blnValideMajTableClient
    End Function
    '---------------------------------------------------------------------------------
    '-- Suppresion dans les bases OLE et SQL des infos des clients modifiés
    'Destinée à être utilisée pour les modifs qui ont été faite sur le portefeuille 
    'depuis le site de Coface RATING
    '---------------------------------------------------------------------------------
    Private Function CofaceRatingSupprInfoClientBase(ByVal intTypeOperation As Integer, ByVal strNumSCRL As String, _
        ByVal strSIREN As String) As Boolean
        ' Removes a processed operation from the queue and returns False as soon as either command
        ' reports -1.
        Dim strSql As String = ""
        'suppression dans les bases du client deplacé vers la table historique (le client est soit ajoute soit supprime du portefeuille
        'donc il a effectivement ete traite
        'supprime les infos de l'operation sur ce client dans la table liste_operations
        strSql = "DELETE FROM liste_operations WHERE NUM_SCRL=@NUM_SCRL AND TYPE_OPE=@TYPE_OPE;"
        ' Deletes every queued row with this NUM_SCRL and type, whatever its login. Deleting zero
        ' rows still counts as success.
        If CofaceRatingExecuterCommande(strSql, New String() {"@NUM_SCRL", "@TYPE_OPE"}, _
                                        New Object() {If(strNumSCRL, ""), intTypeOperation}) < 0 Then
            Return (False)
        End If

        ' Only a deactivation also deletes the local rating row, after which
        ' CofaceRatingRecupNumSCRL returns "" for that SIREN; an activation keeps the rating row.
        If intTypeOperation = 2 Then
            'supprime l'info de ce client dans la base locale rating
            strSql = "DELETE FROM rating WHERE CLI_SIREN=@CLI_SIREN;"
            If CofaceRatingExecuterCommande(strSql, New String() {"@CLI_SIREN"}, New Object() {If(strSIREN, "")}) < 0 Then
                Return (False)
            End If
        End If
        Return (True)
    End Function

    '-----------------------------------------------------------
    'Cette procedure prend toutes les valeurs retenues et les
    'range dans une liste d'operations à faire pour les
    'passer dans le site de Coface Rating comme les sociétés
    'supprimées, crées, modifiées, etc...
    'A l'issue de son exécution,
    'bgwCofaceRatingSychroGlobale prendra le relais pour 
    'excuter cette liste
    '-----------------------------------------------------------
    Public Function CofaceRatingAjoutOperationListe(ByVal intTypeOperation As Integer, Optional ByVal intIdSocieteAUtiliser As Integer = -1, _
                                    Optional ByVal strLoginCoface As String = Nothing, Optional ByVal strMDPCoface As String = Nothing, _
                                    Optional ByVal strNumSCRL As String = Nothing, Optional ByVal strSIREN As String = Nothing) As Boolean
        ' Nothing is queued while gintActiverCofaceRating is not 1.
        If gintActiverCofaceRating <> 1 Then
            Return False
        End If

        Dim strSql As String = ""
        Dim dtbListeOperations As DataTable = Nothing
        Dim blnValideClientTrouve As Boolean = True
        Dim dtbTable As New System.Data.DataTable
        Dim strLoginAUtiliser As String = ""
        Dim strMDPAUtiliser As String = ""
        Dim intPosition As Integer

        ' ------------------------------------------
        ' Verification des valeurs saisies en arguments
        ' ------------------------------------------
        If intIdSocieteAUtiliser = -1 And Not gintSocieteSelectionne = -1 Then
            ' With no company id given, the currently selected company is used.
            intIdSocieteAUtiliser = gintSocieteSelectionne
        End If

        ' The Visual Basic "=" operator treats Nothing as "", so omitted credentials count as
        ' empty. The caller needs either a company or explicit credentials.
        If intIdSocieteAUtiliser = -1 AndAlso strLoginCoface = "" AndAlso strMDPCoface = "" Then
            Return (False)
        End If

        ' Credentials are looked up only when both are empty; if either one is given, both are
        ' used exactly as passed.
        If strLoginCoface = "" AndAlso strMDPCoface = "" Then
            If Not DataViewRecupereeCompteCoface Is Nothing AndAlso Not DataViewRecupereeCompteCoface.Table Is Nothing AndAlso DataViewRecupereeCompteCoface.Table.Rows.Count > 0 Then

                ' Find searches the sort key of DataViewRecupereeCompteCoface and returns -1 when
                ' the company has no account, which makes the method return False.
                intPosition = DataViewRecupereeCompteCoface.Find(intIdSocieteAUtiliser)
                If intPosition <> -1 Then
                    strLoginAUtiliser = CStr(DataViewRecupereeCompteCoface.Item(intPosition).Item("LOGIN"))
                    ' The stored MDP is decrypted here, so both branches hold the plain password
                    ' before it is encrypted again for the query and the insert.
                    strMDPAUtiliser = TurboDLL.General.DeCrypter(CStr(DataViewRecupereeCompteCoface.Item(intPosition).Item("MDP")))
                Else
                    Return (False)
                End If
            Else
                Return False
            End If
        Else
            strLoginAUtiliser = strLoginCoface
            strMDPAUtiliser = strMDPCoface
        End If

        ' A NUM_SCRL or a SIREN is required. With only a SIREN, NUM_SCRL is looked up in the
        ' rating table, and a SIREN that is missing there makes the method return False.
        If strNumSCRL = "" AndAlso strSIREN = "" Then
            Return (False)
        End If
        If strNumSCRL = "" AndAlso strSIREN <> "" Then
            'recup du num scrl
            strNumSCRL = CofaceRatingRecupNumSCRL(strSIREN)
            If strNumSCRL = "" Then
                Return (False)
            End If
        End If
        '---------------------------------------------------------
        'verification si cette modif a ete deja prise en compte
        '---------------------------------------------------------

        strSql = "SELECT * FROM liste_operations WHERE NUM_SCRL=@NUM_SCRL AND TYPE_OPE=@TYPE_OPE AND LOGIN_COFACE=@LOGIN_COFACE AND PWD_COFACE=@PWD_COFACE;"

        ' The duplicate check compares Crypter of the password with the stored PWD_COFACE, so it
        ' matches only when Crypter returns the same text for the same input. A failed select
        ' leaves the table empty, and the operation is then treated as new.
        dtbListeOperations = New DataTable
        CofaceRatingExecuterCommande(strSql, New String() {"@NUM_SCRL", "@TYPE_OPE", "@LOGIN_COFACE", "@PWD_COFACE"}, _
                                     New Object() {If(strNumSCRL, ""), intTypeOperation, If(strLoginAUtiliser, ""), If(TurboDLL.General.Crypter(strMDPAUtiliser), "")}, _
                                     dtbListeOperations)
        If Not dtbListeOperations Is Nothing AndAlso dtbListeOperations.Rows.Count > 0 Then
            'la modif est déjà decrite dans la table
            blnValideClientTrouve = True
        Else
            blnValideClientTrouve = False
        End If

        ' An identical queued row causes a return of False without inserting, so False covers both
        ' "already queued" and real failures.
        If blnValideClientTrouve = False Then
            'si le client n'a pas ete trouve, il faut le rentrer dans la table !
            'pour savoir si le client est a supprimer ou ajouter / modifier 
            '-------------------------------------------------------------------
            strSql = "INSERT INTO liste_operations (LOGIN_COFACE, PWD_COFACE, NUM_SCRL, CLI_SIREN,TYPE_OPE) VALUES (@LOGIN_COFACE, @PWD_COFACE, @NUM_SCRL, @CLI_SIREN, @TYPE_OPE);"

            ' True only when the insert reports at least one row. A SIREN that was not passed is
            ' stored as "", and for an activation that "" is later handed to
            ' CofaceRatingSynchroUnitaire through mstrSirenClient.
            If CofaceRatingExecuterCommande(strSql, New String() {"@LOGIN_COFACE", "@PWD_COFACE", "@NUM_SCRL", "@CLI_SIREN", "@TYPE_OPE"}, _
                                            New Object() {If(strLoginAUtiliser, ""), If(TurboDLL.General.Crypter((strMDPAUtiliser)), ""), _
                                                          If(strNumSCRL, ""), If(strSIREN, ""), intTypeOperation}) > 0 Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

#End Region

End Module
