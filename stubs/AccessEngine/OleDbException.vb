' Stands in for System.Data.OleDb.OleDbException: the error the Access engine raises, carrying
' the message of the failing request.
Imports System.Data.Common

<Serializable>
Public NotInheritable Class OleDbException
    Inherits DbException

    Friend Sub New(ByVal strMessage As String, ByVal exInterne As Exception)
        MyBase.New(strMessage, exInterne)
        Me.Source = "Microsoft Access Database Engine"
        Me.HResult = &H80004005
    End Sub

    Public Overrides ReadOnly Property ErrorCode As Integer
        Get
            Return Me.HResult
        End Get
    End Property

End Class
