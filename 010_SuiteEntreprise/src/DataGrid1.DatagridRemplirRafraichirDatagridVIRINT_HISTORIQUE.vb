' Rebuilds the history grid of transfer batches for the selected company, one row per batch number
' (REV_NUM), by running the batch query and joining each result in memory with the company's bank
' accounts and with the per-batch currencies. Rows go into the table bound to
' gcFrame2VirIntHistorique between BeginLoadData and EndLoadData, while
' blnGrilleEnCoursDeChargement is raised. After the load, it shows the empty panel or restores the
' focused batch, writes the focused REV_NUM back to gintIdElementSelectionne, updates the status
' bar and refreshes the detail pane.
Imports System.Drawing.Color
Imports System.Reflection
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.AccesModules.ListeModule
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.DXErrorProvider

Partial Module DataGrid1

#Region "Déclaration des variables"
#End Region

#Region "Déclaration des composants"

#End Region

#Region "Remplissage du Datagrid"
    ''' <summary>
    ''' A caller may pass its own query, which must return the same columns as the default one. In
    ''' Visual Basic an empty string equals Nothing, so "" also falls back to the default query.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridVIRINT_HISTORIQUE(Optional ByVal strRequeteSQL As String = Nothing)
        Dim dtrDonnees As DataRow = Nothing
        Dim strRequete As String = ""
        Dim dtrNewRow As DataRow
        Dim blnIDGrilleExiste As Boolean = False
        Dim intNumLigne As Integer
        Dim tblNBDecimalehistorique As DataTable
        Dim rowsDevise() As DataRow
        Dim intSumRev As Integer
        Dim intMODULE As Integer = 0
        ' source du virement
        Dim dtvSociete As DataView
        Dim tblDomiciliationSociete As DataTable

        ' Picks the REV_RFT value to filter on: MT101 gives -1 (True) and international transfer
        ' gives 0. Any other module leaves 0, so its batches are treated as international
        ' transfers.
        If gstrModuleSelectionne = ModuleMT101.ValeurModule Then
            intMODULE = -1
        ElseIf gstrModuleSelectionne = ModuleVIRINT.ValeurModule Then
            intMODULE = 0
        End If
        ' Construction de la requete SQL
        If strRequeteSQL = Nothing Then
            ' Groups transfers by batch: FIRST takes the batch's own fields from any of its joined
            ' rows, Sum adds up the amounts and COUNT gives the number of transfers. For example,
            ' a batch with three transfers of 100, 50 and 25 yields NB_VIREMENTS 3 and VIR_MONTANT
            ' 175.
            strRequete = "SELECT FIRST(REMISE_Virement.REV_NUM) AS REV_NUM, FIRST(REMISE_Virement.REV_CREATION) AS REV_CREATION, FIRST(REMISE_Virement.REV_DATE) AS REV_DATE, " _
                & "Sum(Virement.VIR_MONTANT) AS VIR_MONTANT, " _
                & "COUNT(REMISE_Virement.REV_NUM) AS NB_VIREMENTS, FIRST(REMISE_Virement.REV_REFERENCE) AS REV_REFERENCE, FIRST(REMISE_Virement.DOS_CODE) AS DOS_CODE, FIRST(REMISE_Virement.REV_BANQUE) AS REV_BANQUE, FIRST(REMISE_VIREMENT.REV_RFT) AS REV_RFT " _
                & "FROM REMISE_VIREMENT, VIREMENT " _
                & "WHERE Virement.REV_NUM=REMISE_Virement.REV_NUM AND REMISE_Virement.REV_NUM IS NOT NULL AND REV_MODULE=0 AND REV_RFT=" & intMODULE _
                & " AND Virement.SOC_CODE=" & gintSocieteSelectionne _
                & " GROUP BY Virement.REV_NUM" _
                & " ORDER BY FIRST(REMISE_Virement.REV_CREATION);"
        End If


        ' Execution de la requete SQL
        If strRequeteSQL = Nothing Then
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequete, ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)
        End If

        ' Requetes supplémentaires pour affiner la recherche des infos à afficher
        ' Recherche du nom de la domiciliation dans la table Domiciliation
        tblDomiciliationSociete = New System.Data.DataTable()
        tblNBDecimalehistorique = New DataTable
        strRequete = ""

        ' Recherche de IBAN dans la table DOMICILIATION_SOCIETE
        strRequete = "SELECT DOMICILIATION_SOCIETE.DOS_INTITULE AS DOS_INTITULE, DOMICILIATION_SOCIETE.DOS_IBAN AS DOS_IBAN, DOMICILIATION_SOCIETE.DOS_CODEPAYS AS DOS_CODEPAYS, DOMICILIATION_SOCIETE.DOS_TYPE AS DOS_TYPE, DOMICILIATION_SOCIETE.DOS_CODE " _
            & "FROM DOMICILIATION_SOCIETE " _
            & "WHERE DOMICILIATION_SOCIETE.SOC_CODE= " & gintSocieteSelectionne & ";"
        ' Accounts come from the company database and not the transfer database, so they are
        ' matched to batches in memory through DOS_CODE.
        tblDomiciliationSociete = BaseDeDonnees.RecupererDonneesBase(strRequete, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        dtvSociete = New DataView(tblDomiciliationSociete)
        ' DataView.Find searches only the sort key, so sorting on DOS_CODE is what lets the lookup
        ' below find an account by its code.
        dtvSociete.Sort = "DOS_CODE"
        ' Recherche du nombre de décimale associé à la devise!
        strRequete = "SELECT VIR_DEVISE, First(VIR_NBDECIMALE) AS VIR_NBDECIMALE, REV_NUM FROM VIREMENT GROUP BY REV_NUM, VIR_DEVISE"
        ' Grouping by REV_NUM and VIR_DEVISE gives one row per currency used in each batch. The
        ' number of rows for a batch is therefore its number of distinct currencies.
        tblNBDecimalehistorique = BaseDeDonnees.RecupererDonneesBase(strRequete, ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)
        ' preparer un dataview pour acceder aux informations pat la colonne REV_NUM
        Dim dtvRemise As DataView
        dtvRemise = New DataView(tblNBDecimalehistorique)
        dtvRemise.Sort = "REV_NUM"
        Dim intPosition As Integer

        If DataTableGrid IsNot Nothing Then
            With gcFrame2VirIntHistorique
                ' BeginLoadData turns off notifications, index upkeep and constraints on the bound
                ' table during the bulk add. New rows are added on top of whatever the table
                ' already holds.
                TryCast(.DataSource, DataView).Table.BeginLoadData()
                blnGrilleEnCoursDeChargement = True
                For Each dtrDonnees In DataTableGrid.Rows
                    If tblDomiciliationSociete IsNot Nothing Then
                        ' A batch whose DOS_CODE has no matching account for this company gets no
                        ' grid row at all.
                        intPosition = dtvSociete.Find(dtrDonnees("DOS_CODE"))
                        If intPosition <> -1 Then
                            dtrNewRow = TryCast(.DataSource, DataView).Table.NewRow

                            'INFO COMMUNES
                            dtrNewRow("REV_NUM") = dtrDonnees("REV_NUM")
                            dtrNewRow("REV_CREATION") = dtrDonnees("REV_CREATION")
                            dtrNewRow("REV_DATE") = dtrDonnees("REV_DATE")
                            dtrNewRow("NB_VIREMENTS") = dtrDonnees("NB_VIREMENTS")
                            dtrNewRow("REV_BANQUE") = dtrDonnees("REV_BANQUE")

                            ' source du virement
                            ' recuperer DOS_INTITULE de la source du virement
                            dtrNewRow("DOS_INTITULE") = dtvSociete(intPosition)("DOS_INTITULE")
                            ' formater l'IBAN à partir de DOS_IBAN, DOS_TYPE et DOS_CODEPAYS
                            If dtvSociete(intPosition)("DOS_IBAN") IsNot System.DBNull.Value AndAlso DirectCast(dtvSociete(intPosition)("DOS_IBAN"), String) <> "" _
                                AndAlso dtvSociete(intPosition)("DOS_TYPE") IsNot System.DBNull.Value AndAlso DirectCast(dtvSociete(intPosition)("DOS_TYPE"), String) <> "" _
                                AndAlso dtvSociete(intPosition)("DOS_CODEPAYS") IsNot System.DBNull.Value AndAlso DirectCast(dtvSociete(intPosition)("DOS_CODEPAYS"), String) <> "" Then
                                ' The IBAN is formatted only when number, type and country code
                                ' are all non-null and non-empty, otherwise the cell gets an empty
                                ' string. DOS_TYPE is read as a string in the check but converted
                                ' with CInt, so it must hold a numeric text.
                                dtrNewRow("VIR_IBAN") = GeneralFormaterIbanBban(CStr(dtvSociete(intPosition)("DOS_IBAN")), CInt(dtvSociete(intPosition)("DOS_TYPE")), CStr(dtvSociete(intPosition)("DOS_CODEPAYS")))
                            Else
                                dtrNewRow("VIR_IBAN") = ""
                            End If

                            dtrNewRow("REV_REFERENCE") = dtrDonnees("REV_REFERENCE")
                            If tblNBDecimalehistorique IsNot Nothing Then
                                ' The filter expression is built from the batch number and returns
                                ' one row per currency of that batch. The decimal count shown is
                                ' taken from the first of those rows.
                                rowsDevise = tblNBDecimalehistorique.Select("REV_NUM=" & dtrDonnees("REV_NUM").ToString)
                                intSumRev = 0
                                If rowsDevise IsNot Nothing Then intSumRev = rowsDevise.Length
                                If intSumRev <> 0 Then
                                    dtrNewRow("VIR_NBDECIMALE") = rowsDevise(0)("VIR_NBDECIMALE")
                                    ' With one currency, the summed amount is shown in it. With
                                    ' two or more, for example EUR and USD in one batch, the
                                    ' currency reads "-- Multiples --" and the amount is set to 0,
                                    ' since a mixed-currency total has no meaning.
                                    Select Case intSumRev
                                        Case 1
                                            dtrNewRow("VIR_DEVISE") = rowsDevise(0)("VIR_DEVISE")
                                            dtrNewRow("VIR_MONTANT") = dtrDonnees("VIR_MONTANT")
                                        Case Is > 1
                                            dtrNewRow("VIR_DEVISE") = "-- Multiples --"
                                            dtrNewRow("VIR_MONTANT") = 0

                                        Case Else
                                            dtrNewRow("VIR_DEVISE") = ""
                                            dtrNewRow("VIR_MONTANT") = 0

                                    End Select
                                End If
                            End If

                            ' REV_RFT is stored as a Boolean-like value: any non-zero value, such
                            ' as the -1 used for MT101, gives the MT101 label.
                            If CBool(dtrDonnees("REV_RFT")) Then
                                dtrNewRow("TYPE_VIREMENT") = Traduire("MT101")
                            Else
                                dtrNewRow("TYPE_VIREMENT") = Traduire("Vir Int.")
                            End If

                            ' The row must be added before IndexOf can find it. The index is its
                            ' position in the bound table, which GetRowHandle later turns into a
                            ' grid row handle.
                            TryCast(.DataSource, DataView).Table.Rows.Add(dtrNewRow)
                            ' Keeps the row position of the batch that was selected before the
                            ' refresh, so focus can return to it.
                            If CInt(dtrNewRow("REV_NUM")) = gintIdElementSelectionne Then
                                intNumLigne = TryCast(.DataSource, DataView).Table.Rows.IndexOf(dtrNewRow)
                                blnIDGrilleExiste = True
                            End If
                        End If

                    End If

                Next
                ' EndLoadData restores notifications and constraints on the table. The loading
                ' flag is lowered only after that.
                TryCast(.DataSource, DataView).Table.EndLoadData()
                blnGrilleEnCoursDeChargement = False
            End With
        End If

        ' Si le datatable est vide alors on affiche le panel pour indiquer que le tableau est bien vide.
        If TryCast(gcFrame2VirIntHistorique.DataSource, DataView).Table.Rows.Count = 0 Then
            ' On an empty result the selection is reset to -1 and the routine exits early. In that
            ' case the detail pane is not refreshed.
            DataGridAfficherPanelAucunElements(True, gcFrame2VirIntHistorique, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        End If
        DataGridAfficherPanelAucunElements(False, gcFrame2VirIntHistorique, "Aucun élément sélectionné.", True)

        'Sélection de la première remise de la liste.
        If gintIdElementSelectionne = -1 Then
            ' With no previous selection, the first visible row gets focus. If the previous batch
            ' is no longer in the list, the focus is left unchanged.
            DataGridSelectionnerPremiereLigneVisible(gvFrame2VirIntHistorique)
        ElseIf blnIDGrilleExiste = True Then
            gvFrame2VirIntHistorique.FocusedRowHandle = gvFrame2VirIntHistorique.GetRowHandle(intNumLigne)
            gvFrame2VirIntHistorique.SelectRow(gvFrame2VirIntHistorique.GetRowHandle(intNumLigne))
        End If
        ' The global selection is resynchronised from whichever row ended up focused, before
        ' DetailMAJDetail reads it. The status count uses the view's RowCount, which reflects
        ' visible rows.
        gintIdElementSelectionne = CType(gvFrame2VirIntHistorique.GetFocusedRowCellValue("REV_NUM"), Integer)
        StatusBarChangerTexte(gvFrame2VirIntHistorique.RowCount & " " & Traduire("remise(s) historisée(s)."), Brushes.Black, Nothing, False, False)
        DetailMAJDetail()
    End Sub

#End Region

End Module
