' Fills three DevExpress grids: the B2B SEPA direct-debit mandate list, the list of statement, LCR
' and accounting files waiting to be integrated, and the list of statements already imported. Each
' filler reads source rows, either from a query or, for pending files, from
' RelevesVerifierLesFichiersExtraits. It copies chosen columns into new rows of the DataTable
' behind the grid's DataView, and it remembers the position of the row whose id equals the shared
' gintIdElementSelectionne. It then either shows the empty-grid panel or focuses the remembered
' row, or the first visible row when the id is -1. Finally it writes the focused id back into
' gintIdElementSelectionne, updates the status bar and calls DetailMAJDetail; the shared
' blnGrilleEnCoursDeChargement flag is True while rows are being added.
Imports TurboDLL
Imports TurboDLL.General
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Partial Module DataGrid1
#Region "Déclaration mandats SEPA FRAME2 SDD BUSINESS TO BUSINESS Declaration des GRID SDD BUSINESS TO BUSINESS"
#End Region

#Region "Feuille Releve Fichiers A Integrer Grille"
#End Region

#Region "Feuille ReleveExtraitsGrille Releve Extrait importe"
#End Region

#Region "Déclaration mandats SEPA FRAME2 Grille des mandats SDD Business to Busines B2B"

    ''' <summary>
    ''' Loads the mandates returned by strRequeteSQL from the B2B module database into the mandate
    ''' grid, keeping only mandates whose DOD_CODE exists in DOMICILIATION_DESTINATAIRE, then
    ''' restores the selection from gintIdElementSelectionne.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSDD_B2B_GESTION_DES_MANDATS(Optional ByVal strRequeteSQL As String = Nothing)
        Dim blnClasserColonne As Boolean = False
        Dim DrUpdate As DataRow = Nothing
        Dim intIndexColonne As Integer = 0
        Dim DrInsert As DataRow
        Dim strRequete As String = ""
        Dim iTrouve As Integer = 0
        Dim blnTrouve As Boolean = False
        'Modif de la vue pour recupere l'ageance de la banque
        DataTableGrid = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True, Nothing, -1, Nothing, Nothing)
        strRequete = "SELECT * FROM DOMICILIATION_DESTINATAIRE;"
        ' The view is sorted on DOD_CODE so that FindRows below can look up a domiciliation by
        ' that key; the full table is loaded once rather than queried per mandate.
        Dim DvDomiciliationDestinataire As New DataView(TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True, Nothing, -1, Nothing, Nothing), "", "DOD_CODE", DataViewRowState.CurrentRows)
        ' The MANDAT_DEMAT column is shown only when the ArchivageMandatsDemat setting is on, and
        ' it is then moved to position 1.
        colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DEMAT.Visible = AccesModules.AccesModule.NumeroSerie.ArchivageMandatsDemat
        If AccesModules.AccesModule.NumeroSerie.ArchivageMandatsDemat Then
            colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DEMAT.VisibleIndex = 1
        End If

        If Not DataTableGrid Is Nothing Then
            For Each DrUpdate In DataTableGrid.Rows
                Dim arrDataTableRows() As DataRowView
                ' BeginLoadData suspends notifications, index maintenance and constraints on the
                ' grid's table while the rows are added; the matching EndLoadData is called once
                ' after the loop.
                TryCast(gcFrame2SDD_B2BGestionDesMandats.DataSource, DataView).Table.BeginLoadData()
                blnGrilleEnCoursDeChargement = True
                If Not DvDomiciliationDestinataire Is Nothing Then
                    ' A mandate whose DOD_CODE matches no domiciliation row yields an empty array
                    ' and is silently left out of the grid.
                    arrDataTableRows = DvDomiciliationDestinataire.FindRows(DrUpdate.Item("DOD_CODE"))
                    If arrDataTableRows.Length > 0 Then
                        DrInsert = TryCast(gcFrame2SDD_B2BGestionDesMandats.DataSource, DataView).Table.NewRow
                        DrInsert.Item("ID_MANDAT") = DrUpdate.Item("ID_MANDAT")
                        DrInsert.Item("DEST_CODE") = DrUpdate.Item("DOD_CODE")
                        DrInsert.Item("MANDAT_REF") = DrUpdate.Item("MANDAT_REF")
                        DrInsert.Item("MANDAT_DATE_SIGN") = DrUpdate.Item("MANDAT_DATE_SIGN")
                        ' MANDAT_TERMINE = -1 is the Visual Basic integer value of True. A
                        ' terminated mandate, or one without a signature date, gets state 0, and
                        ' any other mandate gets state 2. For example, MANDAT_TERMINE 0 with a
                        ' signature date gives 2.
                        If CInt(DrUpdate.Item("MANDAT_TERMINE")) = -1 OrElse
                         IsDBNull(DrUpdate.Item("MANDAT_DATE_SIGN")) Then
                            DrInsert.Item("ETAT_MANDAT") = 0
                        ElseIf Not IsDBNull(DrUpdate.Item("MANDAT_DATE_SIGN")) Then
                            DrInsert.Item("ETAT_MANDAT") = 2
                        End If
                        ' The text column is taken from the source ETAT_MANDAT column and not from
                        ' the 0/2 value computed just above; TransformeCStr converts the value to
                        ' a string.
                        DrInsert.Item("ETAT_MANDAT_TXT") = TurboDLL.General.TransformeCStr(DrUpdate.Item("ETAT_MANDAT"), False, True)
                        DrInsert.Item("MANDAT_TYPE") = DrUpdate.Item("MANDAT_TYPE")
                        DrInsert.Item("DOD_AGENCE") = arrDataTableRows(0).Item("DOD_AGENCE")
                        ' DEST_CODE and DOD_AGENCE are each assigned twice, so the row ends up
                        ' holding the values from the source DEST_CODE and DOD_AGENCE columns.
                        DrInsert.Item("DEST_CODE") = DrUpdate.Item("DEST_CODE")
                        DrInsert.Item("DEST_RS") = DrUpdate.Item("DEST_RS")
                        DrInsert.Item("DEST_AD1") = DrUpdate.Item("DEST_AD1")
                        DrInsert.Item("DEST_AD2") = DrUpdate.Item("DEST_AD2")
                        DrInsert.Item("DEST_CODEPAYS") = DrUpdate.Item("DEST_CODEPAYS")
                        DrInsert.Item("DOD_AGENCE") = DrUpdate.Item("DOD_AGENCE")
                        DrInsert.Item("BQE_NOM") = DrUpdate.Item("BQE_NOM")
                        DrInsert.Item("BQE_BIC") = DrUpdate.Item("BQE_BIC")
                        DrInsert.Item("BQE_CODEPAYS") = DrUpdate.Item("BQE_CODEPAYS")
                        DrInsert.Item("DOD_IBAN") = DrUpdate.Item("DOD_IBAN")
                        DrInsert.Item("MANDAT_LAST_DATE_USE") = DrUpdate.Item("MANDAT_LAST_DATE_USE")
                        DrInsert.Item("DEST_CP") = TurboDLL.General.TransformeCStr(DrUpdate.Item("DEST_CP"), False, True)
                        DrInsert.Item("DEST_VILLE") = TurboDLL.General.TransformeCStr(DrUpdate.Item("DEST_VILLE"), False, True)
                        ' The mandate is marked as coming from AVP ("oui") when either MIGRATION
                        ' or MIGRATION_EFFECTUEE is true, and "non" otherwise.
                        If CBool(DrUpdate.Item("MIGRATION")) OrElse CBool(DrUpdate.Item("MIGRATION_EFFECTUEE")) Then
                            DrInsert.Item("ISSU_AVP") = "oui"
                        Else
                            DrInsert.Item("ISSU_AVP") = "non"
                        End If
                        DrInsert.Item("MANDAT_ICS") = DrUpdate.Item("MANDAT_ICS")
                        DrInsert.Item("OLD_CREDITOR_NAME") = DrUpdate.Item("OLD_CREDITOR_NAME")
                        DrInsert.Item("OLD_CREDITOR_ICS") = DrUpdate.Item("OLD_CREDITOR_ICS")
                        ' DEMAT is 1 when the mandate has a linked dematerialised mandate id and 0
                        ' when that id is DBNull.
                        DrInsert.Item("DEMAT") = (If(DrUpdate.Item("ID_MANDAT_DEMAT") Is System.DBNull.Value, 0, 1))
                        DrInsert.Item("DATE_CREATION") = DrUpdate.Item("DATE_CREATION")
                        TryCast(gcFrame2SDD_B2BGestionDesMandats.DataSource, DataView).Table.Rows.Add(DrInsert)
                        ' IndexOf gives the position in the underlying table. GetRowHandle later
                        ' turns that data-source index into the view's row handle, so the
                        ' remembered row is found even when the grid is sorted or filtered.
                        If CInt(DrInsert("ID_MANDAT")) = gintIdElementSelectionne Then
                            iTrouve = TryCast(gcFrame2SDD_B2BGestionDesMandats.DataSource, DataView).Table.Rows.IndexOf(DrInsert)
                            blnTrouve = True
                        End If
                    End If
                End If
            Next
            TryCast(gcFrame2SDD_B2BGestionDesMandats.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If
        ' With no rows, the "no element" panel is shown and the remembered selection is reset to
        ' -1, so the next refresh starts at the first row.
        If TryCast(gcFrame2SDD_B2BGestionDesMandats.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2SDD_B2BGestionDesMandats, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2SDD_B2BGestionDesMandats, "Aucun élément sélectionné.", True)
            If Not blnClasserColonne Then
                ' A selection of -1 focuses the first visible row. If the remembered mandate was
                ' not reloaded, the focus is left as the grid set it, and that focused row's
                ' ID_MANDAT becomes the new selection below.
                If gintIdElementSelectionne = -1 Then
                    DataGridSelectionnerPremiereLigneVisible(gvFrame2SDD_B2BGestionDesMandats)
                ElseIf blnTrouve Then
                    gvFrame2SDD_B2BGestionDesMandats.FocusedRowHandle = gvFrame2SDD_B2BGestionDesMandats.GetRowHandle(iTrouve)
                    gvFrame2SDD_B2BGestionDesMandats.SelectRow(gvFrame2SDD_B2BGestionDesMandats.GetRowHandle(iTrouve))
                End If
                ' The selection id is read back from the focused row so that the detail panel
                ' refreshed by DetailMAJDetail matches what the grid shows.
                gintIdElementSelectionne = CInt(gvFrame2SDD_B2BGestionDesMandats.GetFocusedRowCellValue("ID_MANDAT"))
                StatusBarChangerTexte(gvFrame2SDD_B2BGestionDesMandats.RowCount.ToString & " " & TurboDLL.General.Traduire("mandat(s) disponible(s)."), Brushes.Black, Nothing, False, False)
                DebitDirect.UpdateFiltreSDD_B2BGestionDesMandats(True)
                DetailMAJDetail()
            Else
                StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Builds the list of files waiting for integration from three tables: statement records, LCR
    ''' records and accounting-entry files. Each file gets a sequential ID_REL, a TYPE_FICHIER code
    ''' and an IMAGE code: 0 for statements, 1 for LCR and 2 for accounting files.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridREL_FICHIERS_A_INTEGRER(Optional ByVal strRequeteSQL As String = Nothing)

        Dim DrUpdate As DataRow = Nothing
        Dim blnClasserColonne As Boolean = False
        Dim strTexteStatusBar As String
        Dim intIndexColonne As Integer = 0
        Dim dsRelevesFichiers As DataSet = Nothing
        Dim DTReleveNonIntegre As New DataTable
        Dim DTReleveLcr_NonIntegre As New DataTable
        Dim DtEcritureFichiersNonIntegre As New DataTable
        Dim iCompteurReleveAIntegrerNom As String
        Dim iTrouve As Boolean = False
        Dim DrInsert As DataRow
        Dim iDeroulerColonnes As Integer = 0
        Dim lIndex As Integer = 0
        Dim strExtension As String

        ' In Visual Basic, a string compared with Nothing is also equal when it is empty, so both
        ' a missing and an empty query trigger the file scan. Any other query leaves the three
        ' tables as new, empty DataTables, and no rows are added.
        If strRequeteSQL = Nothing Then
            dsRelevesFichiers = RelevesVerifierLesFichiersExtraits()

            DTReleveNonIntegre = dsRelevesFichiers.Tables("RELEVE")
            DTReleveLcr_NonIntegre = dsRelevesFichiers.Tables("RELEVELCR")
            DtEcritureFichiersNonIntegre = dsRelevesFichiers.Tables("ECRITURESCOMPTABLES")

        End If
        ' DataSet.Tables returns Nothing for an unknown table name, so this guard skips the whole
        ' fill when the scan returned no RELEVE table.
        If Not DTReleveNonIntegre Is Nothing Then
            iCompteurReleveAIntegrerNom = ""
            TryCast(gcFrame2ReleveFichiersAIntegrer.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True
            '***********Feuille Des extraits de releves importe 
            For Each DrUpdate In DTReleveNonIntegre.Rows
                ' Only "01" records start a grid row, and only when the file name differs from the
                ' previous file added. For example, records A/01, A/01, B/01 in that order give
                ' two rows, A with ID_REL 1 and B with ID_REL 2. This relies on all records of a
                ' file being consecutive.
                If DirectCast(DrUpdate("CODE_ENREGISTREMENT"), String) = "01" AndAlso iCompteurReleveAIntegrerNom <> DirectCast(DrUpdate("NOM_FICHIER"), String) Then
                    DrInsert = TryCast(gcFrame2ReleveFichiersAIntegrer.DataSource, DataView).Table.NewRow
                    iDeroulerColonnes += 1
                    DrInsert.Item("ID_REL") = iDeroulerColonnes
                    DrInsert.Item("NOM_FICHIER") = DrUpdate("NOM_FICHIER")

                    If Not IsDBNull(DrUpdate("DOS_BANQUE")) AndAlso CStr(DrUpdate("DOS_BANQUE")) <> "" Then
                        DrInsert.Item("NOM_BANQUE") = DirectCast(DrUpdate("DOS_BANQUE"), String) & " - " & DirectCast(DrUpdate("DOS_CB"), String)
                    Else
                        DrInsert.Item("NOM_BANQUE") = DrUpdate("DOS_CB")
                    End If

                    DrInsert.Item("DATE_RECUP") = DrUpdate("DATE_CREATION_FICHIER")
                    DrInsert.Item("COMMENTAIRE") = DrUpdate("RAPPORT_CONFORMITE_EXTRAIT")
                    ' When a file has no conformity report but any of its records carries
                    ' RESTRICTION = True, the comment shows gstrTexteRestrictionAffichage instead.
                    ' Single quotes in the name are doubled for the filter expression, so O'B.ext
                    ' becomes 'O''B.ext'.
                    If TurboDLL.General.IsEmpty(DrUpdate("RAPPORT_CONFORMITE_EXTRAIT"), True) AndAlso
                       SelectionTable(DTReleveNonIntegre, "NOM_FICHIER = '" & Replace(TurboDLL.General.TransformeCStr(DrUpdate("NOM_FICHIER"), False, True), "'", "''") & "' AND RESTRICTION = True", "").Length > 0 Then
                        DrInsert.Item("COMMENTAIRE") = gstrTexteRestrictionAffichage
                    End If

                    ' The extension is upper-cased so that ".ext" and ".EXT" match the same case.
                    ' An extension outside the listed ones leaves TYPE_EXTRAIT unset.
                    strExtension = UCase(System.IO.Path.GetExtension(CStr(DrUpdate("NOM_FICHIER"))))
                    If strExtension = ".EXT" OrElse strExtension = ".EXS" Then
                        DrInsert.Item("TYPE_EXTRAIT") = "Relevé"
                    ElseIf strExtension = ".EXJ" Then
                        DrInsert.Item("TYPE_EXTRAIT") = "Relevé jour"
                    ElseIf strExtension = ".940" Then
                        DrInsert.Item("TYPE_EXTRAIT") = "Relevé international - MT940"
                    ElseIf strExtension = ".942" Then
                        DrInsert.Item("TYPE_EXTRAIT") = "Relevé jour - MT942"
                    End If
                    DrInsert.Item("TYPE_FICHIER") = 0
                    DrInsert.Item("IMAGE") = 0
                    ' The last file name added is remembered so that later records of the same
                    ' file are skipped.
                    iCompteurReleveAIntegrerNom = CStr(DrUpdate("NOM_FICHIER"))

                    TryCast(gcFrame2ReleveFichiersAIntegrer.DataSource, DataView).Table.Rows.Add(DrInsert)

                    If CInt(DrInsert("ID_REL")) = gintIdElementSelectionne Then
                        lIndex = TryCast(gcFrame2ReleveFichiersAIntegrer.DataSource, DataView).Table.Rows.IndexOf(DrInsert)
                        iTrouve = True
                    End If

                End If
            Next
            TryCast(gcFrame2ReleveFichiersAIntegrer.DataSource, DataView).Table.EndLoadData()
            '*************Feuille Des Lcr de releves importe 
            TryCast(gcFrame2ReleveFichiersAIntegrer.DataSource, DataView).Table.BeginLoadData()
            For Each DrUpdate In DTReleveLcr_NonIntegre.Rows
                ' LCR rows start at "31" records. The last file name is carried over from the
                ' statement loop, so a first LCR record named like the last statement file added
                ' is skipped too.
                If DirectCast(DrUpdate("CODE_ENREGISTREMENT"), String) = "31" AndAlso iCompteurReleveAIntegrerNom <> DirectCast(DrUpdate("NOM_FICHIER"), String) Then
                    DrInsert = TryCast(gcFrame2ReleveFichiersAIntegrer.DataSource, DataView).Table.NewRow
                    iDeroulerColonnes += 1
                    ' ID_REL keeps counting from the statement rows, so statement and LCR ids do
                    ' not overlap.
                    DrInsert.Item("ID_REL") = iDeroulerColonnes
                    DrInsert.Item("NOM_FICHIER") = DrUpdate("NOM_FICHIER")
                    If Not IsDBNull(DrUpdate("DOS_BANQUE")) AndAlso CStr(DrUpdate("DOS_BANQUE")) <> "" Then
                        DrInsert.Item("NOM_BANQUE") = DirectCast(DrUpdate("DOS_BANQUE"), String) & " - " & DirectCast(DrUpdate("DOS_CB"), String)
                    Else
                        DrInsert.Item("NOM_BANQUE") = DrUpdate("DOS_CB")
                    End If

                    DrInsert.Item("DATE_RECUP") = DrUpdate("DATE_RECEPTION")
                    DrInsert.Item("COMMENTAIRE") = DrUpdate("RAPPORT_CONFORMITE")
                    DrInsert.Item("TYPE_EXTRAIT") = "Relevé de LCR"
                    DrInsert.Item("TYPE_FICHIER") = 1
                    DrInsert.Item("IMAGE") = 1
                    iCompteurReleveAIntegrerNom = CStr(DrUpdate("NOM_FICHIER"))

                    TryCast(gcFrame2ReleveFichiersAIntegrer.DataSource, DataView).Table.Rows.Add(DrInsert)

                    If CInt(DrInsert("ID_REL")) = gintIdElementSelectionne Then
                        lIndex = TryCast(gcFrame2ReleveFichiersAIntegrer.DataSource, DataView).Table.Rows.IndexOf(DrInsert)
                        iTrouve = True
                    End If

                End If
            Next
            TryCast(gcFrame2ReleveFichiersAIntegrer.DataSource, DataView).Table.EndLoadData()
            '********************Feuille Releve d'Ecritures Comptables importe 
            TryCast(gcFrame2ReleveFichiersAIntegrer.DataSource, DataView).Table.BeginLoadData()

            ' Every accounting file gets a row, with no record-code or duplicate-name check. Its
            ' ID_REL is the current counter value, which is not incremented, so these rows share
            ' the id of the last statement or LCR row, or 0 when there is none. These rows are
            ' also never matched against the remembered selection.
            For Each DrUpdate In DtEcritureFichiersNonIntegre.Rows
                DrInsert = TryCast(gcFrame2ReleveFichiersAIntegrer.DataSource, DataView).Table.NewRow
                DrInsert.Item("ID_REL") = iDeroulerColonnes
                DrInsert.Item("NOM_FICHIER") = DrUpdate("NOM_FICHIER")
                DrInsert.Item("NOM_BANQUE") = "-"

                DrInsert.Item("DATE_RECUP") = DrUpdate("DATE_CREATION")
                DrInsert.Item("TYPE_FICHIER") = 2
                DrInsert.Item("TYPE_EXTRAIT") = "Fichier d'écritures comptables"
                DrInsert.Item("IMAGE") = 2
                TryCast(gcFrame2ReleveFichiersAIntegrer.DataSource, DataView).Table.Rows.Add(DrInsert)

            Next
            TryCast(gcFrame2ReleveFichiersAIntegrer.DataSource, DataView).Table.EndLoadData()

            blnGrilleEnCoursDeChargement = False
        End If

        'Sélection de la première ligne lors du chargement de la datatable pour remplir le détail 

        If TryCast(gcFrame2ReleveFichiersAIntegrer.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2ReleveFichiersAIntegrer, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2ReleveFichiersAIntegrer, "Aucun élément sélectionné.", True)

            ' This follows the same selection rule as the mandate grid: -1 means the first visible
            ' row, and a found row is focused through its data-source index.
            If gintIdElementSelectionne = -1 Then
                DataGridSelectionnerPremiereLigneVisible(gvFrame2ReleveFichiersAIntegrer)
            ElseIf iTrouve Then
                gvFrame2ReleveFichiersAIntegrer.FocusedRowHandle = gvFrame2ReleveFichiersAIntegrer.GetRowHandle(lIndex)
                gvFrame2ReleveFichiersAIntegrer.SelectRow(gvFrame2ReleveFichiersAIntegrer.GetRowHandle(lIndex))

            End If
            gintIdElementSelectionne = CInt(gvFrame2ReleveFichiersAIntegrer.GetFocusedRowCellValue("ID_REL"))
            ' The count covers only statement and LCR rows, because accounting rows do not advance
            ' iDeroulerColonnes. For example, two statement files, one LCR file and three
            ' accounting files show "3 relevé(s)…" while the grid holds six rows.
            If iDeroulerColonnes > 0 Then
                strTexteStatusBar = iDeroulerColonnes & " " & TurboDLL.General.Traduire("relevé(s) en attente d'intégration.")
            Else
                strTexteStatusBar = TurboDLL.General.Traduire("Aucun relevé en attente d'intégration.")
            End If
            StatusBarChangerTexte(strTexteStatusBar, Brushes.Black, Nothing, False, False)
            DetailMAJDetail()
        End If

    End Sub

    ''' <summary>
    ''' Any exception raised while reading the file or formatting the date returns an empty string
    ''' instead of propagating.
    ''' </summary>
    Private Function RecupererDateCreationFichier(ByVal strCheminFichierPP As String) As String
        'Renvoie la date de création du fichier passé en paramètre
        Try
            Dim dtDateCreation As Date
            Dim oFichierInfo As New System.IO.FileInfo(strCheminFichierPP)
            dtDateCreation = General.FormaterDateJourMoisAnnee(oFichierInfo.CreationTime)
            ' The date is built as day/month/year with no zero padding, so a single-digit day or
            ' month appears as one digit.
            Return dtDateCreation.Day & "/" & dtDateCreation.Month & "/" & dtDateCreation.Year


        Catch
            'S'il y a eu une erreur, on renvoie une chaine vide
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Fills the imported-statements grid from strRequeteSQL on the statement module database. It
    ''' titles the two balance columns with the currency of the first row and restores the selection
    ''' on REL_NUM.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridREL_RELEVE(Optional ByVal strRequeteSQL As String = Nothing)

        Dim DrUpdate As DataRow
        Dim blnClasserColonne As Boolean = False
        Dim iCompteurReleve As Integer = 0
        Dim iTrouve As Boolean = False
        Dim DrInsert As DataRow
        Dim lIndex As Integer = 0

        Dim strDevise As String = "" 'Compteur pour gerer le nom de la devise des releves deja integre affecter au nom des colonne solde
        Dim strTexteStatusBar As String

        ' This comparison is True only for a non-empty query. Otherwise the existing DataTableGrid
        ' is emptied inside Begin/EndLoadData, which requires DataTableGrid to have been created
        ' by an earlier call.
        If strRequeteSQL <> Nothing Then
            DataTableGrid = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid.BeginLoadData()
            DataTableGrid.Clear()
            DataTableGrid.EndLoadData()
        End If
        If Not DataTableGrid Is Nothing Then
            TryCast(gcFrame2ReleveExtraits.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True
            For Each DrUpdate In DataTableGrid.Rows
                DrInsert = TryCast(gcFrame2ReleveExtraits.DataSource, DataView).Table.NewRow
                DrInsert.Item("REL_NUM") = DrUpdate("REL_NUM")
                DrInsert.Item("REL_DATE_DEBUT") = DrUpdate("REL_DATE_DEBUT")
                DrInsert.Item("REL_SOLDE_DEBUT") = DrUpdate("REL_SOLDE_DEBUT")
                DrInsert.Item("REL_DATE_FIN") = DrUpdate("REL_DATE_FIN")
                DrInsert.Item("REL_SOLDE_FIN") = DrUpdate("REL_SOLDE_FIN")
                DrInsert.Item("MONNAIE") = DrUpdate("REL_DEVISE")
                ' Only the first row's currency is kept; the currencies of later rows are not
                ' compared with it.
                If strDevise = "" Then strDevise = CStr(DrInsert.Item("MONNAIE"))
                DrInsert.Item("NB_ECRITURES") = DrUpdate("NB_ECRITURES")
                TryCast(gcFrame2ReleveExtraits.DataSource, DataView).Table.Rows.Add(DrInsert)
                If CInt(DrInsert("REL_NUM")) = gintIdElementSelectionne Then
                    lIndex = TryCast(gcFrame2ReleveExtraits.DataSource, DataView).Table.Rows.IndexOf(DrInsert)
                    iTrouve = True
                End If
            Next
            TryCast(gcFrame2ReleveExtraits.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If
        ' The currency is put in brackets, so EUR gives the caption "Ancien solde (EUR)". With no
        ' rows, the caption ends with a bare trailing space.
        If strDevise <> "" Then strDevise = "(" & strDevise & ")"
        gvFrame2ReleveExtraits.Columns("REL_SOLDE_DEBUT").Caption = TurboDLL.General.Traduire("Ancien solde") & " " & strDevise
        gvFrame2ReleveExtraits.Columns("REL_SOLDE_FIN").Caption = TurboDLL.General.Traduire("Nouveau solde") & " " & strDevise

        If TryCast(gcFrame2ReleveExtraits.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2ReleveExtraits, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2ReleveExtraits, "Aucun élément sélectionné.", True)
            ' A selection of -1 focuses the first visible row; a remembered REL_NUM that is found
            ' is focused through its data-source index.
            If gintIdElementSelectionne = -1 Then
                DataGridSelectionnerPremiereLigneVisible(gvFrame2ReleveExtraits)
            ElseIf iTrouve Then
                gvFrame2ReleveExtraits.FocusedRowHandle = gvFrame2ReleveExtraits.GetRowHandle(lIndex)
                gvFrame2ReleveExtraits.SelectRow(gvFrame2ReleveExtraits.GetRowHandle(lIndex))
            End If
            gintIdElementSelectionne = CInt(gvFrame2ReleveExtraits.GetFocusedRowCellValue("REL_NUM"))
            ' The status count is taken from the source DataTableGrid and not from the grid's own
            ' table.
            If Not DataTableGrid Is Nothing AndAlso DataTableGrid.Rows.Count > 0 Then
                strTexteStatusBar = DataTableGrid.Rows.Count & " " & TurboDLL.General.Traduire("relevé(s) sélectionné(s).")
            Else
                strTexteStatusBar = TurboDLL.General.Traduire("Aucun relevé sélectionné.")
            End If
            StatusBarChangerTexte(strTexteStatusBar, Brushes.Black, Nothing, False, False)
            'Placer le focus sur la première ligne de le grid afin d'activer la detail frame 
            DetailMAJDetail()
        End If

    End Sub

End Module
