' Reads a Coface Rating XML reply into a DataSet and fills a CofaceRatingInfosTireCoface with the
' debtor's identity, current score, trend, up to five past scores with their dates and a comment,
' and records an outcome code in Probleme. A reply with a single table is treated as an error
' answer, and only its return code is read. A reply with several tables is handled table by table,
' and the trend relies on REPONSE being met before CS_COTATION because it compares against the
' Cote stored from REPONSE. Failed checks overwrite Probleme in turn, so the last failing check
' decides the code.
Imports System.Xml
Imports System.Data

Partial Module CofaceRating1
    ''' <summary>
    ''' Permet de valoriser l'object CofaceRatingInfosTiré avec les informations retournées par Coface Rating
    ''' </summary>
    Public Function CofaceRatingRecupDonneesTire(ByVal ReaderXML As XmlTextReader, ByVal strSIREN As String, ByVal strNumSCRL As String) As CofaceRatingInfosTireCoface
        Dim ExtractDonnee As New CofaceRatingInfosTireCoface
        ' Starts True and is only cleared inside CS_COTATION; it decides whether Tendance is
        ' computed or left empty.
        Dim blnCofaceOK As Boolean = True
        Dim DernierCoef As String = ""

        Try
            'Insertion du retour XML pour le traiter
            Dim MonXML As New DataSet
            ' ReadXml infers one DataTable per repeating element name, which is how the reply's
            ' sections arrive as tables named REPONSE, CS_COTATION and CS_COMM.
            MonXML.ReadXml(ReaderXML)
            If Not MonXML.Tables Is Nothing AndAlso MonXML.Tables.Count() > 0 Then
                ' The number of tables separates a bare error answer (one table) from a full
                ' rating answer (several tables).
                Select Case MonXML.Tables.Count()
                    Case 1
                        For Each TableMonXML As DataTable In MonXML.Tables()
                            Select Case TableMonXML.TableName
                                Case "REPONSE"       'Réponse en erreur
                                    ' Only the first row is read: return code 01 gives "4" and 02
                                    ' gives "5"; any other code leaves Probleme Nothing, which the
                                    ' end of the method turns into "1".
                                    If TableMonXML.Rows(0)("CS_RET").ToString() = "01" Then ExtractDonnee.Probleme = "4"
                                    If TableMonXML.Rows(0)("CS_RET").ToString() = "02" Then ExtractDonnee.Probleme = "5"
                            End Select
                        Next
                    Case Is > 1
                        For Each TableMonXML As DataTable In MonXML.Tables()
                            Select Case TableMonXML.TableName
                                Case "REPONSE"
                                    Dim ProbleDonnee As String = ""
                                    'Vérif du N° SCRL
                                    ExtractDonnee.SCRL = TableMonXML.Rows(0)("CS_NSCRL")
                                    ' A blank expected SCRL skips the comparison; both sides are
                                    ' trimmed so padding alone is not a mismatch.
                                    If Trim(strNumSCRL) <> "" Then
                                        If Trim(TableMonXML.Rows(0)("CS_NSCRL")) <> Trim(strNumSCRL) Then
                                            ExtractDonnee.Probleme = "6"
                                            ProbleDonnee = "Incohérence des N°SCRL"
                                        End If
                                    End If
                                    ExtractDonnee.Cote = TableMonXML.Rows(0)("CS_COTEXP")
                                    ' The current score is checked with the flag False; a failing
                                    ' score sets "6", but the value stored just above is kept.
                                    If CofaceRatingControlerScore(TableMonXML.Rows(0)("CS_COTEXP"), False) = False Then
                                        ExtractDonnee.Probleme = "6"
                                        ProbleDonnee = "Score incorrecte"
                                    End If

                                    ExtractDonnee.RS = TableMonXML.Rows(0)("CS_RAISOC1")
                                    ' The second company-name line is appended after a space only
                                    ' when it is not empty.
                                    If TableMonXML.Rows(0)("CS_RAISOC2").ToString() <> "" Then
                                        ExtractDonnee.RS += " " & TableMonXML.Rows(0)("CS_RAISOC2").ToString()
                                    End If
                                    ExtractDonnee.Adresse1 = TableMonXML.Rows(0)("CS_ADR1")
                                    ExtractDonnee.Adresse2 = TableMonXML.Rows(0)("CS_ADR2")
                                    ExtractDonnee.CP = TableMonXML.Rows(0)("CS_CPOS")
                                    ExtractDonnee.Ville = TableMonXML.Rows(0)("CS_VILLE")
                                    ExtractDonnee.SIREN = TableMonXML.Rows(0)("CS_SIREN")
                                    ' An invalid SIREN of all zeros gives "4"; any other invalid
                                    ' SIREN gives "6".
                                    If General.GeneralControlerSiren(TableMonXML.Rows(0)("CS_SIREN")) = False Then
                                        If TableMonXML.Rows(0)("CS_SIREN").ToString() = "000000000" Then
                                            ExtractDonnee.Probleme = "4"
                                        Else
                                            ExtractDonnee.Probleme = "6"
                                        End If
                                    End If
                                    ' A mismatch with the caller's SIREN forces "6", overriding a
                                    ' "4" set just above; a blank caller SIREN skips this check.
                                    If Trim(strSIREN) <> "" Then
                                        If Trim(TableMonXML.Rows(0)("CS_SIREN")) <> Trim(strSIREN) Then
                                            ExtractDonnee.Probleme = "6"
                                            ProbleDonnee = "Incohérance des SIREN"
                                        End If
                                    End If
                                    ExtractDonnee.Tel = TableMonXML.Rows(0)("CS_TEL")
                                    ExtractDonnee.MAIL = TableMonXML.Rows(0)("CS_ADRMAIL")


                                Case "CS_COTATION"
                                    ' The last row is taken as the latest rating; the trend is
                                    ' computed only when it and the stored Cote both pass the
                                    ' score check and are numeric.
                                    If CofaceRatingControlerScore(TableMonXML.Rows(TableMonXML.Rows.Count - 1)("CS_COTEXP"), False) = True Then
                                        If IsNumeric(TableMonXML.Rows(TableMonXML.Rows.Count - 1)("CS_COTEXP")) = False OrElse CofaceRatingControlerScore(ExtractDonnee.Cote, False) = False OrElse IsNumeric(ExtractDonnee.Cote) = False Then
                                            blnCofaceOK = False
                                        End If
                                    Else
                                        blnCofaceOK = False
                                    End If
                                    If blnCofaceOK = True Then
                                        DernierCoef = TableMonXML.Rows(TableMonXML.Rows.Count - 1)("CS_COTEXP")
                                        ' The late-bound subtraction turns both values into
                                        ' numbers, so a Cote of 7 against a last rating of 5 gives
                                        ' 2 and "+", while 5 against 7 gives -2 and "-".
                                        Select Case ExtractDonnee.Cote - DernierCoef
                                            Case 0                        'Pas de changement
                                                ExtractDonnee.Tendance = "="
                                            Case Is < 0                   'Baisse
                                                ExtractDonnee.Tendance = "-"
                                            Case Is > 0                  'Augmentation
                                                ExtractDonnee.Tendance = "+"
                                        End Select
                                    Else
                                        ' An empty Tendance marks a trend that could not be
                                        ' computed.
                                        ExtractDonnee.Tendance = ""
                                    End If
                                    Dim Ind As Integer = 1
                                    ' Rows are walked from last to first, so slot 1 gets the last
                                    ' row and slot 2 the one before it; Ind values above 5 match
                                    ' no case, so with 7 rows the first two rows are ignored.
                                    For i As Integer = TableMonXML.Rows.Count - 1 To 0 Step -1
                                        Select Case Ind
                                            Case 1
                                                ' A date is kept only if its trimmed value is
                                                ' numeric and its raw length is exactly 8;
                                                ' characters 1–2, 3–4 and 5–8 are joined with
                                                ' slashes, so ABCDEFGH becomes AB/CD/EFGH, and
                                                ' otherwise the DA slot is left untouched.
                                                If IsNumeric(Trim(TableMonXML.Rows(i)("CS_DATCOT"))) = True AndAlso Len(TableMonXML.Rows(i)("CS_DATCOT")) = 8 Then
                                                    ExtractDonnee.DA1 = Mid(TableMonXML.Rows(i)("CS_DATCOT"), 1, 2) & "/" & Mid(TableMonXML.Rows(i)("CS_DATCOT"), 3, 2) & "/" & Mid(TableMonXML.Rows(i)("CS_DATCOT"), 5, 4)
                                                End If
                                                ' Past scores are checked with the flag True, unlike
                                                ' the current score; a failing score leaves the CA
                                                ' slot untouched even when its date was stored.
                                                If CofaceRatingControlerScore(TableMonXML.Rows(i)("CS_COTEXP"), True) = True Then
                                                    ExtractDonnee.CA1 = TableMonXML.Rows(i)("CS_COTEXP")
                                                End If
                                            Case 2
                                                If IsNumeric(Trim(TableMonXML.Rows(i)("CS_DATCOT"))) = True AndAlso Len(TableMonXML.Rows(i)("CS_DATCOT")) = 8 Then
                                                    ExtractDonnee.DA2 = Mid(TableMonXML.Rows(i)("CS_DATCOT"), 1, 2) & "/" & Mid(TableMonXML.Rows(i)("CS_DATCOT"), 3, 2) & "/" & Mid(TableMonXML.Rows(i)("CS_DATCOT"), 5, 4)
                                                End If
                                                If CofaceRatingControlerScore(TableMonXML.Rows(i)("CS_COTEXP"), True) = True Then
                                                    ExtractDonnee.CA2 = TableMonXML.Rows(i)("CS_COTEXP")
                                                End If
                                            Case 3
                                                If IsNumeric(Trim(TableMonXML.Rows(i)("CS_DATCOT"))) = True AndAlso Len(TableMonXML.Rows(i)("CS_DATCOT")) = 8 Then
                                                    ExtractDonnee.DA3 = Mid(TableMonXML.Rows(i)("CS_DATCOT"), 1, 2) & "/" & Mid(TableMonXML.Rows(i)("CS_DATCOT"), 3, 2) & "/" & Mid(TableMonXML.Rows(i)("CS_DATCOT"), 5, 4)
                                                End If
                                                If CofaceRatingControlerScore(TableMonXML.Rows(i)("CS_COTEXP"), True) = True Then
                                                    ExtractDonnee.CA3 = TableMonXML.Rows(i)("CS_COTEXP")
                                                End If
                                            Case 4
                                                If IsNumeric(Trim(TableMonXML.Rows(i)("CS_DATCOT"))) = True AndAlso Len(TableMonXML.Rows(i)("CS_DATCOT")) = 8 Then
                                                    ExtractDonnee.DA4 = Mid(TableMonXML.Rows(i)("CS_DATCOT"), 1, 2) & "/" & Mid(TableMonXML.Rows(i)("CS_DATCOT"), 3, 2) & "/" & Mid(TableMonXML.Rows(i)("CS_DATCOT"), 5, 4)
                                                End If
                                                If CofaceRatingControlerScore(TableMonXML.Rows(i)("CS_COTEXP"), True) = True Then
                                                    ExtractDonnee.CA4 = TableMonXML.Rows(i)("CS_COTEXP")
                                                End If
                                            Case 5
                                                If IsNumeric(Trim(TableMonXML.Rows(i)("CS_DATCOT"))) = True AndAlso Len(TableMonXML.Rows(i)("CS_DATCOT")) = 8 Then
                                                    ExtractDonnee.DA5 = Mid(TableMonXML.Rows(i)("CS_DATCOT"), 1, 2) & "/" & Mid(TableMonXML.Rows(i)("CS_DATCOT"), 3, 2) & "/" & Mid(TableMonXML.Rows(i)("CS_DATCOT"), 5, 4)
                                                End If
                                                If CofaceRatingControlerScore(TableMonXML.Rows(i)("CS_COTEXP"), True) = True Then
                                                    ExtractDonnee.CA5 = TableMonXML.Rows(i)("CS_COTEXP")
                                                End If
                                        End Select

                                        ' Ind advances for every row, even when nothing was
                                        ' stored, so each slot stays tied to its row position.
                                        Ind += 1
                                    Next

                                Case "CS_COMM"
                                    For Each Ligne As DataRow In TableMonXML.Rows
                                        ' Only the first column of each row is used, and each
                                        ' piece is followed by a space, so the comment ends with a
                                        ' trailing space.
                                        ExtractDonnee.Commentaire += Ligne.ItemArray(0).ToString() & " "
                                    Next

                            End Select

                        Next
                End Select

            Else
                ' An empty reply returns at once with code "2".
                ExtractDonnee.Probleme = "2"
                Return ExtractDonnee
            End If
            ' The reader is closed only once parsing has finished without an exception.
            If ReaderXML IsNot Nothing Then ReaderXML.Close()
            If ExtractDonnee.Probleme Is Nothing Then ' si problème plus haut, on ne change pas la valeur
                ' Code "1" covers a single-table answer whose return code was neither 01 nor 02,
                ' and "0" a full answer in which no check failed.
                If MonXML.Tables.Count = 1 Then
                    ExtractDonnee.Probleme = "1"
                Else
                    ExtractDonnee.Probleme = "0"
                End If
            End If
        Catch ex As Exception
            ' Any exception, such as a missing column or a REPONSE table with no rows, gives "2"
            ' unless a code was already set; the fields filled before the exception are kept.
            If ExtractDonnee.Probleme Is Nothing Then ExtractDonnee.Probleme = "2"
        End Try
        ' The object is returned in every case that reaches here, and the caller reads Probleme to
        ' judge how far its fields can be used.
        Return ExtractDonnee
    End Function

End Module
