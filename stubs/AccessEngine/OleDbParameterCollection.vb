' Stands in for System.Data.OleDb.OleDbParameterCollection: the parameters of an OleDbCommand.
Imports System.Data.Common

Public NotInheritable Class OleDbParameterCollection
    Inherits DbParameterCollection

    Private ReadOnly _liste As New List(Of OleDbParameter)

    Friend Sub New()
    End Sub

    Public Overrides ReadOnly Property Count As Integer
        Get
            Return _liste.Count
        End Get
    End Property

    Public Overrides ReadOnly Property SyncRoot As Object
        Get
            Return _liste
        End Get
    End Property

    Default Public Shadows Property Item(ByVal index As Integer) As OleDbParameter
        Get
            Return _liste(index)
        End Get
        Set(ByVal value As OleDbParameter)
            _liste(index) = value
        End Set
    End Property

    Default Public Shadows Property Item(ByVal parameterName As String) As OleDbParameter
        Get
            Return _liste(IndexOfExistant(parameterName))
        End Get
        Set(ByVal value As OleDbParameter)
            _liste(IndexOfExistant(parameterName)) = value
        End Set
    End Property

    Private Function IndexOfExistant(ByVal parameterName As String) As Integer
        Dim i As Integer = IndexOf(parameterName)
        If i < 0 Then Throw New IndexOutOfRangeException("An OleDbParameter with ParameterName '" & parameterName & "' is not contained by this OleDbParameterCollection.")
        Return i
    End Function

    Public Overloads Function Add(ByVal value As OleDbParameter) As OleDbParameter
        _liste.Add(value)
        Return value
    End Function

    Public Overrides Function Add(ByVal value As Object) As Integer
        ' In this stub a null value goes into the list, and a parameter may sit in several
        ' collections at once. The real class throws ArgumentNullException for null and
        ' ArgumentException for a parameter already held by another collection.
        _liste.Add(CType(value, OleDbParameter))
        Return _liste.Count - 1
    End Function

    Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType) As OleDbParameter
        Return Add(New OleDbParameter(parameterName, oleDbType))
    End Function

    Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType, ByVal size As Integer) As OleDbParameter
        Return Add(New OleDbParameter(parameterName, oleDbType, size))
    End Function

    Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType, ByVal size As Integer, ByVal sourceColumn As String) As OleDbParameter
        Return Add(New OleDbParameter(parameterName, oleDbType, size, sourceColumn))
    End Function

    Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
        Return Add(New OleDbParameter(parameterName, value))
    End Function

    Public Overrides Sub AddRange(ByVal values As Array)
        For Each o As Object In values
            Add(o)
        Next
    End Sub

    Public Overrides Sub Clear()
        _liste.Clear()
    End Sub

    Public Overrides Function Contains(ByVal value As Object) As Boolean
        Return _liste.Contains(TryCast(value, OleDbParameter))
    End Function

    Public Overrides Function Contains(ByVal value As String) As Boolean
        Return IndexOf(value) >= 0
    End Function

    Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
        CType(_liste, ICollection).CopyTo(array, index)
    End Sub

    Public Overrides Function GetEnumerator() As IEnumerator
        Return _liste.GetEnumerator()
    End Function

    Public Overrides Function IndexOf(ByVal value As Object) As Integer
        Return _liste.IndexOf(TryCast(value, OleDbParameter))
    End Function

    Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
        For i As Integer = 0 To _liste.Count - 1
            If String.Equals(_liste(i).ParameterName, parameterName, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
        _liste.Insert(index, CType(value, OleDbParameter))
    End Sub

    Public Overrides Sub Remove(ByVal value As Object)
        ' In this stub a parameter that is not in the list is ignored without error, where the
        ' real class throws ArgumentException.
        _liste.Remove(CType(value, OleDbParameter))
    End Sub

    Public Overrides Sub RemoveAt(ByVal index As Integer)
        _liste.RemoveAt(index)
    End Sub

    Public Overrides Sub RemoveAt(ByVal parameterName As String)
        _liste.RemoveAt(IndexOfExistant(parameterName))
    End Sub

    Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
        Return _liste(index)
    End Function

    Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
        Return _liste(IndexOfExistant(parameterName))
    End Function

    Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
        _liste(index) = CType(value, OleDbParameter)
    End Sub

    Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
        _liste(IndexOfExistant(parameterName)) = CType(value, OleDbParameter)
    End Sub

End Class
