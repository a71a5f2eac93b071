' Holds one bank account's domiciliation (BBAN, IBAN, BIC, currency and its decimal count, bank
' and branch names, bank country) along with two flags. Every string setter passes its value
' through General.ValidationChaineSepa, so a getter returns the processed text rather than the raw
' assignment. The integer and Boolean setters store their values unchanged. Fichier.SommeDeControl
' and Fichier.NombreDeTransaction read IsSeppableSCT to decide which remises and transactions they
' count. Option Strict On applies to this file only.
Option Strict On

Public Class DomiciliationBancaire
    Implements IDisposable
    Private _strBBAN As String
    Private _strIBAN As String
    Private _strBIC As String
    Private _strDevise As String

    ''' <summary>
    ''' InitilisateurVide does not assign this field, so a new instance holds the Integer default 0
    ''' until NombreDecimaleDevise is set.
    ''' </summary>
    Private _intNombreDecimaleDevise As Integer
    Private _strNomAgence As String
    Private _strNomBanque As String
    Private _strCodePaysBanque As String
    Private _blnIsSeppableSCT As Boolean
    ''' <summary>
    ''' The constructor leaves this at the Boolean default False; only the CompteExiste setter
    ''' changes it.
    ''' </summary>
    Private _blnCompteExiste As Boolean

    Public Sub New()
        InitilisateurVide()
    End Sub

    ''' <summary>
    ''' Writes the backing fields directly rather than through the setters, so "" is stored without
    ''' going through ValidationChaineSepa.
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

    ''' <summary>
    ''' Numéro de compte au format BBAN.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property BBAN() As String
        Get
            Return _strBBAN
        End Get
        Set(ByVal value As String)
            ' Each string setter below follows the same pattern: it stores the result of
            ' ValidationChaineSepa, so reading a property back may not give exactly the value that
            ' was assigned.
            _strBBAN = General.ValidationChaineSepa(value)
        End Set
    End Property

    ''' <summary>
    ''' Numéro de compte au format IBAN.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property IBAN() As String
        Get
            Return _strIBAN
        End Get
        Set(ByVal value As String)
            _strIBAN = General.ValidationChaineSepa(value)
        End Set
    End Property

    ''' <summary>
    ''' Code BIC associé au compte bancaire.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property BIC() As String
        Get
            Return _strBIC
        End Get
        Set(ByVal value As String)
            _strBIC = General.ValidationChaineSepa(value)
        End Set
    End Property

    ''' <summary>
    ''' Devise associé au compte bancaire.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property Devise() As String
        Get
            Return _strDevise
        End Get
        Set(ByVal value As String)
            _strDevise = General.ValidationChaineSepa(value)

        End Set
    End Property

    ''' <summary>
    '''Nombre de décimale de la devise.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property NombreDecimaleDevise() As Integer
        Get
            Return _intNombreDecimaleDevise
        End Get
        Set(ByVal value As Integer)
            _intNombreDecimaleDevise = value
        End Set
    End Property

    ''' <summary>
    ''' Fichier.SommeDeControl and NombreDeTransaction skip a whole remise when its issuer account
    ''' has this False. SommeDeControl also leaves out any transaction whose recipient account has
    ''' it False.
    ''' </summary>
    Public Property IsSeppableSCT() As Boolean
        Get
            Return _blnIsSeppableSCT
        End Get
        Set(ByVal value As Boolean)
            _blnIsSeppableSCT = value

        End Set
    End Property

    ''' <summary>
    ''' Indique si le compte existe dans la bases de données (si non on peut avoir calculé le BIC et l'IBAN).
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property CompteExiste() As Boolean
        Get
            Return _blnCompteExiste
        End Get
        Set(ByVal value As Boolean)
            _blnCompteExiste = value
        End Set
    End Property

    Public Property NomBanque() As String
        Get
            Return _strNomBanque
        End Get
        Set(ByVal value As String)
            _strNomBanque = General.ValidationChaineSepa(value)
        End Set
    End Property

    Public Property NomAgence() As String
        Get
            Return _strNomAgence
        End Get
        Set(ByVal value As String)

            _strNomAgence = General.ValidationChaineSepa(value)

        End Set
    End Property

    Public Property CodePaysBanque() As String
        Get
            Return _strCodePaysBanque
        End Get
        Set(ByVal value As String)

            _strCodePaysBanque = General.ValidationChaineSepa(value)

        End Set
    End Property

    ''' <summary>
    ''' Writes Nothing into the string fields listed, so after Dispose their getters return Nothing
    ''' rather than the "" set at construction. InitilisateurVide can still put them back to "".
    ''' </summary>
    Public Sub Dispose() Implements System.IDisposable.Dispose
        _blnIsSeppableSCT = False

        _strBBAN = Nothing
        _strBIC = Nothing
        _strDevise = Nothing
        _strNomAgence = Nothing
        _strNomBanque = Nothing
        _strCodePaysBanque = Nothing


    End Sub
End Class
