' Fills two DevExpress grids of the direct debit module from database queries: one lists mandates
' and the other lists pending B2B direct debits. Each routine reads its query into the shared
' DataTableGrid and copies chosen columns into the table behind the grid's DataView, with
' blnGrilleEnCoursDeChargement held True during the load. It also notes the table index of the row
' whose id equals gintIdElementSelectionne. Afterwards it either shows the empty-list panel and
' resets that id to -1, or restores focus and writes the focused row's id back. It then updates
' the status bar and refreshes the detail panel through DetailMAJDetail.
Option Explicit On
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports System.Text
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.Utils

Partial Module DataGrid1

#Region "Membres 2"
#End Region

#Region "GridControl"

    'Frame2SDDGestionDesMandats

#End Region

#Region "Extraction Debit Direct"

    ''' <summary>
    ''' Refreshes the mandate grid. A caller may pass a ready query; otherwise one is built from the
    ''' current search criteria. Rows are appended to the table already behind
    ''' gcFrame2SDDGestionDesMandats, and nothing in this routine removes rows loaded earlier.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSDD_GESTION_DES_MANDATS(Optional ByVal strRequeteSQL As String = Nothing)
        Dim blnPanelInfo As Boolean
        Dim rowGrille As DataRow
        Dim rowDonneesSQL As DataRow
        Dim rowsDOMICILIATION_DESTINATAIRE As DataView
        Dim lngIndiceLigneSelectionnee As Integer
        Dim strSQL As String
        Dim blnElementTrouve As Boolean

        ' Missing mandate ids are added first so that the query below can read them. A failure is
        ' only logged at severity 2, and the refresh carries on. The StringBuilder exists only to
        ' be passed to that call.
        Try
            Dim sb As New StringBuilder()
            Releves.AjouterIdMandatsManquants(sb)
        Catch ex As Exception
            TurboDLL.General.AddErreurSev2ToLog("Erreur lors de la vérification des id de mandats vide : " & ex.Message & ex.StackTrace)
        End Try


        If strRequeteSQL Is Nothing Then
            strRequeteSQL = Recherche.RechercheTraitementRechercheSDD_GESTION_DES_MANDATS(Nothing)
        End If
        DataTableGrid = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)

        strSQL = "SELECT * FROM DOMICILIATION_DESTINATAIRE;"
        ' The view is sorted on DOD_CODE because DataView.FindRows searches on the sort key.
        ' Loading the whole domiciliation table once avoids one query per mandate.
        rowsDOMICILIATION_DESTINATAIRE = New DataView(TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing), "", "DOD_CODE", DataViewRowState.CurrentRows)
        ' The MANDAT_DEMAT column is shown only when the serial number enables archiving of
        ' dematerialised mandates. In that case it is moved to the second position, VisibleIndex
        ' 1.
        colSDDGestionDesMandatsFrame2GrilleMANDAT_DEMAT.Visible = TurboDLL.AccesModules.AccesModule.NumeroSerie.ArchivageMandatsDemat

        If TurboDLL.AccesModules.AccesModule.NumeroSerie.ArchivageMandatsDemat Then
            colSDDGestionDesMandatsFrame2GrilleMANDAT_DEMAT.VisibleIndex = 1
        End If

        If Not DataTableGrid Is Nothing Then

            ' BeginLoadData suspends notifications, index upkeep and constraint checks while rows
            ' are added. The Finally block below ends the load and clears the flag even when a row
            ' throws.
            CType(gcFrame2SDDGestionDesMandats.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True
            Try

            For Each rowDonneesSQL In DataTableGrid.Rows 'C'est bien DataTableGrid qu'on lit (les données sont gérées dans DatagridFilter())
                'Vérifier si le mandat a un mode de paiement SEPA
                Dim foundRows() As DataRowView
                ' A mandate is shown only when its DOD_CODE matches a domiciliation row. For
                ' example, a mandate whose code has no domiciliation gets an empty array from
                ' FindRows and is skipped without any message.
                If Not (rowsDOMICILIATION_DESTINATAIRE Is Nothing) Then
                    foundRows = rowsDOMICILIATION_DESTINATAIRE.FindRows(rowDonneesSQL("DOD_CODE"))
                    If foundRows.Length > 0 Then

                        rowGrille = CType(gcFrame2SDDGestionDesMandats.DataSource, DataView).Table.NewRow

                        'On enregistre la ref du mandat
                        rowGrille("ID_MANDAT") = rowDonneesSQL("ID_MANDAT")
                        rowGrille("DEST_CODE") = rowDonneesSQL("DOD_CODE")
                        rowGrille("MANDAT_REF") = rowDonneesSQL("MANDAT_REF")
                        rowGrille("MANDAT_DATE_SIGN") = rowDonneesSQL("MANDAT_DATE_SIGN")

                        'etat du mandat
                        If CInt(rowDonneesSQL("MANDAT_TERMINE")) = True OrElse IsDBNull(rowDonneesSQL("MANDAT_DATE_SIGN")) Then
                            rowGrille("ETAT_MANDAT") = 0
                        ElseIf Not IsDBNull(rowDonneesSQL("MANDAT_DATE_SIGN")) Then
                            'Signé
                            rowGrille("ETAT_MANDAT") = 2
                        End If

                        rowGrille("MANDAT_TYPE") = rowDonneesSQL("MANDAT_TYPE")
                        rowGrille("DOD_AGENCE") = foundRows(0).Item("DOD_AGENCE")
                        ' The source ETAT_MANDAT goes into SDD_SEQUENCE_MANDAT, while the grid's
                        ' own ETAT_MANDAT holds the 0 or 2 state computed above.
                        rowGrille("SDD_SEQUENCE_MANDAT") = rowDonneesSQL("ETAT_MANDAT")

                        rowGrille("DEST_CODE") = rowDonneesSQL("DEST_CODE")
                        rowGrille("DEST_RS") = rowDonneesSQL("DEST_RS")
                        rowGrille("DEST_AD1") = rowDonneesSQL("DEST_AD1")
                        rowGrille("DEST_AD2") = rowDonneesSQL("DEST_AD2")
                        rowGrille("DEST_CODEPAYS") = rowDonneesSQL("DEST_CODEPAYS")
                        rowGrille("DOD_AGENCE") = rowDonneesSQL("DOD_AGENCE")
                        rowGrille("BQE_NOM") = rowDonneesSQL("BQE_NOM")
                        rowGrille("BQE_BIC") = rowDonneesSQL("BQE_BIC")
                        rowGrille("BQE_CODEPAYS") = rowDonneesSQL("BQE_CODEPAYS")
                        rowGrille("DOD_IBAN") = rowDonneesSQL("DOD_IBAN")
                        rowGrille("MANDAT_LAST_DATE_USE") = rowDonneesSQL("MANDAT_LAST_DATE_USE")
                        ' MANDAT ISSU D'UNE MIGRATION
                        If CBool(rowDonneesSQL("MIGRATION")) OrElse CBool(rowDonneesSQL("MIGRATION_EFFECTUEE")) Then
                            rowGrille("ISSU_AVP") = "oui"
                        Else
                            rowGrille("ISSU_AVP") = "non"
                        End If
                        rowGrille("MANDAT_ICS") = rowDonneesSQL("MANDAT_ICS")
                        rowGrille("OLD_CREDITOR_NAME") = rowDonneesSQL("OLD_CREDITOR_NAME")
                        rowGrille("OLD_CREDITOR_ICS") = rowDonneesSQL("OLD_CREDITOR_ICS")
                        ' DEMAT is True whenever the mandate has a linked ID_MANDAT_DEMAT, and
                        ' False when that column is DBNull.
                        rowGrille("DEMAT") = Not (rowDonneesSQL("ID_MANDAT_DEMAT") Is DBNull.Value)
                        rowGrille("DATE_CREATION") = rowDonneesSQL("DATE_CREATION")

                        CType(gcFrame2SDDGestionDesMandats.DataSource, DataView).Table.Rows.Add(rowGrille)
                        ' The index kept here is the row's position in the DataTable, later turned
                        ' into a grid handle with GetRowHandle. A conversion error on the id is
                        ' caught and ignored, so that row simply cannot be re-selected by id.
                        Try
                            'recherche de la ligne correspondant au mandat sélectionnée
                            If CInt(rowGrille("ID_MANDAT")) = gintIdElementSelectionne Then
                                lngIndiceLigneSelectionnee = CType(gcFrame2SDDGestionDesMandats.DataSource, DataView).Table.Rows.IndexOf(rowGrille)
                                blnElementTrouve = True
                            End If
                        Catch ex As Exception
                            Dim strid As String = String.Empty
                            Dim strTitulaire As String = String.Empty
                        End Try

                    End If
                End If
            Next

            Finally
            CType(gcFrame2SDDGestionDesMandats.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
            End Try

        End If

        ' Emptiness is tested on the grid's table, not on the query result, so rows left from an
        ' earlier load keep the grid from counting as empty.
        If CType(gcFrame2SDDGestionDesMandats.DataSource, DataView).Table.Rows.Count = 0 Then

            Call DataGridAfficherPanelAucunElements(True, gcFrame2SDDGestionDesMandats, "Aucun élément sélectionné.", True)

            ' A value of -1 means no selection, and the next refresh tests for it to pick the
            ' first visible row.
            gintIdElementSelectionne = -1
            'Mise à jour de la barre d'état
            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)

        Else

            Call DataGridAfficherPanelAucunElements(False, gcFrame2SDDGestionDesMandats, "Aucun élément sélectionné.", True)

            If blnPanelInfo Then

                'Mise à jour de la barre d'état
                StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)

            Else

                ' There are three cases. With no previous selection, the first visible row is
                ' chosen. If the previous id was found, that row is focused and selected. If it
                ' was not found, focus stays wherever the grid left it. Example: previous id 42
                ' stored at table index 5 leads to focusing GetRowHandle(5).
                If gintIdElementSelectionne = -1 Then
                    DataGridSelectionnerPremiereLigneVisible(gvFrame2SDDGestionDesMandats) ' Positionner l'element sélectionné dans la gestion de ligne courante
                    'Sélectionner une ligne pour afficher ses détails
                ElseIf blnElementTrouve Then
                    gvFrame2SDDGestionDesMandats.FocusedRowHandle = gvFrame2SDDGestionDesMandats.GetRowHandle(lngIndiceLigneSelectionnee)  ' Positionner l'element sélectionné dans la gestion de ligne courante
                    gvFrame2SDDGestionDesMandats.SelectRow(gvFrame2SDDGestionDesMandats.GetRowHandle(lngIndiceLigneSelectionnee)) 'Sélectionner une ligne pour afficher ses détails
                End If


                ' Whatever row ends up focused becomes the new selection, so a mandate that
                ' vanished from the list is replaced by the focused row's id.
                gintIdElementSelectionne = CInt(gvFrame2SDDGestionDesMandats.GetFocusedRowCellValue("ID_MANDAT"))


                ' RowCount counts the rows the view displays after any active filter, which can
                ' differ from the table's row count.
                StatusBar.StatusBarChangerTexte(gvFrame2SDDGestionDesMandats.RowCount.ToString & " " & TurboDLL.General.Traduire("mandat(s) disponible(s)."), Brushes.Black, Nothing, False, False)

                'La grille mandat doit être set sur l'enregistrement suivant apres l'import de fichier dans la base de données.
                'ou sur le premier (top row index) si on vient de créer un element
                Call DebitDirect.UpdateFiltreSDDGestionDesMandats(True)
            End If

            'Mise à jour du panel detail
            Call DetailMAJDetail()
        End If

    End Sub

    ''' <summary>
    ''' Refreshes the pending B2B grid against the B2B database. strRequeteSQL is used exactly as
    ''' given, because no default query is built here.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSDD_B2B_EN_ATTENTE(Optional ByVal strRequeteSQL As String = Nothing)
        Dim rowGrille As DataRow
        Dim rowDonneesSQL As DataRow
        Dim strStatusBarMessage As String
        ' This two-cell accumulator holds the number of rows read in this call in cell 0 and the
        ' sum of unformatted DD_MONTANT values in cell 1. Both stay 0 when the query returns no
        ' table.
        Dim dblTotalMontantEnveloppe(1) As Double
        Dim lngIndiceLigneSelectionnee As Integer
        Dim blnElementTrouve As Boolean

        DataTableGrid = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True, Nothing, -1, Nothing, Nothing)
        If Not DataTableGrid Is Nothing Then

            CType(gcFrame2SDD_B2BEnAttente.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True

            For Each rowDonneesSQL In DataTableGrid.Rows 'C'est bien DataTableGrid qu'on lit (les données sont gérées dans DatagridFilter())

                rowGrille = CType(gcFrame2SDD_B2BEnAttente.DataSource, DataView).Table.NewRow

                ' Counting here, rather than reading the table's row count, means the status bar
                ' reports only the rows read by this call.
                dblTotalMontantEnveloppe(0) = dblTotalMontantEnveloppe(0) + 1

                rowGrille("DD_NUM") = rowDonneesSQL("DD_NUM")
                rowGrille("IMAGE") = (0)
                rowGrille("DEST_CODE") = rowDonneesSQL("DEST_CODE")
                rowGrille("DD_RS") = rowDonneesSQL("DD_RS")
                ' The displayed amount goes through FormaterMontant with two decimals and back to
                ' Double, while the running total adds the raw value. The total is therefore
                ' formatted only once, at the end.
                rowGrille("DD_MONTANT") = CDbl(TurboDLL.General.FormaterMontant(CStr(rowDonneesSQL("DD_MONTANT")), 2))
                dblTotalMontantEnveloppe(1) = dblTotalMontantEnveloppe(1) + CDbl(rowDonneesSQL("DD_MONTANT"))
                rowGrille("DD_EXECUTION") = rowDonneesSQL("DD_EXECUTION")
                rowGrille("DD_BQE_NOM") = rowDonneesSQL("DD_BQE_NOM")
                rowGrille("DD_REF_ID") = rowDonneesSQL("DD_REF_ID")
                rowGrille("DD_AGENCE") = rowDonneesSQL("DD_AGENCE")
                ' DD_IBAN_FORMAT holds the display form built by GeneralFormaterIbanBban, while
                ' DD_IBAN below keeps the raw value.
                rowGrille("DD_IBAN_FORMAT") = General.GeneralFormaterIbanBban(CStr(rowDonneesSQL("DD_IBAN")), 1, "FR")
                rowGrille("DD_IBAN") = rowDonneesSQL("DD_IBAN")
                rowGrille("DD_DEST_CODEPAYS") = rowDonneesSQL("DD_DEST_CODEPAYS")
                rowGrille("DD_BQE_BIC") = rowDonneesSQL("DD_BQE_BIC")
                rowGrille("DD_BQE_CODEPAYS") = rowDonneesSQL("DD_BQE_CODEPAYS")
                rowGrille("DD_AD1") = rowDonneesSQL("DD_AD1")
                rowGrille("DD_AD2") = rowDonneesSQL("DD_AD2")
                ' A null repere becomes an empty string, so the column never holds DBNull.
                rowGrille("DD_REPERE") = IIf(rowDonneesSQL("DD_REPERE") Is DBNull.Value, "", rowDonneesSQL("DD_REPERE"))
                rowGrille("DD_RI") = rowDonneesSQL("DD_RI")
                rowGrille("DD_ECO") = rowDonneesSQL("DD_ECO")
                rowGrille("DD_CODEPAYS_BDF") = rowDonneesSQL("DD_CODEPAYS_BDF")

                rowGrille("DD_DEST_REF") = rowDonneesSQL("DD_DEST_REF") 'Réference mandat (Référence unique du mandat de prélèvement : RUM)
                rowGrille("DD_MANDAT_REF") = rowDonneesSQL("DD_MANDAT_REF") 'Référence mandat (Référence unique du mandat de prélèvement : RUM)
                rowGrille("DD_ETAT_MANDAT") = rowDonneesSQL("DD_ETAT_MANDAT") 'Etat du mandat 0-non renseigne 1-papier non signe 2-papier signe
                rowGrille("DD_MANDAT_DATE_SIGN") = rowDonneesSQL("DD_MANDAT_DATE_SIGN") 'Date de signature 
                rowGrille("DD_DEST_TYPE_JURIDIQUE") = rowDonneesSQL("DD_DEST_TYPE_JURIDIQUE")
                ' MANDAT ISSU D'UNE MIGRATION
                rowGrille("DD_MIGRATION") = rowDonneesSQL("DD_MIGRATION")
                rowGrille("DD_MIGRATION_EFFECTUEE") = rowDonneesSQL("DD_MIGRATION_EFFECTUEE")

                rowGrille("MANDAT_ICS") = rowDonneesSQL("MANDAT_ICS")

                CType(gcFrame2SDD_B2BEnAttente.DataSource, DataView).Table.Rows.Add(rowGrille)

                'recherche de la ligne correspondant au mandat sélectionnée
                If CInt(rowGrille("DD_NUM")) = gintIdElementSelectionne Then
                    lngIndiceLigneSelectionnee = CType(gcFrame2SDD_B2BEnAttente.DataSource, DataView).Table.Rows.IndexOf(rowGrille)
                    blnElementTrouve = True
                End If
            Next

            ' Once every row is added, notifications resume and the load flag is cleared.
            CType(gcFrame2SDD_B2BEnAttente.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False

        End If

        ' As with the mandates, the empty test uses the table behind the grid rather than the
        ' query result.
        If CType(gcFrame2SDD_B2BEnAttente.DataSource, DataView).Table.Rows.Count = 0 Then

            Call DataGridAfficherPanelAucunElements(True, gcFrame2SDD_B2BEnAttente, "Aucun élément sélectionné.", True)

            gintIdElementSelectionne = -1
            'Mise à jour de la barre d'état
            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)

        Else

            Call DataGridAfficherPanelAucunElements(False, gcFrame2SDD_B2BEnAttente, "Aucun élément sélectionné.", True)

            ' Focus follows the same three cases as in the mandate grid: first visible row, the
            ' remembered row, or the grid's current focus.
            If gintIdElementSelectionne = -1 Then
                DataGridSelectionnerPremiereLigneVisible(gvFrame2SDD_B2BEnAttente) ' Positionner l'element sélectionné dans la gestion de ligne courante
                'Sélectionner une ligne pour afficher ses détails
            ElseIf blnElementTrouve Then
                gvFrame2SDD_B2BEnAttente.FocusedRowHandle = gvFrame2SDD_B2BEnAttente.GetRowHandle(lngIndiceLigneSelectionnee)  ' Positionner l'element sélectionné dans la gestion de ligne courante
                gvFrame2SDD_B2BEnAttente.SelectRow(gvFrame2SDD_B2BEnAttente.GetRowHandle(lngIndiceLigneSelectionnee)) 'Sélectionner une ligne pour afficher ses détails
            End If

            ' The focused row's DD_NUM becomes the new selection for the next refresh.
            gintIdElementSelectionne = CInt(gvFrame2SDD_B2BEnAttente.GetFocusedRowCellValue("DD_NUM"))


            ' Example: three rows of 10.50, 20.00 and 4.25 give a count of 3 and a total of 34.75.
            ' The message is the count, the translated phrase, and the total formatted to two
            ' decimals followed by EUR.
            strStatusBarMessage = CStr(dblTotalMontantEnveloppe(0)) & " " & TurboDLL.General.Traduire("prélèvement(s) SEPA en attente pour un montant total de") & " " & TurboDLL.General.FormaterMontant(CStr(dblTotalMontantEnveloppe(1)), 2) & " EUR. "
            ' When gblnAfficherEquivalent is set, the total multiplied by ValeurEuro is appended
            ' as a franc amount, also formatted to two decimals.
            If gblnAfficherEquivalent Then strStatusBarMessage = strStatusBarMessage & TurboDLL.General.Traduire("Equivalent à") & " " & TurboDLL.General.FormaterMontant(CStr(dblTotalMontantEnveloppe(1) * ValeurEuro), 2) & " FRF."
            StatusBar.StatusBarChangerTexte(strStatusBarMessage, Brushes.Black, Nothing, False, False)

            'envoie pour validation comptable
            Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", True)

            'Mise à jour du panel detail
            Call DetailMAJDetail()
        End If

    End Sub

#End Region
End Module
