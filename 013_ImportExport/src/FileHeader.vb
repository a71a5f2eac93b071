''' <summary>
''' Holds a generated file's header: the origin and last-generation paths, message identification,
''' creation date, issuer name and identification, and the issuer Organisation it owns. It starts
''' empty, is filled through properties, can be deep-copied with Copy and is cleared with Dispose,
''' which also disposes that Organisation.
''' </summary>
Public Class FileHeader : Implements IDisposable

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
    ''' Sets the creation date to the current local time, sets the other strings to "" and creates a
    ''' new empty Organisation. CheminFichierDerniereGeneration is not reset, so it stays Nothing on
    ''' a new header.
    ''' </summary>
    Public Sub InitilisateurVide()
        _strFichierOrigine = ""
        _dateDeCreation = Now
        _identificationDuMessage = ""
        _organisation = New Organisation()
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
            ' The message identification and both issuer strings are stored after
            ' General.ValidationChaineSepa, so the getter returns the processed form rather than
            ' the raw input.
            Me._identificationDuMessage = General.ValidationChaineSepa(value)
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
            Me._strNomEmetteur = General.ValidationChaineSepa(value)
        End Set
    End Property

    Public Property IdentificationEmetteur() As String
        Get
            Return _strIdentificationEmetteur
        End Get
        Set(ByVal value As String)
            Me._strIdentificationEmetteur = General.ValidationChaineSepa(value)
        End Set
    End Property

    Public Property OrganisationEmetteur() As Organisation
        Get
            Return _organisation
        End Get
        Set(ByVal value As Organisation)
            Me._organisation = value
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

    Public Function Copy() As FileHeader
        ' Sets each value through the setters of a new header, so the three validated strings pass
        ' through ValidationChaineSepa again. OrganisationEmetteur must not be Nothing here,
        ' because its Copy is called.
        Return New FileHeader() With {.CheminFichierDerniereGeneration = General.StringCopy(Me.CheminFichierDerniereGeneration), _
        .CheminFichierOrigine = General.StringCopy(Me.CheminFichierOrigine), _
        .DateDeCreation = Me.DateDeCreation, _
        .IdentificationDuMessage = General.StringCopy(Me.IdentificationDuMessage), _
        .IdentificationEmetteur = General.StringCopy(Me.IdentificationEmetteur), _
        .NomEmetteur = General.StringCopy(Me.NomEmetteur), _
        .OrganisationEmetteur = Me.OrganisationEmetteur.Copy()}
    End Function
    Public Sub Dispose() Implements IDisposable.Dispose

        ' Any exception is swallowed, which ends the clearing early. Date cannot hold Nothing, so
        ' _dateDeCreation takes its default value.
        Try

            _organisation.Dispose()
            _strFichierOrigine = Nothing
            _dateDeCreation = Nothing
            _identificationDuMessage = Nothing
            _strNomEmetteur = Nothing
            _strIdentificationEmetteur = Nothing

        Catch
        End Try

    End Sub

End Class
