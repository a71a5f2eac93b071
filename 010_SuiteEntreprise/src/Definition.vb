' Holds a database path and two string-to-string association tables, one for accounts and one for
' operations, and saves them as XML. Entries are added by key and read back by key, with an empty
' string returned when a lookup fails. Both save methods use XmlSerializer on the object's runtime
' type. On any exception they report it through IntegrationEcrituresComptables.Erreur, then return
' String.Empty or False instead of throwing.
Imports System.Xml
Imports System.Xml.Serialization
Imports System.IO

<System.Serializable()> _
Public Class Definition
    Private CheminBDD As String
    Private DictionaryComptes As SerializableDictionary(Of String, String)
    Private DictionaryOperations As SerializableDictionary(Of String, String)

    Public Property CheminBasesDeDonnees() As String
        Get
            Return CheminBDD
        End Get
        Set(ByVal value As String)
            CheminBDD = value
        End Set
    End Property

    Public Property AssociationsComptes() As SerializableDictionary(Of String, String)
        Get
            Return DictionaryComptes
        End Get
        Set(ByVal value As SerializableDictionary(Of String, String))
            DictionaryComptes = value
        End Set
    End Property
    Public Property AssociationsOperations() As SerializableDictionary(Of String, String)
        Get
            Return DictionaryOperations
        End Get
        Set(ByVal value As SerializableDictionary(Of String, String))
            DictionaryOperations = value
        End Set
    End Property
    ''' <summary>
    ''' XmlSerializer needs a public parameterless constructor; this one also creates both tables
    ''' empty so that the Add methods work at once.
    ''' </summary>
    Public Sub New()
        DictionaryComptes = New SerializableDictionary(Of String, String)
        DictionaryOperations = New SerializableDictionary(Of String, String)
    End Sub

    ''' <summary>
    ''' Keeps the given dictionaries as they are, without creating new ones, so the caller's tables
    ''' and this object's tables are the same objects.
    ''' </summary>
    Public Sub New(ByVal strCheminBDDPP As String, ByVal DictionaryComptesPP As SerializableDictionary(Of String, String), ByVal DictionaryOperationsPP As SerializableDictionary(Of String, String))
#Region "Initialisations"
        CheminBDD = strCheminBDDPP
        DictionaryComptes = DictionaryComptesPP
        DictionaryOperations = DictionaryOperationsPP
#End Region
    End Sub

    ''' <summary>
    ''' Duplicate keys are not checked here; the outcome is whatever SerializableDictionary.Add
    ''' does.
    ''' </summary>
    Public Sub AjouterAssociationCompte(ByVal strCle As String, ByVal strValeur As String)
        DictionaryComptes.Add(strCle, strValeur)
    End Sub

    Public Sub AjouterAssociationOperation(ByVal strCle As String, ByVal strValeur As String)
        DictionaryOperations.Add(strCle, strValeur)
    End Sub

    Public Function getAssociationsComptes() As SerializableDictionary(Of String, String)
        Return DictionaryComptes
    End Function

    Public Function getAssociationsOperations() As SerializableDictionary(Of String, String)
        Return DictionaryOperations
    End Function

    ''' <summary>
    ''' Any exception during the lookup, such as a missing key, gives "", so a caller cannot tell a
    ''' missing key from a key stored with an empty value.
    ''' </summary>
    Public Function getAssociationCompte(ByVal strCle As String) As String
        Dim strTemp As String

        Try
            strTemp = DictionaryComptes.Item(strCle)
            Return strTemp
        Catch ex As Exception
            strTemp = ""
            Return strTemp
        End Try
    End Function

    Public Function getAssociationOperation(ByVal strCle As String) As String
        Dim strTemp As String

        Try
            strTemp = DictionaryOperations.Item(strCle)
            Return strTemp
        Catch ex As Exception
            strTemp = ""
            Return strTemp
        End Try
    End Function

    ''' <summary>
    ''' Serializes into memory, then decodes the bytes as UTF-8 to return the XML as a string.
    ''' </summary>
    Public Function SerializeTotring() As String
        Try
            Dim z As New System.Xml.Serialization.XmlSerializer(Me.GetType())
            Dim ms As New IO.MemoryStream

            z.Serialize(ms, Me)

            Dim intToReturn As String = System.Text.Encoding.UTF8.GetString(ms.ToArray())
            Return intToReturn
        Catch ex As System.Exception
            IntegrationEcrituresComptables.Erreur(ex, Nothing)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' StreamWriter creates the file or overwrites an existing one; True is returned only after
    ''' serialization completes without an exception.
    ''' </summary>
    Public Function SerializeToFile(ByVal strCheminFichierPP As String) As Boolean
        Try
            Dim serializer As New System.Xml.Serialization.XmlSerializer(Me.GetType())
            Using writer As System.IO.TextWriter = New System.IO.StreamWriter(strCheminFichierPP)
                serializer.Serialize(writer, Me)
                writer.Close()
            End Using

            Return True
        Catch ex As System.Exception
            IntegrationEcrituresComptables.Erreur(ex, Nothing)
            Return False
        End Try
    End Function
End Class
