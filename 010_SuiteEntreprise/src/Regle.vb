' Defines one matching rule for reconciling entries, stored as a row of the RAPPRO_REGLES table.
' Each optional criterion is held as a value plus a "Renseigne" flag, and that flag alone decides
' whether matching checks the criterion and whether Save writes the value or NULL. A rule can be
' loaded from a DataRow, loaded by its ID, built empty, or derived from a target entry and the
' entries it was reconciled with. IsCompatible and IsRapprochementValide test entries only against
' the criteria whose flags are set. Save issues an UPDATE when the rule came from the table and an
' INSERT otherwise, writing SQL in one of two dialects picked at run time; after an insert it
' reads the new ID back so later Save and Delete calls act on that row.
Option Explicit On

Imports System.Data.SqlClient

Public Class Regle

    ''' <summary>
    ''' Kept as text because it is read from the row with ToString and concatenated straight into
    ''' the WHERE clause of UPDATE and DELETE. It stays empty until the rule is loaded from a row,
    ''' copied, or inserted by Save.
    ''' </summary>
    Private strID_Regle As String = ""

    ''' <summary>
    ''' From here on, each criterion has a value field and a matching "Renseigne" flag. When the
    ''' flag is false, every matching method ignores the criterion and Save writes NULL, whatever
    ''' the value field holds.
    ''' </summary>
    Private strCodesDOperation As String = ""
    Private blnCodesDOperationRenseigne As Boolean = False
    Private decMontantMin As Decimal = 0D
    Private blnMontantMinRenseigne As Boolean = False
    Private decMontantMax As Decimal = 0D
    Private blnMontantMaxRenseigne As Boolean = False
    Private decEcartAuMontant As Decimal = 0D
    Private blnEcartAuMontantRenseigne As Boolean = False
    Private intEcartJour As Integer = 0
    Private blnEcartJourRenseigne As Boolean = False
    Private strLibelleEcriture As String = ""
    Private blnLibelleEcritureRenseigne As Boolean = False
    Private strDevise As String = ""
    Private blnDeviseRenseigne As Boolean = False
    ''' <summary>
    ''' The default "D" has no effect until the flag below is set, because every use of this field
    ''' is guarded by blnDebitCreditRenseigne.
    ''' </summary>
    Private chrDebitCredit As Char = "D"
    Private blnDebitCreditRenseigne As Boolean = False
    ''' <summary>
    ''' These two options have no flag, so they are always saved (as 1/0 or True/False) and always
    ''' take part in matching.
    ''' </summary>
    Private blnRegroupe As Boolean = False
    Private blnNumeroDePiece As Boolean = False
    Private intIDCompteBancaire As Integer = 0
    ''' <summary>
    ''' Set to true by the IDCompteBancaire setter even when the value is 0, so an account 0 counts
    ''' as a real criterion unless something clears this flag directly.
    ''' </summary>
    Private blnIDCompteBancaireRenseigne As Boolean = False
    ''' <summary>
    ''' Unlike the criteria, the priority is not used by any matching method here; it only orders
    ''' the rules loaded by RecupererToutesLesReglesDeLaBaseDeDonnees and is written on insert.
    ''' </summary>
    Private intIndicePriorite As Integer = 0
    Private blnIndicePrioriteRenseigne As Boolean = False
    Private strLibelleRegle As String = ""
    Private blnLibelleRegleRenseigne As Boolean = False
    Private strLettrage As String = ""
    Private blnLettrageRenseigne As Boolean = False

    ''' <summary>
    ''' Holds the row the rule was loaded from. ToDataRow clones its table's schema, so ToDataRow
    ''' needs a rule that has this row.
    ''' </summary>
    Private drDataRowSource As DataRow = Nothing
    ''' <summary>
    ''' Decides whether Save updates the existing row or inserts a new one, and whether Delete does
    ''' anything. The DataRow constructor sets it only after every column has been read, so a failed
    ''' load leaves it false.
    ''' </summary>
    Private blnAEteConstruiteDepuisUneTable As Boolean = False

    Public ReadOnly Property ID_Regle() As String
        Get
            Return strID_Regle
        End Get
    End Property

    ''' <summary>
    ''' Names the criteria a rule carries, from its identifier to its bank account.
    ''' </summary>
    Public Enum ProprietesAccessibles
        ID_Regle
        CodesDOperation
        MontantMin
        MontantMax
        EcartAuMontant
        EcartEnJours
        LibelleEcriture
        Devise
        DebitCredit
        CorrespondanceParRegroupement
        CorrespondanceParNumeroPiece
        IDCompteBancaire
    End Enum

    Public Property CodesDOperation() As String
        Get
            Return strCodesDOperation
        End Get
        Set(ByVal Value As String)
            strCodesDOperation = Value
            ' Assigning an empty string turns the criterion off; any other text turns it on.
            ' String criteria can therefore be cleared through their setters.
            blnCodesDOperationRenseigne = (strCodesDOperation <> "")
        End Set
    End Property

    Public ReadOnly Property IsCodesDOperationRenseigne() As Boolean
        Get
            Return blnCodesDOperationRenseigne
        End Get
    End Property

    Public Property MontantMin() As Decimal
        Get
            Return decMontantMin
        End Get
        Set(ByVal Value As Decimal)
            decMontantMin = Value
            ' Numeric setters always mark the criterion as set, even for 0. To turn a bound off
            ' again, the caller must set IsMontantMinRenseigne to false, which is why that flag is
            ' writable.
            blnMontantMinRenseigne = True
        End Set
    End Property

    Public Property IsMontantMinRenseigne() As Boolean
        Get
            Return blnMontantMinRenseigne
        End Get
        Set(ByVal Value As Boolean)
            ' Lets a caller disable the lower bound without touching its value; matching and Save
            ' then ignore decMontantMin.
            blnMontantMinRenseigne = Value
        End Set
    End Property

    Public Property MontantMax() As Decimal
        Get
            Return decMontantMax
        End Get
        Set(ByVal Value As Decimal)
            decMontantMax = Value
            blnMontantMaxRenseigne = True
        End Set
    End Property

    Public Property IsMontantMaxRenseigne() As Boolean
        Get
            Return blnMontantMaxRenseigne
        End Get
        Set(ByVal Value As Boolean)
            blnMontantMaxRenseigne = Value
        End Set
    End Property

    Public Property EcartAuMontant() As Decimal
        Get
            Return decEcartAuMontant
        End Get
        Set(ByVal Value As Decimal)
            decEcartAuMontant = Value
            ' This flag has no public setter, so once a tolerance is assigned it can only be
            ' turned off by CopyFrom from a rule where it is off.
            blnEcartAuMontantRenseigne = True
        End Set
    End Property

    Public ReadOnly Property IsEcartAuMontantRenseigne() As Boolean
        Get
            Return blnEcartAuMontantRenseigne
        End Get
    End Property

    Public Property EcartEnJours() As Integer
        Get
            Return intEcartJour
        End Get
        Set(ByVal Value As Integer)
            intEcartJour = Value
            blnEcartJourRenseigne = True
        End Set
    End Property

    Public ReadOnly Property IsEcartEnJoursRenseigne() As Boolean
        Get
            Return blnEcartJourRenseigne
        End Get
    End Property

    Public Property LibelleEcriture() As String
        Get
            Return strLibelleEcriture
        End Get
        Set(ByVal Value As String)
            strLibelleEcriture = Value
            blnLibelleEcritureRenseigne = (strLibelleEcriture <> "")
        End Set
    End Property

    Public ReadOnly Property IsLibelleEcritureRenseigne() As Boolean
        Get
            Return blnLibelleEcritureRenseigne
        End Get
    End Property

    Public Property Devise() As String
        Get
            Return strDevise
        End Get
        Set(ByVal Value As String)
            strDevise = Value
            blnDeviseRenseigne = (strDevise <> "")
        End Set
    End Property

    Public ReadOnly Property IsDeviseRenseigne() As Boolean
        Get
            Return blnDeviseRenseigne
        End Get
    End Property

    Public Property DebitCredit() As Char
        Get
            Return chrDebitCredit
        End Get
        Set(ByVal Value As Char)
            chrDebitCredit = Value
            ' The Char is converted to a one-character string for this comparison, and such a
            ' string never equals "", so every assignment through this setter marks the criterion
            ' as set.
            blnDebitCreditRenseigne = (chrDebitCredit <> "")
        End Set
    End Property

    Public ReadOnly Property IsDebitCreditRenseigne() As Boolean
        Get
            Return blnDebitCreditRenseigne
        End Get
    End Property

    ''' <summary>
    ''' Has no flag. When true, IsRapprochementValide accepts several forecast entries against one
    ''' realised entry; when false, it accepts at most one.
    ''' </summary>
    Public Property CorrespondanceParRegroupement() As Boolean
        Get
            Return blnRegroupe
        End Get
        Set(ByVal Value As Boolean)
            blnRegroupe = Value
        End Set
    End Property
    Public Property CorrespondanceParNumeroPiece() As Boolean
        Get
            Return blnNumeroDePiece
        End Get
        Set(ByVal Value As Boolean)
            blnNumeroDePiece = Value
        End Set
    End Property
    ''' <summary>
    ''' Writable so a caller can mark a rule as already stored. Save then issues an UPDATE on
    ''' strID_Regle instead of an INSERT.
    ''' </summary>
    Public Property IsConstruiteDepuisUneTable() As Boolean
        Get
            Return blnAEteConstruiteDepuisUneTable
        End Get
        Set(ByVal value As Boolean)
            blnAEteConstruiteDepuisUneTable = value
        End Set
    End Property
    ''' <summary>
    ''' Nothing for rules built empty, derived from entries, or inserted by Save; only the DataRow
    ''' constructor and CopyFrom fill it.
    ''' </summary>
    Public ReadOnly Property DataRowSource() As DataRow
        Get
            Return drDataRowSource
        End Get
    End Property
    Public Property IDCompteBancaire() As Integer
        Get
            Return intIDCompteBancaire
        End Get
        Set(ByVal value As Integer)
            intIDCompteBancaire = value
            ' The flag is set even for 0. The derived constructor relies on this and clears the
            ' flag itself when the entries' accounts disagree.
            blnIDCompteBancaireRenseigne = True
        End Set
    End Property

    Public ReadOnly Property IsIDCompteRenseigne() As Boolean
        Get
            Return blnIDCompteBancaireRenseigne
        End Get
    End Property

    Public Property IndiceDePriorite() As Integer
        Get
            Return intIndicePriorite
        End Get
        Set(ByVal value As Integer)
            intIndicePriorite = value
            blnIndicePrioriteRenseigne = True
        End Set
    End Property

    Public ReadOnly Property IsIndiceDePrioriteRenseigne() As Boolean
        Get
            Return blnIndicePrioriteRenseigne
        End Get
    End Property

    Public Property LibelleRegle() As String
        Get
            Return strLibelleRegle
        End Get
        Set(ByVal value As String)
            strLibelleRegle = value
            blnLibelleRegleRenseigne = (strLibelleRegle <> "")
        End Set
    End Property

    Public ReadOnly Property IsLibelleRegleRenseigne() As Boolean
        Get
            Return blnLibelleRegleRenseigne
        End Get
    End Property

    Public Property Lettrage() As String
        Get
            Return strLettrage
        End Get
        Set(ByVal value As String)
            strLettrage = value
            blnLettrageRenseigne = (strLettrage <> "")
        End Set
    End Property

    Public ReadOnly Property IsLettrageRenseigne() As Boolean
        Get
            Return blnLettrageRenseigne
        End Get
    End Property

    ''' <summary>
    ''' Leaves every flag false, so only the unconditional checks apply in matching, and Save
    ''' inserts a new row with NULL for every optional column.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Sub New(ByVal dr As DataRow)
        ' A row missing any required column leaves the rule at its defaults with
        ' IsConstruiteDepuisUneTable false, which is how callers detect a row that could not be
        ' loaded.
        If IsValid(dr) = False Then
            Exit Sub
        End If
        Try

            ' ToString turns a DBNull identifier into an empty string instead of throwing.
            strID_Regle = dr.Item("ID_REGLE").ToString
            If IsDBNull(dr.Item("ECR_CODEOPE")) = False Then
                ' DirectCast needs the boxed value to already be a String. Any other column type
                ' throws InvalidCastException, which the Catch below turns into a reset of the
                ' whole rule.
                strCodesDOperation = DirectCast(dr.Item("ECR_CODEOPE"), String)
                blnCodesDOperationRenseigne = True
            End If
            If IsDBNull(dr.Item("MONTANT_MIN")) = False Then
                ' Amounts are turned into text and converted back by a library helper, so they
                ' load whatever numeric type the column uses, unlike the integer columns, which go
                ' through DirectCast.
                decMontantMin = TurboDLL.General.TransformeCDec(dr.Item("MONTANT_MIN").ToString, 0)
                blnMontantMinRenseigne = True
            End If
            If IsDBNull(dr.Item("MONTANT_MAX")) = False Then
                decMontantMax = TurboDLL.General.TransformeCDec(dr.Item("MONTANT_MAX").ToString, 0)
                blnMontantMaxRenseigne = True
            End If
            If IsDBNull(dr.Item("ECART_MONTANT")) = False Then
                decEcartAuMontant = TurboDLL.General.TransformeCDec(dr.Item("ECART_MONTANT").ToString, 0)
                blnEcartAuMontantRenseigne = True
            End If
            If IsDBNull(dr.Item("ECART_JOURS")) = False Then
                ' Requires the column to hold a boxed Integer; a Short or Long column would throw
                ' and reset the rule.
                intEcartJour = DirectCast(dr.Item("ECART_JOURS"), Integer)
                blnEcartJourRenseigne = True
            End If
            If IsDBNull(dr.Item("LIBELLE")) = False Then
                strLibelleEcriture = DirectCast(dr.Item("LIBELLE"), String)
                blnLibelleEcritureRenseigne = True
            End If
            If IsDBNull(dr.Item("DEVISE")) = False Then
                strDevise = DirectCast(dr.Item("DEVISE"), String)
                blnDeviseRenseigne = True
            End If
            If IsDBNull(dr.Item("DEBIT_CREDIT")) = False Then
                ' CChar keeps only the first character of the stored text, so a value such as
                ' "Debit" loads as "D".
                chrDebitCredit = CChar(DirectCast(dr.Item("DEBIT_CREDIT"), String))
                blnDebitCreditRenseigne = True
            End If
            ' These two columns are read without a DBNull check, so a NULL or non-Boolean value
            ' here throws and sends the constructor to the Catch reset.
            blnRegroupe = DirectCast(dr.Item("REGROUPE"), Boolean)
            blnNumeroDePiece = DirectCast(dr.Item("NUMERO_DE_PIECE"), Boolean)
            If IsDBNull(dr.Item("DOS_CODE")) = False Then
                intIDCompteBancaire = DirectCast(dr.Item("DOS_CODE"), Integer)
                blnIDCompteBancaireRenseigne = True
            End If
            If IsDBNull(dr.Item("INDICE_PRIORITE")) = False Then
                intIndicePriorite = DirectCast(dr.Item("INDICE_PRIORITE"), Integer)
                blnIndicePrioriteRenseigne = True
            End If
            If IsDBNull(dr.Item("LIBELLE_REGLE")) = False Then
                strLibelleRegle = DirectCast(dr.Item("LIBELLE_REGLE"), String)
                blnLibelleRegleRenseigne = True
            End If
            If IsDBNull(dr.Item("LETTRAGE")) = False Then
                strLettrage = DirectCast(dr.Item("LETTRAGE"), String)
                blnLettrageRenseigne = True
            End If

            ' Set last, together with the source row, so the rule counts as loaded only when every
            ' column above was read without an exception.
            blnAEteConstruiteDepuisUneTable = True
            drDataRowSource = dr

        Catch ex As Exception
            ' Restores every field and flag to its initial value so no partly read criterion
            ' survives. The construction flag and source row are never set on this path, so the
            ' caller sees an unloaded rule.
            strID_Regle = ""
            strCodesDOperation = ""
            blnCodesDOperationRenseigne = False
            decMontantMin = 0D
            blnMontantMinRenseigne = False
            decMontantMax = 0D
            blnMontantMaxRenseigne = False
            decEcartAuMontant = 0D
            blnEcartAuMontantRenseigne = False
            intEcartJour = 0
            blnEcartJourRenseigne = False
            strLibelleEcriture = ""
            blnLibelleEcritureRenseigne = False
            strDevise = ""
            blnDeviseRenseigne = False
            chrDebitCredit = "D"
            blnDebitCreditRenseigne = False
            blnRegroupe = False
            blnNumeroDePiece = False
            intIndicePriorite = 0
            blnIndicePrioriteRenseigne = False
            intIDCompteBancaire = 0
            blnIDCompteBancaireRenseigne = False
            strLibelleRegle = ""
            blnLibelleRegleRenseigne = False
            strLettrage = ""
            blnLettrageRenseigne = False
        End Try
    End Sub

    Public Sub New(ByVal ecritureCible As EcritureRapprochee, ByVal listEcrN As List(Of EcritureRapprochee))
        ' Rules are fetched in label order so the loop below can look for the next free "REGLE"
        ' label; the row count is also reused at the end as this rule's priority.
        Dim strSQL As String = "SELECT * FROM RAPPRO_REGLES ORDER BY LIBELLE_REGLE ASC"
        Dim dt As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True)
        Dim blnEstDejaPresent As Boolean = False

        ' Goes through the property, so the label flag is set; the final label is assigned after
        ' the free number has been found.
        LibelleRegle = "REGLE"
        Dim intSuffixeLibelle As Integer = 1
        ' Repeats full passes until one pass finds no clash, because incrementing the suffix can
        ' create a label that sorts before rows already passed. Example: with REGLE1 and REGLE2
        ' present, the first pass moves the suffix from 1 to 2 and then to 3, the second pass
        ' finds nothing, and the label becomes REGLE3.
        Do
            blnEstDejaPresent = False
            For Each dr As DataRow In dt.Rows
                If dr.Item("LIBELLE_REGLE").ToString() = (LibelleRegle + intSuffixeLibelle.ToString()) Then
                    intSuffixeLibelle = intSuffixeLibelle + 1
                    blnEstDejaPresent = True
                End If
            Next
        Loop While (blnEstDejaPresent = True)
        LibelleRegle = LibelleRegle + intSuffixeLibelle.ToString()

        'ecartaumontant
        Dim decSommeN As Decimal = 0
        ' The amount tolerance is the gap between the sum of the matched entries and the target.
        ' Example: entries 40 and 60 against a target of 100.50 give a sum of 100 and a tolerance
        ' of 0.50.
        For Each ecr As EcritureRapprochee In listEcrN
            decSommeN = decSommeN + ecr.Montant
        Next

        ' Assigned through the property, so the tolerance is always marked as set for derived
        ' rules, even when the gap is 0.
        EcartAuMontant = Math.Abs((decSommeN - ecritureCible.Montant))

        'liste osn de mm codeope

        CodesDOperation = "'" & ecritureCible.CodeOperation & "'"

        'ecartjours
        Dim intMaxEcartP As Long = 0

        ' Keeps the largest absolute day gap between the target's value date and any entry's value
        ' date. DateDiff returns a Long, so the running maximum is a Long and is narrowed with
        ' CInt afterwards.
        For Each ecr As EcritureRapprochee In listEcrN
            If Math.Abs(DateDiff(DateInterval.DayOfYear, ecritureCible.DateDValeur, ecr.DateDValeur)) > intMaxEcartP Then
                intMaxEcartP = Math.Abs(DateDiff(DateInterval.DayOfYear, ecritureCible.DateDValeur, ecr.DateDValeur))
            End If
        Next

        EcartEnJours = CInt(intMaxEcartP)

        ' Starts true and is cleared below as soon as one entry's piece number differs from the
        ' target's, so it stays true only if every entry shares the target's number.
        CorrespondanceParNumeroPiece = True

        'devise pareil
        Devise = ecritureCible.Devise
        Dim idCompteCible As Integer
        ' If the domiciliation code is not a whole number, TryParse leaves 0, and the setter still
        ' marks the account as set. The loop below is the only place that can clear it, so with an
        ' empty list the parsed value is kept.
        Integer.TryParse(ecritureCible.CodeDomiciliation, idCompteCible)
        IDCompteBancaire = idCompteCible
        For Each ecr As EcritureRapprochee In listEcrN
            ' Widens the day tolerance again, in whole days, so the final value covers every
            ' entry's distance from the target. Example: a target on the 10th with entries on the
            ' 7th and the 13th gives 3.
            If Math.Abs(DateDiff(DateInterval.Day, ecr.DateDValeur, ecritureCible.DateDValeur)) > EcartEnJours Then
                EcartEnJours = CInt(Math.Abs(DateDiff(DateInterval.Day, ecr.DateDValeur, ecritureCible.DateDValeur)))
            End If
            If ecr.NumeroDePiece <> ecritureCible.NumeroDePiece Then
                CorrespondanceParNumeroPiece = False
            End If
            ' The codes are kept as a comma-separated list of quoted codes, for example
            ' 'VIR','CHQ'. The quotes let the matching methods test membership with Contains on
            ' "'" & code & "'" without a short code matching inside a longer one; a code already
            ' in the list is not added twice.
            If CodesDOperation.Contains("'" & ecr.CodeOperation & "'") = False Then
                CodesDOperation = CodesDOperation & ","
                CodesDOperation = CodesDOperation & "'" & ecr.CodeOperation & "'"

            End If
            ' A single entry in another currency drops the currency criterion entirely, clearing
            ' both the value and its flag.
            If ecr.Devise <> ecritureCible.Devise Then
                Devise = ""
                blnDeviseRenseigne = False
            End If
            ' The account criterion is kept only if every entry has the target's domiciliation and
            ' that code is not empty; otherwise it is switched off.
            If ecr.CodeDomiciliation <> ecritureCible.CodeDomiciliation OrElse ecritureCible.CodeDomiciliation = "" Then
                ' Si les comptes ne sont pas identique, on regarde s'il y a un compte d'assigné
                ' Si le compte cible du rapprochement n'est pas attribué, on ne met pas de compte
                IDCompteBancaire = 0
                blnIDCompteBancaireRenseigne = False
            End If
        Next

        'debit credit selon montant
        If ecritureCible.Montant > CDec(0) Then
            ' A strictly positive target gives "C"; zero and negative targets give "D".
            ' IsCompatible then accepts only amounts of 0 or more for "C" and only negative
            ' amounts for "D".
            DebitCredit = "C"
        Else
            DebitCredit = "D"
        End If

        ' Grouping is allowed only when the target was matched against more than one entry.
        CorrespondanceParRegroupement = (listEcrN.Count > 1)

        Lettrage = "RULE"
        ' Uses the number of rules read at the start, for example 4 existing rules give priority
        ' 4, so the flag is set and Save will not call GenererIndiceDePriorite for this rule.
        IndiceDePriorite = dt.Rows.Count
        dt.Dispose()

    End Sub

    ''' <summary>
    ''' Loads one stored rule by identifier. A non-numeric identifier, a missing table or an unknown
    ''' identifier leaves an empty rule with IsConstruiteDepuisUneTable false.
    ''' </summary>
    Public Sub New(ByVal strIDRegle As String)
        Dim intIDRegle As Integer
        If Integer.TryParse(strIDRegle, intIDRegle) = False Then
            Exit Sub
        End If
        ' The identifier is parsed to an Integer first, so only its digits reach the concatenated
        ' query.
        Dim strSQL As String = "SELECT * FROM RAPPRO_REGLES WHERE ID_REGLE = " & intIDRegle.ToString()
        Dim repBDD As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True)
        If repBDD Is Nothing Then
            Exit Sub
        End If
        If repBDD.Rows.Count = 0 Then
            Exit Sub
        End If
        ' Builds a temporary rule from the first row and copies it, including its source row and
        ' construction flag, so a later Save on this object updates the same row.
        Dim regle As New Regle(repBDD.Rows(0))
        CopyFrom(regle)
    End Sub

    ''' <summary>
    ''' A missing row fails validation. Otherwise the check depends only on the columns of the row's
    ''' table, not on the row's values.
    ''' </summary>
    Public Shared Function IsValid(ByVal dr As DataRow) As Boolean
        If dr Is Nothing Then
            Return False
        End If
        If dr.Table Is Nothing Then
            Return False
        End If

        Return IsValid(dr.Table.Columns)
    End Function

    ''' <summary>
    ''' All 16 listed columns must be present, including NOMBRE_REGROUPEMENTS, which the constructor
    ''' never reads but ToDataRow writes. One missing name makes the whole table unusable for
    ''' loading.
    ''' </summary>
    Public Shared Function IsValid(ByVal columns As DataColumnCollection) As Boolean
        Dim lstCol() As String = {"ID_REGLE", "LIBELLE_REGLE", "ECART_MONTANT", "ECART_JOURS", "REGROUPE", "NUMERO_DE_PIECE", "ECR_CODEOPE", "DEBIT_CREDIT", "MONTANT_MIN", "MONTANT_MAX", "LETTRAGE", "LIBELLE", "DEVISE", _
        "NOMBRE_REGROUPEMENTS", "DOS_CODE", "INDICE_PRIORITE"}
        For Each strCol As String In lstCol
            If columns.Contains(strCol) = False Then
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Returns the stored rules in ascending priority order. A missing table or an empty result
    ''' gives an empty list, never Nothing.
    ''' </summary>
    Public Shared Function RecupererToutesLesReglesDeLaBaseDeDonnees() As List(Of Regle)
        Dim lstRes As New List(Of Regle)
        Dim strSQL As String = "SELECT * FROM RAPPRO_REGLES ORDER BY INDICE_PRIORITE ASC"
        Dim dt As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True)
        If dt Is Nothing Then
            Return lstRes
        End If
        If dt.Rows.Count = 0 Then
            dt.Dispose()
            Return lstRes
        End If

        For Each dr As DataRow In dt.Rows
            Dim Regle As New Regle(dr)
            ' Rows that could not be read (missing columns or a cast failure) are skipped, so the
            ' list can be shorter than the table.
            If Regle.IsConstruiteDepuisUneTable = True Then
                lstRes.Add(Regle)
            End If
        Next
        dt.Dispose()

        Return lstRes
    End Function

    ''' <summary>
    ''' Tests whether a realised entry may be reconciled with one or more forecast entries under
    ''' this rule. The unconditional checks run first (nothing already reconciled, accounts agree,
    ''' same sign, grouping, piece numbers), then each flagged criterion; the first failure returns
    ''' False. With no forecast entries, every loop is skipped and only the realised entry's own
    ''' checks and the amount gap against a sum of 0 remain.
    ''' </summary>
    Public Function IsRapprochementValide(ByVal ecritureRealise As EcritureRapprochee, ByVal strOperationsGroupe As String, ByVal ParamArray ecrituresPrevisionelle() As EcritureRapprochee) As Boolean
        ' An entry already reconciled can never be matched again, whatever the rule says.
        If ecritureRealise.IsRapprochee Then
            Return False
        End If

        For Each ecrPre As EcritureRapprochee In ecrituresPrevisionelle
            If ecrPre.IsRapprochee Then
                Return False
            End If

            ' A forecast entry on another domiciliation is rejected unless its code is -1, which
            ' acts as a wildcard here.
            If ecrPre.CodeDomiciliation <> ecritureRealise.CodeDomiciliation Then
                If ecrPre.CodeDomiciliation <> -1 Then
                    Return False
                End If
            End If

        Next

        'ecritures previsionelles de meme signe que realisee
        For Each ecrP As EcritureRapprochee In ecrituresPrevisionelle
            ' Math.Sign returns -1, 0 or 1, so a zero amount only pairs with zero amounts.
            ' Example: a realised -50 against a forecast 20 compares -1 with 1 and is rejected.
            If Math.Sign(ecrP.Montant) <> Math.Sign(ecritureRealise.Montant) Then
                Return False
            End If
        Next

        ' Without grouping, one realised entry may be matched with at most one forecast entry.
        If blnRegroupe = False Then
            If ecrituresPrevisionelle.Length > 1 Then
                Return False
            End If
        End If


        ' When piece numbers are required, every forecast entry must carry exactly the realised
        ' entry's piece number.
        If blnNumeroDePiece = True Then
            For Each ecrP As EcritureRapprochee In ecrituresPrevisionelle
                If ecrP.NumeroDePiece <> ecritureRealise.NumeroDePiece Then
                    Return False
                End If
            Next

        End If

        'Correspondance selon un compte bancaire
        If blnIDCompteBancaireRenseigne = True Then
            ' The realised entry must be on the rule's account. The loop below repeats the same
            ' comparison for each forecast entry.
            If ecritureRealise.CodeDomiciliation <> intIDCompteBancaire Then
                Return False
            End If
            For Each ecrp As EcritureRapprochee In ecrituresPrevisionelle
                If intIDCompteBancaire <> ecritureRealise.CodeDomiciliation Then
                    Return False
                End If
            Next
        End If


        ' The code list is skipped entirely when the realised entry has no code. Otherwise the
        ' realised code and every forecast code must appear quoted in the list.
        If blnCodesDOperationRenseigne = True AndAlso ecritureRealise.CodeOperation <> "" Then
            If strCodesDOperation.Contains("'" & ecritureRealise.CodeOperation & "'") = False Then
                Return False
            End If
            For Each ecrP As EcritureRapprochee In ecrituresPrevisionelle
                If strCodesDOperation.Contains("'" & ecrP.CodeOperation & "'") = False Then
                    Return False
                End If
            Next
        End If

        ' Bounds apply to each amount on its own, realised and forecast alike, with signed
        ' comparisons. A minimum of 0 therefore rejects every negative entry.
        If blnMontantMinRenseigne = True Then
            If ecritureRealise.Montant < decMontantMin Then
                Return False
            End If
            For Each ecrP As EcritureRapprochee In ecrituresPrevisionelle
                If ecrP.Montant < decMontantMin Then
                    Return False
                End If
            Next
        End If

        ' A forecast or realised amount strictly above the maximum fails; an amount equal to the
        ' maximum passes.
        If blnMontantMaxRenseigne = True Then
            If ecritureRealise.Montant > decMontantMax Then
                Return False
            End If
            For Each ecrP As EcritureRapprochee In ecrituresPrevisionelle
                If ecrP.Montant > decMontantMax Then
                    Return False
                End If
            Next
        End If

        ' Compares the sum of all forecast amounts with the realised amount.
        If blnEcartAuMontantRenseigne = True Then
            Dim montantMaxP As Decimal = 0
            For Each ecrP As EcritureRapprochee In ecrituresPrevisionelle
                montantMaxP = montantMaxP + ecrP.Montant
            Next

            ' Example: forecasts of 30 and 70.20 against a realised 100 give |100.20 - 100| =
            ' 0.20, which passes a tolerance of 0.50 and fails one of 0.10.
            If Math.Abs((montantMaxP - ecritureRealise.Montant)) > decEcartAuMontant Then
                Return False
            End If
        End If


        ' Each forecast entry must lie within the day tolerance of the realised entry; forecast
        ' entries are not compared with each other here.
        If blnEcartJourRenseigne = True Then
            For Each ecrP As EcritureRapprochee In ecrituresPrevisionelle
                If Math.Abs(DateDiff(DateInterval.Day, ecrP.DateDValeur, ecritureRealise.DateDValeur)) > EcartEnJours Then
                    Return False
                End If
            Next
        End If

        ' The realised label must equal the rule's label exactly, and each forecast label must
        ' equal the realised one, so all of them end up equal to the rule's label.
        If blnLibelleEcritureRenseigne = True Then
            If strLibelleEcriture <> ecritureRealise.Libelle Then
                Return False
            End If
            For Each ecrP As EcritureRapprochee In ecrituresPrevisionelle
                If ecrP.Libelle <> ecritureRealise.Libelle Then
                    Return False
                End If
            Next
        End If


        ' Only checks that every forecast entry shares the realised entry's currency; the rule's
        ' own currency value is not compared here.
        If blnDeviseRenseigne = True Then
            For Each ecrP As EcritureRapprochee In ecrituresPrevisionelle
                If ecrP.Devise <> ecritureRealise.Devise Then
                    Return False
                End If
            Next
        End If
        ' Reached only when every active criterion has accepted all the entries.
        Return True
    End Function

    ''' <summary>
    ''' Reports whether another stored rule already uses this label. Single quotes in the label are
    ''' doubled so it stays one SQL string literal.
    ''' </summary>
    Public Function IsLibelleReglePresentDansTable() As Boolean
        Try
            Dim strSQL As String = String.Format("SELECT * FROM RAPPRO_REGLES WHERE LIBELLE_REGLE = '{0}'", Replace(LibelleRegle, "'", "''"))
            Dim dt As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True)
            If dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Any error is shown to the user and reported as False, so a False result can also
            ' mean the lookup failed.
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reports whether a stored rule already uses this priority value; errors are shown and
    ''' reported as False, as above.
    ''' </summary>
    Public Function IsIndicePrioritePresentDansTable() As Boolean
        Try
            Dim strSQL As String = String.Format("SELECT * FROM RAPPRO_REGLES WHERE INDICE_PRIORITE = {0}", intIndicePriorite)
            Dim dt As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True)
            If dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Looks for a stored rule with the same criteria. Only nine columns are compared (amount gap,
    ''' day gap, grouping, piece number, codes, debit/credit, bounds, lettering); label, entry
    ''' label, currency, account and priority are not, and flags are ignored, so an unset bound is
    ''' compared as its stored value 0 in text form.
    ''' </summary>
    Public Function IsPresenteDansTable() As Boolean
        Try
            Dim dtLsReg As DataTable
            Dim strCommandeAExecuter As String = Nothing
            ' Picks the SQL dialect: when the module's database name is in glstBddSql, booleans
            ' are written as 1/0 and amounts use FormaterMontantSQL; otherwise the second form
            ' below is used. Save makes the same choice.
            If (TurboDLL.BaseDeDonnees.glstBddSql IsNot Nothing) AndAlso (TurboDLL.BaseDeDonnees.glstBddSql.Contains(TurboDLL.BaseDeDonnees.SQLGetDbNameFromModule(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD))) Then
                Dim intregroupement As Integer = 0
                Dim intNumPiece As Integer = 0
                If CorrespondanceParRegroupement Then
                    intregroupement = 1
                End If
                If CorrespondanceParNumeroPiece Then
                    intNumPiece = 1
                End If

                ' In this dialect every text value is a single-quoted literal, and the code list
                ' has its own quotes doubled so 'VIR' becomes ''VIR'' inside the literal.
                strCommandeAExecuter = String.Format("SELECT * FROM RAPPRO_REGLES WHERE ECART_MONTANT = '{0}' AND ECART_JOURS = {1} AND REGROUPE = {2} AND NUMERO_DE_PIECE = {3} AND ECR_CODEOPE = '{4}' AND DEBIT_CREDIT = '{5}' AND MONTANT_MIN = '{6}' AND MONTANT_MAX = '{7}' AND LETTRAGE = '{8}' ", _
                                                     TurboDLL.BaseDeDonnees.FormaterMontantSQL(CStr(EcartAuMontant)), _
                                                     EcartEnJours, _
                                                     intregroupement, _
                                                     intNumPiece, _
                                                     Replace(CodesDOperation, "'", "''"), _
                                                     DebitCredit, _
                                                     TurboDLL.BaseDeDonnees.FormaterMontantSQL(CStr(MontantMin)), _
                                                     TurboDLL.BaseDeDonnees.FormaterMontantSQL(CStr(MontantMax)), _
                                                     Replace(Lettrage, "'", "''"))
            Else
                ' In this dialect the code list and debit/credit sit in double quotes with double
                ' quotes doubled, the booleans are written as True or False, and amounts are
                ' formatted with 2 decimals.
                strCommandeAExecuter = String.Format("SELECT * FROM RAPPRO_REGLES WHERE ECART_MONTANT = '{0}' AND ECART_JOURS = {1} AND REGROUPE = {2} AND NUMERO_DE_PIECE = {3} AND ECR_CODEOPE = ""{4}"" AND DEBIT_CREDIT = ""{5}"" AND MONTANT_MIN = '{6}' AND MONTANT_MAX = '{7}' AND LETTRAGE = '{8}' ", _
                                                    TurboDLL.General.FormaterMontant(CStr(EcartAuMontant), 2), _
                                                    EcartEnJours, _
                                                    CorrespondanceParRegroupement, _
                                                    CorrespondanceParNumeroPiece, _
                                                    Replace(CodesDOperation, """", """"""), _
                                                    DebitCredit, _
                                                    TurboDLL.General.FormaterMontant(CStr(MontantMin), 2), _
                                                    TurboDLL.General.FormaterMontant(CStr(MontantMax), 2), _
                                                    Replace(Lettrage, "'", "''"))

            End If
            dtLsReg = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strCommandeAExecuter, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True)
            ' Any matching row counts as a duplicate.
            If dtLsReg.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Gives the rule the stored maximum priority plus one. If the table cannot be read, the
    ''' priority and its flag stay unchanged.
    ''' </summary>
    Public Sub GenererIndiceDePriorite()
        Dim strSQL As String = "SELECT MAX(INDICE_PRIORITE) as INDICE FROM RAPPRO_REGLES"
        Dim dt As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True)
        If dt Is Nothing = False AndAlso dt.Rows.Count > 0 Then
            Dim strValeur As String = dt.Rows(0).Item("INDICE").ToString
            ' MAX over an empty table returns NULL, which ToString turns into an empty string, so
            ' the first rule gets priority 1.
            If strValeur = "" Then
                IndiceDePriorite = 1
                blnIndicePrioriteRenseigne = True
            Else
                ' Example: a stored maximum of 7 gives 8. The value is read as text and goes
                ' through CDbl, so it converts whatever numeric type MAX returns.
                IndiceDePriorite = CInt(CDbl(strValeur) + 1)
                blnIndicePrioriteRenseigne = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the rule to the table and returns True on success. The outer branch picks the SQL
    ''' dialect, the inner one picks UPDATE or INSERT. Both UPDATE forms leave INDICE_PRIORITE
    ''' untouched, so the priority is written only on insert.
    ''' </summary>
    Public Function Save() As Boolean
        ' Same dialect test as IsPresenteDansTable: this branch writes booleans as 1/0 and amounts
        ' through FormaterMontantSQL.
        If (TurboDLL.BaseDeDonnees.glstBddSql IsNot Nothing) AndAlso (TurboDLL.BaseDeDonnees.glstBddSql.Contains(TurboDLL.BaseDeDonnees.SQLGetDbNameFromModule(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD))) Then
            ' Creation de l'enregistrement si la règle n'est pas persisté
            ' Mise à jour de l'enregistrement si la règle est persisté

            Dim intregroupement As Integer = 0
            Dim intNumPiece As Integer = 0
            ' The flagless options are turned into 1/0 for this dialect.
            If blnRegroupe Then
                intregroupement = 1
            End If
            If blnNumeroDePiece Then
                intNumPiece = 1
            End If

            ' A rule that was loaded, copied from a loaded rule or already inserted is updated in
            ' place by its ID.
            If blnAEteConstruiteDepuisUneTable = True Then
                ' NOUS ALLONS METTRE A JOUR cette regle car elle a été lu depuis la BDD

                ' On construit une commande sql permettant la mise a jour de la ligne de la base de donnees
                Dim strCommande As String = "UPDATE RAPPRO_REGLES SET "
                ' Each optional column gets its value when flagged and NULL otherwise, so turning
                ' a criterion off and saving clears it in the table.
                If blnCodesDOperationRenseigne = True Then
                    strCommande &= " ECR_CODEOPE = '" & Replace(strCodesDOperation, "'", "''") & "'"
                Else
                    strCommande &= " ECR_CODEOPE = NULL"
                End If

                If blnMontantMinRenseigne = True Then
                    strCommande &= ", MONTANT_MIN = '" & TurboDLL.BaseDeDonnees.FormaterMontantSQL(CStr(decMontantMin)) & "'"
                Else
                    strCommande &= ", MONTANT_MIN = NULL"
                End If

                If blnMontantMaxRenseigne = True Then
                    strCommande &= ", MONTANT_MAX = '" & TurboDLL.BaseDeDonnees.FormaterMontantSQL(CStr(decMontantMax)) & "'"
                Else
                    strCommande &= ", MONTANT_MAX = NULL"
                End If

                If blnEcartAuMontantRenseigne = True Then
                    strCommande &= ", ECART_MONTANT = '" & TurboDLL.BaseDeDonnees.FormaterMontantSQL(CStr(decEcartAuMontant)) & "'"
                Else
                    strCommande &= ", ECART_MONTANT = NULL"
                End If

                If blnEcartJourRenseigne = True Then
                    strCommande &= ", ECART_JOURS = " & CStr(intEcartJour)
                Else
                    strCommande &= ", ECART_JOURS = NULL"
                End If

                If blnLibelleEcritureRenseigne = True Then
                    strCommande &= ", LIBELLE = '" & Replace(strLibelleEcriture, "'", "''") & "'"
                Else
                    strCommande &= ", LIBELLE = NULL"
                End If

                If blnDeviseRenseigne = True Then
                    strCommande &= ", DEVISE = '" & Replace(strDevise, "'", "''") & "'"
                Else
                    strCommande &= ", DEVISE = NULL"
                End If

                ' Grouping and piece number are always written, since they have no flag.
                strCommande &= ", REGROUPE = " & CStr(intregroupement)
                strCommande &= ", NUMERO_DE_PIECE = " & CStr(intNumPiece)

                If blnIDCompteBancaireRenseigne = True Then
                    strCommande &= ", DOS_CODE = " & CStr(intIDCompteBancaire)
                Else
                    strCommande &= ", DOS_CODE = NULL"
                End If
                If blnLibelleRegleRenseigne = True Then
                    strCommande &= ", LIBELLE_REGLE = '" & Replace(strLibelleRegle, "'", "''") & "'"
                Else
                    strCommande &= ", LIBELLE_REGLE = NULL"
                End If
                If blnLettrageRenseigne = True Then
                    strCommande &= ", LETTRAGE = '" & Replace(strLettrage, "'", "''") & "'"
                Else
                    strCommande &= ", LETTRAGE = NULL"
                End If
                ' Unlike the other criteria, an unset debit/credit is left out of the UPDATE, so
                ' the stored value is kept rather than cleared.
                If blnDebitCreditRenseigne Then
                    strCommande &= ", DEBIT_CREDIT = '" & chrDebitCredit & "'"
                End If

                ' The row is targeted by the identifier held as text.
                strCommande &= " WHERE ID_REGLE = " & strID_Regle

                Dim resBase As Integer = TurboDLL.BaseDeDonnees.ExecuterRequete(strCommande, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True)
                ' A result of 0 is reported as failure; the object itself is not changed.
                If resBase = 0 Then
                    Return False
                End If

            Else ' PAS DE DATA ROW qui A INITIALISE CETTE REGLE


                ' Donc on veux une insertion
                Dim strCommande As String = "INSERT INTO RAPPRO_REGLES (ECR_CODEOPE, MONTANT_MIN, MONTANT_MAX, ECART_MONTANT, ECART_JOURS, LIBELLE, DEVISE, REGROUPE, NUMERO_DE_PIECE,DOS_CODE,INDICE_PRIORITE,LIBELLE_REGLE,LETTRAGE, DEBIT_CREDIT) VALUES ("

                ' Column order in the VALUES list must follow the column list above exactly; each
                ' branch appends either the value or NULL, so no position is ever skipped.
                If blnCodesDOperationRenseigne = True Then
                    strCommande &= "'" & Replace(strCodesDOperation, "'", "''") & "'"
                Else
                    strCommande &= "NULL"
                End If

                If blnMontantMinRenseigne = True Then
                    strCommande &= ", '" & TurboDLL.BaseDeDonnees.FormaterMontantSQL(CStr(decMontantMin)) & "'"
                Else
                    strCommande &= ", NULL"
                End If

                If blnMontantMaxRenseigne = True Then
                    strCommande &= ", '" & TurboDLL.BaseDeDonnees.FormaterMontantSQL(CStr(decMontantMax)) & "'"
                Else
                    strCommande &= ", NULL"
                End If

                If blnEcartAuMontantRenseigne = True Then
                    strCommande &= ", '" & TurboDLL.BaseDeDonnees.FormaterMontantSQL(CStr(decEcartAuMontant)) & "'"
                Else
                    strCommande &= ", NULL"
                End If

                If blnEcartJourRenseigne = True Then
                    strCommande &= ", " & CStr(intEcartJour)
                Else
                    strCommande &= ", NULL"
                End If

                If blnLibelleEcritureRenseigne = True Then
                    strCommande &= ", '" & Replace(strLibelleEcriture, "'", "''") & "'"
                Else
                    strCommande &= ", NULL"
                End If

                If blnDeviseRenseigne = True Then
                    strCommande &= ", '" & Replace(strDevise, "'", "''") & "'"
                Else
                    strCommande &= ", NULL"
                End If

                strCommande &= ", " & CStr(intregroupement)
                strCommande &= ", " & CStr(intNumPiece)

                If blnIDCompteBancaireRenseigne = True Then
                    strCommande &= ", " & CStr(intIDCompteBancaire)
                Else
                    strCommande &= ", NULL"
                End If

                ' A rule without a priority gets the stored maximum plus one just before
                ' insertion, which also marks the priority as set on the object.
                If blnIndicePrioriteRenseigne = True Then
                    strCommande &= ", " & CStr(intIndicePriorite)
                Else
                    ' On va donc en créer un nouveau
                    GenererIndiceDePriorite()
                    strCommande &= ", " & CStr(intIndicePriorite)
                End If
                If blnLibelleRegleRenseigne Then
                    strCommande &= ", '" & Replace(strLibelleRegle, "'", "''") & "'"
                Else
                    strCommande &= ", NULL"
                End If

                If blnLettrageRenseigne Then
                    strCommande &= ", '" & Replace(strLettrage, "'", "''") & "'"
                Else
                    strCommande &= ", NULL"
                End If
                If blnDebitCreditRenseigne Then
                    strCommande &= ", '" & chrDebitCredit & "')"
                Else
                    strCommande &= ", NULL)"
                End If

                ' On failure the rule stays unstored, so a later Save tries the INSERT again.
                Dim resBase As Integer = TurboDLL.BaseDeDonnees.ExecuterRequete(strCommande, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True)
                If resBase = 0 Then
                    Return False
                End If

                ' Mise à jour de l'ID de la regle
                strCommande = "SELECT ID_REGLE FROM RAPPRO_REGLES ORDER BY ID_REGLE DESC"
                ' The new identifier is taken as the largest ID_REGLE in the table, read right
                ' after the insert.
                Dim dt As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strCommande, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True)

                ' Stores that identifier so later UPDATE and DELETE statements target the new row.
                strID_Regle = dt.Rows(0).Item("ID_REGLE").ToString
                dt.Dispose()
                ' From now on Save updates and Delete works, but DataRowSource stays Nothing, so
                ' ToDataRow still cannot be used on this rule.
                blnAEteConstruiteDepuisUneTable = True
            End If
        Else


            ' Second dialect: same UPDATE or INSERT choice, with double-quoted code lists,
            ' True/False booleans and amounts formatted with 2 decimals.
            If blnAEteConstruiteDepuisUneTable = True Then
                ' NOUS ALLONS METTRE A JOUR cette regle car elle a été lu depuis la BDD

                ' On construit une commande sql permettant la mise a jour de la ligne de la base de donnees
                Dim strCommande As String = "UPDATE RAPPRO_REGLES SET "
                If blnCodesDOperationRenseigne = True Then
                    ' Double quotes inside the code list are doubled so the double-quoted literal
                    ' stays whole; the single quotes around each code are kept as they are.
                    strCommande &= " ECR_CODEOPE = """ & Replace(strCodesDOperation, """", """""") & """"
                Else
                    strCommande &= " ECR_CODEOPE = NULL"
                End If

                If blnMontantMinRenseigne = True Then
                    ' Amounts go through FormaterMontant with 2 decimals and are sent as quoted
                    ' text in this dialect.
                    strCommande &= ", MONTANT_MIN = '" & TurboDLL.General.FormaterMontant(CStr(decMontantMin), 2) & "'"
                Else
                    strCommande &= ", MONTANT_MIN = NULL"
                End If

                If blnMontantMaxRenseigne = True Then
                    strCommande &= ", MONTANT_MAX = '" & TurboDLL.General.FormaterMontant(CStr(decMontantMax), 2) & "'"
                Else
                    strCommande &= ", MONTANT_MAX = NULL"
                End If

                If blnEcartAuMontantRenseigne = True Then
                    strCommande &= ", ECART_MONTANT = '" & TurboDLL.General.FormaterMontant(CStr(decEcartAuMontant), 2) & "'"
                Else
                    strCommande &= ", ECART_MONTANT = NULL"
                End If

                If blnEcartJourRenseigne = True Then
                    strCommande &= ", ECART_JOURS = " & CStr(intEcartJour)
                Else
                    strCommande &= ", ECART_JOURS = NULL"
                End If

                If blnLibelleEcritureRenseigne = True Then
                    strCommande &= ", LIBELLE = '" & Replace(strLibelleEcriture, "'", "''") & "'"
                Else
                    strCommande &= ", LIBELLE = NULL"
                End If

                If blnDeviseRenseigne = True Then
                    strCommande &= ", DEVISE = '" & Replace(strDevise, "'", "''") & "'"
                Else
                    strCommande &= ", DEVISE = NULL"
                End If

                ' CStr of a Boolean gives the words True or False, which this dialect accepts for
                ' the REGROUPE and NUMERO_DE_PIECE columns.
                strCommande &= ", REGROUPE = " & CStr(blnRegroupe)
                strCommande &= ", NUMERO_DE_PIECE = " & CStr(blnNumeroDePiece)

                If blnIDCompteBancaireRenseigne = True Then
                    strCommande &= ", DOS_CODE = " & CStr(intIDCompteBancaire)
                Else
                    strCommande &= ", DOS_CODE = NULL"
                End If
                If blnLibelleRegleRenseigne = True Then
                    strCommande &= ", LIBELLE_REGLE = '" & Replace(strLibelleRegle, "'", "''") & "'"
                Else
                    strCommande &= ", LIBELLE_REGLE = NULL"
                End If
                If blnLettrageRenseigne = True Then
                    strCommande &= ", LETTRAGE = '" & Replace(strLettrage, "'", "''") & "'"
                Else
                    strCommande &= ", LETTRAGE = NULL"
                End If
                If blnDebitCreditRenseigne Then
                    strCommande &= ", DEBIT_CREDIT = '" & chrDebitCredit & "'"
                End If

                strCommande &= " WHERE ID_REGLE = " & strID_Regle
                ' A result of 0 is reported as failure, as in the first dialect.
                Dim resBase As Integer = TurboDLL.BaseDeDonnees.ExecuterRequete(strCommande, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True)
                If resBase = 0 Then
                    Return False
                End If

            Else ' PAS DE DATA ROW qui A INITIALISE CETTE REGLE

                ' Donc on veux une insertion
                Dim strCommande As String = "INSERT INTO RAPPRO_REGLES (ECR_CODEOPE, MONTANT_MIN, MONTANT_MAX, ECART_MONTANT, ECART_JOURS, LIBELLE, DEVISE, REGROUPE, NUMERO_DE_PIECE,DOS_CODE,INDICE_PRIORITE,LIBELLE_REGLE,LETTRAGE, DEBIT_CREDIT) VALUES ("

                If blnCodesDOperationRenseigne = True Then
                    ' Same quoting as the UPDATE above, used in the first position of the VALUES
                    ' list.
                    strCommande &= """" & Replace(strCodesDOperation, """", """""") & """"
                Else
                    strCommande &= "NULL"
                End If

                If blnMontantMinRenseigne = True Then
                    strCommande &= ", '" & TurboDLL.General.FormaterMontant(CStr(decMontantMin), 2) & "'"
                Else
                    strCommande &= ", NULL"
                End If

                If blnMontantMaxRenseigne = True Then
                    strCommande &= ", '" & TurboDLL.General.FormaterMontant(CStr(decMontantMax), 2) & "'"
                Else
                    strCommande &= ", NULL"
                End If

                If blnEcartAuMontantRenseigne = True Then
                    strCommande &= ", '" & TurboDLL.General.FormaterMontant(CStr(decEcartAuMontant), 2) & "'"
                Else
                    strCommande &= ", NULL"
                End If

                If blnEcartJourRenseigne = True Then
                    strCommande &= ", " & CStr(intEcartJour)
                Else
                    strCommande &= ", NULL"
                End If

                If blnLibelleEcritureRenseigne = True Then
                    strCommande &= ", '" & Replace(strLibelleEcriture, "'", "''") & "'"
                Else
                    strCommande &= ", NULL"
                End If

                If blnDeviseRenseigne = True Then
                    strCommande &= ", '" & Replace(strDevise, "'", "''") & "'"
                Else
                    strCommande &= ", NULL"
                End If

                ' Booleans go in as True or False here, against 1/0 in the first dialect's INSERT.
                strCommande &= ", " & CStr(blnRegroupe)
                strCommande &= ", " & CStr(blnNumeroDePiece)

                If blnIDCompteBancaireRenseigne = True Then
                    strCommande &= ", " & CStr(intIDCompteBancaire)
                Else
                    strCommande &= ", NULL"
                End If

                ' As in the first dialect, a missing priority is generated from the stored maximum
                ' just before insertion.
                If blnIndicePrioriteRenseigne = True Then
                    strCommande &= ", " & CStr(intIndicePriorite)
                Else
                    ' On va donc en créer un nouveau
                    GenererIndiceDePriorite()
                    strCommande &= ", " & CStr(intIndicePriorite)
                End If
                If blnLibelleRegleRenseigne = True Then
                    strCommande &= ", '" & Replace(strLibelleRegle, "'", "''") & "'"
                Else
                    strCommande &= ", NULL"
                End If
                If blnLettrageRenseigne = True Then
                    strCommande &= ", '" & Replace(strLettrage, "'", "''") & "'"
                Else
                    strCommande &= ", NULL"
                End If
                If blnDebitCreditRenseigne Then
                    strCommande &= ", '" & chrDebitCredit & "')"
                Else
                    strCommande &= ", NULL)"
                End If
                Dim resBase As Integer = TurboDLL.BaseDeDonnees.ExecuterRequete(strCommande, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True)
                If resBase = 0 Then
                    Return False
                End If

                ' Mise à jour de l'ID de la regle
                strCommande = "SELECT ID_REGLE FROM RAPPRO_REGLES ORDER BY ID_REGLE DESC"
                ' Reads the largest ID_REGLE as the identifier of the row just inserted, then
                ' marks the rule as stored.
                Dim dt As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strCommande, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True)

                strID_Regle = dt.Rows(0).Item("ID_REGLE").ToString
                dt.Dispose()
                blnAEteConstruiteDepuisUneTable = True
            End If
        End If
        ' Reached only when the statement reported affected rows, on every path.
        Return True
    End Function

    ''' <summary>
    ''' Removes the stored row by identifier. The object keeps its fields and its construction flag,
    ''' so a later Save issues an UPDATE on the deleted identifier.
    ''' </summary>
    Public Function Delete() As Boolean
        ' A rule that was never loaded or inserted skips the DELETE and falls to the end of the
        ' function, returning the Boolean default, False.
        If blnAEteConstruiteDepuisUneTable = True Then
            ' NOUS ALLONS SUPPRIMER cette regle car elle a été lu depuis la BDD
            ' On construit une commande sql permettant la suppression de la ligne

            Dim strCommande As String = "DELETE FROM RAPPRO_REGLES WHERE ID_REGLE = " & strID_Regle
            Dim resBase As Integer = TurboDLL.BaseDeDonnees.ExecuterRequete(strCommande, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True)
            If resBase = 0 Then
                Return False
            End If
            ' True means the DELETE statement reported a non-zero result.
            Return True
        End If
    End Function

    ''' <summary>
    ''' Pre-filter for a single entry: only checks that need no partner entry. The codes check is
    ''' skipped for an entry with no code; currency and entry label are compared with the rule's own
    ''' values.
    ''' </summary>
    Public Function IsCompatible(ByVal ecr As EcritureRapprochee) As Boolean
        If ecr.IsRapprochee = True Then
            Return False
        End If
        If Me.IsMontantMinRenseigne = True Then
            If ecr.Montant < Me.MontantMin Then
                Return False
            End If
        End If
        If Me.IsMontantMaxRenseigne = True Then
            If ecr.Montant > Me.MontantMax Then
                Return False
            End If
        End If

        ' An entry with an empty code passes even when the rule restricts codes, because it cannot
        ' be looked up in the quoted list.
        If Me.IsCodesDOperationRenseigne = True AndAlso ecr.CodeOperation <> "" Then
            If CodesDOperation.Contains("'" & ecr.CodeOperation & "'") = False Then
                Return False
            End If
        End If

        ' Here the entry must carry the rule's currency, unlike IsRapprochementValide, which only
        ' compares entries with each other.
        If Me.IsDeviseRenseigne = True Then
            If ecr.Devise <> Me.Devise Then
                Return False
            End If
        End If


        If Me.IsLibelleEcritureRenseigne = True Then
            If ecr.Libelle <> Me.LibelleEcriture Then
                Return False
            End If
        End If

        ' A different account is tolerated when either the entry's code or the rule's account is
        ' -1.
        If Me.IsIDCompteRenseigne = True Then
            If ecr.CodeDomiciliation <> Me.IDCompteBancaire Then
                ' Both sides must be real accounts (not -1) for a mismatch to reject the entry.
                If ecr.CodeDomiciliation <> -1 AndAlso Me.IDCompteBancaire <> -1 Then
                    Return False
                End If
            End If
        End If

        ' Sign check: "C" rejects negative amounts and "D" rejects zero and positive ones.
        ' Example: an amount of 0 passes under "C" and fails under "D".
        If Me.IsDebitCreditRenseigne = True Then
            If ecr.Montant < CDec(0) AndAlso Me.DebitCredit = "C" Then
                Return False
            ElseIf ecr.Montant >= CDec(0) AndAlso Me.DebitCredit = "D" Then
                Return False
            End If
        End If

        Return True
    End Function
    ''' <summary>
    ''' Checks two entries together: each must pass the single-entry test, then they must agree with
    ''' each other on domiciliation, sign, piece number, date gap and currency.
    ''' </summary>
    Public Function IsCompatible(ByVal ecr1 As EcritureRapprochee, ByVal ecr2 As EcritureRapprochee) As Boolean
        If IsCompatible(ecr1) = False Then
            Return False
        End If

        If IsCompatible(ecr2) = False Then
            Return False
        End If

        ' This comparison has no -1 wildcard, so the two entries must carry exactly the same
        ' domiciliation code.
        If ecr1.CodeDomiciliation <> ecr2.CodeDomiciliation Then
            Return False
        End If

        ' Math.Sign makes a zero amount pair only with another zero.
        If Math.Sign(ecr1.Montant) <> Math.Sign(ecr2.Montant) Then
            Return False
        End If

        If blnNumeroDePiece = True Then
            If ecr1.NumeroDePiece <> ecr2.NumeroDePiece Then
                Return False
            End If
        End If

        ' Repeats the account test for each entry with -1 treated as a wildcard, on top of the
        ' single-entry checks already done above.
        If blnIDCompteBancaireRenseigne = True Then
            If ecr1.CodeDomiciliation <> intIDCompteBancaire AndAlso ecr1.CodeDomiciliation <> -1 AndAlso intIDCompteBancaire <> -1 Then
                Return False
            End If
            If intIDCompteBancaire <> ecr2.CodeDomiciliation AndAlso ecr1.CodeDomiciliation <> -1 AndAlso intIDCompteBancaire <> -1 Then
                Return False
            End If
        End If


        If blnCodesDOperationRenseigne = True Then
            If ecr1.CodeOperation <> "" Then
                If strCodesDOperation.Contains("'" & ecr1.CodeOperation & "'") = False Then
                    Return False
                End If
            End If

            If ecr2.CodeOperation <> "" Then
                If strCodesDOperation.Contains("'" & ecr2.CodeOperation & "'") = False Then
                    Return False
                End If
            End If
        End If

        If blnMontantMinRenseigne = True Then
            If ecr1.Montant < decMontantMin Then
                Return False
            End If
            If ecr2.Montant < decMontantMin Then
                Return False
            End If
        End If

        If blnMontantMaxRenseigne = True Then
            If ecr1.Montant > decMontantMax Then
                Return False
            End If
            If ecr2.Montant > decMontantMax Then
                Return False
            End If
        End If

        ' The day tolerance is measured between the two entries themselves, not against a realised
        ' entry.
        If blnEcartJourRenseigne = True Then
            If Math.Abs(DateDiff(DateInterval.Day, ecr1.DateDValeur, ecr2.DateDValeur)) > EcartEnJours Then
                Return False
            End If
        End If

        If blnLibelleEcritureRenseigne = True Then
            If strLibelleEcriture <> ecr1.Libelle Then
                Return False
            End If
            If strLibelleEcriture <> ecr2.Libelle Then
                Return False
            End If
        End If

        ' The two entries must share a currency with each other, in addition to matching the
        ' rule's currency in the single-entry checks.
        If blnDeviseRenseigne = True Then
            If ecr1.Devise <> ecr2.Devise Then
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Builds a detached row shaped like the table the rule was loaded from. It needs
    ''' DataRowSource, so it only works for rules loaded from a row or copied from one.
    ''' </summary>
    Public Function ToDataRow() As DataRow
        ' Clone copies the table's columns and constraints but no rows. The new row below is
        ' created from the clone and is never added to it.
        Dim dt As DataTable = Me.DataRowSource.Table.Clone
        Dim dr As DataRow = dt.NewRow

        dr.Item("ID_REGLE") = ID_Regle
        ' Values are written whatever the flags say, so unset criteria appear as their defaults
        ' (0, empty string, "D"), not as DBNull.
        dr.Item("ECR_CODEOPE") = strCodesDOperation
        dr.Item("MONTANT_MIN") = MontantMin
        dr.Item("MONTANT_MAX") = MontantMax
        dr.Item("ECART_MONTANT") = EcartAuMontant
        dr.Item("ECART_JOURS") = EcartEnJours
        dr.Item("LIBELLE") = LibelleEcriture
        dr.Item("DEVISE") = Devise
        dr.Item("DEBIT_CREDIT") = DebitCredit
        dr.Item("REGROUPE") = CorrespondanceParRegroupement
        ' This column is required by IsValid but has no field in the rule, so it is always written
        ' as False.
        dr.Item("NOMBRE_REGROUPEMENTS") = False
        dr.Item("DOS_CODE") = IDCompteBancaire
        dr.Item("NUMERO_DE_PIECE") = CorrespondanceParNumeroPiece
        dr.Item("INDICE_PRIORITE") = IndiceDePriorite
        dr.Item("LIBELLE_REGLE") = LibelleRegle
        dr.Item("LETTRAGE") = Lettrage

        Return dr
    End Function

    ''' <summary>
    ''' Copies every value together with its flag straight into the fields, bypassing the setters,
    ''' which would recompute the flags (for example, set them for a 0 amount). The source row is
    ''' shared by reference, and the construction flag comes along, so the copy saves as an UPDATE
    ''' on the same identifier.
    ''' </summary>
    Public Sub CopyFrom(ByVal regleSource As Regle)
        strID_Regle = regleSource.ID_Regle
        strCodesDOperation = regleSource.CodesDOperation
        blnCodesDOperationRenseigne = regleSource.IsCodesDOperationRenseigne
        decMontantMin = regleSource.MontantMin
        blnMontantMinRenseigne = regleSource.IsMontantMinRenseigne
        decMontantMax = regleSource.MontantMax
        blnMontantMaxRenseigne = regleSource.IsMontantMaxRenseigne
        decEcartAuMontant = regleSource.EcartAuMontant
        blnEcartAuMontantRenseigne = regleSource.IsEcartAuMontantRenseigne
        intEcartJour = regleSource.EcartEnJours
        blnEcartJourRenseigne = regleSource.IsEcartEnJoursRenseigne
        strLibelleEcriture = regleSource.LibelleEcriture
        blnLibelleEcritureRenseigne = regleSource.IsLibelleEcritureRenseigne
        strDevise = regleSource.Devise
        blnDeviseRenseigne = regleSource.IsDeviseRenseigne
        chrDebitCredit = regleSource.DebitCredit
        blnDebitCreditRenseigne = regleSource.IsDebitCreditRenseigne
        blnRegroupe = regleSource.CorrespondanceParRegroupement
        blnNumeroDePiece = regleSource.CorrespondanceParNumeroPiece
        intIDCompteBancaire = regleSource.IDCompteBancaire
        blnIDCompteBancaireRenseigne = regleSource.IsIDCompteRenseigne
        intIndicePriorite = regleSource.IndiceDePriorite
        blnIndicePrioriteRenseigne = regleSource.IsIndiceDePrioriteRenseigne
        strLibelleRegle = regleSource.LibelleRegle
        blnLibelleRegleRenseigne = regleSource.IsLibelleRegleRenseigne
        strLettrage = regleSource.Lettrage
        blnLettrageRenseigne = regleSource.IsLettrageRenseigne
        ' Copying the source row and construction flag makes this object act as the stored rule,
        ' for ToDataRow and for Save alike.
        drDataRowSource = regleSource.DataRowSource
        blnAEteConstruiteDepuisUneTable = regleSource.IsConstruiteDepuisUneTable
    End Sub

End Class
