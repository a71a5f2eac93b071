''' <summary>
''' Holds only the layout of amounts; nothing here parses or checks a value. No setter validates its
''' input, so the field count, the position arrays and the sign strings may disagree with each
''' other.
''' </summary>
Public Class ClsFormatMontantEcrituresComptables
    Private _SeparateurCentimes As String
    Private _SeparateurMilliers As String
    Private _positionSigne() As Integer

    Private _strValeurSignePlus As String = String.Empty
    Private _strValeurSigneMoins As String = String.Empty

    ''' <summary>
    ''' -1 remains when the parameterless constructor is used.
    ''' </summary>
    Private _intNombreChampsMontant As Integer = -1 '' Défini le nombre de champs montants dans un fichier (ex : fichier contenant 2 colonnes en format montant)
    Private _intPositionsChampMontant() As Integer = Nothing '' Défini les positions des champs montants dans un fichier

    ''' <summary>
    ''' The parameterized constructor never sets these two fields. They are filled only through
    ''' PositionsChampDebit and PositionsChampCredit and stay Nothing otherwise.
    ''' </summary>
    Private _intPositionsChampMontantDebit() As Integer = Nothing '' rempli si format montant avec 1 champ debit et 1 champ credit
    Private _intPositionsChampMontantCredit() As Integer = Nothing '' rempli si format montant avec 1 champ debit et 1 champ credit

    ''' <summary>
    ''' Leaves both separators and the sign positions as Nothing, the sign strings empty and the
    ''' field count at -1.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Constructeur de la classe.
    ''' </summary>
    ''' <param name="SeparateurCentimesPP">Caractère utilisé comme séparateur des centimes.</param>
    ''' <param name="SeparateurMilliersPP">Caractère utilisé comme séparateur des milliers.</param>
    ''' <param name="intPositionSignePP">Indexe(s) contenant le caractere de signage. </param>
    ''' <param name="strValeurSignePlusPP">Caractère utilisé pour définir un signe plus.</param>
    ''' <param name="strValeurSigneMoinsPP">Caractère utilisé pour définir un signe moins.</param>
    Public Sub New(ByVal SeparateurCentimesPP As String, ByVal SeparateurMilliersPP As String, ByVal intPositionsChampMontantPP As Integer(), ByVal intPositionSignePP As Integer(), ByVal strValeurSignePlusPP As String, ByVal strValeurSigneMoinsPP As String, ByVal intNombreChampsMontantPP As Integer)
        '' initialisations
        _SeparateurCentimes = SeparateurCentimesPP
        _SeparateurMilliers = SeparateurMilliersPP
        ' Arrays are stored by reference, not copied. Later changes the caller makes to them show
        ' up here, and changes made through the properties show up in the caller's arrays.
        _intPositionsChampMontant = intPositionsChampMontantPP
        _positionSigne = intPositionSignePP
        _strValeurSignePlus = strValeurSignePlusPP
        _strValeurSigneMoins = strValeurSigneMoinsPP
        ' Not compared with the length of the positions array, so the two may differ.
        _intNombreChampsMontant = intNombreChampsMontantPP

    End Sub


    Public Property SignePlus() As String
        Get
            Return _strValeurSignePlus
        End Get
        Set(ByVal value As String)
            _strValeurSignePlus = value
        End Set
    End Property

    Public Property SigneMoins() As String
        Get
            Return _strValeurSigneMoins
        End Get
        Set(ByVal value As String)
            _strValeurSigneMoins = value
        End Set
    End Property

    Public Property SeparateurCentimes() As String
        Get
            Return _SeparateurCentimes
        End Get
        Set(ByVal value As String)
            _SeparateurCentimes = value
        End Set
    End Property


    Public Property SeparateurMilliers() As String
        Get
            Return _SeparateurMilliers
        End Get
        Set(ByVal value As String)
            _SeparateurMilliers = value
        End Set
    End Property

    Public Property PositionsChampDebit() As Integer()
        Get
            Return _intPositionsChampMontantDebit
        End Get
        Set(ByVal value As Integer())
            _intPositionsChampMontantDebit = value
        End Set
    End Property

    Public Property PositionsChampCredit() As Integer()
        Get
            Return _intPositionsChampMontantCredit
        End Get
        Set(ByVal value As Integer())
            _intPositionsChampMontantCredit = value
        End Set
    End Property

    Public Property PositionsChamp() As Integer()
        Get
            Return _intPositionsChampMontant
        End Get
        Set(ByVal value As Integer())
            _intPositionsChampMontant = value
        End Set
    End Property

    Public Property NombreChamps() As Integer
        Get
            Return _intNombreChampsMontant
        End Get
        Set(ByVal value As Integer)
            _intNombreChampsMontant = value
        End Set
    End Property

    Public Property PositionSigne() As Integer()
        Get
            Return _positionSigne
        End Get
        Set(ByVal value As Integer())
            _positionSigne = value
        End Set
    End Property
End Class
