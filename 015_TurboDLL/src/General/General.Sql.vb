Partial Public Module General

    ''' <summary>
    ''' A value put between quotes in a request: its apostrophes are doubled ("l'eau" gives
    ''' "l''eau"), Nothing gives "". With blnFiltre (a DataTable.Select or RowFilter expression),
    ''' the wildcard characters * and % and the brackets are also put between brackets, so that
    ''' they stand for themselves.
    ''' </summary>
    Public Function CleanSqlArgument(ByVal strValeur As String, Optional ByVal blnFiltre As Boolean = False) As String
        If strValeur Is Nothing Then Return ""
        If blnFiltre Then
            Dim sb As New Text.StringBuilder
            For Each c As Char In strValeur
                Select Case c
                    Case "*"c, "%"c, "["c, "]"c : sb.Append("[").Append(c).Append("]")
                    Case Else : sb.Append(c)
                End Select
            Next
            strValeur = sb.ToString
        End If
        Return strValeur.Replace("'", "''")
    End Function

End Module
