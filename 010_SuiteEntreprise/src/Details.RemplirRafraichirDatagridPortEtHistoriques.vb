' Fills the detail grids of the selected element with its effects, transfers and direct debits.
' Each routine builds a SQL text from gintIdElementSelectionne and stores it in
' strRequeteSQlGrille. It runs the query through BaseDeDonnees.RecupererDonneesBase against the
' matching module database, then refills the DataTable behind a grid's DataView inside
' BeginLoadData/EndLoadData, copying columns one by one and turning acceptance codes into labels.
' The encaissement routine also looks up ratings in a second database and writes a count and total
' to the status bar. Callers must set the selected id first, and each grid must already be bound
' to a DataView whose table has the target columns.
Imports ClassImpression
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports DevExpress.XtraBars
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar

Partial Module Details

    ''' <summary>
    ''' Module-level copy of the SQL text used by whichever fill routine ran last; every routine
    ''' below overwrites it before querying, so its value depends on call order.
    ''' </summary>
    Private strRequeteSQlGrille As String

    ' Fonction de remplissage et actualisation de gcFrame1 : Historique du portefeuille
    Sub DetailRemplirRafraichirDatagridPORT_HISTORIQUE()
        ' Lists the effects of one remittance, where REE_NUM equals the selected id, into
        ' gcFrame3PortHistorique, translating EFF_ACCEPT codes and copying the rating only as
        ' data; Cpt is declared but never read.
        Dim DT_Requete As New DataTable
        Dim Cpt As Integer = 0
        Dim DO_Requete As System.Data.DataRow
        Dim DO_NewLigne As DataRow
        ' Requete SQL
        Dim RequeteSql As String
        ' Rows come back grouped by company name, with the largest amount first inside each name;
        ' the id is concatenated as a bare number, so it must be numeric.
        RequeteSql = "SELECT * FROM Effet WHERE Effet.REE_NUM=" & gintIdElementSelectionne & " ORDER BY Effet.EFF_RS, Effet.EFF_MONTANT DESC;"

        strRequeteSQlGrille = RequeteSql
        DT_Requete = BaseDeDonnees.RecupererDonneesBase(RequeteSql, ListeModule.ModulePortefeuille.BDD())

        ' tant qu'il existe un enregistrement à traiter, on traite
        If Not DT_Requete Is Nothing Then
            ' When RecupererDonneesBase returns Nothing the whole block is skipped and the grid
            ' keeps its previous rows; the TryCast assumes DataSource is a DataView, otherwise the
            ' call fails on Nothing.
            TryCast(gcFrame3PortHistorique.DataSource, DataView).Table.BeginLoadData()

            ' Clearing before the loop makes a refresh replace the previous content instead of
            ' appending to it.
            TryCast(gcFrame3PortHistorique.DataSource, DataView).Table.Clear()

            For Each DO_Requete In DT_Requete.Rows
                DO_NewLigne = TryCast(gcFrame3PortHistorique.DataSource, DataView).Table.NewRow
                DO_NewLigne.Item("EFF_RS") = DO_Requete.Item("EFF_RS")
                DO_NewLigne.Item("EFF_MONTANT") = DO_Requete.Item("EFF_MONTANT")
                DO_NewLigne.Item("EFF_ECHEANCE") = DO_Requete.Item("EFF_ECHEANCE")
                DO_NewLigne.Item("EFF_CREATION") = DO_Requete.Item("EFF_CREATION")

                ' DirectCast needs EFF_ACCEPT to be a string column; codes "0" to "3" become
                ' translated labels, for example "1" gives Traduire("Accepté"), and any other code
                ' or a null leaves the cell at its default value.
                If DO_Requete.Item("EFF_ACCEPT") IsNot DBNull.Value Then
                    Select Case DirectCast(DO_Requete.Item("EFF_ACCEPT"), String)
                        Case "0" ' non accepté
                            DO_NewLigne.Item("EFF_ACCEPT") = TurboDLL.General.Traduire("Non accepté")
                        Case "1" ' accepté
                            DO_NewLigne.Item("EFF_ACCEPT") = TurboDLL.General.Traduire("Accepté")
                        Case "2" ' billet à ordre
                            DO_NewLigne.Item("EFF_ACCEPT") = TurboDLL.General.Traduire("Billet à ordre")
                        Case "3" ' en attente
                            DO_NewLigne.Item("EFF_ACCEPT") = TurboDLL.General.Traduire("En attente")
                    End Select
                End If

                ' Si la colonne COFACERATING n'est pas à 1, alors on masque la colonne
                If gintActiverCofaceRating = 1 Then
                    ' Visibility follows gintActiverCofaceRating and is set again for each row, so
                    ' with zero rows the column keeps its previous visibility.
                    gvFrame3PortHistorique.Columns("CLI_RATING").Visible = True
                Else
                    gvFrame3PortHistorique.Columns("CLI_RATING").Visible = False
                End If

                ' A null rating is stored as an empty string, so the grid cell never holds DBNull
                ' for this column.
                If Not DO_Requete.Item("CLI_RATING") Is DBNull.Value Then
                    DO_NewLigne.Item("CLI_RATING") = DO_Requete.Item("CLI_RATING")
                Else
                    DO_NewLigne.Item("CLI_RATING") = ""
                End If

                TryCast(gcFrame3PortHistorique.DataSource, DataView).Table.Rows.Add(DO_NewLigne)
            Next

            ' Ends load mode so notifications, indexes and constraints on the table resume after
            ' the bulk insert.
            TryCast(gcFrame3PortHistorique.DataSource, DataView).Table.EndLoadData()
        End If
    End Sub


    ' Fonction de remplissage et actualisation du datagrid en modification ou création
    Sub DetailRemplirRafraichirDatagridPORT_RISQUE_CLIENT()
        ' Lists the open effects of the selected client (ID_CLIENT, not REE_NUM) into
        ' gcFrame3PortGestionRisqueClient and derives an EFF_ETAT label for each row.
        Dim DT_Requete As New DataTable
        Dim cptTmp As Integer = 0
        Dim DO_Requete As System.Data.DataRow
        Dim DO_NewLigne As DataRow
        ' Requete SQL
        Dim RequeteSql As String
        ' Keeps effects not yet remitted (REE_NUM null) plus remitted ones whose due date is still
        ' after today, with today formatted by FormaterDate into the SQL; an effect remitted under
        ' REE_NUM 12 and due tomorrow stays, while one due yesterday is dropped.
        RequeteSql = _
            "SELECT Effet.EFF_RS, Effet.EFF_MONTANT, Effet.EFF_ECHEANCE, Effet.EFF_ACCEPT, Effet.REE_NUM, Effet.EFF_CREATION " & _
            "FROM Effet WHERE Effet.ID_CLIENT=" & CStr(gintIdElementSelectionne) & _
            " AND (Effet.REE_NUM IS NULL OR (Effet.REE_NUM IS NOT NULL AND " & TurboDLL.General.FormaterDate(Today) & "<Effet.EFF_ECHEANCE)) " & _
            "ORDER BY Effet.EFF_RS, Effet.EFF_MONTANT DESC;"

        strRequeteSQlGrille = RequeteSql
        DT_Requete = BaseDeDonnees.RecupererDonneesBase(RequeteSql, ListeModule.ModulePortefeuille.BDD())

        ' Here the table is cleared before the Nothing test, so a failed query leaves this grid
        ' empty rather than showing the previous client.
        TryCast(gcFrame3PortGestionRisqueClient.DataSource, DataView).Table.BeginLoadData()

        TryCast(gcFrame3PortGestionRisqueClient.DataSource, DataView).Table.Clear()

        ' tant qu'il existe un enregistrement à traiter, on traite
        If Not DT_Requete Is Nothing Then
            TryCast(gcFrame3PortGestionRisqueClient.DataSource, DataView).Table.BeginLoadData()

            For Each DO_Requete In DT_Requete.Rows
                DO_NewLigne = TryCast(gcFrame3PortGestionRisqueClient.DataSource, DataView).Table.NewRow
                DO_NewLigne.Item("EFF_RS") = DO_Requete.Item("EFF_RS")
                DO_NewLigne.Item("EFF_MONTANT") = DO_Requete.Item("EFF_MONTANT")
                DO_NewLigne.Item("EFF_ECHEANCE") = DO_Requete.Item("EFF_ECHEANCE")
                DO_NewLigne.Item("EFF_CREATION") = DO_Requete.Item("EFF_CREATION")

                If DO_Requete.Item("EFF_ACCEPT") IsNot DBNull.Value Then
                    Select Case DirectCast(DO_Requete.Item("EFF_ACCEPT"), String)
                        Case "0" ' non accepté
                            DO_NewLigne.Item("EFF_ACCEPT") = TurboDLL.General.Traduire("Non accepté")
                        Case "1" ' accepté
                            DO_NewLigne.Item("EFF_ACCEPT") = TurboDLL.General.Traduire("Accepté")
                        Case "2" ' billet à ordre
                            DO_NewLigne.Item("EFF_ACCEPT") = TurboDLL.General.Traduire("Billet à ordre")
                        Case "3" ' en attente
                            DO_NewLigne.Item("EFF_ACCEPT") = TurboDLL.General.Traduire("En attente")
                    End Select
                End If

                ' EFF_ETAT is derived from REE_NUM: a numeric remittance number gives "Remis et
                ' non échus", while a null or non-numeric value gives "Non remis"; these labels
                ' are literal, not passed to Traduire.
                If DO_Requete.Item("REE_NUM") IsNot DBNull.Value AndAlso IsNumeric(DO_Requete.Item("REE_NUM")) Then
                    DO_NewLigne.Item("EFF_ETAT") = "Remis et non échus"
                Else
                    DO_NewLigne.Item("EFF_ETAT") = "Non remis"
                End If

                TryCast(gcFrame3PortGestionRisqueClient.DataSource, DataView).Table.Rows.Add(DO_NewLigne)
            Next
        End If

        ' Sits outside the If so load mode is closed whether or not the query returned a table.
        TryCast(gcFrame3PortGestionRisqueClient.DataSource, DataView).Table.EndLoadData()
    End Sub

    ' Fonction de remplissage et actualisation de gcFrame2 : Effets à l'encaissement
    Sub DetailRemplirRafraichirDatagridPORT_EN_COURS_CB()
        ' Lists the effects of one due date for the current search into gcFrame3PortEncoursCB,
        ' optionally adds rating data, and reports the row count and total amount in the status
        ' bar.
        Dim DT_Requete As DataTable = New DataTable
        Dim DT_Requete2 As DataTable
        Dim _requete As String = Nothing
        Dim _table() As String
        Dim dv As DataView

        Dim Cpt As Integer = 0
        Dim DO_Requete As System.Data.DataRow
        Dim DO_NewLigne As DataRow
        Dim i As Integer
        Dim somme() As String


        Dim liste() As Object = Nothing
        Dim DRCBok As DataRow = Nothing
        dv = Nothing
        DT_Requete2 = Nothing


        ' liste(0) and liste(2) must be boxed Doubles, otherwise DirectCast throws; DRCBok is the
        ' selected row of gvFrame2PortEncoursCB and must exist with a date in EFF_ECHEANCE,
        ' because the query and the summary both read it.
        liste = RechercheRecupererElementRecherche()
        DRCBok = DataGrid1.DataGridRecupererLigneSelectionnee(DataGrid1.gvFrame2PortEncoursCB)

        ' Joins each effect to its remittance filtered by TYR_CODE, DOS_CODE and the selected due
        ' date; the IIF turns acceptance code '0' into '4' in EFF_ACCEPT2 and keeps the other
        ' codes, so "1" stays "1".
        _requete = "SELECT Effet.EFF_MONTANT, Effet.EFF_ACCEPT, Effet.CLI_CODE, Effet.EFF_RS, Effet.EFF_REFTIRE, IIF(Effet.EFF_ACCEPT='0','4',Effet.EFF_ACCEPT) as EFF_ACCEPT2, Effet.EFF_NUM, Effet.EFF_REFTIREUR, Effet.EFF_CB, Effet.EFF_CG, Effet.EFF_COMPTE, Effet.EFF_CLERIB, Effet.EFF_SIREN FROM Remise_Effet, Effet WHERE Remise_Effet.TYR_CODE='" & DirectCast(liste(0), Double).ToString & "' AND Remise_Effet.DOS_CODE=" & DirectCast(liste(2), Double).ToString & " AND Effet.REE_NUM=Remise_Effet.REE_NUM AND Effet.EFF_ECHEANCE=" & TurboDLL.General.FormaterDate(CDate(DRCBok("EFF_ECHEANCE"))) & " ORDER BY Effet.EFF_MONTANT, Effet.CLI_CODE;"

        strRequeteSQlGrille = _requete
        DT_Requete = BaseDeDonnees.RecupererDonneesBase(_requete, ListeModule.ModulePortefeuille.BDD())

        ' The Rating table is read from the COFACERATING database only when the rating option
        ' equals 1; otherwise dv and DT_Requete2 stay Nothing.
        If General.gintActiverCofaceRating = 1 Then
            _requete = "SELECT * FROM Rating;"

            DT_Requete2 = BaseDeDonnees.RecupererDonneesBase(_requete, BaseDeDonnees.ListeBDD.COFACERATING)
            dv = New DataView(DT_Requete2)
            ' DataView.Find searches on the sort key, so sorting on CLI_SIREN is required before
            ' the lookups below.
            dv.Sort = "CLI_SIREN"
        End If
        i = 0
        Cpt = 0

        ' somme holds two string slots that start as Nothing; CDbl treats Nothing as 0, so slot 0
        ' counts rows and slot 1 sums amounts from zero.
        ReDim somme(1)

        ' tant qu'il existe un enregistrement à traiter, on traite
        If Not DT_Requete Is Nothing Then
            TryCast(gcFrame3PortEncoursCB.DataSource, DataView).Table.BeginLoadData()
            TryCast(gcFrame3PortEncoursCB.DataSource, DataView).Table.Clear()

            For Each DO_Requete In DT_Requete.Rows
                DO_NewLigne = TryCast(gcFrame3PortEncoursCB.DataSource, DataView).Table.NewRow
                DO_NewLigne.Item("EFF_MONTANT") = DO_Requete.Item("EFF_MONTANT")

                If DO_Requete.Item("EFF_ACCEPT") IsNot DBNull.Value Then
                    Select Case DirectCast(DO_Requete.Item("EFF_ACCEPT"), String)
                        Case "0" ' non accepté
                            ' In this grid the acceptance labels are stored as literal French
                            ' text, without Traduire.
                            DO_NewLigne.Item("EFF_ACCEPT") = "Non accepté"
                        Case "1" ' accepté
                            DO_NewLigne.Item("EFF_ACCEPT") = "Accepté"
                        Case "2" ' billet à ordre
                            DO_NewLigne.Item("EFF_ACCEPT") = "Billet à ordre"
                        Case "3" ' en attente
                            DO_NewLigne.Item("EFF_ACCEPT") = "En attente"
                    End Select
                End If
                DO_NewLigne.Item("CLI_CODE") = DO_Requete.Item("CLI_CODE")
                DO_NewLigne.Item("EFF_RS") = DO_Requete.Item("EFF_RS")
                DO_NewLigne.Item("EFF_REFTIRE") = DO_Requete.Item("EFF_REFTIRE")
                DO_NewLigne.Item("EFF_ACCEPT2") = DO_Requete.Item("EFF_ACCEPT2")


                ' The counter is kept as text and re-parsed on each row; after three rows somme(0)
                ' is "3".
                somme(0) = CStr(CDbl(somme(0)) + 1)

                ' A null amount is counted but not added; amounts 150, null and 250.5 give a count
                ' of 3 and a total of 400.5.
                If DO_Requete.Item("EFF_MONTANT") IsNot DBNull.Value Then
                    somme(1) = (CDbl(somme(1)) + CDbl(DO_Requete.Item("EFF_MONTANT"))).ToString
                End If

                ' The lookup runs only when ratings are enabled, the table loaded and the SIREN is
                ' present; Find returns -1 when no rating matches, and then CLI_RATING and
                ' CLI_TENDANCE stay unset.
                If General.gintActiverCofaceRating = 1 AndAlso Not DT_Requete2 Is Nothing AndAlso Not DO_Requete.Item("EFF_SIREN") Is DBNull.Value Then
                    i = dv.Find(DO_Requete.Item("EFF_SIREN"))
                    If i <> -1 Then
                        DO_NewLigne.Item("CLI_RATING") = dv.Item(i)("CLI_RATING")
                        DO_NewLigne.Item("CLI_TENDANCE") = dv.Item(i)("CLI_TENDANCE")
                    End If
                End If

                TryCast(gcFrame3PortEncoursCB.DataSource, DataView).Table.Rows.Add(DO_NewLigne)
            Next

            TryCast(gcFrame3PortEncoursCB.DataSource, DataView).Table.EndLoadData()
        End If
        ' The summary reads: count, translated "effet(s) tombé(s) le", due date as dd/MM/yyyy,
        ' translated "pour un montant total de", total formatted by FormaterMontant with 2
        ' decimals, then " EUR. "; it is built even when the query returned Nothing.
        _table = New String(9) {
            somme(0),
            " ",
            TurboDLL.General.Traduire("effet(s) tombé(s) le"),
            " ",
            Format(DRCBok("EFF_ECHEANCE"), "dd/MM/yyyy").ToString,
            " ",
            TurboDLL.General.Traduire("pour un montant total de"),
            " ",
            TurboDLL.General.FormaterMontant(somme(1), 2),
            " EUR. "
        }
        Dim ligne_somme As String
        ligne_somme = String.Concat(_table)
        ' When gblnAfficherEquivalent is set, the euro total is multiplied by General.ValeurEuro
        ' and appended as a FRF amount with 2 decimals.
        If General.gblnAfficherEquivalent Then
            ligne_somme += TurboDLL.General.Traduire("Equivalent à") & " " & TurboDLL.General.FormaterMontant(CStr(CDbl(somme(1)) * CDbl(General.ValeurEuro)), 2) & " FRF."
        End If

        ' The finished sentence replaces the status bar text in black.
        StatusBar.StatusBarChangerTexte(ligne_somme, Brushes.Black)
    End Sub

    ' Fonction de remplissage et actualisation de gcFrame3 : Historique de VIREMENT
    Sub DetailRemplirRafraichirDatagridVIR_HISTORIQUE()
        ' Lists the transfers of one transfer remittance (REV_NUM equal to the selected id) from
        ' the Virement module database into gcFrame3VirHistorique, copying name, amount, label and
        ' reference unchanged.
        Dim DT_Requete As New DataTable
        Dim Cpt As Integer = 0
        Dim DO_Requete As System.Data.DataRow
        Dim DO_NewLigne As DataRow
        ' Requete SQL
        Dim RequeteSql As String
        RequeteSql = "SELECT Virement.VIR_RS, Virement.VIR_MONTANT, Virement.VIR_LIBELLE, Virement.VIR_REF FROM Virement WHERE Virement.REV_NUM=" & gintIdElementSelectionne & " ORDER BY Virement.VIR_RS, Virement.VIR_MONTANT DESC;"

        strRequeteSQlGrille = RequeteSql
        DT_Requete = BaseDeDonnees.RecupererDonneesBase(RequeteSql, ListeModule.ModuleVirement.BDD())

        ' tant qu'il existe un enregistrement à traiter, on traite
        If Not DT_Requete Is Nothing Then
            TryCast(gcFrame3VirHistorique.DataSource, DataView).Table.BeginLoadData()

            TryCast(gcFrame3VirHistorique.DataSource, DataView).Table.Clear()

            For Each DO_Requete In DT_Requete.Rows
                DO_NewLigne = TryCast(gcFrame3VirHistorique.DataSource, DataView).Table.NewRow
                DO_NewLigne.Item("VIR_RS") = DO_Requete.Item("VIR_RS")
                DO_NewLigne.Item("VIR_MONTANT") = DO_Requete.Item("VIR_MONTANT")
                DO_NewLigne.Item("VIR_LIBELLE") = DO_Requete.Item("VIR_LIBELLE")
                DO_NewLigne.Item("VIR_REF") = DO_Requete.Item("VIR_REF")
                TryCast(gcFrame3VirHistorique.DataSource, DataView).Table.Rows.Add(DO_NewLigne)
            Next

            TryCast(gcFrame3VirHistorique.DataSource, DataView).Table.EndLoadData()
        End If
    End Sub

    ' Fonction de remplissage et actualisation de gcFrame3 : Historique de VIREMENT
    Sub DetailRemplirRafraichirDatagridVIREUR_HISTORIQUE()
        ' Same pattern for the VIREUR module database: the query is the same, but the operation
        ' reference and execution date are copied into gcFrame3VirEuroHistorique.
        Dim DT_Requete As New DataTable
        Dim Cpt As Integer = 0
        Dim DO_Requete As System.Data.DataRow
        Dim DO_NewLigne As DataRow
        ' Requete SQL
        Dim RequeteSql As String
        RequeteSql = "SELECT Virement.VIR_RS, Virement.VIR_MONTANT, Virement.VIR_REF_OPE, Virement.VIR_EXECUTION FROM Virement WHERE Virement.REV_NUM=" & gintIdElementSelectionne & " ORDER BY Virement.VIR_RS, Virement.VIR_MONTANT DESC;"

        strRequeteSQlGrille = RequeteSql
        DT_Requete = BaseDeDonnees.RecupererDonneesBase(RequeteSql, ListeModule.ModuleVIREUR.BDD())

        ' tant qu'il existe un enregistrement à traiter, on traite
        If Not DT_Requete Is Nothing Then
            TryCast(gcFrame3VirEuroHistorique.DataSource, DataView).Table.BeginLoadData()

            TryCast(gcFrame3VirEuroHistorique.DataSource, DataView).Table.Clear()

            For Each DO_Requete In DT_Requete.Rows
                DO_NewLigne = TryCast(gcFrame3VirEuroHistorique.DataSource, DataView).Table.NewRow
                DO_NewLigne.Item("VIR_RS") = DO_Requete.Item("VIR_RS")
                DO_NewLigne.Item("VIR_MONTANT") = DO_Requete.Item("VIR_MONTANT")
                DO_NewLigne.Item("VIR_REF_OPE") = DO_Requete.Item("VIR_REF_OPE")
                DO_NewLigne.Item("VIR_EXECUTION") = DO_Requete.Item("VIR_EXECUTION")
                TryCast(gcFrame3VirEuroHistorique.DataSource, DataView).Table.Rows.Add(DO_NewLigne)
            Next

            TryCast(gcFrame3VirEuroHistorique.DataSource, DataView).Table.EndLoadData()
        End If
    End Sub

    ' Fonction de remplissage et actualisation de gcFrame3 : Historique de VIREMENT
    Sub DetailRemplirRafraichirDatagridVIRINT_HISTORIQUE()
        ' Lists transfers of the selected remittance from the VIRINT module database, also copying
        ' currency and decimal count so amounts can be shown per currency.
        Dim DT_Requete As New DataTable
        Dim Cpt As Integer = 0
        Dim DO_Requete As System.Data.DataRow
        Dim DO_NewLigne As DataRow
        ' Requete SQL
        Dim RequeteSql As String
        RequeteSql = "SELECT Virement.VIR_RS, Virement.VIR_MONTANT, Virement.VIR_REF_OPE, Virement.VIR_EXECUTION, Virement.VIR_DEVISE, Virement.VIR_NBDECIMALE FROM Virement WHERE Virement.REV_NUM=" & gintIdElementSelectionne & " ORDER BY Virement.VIR_RS, Virement.VIR_MONTANT DESC;"

        strRequeteSQlGrille = RequeteSql
        DT_Requete = BaseDeDonnees.RecupererDonneesBase(RequeteSql, ListeModule.ModuleVIRINT.BDD())

        ' tant qu'il existe un enregistrement à traiter, on traite
        If Not DT_Requete Is Nothing Then
            ' BeginLoadData, Clear and EndLoadData here act on DataTableGrid, while the new rows
            ' are created from and added to the table behind gcFrame3VirIntHistorique.
            DataTableGrid.BeginLoadData()

            DataTableGrid.Clear()

            For Each DO_Requete In DT_Requete.Rows
                DO_NewLigne = TryCast(gcFrame3VirIntHistorique.DataSource, DataView).Table.NewRow
                DO_NewLigne.Item("VIR_RS") = DO_Requete.Item("VIR_RS")
                DO_NewLigne.Item("VIR_MONTANT") = DO_Requete.Item("VIR_MONTANT")
                DO_NewLigne.Item("VIR_REF_OPE") = DO_Requete.Item("VIR_REF_OPE")
                DO_NewLigne.Item("VIR_EXECUTION") = DO_Requete.Item("VIR_EXECUTION")
                DO_NewLigne.Item("VIR_DEVISE") = DO_Requete.Item("VIR_DEVISE")
                DO_NewLigne.Item("VIR_NBDECIMALE") = DO_Requete.Item("VIR_NBDECIMALE")
                TryCast(gcFrame3VirIntHistorique.DataSource, DataView).Table.Rows.Add(DO_NewLigne)
            Next

            DataTableGrid.EndLoadData()
        End If
    End Sub

    ' Fonction de remplissage et actualisation de gcFrame3 : Historique de MT101
    Sub DetailRemplirRafraichirDatagridMT101_HISTORIQUE()
        ' Same query and columns as the VIRINT routine, but read from the MT101 module database
        ' and added to the table behind gcFrame3MT101Historique, with load mode and clearing again
        ' applied to DataTableGrid.
        Dim DT_Requete As New DataTable
        Dim Cpt As Integer = 0
        Dim DO_Requete As System.Data.DataRow
        Dim DO_NewLigne As DataRow
        ' Requete SQL
        Dim RequeteSql As String
        RequeteSql = "SELECT Virement.VIR_RS, Virement.VIR_MONTANT, Virement.VIR_REF_OPE, Virement.VIR_EXECUTION, Virement.VIR_DEVISE, Virement.VIR_NBDECIMALE FROM Virement WHERE Virement.REV_NUM=" & gintIdElementSelectionne & " ORDER BY Virement.VIR_RS, Virement.VIR_MONTANT DESC;"

        strRequeteSQlGrille = RequeteSql
        DT_Requete = BaseDeDonnees.RecupererDonneesBase(RequeteSql, ListeModule.ModuleMT101.BDD())

        ' tant qu'il existe un enregistrement à traiter, on traite
        If Not DT_Requete Is Nothing Then
            DataTableGrid.BeginLoadData()

            DataTableGrid.Clear()

            For Each DO_Requete In DT_Requete.Rows
                DO_NewLigne = TryCast(gcFrame3MT101Historique.DataSource, DataView).Table.NewRow
                DO_NewLigne.Item("VIR_RS") = DO_Requete.Item("VIR_RS")
                DO_NewLigne.Item("VIR_MONTANT") = DO_Requete.Item("VIR_MONTANT")
                DO_NewLigne.Item("VIR_REF_OPE") = DO_Requete.Item("VIR_REF_OPE")
                DO_NewLigne.Item("VIR_EXECUTION") = DO_Requete.Item("VIR_EXECUTION")
                DO_NewLigne.Item("VIR_DEVISE") = DO_Requete.Item("VIR_DEVISE")
                DO_NewLigne.Item("VIR_NBDECIMALE") = DO_Requete.Item("VIR_NBDECIMALE")
                TryCast(gcFrame3MT101Historique.DataSource, DataView).Table.Rows.Add(DO_NewLigne)
            Next
            DataTableGrid.EndLoadData()
        End If
    End Sub

    ' Fonction de remplissage et actualisation de gcFrame3 : Historique de PRELEVEMENT
    Sub DetailRemplirRafraichirDatagridPREL_HISTORIQUE()
        ' Lists the direct debits of one debit remittance (REP_NUM equal to the selected id) from
        ' the Prelevement module database into gcFrame3PrelHistorique, grouped by name with the
        ' largest amount first.
        Dim DT_Requete As New DataTable
        Dim Cpt As Integer = 0
        Dim DO_Requete As System.Data.DataRow
        Dim DO_NewLigne As DataRow
        ' Requete SQL
        Dim RequeteSql As String
        RequeteSql = "SELECT Prelevement.PRE_RS, Prelevement.PRE_MONTANT, Prelevement.PRE_LIBELLE, Prelevement.PRE_REF FROM Prelevement WHERE Prelevement.REP_NUM=" & gintIdElementSelectionne & " ORDER BY Prelevement.PRE_RS, Prelevement.PRE_MONTANT DESC;"

        strRequeteSQlGrille = RequeteSql
        DT_Requete = BaseDeDonnees.RecupererDonneesBase(RequeteSql, ListeModule.ModulePrelevement.BDD())

        ' tant qu'il existe un enregistrement à traiter, on traite
        If Not DT_Requete Is Nothing Then
            TryCast(gcFrame3PrelHistorique.DataSource, DataView).Table.BeginLoadData()

            TryCast(gcFrame3PrelHistorique.DataSource, DataView).Table.Clear()

            ' Each fetched debit becomes one new grid row with name, amount, label and reference
            ' copied unchanged; a null source value is copied as DBNull.
            For Each DO_Requete In DT_Requete.Rows
                DO_NewLigne = TryCast(gcFrame3PrelHistorique.DataSource, DataView).Table.NewRow
                DO_NewLigne.Item("PRE_RS") = DO_Requete.Item("PRE_RS")
                DO_NewLigne.Item("PRE_MONTANT") = DO_Requete.Item("PRE_MONTANT")
                DO_NewLigne.Item("PRE_LIBELLE") = DO_Requete.Item("PRE_LIBELLE")
                DO_NewLigne.Item("PRE_REF") = DO_Requete.Item("PRE_REF")
                TryCast(gcFrame3PrelHistorique.DataSource, DataView).Table.Rows.Add(DO_NewLigne)
            Next

            TryCast(gcFrame3PrelHistorique.DataSource, DataView).Table.EndLoadData()
        End If
    End Sub


End Module
