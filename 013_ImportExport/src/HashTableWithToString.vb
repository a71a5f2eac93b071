''' <summary>
''' Keeps string values by key in the public Hashtable h and also keeps the keys in first-added
''' order. toStringKeys and ToString therefore give matching semicolon-separated header and value
''' lines.
''' </summary>
Public Class HashTableWithToString

    Public h As New Hashtable
    Private listeChampsTriee As New List(Of String)

    Public Sub Clear()
        Dim o As Object
        ' Keys are copied first, because assigning through the indexer while enumerating h.Keys
        ' invalidates the enumerator. Keys remain and values become "".
        For Each o In New ArrayList(h.Keys)
            Dim strKey As String = CStr(o)
            h.Item(strKey) = String.Empty
        Next
    End Sub
    
    Public Function toStringKeys() As String
        Dim sb As New Text.StringBuilder

        With sb
            Dim strKey As String
            For Each strKey In listeChampsTriee
                .Append(strKey).Append(";")
            Next
        End With
        sb = sb.Remove(sb.Length - 1, 1)

        Return sb.ToString
    End Function
    'Permet de réenregistrer un même élement s'il est spécifié plusieurs fois
    Public Sub add(ByVal strKey As String, ByVal strValue As String)
        If h.ContainsKey(strKey) = True Then
            h.Item(strKey) = strValue
        Else
            h.Add(strKey, strValue)
            listeChampsTriee.Add(strKey)

        End If
    End Sub


    Public Function ToString() As String

        Dim sb As New Text.StringBuilder
        Dim strKey As String
        For Each strKey In listeChampsTriee
            Try
                ' An empty or blank value leaves an empty slot so the columns stay aligned: the
                ' values "x " and "" give "x;" once the last semicolon is removed.
                If General.IsEmpty(h.Item(strKey), True) = False Then
                    sb.Append(h.Item(strKey).trim).Append(";")
                Else
                    sb.Append(";")
                End If

            Catch ex As Exception

            End Try

        Next

        sb = sb.Remove(sb.Length - 1, 1)

        Return sb.ToString
    End Function


End Class
