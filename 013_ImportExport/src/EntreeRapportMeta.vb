''' <summary>
''' Holds one line's result: index, correctness flag, field-to-result table and messages. ToString
''' gives the index, " : ", then "field : value" pairs joined by commas, then each message prefixed
''' by a comma, e.g. "3 : Nom : ok,Ville : vide,manquant". Pair order follows the Hashtable.
''' </summary>
<Serializable()> _
Public Class EntreeRapportMeta

    Public intIndexLigne As Integer
    Public isCorrect As Boolean
    Public listeChampsValeurResultat As Hashtable = New Hashtable
    Public listeMessages As New List(Of String)

    Public Overrides Function ToString() As String
        Dim strRetourMessage As String = String.Empty
        For Each strMessage In listeMessages
            strRetourMessage &= "," & strMessage
        Next
        Dim strRetourResultatChamp As String = String.Empty
        For Each strChamp As String In listeChampsValeurResultat.Keys
            strRetourResultatChamp &= strChamp & " : " & listeChampsValeurResultat.Item(strChamp) & ","
        Next
        If strRetourResultatChamp.Length > 0 Then strRetourResultatChamp = strRetourResultatChamp.Substring(0, strRetourResultatChamp.Length - 1)
        Return IntIndexLigne & " : " & strRetourResultatChamp & strRetourMessage
    End Function

End Class
