' Stands in for System.Data.OleDb.OleDbDataAdapter: fills DataSets and DataTables from Access
' requests run through OleDbCommand (and writes rows back through its commands).
Imports System.Data.Common

Public NotInheritable Class OleDbDataAdapter
    Inherits DbDataAdapter
    Implements ICloneable

    Private _select As OleDbCommand
    Private _insert As OleDbCommand
    Private _update As OleDbCommand
    Private _delete As OleDbCommand

    Public Sub New()
    End Sub

    Public Sub New(ByVal selectCommand As OleDbCommand)
        Me.SelectCommand = selectCommand
    End Sub

    Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
        Me.SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
    End Sub

    Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
        Me.SelectCommand = New OleDbCommand(selectCommandText, New OleDbConnection(selectConnectionString))
    End Sub

    Public Shadows Property SelectCommand As OleDbCommand
        Get
            Return _select
        End Get
        Set(ByVal value As OleDbCommand)
            _select = value
            MyBase.SelectCommand = value
        End Set
    End Property

    Public Shadows Property InsertCommand As OleDbCommand
        Get
            Return _insert
        End Get
        Set(ByVal value As OleDbCommand)
            _insert = value
            MyBase.InsertCommand = value
        End Set
    End Property

    Public Shadows Property UpdateCommand As OleDbCommand
        Get
            Return _update
        End Get
        Set(ByVal value As OleDbCommand)
            _update = value
            MyBase.UpdateCommand = value
        End Set
    End Property

    Public Shadows Property DeleteCommand As OleDbCommand
        Get
            Return _delete
        End Get
        Set(ByVal value As OleDbCommand)
            _delete = value
            MyBase.DeleteCommand = value
        End Set
    End Property

    Public Function Clone() As Object Implements ICloneable.Clone
        ' Only the four commands are copied, so table mappings and other adapter settings start at
        ' their defaults; Clone in System.Data.OleDb copies them too.
        Dim a As New OleDbDataAdapter()
        If _select IsNot Nothing Then a.SelectCommand = CType(_select.Clone(), OleDbCommand)
        If _insert IsNot Nothing Then a.InsertCommand = CType(_insert.Clone(), OleDbCommand)
        If _update IsNot Nothing Then a.UpdateCommand = CType(_update.Clone(), OleDbCommand)
        If _delete IsNot Nothing Then a.DeleteCommand = CType(_delete.Clone(), OleDbCommand)
        Return a
    End Function

End Class
