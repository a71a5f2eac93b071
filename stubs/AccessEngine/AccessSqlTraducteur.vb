' Stands in for the Access SQL parser: it reads the code's Access SQL as it is written and hands
' SQLite the same request. Bracketed names stay (SQLite knows them), "text" becomes 'text',
' #date# becomes the stored date text, True/Yes/False/No become -1/0, & joins text, + - * / go
' through Access's rules (dates count as days), TOP n becomes LIMIT n, DELETE * FROM loses its *, @@IDENTITY gives the
' last inserted id, IIf/IsNull/First/Last and the Access functions (Now, Date, DateAdd, DateDiff,
' Format, Val, CStr, Left, Mid, InStr...) are mapped. CREATE TABLE and ALTER TABLE take the Access
' types (COUNTER, LONG, TEXT(n), MEMO, YESNO, DATETIME, CURRENCY...); text columns compare without
' regard to case, as in Access. The columns that an UPDATE sets lose their table's name (SET t.x =).
' An INSERT INTO t SELECT without a list of columns fills t's columns by the selection's names.
' A column of a SELECT list may name the alias of an earlier one, as Access allows. A text
' compared with = or <> loses its trailing spaces, which Access does not count.
Imports System.Collections.Concurrent
Imports System.Text

Friend NotInheritable Class AccessSqlTraducteur

    ''' <summary>The translation of one text: the SQLite statements and the tables whose columns a
    ''' statement defines (CREATE TABLE, ALTER TABLE), by statement.</summary>
    ''' <summary>One SQLite statement: its text, how many parameters (?) it takes, and the
    ''' table whose columns it defines (CREATE TABLE, ALTER TABLE), else Nothing.</summary>
    Friend NotInheritable Class Instruction
        Public Texte As String
        Public NombreParametres As Integer
        Public Table As String
        Public Modification As Boolean
        ''' <summary>The columns of its first SELECT that are a True/False constant, or an IIf
        ''' between two of them, which Access gives as Integer (16 bits).</summary>
        Public ColonnesEntier16 As List(Of Integer)
        ''' <summary>The tables its FROM clause names under an alias, by their name.</summary>
        Public AliasDesTables As Dictionary(Of String, String)
    End Class

    ''' <summary>The translation of one text: its SQLite statements in order.</summary>
    Friend NotInheritable Class Resultat
        Public ReadOnly Instructions As New List(Of Instruction)
        Public ReadOnly Property Texte As String
            Get
                Return String.Join("; ", Instructions.Select(Function(i) i.Texte))
            End Get
        End Property
    End Class

    Private Enum Genre
        Mot
        Crochet
        Chaine
        DateLit
        Nombre
        Parametre
        Symbole
    End Enum

    Private NotInheritable Class Jeton
        Public Genre As Genre
        Public Texte As String
        Public Sub New(ByVal g As Genre, ByVal t As String)
            Genre = g
            Texte = t
        End Sub
        Public Function Est(ByVal strTexte As String) As Boolean
            Return (Genre = Genre.Mot OrElse Genre = Genre.Symbole) AndAlso String.Equals(Texte, strTexte, StringComparison.OrdinalIgnoreCase)
        End Function
    End Class

    Private Shared ReadOnly _cache As New ConcurrentDictionary(Of String, Resultat)(StringComparer.Ordinal)

    Private Shared ReadOnly _motsClause As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SELECT", "FROM", "WHERE", "GROUP", "BY", "ORDER", "HAVING", "INSERT", "INTO", "VALUES", "UPDATE", "SET",
        "DELETE", "JOIN", "INNER", "LEFT", "RIGHT", "OUTER", "FULL", "CROSS", "ON", "AS", "ASC", "DESC", "UNION",
        "ALL", "DISTINCT", "DISTINCTROW", "TOP", "PERCENT", "CREATE", "TABLE", "ALTER", "DROP", "INDEX", "ADD",
        "COLUMN", "CONSTRAINT", "PRIMARY", "KEY", "FOREIGN", "REFERENCES", "UNIQUE", "WITH", "LIMIT", "OFFSET",
        "WHEN", "THEN", "ELSE", "END"}

    ''' <summary>The Access functions done by AccessFonctions (name without its $).</summary>
    Private Shared ReadOnly _fonctionsAccess As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "NOW", "DATE", "TIME", "DATEADD", "DATEDIFF", "DATEPART", "DATESERIAL", "DATEVALUE", "TIMESERIAL", "TIMEVALUE",
        "YEAR", "MONTH", "DAY", "HOUR", "MINUTE", "SECOND", "WEEKDAY", "FORMAT", "VAL", "STR", "CSTR", "CINT", "CLNG",
        "CBYTE", "CDBL", "CSNG", "CCUR", "CDEC", "CDATE", "CBOOL", "LEFT", "RIGHT", "MID", "LEN", "UCASE", "LCASE",
        "TRIM", "LTRIM", "RTRIM", "INSTR", "INSTRREV", "REPLACE", "SPACE", "STRING", "CHR", "ASC", "STRREVERSE",
        "STRCOMP", "ABS", "INT", "FIX", "SGN", "SQR", "ROUND", "ISNUMERIC", "ISDATE", "NZ", "SWITCH", "CHOOSE", "CONCAT"}

    Private ReadOnly _j As List(Of Jeton)
    Private _i As Integer
    Private _nbParametres As Integer
    Private _intNiveau As Integer
    Private _blnSelectLu As Boolean
    Private ReadOnly _colonnesEntier16 As New List(Of Integer)
    Private _aliasDesTables As Dictionary(Of String, String)
    ''' <summary>While a SELECT list is read: its aliases so far and their expressions, which a
    ''' later column may name as Access allows (SQLite does not); else Nothing.</summary>
    Private _aliasSelection As Dictionary(Of String, String)

    Private Sub New(ByVal jetons As List(Of Jeton))
        _j = jetons
        _i = 0
    End Sub

    Friend Shared Function Traduire(ByVal strSql As String) As Resultat
        If strSql Is Nothing Then strSql = ""
        Return _cache.GetOrAdd(strSql, AddressOf TraduireTexte)
    End Function

    Private Shared Function TraduireTexte(ByVal strSql As String) As Resultat
        Dim res As New Resultat()
        Dim jetons As List(Of Jeton) = Decouper(strSql)
        ' One statement at a time, at each ';' outside parentheses.
        Dim instruction As New List(Of Jeton)
        Dim intProfondeur As Integer = 0
        For Each j As Jeton In jetons
            If j.Genre = Genre.Symbole AndAlso j.Texte = "(" Then intProfondeur += 1
            If j.Genre = Genre.Symbole AndAlso j.Texte = ")" Then intProfondeur -= 1
            ' Each statement in the text is translated and kept here, unlike Access, which takes a
            ' single statement per command and refuses any text after its end.
            If j.Genre = Genre.Symbole AndAlso j.Texte = ";" AndAlso intProfondeur <= 0 Then
                If instruction.Count > 0 Then Call New AccessSqlTraducteur(instruction).TraduireInstruction(res)
                instruction = New List(Of Jeton)
            Else
                instruction.Add(j)
            End If
        Next
        If instruction.Count > 0 Then Call New AccessSqlTraducteur(instruction).TraduireInstruction(res)
        Return res
    End Function

#Region "Découpage"

    Private Shared Function EstLettre(ByVal c As Char) As Boolean
        Return Char.IsLetter(c) OrElse c = "_"c
    End Function

    Private Shared Function Decouper(ByVal s As String) As List(Of Jeton)
        Dim l As New List(Of Jeton)
        Dim i As Integer = 0
        While i < s.Length
            Dim c As Char = s(i)
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "'"c OrElse c = """"c Then
                Dim sb As New StringBuilder()
                i += 1
                While i < s.Length
                    If s(i) = c Then
                        If i + 1 < s.Length AndAlso s(i + 1) = c Then
                            sb.Append(c)
                            i += 2
                            Continue While
                        End If
                        Exit While
                    End If
                    sb.Append(s(i))
                    i += 1
                End While
                i += 1
                l.Add(New Jeton(Genre.Chaine, sb.ToString()))
            ElseIf c = "["c OrElse c = "`"c Then
                Dim f As Char = If(c = "["c, "]"c, "`"c)
                Dim k As Integer = s.IndexOf(f, i + 1)
                If k < 0 Then k = s.Length
                l.Add(New Jeton(Genre.Crochet, s.Substring(i + 1, k - i - 1)))
                i = k + 1
            ElseIf c = "#"c AndAlso s.IndexOf("#"c, i + 1) > 0 Then
                Dim k As Integer = s.IndexOf("#"c, i + 1)
                l.Add(New Jeton(Genre.DateLit, s.Substring(i + 1, k - i - 1)))
                i = k + 1
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < s.Length AndAlso Char.IsDigit(s(i + 1)) AndAlso (l.Count = 0 OrElse Not (l(l.Count - 1).Genre = Genre.Mot OrElse l(l.Count - 1).Genre = Genre.Crochet))) Then
                Dim k As Integer = i
                While k < s.Length AndAlso (Char.IsDigit(s(k)) OrElse s(k) = "."c)
                    k += 1
                End While
                If k < s.Length AndAlso (s(k) = "e"c OrElse s(k) = "E"c) AndAlso k + 1 < s.Length AndAlso (Char.IsDigit(s(k + 1)) OrElse ((s(k + 1) = "+"c OrElse s(k + 1) = "-"c) AndAlso k + 2 < s.Length AndAlso Char.IsDigit(s(k + 2)))) Then
                    k += 2
                    While k < s.Length AndAlso Char.IsDigit(s(k))
                        k += 1
                    End While
                End If
                l.Add(New Jeton(Genre.Nombre, s.Substring(i, k - i)))
                i = k
            ElseIf EstLettre(c) OrElse (c = "@"c AndAlso i + 1 < s.Length AndAlso s(i + 1) = "@"c) Then
                Dim k As Integer = i
                If c = "@"c Then k += 2
                While k < s.Length AndAlso (EstLettre(s(k)) OrElse Char.IsDigit(s(k)) OrElse s(k) = "$"c)
                    k += 1
                End While
                l.Add(New Jeton(Genre.Mot, s.Substring(i, k - i)))
                i = k
            ElseIf c = "@"c OrElse c = ":"c AndAlso i + 1 < s.Length AndAlso EstLettre(s(i + 1)) Then
                Dim k As Integer = i + 1
                While k < s.Length AndAlso (EstLettre(s(k)) OrElse Char.IsDigit(s(k)))
                    k += 1
                End While
                l.Add(New Jeton(Genre.Parametre, s.Substring(i, k - i)))
                i = k
            ElseIf c = "?"c Then
                l.Add(New Jeton(Genre.Parametre, "?"))
                i += 1
            Else
                Dim strDeux As String = If(i + 1 < s.Length, s.Substring(i, 2), "")
                If strDeux = "<>" OrElse strDeux = "<=" OrElse strDeux = ">=" OrElse strDeux = "=<" OrElse strDeux = "=>" OrElse strDeux = "!=" OrElse strDeux = "||" Then
                    l.Add(New Jeton(Genre.Symbole, strDeux))
                    i += 2
                Else
                    l.Add(New Jeton(Genre.Symbole, c.ToString()))
                    i += 1
                End If
            End If
        End While
        Return l
    End Function

#End Region

#Region "Outils"

    Private ReadOnly Property Courant As Jeton
        Get
            Return If(_i < _j.Count, _j(_i), Nothing)
        End Get
    End Property

    Private Function Suivant(ByVal intDecalage As Integer) As Jeton
        Return If(_i + intDecalage < _j.Count, _j(_i + intDecalage), Nothing)
    End Function

    Private Function CourantEst(ByVal strTexte As String) As Boolean
        Return Courant IsNot Nothing AndAlso Courant.Est(strTexte)
    End Function

    Private Sub Attendre(ByVal strTexte As String)
        ' A missing expected token is passed over without an error, whereas Access rejects such a
        ' statement as a syntax error.
        If CourantEst(strTexte) Then _i += 1
    End Sub

    Private Shared Function Citer(ByVal strTexte As String) As String
        Return "'" & strTexte.Replace("'", "''") & "'"
    End Function

    Private Shared Function Nom(ByVal j As Jeton) As String
        If j.Genre = Genre.Crochet Then Return "[" & j.Texte & "]"
        If j.Genre = Genre.Chaine Then Return Citer(j.Texte)
        Return j.Texte
    End Function

    Private Shared Function DateLitterale(ByVal strTexte As String) As String
        Dim dtm As DateTime
        If AccessMoteur.EssayerLireDate(strTexte, dtm) Then Return Citer(AccessMoteur.FormaterDate(dtm))
        ' A date literal that does not read as a date goes on as plain quoted text, whereas Access
        ' refuses the statement with a syntax error in the date.
        Return Citer(strTexte)
    End Function

#End Region

#Region "Instructions"

    Private Sub TraduireInstruction(ByVal res As Resultat)
        _aliasDesTables = AliasDesTables()
        If CourantEst("CREATE") AndAlso Suivant(1) IsNot Nothing AndAlso Suivant(1).Est("TABLE") Then
            TraduireCreationTable(res)
        ElseIf CourantEst("ALTER") AndAlso Suivant(1) IsNot Nothing AndAlso Suivant(1).Est("TABLE") Then
            TraduireModificationTable(res)
        ElseIf CourantEst("CREATE") Then
            ' CREATE [UNIQUE] INDEX ... ON t (cols) [WITH PRIMARY | DISALLOW NULL | IGNORE NULL]
            Dim sb As New StringBuilder()
            ' The WITH PRIMARY, DISALLOW NULL and IGNORE NULL options are dropped here. The index
            ' is then neither a primary key nor a guard against Null, unlike Access, which applies
            ' these options.
            While Courant IsNot Nothing AndAlso Not CourantEst("WITH")
                sb.Append(Nom(Courant)).Append(" ")
                _i += 1
            End While
            Ajouter(res, sb.ToString().Trim(), Nothing, False)
        ElseIf CourantEst("UPDATE") AndAlso EcrireMiseAJourMultiple() Then
            Ajouter(res, Sequence(), Nothing, False)
        ElseIf CourantEst("UPDATE") Then
            RetirerTableDesColonnesAffectees()
            Ajouter(res, Sequence(), Nothing, False)
        ElseIf CourantEst("INSERT") AndAlso Suivant(3) IsNot Nothing AndAlso Suivant(3).Est("SELECT") AndAlso NomsDeLaSelection(4) IsNot Nothing Then
            ' INSERT INTO t SELECT ... without a list of columns: Access fills t's columns by the
            ' names the selection gives, SQLite by their order.
            Dim strTete As String = "INSERT INTO " & Nom(_j(2)) & " (" & String.Join(", ", NomsDeLaSelection(4)) & ") "
            _i = 3
            Ajouter(res, strTete & Sequence(), Nothing, False)
        ElseIf CourantEst("DROP") AndAlso Suivant(1) IsNot Nothing AndAlso Suivant(1).Est("INDEX") Then
            ' DROP INDEX i ON t
            _i += 2
            Ajouter(res, "DROP INDEX " & Nom(Courant), Nothing, False)
        Else
            Ajouter(res, Sequence(), Nothing, False)
        End If
    End Sub

    ''' <summary>
    ''' The names of the columns of the selection list that starts at token k (its alias, or the
    ''' column's own name), Nothing when one has none (*, an expression without alias).
    ''' </summary>
    Private Function NomsDeLaSelection(ByVal k As Integer) As List(Of String)
        Dim noms As New List(Of String)
        Dim intProfondeur As Integer = 0
        Dim dernier As Jeton = Nothing
        Dim intElements As Integer = 0
        While k < _j.Count
            Dim t As Jeton = _j(k)
            If t.Est("(") Then intProfondeur += 1
            If t.Est(")") Then intProfondeur -= 1
            If noms.Count = 0 AndAlso intElements = 0 AndAlso (t.Est("DISTINCT") OrElse t.Est("DISTINCTROW")) Then
                k += 1
                Continue While
            End If
            If intProfondeur = 0 AndAlso (t.Est(",") OrElse t.Est("FROM")) Then
                If dernier Is Nothing OrElse intElements = 0 Then Return Nothing
                noms.Add(Nom(dernier))
                dernier = Nothing
                intElements = 0
                If t.Est("FROM") Then Return noms
            ElseIf intProfondeur = 0 AndAlso (t.Genre = Genre.Mot OrElse t.Genre = Genre.Crochet) AndAlso Not _motsClause.Contains(t.Texte) AndAlso (k + 1 >= _j.Count OrElse Not _j(k + 1).Est("(")) Then
                ' A column (t.col counts as col) or the alias after AS.
                If intElements = 0 OrElse _j(k - 1).Est(".") OrElse _j(k - 1).Est("AS") Then dernier = t Else dernier = Nothing
                intElements += 1
            Else
                If Not t.Est(".") AndAlso Not (intProfondeur = 0 AndAlso t.Est("AS")) Then dernier = Nothing
                intElements += 1
            End If
            k += 1
        End While
        Return Nothing
    End Function

    ''' <summary>
    ''' An UPDATE of several tables (UPDATE t1, t2 SET ... WHERE ..., or UPDATE t1 INNER JOIN t2 ON c
    ''' SET ...) is written as SQLite takes it: UPDATE t1 SET ... FROM t2 WHERE c AND (...), the
    ''' columns set losing their table's name. False, with nothing changed, for a one-table UPDATE.
    ''' </summary>
    Private Function EcrireMiseAJourMultiple() As Boolean
        Dim intSet As Integer = -1
        Dim intProfondeur As Integer = 0
        For k As Integer = 1 To _j.Count - 1
            If _j(k).Est("(") Then intProfondeur += 1
            If _j(k).Est(")") Then intProfondeur -= 1
            If intProfondeur = 0 AndAlso _j(k).Est("SET") Then
                intSet = k
                Exit For
            End If
        Next
        If intSet < 3 Then Return False
        Dim jCible As Jeton = _j(1)
        Dim intDebutAutres As Integer = 2
        Dim strAlias As String = Nothing
        If (_j(2).Genre = Genre.Mot OrElse _j(2).Genre = Genre.Crochet) AndAlso Not _motsClause.Contains(_j(2).Texte) Then
            strAlias = _j(2).Texte
            intDebutAutres = 3
        ElseIf _j(2).Est("AS") Then
            strAlias = _j(3).Texte
            intDebutAutres = 4
        End If
        If intDebutAutres >= intSet OrElse Not (_j(intDebutAutres).Est(",") OrElse _j(intDebutAutres).Est("INNER") OrElse _j(intDebutAutres).Est("JOIN")) Then Return False

        ' The other tables, and the conditions of the joins.
        Dim autres As New List(Of Jeton)
        Dim conditions As New List(Of Jeton)
        Dim k2 As Integer = intDebutAutres
        While k2 < intSet
            Dim t As Jeton = _j(k2)
            If t.Est("INNER") Then
                k2 += 1
                Continue While
            End If
            If t.Est("JOIN") OrElse t.Est(",") Then
                If autres.Count > 0 Then autres.Add(New Jeton(Genre.Symbole, ","))
                k2 += 1
                Continue While
            End If
            If t.Est("ON") Then
                If conditions.Count > 0 Then conditions.Add(New Jeton(Genre.Mot, "AND"))
                conditions.Add(New Jeton(Genre.Symbole, "("))
                k2 += 1
                While k2 < intSet AndAlso Not _j(k2).Est("INNER") AndAlso Not _j(k2).Est("JOIN")
                    conditions.Add(_j(k2))
                    k2 += 1
                End While
                conditions.Add(New Jeton(Genre.Symbole, ")"))
                Continue While
            End If
            autres.Add(t)
            k2 += 1
        End While

        ' SET a.x = ..., b.y = ... : the columns set lose their table's name.
        Dim intWhere As Integer = _j.Count
        Dim miseAJour As New List(Of Jeton)
        intProfondeur = 0
        Dim blnDebutAffectation As Boolean = True
        Dim k3 As Integer = intSet + 1
        While k3 < _j.Count
            Dim t As Jeton = _j(k3)
            If t.Est("(") Then intProfondeur += 1
            If t.Est(")") Then intProfondeur -= 1
            If intProfondeur = 0 AndAlso t.Est("WHERE") Then
                intWhere = k3
                Exit While
            End If
            If blnDebutAffectation AndAlso k3 + 1 < _j.Count AndAlso _j(k3 + 1).Est(".") AndAlso
               (String.Equals(t.Texte, jCible.Texte, StringComparison.OrdinalIgnoreCase) OrElse (strAlias IsNot Nothing AndAlso String.Equals(t.Texte, strAlias, StringComparison.OrdinalIgnoreCase))) Then
                k3 += 2
                blnDebutAffectation = False
                Continue While
            End If
            blnDebutAffectation = intProfondeur = 0 AndAlso t.Est(",")
            miseAJour.Add(t)
            k3 += 1
        End While

        Dim nouveaux As New List(Of Jeton) From {_j(0), jCible}
        If strAlias IsNot Nothing Then nouveaux.Add(New Jeton(Genre.Mot, strAlias))
        nouveaux.Add(_j(intSet))
        nouveaux.AddRange(miseAJour)
        nouveaux.Add(New Jeton(Genre.Mot, "FROM"))
        nouveaux.AddRange(autres)
        If conditions.Count > 0 OrElse intWhere < _j.Count Then nouveaux.Add(New Jeton(Genre.Mot, "WHERE"))
        nouveaux.AddRange(conditions)
        If intWhere < _j.Count Then
            If conditions.Count > 0 Then nouveaux.Add(New Jeton(Genre.Mot, "AND"))
            nouveaux.Add(New Jeton(Genre.Symbole, "("))
            nouveaux.AddRange(_j.GetRange(intWhere + 1, _j.Count - intWhere - 1))
            nouveaux.Add(New Jeton(Genre.Symbole, ")"))
        End If
        _j.Clear()
        _j.AddRange(nouveaux)
        _i = 0
        Return True
    End Function

    ''' <summary>
    ''' A one-table UPDATE whose SET names the columns with the table's name or alias, as Access
    ''' takes it (UPDATE t SET t.x = ... WHERE t.y = ...): the columns set lose that name, which
    ''' SQLite does not take there; the rest stays as written.
    ''' </summary>
    Private Sub RetirerTableDesColonnesAffectees()
        Dim intSet As Integer = -1
        Dim intProfondeur As Integer = 0
        For k As Integer = 1 To _j.Count - 1
            If _j(k).Est("(") Then intProfondeur += 1
            If _j(k).Est(")") Then intProfondeur -= 1
            If intProfondeur = 0 AndAlso _j(k).Est("SET") Then
                intSet = k
                Exit For
            End If
        Next
        If intSet < 2 Then Return
        ' The table, and its alias when one stands before SET (UPDATE t a SET, UPDATE t AS a SET).
        Dim noms As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {_j(1).Texte, _j(intSet - 1).Texte}
        intProfondeur = 0
        Dim blnDebutAffectation As Boolean = True
        Dim k2 As Integer = intSet + 1
        While k2 < _j.Count
            Dim t As Jeton = _j(k2)
            If t.Est("(") Then intProfondeur += 1
            If t.Est(")") Then intProfondeur -= 1
            If intProfondeur = 0 AndAlso t.Est("WHERE") Then Exit While
            If blnDebutAffectation AndAlso k2 + 2 < _j.Count AndAlso _j(k2 + 1).Est(".") AndAlso
               (t.Genre = Genre.Mot OrElse t.Genre = Genre.Crochet) AndAlso noms.Contains(t.Texte) Then
                _j.RemoveRange(k2, 2)
                blnDebutAffectation = False
                Continue While
            End If
            blnDebutAffectation = intProfondeur = 0 AndAlso t.Est(",")
            k2 += 1
        End While
    End Sub

    ''' <summary>
    ''' The tables that the statement's FROM clause names under an alias (FROM PROFILS p, JOIN
    ''' SERV_EBICS AS se): Access names their columns by the alias (p.NOM_PROFIL_SE).
    ''' </summary>
    Private Function AliasDesTables() As Dictionary(Of String, String)
        Dim dic As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim operateurs As String() = {"AND", "OR", "NOT", "LIKE", "IS", "IN", "BETWEEN", "MOD", "XOR"}
        Dim blnFrom As Boolean = False
        For k As Integer = 1 To _j.Count - 2
            If _j(k - 1).Est("FROM") Then blnFrom = True
            Dim avant As Jeton = _j(k - 1)
            If Not blnFrom OrElse Not (avant.Est("FROM") OrElse avant.Est("JOIN") OrElse avant.Est(",") OrElse avant.Est("(")) Then Continue For
            If _j(k).Genre <> Genre.Mot AndAlso _j(k).Genre <> Genre.Crochet Then Continue For
            Dim kAlias As Integer = If(_j(k + 1).Est("AS"), k + 2, k + 1)
            If kAlias >= _j.Count Then Continue For
            Dim jAlias As Jeton = _j(kAlias)
            If jAlias.Genre = Genre.Crochet OrElse (jAlias.Genre = Genre.Mot AndAlso Not _motsClause.Contains(jAlias.Texte) AndAlso Not operateurs.Any(Function(o) jAlias.Est(o))) Then dic(_j(k).Texte) = jAlias.Texte
        Next
        Return dic
    End Function

    Private Sub Ajouter(ByVal res As Resultat, ByVal strTexte As String, ByVal strTable As String, ByVal blnModification As Boolean)
        res.Instructions.Add(New Instruction With {.Texte = strTexte, .NombreParametres = _nbParametres, .Table = strTable, .Modification = blnModification, .ColonnesEntier16 = _colonnesEntier16, .AliasDesTables = _aliasDesTables})
        _nbParametres = 0
    End Sub

    ''' <summary>
    ''' A run of clauses and expressions up to a closing parenthesis at its own level.
    ''' </summary>
    Private Function Sequence() As String
        Dim parts As New List(Of String)
        Dim strLimite As String = Nothing
        ' The place of the column in the statement's first SELECT list, -1 outside it.
        Dim intColonne As Integer = -1
        _intNiveau += 1
        Dim aliasEnglobants As Dictionary(Of String, String) = _aliasSelection
        While Courant IsNot Nothing
            Dim t As Jeton = Courant
            If t.Genre = Genre.Symbole AndAlso t.Texte = ")" Then Exit While
            If t.Genre = Genre.Symbole AndAlso t.Texte = "," Then
                If intColonne >= 0 Then intColonne += 1
                parts.Add(",")
                _i += 1
                Continue While
            End If
            Dim blnFonction As Boolean = Suivant(1) IsNot Nothing AndAlso Suivant(1).Est("(") AndAlso (t.Est("LEFT") OrElse t.Est("RIGHT"))
            If t.Genre = Genre.Mot AndAlso _motsClause.Contains(t.Texte) AndAlso Not blnFonction Then
                _i += 1
                If t.Est("AS") AndAlso _aliasSelection IsNot Nothing AndAlso parts.Count > 0 AndAlso Courant IsNot Nothing Then
                    ' A column's alias: a later column of the list may name it.
                    parts.Add("AS")
                    If Not _aliasSelection.ContainsKey(Courant.Texte) Then _aliasSelection(Courant.Texte) = parts(parts.Count - 2)
                    parts.Add(Nom(Courant))
                    _i += 1
                    Continue While
                End If
                If Not t.Est("AS") Then intColonne = -1
                If t.Est("FROM") OrElse t.Est("WHERE") OrElse t.Est("GROUP") OrElse t.Est("ORDER") OrElse t.Est("HAVING") OrElse t.Est("UNION") Then _aliasSelection = Nothing
                If t.Est("SELECT") Then
                    If _intNiveau = 1 AndAlso Not _blnSelectLu Then
                        intColonne = 0
                        _blnSelectLu = True
                    End If
                    _aliasSelection = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                    parts.Add("SELECT")
                    If CourantEst("DISTINCTROW") Then
                        ' DISTINCTROW is given as DISTINCT, which removes rows whose selected
                        ' values repeat. Access's DISTINCTROW removes duplicates of whole
                        ' underlying records, so the two can return different rows when the
                        ' selection leaves out fields.
                        parts.Add("DISTINCT")
                        _i += 1
                    ElseIf CourantEst("DISTINCT") OrElse CourantEst("ALL") Then
                        parts.Add(Courant.Texte)
                        _i += 1
                    End If
                    If CourantEst("TOP") Then
                        _i += 1
                        strLimite = Courant.Texte
                        _i += 1
                        ' PERCENT is skipped, so TOP 10 PERCENT gives at most ten rows here,
                        ' whereas Access returns ten percent of the rows.
                        If CourantEst("PERCENT") Then _i += 1
                    End If
                ElseIf t.Est("DELETE") Then
                    parts.Add("DELETE")
                    If CourantEst("*") Then
                        _i += 1
                    ElseIf Courant IsNot Nothing AndAlso Suivant(1) IsNot Nothing AndAlso Suivant(2) IsNot Nothing AndAlso Suivant(1).Est(".") AndAlso Suivant(2).Est("*") Then
                        _i += 3
                    End If
                ElseIf t.Est("INTO") Then
                    ' The table after INTO is followed by its column list, not called.
                    parts.Add("INTO")
                    If Courant IsNot Nothing AndAlso (Courant.Genre = Genre.Mot OrElse Courant.Genre = Genre.Crochet) Then
                        parts.Add(Nom(Courant))
                        _i += 1
                    End If
                Else
                    parts.Add(t.Texte)
                End If
            Else
                Dim intDebut As Integer = _i
                parts.Add(Expression(0))
                If intColonne >= 0 AndAlso parts.Count > 1 AndAlso parts(parts.Count - 2) <> "AS" AndAlso EstConstanteBooleenne(intDebut, _i) Then _colonnesEntier16.Add(intColonne)
            End If
        End While
        _intNiveau -= 1
        ' LIMIT n stops at exactly n rows. Access's TOP n also returns the rows that tie with the
        ' last one on the ORDER BY fields, so it may give more than n.
        If strLimite IsNot Nothing Then parts.Add("LIMIT " & strLimite)
        _aliasSelection = aliasEnglobants
        Return String.Join(" ", parts)
    End Function

    ''' <summary>True when the tokens from intDebut to intFin (excluded) are True or False, or
    ''' IIf(c, x, y) with x and y among them.</summary>
    Private Function EstConstanteBooleenne(ByVal intDebut As Integer, ByVal intFin As Integer) As Boolean
        Dim booleen = Function(k As Integer) _j(k).Est("TRUE") OrElse _j(k).Est("FALSE")
        If intFin - intDebut = 1 Then Return booleen(intDebut)
        Return intFin - intDebut >= 8 AndAlso _j(intDebut).Est("IIF") AndAlso _j(intFin - 1).Est(")") AndAlso booleen(intFin - 2) AndAlso
               _j(intFin - 3).Est(",") AndAlso booleen(intFin - 4) AndAlso _j(intFin - 5).Est(",")
    End Function

#End Region

#Region "Expressions"

    ''' <summary>
    ''' An expression, by Access's precedence: OR, AND, NOT, comparisons, &amp;, + -, Mod, \, * /,
    ''' unary -, ^.
    ''' </summary>
    Private Function Expression(ByVal intPrecMin As Integer) As String
        Dim g As String = Prefixe()
        Do
            Dim t As Jeton = Courant
            If t Is Nothing Then Exit Do
            Dim intPrec As Integer = -1
            If t.Genre = Genre.Symbole Then
                Select Case t.Texte
                    Case "=", "<>", "<", ">", "<=", ">=", "=<", "=>", "!=" : intPrec = 4
                    Case "&", "||" : intPrec = 5
                    Case "+", "-" : intPrec = 6
                    Case "\" : intPrec = 8
                    Case "*", "/" : intPrec = 9
                    Case "^" : intPrec = 11
                End Select
            ElseIf t.Genre = Genre.Mot Then
                If t.Est("OR") OrElse t.Est("XOR") Then
                    intPrec = 1
                ElseIf t.Est("AND") Then
                    intPrec = 2
                ElseIf t.Est("MOD") Then
                    intPrec = 7
                ElseIf t.Est("LIKE") OrElse t.Est("IS") OrElse t.Est("IN") OrElse t.Est("BETWEEN") Then
                    intPrec = 4
                ElseIf t.Est("NOT") AndAlso Suivant(1) IsNot Nothing AndAlso (Suivant(1).Est("LIKE") OrElse Suivant(1).Est("IN") OrElse Suivant(1).Est("BETWEEN")) Then
                    intPrec = 4
                End If
            End If
            If intPrec < 0 OrElse intPrec < intPrecMin Then Exit Do
            _i += 1

            If t.Genre = Genre.Symbole Then
                Select Case t.Texte
                    Case "=", "<>"
                        ' Access compares texts without their trailing spaces: a text given as is
                        ' loses them.
                        Dim jDroite As Jeton = Courant
                        Dim intDebut As Integer = _i
                        Dim strDroite As String = Expression(5)
                        If jDroite IsNot Nothing AndAlso jDroite.Genre = Genre.Chaine AndAlso _i = intDebut + 1 Then strDroite = Citer(jDroite.Texte.TrimEnd(" "c))
                        g = g & " " & t.Texte & " " & strDroite
                    Case "<", ">", "<=", ">=" : g = g & " " & t.Texte & " " & Expression(5)
                    Case "=<" : g = g & " <= " & Expression(5)
                    Case "=>" : g = g & " >= " & Expression(5)
                    Case "!=" : g = g & " <> " & Expression(5)
                    Case "&", "||" : g = "ACCESS('&', " & g & ", " & Expression(6) & ")"
                    Case "+" : g = "ACCESS('+', " & g & ", " & Expression(7) & ")"
                    Case "-" : g = "ACCESS('-', " & g & ", " & Expression(7) & ")"
                    Case "\" : g = "ACCESS('\', " & g & ", " & Expression(9) & ")"
                    Case "*" : g = "ACCESS('*', " & g & ", " & Expression(10) & ")"
                    Case "/" : g = "ACCESS('/', " & g & ", " & Expression(10) & ")"
                    Case "^" : g = "ACCESS('^', " & g & ", " & Expression(11) & ")"
                End Select
            Else
                Dim strNon As String = ""
                If t.Est("NOT") Then
                    strNon = "NOT "
                    t = Courant
                    _i += 1
                End If
                If t.Est("OR") Then
                    g = g & " OR " & Expression(2)
                ElseIf t.Est("XOR") Then
                    g = "((" & g & ") <> (" & Expression(2) & "))"
                ElseIf t.Est("AND") Then
                    g = g & " AND " & Expression(3)
                ElseIf t.Est("MOD") Then
                    g = "(" & g & " % " & Expression(8) & ")"
                ElseIf t.Est("LIKE") Then
                    g = g & " " & strNon & "LIKE " & Expression(5)
                ElseIf t.Est("IS") Then
                    If CourantEst("NOT") Then
                        _i += 1
                        g = g & " IS NOT " & Prefixe()
                    Else
                        g = g & " IS " & Prefixe()
                    End If
                ElseIf t.Est("IN") Then
                    Attendre("(")
                    Dim strListe As String = Sequence()
                    Attendre(")")
                    g = g & " " & strNon & "IN (" & strListe & ")"
                ElseIf t.Est("BETWEEN") Then
                    Dim b1 As String = Expression(5)
                    Attendre("AND")
                    g = g & " " & strNon & "BETWEEN " & b1 & " AND " & Expression(5)
                End If
            End If
        Loop
        Return g
    End Function

    Private Function Prefixe() As String
        Dim t As Jeton = Courant
        If t Is Nothing Then Return ""
        _i += 1
        Select Case t.Genre
            Case Genre.Chaine : Return Citer(t.Texte)
            Case Genre.DateLit : Return DateLitterale(t.Texte)
            Case Genre.Nombre : Return t.Texte
            Case Genre.Parametre
                ' As with the Access provider, parameters go by their place, whatever their name.
                _nbParametres += 1
                Return "?"
            Case Genre.Symbole
                Select Case t.Texte
                    Case "("
                        Dim strInterieur As String = Sequence()
                        Attendre(")")
                        Return "(" & strInterieur & ")"
                    Case "-" : Return "(- " & Expression(10) & ")"
                    Case "+" : Return Expression(10)
                    Case Else : Return t.Texte
                End Select
        End Select

        If t.Genre = Genre.Mot Then
            Select Case t.Texte.ToUpperInvariant()
                Case "NOT" : Return "NOT " & Expression(3)
                Case "TRUE", "YES" : Return "-1"
                Case "FALSE", "NO" : Return "0"
                Case "NULL" : Return "NULL"
                Case "@@IDENTITY" : Return "last_insert_rowid()"
                Case "CURRENT_TIMESTAMP" : Return "ACCESS('NOW')"
                Case "DISTINCT", "DISTINCTROW" : Return "DISTINCT " & Expression(0)
                Case "EXISTS"
                    Attendre("(")
                    Dim strSousRequete As String = Sequence()
                    Attendre(")")
                    Return "EXISTS (" & strSousRequete & ")"
                Case "CASE" : Return Cas()
                Case "NOW"
                    If Not CourantEst("(") Then Return "ACCESS('NOW')"
            End Select
            If CourantEst("(") Then Return Fonction(t.Texte)
        End If

        ' An alias of an earlier column of the SELECT list stands for its expression.
        Dim strExpressionAlias As String = Nothing
        If t.Genre = Genre.Mot AndAlso _aliasSelection IsNot Nothing AndAlso Not (CourantEst(".") OrElse CourantEst("!")) AndAlso
           _aliasSelection.TryGetValue(t.Texte, strExpressionAlias) Then Return "(" & strExpressionAlias & ")"

        ' A name, perhaps qualified: t.col, [t].[col], t.*, t!col.
        Dim strNom As String = Nom(t)
        While Courant IsNot Nothing AndAlso (CourantEst(".") OrElse CourantEst("!")) AndAlso Suivant(1) IsNot Nothing
            _i += 1
            strNom &= "." & If(CourantEst("*"), "*", Nom(Courant))
            _i += 1
        End While
        Return strNom
    End Function

    Private Function Cas() As String
        Dim sb As New StringBuilder("CASE")
        If Not CourantEst("WHEN") Then sb.Append(" ").Append(Expression(0))
        While CourantEst("WHEN")
            _i += 1
            sb.Append(" WHEN ").Append(Expression(0))
            Attendre("THEN")
            sb.Append(" THEN ").Append(Expression(0))
        End While
        If CourantEst("ELSE") Then
            _i += 1
            sb.Append(" ELSE ").Append(Expression(0))
        End If
        Attendre("END")
        Return sb.Append(" END").ToString()
    End Function

    Private Function Fonction(ByVal strNomEcrit As String) As String
        _i += 1
        Dim args As New List(Of String)
        While Courant IsNot Nothing AndAlso Not CourantEst(")")
            If CourantEst(",") Then
                _i += 1
                Continue While
            End If
            args.Add(Expression(0))
        End While
        Attendre(")")

        Dim strNom As String = strNomEcrit.TrimEnd("$"c).ToUpperInvariant()
        Select Case strNom
            Case "IIF" : Return "iif(" & String.Join(", ", args) & ")"
            Case "ISNULL" : Return "(CASE WHEN " & args(0) & " IS NULL THEN -1 ELSE 0 END)"
            Case "FIRST" : Return "ACCESS_FIRST(" & String.Join(", ", args) & ")"
            Case "LAST" : Return "ACCESS_LAST(" & String.Join(", ", args) & ")"
        End Select
        If _fonctionsAccess.Contains(strNom) Then
            Dim sb As New StringBuilder("ACCESS('")
            sb.Append(strNom).Append("'")
            For Each a As String In args
                sb.Append(", ").Append(a)
            Next
            Return sb.Append(")").ToString()
        End If
        Return strNomEcrit & "(" & String.Join(", ", args) & ")"
    End Function

#End Region

#Region "Définition des tables"

    ''' <summary>
    ''' The SQLite type of an Access column type: COUNTER becomes the row id; MEMO is kept as
    ''' LONGTEXT so that SQLite keeps its text as text; text columns compare without case.
    ''' </summary>
    Private Function DefinitionColonne(ByVal blnCreation As Boolean, ByRef strCompteur As String) As String
        Dim sb As New StringBuilder()
        Dim jNom As Jeton = Courant
        _i += 1
        sb.Append(Nom(jNom))
        If Courant Is Nothing OrElse CourantEst(",") OrElse CourantEst(")") Then Return sb.ToString()

        Dim strType As String = Courant.Texte.ToUpperInvariant()
        _i += 1
        Dim strTaille As String = ""
        If CourantEst("(") Then
            Dim sbTaille As New StringBuilder("(")
            _i += 1
            While Courant IsNot Nothing AndAlso Not CourantEst(")")
                sbTaille.Append(Courant.Texte)
                _i += 1
            End While
            _i += 1
            strTaille = sbTaille.Append(")").ToString()
        End If
        ' Two-word Access types.
        If (strType = "DOUBLE" AndAlso CourantEst("PRECISION")) OrElse (strType = "LONG" AndAlso (CourantEst("TEXT") OrElse CourantEst("BINARY"))) Then
            strType &= If(CourantEst("PRECISION"), "", Courant.Texte.ToUpperInvariant())
            _i += 1
        End If

        Dim blnTexte As Boolean = False
        Select Case strType
            Case "COUNTER", "AUTOINCREMENT", "IDENTITY"
                If blnCreation Then
                    sb.Append(" INTEGER PRIMARY KEY AUTOINCREMENT")
                    strCompteur = jNom.Texte
                Else
                    ' A counter added by ALTER TABLE is a plain INTEGER here and is not numbered
                    ' automatically, unlike Access, where the added column is an AutoNumber.
                    sb.Append(" INTEGER")
                End If
                strTaille = ""
            Case "MEMO", "NOTE", "LONGCHAR", "LONGTEXT", "HYPERLINK"
                sb.Append(" LONGTEXT")
                blnTexte = True
                strTaille = ""
            Case "TEXT", "CHAR", "VARCHAR", "NVARCHAR", "NCHAR", "CHARACTER", "ALPHANUMERIC", "STRING", "NTEXT"
                sb.Append(" ").Append(If(strType = "STRING" OrElse strType = "ALPHANUMERIC" OrElse strType = "NTEXT", "TEXT", strType)).Append(strTaille)
                blnTexte = True
            Case "LONGBINARY"
                sb.Append(" LONGBINARY")
            Case Else
                sb.Append(" ").Append(strType).Append(strTaille)
        End Select

        Dim intProfondeur As Integer = 0
        While Courant IsNot Nothing AndAlso Not (intProfondeur = 0 AndAlso (CourantEst(",") OrElse CourantEst(")")))
            If CourantEst("(") Then intProfondeur += 1
            If CourantEst(")") Then intProfondeur -= 1
            If CourantEst("DEFAULT") Then
                _i += 1
                sb.Append(" DEFAULT (").Append(Expression(3)).Append(")")
            ElseIf CourantEst("WITH") Then
                ' WITH COMPRESSION / WITH COMP: Access's storage of text.
                _i += 2
            ElseIf strCompteur = jNom.Texte AndAlso (CourantEst("PRIMARY") OrElse CourantEst("CONSTRAINT")) Then
                ' The counter is already the key.
                If CourantEst("CONSTRAINT") Then _i += 2
                If CourantEst("PRIMARY") Then _i += 2
            ElseIf CourantEst("COLLATE") Then
                blnTexte = False
                sb.Append(" COLLATE")
                _i += 1
            Else
                sb.Append(" ").Append(Nom(Courant))
                _i += 1
            End If
        End While
        ' SQLite's NOCASE folds only the ASCII letters. Accented letters that differ only by case
        ' therefore still compare unequal here, unlike in Access's text comparisons.
        If blnTexte Then sb.Append(" COLLATE NOCASE")
        Return sb.ToString()
    End Function

    Private Sub TraduireCreationTable(ByVal res As Resultat)
        _i += 2
        Dim strTable As Jeton = Courant
        _i += 1
        Attendre("(")
        Dim defs As New List(Of String)
        Dim strCompteur As String = Nothing
        While Courant IsNot Nothing AndAlso Not CourantEst(")")
            If CourantEst(",") Then
                _i += 1
                Continue While
            End If
            If CourantEst("CONSTRAINT") OrElse CourantEst("PRIMARY") OrElse CourantEst("UNIQUE") OrElse CourantEst("FOREIGN") OrElse CourantEst("CHECK") Then
                ' A table constraint; the key on the counter alone is already there.
                Dim sb As New StringBuilder()
                Dim intProfondeur As Integer = 0
                Dim lstColonnes As New List(Of String)
                Dim blnCle As Boolean = False
                While Courant IsNot Nothing AndAlso Not (intProfondeur = 0 AndAlso (CourantEst(",") OrElse CourantEst(")")))
                    If CourantEst("PRIMARY") Then blnCle = True
                    If CourantEst("(") Then intProfondeur += 1
                    If CourantEst(")") Then intProfondeur -= 1
                    If intProfondeur > 0 AndAlso (Courant.Genre = Genre.Mot OrElse Courant.Genre = Genre.Crochet) Then lstColonnes.Add(Courant.Texte)
                    sb.Append(Nom(Courant)).Append(" ")
                    _i += 1
                End While
                If Not (blnCle AndAlso strCompteur IsNot Nothing AndAlso lstColonnes.Count = 1 AndAlso String.Equals(lstColonnes(0), strCompteur, StringComparison.OrdinalIgnoreCase)) Then
                    defs.Add(sb.ToString().Trim())
                End If
            Else
                defs.Add(DefinitionColonne(True, strCompteur))
            End If
        End While
        Ajouter(res, "CREATE TABLE " & Nom(strTable) & " (" & String.Join(", ", defs) & ")", strTable.Texte, False)
    End Sub

    Private Sub TraduireModificationTable(ByVal res As Resultat)
        _i += 2
        Dim strTable As Jeton = Courant
        _i += 1
        If CourantEst("ADD") Then
            _i += 1
            If CourantEst("CONSTRAINT") OrElse CourantEst("PRIMARY") OrElse CourantEst("FOREIGN") OrElse CourantEst("UNIQUE") Then
                ' SQLite adds no constraint to an existing table; the data stays as it is.
                Return
            End If
            If CourantEst("COLUMN") Then _i += 1
            While Courant IsNot Nothing
                If CourantEst(",") Then
                    _i += 1
                    Continue While
                End If
                Dim strCompteur As String = Nothing
                Ajouter(res, "ALTER TABLE " & Nom(strTable) & " ADD COLUMN " & DefinitionColonne(False, strCompteur), strTable.Texte, True)
            End While
        ElseIf CourantEst("DROP") Then
            _i += 1
            ' DROP CONSTRAINT yields no statement at all, whereas Access removes the constraint
            ' from the table.
            If CourantEst("CONSTRAINT") Then Return
            If CourantEst("COLUMN") Then _i += 1
            While Courant IsNot Nothing
                If CourantEst(",") Then
                    _i += 1
                    Continue While
                End If
                Ajouter(res, "ALTER TABLE " & Nom(strTable) & " DROP COLUMN " & Nom(Courant), strTable.Texte, True)
                _i += 1
            End While
        Else
            ' ALTER TABLE t RENAME ...: as written.
            Dim sb As New StringBuilder("ALTER TABLE " & Nom(strTable))
            While Courant IsNot Nothing
                sb.Append(" ").Append(Nom(Courant))
                _i += 1
            End While
            Ajouter(res, sb.ToString(), Nothing, False)
        End If
    End Sub

#End Region

End Class
