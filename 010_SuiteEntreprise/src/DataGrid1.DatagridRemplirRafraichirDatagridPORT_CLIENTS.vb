Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports TurboDLL
Partial Module DataGrid1

#Region "Déclarations des variables"


    '*********************************************************************************
    '** Déclarations des constantes, des variables, des énumérations,
    '** des classes et des procédures pour l'application
    '*********************************************************************************
#End Region

#Region "Variables Globales DATAGRID"

#End Region

#Region "Datagrid"

#Region "Remplir et rafraichir PORTEFEUILLE CLIENTS"

    ''' <summary>
    ''' Appends one grid row per client returned by the default query or by strRequeteSQL. Rows are
    ''' added to the grid's current table, which this method does not clear. A client with NBCOMPTES
    ''' above 1 gets IMAGE 1, RIB "-- Multiples --" and an agency text such as "-- Multiples (3
    ''' comptes) --". A client with 0 or 1 account gets IMAGE 0 and its own agency and RIB.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridPORT_CLIENTS(Optional ByVal strRequeteSQL As String = Nothing)
        Dim bytRowSelect As Integer
        Dim bytIdSelect As Integer
        Dim blnAucunEnregFlag As Boolean
        Dim intTaille As Integer
        Dim drwClient As DataRow = Nothing
        Dim drwClientData As DataRow = Nothing
        Dim blnAucunEnregistrement As Boolean
        Dim strRequete As String
        Dim strRequeteRating As String
        Dim intNBCOMPTES As Integer

        Dim datApplicationNoteClientDate As Date
        Dim strRating As String
        Dim strRatingPrecedent1 As String
        Dim strRatingPrecedent2 As String
        Dim strRatingPrecedent3 As String
        Dim strRatingPrecedent4 As String
        Dim strRatingPrecedent5 As String
        Dim strSpecialAlertText As String
        Dim intMaxScoreGrade As Integer
        Dim strTendance As String
        Dim strDatePrecedent1 As String
        Dim strDatePrecedent2 As String
        Dim strDatePrecedent3 As String
        Dim strDatePrecedent4 As String
        Dim strDatePrecedent5 As String
        Dim dtbRating As DataTable
        Dim dtwRating As DataView
        Dim intIndexSIREN As Integer

        Dim strNOTICE As String

        Dim strAvecRapport As String

        Dim blnPresenceRapport As Boolean

        'Initialiser la position de la ligne en cours
        bytRowSelect = 0

        ' Initialiser le nombre de rangs dans la grille !
        intTaille = 0

        'Initialiser l'ID à sélectionner
        bytIdSelect = 0

        'Initialiser le booléen de présence de l'id dans la grille
        blnAucunEnregFlag = False

        'Initialiser la requete sql
        strRequete = ""

        'Initialiser têtes de chapitres
        blnAucunEnregistrement = False

        'Initialiser le nb de comptes
        intNBCOMPTES = 1

        datApplicationNoteClientDate = Nothing
        strRating = ""
        strRatingPrecedent1 = ""
        strRatingPrecedent2 = ""
        strRatingPrecedent3 = ""
        strRatingPrecedent4 = ""
        strRatingPrecedent5 = ""
        strSpecialAlertText = ""
        intMaxScoreGrade = -1
        strTendance = ""
        strDatePrecedent1 = ""
        strDatePrecedent2 = ""
        strDatePrecedent3 = ""
        strDatePrecedent4 = ""
        strDatePrecedent5 = ""
        strRequeteRating = ""
        dtbRating = New DataTable
        dtwRating = Nothing
        intIndexSIREN = -1

        'Initialisation de la note client
        strNOTICE = ""

        'avec rapport
        strAvecRapport = ""

        ' With the = operator, VB treats an empty string as equal to Nothing, so passing "" also
        ' selects the default query.
        If strRequeteSQL = Nothing Then

            'Si est client
            'Requete pour la base client: Recherche du nom du client pour le titre de la form
            strRequete = "SELECT First(CLIENT.ID_CLIENT) AS ID_CLIENT, First(CLIENT.ID_CLIENT) AS Images, CLIENT.CLI_CODE, First(CLIENT.CLI_RS) AS CLI_RS, First(CLIENT.CLI_REFTIRE) AS CLI_REFTIRE, First(DOMICILIATION_CLIENT.DOC_AGENCE) AS DOC_AGENCE, First((Domiciliation_Client.DOC_CB+' '+Domiciliation_Client.DOC_CG+' '+Domiciliation_Client.DOC_COMPTE+' '+Domiciliation_Client.DOC_CLERIB)) AS RIB, Count(Domiciliation_Client.DOC_CODE) AS NBCOMPTES, First(CLIENT.CLI_SIREN) AS CLI_SIREN FROM CLIENT, DOMICILIATION_CLIENT, SOCIETE_CLIENT WHERE ((DOMICILIATION_CLIENT.ID_CLIENT=Client.ID_CLIENT) AND (SOCIETE_CLIENT.ID_CLIENT=Client.ID_CLIENT) AND (SOCIETE_CLIENT.SOC_CODE=" & gintSocieteSelectionne & "))GROUP BY Client.CLI_CODE;"

        End If

        ' recupération de toutes les données de la table CLIENT
        If strRequeteSQL = Nothing Then
            ' The default query returns one row per CLI_CODE. First() picks one account's agency
            ' and RIB, and NBCOMPTES counts that client's DOMICILIATION_CLIENT rows. The inner
            ' joins leave out clients with no account and clients not linked to company
            ' gintSocieteSelectionne. A caller's query must return the same column names, because
            ' the loop reads them all.
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModulePortefeuille.BDD(), True)
        Else
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModulePortefeuille.BDD(), True)
        End If


        If gintActiverCofaceRating = 1 Then

            'construction du datatable contenant toutes les données issues de la base coface rating


            strRequeteRating = "SELECT * FROM rating;"

            ' The whole rating table is read once per refresh and then looked up in memory for
            ' each client, rather than queried once per client.
            dtbRating = BaseDeDonnees.RecupererDonneesBase(strRequeteRating, BaseDeDonnees.ListeBDD.COFACERATING, True)


            ' When this read returns Nothing, dtwRating stays Nothing, and every row skips the
            ' rating lookup.
            If Not dtbRating Is Nothing Then

                'dtv pour rechercher dans datatable (dtb)

                dtwRating = New DataView(dtbRating)

                ' DataView.Find searches on the sort key, so this sort on CLI_SIREN must be set
                ' before any Find call. Find returns -1 when the SIREN is absent, and one of the
                ' matches when several rating rows share a SIREN.
                dtwRating.Sort = "CLI_SIREN"

            End If

        End If


        'Vérifier si le champs existe
        If Not DataTableGrid Is Nothing AndAlso DataTableGrid.Rows.Count <> Nothing Then

            ' BeginLoadData suspends notifications, index upkeep and constraint checks while rows
            ' are appended. It must stay paired with the EndLoadData after the loop. This block
            ' runs only when the query returned at least one row, since Count <> Nothing compares
            ' the count with 0.
            TryCast(gcFrame2PortClients.DataSource, DataView).Table.BeginLoadData()

            ' mettre la variable en vrai pour ne pas executer certaines procedures dans grid1_row_enter
            blnGrilleEnCoursDeChargement = True

            'for each row in table, add it
            For Each drwClient In DataTableGrid.Rows
                ' NewRow takes the grid table's schema but is not part of the table until the
                ' Rows.Add below.
                drwClientData = TryCast(gcFrame2PortClients.DataSource, DataView).Table.NewRow

                ' If the rating table could not be read, nothing in this branch assigns the rating
                ' variables. Every row then keeps the initial values: empty strings, -1 and a
                ' Nothing date.
                If gintActiverCofaceRating = 1 Then


                    'Note client et date de la note client

                    If Not dtbRating Is Nothing Then

                        'rechercher le SIREN dans datatable data view puis mettre l'index à l'objet intIndexSIREN
                        intIndexSIREN = dtwRating.Find(drwClient("CLI_SIREN"))

                        'traiter la note client si le SIREN a été trouvé.
                        'Si le SIREN est trouvé dans dataview table rating alors intIndexSIREN <> -1

                        If intIndexSIREN <> -1 Then


                            ' CLI_RATING is converted without a DBNull check, so it must be non-null
                            ' for every SIREN found in the rating table. A null CLI_TENDANCE gives "".
                            strRating = CStr(dtwRating.Item(intIndexSIREN).Item("CLI_RATING"))
                            strTendance = dtwRating.Item(intIndexSIREN).Item("CLI_TENDANCE").ToString


                            If dtwRating.Item(intIndexSIREN).Item("DATE_RATING") IsNot System.DBNull.Value Then
                                datApplicationNoteClientDate = CDate(dtwRating.Item(intIndexSIREN).Item("DATE_RATING"))
                            Else
                                ' Nothing for a Date is DateTime.MinValue, not DBNull, so the
                                ' DATE_RATING cell gets that minimum date when the rating has no
                                ' date.
                                datApplicationNoteClientDate = Nothing
                            End If

                            'Si la note client est numérique, on la transmet à cette variable
                            If IsNumeric(strRating) Then
                                ' IsNumeric also accepts decimals, and CInt rounds them to even.
                                ' For example "7" gives 7, "2.5" gives 2, "3.5" gives 4, and a
                                ' letter grade gives -1.
                                intMaxScoreGrade = CInt(strRating)
                            Else
                                intMaxScoreGrade = -1
                            End If

                            If dtwRating.Item(intIndexSIREN).Item("COMMENTAIRE") IsNot System.DBNull.Value Then
                                strSpecialAlertText = CStr(dtwRating.Item(intIndexSIREN).Item("COMMENTAIRE"))
                            Else
                                strSpecialAlertText = ""
                            End If

                            'Date de la valeur n-1 de la note client
                            If dtwRating.Item(intIndexSIREN).Item("DATE_RATING_ANTERIEURE1") IsNot System.DBNull.Value Then
                                ' Past rating dates are kept as text, not as Date like
                                ' DATE_RATING.
                                strDatePrecedent1 = CStr(dtwRating.Item(intIndexSIREN).Item("DATE_RATING_ANTERIEURE1"))
                            Else
                                strDatePrecedent1 = ""
                            End If

                            'Valeur de la note client précédente (n-1)
                            If dtwRating.Item(intIndexSIREN).Item("CLI_RATING_ANTERIEUR1") IsNot System.DBNull.Value Then
                                strRatingPrecedent1 = CStr(dtwRating.Item(intIndexSIREN).Item("CLI_RATING_ANTERIEUR1"))
                            Else
                                strRatingPrecedent1 = ""
                            End If

                            'Date de la valeur n-2 de la note client
                            If dtwRating.Item(intIndexSIREN).Item("DATE_RATING_ANTERIEURE2") IsNot System.DBNull.Value Then
                                strDatePrecedent2 = CStr(dtwRating.Item(intIndexSIREN).Item("DATE_RATING_ANTERIEURE2"))
                            Else
                                strDatePrecedent2 = ""
                            End If

                            'Valeur de la note client précédente (n-2)
                            If dtwRating.Item(intIndexSIREN).Item("CLI_RATING_ANTERIEUR2") IsNot System.DBNull.Value Then
                                strRatingPrecedent2 = CStr(dtwRating.Item(intIndexSIREN).Item("CLI_RATING_ANTERIEUR2"))
                            Else
                                strRatingPrecedent2 = ""
                            End If

                            'Date de la valeur n-3 de la note client
                            If dtwRating.Item(intIndexSIREN).Item("DATE_RATING_ANTERIEURE3") IsNot System.DBNull.Value Then
                                strDatePrecedent3 = CStr(dtwRating.Item(intIndexSIREN).Item("DATE_RATING_ANTERIEURE3"))
                            Else
                                strDatePrecedent3 = ""
                            End If

                            'Valeur de la note client précédente (n-3)
                            If dtwRating.Item(intIndexSIREN).Item("CLI_RATING_ANTERIEUR3") IsNot System.DBNull.Value Then
                                strRatingPrecedent3 = CStr(dtwRating.Item(intIndexSIREN).Item("CLI_RATING_ANTERIEUR3"))
                            Else
                                strRatingPrecedent3 = ""
                            End If


                            'Date de la valeur n-4 de la note client
                            If dtwRating.Item(intIndexSIREN).Item("DATE_RATING_ANTERIEURE4") IsNot System.DBNull.Value Then
                                strDatePrecedent4 = CStr(dtwRating.Item(intIndexSIREN).Item("DATE_RATING_ANTERIEURE4"))
                            Else
                                strDatePrecedent4 = ""
                            End If

                            'Valeur de la note client précédente (n-4)
                            If dtwRating.Item(intIndexSIREN).Item("CLI_RATING_ANTERIEUR4") IsNot System.DBNull.Value Then
                                strRatingPrecedent4 = CStr(dtwRating.Item(intIndexSIREN).Item("CLI_RATING_ANTERIEUR4"))
                            Else
                                strRatingPrecedent4 = ""
                            End If

                            'Date de la valeur n-5 de la note client
                            If dtwRating.Item(intIndexSIREN).Item("DATE_RATING_ANTERIEURE5") IsNot System.DBNull.Value Then
                                strDatePrecedent5 = CStr(dtwRating.Item(intIndexSIREN).Item("DATE_RATING_ANTERIEURE5"))
                            Else
                                strDatePrecedent5 = ""
                            End If

                            'Valeur de la note client précédente (n-5)
                            If dtwRating.Item(intIndexSIREN).Item("CLI_RATING_ANTERIEUR5") IsNot System.DBNull.Value Then
                                strRatingPrecedent5 = CStr(dtwRating.Item(intIndexSIREN).Item("CLI_RATING_ANTERIEUR5"))
                            Else
                                strRatingPrecedent5 = ""
                            End If

                            'NOTICE
                            If CBool(dtwRating.Item(intIndexSIREN).Item("MAJ_TIRE")) = True Then
                                ' MAJ_TIRE goes through CBool without a DBNull check, so it must
                                ' be non-null for every matched SIREN. "1" flags the row, and an
                                ' empty string leaves it unflagged.
                                strNOTICE = "1"
                            Else
                                strNOTICE = ""
                            End If


                        Else
                            ' si le SIREN n'a pas été trouvé dans la table rating alors initialiser les ulterieures variables.
                            strSpecialAlertText = ""
                            ' These variables live outside the loop, so this reset keeps a client
                            ' that is missing from the rating table from showing the previous
                            ' client's rating, trend, history and NOTICE.
                            intMaxScoreGrade = -1
                            datApplicationNoteClientDate = Nothing
                            strTendance = ""
                            strRating = ""
                            strDatePrecedent1 = ""
                            strRatingPrecedent1 = ""
                            strDatePrecedent2 = ""
                            strRatingPrecedent2 = ""
                            strDatePrecedent3 = ""
                            strRatingPrecedent3 = ""
                            strDatePrecedent4 = ""
                            strRatingPrecedent4 = ""
                            strDatePrecedent5 = ""
                            strRatingPrecedent5 = ""
                            strNOTICE = ""

                        End If

                    Else
                        'erreur grave : le programme ne s'est pas connecté à coface rating
                    End If

                End If

                'Avec rapport
                If gintActiverCofaceRating = 1 Then

                    ' The report check runs only for a non-null, non-empty SIREN. Every other path
                    ' sets strAvecRapport to an empty string, so no flag carries over from the
                    ' previous client.
                    If drwClient("CLI_SIREN") IsNot System.DBNull.Value Then

                        If CStr(drwClient("CLI_SIREN")) <> "" Then

                            'rapport technique
                            'rechercher dans dossier  ..\COFACE_RATING - RAPPORT\ rapport XML archive archive contenant le SIREN
                            'rapport méthode JSON

                            blnPresenceRapport = False

                            ' gblnEllisphereFonctionnel chooses between the JSON archive check and
                            ' the XML archive check. Both receive the same SIREN.
                            If gblnEllisphereFonctionnel Then 'si rapport présent dans COFACERATING - RAPPORT

                                blnPresenceRapport = EllisphereVeriferPresenceRapportJSONArchive(CStr(drwClient("CLI_SIREN")), Nothing)


                            Else 'si rapport présent dans COFACERATING - RAPPORT

                                blnPresenceRapport = CofaceRating1.CofaceRatingVeriferPresenceRapportXMLArchive(CStr(drwClient("CLI_SIREN")), Nothing)

                            End If

                            If blnPresenceRapport = True Then
                                ' "1" marks a client with a report, the same text convention as
                                ' NOTICE.
                                strAvecRapport = "1"
                            Else
                                strAvecRapport = ""
                            End If

                        Else
                            strAvecRapport = ""

                        End If

                    Else
                        strAvecRapport = ""

                    End If
                Else
                    strAvecRapport = ""
                End If

                'si un seul compte
                If CInt(drwClient("NBCOMPTES")) <= 1 Then

                    'initialiser l'id client
                    drwClientData.Item("ID_CLIENT") = drwClient("ID_CLIENT")

                    'initialiser l'image
                    drwClientData.Item("IMAGE") = 0

                    'initialiser le code client
                    drwClientData.Item("CLI_CODE") = drwClient("CLI_CODE")

                    'initialiser la raison sociale
                    drwClientData.Item("CLI_RS") = drwClient("CLI_RS")

                    'initialiser la référence (TIRE)
                    drwClientData.Item("CLI_REFTIRE") = drwClient("CLI_REFTIRE")

                    'initialiser le compte
                    drwClientData.Item("DOC_AGENCE") = drwClient("DOC_AGENCE")

                    'initialiser le RIB
                    drwClientData.Item("DOC_CB") = drwClient("RIB")

                    'initialiser le SIREN
                    drwClientData.Item("CLI_SIREN") = drwClient("CLI_SIREN")

                Else 'Plusieurs comptes

                    'initialiser l'id client
                    drwClientData.Item("ID_CLIENT") = drwClient("ID_CLIENT")

                    'initialiser l'image
                    drwClientData.Item("IMAGE") = 1

                    'initialiser le code client
                    drwClientData.Item("CLI_CODE") = drwClient("CLI_CODE")

                    'initialiser la raison sociale
                    drwClientData.Item("CLI_RS") = drwClient("CLI_RS")

                    'initialiser la référence (TIRE)
                    drwClientData.Item("CLI_REFTIRE") = drwClient("CLI_REFTIRE")

                    'initialiser le compte
                    drwClientData.Item("DOC_AGENCE") = "-- Multiples (" & drwClient("NBCOMPTES").ToString & " comptes) --"

                    'initialiser le RIB
                    drwClientData.Item("DOC_CB") = "-- Multiples --"

                    'initialiser le SIREN
                    drwClientData.Item("CLI_SIREN") = drwClient("CLI_SIREN")

                End If

                ' Rating columns are written only when rating is on. Otherwise they keep the
                ' table's defaults.
                If gintActiverCofaceRating = 1 Then

                    'initialiser la note client
                    drwClientData.Item("CLI_RATING") = strRating

                    'initialiser la note client integer
                    drwClientData.Item("CLI_RATING_INT") = intMaxScoreGrade

                    'initialiser la tendance client
                    drwClientData.Item("CLI_TENDANCE") = strTendance

                    'initialiser la date de la note
                    drwClientData.Item("DATE_RATING") = datApplicationNoteClientDate

                    'initialiser le commentaire de la note
                    drwClientData.Item("CLI_COMMENTAIRE_RATING") = strSpecialAlertText

                    'initialiser la date N-1 de la note
                    drwClientData.Item("DATE_RATING_ANTERIEURE1") = strDatePrecedent1

                    'initialiser la note client N-1
                    drwClientData.Item("CLI_RATING_ANTERIEUR1") = strRatingPrecedent1

                    'initialiser la date N-2 de la note
                    drwClientData.Item("DATE_RATING_ANTERIEURE2") = strDatePrecedent2

                    'initialiser la note client N-2
                    drwClientData.Item("CLI_RATING_ANTERIEUR2") = strRatingPrecedent2

                    'initialiser la date N-3 de la note
                    drwClientData.Item("DATE_RATING_ANTERIEURE3") = strDatePrecedent3

                    'initialiser la note client N-3
                    drwClientData.Item("CLI_RATING_ANTERIEUR3") = strRatingPrecedent3

                    'initialiser la date N-4 de la note
                    drwClientData.Item("DATE_RATING_ANTERIEURE4") = strDatePrecedent4

                    'initialiser la note client N-4
                    drwClientData.Item("CLI_RATING_ANTERIEUR4") = strRatingPrecedent4

                    'initialiser la date N-5 de la note
                    drwClientData.Item("DATE_RATING_ANTERIEURE5") = strDatePrecedent5

                    'initialiser la note client N-5
                    drwClientData.Item("CLI_RATING_ANTERIEUR5") = strRatingPrecedent5

                    drwClientData.Item("NOTICE") = strNOTICE

                    drwClientData.Item("Rapport") = strAvecRapport

                End If


                ' The row joins the table behind the grid's DataView, so the grid shows it once
                ' loading ends.
                TryCast(gcFrame2PortClients.DataSource, DataView).Table.Rows.Add(drwClientData)

                'Incrémenter le nombre de rangs dans la grille
                intTaille = intTaille + 1

                ' IndexOf runs after Rows.Add, so it gives the row's final position in the grid
                ' table. If an ID occurs more than once, the last match wins.
                If CInt(drwClientData.Item("ID_CLIENT")) = gintIdElementSelectionne Then
                    'Récupérer le row de l'ID sélectionné
                    bytRowSelect = TryCast(gcFrame2PortClients.DataSource, DataView).Table.Rows.IndexOf(drwClientData)

                    'Initialiser le flag de présence de l'ID dans la grille
                    blnAucunEnregFlag = True

                End If
            Next drwClient

            'remettre la variable à faux pour exécuter un code particulier dans grid1_row_enter
            TryCast(gcFrame2PortClients.DataSource, DataView).Table.EndLoadData()
            ' Reset only after EndLoadData, so the row-enter code runs again once the table is
            ' complete.
            blnGrilleEnCoursDeChargement = False

        End If

        ' This counts the grid's table, not the query result, so it also covers a query that
        ' returned Nothing or no rows.
        If TryCast(gcFrame2PortClients.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2PortClients, "Aucun élément sélectionné.", True)

            ' Initialiser l'ID sélectionné
            gintIdElementSelectionne = -1

            ' Initialiser le flag d'absence d'enregistrements
            blnAucunEnregistrement = True
        Else

            DataGridAfficherPanelAucunElements(False, gcFrame2PortClients, "Aucun élément sélectionné.", True)

            ' Rétablir le rapport
            If gintActiverCofaceRating = 1 Then

                RechercheGriserRapport(False)

            End If


        End If

        ' Si aucun enregistrements trouvés
        If blnAucunEnregistrement Then
            ' The empty state shows a red status, and the rating graph button is turned off just
            ' below.
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red)

            'Griser le graphique
            If gintActiverCofaceRating = 1 Then
                ToolbarActiverBouton(bbiBarreDOutilPortefeuilleClientsGraphique, False)
                RechercheGriserRapport(True)
            End If

        Else

            ' Column visibility changes only when rows exist. With an empty result, the columns
            ' keep their previous visibility.
            If gintActiverCofaceRating = 1 Then
                colPortClientsFrame2GrilleRAPPORT.Visible = True
                colPortClientsFrame2GrilleCLI_TENDANCE.Visible = True
                colPortClientsFrame2GrilleCLI_RATING.Visible = True
                colPortClientsFrame2GrilleNOTICE.Visible = True
            Else

                colPortClientsFrame2GrilleRAPPORT.Visible = False
                colPortClientsFrame2GrilleCLI_TENDANCE.Visible = False
                colPortClientsFrame2GrilleCLI_RATING.Visible = False
                colPortClientsFrame2GrilleNOTICE.Visible = False

            End If

            ' -1 means no client is selected yet, so the top row gets focus and supplies the new
            ' ID. When an ID is set but was not found during the load, neither branch runs, and
            ' both the focus and gintIdElementSelectionne stay as they were.
            If gintIdElementSelectionne = -1 Then
                DataGridSelectionnerPremiereLigneVisible(gvFrame2PortClients)

                ' The returned Object is converted implicitly to the Integer ID.
                gintIdElementSelectionne = gvFrame2PortClients.GetFocusedRowCellValue(gvFrame2PortClients.Columns("ID_CLIENT"))
            ElseIf blnAucunEnregFlag Then
                ' On a trouvé l'id à charger dans la grille
                gvFrame2PortClients.FocusedRowHandle = gvFrame2PortClients.GetRowHandle(bytRowSelect)
                ' bytRowSelect is a position in the DataTable, while GetRowHandle takes a visible
                ' index. The two match only while the view is not sorted, grouped or filtered.
                gvFrame2PortClients.SelectRow(gvFrame2PortClients.GetRowHandle(bytRowSelect))
                gintIdElementSelectionne = gvFrame2PortClients.GetFocusedRowCellValue(gvFrame2PortClients.Columns("ID_CLIENT"))
            End If

            ' intTaille counts only the rows added by this call. For example, 42 added rows give
            ' "42" followed by the translated "client(s) sélectionné(s).".
            StatusBarChangerTexte(CStr(intTaille) & " " & Traduire("client(s) sélectionné(s)."), Brushes.Black)

            'Dégriser le graphique
            If gintActiverCofaceRating = 1 Then
                ' Turned back on only when rows exist and rating is on.
                ToolbarActiverBouton(bbiBarreDOutilPortefeuilleClientsGraphique, True)
            End If

            'Afficher le détail

            DetailMAJDetail()

        End If
    End Sub

#End Region

#Region "Déclaration des grilles et des colonnes"

#End Region

#End Region

End Module
