' Turns a text into digits and back with one repeating key: Crypter XORs each character with a key
' character and writes each result code as three decimal digits, and DeCrypter reads the digits
' and XORs again at the same key positions, so DeCrypter(Crypter(s)) gives s. Because the output
' is fixed for an input, the bank lookups encrypt a search value and compare it with the encrypted
' columns.
Partial Public Module General

    '******************************************
    ' Fonction de cryptage
    '******************************************
    ' Joined from the copies of 002 (General.vb), 005 and 006 (Main.vb); this is 002's, the fullest.
    Public Function Crypter(ByVal strPWD As String) As String
        Dim intCar1 As Integer
        Dim intCar2 As Integer
        Dim alngLGMdp As Long
        Dim strPass As String
        Dim sMdp As String

        strPass = "<CLE_CRYPTAGE>"
        sMdp = ""
        ' An empty password is stored as this filler, which DeCrypter turns back into "".
        If strPWD = "" Then strPWD = "videvidevidevide"

        For alngLGMdp = 1 To Len(strPWD)

            intCar1 = Asc(Mid(strPWD, alngLGMdp, 1))
            ' Character i uses key character (i Mod key length) + 1, so the key is read from its
            ' second character and wraps round; DeCrypter must use the same formula.
            intCar2 = Asc(Mid(strPass, (alngLGMdp Mod Len(strPass)) + 1, 1))
            sMdp = sMdp & Format(Asc(Chr(intCar1 Xor intCar2)), "000")
        Next alngLGMdp
        Crypter = sMdp
    End Function

    '******************************************
    ' Fonction de décryptage
    '******************************************
    ' Also written strValeur.DeCrypter.
    <Runtime.CompilerServices.Extension()>
    Public Function DeCrypter(ByVal strPWD As String) As String

        Dim intCar1 As Integer
        Dim intCar2 As Integer
        Dim alngLGMdp As Long
        Dim sMdp As String
        Dim sMdp2 As String
        Dim strPasse As String

        alngLGMdp = 0
        intCar1 = 0
        intCar2 = 0
        Dim strPass As String
        sMdp = ""
        strPass = "<CLE_CRYPTAGE>"
        strPasse = ""
        sMdp2 = ""

        ' Each group of three digits is one character code, as Crypter wrote it.
        For alngLGMdp = 1 To Len(strPWD) Step 3

            sMdp2 = sMdp2 & CStr(Chr(CInt(Mid(strPWD, alngLGMdp, 3))))
        Next

        For alngLGMdp = 1 To Len(sMdp2)
            intCar1 = Asc(Mid(sMdp2, alngLGMdp, 1))
            intCar2 = Asc(Mid(strPass, (alngLGMdp Mod Len(strPass)) + 1, 1))
            strPasse = strPasse & Chr(intCar1 Xor intCar2)
        Next alngLGMdp
        If strPasse = "videvidevidevide" Then strPasse = ""
        DeCrypter = strPasse
    End Function

    ''' <summary>
    ''' The password of the Access databases (Jet OLEDB:Database Password, DAO's ";pwd=").
    ''' </summary>
    Public Function getBddPass() As String
        Return "<MOT_DE_PASSE_BASES>"
    End Function

End Module
