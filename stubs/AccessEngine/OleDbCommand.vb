' Stands in for System.Data.OleDb.OleDbCommand on the Access provider: the request is Access SQL,
' run on the connection's SQLite file once translated (AccessSqlTraducteur). As with the provider,
' parameters go by their place, a command on a connection with a pending transaction must carry
' that transaction, and errors come as OleDbException.
Imports System.Data.Common

Public NotInheritable Class OleDbCommand
    Inherits DbCommand
    Implements ICloneable

    Private _texte As String = ""
    Private _connexion As OleDbConnection
    Private _transaction As OleDbTransaction
    Private ReadOnly _parametres As New OleDbParameterCollection()
    Private _type As CommandType = CommandType.Text

    Public Sub New()
    End Sub

    Public Sub New(ByVal cmdText As String)
        _texte = If(cmdText, "")
    End Sub

    Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
        Me.New(cmdText)
        _connexion = connection
    End Sub

    Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection, ByVal transaction As OleDbTransaction)
        Me.New(cmdText, connection)
        _transaction = transaction
    End Sub

    Public Overrides Property CommandText As String
        Get
            Return _texte
        End Get
        Set(ByVal value As String)
            _texte = If(value, "")
        End Set
    End Property

    ''' <summary>
    ''' Any value is kept here, negative ones too, whereas System.Data.OleDb throws
    ''' ArgumentException for a timeout below zero.
    ''' </summary>
    Public Overrides Property CommandTimeout As Integer = 30

    Public Overrides Property CommandType As CommandType
        Get
            Return _type
        End Get
        Set(ByVal value As CommandType)
            ' Any value is stored unchecked, and only TableDirect changes the text that runs; with
            ' StoredProcedure the text runs as it stands. System.Data.OleDb rejects values outside
            ' the enumeration.
            _type = value
        End Set
    End Property

    Public Overrides Property DesignTimeVisible As Boolean = True

    Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both

    Public Shadows Property Connection As OleDbConnection
        Get
            Return _connexion
        End Get
        Set(ByVal value As OleDbConnection)
            _connexion = value
        End Set
    End Property

    Protected Overrides Property DbConnection As DbConnection
        Get
            Return _connexion
        End Get
        Set(ByVal value As DbConnection)
            _connexion = CType(value, OleDbConnection)
        End Set
    End Property

    Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
        Get
            Return _parametres
        End Get
    End Property

    Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
        Get
            Return _parametres
        End Get
    End Property

    Public Shadows Property Transaction As OleDbTransaction
        Get
            Return _transaction
        End Get
        Set(ByVal value As OleDbTransaction)
            _transaction = value
        End Set
    End Property

    Protected Overrides Property DbTransaction As DbTransaction
        Get
            Return _transaction
        End Get
        Set(ByVal value As DbTransaction)
            _transaction = CType(value, OleDbTransaction)
        End Set
    End Property

    ''' <summary>
    ''' Does nothing, so a running statement is not interrupted, whereas System.Data.OleDb asks the
    ''' provider to cancel it.
    ''' </summary>
    Public Overrides Sub Cancel()
    End Sub

    ''' <summary>
    ''' Does nothing, not even check the connection, whereas Prepare in System.Data.OleDb requires
    ''' an open connection and throws otherwise.
    ''' </summary>
    Public Overrides Sub Prepare()
    End Sub

    Public Shadows Function CreateParameter() As OleDbParameter
        Return New OleDbParameter()
    End Function

    Protected Overrides Function CreateDbParameter() As DbParameter
        Return CreateParameter()
    End Function

    ''' <summary>The request as Access reads it: a table's name alone for TableDirect.</summary>
    Private Function TexteAccess() As String
        If _type = CommandType.TableDirect Then Return "SELECT * FROM [" & _texte & "]"
        Return _texte
    End Function

    Private Sub Verifier(ByVal strMethode As String)
        If _connexion Is Nothing Then Throw New InvalidOperationException(strMethode & ": Connection property has not been initialized.")
        If _connexion.State <> ConnectionState.Open Then Throw New InvalidOperationException(strMethode & " requires an open and available Connection. The connection's current state is closed.")
        If _connexion.TransactionEnCours IsNot Nothing AndAlso _transaction Is Nothing Then
            Throw New InvalidOperationException(strMethode & " requires the command to have a transaction when the connection assigned to the command is in a pending local transaction.  The Transaction property of the command has not been initialized.")
        End If
        If _transaction IsNot Nothing AndAlso (_transaction.Connection IsNot _connexion OrElse _connexion.TransactionEnCours IsNot _transaction) Then
            Throw New InvalidOperationException("The transaction is either not associated with the current connection or has been completed.")
        End If
        If String.IsNullOrWhiteSpace(_texte) Then Throw New InvalidOperationException(strMethode & ": CommandText property has not been initialized")
    End Sub

    ''' <summary>
    ''' The SQLite command for a statement, with the next parameters of the collection in order.
    ''' </summary>
    Private Function CommandeInterne(ByVal strTexte As String, ByVal intPremierParametre As Integer, ByVal intNombre As Integer) As SqliteCommand
        If intPremierParametre + intNombre > _parametres.Count Then Throw New OleDbException("No value given for one or more required parameters.", Nothing)
        Dim cmd As SqliteCommand = _connexion.Interne.CreateCommand()
        cmd.CommandText = strTexte
        cmd.CommandTimeout = CommandTimeout
        If _transaction IsNot Nothing Then cmd.Transaction = _transaction.Interne
        For i As Integer = intPremierParametre To intPremierParametre + intNombre - 1
            Dim p As New SqliteParameter()
            p.Value = AccessMoteur.ValeurStockee(_parametres(i).Value)
            cmd.Parameters.Add(p)
        Next
        Return cmd
    End Function

    Private Shared Function Erreur(ByVal ex As Exception, ByVal strTexte As String) As Exception
        If TypeOf ex Is SqliteException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is ArgumentException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is ArithmeticException Then
            Return New OleDbException(ex.Message, ex)
        End If
        Return ex
    End Function

    Public Overrides Function ExecuteNonQuery() As Integer
        Verifier("ExecuteNonQuery")
        Dim res As AccessSqlTraducteur.Resultat = AccessSqlTraducteur.Traduire(TexteAccess())
        Dim intTotal As Integer = 0
        Dim intParametre As Integer = 0
        Dim trInterne As SqliteTransaction = If(_transaction Is Nothing, Nothing, _transaction.Interne)
        For Each instr As AccessSqlTraducteur.Instruction In res.Instructions
            Try
                If instr.Table IsNot Nothing AndAlso instr.Modification Then AccessMoteur.SupprimerDeclencheurs(_connexion.Interne, trInterne, instr.Table)
                Using cmd As SqliteCommand = CommandeInterne(instr.Texte, intParametre, instr.NombreParametres)
                    Dim intLignes As Integer = cmd.ExecuteNonQuery()
                    ' Only INSERT, UPDATE and DELETE count rows; a definition counts none.
                    If intLignes > 0 AndAlso EstMiseAJour(instr.Texte) Then intTotal += intLignes
                End Using
                If instr.Table IsNot Nothing Then AccessMoteur.CreerDeclencheurs(_connexion.Interne, trInterne, instr.Table)
            Catch ex As Exception
                Throw Erreur(ex, instr.Texte)
            End Try
            intParametre += instr.NombreParametres
        Next
        Return intTotal
    End Function

    Private Shared Function EstMiseAJour(ByVal strTexte As String) As Boolean
        Dim strDebut As String = strTexte.TrimStart().Split(" "c)(0)
        Return String.Equals(strDebut, "INSERT", StringComparison.OrdinalIgnoreCase) OrElse String.Equals(strDebut, "UPDATE", StringComparison.OrdinalIgnoreCase) OrElse String.Equals(strDebut, "DELETE", StringComparison.OrdinalIgnoreCase)
    End Function

    Public Shadows Function ExecuteReader() As OleDbDataReader
        Return ExecuteReader(CommandBehavior.Default)
    End Function

    Public Shadows Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
        Verifier("ExecuteReader")
        Dim res As AccessSqlTraducteur.Resultat = AccessSqlTraducteur.Traduire(TexteAccess())
        Dim intNombre As Integer = res.Instructions.Sum(Function(i) i.NombreParametres)
        Dim cmd As SqliteCommand = CommandeInterne(res.Texte, 0, intNombre)
        Try
            Return New OleDbDataReader(cmd, cmd.ExecuteReader(behavior And Not CommandBehavior.CloseConnection), If((behavior And CommandBehavior.CloseConnection) <> 0, _connexion, Nothing), res.Instructions.FirstOrDefault()?.ColonnesEntier16, res.Instructions.FirstOrDefault()?.AliasDesTables)
        Catch ex As Exception
            cmd.Dispose()
            Throw Erreur(ex, res.Texte)
        End Try
    End Function

    Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
        Return ExecuteReader(behavior)
    End Function

    Public Overrides Function ExecuteScalar() As Object
        Using r As OleDbDataReader = ExecuteReader()
            If r.Read() AndAlso r.FieldCount > 0 Then Return r.GetValue(0)
            Return Nothing
        End Using
    End Function

    Public Function Clone() As Object Implements ICloneable.Clone
        ' DesignTimeVisible and UpdatedRowSource keep their defaults in the copy, whereas Clone in
        ' System.Data.OleDb carries them over along with the rest.
        Dim c As New OleDbCommand(_texte, _connexion, _transaction)
        c.CommandType = _type
        c.CommandTimeout = CommandTimeout
        For Each p As OleDbParameter In _parametres
            c.Parameters.Add(CType(p.Clone(), OleDbParameter))
        Next
        Return c
    End Function

End Class
