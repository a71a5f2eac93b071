' Creates and edits bank entries (rows of ECRITURE) from the values typed into this form.
' AjouterEcritures inserts one row per occurrence of a repeated entry and ModifierEcriture
' rewrites an existing row. Both can also write a separate comment row whose ECR_NUM_04 points at
' the main entry. Both write the ECR_NUM they act on into the shared field intIdEcriture, which
' the help handler also reads to choose between creation and modification help. The remaining
' handlers cover window flashing, Enter-as-Tab navigation and context help.
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.Releve
Imports TurboDLL.AccesModules.ListeModule

Partial Public Class FormReleveCreerEcriture
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Inserts intNbEcr entries and returns False at the first failed statement or lookup. Rows
    ''' already inserted by earlier loop passes are not removed here. On success, intIdEcriture
    ''' holds the ECR_NUM found for the last occurrence.
    ''' </summary>
    Private Function AjouterEcritures(ByVal intNbEcr As Integer) As Boolean
        Dim strInsertStatement, strSQLQuery As String
        Dim intPrevu As Integer = 0
        Dim i, lngNombrePeriodes, lngNbeRepetitions As Integer
        Dim dtePeriodeDebut, dteperiodeFin As Date
        Dim datVal As Date
        Dim dteDebut As Date

        ' The operation code is kept with its quotes already applied, because it is pasted into
        ' the SQL as it stands. '91' is used when no type is chosen or no default is found.
        Dim strRestructOpe As String = "'91'"
        Dim typesOper As DataRow()
        Dim strWhere As String
        Dim strOrderBy As String

        If Not cboTypeOperation.EditValue Is Nothing Then
            ' In detailed mode the combo value is the code itself. Otherwise it is looked up in
            ' objTableTypesOperations, and the TYPE_OPE_DEFAUT of the first matching row is used
            ' unless it is null.
            If gblnCreationEcritureDetaille Then
                strRestructOpe = "'" & Replace(TransformeCStr(cboTypeOperation.EditValue, False, True), "'", "''") & "' "
            Else
                strWhere = "CODE_OPE_COMBO = '" & Replace(TransformeCStr(cboTypeOperation.EditValue, False, True), "'", "''") & "'"
                strOrderBy = "CODE_OPE_COMBO"
                typesOper = objTableTypesOperations.Select(strWhere, strOrderBy)
                If Not (typesOper Is Nothing OrElse typesOper.Length = 0) Then
                    If Not typesOper(0).Item("TYPE_OPE_DEFAUT") Is DBNull.Value Then
                        strRestructOpe = "'" & Replace(typesOper(0).Item("TYPE_OPE_DEFAUT").ToString, "'", "''") & "'"
                    End If
                End If
            End If
        End If


        ' ECR_PREV is stored as -1 when radPrev is checked and as 0 otherwise. The same value is
        ' used again in the lookup queries below.
        If radPrev.Checked = True Then
            intPrevu = -1
        Else
            intPrevu = 0
        End If

        strInsertStatement = ""


        Dim decalage As Integer

        ' Dates are rebuilt with DateSerial to drop the time part, so the day difference counts
        ' whole days only.
        dtePeriodeDebut = DateSerial(dtpDate.DateTime.Year, dtpDate.DateTime.Month, dtpDate.DateTime.Day)
        dteperiodeFin = DateSerial(dtpDateValeur.DateTime.Year, dtpDateValeur.DateTime.Month, dtpDateValeur.DateTime.Day)
        ' The gap between operation date and value date is kept for every occurrence. For example,
        ' an operation on the 10th with value on the 12th gives 2, so an occurrence on the 17th
        ' gets value date 19th.
        lngNombrePeriodes = DateDiff(DateInterval.Day, dtePeriodeDebut, dteperiodeFin)


        lngNbeRepetitions = 0
        dteDebut = dtePeriodeDebut
        datVal = Nothing

        ' With a single entry the step stays 0, so the loop uses the start date and
        ' txtnumPeriodicite is not read. With more entries, CInt throws if the text is not
        ' numeric.
        If intNbEcr > 1 Then
            lngNbeRepetitions = CInt(txtnumPeriodicite.Text)
        End If

        For i = 0 To intNbEcr - 1
            ' Index 0 steps by days. Index 1 steps by days and then applies
            ' DecalageProchaineDateOuvree. Any other index steps by months.
            If cboPerodicite.SelectedIndex = 0 Then
                dteDebut = dtePeriodeDebut.AddDays(lngNbeRepetitions * i)
            ElseIf cboPerodicite.SelectedIndex = 1 Then
                dteDebut = dtePeriodeDebut.AddDays(lngNbeRepetitions * i)
                decalage = DecalageProchaineDateOuvree(dteDebut)
                dteDebut = dteDebut.AddDays(decalage)
                ' The offset is also added to the base date, so every later occurrence is computed
                ' from the shifted base. With step 7 and an offset of 2 at i=1, occurrence i=2
                ' falls at start+2+14.
                dtePeriodeDebut = dtePeriodeDebut.AddDays(decalage)
            Else
                ' AddMonths clamps to the month's last day. With start 31 January and step 1, i=1
                ' gives the end of February.
                dteDebut = dtePeriodeDebut.AddMonths(lngNbeRepetitions * i)
            End If

            datVal = dteDebut.AddDays(lngNombrePeriodes)

            ' REL_NUM is filled only when blnIsFromRapprochement and blnOnlyOne are both set and
            ' objCreationEcriture.NumReleve is not blank. The other branch leaves the column out
            ' and quotes DOS_CODE.
            If blnIsFromRapprochement = True AndAlso blnOnlyOne = True AndAlso objCreationEcriture.NumReleve.Trim.Length > 0 Then
                strInsertStatement = "INSERT INTO ECRITURE (DOS_CODE, REL_NUM, ECR_DATEOPE, ECR_DATEVAL, ECR_PREV, ECR_MONTANT_TRANSMIS, ECR_LIBELLE, ECR_REF, ECR_NUMPIECE , ECR_CODEOPE ) " & _
                    "VALUES ( " & intIdCompte & ", '" & Replace(objCreationEcriture.NumReleve.Trim, "'", "''") & "', " & _
                FormaterDate(dteDebut, False) & ", " & _
                FormaterDate(datVal, False) & ", '" & intPrevu & "', " & _
                  txtMontant.getMontant & ", " & _
                  "'" & Replace(txtLibelle.Text, "'", "''") & "', '" & Replace(txtReference.Text, "'", "''") & "', '" & _
                  Replace(txtNumPiece.Text, "'", "''") & "', " & strRestructOpe & " );"
            Else
                strInsertStatement = "INSERT INTO ECRITURE ( DOS_CODE, ECR_DATEOPE, ECR_DATEVAL, ECR_PREV, ECR_MONTANT_TRANSMIS, ECR_LIBELLE, ECR_REF, ECR_NUMPIECE , ECR_CODEOPE ) " & _
                    "VALUES ( '" & intIdCompte.ToString & "', " & _
                FormaterDate(dteDebut, False) & ", " & _
                FormaterDate(datVal, False) & ", '" & intPrevu & "', " & _
                  txtMontant.getMontant & ", " & _
                  "'" & Replace(txtLibelle.Text, "'", "''") & "', '" & Replace(txtReference.Text, "'", "''") & "', '" & _
                  Replace(txtNumPiece.Text, "'", "''") & "', " & strRestructOpe & " );"

            End If

            ' A return of -1 from ExecuterRequete is treated as failure. Any other value lets the
            ' loop continue.
            If ExecuterRequete(strInsertStatement, ModuleReleve.BDD, True, Nothing, True, -1, Nothing) = -1 Then Return False

            ' The new row is found again by account, amount, forecast flag and both dates.
            ' Ordering by ECR_NUM DESC picks the highest number when older identical rows exist.
            strSQLQuery = "SELECT ECR_NUM from ECRITURE Where DOS_CODE = " & intIdCompte.ToString & _
            " AND ECR_MONTANT_TRANSMIS = " & txtMontant.getMontant & _
            " AND ECR_PREV = " & intPrevu.ToString & _
            " AND ECR_DATEOPE = " & FormaterDate(dteDebut, False) & _
            " AND ECR_DATEVAL = " & FormaterDate(datVal, False) & _
            " ORDER BY ECR_NUM DESC;"

            objTableTemp = Nothing
            objTableTemp = RecupererDonneesBase(strSQLQuery, ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)
            If objTableTemp Is Nothing Then Return False
            If objTableTemp.Rows.Count = 0 Then Return False

            intIdEcriture = CInt(objTableTemp.Rows(0).Item("ECR_NUM"))

            ' With a comment, the main row's ECR_NUM_04 is set to its own number. Then a second
            ' row is inserted with ECR_COMMENTAIRE = 1, ECR_NUM_04 equal to that number, and the
            ' comment text in ECR_COMPL.
            If txtCommentaire.Text <> "" Then
                strSQLQuery = "UPDATE ECRITURE SET ECR_NUM_04 = " & CStr(intIdEcriture) & _
                " WHERE ECR_NUM = " & CStr(intIdEcriture) & ";"
                If ExecuterRequete(strSQLQuery, ModuleReleve.BDD, True, Nothing, True, -1, Nothing) = -1 Then Return False

                strInsertStatement = "INSERT INTO ECRITURE (DOS_CODE, ECR_COMMENTAIRE, ECR_NUM_04, ECR_COMPL, ECR_CODEOPE, ECR_PREV, ECR_DATEOPE, ECR_DATEVAL, ECR_LIBELLE, ECR_NUMPIECE, ECR_REF, ECR_MONTANT_TRANSMIS ) " & _
                    "VALUES ( '" & CStr(intIdCompte) & "', 1, " & _
                    "'" & CStr(intIdEcriture) & "', '" & Replace(txtCommentaire.Text, "'", "''") & "', " & strRestructOpe & ", '" & CStr(intPrevu) & "', " & FormaterDate(dteDebut, False) & ", " & FormaterDate(datVal, False) & ", '" & _
                    Replace(txtLibelle.Text, "'", "''") & "', '" & Replace(txtNumPiece.Text, "'", "''") & "', '" & Replace(txtReference.Text, "'", "''") & "', " & _
                    txtMontant.getMontant & " );"

                If ExecuterRequete(strInsertStatement, ModuleReleve.BDD, True, Nothing, True, -1, Nothing) = -1 Then Return False
            End If
        Next

        ' This repeats the lookup with the dates of the final occurrence, so intIdEcriture ends on
        ' the highest matching ECR_NUM for them.
        strSQLQuery = "SELECT ECR_NUM from ECRITURE Where DOS_CODE = " & intIdCompte & _
           " AND ECR_MONTANT_TRANSMIS = " & txtMontant.getMontant & _
           " AND ECR_PREV = " & intPrevu & _
           " AND ECR_DATEOPE = " & FormaterDate(dteDebut, False) & _
           " AND ECR_DATEVAL = " & FormaterDate(datVal, False) & _
           " ORDER BY ECR_NUM DESC;"

        objTableTemp = Nothing
        objTableTemp = RecupererDonneesBase(strSQLQuery, ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then Return False
        If objTableTemp.Rows.Count = 0 Then Return False
        intIdEcriture = CInt(objTableTemp.Rows(0).Item("ECR_NUM"))

        Return True
    End Function

    ''' <summary>
    ''' Overwrites the entry intIdEcriture with the form's values, then deletes its comment row and,
    ''' if a comment is typed, inserts it again. Unlike insertion, the dates are taken from the
    ''' pickers as they are, including their time part.
    ''' </summary>
    Private Function ModifierEcriture() As Boolean
        Dim strSQLQuery, strUpdateStatement, strDelete As String

        Dim InPrevu As Integer = 0

        ' Without a type, the code defaults to an empty quoted string here, not '91' as on
        ' insertion.
        Dim strRestructOpe As String = "''"
        Dim typesOper As DataRow()
        Dim strWhere As String
        Dim strOrderBy As String

        If Not cboTypeOperation.EditValue Is Nothing Then
            If gblnCreationEcritureDetaille Then
                strRestructOpe = "'" & Replace(TransformeCStr(cboTypeOperation.EditValue, False, True), "'", "''") & "' "
            Else
                strWhere = "CODE_OPE_COMBO = '" & Replace(TransformeCStr(cboTypeOperation.EditValue, False, True), "'", "''") & "'"
                strOrderBy = "CODE_OPE_COMBO"
                typesOper = objTableTypesOperations.Select(strWhere, strOrderBy)
                If Not (typesOper Is Nothing OrElse typesOper.Length = 0) Then
                    If Not typesOper(0).Item("TYPE_OPE_DEFAUT") Is DBNull.Value Then
                        strRestructOpe = "'" & Replace(typesOper(0).Item("TYPE_OPE_DEFAUT").ToString, "'", "''") & "'"
                    End If
                End If
            End If
        End If

        ' The account stored before the update is read first, because the entry may be moved to
        ' the account in intIdCompte and the old comment row must be found under the old account.
        strSQLQuery = "SELECT DOS_CODE FROM ECRITURE WHERE ECR_NUM = " & intIdEcriture.ToString & ";"
        objTableTemp = Nothing
        objTableTemp = RecupererDonneesBase(strSQLQuery, ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)
        'Calcul des soldes intermédiaires pour le releve
        Dim strAncienCompte As String = CStr(intIdCompte)
        ' If the row is not found, the old account falls back to intIdCompte. Balance
        ' recalculation is triggered for the account the entry belonged to.
        If objTableTemp.Rows.Count > 0 Then strAncienCompte = CStr(CInt(TransformeCStr(objTableTemp.Rows(0).Item("DOS_CODE"), False, True)))
        If objTableTemp.Rows.Count > 0 Then ReleveActiverCalculSoldes(CInt(TransformeCStr(objTableTemp.Rows(0).Item("DOS_CODE"), False, True)))
        If radPrev.Checked = True Then
            InPrevu = -1
        Else
            InPrevu = 0
        End If

        strUpdateStatement = "UPDATE ECRITURE SET DOS_CODE='" & intIdCompte.ToString & "', " & _
            "ECR_DATEOPE= " & FormaterDate(dtpDate.DateTime, False) & ", " & _
            "ECR_DATEVAL= " & FormaterDate(dtpDateValeur.DateTime, False) & ", " & _
            "ECR_PREV='" & InPrevu.ToString & "', " & _
            "ECR_MONTANT_TRANSMIS=" & txtMontant.getMontant & ", " & _
            "ECR_LIBELLE='" & Replace(txtLibelle.Text, "'", "''") & "', " & _
            "ECR_REF='" & Replace(txtReference.Text, "'", "''") & "', " & _
            "ECR_NUMPIECE='" & Replace(txtNumPiece.Text, "'", "''") & "', " & _
            "ECR_CODEOPE=" & strRestructOpe & " "

        ' With a comment, the main row points to itself through ECR_NUM_04, as in
        ' AjouterEcritures.
        If txtCommentaire.Text <> "" Then
            strUpdateStatement = strUpdateStatement & ", ECR_NUM_04 = '" & intIdEcriture.ToString & "' "
        End If

        strUpdateStatement = strUpdateStatement & "WHERE ECR_NUM = " & intIdEcriture.ToString & ";"

        ' Here a result of 0 also counts as failure, so an ECR_NUM that matches no row stops the
        ' method before any comment row is touched.
        If ExecuterRequete(strUpdateStatement, ModuleReleve.BDD, True, Nothing, True, -1, Nothing) <= 0 Then Return False

        'Suppression de l'écriture de commentaire
        strDelete = "DELETE FROM ECRITURE WHERE DOS_CODE = " & strAncienCompte & " AND ECR_COMMENTAIRE = true AND ECR_NUM_04 = " & CStr(intIdEcriture) & ";"
        ' IsBaseSQL selects the boolean form: 1 for that engine, true for the other.
        If SQLHelper.IsBaseSQL(ModuleReleve.BDD()) Then
            strDelete = "DELETE FROM ECRITURE WHERE DOS_CODE = " & strAncienCompte & " AND ECR_COMMENTAIRE = 1 AND ECR_NUM_04 = " & CStr(intIdEcriture) & ";"
        End If
        ' The delete result is not checked, so an entry with no previous comment row goes on
        ' normally.
        ExecuterRequete(strDelete, ModuleReleve.BDD, True, Nothing, True, -1, Nothing)

        ' The comment row is rebuilt from the current form values. REL_NUM is set to intIdReleve
        ' when it is positive and to NULL otherwise.
        If txtCommentaire.Text <> "" Then
            strUpdateStatement = "INSERT INTO ECRITURE (DOS_CODE, REL_NUM, ECR_COMMENTAIRE, ECR_NUM_04, ECR_COMPL, ECR_CODEOPE, ECR_PREV, ECR_DATEOPE, ECR_DATEVAL, ECR_LIBELLE, ECR_NUMPIECE, ECR_REF, ECR_MONTANT_TRANSMIS ) " & _
                "VALUES ( '" & CStr(intIdCompte) & "', "
            If intIdReleve > 0 Then
                strUpdateStatement = strUpdateStatement & "'" & CStr(intIdReleve) & "', "
            Else
                strUpdateStatement = strUpdateStatement & "NULL, "
            End If

            ' Both the boolean literal and the date formatter depend on the engine:
            ' SQLFormaterDate with 1, or FormaterDate with true.
            If SQLHelper.IsBaseSQL(ModuleReleve.BDD()) Then
                strUpdateStatement = strUpdateStatement & "1, '" & _
                CStr(intIdEcriture) & "', '" & Replace(txtCommentaire.Text, "'", "''") & "', " & strRestructOpe & _
                ", '" & CStr(InPrevu) & "', " & SQLFormaterDate(dtpDate.DateTime) & ", " & _
                SQLFormaterDate(dtpDateValeur.DateTime) & ", '" & _
                Replace(txtLibelle.Text, "'", "''") & "', '" & Replace(txtNumPiece.Text, "'", "''") & "', '" & Replace(txtReference.Text, "'", "''") & "', " & txtMontant.getMontant & " );"
            Else
                strUpdateStatement = strUpdateStatement & "true, '" & _
                CStr(intIdEcriture) & "', '" & Replace(txtCommentaire.Text, "'", "''") & "', " & strRestructOpe & _
                ", '" & CStr(InPrevu) & "', " & FormaterDate(dtpDate.DateTime, False) & ", " & _
                FormaterDate(dtpDateValeur.DateTime, False) & ", '" & _
                Replace(txtLibelle.Text, "'", "''") & "', '" & Replace(txtNumPiece.Text, "'", "''") & "', '" & Replace(txtReference.Text, "'", "''") & "', " & txtMontant.getMontant & " );"
            End If

            If ExecuterRequete(strUpdateStatement, ModuleReleve.BDD, True, Nothing, True, -1, Nothing) = -1 Then Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Sets intNbFlash to 3 and starts Timer with a 500 ms interval.
    ''' </summary>
    Private Sub FaireClignoterFenetre()
        intNbFlash = 3
        Timer.Interval = 500
        Timer.Enabled = True
        Timer.Start()
    End Sub

    ''' <summary>
    ''' Enter is turned into a Tab so focus moves to the next field. Ctrl+Enter is left alone, using
    ''' the Ctrl state tracked across KeyDown and KeyUp.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.ControlKey Then
            blnIsCtrlKeyPressed = True
        End If
        If e.KeyCode = Keys.Enter Then
            If Not blnIsCtrlKeyPressed Then
                SendKeys.Send("{TAB}")
            End If
        ElseIf e.KeyCode = Keys.Return Then
            If Not blnIsCtrlKeyPressed Then
                SendKeys.Send("{TAB}")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The Ctrl flag is cleared on release, so Enter goes back to acting as Tab.
    ''' </summary>
    Private Sub Form_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = System.Windows.Forms.Keys.ControlKey Then
            blnIsCtrlKeyPressed = False
        End If
    End Sub

    ''' <summary>
    ''' An intIdEcriture of -1 means the form is creating an entry, so the creation help anchor is
    ''' chosen. Otherwise the modification anchor is set before the main form shows the help.
    ''' </summary>
    Private Sub FormReleveCreerEcriture_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        If intIdEcriture = -1 Then
            AideMajParametres(ModuleReleve.REL_ECRITURES, "#Creer", "")
        Else
            AideMajParametres(ModuleReleve.REL_ECRITURES, "#Modifier", "")
        End If
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub
End Class
