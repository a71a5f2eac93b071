' Fills two SEPA direct debit grids: the pending debits and the recipients of the selected
' company. Both routines fetch rows through RecupererDonneesBase into the shared DataTableGrid.
' They copy each row into a new row of the table behind the grid's DataView, between BeginLoadData
' and EndLoadData, while blnGrilleEnCoursDeChargement is True. Each then restores the focus on the
' row whose key equals gintIdElementSelectionne, or on the first visible row when that is -1, and
' writes the focused key back. The status bar is updated and DetailMAJDetail is called last. The
' recipient routine also merges three per-recipient count queries, looked up with sorted
' DataView.Find, so that a recipient with several accounts shows as one summary row.
Imports SuiteEntreprise.General
Imports SuiteEntreprise.Controles
Imports SuiteEntreprise.StatusBar
Imports SuiteEntreprise.Details
Imports SuiteEntreprise.Tooltip
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.Devis
Imports SuiteEntreprise.Erreurs
Imports TurboDLL.TypeBdd
Imports TurboDLL.AccesModules
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Data.SqlClient
Imports TurboDLL.Struct

Partial Module DataGrid1

#Region "SDD - RECUPERATION DES DONNEES"

    ''' <summary>
    ''' No default query is built here, unlike the recipient routine: strRequeteSQL is handed as is
    ''' to RecupererDonneesBase.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSDD_EN_ATTENTE(Optional ByVal strRequeteSQL As String = Nothing)
        Dim drw As DataRow = Nothing
        Dim DoitEffacer As Boolean = False
        Dim strTexte$
        ' dblTotal(0) counts the rows copied in this call and dblTotal(1) sums their raw amounts,
        ' not the rounded values stored in the grid.
        Dim dblTotal() As Double = {0, 0}
        ' i and trouve record where the previously selected debit lands in the reloaded table.
        Dim i As Integer = 0
        Dim trouve As Boolean = False

        DataTableGrid = RecupererDonneesBase(strRequeteSQL, ModuleSEPADebitDirect.BDD)

        ' When no data comes back the loop is skipped, but the grid table is still checked below,
        ' so rows already in it count.
        If Not DataTableGrid Is Nothing Then
            'Gestion des requetes vide de données
            CType(gcFrame2SDDEnAttente.DataSource, DataView).Table.BeginLoadData()
            ' Raised for the whole bulk load and lowered only after EndLoadData.
            blnGrilleEnCoursDeChargement = True

            For Each drw In DataTableGrid.Rows
                Dim DataRowLine As DataRow = CType(gcFrame2SDDEnAttente.DataSource, DataView).Table.NewRow
                dblTotal(0) += 1
                DataRowLine("DD_NUM") = drw("DD_NUM")
                ' Every pending debit gets the same IMAGE value 0.
                DataRowLine("IMAGE") = 0
                DataRowLine("DEST_CODE") = drw("DEST_CODE")
                DataRowLine("DD_RS") = drw("DD_RS")
                ' The amount is rounded through FormaterMontant to two decimals and converted back
                ' to Double for the grid column.
                DataRowLine("DD_MONTANT") = CDbl(FormaterMontant(drw("DD_MONTANT"), 2))
                dblTotal(1) += CDbl(drw("DD_MONTANT"))
                DataRowLine("DD_EXECUTION") = drw("DD_EXECUTION")
                DataRowLine("DD_BQE_NOM") = drw("DD_BQE_NOM")
                DataRowLine("DD_REF_ID") = drw("DD_REF_ID")
                DataRowLine("DD_AGENCE") = drw("DD_AGENCE")
                ' DD_IBAN_FORMAT holds the display form from GeneralFormaterIbanBban in mode 1,
                ' while DD_IBAN keeps the raw value next to it.
                DataRowLine("DD_IBAN_FORMAT") = GeneralFormaterIbanBban(drw("DD_IBAN"), 1)
                DataRowLine("DD_IBAN") = drw("DD_IBAN")
                DataRowLine("DD_DEST_CODEPAYS") = drw("DD_DEST_CODEPAYS")
                DataRowLine("DD_BQE_BIC") = drw("DD_BQE_BIC")
                DataRowLine("DD_BQE_CODEPAYS") = drw("DD_BQE_CODEPAYS")
                DataRowLine("DD_AD1") = drw("DD_AD1")
                DataRowLine("DD_AD2") = drw("DD_AD2")
                ' Only DD_REPERE has DBNull replaced by an empty string; the other columns copy
                ' DBNull as it comes.
                DataRowLine("DD_REPERE") = IIf(drw("DD_REPERE") Is DBNull.Value, "", drw("DD_REPERE"))
                DataRowLine("DD_RI") = drw("DD_RI")
                DataRowLine("DD_ECO") = drw("DD_ECO")
                DataRowLine("DD_CODEPAYS_BDF") = drw("DD_CODEPAYS_BDF")
                DataRowLine("DD_DEST_REF") = drw("DD_DEST_REF")
                DataRowLine("DD_MANDAT_REF") = drw("DD_MANDAT_REF")
                DataRowLine("DD_ETAT_MANDAT") = drw("DD_ETAT_MANDAT")
                DataRowLine("DD_MANDAT_DATE_SIGN") = drw("DD_MANDAT_DATE_SIGN")
                DataRowLine("DD_DEST_TYPE_JURIDIQUE") = drw("DD_DEST_TYPE_JURIDIQUE")
                DataRowLine("DD_MIGRATION") = drw("DD_MIGRATION")
                DataRowLine("DD_MIGRATION_EFFECTUEE") = drw("DD_MIGRATION_EFFECTUEE")
                DataRowLine("MANDAT_ICS") = drw("MANDAT_ICS")
                CType(gcFrame2SDDEnAttente.DataSource, DataView).Table.Rows.Add(DataRowLine)
                'mémorisation de i lors du chargement de la grille
                If CType(DataRowLine("DD_NUM"), Integer) = gintIdElementSelectionne Then
                    i = CType(gcFrame2SDDEnAttente.DataSource, DataView).Table.Rows.IndexOf(DataRowLine)
                    trouve = True
                End If
            Next

            CType(gcFrame2SDDEnAttente.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        ' The count covers the whole table behind the grid, not only the rows added in this call.
        If CType(gcFrame2SDDEnAttente.DataSource, DataView).Table.Rows.Count = 0 Then
            ' With an empty grid the panel is shown and the selection reset to -1, then the method
            ' exits before the totals, toolbar and detail updates.
            DataGridAfficherPanelAucunElements(True, gcFrame2SDDEnAttente, "Aucun élément sélectionné.")
            General.gintIdElementSelectionne = -1
            StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red)
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2SDDEnAttente, "Aucun élément sélectionné.")

            ' -1 means nothing was selected before, so the first visible row gets the focus.
            If General.gintIdElementSelectionne = -1 Then
                DataGridSelectionnerPremiereLigneVisible(gvFrame2SDDEnAttente)
            Else
                ' If the remembered debit is no longer present, the focus stays wherever the grid
                ' had it, and the next line stores that row's key.
                If trouve = True Then
                    gvFrame2SDDEnAttente.FocusedRowHandle = gvFrame2SDDEnAttente.GetRowHandle(i)
                    gvFrame2SDDEnAttente.SelectRow(gvFrame2SDDEnAttente.GetRowHandle(i))
                End If
            End If

            ' Storing the focused DD_NUM lets the next refresh find the same debit again.
            General.gintIdElementSelectionne = gvFrame2SDDEnAttente.GetFocusedRowCellValue("DD_NUM")
        End If

        ' For example, three rows of 100, 30 and 20.5 give dblTotal {3, 150.5}, and the text
        ' starts with 3 followed by the translated phrase and the formatted 150.5 EUR.
        strTexte = dblTotal(0) & " " & TurboDLL.General.Traduire("prélèvement(s) SEPA en attente pour un montant total de") & " " & FormaterMontant(dblTotal(1), 2) & " EUR. "

        If General.gblnAfficherEquivalent Then
            ' The FRF equivalent is the euro total multiplied by General.ValeurEuro, e.g. 150.5
            ' times that rate, formatted to two decimals.
            strTexte = strTexte & TurboDLL.General.Traduire("Equivalent à") & " " & FormaterMontant(dblTotal(1) * General.ValeurEuro, 2) & " FRF."
        End If

        StatusBarChangerTexte(strTexte)

        ' Reached only when the grid holds at least one row, so PREPARER_REMISE is enabled only
        ' with debits present.
        ToolbarActiverBouton("PREPARER_REMISE", True)

        ' Called after gintIdElementSelectionne is updated, so the detail follows the focused
        ' debit.
        DetailMAJDetail()

    End Sub

    ''' <summary>
    ''' When strRequeteSQL is omitted, a default query scoped to gintSocieteSelectionne is built;
    ''' the three count queries below are always run for that company.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSDD_DESTINATAIRES(Optional ByVal strRequeteSQL As String = Nothing)
        Dim drw As DataRow = Nothing
        Dim DoitEffacer As Boolean = False
        Dim i2 As Integer = 0
        Dim b As Integer = 0
        Dim c As Integer = 0
        Dim strTexte1$ = ""
        Dim strTexte2$ = ""
        Dim strTexte3$ = ""
        Dim strTexte4$ = ""
        Dim mytable1 = New DataTable
        Dim mytable2 = New DataTable
        Dim mytable3 = New DataTable
        Dim mydataview1 As DataView = Nothing
        Dim mydataview2 As DataView = Nothing
        Dim mydataview3 As DataView = Nothing
        Dim retc As Integer = -1
        Dim NbComptes As Integer = 1
        Dim NbGroupes As Integer = 1
        Dim retm As Integer
        Dim trouve As Boolean = False

        ' The default query groups on ID_DEST and takes FIRST() of every other column, so a
        ' recipient with several accounts, mandates or groups appears once. Its bank, IBAN and
        ' group values come from one of the joined rows. The inner joins keep only recipients that
        ' have an account with a bank and are linked to the company.
        If strRequeteSQL = Nothing Then
            strTexte1 = "SELECT Destinataire.ID_DEST AS ID_DEST, " & _
                         " FIRST(Destinataire.ID_DEST) AS Images, " & _
                         " FIRST(Destinataire.DEST_CODE) AS DEST_CODE, " & _
                         "FIRST(Destinataire.DEST_RS) AS DEST_RS, " & _
                         "FIRST(DOMICILIATION_Destinataire.DOD_AGENCE) AS DOD_AGENCE, " & _
                         "FIRST(DOMICILIATION_Destinataire.DOD_IBAN) AS DOD_IBAN, " & _
                         "FIRST(Destinataire.DEST_CODEPAYS) AS DEST_CODEPAYS, " & _
                         "First(REPERE_DESTINATAIRE.DEST_REPERE) AS DEST_REPERE, " & _
                         "FIRST(Banque.BQE_NOM) AS BQE_NOM, " & _
                         "FIRST(MANDAT.ID_MANDAT) AS ID_MANDAT, " & _
                         "FIRST(MANDAT.MANDAT_TERMINE) AS MANDAT_TERMINE " & _
                         "FROM ((((Destinataire INNER JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST) " & _
                         "INNER JOIN BANQUE ON DOMICILIATION_DESTINATAIRE.ID_BANQUE = BANQUE.ID_BANQUE) " & _
                         "INNER JOIN SOCIETE_DESTINATAIRE ON DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST) " & _
                         "LEFT JOIN MANDAT ON DOMICILIATION_DESTINATAIRE.DOD_CODE = MANDAT.DOD_CODE) " & _
                         "LEFT JOIN REPERE_DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.DOD_CODE = REPERE_DESTINATAIRE.DOD_CODE WHERE SOCIETE_Destinataire.SOC_CODE=" & gintSocieteSelectionne & _
                         " GROUP BY Destinataire.ID_DEST;"
        End If
        ' A custom query must return the column names read in the loop (ID_DEST, DEST_CODE,
        ' DEST_RS, DEST_CODEPAYS, BQE_NOM, DOD_AGENCE, DOD_IBAN, DEST_REPERE).
        If strRequeteSQL = Nothing Then
            DataTableGrid = RecupererDonneesBase(strTexte1, ModuleSEPADebitDirect.BDD)
        Else
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ModuleSEPADebitDirect.BDD)
        End If

        'recup du nb de comptes
        strTexte2 = "SELECT Destinataire.ID_DEST As ID_DEST, " & _
                      "Count(DOMICILIATION_Destinataire.DOD_CODE) As NBCOMPTES FROM Destinataire, DOMICILIATION_Destinataire,  SOCIETE_Destinataire, Banque WHERE DOMICILIATION_Destinataire.ID_DEST=Destinataire.ID_DEST " & _
                      "AND SOCIETE_Destinataire.ID_DEST=Destinataire.ID_DEST AND Banque.ID_BANQUE=DOMICILIATION_Destinataire.ID_BANQUE AND SOCIETE_Destinataire.SOC_CODE=" & gintSocieteSelectionne & _
                      " GROUP BY Destinataire.ID_DEST;"
        mytable1 = RecupererDonneesBase(strTexte2, ModuleSEPADebitDirect.BDD)
        mydataview1 = New DataView(mytable1)
        ' Find searches on the sort key, so each view must be sorted on ID_DEST before the lookups
        ' in the loop.
        mydataview1.Sort = "ID_DEST"
        'recup du nb de groupes
        strTexte3 = "SELECT Destinataire.ID_DEST As ID_DEST, " & _
                     "Count(REPERE_DESTINATAIRE.DEST_REPERE) As NBGROUPES FROM Destinataire, REPERE_DESTINATAIRE,  SOCIETE_Destinataire WHERE REPERE_DESTINATAIRE.ID_DEST=Destinataire.ID_DEST " & _
                     "AND SOCIETE_Destinataire.ID_DEST=Destinataire.ID_DEST AND SOCIETE_Destinataire.SOC_CODE=" & gintSocieteSelectionne & _
                     " GROUP BY Destinataire.ID_DEST;"
        mytable2 = RecupererDonneesBase(strTexte3, ModuleSEPADebitDirect.BDD)
        mydataview2 = New DataView(mytable2)
        mydataview2.Sort = "ID_DEST"

        'Ajout des mandats pour savoir si c'est un nouvel ordre de prélèvement ou récurrent
        strTexte4 = "SELECT Destinataire.ID_DEST As ID_DEST, " & _
                    "Count(MANDAT.ID_MANDAT) As NBMANDAT " & _
                    " FROM ((Destinataire INNER JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST) " & _
                    "INNER JOIN SOCIETE_DESTINATAIRE ON DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST) " & _
                    "LEFT JOIN MANDAT ON DOMICILIATION_DESTINATAIRE.DOD_CODE = MANDAT.DOD_CODE WHERE SOCIETE_Destinataire.SOC_CODE=" & gintSocieteSelectionne & _
                    " AND MANDAT.MANDAT_TERMINE = False " & _
                    " AND MANDAT_DATE_SIGN IS NOT NULL " & _
                    "GROUP BY Destinataire.ID_DEST;"
        mytable3 = RecupererDonneesBase(strTexte4, ModuleSEPADebitDirect.BDD)
        mydataview3 = New DataView(mytable3)
        mydataview3.Sort = "ID_DEST"

        If Not DataTableGrid Is Nothing Then
            'Gestion des requetes vide de données
            CType(gcFrame2SDDDestinataires.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True

            For Each drw In DataTableGrid.Rows
                Dim nbmandats As Integer
                Dim DataRowLine As DataRow = CType(gcFrame2SDDDestinataires.DataSource, DataView).Table.NewRow
                ' Find returns the row index or -1; an absent recipient defaults to one account.
                retc = mydataview1.Find(drw("ID_DEST"))
                If retc <> -1 Then
                    NbComptes = mydataview1.Item(retc)("NBCOMPTES")
                Else
                    NbComptes = 1
                End If
                retc = mydataview2.Find(drw("ID_DEST"))
                If retc <> -1 Then
                    NbGroupes = mydataview2.Item(retc)("NBGROUPES")
                Else
                    ' An absent recipient has no group.
                    NbGroupes = 0
                End If
                'Recherche mandat SDD
                nbmandats = 0
                retm = mydataview3.Find(drw("ID_DEST"))
                If retm <> -1 Then
                    nbmandats = mydataview3.Item(retm)("NBMANDAT")
                Else
                    nbmandats = 0
                End If
                ' One account (or none counted): the bank, agency and formatted IBAN are shown
                ' directly with IMAGE "0".
                If NbComptes <= 1 Then
                    DataRowLine("ID_DEST") = drw("ID_DEST")
                    DataRowLine("IMAGE") = "0"
                    DataRowLine("DEST_CODE") = drw("DEST_CODE")
                    DataRowLine("DEST_RS") = drw("DEST_RS")
                    DataRowLine("DEST_CODEPAYS") = drw("DEST_CODEPAYS")
                    DataRowLine("BQE_NOM") = drw("BQE_NOM")
                    DataRowLine("DOD_AGENCE") = drw("DOD_AGENCE")
                    If drw("DOD_IBAN") IsNot DBNull.Value Then
                        DataRowLine("DOD_IBAN") = GeneralFormaterIbanBban(drw("DOD_IBAN"), 1)
                    Else
                        DataRowLine("DOD_IBAN") = ""
                    End If
                    'Ajout des mandats pour savoir si c'est un nouvel ordre de prélèvement ou récurrent
                    If nbmandats = 0 Then
                        DataRowLine("ETAT_MANDAT") = 0
                    Else
                        DataRowLine("ETAT_MANDAT") = 2
                    End If
                    ' One group shows the repère taken by FIRST() in the main query, more than one
                    ' shows a placeholder, and none leaves the cell empty.
                    If NbGroupes = 0 Then
                        DataRowLine("NOM_GROUPE") = ""
                    ElseIf NbGroupes = 1 Then
                        DataRowLine("NOM_GROUPE") = TransformeCStr(drw("DEST_REPERE"))
                    Else
                        DataRowLine("NOM_GROUPE") = "-- Multiples --"
                    End If
                Else
                    ' Several accounts: IMAGE "1" and placeholders replace bank and IBAN. With
                    ' NbComptes = 3, the agency reads "-- Multiples (3 comptes) --".
                    DataRowLine("ID_DEST") = drw("ID_DEST")
                    DataRowLine("IMAGE") = "1"
                    DataRowLine("DEST_CODE") = drw("DEST_CODE")
                    DataRowLine("DEST_RS") = drw("DEST_RS")
                    DataRowLine("DEST_CODEPAYS") = drw("DEST_CODEPAYS")
                    DataRowLine("BQE_NOM") = "-- Multiples --"
                    DataRowLine("DOD_AGENCE") = "-- Multiples (" & CStr(NbComptes) & " comptes) --"
                    DataRowLine("DOD_IBAN") = "-- Multiples --"
                    If NbGroupes = 0 Then
                        DataRowLine("NOM_GROUPE") = ""
                    ElseIf NbGroupes = 1 Then
                        DataRowLine("NOM_GROUPE") = TransformeCStr(drw("DEST_REPERE"))
                    Else
                        DataRowLine("NOM_GROUPE") = "-- Multiples --"
                    End If
                    'Ajout des mandats pour savoir si c'est un nouvel ordre de prélèvement ou récurrent
                    If nbmandats = 0 Then
                        DataRowLine("ETAT_MANDAT") = 0
                    Else
                        DataRowLine("ETAT_MANDAT") = 2
                    End If
                End If
                CType(gcFrame2SDDDestinataires.DataSource, DataView).Table.Rows.Add(DataRowLine)
                'mémorisation de i lors du chargement de la grille
                If CType(DataRowLine("ID_DEST"), Integer) = gintIdElementSelectionne Then
                    i2 = CType(gcFrame2SDDDestinataires.DataSource, DataView).Table.Rows.IndexOf(DataRowLine)
                    trouve = True
                End If
                ' c counts only rows added in this call and feeds the status text, whereas the
                ' emptiness test uses the full table count.
                c += 1
            Next

            CType(gcFrame2SDDDestinataires.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        ' An empty grid resets the selection and exits before the status count and detail update.
        If CType(gcFrame2SDDDestinataires.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2SDDDestinataires, "Aucun élément sélectionné.")
            General.gintIdElementSelectionne = -1
            StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red)
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2SDDDestinataires, "Aucun élément sélectionné.")

            If General.gintIdElementSelectionne = -1 Then
                DataGridSelectionnerPremiereLigneVisible(gvFrame2SDDDestinataires)
            Else
                If trouve = True Then
                    gvFrame2SDDDestinataires.FocusedRowHandle = gvFrame2SDDDestinataires.GetRowHandle(i2)
                    gvFrame2SDDDestinataires.SelectRow(gvFrame2SDDDestinataires.GetRowHandle(i2))
                End If
            End If

            ' The focused recipient's key becomes the selection kept for the next refresh.
            General.gintIdElementSelectionne = gvFrame2SDDDestinataires.GetFocusedRowCellValue("ID_DEST")
        End If

        ' For example, four rows added give "4 destinataire(s) disponible(s)." after translation;
        ' no toolbar button is changed here.
        StatusBarChangerTexte(c & " " & TurboDLL.General.Traduire("destinataire(s)") & " " & TurboDLL.General.Traduire("disponible(s)") & ".")
        DetailMAJDetail()

    End Sub

#End Region

End Module
