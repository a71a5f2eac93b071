''' <summary>
''' Holds one remittance batch: its transactions, issuer, issuer bank details, dates, type and
''' reference, plus aggregates computed on demand from the transaction list. The constructor calls
''' InitilisateurVide so the list, issuer and bank details start as new empty objects rather than
''' Nothing. MontantTotal and SommeDeControl sum every transaction amount, while NombreDeTransaction
''' counts only those whose destination bank details report IsSeppableSCT. Dispose releases the
''' issuer, the bank details and each transaction.
''' </summary>
Public Class Remise
    Implements IDisposable

    Private _listOfTransaction As List(Of TransactionInformation)
    Private _strReference As String
    Private _dateExecution As Date
    Private _dateRemise As Date
    Private _emetteur As Organisation
    Private _domiciliationBancaireEmetteur As DomiciliationBancaire
    Private _typeRemise As Integer
    Private _strNumeroNationalEmetteur As String
    ''' <summary>
    ''' Initialised at declaration rather than in InitilisateurVide, so calling InitilisateurVide
    ''' again keeps the collected messages.
    ''' </summary>
    Private _messages As List(Of String) = New List(Of String)


    Sub New()
        InitilisateurVide()
    End Sub
    ''' <summary>
    ''' Replaces the list, issuer and bank details with new objects and resets both dates to
    ''' Date.MinValue; reference, type, national number and messages keep their values.
    ''' </summary>
    Public Sub InitilisateurVide()
        _listOfTransaction = New List(Of TransactionInformation)
        _domiciliationBancaireEmetteur = New DomiciliationBancaire
        _dateExecution = Nothing
        _dateRemise = Nothing
        _emetteur = New Organisation
    End Sub

    Property ListOfTransaction() As List(Of TransactionInformation)
        Get
            Return _listOfTransaction
        End Get
        Set(ByVal value As List(Of TransactionInformation))
            _listOfTransaction = value
        End Set
    End Property
    Property DateExecution() As Date
        Get
            Return _dateExecution
        End Get
        Set(ByVal value As Date)
            _dateExecution = value
        End Set
    End Property
    Property DateRemise() As Date
        Get
            Return _dateRemise
        End Get
        Set(ByVal value As Date)
            _dateRemise = value
        End Set
    End Property
    Property DomiciliationBancaireEmetteur() As DomiciliationBancaire
        Get
            Return _domiciliationBancaireEmetteur
        End Get
        Set(ByVal value As DomiciliationBancaire)
            _domiciliationBancaireEmetteur = value
        End Set
    End Property
    Property Emetteur() As Organisation
        Get
            Return _emetteur
        End Get
        Set(ByVal value As Organisation)
            _emetteur = value
        End Set
    End Property
    Property Reference() As String
        Get
            Return _strReference
        End Get
        Set(ByVal value As String)
            ' The stored value is the result of General.ValidationChaineSepa, so reading Reference
            ' back may not return exactly what was assigned.
            _strReference = General.ValidationChaineSepa(value)
        End Set
    End Property
    Property TypeRemise() As Integer
        Get
            Return _typeRemise
        End Get
        Set(ByVal value As Integer)
            _typeRemise = value
        End Set
    End Property
    ''' <summary>
    ''' Sums Montant over every transaction: amounts 10.50, 20 and 5.25 give 35.75, and an empty
    ''' list gives 0.
    ''' </summary>
    ReadOnly Property MontantTotal() As Decimal
        Get
            Dim somme As Decimal = 0

            For Each t As TransactionInformation In Me.ListOfTransaction
                somme += t.Montant
            Next

            Return somme
        End Get
    End Property

    Property NumeroNationalEmetteur() As String
        Get
            Return _strNumeroNationalEmetteur
        End Get
        Set(ByVal value As String)
            _strNumeroNationalEmetteur = value
        End Set
    End Property

    Property Messages() As List(Of String)
        Get
            Return _messages
        End Get
        Set(ByVal value As List(Of String))
            _messages = value
        End Set
    End Property

    ''' <summary>
    ''' Computes the same total as MontantTotal over all transactions, so it may cover more
    ''' transactions than NombreDeTransaction counts.
    ''' </summary>
    Public Function SommeDeControl() As Decimal
        Dim somme As Decimal = 0

        For Each t As TransactionInformation In Me.ListOfTransaction
            somme += t.Montant
        Next

        Return somme
    End Function

    ''' <summary>
    ''' Five transactions of which two lack IsSeppableSCT give 3.
    ''' </summary>
    Public Function NombreDeTransaction() As Integer
        Dim nb As Integer = 0

        For Each t As TransactionInformation In Me.ListOfTransaction
            If t.DomiciliationBancaireDestinataire.IsSeppableSCT Then
                nb += 1
            End If
        Next

        Return nb
    End Function

    ''' <summary>
    ''' Steps run in order inside a Try whose Catch swallows everything, so the first failure skips
    ''' the rest. A second call fails at once on the Nothing issuer and does nothing. After Dispose
    ''' the list is Nothing, so the aggregates throw.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            _emetteur.Dispose()
            _emetteur = Nothing
            _domiciliationBancaireEmetteur.Dispose()
            _domiciliationBancaireEmetteur = Nothing
            For Each transaction As TransactionInformation In _listOfTransaction
                transaction.Dispose()
            Next
            _listOfTransaction.Clear()
            _listOfTransaction = Nothing
            _dateExecution = Nothing
            _dateRemise = Nothing
        Catch
        End Try
    End Sub
End Class
