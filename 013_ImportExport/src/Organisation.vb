''' <summary>
''' Holds an organisation's name, identification, contact, address and SIRET data as string
''' properties. Every setter except AdresseEmailContact passes the value through
''' General.ValidationChaineSepa, so a value read back is the processed form, not the raw input.
''' Construction, Copy and Dispose all go through these setters, so copied and cleared values are
''' processed again rather than assigned to the fields directly.
''' </summary>
Public Class Organisation : Implements IDisposable

    ''' <summary>
    ''' Fields start as "", so no property is Nothing before a setter runs. SIRET keeps this default
    ''' after construction because InitialisationVide does not assign it.
    ''' </summary>
    Private _Nom As String = ""
    Private _Identification As String = ""
    Private _Contact As String = ""
    Private _NumeroContact As String = ""
    Private _FaxContact As String = ""
    Private _AdresseEmailContact As String = ""
    Private _ChampAdresse1 As String = ""
    Private _ChampAdresse2 As String = ""
    Private _ChampAdresse3 As String = ""
    Private _CodePostal As String = ""
    Private _Ville As String = ""
    Private _Pays As String = ""
    Private _SIRET As String = ""

    ''' <summary>
    ''' Each field is assigned twice at construction: first by its "" initialiser, then by
    ''' InitialisationVide.
    ''' </summary>
    Public Sub New()

        InitialisationVide()

    End Sub

    ''' <summary>
    ''' Resets every field except SIRET through its setter. Each stored value is whatever
    ''' ValidationChaineSepa returns for "", and AdresseEmailContact is stored as "" directly.
    ''' </summary>
    Public Sub InitialisationVide()

        Me.Nom = ""
        Me.Identification = ""
        Me.NumeroContact = ""
        Me.Pays = ""
        Me.Ville = ""
        Me.CodePostal = ""
        Me.Contact = ""
        Me.ChampAdresse1 = ""
        Me.ChampAdresse2 = ""
        Me.ChampAdresse3 = ""
        Me.AdresseEmailContact = ""
        Me.FaxContact = ""

    End Sub

    Public Function Copy() As Organisation
        ' Builds a new Organisation, whose constructor runs InitialisationVide first, then assigns
        ' every property through its setter, SIRET included. Each string is duplicated with
        ' General.StringCopy before being assigned.
        Return New Organisation() With {.Nom = General.StringCopy(Me.Nom), _
        .Identification = General.StringCopy(Me.Identification), _
        .NumeroContact = General.StringCopy(Me.NumeroContact), _
        .Pays = General.StringCopy(Me.Pays), _
        .Ville = General.StringCopy(Me.Ville), _
        .CodePostal = General.StringCopy(Me.CodePostal), _
        .Contact = General.StringCopy(Me.Contact), _
        .ChampAdresse1 = General.StringCopy(Me.ChampAdresse1), _
        .ChampAdresse2 = General.StringCopy(Me.ChampAdresse2), _
        .ChampAdresse3 = General.StringCopy(Me.ChampAdresse3), _
        .AdresseEmailContact = General.StringCopy(Me.AdresseEmailContact), _
        .FaxContact = General.StringCopy(Me.FaxContact), _
        .SIRET = General.StringCopy(Me.SIRET)}
    End Function

    ''' <summary>
    ''' Clears every property except Nom by assigning Nothing through the setters. The resulting
    ''' values depend on ValidationChaineSepa, and AdresseEmailContact becomes Nothing directly.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose

        Identification = Nothing
        NumeroContact = Nothing
        Pays = Nothing
        Ville = Nothing
        CodePostal = Nothing
        Contact = Nothing
        ChampAdresse1 = Nothing
        ChampAdresse2 = Nothing
        ChampAdresse3 = Nothing
        AdresseEmailContact = Nothing
        FaxContact = Nothing
        SIRET = Nothing

    End Sub

    Public Property Nom() As String
        Get
            Return _Nom
        End Get
        Set(ByVal value As String)
            Me._Nom = General.ValidationChaineSepa(value)
        End Set
    End Property

    Public Property Identification() As String
        Get
            Return _Identification
        End Get
        Set(ByVal value As String)
            Me._Identification = General.ValidationChaineSepa(value)
        End Set
    End Property

    Public Property Contact() As String
        Get
            Return _Contact
        End Get
        Set(ByVal value As String)
            Me._Contact = General.ValidationChaineSepa(value)
        End Set
    End Property

    Public Property NumeroContact() As String
        Get
            Return _NumeroContact
        End Get
        Set(ByVal value As String)
            Me._NumeroContact = General.ValidationChaineSepa(value)
        End Set
    End Property

    Public Property FaxContact() As String
        Get
            Return _FaxContact
        End Get
        Set(ByVal value As String)
            Me._FaxContact = General.ValidationChaineSepa(value)
        End Set
    End Property

    'la validation des emails se fait à la base 
    Public Property AdresseEmailContact() As String
        Get
            Return _AdresseEmailContact
        End Get
        Set(ByVal value As String)
            ' Stored exactly as given, with no processing, unlike every other property of this
            ' class.
            _AdresseEmailContact = value
        End Set
    End Property

    Public Property ChampAdresse1() As String
        Get
            Return _ChampAdresse1
        End Get
        Set(ByVal value As String)
            Me._ChampAdresse1 = General.ValidationChaineSepa(value)
        End Set
    End Property

    Public Property ChampAdresse2() As String
        Get
            Return _ChampAdresse2
        End Get
        Set(ByVal value As String)
            Me._ChampAdresse2 = General.ValidationChaineSepa(value)
        End Set
    End Property

    Public Property ChampAdresse3() As String
        Get
            Return _ChampAdresse3
        End Get
        Set(ByVal value As String)
            Me._ChampAdresse3 = General.ValidationChaineSepa(value)
        End Set
    End Property

    Public Property CodePostal() As String
        Get
            Return _CodePostal
        End Get
        Set(ByVal value As String)
            Me._CodePostal = General.ValidationChaineSepa(value)
        End Set
    End Property

    Public Property Ville() As String
        Get
            Return _Ville
        End Get
        Set(ByVal value As String)
            Me._Ville = General.ValidationChaineSepa(value)
        End Set
    End Property

    Public Property Pays() As String
        Get
            Return _Pays
        End Get
        Set(ByVal value As String)
            Me._Pays = General.ValidationChaineSepa(value)
        End Set
    End Property

    Public Property SIRET() As String
        Get
            Return _SIRET
        End Get
        Set(ByVal value As String)
            Me._SIRET = General.ValidationChaineSepa(value)
        End Set
    End Property


End Class
