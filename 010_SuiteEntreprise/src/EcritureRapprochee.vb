' Wraps one accounting entry, usually read from a DataRow, for use during reconciliation. The
' constructor copies the fields only when the row is not Nothing and its table passes IsValid, so
' a failed or skipped load leaves the defaults in place. Once loaded, the entry keeps its source
' row and a copy of the value date as first read. Equality goes by entry number, while sorting
' uses the scratch amount held in EcartTemporaire.
Imports System
Imports System.Data
Imports TurboDLL.General

Public Class EcritureRapprochee
    Implements IComparable

    ' Attributs privés
    Private strNumeroEcriture As String = ""
    Private strCodeOperation As String = ""
    Private dateValeur As Date = Date.MinValue
    ''' <summary>
    ''' Holds the value date as first read from the row, so it stays available after DateDValeur is
    ''' changed through its setter.
    ''' </summary>
    Private dateValeurOrigine As Date = Date.MinValue
    Private strLibelle As String = ""
    Private strNumeroPiece As String = ""
    Private decMontant As Decimal = 0D
    Private strDevise As String = ""
    Private drDataRowSource As DataRow = Nothing
    Private strCodeDomiciliation As String = ""
    ''' <summary>
    ''' Set True only after every column in the constructor has been read without error; it stays
    ''' False for an entry built empty.
    ''' </summary>
    Private blnAEteConstruiteDepuisUneTable As Boolean = False
    Private blnRapprochee As Boolean = False
    Private blnEcrituePrev As Boolean = False
    ''' <summary>
    ''' Scratch amount with no source column; in this class it is only read as the sort key in
    ''' CompareTo.
    ''' </summary>
    Private decEcartTemporaire As Decimal = 0D

    ReadOnly Property DateDValeurOrigine() As Date
        Get
            Return dateValeurOrigine
        End Get
    End Property

    Property NumeroEcriture() As String
        Get
            Return strNumeroEcriture
        End Get
        Set(ByVal Value As String)
            strNumeroEcriture = Value
        End Set
    End Property

    Property CodeDomiciliation() As String
        Get
            Return strCodeDomiciliation
        End Get
        Set(ByVal Value As String)
            strCodeDomiciliation = Value
        End Set
    End Property

    Property CodeOperation() As String
        Get
            Return strCodeOperation
        End Get
        Set(ByVal Value As String)
            strCodeOperation = Value
        End Set
    End Property

    Property DateDValeur() As Date
        Get
            Return dateValeur
        End Get
        Set(ByVal Value As Date)
            dateValeur = Value
        End Set
    End Property

    Property Libelle() As String
        Get
            Return strLibelle
        End Get
        Set(ByVal Value As String)
            strLibelle = Value
        End Set
    End Property

    Property NumeroDePiece() As String
        Get
            Return strNumeroPiece
        End Get
        Set(ByVal Value As String)
            strNumeroPiece = Value
        End Set
    End Property

    Property Montant() As Decimal
        Get
            Return decMontant
        End Get
        Set(ByVal Value As Decimal)
            decMontant = Value
        End Set
    End Property

    Property Devise() As String
        Get
            Return strDevise
        End Get
        Set(ByVal Value As String)
            strDevise = Value
        End Set
    End Property

    ReadOnly Property DataRowSource() As System.Data.DataRow
        Get
            Return drDataRowSource
        End Get
    End Property

    ReadOnly Property IsConstruiteDepuisUneTable() As Boolean
        Get
            Return blnAEteConstruiteDepuisUneTable
        End Get
    End Property

    Property IsRapprochee() As Boolean
        Get
            Return blnRapprochee
        End Get
        Set(ByVal Value As Boolean)
            blnRapprochee = Value
        End Set
    End Property

    Property IsEcriturePrevisionelle() As Boolean
        Get
            Return blnEcrituePrev
        End Get
        Set(ByVal Value As Boolean)
            blnEcrituePrev = Value
        End Set
    End Property

    Property EcartTemporaire() As Decimal
        Get
            Return decEcartTemporaire
        End Get
        Set(ByVal Value As Decimal)
            decEcartTemporaire = Value
        End Set
    End Property

    ''' <summary>
    ''' With no row, or a row whose table lacks a required column, every field keeps its initial
    ''' default and IsConstruiteDepuisUneTable stays False.
    ''' </summary>
    Public Sub New(Optional ByVal dr As DataRow = Nothing, Optional ByVal blnIsEcriturePrev As Boolean = False)
        If dr Is Nothing = False Then
            If IsValid(dr) Then
                Try
                    strNumeroEcriture = dr.Item("ECR_NUM").ToString
                    strCodeOperation = dr.Item("ECR_CODEOPE").ToString
                    ' DirectCast needs a boxed Date here; a DBNull or text value throws and sends
                    ' control to the Catch below.
                    dateValeur = DirectCast(dr.Item("ECR_DATEVAL"), Date)
                    dateValeurOrigine = dateValeur
                    strLibelle = dr.Item("ECR_LIBELLE").ToString
                    strNumeroPiece = dr.Item("ECR_NUMPIECE").ToString
                    ' The amount is taken as text and passed to TransformeCDec, with 0D given as
                    ' the fallback argument.
                    decMontant = TransformeCDec(dr.Item("ECR_MONTANT_TRANSMIS").ToString, 0D)
                    strDevise = dr.Item("ECR_DEVISE_TRANSMISE").ToString
                    strCodeDomiciliation = dr.Item("DOS_CODE").ToString
                    blnEcrituePrev = blnIsEcriturePrev
                    drDataRowSource = dr
                    blnAEteConstruiteDepuisUneTable = True
                Catch
                    strNumeroEcriture = ""
                    strCodeOperation = ""
                    dateValeur = Date.MinValue
                    strLibelle = ""
                    strNumeroPiece = ""
                    decMontant = 0D
                    strDevise = ""
                    drDataRowSource = Nothing
                    blnAEteConstruiteDepuisUneTable = False
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns False for Nothing or a detached row, and otherwise defers to the column check.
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

    Public Shared Function IsValid(ByVal columns As DataColumnCollection) As Boolean
        ' All eight columns must be present; the first missing name returns False. Only the names
        ' are checked, not types or values.
        For Each strColumnName As String In New String() {"ECR_NUM", "DOS_CODE", "ECR_CODEOPE", "ECR_DATEVAL", "ECR_LIBELLE", "ECR_NUMPIECE", "ECR_MONTANT_TRANSMIS", "ECR_DEVISE_TRANSMISE"}
            If columns.Contains(strColumnName) = False Then
                Return False
            End If
        Next

        Return True
    End Function

    Public Overloads Overrides Function ToString() As String
        ' The label is added only when it is not empty. For example, number 42 with label "Frais"
        ' gives "42 : Frais", and number 42 with an empty label gives "42".
        Return strNumeroEcriture & IIf(strLibelle <> "", " : " & strLibelle, "").ToString
    End Function

    ''' <summary>
    ''' Two entries are equal when their numbers match, whatever their amounts or dates. Both
    ''' operands are dereferenced, so neither may be Nothing.
    ''' </summary>
    Public Shared Operator =(ByVal ecr1 As EcritureRapprochee, ByVal ecr2 As EcritureRapprochee) As Boolean
        Return (ecr1.NumeroEcriture = ecr2.NumeroEcriture)
    End Operator

    Public Shared Operator <>(ByVal ecr1 As EcritureRapprochee, ByVal ecr2 As EcritureRapprochee) As Boolean
        Return (ecr1.NumeroEcriture <> ecr2.NumeroEcriture)
    End Operator

    ''' <summary>
    ''' Orders entries by EcartTemporaire rather than by number. For example, a scratch amount of
    ''' 5.00 against 12.50 gives a negative result. Passing an object of another type makes
    ''' DirectCast throw.
    ''' </summary>
    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        Dim e As SuiteEntreprise.EcritureRapprochee = DirectCast(obj, SuiteEntreprise.EcritureRapprochee)
        Return System.Decimal.Compare(Me.decEcartTemporaire, e.decEcartTemporaire)
    End Function
End Class
