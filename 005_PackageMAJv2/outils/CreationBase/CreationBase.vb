''' <summary>
''' CreationBase base.accdb script.sql [script.sql...]: makes the base from the scripts, run in
''' order through the Access engine (plain Access SQL statements ended by ";", the lines starting
''' with -- being comments, as in the schemas Donnees\Schemas\SE_*.sql). An existing base is
''' replaced. Exit code 0 when the base is made, 1 otherwise.
''' </summary>
Module CreationBase

    Function Main(ByVal args() As String) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("CreationBase base.accdb script.sql [script.sql...]")
            Return 1
        End If
        Dim strBase As String = Path.GetFullPath(args(0))
        Dim strTemporaire As String = strBase & ".tmp"
        Try
            Directory.CreateDirectory(Path.GetDirectoryName(strBase))
            File.WriteAllBytes(strTemporaire, New Byte() {})
            Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & strTemporaire)
                cnx.Open()
                For Each strScript As String In args.Skip(1)
                    Dim strSql As String = String.Join(vbLf, File.ReadAllLines(strScript).Where(Function(l) Not l.TrimStart().StartsWith("--")))
                    If strSql.Trim() = "" Then Continue For
                    Using cmd As OleDbCommand = cnx.CreateCommand()
                        cmd.CommandText = strSql
                        cmd.ExecuteNonQuery()
                    End Using
                Next
            End Using
            File.Copy(strTemporaire, strBase, True)
            Return 0
        Catch ex As Exception
            Console.Error.WriteLine(strBase & " : " & ex.Message)
            Return 1
        Finally
            If File.Exists(strTemporaire) Then File.Delete(strTemporaire)
        End Try
    End Function

End Module
