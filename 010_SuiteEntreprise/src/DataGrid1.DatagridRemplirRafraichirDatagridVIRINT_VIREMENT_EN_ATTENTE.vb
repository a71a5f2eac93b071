' Loads the pending international transfers into the grid bound to gcFrame2VirIntEnAttente, using
' either a default query on VIREMENT or a query supplied by the caller. Each source row is copied
' into the grid's own table, with DBNull fields turned into defaults, a formatted IBAN, and
' payment-mode and fee labels looked up from CODE_REGLEMENT and CODE_FRAIS. While copying, it
' counts the rows, sums the amounts and checks whether every row shares one currency; this feeds
' the status bar summary. It then restores the focus from the shared gintIdElementSelectionne,
' writes the focused VIR_NUM back into it, sets the PREPARER_REMISE button and refreshes the
' details. The grid's DataSource must already be a DataView over a table with all the columns
' written here, and rows are only appended to it, never removed.
Option Strict Off
Option Explicit On
Imports DevExpress
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraPrinting
Imports DevExpress.Skins
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General
Imports TurboDLL.Utilisateur
Partial Module DataGrid1


#Region "Déclarations des variables"
#End Region

#Region "VIRINT_VIREMENT_EN_ATTENTE"
    ''' <summary>
    ''' Rafraichir la datagrid de VIRINT en attente d'editions (non archivé et non imprimé)
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridVIRINT_VIREMENT_EN_ATTENTE(Optional ByVal strRequeteSQL As String = Nothing)
        'Déclaration des variables
        Dim Drrowwww As DataRow = Nothing
        Dim strRequete As String
        Dim strDevisePrecedente As String
        Dim blnDeviseUnique As Boolean
        ' Sorted lookup over CODE_REGLEMENT, searched once per transfer by its payment-mode code.
        Dim dvListeModeReglementFrais As New DataView
        Dim intIndexModeReglement As Integer
        Dim intNbDecimalePrecedente As Integer
        Dim strMontantTotalDevise As String
        ' Position, within the grid table's Rows collection, of the row whose VIR_NUM equals the
        ' stored selected id.
        Dim intIndexSaisie As Integer
        Dim strRequeteFrais As String
        Dim dttCodeFrais As New DataTable
        Dim dvCodeFrais As New DataView
        Dim intIndexCodeFrais As Integer
        Dim intIdVirintVirement As Integer
        Dim strRequeteModeReglement As String
        Dim dttModeReglement As New DataTable
        ' Value placed in the VIR_MODULE filter: 2 for MT101, 0 for VIRINT, and 0 as well when
        ' neither module matches.
        Dim intModule As Integer

        'Initialisation des variables
        blnDeviseUnique = False
        intIndexModeReglement = -1
        strRequete = ""
        strRequeteModeReglement = ""
        strDevisePrecedente = ""
        ' Replaced by the first row's VIR_NBDECIMALE; the total is only shown when rows exist, so
        ' this value is then overwritten.
        intNbDecimalePrecedente = 2
        ' Overrides the False set above: the currency is taken as unique until a row with a
        ' different one appears.
        blnDeviseUnique = True
        strRequeteFrais = ""
        intIndexCodeFrais = -1
        intIdVirintVirement = 0
        intModule = 0
        intIndexSaisie = 0
        Dim blnRecupererIndexAPartirIdSelectionne As Boolean = False
        ' Index 0 counts the copied rows and index 1 sums VIR_MONTANT; both feed the status bar
        ' text.
        Dim dblTotal() As Double = {0, 0}

        'Copier la grille sur une table
        'Définition de la requete SQL par rapport au module sélectionné
        If strRequeteSQL = Nothing Then

            If gstrModuleSelectionne = ListeModule.ModuleMT101.ValeurModule Then
                intModule = 2
            ElseIf gstrModuleSelectionne = ListeModule.ModuleVIRINT.ValeurModule Then
                intModule = 0
            End If

            ' Keeps only transfers not yet attached to a remittance (REV_NUM null) for the current
            ' company and module, e.g. MT101 with company 3 gives "... VIR_MODULE=2 AND
            ' Virement.SOC_CODE=3;".
            strRequete = "SELECT * FROM VIREMENT WHERE Virement.REV_NUM IS NULL AND Virement.VIR_MODULE=" & intModule & " AND Virement.SOC_CODE=" & gintSocieteSelectionne & ";"
        End If

        If strRequeteSQL = Nothing Then
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)
        Else
            ' A caller-supplied query replaces the default one entirely, so its own WHERE clause
            ' decides which module and company appear.
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)
        End If
        strRequeteModeReglement = "SELECT * FROM CODE_REGLEMENT;"

        ' The lookup tables are read from the BPEURO database, not from the module's database used
        ' for the transfers.
        dttModeReglement = BaseDeDonnees.RecupererDonneesBase(strRequeteModeReglement, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
        dvListeModeReglementFrais = New DataView(dttModeReglement)
        ' DataView.Find searches on the Sort key, so sorting by Code is required for the lookups
        ' below; Find returns -1 when no row matches.
        dvListeModeReglementFrais.Sort = "Code"

        strRequeteFrais = "SELECT * FROM CODE_FRAIS;"

        dttCodeFrais = BaseDeDonnees.RecupererDonneesBase(strRequeteFrais, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
        dvCodeFrais = New DataView(dttCodeFrais)
        dvCodeFrais.Sort = "Code"

        ' When the query returns Nothing, nothing is added, but the empty-grid check below still
        ' runs on whatever the table already holds.
        If Not DataTableGrid Is Nothing Then

            'Optimisation du chargement
            CType(gcFrame2VirIntEnAttente.DataSource, DataView).Table.BeginLoadData()

            ' Raised for the whole copy and lowered after EndLoadData.
            blnGrilleEnCoursDeChargement = True

            For Each Drrowwww In DataTableGrid.Rows
                'Ajout du DataRow de la table des données dans la grille sur une nouvelle ligne
                Dim Newrow As DataRow

                ' NewRow takes the grid table's schema; the row only joins the table at Rows.Add
                ' further down.
                Newrow = CType(gcFrame2VirIntEnAttente.DataSource, DataView).Table.NewRow
                dblTotal(0) += 1

                Newrow("VIR_NUM") = Drrowwww("VIR_NUM")
                Newrow("IMAGE") = "0"
                Newrow("BENEF_CODE") = Drrowwww("BENEF_CODE")
                Newrow("VIR_RS") = Drrowwww("VIR_RS")
                Newrow("VIR_MONTANT") = Drrowwww("VIR_MONTANT")
                ' CDbl throws on a DBNull amount, so every returned transfer must carry a
                ' VIR_MONTANT.
                dblTotal(1) += CDbl(Drrowwww("VIR_MONTANT"))
                Newrow("VIR_EXECUTION") = Drrowwww("VIR_EXECUTION")

                If Not Drrowwww("VIR_BQE_NOM") Is System.DBNull.Value Then
                    Newrow("VIR_BQE_NOM") = Drrowwww("VIR_BQE_NOM")
                Else
                    Newrow("VIR_BQE_NOM") = ""
                End If

                Newrow("VIR_REF_OPE") = Drrowwww("VIR_REF_OPE")

                Newrow("VIR_AGENCE") = IIf(Not Drrowwww("VIR_AGENCE") Is System.DBNull.Value, Drrowwww("VIR_AGENCE"), "")

                If Not Drrowwww("VIR_IBAN") Is DBNull.Value Then
                    ' AndAlso short-circuits, so a DBNull type or country is never compared with
                    ' "". The IBAN is formatted only when IBAN, type and beneficiary country are
                    ' all present and non-empty.
                    If Drrowwww("VIR_IBAN") <> "" AndAlso Drrowwww("VIR_TYPE") IsNot DBNull.Value AndAlso Drrowwww("VIR_TYPE") <> "" AndAlso Drrowwww("VIR_BENEF_CODEPAYS") IsNot DBNull.Value AndAlso Drrowwww("VIR_BENEF_CODEPAYS") <> "" Then
                        Newrow("VIR_IBAN_FORMAT") = GeneralFormaterIbanBban(Drrowwww("VIR_IBAN"), Drrowwww("VIR_TYPE"), Drrowwww("VIR_BENEF_CODEPAYS"))
                    Else
                        Newrow("VIR_IBAN_FORMAT") = ""
                    End If
                Else
                    Newrow("VIR_IBAN_FORMAT") = ""
                End If

                ' IIf evaluates both branches; this is harmless here because both branches only
                ' read the source row.
                Newrow("VIR_IBAN") = IIf(Not Drrowwww("VIR_IBAN") Is System.DBNull.Value, Drrowwww("VIR_IBAN"), "")
                Newrow("VIR_TYPE") = IIf(Not Drrowwww("VIR_TYPE") Is System.DBNull.Value, Drrowwww("VIR_TYPE"), "")

                Newrow("VIR_BENEF_CODEPAYS") = Drrowwww("VIR_BENEF_CODEPAYS")
                Newrow("VIR_IDNAT") = Drrowwww("VIR_IDNAT")
                Newrow("VIR_CODEPAYS_BDF") = Drrowwww("VIR_CODEPAYS_BDF")

                Newrow("VIR_ECO") = Drrowwww("VIR_ECO")
                Newrow("VIR_FRAIS") = Drrowwww("VIR_FRAIS")
                Newrow("VIR_MODE_REG") = Drrowwww("VIR_MODE_REG")

                'Récupération du libellé du mode de réglement associé
                intIndexModeReglement = dvListeModeReglementFrais.Find(Drrowwww("VIR_MODE_REG"))
                ' When the code has no match, VIR_MODE_REG_TEXT keeps the column's default value.
                If Not intIndexModeReglement = -1 Then
                    Newrow("VIR_MODE_REG_TEXT") = dvListeModeReglementFrais.Item(intIndexModeReglement)("Libelle")
                End If

                'Récupération du libellé des frais associés
                intIndexCodeFrais = dvCodeFrais.Find(Drrowwww("VIR_FRAIS"))
                ' Same lookup pattern for fees: an unknown VIR_FRAIS leaves VIR_FRAIS_TEXT unset.
                If Not intIndexCodeFrais = -1 Then
                    Newrow("VIR_FRAIS_TEXT") = dvCodeFrais.Item(intIndexCodeFrais)("Libelle")
                End If

                Newrow("VIR_MOTIF1") = Drrowwww("VIR_MOTIF1")
                Newrow("VIR_MOTIF2") = Drrowwww("VIR_MOTIF2")
                Newrow("VIR_MOTIF3") = Drrowwww("VIR_MOTIF3")
                Newrow("VIR_MOTIF4") = Drrowwww("VIR_MOTIF4")

                Newrow("VIR_BQE_AD1") = IIf(Not Drrowwww("VIR_BQE_AD1") Is System.DBNull.Value, Drrowwww("VIR_BQE_AD1"), "")
                Newrow("VIR_BQE_AD2") = IIf(Not Drrowwww("VIR_BQE_AD2") Is System.DBNull.Value, Drrowwww("VIR_BQE_AD2"), "")
                Newrow("VIR_BQE_AD3") = IIf(Not Drrowwww("VIR_BQE_AD3") Is System.DBNull.Value, Drrowwww("VIR_BQE_AD3"), "")
                Newrow("VIR_BQE_BIC") = IIf(Not Drrowwww("VIR_BQE_BIC") Is System.DBNull.Value, Drrowwww("VIR_BQE_BIC"), "")
                Newrow("VIR_BQE_CODEPAYS") = IIf(Not Drrowwww("VIR_BQE_CODEPAYS") Is System.DBNull.Value, Drrowwww("VIR_BQE_CODEPAYS"), "")

                Newrow("VIR_CODEPAYS_BDF") = Drrowwww("VIR_CODEPAYS_BDF")
                Newrow("VIR_AD1") = Drrowwww("VIR_AD1")
                Newrow("VIR_AD2") = Drrowwww("VIR_AD2")
                Newrow("VIR_AD3") = Drrowwww("VIR_AD3")
                Newrow("VIR_DEVISE") = Drrowwww("VIR_DEVISE")
                Newrow("VIR_RC1") = Drrowwww("VIR_RC1")
                Newrow("VIR_RC2") = Drrowwww("VIR_RC2")
                Newrow("VIR_RC3") = Drrowwww("VIR_RC3")
                Newrow("VIR_REF_CONTRAT") = Drrowwww("VIR_REF_CONTRAT")
                Newrow("VIR_DATE_ACHAT") = Drrowwww("VIR_DATE_ACHAT")
                Newrow("VIR_TAUX") = Drrowwww("VIR_TAUX")

                Newrow("VIR_BQEINTERMEDIAIRE_NOM") = IIf(Not Drrowwww("VIR_BQEINTERMEDIAIRE_NOM") Is System.DBNull.Value, Drrowwww("VIR_BQEINTERMEDIAIRE_NOM"), "")
                Newrow("VIR_BQEINTERMEDIAIRE_BIC") = IIf(Not Drrowwww("VIR_BQEINTERMEDIAIRE_BIC") Is System.DBNull.Value, Drrowwww("VIR_BQEINTERMEDIAIRE_BIC"), "")
                Newrow("VIR_BQEINTERMEDIAIRE_PAYS") = IIf(Not Drrowwww("VIR_BQEINTERMEDIAIRE_PAYS") Is System.DBNull.Value, Drrowwww("VIR_BQEINTERMEDIAIRE_PAYS"), "")
                Newrow("VIR_BQEINTERMEDIAIRE_AD1") = IIf(Not Drrowwww("VIR_BQEINTERMEDIAIRE_AD1") Is System.DBNull.Value, Drrowwww("VIR_BQEINTERMEDIAIRE_AD1"), "")
                Newrow("VIR_BQEINTERMEDIAIRE_AD2") = IIf(Not Drrowwww("VIR_BQEINTERMEDIAIRE_AD2") Is System.DBNull.Value, Drrowwww("VIR_BQEINTERMEDIAIRE_AD2"), "")
                Newrow("VIR_BQEINTERMEDIAIRE_AD3") = IIf(Not Drrowwww("VIR_BQEINTERMEDIAIRE_AD3") Is System.DBNull.Value, Drrowwww("VIR_BQEINTERMEDIAIRE_AD3"), "")

                Newrow("VIR_FRAIS_INTITULE") = Drrowwww("VIR_FRAIS_INTITULE")
                Newrow("VIR_FRAIS_DEVISE") = Drrowwww("VIR_FRAIS_DEVISE")
                Newrow("VIR_FRAIS_CODE_PAYS") = Drrowwww("VIR_FRAIS_CODE_PAYS")
                Newrow("VIR_FRAIS_NBDECIMALE") = Drrowwww("VIR_FRAIS_NBDECIMALE")
                Newrow("VIR_FRAIS_IBAN") = Drrowwww("VIR_FRAIS_IBAN")
                Newrow("VIR_FRAIS_TYPE") = Drrowwww("VIR_FRAIS_TYPE")

                Newrow("VIR_DATE_QUALIF") = Drrowwww("VIR_DATE_QUALIF")
                Newrow("VIR_NBDECIMALE") = Drrowwww("VIR_NBDECIMALE")
                Newrow("VIR_REPERE") = IIf(Drrowwww("VIR_REPERE") Is System.DBNull.Value, "", Drrowwww("VIR_REPERE"))
                ' A missing amount qualifier defaults to "T".
                Newrow("VIR_QUALIFIANT_MONTANT_ORDRE") = IIf(Drrowwww("VIR_QUALIFIANT_MONTANT_ORDRE") Is System.DBNull.Value, "T", Drrowwww("VIR_QUALIFIANT_MONTANT_ORDRE"))

                'Test deviseUnique
                If blnDeviseUnique Then
                    ' Trace for currencies EUR, EUR, USD: the first row stores EUR and its
                    ' decimals, the second matches, and the third sets the flag to False, after
                    ' which the outer If skips every later row. The decimals always come from the
                    ' first row that set the currency.
                    Select Case strDevisePrecedente
                        Case ""
                            strDevisePrecedente = Drrowwww("VIR_DEVISE")
                            intNbDecimalePrecedente = Drrowwww("VIR_NBDECIMALE")
                        Case Drrowwww("VIR_DEVISE")
                            blnDeviseUnique = True
                        Case Else
                            blnDeviseUnique = False
                    End Select
                End If

                'Insertion de la ligne dans la datagrid
                CType(gcFrame2VirIntEnAttente.DataSource, DataView).Table.Rows.Add(Newrow)

                'Récupère le numéro de ligne de l'enregistrement selectionné
                If CInt(Newrow("VIR_NUM")) = gintIdElementSelectionne Then
                    ' IndexOf gives the data source index, which GetRowHandle converts to a view
                    ' row handle, so the right row is found even when the view is sorted or
                    ' grouped.
                    intIndexSaisie = CType(gcFrame2VirIntEnAttente.DataSource, DataView).Table.Rows.IndexOf(Newrow)
                    blnRecupererIndexAPartirIdSelectionne = True
                End If

            Next

            CType(gcFrame2VirIntEnAttente.DataSource, DataView).Table.EndLoadData()

            ' Lowered only after EndLoadData, so the flag covers the whole insertion.
            blnGrilleEnCoursDeChargement = False

        End If

        'Changer le panel vide par rapport au nombre de lignes sur la datagrid
        If CType(gcFrame2VirIntEnAttente.DataSource, DataView).Table.Rows.Count = 0 Then
            ' Empty grid: show the placeholder panel, clear the stored id, disable PREPARER_REMISE
            ' and show a red status message, then return before the totals and the detail refresh.
            DataGridAfficherPanelAucunElements(True, gcFrame2VirIntEnAttente, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1

            Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", False)

            StatusBar.StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        End If

        DataGridAfficherPanelAucunElements(False, gcFrame2VirIntEnAttente, "Aucun élément sélectionné.", True)

        'Sélectionner la 1 ere ligne de la grille
        If gintIdElementSelectionne = -1 Then
            ' With no stored id, focus goes to the first visible row.
            DataGridSelectionnerPremiereLigneVisible(gvFrame2VirIntEnAttente)
        Else
            'Sélection de la ligne par rapport à l'Id
            If blnRecupererIndexAPartirIdSelectionne Then
                gvFrame2VirIntEnAttente.FocusedRowHandle = gvFrame2VirIntEnAttente.GetRowHandle(intIndexSaisie)
                gvFrame2VirIntEnAttente.SelectRow(gvFrame2VirIntEnAttente.GetRowHandle(intIndexSaisie))
            End If
        End If

        ' Reads back the focused VIR_NUM so the shared id always matches the row actually focused,
        ' including when the first row was chosen above.
        gintIdElementSelectionne = gvFrame2VirIntEnAttente.GetFocusedRowCellValue("VIR_NUM")

        ' E.g. 3 rows that are all in EUR give "3 virement(s) international(aux) sélectionné(s)
        ' pour un montant total de <sum formatted to the first row's decimals> EUR."; with mixed
        ' currencies the amount part is left out, since a sum across currencies has no meaning.
        strMontantTotalDevise = dblTotal(0) & " " & Traduire("virement(s) international(aux) sélectionné(s)")
        If blnDeviseUnique Then strMontantTotalDevise = strMontantTotalDevise & " " & Traduire("pour un montant total de") & " " & FormaterMontant(dblTotal(1), intNbDecimalePrecedente) & " " & strDevisePrecedente
        strMontantTotalDevise = strMontantTotalDevise & "."

        StatusBar.StatusBarChangerTexte(strMontantTotalDevise, Brushes.Black, Nothing, False, False)

        ' Rows exist at this point, so remittance preparation is allowed again after a possible
        ' disable in an earlier empty load.
        Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", True)

        'Mise à jour des détails
        DetailMAJDetail()
    End Sub

#End Region

End Module
