''' <summary>
''' Holds a recipient's RaisonSociale, Code and Id as plain string properties backed by private
''' fields. Values are stored and returned unchanged, without validation, and each is Nothing until
''' set.
''' </summary>
Public Class Destinataire

   
    Private _RaisonSociale As String
    Private _Code As String
    Private _Id As String

    
    Public Property RaisonSociale() As String
        Get
            Return _RaisonSociale
        End Get
        Set(ByVal value As String)
            _RaisonSociale = value
        End Set
    End Property

    Public Property Code() As String
        Get
            Return _Code
        End Get
        Set(ByVal value As String)
            _Code = value
        End Set
    End Property

    Public Property Id() As String
        Get
            Return _Id
        End Get
        Set(ByVal value As String)
            _Id = value
        End Set
    End Property


End Class
