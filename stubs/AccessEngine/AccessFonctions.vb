' Stands in for the functions and operators of Access SQL that SQLite lacks or reads otherwise:
' the translated SQL calls ACCESS('NAME', args...) and this class does the work (date arithmetic,
' Format, Val, CStr/CLng..., Left/Mid/InStr..., the + and & that join text (& writes a number as
' Access does, in the regional settings: 5640,5 and 5640), the arithmetic on dates
' (a date counts as its number of days, as in Access), the \ and ^ operators).
' Dates come and go as the files keep them ('yyyy-MM-dd HH:mm:ss'), Yes/No as -1/0.
Imports System.Text

<SqliteFunction(Name:="ACCESS", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Friend Class AccessFonctions
    Inherits SqliteFunction

    Private Shared ReadOnly Invariant As CultureInfo = CultureInfo.InvariantCulture

    Public Overrides Function Invoke(ByVal args() As Object) As Object
        Dim strNom As String = CStr(args(0)).ToUpperInvariant()
        Dim a() As Object = New Object(args.Length - 2) {}
        Array.Copy(args, 1, a, 0, a.Length)
        Return Executer(strNom, a)
    End Function

    Friend Shared Function Executer(ByVal strNom As String, ByVal a() As Object) As Object
        Select Case strNom
            Case "+" : Return Additionner(a(0), a(1))
            Case "-" : Return Soustraire(a(0), a(1))
            Case "*"
                If EstNul(a(0)) OrElse EstNul(a(1)) Then Return DBNull.Value
                If TypeOf a(0) Is Long AndAlso TypeOf a(1) Is Long Then
                    Dim dblProduit As Double = CDbl(CLng(a(0))) * CLng(a(1))
                    If Math.Abs(dblProduit) < Long.MaxValue Then Return CLng(a(0)) * CLng(a(1))
                End If
                Return EnDouble(a(0)) * EnDouble(a(1))
            Case "/"
                If EstNul(a(0)) OrElse EstNul(a(1)) Then Return DBNull.Value
                If EnDouble(a(1)) = 0 Then Throw New DivideByZeroException("Division par zéro")
                Return EnDouble(a(0)) / EnDouble(a(1))
            Case "\"
                If EstNul(a(0)) OrElse EstNul(a(1)) Then Return DBNull.Value
                Return CLng(Math.Round(EnDouble(a(0)), MidpointRounding.ToEven)) \ CLng(Math.Round(EnDouble(a(1)), MidpointRounding.ToEven))
            Case "^"
                If EstNul(a(0)) OrElse EstNul(a(1)) Then Return DBNull.Value
                Return Math.Pow(EnDouble(a(0)), EnDouble(a(1)))
            Case "CONCAT", "&"
                Dim sb As New StringBuilder()
                For Each o As Object In a
                    If Not EstNul(o) Then sb.Append(If(strNom = "&" AndAlso TypeOf o Is Double, CDbl(o).ToString(CultureInfo.CurrentCulture), EnTexte(o)))
                Next
                Return sb.ToString()
            Case "NOW" : Return AccessMoteur.FormaterDate(DateTime.Now)
            Case "DATE" : Return AccessMoteur.FormaterDate(DateTime.Today)
            Case "TIME" : Return AccessMoteur.FormaterDate(New DateTime(1899, 12, 30).Add(DateTime.Now.TimeOfDay))
            Case "NZ"
                If Not EstNul(a(0)) Then Return a(0)
                Return If(a.Length > 1, a(1), "")
            Case "SWITCH"
                For i As Integer = 0 To a.Length - 2 Step 2
                    If EstVrai(a(i)) Then Return a(i + 1)
                Next
                Return DBNull.Value
            Case "CHOOSE"
                If EstNul(a(0)) Then Return DBNull.Value
                Dim intIndex As Integer = CInt(Math.Floor(EnDouble(a(0))))
                If intIndex < 1 OrElse intIndex >= a.Length Then Return DBNull.Value
                Return a(intIndex)
        End Select

        ' The other functions give Null for a Null first argument, as Access does.
        If a.Length > 0 AndAlso EstNul(a(0)) AndAlso strNom <> "DATEADD" AndAlso strNom <> "DATEDIFF" AndAlso strNom <> "DATEPART" AndAlso strNom <> "INSTR" AndAlso strNom <> "ISNUMERIC" AndAlso strNom <> "ISDATE" Then
            Return DBNull.Value
        End If

        Select Case strNom
            Case "DATEADD"
                If EstNul(a(1)) OrElse EstNul(a(2)) Then Return DBNull.Value
                Return AccessMoteur.FormaterDate(AjouterIntervalle(CStr(a(0)), EnDouble(a(1)), EnDate(a(2))))
            Case "DATEDIFF"
                If EstNul(a(1)) OrElse EstNul(a(2)) Then Return DBNull.Value
                Return EcartDates(CStr(a(0)), EnDate(a(1)), EnDate(a(2)))
            Case "DATEPART"
                If EstNul(a(1)) Then Return DBNull.Value
                Return PartieDate(CStr(a(0)), EnDate(a(1)))
            Case "YEAR" : Return CLng(EnDate(a(0)).Year)
            Case "MONTH" : Return CLng(EnDate(a(0)).Month)
            Case "DAY" : Return CLng(EnDate(a(0)).Day)
            Case "HOUR" : Return CLng(EnDate(a(0)).Hour)
            Case "MINUTE" : Return CLng(EnDate(a(0)).Minute)
            Case "SECOND" : Return CLng(EnDate(a(0)).Second)
            ' A firstdayofweek argument is ignored here, so Sunday is always 1, while Access's
            ' Weekday(d, 2) gives 1 for a Monday.
            Case "WEEKDAY" : Return CLng(EnDate(a(0)).DayOfWeek) + 1
            Case "DATESERIAL"
                ' Access reads a year from 0 to 99 as a two-digit year; here it is taken as
                ' written, so DateSerial(99, 1, 1) falls in year 99 and a year of 0 fails in
                ' DateTime.
                Return AccessMoteur.FormaterDate(New DateTime(CInt(EnDouble(a(0))), 1, 1).AddMonths(CInt(EnDouble(a(1))) - 1).AddDays(EnDouble(a(2)) - 1))
            Case "TIMESERIAL"
                Return AccessMoteur.FormaterDate(New DateTime(1899, 12, 30).AddHours(EnDouble(a(0))).AddMinutes(EnDouble(a(1))).AddSeconds(EnDouble(a(2))))
            Case "DATEVALUE" : Return AccessMoteur.FormaterDate(EnDate(a(0)).Date)
            Case "TIMEVALUE" : Return AccessMoteur.FormaterDate(New DateTime(1899, 12, 30).Add(EnDate(a(0)).TimeOfDay))
            Case "CDATE" : Return AccessMoteur.FormaterDate(EnDate(a(0)))
            Case "FORMAT" : Return Formater(a(0), If(a.Length > 1 AndAlso Not EstNul(a(1)), CStr(a(1)), ""))
            Case "VAL" : Return ValeurNumerique(EnTexte(a(0)))
            Case "STR"
                Dim dblValeur As Double = EnDouble(a(0))
                Return If(dblValeur >= 0, " ", "") & dblValeur.ToString("R", Invariant)
            Case "CSTR"
                If TypeOf a(0) Is String AndAlso AccessMoteur.EstDateStockee(CStr(a(0))) Then Return CStr(EnDate(a(0)))
                If TypeOf a(0) Is Double Then Return CDbl(a(0)).ToString(CultureInfo.CurrentCulture)
                Return EnTexte(a(0))
            ' No range check is made here: Access raises an overflow when CInt leaves
            ' -32768..32767 or CByte leaves 0..255, but here CByte(300) gives 300.
            Case "CINT", "CLNG", "CBYTE" : Return CLng(Math.Round(EnDouble(a(0)), MidpointRounding.ToEven))
            Case "CDBL", "CSNG" : Return EnDouble(a(0))
            Case "NOMBRE"
                ' A text stored in a number column: Access reads it by the regional settings.
                Dim dblNombre As Double
                Dim strNombre As String = EnTexte(a(0)).Trim()
                If Double.TryParse(strNombre, NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.CurrentCulture, dblNombre) OrElse Double.TryParse(strNombre, NumberStyles.Float, Invariant, dblNombre) Then Return dblNombre
                Return a(0)
            Case "CCUR", "CDEC" : Return Math.Round(EnDouble(a(0)), 4, MidpointRounding.ToEven)
            Case "CBOOL" : Return If(EstVrai(a(0)), -1L, 0L)
            Case "LEFT"
                Dim s As String = EnTexte(a(0))
                ' A negative length gives an empty text here, where Access's Left raises an
                ' invalid-procedure-call error.
                Return s.Substring(0, Math.Min(s.Length, Math.Max(0, CInt(EnDouble(a(1))))))
            Case "RIGHT"
                Dim s As String = EnTexte(a(0))
                Dim n As Integer = Math.Min(s.Length, Math.Max(0, CInt(EnDouble(a(1)))))
                Return s.Substring(s.Length - n)
            Case "MID"
                Dim s As String = EnTexte(a(0))
                ' A start of 0 or less is taken as 1 here, where Access's Mid raises an
                ' invalid-procedure-call error.
                Dim intDebut As Integer = Math.Max(1, CInt(EnDouble(a(1)))) - 1
                If intDebut >= s.Length Then Return ""
                If a.Length > 2 AndAlso Not EstNul(a(2)) Then Return s.Substring(intDebut, Math.Min(s.Length - intDebut, Math.Max(0, CInt(EnDouble(a(2))))))
                Return s.Substring(intDebut)
            Case "LEN" : Return CLng(EnTexte(a(0)).Length)
            Case "UCASE" : Return EnTexte(a(0)).ToUpper()
            Case "LCASE" : Return EnTexte(a(0)).ToLower()
            Case "TRIM" : Return EnTexte(a(0)).Trim(" "c)
            Case "LTRIM" : Return EnTexte(a(0)).TrimStart(" "c)
            Case "RTRIM" : Return EnTexte(a(0)).TrimEnd(" "c)
            Case "INSTR"
                ' InStr([start,] text, searched [, compare]): 1-based, 0 when absent, without regard to case.
                Dim intDebut As Integer = 1
                Dim intPremier As Integer = 0
                ' The compare argument is ignored, so the search never takes case into account,
                ' while Access with binary compare (0) is case-sensitive.
                If a.Length >= 3 AndAlso Not (TypeOf a(0) Is String) Then
                    If EstNul(a(0)) Then Return DBNull.Value
                    intDebut = CInt(EnDouble(a(0)))
                    intPremier = 1
                End If
                If EstNul(a(intPremier)) OrElse EstNul(a(intPremier + 1)) Then Return DBNull.Value
                Dim strTexte As String = EnTexte(a(intPremier))
                If intDebut > strTexte.Length + 1 Then Return 0L
                Return CLng(strTexte.IndexOf(EnTexte(a(intPremier + 1)), intDebut - 1, StringComparison.CurrentCultureIgnoreCase) + 1)
            Case "INSTRREV"
                Dim strTexte As String = EnTexte(a(0))
                Return CLng(strTexte.LastIndexOf(EnTexte(a(1)), StringComparison.CurrentCultureIgnoreCase) + 1)
            Case "REPLACE"
                If EstNul(a(1)) OrElse EnTexte(a(1)).Length = 0 Then Return EnTexte(a(0))
                ' Access's start, count and compare arguments are ignored: every occurrence is
                ' replaced, starting from the first character.
                Return EnTexte(a(0)).Replace(EnTexte(a(1)), If(EstNul(a(2)), "", EnTexte(a(2))))
            Case "SPACE" : Return New String(" "c, Math.Max(0, CInt(EnDouble(a(0)))))
            Case "STRING"
                ' A character code goes through ChrW, which is a Unicode code point, while Access
                ' uses the ANSI code page, as its Chr does; an empty character text gives spaces
                ' here, but an error in Access.
                Dim strCar As String = If(TypeOf a(1) Is String, CStr(a(1)), ChrW(CInt(EnDouble(a(1)))).ToString())
                Return New String(If(strCar.Length > 0, strCar(0), " "c), Math.Max(0, CInt(EnDouble(a(0)))))
            ' Access's Chr reads codes 128 to 255 in the system's ANSI code page; ChrW here reads
            ' them as Unicode, so Chr(128) is U+0080.
            Case "CHR" : Return ChrW(CInt(EnDouble(a(0)))).ToString()
            Case "ASC"
                Dim s As String = EnTexte(a(0))
                ' An empty text gives Null here, where Access's Asc raises an
                ' invalid-procedure-call error; the code comes from AscW, not the ANSI code page.
                Return If(s.Length = 0, CObj(DBNull.Value), CObj(CLng(AscW(s(0)))))
            Case "STRREVERSE"
                Dim c() As Char = EnTexte(a(0)).ToCharArray()
                Array.Reverse(c)
                Return New String(c)
            Case "STRCOMP"
                If EstNul(a(1)) Then Return DBNull.Value
                ' The compare argument is ignored and the comparison always ignores case, while
                ' Access with binary compare (0) tells case apart.
                Return CLng(Math.Sign(String.Compare(EnTexte(a(0)), EnTexte(a(1)), StringComparison.CurrentCultureIgnoreCase)))
            Case "ABS" : Return Nombre(Math.Abs(EnDouble(a(0))), a(0))
            Case "INT" : Return Nombre(Math.Floor(EnDouble(a(0))), a(0))
            Case "FIX" : Return Nombre(Math.Truncate(EnDouble(a(0))), a(0))
            Case "SGN" : Return CLng(Math.Sign(EnDouble(a(0))))
            ' A negative argument gives NaN here, where Access raises an invalid-procedure-call
            ' error.
            Case "SQR" : Return Math.Sqrt(EnDouble(a(0)))
            Case "ROUND"
                Dim intDecimales As Integer = If(a.Length > 1 AndAlso Not EstNul(a(1)), CInt(EnDouble(a(1))), 0)
                Return Math.Round(EnDouble(a(0)), intDecimales, MidpointRounding.ToEven)
            Case "ISNUMERIC"
                If EstNul(a(0)) Then Return 0L
                If TypeOf a(0) Is Long OrElse TypeOf a(0) Is Double Then Return -1L
                Dim dbl As Double
                Return If(Double.TryParse(EnTexte(a(0)), NumberStyles.Any, CultureInfo.CurrentCulture, dbl), -1L, 0L)
            Case "ISDATE"
                If EstNul(a(0)) Then Return 0L
                Dim dtm As DateTime
                Return If(AccessMoteur.EssayerLireDate(EnTexte(a(0)), dtm), -1L, 0L)
        End Select
        Throw New ArgumentException("Fonction Access inconnue : " & strNom)
    End Function

    Friend Shared Function EstNul(ByVal o As Object) As Boolean
        Return o Is Nothing OrElse TypeOf o Is DBNull
    End Function

    Private Shared Function EstVrai(ByVal o As Object) As Boolean
        If EstNul(o) Then Return False
        If TypeOf o Is String Then
            Dim dbl As Double
            If Double.TryParse(CStr(o), NumberStyles.Any, Invariant, dbl) Then Return dbl <> 0
            Return String.Equals(CStr(o), "True", StringComparison.OrdinalIgnoreCase) OrElse String.Equals(CStr(o), "Yes", StringComparison.OrdinalIgnoreCase)
        End If
        Return EnDouble(o) <> 0
    End Function

    Private Shared Function EnTexte(ByVal o As Object) As String
        If EstNul(o) Then Return ""
        If TypeOf o Is Double Then Return CDbl(o).ToString("R", Invariant)
        If TypeOf o Is Byte() Then Return Encoding.UTF8.GetString(CType(o, Byte()))
        Return Convert.ToString(o, Invariant)
    End Function

    Private Shared Function EnDouble(ByVal o As Object) As Double
        If EstNul(o) Then Return 0
        If TypeOf o Is String Then
            Dim strTexte As String = CStr(o).Trim()
            Dim dtm As DateTime
            If AccessMoteur.EstDateStockee(strTexte) AndAlso AccessMoteur.EssayerLireDate(strTexte, dtm) Then Return dtm.ToOADate()
            Dim dbl As Double
            If Double.TryParse(strTexte, NumberStyles.Any, Invariant, dbl) Then Return dbl
            If Double.TryParse(strTexte, NumberStyles.Any, CultureInfo.CurrentCulture, dbl) Then Return dbl
            Throw New InvalidCastException("Type incompatible : '" & strTexte & "'")
        End If
        Return Convert.ToDouble(o, Invariant)
    End Function

    Private Shared Function EnDate(ByVal o As Object) As DateTime
        If TypeOf o Is String Then
            Dim dtm As DateTime
            If AccessMoteur.EssayerLireDate(CStr(o), dtm) Then Return dtm
            Throw New InvalidCastException("Type incompatible : '" & CStr(o) & "' n'est pas une date")
        End If
        Return DateTime.FromOADate(EnDouble(o))
    End Function

    Private Shared Function EstDate(ByVal o As Object) As Boolean
        Return TypeOf o Is String AndAlso AccessMoteur.EstDateStockee(CStr(o))
    End Function

    ''' <summary>A whole result keeps the integer type of its argument.</summary>
    Private Shared Function Nombre(ByVal dblValeur As Double, ByVal objArgument As Object) As Object
        If TypeOf objArgument Is Long Then Return CLng(dblValeur)
        Return dblValeur
    End Function

    ''' <summary>
    ''' Access's +: two texts are joined, a date plus a number moves the date by that many days,
    ''' anything else is added as numbers; Null gives Null.
    ''' </summary>
    Private Shared Function Additionner(ByVal a As Object, ByVal b As Object) As Object
        If EstNul(a) OrElse EstNul(b) Then Return DBNull.Value
        If EstDate(a) AndAlso Not EstDate(b) AndAlso Not (TypeOf b Is String) Then Return AccessMoteur.FormaterDate(DateTime.FromOADate(EnDouble(a) + EnDouble(b)))
        If EstDate(b) AndAlso Not EstDate(a) AndAlso Not (TypeOf a Is String) Then Return AccessMoteur.FormaterDate(DateTime.FromOADate(EnDouble(a) + EnDouble(b)))
        If TypeOf a Is String AndAlso TypeOf b Is String Then Return CStr(a) & CStr(b)
        If TypeOf a Is Long AndAlso TypeOf b Is Long Then Return CLng(a) + CLng(b)
        Return EnDouble(a) + EnDouble(b)
    End Function

    Private Shared Function Soustraire(ByVal a As Object, ByVal b As Object) As Object
        If EstNul(a) OrElse EstNul(b) Then Return DBNull.Value
        If EstDate(a) AndAlso Not EstDate(b) Then Return AccessMoteur.FormaterDate(DateTime.FromOADate(EnDouble(a) - EnDouble(b)))
        If TypeOf a Is Long AndAlso TypeOf b Is Long Then Return CLng(a) - CLng(b)
        Return EnDouble(a) - EnDouble(b)
    End Function

    Private Shared Function AjouterIntervalle(ByVal strIntervalle As String, ByVal dblNombre As Double, ByVal dtmDate As DateTime) As DateTime
        Dim intNombre As Integer = CInt(Math.Truncate(dblNombre))
        Select Case strIntervalle.ToLowerInvariant()
            Case "yyyy" : Return dtmDate.AddYears(intNombre)
            Case "q" : Return dtmDate.AddMonths(3 * intNombre)
            Case "m" : Return dtmDate.AddMonths(intNombre)
            Case "y", "d", "w" : Return dtmDate.AddDays(intNombre)
            Case "ww" : Return dtmDate.AddDays(7 * intNombre)
            Case "h" : Return dtmDate.AddHours(intNombre)
            Case "n" : Return dtmDate.AddMinutes(intNombre)
            Case "s" : Return dtmDate.AddSeconds(intNombre)
        End Select
        Throw New ArgumentException("Intervalle inconnu : " & strIntervalle)
    End Function

    ''' <summary>Access's DateDiff: the number of interval boundaries between the two dates.</summary>
    Private Shared Function EcartDates(ByVal strIntervalle As String, ByVal dtm1 As DateTime, ByVal dtm2 As DateTime) As Long
        Select Case strIntervalle.ToLowerInvariant()
            Case "yyyy" : Return dtm2.Year - dtm1.Year
            Case "q" : Return (dtm2.Year * 4 + (dtm2.Month - 1) \ 3) - (dtm1.Year * 4 + (dtm1.Month - 1) \ 3)
            Case "m" : Return (dtm2.Year * 12 + dtm2.Month) - (dtm1.Year * 12 + dtm1.Month)
            Case "y", "d" : Return CLng((dtm2.Date - dtm1.Date).TotalDays)
            Case "w" : Return CLng(Math.Truncate((dtm2.Date - dtm1.Date).TotalDays / 7))
            Case "ww"
                Dim dtmDebut1 As DateTime = dtm1.Date.AddDays(-CInt(dtm1.DayOfWeek))
                Dim dtmDebut2 As DateTime = dtm2.Date.AddDays(-CInt(dtm2.DayOfWeek))
                Return CLng((dtmDebut2 - dtmDebut1).TotalDays / 7)
            Case "h" : Return CLng(Math.Floor((New DateTime(dtm2.Year, dtm2.Month, dtm2.Day, dtm2.Hour, 0, 0) - New DateTime(dtm1.Year, dtm1.Month, dtm1.Day, dtm1.Hour, 0, 0)).TotalHours))
            Case "n" : Return CLng(Math.Floor((New DateTime(dtm2.Year, dtm2.Month, dtm2.Day, dtm2.Hour, dtm2.Minute, 0) - New DateTime(dtm1.Year, dtm1.Month, dtm1.Day, dtm1.Hour, dtm1.Minute, 0)).TotalMinutes))
            Case "s" : Return CLng(Math.Floor((dtm2 - dtm1).TotalSeconds))
        End Select
        Throw New ArgumentException("Intervalle inconnu : " & strIntervalle)
    End Function

    Private Shared Function PartieDate(ByVal strIntervalle As String, ByVal dtmDate As DateTime) As Long
        Select Case strIntervalle.ToLowerInvariant()
            Case "yyyy" : Return dtmDate.Year
            Case "q" : Return (dtmDate.Month - 1) \ 3 + 1
            Case "m" : Return dtmDate.Month
            Case "y" : Return dtmDate.DayOfYear
            Case "d" : Return dtmDate.Day
            Case "w" : Return CInt(dtmDate.DayOfWeek) + 1
            Case "ww" : Return CultureInfo.InvariantCulture.Calendar.GetWeekOfYear(dtmDate, CalendarWeekRule.FirstDay, DayOfWeek.Sunday)
            Case "h" : Return dtmDate.Hour
            Case "n" : Return dtmDate.Minute
            Case "s" : Return dtmDate.Second
        End Select
        Throw New ArgumentException("Intervalle inconnu : " & strIntervalle)
    End Function

    ''' <summary>Access's Val: the number at the start of the text, spaces ignored; 0 when none.</summary>
    Private Shared Function ValeurNumerique(ByVal strTexte As String) As Double
        ' Access's Val also reads the &H and &O prefixes (Val("&HFF") is 255); here the & ends the
        ' scan, and the result is 0.
        Dim sb As New StringBuilder()
        Dim blnPoint As Boolean = False
        Dim blnExposant As Boolean = False
        For Each c As Char In strTexte
            If c = " "c OrElse c = ControlChars.Tab Then Continue For
            If Char.IsDigit(c) Then
                sb.Append(c)
            ElseIf (c = "-"c OrElse c = "+"c) AndAlso (sb.Length = 0 OrElse (blnExposant AndAlso (sb(sb.Length - 1) = "E"c))) Then
                sb.Append(c)
            ElseIf c = "."c AndAlso Not blnPoint AndAlso Not blnExposant Then
                sb.Append(c) : blnPoint = True
            ElseIf (c = "e"c OrElse c = "E"c) AndAlso Not blnExposant AndAlso sb.Length > 0 Then
                sb.Append("E"c) : blnExposant = True
            Else
                Exit For
            End If
        Next
        Dim strNombre As String = sb.ToString().TrimEnd("E"c, "-"c, "+"c)
        Dim dbl As Double
        If Double.TryParse(strNombre, NumberStyles.Float, Invariant, dbl) Then Return dbl
        Return 0
    End Function

    ''' <summary>
    ''' Access's Format: the named formats, and the date and number patterns (m/mm for months, n/nn
    ''' for minutes, 0 and # for digits).
    ''' </summary>
    Private Shared Function Formater(ByVal objValeur As Object, ByVal strFormat As String) As String
        Dim blnDate As Boolean = EstDate(objValeur)
        Select Case strFormat.ToLowerInvariant()
            Case ""
                If blnDate Then Return CStr(EnDate(objValeur))
                Return EnTexte(objValeur)
            Case "general date" : Return CStr(EnDate(objValeur))
            Case "short date" : Return EnDate(objValeur).ToShortDateString()
            Case "long date" : Return EnDate(objValeur).ToLongDateString()
            Case "short time" : Return EnDate(objValeur).ToString("HH:mm")
            Case "long time" : Return EnDate(objValeur).ToLongTimeString()
            Case "general number" : Return EnDouble(objValeur).ToString(CultureInfo.CurrentCulture)
            Case "fixed" : Return EnDouble(objValeur).ToString("0.00", CultureInfo.CurrentCulture)
            Case "standard" : Return EnDouble(objValeur).ToString("#,##0.00", CultureInfo.CurrentCulture)
            Case "currency" : Return EnDouble(objValeur).ToString("C", CultureInfo.CurrentCulture)
            Case "percent" : Return (EnDouble(objValeur) * 100).ToString("0.00", CultureInfo.CurrentCulture) & "%"
            Case "yes/no" : Return If(EstVrai(objValeur), "Yes", "No")
            Case "true/false" : Return If(EstVrai(objValeur), "True", "False")
            Case "on/off" : Return If(EstVrai(objValeur), "On", "Off")
        End Select
        If blnDate OrElse Text.RegularExpressions.Regex.IsMatch(strFormat, "[dyhnsw]", Text.RegularExpressions.RegexOptions.IgnoreCase) Then
            Return EnDate(objValeur).ToString(FormatDateNet(strFormat), CultureInfo.CurrentCulture)
        End If
        Return EnDouble(objValeur).ToString(strFormat, CultureInfo.CurrentCulture)
    End Function

    Private Shared Function FormatDateNet(ByVal strFormat As String) As String
        Dim sb As New StringBuilder()
        Dim i As Integer = 0
        Dim blnApresHeure As Boolean = False
        While i < strFormat.Length
            Dim c As Char = strFormat(i)
            Dim n As Integer = 1
            While i + n < strFormat.Length AndAlso Char.ToLowerInvariant(strFormat(i + n)) = Char.ToLowerInvariant(c)
                n += 1
            End While
            Dim strBloc As String = strFormat.Substring(i, n)
            Select Case Char.ToLowerInvariant(c)
                ' In Access's Format, a single y is the day of the year (1 to 366); here it
                ' becomes the two-digit year.
                Case "y"c : sb.Append(If(n >= 3, "yyyy", "yy"))
                Case "d"c : sb.Append(If(n = 1, "%d", strBloc.ToLowerInvariant()))
                Case "m"c
                    ' After an hour, m is the minute, as Access reads it.
                    If blnApresHeure AndAlso n <= 2 Then
                        sb.Append(If(n = 1, "%m", "mm"))
                    Else
                        sb.Append(If(n = 1, "%M", New String("M"c, Math.Min(n, 4))))
                    End If
                Case "n"c : sb.Append(If(n = 1, "%m", "mm"))
                ' Hours always use the 24-hour clock here: Access's AM/PM markers switch to 12
                ' hours, but here A and P go out as quoted letters and M is read as a month.
                Case "h"c : sb.Append(If(n = 1, "%H", "HH")) : blnApresHeure = True
                Case "s"c : sb.Append(If(n = 1, "%s", "ss"))
                Case "/"c : sb.Append("/")
                Case ":"c : sb.Append(":")
                Case Else
                    ' The w, ww and q blocks land here and go out as literal letters, where
                    ' Access's Format gives the weekday, the week of the year and the quarter.
                    If Char.IsLetter(c) Then sb.Append("'" & strBloc & "'") Else sb.Append(strBloc)
            End Select
            If Char.ToLowerInvariant(c) <> "h"c AndAlso Char.ToLowerInvariant(c) <> ":"c AndAlso Char.ToLowerInvariant(c) <> "m"c AndAlso Char.ToLowerInvariant(c) <> " "c Then blnApresHeure = False
            i += n
        End While
        Return sb.ToString()
    End Function

End Class
