''' <summary>
''' Classe regroupant les informations des sociétés clientes et de leurs comptes
''' </summary>
''' <remarks></remarks>
Public Class SocieteEtCompte
    Implements IEquatable(Of SocieteEtCompte)

    Private _SocCode As String
    Private _DosCode As String

    Private _DosIntitule As String
    Private _DosRIBIBAN As String
    ''' <summary>
    ''' Propriété contenant le code de la société
    ''' </summary>
    ''' <value>SOC_CODE dans la BDD SE_SOCW</value>
    ''' <returns>SOC_CODE de la BDD SE_SOCW au format String</returns>
    ''' <remarks></remarks>
    Public Property SOC_CODE() As String
        Get
            Return _SocCode
        End Get
        Set(ByVal value As String)
            _SocCode = value
        End Set
    End Property
    ''' <summary>
    ''' Proriété contenant le code de dossier
    ''' </summary>
    ''' <value>DOS_CODE dans la BDD SE_SOCW</value>
    ''' <returns>DOS_CODE de la BDD SE_SOCW au format String</returns>
    ''' <remarks></remarks>
    Public Property DOS_CODE() As String
        Get
            Return _DosCode
        End Get
        Set(ByVal value As String)
            _DosCode = value
        End Set
    End Property
    ''' <summary>
    ''' Propriété contenant l'intitulé du dossier
    ''' </summary>
    ''' <value>DOS_INTITULE dans la BDD SE_SOCW</value>
    ''' <returns>DOS_INTITULE de la BDD SE_SOCW au format String</returns>
    ''' <remarks></remarks>
    Public Property DosIntitule() As String
        Get
            Return _DosIntitule
        End Get
        Set(ByVal value As String)
            _DosIntitule = value
        End Set
    End Property
    ''' <summary>
    ''' Propriété contenant l'IBAN du compte
    ''' </summary>
    ''' <value>DOS_IBAN de la BDD SE_SOCW</value>
    ''' <returns> DOS_IBAN de la BDD SE_SOCW au format String</returns>
    ''' <remarks></remarks>
    Public Property DosRIBIBAN() As String
        Get
            Return _DosRIBIBAN
        End Get
        Set(ByVal value As String)
            _DosRIBIBAN = value
        End Set
    End Property

    ''' <summary>
    ''' Surchargede la méthode Equals() pour comparer à la fois le numéro de dossier et le code société
    ''' </summary>
    ''' <param name="other">Objet de type SocieteEtCompte</param>
    ''' <returns>True si les objets sont identiques, False dans la cas contraire</returns>
    ''' <remarks></remarks>
    Public Overloads Function Equals(ByVal other As SocieteEtCompte) As Boolean Implements System.IEquatable(Of SocieteEtCompte).Equals
        ' Only this typed overload compares codes. List.Contains and IndexOf use it through
        ' IEquatable.
        If other Is Nothing Then
            Return False
        Else
            ' Both codes must match, and DosIntitule and DosRIBIBAN are ignored. String = treats
            ' Nothing and "" as equal, so an unset code matches an empty one.
            If Me.DOS_CODE = other.DOS_CODE And Me.SOC_CODE = other.SOC_CODE Then
                Return True
            Else
                Return False
            End If
        End If
    End Function
End Class
