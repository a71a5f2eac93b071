Public Class TransactionInformation
    Implements System.IDisposable
    Implements System.IComparable

    Private _strIdentification As String
    Private _strReference As String
    Private _dblMontant As Decimal
    Private _destinataire As Organisation
    Private _domiciliationBancaireDestinataire As DomiciliationBancaire
    Private _strMotif As String
    Private _strNature As String
    Private _dateEcheance As DateTime
    Private _strCodeEco As String
    Private _strLibelle As String
    ''' <summary>
    ''' The raw lines start as empty strings rather than Nothing, so they can be read and
    ''' concatenated even when the source had no such line.
    ''' </summary>
    Private _strLigneRemise04 As String = ""
    Private _strLigneRemise05 As String = ""
    Private _strLigneRemise06 As String = ""
    Private _strLigneRemise07 As String = ""
    Private _messages As New List(Of String)
    Private _convertit As Boolean = false
    ''' <summary>
    ''' MandatCree starts at -1 and Migration at True, and InitilisateurVide resets neither.
    ''' </summary>
    Private _mandatCree As Integer = -1
    Private _blnMigration As Boolean = true

    ''' <summary>
    ''' Stays Nothing until LibErreur is set; neither an initialiser nor InitilisateurVide touches
    ''' it.
    ''' </summary>
    Private _strErreur As String

    ''' <summary>
    ''' Runs InitilisateurVide so Destinataire and its bank details are never Nothing on a new
    ''' instance.
    ''' </summary>
    Public Sub New()
        Me.InitilisateurVide()
    End Sub

    ''' <summary>
    ''' Writes the backing fields directly, bypassing ValidationChaineSepa. The raw lines, messages,
    ''' flags, MandatCree and LibErreur keep whatever values they had.
    ''' </summary>
    Public Sub InitilisateurVide()

        _strIdentification = ""
        _strReference = ""
        _destinataire = new Organisation
        ' Nothing is 0 for a Decimal, and DateTime.MinValue for the due date below.
        _dblMontant = Nothing
        _domiciliationBancaireDestinataire = new DomiciliationBancaire
        _strMotif = ""
        _strNature = ""
        _dateEcheance = Nothing
        _strCodeEco = ""
        _strLibelle = ""

    End Sub

    Public Property Identification() As String
        Get
            Return Me._strIdentification
        End Get
        Set(ByVal value As String)
            ' Reading Identification back returns what General.ValidationChaineSepa produced,
            ' which may differ from what was assigned; Reference, Motif, Nature, CodeEco and
            ' Libelle behave the same way.
            Me._strIdentification = General.ValidationChaineSepa(value)
        End Set
    End Property

    Public Property Reference() As String
        Get
            Return Me._strReference
        End Get
        Set(ByVal value As String)
            Me._strReference = General.ValidationChaineSepa(value)
        End Set
    End Property

    Public Property Montant() As Decimal
        Get
            Return Me._dblMontant
        End Get
        Set(ByVal value As Decimal)
            ' Stored as given; Remise.MontantTotal and SommeDeControl add it up.
            Me._dblMontant = value
        End Set
    End Property

    Public Property Destinataire() As Organisation
        Get
            Return Me._destinataire
        End Get

        Set(ByVal value As Organisation)
            Me._destinataire = value
        End Set
    End Property

    Public Property DomiciliationBancaireDestinataire() As DomiciliationBancaire
        Get
            Return Me._domiciliationBancaireDestinataire
        End Get
        Set(ByVal value As DomiciliationBancaire)
            Me._domiciliationBancaireDestinataire = value
        End Set
    End Property

    Public Property Motif() As String
        Get
            Return Me._strMotif
        End Get
        Set(ByVal value As String)
            Me._strMotif = General.ValidationChaineSepa(value)
        End Set
    End Property

    Public Property Nature() As String
        Get
            Return Me._strNature
        End Get
        Set(ByVal value As String)
            Me._strNature = General.ValidationChaineSepa(value)
        End Set
    End Property

    Public Property DateEcheance() As DateTime
        Get
            Return Me._dateEcheance
        End Get
        Set(ByVal value As DateTime)
            Me._dateEcheance = value
        End Set
    End Property

    Public Property CodeEco() As String
        Get
            Return Me._strCodeEco
        End Get
        Set(ByVal value As String)
            Me._strCodeEco = General.ValidationChaineSepa(value)
        End Set
    End Property

    Public Property Libelle() As String
        Get
            Return Me._strLibelle
        End Get
        Set(ByVal value As String)
            Me._strLibelle = General.ValidationChaineSepa(value)
        End Set
    End Property

    Public Property LigneRemise04() As String
        Get
            Return Me._strLigneRemise04
        End Get
        Set(ByVal value As String)
            ' Kept verbatim, without ValidationChaineSepa, so the source record line survives
            ' unchanged.
            Me._strLigneRemise04 = value
        End Set
    End Property

    Public Property LigneRemise05() As String
        Get
            Return Me._strLigneRemise05
        End Get
        Set(ByVal value As String)
            Me._strLigneRemise05 = value
        End Set
    End Property

    Public Property LigneRemise06() As String
        Get
            Return Me._strLigneRemise06
        End Get
        Set(ByVal value As String)
            Me._strLigneRemise06 = value
        End Set
    End Property

    Public Property LigneRemise07() As String
        Get
            Return Me._strLigneRemise07
        End Get
        Set(ByVal value As String)
            Me._strLigneRemise07 = value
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

    Public Property Convertit() As Boolean
        Get
            Return Me._convertit
        End Get
        Set(ByVal value As Boolean)
            Me._convertit = value
        End Set
    End Property

    Public Property MandatCree() As Integer
        Get
            Return Me._mandatCree
        End Get
        Set(ByVal value As Integer)
            Me._mandatCree = value
        End Set
    End Property

    Public Property Migration() As Boolean
        Get
            Return Me._blnMigration
        End Get
        Set(ByVal value As Boolean)
            Me._blnMigration = value
        End Set
    End Property

    Public Property LibErreur() As String
        Get
            Return Me._strErreur
        End Get
        Set(ByVal value As String)
            Me._strErreur = value
        End Set
    End Property

    Public Sub Dispose() Implements System.IDisposable.Dispose
        ' The empty Catch swallows failures, so an exception from the recipient's Dispose skips
        ' every reset after it.
        Try
            Me._destinataire.Dispose()
            Me._domiciliationBancaireDestinataire.Dispose()
            Me._strIdentification = Nothing
            Me._strReference = Nothing
            ' Assigning Nothing resets the amount to 0 here and the due date to DateTime.MinValue
            ' below.
            Me._dblMontant = Nothing
            Me._strMotif = Nothing
            Me._strNature = Nothing
            Me._dateEcheance = Nothing
            Me._strCodeEco = Nothing
            Me._strLibelle = Nothing
            Me._strLigneRemise06 = Nothing
            Me._strLigneRemise07 = Nothing

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Compares due dates only. A due date one day earlier than the other gives a negative result,
    ''' so the earlier order sorts first, and equal dates give 0. obj must be a
    ''' TransactionInformation, because CType throws InvalidCastException for any other type.
    ''' </summary>
    Public Function CompareTo(obj As Object) As Integer _
                      Implements System.IComparable.CompareTo

        Dim b = CType(obj, TransactionInformation)
        Return DateTime.Compare(DateEcheance, b.DateEcheance)

    End Function

End Class
