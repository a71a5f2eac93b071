Namespace AccesModules

    ''' <summary>
    ''' The modules that the serial number opens. The serial reads "modules-servers-client-check":
    ''' its check digits must match (the sum of the codes of the characters before them, modulo
    ''' 97), and its first part, a decimal number, carries one bit a module, read from the left of
    ''' its binary form after the leading 1 (1 transfers, 2 European transfers, 3 bills of
    ''' exchange, 4 direct debits, 5 statements, 6 teletransmission; 7 to 13 open the update,
    ''' remote-maintenance and network programs; the later modules follow from 14). Without a valid
    ''' serial every module stays closed.
    ''' </summary>
    Public Class AccesNumeroSerie

        Public Property Virement As Boolean
        Public Property VirementEuropeen As Boolean
        Public Property Portefeuille As Boolean
        Public Property Prelevement As Boolean
        Public Property Releve As Boolean
        Public Property Transmission As Boolean
        Public Property VirementInternational As Boolean
        Public Property ReleveLCR As Boolean
        Public Property OperationSwift As Boolean
        Public Property SEPACreditTransfert As Boolean
        Public Property SEPADebitDirect As Boolean
        Public Property Rapprochement As Boolean
        Public Property Placement_OPCVM As Boolean
        Public Property Virements_Equilibrage As Boolean
        Public Property TSS As Boolean
        Public Property Parapheur As Boolean
        Public Property ConvertisseurSCT As Boolean
        Public Property ConvertisseurSDD As Boolean
        Public Property Restitution_SEPA As Boolean
        Public Property SEPADebitDirectB2b As Boolean
        Public Property EBICS As Boolean
        Public Property SWIFTNet As Boolean
        Public Property RFT As Boolean
        Public Property SEPAmailRUBIS As Boolean
        Public Property Pivot_BP As Boolean
        Public Property ArchivageMandatsDemat As Boolean
        Public Property VirementInstantane As Boolean

        ''' <summary>The client's number that the serial carries (between its second and last
        ''' dashes), "" without a valid serial.</summary>
        Public Property Matricule As String = ""

        ''' <summary>
        ''' Closes every module, then opens those of the serial number when it is valid.
        ''' </summary>
        Public Sub InitialiserAccesModule(Optional ByVal strNumeroSerie As String = Nothing)
            For i As Integer = 1 To 34
                Ouvrir(i, False)
            Next
            Matricule = ""
            If String.IsNullOrEmpty(strNumeroSerie) OrElse Not Controle_Numero_serie(strNumeroSerie) Then Return

            Dim strModules As String = DecToBin(strNumeroSerie.Split("-"c)(0))
            For i As Integer = 1 To 34
                Ouvrir(i, Mid(strModules, i + 1, 1) = "1")
            Next
            Dim intPremier As Integer = strNumeroSerie.IndexOf("-", strNumeroSerie.IndexOf("-") + 1)
            Dim intDernier As Integer = strNumeroSerie.LastIndexOf("-")
            If intPremier >= 0 AndAlso intDernier > intPremier Then Matricule = strNumeroSerie.Substring(intPremier + 1, intDernier - intPremier - 1)
        End Sub

        Private Sub Ouvrir(ByVal intIndex As Integer, ByVal blnOuvert As Boolean)
            Select Case intIndex
                Case 1 : Virement = blnOuvert
                Case 2 : VirementEuropeen = blnOuvert
                Case 3 : Portefeuille = blnOuvert
                Case 4 : Prelevement = blnOuvert
                Case 5 : Releve = blnOuvert
                Case 6 : Transmission = blnOuvert
                Case 14 : VirementInternational = blnOuvert
                Case 15 : ReleveLCR = blnOuvert
                Case 16 : OperationSwift = blnOuvert
                Case 17 : SEPACreditTransfert = blnOuvert
                Case 18 : SEPADebitDirect = blnOuvert
                Case 19 : Rapprochement = blnOuvert
                Case 20 : Placement_OPCVM = blnOuvert
                Case 21 : Virements_Equilibrage = blnOuvert
                Case 22 : TSS = blnOuvert
                Case 23 : Parapheur = blnOuvert
                Case 24 : ConvertisseurSCT = blnOuvert
                Case 25 : ConvertisseurSDD = blnOuvert
                Case 26 : Restitution_SEPA = blnOuvert
                Case 27 : SEPADebitDirectB2b = blnOuvert
                Case 28 : EBICS = blnOuvert
                Case 29 : SWIFTNet = blnOuvert
                Case 30 : RFT = blnOuvert
                Case 31 : SEPAmailRUBIS = blnOuvert
                Case 32 : Pivot_BP = blnOuvert
                Case 33 : ArchivageMandatsDemat = blnOuvert
                Case 34 : VirementInstantane = blnOuvert
            End Select
        End Sub

        ' The check of the serial number, as 010's module General makes it in its own Controle_Numero_serie.
        Private Shared Function Controle_Numero_serie(ByVal Numero_Serie As String) As Boolean
            'DESCRIPTION  : Validate the Input Serial number

            Dim Somme As Integer
            Dim Verif As Integer
            Dim i As Integer
            Dim Num_Sans_verif As String
            Dim NbChi As Integer

            ' A '-' in the last two characters means a one-digit check value. Otherwise the check
            ' value has two digits.
            If InStr(Right(Numero_Serie, 2), "-") <> 0 Then
                NbChi = 1
            Else
                NbChi = 2
            End If
            If Numero_Serie.Length <= NbChi Then Return False

            'Récupérer le n° de série sans le checksum
            Num_Sans_verif = Left(Numero_Serie, Numero_Serie.Length - NbChi - 1)
            'Caclul de l'addition des caractères
            Somme = 0
            For i = 1 To Num_Sans_verif.Length
                Somme = Somme + Asc(Mid(Num_Sans_verif, i, 1))
            Next i
            'Résultat = Addition modulo 97
            Somme = Somme Mod 97
            'Récupérer le Check Digit dans le n° de série
            Verif = 0
            If (IsNumeric(Right(Numero_Serie, NbChi))) Then
                Verif = Right(Numero_Serie, NbChi)
            Else
                Return False
            End If

            'verfication
            Return Somme = Verif
        End Function

        ' The binary form of the modules' number, as 006's ControleHabilitation.vb (DecToBin) makes
        ' it; "" for anything but digits.
        Private Shared Function DecToBin(ByVal DecNum As String) As String
            Dim Work As Integer
            Dim BinOut As String
            Dim icount As Integer
            Dim BinWork As Long
            BinOut = ""
            If DecNum = "" Then Return ""
            For Work = 1 To Len(DecNum)
                If Asc(Mid(DecNum, Work, 1)) < 48 Or Asc(Mid(DecNum, Work, 1)) > 57 Then
                    Return ""
                End If
            Next Work
            icount = 0
            BinWork = CLng(Val(DecNum))
            Do
                If BinWork And CLng(2 ^ icount) Then
                    BinOut = "1" & BinOut
                Else
                    BinOut = "0" & BinOut
                End If
                icount = icount + 1
            Loop Until 2 ^ icount > BinWork
            DecToBin = BinOut
        End Function

    End Class

End Namespace
