' Part of the XtraReports stand-in: evaluates the report expressions that calculated fields,
' filter strings and formatting rules use: [Field], ?Parameter, 'text', numbers, True/False,
' + - * / %, = == != <> < <= > >=, And Or Not (&& || !), Iif(c, a, b), IsNull(x[, y]),
' IsNullOrEmpty, Len, Upper, Lower, Trim, Substring, Concat, ToStr, Contains, StartsWith, EndsWith.
Imports System.Globalization

Namespace DevExpress.XtraReports.UI
    Friend Class CriteriaEvaluator
        Private ReadOnly mText As String
        Private mPos As Integer
        Private ReadOnly mField As Func(Of String, Object)
        Private ReadOnly mReport As XtraReportBase

        Private Sub New(ByVal text As String, ByVal field As Func(Of String, Object), ByVal report As XtraReportBase)
            mText = text
            mField = field
            mReport = report
        End Sub

        Public Shared Function Evaluate(ByVal expression As String, ByVal field As Func(Of String, Object), ByVal report As XtraReportBase) As Object
            Dim ev As New CriteriaEvaluator(expression, field, report)
            Dim result As Object = ev.ParseOr()
            ev.SkipSpaces()
            If ev.mPos < ev.mText.Length Then Throw New FormatException("Expression non comprise : " & expression)
            Return result
        End Function

        Public Shared Function IsTrue(ByVal value As Object) As Boolean
            If value Is Nothing OrElse value Is DBNull.Value Then Return False
            If TypeOf value Is Boolean Then Return CBool(value)
            If TypeOf value Is String Then
                Dim b As Boolean
                Return Boolean.TryParse(CStr(value), b) AndAlso b
            End If
            Return Convert.ToDouble(value) <> 0
        End Function

        Private Sub SkipSpaces()
            While mPos < mText.Length AndAlso Char.IsWhiteSpace(mText(mPos))
                mPos += 1
            End While
        End Sub

        ' Takes the given symbol or keyword (case-insensitive) when it comes next.
        Private Function Accept(ByVal symbol As String) As Boolean
            SkipSpaces()
            If String.Compare(mText, mPos, symbol, 0, symbol.Length, StringComparison.OrdinalIgnoreCase) <> 0 Then Return False
            If Char.IsLetter(symbol(0)) Then
                Dim after As Integer = mPos + symbol.Length
                If after < mText.Length AndAlso (Char.IsLetterOrDigit(mText(after)) OrElse mText(after) = "_"c) Then Return False
            End If
            mPos += symbol.Length
            Return True
        End Function

        Private Sub Expect(ByVal symbol As String)
            If Not Accept(symbol) Then Throw New FormatException("'" & symbol & "' attendu dans : " & mText)
        End Sub

        Private Function ParseOr() As Object
            Dim left As Object = ParseAnd()
            While Accept("||") OrElse Accept("Or")
                Dim right As Object = ParseAnd()
                left = IsTrue(left) OrElse IsTrue(right)
            End While
            Return left
        End Function

        Private Function ParseAnd() As Object
            Dim left As Object = ParseNot()
            While Accept("&&") OrElse Accept("And")
                Dim right As Object = ParseNot()
                left = IsTrue(left) AndAlso IsTrue(right)
            End While
            Return left
        End Function

        Private Function ParseNot() As Object
            If Accept("Not") Then Return Not IsTrue(ParseNot())
            SkipSpaces()
            If mPos < mText.Length AndAlso mText(mPos) = "!"c AndAlso Not (mPos + 1 < mText.Length AndAlso mText(mPos + 1) = "="c) Then
                mPos += 1
                Return Not IsTrue(ParseNot())
            End If
            Return ParseComparison()
        End Function

        Private Function ParseComparison() As Object
            Dim left As Object = ParseAdditive()
            ' Only these eight symbols count as comparisons; the Like, In, Between and Is Null
            ' operators of the DevExpress criteria language are not parsed, so in [X] Is Null
            ' parsing stops after [X] and Evaluate throws a FormatException for the unread rest.
            For Each op As String In {"==", "!=", "<>", "<=", ">=", "=", "<", ">"}
                If Accept(op) Then
                    Dim right As Object = ParseAdditive()
                    Dim c As Integer
                    Dim leftNull As Boolean = left Is Nothing OrElse left Is DBNull.Value
                    Dim rightNull As Boolean = right Is Nothing OrElse right Is DBNull.Value
                    If leftNull OrElse rightNull Then
                        If op = "==" OrElse op = "=" Then Return leftNull AndAlso rightNull
                        If op = "!=" OrElse op = "<>" Then Return leftNull <> rightNull
                        Return False
                    End If
                    c = CompareMixed(left, right)
                    Select Case op
                        Case "==", "=" : Return c = 0
                        Case "!=", "<>" : Return c <> 0
                        Case "<=" : Return c <= 0
                        Case ">=" : Return c >= 0
                        Case "<" : Return c < 0
                        Case Else : Return c > 0
                    End Select
                End If
            Next
            Return left
        End Function

        Private Shared Function CompareMixed(ByVal a As Object, ByVal b As Object) As Integer
            If IsNumber(a) AndAlso IsNumber(b) Then Return Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(b))
            If TypeOf a Is Boolean OrElse TypeOf b Is Boolean Then Return IsTrue(a).CompareTo(IsTrue(b))
            If TypeOf a Is Date AndAlso TypeOf b Is Date Then Return CDate(a).CompareTo(CDate(b))
            Return String.Compare(Convert.ToString(a, CultureInfo.InvariantCulture), Convert.ToString(b, CultureInfo.InvariantCulture), StringComparison.Ordinal)
        End Function

        Private Shared Function IsNumber(ByVal v As Object) As Boolean
            Return TypeOf v Is Byte OrElse TypeOf v Is Short OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse
                TypeOf v Is Single OrElse TypeOf v Is Double OrElse TypeOf v Is Decimal OrElse TypeOf v Is SByte OrElse
                TypeOf v Is UShort OrElse TypeOf v Is UInteger OrElse TypeOf v Is ULong
        End Function

        Private Function ParseAdditive() As Object
            Dim left As Object = ParseMultiplicative()
            Do
                If Accept("+") Then
                    Dim right As Object = ParseMultiplicative()
                    If TypeOf left Is String OrElse TypeOf right Is String Then
                        left = AsText(left) & AsText(right)
                    ElseIf left Is Nothing OrElse left Is DBNull.Value OrElse right Is Nothing OrElse right Is DBNull.Value Then
                        left = Nothing
                    Else
                        left = Convert.ToDecimal(left) + Convert.ToDecimal(right)
                    End If
                ElseIf Accept("-") Then
                    left = Arith(left, ParseMultiplicative(), "-"c)
                Else
                    Return left
                End If
            Loop
        End Function

        Private Shared Function AsText(ByVal v As Object) As String
            If v Is Nothing OrElse v Is DBNull.Value Then Return ""
            Return Convert.ToString(v)
        End Function

        Private Function ParseMultiplicative() As Object
            Dim left As Object = ParseUnary()
            Do
                If Accept("*") Then
                    left = Arith(left, ParseUnary(), "*"c)
                ElseIf Accept("/") Then
                    left = Arith(left, ParseUnary(), "/"c)
                ElseIf Accept("%") Then
                    left = Arith(left, ParseUnary(), "%"c)
                Else
                    Return left
                End If
            Loop
        End Function

        ''' <summary>
        ''' Like the + of two numbers above, every arithmetic result is a Decimal, so 7 / 2 gives
        ''' 3.5 and 2 * 3 gives a Decimal 6, whereas the DevExpress evaluator works in the operands'
        ''' own numeric types.
        ''' </summary>
        Private Shared Function Arith(ByVal a As Object, ByVal b As Object, ByVal op As Char) As Object
            If a Is Nothing OrElse a Is DBNull.Value OrElse b Is Nothing OrElse b Is DBNull.Value Then Return Nothing
            Dim x As Decimal = Convert.ToDecimal(a)
            Dim y As Decimal = Convert.ToDecimal(b)
            Select Case op
                Case "-"c : Return x - y
                Case "*"c : Return x * y
                Case "/"c : Return x / y
                Case Else : Return x Mod y
            End Select
        End Function

        Private Function ParseUnary() As Object
            If Accept("-") Then Return Arith(0D, ParseUnary(), "-"c)
            Return ParsePrimary()
        End Function

        Private Function ParsePrimary() As Object
            SkipSpaces()
            If mPos >= mText.Length Then Throw New FormatException("Expression incomplète : " & mText)
            Dim ch As Char = mText(mPos)
            If ch = "("c Then
                mPos += 1
                Dim v As Object = ParseOr()
                Expect(")")
                Return v
            End If
            If ch = "'"c Then Return ReadString()
            If ch = "["c Then
                Dim close As Integer = mText.IndexOf("]"c, mPos)
                Dim name As String = mText.Substring(mPos + 1, close - mPos - 1)
                mPos = close + 1
                Return mField(name)
            End If
            If ch = "?"c Then
                mPos += 1
                Dim name As String = ReadName()
                Dim root As XtraReport = If(mReport Is Nothing, Nothing, mReport.RootReport)
                If root IsNot Nothing AndAlso root.Parameters(name) IsNot Nothing Then Return root.Parameters(name).Value
                Return Nothing
            End If
            If ch = "#"c Then
                Dim close As Integer = mText.IndexOf("#"c, mPos + 1)
                Dim d As String = mText.Substring(mPos + 1, close - mPos - 1)
                mPos = close + 1
                Return Date.Parse(d, CultureInfo.InvariantCulture)
            End If
            If Char.IsDigit(ch) OrElse ch = "."c Then
                Dim start As Integer = mPos
                While mPos < mText.Length AndAlso (Char.IsDigit(mText(mPos)) OrElse mText(mPos) = "."c)
                    mPos += 1
                End While
                Dim num As String = mText.Substring(start, mPos - start)
                ' Type suffixes: 1m, 2.5f, 10L...
                If mPos < mText.Length AndAlso "mMfFdDlL".IndexOf(mText(mPos)) >= 0 Then mPos += 1
                ' A literal with a decimal point always becomes Decimal and one without always
                ' becomes Integer, because the suffix is skipped and changes nothing: 2.5f gives
                ' Decimal 2.5 and 10L gives Integer 10, while the DevExpress parser makes 2.5 a
                ' Double and gives suffixed literals the Single and Long types.
                If num.Contains(".") Then Return Decimal.Parse(num, CultureInfo.InvariantCulture)
                Return Integer.Parse(num, CultureInfo.InvariantCulture)
            End If
            Dim word As String = ReadName()
            Select Case word.ToLowerInvariant()
                Case "true" : Return True
                Case "false" : Return False
                Case "null", "nothing" : Return Nothing
            End Select
            Expect("(")
            Dim args As New List(Of Object)
            If Not Accept(")") Then
                Do
                    args.Add(ParseOr())
                Loop While Accept(",")
                Expect(")")
            End If
            Return CallFunction(word, args)
        End Function

        Private Function ReadName() As String
            SkipSpaces()
            Dim start As Integer = mPos
            While mPos < mText.Length AndAlso (Char.IsLetterOrDigit(mText(mPos)) OrElse mText(mPos) = "_"c)
                mPos += 1
            End While
            If start = mPos Then Throw New FormatException("Nom attendu dans : " & mText)
            Return mText.Substring(start, mPos - start)
        End Function

        Private Function ReadString() As String
            Dim sb As New System.Text.StringBuilder
            mPos += 1
            While mPos < mText.Length
                If mText(mPos) = "'"c Then
                    If mPos + 1 < mText.Length AndAlso mText(mPos + 1) = "'"c Then
                        sb.Append("'"c)
                        mPos += 2
                        Continue While
                    End If
                    mPos += 1
                    Return sb.ToString()
                End If
                sb.Append(mText(mPos))
                mPos += 1
            End While
            Throw New FormatException("Chaîne non fermée dans : " & mText)
        End Function

        Private Shared Function CallFunction(ByVal name As String, ByVal a As List(Of Object)) As Object
            Select Case name.ToLowerInvariant()
                Case "iif"
                    ' Iif(c1, v1, c2, v2, ..., else)
                    For i As Integer = 0 To a.Count - 2 Step 2
                        If IsTrue(a(i)) Then Return a(i + 1)
                    Next
                    Return If(a.Count Mod 2 = 1, a(a.Count - 1), Nothing)
                Case "isnull"
                    Dim isNul As Boolean = a(0) Is Nothing OrElse a(0) Is DBNull.Value
                    If a.Count = 1 Then Return isNul
                    Return If(isNul, a(1), a(0))
                Case "isnullorempty"
                    Return a(0) Is Nothing OrElse a(0) Is DBNull.Value OrElse AsText(a(0)) = ""
                Case "len"
                    Return AsText(a(0)).Length
                Case "upper"
                    Return AsText(a(0)).ToUpper()
                Case "lower"
                    Return AsText(a(0)).ToLower()
                Case "trim"
                    Return AsText(a(0)).Trim()
                Case "substring"
                    Dim s As String = AsText(a(0))
                    Dim start As Integer = Math.Min(CInt(a(1)), s.Length)
                    If a.Count > 2 Then Return s.Substring(start, Math.Min(CInt(a(2)), s.Length - start))
                    Return s.Substring(start)
                Case "concat"
                    Dim sb As New System.Text.StringBuilder
                    For Each v As Object In a
                        sb.Append(AsText(v))
                    Next
                    Return sb.ToString()
                Case "tostr"
                    Return AsText(a(0))
                Case "contains"
                    Return AsText(a(0)).Contains(AsText(a(1)))
                Case "startswith"
                    Return AsText(a(0)).StartsWith(AsText(a(1)))
                Case "endswith"
                    Return AsText(a(0)).EndsWith(AsText(a(1)))
                Case Else
                    ' Any other name ends in a FormatException here, including DevExpress criteria
                    ' functions such as Now, Today, Round, Abs or GetYear.
                    Throw New FormatException("Fonction inconnue : " & name)
            End Select
        End Function
    End Class
End Namespace
