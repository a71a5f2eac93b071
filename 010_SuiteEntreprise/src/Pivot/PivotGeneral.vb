' Looks up bank and BIC reference data for SEPA and French RIB handling. It computes IBAN and RIB
' check digits, finds a country's bank-code length, maps a bank code to its BIC, tests whether
' that BIC is listed for a SEPA scheme, and recognises the format of an incoming payment file.
' Each lookup runs either as a direct query or, when gblnModeSansAcces is set, against three
' module-level DataViews that InitialisationBase loads once and re-sorts to the columns of each
' search. IsSeppable chains GetTailleCodeBanque, SEPARecupererIBAN_BIC_CODE and IsCodeBicSepable,
' passing codes through Crypter and DeCrypter because the bank and BIC tables are matched in the
' Crypter form. gblnAllBanque decides whether the in-memory bank table covers every country from
' GetSQLListeCodePaysUtile or only FR.
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules

Namespace Pivot
Public Module PivotGeneral

#Region "Enumération"

    ''' <summary>
    ''' Input formats for payment files. GetFileType returns the two SEPA members and the two CFONB
    ''' 160 members, and -1 when nothing matches.
    ''' </summary>
    Enum FormatDeFichierEnEntree
        CFONB_160_Virements_Ordinaires
        CFONB_160_Virements_Tresorerie
        CFONB_240_Impaye_De_Prelevement
        CFONB_320_VirementEuropéens
        SEPA_SCTv4
        SEPA_SCTv3
    End Enum

    Enum FormatDeFichierEnSortie
        SEPA_SCT
        CFONB_160_Virements_Ordinaires
        CFONB_160_Virements_Tresorerie
    End Enum

    ''' <summary>
    ''' Scheme that IsCodeBicSepable checks. SCT becomes the text "SCT" and SDD becomes "SDD" before
    ''' Crypter is applied for the SCHEME column.
    ''' </summary>
    Enum ModeSepa
        SCT
        SDD
    End Enum

#End Region

#Region "Déclaration Dataview"

    ''' <summary>
    ''' In-memory copies of TAILLE_CODE_BANQUE and BANQUE, used when gblnModeSansAcces is set.
    ''' InitialisationBase fills each on first use (BANQUE again when gblnAllBanque changes) and
    ''' sets its Sort to the search columns so FindRows can match on them.
    ''' </summary>
    Public DataView_1000_TAILLE_CODE_BANQUE As DataView
    Public DataView_1000_BANQUE As DataView

    ''' <summary>
    ''' In-memory copy of LISTE_BIC_SEPA. It is loaded with SCT rows only, so in-memory lookups for
    ''' any other scheme find no row.
    ''' </summary>
    Public DataView_1100_LISTE_BIC_SEPA As DataView

#End Region


    ''' <summary>
    ''' Computes IBAN check digits with the mod-97 rule. The first four characters move to the end,
    ''' each letter becomes two digits, and 98 minus the remainder is returned. On any exception,
    ''' such as input shorter than four characters, the initial "22" is returned.
    ''' </summary>
    Public Function CalculerClefIban(ByVal pValeur As String) As String

        Dim i As Integer = 0, Long_tot As Integer
        Dim IBAN_Crypter_etape_1 As String
        Dim lettre_traitee As String

        'par défaut la clef de control est 22
        Dim groupe_tot As String = "22"

        ' Length of the trimmed input, taken before the rotation. Rotation keeps the length, so
        ' this value bounds the character loop below.
        Long_tot = Len(Trim(pValeur))

        Try


            ' Upper-casing makes lower-case letters map to the same values as capitals in the Asc
            ' - 55 step.
            pValeur = Trim(pValeur).ToUpperInvariant()

            'Déplace les 4 premiers caractères à la fin de la chaine
            pValeur = pValeur.Substring(4, pValeur.Length - 4) & pValeur.Substring(0, 4)

            'Transforme les lettres en valeurs numériques
            IBAN_Crypter_etape_1 = ""
            ' Letters A–Z become 10–35 through Asc - 55. For "FR", F (70) gives 15 and R (82)
            ' gives 27, so the text grows by "1527". Digits are copied as they are.
            For i = 1 To Long_tot
                lettre_traitee = Mid(pValeur, i, 1)
                If Not IsNumeric(lettre_traitee) Then
                    IBAN_Crypter_etape_1 = IBAN_Crypter_etape_1 & (Asc(lettre_traitee) - 55).ToString()
                Else
                    IBAN_Crypter_etape_1 = IBAN_Crypter_etape_1 & lettre_traitee
                End If
            Next

            'tranforme et réssort les 9 premiers chiffres au fur a messure. 
            'Si le 9eme chiffre est modifier tout le chiffre sera passer a modulo 97 et remplacera les 9 premiers chiffre suivi des derniers chiffre presant dans la chaine.
            'On a toujours a la fin une valeur entre 0 et 96
            While IBAN_Crypter_etape_1.Length > 9
                ' Reduces the leading nine digits mod 97 and puts the remainder back in front.
                ' This keeps the whole number's remainder unchanged while the value stays inside
                ' Integer range. For example, 123456789 Mod 97 = 39, so "1234567890..." continues
                ' as "390...".
                i = CInt(IBAN_Crypter_etape_1.Substring(0, 9)) Mod 97
                IBAN_Crypter_etape_1 = i & IBAN_Crypter_etape_1.Substring(9)
            End While

            'Si le reste de la chaine est inférieur a 9, la fonction ressort donc directement une valeur comprise entre 0 et 96
            'Donc je le passe juste a Mod97 pour avoir un chiffre < 97
            ' et je le soustraet de 98 pour retrouver la clef

            i = CInt(IBAN_Crypter_etape_1.Substring(0)) Mod 97
            ' The check digits are 98 minus the final remainder, padded to two digits: a remainder
            ' of 30 gives "68", and 95 gives "03".
            groupe_tot = Format(98 - i, "00")

        Catch ex As Exception

        End Try

        ' Still "22" when the computation threw, because groupe_tot is only replaced on success.
        Return groupe_tot

    End Function

    ''' <summary>
    ''' Returns the part of an IBAN after the country code and the two check digits.
    ''' </summary>
    Public Function ConvertirIBANToBBAN(ByVal strIban As String) As String
        Try
            ' A string of exactly four characters gives an empty result. A shorter string or
            ' Nothing raises an exception, which is turned into an empty string.
            Return strIban.Substring(4)
        Catch
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Returns 97 minus the remainder mod 97 of a 23-character RIB, after letters are turned into
    ''' digits. Returns two spaces when the trimmed length is not 23, and an empty string if the
    ''' computation throws.
    ''' </summary>
    Public Function GeneralControlerRib(ByVal pValeur As String) As String
        Dim i As Integer, Long_tot As Integer
        Dim groupe_7 As String, stockage As String, lettre_traitee As String
        Try
            Long_tot = Len(Trim(pValeur))

            If Long_tot <> 23 Then  ' Si la longueur n'est pas à 23 caractères, sort immédiatement
                groupe_7 = Space(2)
                GeneralControlerRib = groupe_7
                Exit Function
            End If

            'Transforme les lettres en valeur numérique
            stockage = ""
            For i = 1 To Long_tot
                lettre_traitee = Mid(pValeur, i, 1)
                If Not IsNumeric(lettre_traitee) Then
                    Select Case Asc(lettre_traitee)
                        Case 32
                            stockage = stockage & "1"
                        Case 65 To 73
                            stockage = stockage & Chr(Asc(lettre_traitee) - 16)
                        Case 74 To 82
                            stockage = stockage & Chr(Asc(lettre_traitee) - 25)
                        Case 83 To 90
                            stockage = stockage & Chr(Asc(lettre_traitee) - 33)
                    End Select
                Else
                    stockage = stockage & lettre_traitee
                End If
            Next

            'Compare les cinq premières positions, faire un modulo, 
            'continue avec les cinq suivantes, et ce jusqu'a ce que la
            'totalité de la chaîne à contrôler est absorbé à chaque tour ). 
            'le processus peut s'effectuer avec la technique suivante, préconisée par l'association PAYTEC 
            Dim groupe_t As Integer = 0, groupe_tot As Integer = 0
            ' Folds the digit string five characters at a time. Each step shifts the running
            ' remainder left by the chunk width and adds the chunk, which keeps the value small.
            ' With 23 characters the chunks start at 1, 6, 11, 16 and 21. The last chunk has three
            ' digits, so that step multiplies by 10^3 instead of 100000.
            For i = 1 To Long_tot Step 5
                If Long_tot - i + 1 < 5 Then
                    groupe_t = (groupe_tot * 10 ^ (Long_tot - i + 1) + CDbl(Mid(stockage, i, 5))) Mod 97
                Else
                    groupe_t = (groupe_tot * 100000 + CDbl(Mid(stockage, i, 5))) Mod 97
                End If
                groupe_tot = groupe_t
            Next i
            ' A final remainder of 0 gives "97" and 96 gives "01", since Format pads single
            ' digits.
            groupe_7 = Format(97 - groupe_tot, "00")

            GeneralControlerRib = groupe_7
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Tells whether the bank behind a BBAN is listed for the given SEPA scheme. The bank code is
    ''' the first N characters of the BBAN, where N is the country's bank-code length. The BIC found
    ''' is written to strCodeBic in DeCrypter form even when the answer is False. Any exception
    ''' yields False.
    ''' </summary>
    Public Function IsSeppable(ByVal strBBAN As String, ByVal enumModeSepa As ModeSepa, ByRef strCodeBic As String, Optional ByVal strCodePays As String = "FR") As Boolean

        Try
            Dim strCodeBanque As String
            Dim strIbanBic As String

            Dim intTailleCodeBanque As Integer
            intTailleCodeBanque = GetTailleCodeBanque(strCodePays)

            ' Only the length is used here. The bank-code position that GetTailleCodeBanque can
            ' also return is not requested, so the code is read from the start of the BBAN.
            strCodeBanque = Left(strBBAN, intTailleCodeBanque)

            strIbanBic = SEPARecupererIBAN_BIC_CODE(strCodeBanque, strCodePays, False)

            ' SEPARecupererIBAN_BIC_CODE returns the BIC as stored. DeCrypter turns it back here,
            ' and IsCodeBicSepable applies Crypter again for its own lookup.
            strCodeBic = DeCrypter(strIbanBic)

            Return IsCodeBicSepable(strCodeBic, enumModeSepa)
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns the bank-code length for a country from TAILLE_CODE_BANQUE, and passes back the
    ''' BankIdentifierPosition column through intPositionCodeBanque. The country code is matched as
    ''' given, without Crypter. Returns 0 when the country is missing or anything fails; in that
    ''' case the position keeps its incoming value (default 5).
    ''' </summary>
    Public Function GetTailleCodeBanque(ByVal strCodePays As String, Optional ByRef intPositionCodeBanque As Integer = 5) As Integer
        Try
            ' In-memory path: looks the country up in DataView_1000_TAILLE_CODE_BANQUE sorted on
            ' CODE_PAYS, and the database query below is skipped.
            If gblnModeSansAcces Then
                Dim foundRowDataViewHelper As DataRowView = RecupererDonneesBase(New Object() {strCodePays}, New String() {"CODE_PAYS"}, TurboDLL.BaseDeDonnees.ListeBDDMemoire.SWIFT_BICPlusIBAN_TailleCodeBanque, False)
                If foundRowDataViewHelper Is Nothing Then
                    Return 0
                End If
                ' Integer.TryParse writes 0 into intPositionCodeBanque when the column does not
                ' parse, so a row with no usable position overwrites the default.
                Integer.TryParse(foundRowDataViewHelper.Item("BankIdentifierPosition"), intPositionCodeBanque)
                Return Integer.Parse(foundRowDataViewHelper.Item("TAILLE").ToString)
            End If
            Dim strRequete As String
            Dim dtTempo As DataTable
            ' Quotes in the country code are doubled so the value stays inside the SQL literal.
            strRequete = "SELECT TAILLE, BankIdentifierPosition FROM TAILLE_CODE_BANQUE WHERE CODE_PAYS = '" & Replace(strCodePays, "'", "''") & "';"
            dtTempo = BaseDeDonnees.RecupererDonneesBase(strRequete, BaseDeDonnees.ListeBDD.SWIFT_BICPlusIBAN, True, Nothing, -1, Nothing, Nothing)
            If dtTempo Is Nothing OrElse dtTempo.Rows.Count = 0 Then
                Return 0
            End If
            Integer.TryParse(dtTempo.Rows(0).Item("BankIdentifierPosition"), intPositionCodeBanque)
            Return Integer.Parse(dtTempo.Rows(0).Item("TAILLE").ToString)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    'récupération de liste des codespay accessible pour l'utilisateur SEPA
    Public Function GetSQLListeCodePaysUtile() As String
        ' Builds a SQL list of quoted two-letter country codes, in Crypter form, for use inside IN
        ' (...). It gathers the IBAN prefixes of beneficiaries and of debtors in either
        ' direct-debit module, each only when AccesModule.NumeroSerie enables that module. It also
        ' gathers the prefixes of company domiciliations of type '1'. The Contains test adds each
        ' code once, and every entry ends with ", ".
        Try
            Dim listeCodePays As String = ""
            Dim dtSelection As DataTable = Nothing
            Dim strRequete As String = ""

            If AccesModule.NumeroSerie.SEPACreditTransfert Then
                strRequete = "SELECT DISTINCT LEFT(DOB_IBAN, 2) FROM DOMICILIATION_BENEFICIAIRE;"
                dtSelection = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)
                For Each lignedt As DataRow In dtSelection.Rows
                    If Not listeCodePays.Contains("'" & Crypter(lignedt.Item(0).ToString) & "'") Then listeCodePays = listeCodePays & "'" & Crypter(lignedt.Item(0).ToString) & "', "
                Next
            End If

            If AccesModule.NumeroSerie.SEPADebitDirect Then
                strRequete = "SELECT DISTINCT LEFT(DOD_IBAN, 2) FROM DOMICILIATION_DESTINATAIRE;"
                dtSelection = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)
                For Each lignedt As DataRow In dtSelection.Rows
                    If Not listeCodePays.Contains("'" & Crypter(lignedt.Item(0).ToString) & "'") Then listeCodePays = listeCodePays & "'" & Crypter(lignedt.Item(0).ToString) & "', "
                Next
            End If

            If AccesModule.NumeroSerie.SEPADebitDirectB2b Then
                strRequete = "SELECT DISTINCT LEFT(DOD_IBAN, 2) FROM DOMICILIATION_DESTINATAIRE;"
                dtSelection = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleSEPADebitDirectB2B.BDD, True, Nothing, -1, Nothing, Nothing)
                For Each lignedt As DataRow In dtSelection.Rows
                    If Not listeCodePays.Contains("'" & Crypter(lignedt.Item(0).ToString) & "'") Then listeCodePays = listeCodePays & "'" & Crypter(lignedt.Item(0).ToString) & "', "
                Next
            End If

            strRequete = "SELECT DISTINCT LEFT(DOS_IBAN, 2) FROM DOMICILIATION_SOCIETE WHERE DOS_TYPE = '1';"
            dtSelection = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
            For Each lignedt As DataRow In dtSelection.Rows
                If Not listeCodePays.Contains("'" & Crypter(lignedt.Item(0).ToString) & "'") Then listeCodePays = listeCodePays & "'" & Crypter(lignedt.Item(0).ToString) & "', "
            Next

            ' FR is always appended last, which closes the list without a trailing comma. FR may
            ' then appear twice, which IN accepts. For example, prefixes DE and FR give
            ' 'Crypter(DE)', 'Crypter(FR)', 'Crypter(FR)'.
            listeCodePays = listeCodePays & "'" & Crypter("FR") & "'"

            Return listeCodePays
        Catch ex As Exception
            ' On any failure the list falls back to FR alone, so the IN clause that uses it still
            ' has one value.
            Return "'" & Crypter("FR") & "'"
        End Try
    End Function

    ''' <summary>
    ''' Returns the BIC for a bank code in a country, in the form stored in BANQUE, or "" when none
    ''' is found or on error. UniqueBicCode is preferred. IbanBicCode is returned instead when it is
    ''' filled and either blnForcerDemandeIbanBicCode is set or UniqueBicCode is empty.
    ''' </summary>
    Public Function SEPARecupererIBAN_BIC_CODE(ByVal strCodeBanque As String, ByVal strCodePays As String, Optional ByVal blnForcerDemandeIbanBicCode As Boolean = False) As String
        Try


            Dim strRequete As String
            Dim dtTempo As DataTable
            Dim dataRow As DataRowView
            Dim strCodeBanqueCheck As String = ""

            ' In-memory path: DataView_1000_BANQUE is sorted on country then bank code, in the
            ' same order as the condition values, both passed through Crypter. That view holds
            ' only FR rows unless gblnAllBanque was set when it was loaded, so other countries are
            ' not found here in that case.
            If gblnModeSansAcces Then
                dataRow = RecupererDonneesBase(New Object() {Crypter(strCodePays), Crypter(strCodeBanque)}, New String() {"IbanCountryCode", "UniqueIbanNationalId"}, TurboDLL.BaseDeDonnees.ListeBDDMemoire.SWIFT_BICPlusIBAN_Banque, False)

                If dataRow Is Nothing Then

                    Return ""
                End If

                ' A column counts as filled when TransformeCStr of it is not an empty string. The
                ' same choice is repeated for the query result below.
                If TurboDLL.General.TransformeCStr(dataRow("UniqueBicCode"), False, True) <> "" Then
                    If blnForcerDemandeIbanBicCode AndAlso TurboDLL.General.TransformeCStr(dataRow("IbanBicCode"), False, True) <> "" Then
                        Return dataRow("IbanBicCode")
                    Else
                        Return dataRow("UniqueBicCode")
                    End If
                Else
                    If TurboDLL.General.TransformeCStr(dataRow("IbanBicCode"), False, True) <> "" Then
                        Return dataRow("IbanBicCode")
                    Else
                        Return ""
                    End If
                End If

            End If

            ' This query matches on the bank code and the country code, like the in-memory lookup.
            ' Only the first row is read.
            strRequete = " SELECT BANQUE.ID AS ID, " & _
                                               " BANQUE.IbanBicCode AS IbanBicCode, " & _
                                               " BANQUE.IbanCountryCode AS IbanCountryCode, " & _
                                               " BANQUE.UniqueIbanNationalId AS UniqueIbanNationalId, " & _
                                               " BANQUE.ParentBankCode AS ParentBankCode, " & _
                                               " BANQUE.InstitutionName AS InstitutionName, " & _
                                               "  BANQUE.UniqueBicCode AS UniqueBicCode " & _
                                               " FROM BANQUE " & _
                                               " WHERE BANQUE.UniqueIbanNationalId = '" & Replace(Crypter(strCodeBanque), "'", "''") & "' " & _
                                               "   AND BANQUE.IbanCountryCode = @P1 " & _
                                               "; "

            dtTempo = New DataTable
            ' The country code is sent as parameter @P1, while the bank code is inlined with its
            ' quotes doubled. Both are in Crypter form.
            dtTempo = BaseDeDonnees.RecupererDonneesBase(strRequete, BaseDeDonnees.ListeBDD.SWIFT_BICPlusIBAN, True, Nothing, -1, Nothing, New List(Of System.Data.SqlClient.SqlParameter) From {New System.Data.SqlClient.SqlParameter("@P1", Crypter(strCodePays))})

            If dtTempo Is Nothing OrElse dtTempo.Rows.Count = 0 Then
                Return ""
            End If

            If TurboDLL.General.TransformeCStr(dtTempo.Rows(0).Item("UniqueBicCode"), False, True) <> "" Then
                If blnForcerDemandeIbanBicCode AndAlso TurboDLL.General.TransformeCStr(dtTempo.Rows(0).Item("IbanBicCode"), False, True) <> "" Then
                    Return dtTempo.Rows(0).Item("IbanBicCode")
                Else
                    Return dtTempo.Rows(0).Item("UniqueBicCode")
                End If
            Else
                If TurboDLL.General.TransformeCStr(dtTempo.Rows(0).Item("IbanBicCode"), False, True) <> "" Then
                    Return dtTempo.Rows(0).Item("IbanBicCode")
                Else
                    Return ""
                End If
            End If

        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Tells whether a BIC appears in LISTE_BIC_SEPA for a scheme with a DATE_VALIDITE of today or
    ''' earlier. An 8-character BIC must match exactly. An 11-character BIC matches either itself or
    ''' its first eight characters. Any other length, an empty BIC or an exception gives False.
    ''' </summary>
    Public Function IsCodeBicSepable(ByVal strCodeIbanBic As String, ByVal enumModeSepa As ModeSepa) As Boolean
        Try
            If TurboDLL.General.TransformeCStr(strCodeIbanBic, False, True) = "" Then Return False

            Dim strModeSepa As String = "SCT"
            Select Case enumModeSepa
                Case ModeSepa.SCT
                    strModeSepa = "SCT"
                Case ModeSepa.SDD
                    strModeSepa = "SDD"
            End Select

            Dim strRequete As String = Nothing
            Dim dtTempo As DataTable
            Dim dataRow As DataRowView

            ' For 8 characters the in-memory lookup uses the requested scheme. Because the
            ' in-memory list holds SCT rows only, an SDD request finds nothing there.
            If strCodeIbanBic.Length = 8 Then
                If gblnModeSansAcces Then
                    dataRow = RecupererDonneesBase(New Object() {Crypter(strCodeIbanBic), Crypter(strModeSepa)}, New String() {"CODE_BIC", "SCHEME"}, TurboDLL.BaseDeDonnees.ListeBDDMemoire.BPBICSEPA, False)
                    ' A listed BIC whose DATE_VALIDITE lies in the future counts as not listed.
                    If dataRow IsNot Nothing AndAlso CType(dataRow("DATE_VALIDITE"), Date) <= Date.Now Then Return True

                    Return False
                End If

                ' DATEDIFF('d', DATE_VALIDITE, NOW) >= 0 applies the same validity rule as the
                ' in-memory Date.Now comparison. The scheme in this query is the requested mode.
                strRequete = "SELECT * " & _
                    " FROM LISTE_BIC_SEPA " & _
                    " WHERE CODE_BIC = '" & Replace(Crypter(strCodeIbanBic), "'", "''") & "'" & _
                    "   AND SCHEME ='" & Crypter(strModeSepa) & "'" & _
                    "   AND DATEDIFF('d', DATE_VALIDITE, NOW) >=0 ;"
                dtTempo = BaseDeDonnees.RecupererDonneesBase(strRequete, BaseDeDonnees.ListeBDD.BPBICSEPA, True, Nothing, -1, Nothing, Nothing)
                If dtTempo Is Nothing OrElse dtTempo.Rows.Count = 0 Then Return False
            ElseIf strCodeIbanBic.Length = 11 Then
                If gblnModeSansAcces Then
                    ' The in-memory 11-character path searches the SCT scheme whatever
                    ' enumModeSepa is. It tries the full code first. If that row is missing or not
                    ' yet valid, it tries the eight-character code, for example AAAABBCCDDD and
                    ' then AAAABBCC.
                    dataRow = RecupererDonneesBase(New Object() {Crypter(strCodeIbanBic), Crypter("SCT")}, New String() {"CODE_BIC", "SCHEME"}, TurboDLL.BaseDeDonnees.ListeBDDMemoire.BPBICSEPA, False)
                    If dataRow IsNot Nothing AndAlso CType(dataRow("DATE_VALIDITE"), Date) <= Date.Now Then Return True

                    dataRow = RecupererDonneesBase(New Object() {Crypter(General.GeneralSubstring(strCodeIbanBic, 0, 8)), Crypter("SCT")}, New String() {"CODE_BIC", "SCHEME"}, TurboDLL.BaseDeDonnees.ListeBDDMemoire.BPBICSEPA, False)
                    If dataRow Is Nothing OrElse CType(dataRow("DATE_VALIDITE"), Date) > Date.Now Then Return False

                    Return True
                End If

                ' The query tests both codes at once with OR under the requested scheme, and one
                ' valid row is enough.
                strRequete = "SELECT *" & _
                    " FROM LISTE_BIC_SEPA " & _
                    " WHERE (CODE_BIC = '" & Replace(Crypter(strCodeIbanBic), "'", "''") & "'" & _
                    "  OR CODE_BIC = '" & Replace(Crypter(General.GeneralSubstring(strCodeIbanBic, 0, 8)), "'", "''") & "')" & _
                    "  AND SCHEME ='" & Crypter(strModeSepa) & "' AND DATEDIFF('d', DATE_VALIDITE, NOW) >=0 ;"

                dtTempo = BaseDeDonnees.RecupererDonneesBase(strRequete, BaseDeDonnees.ListeBDD.BPBICSEPA, True, Nothing, -1, Nothing, Nothing)
                If dtTempo Is Nothing OrElse dtTempo.Rows.Count = 0 Then Return False
            Else
                Return False
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Decides whether lookups run in memory and, if so, loads the three reference views up front.
    ''' A file over 100000 bytes (FileInfo.Length counts bytes) switches gblnModeSansAcces on.
    ''' Nothing here resets it, so once set it stays set.
    ''' </summary>
    Public Sub InitialisationBaseDeDonnees(ByVal strFileName As String)
        'Teste de flag le mode sans access necessaire seulement si il est pas deja flag
        If Not gblnModeSansAcces Then
            Dim f As New IO.FileInfo(strFileName) ' Utiliser pour rechercher la taille du fichier.
            If f.Length > 100000 Then
                ' Si fichier est plus gros que 100000 cars flag modeSansAcces
                gblnModeSansAcces = True
            End If
        End If

        'initialisation de dataview sans accés
        If gblnModeSansAcces Then
            ' InitialisationBase is called with no columns. The table is loaded, then building the
            ' sort text throws on Nothing and the exception is swallowed. These calls therefore
            ' only fill the views, and each later RecupererDonneesBase call sets the sort.
            InitialisationBase("1000_BANQUE", Nothing)
            InitialisationBase("1000_TAILLE_CODE_BANQUE", Nothing)
            InitialisationBase("1100_LISTE_BIC_SEPA", Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Recuperer la donnee que l'on cherche dans la memoire de donnee. Si il rencontre un probleme dans l'initialisation 
    ''' de la base, retourne la DataView nulle. Toutes les memoires de donnees ont une colonne ajouter dans l'initialisation
    ''' </summary>
    ''' <param name="conditions">Tableau d'objet comportant les valeurs de tous les criteres dans le meme ordre que 
    ''' les noms de colonnes dans linkedColumn</param>
    ''' <param name="linkedColumn">Tableau de string comportant de nom de colonnes dans meme ordre que les valeurs des criteres dans le tableau d'objet Conditions</param>
    ''' <param name="blnAfficherMessage">Pour cacher le message d'erreur si necessaire. true par defaut</param>
    ''' <returns>Nothing si pas de resultat</returns>
    ''' <remarks></remarks>
    Public Function RecupererDonneesBase( _
                ByVal conditions() As Object, ByVal linkedColumn() As String, _
                ByVal strNomTableDataView As String, Optional ByVal blnAfficherMessage As Boolean = True) As DataRowView

        ' Starts as a one-element array holding Nothing. A view name matching none of the cases
        ' therefore returns Nothing at the end instead of failing on an empty array.
        Dim drvResult() As DataRowView = {Nothing}

        ' The callers name the view by TurboDLL's ListeBDDMemoire (its number), the views here
        ' by their base and table.
        Dim strVue As String = strNomTableDataView
        If strVue = CStr(CInt(ListeBDDMemoire.SWIFT_BICPlusIBAN_Banque)) Then strVue = "1000_BANQUE"
        If strVue = CStr(CInt(ListeBDDMemoire.SWIFT_BICPlusIBAN_TailleCodeBanque)) Then strVue = "1000_TAILLE_CODE_BANQUE"
        If strVue = CStr(CInt(ListeBDDMemoire.BPBICSEPA)) Then strVue = "1100_LISTE_BIC_SEPA"

        Try
            ' Loads the view if needed and sorts it on linkedColumn. FindRows then reads
            ' conditions as key values in that same column order, for example {country, bank code}
            ' for the sort "IbanCountryCode, UniqueIbanNationalId".
            InitialisationBase(strVue, linkedColumn)

            Select Case strVue

                Case "1000_TAILLE_CODE_BANQUE"
                    drvResult = DataView_1000_TAILLE_CODE_BANQUE.FindRows(conditions)

                Case "1000_BANQUE"
                    drvResult = DataView_1000_BANQUE.FindRows(conditions)

                Case "1100_LISTE_BIC_SEPA"
                    drvResult = DataView_1100_LISTE_BIC_SEPA.FindRows(conditions)


            End Select

        Catch ex As Exception
            ' If the view is still Nothing, FindRows throws and control lands here, because
            ' InitialisationBase swallows its own failures. The alert is shown only for names
            ' other than the three numbered views, and only when blnAfficherMessage is True.
            If strNomTableDataView <> TurboDLL.BaseDeDonnees.ListeBDDMemoire.SWIFT_BICPlusIBAN_Banque AndAlso _
                strNomTableDataView <> TurboDLL.BaseDeDonnees.ListeBDDMemoire.BPBICSEPA AndAlso _
                strNomTableDataView <> TurboDLL.BaseDeDonnees.ListeBDDMemoire.SWIFT_BICPlusIBAN_TailleCodeBanque Then

                If blnAfficherMessage Then Alerte1.AlerteAfficherMessage(8108, strNomTableDataView & vbLf & vbCr & " (" & ex.Message & ")", "", "")
            End If

            Return Nothing
        End Try

        'If more than one result (should never happen), take first one.
        If drvResult.Length = 0 Then Return Nothing
        Return drvResult(0)
    End Function

    ''' <summary>
    ''' Prepares one in-memory view: it opens the connection for its base, fills the table on first
    ''' use, and sets the sort to the given columns. The BANQUE view is also refilled when
    ''' gblnAllBanque differs from its value at the last load. Every exception is swallowed, which
    ''' leaves the view as it was.
    ''' </summary>
    Public Sub InitialisationBase(ByVal strNomBase As String, ByVal linkedColumn() As String)

        Try
            Dim dbConn As OleDbConnection = Nothing
            Dim sqlConn As SqlClient.SqlConnection = Nothing
            Dim result As DataRowView() = {Nothing}

            'ouvrir connecttion
            ' The views of LISTE_BIC_SEPA are in the SEPA BICs' base, the others in the SWIFT directory.
            Dim tempo As Object = TurboDLL.BaseDeDonnees.RecupererObjConnBases(If(strNomBase.StartsWith("1100_"), ListeBDD.BPBICSEPA, ListeBDD.SWIFT_BICPlusIBAN), True, -1)
            ' The connection object may be OleDb or SqlClient. The adapter type below follows
            ' whichever variable is set, and with neither set no table is loaded.
            If tempo.GetType Is GetType(OleDbConnection) Then : dbConn = CType(tempo, OleDbConnection)
            ElseIf tempo.GetType Is GetType(SqlClient.SqlConnection) Then : sqlConn = CType(tempo, SqlClient.SqlConnection)
            End If

            Select Case strNomBase
                Case "1000_TAILLE_CODE_BANQUE"
                    If DataView_1000_TAILLE_CODE_BANQUE Is Nothing Then
                        Dim dtbTmp As DataTable = Nothing
                        Dim daCurrent As OleDbDataAdapter
                        Dim daCurrentSql As SqlClient.SqlDataAdapter
                        If dbConn IsNot Nothing Then
                            daCurrent = New OleDbDataAdapter(GetRequetePremiereInitialisation(strNomBase), dbConn)
                            dtbTmp = New DataTable
                            daCurrent.Fill(dtbTmp)
                            DataView_1000_TAILLE_CODE_BANQUE = New DataView(dtbTmp)
                        ElseIf sqlConn IsNot Nothing Then
                            daCurrentSql = New SqlClient.SqlDataAdapter(GetRequetePremiereInitialisation(strNomBase), sqlConn)
                            dtbTmp = New DataTable
                            daCurrentSql.Fill(dtbTmp)
                            DataView_1000_TAILLE_CODE_BANQUE = New DataView(dtbTmp)
                        End If
                    End If

                    Dim str As String = GetStringFromArrayForSortOfDataview(linkedColumn)
                    ' Sort is assigned only when it changes, since each assignment rebuilds the
                    ' view's index.
                    If str <> DataView_1000_TAILLE_CODE_BANQUE.Sort Then DataView_1000_TAILLE_CODE_BANQUE.Sort = str

                Case "1000_BANQUE"
                    ' blnPreviousChoiceBanque records gblnAllBanque at load time. Toggling
                    ' gblnAllBanque therefore forces a reload with the other country filter from
                    ' GetRequetePremiereInitialisation.
                    If DataView_1000_BANQUE Is Nothing OrElse blnPreviousChoiceBanque <> gblnAllBanque Then
                        Dim dtbTmp As DataTable = Nothing
                        Dim daCurrent As OleDbDataAdapter
                        Dim daCurrentSql As SqlClient.SqlDataAdapter
                        If dbConn IsNot Nothing Then
                            daCurrent = New OleDbDataAdapter(GetRequetePremiereInitialisation(strNomBase), dbConn)
                            dtbTmp = New DataTable
                            daCurrent.Fill(dtbTmp)
                            DataView_1000_BANQUE = New DataView(dtbTmp)
                            blnPreviousChoiceBanque = gblnAllBanque
                        ElseIf sqlConn IsNot Nothing Then
                            daCurrentSql = New SqlClient.SqlDataAdapter(GetRequetePremiereInitialisation(strNomBase), sqlConn)
                            dtbTmp = New DataTable
                            daCurrentSql.Fill(dtbTmp)
                            DataView_1000_BANQUE = New DataView(dtbTmp)
                            blnPreviousChoiceBanque = gblnAllBanque
                        End If
                    End If

                    Dim str As String = GetStringFromArrayForSortOfDataview(linkedColumn)
                    If str <> DataView_1000_BANQUE.Sort Then DataView_1000_BANQUE.Sort = str

                Case "1100_LISTE_BIC_SEPA"
                    If DataView_1100_LISTE_BIC_SEPA Is Nothing Then
                        Dim dtbTmp As DataTable = Nothing
                        Dim daCurrent As OleDbDataAdapter
                        Dim daCurrentSql As SqlClient.SqlDataAdapter
                        If dbConn IsNot Nothing Then
                            daCurrent = New OleDbDataAdapter(GetRequetePremiereInitialisation(strNomBase), dbConn)
                            dtbTmp = New DataTable
                            daCurrent.Fill(dtbTmp)
                            DataView_1100_LISTE_BIC_SEPA = New DataView(dtbTmp)
                        ElseIf sqlConn IsNot Nothing Then
                            daCurrentSql = New SqlClient.SqlDataAdapter(GetRequetePremiereInitialisation(strNomBase), sqlConn)
                            dtbTmp = New DataTable
                            daCurrentSql.Fill(dtbTmp)
                            DataView_1100_LISTE_BIC_SEPA = New DataView(dtbTmp)
                        End If
                    End If

                    Dim str As String = GetStringFromArrayForSortOfDataview(linkedColumn)
                    If str <> DataView_1100_LISTE_BIC_SEPA.Sort Then DataView_1100_LISTE_BIC_SEPA.Sort = str

            End Select


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' When True, bank and BIC lookups use the module's DataViews instead of a query per call.
    ''' InitialisationBaseDeDonnees sets it for large files.
    ''' </summary>
    Public gblnModeSansAcces As Boolean = False

    ''' <summary>
    ''' Methode renvoyant un String comportant l'heure et la date a la seconde près. Si on veut la date et l'heure. Sinon renvoie seulement l'heure 
    ''' </summary>
    ''' <param name="blnIncludeDate">true pour avoir l'heure et la date, false pour avoir juste l'heure</param>
    ''' <param name="blnIncludeMilliseconds">true pour avoir les millisecondes aussi, false par defaut</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetHorodatage(ByVal blnIncludeDate As Boolean, Optional ByVal blnIncludeMilliseconds As Boolean = False) As String
        ' Builds a timestamp from the current culture's short date and long time formats. Each
        ' part reads Now separately.
        Dim stringToReturn As String = ""

        If blnIncludeDate Then
            stringToReturn = Now.ToShortDateString & " "
        End If

        stringToReturn = stringToReturn & Now.ToLongTimeString

        ' Milliseconds are appended without padding, so 7 ms gives ":7" and 250 ms gives ":250".
        If blnIncludeMilliseconds Then stringToReturn = stringToReturn & ":" & Now.Millisecond
        Return stringToReturn
    End Function

    ''' <summary>
    ''' Returns the query that fills a view. The table name is the text after the first underscore,
    ''' so "1000_TAILLE_CODE_BANQUE" gives TAILLE_CODE_BANQUE. An unknown name gives an empty
    ''' string.
    ''' </summary>
    Public Function GetRequetePremiereInitialisation(ByVal strNomTableDataSet As String) As String
        Dim strRequete As String = ""

        Select Case strNomTableDataSet
            Case "1000_TAILLE_CODE_BANQUE"
                strRequete = "SELECT * FROM " & strNomTableDataSet.Substring(strNomTableDataSet.IndexOf("_") + 1)
            Case "1000_BANQUE"
                ' BANQUE is limited either to the countries from GetSQLListeCodePaysUtile (when
                ' gblnAllBanque is True) or to FR, compared in Crypter form.
                strRequete = "SELECT * FROM " & strNomTableDataSet.Substring(strNomTableDataSet.IndexOf("_") + 1) & If(gblnAllBanque, " WHERE IbanCountryCode IN (" & GetSQLListeCodePaysUtile() & ")", " WHERE IbanCountryCode = '" & Crypter("FR") & "'")
            Case "1100_LISTE_BIC_SEPA"
                ' Only SCT rows are loaded, which is why in-memory BIC checks search the SCT
                ' scheme.
                strRequete = "SELECT * FROM " & strNomTableDataSet.Substring(strNomTableDataSet.IndexOf("_") + 1) & " WHERE SCHEME = '" & Crypter("SCT") & "'"
        End Select

        Return strRequete
    End Function

    ''' <summary>
    ''' Chooses the country filter of the BANQUE load. A change makes the next InitialisationBase
    ''' call reload that view.
    ''' </summary>
    Public gblnAllBanque As Boolean = False
    Public IsApostropheAllowed As Boolean = False

    ''' <summary>
    ''' Value of gblnAllBanque when DataView_1000_BANQUE was last filled.
    ''' </summary>
    Private blnPreviousChoiceBanque As Boolean = False


    ''' <summary>
    ''' Servant a generer un string qui servira de Sort pour un dataview
    ''' </summary>
    ''' <param name="objList">collection d'objet comportant le noms des colonnes voulant etre utiliser en ordre de liste de priorite. un string vide dans le tableau est ignore</param>
    ''' <returns></returns>
    ''' <remarks>exemple: GetStringFromArrayForSortOfDataview(New Object() {1000,20,"","20"}) retournera "1000, 20, 20"</remarks>
    Public Function GetStringFromArrayForSortOfDataview(ByVal objList() As Object) As String

        Dim stringToReturn As String = ""
        Dim firstLoop As Boolean = True
        Dim objCurrent As Object

        For Each objCurrent In objList

            ' Blank entries are skipped, and the separator is written before every kept entry
            ' after the first. For example, {"CODE_BIC", "", "SCHEME"} gives "CODE_BIC, SCHEME".
            If objCurrent.ToString.Trim <> "" Then
                If Not firstLoop Then
                    stringToReturn = stringToReturn & ", "
                End If

                stringToReturn = stringToReturn & objCurrent.ToString
                firstLoop = False
            End If

        Next

        ' The result ends with a comma only when the last kept entry itself does, and that one
        ' comma is removed.
        If stringToReturn.Trim.LastIndexOf(",") = stringToReturn.Trim.Length - 1 Then
            stringToReturn = stringToReturn.Remove(stringToReturn.LastIndexOf(","), 1)
        End If

        Return stringToReturn
    End Function

    ''' <summary>
    ''' Returns intSize random characters drawn from digits, letters and '@'. A new Random is
    ''' created on each call.
    ''' </summary>
    Public Function RandomString(ByVal intSize As Integer) As String
        Dim sbRandomSting As New Text.StringBuilder
        Dim myRandom As New Random
        Dim sngCurrentNumber As Integer

        ' 0 To intSize - 1 yields intSize characters. Next(48, 122) excludes 122, so after
        ' skipping 58–63 and 91–96 the pool is digits, '@', A–Z and a–y.
        For i As Integer = 0 To intSize - 1
            sngCurrentNumber = myRandom.Next(48, 122)
            ' Redraws until the value is outside both skipped ranges, so 60 is redrawn and 65 is
            ' kept.
            Do
                sngCurrentNumber = myRandom.Next(48, 122)
            Loop While (sngCurrentNumber >= 58 AndAlso sngCurrentNumber <= 63) OrElse (sngCurrentNumber >= 91 AndAlso sngCurrentNumber <= 96)
            sbRandomSting.Append(Char.ConvertFromUtf32(sngCurrentNumber))
        Next

        Return sbRandomSting.ToString
    End Function

    ''' <summary>
    ''' Prend un fichier en argument et lit les 1000 premiers caractères
    ''' </summary>
    ''' <param name="strFileName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetFileType(ByVal strFileName As String) As FormatDeFichierEnEntree
        ' There is no Try here, so a missing or unreadable file raises to the caller.
        Dim srLectureFichier As New System.IO.StreamReader(strFileName)
        ' The upper bound of 1000 gives the buffer 1001 slots. ReadBlock fills at most 1000, and
        ' unread slots stay NUL and are copied into strOut too.
        Dim chrBuffer(1000) As Char
        Dim strOut As String = ""


        srLectureFichier.ReadBlock(chrBuffer, 0, 1000)
        srLectureFichier.Close()

        Dim intCursor As Integer

        For intCursor = 0 To chrBuffer.Length - 1
            strOut = strOut & chrBuffer(intCursor)
        Next

        ' Recherche le version du format sctv3 ou v4

        If InStr(strOut, "pain.001.001.03") <> 0 Then
            ' pain.001.001.03 maps to SEPA_SCTv4 and pain.001.001.02 to SEPA_SCTv3, and the 03
            ' check runs first.
            Return FormatDeFichierEnEntree.SEPA_SCTv4
        End If

        If InStr(strOut, "pain.001.001.02") <> 0 Then
            Return FormatDeFichierEnEntree.SEPA_SCTv3
        End If

        ' Recherche le type de format 
        Dim strBuffer As String = ""
        Dim strType As String

        strBuffer = strOut.TrimStart()
        ' Otherwise the text is read as CFONB. After leading white space, the first two characters
        ' are dropped and the next two form the code tested below, so "0302..." yields "02".
        strBuffer = strBuffer.Remove(0, 2)

        strType = strBuffer.Substring(0, 2)

        Select Case strType

            ' Codes 02, 27, 28, 73, 77 and 78 map to ordinary CFONB 160 transfers, and 76 maps to
            ' treasury transfers.
            Case "02", "27", "28", "73", "77", "78"
                Return FormatDeFichierEnEntree.CFONB_160_Virements_Ordinaires

            Case "76"
                Return FormatDeFichierEnEntree.CFONB_160_Virements_Tresorerie

        End Select

        ' -1 matches no member of the enum. Callers get it when the text is neither SEPA version
        ' nor a known CFONB code.
        Return -1
    End Function


End Module
End Namespace
