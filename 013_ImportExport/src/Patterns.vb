' Cleans and checks one imported field value against an expected data type and the field's row in
' a metadata DataTable. Clean reads the field's maximum size and whether nulls are allowed, trims
' the value and applies the size limit. It then applies a type-specific rule: it parses and
' normalises numbers, dates, mails and booleans, or strips characters with the regular-expression
' constants. Problems are appended as French messages to the caller's lstRetours rather than
' thrown, and a value is returned in every case, so the caller decides from the list whether the
' line is correct.
Imports System.Text.RegularExpressions
Imports TurboDLL


Public Class Patterns

    ''' <summary>
    ''' Each pattern matches runs of characters outside its set, and Regex.Replace with an empty
    ''' string deletes them: Classique turns "Jean-Luc O'Neil" into "JeanLuc ONeil".
    ''' </summary>
    Public Const Classique As String = "[^0-9a-zA-Z. ]+"
    Public Const AlphaNum As String = "[^0-9a-zA-Z. ]+"
    Public Const Chiffres As String = "[^0-9]+"
    ''' <summary>
    ''' Lettres also removes digits, spaces and accented letters, so "Rue 12 Émile" becomes
    ''' "Ruemile".
    ''' </summary>
    Public Const Lettres As String = "[^a-zA-Z]+"
    Public Const Montant As String = "[^0-9. ,-]+"
    Public Const MontantPositif As String = "[^0-9. ,]+"
    Public Const PatternDate As String = "date"
    Public Const PatternMail As String = "mail"

    Public Enum TypeDonneeAttendu As Integer
        type_montant = 0
        type_montant_positif = 1
        type_date = 2
        type_mail = 3
        type_string_alphanum = 4
        type_string_alpha = 5
        type_string_classique = 6
        type_entier = 7
        type_boolean = 8
        type_rib = 9
        type_code_postal = 10
        type_iban = 11
    End Enum


    'La méthode Clean indique si le patterns est invalide
    Public Shared Function Clean(ByVal FieldToClean As String, _
                                        ByVal TypeDonneeAttendu As patterns.TypeDonneeAttendu, _
                                        ByVal strNomChamp As String, _
                                        ByVal dtMCD As DataTable, _
                                        ByRef lstRetours As List(Of String), _
                                        Optional ByVal TrimValue As Boolean = True) As String

        Dim intTailleMaxChamp As Integer = -1
        Dim strTypeChamp As String = String.Empty
        Dim booleanChampObligatoire As Nullable(Of Boolean) = Nothing

        'Rechuperation des valeurs
        Dim rows As DataRow()
        ' Only the first row whose CHAMP equals strNomChamp supplies TAILLE_MAX, NULL_AUTORISE and
        ' TYPE.
        rows = dtMCD.Select("CHAMP = '" & strNomChamp & "'")
        If rows.Length > 0 Then
            intTailleMaxChamp = General.TransformeCInt(rows(0)("TAILLE_MAX"), Decimal.Zero)
            ' This variable holds the opposite of NULL_AUTORISE and is used in the final emptiness test.
            booleanChampObligatoire = Not TurboDLL.General.TransformeCBool(rows(0)("NULL_AUTORISE"))
            strTypeChamp = General.TransformeCStr(rows(0)("TYPE"), False, True)
        Else
            intTailleMaxChamp = 255 'taille par défaut si le champ n'est pas trouvé
            ' A field missing from the table is treated as mandatory, so the final step does not
            ' turn an empty result into "".
            booleanChampObligatoire = True
        End If

        If TrimValue = True Then FieldToClean = Trim(FieldToClean) 'Tous les champs doivent être trimmés avant d'entrer dans le pattern
        ' A TAILLE_MAX of zero or less skips this step. Otherwise the value is passed to
        ' TurboDLL's CutString with that limit.
        If intTailleMaxChamp > 0 Then FieldToClean = TurboDLL.General.CutString(FieldToClean, intTailleMaxChamp)
        'Si le champ est vide alors le champ retourné vide est valide

        Select Case TypeDonneeAttendu
            ' An empty value is accepted. Otherwise the value must parse as an integer; its
            ' digits are kept, leading zeros included: "01000" stays "01000".
            Case patterns.TypeDonneeAttendu.type_code_postal
                If General.IsEmpty(FieldToClean, True) = False Then
                    Dim integerValue As Integer = 0
                    ' An all-digit value beyond the Integer range, such as "99999999999", fails
                    ' TryParse and is reported.
                    If Integer.TryParse(FieldToClean, integerValue) = False Then
                        lstRetours.Add("Impossible de convertir la valeur du champ '" & strNomChamp & "' : '" & FieldToClean & "' en un code postal valide")
                    Else
                        FieldToClean = FieldToClean.Trim()
                    End If
                End If

            Case patterns.TypeDonneeAttendu.type_boolean
                Dim BoolValue As Boolean = False
                ' There is no empty check here, so an empty value fails Boolean.TryParse and is
                ' reported. Boolean.TryParse ignores case and surrounding spaces.
                If Boolean.TryParse(FieldToClean, BoolValue) = False Then
                    lstRetours.Add("Impossible de convertir la valeur du champ '" & strNomChamp & "' : '" & FieldToClean & "' en booléen")
                Else
                    ' The Boolean is turned back into text, so "true" is returned as "True".
                    FieldToClean = BoolValue
                End If

            Case patterns.TypeDonneeAttendu.type_date
                If General.IsEmpty(FieldToClean, True) = False Then

                    Dim DateValue As Date = Nothing

                    'format de date attendu jj/mm/aaaa converti au format .NET
                    Dim strFormat As String = "jj/mm/aaaa".Replace("a", "y").Replace("j", "d").Replace("m", "M")
                    Dim strDate As String = FieldToClean
                    DateTime.TryParseExact(strDate, strFormat, System.Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, DateValue)

                    ' A failed parse leaves DateValue at its default, which compares equal to
                    ' Nothing, so the message is added. On success the original text is kept.
                    If DateValue = Nothing Then
                        lstRetours.Add("La valeur du champ '" & strNomChamp & "' : '" & FieldToClean & "' ne correspond pas au format de date attendu")
                    Else
                        FieldToClean = strDate
                    End If

                End If

            Case patterns.TypeDonneeAttendu.type_entier

                Dim entierValue As Integer = 0
                ' An empty value is reported here as well. A valid value is rewritten from the
                ' parsed integer, so "007" becomes "7".
                If Integer.TryParse(FieldToClean, entierValue) = False Then
                    lstRetours.Add("Impossible de convertir la valeur du champ '" & strNomChamp & "' : '" & FieldToClean & "' en une valeur entière")
                Else
                    FieldToClean = entierValue
                End If

            Case patterns.TypeDonneeAttendu.type_mail
                If General.IsEmpty(FieldToClean, True) = False Then
                    If General.isMailValide(FieldToClean) = False Then
                        lstRetours.Add("L'adresse mail indiquée pour le champ '" & strNomChamp & "' :  '" & FieldToClean & "' est invalide")
                    Else
                        ' Only a valid address is lowercased. An invalid one is reported and
                        ' returned as it was.
                        FieldToClean = FieldToClean.ToLower
                    End If
                End If

            Case patterns.TypeDonneeAttendu.type_montant
                Dim montant As Decimal = 0
                ' Both commas and dots become the current culture's decimal separator before
                ' parsing, so with a comma separator "12.50" becomes "12,50".
                Dim FieldToCleanCorrect As String = FieldToClean.Replace(",", Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator).Replace(".", Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                ' Unlike type_montant_positif, there is no empty check here, so an empty amount
                ' fails to parse and is reported.
                If Decimal.TryParse(FieldToCleanCorrect, montant) = False Then
                    lstRetours.Add("La valeur du champ '" & strNomChamp & "' : '" & FieldToCleanCorrect & "' n'a pas pu être convertie en un montant")
                Else
                    FieldToClean = FieldToCleanCorrect
                End If

            Case patterns.TypeDonneeAttendu.type_montant_positif
                If General.IsEmpty(FieldToClean, True) = False Then
                    Dim montant As Decimal = 0
                    Dim FieldToCleanCorrect As String = FieldToClean.Replace(",", Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator).Replace(".", Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                    If Decimal.TryParse(FieldToCleanCorrect, montant) = False Then
                        lstRetours.Add("La valeur du champ '" & strNomChamp & "' : '" & FieldToCleanCorrect & "' n'a pas pu être convertie en un montant")
                    Else
                        ' A negative amount is reported but still returned in its normalised form.
                        If montant < 0 Then lstRetours.Add("Le montant relatif au champ '" & strNomChamp & "' : '" & FieldToCleanCorrect & "' a bien été converti mais c'est un montant négatif")
                        FieldToClean = FieldToCleanCorrect
                    End If
                End If

            Case patterns.TypeDonneeAttendu.type_string_alpha
                FieldToClean = System.Text.RegularExpressions.Regex.Replace(FieldToClean, patterns.Lettres, "")

            Case patterns.TypeDonneeAttendu.type_string_alphanum
                FieldToClean = System.Text.RegularExpressions.Regex.Replace(FieldToClean, AlphaNum, "")


            Case patterns.TypeDonneeAttendu.type_string_classique
                FieldToClean = System.Text.RegularExpressions.Regex.Replace(FieldToClean, Classique, "")

            Case patterns.TypeDonneeAttendu.type_rib
                FieldToClean = FieldToClean.Replace(" ", "")
                ' Only spaces are removed, and the result must be exactly 23 characters long. The
                ' value is returned even when it is reported.
                If FieldToClean.Length <> 23 Then lstRetours.Add("La valeur du champ '" & strNomChamp & "' n'est pas un RIB valide")

            ' For an IBAN only spaces are removed. No length or key check is made and no message
            ' is added.
            Case patterns.TypeDonneeAttendu.type_iban

                'Caractéristique de l'IBAN

                'Chaque pays a un nombre précis de caractères IBAN (ex : 27 caracètres pour la France)
                'Le premier groupe de tête porte le code pays et la clé de contrôle sous forme de 4 caractères 
                'Le reste est constitué de caractères alphanumériques non séparés et majuscules

                FieldToClean = FieldToClean.Replace(" ", "")

            Case Else
                ' Reached only for an integer outside the enum, since every named value has its
                ' own case.
                lstRetours.Add("Type de données attendu invalide")
        End Select

        'Si le champ retourné est vide et que le champ n'est pas obligatoire: on retourne une valeur vide
        If General.IsEmpty(FieldToClean, True) = True AndAlso (Not booleanChampObligatoire) = True Then FieldToClean = ""

        ' An empty result becomes "" only for an optional field. A mandatory empty value is
        ' returned as it stands, and no message is added for it.
        Return FieldToClean

    End Function

End Class
