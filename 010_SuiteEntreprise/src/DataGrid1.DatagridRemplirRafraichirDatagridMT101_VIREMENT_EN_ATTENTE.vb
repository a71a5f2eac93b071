' Copies pending transfers (VIREMENT rows with no REV_NUM for module 2 and the selected company,
' or the rows of a query the caller passes) into the data table behind gcFrame2MT101EnAttente.
' While copying, it looks up the labels for the payment-mode and fee codes in CODE_REGLEMENT and
' CODE_FRAIS. It also counts the rows, sums their amounts and tracks whether they all share one
' currency. It then puts the focus back on the transfer held in gintIdElementSelectionne, or on
' the first visible row, writes the totals to the status bar, enables PREPARER_REMISE and
' refreshes the details view. If the grid ends up empty, it shows the empty panel, resets the
' selection and disables the button instead.
Imports TurboDLL
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports Newtonsoft.Json
Imports System.Data.SqlClient

Partial Module DataGrid1


#Region "Déclaration des variables"



#End Region


#Region "Evènements"

#End Region


#Region "Affichage"

    ''' <summary>
    ''' Because VB compares strings so that Nothing equals "", passing an empty string also falls
    ''' back to the default query; any other text is run as given against the MT101 database.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridMT101_VIREMENT_EN_ATTENTE(Optional ByVal strRequeteSQL As String = Nothing)
		Dim row As DataRow = Nothing
		Dim strRequete As String
        Dim blnFocusedRowHandleSet As Boolean = False
        ' Index 0 counts the copied transfers and index 1 sums their VIR_MONTANT; both feed the
        ' status-bar label at the end.
        Dim tableauTotaux() As Double = New Double(1) {0, 0}
		Dim intNumeroLigne As Integer = 0
		Dim strLibelleTotaux As String = ""
        Dim strChangementDeDevise As String = ""
        Dim strDeviseEnCours As String = ""
		' Kept at 2 only if no row is read; otherwise the first row's VIR_NBDECIMALE replaces it
		' and sets the decimals of the displayed total.
		Dim intNbDecimaleEnCours As Integer = 2
		' Stays True until one row's currency differs from the first row's; from then on the total
		' amount is left out of the label.
		Dim blnDeviseUnique As Boolean = True
        Dim strRequeteModeReg As String
        Dim tableJoinModeReg As New DataTable
		Dim drAjoutGrille As DataRow
        Dim dvJointModeReg As New DataView
        Dim intPositionTrouveeModeReg As Integer = -1
        Dim strRequeteFrais As String
        Dim tableJoinFrais As New DataTable
        Dim dvJointFrais As New DataView
        Dim intPositionTrouveeFrais As Integer = -1
		Dim strLibelleModeReg As String
		Dim strLibelleFrais As String
		Dim intFirstDisplayedRowIndex As Integer
		Dim intGridSelectionsCount As Integer
		Dim rowVirement As DataRow = Nothing
		Dim intNumeroLigneAffichee As Integer = 0


        ' Module number matched against VIR_MODULE in the default query.
        Dim intModule As Integer = 2

        ' Requêtes SQL (chargement en local ou sur le serveur selon le module qui les intéresse)
        If strRequeteSQL = Nothing Then
            strRequete = "SELECT * " _
                       & "FROM VIREMENT " _
                       & "WHERE Virement.REV_NUM IS NULL AND Virement.VIR_MODULE=" & intModule & " AND Virement.SOC_CODE=" & General.gintSocieteSelectionne & ";"
        End If

        If strRequeteSQL = Nothing Then
            ' DataTableGrid is shared at module level, so it keeps the last loaded source rows
            ' after this call.
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleMT101.BDD, True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleMT101.BDD, True, Nothing, -1, Nothing, Nothing)
        End If

        ' Récupération de la table sur la BDD ENTREPRISE
        strRequeteModeReg = "SELECT * FROM CODE_REGLEMENT;"
        ' Both code tables come from the BPEURO database rather than the module database.
        tableJoinModeReg = BaseDeDonnees.RecupererDonneesBase(strRequeteModeReg, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
        dvJointModeReg = New DataView(tableJoinModeReg)
        ' DataView.Find searches on the sort key, so sorting on Code is what lets the loop find a
        ' code's label; Find returns -1 when the code is absent.
        dvJointModeReg.Sort = "Code"

        strRequeteFrais = "SELECT * FROM CODE_FRAIS;"
        tableJoinFrais = BaseDeDonnees.RecupererDonneesBase(strRequeteFrais, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
        dvJointFrais = New DataView(tableJoinFrais)
        dvJointFrais.Sort = "Code"

        ' When the load returns Nothing, nothing is copied, but the empty-grid check below still
        ' looks at the grid's current contents.
        If DataTableGrid IsNot Nothing Then

            With gcFrame2MT101EnAttente
                ' BeginLoadData suspends notifications, index upkeep and constraint checks on the
                ' grid's table while rows are added in bulk; EndLoadData turns them back on once
                ' the loop ends.
                TryCast(.DataSource, DataView).Table.BeginLoadData()
                ' Raised for the whole copy and lowered right after EndLoadData, so other code can
                ' tell a bulk load is under way.
                blnGrilleEnCoursDeChargement = True

                For Each row In DataTableGrid.Rows

                    drAjoutGrille = TryCast(.DataSource, DataView).Table.NewRow

                    ' Calcul des totaux
                    tableauTotaux(0) += 1

                    ' Numéro de virement
                    drAjoutGrille("VIR_NUM") = row("VIR_NUM")
                    ' Every loaded transfer starts with image state "0".
                    drAjoutGrille("IMAGE") = "0"

                    ' Code bénéficiaire
                    drAjoutGrille("BENEF_CODE") = row("BENEF_CODE")
                    ' Bénéficiaire
                    drAjoutGrille("VIR_RS") = row("VIR_RS")
                    ' Montant
                    drAjoutGrille("VIR_MONTANT") = row("VIR_MONTANT")
					' CDbl throws on DBNull.Value, so every source row needs a VIR_MONTANT.
					tableauTotaux(1) += CDbl(row("VIR_MONTANT"))
                    ' Date d'exécution
                    drAjoutGrille("VIR_EXECUTION") = row("VIR_EXECUTION")
                    ' Banque
                    If row("VIR_BQE_NOM") IsNot DBNull.Value Then
                        drAjoutGrille("VIR_BQE_NOM") = row("VIR_BQE_NOM")
                    Else
                        drAjoutGrille("VIR_BQE_NOM") = ""
                    End If
                    ' Référence opération
                    drAjoutGrille("VIR_REF_OPE") = row("VIR_REF_OPE")

                    ' IIf evaluates both branches, which is harmless here because both only read
                    ' the row; a null source value becomes "".
                    drAjoutGrille("VIR_AGENCE") = IIf(row("VIR_AGENCE") IsNot DBNull.Value, row("VIR_AGENCE"), "")
                    ' A formatted IBAN is built only when IBAN, type and beneficiary country are
                    ' all non-null and non-empty; otherwise the formatted column gets "".
                    If row("VIR_IBAN") IsNot DBNull.Value AndAlso DirectCast(row("VIR_IBAN"), String) <> "" AndAlso row("VIR_TYPE") IsNot DBNull.Value AndAlso DirectCast(row("VIR_TYPE"), String) <> "" AndAlso row("VIR_BENEF_CODEPAYS") IsNot DBNull.Value AndAlso DirectCast(row("VIR_BENEF_CODEPAYS"), String) <> "" Then
                        drAjoutGrille("VIR_IBAN_FORMAT") = General.GeneralFormaterIbanBban(row("VIR_IBAN"), row("VIR_TYPE"), row("VIR_BENEF_CODEPAYS"))
                    Else
                        drAjoutGrille("VIR_IBAN_FORMAT") = ""
                    End If
                    drAjoutGrille("VIR_IBAN") = IIf(row("VIR_IBAN") IsNot DBNull.Value, row("VIR_IBAN"), "")				' IBAN

                    drAjoutGrille("VIR_TYPE") = IIf(row("VIR_TYPE") IsNot DBNull.Value, row("VIR_TYPE"), "")

                    drAjoutGrille("VIR_BENEF_CODEPAYS") = row("VIR_BENEF_CODEPAYS")

                    drAjoutGrille("VIR_IDNAT") = row("VIR_IDNAT")

                    drAjoutGrille("VIR_CODEPAYS_BDF") = row("VIR_CODEPAYS_BDF")

                    drAjoutGrille("VIR_ECO") = row("VIR_ECO")

                    drAjoutGrille("VIR_FRAIS") = row("VIR_FRAIS")

                    drAjoutGrille("VIR_MODE_REG") = row("VIR_MODE_REG")

                    ' If a payment-mode code has no match in CODE_REGLEMENT, VIR_MODE_REG_TEXT is
                    ' left at the new row's default.
                    intPositionTrouveeModeReg = dvJointModeReg.Find(row("VIR_MODE_REG"))
                    If intPositionTrouveeModeReg <> -1 Then
                        drAjoutGrille("VIR_MODE_REG_TEXT") = dvJointModeReg.Item(intPositionTrouveeModeReg)("Libelle")
                    End If

                    ' Same lookup for the fee code; an unmatched VIR_FRAIS leaves VIR_FRAIS_TEXT
                    ' at its default.
                    intPositionTrouveeFrais = dvJointFrais.Find(row("VIR_FRAIS"))
                    If intPositionTrouveeFrais <> -1 Then
                        drAjoutGrille("VIR_FRAIS_TEXT") = dvJointFrais.Item(intPositionTrouveeFrais)("Libelle")
                    End If

                    drAjoutGrille("VIR_MOTIF1") = row("VIR_MOTIF1")

                    drAjoutGrille("VIR_MOTIF2") = row("VIR_MOTIF2")

                    drAjoutGrille("VIR_MOTIF3") = row("VIR_MOTIF3")

                    drAjoutGrille("VIR_MOTIF4") = row("VIR_MOTIF4")

                    drAjoutGrille("VIR_BQE_AD1") = IIf(row("VIR_BQE_AD1") IsNot DBNull.Value, row("VIR_BQE_AD1"), "")

                    drAjoutGrille("VIR_BQE_AD2") = IIf(row("VIR_BQE_AD2") IsNot DBNull.Value, row("VIR_BQE_AD2"), "")

                    drAjoutGrille("VIR_BQE_AD3") = IIf(row("VIR_BQE_AD3") IsNot DBNull.Value, row("VIR_BQE_AD3"), "")

                    drAjoutGrille("VIR_BQE_BIC") = IIf(row("VIR_BQE_BIC") IsNot DBNull.Value, row("VIR_BQE_BIC"), "")

                    drAjoutGrille("VIR_BQE_CODEPAYS") = IIf(row("VIR_BQE_CODEPAYS") IsNot DBNull.Value, row("VIR_BQE_CODEPAYS"), "")

                    drAjoutGrille("VIR_CODEPAYS_BDF") = row("VIR_CODEPAYS_BDF")

                    drAjoutGrille("VIR_AD1") = row("VIR_AD1")

                    drAjoutGrille("VIR_AD2") = row("VIR_AD2")

                    drAjoutGrille("VIR_AD3") = row("VIR_AD3")

                    drAjoutGrille("VIR_DEVISE") = row("VIR_DEVISE")

                    drAjoutGrille("VIR_RC1") = row("VIR_RC1")

                    drAjoutGrille("VIR_RC2") = row("VIR_RC2")

                    drAjoutGrille("VIR_RC3") = row("VIR_RC3")

                    drAjoutGrille("VIR_REF_CONTRAT") = row("VIR_REF_CONTRAT")

                    drAjoutGrille("VIR_DATE_ACHAT") = row("VIR_DATE_ACHAT")

                    drAjoutGrille("VIR_TAUX") = row("VIR_TAUX")

                    drAjoutGrille("VIR_BQEINTERMEDIAIRE_NOM") = IIf(row("VIR_BQEINTERMEDIAIRE_NOM") IsNot DBNull.Value, row("VIR_BQEINTERMEDIAIRE_NOM"), "")

                    drAjoutGrille("VIR_BQEINTERMEDIAIRE_BIC") = IIf(row("VIR_BQEINTERMEDIAIRE_BIC") IsNot DBNull.Value, row("VIR_BQEINTERMEDIAIRE_BIC"), "")

                    drAjoutGrille("VIR_BQEINTERMEDIAIRE_PAYS") = IIf(row("VIR_BQEINTERMEDIAIRE_PAYS") IsNot DBNull.Value, row("VIR_BQEINTERMEDIAIRE_PAYS"), "")

                    drAjoutGrille("VIR_BQEINTERMEDIAIRE_AD1") = IIf(row("VIR_BQEINTERMEDIAIRE_AD1") IsNot DBNull.Value, row("VIR_BQEINTERMEDIAIRE_AD1"), "")

                    drAjoutGrille("VIR_BQEINTERMEDIAIRE_AD2") = IIf(row("VIR_BQEINTERMEDIAIRE_AD2") IsNot DBNull.Value, row("VIR_BQEINTERMEDIAIRE_AD2"), "")

                    drAjoutGrille("VIR_BQEINTERMEDIAIRE_AD3") = IIf(row("VIR_BQEINTERMEDIAIRE_AD3") IsNot DBNull.Value, row("VIR_BQEINTERMEDIAIRE_AD3"), "")

                    drAjoutGrille("VIR_FRAIS_INTITULE") = row("VIR_FRAIS_INTITULE")

                    drAjoutGrille("VIR_FRAIS_DEVISE") = row("VIR_FRAIS_DEVISE")

                    drAjoutGrille("VIR_FRAIS_CODE_PAYS") = row("VIR_FRAIS_CODE_PAYS")

                    drAjoutGrille("VIR_FRAIS_NBDECIMALE") = row("VIR_FRAIS_NBDECIMALE")

                    drAjoutGrille("VIR_FRAIS_IBAN") = row("VIR_FRAIS_IBAN")

                    drAjoutGrille("VIR_FRAIS_TYPE") = row("VIR_FRAIS_TYPE")

                    drAjoutGrille("VIR_DATE_QUALIF") = row("VIR_DATE_QUALIF")

                    drAjoutGrille("VIR_NBDECIMALE") = row("VIR_NBDECIMALE")

                    drAjoutGrille("VIR_REPERE") = IIf(row("VIR_REPERE") Is DBNull.Value, "", row("VIR_REPERE"))

                    ' A null qualifier is shown as "T".
                    drAjoutGrille("VIR_QUALIFIANT_MONTANT_ORDRE") = IIf(row("VIR_QUALIFIANT_MONTANT_ORDRE") Is DBNull.Value, "T", row("VIR_QUALIFIANT_MONTANT_ORDRE"))

                    ' On affiche le libellé de la devise faisant le total
                    If blnDeviseUnique = True Then
                        ' Example: with currencies EUR, EUR, USD, the first row sets EUR and its
                        ' decimals, the second matches and stays unique, and the third clears the
                        ' flag, so this block is skipped for every later row.
                        Select Case strDeviseEnCours
                            Case ""
                                strDeviseEnCours = row("VIR_DEVISE")
                                intNbDecimaleEnCours = row("VIR_NBDECIMALE")
                            Case DirectCast(row("VIR_DEVISE"), String)
                                blnDeviseUnique = True
                            Case Else
                                blnDeviseUnique = False
                        End Select
                    End If

                    TryCast(.DataSource, DataView).Table.Rows.Add(drAjoutGrille)

                    ' Si c'était l'élément sélectionné
                    If CInt(drAjoutGrille("VIR_NUM")) = gintIdElementSelectionne Then
						' Records the row's position in the grid's table; after loading, it is
						' turned into a row handle to focus the transfer that was selected before.
						intNumeroLigneAffichee = TryCast(.DataSource, DataView).Table.Rows.IndexOf(drAjoutGrille)
                        blnFocusedRowHandleSet = True
                    End If

                Next row

                TryCast(.DataSource, DataView).Table.EndLoadData()
                blnGrilleEnCoursDeChargement = False

            End With

        End If

        ' La datatable est vide juste après le remplissage
        If TryCast(gcFrame2MT101EnAttente.DataSource, DataView).Table.Rows.Count = 0 Then
            ' On an empty grid, the panel replaces the rows and the selection goes to -1 so no
            ' stale transfer id remains.
            DataGridAfficherPanelAucunElements(True, gcFrame2MT101EnAttente, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", False)
			StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2MT101EnAttente, "Aucun élément sélectionné.", True)
            ' On fait cette vérification parce que lorsqu'un annule, gintIdElementSelectioné est passé à -1
            If gintIdElementSelectionne = -1 Then
                ' A selection of -1 means no transfer was selected before, so the first visible
                ' row is focused.
                DataGridSelectionnerPremiereLigneVisible(gvFrame2MT101EnAttente)
            ElseIf blnFocusedRowHandleSet = True Then
                With gvFrame2MT101EnAttente
                    ' GetRowHandle maps the recorded position to a handle; focusing and selecting
                    ' both use it so the focus and the highlight agree.
                    .FocusedRowHandle = .GetRowHandle(intNumeroLigneAffichee)
                    gvFrame2MT101EnAttente.SelectRow(.GetRowHandle(intNumeroLigneAffichee))
                End With
            End If

            ' Reads back the focused row's VIR_NUM, so the global matches whatever actually has
            ' focus, even when the earlier id was not found among the loaded rows.
            gintIdElementSelectionne = CInt(gvFrame2MT101EnAttente.GetFocusedRowCellValue("VIR_NUM"))


			' On affiche le libellé de la devise faisant le total
			strLibelleTotaux = tableauTotaux(0) & " " & TurboDLL.General.Traduire("virement(s) international(aux) sélectionné(s)")
			' Example: 3 transfers in EUR adding up to 1500.5, with 2 decimals, give "3
			' virement(s)… pour un montant total de " plus 1500.5 formatted to 2 decimals plus "
			' EUR"; with mixed currencies only the count is shown.
			If blnDeviseUnique = True Then
				strLibelleTotaux &= " " & TurboDLL.General.Traduire("pour un montant total de") & " " & TurboDLL.General.FormaterMontant(tableauTotaux(1), intNbDecimaleEnCours) & " " & strDeviseEnCours

			End If

			strLibelleTotaux &= "."

			' The totals are shown in black, while the empty case uses red.
			StatusBar.StatusBarChangerTexte(strLibelleTotaux, Brushes.Black, Nothing, False, False)
            ' The remittance button is enabled only when the grid has rows.
            Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", True)

            ' On met à jour la vue des détails
            Details.DetailMAJDetail()


		End If
    End Sub


#End Region

End Module
