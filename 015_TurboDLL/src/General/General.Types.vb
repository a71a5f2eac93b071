Partial Public Module General

    ''' <summary>
    ''' A value of a field or of a setting as a Boolean: True, -1/1 and the texts true, vrai, oui;
    ''' False for anything else, Nothing and DBNull.
    ''' </summary>
    Public Function TransformeCBool(ByVal objObject As Object) As Boolean
        If objObject Is Nothing OrElse IsDBNull(objObject) Then Return False
        If TypeOf objObject Is Boolean Then Return CBool(objObject)
        Dim strValeur As String = objObject.ToString().Trim().ToLowerInvariant()
        Select Case strValeur
            Case "true", "vrai", "oui", "-1", "1" : Return True
        End Select
        Dim dblValeur As Double
        If Double.TryParse(strValeur, NumberStyles.Any, CultureInfo.InvariantCulture, dblValeur) Then Return dblValeur <> 0
        Return False
    End Function

    ''' <summary>
    ''' A value as a date: a Date as it is, a text in the current culture or in ISO form; Nothing
    ''' (Date.MinValue) for anything else, Nothing and DBNull.
    ''' </summary>
    Public Function TransformeCDateTime(ByVal objObject As Object) As Date
        If objObject Is Nothing OrElse IsDBNull(objObject) Then Return Nothing
        If TypeOf objObject Is Date Then Return CDate(objObject)
        Dim strValeur As String = objObject.ToString().Trim()
        Dim dtValeur As Date
        If Date.TryParse(strValeur, CultureInfo.CurrentCulture, DateTimeStyles.None, dtValeur) Then Return dtValeur
        If Date.TryParse(strValeur, CultureInfo.InvariantCulture, DateTimeStyles.None, dtValeur) Then Return dtValeur
        Return Nothing
    End Function

    ''' <summary>A value as a Decimal (a text with a comma or a point, its thousands spaces left out); valeurParDefaut when it isn't one.</summary>
    Public Function TransformeCDec(ByVal objObject As Object, Optional ByVal valeurParDefaut As Decimal = 0) As Decimal
        If objObject Is Nothing OrElse IsDBNull(objObject) Then Return valeurParDefaut
        If TypeOf objObject Is Decimal OrElse TypeOf objObject Is Double OrElse TypeOf objObject Is Single OrElse TypeOf objObject Is Integer OrElse TypeOf objObject Is Long OrElse TypeOf objObject Is Short Then Return Convert.ToDecimal(objObject)
        Dim decValeur As Decimal
        Dim strValeur As String = objObject.ToString().Trim().Replace(" ", "").Replace(ChrW(&HA0), "").Replace(ChrW(&H202F), "")
        If Decimal.TryParse(strValeur.Replace(",", "."), NumberStyles.Number, CultureInfo.InvariantCulture, decValeur) Then Return decValeur
        Return valeurParDefaut
    End Function

    ''' <summary>A value as a Double; valeurParDefaut when it isn't one.</summary>
    Public Function TransformeCDbl(ByVal objObject As Object, Optional ByVal valeurParDefaut As Double = 0) As Double
        If objObject Is Nothing OrElse IsDBNull(objObject) Then Return valeurParDefaut
        If TypeOf objObject Is Double Then Return CDbl(objObject)
        Return CDbl(TransformeCDec(objObject, CDec(valeurParDefaut)))
    End Function

    ''' <summary>
    ''' The start of a text, at most intLongueur characters (with intDebut, intLongueur characters
    ''' from that position, counted from 0); "" for Nothing and past the end.
    ''' </summary>
    Public Function CutString(ByVal objTexte As Object, ByVal intLongueur As Integer) As String
        Return CutString(objTexte, 0, intLongueur)
    End Function

    Public Function CutString(ByVal objTexte As Object, ByVal intDebut As Integer, ByVal intLongueur As Integer) As String
        Dim strTexte As String = TransformeCStr(objTexte, False, False)
        If intDebut < 0 Then intDebut = 0
        If intDebut >= strTexte.Length OrElse intLongueur <= 0 Then Return ""
        Return strTexte.Substring(intDebut, Math.Min(intLongueur, strTexte.Length - intDebut))
    End Function

    ''' <summary>"s" (or "x") for a number other than 0, 1 and -1. Joined from 013's General.RapportEtControleBicIban.vb.</summary>
    Public Function Pluriel(ByVal intNb As Integer, Optional ByVal IsX As Boolean = False) As String
        ' 0, 1 and -1 take the singular.
        If IsX = False Then Return If(Math.Abs(intNb) <= 1, "", "s")
        Return If(Math.Abs(intNb) <= 1, "", "x")
    End Function

    ''' <summary>
    ''' The values of a list joined by strSeparateur, each between strEntourage (its own quotes
    ''' doubled with blnDoublerApostrophes).
    ''' </summary>
    Public Function ListOfStringToListWithComma(ByVal lstValeurs As IEnumerable, Optional ByVal strSeparateur As String = ",", Optional ByVal strEntourage As String = "", Optional ByVal blnDoublerApostrophes As Boolean = False) As String
        Dim lst As New List(Of String)
        If lstValeurs IsNot Nothing Then
            For Each obj As Object In lstValeurs
                Dim strValeur As String = TransformeCStr(obj, False, False)
                If blnDoublerApostrophes Then strValeur = strValeur.Replace("'", "''")
                lst.Add(strEntourage & strValeur & strEntourage)
            Next
        End If
        Return String.Join(strSeparateur, lst)
    End Function

    ''' <summary>True when the folder exists and can be read. Joined from 013's General.FiltrageEtConversionFichier.vb.</summary>
    Public Function isLectureRepertoireAuthorisee(ByVal strDirectoryPath As String) As Boolean

        Dim blnRetour As Boolean = True

        Try

            If Directory.Exists(strDirectoryPath) Then
                ' The list itself is not used. The call only serves to raise an exception, and so
                ' return False, for a directory the user cannot read.
                Dim files As String() = Directory.GetFiles(strDirectoryPath)
            Else
                Return False
            End If

            Return blnRetour

        Catch ex As Exception
            ' Erreur générée par l'utilisateur qui n'a pas l'autorisation de lire le répertoire passé en param
            Return False
        End Try

    End Function

End Module
