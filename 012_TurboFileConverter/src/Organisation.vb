''' <summary>
''' Describes an organisation: name, code, identification, contact details, three address lines,
''' postal code, city, country and SIRET. Each property is backed by a private field declared just
''' after it and initialised to "". Every setter except AdresseEmailContact passes its value through
''' General.ValidationChaineSepa. InitialisationVide, Copy and Dispose all work through the
''' properties rather than the fields, so their values get the same processing as any caller's
''' assignment.
''' </summary>
Public Class Organisation
    Implements IDisposable

    Private _Code As String = ""

    Public Sub New()
        ' All field initialisers run before this constructor body, so each backing field is
        ' already "" when the call re-applies "" through the setters.
        InitialisationVide()


    End Sub

    ''' <summary>
    ''' Goes through the properties, so each "" passes through ValidationChaineSepa
    ''' (AdresseEmailContact excepted), and the stored value is whatever that method returns.
    ''' </summary>
    Public Sub InitialisationVide()
        Nom = ""
        Identification = ""
        NumeroContact = ""
        Pays = ""
        Ville = ""
        CodePostal = ""
        Contact = ""
        ChampAdresse1 = ""
        ChampAdresse2 = ""
        ChampAdresse3 = ""


        AdresseEmailContact = ""
        FaxContact = ""

    End Sub

    ''' <summary>
    ''' Reads each value through its getter, hands it to General.StringCopy, and writes the result
    ''' through the setter of a fresh instance. Every field except the email therefore passes
    ''' through ValidationChaineSepa once more.
    ''' </summary>
    Public Function Copy() As Organisation
        Dim ObjNewOrganisation As New Organisation
        With ObjNewOrganisation
            .Nom = General.StringCopy(Nom)
            .Identification = General.StringCopy(Identification)
            .NumeroContact = General.StringCopy(NumeroContact)
            .Pays = General.StringCopy(Pays)
            .Ville = General.StringCopy(Ville)
            .CodePostal = General.StringCopy(CodePostal)
            .Contact = General.StringCopy(Contact)
            .ChampAdresse1 = General.StringCopy(ChampAdresse1)
            .ChampAdresse2 = General.StringCopy(ChampAdresse2)
            .ChampAdresse3 = General.StringCopy(ChampAdresse3)
            .AdresseEmailContact = General.StringCopy(AdresseEmailContact)
            .FaxContact = General.StringCopy(FaxContact)
            .SIRET = General.StringCopy(SIRET)

        End With
        Return ObjNewOrganisation
    End Function
    ''' <summary>
    ''' Assigns Nothing through the setters. Afterwards most fields hold whatever
    ''' ValidationChaineSepa returns for Nothing, while AdresseEmailContact, whose setter stores its
    ''' value unchanged, is Nothing.
    ''' </summary>
    Public Sub Dispose() Implements System.IDisposable.Dispose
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

    ''' <summary>
    ''' Nom de l'organisation de l'entreprise.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    ''' <example>Organisation</example>
    Public Property Nom() As String
        Get
            Return _Nom
        End Get
        Set(ByVal Value As String)
            ' The stored name is the validated form of Value, so Nom may read back differently
            ' from what was assigned; the other validated setters behave the same way.
            _Nom = General.ValidationChaineSepa(Value)
        End Set
    End Property
    ''' <summary>
    ''' Declared after its property. Placement does not matter, because every field initialiser runs
    ''' before the constructor body calls InitialisationVide.
    ''' </summary>
    Private _Nom As String = ""
    Public Property Code() As String
        Get
            Return _Code
        End Get
        Set(ByVal Value As String)
            _Code = General.ValidationChaineSepa(Value)
        End Set
    End Property

    Public Property Identification() As String
        Get
            Return _Identification
        End Get
        Set(ByVal Value As String)
            _Identification = General.ValidationChaineSepa(Value)
        End Set
    End Property
    Private _Identification As String = ""

    Public Property Contact() As String
        Get
            Return _Contact
        End Get
        Set(ByVal Value As String)
            _Contact = General.ValidationChaineSepa(Value)
        End Set
    End Property
    Private _Contact As String = ""

    Public Property NumeroContact() As String
        Get
            Return _NumeroContact
        End Get
        Set(ByVal Value As String)
            _NumeroContact = General.ValidationChaineSepa(Value)
        End Set
    End Property
    Private _NumeroContact As String = ""

    Public Property FaxContact() As String
        Get
            Return _FaxContact
        End Get
        Set(ByVal Value As String)
            _FaxContact = General.ValidationChaineSepa(Value)
        End Set
    End Property
    Private _FaxContact As String = ""

    Public Property AdresseEmailContact() As String
        Get
            Return _AdresseEmailContact
        End Get
        Set(ByVal Value As String)
            ' The only setter that stores its value unchanged, so the email keeps exactly the text
            ' assigned, without the ValidationChaineSepa pass the other fields get.
            _AdresseEmailContact = Value
        End Set
    End Property
    Private _AdresseEmailContact As String = ""

    Public Property ChampAdresse1() As String
        Get
            Return _ChampAdresse1
        End Get
        Set(ByVal value As String)
            _ChampAdresse1 = General.ValidationChaineSepa(value)
        End Set
    End Property
    Private _ChampAdresse1 As String = ""

    Public Property ChampAdresse2() As String
        Get
            Return _ChampAdresse2
        End Get
        Set(ByVal value As String)
            _ChampAdresse2 = General.ValidationChaineSepa(value)
        End Set
    End Property
    Private _ChampAdresse2 As String = ""

    Public Property ChampAdresse3() As String
        Get
            Return _ChampAdresse3
        End Get
        Set(ByVal value As String)
            _ChampAdresse3 = General.ValidationChaineSepa(value)
        End Set
    End Property
    Private _ChampAdresse3 As String = ""

    Public Property CodePostal() As String
        Get
            Return _CodePostal
        End Get
        Set(ByVal Value As String)
            _CodePostal = General.ValidationChaineSepa(Value)
        End Set
    End Property
    Private _CodePostal As String = ""

    Public Property Ville() As String
        Get
            Return _Ville
        End Get
        Set(ByVal Value As String)
            _Ville = General.ValidationChaineSepa(Value)
        End Set
    End Property
    Private _Ville As String = ""

    Public Property Pays() As String
        Get
            Return _Pays
        End Get
        Set(ByVal Value As String)
            _Pays = General.ValidationChaineSepa(Value)

        End Set
    End Property
    Private _Pays As String = ""


    Public Property SIRET() As String
        Get
            Return _SIRET
        End Get
        Set(ByVal Value As String)
            ' Like the other validated fields, SIRET is carried over by Copy and cleared by
            ' Dispose through this setter.
            _SIRET = General.ValidationChaineSepa(Value)

        End Set
    End Property
    Private _SIRET As String = ""

End Class
