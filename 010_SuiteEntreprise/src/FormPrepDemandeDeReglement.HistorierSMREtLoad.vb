' Records a batch of payment requests in the DEMANDE_REGLEMENT table, stamps the batch header in
' REMISE_DRE, and prepares the batch form when it loads. HistorierSMR builds one SQL statement per
' row of the table it is given. When the selected tree node is SMR_EN_ATTENTE the statements
' update existing rows; for any other node they insert new ones. It hands them all to
' ExecuterTransaction and then updates the header. The Load handler copies the grid's table into
' objTableDRE and drops zero-amount rows. It then sets up the controls for the selected node and
' shows the request count and total, which later code reads from objTableDRE.
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules.ListeModule

Partial Public Class FormPrepDemandeDeReglement
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when both steps succeed. It returns False if ExecuterTransaction reports a
    ''' count different from the row count, or if the header update returns -1. objTable needs at
    ''' least one row, because the header update reads row 0.
    ''' </summary>
    Private Function HistorierSMR(ByVal objTable As DataTable, ByVal intNumRemise As Integer, Optional ByVal strCodeOpe As String = "SMR") As Boolean
        Dim i As Integer
        Dim objBase As TurboDLL.CLSRequeteUpdate
        Dim strUpdateDemandeRegl() As String
        Dim strUpdateOperation() As String

        ReDim strUpdateDemandeRegl(objTable.Rows.Count - 1)
        ReDim strUpdateOperation(objTable.Rows.Count - 1)
        ' For pending requests, existing rows are updated in place, matched on the value in the
        ' row's first column.
        If General.gstrNoeudSelectionne = ModuleSEPAmailRUBIS.SMR_EN_ATTENTE Then
            For i = 0 To objTable.Rows.Count - 1
                ' Each text value has its apostrophes doubled so the SQL literal stays closed. For
                ' example, d'ordre becomes 'd''ordre'. No quotes are added around the date because
                ' FormaterDate supplies the whole SQL value.
                strUpdateDemandeRegl(i) = "UPDATE DEMANDE_REGLEMENT SET REDRE_NUM='" & intNumRemise.ToString & "',  DRE_EXECUTION = " & FormaterDate(objTable.Rows(i)("DRE_EXECUTION"), False) & ",  CODE_OPE = '" & Replace(strCodeOpe, "'", "''") & "',  MSGID = '" & Replace(TransformeCStr(objTable.Rows(i)("MSGID"), False, True), "'", "''") & "',  MSVID = '" & Replace(TransformeCStr(objTable.Rows(i)("MSVID"), False, True), "'", "''") & "'  WHERE DRE_NUM = '" & Replace(CStr(objTable.Rows(i)(0)), "'", "''") & "';"
            Next
        Else
            For i = 0 To objTable.Rows.Count - 1
                ' The value list built below must follow this column order exactly: 29 fixed
                ' columns, plus ULTCDT_RS when the condition below holds.
                strUpdateDemandeRegl(i) = "INSERT INTO DEMANDE_REGLEMENT ( SOC_CODE, REDRE_NUM, DOD_CODE, DEST_CODE, ID_DEST, DRE_RS, DRE_AD1, DRE_AD2, DRE_DEST_CODEPAYS, DRE_DEST_REF, DRE_DEST_MAIL, DRE_AGENCE, ID_BANQUE, DRE_BQE_NOM, DRE_BQE_CODEPAYS, DRE_BQE_BIC, DRE_REPERE, DRE_IBAN, DRE_MONTANT, DRE_DEVISE, DRE_REF_ID, DRE_RI, DRE_ECO, DRE_CODEPAYS_BDF, DRE_QXBAN, DRE_EXECUTION, CODE_OPE, MSGID, MSVID"
                If gintUltimate = 1 And gbxUltimateDebtor.Visible = True _
                    And ((cbosCodeUltimateDebtorBenef.Text <> Nothing AndAlso cbosCodeUltimateDebtorBenef.Text <> "") AndAlso cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -") Then
                    strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & ", ULTCDT_RS"
                End If
                ' REDRE_NUM comes from intNumRemise rather than from the row, so every inserted
                ' row belongs to this batch.
                strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & ") VALUES ( '" & Replace(objTable.Rows(i)("SOC_CODE").ToString, "'", "''") & "', '" & intNumRemise.ToString & "', '" & Replace(objTable.Rows(i)("DOD_CODE").ToString, "'", "''") & "', '" & Replace(objTable.Rows(i)("DEST_CODE").ToString, "'", "''") & "', '" & Replace(objTable.Rows(i)("ID_DEST").ToString, "'", "''") & "', '" & Replace(objTable.Rows(i)("DRE_RS").ToString, "'", "''") & "', "
                ' Optional columns get SQL NULL when the cell is DBNull or an empty string, rather
                ' than an empty literal.
                If objTable.Rows(i)("DRE_AD1") IsNot DBNull.Value AndAlso objTable.Rows(i)("DRE_AD1").ToString <> "" Then
                    strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & "'" & Replace(objTable.Rows(i)("DRE_AD1").ToString, "'", "''") & "', "
                Else
                    strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & "NULL, "
                End If
                If objTable.Rows(i)("DRE_AD2") IsNot DBNull.Value AndAlso objTable.Rows(i)("DRE_AD2").ToString <> "" Then
                    strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & "'" & Replace(objTable.Rows(i)("DRE_AD2").ToString, "'", "''") & "', "
                Else
                    strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & "NULL, "
                End If
                strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & "'" & Replace(objTable.Rows(i)("DRE_DEST_CODEPAYS").ToString, "'", "''") & "', "
                If objTable.Rows(i)("DRE_DEST_REF") IsNot DBNull.Value AndAlso objTable.Rows(i)("DRE_DEST_REF").ToString <> "" Then
                    strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & "'" & Replace(objTable.Rows(i)("DRE_DEST_REF").ToString, "'", "''") & "', "
                Else
                    strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & "NULL, "
                End If
                If objTable.Rows(i)("DRE_DEST_MAIL") IsNot DBNull.Value AndAlso objTable.Rows(i)("DRE_DEST_MAIL").ToString <> "" Then
                    strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & "'" & Replace(objTable.Rows(i)("DRE_DEST_MAIL").ToString, "'", "''") & "', "
                Else
                    strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & "NULL, "
                End If
                ' DRE_DEVISE is always written as 'EUR', whatever the row holds. DRE_MONTANT is
                ' quoted from ToString, so its decimal separator follows the current culture.
                strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & "'" & Replace(objTable.Rows(i)("DRE_AGENCE").ToString, "'", "''") & "', '" & Replace(objTable.Rows(i)("ID_BANQUE").ToString, "'", "''") & "', '" & Replace(objTable.Rows(i)("DRE_BQE_NOM").ToString, "'", "''") & "', '" & Replace(objTable.Rows(i)("DRE_BQE_CODEPAYS").ToString, "'", "''") & "', '" & Replace(objTable.Rows(i)("DRE_BQE_BIC").ToString, "'", "''") & "', '" & Replace(objTable.Rows(i)("DRE_REPERE").ToString, "'", "''") & "', '" & Replace(objTable.Rows(i)("DRE_IBAN").ToString, "'", "''") & "', '" & Replace(objTable.Rows(i)("DRE_MONTANT").ToString, "'", "''") & "', " & "'EUR'" & ", '" & Replace(objTable.Rows(i)("DRE_REF_ID").ToString, "'", "''") & "', "
                If objTable.Rows(i)("DRE_RI") IsNot DBNull.Value AndAlso objTable.Rows(i)("DRE_RI").ToString <> "" Then
                    strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & "'" & Replace(objTable.Rows(i)("DRE_RI").ToString, "'", "''") & "', "
                Else
                    strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & "NULL, "
                End If
                If objTable.Rows(i)("DRE_ECO") IsNot DBNull.Value AndAlso objTable.Rows(i)("DRE_ECO").ToString <> "" Then
                    strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & "'" & Replace(objTable.Rows(i)("DRE_ECO").ToString, "'", "''") & "', "
                Else
                    strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & "NULL, "
                End If
                If objTable.Rows(i)("DRE_CODEPAYS_BDF") IsNot DBNull.Value AndAlso objTable.Rows(i)("DRE_CODEPAYS_BDF").ToString <> "" Then
                    strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & "'" & Replace(objTable.Rows(i)("DRE_CODEPAYS_BDF").ToString, "'", "''") & "', "
                Else
                    strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & "NULL, "
                End If
                ' Emptiness of DRE_QXBAN is decided by IsEmpty instead of the DBNull-and-blank
                ' test used for the columns above.
                If IsEmpty(objTable.Rows(i)("DRE_QXBAN"), True) = False Then
                    strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & "'" & Replace(objTable.Rows(i)("DRE_QXBAN").ToString, "'", "''") & "', "
                Else
                    strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & "NULL, "
                End If
                ' A missing execution date becomes NULL; otherwise FormaterDate produces the date
                ' literal.
                If Not IsDBNull(objTable.Rows(i)("DRE_EXECUTION")) Then strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & FormaterDate(objTable.Rows(i)("DRE_EXECUTION"), False) & ", " Else strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & "NULL, "
                strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & "'" & Replace(strCodeOpe, "'", "''") & "', "
                strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & "'" & Replace(TransformeCStr(objTable.Rows(i)("MSGID"), False, True), "'", "''") & "', "
                ' MSVID is the last fixed value and has no trailing comma, so the optional
                ' ULTCDT_RS value adds its own leading comma.
                strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & "'" & Replace(TransformeCStr(objTable.Rows(i)("MSVID"), False, True), "'", "''") & "' "
                If gintUltimate = 1 And gbxUltimateDebtor.Visible = True _
                              And ((cbosCodeUltimateDebtorBenef.Text <> Nothing AndAlso cbosCodeUltimateDebtorBenef.Text <> "") AndAlso cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -") Then
                    strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & ", '" & Replace(objTable.Rows(i)("ULTCDT_RS").ToString, "'", "''") & "' "
                End If
                strUpdateDemandeRegl(i) = strUpdateDemandeRegl(i) & ");"

            Next
        End If
        ' For example, three rows require a return of 3. Any other result stops the method before
        ' the header is touched.
        If ExecuterTransaction(strUpdateDemandeRegl, ModuleSEPAmailRUBIS.BDD()) <> objTable.Rows.Count Then
            Return (False)
        End If

        ' Builds UPDATE REMISE_DRE SET REDRE_MISSIVE_ID = … WHERE REDRE_NUM = intNumRemise. Only
        ' row 0's MSGID_FICHIER value is used.
        objBase = New TurboDLL.CLSRequeteUpdate("REMISE_DRE")
        With objBase
            .add("REDRE_MISSIVE_ID", TransformeCStr(objTable.Rows(0)("MSGID_FICHIER"), False, True), 0)
            .addWhereInteger("REDRE_NUM", intNumRemise)
        End With
        ' By this point the row statements have already been executed, so False here reports only
        ' that the header update failed.
        If ExecuterRequete(objBase.toRequeteString(False, False), ModuleSEPAmailRUBIS.BDD(), False, Nothing, True, -1, Nothing) = -1 Then
            Return (False)
        End If

        Return (True)
    End Function

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Sending a Tab keystroke lets Enter move focus to the next control.
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub FormPrepRemiseDRE_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs)
        AideMajParametres(ModuleSEPAmailRUBIS.SMR_EN_ATTENTE, "", "REMISE SEPAmail")
    End Sub

    Private Sub FormPrepRemiseDRE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim n As Integer
        Dim i As Integer
        Dim f As Double

        ' The default and the minimum execution date are both tomorrow, so today and earlier dates
        ' cannot be chosen.
        dtpDateExecution.DateTime = Today.AddDays(1)
        ' Now.ToFileTimeUtc is a count of 100-nanosecond ticks, so each load gets a different
        ' value.
        txtRefRemise = Now.ToFileTimeUtc
        lblTaille_Value.Text = ""
        lblType_Value.Text = ""
        n = 0
        i = 0 : f = 0
        txtSociete.Text = ""
        dtpDateExecution.Properties.MinValue = Today.AddDays(1)

        Dim objTableNonModifie As DataTable
        objTableNonModifie = DataGrid1.DataGridRecupererTable
        objTableDRE = Nothing
        ' The form works on a copy, so deleting rows does not alter the table behind DataGrid1.
        objTableDRE = objTableNonModifie.Copy()

        Dim intMax As Integer = objTableNonModifie.Rows.Count - 1

        ' AcceptChanges removes a deleted row at once and shifts the later rows up. Decrementing i
        ' makes the next pass revisit the same index, and intMax tracks the last valid index.
        ' Because the For bound is fixed at entry, the Exit For is what ends the loop. For
        ' example, amounts [0, 5, 0] end as [5]. An empty table never enters the loop.
        For i = 0 To intMax
            If CDbl(objTableDRE.Rows(i).Item("DRE_MONTANT")) = 0 Then
                objTableDRE.Rows(i).Delete()
                objTableDRE.AcceptChanges()
                i -= 1
                intMax -= 1
            End If
            If intMax = i Then Exit For
        Next

        Dim blnSMRFiltre As Boolean

        ' The ultimate-debtor panel starts hidden; for some nodes btnMontrerUltimate is shown so
        ' it can be opened.
        Afficher(MASQUER_ULTIMATE)
        Select Case General.gstrNoeudSelectionne
            Case ModuleSEPAmailRUBIS.SMR_EN_ATTENTE
                blnSMRFiltre = True
                For Each objDR As DataRow In objTableDRE.Rows
                    ' A single row without an execution date is enough to keep the date controls
                    ' visible.
                    If objDR("DRE_EXECUTION") Is DBNull.Value Then
                        blnSMRFiltre = False
                        Exit For
                    End If
                Next
                ' blnMasquerDate is only ever cleared here, never set, so it keeps its earlier
                ' value when all rows have dates.
                If blnSMRFiltre = False OrElse objTableDRE.Rows.Count = 0 Then
                    blnMasquerDate = False
                End If
                txtSociete.Text = gstrSocieteSelectionne

                If gintUltimate = 1 Then
                    btnMontrerUltimate.Visible = True
                Else
                    btnMontrerUltimate.Visible = False
                End If

            Case ModuleSEPAmailRUBIS.SMR_GROUPES
                blnMasquerDate = False
                radDate1.Visible = False
                radDate2.Visible = False
                ' With the radio buttons hidden, the picker is centred in its group box. For
                ' example, a box width of 200 and a picker width of 120 give x = 40.
                dtpDateExecution.Location = New Point((gbxDateExec.Size.Width / 2) - (dtpDateExecution.Size.Width / 2), (gbxDateExec.Size.Height / 2) - (dtpDateExecution.Size.Height / 2))
                txtSociete.Text = gstrSocieteSelectionne
                btnMontrerUltimate.Visible = False

            Case ModuleSEPAmailRUBIS.SMR_GENERATION_AUTO
                ' For automatic generation, the execution date is taken from the first search
                ' criterion.
                Dim strValeur() As Object = Recherche.RechercheRecupererElementRecherche()
                dtpDateExecution.DateTime = CDate(strValeur(0))
                txtSociete.Text = gstrSocieteSelectionne

                If gintUltimate = 1 Then
                    btnMontrerUltimate.Visible = True
                Else
                    btnMontrerUltimate.Visible = False
                End If
        End Select

        ' The count and the total are computed after the zero-amount rows have been removed, so
        ' they describe the rows that will be submitted.
        n = objTableDRE.Rows.Count
        For i = 0 To objTableDRE.Rows.Count - 1
            f = f + CDbl(objTableDRE.Rows(i).Item("DRE_MONTANT"))
        Next

        RemplirComboCompte()
        ' Validation stays disabled when the account combo has no selection after it is filled.
        If cboCompte.SelectedIndex = -1 Then btnValider.Enabled = False


        ' Only the wording changes between one request and several.
        If n = 1 Then
            Me.lblTotal.Text = "1 " & Traduire("demande de règlement SEPAmail pour un montant de") & " " & FormaterMontant(f, 2) & " EUR"
        Else
            Me.lblTotal.Text = n & " " & Traduire("demandes de règlement SEPAmail pour un montant de") & " " & FormaterMontant(f, 2) & " EUR"
        End If
        If (General.gblnAfficherEquivalent) Then
            ' The equivalent is f multiplied by General.ValeurEuro and labelled FRF.
            lblTotal.Text = lblTotal.Text & vbCrLf & Traduire("Equivalent à") & " " & FormaterMontant(f * General.ValeurEuro, 2) & " FRF"
        End If

        radDate2.Checked = True

        GeneralAfficherForm(Me)
    End Sub
End Class
