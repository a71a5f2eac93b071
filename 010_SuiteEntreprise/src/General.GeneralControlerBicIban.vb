Imports DevExpress.XtraEditors
Imports System.Text.RegularExpressions
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees

Partial Module General

#Region "Declaration de variables"

#End Region


#Region "BIC IBAN"

    ''' <summary>
    ''' Sets the error on lblIban; an empty string clears it. Both strings must be non-null and the
    ''' IBAN at least 2 characters long, or Length and Substring throw. A BIC ending in "XXX" is
    ''' checked in its 8-character form, e.g. "ABCDFRPPXXX" becomes "ABCDFRPP".
    ''' </summary>
    Public Sub GeneralControlerBicIban(ByRef lblIban As LabelControl, ByVal strCodeBic As String, ByVal strIban As String, ByRef ErrorPro As ErrorProvider)

        'Remplacer 4 derniers caractère par 'XXX' si les 8 premiers caractères correspondent bien à l'IBAN
        If strCodeBic.Length = 11 AndAlso strCodeBic.Substring(8, 3).ToUpper = "XXX" Then strCodeBic = strCodeBic.Substring(0, 8)

        Dim strCodePays As String
        Dim intTaille As Integer

        'Récupération du pays
        strCodePays = strIban.Substring(0, 2)
        If strCodePays = "" Then
            ErrorPro.SetError(lblIban, "")
            Exit Sub
        End If


        ' A BIC shorter than 4 characters, including an empty one, clears the error instead of
        ' being reported.
        If strCodeBic.Length < 4 Then
            ErrorPro.SetError(lblIban, "")
            Exit Sub
        End If

        Dim strQuery As String = ""

        Dim objTableTailleCodeBanque As New DataTable
        objTableTailleCodeBanque = Nothing
        'Récupération de la longueur du code IBAN pour déterminer la position du code de la banque dans l'IBAN
        strQuery = "SELECT TAILLE, BankIdentifierPosition FROM TAILLE_CODE_BANQUE WHERE CODE_PAYS = '" & EchapperValeurSql(strCodePays) & "';"
        objTableTailleCodeBanque = RecupererDonneesBase(strQuery, ListeBDD.SWIFT_BICPlusIBAN)
        If Not objTableTailleCodeBanque Is Nothing AndAlso Not objTableTailleCodeBanque.Rows.Count = 0 Then
            ' The IBAN must hold at least TAILLE + 4 characters: two for the country code, two for
            ' the check digits, then the bank code. For example, TAILLE 5 needs at least 9
            ' characters.
            If strIban.Length < DirectCast(objTableTailleCodeBanque.Rows(0)("TAILLE"), Integer) + 4 Then
                ErrorPro.SetError(lblIban, "")
                Exit Sub
            End If
            intTaille = 0
            intTaille = CInt(objTableTailleCodeBanque.Rows(0)("BankIdentifierPosition"))
        Else
            ErrorPro.SetError(lblIban, "")
            Exit Sub
        End If




        'Récupération du code de la banque dans l'IBAN
        Dim strCodeBankAvantC As String
        ' BankIdentifierPosition is 1-based, hence the - 1. For example, position 5 and TAILLE 5
        ' give Substring(4, 5), which is characters 5 to 9, the five characters after the country
        ' code and check digits.
        strCodeBankAvantC = strIban.Substring(intTaille - 1, objTableTailleCodeBanque.Rows(0)("TAILLE"))
        ' A TAILLE of 0 gives an empty code, which is treated as nothing to check.
        If strCodeBankAvantC = "" Then
            ErrorPro.SetError(lblIban, "")
            Exit Sub
        End If


        'Récupérer les codes BIC de la banque avec cet IBAN

        'Vérification code banque de l'iban different du code banque du code BIC
        'Récupération du codes banques de la banque avec cet IBAN
        strQuery = "SELECT ParentBankCode FROM BANQUE WHERE IbanCountryCode = '" & _
        EchapperValeurSql(TurboDLL.General.Crypter(strCodePays)) & "' AND UniqueIbanNationalId = '" & _
        EchapperValeurSql(TurboDLL.General.Crypter(strCodeBankAvantC)) & "';"

        Dim objTableCodeBanqueAvantC As New DataTable
        objTableCodeBanqueAvantC = RecupererDonneesBase(strQuery, ListeBDD.SWIFT_BICPlusIBAN)
        ' The IBAN's bank code must exist in the reference before the BIC is looked at.
        If objTableCodeBanqueAvantC Is Nothing OrElse objTableCodeBanqueAvantC.Rows.Count = 0 Then
            ErrorPro.SetError(lblIban, "L'IBAN n'est pas cohérent avec le code BIC saisi (IBAN introuvable dans le référentiel).")
            Exit Sub
        End If

        'Récupération des codes banques avec le code bic saisie
        Dim objTableCodeBanqueAvantCBIC As New DataTable
        strQuery = "SELECT DISTINCT ParentBankCode FROM BANQUE WHERE UniqueBicCode = '" & EchapperValeurSql(TurboDLL.General.Crypter(strCodeBic)) & "';"

        objTableCodeBanqueAvantCBIC = RecupererDonneesBase(strQuery, ListeBDD.SWIFT_BICPlusIBAN)

        If objTableCodeBanqueAvantCBIC Is Nothing OrElse objTableCodeBanqueAvantCBIC.Rows.Count = 0 Then

            ' Falls back to IbanBicCode when the BIC is not a UniqueBicCode. When both lookups
            ' fail, the next query only serves to name the BIC the IBAN is registered with.
            strQuery = "SELECT ParentBankCode FROM BANQUE WHERE " &
            "IbanBicCode = '" & EchapperValeurSql(TurboDLL.General.Crypter(strCodeBic)) & "';"
            objTableCodeBanqueAvantCBIC = RecupererDonneesBase(strQuery, ListeBDD.SWIFT_BICPlusIBAN)

            If objTableCodeBanqueAvantCBIC Is Nothing OrElse objTableCodeBanqueAvantCBIC.Rows.Count = 0 Then
                strQuery = "SELECT IbanBicCode FROM BANQUE WHERE IbanCountryCode = '" &
                        EchapperValeurSql(TurboDLL.General.Crypter(strCodePays)) & "' AND UniqueIbanNationalId = '" &
                        EchapperValeurSql(TurboDLL.General.Crypter(strCodeBankAvantC)) & "';"
                Dim objTableCodeBanqueBICCorrespondantIban As DataTable
                objTableCodeBanqueBICCorrespondantIban = RecupererDonneesBase(strQuery, ListeBDD.SWIFT_BICPlusIBAN)
                If objTableCodeBanqueBICCorrespondantIban Is Nothing OrElse objTableCodeBanqueBICCorrespondantIban.Rows.Count = 0 Then
                    ErrorPro.SetError(lblIban, "L'IBAN n'est pas cohérent avec le code BIC saisi.")
                    Exit Sub
                Else
                    ' Only the first row is shown when several banks share this national id.
                    ErrorPro.SetError(lblIban, "L'IBAN n'est pas cohérent avec le code BIC saisi.(BIC associé : " & DeCrypter(objTableCodeBanqueBICCorrespondantIban.Rows(0)(0)) & ")")
                    Exit Sub
                End If
            End If

        End If


        'Vérification de la cohérence avec le code ISO pays et le code bic (position 5 à 6 du code BIC)
        'Vérifier si le 5-6 caractère du BIC correspond au code iso pays
        'INUTILE en SWIFT -> déjà Vérifier avec la banque parente

        'Vérifier si les codes de la banque sont les mêmes

        Dim blnTrouve As Boolean = False
        Dim objRowAvantCBIC As DataRow

        If objTableCodeBanqueAvantCBIC.Rows.Count >= 1 Then
            ' A match with any parent bank of the BIC is enough. Duplicate rows from the
            ' IbanBicCode fallback do not change the result.
            For Each objRowAvantCBIC In objTableCodeBanqueAvantCBIC.Rows
                If objTableCodeBanqueAvantC.Rows(0)("ParentBankCode").ToString = objRowAvantCBIC("ParentBankCode").ToString Then
                    blnTrouve = True
                    Exit For
                End If
            Next
        End If

        If blnTrouve = False Then

            Dim objTableCodeBanqueIbanUnique As DataTable
            strQuery = "SELECT IbanBicCode FROM BANQUE WHERE IbanCountryCode = '" &
                       EchapperValeurSql(TurboDLL.General.Crypter(strCodePays)) & "' AND UniqueIbanNationalId = '" &
                       EchapperValeurSql(TurboDLL.General.Crypter(strCodeBankAvantC)) & "';"
            objTableCodeBanqueIbanUnique = RecupererDonneesBase(strQuery, ListeBDD.SWIFT_BICPlusIBAN)

            If objTableCodeBanqueIbanUnique Is Nothing OrElse objTableCodeBanqueIbanUnique.Rows.Count = 0 Then
                ErrorPro.SetError(lblIban, "L'IBAN n'est pas cohérent avec le code BIC saisi.")
                Exit Sub
            Else
                ' Both sides are compared in encrypted form here. The stored value is trimmed, but
                ' the Crypter output is not.
                If objTableCodeBanqueIbanUnique.Rows(0)(0).ToString.Trim <> TurboDLL.General.Crypter(strCodeBic) Then
                    ErrorPro.SetError(lblIban, "L'IBAN n'est pas cohérent avec le code BIC saisi.(BIC associé : " & DeCrypter(objTableCodeBanqueIbanUnique.Rows(0)(0)) & ")")
                    Exit Sub
                Else
                    ErrorPro.SetError(lblIban, "")
                End If
            End If

        Else
            ' Clears the error when a parent bank matched.
            ErrorPro.SetError(lblIban, "")
        End If

    End Sub

    ''' <summary>
    ''' Returns Nothing when there is nothing to report, otherwise the message to display. strIBAN
    ''' must not be Nothing. A Nothing BIC is compared with "NOTPROVIDED" before the null check; VB
    ''' string "=" treats Nothing as "", so this does not throw.
    ''' </summary>
    Public Function GeneralControlerBicIban(ByVal strIBAN As String, ByVal strBic As String, Optional ByVal blnSiIbanInconnuPasProbleme As Boolean = False) As String

        'Pas d'alerte si champs vide
        If strIBAN.Length <= 4 OrElse strBic = "NOTPROVIDED" Then
            Return Nothing
        End If

        'Remplacer 4 derniers caractère par 'XXX' si les 8 premiers caractères correspondent bien à l'IBAN
        If Not strBic Is Nothing Then
            If strBic.Length = 11 AndAlso strBic.Substring(8, 3).ToUpper = "XXX" Then strBic = strBic.Substring(0, 8)
        Else
            Return Nothing
        End If

        Dim strCodePays As String
        Dim intTaille As Integer

        'Récupération du pays
        strCodePays = strIBAN.Substring(0, 2)
        If strCodePays = "" Then
            Return Nothing
        End If

        If strBic.Length < 4 Then
            Return Nothing
        End If

        Dim strQuery As String = ""

        Dim objTableTailleCodeBanque As New DataTable
        objTableTailleCodeBanque = Nothing
        'Récupération de la longueur du code IBAN pour déterminer la position du code de la banque dans l'IBAN
        strQuery = "SELECT TAILLE, BankIdentifierPosition FROM TAILLE_CODE_BANQUE WHERE CODE_PAYS = '" & EchapperValeurSql(strCodePays) & "';"
        objTableTailleCodeBanque = RecupererDonneesBase(strQuery, ListeBDD.SWIFT_BICPlusIBAN)
        If objTableTailleCodeBanque Is Nothing OrElse objTableTailleCodeBanque.Rows.Count = 0 Then
            Return Nothing
        Else
            If strIBAN.Length < DirectCast(objTableTailleCodeBanque.Rows(0)("TAILLE"), Integer) + 4 Then
                Return Nothing
            End If
            intTaille = 0
            intTaille = CInt(objTableTailleCodeBanque.Rows(0)("BankIdentifierPosition"))
        End If

        'Récupération du code de la banque dans l'IBAN
        Dim strCodeBankAvantC As String
        strCodeBankAvantC = strIBAN.Substring(intTaille - 1, objTableTailleCodeBanque.Rows(0)("TAILLE"))
        If strCodeBankAvantC = "" Then
            Return Nothing
        End If


        'Récupérer les codes BIC de la banque avec cet IBAN

        'Vérification code banque de l'iban different du code banque du code BIC
        'Récupération du codes banques de la banque avec cet IBAN
        strQuery = "SELECT ParentBankCode FROM BANQUE WHERE IbanCountryCode = '" & _
            EchapperValeurSql(TurboDLL.General.Crypter(strCodePays)) & "' AND UniqueIbanNationalId = '" & _
            EchapperValeurSql(TurboDLL.General.Crypter(strCodeBankAvantC)) & "';"

        Dim objTableCodeBanqueAvantC As New DataTable
        objTableCodeBanqueAvantC = RecupererDonneesBase(strQuery, ListeBDD.SWIFT_BICPlusIBAN)
        If objTableCodeBanqueAvantC Is Nothing OrElse objTableCodeBanqueAvantC.Rows.Count = 0 Then
            ' With blnSiIbanInconnuPasProbleme set, a bank code missing from the reference is not
            ' reported. Every other mismatch still returns a message.
            If blnSiIbanInconnuPasProbleme Then Return Nothing
            Return "Le code BIC est incohérent avec l'IBAN saisi (IBAN introuvable dans le référentiel)."
        End If

        'Récupération des codes banques avec le code bic saisie
        Dim objTableCodeBanqueAvantCBIC As New DataTable
        strQuery = "SELECT ParentBankCode FROM BANQUE WHERE UniqueBicCode = '" & EchapperValeurSql(TurboDLL.General.Crypter(strBic)) & "';"

        objTableCodeBanqueAvantCBIC = RecupererDonneesBase(strQuery, ListeBDD.SWIFT_BICPlusIBAN)

        If objTableCodeBanqueAvantCBIC Is Nothing OrElse objTableCodeBanqueAvantCBIC.Rows.Count = 0 Then

            strQuery = "SELECT ParentBankCode FROM BANQUE WHERE " &
                "IbanBicCode = '" & EchapperValeurSql(TurboDLL.General.Crypter(strBic)) & "';"
            objTableCodeBanqueAvantCBIC = RecupererDonneesBase(strQuery, ListeBDD.SWIFT_BICPlusIBAN)

            If objTableCodeBanqueAvantCBIC Is Nothing OrElse objTableCodeBanqueAvantCBIC.Rows.Count = 0 Then
                strQuery = "SELECT IbanBicCode FROM BANQUE WHERE IbanCountryCode = '" & _
                        EchapperValeurSql(TurboDLL.General.Crypter(strCodePays)) & "' AND UniqueIbanNationalId = '" & _
                        EchapperValeurSql(TurboDLL.General.Crypter(strCodeBankAvantC)) & "';"
                Dim objTableCodeBanqueBICCorrespondantIban As DataTable
                objTableCodeBanqueBICCorrespondantIban = RecupererDonneesBase(strQuery, ListeBDD.SWIFT_BICPlusIBAN)
                If objTableCodeBanqueBICCorrespondantIban Is Nothing OrElse objTableCodeBanqueBICCorrespondantIban.Rows.Count = 0 Then
                    Return "Le code BIC est incohérent avec l'IBAN saisi."
                Else
                    Return "Le code BIC est incohérent avec l'IBAN saisi.(BIC associé : " & DeCrypter(objTableCodeBanqueBICCorrespondantIban.Rows(0)(0)) & ")"
                End If
            End If
        End If

        'Vérification de la cohérence avec le code ISO pays et le code bic (position 5 à 6 du code BIC)
        'Vérifier si le 5-6 caractère du BIC correspond au code iso pays
        'INUTILE en SWIFT -> déjà Vérifier avec la banque parente

        'Vérifier si les codes de la banque sont les mêmes

        strQuery = "SELECT IbanBicCode, UniqueBicCode, ParentBankCode FROM BANQUE WHERE IbanCountryCode = '" &
            EchapperValeurSql(TurboDLL.General.Crypter(strCodePays)) & "' AND UniqueIbanNationalId = '" &
            EchapperValeurSql(TurboDLL.General.Crypter(strCodeBankAvantC)) & "';"
        Dim objTableCodeBanqueIbanUnique As DataTable
        objTableCodeBanqueIbanUnique = RecupererDonneesBase(strQuery, ListeBDD.SWIFT_BICPlusIBAN)

        If objTableCodeBanqueIbanUnique Is Nothing OrElse objTableCodeBanqueIbanUnique.Rows.Count = 0 Then
            Return "Le code BIC est incohérent avec l'IBAN saisi."
        Else
            'Un groupe bancaire peut utiliser un code BIC unique pour plusieurs filiales :
            'on se base sur les contrôles SWIFT pour vérifier la cohérence globale de l'IBAN
            If TurboDLL.General.TransformeCStr(objTableCodeBanqueIbanUnique.Rows(0)("ParentBankCode"), False, True) <> TurboDLL.General.TransformeCStr(objTableCodeBanqueAvantCBIC.Rows(0)("ParentBankCode"), False, True) Then
                'Sauf si un autre code bic est associé à cet iban, auquel cas le périmetre est le code bic de la tenant de la ligne
                If Not TurboDLL.General.IsEmpty(objTableCodeBanqueIbanUnique.Rows(0)(1), True) Then
                    If TurboDLL.General.DeCrypter(objTableCodeBanqueIbanUnique.Rows(0)(1)).Trim = strBic Then
                        Return Nothing
                    Else
                        If Not TurboDLL.General.IsEmpty(objTableCodeBanqueIbanUnique.Rows(0)(0), True) Then
                            If TurboDLL.General.DeCrypter(objTableCodeBanqueIbanUnique.Rows(0)(0)).Trim = strBic Then
                                Return Nothing
                            End If
                        End If
                    End If
                End If
                Return "Le code BIC est incohérent avec l'IBAN saisi.(BIC associé : " & DeCrypter(objTableCodeBanqueIbanUnique.Rows(0)(0)) & ")"
            End If


        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' This overload writes back to txtCodeBic.Text when the BIC ends in "XXX", so the user sees
    ''' the 8-character form. Only the first row of each lookup is compared. On a parent bank
    ''' mismatch the error is always set, with the IBAN's registered BIC in the message.
    ''' </summary>
    Public Sub GeneralControlerBicIban(ByVal strIBAN As String, ByVal txtCodeBic As ControlUtil.TextboxAlphaNum, ByRef ErrorPro As ErrorProvider)

        'Pas d'alerte si champs vide
        If strIBAN.Length <= 4 Then
            ErrorPro.SetError(txtCodeBic, "")
            Exit Sub
        End If

        'Remplacer 4 derniers caractère par 'XXX' si les 8 premiers caractères correspondent bien à l'IBAN
        If txtCodeBic.Text.Length = 11 AndAlso txtCodeBic.Text.Substring(8, 3).ToUpper = "XXX" Then txtCodeBic.Text = txtCodeBic.Text.Substring(0, 8)

        Dim strCodePays As String
        Dim intTaille As Integer

        'Récupération du pays
        strCodePays = strIBAN.Substring(0, 2)
        If strCodePays = "" Then
            ErrorPro.SetError(txtCodeBic, "")
            Exit Sub
        End If


        If txtCodeBic.Text.Length < 4 Then
            ErrorPro.SetError(txtCodeBic, "")
            Exit Sub
        End If

        Dim strQuery As String = ""

        Dim objTableTailleCodeBanque As New DataTable
        objTableTailleCodeBanque = Nothing
        'Récupération de la longueur du code IBAN pour déterminer la position du code de la banque dans l'IBAN
        strQuery = "SELECT TAILLE, BankIdentifierPosition FROM TAILLE_CODE_BANQUE WHERE CODE_PAYS = '" & EchapperValeurSql(strCodePays) & "';"
        objTableTailleCodeBanque = RecupererDonneesBase(strQuery, ListeBDD.SWIFT_BICPlusIBAN)
        If objTableTailleCodeBanque Is Nothing OrElse objTableTailleCodeBanque.Rows.Count = 0 Then
            ErrorPro.SetError(txtCodeBic, "")
            Exit Sub
        Else
            If strIBAN.Length < DirectCast(objTableTailleCodeBanque.Rows(0)("TAILLE"), Integer) + 4 Then
                ErrorPro.SetError(txtCodeBic, "")
                Exit Sub
            End If
            intTaille = 0
            intTaille = CInt(objTableTailleCodeBanque.Rows(0)("BankIdentifierPosition"))
        End If

        'Récupération du code de la banque dans l'IBAN
        Dim strCodeBankAvantC As String
        strCodeBankAvantC = strIBAN.Substring(intTaille - 1, objTableTailleCodeBanque.Rows(0)("TAILLE"))
        If strCodeBankAvantC = "" Then
            ErrorPro.SetError(txtCodeBic, "")
            Exit Sub
        End If


        'Récupérer les codes BIC de la banque avec cet IBAN

        'Vérification code banque de l'iban different du code banque du code BIC
        'Récupération du codes banques de la banque avec cet IBAN
        strQuery = "SELECT ParentBankCode FROM BANQUE WHERE IbanCountryCode = '" & _
            EchapperValeurSql(TurboDLL.General.Crypter(strCodePays)) & "' AND UniqueIbanNationalId = '" & _
            EchapperValeurSql(TurboDLL.General.Crypter(strCodeBankAvantC)) & "';"

        Dim objTableCodeBanqueAvantC As New DataTable
        objTableCodeBanqueAvantC = RecupererDonneesBase(strQuery, ListeBDD.SWIFT_BICPlusIBAN)
        If objTableCodeBanqueAvantC Is Nothing OrElse objTableCodeBanqueAvantC.Rows.Count = 0 Then
            ErrorPro.SetError(txtCodeBic, "Le code BIC est incohérent avec l'IBAN saisi (IBAN introuvable dans le référentiel).")
            Exit Sub
        End If

        'Récupération des codes banques avec le code bic saisie
        Dim objTableCodeBanqueAvantCBIC As New DataTable
        strQuery = "SELECT ParentBankCode FROM BANQUE WHERE UniqueBicCode = '" & EchapperValeurSql(TurboDLL.General.Crypter(txtCodeBic.Text)) & "';"

        objTableCodeBanqueAvantCBIC = RecupererDonneesBase(strQuery, ListeBDD.SWIFT_BICPlusIBAN)

        If objTableCodeBanqueAvantCBIC Is Nothing OrElse objTableCodeBanqueAvantCBIC.Rows.Count = 0 Then

            strQuery = "SELECT ParentBankCode FROM BANQUE WHERE " &
                "IbanBicCode = '" & EchapperValeurSql(TurboDLL.General.Crypter(txtCodeBic.Text)) & "';"
            objTableCodeBanqueAvantCBIC = RecupererDonneesBase(strQuery, ListeBDD.SWIFT_BICPlusIBAN)

            If objTableCodeBanqueAvantCBIC Is Nothing OrElse objTableCodeBanqueAvantCBIC.Rows.Count = 0 Then
                strQuery = "SELECT IbanBicCode FROM BANQUE WHERE IbanCountryCode = '" & _
                    EchapperValeurSql(TurboDLL.General.Crypter(strCodePays)) & "' AND UniqueIbanNationalId = '" & _
                    EchapperValeurSql(TurboDLL.General.Crypter(strCodeBankAvantC)) & "';"
                Dim objTableCodeBanqueBICCorrespondantIban As DataTable
                objTableCodeBanqueBICCorrespondantIban = RecupererDonneesBase(strQuery, ListeBDD.SWIFT_BICPlusIBAN)
                If objTableCodeBanqueBICCorrespondantIban Is Nothing OrElse objTableCodeBanqueBICCorrespondantIban.Rows.Count = 0 Then
                    ErrorPro.SetError(txtCodeBic, "Le code BIC est incohérent avec l'IBAN saisi.")
                    Exit Sub
                Else
                    ErrorPro.SetError(txtCodeBic, "Le code BIC est incohérent avec l'IBAN saisi.(BIC associé : " & DeCrypter(objTableCodeBanqueBICCorrespondantIban.Rows(0)(0)) & ")")
                    Exit Sub
                End If
            End If
        End If

        'Vérification de la cohérence avec le code ISO pays et le code bic (position 5 à 6 du code BIC)
        'Vérifier si le 5-6 caractère du BIC correspond au code iso pays
        'INUTILE en SWIFT -> déjà Vérifier avec la banque parente

        'Vérifier si les codes de la banque sont les mêmes

        If objTableCodeBanqueAvantC.Rows(0)("ParentBankCode").ToString = objTableCodeBanqueAvantCBIC.Rows(0)("ParentBankCode").ToString Then

            ErrorPro.SetError(txtCodeBic, "")

        Else

            Dim objTableCodeBanqueIbanUnique As DataTable
            strQuery = "SELECT IbanBicCode FROM BANQUE WHERE IbanCountryCode = '" &
                       EchapperValeurSql(TurboDLL.General.Crypter(strCodePays)) & "' AND UniqueIbanNationalId = '" &
                       EchapperValeurSql(TurboDLL.General.Crypter(strCodeBankAvantC)) & "';"
            objTableCodeBanqueIbanUnique = RecupererDonneesBase(strQuery, ListeBDD.SWIFT_BICPlusIBAN)

            If objTableCodeBanqueIbanUnique Is Nothing OrElse objTableCodeBanqueIbanUnique.Rows.Count = 0 Then
                ErrorPro.SetError(txtCodeBic, "Le code BIC est incohérent avec l'IBAN saisi.")
                Exit Sub
            Else
                ErrorPro.SetError(txtCodeBic, "Le code BIC est incohérent avec l'IBAN saisi.(BIC associé : " & TurboDLL.General.DeCrypter(objTableCodeBanqueIbanUnique.Rows(0)(0)) & ")")
                Exit Sub
            End If

        End If


    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a SQL string literal, e.g. "l'agence"
    ''' becomes "l''agence". Nothing is returned as Nothing, which concatenates as an empty string.
    ''' </summary>
    Private Function EchapperValeurSql(ByVal strValeur As String) As String
        If strValeur Is Nothing Then Return Nothing
        Return strValeur.Replace("'", "''")
    End Function

#End Region


#Region "INTERNET"

    ''' <summary>
    ''' Every non-digit is removed first, so "01 23 45 67 89" and "01.23.45.67.89" both pass. The
    ''' result must be exactly 10 digits: a 0, then 1 to 6, 8 or 9, then eight digits. "+33 1 23 45
    ''' 67 89" becomes "33123456789" and fails. Nothing makes Regex throw, which the catch turns
    ''' into False.
    ''' </summary>
    Public Function GeneralControlerNumTelephone(ByVal strNumTelephone As String) As Boolean
        Try
            strNumTelephone = Regex.Replace(strNumTelephone, "[^\d]", "")
            Return Regex.IsMatch(strNumTelephone,
                "^0[1-689][0-9]{8}$")
        Catch ex As Exception
        End Try
        Return False
    End Function

    Public Function GeneralControlerEMail(ByVal strEMail As String) As Boolean
        Try
            If strEMail <> "" Then Return Regex.IsMatch(strEMail,
                "^[a-zA-Z0-9._-]+@[a-zA-Z0-9._-]{2,}\.[a-zA-Z]{2,4}$")
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function

    Public Function GeneralControlerAdresseWeb(ByVal strAdresse As String) As Boolean
        Try
            If strAdresse <> "" Then Return Regex.IsMatch(strAdresse,
                "^http[s]{0,1}://[-_A-Za-z0-9.%]{1,}\.[a-zA-Z]{2,6}([^a-zA-Z0-9.]{1}.*){0,}$")
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function

#End Region


#Region "Contrôler Bank Account Number"

    ''' <summary>
    ''' Fonction gérant l'affichage et le preremplissage des champs IBAN/BBAN
    ''' </summary>
    ''' <param name="group">Le group de controle dans lequel s'effectue l'affichage</param>
    ''' <param name="strIbanBbanDepart">Le code à prerempli dans les champs</param>
    ''' <param name="intTypeDepart">Le type de la valeur de départ. (Eunumération GRP_BBAN)</param>
    ''' <param name="intTypeFin">Le type de l'affichage final voulu. (Eunumération GRP_BBAN)</param>
    ''' <param name="strIsoPays">Code ISO du pays concernant le pays en cours</param>
    ''' <remarks>Récalcule automatique du suffixe en fonction du pays et du type de départ/fin</remarks>
    Public Sub GeneralTransformerIbanBban(ByRef group As Control, ByVal strIbanBbanDepart As String, ByVal intTypeDepart As Integer,
                                          ByVal intTypeFin As Integer, ByVal strIsoPays As String, Optional ByVal strSuffixe As String = "")
        GeneralFormaterChampsIbanBban(group, strIsoPays, strSuffixe)
        GeneralMontrerChampsIbanBban(group, strIsoPays, intTypeFin, strSuffixe)
        ' With strIsoPays Nothing, the fields are still formatted and shown but nothing is
        ' prefilled.
        If strIsoPays IsNot Nothing Then
            If (intTypeFin = SuiteEntreprise.GeneralTiers.GRP_BBAN.Iban And intTypeDepart = SuiteEntreprise.GeneralTiers.GRP_BBAN.Bban) OrElse (intTypeFin = SuiteEntreprise.GeneralTiers.GRP_BBAN.Mixte And intTypeDepart = SuiteEntreprise.GeneralTiers.GRP_BBAN.Bban) Then
                'Iban->Bban : Enlever les quatre premiers caractères
                If strIbanBbanDepart.Length >= 4 Then
                    ' Keeps the full input so that a later conversion to Bban can put its first
                    ' four characters back. The field is module-wide, so any group calling this
                    ' overwrites it.
                    _strIBANBackup = strIbanBbanDepart
                    GeneralPreremplirChampsIbanBban(group, strIbanBbanDepart.Substring(4), intTypeFin, strIsoPays, strSuffixe)
                Else
                    GeneralPreremplirChampsIbanBban(group, strIbanBbanDepart, intTypeFin, strIsoPays, strSuffixe)
                End If
            ElseIf (intTypeFin = SuiteEntreprise.GeneralTiers.GRP_BBAN.Iban And intTypeDepart = SuiteEntreprise.GeneralTiers.GRP_BBAN.Iban) OrElse (intTypeFin = SuiteEntreprise.GeneralTiers.GRP_BBAN.Mixte And intTypeDepart = SuiteEntreprise.GeneralTiers.GRP_BBAN.Mixte) Then
                'Iban->Iban : Pas de changement
                GeneralPreremplirChampsIbanBban(group, strIbanBbanDepart, intTypeFin, strIsoPays, strSuffixe)
            ElseIf (intTypeFin = SuiteEntreprise.GeneralTiers.GRP_BBAN.Iban And intTypeDepart = SuiteEntreprise.GeneralTiers.GRP_BBAN.Mixte) OrElse (intTypeFin = SuiteEntreprise.GeneralTiers.GRP_BBAN.Mixte And intTypeDepart = SuiteEntreprise.GeneralTiers.GRP_BBAN.Iban) Then
                'Mixte->Iban : Pas de changement
                GeneralPreremplirChampsIbanBban(group, strIbanBbanDepart, intTypeFin, strIsoPays, strSuffixe)
            ElseIf (intTypeFin = SuiteEntreprise.GeneralTiers.GRP_BBAN.Bban And intTypeDepart = SuiteEntreprise.GeneralTiers.GRP_BBAN.Iban) OrElse (intTypeFin = SuiteEntreprise.GeneralTiers.GRP_BBAN.Bban And intTypeDepart = SuiteEntreprise.GeneralTiers.GRP_BBAN.Mixte) Then
                'Rajouter les quatre premiers caractères de l'IBAN sauvegardé
                If _strIBANBackup.Length > 4 Then
                    ' Restores the saved country code and check digits, e.g. backup "FR76..." and
                    ' value "30001..." give "FR7630001...".
                    GeneralPreremplirChampsIbanBban(group, Left(_strIBANBackup, 4) + strIbanBbanDepart, intTypeFin, strIsoPays, strSuffixe)
                Else
                    ' Without a usable backup, the country code plus two spaces stand in for the
                    ' check digits, e.g. "FR  30001...".
                    GeneralPreremplirChampsIbanBban(group, strIsoPays & "  " & strIbanBbanDepart, intTypeFin, strIsoPays, strSuffixe)
                End If
            Else
                'Bban->Iban : Différent
                'On laisse vide car on ne sait pas quel bic associé récupéré
                'Si déja saisi, concatener
                If strIbanBbanDepart.Length >= 4 Then
                    ' Reached by every other combination of types. The first four characters are
                    ' replaced by the country code and two spaces. Input shorter than 4 characters
                    ' is dropped, leaving only "FR  ".
                    GeneralPreremplirChampsIbanBban(group, strIsoPays & "  " & strIbanBbanDepart.Substring(4), intTypeFin, strIsoPays, strSuffixe)
                Else
                    GeneralPreremplirChampsIbanBban(group, strIsoPays & "  ", intTypeFin, strIsoPays, strSuffixe)
                End If

            End If
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Each call replaces the module-wide table with a fresh read of every COMPTEB_FORMAT row.
    ''' </summary>
    Public Sub GeneralRecupTableFormatBBan()
        Dim sqlQuery As String = ""
        sqlQuery = "SELECT * FROM COMPTEB_FORMAT;"

        objTableCOMPTEB_FORMAT = RecupererDonneesBase(sqlQuery, ListeBDD.BPEURO)

    End Sub

    ''' <summary>
    ''' Splits the string into 5 bank, 5 branch and 11 account characters, followed by the key. For
    ''' example, "30001007941234567890185" gives "30001 00794 12345678901 85". Exactly 21 characters
    ''' leaves an empty key after the last space.
    ''' </summary>
    Public Function GeneralFormaterRIB(ByVal strRIB As String) As String

        Dim strRIBFormate As String = ""
        Dim strRIBOrigine As String = strRIB

        Try
            Dim banque As String = strRIB.Substring(0, 5)
            strRIB = strRIB.Remove(0, 5)
            Dim guichet As String = strRIB.Substring(0, 5)
            strRIB = strRIB.Remove(0, 5)
            Dim compte As String = strRIB.Substring(0, 11)
            strRIB = strRIB.Remove(0, 11)
            Dim cle As String = strRIB

            strRIBFormate = banque & " " & guichet & " " & compte & " " & cle

        Catch

            strRIBFormate = strRIBOrigine

        End Try

        Return strRIBFormate

    End Function

End Module
