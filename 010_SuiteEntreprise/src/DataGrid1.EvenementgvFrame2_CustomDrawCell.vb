' Sets how cells are drawn in the many secondary grids of the main window: foreground and
' background colours, fonts and, for one column, the displayed text. One handler receives the
' CustomDrawCell event of every listed view and picks its rules from the globally selected tree
' node (General.gstrNoeudSelectionne), the selected module and the column's field name. Sections
' run from top to bottom, and a later section can overwrite an appearance set by an earlier one.
' Only the transmission status section leaves early with Exit Sub. Several sections read values
' from one named view rather than from the sender, so they expect that view to be the one painting
' while its node is selected.
Imports TurboDLL.AccesModules
Imports TurboDLL.Lien_DB
Imports System.Text.RegularExpressions

Partial Module DataGrid1

    ''' <summary>
    ''' The handler only changes e.Appearance and e.DisplayText and never sets e.Handled, so the
    ''' grid still paints each cell itself with the modified appearance. Every view in the Handles
    ''' list shares this handler, so each rule must check the node or the field name before touching
    ''' the cell; otherwise styling meant for one grid spreads to the others.
    ''' </summary>
    Friend Sub EvenementgvFrame2_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles gvFrame2SocieteComptesBancaires.CustomDrawCell, gvFrame2SocieteComptesEnDevises.CustomDrawCell, _
        gvFrame2PortEnAttente.CustomDrawCell, gvFrame2PortClients.CustomDrawCell, gvFrame2PortGestionRisqueClient.CustomDrawCell, gvFrame2PortEncoursCC.CustomDrawCell, _
        gvFrame2PortEncoursCB.CustomDrawCell, gvFrame2PortHistorique.CustomDrawCell, gvFrame2VirEnAttente.CustomDrawCell, gvFrame2VirBeneficiaires.CustomDrawCell, _
        gvFrame2VirGroupesDeBenef.CustomDrawCell, gvFrame2VirVirGroupes.CustomDrawCell, gvFrame2VirEncours.CustomDrawCell, gvFrame2VirHistorique.CustomDrawCell, _
        gvFrame2PrelEnAttente.CustomDrawCell, gvFrame2PrelDestinataires.CustomDrawCell, gvFrame2PreGroupesDeDest.CustomDrawCell, gvFrame2PrelGenerationAuto.CustomDrawCell, _
        gvFrame2PrelPrelGroupes.CustomDrawCell, gvFrame2PrelEncours.CustomDrawCell, gvFrame2PrelHistorique.CustomDrawCell, gvFrame2VirEuroEnAttente.CustomDrawCell, _
        gvFrame2VirEuroBeneficiaires.CustomDrawCell, gvFrame2VirEuroBanques.CustomDrawCell, gvFrame2VirEuroGroupeDeBenef.CustomDrawCell, gvFrame2VirEuroVirGroupes.CustomDrawCell, _
        gvFrame2VirEuroEncours.CustomDrawCell, gvFrame2VirEuroHistorique.CustomDrawCell, gvFrame2SCTEnAttente.CustomDrawCell, gvFrame2SCTBeneficiaires.CustomDrawCell, _
        gvFrame2SCTBanques.CustomDrawCell, gvFrame2SCTGroupeDeBenef.CustomDrawCell, gvFrame2SCTGroupes.CustomDrawCell, gvFrame2SCTEncours.CustomDrawCell, _
        gvFrame2SCTHistorique.CustomDrawCell, gvFrame2SDDEnAttente.CustomDrawCell, gvFrame2SDDDestinataires.CustomDrawCell, gvFrame2SDDBanques.CustomDrawCell, _
        gvFrame2SDDGroupeDeDest.CustomDrawCell, gvFrame2SDDGeneAuto.CustomDrawCell, gvFrame2SDDGroupes.CustomDrawCell, gvFrame2SDDEncours.CustomDrawCell, _
        gvFrame2SDDHistorique.CustomDrawCell, gvFrame2SDDGestionDesMandats.CustomDrawCell, gvFrame2SDD_B2BEnAttente.CustomDrawCell, gvFrame2SDD_B2BDestinataires.CustomDrawCell, _
        gvFrame2SDD_B2BBanques.CustomDrawCell, gvFrame2SDD_B2BGroupeDeDest.CustomDrawCell, gvFrame2SDD_B2BGeneAuto.CustomDrawCell, gvFrame2SDD_B2BGroupes.CustomDrawCell, _
        gvFrame2SDD_B2BEncours.CustomDrawCell, gvFrame2SDD_B2BHistorique.CustomDrawCell, gvFrame2SDD_B2BGestionDesMandats.CustomDrawCell, gvFrame2VirIntEnAttente.CustomDrawCell, _
        gvFrame2VirIntBeneficiaires.CustomDrawCell, gvFrame2VirIntBanques.CustomDrawCell, gvFrame2VirIntPaysDevises.CustomDrawCell, gvFrame2VirIntGroupeDeBenef.CustomDrawCell, _
        gvFrame2VirIntEncours.CustomDrawCell, gvFrame2VirIntHistorique.CustomDrawCell, gvFrame2MT101EnAttente.CustomDrawCell, gvFrame2MT101Beneficiaires.CustomDrawCell, _
        gvFrame2MT101Banques.CustomDrawCell, gvFrame2MT101PaysDevises.CustomDrawCell, gvFrame2MT101GroupeDeBenef.CustomDrawCell, gvFrame2MT101MT101Groupes.CustomDrawCell, _
        gvFrame2MT101Encours.CustomDrawCell, gvFrame2MT101Historique.CustomDrawCell, gvFrame2TransmissionBoiteEnvoi.CustomDrawCell, gvFrame2TransmissionServeurs.CustomDrawCell, _
        gvFrame2TransmissionOperations.CustomDrawCell, gvFrame2TransmissionScenarios.CustomDrawCell, gvFrame2TransmissionJournalAction.CustomDrawCell, _
        gvFrame2ParapheurFichiersEnAttente.CustomDrawCell, gvFrame2ParapheurHistorique.CustomDrawCell, gvFrame2ReleveFichiersAIntegrer.CustomDrawCell, gvFrame2ReleveExtraits.CustomDrawCell, _
        gvFrame2ReleveEcritures.CustomDrawCell, gvFrame2ReleveTableauTreso.CustomDrawCell, gvFrame2ReleveTableauTresoDetaille.CustomDrawCell, gvFrame2ReleveInfoCompl.CustomDrawCell, _
        gvFrame2ReleveReponsesAuxLcrEnAttente.CustomDrawCell, gvFrame2TresoRapprochementEcrPrev.CustomDrawCell, gvFrame2TresorerieVirementsEquilibrage.CustomDrawCell
        '
        'determination des couleurs a afficher dans les statuts des transmissions
        '
        '0 : en attente 1 : envoye 2 : reçu 3 : erreur transmission 4 : reception transmission
        If General.gstrNoeudSelectionne = ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI OrElse General.gstrNoeudSelectionne = ListeModule.ModuleParapheur.PARAPH_FICHIERS_EN_ATTENTE OrElse General.gstrNoeudSelectionne = ListeModule.ModuleTransmission.TRANS_OPERATION Then
            ' Only the FLUX_VALIDE column of the send box, pending signature files and operations
            ' views gets status styling here. Other columns of these views fall through to the
            ' later sections.
            If e.Column.FieldName = "FLUX_VALIDE" Then
                ' A row counts as highlighted only when it is both the focused row and part of the
                ' selection in the view that matches the current node. GetSelectedRows is copied
                ' into a List only so that Contains can be used. A row that is focused but not
                ' selected takes the normal colour path below.
                If (General.gstrNoeudSelectionne = ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI AndAlso gvFrame2TransmissionBoiteEnvoi.FocusedRowHandle = e.RowHandle AndAlso New List(Of Integer)(gvFrame2TransmissionBoiteEnvoi.GetSelectedRows()).Contains(e.RowHandle)) OrElse _
                   (General.gstrNoeudSelectionne = ListeModule.ModuleParapheur.PARAPH_FICHIERS_EN_ATTENTE AndAlso gvFrame2ParapheurFichiersEnAttente.FocusedRowHandle = e.RowHandle AndAlso New List(Of Integer)(gvFrame2ParapheurFichiersEnAttente.GetSelectedRows()).Contains(e.RowHandle)) OrElse _
                   (General.gstrNoeudSelectionne = ListeModule.ModuleTransmission.TRANS_OPERATION AndAlso gvFrame2TransmissionOperations.FocusedRowHandle = e.RowHandle AndAlso New List(Of Integer)(gvFrame2TransmissionOperations.GetSelectedRows()).Contains(e.RowHandle)) Then
                    ' On the highlighted row the foreground keeps the grid's own colour unless the
                    ' logo display flag is on.
                    If (TurboDLL.General.gblnAfficherLogoTurbo) Then
                        '
                        'Si on cible la ligne en surbrillance, on assigne la couleur blanche si affichage logo turbo activé
                        '
                        e.Appearance.ForeColor = System.Drawing.Color.White
                    End If

                    ' Null and DBNull values are skipped before any conversion, so an empty status
                    ' keeps the default font.
                    If Not e.CellValue Is DBNull.Value AndAlso Not e.CellValue Is Nothing Then
                        ' On the highlighted row, statuses 0, 1, 3 and 4 get bold but not the
                        ' green or red used for other rows. This keeps them readable on the
                        ' selection colour. Status 2 stays regular.
                        If TurboDLL.General.TransformeCStr(e.CellValue, False, True) = 0 OrElse _
                            TurboDLL.General.TransformeCStr(e.CellValue, False, True) = 1 OrElse _
                           TurboDLL.General.TransformeCStr(e.CellValue, False, True) = 3 OrElse _
                            TurboDLL.General.TransformeCStr(e.CellValue, False, True) = 4 Then
                            e.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
                        End If
                    End If

                    ' Leaving here skips every other rule for this cell, including the green and
                    ' red ones below.
                    Exit Sub
                End If

                ' For rows that are not highlighted, statuses 0 and 3 are drawn bold green. For
                ' example, a value of 3 stops at this block.
                If Not e.CellValue Is DBNull.Value AndAlso Not e.CellValue Is Nothing Then
                    If TurboDLL.General.TransformeCStr(e.CellValue, False, True) = 0 OrElse _
                   TurboDLL.General.TransformeCStr(e.CellValue, False, True) = 3 Then
                        e.Appearance.ForeColor = System.Drawing.Color.Green
                        e.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
                        Exit Sub
                    End If
                End If

                ' Statuses 1 and 4 are drawn bold red. The null guard is repeated because the
                ' previous block falls through for any other value.
                If Not e.CellValue Is DBNull.Value AndAlso Not e.CellValue Is Nothing Then
                    If TurboDLL.General.TransformeCStr(e.CellValue, False, True) = 1 OrElse _
                       TurboDLL.General.TransformeCStr(e.CellValue, False, True) = 4 Then
                        e.Appearance.ForeColor = System.Drawing.Color.Red
                        e.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
                        Exit Sub
                    End If
                End If

                ' Any other status, such as 2 or a null value, is drawn black in the grid's font.
                e.Appearance.ForeColor = System.Drawing.Color.Black

                ' This exit runs for every FLUX_VALIDE cell on these three nodes, so no later
                ' section ever styles this column there.
                Exit Sub


            End If
        End If

        'Gestion Risque Client
        Dim fntRating As System.Drawing.Font
        ' Both rating fonts are assigned only inside the rating section below. When the rating
        ' option is off they stay unset and are not used.
        Dim fntCoteRemise As System.Drawing.Font
        'Fin
        If General.gintActiverCofaceRating = 1 Then
            'Gestion Risque Client
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView
            ' The sender is whichever listed view raised the event, so the focus test applies to
            ' the view being painted and not to a fixed grid.
            view = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' CLI_RATING is compared as text. The focused row is drawn white, other rows take a
            ' colour by band, and both cases get a bold font.
            If e.Column.FieldName = "CLI_RATING" Then

                If view.FocusedRowHandle = e.RowHandle Then
                    e.Appearance.ForeColor = System.Drawing.Color.White
                Else

                    'Rating
                    Dim rate As String = e.CellValue.ToString

                    ' Three bands share colours: "0" to "3" take the first colour, "4" to "6" the
                    ' second and "7" to "10" the third. For example, "5" gets the second colour. A
                    ' string outside these cases, such as "11" or "", keeps the default
                    ' foreground.
                    Select Case rate
                        Case "0"
                            e.Appearance.ForeColor = ColorTranslator.FromHtml("#D61818")

                        Case "1"
                            e.Appearance.ForeColor = ColorTranslator.FromHtml("#D61818")

                        Case "2"
                            e.Appearance.ForeColor = ColorTranslator.FromHtml("#D61818")
                        Case "3"
                            e.Appearance.ForeColor = ColorTranslator.FromHtml("#D61818")
                        Case "4"
                            e.Appearance.ForeColor = ColorTranslator.FromHtml("#944229")

                        Case "5"
                            e.Appearance.ForeColor = ColorTranslator.FromHtml("#944229")
                        Case "6"
                            e.Appearance.ForeColor = ColorTranslator.FromHtml("#944229")
                        Case "7"
                            e.Appearance.ForeColor = ColorTranslator.FromHtml("#108C4A")

                        Case "8"
                            e.Appearance.ForeColor = ColorTranslator.FromHtml("#108C4A")
                        Case "9"
                            e.Appearance.ForeColor = ColorTranslator.FromHtml("#108C4A")
                        Case "10"
                            e.Appearance.ForeColor = ColorTranslator.FromHtml("#108C4A")
                    End Select

                End If
                ' A new bold font is created on every draw of a rating cell, whether the row is
                ' focused or not.
                fntRating = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                e.Appearance.Font = fntRating

            End If
            ' COTE_REMISE uses the same three colours as the rating, but picks them by numeric
            ' range instead of exact text.
            If e.Column.FieldName = "COTE_REMISE" Then
                If view.FocusedRowHandle = e.RowHandle Then
                    e.Appearance.ForeColor = System.Drawing.Color.White
                Else
                    'Cote remise
                    If IsNumeric(e.CellValue) Then
                        ' This is reached only when IsNumeric accepts the value; any other value
                        ' keeps the default foreground.
                        Dim val As Double = DirectCast(e.CellValue, Double)

                        ' Cases are tested in order, so each range starts where the previous one
                        ' ends. For example, 3.5 takes the first colour, 4 or 6.9 the second, and
                        ' 7 to 10 the third. A value above 10 matches nothing and keeps its
                        ' colour.
                        Select Case val
                            Case Is < 4
                                e.Appearance.ForeColor = ColorTranslator.FromHtml("#D61818")

                            Case Is < 7
                                e.Appearance.ForeColor = ColorTranslator.FromHtml("#944229")
                            Case Is <= 10
                                e.Appearance.ForeColor = ColorTranslator.FromHtml("#108C4A")

                        End Select
                    End If

                End If


                ' As for the rating, the bold font applies to focused and unfocused rows alike.
                fntCoteRemise = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                e.Appearance.Font = fntCoteRemise

            End If

        End If

        'Accepte
        If e.Column.FieldName = "EFF_ACCEPT" Then

            ' Only the displayed text changes; the cell value stays the code. Codes other than "0"
            ' to "3" show as stored. This test runs for every listed view that has this column,
            ' whatever the selected node.
            Dim val As String = e.CellValue.ToString
            Select Case val
                Case "3"
                    e.DisplayText = "En attente"
                Case "2"
                    e.DisplayText = "Billet à ordre"

                Case "1"
                    e.DisplayText = "Accepté"
                Case "0"
                    e.DisplayText = "Non accepté"

            End Select
        End If

        '
        'COLORATION TABLEAU DE TRESORERIE
        '
        If General.gstrNoeudSelectionne = ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE Then
            ' The cash-flow table styling reads values from this specific view through
            ' e.RowHandle, so it expects that view to be the sender while this node is selected.
            If Not IsNothing(gvFrame2ReleveTableauTreso) Then
                ' An empty data table skips all styling in this section. The check expects the
                ' DataSource to be a DataView.
                If TryCast(gvFrame2ReleveTableauTreso.DataSource, DataView).Table.Rows.Count > 0 Then
                    ' These fonts are created again on every cell draw. fntCompl and fntComplBold
                    ' are used only by the complement loop at the end of the section.
                    Dim fntCompl As New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                    Dim fntComplBold As New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

                    Dim intCtr As Integer = 0

                    Dim fntDefautBold As New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

                    ' fntDefaut and fntDefautItaBold are one point smaller than the other fonts,
                    ' and fntDefautItaBold is bold without italic.
                    Dim fntDefaut As New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                    Dim fntDefautItaBold As New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

                    '
                    'Determination Ligne en cours
                    '
                    Select Case CInt(gvFrame2ReleveTableauTreso.GetRowCellValue(e.RowHandle, "TYPE_LIGNE"))
                        ' TYPE_LIGNE picks the row style. Sub-total and transfer rows (types 1 and
                        ' 3) get a grey background only when not selected, so selected rows keep
                        ' the selection colour.
                        Case 1 'SOUS TOTAL
                            If Not gvFrame2ReleveTableauTreso.IsRowSelected(e.RowHandle) Then
                                e.Appearance.BackColor = Color.Gainsboro
                            End If

                        ' Total rows, and types not listed such as 5, keep the grid's default
                        ' appearance here.
                        Case 2 'TOTAL
                        Case 3 'Virement
                            e.Appearance.Font = fntDefautBold
                            If Not gvFrame2ReleveTableauTreso.IsRowSelected(e.RowHandle) Then
                                e.Appearance.BackColor = Color.Gainsboro
                            End If

                        Case 4 'Complément
                            e.Appearance.Font = fntDefautBold

                        ' Detail rows of types 6 and 8 are grey even when selected, unlike types 1
                        ' and 3.
                        Case 6 'Ligne détail 1 ère sous section
                            e.Appearance.BackColor = Color.Gainsboro
                            e.Appearance.Font = fntDefaut

                        Case 7
                            e.Appearance.Font = fntDefaut

                        Case 8
                            e.Appearance.Font = fntDefautItaBold
                            e.Appearance.BackColor = Color.Gainsboro

                        Case 9
                            e.Appearance.Font = fntDefautItaBold

                    End Select

                    ' Only numeric cells, which are the amount columns, are checked against the
                    ' account's authorised overdraft.
                    If IsNumeric(e.CellValue) Then
                        '
                        'Si montant autorisation découvert > montant de la date, on met en rouge
                        '
                        Dim dcmDecouvertAutorise As Decimal = 0

                        ' The limit is fetched on each cell draw through
                        ' DataGridReleveTableauTreso_Recup_Authorisation_Decouvert, using the
                        ' row's DOS_CODE. With no code the limit stays 0, so any negative amount
                        ' then turns red.
                        If Not IsDBNull(gvFrame2ReleveTableauTreso.GetRowCellValue(e.RowHandle, "DOS_CODE")) AndAlso gvFrame2ReleveTableauTreso.GetRowCellValue(e.RowHandle, "DOS_CODE") IsNot Nothing Then
                            dcmDecouvertAutorise = DataGridReleveTableauTreso_Recup_Authorisation_Decouvert(CInt(gvFrame2ReleveTableauTreso.GetRowCellValue(e.RowHandle, "DOS_CODE")))
                        End If

                        ' For example, a limit of 500 with a cell of 200 turns red, while a cell
                        ' of 600 keeps its colour. Rows whose COLONNE_TRIE is Nothing or starts
                        ' with "ZZ" are never coloured. Selected rows use light salmon instead of
                        ' red so the text stands out on the selection.
                        If dcmDecouvertAutorise > CDec(e.CellValue) AndAlso Not gvFrame2ReleveTableauTreso.GetRowCellValue(e.RowHandle, "COLONNE_TRIE") Is Nothing AndAlso Left(gvFrame2ReleveTableauTreso.GetRowCellValue(e.RowHandle, "COLONNE_TRIE").ToString, 2) <> "ZZ" Then
                            If gvFrame2ReleveTableauTreso.IsRowSelected(e.RowHandle) Then
                                e.Appearance.ForeColor = Color.LightSalmon
                            Else
                                e.Appearance.ForeColor = Color.Red
                            End If

                        End If

                    End If
                    '
                    'Parcourir la sélection pour formatter la colonne date complémentaire
                    '
                    For intCtr = 1 To 7 Step 1
                        ' The loop covers DATE1 to DATE7, each with a DATEn_COMPL flag, and only
                        ' the pass whose n matches the column being drawn can change the font. For
                        ' example, on a TYPE_LIGNE 3 row with DATE4_COMPL = "1", the DATE4 cell
                        ' gets fntComplBold, replacing the bold font chosen above. Types other
                        ' than 1 to 4 keep their earlier font.
                        If gvFrame2ReleveTableauTreso.GetRowCellValue(e.RowHandle, "DATE" & intCtr & "_COMPL") IsNot DBNull.Value Then
                            If gvFrame2ReleveTableauTreso.GetRowCellValue(e.RowHandle, "DATE" & intCtr & "_COMPL").ToString = "1" Then
                                'Compléments en italique
                                If e.Column.FieldName = "DATE" & intCtr Then
                                    Select Case gvFrame2ReleveTableauTreso.GetRowCellValue(e.RowHandle, "TYPE_LIGNE").ToString
                                        Case "1", "2"
                                            e.Appearance.Font = fntCompl
                                        Case "3", "4"
                                            e.Appearance.Font = fntComplBold
                                    End Select
                                End If
                            End If
                        End If
                    Next
                End If

            End If

        End If
        '
        ' coloration de la vue prévision pour avoir une vue claire
        '

        If General.gstrNoeudSelectionne = ListeModule.ModuleReleve.REL_ECRITURES Then
            ' The entries view is styled only when it exists and its underlying table has rows.
            If Not IsNothing(gvFrame2ReleveEcritures) Then
                If TryCast(gvFrame2ReleveEcritures.DataSource, DataView).Table.Rows.Count <> 0 Then
                    Dim derogeItaFont As System.Drawing.Font
                    Dim derogeBoldFont As System.Drawing.Font
                    Dim derogeBoldItaFont As System.Drawing.Font
                    Dim derogeBoldDefaut As System.Drawing.Font

                    ' The flags are tested in priority order: ECR_05 gives italic, else ECR_PREV
                    ' gives bold, else ECR_COMMENTAIRE gives bold italic. So a row with both
                    ' ECR_05 and ECR_PREV set is only italic. Each font is built from the cell's
                    ' current font, which keeps its family and size and sets just the given style.
                    If TurboDLL.General.TransformeCBool(gvFrame2ReleveEcritures.GetRowCellValue(e.RowHandle, "ECR_05")) Then
                        derogeItaFont = New System.Drawing.Font(e.Appearance.Font, System.Drawing.FontStyle.Italic)
                        e.Appearance.Font = derogeItaFont

                    ElseIf TurboDLL.General.TransformeCBool(gvFrame2ReleveEcritures.GetRowCellValue(e.RowHandle, "ECR_PREV")) Then
                        derogeBoldFont = New System.Drawing.Font(e.Appearance.Font, System.Drawing.FontStyle.Bold)
                        e.Appearance.Font = derogeBoldFont
                    ElseIf TurboDLL.General.TransformeCBool(gvFrame2ReleveEcritures.GetRowCellValue(e.RowHandle, "ECR_COMMENTAIRE")) Then
                        derogeBoldItaFont = New System.Drawing.Font(e.Appearance.Font, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
                        e.Appearance.Font = derogeBoldItaFont

                    ElseIf TurboDLL.General.IsEmpty(gvFrame2ReleveEcritures.GetRowCellValue(e.RowHandle, "REL_TYPE_RELEVE"), True) OrElse gvFrame2ReleveEcritures.GetRowCellValue(e.RowHandle, "REL_TYPE_RELEVE").ToString = "" OrElse _
                        (CInt(gvFrame2ReleveEcritures.GetRowCellValue(e.RowHandle, "REL_TYPE_RELEVE")) <> 0 AndAlso _
                         CInt(gvFrame2ReleveEcritures.GetRowCellValue(e.RowHandle, "REL_TYPE_RELEVE")) <> 1 AndAlso _
                         CInt(gvFrame2ReleveEcritures.GetRowCellValue(e.RowHandle, "REL_TYPE_RELEVE")) <> 3 AndAlso _
                         CInt(gvFrame2ReleveEcritures.GetRowCellValue(e.RowHandle, "REL_TYPE_RELEVE")) <> 2) Then
                        ' Rows with none of those flags are bold when REL_TYPE_RELEVE is empty or
                        ' is a number other than 0 to 3. For example, 5 gives bold and 2 keeps the
                        ' default font. OrElse short-circuits, so CInt runs only when the value is
                        ' not empty.
                        derogeBoldDefaut = New System.Drawing.Font(e.Appearance.Font, System.Drawing.FontStyle.Bold)
                        e.Appearance.Font = derogeBoldDefaut
                    End If


                End If
            End If

        End If

        ' The multi-selection colour applies only when more than one row is selected and this row
        ' is one of them. For example, with rows 2, 5 and 7 selected, row 5 gets this background.
        ' With a single selected row, the else branch below runs instead. The test reads
        ' gvFrame2ReleveEcritures on this node whichever view raised the event.
        If General.gstrNoeudSelectionne = ListeModule.ModuleReleve.REL_ECRITURES AndAlso gvFrame2ReleveEcritures.GetSelectedRows().Length > 1 _
            AndAlso Array.IndexOf(gvFrame2ReleveEcritures.GetSelectedRows(), e.RowHandle) >= 0 Then
            e.Appearance.BackColor = ColorTranslator.FromHtml("#316AC5")
        Else
            If General.gstrNoeudSelectionne = ListeModule.ModuleReleve.REL_ECRITURES Then
                ' On this node, every cell outside a multi-row selection gets a transparent
                ' background.
                e.Appearance.BackColor = Color.Transparent
            End If
        End If

        '
        'COLORATION TABLEAU DE TRESORERIE DETAILLE
        '
        If General.gstrNoeudSelectionne = ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE Then
            ' This section checks the view's RowCount, not the underlying table, before styling.
            If Not IsNothing(gvFrame2ReleveTableauTresoDetaille) Then
                If Not gvFrame2ReleveTableauTresoDetaille.RowCount = 0 Then
                    Dim ctr As Integer = 0

                    ' fntCompl is italic and fntItalic is bold, both built from the cell's current
                    ' font at draw time.
                    Dim fntCompl As New System.Drawing.Font(e.Appearance.Font, System.Drawing.FontStyle.Italic)
                    Dim fntItalic As New System.Drawing.Font(e.Appearance.Font, System.Drawing.FontStyle.Bold)

                    ' The row type picks the background. Type 0 (title) is light yellow; types 2
                    ' and 4 share one grey; types 5, 6, 7 and 8 each have their own shade. Every
                    ' type except the title also takes the bold font.
                    Select Case gvFrame2ReleveTableauTresoDetaille.GetRowCellValue(e.RowHandle, "TYPE_LIGNE").ToString

                        Case 0 'ligne titre
                            e.Appearance.BackColor = Color.LightYellow

                        Case 2, 4
                            e.Appearance.BackColor = ColorTranslator.FromHtml("#EFEFEF")
                            e.Appearance.Font = fntItalic
                        Case 5
                            e.Appearance.BackColor = ColorTranslator.FromHtml("#ECE9D8")
                            e.Appearance.Font = fntItalic

                        Case 6
                            e.Appearance.BackColor = ColorTranslator.FromHtml("#CBC9C1")
                            e.Appearance.Font = fntItalic

                        Case 7
                            e.Appearance.BackColor = ColorTranslator.FromHtml("#D1D7F3")
                            e.Appearance.Font = fntItalic

                        Case 8
                            e.Appearance.BackColor = ColorTranslator.FromHtml("#AAB4E3")
                            e.Appearance.Font = fntItalic

                    End Select


                    ' The column name is tested against this pattern and split with a second one.
                    ' When the split gives exactly two parts, the second part builds the suffix
                    ' used to find the row's _COMPL column. If the name matches and that column
                    ' holds "1", the cell switches to the italic font.
                    Dim regExpre As New Regex("{DATE_}{(:z|[:z]^2)}")
                    Dim afield() As String = Regex.Split(e.Column.FieldName, "{(:z|[:z]^2)}")
                    Dim fieldsuffixe As String = ""

                    If afield.Length = 2 Then
                        fieldsuffixe = CStr("DATE" & afield(1))
                    End If

                    If regExpre.IsMatch(e.Column.FieldName) Then

                        'ajout comlément
                        Select Case gvFrame2ReleveTableauTresoDetaille.GetRowCellValue(e.RowHandle, CStr("DATE" & fieldsuffixe & "_COMPL")).ToString
                            Case "1"
                                e.Appearance.Font = fntCompl
                        End Select

                    End If

                    ' Numeric, non-null cells that pass the comparison get the red 214, 24, 24,
                    ' the same shade as "#D61818" above. Every other cell on this node is set back
                    ' to black.
                    If gvFrame2ReleveTableauTresoDetaille.GetRowCellValue(e.RowHandle, e.Column) IsNot DBNull.Value AndAlso gvFrame2ReleveTableauTresoDetaille.GetRowCellValue(e.RowHandle, e.Column) IsNot Nothing _
                        AndAlso IsNumeric(gvFrame2ReleveTableauTresoDetaille.GetRowCellValue(e.RowHandle, e.Column)) _
                        AndAlso DirectCast(gvFrame2ReleveTableauTresoDetaille.GetRowCellValue(e.RowHandle, e.Column), String) < "0" Then
                        'coloration des montants négatifs
                        e.Appearance.ForeColor = Color.FromArgb(214, 24, 24)
                    Else
                        e.Appearance.ForeColor = Color.Black
                    End If

                End If
            End If

        End If

        ' This block runs only when the selected module equals ModuleReleve.ValeurModule(); it
        ' then branches on the selected node.
        If TurboDLL.General.gstrModuleSelectionne = ListeModule.ModuleReleve.ValeurModule() Then
            Select Case General.gstrNoeudSelectionne
                Case ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT
                    If e.Column.FieldName = "RAPPRO" Then
                        ' The RAPPRO column is styled in both reconciliation views, and the
                        ' sender's Name decides whose selection is checked.
                        Select Case DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView).Name

                            Case gvFrame2TresoRapprochementEcrPrev.Name
                                If gvFrame2TresoRapprochementEcrPrev.IsRowSelected(e.RowHandle) Then
                                    ' Selected rows use 49, 106, 197, the same colour as "#316AC5"
                                    ' used for multi-selection in the entries grid. Both BackColor
                                    ' and BackColor2 are set so any gradient shows a single
                                    ' colour.
                                    e.Appearance.BackColor = Color.FromArgb(255, 49, 106, 197)
                                    e.Appearance.BackColor2 = Color.FromArgb(255, 49, 106, 197)
                                Else
                                    e.Appearance.BackColor = Color.WhiteSmoke
                                    e.Appearance.BackColor2 = Color.WhiteSmoke
                                End If
                            Case gvFrame2TresoRapprochementEcrRel.Name
                                If gvFrame2TresoRapprochementEcrRel.IsRowSelected(e.RowHandle) Then
                                    e.Appearance.BackColor = Color.FromArgb(255, 49, 106, 197)
                                    e.Appearance.BackColor2 = Color.FromArgb(255, 49, 106, 197)
                                Else
                                    e.Appearance.BackColor = Color.WhiteSmoke
                                    e.Appearance.BackColor2 = Color.WhiteSmoke
                                End If

                        End Select
                    End If


                ' In the balancing transfers grid, TYPE_OPE and the account and amount columns
                ' share one colour scheme. Red marks a problem, grey a row whose amount is missing
                ' or 0, white the focused row outside the focused column, and black everything
                ' else.
                Case ListeModule.ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE

                    Select Case e.Column.FieldName
                        Case "TYPE_OPE"
                            ' The test uses the displayed text, not the cell value, so it depends
                            ' on the exact label "Aucune opération".
                            If e.DisplayText = "Aucune opération" Then
                                e.Appearance.ForeColor = System.Drawing.Color.Red
                            Else
                                If gvFrame2TresorerieVirementsEquilibrage.FocusedRowHandle = e.RowHandle AndAlso _
                                       gvFrame2TresorerieVirementsEquilibrage.FocusedColumn.FieldName = "TYPE_OPE" Then
                                    e.Appearance.ForeColor = Color.Black
                                Else
                                    ' Grey is used when MONTANT is Nothing or converts to 0. For
                                    ' example, an unfocused row with MONTANT 0 is grey.
                                    If gvFrame2TresorerieVirementsEquilibrage.GetRowCellValue(e.RowHandle, "MONTANT") Is Nothing OrElse TurboDLL.General.TransformeCDec(gvFrame2TresorerieVirementsEquilibrage.GetRowCellValue(e.RowHandle, "MONTANT"), 0) = 0 Then
                                        e.Appearance.ForeColor = Color.Gray
                                    Else
                                        If gvFrame2TresorerieVirementsEquilibrage.FocusedRowHandle = e.RowHandle AndAlso _
                                               gvFrame2TresorerieVirementsEquilibrage.FocusedColumn.FieldName = "TYPE_OPE" Then
                                            e.Appearance.ForeColor = Color.Black
                                        Else
                                            ' The focused row gets white text outside the focused
                                            ' column, to match the row highlight. An unfocused row
                                            ' with a non-zero amount is black.
                                            If gvFrame2TresorerieVirementsEquilibrage.FocusedRowHandle = e.RowHandle Then
                                                e.Appearance.ForeColor = Color.White
                                            Else
                                                e.Appearance.ForeColor = Color.Black
                                            End If
                                        End If

                                    End If
                                End If
                            End If
                        Case "NOM_CPT_DEST"
                            ' The destination account turns red when its balance after balancing
                            ' falls below minus the overdraft limit; Math.Abs makes the limit's
                            ' stored sign irrelevant. For example, SOLDE_APRES_EQUI -1500 with
                            ' DOS_MONTANT_DECOUVERT 1000 or -1000 gives -1500 < -1000, so red. A
                            ' balance of -800 is not red.
                            If TurboDLL.General.TransformeCDec(gvFrame2TresorerieVirementsEquilibrage.GetRowCellValue(e.RowHandle, "SOLDE_APRES_EQUI"), 0) < (-1 * Math.Abs(TurboDLL.General.TransformeCDec(gvFrame2TresorerieVirementsEquilibrage.GetRowCellValue(e.RowHandle, "DOS_MONTANT_DECOUVERT"), 0))) Then
                                e.Appearance.ForeColor = Color.Red

                            Else
                                If gvFrame2TresorerieVirementsEquilibrage.FocusedRowHandle = e.RowHandle AndAlso _
                                       gvFrame2TresorerieVirementsEquilibrage.FocusedColumn.FieldName = "NOM_CPT_DEST" Then
                                    e.Appearance.ForeColor = Color.Black
                                Else
                                    ' This uses the same grey, black and white rules as TYPE_OPE,
                                    ' but tested against the NOM_CPT_DEST column.
                                    If gvFrame2TresorerieVirementsEquilibrage.GetRowCellValue(e.RowHandle, "MONTANT") Is Nothing OrElse TurboDLL.General.TransformeCDec(gvFrame2TresorerieVirementsEquilibrage.GetRowCellValue(e.RowHandle, "MONTANT"), 0) = 0 Then
                                        e.Appearance.ForeColor = Color.Gray
                                    Else
                                        If gvFrame2TresorerieVirementsEquilibrage.FocusedRowHandle = e.RowHandle AndAlso _
                                                gvFrame2TresorerieVirementsEquilibrage.FocusedColumn.FieldName = "NOM_CPT_DEST" Then
                                            e.Appearance.ForeColor = Color.Black
                                        Else
                                            If gvFrame2TresorerieVirementsEquilibrage.FocusedRowHandle = e.RowHandle Then
                                                e.Appearance.ForeColor = Color.White
                                            Else
                                                e.Appearance.ForeColor = Color.Black
                                            End If
                                        End If
                                    End If

                                End If
                            End If

                        Case "NOM_CPT_EMETTEUR"
                            ' This is the same overdraft test as for the destination, using the
                            ' emitting account's _EMETTEUR balance and limit columns.
                            If TurboDLL.General.TransformeCDec(gvFrame2TresorerieVirementsEquilibrage.GetRowCellValue(e.RowHandle, "SOLDE_APRES_EQUI_EMETTEUR"), 0) < (-1 * Math.Abs(TurboDLL.General.TransformeCDec(gvFrame2TresorerieVirementsEquilibrage.GetRowCellValue(e.RowHandle, "DOS_MONTANT_DECOUVERT_EMETTEUR"), 0))) Then
                                e.Appearance.ForeColor = Color.Red
                            Else
                                If gvFrame2TresorerieVirementsEquilibrage.FocusedRowHandle = e.RowHandle AndAlso _
                                        gvFrame2TresorerieVirementsEquilibrage.FocusedColumn.FieldName = "NOM_CPT_EMETTEUR" Then
                                    e.Appearance.ForeColor = Color.Black
                                Else
                                    If gvFrame2TresorerieVirementsEquilibrage.GetRowCellValue(e.RowHandle, "MONTANT") Is Nothing OrElse TurboDLL.General.TransformeCDec(gvFrame2TresorerieVirementsEquilibrage.GetRowCellValue(e.RowHandle, "MONTANT"), 0) = 0 Then
                                        e.Appearance.ForeColor = Color.Gray
                                    Else
                                        If gvFrame2TresorerieVirementsEquilibrage.FocusedRowHandle = e.RowHandle AndAlso _
                                             gvFrame2TresorerieVirementsEquilibrage.FocusedColumn.FieldName = "NOM_CPT_EMETTEUR" Then
                                            e.Appearance.ForeColor = Color.Black
                                        Else
                                            If gvFrame2TresorerieVirementsEquilibrage.FocusedRowHandle = e.RowHandle Then
                                                e.Appearance.ForeColor = Color.White
                                            Else
                                                e.Appearance.ForeColor = Color.Black
                                            End If
                                        End If
                                    End If

                                End If
                            End If

                        Case "MONTANT"
                            ' The amount column is tested against the emitter's balance and limit,
                            ' so an amount that would push the emitting account past its overdraft
                            ' shows red.
                            If TurboDLL.General.TransformeCDec(gvFrame2TresorerieVirementsEquilibrage.GetRowCellValue(e.RowHandle, "SOLDE_APRES_EQUI_EMETTEUR"), 0) < (-1 * Math.Abs(TurboDLL.General.TransformeCDec(gvFrame2TresorerieVirementsEquilibrage.GetRowCellValue(e.RowHandle, "DOS_MONTANT_DECOUVERT_EMETTEUR"), 0))) Then
                                e.Appearance.ForeColor = Color.Red
                            Else
                                If gvFrame2TresorerieVirementsEquilibrage.FocusedRowHandle = e.RowHandle AndAlso _
                                        gvFrame2TresorerieVirementsEquilibrage.FocusedColumn.FieldName = "MONTANT" Then
                                    e.Appearance.ForeColor = Color.Black
                                Else
                                    If gvFrame2TresorerieVirementsEquilibrage.GetRowCellValue(e.RowHandle, "MONTANT") Is Nothing OrElse TurboDLL.General.TransformeCDec(gvFrame2TresorerieVirementsEquilibrage.GetRowCellValue(e.RowHandle, "MONTANT"), 0) = 0 Then
                                        e.Appearance.ForeColor = Color.Gray
                                    Else
                                        If gvFrame2TresorerieVirementsEquilibrage.FocusedRowHandle = e.RowHandle AndAlso _
                                          gvFrame2TresorerieVirementsEquilibrage.FocusedColumn.FieldName = "MONTANT" Then
                                            e.Appearance.ForeColor = Color.Black
                                        Else
                                            ' As in the other columns, only the focused row gets
                                            ' white text here; every other row with a non-zero
                                            ' amount stays black.
                                            If gvFrame2TresorerieVirementsEquilibrage.FocusedRowHandle = e.RowHandle Then
                                                e.Appearance.ForeColor = Color.White
                                            Else
                                                e.Appearance.ForeColor = Color.Black
                                            End If
                                        End If
                                    End If

                                End If
                            End If
                    End Select


            End Select
        End If
    End Sub
End Module
