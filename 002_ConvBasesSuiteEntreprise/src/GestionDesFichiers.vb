Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Imports System.Data.SqlClient

Module GestionDesFichiers
    ''' <summary>
    ''' Each byte becomes two uppercase hex digits, so a 16-byte MD5 gives 32 characters. For
    ''' example, byte 10 becomes "0A".
    ''' </summary>
    Private Function ByteArrayToString(ByVal arrInput As Byte()) As String
        Dim sb As StringBuilder = New StringBuilder(arrInput.Length)
        For i As Integer = 0 To arrInput.Length - 1
            sb.Append(arrInput(i).ToString("X2"))
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Returns the MD5 of the whole file as uppercase hex. The file must exist, because
    ''' FileMode.Open throws otherwise.
    ''' </summary>
    Public Function Checksum(ByVal StrCheminFichier As String) As String
        Using fs As New FileStream(StrCheminFichier, FileMode.Open, FileAccess.Read)

        ' Crée une instance de la classe MD5CryptoServiceProvider 
        Dim md5 As New MD5CryptoServiceProvider()

        'The ComputeHash method in MD5CryptoServiceProvider is overloaded 
        'Method is overloaded. It accepts one argument called buffer, which  
        'is the byte array to create the checksum from.

        Dim hash() As Byte = md5.ComputeHash(fs) 'Hash the contents of the file. 
        fs.Close() 'Close the file stream. 
        'Return the byte array to the calling procedure as a hex string. 
        Return ByteArrayToString(hash)
        End Using

    End Function
    ''' <summary>
    ''' Old mode hashes the stream and ignores tabByte. The default mode hashes tabByte and ignores
    ''' the stream.
    ''' </summary>
    Public Function Checksum(ByVal tabByte() As Byte, ByVal streamFichier As Stream, Optional ByVal blnAncienMode As Boolean = False) As String
        If blnAncienMode Then
            ' VB array bounds are inclusive, so this buffer has Length + 1 bytes and the hash
            ' covers the stream bytes plus one trailing zero byte. Changing the size changes every
            ' checksum produced in this mode. Reading starts at the stream's current position.
            Dim tabByte2(streamFichier.Length) As Byte

            streamFichier.Read(tabByte2, 0, streamFichier.Length)

            Dim mo5 As New MD5CryptoServiceProvider()
            Dim hash1() As Byte = mo5.ComputeHash(tabByte2)
            Return ByteArrayToString(hash1)

        Else
            Dim mo4 As New MD5CryptoServiceProvider()

            'Avant le 03/11/2008, la création du hash était basé sur une copie du stream du fichier, or le stream contient le BOM
            'Le calcul du hash doit être ajusté avec le bom
            Dim hash As Byte() = mo4.ComputeHash(tabByte)

            Return ByteArrayToString(hash)
        End If
    End Function


    ''' <summary>
    ''' Wraps one file given by directory and name. Its backup sits in the same directory with the
    ''' extension replaced by .SAV, so "REMISE.DAT" backs up to "REMISE.SAV", and "REMISE.TXT" would
    ''' share that same backup.
    ''' </summary>
    Class GestionFichier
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
