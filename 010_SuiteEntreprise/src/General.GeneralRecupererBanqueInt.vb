' Looks up a bank by its BIC code and fills the caller's form controls with its name, address
' lines and country, reporting the outcome through ByRef flags. The SQL query is built according
' to strDomaineApplication, which decides whether the bank's country must belong to a list read
' first from CODE_PAYS. The bank found is then compared with the caller's in-memory table
' objTableBanque. That comparison decides whether to reuse the existing name, to make up a new
' name with a numeric suffix, or to fill the controls directly. strLibelleBanqueInitial,
' blnMajBanque and blnActiverEventCboSelectChanged are shared with the caller and are updated on
' most exit paths.
Option Strict Off
Option Explicit On

Imports TurboDLL.BaseDeDonnees
Imports TurboDLL

Partial Module General

    ' Récupérer une banque dans la table des banques lors de la saisie d'un bic
    Public Sub GeneralRecupererBanqueInt(ByVal strDomaineApplication As String, ByVal strCodeBIC As String, ByVal objTableBanque As DataTable, ByRef strLibelleBanqueInitial As String, _
          Optional ByRef txtBoxAd1 As ControlUtil.TextboxAlphaNum = Nothing, Optional ByRef txtBoxAd2 As ControlUtil.TextboxAlphaNum = Nothing, Optional ByRef txtBoxAd3 As ControlUtil.TextboxAlphaNum = Nothing, _
          Optional ByRef comboPays As ControlUtil.ComboAlphaNum = Nothing, Optional ByRef blnMajBanque As Boolean = True, Optional ByVal intIdAncienneBanque As Integer = 0, _
          Optional ByRef blnActiverEventCboSelectChanged As Boolean = True, Optional ByVal blnEffectuerControles As Boolean = True, Optional ByRef txt As ControlUtil.TextboxAlphaNum = Nothing, _
          Optional ByRef txtSiege As ControlUtil.TextboxAlphaNum = Nothing)

        ' Filter and sort strings for DataTable.Select on objTableBanque; the columns they name
        ' depend on which columns that table has.
        Dim strExpressionWhere1 As String = ""
        Dim strExpressionWhere2 As String = ""

        Dim objTableBanqueBic As DataTable
        Dim strRequeteSql As String = ""
        Dim objTablePays As DataTable
        Dim strRequeteSqlPays As String
        Dim intCpt As Integer

        ' Suffix counter used when a unique bank name has to be made up; it starts at 1 on the
        ' first pass of the loop.
        Dim intIncr As Integer
        Dim objRowBanque() As DataRow
        Dim strLibelleBanque As String
        Dim strLibelleBanqueBase As String

        ' Leaves without touching any ByRef value when checks are on and the name box holds a
        ' non-empty text that differs from strLibelleBanqueInitial, so a name the user has changed
        ' is not overwritten. With checks off or no name box, the lookup always goes ahead.
        If blnEffectuerControles = True AndAlso txt IsNot Nothing AndAlso _
            (txt Is Nothing OrElse (txt IsNot Nothing AndAlso txt.Text <> strLibelleBanqueInitial AndAlso txt.Text <> "")) Then
            Exit Sub
        End If

        ' Only BICs of 8 or 11 characters are looked up; any other length skips straight to the
        ' final sync of strLibelleBanqueInitial.
        If strCodeBIC.Length = 8 OrElse strCodeBIC.Length = 11 Then

            ' Held False while the lookup runs; each path below sets it back to True, either
            ' directly or at the end of the If block.
            blnActiverEventCboSelectChanged = False

            ' Crypter le champs BQE_BIC passé en argument

            Select Case strDomaineApplication

                ' Restricts the search to banks whose country is flagged as EU or EEA in CODE_PAYS
                ' on the BPEURO database.
                Case "EUR"
                    ' Ajouter aux conditions la recherche des codes pays uniquement
                    ' de l'union européenne ou de l'espace économique européen
                    strRequeteSqlPays = "SELECT FOR_CODE FROM CODE_PAYS WHERE FOR_UE = true or FOR_EEE = true;"
                    objTablePays = New DataTable

                    ' The empty DataTable created above is replaced by whatever the query returns,
                    ' which may be Nothing.
                    objTablePays = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSqlPays, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True)

                    ' With no usable country list the lookup is abandoned, and both flags are set
                    ' to True before leaving.
                    If objTablePays Is Nothing OrElse objTablePays.Rows.Count = 0 Then

                        blnMajBanque = True
                        blnActiverEventCboSelectChanged = True
                        Exit Sub

                    Else

                        ' The BIC and the country codes are compared in their Crypter form, so the
                        ' query only matches if the columns hold values in that same form. The
                        ' first code opens the IN list, the loop adds the rest, and the list is
                        ' closed below. For example, codes X, Y and Z give IN ('Crypter(X)',
                        ' 'Crypter(Y)', 'Crypter(Z)').
                        strRequeteSql = "SELECT * FROM BANQUE WHERE BQE_BIC = '" & TurboDLL.General.Crypter(strCodeBIC) & "' AND BQE_CODEPAYS IN ('" & TurboDLL.General.Crypter(CStr(objTablePays.Rows(0)("FOR_CODE"))) & "'"
                        intCpt = 0

                        If objTablePays.Rows.Count > 1 Then

                            For intCpt = 1 To objTablePays.Rows.Count - 1

                                strRequeteSql = strRequeteSql & ", '" & TurboDLL.General.Crypter(CStr(objTablePays.Rows(intCpt)("FOR_CODE"))) & "'"

                            Next

                        End If

                        strRequeteSql = strRequeteSql & ") ORDER BY BQE_BIC;"

                    End If

                Case "INT"

                    ' No country restriction: any bank with this BIC matches.
                    strRequeteSql = "SELECT * FROM BANQUE WHERE BQE_BIC = '" & TurboDLL.General.Crypter(strCodeBIC) & "' ORDER BY BQE_BIC;"

                Case "FR"

                    ' Only banks whose country column equals the encrypted "FR" match.
                    strRequeteSql = "SELECT * FROM BANQUE WHERE BQE_BIC = '" & TurboDLL.General.Crypter(strCodeBIC) & "' AND BQE_CODEPAYS = '" & TurboDLL.General.Crypter("FR") & "' ORDER BY BQE_BIC;"

                Case "SCT"

                    ' Unlike EUR, every row of CODE_PAYS is used here, with no EU or EEA filter.
                    strRequeteSqlPays = "SELECT FOR_CODE FROM CODE_PAYS;"
                    objTablePays = New DataTable

                    objTablePays = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSqlPays, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True)

                    If objTablePays Is Nothing OrElse objTablePays.Rows.Count = 0 Then

                        blnMajBanque = True
                        blnActiverEventCboSelectChanged = True
                        Exit Sub

                    Else

                        strRequeteSql = "SELECT * FROM BANQUE WHERE BQE_BIC = '" & TurboDLL.General.Crypter(strCodeBIC) & "' AND BQE_CODEPAYS IN ('" & TurboDLL.General.Crypter(CStr(objTablePays.Rows(0)("FOR_CODE"))) & "'"

                        If objTablePays.Rows.Count > 1 Then
                            For intCpt = 1 To objTablePays.Rows.Count - 1

                                strRequeteSql = strRequeteSql & ", '" & TurboDLL.General.Crypter(CStr(objTablePays.Rows(intCpt)("FOR_CODE"))) & "'"

                            Next
                        End If

                        strRequeteSql = strRequeteSql & ") ORDER BY BQE_BIC;"

                    End If

                Case "SDD"

                    ' Same country list and query as SCT: every code in CODE_PAYS.
                    strRequeteSqlPays = "SELECT FOR_CODE FROM CODE_PAYS;"
                    objTablePays = New DataTable

                    objTablePays = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSqlPays, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True)

                    If objTablePays Is Nothing OrElse objTablePays.Rows.Count = 0 Then

                        blnMajBanque = True
                        blnActiverEventCboSelectChanged = True
                        Exit Sub

                    Else

                        strRequeteSql = "SELECT * FROM BANQUE WHERE BQE_BIC = '" & TurboDLL.General.Crypter(strCodeBIC) & "' AND BQE_CODEPAYS IN ('" & TurboDLL.General.Crypter(CStr(objTablePays.Rows(0)("FOR_CODE"))) & "'"

                        If objTablePays.Rows.Count > 1 Then
                            For intCpt = 1 To objTablePays.Rows.Count - 1

                                strRequeteSql = strRequeteSql & ", '" & TurboDLL.General.Crypter(CStr(objTablePays.Rows(intCpt)("FOR_CODE"))) & "'"

                            Next
                        End If

                        strRequeteSql = strRequeteSql & ") ORDER BY BQE_BIC;"

                    End If

            End Select

            objTableBanqueBic = New DataTable

            ' The bank itself is read from BPBQUEINT, whereas the country lists come from BPEURO.
            objTableBanqueBic = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSql, TurboDLL.BaseDeDonnees.ListeBDD.BPBQUEINT, True)


            If objTableBanqueBic Is Nothing Then

                ' The lookup returned no table at all. Only blnMajBanque changes here; the event
                ' flag is set back to True after the If block.
                blnMajBanque = True


            ElseIf objTableBanqueBic.Rows.Count = 0 OrElse objTableBanqueBic.Rows(0)("BQE_NOM") Is DBNull.Value Then

                ' No bank found, or the first row has no name. The fields are cleared and the
                ' country combo is enabled so the user can enter the bank by hand.
                If txt IsNot Nothing Then txt.ResetText()
                If txtBoxAd1 IsNot Nothing Then txtBoxAd1.ResetText()
                If txtBoxAd2 IsNot Nothing Then txtBoxAd2.ResetText()
                If txtBoxAd3 IsNot Nothing Then txtBoxAd3.ResetText()
                If txtSiege IsNot Nothing Then txtSiege.ResetText()
                If comboPays IsNot Nothing Then
                    blnActiverEventCboSelectChanged = True
                    comboPays.Enabled = True
                End If
                blnMajBanque = False

            Else
                intIncr = 0
                ' Only the first returned row is read, both here and in every fill below.
                strLibelleBanque = TurboDLL.General.DeCrypter(CStr(objTableBanqueBic.Rows(0)("BQE_NOM")))
                If Not objTableBanque Is Nothing AndAlso objTableBanque.Rows.Count <> 0 Then

                    ' The filter adapts to the caller's table layout. If none of the three column
                    ' sets is present, the filter stays empty and Select returns every current
                    ' row.
                    If objTableBanque.Columns.Contains("BQE_NOM") And objTableBanque.Columns.Contains("BQE_BIC") Then

                        ' Single quotes are doubled so that names containing an apostrophe remain
                        ' valid DataTable expressions.
                        strExpressionWhere1 = "BQE_NOM = '" & strLibelleBanque.Replace("'", "''") & "' AND BQE_BIC = '" & strCodeBIC.Replace("'", "''") & "'"
                        strExpressionWhere2 = "BQE_NOM ASC, BQE_BIC ASC"

                    ElseIf objTableBanque.Columns.Contains("DOS_BANQUE") And objTableBanque.Columns.Contains("DOS_BIC") Then

                        strExpressionWhere1 = "DOS_BANQUE = '" & strLibelleBanque.Replace("'", "''") & "' AND DOS_BIC = '" & strCodeBIC.Replace("'", "''") & "'"
                        strExpressionWhere2 = "DOS_BANQUE ASC, DOS_BIC ASC"

                    ElseIf objTableBanque.Columns.Contains("DOS_BANQUE") And Not objTableBanque.Columns.Contains("DOS_BIC") Then

                        strExpressionWhere1 = "DOS_BANQUE = '" & strLibelleBanque.Replace("'", "''") & "'"
                        strExpressionWhere2 = "DOS_BANQUE ASC"

                    End If


                    ' CurrentRows leaves deleted rows out of the match.
                    objRowBanque = objTableBanque.Select(strExpressionWhere1, strExpressionWhere2, DataViewRowState.CurrentRows)

                    ' The same name and BIC already exist in the caller's table. The address boxes
                    ' are filled, but the name box and the country combo are left as they are.
                    If objRowBanque.Length <> 0 Then

                        blnActiverEventCboSelectChanged = True
                        If txtSiege IsNot Nothing Then
                            txtSiege.ResetText()
                        End If
                        blnMajBanque = False

                        If txtBoxAd1 IsNot Nothing Then txtBoxAd1.Text = TurboDLL.General.DeCrypter(CStr(objTableBanqueBic.Rows(0)("BQE_AD1")))
                        If txtBoxAd2 IsNot Nothing Then txtBoxAd2.Text = TurboDLL.General.DeCrypter(CStr(objTableBanqueBic.Rows(0)("BQE_AD2")))
                        If txtBoxAd3 IsNot Nothing Then txtBoxAd3.Text = TurboDLL.General.DeCrypter(CStr(objTableBanqueBic.Rows(0)("BQE_AD3")))
                        ' The head-office box gets the three address lines joined by single
                        ' spaces, for example "A1", "A2" and "A3" give "A1 A2 A3".
                        If txtSiege IsNot Nothing Then txtSiege.Text = TurboDLL.General.DeCrypter(CStr(objTableBanqueBic.Rows(0)("BQE_AD1"))) & " " & TurboDLL.General.DeCrypter(CStr(objTableBanqueBic.Rows(0)("BQE_AD2"))) & " " & TurboDLL.General.DeCrypter(CStr(objTableBanqueBic.Rows(0)("BQE_AD3")))

                        If objRowBanque.Length > 0 AndAlso objTableBanque.Columns.Contains("BQE_NOM") Then strLibelleBanqueInitial = CStr(objRowBanque(0)("BQE_NOM"))
                        ' When a name box is given, its text takes precedence over the name from
                        ' the table.
                        If txt IsNot Nothing Then strLibelleBanqueInitial = txt.Text

                        Exit Sub

                    Else

                        ' Looks for the same name under another BIC. With only a DOS_BANQUE column
                        ' no second Select runs, so objRowBanque keeps the empty result from above
                        ' and the code falls through to the plain fill.
                        If objTableBanque.Columns.Contains("BQE_NOM") And objTableBanque.Columns.Contains("BQE_BIC") Then

                            strExpressionWhere1 = "BQE_NOM = '" & strLibelleBanque.Replace("'", "''") & "' AND BQE_BIC <> '" & strCodeBIC.Replace("'", "''") & " '"
                            strExpressionWhere2 = "BQE_NOM ASC, BQE_BIC ASC"
                            objRowBanque = objTableBanque.Select(strExpressionWhere1, strExpressionWhere2, DataViewRowState.CurrentRows)

                        ElseIf objTableBanque.Columns.Contains("DOS_BANQUE") And objTableBanque.Columns.Contains("DOS_BIC") Then

                            strExpressionWhere1 = "DOS_BANQUE = '" & strLibelleBanque.Replace("'", "''") & "' AND DOS_BIC <> '" & strCodeBIC.Replace("'", "''") & "'"
                            strExpressionWhere2 = "DOS_BANQUE ASC, DOS_BIC ASC"
                            objRowBanque = objTableBanque.Select(strExpressionWhere1, strExpressionWhere2, DataViewRowState.CurrentRows)

                        End If

                        ' The name is already used by another BIC, so a new name is built as the
                        ' base plus a two-digit suffix.
                        If objRowBanque.Length <> 0 Then
                            strLibelleBanqueBase = TurboDLL.General.DeCrypter(CStr(objTableBanqueBic.Rows(0)("BQE_NOM")))
                            ' The base is cut to VERSION_MAJ characters before the suffix is
                            ' added, so the result is at most VERSION_MAJ + 3 characters while the
                            ' counter stays below 100.
                            If strLibelleBanqueBase.Length > VERSION_MAJ Then
                                strLibelleBanqueBase = strLibelleBanqueBase.Substring(0, VERSION_MAJ)
                            End If

                            ' Tries "-01", "-02" and so on until no row in the caller's table
                            ' carries that name. For example, if "BANQUE-01" exists but
                            ' "BANQUE-02" does not, the result is "BANQUE-02". Only the name is
                            ' checked here, not the BIC.
                            Do

                                intIncr = intIncr + 1
                                If intIncr < 10 Then
                                    strLibelleBanque = strLibelleBanqueBase & "-0" & intIncr
                                Else
                                    strLibelleBanque = strLibelleBanqueBase & "-" & intIncr
                                End If

                                ' BQE_NOM is preferred; DOS_BANQUE is used only when BQE_NOM is
                                ' absent.
                                If objTableBanque.Columns.Contains("BQE_NOM") Then

                                    strExpressionWhere1 = "BQE_NOM = '" & strLibelleBanque.Replace("'", "''") & "'"
                                    strExpressionWhere2 = "BQE_NOM"

                                ElseIf objTableBanque.Columns.Contains("DOS_BANQUE") Then

                                    strExpressionWhere1 = "DOS_BANQUE = '" & strLibelleBanque.Replace("'", "''") & "'"
                                    strExpressionWhere2 = "DOS_BANQUE"

                                End If
                                objRowBanque = objTableBanque.Select(strExpressionWhere1, strExpressionWhere2, DataViewRowState.CurrentRows)

                            Loop While objRowBanque.Length <> 0

                            ' The name box receives the made-up suffixed name rather than the name
                            ' stored in the database.
                            If txt IsNot Nothing Then txt.Text = strLibelleBanque
                            If txtBoxAd1 IsNot Nothing Then txtBoxAd1.Text = TurboDLL.General.DeCrypter(CStr(objTableBanqueBic.Rows(0)("BQE_AD1")))
                            If txtBoxAd2 IsNot Nothing Then txtBoxAd2.Text = TurboDLL.General.DeCrypter(CStr(objTableBanqueBic.Rows(0)("BQE_AD2")))
                            If txtBoxAd3 IsNot Nothing Then txtBoxAd3.Text = TurboDLL.General.DeCrypter(CStr(objTableBanqueBic.Rows(0)("BQE_AD3")))
                            If txtSiege IsNot Nothing Then txtSiege.ResetText()
                            ' The event flag is set back to True before the country combo's value
                            ' is assigned.
                            blnActiverEventCboSelectChanged = True
                            If comboPays IsNot Nothing Then comboPays.SelectedValue = TurboDLL.General.DeCrypter(CStr(objTableBanqueBic.Rows(0)("BQE_CODEPAYS")))
                            blnMajBanque = False
                            ' strLibelleBanqueInitial records the suffixed name, unless a name box
                            ' is given, in which case its text is used.
                            If strLibelleBanque IsNot Nothing Then strLibelleBanqueInitial = strLibelleBanque
                            If txt IsNot Nothing Then strLibelleBanqueInitial = txt.Text
                            Exit Sub
                        End If

                    End If

                End If

                ' Plain fill, reached when the caller's table is empty or Nothing, or when neither
                ' the same entry nor a name clash was found in it.
                If txt IsNot Nothing Then txt.Text = TurboDLL.General.DeCrypter(CStr(objTableBanqueBic.Rows(0)("BQE_NOM")))
                If txtBoxAd1 IsNot Nothing Then txtBoxAd1.Text = TurboDLL.General.DeCrypter(CStr(objTableBanqueBic.Rows(0)("BQE_AD1")))
                If txtBoxAd2 IsNot Nothing Then txtBoxAd2.Text = TurboDLL.General.DeCrypter(CStr(objTableBanqueBic.Rows(0)("BQE_AD2")))
                If txtBoxAd3 IsNot Nothing Then txtBoxAd3.Text = TurboDLL.General.DeCrypter(CStr(objTableBanqueBic.Rows(0)("BQE_AD3")))
                If txtSiege IsNot Nothing Then txtSiege.ResetText()

                blnActiverEventCboSelectChanged = True
                If comboPays IsNot Nothing Then comboPays.SelectedValue = TurboDLL.General.DeCrypter(CStr(objTableBanqueBic.Rows(0)("BQE_CODEPAYS")))
                blnMajBanque = False
                ' strLibelleBanqueInitial is set to the decrypted database name, then replaced by
                ' the name box's text when there is one.
                strLibelleBanqueInitial = TurboDLL.General.DeCrypter(CStr(objTableBanqueBic.Rows(0)("BQE_NOM")))
                If txt IsNot Nothing Then strLibelleBanqueInitial = txt.Text

                Exit Sub
            End If

            ' Reached only after the "no table" and "no bank" branches, and restores the event
            ' flag there.
            blnActiverEventCboSelectChanged = True
        End If

        ' Also runs for BICs of the wrong length, keeping strLibelleBanqueInitial in step with the
        ' name box so the opening check compares against its current text.
        If txt IsNot Nothing Then strLibelleBanqueInitial = txt.Text

    End Sub

End Module
