' Builds and runs the SQL behind the SEPA credit transfer screens: it fills the beneficiary,
' account, ultimate debtor and ultimate creditor combo boxes, looks up beneficiaries and banks,
' checks for duplicate IBANs, warns about transfers nearing execution, and creates or renames
' beneficiary groups. Every query goes through RecupererDonneesBase or ExecuterRequete against
' ModuleSEPACreditTransfert.BDD, and text values are embedded with single quotes doubled. The
' combo fillers share one pattern: clear the caller's ByRef event flag, requery, optionally add a
' placeholder row, rebind the combo, then set the flag back to True, so a selection handler that
' tests the flag can ignore changes made during rebinding. Lookup functions return their DataTable
' ByRef and return False only when the result is Nothing, so callers must test the row count
' themselves. Several queries depend on globals such as gintSocieteSelectionne, gintDelaiRappel
' and the company restriction list.
Imports System.Data.SqlClient
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules
Imports TurboDLL.AccesModules.ListeModule

Partial Module CreditTransfert

    Private dlgResult As MsgBoxResult
    Private objTableTemp As New DataTable
    ''' <summary>
    ''' Starts at 1 rather than 0; as a module-level field it keeps its value between calls until
    ''' some code resets it.
    ''' </summary>
    Private intNumEnregistrement As Integer = 1
    Private dblTotalRemise As Double = 0
    Private strSociete As String = ""
    Private strDomiciliation As String = ""
    Private strBeneficiaire As String = ""
    Private strBanque As String = ""
    Private strCompte As String = ""
    Private strRepere As String = ""
    Private strCompteRendu As String = ""
    Private lstMessages As New List(Of String)

    ''' <summary>
    ''' The OK, wrong and already-present counters for beneficiaries, accounts, banks and groups are
    ''' module-level, so they accumulate across calls until reset.
    ''' </summary>
    Private intBeneficiairesOK As Integer
    Private intBeneficiairesErrone As Integer
    Private intBeneficiairesDejaPresent As Integer
    Private intComptesOK As Integer
    Private intComptesErrone As Integer
    Private intComptesDejaPresent As Integer
    Private intBanquesOK As Integer
    Private intBanquesErrone As Integer
    Private intBanquesDejaPresent As Integer
    Private intReperesOK As Integer
    Private intReperesErrone As Integer
    Private intReperesDejaPresent As Integer
    ''' <summary>
    ''' Declared with upper bound 0, so each array starts with exactly one element at index 0.
    ''' </summary>
    Private tabBIC(0) As String
    Private tabBQE(0) As String
    Private blnErreur As Boolean = False

    Private FormAttentionConversion As FormAttenteUtilisateur

    Private blnNeedControleCoherenceBicIban As Boolean = False

    ''' <summary>
    ''' Writes the motif into every row of the grid's underlying table, not only the visible or
    ''' selected ones. An empty argument leaves that column as it is, and the reference is written
    ''' only when the selected tree node is the groups node.
    ''' </summary>
    Public Sub SCTChangerMotifReferenceGroupes(Optional ByVal strMotif As String = "", Optional ByVal strReference As String = "")

        ' This local DataView hides the module-level DataTable of the same name inside this
        ' method.
        Dim objTableTemp As New DataView
        Dim objGrid As DevExpress.XtraGrid.GridControl
        Dim objView As DevExpress.XtraGrid.Views.Grid.GridView
        Dim intSelectedIndex As Integer

        ' The RowCount check below keeps GetSelectedRows(0) and the table walk from running on an
        ' empty grid.
        objView = DataGrid1.DatagridRecupererView

        If objView.RowCount > 0 Then

            objGrid = objView.GridControl
            objTableTemp = objGrid.DataSource
            ' The selection is saved as a data-source index rather than a row handle, because
            ' handles can shift when the data is reloaded; GetRowHandle maps it back after the
            ' update.
            intSelectedIndex = objView.GetDataSourceRowIndex(objView.GetSelectedRows(0))

            With objTableTemp.Table
                ' BeginLoadData suspends notifications, index maintenance and constraints while
                ' all rows are rewritten, and EndLoadData restores them in one step.
                .BeginLoadData()
                For Each objTemp As DataRow In .Rows

                    If strMotif <> "" Then objTemp("CT_RI") = strMotif

                    If strReference <> "" Then
                        If gstrNoeudSelectionne = ListeModule.ModuleSEPACreditTransfert.SCT_GROUPES Then objTemp("CT_REF_ID") = strReference
                    End If

                Next
                .EndLoadData()
            End With
            objView.SelectRow(objView.GetRowHandle(intSelectedIndex))
            objGrid.Refresh()

        End If

    End Sub

    ''' <summary>
    ''' Counts unreleased transfers whose execution date falls within the reminder delay, and offers
    ''' to print them. DateDiff('d', Date(), CT_EXECUTION) is negative for past dates, so overdue
    ''' transfers are counted as well. For example, with gintDelaiRappel = 3, a transfer due three
    ''' days from now gives 3 and is counted, one due in four days gives 4 and is not, and one due
    ''' yesterday gives -1 and is counted.
    ''' </summary>
    Public Sub SCTArriveExecution()

        '****************************
        Dim objTemp As DataTable
        Dim strRequete As String
        ' This local result variable hides the module-level dlgResult, so the module field is not
        ' changed here.
        Dim dlgResult As MsgBoxResult
        '****************************

        strRequete = " SELECT COUNT(CREDIT_TRANSFERT.CT_NUM) AS NOMBRE " & _
                    "FROM CREDIT_TRANSFERT " & _
                    "WHERE RECT_NUM IS NULL " & _
                    "AND DateDiff('d', Date(), CREDIT_TRANSFERT.CT_EXECUTION) <= " & gintDelaiRappel

        If gblnRestreindreSociete Then
            ' gstrListeSocietes is inserted as it stands inside IN (...), so it must already be a
            ' comma-separated list of company codes.
            strRequete = strRequete & " AND CREDIT_TRANSFERT.SOC_CODE IN (" & gstrListeSocietes & ") "
        End If

        objTemp = New DataTable
        objTemp = RecupererDonneesBase(strRequete, ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)

        ' A failed query and an empty result both end the method silently, with no message shown.
        If objTemp Is Nothing Then
            Exit Sub
        ElseIf objTemp.Rows.Count = 0 Then
            Exit Sub
        End If


        If DirectCast(objTemp.Rows(0).Item("NOMBRE"), Integer) > 0 Then
            ' Message 6105 receives the delay in days as its parameter; only a Yes answer leads to
            ' printing.
            dlgResult = AlerteAfficherMessage(6105, gintDelaiRappel.ToString(), "", "")
            If dlgResult = MsgBoxResult.Yes Then
                ' Refreshing the main form first repaints it after the message box closes, before
                ' the preview opens.
                gfrmMainForm.Refresh()
                If TesterPresenceImprimante() Then
                    ImpressionApercu(True, "VirAExecution", Nothing, Nothing, Nothing)
                Else
                    AlerteAfficherMessage(8110, "", "", "")
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns True when saving may go ahead: either no other account holds this IBAN, or the user
    ''' confirms despite the duplicate. Returns False when the lookup result is Nothing or the user
    ''' answers No.
    ''' </summary>
    Public Function SCTEnregistrerSiDoublonIban(ByVal txtIban As String, ByVal intIdCompte As Integer) As Boolean
        ' Contrôle doublon IBAN
        Dim strRequete As String
        Dim objTable As DataTable
        Dim Beneficary As MsgBoxResult
        strRequete = "SELECT [BENEFICIAIRE].[BENEF_CODE] " _
                    & " FROM DOMICILIATION_BENEFICIAIRE, BENEFICIAIRE " _
                    & " WHERE [BENEFICIAIRE].[ID_BENEF] = [DOMICILIATION_BENEFICIAIRE].[ID_BENEF] " _
                    & " AND [DOMICILIATION_BENEFICIAIRE].[DOB_IBAN] = '" & Replace(txtIban, "'", "''") & "'" _
                    & " AND DOMICILIATION_BENEFICIAIRE.DOB_CODE <> " & CStr(intIdCompte) _
                    & " ORDER BY [BENEFICIAIRE].[BENEF_CODE];"
        objTable = New DataTable
        objTable = RecupererDonneesBase(strRequete, ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)

        If IsNothing(objTable) Then Return (False)
        ' A nonzero row count is treated as True. Because of the ORDER BY, the beneficiary named
        ' in message 6534 is the alphabetically first code among those sharing the IBAN.
        If objTable.Rows.Count Then
            Beneficary = AlerteAfficherMessage(6534, objTable.Rows(0).Item(0), "", "")
            If Beneficary = MsgBoxResult.No Then
                Return False
            End If
        End If

        Return True

    End Function

    ''' <summary>
    ''' Binds a beneficiary's accounts to the combo, showing DOB_AGENCE and returning DOB_CODE.
    ''' Unless filtering, it appends a "Nouveau....." entry with code "0" so the user can create an
    ''' account.
    ''' </summary>
    Public Sub SCTRemplirComboCompte(ByRef objTableBeneficiaire As DataTable, ByRef combo As ControlUtil.ComboAlphaNum, ByRef blnActiverEventCboSelectChanged As Boolean, Optional ByVal blnFiltre As Boolean = False)

        ' On désactive les events du combo
        blnActiverEventCboSelectChanged = False

        If objTableBeneficiaire IsNot Nothing Then

            '****************************
            Dim intOffset As Integer
            '****************************

            If blnFiltre OrElse objTableBeneficiaire.Rows.Count = 0 Then
                intOffset = 0
            Else
                intOffset = 1
            End If

            ' The nonzero intOffset acts as True. A DBNull DOB_CODE in the first row comes from
            ' the left join when the beneficiary has no account, so no placeholder is added then.
            ' The placeholder is appended last, so it shows at the end of the list.
            If intOffset AndAlso Not objTableBeneficiaire.Rows(0)("DOB_CODE") Is DBNull.Value Then
                Dim obj As DataRow = objTableBeneficiaire.NewRow
                obj("DOB_CODE") = "0"
                obj("DOB_AGENCE") = "Nouveau....."
                objTableBeneficiaire.Rows.Add(obj)
            End If

            ' The combo is unbound first. If the first row carries a DBNull DOB_CODE, it stays
            ' unbound and the combo shows nothing.
            combo.DataSource = Nothing
            ' On teste si objTableBeneficiaire.Rows pour éviter l'erreur dans le cas d'une suppression puisque active bidon = 0 n'est pas géré
            ' objTableBeneficiaire.Rows(0)("DOB_CODE") vaut DBNull.Value si banque inconnue de la société
            If objTableBeneficiaire.Rows.Count = 0 OrElse objTableBeneficiaire.Rows(0)("DOB_CODE") IsNot DBNull.Value Then

                combo.DisplayMember = "DOB_AGENCE"
                combo.ValueMember = "DOB_CODE"

                combo.DataSource = objTableBeneficiaire

            End If

        End If

        ' Réactivation des events du combo
        blnActiverEventCboSelectChanged = True

    End Sub

    ''' <summary>
    ''' Loads the selected company's beneficiaries as ID_BENEF/BENEF_CODE pairs into the ByRef table
    ''' and binds them to the combo. With blnFiltre, only beneficiaries with an account recorded
    ''' under the strRepere group are returned.
    ''' </summary>
    Public Sub SCTRemplirComboBenef(ByRef objTableCodesBenef As DataTable, ByRef combo As ControlUtil.ComboAlphaNum, ByRef blnActiverEventCboSelectChanged As Boolean, Optional ByVal blnFiltre As Boolean = False, Optional ByVal strRepere As String = "")

        Dim strRequete As String
        Dim objTemp As DataRow

        blnActiverEventCboSelectChanged = False

        If blnFiltre Then
            ' The filtered query uses inner joins, so a beneficiary appears only if one of its
            ' accounts is linked to the group; DISTINCT collapses duplicates when several of its
            ' accounts are.
            strRequete = "SELECT DISTINCT BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_CODE " & _
                         " FROM BENEFICIAIRE, SOCIETE_BENEFICIAIRE, REPERE_BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE " & _
                         " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & gintSocieteSelectionne & _
                         " AND SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " & _
                         " AND REPERE_BENEFICIAIRE.BENEF_REPERE = '" & Replace(strRepere, "'", "''") & "' " & _
                         " AND BENEFICIAIRE.ID_BENEF = DOMICILIATION_BENEFICIAIRE.ID_BENEF " & _
                         "  AND DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE"
        Else
            ' DISTINCTROW is Access/Jet syntax. The left join keeps beneficiaries with no account,
            ' while the inner join on SOCIETE_BENEFICIAIRE limits the list to the selected
            ' company.
            strRequete = "SELECT DISTINCTROW [BENEFICIAIRE].[ID_BENEF], [BENEFICIAIRE].[BENEF_CODE] " & _
                         " FROM (BENEFICIAIRE LEFT JOIN DOMICILIATION_BENEFICIAIRE ON [BENEFICIAIRE].[ID_BENEF] = [DOMICILIATION_BENEFICIAIRE].[ID_BENEF]) " & _
                         " INNER JOIN SOCIETE_BENEFICIAIRE on  SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " & _
                         " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & gintSocieteSelectionne
        End If

        strRequete = strRequete & " ORDER BY BENEFICIAIRE.BENEF_CODE ;"

        objTableCodesBenef = Nothing
        objTableCodesBenef = RecupererDonneesBase(strRequete, ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)

        If objTableCodesBenef IsNot Nothing Then
            If Not blnFiltre Then
                ' The "Nouveau....." row with ID_BENEF "0" is appended only in unfiltered mode,
                ' and only when at least one beneficiary was found, so an empty list stays empty.
                If objTableCodesBenef.Rows.Count <> 0 Then
                    objTemp = objTableCodesBenef.NewRow
                    objTemp("ID_BENEF") = "0"
                    objTemp("BENEF_CODE") = "Nouveau....."
                    objTableCodesBenef.Rows.Add(objTemp)
                End If
            End If
            ' Clearing DataSource before changing the members keeps the combo from applying new
            ' member names to the old source. If the query result is Nothing, the combo keeps its
            ' previous binding.
            combo.DataSource = Nothing
            combo.DisplayMember = "BENEF_CODE"
            combo.ValueMember = "ID_BENEF"
            combo.DataSource = objTableCodesBenef
        End If
        blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Fills the ultimate debtor combo. blnFiltre removes the company condition, so filtered mode
    ''' lists every ultimate debtor, while the default lists only those of gintSocieteSelectionne.
    ''' </summary>
    Public Sub SCTRemplirComboUltimateDebtorBenef(ByRef objTableCodesUltimateDebtorBenef As DataTable, ByRef combo As ControlUtil.ComboAlphaNum, ByRef blnActiverEventCboSelectChanged As Boolean, Optional ByVal blnFiltre As Boolean = False, Optional ByVal strRepere As String = "")

        Dim strRequete As String

        blnActiverEventCboSelectChanged = False

        If blnFiltre Then

            strRequete = " SELECT DISTINCT ULTIMATE_DEBTOR.ULTDEB_RS, " & _
                         " ULTIMATE_DEBTOR.ULTDEB_AD1, " & _
                         " ULTIMATE_DEBTOR.ULTDEB_AD2, " & _
                         " ULTIMATE_DEBTOR.ULTDEB_CODEPAYS, " & _
                         " ULTIMATE_DEBTOR.ULTDEB_IDENT, " & _
                         " ULTIMATE_DEBTOR.SOC_CODE " & _
                         " FROM ULTIMATE_DEBTOR " & _
                         " ORDER BY ULTIMATE_DEBTOR.ULTDEB_RS ; "
        Else
            strRequete = " SELECT DISTINCT ULTIMATE_DEBTOR.ULTDEB_RS, " & _
                         " ULTIMATE_DEBTOR.ULTDEB_AD1, " & _
                         " ULTIMATE_DEBTOR.ULTDEB_AD2, " & _
                         " ULTIMATE_DEBTOR.ULTDEB_CODEPAYS, " & _
                         " ULTIMATE_DEBTOR.ULTDEB_IDENT, " & _
                         " ULTIMATE_DEBTOR.SOC_CODE " & _
                         " FROM ULTIMATE_DEBTOR " & _
                         " WHERE (ULTIMATE_DEBTOR.SOC_CODE = " & gintSocieteSelectionne & ") " & _
                         " ORDER BY ULTIMATE_DEBTOR.ULTDEB_RS ; "
        End If

        objTableCodesUltimateDebtorBenef = Nothing
        objTableCodesUltimateDebtorBenef = RecupererDonneesBase(strRequete, ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)

        ' In unfiltered mode a prompt row is inserted at index 0, so it is selected first; its
        ' columns other than ULTDEB_RS stay DBNull.
        If Not blnFiltre AndAlso objTableCodesUltimateDebtorBenef IsNot Nothing Then
            Dim objTemp As DataRow = objTableCodesUltimateDebtorBenef.NewRow
            objTemp("ULTDEB_RS") = "- Sélectionnez un Donneur d'ordre initial -"
            objTableCodesUltimateDebtorBenef.Rows.InsertAt(objTemp, 0)
        End If
        combo.DataSource = Nothing
        combo.DisplayMember = "ULTDEB_RS"
        ' The value member is the name itself, so the selected value is the ULTDEB_RS text, and
        ' the prompt row's value is the prompt text.
        combo.ValueMember = "ULTDEB_RS"
        combo.DataSource = objTableCodesUltimateDebtorBenef

        blnActiverEventCboSelectChanged = True

    End Sub

    ''' <summary>
    ''' Same pattern as the ultimate debtor combo, keyed on the beneficiary: filtered mode lists
    ''' every ultimate creditor, and the default lists only those whose ID_BENEF equals intIdBenef
    ''' (0 when the argument is omitted).
    ''' </summary>
    Public Sub SCTRemplirComboUltimateCreditorBenef(ByRef objTableCodesUltimateCreditorBenef As DataTable, ByRef combo As ControlUtil.ComboAlphaNum, ByRef blnActiverEventCboSelectChanged As Boolean, Optional ByVal blnFiltre As Boolean = False, Optional ByVal strRepere As String = "", Optional ByVal intIdBenef As Integer = 0)

        Dim strRequete As String

        blnActiverEventCboSelectChanged = False

        If blnFiltre Then

            strRequete = " SELECT DISTINCT ULTIMATE_CREDITOR.ULTCDT_RS, " & _
                         " ULTIMATE_CREDITOR.ULTCDT_AD1, " & _
                         " ULTIMATE_CREDITOR.ULTCDT_AD2, " & _
                         " ULTIMATE_CREDITOR.ULTCDT_CODEPAYS, " & _
                         " ULTIMATE_CREDITOR.ULTCDT_IDENT, " & _
                         " ULTIMATE_CREDITOR.ID_BENEF " & _
                         " FROM ULTIMATE_CREDITOR " & _
                         " ORDER BY ULTIMATE_CREDITOR.ULTCDT_RS ; "
        Else
            strRequete = " SELECT DISTINCT ULTIMATE_CREDITOR.ULTCDT_RS, " & _
                         " ULTIMATE_CREDITOR.ULTCDT_AD1, " & _
                         " ULTIMATE_CREDITOR.ULTCDT_AD2, " & _
                         " ULTIMATE_CREDITOR.ULTCDT_CODEPAYS, " & _
                         " ULTIMATE_CREDITOR.ULTCDT_IDENT, " & _
                         " ULTIMATE_CREDITOR.ID_BENEF " & _
                         " FROM ULTIMATE_CREDITOR " & _
                         " WHERE ULTIMATE_CREDITOR.ID_BENEF = " & CStr(intIdBenef) & " ORDER BY ULTIMATE_CREDITOR.ULTCDT_RS ; "
        End If

        objTableCodesUltimateCreditorBenef = Nothing
        objTableCodesUltimateCreditorBenef = RecupererDonneesBase(strRequete, ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)

        ' The prompt row goes to index 0 and is the value returned when nothing real is chosen,
        ' since ValueMember is ULTCDT_RS.
        If Not blnFiltre AndAlso objTableCodesUltimateCreditorBenef IsNot Nothing Then
            Dim objTemp As DataRow = objTableCodesUltimateCreditorBenef.NewRow
            objTemp("ULTCDT_RS") = "- Sélectionnez un Bénéficiaire final -"
            objTableCodesUltimateCreditorBenef.Rows.InsertAt(objTemp, 0)
        End If
        combo.DataSource = Nothing
        combo.DataSource = objTableCodesUltimateCreditorBenef
        combo.DisplayMember = "ULTCDT_RS"
        combo.ValueMember = "ULTCDT_RS"

        ' Réactivation des events du combo
        blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Looks a beneficiary up by code when IdBenef is -1, and by id otherwise. It returns True
    ''' whenever the query ran, even with zero rows, so presence must be judged from
    ''' objTable.Rows.Count.
    ''' </summary>
    Public Function SCTTestPresenceBaseBeneficiaire(ByRef objTable As DataTable, Optional ByVal IdBenef As Integer = -1, Optional ByVal strCodeBenef As String = Nothing) As Boolean

        '****************************
        Dim strRequete As String
        '****************************

        strRequete = "SELECT BENEFICIAIRE.ID_BENEF, DOMICILIATION_BENEFICIAIRE.DOB_CODE, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE , SOCIETE_BENEFICIAIRE.SOC_CODE, count(SOCIETE_BENEFICIAIRE.SOC_CODE) AS NB_SOCIETE " & _
                     " FROM (BENEFICIAIRE LEFT JOIN DOMICILIATION_BENEFICIAIRE ON [BENEFICIAIRE].[ID_BENEF] = [DOMICILIATION_BENEFICIAIRE].[ID_BENEF]) " & _
                     " LEFT JOIN SOCIETE_BENEFICIAIRE on  SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF "

        If IdBenef = -1 Then
            strRequete = strRequete & " WHERE BENEFICIAIRE.BENEF_CODE  = '" & Replace(strCodeBenef, "'", "''") & "' "
        Else
            strRequete = strRequete & " WHERE BENEFICIAIRE.ID_BENEF  = " & IdBenef & " "
        End If

        strRequete = strRequete & " GROUP BY BENEFICIAIRE.ID_BENEF, DOMICILIATION_BENEFICIAIRE.DOB_CODE, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE , SOCIETE_BENEFICIAIRE.SOC_CODE;"

        objTable = Nothing
        objTable = RecupererDonneesBase(strRequete, ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)

        If objTable Is Nothing Then Return (False)

        Return (True)

    End Function

    ''' <summary>
    ''' Finds a bank id by name when idBanque is -1, and by id otherwise. As with the beneficiary
    ''' lookup, True only means the query ran, and a missing bank shows as an empty table.
    ''' </summary>
    Public Function SCTTestPresenceBaseBanque(ByRef objTable As DataTable, Optional ByVal idBanque As Integer = -1, Optional ByVal strBanque As String = Nothing) As Boolean

        '****************************
        Dim strRequete As String
        '****************************

        If idBanque = -1 Then
            strRequete = "SELECT BANQUE.ID_BANQUE " & _
                         "FROM BANQUE " & _
                         "WHERE BANQUE.BQE_NOM = '" & Replace(strBanque, "'", "''") & "'; "
        Else
            strRequete = "SELECT BANQUE.ID_BANQUE " & _
                         "FROM BANQUE " & _
                         "WHERE BANQUE.ID_BANQUE = " & idBanque & "; "
        End If

        objTable = Nothing
        objTable = RecupererDonneesBase(strRequete, ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)

        If objTable Is Nothing Then Return (False)

        Return (True)

    End Function


    ''' <summary>
    ''' Loads a beneficiary's details with one row per account. Returns False only when the query
    ''' result is Nothing.
    ''' </summary>
    Public Function SCTRecupererDonneesBeneficiaire(ByVal intIdBeneficiaire As Integer, ByRef objTable As DataTable, Optional ByVal blnFiltre As Boolean = False, Optional ByVal strRepere As String = "") As Boolean

        Dim strRequete As String

        If blnFiltre Then

            ' Filtered mode joins the group table, so only accounts recorded under strRepere are
            ' returned, together with that group's amount, currency, remittance information and
            ' reference. The GROUP BY collapses the duplicate rows that the join with
            ' SOCIETE_BENEFICIAIRE would otherwise produce, one per company.
            strRequete = "SELECT BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_MAIL, BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS , " & _
                         " BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, BENEFICIAIRE.BENEF_CODEPAYS, " & _
                         " BENEFICIAIRE.BENEF_REF, DOMICILIATION_BENEFICIAIRE.DOB_CODE, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, " & _
                         " DOMICILIATION_BENEFICIAIRE.DOB_IBAN, DOMICILIATION_BENEFICIAIRE.ID_BANQUE, " & _
                         " REPERE_BENEFICIAIRE.BENEF_REF_ID, REPERE_BENEFICIAIRE.BENEF_CODEPAYS_BDF, REPERE_BENEFICIAIRE.BENEF_MONTANT, REPERE_BENEFICIAIRE.BENEF_DEVISE, " & _
                         " REPERE_BENEFICIAIRE.BENEF_RI " & _
                         " FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, SOCIETE_BENEFICIAIRE, REPERE_BENEFICIAIRE " & _
                         " WHERE BENEFICIAIRE.ID_BENEF= " & intIdBeneficiaire & " AND REPERE_BENEFICIAIRE.BENEF_REPERE = '" & Replace(strRepere, "'", "''") & "' " & _
                         " AND BENEFICIAIRE.ID_BENEF = DOMICILIATION_BENEFICIAIRE.ID_BENEF " & _
                         " AND REPERE_BENEFICIAIRE.DOB_CODE = DOMICILIATION_BENEFICIAIRE.DOB_CODE  " & _
                         " AND SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " & _
                         " GROUP BY BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_MAIL, BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS, BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, " & _
                         " BENEFICIAIRE.BENEF_CODEPAYS, BENEFICIAIRE.BENEF_REF, DOMICILIATION_BENEFICIAIRE.DOB_CODE, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, DOMICILIATION_BENEFICIAIRE.DOB_IBAN, " & _
                         " DOMICILIATION_BENEFICIAIRE.ID_BANQUE, DOMICILIATION_BENEFICIAIRE.ID_BENEF, REPERE_BENEFICIAIRE.BENEF_REF_ID, REPERE_BENEFICIAIRE.BENEF_CODEPAYS_BDF, REPERE_BENEFICIAIRE.BENEF_MONTANT, REPERE_BENEFICIAIRE.BENEF_DEVISE, " & _
                         " REPERE_BENEFICIAIRE.BENEF_RI " & _
                         " ORDER BY DOMICILIATION_BENEFICIAIRE.ID_BENEF, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE;"
        Else
            ' Unfiltered mode left-joins the accounts, so a beneficiary without an account still
            ' yields one row with null account columns. NB_SOCIETE gives the company count per
            ' account; for example, 2 accounts shared by 3 companies give 2 rows, each with
            ' NB_SOCIETE = 3. The inner join drops beneficiaries linked to no company.
            strRequete = "SELECT BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_MAIL, BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS , " & _
                         " BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, BENEFICIAIRE.BENEF_CODEPAYS, " & _
                         " BENEFICIAIRE.BENEF_REF, DOMICILIATION_BENEFICIAIRE.DOB_CODE, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, " & _
                         " DOMICILIATION_BENEFICIAIRE.DOB_IBAN, DOMICILIATION_BENEFICIAIRE.ID_BANQUE, " & _
                         " count(SOCIETE_BENEFICIAIRE.SOC_CODE) AS NB_SOCIETE " & _
                         " FROM (BENEFICIAIRE LEFT JOIN DOMICILIATION_BENEFICIAIRE ON [BENEFICIAIRE].[ID_BENEF] = [DOMICILIATION_BENEFICIAIRE].[ID_BENEF]) " & _
                         " INNER JOIN SOCIETE_BENEFICIAIRE on  SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " & _
                         " WHERE BENEFICIAIRE.ID_BENEF= " & intIdBeneficiaire & " GROUP BY BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_MAIL, BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS, " & _
                         " BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, BENEFICIAIRE.BENEF_CODEPAYS, BENEFICIAIRE.BENEF_REF, DOMICILIATION_BENEFICIAIRE.DOB_CODE, " & _
                         " DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, DOMICILIATION_BENEFICIAIRE.DOB_IBAN, DOMICILIATION_BENEFICIAIRE.ID_BANQUE, DOMICILIATION_BENEFICIAIRE.ID_BENEF " & _
                         " ORDER BY DOMICILIATION_BENEFICIAIRE.ID_BENEF, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE;"
        End If

        objTable = Nothing
        objTable = RecupererDonneesBase(strRequete, ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)

        If objTable Is Nothing Then Return (False)

        Return (True)

    End Function

    ''' <summary>
    ''' A group is stored as a REPERE_BENEFICIAIRE row whose ID_BENEF and DOB_CODE are both -100,
    ''' with amount '0', currency EUR and null remittance information. Returns False when the insert
    ''' reports 0 affected rows.
    ''' </summary>
    Public Function SCTAjouterGroupe(ByVal strNomGroupe As String) As Boolean

        Dim strRequete As String

        strRequete = "INSERT INTO REPERE_BENEFICIAIRE ( ID_BENEF, DOB_CODE, BENEF_REPERE, BENEF_MONTANT, BENEF_DEVISE, BENEF_RI ) VALUES ( " & _
                     -100 & ", " & -100 & ", '" & Replace(strNomGroupe, "'", "''") & "', '" & 0 & "', 'EUR', NULL );"


        If ExecuterRequete(strRequete, ModuleSEPACreditTransfert.BDD, True, Nothing, True, -1, Nothing) = 0 Then Return (False)

        Return (True)

    End Function

    ''' <summary>
    ''' Builds the same group insert but only queues it in lstRequetesSQL, so the caller must run
    ''' the list for the group to exist. It always returns True.
    ''' </summary>
    Public Function SCTAjouterGroupeViaTransaction(ByVal strNomGroupe As String, ByRef lstRequetesSQL As List(Of String)) As Boolean

        Dim strRequete As String

        strRequete = "INSERT INTO REPERE_BENEFICIAIRE ( ID_BENEF, DOB_CODE, BENEF_REPERE, BENEF_MONTANT, BENEF_DEVISE, BENEF_RI ) VALUES ( " & _
                     -100 & ", " & -100 & ", '" & Replace(strNomGroupe, "'", "''") & "', '" & 0 & "', 'EUR', NULL );"

        lstRequetesSQL.Add(strRequete)

        Return (True)

    End Function

    ''' <summary>
    ''' Renames a group in two steps: first its rows in REPERE_BENEFICIAIRE, then the CT_REPERE of
    ''' the transfers using it.
    ''' </summary>
    Public Function SCTModifierGroupe(ByVal strNouveauGroupe As String, ByVal strAncienGroupe As String) As Boolean

        Dim strRequete As String

        strRequete = "UPDATE REPERE_BENEFICIAIRE " & _
                     "SET BENEF_REPERE = '" & Replace(strNouveauGroupe, "'", "''") & "' " & _
                     "WHERE BENEF_REPERE = '" & Replace(strAncienGroupe, "'", "''") & "';"

        ' Zero updated rows means no group has the old name, so the method stops before touching
        ' any transfers.
        If ExecuterRequete(strRequete, ModuleSEPACreditTransfert.BDD, True, Nothing, True, -1, Nothing) = 0 Then Return (False)

        ' The two updates are issued as separate calls, so if this one fails the method returns
        ' False after the group rows have already been renamed.
        strRequete = "UPDATE CREDIT_TRANSFERT " & _
                     "SET CT_REPERE = '" & Replace(strNouveauGroupe, "'", "''") & "' " & _
                     "WHERE CT_REPERE = '" & Replace(strAncienGroupe, "'", "''") & "';"

        ' A group with no transfers yet updates no row here, which is not a failure.
        If ExecuterRequete(strRequete, ModuleSEPACreditTransfert.BDD, True, Nothing, True, -1, Nothing) = -1 Then Return (False)

        Return (True)

    End Function

End Module
