' Holds the converter's process-wide state and helpers: command-line switches parsed into public
' fields, bank-reference lookups, and RIB, IBAN and BIC checks built on those lookups. Each lookup
' reads in-memory tables when gblnModeSansAcces is set and queries the database otherwise.
' IsSeppable and ControleCoherenceBicIban chain GetTailleCodeBanque, SEPARecupererIBAN_BIC_CODE
' and IsCodeBicSepable, decrypting stored codes with DeCrypter. ControleCoherenceBIC_IBAN
' deserialises an SCT or SDD XML file, corrects BICs, IBAN formatting, totals and addresses, and
' writes the result back over the same path. A set of string helpers turns a SELECT text into
' DataView.Find keys or a RowFilter expression, and problems are reported through the shared
' NewPivot report.
Imports System.Xml
Imports System.Xml.Serialization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports TurboDLL
Imports TurboDLL.GestionDesFichiers

Public Module General

    Public GblnErreurDetectee As Boolean = False

    Public GCompteurEndToEndId As Long = 0

    ''' <summary>
    ''' Input formats with explicit numeric values, so reordering the members does not change the
    ''' values that are stored or compared.
    ''' </summary>
    Public Enum FormatDeFichierEnEntree
        CFONB_160_Virements_Ordinaires = 0
        CFONB_160_Virements_Tresorerie = 1
        CFONB_320_VirementEuropéens = 2
        SEPA_SCTv4 = 3
        SEPA_SCTv3 = 4
        CFONB_160_Prelevements = 5
        SEPA_SDD = 6
        CAMT_54 = 7
        MT940 = 8
        CFONB_240_VMO = 9
        SEPA_SCT_DE = 10
        SEPA_SCT_DE3 = 11
        ''' <summary>
        ''' Automatique shares the value 0 with CFONB_160_Virements_Ordinaires, so at run time the
        ''' two cannot be told apart.
        ''' </summary>
        Automatique = CFONB_160_Virements_Ordinaires
    End Enum

    ''' <summary>
    ''' Output formats are numbered differently from the input enum, so a value of one must not be
    ''' cast into the other.
    ''' </summary>
    Public Enum FormatDeFichierEnSortie
        SEPA_SCT = 0
        CFONB_160_Virements_Ordinaires = 1
        CFONB_160_Virements_Tresorerie = 2
    End Enum

    ''' <summary>
    ''' Selects the scheme text, SCT or SDD, that IsCodeBicSepable looks up in the SEPA BIC list.
    ''' </summary>
    Public Enum ModeSepa
        SCT = 0
        SDD = 1
    End Enum

    ''' <summary>
    ''' isNumeroCompteValide treats a single match of this pattern, meaning any character outside
    ''' ASCII letters and digits, as an invalid account number.
    ''' </summary>
    Private regExValidationNumeroCompte As Regex = New Regex("[^a-zA-Z0-9]") ' Le numéro du compte doit contenir que des digits et des lettres majuscules ou minuscules

    ''' <summary>
    ''' Single report collector shared by the whole module; the lookup and check routines below log
    ''' their caught exceptions and their corrections through its AddEntreeRapportPivot instead of
    ''' throwing.
    ''' </summary>
    Public NewPivot As New Pivot

#Region " VARIABLES ARGUMENTS EN LIGNE DE COMMANDE "
    ''' <summary>
    ''' An empty string is the "not given" state here, matching what the argument readers further
    ''' down return when their switch is absent.
    ''' </summary>
    Public gstrConvertIP As String = ""
    Public gstrFileToCut As String = ""
    Public gstrFileFrom As String = ""
    Public gstrFileTo As String = ""
    Public gstrFileErr As String = ""
    Public gstrFileBak As String = ""
    Public gblnCreationCompteAuto As Boolean = False
    Public gstrListePaysEuropeens As String = ""
    ''' <summary>
    ''' When True, the bank, bank-code-size and SEPA-list lookups read in-memory tables through
    ''' RecupererDonneesDataRowMemoire instead of querying the database; each lookup function below
    ''' tests this flag on every call.
    ''' </summary>
    Public gblnModeSansAcces As Boolean = False
    Public gblnReferenceMandatManuelle As Boolean = False
    Public gRefMandatManuelle As TurboDLL.General.ReferenceMandatManuelle = Nothing
    Public gblnDebug As Boolean = False
    Public gstrChargeBearer As String = String.Empty
    Public gblnConcatenerRapports As Boolean = True
    Public gintLimitMandat As Integer = -1
    Public gintNbMandat As Integer = -1
    Public gstrICSparDefaut As String = Nothing
    Public gblnIsFromSev2 As Boolean = False
    Public gstrFileRapportConversion As String = Nothing
    Public gstrFileRapportFormate As String = Nothing
    Public gDateFinMigration As DateTime = New DateTime(2017, 2, 1)
    Public gblnPasRenommageCamt54 As Boolean = False
    Public gstrCategoryPurpose As String = String.Empty
    Public gblnHighPriority As Boolean = False

    ''' <summary>
    ''' Time of the last progress write, shared by both UpdateInformationAvancement overloads to
    ''' throttle writes to one per 500 ms unless a call is marked priority; MinValue lets the first
    ''' call through.
    ''' </summary>
    Private dtLastInfoAvancement As DateTime = DateTime.MinValue
#End Region

    Public gblnBloquerCreationMandats As Boolean = False
    Public gblnRapprocherRUMUniquementAvecCompteBancaire As Boolean = False
    Public gintNBMaxOpeDecoupage As Integer = 0
    Public gintNBRemiseDecoupeFichier As Integer = 0
    ''' <summary>
    ''' Line cap per output file for DecoupageFichierCFONB; while it keeps its initial -1 the cap
    ''' test there holds after every line, so it has to be set to a positive count before splitting.
    ''' </summary>
    Public gIntMaxNbLignesCFONB As Integer = -1
    Public gblnPreventDecoupage As Boolean = False
    Public gintSMRNBMissivesDecoupeFichier As Integer = 0
    Public gintSMRTailleMaxFichier As Integer = 0
    Public gblnSupprimerExtensionFichierCree As Boolean = False
    ''' <summary>
    ''' Nullable so that "not specified" (Nothing) stays distinct from an explicit True or False.
    ''' </summary>
    Public gblnBatchBookingSCT As Boolean? = Nothing


    ''' <summary>
    ''' Carries one IBAN/BIC mismatch: the file, remittance and operation numbers, the BIC found in
    ''' the file with the bank row it points to, and the suggested BIC with its own bank row.
    ''' </summary>
    Public Structure ErreurCoherence
        Public strNomFichier As String
        Public strIban As String
        Public strBic As String
        Public strBanque As String
        Public strAdd1 As String
        Public strAdd2 As String
        Public strAdd3 As String
        Public strBicSuggere As String
        Public strAdd1Suggere As String
        Public strAdd2Suggere As String
        Public strAdd3Suggere As String
        Public strBanqueSuggere As String
        Public intNumRemise As Integer
        Public intNumOperation As Integer

        Public Sub New(ByVal strNomFichierPP As String, ByVal strIbanPP As String, ByVal strBicPP As String, ByVal drIncoherent As DataRow, ByVal strBicSuggerePP As String, ByVal drRes As DataRow, ByVal intNumRemisePP As Integer, ByVal intNumOperationPP As Integer)
            Me.strNomFichier = strNomFichierPP
            Me.strIban = strIbanPP
            Me.strBic = strBicPP
            Me.strBicSuggere = strBicSuggerePP

            ' Either row may be Nothing, in which case the matching name and address fields stay
            ' Nothing. The bank name and address columns are stored encrypted and are decrypted
            ' here, so the structure holds clear text.
            If drIncoherent IsNot Nothing Then
                Me.strBanque = DeCrypter(drIncoherent.Item("BQE_NOM").ToString)
                Me.strAdd1 = DeCrypter(drIncoherent.Item("BQE_AD1").ToString)
                Me.strAdd2 = DeCrypter(drIncoherent.Item("BQE_AD2").ToString)
                Me.strAdd3 = DeCrypter(drIncoherent.Item("BQE_AD3").ToString)
            End If

            If drRes IsNot Nothing Then
                Me.strBanqueSuggere = DeCrypter(drRes.Item("BQE_NOM").ToString)
                Me.strAdd1Suggere = DeCrypter(drRes.Item("BQE_AD1").ToString)
                Me.strAdd2Suggere = DeCrypter(drRes.Item("BQE_AD2").ToString)
                Me.strAdd3Suggere = DeCrypter(drRes.Item("BQE_AD3").ToString)
            End If

            Me.intNumOperation = intNumOperationPP
            Me.intNumRemise = intNumRemisePP

        End Sub

    End Structure

    ''' <summary>
    ''' Returns 98 minus the mod-97 remainder of the IBAN after its first four characters are moved
    ''' to the end and its letters are turned into two-digit numbers. Given an IBAN with "00" as
    ''' check digits, this yields the key. Given a complete valid IBAN, the remainder is 1, so the
    ''' result is "97", which is the value ControleCoherenceBIC_IBAN tests for.
    ''' </summary>
    Public Function CalculerClefIban(ByVal pValeur As String) As String

        Dim intCompteur As Integer
        Dim intControle As Integer = 0
        Dim intlongueur As Integer
        Dim strBBAN As String
        Dim strCalcul As String
        Dim strChar As String

        ' This value is returned unchanged when any step throws, for example on a Nothing value or
        ' on input shorter than four characters.
        strBBAN = "22" ' Clé de controle par defaut.

        ' The length is taken before the rotation; the rotation keeps the length, so the loop
        ' below still visits every character.
        intlongueur = Len(Trim(pValeur))

        Try

            ' Rotation example: "FR001234" becomes "1234FR00", so the country code and check
            ' digits are read last.
            pValeur = pValeur.Substring(4, pValeur.Length - 4) + pValeur.Substring(0, 4)
            strCalcul = ""
            For intCompteur = 1 To intlongueur
                strChar = Mid(pValeur, intCompteur, 1)

                If Not IsNumeric(strChar) Then
                    ' With this offset "FR" becomes "1527", since F gives 70-55 = 15 and R gives
                    ' 82-55 = 27.
                    strCalcul = strCalcul & (Asc(strChar) - 55).ToString  ' 55 = 65 - 10 : Pour avoir A = 10
                Else
                    strCalcul = strCalcul & strChar
                End If

            Next intCompteur

            ' Bloc de 9 (Taille maximale admissible pour modulo au 97 avec Integer)
            While strCalcul.Length > 9
                ' Nine digits always stay below Integer's limit. The remainder, at most two
                ' digits, is put back in front of the rest, so a 12-digit string becomes the
                ' remainder followed by its last 3 digits, and the loop repeats until no more than
                ' 9 digits remain.
                intControle = CInt(strCalcul.Substring(0, 9)) Mod 97
                strCalcul = intControle & strCalcul.Substring(9)
            End While

            intControle = CInt(strCalcul.Substring(0)) Mod 97
            ' Format pads to two digits, so a remainder of 95 gives "03" and a remainder of 1
            ' gives "97".
            strBBAN = Format(98 - intControle, "00")
        Catch ex As Exception
            ' Erreur dans le calcul de la clé IBAN
        End Try
        CalculerClefIban = strBBAN


    End Function

    ''' <summary>
    ''' Strips the two-letter country code and the two check digits. A value of exactly four
    ''' characters gives "", and a shorter value or Nothing also gives "" through the catch.
    ''' </summary>
    Public Function ConvertirIBANToBBAN(ByVal strIban As String) As String

        Dim strBBAN As String

        Try
            strBBAN = strIban.Substring(4)
        Catch ex As Exception
            Return ""
        End Try

        ConvertirIBANToBBAN = strBBAN

    End Function

    ''' <summary>
    ''' Looks up the country of a RIB by its first ten characters, which are encrypted before
    ''' comparison because the bank table stores them encrypted. In memory mode it tries country FR
    ''' and then MC; with the database it takes the first row whatever its country. It returns "FR"
    ''' when nothing is found or any lookup throws, including on a RIB shorter than ten characters.
    ''' </summary>
    Public Function GetCodePaysFromRib(ByVal strRib As String) As String
        Dim strIBANCountryCode As String = "FR"

        Try
            If gblnModeSansAcces Then
                Dim drwBanque As DataRowView = BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {Crypter(strRib.Substring(0, 10)), Crypter("FR")}, New String() {"UniqueIbanNationalId", "IbanCountryCode"}, BaseDeDonnees.ListeBDDMemoire.SWIFT_BICPlusIBAN_Banque)
                If drwBanque Is Nothing Then drwBanque = BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {Crypter(strRib.Substring(0, 10)), Crypter("MC")}, New String() {"UniqueIbanNationalId", "IbanCountryCode"}, BaseDeDonnees.ListeBDDMemoire.SWIFT_BICPlusIBAN_Banque)
                If drwBanque IsNot Nothing Then strIBANCountryCode = DeCrypter(CStr(drwBanque.Item("IbanCountryCode")))
            Else
                Dim dttBanque As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT IbanCountryCode FROM BANQUE WHERE UniqueIbanNationalId = '" & Crypter(strRib.Substring(0, 10)) & "'", BaseDeDonnees.ListeBDDMemoire.SWIFT_BICPlusIBAN_Banque, True, Nothing, -1, Nothing, Nothing)
                If dttBanque IsNot Nothing AndAlso dttBanque.Rows.Count > 0 Then
                    strIBANCountryCode = DeCrypter(CStr(dttBanque.Rows(0)("IbanCountryCode")))
                End If
            End If
        Catch ex As Exception
        End Try

        Return strIBANCountryCode
    End Function

    ''' <summary>
    ''' Computes 97 minus the remainder of the RIB, taken as a 23-digit number, modulo 97, working
    ''' in five-digit blocks. A RIB whose digits form a multiple of 97 returns "97". A length other
    ''' than 23 returns two spaces, and an exception returns "".
    ''' </summary>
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
            ' Upper-casing first means lower-case letters go through the same letter-to-digit
            ' mapping below.
            intlen = Len(Trim(pValeur))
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
                    ' Worked mapping: "B" gives Chr(66-16) = "2", "K" gives Chr(75-25) = "2", and
                    ' "S" gives Chr(83-33) = "2". Characters other than a space or A-Z add
                    ' nothing, which makes the digit string shorter than 23.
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
            ' A 23-character RIB gives blocks starting at 1, 6, 11, 16 and 21. The last block
            ' holds three digits, so the running remainder is multiplied by 10^3 rather than
            ' 100000 before that block is added. Mid returns text, which VB converts to a number
            ' in the arithmetic.
            For intCompteur = 1 To intlen Step 5
                If intlen - intCompteur + 1 < 5 Then
                    intReste = (intReste * (10 ^ (intlen - intCompteur + 1)) + Mid(strControleRib, intCompteur, 5)) Mod 97
                Else
                    ' The remainder stays below 97, so the remainder times 100000 plus a
                    ' five-digit block stays far under Integer's limit.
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
    ''' Finds the bank code inside a BBAN and looks up the BIC stored for it and the given country.
    ''' It returns that BIC, decrypted, through strCodeBic, and reports whether the BIC is listed
    ''' for the SEPA scheme given by modeSepa. Any exception is reported and gives False.
    ''' </summary>
    Public Function IsSeppable(ByVal strBBAN As String,
                               ByVal modeSepa As ModeSepa,
                               ByRef strCodeBic As String,
                               ByVal strCodePays As String) As Boolean
        Try
            Dim intPositionCodeBanque As Integer = 5
            ' GetTailleCodeBanque also overwrites intPositionCodeBanque from its table and returns
            ' 0 for an unknown country.
            Dim intTailleCodeBanque As String = GetTailleCodeBanque(strCodePays, intPositionCodeBanque)
            Dim strCodeBanque As String = String.Empty
            If strCodePays <> "FR" Then
                ' The stored position is shifted down by 5, so a stored position of 5 reads the
                ' bank code from index 0 of the BBAN. A position that fails to parse is set to 0
                ' by TryParse, which makes the index negative and lands in the catch. For FR the
                ' code is simply the leading characters.
                intPositionCodeBanque -= 5
                strCodeBanque = strBBAN.Substring(intPositionCodeBanque, intTailleCodeBanque)
            Else
                strCodeBanque = Left$(strBBAN, intTailleCodeBanque)
            End If
            ' The stored BIC comes back encrypted and is decrypted before the SEPA check; an empty
            ' result makes IsCodeBicSepable return False.
            Dim strCodeIban As String = SEPARecupererIBAN_BIC_CODE(strCodeBanque, strCodePays)
            Dim strNewCodePays As String = Crypter(strCodePays)
            strCodeBic = DeCrypter(strCodeIban)
            Return IsCodeBicSepable(strCodeBic, modeSepa)
        Catch ex As Exception
            NewPivot.AddEntreeRapportPivot("Problème lors du controle de la sepabilité du BBAN '" & strBBAN & "' : " & ex.ToString())
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the length of the bank identifier for a country and, through the optional ByRef
    ''' parameter, its position. An unknown country or any error gives 0. When a row exists, the
    ''' position is overwritten even if it does not parse, because Integer.TryParse writes 0 on
    ''' failure.
    ''' </summary>
    Public Function GetTailleCodeBanque(ByVal strCodePays As String,
                                        Optional ByRef intPositionCodeBanque As Integer = 5) As Integer

        Try
            Dim drwBanque As DataRowView
            If gblnModeSansAcces Then
                drwBanque = BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {strCodePays}, New String() {"CODE_PAYS"}, BaseDeDonnees.ListeBDDMemoire.SWIFT_BICPlusIBAN_TailleCodeBanque)
                If drwBanque Is Nothing Then Return 0
                Integer.TryParse(drwBanque.Item("BankIdentifierPosition").ToString, intPositionCodeBanque)
                Return Integer.Parse(drwBanque.Item("TAILLE").ToString)
            Else
                ' Apostrophes in the country code are doubled for the SQL literal; in this table
                ' the country code is compared in clear, whereas the BANQUE columns are compared
                ' in encrypted form.
                Dim dtBase As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT TAILLE, BankIdentifierPosition FROM TAILLE_CODE_BANQUE WHERE CODE_PAYS = '" & If(strCodePays, String.Empty).Replace("'", "''") & "';", BaseDeDonnees.ListeBDD.SWIFT_BICPlusIBAN, True, Nothing, -1, Nothing, Nothing)
                If dtBase Is Nothing OrElse dtBase.Rows.Count = 0 Then Return 0
                Integer.TryParse(dtBase.Rows(0).Item("BankIdentifierPosition").ToString, intPositionCodeBanque)
                Return Integer.Parse(dtBase.Rows(0).Item("TAILLE").ToString)
            End If
        Catch ex As Exception
            NewPivot.AddEntreeRapportPivot("Problème lors de la récupération de la taille du code banque pour le pays '" & strCodePays & "' : " & ex.ToString())
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Returns the IbanBicCode stored for a bank code, still encrypted, or "" when no row exists,
    ''' the stored value is empty, or a lookup fails. In database mode the country filter is added
    ''' only when a country is given; memory mode always passes the country as a filter value.
    ''' </summary>
    Public Function SEPARecupererIBAN_BIC_CODE(ByVal strCodeBanque As String,
                                               Optional ByVal strCodePays As String = "") As String

        Try
            If gblnModeSansAcces Then
                Dim drwBanque As DataRowView = BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {Crypter(strCodeBanque), Crypter(strCodePays)}, New String() {"UniqueIbanNationalId", "IbanCountryCode"}, BaseDeDonnees.ListeBDDMemoire.SWIFT_BICPlusIBAN_Banque)
                If drwBanque Is Nothing Then Return ""
                If drwBanque.Item("IbanBicCode").ToString = String.Empty Then
                    ' The jump reaches the shared exit that returns "", so an empty stored code is
                    ' treated like a missing row.
                    GoTo renvoyerVidePourExceptionEtPourValeurNulleDansLaBase
                Else
                    Return drwBanque.Item("IbanBicCode")
                End If
            Else
                Dim strRequeteSQL As String = " SELECT IbanBicCode FROM BANQUE WHERE UniqueIbanNationalId = '" & Crypter(strCodeBanque) & "' "
                If strCodePays <> "" Then strRequeteSQL &= " AND IbanCountryCode = '" & Crypter(strCodePays) & "' "
                strRequeteSQL &= ";"

                Dim dtBanque As New DataTable
                dtBanque = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, BaseDeDonnees.ListeBDD.SWIFT_BICPlusIBAN, True, Nothing, -1, Nothing, Nothing)

                If dtBanque Is Nothing OrElse dtBanque.Rows.Count = 0 Then
                    Return ""
                End If
                Return dtBanque.Rows(0).Item("IBANBICCODE").ToString()
            End If
        Catch ex As Exception
            NewPivot.AddEntreeRapportPivot("Problème lors de la récupération du code BIC pour le code banque '" & strCodeBanque & "' : " & ex.ToString())
            Return ""
        End Try

renvoyerVidePourExceptionEtPourValeurNulleDansLaBase:

        Return ""

    End Function

    ''' <summary>
    ''' True only when the BIC is 8 or 11 characters long and is listed for the scheme in
    ''' LISTE_BIC_SEPA. An 8-character code must match exactly; an 11-character code may match in
    ''' full or through its first eight characters. Any other length, an empty value, a missing row
    ''' or an exception gives False.
    ''' </summary>
    Public Function IsCodeBicSepable(ByVal strCodeIbanBic As String,
                                     ByVal modeSepa As ModeSepa) As Boolean

        Try
            If TransformeCStr(strCodeIbanBic, False, True) = "" Then
                Return False
            End If

            ' The Select below only maps the mode to the scheme text stored in the list; SCT is
            ' kept if the mode matches neither case.
            Dim strScheme As String = "SCT"

            Select Case modeSepa
                Case General.ModeSepa.SCT
                    strScheme = "SCT"
                Case General.ModeSepa.SDD
                    strScheme = "SDD"
            End Select

            If strCodeIbanBic.Length = 8 Then
                If gblnModeSansAcces Then
                    Dim drwBanque As DataRowView = BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {Crypter(strCodeIbanBic), Crypter(strScheme)}, New String() {"CODE_BIC", "SCHEME"}, BaseDeDonnees.ListeBDDMemoire.BPBICSEPA)
                    ' The row must carry a validity date no later than now, so a listed BIC whose
                    ' validity starts in the future is refused.
                    If drwBanque IsNot Nothing AndAlso DirectCast(drwBanque.Item("DATE_VALIDITE"), DateTime) <= DateTime.Now Then
                        'OK
                    Else
                        Return False
                    End If
                Else
                    'recuperation des codes BIC complets
                    Dim dtBanque As DataTable
                    ' DATEDIFF('d', DATE_VALIDITE, NOW) >= 0 expresses the start-date rule in
                    ' whole days: the validity date must be today or earlier. The code and scheme
                    ' are encrypted before comparison because the list stores them encrypted.
                    dtBanque = BaseDeDonnees.RecupererDonneesBase("SELECT *  FROM LISTE_BIC_SEPA " & " WHERE CODE_BIC = '" & Crypter(strCodeIbanBic) & "'  AND SCHEME ='" & Crypter(strScheme) & "'   AND DATEDIFF('d', DATE_VALIDITE, NOW) >=0 ;", BaseDeDonnees.ListeBDD.BPBICSEPA, True, Nothing, -1, Nothing, Nothing)
                    If dtBanque Is Nothing OrElse dtBanque.Rows.Count = 0 Then
                        Return False
                    End If
                End If
            ElseIf strCodeIbanBic.Length = 11 Then
                If gblnModeSansAcces Then
                    ' In memory mode either lookup returning a row is enough; this branch reads no
                    ' validity date.
                    If BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {Crypter(strCodeIbanBic), Crypter(strScheme)}, New String() {"CODE_BIC", "SCHEME"}, BaseDeDonnees.ListeBDDMemoire.BPBICSEPA) IsNot Nothing OrElse _
                       BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {Crypter(GeneralSubstring(strCodeIbanBic, 0, 8)), Crypter(strScheme)}, New String() {"CODE_BIC", "SCHEME"}, BaseDeDonnees.ListeBDDMemoire.BPBICSEPA) IsNot Nothing Then
                        'OK
                    Else
                        Return False
                    End If
                Else
                    'recuperation des codes BIC complets ou réduits
                    Dim dtBanque As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM LISTE_BIC_SEPA " & _
                                                           " WHERE (CODE_BIC = '" & Crypter(strCodeIbanBic) & "' " & _
                                                           " OR CODE_BIC = '" & Crypter(GeneralSubstring(strCodeIbanBic, 0, 8)) & "') " & _
                                                           " AND SCHEME ='" & Crypter(strScheme) & "'" & _
                                                           " AND DATEDIFF('d', DATE_VALIDITE, NOW) >=0 ;", BaseDeDonnees.ListeBDD.BPBICSEPA, True, Nothing, -1, Nothing, Nothing)
                    If dtBanque Is Nothing OrElse dtBanque.Rows.Count = 0 Then
                        Return False
                    End If
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            NewPivot.AddEntreeRapportPivot("Problème lors de la vérification de la sépabilité du code bic '" & strCodeIbanBic & "' : " & ex.ToString())
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Turns the WHERE part of a SELECT text into the key array that a DataView.Find call needs.
    ''' For each column named in strSortMethod (comma-separated, in order), it collects the literal
    ''' compared with that column. For example, conditions CODE_BIC = 'X' AND SCHEME ='Y' with sort
    ''' "CODE_BIC, SCHEME" give {"X", "Y"}. Text that is not a SELECT, a parse exception, or an
    ''' empty condition part gives Nothing.
    ''' </summary>
    Public Function GetFormatedConditionsFromRequeteSQLForDataViewFindMethod(ByVal strRequeteSQL As String, _
                                                                             ByVal strSortMethod As String) As Object()

        strRequeteSQL = strRequeteSQL.Trim()

        Dim strConditions As String
        Try
            ' The first word up to the first space decides the kind of statement; text without a
            ' space throws and returns Nothing.
            Dim strMotCleSQL As String = strRequeteSQL.Substring(0, strRequeteSQL.IndexOf(" ")).ToUpper

            If strMotCleSQL = "SELECT" Then
                ' Everything after the first "WHERE" (matched case-sensitively) is kept as the
                ' condition part.
                strConditions = strRequeteSQL.Substring(strRequeteSQL.IndexOf("WHERE") + "WHERE".Length).Trim

                'Effacer le dernier ;
                If strConditions.LastIndexOf(";") = strConditions.Length - 1 Then strConditions = strConditions.Remove(strConditions.LastIndexOf(";"), 1)

                'Effacer le nom de la table devant la colonne dont on fait un tri.
                strConditions = strConditions.Replace(GetNomTableFromRequeteSQL(strRequeteSQL) & ".", "")

                'Formatage des conditions pour le tri par la méthode find d'une DataView
                If strConditions.ToUpper.Contains("DATEDIFF") Then
                    ' DataView cannot evaluate DATEDIFF, so that condition is rewritten as a plain
                    ' date comparison on its second argument. For DATEDIFF('d', DATE_VALIDITE,
                    ' NOW) >=0 the arguments are 'd', DATE_VALIDITE and NOW, and the value is 0.
                    ' The reference date is therefore today and the operator flips to <=, giving
                    ' DATE_VALIDITE <= #today#.
                    Dim DateDiff As String = GetNextSQLConditions(strConditions, "DATEDIFF")

                    Dim strOperateur As String = GetOperateurSQLDeCondition(DateDiff)
                    Dim strArg1 As String = GetArgumentFonctionSQL(DateDiff, 1)
                    Dim strArg2 As String = GetArgumentFonctionSQL(DateDiff, 2)
                    Dim strArg3 As String = GetArgumentFonctionSQL(DateDiff, 3)

                    Dim strValeurEntiere As String = GetArgumentDeOperateur(DateDiff, strOperateur, False)

                    Dim dateReference As DateTime = Now

                    ' The reference date moves only for the 'd' unit with NOW as third argument
                    ' and a numeric right-hand value; otherwise it stays at the current moment, of
                    ' which only the date part is written.
                    If strArg3.ToUpper = "NOW" AndAlso IsAllDigit(strValeurEntiere) AndAlso _
                        strArg1.ToLower.Replace("'", "") = "d" Then
                        'Premier cas : >= , >
                        If strOperateur = ">=" OrElse strOperateur = ">" Then
                            dateReference = Date.Today.AddDays(Double.Parse(strValeurEntiere))
                            'deuxieme cas : <= , <
                        ElseIf strOperateur = "<" OrElse strOperateur = "<=" Then
                            dateReference = Date.Today.AddDays(-1 * Double.Parse(strValeurEntiere))
                        End If
                    End If

                    ' The operator is mirrored because the column moves from inside DATEDIFF to
                    ' the left side: a day count from the column to now being at least 0 means the
                    ' column is at most today.
                    Select Case strOperateur
                        Case ">" : strOperateur = "<"
                        Case ">=" : strOperateur = "<="
                        Case "<" : strOperateur = ">"
                        Case "<=" : strOperateur = ">="
                    End Select

                    ' Dates are written as the #month/day/year# literal form that DataColumn
                    ' expressions read.
                    Dim strDiffDate As String = String.Format(strArg2 & " " & strOperateur & " #{0}#", dateReference.ToString("MM/dd/yyyy"))

                    strConditions = strConditions.Replace(DateDiff, strDiffDate)

                End If

            Else
                Return Nothing
            End If

        Catch ex As Exception
            Return Nothing
        End Try

        If strConditions = "" Then Return Nothing

        Dim arrConditionsFindMethod(0) As Object 'Tableau contenant le résultat = ensemble des conditions 
        ' The sort columns fix the key order, so the output array follows this list and not the
        ' order of the conditions in the query.
        Dim lstConditionsSortMethod As List(Of String) = DecoupeString(strSortMethod, ",") 'conditions de tri (ou ? clé primaire)
        Dim lstConditions As List(Of String) = GetAllSQLConditions(strConditions) 'toutes les conditions

        Dim arrValeurConditions(0) As Object 'Tableau avec valeurs des chaines décodées de méthode SQL

        For Each strConditionSortMethod As String In lstConditionsSortMethod

            For Each strCondition As String In lstConditions

                ' For a matching condition, the value taken is whichever side of the operator is
                ' not exactly the column name; it is then trimmed and stripped of one pair of
                ' surrounding single quotes.
                If strCondition.Contains(strConditionSortMethod) Then
                    Dim strOperateur As String = GetOperateurSQLDeCondition(strCondition)
                    Dim strValeur As String
                    If GetArgumentDeOperateur(strCondition, strOperateur, True) = strConditionSortMethod Then
                        strValeur = GetArgumentDeOperateur(strCondition, strOperateur, False)
                    Else
                        strValeur = GetArgumentDeOperateur(strCondition, strOperateur, True)
                    End If
                    strValeur = strValeur.Trim()

                    If strValeur(0) = "'" AndAlso strValeur(strValeur.Length - 1) = "'" Then
                        strValeur = strValeur.Remove(0, 1)
                        strValeur = strValeur.Remove(strValeur.Length - 1, 1)
                    End If

                    ' The array starts with one empty slot: the first value fills it and each
                    ' later value grows the array by one. If nothing matches, the result is a
                    ' one-element array holding Nothing.
                    If arrValeurConditions(0) = Nothing Then
                        arrValeurConditions(0) = strValeur
                    Else
                        ReDim Preserve arrValeurConditions(arrValeurConditions.Length)
                        arrValeurConditions(arrValeurConditions.Length - 1) = strValeur
                    End If
                End If

            Next
        Next

        arrConditionsFindMethod = arrValeurConditions

        Return arrConditionsFindMethod

    End Function

    ''' <summary>
    ''' Splits on AND, then splits each piece on OR and appends every OR part not already present,
    ''' keeping the AND pieces as well. "A AND B OR C" gives A, B OR C, B, C. The loop walks a
    ''' snapshot taken with ToArray because items are added to the list during the loop.
    ''' </summary>
    Public Function GetAllSQLConditions(ByVal strConditions As Object) As List(Of String)

        Dim lstConditions As New List(Of String)

        lstConditions = DecoupeString(strConditions, "AND")

        Dim lstDecoupageOR As List(Of String)

        For Each obj As String In lstConditions.ToArray()

            lstDecoupageOR = DecoupeString(obj, "OR")

            For Each objOR As String In lstDecoupageOR

                If Not lstConditions.Contains(objOR) Then lstConditions.Add(objOR)

            Next

        Next

        Return lstConditions

    End Function

    ''' <summary>
    ''' Uses the same parsing and DATEDIFF rewrite as the DataView.Find variant, but returns the
    ''' whole condition text as a RowFilter expression. Text that is not a SELECT, or an exception,
    ''' gives "". For example, "SELECT * FROM T WHERE T.A = 1;" gives "A = 1".
    ''' </summary>
    Public Function GetFormatedConditionsFromRequeteSQLForRowFilter(ByVal strRequeteSQL As String) As String

        Dim strConditions As String = ""
        strRequeteSQL = strRequeteSQL.Trim()
        Try
            Dim strMotCleSQL As String = strRequeteSQL.Substring(0, strRequeteSQL.IndexOf(" ")).ToUpper

            If strMotCleSQL = "SELECT" Then
                strConditions = strRequeteSQL.Substring(strRequeteSQL.IndexOf("WHERE") + "WHERE".Length).Trim

                'Effacer le dernier ;
                If strConditions.LastIndexOf(";") = strConditions.Length - 1 Then strConditions = strConditions.Remove(strConditions.LastIndexOf(";"), 1)

                'Effacer le nom de la table devant la colonne dont on fait un tri.
                strConditions = strConditions.Replace(GetNomTableFromRequeteSQL(strRequeteSQL) & ".", "")

                'Formatage des conditions pour le tri par la méthode RowFilter d'une DataTable
                If strConditions.ToUpper.Contains("DATEDIFF") Then
                    Dim DateDiff As String = GetNextSQLConditions(strConditions, "DATEDIFF")

                    Dim strOperateur As String = GetOperateurSQLDeCondition(DateDiff)
                    Dim strArg1 As String = GetArgumentFonctionSQL(DateDiff, 1)
                    Dim strArg2 As String = GetArgumentFonctionSQL(DateDiff, 2)
                    Dim strArg3 As String = GetArgumentFonctionSQL(DateDiff, 3)

                    Dim strValeurEntiere As String = GetArgumentDeOperateur(DateDiff, strOperateur, False)

                    Dim dateReference As DateTime = Now

                    If strArg3.ToUpper = "NOW" AndAlso IsAllDigit(strValeurEntiere) AndAlso _
                        strArg1.ToLower.Replace("'", "") = "d" Then
                        'Premier cas : >= , >
                        If strOperateur = ">=" OrElse strOperateur = ">" Then
                            dateReference = Date.Today.AddDays(Double.Parse(strValeurEntiere))
                            'deuxieme cas : <= , <
                        ElseIf strOperateur = "<" OrElse strOperateur = "<=" Then
                            dateReference = Date.Today.AddDays(-1 * Double.Parse(strValeurEntiere))
                        End If
                    End If

                    Select Case strOperateur
                        Case ">" : strOperateur = "<"
                        Case ">=" : strOperateur = "<="
                        Case "<" : strOperateur = ">"
                        Case "<=" : strOperateur = ">="
                    End Select

                    Dim strDiffDate As String = String.Format(strArg2 & " " & strOperateur & " #{0}#", dateReference.ToString("MM/dd/yyyy"))

                    strConditions = strConditions.Replace(DateDiff, strDiffDate)

                End If

            Else
                Return ""
            End If

        Catch ex As Exception
            Return ""
        End Try

        Return strConditions

    End Function

    ''' <summary>
    ''' Builds the initial load query for an in-memory table. The part after the first underscore is
    ''' the database table name, so "1000_BANQUE" selects from BANQUE. BANQUE is limited to rows for
    ''' country FR and LISTE_BIC_SEPA to the SCT scheme, both compared in encrypted form; any other
    ''' name returns "".
    ''' </summary>
    Public Function GetRequetePremiereInitialisation(ByVal strNomTableDataSet As String) As String

        Dim strRequeteSQL As String = ""

        Select Case strNomTableDataSet
            Case "1000_TAILLE_CODE_BANQUE"
                strRequeteSQL = "SELECT * FROM " & strNomTableDataSet.Substring(strNomTableDataSet.IndexOf("_") + 1)
                Exit Select
            Case "1000_BANQUE"
                strRequeteSQL = "SELECT * FROM " & strNomTableDataSet.Substring(strNomTableDataSet.IndexOf("_") + 1) & " WHERE IbanCountryCode = '" & Crypter("FR") & "'"
                Exit Select
            Case "1100_LISTE_BIC_SEPA"
                strRequeteSQL = "SELECT * FROM " & strNomTableDataSet.Substring(strNomTableDataSet.IndexOf("_") + 1) & " WHERE SCHEME = '" & Crypter("SCT") & "'"
                Exit Select
        End Select

        Return strRequeteSQL

    End Function

    ''' <summary>
    ''' Returns the trimmed text on the left or right of the first occurrence of the operator. For
    ''' "SCHEME ='Y'" with "=", the left side is "SCHEME" and the right side is "'Y'". Returns ""
    ''' when the operator is absent.
    ''' </summary>
    Public Function GetArgumentDeOperateur(ByVal strCondition As String, ByVal strOperateur As String, _
                                            ByVal blnGauche As Boolean) As String

        Dim strArgument As String = ""

        If Not strCondition.Contains(strOperateur) Then Return ""

        If Not blnGauche Then
            strArgument = strCondition.Substring(strCondition.IndexOf(strOperateur) + strOperateur.Length).Trim()
        Else
            strArgument = strCondition.Substring(0, strCondition.IndexOf(strOperateur)).Trim()
        End If

        Return strArgument

    End Function

    ''' <summary>
    ''' Returns the 1-based nth argument of a function call by scanning the characters while
    ''' tracking parenthesis depth and the number of commas seen. Characters are kept while the
    ''' depth is 1 and exactly n-1 commas have passed. The first such character is the opening
    ''' parenthesis or the comma itself, and it is skipped.
    ''' </summary>
    Public Function GetArgumentFonctionSQL(ByVal strFonction As String, ByVal intNumeroArgument As Integer) As String

        Dim strArgument As String = ""

        If strFonction.Length = 0 Then Return ""

        Try

            Dim intNbParentheseOuverte As Integer = 0
            Dim intNbVirgule As Integer = 0
            Dim sb As New StringBuilder
            Dim blnFirstChar As Boolean = True

            For i As Integer = 0 To strFonction.Length - 1

                If strFonction(i) = "(" Then
                    intNbParentheseOuverte += 1
                End If

                If strFonction(i) = ")" Then
                    intNbParentheseOuverte -= 1
                End If

                If strFonction(i) = "," Then
                    intNbVirgule += 1
                End If

                ' For DATEDIFF('d', DATE_VALIDITE, NOW) and n = 2, collection starts after the
                ' first comma and stops at the second, giving DATE_VALIDITE after trimming. For
                ' the last argument, the closing parenthesis drops the depth to 0 before this
                ' test, so it is not kept.
                If intNbParentheseOuverte = 1 AndAlso intNbVirgule = intNumeroArgument - 1 Then
                    If Not blnFirstChar Then
                        sb.Append(strFonction(i))
                    End If
                    blnFirstChar = False
                End If

                ' Ends the scan at the comma that closes the wanted argument.
                If sb.Length > 0 AndAlso intNbVirgule = intNumeroArgument Then
                    Exit For
                End If

            Next

            strArgument = sb.ToString.Trim()

        Catch ex As Exception
            Return ""
        End Try

        Return strArgument

    End Function

    ''' <summary>
    ''' Two-character operators are tested first, so "&gt;=" is not reported as "&gt;" or "=" and
    ''' "&lt;&gt;" is not reported as "&lt;". The first match in this order wins, and "" means no
    ''' operator was found.
    ''' </summary>
    Public Function GetOperateurSQLDeCondition(ByVal strCondition As String) As String

        If strCondition.Contains(">=") Then Return ">="
        If strCondition.Contains("<=") Then Return "<="
        If strCondition.Contains("<>") Then Return "<>"
        If strCondition.Contains(">") Then Return ">"
        If strCondition.Contains("<") Then Return "<"
        If strCondition.Contains("=") Then Return "="

        Return ""

    End Function

    ''' <summary>
    ''' Returns the fragment that starts at the first case-insensitive occurrence of the word and
    ''' ends before the earliest ")", "AND", "OR" or ";" after it. A ")" is ignored when an "("
    ''' precedes it in the fragment, so a function's own closing parenthesis does not end the
    ''' fragment: "DATEDIFF('d', X, NOW) &gt;=0 ;" gives "DATEDIFF('d', X, NOW) &gt;=0". Returns ""
    ''' if the word is absent.
    ''' </summary>
    Public Function GetNextSQLConditions(ByVal strRequeteSQL As String, ByVal strStartingWord As String) As String

        Dim strNext As String = ""

        Dim strEndingWords() As String = New String() {")", "AND", "OR", ";"}

        strStartingWord = strStartingWord.ToUpper

        If strRequeteSQL.ToUpper.Contains(strStartingWord) Then

            strNext = strRequeteSQL.Substring(strRequeteSQL.ToUpper.IndexOf(strStartingWord))

            ' Starting at the fragment length means that, when no terminator is found, the whole
            ' remainder is kept.
            Dim intPositionMinimaleMotCle As Integer = strNext.Length

            For Each str As String In strEndingWords
                Dim intPositionMotCle = strNext.ToUpper.IndexOf(str)

                If intPositionMotCle = -1 Then Continue For

                'Si c'est une parenthèse fermante, on vérifie avant de l'accepter comme séparateur si
                'aucune parenthèse ouvrante ne lui correspond.
                If str = ")" AndAlso strNext.Substring(0, intPositionMotCle).Contains("(") Then
                    Continue For
                End If

                If intPositionMotCle <> -1 AndAlso intPositionMotCle < intPositionMinimaleMotCle Then
                    intPositionMinimaleMotCle = intPositionMotCle
                End If
            Next

            If intPositionMinimaleMotCle <> -1 Then
                strNext = strNext.Substring(0, intPositionMinimaleMotCle)
            End If

        End If

        Return strNext.Trim()


    End Function

    ''' <summary>
    ''' Returns, in upper case, the text between the first FROM and the following WHERE, so "select
    ''' * from Banque where x=1" gives "BANQUE". A query without WHERE, or one that is not a SELECT,
    ''' gives "".
    ''' </summary>
    Public Function GetNomTableFromRequeteSQL(ByVal strRequeteSQL As String) As String

        strRequeteSQL = strRequeteSQL.ToUpper.Trim
        Dim strNomTable As String = ""
        Try
            Dim strMotCleSQL As String = strRequeteSQL.Substring(0, strRequeteSQL.IndexOf(" "))
            If strMotCleSQL = "SELECT" Then
                strNomTable = strRequeteSQL.Substring(strRequeteSQL.IndexOf("FROM") + "FROM".Length)
                strNomTable = strNomTable.Substring(0, strNomTable.IndexOf("WHERE")).Trim
            Else
                Return ""
            End If
        Catch ex As Exception
            Return ""
        End Try

        Return strNomTable

    End Function

    ''' <summary>
    ''' Joins the values into a comma-separated sort list. Blank values before the first non-blank
    ''' one are skipped without a separator, and a comma left at the end is removed. For example,
    ''' {"", "A", "B"} gives "A, B".
    ''' </summary>
    Public Function GetStringFromArrayForSortOfDataview(ByVal objList() As Object) As String

        Dim strListe As String = ""

        Dim blnFirstFieldHasBeenFound As Boolean = True

        For Each obj As Object In objList

            If Not blnFirstFieldHasBeenFound Then strListe &= ", "

            If obj.ToString.Trim <> "" Then
                strListe &= obj.ToString
                blnFirstFieldHasBeenFound = False
            End If

        Next

        If strListe.Trim.LastIndexOf(",") = strListe.Trim.Length - 1 Then strListe = strListe.Remove(strListe.LastIndexOf(","), 1)

        Return strListe

    End Function

    ''' <summary>
    ''' Deletes the backup file named by gstrFileBak only when Bpeuro.ini, next to the executable,
    ''' holds SupprimerFichierBAK=True in section GENERAL. The test is case-sensitive, and a missing
    ''' key reads as "-1", which keeps the file.
    ''' </summary>
    Public Sub TestSuppressionFichierBak()

        Dim strPathIniTFC As String = My.Application.Info.DirectoryPath & "\" & "Bpeuro.ini"
        Dim gestionnaireFichierIniTFC As New GestionDesFichiersIni.GestionFichierIni(strPathIniTFC)
        Dim strSuppressionFichierBAK As String = gestionnaireFichierIniTFC.LireINI("GENERAL", "SupprimerFichierBAK", "-1")

        If strSuppressionFichierBAK = "True" Then
            If File.Exists(gstrFileBak) Then
                File.Delete(gstrFileBak)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds a replacement remittance reference from two parts: the first 30 characters of the
    ''' reference after ComblerString widens it to 35, and the remittance number filled with "0" to
    ''' five characters. ControleCoherenceBIC_IBAN uses it when a PmtInfId repeats. The Substring
    ''' needs the first call to return at least 30 characters.
    ''' </summary>
    Public Function RenumerotationAutomatiqueRemises(ByVal ref As String, ByVal intRemise As Integer) As String

        Return ComblerString(ref, False, " ", 35).Substring(0, 30) & ComblerString(CStr(intRemise), True, "0", 5)

    End Function

    ''' <summary>
    ''' Splits on a delimiter found case-insensitively, trimming the pieces and dropping empty ones,
    ''' so "a, b,,c" split on "," gives a, b, c. Empty text or Nothing gives an empty list, and text
    ''' without the delimiter gives a one-item list. Errors are reported and give an empty list.
    ''' </summary>
    Public Function DecoupeString(ByVal strTexte As String, ByVal strDelimitateur As String) As List(Of String)

        Try

            Dim lstDecoupeString As New List(Of String)

            If strTexte = "" Then
                Return lstDecoupeString
            End If

            If Not strTexte.Contains(strDelimitateur) Then
                lstDecoupeString.Add(strTexte.Trim())
                Return lstDecoupeString
            End If

            Do
                Dim strDecoupe As String = strTexte.Substring(0, strTexte.ToUpper.IndexOf(strDelimitateur.ToUpper))
                If strDecoupe <> "" Then
                    lstDecoupeString.Add(strDecoupe.Trim())
                End If

                strTexte = strTexte.Substring(strTexte.ToUpper.IndexOf(strDelimitateur.ToUpper) + strDelimitateur.Length).Trim()

            Loop While strTexte.Contains(strDelimitateur)

            If strTexte <> "" Then lstDecoupeString.Add(strTexte.Trim())

            Return lstDecoupeString

        Catch ex As Exception
            NewPivot.AddEntreeRapportPivot("Problème lors du découpage de '" & strTexte & "' avec le délimitateur '" & strDelimitateur & "' : " & If(gblnDebug, ex.ToString(), ex.Message))
            Return New List(Of String)
        End Try


    End Function

    ''' <summary>
    ''' True for any text that Double.Parse accepts in the current culture, so signs, decimal
    ''' separators and surrounding spaces pass as well as digits. "-2" gives True, while "" and
    ''' Nothing give False.
    ''' </summary>
    Public Function IsAllDigit(ByVal strTexte As String) As Boolean

        Try
            Double.Parse(strTexte)
        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Scales the amount to whole minor units, so 12.34 with two decimals gives 1234.
    ''' Convert.ToInt64 rounds halves to the nearest even value, so 0.125 with two decimals (12.5)
    ''' gives 12. The result is returned as a Double.
    ''' </summary>
    Public Function FormaterMontantRemise(ByVal dlnMontantAFormater As Double,
                                          Optional ByVal intNBDecimales As Integer = 2) As Double
        Return Convert.ToInt64(dlnMontantAFormater * (10 ^ intNBDecimales))
    End Function

    ''' <summary>
    ''' Produces intSize + 1 characters, because the loop runs from 0 to intSize. Codes are drawn
    ''' from 48 to 121 and redrawn while they fall in 58-63 or 91-96, which leaves digits, "@", A-Z
    ''' and a-y. The draw made before the While is always replaced.
    ''' </summary>
    Public Function RandomString(ByVal intSize As Integer) As String

        Dim builder As StringBuilder = New StringBuilder
        Dim random As Random = New Random()
        Dim i As Integer
        Dim ascii As Integer

        For i = 0 To intSize
            ascii = random.Next(48, 122)

            While True
                ascii = random.Next(48, 122)

                If (Not (ascii >= 58 AndAlso ascii <= 63)) Then
                    If Not (ascii >= 91 AndAlso ascii <= 96) Then
                        Exit While
                    End If
                End If
            End While

            builder.Append(Char.ConvertFromUtf32(ascii))
        Next

        Return builder.ToString()

    End Function

    ''' <summary>
    ''' Reads three layouts: five digits ddmmy, six digits ddmmyy (year taken as 20yy), or eight
    ''' digits yyyymmdd. Any other length, or non-numeric text, returns DateTime.MinValue.
    ''' </summary>
    Public Function TransmissionFormaterDates(ByVal strDateAFormater As String) As Date
        Dim dateRetour As Date = DateTime.MinValue
        Dim intAnnee As Integer
        Dim intMois As Integer
        Dim intJour As Integer

        If strDateAFormater.Length = 5 And IsNumeric(strDateAFormater) Then

            ' In the five-digit form only the last digit of the year is present. It is combined
            ' with the tens digit of the current year (tens digit × 10 + digit) and passed to
            ' DateSerial as a two-digit year. If the resulting year is earlier than the year three
            ' years back, ten years are added.
            intAnnee = CInt(Mid(strDateAFormater, 5, 1))
            intMois = CInt(Mid(strDateAFormater, 3, 2))
            intJour = CInt(Mid(strDateAFormater, 1, 2))

            Dim strDate As String = Now.ToString("yyyy").Substring(2, 1)

            dateRetour = DateSerial(intAnnee + (TransformeCInt(strDate, 0D) * 10), intMois, intJour)

            If DateDiff(DateInterval.Year, dateRetour, Now.AddYears(-3)) > 0 Then
                dateRetour = dateRetour.AddYears(10)
            End If

        ElseIf strDateAFormater.Length = 6 And IsNumeric(strDateAFormater) Then
            dateRetour = DateSerial(CInt("20" & Mid(strDateAFormater, 5, 2)), CInt(Mid(strDateAFormater, 3, 2)), CInt(Mid(strDateAFormater, 1, 2)))
        ElseIf strDateAFormater.Length = 8 And IsNumeric(strDateAFormater) Then
            dateRetour = DateSerial(CInt(Mid(strDateAFormater, 1, 4)), CInt(Mid(strDateAFormater, 5, 2)), CInt(Mid(strDateAFormater, 7, 2)))
        End If

        Return dateRetour
    End Function

    ''' <summary>
    ''' Inverse of FormaterMontantRemise: 1234 with two decimals gives 12.34.
    ''' </summary>
    Public Function TransmissionFormaterMontant(ByVal dblMontant As Double,
                                                Optional ByVal intDecimal As Integer = 2) As Double

        Return dblMontant / (10 ^ intDecimal)
    End Function

    ''' <summary>
    ''' Returns the value after "/convertip=" from the first argument that contains the switch,
    ''' matched case-insensitively, with double quotes removed; returns "" when the switch is
    ''' absent.
    ''' </summary>
    Public Function GetConvertIP(ByVal strArgs() As String) As String

        For Each arg As String In strArgs

            If arg.ToLower.Contains("/convertip") Then
                Return arg.Substring(arg.ToLower.IndexOf("/convertip") + "/convertip=".Length).Replace("""", "")
            End If

        Next

        Return ""

    End Function

    ''' <summary>
    ''' The /monooperation switch, anywhere in the arguments, sets gBlnDecoupageMonoOperation as a
    ''' side effect, whether or not /filetocut is present.
    ''' </summary>
    Public Function GetFileToCut(ByVal strArgs() As String) As String

        For Each argtmp As String In strArgs
            If argtmp.ToLower.Contains("/monooperation") Then
                gBlnDecoupageMonoOperation = True
            End If
        Next

        For Each arg As String In strArgs

            If arg.ToLower.Contains("/filetocut") Then
                Return arg.Substring(arg.ToLower.IndexOf("/filetocut") + "/filetocut=".Length).Replace("""", "")
            End If

        Next

        Return ""

    End Function

    ''' <summary>
    ''' This reader and the other path and value readers below keep any double quotes inside the
    ''' value, unlike GetConvertIP, GetFileToCut and GetArgumentLigneDeCommande.
    ''' </summary>
    Public Function GetFileFrom(ByVal strArgs() As String) As String

        For Each arg As String In strArgs

            If arg.ToLower.Contains("/filefrom") Then
                Return arg.Substring(arg.ToLower.IndexOf("/filefrom") + "/filefrom=".Length)
            End If

        Next

        Return ""

    End Function

    Public Function GetFileTo(ByVal strArgs() As String) As String

        For Each arg As String In strArgs

            If arg.ToLower.Contains("/fileto") Then
                Return arg.Substring(arg.ToLower.IndexOf("/fileto") + "/fileto=".Length)
            End If

        Next

        Return ""

    End Function

    Public Function GetFileErr(ByVal strArgs() As String) As String

        For Each arg As String In strArgs

            If arg.ToLower.Contains("/fileerr") Then
                Return arg.Substring(arg.ToLower.IndexOf("/fileerr") + "/fileerr=".Length)
            End If

        Next

        Return ""

    End Function

    Public Function GetFileBak(ByVal strArgs() As String) As String

        For Each arg As String In strArgs

            If arg.ToLower.Contains("/filebak") Then
                Return arg.Substring(arg.ToLower.IndexOf("/filebak") + "/filebak=".Length)
            End If

        Next

        Return ""

    End Function

    Public Function GetICS(ByVal strArgs() As String) As String

        For Each arg As String In strArgs

            If arg.ToLower.Contains("/ics") Then
                Return arg.Substring(arg.ToLower.IndexOf("/ics") + "/ics=".Length)
            End If

        Next

        Return ""

    End Function

    ''' <summary>
    ''' Presence-only switch: any argument containing the name returns True, and no value is read.
    ''' </summary>
    Public Function GetIsFromSev2(ByVal strArgs() As String) As Boolean

        For Each arg As String In strArgs

            If arg.ToLower.Contains("/fromsev2") Then
                Return True
            End If

        Next

        Return False

    End Function

    Public Function GetIsListageArgument(ByVal strArgs() As String) As Boolean

        For Each arg As String In strArgs

            If arg.ToLower.Contains("/?") Then
                Return True
            End If

        Next

        Return False

    End Function

    Public Function GetFileRapportConversion(ByVal strArgs() As String) As String

        For Each arg As String In strArgs

            If arg.ToLower.Contains("/rapportconversion") Then
                Return arg.Substring(arg.ToLower.IndexOf("/rapportconversion") + "/rapportconversion=".Length)
            End If

        Next

        Return ""

    End Function

    Public Function GetFileRapportFormate(ByVal strArgs() As String) As String

        For Each arg As String In strArgs

            If arg.ToLower.Contains("/rapportformate") Then
                Return arg.Substring(arg.ToLower.IndexOf("/rapportformate") + "/rapportformate=".Length)
            End If

        Next

        Return ""

    End Function

    Public Function GetPasRenommageCamt54(ByVal strArgs() As String) As Boolean

        For Each arg As String In strArgs

            If arg.ToLower.Contains("/norenamecamt54") Then
                Return True
            End If

        Next

        Return False

    End Function

    ''' <summary>
    ''' Generic form of the readers above: the value follows strNomArgument plus "=", quotes are
    ''' removed, and the first argument whose lower-case text contains the name wins. Because
    ''' matching uses Contains, an argument whose own name includes this name as a substring also
    ''' matches.
    ''' </summary>
    Public Function GetArgumentLigneDeCommande(ByVal strArgs() As String, ByVal strNomArgument As String) As String

        For Each arg As String In strArgs
            If arg.ToLower.Contains(strNomArgument.ToLower) Then
                Return arg.Substring(arg.ToLower.IndexOf(strNomArgument.ToLower) + (strNomArgument.ToLower & "=").Length).Replace("""", "")
            End If
        Next

        Return ""

    End Function

    Public Function GetCreationCompteAuto(ByVal strArgs() As String) As Boolean
        For Each arg As String In strArgs

            If arg.ToLower.Contains("/creationcompteauto") Then
                Return True
            End If

        Next

        Return False
    End Function

    ''' <summary>
    ''' Returns Nothing, not "", when /profil is absent.
    ''' </summary>
    Public Function GetProfil(ByVal strArgs() As String) As String
        For Each arg As String In strArgs

            If arg.ToLower.Contains("/profil") Then
                Return arg.Substring(arg.ToLower.IndexOf("/profil") + "/profil=".Length)
            End If
        Next

        Return Nothing
    End Function

    Public GblnNewMethodeAmendement As Boolean = False
    Public gBlnDecoupageMonoOperation As Boolean = False
    Public gLIMIT_NB_TRANSACTION As Long = 10000
    ''' <summary>
    ''' When True, ControleCoherenceBIC_IBAN removes from SCT files the credit transfers that have
    ''' an obsolete bank code, a wrong IBAN key or no IBAN, instead of only reporting them.
    ''' </summary>
    Public gblnSeparerVirementsBloquants As Boolean = False

    ''' <summary>
    ''' Builds a local-culture timestamp from the optional short date and the long time. It can also
    ''' append ":" plus the milliseconds without zero padding, so 7 ms appears as ":7".
    ''' </summary>
    Public Function GetHorodatage(ByVal blnIncludeDate As Boolean, Optional ByVal blnIncludeMilliseconds As Boolean = False) As String
        Dim strHorodatage As String = ""

        If blnIncludeDate Then strHorodatage = Now.ToShortDateString & " "

        strHorodatage &= Now.ToLongTimeString

        If blnIncludeMilliseconds Then strHorodatage &= ":" & Now.Millisecond

        Return strHorodatage
    End Function

    ''' <summary>
    ''' Fills gstrListePaysEuropeens with every FOR_CODE of CODE_PAYS, each quoted and
    ''' comma-separated, as in 'AA', 'BB', which suits an SQL IN list. The list stays "" when the
    ''' table is empty or the query returns Nothing.
    ''' </summary>
    Public Sub GeneralRecupererPaysEuropeens()

        Dim strRequeteSQL As String = "SELECT * FROM CODE_PAYS"
        Dim tablePaysEuropeens As DataTable
        Dim intII As Integer = 0

        gstrListePaysEuropeens = ""

        tablePaysEuropeens = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        If Not tablePaysEuropeens Is Nothing AndAlso tablePaysEuropeens.Rows.Count <> 0 Then

            gstrListePaysEuropeens = "'" & tablePaysEuropeens.Rows(0)("FOR_CODE").ToString & "'"

            If tablePaysEuropeens.Rows.Count > 1 Then

                For intII = 1 To tablePaysEuropeens.Rows.Count - 1

                    gstrListePaysEuropeens = gstrListePaysEuropeens & ", '" & tablePaysEuropeens.Rows(intII)("FOR_CODE").ToString & "'"

                Next intII
            End If
        End If

    End Sub

    ''' <summary>
    ''' Tolerant substring: a start beyond the length gives "", and when fewer than intLong
    ''' characters remain it returns the whole string rather than the tail, so ("ABC", 1, 5) gives
    ''' "ABC". IsCodeBicSepable uses it to take the 8-character head of an 11-character BIC.
    ''' </summary>
    Public Function GeneralSubstring(ByVal strString As String,
                                     ByVal intIndexDepart As Integer,
                                     ByVal intLong As Integer) As String
        If strString.Length < intIndexDepart Then
            Return ""
        End If
        If strString.Length < intIndexDepart + intLong Then
            Return strString
        End If

        Return strString.Substring(intIndexDepart, intLong)
    End Function

    ''' <summary>
    ''' Checks a SEPA XML file and rewrites it in place. The file is deserialised according to its
    ''' format (SCTv3, SCTv4 or SDD), and each agent BIC is compared with the BIC stored for its
    ''' IBAN. IBANs are checked, totals and counts recomputed, and empty addresses dropped before
    ''' the document is serialised back to strFileFrom; other formats are left untouched. intIndice
    ''' counts corrections for the final report line, and an exception goes to AddErreurSev2ToLog;
    ''' one thrown before the write leaves the file unchanged.
    ''' </summary>
    Public Sub ControleCoherenceBIC_IBAN(ByVal fileType As FormatDeFichierEnEntree,
                                         ByVal strFileFrom As String, _
                                         Optional ByVal blnModeSansAcces As Boolean = True)
        Dim intIndice As Integer = 0
        ' cTotalSumRemise accumulates the whole file and cSumRemise one remittance. Amounts of
        ' removed transfers are never added, because their iteration ends with Continue For before
        ' the sums.
        Dim cTotalSumRemise As Decimal = 0
        Dim cSumRemise As Decimal = 0
        Dim strDebtorBIC As String
        Dim log As String

        Try
            Select Case fileType
                Case FormatDeFichierEnEntree.SEPA_SCTv3

                    Dim Document As New SCTv3.Document
                    Dim FileStream As New StreamReader(strFileFrom)
                    Dim SCTv3Object As New XmlSerializer(Document.GetType)

                    Document = SCTv3Object.Deserialize(FileStream)
                    FileStream.Close()

                    Dim numeroDInstruction As Integer = 1
                    ' Each payment instruction is a remittance, numbered from 1 in the report
                    ' messages.
                    For Each paymentInstruction As SCTv3.PaymentInstructionInformation1 In Document.pain_001_001_02.PmtInfCollection

                        strDebtorBIC = Nothing

                        'Option activation de la demande: Priorité de la remise Normal / Haute
                        If gblnHighPriority Then
                            ' The priority and category-purpose options overwrite whatever the
                            ' file carries.
                            paymentInstruction.PmtTpInf.InstrPrty = SCTv3.Priority2Code.HIGH
                        End If

                        If Not IsEmpty(gstrCategoryPurpose, True) Then
                            ' The option text must match an enum member name of CtgyPurp; an
                            ' unknown name makes Enum.Parse throw, which ends the whole check
                            ' through the outer catch.
                            paymentInstruction.PmtTpInf.CtgyPurp = System.Enum.Parse(paymentInstruction.PmtTpInf.CtgyPurp.GetType, gstrCategoryPurpose)
                        End If

                        If paymentInstruction.DbtrAgt.FinInstnId.BIC Is Nothing Then
                            ' A missing BIC is passed as "NOTPROVIDED", so any BIC found for the
                            ' IBAN differs from it and comes back as the correction.
                            strDebtorBIC = ControleCoherenceBicIban(paymentInstruction.DbtrAcct.Id.IBAN, "NOTPROVIDED", blnModeSansAcces)
                        Else
                            strDebtorBIC = ControleCoherenceBicIban(paymentInstruction.DbtrAcct.Id.IBAN, _
                                                                    paymentInstruction.DbtrAgt.FinInstnId.BIC, blnModeSansAcces)
                        End If
                        ' ControleCoherenceBicIban returns Nothing when the pair is coherent, and
                        ' any string means a mismatch. A non-empty string is counted and replaces
                        ' the BIC when NewPivot.isBic accepts it; otherwise, as with an error
                        ' text, the debtor agent is dropped. An empty string is only reported.
                        If Not strDebtorBIC Is Nothing Then
                            If strDebtorBIC.Trim.Length > 0 Then
                                intIndice += 1

                            End If

                            NewPivot.AddEntreeRapportPivot("** Remise N°" & numeroDInstruction & " : Compte donneur d'ordre (" & paymentInstruction.DbtrAcct.Id.IBAN & ") : association IBAN-BIC incohérente. Ancien BIC : " & paymentInstruction.DbtrAgt.FinInstnId.BIC & ". " & IIf(strDebtorBIC.Trim.Length > 0, "BIC corrigé : " & strDebtorBIC, "Pas de BIC correctif").ToString)

                            If strDebtorBIC.Trim.Length > 0 AndAlso NewPivot.isBic(strDebtorBIC) Then
                                paymentInstruction.DbtrAgt.FinInstnId.BIC = strDebtorBIC
                            ElseIf strDebtorBIC.Trim.Length > 0 Then
                                paymentInstruction.DbtrAgt = Nothing
                            End If

                        End If

                        Dim strIban As String = paymentInstruction.DbtrAcct.Id.IBAN
                        ' GeneralControlerValiditeIBAN returns "" when nothing is wrong. Texts
                        ' starting with "Le code banque" are counted as corrections, and texts
                        ' starting with "Attention" are only reported.
                        Dim strCtrlIban As String = GeneralControlerValiditeIBAN(strIban)
                        If strCtrlIban <> "" Then
                            If strCtrlIban.ToString.StartsWith("Le code banque") Then
                                intIndice += 1
                                NewPivot.AddEntreeRapportPivot("** Remise N°" & numeroDInstruction & " : Compte donneur d'ordre (" & strIban & ") :" & strCtrlIban)
                            ElseIf strCtrlIban.ToString.StartsWith("Attention") AndAlso strCtrlIban.Trim.Length > 0 Then
                                NewPivot.AddEntreeRapportPivot("** Remise N°" & numeroDInstruction & " : Compte donneur d'ordre (" & strIban & ") :" & strCtrlIban)
                            End If
                        End If

                        Dim numeroDOperation As Integer = 1

                        ' Transfers to drop are gathered here and removed after the loop, because
                        ' a For Each cannot remove items from the collection it walks.
                        Dim cdtTransferToRemove As New SCTv3.CreditTransferTransactionInformation1Collection
                        Dim hasToRemoveSomething As Boolean = False

                        For Each cdtTrfTxInf As SCTv3.CreditTransferTransactionInformation1 In paymentInstruction.CdtTrfTxInfCollection

                            If (Not cdtTrfTxInf.CdtrAcct.Id.IBAN Is Nothing) AndAlso Not cdtTrfTxInf.CdtrAcct.Id.IBAN = "" Then
                                ' Spaces are removed and letters upper-cased before validation, so
                                ' the check and the rewritten file both use the compact form; each
                                ' change is reported.
                                If cdtTrfTxInf.CdtrAcct.Id.IBAN.Contains(" ") Then
                                    Dim test As String = cdtTrfTxInf.CdtrAcct.Id.IBAN.ToUpper.Replace(" ", "")
                                    NewPivot.AddEntreeRapportPivot("** Correction espaces IBAN  " & cdtTrfTxInf.CdtrAcct.Id.IBAN & " => " & test & vbNewLine)
                                    cdtTrfTxInf.CdtrAcct.Id.IBAN = cdtTrfTxInf.CdtrAcct.Id.IBAN.ToUpper.Replace(" ", "")
                                End If

                                'Control si IBAN contient minuscules
                                Dim regexString1 As String = "[a-z]"
                                If Regex.Match(cdtTrfTxInf.CdtrAcct.Id.IBAN, regexString1).Success Then
                                    NewPivot.AddEntreeRapportPivot("** Correction minuscules  IBAN  " & cdtTrfTxInf.CdtrAcct.Id.IBAN & " => " & cdtTrfTxInf.CdtrAcct.Id.IBAN.ToUpper & vbNewLine)
                                    cdtTrfTxInf.CdtrAcct.Id.IBAN = cdtTrfTxInf.CdtrAcct.Id.IBAN.ToUpper
                                End If

                                strIban = cdtTrfTxInf.CdtrAcct.Id.IBAN
                                strCtrlIban = GeneralControlerValiditeIBAN(strIban)
                                If strCtrlIban <> "" Then
                                    If strCtrlIban.ToString.StartsWith("Le code banque") Then
                                        intIndice += 1
                                        NewPivot.AddEntreeRapportPivot("** Remise N°" & numeroDInstruction & " : Compte bénéficiaire(" & strIban & ") :" & strCtrlIban & vbNewLine)
                                        If gblnSeparerVirementsBloquants Then
                                            log = "** IBAN OBSOLETE:" & vbNewLine & _
                                            " Compte :" & cdtTrfTxInf.CdtrAcct.Id.IBAN & vbNewLine & _
                                            "Bénéficiaire: " & cdtTrfTxInf.Cdtr.Nm & vbNewLine & _
                                            "Montant: " & cdtTrfTxInf.Amt.InstdAmt.Value & vbNewLine & strCtrlIban
                                            NewPivot.AddEntreeRapportPivot(log)
                                            hasToRemoveSomething = True
                                            cdtTransferToRemove.Add(cdtTrfTxInf)
                                            Continue For
                                        End If

                                    ElseIf strCtrlIban.ToString.StartsWith("Attention") AndAlso strCtrlIban.Trim.Length > 0 Then
                                        NewPivot.AddEntreeRapportPivot("** Remise N°" & numeroDInstruction & " : Compte bénéficiaire (" & strIban & ") :" & strCtrlIban & vbNewLine)

                                    End If
                                End If

                                'IBAN invalide : controle clé
                                If gblnSeparerVirementsBloquants Then
                                    ' CalculerClefIban returns "97" for a full IBAN whose check
                                    ' digits are right, since the remainder is then 1, so any
                                    ' other value marks a wrong key.
                                    If CalculerClefIban(strIban) <> 97 Then
                                        log = "** IBAN INVALIDE: Clé incorrecte" & vbNewLine & _
                                        "Compte " & cdtTrfTxInf.CdtrAcct.Id.IBAN & vbNewLine & _
                                        "Bénéficiaire: " & cdtTrfTxInf.Cdtr.Nm & vbNewLine & _
                                        "Montant: " & cdtTrfTxInf.Amt.InstdAmt.Value & vbNewLine & strCtrlIban
                                        NewPivot.AddEntreeRapportPivot(log)
                                        hasToRemoveSomething = True
                                        cdtTransferToRemove.Add(cdtTrfTxInf)
                                        Continue For
                                    End If
                                End If
                            Else
                                ' A transfer with no creditor IBAN is dropped only when blocking
                                ' transfers are separated; otherwise it continues to the BIC
                                ' check.
                                If gblnSeparerVirementsBloquants Then
                                    log = "** SUPPRESSION IBAN ABSENT:" & vbNewLine & _
                                    "Compte donneur d'ordre (" & paymentInstruction.DbtrAcct.Id.IBAN & ")" & vbNewLine & _
                                    "Bénéficiaire: " & cdtTrfTxInf.Cdtr.Nm & vbNewLine & _
                                    "Montant: " & cdtTrfTxInf.Amt.InstdAmt.Value & vbNewLine & strCtrlIban
                                    NewPivot.AddEntreeRapportPivot(log)
                                    hasToRemoveSomething = True
                                    cdtTransferToRemove.Add(cdtTrfTxInf)
                                    Continue For
                                End If
                            End If

                            ' The creditor agent goes through the same coherence check as the
                            ' debtor, with "NOTPROVIDED" standing for a missing BIC.
                            If cdtTrfTxInf.CdtrAgt.FinInstnId.BIC Is Nothing Then
                                strDebtorBIC = ControleCoherenceBicIban(cdtTrfTxInf.CdtrAcct.Id.IBAN, "NOTPROVIDED", blnModeSansAcces)
                            Else

                                'Enlever les minuscules saisie dans le BIC du bénéficiaire
                                Dim regexString As String = "[a-z]"
                                ' Lower-case letters in the creditor BIC are upper-cased first,
                                ' because the comparison in ControleCoherenceBicIban is exact.
                                If Regex.Match(cdtTrfTxInf.CdtrAgt.FinInstnId.BIC, regexString).Success Then
                                    cdtTrfTxInf.CdtrAgt.FinInstnId.BIC = cdtTrfTxInf.CdtrAgt.FinInstnId.BIC.ToUpper
                                End If

                                strDebtorBIC = ControleCoherenceBicIban(cdtTrfTxInf.CdtrAcct.Id.IBAN, cdtTrfTxInf.CdtrAgt.FinInstnId.BIC, blnModeSansAcces)
                            End If

                            If Not strDebtorBIC Is Nothing Then
                                If strDebtorBIC.Trim.Length > 0 Then
                                    intIndice += 1

                                End If

                                NewPivot.AddEntreeRapportPivot("** Remise N°" & numeroDInstruction & " Opération N°" & numeroDOperation & " : Compte bénéficiaire (" & cdtTrfTxInf.CdtrAcct.Id.IBAN & ") : association IBAN-BIC incohérente. Ancien BIC : " & cdtTrfTxInf.CdtrAgt.FinInstnId.BIC & ". " & IIf(strDebtorBIC.Trim.Length > 0, "BIC corrigé : " & strDebtorBIC, "Pas de BIC correctif").ToString & vbNewLine)

                                ' A corrected BIC also clears the agent's name and address, while
                                ' an answer that is not a BIC removes the creditor agent entirely.
                                If strDebtorBIC.Trim.Length > 0 AndAlso NewPivot.isBic(strDebtorBIC) Then
                                    cdtTrfTxInf.CdtrAgt.FinInstnId.BIC = strDebtorBIC
                                    cdtTrfTxInf.CdtrAgt.FinInstnId.NmAndAdr = Nothing
                                ElseIf strDebtorBIC.Trim.Length > 0 Then
                                    cdtTrfTxInf.CdtrAgt = Nothing
                                End If

                            End If
                            numeroDOperation += 1
                            cTotalSumRemise += cdtTrfTxInf.Amt.InstdAmt.Value
                            cSumRemise += cdtTrfTxInf.Amt.InstdAmt.Value


                            ' stPartyIdentification8 ends up referring to the creditor object
                            ' itself, so the address changes below are made on the document.
                            Dim stPartyIdentification8 As New SCTv3.PartyIdentification8
                            stPartyIdentification8 = cdtTrfTxInf.Cdtr
                            If stPartyIdentification8 Is Nothing Then
                            Else
                                Dim stAdrLineCollection As New SCTv3.AdrLineCollection
                                ' Non-empty address lines are copied into a new collection, which
                                ' replaces the original; when the original was Nothing, the
                                ' replacement is an empty collection.
                                If cdtTrfTxInf.Cdtr.PstlAdr.AdrLineCollection Is Nothing Then
                                Else
                                    Dim intAdrLine As Integer = 0
                                    For Each AdrLine As String In cdtTrfTxInf.Cdtr.PstlAdr.AdrLineCollection
                                        If AdrLine.ToString <> "" Then
                                            stAdrLineCollection.Add(cdtTrfTxInf.Cdtr.PstlAdr.AdrLineCollection.Item(intAdrLine))
                                        End If
                                        intAdrLine = intAdrLine + 1
                                    Next
                                End If
                                cdtTrfTxInf.Cdtr.PstlAdr.AdrLineCollection = stAdrLineCollection

                                ' When isPaysEEE rejects the first two letters of the IBAN, an
                                ' address is required, so an empty address list is reported;
                                ' nothing is changed.
                                If Not isPaysEEE(strIban.Substring(0, 2)) Then
                                    If stPartyIdentification8.PstlAdr.AdrLineCollection Is Nothing OrElse stPartyIdentification8.PstlAdr.AdrLineCollection.Count = 0 Then
                                        NewPivot.AddEntreeRapportPivot("** Remise N°" & numeroDInstruction & " : Adresse obligatoire pour le bénéficiaire " & cdtTrfTxInf.Cdtr.Nm)
                                    End If
                                End If

                                With stPartyIdentification8.PstlAdr
                                    ' An address with no lines and no structured field is removed,
                                    ' so the element is not written out empty.
                                    If .AdrLineCollection.Count = 0 AndAlso .BldgNb Is Nothing AndAlso .Ctry Is Nothing AndAlso .CtrySubDvsn Is Nothing AndAlso _
                                    .TwnNm Is Nothing AndAlso .StrtNm Is Nothing AndAlso .PstCd Is Nothing Then
                                        cdtTrfTxInf.Cdtr.PstlAdr = Nothing
                                    End If
                                End With

                            End If
                        Next

                        numeroDInstruction += 1

                        If hasToRemoveSomething Then
                            For Each element As SCTv3.CreditTransferTransactionInformation1 In cdtTransferToRemove
                                paymentInstruction.CdtTrfTxInfCollection.Remove(element)
                            Next
                        End If

                    Next

                    ' The group control sum is checked only when the file declares one; it is then
                    ' replaced by the sum of the transfers that were kept.
                    If Document.pain_001_001_02.GrpHdr._CtrlSumSpecified AndAlso Document.pain_001_001_02.GrpHdr.CtrlSum <> cTotalSumRemise Then
                        NewPivot.AddEntreeRapportPivot("* Attention - Fichier : la somme des montants des transactions est différente du montant total indiqué dans le fichier " & vbNewLine & _
                                                       "-> Montant total indiqué dans le fichier corrigé !" & vbNewLine & _
                                                        "     Ancien montant total : " & Document.pain_001_001_02.GrpHdr.CtrlSum & _
                                                        "     Nouveau montant total : " & cTotalSumRemise)
                        Document.pain_001_001_02.GrpHdr.CtrlSum = cTotalSumRemise
                    End If

                    Dim intNbTotalOperation As Integer = 0
                    For Each paymentInstruction As SCTv3.PaymentInstructionInformation1 In Document.pain_001_001_02.PmtInfCollection
                        intNbTotalOperation += paymentInstruction.CdtTrfTxInfCollection.Count
                    Next
                    ' The transaction count is recounted after removals and overwritten when it
                    ' differs from the header.
                    If CDbl(Document.pain_001_001_02.GrpHdr.NbOfTxs) <> intNbTotalOperation Then
                        NewPivot.AddEntreeRapportPivot("* Attention - Fichier : le nombre de transaction est différent du nombre de transaction total indiqué dans le fichier " & vbNewLine & _
                                                       "-> Nombre total indiqué dans le fichier corrigé !" & vbNewLine & _
                                                        "     Ancien nombre total : " & Document.pain_001_001_02.GrpHdr.NbOfTxs & _
                                                        "     Nouveau nombre total : " & intNbTotalOperation)
                        Document.pain_001_001_02.GrpHdr.NbOfTxs = intNbTotalOperation
                    End If

                    If intIndice = 0 Then
                        NewPivot.AddEntreeRapportPivot("* Aucune correction Bic-Iban effectuée")
                    Else
                        NewPivot.AddEntreeRapportPivot("**** " & intIndice & " correction" & If(intIndice = 1, "", "s") & " effectuée" & If(intIndice = 1, "", "s"))
                    End If

                    'Serialize your object
                    Dim writer As New System.IO.StreamWriter(strFileFrom)
                    ' The corrected document overwrites the input file, so later steps read the
                    ' fixed version from the same path.
                    Dim x As New XmlSerializer(Document.GetType)
                    x.Serialize(writer, Document)
                    writer.Close()

                    cTotalSumRemise = 0

                Case FormatDeFichierEnEntree.SEPA_SCTv4
                    Dim Document As New SCTv4.Document
                    Dim FileStream As New StreamReader(strFileFrom)
                    Dim SCTv4Object As New XmlSerializer(Document.GetType)

                    Document = SCTv4Object.Deserialize(FileStream)

                    FileStream.Close()

                    Dim remiseKey As Hashtable = New Hashtable()

                    Dim nombreOperationTotal As Integer = 0

                    Dim numeroDInstruction As Integer = 1
                    For Each paymentInstruction As SCTv4.PaymentInstructionInformation3 In Document.CstmrCdtTrfInitn.PmtInfCollection

                        strDebtorBIC = Nothing

                        'Option activation de la demande: Priorité de la remise Normal / Haute
                        If gblnHighPriority Then
                            paymentInstruction.PmtTpInf.InstrPrty = SCTv4.Priority2Code.HIGH
                        End If

                        ' When the file carries a category purpose code, the option replaces it. A
                        ' code containing "TREA" forces charge bearer SHAR and removes the service
                        ' level. A CtgyPurp without a code is removed.
                        If Not paymentInstruction.PmtTpInf.CtgyPurp Is Nothing Then
                            If Not paymentInstruction.PmtTpInf.CtgyPurp.Cd Is Nothing Then
                                If Not IsEmpty(gstrCategoryPurpose, True) Then
                                    paymentInstruction.PmtTpInf.CtgyPurp.Cd = Trim$(gstrCategoryPurpose.ToString)
                                End If
                                If paymentInstruction.PmtTpInf.CtgyPurp.Cd.Contains("TREA") Then
                                    If paymentInstruction.ChrgBr <> SCTv4.ChargeBearerType1Code.SHAR Then
                                        NewPivot.AddEntreeRapportPivot("** Correction du charge bearer")
                                        paymentInstruction.ChrgBr = SCTv4.ChargeBearerType1Code.SHAR
                                        paymentInstruction.PmtTpInf.SvcLvl = Nothing
                                    End If
                                End If
                            Else
                                paymentInstruction.PmtTpInf.CtgyPurp = Nothing
                            End If
                        End If

                        If paymentInstruction.DbtrAgt.FinInstnId.BIC Is Nothing Then
                            strDebtorBIC = ControleCoherenceBicIban(paymentInstruction.DbtrAcct.Id.IBAN, "NOTPROVIDED", blnModeSansAcces)
                        Else
                            strDebtorBIC = ControleCoherenceBicIban(paymentInstruction.DbtrAcct.Id.IBAN, _
                                                                    paymentInstruction.DbtrAgt.FinInstnId.BIC, blnModeSansAcces)
                        End If
                        If Not strDebtorBIC Is Nothing Then
                            If strDebtorBIC.Trim.Length > 0 Then
                                intIndice += 1
                            End If
                            NewPivot.AddEntreeRapportPivot("** Remise N°" & numeroDInstruction & " : Compte donneur d'ordre (" & paymentInstruction.DbtrAcct.Id.IBAN & ") : association IBAN-BIC incohérente. Ancien BIC : " & paymentInstruction.DbtrAgt.FinInstnId.BIC & ". " & IIf(strDebtorBIC.Trim.Length > 0, "BIC corrigé : " & strDebtorBIC, "Pas de BIC correctif").ToString & vbNewLine)

                            If strDebtorBIC.Trim.Length > 0 AndAlso NewPivot.isBic(strDebtorBIC) Then
                                ' A new institution object holding only the BIC replaces the old
                                ' one, so any other identification fields it held are dropped.
                                Dim fin As New SCTv4.FinancialInstitutionIdentification7()
                                fin.BIC = strDebtorBIC
                                paymentInstruction.DbtrAgt.FinInstnId = fin
                            ElseIf strDebtorBIC.Trim.Length > 0 Then
                                ' An answer that is not a BIC sets the Othr identifier to
                                ' "NOTPROVIDED" instead of removing the agent as the v3 branch
                                ' does.
                                paymentInstruction.DbtrAgt.FinInstnId.Othr.Id = "NOTPROVIDED"
                            End If
                        End If

                        Dim strIban As String = paymentInstruction.DbtrAcct.Id.IBAN
                        Dim strCtrlIban As String = GeneralControlerValiditeIBAN(strIban)
                        If strCtrlIban <> "" Then
                            If strCtrlIban.ToString.StartsWith("Le code banque") Then
                                intIndice += 1
                                NewPivot.AddEntreeRapportPivot("** Remise N°" & numeroDInstruction & " : Compte donneur d'ordre (" & strIban & ") :" & strCtrlIban)
                            ElseIf strCtrlIban.ToString.StartsWith("Attention") AndAlso strCtrlIban.Trim.Length > 0 Then
                                NewPivot.AddEntreeRapportPivot("** Remise N°" & numeroDInstruction & " : Compte donneur d'ordre (" & strIban & ") :" & strCtrlIban)
                            End If
                        End If

                        Dim numeroDOperation As Integer = 1

                        Dim cdtTransferToRemove As New SCTv4.CreditTransferTransactionInformation10Collection
                        Dim hasToRemoveSomething As Boolean = False

                        For Each cdtTrfTxInf As SCTv4.CreditTransferTransactionInformation10 In paymentInstruction.CdtTrfTxInfCollection

                            If Not cdtTrfTxInf.CdtrAcct.Id.IBAN Is Nothing AndAlso Not cdtTrfTxInf.CdtrAcct.Id.IBAN = "" Then
                                If cdtTrfTxInf.CdtrAcct.Id.IBAN.Contains(" ") Then
                                    Dim test As String = cdtTrfTxInf.CdtrAcct.Id.IBAN.ToUpper.Replace(" ", "")
                                    NewPivot.AddEntreeRapportPivot("** Correction espaces IBAN  " & cdtTrfTxInf.CdtrAcct.Id.IBAN & " => " & test & vbNewLine)
                                    cdtTrfTxInf.CdtrAcct.Id.IBAN = cdtTrfTxInf.CdtrAcct.Id.IBAN.ToUpper.Replace(" ", "")
                                End If

                                'Control si IBAN contient minuscules
                                Dim regexString As String = "[a-z]"
                                If Regex.Match(cdtTrfTxInf.CdtrAcct.Id.IBAN, regexString).Success Then
                                    NewPivot.AddEntreeRapportPivot("** Correction minuscules  IBAN  " & cdtTrfTxInf.CdtrAcct.Id.IBAN & " => " & cdtTrfTxInf.CdtrAcct.Id.IBAN.ToUpper & vbNewLine)
                                    cdtTrfTxInf.CdtrAcct.Id.IBAN = cdtTrfTxInf.CdtrAcct.Id.IBAN.ToUpper
                                End If

                                strIban = cdtTrfTxInf.CdtrAcct.Id.IBAN
                                strCtrlIban = GeneralControlerValiditeIBAN(strIban)
                                If strCtrlIban <> "" Then
                                    If strCtrlIban.ToString.StartsWith("Le code banque") Then
                                        intIndice += 1
                                        NewPivot.AddEntreeRapportPivot("** Remise N°" & numeroDInstruction & " : Compte bénéficiaire(" & strIban & ") :" & strCtrlIban & vbNewLine)
                                        If gblnSeparerVirementsBloquants Then
                                            log = "** IBAN OBSOLETE:" & vbNewLine & _
                                            " Compte :" & cdtTrfTxInf.CdtrAcct.Id.IBAN & vbNewLine & _
                                            "Bénéficiaire: " & cdtTrfTxInf.Cdtr.Nm & vbNewLine & _
                                            "Montant: " & cdtTrfTxInf.Amt.InstdAmt.Value & vbNewLine & strCtrlIban
                                            NewPivot.AddEntreeRapportPivot(log)
                                            hasToRemoveSomething = True
                                            cdtTransferToRemove.Add(cdtTrfTxInf)
                                            Continue For
                                        End If
                                    ElseIf strCtrlIban.ToString.StartsWith("Attention") AndAlso strCtrlIban.Trim.Length > 0 Then
                                        NewPivot.AddEntreeRapportPivot("** Remise N°" & numeroDInstruction & " : Compte bénéficiaire (" & strIban & ") :" & strCtrlIban & vbNewLine)
                                    End If
                                End If

                                'IBAN invalide : controle clé
                                If gblnSeparerVirementsBloquants Then
                                    If CalculerClefIban(strIban) <> 97 Then
                                        log = "** IBAN INVALIDE: Clé incorrecte" & vbNewLine & _
                                        "Compte " & cdtTrfTxInf.CdtrAcct.Id.IBAN & vbNewLine & _
                                        "Bénéficiaire: " & cdtTrfTxInf.Cdtr.Nm & vbNewLine & _
                                        "Montant: " & cdtTrfTxInf.Amt.InstdAmt.Value & vbNewLine & strCtrlIban
                                        NewPivot.AddEntreeRapportPivot(log)
                                        hasToRemoveSomething = True
                                        cdtTransferToRemove.Add(cdtTrfTxInf)
                                        Continue For
                                    End If
                                End If
                            Else
                                If gblnSeparerVirementsBloquants Then
                                    log = "** SUPPRESSION IBAN ABSENT:" & vbNewLine & _
                                    "Compte donneur d'ordre (" & paymentInstruction.DbtrAcct.Id.IBAN & ")" & vbNewLine & _
                                    "Bénéficiaire: " & cdtTrfTxInf.Cdtr.Nm & vbNewLine & _
                                    "Montant: " & cdtTrfTxInf.Amt.InstdAmt.Value & vbNewLine & strCtrlIban
                                    NewPivot.AddEntreeRapportPivot(log)
                                    hasToRemoveSomething = True
                                    cdtTransferToRemove.Add(cdtTrfTxInf)
                                    Continue For
                                End If
                            End If

                            If cdtTrfTxInf.CdtrAgt.FinInstnId.BIC Is Nothing Then
                                strDebtorBIC = ControleCoherenceBicIban(cdtTrfTxInf.CdtrAcct.Id.IBAN, "NOTPROVIDED", blnModeSansAcces)
                            Else

                                'Enlever les minuscules saisie dans le BIC du bénéficiaire
                                Dim regexString As String = "[a-z]"
                                If Regex.Match(cdtTrfTxInf.CdtrAgt.FinInstnId.BIC, regexString).Success Then
                                    cdtTrfTxInf.CdtrAgt.FinInstnId.BIC = cdtTrfTxInf.CdtrAgt.FinInstnId.BIC.ToUpper
                                End If

                                strDebtorBIC = ControleCoherenceBicIban(cdtTrfTxInf.CdtrAcct.Id.IBAN, cdtTrfTxInf.CdtrAgt.FinInstnId.BIC, blnModeSansAcces)
                            End If

                            If Not strDebtorBIC Is Nothing Then
                                If strDebtorBIC.Trim.Length > 0 Then
                                    intIndice += 1
                                End If
                                NewPivot.AddEntreeRapportPivot("** Remise N°" & numeroDInstruction & " Opération N°" & numeroDOperation & " : Compte bénéficiaire (" & cdtTrfTxInf.CdtrAcct.Id.IBAN & ") : association IBAN-BIC incohérente. Ancien BIC : " & cdtTrfTxInf.CdtrAgt.FinInstnId.BIC & ". " & IIf(strDebtorBIC.Trim.Length > 0, "BIC corrigé : " & strDebtorBIC, "Pas de BIC correctif").ToString & vbNewLine)

                                If strDebtorBIC.Trim.Length > 0 AndAlso NewPivot.isBic(strDebtorBIC) Then
                                    cdtTrfTxInf.CdtrAgt.FinInstnId.BIC = strDebtorBIC

                                ElseIf strDebtorBIC.Trim.Length > 0 Then
                                    ' As for the debtor, an answer that is not a BIC leaves the
                                    ' creditor agent in place with its Othr identifier set to
                                    ' "NOTPROVIDED".
                                    cdtTrfTxInf.CdtrAgt.FinInstnId.Othr.Id = "NOTPROVIDED"

                                End If
                            End If

                            numeroDOperation += 1
                            cTotalSumRemise += cdtTrfTxInf.Amt.InstdAmt.Value
                            cSumRemise += cdtTrfTxInf.Amt.InstdAmt.Value

                            Dim stPartyIdentification8 As New SCTv4.PartyIdentification32
                            stPartyIdentification8 = cdtTrfTxInf.Cdtr
                            If stPartyIdentification8 Is Nothing Then
                            Else
                                Dim stAdrLineCollection As New SCTv4.AdrLineCollection
                                If cdtTrfTxInf.Cdtr.PstlAdr.AdrLineCollection Is Nothing Then
                                Else
                                    Dim intAdrLine As Integer = 0
                                    For Each AdrLine As String In cdtTrfTxInf.Cdtr.PstlAdr.AdrLineCollection
                                        If AdrLine.ToString <> "" Then
                                            stAdrLineCollection.Add(cdtTrfTxInf.Cdtr.PstlAdr.AdrLineCollection.Item(intAdrLine))
                                        End If
                                        intAdrLine = intAdrLine + 1
                                    Next
                                End If
                                cdtTrfTxInf.Cdtr.PstlAdr.AdrLineCollection = stAdrLineCollection

                                If Not isPaysEEE(strIban.Substring(0, 2)) Then
                                    If stPartyIdentification8.PstlAdr.AdrLineCollection Is Nothing OrElse stPartyIdentification8.PstlAdr.AdrLineCollection.Count = 0 Then
                                        NewPivot.AddEntreeRapportPivot("** Remise N°" & numeroDInstruction & " : Adresse obligatoire pour le bénéficiaire " & cdtTrfTxInf.Cdtr.Nm)
                                    End If
                                End If

                                ' An empty country subdivision becomes Nothing, so the
                                ' empty-address test below can recognise it.
                                If stPartyIdentification8.PstlAdr.CtrySubDvsn = "" Then stPartyIdentification8.PstlAdr.CtrySubDvsn = Nothing

                                With stPartyIdentification8.PstlAdr
                                    If .AdrLineCollection.Count = 0 AndAlso .BldgNb Is Nothing AndAlso .Ctry Is Nothing AndAlso .CtrySubDvsn Is Nothing AndAlso _
                                        .Dept Is Nothing AndAlso .TwnNm Is Nothing AndAlso .StrtNm Is Nothing AndAlso .SubDept Is Nothing AndAlso .PstCd Is Nothing Then
                                        cdtTrfTxInf.Cdtr.PstlAdr = Nothing
                                    End If
                                End With

                            End If
                        Next

                        If hasToRemoveSomething Then
                            For Each element As SCTv4.CreditTransferTransactionInformation10 In cdtTransferToRemove
                                paymentInstruction.CdtTrfTxInfCollection.Remove(element)
                            Next
                        End If

                        ' The remittance control sum is recomputed from the transfers that were
                        ' kept and replaced when it differs.
                        If paymentInstruction.CtrlSum <> cSumRemise Then
                            NewPivot.AddEntreeRapportPivot("* Attention - remise N°" & numeroDInstruction & " : la somme des montants des transactions est différente du montant remise indiqué" & vbNewLine & _
                                                           "-> Montant total indiqué dans la remise N°" & numeroDInstruction & " corrigé !" & vbNewLine & _
                                                            "     Ancien montant remise : " & paymentInstruction.CtrlSum & _
                                                            "     Nouveau montant remise : " & cSumRemise)
                            paymentInstruction.CtrlSum = cSumRemise
                        End If

                        cSumRemise = 0
                        numeroDInstruction += 1
                        ' Counts are refreshed from the collection after removals and summed for
                        ' the group header.
                        paymentInstruction.NbOfTxs = paymentInstruction.CdtTrfTxInfCollection.Count
                        nombreOperationTotal += paymentInstruction.NbOfTxs
                    Next

                    ' The group header's sum and count are corrected together, and only when a
                    ' control sum is declared and differs; the report notes that removals explain
                    ' the gap.
                    If Document.CstmrCdtTrfInitn.GrpHdr.objCtrlSumSpecified Then

                        If Document.CstmrCdtTrfInitn.GrpHdr.CtrlSum <> cTotalSumRemise Then
                            NewPivot.AddEntreeRapportPivot("* Attention - Fichier : la somme des montants des transactions est différente du montant total indiqué dans le fichier " & vbNewLine & _
                                                           "-> Montant total indiqué dans le fichier corrigé !" & vbNewLine & _
                                                            "     Ancien montant total : " & Document.CstmrCdtTrfInitn.GrpHdr.CtrlSum & _
                                                            "     Nouveau montant total : " & cTotalSumRemise & vbNewLine & _
                                                            "NORMAL CAS DE RETRAIT D'OPERATIONS DANS LES REMISES")
                            Document.CstmrCdtTrfInitn.GrpHdr.CtrlSum = cTotalSumRemise
                            Document.CstmrCdtTrfInitn.GrpHdr.NbOfTxs = nombreOperationTotal
                        End If
                    End If

                    If intIndice = 0 Then
                        NewPivot.AddEntreeRapportPivot("* Aucune correction Bic-Iban effectuée")
                    Else
                        NewPivot.AddEntreeRapportPivot("**** " & intIndice & " correction" & If(intIndice = 1, "", "s") & " effectuée" & If(intIndice = 1, "", "s"))

                    End If

                    'Serialize your object
                    Dim writer As New System.IO.StreamWriter(strFileFrom)
                    Dim x As New XmlSerializer(Document.GetType)
                    x.Serialize(writer, Document)
                    writer.Close()
                    cTotalSumRemise = 0

                Case FormatDeFichierEnEntree.SEPA_SDD
                    Dim Document As New SDD.Document
                    Dim FileStream As New StreamReader(strFileFrom)
                    Dim SDDObject As New XmlSerializer(Document.GetType)

                    Document = SDDObject.Deserialize(FileStream)

                    FileStream.Close()

                    ' Holds each trimmed PmtInfId seen so far; Hashtable.Add throws
                    ' ArgumentException on a repeat, which triggers renumbering.
                    Dim remiseKey As Hashtable = New Hashtable()

                    Dim numeroDInstruction As Integer = 1
                    Dim numeroTotalDInstruction As Integer = 0
                    For Each paymentInstruction As SDD.PaymentInstructionInformation4 In Document.CstmrDrctDbtInitn.PmtInfCollection
                        Dim stBIC As String = Nothing

                        ' In SDD the creditor is on the instruction, while each transaction's
                        ' debtor is checked in the loop below.
                        If paymentInstruction.CdtrAgt.FinInstnId.BIC Is Nothing Then
                            stBIC = ControleCoherenceBicIban(paymentInstruction.CdtrAcct.Id.IBAN, "NOTPROVIDED", blnModeSansAcces)
                        Else
                            stBIC = ControleCoherenceBicIban(paymentInstruction.CdtrAcct.Id.IBAN, paymentInstruction.CdtrAgt.FinInstnId.BIC, blnModeSansAcces)
                        End If

                        Dim numeroRemiseExist As Boolean = False

                        Try
                            remiseKey.Add(Trim(paymentInstruction.PmtInfId), paymentInstruction)
                        Catch exp As ArgumentException
                            NewPivot.AddEntreeRapportPivot("** Remise N°" & numeroDInstruction & " : La référence de remise   " & Trim(paymentInstruction.PmtInfId) & "  non unique")
                            ' The duplicate id is rebuilt by RenumerotationAutomatiqueRemises from
                            ' its remittance number and retried, using that number + 1 while the
                            ' new id still collides.
                            paymentInstruction.PmtInfId = RenumerotationAutomatiqueRemises(Trim(paymentInstruction.PmtInfId), numeroDInstruction)
                            NewPivot.AddEntreeRapportPivot("-->" & Trim(paymentInstruction.PmtInfId))

                            While numeroRemiseExist = False
                                Try
                                    remiseKey.Add(Trim(paymentInstruction.PmtInfId), paymentInstruction)
                                    numeroRemiseExist = True
                                Catch
                                    Dim numRemiseSuppl As Integer = numeroDInstruction + 1
                                    paymentInstruction.PmtInfId = RenumerotationAutomatiqueRemises(Trim(paymentInstruction.PmtInfId), numRemiseSuppl)
                                End Try
                            End While
                        End Try

                        Dim strIban As String = paymentInstruction.CdtrAcct.Id.IBAN
                        Dim strCtrlIban As String = GeneralControlerValiditeIBAN(strIban)
                        If strCtrlIban <> "" AndAlso strCtrlIban.Trim.Length > 0 Then
                            If strCtrlIban.ToString.StartsWith("Le code banque") Then
                                intIndice += 1
                                NewPivot.AddEntreeRapportPivot("** Remise N°" & numeroDInstruction & " : Compte donneur d'ordre (" & strIban & ") :" & strCtrlIban)
                            ElseIf strCtrlIban.ToString.StartsWith("Attention") AndAlso strCtrlIban.Trim.Length > 0 Then
                                NewPivot.AddEntreeRapportPivot("** Remise N°" & numeroDInstruction & " : Compte donneur d'ordre (" & strIban & ") :" & strCtrlIban)
                            End If
                        End If

                        If Not stBIC Is Nothing Then
                            If stBIC.Trim.Length > 0 Then
                                intIndice += 1
                            End If
                            NewPivot.AddEntreeRapportPivot("** Remise N°" & numeroDInstruction & " : Compte donneur d'ordre (" & strIban & ") : association IBAN-BIC incohérente. Ancien BIC : " & paymentInstruction.CdtrAgt.FinInstnId.BIC & ". " & IIf(stBIC.Trim.Length > 0, "BIC corrigé : " & stBIC, "Pas de BIC correctif").ToString)
                            ' At instruction level, a non-empty answer replaces the institution
                            ' with one holding that text as its BIC, without the isBic test used
                            ' for transactions.
                            If stBIC.Trim.Length > 0 Then
                                Dim fin As New SDD.FinancialInstitutionIdentification7
                                fin.BIC = stBIC
                                paymentInstruction.CdtrAgt.FinInstnId = fin
                            End If

                        End If

                        Dim numeroDOperation As Integer = 1
                        For Each directDebitTransactionInformation As SDD.DirectDebitTransactionInformation9 In paymentInstruction.DrctDbtTxInfCollection
                            If directDebitTransactionInformation.DbtrAgt.FinInstnId.BIC Is Nothing Then
                                stBIC = ControleCoherenceBicIban(directDebitTransactionInformation.DbtrAcct.Id.IBAN, "NOTPROVIDED", blnModeSansAcces)
                            Else
                                stBIC = ControleCoherenceBicIban(directDebitTransactionInformation.DbtrAcct.Id.IBAN, directDebitTransactionInformation.DbtrAgt.FinInstnId.BIC, blnModeSansAcces)
                            End If

                            If Not stBIC Is Nothing Then
                                If stBIC.Trim.Length > 0 Then
                                    intIndice += 1
                                End If
                                NewPivot.AddEntreeRapportPivot("** Remise N°" & numeroDInstruction & " Opération N°" & numeroDOperation & " : Compte bénéficiaire (" & directDebitTransactionInformation.DbtrAcct.Id.IBAN & ") : association IBAN-BIC incohérente. Ancien BIC : " & directDebitTransactionInformation.DbtrAgt.FinInstnId.BIC & ". " & IIf(stBIC.Trim.Length > 0, "BIC corrigé : " & stBIC, "Pas de BIC correctif").ToString)

                                ' Transaction-level corrections are applied only when isBic
                                ' accepts the answer; other answers are only reported.
                                If stBIC.Trim.Length > 0 AndAlso NewPivot.isBic(stBIC) Then
                                    Dim fin As New SDD.FinancialInstitutionIdentification7
                                    fin.BIC = stBIC
                                    directDebitTransactionInformation.DbtrAgt.FinInstnId = fin
                                End If
                            End If

                            strIban = directDebitTransactionInformation.DbtrAcct.Id.IBAN
                            strCtrlIban = GeneralControlerValiditeIBAN(strIban)
                            If strCtrlIban <> "" AndAlso strCtrlIban.Trim.Length > 0 Then
                                If strCtrlIban.ToString.StartsWith("Le code banque") Then
                                    intIndice += 1
                                    NewPivot.AddEntreeRapportPivot("** Remise N°" & numeroDInstruction & " : Compte destinataire(" & strIban & ") :" & strCtrlIban)
                                ElseIf strCtrlIban.ToString.StartsWith("Attention") AndAlso strCtrlIban.Trim.Length > 0 Then
                                    NewPivot.AddEntreeRapportPivot("** Remise N°" & numeroDInstruction & " : Compte destinataire (" & strIban & ") :" & strCtrlIban)
                                End If
                            End If

                            'Retirer l'original de l'opération si l'option d'amendement Original = Nothing est activée
                            If directDebitTransactionInformation.DrctDbtTx.MndtRltdInf.AmdmntInd AndAlso _
                               Not directDebitTransactionInformation.DrctDbtTx.MndtRltdInf.AmdmntInfDtls Is Nothing Then
                                ' When a mandate amendment is flagged and its details are present,
                                ' the original debtor agent is removed from those details.
                                directDebitTransactionInformation.DrctDbtTx.MndtRltdInf.AmdmntInfDtls.OrgnlDbtrAgt = Nothing
                            End If

                            ' Only the debtor's postal address is placed in a new holder, which
                            ' refers to the same address object, so the filtering below changes
                            ' the document.
                            Dim stPartyIdentification32 As New SDD.PartyIdentification32
                            stPartyIdentification32.PstlAdr = directDebitTransactionInformation.Dbtr.PstlAdr

                            If stPartyIdentification32 Is Nothing Then
                            Else
                                Dim stAdrLineCollection As New SDD.AdrLineCollection
                                If directDebitTransactionInformation.Dbtr.PstlAdr.AdrLineCollection Is Nothing Then
                                Else
                                    Dim intAdrLine As Integer = 0
                                    For Each AdrLine As String In directDebitTransactionInformation.Dbtr.PstlAdr.AdrLineCollection
                                        If AdrLine.ToString <> "" Then
                                            stAdrLineCollection.Add(directDebitTransactionInformation.Dbtr.PstlAdr.AdrLineCollection.Item(intAdrLine))
                                        End If
                                        intAdrLine = intAdrLine + 1
                                    Next
                                End If
                                directDebitTransactionInformation.Dbtr.PstlAdr.AdrLineCollection = stAdrLineCollection

                                If Not isPaysEEE(strIban.Substring(0, 2)) Then
                                    If stPartyIdentification32.PstlAdr.AdrLineCollection Is Nothing OrElse stPartyIdentification32.PstlAdr.AdrLineCollection.Count = 0 Then
                                        NewPivot.AddEntreeRapportPivot("** Remise N°" & numeroDInstruction & " : Adresse obligatoire pour le destinataire " & directDebitTransactionInformation.Dbtr.Nm)
                                    End If
                                End If

                                With stPartyIdentification32.PstlAdr
                                    If .AdrLineCollection.Count = 0 AndAlso .BldgNb Is Nothing AndAlso .Ctry Is Nothing AndAlso .CtrySubDvsn Is Nothing AndAlso .Dept Is Nothing AndAlso _
          .TwnNm Is Nothing AndAlso .StrtNm Is Nothing AndAlso .SubDept Is Nothing AndAlso .PstCd Is Nothing Then
                                        directDebitTransactionInformation.Dbtr.PstlAdr = Nothing
                                    End If
                                End With

                            End If

                            numeroDOperation += 1
                            cTotalSumRemise += directDebitTransactionInformation.InstdAmt.Value
                            cSumRemise += directDebitTransactionInformation.InstdAmt.Value
                        Next

                        ' The per-remittance control sum is corrected from the summed
                        ' transactions, as in the SCTv4 branch.
                        If paymentInstruction.CtrlSum <> cSumRemise Then
                            NewPivot.AddEntreeRapportPivot("* Attention - remise N°" & numeroDInstruction & " : la somme des montants des transactions est différente du montant remise indiqué" & vbNewLine & _
                                                           "-> Montant total indiqué dans la remise N°" & numeroDInstruction & " corrigé !" & vbNewLine & _
                                                            "     Ancien montant remise : " & paymentInstruction.CtrlSum & _
                                                            "     Nouveau montant remise : " & cSumRemise)
                            paymentInstruction.CtrlSum = cSumRemise
                        End If

                        cSumRemise = 0
                        numeroDInstruction += 1

                    Next

                    ' The SDD group control sum is compared unconditionally, without a "specified"
                    ' flag.
                    If Document.CstmrDrctDbtInitn.GrpHdr.CtrlSum <> cTotalSumRemise Then
                        NewPivot.AddEntreeRapportPivot("* Attention - Fichier : la somme des montants des transactions est différente du montant total indiqué dans le fichier " & vbNewLine & _
                                                       "-> Montant total indiqué dans le fichier corrigé !" & vbNewLine & _
                                                        "     Ancien montant total : " & Document.CstmrDrctDbtInitn.GrpHdr.CtrlSum & _
                                                        "     Nouveau montant total : " & cTotalSumRemise)
                        Document.CstmrDrctDbtInitn.GrpHdr.CtrlSum = cTotalSumRemise

                    End If

                    If intIndice = 0 Then
                        NewPivot.AddEntreeRapportPivot("* Aucune correction Bic-Iban effectuée")
                    Else
                        NewPivot.AddEntreeRapportPivot("**** " & intIndice & " correction" & If(intIndice = 1, "", "s") & " effectuée" & If(intIndice = 1, "", "s"))
                    End If

                    'Serialize your object
                    Dim writer As New System.IO.StreamWriter(strFileFrom)
                    Dim x As New XmlSerializer(Document.GetType)
                    x.Serialize(writer, Document)
                    writer.Close()
                    cTotalSumRemise = 0
            End Select

        Catch ex As Exception
            ' Only the exception message is logged, and corrections made before the failure are
            ' not written to the file.
            AddErreurSev2ToLog(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Splits a CFONB text file into numbered files beside the source (name_1.ext, name_2.ext and
    ''' so on). A piece closes at each "08" record, or when it reaches gIntMaxNbLignesCFONB - 1
    ''' lines. Every piece opens with the latest "03" record, and the paths are added to
    ''' lstFichiersDecoupes. Returns "OK", or the exception message.
    ''' </summary>
    Public Function DecoupageFichierCFONB(ByVal strFichierSource As String, ByRef lstFichiersDecoupes As List(Of String)) As String
        Try
            Dim strLigneEnteteGroupeRemise As String = String.Empty
            Dim lstFichierDeDecoupe As New List(Of String)
            Dim strCurrentStringLine As String = String.Empty
            Dim intCompteur As Integer = 1
            Dim blnFichierPret As Boolean = False
            Dim strOperateurBanque As String = String.Empty
            Using oSr As New StreamReader(strFichierSource)
                Do
                    strCurrentStringLine = oSr.ReadLine

                    If Not TurboDLL.General.IsEmpty(strCurrentStringLine, True) Then

                        ' Lines starting with "03" are headers: the latest one is kept for
                        ' reopening pieces, and the first one also supplies, through CutString,
                        ' the characters placed after "08" in added closing lines.
                        If strCurrentStringLine.StartsWith("03") Then
                            If TurboDLL.General.IsEmpty(strOperateurBanque, True) Then
                                strOperateurBanque = CutString(strCurrentStringLine, 2, 2)
                            End If
                            strLigneEnteteGroupeRemise = strCurrentStringLine
                        End If

                        ' A new piece that does not start with a header gets the saved header
                        ' first.
                        If lstFichierDeDecoupe.Count = 0 AndAlso Not strCurrentStringLine.StartsWith("03") Then
                            lstFichierDeDecoupe.Add(strLigneEnteteGroupeRemise)
                        End If

                        lstFichierDeDecoupe.Add(strCurrentStringLine)

                        ' On reaching the cap, a closing line is added unless the last line
                        ' already starts with "08"; it is "08", the saved characters and 116
                        ' spaces. While the cap is at its initial -1, this test holds after every
                        ' line.
                        If lstFichierDeDecoupe.Count >= (gIntMaxNbLignesCFONB - 1) Then
                            If Not lstFichierDeDecoupe(lstFichierDeDecoupe.Count - 1).StartsWith("08") Then
                                lstFichierDeDecoupe.Add("08" & strOperateurBanque & "".PadLeft(116, " "c))
                            End If
                            blnFichierPret = True
                        Else
                            If strCurrentStringLine.StartsWith("08") Then
                                blnFichierPret = True
                            End If
                        End If

                        If blnFichierPret Then
                            blnFichierPret = False
                            ' An existing file with the same name is deleted and rewritten, so a
                            ' repeated run replaces earlier pieces.
                            Dim strNouveauNomFichier As String = Path.Combine(Path.GetDirectoryName(strFichierSource), Path.GetFileNameWithoutExtension(strFichierSource) & "_" & intCompteur & Path.GetExtension(strFichierSource))
                            If File.Exists(strNouveauNomFichier) Then File.Delete(strNouveauNomFichier)

                            File.WriteAllLines(strNouveauNomFichier, lstFichierDeDecoupe.ToArray())

                            lstFichiersDecoupes.Add(strNouveauNomFichier)

                            lstFichierDeDecoupe.Clear()
                            intCompteur += 1
                        End If
                    End If
                Loop Until oSr.EndOfStream
            End Using
            Return "OK"
        Catch ex As Exception
            Return ex.Message
        End Try

    End Function

    ''' <summary>
    ''' Reads the INCREMENT_CONVERSION value from PARAM_DIVERS in the direct debit module database.
    ''' If the row is missing, it is created with '0' and 0 is returned, so later reads find it.
    ''' </summary>
    Public Function RecuperationIncrementAutoConvertisseur() As Integer

        Dim resultat As Object = BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleSEPADebitDirect.BDD(),
                                    "PARAM_DIVERS",
                                    "VALEUR_PARAM",
                                    "NOM_PARAM = 'INCREMENT_CONVERSION'",
                                    "",
                                    Nothing)

        If resultat Is Nothing Then
            BaseDeDonnees.ExecuterRequete("INSERT INTO PARAM_DIVERS (NOM_PARAM, VALEUR_PARAM) VALUES ('INCREMENT_CONVERSION','0')", AccesModules.ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, True, -1, Nothing)
            Return 0
        End If

        Return CInt(resultat)

    End Function

    ''' <summary>
    ''' Rewrites TFC.evol, next to the executable, with a message line and the current and maximum
    ''' operation counts, e.g. MSG1=Remise n°2/5 : Opération n°3/10, COURANT=13, MAX=50. Calls
    ''' within 500 ms of the last write are skipped unless blnPrioritaire is set, and write errors
    ''' are ignored.
    ''' </summary>
    Public Sub UpdateInformationAvancement(ByVal intNbRemise As Integer, _
                                           ByVal intIndiceRemise As Integer, _
                                           ByVal intNbOperationRemise As Integer, _
                                           ByVal intIndiceOperationRemise As Integer, _
                                           ByVal intNbOperationTotal As Integer, _
                                           ByVal intIndiceOperationTotale As Integer, _
                                           Optional ByVal blnPrioritaire As Boolean = False)

        ' The timestamp is updated only after a successful write, so a failed write does not delay
        ' the next attempt.
        If Not blnPrioritaire AndAlso (Now - dtLastInfoAvancement).TotalMilliseconds < 500 Then
            Return
        End If

        Try
            Using oSw As New StreamWriter(My.Application.Info.DirectoryPath & "\TFC.evol")
                oSw.WriteLine("MSG1=Remise n°" & intIndiceRemise & "/" & intNbRemise & " : Opération n°" & intIndiceOperationRemise & "/" & intNbOperationRemise)
                oSw.WriteLine("COURANT=" & intIndiceOperationTotale)
                oSw.WriteLine("MAX=" & intNbOperationTotal)
            End Using
            dtLastInfoAvancement = Now
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Message-only overload; it shares the 500 ms throttle with the counter overload and replaces
    ''' the whole file, so the COURANT and MAX lines disappear.
    ''' </summary>
    Public Sub UpdateInformationAvancement(ByVal strMSG As String,
                                           Optional ByVal blnPrioritaire As Boolean = False)

        If Not blnPrioritaire AndAlso (Now - dtLastInfoAvancement).TotalMilliseconds < 500 Then
            Return
        End If

        Try
            Using oSw As New StreamWriter(My.Application.Info.DirectoryPath & "\TFC.evol")
                oSw.WriteLine("MSG1=" & strMSG)
            End Using
            dtLastInfoAvancement = Now
        Catch
        End Try

    End Sub


    ''' <summary>
    ''' Returns its input unchanged.
    ''' </summary>
    Public Function ValidationChaineSepa(ByVal strOrigin As String) As String

        Return strOrigin

    End Function

    ''' <summary>
    ''' True when the text has no character outside ASCII letters and digits, so an empty string
    ''' gives True and Nothing gives False.
    ''' </summary>
    Public Function isNumeroCompteValide(ByVal strOrigin As String) As Boolean

        If strOrigin Is Nothing Then Return False

        Return Not regExValidationNumeroCompte.Match(strOrigin).Success

    End Function

    ''' <summary>
    ''' Returns a distinct string instance with the same content, and passes Nothing through.
    ''' </summary>
    Public Function StringCopy(ByVal strText As String) As String

        If strText Is Nothing Then Return Nothing

        Return String.Copy(strText)

    End Function


    ''' <summary>
    ''' Returns Nothing when the IBAN and BIC agree; otherwise it returns a string. That string is
    ''' the error text left in strErrMsg, or the decrypted BIC stored for the IBAN's bank code, or
    ''' "Erreur :IBAN incohérent" on an exception. The bank code is read from index 4 of the IBAN,
    ''' with the country's length from GetTailleCodeBanque. Callers use a non-empty answer that
    ''' passes isBic as the correction.
    ''' </summary>
    Public Function ControleCoherenceBicIban(ByVal strIban As String, ByVal strBic As String, _
                                             Optional ByVal blnModeSansAcces As Boolean = True) As String
        Try
            'controle de l'IBAN avec le code BIC renseigné.
            Dim strErrMsg As String = String.Empty
            Dim strRibBIC As String = String.Empty

            ' A Nothing result from GeneralControlerBicIban ends the check as coherent.
            If GeneralControlerBicIban(strIban, strBic, strErrMsg, blnModeSansAcces) Is Nothing Then Return Nothing

            'Si cette fonction renvoie un message d'erreur, on l'affiche.
            If strErrMsg <> String.Empty Then
                Return strErrMsg
            Else
                'si elle ne renvoie rien on regarde s'il existe un mismatch
                Dim pays As String = strIban.Substring(0, 2)
                Dim decrypt As String

                ' Récuperation de la taille du BBAN

                Dim intTailleBBan As Integer
                intTailleBBan = GetTailleCodeBanque(pays)

                strRibBIC = SEPARecupererIBAN_BIC_CODE(strIban.Substring(4, intTailleBBan), pays)

                decrypt = DeCrypter(strRibBIC)

                ' The comparison is exact and case-sensitive, so "NOTPROVIDED", passed for a
                ' missing BIC, never matches, and the stored BIC, possibly "", is returned.
                If decrypt <> strBic Then
                    'si le code BIC qui a été trouvé est différent de celui qui est dans le fichier, 
                    'on affiche un message pour le signaler
                    Return decrypt
                Else
                    Return Nothing
                End If
            End If
        Catch
            Return "Erreur :IBAN incohérent"
        End Try
    End Function

    '--------------------------------------------------------------------
    ' <summary>
    ' Desérialisation du fichier à traiter
    ' </summary>
    '------------------------------------------------------------
    Function DeserialiserXMLCreditTransferSCTv4(ByVal strFilePath As String,
                                  Optional ByRef strMsgErreur As String = Nothing _
                                             ) As SCTv4.Document

        ' Deserialises an SCTv4 file. On failure, the message goes to strMsgErreur and to
        ' SEv2Erreur.log (with the full exception text when gblnFullLogDebug is set), and Nothing
        ' is returned.
        Dim FileStream As FileStream = Nothing
        Dim XmlFile As XmlTextReader = Nothing
        Dim SEv2Xml As SCTv4.Document = Nothing

        Try

            Dim SEv2Object As New XmlSerializer(GetType(SCTv4.Document))

            FileStream = New FileStream(strFilePath, FileMode.Open)
            XmlFile = New XmlTextReader(FileStream)
            ' Clearing XmlResolver stops the reader from resolving external DTDs or entities named
            ' in the file.
            XmlFile.XmlResolver = Nothing
            SEv2Xml = SEv2Object.Deserialize(XmlFile)

        Catch exp As Exception

            strMsgErreur = exp.Message
            AddEntreeRapport("Problème de déserialisation du fichier '" & strFilePath & "' : " & If(gblnFullLogDebug, exp.ToString(), exp.Message), "SEv2Erreur.log", True, False, False)

        Finally

            ' Closing the FileStream in Finally releases the file after both success and failure.
            If Not FileStream Is Nothing Then FileStream.Close()

        End Try

        Return SEv2Xml

    End Function

    ''' <summary>
    ''' Same steps as the SCTv4 reader, for the SCT document type.
    ''' </summary>
    Function DeserialiserXMLCreditTransfert(ByRef FichierRemise As GestionFichier,
                                            ByVal strFilePath As String,
                                            Optional ByRef strMsgErreur As String = Nothing
                                            ) As SCT.Document

        Dim FileStream As FileStream = Nothing
        Dim XmlFile As XmlTextReader = Nothing
        Dim SEv2Xml As SCT.Document = Nothing

        Try
            Dim SEv2Object As New XmlSerializer(GetType(SCT.Document))

            FileStream = New FileStream(strFilePath, FileMode.Open)
            XmlFile = New XmlTextReader(FileStream)
            XmlFile.XmlResolver = Nothing
            SEv2Xml = SEv2Object.Deserialize(XmlFile)

        Catch exp As Exception
            strMsgErreur = exp.Message
            AddEntreeRapport("Problème de déserialisation du fichier '" & strFilePath & "' : " & If(gblnFullLogDebug, exp.ToString(), exp.Message), "SEv2Erreur.log", True, False, False)

        Finally

            If Not FileStream Is Nothing Then FileStream.Close()

        End Try

        Return SEv2Xml
    End Function

    ''' <summary>
    ''' SDD variant: a failure is shown through AlerteAfficherMessage instead of being written to
    ''' the log file.
    ''' </summary>
    Function DeserialiserXMLDebitDirect(ByVal FichierRemise As GestionFichier,
                                        ByVal strFilePath As String,
                                        Optional ByRef strMessageException As String = Nothing
                                       ) As SDD.Document

        Dim FileStream As FileStream = Nothing
        Dim XmlFile As XmlTextReader = Nothing
        Dim objEv2Xml As SDD.Document = Nothing

        Try

            Dim ev2Serial = New XmlSerializer(GetType(SDD.Document))

            FileStream = New FileStream(strFilePath, FileMode.Open)
            XmlFile = New XmlTextReader(FileStream)
            XmlFile.XmlResolver = Nothing
            objEv2Xml = ev2Serial.Deserialize(XmlFile)


        Catch exp As Exception
            strMessageException = exp.Message
            Alerte1.AlerteAfficherMessage(8426, strFilePath, exp.Message, "")

        Finally
            If Not FileStream Is Nothing Then FileStream.Close()
        End Try

        Return objEv2Xml

    End Function


    ''' <summary>
    ''' Same pattern as the SDD reader, for a SEPAMAIL file.
    ''' </summary>
    Function DeserialiserXMLSMR(ByVal FichierRemise As GestionFichier,
                                ByVal strFilePath As String,
                                Optional ByRef strMessageException As String = Nothing
                               ) As SEPAMAIL.SEPAMAIL_Fichier

        Dim FileStream As FileStream = Nothing
        Dim XmlFile As XmlTextReader = Nothing

        Dim objEv2Xml As SEPAMAIL.SEPAMAIL_Fichier = Nothing

        Try

            Dim ev2Serial = New XmlSerializer(GetType(SEPAMAIL.SEPAMAIL_Fichier))

            FileStream = New FileStream(strFilePath, FileMode.Open)
            XmlFile = New XmlTextReader(FileStream)
            XmlFile.XmlResolver = Nothing
            objEv2Xml = ev2Serial.Deserialize(XmlFile)


        Catch exp As Exception
            strMessageException = exp.Message
            Alerte1.AlerteAfficherMessage(8426, strFilePath, exp.Message, "")

        Finally

            If Not FileStream Is Nothing Then FileStream.Close()

        End Try

        Return objEv2Xml

    End Function

End Module
