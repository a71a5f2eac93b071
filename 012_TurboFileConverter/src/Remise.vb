''' <summary>
''' Holds one batch of payment orders: its issuer, the issuer's bank details, creation and execution
''' dates, reference, currency and the list of TransactionInformation orders. MontantTotal and
''' SommeDeControl both sum every order's amount, while NombreDeTransaction counts only orders whose
''' recipient bank details report IsSeppableSCT. Convertit and Messages record the outcome of a
''' conversion, and Dispose releases the issuer, its bank details and every order in the list.
''' </summary>
Public Class Remise
    Implements System.IDisposable

    ' Liste des ordres de la remise
    Private _listOfTransaction As List(Of TransactionInformation)

    ' Reference de la remise
    Private _strReference As String

    ' Date d'execution de la remise
    Private _dateExecution As DateTime

    ' Date de la création de la remise
    Private _dateRemise As DateTime

    ' Emetteur de la remise
    Private _emetteur As Organisation

    ' Domicialisation bancaire de l'emetteur de la remise
    Private _domiciliationBancaireEmetteur As DomiciliationBancaire

    ' Type de remise
    Private _typeRemise As Integer

    ' Numero national de l'emeteur
    Private _strNumeroNationalEmetteur As String

    ' Message d'erreur
    Private _messages As New List(Of String)

    ' Remise convertit
    Private _convertit As Boolean = false

    Private _deviseTransfert As String
    Private _strLigneRemise03 As String


    ''' <summary>
    ''' Runs InitilisateurVide so the list, issuer and bank details exist before any property is
    ''' read; Messages and Convertit get their values from field initialisers instead.
    ''' </summary>
    Public Sub New()
        Me.InitilisateurVide()
    End Sub


    ''' <summary>
    ''' Replaces the order list, issuer and bank details with fresh instances and resets both dates
    ''' and the currency to "EUR". Reference, type, national number, messages, Convertit and
    ''' LigneRemise03 keep their current values.
    ''' </summary>
    Public Sub InitilisateurVide()
        Me._listOfTransaction = New List(Of TransactionInformation)
        Me._domiciliationBancaireEmetteur = New DomiciliationBancaire
        ' Assigning Nothing to a DateTime stores DateTime.MinValue, so an unset date reads back as
        ' that value.
        Me._dateExecution = Nothing
        Me._dateRemise = Nothing
        Me._emetteur = New Organisation
        Me._deviseTransfert = "EUR"
    End Sub

    Public Property Convertit() As Boolean
        Get
            Return Me._convertit
        End Get
        Set(ByVal value As Boolean)
            Me._convertit = value
        End Set
    End Property

    Public Property ListOfTransaction() As List(Of TransactionInformation)
        Get
            Return Me._listOfTransaction
        End Get
        Set(ByVal value As List(Of TransactionInformation))
            Me._listOfTransaction = value
        End Set
    End Property

    Public Property DateExecution() As DateTime
        Get
            Return Me._dateExecution
        End Get
        Set(ByVal value As DateTime)
            Me._dateExecution = value
        End Set
    End Property

    Public Property DateRemise() As DateTime
        Get
            Return Me._dateRemise
        End Get
        Set(ByVal value As DateTime)
            Me._dateRemise = value
        End Set
    End Property

    Public Property DomiciliationBancaireEmetteur() As DomiciliationBancaire
        Get
            Return Me._domiciliationBancaireEmetteur
        End Get
        Set(ByVal value As DomiciliationBancaire)
            Me._domiciliationBancaireEmetteur = value
        End Set
    End Property

    Public Property Emetteur() As Organisation
        Get
            Return Me._emetteur
        End Get
        Set(ByVal value As Organisation)
            Me._emetteur = value
        End Set
    End Property

    Public Property Reference() As String
        Get
            Return Me._strReference
        End Get
        Set(ByVal value As String)
            ' The stored value is whatever General.ValidationChaineSepa returns, so reading
            ' Reference back may not equal the text that was assigned.
            Me._strReference = General.ValidationChaineSepa(value)
        End Set
    End Property

    Public Property TypeRemise() As Integer
        Get
            Return Me._typeRemise
        End Get
        Set(ByVal value As Integer)
            Me._typeRemise = value
        End Set
    End Property

    ''' <summary>
    ''' Sums Montant over every order, eligible or not. An empty list gives 0, and orders of 10.50
    ''' and 4.25 give 14.75 with no binary rounding, since the type is Decimal.
    ''' </summary>
    Public ReadOnly Property MontantTotal() As Decimal
        Get
            Dim dblMontant As Decimal = 0
            For Each objTransaction As TransactionInformation In Me.ListOfTransaction
                dblMontant = dblMontant + objTransaction.Montant
            Next

            Return dblMontant
        End Get
    End Property

    Public Property NumeroNationalEmetteur() As String
        Get
            Return Me._strNumeroNationalEmetteur
        End Get
        Set(ByVal value As String)
            Me._strNumeroNationalEmetteur = value
        End Set
    End Property

    Public Property DeviseTransfert() As String
        Get
            Return Me._deviseTransfert
        End Get
        Set(ByVal value As String)
            Me._deviseTransfert = value
        End Set
    End Property

    Public Property Messages() As List(Of String)
        Get
            Return Me._messages
        End Get
        Set(ByVal value As List(Of String))
            Me._messages = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given, unlike Reference, which passes through validation.
    ''' </summary>
    Public Property LigneRemise03() As String
        Get
            Return Me._strLigneRemise03
        End Get
        Set(ByVal value As String)
            Me._strLigneRemise03 = value
        End Set
    End Property

    ''' <summary>
    ''' Yields the same total as MontantTotal, so it also covers orders that NombreDeTransaction
    ''' leaves out of its count.
    ''' </summary>
    Function SommeDeControl() As Decimal
        Dim dblMontant As Decimal = 0


        For Each objTransaction As TransactionInformation In ListOfTransaction
            dblMontant = dblMontant + objTransaction.Montant()
        Next

        Return dblMontant
    End Function

    Function NombreDeTransaction() As Integer
        Dim intCount As Integer = 0

        For Each objContreparte As TransactionInformation In ListOfTransaction

            ' Only recipients whose bank details pass IsSeppableSCT are counted: three orders with
            ' one failing the test give 2.
            If objContreparte.DomiciliationBancaireDestinataire.IsSeppableSCT Then
                intCount = intCount + 1
            End If

        Next

        Return intCount
    End Function

    Public Sub Dispose() Implements System.IDisposable.Dispose

        ' The empty Catch swallows any failure, so an exception in one child Dispose leaves the
        ' later members untouched. A second call stops at the emitter already set to Nothing and
        ' has no visible effect.
        Try
            Me._emetteur.Dispose()
            Me._emetteur = Nothing

            Me._domiciliationBancaireEmetteur.Dispose()
            Me._domiciliationBancaireEmetteur = Nothing

            For Each objTransaction As TransactionInformation In Me._listOfTransaction
                objTransaction.Dispose()
            Next

            ' Orders are disposed before the list is cleared and released, because clearing first
            ' would lose the references to them.
            Me._listOfTransaction.Clear()
            Me._listOfTransaction = Nothing

            Me._dateExecution = Nothing
            Me._dateRemise = Nothing

        Catch
        End Try
    End Sub

End Class
