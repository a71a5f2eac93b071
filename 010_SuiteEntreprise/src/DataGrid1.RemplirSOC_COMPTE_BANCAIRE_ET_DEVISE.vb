' Fills the two bank-account grids of the selected company. The first grid holds accounts in euros
' or with no currency that are domiciled in France, and the second holds the other currencies or
' countries. Each method runs a query that joins each account to its attached applications, so one
' account gives one result row per application. Consecutive rows with the same DOS_CODE are then
' folded into a single grid row whose per-application flag columns are set to True. Both methods
' share DataTableGrid, blnGrilleEnCoursDeChargement and gintIdElementSelectionne, which is read to
' restore the previous selection and rewritten from the focused row at the end. After loading,
' each method shows or hides application columns from the flags in
' AccesModules.AccesModule.NumeroSerie, then either shows the empty panel or focuses a row,
' refreshes the detail and writes the account count to the status bar.
Imports TurboDLL
Imports TurboDLL.General
'**********************************************************
' Module d'initialisation des grilles DataGrid
'**********************************************************
Partial Module DataGrid1

#Region "Grille Frame2SocieteAssocieeComptesBancaires"
    ''' <summary>
    ''' Loads the euro grid gcFrame2SocieteComptesBancaires; a query passed in strRequeteSQL
    ''' replaces the built one and must return the same column names (DOS_CODE, DOS_INTITULE, RIB,
    ''' DOS_IBAN, DOS_AGENCE, APPL_CODE) because the loop reads them by name.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSOC_COMPTE_BANCAIRE(Optional ByVal strRequeteSQL As String = Nothing)
        Dim objDataRowGrid As DataRow = Nothing
        Dim intTest As Integer = 0
        Dim strSQL As String = ""
        Dim bolPasDonnees As Boolean = False
        ' Counts accounts added to the grid, not query rows, so an account with three attached
        ' applications adds one.
        Dim intCount As Integer = 0
        ' Position in the grid table of the account matching gintIdElementSelectionne; meaningful
        ' only when bolRowSelected is True.
        Dim intIndex As Integer = 0
        Dim bolRowSelected As Boolean = False


        ' In Visual Basic a string compared with = Nothing is also equal when empty, so passing ""
        ' falls back to the built query too.
        If strRequeteSQL = Nothing Then
            ' Keeps accounts of the selected company whose currency is EUR or empty, whose country
            ' is FR and whose DOS_TYPE is not '3'. The LEFT JOIN keeps accounts with no attached
            ' application, giving them one row with a null APPL_CODE. The alias Images repeats
            ' DOS_CODE and is not read by the loop.
            strSQL = "SELECT DOMICILIATION_SOCIETE.DOS_CODE, " & _
                "DOMICILIATION_SOCIETE.DOS_CODE As Images, " & _
                "DOMICILIATION_SOCIETE.DOS_INTITULE, " & _
                "(DOMICILIATION_SOCIETE.DOS_CB + ' ' + DOMICILIATION_SOCIETE.DOS_CG + ' ' + DOMICILIATION_SOCIETE.DOS_COMPTE + ' ' + DOMICILIATION_SOCIETE.DOS_CLERIB) AS RIB, " & _
                "DOMICILIATION_SOCIETE.DOS_AGENCE, " & _
                "NO_EMETTEUR.APPL_CODE, " & _
                "DOMICILIATION_SOCIETE.DOS_IBAN " & _
                "FROM DOMICILIATION_SOCIETE " & _
                "LEFT JOIN NO_EMETTEUR ON " & _
                "DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE " & _
                "WHERE DOMICILIATION_SOCIETE.SOC_CODE = " & gintSocieteSelectionne & _
                " AND (DOMICILIATION_SOCIETE.DOS_DEVISE='EUR' OR DOMICILIATION_SOCIETE.DOS_DEVISE='')" & _
                " AND DOMICILIATION_SOCIETE.DOS_CODEPAYS='FR'" & _
                " AND DOS_TYPE <> '3'" & _
                " ORDER BY DOMICILIATION_SOCIETE.DOS_INTITULE;"
        Else
            strSQL = strRequeteSQL
        End If

        ' The result goes into the shared DataTableGrid; a Nothing result skips loading entirely,
        ' but the column and selection steps below still run on whatever the grid already holds.
        DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        If Not DataTableGrid Is Nothing Then
            ' Pending grid row for the account being folded; it is added to the grid table only
            ' when a different DOS_CODE arrives or after the loop.
            Dim objDataRowGridActuelle As DataRow = Nothing
            ' DOS_CODE of the pending row; -1 means nothing is pending yet, so this relies on no
            ' account having the code -1.
            Dim intID_ELM_CategorieActuel As Integer = -1

            '-- Ici force le visual basic à ne pas lancer les évènements lorsque l'on ajoute une ligne au datagrid hors le blnGrilleEnCoursDeChargement est géré.
            TryCast(gcFrame2SocieteComptesBancaires.DataSource, DataView).Table.BeginLoadData()

            ' Set before the first row is added and cleared after EndLoadData, so it covers the
            ' whole refill.
            blnGrilleEnCoursDeChargement = True

            ' Nothing here clears the grid table, so rows are appended to its current contents.
            For Each ObjDataRow As DataRow In DataTableGrid.Rows
                objDataRowGrid = ObjDataRow


                ' A change of DOS_CODE closes the pending account; rows of one account are merged
                ' only while they are consecutive, which the ORDER BY on DOS_INTITULE gives when
                ' labels differ. Example: rows (5, GTVW), (5, SCT), (8, null) give account 5 with
                ' VIR and SCT True, account 8 with every flag False, and intCount ends at 2.
                ' DirectCast needs DOS_CODE to come back boxed as an Integer exactly.
                If intID_ELM_CategorieActuel <> DirectCast(objDataRowGrid("DOS_CODE"), Integer) Then

                    ' Skipped on the first row because nothing is pending yet.
                    If intID_ELM_CategorieActuel <> -1 Then
                        TryCast(gcFrame2SocieteComptesBancaires.DataSource, DataView).Table.Rows.Add(objDataRowGridActuelle)

                        ' Remembers where the previously selected account landed so it can be
                        ' focused again after the reload.
                        If CInt(objDataRowGridActuelle("ID_COMPTE")) = gintIdElementSelectionne Then
                            intIndex = TryCast(gcFrame2SocieteComptesBancaires.DataSource, DataView).Table.Rows.IndexOf(objDataRowGridActuelle)
                            bolRowSelected = True
                        End If
                        intCount += 1
                    End If

                    ' NewRow takes the grid table's schema but stays detached until Rows.Add, so
                    ' the following query rows can still set its flags.
                    objDataRowGridActuelle = TryCast(gcFrame2SocieteComptesBancaires.DataSource, DataView).Table.NewRow


                    objDataRowGridActuelle("ID_COMPTE") = objDataRowGrid("DOS_CODE")
                    objDataRowGridActuelle("Image") = 0

                    objDataRowGridActuelle("DOS_INTITULE") = objDataRowGrid("DOS_INTITULE")
                    ' Shows the IBAN when IsEmpty reports it as filled, otherwise the RIB built in
                    ' the query from four bank fields separated by spaces.
                    objDataRowGridActuelle("RIBIBAN") = If(Not IsEmpty(objDataRowGrid("DOS_IBAN"), True), objDataRowGrid("DOS_IBAN"), objDataRowGrid("RIB"))

                    objDataRowGridActuelle("BANQUE_AGENCE") = objDataRowGrid("DOS_AGENCE")

                    ' Every flag starts False so that only the applications found in this
                    ' account's rows end up True.
                    objDataRowGridActuelle("APPL_RATTACHEE_VIR") = False
                    objDataRowGridActuelle("APPL_RATTACHEE_PRE") = False
                    objDataRowGridActuelle("APPL_RATTACHEE_LCR") = False
                    objDataRowGridActuelle("APPL_RATTACHEE_REL") = False
                    objDataRowGridActuelle("APPL_RATTACHEE_VIREUR") = False
                    objDataRowGridActuelle("APPL_RATTACHEE_VIRINT") = False
                    objDataRowGridActuelle("APPL_RATTACHEE_RFT") = False
                    objDataRowGridActuelle("APPL_RATTACHEE_SCT") = False
                    objDataRowGridActuelle("APPL_RATTACHEE_SDD") = False
                    objDataRowGridActuelle("APPL_RATTACHEE_SDD_B2B") = False
                    objDataRowGridActuelle("APPL_RATTACHEE_SMR") = False

                End If

                ' Updated on every row, so the next comparison is always against the account
                ' currently pending.
                intID_ELM_CategorieActuel = CInt(objDataRowGrid("DOS_CODE"))


                ' A null APPL_CODE comes from an account with no attached application and leaves
                ' all flags False; a code not listed below is ignored the same way.
                If objDataRow("APPL_CODE") IsNot DBNull.Value Then
                    Dim strAppl_Code As String = DirectCast(objDataRow("APPL_CODE"), String)
                    ' Each recognised code turns on one flag column of the pending row, and
                    ' several rows for one account accumulate their flags.
                    If strAppl_Code = "GTVW" Then
                        objDataRowGridActuelle("APPL_RATTACHEE_VIR") = True
                    ElseIf strAppl_Code = "GTAW" Then
                        objDataRowGridActuelle("APPL_RATTACHEE_PRE") = True
                    ElseIf strAppl_Code = "TPFW" Then
                        objDataRowGridActuelle("APPL_RATTACHEE_LCR") = True
                    ElseIf strAppl_Code = "TRVW" Then
                        objDataRowGridActuelle("APPL_RATTACHEE_REL") = True
                    ElseIf strAppl_Code = "VIREUR" Then
                        objDataRowGridActuelle("APPL_RATTACHEE_VIREUR") = True
                    ElseIf strAppl_Code = "VIRINT" Then
                        objDataRowGridActuelle("APPL_RATTACHEE_VIRINT") = True
                    ElseIf strAppl_Code = "RFT" Then
                        objDataRowGridActuelle("APPL_RATTACHEE_RFT") = True
                    ElseIf strAppl_Code = "SCT" Then
                        objDataRowGridActuelle("APPL_RATTACHEE_SCT") = True
                    ElseIf strAppl_Code = "SDD" Then
                        objDataRowGridActuelle("APPL_RATTACHEE_SDD") = True
                    ElseIf strAppl_Code = "B2B" Then
                        objDataRowGridActuelle("APPL_RATTACHEE_SDD_B2B") = True
                    ElseIf strAppl_Code = "SMR" Then
                        objDataRowGridActuelle("APPL_RATTACHEE_SMR") = True
                    End If
                End If

            Next

            ' The last account is still pending after the loop; the row count check avoids adding
            ' Nothing when the query returned no rows.
            If DataTableGrid.Rows.Count > 0 Then

                TryCast(gcFrame2SocieteComptesBancaires.DataSource, DataView).Table.Rows.Add(objDataRowGridActuelle)

                If CInt(objDataRowGridActuelle("ID_COMPTE")) = gintIdElementSelectionne Then
                    intIndex = TryCast(gcFrame2SocieteComptesBancaires.DataSource, DataView).Table.Rows.IndexOf(objDataRowGridActuelle)
                    bolRowSelected = True
                End If
                intCount += 1
            End If

            '-- Chargement de la dataview
            TryCast(gcFrame2SocieteComptesBancaires.DataSource, DataView).Table.EndLoadData()

            ' With a Nothing query result this flag was never raised, so it is only lowered here.
            blnGrilleEnCoursDeChargement = False

        End If

        ' A feature flag in NumeroSerie shows its column when True and hides it when False;
        ' Visible is written only when it differs, so unchanged columns are left alone on a
        ' refill.
        If AccesModules.AccesModule.NumeroSerie.OperationSwift = False Then
            '-- Colonne caché
            If gvFrame2SocieteComptesBancaires.Columns("APPL_RATTACHEE_RFT").Visible Then
                gvFrame2SocieteComptesBancaires.Columns("APPL_RATTACHEE_RFT").Visible = False
            End If
        Else
            If gvFrame2SocieteComptesBancaires.Columns("APPL_RATTACHEE_RFT").Visible = False Then
                gvFrame2SocieteComptesBancaires.Columns("APPL_RATTACHEE_RFT").Visible = True
            End If
        End If

        If AccesModules.AccesModule.NumeroSerie.SEPACreditTransfert = False Then
            '-- Colonne caché
            If gvFrame2SocieteComptesBancaires.Columns("APPL_RATTACHEE_SCT").Visible Then
                gvFrame2SocieteComptesBancaires.Columns("APPL_RATTACHEE_SCT").Visible = False
            End If
        Else
            If gvFrame2SocieteComptesBancaires.Columns("APPL_RATTACHEE_SCT").Visible = False Then
                gvFrame2SocieteComptesBancaires.Columns("APPL_RATTACHEE_SCT").Visible = True
            End If
        End If

        If AccesModules.AccesModule.NumeroSerie.SEPADebitDirect = False Then
            '-- Colonne caché
            If gvFrame2SocieteComptesBancaires.Columns("APPL_RATTACHEE_SDD").Visible Then
                gvFrame2SocieteComptesBancaires.Columns("APPL_RATTACHEE_SDD").Visible = False
            End If
        Else
            If gvFrame2SocieteComptesBancaires.Columns("APPL_RATTACHEE_SDD").Visible = False Then
                ' VisibleIndex is set only on the switch from hidden to visible, so later refills
                ' that find the column already shown leave its position as it is.
                gvFrame2SocieteComptesBancaires.Columns("APPL_RATTACHEE_SDD").Visible = True
                'mise en place de la colonne approprie pour l'ajout
                gvFrame2SocieteComptesBancaires.Columns("APPL_RATTACHEE_SDD").VisibleIndex = 7
            End If
        End If

        '-- ajout de la grille de SDD B2B
        If AccesModules.AccesModule.NumeroSerie.SEPADebitDirectB2b = False Then
            '-- Colonne caché
            If gvFrame2SocieteComptesBancaires.Columns("APPL_RATTACHEE_SDD_B2B").Visible Then
                gvFrame2SocieteComptesBancaires.Columns("APPL_RATTACHEE_SDD_B2B").Visible = False
            End If
        Else
            If gvFrame2SocieteComptesBancaires.Columns("APPL_RATTACHEE_SDD_B2B").Visible = False Then
                gvFrame2SocieteComptesBancaires.Columns("APPL_RATTACHEE_SDD_B2B").Visible = True
                'mise en place de la colonne approprie pour l'ajout
                gvFrame2SocieteComptesBancaires.Columns("APPL_RATTACHEE_SDD_B2B").VisibleIndex = 7
            End If
        End If
        '-- fin du SDD B2B

        '-- STI 81249 _ R30369 ajout de la colonne SMR

        If AccesModules.AccesModule.NumeroSerie.SEPAmailRUBIS = False Then
            '-- Colonne cachée
            If gvFrame2SocieteComptesBancaires.Columns("APPL_RATTACHEE_SMR").Visible Then
                gvFrame2SocieteComptesBancaires.Columns("APPL_RATTACHEE_SMR").Visible = False
            End If
        Else
            If gvFrame2SocieteComptesBancaires.Columns("APPL_RATTACHEE_SMR").Visible = False Then
                ' Same rule as above, placing this column at visible position 14 when it first
                ' appears.
                gvFrame2SocieteComptesBancaires.Columns("APPL_RATTACHEE_SMR").Visible = True
                'mise en place de la colonne approprie pour l'affichage
                gvFrame2SocieteComptesBancaires.Columns("APPL_RATTACHEE_SMR").VisibleIndex = 14
            End If
        End If

        '--fin SMR
        If IsNothing(gcFrame2SocieteComptesBancaires.DataSource) OrElse _
            TryCast(gcFrame2SocieteComptesBancaires.DataSource, DataView).Table Is Nothing OrElse _
            TryCast(gcFrame2SocieteComptesBancaires.DataSource, DataView).Table.Rows.Count = 0 Then
            ' No rows: the empty panel is shown, the remembered selection is reset to -1, and the
            ' status bar reports it in red before leaving.
            DataGridAfficherPanelAucunElements(True, gcFrame2SocieteComptesBancaires, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            bolPasDonnees = True
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2SocieteComptesBancaires, "Aucun élément sélectionné.", True)
        End If

        If bolPasDonnees = True Then
            StatusBar.StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else

            ' -1 means no account was selected before, so the first visible row is focused
            ' instead.
            If gintIdElementSelectionne = -1 Then
                DataGridSelectionnerPremiereLigneVisible(gvFrame2SocieteComptesBancaires)
            Else
                ' If the previous account is not among the loaded rows, focus stays wherever the
                ' view already has it.
                If bolRowSelected Then

                    ' GetRowHandle turns the index in the data source table into the view's row
                    ' handle, so the right row is focused even when the view is sorted or
                    ' filtered.
                    gvFrame2SocieteComptesBancaires.FocusedRowHandle = gvFrame2SocieteComptesBancaires.GetRowHandle(intIndex)
                    gvFrame2SocieteComptesBancaires.SelectRow(gvFrame2SocieteComptesBancaires.GetRowHandle(intIndex))
                End If
            End If

            ' The shared selection is read back from the focused row so it matches what the grid
            ' shows, whichever branch ran, and is updated before DetailMAJDetail runs.
            gintIdElementSelectionne = CInt(gvFrame2SocieteComptesBancaires.GetFocusedRowCellValue("ID_COMPTE"))

            DetailMAJDetail()

            ' intCount is the number of distinct accounts, 2 in the example above, shown with the
            ' company name from gstrSocieteSelectionne.
            StatusBar.StatusBarChangerTexte(Traduire("La société") & " " & gstrSocieteSelectionne & " " & Traduire("possède") & " " & intCount & " " & Traduire("compte(s) bancaire(s)."), Brushes.Black, Nothing, False, False)

            Exit Sub
        End If

    End Sub


#End Region

#Region "DATAGIRD2"


    ''' <summary>
    ''' Loads the foreign-currency grid gcFrame2SocieteComptesEnDevises the same way as the euro
    ''' grid, with its own query, columns and set of recognised application codes.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSOC_COMPTE_BANCAIRE_DEVISE(Optional ByVal strRequeteSQL As String = Nothing)
        Dim objDataRowGrid As DataRow = Nothing
        Dim intTest As Integer = 0
        Dim strSQL As String = ""
        Dim bolPasDonnees As Boolean = False
        Dim intCount As Integer = 0
        Dim intIndex As Integer = 0
        Dim bolRowSelected As Boolean = False

        ' As above, an empty string also counts as Nothing here.
        If strRequeteSQL = Nothing Then


            ' Takes accounts with a non-empty currency that is not EUR, or that are domiciled
            ' outside FR: USD in FR and EUR in BE land here, while EUR in FR stays in the euro
            ' grid. An account with an empty or null currency outside FR matches neither query,
            ' and DOS_TYPE is not filtered here.
            strSQL = "SELECT DOMICILIATION_SOCIETE.DOS_CODE, " & _
                "DOMICILIATION_SOCIETE.DOS_INTITULE, " & _
                "(DOMICILIATION_SOCIETE.DOS_CB + ' ' + DOMICILIATION_SOCIETE.DOS_CG + ' ' + DOMICILIATION_SOCIETE.DOS_COMPTE + ' ' + DOMICILIATION_SOCIETE.DOS_CLERIB) AS RIB, " & _
                "DOMICILIATION_SOCIETE.DOS_IBAN, " & _
                "DOMICILIATION_SOCIETE.DOS_BANQUE, " & _
                "DOMICILIATION_SOCIETE.DOS_DEVISE, " & _
                "DOMICILIATION_SOCIETE.DOS_CODEPAYS, " & _
                "NO_EMETTEUR.APPL_CODE FROM DOMICILIATION_SOCIETE LEFT JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE" & _
                " WHERE DOMICILIATION_SOCIETE.SOC_CODE = " & gintSocieteSelectionne & " AND DOMICILIATION_SOCIETE.DOS_DEVISE IS NOT NULL AND DOMICILIATION_SOCIETE.DOS_DEVISE<>'' AND (DOMICILIATION_SOCIETE.DOS_DEVISE<>'EUR' OR DOMICILIATION_SOCIETE.DOS_CODEPAYS<>'FR') ORDER BY DOMICILIATION_SOCIETE.DOS_INTITULE;"
        Else
            strSQL = strRequeteSQL
        End If

        ' Reuses the shared DataTableGrid, replacing whatever the euro grid load left there.
        DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        If Not DataTableGrid Is Nothing Then
            Dim objDataRowGridActuelle As DataRow = Nothing
            Dim intID_ELM_CategorieActuel As Integer = -1

            '-- Ici force le visual basic à ne pas lancer les évènements lorsque l'on ajoute une ligne au datagrid hors le blnGrilleEnCoursDeChargement est géré.
            TryCast(gcFrame2SocieteComptesEnDevises.DataSource, DataView).Table.BeginLoadData()

            blnGrilleEnCoursDeChargement = True

            For Each ObjDataRow As DataRow In DataTableGrid.Rows
                objDataRowGrid = ObjDataRow

                ' Same folding as the euro grid: consecutive rows with one DOS_CODE become one
                ' grid row whose flags accumulate.
                If intID_ELM_CategorieActuel <> DirectCast(objDataRowGrid("DOS_CODE"), Integer) Then

                    If intID_ELM_CategorieActuel <> -1 Then
                        TryCast(gcFrame2SocieteComptesEnDevises.DataSource, DataView).Table.Rows.Add(objDataRowGridActuelle)

                        If CInt(objDataRowGridActuelle("ID_COMPTE")) = gintIdElementSelectionne Then
                            intIndex = TryCast(gcFrame2SocieteComptesEnDevises.DataSource, DataView).Table.Rows.IndexOf(objDataRowGridActuelle)
                            bolRowSelected = True
                        End If
                        intCount += 1
                    End If

                    ' New detached row with this grid's schema, kept pending until the next
                    ' DOS_CODE or the end of the loop.
                    objDataRowGridActuelle = TryCast(gcFrame2SocieteComptesEnDevises.DataSource, DataView).Table.NewRow


                    objDataRowGridActuelle("ID_COMPTE") = objDataRowGrid("DOS_CODE")
                    objDataRowGridActuelle("IMAGE") = 0

                    objDataRowGridActuelle("DOS_INTITULE") = objDataRowGrid("DOS_INTITULE")

                    ' Falls back to the RIB when the IBAN is null or empty; this grid's DOS_IBAN
                    ' column holds whichever of the two was chosen.
                    If objDataRowGrid("DOS_IBAN") Is DBNull.Value OrElse DirectCast(objDataRowGrid("DOS_IBAN"), String) = "" Then
                        objDataRowGridActuelle("DOS_IBAN") = objDataRowGrid("RIB")
                    Else
                        objDataRowGridActuelle("DOS_IBAN") = objDataRowGrid("DOS_IBAN")
                    End If

                    objDataRowGridActuelle("DOS_BANQUE") = objDataRowGrid("DOS_BANQUE")
                    objDataRowGridActuelle("DOS_DEVISE") = objDataRowGrid("DOS_DEVISE")
                    objDataRowGridActuelle("DOS_CODEPAYS") = objDataRowGrid("DOS_CODEPAYS")

                    ' Only the flags this grid has are reset; codes handled only by the euro grid,
                    ' such as GTVW or TPFW, leave no trace here.
                    objDataRowGridActuelle("APPL_RATTACHEE_REL") = False
                    objDataRowGridActuelle("APPL_RATTACHEE_VIRINT") = False
                    objDataRowGridActuelle("APPL_RATTACHEE_RFT") = False
                    objDataRowGridActuelle("APPL_RATTACHEE_SCT") = False
                    objDataRowGridActuelle("APPL_RATTACHEE_SDD") = False
                    objDataRowGridActuelle("APPL_RATTACHEE_SDD_B2B") = False
                    objDataRowGridActuelle("APPL_RATTACHEE_SMR") = False
                End If

                intID_ELM_CategorieActuel = CInt(objDataRowGrid("DOS_CODE"))


                ' Only these seven codes set a flag in this grid.
                If objDataRow("APPL_CODE") IsNot DBNull.Value Then
                    Dim strAppl_Code As String = DirectCast(objDataRow("APPL_CODE"), String)
                    If strAppl_Code = "TRVW" Then
                        objDataRowGridActuelle("APPL_RATTACHEE_REL") = True
                    ElseIf strAppl_Code = "VIRINT" Then
                        objDataRowGridActuelle("APPL_RATTACHEE_VIRINT") = True
                    ElseIf strAppl_Code = "RFT" Then
                        objDataRowGridActuelle("APPL_RATTACHEE_RFT") = True
                    ElseIf strAppl_Code = "SCT" Then
                        objDataRowGridActuelle("APPL_RATTACHEE_SCT") = True
                    ElseIf strAppl_Code = "SDD" Then
                        objDataRowGridActuelle("APPL_RATTACHEE_SDD") = True
                    ElseIf strAppl_Code = "B2B" Then
                        objDataRowGridActuelle("APPL_RATTACHEE_SDD_B2B") = True
                    ElseIf strAppl_Code = "SMR" Then
                        objDataRowGridActuelle("APPL_RATTACHEE_SMR") = True
                    End If
                End If

            Next

            ' Adds the last pending account, skipped when the query returned nothing so no Nothing
            ' row is added.
            If DataTableGrid.Rows.Count > 0 Then

                TryCast(gcFrame2SocieteComptesEnDevises.DataSource, DataView).Table.Rows.Add(objDataRowGridActuelle)

                If CInt(objDataRowGridActuelle("ID_COMPTE")) = gintIdElementSelectionne Then
                    intIndex = TryCast(gcFrame2SocieteComptesEnDevises.DataSource, DataView).Table.Rows.IndexOf(objDataRowGridActuelle)
                    bolRowSelected = True
                End If
                intCount += 1
            End If

            '-- Chargement de la dataview
            TryCast(gcFrame2SocieteComptesEnDevises.DataSource, DataView).Table.EndLoadData()

            ' Lowered only when a result came back, as in the euro grid.
            blnGrilleEnCoursDeChargement = False

        End If

        ' Visibility follows the same flags as the euro grid, but only RFT, SDD_B2B and SMR are
        ' handled here, so the SCT and SDD columns keep whatever visibility they already have.
        If AccesModules.AccesModule.NumeroSerie.OperationSwift = False Then
            '-- Colonne caché
            If gvFrame2SocieteComptesEnDevises.Columns("APPL_RATTACHEE_RFT").Visible Then
                gvFrame2SocieteComptesEnDevises.Columns("APPL_RATTACHEE_RFT").Visible = False
            End If
        Else
            If gvFrame2SocieteComptesEnDevises.Columns("APPL_RATTACHEE_RFT").Visible = False Then
                gvFrame2SocieteComptesEnDevises.Columns("APPL_RATTACHEE_RFT").Visible = True
            End If
        End If

        '-- ajout de la grille de SDD B2B
        If AccesModules.AccesModule.NumeroSerie.SEPADebitDirectB2b = False Then
            '-- Colonne caché
            If gvFrame2SocieteComptesEnDevises.Columns("APPL_RATTACHEE_SDD_B2B").Visible Then
                gvFrame2SocieteComptesEnDevises.Columns("APPL_RATTACHEE_SDD_B2B").Visible = False
            End If
        Else
            ' VisibleIndex 11 is applied only when the column switches from hidden to shown.
            If gvFrame2SocieteComptesEnDevises.Columns("APPL_RATTACHEE_SDD_B2B").Visible = False Then
                gvFrame2SocieteComptesEnDevises.Columns("APPL_RATTACHEE_SDD_B2B").Visible = True
                'mise en place de la colonne approprie pour l'ajout
                gvFrame2SocieteComptesEnDevises.Columns("APPL_RATTACHEE_SDD_B2B").VisibleIndex = 11
            End If
        End If
        '-- fin du SDD B2B
        '-- STI 81249_r30369 ajout de la colonne SMR
        If AccesModules.AccesModule.NumeroSerie.SEPAmailRUBIS = False Then
            '-- Colonne caché
            If gvFrame2SocieteComptesEnDevises.Columns("APPL_RATTACHEE_SMR").Visible Then
                gvFrame2SocieteComptesEnDevises.Columns("APPL_RATTACHEE_SMR").Visible = False
            End If
        Else
            If gvFrame2SocieteComptesEnDevises.Columns("APPL_RATTACHEE_SMR").Visible = False Then
                gvFrame2SocieteComptesEnDevises.Columns("APPL_RATTACHEE_SMR").Visible = True
                'mise en place de la colonne approprie pour l'affichage
                gvFrame2SocieteComptesEnDevises.Columns("APPL_RATTACHEE_SMR").VisibleIndex = 12
            End If
        End If

        'fin ajout SMR

        If IsNothing(gcFrame2SocieteComptesEnDevises.DataSource) OrElse _
            TryCast(gcFrame2SocieteComptesEnDevises.DataSource, DataView).Table Is Nothing OrElse _
            (TryCast(gcFrame2SocieteComptesEnDevises.DataSource, DataView).Table.Rows.Count = 0 OrElse _
                gvFrame2SocieteComptesEnDevises.RowCount = 0) Then
            ' Besides an empty table, an empty view (RowCount 0, for instance when a filter hides
            ' every row) also counts as no data here.
            DataGridAfficherPanelAucunElements(True, gcFrame2SocieteComptesEnDevises, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            bolPasDonnees = True
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2SocieteComptesEnDevises, "Aucun élément sélectionné.", True)
        End If

        If bolPasDonnees = True Then
            StatusBar.StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            ' Same selection restore as the euro grid: first visible row when nothing was
            ' selected, otherwise the remembered account if it was loaded.
            If gintIdElementSelectionne = -1 Then
                DataGridSelectionnerPremiereLigneVisible(gvFrame2SocieteComptesEnDevises)
            Else
                If bolRowSelected Then
                    gvFrame2SocieteComptesEnDevises.FocusedRowHandle = gvFrame2SocieteComptesEnDevises.GetRowHandle(intIndex)
                    gvFrame2SocieteComptesEnDevises.SelectRow(gvFrame2SocieteComptesEnDevises.GetRowHandle(intIndex))
                End If
            End If

            ' Read back from the focused row before DetailMAJDetail runs; both grids share this
            ' one variable, so the grid filled last decides its value.
            gintIdElementSelectionne = CInt(gvFrame2SocieteComptesEnDevises.GetFocusedRowCellValue("ID_COMPTE"))

            DetailMAJDetail()
            ' The count is of distinct foreign-currency accounts, not of query rows.
            StatusBar.StatusBarChangerTexte(Traduire("La société") & " " & gstrSocieteSelectionne & " " & Traduire("possède") & " " & intCount & " " & Traduire("compte(s) bancaire(s) en devise."), Brushes.Black, Nothing, False, False)

            Exit Sub
        End If


    End Sub


#End Region

End Module
