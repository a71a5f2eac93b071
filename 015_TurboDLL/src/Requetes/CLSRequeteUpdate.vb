Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Builds one UPDATE statement, the sibling of CLSRequeteInsert (013's CLSRequeteInsert.vb), with
''' the same forms of values: dicPaireClesValeurs holds the fields set as SQL literals,
''' dicConditions the fields of the WHERE clause (joined by AND). Adding the same field twice
''' throws ArgumentException, as Dictionary.Add does.
''' </summary>
Public Class CLSRequeteUpdate

    Public dicPaireClesValeurs As New Dictionary(Of String, String)
    Public dicConditions As New Dictionary(Of String, String)
    Public strNomTable As String = String.Empty

    Public Sub New()
    End Sub

    Public Sub New(ByVal strNomTablePP As String)
        strNomTable = strNomTablePP
    End Sub

    ''' <summary>The value goes into the statement as it is: the caller gives the whole literal.</summary>
    Public Sub addBrut(ByVal strNomChamp As String, ByVal strValeurChamp As String)
        dicPaireClesValeurs.Add(strNomChamp, strValeurChamp)
    End Sub

    ''' <summary>A mail address in lower case; an empty or invalid address leaves the field out.</summary>
    Public Sub addMail(ByVal strNomChamp As String, ByVal strValeurChamp As String)
        If Not General.IsEmpty(strValeurChamp, True) AndAlso Regex.IsMatch(strValeurChamp.Trim, "^[^@\s]+@[^@\s]+\.[^@\s]+$") Then
            dicPaireClesValeurs.Add(strNomChamp, "'" & strValeurChamp.Trim.ToLower.Replace("'", "''") & "'")
        End If
    End Sub

    ''' <summary>
    ''' A text between quotes, cut to intLimiteChamp characters (0: no limit), without its
    ''' apostrophes unless blnConserverApostrophes (then doubled). An empty value is ' ' (or
    ''' strValeurChampSiNull) while blnNeDoitPasEtreUneValeurNull, else NULL.
    ''' </summary>
    Public Sub add(ByVal strNomChamp As String, ByVal strValeurChamp As String, Optional ByVal intLimiteChamp As Integer = 0, Optional ByVal blnNeDoitPasEtreUneValeurNull As Boolean = True,
                   Optional ByVal strValeurChampSiNull As String = "", Optional ByVal blnConserverApostrophes As Boolean = False)
        If IsNothing(strValeurChamp) OrElse strValeurChamp.Trim() = "" Then
            If blnNeDoitPasEtreUneValeurNull Then
                dicPaireClesValeurs.Add(strNomChamp, If(strValeurChampSiNull = "", "' '", "'" & strValeurChampSiNull.Replace("'", "''") & "'"))
            Else
                dicPaireClesValeurs.Add(strNomChamp, "NULL")
            End If
            Return
        End If
        If intLimiteChamp <> 0 AndAlso strValeurChamp.Length > intLimiteChamp Then strValeurChamp = General.CutString(strValeurChamp, intLimiteChamp)
        If Not blnConserverApostrophes Then strValeurChamp = strValeurChamp.Replace("'", "")
        dicPaireClesValeurs.Add(strNomChamp, "'" & strValeurChamp.Replace("'", "''") & "'")
    End Sub

    Public Sub add(ByVal strNomChamp As String, ByVal intValeurChamp As Integer)
        dicPaireClesValeurs.Add(strNomChamp, intValeurChamp.ToString)
    End Sub

    Public Sub add(ByVal strNomChamp As String, ByVal dateValeurChamp As Date)
        dicPaireClesValeurs.Add(strNomChamp, LitteralDate(dateValeurChamp))
    End Sub

    ''' <summary>oui, vrai, true or -1 are True; the rest as TransformeCBool reads it.</summary>
    Public Sub addBoolean(ByVal strNomChamp As String, ByVal strValeurChamp As String)
        Dim strValeur As String = If(strValeurChamp, "").Trim.ToLower
        Dim blnValeur As Boolean = strValeur = "oui" OrElse strValeur = "vrai" OrElse strValeur = "true" OrElse strValeur = "-1" OrElse General.TransformeCBool(strValeurChamp)
        dicPaireClesValeurs.Add(strNomChamp, blnValeur.ToString)
    End Sub

    ''' <summary>An integer; a text that isn't one leaves the field out.</summary>
    Public Sub addInteger(ByVal strNomChamp As String, ByVal strValeurChampInteger As String)
        Dim intEntier As Integer
        If Integer.TryParse(strValeurChampInteger, intEntier) Then dicPaireClesValeurs.Add(strNomChamp, intEntier.ToString)
    End Sub

    ''' <summary>An amount written with a dot for decimals; 0 when it can't be read.</summary>
    Public Sub addMontant(ByVal strNomChamp As String, ByVal strMontant As String)
        dicPaireClesValeurs.Add(strNomChamp, General.TransformeCDec(strMontant, 0D).ToString(Globalization.CultureInfo.InvariantCulture))
    End Sub

    ''' <summary>A date of the form dd/MM/yyyy (with or without the time); a text that isn't one leaves the field out.</summary>
    Public Sub addDate(ByVal strNomChamp As String, ByVal strDate As String)
        Dim dtValeur As Date = General.TransformeCDateTime(strDate)
        If dtValeur <> Date.MinValue Then dicPaireClesValeurs.Add(strNomChamp, LitteralDate(dtValeur))
    End Sub

    ''' <summary>A condition field = 'text' of the WHERE clause.</summary>
    Public Sub addWhere(ByVal strNomChamp As String, ByVal strValeurChamp As String)
        dicConditions.Add(strNomChamp, "'" & If(strValeurChamp, "").Replace("'", "''") & "'")
    End Sub

    ''' <summary>A condition field = integer of the WHERE clause; a text that isn't one matches no row.</summary>
    Public Sub addWhereInteger(ByVal strNomChamp As String, ByVal strValeurChamp As String)
        Dim intEntier As Integer
        dicConditions.Add(strNomChamp, If(Integer.TryParse(strValeurChamp, intEntier), intEntier.ToString, "NULL"))
    End Sub

    ''' <summary>
    ''' UPDATE table SET a = x, b = y WHERE c = z AND ...; without a condition the statement
    ''' updates every row. blnSupprimerChampsNuls leaves out the fields set to NULL and
    ''' blnSupprimerChampsVides the empty ones ('' or ' '), as CLSRequeteInsert does.
    ''' </summary>
    Public Function ToRequeteString(Optional ByVal blnSupprimerChampsNuls As Boolean = False, Optional ByVal blnSupprimerChampsVides As Boolean = False) As String
        If blnSupprimerChampsNuls OrElse blnSupprimerChampsVides Then
            dicPaireClesValeurs = dicPaireClesValeurs.Where(Function(kvp) Not (blnSupprimerChampsNuls AndAlso kvp.Value = "NULL") AndAlso
                                                                           Not (blnSupprimerChampsVides AndAlso (kvp.Value.Trim = "" OrElse kvp.Value = "''" OrElse kvp.Value = "' '"))) _
                                                     .ToDictionary(Function(kvp) kvp.Key, Function(kvp) kvp.Value)
        End If
        Dim sb As New StringBuilder
        sb.Append("UPDATE ").Append(strNomTable).Append(" SET ")
        sb.Append(String.Join(", ", dicPaireClesValeurs.Select(Function(kvp) kvp.Key & " = " & kvp.Value)))
        If dicConditions.Count > 0 Then
            sb.Append(" WHERE ").Append(String.Join(" AND ", dicConditions.Select(Function(kvp) kvp.Key & " = " & kvp.Value)))
        End If
        Return sb.Append(";").ToString
    End Function

    Private Shared Function LitteralDate(ByVal dtValeur As Date) As String
        Return "#" & dtValeur.Month.ToString("00") & "/" & dtValeur.Day.ToString("00") & "/" & dtValeur.Year.ToString & "#"
    End Function

End Class
