' Fills the detail grids of the third frame for the element or file selected in the second frame.
' The four history loaders each build a SELECT on the selected element id, store it in the
' module's strRequeteSQlGrille, run it against one module database and copy the result into the
' table behind a grid's DataView. The two file loaders take the selected row of a frame-2 grid,
' filter a detail table by its NOM_FICHIER and a record code, and copy matching rows into the
' frame-3 grid. When nothing valid can be shown, they overlay a warning label on that grid. Each
' loader brackets its row copying with BeginLoadData and EndLoadData.
Partial Module Details


    'UPGRADE_NOTE: Supprimer permettra au corps de la procédure d'être automatiquement supprimé. Cliquez ici pour plus d'informations : 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htmlclick='AF62CC1C-11D0-43A4-85FF-DE862FFBE075'"
    'UPGRADE_NOTE: Supprimer permettra au corps de la procédure d'être automatiquement supprimé. Cliquez ici pour plus d'informations : 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htmlclick='AF62CC1C-11D0-43A4-85FF-DE862FFBE075'"
    'UPGRADE_NOTE: Supprimer permettra au corps de la procédure d'être automatiquement supprimé. Cliquez ici pour plus d'informations : 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htmlclick='AF62CC1C-11D0-43A4-85FF-DE862FFBE075'"
    'UPGRADE_NOTE: Supprimer permettra au corps de la procédure d'être automatiquement supprimé. Cliquez ici pour plus d'informations : 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htmlclick='AF62CC1C-11D0-43A4-85FF-DE862FFBE075'"
    'UPGRADE_NOTE: Supprimer permettra au corps de la procédure d'être automatiquement supprimé. Cliquez ici pour plus d'informations : 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htmlclick='AF62CC1C-11D0-43A4-85FF-DE862FFBE075'"
    'UPGRADE_NOTE: Supprimer permettra au corps de la procédure d'être automatiquement supprimé. Cliquez ici pour plus d'informations : 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htmlclick='AF62CC1C-11D0-43A4-85FF-DE862FFBE075'"
    'UPGRADE_NOTE: Supprimer permettra au corps de la procédure d'être automatiquement supprimé. Cliquez ici pour plus d'informations : 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htmlclick='AF62CC1C-11D0-43A4-85FF-DE862FFBE075'"
    'UPGRADE_NOTE: Supprimer permettra au corps de la procédure d'être automatiquement supprimé. Cliquez ici pour plus d'informations : 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htmlclick='AF62CC1C-11D0-43A4-85FF-DE862FFBE075'"

    Public Sub DetailRemplirRafraichirDatagridSCT_HISTORIQUE()
        Dim Tds As New DataTable

        Dim dR As DataRow
        Dim ligneData As DataRow
        Dim numLigneData As Integer

        Dim strRequeteSQL As String

        '-> SELECT
        strRequeteSQL = _
            "SELECT CREDIT_TRANSFERT.CT_RS, CREDIT_TRANSFERT.CT_MONTANT, CREDIT_TRANSFERT.CT_REF_ID, CREDIT_TRANSFERT.CT_EXECUTION" & _
                " FROM CREDIT_TRANSFERT" & _
                " WHERE CREDIT_TRANSFERT.RECT_NUM=" & gintIdElementSelectionne & _
                " ORDER BY CREDIT_TRANSFERT.CT_RS, CREDIT_TRANSFERT.CT_MONTANT DESC;"

        ' Records the query just built in the shared module field. Each history loader overwrites
        ' it, so it always holds the query of the last grid refreshed.
        strRequeteSQlGrille = strRequeteSQL

        ' Runs the query against the SEPA credit transfer module database. When the result is
        ' Nothing, the If below is skipped and the grid keeps its previous rows instead of being
        ' emptied.
        Tds = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD)


        numLigneData = 0

        If Tds Is Nothing = False Then

            ' BeginLoadData turns off notifications, index upkeep and constraint checks while rows
            ' are bulk-added; Clear drops the rows of the previously selected element before the
            ' reload.
            CType(gcFrame3SCTHistorique.DataSource, DataView).Table.BeginLoadData()
            CType(gcFrame3SCTHistorique.DataSource, DataView).Table.Clear()


            ' Rows come back sorted by CT_RS ascending, then by amount descending, and are
            ' appended in that order; for two rows with the same CT_RS and amounts 100 and 250,
            ' the 250 row is added first.
            For Each dR In Tds.Rows

                ' NewRow builds the row with the grid table's schema, so each column written below
                ' must exist in that table or the assignment throws.
                ligneData = CType(gcFrame3SCTHistorique.DataSource, DataView).Table.NewRow()

                ligneData.Item("CT_RS") = dR.Item("CT_RS")
                ligneData.Item("CT_MONTANT") = dR.Item("CT_MONTANT")
                ligneData.Item("CT_REF_ID") = dR.Item("CT_REF_ID")
                ligneData.Item("CT_EXECUTION") = dR.Item("CT_EXECUTION")

                CType(gcFrame3SCTHistorique.DataSource, DataView).Table.Rows.Add(ligneData)

            Next dR

            ' Ends the bulk load opened above, restoring constraint checks and index upkeep and
            ' letting the bound grid refresh once.
            CType(gcFrame3SCTHistorique.DataSource, DataView).Table.EndLoadData()

        End If

    End Sub

    Public Sub DetailRemplirRafraichirDatagridSDD_HISTORIQUE()
        Dim Tds As New DataTable

        Dim dR As DataRow
        Dim ligneData As DataRow
        Dim numLigneData As Integer

        Dim strRequeteSQL As String

        '-> SELECT
        strRequeteSQL = _
            "SELECT DEBIT_DIRECT.DD_RS, DEBIT_DIRECT.DD_MONTANT, DEBIT_DIRECT.DD_REF_ID, DEBIT_DIRECT.DD_EXECUTION" & _
                " FROM DEBIT_DIRECT" & _
                " WHERE DEBIT_DIRECT.REDD_NUM=" & gintIdElementSelectionne & _
                " ORDER BY DEBIT_DIRECT.DD_RS, DEBIT_DIRECT.DD_MONTANT DESC;"

        strRequeteSQlGrille = strRequeteSQL

        ' Same pattern as the credit transfer loader, reading DEBIT_DIRECT rows linked to the
        ' selected element through REDD_NUM from the direct debit module database.
        Tds = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD)


        numLigneData = 0

        If Tds Is Nothing = False Then

            CType(gcFrame3SDDHistorique.DataSource, DataView).Table.BeginLoadData()
            CType(gcFrame3SDDHistorique.DataSource, DataView).Table.Clear()


            For Each dR In Tds.Rows

                ligneData = CType(gcFrame3SDDHistorique.DataSource, DataView).Table.NewRow()

                ligneData.Item("DD_RS") = dR.Item("DD_RS")
                ligneData.Item("DD_MONTANT") = dR.Item("DD_MONTANT")
                ' The source column DD_REF_ID is stored under the grid column DD_REF_OPE. Renaming
                ' either side breaks this mapping.
                ligneData.Item("DD_REF_OPE") = dR.Item("DD_REF_ID")
                ligneData.Item("DD_EXECUTION") = dR.Item("DD_EXECUTION")

                CType(gcFrame3SDDHistorique.DataSource, DataView).Table.Rows.Add(ligneData)

            Next dR

            CType(gcFrame3SDDHistorique.DataSource, DataView).Table.EndLoadData()

        End If

    End Sub

    Public Sub DetailRemplirRafraichirDatagridSDD_B2B_HISTORIQUE()
        Dim Tds As New DataTable

        Dim dR As DataRow
        Dim ligneData As DataRow
        Dim numLigneData As Integer

        Dim strRequeteSQL As String

        '-> SELECT
        strRequeteSQL = _
            "SELECT DEBIT_DIRECT.DD_RS, DEBIT_DIRECT.DD_MONTANT, DEBIT_DIRECT.DD_REF_ID, DEBIT_DIRECT.DD_EXECUTION" & _
                " FROM DEBIT_DIRECT" & _
                " WHERE DEBIT_DIRECT.REDD_NUM=" & gintIdElementSelectionne & _
                " ORDER BY DEBIT_DIRECT.DD_RS, DEBIT_DIRECT.DD_MONTANT DESC;"

        strRequeteSQlGrille = strRequeteSQL

        ' Runs the same DEBIT_DIRECT query as the plain direct debit loader, but against the B2B
        ' direct debit module database, and fills the B2B grid.
        Tds = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)


        numLigneData = 0

        If Tds Is Nothing = False Then

            CType(gcFrame3SDD_B2BHistorique.DataSource, DataView).Table.BeginLoadData()
            CType(gcFrame3SDD_B2BHistorique.DataSource, DataView).Table.Clear()


            For Each dR In Tds.Rows

                ligneData = CType(gcFrame3SDD_B2BHistorique.DataSource, DataView).Table.NewRow()

                ligneData.Item("DD_RS") = dR.Item("DD_RS")
                ligneData.Item("DD_MONTANT") = dR.Item("DD_MONTANT")
                ' The reference is again written from DD_REF_ID into the grid column DD_REF_OPE.
                ligneData.Item("DD_REF_OPE") = dR.Item("DD_REF_ID")
                ligneData.Item("DD_EXECUTION") = dR.Item("DD_EXECUTION")

                CType(gcFrame3SDD_B2BHistorique.DataSource, DataView).Table.Rows.Add(ligneData)

            Next dR

            CType(gcFrame3SDD_B2BHistorique.DataSource, DataView).Table.EndLoadData()

        End If

    End Sub

    Public Sub DetailRemplirRafraichirDatagridSMR_HISTORIQUE()
        Dim Tds As New DataTable

        Dim dR As DataRow
        Dim ligneData As DataRow
        Dim numLigneData As Integer

        Dim strRequeteSQL As String

        '-> SELECT
        strRequeteSQL = _
            "SELECT DEMANDE_REGLEMENT.DRE_RS, DEMANDE_REGLEMENT.DRE_MONTANT, DEMANDE_REGLEMENT.DRE_REF_ID, DEMANDE_REGLEMENT.DRE_EXECUTION" & _
                " FROM DEMANDE_REGLEMENT" & _
                " WHERE DEMANDE_REGLEMENT.REDRE_NUM=" & gintIdElementSelectionne & _
                " ORDER BY DEMANDE_REGLEMENT.DRE_RS, DEMANDE_REGLEMENT.DRE_MONTANT DESC;"

        strRequeteSQlGrille = strRequeteSQL

        ' Reads DEMANDE_REGLEMENT rows linked through REDRE_NUM from the SEPAmail module database,
        ' ordered by DRE_RS, then by amount descending.
        Tds = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)


        numLigneData = 0

        If Tds Is Nothing = False Then

            CType(gcFrame3SMRHistorique.DataSource, DataView).Table.BeginLoadData()
            CType(gcFrame3SMRHistorique.DataSource, DataView).Table.Clear()


            For Each dR In Tds.Rows

                ligneData = CType(gcFrame3SMRHistorique.DataSource, DataView).Table.NewRow()

                ligneData.Item("DRE_RS") = dR.Item("DRE_RS")
                ligneData.Item("DRE_MONTANT") = dR.Item("DRE_MONTANT")
                ligneData.Item("DRE_REF_ID") = dR.Item("DRE_REF_ID")
                ligneData.Item("DRE_EXECUTION") = dR.Item("DRE_EXECUTION")

                CType(gcFrame3SMRHistorique.DataSource, DataView).Table.Rows.Add(ligneData)

            Next dR

            CType(gcFrame3SMRHistorique.DataSource, DataView).Table.EndLoadData()

        End If

    End Sub

    Public Sub DetailRemplirRafraichirDatagridSMR_INFORMATIONS_COMPLEMENTAIRES()

        Dim Tds As DataTable = New DataTable
        Dim dR As DataRow
        Dim ligneData As DataRow
        Dim numLigneData As Integer
        Dim supprimerLabel As Boolean
        Dim affichageListeVide As Boolean

        Dim drRow As DataRow
        Dim nomFichier As String

        ' The file shown is the one selected in the frame-2 grid; its NOM_FICHIER is the key used
        ' to filter the detail rows.
        drRow = DataGrid1.DataGridRecupererLigneSelectionnee(DataGrid1.gvFrame2SMRInfoCompl)

        nomFichier = drRow.Item("NOM_FICHIER")
        ' The detail table holds rows for several files and record types, so it is filtered below
        ' rather than copied whole.
        Tds = ReleveRecupererTableDetailFichierInfoComplementaire()

        DataTableGrid.BeginLoadData()
        DataTableGrid.Clear()

        numLigneData = 0
        supprimerLabel = False
        ' Starts as True and is only cleared once a row has been added; it drives both the
        ' empty-list label and the toolbar state.
        affichageListeVide = True

        If Tds Is Nothing = False Then

            Dim dvInfoCompl As DataView = CType(gcFrame3SMRInfoCompl.DataSource, DataView)
            Dim montant, montantAccepte As Double
            Dim typeInfoCompl As String


            ' Keeps only this file's rows with record code 34. Single quotes in the file name are
            ' doubled so the Select filter stays valid; for example, L'ETE.TXT becomes
            ' 'L''ETE.TXT'.
            For Each dR In Tds.Select("NOM_FICHIER = '" + nomFichier.Replace("'", "''") + "' AND CODE_ENREGISTREMENT = '34'")

                ligneData = dvInfoCompl.Table.NewRow()

                ' For a restricted row, only the RIB column gets the restriction text and the
                ' other columns stay empty. The row is still added and counts as displayed
                ' content.
                If TurboDLL.General.TransformeCBool(dR.Item("RESTRICTION")) Then
                    ligneData.Item("RIB") = gstrTexteRestrictionAffichage
                Else


                    typeInfoCompl = String.Empty
                    ' The type text comes from TYPE_EXTRAIT when it has a value. Otherwise it is
                    ' looked up by CODE_OPERATION in TYPE_INFO_COMPL of the BPEURO base, with
                    ' quotes doubled as in the filter above. When both are empty it stays an empty
                    ' string.
                    If Not TurboDLL.General.IsEmpty(dR.Item("TYPE_EXTRAIT"), True) Then
                        typeInfoCompl = dR.Item("TYPE_EXTRAIT").ToString
                    ElseIf Not TurboDLL.General.IsEmpty(dR.Item("CODE_OPERATION"), True) Then
                        typeInfoCompl = CStr(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, "TYPE_INFO_COMPL", "INFO_LIBELLE_OPERATION", "INFO_CODE_OPERATION = '" + dR.Item("CODE_OPERATION").ToString.Replace("'", "''") + "'"))
                    End If
                    ' Appends the status in parentheses only when STATUT has a value; for example,
                    ' type "Rejet" with status "ACC" shows "Rejet (ACC)", and an empty status
                    ' leaves just "Rejet".
                    ligneData.Item("TYPE_INFO") = typeInfoCompl & If(TurboDLL.General.IsEmpty(dR.Item("STATUT"), True), "", " (" & dR.Item("STATUT").ToString & ")")
                    ligneData.Item("DATE_RELEVE") = dR.Item("DATE_RELEVE")
                    ligneData.Item("EMETEUR") = dR.Item("EMETEUR")
                    ' Builds the RIB display from four account parts separated by single spaces.
                    ligneData.Item("RIB") = TurboDLL.General.TransformeCStr(dR.Item("DOS_CB"), False, True) & " " + TurboDLL.General.TransformeCStr(dR.Item("DOS_CG"), False, True) & " " + TurboDLL.General.TransformeCStr(dR.Item("DOS_COMPTE"), False, True) & " " + TurboDLL.General.TransformeCStr(dR.Item("DOS_CLERIB"), False, True)
                    ligneData.Item("DESTINATAIRE") = dR.Item("NOM_DEBITEUR")
                    ligneData.Item("RIBDEST") = dR.Item("COMPTE_DEBITEUR")

                    ' An empty INTEGRABLE leaves the column unset. Otherwise only the text "True"
                    ' shows "Oui", and any other value shows "Non".
                    If Not TurboDLL.General.IsEmpty(dR.Item("INTEGRABLE"), True) Then
                        If dR.Item("INTEGRABLE").ToString = "True" Then
                            ligneData.Item("INTEGRABLE") = "Oui"
                        Else
                            ligneData.Item("INTEGRABLE") = "Non"
                        End If
                    End If

                    montant = TurboDLL.General.TransformeCDbl(dR.Item("ECR_MONTANT"), 0.0)
                    montantAccepte = TurboDLL.General.TransformeCDbl(dR.Item("MONTANT_ACCEPTE"), 0.0)

                    ' Falls back to the accepted amount when the entry amount is zero. With
                    ' ECR_MONTANT 0 and MONTANT_ACCEPTE 120, the grid shows 120. With ECR_MONTANT
                    ' 75.5, it shows 75.5 whatever the accepted amount is.
                    ligneData.Item("MONTANT") = If(montant = 0, montantAccepte, montant)
                    ligneData.Item("NB_ECRITURES") = dR.Item("NB_ECRITURES")

                End If

                dvInfoCompl.Table.Rows.Add(ligneData)

                affichageListeVide = False

            Next dR

            ' No row matched, so the grid is covered with a white "nothing selected" label. The
            ' label is placed 25 pixels down, given the grid's width and anchored left, top and
            ' right so it stretches when resized.
            If supprimerLabel Or affichageListeVide Then

                LabelPBFichierSMR_INFORMATIONS_COMPLEMENTAIRES.BackColor = Color.White
                LabelPBFichierSMR_INFORMATIONS_COMPLEMENTAIRES.TextAlign = ContentAlignment.MiddleCenter
                LabelPBFichierSMR_INFORMATIONS_COMPLEMENTAIRES.Text = "Aucun élément sélectionné."
                LabelPBFichierSMR_INFORMATIONS_COMPLEMENTAIRES.Location = New System.Drawing.Point(0, 25)
                LabelPBFichierSMR_INFORMATIONS_COMPLEMENTAIRES.Size = New System.Drawing.Size(gcFrame3SMRInfoCompl.Width, 20)
                LabelPBFichierSMR_INFORMATIONS_COMPLEMENTAIRES.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
                ' The Parent check adds the label to the grid's controls only on the first
                ' display, so repeated refreshes reuse the same control.
                If LabelPBFichierSMR_INFORMATIONS_COMPLEMENTAIRES.Parent Is Nothing Then gcFrame3SMRInfoCompl.Controls.Add(LabelPBFichierSMR_INFORMATIONS_COMPLEMENTAIRES)
                LabelPBFichierSMR_INFORMATIONS_COMPLEMENTAIRES.Show()

            Else

                ' When rows were added, the label from an earlier empty selection is hidden so it
                ' no longer covers the grid.
                LabelPBFichierSMR_INFORMATIONS_COMPLEMENTAIRES.Hide()

            End If

        End If

        DataTableGrid.EndLoadData()

        ' Printing and preview are disabled whenever nothing was displayed, including when the
        ' detail table was Nothing. This method never enables them again.
        If affichageListeVide Then

            Toolbar1.ToolbarActiverBouton("IMPRIMER", False)
            Toolbar1.ToolbarActiverBouton("APERCU", False)

        End If

    End Sub

    Public Sub DetailRemplirRafraichirDatagridREL_FICHIERS_A_INTEGRER()
        Dim Tds As New DataTable
        Dim dR As DataRow
        Dim ligneData As DataRow
        Dim nomFichier As String
        Dim supprimerLabel As Boolean
        Dim cnt As Integer

        ' The selected frame-2 row decides both which file is shown and, through TYPE_FICHIER,
        ' which of the three frame-3 grids is filled.
        Dim drRow As DataRow = DataGrid1.DataGridRecupererLigneSelectionnee(DataGrid1.gvFrame2ReleveFichiersAIntegrer)

        nomFichier = drRow.Item("NOM_FICHIER")

        ' Type 0 reads account statements with record code 01, type 2 reads accounting entries,
        ' and any other value falls through to the LCR branch with record code 31.
        If CInt(drRow.Item("TYPE_FICHIER")) = 0 Then 'releve de comptes

            Tds = ReleveRecupererTableFichierAIntegrer

            DataTableGrid.BeginLoadData()
            DataTableGrid.Clear()

            cnt = 0
            supprimerLabel = False

            If Tds Is Nothing = False Then

                For Each dR In Tds.Rows
                    ' Scans every row of the table and keeps those belonging to the selected file
                    ' with record code 01.
                    If CStr(dR.Item("NOM_FICHIER")) = nomFichier AndAlso CStr(dR.Item("CODE_ENREGISTREMENT")) = "01" Then

                        ligneData = CType(gvFrame3ReleveFichiersAIntegrer.DataSource, DataView).Table.NewRow()

                        If TurboDLL.General.TransformeCBool(dR.Item("RESTRICTION")) Then
                            ligneData.Item("RIB") = gstrTexteRestrictionAffichage
                        Else

                            ligneData.Item("MONNAIE") = dR.Item("REL_DEVISE")
                            ligneData.Item("DATE_DEBUT") = dR.Item("REL_DATE_DEBUT")
                            ligneData.Item("ANCIEN_SOLDE") = dR.Item("REL_SOLDE_DEBUT")
                            ligneData.Item("NB_ECRITURE") = dR.Item("NB_ECRITURES_EXTRAIT")
                            ligneData.Item("DATE_FIN") = dR.Item("REL_DATE_FIN")
                            ligneData.Item("NOUVEAU_SOLDE") = dR.Item("REL_SOLDE_FIN")

                            ' An IBAN that is non-null and non-empty is formatted with its first
                            ' two characters, the country code, passed as the last argument. This
                            ' requires the IBAN to have at least two characters. Otherwise the
                            ' bank, branch and account parts are joined with spaces.
                            If dR.Item("DOS_IBAN") Is DBNull.Value = False AndAlso dR.Item("DOS_IBAN").ToString <> "" Then
                                ligneData.Item("RIB") = GeneralFormaterIbanBban(dR.Item("DOS_IBAN"), 1, dR.Item("DOS_IBAN").ToString.Substring(0, 2))
                            Else
                                ligneData.Item("RIB") = CStr(dR.Item("DOS_CB")) & " " & CStr(dR.Item("DOS_CG")) & " " & CStr(dR.Item("DOS_COMPTE"))
                            End If

                            ligneData.Item("DOS_NBDECIMALE") = dR.Item("DOS_NBDECIMALE")


                        End If

                        ' The conformity report is checked after the row is built. A non-empty
                        ' report means this row is not added, the scan stops at once and the error
                        ' label is shown below.
                        If dR.Item("RAPPORT_CONFORMITE_EXTRAIT").ToString <> "" Then
                            supprimerLabel = True
                            Exit For
                        Else
                            CType(gvFrame3ReleveFichiersAIntegrer.DataSource, DataView).Table.Rows.Add(ligneData)
                        End If


                    End If
                Next dR

                If supprimerLabel Then

                    ' Empties DataTableGrid before showing the error label.
                    DataTableGrid.BeginLoadData()
                    DataTableGrid.Rows.Clear()
                    DataTableGrid.EndLoadData()

                    LabelPBFichierREL_FICHIERS_A_INTEGRER.BackColor = Color.White
                    LabelPBFichierREL_FICHIERS_A_INTEGRER.Text = "Le relevé sélectionné n'est pas correct."
                    LabelPBFichierREL_FICHIERS_A_INTEGRER.TextAlign = ContentAlignment.MiddleCenter
                    LabelPBFichierREL_FICHIERS_A_INTEGRER.Location = New System.Drawing.Point(0, 25)
                    LabelPBFichierREL_FICHIERS_A_INTEGRER.Size = New System.Drawing.Size(gcFrame3ReleveFichiersAIntegrer.Width, 20)
                    LabelPBFichierREL_FICHIERS_A_INTEGRER.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
                    ' As with the other labels, the control is attached to the grid's controls
                    ' only when it has no parent yet.
                    If LabelPBFichierREL_FICHIERS_A_INTEGRER.Parent Is Nothing Then gcFrame3ReleveFichiersAIntegrer.Controls.Add(LabelPBFichierREL_FICHIERS_A_INTEGRER)
                    LabelPBFichierREL_FICHIERS_A_INTEGRER.Show()

                Else

                    ' A statement without a conformity report hides any error label left from a
                    ' previous selection.
                    LabelPBFichierREL_FICHIERS_A_INTEGRER.Hide()

                End If

            End If

            DataTableGrid.EndLoadData()

            ' Column captions are set through the translation helper on each refresh of this
            ' branch.
            gvFrame3ReleveFichiersAIntegrer.Columns("ANCIEN_SOLDE").Caption = TurboDLL.General.Traduire("Ancien solde")
            gvFrame3ReleveFichiersAIntegrer.Columns("NOUVEAU_SOLDE").Caption = TurboDLL.General.Traduire("Nouveau solde")

        Else    'releve d'ecritures comptables
            If CInt(drRow.Item("TYPE_FICHIER")) = 2 Then

                ' The filter takes the file name from the focused cell of the frame-2 grid rather
                ' than from drRow, with quotes doubled for the Select expression. There is no
                ' record-code condition here.
                Dim drArr() As DataRow = ReleveRecupererTableDetailFichierEcrituresComptables().Select("NOM_FICHIER = '" & DataGrid1.gvFrame2ReleveFichiersAIntegrer.GetFocusedRowCellValue("NOM_FICHIER").ToString.Replace("'", "''") & "'")

                DataTableGrid.BeginLoadData()
                DataTableGrid.Clear()

                cnt = 0

                If drArr Is Nothing = False Then

                    Dim dr1 As DataRow
                    Dim ligneData1 As DataRow

                    For Each dr1 In drArr

                        ' Each row is copied inside its own Try. A row whose columns cannot be
                        ' read or assigned is silently skipped while the remaining rows are still
                        ' added.
                        Try
                            ligneData1 = CType(gcFrame3ReleveFichiersAIntegrerEcrituresComptables.DataSource, DataView).Table.NewRow
                            ligneData1.Item("IS_INTEGRABLE") = dr1.Item("IS_INTEGRABLE")
                            ligneData1.Item("NB_ECRITURE") = dr1.Item("NB_ECRITURE")

                            CType(gcFrame3ReleveFichiersAIntegrerEcrituresComptables.DataSource, DataView).Table.Rows.Add(ligneData1)

                        Catch ex As Exception
                        End Try

                    Next
                End If

                DataTableGrid.EndLoadData()

                ' Captions for the accounting-entry grid are translated after the rows are loaded.
                gvFrame3ReleveFichiersAIntegrerEcrituresComptables.Columns("NB_ECRITURE").Caption = TurboDLL.General.Traduire("Nombre d'écritures")
                gvFrame3ReleveFichiersAIntegrerEcrituresComptables.Columns("IS_INTEGRABLE").Caption = TurboDLL.General.Traduire("Intégrable")


            Else 'releve det LCR

                ' LCR statements come from their own detail table and are filtered below by file
                ' name and record code 31.
                Tds = ReleveRecupererTableDetailFichierReleveLCR()

                DataTableGrid.BeginLoadData()
                DataTableGrid.Clear()

                cnt = 0
                supprimerLabel = False

                If Tds Is Nothing = False Then

                    For Each dR In Tds.Rows
                        If CStr(dR.Item("NOM_FICHIER")) = nomFichier And CStr(dR.Item("CODE_ENREGISTREMENT")) = "31" Then

                            ligneData = CType(gcFrame3ReleveFichiersAIntegrerReleveLcr.DataSource, DataView).Table.NewRow()

                            ' DATE_REGLEMENT fills the DATE_RELEVE column, and DESTINATAIRE fills
                            ' EMETEUR, so the grid's column names differ from the source columns.
                            ligneData.Item("DATE_RELEVE") = dR.Item("DATE_REGLEMENT")
                            ligneData.Item("RIB") = CStr(dR.Item("DOS_CB")) & " " & CStr(dR.Item("DOS_CG")) & " " & CStr(dR.Item("DOS_COMPTE"))
                            ligneData.Item("EMETEUR") = dR.Item("DESTINATAIRE")
                            ligneData.Item("NB_ECRITURES") = dR.Item("NB_ECRITURES_RELEVE")
                            ligneData.Item("MONTANT") = dR.Item("MONTANT_TOTAL")

                            ' Follows the same rule as account statements: a non-empty conformity
                            ' report stops the scan before that row is added, and the error label
                            ' is shown. Here the label is sized to and attached to the LCR grid.
                            If dR.Item("RAPPORT_CONFORMITE").ToString <> "" Then
                                supprimerLabel = True
                                Exit For
                            Else
                                CType(gcFrame3ReleveFichiersAIntegrerReleveLcr.DataSource, DataView).Table.Rows.Add(ligneData)
                            End If
                        End If
                    Next dR

                    If supprimerLabel Then

                        LabelPBFichierREL_FICHIERS_A_INTEGRER.BackColor = Color.White
                        LabelPBFichierREL_FICHIERS_A_INTEGRER.Text = "Le relevé sélectionné n'est pas correct."
                        LabelPBFichierREL_FICHIERS_A_INTEGRER.TextAlign = ContentAlignment.MiddleCenter
                        LabelPBFichierREL_FICHIERS_A_INTEGRER.Location = New System.Drawing.Point(0, 25)
                        LabelPBFichierREL_FICHIERS_A_INTEGRER.Size = New System.Drawing.Size(gcFrame3ReleveFichiersAIntegrerReleveLcr.Width, 20)
                        LabelPBFichierREL_FICHIERS_A_INTEGRER.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
                        If LabelPBFichierREL_FICHIERS_A_INTEGRER.Parent Is Nothing Then gcFrame3ReleveFichiersAIntegrerReleveLcr.Controls.Add(LabelPBFichierREL_FICHIERS_A_INTEGRER)
                        LabelPBFichierREL_FICHIERS_A_INTEGRER.Show()

                    Else

                        LabelPBFichierREL_FICHIERS_A_INTEGRER.Hide()

                    End If

                End If

                DataTableGrid.EndLoadData()

            End If

        End If


    End Sub

End Module
