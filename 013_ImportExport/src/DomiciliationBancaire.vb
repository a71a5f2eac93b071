''' <summary>
''' Holds a bank account's domiciliation: BBAN, IBAN, BIC, currency with its decimal count, bank and
''' branch names, bank country and two flags. Every string setter passes the value through
''' General.ValidationChaineSepa before storing, so getters return the processed text rather than
''' what was assigned, while the integer and Boolean properties keep values as given. The
''' constructor sets every string to empty; Dispose sets them to Nothing instead, so reads after
''' Dispose yield Nothing.
''' </summary>
Public Class DomiciliationBancaire
    Implements IDisposable
    Dim _strBBAN As String
    Dim _strIBAN As String
    Dim _strBIC As String
    Dim _strDevise As String
    ''' <summary>
    ''' Set independently of Devise; nothing here derives it from the currency code.
    ''' </summary>
    Dim _intNombreDecimaleDevise As Integer
    Dim _strNomAgence As String
    Dim _strNomBanque As String
    Dim _strCodePaysBanque As String
    Dim _blnIsSeppableSCT As Boolean
    Dim _blnCompteExiste As Boolean

    Public Sub New()
        InitilisateurVide()
    End Sub

    ''' <summary>
    ''' Resets the strings and IsSeppableSCT only; NombreDecimaleDevise and CompteExiste keep prior
    ''' values on reuse and start at 0 and False on a new instance.
    ''' </summary>
    Public Sub InitilisateurVide()
        _blnIsSeppableSCT = False
        _strBBAN = ""
        _strBIC = ""
        _strDevise = ""
        _strIBAN = ""
        _strNomAgence = ""
        _strNomBanque = ""
        _strCodePaysBanque = ""
    End Sub
    Property BBAN() As String
        Get
            Return _strBBAN
        End Get
        Set(ByVal value As String)
            _strBBAN = General.ValidationChaineSepa(value)
        End Set
    End Property

    Property IBAN() As String
        Get
            Return _strIBAN
        End Get
        Set(ByVal value As String)
            _strIBAN = General.ValidationChaineSepa(value)
        End Set
    End Property

    Property BIC() As String
        Get
            Return _strBIC
        End Get
        Set(ByVal value As String)
            _strBIC = General.ValidationChaineSepa(value)
        End Set
    End Property
    Property Devise() As String
        Get
            Return _strDevise
        End Get
        Set(ByVal value As String)
            _strDevise = General.ValidationChaineSepa(value)
        End Set
    End Property

    Property NombreDecimaleDevise() As Integer
        Get
            Return _intNombreDecimaleDevise
        End Get
        Set(ByVal value As Integer)
            _intNombreDecimaleDevise = value
        End Set
    End Property

    Property IsSeppableSCT() As Boolean
        Get
            Return _blnIsSeppableSCT
        End Get
        Set(ByVal value As Boolean)
            _blnIsSeppableSCT = value
        End Set
    End Property


    Property CompteExiste() As Boolean
        Get
            Return _blnCompteExiste
        End Get
        Set(ByVal value As Boolean)
            _blnCompteExiste = value
        End Set
    End Property

    Property NomBanque() As String
        Get
            Return _strNomBanque
        End Get
        Set(ByVal value As String)
            _strNomBanque = General.ValidationChaineSepa(value)
        End Set
    End Property
    Property NomAgence() As String
        Get
            Return _strNomAgence
        End Get
        Set(ByVal value As String)
            _strNomAgence = General.ValidationChaineSepa(value)
        End Set
    End Property
    Property CodePaysBanque() As String
        Get
            Return _strCodePaysBanque
        End Get
        Set(ByVal value As String)
            _strCodePaysBanque = General.ValidationChaineSepa(value)
        End Set
    End Property

    ''' <summary>
    ''' Releases no external resource; it only clears fields, leaving NombreDecimaleDevise and
    ''' CompteExiste untouched.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        _blnIsSeppableSCT = False
        _strBBAN = Nothing
        _strBIC = Nothing
        _strIBAN = Nothing
        _strDevise = Nothing
        _strNomAgence = Nothing
        _strNomBanque = Nothing
        _strCodePaysBanque = Nothing
    End Sub
End Class
