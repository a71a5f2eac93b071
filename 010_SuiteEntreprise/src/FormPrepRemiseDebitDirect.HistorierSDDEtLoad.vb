' Records a set of SEPA direct debits against a batch number, and sets up the batch-preparation
' form when it loads. The load handler copies the grid's table into objTableSDD and drops
' zero-amount rows. It cancels the form when any mandate lacks a signature date, then adjusts the
' date and ultimate-creditor controls for the selected tree node and shows the count and total.
' HistorierSDD later takes such a table and, depending on that same node, builds one UPDATE or one
' INSERT per row and runs them together through ExecuterTransaction in the database chosen by
' blnIsB2b.
Imports Microsoft.VisualBasic.ControlChars
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule

Partial Public Class FormPrepRemiseDebitDirect
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when ExecuterTransaction's result equals the number of rows in objTable;
    ''' any other result gives False. intNumRemise becomes REDD_NUM of every row, and objRowCompte
    ''' supplies only the ultimate creditor name. With an empty table the array has upper bound -1,
    ''' so nothing is built and the result is compared with zero.
    ''' </summary>
    Private Function HistorierSDD(ByVal objTable As DataTable, ByVal intNumRemise As Integer, ByVal objRowCompte As DataRow) As Boolean

        Dim i As Integer
        ' One statement per row, so index i of the array matches row i of objTable.
        Dim arrstrRequetes(objTable.Rows.Count - 1) As String

        i = 0

        'SDD déjà créé
        If General.gstrNoeudSelectionne = ModuleSEPADebitDirect.SDD_EN_ATTENTE OrElse General.gstrNoeudSelectionne = ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE Then
            ' For the pending nodes the rows already exist in DEBIT_DIRECT and are only attached
            ' to the batch: REDD_NUM and DD_EXECUTION are rewritten, matched on DD_NUM read from
            ' the table's first column.
            For i = 0 To objTable.Rows.Count - 1
                arrstrRequetes(i) = "UPDATE DEBIT_DIRECT SET " &
                                        "REDD_NUM='" & intNumRemise.ToString & _
                                        "', DD_EXECUTION = " & TurboDLL.General.FormaterDate(CDate(objTable.Rows.Item(i).Item("DD_EXECUTION")), False) & _
                                        " WHERE DD_NUM = " & CStr(objTable.Rows.Item(i).Item(0)) & ";"
            Next i
        Else
            For i = 0 To objTable.Rows.Count - 1
                ' The column list and the values appended below must stay in exactly the same
                ' order; adding or moving a column means changing both places.
                arrstrRequetes(i) = "INSERT INTO DEBIT_DIRECT ( SOC_CODE, REDD_NUM, DOD_CODE, DEST_CODE, ID_DEST, DD_RS, DD_AD1, DD_AD2, DD_DEST_CODEPAYS, DD_DEST_REF, DD_DEST_MAIL, DD_AGENCE, ID_BANQUE, DD_BQE_NOM, DD_BQE_CODEPAYS, DD_BQE_BIC, DD_REPERE, DD_IBAN, DD_MONTANT, DD_DEVISE, DD_REF_ID, DD_RI, DD_ECO, DD_CODEPAYS_BDF, DD_MANDAT_REF, DD_ETAT_MANDAT, DD_MANDAT_DATE_SIGN, DD_DEST_TYPE_JURIDIQUE, DD_MIGRATION, DD_MIGRATION_EFFECTUEE, DD_EXECUTION"
                'Ajout du créancier initial
                If General.gintUltimate = 1 And gbxUltimateCreditor.Visible Then
                    ' This test must stay identical to the one before the closing parenthesis of
                    ' the values, since together they decide whether ULTDBT_RS is listed and
                    ' whether its value is appended; any mismatch leaves the column and value
                    ' counts unequal.
                    If IsEmpty(cbosCodeUltimateCreditorDEST.Text, True) = False AndAlso cbosCodeUltimateCreditorDEST.Text <> "- Sélectionnez un créancier initial -" Then
                        arrstrRequetes(i) = arrstrRequetes(i) & ", ULTDBT_RS"
                    End If
                End If

                ' Text values are quoted and every single quote is doubled, so a value such as
                ' l'agence is written as 'l''agence'.
                arrstrRequetes(i) = arrstrRequetes(i) & _
                            ") VALUES ( '" & Replace(CStr(objTable.Rows.Item(i).Item("SOC_CODE")), "'", "''") & "', '" & _
                                        intNumRemise.ToString & "', '" & _
                                        Replace(CStr(objTable.Rows.Item(i).Item("DOD_CODE")), "'", "''") & "', '" & _
                                        Replace(objTable.Rows.Item(i).Item("DEST_CODE").ToString(), "'", "''") & "', '" & _
                                        Replace(CStr(objTable.Rows.Item(i).Item("ID_DEST")), "'", "''") & "', '" & _
                                        Replace(objTable.Rows.Item(i).Item("DD_RS").ToString(), "'", "''") & "', "

                ' For optional columns, a DBNull or empty value is written as the SQL literal NULL
                ' and anything else as a quoted, escaped string. The same pattern repeats for
                ' DD_AD2, DD_DEST_REF, DD_DEST_MAIL, DD_RI, DD_ECO and DD_CODEPAYS_BDF.
                If objTable.Rows.Item(i).Item("DD_AD1") IsNot DBNull.Value AndAlso objTable.Rows.Item(i).Item("DD_AD1").ToString <> "" Then
                    arrstrRequetes(i) = arrstrRequetes(i) & "'" & Replace(objTable.Rows.Item(i).Item("DD_AD1").ToString(), "'", "''") & "', "
                Else
                    arrstrRequetes(i) = arrstrRequetes(i) & "NULL, "
                End If
                If objTable.Rows.Item(i).Item("DD_AD2") IsNot DBNull.Value AndAlso objTable.Rows.Item(i).Item("DD_AD2").ToString <> "" Then
                    arrstrRequetes(i) = arrstrRequetes(i) & "'" & Replace(objTable.Rows.Item(i).Item("DD_AD2").ToString(), "'", "''") & "', "
                Else
                    arrstrRequetes(i) = arrstrRequetes(i) & "NULL, "
                End If
                arrstrRequetes(i) = arrstrRequetes(i) & _
                                        "'" & Replace(objTable.Rows.Item(i).Item("DD_DEST_CODEPAYS").ToString(), "'", "''") & "', "


                If objTable.Rows.Item(i).Item("DD_DEST_REF") IsNot DBNull.Value AndAlso objTable.Rows.Item(i).Item("DD_DEST_REF").ToString <> "" Then
                    arrstrRequetes(i) = arrstrRequetes(i) & "'" & Replace(objTable.Rows.Item(i).Item("DD_DEST_REF").ToString(), "'", "''") & "', "
                Else
                    arrstrRequetes(i) = arrstrRequetes(i) & "NULL, "
                End If

                If objTable.Rows.Item(i).Item("DD_DEST_MAIL") IsNot DBNull.Value AndAlso objTable.Rows.Item(i).Item("DD_DEST_MAIL").ToString <> "" Then
                    arrstrRequetes(i) = arrstrRequetes(i) & "'" & Replace(objTable.Rows.Item(i).Item("DD_DEST_MAIL").ToString(), "'", "''") & "', "
                Else
                    arrstrRequetes(i) = arrstrRequetes(i) & "NULL, "
                End If

                ' The currency is not read from the row; DD_DEVISE is always inserted as 'EUR'.
                arrstrRequetes(i) = arrstrRequetes(i) & _
                                        "'" & Replace(objTable.Rows.Item(i).Item("DD_AGENCE").ToString(), "'", "''") & "', '" & _
                                        Replace(CStr(objTable.Rows.Item(i).Item("ID_BANQUE")), "'", "''") & "', '" & _
                                        Replace(objTable.Rows.Item(i).Item("DD_BQE_NOM").ToString(), "'", "''") & "', '" & _
                                        Replace(objTable.Rows.Item(i).Item("DD_BQE_CODEPAYS").ToString, "'", "''") & "', '" & _
                                        Replace(objTable.Rows.Item(i).Item("DD_BQE_BIC").ToString, "'", "''") & "', '" & _
                                        Replace(objTable.Rows.Item(i).Item("DD_REPERE").ToString(), "'", "''") & "', '" & _
                                        Replace(objTable.Rows.Item(i).Item("DD_IBAN").ToString, "'", "''") & "', '" & _
                                        Replace(CStr(objTable.Rows.Item(i).Item("DD_MONTANT")), "'", "''") & "', 'EUR', " & _
                                        "'" & Replace(objTable.Rows.Item(i).Item("DD_REF_ID").ToString(), "'", "''") & "', "
                'RI et ECO peuvent contenir de nombreux types -> si n'existe que dans EI
                If objTable.Rows.Item(i).Item("DD_RI") IsNot DBNull.Value AndAlso objTable.Rows.Item(i).Item("DD_RI").ToString <> "" Then
                    arrstrRequetes(i) = arrstrRequetes(i) & _
                                        "'" & Replace(objTable.Rows.Item(i).Item("DD_RI").ToString(), "'", "''") & "', "
                Else
                    arrstrRequetes(i) = arrstrRequetes(i) & _
                                        "NULL, "
                End If

                If objTable.Rows.Item(i).Item("DD_ECO") IsNot DBNull.Value AndAlso objTable.Rows.Item(i).Item("DD_ECO").ToString <> "" Then
                    arrstrRequetes(i) = arrstrRequetes(i) & _
                                        "'" & Replace(objTable.Rows.Item(i).Item("DD_ECO").ToString(), "'", "''") & "', "
                Else
                    arrstrRequetes(i) = arrstrRequetes(i) & _
                                        "NULL, "
                End If

                If objTable.Rows.Item(i).Item("DD_CODEPAYS_BDF") IsNot DBNull.Value AndAlso objTable.Rows.Item(i).Item("DD_CODEPAYS_BDF").ToString <> "" Then
                    arrstrRequetes(i) = arrstrRequetes(i) & _
                                        "'" & Replace(objTable.Rows.Item(i).Item("DD_CODEPAYS_BDF").ToString(), "'", "''") & "', "
                Else
                    arrstrRequetes(i) = arrstrRequetes(i) & _
                                        "NULL, "
                End If

                arrstrRequetes(i) = arrstrRequetes(i) & _
                                        "'" & Replace(objTable.Rows.Item(i).Item("DD_MANDAT_REF").ToString(), "'", "''") & "', "
                arrstrRequetes(i) = arrstrRequetes(i) & _
                                        "'" & Replace(objTable.Rows.Item(i).Item("DD_ETAT_MANDAT").ToString(), "'", "''") & "', "

                ' Dates pass through CDate and FormaterDate and are inserted unquoted, as the
                ' helper returns them. CDate on a DBNull signature date would throw, which the
                ' load handler prevents by cancelling when any DD_MANDAT_DATE_SIGN is null.
                arrstrRequetes(i) = arrstrRequetes(i) & TurboDLL.General.FormaterDate(CDate(objTable.Rows.Item(i).Item("DD_MANDAT_DATE_SIGN")), False) & ", "

                arrstrRequetes(i) = arrstrRequetes(i) & "'" & Replace(objTable.Rows.Item(i).Item("DD_DEST_TYPE_JURIDIQUE").ToString(), "'", "''") & "', "
                ' The two migration flags are inserted without quotes, as their ToString text.
                arrstrRequetes(i) = arrstrRequetes(i) & "" & objTable.Rows.Item(i).Item("DD_MIGRATION").ToString() & ", "
                arrstrRequetes(i) = arrstrRequetes(i) & "" & objTable.Rows.Item(i).Item("DD_MIGRATION_EFFECTUEE").ToString() & ", "
                ' Followed by a space rather than a comma, because DD_EXECUTION is the last value
                ' unless the ultimate creditor name is appended next.
                arrstrRequetes(i) = arrstrRequetes(i) & TurboDLL.General.FormaterDate(CDate(objTable.Rows.Item(i).Item("DD_EXECUTION")), False) & " "
                'ajout du créancier initial
                If General.gintUltimate = 1 And gbxUltimateCreditor.Visible Then
                    If IsEmpty(cbosCodeUltimateCreditorDEST.Text, True) = False AndAlso cbosCodeUltimateCreditorDEST.Text <> "- Sélectionnez un créancier initial -" Then
                        ' The value comes from the account row's ULTCDT_RS, while the combo text
                        ' only decides whether it is written.
                        arrstrRequetes(i) = arrstrRequetes(i) & ", '" & Replace(objRowCompte("ULTCDT_RS").ToString(), "'", "''") & "' "
                    End If
                End If

                arrstrRequetes(i) = arrstrRequetes(i) & ");"
            Next i
        End If


        ' The database is picked by blnIsB2b, whereas the UPDATE or INSERT choice above is picked
        ' by the selected node.
        If ExecuterTransaction(arrstrRequetes, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD)) <> objTable.Rows.Count Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Turns Enter into Tab so that pressing Enter moves focus to the next control.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Opens help with the core pending-node constant for both core and B2B batches.
    ''' </summary>
    Private Sub FormPrepRemiseDD_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs)
        AideMajParametres(ModuleSEPADebitDirect.SDD_EN_ATTENTE, "", "REMISE EUROVIREMENTS")
    End Sub

    ''' <summary>
    ''' Order matters here. objTableSDD is filled and cleaned first, the mandate check can cancel
    ''' before any control is set up, and the totals are computed from the cleaned table.
    ''' </summary>
    Private Sub FormPrepRemiseDD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim intContenuTotalGrille, j, i As Integer
        Dim dblTotalLeg As Double

        dtpDateExecution.DateTime = Today
        lblTaille_Value.Text = ""
        lblType_Value.Text = ""
        intContenuTotalGrille = 0
        i = 0
        dblTotalLeg = 0
        txtSociete.Text = ""

        Dim objDT As DataTable

        objDT = DataGrid1.DataGridRecupererTable()

        objTableSDD = Nothing
        ' Works on a copy, so deletions below do not touch the grid's own table; objDT keeps the
        ' original row count.
        objTableSDD = objDT.Copy

        j = objDT.Rows.Count - 1

        'Supprimer les prelevements à 0 Euros
        For i = 0 To j
            ' Delete followed by AcceptChanges removes the row and shifts the later rows down, so
            ' i and j are decremented to re-examine the same index. For example, with amounts 5, 0
            ' and 7, index 1 is deleted and i drops to 0 and j to 1. The next pass reads 7 at
            ' index 1 and exits because i equals j. An empty table gives j = -1, and the body
            ' never runs.
            If CDbl(objTableSDD.Rows(i).Item("DD_MONTANT")) = 0 Then
                objTableSDD.Rows(i).Delete()
                objTableSDD.AcceptChanges()
                i -= 1
                j -= 1
            End If
            If j = i Then Exit For
        Next

        'Vérification de la date de signature du mandat avant la création d'une remise
        Try
            ' Any row without a mandate signature date blocks the batch. The references are joined
            ' with ", " and the trailing separator is removed, then message 8435 lists them before
            ' the form returns Cancel. Errors in this check are only logged, and loading carries
            ' on.
            Dim row() = objTableSDD.Select("DD_MANDAT_DATE_SIGN Is Null")
            If row.Length > 0 Then
                Dim sb As New Text.StringBuilder
                For Each r In row
                    sb.Append(r("DD_MANDAT_REF").ToString()).Append(", ")
                Next
                sb.Remove(sb.Length - 2, 2)
                Alerte1.AlerteAfficherMessage(8435, sb.ToString, "", "")

                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Exit Sub
            End If
        Catch ex As Exception
            AddErreurSev2ToLog("Erreur lors du contrôle de la date de signature du mandat avant création de la remise : " & ex.Message & ex.StackTrace)
        End Try

        ' The ultimate creditor controls start hidden; for each handled node, the button that
        ' shows them is visible only when gintUltimate is 1.
        Me.Afficher(MASQUER_ULTIMATE)

        Select Case General.gstrNoeudSelectionne
            Case ModuleSEPADebitDirect.SDD_EN_ATTENTE, ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE
                ' objDT.Rows.Count is the grid's original count, taken before zero-amount rows
                ' were removed.
                If objDT.Rows.Count = 0 OrElse objTableSDD.Select("DD_EXECUTION IS NULL").Length <> 0 Then
                    blnMasquerDate = False
                End If
                txtSociete.Text = TurboDLL.General.gstrSocieteSelectionne
                If General.gintUltimate = 1 Then
                    btnMontrerUltimate.Visible = True
                Else
                    btnMontrerUltimate.Visible = False
                End If

            Case ModuleSEPADebitDirect.SDD_GROUPES, ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES
                blnMasquerDate = False
                radDate1.Visible = False
                radDate2.Visible = False
                ' Centres the date picker in its group box once the radio buttons are hidden: for
                ' a box 200 wide and a picker 120 wide, X = 200/2 - 120/2 = 40.
                dtpDateExecution.Location = New Point(gbxDateExec.Size.Width / 2 - dtpDateExecution.Size.Width / 2, gbxDateExec.Size.Height / 2 - dtpDateExecution.Size.Height / 2)
                txtSociete.Text = TurboDLL.General.gstrSocieteSelectionne
                If General.gintUltimate = 1 Then
                    btnMontrerUltimate.Visible = True
                Else
                    btnMontrerUltimate.Visible = False
                End If

            Case ModuleSEPADebitDirect.SDD_GENERATION_AUTOMATIQUE, ModuleSEPADebitDirectB2B.SDD_B2B_GENERATION_AUTOMATIQUE

                Dim objArrayDonneesRecherche() As Object

                'Nouveau : Traitement des données rentrées lors de la recherche
                'Lorsqu'on a fait une recherche
                objArrayDonneesRecherche = RechercheRecupererElementRecherche()

                ' The first element of the search data becomes the execution date, replacing the
                ' default of today.
                dtpDateExecution.DateTime = CDate(objArrayDonneesRecherche(0))

                txtSociete.Text = TurboDLL.General.gstrSocieteSelectionne
                If General.gintUltimate = 1 Then
                    btnMontrerUltimate.Visible = True
                Else
                    btnMontrerUltimate.Visible = False
                End If

        End Select


        ' The count and total cover only the rows left after zero amounts were removed; for debits
        ' of 10, 20 and 0, the label reports 2 debits totalling 30.
        intContenuTotalGrille = objTableSDD.Rows.Count
        For i = 0 To objTableSDD.Rows.Count - 1
            dblTotalLeg += CDbl(objTableSDD.Rows(i).Item("DD_MONTANT"))
        Next

        RemplirComboCompte()


        'Valider désactivié si pas de comptes
        If LookUpEditCompte.ItemIndex = -1 Then
            ' An ItemIndex of -1 after filling the account list means no account is selected, so
            ' validation stays disabled.
            btnValider.Enabled = False
        End If

        ' Exactly one row uses the singular wording; zero or several rows use the plural.
        If intContenuTotalGrille = 1 Then
            lblTotal.Text = "1 " & TurboDLL.General.Traduire("prélèvement SEPA pour un montant de") & " " & TurboDLL.General.FormaterMontant(dblTotalLeg, 2) & " EUR"
        Else
            lblTotal.Text = intContenuTotalGrille & " " & TurboDLL.General.Traduire("prélèvements SEPA pour un montant de") & " " & TurboDLL.General.FormaterMontant(dblTotalLeg, 2) & " EUR"
        End If
        If gblnAfficherEquivalent = True Then
            ' When enabled, a second line shows the total multiplied by ValeurEuro, labelled FRF.
            lblTotal.Text = lblTotal.Text & vbCrLf & TurboDLL.General.Traduire("Equivalent à") & " " & TurboDLL.General.FormaterMontant(dblTotalLeg * ValeurEuro, 2) & " FRF"
        End If

        ' The second date option is selected after the node-specific setup, even when the radio
        ' buttons were hidden.
        radDate2.Checked = True
        GeneralAfficherForm(Me)

        ' The batch reference character rules are set after GeneralAfficherForm has run.
        txtRefRemise.AutoriserCaractNonAlphaNum = False
        txtRefRemise.AutoriserCaractNonAlphaNumSEPA = True

    End Sub

End Class
