' Refills the pending portfolio grid from a query result, then updates the empty panel, column
' visibility, focused row, status bar and detail view to match. Rows come from a default query or
' from the caller's SQL. They are copied field by field into the table behind the grid's DataView
' while a row count and an amount total build up. When the rating flag is 1, two lookup tables are
' read once and searched per row through sorted views to fill rating and forcing columns. The
' selected effet id lives in a shared variable and is used to refocus the same row after loading.
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees


Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraExport
Imports DevExpress.XtraGrid.Columns
Imports Microsoft.Win32
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils.Menu







Partial Module DataGrid1

#Region "Déclaration des variables"

    ''=====================================================================================
    ''-- Les contrôles de présentation des données.
    ''=====================================================================================
#End Region

#Region "Grille des éléments en attente"

    ''-- Faux, alors on n'affiche pas le panel d'erreur.

    ''-- Rafraiachir le datagrid.
    Public Sub DatagridRemplirRafraichirDatagridPORT_PORTEFEUILLE(Optional ByVal strRequeteSQL As String = Nothing)


#Region "Déclaration des variables"

        Dim dtCofaceRating As DataTable
        Dim dtCofaceRatingForcage As DataTable

        Dim dvCofaceRating As DataView
        Dim dvCofaceRatingForcage As DataView

        Dim strMessageStatusBar As String
        Dim UneLigne As DataRow = Nothing
        Dim nouvelleLigne As DataRow
        ' Index 0 counts the copied rows and index 1 sums their raw EFF_MONTANT values. Both feed
        ' the status bar message at the end.
        Dim curTotaux(1) As Double

        ' Set only when a copied row's EFF_NUM matches the remembered selection. intRowHandle then
        ' holds that row's position in the grid table.
        Dim blnElementTrouve As Boolean
        Dim intRowHandle As Integer
        Dim intIndex As Integer
        Dim intIndexForcage As Integer
        Dim intOccurences As Integer
        Dim strRequete As String
        Dim fblnCocherRealiserCircuit As Boolean = False

#End Region
        curTotaux(0) = 0
        curTotaux(1) = 0
        intOccurences = 0
        strRequete = ""
        ' The rating views and tables stay Nothing unless the rating flag is 1. The per-row block
        ' checks the flag and the rating table before using either view.
        dvCofaceRating = Nothing
        dtCofaceRating = Nothing
        dvCofaceRatingForcage = Nothing
        dtCofaceRatingForcage = Nothing
        intIndexForcage = -1
        intRowHandle = 0
        blnElementTrouve = False


#Region "Remplissage de la grille à effectuer."
        ' In Visual Basic, comparing a String with = Nothing is also true for an empty string, so
        ' both Nothing and "" select the default query. That query keeps effets with no REE_NUM
        ' for the selected company, joined to CLIENT for the SIREN. EFF_ACCEPT2 turns an
        ' EFF_ACCEPT of '0' into 4 and passes other values through, e.g. '2' stays '2'.
        If strRequeteSQL = Nothing Then
            strRequete = "SELECT Effet.EFF_NUM, Effet.ID_Client AS Images, " _
                  & "Effet.CLI_CODE, Effet.EFF_RS, " _
                  & "Effet.EFF_MONTANT, Effet.EFF_ECHEANCE, Effet.EFF_ACCEPT, Effet.EFF_CATEGORIE, Effet.EFF_REFTIRE, Effet.EFF_AGENCE, " _
                  & "Effet.EFF_CB, Effet.EFF_CG, Effet.EFF_COMPTE, Effet.EFF_CREATION, Effet.EFF_AD1, Effet.EFF_AD2, Effet.EFF_CP, Effet.EFF_VILLE, Effet.SOC_CODE AS SOC_CODE, " _
                  & "IIF(Effet.EFF_ACCEPT='0',4,Effet.EFF_ACCEPT) AS EFF_ACCEPT2, " _
                  & "Effet.EFF_SIREN, Effet.EFF_REFTIREUR, Effet.EFF_CLERIB, CLIENT.CLI_SIREN" _
                  & " FROM EFFET, CLIENT WHERE CLIENT.ID_CLIENT=EFFET.ID_CLIENT AND EFFET.REE_NUM IS NULL AND Effet.SOC_CODE=" & gintSocieteSelectionne & ";"

        End If


        '' TAB TOUS LE PORTEFEUILLE

        If strRequeteSQL = Nothing Then
            ' The same equality test decides which query runs. A caller's SQL must return every
            ' column the copy loop reads, including CLI_SIREN and EFF_ACCEPT2, or the DataRow
            ' indexer fails on the missing name.
            DataTableGrid = RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing)

        End If


#End Region

        ' Both lookup tables are read once here rather than per row. The loop then matches each
        ' row through the sorted views.
        If gintActiverCofaceRating = 1 Then
            strRequete = "SELECT * FROM Rating;"
            dtCofaceRating = RecupererDonneesBase(strRequete, BaseDeDonnees.ListeBDD.COFACERATING, True, Nothing, -1, Nothing, Nothing)

            dvCofaceRating = New DataView(dtCofaceRating)
            ' DataView.Find searches on the sort key, so this sort makes Find match on CLI_SIREN.
            ' Find on an unsorted view throws.
            dvCofaceRating.Sort = "CLI_SIREN"

            strRequete = "SELECT * FROM CONTEXTE_FORCAGE;"
            dtCofaceRatingForcage = RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing)

            dvCofaceRatingForcage = New DataView(dtCofaceRatingForcage)
            ' Forcing context rows are matched by effet number rather than by SIREN.
            dvCofaceRatingForcage.Sort = "EFF_NUM"
        End If


#Region "Insérer une datarow pour chaque dr dans le datatable."
        ''-- Faire le binding du datatable qui contient les règlements avec la grille.

        If ((DataTableGrid IsNot Nothing) AndAlso (DataTableGrid.Rows.Count <> 0)) Then

            ''-- Empêcher les appels inutiles.
            CType(gcFrame2PortEnAttente.DataSource, DataView).Table.BeginLoadData()

            ''-- Indiquer que la grille est en cours de chargement.
            blnGrilleEnCoursDeChargement = True

            ''------------------ CODE ------------------------------------------------------------
            For Each dr As DataRow In DataTableGrid.Rows
                ' Each source row becomes a new row built from the grid's own table schema. This
                ' lets columns absent from the query, such as the rating and forcing ones, be
                ' filled in.
                UneLigne = dr
                nouvelleLigne = CType(gcFrame2PortEnAttente.DataSource, DataView).Table.NewRow

                ''-- Nombre d'effets.
                curTotaux(0) = curTotaux(0) + 1

                ''-- EFF_NUM.
                nouvelleLigne("EFF_NUM") = UneLigne("EFF_NUM")
                ' IMAGE gets the constant "0" for every row. The query's Images column is not
                ' copied.
                nouvelleLigne("IMAGE") = "0"
                ''-- EFF_CLICODE.
                nouvelleLigne("CLI_CODE") = UneLigne("CLI_CODE")
                ''-- EFF_RS.
                nouvelleLigne("EFF_RS") = UneLigne("EFF_RS")

                ''-- EFF_MONTANT.
                nouvelleLigne("EFF_MONTANT") = CDbl(FormaterMontant(UneLigne("EFF_MONTANT"), 2))
                ' The total adds the unformatted amount. Formatting happens once, when the status
                ' message is built.
                curTotaux(1) = curTotaux(1) + CDbl(UneLigne("EFF_MONTANT"))

                ''-- EFF_ECHEANCE.
                nouvelleLigne("EFF_ECHEANCE") = UneLigne("EFF_ECHEANCE")

                ''-- EFF_ACCEPT.
                nouvelleLigne("EFF_ACCEPT") = UneLigne("EFF_ACCEPT")
                ''-- EFF_CATEGORIE.
                nouvelleLigne("EFF_CATEGORIE") = UneLigne("EFF_CATEGORIE")
                ''-- EFF_REFTIRE.
                nouvelleLigne("EFF_REFTIRE") = UneLigne("EFF_REFTIRE")
                ''-- EFF_AGENCE.
                nouvelleLigne("EFF_AGENCE") = UneLigne("EFF_AGENCE")
                ''-- EFF_CB.
                nouvelleLigne("EFF_CB") = UneLigne("EFF_CB")
                ''-- EFF_CG.
                nouvelleLigne("EFF_CG") = UneLigne("EFF_CG")
                ''-- EFF_COMPTE.
                nouvelleLigne("EFF_COMPTE") = UneLigne("EFF_COMPTE")
                ''-- EFF_CREATION.
                nouvelleLigne("EFF_CREATION") = UneLigne("EFF_CREATION")
                ''-- EFF_AD1.
                nouvelleLigne("EFF_AD1") = UneLigne("EFF_AD1")
                ''-- EFF_AD2.
                nouvelleLigne("EFF_AD2") = UneLigne("EFF_AD2")
                ''-- EFF_CP.
                nouvelleLigne("EFF_CP") = UneLigne("EFF_CP")
                ''-- EFF_VILLE.
                nouvelleLigne("EFF_VILLE") = UneLigne("EFF_VILLE")

                ''-- SOC_CODE.
                nouvelleLigne("SOC_CODE") = UneLigne("SOC_CODE")
                ''-- EFF_ACCEPT2.
                nouvelleLigne("EFF_ACCEPT2") = UneLigne("EFF_ACCEPT2")
                ''-- EFF_SIREN.

                If UneLigne("CLI_SIREN") IsNot DBNull.Value Then
                    ' The SIREN shown comes from the CLIENT join, not from the effet's own
                    ' EFF_SIREN. A null becomes an empty string.
                    nouvelleLigne("EFF_SIREN") = UneLigne("CLI_SIREN")
                Else
                    nouvelleLigne("EFF_SIREN") = ""
                End If

                ''-- EFF_REFTIREUR.
                nouvelleLigne("EFF_REFTIREUR") = UneLigne("EFF_REFTIREUR")
                ''-- EFF_CLERIB.
                nouvelleLigne("EFF_CLERIB") = UneLigne("EFF_CLERIB")


#Region "FACULTATIF - Rating"

                If gintActiverCofaceRating = 1 Then

                    If dtCofaceRating IsNot Nothing Then

                        ' Find returns the position of the first row whose CLI_SIREN equals the
                        ' key, or -1 when none does.
                        intIndex = dvCofaceRating.Find((UneLigne("CLI_SIREN")))

                        If intIndex <> -1 Then

                            ' CLI_RATING_INT encodes the rating as a number. A numeric rating is
                            ' copied as is, a null or non-numeric rating gives -1, and a SIREN
                            ' absent from the rating table gives -2. For example, a rating '5'
                            ' gives 5 and a rating 'X' gives -1.
                            If dvCofaceRating(intIndex)("CLI_RATING") IsNot DBNull.Value Then
                                nouvelleLigne("CLI_RATING") = dvCofaceRating(intIndex)("CLI_RATING")
                                If IsNumeric(dvCofaceRating(intIndex)("CLI_RATING")) Then
                                    nouvelleLigne("CLI_RATING_INT") = dvCofaceRating(intIndex)("CLI_RATING")
                                Else
                                    nouvelleLigne("CLI_RATING_INT") = -1
                                End If
                            Else
                                nouvelleLigne("CLI_RATING") = ""
                                nouvelleLigne("CLI_RATING_INT") = -1
                            End If

                            If dvCofaceRating(intIndex)("CLI_TENDANCE") IsNot DBNull.Value Then
                                nouvelleLigne("CLI_TENDANCE") = dvCofaceRating(intIndex)("CLI_TENDANCE")
                            Else
                                nouvelleLigne("CLI_TENDANCE") = ""
                            End If

                            If dvCofaceRating(intIndex)("COMMENTAIRE") IsNot DBNull.Value Then
                                nouvelleLigne("CLI_COMMENTAIRE_RATING") = dvCofaceRating(intIndex)("COMMENTAIRE")
                            Else
                                nouvelleLigne("CLI_COMMENTAIRE_RATING") = ""
                            End If

                            ' When DATE_RATING is null, the grid column is left at its default.
                            If dvCofaceRating(intIndex)("DATE_RATING") IsNot DBNull.Value Then
                                nouvelleLigne("DATE_RATING") = dvCofaceRating(intIndex)("DATE_RATING")
                            End If
                        Else
                            ' -2 marks a SIREN with no rating row at all. It differs from the -1
                            ' of a row whose rating is empty or not numeric.
                            nouvelleLigne("CLI_RATING") = ""
                            nouvelleLigne("CLI_RATING_INT") = -2

                        End If
                        ' This lookup only runs when the rating table was loaded, and it keys on
                        ' the effet number, not the SIREN.
                        intIndexForcage = dvCofaceRatingForcage.Find(UneLigne("EFF_NUM"))

                        If intIndexForcage <> -1 Then
                            ' FORCAGE becomes "1" when the forcing row has a validation date; the
                            ' validation profile is copied, plus the forcing date and profile if
                            ' present. Without a validation date but with a forcing date, it
                            ' becomes "0". With neither, FORCAGE and its detail columns are not
                            ' set.
                            If dvCofaceRatingForcage(intIndexForcage)("CONT_DATE_VALID") IsNot DBNull.Value Then
                                nouvelleLigne("FORCAGE_DATE_VALID") = dvCofaceRatingForcage(intIndexForcage)("CONT_DATE_VALID")
                                nouvelleLigne("FORCAGE_PROFIL_VALID") = dvCofaceRatingForcage(intIndexForcage)("CONT_PROFIL_VALID")
                                nouvelleLigne("FORCAGE") = "1"    ''-- FORCAGE VALIDITE.
                                If dvCofaceRatingForcage(intIndexForcage)("CONT_DATE") IsNot DBNull.Value Then
                                    nouvelleLigne("FORCAGE_DATE") = dvCofaceRatingForcage(intIndexForcage)("CONT_DATE")
                                    nouvelleLigne("FORCAGE_PROFIL") = dvCofaceRatingForcage(intIndexForcage)("CONT_PROFIL")
                                End If
                            Else
                                If dvCofaceRatingForcage(intIndexForcage)("CONT_DATE") IsNot DBNull.Value Then
                                    nouvelleLigne("FORCAGE_DATE") = dvCofaceRatingForcage(intIndexForcage)("CONT_DATE")
                                    nouvelleLigne("FORCAGE_PROFIL") = dvCofaceRatingForcage(intIndexForcage)("CONT_PROFIL")
                                    nouvelleLigne("FORCAGE") = "0"
                                End If
                            End If
                        End If
                    End If

                End If

#End Region


                ''-- Mettre la ligne a jour.
                CType(gcFrame2PortEnAttente.DataSource, DataView).Table.Rows.Add(nouvelleLigne)

                ''-- Récupérer l'index de la ligne que l'ont doit sélectionner.
                If CInt(nouvelleLigne("EFF_NUM")) = gintIdElementSelectionne Then
                    ' IndexOf gives the row's position in the grid table, which GetRowHandle later
                    ' turns into a view handle. When several rows match, the last one wins.
                    intRowHandle = CType(gcFrame2PortEnAttente.DataSource, DataView).Table.Rows.IndexOf(nouvelleLigne)
                    blnElementTrouve = True
                End If

            Next
#End Region


            ''-- Toujours permettre à la grille d'être mise à jour suite à des modifications apportées, avant de la libérer.
            CType(gcFrame2PortEnAttente.DataSource, DataView).Table.EndLoadData()

            ''-- Indiquer que la grille n'est plus en cours de chargement.
            blnGrilleEnCoursDeChargement = False

        End If


#Region "Si la base de donnée est vide."

        ''-- <Si la grille ne contient aucun élément.>
        If CType(gcFrame2PortEnAttente.DataSource, DataView).Table.Rows.Count = 0 Then

            ''-- Tout déselectionner / déactiver tous les boutons concernés.

            DataGridAfficherPanelAucunElements(True, gcFrame2PortEnAttente, "Aucun élément sélectionné.", True)

            ' Setting -1 makes the next refresh fall back to focusing the first visible row.
            gintIdElementSelectionne = -1

            ''-- Définir la barre de status.
            StatusBar.StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)

            ' Leaving here skips the column, selection, totals and detail steps. The red message
            ' set above therefore stays on the status bar.
            Exit Sub

        Else
            ' Hides the empty panel once rows exist, undoing what an earlier empty refresh showed.
            DataGridAfficherPanelAucunElements(False, gcFrame2PortEnAttente, "Aucun élément sélectionné.", True)
        End If

#End Region

#Region "Si on doit afficher le rating..."
        ' Column visibility follows the same flag that decided whether the rating and forcing
        ' values were filled.
        If gintActiverCofaceRating = 1 Then
            colPortEnAttenteFrame2GrilleFORCAGE.Visible = True
            colPortEnAttenteFrame2GrilleCLI_TENDANCE.Visible = True
            colPortEnAttenteFrame2GrilleCLI_RATING.Visible = True
        Else
            colPortEnAttenteFrame2GrilleFORCAGE.Visible = False
            colPortEnAttenteFrame2GrilleCLI_TENDANCE.Visible = False
            colPortEnAttenteFrame2GrilleCLI_RATING.Visible = False

        End If
#End Region

#Region "Sélectionner la bonne ligne"

        ''-- La première ligne.
        If gintIdElementSelectionne = -1 Then
            ' -1 means there is no remembered selection. The id is then read back from whichever
            ' row the helper focused.
            DataGridSelectionnerPremiereLigneVisible(gvFrame2PortEnAttente)

            ''-- Mettre à jour gintIdElementSelectionne.
            gintIdElementSelectionne = gvFrame2PortEnAttente.GetFocusedRowCellValue("EFF_NUM")

            ''-- L'élément à sélectionner.
        ElseIf blnElementTrouve = True Then
            ' If the remembered id is neither -1 nor found among the copied rows, neither branch
            ' runs and the id is left as it was.
            gvFrame2PortEnAttente.FocusedRowHandle = gvFrame2PortEnAttente.GetRowHandle(intRowHandle)
            gvFrame2PortEnAttente.SelectRow((gvFrame2PortEnAttente.GetRowHandle(intRowHandle)))

            ''-- Mettre à jour gintIdElementSelectionne.
            gintIdElementSelectionne = gvFrame2PortEnAttente.GetFocusedRowCellValue("EFF_NUM")

        End If

#End Region


#Region "Afficher les totaux dans la barre d'information inférieure"


        ' For example, three rows with amounts 100, 200 and 50 give a count of 3 and a total of
        ' 350, formatted to two decimals with the EUR suffix.
        strMessageStatusBar = CStr(curTotaux(0)) & " " & Traduire("effet(s) sélectionné(s) pour un montant total de") & " " & _
                                FormaterMontant(curTotaux(1), 2) & " EUR. "

        ''-- Faire le calcul si on doit afficher les valeurs en franc et convertir les euros en franc.
        If gblnAfficherEquivalent = True Then
            ' The equivalent is the euro total multiplied by ValeurEuro. It is appended only when
            ' gblnAfficherEquivalent is True.
            strMessageStatusBar = strMessageStatusBar & Traduire("Equivalent à") & " " _
            & FormaterMontant(curTotaux(1) * ValeurEuro, 2) & " FRF."
        End If

        ' This black message replaces any earlier red one left by an empty refresh.
        StatusBar.StatusBarChangerTexte(strMessageStatusBar, Brushes.Black, Nothing, False, False)


#End Region
        ''-- Rafraichir la gestion de la page sélectionnée.
        DetailMAJDetail()

    End Sub


#End Region

End Module
