' Rebuilds the grid of complementary-information statement files. It collapses the statement rows
' returned by Releves into one grid row per file and applies the quick-search filters to the
' grid's DataView. It then restores the previous selection by ID_INFO and refreshes the status
' bar, the toolbar and the detail pane. The search criteria, the selected ID and the conversion
' flags are module-level state shared with the rest of DataGrid1, and the selected ID is written
' back at the end for the next refresh. When SEPA restitution and automatic conversion are
' enabled, the refresh finishes by converting the outbox files.
Imports System
Imports System.IO
Imports ADODB
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraCharts
Imports DevExpress.XtraReports
Imports SuiteEntreprise.DAO
Imports SuiteEntreprise.Formulaire
Imports SuiteEntreprise.Forex
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Collections.Generic

Partial Module DataGrid1


#Region "Frame 2 Contenu des Relevés : Information complémentaires"

    '-----------------------------------------------------------------------------------------------------------------------
    ' Déclaration des GridControls et GridViews utilisés pour la composant
    '-----------------------------------------------------------------------------------------------------------------------

    'variable pour pouvoir contourner le the GridView.SelectionChanged exactement comme les autres

    ' Déclaration des DataView utilisés pour peupler les Datagrids
#End Region

    '-----------------------------------------------------------------------------------------------------------------------
    ' Routine de remplissage et de rafraichissement du gridcontrol   REL_INFORMATIONS_COMPLEMENTAIRES
    '-----------------------------------------------------------------------------------------------------------------------
    Public Sub DatagridRemplirRafraichirDatagridREL_INFORMATIONS_COMPLEMENTAIRES(Optional ByVal strRequeteSQL As String = Nothing)

        '---------------------------------------------------------------------------------------
        ' Déclaration des variables
        '---------------------------------------------------------------------------------------
        Dim blnEtat As Boolean = False
        ' cptReleve is never used. intIdInfo numbers the files added in this pass, starting at 1,
        ' and becomes both ID_INFO and the file count shown in the status bar.
        Dim cptReleve, intIdInfo As Integer
        Dim dtbTableUCPReponse As DataTable
        Dim dtbTabletemp As DataTable
        Dim intindexLigne, intIndex As Integer
        Dim blnElementReperer As Boolean
        Dim strStatusBarTexte As String
        Dim ListParam As Object() = Nothing

        cptReleve = 0
        intIdInfo = 0
        dtbTableUCPReponse = New DataTable
        dtbTabletemp = New DataTable

        intIndex = 0

        blnElementReperer = False
        '---------------------------------------------------------------------------------------
        ' Vidage du dataview si l'on souhaite le recharger
        '---------------------------------------------------------------------------------------
        If Not (DataViewGrid.Table Is Nothing) Then
            DataViewGrid.Table.BeginLoadData()
            DataViewGrid.Table.Clear()
            DataViewGrid.Table.EndLoadData()
        End If
        ' Element 0 holds the operation code filter: "-1" means all and "-2" means the others.
        ' Element 1 is a Boolean telling whether files already integrated are shown.
        ListParam = Recherche.RechercheRecupererElementRecherche()

        '---------------------------------------------------------------------------------------
        ' On recupere la liste des releves deja intégré
        '---------------------------------------------------------------------------------------
        dtbTableUCPReponse = Releves.RelevesVerifierLesFichiersInfoComplementaire()
        ' The rows are worked on through a copy. The later Select and SelectionTable lookups on
        ' the same file name then run against this snapshot.
        dtbTabletemp = dtbTableUCPReponse.Copy

        Dim strChaine As String
        Dim dtbOperation As DataTable
        strChaine = "SELECT * FROM TYPE_INFO_COMPL ORDER BY INFO_LIBELLE_OPERATION;"
        ' The first column of TYPE_INFO_COMPL lists the operation codes that have their own
        ' category. It is only used to build the "-2" (others) filter.
        dtbOperation = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strChaine, _
                        TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)


        If Not dtbTabletemp Is Nothing Then

            Dim row As DataRow
            Dim drwNew As DataRow
            Dim strFichierPasse As String = ""
            Dim listRubrique As List(Of String)

            intindexLigne = 0

            ' Bulk adds run under BeginLoadData. blnGrilleEnCoursDeChargement stays True until the
            ' matching EndLoadData below, so other code can tell the grid is being filled.
            TryCast(gcFrame2ReleveInfoCompl.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True
            listRubrique = New List(Of String)

            '----------------------------------------------------------------------------------------------------------
            ' Remplissage de la grille avec les détails des releves recupéré depuis les différents dossiers
            ' D ou sont stockés les releves
            '----------------------------------------------------------------------------------------------------------
            For Each row In dtbTabletemp.Rows

                ' Only record codes 10, 31, NF, 01 and COURS_DEVISE can open a grid row. Any other
                ' row is skipped here, although it still counts in the per-file TYPE_EXTRAIT scan
                ' below.
                If Not (DirectCast(row("CODE_ENREGISTREMENT"), String) = "10" _
                OrElse DirectCast(row("CODE_ENREGISTREMENT"), String) = "31" _
                OrElse DirectCast(row("CODE_ENREGISTREMENT"), String) = "NF" _
                OrElse DirectCast(row("CODE_ENREGISTREMENT"), String) = "01" _
                OrElse DirectCast(row("CODE_ENREGISTREMENT"), String) = "COURS_DEVISE") Then
                    Continue For
                End If

                ' One grid row is created per file name, at the first qualifying row of that file.
                ' Grouping compares each row only with the previous file, so a file's rows must be
                ' consecutive. If another file's rows fall between them, the same file gets a
                ' second grid row.
                If strFichierPasse <> DirectCast(row("NOM_FICHIER"), String) Then
                    ' The row is created from DataViewGrid.Table but added to the grid's DataView
                    ' table. ADO.NET only accepts a row into the table that created it, so both
                    ' must be the same table.
                    drwNew = DataViewGrid.Table.NewRow()
                    intIdInfo = intIdInfo + 1
                    intindexLigne = 0
                    drwNew("ID_INFO") = intIdInfo
                    drwNew("NOM_FICHIER") = row("NOM_FICHIER")

                    ' The bank folder falls back to the card folder (DOS_CB) when DOS_BANQUE is
                    ' empty.
                    If TurboDLL.General.IsEmpty(row("DOS_BANQUE"), True) Then
                        drwNew("DOS_BANQUE") = row("DOS_CB")
                    Else
                        drwNew("DOS_BANQUE") = row("DOS_BANQUE")
                    End If

                    drwNew("DATE_RECUP") = row("DATE_RECEPTION")
                    drwNew("NB_INFO") = row("NB_EXTRAITS_FICHIER")
                    ' A non-empty conformity report always wins. Otherwise the comment is "Cours
                    ' de devise" for a COURS_DEVISE first row. Failing that, it is the restriction
                    ' text if any row of the same file has RESTRICTION = True. In every other case
                    ' the comment stays empty.
                    If DirectCast(row("RAPPORT_CONFORMITE"), String) = "" Then
                        If DirectCast(row("CODE_ENREGISTREMENT"), String) = "COURS_DEVISE" Then
                            drwNew("COMMENTAIRES") = "Cours de devise"
                        Else
                            ' Single quotes in the file name are doubled so the name stays a valid
                            ' literal inside the filter expression.
                            If SelectionTable(dtbTabletemp, "NOM_FICHIER = '" & TurboDLL.General.TransformeCStr(row("NOM_FICHIER"), False, True).Replace("'", "''") & "' AND RESTRICTION = True", "").Length > 0 Then
                                drwNew("COMMENTAIRES") = Releves.gstrTexteRestrictionAffichage
                            End If
                        End If
                    Else
                        drwNew("COMMENTAIRES") = row("RAPPORT_CONFORMITE")
                    End If
                    ' The file is checked by its full path under the AFB folder. A Nothing result
                    ' means it has not been integrated yet.
                    If TurboDLL.Releve.IsFichierDejaIntegre(Path.Combine(TurboDLL.General.gstrCheminAFB, CStr(row("NOM_FICHIER")))) Is Nothing Then
                        drwNew("DEJA_INTEGRE") = "non"
                    Else
                        drwNew("DEJA_INTEGRE") = "oui"
                    End If
                    '------------------------------------------------------------------------------------------------------------
                    ' Determination de la rubrique TYPE_INFO
                    '------------------------------------------------------------------------------------------------------------
                    Dim intNbRubrique As Integer
                    Dim strListeLibelleExtrait As String
                    Dim ligneEncours As DataRow

                    Dim drTypeExtrait As DataRow()
                    strListeLibelleExtrait = String.Empty
                    ' Every row of the file is scanned here, whatever its record code. Empty types
                    ' and "Extrait Vide" are ignored. The first real type is kept, and a second,
                    ' different one stops the scan with "Multiple". For example, "A", "", "A"
                    ' gives "A", while "A", "Extrait Vide", "B" gives "Multiple".
                    drTypeExtrait = dtbTabletemp.Select("NOM_FICHIER = '" & row("NOM_FICHIER").ToString.Replace("'", "''") & "'")
                    For intNbRubrique = 0 To drTypeExtrait.Length - 1
                        ligneEncours = drTypeExtrait(intNbRubrique)
                        If Not TurboDLL.General.IsEmpty(ligneEncours("TYPE_EXTRAIT"), True) Then
                            If Not ligneEncours("TYPE_EXTRAIT").ToString = "Extrait Vide" Then
                                If strListeLibelleExtrait <> String.Empty AndAlso strListeLibelleExtrait <> ligneEncours("TYPE_EXTRAIT").ToString Then
                                    strListeLibelleExtrait = "Multiple"
                                    Exit For
                                End If
                                strListeLibelleExtrait = ligneEncours("TYPE_EXTRAIT").ToString
                            End If
                        End If
                    Next
                    '-----------------------------------------------------------------------------------------------------------------
                    ' Sauvegarde du type d'extrait sélectionné dans la grille
                    '-----------------------------------------------------------------------------------------------------------------
                    drwNew("TYPE_INFO") = If(strListeLibelleExtrait = String.Empty, "Type inconnu", strListeLibelleExtrait)
                    ' These values come from the file's first qualifying row only. The
                    ' CODE_ENREGISTREMENT column receives that row's TYPE_ID, not its record code.
                    drwNew("CODE_OPERATION") = row("CODE_OPERATION")
                    drwNew("CODE_ENREGISTREMENT") = row("TYPE_ID")
                    drwNew("NB_ECRITURES") = row("NB_ECRITURES_FICHIER")

                    TryCast(gcFrame2ReleveInfoCompl.DataSource, DataView).Table.Rows.Add(drwNew)

                    ' intIndex is the position in the table, not in the filtered view. The
                    ' position in the filtered view is looked up after filtering and turned
                    ' into a view handle with GetRowHandle.
                    If CInt(drwNew("ID_INFO")) = gintIdElementSelectionne Then
                        ' The selection is only remembered if the previously selected ID still
                        ' exists. Because IDs are ordinals of this pass, the match is by position
                        ' in the load order, not by file name.
                        intIndex = TryCast(gcFrame2ReleveInfoCompl.DataSource, DataView).Table.Rows.IndexOf(drwNew)
                        blnElementReperer = True
                    End If

                    strFichierPasse = CStr(row("NOM_FICHIER"))
                End If

            Next

            ' Ends bulk loading and clears the loading flag. Both were set before the loop.
            TryCast(gcFrame2ReleveInfoCompl.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        Try
            '-----------------------------------------------------------------------------------------------------------
            ' Application du filtre, s'il existe, sur le datagrid (recherche rapide)
            '-----------------------------------------------------------------------------------------------------------
            If Not DirectCast(ListParam(1), Boolean) Then
                ' When already-integrated files are hidden, the filter starts with
                ' DEJA_INTEGRE='non'. Otherwise it starts with the always-true "1=1", so the
                ' clauses below can always be appended with " AND ".
                TryCast(gcFrame2ReleveInfoCompl.DataSource, DataView).RowFilter = "DEJA_INTEGRE='non'"
            Else
                TryCast(gcFrame2ReleveInfoCompl.DataSource, DataView).RowFilter = "1=1"
            End If


            Select Case ListParam(0).ToString
                Case "-1"
                    ' tous --> on rafraichit simplement
                    '---------------------------------------------------------------------------------------------------
                Case "-2"
                    ' AUTRES --> tous les types d'opérations qui ne sont pas repertirés dans les catégories existantes
                    '---------------------------------------------------------------------------------------------------
                    Dim strFiltre As String = TryCast(gcFrame2ReleveInfoCompl.DataSource, DataView).RowFilter & " AND CODE_OPERATION NOT IN ( "
                    ' The codes are appended unquoted and comma-separated, then the trailing comma
                    ' is cut off. For example, codes 5 and 12 with integrated files hidden give
                    ' "DEJA_INTEGRE='non' AND CODE_OPERATION NOT IN ( 5,12)".
                    For Each row As DataRow In dtbOperation.Rows
                        strFiltre &= row(0).ToString & ","
                    Next
                    strFiltre = strFiltre.Substring(0, strFiltre.Length - 1)
                    TryCast(gcFrame2ReleveInfoCompl.DataSource, DataView).RowFilter = strFiltre & ")"
                    '---------------------------------------------------------------------------------------------------
                Case Else
                    ' n'importe quel type operation
                    '-----------------------------------------------------------------------------------------------------------
                    TryCast(gcFrame2ReleveInfoCompl.DataSource, DataView).RowFilter &= " AND CODE_OPERATION='" & ListParam(0).ToString & "'"
            End Select

        Catch Exp As Exception
            ' A filter that cannot be applied is reported to the user. The refresh then carries on
            ' with whatever filter the view holds at that point.
            MsgBox(TurboDLL.General.Traduire("Le filtre de recherche n'a pas pu être appliqué.") & " " & Exp.Message, MsgBoxStyle.Exclamation)
        End Try
        '-----------------------------------------------------------------------------------------------------------------
        'Affichage de 'aucun element selectionné'
        '-----------------------------------------------------------------------------------------------------------------
        If TryCast(gcFrame2ReleveInfoCompl.DataSource, DataView).Table.Rows.Count = 0 OrElse gvFrame2ReleveInfoCompl.RowCount = 0 Then
            Call DataGridAfficherPanelAucunElements(True, gcFrame2ReleveInfoCompl, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            Call StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            Call DataGridAfficherPanelAucunElements(False, gcFrame2ReleveInfoCompl, "Aucun élément sélectionné.", True)
        End If
        '----------------------------------------------------------------------------------------------------------
        ' Selection de la ligne sur laquelle on a cliqué
        '----------------------------------------------------------------------------------------------------------

        If gintIdElementSelectionne = -1 Then
            ' With no remembered selection, focus goes to the first visible row.
            DataGridSelectionnerPremiereLigneVisible(gvFrame2ReleveInfoCompl)
        Else
            If blnElementReperer Then
                intIndex = -1
                ' The remembered ID is searched for in the filtered view. A match's view index is
                ' turned into a row handle. If the row is filtered out, intIndex stays -1 and the
                ' focus is left unchanged.
                For intindexLigne = 0 To TryCast(gcFrame2ReleveInfoCompl.DataSource, DataView).Count - 1
                    If CInt(TryCast(gcFrame2ReleveInfoCompl.DataSource, DataView)(intindexLigne)("ID_INFO")) = gintIdElementSelectionne Then
                        intIndex = intindexLigne
                        Exit For
                    End If
                Next
                If intIndex >= 0 Then
                    gvFrame2ReleveInfoCompl.FocusedRowHandle = gvFrame2ReleveInfoCompl.GetRowHandle(intIndex)
                    gvFrame2ReleveInfoCompl.SelectRow(gvFrame2ReleveInfoCompl.GetRowHandle(intIndex))
                End If
            End If
        End If
        ' The focused row's ID is saved so that the next refresh can restore the same position.
        gintIdElementSelectionne = CInt(gvFrame2ReleveInfoCompl.GetFocusedRowCellValue("ID_INFO"))

        '--------------------------------------------------------------------------------------------------------
        ' Mise à jour des Status bar (le nombre de relevés sélectionnés et ajoutés)
        '--------------------------------------------------------------------------------------------------------
        If intIdInfo > 0 Then
            ' intIdInfo counts every file loaded before filtering. For example, 4 files with 3 of
            ' them hidden still reads "4 fichier(s) sélectionné(s)."
            strStatusBarTexte = CStr(intIdInfo) & " " & TurboDLL.General.Traduire("fichier(s) sélectionné(s).")
        Else
            strStatusBarTexte = TurboDLL.General.Traduire("Aucun fichier sélectionné.")
        End If
        Call StatusBarChangerTexte(strStatusBarTexte, Brushes.Black, Nothing, False, False)

        '--------------------------------------------------------------------------------------------------------
        'renitialisation du bouton preparer remise
        '--------------------------------------------------------------------------------------------------------
        Call Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", False)

        '---------------------------------------------------------------------------------------
        ' Lancement de la routine de mise à jour en fonction du bouton sélectionné
        '---------------------------------------------------------------------------------------
        Call Details.DetailMAJDetail()
        'si on a la capacité de restitution SEPA, si l'utilisateur a demander la conversion automatique, si on n'a pas fait une conversion juste au trop
        If TurboDLL.AccesModules.AccesModule.NumeroSerie.Restitution_SEPA AndAlso gblnConversionAutomatiqueCamt54 AndAlso Not gblnConversionEffectuee Then
            ' This runs only when the module licence allows SEPA restitution, automatic conversion
            ' is enabled, and no conversion has just taken place.
            Convertisseur.ConvertirToutFichierBoiteEnvoi()
        End If
        ' The flag is cleared after every full refresh, so it suppresses the conversion for one
        ' refresh only.
        gblnConversionEffectuee = False

    End Sub


End Module
