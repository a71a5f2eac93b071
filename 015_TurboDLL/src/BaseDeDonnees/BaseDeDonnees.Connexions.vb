Imports System.Data.SqlClient

Partial Public Module BaseDeDonnees

    Private ReadOnly _verrouConnexions As New Object()
    ''' <summary>The shared connection of each base file (or SQL Server base), opened on first use.</summary>
    Private ReadOnly _connexions As New Dictionary(Of String, DbConnection)(StringComparer.OrdinalIgnoreCase)
    ''' <summary>The mode of the Access connections (ADODB.ConnectModeEnum), set by OuvertureBasesDeDonnees.</summary>
    Private _intModeOuverture As Integer = ADODB.ConnectModeEnum.adModeReadWrite

    ''' <summary>The connection string of an Access file, as the suite writes it.</summary>
    Friend Function ChaineConnexionAccess(ByVal strFichier As String) As String
        Return "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & getBddPass() & ";Data Source=" & strFichier & ";Mode=" & _intModeOuverture & ";Persist Security Info=False"
    End Function

    Private Function CleConnexion(ByVal bdd As ListeBDD, ByVal intIndice As Integer) As String
        If EstBaseSql(bdd) Then Return "SQL:" & SQLGetDbNameFromModule(bdd)
        Return Path.GetFullPath(CheminBase(bdd, intIndice))
    End Function

    ''' <summary>
    ''' A new open connection to a base (SqlClient for a base kept on SQL Server); Nothing when
    ''' the Access file is absent or can't be opened.
    ''' </summary>
    Private Function NouvelleConnexion(ByVal bdd As ListeBDD, ByVal intIndice As Integer) As DbConnection
        Dim cnx As DbConnection
        If EstBaseSql(bdd) Then
            Dim constructeur As New SqlConnectionStringBuilder(gstrConnectionString)
            constructeur.InitialCatalog = SQLGetDbNameFromModule(bdd)
            cnx = New SqlConnection(constructeur.ConnectionString)
        Else
            Dim strFichier As String = CheminBase(bdd, intIndice)
            If Not File.Exists(strFichier) Then Return Nothing
            cnx = New OleDbConnection(ChaineConnexionAccess(strFichier))
        End If
        Try
            cnx.Open()
        Catch ex As Exception
            AddErreurSev2ToLog("Ouverture de la base " & NomFichierBase(bdd, intIndice) & " : " & ex.Message)
            cnx.Dispose()
            Return Nothing
        End Try
        Return cnx
    End Function

    ''' <summary>
    ''' The connection of a base: the shared one, opened on first use (Nothing when the base can't
    ''' be opened); with Isolation, a new connection of its own that the caller closes.
    ''' </summary>
    Public Function RecupererObjConnBases(ByVal bdd As ListeBDD, Optional ByVal Isolation As Boolean = False, Optional ByVal intIndice As Integer = -1) As Object
        If Isolation Then Return NouvelleConnexion(bdd, intIndice)
        SyncLock _verrouConnexions
            Dim strCle As String = CleConnexion(bdd, intIndice)
            Dim cnx As DbConnection = Nothing
            If _connexions.TryGetValue(strCle, cnx) Then
                If cnx.State = ConnectionState.Open AndAlso Not (gblnCheckConnectionState AndAlso Not ConnexionValide(cnx)) Then Return cnx
                _connexions.Remove(strCle)
                cnx.Dispose()
            End If
            cnx = NouvelleConnexion(bdd, intIndice)
            If cnx IsNot Nothing Then _connexions(strCle) = cnx
            Return cnx
        End SyncLock
    End Function

    Private Function ConnexionValide(ByVal cnx As DbConnection) As Boolean
        Try
            Using cmd As DbCommand = cnx.CreateCommand()
                cmd.CommandText = "SELECT 1"
                cmd.Transaction = TransactionEnCours(cnx)
                cmd.ExecuteScalar()
            End Using
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Opens every base of the data folder in the given mode (adModeReadWrite, or
    ''' adModeShareExclusive for this program alone). False, after message 8302 when asked, as soon
    ''' as one can't be opened.
    ''' </summary>
    Public Function OuvertureBasesDeDonnees(ByVal intMode As ADODB.ConnectModeEnum, Optional ByVal blnAfficherMessage As Boolean = True) As Boolean
        FermetureBasesDeDonnees()
        _intModeOuverture = intMode
        For Each bdd As ListeBDD In BasesDuDossierDeDonnees
            If RecupererObjConnBases(bdd, False, -1) Is Nothing Then
                If blnAfficherMessage Then Alerte1.AlerteAfficherMessage(8302, CheminBase(bdd), "")
                FermetureBasesDeDonnees()
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Closes the shared connections; a transaction still open is rolled back.
    ''' </summary>
    Public Sub FermetureBasesDeDonnees()
        SyncLock _verrouConnexions
            For Each cnx As DbConnection In _connexions.Values
                AnnulerTransaction(cnx)
                Try
                    cnx.Close()
                Catch
                End Try
                cnx.Dispose()
            Next
            _connexions.Clear()
        End SyncLock
        _intModeOuverture = ADODB.ConnectModeEnum.adModeReadWrite
    End Sub

    ''' <summary>
    ''' True when the data folder (gstrCheminDonnees, or strChemin) holds the bases of the suite.
    ''' With blnCreerBases, the missing ones are first made blank from their schemas, as on a fresh
    ''' install; with blnAfficherMessage, message 8300 names the folder when bases are missing.
    ''' </summary>
    Public Function TestPresenceBaseDeDonnees(Optional ByVal strChemin As String = Nothing, Optional ByVal blnCreerBases As Boolean = True, Optional ByVal blnAfficherMessage As Boolean = True) As Boolean
        Dim strDossier As String = If(IsEmpty(strChemin), gstrCheminDonnees, strChemin)
        Dim blnPresentes As Boolean = Not IsEmpty(strDossier) AndAlso Directory.Exists(strDossier)
        If blnPresentes Then
            For Each bdd As ListeBDD In BasesDuDossierDeDonnees
                Dim strFichier As String = Path.Combine(strDossier, NomFichierBase(bdd))
                If Not File.Exists(strFichier) AndAlso Not (blnCreerBases AndAlso CreerBaseVierge(NomFichierBase(bdd), strFichier)) Then
                    blnPresentes = False
                    Exit For
                End If
            Next
        End If
        If blnPresentes AndAlso blnCreerBases Then
            ' The reference bases of a fresh install are made beside the programs.
            For Each bdd As ListeBDD In [Enum].GetValues(GetType(ListeBDD))
                If EstBaseDeReference(bdd) AndAlso Not File.Exists(CheminBase(bdd)) Then CreerBaseVierge(NomFichierBase(bdd), CheminBase(bdd))
            Next
        End If
        If Not blnPresentes AndAlso blnAfficherMessage Then Alerte1.AlerteAfficherMessage(8300, strDossier, "")
        Return blnPresentes
    End Function

End Module
