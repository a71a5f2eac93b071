''' <summary>
''' Holds issuer account data as five string properties: Intitule, BIC, IBAN, QXBAN and ICQX. Unlike
''' Organisation, the setters store each value unchanged, with no validation. The class has no
''' access modifier, so it is Friend and usable only within its own assembly.
''' </summary>
Class clsInfosCompteEmetteur

    Private _Intitule As String
    Private _BIC As String
    Private _IBAN As String
    Private _QXBAN As String
    Private _ICQX As String

    Public Property Intitule() As String
        Get
            Return _Intitule
        End Get
        Set(ByVal value As String)
            _Intitule = value
        End Set
    End Property
    Public Property BIC() As String
        Get
            Return _BIC
        End Get
        Set(ByVal value As String)
            _BIC = value
        End Set
    End Property
    Public Property IBAN() As String
        Get
            Return _IBAN
        End Get
        Set(ByVal value As String)
            _IBAN = value
        End Set
    End Property
    Public Property QXBAN() As String
        Get
            Return _QXBAN
        End Get
        Set(ByVal value As String)
            _QXBAN = value
        End Set
    End Property
    Public Property ICQX() As String
        Get
            Return _ICQX
        End Get
        Set(ByVal value As String)
            _ICQX = value
        End Set
    End Property


End Class
