' Fills three grids of the direct-debit screen from database rows, then sets the status bar, the
' row selection and the detail pane. Each routine takes an optional SQL text and copies each
' result row into a new row of the table behind its grid's DataView. While copying, it counts
' rows, totals amounts and remembers the table index of the row whose key equals
' gintIdElementSelectionne. After loading, an empty grid shows the no-element panel and resets
' that id to -1; otherwise the routine focuses the remembered row or the first visible one, writes
' the focused key back to gintIdElementSelectionne and calls DetailMAJDetail. The shared flag
' blnGrilleEnCoursDeChargement is true only between BeginLoadData and EndLoadData, and the last
' two routines share DataTableGrid.
Imports System.Data.SqlClient
Imports System.Data.OleDb

Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules
Imports TurboDLL

Partial Module DataGrid1

#Region "Déclarations"

#End Region

#Region "Prélèvement"

    ''' <summary>
    ''' Builds the grouped-debit grid from the query rows. The grid key PRE_NUM is the zero-based
    ''' position of the row in this load, not a value read from the database, so
    ''' gintIdElementSelectionne is matched against that position.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridPREL_PRELEVEMENTS_GROUPES(Optional ByVal strRequeteSQL As String = Nothing)

        Dim blnDataTableVide As Boolean = False
        Dim drwLigneGrille As DataRow
        Dim drwLigneLue As DataRow
        Dim intNbElementDansDataTable As Integer
        Dim dtbRequete As DataTable
        Dim strValeurAChercher As String
        Dim strLibelle As String
        Dim arrValeurRecherche(1) As Object
        Dim arrMontants(1) As Decimal
        Dim lngNbAuTotal As Integer = 0

        Dim drwGroupe As DataRow = Nothing
        Dim strGroupe As String = "Societe"
        Dim dtvLigneGrille As DataView
        Dim i As Integer = 0
        Dim intIndexligneSelectionnee As Integer
        Dim blnSelectionner As Boolean = False

        dtbRequete = New DataTable
        'préparation de la requéte
        If strRequeteSQL <> Nothing Then
            dtbRequete = RecupererDonneesBase(strRequeteSQL, ListeModule.ModulePrelevement.BDD())
        End If

        arrValeurRecherche = RechercheRecupererElementRecherche()

        If Not dtbRequete Is Nothing Then
            'Vidage de la datagrid
            CType(gcFrame2PrelPrelGroupes.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True
            'Alimentation de la datagrid
            For Each drwLigneLue In dtbRequete.Rows
                drwLigneGrille = CType(gcFrame2PrelPrelGroupes.DataSource, DataView).Table.NewRow
                'remplissage de la datagrid
                arrMontants(0) += 1
                ' Assigned before lngNbAuTotal is incremented, so the first row gets 0, the second
                ' 1, and so on.
                drwLigneGrille("PRE_NUM") = lngNbAuTotal
                drwLigneGrille("IMAGE") = 0
                ' SOC_NOM, like PRE_MAIL below, gets a fixed text rather than a database value.
                drwLigneGrille("SOC_NOM") = strGroupe
                drwLigneGrille("DEST_CODE") = drwLigneLue("DEST_CODE")
                drwLigneGrille("PRE_RS") = drwLigneLue("DEST_RS")
                drwLigneGrille("PRE_MONTANT") = drwLigneLue("DEST_MONTANT")
                drwLigneGrille("PRE_REPERE") = drwLigneLue("DEST_REPERE")
                drwLigneGrille("PRE_AGENCE") = drwLigneLue("DOD_AGENCE")
                drwLigneGrille("RIB") = drwLigneLue("RIB")
                drwLigneGrille("PRE_LIBELLE") = drwLigneLue("DEST_LIBELLE")
                drwLigneGrille("PRE_CB") = drwLigneLue("DOD_CB")
                drwLigneGrille("PRE_CG") = drwLigneLue("DOD_CG")
                drwLigneGrille("PRE_COMPTE") = drwLigneLue("DOD_COMPTE")
                drwLigneGrille("PRE_CLERIB") = drwLigneLue("DOD_CLERIB")
                drwLigneGrille("PRE_TEL") = drwLigneLue("DEST_TEL")
                drwLigneGrille("ID_DEST") = drwLigneLue("ID_DEST")
                drwLigneGrille("PRE_AD1") = drwLigneLue("DEST_AD1")
                drwLigneGrille("PRE_AD2") = drwLigneLue("DEST_AD2")
                drwLigneGrille("PRE_CP") = drwLigneLue("DEST_CP")
                drwLigneGrille("PRE_VILLE") = drwLigneLue("DEST_VILLE")
                drwLigneGrille("SOC_CODE") = drwLigneLue("SOC_CODE")
                drwLigneGrille("DOD_CODE") = drwLigneLue("DOD_CODE")
                drwLigneGrille("PRE_MAIL") = "Email dest"
                drwLigneGrille("PRE_REF") = drwLigneLue("DEST_REF")

                ' Null amounts are left out of the total but still counted: amounts 10, null and
                ' 20.5 give a count of 3 and a total of 30.5.
                If Not IsDBNull(drwLigneLue("DEST_MONTANT")) Then
                    arrMontants(1) += CDec(drwLigneLue("DEST_MONTANT"))
                End If

                lngNbAuTotal = lngNbAuTotal + 1
                CType(gcFrame2PrelPrelGroupes.DataSource, DataView).Table.Rows.Add(drwLigneGrille)

                ' For the matching row, its index in the table is kept so the user's selection can
                ' be restored after the reload.
                If CInt(drwLigneGrille("PRE_NUM")) = gintIdElementSelectionne Then
                    intIndexligneSelectionnee = CType(gcFrame2PrelPrelGroupes.DataSource, DataView).Table.Rows.IndexOf(drwLigneGrille)
                    blnSelectionner = True
                End If
            Next
            CType(gcFrame2PrelPrelGroupes.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        ' The count covers every row in the table behind the grid.
        If CType(gcFrame2PrelPrelGroupes.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2PrelPrelGroupes)
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red)
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2PrelPrelGroupes)

            If blnDataTableVide Then
                StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red)
            Else
                ' -1 means there is no current selection, so the first visible row is focused.
                ' Otherwise the kept table index is turned into a grid row handle; if no row
                ' matched, the focus stays where the grid put it.
                If gintIdElementSelectionne = -1 Then
                    DataGridSelectionnerPremiereLigneVisible(gvFrame2PrelPrelGroupes)
                Else
                    If blnSelectionner Then
                        gvFrame2PrelPrelGroupes.FocusedRowHandle = gvFrame2PrelPrelGroupes.GetRowHandle(intIndexligneSelectionnee)
                        gvFrame2PrelPrelGroupes.SelectRow(gvFrame2PrelPrelGroupes.GetRowHandle(intIndexligneSelectionnee))
                    End If
                End If
                ' Reads the key back from the focused row, so the global id names the row on
                ' screen whichever branch above set the focus.
                gintIdElementSelectionne = CInt(gvFrame2PrelPrelGroupes.GetFocusedRowCellValue("PRE_NUM"))
                ' Example: 3 rows totalling 30.5 give a text that starts with 3 and shows the
                ' total with two decimals, followed by EUR.
                strLibelle = arrMontants(0) & " " & TurboDLL.General.Traduire("prélèvement(s) sélectionné(s) pour un montant total de") & " " & TurboDLL.General.FormaterMontant(arrMontants(1), 2) & " EUR. "
                ' When gblnAfficherEquivalent is set, the total multiplied by ValeurEuro is
                ' appended and labelled FRF.
                If gblnAfficherEquivalent = True Then
                    strLibelle = strLibelle & TurboDLL.General.Traduire("Equivalent à") & " " & TurboDLL.General.FormaterMontant(arrMontants(1) * ValeurEuro, 2) & " FRF."
                End If
                StatusBarChangerTexte(strLibelle, Brushes.Black)
                ' Runs last, so the detail pane sees the final value of gintIdElementSelectionne.
                DetailMAJDetail()
            End If
        End If
    End Sub

#End Region

#Region "Prélèvements en cours"

    ''' <summary>
    ''' Fills the current-debit grid through the shared DataTableGrid. Unlike the grouped grid,
    ''' PRE_NUM is copied from the query, so the selection id is the stored number.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridPREL_EN_COURS(Optional ByVal strRequeteSQL As String = Nothing)

        Dim blnDataTableVide As Boolean = False
        Dim drwLigneGrille As DataRow
        Dim drwLigneLue As DataRow
        Dim intNbElementDansDataTable As Integer
        Dim strValeurAChercher As String
        Dim strLibelle As String
        Dim arrValeurRecherche(1) As Object
        Dim arrMontants(1) As Double
        Dim lngNbAuTotal As Integer = 0
        Dim i As Integer = 0
        Dim intIndexligneSelectionnee As Integer
        Dim blnSelectionner As Boolean = False
        arrMontants(0) = 0
        arrMontants(1) = 0

        'préparation de la requéte
        If strRequeteSQL <> Nothing Then
            ' With a query, DataTableGrid is replaced by its result; without one, the existing
            ' shared table is emptied in place, so the loop below adds nothing.
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ListeModule.ModulePrelevement.BDD())
        Else
            DataTableGrid.BeginLoadData()
            DataTableGrid.Clear()
            DataTableGrid.EndLoadData()
        End If

        If Not DataTableGrid Is Nothing Then

            'Vidage de la datagrid
            CType(gcFrame2PrelEncours.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True

            'Alimentation de la datagrid
            For Each drwLigneLue In DataTableGrid.Rows
                drwLigneGrille = CType(gcFrame2PrelEncours.DataSource, DataView).Table.NewRow
                'remplissage de la datagrid
                arrMontants(0) = arrMontants(0) + 1
                drwLigneGrille("PRE_NUM") = drwLigneLue("PRE_NUM")
                drwLigneGrille("PRE_EXECUTION") = drwLigneLue("PRE_EXECUTION")
                drwLigneGrille("PRE_MONTANT") = drwLigneLue("PRE_MONTANT")
                ' CDbl has no DBNull check here, so every row must carry a PRE_MONTANT value or
                ' the conversion throws.
                arrMontants(1) = arrMontants(1) + CDbl(drwLigneLue("PRE_MONTANT"))
                drwLigneGrille("PRE_REPERE") = drwLigneLue("PRE_REPERE")
                drwLigneGrille("DEST_CODE") = drwLigneLue("DEST_CODE")
                drwLigneGrille("PRE_RS") = drwLigneLue("PRE_RS")
                drwLigneGrille("PRE_LIBELLE") = drwLigneLue("PRE_LIBELLE")
                drwLigneGrille("PRE_REF") = drwLigneLue("PRE_REF")
                CType(gcFrame2PrelEncours.DataSource, DataView).Table.Rows.Add(drwLigneGrille)

                If CInt(drwLigneGrille("PRE_NUM")) = gintIdElementSelectionne Then
                    intIndexligneSelectionnee = CType(gcFrame2PrelEncours.DataSource, DataView).Table.Rows.IndexOf(drwLigneGrille)
                    blnSelectionner = True
                End If
            Next
            CType(gcFrame2PrelEncours.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False

        End If

        ' Same empty-grid, selection and status-bar logic as the grouped grid, with the total kept
        ' as a Double.
        If CType(gcFrame2PrelEncours.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2PrelEncours)
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red)
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2PrelEncours)

            If blnDataTableVide Then
                StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red)
            Else
                If gintIdElementSelectionne = -1 Then
                    DataGridSelectionnerPremiereLigneVisible(gvFrame2PrelEncours)

                Else
                    If blnSelectionner Then
                        gvFrame2PrelEncours.FocusedRowHandle = gvFrame2PrelEncours.GetRowHandle(intIndexligneSelectionnee)
                        gvFrame2PrelEncours.SelectRow(gvFrame2PrelEncours.GetRowHandle(intIndexligneSelectionnee))
                    End If
                End If
                ' gintIdElementSelectionne takes the focused row's PRE_NUM, the debit number read
                ' from the database.
                gintIdElementSelectionne = CInt(gvFrame2PrelEncours.GetFocusedRowCellValue("PRE_NUM"))
                strLibelle = arrMontants(0) & " " & TurboDLL.General.Traduire("prélèvement(s) sélectionné(s) pour un montant total de") & " " & TurboDLL.General.FormaterMontant(arrMontants(1), 2) & " EUR. "
                If gblnAfficherEquivalent = True Then
                    strLibelle = strLibelle & TurboDLL.General.Traduire("Equivalent à") & " " & TurboDLL.General.FormaterMontant(arrMontants(1) * ValeurEuro, 2) & " FRF."
                End If
                StatusBarChangerTexte(strLibelle, Brushes.Black)
                DetailMAJDetail()
            End If
        End If
    End Sub

#End Region

#Region "Historique remise de prélèvements"

    ''' <summary>
    ''' Fills the history grid with one row per remittance, joined to its company bank domiciliation
    ''' and to the label of its debit type.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridPREL_HISTORIQUE(Optional ByVal strRequeteSQL As String = Nothing)

        Dim blnDataTableVide As Boolean = False
        Dim drwLigneGrille As DataRow
        Dim drwLigneLue As DataRow = Nothing
        Dim drwLigneDossier As DataRow
        Dim strValeurAChercher As String
        Dim arrValeurRecherche(1) As Object
        Dim arrMontants(1) As Single
        Dim lngNbAuTotal As Integer = 0
        Dim dtbDataTableDossiers As DataTable
        Dim dtvDataViewDossier As DataView
        Dim strSql As String = ""

        Dim i As Integer = 0
        Dim intIndexligneSelectionnee As Integer
        Dim blnSelectionner As Boolean = False

        'préparation de la requéte
        If strRequeteSQL = Nothing Then
            ' Default query, using the Access FIRST aggregate: it groups debits by REP_NUM for the
            ' company in gintSocieteSelectionne. Each result row holds the remittance's header
            ' fields, the sum of its amounts and its number of debits.
            strSql = "SELECT FIRST(REMISE_PRELEVEMENT.REP_NUM) AS REP_NUM, FIRST(REMISE_PRELEVEMENT.REP_CREATION) AS REP_CREATION, FIRST(REMISE_PRELEVEMENT.REP_DATE) AS REP_DATE, Sum(Prelevement.PRE_MONTANT) AS PRE_MONTANT, COUNT(REMISE_PRELEVEMENT.REP_NUM) AS NB_PRELEVEMENTS, FIRST(REMISE_PRELEVEMENT.TYP_CODE) AS TYP_CODE, FIRST(REMISE_PRELEVEMENT.REP_REFERENCE) AS REP_REFERENCE, FIRST(REMISE_PRELEVEMENT.DOS_CODE) AS DOS_CODE FROM REMISE_PRELEVEMENT, PRELEVEMENT WHERE PRELEVEMENT.REP_NUM=REMISE_PRELEVEMENT.REP_NUM AND REMISE_PRELEVEMENT.REP_NUM IS NOT NULL AND Prelevement.SOC_CODE=" & gintSocieteSelectionne & " GROUP BY Prelevement.REP_NUM;"
        End If

        If strRequeteSQL = Nothing Then
            DataTableGrid = RecupererDonneesBase(strSql, ListeModule.ModulePrelevement.BDD())
        Else
            ' A caller's query replaces the default and must return the same columns, including
            ' DOS_CODE and TYP_CODE, which the loop reads.
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ListeModule.ModulePrelevement.BDD())
        End If

        dtbDataTableDossiers = New DataTable
        Dim dtbTypes As New DataTable

        If Not DataTableGrid Is Nothing Then

            'on récupère les types de prélèvement
            strSql = "SELECT TYP_CODE, TYP_LIBELLE FROM TYPE_PRELEVEMENT;"
            ' Type labels come from the BPEURO database, while dossiers come from the company
            ' module's database.
            dtbTypes = RecupererDonneesBase(strSql, ListeBDD.BPEURO)

            'on récupère les dossiers
            strSql = "SELECT DOMICILIATION_SOCIETE.DOS_INTITULE AS DOS_INTITULE, (DOMICILIATION_SOCIETE.DOS_CB & ' ' & DOMICILIATION_SOCIETE.DOS_CG & ' ' & DOMICILIATION_SOCIETE.DOS_COMPTE & ' ' & DOMICILIATION_SOCIETE.DOS_CLERIB) AS RIB, DOMICILIATION_SOCIETE.DOS_CODE FROM DOMICILIATION_SOCIETE WHERE DOMICILIATION_SOCIETE.SOC_CODE= " & gintSocieteSelectionne & ";"
            dtbDataTableDossiers = RecupererDonneesBase(strSql, ListeModule.ModuleSociete.BDD())
            dtvDataViewDossier = New DataView(dtbDataTableDossiers)
            ' Find on a DataView needs Sort set. Sorting on DOS_CODE makes Find return the view
            ' index of the matching dossier, or -1 if there is none.
            dtvDataViewDossier.Sort = "DOS_CODE"

            'Vidage de la datagrid
            CType(gcFrame2PrelHistorique.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True

            'Alimentation de la datagrid
            For Each drwLigneLue In DataTableGrid.Rows
                If Not dtbDataTableDossiers Is Nothing Then
                    Dim lngLigneDossier As Integer = dtvDataViewDossier.Find(drwLigneLue("DOS_CODE"))
                    ' Remittances whose DOS_CODE is not among the selected company's dossiers are
                    ' skipped and never reach the grid.
                    If lngLigneDossier <> -1 Then
                        drwLigneGrille = CType(gcFrame2PrelHistorique.DataSource, DataView).Table.NewRow
                        'remplissage de la datagrid
                        drwLigneGrille("REP_NUM") = drwLigneLue("REP_NUM")
                        drwLigneGrille("REP_CREATION") = drwLigneLue("REP_CREATION")
                        drwLigneGrille("REP_DATE") = drwLigneLue("REP_DATE")
                        drwLigneGrille("PRE_MONTANT") = drwLigneLue("PRE_MONTANT")
                        drwLigneGrille("NB_PRELEVEMENTS") = drwLigneLue("NB_PRELEVEMENTS")
                        Dim drwLigneType As DataRow = Nothing
                        ' Linear scan of the types, comparing codes as text. If several match, the
                        ' last one wins; with no match, TYP_CODE keeps the new row's default.
                        For Each drwLigneType In dtbTypes.Rows
                            If drwLigneLue("TYP_CODE").ToString = drwLigneType.Item(0).ToString Then
                                drwLigneGrille("TYP_CODE") = drwLigneType.Item(1)
                            End If
                        Next
                        ' Intitulé and RIB are read through the sorted view, using the view index
                        ' returned by Find rather than a table index.
                        drwLigneGrille("DOS_INTITULE") = dtvDataViewDossier(lngLigneDossier)("DOS_INTITULE")
                        drwLigneGrille("RIB") = dtvDataViewDossier(lngLigneDossier)("RIB")
                        drwLigneGrille("REP_REFERENCE") = drwLigneLue("REP_REFERENCE")
                        CType(gcFrame2PrelHistorique.DataSource, DataView).Table.Rows.Add(drwLigneGrille)

                        ' The history grid is keyed by REP_NUM, so gintIdElementSelectionne holds
                        ' a remittance number here.
                        If CInt(drwLigneGrille("REP_NUM")) = gintIdElementSelectionne Then
                            intIndexligneSelectionnee = CType(gcFrame2PrelHistorique.DataSource, DataView).Table.Rows.IndexOf(drwLigneGrille)
                            blnSelectionner = True
                        End If
                    End If
                End If
            Next
            CType(gcFrame2PrelHistorique.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False

        End If

        If CType(gcFrame2PrelHistorique.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2PrelHistorique)
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red)
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2PrelHistorique)

            If blnDataTableVide Then
                StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red)
            Else
                If gintIdElementSelectionne = -1 Then
                    DataGridSelectionnerPremiereLigneVisible(gvFrame2PrelHistorique)

                Else
                    If blnSelectionner Then
                        gvFrame2PrelHistorique.FocusedRowHandle = gvFrame2PrelHistorique.GetRowHandle(intIndexligneSelectionnee)
                        gvFrame2PrelHistorique.SelectRow(gvFrame2PrelHistorique.GetRowHandle(intIndexligneSelectionnee))
                    End If
                End If
                gintIdElementSelectionne = CInt(gvFrame2PrelHistorique.GetFocusedRowCellValue("REP_NUM"))
                ' The count shown comes from the table behind the shared DataViewGrid, not from
                ' the history grid's own table.
                StatusBarChangerTexte(DataViewGrid.Table.Rows.Count & " " & TurboDLL.General.Traduire("remise(s) historisée(s)."), Brushes.Black)
                DetailMAJDetail()
            End If
        End If
    End Sub
#End Region

End Module
