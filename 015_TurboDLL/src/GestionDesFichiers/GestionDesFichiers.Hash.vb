Imports System.Security.Cryptography
Imports System.Text

Partial Public Module GestionDesFichiers

    ' Checksum is joined from 002 (GestionDesFichiers.vb).

    ''' <summary>Each byte as two capital hexadecimal digits: a 16-byte MD5 gives 32 characters.</summary>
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

            Dim md5 As New MD5CryptoServiceProvider()
            Dim hash() As Byte = md5.ComputeHash(tabByte2)
            Return ByteArrayToString(hash)

        Else
            Dim md5 As New MD5CryptoServiceProvider()

            'Avant le 03/11/2008, la création du hash était basé sur une copie du stream du fichier, or le stream contient le BOM
            'Le calcul du hash doit être ajusté avec le bom
            Dim hash As Byte() = md5.ComputeHash(tabByte)

            Return ByteArrayToString(hash)
        End If
    End Function

    ''' <summary>
    ''' The SHA-1 of a file's content, in Base64 (Hash_Fichier, the key of the file in the logs and
    ''' the smartphone link); with strContenu, the SHA-1 of that text (UTF-8) instead of the file
    ''' read again. Nothing when the file can't be read.
    ''' </summary>
    Public Function CalculHashSHA1Fichier(ByVal strCheminFichier As String, Optional ByVal strContenu As String = "") As String
        Try
            Using sha As New SHA1Managed()
                If Not String.IsNullOrEmpty(strContenu) Then Return Convert.ToBase64String(sha.ComputeHash(Encoding.UTF8.GetBytes(strContenu)))
                Using fs As New FileStream(strCheminFichier, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    Return Convert.ToBase64String(sha.ComputeHash(fs))
                End Using
            End Using
        Catch ex As Exception
            General.AddErreurSev2ToLog("CalculHashSHA1Fichier " & strCheminFichier & " : " & ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The quick hash of a file (HASH_RAPIDE: a file seen before is known again without reading it
    ''' all): the SHA-1, in Base64, of its length, its first 64 KB and its last 64 KB; with
    ''' strContenu, of that text (UTF-8) instead. Nothing when the file can't be read.
    ''' </summary>
    Public Function CalculHashRapideFichier(ByVal strCheminFichier As String, Optional ByVal strContenu As String = "") As String
        Const TAILLE_BLOC As Integer = 65536
        Try
            Using sha As New SHA1Managed()
                If Not String.IsNullOrEmpty(strContenu) Then Return Convert.ToBase64String(sha.ComputeHash(Encoding.UTF8.GetBytes(strContenu)))
                Using fs As New FileStream(strCheminFichier, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    Dim tabLongueur As Byte() = BitConverter.GetBytes(fs.Length)
                    sha.TransformBlock(tabLongueur, 0, tabLongueur.Length, Nothing, 0)
                    Dim tabBloc(TAILLE_BLOC - 1) As Byte
                    Dim intLus As Integer = fs.Read(tabBloc, 0, TAILLE_BLOC)
                    sha.TransformBlock(tabBloc, 0, intLus, Nothing, 0)
                    If fs.Length > TAILLE_BLOC Then
                        fs.Seek(Math.Max(TAILLE_BLOC, fs.Length - TAILLE_BLOC), SeekOrigin.Begin)
                        intLus = fs.Read(tabBloc, 0, TAILLE_BLOC)
                        sha.TransformBlock(tabBloc, 0, intLus, Nothing, 0)
                    End If
                    sha.TransformFinalBlock(New Byte() {}, 0, 0)
                    Return Convert.ToBase64String(sha.Hash)
                End Using
            End Using
        Catch ex As Exception
            General.AddErreurSev2ToLog("CalculHashRapideFichier " & strCheminFichier & " : " & ex.Message)
            Return Nothing
        End Try
    End Function

End Module
