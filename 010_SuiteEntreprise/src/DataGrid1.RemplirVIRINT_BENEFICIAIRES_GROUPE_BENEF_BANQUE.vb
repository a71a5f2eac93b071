Imports TurboDLL
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General
Imports TurboDLL.AccesModules.ListeModule
Imports System.Resources
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors

Partial Module DataGrid1


#Region "Remplissage Datagrid, rafraichir, entete, pied, etc ..."

    ''' <summary>
    ''' Fills the beneficiaries grid for the selected company, then restores the focused row, the
    ''' status bar and the detail panel. A caller's query replaces the default one, but it must
    ''' return the columns read below: ID_BENEF, BENEF_CODE, BENEF_RS, BENEF_CODEPAYS, BQE_NOM,
    ''' DOB_AGENCE, DOB_IBAN and DOB_TYPE.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridVIRINT_BENEFICIAIRES(Optional ByVal strRequeteSQL As String = Nothing)

        Dim blnIdElementSelectionneTrouve As Boolean
        Dim DataRowGrid As DataRow = Nothing
        Dim dtvBeneficiaire As DataTable
        Dim DataViewDetailBenef As DataView
        Dim DataRowNew As DataRow

        Dim intIndexLigneSelectionneTrouve As Integer = 0
        Dim idRow As Integer = 0

        Dim strChampGroupBy As String = ""
        Dim strRequete As String = ""

        dtvBeneficiaire = New DataTable
        DataViewDetailBenef = Nothing

        Dim lIndex As Integer = -1
        Dim lNbLignes As Integer = 1

        blnIdElementSelectionneTrouve = False

        'Requete SQL pour le datagrid
        If strRequeteSQL = Nothing Then
            ' The LEFT JOINs keep beneficiaries that have no domiciliation. GROUP BY with First()
            ' yields one row per beneficiary even when it has several accounts, so bank, branch
            ' and IBAN come from just one of them.
            strChampGroupBy = "SELECT Beneficiaire.ID_BENEF AS ID_BENEF, " & _
                "First(Beneficiaire.ID_BENEF) AS Images, " & _
                "FIRST(Beneficiaire.BENEF_CODE) AS BENEF_CODE, " & _
                "First(Beneficiaire.BENEF_RS) AS BENEF_RS, " & _
                "First(DOMICILIATION_Beneficiaire.DOB_AGENCE) AS DOB_AGENCE, " & _
                "First(DOMICILIATION_Beneficiaire.DOB_IBAN) AS DOB_IBAN, " & _
                "First(Beneficiaire.BENEF_CODEPAYS) AS BENEF_CODEPAYS, " & _
                "First(Banque.BQE_NOM) AS BQE_NOM, " & _
                "First(DOMICILIATION_Beneficiaire.DOB_TYPE) AS DOB_TYPE " & _
                "FROM (Beneficiaire INNER JOIN SOCIETE_BENEFICIAIRE ON BENEFICIAIRE.ID_BENEF=SOCIETE_BENEFICIAIRE.ID_BENEF) " & _
                "LEFT JOIN (DOMICILIATION_BENEFICIAIRE LEFT JOIN Banque ON DOMICILIATION_Beneficiaire.ID_BANQUE=Banque.ID_BANQUE) " & _
                "ON Beneficiaire.ID_BENEF=DOMICILIATION_Beneficiaire.ID_BENEF " & _
                "WHERE SOCIETE_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne & " " & _
                "GROUP BY Beneficiaire.ID_BENEF;"
        End If

        ' Si la requête passé en argument de la procédure n'est pas vide on ecrase l'ordre SQL par défaut
        If strRequeteSQL = Nothing Then
            DataTableGrid = RecupererDonneesBase(strChampGroupBy, ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)
        End If

        'Requete SQL pour le details bénéficiaire
        strRequete = "SELECT Beneficiaire.ID_BENEF As ID_BENEF, Count(DOMICILIATION_Beneficiaire.DOB_CODE) As NBCOMPTES " & _
        "FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, SOCIETE_Beneficiaire " & _
        "WHERE DOMICILIATION_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF " & _
        "AND SOCIETE_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF " & _
        "AND SOCIETE_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne & " " & _
        "GROUP BY Beneficiaire.ID_BENEF;"
        ' This count uses inner joins, so a beneficiary with no domiciliation gets no row here.
        ' Find then returns -1, and that beneficiary is shown as a single-account one.
        dtvBeneficiaire = RecupererDonneesBase(strRequete, ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)

        DataViewDetailBenef = New DataView(dtvBeneficiaire)
        ' DataView.Find searches on the sort key, so this sort must stay on ID_BENEF for the
        ' lookup below.
        DataViewDetailBenef.Sort = "ID_BENEF"

        If Not DataTableGrid Is Nothing Then

            ' Rows are appended to the grid's own table, and nothing in this routine empties that
            ' table first. BeginLoadData must always be paired with the EndLoadData after the
            ' loop.
            TryCast(gcFrame2VirIntBeneficiaires.DataSource, DataView).Table.BeginLoadData()

            blnGrilleEnCoursDeChargement = True

            For Each DataRowGrid In DataTableGrid.Rows

                'Ajout d'une ligne au DataView qui est ensuite rempli par ce dernier 
                DataRowNew = TryCast(gcFrame2VirIntBeneficiaires.DataSource, DataView).Table.NewRow()

                ' lIndex and lNbLignes carry over between iterations, so both branches must set
                ' lNbLignes.
                lIndex = DataViewDetailBenef.Find(DataRowGrid("ID_BENEF"))
                If lIndex <> -1 Then
                    lNbLignes = DataViewDetailBenef(lIndex)("NBCOMPTES")
                Else : lNbLignes = 1
                End If

                If lNbLignes <= 1 Then
                    DataRowNew("ID_BENEF") = DataRowGrid("ID_BENEF")
                    DataRowNew("IMAGE") = "0"
                    DataRowNew("BENEF_CODE") = DataRowGrid("BENEF_CODE")
                    DataRowNew("BENEF_RS") = DataRowGrid("BENEF_RS")
                    DataRowNew("BENEF_CODEPAYS") = DataRowGrid("BENEF_CODEPAYS")

                    If DataRowGrid("BQE_NOM") IsNot DBNull.Value Then DataRowNew("BQE_NOM") = DataRowGrid("BQE_NOM") Else DataRowNew("BQE_NOM") = ""
                    If DataRowGrid("DOB_AGENCE") IsNot DBNull.Value Then DataRowNew("DOB_AGENCE") = DataRowGrid("DOB_AGENCE") Else DataRowNew("DOB_AGENCE") = ""
                    ' AndAlso keeps each DirectCast from running on DBNull. DOB_TYPE is read as a
                    ' String here and only converted to Integer for the formatter.
                    If DataRowGrid("DOB_IBAN") IsNot DBNull.Value AndAlso DirectCast(DataRowGrid("DOB_IBAN"), String) <> "" AndAlso
                    DataRowGrid("DOB_TYPE") IsNot DBNull.Value AndAlso DirectCast(DataRowGrid("DOB_TYPE"), String) <> "" AndAlso
                    DataRowGrid("BENEF_CODEPAYS") IsNot DBNull.Value AndAlso DirectCast(DataRowGrid("BENEF_CODEPAYS"), String) <> "" Then
                        DataRowNew("DOB_IBAN") = GeneralFormaterIbanBban(CType(DataRowGrid("DOB_IBAN"), String), CType(DataRowGrid("DOB_TYPE"), Integer), CType(DataRowGrid("BENEF_CODEPAYS"), String))
                    Else
                        DataRowNew("DOB_IBAN") = ""
                    End If
                Else
                    DataRowNew("ID_BENEF") = DataRowGrid("ID_BENEF")
                    DataRowNew("IMAGE") = "1"
                    DataRowNew("BENEF_CODE") = DataRowGrid("BENEF_CODE")
                    DataRowNew("BENEF_RS") = DataRowGrid("BENEF_RS")
                    DataRowNew("BENEF_CODEPAYS") = DataRowGrid("BENEF_CODEPAYS")
                    DataRowNew("BQE_NOM") = "-- Multiples --"
                    ' With 3 accounts this shows "-- Multiples (3 comptes) --".
                    DataRowNew("DOB_AGENCE") = "-- Multiples (" & lNbLignes & " comptes) --"
                    DataRowNew("DOB_IBAN") = "-- Multiples --"
                End If


                'Ajoute la ligne au DataView, qui est ensuite chargé dans le grid.
                TryCast(gcFrame2VirIntBeneficiaires.DataSource, DataView).Table.Rows.Add(DataRowNew)

                'Si c'est la ligne a selectionner alors on note
                If CType(DataRowNew("ID_BENEF"), Integer) = gintIdElementSelectionne Then
                    ' This is an index in the data source table. GetRowHandle turns it into a grid
                    ' row handle further down.
                    intIndexLigneSelectionneTrouve = TryCast(gcFrame2VirIntBeneficiaires.DataSource, DataView).Table.Rows.IndexOf(DataRowNew)
                    blnIdElementSelectionneTrouve = True
                End If

                'On incrémente l'index
                idRow = idRow + 1

            Next
            TryCast(gcFrame2VirIntBeneficiaires.DataSource, DataView).Table.EndLoadData()

            blnGrilleEnCoursDeChargement = False
        End If

        'Si le dataview est vide, on n'affiche aucun contrôle
        If TryCast(gcFrame2VirIntBeneficiaires.DataSource, DataView).Table.Rows.Count = 0 Then
            ' On an empty grid the selection is reset to -1 and the routine leaves before
            ' DetailMAJDetail runs.
            DataGridAfficherPanelAucunElements(True, gcFrame2VirIntBeneficiaires, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2VirIntBeneficiaires, "Aucun élément sélectionné.", True)
        End If

        'On va selectionner la ligne
        If gintIdElementSelectionne = -1 Then
            ' With no previous selection, the focus goes to the top row.
            DataGridSelectionnerPremiereLigneVisible(gvFrame2VirIntBeneficiaires)
        Else
            ' If the previous ID is no longer listed, the focus is left where it is. The line
            ' below then adopts whatever row has the focus.
            If blnIdElementSelectionneTrouve = True Then
                gvFrame2VirIntBeneficiaires.FocusedRowHandle = gvFrame2VirIntBeneficiaires.GetRowHandle(intIndexLigneSelectionneTrouve)
                gvFrame2VirIntBeneficiaires.SelectRow(gvFrame2VirIntBeneficiaires.GetRowHandle(intIndexLigneSelectionneTrouve))
            End If
        End If
        gintIdElementSelectionne = gvFrame2VirIntBeneficiaires.GetFocusedRowCellValue("ID_BENEF")

        ' idRow counts only the rows added by this call.
        StatusBarChangerTexte(idRow & " " & Traduire("bénéficiaire(s)") & " " & Traduire("disponible(s)") & "." _
                 , Brushes.Black, Nothing, False, False)


        'Mise a jour du bas de l'ecran car il ne se fait pas automatiquement
        DetailMAJDetail()

    End Sub

    ''' <summary>
    ''' Fills the transfer lines of a beneficiary group. Without a query, both the last result and
    ''' the grid's table are emptied, so the grid shows no row. That path needs DataTableGrid to
    ''' have been loaded by an earlier call. The
    ''' query must return the table-qualified columns BENEFICIAIRE.ID_BENEF,
    ''' DOMICILIATION_BENEFICIAIRE.DOB_CODE and Banque.ID_BANQUE.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridVIRINT_GROUPE_BENEF(Optional ByVal strRequeteSQL As String = Nothing)
        Dim blnIdElementSelectionneTrouve As Boolean
        Dim intColID As Integer = 0
        Dim leDevise As String = ""
        Dim LeNbDecimales As Integer = 2
        Dim lMontantTotalVir As Double = 0
        Dim idRow As Integer = 0
        Dim blnCumulableMontantDeviseFinal As Boolean = True
        Dim lIndexLigneSelectionneTrouve As Integer = 0
        Dim strResume As String
        Dim lNbComptes As Integer
        If strRequeteSQL <> Nothing Then
            'si strRequeteSQL n'est pas a vide alors on va chercher un resultat => _
            'sinon cette procedure sera juste appellé pour un rafraichissement d'affichage
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)
        Else
            'si strRequeteSQL est à vide alors on vide juste le dataview pour le rafraichir sans avoir à relancer de requete
            DataTableGrid.BeginLoadData()
            DataTableGrid.Clear()
            TryCast(gvFrame2VirIntGroupeDeBenef.DataSource, DataView).Table.Clear()
            DataTableGrid.EndLoadData()
        End If

        If Not DataTableGrid Is Nothing AndAlso DataTableGrid.Rows.Count > 0 Then


            'Pour chaque ligne trouvée on prepare une nouvelle ligne pour le DataView
            TryCast(gvFrame2VirIntGroupeDeBenef.DataSource, DataView).Table.BeginLoadData()

            blnGrilleEnCoursDeChargement = True

            For Each DataRowGrid As DataRow In DataTableGrid.Rows

                'Ajout d'une ligne au DataView qui est ensuite rempli par ce dernier 
                Dim DataRowNew As DataRow = TryCast(gvFrame2VirIntGroupeDeBenef.DataSource, DataView).Table.NewRow()

                ' ID_LIGNE and ID_BENEF both hold the beneficiary ID. The selection is matched on
                ' ID_LIGNE.
                DataRowNew("ID_LIGNE") = DataRowGrid("BENEFICIAIRE.ID_BENEF")
                DataRowNew("BENEF_CODE") = DataRowGrid("BENEF_CODE")
                DataRowNew("VIR_RS") = DataRowGrid("BENEF_RS")
                DataRowNew("BENEF_CODEPAYS") = DataRowGrid("BENEF_CODEPAYS")
                DataRowNew("BQE_NOM") = IIf(DataRowGrid("BQE_NOM") IsNot DBNull.Value, DataRowGrid("BQE_NOM"), "")
                DataRowNew("VIR_MONTANT") = DataRowGrid("BENEF_MONTANT")


                DataRowNew("VIR_AGENCE") = IIf(DataRowGrid("DOB_AGENCE") IsNot DBNull.Value, DataRowGrid("DOB_AGENCE"), "")
                If DataRowGrid("DOB_IBAN") IsNot DBNull.Value AndAlso DirectCast(DataRowGrid("DOB_IBAN"), String) <> "" AndAlso
                DataRowGrid("DOB_TYPE") IsNot DBNull.Value AndAlso DirectCast(DataRowGrid("DOB_TYPE"), String) <> "" AndAlso
                DataRowGrid("BENEF_CODEPAYS") IsNot DBNull.Value AndAlso DirectCast(DataRowGrid("BENEF_CODEPAYS"), String) <> "" Then
                    DataRowNew("DOB_IBAN") = GeneralFormaterIbanBban(CType(DataRowGrid("DOB_IBAN"), String), CType(DataRowGrid("DOB_TYPE"), Integer), CType(DataRowGrid("BENEF_CODEPAYS"), String))
                Else
                    DataRowNew("DOB_IBAN") = ""
                End If

                DataRowNew("BENEF_REF_OPE") = DataRowGrid("BENEF_REF_OPE")
                DataRowNew("ID_BENEF") = DataRowGrid("BENEFICIAIRE.ID_BENEF")
                DataRowNew("DOB_CODE") = IIf(DataRowGrid("DOMICILIATION_BENEFICIAIRE.DOB_CODE") IsNot DBNull.Value, DataRowGrid("DOMICILIATION_BENEFICIAIRE.DOB_CODE"), "")
                DataRowNew("VIR_REPERE") = DataRowGrid("BENEF_REPERE")
                DataRowNew("VIR_DEVISE") = DataRowGrid("BENEF_DEVISE")
                DataRowNew("VIR_NBDECIMALE") = DataRowGrid("BENEF_NBDECIMALE")

                ' A line without a bank gets 0 rather than DBNull.
                If DataRowGrid("Banque.ID_BANQUE") IsNot DBNull.Value Then DataRowNew("ID_BANQUE") = DataRowGrid("Banque.ID_BANQUE") Else DataRowNew("ID_BANQUE") = 0

                'on verifie si on peut additionner les montants des virements
                If blnCumulableMontantDeviseFinal = True Then
                    ' The first line sets the currency and the decimal count. The first line with
                    ' a different currency clears the flag, and the outer If keeps it cleared for
                    ' the rest of the loop. For example, EUR, EUR, USD gives no total in the
                    ' status bar.
                    Select Case leDevise
                        Case ""
                            leDevise = DataRowGrid("BENEF_DEVISE")
                            ' The decimal count always comes from the first line.
                            LeNbDecimales = DataRowGrid("BENEF_NBDECIMALE")

                        Case DirectCast(DataRowGrid("BENEF_DEVISE"), String)
                            blnCumulableMontantDeviseFinal = True

                        Case Else
                            blnCumulableMontantDeviseFinal = False
                    End Select


                End If

                'Ajoute la ligne au DataView, qui est ensuite chargé dans la grille.
                TryCast(gvFrame2VirIntGroupeDeBenef.DataSource, DataView).Table.Rows.Add(DataRowNew)

                'On incrémente l'index
                idRow = idRow + 1
                ' Every amount is summed whatever its currency. The total is shown only when the
                ' flag is still True.
                lMontantTotalVir = lMontantTotalVir + CDbl(DataRowGrid("BENEF_MONTANT"))

                'Si c'est la ligne a selectionner alors on note
                If CType(DataRowNew("ID_LIGNE"), Integer) = gintIdElementSelectionne Then
                    lIndexLigneSelectionneTrouve = TryCast(gvFrame2VirIntGroupeDeBenef.DataSource, DataView).Table.Rows.IndexOf(DataRowNew)
                    blnIdElementSelectionneTrouve = True
                End If
            Next
            TryCast(gvFrame2VirIntGroupeDeBenef.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False

            'Nombre de beneficiaire
            DataViewGrid = New DataView(DataTableGrid)
            DataViewGrid.Sort = "BENEFICIAIRE.ID_BENEF"
            Dim lLastBenefID As Integer
            ' Counts one each time the ID differs from the previous row's ID, in the table's own
            ' row order. lLastBenefID starts at 0.
            For Each DataRowGrid As DataRow In DataViewGrid.Table.Rows
                If lLastBenefID <> CInt(DataRowGrid("BENEFICIAIRE.ID_BENEF")) Then lNbComptes = lNbComptes + 1
                lLastBenefID = DataRowGrid("BENEFICIAIRE.ID_BENEF")
            Next

        End If

        'Si le dataview est vide, on n'affiche aucun contrôle
        If TryCast(gvFrame2VirIntGroupeDeBenef.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2VirIntGroupeDeBenef, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2VirIntGroupeDeBenef, "Aucun élément sélectionné.", True)
        End If


        'RETOUR EN HAUT DU DATAGRID
        If gintIdElementSelectionne = -1 Then
            DataGridSelectionnerPremiereLigneVisible(gvFrame2VirIntGroupeDeBenef)
        Else
            If blnIdElementSelectionneTrouve = True Then
                gvFrame2VirIntGroupeDeBenef.FocusedRowHandle = gvFrame2VirIntGroupeDeBenef.GetRowHandle(lIndexLigneSelectionneTrouve)
                gvFrame2VirIntGroupeDeBenef.SelectRow(gvFrame2VirIntGroupeDeBenef.GetRowHandle(lIndexLigneSelectionneTrouve))
            End If
        End If

        ' Same rule as the beneficiaries grid: the stored ID becomes the focused row's ID_LIGNE.
        gintIdElementSelectionne = gvFrame2VirIntGroupeDeBenef.GetFocusedRowCellValue("ID_LIGNE")

        'Affichage du texte
        strResume = idRow & " " & Traduire("virement(s) international(aux) sélectionné(s)")

        If blnCumulableMontantDeviseFinal = True Then
            ' For example, 3 lines of 100.50, 200 and 50.25 EUR with 2 decimals pass 350.75 and 2
            ' to FormaterMontant, followed by " EUR".
            strResume = strResume & " " & Traduire("pour un montant total de") & " " & FormaterMontant(CStr(lMontantTotalVir), LeNbDecimales) & " " & leDevise
        End If

        strResume = strResume & "."

        StatusBarChangerTexte(strResume, Brushes.Black, Nothing, False, False)

        'Mise en jour du bas de l'ecran car il ne se fait pas automatiquement
        DetailMAJDetail()

    End Sub

    ''' <summary>
    ''' Fills the banks grid from BANQUE, or from the caller's query, and looks up each bank's
    ''' country name in the separate PAYSDEVISE database.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridVIRINT_BANQUE(Optional ByVal strRequeteSQL As String = Nothing)
        Dim blnIdElementSelectionneTrouve As Boolean = False
        Dim DataTablePays As DataTable
        Dim DataViewPays As DataView
        Dim idRow As Integer = 0
        Dim lIndex As Integer = -1
        Dim lIndexLigneSelectionneTrouve As Integer = 0
        Dim strResume As String
        Dim blnRefuserModificationImage As Boolean = False
        Dim DataRowGrid As DataRow
        Dim DataRowNew As DataRow
        Dim dblTotal(1) As Double
        dblTotal(0) = 0
        dblTotal(1) = 0
        ' Past this point strRequeteSQL is never Nothing, so both branches below run the same
        ' query.
        If strRequeteSQL = Nothing Then
            strRequeteSQL = "SELECT * FROM BANQUE;"
        End If

        If strRequeteSQL = Nothing Then
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)
        End If

        'recupere la liste des pays utilisés par la devise de toutes les banques
        strRequeteSQL = "SELECT * FROM PAYS;"
        DataTablePays = RecupererDonneesBase(strRequeteSQL, ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)
        'tri le dataview par code ISO des pays
        DataViewPays = New DataView(DataTablePays)
        ' Find matches BQE_CODEPAYS against DEV_ISO_PAYS, so the sort must stay on that column.
        DataViewPays.Sort = "DEV_ISO_PAYS"

        If Not DataTableGrid Is Nothing Then
            'Pour chaque ligne trouvée on prepare une nouvelle ligne pour le DataView
            TryCast(gcFrame2VirIntBanques.DataSource, DataView).Table.BeginLoadData()

            blnGrilleEnCoursDeChargement = True

            For Each DataRowGrid In DataTableGrid.Rows
                'Ajout d'une ligne au DataView qui est ensuite rempli par ce dernier 
                DataRowNew = TryCast(gcFrame2VirIntBanques.DataSource, DataView).Table.NewRow()
                DataRowNew("ID_BANQUE") = DataRowGrid("ID_BANQUE")
                DataRowNew("IMAGE") = 0
                DataRowNew("BQE_NOM") = DataRowGrid("BQE_NOM")
                DataRowNew("BQE_CODEPAYS") = DataRowGrid("BQE_CODEPAYS")
                DataRowNew("BQE_AD1") = DataRowGrid("BQE_AD1")
                DataRowNew("BQE_AD2") = DataRowGrid("BQE_AD2")
                DataRowNew("BQE_AD3") = DataRowGrid("BQE_AD3")
                DataRowNew("BQE_BIC") = DataRowGrid("BQE_BIC")
                ' When the code is not found, BQE_PAYS is left unset on the new row.
                lIndex = DataViewPays.Find(DataRowGrid("BQE_CODEPAYS"))   'Recherche du pays dans le dataview
                'recupere le nom du pays si trouve
                If lIndex <> -1 Then DataRowNew("BQE_PAYS") = DataViewPays.Item(lIndex).Item("DEV_INTITULE_PAYS")

                'Ajoute la ligne au DataView, qui est ensuite chargé dans le grid.
                TryCast(gcFrame2VirIntBanques.DataSource, DataView).Table.Rows.Add(DataRowNew)

                'Si c'est la ligne a selectionner alors on note
                If CType(DataRowNew("ID_BANQUE"), Integer) = gintIdElementSelectionne Then
                    ' This data source index is converted with GetRowHandle when the focus is
                    ' restored.
                    lIndexLigneSelectionneTrouve = TryCast(gcFrame2VirIntBanques.DataSource, DataView).Table.Rows.IndexOf(DataRowNew)
                    blnIdElementSelectionneTrouve = True
                End If

            Next
            TryCast(gcFrame2VirIntBanques.DataSource, DataView).Table.EndLoadData()

            blnGrilleEnCoursDeChargement = False
        End If

        'Si le dataview est vide, on n'affiche aucun contrôle
        If TryCast(gcFrame2VirIntBanques.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2VirIntBanques, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2VirIntBanques, "Aucun élément sélectionné.", True)
        End If

        'On va selectionner la ligne
        If gintIdElementSelectionne = -1 Then
            DataGridSelectionnerPremiereLigneVisible(gvFrame2VirIntBanques)
        Else
            If blnIdElementSelectionneTrouve = True Then
                gvFrame2VirIntBanques.FocusedRowHandle = gvFrame2VirIntBanques.GetRowHandle(lIndexLigneSelectionneTrouve)
                gvFrame2VirIntBanques.SelectRow(gvFrame2VirIntBanques.GetRowHandle(lIndexLigneSelectionneTrouve))
            End If
        End If
        gintIdElementSelectionne = gvFrame2VirIntBanques.GetFocusedRowCellValue("ID_BANQUE")

        ' Unlike the other two grids, this count is the grid table's total row count, not the
        ' number of rows added by this call.
        strResume = TryCast(gcFrame2VirIntBanques.DataSource, DataView).Table.Rows.Count & " " & Traduire("banque(s).")
        StatusBarChangerTexte(strResume, Brushes.Black, Nothing, False, False)

        'Reactive le bouton
        Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", True)

        'Mise en jour du bas de l'ecran car il ne se fait pas automatiquement
        DetailMAJDetail()
    End Sub

#End Region

End Module
