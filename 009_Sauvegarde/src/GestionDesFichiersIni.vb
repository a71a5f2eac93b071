' Reads and writes Windows INI files through the ANSI kernel32 profile functions, and uses that
' wrapper to record backup details. GestionFichierIni keeps only the path passed to its
' constructor. Every read, write, delete or section listing goes straight to the API, so nothing
' is cached in the class. The module function builds one wrapper per call and writes five keys
' under the SAUVEGARDE section.
Imports System.Text
Module GestionDesFichiersIni
    Public Class GestionFichierIni
        Private Fichier As String
        ''' <summary>
        ''' This is the buffer size in characters for LireINI and in bytes for SectionsINI. The API
        ''' truncates a value or section list that does not fit.
        ''' </summary>
        Private Const MAX_ENTRY As Integer = 32768         ' 32Ko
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
        Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" _
       (ByVal lpApplicationName As String, _
        ByVal lpKeyName As String, _
        ByVal lpString As String, _
        ByVal lpFileName As String) As Integer

        Public Sub New(ByVal FichierPP As String)
            Fichier = FichierPP
        End Sub
        Public Function LireINI(ByVal Entete As String, ByVal Variable As String) As String
            Dim ValeurStringBuilder As StringBuilder
            Dim ValeurRetour As String, Retour As Integer

            ' "-1" serves two roles: it is the default the API copies when the section or key is
            ' absent, and it is the value returned if the call throws. As a result, a stored -1
            ' reads the same as a missing key.
            ValeurRetour = "-1"
            Try
                ValeurStringBuilder = New StringBuilder(MAX_ENTRY)
                Retour = GetPrivateProfileString(Entete, Variable, ValeurRetour, ValeurStringBuilder, MAX_ENTRY, Fichier)
                ' The API null-terminates what it copies, so ToString yields just the value, and
                ' the count in Retour is not needed.
                LireINI = ValeurStringBuilder.ToString()
                ValeurStringBuilder = Nothing
            Catch
                LireINI = ValeurRetour
            End Try
        End Function

        Public Function EcrireINI(ByVal Entete As String, ByVal Variable As String, ByVal Valeur As String) As Long
            Return WritePrivateProfileString(Entete, Variable, Valeur, Fichier)
        End Function

        Public Function SupprimeINI(ByVal Entete As String, Optional ByVal Variable As String = Nothing) As Long
            Dim nulval As String = Nothing

            ' Win32 treats a null string as a delete. With a key given, it removes that key; with
            ' Variable left as Nothing, it removes the whole Entete section.
            Call WritePrivateProfileString(Entete, Variable, nulval, Fichier)

        End Function
        Function SectionsINI() As ArrayList
            Dim Section As New ArrayList
            Dim ByteBuffer() As Byte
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
            If Retour > 0 Then
                ' ASCII decoding turns any byte above 127 in a section name into '?'.
                BufferStr = NewEncoding.GetString(ByteBuffer)
                Retour = 0
                ' The API returns names separated by single nulls and ends the list with an extra
                ' null. IdxTmp is the previous separator, and a separator right after it (a gap of
                ' 1) ends the loop. For example, "A\0BC\0\0" adds A, then BC, then stops at index
                ' 5.
                IdxTmp = -1
                Do While True
                    Retour = BufferStr.IndexOf(Chr(0), IdxTmp + 1)
                    If (Retour - IdxTmp) = 1 Then
                        Exit Do
                    End If
                    If Retour = -1 Then
                        Exit Do
                    End If
                    Try
                        Section.Add(BufferStr.Substring(IdxTmp + 1, Retour - IdxTmp - 1))
                    Catch

                    End Try
                    IdxTmp = Retour
                Loop
            End If

            Return Section
        End Function

    End Class

    ''sub return boolean le sub recoit un tableau de string ,et envois le booleen selon le test
    Public Function GestionFichiersIniCreerFichierINIBPSauve(ByVal strContenuFichier() As String) As Boolean

        ' The file sits next to the executable under the name RalreRex.ini.
        Dim gestionFichiersINI As New GestionFichierIni(System.IO.Path.Combine(Windows.Forms.Application.StartupPath, "RalreRex.ini"))

        Try
            ' VB compares Nothing as an empty string, so an empty entry skips every write while
            ' the function still returns True. An array with fewer than five entries throws
            ' IndexOutOfRangeException, which the Catch turns into False.
            If strContenuFichier(0) <> Nothing And strContenuFichier(1) <> Nothing And strContenuFichier(2) <> Nothing And strContenuFichier(3) <> Nothing And strContenuFichier(4) <> Nothing Then
                'Date derniere sauvegarde
                gestionFichiersINI.EcrireINI("SAUVEGARDE", "DernSauvegarde", strContenuFichier(0))
                ' chemin de la sauvegarde
                gestionFichiersINI.EcrireINI("SAUVEGARDE", "CheminSauvegarde", strContenuFichier(1))
                'Nom du fichier
                gestionFichiersINI.EcrireINI("SAUVEGARDE", "NomFichier", strContenuFichier(2))
                'TAILLE DU FICHIER SAUVE
                gestionFichiersINI.EcrireINI("SAUVEGARDE", "Taille", strContenuFichier(3) & Chr(13) & Chr(10))
                'Repertoire des donnees
                gestionFichiersINI.EcrireINI("SAUVEGARDE", "RepertoireDonnees", strContenuFichier(4) & Chr(13) & Chr(10))
            End If
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

End Module
