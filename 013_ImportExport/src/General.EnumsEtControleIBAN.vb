' Declares the enumerations that select batch modes, import types and input file formats, plus a
' SEPA character-set pattern and helpers for IBAN and BIC data. isIBANCorrect validates an IBAN
' with the mod-97 check. GetCodePaysFromCodeBic encrypts the BIC with Crypter and looks it up in
' the SWIFT BIC+IBAN database. If no row matches, it falls back to GetCodePaysBanqueIntFromBIC,
' which queries the interbank directory database; both decrypt the stored country code before
' returning it.
Imports System.Text.RegularExpressions
Imports System.Data.SqlClient
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees

Partial Public Module General

    Public Enum enumTypeBatch

        None = 0
        ExportAutoACCDB = 1
        Import = 2
        Export = 3
    End Enum

    ''' <summary>
    ''' From 0 to 13 and at 16 to 17, each even value imports only the third parties and the next
    ''' odd value adds their transactions. Aucun uses -1 so it stays outside that range.
    ''' </summary>
    Public Enum enumTypeImport

        Aucun = -1
        Portefeuille__Clients = 0
        Portefeuille__Clients_et_Effets = 1

        Virements__Bénéficiaires = 2
        Virements__Bénéficiaires_et_Virements = 3
        Virements_Internationaux__Bénéficiaires = 4
        Virements_Internationaux__Bénéficiaires_et_Virements_Internationaux = 5
        Virements_SEPA__Bénéficiaires = 6
        Virements_SEPA__Bénéficiaires_et_Virements_SEPA = 7

        Prélèvements__Destinataires = 8
        Prélèvements__Destinataires_et_Prélèvements = 9
        Prélèvements_SEPA_B2C__Destinataires = 10
        Prélèvements_SEPA_B2C__Destinataires_et_Prélèvements_SEPA_B2C = 11
        Prélèvements_SEPA_B2B__Destinataires = 12
        Prélèvements_SEPA_B2B__Destinataires_et_Prélèvements_SEPA_B2B = 13

        Relevés__Ecritures_Comptables = 14

        Sociétés__Sociétés_et_comptes_émetteurs = 15

        SEPAmail__Destinataires = 16
        SEPAmail__Destinataires_Et_Demandes_De_Reglement = 17

    End Enum


    Public Class ExpressionsRegulieres
        ''' <summary>
        ''' The class is negated, so Regex.IsMatch returning True means the text holds at least one
        ''' character outside the allowed set.
        ''' </summary>
        Public Const ValidationCaracteresSEPA As String = "[^A-Za-z0-9+ /\.\-\r\n\)\(;_,@]" 'Description: Effectue une recherche de caractères indésirables d'après la norme SEPA 2006 (EPC # 130-05 Version 4.1) CHAPITRE 1.4 Character Set
        'Note: L’utilisation d’autres caractères que ceux indiqués doit être évitée. (RESTAURATION)
    End Class

    Function isIBANCorrect(ByVal bankAccount As String) As Boolean

        ' Any exception falls into the empty Catch, and the function then returns the Boolean
        ' default False. Examples are a string shorter than four characters failing Substring, or
        ' a symbol failing Integer.Parse.
        Try

            bankAccount = bankAccount.ToUpper

            If String.IsNullOrEmpty(bankAccount) Then Return False

            ' Only the first character is tested here; spaces are stripped afterwards.
            If Regex.IsMatch(bankAccount, "^[A-Z0-9]") Then
                bankAccount = bankAccount.Replace(" ", String.Empty)
                ' Moves the first four characters (country code and check digits) to the end, e.g.
                ' "FR76xxxx" becomes "xxxxFR76".
                Dim iban As String = bankAccount.Substring(4, bankAccount.Length - 4) & bankAccount.Substring(0, 4)

                'algo
                Dim a As Integer = &H37
                Dim sbIBAN As New System.Text.StringBuilder
                Dim foreignIBAN As String

                For Each c As Char In iban
                    Dim c2 As Integer

                    If Char.IsLetter(c) Then
                        ' &H37 is 55, so "A" (65) becomes 10 and "Z" becomes 35; each letter
                        ' therefore appends two digits.
                        c2 = Asc(c) - a
                    Else
                        c2 = Integer.Parse(c.ToString)
                    End If

                    sbIBAN.Append(c2)

                Next

                foreignIBAN = sbIBAN.ToString

                ' The remainder is reduced one digit at a time, so tot never exceeds 96*10+9 = 969
                ' and fits an Integer whatever the IBAN length. For digits "12", tot goes 1, then
                ' 12.
                Dim tot As Integer = Integer.Parse(foreignIBAN.Substring(0, 1))
                For z As Integer = 1 To foreignIBAN.Length - 1
                    Dim y As Integer = Integer.Parse(foreignIBAN.Substring(z, 1))

                    tot = tot * 10
                    tot = tot + y
                    tot = tot Mod 97
                Next

                ' A correct IBAN leaves remainder 1.
                Return tot = 1

            End If

            Return False

        Catch ex As Exception

        End Try

    End Function

    Public Function getBICFromQXBAN(ByVal strQXBAN As String) As String

        getBICFromQXBAN = CutString(strQXBAN, 4, 11)

    End Function

    Public Function GetCodePaysFromCodeBic(ByVal strBic As String) As String

        Dim strBicCrypte As String = Crypter(strBic)

        ' The columns hold encrypted values, so the encrypted BIC is compared. Either BIC column
        ' may match, and quotes are doubled for the SQL literal.
        Dim drCodeBic As DataRow = RecupererDonneesDataRow("SELECT IbanCountryCode FROM BANQUE WHERE IbanBicCode = '" & strBicCrypte.Replace("'", "''") & "' OR UniqueBicCode = '" & strBicCrypte.Replace("'", "''") & "'", ListeBDD.SWIFT_BICPlusIBAN, Nothing, True, -1, Nothing, Nothing)

        'S'il s'agit d'un code BIC ne provenant pas de la base SWIFT BIC + IBAN,
        If drCodeBic Is Nothing Then

            'On recherche le pays d'après la base de données des annuaires interbancaires
            GetCodePaysFromCodeBic = GetCodePaysBanqueIntFromBIC(strBic)

        Else
            GetCodePaysFromCodeBic = DeCrypter(CStr(drCodeBic("IbanCountryCode")))
        End If

    End Function

    Public Function GetCodePaysBanqueIntFromBIC(ByVal strBic As String) As String

        strBic = Crypter(strBic)

        Dim drCodeBic As DataRow = RecupererDonneesDataRow("SELECT BQE_CODEPAYS FROM BANQUE WHERE BQE_BIC = '" & strBic.Replace("'", "''") & "'", ListeBDD.BPBQUEINT, Nothing, True, -1, Nothing, Nothing)

        If drCodeBic Is Nothing Then
            ' Returns Nothing when no row matches, so GetCodePaysFromCodeBic can also return
            ' Nothing.
            GetCodePaysBanqueIntFromBIC = Nothing
            Exit Function
        End If

        GetCodePaysBanqueIntFromBIC = DeCrypter(CStr(drCodeBic("BQE_CODEPAYS")))

    End Function

    ''' <summary>
    ''' Members are implicitly numbered 0 to 5 in declaration order, so reordering them changes
    ''' their values.
    ''' </summary>
    Public Enum FormatDeFichierEnEntree


        CFONB_160_Virements_Ordinaires

        CFONB_160_Virements_Tresorerie

        CFONB_320_VirementEuropéens

        SEPA_SCTv4

        SEPA_SCTv3

        CFONB_160_Prelevements

    End Enum

    Public Enum GestionSecuriteConfigXMLAction
        VerifierValiditeeDuHash
        SupprimerLeHashEtRemplacer
    End Enum

    ''' <summary>
    ''' Numbering starts at 1, so an unset value of 0 matches neither member.
    ''' </summary>
    Public Enum enumTypeDateExportReleveCFONB
        DateOperation = 1
        DateValeur = 2
    End Enum

End Module
