' Stands in for Access SQL's First() aggregate: the value of the first row of each group.
<SqliteFunction(Name:="ACCESS_FIRST", Arguments:=1, FuncType:=FunctionType.Aggregate)>
Friend Class AccessPremier
    Inherits SqliteFunction

    Public Overrides Sub [Step](ByVal args() As Object, ByVal stepNumber As Integer, ByRef contextData As Object)
        If stepNumber = 1 Then contextData = New Object() {args(0)}
    End Sub

    Public Overrides Function Final(ByVal contextData As Object) As Object
        If contextData Is Nothing Then Return DBNull.Value
        Return CType(contextData, Object())(0)
    End Function

End Class
