' Builds one SQL INSERT statement from column/value pairs. Each add method turns its input into a
' SQL literal in dicPaireClesValeurs (quoted escaped text, bare numbers, #MM/dd/yyyy# dates or
' NULL) and usually keeps the unconverted input in dicPaireClesValeursBrutes, which only getValue
' reads. ToRequeteString optionally filters the literals, then joins them after the table name.
' Every add uses Dictionary.Add, so adding a column twice throws; call remove first to replace a
' value.
Imports ClassImpression
Imports System.Text

Public Class CLSRequeteInsert

    ''' <summary>
    ''' Column name to SQL-ready literal; the only source ToRequeteString reads, and it may be
    ''' swapped for a filtered copy.
    ''' </summary>
    Public dicPaireClesValeurs As Dictionary(Of String, String)
    ''' <summary>
    ''' Column name to unconverted input; the blank branches of add and addBoolean write nothing
    ''' here, so getValue returns Nothing for those columns.
    ''' </summary>
    Public dicPaireClesValeursBrutes As Dictionary(Of String, String)
    ''' <summary>
    ''' Written verbatim after INSERT INTO; the parameterless constructor leaves it empty, so set it
    ''' before ToRequeteString.
    ''' </summary>
    Public strNomTable As String = String.Empty

    Public Sub New()
        dicPaireClesValeurs = New Dictionary(Of String, String)
        dicPaireClesValeursBrutes = New Dictionary(Of String, String)
    End Sub
    Public Sub New(ByVal strNomTablePP As String)
        strNomTable = strNomTablePP
        dicPaireClesValeurs = New Dictionary(Of String, String)
        dicPaireClesValeursBrutes = New Dictionary(Of String, String)
    End Sub

    ''' <summary>
    ''' Drops the column from both dictionaries and ignores an absent key; needed before re-adding,
    ''' since Add rejects duplicates.
    ''' </summary>
    Public Sub remove(ByVal strKey As String)
        If dicPaireClesValeurs.ContainsKey(strKey) Then dicPaireClesValeurs.Remove(strKey)
        If dicPaireClesValeursBrutes.ContainsKey(strKey) Then dicPaireClesValeursBrutes.Remove(strKey)
    End Sub

    ''' <summary>
    ''' Stores the value untouched in both dictionaries, so the caller supplies a complete SQL
    ''' literal or expression.
    ''' </summary>
    Public Sub addBrut(ByVal strNomChamp As String, ByVal strValeurChamp As String)
        dicPaireClesValeurs.Add(strNomChamp, strValeurChamp)
        dicPaireClesValeursBrutes.Add(strNomChamp, strValeurChamp)
    End Sub

    Public Sub addMail(ByVal strNomChamp As String, ByVal strValeurChamp As String)
        ' An empty or invalid address adds nothing, leaving the column out of the INSERT;
        ' otherwise it is lowercased and its apostrophes doubled inside quotes.
        If Not General.IsEmpty(strValeurChamp, True) AndAlso General.isMailValide(strValeurChamp) Then
            dicPaireClesValeurs.Add(strNomChamp, "'" & strValeurChamp.ToLower.Replace("'", "''") & "'")
            dicPaireClesValeursBrutes.Add(strNomChamp, strValeurChamp.ToLower)
        End If
    End Sub

    ''' <summary>
    ''' A blank or Nothing value becomes ' ' (one quoted space) or the quoted fallback when
    ''' blnNeDoitPasEtreUneValeurNull is True, and NULL when False, writing no raw entry. Other
    ''' values are cut to intLimiteChamp when one is given, apostrophes are stripped unless
    ''' blnConserverApostrophes, and any left are doubled: l'eau gives 'leau' by default and
    ''' 'l''eau' with the flag.
    ''' </summary>
    Public Sub add(ByVal strNomChamp As String, ByVal strValeurChamp As String, Optional ByVal intLimiteChamp As Integer = 0, Optional ByVal blnNeDoitPasEtreUneValeurNull As Boolean = True, _
                   Optional ByVal strValeurChampSiNull As String = "", Optional ByVal blnConserverApostrophes As Boolean = False)

        If IsNothing(strValeurChamp) OrElse strValeurChamp.Trim() = "" Then
            If blnNeDoitPasEtreUneValeurNull Then
                If strValeurChampSiNull = "" Then
                    dicPaireClesValeurs.Add(strNomChamp, "' '")
                Else
                    dicPaireClesValeurs.Add(strNomChamp, "'" & strValeurChampSiNull.Replace("'", "''") & "'")
                End If
                Return
            End If
        End If

        If IsNothing(strValeurChamp) OrElse strValeurChamp.Trim() = "" Then
            If Not blnNeDoitPasEtreUneValeurNull Then
                dicPaireClesValeurs.Add(strNomChamp, "NULL")
                Return
            End If
        End If

        'Pas besoin de vérifier si la chaîne est nulle ou vide puisqu'elle doit être remplacé
        If intLimiteChamp <> 0 AndAlso strValeurChamp.Length > intLimiteChamp Then
            ' The limit counts characters before apostrophes are stripped or doubled, so the
            ' emitted literal's length can differ from it.
            strValeurChamp = TurboDLL.General.CutString(strValeurChamp, intLimiteChamp)
        End If

        If Not blnConserverApostrophes AndAlso Not General.IsEmpty(strValeurChamp, True) Then
            strValeurChamp = strValeurChamp.Replace("'", "")
        End If
        dicPaireClesValeurs.Add(strNomChamp, "'" & strValeurChamp.Replace("'", "''") & "'")
        dicPaireClesValeursBrutes.Add(strNomChamp, strValeurChamp)
    End Sub

    Public Sub addBoolean(ByVal strNomChamp As String, ByVal strValeurChamp As String)
        Dim bo_Bool As Boolean = False
        ' Case-insensitive oui, vrai or true, or exactly -1, gives True; anything else goes to
        ' TransformeCBool. The unquoted literal is True or False, and no raw value is kept.
        If strValeurChamp.ToLower = "oui" OrElse strValeurChamp.ToLower = "vrai" OrElse strValeurChamp.ToLower = "true" OrElse strValeurChamp = "-1" Then
            bo_Bool = True
        Else
            bo_Bool = TurboDLL.General.TransformeCBool(strValeurChamp)
        End If
        dicPaireClesValeurs.Add(strNomChamp, bo_Bool.ToString)
    End Sub

    ''' <summary>
    ''' Retourne la valeur associé à une clé
    ''' </summary>
    Public Function getValue(ByVal strKey As String) As String
        Dim strValeur As String = Nothing
        If Not IsNothing(dicPaireClesValeursBrutes) Then
            If dicPaireClesValeursBrutes.ContainsKey(strKey) Then
                Return dicPaireClesValeursBrutes(strKey)
            End If
        End If
        Return strValeur
    End Function
    Public Sub addInteger(ByVal strNomChamp As String, ByVal strValeurChampInteger As String)
        Dim int_Entier As Integer = -1
        ' TryParse accepts surrounding spaces, so " 42 " emits 42 while the raw entry keeps " 42
        ' "; non-numeric text adds no column.
        If Integer.TryParse(strValeurChampInteger, int_Entier) Then
            dicPaireClesValeurs.Add(strNomChamp, int_Entier)
            dicPaireClesValeursBrutes.Add(strNomChamp, strValeurChampInteger)
        End If
    End Sub

    Public Sub addInteger(ByVal strNomChamp As String, ByVal strValeurChampInteger As String, ByVal strValeurParDefaut As String)
        ' The default replaces only an empty value; if the result still isn't an integer, the
        ' column is skipped.
        If General.IsEmpty(strValeurChampInteger, True) AndAlso Not General.IsEmpty(strValeurParDefaut, True) Then
            strValeurChampInteger = strValeurParDefaut
        End If

        Dim int_Entier As Integer = -1
        If Integer.TryParse(strValeurChampInteger, int_Entier) Then
            dicPaireClesValeurs.Add(strNomChamp, int_Entier)
            dicPaireClesValeursBrutes.Add(strNomChamp, strValeurChampInteger)
        End If
    End Sub

    Public Sub add(ByVal strNomChamp As String, ByVal dblValeurChamp As Double)
        If IsNothing(dblValeurChamp) Then dblValeurChamp = 0
        ' The Double is formatted with the current culture and quoted, so 1.5 becomes '1,5' under
        ' a comma-decimal culture.
        dicPaireClesValeurs.Add(strNomChamp, "'" & dblValeurChamp.ToString & "'")
        dicPaireClesValeursBrutes.Add(strNomChamp, dblValeurChamp.ToString)
    End Sub

    Public Sub addMontant(ByVal strNomChamp As String, ByVal strMontant As String)
        Dim dec_Montant As Decimal = 0

        ' Comma and dot both become the current culture's decimal separator first; under a French
        ' culture 12.50 turns into 12,50, which parses to 12.50.
        strMontant = strMontant.Replace(",", Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator).Replace(".", Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)

        If Not Decimal.TryParse(strMontant, dec_Montant) Then
            'On test en remplaçant les '.' par ','
            If strMontant.Contains(".") Then strMontant = strMontant.Replace(".", ",")
            ' Last resorts are CDec, then zero: an unparsable amount is logged and inserted as 0
            ' instead of being omitted.
            If Not Decimal.TryParse(strMontant, dec_Montant) Then
                dec_Montant = 0
                Try
                    dec_Montant = CDec(strMontant)
                Catch ex As Exception
                    General.wLog("Erreur lors de l'analyse du montant '" & strMontant & "' : le montant a donc été mis à 0")
                    dec_Montant = 0
                End Try
            End If
        End If

        ' The literal is unquoted and always dot-decimal, so 12.50 emits 12.50, while the raw
        ' entry keeps the normalized text 12,50.
        dicPaireClesValeurs.Add(strNomChamp, dec_Montant.ToString.Replace(",", "."))
        dicPaireClesValeursBrutes.Add(strNomChamp, strMontant)
    End Sub

    Public Sub addDate(ByVal strNomChamp As String, ByVal strDate As String)
        Dim dateSimplifiee As Date = Nothing

        ' Blank or unparsable input adds nothing; the value is tried as a day-first date with time
        ' on its first 19 characters, then as a day-first date alone on its first 10, both with
        ' the invariant culture.
        If Not IsNothing(strDate) AndAlso strDate.Trim() <> String.Empty Then
            Dim strFormatDate1 As String = "dd/MM/yyyy HH:mm:ss" 'Avec les heures
            Dim strFormatDate2 As String = "dd/MM/yyyy" 'Sans les heures
            ' Parses using the Culture and DateTimeStyles we specified.
            Date.TryParseExact(TurboDLL.General.CutString(strDate, strFormatDate1.Length), strFormatDate1, System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.None, dateSimplifiee)
            ' A failed TryParseExact leaves the default Date, so comparing with Nothing detects
            ' failure and triggers the second format.
            If Date.Compare(dateSimplifiee, Nothing) = 0 Then Date.TryParseExact(TurboDLL.General.CutString(strDate, strFormatDate2.Length), strFormatDate2, System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.None, dateSimplifiee)
            If Date.Compare(dateSimplifiee, Nothing) <> 0 Then
                ' Month-first between # signs, time dropped: day 05 of month 03 gives
                ' #03/05/yyyy#.
                Dim strDateSimplifiee As String = "#" & dateSimplifiee.Month.ToString.PadLeft(2, "0"c) & "/" & dateSimplifiee.Day.ToString.PadLeft(2, "0"c) & "/" & dateSimplifiee.Year.ToString & "#"
                dicPaireClesValeurs.Add(strNomChamp, strDateSimplifiee)
                dicPaireClesValeursBrutes.Add(strNomChamp, strDate)
            End If
        End If
    End Sub

    Public Sub add(ByVal strNomChamp As String, ByVal intValeurChamp As Integer)
        dicPaireClesValeurs.Add(strNomChamp, intValeurChamp.ToString)
        dicPaireClesValeursBrutes.Add(strNomChamp, intValeurChamp.ToString)
    End Sub

    Public Sub add(ByVal strNomChamp As String, ByVal dateValeurChamp As Date)
        Dim strDateSimplifiee As String
        ' Same month-first literal as addDate, but here the raw dictionary also receives the
        ' literal rather than the input.
        strDateSimplifiee = "#" & dateValeurChamp.Month.ToString.PadLeft(2, "0"c) & "/" & dateValeurChamp.Day.ToString.PadLeft(2, "0"c) & "/" & dateValeurChamp.Year.ToString & "#"
        dicPaireClesValeurs.Add(strNomChamp, strDateSimplifiee)
        dicPaireClesValeursBrutes.Add(strNomChamp, strDateSimplifiee)
    End Sub

    Public Function ToRequeteString(Optional ByVal blnSupprimerChampsNuls As Boolean = False, Optional ByVal blnSupprimerChampsVides As Boolean = False) As String
        ' Filtering assigns the rebuilt dictionary back, so dropped columns stay gone for later
        ' calls: NULL entries go with blnSupprimerChampsNuls, empty or '' entries with
        ' blnSupprimerChampsVides.
        If (blnSupprimerChampsNuls OrElse blnSupprimerChampsVides) Then 'Suppression des champs NULL
            Dim dicPaireClesValeursTmp As New Dictionary(Of String, String)
            For Each kvp As KeyValuePair(Of String, String) In dicPaireClesValeurs
                Dim bln_Conserver As Boolean = True
                If blnSupprimerChampsNuls AndAlso kvp.Value = "NULL" Then bln_Conserver = False
                If blnSupprimerChampsVides AndAlso (General.IsEmpty(kvp.Value, True) OrElse kvp.Value = "''") Then bln_Conserver = False

                If bln_Conserver Then dicPaireClesValeursTmp.Add(kvp.Key, kvp.Value)
            Next

            'Affectation des clés valeurs temporaire à celui définitif
            dicPaireClesValeurs = dicPaireClesValeursTmp
        End If

        Dim sb As New System.Text.StringBuilder
        sb.Append("INSERT INTO ").Append(strNomTable).Append(" (")
        For Each kvp As KeyValuePair(Of String, String) In dicPaireClesValeurs
            sb.Append(kvp.Key).Append(",")
        Next
        ' Trims the trailing comma left by the loop before closing the column list.
        sb = sb.Remove(sb.Length - 1, 1).Append(" ) VALUES ( ")

        ' Both loops enumerate the same unchanged dictionary, so values line up with columns:
        ' table T with A='x' and B=3 gives INSERT INTO T (A,B ) VALUES ( 'x',3 );
        For Each kvp As KeyValuePair(Of String, String) In dicPaireClesValeurs
            sb.Append(kvp.Value).Append(",")
        Next
        sb = sb.Remove(sb.Length - 1, 1).Append(" );")

        Return sb.ToString
    End Function
End Class
