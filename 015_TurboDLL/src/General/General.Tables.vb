Imports System.Collections.Specialized

Partial Public Module General

    ''' <summary>
    ''' The values of a column of a table, keyed on another column: for each row of strTable (on the
    ''' base bdd), strValeur (a column or an expression) as the key and strCle as the value, several
    ''' values under one key when rows share it. With blnSansAccent the keys lose their accents
    ''' (ReplaceAccent), to be looked for by a text without them.
    ''' </summary>
    Public Function getListeFromTable(ByVal strCle As String, ByVal strValeur As String, ByVal strTable As String, ByVal bdd As BaseDeDonnees.ListeBDD, Optional ByVal blnSansAccent As Boolean = False) As NameValueCollection
        Dim liste As New NameValueCollection()
        Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT " & strCle & ", " & strValeur & " FROM " & strTable, bdd, False, Nothing, -1, Nothing, Nothing)
        If dt Is Nothing Then Return liste
        For Each dr As DataRow In dt.Rows
            Dim strClef As String = TransformeCStr(dr(1), False, True)
            If blnSansAccent Then strClef = ReplaceAccent(strClef)
            liste.Add(strClef, TransformeCStr(dr(0), False, True))
        Next
        Return liste
    End Function

    ''' <summary>
    ''' A row as a Hashtable: each column's name (as the request named it) with its value; a null
    ''' value becomes Nothing, unless blnGarderDBNull.
    ''' </summary>
    Public Function toHashTable(ByVal dr As DataRow, Optional ByVal blnGarderDBNull As Boolean = False) As Hashtable
        If dr Is Nothing Then Return Nothing
        Dim ht As New Hashtable()
        For Each col As DataColumn In dr.Table.Columns
            Dim objValeur As Object = dr(col)
            ht(col.ColumnName) = If(IsDBNull(objValeur) AndAlso Not blnGarderDBNull, Nothing, objValeur)
        Next
        Return ht
    End Function

    ''' <summary>The rows of a table as Hashtables (toHashTable), in their order.</summary>
    Public Function toHashTable(ByVal dt As DataTable, Optional ByVal blnGarderDBNull As Boolean = False) As List(Of Hashtable)
        If dt Is Nothing Then Return Nothing
        Dim lst As New List(Of Hashtable)
        For Each dr As DataRow In dt.Rows
            lst.Add(toHashTable(dr, blnGarderDBNull))
        Next
        Return lst
    End Function

    ''' <summary>
    ''' A chain of settings kept as one text ("CLE1=valeur1;CLE2=valeur2", as Chaine keeps it) as a
    ''' Hashtable of its keys with their values; an empty text gives an empty Hashtable.
    ''' </summary>
    Public Function stringToHashTable(ByVal strChaine As String) As Hashtable
        Dim ht As New Hashtable()
        For Each kv As KeyValuePair(Of String, String) In Chaine.LireChaine(strChaine)
            ht(kv.Key) = kv.Value
        Next
        Return ht
    End Function

End Module
