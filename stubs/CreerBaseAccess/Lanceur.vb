' Stands in for the making of an Access database from a script of Access SQL (how the blank bases
' that the installers shipped were made): CreerBaseAccess <file> <script.sql> [<script.sql>...]
' makes the Access file (an SQLite file of the engine stand-in) when it is absent, then runs each
' script on it through the engine, as the programs' own statements run. In a script, the lines
' starting with -- are comments and the statements end with ";".
Module Lanceur

    Function Main(ByVal args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("CreerBaseAccess <fichier> <script.sql> [<script.sql>...]")
            Return 1
        End If

        Try
            Dim strFichier As String = Path.GetFullPath(args(0))
            Directory.CreateDirectory(Path.GetDirectoryName(strFichier))
            If Not File.Exists(strFichier) Then File.WriteAllBytes(strFichier, New Byte() {})

            Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & strFichier & ";Persist Security Info=False")
                cnx.Open()
                For i As Integer = 1 To args.Length - 1
                    Dim strScript As String = String.Join(vbLf, File.ReadAllLines(args(i)).Where(Function(l) Not l.TrimStart().StartsWith("--")))
                    If strScript.Trim() <> "" Then
                        Using cmd As OleDbCommand = cnx.CreateCommand()
                            cmd.CommandText = strScript
                            cmd.ExecuteNonQuery()
                        End Using
                    End If
                Next
            End Using
            Return 0

        Catch ex As Exception
            Console.Error.WriteLine(args(0) & " : " & ex.Message)
            Return 2
        End Try
    End Function

End Module
