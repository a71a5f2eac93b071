' Saves each row of the lower grid, objTableGrilleBas, as a group entry in the table that belongs
' to the payment module named in TurboDLL.General.gstrModuleSelectionne. Enregistrer builds one
' INSERT statement per row from that module's column layout and the shared group name strGroupe.
' It then picks the module's database and passes the whole list in a single ExecuterTransaction
' call. Saving is triggered from FormClosing, which keeps the form open when it fails. The form
' also turns Enter into Tab and routes help requests to the main form.
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports System.Globalization

Partial Public Class FormMultiAjoutGroup
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Turns a cell value into an integer literal that can be spliced into SQL text, or the bare
    ''' word NULL when it does not parse. The value goes through the invariant culture both ways, so
    ''' the result never depends on the user's regional settings. With NumberStyles.Integer, "42"
    ''' gives 42, while "4.5" gives NULL. DBNull and Nothing both convert to an empty string, so
    ''' they also give NULL.
    ''' </summary>
    Private Shared Function EntierSql(ByVal valeur As Object) As String
        Dim nombre As Long
        If Long.TryParse(Convert.ToString(valeur, CultureInfo.InvariantCulture), NumberStyles.Integer, CultureInfo.InvariantCulture, nombre) Then
            Return nombre.ToString(CultureInfo.InvariantCulture)
        End If
        Return "NULL"
    End Function

    ''' <summary>
    ''' Returns True when the transaction call reports a non-negative result. The SQL is built row
    ''' by row, and the shape of each statement depends on the selected module. Text values have
    ''' every single quote doubled, so l'agence becomes 'l''agence'. If the selected module matches
    ''' no case, each row adds an empty string to the list and BaseSQL stays Nothing.
    ''' </summary>
    Private Function Enregistrer() As Boolean
        Dim coll As New List(Of String)
        For Each objRow As DataRow In objTableGrilleBas.Rows
            Dim conditionAuto As String = ""
            ' The module is read on every row, although only the grid contents change between
            ' rows.
            Select Case TurboDLL.General.gstrModuleSelectionne
                ' Both SEPA direct-debit variants share one layout. The value order must mirror
                ' the column list: the four scheduling columns are added only for automatic rows,
                ' and ID_MANDAT always comes last.
                Case ListeModule.ModuleSEPADebitDirect.ValeurModule, ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                    conditionAuto = "INSERT INTO REPERE_DESTINATAIRE ( " &
                                                    "ID_DEST" &
                                                    ", DOD_CODE" &
                                                    ", DEST_REPERE" &
                                                    ", DEST_MONTANT" &
                                                    ", DEST_DEVISE" &
                                                    ", DEST_REF_ID" &
                                                    ", DEST_RI" &
                                                    ", DEST_AUTO" &
                                                    ", " &
                                                    ""
                    ' The four extra column names end with a comma, so ID_MANDAT can follow
                    ' directly in both the automatic and the plain forms.
                    If CBool(objRow.Item("AUTO")) Then
                        conditionAuto &= "DEST_PERIODICITE" &
                                                    ", DEST_PREMIER_AVP" &
                                                    ", DEST_NB_AVP" &
                                                    ", DEST_FIN_AVP,"
                    End If
                    ' Here the account and element identifiers are placed inside quotes. REF fills
                    ' DEST_REF_ID and LIBELLE_MOTIF fills DEST_RI, so REF is written first.
                    conditionAuto &=
                                                    "ID_MANDAT " &
                                                    ") VALUES ( '" & EntierSql(objRow.Item("ID_ELEMENT")) & "'" &
                                                    ", '" & EntierSql(objRow.Item("ID_COMPTE")) & "'" &
                                                    ", '" & Replace(strGroupe, "'", "''") & "'" &
                                                    ", " & General.TransformerMontant(objRow.Item("MONTANT"), False, 2) &
                                                    ", '" & Replace(objRow.Item("DEVISE").ToString, "'", "''") & "', "

                    ' An empty or missing reference is stored as SQL NULL rather than as an empty
                    ' string.
                    If IsNothing(objRow.Item("REF")) OrElse objRow.Item("REF").ToString = "" Then
                        conditionAuto &= "NULL, "
                    Else
                        conditionAuto &= "'" & Replace(objRow.Item("REF").ToString, "'", "''") & "', "
                    End If
                    If IsNothing(objRow.Item("LIBELLE_MOTIF")) OrElse objRow.Item("LIBELLE_MOTIF").ToString = "" Then
                        conditionAuto &= "NULL, "
                    Else
                        conditionAuto &= "'" & Replace(objRow.Item("LIBELLE_MOTIF").ToString, "'", "''") & "', "
                    End If
                    ' Automatic rows write -1 to DEST_AUTO, then periodicity, first date, count
                    ' and end date, in the same order as the optional columns listed above.
                    If CBool(objRow.Item("AUTO")) Then
                        conditionAuto &= "-1,"   'auto
                        conditionAuto &= EntierSql(objRow.Item("PERIODICITE")) & ", "   'periodicite
                        conditionAuto &= TurboDLL.General.FormaterDate(objRow.Item("DATE_PREM_PREL"), False) & ", "  ' premier
                        ' TYPE_PREL_AUTO decides how the series ends. A value of 2 stores the
                        ' NB_TOTAL count. A value of 1 stores a count of 0 for an unlimited
                        ' series. Any other value stores a NULL count.
                        If CInt(objRow.Item("TYPE_PREL_AUTO")) = 2 Then     'date premier
                            conditionAuto &= EntierSql(objRow.Item("NB_TOTAL")) & ", "
                        ElseIf CInt(objRow.Item("TYPE_PREL_AUTO")) = 1 Then ' illimite
                            conditionAuto &= "0, "
                        Else
                            conditionAuto &= "NULL, "                       'fin date
                        End If
                        ' Only type 3 stores an end date, from DATE_DERNIER_PREL; every other type
                        ' leaves DEST_FIN_AVP NULL.
                        If CInt(objRow.Item("TYPE_PREL_AUTO")) = 3 Then     ' derniere
                            conditionAuto &= TurboDLL.General.FormaterDate(objRow.Item("DATE_DERNIER_PREL"), False) & ", "
                        Else
                            conditionAuto &= "NULL, "
                        End If
                    Else
                        ' A non-automatic row writes 0 for DEST_AUTO, and the NULL that follows
                        ' fills ID_MANDAT.
                        conditionAuto &= "0,"
                    End If
                    conditionAuto &= "NULL"
                    conditionAuto &= ");"

                ' The older direct-debit layout stores the currency as the fixed literal 'E' and
                ' the flag as TRUE or FALSE. Here the label column comes before the reference
                ' column, and periodicity is the last optional column.
                Case ListeModule.ModulePrelevement.ValeurModule
                    conditionAuto = "INSERT INTO REPERE_DESTINATAIRE ( " &
                                                    "ID_DEST" &
                                                     ", DOD_CODE" &
                                                     ", DEST_REPERE" &
                                                     ", DEST_MONTANT" &
                                                     ", DEST_MONNAIE" &
                                                     ", DEST_LIBELLE" &
                                                     ", DEST_REF" &
                                                     ", DEST_AUTO " &
                                                     ""
                    ' The optional column names begin with a comma, because DEST_AUTO in the base
                    ' list has no trailing comma.
                    If CBool(objRow.Item("AUTO")) Then
                        conditionAuto &= ", DEST_PREMIER_AVP" &
                                                          ", DEST_NB_AVP" &
                                                          ", DEST_FIN_AVP" &
                                                          ", DEST_PERIODICITE"

                    End If
                    conditionAuto &= ") VALUES ( " & EntierSql(objRow.Item("ID_ELEMENT")) & ", " & EntierSql(objRow.Item("ID_COMPTE")) & ", '" & Replace(strGroupe, "'", "''") & "', " &
                                          General.TransformerMontant(objRow.Item("MONTANT"), False, 2) & ", 'E', "
                    ' The label is written before the reference here, to match DEST_LIBELLE
                    ' preceding DEST_REF in the column list.
                    If IsNothing(objRow.Item("LIBELLE_MOTIF")) OrElse objRow.Item("LIBELLE_MOTIF").ToString = "" Then
                        conditionAuto &= "NULL, "
                    Else
                        conditionAuto &= "'" & Replace(objRow.Item("LIBELLE_MOTIF").ToString, "'", "''") & "', "
                    End If
                    If IsNothing(objRow.Item("REF")) OrElse objRow.Item("REF").ToString = "" Then
                        conditionAuto &= "NULL, "
                    Else
                        conditionAuto &= "'" & Replace(objRow.Item("REF").ToString, "'", "''") & "',"
                    End If
                    ' In this layout periodicity comes after the end date, so its value is
                    ' appended last. The same 1, 2 and 3 rules for TYPE_PREL_AUTO apply as in the
                    ' SEPA case.
                    If CBool(objRow.Item("AUTO")) Then
                        conditionAuto &= "TRUE,"   'auto
                        conditionAuto &= TurboDLL.General.FormaterDate(objRow.Item("DATE_PREM_PREL"), False) & ", "   ' premier
                        If CInt(objRow.Item("TYPE_PREL_AUTO")) = 2 Then     'date premier
                            conditionAuto &= EntierSql(objRow.Item("NB_TOTAL")) & ", "
                        ElseIf CInt(objRow.Item("TYPE_PREL_AUTO")) = 1 Then ' illimite
                            conditionAuto &= "0, "
                        Else
                            conditionAuto &= "NULL, "                       'fin date
                        End If
                        If CInt(objRow.Item("TYPE_PREL_AUTO")) = 3 Then     ' derniere
                            conditionAuto &= TurboDLL.General.FormaterDate(objRow.Item("DATE_DERNIER_PREL"), False) & ", "
                        Else
                            conditionAuto &= "NULL, "
                        End If
                        conditionAuto &= EntierSql(objRow.Item("PERIODICITE"))   'periodicite
                    Else
                        ' Non-automatic rows close the value list right after FALSE, because no
                        ' optional columns were named.
                        conditionAuto &= "FALSE"
                    End If
                    conditionAuto &= ");"
                ' Plain transfers insert into REPERE_BENEFICIAIRE with no scheduling columns. The
                ' currency is the fixed 'E', and the label is written before the reference.
                Case ListeModule.ModuleVirement.ValeurModule
                    conditionAuto = "INSERT INTO REPERE_BENEFICIAIRE ( " &
                                                     "ID_BENEF" &
                                                     ", DOB_CODE" &
                                                     ", BENEF_REPERE" &
                                                     ", BENEF_MONTANT" &
                                                     ", BENEF_MONNAIE" &
                                                     ", BENEF_LIBELLE" &
                                                     ", BENEF_REF "
                    conditionAuto &= ") VALUES ( " & EntierSql(objRow.Item("ID_ELEMENT")) & ", " & EntierSql(objRow.Item("ID_COMPTE")) & ", '" & Replace(strGroupe, "'", "''") & "', " &
                                          General.TransformerMontant(objRow.Item("MONTANT"), False, 2) & ", 'E', "
                    If IsNothing(objRow.Item("LIBELLE_MOTIF")) OrElse objRow.Item("LIBELLE_MOTIF").ToString = "" Then
                        conditionAuto &= "NULL, "
                    Else
                        conditionAuto &= "'" & Replace(objRow.Item("LIBELLE_MOTIF").ToString, "'", "''") & "', "
                    End If
                    If IsNothing(objRow.Item("REF")) OrElse objRow.Item("REF").ToString = "" Then
                        ' This is the last value, so no comma follows it; the next line closes the
                        ' statement.
                        conditionAuto &= "NULL "
                    Else
                        conditionAuto &= "'" & Replace(objRow.Item("REF").ToString, "'", "''") & "'"
                    End If
                    conditionAuto &= ");"
                ' SEPA credit transfers take the currency from the row. The reference goes to
                ' BENEF_REF_ID and the label to BENEF_RI, with the label as the final value.
                Case ListeModule.ModuleSEPACreditTransfert.ValeurModule
                    conditionAuto = "INSERT INTO REPERE_BENEFICIAIRE ( " &
                                               "ID_BENEF, DOB_CODE" &
                                               ", BENEF_REPERE, BENEF_MONTANT" &
                                               ", BENEF_DEVISE" &
                                               ", BENEF_REF_ID" &
                                               ", BENEF_RI" &
                                               " "
                    conditionAuto &= ") VALUES ( " & EntierSql(objRow.Item("ID_ELEMENT")) & ", " & EntierSql(objRow.Item("ID_COMPTE")) & ", '" & Replace(strGroupe, "'", "''") & "', " &
                                          General.TransformerMontant(objRow.Item("MONTANT"), False, 2) & ", '" & Replace(objRow.Item("DEVISE").ToString, "'", "''") & "', "
                    If IsNothing(objRow.Item("REF")) OrElse objRow.Item("REF").ToString = "" Then
                        conditionAuto &= "NULL, "
                    Else
                        conditionAuto &= "'" & Replace(objRow.Item("REF").ToString, "'", "''") & "', "
                    End If
                    If IsNothing(objRow.Item("LIBELLE_MOTIF")) OrElse objRow.Item("LIBELLE_MOTIF").ToString = "" Then
                        conditionAuto &= "NULL "
                    Else
                        conditionAuto &= "'" & Replace(objRow.Item("LIBELLE_MOTIF").ToString, "'", "''") & "'"
                    End If
                    conditionAuto &= ");"

                ' This module uses the CLSRequeteInsert builder instead of hand-built text. Column
                ' names and values are registered in pairs, so optional columns can be left out
                ' without breaking the order. Strings pass through CleanSqlArgument, and the
                ' currency is always EUR.
                Case ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                    Dim objSqlInsert As New CLSRequeteInsert("REPERE_DESTINATAIRE")

                    Dim nombreJoursAvantExp As Integer

                    objSqlInsert.addInteger("ID_DEST", TransformeCStr(objRow.Item("ID_ELEMENT"), False, True))
                    objSqlInsert.addInteger("DOD_CODE", TransformeCStr(objRow.Item("ID_COMPTE"), False, True))
                    objSqlInsert.addBrut("DEST_REPERE", "'" & CleanSqlArgument(strGroupe, False) & "'")
                    objSqlInsert.addBrut("DEST_MONTANT", General.TransformerMontant(objRow.Item("MONTANT"), False, 2))
                    objSqlInsert.addBrut("DEST_DEVISE", "'" & "EUR" & "'")

                    ' IsEmpty decides between NULL and a quoted, cleaned reference. LIBELLE_MOTIF
                    ' is handled the same way on the next statement.
                    objSqlInsert.addBrut("DEST_REF_ID", If(IsEmpty(objRow.Item("REF"), True), "NULL", "'" & CleanSqlArgument(TransformeCStr(objRow.Item("REF"), False, True), False) & "'"))

                    objSqlInsert.addBrut("DEST_RI", If(IsEmpty(objRow.Item("LIBELLE_MOTIF"), True), "NULL", "'" & CleanSqlArgument(TransformeCStr(objRow.Item("LIBELLE_MOTIF"), False, True), False) & "'"))

                    ' A missing or unparsable day count falls back to 0 through TransformeCInt.
                    ' Because only positive counts add the column, a row with 0 leaves
                    ' NB_JOURS_AVANT_EXPIRATION out of the statement entirely.
                    nombreJoursAvantExp = TransformeCInt(objRow.Item("NB_JOURS_AVANT_EXP"), 0)
                    If nombreJoursAvantExp > 0 Then
                        objSqlInsert.addInteger("NB_JOURS_AVANT_EXPIRATION", nombreJoursAvantExp.ToString)
                    End If

                    objSqlInsert.addBoolean("PAIEMENT_IMMEDIAT", TransformeCStr(objRow.Item("PAIEMENT_IMMEDIAT"), False, True))

                    objSqlInsert.addBoolean("MODIF_MONTANT_ACCEPTEE", TransformeCStr(objRow.Item("MODIF_MONTANT"), False, True))

                    Dim auto As Boolean = TransformeCBool(objRow.Item("AUTO"))
                    If auto Then
                        objSqlInsert.addInteger("DEST_AUTO", CStr(-1))
                        ' Dates are formatted as day/month/year with slash separators under the
                        ' invariant culture, so the text is the same on every workstation.
                        objSqlInsert.addDate("DEST_PREMIER_DRE", TransformeCDateTime(objRow.Item("DATE_PREM_PREL")).ToString("dd/MM/yyyy", CultureInfo.InvariantCulture))
                        ' Type 3 writes an explicit NULL count plus the end date. Type 2 writes
                        ' NB_TOTAL, and type 1 writes a count of 0. Any other type adds neither
                        ' DEST_NB_DRE nor DEST_FIN_DRE.
                        If TransformeCInt(objRow.Item("TYPE_PREL_AUTO"), 0) = 3 Then     ' derniere
                            objSqlInsert.addBrut("DEST_NB_DRE", "NULL")
                            objSqlInsert.addDate("DEST_FIN_DRE", TransformeCDateTime(objRow.Item("DATE_DERNIER_PREL")).ToString("dd/MM/yyyy", CultureInfo.InvariantCulture))
                        ElseIf TransformeCInt(objRow.Item("TYPE_PREL_AUTO"), 0) = 2 Then 'date premier
                            objSqlInsert.addInteger("DEST_NB_DRE", TransformeCStr(objRow.Item("NB_TOTAL"), False, True))
                        ElseIf TransformeCInt(objRow.Item("TYPE_PREL_AUTO"), 0) = 1 Then ' illimite
                            objSqlInsert.addInteger("DEST_NB_DRE", CStr(0))
                        End If
                        'combo periodicite 
                        objSqlInsert.addInteger("DEST_PERIODICITE", TransformeCStr(objRow.Item("PERIODICITE"), False, True))
                    Else
                        objSqlInsert.addInteger("DEST_AUTO", "0")
                    End If
                    ' The builder's output becomes the row's statement, so it joins the same list
                    ' as the hand-built statements.
                    conditionAuto = objSqlInsert.ToRequeteString(False, False)

                ' International, euro and MT101 transfers share one layout, and all three later
                ' use the VIRINT database.
                Case ListeModule.ModuleVIRINT.ValeurModule, ListeModule.ModuleVIREUR.ValeurModule, ListeModule.ModuleMT101.ValeurModule
                    conditionAuto = "INSERT INTO REPERE_BENEFICIAIRE ( " &
                                                    "ID_BENEF" &
                                                    ", DOB_CODE" &
                                                    ", BENEF_REPERE" &
                                                    ", BENEF_MONTANT" &
                                                    ", BENEF_DEVISE" &
                                                    ", BENEF_REF_OPE" &
                                                    ", BENEF_MOTIF1" &
                                                    ", BENEF_MOTIF2" &
                                                    ", BENEF_MOTIF3" &
                                                    ", BENEF_MOTIF4" &
                                                    ", BENEF_CODEPAYS_BDF" &
                                                    ", BENEF_AUTO" &
                                                    ", BENEF_PERIODICITE" &
                                                    ", BENEF_PREMIER_VIR" &
                                                    ", BENEF_NB_VIR" &
                                                    ", BENEF_FIN_VIR" &
                                                    ", BENEF_TOP_DATE" &
                                                    ", BENEF_ECO" &
                                                    ", BENEF_FRAIS" &
                                                    ", BENEF_MODE_REG" &
                                                    " "
                    conditionAuto &= ") VALUES ( " & EntierSql(objRow.Item("ID_ELEMENT")) & ", " & EntierSql(objRow.Item("ID_COMPTE")) & ", '" & Replace(strGroupe, "'", "''") & "', " &
                                          General.TransformerMontant(objRow.Item("MONTANT"), False, 2) & ", '" & Replace(objRow.Item("DEVISE").ToString, "'", "''") & "', "
                    If IsNothing(objRow.Item("REF")) OrElse objRow.Item("REF").ToString = "" Then
                        conditionAuto &= "NULL, "
                    Else
                        conditionAuto &= "'" & Replace(objRow.Item("REF").ToString, "'", "''") & "', "
                    End If
                    If IsNothing(objRow.Item("LIBELLE_MOTIF")) OrElse objRow.Item("LIBELLE_MOTIF").ToString = "" Then
                        ' An empty label gives four empty strings, not NULLs, for the four motif
                        ' columns.
                        conditionAuto &= "'', '', '', '', "
                    Else
                        ' The label is cut into four 35-character slices at positions 1, 36, 71
                        ' and 106. For an 80-character label, the slices hold characters 1 to 35,
                        ' 36 to 70, and 71 to 80, and the fourth is empty because Mid past the end
                        ' returns an empty string. Anything beyond character 140 is dropped.
                        conditionAuto &= "'" & Replace(Strings.Left(objRow.Item("LIBELLE_MOTIF").ToString, 35), "'", "''") & "', '" & Replace(Mid(objRow.Item("LIBELLE_MOTIF").ToString, 36, 35), "'", "''") & "', '" &
                        Replace(Mid(objRow.Item("LIBELLE_MOTIF").ToString, 71, 35), "'", "''") & "', '" & Replace(Mid(objRow.Item("LIBELLE_MOTIF").ToString, 106, 35), "'", "''") & "', "
                    End If
                    conditionAuto &= "'" & Replace(objRow.Item("CODE_PAYS_BDF").ToString, "'", "''") & "', "
                    ' These nine fixed values fill BENEF_AUTO through BENEF_MODE_REG in order.
                    ' They set the flag to 0, the five scheduling fields to NULL, and the last
                    ' three columns to the literals shown.
                    conditionAuto &= "0, NULL, NULL, NULL, NULL, NULL, '010', '14', '0' );"
            End Select
            ' Every row adds exactly one entry, so the list has as many statements as the grid has
            ' rows.
            coll.Add(conditionAuto)
        Next
        Dim BaseSQL As String = Nothing
        ' The target database follows the same module choice as the statement layout. VIREUR and
        ' MT101 fall through to the VIRINT database.
        Select Case TurboDLL.General.gstrModuleSelectionne
            Case ListeModule.ModulePrelevement.ValeurModule
                BaseSQL = ListeModule.ModulePrelevement.BDD
            Case ListeModule.ModuleSEPADebitDirect.ValeurModule
                BaseSQL = ListeModule.ModuleSEPADebitDirect.BDD
            Case ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                BaseSQL = ListeModule.ModuleSEPADebitDirectB2B.BDD
            Case ListeModule.ModuleSEPACreditTransfert.ValeurModule
                BaseSQL = ListeModule.ModuleSEPACreditTransfert.BDD
            Case ListeModule.ModuleVirement.ValeurModule
                BaseSQL = ListeModule.ModuleVirement.BDD
            Case ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                BaseSQL = ListeModule.ModuleSEPAmailRUBIS.BDD
            Case ListeModule.ModuleVIRINT.ValeurModule, ListeModule.ModuleVIREUR.ValeurModule, ListeModule.ModuleMT101.ValeurModule
                BaseSQL = ListeModule.ModuleVIRINT.BDD
        End Select

        ' The full list goes to ExecuterTransaction in a single call, and any negative result is
        ' reported to the caller as a failed save.
        If ExecuterTransaction(coll, BaseSQL, Nothing) < 0 Then Return False
        Return True
    End Function
    ''' <summary>
    ''' Saving happens while the form is closing, and only when the dialog result is OK or Yes.
    ''' Cancel or any other result closes the form without writing anything.
    ''' </summary>
    Private Sub FormMultiAjoutGroup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = DialogResult.OK OrElse Me.DialogResult = DialogResult.Yes Then
            ' On failure, message 8164 is shown and e.Cancel keeps the form open, so the grid
            ' contents stay available for another attempt.
            If Not Enregistrer() Then
                AlerteAfficherMessage(8164, "", "", "")
                e.Cancel = True
            End If
        End If
    End Sub
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Keys.Enter and Keys.Return are the same key value, so both tests catch the Enter key.
        ' Sending Tab moves focus to the next control instead of confirming the dialog.
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then
            SendKeys.Send("{TAB}")
        End If

    End Sub
    Private Sub FormTransfert_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' The help parameters are set first so that the main form's help handler, called next,
        ' uses them.
        AideMajParametres("-1", "#Copier", "")
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)

    End Sub
End Class
