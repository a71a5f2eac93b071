' Fills the filter drop-downs of several search panels: the action journal, the teletransmission
' journal, the parapheur history and the parapheur files waiting to be processed. Lookup edits get
' a DataTable built on each call, made of profile names or action labels with a "TOUS"/"TOUTES"
' row first. Combo box edits get fixed labels, company names, or earlier typed texts read from
' SAISIE_SEMI_AUTO. Each lookup builder compares its new table with the lookup's current data
' source and rebinds only when forced or when the content differs, then chooses the row to select.
' The panel-level methods pass their force flag to these builders, and the waiting-files method
' ends by running its search.
Imports TurboDLL.TSS
Imports TurboDLL.ChrystalReportManager
Imports TurboDLL.General
Imports TurboDLL.TripleDesClass
Imports TurboDLL.GrillesDynamique
Imports Microsoft.Win32
Imports TurboDLL
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.GestionFichierXML
Imports TurboDLL.GestionLogs

Partial Module Recherche
#Region "Déclartion variables"
#End Region

#Region "Constante"
#End Region

#Region "Structures"
#End Region

#Region "Enumération"
#End Region

#Region "Tableau"
#End Region

#Region "Déclaration"
#End Region

#Region "Déclaration dans l'entité des contrôles"

#End Region

#Region "propriétés"
#End Region

#Region "Evènements des controles"
    'événement des contrôles

#End Region

#Region "Méthodes"

#Region "MAJ Combos"

#Region "RechercheMAJPanelRechercheTRANS_JOURNAL"

    ''' <summary>
    ''' Rebuilds the action-journal profile lookup from two sources: profiles declared in
    ''' ConfigXMLSe other than "_DEFAULT_", and the distinct non-null PROFIL values of the Log table
    ''' in the LOG database. The names are merged without duplicates, sorted, and placed after a
    ''' leading "TOUS". A forced call always rebinds and selects row 0. Otherwise the lookup is
    ''' rebound only when its content changed, and blnDropDownCombo decides whether the previous
    ''' selection is restored.
    ''' </summary>
    Private Sub MAJlueselectionTransmissionJournalActionProfilUtilise(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)


        Dim strSQL As String = Nothing

        Dim dtListe As New DataTable
        Dim dtResultat As New DataTable
        Dim Col As DataColumn

        Dim drNewRow As DataRow = Nothing
        Dim drNewRowLibelle As DataRow = Nothing

        Dim boolMAJProcess As Boolean = False
        Dim i As Integer = 0

        ' The result table has a single string column, NOM_PROFIL, which is both value and display
        ' member; later checks read it by index 0.
        Col = New DataColumn()
        Col.DataType = Type.GetType("System.String")
        Col.ColumnName = "NOM_PROFIL"
        dtResultat.Columns.Add(Col)

        'MAJ des profils par rapport aux currents associés
        If Not IsNothing(ConfigXMLSe.PROFILSCollection) Then
            ' A collection that is Nothing or empty skips this loop, and the list then holds only
            ' the profiles found in the log.
            If CType(ConfigXMLSe.PROFILSCollection, ArrayList).Count > 0 Then
                For Each objprofils As PROFILS In CType(ConfigXMLSe.PROFILSCollection, ArrayList)
                    'pas d'affichage du profil par défaut
                    If objprofils.NOM <> "_DEFAULT_" Then
                        drNewRowLibelle = dtResultat.NewRow
                        drNewRowLibelle.Item("NOM_PROFIL") = objprofils.NOM
                        dtResultat.Rows.Add(drNewRowLibelle)
                    End If
                Next
            End If
        End If

        'Récuperer les différents profils
        strSQL = "SELECT DISTINCT PROFIL FROM Log WHERE PROFIL IS NOT NULL"
        ' Profiles present in the log but no longer configured are appended below, so they stay
        ' selectable as filters.
        dtListe = RecupererDonneesBase(strSQL, ListeBDD.LOG, True, Nothing, -1, Nothing, Nothing)

        ' Each log profile is looked up with a Select filter on NOM_PROFIL, its value passed
        ' through TransformeCStr and placed between quotes; zero matches means it is not listed
        ' yet. Example: config gives ADMIN, log gives ADMIN and AUDIT, so only AUDIT is appended.
        For Each drNewRow In dtListe.Rows

            'si le profil récupéré n'existe pas dans la table de retour, on l'ajoute
            If dtResultat.Select("NOM_PROFIL = '" & TransformeCStr(drNewRow.Item("PROFIL"), False, True) & "'").Length = 0 Then
                drNewRowLibelle = dtResultat.NewRow
                drNewRowLibelle.Item("NOM_PROFIL") = drNewRow.Item("PROFIL")
                dtResultat.Rows.Add(drNewRowLibelle)
            End If
        Next drNewRow

        ' Sorting through a DataView and ToTable yields a new table in alphabetical row order;
        ' "TOUS" is inserted afterwards, so it stays at row 0 whatever its alphabetical rank.
        Dim dvResult As New DataView(dtResultat, "", "NOM_PROFIL ASC", DataViewRowState.CurrentRows)
        dtResultat = dvResult.ToTable

        Dim drNewRowTOUS As DataRow
        drNewRowTOUS = dtResultat.NewRow
        drNewRowTOUS.Item(0) = "TOUS"
        dtResultat.Rows.InsertAt(drNewRowTOUS, 0)

        ' This view is sorted only so that Find can search NOM_PROFIL; it does not reorder
        ' dtResultat, which is the table the lookup displays.
        Dim dvLibellesProfils As DataView = New DataView(dtResultat)
        dvLibellesProfils.Sort = "NOM_PROFIL ASC"

        ' When not forced, the lookup is left as is if its current table has rows, has the same
        ' row count as the new one, and every current first-column value is found in the new view.
        ' A null or empty source, a different count, or one missing value sets boolMAJProcess.
        ' Example: current TOUS/ADMIN/COMPTA against new TOUS/ADMIN/AUDIT fails on COMPTA, so the
        ' lookup is rebound.
        If Not blnForcerRafraichissementPanel Then
            'Redimensionnement avec reconstruct nécessaire car modif de la datasource
            If Not IsNothing(lueSelectionTransmissionJournalActionProfilUtilise.Properties.DataSource) AndAlso TryCast(lueSelectionTransmissionJournalActionProfilUtilise.Properties.DataSource, DataTable).Rows.Count > 0 AndAlso TryCast(lueSelectionTransmissionJournalActionProfilUtilise.Properties.DataSource, DataTable).Rows.Count = dvLibellesProfils.Table.Rows.Count Then
                For Each dr As DataRow In TryCast(lueSelectionTransmissionJournalActionProfilUtilise.Properties.DataSource, DataTable).Rows
                    If dvLibellesProfils.Find(dr.Item(0)) = -1 Then
                        boolMAJProcess = True
                        Exit For
                    End If
                Next
            Else
                'le paramètre ayant changé (RECONSTRUCT), on force la maj de la combo
                boolMAJProcess = True
            End If
        Else
            'if ForcerRafraichissementPanel
            'on force la maj de la combo
            boolMAJProcess = True
        End If


        ' When boolMAJProcess stays False, nothing below runs, so the data source, members and
        ' selection are kept unchanged.
        If boolMAJProcess Then
            Dim ItemIndex As Integer
            If blnForcerRafraichissementPanel Then
                ItemIndex = 0
            Else
                ' Find returns a position in the sorted view, and the next line maps it back to
                ' dtResultat through the row itself. Example: table TOUS, ADMIN, COMPTA; view
                ' ADMIN, COMPTA, TOUS; an EditValue of "TOUS" gives 2 in the view and 0 in the
                ' table. A value that is not found stays -1.
                ItemIndex = dvLibellesProfils.Find(lueSelectionTransmissionJournalActionProfilUtilise.EditValue)
                If ItemIndex <> -1 Then ItemIndex = dtResultat.Rows.IndexOf(dvLibellesProfils(ItemIndex).Row)
            End If

            ' Value and display use the same column, so EditValue holds the profile name itself,
            ' which is what Find receives on the next call.
            lueSelectionTransmissionJournalActionProfilUtilise.Properties.ValueMember = "NOM_PROFIL"
            lueSelectionTransmissionJournalActionProfilUtilise.Properties.DisplayMember = "NOM_PROFIL"
            lueSelectionTransmissionJournalActionProfilUtilise.Properties.DataSource = dtResultat

            ' The previous row is restored only when blnDropDownCombo is True and the call is not
            ' forced; an index of -1 or a forced call selects row 0. Without blnDropDownCombo, a
            ' rebind always lands on "TOUS". The row-count test always passes here, because
            ' dtResultat contains at least the "TOUS" row.
            If blnDropDownCombo AndAlso Not IsNothing(lueSelectionTransmissionJournalActionProfilUtilise.Properties.DataSource) AndAlso TryCast(lueSelectionTransmissionJournalActionProfilUtilise.Properties.DataSource, DataTable).Rows().Count > 0 Then
                'sélectionner l'item utilisé précédemment si ce n'est pas un appel forcé
                If ItemIndex <> -1 And Not blnForcerRafraichissementPanel Then
                    lueSelectionTransmissionJournalActionProfilUtilise.ItemIndex = ItemIndex
                Else
                    lueSelectionTransmissionJournalActionProfilUtilise.ItemIndex = 0
                End If

            Else
                'sélectionner le 1er item
                If Not IsNothing(lueSelectionTransmissionJournalActionProfilUtilise.Properties.DataSource) AndAlso TryCast(lueSelectionTransmissionJournalActionProfilUtilise.Properties.DataSource, DataTable).Rows().Count > 0 Then
                    lueSelectionTransmissionJournalActionProfilUtilise.ItemIndex = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the action-journal action lookup with one row per CodeActionLog member: LIBELLE
    ''' comes from GetLibelleAction, CODE is the integer value stored as text. Rows are sorted by
    ''' label, with "TOUTES"/"-1" first. Rebinding and selection follow the profile lookup's rules,
    ''' except that the comparison and the lookup value use CODE.
    ''' </summary>
    Private Sub MAJlueselectionTransmissionJournalActionActionEffectuee(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        Dim dtResultat As New DataTable
        Dim Col As DataColumn
        Dim dvLibelleFichiers As DataView
        Dim drNewRow As DataRow = Nothing

        Dim boolMAJProcess As Boolean = False
        Dim i As Integer = 0


        ' ETAPE 4 - Créer les colonnes
        Col = New DataColumn()
        ' Both columns are strings, so codes such as "-1" or "12" are matched as text, both by
        ' Find and in the lookup's EditValue.
        Col.DataType = Type.GetType("System.String")
        Col.ColumnName = "LIBELLE"
        dtResultat.Columns.Add(Col)
        Col = New DataColumn()
        Col.DataType = Type.GetType("System.String")
        Col.ColumnName = "CODE"
        dtResultat.Columns.Add(Col)


        ' Enum.GetValues returns one entry per enum member, and each entry becomes one row.
        For Each IDF_JOURNAL As CodeActionLog In System.Enum.GetValues(GetType(CodeActionLog))
            drNewRow = dtResultat.NewRow
            drNewRow.Item("LIBELLE") = GetLibelleAction(IDF_JOURNAL, True)
            ' CInt gives the member's numeric value, which the string column stores as text; a
            ' member with value 12 is stored as "12".
            drNewRow.Item("CODE") = CInt(IDF_JOURNAL)
            dtResultat.Rows.Add(drNewRow)
        Next

        'trier le résultat    
        dtResultat.DefaultView.Sort = "LIBELLE ASC"
        ' ToTable copies the rows in the DefaultView sort order, giving a new table ordered by
        ' label that replaces the unsorted one.
        dtResultat = dtResultat.DefaultView.ToTable


        'Insertion de l'item TOUTES
        drNewRow = dtResultat.NewRow
        ' Inserted after sorting, "TOUTES" keeps index 0 whatever its label order.
        drNewRow.Item("LIBELLE") = "TOUTES"
        drNewRow.Item("CODE") = "-1"
        dtResultat.Rows.InsertAt(drNewRow, 0)

        'on charge la table dans la dataview assignée au Lookup
        dvLibelleFichiers = New DataView(dtResultat)
        ' Find on this view matches against CODE, the sort key. DataView.Find throws when no
        ' sort is set.
        dvLibelleFichiers.Sort = "CODE"

        ' Current rows are compared on column 1 (CODE) only, so a change of label alone does not
        ' trigger a rebind when the codes and the row count match.
        If Not blnForcerRafraichissementPanel Then
            'Redimensionnement avec reconstruct nécessaire car modif de la datasource
            If Not IsNothing(lueSelectionTransmissionJournalActionActionEffectuee.Properties.DataSource) AndAlso TryCast(lueSelectionTransmissionJournalActionActionEffectuee.Properties.DataSource, DataTable).Rows.Count > 0 AndAlso TryCast(lueSelectionTransmissionJournalActionActionEffectuee.Properties.DataSource, DataTable).Rows.Count = dvLibelleFichiers.Table.Rows.Count Then
                For Each dr As DataRow In TryCast(lueSelectionTransmissionJournalActionActionEffectuee.Properties.DataSource, DataTable).Rows
                    If dvLibelleFichiers.Find(dr.Item(1)) = -1 Then
                        boolMAJProcess = True
                        Exit For
                    End If
                Next
            Else
                'le paramètre ayant changé (RECONSTRUCT), on force la maj de la combo
                boolMAJProcess = True
            End If
        Else
            'if ForcerRafraichissementPanel
            'on force la maj de la combo
            boolMAJProcess = True
        End If


        If boolMAJProcess Then
            Dim ItemIndex As Integer
            If blnForcerRafraichissementPanel Then
                ItemIndex = 0
            Else
                ' IndexDansTableDeLaVue receives the CODE-sorted view and the current EditValue,
                ' which is a code string. Its result is used as a row index of dtResultat, and -1
                ' falls back to row 0 below.
                ItemIndex = IndexDansTableDeLaVue(dvLibelleFichiers, lueSelectionTransmissionJournalActionActionEffectuee.EditValue)
            End If

            ' With CODE as value member, EditValue carries the code text that the next call passes
            ' to IndexDansTableDeLaVue.
            lueSelectionTransmissionJournalActionActionEffectuee.Properties.ValueMember = "CODE"
            lueSelectionTransmissionJournalActionActionEffectuee.Properties.DisplayMember = "LIBELLE"
            lueSelectionTransmissionJournalActionActionEffectuee.Properties.DataSource = dtResultat

            ' The previous row is restored only with blnDropDownCombo on an unforced call; any
            ' other case selects row 0, "TOUTES".
            If blnDropDownCombo AndAlso Not IsNothing(lueSelectionTransmissionJournalActionActionEffectuee.Properties.DataSource) AndAlso TryCast(lueSelectionTransmissionJournalActionActionEffectuee.Properties.DataSource, DataTable).Rows().Count > 0 Then
                'sélectionner l'item utilisé précédemment si ce n'est pas un appel forcé
                If ItemIndex <> -1 AndAlso Not blnForcerRafraichissementPanel Then
                    lueSelectionTransmissionJournalActionActionEffectuee.ItemIndex = ItemIndex
                Else
                    lueSelectionTransmissionJournalActionActionEffectuee.ItemIndex = 0
                End If

            Else
                'sélectionner le 1er item
                If Not IsNothing(lueSelectionTransmissionJournalActionActionEffectuee.Properties.DataSource) AndAlso TryCast(lueSelectionTransmissionJournalActionActionEffectuee.Properties.DataSource, DataTable).Rows().Count > 0 Then
                    lueSelectionTransmissionJournalActionActionEffectuee.ItemIndex = 0
                End If
            End If
        End If

    End Sub


#End Region

#Region "RechercheMAJPanelRechercheTRANS_JOURNAL_TELETRANSMISSION"

    ''' <summary>
    ''' Refreshes the teletransmission journal panel. It rebuilds the profile and action lookups
    ''' with the force flag but leaves their blnDropDownCombo at False, so any rebind there selects
    ''' row 0. It then reloads the free-text action combo from SAISIE_SEMI_AUTO.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheTRANS_JOURNAL_TELETRANSMISSION(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        'maj des combos de recherche
        MAJlueselectionTransmissionJournalTeletransmissionProfilUtilise(, blnForcerRafraichissementPanel)
        MAJlueselectionTransmissionJournalTeletransmissionActionEffectuee(, blnForcerRafraichissementPanel)

        ' --- Combo action effectuée

        Dim dtListe As DataTable = RecupererDonneesBase("SELECT TEXTE_SAISI FROM SAISIE_SEMI_AUTO WHERE NOM_COMPOSANT = '" & Replace(cbeSelectionTransmissionJournalTeletransmissionActionEffectuee.Name, "'", "''") & "' ORDER BY DATE_DERNIERE_SAISIE ASC, TEXTE_SAISI ASC", ListeBDD.CUSTOM, True, Nothing, -1, Nothing, Nothing)
        ' The query selects rows by the control's Name, with single quotes doubled for the SQL
        ' literal, oldest entry first and then alphabetically. A Nothing result leaves the old
        ' items in place; otherwise the list is cleared first, so repeated refreshes do not pile
        ' up items.
        If dtListe IsNot Nothing Then
            Dim drNewRow As DataRow
            cbeSelectionTransmissionJournalTeletransmissionActionEffectuee.Properties.Items.Clear()
            For Each drNewRow In dtListe.Rows
                ' A null TEXTE_SAISI becomes an empty item, because DBNull.ToString returns an
                ' empty string.
                cbeSelectionTransmissionJournalTeletransmissionActionEffectuee.Properties.Items.Add(drNewRow.Item("TEXTE_SAISI").ToString)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Builds the teletransmission profile lookup from configured profiles only, without
    ''' "_DEFAULT_" and without reading the Log table. The table is not sorted, so display order is
    ''' "TOUS" followed by configuration order. The rebind test is the same as for the
    ''' action-journal profile lookup.
    ''' </summary>
    Private Sub MAJlueselectionTransmissionJournalTeletransmissionProfilUtilise(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)


        Dim strSQL As String = Nothing

        Dim dtListe As New DataTable
        Dim dtResultat As New DataTable
        Dim Col As DataColumn

        Dim drNewRow As DataRow = Nothing
        Dim drNewRowLibelle As DataRow = Nothing

        Dim boolMAJProcess As Boolean = False
        Dim i As Integer = 0

        Col = New DataColumn()
        Col.DataType = Type.GetType("System.String")
        Col.ColumnName = "NOM_PROFIL"
        dtResultat.Columns.Add(Col)

        'MAJ des profils par rapport aux currents associés
        If Not IsNothing(ConfigXMLSe.PROFILSCollection) Then
            ' A collection that is Nothing or empty leaves the lookup with only "TOUS".
            If CType(ConfigXMLSe.PROFILSCollection, ArrayList).Count > 0 Then
                For Each objprofils As PROFILS In CType(ConfigXMLSe.PROFILSCollection, ArrayList)
                    'pas d'affichage du profil par défaut
                    If objprofils.NOM <> "_DEFAULT_" Then
                        drNewRowLibelle = dtResultat.NewRow
                        drNewRowLibelle.Item("NOM_PROFIL") = objprofils.NOM
                        dtResultat.Rows.Add(drNewRowLibelle)
                    End If
                Next
            End If
        End If


        ' "TOUS" goes ahead of the profiles, which keep their configuration order.
        Dim drNewRowTOUS As DataRow
        drNewRowTOUS = dtResultat.NewRow
        drNewRowTOUS.Item(0) = "TOUS"
        dtResultat.Rows.InsertAt(drNewRowTOUS, 0)

        Dim dvLibellesProfils As DataView = New DataView(dtResultat)
        ' Sorting applies only to this view, so that Find works; the bound table keeps "TOUS"
        ' first.
        dvLibellesProfils.Sort = "NOM_PROFIL ASC"

        ' Same test as the action-journal profile lookup: column 0 of every current row must be
        ' found, and the row counts must match.
        If Not blnForcerRafraichissementPanel Then
            'Redimensionnement avec reconstruct nécessaire car modif de la datasource
            If Not IsNothing(lueSelectionTransmissionJournalTeletransmissionProfilUtilise.Properties.DataSource) AndAlso TryCast(lueSelectionTransmissionJournalTeletransmissionProfilUtilise.Properties.DataSource, DataTable).Rows.Count > 0 AndAlso TryCast(lueSelectionTransmissionJournalTeletransmissionProfilUtilise.Properties.DataSource, DataTable).Rows.Count = dvLibellesProfils.Table.Rows.Count Then
                For Each dr As DataRow In TryCast(lueSelectionTransmissionJournalTeletransmissionProfilUtilise.Properties.DataSource, DataTable).Rows
                    If dvLibellesProfils.Find(dr.Item(0)) = -1 Then
                        boolMAJProcess = True
                        Exit For
                    End If
                Next
            Else
                'le paramètre ayant changé (RECONSTRUCT), on force la maj de la combo
                boolMAJProcess = True
            End If
        Else
            'if ForcerRafraichissementPanel
            'on force la maj de la combo
            boolMAJProcess = True
        End If


        If boolMAJProcess Then
            Dim ItemIndex As Integer
            If blnForcerRafraichissementPanel Then
                ItemIndex = 0
            Else
                ItemIndex = dvLibellesProfils.Find(lueSelectionTransmissionJournalTeletransmissionProfilUtilise.EditValue)
            End If

            ' The profile name is both value and display, so EditValue is the name that Find
            ' searches on the next call.
            lueSelectionTransmissionJournalTeletransmissionProfilUtilise.Properties.ValueMember = "NOM_PROFIL"
            lueSelectionTransmissionJournalTeletransmissionProfilUtilise.Properties.DisplayMember = "NOM_PROFIL"
            lueSelectionTransmissionJournalTeletransmissionProfilUtilise.Properties.DataSource = dtResultat

            If blnDropDownCombo AndAlso Not IsNothing(lueSelectionTransmissionJournalTeletransmissionProfilUtilise.Properties.DataSource) AndAlso TryCast(lueSelectionTransmissionJournalTeletransmissionProfilUtilise.Properties.DataSource, DataTable).Rows().Count > 0 Then
                'sélectionner l'item utilisé précédemment si ce n'est pas un appel forcé
                If ItemIndex <> -1 And Not blnForcerRafraichissementPanel Then
                    lueSelectionTransmissionJournalTeletransmissionProfilUtilise.ItemIndex = ItemIndex
                Else
                    lueSelectionTransmissionJournalTeletransmissionProfilUtilise.ItemIndex = 0
                End If

            Else
                'sélectionner le 1er item
                If Not IsNothing(lueSelectionTransmissionJournalTeletransmissionProfilUtilise.Properties.DataSource) AndAlso TryCast(lueSelectionTransmissionJournalTeletransmissionProfilUtilise.Properties.DataSource, DataTable).Rows().Count > 0 Then
                    lueSelectionTransmissionJournalTeletransmissionProfilUtilise.ItemIndex = 0
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' Builds the teletransmission action lookup: one row per CodeActionLog member with its label
    ''' and code, "TOUTES"/"-1" first, then enum order, with no sort. The comparison view is sorted
    ''' by LIBELLE and current rows are checked on column 0, so a rebind follows a changed label or
    ''' a changed row count.
    ''' </summary>
    Private Sub MAJlueselectionTransmissionJournalTeletransmissionActionEffectuee(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        Dim dtResultat As New DataTable
        Dim Col As DataColumn
        Dim dvLibelleFichiers As DataView
        Dim drNewRow As DataRow = Nothing

        Dim boolMAJProcess As Boolean = False
        Dim i As Integer = 0


        ' ETAPE 4 - Créer les colonnes
        Col = New DataColumn()
        Col.DataType = Type.GetType("System.String")
        Col.ColumnName = "LIBELLE"
        dtResultat.Columns.Add(Col)
        Col = New DataColumn()
        Col.DataType = Type.GetType("System.String")
        Col.ColumnName = "CODE"
        dtResultat.Columns.Add(Col)


        For Each IDF_JOURNAL As CodeActionLog In System.Enum.GetValues(GetType(CodeActionLog))
            drNewRow = dtResultat.NewRow
            drNewRow.Item("LIBELLE") = GetLibelleAction(IDF_JOURNAL, True)
            drNewRow.Item("CODE") = CInt(IDF_JOURNAL)
            dtResultat.Rows.Add(drNewRow)
        Next


        'Insertion de l'item TOUTES
        drNewRow = dtResultat.NewRow
        ' "TOUTES" is inserted at index 0 ahead of the unsorted enum rows.
        drNewRow.Item("LIBELLE") = "TOUTES"
        drNewRow.Item("CODE") = "-1"
        dtResultat.Rows.InsertAt(drNewRow, 0)

        'on charge la table dans la dataview assignée au Lookup
        dvLibelleFichiers = New DataView(dtResultat)
        ' Sorting on LIBELLE makes Find match labels rather than codes.
        dvLibelleFichiers.Sort = "LIBELLE"

        If Not blnForcerRafraichissementPanel Then
            'Redimensionnement avec reconstruct nécessaire car modif de la datasource
            If Not IsNothing(lueSelectionTransmissionJournalTeletransmissionActionEffectuee.Properties.DataSource) AndAlso TryCast(lueSelectionTransmissionJournalTeletransmissionActionEffectuee.Properties.DataSource, DataTable).Rows.Count > 0 AndAlso TryCast(lueSelectionTransmissionJournalTeletransmissionActionEffectuee.Properties.DataSource, DataTable).Rows.Count = dvLibelleFichiers.Table.Rows.Count Then
                For Each dr As DataRow In TryCast(lueSelectionTransmissionJournalTeletransmissionActionEffectuee.Properties.DataSource, DataTable).Rows
                    If dvLibelleFichiers.Find(dr.Item(0)) = -1 Then
                        boolMAJProcess = True
                        Exit For
                    End If
                Next
            Else
                'le paramètre ayant changé (RECONSTRUCT), on force la maj de la combo
                boolMAJProcess = True
            End If
        Else
            'if ForcerRafraichissementPanel
            'on force la maj de la combo
            boolMAJProcess = True
        End If


        If boolMAJProcess Then
            Dim ItemIndex As Integer
            If blnForcerRafraichissementPanel Then
                ItemIndex = 0
            Else
                ItemIndex = dvLibelleFichiers.Find(lueSelectionTransmissionJournalTeletransmissionActionEffectuee.EditValue)
            End If

            ' The value is the code and the display is the label, as in the action-journal action
            ' lookup.
            lueSelectionTransmissionJournalTeletransmissionActionEffectuee.Properties.ValueMember = "CODE"
            lueSelectionTransmissionJournalTeletransmissionActionEffectuee.Properties.DisplayMember = "LIBELLE"
            lueSelectionTransmissionJournalTeletransmissionActionEffectuee.Properties.DataSource = dtResultat

            If blnDropDownCombo AndAlso Not IsNothing(lueSelectionTransmissionJournalTeletransmissionActionEffectuee.Properties.DataSource) AndAlso TryCast(lueSelectionTransmissionJournalTeletransmissionActionEffectuee.Properties.DataSource, DataTable).Rows().Count > 0 Then
                'sélectionner l'item utilisé précédemment si ce n'est pas un appel forcé
                If ItemIndex <> -1 AndAlso Not blnForcerRafraichissementPanel Then
                    lueSelectionTransmissionJournalTeletransmissionActionEffectuee.ItemIndex = ItemIndex
                Else
                    lueSelectionTransmissionJournalTeletransmissionActionEffectuee.ItemIndex = 0
                End If

            Else
                'sélectionner le 1er item
                If Not IsNothing(lueSelectionTransmissionJournalTeletransmissionActionEffectuee.Properties.DataSource) AndAlso TryCast(lueSelectionTransmissionJournalTeletransmissionActionEffectuee.Properties.DataSource, DataTable).Rows().Count > 0 Then
                    lueSelectionTransmissionJournalTeletransmissionActionEffectuee.ItemIndex = 0
                End If
            End If
        End If

    End Sub


#End Region

#Region "RechercheMAJPanelRecherchePARAPH_HISTORIQUE"
    ''' <summary>
    ''' Refreshes the parapheur history panel. A forced call, coming from a new search, first runs
    ''' RechercheInitRecherche, then rebuilds both lookups with the force flag. Every call, forced
    ''' or not, then runs both builders again unforced, with blnDropDownCombo False.
    ''' </summary>
    Private Sub RechercheMAJPanelRecherchePARAPH_HISTORIQUE(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        'maj des combos de recherche
        'pour chaque contrôle visible de recherche => affecter

        If blnForcerRafraichissementPanel Then
            'on vient du bouton nouvelle recherche
            'on supprime les critères non saisis temporairement
            RechercheInitRecherche()

            'maj des combos de recherche
            MAJlueselectionParapheurHistoriqueProfilUtilise(False, blnForcerRafraichissementPanel)
            MAJlueselectionParapheurHistoriqueActionEffectuee(False, blnForcerRafraichissementPanel)
        End If

        ' Runs on every call, including right after the forced pass above.
        MAJlueselectionParapheurHistoriqueProfilUtilise(False, False)
        MAJlueselectionParapheurHistoriqueActionEffectuee(False, False)

    End Sub
#End Region

#Region "RechercheMAJPanelRecherchePARAPH_FICHIERS_EN_ATTENTE"
    ''' <summary>
    ''' Fills the three combo boxes of the panel for files waiting in the parapheur, shows or hides
    ''' one layout item, then runs the search. Nothing happens while
    ''' DataGrid1.gcFrame2ParapheurFichiersEnAttente is not created.
    ''' </summary>
    Public Sub RechercheMAJPanelRecherchePARAPH_FICHIERS_EN_ATTENTE()
        'maj des combos de recherche
        Dim dtListe As DataTable
        Dim drNewRow As DataRow

        Dim lststrTypesOperation As New List(Of String)

        ' Leaving here touches no control: the combos keep their items and no search runs.
        If DataGrid1.gcFrame2ParapheurFichiersEnAttente Is Nothing Then Exit Sub

        ' The layout item is shown only when NumeroSerie.TSS is True and IsSuiteActive() returns
        ' True; AndAlso skips IsSuiteActive when TSS is False.
        If AccesModules.AccesModule.NumeroSerie.TSS AndAlso IsSuiteActive() Then
            lciSelectionParapheurFichierEnAttente4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            lciSelectionParapheurFichierEnAttente4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If


        'vider les combos pour éviter les doublons
        cbeSelectionparapheurFichierEnAttenteTypeOperation.Properties.Items.Clear()
        cbeSelectionparapheurFichierEnAttenteNomFichier.Properties.Items.Clear()
        cbeSelectionparapheurFichierEnAttentePourLaSociete.Properties.Items.Clear()

        'combo type opération
        lststrTypesOperation.Insert(0, "") 'insertion d'une ligne vide au début

        ' The operation types are a fixed list of labels, shown after the blank item in the order
        ' given.
        lststrTypesOperation.AddRange({"Crédit après échéance", "LCR", "Escompte classique", "Escompte en compte", "Escompte en valeur", "Prélèvement SEPA", "Virement SEPA", "Image Chèques", "MT101 (SWIFT)", "Prélèvement", "Réponse aux LCR", "Téléreglement", "Virement", "Virement commercial", "Virement international", "Virement de Trésorerie", "Virement multi-ordonnateurs (VMO)"})
        cbeSelectionparapheurFichierEnAttenteTypeOperation.Properties.Items.AddRange(lststrTypesOperation.ToArray)

        'combo sociétés
        dtListe = RecupererDonneesBase("SELECT SOC_NOM FROM SOCIETE ORDER BY SOC_NOM ASC", AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        ' Company names come from the SOCIETE table of the database returned by
        ' ModuleSociete.BDD(), ordered by name, and follow a blank item.
        cbeSelectionparapheurFichierEnAttentePourLaSociete.Properties.Items.Add("") 'insertion ligne vide
        For Each drNewRow In dtListe.Rows
            ' The raw SOC_NOM value is added as the item, where the file-name combo below adds
            ' text through ToString.
            cbeSelectionparapheurFichierEnAttentePourLaSociete.Properties.Items.Add(drNewRow.Item("SOC_NOM"))
        Next

        'combo libelle du fichier
        dtListe = BaseDeDonnees.RecupererDonneesBase("SELECT TEXTE_SAISI FROM SAISIE_SEMI_AUTO WHERE NOM_COMPOSANT = '" & Replace(cbeSelectionparapheurFichierEnAttenteNomFichier.Name, "'", "''") & "' ORDER BY DATE_DERNIERE_SAISIE ASC, TEXTE_SAISI ASC", ListeBDD.CUSTOM, True, Nothing, -1, Nothing, Nothing)
        ' The texts previously entered in the file-name combo are found by the control's Name,
        ' with quotes doubled; a Nothing result adds no items.
        If dtListe IsNot Nothing Then
            For Each drNewRow In dtListe.Rows
                cbeSelectionparapheurFichierEnAttenteNomFichier.Properties.Items.Add(drNewRow.Item("TEXTE_SAISI").ToString)
            Next
        End If

        ' The search runs at the end of every call that passed the grid check, after all three
        ' combos have been filled.
        RechercheTraitementRecherchePARAPH_FICHIERS_EN_ATTENTE()
    End Sub
#End Region
    

#End Region

#End Region

End Module
