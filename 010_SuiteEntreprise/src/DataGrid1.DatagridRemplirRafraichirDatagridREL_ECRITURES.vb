' Fills the bank-statement entries grid from a query result, building one grid row per source row
' and mapping raw columns to display columns. The source rows are walked in order, keeping two
' pieces of running state: the current ECR_NUM_04 run, used to number linked entries, and the last
' plain entry, whose values are copied into the _HIDE columns of the ECR_05 and comment rows that
' follow it. During the walk it counts plain and forecast entries and tracks the operation date
' range. Afterwards it restores the previously focused row by ECR_NUM, writes a summary to the
' status bar, reapplies the search filter when its panel is visible, and refreshes the detail
' pane.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraGrid.Views.Grid
Imports System.Runtime.InteropServices
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports TurboDLL
Imports TurboDLL.AccesModules


Module DataGrid1

    ''' <summary>
    ''' When a query is given, DataTableGrid is replaced by its result from the statement module's
    ''' database. Without a query, DataTableGrid is only emptied, so the loop adds no rows.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridREL_ECRITURES(Optional ByVal strRequeteSQL As String = Nothing)
        Dim blnExiste As Boolean = False
        Dim drDonneesGrille As DataRow
        Dim dtListeValeur As New DataTable
        Dim dvListeValeur As New DataView
        Dim objMemoEdit As MemoEdit
        Dim DateMin As Date
        Dim DateMax As Date
        Dim lngIndexLigneSelectionnee As Integer
        Dim LiaisonEcr As Integer = 0
        Dim drEcritureLiaison As DataRow
        Dim NumId As Integer = 0
        Dim NbEcrAff As Integer = 0
        Dim NbEcrPrev As Integer = 0
        Dim tabLibelleEcriture As Object()
        Dim strRequete As String
        Dim strLibelleDeLpiaisonEcritures As String = ""
        Dim ListeDeRowPourGererLeLibelle As List(Of DataRow)
        Dim drLibelle As DataRow

        ' Only two slots of the search element array are read: index 2 fills the currency columns
        ' and index 17 fills DOS_CODE on every row.
        tabLibelleEcriture = RechercheRecupererElementRecherche()
        ghshTableColor = New Hashtable
        If strRequeteSQL <> Nothing Then
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ListeModule.ModuleReleve.BDD())
        Else
            ' Clearing between BeginLoadData and EndLoadData empties the shared table in one
            ' batch.
            DataTableGrid.BeginLoadData()
            DataTableGrid.Clear()
            DataTableGrid.EndLoadData()
        End If

        strRequete = "SELECT Operation.ECR_LIBOPE, Operation.ECR_CODEOPE FROM Operation ORDER BY Operation.ECR_LIBOPE ;"
        dtListeValeur = RecupererDonneesBase(strRequete, BaseDeDonnees.ListeBDD.BPEURO)
        dvListeValeur = New DataView(dtListeValeur)
        ' DataView.Find searches on the Sort key, so sorting by ECR_CODEOPE lets the lookup
        ' further down match an entry's operation code directly.
        dvListeValeur.Sort = "ECR_CODEOPE"

        '// Si aucun résultat alors...
        If DataTableGrid Is Nothing = False Then
            Dim recherche As Integer = 0

            ' Notifications on the grid's table stay suspended, and the shared loading flag stays
            ' True, until EndLoadData after the loop.
            TryCast(gcFrame2ReleveEcritures.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True

            ' The list holds the current plain entry followed by every ECR_05 or comment row
            ' appended after it. drLibelle is that plain entry, or Nothing until the first plain
            ' entry is met.
            ListeDeRowPourGererLeLibelle = New List(Of DataRow)
            drLibelle = Nothing

            '// On parcours toutes les lignes pour les afficher dans la grille...
            For Each drDonneesBase As DataRow In DataTableGrid.Rows
                drDonneesGrille = TryCast(gcFrame2ReleveEcritures.DataSource, DataView).Table.NewRow

                '//on cherche à savoir si c'est la même écriture (pour le regroupement)
                If IsDBNull(drDonneesBase.Item("ECR_NUM_04")) = False Then
                    If LiaisonEcr <> CInt(drDonneesBase.Item("ECR_NUM_04")) Then
                        LiaisonEcr = CInt(drDonneesBase.Item("ECR_NUM_04"))
                        NumId = 0
                    Else
                        NumId = NumId + 1
                    End If
                Else
                    NumId = 0
                End If

                drDonneesGrille.Item("ECR_NUM") = drDonneesBase.Item("ECR_NUM")

                ' A row that is neither ECR_05 nor a comment starts a new group: the list is reset
                ' to that row alone and it becomes drLibelle.
                If TransformeCBool(drDonneesBase("ECR_05")) = False AndAlso TransformeCBool(drDonneesBase("ECR_COMMENTAIRE")) = False Then
                    ListeDeRowPourGererLeLibelle.Clear()
                    ListeDeRowPourGererLeLibelle.Add(drDonneesGrille)
                    drLibelle = drDonneesGrille
                End If

                '//MAJ de la Colonne Image
                If TransformeCBool(drDonneesBase("ECR_05")) = True OrElse TransformeCBool(drDonneesBase("ECR_COMMENTAIRE")) = True Then
                    drDonneesGrille.Item("IMAGE") = -1
                Else
                    If TransformeCBool(drDonneesBase.Item("ECR_PREV")) Then
                        drDonneesGrille.Item("IMAGE") = 2 '// Image 2 => Visualisation Ecriture Prévisionnelle
                    Else
                        drDonneesGrille.Item("IMAGE") = 3 '// Image 3 => Visualisation Ecriture banquaire
                    End If
                End If

                drDonneesGrille.Item("ECR_DATEOPE") = drDonneesBase.Item("ECR_DATEOPE")
                drDonneesGrille.Item("ECR_DATEOPE_HIDE") = drDonneesBase.Item("ECR_DATEOPE")
                ' Each _HIDE column takes the row's own value. ECR_05 rows instead take
                ' drLibelle's value, so they share their parent entry's hidden values.
                If TransformeCBool(drDonneesBase("ECR_05")) = True AndAlso drLibelle Is Nothing = False Then
                    drDonneesGrille.Item("ECR_DATEOPE_HIDE") = drLibelle.Item("ECR_DATEOPE")
                End If

                ' With no complement, or a blank one, LIBREF is the label and reference joined by
                ' " / ", for example "VIR" and "12" give "VIR / 12". Otherwise it is formatted
                ' from the complement and ECR_05_CODE.
                If drDonneesBase.Item("ECR_COMPL") IsNot DBNull.Value Then
                    If DirectCast(drDonneesBase.Item("ECR_COMPL"), String).Trim() = "" Then
                        drDonneesGrille.Item("LIBREF") = TransformeCStr(drDonneesBase.Item("ECR_LIBELLE")) & " / " & TransformeCStr(drDonneesBase.Item("ECR_REF"))
                    Else
                        '// MISE EN FORME SPECIALE A PARTIR DU COMPLEMENTAIRE POUR ECARTER LES DONNEES INUTILES
                        drDonneesGrille.Item("LIBREF") = RelevesMiseEnFormeLibelleComplementaire(drDonneesBase.Item("ECR_COMPL"), drDonneesBase.Item("ECR_05_CODE"))
                    End If
                Else
                    ' DirectCast here requires ECR_LIBELLE to hold a String whenever ECR_COMPL is
                    ' null.
                    drDonneesGrille.Item("LIBREF") = DirectCast(drDonneesBase.Item("ECR_LIBELLE"), String) & " / " & TransformeCStr(drDonneesBase.Item("ECR_REF"))
                End If

                drDonneesGrille.Item("LIBREF_HIDE") = drDonneesGrille.Item("LIBREF")
                If TransformeCBool(drDonneesBase("ECR_05")) = True AndAlso drLibelle Is Nothing = False Then
                    drDonneesGrille.Item("LIBREF_HIDE") = drLibelle.Item("LIBREF")
                End If

                '// On pose le libelle sur toutes les lignes
                If NumId = 0 Then strLibelleDeLpiaisonEcritures = drDonneesGrille("LIBREF")

                drDonneesGrille.Item("ECR_NUMPIECE") = drDonneesBase.Item("ECR_NUMPIECE")
                drDonneesGrille.Item("ECR_NUMPIECE_HIDE") = drDonneesBase.Item("ECR_NUMPIECE")
                If TransformeCBool(drDonneesBase("ECR_05")) = True AndAlso drLibelle Is Nothing = False Then
                    drDonneesGrille.Item("ECR_NUMPIECE_HIDE") = drLibelle.Item("ECR_NUMPIECE")
                End If

                drDonneesGrille.Item("ECR_DATEVAL") = drDonneesBase.Item("ECR_DATEVAL")
                drDonneesGrille.Item("ECR_DATEVAL_HIDE") = drDonneesBase.Item("ECR_DATEVAL")
                If TransformeCBool(drDonneesBase("ECR_05")) = True AndAlso drLibelle Is Nothing = False Then
                    drDonneesGrille.Item("ECR_DATEVAL_HIDE") = drLibelle.Item("ECR_DATEVAL")
                End If

                ' Amounts are split only when a value date exists. A negative amount becomes a
                ' positive debit, so -42.5 gives a debit of 42.5. Zero or a positive amount goes
                ' to credit. The amount column must hold Double values for DirectCast.
                If drDonneesBase.Item("ECR_DATEVAL") IsNot DBNull.Value Then
                    If DirectCast(drDonneesBase("ECR_MONTANT_TRANSMIS"), Double) < 0 Then
                        drDonneesGrille.Item("ECR_MONTANT_DEBIT") = DirectCast(drDonneesBase("ECR_MONTANT_TRANSMIS"), Double) * -1
                    Else
                        drDonneesGrille.Item("ECR_MONTANT_CREDIT") = DirectCast(drDonneesBase("ECR_MONTANT_TRANSMIS"), Double)
                    End If
                End If

                drDonneesGrille.Item("MONNAIE") = tabLibelleEcriture(2)
                drDonneesGrille.Item("MONNAIE_HIDE") = tabLibelleEcriture(2)
                If TransformeCBool(drDonneesBase("ECR_05")) = True AndAlso drLibelle Is Nothing = False Then
                    drDonneesGrille.Item("MONNAIE_HIDE") = drLibelle("MONNAIE_HIDE")
                End If

                ' A null ECR_PREV or ECR_05 is written as 0 into the source row, leaving the grid
                ' column unset. The later reads of these columns on the source row then see 0
                ' instead of DBNull.
                If drDonneesBase.Item("ECR_PREV") Is DBNull.Value Then
                    drDonneesBase.Item("ECR_PREV") = 0
                Else
                    drDonneesGrille.Item("ECR_PREV") = drDonneesBase.Item("ECR_PREV")
                End If

                If drDonneesBase.Item("ECR_05") Is DBNull.Value Then
                    drDonneesBase.Item("ECR_05") = 0
                Else
                    drDonneesGrille.Item("ECR_05") = drDonneesBase.Item("ECR_05")
                End If

                drDonneesGrille.Item("ECR_COMPL") = drDonneesBase.Item("ECR_COMPL")

                drDonneesGrille.Item("ECR_COMPL_HIDE") = drDonneesBase.Item("ECR_COMPL")

                ' For ECR_05 or comment rows, this row's complement is appended to every row
                ' already in the group. This row then takes the parent's accumulated text and
                ' joins the group. For example, parent "A" and sub-row "B" both end with "A B"; a
                ' following sub-row "C" leaves all three with "A B C". The Count check skips rows
                ' that come before any plain entry.
                If TransformeCBool(drDonneesBase("ECR_05")) = True OrElse TransformeCBool(drDonneesBase("ECR_COMMENTAIRE")) = True Then
                    If ListeDeRowPourGererLeLibelle.Count > 0 Then

                        For Each drRowModifLib As DataRow In ListeDeRowPourGererLeLibelle
                            drRowModifLib.Item("ECR_COMPL_HIDE") = Trim(TransformeCStr(drRowModifLib.Item("ECR_COMPL_HIDE")) & " " & TransformeCStr(drDonneesGrille("ECR_COMPL_HIDE")))
                        Next
                        drDonneesGrille.Item("ECR_COMPL_HIDE") = Trim(CStr(drLibelle("ECR_COMPL_HIDE")))
                        ListeDeRowPourGererLeLibelle.Add(drDonneesGrille)
                    End If
                End If

                drDonneesGrille.Item("DOS_CODE") = tabLibelleEcriture(17)

                drDonneesGrille.Item("ECR_LIBELLE") = drDonneesBase.Item("ECR_LIBELLE")
                drDonneesGrille.Item("ECR_LIBELLE_HIDE") = drDonneesBase.Item("ECR_LIBELLE")
                If TransformeCBool(drDonneesBase("ECR_05")) = True AndAlso drLibelle Is Nothing = False Then
                    drDonneesGrille.Item("ECR_LIBELLE_HIDE") = drLibelle.Item("ECR_LIBELLE")
                End If

                drDonneesGrille.Item("ECR_REF") = drDonneesBase.Item("ECR_REF")
                drDonneesGrille.Item("ECR_REF_HIDE") = drDonneesBase.Item("ECR_REF")
                If TransformeCBool(drDonneesBase("ECR_05")) = True AndAlso drLibelle Is Nothing = False Then
                    drDonneesGrille.Item("ECR_REF_HIDE") = drLibelle.Item("ECR_REF")
                End If

                drDonneesGrille.Item("ECR_MONTANT_TRANSMIS") = drDonneesBase.Item("ECR_MONTANT_TRANSMIS")

                ' Find returns the index in the sorted view, or -1. When no match is found, both
                ' ECR_CODEOPE columns stay unset; otherwise the visible column shows "code -
                ' label".
                recherche = dvListeValeur.Find(drDonneesBase.Item("ECR_CODEOPE"))
                If recherche <> -1 Then
                    '// Code Operation
                    drDonneesGrille.Item("ECR_CODEOPE") = DirectCast(dvListeValeur(recherche)("ECR_CODEOPE"), String) & " - " & DirectCast(dvListeValeur(recherche)("ECR_LIBOPE"), String)
                    drDonneesGrille.Item("ECR_CODEOPE_HIDE") = DirectCast(dvListeValeur(recherche)("ECR_CODEOPE"), String)

                    If TransformeCBool(drDonneesBase("ECR_05")) = True AndAlso drLibelle Is Nothing = False Then
                        drDonneesGrille.Item("ECR_CODEOPE_HIDE") = drLibelle.Item("ECR_CODEOPE_HIDE")
                    End If
                End If

                If drDonneesBase.Item("ECR_MOTIF_REJET") IsNot DBNull.Value Then
                    drDonneesGrille.Item("ECR_MOTIF_REJET") = drDonneesBase.Item("ECR_MOTIF_REJET")
                End If

                If drDonneesBase.Item("ECR_EXO") IsNot DBNull.Value Then
                    drDonneesGrille.Item("ECR_EXO") = drDonneesBase.Item("ECR_EXO")
                End If

                drDonneesGrille.Item("REL_NUM") = drDonneesBase.Item("REL_NUM")

                drDonneesGrille.Item("ECR_NUM_04") = drDonneesBase.Item("ECR_NUM_04")

                drDonneesGrille.Item("REL_TYPE_RELEVE") = drDonneesBase.Item("REL_TYPE_RELEVE")

                drDonneesGrille.Item("ECR_05_CODE") = drDonneesBase.Item("ECR_05_CODE")

                ' A null comment flag is stored as 0, so later filters compare against a number.
                If IsDBNull(drDonneesBase.Item("ECR_COMMENTAIRE")) = False Then
                    drDonneesGrille.Item("ECR_COMMENTAIRE") = drDonneesBase.Item("ECR_COMMENTAIRE")
                Else
                    drDonneesGrille.Item("ECR_COMMENTAIRE") = 0
                End If

                drDonneesGrille.Item("ID_LIAISON_ECR") = NumId
                drDonneesGrille.Item("LIBELLE_LIAISON_ECR") = strLibelleDeLpiaisonEcritures

                '// Ajout de la ligne
                TryCast(gcFrame2ReleveEcritures.DataSource, DataView).Table.Rows.Add(drDonneesGrille)

                '// Gère la sélection de celui qui a été sélectionné la dernière fois
                If CInt(drDonneesGrille.Item("ECR_NUM")) = gintIdElementSelectionne Then
                    lngIndexLigneSelectionnee = TryCast(gcFrame2ReleveEcritures.DataSource, DataView).Table.Rows.IndexOf(drDonneesGrille)
                    blnExiste = True
                End If

                ' Both dates start at Date's default value, so the first row sets both. After
                ' that, a negative day difference to DateMax marks a later date and a positive
                ' difference to DateMin marks an earlier one.
                If DateMax = Nothing = True And DateMin = Nothing = True Then
                    DateMax = drDonneesBase.Item("ECR_DATEOPE")
                    DateMin = drDonneesBase.Item("ECR_DATEOPE")
                Else
                    If drDonneesBase.Item("ECR_DATEOPE") IsNot DBNull.Value Then
                        If DateDiff(DateInterval.Day, drDonneesBase.Item("ECR_DATEOPE"), DateMax) < 0 Then
                            DateMax = drDonneesBase.Item("ECR_DATEOPE")
                        ElseIf DateDiff(DateInterval.Day, drDonneesBase.Item("ECR_DATEOPE"), DateMin) > 0 Then
                            DateMin = drDonneesBase.Item("ECR_DATEOPE")

                        End If
                    End If
                End If
                ' Forecast entries are counted when ECR_PREV holds -1, the integer form of True.
                If DirectCast(drDonneesBase.Item("ECR_PREV"), Integer) = -1 Then
                    NbEcrPrev = NbEcrPrev + 1
                End If

                ' The displayed-entry count leaves out forecast, ECR_05 and comment rows.
                If TransformeCBool(drDonneesBase.Item("ECR_PREV")) = False AndAlso TransformeCBool(drDonneesBase.Item("ECR_05")) = False AndAlso TransformeCBool(drDonneesBase.Item("ECR_COMMENTAIRE")) = False Then
                    NbEcrAff = NbEcrAff + 1
                End If

            Next

            TryCast(gcFrame2ReleveEcritures.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        ' An empty grid shows the "no element" panel, resets the saved id to -1 and writes a red
        ' status. It then returns before the status summary, filter and detail refresh.
        If gvFrame2ReleveEcritures.RowCount = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2ReleveEcritures, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red)
            Exit Sub
        End If

        DataGridAfficherPanelAucunElements(False, gcFrame2ReleveEcritures, "Aucun élément sélectionné.", True)

        '// On conserve toujours la même ligne sélectionnée...
        If gintIdElementSelectionne = -1 Then
            DataGridSelectionnerPremiereLigneVisible(gvFrame2ReleveEcritures)
        Else
            If blnExiste = True Then
                gvFrame2ReleveEcritures.FocusedRowHandle = gvFrame2ReleveEcritures.GetRowHandle(lngIndexLigneSelectionnee)
                gvFrame2ReleveEcritures.SelectRow(gvFrame2ReleveEcritures.GetRowHandle(lngIndexLigneSelectionnee))
            End If
        End If

        ' The saved id is re-read from the focused row, so the next refresh keeps that row.
        gintIdElementSelectionne = gvFrame2ReleveEcritures.GetFocusedRowCellValue("ECR_NUM")

        Dim strText As String = ""
        ' For example, 12 plain and 3 forecast entries give "12 écriture(s), 3 écriture(s)
        ' prévisionnelle(s) affichée(s) pour la période du" followed by both dates as dd/MM/yyyy.
        ' When both counts are zero, the status text stays empty.
        If NbEcrAff <> 0 AndAlso NbEcrPrev <> 0 Then
            strText = NbEcrAff & " " & Traduire("écriture(s),") & " " & NbEcrPrev & " " & Traduire("écriture(s)") & " " & Traduire("prévisionnelle(s) affichée(s) pour la période du") & " " & Format(DateMin, "dd/MM/yyyy") & " " & Traduire("au") & " " & Format(DateMax, "dd/MM/yyyy")
        ElseIf NbEcrAff <> 0 AndAlso NbEcrPrev = 0 Then
            strText = NbEcrAff & " " & Traduire("écriture(s) affichée(s) pour la période du") & " " & Format(DateMin, "dd/MM/yyyy") & " " & Traduire("au") & " " & Format(DateMax, "dd/MM/yyyy")
        ElseIf NbEcrAff = 0 AndAlso NbEcrPrev > 0 Then
            strText = NbEcrPrev & " " & Traduire("écriture(s) prévisionnelle(s) affichée(s) pour la période du") & " " & Format(DateMin, "dd/MM/yyyy") & " " & Traduire("au") & " " & Format(DateMax, "dd/MM/yyyy")
        End If
        StatusBarChangerTexte(strText, Brushes.Black)

        ' The search filter is reapplied only while the search panel is shown, since the rows were
        ' just rebuilt.
        If gfrmMainForm.PanelRecherche.Visible = True Then UpdateFiltreReleveEcriture(True)

        ' The detail pane is refreshed last, after the focused row and saved id are settled.
        DetailMAJDetail()
    End Sub

End Module
