Imports TurboDLL.Constantes
Imports TurboDLL.General
Imports TurboDLL.AffichageConsole
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules

Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports System.Drawing.Printing
Imports TurboDLL.ListeModule

Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraRichEdit
Imports SuiteEntreprise.Dates
Imports SuiteEntreprise.AccByPass
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Imports DevExpress.Printing
Imports DevExpress.XtraPrinting

Partial Module DataGrid1

#Region "Méthodes de génération de la DataGrid : Fonctions d'affichage des données et de rafraichissement"

    ''' <summary>
    ''' Fills the client grid with one row per client. Each row has the summed amount and, when the
    ''' rating option is on, the rating, trend, date, comment and share of the company total. It
    ''' then updates the selection, status bar and chart button. With no query, all current bills of
    ''' the selected company are shown.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridPORT_RISQUE_CLIENT(Optional ByVal strRequeteSQL As String = Nothing)

#Region "Déclaration des variables"

        Dim drDonneesDataGrid As DataRow = Nothing
        Dim drNouvelleLigne As DataRow = Nothing
        Dim blnAucunElement As Boolean = False
        Dim intNombreDeLignes As Integer = 0
        Dim intNombreDeClients As Integer = 0
        Dim dblEnCoursTotal As Double = 0
        Dim dblEncoursNormalTotal As Double = 0
        Dim strNouvelleRequeteSQL As String = ""
        Dim intLigneCourante As Integer = 0

        Dim blnMontantNonCalcule As Boolean = False

        Dim strRequeteEnCoursDeCofaceRating As String = ""
        Dim dtbRechercheRating As New DataTable
        Dim dvwRechercheRating As DataView = Nothing
        Dim dvwRechercheRatingRowCourant As Integer = -1
        Dim strClientSiren As String
        Dim strRequeteSQLDossier As String
        Dim dtbCalculDossier As DataTable
        Dim strCommentaireRating As String = ""
        Dim intNombreDeLignesPopulate As Integer = 1
        Dim strClientCode As String = ""
        Dim boolElementTrouveDansGrille As Boolean = False
        Dim iSelectedRow As Integer = -1
        Dim strClientRatingText As String = ""
        Dim strTendance As String = ""
        Dim strDateRating As String

#End Region

        ' Si la requête SQL de filtrage des données reste vide, cela signifie que l'on affiche toutes les données
        If strRequeteSQL = Nothing Then
            ' Keeps bills with no REE_NUM, or with one whose due date is still after today, for
            ' the selected company. The bills are summed per client. First() takes a single bill's
            ' value per client, so EFF_SIREN and REE_NUM describe one bill, not all of them.
            strNouvelleRequeteSQL = "SELECT EFFET.ID_CLIENT, " & _
                   "First(EFFET.CLI_CODE) As CLI_CODE, " & _
                   "First(EFFET.EFF_RS) As EFF_RS, " & _
                   "First(EFFET.EFF_REFTIRE) As EFF_REFTIRE, " & _
                   "Sum(EFFET.EFF_MONTANT) AS MONTANT_CLIENT, " & _
                   "FIRST(EFFET.EFF_SIREN) As EFF_SIREN, " & _
                   "FIRST(EFFET.REE_NUM) AS REE_NUM, " & _
                   "First(CLIENT.CLI_SIREN) AS CLI_SIREN " & _
            "FROM EFFET, CLIENT " & _
               "WHERE CLIENT.ID_CLIENT = EFFET.ID_CLIENT " & _
                    "AND (Effet.REE_NUM IS NULL OR (Effet.REE_NUM IS NOT NULL AND " & FormaterDate(Today, False) & "<Effet.EFF_ECHEANCE)) " & _
                    "AND SOC_CODE=" & gintSocieteSelectionne & " " & _
                "GROUP BY EFFET.ID_CLIENT;"
        End If

#Region "Mise en place des requêtes de mise à jour de la grille"

        ' A caller's query must return the same columns as the default one. The loop reads
        ' ID_CLIENT, CLI_CODE, EFF_RS, EFF_REFTIRE, EFF_SIREN, MONTANT_CLIENT, REE_NUM and
        ' CLI_SIREN.
        If strRequeteSQL = Nothing Then
            ' Affichage de tous les tiers
            DataTableGrid = RecupererDonneesBase(strNouvelleRequeteSQL, ListeModule.ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing)
        Else
            ' Affichage des tiers en fonction du filtre choisi
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ListeModule.ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing)
        End If

#End Region

        ' The rating lookup table and the company total are loaded only when the rating option is
        ' on.
        If gintActiverCofaceRating = BooleanToEnum.EnumVrai Then

            strRequeteEnCoursDeCofaceRating = "SELECT * FROM rating;"
            dtbRechercheRating = RecupererDonneesBase(strRequeteEnCoursDeCofaceRating, ListeBDD.COFACERATING, True, Nothing, -1, Nothing, Nothing)

            If Not dtbRechercheRating Is Nothing Then

                dvwRechercheRating = New DataView(dtbRechercheRating)
                ' Find only works on the sort key, so the lookups below depend on this sort by
                ' CLI_SIREN. If the rating table holds duplicate SIRENs, Find returns just one of
                ' the matching rows.
                dvwRechercheRating.Sort = "CLI_SIREN"

            End If

            ' Recherche du calcul de l'encour total
            strRequeteSQLDossier = "SELECT Sum(EFF_MONTANT) AS MontantEnCours " & _
                    "FROM CLIENT, EFFET " & _
                    "WHERE CLIENT.ID_CLIENT = EFFET.ID_CLIENT " & _
                    "AND (Effet.REE_NUM IS NULL OR (Effet.REE_NUM IS NOT NULL AND " & FormaterDate(Today, False) & "<Effet.EFF_ECHEANCE)) " & _
                    "AND SOC_CODE=" & gintSocieteSelectionne & _
                    " GROUP By SOC_CODE;"

            ' This total uses the fixed company filter, never the caller's query. Shares computed
            ' below are therefore of the whole company's outstanding amount, and under a filter
            ' they need not add up to 1.
            dtbCalculDossier = RecupererDonneesBase(strRequeteSQLDossier, ListeModule.ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing)

            ' The total is read only when the sum query returned a row. Otherwise dblEnCoursTotal
            ' stays 0, and the status bar also shows 0 as the total.
            If dtbCalculDossier IsNot Nothing AndAlso dtbCalculDossier.Rows.Count > 0 Then
                dblEnCoursTotal = dtbCalculDossier.Rows(0)("MontantEnCours")
            End If

        End If

        ' Si la table possède des enregistrements, ...
        If Not DataTableGrid Is Nothing AndAlso DataTableGrid.Rows.Count <> 0 Then

            ' COMMENCER LE PERFECTIONNEMENT DU CHARGEMENT DE LARGE VOLUME
            TryCast(gcFrame2PortGestionRisqueClient.DataSource, DataView).Table.BeginLoadData()

            ' Déclencher une levée d'événement du contrôle
            blnGrilleEnCoursDeChargement = True

            ' Parcourir la table des requêtes
            For Each drDonneesDataGrid In DataTableGrid.Rows

                ' Recupérer la bonne ligne par rapport à la grille renseignée
                drNouvelleLigne = DataViewGrid.Table.NewRow

                ' Remettre à zéro les variables de COFACERATING
                strClientRatingText = ""
                ' These are reset for each client so that a rating from the previous client cannot
                ' carry over when no lookup takes place.
                strTendance = ""
                iSelectedRow = -1
                strDateRating = Nothing

                If gintActiverCofaceRating = BooleanToEnum.EnumVrai Then
                    If Not dtbRechercheRating Is Nothing Then
                        dvwRechercheRatingRowCourant = dvwRechercheRating.Find(drDonneesDataGrid("CLI_SIREN"))

                        ' Find returns -1 when the SIREN has no rating row. In that case every
                        ' rating value is blanked and the numeric rating is set to -1.
                        If dvwRechercheRatingRowCourant <> -1 Then
                            If dvwRechercheRating(dvwRechercheRatingRowCourant)("CLI_RATING") IsNot DBNull.Value Then
                                strClientRatingText = dvwRechercheRating(dvwRechercheRatingRowCourant)("CLI_RATING")
                            Else
                                strClientRatingText = ""
                            End If

                            If dvwRechercheRating(dvwRechercheRatingRowCourant)("CLI_TENDANCE") IsNot DBNull.Value Then
                                strTendance = dvwRechercheRating(dvwRechercheRatingRowCourant)("CLI_TENDANCE")
                            End If

                            If dvwRechercheRating(dvwRechercheRatingRowCourant)("DATE_RATING") IsNot DBNull.Value Then
                                strDateRating = dvwRechercheRating(dvwRechercheRatingRowCourant)("DATE_RATING")
                            End If

                            If IsNumeric(strClientRatingText) Then
                                ' Only text that IsNumeric accepts is converted, so "3" gives 3.
                                ' CLI_RATING_INT uses -1 to mean there is no numeric rating.
                                iSelectedRow = strClientRatingText
                            Else
                                iSelectedRow = -1
                            End If

                            If dvwRechercheRating(dvwRechercheRatingRowCourant)("COMMENTAIRE") IsNot DBNull.Value Then
                                strCommentaireRating = dvwRechercheRating(dvwRechercheRatingRowCourant)("COMMENTAIRE")
                            Else
                                strCommentaireRating = ""
                            End If
                        Else
                            strCommentaireRating = ""
                            iSelectedRow = -1
                            strDateRating = ""
                            strTendance = ""
                            strClientRatingText = ""
                        End If
                    End If
                End If

                ' Remplir les champs
                drNouvelleLigne("ID_CLIENT") = drDonneesDataGrid("ID_CLIENT")
                drNouvelleLigne("CLI_CODE") = drDonneesDataGrid("CLI_CODE")
                drNouvelleLigne("EFF_RS") = drDonneesDataGrid("EFF_RS")
                drNouvelleLigne("EFF_REFTIRE") = drDonneesDataGrid("EFF_REFTIRE")
                drNouvelleLigne("EFF_SIREN") = drDonneesDataGrid("EFF_SIREN")

                drNouvelleLigne("EFF_MONTANT") = CDbl(FormaterMontant(drDonneesDataGrid("MONTANT_CLIENT"), 2))

                ' The rating columns are written only when the option is on. Otherwise they keep
                ' the table's default values.
                If gintActiverCofaceRating = BooleanToEnum.EnumVrai Then
                    drNouvelleLigne("CLI_RATING") = strClientRatingText
                    drNouvelleLigne("CLI_RATING_INT") = iSelectedRow
                    drNouvelleLigne("CLI_TENDANCE") = strTendance
                    drNouvelleLigne("DATE_RATING") = strDateRating
                    drNouvelleLigne("COMMENTAIRE") = strCommentaireRating
                End If

                ' Par défaut mettre l'encours à zéro
                drNouvelleLigne("ENCOURS") = 0

                ' Incrémenter le nombre de clients
                intNombreDeClients = intNombreDeClients + 1

                ' Calcul du pourcentage
                If gintActiverCofaceRating = BooleanToEnum.EnumVrai Then
                    ' Share of the total as a fraction. For example, 1,500 out of 60,000 gives
                    ' 0.025. If dblEnCoursTotal is still 0, the share is left at 0.
                    If dblEnCoursTotal <> 0 Then
                        drNouvelleLigne("ENCOURS") = CDbl(drNouvelleLigne("EFF_MONTANT")) / dblEnCoursTotal
                    End If
                End If

                ' Afficher les valeurs normales
                If drDonneesDataGrid("REE_NUM") Is DBNull.Value OrElse Not IsNumeric(drDonneesDataGrid("REE_NUM")) Then
                    ' Calcul du montant total
                    dblEncoursNormalTotal = dblEncoursNormalTotal + CDbl(drDonneesDataGrid("MONTANT_CLIENT"))

                End If

                ' Ajouter cette nouvelle ligne à la table temporaire
                TryCast(gcFrame2PortGestionRisqueClient.DataSource, DataView).Table.Rows.Add(drNouvelleLigne)

                ' Evaluation de la position de la ligne cliquee
                If CInt(drNouvelleLigne("ID_CLIENT")) = gintIdElementSelectionne Then
                    ' This is the row's index in the data table, not a grid handle. GetRowHandle
                    ' converts it before focusing.
                    intLigneCourante = TryCast(gcFrame2PortGestionRisqueClient.DataSource, DataView).Table.Rows.IndexOf(drNouvelleLigne)
                    ' The flag tells "found at index 0" apart from the default value of
                    ' intLigneCourante.
                    boolElementTrouveDansGrille = True
                End If

            Next

            ' TERMINER LE PERFECTIONNEMENT DU CHARGEMENT DE LARGE VOLUME
            TryCast(gcFrame2PortGestionRisqueClient.DataSource, DataView).Table.EndLoadData()

            ' Arrêter l'écoute des événements sur le changement de lignes
            blnGrilleEnCoursDeChargement = False

        End If

        ' Lancer le calcul des cotes
        Dim dblPourcentageEnCours As Double = 0
        Dim dblPourcentageHorsContrat As Double = 0
        Dim dblPourcentageIncertitude As Double = 0
        ' The three values start at 0 for each refresh.
        Call CofaceRating1.CofaceRatingCalculCotePORT_RISQUE_CLIENT(dblPourcentageEnCours, dblPourcentageHorsContrat, dblPourcentageIncertitude)

        ' Mise à niveau des cotes
        Call RechercheRensignerEnCoursGlobalPORT_RISQUE_CLIENT(dblPourcentageEnCours, dblPourcentageHorsContrat, dblPourcentageIncertitude,
                                                               dblEncoursNormalTotal, dblPourcentageEnCours - dblEncoursNormalTotal)

#Region "Affichage d'un message dans toutes les cases de la dataGrid"

        ' Si la table ne possède aucune colonne ou aucune ligne
        If IsNothing(gcFrame2PortGestionRisqueClient.DataSource) OrElse _
           (TryCast(gcFrame2PortGestionRisqueClient.DataSource, DataView).Table Is Nothing) OrElse _
           (TryCast(gcFrame2PortGestionRisqueClient.DataSource, DataView).Table IsNot Nothing AndAlso _
            TryCast(gcFrame2PortGestionRisqueClient.DataSource, DataView).Table.Rows.Count = 0) Then
            ' Afficher le message de l'absence de données
            DataGridAfficherPanelAucunElements(True, gcFrame2PortGestionRisqueClient, "Aucun élément sélectionné.", True)
            ' Ne pas afficher les lignes de la grille et vider les contenus des cellules
            gintIdElementSelectionne = -1
            ' This flag switches the status bar to the red message and disables the chart button.
            blnAucunElement = True
        Else
            ' Ne pas afficher le message de l'absence de données
            DataGridAfficherPanelAucunElements(False, gcFrame2PortGestionRisqueClient, "Aucun élément sélectionné.", True)
        End If

#End Region

        ' Si après l'exécution de la requête SQL, `aucun élément` devrait être affiché comme information
        If blnAucunElement Then
            ' Afficher le message à l'aide des caractéristiques ci-dessus
            StatusBar.StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), System.Drawing.Brushes.Red, Nothing, False, False)

            'rendre indisponible tous les boutons de la barre d'outils, car aucun client n'a été trouvé
            If gintActiverCofaceRating = BooleanToEnum.EnumVrai Then
                ' Only the chart button is touched here, and only when the rating option is on.
                ToolbarActiverBouton(bbiBarreDOutilPortefeuilleGestionRisqueClientGraphique, False)

            End If
        Else

            ' Resélectionner l'enregistrement
            If gintIdElementSelectionne = -1 Then
                ' With no remembered client, the top row gets focus and selection, and its ID
                ' becomes the remembered one.
                DataGridSelectionnerPremiereLigneVisible(gvFrame2PortGestionRisqueClient)
                ' GetFocusedRowCellValue returns an Object, which is converted implicitly to the
                ' Integer global.
                gintIdElementSelectionne = gvFrame2PortGestionRisqueClient.GetFocusedRowCellValue(gvFrame2PortGestionRisqueClient.Columns("ID_CLIENT"))

            Else

                ' When the remembered client is not in the new rows, focus is left unchanged and
                ' gintIdElementSelectionne keeps the old ID.
                If boolElementTrouveDansGrille Then
                    gvFrame2PortGestionRisqueClient.FocusedRowHandle = gvFrame2PortGestionRisqueClient.GetRowHandle(intLigneCourante)
                    gvFrame2PortGestionRisqueClient.SelectRow(gvFrame2PortGestionRisqueClient.GetRowHandle(intLigneCourante))
                    gintIdElementSelectionne = gvFrame2PortGestionRisqueClient.GetFocusedRowCellValue(gvFrame2PortGestionRisqueClient.Columns("ID_CLIENT"))
                End If

            End If

            ' Déterminer le texte pour le statusbar
            StatusBar.StatusBarChangerTexte(intNombreDeClients & " " & Traduire("client(s) sélectionné(s), pour un encours total de") & " " & _
                                                 FormaterMontant(dblEnCoursTotal, 2) & " EUR.", System.Drawing.Brushes.Black, Nothing, False, False)

            ' The chart button state depends on the rating option and on the number of rows.
            If gintActiverCofaceRating = BooleanToEnum.EnumVrai Then
                ' Activer tous les boutons de la barre d'outils
                If Not IsNothing(gcFrame2PortGestionRisqueClient.DataSource) AndAlso
                (TryCast(gcFrame2PortGestionRisqueClient.DataSource, DataView).Table IsNot Nothing) AndAlso
                TryCast(gcFrame2PortGestionRisqueClient.DataSource, DataView).Table.Rows.Count < 500 Then
                    ToolbarActiverBouton(bbiBarreDOutilPortefeuilleGestionRisqueClientGraphique, True)
                Else
                    ToolbarActiverBouton(bbiBarreDOutilPortefeuilleGestionRisqueClientGraphique, False)
                End If
            End If

            ' Afficher les autres éléments
            Details.DetailMAJDetail()

        End If

    End Sub

    ''' <summary>
    ''' Fills the bill grid from the caller's query and translates each acceptance code to text. It
    ''' then updates the rating columns, the selection, the status bar totals and the chart button.
    ''' With no query, no rows are added.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridPORT_EN_COURS_CC(Optional ByVal strRequeteSQL As String = Nothing)

#Region "Déclaration des variables"

        Dim drDonneesDataGrid As DataRow = Nothing
        Dim blnAucunElement As Boolean = False
        Dim strLigneStatus As String = ""
        Dim dblNombreEffetsEnCours() As Double
        Dim intNombreDeLigneAfficher As Integer = 0
        Dim drnouvellelignecc As DataRow
        Dim strClientSiren As String
        Dim dvwRechercheRating As DataView = Nothing
        Dim tblRechercheRating As DataTable = Nothing
        Dim intLigneCourante As Integer = 0
        Dim strREE_ACCEPT As String
        Dim dvwParamsPourRecherche As Object()
        Dim dblLigneStats() As Double = {0, 0}
        Dim strDateRating As String
        Dim dvwRechRatingLigneCourant As Integer = 0
        Dim dvwRechRatingLigneCouranttBoolrows As Boolean = False
        Dim dtbDetail As DataTable
        Dim intLigneSelect As Integer
        Dim boolElementTrouveDansGrille As Boolean = False
        Dim intLigneAColoriser As Integer

#End Region

        ' The table starts empty, so without a query Rows.Count is 0 and the loading loop is
        ' skipped.
        dtbDetail = New DataTable

        'récupération des données recherche
        dvwParamsPourRecherche = RechercheRecupererElementRecherche()
        ' Si la requête SQL de filtrage des données reste vide, cela signifie que l'on affiche toutes les données

        ' requete sql avec critères portefeuilles
        If strRequeteSQL <> Nothing Then
            ' The query must return EFF_NUM, REE_NUM, EFF_ECHEANCE, EFF_CREATION, EFF_MONTANT,
            ' EFF_ACCEPT, CLI_CODE, EFF_RS, EFF_REFTIRE, EFF_ACCEPT2 and CLI_SIREN.
            dtbDetail = RecupererDonneesBase(strRequeteSQL, ListeModule.ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing)
        End If

        ' Evaluer si l'option est activer
        If gintActiverCofaceRating = BooleanToEnum.EnumVrai AndAlso Not dtbDetail Is Nothing AndAlso
                    dtbDetail.Rows.Count > 0 Then

            ' requete de recherche pour trouvé le bon code tier ainsi que le francisation de 
            ' la cotation associé à se tier

            strLigneStatus = "SELECT * FROM Rating;"

            ' The rating table is read only when the option is on and there are bills to show.
            tblRechercheRating = RecupererDonneesBase(strLigneStatus, ListeBDD.COFACERATING, True, Nothing, -1, Nothing, Nothing)
            If Not tblRechercheRating Is Nothing Then
                dvwRechercheRating = New DataView(tblRechercheRating)
                dvwRechercheRating.Sort = "CLI_SIREN"
            End If


        End If

        ' EFF_ACCEPT is compared as text against "0" to "3". Any other text leaves the column
        ' unset. DirectCast needs the value to come back as a String, so a DBNull or a number
        ' raises InvalidCastException.
        Const EFF_ACCEPT_NON As Integer = 0
        Const EFF_ACCEPT_OUI As Integer = 1
        Const EFF_ACCEPT_BAO As Integer = 2
        Const EFF_ACCEPT_RIEN As Integer = 3

        ' Si la table possède des colonnes et des enregistrements, ...
        If Not dtbDetail Is Nothing AndAlso dtbDetail.Rows.Count <> 0 Then

            ' COMMENCER LE PERFECTIONNEMENT DU CHARGEMENT DE LARGE VOLUME
            'Verrouiller le raffraichissement du datagrid pendant le chargement sinon laisse l'application figée
            TryCast(gcFrame2PortEncoursCC.DataSource, DataView).Table.BeginLoadData()

            ' Déclencher une levée d'événement du contrôle
            blnGrilleEnCoursDeChargement = True

            ' Parcourir la table des requêtes
            For Each drDonneesDataGrid In dtbDetail.Rows

                ' In this grid ID_CLIENT holds the bill number EFF_NUM. The remembered selection
                ' matched after the add is therefore a bill, not a client.
                drnouvellelignecc = TryCast(gcFrame2PortEncoursCC.DataSource, DataView).Table.NewRow

                ' Element 0 counts bills and element 1 sums their amounts for the status bar.
                ' Bills of 100, 250.5 and 49.5 give 3 and 400.
                dblLigneStats(0) += 1
                ' transformation et chargement

                ' chargement des données actuelles de la base vers la grille excepté EFF_ACCEPT
                drnouvellelignecc("ID_CLIENT") = drDonneesDataGrid("EFF_NUM")
                drnouvellelignecc("REE_NUM") = drDonneesDataGrid("REE_NUM")
                drnouvellelignecc("EFF_ECHEANCE") = drDonneesDataGrid("EFF_ECHEANCE")
                drnouvellelignecc("EFF_CREATION") = drDonneesDataGrid("EFF_CREATION")
                drnouvellelignecc("EFF_MONTANT") = drDonneesDataGrid("EFF_MONTANT")

                dblLigneStats(1) += CDbl(drDonneesDataGrid("EFF_MONTANT"))


                ' Transformer visuellement la valeur de EFF_ACCEPT
                strREE_ACCEPT = DirectCast(drDonneesDataGrid("EFF_ACCEPT"), String)
                If strREE_ACCEPT = CStr(EFF_ACCEPT_NON) Then
                    drnouvellelignecc("EFF_ACCEPT") = "Non accepté"
                ElseIf strREE_ACCEPT = CStr(EFF_ACCEPT_OUI) Then
                    drnouvellelignecc("EFF_ACCEPT") = "Accepté"
                ElseIf strREE_ACCEPT = CStr(EFF_ACCEPT_BAO) Then
                    drnouvellelignecc("EFF_ACCEPT") = "Billet à ordre"
                ElseIf strREE_ACCEPT = CStr(EFF_ACCEPT_RIEN) Then
                    drnouvellelignecc("EFF_ACCEPT") = "En attente"
                End If

                drnouvellelignecc("CLI_CODE") = drDonneesDataGrid("CLI_CODE")
                drnouvellelignecc("EFF_RS") = drDonneesDataGrid("EFF_RS")
                drnouvellelignecc("EFF_REFTIRE") = drDonneesDataGrid("EFF_REFTIRE")
                drnouvellelignecc("EFF_ACCEPT2") = drDonneesDataGrid("EFF_ACCEPT2")

                ' The check on tblRechercheRating keeps Find from running when the rating table
                ' was not loaded.
                If gintActiverCofaceRating = BooleanToEnum.EnumVrai AndAlso Not tblRechercheRating Is Nothing Then
                    dvwRechRatingLigneCourant = dvwRechercheRating.Find(drDonneesDataGrid("CLI_SIREN"))
                    dvwRechRatingLigneCouranttBoolrows = (dvwRechRatingLigneCourant <> -1)

                    ' With no rating row for the SIREN, the rating columns keep the table's
                    ' default values.
                    If dvwRechRatingLigneCouranttBoolrows Then

                        If dvwRechercheRating(dvwRechRatingLigneCourant)("CLI_RATING") IsNot DBNull.Value Then
                            drnouvellelignecc("CLI_RATING") = dvwRechercheRating(dvwRechRatingLigneCourant)("CLI_RATING")
                            If IsNumeric(dvwRechercheRating(dvwRechRatingLigneCourant)("CLI_RATING")) Then
                                ' A numeric rating is copied as is. Non-numeric or missing ratings
                                ' get -1, the same convention as the client grid.
                                drnouvellelignecc("CLI_RATING_INT") = dvwRechercheRating(dvwRechRatingLigneCourant)("CLI_RATING")
                            Else
                                drnouvellelignecc("CLI_RATING_INT") = -1
                            End If
                        Else
                            drnouvellelignecc("CLI_RATING") = ""
                            drnouvellelignecc("CLI_RATING_INT") = -1
                        End If

                        If dvwRechercheRating(dvwRechRatingLigneCourant)("CLI_TENDANCE") IsNot DBNull.Value Then
                            drnouvellelignecc("CLI_TENDANCE") = dvwRechercheRating(dvwRechRatingLigneCourant)("CLI_TENDANCE")
                        Else
                            drnouvellelignecc("CLI_TENDANCE") = ""
                        End If

                        If dvwRechercheRating(dvwRechRatingLigneCourant)("COMMENTAIRE") IsNot DBNull.Value Then
                            drnouvellelignecc("CLI_COMMENTAIRE_RATING") = dvwRechercheRating(dvwRechRatingLigneCourant)("COMMENTAIRE")
                        Else
                            drnouvellelignecc("CLI_COMMENTAIRE_RATING") = ""
                        End If

                        If dvwRechercheRating(dvwRechRatingLigneCourant)("DATE_RATING") IsNot DBNull.Value Then
                            drnouvellelignecc("DATE_RATING") = dvwRechercheRating(dvwRechRatingLigneCourant)("DATE_RATING")
                        End If
                    End If
                End If

                ' Ajouter la ligne a la fin de la table
                TryCast(gcFrame2PortEncoursCC.DataSource, DataView).Table.Rows.Add(drnouvellelignecc)

                ' Evaluation de la position de la ligne cliquee
                If CInt(drnouvellelignecc("ID_CLIENT")) = gintIdElementSelectionne Then
                    ' This is the table index of the remembered bill, converted to a handle with
                    ' GetRowHandle after the loop.
                    intLigneAColoriser = TryCast(gcFrame2PortEncoursCC.DataSource, DataView).Table.Rows.IndexOf(drnouvellelignecc)
                    boolElementTrouveDansGrille = True
                End If

            Next

            ' TERMINER LE PERFECTIONNEMENT DU CHARGEMENT DE LARGE VOLUME
            TryCast(gcFrame2PortEncoursCC.DataSource, DataView).Table.EndLoadData()

            ' Arrêter l'écoute des événements sur le changement de lignes
            blnGrilleEnCoursDeChargement = False

        End If

        ' calcul des montant et de sa cote
        dblNombreEffetsEnCours = {0, 0, 0}
        ' The three slots are set to 0 before each call.
        Call CofaceRating1.CofaceRatingCalculMontantPORT_EN_COURS(dblNombreEffetsEnCours)

        ' Mise à niveau des cotes
        Call RechercheRensignerMontantEtCotePORT_EN_COURS(dblNombreEffetsEnCours)

        ' Si la table ne possède aucune colonne ou aucune ligne
        If IsNothing(gcFrame2PortEncoursCC) OrElse _
           (TryCast(gcFrame2PortEncoursCC.DataSource, DataView).Table Is Nothing) OrElse _
           (TryCast(gcFrame2PortEncoursCC.DataSource, DataView).Table IsNot Nothing AndAlso _
            TryCast(gcFrame2PortEncoursCC.DataSource, DataView).Table.Rows.Count = 0) Then
            ' Afficher le message de l'absence de données
            DataGridAfficherPanelAucunElements(True, gcFrame2PortEncoursCC, "Aucun élément sélectionné.", True)
            ' Ne pas afficher les lignes de la grille et vider les contenus des cellules
            gintIdElementSelectionne = -1
            blnAucunElement = True
        Else
            ' Ne pas afficher le message de l'absence de données
            DataGridAfficherPanelAucunElements(False, gcFrame2PortEncoursCC, "Aucun élément sélectionné.", True)
        End If

        ' Si après l'exécution de la requête SQL, `aucun élément` devrait être affiché comme information
        If blnAucunElement Then
            ' Afficher le message à l'aide des caractéristiques ci-dessus
            StatusBar.StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), System.Drawing.Brushes.Red, Nothing, False, False)

            'rendre indisponible tous les boutons de la barre d'outils, car aucun client n'a été trouvé
            If gintActiverCofaceRating = BooleanToEnum.EnumVrai Then
                ToolbarActiverBouton(bbiBarreDOutilPortefeuilleEnCoursCodeClientGraphique, False)
            End If

        Else

            If gintActiverCofaceRating = BooleanToEnum.EnumVrai Then
                ' The rating and trend columns are shown or hidden only in this grid, and only
                ' when it has rows.
                colPortEncoursCCFrame2GrilleCLI_TENDANCE.Visible = True
                colPortEncoursCCFrame2GrilleCLI_RATING.Visible = True
            Else
                colPortEncoursCCFrame2GrilleCLI_TENDANCE.Visible = False
                colPortEncoursCCFrame2GrilleCLI_RATING.Visible = False
            End If

            'resélectionner l'enregistrement  que l'on avai previamment sélectionné et afficher le nombre d'enregistrements sélectionnés
            'Si l'identifiant de l'effet est à sa valeur par défaut
            If gintIdElementSelectionne = -1 Then
                DataGridSelectionnerPremiereLigneVisible(gvFrame2PortEncoursCC)
            Else
                If boolElementTrouveDansGrille = True Then
                    gvFrame2PortEncoursCC.FocusedRowHandle = gvFrame2PortEncoursCC.GetRowHandle(intLigneAColoriser)
                    gvFrame2PortEncoursCC.SelectRow(gvFrame2PortEncoursCC.GetRowHandle(intLigneAColoriser))
                End If
            End If

            ' This is read even when the remembered bill was not found. In that case focus is left
            ' where it was, and the remembered ID becomes whatever row is focused.
            gintIdElementSelectionne = gvFrame2PortEncoursCC.GetFocusedRowCellValue(gvFrame2PortEncoursCC.Columns("ID_CLIENT"))

            strLigneStatus = dblLigneStats(0) & " " & Traduire("effet(s) selectionné(s) pour un montant total de") & " " & FormaterMontant(dblLigneStats(1), 2) & " EUR. "
            'affichage euro
            ' Evaluer si l'utilisateur désire afficher l'équivalent en Francs en bas à droite de l'écran
            If gblnAfficherEquivalent Then
                ' The franc equivalent is the euro total multiplied by ValeurEuro, and it is
                ' appended only when gblnAfficherEquivalent is set.
                strLigneStatus &= Traduire("Equivalent à") & " " & FormaterMontant(CStr(dblLigneStats(1) * ValeurEuro), 2) & " FRF."
            End If
            ' Déterminer le texte pour le statusbar
            StatusBar.StatusBarChangerTexte(strLigneStatus, System.Drawing.Brushes.Black, Nothing, False, False)

            ' Mettre à jour les boutons de la barre d'outils
            If gintActiverCofaceRating = BooleanToEnum.EnumVrai AndAlso dvwParamsPourRecherche.Length > 0 Then
                ' Index 4 of the search parameters must exist and hold a boxed Double, because
                ' DirectCast does not convert. A value of -1 enables the chart button, and any
                ' other value disables it.
                If DirectCast(dvwParamsPourRecherche(4), Double) = -1 Then
                    ToolbarActiverBouton(bbiBarreDOutilPortefeuilleEnCoursCodeClientGraphique, True)
                Else
                    ToolbarActiverBouton(bbiBarreDOutilPortefeuilleEnCoursCodeClientGraphique, False)
                End If
            End If

            ' Afficher les autres éléments
            Call Details.DetailMAJDetail()


        End If


    End Sub


#End Region

End Module
