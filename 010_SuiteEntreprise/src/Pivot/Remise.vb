' Groups transactions into one remittance from a single issuer and one issuer bank domiciliation,
' and exposes the total of their amounts. The constructor builds empty owned objects through
' InitilisateurVide, and callers then fill the properties. Dispose releases the issuer, its
' domiciliation and every transaction in the list. IsEqualToOperationVirementEquilibrage checks a
' data row against the issuer's domiciliation code.
Option Strict Off
Option Explicit On

Imports TurboDLL
Imports System.Data.OleDb

Namespace Pivot
Public Class Remise
    Implements IDisposable

#Region "Declaration des varibles Internes"

    ''' <summary>
    ''' Owned by the remittance: Dispose disposes each element and then drops the list. MontantTotal
    ''' and SommeDeControl both need it to be non-Nothing.
    ''' </summary>
    Private _listOfTransaction As List(Of TransactionInformation)

    Private _strReference As String = ""

    Private _dateExecution As DateTime
    Private _dateRemise As DateTime

    Private _emetteur As Organisation
    Private _domiciliationBancaireEmetteur As DomiciliationBancaire

    Private _typeRemise As Integer

#End Region

#Region "Constructeurs"

    Public Sub New()
        InitilisateurVide()
    End Sub

    ''' <summary>
    ''' Replaces the list, domiciliation and issuer with fresh empty objects and sets both dates to
    ''' DateTime.MinValue; Reference and TypeRemise keep their current values.
    ''' </summary>
    Public Sub InitilisateurVide()
        _listOfTransaction = New List(Of TransactionInformation)
        _domiciliationBancaireEmetteur = New DomiciliationBancaire
        _dateExecution = Nothing
        _dateRemise = Nothing
        _emetteur = New Organisation()
    End Sub

#End Region

#Region "Fonctions Publiques"

#Region "Properties"

    Public Property ListOfTransaction() As List(Of TransactionInformation)
        Get
            Return _listOfTransaction
        End Get
        Set(value As List(Of TransactionInformation))
            _listOfTransaction = value
        End Set
    End Property

    Public Property DateExecution() As DateTime
        Get
            Return _dateExecution
        End Get
        Set(ByVal value As DateTime)
            _dateExecution = value
        End Set
    End Property
    Public Property DateRemise() As DateTime
        Get
            Return _dateRemise
        End Get
        Set(ByVal value As DateTime)
            _dateRemise = value
        End Set
    End Property

    Public Property DomiciliationBancaireEmetteur() As DomiciliationBancaire
        Get
            Return _domiciliationBancaireEmetteur
        End Get
        Set(ByVal value As DomiciliationBancaire)
            _domiciliationBancaireEmetteur = value
        End Set
    End Property


    Public Property Emetteur() As Organisation
        Get
            Return _emetteur
        End Get
        Set(ByVal value As Organisation)
            _emetteur = value
        End Set
    End Property

    Public Property Reference() As String
        Get
            Return _strReference
        End Get
        Set(ByVal value As String)
            ' When PivotGeneral.IsApostropheAllowed is False, each apostrophe becomes a space, so
            ' O'Neil is stored as O Neil; Nothing is stored unchanged.
            _strReference = If(PivotGeneral.IsApostropheAllowed, value, If(value Is Nothing, value, value.Replace("'", " ")))
        End Set
    End Property

    Public Property TypeRemise() As Integer
        Get
            Return _typeRemise
        End Get
        Set(ByVal value As Integer)
            _typeRemise = value
        End Set
    End Property

    ''' <summary>
    ''' Adds Montant over the list: an empty list gives 0, and amounts of 10.50 and 4.25 give 14.75.
    ''' </summary>
    Public ReadOnly Property MontantTotal() As Decimal
        Get

            Dim decReturnValue As Decimal = 0
            For Each Transaction As TransactionInformation In ListOfTransaction
                decReturnValue = decReturnValue + Transaction.Montant
            Next
            Return decReturnValue
        End Get
    End Property


    ''' <summary>
    ''' Computes the same sum as MontantTotal with LINQ Sum, so both agree for the same list.
    ''' </summary>
    Public Function SommeDeControl() As Decimal
        Return ListOfTransaction.Sum(Function(x) x.Montant)
    End Function


#End Region

#End Region

#Region "Fonctions Privées"


    ''' <summary>
    ''' True when the issuer domiciliation code equals the row's DOS_CODE_EMETTEUR as text; any
    ''' exception, such as a missing column, yields False.
    ''' </summary>
    Public Function IsEqualToOperationVirementEquilibrage(ByVal dr As DataRow) As Boolean
        Try

            If DomiciliationBancaireEmetteur.CodeDomiciliation <> dr("DOS_CODE_EMETTEUR").ToString() Then Return False
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

#End Region

#Region "IDisposable"
    ''' <summary>
    ''' Exceptions are swallowed, so a second call stops silently at the first field already set to
    ''' Nothing.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            _emetteur.Dispose()
            _emetteur = Nothing

            _domiciliationBancaireEmetteur.Dispose()
            _domiciliationBancaireEmetteur = Nothing

            For Each Transaction As TransactionInformation In _listOfTransaction
                Transaction.Dispose()
            Next
            _listOfTransaction.Clear()
            _listOfTransaction = Nothing


            _dateExecution = Nothing
            _dateRemise = Nothing

        Catch
        End Try


    End Sub
#End Region

End Class
End Namespace
