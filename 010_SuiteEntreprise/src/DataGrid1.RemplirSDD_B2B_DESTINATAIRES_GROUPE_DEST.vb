' Fills two DevExpress grids of the SEPA B2B direct debit module from database queries: a list of
' debtors and a list of debit lines for a group of debtors. Each routine loads its source rows
' into DataTableGrid, then copies each one into a new row of the DataTable behind the grid's
' DataView, between BeginLoadData and EndLoadData. It then restores the selection held in
' General.gintIdElementSelectionne, writes the focused row's ID_DEST back into it and updates the
' status bar. The debtor routine also fetches per-debtor counts of accounts, groups and active
' mandates into side views sorted on ID_DEST, and optional ratings keyed by SIREN. Both routines
' end with DetailMAJDetail unless the grid is left empty.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns

Partial Module DataGrid1

#Region "DECLARATION GRID SDD_B2B_DESTINATAIRES"
#End Region

#Region "DECLARATION GRID SDD_B2B_GROUPE_DEST"
#End Region

#Region "SDD_B2B_DESTINATAIRES"

    ''' <summary>
    ''' Builds one grid row per row of DataTableGrid, which comes from the default grouped query or
    ''' from strRequeteSQL. Each row is then enriched from three count views, NBCOMPTES, NBGROUPES
    ''' and NBMANDAT, each looked up by ID_DEST. When General.gintActiverCofaceRating is 1, the row
    ''' also gets a report flag and the rating columns. New rows are appended to the table behind
    ''' gcFrame2SDD_B2BDestinataires's DataView.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSDD_B2B_DESTINATAIRES(Optional ByVal strRequeteSQL As String = Nothing)

        Dim rowDestinataire As DataRow
        Dim rowDestinataireRow As DataRow = Nothing
        Dim dtView As DataTable
        Dim dvTable As DataView
        Dim BlnBanqueNonExistante As Boolean = False
        Dim intIndexRecherche As Integer = 0 ' Contient l'index de l'element dans le dataview
        Dim intCompteNOMBRE_COMPTE As Integer
        Dim intNbDestinataireDisponibles As Integer
        Dim intCompteurPrelevement As Integer
        Dim sSQL As String = ""
        Dim sCols As String = ""
        Dim dtViewMANDAT As DataTable = New DataTable
        Dim dvTableMANDAT As DataView = Nothing
        Dim DestCodeMandat As String = ""
        ' Récupération du nombre des groupes de prélèvements
        Dim dtViewGROUPE As DataTable = New DataTable
        Dim dvTableGROUPE As DataView = Nothing
        Dim intNBGROUPE As Integer = -1
        Dim intCompteNOMBRE_GROUPE As Integer = 1
        Dim intNbGroupeDisponibles As Integer = 0
        Dim intCompteurGroupes As Integer
        Dim intIndexSelectionne As Integer
        Dim blnElementSelectionneTrouve As Boolean
        Dim sSQL_MANDAT As String
        Dim DTMandatsSDD_B2B_DESTINATAIRES As DataTable = New DataTable
        Dim dvMandatsSDD_B2B_DESTINATAIRES As DataView = Nothing

        ' In VB a String compared with Nothing also equals "", so an empty query string also
        ' selects this default query. FIRST() keeps one value per ID_DEST group, so a debtor with
        ' several accounts still yields a single row that carries one account's bank, IBAN, repère
        ' and mandate.
        If strRequeteSQL = Nothing Then
            sCols = " SELECT " &
                    "Destinataire.ID_DEST AS ID_DEST, " &
                    " FIRST(Destinataire.ID_DEST) AS Images, " &
                    " FIRST(Destinataire.DEST_CODE) AS DEST_CODE, " &
                    "FIRST(Destinataire.DEST_RS) AS DEST_RS, " &
                    "FIRST(Destinataire.DEST_SIREN) AS DEST_SIREN, " &
                    "FIRST(DOMICILIATION_Destinataire.DOD_AGENCE) AS DOD_AGENCE, " &
                    "FIRST(DOMICILIATION_Destinataire.DOD_IBAN) AS DOD_IBAN, " &
                    "FIRST(Destinataire.DEST_CODEPAYS) AS DEST_CODEPAYS, " &
                    "First(REPERE_DESTINATAIRE.DEST_REPERE) AS DEST_REPERE, " &
                    "FIRST(Banque.BQE_NOM) AS BQE_NOM, " &
                    "FIRST(MANDAT.ID_MANDAT) AS ID_MANDAT, " &
                    "FIRST(MANDAT.MANDAT_TERMINE) AS MANDAT_TERMINE " &
                    "FROM ((((Destinataire " &
                    "INNER JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST) " &
                    "INNER JOIN BANQUE ON DOMICILIATION_DESTINATAIRE.ID_BANQUE = BANQUE.ID_BANQUE) " &
                    "INNER JOIN SOCIETE_DESTINATAIRE ON DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST) " &
                    "LEFT JOIN MANDAT ON DOMICILIATION_DESTINATAIRE.DOD_CODE = MANDAT.DOD_CODE) " &
                    "LEFT JOIN REPERE_DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.DOD_CODE = REPERE_DESTINATAIRE.DOD_CODE " &
                    "WHERE SOCIETE_Destinataire.SOC_CODE=" & General.gintSocieteSelectionne & " " &
                    "GROUP BY Destinataire.ID_DEST;"
        End If

        If strRequeteSQL = Nothing Then
            ' Whichever query is used, the loop below reads ID_DEST, DEST_CODE, DEST_RS,
            ' DEST_SIREN, DEST_CODEPAYS, BQE_NOM, DOD_AGENCE, DOD_IBAN and DEST_REPERE. A custom
            ' strRequeteSQL must therefore return these columns too.
            DataTableGrid = TurboDLL.BaseDeDonnees.RecupererDonneesBase(sCols, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), True, Nothing, -1, Nothing, Nothing)
        End If

#Region "NBCOMPTES"
        '--- Récupération du nombre de comptes suivant ID_DEST dans CMPT 
        sSQL = "SELECT " & _
                        "Destinataire.ID_DEST As ID_DEST, " & _
                        "Count(DOMICILIATION_Destinataire.DOD_CODE) As NBCOMPTES " & _
                        "FROM Destinataire, " & _
                        "DOMICILIATION_Destinataire, " & _
                        "SOCIETE_Destinataire, " & _
                        "Banque " & _
                        "WHERE " & _
                        "DOMICILIATION_Destinataire.ID_DEST=Destinataire.ID_DEST " & _
                        "AND SOCIETE_Destinataire.ID_DEST=Destinataire.ID_DEST " &
                        "AND Banque.ID_BANQUE=DOMICILIATION_Destinataire.ID_BANQUE " &
                        "AND SOCIETE_Destinataire.SOC_CODE=" & General.gintSocieteSelectionne & " " &
                        "GROUP BY Destinataire.ID_DEST;"

        ' Counts the bank domiciliations of each debtor of the selected company. Debtors with no
        ' domiciliation are missing from the result and take the default of 1 further down.
        dtView = TurboDLL.BaseDeDonnees.RecupererDonneesBase(sSQL, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), True, Nothing, -1, Nothing, Nothing)
        dvTable = New DataView(dtView)
        ' DataView.Find searches on the Sort key, so this sort on ID_DEST is what makes the
        ' per-row lookup in the loop possible.
        dvTable.Sort = "ID_DEST"

#End Region
#Region "NBGROUPES"
        '--- Récupération du nombre de groupes suivant ID_DEST dans CMPT 
        Dim sSQLGroupe As String
        ' Counts the REPERE_DESTINATAIRE rows (groups) of each debtor of the selected company. A
        ' debtor with no group has no row here, and Find then returns -1.
        sSQLGroupe = "SELECT " & _
                        "Destinataire.ID_DEST As ID_DEST, " & _
                        "Count(REPERE_DESTINATAIRE.DEST_REPERE) As NBGROUPES " & _
                        "FROM Destinataire, " & _
                        "REPERE_DESTINATAIRE, " & _
                        " SOCIETE_Destinataire " & _
                        "WHERE " & _
                        "REPERE_DESTINATAIRE.ID_DEST=Destinataire.ID_DEST " & _
                        "AND SOCIETE_Destinataire.ID_DEST=Destinataire.ID_DEST " & _
                        "AND SOCIETE_Destinataire.SOC_CODE=" & General.gintSocieteSelectionne & " " & _
                        "GROUP BY Destinataire.ID_DEST;"

        dtViewGROUPE = TurboDLL.BaseDeDonnees.RecupererDonneesBase(sSQLGroupe, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), True, Nothing, -1, Nothing, Nothing)
        dvTableGROUPE = New DataView(dtViewGROUPE)
        ' This sort is needed for the same reason: dvTableGROUPE.Find looks up ID_DEST on the sort
        ' key.
        dvTableGROUPE.Sort = "ID_DEST"

#End Region

#Region "MANDAT"
        '--- Récupération du nombre de MANDATS suivant ID_DEST dans mandat
        sSQL_MANDAT = "SELECT Destinataire.ID_DEST As ID_DEST, " & _
                        "Count(MANDAT.ID_MANDAT) As NBMANDAT  " & _
                        "FROM ((Destinataire " & _
                        "INNER JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST) " & _
                        "INNER JOIN SOCIETE_DESTINATAIRE ON DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST) " & _
                        "LEFT JOIN MANDAT ON DOMICILIATION_DESTINATAIRE.DOD_CODE = MANDAT.DOD_CODE " & _
                        "WHERE SOCIETE_Destinataire.SOC_CODE=" & General.gintSocieteSelectionne & " " & _
                        "AND MANDAT.MANDAT_TERMINE = False  " & _
                        "AND MANDAT_DATE_SIGN IS NOT NULL GROUP BY Destinataire.ID_DEST;"

        ' The mandate count keeps only mandates that are not terminated and have a signing date. A
        ' debtor whose mandates are all terminated or unsigned is absent from this view and ends
        ' up with ETAT_MANDAT 0.
        DTMandatsSDD_B2B_DESTINATAIRES = TurboDLL.BaseDeDonnees.RecupererDonneesBase(sSQL_MANDAT, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), True, Nothing, -1, Nothing, Nothing)
        dvMandatsSDD_B2B_DESTINATAIRES = New DataView(DTMandatsSDD_B2B_DESTINATAIRES)
        ' Sorted on ID_DEST so that Find in the loop can match each debtor's mandate count.
        dvMandatsSDD_B2B_DESTINATAIRES.Sort = "ID_DEST"
#End Region

#Region "COFACE_RATING"
        Dim strSQL As String
        Dim dvCofaceRating As DataView = Nothing
        ' The rating table is read only when the feature flag is 1. The lookup in the loop is
        ' guarded by the same test, so dvCofaceRating is never used while it is still Nothing.
        If General.gintActiverCofaceRating = 1 Then
            strSQL = "SELECT * FROM rating;"
            ' The view's sort on CLI_SIREN lets the later Find match a debtor by its DEST_SIREN
            ' value.
            dvCofaceRating = New DataView(TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.BaseDeDonnees.ListeBDD.COFACERATING, True, Nothing, -1, Nothing, Nothing), "", "CLI_SIREN", DataViewRowState.CurrentRows)
        End If
#End Region

        DestCodeMandat = ""
        If Not DataTableGrid Is Nothing Then
            ' BeginLoadData suspends notifications, index upkeep and constraint checks during the
            ' bulk insert. EndLoadData after the loop turns them back on.
            TryCast(gcFrame2SDD_B2BDestinataires.DataSource, DataView).Table.BeginLoadData()
            ' This flag stays True for the whole bulk insert and is reset to False right after
            ' EndLoadData.
            blnGrilleEnCoursDeChargement = True

            For Each rowDestinataireRow In DataTableGrid.Rows
                'Nouvelle ligne dans le DataGrid
                rowDestinataire = TryCast(gcFrame2SDD_B2BDestinataires.DataSource, DataView).Table.NewRow
                '#########################################################################
                '################## INFORMATION NOMBRE DE COMPTES  #######################
                '#########################################################################

                intIndexRecherche = dvTable.Find(rowDestinataireRow("ID_DEST"))

                ' Find returns -1 when the debtor has no NBCOMPTES row. Falling back to 1 sends
                ' that debtor into the single-account layout.
                If intIndexRecherche <> -1 Then
                    intCompteNOMBRE_COMPTE = CInt(dvTable(intIndexRecherche).Item("NBCOMPTES"))
                Else
                    intCompteNOMBRE_COMPTE = 1
                End If

                '#########################################################################
                '################## INFORMATION NOMBRE DE GROUPES  #######################
                '#########################################################################

                intIndexRecherche = dvTableGROUPE.Find(rowDestinataireRow("ID_DEST"))

                If intIndexRecherche <> -1 Then ' Alors il y a au moins un groupe
                    ' The count of 0, 1 or more groups chooses what NOM_GROUPE shows, further
                    ' down.
                    intNBGROUPE = CInt(dvTableGROUPE(intIndexRecherche).Item("NBGROUPES"))
                Else
                    intNBGROUPE = 0
                End If

                '#########################################################################
                '################## INFORMATION NOMBRE DE MANDATS  #######################
                '#########################################################################

                Dim NBMANDAT As Integer = 0

                intIndexRecherche = dvMandatsSDD_B2B_DESTINATAIRES.Find(rowDestinataireRow("ID_DEST"))

                If intIndexRecherche <> -1 Then ' Alors il y a au moins un Mandat
                    ' Any non-zero count of active signed mandates becomes ETAT_MANDAT 2. Zero
                    ' becomes 0.
                    NBMANDAT = CInt(dvMandatsSDD_B2B_DESTINATAIRES(intIndexRecherche).Item("NBMANDAT"))
                Else
                    NBMANDAT = 0
                End If


                Dim sRAPPORT As String = ""
                '---verifier si on a un rapport pour le dest_siren
                If General.gintActiverCofaceRating = 1 Then 'si l icone est activé
                    ' Only a debtor with a non-empty SIREN is searched for in the archived rating
                    ' reports. A debtor without a SIREN gets an empty RAPPORT, just as it does
                    ' when the feature is off.
                    If Not TurboDLL.General.IsEmpty(rowDestinataireRow.Item("DEST_SIREN"), True) Then 'si on a un siren
                        Dim blnFound As Boolean = CofaceRating1.CofaceRatingVeriferPresenceRapportXMLArchive(CStr(rowDestinataireRow.Item("DEST_SIREN")), Nothing)
                        If blnFound = True Then
                            ' "1" marks the RAPPORT column when an archived report exists for this
                            ' SIREN.
                            sRAPPORT = "1"
                        Else
                            sRAPPORT = ""
                        End If
                    Else
                        sRAPPORT = ""
                    End If
                Else
                    sRAPPORT = ""
                End If

                '############################ L'ELEMENT AFFICHE EST UNE LIGNE  DESTINATAIRE

                If intCompteNOMBRE_COMPTE <= 1 Then
                    ' Single-account layout (count 0 or 1): the bank, agency and IBAN fields show
                    ' the real values from the grouped row, and IMAGE is "0".
                    rowDestinataire("ID_DEST") = rowDestinataireRow("ID_DEST")
                    rowDestinataire("IMAGE") = "0"
                    rowDestinataire("DEST_CODE") = rowDestinataireRow("DEST_CODE")
                    rowDestinataire("DEST_RS") = rowDestinataireRow("DEST_RS")
                    rowDestinataire("DEST_CODEPAYS") = rowDestinataireRow("DEST_CODEPAYS")
                    rowDestinataire("BQE_NOM") = rowDestinataireRow("BQE_NOM")
                    rowDestinataire("DOD_AGENCE") = rowDestinataireRow("DOD_AGENCE")
                    rowDestinataire("DEST_SIREN") = rowDestinataireRow("DEST_SIREN")
                    ' A DBNull IBAN is shown as an empty string. Any other value is formatted by
                    ' GeneralFormaterIbanBban before display.
                    If rowDestinataireRow("DOD_IBAN") IsNot System.DBNull.Value Then
                        rowDestinataire("DOD_IBAN") = General.GeneralFormaterIbanBban(CStr(rowDestinataireRow("DOD_IBAN")), 1, "FR")
                    Else
                        rowDestinataire("DOD_IBAN") = ""
                    End If
                    rowDestinataire("RAPPORT") = sRAPPORT

                    If NBMANDAT = 0 Then
                        rowDestinataire("ETAT_MANDAT") = 0
                    Else
                        rowDestinataire("ETAT_MANDAT") = 2
                    End If

                    If intNBGROUPE = 0 Then ' Le destinataire ne fait partie d'aucun groupe
                        rowDestinataire("NOM_GROUPE") = ""
                    ElseIf intNBGROUPE = 1 Then
                        ' With exactly one group, the DEST_REPERE that FIRST() returned is that
                        ' group's name. With 2 or more, the cell shows "-- Multiples --" instead.
                        rowDestinataire("NOM_GROUPE") = TurboDLL.General.TransformeCStr(rowDestinataireRow("DEST_REPERE"), False, True)
                    Else
                        rowDestinataire("NOM_GROUPE") = "-- Multiples --"
                    End If
                Else
                    ' Multi-account layout: IMAGE is "1" and the bank columns show placeholders,
                    ' since FIRST() kept only one of the accounts. With 3 accounts, DOD_AGENCE
                    ' reads "-- Multiples (3 comptes) --".
                    rowDestinataire("ID_DEST") = rowDestinataireRow("ID_DEST")
                    rowDestinataire("IMAGE") = "1"
                    rowDestinataire("DEST_CODE") = rowDestinataireRow("DEST_CODE")
                    rowDestinataire("DEST_RS") = rowDestinataireRow("DEST_RS")
                    rowDestinataire("DEST_CODEPAYS") = rowDestinataireRow("DEST_CODEPAYS")

                    rowDestinataire("BQE_NOM") = "-- Multiples --"
                    rowDestinataire("DOD_AGENCE") = "-- Multiples (" & intCompteNOMBRE_COMPTE & " comptes) --"
                    rowDestinataire("DOD_IBAN") = "-- Multiples --"
                    rowDestinataire("DEST_SIREN") = rowDestinataireRow("DEST_SIREN")
                    rowDestinataire("RAPPORT") = sRAPPORT

                    If NBMANDAT = 0 Then
                        rowDestinataire("ETAT_MANDAT") = 0
                    Else
                        rowDestinataire("ETAT_MANDAT") = 2
                    End If

                    If intNBGROUPE = 0 Then ' Le destinataire ne fait partie d'aucun groupe
                        rowDestinataire("NOM_GROUPE") = ""
                    ElseIf intNBGROUPE = 1 Then
                        rowDestinataire("NOM_GROUPE") = TurboDLL.General.TransformeCStr(rowDestinataireRow("DEST_REPERE"), False, True)
                    Else
                        rowDestinataire("NOM_GROUPE") = "-- Multiples --"
                    End If
                End If
                '#########################################################################
                '##################  INFORMATION DU RATING SI COFACE  ####################
                '#########################################################################
                If General.gintActiverCofaceRating = 1 Then
                    ' When the SIREN has no rating row, Find returns -1 and DEST_RATING and
                    ' DEST_TENDANCE stay unset.
                    Dim intIndex As Integer = dvCofaceRating.Find(rowDestinataireRow.Item("DEST_SIREN"))
                    If intIndex >= 0 Then
                        rowDestinataire("DEST_RATING") = dvCofaceRating(intIndex)("CLI_RATING")
                        rowDestinataire("DEST_TENDANCE") = dvCofaceRating(intIndex)("CLI_TENDANCE")
                    End If
                End If

                'Ajout de la ligne destinataire dans le DataGrid
                TryCast(gcFrame2SDD_B2BDestinataires.DataSource, DataView).Table.Rows.Add(rowDestinataire)

                'Récupération de la ligne à afficher en nouveau sélectionnée
                If CInt(rowDestinataire("ID_DEST")) = General.gintIdElementSelectionne Then
                    ' This index is the row's position in the underlying DataTable. After the
                    ' load, GetRowHandle turns it into the grid handle that gets focused and
                    ' selected.
                    intIndexSelectionne = TryCast(gcFrame2SDD_B2BDestinataires.DataSource, DataView).Table.Rows.IndexOf(rowDestinataire)
                    blnElementSelectionneTrouve = True
                End If

                ' Counts the source rows copied in this call, for the status bar text.
                intNbDestinataireDisponibles += 1

            Next
            TryCast(gcFrame2SDD_B2BDestinataires.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        ' When the grid table ends up with no rows, the empty panel is shown, the stored selection
        ' is reset to -1 and a red status is set. The method then returns before DetailMAJDetail
        ' runs.
        If TryCast(gcFrame2SDD_B2BDestinataires.DataSource, DataView).Table.Rows.Count = 0 Then
            Call DataGridAfficherPanelAucunElements(True, gcFrame2SDD_B2BDestinataires, "Aucun élément sélectionné.", True)
            General.gintIdElementSelectionne = -1
            Call StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            Call DataGridAfficherPanelAucunElements(False, gcFrame2SDD_B2BDestinataires, "Aucun élément sélectionné.", True)
            'Affichage de l'élément en cours
            If General.gintIdElementSelectionne = -1 Then
                ' With no stored selection, the first visible row gets focus. When the stored ID
                ' was not among the loaded rows, the focus is left as the view sets it.
                DataGridSelectionnerPremiereLigneVisible(gvFrame2SDD_B2BDestinataires)
            ElseIf blnElementSelectionneTrouve Then
                gvFrame2SDD_B2BDestinataires.FocusedRowHandle = gvFrame2SDD_B2BDestinataires.GetRowHandle(intIndexSelectionne)
                gvFrame2SDD_B2BDestinataires.SelectRow(gvFrame2SDD_B2BDestinataires.GetRowHandle(intIndexSelectionne))
            End If
            '###########################################################################
            '######################USE RATING ONOF######################################
            '###########################################################################
            If General.gintActiverCofaceRating = 1 Then
                ' The report, trend and rating columns are shown only when the rating feature is
                ' on, which matches the columns filled in the loop.
                colSDD_B2B_DestinatairesFrame2GrilleRAPPORT.Visible = True
                colSDD_B2B_DestinatairesFrame2GrilleTendance.Visible = True
                colSDD_B2B_DestinatairesFrame2GrilleRating.Visible = True
            Else
                colSDD_B2B_DestinatairesFrame2GrilleRAPPORT.Visible = False
                colSDD_B2B_DestinatairesFrame2GrilleTendance.Visible = False
                colSDD_B2B_DestinatairesFrame2GrilleRating.Visible = False
            End If

            ' Reading ID_DEST back from the focused row keeps the global selection in line with
            ' what the grid actually shows. This matters most after the fallback to the first
            ' visible row.
            General.gintIdElementSelectionne = CInt(gvFrame2SDD_B2BDestinataires.GetFocusedRowCellValue("ID_DEST"))

            Call StatusBarChangerTexte(intNbDestinataireDisponibles & " " & TurboDLL.General.Traduire("destinataire(s)") & " " & TurboDLL.General.Traduire("disponible(s)") & ".", Brushes.Black, Nothing, False, False)

        End If

        DetailMAJDetail()
    End Sub
#End Region

#Region "SDD_B2B_GROUPE_DEST"

    ''' <summary>
    ''' Fills the direct-debit grid of a debtor group, with one grid row per row returned by
    ''' strRequeteSQL. Along the way it sums DEST_MONTANT and counts the distinct debtors for the
    ''' status bar.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSDD_B2B_GROUPE_DEST(Optional ByVal strRequeteSQL As String = Nothing)

        Dim blnElementSelectionneTrouve As Boolean = False
        Dim intIndexSelectionne As Integer
        Dim intCompteurPrelevement, _
            intCompteDestinataires As Integer
        Dim dDD_MONTANTtotal As Double = 0
        Dim rowWork As DataRow
        Dim rowDestinataire As DataRow
        Dim ACT_BanqueSelectionneRowPrincipale_Restante As Integer = 0
        Dim ACT_BanqueSelectionneRowPrincipale_Totale As Integer = 0
        Dim blnBanqueDejaAffichee As Boolean
        Dim intIndexBanqueSelectionne As Integer
        Dim strFiltreMontant As String
        Dim intCompteNOMBRE_COMPTE As Integer
        Dim dvTable As DataView
        Dim intPresence As Integer = 0
        Dim strMessageBarre As String

        intCompteurPrelevement = 0
        intCompteDestinataires = 0
        intIndexSelectionne = 0
        blnBanqueDejaAffichee = False

        ' As above, a query of "" also counts as Nothing here. In that case DataTableGrid, which
        ' must already exist, is only emptied, so no grid rows are added.
        If strRequeteSQL <> Nothing Then
            DataTableGrid = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid.BeginLoadData()
            DataTableGrid.Clear()
            DataTableGrid.EndLoadData()
        End If

        '#########################################################################
        '##################     REMPLISSAGE DE LA GRILLE    ######################
        '#########################################################################

        If Not DataTableGrid Is Nothing Then
            If DataTableGrid.Rows.Count > 0 Then
                TryCast(gcFrame2SDD_B2BGroupeDeDest.DataSource, DataView).Table.BeginLoadData()
                blnGrilleEnCoursDeChargement = True

                For Each rowWork In DataTableGrid.Rows

                    rowDestinataire = TryCast(gcFrame2SDD_B2BGroupeDeDest.DataSource, DataView).Table.NewRow
                    ' ID_LIGNE takes the ID_DEST value. The selection match below compares
                    ' ID_LIGNE against the stored ID.
                    rowDestinataire("ID_LIGNE") = rowWork("ID_DEST")
                    rowDestinataire("DEST_CODE") = rowWork("DEST_CODE")
                    rowDestinataire("DD_RS") = rowWork("DEST_RS")
                    rowDestinataire("DEST_CODEPAYS") = rowWork("DEST_CODEPAYS")
                    rowDestinataire("BQE_NOM") = rowWork("BQE_NOM")
                    ' The grid amount is formatted to 2 decimals and converted back to Double. The
                    ' total below adds up the raw DEST_MONTANT values instead.
                    rowDestinataire("DD_MONTANT") = CDbl(TurboDLL.General.FormaterMontant(CStr(rowWork("DEST_MONTANT")), 2))
                    rowDestinataire("DD_AGENCE") = rowWork("DOD_AGENCE")
                    If rowWork("DOD_IBAN") IsNot System.DBNull.Value Then
                        rowDestinataire("DOD_IBAN") = General.GeneralFormaterIbanBban(CStr(rowWork("DOD_IBAN")), 1, "FR")
                    Else
                        rowDestinataire("DOD_IBAN") = ""
                    End If
                    rowDestinataire("DEST_REF_ID") = rowWork("DEST_REF_ID")
                    rowDestinataire("ID_DEST") = rowWork("ID_DEST")
                    rowDestinataire("DOD_CODE") = rowWork("DOD_CODE")
                    rowDestinataire("DD_REPERE") = rowWork("DEST_REPERE")

                    ' The boolean DEST_AUTO becomes the text "auto" or an empty string in the
                    ' DD_AUTO column.
                    If DirectCast(rowWork("DEST_AUTO"), Boolean) Then
                        rowDestinataire("DD_AUTO") = "auto"
                    Else
                        rowDestinataire("DD_AUTO") = ""
                    End If
                    rowDestinataire("DD_RI") = rowWork("DEST_RI")
                    rowDestinataire("ID_BANQUE") = rowWork("ID_BANQUE")
                    TryCast(gcFrame2SDD_B2BGroupeDeDest.DataSource, DataView).Table.Rows.Add(rowDestinataire)


                    intCompteurPrelevement += 1

                    ' Example: amounts 100, 50 and 25.5 give a total of 175.5, which is formatted
                    ' to 2 decimals only in the status message.
                    dDD_MONTANTtotal += CDbl(rowWork("DEST_MONTANT"))


                    'Contrôle de la ligne à afficher en nouveau sélectionnée
                    If CInt(rowDestinataire("ID_LIGNE")) = General.gintIdElementSelectionne Then
                        ' This is the row's position in the underlying DataTable, which
                        ' GetRowHandle converts to a grid handle after loading.
                        intIndexSelectionne = TryCast(gcFrame2SDD_B2BGroupeDeDest.DataSource, DataView).Table.Rows.IndexOf(rowDestinataire)
                        blnElementSelectionneTrouve = True
                    End If

                Next
                TryCast(gcFrame2SDD_B2BGroupeDeDest.DataSource, DataView).Table.EndLoadData()
                blnGrilleEnCoursDeChargement = False

                '#########################################################################
                '##################     COMPTE LE NBR DE DEST  ###########################
                '#########################################################################

                dvTable = New DataView(DataTableGrid)
                ' Sorting on ID_DEST puts all rows of one debtor next to each other, and the
                ' distinct-debtor count below relies on that.
                dvTable.Sort = "ID_DEST"

                Dim rowTempo As DataRow
                ' strDest starts at 0, so the first row counts as a new debtor whenever its
                ' ID_DEST is not 0.
                Dim strDest As Integer
                ' A debtor is counted each time ID_DEST differs from the previous row of the sorted
                ' view, so rows of one debtor are adjacent. IDs 5,7,5 give 2 debtors.
                For Each rowView As DataRowView In dvTable
                    rowTempo = rowView.Row
                    If strDest <> CInt(rowTempo("ID_DEST")) Then
                        intCompteDestinataires += 1
                    End If
                    strDest = CInt(rowTempo("ID_DEST"))
                Next
            End If
        End If

#Region "GRILLE VIDE"
        ' An empty grid shows the panel, resets the stored selection to -1 and exits. The status
        ' message and DetailMAJDetail are then skipped.
        If TryCast(gcFrame2SDD_B2BGroupeDeDest.DataSource, DataView).Table.Rows.Count = 0 Then
            'Affichage du panel vide
            Call DataGridAfficherPanelAucunElements(True, gcFrame2SDD_B2BGroupeDeDest, "Aucun élément sélectionné.", True)
            General.gintIdElementSelectionne = -1
            Call StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            'Affichage de l'élément en cours
            Call DataGridAfficherPanelAucunElements(False, gcFrame2SDD_B2BGroupeDeDest, "Aucun élément sélectionné.", True)

            If General.gintIdElementSelectionne = -1 Then
                ' With no stored selection, the first visible row is focused. A stored ID that
                ' matched a loaded row is focused and selected again.
                DataGridSelectionnerPremiereLigneVisible(gvFrame2SDD_B2BGroupeDeDest)
            ElseIf blnElementSelectionneTrouve Then
                gvFrame2SDD_B2BGroupeDeDest.FocusedRowHandle = gvFrame2SDD_B2BGroupeDeDest.GetRowHandle(intIndexSelectionne)
                gvFrame2SDD_B2BGroupeDeDest.SelectRow(gvFrame2SDD_B2BGroupeDeDest.GetRowHandle(intIndexSelectionne))
            End If
        End If
#End Region

        ' ID_DEST and ID_LIGNE hold the same value for every row here, so reading ID_DEST from the
        ' focused row writes back the ID that the selection logic matched on.
        General.gintIdElementSelectionne = CInt(gvFrame2SDD_B2BGroupeDeDest.GetFocusedRowCellValue("ID_DEST"))

        ' Example: three rows for debtors 5, 7 and 5 give "3 … 2 …" followed by the total
        ' formatted to 2 decimals.
        strMessageBarre = intCompteurPrelevement & " " & TurboDLL.General.Traduire("prélèvement(s) SEPA concernant") & " " & intCompteDestinataires & " " & TurboDLL.General.Traduire("destinataire(s) pour un montant total de") & " " & TurboDLL.General.FormaterMontant(CStr(dDD_MONTANTtotal), 2) & " " & TurboDLL.General.Traduire("Euros.")
        If General.gblnAfficherEquivalent = True Then
            ' The FRF equivalent multiplies the euro total by General.ValeurEuro and is added only
            ' when gblnAfficherEquivalent is True.
            strMessageBarre = strMessageBarre & TurboDLL.General.Traduire("Equivalent à") & " " & TurboDLL.General.FormaterMontant(CStr(dDD_MONTANTtotal * General.ValeurEuro), 2) & " FRF."
        End If

        Call StatusBarChangerTexte(strMessageBarre, Brushes.Black, Nothing, False, False)

        ' The detail area is refreshed only once the grid has rows and the focused ID has been
        ' stored.
        DetailMAJDetail()

    End Sub

#End Region

End Module
