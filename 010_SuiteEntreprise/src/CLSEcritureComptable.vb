' Holds the data of one accounting entry: its identifiers, company and folder codes, dates,
' amounts, currency codes, texts and reconciliation flags. Every property reads or writes its
' backing field directly, with no checks. The default constructor puts each field into a known
' unset state: integer keys at -1, strings empty, amounts zero, flags False and dates at the Date
' default. The parameterised constructor runs the default one first and then fills in the amount,
' the operation date and the optional details. While doing so it derives the comment flag and the
' value date from the arguments it receives.
Imports System

Public Class CLSEcritureComptable

#Region " Variables privées "

    ''' <summary>
    ''' Backing field for ID; it stays -1 until a caller assigns it, so -1 is how an entry that has
    ''' not yet been given an identifier shows.
    ''' </summary>
    Private _intIDEcriture As Integer
    Private _intEcrNum As Integer
    Private _intDosCode As Integer
    Private _intRelNum As Integer
    Private _blnEcr05 As Boolean
    ''' <summary>
    ''' The constructor sets this to -1, but no property of this class reads or writes it.
    ''' </summary>
    Private _intEcrNum04 As Integer
    Private _strEcrCompl As String
    Private _strMotifRejet As String
    Private _strCodeOpe As String
    Private _intEcrPrev As Integer
    Private _strEcrOpeInterne As String
    ''' <summary>
    ''' A Date cannot hold Nothing; assigning Nothing stores Date.MinValue, which is the value the
    ''' parameterised constructor tests for.
    ''' </summary>
    Private _DateOpe As Date
    Private _DateVal As Date
    Private _strLibelle As String
    Private _strNumPiece As String
    Private _strEcrEXO As String
    Private _strEcrRef As String
    ''' <summary>
    ''' The only amount the parameterised constructor fills; _dblEcrMontantOrigine stays at 0 unless
    ''' set through its property.
    ''' </summary>
    Private _dblEcrMontantTransmis As Double
    Private _strEcrDeviseTransmise As String
    Private _strEcrDMO As String
    Private _dblEcrMontantOrigine As Double
    Private _strEcr05Code As String
    ''' <summary>
    ''' Set to True only by the parameterised constructor when a non-empty comment is passed.
    ''' Assigning EcrCompl later through its property does not change this flag, so the two can
    ''' differ.
    ''' </summary>
    Private _blnEcrCommentaire As Boolean
    Private _blnPasseDansRappro As Boolean
    Private _blnRapproche As Boolean
    ''' <summary>
    ''' SocCode/SocNom and DosCode/DosIntitule are stored side by side, and this class never checks
    ''' that a code matches its name.
    ''' </summary>
    Private _intSocCode As Integer
    Private _strSocNom As String
    Private _strDosIntitule As String

#End Region

#Region " Propriétés "

    Public Property ID() As Integer
        Get
            Return _intIDEcriture
        End Get
        Set(ByVal value As Integer)
            _intIDEcriture = value
        End Set
    End Property

    Public Property SocCode() As Integer
        Get
            Return _intSocCode
        End Get
        Set(ByVal value As Integer)
            _intSocCode = value
        End Set
    End Property

    ''' <summary>
    ''' A plain string carried with the entry; setting SocCode does not fill it.
    ''' </summary>
    Public Property SocNom() As String
        Get
            Return _strSocNom
        End Get
        Set(ByVal value As String)
            _strSocNom = value
        End Set
    End Property

    Public Property DosIntitule() As String
        Get
            Return _strDosIntitule
        End Get
        Set(ByVal value As String)
            _strDosIntitule = value
        End Set
    End Property

    Public Property EcrNum() As Integer
        Get
            Return _intEcrNum
        End Get
        Set(ByVal value As Integer)
            _intEcrNum = value
        End Set
    End Property

    Public Property DosCode() As Integer
        Get
            Return _intDosCode
        End Get
        Set(ByVal value As Integer)
            _intDosCode = value
        End Set
    End Property

    Public Property RelNum() As Integer
        Get
            Return _intRelNum
        End Get
        Set(ByVal value As Integer)
            _intRelNum = value
        End Set
    End Property

    Public Property EcrPrev() As Integer
        Get
            Return _intEcrPrev
        End Get
        Set(ByVal value As Integer)
            _intEcrPrev = value
        End Set
    End Property

    Public Property Ecr05() As Boolean
        Get
            Return _blnEcr05
        End Get
        Set(ByVal value As Boolean)
            _blnEcr05 = value
        End Set
    End Property

    Public Property EcrCompl() As String
        Get
            Return _strEcrCompl
        End Get
        Set(ByVal value As String)
            _strEcrCompl = value
        End Set
    End Property

    Public Property EcrMotifRejet() As String
        Get
            Return _strMotifRejet
        End Get
        Set(ByVal value As String)
            _strMotifRejet = value
        End Set
    End Property

    Public Property EcrCodeOpe() As String
        Get
            Return _strCodeOpe
        End Get
        Set(ByVal value As String)
            _strCodeOpe = value
        End Set
    End Property

    Public Property CodeOpeInterne() As String
        Get
            Return _strEcrOpeInterne
        End Get
        Set(ByVal value As String)
            _strEcrOpeInterne = value
        End Set
    End Property

    Public Property DateOpe() As Date
        Get
            Return _DateOpe
        End Get
        Set(ByVal value As Date)
            _DateOpe = value
        End Set
    End Property

    Public Property DateVal() As Date
        Get
            Return _DateVal
        End Get
        Set(ByVal value As Date)
            _DateVal = value
        End Set
    End Property

    Public Property EcrLibelle() As String
        Get
            Return _strLibelle
        End Get
        Set(ByVal value As String)
            _strLibelle = value
        End Set
    End Property

    Public Property EcrNumPiece() As String
        Get
            Return _strNumPiece
        End Get
        Set(ByVal value As String)
            _strNumPiece = value
        End Set
    End Property

    Public Property EcrEXO() As String
        Get
            Return _strEcrEXO
        End Get
        Set(ByVal value As String)
            _strEcrEXO = value
        End Set
    End Property

    Public Property EcrRef() As String
        Get
            Return _strEcrRef
        End Get
        Set(ByVal value As String)
            _strEcrRef = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given, with no rounding or currency conversion; EcrDeviseTransmise is a separate
    ''' field and is not checked against it.
    ''' </summary>
    Public Property EcrMontantTransmis() As Double
        Get
            Return _dblEcrMontantTransmis
        End Get
        Set(ByVal value As Double)
            _dblEcrMontantTransmis = value
        End Set
    End Property

    Public Property EcrDeviseTransmise() As String
        Get
            Return _strEcrDeviseTransmise
        End Get
        Set(ByVal value As String)
            _strEcrDeviseTransmise = value
        End Set
    End Property

    Public Property EcrDMO() As String
        Get
            Return _strEcrDMO
        End Get
        Set(ByVal value As String)
            _strEcrDMO = value
        End Set
    End Property

    Public Property EcrMontantOrigine() As Double
        Get
            Return _dblEcrMontantOrigine
        End Get
        Set(ByVal value As Double)
            _dblEcrMontantOrigine = value
        End Set
    End Property

    Public Property Ecr05Code() As String
        Get
            Return _strEcr05Code
        End Get
        Set(ByVal value As String)
            _strEcr05Code = value
        End Set
    End Property

    Public Property EcrCommentaire() As Boolean
        Get
            Return _blnEcrCommentaire
        End Get
        Set(ByVal value As Boolean)
            _blnEcrCommentaire = value
        End Set
    End Property

    ''' <summary>
    ''' PasseDansRappro and Rapproche are independent flags; setting one never changes the other.
    ''' </summary>
    Public Property PasseDansRappro() As Boolean
        Get
            Return _blnPasseDansRappro
        End Get
        Set(ByVal value As Boolean)
            _blnPasseDansRappro = value
        End Set
    End Property

    Public Property Rapproche() As Boolean
        Get
            Return _blnRapproche
        End Get
        Set(ByVal value As Boolean)
            _blnRapproche = value
        End Set
    End Property

#End Region

#Region " Constucteurs et Destructeurs "

    ' ================================================================================
    ' Constructeur par défaut
    ' ================================================================================

    Public Sub New()
        'Initialisation
        Me._intIDEcriture = -1
        Me._intEcrNum = -1
        Me._intDosCode = -1
        Me._intRelNum = -1
        Me._blnEcr05 = False
        Me._intEcrNum04 = -1
        Me._strEcrCompl = String.Empty
        Me._strMotifRejet = String.Empty
        Me._strCodeOpe = String.Empty
        Me._intEcrPrev = -1
        Me._strEcrOpeInterne = String.Empty
        ' Both dates start at Date.MinValue, so "= Nothing" tests on them succeed until a real
        ' date is assigned.
        Me._DateOpe = Nothing
        Me._DateVal = Nothing
        Me._strLibelle = String.Empty
        Me._strNumPiece = String.Empty
        Me._strEcrEXO = String.Empty
        Me._strEcrRef = String.Empty
        Me._dblEcrMontantTransmis = 0
        Me._strEcrDeviseTransmise = String.Empty
        Me._strEcrDMO = String.Empty
        Me._dblEcrMontantOrigine = 0
        Me._strEcr05Code = String.Empty
        Me._blnEcrCommentaire = False
        Me._blnPasseDansRappro = False
        Me._blnRapproche = False

        ' Company and folder descriptions get the same unset values as the other fields: -1 for
        ' the code and empty strings for the names.
        Me._intSocCode = -1
        Me._strSocNom = String.Empty
        Me._strDosIntitule = String.Empty

    End Sub

    ' ================================================================================
    ' Constructeur avec paramètres
    ' ================================================================================
    Public Sub New(ByVal dblMontantPP As Double, _
                   ByVal DateOpePP As Date, _
                   Optional ByVal strCommentairePP As String = "", _
                   Optional ByVal intDosCodePP As Integer = -1, _
                   Optional ByVal DateValPP As Date = Nothing, _
                   Optional ByVal strLibellePP As String = "", _
                   Optional ByVal strNumeroPiecePP As String = "", _
                   Optional ByVal strReferencePP As String = "", _
                   Optional ByVal strCodeOpePP As String = "91")

        ' Must be the first statement, as VB requires for chaining; it gives defaults to every
        ' field this constructor does not touch, such as RelNum (-1) and EcrEXO (empty).
        Me.New()

        Me._dblEcrMontantTransmis = dblMontantPP
        Me._DateOpe = DateOpePP
        Me._strEcrCompl = strCommentairePP
        ' VB treats Nothing as equal to "" here, so passing Nothing or omitting the comment both
        ' leave the flag False. Any non-empty text, even a single space, sets it to True.
        If Me._strEcrCompl <> "" Then
            Me._blnEcrCommentaire = True
        End If
        ' An omitted value date equals Nothing, that is Date.MinValue, so it takes the operation
        ' date. An explicit date is kept even when it comes before DateOpe. Passing Date.MinValue
        ' on purpose is indistinguishable from omitting it.
        If DateValPP = Nothing Then
            Me._DateVal = Me._DateOpe
        Else
            Me._DateVal = DateValPP
        End If
        ' The default of -1 for an omitted folder code matches the unset value from the default
        ' constructor.
        Me._intDosCode = intDosCodePP

        Me._strLibelle = strLibellePP
        Me._strNumPiece = strNumeroPiecePP
        Me._strEcrRef = strReferencePP
        ' When the caller gives no code, the operation code becomes "91", unlike the empty string
        ' the default constructor leaves. Passing "" explicitly still stores an empty code.
        Me._strCodeOpe = strCodeOpePP

    End Sub

#End Region

End Class
