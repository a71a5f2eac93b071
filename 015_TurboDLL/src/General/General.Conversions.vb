' Turns values read from a base or a form into strings, integers and Access date literals.
' TransformeCStr is the common path: IsEmpty goes through it, so only the types it knows can ever
' count as non-empty, while TransformeCInt falls back on its default for whatever it can't
' convert.
Partial Public Module General

    ' Joined from 013's General.RapportEtControleBicIban.vb (the same helpers stand in 005's Main.vb).

    Public Function FormaterDate(ByVal date1 As Date, Optional ByVal blnAddHeure As Boolean = False) As String
        Dim strTemp As String

        ' Month comes first and no field is zero-padded: day 5 of month 3 gives "#3/5/" and the
        ' year, and a time of 9:07:00 adds " 9:7:0".
        strTemp = "#" & date1.Month.ToString & "/" & date1.Day.ToString & "/" & date1.Year.ToString

        If blnAddHeure Then
            strTemp = strTemp & " " & date1.Hour & ":" & date1.Minute & ":" & date1.Second & "#"
        Else
            strTemp = strTemp & "#"
        End If
        Return strTemp
    End Function

    Public Function TransformeCStr(ByVal objObject As Object, Optional ByVal blnUseNothing As Boolean = False, Optional ByVal blnTrim As Boolean = True) As String

        ' Tester si l'objet est vide
        If IsNothing(objObject) Then Return ""
        ' DBNull gives Nothing only when blnUseNothing is set, otherwise ""; Nothing itself always
        ' gives "".
        If IsDBNull(objObject) Then Return IIf(blnUseNothing, Nothing, "")

        ' Tester le type
        If (objObject.GetType.ToString = GetType(String).ToString) Then Return If(blnTrim = True, Trim(objObject.ToString), objObject.ToString)
        If (objObject.GetType.ToString = GetType(Date).ToString) Then Return If(blnTrim = True, Trim(objObject.ToString), objObject.ToString)
        If (objObject.GetType.ToString = GetType(Int32).ToString) Then Return If(blnTrim = True, Trim(objObject.ToString), objObject.ToString)
        If (objObject.GetType.ToString = GetType(Double).ToString) Then Return If(blnTrim = True, Trim(objObject.ToString), objObject.ToString)
        If (objObject.GetType.ToString = GetType(Decimal).ToString) Then Return If(blnTrim = True, Trim(objObject.ToString), objObject.ToString)
        If (objObject.GetType.ToString = GetType(Int16).ToString) Then Return If(blnTrim = True, Trim(objObject.ToString), objObject.ToString)
        If (objObject.GetType.ToString = GetType(Boolean).ToString) Then Return If(blnTrim = True, Trim(objObject.ToString), objObject.ToString)

        ' sinon retourne dans tous les cas une chaine vide
        Return ""

    End Function

    Public Function IsEmpty(ByVal obj As Object, Optional ByVal blnTrim As Boolean = True) As Boolean
        ' DBNull and any type TransformeCStr doesn't list come back as "", so they count as empty.
        Dim strObject As String = TransformeCStr(obj)
        If blnTrim Then
            strObject = strObject.Trim
        End If
        Return (strObject.Length = 0)
    End Function

    Public Function TransformeCInt(ByVal objObject As Object, Optional ByVal valeurParDefaut As Decimal = 0) As Integer

        ' Tester si l'objet est vide
        If IsNothing(objObject) Then Return CInt(valeurParDefaut)
        If IsDBNull(objObject) Then Return CInt(valeurParDefaut)

        ' Tester le type
        If (objObject.GetType.ToString = GetType(String).ToString) Then
            If CStr(objObject).ToString = "" Then
                Return CInt(valeurParDefaut)
            End If

            Dim valInteger As Integer = CInt(valeurParDefaut)
            ' Integer.TryParse accepts "42" or " 42" but not "4.2" or "1e3", which give
            ' valeurParDefaut.
            Return If(Integer.TryParse(objObject, valInteger), valInteger, valeurParDefaut)
        End If
        If (objObject.GetType.ToString = GetType(DateTime).ToString) Then
            Dim valInteger As Integer = CInt(valeurParDefaut)
            ' A Date's text never parses as an integer, so a Date always gives valeurParDefaut.
            Return If(Integer.TryParse(objObject, valInteger), valInteger, valeurParDefaut)
        End If

        If (objObject.GetType.ToString = GetType(Int32).ToString) Then Return CType(objObject, Int32)
        ' Double and Decimal round to even: 2.5 gives 2 and 3.5 gives 4; a value outside the
        ' Integer range throws OverflowException.
        If (objObject.GetType.ToString = GetType(Double).ToString) Then Return CType(objObject, Integer)
        If (objObject.GetType.ToString = GetType(Decimal).ToString) Then Return CType(objObject, Integer)
        If (objObject.GetType.ToString = GetType(Int16).ToString) Then Return CType(objObject, Integer)
        ' True converts to -1 and False to 0.
        If (objObject.GetType.ToString = GetType(Boolean).ToString) Then Return CType(objObject, Integer)

        ' Any other type, such as Long, gives the default.
        Return CInt(valeurParDefaut)

    End Function

End Module
