' Rewrites Access-style SQL for SQL Server and copies Access bases into SQL Server databases.
' SQLServerUpdateRequete reads the request one character at a time into a new string: quoted texts
' are copied as they are, and only the text outside quotes is changed. MigrerBdd reads each named
' .accdb file through OLE DB and creates the database and its tables when they are absent. It
' loads every table into memory and bulk-copies its rows. TypeSql gives the SQL Server column type
' for each .NET column type read from Access.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Text

Partial Public Module SQLHelper

    ''' <summary>
    ''' Turns a request written for Access into one for SQL Server, outside its quoted texts: the
    ''' booleans True and False become 1 and 0, the dates #...# quoted ISO dates (yyyy-MM-dd, the
    ''' Access order month/day), the joining of texts &amp; a +, Now() GETDATE().
    ''' </summary>
    Public Sub SQLServerUpdateRequete(ByRef strRequete As String)
        If strRequete Is Nothing Then Return
        Dim sb As New StringBuilder()
        Dim i As Integer = 0
        While i < strRequete.Length
            Dim c As Char = strRequete(i)
            ' A quoted text is copied whole, so words, # and & inside it stay unchanged. A doubled
            ' quote ('') is an escaped quote and does not end the text. Example: 'l''an' is copied
            ' as one block.
            If c = "'"c Then
                Dim intFin As Integer = i + 1
                While intFin < strRequete.Length
                    If strRequete(intFin) = "'"c Then
                        If intFin + 1 < strRequete.Length AndAlso strRequete(intFin + 1) = "'"c Then
                            intFin += 2
                            Continue While
                        End If
                        Exit While
                    End If
                    intFin += 1
                End While
                ' On an unclosed quote, intFin ends at Length. Math.Min keeps the copy in range,
                ' and i then passes Length, which ends the loop.
                sb.Append(strRequete, i, Math.Min(intFin + 1, strRequete.Length) - i)
                i = intFin + 1
                Continue While
            End If
            If c = "#"c Then
                Dim intFin As Integer = strRequete.IndexOf("#"c, i + 1)
                Dim dt As Date
                ' InvariantCulture reads dates month first, as Access writes them. #03/04/2024#
                ' becomes '2024-03-04', and #03/04/2024 10:30# becomes '2024-03-04T10:30:00'. A #
                ' with no closing #, or with text that is not a date, falls through and is copied
                ' as an ordinary character.
                If intFin > i AndAlso Date.TryParse(strRequete.Substring(i + 1, intFin - i - 1), CultureInfo.InvariantCulture, DateTimeStyles.None, dt) Then
                    sb.Append("'" & dt.ToString(If(dt.TimeOfDay.Ticks = 0, "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss"), CultureInfo.InvariantCulture) & "'")
                    i = intFin + 1
                    Continue While
                End If
            End If
            If c = "&"c Then
                sb.Append("+"c)
                i += 1
                Continue While
            End If
            ' A word starts only after a character that is not a letter, digit, _ or dot. So
            ' T.True, a column named after a table, and x1True are left as they are.
            If Char.IsLetter(c) AndAlso (i = 0 OrElse Not (Char.IsLetterOrDigit(strRequete(i - 1)) OrElse strRequete(i - 1) = "_"c OrElse strRequete(i - 1) = "."c)) Then
                Dim intFin As Integer = i
                ' The whole identifier is read before it is compared, so names such as TRUE_FLAG
                ' or NOWDATE are copied unchanged.
                While intFin < strRequete.Length AndAlso (Char.IsLetterOrDigit(strRequete(intFin)) OrElse strRequete(intFin) = "_"c)
                    intFin += 1
                End While
                Dim strMot As String = strRequete.Substring(i, intFin - i)
                Select Case strMot.ToUpperInvariant()
                    Case "TRUE" : sb.Append("1")
                    Case "FALSE" : sb.Append("0")
                    Case "NOW"
                        ' Only NOW immediately followed by () becomes GETDATE(). NOW () with a
                        ' space, or a bare NOW, is kept.
                        If strRequete.Substring(intFin).StartsWith("()") Then
                            sb.Append("GETDATE()")
                            intFin += 2
                        Else
                            sb.Append(strMot)
                        End If
                    Case Else : sb.Append(strMot)
                End Select
                i = intFin
                Continue While
            End If
            sb.Append(c)
            i += 1
        End While
        strRequete = sb.ToString()
    End Sub

    ''' <summary>
    ''' Copies bases of a data folder (strCheminAccess) to SQL Server (strConnexionSQL, one
    ''' database for each base, named as the base): for each base named in strBases (joined by
    ''' commas), each of its tables is made on SQL Server when absent and its rows are copied. The
    ''' worker reports each step, or the error that stops it.
    ''' </summary>
    Public Sub MigrerBdd(ByVal strCheminAccess As String, ByVal strConnexionSQL As String, ByVal strBases As String, Optional ByVal bgw As BackgroundWorker = Nothing)
        ' Progress is sent only when a worker is given and it reports progress; otherwise the
        ' messages are dropped.
        Dim signaler As Action(Of String) = Sub(s)
                                                If bgw IsNot Nothing AndAlso bgw.WorkerReportsProgress Then bgw.ReportProgress(1, s)
                                            End Sub
        ' Base names are trimmed, and empty entries are skipped. For example, "SE_TSS, ,SE_RELW"
        ' gives two bases.
        For Each strBase As String In TransformeCStr(strBases).Split({","c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(s) s.Trim())
            Dim strFichier As String = Path.Combine(strCheminAccess, strBase & ".accdb")
            If Not File.Exists(strFichier) Then
                signaler("Base " & strBase & " absente de " & strCheminAccess)
                Continue For
            End If
            Try
                signaler("Migration de la base " & strBase)
                Using cnxAccess As New OleDbConnection(BaseDeDonnees.ChaineConnexionAccess(strFichier))
                    cnxAccess.Open()
                    Dim dtTables As DataTable = cnxAccess.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})
                    Using cnxSql As New SqlConnection(strConnexionSQL)
                        cnxSql.Open()
                        ' A database name cannot be a parameter of CREATE DATABASE, so the
                        ' statement is built inside EXEC from @P1.
                        Using cmd As New SqlCommand("IF DB_ID(@P1) IS NULL EXEC('CREATE DATABASE [' + @P1 + ']')", cnxSql)
                            cmd.Parameters.AddWithValue("@P1", strBase)
                            cmd.ExecuteNonQuery()
                        End Using
                        cnxSql.ChangeDatabase(strBase)
                        For Each drTable As DataRow In dtTables.Rows
                            Dim strTable As String = TransformeCStr(drTable("TABLE_NAME"))
                            ' The whole Access table is loaded into memory. Its column types then
                            ' give both the CREATE TABLE and the bulk copy.
                            Dim dt As New DataTable(strTable)
                            Using da As New OleDbDataAdapter("SELECT * FROM [" & strTable & "]", cnxAccess)
                                da.Fill(dt)
                            End Using
                            ' The table is created only when OBJECT_ID finds none. A table that
                            ' already exists keeps its columns, and the copied rows are added to
                            ' the rows it already holds.
                            Using cmd As New SqlCommand("IF OBJECT_ID(@P1) IS NULL EXEC('CREATE TABLE [" & strTable.Replace("]", "]]") & "] (" & String.Join(", ", dt.Columns.Cast(Of DataColumn)().Select(Function(col) "[" & col.ColumnName.Replace("]", "]]").Replace("'", "''") & "] " & TypeSql(col.DataType))) & ")')", cnxSql)
                                cmd.Parameters.AddWithValue("@P1", strTable)
                                cmd.ExecuteNonQuery()
                            End Using
                            Using copie As New SqlBulkCopy(cnxSql) With {.DestinationTableName = "[" & strTable & "]"}
                                copie.WriteToServer(dt)
                            End Using
                            signaler("Table " & strTable & " : " & dt.Rows.Count & " ligne" & Pluriel(dt.Rows.Count) & " copiée" & Pluriel(dt.Rows.Count))
                        Next
                    End Using
                End Using
            Catch ex As Exception
                ' An error stops the remaining tables of this base only. The loop goes on with the
                ' next base.
                signaler("Erreur lors de la migration de " & strBase & " : " & ex.Message)
                AddErreurSev2ToLog("MigrerBdd " & strBase & " : " & ex.Message)
            End Try
        Next
    End Sub

    Private Function TypeSql(ByVal t As Type) As String
        ' Short and Byte columns are widened to INT. Any type not listed here, such as String or
        ' Guid, becomes NVARCHAR(MAX).
        If t Is GetType(Integer) OrElse t Is GetType(Short) OrElse t Is GetType(Byte) Then Return "INT"
        If t Is GetType(Long) Then Return "BIGINT"
        If t Is GetType(Boolean) Then Return "BIT"
        If t Is GetType(Decimal) Then Return "DECIMAL(19,4)"
        If t Is GetType(Double) OrElse t Is GetType(Single) Then Return "FLOAT"
        If t Is GetType(Date) Then Return "DATETIME"
        If t Is GetType(Byte()) Then Return "VARBINARY(MAX)"
        Return "NVARCHAR(MAX)"
    End Function

End Module
