Partial Public Module General

    ' CalculerClefIban and GeneralControlerRib are joined from 012's General.vb.

    Public Function CalculerClefIban(ByVal pValeur As String) As String

        Dim intCompteur As Integer
        Dim intControle As Integer = 0
        Dim intlongueur As Integer
        Dim strBBAN As String
        Dim strCalcul As String
        Dim strChar As String

        strBBAN = "22" ' Clé de controle par defaut.

        intlongueur = Len(Trim(pValeur))

        Try

            ' Move the first four characters (country code and key) to the end, as the mod-97 IBAN
            ' check requires. A value shorter than four characters, or Nothing, throws here, and
            ' the default "22" is returned.
            pValeur = pValeur.Substring(4, pValeur.Length - 4) + pValeur.Substring(0, 4)
            strCalcul = ""
            For intCompteur = 1 To intlongueur
                strChar = Mid(pValeur, intCompteur, 1)

                If Not IsNumeric(strChar) Then
                    strCalcul = strCalcul & (Asc(strChar) - 55).ToString  ' 55 = 65 - 10 : Pour avoir A = 10
                Else
                    strCalcul = strCalcul & strChar
                End If

            Next intCompteur

            ' Bloc de 9 (Taille maximale admissible pour modulo au 97 avec Integer)
            While strCalcul.Length > 9
                intControle = CInt(strCalcul.Substring(0, 9)) Mod 97
                strCalcul = intControle & strCalcul.Substring(9)
            End While

            intControle = CInt(strCalcul.Substring(0)) Mod 97
            strBBAN = Format(98 - intControle, "00")
        Catch ex As Exception
            ' Erreur dans le calcul de la clé IBAN
        End Try
        CalculerClefIban = strBBAN

    End Function

    Public Function GeneralControlerRib(ByVal pValeur As String) As String

        ' Declaration des variables locales
        Dim intCompteur As Integer
        Dim intlen As Integer
        Dim intReste As Integer
        Dim strControleRib As String
        Dim strValeurCaractere As String
        Dim intValeurAsc As Integer

        Try
            ' Controle de la longueur du RIB
            pValeur = pValeur.ToUpper()
            intlen = Len(Trim(pValeur))
            ' A RIB is 5 bank + 5 branch + 11 account + 2 key = 23 characters. Any other trimmed
            ' length returns two spaces instead of a key.
            If intlen <> 23 Then
                Return Space(2)
            End If

            ' Traitement des caractéres Transfo A PARTIR PIVOT
            strControleRib = ""
            For intCompteur = 1 To intlen
                strValeurCaractere = Mid(pValeur, intCompteur, 1)
                If Not IsNumeric(strValeurCaractere) Then
                    'transfo A PARTIR PIVOT
                    intValeurAsc = Asc(strValeurCaractere)
                    Select Case intValeurAsc
                        Case 32 : strControleRib = strControleRib & "1" ' BLANC = 1
                        Case 65 To 73 : strControleRib = strControleRib & Chr(Asc(strValeurCaractere) - 16) ' A - I = 1 - 9
                        Case 74 To 82 : strControleRib = strControleRib & Chr(Asc(strValeurCaractere) - 25) ' J - R = 1 - 9
                        Case 83 To 90 : strControleRib = strControleRib & Chr(Asc(strValeurCaractere) - 33) ' S - Z = 2 - 9
                    End Select
                Else
                    strControleRib = strControleRib & strValeurCaractere
                End If
            Next

            ' Calcul du reste par bloc de 5
            intReste = 0
            For intCompteur = 1 To intlen Step 5
                If intlen - intCompteur + 1 < 5 Then
                    intReste = (intReste * (10 ^ (intlen - intCompteur + 1)) + Mid(strControleRib, intCompteur, 5)) Mod 97
                Else
                    intReste = (intReste * 100000 + Mid(strControleRib, intCompteur, 5)) Mod 97
                End If
            Next

            ' On retourne les valeurs
            GeneralControlerRib = Format(97 - intReste, "00")
        Catch ex As Exception
            GeneralControlerRib = ""
        End Try

    End Function

    ''' <summary>
    ''' The BIC of an IBAN from the SWIFT directory (SE_SWIFT_BICPlusIBAN, table BANQUE, whose
    ''' columns are kept encrypted): the bank of the IBAN's first ten national characters in its
    ''' country; "" when the directory doesn't know it.
    ''' </summary>
    Public Function GetBicFromIban(ByVal strIban As String) As String
        Try
            Dim strIbanPropre As String = TransformeCStr(strIban).Replace(" ", "").ToUpperInvariant()
            If strIbanPropre.Length < 14 Then Return ""
            Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT IbanBicCode FROM BANQUE WHERE UniqueIbanNationalId = @P1 AND IbanCountryCode = @P2", BaseDeDonnees.ListeBDD.SWIFT_BICPlusIBAN, False, Nothing, -1, Nothing,
                New List(Of System.Data.SqlClient.SqlParameter) From {New System.Data.SqlClient.SqlParameter("@P1", Crypter(strIbanPropre.Substring(4, 10))), New System.Data.SqlClient.SqlParameter("@P2", Crypter(strIbanPropre.Substring(0, 2)))})
            If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return ""
            Return DeCrypter(TransformeCStr(dt.Rows(0)("IbanBicCode")))
        Catch ex As Exception
            AddErreurSev2ToLog("GetBicFromIban > " & ex.Message)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' The SEPA creditor identifier (ICS) of a French national emitter number: FR, its check
    ''' digits (mod 97 over the number and FR00, the business code left out), ZZZ, the number. A
    ''' value that is already an ICS is given back as it is; "" for nothing.
    ''' </summary>
    Public Function NumeroNationalEmetteurToICS(ByVal objNumeroEmetteur As Object) As String
        Dim strNumero As String = TransformeCStr(objNumeroEmetteur).Replace(" ", "").ToUpperInvariant()
        If strNumero = "" Then Return ""
        If strNumero.Length > 7 AndAlso Char.IsLetter(strNumero(0)) AndAlso Char.IsLetter(strNumero(1)) Then Return strNumero
        Return "FR" & CalculerClefIban("FR00" & strNumero) & "ZZZ" & strNumero
    End Function

End Module
