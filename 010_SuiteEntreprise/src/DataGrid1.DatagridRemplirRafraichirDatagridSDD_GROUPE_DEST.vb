' Reloads the SEPA direct-debit recipient-group grid. Given a SQL query, it fetches rows from the
' direct-debit module database into the shared DataTableGrid; without one, it only empties that
' table. Each fetched row is copied into the table behind gcFrame2SDDGroupeDeDest and given a
' mandate ICS and reference, looked up in a MANDAT table that is read once per call. It then
' counts the debits and the distinct recipients, restores the earlier selection or focuses the
' first visible row, and writes a summary to the status bar. The detail pane is refreshed last,
' once gintIdElementSelectionne holds the focused recipient.
Imports TurboDLL

Partial Module DataGrid1

    Public Sub DatagridRemplirRafraichirDatagridSDD_GROUPE_DEST(Optional ByVal strRequeteSQL As String = Nothing)

        Dim drLigne As DataRow
        Dim drDest As DataRow
        Dim dtMandats As DataTable
        Dim dwDestDistincts As DataView

        Dim sglMontantTotal As Double = 0
        Dim intNbDestinataire As Integer
        Dim intNbDD As Integer
        Dim intIndex As Integer
        Dim blnPresent As Boolean
        Dim intIdDestPrecedent As Integer

        intNbDestinataire = 0
        intNbDD = 0
        intIndex = 0
        blnPresent = False

        ' With no query, DataTableGrid ends up with zero rows, so the copy loop below is skipped
        ' and both counters and the total stay at zero.
        If strRequeteSQL = Nothing Then
            DataTableGrid.BeginLoadData()
            DataTableGrid.Clear()
            DataTableGrid.EndLoadData()
        Else
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, -1, Nothing, Nothing)
        End If

        ' Mandates are read once so that each grid row can be matched in memory with Select
        ' instead of a query per row.
        dtMandats = BaseDeDonnees.RecupererDonneesBase("SELECT ID_MANDAT, MANDAT_REF, MANDAT_ICS FROM MANDAT", AccesModules.ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, -1, Nothing, Nothing)


        If Not DataTableGrid Is Nothing Then

            If DataTableGrid.Rows.Count > 0 Then

                ' Loading is suspended on the grid's table, and blnGrilleEnCoursDeChargement is
                ' raised until EndLoadData has run.
                TryCast(gcFrame2SDDGroupeDeDest.DataSource, DataView).Table.BeginLoadData()
                blnGrilleEnCoursDeChargement = True

                For Each drLigne In DataTableGrid.Rows

                    drDest = TryCast(gcFrame2SDDGroupeDeDest.DataSource, DataView).Table.NewRow

                    drDest("ID_LIGNE") = drLigne("ID_DEST")
                    drDest("DEST_CODE") = drLigne("DEST_CODE")
                    drDest("DD_RS") = drLigne("DEST_RS")
                    drDest("DEST_CODEPAYS") = drLigne("DEST_CODEPAYS")
                    drDest("BQE_NOM") = drLigne("BQE_NOM")
                    ' The displayed amount goes through FormaterMontant with 2 decimals, while the
                    ' running total at the bottom of the loop adds the raw DEST_MONTANT.
                    drDest("DD_MONTANT") = CDbl(FormaterMontant(drLigne("DEST_MONTANT"), 2))
                    drDest("DD_AGENCE") = drLigne("DOD_AGENCE")
                    drDest("DOD_IBAN") = GeneralFormaterIbanBban(drLigne("DOD_IBAN"), 1, "FR")
                    drDest("DEST_REF_ID") = drLigne("DEST_REF_ID")

                    ' The recipient id is stored both as ID_LIGNE, which is matched against the
                    ' previous selection, and as ID_DEST, which is read back after focusing.
                    drDest("ID_DEST") = drLigne("ID_DEST")
                    drDest("DOD_CODE") = drLigne("DOD_CODE")
                    drDest("DD_REPERE") = drLigne("DEST_REPERE")
                    drDest("DD_RI") = drLigne("DEST_RI")


                    If drLigne("DEST_AUTO") Then
                        drDest("DD_AUTO") = "auto"
                    Else
                        drDest("DD_AUTO") = ""
                    End If

                    drDest("ID_BANQUE") = drLigne("ID_BANQUE")

                    ' A row with an empty mandate id, or an id not found in MANDAT, shows "--" in
                    ' both mandate columns.
                    If Not IsEmpty(drLigne("ID_MANDAT"), True) Then
                        Dim drMandats() As DataRow = dtMandats.Select("ID_MANDAT = " & drLigne("ID_MANDAT").ToString)
                        If drMandats.Length > 0 Then
                            drDest("MANDAT_ICS") = drMandats(0).Item("MANDAT_ICS")
                            drDest("MANDAT_REF") = drMandats(0).Item("MANDAT_REF")
                        Else
                            drDest("MANDAT_ICS") = "--"
                            drDest("MANDAT_REF") = "--"
                        End If
                    Else
                        drDest("MANDAT_ICS") = "--"
                        drDest("MANDAT_REF") = "--"
                    End If


                    TryCast(gcFrame2SDDGroupeDeDest.DataSource, DataView).Table.Rows.Add(drDest)

                    intNbDD += 1

                    sglMontantTotal = sglMontantTotal + CDbl(drLigne("DEST_MONTANT"))

                    ' The position in the grid's table is remembered for the row matching the
                    ' previous selection; if several rows share that id, the last one wins.
                    If CInt(drDest("ID_LIGNE")) = gintIdElementSelectionne Then
                        intIndex = TryCast(gcFrame2SDDGroupeDeDest.DataSource, DataView).Table.Rows.IndexOf(drDest)
                        blnPresent = True
                    End If

                Next drLigne

                TryCast(gcFrame2SDDGroupeDeDest.DataSource, DataView).Table.EndLoadData()
                blnGrilleEnCoursDeChargement = False

                ' Distinct recipients are counted by sorting on ID_DEST and counting changes of
                ' value, e.g. ids 5, 3, 5, 7 sort to 3, 5, 5, 7 and give 3 recipients for 4
                ' debits.
                dwDestDistincts = New DataView(DataTableGrid)
                dwDestDistincts.Sort = "ID_DEST"

                For Each drvDest As DataRowView In dwDestDistincts

                    If intIdDestPrecedent <> CInt(drvDest("ID_DEST")) Then
                        intNbDestinataire += 1
                    End If

                    intIdDestPrecedent = CInt(drvDest("ID_DEST"))

                Next drvDest

            End If

        End If

        ' An empty grid shows the placeholder panel, clears the selection and reports in red, then
        ' leaves before the summary and the detail refresh.
        If TryCast(gcFrame2SDDGroupeDeDest.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2SDDGroupeDeDest, "Aucun élément sélectionné.", True)

            gintIdElementSelectionne = -1

            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), System.Drawing.Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2SDDGroupeDeDest, "Aucun élément sélectionné.", True)
        End If

        'Si aucun element à été sélectionné.
        If gintIdElementSelectionne = -1 Then

            DataGridSelectionnerPremiereLigneVisible(gvFrame2SDDGroupeDeDest)

            'Sinon, un élément à été selectionné au préalable, on essai de le retrouver pour le resélectionner.
        Else
            If blnPresent = True Then
                ' intIndex is a table position, so GetRowHandle converts it to a view handle
                ' before focusing and selecting.
                gvFrame2SDDGroupeDeDest.FocusedRowHandle = gvFrame2SDDGroupeDeDest.GetRowHandle(intIndex)
                gvFrame2SDDGroupeDeDest.SelectRow(gvFrame2SDDGroupeDeDest.GetRowHandle(intIndex))
            End If
        End If

        ' Re-reading the id from the focused row keeps the stored selection in step with whatever
        ' row is actually focused now.
        gintIdElementSelectionne = gvFrame2SDDGroupeDeDest.GetFocusedRowCellValue("ID_DEST")

        Dim strMessage As String = _
                    intNbDD.ToString & " " & Traduire("prélèvement(s) SEPA concernant") & " " & intNbDestinataire.ToString & " " & _
                    Traduire("destinataire(s) pour un montant total de") & " " & FormaterMontant(CStr(sglMontantTotal), 2) & " " & Traduire("Euros.")

        If gblnAfficherEquivalent = True Then

            ' When enabled, the Euro total multiplied by ValeurEuro is appended as an FRF amount.
            strMessage = strMessage & Traduire("Equivalent à") & " " & _
            FormaterMontant(sglMontantTotal * ValeurEuro, 2) & " FRF."

        End If

        StatusBarChangerTexte(strMessage, Brushes.Black, Nothing, False, False)

        DetailMAJDetail()

    End Sub

End Module
