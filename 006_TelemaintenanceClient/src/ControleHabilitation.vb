''' <summary>
''' Validates serial numbers and reads module permissions from them. Controle_Numero_serie checks a
''' two-digit checksum at the end of a serial. Controle_Habilitation converts the serial's leading
''' dash-separated part, read as a decimal number, to a binary string with DecToBin. It then reads
''' one character of that string per module, at positions given by the Index constants.
''' </summary>
Public Module ControleHabilitation

    Public Const Index_Virement As Integer = 1
    Public Const Index_Virement_Europeen As Integer = 2
    Public Const Index_Effet As Integer = 3
    Public Const Index_Prelevement As Integer = 4
    Public Const Index_releve As Integer = 5
    Public Const Index_teletransmission As Integer = 6
    Public Const Index_TurboUpdate As Integer = 7
    Public Const Index_TeleMaintenance As Integer = 8

    Public Const Index_Fonctionnement_Reseau As Integer = 9
    Public Const Index_RTC As Integer = 10
    Public Const Index_Numeris As Integer = 11
    Public Const Index_IP As Integer = 12
    Public Const Index_IP_multibancaire As Integer = 13


    Public Function Controle_Habilitation(ByVal Numero_Serie As String, ByVal Index_Module As Integer) As Boolean

        Dim NS As String
        Dim Num_clients_en_hexa As String
        Try
            NS = Numero_Serie.Split("-"c)(0)
            Num_clients_en_hexa = DecToBin(NS)
            ' Characters are counted from the left, most significant first, at position
            ' Index_Module+1. For example, "13" gives "1101", so index 1 reads "1" (True) and
            ' index 2 reads "0" (False). An index past the end makes Mid return "", which gives
            ' False.
            If Mid(Num_clients_en_hexa, Index_Module + 1, 1) = "1" Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Any exception, such as a null serial, yields False instead.
            Return False
        End Try

    End Function

    Public Function DecToBin(ByVal DecNum As String) As String
        Dim Work As Integer
        Dim BinOut As String
        Dim icount As Integer
        Dim BinWork As Long
        On Error GoTo ErrorHand
        BinOut = ""
        For Work = 1 To Len(DecNum)
            ' A non-digit raises error 1010, which jumps to ErrorHand, so the function returns
            ' Nothing.
            If Asc(Mid(DecNum, Work, 1)) < 48 Or Asc(Mid(DecNum, Work, 1)) > 57 Then
                BinOut = ""
                Err.Raise(1010, "DecToBin", "Invalid Input", Nothing, Nothing)
            End If
        Next Work
        icount = 0
        BinWork = Val(DecNum)
        ' At least one digit is always emitted, so "0" gives "0". The loop stops once the next
        ' power of two exceeds the value, so there are no leading zeros.
        Do
            If BinWork And (2 ^ icount) Then
                BinOut = "1" & BinOut
            Else
                BinOut = "0" & BinOut
            End If
            icount = icount + 1
        Loop Until 2 ^ icount > BinWork
        DecToBin = BinOut
        Exit Function
ErrorHand:
    End Function

    Public Function Controle_Numero_serie(ByVal Numero_Serie As String) As Boolean
        Dim somme As Integer
        Dim I As Integer
        Dim num_serie_controle As Integer
        Dim NS_CONTROLE As String


        ' The character sum skips the last character of NS_CONTROLE. For "AB65", only "A" (65) is
        ' summed, and 65 mod 97 matches 65, so the result is True.
        NS_CONTROLE = Left(Numero_Serie, Numero_Serie.Length - 2)
        somme = 0
        For I = 1 To NS_CONTROLE.Length - 1
            somme = somme + Asc(Mid(NS_CONTROLE, I, 1))
        Next

        somme = somme Mod 97

        num_serie_controle = CInt(Right(Numero_Serie, 2))



        If somme = num_serie_controle Then
            Return True
        Else
            Return False
        End If

    End Function

End Module
