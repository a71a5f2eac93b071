' Stands in for the storage side of the Microsoft Access database engine: where an Access file
' lives (one SQLite file at the Access path itself), how Access values are kept in SQLite (dates
' as 'yyyy-MM-dd HH:mm:ss' text, Yes/No as -1/0) and how the Access column types come back as
' .NET types (LONG -> Integer, YESNO -> Boolean, CURRENCY -> Decimal, DATETIME -> Date...).
Imports System.IO
Imports System.Text.RegularExpressions

Friend NotInheritable Class AccessMoteur

    Private Sub New()
    End Sub

    ''' <summary>The form every date takes in the files.</summary>
    Friend Const FORMAT_DATE As String = "yyyy-MM-dd HH:mm:ss"

    Private Shared ReadOnly _regDateStockee As New Regex("^\d{4}-\d{2}-\d{2} \d{2}:\d{2}:\d{2}$", RegexOptions.Compiled)
    Private Shared ReadOnly _verrou As New Object()
    Private Shared ReadOnly _fichiersOuverts As New Dictionary(Of String, Integer)(StringComparer.Ordinal)
    Private Shared ReadOnly _fichiersExclusifs As New HashSet(Of String)(StringComparer.Ordinal)
    Private Shared _blnFonctionsEnregistrees As Boolean = False

    ''' <summary>
    ''' Registers the Access functions with SQLite once; every connection opened afterwards has them.
    ''' </summary>
    Friend Shared Sub EnregistrerFonctions()
        SyncLock _verrou
            If _blnFonctionsEnregistrees Then Return
            SqliteFunction.RegisterFunction(GetType(AccessFonctions))
            SqliteFunction.RegisterFunction(GetType(AccessPremier))
            SqliteFunction.RegisterFunction(GetType(AccessDernier))
            _blnFonctionsEnregistrees = True
        End SyncLock
    End Sub

    ''' <summary>
    ''' The file behind an Access path: backslashes become the system's separator and, as on
    ''' Windows, the case of the folder and file names does not matter when the file exists.
    ''' </summary>
    Friend Shared Function ResoudreChemin(ByVal strChemin As String) As String
        If String.IsNullOrEmpty(strChemin) Then Return strChemin
        Dim strResultat As String = strChemin.Trim().Trim(""""c)
        If Path.DirectorySeparatorChar = "/"c Then strResultat = strResultat.Replace("\"c, "/"c)
        strResultat = Path.GetFullPath(strResultat)
        If File.Exists(strResultat) OrElse Directory.Exists(strResultat) Then Return strResultat

        ' Walks the path from its root and takes, at each level, the entry that matches without
        ' regard to case.
        Dim strRacine As String = Path.GetPathRoot(strResultat)
        Dim strParties() As String = strResultat.Substring(strRacine.Length).Split(New Char() {Path.DirectorySeparatorChar}, StringSplitOptions.RemoveEmptyEntries)
        Dim strCourant As String = strRacine
        For Each strPartie As String In strParties
            Dim strSuivant As String = Path.Combine(strCourant, strPartie)
            If Not File.Exists(strSuivant) AndAlso Not Directory.Exists(strSuivant) AndAlso Directory.Exists(strCourant) Then
                For Each strEntree As String In Directory.GetFileSystemEntries(strCourant)
                    If String.Equals(Path.GetFileName(strEntree), strPartie, StringComparison.OrdinalIgnoreCase) Then
                        strSuivant = strEntree
                        Exit For
                    End If
                Next
            End If
            strCourant = strSuivant
        Next
        Return strCourant
    End Function

    ''' <summary>
    ''' Notes that a connection opened the file. An exclusive opening (Mode=12) is refused while
    ''' another connection has the file open, and every opening is refused while one holds it
    ''' exclusively.
    ''' </summary>
    Friend Shared Function NoterOuverture(ByVal strFichier As String, ByVal blnExclusif As Boolean) As Boolean
        SyncLock _verrou
            Dim intNombre As Integer = 0
            _fichiersOuverts.TryGetValue(strFichier, intNombre)
            If _fichiersExclusifs.Contains(strFichier) Then Return False
            If blnExclusif AndAlso intNombre > 0 Then Return False
            _fichiersOuverts(strFichier) = intNombre + 1
            If blnExclusif Then _fichiersExclusifs.Add(strFichier)
            Return True
        End SyncLock
    End Function

    Friend Shared Sub NoterFermeture(ByVal strFichier As String, ByVal blnExclusif As Boolean)
        SyncLock _verrou
            Dim intNombre As Integer = 0
            If _fichiersOuverts.TryGetValue(strFichier, intNombre) Then
                If intNombre <= 1 Then
                    _fichiersOuverts.Remove(strFichier)
                Else
                    _fichiersOuverts(strFichier) = intNombre - 1
                End If
            End If
            If blnExclusif Then _fichiersExclusifs.Remove(strFichier)
        End SyncLock
    End Sub

    Friend Shared Function FormaterDate(ByVal dtmDate As DateTime) As String
        Return dtmDate.ToString(FORMAT_DATE, CultureInfo.InvariantCulture)
    End Function

    Friend Shared Function EstDateStockee(ByVal strTexte As String) As Boolean
        Return strTexte IsNot Nothing AndAlso _regDateStockee.IsMatch(strTexte)
    End Function

    ''' <summary>
    ''' Reads a date as Access writes it in SQL (#month/day/year [h:m:s]#, or year-month-day) or as
    ''' the files keep it.
    ''' </summary>
    Friend Shared Function EssayerLireDate(ByVal strTexte As String, ByRef dtmDate As DateTime) As Boolean
        If strTexte Is Nothing Then Return False
        Dim strValeur As String = strTexte.Trim()
        Dim strFormats() As String = {FORMAT_DATE, "yyyy-MM-dd", "yyyy-MM-dd HH:mm", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-dd HH:mm:ss.FFFFFFF",
                                      "M/d/yyyy", "M/d/yyyy H:m:s", "M/d/yyyy H:m", "M/d/yyyy h:m:s tt", "M/d/yyyy h:m tt",
                                      "M-d-yyyy", "M-d-yyyy H:m:s", "yyyy/M/d", "yyyy/M/d H:m:s", "H:m:s", "H:m", "h:m:s tt", "h:m tt"}
        If DateTime.TryParseExact(strValeur, strFormats, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces Or DateTimeStyles.NoCurrentDateDefault, dtmDate) Then
            ' A time alone is a time of Access's day zero.
            If dtmDate.Year = 1 Then dtmDate = New DateTime(1899, 12, 30).Add(dtmDate.TimeOfDay)
            Return True
        End If
        Return DateTime.TryParse(strValeur, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, dtmDate)
    End Function

    ''' <summary>
    ''' The .NET type of a declared Access (or SQL) column type; Nothing for a column without one.
    ''' </summary>
    Friend Shared Function TypeDeclare(ByVal strDeclare As String) As Type
        If String.IsNullOrEmpty(strDeclare) Then Return Nothing
        Dim strType As String = strDeclare.Trim().ToUpperInvariant()
        Dim intParenthese As Integer = strType.IndexOf("("c)
        If intParenthese >= 0 Then strType = strType.Substring(0, intParenthese).Trim()
        Select Case strType
            Case "COUNTER", "AUTOINCREMENT", "IDENTITY", "LONG", "INTEGER", "INT", "INT4", "INTEGER4", "MEDIUMINT"
                Return GetType(Integer)
            Case "SHORT", "SMALLINT", "INT2", "INTEGER2"
                Return GetType(Short)
            Case "BYTE", "TINYINT", "INTEGER1"
                Return GetType(Byte)
            Case "BIGINT", "INT8"
                Return GetType(Long)
            Case "YESNO", "BIT", "LOGICAL", "LOGICAL1", "BOOLEAN", "BOOL"
                Return GetType(Boolean)
            Case "CURRENCY", "MONEY", "DECIMAL", "NUMERIC", "DEC"
                Return GetType(Decimal)
            Case "DOUBLE", "FLOAT", "FLOAT8", "NUMBER", "REAL"
                Return GetType(Double)
            Case "SINGLE", "FLOAT4", "IEEESINGLE"
                Return GetType(Single)
            Case "DATETIME", "DATE", "TIME", "TIMESTAMP", "SMALLDATETIME"
                Return GetType(DateTime)
            Case "LONGBINARY", "OLEOBJECT", "GENERAL", "BINARY", "VARBINARY", "BLOB", "IMAGE"
                Return GetType(Byte())
            Case "GUID", "UNIQUEIDENTIFIER"
                Return GetType(Guid)
            Case Else
                Return GetType(String)
        End Select
    End Function

    ''' <summary>
    ''' The type of a column without a declared type (an expression), from the first value read:
    ''' whole numbers as Integer when they fit (Access's Count and @@IDENTITY are Long), text in the
    ''' stored date form as Date.
    ''' </summary>
    Friend Shared Function TypeDeduit(ByVal objValeur As Object) As Type
        If objValeur Is Nothing OrElse TypeOf objValeur Is DBNull Then Return GetType(Object)
        If TypeOf objValeur Is Long Then
            Dim lngValeur As Long = CLng(objValeur)
            Return If(lngValeur >= Integer.MinValue AndAlso lngValeur <= Integer.MaxValue, GetType(Integer), GetType(Long))
        End If
        If TypeOf objValeur Is String AndAlso EstDateStockee(CStr(objValeur)) Then Return GetType(DateTime)
        Return objValeur.GetType()
    End Function

    ''' <summary>
    ''' Converts a value read from SQLite to the column's .NET type.
    ''' </summary>
    Friend Shared Function ConvertirValeur(ByVal objValeur As Object, ByVal typCible As Type) As Object
        If objValeur Is Nothing OrElse TypeOf objValeur Is DBNull Then Return DBNull.Value
        If typCible Is Nothing OrElse typCible Is GetType(Object) OrElse typCible Is objValeur.GetType() Then Return objValeur

        If typCible Is GetType(DateTime) Then
            If TypeOf objValeur Is String Then
                Dim dtmDate As DateTime
                If EssayerLireDate(CStr(objValeur), dtmDate) Then Return dtmDate
                Return DBNull.Value
            End If
            If TypeOf objValeur Is Double OrElse TypeOf objValeur Is Long Then Return DateTime.FromOADate(Convert.ToDouble(objValeur))
            Return Convert.ToDateTime(objValeur, CultureInfo.InvariantCulture)
        End If
        If typCible Is GetType(Boolean) Then
            If TypeOf objValeur Is String Then
                Dim strValeur As String = CStr(objValeur).Trim()
                Dim dblValeur As Double
                If Double.TryParse(strValeur, NumberStyles.Any, CultureInfo.InvariantCulture, dblValeur) Then Return dblValeur <> 0
                Return String.Equals(strValeur, "True", StringComparison.OrdinalIgnoreCase) OrElse String.Equals(strValeur, "Yes", StringComparison.OrdinalIgnoreCase)
            End If
            Return Convert.ToDouble(objValeur, CultureInfo.InvariantCulture) <> 0
        End If
        If typCible Is GetType(Byte()) Then
            If TypeOf objValeur Is String Then Return System.Text.Encoding.UTF8.GetBytes(CStr(objValeur))
            Return objValeur
        End If
        If typCible Is GetType(Guid) Then Return New Guid(objValeur.ToString())
        If typCible Is GetType(String) Then
            If TypeOf objValeur Is Byte() Then Return System.Text.Encoding.UTF8.GetString(CType(objValeur, Byte()))
            If TypeOf objValeur Is DateTime Then Return FormaterDate(CDate(objValeur))
            Return Convert.ToString(objValeur, CultureInfo.InvariantCulture)
        End If
        If TypeOf objValeur Is String Then
            ' Numbers kept as text (a number in a text column, or an expression) are read in either
            ' decimal separator.
            Dim dblValeur As Double
            Dim strValeur As String = CStr(objValeur).Trim()
            If Not Double.TryParse(strValeur, NumberStyles.Any, CultureInfo.InvariantCulture, dblValeur) AndAlso
               Not Double.TryParse(strValeur, NumberStyles.Any, CultureInfo.CurrentCulture, dblValeur) Then
                Return DBNull.Value
            End If
            objValeur = dblValeur
        ElseIf TypeOf objValeur Is DateTime Then
            objValeur = CDate(objValeur).ToOADate()
        ElseIf TypeOf objValeur Is Boolean Then
            objValeur = If(CBool(objValeur), -1, 0)
        End If
        If typCible Is GetType(Integer) OrElse typCible Is GetType(Short) OrElse typCible Is GetType(Byte) OrElse typCible Is GetType(Long) Then
            ' Whole-number columns round as Access does when a decimal reaches them.
            Dim dblValeur As Double = Convert.ToDouble(objValeur, CultureInfo.InvariantCulture)
            objValeur = Math.Round(dblValeur, MidpointRounding.ToEven)
        End If
        Return Convert.ChangeType(objValeur, typCible, CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' A parameter value as the files keep it.
    ''' </summary>
    Friend Shared Function ValeurStockee(ByVal objValeur As Object) As Object
        If objValeur Is Nothing OrElse TypeOf objValeur Is DBNull Then Return DBNull.Value
        If TypeOf objValeur Is DateTime Then Return FormaterDate(CDate(objValeur))
        If TypeOf objValeur Is DateTimeOffset Then Return FormaterDate(CType(objValeur, DateTimeOffset).DateTime)
        If TypeOf objValeur Is TimeSpan Then Return FormaterDate(New DateTime(1899, 12, 30).Add(CType(objValeur, TimeSpan)))
        If TypeOf objValeur Is Boolean Then Return If(CBool(objValeur), -1L, 0L)
        If TypeOf objValeur Is Decimal Then Return Convert.ToDouble(objValeur)
        If TypeOf objValeur Is Single Then Return Convert.ToDouble(objValeur)
        If TypeOf objValeur Is Guid Then Return objValeur.ToString()
        If TypeOf objValeur Is Char Then Return objValeur.ToString()
        If TypeOf objValeur Is [Enum] Then Return Convert.ToInt64(objValeur)
        If TypeOf objValeur Is Integer OrElse TypeOf objValeur Is Short OrElse TypeOf objValeur Is Byte OrElse
           TypeOf objValeur Is UInteger OrElse TypeOf objValeur Is UShort OrElse TypeOf objValeur Is SByte Then Return Convert.ToInt64(objValeur)
        Return objValeur
    End Function

    ''' <summary>
    ''' The OleDb type code of a declared column type (the DATA_TYPE of the Columns schema).
    ''' </summary>
    Friend Shared Function OleDbTypeDeclare(ByVal strDeclare As String) As OleDbType
        Dim typColonne As Type = TypeDeclare(strDeclare)
        If typColonne Is Nothing Then Return OleDbType.Variant
        Dim strType As String = strDeclare.Trim().ToUpperInvariant()
        If typColonne Is GetType(Integer) Then Return OleDbType.Integer
        If typColonne Is GetType(Short) Then Return OleDbType.SmallInt
        If typColonne Is GetType(Byte) Then Return OleDbType.UnsignedTinyInt
        If typColonne Is GetType(Long) Then Return OleDbType.BigInt
        If typColonne Is GetType(Boolean) Then Return OleDbType.Boolean
        If typColonne Is GetType(Decimal) Then Return If(strType.StartsWith("CURRENCY") OrElse strType.StartsWith("MONEY"), OleDbType.Currency, OleDbType.Numeric)
        If typColonne Is GetType(Double) Then Return OleDbType.Double
        If typColonne Is GetType(Single) Then Return OleDbType.Single
        If typColonne Is GetType(DateTime) Then Return OleDbType.Date
        If typColonne Is GetType(Byte()) Then Return OleDbType.LongVarBinary
        If typColonne Is GetType(Guid) Then Return OleDbType.Guid
        If strType.StartsWith("MEMO") OrElse strType.StartsWith("LONGTEXT") OrElse strType.StartsWith("LONGCHAR") OrElse strType.StartsWith("NOTE") Then Return OleDbType.LongVarWChar
        Return OleDbType.WChar
    End Function

    ''' <summary>
    ''' The size declared in parentheses (TEXT(50) gives 50), else -1.
    ''' </summary>
    Friend Shared Function TailleDeclaree(ByVal strDeclare As String) As Integer
        If String.IsNullOrEmpty(strDeclare) Then Return -1
        Dim m As Match = Regex.Match(strDeclare, "\(\s*(\d+)")
        If m.Success Then Return CInt(m.Groups(1).Value)
        Return -1
    End Function

    ''' <summary>
    ''' Access keeps what it stores in a Yes/No column as -1 or 0, what it stores in a date column
    ''' as a date and in a number column as a number: two triggers per table do the same after each
    ''' insert and update (a non-zero number becomes -1, a date written as text takes the stored
    ''' date form, a number written as text in the regional form, '45,5', its number).
    ''' </summary>
    Friend Shared Sub CreerDeclencheurs(ByVal connexion As SqliteConnection, ByVal transaction As SqliteTransaction, ByVal strTable As String)
        SupprimerDeclencheurs(connexion, transaction, strTable)
        Dim lstAffectations As New List(Of String)
        Using cmd As SqliteCommand = connexion.CreateCommand()
            cmd.Transaction = transaction
            cmd.CommandText = "PRAGMA table_info('" & strTable.Replace("'", "''") & "')"
            Using r As SqliteDataReader = cmd.ExecuteReader()
                While r.Read()
                    Dim strColonne As String = "[" & CStr(r("name")) & "]"
                    Dim typColonne As Type = TypeDeclare(If(TypeOf r("type") Is DBNull, "", CStr(r("type"))))
                    If typColonne Is GetType(Boolean) Then
                        lstAffectations.Add(strColonne & " = CASE WHEN " & strColonne & " IS NULL OR " & strColonne & " = 0 OR " & strColonne & " = -1 THEN " & strColonne & " ELSE -1 END")
                    ElseIf typColonne Is GetType(DateTime) Then
                        lstAffectations.Add(strColonne & " = CASE WHEN " & strColonne & " IS NULL OR " & strColonne & " GLOB '[0-9][0-9][0-9][0-9]-[0-9][0-9]-[0-9][0-9] [0-9][0-9]:[0-9][0-9]:[0-9][0-9]' THEN " & strColonne & " ELSE ACCESS('CDATE', " & strColonne & ") END")
                    ElseIf CInt(r("pk")) = 0 AndAlso {GetType(Integer), GetType(Short), GetType(Byte), GetType(Long), GetType(Decimal), GetType(Double), GetType(Single)}.Contains(typColonne) Then
                        lstAffectations.Add(strColonne & " = CASE WHEN typeof(" & strColonne & ") = 'text' THEN ACCESS('NOMBRE', " & strColonne & ") ELSE " & strColonne & " END")
                    End If
                End While
            End Using
            If lstAffectations.Count = 0 Then Return
            Dim strMiseAJour As String = "UPDATE [" & strTable & "] SET " & String.Join(", ", lstAffectations) & " WHERE rowid = NEW.rowid; END"
            cmd.CommandText = "CREATE TRIGGER [ACCESS_" & strTable & "_INSERT] AFTER INSERT ON [" & strTable & "] BEGIN " & strMiseAJour
            cmd.ExecuteNonQuery()
            cmd.CommandText = "CREATE TRIGGER [ACCESS_" & strTable & "_UPDATE] AFTER UPDATE ON [" & strTable & "] BEGIN " & strMiseAJour
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Friend Shared Sub SupprimerDeclencheurs(ByVal connexion As SqliteConnection, ByVal transaction As SqliteTransaction, ByVal strTable As String)
        Using cmd As SqliteCommand = connexion.CreateCommand()
            cmd.Transaction = transaction
            cmd.CommandText = "DROP TRIGGER IF EXISTS [ACCESS_" & strTable & "_INSERT]; DROP TRIGGER IF EXISTS [ACCESS_" & strTable & "_UPDATE]"
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Class
