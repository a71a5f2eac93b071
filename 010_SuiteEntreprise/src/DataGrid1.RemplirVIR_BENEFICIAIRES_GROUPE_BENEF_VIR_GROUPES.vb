Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule

Partial Module DataGrid1

    'intGrilleEnCoursDeChargement : indique si la grille est en cours de chargement . Ceci dans le but de désactiver les traitements supplémentaires sur
    '                               les évènements post changement.
    'blnIdentifiantTrouve : Sert de booléen de contrôle pour remonter l'index du Nom effectuant l'action (efface , debloquer...)
    'DataTableGrid : contient tous les identifiants correspondant à l'action de l'utilisateur


    '*************************************************************************************************************
    'Description:  Charge le contenu de la grille BENEFICIAIRES
    'Parametres:   sRequeteSQL=Requete servant à remplir la grille (souvent un rafraichissement de la grille via un code mis en cache 
    'Modifs: 
    'Date                Time          Ref             Commentaires
    '2008/03/12          Initialisation% Nouveau code    Créé
    '22/02/2010          12:08          nouveau code    ajout images
    '*************************************************************************************************************
    Public Sub DatagridRemplirRafraichirDatagridVIR_BENEFICIAIRES(Optional ByVal strRequeteSQL As String = Nothing)
        Dim blnEnteteTrouve As Boolean = Nothing
        Dim intNombreEnregistrement As Integer = Nothing
        Dim DataRowEntete As DataRow = Nothing
        Dim DataRowLigne As DataRow = Nothing
        Dim blnIdentifiantTrouve As Boolean = False
        Dim intIndiceIdentifiant As Integer = Nothing
        Dim intIndiceIdentifiantTemporaire As Integer = Nothing
        Dim strRequete As String = ""
        Dim strRequeteInternet As String = ""
        Dim tableauBENEF As New DataTable
        Dim numRow As Integer = -1
        Dim nbcomptes As Integer = 1
        Dim tableauBENEFOrdre As DataView

        'Initialisation
        blnEnteteTrouve = False
        intNombreEnregistrement = 0
        intIndiceIdentifiant = 0


        'constitution de la requete
        If strRequeteSQL = Nothing Then
            ' The GROUP BY gives one row per beneficiary, and First() keeps the agency and RIB
            ' of only one of its domiciliations. That is why rows with several accounts get a
            ' placeholder below instead of these values.
            strRequete = "SELECT Beneficiaire.ID_BENEF As ID_BENEF, " & _
                "First(Beneficiaire.ID_BENEF) AS Images, " & _
                "FIRST(Beneficiaire.BENEF_CODE) AS BENEF_CODE, " & _
                "First(Beneficiaire.BENEF_RS) As BENEF_RS, " & _
                "First(DOMICILIATION_Beneficiaire.DOB_AGENCE) As DOB_AGENCE, " & _
                "First((DOMICILIATION_Beneficiaire.DOB_CB+' '+DOMICILIATION_Beneficiaire.DOB_CG+' '+DOMICILIATION_Beneficiaire.DOB_COMPTE+' '+DOMICILIATION_Beneficiaire.DOB_CLERIB)) AS RIB " & _
                "FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, SOCIETE_BENEFICIAIRE " & _
                "WHERE ((DOMICILIATION_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF) AND (SOCIETE_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF) AND (SOCIETE_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne & ")) GROUP BY Beneficiaire.ID_BENEF;"
        End If
        If strRequeteSQL = Nothing Then
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequete, ModuleVirement.BDD)
        Else
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModuleVirement.BDD)
        End If

        'recuperation du ou des compte(s) commun 
        strRequeteInternet = "SELECT Beneficiaire.ID_BENEF As ID_BENEF, Count(DOMICILIATION_Beneficiaire.DOB_CODE) As NBCOMPTES " & _
                              "FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, SOCIETE_Beneficiaire " & _
                              "WHERE DOMICILIATION_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF AND SOCIETE_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF AND SOCIETE_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne & " GROUP BY Beneficiaire.ID_BENEF;"
        ' The account count always runs its own query filtered on gintSocieteSelectionne, even
        ' when the caller passes strRequeteSQL. Rows from a custom query whose IDs are not in
        ' this result fall back to one account.
        tableauBENEF = BaseDeDonnees.RecupererDonneesBase(strRequeteInternet, ModuleVirement.BDD)
        'affectation dans un dataview en trier

        tableauBENEFOrdre = New DataView(tableauBENEF)
        ' DataView.Find needs this sort on ID_BENEF, so the sort must be set before the loop
        ' calls Find.
        tableauBENEFOrdre.Sort = "ID_BENEF"

        If DataTableGrid IsNot Nothing Then
            ' BeginLoadData suspends notifications, index upkeep and constraints during the
            ' bulk add. EndLoadData after the loop applies them once.
            CType(gcFrame2VirBeneficiaires.DataSource, DataView).Table.BeginLoadData()
            ' The flag is set only between BeginLoadData and EndLoadData, so event handlers
            ' can skip their post-change work while rows are being added one by one.
            blnGrilleEnCoursDeChargement = True
            For Each DataRowEntete In DataTableGrid.Rows
                DataRowLigne = CType(gcFrame2VirBeneficiaires.DataSource, DataView).Table.NewRow

                ' Find searches on the Sort key set above and returns -1 when the beneficiary
                ' has no row in the count table. Without a Sort, Find throws instead of
                ' searching.
                numRow = tableauBENEFOrdre.Find(DataRowEntete.Item("ID_BENEF"))
                If numRow <> -1 Then
                    nbcomptes = tableauBENEFOrdre.Item(numRow).Item("NBCOMPTES")
                Else
                    ' The count is reset on every row, so a beneficiary missing from the count
                    ' table is treated as having one account and never inherits the previous
                    ' row's count.
                    nbcomptes = 1
                End If
                'test si une chaine dans une ligne =   Multiple>> si Oui alors mettre -Je ne sais pas-
                If nbcomptes <= 1 Then
                    'si une seule ligne alors ...
                    DataRowLigne.Item("ID_BENEF") = DataRowEntete.Item("ID_BENEF")
                    ' The image column takes 0 for a single account and 1 for several, which
                    ' lets the grid tell the two cases apart.
                    DataRowLigne.Item("IMAGE") = "0"
                    DataRowLigne.Item("BENEF_CODE") = DataRowEntete.Item("BENEF_CODE")
                    DataRowLigne.Item("BENEF_RS") = DataRowEntete.Item("BENEF_RS")
                    DataRowLigne.Item("DOB_AGENCE") = DataRowEntete.Item("DOB_AGENCE")
                    DataRowLigne.Item("RIB") = DataRowEntete.Item("RIB")
                Else
                    DataRowLigne.Item("ID_BENEF") = DataRowEntete.Item("ID_BENEF")
                    DataRowLigne.Item("IMAGE") = 1
                    DataRowLigne.Item("BENEF_CODE") = DataRowEntete.Item("BENEF_CODE")
                    DataRowLigne.Item("BENEF_RS") = DataRowEntete.Item("BENEF_RS")
                    ' With 3 accounts the agency cell reads "-- Multiples (3 comptes) --". The
                    ' single agency and RIB from First() are dropped because they would show
                    ' only one account out of several.
                    DataRowLigne.Item("DOB_AGENCE") = "-- Multiples (" & nbcomptes & " comptes) --"
                    DataRowLigne.Item("RIB") = "-- Multiples --"
                End If
                CType(gcFrame2VirBeneficiaires.DataSource, DataView).Table.Rows.Add(DataRowLigne)
                'verification si c'est la ligne selectionnée
                If CInt(DataRowLigne.Item("ID_BENEF")) = gintIdElementSelectionne Then
                    ' This stores the row's index in the underlying table, not in the grid.
                    ' GetRowHandle later turns it into a row handle, so the right row is
                    ' focused even if the grid view is sorted or filtered.
                    intIndiceIdentifiantTemporaire = CType(gcFrame2VirBeneficiaires.DataSource, DataView).Table.Rows.IndexOf(DataRowLigne)
                    blnIdentifiantTrouve = True
                End If
                'Incrémente le nombre d'enregistrements chargés
                intNombreEnregistrement = intNombreEnregistrement + 1
            Next
            CType(gcFrame2VirBeneficiaires.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        'Gestion du panneau Aucun élément [d'après IdentifiantFixeFamille]
        If CType(gcFrame2VirBeneficiaires.DataSource, DataView).Table.Rows.Count = 0 Then
            ' An empty grid shows the panel and resets the selection to -1. The method then
            ' exits before focusing a row and before DetailMAJDetail, so no detail is
            ' refreshed for an empty list.
            DataGridAfficherPanelAucunElements(True, gcFrame2VirBeneficiaires, , True)
            ' -1 means no selection, so the next load focuses the top row instead of looking
            ' for an ID.
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red)
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2VirBeneficiaires, , True)
        End If

        'Sélectionne la ligne concernée 
        If blnEnteteTrouve = True Then
            'Pas de sélection 
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red)
            ToolbarActiverBouton("PREPARER_REMISE", False)
            Exit Sub
        Else
            If gintIdElementSelectionne = -1 Then
                ' With no earlier selection, the first visible row is focused and selected.
                DataGridSelectionnerPremiereLigneVisible(gvFrame2VirBeneficiaires)
            Else
                If blnIdentifiantTrouve = True Then
                    ' Used only when the earlier ID was found in this load. Otherwise focus
                    ' stays wherever the grid puts it, and the ID read next comes from that
                    ' row.
                    gvFrame2VirBeneficiaires.FocusedRowHandle = gvFrame2VirBeneficiaires.GetRowHandle(intIndiceIdentifiantTemporaire)
                    gvFrame2VirBeneficiaires.SelectRow(gvFrame2VirBeneficiaires.GetRowHandle(intIndiceIdentifiantTemporaire))
                End If
            End If
            'Renseignement de la valeur de l'identifiant sélectionné
            gintIdElementSelectionne = gvFrame2VirBeneficiaires.GetFocusedRowCellValue("ID_BENEF")
            ' The count is the number of rows added in this call. It is the number of
            ' beneficiaries, not the number of accounts.
            StatusBarChangerTexte(CStr(intNombreEnregistrement) & " " & Traduire("bénéficiaire(s)") & " " & Traduire("disponible(s)") & ".", Brushes.Black)
        End If
        'Vérification et exécution de la mise à jour du détail
        DetailMAJDetail()
    End Sub



    '*************************************************************************************************************
    'Description:  Charge le contenu de la grille des VIR_GROUPES_BENEF
    'Parametres:   sRequeteSQL=Requete servant à remplir la grille (souvent un rafraichissement de la grille via un code mis en cache 
    'Modifs: 
    'Date                Time          Ref             Commentaires
    '2008/03/12          Initialisation% Nouveau code    Créé
    '*************************************************************************************************************
    Public Sub DatagridRemplirRafraichirDatagridVIR_GROUPE_BENEF(Optional ByVal strRequeteSQL As String = Nothing)
        Dim blnEnteteTrouve As Boolean = False
        Dim intNombreEnregistrement As Integer = 0
        Dim DataRowEntete As DataRow
        Dim DataRowLigne As DataRow
        Dim dblSommeDesMontants As Double = 0
        Dim intNombreEnregistrementBENEF As Integer = 0
        Dim intNombreEnregistrementVIR As Integer = 0
        Dim intIndiceIdentifiantTemporaire As Integer = 0
        Dim blnIdentifiantTrouve As Boolean = False

        'Chargement ou rechargement de la grille sur demande
        'vérifier si la requete correspond à une autre requete par rapport à celle déjà affichée

        If strRequeteSQL <> Nothing Then
            'chargement d'une nouvelle requete sel 
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModuleVirement.BDD)
        Else
            ' With no query, the table from the previous load is emptied rather than replaced.
            ' DataTableGrid must already have been assigned by an earlier load, or this line
            ' fails on Nothing.
            DataTableGrid.BeginLoadData()
            DataTableGrid.Clear()
            DataTableGrid.EndLoadData()
        End If


        'Chargement des VIR_GROUPES_BENEF

        'Chargement de la grille DataGridListeFrame1
        If Not DataTableGrid Is Nothing Then
            ' An empty result skips the fill and the beneficiary count, and falls through to
            ' the empty-list panel.
            If DataTableGrid.Rows.Count > 0 Then ' correction pour éviter une erreur
                'Remplissage de la grille 
                CType(gcFrame2VirGroupesDeBenef.DataSource, DataView).Table.BeginLoadData()
                blnGrilleEnCoursDeChargement = True
                For Each DataRowEntete In DataTableGrid.Rows
                    'Ajoute une nouvelle ligne à la grille
                    DataRowLigne = CType(gcFrame2VirGroupesDeBenef.DataSource, DataView).Table.NewRow
                    ' ID_LIGNE takes the beneficiary ID, so selection is matched by
                    ' beneficiary. If one beneficiary has several transfers, the loop
                    ' overwrites the index each time and the last matching row is selected.
                    DataRowLigne.Item("ID_LIGNE") = DataRowEntete.Item("ID_BENEF")
                    DataRowLigne.Item("BENEF_CODE") = DataRowEntete.Item("BENEF_CODE")
                    DataRowLigne.Item("VIR_RS") = DataRowEntete.Item("BENEF_RS")
                    ' The cell shows the amount after FormaterMontant to 2 decimals, parsed
                    ' back with CDbl. The total below adds the unformatted amount, so it can
                    ' differ from the sum of the displayed cells.
                    DataRowLigne.Item("VIR_MONTANT") = CDbl(FormaterMontant(DataRowEntete.Item("BENEF_MONTANT"), 2))
                    DataRowLigne.Item("VIR_AGENCE") = DataRowEntete.Item("DOB_AGENCE")
                    DataRowLigne.Item("RIB") = DataRowEntete.Item("RIB")
                    DataRowLigne.Item("VIR_LIBELLE") = DataRowEntete.Item("BENEF_LIBELLE")
                    DataRowLigne.Item("VIR_REF") = DataRowEntete.Item("BENEF_REF")
                    DataRowLigne.Item("ID_BENEF") = DataRowEntete.Item("ID_BENEF")
                    DataRowLigne.Item("DOB_CODE") = DataRowEntete.Item("DOB_CODE")
                    DataRowLigne.Item("VIR_REPERE") = DataRowEntete.Item("BENEF_REPERE")

                    CType(gcFrame2VirGroupesDeBenef.DataSource, DataView).Table.Rows.Add(DataRowLigne)
                    intNombreEnregistrementVIR = intNombreEnregistrementVIR + 1
                    ' CDbl of BENEF_MONTANT fails on a null amount, so every row of the query
                    ' must carry one.
                    dblSommeDesMontants = dblSommeDesMontants + CDbl(DataRowEntete.Item("BENEF_MONTANT"))

                    If CInt(DataRowLigne.Item("ID_LIGNE")) = gintIdElementSelectionne Then
                        intIndiceIdentifiantTemporaire = CType(gcFrame2VirGroupesDeBenef.DataSource, DataView).Table.Rows.IndexOf(DataRowLigne)

                        blnIdentifiantTrouve = True
                    End If
                Next
                CType(gcFrame2VirGroupesDeBenef.DataSource, DataView).Table.EndLoadData()
                blnGrilleEnCoursDeChargement = False

                'obtenir le nb benef
                Dim vue As DataView
                vue = New DataView(DataTableGrid)
                vue.Sort = "ID_BENEF"
                Dim num As Integer
                For Each DataRowLigne In vue.ToTable().Rows
                    If num <> CInt(DataRowLigne.Item("ID_BENEF")) Then
                        intNombreEnregistrementBENEF = intNombreEnregistrementBENEF + 1
                    End If
                    num = CInt(DataRowLigne.Item("ID_BENEF"))
                Next
            End If
        End If

        'Gestion du panneau Aucun élément [d'après IdentifiantFixeFamille]
        If CType(gcFrame2VirGroupesDeBenef.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2VirGroupesDeBenef, , True)
            ' Same reset as in the beneficiary grid: an empty list leaves no selected ID.
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red)
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2VirGroupesDeBenef, , True)
        End If

        'Sélectionne la ligne concernée 
        If blnEnteteTrouve = True Then
            'Pas de sélection 
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red)
            Exit Sub
        Else
            If gintIdElementSelectionne = -1 Then
                DataGridSelectionnerPremiereLigneVisible(gvFrame2VirGroupesDeBenef)
            Else
                If blnIdentifiantTrouve = True Then
                    gvFrame2VirGroupesDeBenef.FocusedRowHandle = gvFrame2VirGroupesDeBenef.GetRowHandle(intIndiceIdentifiantTemporaire)
                    gvFrame2VirGroupesDeBenef.SelectRow(gvFrame2VirGroupesDeBenef.GetRowHandle(intIndiceIdentifiantTemporaire))
                End If
            End If
            'Renseignement de la valeur de l'identifiant sélectionné
            gintIdElementSelectionne = gvFrame2VirGroupesDeBenef.GetFocusedRowCellValue("ID_LIGNE")
            Dim res1 As String
            'récupération du nombre de beneficiaire
            res1 = CStr(intNombreEnregistrementVIR) & " " & Traduire("virement(s) concernant") & " " & intNombreEnregistrementBENEF & " " & Traduire("bénéficiaire(s) pour un montant total de") & _
                " " & FormaterMontant(CStr(dblSommeDesMontants), 2) & " " & Traduire("Euros.")

            'rajout du total equivalent
            If gblnAfficherEquivalent = True Then
                ' The franc figure multiplies the unformatted euro sum by ValeurEuro, so it is
                ' formatted once after conversion, not derived from the displayed euro total.
                res1 = res1 & Traduire("Equivalent à") & " " & FormaterMontant(CStr(dblSommeDesMontants * ValeurEuro), 2) & " FRF."
            End If
            StatusBarChangerTexte(res1, Brushes.Black)


        End If
        'Vérification et exécution de la mise à jour du détail
        DetailMAJDetail()
    End Sub


    '*************************************************************************************************************
    'Description:  Charge le contenu de la grille des VIR_GROUPES (liste des remises coté virement)
    'Parametres:   sRequeteSQL=Requete servant à remplir la grille (souvent un rafraichissement de la grille via un code mis en cache 
    'Modifs: 
    'Date                Time          Ref             Commentaires
    '2008/03/12          Initialisation% Nouveau code    Créé
    '3/9/2015                                          Pb supression virement
    '**************************************************************************************************************
    Public Sub DatagridRemplirRafraichirDatagridVIR_VIREMENTS_GROUPES(Optional ByVal strRequeteSQL As String = Nothing)
        Dim blnEnteteTrouve As Boolean = False
        Dim DataRowEntete As DataRow
        Dim DataRowLigne As DataRow
        Dim strNomSociete As String = "Societe"
        ' Index 0 counts the transfers loaded and index 1 accumulates their euro amounts. Both
        ' start at 0 for each call.
        Dim dblSommeMontantTOTAL(1) As Double : dblSommeMontantTOTAL(0) = 0 : dblSommeMontantTOTAL(1) = 0
        Dim intIndiceIdentifiant As Integer = 0
        ' The table starts empty, so when no query is passed the loop below adds no rows and
        ' the empty-list panel is shown.
        Dim DataTableTransfert As New DataTable
        Dim numFacture As Integer = 0
        Dim strTexte As String
        Dim intIndiceIdentifiantTemporaire As Integer = 0
        Dim blnIdentifiantTrouve As Boolean = False

        'Chargement ou rechargement de la grille sur demande
        'vérifier si la requete correspond à une autre requete par rapport à celle déjà affichée
        If strRequeteSQL <> Nothing Then
            'chargement d'une nouvelle requete sel 
            DataTableTransfert = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModuleVirement.BDD)
        End If


        'Chargement de la grille 
        If Not DataTableTransfert Is Nothing Then
            'Remplissage de la grille 
            CType(gcFrame2VirVirGroupes.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True
            For Each DataRowEntete In DataTableTransfert.Rows
                'Ajoute une nouvelle ligne à la grille
                DataRowLigne = CType(gcFrame2VirVirGroupes.DataSource, DataView).Table.NewRow

                dblSommeMontantTOTAL(0) = dblSommeMontantTOTAL(0) + 1
                ' VIR_NUM is the row's position in this load, counting from 0, not a database
                ' key. The third transfer gets 2. The selection test below therefore reselects
                ' the same position after a reload, not the same transfer.
                DataRowLigne.Item("VIR_NUM") = numFacture
                DataRowLigne.Item("IMAGE") = "0"
                DataRowLigne.Item("SOC_NOM") = strNomSociete
                DataRowLigne.Item("BENEF_CODE") = DataRowEntete.Item("BENEF_CODE")
                DataRowLigne.Item("VIR_RS") = DataRowEntete.Item("BENEF_RS")
                DataRowLigne.Item("VIR_MONTANT") = CDbl(FormaterMontant(DataRowEntete.Item("BENEF_MONTANT"), 2))
                DataRowLigne.Item("VIR_REPERE") = DataRowEntete.Item("BENEF_REPERE")
                DataRowLigne.Item("VIR_AGENCE") = DataRowEntete.Item("DOB_AGENCE")
                DataRowLigne.Item("RIB") = DataRowEntete.Item("RIB")
                DataRowLigne.Item("VIR_LIBELLE") = DataRowEntete.Item("BENEF_LIBELLE")
                DataRowLigne.Item("VIR_CB") = DataRowEntete.Item("DOB_CB")
                DataRowLigne.Item("VIR_CG") = DataRowEntete.Item("DOB_CG")
                DataRowLigne.Item("VIR_COMPTE") = DataRowEntete.Item("DOB_COMPTE")
                DataRowLigne.Item("VIR_CLERIB") = DataRowEntete.Item("DOB_CLERIB")
                DataRowLigne.Item("VIR_TEL") = DataRowEntete.Item("BENEF_TEL")
                DataRowLigne.Item("ID_BENEF") = DataRowEntete.Item("ID_BENEF")
                DataRowLigne.Item("VIR_AD1") = DataRowEntete.Item("BENEF_AD1")
                DataRowLigne.Item("VIR_AD2") = DataRowEntete.Item("BENEF_AD2")
                DataRowLigne.Item("VIR_CP") = DataRowEntete.Item("BENEF_CP")
                DataRowLigne.Item("VIR_VILLE") = DataRowEntete.Item("BENEF_VILLE")
                DataRowLigne.Item("SOC_CODE") = DataRowEntete.Item("SOC_CODE")
                DataRowLigne.Item("DOB_CODE") = DataRowEntete.Item("DOB_CODE")
                DataRowLigne.Item("VIR_MAIL") = "Email dest"
                DataRowLigne.Item("VIR_REF") = DataRowEntete.Item("BENEF_REF")

                ' The euro total adds the unformatted amount, like the other grid. It is
                ' formatted only once, in the status text.
                dblSommeMontantTOTAL(1) = dblSommeMontantTOTAL(1) + CDbl(DataRowEntete.Item("BENEF_MONTANT"))
                ' Incremented after the row takes its number, so numbering starts at 0.
                numFacture = numFacture + 1
                CType(gcFrame2VirVirGroupes.DataSource, DataView).Table.Rows.Add(DataRowLigne)
                If CInt(DataRowLigne.Item("VIR_NUM")) = gintIdElementSelectionne Then
                    intIndiceIdentifiantTemporaire = CType(gcFrame2VirVirGroupes.DataSource, DataView).Table.Rows.IndexOf(DataRowLigne)

                    blnIdentifiantTrouve = True
                End If
            Next
            CType(gcFrame2VirVirGroupes.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        'Gestion du panneau Aucun élément [d'après IdentifiantFixeFamille]
        If CType(gcFrame2VirVirGroupes.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2VirVirGroupes, , True)
            ' Resetting to -1 makes the next load focus the top row.
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red)
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2VirVirGroupes, , True)
        End If

        'Sélectionne la ligne concernée 
        If blnEnteteTrouve = True Then
            'Pas de sélection 
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red)
            Exit Sub
        Else
            If gintIdElementSelectionne = -1 Then
                DataGridSelectionnerPremiereLigneVisible(gvFrame2VirVirGroupes)
            Else
                If blnIdentifiantTrouve = True Then
                    gvFrame2VirVirGroupes.FocusedRowHandle = gvFrame2VirVirGroupes.GetRowHandle(intIndiceIdentifiantTemporaire)
                    gvFrame2VirVirGroupes.SelectRow(gvFrame2VirVirGroupes.GetRowHandle(intIndiceIdentifiantTemporaire))
                End If
            End If
            'Renseignement de la valeur de l'identifiant sélectionné
            gintIdElementSelectionne = gvFrame2VirVirGroupes.GetFocusedRowCellValue("VIR_NUM")
            ' Index 0 is a Double holding a whole count, so it prints as a plain number, for
            ' example "3".
            strTexte = dblSommeMontantTOTAL(0) & " " & Traduire("virement(s) selectionné(s) pour un montant total de") & " " & FormaterMontant(CStr(dblSommeMontantTOTAL(1)), 2) & " EUR. "

            'rajout du total equivalent
            If gblnAfficherEquivalent = True Then
                strTexte = strTexte & Traduire("Equivalent à") & " " & FormaterMontant(CStr(dblSommeMontantTOTAL(1) * ValeurEuro), 2) & " FRF."
            End If
            StatusBarChangerTexte(strTexte, Brushes.Black)


        End If

    End Sub

End Module
