' Fills two detail grids of the statement screen. The first method takes the file name of the row
' selected in the supplementary-information list and keeps only certain record/operation code
' pairs from that file's detail table. It maps each kept row to a type, date, issuer, RIB, amount
' and entry count, and appends it to the table behind gcFrame3ReleveInfoCompl. The second loads
' the LCR_A_PAYER rows of the selected statement id and appends them, with the acceptance code
' turned into text, to the table behind gcFrame3ReleveReponsesAuxLcrEnAttente. Both bracket their
' work with BeginLoadData/EndLoadData on DataTableGrid and show a centred "Aucun élément
' sélectionné." label over the grid when there is nothing to show.
Imports TurboDLL

Partial Module Details
    '----------------------------------------------------------------------------------------------------------------------------------------------
    '----------------------------------------------------------------------------------------------------------------------------------------------
    '----------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub DetailRemplirRafraichirDatagridREL_INFORMATIONS_COMPLEMENTAIRES()
        Dim DataTableInfoComplementaire As New DataTable
        Dim NomAFiltrer As String
        Dim CodeEnregistrement As String
        Dim CodeOperation As String
        Dim infoCompl As DataRow
        Dim ligneAAjouter As DataRow
        Dim ligneReleveSelectionnee As DataRow
        Dim RapportConformite As Boolean
        Dim cpt As Integer
        Dim aucunelement As Boolean
        Dim typeInfo As String
        Dim dtvTableReleve As DataView

        ' The file name of the row selected in gvFrame2ReleveInfoCompl is the only key used to
        ' pick detail rows, so a row must be selected and its NOM_FICHIER must not be null for
        ' CStr to succeed.
        ligneReleveSelectionnee = DataGrid1.DataGridRecupererLigneSelectionnee(DataGrid1.gvFrame2ReleveInfoCompl)

        NomAFiltrer = CStr(ligneReleveSelectionnee("NOM_FICHIER"))

        DataTableInfoComplementaire = ReleveRecupererTableDetailFichierInfoComplementaire()

        ' DataTableGrid is put in load mode and emptied before the refill; EndLoadData after the
        ' loop closes that batch even when the detail table is Nothing.
        DataTableGrid.BeginLoadData()
        DataTableGrid.Clear()
        cpt = 0
        RapportConformite = False
        ' aucunelement starts True and flips on the first appended row, so it stays True both when
        ' nothing matched and when no detail table came back.
        aucunelement = True
        If DataTableInfoComplementaire IsNot Nothing Then
            dtvTableReleve = TryCast(gcFrame3ReleveInfoCompl.DataSource, DataView)
            ' Single quotes in the name are doubled so the Select filter stays a valid string
            ' literal, e.g. d'avril.txt is matched as 'd''avril.txt'.
            For Each infoCompl In DataTableInfoComplementaire.Select("NOM_FICHIER = '" & NomAFiltrer.Replace("'", "''") & "'")
                CodeEnregistrement = CStr(infoCompl("CODE_ENREGISTREMENT"))
                CodeOperation = CStr(infoCompl("CODE_OPERATION"))
                'Seuls les enregistrements suivants sont affichés
                If Not ((CodeEnregistrement = "36" AndAlso CodeOperation = "60") OrElse _
                        (CodeOperation = "IC" AndAlso CodeEnregistrement = "10") OrElse _
                        CodeEnregistrement = "01" OrElse _
                        (CodeEnregistrement = "31" AndAlso CodeOperation <> "60") OrElse _
                        CodeEnregistrement = "NF" OrElse _
                        CodeEnregistrement = "COURS_DEVISE" OrElse _
                        (CodeOperation = "INTRADAY_DORVIMEX" AndAlso CodeEnregistrement = "30")) Then
                    ' Rows outside the list above are skipped before any grid row is built: record
                    ' 36 with operation 60 is kept, record 31 with operation 60 is dropped, and
                    ' record 30 is kept only with INTRADAY_DORVIMEX, while 01, NF and COURS_DEVISE
                    ' are kept whatever the operation.
                    Continue For
                End If
                ' The new row takes its schema from the table behind the grid's DataView, so every
                ' column assigned below must exist there.
                ligneAAjouter = dtvTableReleve.Table.NewRow

                ' A restricted row shows only the restriction text in RIB; type, date, issuer,
                ' amount and count stay unset, and the compliance-report check is never applied to
                ' it.
                If TransformeCBool(infoCompl("RESTRICTION")) = True Then
                    ligneAAjouter("RIB") = gstrTexteRestrictionAffichage
                Else
                    'construitLeLibelleTypeInfo
                    typeInfo = String.Empty
                    ' The type label comes from TYPE_EXTRAIT when filled, otherwise from the
                    ' operation label looked up in TYPE_INFO_COMPL by operation code (quotes
                    ' doubled as in the file filter); when both are empty it stays an empty
                    ' string.
                    If IsEmpty(infoCompl("TYPE_EXTRAIT"), True) = False Then
                        typeInfo = infoCompl("TYPE_EXTRAIT").ToString
                    ElseIf IsEmpty(infoCompl("CODE_OPERATION"), True) = False Then
                        typeInfo = CStr(RecupererDonneeChamp(BaseDeDonnees.ListeBDD.BPEURO, "TYPE_INFO_COMPL", "INFO_LIBELLE_OPERATION", "INFO_CODE_OPERATION = '" & infoCompl("CODE_OPERATION").ToString.Replace("'", "''") & "'", "", Nothing))
                    End If

                    ligneAAjouter("TYPE_INFO") = typeInfo
                    ' Branch order matters: CB is tested before NF, so an NF record carrying
                    ' operation CB takes the CB date and label. This first branch takes every kept
                    ' record that has none of the special codes.
                    If CodeOperation <> "CB" AndAlso CodeOperation <> "IC" AndAlso CodeEnregistrement <> "NF" AndAlso CodeEnregistrement <> "COURS_DEVISE" AndAlso CodeOperation <> "INTRADAY_DORVIMEX" Then 'Added 25/08/2016 BUG-8068 affichage de la date de valeur
                        ''Modif - 11/08/2015 - BUG-7192 - le tri se fait sur la colonne DATE_RELEVE.
                        ligneAAjouter("DATE_RELEVE") = infoCompl("ECR_DATE2")
                        ligneAAjouter("EMETEUR") = infoCompl("EMETEUR")
                    ElseIf CodeOperation = "CB" Then      ''CB Modif 07-10-2013 les informations complementaires de la CB n'étaient pas rattachés à la date du relevé
                        ligneAAjouter("DATE_RELEVE") = infoCompl("ECR_DATE1")
                        ligneAAjouter("EMETEUR") = infoCompl("ECR_LIBELLE1")

                    ElseIf CodeEnregistrement = "NF" Then   'Added 25/08/2016 bug-8068 Affficher la date de valeur
                        ligneAAjouter("DATE_RELEVE") = infoCompl("DATE_REGLEMENT")
                        ' A trailing dash is cut at its last occurrence, e.g. "DUPONT SA-" becomes
                        ' "DUPONT SA"; the test trims the text but the cut works on the untrimmed
                        ' string, so "ABC- " also becomes "ABC".
                        If infoCompl("ECR_LIBELLE3").ToString().Trim().EndsWith("-") Then
                            ligneAAjouter("EMETEUR") = infoCompl("ECR_LIBELLE3").ToString().Substring(0, infoCompl("ECR_LIBELLE3").ToString().LastIndexOf("-"))
                        Else
                            ligneAAjouter("EMETEUR") = infoCompl("ECR_LIBELLE3")
                        End If
                        'end 25/08/2016 

                    ElseIf CodeOperation = "IC" Then      ''CB Modif le libelle de l'émetteur prend la place de l'information entière
                        ligneAAjouter("DATE_RELEVE") = infoCompl("ECR_DATE1")
                        ligneAAjouter("EMETEUR") = infoCompl("EMETEUR")
                    ElseIf CodeEnregistrement = "COURS_DEVISE" Then  ''Added 24/04/2014 on recupere la date des cours de devise
                        ' COURS_DEVISE rows get no EMETEUR value.
                        ligneAAjouter("DATE_RELEVE") = infoCompl("DATE_RELEVE")
                    Else
                        ' With all other codes handled above, only INTRADAY_DORVIMEX records reach
                        ' this branch, so they show the reception date and no issuer.
                        ligneAAjouter("DATE_RELEVE") = infoCompl("DATE_RECEPTION")
                    End If

                    ligneAAjouter("RIB") = TransformeCStr(infoCompl("DOS_CB"), False, True) & " " & _
                                        TransformeCStr(infoCompl("DOS_CG"), False, True) & " " & _
                                        TransformeCStr(infoCompl("DOS_COMPTE"), False, True) & " " & _
                                        TransformeCStr(infoCompl("DOS_CLERIB"), False, True)

                    ' A non-empty compliance report stops the whole loop: the row being built is
                    ' dropped, rows already appended remain, and the empty label is shown below. A
                    ' DBNull value converts to "" and does not trigger it.
                    If infoCompl("RAPPORT_CONFORMITE").ToString() <> "" Then
                        RapportConformite = True
                        Exit For
                    End If

                    ligneAAjouter("MONTANT") = infoCompl("MONTANT_TOTAL")
                    ' For INTRADAY_DORVIMEX the total is replaced by the non-zero side, credits
                    ' first: credits 0 and debits 150 gives 150, while credits 80 gives 80
                    ' whatever the debits.
                    If CodeOperation = "INTRADAY_DORVIMEX" Then
                        If CDbl(infoCompl("MONTANT_CREDITS")) = 0 Then
                            ligneAAjouter("MONTANT") = infoCompl("MONTANT_DEBITS")
                        Else
                            ligneAAjouter("MONTANT") = infoCompl("MONTANT_CREDITS")
                        End If
                    End If

                    ligneAAjouter("NB_ECRITURES") = infoCompl("NB_ECRITURES")
                End If

                ' Restricted rows are appended too and count as content for the label and toolbar
                ' decisions.
                dtvTableReleve.Table.Rows.Add(ligneAAjouter)
                aucunelement = False
            Next

            ' The label is laid out on every call: it sits 25 pixels below the grid top, spans the
            ' grid width and is anchored left, top and right so it follows resizing. The Parent
            ' test keeps it from being added to the grid's controls twice.
            If RapportConformite OrElse aucunelement Then
                LabelPBFichierREL_INFORMATIONS_COMPLEMENTAIRES.BackColor = Color.White
                LabelPBFichierREL_INFORMATIONS_COMPLEMENTAIRES.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
                LabelPBFichierREL_INFORMATIONS_COMPLEMENTAIRES.Text = "Aucun élément sélectionné."
                LabelPBFichierREL_INFORMATIONS_COMPLEMENTAIRES.Location = New Point(0, 25)
                LabelPBFichierREL_INFORMATIONS_COMPLEMENTAIRES.Size = New Size(gcFrame3ReleveInfoCompl.Width, 20)
                LabelPBFichierREL_INFORMATIONS_COMPLEMENTAIRES.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
                If LabelPBFichierREL_INFORMATIONS_COMPLEMENTAIRES.Parent Is Nothing Then
                    gcFrame3ReleveInfoCompl.Controls.Add(LabelPBFichierREL_INFORMATIONS_COMPLEMENTAIRES)
                End If
                LabelPBFichierREL_INFORMATIONS_COMPLEMENTAIRES.Show()
            Else
                ' Hiding here clears a label left visible by an earlier empty refresh.
                LabelPBFichierREL_INFORMATIONS_COMPLEMENTAIRES.Hide()
            End If
        End If

        DataTableGrid.EndLoadData()
        ' This method only ever disables print and preview; nothing here turns them back on after
        ' a non-empty result.
        If aucunelement Then
            Toolbar1.ToolbarActiverBouton("IMPRIMER", False)
            Toolbar1.ToolbarActiverBouton("APERCU", False)
        End If

    End Sub
    '----------------------------------------------------------------------------------------------------------------------------------------------
    '----------------------------------------------------------------------------------------------------------------------------------------------
    '----------------------------------------------------------------------------------------------------------------------------------------------


    Public Sub DetailRemplirRafraichirDatagridREL_REPONSE_AUX_LCR()
        Dim DataTableReponseAuxLCR As New DataTable
        Dim ChoixDetail As Integer
        Dim ligneReponseAuxLcr As DataRow
        Dim ligneAAjouter As DataRow
        Dim aucunElement As Boolean
        Dim StrSelect As String

        ChoixDetail = 0
        aucunElement = True

        'Modification d'affichage suivant recherche positionnée
        Dim objparam() As Object = Recherche.RechercheRecupererElementRecherche

        ' Element 4 of the search criteria, converted with CBool, decides whether
        ' lcFrame3ReleveReponsesAuxLcr is visible; the grid below is filled either way.
        If Not CBool(objparam(4)) Then
            lcFrame3ReleveReponsesAuxLcr.Visible = False
        Else
            lcFrame3ReleveReponsesAuxLcr.Visible = True
        End If

        ' The statement id is concatenated into the SQL text, so gintIdElementSelectionne must
        ' already hold the selected statement when this runs.
        StrSelect = "SELECT * FROM LCR_A_PAYER" & " " & _
                           "WHERE LCR_A_PAYER.ID_RELEVE_LCR=" & gintIdElementSelectionne & " " & _
                           "ORDER BY LCR_A_PAYER.ID_RELEVE_LCR;"

        DataTableReponseAuxLCR = RecupererDonneesBase(StrSelect, BaseDeDonnees.ListeBDD.RELEVELCR, True, Nothing, -1, Nothing, Nothing)

        DataTableGrid.BeginLoadData()
        DataTableGrid.Clear()
        If DataTableReponseAuxLCR IsNot Nothing Then
            If DataTableReponseAuxLCR.Rows.Count <> 0 Then
                ' With at least one row returned the label is hidden before filling, undoing a
                ' previous empty display.
                lblAucunElementsREL_REPONSE_AUX_LCR.Hide()
                For Each ligneReponseAuxLcr In DataTableReponseAuxLCR.[Rows]
                    ' The grid's DataSource is re-read through TryCast at each use, so it must be
                    ' a DataView or these lines fail with a null reference.
                    ligneAAjouter = TryCast(gcFrame3ReleveReponsesAuxLcrEnAttente.DataSource, DataView).Table.NewRow

                    ligneAAjouter("ID_LCR_A_PAYER") = ligneReponseAuxLcr("ID_LCR_A_PAYER")
                    ligneAAjouter("LCR_NOM_TIREUR") = ligneReponseAuxLcr("LCR_NOM_TIREUR")
                    ligneAAjouter("LCR_DATE_ECHEANCE") = ligneReponseAuxLcr("LCR_DATE_ECHEANCE")
                    ligneAAjouter("LCR_REF_TIRE") = ligneReponseAuxLcr("LCR_REF_TIRE")

                    ' Acceptance codes 0 to 3 become French labels; any other value leaves the
                    ' column unset.
                    Select Case CShort(ligneReponseAuxLcr("LCR_ACCEPTATION"))
                        Case 0
                            ligneAAjouter("LCR_ACCEPTATION") = "Non accepté"
                        Case 1
                            ligneAAjouter("LCR_ACCEPTATION") = "Accepté"
                        Case 2
                            ligneAAjouter("LCR_ACCEPTATION") = "Billet à ordre"
                        Case 3
                            ligneAAjouter("LCR_ACCEPTATION") = "En attente"
                    End Select

                    ligneAAjouter("LCR_MONTANT_INITIAL") = ligneReponseAuxLcr("LCR_MONTANT_INITIAL")
                    ligneAAjouter("LCR_MONTANT_ACC") = ligneReponseAuxLcr("LCR_MONTANT_ACC")
                    ligneAAjouter("LCR_MONTANT_REFUS") = ligneReponseAuxLcr("LCR_MONTANT_REFUS")
                    ligneAAjouter("LCR_MOTIF_REFUS") = ligneReponseAuxLcr("LCR_MOTIF_REFUS")

                    TryCast(gcFrame3ReleveReponsesAuxLcrEnAttente.DataSource, DataView).Table.Rows.Add(ligneAAjouter)
                Next
                ' The empty check reads the grid's table, not the query result, so it fires only
                ' if that table holds no rows after the loop.
                If TryCast(gcFrame3ReleveReponsesAuxLcrEnAttente.DataSource, DataView).Table.Rows.Count = 0 Then

                    lblAucunElementsREL_REPONSE_AUX_LCR.BackColor = System.Drawing.Color.White
                    lblAucunElementsREL_REPONSE_AUX_LCR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
                    lblAucunElementsREL_REPONSE_AUX_LCR.Text = "Aucun élément sélectionné."
                    lblAucunElementsREL_REPONSE_AUX_LCR.Location = New Point(0, 25)
                    lblAucunElementsREL_REPONSE_AUX_LCR.Size = New Size(gcFrame3ReleveReponsesAuxLcrEnAttente.Width, 20)
                    lblAucunElementsREL_REPONSE_AUX_LCR.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
                    If lblAucunElementsREL_REPONSE_AUX_LCR.Parent Is Nothing Then
                        gcFrame3ReleveReponsesAuxLcrEnAttente.Controls.Add(lblAucunElementsREL_REPONSE_AUX_LCR)
                    End If
                    lblAucunElementsREL_REPONSE_AUX_LCR.Show()

                End If
            Else
                ' An empty result gets the same label layout as above, while a Nothing result
                ' leaves the label as it was.
                lblAucunElementsREL_REPONSE_AUX_LCR.BackColor = System.Drawing.Color.White
                lblAucunElementsREL_REPONSE_AUX_LCR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
                lblAucunElementsREL_REPONSE_AUX_LCR.Text = "Aucun élément sélectionné."
                lblAucunElementsREL_REPONSE_AUX_LCR.Location = New Point(0, 25)
                lblAucunElementsREL_REPONSE_AUX_LCR.Size = New Size(gcFrame3ReleveReponsesAuxLcrEnAttente.Width, 20)
                lblAucunElementsREL_REPONSE_AUX_LCR.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
                If lblAucunElementsREL_REPONSE_AUX_LCR.Parent Is Nothing Then
                    gcFrame3ReleveReponsesAuxLcrEnAttente.Controls.Add(lblAucunElementsREL_REPONSE_AUX_LCR)
                End If
                lblAucunElementsREL_REPONSE_AUX_LCR.Show()
            End If
        End If
        ' The load batch on DataTableGrid is closed whatever the query returned.
        DataTableGrid.EndLoadData()
    End Sub

End Module
