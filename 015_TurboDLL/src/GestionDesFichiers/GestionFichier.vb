Partial Public Module GestionDesFichiers

    ' Joined from the copies of 002 and 013 (GestionDesFichiers.vb); this is 002's, the one without
    ' the import-only readers of 013.

    ''' <summary>
    ''' Wraps one file given by directory and name. Its backup sits in the same directory with the
    ''' extension replaced by .SAV, so "REMISE.DAT" backs up to "REMISE.SAV", and "REMISE.TXT" would
    ''' share that same backup.
    ''' </summary>
    Public Class GestionFichier
        Private strFichier As String
        Private strRepertoireFichier As String


        Sub New(ByVal strRepertoireFichierPP As String, ByVal strNomFichierPP As String)
            strFichier = strNomFichierPP
            strRepertoireFichier = strRepertoireFichierPP
        End Sub

        ''' <summary>
        ''' Utilisé en creation
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function RecupererCheminFichierRemise() As String
            Return Path.Combine(strRepertoireFichier, strFichier)
        End Function


        ''' <summary>
        ''' cette focntion verifie si le fichier existe ou non
        ''' </summary>
        ''' <returns>True ou False</returns>
        ''' <remarks></remarks>
        Public Function TestFichierExist() As String


            ' The function is typed As String, so callers receive the Boolean as the text "True"
            ' or "False".
            If File.Exists(Path.Combine(strRepertoireFichier, strFichier)) Then
                Return True
            Else
                Return False
            End If
        End Function
        ''' <summary>
        ''' Cette fonction sauvegarde un fichier, le SAV du même rep
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function SauvegardeFichier() As String
            ' An existing .SAV is overwritten. Returns "False" both when the file is missing and
            ' when the copy fails.
            If File.Exists(Path.Combine(strRepertoireFichier, strFichier)) Then
                Try
                    File.Copy(Path.Combine(strRepertoireFichier, strFichier), Path.Combine(strRepertoireFichier, Path.GetFileNameWithoutExtension(strFichier) & ".SAV"), True)
                Catch ex As Exception
                    Return False
                End Try
                Return True
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' Copies the backup over the current file and keeps the .SAV. Returns "False" when no
        ''' backup exists or the copy fails.
        ''' </summary>
        Public Function RestaurerSauvegardeFichier() As String
            If File.Exists(Path.Combine(strRepertoireFichier, Path.GetFileNameWithoutExtension(strFichier) & ".SAV")) Then
                Try
                    File.Copy(Path.Combine(strRepertoireFichier, Path.GetFileNameWithoutExtension(strFichier) & ".SAV"), Path.Combine(strRepertoireFichier, strFichier), True)
                Catch ex As Exception
                    Return False
                End Try
                Return True
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' Cette fonction supprime la sauvegarde créée.
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub SupprimerSauvegardeFichier()
            Dim SavFile As String
            ' Windows file names are not case-sensitive, so ".sav" finds the ".SAV" written by
            ' SauvegardeFichier.
            SavFile = Path.Combine(Path.GetDirectoryName(RecupererCheminFichierRemise()), Path.GetFileNameWithoutExtension(RecupererCheminFichierRemise()) & ".sav")
            If File.Exists(SavFile) Then
                ' Only these two exact attribute values are reset. A read-only file that also has
                ' another attribute set keeps it, and File.Delete then throws. Exceptions in this
                ' method are not caught.
                If CInt(File.GetAttributes(SavFile)) = CInt(FileAttributes.ReadOnly Or FileAttributes.Archive) _
                    Or CInt(File.GetAttributes(SavFile)) = FileAttributes.ReadOnly Then

                    ' Attributes are correct to proceed
                    File.SetAttributes(SavFile, FileAttributes.Archive)
                End If

                ' The file exist, proceed to deletion without warning.
                File.Delete(SavFile)
            End If
        End Sub

        ''' <summary>
        ''' A utiliser pour la creation d nouveaux fichiers
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function CreerFichier() As Boolean
            'fonction qui retourne un booleen vrai si crerait
            Try
                'On cree un objet fichier temporaire
                Dim myStream As New FileStream(Path.Combine(strRepertoireFichier, strFichier), FileMode.Create, FileAccess.Write)
                ' FileMode.Create truncates an existing file, and closing the writer closes the
                ' stream, so the result is an empty file.
                Dim sw As New StreamWriter(myStream, System.Text.Encoding.ASCII)

                sw.Close()
                sw = Nothing
            Catch ex As Exception

                Return False
            End Try
            Return True
        End Function

        ''' <summary>
        ''' Cette fonction retourne une string avec le contenu du fichier
        ''' </summary>
        ''' <returns>string dans le fichier dans Striing.empty si aucun contenu</returns>
        ''' <remarks></remarks>
        Public Function LireFichierComplet() As String
            'verifie l'existance du fichier
            If File.Exists(Path.Combine(strRepertoireFichier, strFichier)) Then
                ' Text is read with the system ANSI code page unless the file starts with a byte
                ' order mark, which StreamReader detects.
                Try
                    'ouvre le fichier de creation
                    Using oStream As New FileStream(Path.Combine(strRepertoireFichier, strFichier), FileMode.Open, FileAccess.Read)
                    'on cree un lecteur de fichier
                    Dim sr As New StreamReader(oStream, Text.Encoding.Default)
                    'on lit la totalite du fichier
                    Dim s As String = sr.ReadToEnd()
                    sr.Close()
                    oStream.Close()
                    Return s
                    End Using

                Catch ex As Exception
                    Return False

                End Try
            Else
                ' A missing or unreadable file gives the Boolean False converted to the text
                ' "False". A caller cannot tell this from a file holding exactly that text.
                Return False
            End If
        End Function

        ''' <summary>
        ''' A utiliser pour modifier les fichiers
        ''' </summary>
        ''' <param name="strContenu">Le contenu à écrire</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function EcrireFichier(ByVal strContenu As String) As Boolean
            Dim retBool As Boolean
            If File.Exists(Path.Combine(strRepertoireFichier, strFichier)) Then
                Try


                    ' Appends one line with a line break. This method never creates the file, so
                    ' call CreerFichier first for a new one.
                    Using myStream As New FileStream(Path.Combine(strRepertoireFichier, strFichier), FileMode.Append, FileAccess.Write)

                    Dim sw As New StreamWriter(myStream, System.Text.Encoding.Default)
                    sw.WriteLine(strContenu)
                    sw.Close()
                    sw = Nothing
                    End Using
                Catch ex As Exception
                    Return False
                End Try

                retBool = True
            Else
                retBool = False
            End If
            Return retBool
        End Function

        ''' <summary>
        ''' Declared without a type, so the result is a boxed Boolean. It is True only when the file
        ''' existed and was deleted.
        ''' </summary>
        Public Function SupprimeFichier()
            If File.Exists(Path.Combine(strRepertoireFichier, strFichier)) Then



                Try
                    File.Delete(Path.Combine(strRepertoireFichier, strFichier))
                Catch ex As Exception
                    Return False
                End Try
                Return True
            Else
                Return False
            End If
        End Function

    End Class

    

End Module
