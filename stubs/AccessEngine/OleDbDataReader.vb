' Stands in for System.Data.OleDb.OleDbDataReader: the rows of an Access request, with each column
' in the .NET type that Access gives it (LONG and COUNTER as Integer, YESNO as Boolean, CURRENCY as
' Decimal, DATETIME as Date...). A column without a declared type (an expression) takes the type of
' its first value: Count(*) and @@IDENTITY come as Integer, a stored date as Date, a True/False
' constant (or an IIf between two) as Integer (16 bits). Columns that share a name take their
' table's (TABLE.COLUMN), or its alias's, as Access names them.
Imports System.Data.Common

Public NotInheritable Class OleDbDataReader
    Inherits DbDataReader

    Private ReadOnly _commande As SqliteCommand
    Private ReadOnly _interne As SqliteDataReader
    Private ReadOnly _connexionAFermer As OleDbConnection
    Private _types() As Type
    Private _noms() As String
    Private _declares() As String
    Private _blnLignePendante As Boolean
    Private _blnADesLignes As Boolean
    Private _blnFerme As Boolean
    Private ReadOnly _aliasDesTables As Dictionary(Of String, String)

    ''' <summary>colonnesEntier16: the columns of the first result that Access gives as Integer (16 bits).</summary>
    Friend Sub New(ByVal commande As SqliteCommand, ByVal interne As SqliteDataReader, ByVal connexionAFermer As OleDbConnection, Optional ByVal colonnesEntier16 As List(Of Integer) = Nothing, Optional ByVal aliasDesTables As Dictionary(Of String, String) = Nothing)
        _commande = commande
        _interne = interne
        _connexionAFermer = connexionAFermer
        _aliasDesTables = aliasDesTables
        LireSchema()
        If colonnesEntier16 IsNot Nothing Then
            For Each i As Integer In colonnesEntier16
                If i < _types.Length AndAlso String.IsNullOrEmpty(_declares(i)) Then _types(i) = GetType(Short)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Reads the columns of the current result and moves to its first row, so that the columns
    ''' without a declared type get their type.
    ''' </summary>
    Private Sub LireSchema()
        Dim n As Integer = _interne.FieldCount
        ReDim _types(n - 1)
        ReDim _noms(n - 1)
        ReDim _declares(n - 1)
        _blnLignePendante = _interne.Read()
        _blnADesLignes = _blnLignePendante
        For i As Integer = 0 To n - 1
            _noms(i) = _interne.GetName(i)
            Dim strDeclare As String = ""
            Try
                strDeclare = _interne.GetDataTypeName(i)
            Catch
            End Try
            _declares(i) = strDeclare
            Dim typColonne As Type = AccessMoteur.TypeDeclare(strDeclare)
            ' With no row, such a column is typed Object, whereas System.Data.OleDb always reports
            ' the type the provider gives.
            If typColonne Is Nothing Then typColonne = If(_blnLignePendante, AccessMoteur.TypeDeduit(ValeurBrute(i)), GetType(Object))
            _types(i) = typColonne
        Next

        ' As in Access, a name that columns of two tables share (SELECT * over a join) takes its
        ' table's name: "DOMICILIATION_SOCIETE.DOS_CODE". A column of one table listed twice keeps
        ' its name (the data adapter numbers the second one).
        Dim doublons = _noms.GroupBy(Function(strNom) strNom, StringComparer.OrdinalIgnoreCase).Where(Function(g) g.Count() > 1).Select(Function(g) g.Key).ToList()
        If doublons.Count > 0 Then
            Dim schema As DataTable = _interne.GetSchemaTable()
            Dim tables(n - 1) As String
            For i As Integer = 0 To n - 1
                tables(i) = If(i < schema.Rows.Count, Convert.ToString(schema.Rows(i)("BaseTableName")), "")
                Dim strAlias As String = Nothing
                If _aliasDesTables IsNot Nothing AndAlso _aliasDesTables.TryGetValue(tables(i), strAlias) Then tables(i) = strAlias
            Next
            For Each strDoublon As String In doublons
                Dim indices As List(Of Integer) = Enumerable.Range(0, n).Where(Function(i) String.Equals(_noms(i), strDoublon, StringComparison.OrdinalIgnoreCase)).ToList()
                If indices.Select(Function(i) tables(i)).Distinct(StringComparer.OrdinalIgnoreCase).Count() < 2 Then Continue For
                For Each i As Integer In indices
                    If tables(i) <> "" Then _noms(i) = tables(i) & "." & _noms(i)
                Next
            Next
        End If
    End Sub

    Private Function ValeurBrute(ByVal i As Integer) As Object
        Try
            Return _interne.GetValue(i)
        Catch ex As FormatException
            Return _interne.GetString(i)
        End Try
    End Function

    Public Overrides ReadOnly Property Depth As Integer
        Get
            Return 0
        End Get
    End Property

    Public Overrides ReadOnly Property FieldCount As Integer
        Get
            Return _noms.Length
        End Get
    End Property

    Public Overrides ReadOnly Property HasRows As Boolean
        Get
            Return _blnADesLignes
        End Get
    End Property

    Public Overrides ReadOnly Property IsClosed As Boolean
        Get
            Return _blnFerme
        End Get
    End Property

    Public Overrides ReadOnly Property RecordsAffected As Integer
        Get
            Return _interne.RecordsAffected
        End Get
    End Property

    Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
        Get
            Return GetValue(ordinal)
        End Get
    End Property

    Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
        Get
            Return GetValue(GetOrdinal(name))
        End Get
    End Property

    Public Overrides Function Read() As Boolean
        If _blnFerme Then Throw New InvalidOperationException("Invalid attempt to call Read when reader is closed.")
        If _blnLignePendante Then
            _blnLignePendante = False
            Return True
        End If
        Return _interne.Read()
    End Function

    Public Overrides Function NextResult() As Boolean
        If Not _interne.NextResult() Then Return False
        LireSchema()
        Return True
    End Function

    Public Overrides Sub Close()
        If _blnFerme Then Return
        _blnFerme = True
        _interne.Close()
        _commande.Dispose()
        If _connexionAFermer IsNot Nothing Then _connexionAFermer.Close()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then Close()
        MyBase.Dispose(disposing)
    End Sub

    Public Overrides Function GetName(ByVal ordinal As Integer) As String
        Return _noms(ordinal)
    End Function

    Public Overrides Function GetOrdinal(ByVal name As String) As Integer
        For i As Integer = 0 To _noms.Length - 1
            If String.Equals(_noms(i), name, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Throw New IndexOutOfRangeException(name)
    End Function

    Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
        Return _types(ordinal)
    End Function

    Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
        Dim typColonne As Type = _types(ordinal)
        If typColonne Is GetType(Integer) Then Return "DBTYPE_I4"
        If typColonne Is GetType(Short) Then Return "DBTYPE_I2"
        If typColonne Is GetType(Byte) Then Return "DBTYPE_UI1"
        If typColonne Is GetType(Long) Then Return "DBTYPE_I8"
        If typColonne Is GetType(Boolean) Then Return "DBTYPE_BOOL"
        If typColonne Is GetType(Decimal) Then Return "DBTYPE_CY"
        If typColonne Is GetType(Double) Then Return "DBTYPE_R8"
        If typColonne Is GetType(Single) Then Return "DBTYPE_R4"
        If typColonne Is GetType(DateTime) Then Return "DBTYPE_DATE"
        If typColonne Is GetType(Byte()) Then Return "DBTYPE_BINARY"
        If typColonne Is GetType(Guid) Then Return "DBTYPE_GUID"
        ' Text of any length, memo included, is named DBTYPE_WVARCHAR here, whereas the Access
        ' provider gives memo columns DBTYPE_WLONGVARCHAR.
        Return "DBTYPE_WVARCHAR"
    End Function

    Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
        Return AccessMoteur.ConvertirValeur(ValeurBrute(ordinal), _types(ordinal))
    End Function

    Public Overrides Function GetValues(ByVal values() As Object) As Integer
        Dim n As Integer = Math.Min(values.Length, FieldCount)
        For i As Integer = 0 To n - 1
            values(i) = GetValue(i)
        Next
        Return n
    End Function

    Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
        Return TypeOf GetValue(ordinal) Is DBNull
    End Function

    Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
        Return CBool(GetValue(ordinal))
    End Function

    Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
        Return Convert.ToByte(GetValue(ordinal))
    End Function

    Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
        Dim b() As Byte = CType(AccessMoteur.ConvertirValeur(ValeurBrute(ordinal), GetType(Byte())), Byte())
        If buffer Is Nothing Then Return b.Length
        Dim n As Integer = CInt(Math.Max(0, Math.Min(length, b.Length - dataOffset)))
        Array.Copy(b, dataOffset, buffer, bufferOffset, n)
        Return n
    End Function

    Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
        Return GetString(ordinal)(0)
    End Function

    Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
        Dim s As String = GetString(ordinal)
        If buffer Is Nothing Then Return s.Length
        Dim n As Integer = CInt(Math.Max(0, Math.Min(length, s.Length - dataOffset)))
        s.CopyTo(CInt(dataOffset), buffer, bufferOffset, n)
        Return n
    End Function

    Public Overrides Function GetDateTime(ByVal ordinal As Integer) As DateTime
        Return CDate(GetValue(ordinal))
    End Function

    Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
        Return Convert.ToDecimal(GetValue(ordinal))
    End Function

    Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
        Return Convert.ToDouble(GetValue(ordinal))
    End Function

    Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
        Return Convert.ToSingle(GetValue(ordinal))
    End Function

    Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
        Return CType(AccessMoteur.ConvertirValeur(ValeurBrute(ordinal), GetType(Guid)), Guid)
    End Function

    Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
        Return Convert.ToInt16(GetValue(ordinal))
    End Function

    Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
        Return Convert.ToInt32(GetValue(ordinal))
    End Function

    Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
        Return Convert.ToInt64(GetValue(ordinal))
    End Function

    Public Overrides Function GetString(ByVal ordinal As Integer) As String
        Return CStr(AccessMoteur.ConvertirValeur(ValeurBrute(ordinal), GetType(String)))
    End Function

    Public Overrides Function GetEnumerator() As IEnumerator
        Return New DbEnumerator(Me)
    End Function

    Public Overrides Function GetSchemaTable() As DataTable
        Dim dt As New DataTable("SchemaTable")
        dt.Columns.Add("ColumnName", GetType(String))
        dt.Columns.Add("ColumnOrdinal", GetType(Integer))
        dt.Columns.Add("ColumnSize", GetType(Integer))
        dt.Columns.Add("NumericPrecision", GetType(Short))
        dt.Columns.Add("NumericScale", GetType(Short))
        dt.Columns.Add("DataType", GetType(Type))
        dt.Columns.Add("ProviderType", GetType(Integer))
        dt.Columns.Add("IsLong", GetType(Boolean))
        dt.Columns.Add("AllowDBNull", GetType(Boolean))
        dt.Columns.Add("IsReadOnly", GetType(Boolean))
        dt.Columns.Add("IsRowVersion", GetType(Boolean))
        dt.Columns.Add("IsUnique", GetType(Boolean))
        dt.Columns.Add("IsKey", GetType(Boolean))
        dt.Columns.Add("IsAutoIncrement", GetType(Boolean))
        dt.Columns.Add("BaseSchemaName", GetType(String))
        dt.Columns.Add("BaseCatalogName", GetType(String))
        dt.Columns.Add("BaseTableName", GetType(String))
        dt.Columns.Add("BaseColumnName", GetType(String))
        For i As Integer = 0 To FieldCount - 1
            Dim dr As DataRow = dt.NewRow()
            dr("ColumnName") = _noms(i)
            dr("ColumnOrdinal") = i
            Dim intTaille As Integer = AccessMoteur.TailleDeclaree(_declares(i))
            dr("ColumnSize") = If(intTaille > 0, intTaille, -1)
            dr("DataType") = _types(i)
            dr("ProviderType") = CInt(AccessMoteur.OleDbTypeDeclare(_declares(i)))
            dr("IsLong") = _types(i) Is GetType(Byte()) OrElse (_declares(i) IsNot Nothing AndAlso _declares(i).StartsWith("LONGTEXT", StringComparison.OrdinalIgnoreCase))
            ' These flags are fixed whatever the column, and BaseTableName stays empty.
            ' System.Data.OleDb reports what the provider knows, including keys and base tables
            ' under CommandBehavior.KeyInfo.
            dr("AllowDBNull") = True
            dr("IsReadOnly") = False
            dr("IsRowVersion") = False
            dr("IsUnique") = False
            dr("IsKey") = False
            dr("IsAutoIncrement") = False
            dr("BaseColumnName") = _noms(i)
            dt.Rows.Add(dr)
        Next
        Return dt
    End Function

End Class
