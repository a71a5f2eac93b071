' Stands in for System.Data.OleDb.OleDbConnection on the Access provider
' (Provider=Microsoft.ACE.OLEDB.12.0 or Microsoft.Jet.OLEDB.4.0): the Access file named by
' "Data Source" is a SQLite file at that very path. "Jet OLEDB:Database Password" is accepted and
' not used (the files carry no encryption); Mode=12 (adModeShareExclusive) opens the file for this
' connection alone. A missing file is an error, as with Access.
Imports System.Data.Common
Imports System.IO

Public NotInheritable Class OleDbConnection
    Inherits DbConnection
    Implements ICloneable

    Private _chaine As String = ""
    Private _interne As SqliteConnection
    Private _fichier As String = ""
    Private _etat As ConnectionState = ConnectionState.Closed
    Private _blnExclusif As Boolean = False
    Private _transaction As OleDbTransaction

    Shared Sub New()
        AccessMoteur.EnregistrerFonctions()
    End Sub

    Public Sub New()
    End Sub

    Public Sub New(ByVal connectionString As String)
        Me.ConnectionString = connectionString
    End Sub

    Public Overrides Property ConnectionString As String
        Get
            Return _chaine
        End Get
        Set(ByVal value As String)
            If _etat <> ConnectionState.Closed Then Throw New InvalidOperationException("Not allowed to change the 'ConnectionString' property. The connection's current state is open.")
            _chaine = If(value, "")
        End Set
    End Property

    ''' <summary>The value of a key of the connection string ("" when absent).</summary>
    Private Function ValeurChaine(ByVal ParamArray strCles() As String) As String
        For Each strPartie As String In _chaine.Split(";"c)
            Dim intEgal As Integer = strPartie.IndexOf("="c)
            If intEgal <= 0 Then Continue For
            Dim strCle As String = strPartie.Substring(0, intEgal).Trim()
            For Each strCherchee As String In strCles
                If String.Equals(strCle, strCherchee, StringComparison.OrdinalIgnoreCase) Then Return strPartie.Substring(intEgal + 1).Trim()
            Next
        Next
        Return ""
    End Function

    Public Overrides ReadOnly Property ConnectionTimeout As Integer
        Get
            Return 15
        End Get
    End Property

    Public Overrides ReadOnly Property Database As String
        Get
            Return ""
        End Get
    End Property

    Public Overrides ReadOnly Property DataSource As String
        Get
            Return ValeurChaine("Data Source")
        End Get
    End Property

    Public ReadOnly Property Provider As String
        Get
            Return ValeurChaine("Provider")
        End Get
    End Property

    Public Overrides ReadOnly Property ServerVersion As String
        Get
            If _etat = ConnectionState.Closed Then Throw New InvalidOperationException("Invalid operation. The connection is closed.")
            Return "12.00.0000"
        End Get
    End Property

    Public Overrides ReadOnly Property State As ConnectionState
        Get
            Return _etat
        End Get
    End Property

    Friend ReadOnly Property Interne As SqliteConnection
        Get
            Return _interne
        End Get
    End Property

    Friend ReadOnly Property TransactionEnCours As OleDbTransaction
        Get
            Return _transaction
        End Get
    End Property

    Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
        Throw New NotSupportedException("ChangeDatabase is not supported by the Access provider.")
    End Sub

    Public Overrides Sub Open()
        If _etat <> ConnectionState.Closed Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
        Dim strProvider As String = Me.Provider
        If strProvider = "" Then Throw New ArgumentException("An OLE DB Provider was not specified in the ConnectionString.  An example would be, 'Provider=SQLOLEDB;'.")
        If strProvider.IndexOf("ACE.OLEDB", StringComparison.OrdinalIgnoreCase) < 0 AndAlso strProvider.IndexOf("Jet.OLEDB", StringComparison.OrdinalIgnoreCase) < 0 Then
            Throw New InvalidOperationException("The '" & strProvider & "' provider is not registered on the local machine.")
        End If

        Dim strSource As String = Me.DataSource
        ' |DataDirectory| stands for the application's data folder, as ADO.NET expands it.
        If strSource.IndexOf("|DataDirectory|", StringComparison.OrdinalIgnoreCase) >= 0 Then
            Dim strDossier As String = If(TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String), AppDomain.CurrentDomain.BaseDirectory)
            strSource = System.Text.RegularExpressions.Regex.Replace(strSource, "\|DataDirectory\|\\?", strDossier.TrimEnd("\"c, "/"c) & "\", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        End If
        Dim strFichier As String = AccessMoteur.ResoudreChemin(strSource)
        If String.IsNullOrEmpty(strSource) OrElse Not File.Exists(strFichier) Then
            Throw New OleDbException("Could not find file '" & strSource & "'.", Nothing)
        End If

        Dim intMode As Integer = 0
        Integer.TryParse(ValeurChaine("Mode"), intMode)
        Dim blnExclusif As Boolean = (intMode And 12) = 12
        If Not AccessMoteur.NoterOuverture(strFichier, blnExclusif) Then
            Throw New OleDbException("The database has been placed in a state by user 'Admin' on machine '" & Environment.MachineName & "' that prevents it from being opened or locked.", Nothing)
        End If

        Try
            _interne = New SqliteConnection("Data Source=" & strFichier & ";Version=3;Pooling=False")
            _interne.Open()
            Using cmd As SqliteCommand = _interne.CreateCommand()
                ' An exclusive opening keeps the file to itself: the lock it takes is held until
                ' the connection closes, so other processes can't read it meanwhile.
                cmd.CommandText = "PRAGMA busy_timeout = " & If(blnExclusif, "0", "10000")
                cmd.ExecuteNonQuery()
                If blnExclusif Then
                    cmd.CommandText = "PRAGMA locking_mode = EXCLUSIVE"
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "BEGIN EXCLUSIVE"
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "COMMIT"
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "PRAGMA busy_timeout = 10000"
                    cmd.ExecuteNonQuery()
                End If
            End Using
        Catch ex As Exception
            AccessMoteur.NoterFermeture(strFichier, blnExclusif)
            If _interne IsNot Nothing Then _interne.Dispose()
            _interne = Nothing
            If TypeOf ex Is SqliteException Then Throw New OleDbException("The database '" & strSource & "' can't be opened: " & ex.Message, ex)
            Throw
        End Try

        _fichier = strFichier
        _blnExclusif = blnExclusif
        _etat = ConnectionState.Open
        OnStateChange(New StateChangeEventArgs(ConnectionState.Closed, ConnectionState.Open))
    End Sub

    Public Overrides Sub Close()
        If _etat = ConnectionState.Closed Then Return
        If _transaction IsNot Nothing Then
            Try
                _transaction.Rollback()
            Catch
            End Try
        End If
        _interne.Dispose()
        _interne = Nothing
        AccessMoteur.NoterFermeture(_fichier, _blnExclusif)
        _etat = ConnectionState.Closed
        OnStateChange(New StateChangeEventArgs(ConnectionState.Open, ConnectionState.Closed))
    End Sub

    Public Shadows Function BeginTransaction() As OleDbTransaction
        Return CType(BeginDbTransaction(IsolationLevel.ReadCommitted), OleDbTransaction)
    End Function

    Public Shadows Function BeginTransaction(ByVal isolationLevel As IsolationLevel) As OleDbTransaction
        Return CType(BeginDbTransaction(isolationLevel), OleDbTransaction)
    End Function

    Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
        If _etat <> ConnectionState.Open Then Throw New InvalidOperationException("BeginTransaction requires an open and available Connection. The connection's current state is closed.")
        ' Like the Access provider, one transaction at a time on a connection.
        If _transaction IsNot Nothing Then Throw New InvalidOperationException("OleDbConnection does not support parallel transactions.")
        If isolationLevel = IsolationLevel.Unspecified Then isolationLevel = IsolationLevel.ReadCommitted
        Try
            _transaction = New OleDbTransaction(Me, _interne.BeginTransaction(), isolationLevel)
        Catch ex As SqliteException
            Throw New OleDbException(ex.Message, ex)
        End Try
        Return _transaction
    End Function

    Friend Sub TransactionTerminee(ByVal transaction As OleDbTransaction)
        If _transaction Is transaction Then _transaction = Nothing
    End Sub

    Public Shadows Function CreateCommand() As OleDbCommand
        Return New OleDbCommand() With {.Connection = Me}
    End Function

    Protected Overrides Function CreateDbCommand() As DbCommand
        Return CreateCommand()
    End Function

    ''' <summary>
    ''' The schema rowsets of the Access provider: Tables (TABLE_NAME, TABLE_TYPE...) and Columns
    ''' (TABLE_NAME, COLUMN_NAME, ORDINAL_POSITION, DATA_TYPE...). The restrictions are catalog,
    ''' schema, table name and table type (or column name), as with Access; names match without
    ''' regard to case.
    ''' </summary>
    Public Function GetOleDbSchemaTable(ByVal schema As Guid, ByVal restrictions As Object()) As DataTable
        If _etat <> ConnectionState.Open Then Throw New InvalidOperationException("GetOleDbSchemaTable requires an open and available Connection. The connection's current state is closed.")
        Dim strTable As String = Restriction(restrictions, 2)
        Dim dt As New DataTable(If(schema = OleDbSchemaGuid.Columns, "Columns", "Tables"))

        If schema = OleDbSchemaGuid.Tables Then
            For Each strColonne As String In {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "TABLE_TYPE", "TABLE_GUID", "DESCRIPTION", "TABLE_PROPID", "DATE_CREATED", "DATE_MODIFIED"}
                dt.Columns.Add(strColonne, If(strColonne.StartsWith("DATE_"), GetType(DateTime), If(strColonne = "TABLE_PROPID", GetType(Long), If(strColonne = "TABLE_GUID", GetType(Guid), GetType(String)))))
            Next
            Dim strType As String = Restriction(restrictions, 3)
            For Each strNom As String In ListerTables()
                If strTable IsNot Nothing AndAlso Not String.Equals(strNom, strTable, StringComparison.OrdinalIgnoreCase) Then Continue For
                If strType IsNot Nothing AndAlso Not String.Equals(strType, "TABLE", StringComparison.OrdinalIgnoreCase) Then Continue For
                Dim dr As DataRow = dt.NewRow()
                dr("TABLE_NAME") = strNom
                dr("TABLE_TYPE") = "TABLE"
                dt.Rows.Add(dr)
            Next
        ElseIf schema = OleDbSchemaGuid.Columns Then
            For Each strColonne As String In {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "COLUMN_NAME", "ORDINAL_POSITION", "COLUMN_HASDEFAULT", "COLUMN_DEFAULT", "IS_NULLABLE", "DATA_TYPE", "CHARACTER_MAXIMUM_LENGTH"}
                Dim typColonne As Type = GetType(String)
                If strColonne = "ORDINAL_POSITION" OrElse strColonne = "CHARACTER_MAXIMUM_LENGTH" Then typColonne = GetType(Long)
                If strColonne = "DATA_TYPE" Then typColonne = GetType(Integer)
                If strColonne = "COLUMN_HASDEFAULT" OrElse strColonne = "IS_NULLABLE" Then typColonne = GetType(Boolean)
                dt.Columns.Add(strColonne, typColonne)
            Next
            Dim strColonneCherchee As String = Restriction(restrictions, 3)
            For Each strNom As String In ListerTables()
                If strTable IsNot Nothing AndAlso Not String.Equals(strNom, strTable, StringComparison.OrdinalIgnoreCase) Then Continue For
                Using cmd As SqliteCommand = _interne.CreateCommand()
                    cmd.CommandText = "PRAGMA table_info(" & "'" & strNom.Replace("'", "''") & "')"
                    Using r As SqliteDataReader = cmd.ExecuteReader()
                        While r.Read()
                            Dim strColonne As String = CStr(r("name"))
                            If strColonneCherchee IsNot Nothing AndAlso Not String.Equals(strColonne, strColonneCherchee, StringComparison.OrdinalIgnoreCase) Then Continue While
                            Dim strDeclare As String = If(TypeOf r("type") Is DBNull, "", CStr(r("type")))
                            Dim dr As DataRow = dt.NewRow()
                            dr("TABLE_NAME") = strNom
                            dr("COLUMN_NAME") = strColonne
                            dr("ORDINAL_POSITION") = Convert.ToInt64(r("cid")) + 1
                            dr("COLUMN_HASDEFAULT") = Not (TypeOf r("dflt_value") Is DBNull)
                            If Not (TypeOf r("dflt_value") Is DBNull) Then dr("COLUMN_DEFAULT") = CStr(r("dflt_value"))
                            dr("IS_NULLABLE") = Convert.ToInt64(r("notnull")) = 0 AndAlso Convert.ToInt64(r("pk")) = 0
                            dr("DATA_TYPE") = CInt(AccessMoteur.OleDbTypeDeclare(strDeclare))
                            Dim intTaille As Integer = AccessMoteur.TailleDeclaree(strDeclare)
                            If intTaille > 0 Then dr("CHARACTER_MAXIMUM_LENGTH") = CLng(intTaille)
                            dt.Rows.Add(dr)
                        End While
                    End Using
                End Using
            Next
        Else
            Throw New ArgumentException("The schema rowset " & schema.ToString() & " is not supported by the Access provider.")
        End If
        Return dt
    End Function

    Private Shared Function Restriction(ByVal restrictions As Object(), ByVal intIndex As Integer) As String
        If restrictions Is Nothing OrElse restrictions.Length <= intIndex Then Return Nothing
        Dim o As Object = restrictions(intIndex)
        If o Is Nothing OrElse TypeOf o Is DBNull Then Return Nothing
        Return o.ToString()
    End Function

    Private Function ListerTables() As List(Of String)
        Dim l As New List(Of String)
        Using cmd As SqliteCommand = _interne.CreateCommand()
            cmd.CommandText = "SELECT name FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite_%' ORDER BY name"
            Using r As SqliteDataReader = cmd.ExecuteReader()
                While r.Read()
                    l.Add(r.GetString(0))
                End While
            End Using
        End Using
        Return l
    End Function

    Public Function Clone() As Object Implements ICloneable.Clone
        Return New OleDbConnection(_chaine)
    End Function

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then Close()
        MyBase.Dispose(disposing)
    End Sub

End Class
