Partial Public Module General

    ' setEditMaskMontant is joined from 010 (FormApercuIntegration.vb, the form's own copy).

    ''' <summary>
    ''' An amount as the screens and the reports show it: thousands grouped and intNbDecimales
    ''' decimals, in the culture of the workstation (the amount masks of the grids,
    ''' setEditMaskMontant(30, intNbDecimales)); a negative amount keeps its sign in front. The
    ''' amount comes as a number or as a text (CStr of a number, or a text that FormaterMontant gave
    ''' before); Nothing, DBNull or a text that is no number count as 0. The result reads back with
    ''' CDbl/CDec in the same culture. In French, 1234.5 gives "1 234,50".
    ''' </summary>
    Public Function FormaterMontant(ByVal objMontant As Object, Optional ByVal intNbDecimales As Integer = 2) As String
        Dim decMontant As Decimal = MontantEnDecimal(objMontant)
        Dim strMasque As String = setEditMaskMontant(30, intNbDecimales).TrimEnd(";"c)
        Dim strMontant As String = Math.Abs(decMontant).ToString(strMasque, CultureInfo.CurrentCulture)
        ' The sign is put back in front of the masked text, as the grids show a negative amount.
        If decMontant < 0 AndAlso Math.Abs(decMontant).ToString(strMasque, CultureInfo.InvariantCulture).Trim("0"c, "."c, ","c) <> "" Then
            Return "-" & strMontant
        End If
        Return strMontant
    End Function

    ''' <summary>
    ''' An amount given as a number or as a text, as a Decimal: a text is read in the culture of
    ''' the workstation (thousands separators allowed), else with a point or a comma.
    ''' </summary>
    Private Function MontantEnDecimal(ByVal objMontant As Object) As Decimal
        If objMontant Is Nothing OrElse IsDBNull(objMontant) Then Return 0D
        If TypeOf objMontant Is String Then
            Dim strMontant As String = CStr(objMontant).Trim()
            Dim decMontant As Decimal
            If Decimal.TryParse(strMontant, NumberStyles.Number, CultureInfo.CurrentCulture, decMontant) Then Return decMontant
            Return TransformeCDec(strMontant.Replace(ChrW(160), "").Replace(ChrW(8239), ""), 0D)
        End If
        Return TransformeCDec(objMontant, 0D)
    End Function

    ''' <summary>
    ''' The edit mask of an amount for the grids and the amount boxes: intLongueurAvantVirgule
    ''' digits before the decimal separator, grouped by thousands, and intLongueurDecimale
    ''' decimals, followed by ";". Both lengths go from 0 to 30; (4, 2) gives "#,##0.00;", (10, 0)
    ''' gives "#,###,###,##0;". Out of that range the integer part is left empty, and the decimals
    ''' with their ";" left out.
    ''' </summary>
    Public Function setEditMaskMontant(ByVal intLongueurAvantVirgule As Integer, Optional ByVal intLongueurDecimale As Integer = 2) As String
        Dim res As String = ""

        ' choix du positionnement de la virgule décimale et des séparateurs de milliers
        If intLongueurAvantVirgule >= 1 AndAlso intLongueurAvantVirgule <= 30 Then
            ' The last digit is a 0, the others #; a comma separates each group of three from the
            ' right: 1 gives "0", 4 gives "#,##0", 7 gives "#,###,##0".
            For intPosition As Integer = intLongueurAvantVirgule To 1 Step -1
                res &= If(intPosition = 1, "0", "#")
                If intPosition > 1 AndAlso (intPosition - 1) Mod 3 = 0 Then res &= ","
            Next
        End If

        ' Positionnement décimales
        If intLongueurDecimale = 0 Then
            res &= ";"
        ElseIf intLongueurDecimale >= 1 AndAlso intLongueurDecimale <= 30 Then
            res &= "." & New String("0"c, intLongueurDecimale) & ";"
        End If

        Return res
    End Function

End Module
