' Stands in for System.Data.OleDb.OleDbTransaction: a transaction of an Access connection, kept by
' a SQLite transaction on the same file.
Imports System.Data.Common

Public NotInheritable Class OleDbTransaction
    Inherits DbTransaction

    Private ReadOnly _connexion As OleDbConnection
    Private _interne As SqliteTransaction
    Private ReadOnly _niveau As IsolationLevel

    Friend Sub New(ByVal connexion As OleDbConnection, ByVal interne As SqliteTransaction, ByVal niveau As IsolationLevel)
        _connexion = connexion
        _interne = interne
        _niveau = niveau
    End Sub

    Friend ReadOnly Property Interne As SqliteTransaction
        Get
            Return _interne
        End Get
    End Property

    Public Shadows ReadOnly Property Connection As OleDbConnection
        Get
            Return If(_interne Is Nothing, Nothing, _connexion)
        End Get
    End Property

    Protected Overrides ReadOnly Property DbConnection As DbConnection
        Get
            Return Me.Connection
        End Get
    End Property

    Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
        Get
            Return _niveau
        End Get
    End Property

    Public Overrides Sub Commit()
        If _interne Is Nothing Then Throw New InvalidOperationException("This OleDbTransaction has completed; it is no longer usable.")
        Try
            _interne.Commit()
        Catch ex As SqliteException
            Throw New OleDbException(ex.Message, ex)
        Finally
            Terminer()
        End Try
    End Sub

    Public Overrides Sub Rollback()
        If _interne Is Nothing Then Throw New InvalidOperationException("This OleDbTransaction has completed; it is no longer usable.")
        Try
            ' If the rollback fails, the SqliteException reaches the caller as it is, not wrapped
            ' in an OleDbException as Commit does here and as the real class raises.
            _interne.Rollback()
        Finally
            Terminer()
        End Try
    End Sub

    Private Sub Terminer()
        _interne.Dispose()
        _interne = Nothing
        _connexion.TransactionTerminee(Me)
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' A transaction left pending is rolled back, as OleDb does.
        If disposing AndAlso _interne IsNot Nothing Then
            Try
                Rollback()
            Catch
            End Try
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
