' Fills two direct-debit grids: one lists the destinations returned for a remittance group, and
' the other generates upcoming debits from each destination's schedule. Both methods read rows
' with BaseDeDonnees.RecupererDonneesBase. They append mapped rows to the DataTable behind the
' grid's DataView, between BeginLoadData and EndLoadData, with blnGrilleEnCoursDeChargement
' raised. Each method then shows the empty panel or restores the row tracked in the shared
' gintIdElementSelectionne. It writes a count and a total, with an optional FRF equivalent through
' ValeurEuro, to the status bar. Only the remittance grid then calls DetailMAJDetail.
Imports TurboDLL.BaseDeDonnees
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraRichEdit.API.Native
Imports ApiExcelDevexpress
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Partial Module DataGrid1

#Region "Pour le bordereau de remise"
#End Region
#Region "Pour les données rapprochées L1 et L2"
#End Region

#Region "Pour le bordereau de remise"

    ''' <summary>
    ''' Copies each result row into the remittance grid, so k counts grid rows while j counts
    ''' destinations. The status bar reports both counts with the summed amount.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridPREL_GROUPE_DEST(Optional ByVal strRequeteSQL As String = Nothing)
        Dim DataRowDetail As DataRow
        Dim DataRowDetailISO As DataRow
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim r As Integer
        Dim MessageAffichageStatusBar As String
        Dim dblMontantTotal As Double
        Dim blnBrowse As Boolean
        Dim SelectionArepositionner As Boolean

        j = 0
        k = 0
        r = 0
        SelectionArepositionner = False
        Dim blnAucunElements As Boolean = False

        ' VB compares a Nothing string as equal to an empty string, so an empty query also takes
        ' the Else branch. That branch only empties DataTableGrid, and the copy loop is then
        ' skipped.
        If strRequeteSQL <> Nothing Then
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid.BeginLoadData()
            DataTableGrid.Clear()
            DataTableGrid.EndLoadData()
        End If

        If DataTableGrid IsNot Nothing AndAlso DataTableGrid.Rows.Count > 0 Then
            ' BeginLoadData suspends notifications, index maintenance and constraint checks until
            ' EndLoadData closes this block. blnGrilleEnCoursDeChargement stays True over the same
            ' span.
            CType(gcFrame2PreGroupesDeDest.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True

            For Each DataRowDetail In DataTableGrid.Rows

                Dim nvlDataRow As DataRow
                'Ajoute un datarow à la ligne en cours
                nvlDataRow = CType(gcFrame2PreGroupesDeDest.DataSource, DataView).Table.NewRow()

                ' ID_LIGNE and ID_DEST both take the source ID_DEST. ID_LIGNE is the key used
                ' below to find and restore the selected row.
                nvlDataRow("ID_LIGNE") = DataRowDetail("ID_DEST")
                nvlDataRow("DEST_CODE") = DataRowDetail("DEST_CODE")
                nvlDataRow("PRE_RS") = DataRowDetail("DEST_RS")
                nvlDataRow("PRE_MONTANT") = DataRowDetail("DEST_MONTANT")

                ' DEST_AUTO must hold a Boolean, because DirectCast throws on DBNull.
                If DirectCast(DataRowDetail("DEST_AUTO"), Boolean) Then
                    nvlDataRow("PRE_AUTO") = "Auto"
                Else
                    nvlDataRow("PRE_AUTO") = ""
                End If
                nvlDataRow("PRE_AGENCE") = DataRowDetail("DOD_AGENCE")
                nvlDataRow("RIB") = DataRowDetail("RIB")
                nvlDataRow("PRE_LIBELLE") = DataRowDetail("DEST_LIBELLE")

                nvlDataRow("PRE_REF") = DataRowDetail("DEST_REF")

                nvlDataRow("ID_DEST") = DataRowDetail("ID_DEST")
                nvlDataRow("DOD_CODE") = DataRowDetail("DOD_CODE")

                nvlDataRow("PRE_REPERE") = DataRowDetail("DEST_REPERE")

                CType(gcFrame2PreGroupesDeDest.DataSource, DataView).Table.Rows.Add(nvlDataRow)

                k = k + 1

                ' A null amount is left out of the total, but the row still counts in k.
                If Not IsDBNull(DataRowDetail("DEST_MONTANT")) Then
                    dblMontantTotal = dblMontantTotal + CDbl(DataRowDetail("DEST_MONTANT"))
                End If

                ' Records the table index of the row matching the previous selection so it can be
                ' refocused after loading. If several rows match, the last one wins.
                If CInt(nvlDataRow("ID_LIGNE")) = gintIdElementSelectionne Then
                    r = CType(gcFrame2PreGroupesDeDest.DataSource, DataView).Table.Rows.IndexOf(nvlDataRow)
                    SelectionArepositionner = True
                End If
            Next DataRowDetail

            ' Walks the rows in DEST_CODE order and increments j each time ID_DEST differs from
            ' the previous row. Example: the ID_DEST sequence 5, 5, 8 gives j = 2. Only
            ' neighbouring duplicates merge.
            Dim mydataview As DataView = New DataView(DataTableGrid)
            mydataview.Sort = "DEST_CODE"
            For Each DataRowDetailISO In mydataview.ToTable().Rows
                ' Declared without an initializer inside the loop, i_dest_in keeps its value
                ' between iterations and starts at 0.
                Dim i_dest_in As Integer
                If i_dest_in <> CInt(DataRowDetailISO("ID_DEST")) Then
                    j = j + 1
                End If
                i_dest_in = CInt(DataRowDetailISO("ID_DEST"))
            Next DataRowDetailISO

            CType(gcFrame2PreGroupesDeDest.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        ' For an empty grid, the method shows the panel and resets the selection to -1 so the next
        ' refresh focuses the first row. It then exits before the counts and DetailMAJDetail.
        If CType(gcFrame2PreGroupesDeDest.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2PreGroupesDeDest, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1

            StatusBar.StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2PreGroupesDeDest, "Aucun élément sélectionné.", True)
            If blnAucunElements Then
                StatusBar.StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
                Exit Sub
            End If
        End If

        ' -1 means nothing was selected, so the first visible row is focused. Otherwise the
        ' data-source index r is mapped to the view's row handle, which still works when the view
        ' is sorted.
        If gintIdElementSelectionne = -1 Then
            DataGridSelectionnerPremiereLigneVisible(gvFrame2PreGroupesDeDest)
        ElseIf SelectionArepositionner Then
            gvFrame2PreGroupesDeDest.FocusedRowHandle = gvFrame2PreGroupesDeDest.GetRowHandle(r)
            gvFrame2PreGroupesDeDest.SelectRow(gvFrame2PreGroupesDeDest.GetRowHandle(r))
        End If

        ' Reads back the focused row's ID_LIGNE so the shared selection matches the grid,
        ' including when the old ID was not found.
        gintIdElementSelectionne = gvFrame2PreGroupesDeDest.GetFocusedRowCellValue("ID_LIGNE")

        ' Example: with k = 3, j = 2 and a total of 150, the message reads 3 debits for 2
        ' destinations, followed by 150 formatted to two decimals.
        MessageAffichageStatusBar = k & " " & Traduire("prélèvement(s) concernant") & " " & j & " " & Traduire("destinataire(s) pour un montant total de") & " " & FormaterMontant(dblMontantTotal, 2) & " " & Traduire("Euros.")
        ' The FRF figure is the euro total multiplied by ValeurEuro.
        If gblnAfficherEquivalent Then MessageAffichageStatusBar &= "Equivalent à " & FormaterMontant(dblMontantTotal * ValeurEuro, 2) & " FRF."

        StatusBar.StatusBarChangerTexte(MessageAffichageStatusBar, Brushes.Black, Nothing, False, False)

        ' Disables PREPARER_REMISE after every non-empty refresh.
        Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", False)

        DetailMAJDetail()

    End Sub

    ''' <summary>
    ''' Generates one row per period for each schedule returned by strRequeteSQL. Rows start from
    ''' the first date or after the last debit and run up to dateLimiteCalcul. They are bounded by
    ''' the end date DEST_FIN_AVP or the debit count DEST_NB_AVP. PRE_NUM numbers the rows from 0
    ''' and serves as the selection key.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridPREL_GENERATION_AUTOMATIQUE(Optional ByVal strRequeteSQL As String = Nothing)
        Dim DataRowDetailAuto As DataRow
        Dim j As Integer
        Dim k As Integer
        Dim MessageAffichageStatusBar As String
        Dim dblMontantTotal() As Double = {0, 0}
        Dim blnBrowse As Boolean
        Dim SelectionArepositionner As Boolean
        Dim array() As Object
        Dim DateLimite As Date
        Dim blnEcarter As Boolean

        k = 0
        ReDim array(1)
        Dim tableIntermediaire As New DataTable
        j = 0
        SelectionArepositionner = False

        Dim dateLimiteCalcul As Date

        Dim blnAucunElements As Boolean = False

        ' Without a query, tableIntermediaire stays an empty DataTable and no row is generated.
        If strRequeteSQL <> Nothing Then
            tableIntermediaire = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
        End If
        ' Element 0 of the search values is read as the limit date, except for generation at
        ' startup.
        array = RechercheRecupererElementRecherche()

        If DataTableGrid IsNot Nothing Then

            'Charger la table de correspondance ListeSocietes
            Dim mydataviewSociete As DataView

            If gblnFaireGenerationAutoAuDemarrage Then
                'Pour avoir le premier mois à plus d'un mois
                dateLimiteCalcul = Today.AddMonths(1)
            Else
                dateLimiteCalcul = array(0)
            End If

            Dim DateDebut As Date
            Dim dateDebutAvant As Date
            Dim blnIgnorer As Boolean = False
            Dim i_cpt_mois As Integer = 0
            Dim j_id_pre As Integer = 0
            Dim DataRowDetailAuto_In As DataRow
            Dim DataRegleRsPregroupe_Done As Boolean
            Dim mytabledatasocsecond As DataTable
            Dim tableIntermediaire_In As DataTable
            Dim requeteSoc As String
            Dim DateDernierAvPreleve As Date
            Dim DateDernierAvPrelevePrev As Date
            Dim periodicite_in As Integer
            Dim CalculDateAvant As Date
            Dim nbAvis_In As Integer
            Dim ModuloAvenir As Integer
            Dim MaxAvenir As Integer
            Dim DateDernierAvPreleveResult As Date

            'requerir la table de résultat
            mytabledatasocsecond = New DataTable
            ' Company names are loaded once per call. The view is sorted by SOC_CODE because
            ' DataView.Find searches on the sort key.
            requeteSoc = "SELECT Societe.SOC_NOM, Societe.SOC_CODE FROM Societe;"
            mytabledatasocsecond = BaseDeDonnees.RecupererDonneesBase(requeteSoc, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
            mydataviewSociete = New DataView(mytabledatasocsecond)
            mydataviewSociete.Sort = "SOC_CODE"

            For Each DataRowDetailAuto_In In tableIntermediaire.Rows

                blnEcarter = False
                ' A missing date becomes Nothing, which is Date's default value.
                ' DateDernierAvPreleveResult is never assigned and holds that same value, so each
                ' "<> DateDernierAvPreleveResult" test below means the date is set.
                If DataRowDetailAuto_In("DEST_FIN_AVP") IsNot DBNull.Value Then
                    DateDernierAvPrelevePrev = DataRowDetailAuto_In("DEST_FIN_AVP")
                Else
                    DateDernierAvPrelevePrev = Nothing
                End If
                DateDebut = DataRowDetailAuto_In("DEST_PREMIER_AVP")
                ' periodicite_in is the number of months between debits and is used as the
                ' AddMonths step.
                periodicite_in = DataRowDetailAuto_In("DEST_PERIODICITE")
                ' A null or zero DEST_NB_AVP both give nbAvis_In = 0, which means no cap on the
                ' number of debits.
                If DataRowDetailAuto_In("DEST_NB_AVP") IsNot DBNull.Value Then
                    If CInt(DataRowDetailAuto_In("DEST_NB_AVP")) <> 0 Then
                        nbAvis_In = DataRowDetailAuto_In("DEST_NB_AVP")
                    Else
                        nbAvis_In = 0
                    End If
                Else
                    nbAvis_In = 0
                End If
                If DataRowDetailAuto_In("DEST_TOP_DATE") IsNot DBNull.Value Then
                    DateDernierAvPreleve = DataRowDetailAuto_In("DEST_TOP_DATE")
                    ' Snaps DEST_TOP_DATE back onto the schedule by truncating the month-boundary
                    ' count to whole periods. Example: start 15 Jan, period 3, top date 20 Aug: 7
                    ' months, Fix(7/3) = 2, 2×3 = 6 months, giving 15 Jul.
                    DateDernierAvPreleve = DateDebut.AddMonths(CInt(Fix(DateDiff(DateInterval.Month, DateDebut, DateDernierAvPreleve) / periodicite_in) * periodicite_in))

                    ' A top date before the start snaps below DateDebut and is treated as no
                    ' previous debit.
                    If DateDernierAvPreleve < DateDebut Then DateDernierAvPreleve = Nothing
                Else
                    DateDernierAvPreleve = Nothing
                End If

                ' Skips the schedule when its first month lies after the limit month. Replacing 0
                ' with 1 does not change this sign test.
                If CInt(Fix(IIf(DateDiff(DateInterval.Month, DateDebut, dateLimiteCalcul) = 0, 1, DateDiff(DateInterval.Month, DateDebut, dateLimiteCalcul)))) < 0 Then blnEcarter = True
                ' Also skips it when the last debit falls in or after the limit month, since
                ' nothing remains due.
                If DateDernierAvPreleve <> DateDernierAvPreleveResult Then
                    If DateDiff(DateInterval.Month, DateDernierAvPreleve, dateLimiteCalcul) <= 0 Then
                        blnEcarter = True
                    End If
                End If

                ' The blocks below set i_cpt_mois, the last loop index, so i_cpt_mois + 1 rows are
                ' generated. The choice depends on whether an end date, a count or neither bounds
                ' the schedule. A negative value generates nothing.
                If DateDernierAvPrelevePrev <> DateDernierAvPreleveResult And Not blnEcarter Then
                    If DateDernierAvPreleve <> DateDernierAvPreleveResult Then
                        ' With an end date and a previous debit, ModuloAvenir counts the debits
                        ' due up to the end date and MaxAvenir the debits made up to the last
                        ' one. The index cap keeps generation from passing the end date.
                        ModuloAvenir = CInt(Fix(DateDiff(DateInterval.Month, DateDebut, DateDernierAvPrelevePrev) / periodicite_in) + 1)
                        MaxAvenir = CInt(Fix(DateDiff(DateInterval.Month, DateDebut, DateDernierAvPreleve) / periodicite_in) + 1)
                        ' Example: start 15 Jan, monthly, last debit 15 Mar, end 15 May, limit 15
                        ' Jul. ModuloAvenir = 5 and MaxAvenir = 3. i_cpt_mois = 4 − 1 = 3 is
                        ' capped to 5 − 3 − 1 = 1, so April and May are generated.
                        i_cpt_mois = CInt(Fix(DateDiff(DateInterval.Month, DateDernierAvPreleve, dateLimiteCalcul) / periodicite_in) - 1)
                        If (MaxAvenir + i_cpt_mois) > (ModuloAvenir - 1) Then i_cpt_mois = ModuloAvenir - MaxAvenir - 1
                    Else
                        ' With no debit yet, the count runs from the start date and is capped at
                        ' the periods up to the end date. Example: start Jan, period 2, limit Jun
                        ' gives Fix(5/2) = 2, so Jan, Mar and May. An April end date caps this to
                        ' Fix(3/2) = 1, so Jan and Mar.
                        i_cpt_mois = CInt(Fix(DateDiff(DateInterval.Month, DateDebut, dateLimiteCalcul) / periodicite_in))
                        If i_cpt_mois > Fix(DateDiff(DateInterval.Month, DateDebut, DateDernierAvPrelevePrev) / periodicite_in) Then i_cpt_mois = CInt(Fix(DateDiff(DateInterval.Month, DateDebut, DateDernierAvPrelevePrev) / periodicite_in))
                    End If
                End If


                ' With no end date and no count, generation runs up to the limit month with the
                ' same formulas and no cap.
                If DateDernierAvPrelevePrev = DateDernierAvPreleveResult And nbAvis_In = 0 And Not blnEcarter Then

                    If DateDernierAvPreleve <> DateDernierAvPreleveResult Then
                        i_cpt_mois = CInt(Fix(DateDiff(DateInterval.Month, DateDernierAvPreleve, dateLimiteCalcul) / periodicite_in) - 1)
                    Else
                        i_cpt_mois = CInt(Fix(DateDiff(DateInterval.Month, DateDebut, dateLimiteCalcul) / periodicite_in))
                    End If

                End If

                ' The count cap keeps debits already made plus generated rows within nbAvis_In.
                ' Example: count 6, monthly, start Jan, last debit Mar, limit Dec. ModuloAvenir =
                ' 3 and i_cpt_mois = 9 − 1 = 8, capped to 5 − 3 = 2, so Apr, May and Jun bring the
                ' total to 6.
                If DateDernierAvPrelevePrev = DateDernierAvPreleveResult And nbAvis_In <> 0 And nbAvis_In <> 0 And Not blnEcarter Then

                    If DateDernierAvPreleve <> DateDernierAvPreleveResult Then
                        ModuloAvenir = CInt(Fix(DateDiff(DateInterval.Month, DateDebut, DateDernierAvPreleve) / periodicite_in) + 1)
                        i_cpt_mois = CInt(Fix(DateDiff(DateInterval.Month, DateDernierAvPreleve, dateLimiteCalcul) / periodicite_in) - 1)
                        If (i_cpt_mois + ModuloAvenir) > (nbAvis_In - 1) Then i_cpt_mois = (nbAvis_In - 1) - ModuloAvenir
                    Else
                        i_cpt_mois = CInt(Fix(DateDiff(DateInterval.Month, DateDebut, dateLimiteCalcul) / periodicite_in))
                        If i_cpt_mois > (nbAvis_In - 1) Then i_cpt_mois = nbAvis_In - 1
                    End If

                End If

                DataRegleRsPregroupe_Done = False

                ' The first generated date is one period after the last debit, or the start date
                ' when there is none.
                If DateDernierAvPreleve <> DateDernierAvPreleveResult Then
                    dateDebutAvant = DateDernierAvPreleve.AddMonths(periodicite_in)
                Else
                    dateDebutAvant = DateDebut
                End If
                ' AddMonths clamps to the month's end, so the start day is restored within the new
                ' month's length. Example: start 31 Jan, last debit snapped to 28 Feb, plus one
                ' month gives 28 Mar, reset to 31 Mar.
                If dateDebutAvant.Day <> DateDebut.Day Then
                    dateDebutAvant = New Date(dateDebutAvant.Year, dateDebutAvant.Month, Math.Min(Date.DaysInMonth(dateDebutAvant.Year, dateDebutAvant.Month), DateDebut.Day))
                End If


                ' Each later date is computed from this anchor by k + 1 periods, so month-end
                ' clamping does not accumulate. Example: from 31 Mar monthly, the dates are 30 Apr
                ' and then 31 May.
                CalculDateAvant = dateDebutAvant

                If Not blnEcarter Then
                    Dim SOC_NOM_IN_IN As String = ""

                    Dim iPosSociete As Integer = -1

                    If mytabledatasocsecond.Rows.Count <> 0 Then
                        ' Column 23 of the source row is the SOC_CODE lookup key. An unmatched
                        ' code leaves the name empty, while an empty company table gives "Non
                        ' disponible".
                        iPosSociete = mydataviewSociete.Find(DataRowDetailAuto_In(23))
                        If iPosSociete <> -1 Then
                            SOC_NOM_IN_IN = mydataviewSociete.Item(iPosSociete)("SOC_NOM")
                        End If
                    Else
                        SOC_NOM_IN_IN = "Non disponible"
                    End If

                    CType(gcFrame2PrelGenerationAuto.DataSource, DataView).Table.BeginLoadData()
                    blnGrilleEnCoursDeChargement = True

                    ' A negative upper bound runs the loop zero times.
                    For k = 0 To i_cpt_mois

                        'Ajoute un datarow à la ligne en cours
                        DataRowDetailAuto = CType(gcFrame2PrelGenerationAuto.DataSource, DataView).Table.NewRow()
                        ' Element 0 counts generated rows and element 1 sums their amounts.
                        dblMontantTotal(0) = dblMontantTotal(0) + 1
                        ' j_id_pre keeps counting across all schedules in this call, so PRE_NUM is
                        ' unique within one generation but depends on row order.
                        DataRowDetailAuto("PRE_NUM") = j_id_pre
                        DataRowDetailAuto("IMAGE") = 0
                        DataRowDetailAuto("SOC_NOM") = SOC_NOM_IN_IN

                        DataRowDetailAuto("DEST_CODE") = DataRowDetailAuto_In("DEST_CODE")
                        DataRowDetailAuto("PRE_RS") = DataRowDetailAuto_In("DEST_RS")
                        DataRowDetailAuto("PRE_MONTANT") = DataRowDetailAuto_In("DEST_MONTANT")
                        DataRowDetailAuto("PRE_EXECUTION") = dateDebutAvant
                        DataRowDetailAuto("PRE_REPERE") = DataRowDetailAuto_In("DEST_REPERE")
                        DataRowDetailAuto("PRE_AGENCE") = DataRowDetailAuto_In("DOD_AGENCE")
                        DataRowDetailAuto("RIB") = DataRowDetailAuto_In("RIB")


                        DataRowDetailAuto("PRE_LIBELLE") = DataRowDetailAuto_In("DEST_LIBELLE")
                        DataRowDetailAuto("PRE_CB") = DataRowDetailAuto_In("DOD_CB")
                        DataRowDetailAuto("PRE_CG") = DataRowDetailAuto_In("DOD_CG")
                        DataRowDetailAuto("PRE_COMPTE") = DataRowDetailAuto_In("DOD_COMPTE")
                        DataRowDetailAuto("PRE_CLERIB") = DataRowDetailAuto_In("DOD_CLERIB")


                        DataRowDetailAuto("PRE_TEL") = DataRowDetailAuto_In("DEST_TEL")
                        DataRowDetailAuto("ID_DEST") = DataRowDetailAuto_In("ID_DEST")
                        DataRowDetailAuto("PRE_AD1") = DataRowDetailAuto_In("DEST_AD1")
                        DataRowDetailAuto("PRE_AD2") = DataRowDetailAuto_In("DEST_AD2")
                        DataRowDetailAuto("PRE_CP") = DataRowDetailAuto_In("DEST_CP")
                        DataRowDetailAuto("PRE_VILLE") = DataRowDetailAuto_In("DEST_VILLE")

                        DataRowDetailAuto("SOC_CODE") = DataRowDetailAuto_In("SOC_CODE")
                        DataRowDetailAuto("DOD_CODE") = DataRowDetailAuto_In("DOD_CODE")

                        DataRowDetailAuto("PRE_MAIL") = "Email dest"
                        DataRowDetailAuto("PRE_REF") = DataRowDetailAuto_In("DEST_REF")

                        ' As in the remittance grid, a null DEST_MONTANT adds nothing to the total.
                        If Not IsDBNull(DataRowDetailAuto_In("DEST_MONTANT")) Then
                            dblMontantTotal(1) = dblMontantTotal(1) + CDbl(DataRowDetailAuto_In("DEST_MONTANT"))
                        End If
                        j_id_pre = j_id_pre + 1

                        CType(gcFrame2PrelGenerationAuto.DataSource, DataView).Table.Rows.Add(DataRowDetailAuto)
                        dateDebutAvant = CalculDateAvant.AddMonths(periodicite_in * (k + 1))

                        ' j holds the table index of the row whose PRE_NUM matches the previous
                        ' selection.
                        If CInt(DataRowDetailAuto("PRE_NUM")) = gintIdElementSelectionne Then
                            j = CType(gcFrame2PrelGenerationAuto.DataSource, DataView).Table.Rows.IndexOf(DataRowDetailAuto)
                            SelectionArepositionner = True
                        End If
                    Next
                End If

            Next DataRowDetailAuto_In
            CType(gcFrame2PrelGenerationAuto.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If


        ' An empty result also disables CREER_REMISE before exiting.
        If CType(gcFrame2PrelGenerationAuto.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2PrelGenerationAuto, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            Toolbar1.ToolbarActiverBouton("CREER_REMISE", False)

            StatusBar.StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2PrelGenerationAuto, "Aucun élément sélectionné.", True)
        End If

        If gintIdElementSelectionne = -1 Then
            DataGridSelectionnerPremiereLigneVisible(gvFrame2PrelGenerationAuto)
        ElseIf SelectionArepositionner Then
            gvFrame2PrelGenerationAuto.FocusedRowHandle = gvFrame2PrelGenerationAuto.GetRowHandle(j)
            gvFrame2PrelGenerationAuto.SelectRow(gvFrame2PrelGenerationAuto.GetRowHandle(j))
        End If

        ' Reads back the focused row's PRE_NUM as the new shared selection.
        gintIdElementSelectionne = gvFrame2PrelGenerationAuto.GetFocusedRowCellValue("PRE_NUM")


        ' The message shows the count from element 0 and the total from element 1, formatted to
        ' two decimals.
        MessageAffichageStatusBar = dblMontantTotal(0) & " " & Traduire("prélèvement(s) sélectionné(s) pour un montant total de") & " " & FormaterMontant(dblMontantTotal(1), 2) & " EUR. "

        ' The FRF figure is the euro total multiplied by ValeurEuro.
        If gblnAfficherEquivalent Then MessageAffichageStatusBar &= Traduire("Equivalent à") & " " & FormaterMontant(dblMontantTotal(1) * ValeurEuro, 2) & " FRF."

        StatusBar.StatusBarChangerTexte(MessageAffichageStatusBar, Brushes.Black, Nothing, False, False)

    End Sub

#End Region

End Module
