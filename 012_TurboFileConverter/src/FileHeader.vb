''' <summary>
''' Header data for one file: source path, message identification, creation time, issuer name and
''' identification, issuer organisation, and the path of the last generated output. The message and
''' issuer text setters pass values through General.ValidationChaineSepa. The two path setters and
''' the date store their values unchanged. Copy builds an independent header that includes a copied
''' Organisation, and Dispose releases the organisation before clearing the strings.
''' </summary>
Public Class FileHeader
    Implements IDisposable
    Private _strFichierOrigine As String
    Private _identificationDuMessage As String
    Private _dateDeCreation As Date
    Private _strNomEmetteur As String
    Private _strIdentificationEmetteur As String
    Private _organisation As Organisation
    Private _strCheminFichierDerniereGeneration As String

    Public Sub New()
        InitilisateurVide()
    End Sub

    ''' <summary>
    ''' Stamps the creation time with the current local time. The last-generation path is not
    ''' assigned here, so a new header reports Nothing for it rather than "".
    ''' </summary>
    Public Sub InitilisateurVide()
        _strFichierOrigine = ""
        _dateDeCreation = Now
        _identificationDuMessage = ""
        _organisation = New Organisation
        _strNomEmetteur = ""
        _strIdentificationEmetteur = ""
    End Sub

    Public Property CheminFichierOrigine() As String
        Get
            Return _strFichierOrigine

        End Get
        Set(ByVal value As String)
            _strFichierOrigine = value
        End Set
    End Property

    Public Property IdentificationDuMessage() As String
        Get
            Return _identificationDuMessage
        End Get
        Set(ByVal value As String)
            _identificationDuMessage = General.ValidationChaineSepa(value)
        End Set
    End Property

    Public Property DateDeCreation() As Date
        Get
            Return _dateDeCreation
        End Get
        Set(ByVal value As Date)
            _dateDeCreation = value
        End Set
    End Property

    Public Property NomEmetteur() As String
        Get
            Return _strNomEmetteur
        End Get
        Set(ByVal value As String)
            _strNomEmetteur = General.ValidationChaineSepa(value)
        End Set
    End Property

    Public Property IdentificationEmetteur() As String
        Get
            Return _strIdentificationEmetteur
        End Get
        Set(ByVal value As String)
            _strIdentificationEmetteur = General.ValidationChaineSepa(value)
        End Set
    End Property

    Public Property OrganisationEmetteur() As Organisation
        Get
            Return _organisation
        End Get
        Set(ByVal value As Organisation)
            _organisation = value
        End Set
    End Property

    Public Property CheminFichierDerniereGeneration() As String
        Get
            Return _strCheminFichierDerniereGeneration
        End Get
        Set(ByVal value As String)
            _strCheminFichierDerniereGeneration = value
        End Set
    End Property

    ''' <summary>
    ''' Assigns through the setters, so the identification and name strings pass through
    ''' ValidationChaineSepa a second time. The Organisation created by the new header's constructor
    ''' is replaced by OrganisationEmetteur.Copy, which requires OrganisationEmetteur not to be
    ''' Nothing.
    ''' </summary>
    Public Function Copy() As FileHeader
        Dim ObjNewFileHeader As FileHeader
        ObjNewFileHeader = New FileHeader
        With ObjNewFileHeader
            .CheminFichierDerniereGeneration = General.StringCopy(CheminFichierDerniereGeneration)
            .CheminFichierOrigine = General.StringCopy(CheminFichierOrigine)
            ' Date is a value type, so this assignment already gives the copy its own value.
            .DateDeCreation = DateDeCreation
            .IdentificationDuMessage = General.StringCopy(IdentificationDuMessage)
            .IdentificationEmetteur = General.StringCopy(IdentificationEmetteur)
            .NomEmetteur = General.StringCopy(NomEmetteur)
            .OrganisationEmetteur = OrganisationEmetteur.Copy
        End With
        Return ObjNewFileHeader
    End Function

    Public Sub Dispose() Implements System.IDisposable.Dispose
        ' If any step throws, for instance because _organisation is already Nothing, the empty
        ' Catch swallows it and the remaining fields keep their values.
        Try
            _organisation.Dispose()
            _strFichierOrigine = Nothing
            ' Assigning Nothing to a Date gives Date.MinValue, not a null.
            _dateDeCreation = Nothing
            _identificationDuMessage = Nothing
            _strNomEmetteur = Nothing
            _strIdentificationEmetteur = Nothing

        Catch
        End Try
    End Sub
End Class
