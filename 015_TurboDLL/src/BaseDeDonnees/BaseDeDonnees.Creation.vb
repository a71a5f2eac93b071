Partial Public Module BaseDeDonnees

    ''' <summary>
    ''' Makes a blank base: a copy of the blank file of the programs' folder
    ''' (Donnees\Bases\SE_XXX.accdb), which is first made, when absent or older than its schema,
    ''' from that schema (Donnees\Schemas\SE_XXX.sql, plain CREATE TABLE statements). False when
    ''' neither exists or the schema fails.
    ''' </summary>
    Private Function CreerBaseVierge(ByVal strNomFichier As String, ByVal strCible As String) As Boolean
        Try
            Dim strModele As String = Path.Combine(RepertoireProgramme(), "Donnees", "Bases", strNomFichier)
            Dim strSchema As String = Path.Combine(RepertoireProgramme(), "Donnees", "Schemas", Path.GetFileNameWithoutExtension(strNomFichier) & ".sql")
            If Not File.Exists(strModele) OrElse (File.Exists(strSchema) AndAlso File.GetLastWriteTimeUtc(strSchema) > File.GetLastWriteTimeUtc(strModele)) Then
                If Not File.Exists(strSchema) Then Return False
                Directory.CreateDirectory(Path.GetDirectoryName(strModele))
                Dim strTemporaire As String = strModele & "." & Guid.NewGuid().ToString("N") & ".tmp"
                File.WriteAllBytes(strTemporaire, New Byte() {})
                Try
                    ' The lines starting with -- are comments of the schema.
                    Dim strScript As String = String.Join(vbLf, File.ReadAllLines(strSchema).Where(Function(l) Not l.TrimStart().StartsWith("--")))
                    If strScript.Trim() <> "" Then
                        Using cnx As New OleDbConnection(ChaineConnexionAccess(strTemporaire))
                            cnx.Open()
                            Using cmd As OleDbCommand = cnx.CreateCommand()
                                cmd.CommandText = strScript
                                cmd.ExecuteNonQuery()
                            End Using
                        End Using
                    End If
                    If File.Exists(strModele) Then File.Delete(strModele)
                    File.Move(strTemporaire, strModele)
                Finally
                    If File.Exists(strTemporaire) Then File.Delete(strTemporaire)
                End Try
            End If
            Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(strCible)))
            File.Copy(strModele, strCible, False)
            Return True
        Catch ex As Exception
            AddErreurSev2ToLog("Création de la base " & strCible & " : " & ex.Message)
            Return False
        End Try
    End Function

End Module
