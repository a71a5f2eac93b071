Imports System.Text.RegularExpressions
''' <summary>
''' Classe de gestion d'une ligne d'un fichier pain001
''' </summary>
''' <remarks></remarks>
Public Class TransactionInformation
    Implements IDisposable


    Private _strIdentification As String
    Private _strReference As String
    Private _dblMontant As Decimal
    Private _destinataire As Organisation
    Private _domiciliationBancaireDestinataire As DomiciliationBancaire
    Private _strMotif As String
    Private _strNature As String
    Private _dateEcheance As Date
    Private _strCodeEco As String
    Private _strLibelle As String
    Private _strLigneRemise06 As String = ""
    Private _strLigneRemise07 As String = ""
    Private _messages As New List(Of String)
    Private _convertit As Boolean = False
    Private _mandatCree As Integer = -1
    Private _blnMigration As Boolean = True

    Public Sub New()
        InitilisateurVide()
    End Sub
    ''' <summary>
    ''' Sets the strings to "" and the amount to 0, and creates a new recipient and account.
    ''' LigneRemise06/07, Messages, Convertit, MandatCree and Migration keep their values.
    ''' </summary>
    Public Sub InitilisateurVide()
        _strIdentification = ""
        _strReference = ""
        _destinataire = New Organisation
        _dblMontant = 0
        _domiciliationBancaireDestinataire = New DomiciliationBancaire
        _strMotif = ""
        _strNature = ""
        ' Nothing for a Date gives Date.MinValue.
        _dateEcheance = Nothing
        _strCodeEco = ""
        _strLibelle = ""
    End Sub


    ''' <summary>
    ''' Propriété contenant l'identification de la transaction
    ''' </summary>
    ''' <value>Identification de la transaction</value>
    ''' <returns>Identification de la transaction</returns>
    ''' <remarks></remarks>
    Public Property Identification() As String
        Get
            Return _strIdentification
        End Get
        Set(ByVal value As String)
            _strIdentification = ValidationChaineSepa(value)
        End Set
    End Property
    ''' <summary>
    ''' Propriété cotenant la référence de la transaction
    ''' </summary>
    ''' <value>Référence de la transaction</value>
    ''' <returns>Référence de la transaction</returns>
    ''' <remarks></remarks>
    Public Property Reference() As String
        Get
            Return _strReference
        End Get
        Set(ByVal value As String)
            _strReference = ValidationChaineSepa(value)
        End Set
    End Property
    ''' <summary>
    ''' Propriété contenant le montant de la transaction
    ''' </summary>
    ''' <value>Montant de la transaction</value>
    ''' <returns>Montant de la transaction</returns>
    ''' <remarks></remarks>
    Public Property Montant() As Decimal
        Get
            Return _dblMontant
        End Get
        Set(ByVal value As Decimal)
            _dblMontant = value
        End Set
    End Property
    ''' <summary>
    ''' Propriété contenant le destinataire de la transaction
    ''' </summary>
    ''' <value>Objet destinataire</value>
    ''' <returns>Objet destinataire</returns>
    ''' <remarks></remarks>
    Public Property Destinataire() As Organisation
        Get
            Return _destinataire
        End Get
        Set(ByVal value As Organisation)
            _destinataire = value
        End Set
    End Property
    ''' <summary>
    ''' Propriété qui contient la domiciliation bancaire du destinataire
    ''' </summary>
    ''' <value>Objet de type DomiciliationBancaire</value>
    ''' <returns>Objet de type DomiciliationBancaire</returns>
    ''' <remarks></remarks>
    Public Property DomiciliationBancaireDestinataire() As DomiciliationBancaire
        Get
            Return _domiciliationBancaireDestinataire
        End Get
        Set(ByVal value As DomiciliationBancaire)
            _domiciliationBancaireDestinataire = value
        End Set
    End Property
    ''' <summary>
    ''' Propriété contenant le motif de la transaction
    ''' </summary>
    ''' <value>Motif</value>
    ''' <returns>Motif de la transaction</returns>
    ''' <remarks></remarks>
    Public Property Motif() As String
        Get
            Return _strMotif
        End Get
        Set(ByVal value As String)
            _strMotif = ValidationChaineSepa(value)
        End Set
    End Property
    ''' <summary>
    ''' Propriété contenant la nature de la transaction
    ''' </summary>
    ''' <value>Nature de la transaction</value>
    ''' <returns>Nature de la transaction</returns>
    ''' <remarks></remarks>
    Public Property Nature() As String
        Get
            Return _strNature
        End Get
        Set(ByVal value As String)
            _strNature = ValidationChaineSepa(value)
        End Set
    End Property
    ''' <summary>
    ''' Propriété contenant la date d'écheance de la transaction
    ''' </summary>
    ''' <value>Date d'échance de la transaction</value>
    ''' <returns>Date d'échance de la transaction</returns>
    ''' <remarks></remarks>
    Public Property DateEcheance() As Date
        Get
            Return _dateEcheance
        End Get
        Set(ByVal value As Date)
            _dateEcheance = value
        End Set
    End Property
    ''' <summary>
    ''' Propriété contenant le code oconomique de la transaction
    ''' </summary>
    ''' <value>Code economique de la transaction</value>
    ''' <returns>Code economique de la transaction</returns>
    ''' <remarks></remarks>
    Public Property CodeEco() As String
        Get
            Return _strCodeEco
        End Get
        Set(ByVal value As String)
            _strCodeEco = ValidationChaineSepa(value)
        End Set
    End Property
   
    ''' <summary>
    ''' Replaces each character outside A-Z, a-z, digits and / - ? : ( ) . , ' + with one space.
    ''' Length is kept and nothing is trimmed or cut. For example, "Café n°3" becomes "Caf  n 3":
    ''' accented letters and spaces both come out as spaces. Nothing is returned as Nothing.
    ''' </summary>
    Function ValidationChaineSepa(ByVal strOrigin As String) As String
        If strOrigin Is Nothing Then
            Return Nothing
        End If

        ' The pattern is compiled again on every call, and every filtered property setter makes
        ' that call.
        Dim maReg As New Regex("[^a-zA-Z0-9/\-\?:\(\)\.,'\+]")
        Return maReg.Replace(strOrigin, " ")
    End Function

    ''' <summary>
    ''' Propriété contenant le libellé de la transaction
    ''' </summary>
    ''' <value>Libellé de la transaction</value>
    ''' <returns>Libellé de la transaction</returns>
    ''' <remarks></remarks>
    Public Property Libelle() As String
        Get
            Return _strLibelle
        End Get
        Set(ByVal value As String)
            _strLibelle = ValidationChaineSepa(value)
        End Set
    End Property
    ''' <summary>
    ''' LigneRemise06 and LigneRemise07 are stored unfiltered, unlike the other text properties.
    ''' </summary>
    Public Property LigneRemise06() As String
        Get
            Return _strLigneRemise06
        End Get
        Set(ByVal value As String)
            _strLigneRemise06 = value
        End Set
    End Property
    Public Property LigneRemise07() As String
        Get
            Return _strLigneRemise07
        End Get
        Set(ByVal value As String)
            _strLigneRemise07 = value
        End Set
    End Property

    Public Property Messages() As List(Of String)
        Get
            Return _messages
        End Get
        Set(ByVal value As List(Of String))
            _messages = value
        End Set
    End Property

    Public Property Convertit() As Boolean
        Get
            Return _convertit
        End Get
        Set(ByVal value As Boolean)
            _convertit = value
        End Set
    End Property

    Public Property MandatCree() As Integer
        Get
            Return _mandatCree
        End Get
        Set(ByVal value As Integer)
            _mandatCree = value
        End Set
    End Property

    Public Property Migration() As Boolean
        Get
            Return _blnMigration
        End Get
        Set(ByVal value As Boolean)
            _blnMigration = value
        End Set
    End Property

    ''' <summary>
    ''' The recipient and its account are disposed first. If either is Nothing, the exception ends
    ''' disposal silently and the fields below keep their values. Messages, Convertit, MandatCree
    ''' and Migration are not touched.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            _destinataire.Dispose()
            _domiciliationBancaireDestinataire.Dispose()
            _strIdentification = Nothing
            _strReference = Nothing
            ' Nothing for a Decimal is 0, so a disposed transfer adds 0 to a batch total.
            _dblMontant = Nothing
            _strMotif = Nothing
            _strNature = Nothing
            _dateEcheance = Nothing
            _strCodeEco = Nothing
            _strLibelle = Nothing
            _strLigneRemise06 = Nothing
            _strLigneRemise07 = Nothing
        Catch
        End Try
    End Sub


End Class
