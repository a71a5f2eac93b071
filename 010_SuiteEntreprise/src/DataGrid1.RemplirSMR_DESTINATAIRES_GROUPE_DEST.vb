' Fills two grids from the database: one listing the recipients of the selected company, and one
' listing the payment lines of a recipient group. Each method loads rows through
' BaseDeDonnees.RecupererDonneesBase into the shared DataTableGrid. It then copies and reformats
' each row into a new row of the table behind the grid's DataView, between BeginLoadData and
' EndLoadData while blnGrilleEnCoursDeChargement is raised. Afterwards it shows or hides the "no
' elements" panel and restores the focused row from gintIdElementSelectionne. Finally it writes
' the focused ID back into that global, updates the status bar and calls Details.DetailMAJDetail,
' so the detail view always follows the grid's focus.
Imports TurboDLL
Imports TurboDLL.AccesModules

Partial Module DataGrid1

    '+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+
    '+ Date de création : 15/07/2007
    '+ Date de mise à jour : 16/01/2009
    '+ Procédure : DatagridRemplirRafraichirDatagridSMR_DESTINATAIRES
    '+ Utilisation : Permet de remplir le Datagrid SMR_DESTINATAIRES
    '+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+-+
    Public Sub DatagridRemplirRafraichirDatagridSMR_DESTINATAIRES(Optional ByVal strRequeteSQL As String = Nothing)
        '
        Dim blnBoucleWend1 As Boolean = False
        ' Counts the rows copied into the grid; it is the number shown in the final status text.
        Dim intDernWhile As Integer = 0
        Dim intNumeroLigneDemandee As Integer = 0
        '
        Dim ligneDest As DataRow
        Dim nouvelleLigneDest As DataRow
        '
        Dim strRequete As String = ""
        Dim strRequeteSQLNbCompte As String = ""
        Dim strRequeteSQLNbGroupe As String = ""
        '
        Dim DataTableNbCompte As New DataTable
        Dim DvNbCompte As DataView = Nothing
        '
        Dim DataTableNbGroupe As New DataTable
        Dim DvNbGroupes As DataView = Nothing
        ' Holds the DataView.Find result, where -1 means the recipient has no row in the count
        ' view.
        Dim intValueRecherche As Integer = -1
        ' Recipients missing from the account count are treated as having one account, so they
        ' take the single-account branch.
        Dim intNbComptes As Integer = 1
        Dim intNbGroupes As Integer = 0
        '
        Dim intIndexLigneCurseur As Integer = 0
        ' Becomes True only when the previously selected ID is found among the copied rows.
        Dim blnGrcCalculerLeSelectionnerLaLigne As Boolean = False

        '+ Création de la requête
        If strRequeteSQL = Nothing Then
            ' The LEFT JOINs keep recipients that have no domiciliation, bank or group. GROUP BY
            ' ID_DEST with FIRST collapses the duplicate rows the joins produce for several
            ' accounts or groups, so each bank column holds the value of only one of the matching
            ' rows.
            strRequete = "SELECT " & _
                            "Destinataire.ID_DEST AS ID_DEST, " & _
                            " FIRST(Destinataire.ID_DEST) AS Images, " & _
                            " FIRST(Destinataire.DEST_CODE) AS DEST_CODE, " & _
                            " FIRST(Destinataire.DEST_RS) AS DEST_RS, " & _
                            " FIRST(DOMICILIATION_Destinataire.DOD_AGENCE) AS DOD_AGENCE, " & _
                            " FIRST(DOMICILIATION_Destinataire.DOD_IBAN) AS DOD_IBAN, " & _
                            " FIRST(DOMICILIATION_Destinataire.DOD_QXBAN) AS DOD_QXBAN, " & _
                            " FIRST(Destinataire.DEST_CODEPAYS) AS DEST_CODEPAYS, " & _
                            " FIRST(REPERE_DESTINATAIRE.DEST_REPERE) AS DEST_REPERE, " & _
                            " FIRST(Banque.BQE_NOM) AS BQE_NOM  " & _
                             " FROM (((DESTINATAIRE LEFT JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST) " & _
                             " LEFT JOIN SOCIETE_DESTINATAIRE ON DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST) " & _
                             " LEFT JOIN BANQUE ON DOMICILIATION_DESTINATAIRE.ID_BANQUE = BANQUE.ID_BANQUE) " & _
                             " LEFT JOIN REPERE_DESTINATAIRE ON DESTINATAIRE.ID_DEST = REPERE_DESTINATAIRE.ID_DEST " & _
                             " WHERE  " & _
                             " SOCIETE_Destinataire.SOC_CODE=" & gintSocieteSelectionne & " GROUP BY Destinataire.ID_DEST;"

        End If


        ' Both branches pass the same options; the result replaces the shared DataTableGrid.
        If strRequeteSQL = Nothing Then
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleSEPAmailRUBIS.BDD, True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ListeModule.ModuleSEPAmailRUBIS.BDD, True, Nothing, -1, Nothing, Nothing)
        End If

        'Nb Compte
        strRequeteSQLNbCompte = "SELECT Destinataire.ID_DEST As ID_DEST, Count(DOMICILIATION_Destinataire.DOD_CODE) As NBCOMPTES FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE, SOCIETE_Destinataire, Banque WHERE DOMICILIATION_Destinataire.ID_DEST=Destinataire.ID_DEST AND SOCIETE_Destinataire.ID_DEST=Destinataire.ID_DEST AND Banque.ID_BANQUE=DOMICILIATION_Destinataire.ID_BANQUE AND SOCIETE_Destinataire.SOC_CODE=" & gintSocieteSelectionne & " GROUP BY Destinataire.ID_DEST;"
        'Nb Groupe
        strRequeteSQLNbGroupe = "SELECT Destinataire.ID_DEST As ID_DEST, Count(REPERE_DESTINATAIRE.DEST_REPERE) As NBGROUPES FROM DESTINATAIRE, SOCIETE_Destinataire, REPERE_DESTINATAIRE WHERE SOCIETE_Destinataire.ID_DEST=Destinataire.ID_DEST AND DESTINATAIRE.ID_DEST=REPERE_DESTINATAIRE.ID_DEST AND SOCIETE_Destinataire.SOC_CODE=" & gintSocieteSelectionne & " GROUP BY Destinataire.ID_DEST;"


        ' The account count uses inner joins written as a WHERE clause, so recipients without a
        ' domiciliation or bank get no row and fall back to intNbComptes = 1 below.
        DataTableNbCompte = BaseDeDonnees.RecupererDonneesBase(strRequeteSQLNbCompte, ListeModule.ModuleSEPAmailRUBIS.BDD, True, Nothing, -1, Nothing, Nothing)
        DvNbCompte = New DataView(DataTableNbCompte)
        ' DataView.Find searches the sort key, so this sort on ID_DEST is what makes the lookups
        ' inside the loop work.
        DvNbCompte.Sort = "ID_DEST"


        ' The group count is built the same way; recipients without a repère are absent and fall
        ' back to 0 groups.
        DataTableNbGroupe = BaseDeDonnees.RecupererDonneesBase(strRequeteSQLNbGroupe, ListeModule.ModuleSEPAmailRUBIS.BDD, True, Nothing, -1, Nothing, Nothing)
        DvNbGroupes = New DataView(DataTableNbGroupe)
        DvNbGroupes.Sort = "ID_DEST"

        ' TryCast assumes the grid's DataSource is a DataView. BeginLoadData suspends
        ' notifications and index upkeep while rows are appended, and the flag marks the grid as
        ' loading until EndLoadData.
        If Not DataTableGrid Is Nothing Then


            TryCast(gcFrame2SMRDestinataires.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True


            For Each ligneDest In DataTableGrid.Rows
                '
                '***********************************
                'Copier les infos dans la nouvelle ligne du datagrid
                '***********************************
                nouvelleLigneDest = TryCast(gcFrame2SMRDestinataires.DataSource, DataView).Table.NewRow

                'S'il n'y a qu'un seul compte...
                intValueRecherche = DvNbCompte.Find(ligneDest("ID_DEST"))
                ' For example, a recipient with three domiciliations gives NBCOMPTES = 3, which
                ' sends it to the multiple-account branch with DOD_AGENCE "-- Multiples (3
                ' comptes) --".
                If intValueRecherche <> -1 Then
                    intNbComptes = CType(DvNbCompte.Item(intValueRecherche)("NBCOMPTES"), Integer)
                Else
                    intNbComptes = 1
                End If

                intValueRecherche = DvNbGroupes.Find(ligneDest("ID_DEST"))
                If intValueRecherche <> -1 Then
                    intNbGroupes = CType(DvNbGroupes.Item(intValueRecherche)("NBGROUPES"), Integer)
                Else
                    intNbGroupes = 0
                End If

                ' Single account: IMAGE "0", and the grouped row's bank values are shown directly.
                If intNbComptes <= 1 Then
                    nouvelleLigneDest("ID_DEST") = ligneDest("ID_DEST")
                    nouvelleLigneDest("IMAGE") = "0"

                    nouvelleLigneDest("DEST_CODE") = ligneDest("DEST_CODE")

                    nouvelleLigneDest("DEST_RS") = ligneDest("DEST_RS")
                    nouvelleLigneDest("DEST_CODEPAYS") = ligneDest("DEST_CODEPAYS")
                    nouvelleLigneDest("BQE_NOM") = ligneDest("BQE_NOM")
                    nouvelleLigneDest("DOD_AGENCE") = ligneDest("DOD_AGENCE")
                    ' IBAN and QXBAN are formatted with country "FR"; a DBNull from the LEFT JOIN
                    ' becomes an empty string instead.
                    If ligneDest("DOD_IBAN") IsNot System.DBNull.Value Then
                        nouvelleLigneDest("DOD_IBAN") = GeneralFormaterIbanBban(CStr(ligneDest("DOD_IBAN")), 1, "FR")
                    Else
                        nouvelleLigneDest("DOD_IBAN") = ""
                    End If
                    If ligneDest("DOD_QXBAN") IsNot System.DBNull.Value Then
                        nouvelleLigneDest("DOD_QXBAN") = GeneralFormaterQXBAN(CStr(ligneDest("DOD_QXBAN")), "FR")
                    Else
                        nouvelleLigneDest("DOD_QXBAN") = ""
                    End If

                    ' With more than one repère, the grouped row holds only one of them, so a
                    ' marker is shown; otherwise the single value goes through TransformeCStr.
                    If intNbGroupes > 1 Then
                        nouvelleLigneDest("NOM_GROUPE") = "-- Multiples --"
                    Else
                        nouvelleLigneDest("NOM_GROUPE") = TransformeCStr(ligneDest("DEST_REPERE"), False, True)
                    End If
                Else
                    ' Several accounts: IMAGE "1", and the bank columns are replaced by markers
                    ' because the grouped row carries only one account's data.
                    nouvelleLigneDest("ID_DEST") = ligneDest("ID_DEST")
                    nouvelleLigneDest("IMAGE") = "1"
                    nouvelleLigneDest("DEST_CODE") = ligneDest("DEST_CODE")
                    nouvelleLigneDest("DEST_RS") = ligneDest("DEST_RS")
                    nouvelleLigneDest("DEST_CODEPAYS") = ligneDest("DEST_CODEPAYS")
                    nouvelleLigneDest("BQE_NOM") = "-- Multiples --"
                    nouvelleLigneDest("DOD_AGENCE") = "-- Multiples (" & intNbComptes & " comptes) --"
                    nouvelleLigneDest("DOD_IBAN") = "-- Multiples --"
                    nouvelleLigneDest("DOD_QXBAN") = "-- Multiples --"

                    If intNbGroupes > 1 Then
                        nouvelleLigneDest("NOM_GROUPE") = "-- Multiples --"
                    Else
                        nouvelleLigneDest("NOM_GROUPE") = TransformeCStr(ligneDest("DEST_REPERE"), False, True)
                    End If

                End If

                ' The row joins the table behind the grid's DataView, so the grid displays it.
                TryCast(gcFrame2SMRDestinataires.DataSource, DataView).Table.Rows.Add(nouvelleLigneDest)

                '
                '***********************************
                'Préselection du curseur à la bonne ligne
                '***********************************
                If CType(nouvelleLigneDest("ID_DEST"), Integer) = gintIdElementSelectionne Then
                    ' The position in the table's Rows collection is stored and later turned into
                    ' a grid handle with GetRowHandle.
                    intIndexLigneCurseur = TryCast(gcFrame2SMRDestinataires.DataSource, DataView).Table.Rows.IndexOf(nouvelleLigneDest)
                    blnGrcCalculerLeSelectionnerLaLigne = True
                End If
                ' Counts every copied row, whatever branch it took.
                intDernWhile += 1
            Next ligneDest

            '
            TryCast(gcFrame2SMRDestinataires.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False

        End If

        '+ afficher un message s'il y a aucun element selectionne
        If TryCast(gcFrame2SMRDestinataires.DataSource, DataView).Table.Rows.Count = 0 Then
            ' With no rows, the empty panel is shown, the selection is reset to -1 and a red
            ' status is set. The method returns before DetailMAJDetail runs.
            DataGridAfficherPanelAucunElements(True, gcFrame2SMRDestinataires, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            StatusBar.StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2SMRDestinataires, "Aucun élément sélectionné.", True)
            '
            If blnBoucleWend1 = True Then
                StatusBar.StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
                Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", False)
                Exit Sub
            ElseIf gintIdElementSelectionne = -1 Then
                ' With no prior selection, the first visible row gets the focus, and its ID is
                ' read back below.
                DataGridSelectionnerPremiereLigneVisible(gvFrame2SMRDestinataires)
            ElseIf blnGrcCalculerLeSelectionnerLaLigne = True Then
                'Selectionner le curseur sur la ligne demandée
                gvFrame2SMRDestinataires.FocusedRowHandle = gvFrame2SMRDestinataires.GetRowHandle(intIndexLigneCurseur)
                ' Focusing alone does not select the row, so SelectRow is called on the same
                ' handle.
                gvFrame2SMRDestinataires.SelectRow(gvFrame2SMRDestinataires.GetRowHandle(intIndexLigneCurseur))
            End If
        End If
        '
        '+ Mettre a jour l'ID de l'element actuel - Valeur retournée dans ID_DEST
        gintIdElementSelectionne = gvFrame2SMRDestinataires.GetFocusedRowCellValue("ID_DEST")
        'Afficher le statut
        StatusBar.StatusBarChangerTexte(intDernWhile & " " & Traduire("destinataire(s)") & " " & Traduire("disponible(s)") & ".", Brushes.Black, Nothing, False, False)
        ' The detail view is refreshed last, after gintIdElementSelectionne has been read from the
        ' focused row.
        Details.DetailMAJDetail()

    End Sub

    ''' <summary>
    ''' Without a query, the shared DataTableGrid is emptied, so no rows are copied. With a query,
    ''' each result row is one payment line and is copied into the group grid while amounts are
    ''' totalled and distinct recipients counted for the status text.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSMR_GROUPE_DEST(Optional ByVal strRequeteSQL As String = Nothing)
        Dim blnBoucleWend1 As Boolean = False
        Dim blnGrcCalculerLeSelectionnerLaLigne As Boolean
        '
        Dim intDernWhile As Integer = 0
        '
        Dim intIndexLigneCurseur As Integer
        ' nbDest counts distinct recipients and CptNbDest counts payment lines; one recipient can
        ' have several lines.
        Dim nbDest As Integer
        Dim CptNbDest As Integer

        Dim ligneDest As DataRow
        ' Running total of the raw DEST_MONTANT values, shown in euros in the status text.
        Dim dblTotalDest As Double = 0
        '
        Dim nouvelleLigneDest As DataRow
        Dim strAffichageStatut As String

        nbDest = 0
        CptNbDest = 0
        intIndexLigneCurseur = 0
        blnGrcCalculerLeSelectionnerLaLigne = False

        ' Clearing inside BeginLoadData and EndLoadData empties the table without raising per-row
        ' events; the loop below then has nothing to copy.
        If strRequeteSQL = Nothing Then
            DataTableGrid.BeginLoadData()
            DataTableGrid.Clear()
            DataTableGrid.EndLoadData()
        Else
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ListeModule.ModuleSEPAmailRUBIS.BDD, True, Nothing, -1, Nothing, Nothing)
        End If
        '
        If Not DataTableGrid Is Nothing Then
            ' The copy, total and distinct count are skipped when the query returns no rows.
            If DataTableGrid.Rows.Count > 0 Then

                TryCast(gcFrame2SMRGroupeDeDest.DataSource, DataView).Table.BeginLoadData()
                blnGrilleEnCoursDeChargement = True

                For Each ligneDest In DataTableGrid.Rows
                    nouvelleLigneDest = TryCast(gcFrame2SMRGroupeDeDest.DataSource, DataView).Table.NewRow

                    ' ID_LIGNE receives the recipient ID and is the key compared with
                    ' gintIdElementSelectionne for reselection.
                    nouvelleLigneDest("ID_LIGNE") = ligneDest("ID_DEST")
                    nouvelleLigneDest("DEST_CODE") = ligneDest("DEST_CODE")
                    nouvelleLigneDest("DRE_RS") = ligneDest("DEST_RS")
                    nouvelleLigneDest("DEST_CODEPAYS") = ligneDest("DEST_CODEPAYS")

                    nouvelleLigneDest("BQE_NOM") = ligneDest("BQE_NOM")

                    ' The displayed amount passes through TransformerMontant with 2 decimals
                    ' before CDbl turns it back into a number.
                    nouvelleLigneDest("DRE_MONTANT") = CDbl(TransformerMontant(CStr(ligneDest("DEST_MONTANT")), True, 2))

                    nouvelleLigneDest("DRE_AGENCE") = ligneDest("DOD_AGENCE")
                    ' IBAN and QXBAN are formatted only when IsEmpty reports a value; otherwise
                    ' these columns keep the new row's default.
                    If Not IsEmpty(ligneDest("DOD_IBAN"), True) Then
                        nouvelleLigneDest("DOD_IBAN") = GeneralFormaterIbanBban(CStr(ligneDest("DOD_IBAN")), 1, "FR")
                    End If
                    If Not IsEmpty(ligneDest("DOD_QXBAN"), True) Then
                        nouvelleLigneDest("DOD_QXBAN") = GeneralFormaterQXBAN(CStr(ligneDest("DOD_QXBAN")), "FR")
                    End If
                    nouvelleLigneDest("DEST_REF_ID") = ligneDest("DEST_REF_ID")

                    nouvelleLigneDest("ID_DEST") = ligneDest("ID_DEST")
                    nouvelleLigneDest("DOD_CODE") = ligneDest("DOD_CODE")

                    nouvelleLigneDest("DRE_REPERE") = ligneDest("DEST_REPERE")
                    nouvelleLigneDest("ID_BANQUE") = ligneDest("ID_BANQUE")

                    ' DEST_AUTO defaults to "Non" and becomes "Oui" only when the value's text is
                    ' exactly "True", as a Boolean True prints.
                    nouvelleLigneDest("DEST_AUTO") = "Non"
                    If Not IsEmpty(ligneDest("DEST_AUTO"), True) Then
                        If ligneDest("DEST_AUTO").ToString = "True" Then
                            nouvelleLigneDest("DEST_AUTO") = "Oui"
                        End If
                    End If

                    ' The row joins the table behind the group grid's DataView.
                    TryCast(gcFrame2SMRGroupeDeDest.DataSource, DataView).Table.Rows.Add(nouvelleLigneDest)

                    CptNbDest = CptNbDest + 1
                    ' The total adds the raw column value, not the reformatted one; for example,
                    ' lines of 100.50 and 49.50 give 150.
                    dblTotalDest = dblTotalDest + CDbl(ligneDest("DEST_MONTANT"))

                    'Preselection de la ligne curseur
                    If CType(nouvelleLigneDest("ID_LIGNE"), Integer) = gintIdElementSelectionne Then
                        ' The index in the Rows collection is kept for the handle lookup after
                        ' loading.
                        intIndexLigneCurseur = TryCast(gcFrame2SMRGroupeDeDest.DataSource, DataView).Table.Rows.IndexOf(nouvelleLigneDest)
                        blnGrcCalculerLeSelectionnerLaLigne = True
                    End If
                Next ligneDest
                TryCast(gcFrame2SMRGroupeDeDest.DataSource, DataView).Table.EndLoadData()
                blnGrilleEnCoursDeChargement = False

                'Calcul du nombre de destinataires
                Dim dvGroupeDest As New DataView(DataTableGrid)
                dvGroupeDest.Sort = "ID_DEST"
                Dim idDest As Integer
                For Each dr As DataRowView In dvGroupeDest
                    If idDest <> CType(dr("ID_DEST"), Integer) Then
                        nbDest += 1
                    End If
                    idDest = CType(dr("ID_DEST"), Integer)
                Next
            End If

        End If
        '+ afficher un message s'il y a aucun element selectionne
        If TryCast(gcFrame2SMRGroupeDeDest.DataSource, DataView).Table.Rows.Count = 0 Then
            ' Same empty-grid handling as the recipient grid, leaving before the status total and
            ' the detail refresh.
            DataGridAfficherPanelAucunElements(True, gcFrame2SMRGroupeDeDest, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            StatusBar.StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)

            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2SMRGroupeDeDest, "Aucun élément sélectionné.", True)
            '
            If blnBoucleWend1 = True Then
                StatusBar.StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
                Exit Sub
            ElseIf gintIdElementSelectionne = -1 Then
                ' With no prior selection, the first visible row gets the focus.
                DataGridSelectionnerPremiereLigneVisible(gvFrame2SMRGroupeDeDest)
            ElseIf blnGrcCalculerLeSelectionnerLaLigne = True Then
                'Selectionner le curseur sur la ligne demandée
                gvFrame2SMRGroupeDeDest.FocusedRowHandle = gvFrame2SMRGroupeDeDest.GetRowHandle(intIndexLigneCurseur)
                ' Focus and selection are both set on the handle of the previously selected line.
                gvFrame2SMRGroupeDeDest.SelectRow(gvFrame2SMRGroupeDeDest.GetRowHandle(intIndexLigneCurseur))
            End If
        End If
        '
        '+ Mettre a jour l'ID de l'element actuel - Valeur retournée dans ID_DEST
        gintIdElementSelectionne = gvFrame2SMRGroupeDeDest.GetFocusedRowCellValue("ID_DEST")
        'Afficher le statut
        strAffichageStatut = CptNbDest & " " & Traduire("demande(s) de règlement concernant") & " " & nbDest & " " & Traduire("destinataire(s) pour un montant total de") & " " & FormaterMontant(CStr(dblTotalDest), 2) & " " & Traduire("Euros.")
        ' When gblnAfficherEquivalent is set, the status also shows the total multiplied by
        ' ValeurEuro, labelled FRF.
        If gblnAfficherEquivalent Then
            strAffichageStatut = strAffichageStatut & Traduire("Equivalent à") & " " & FormaterMontant(CStr(dblTotalDest * ValeurEuro), 2) & " FRF."
        End If
        ' The status shows line count, distinct recipient count and formatted total in black.
        StatusBar.StatusBarChangerTexte(strAffichageStatut, Brushes.Black, Nothing, False, False)

        '
        Details.DetailMAJDetail()
    End Sub

End Module
