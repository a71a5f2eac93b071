' Wraps one INI file path and reads and writes it through the ANSI kernel32 profile functions. An
' instance holds only the path, so each call goes back to the file through the API and nothing is
' cached between calls. LireINI reads one key with its default. EcrireINI writes a key and
' SupprimeINI removes keys or whole sections. SectionsINI lists the section names by splitting the
' null-separated buffer that the API fills.
Imports System.Text

Partial Public Module GestionDesFichiersIni

    ''' <summary>
    ''' One INI file. Joined from 009's GestionDesFichiersIni.vb (the fullest copy; 001 holds
    ''' another), with the default value that TurboDLL's callers give LireINI.
    ''' </summary>
    Public Class GestionFichierIni
        Private Fichier As String
        ''' <summary>
        ''' Serves as both the StringBuilder capacity and the nSize given to the API in LireINI and
        ''' SectionsINI, so a value or a list of section names longer than this does not fit in one
        ''' read.
        ''' </summary>
        Private Const MAX_ENTRY As Integer = 32768         ' 32Ko
        ''' <summary>
        ''' Fills the byte array with every section name, each ending in a null and the list ending
        ''' in a second null, and returns the number of characters copied.
        ''' </summary>
        Private Declare Function GetPrivateProfileSectionNames Lib "kernel32.dll" Alias "GetPrivateProfileSectionNamesA" ( _
                ByVal lpszReturnBuffer() As Byte, _
                ByVal nSize As Integer, _
                ByVal lpFileName As String) As Integer

        Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" _
        (ByVal lpApplicationName As String, _
        ByVal lpKeyName As String, _
        ByVal lpDefault As String, _
        ByVal lpReturnedString As StringBuilder, _
        ByVal nSize As Integer, _
        ByVal lpFileName As String) As Integer
        ' Declared with DllImport (plain ANSI strings) rather than Declare: Mono's marshalling of
        ' a Declare's ByVal String (VBByRefStr) fails on Nothing, which SupprimeINI passes.
        <Runtime.InteropServices.DllImport("kernel32", EntryPoint:="WritePrivateProfileStringA", CharSet:=Runtime.InteropServices.CharSet.Ansi)>
        Private Shared Function WritePrivateProfileString(ByVal lpApplicationName As String, _
        ByVal lpKeyName As String, _
        ByVal lpString As String, _
        ByVal lpFileName As String) As Integer
        End Function

        Public Sub New(ByVal FichierPP As String)
            Fichier = FichierPP
        End Sub

        ''' <summary>
        ''' The value of the key; ValeurDefaut ("-1" when not given) when the key or the section
        ''' is missing, and when the call throws.
        ''' </summary>
        Public Function LireINI(ByVal Entete As String, ByVal Variable As String, Optional ByVal ValeurDefaut As String = "-1") As String
            Dim ValeurStringBuilder As StringBuilder
            Dim ValeurRetour As String, Retour As Integer

            ValeurRetour = ValeurDefaut
            Try
                ValeurStringBuilder = New StringBuilder(MAX_ENTRY)
                ' The default is passed as lpDefault, and the API copies it into the buffer when
                ' the key or section is missing, so ToString gives back the default without a
                ' separate test.
                Retour = GetPrivateProfileString(Entete, Variable, ValeurRetour, ValeurStringBuilder, MAX_ENTRY, Fichier)
                LireINI = ValeurStringBuilder.ToString()
                ValeurStringBuilder = Nothing
            Catch
                ' Any exception from the call or the buffer hands back the default unchanged.
                LireINI = ValeurRetour
            End Try
        End Function

        Public Function EcrireINI(ByVal Entete As String, ByVal Variable As String, ByVal Valeur As String) As Long
            ' The API returns nonzero on success and zero on failure, and the result is widened to
            ' Long.
            Return WritePrivateProfileString(Entete, Variable, Valeur, Fichier)
        End Function

        Public Function SupprimeINI(ByVal Entete As String, Optional ByVal Variable As String = Nothing) As Long
            Dim nulval As String = Nothing

            ' A null lpString deletes the key, and when Variable is also Nothing the whole section
            ' Entete is deleted.
            Call WritePrivateProfileString(Entete, Variable, nulval, Fichier)

        End Function
        Function SectionsINI() As ArrayList
            Dim Section As New ArrayList
            Dim ByteBuffer() As Byte
            ' ReDim with MAX_ENTRY gives indexes 0 to MAX_ENTRY, which is one byte more than the
            ' nSize passed to the API.
            ReDim ByteBuffer(MAX_ENTRY)
            Dim IdxZ As Integer
            Dim IdxTmp As Integer = 0
            Dim IdxDernObj As Integer = 0
            Dim BufferStr As String
            Dim Retour As Integer
            Try
                Retour = GetPrivateProfileSectionNames(ByteBuffer, MAX_ENTRY, Fichier)
            Catch
                Return Section
            End Try
            Dim NewEncoding As New ASCIIEncoding
            ' Zero characters copied, as with no sections or a missing file, gives an empty list.
            If Retour > 0 Then
                ' Decodes the whole buffer, trailing zeros included, and ASCII turns any byte
                ' above 127 into "?".
                BufferStr = NewEncoding.GetString(ByteBuffer)
                Retour = 0
                ' Starting at -1 makes the first search begin at index 0.
                IdxTmp = -1
                Do While True
                    Retour = BufferStr.IndexOf(Chr(0), IdxTmp + 1)
                    ' Two nulls in a row end the list. For "A\0BC\0\0", the search finds 1 and
                    ' adds "A", then finds 4 and adds "BC", then finds 5 (5 - 4 = 1) and stops.
                    If (Retour - IdxTmp) = 1 Then
                        Exit Do
                    End If
                    If Retour = -1 Then
                        Exit Do
                    End If
                    Try
                        ' Takes the characters between the previous null and this one.
                        Section.Add(BufferStr.Substring(IdxTmp + 1, Retour - IdxTmp - 1))
                    Catch

                    End Try
                    IdxTmp = Retour
                Loop
            End If

            Return Section
        End Function

    End Class

End Module
