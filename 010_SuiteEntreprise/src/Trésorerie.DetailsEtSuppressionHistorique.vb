' Fills the treasury detail panel for the placement-history row focused in the grid, and deletes
' history entries for fund (SICAV) operations and term deposits.
' UpdateDetailsHistoriquePlacementExcedent reads the focused row, picks a tab from its
' TYPE_PLACEMENT text and fills labels from the in-memory views dvHistoriqueOPCVM, dvHistoriqueDat
' and dvNomGroupe, plus lookups in PORTEFEUILLE_SOLUTION or DOMICILIATION_SOCIETE. The two delete
' routines remove the history row and write a log entry. They then search ECRITURE for a matching
' forecast entry by date, signed amount and label, delete every entry sharing its ECR_NUM_04 and
' re-enable balance calculation for that company. Errors in that last cleanup are caught and
' logged, so the history deletion stands even when the entry cleanup fails.
Imports TurboDLL
Imports TurboDLL.GestionLogs

Partial Module Trésorerie

    ''' <summary>
    ''' Refreshes the detail panel from the focused history row. It is meant to run whenever the
    ''' focus in gvFrame2TresorerieHistoriquePlacement changes.
    ''' </summary>
    Public Sub UpdateDetailsHistoriquePlacementExcedent()

        ' With no grid or no focused data row (a negative handle), the detail panel is hidden and
        ' nothing else runs.
        If DataGrid1.gvFrame2TresorerieHistoriquePlacement Is Nothing OrElse DataGrid1.gvFrame2TresorerieHistoriquePlacement.FocusedRowHandle < 0 Then
            Details.DetailCacherDetail(True)
            Exit Sub
        End If

        Details.DetailCacherDetail(False)

        Dim dr As DataRow = DataGrid1.gvFrame2TresorerieHistoriquePlacement.GetFocusedDataRow

        ' The test is an exact string comparison. Any TYPE_PLACEMENT other than the two literals
        ' below falls through to the empty tab.
        Dim strTypePlacement As String = TransformeCStr(dr("TYPE_PLACEMENT"), False, True)

        If strTypePlacement = "Fond de placement" Then

            Details.xtcFrame3TresorerieHistoriquePlacement.SelectedTabPage = Details.xtpFrame3TresorerieHistoriqueOPCVM

            ' FindRows searches on the sort key of dvHistoriqueOPCVM, so that view must be sorted
            ' on the column holding the history row's ID.
            Dim drHistoSicav As DataRowView = dvHistoriqueOPCVM.FindRows(dr("ID"))(0)

            ' Fetches the current portfolio line of the fund. When it is Nothing, every label that
            ' depends on the current price or stock is left blank.
            Dim drSolution As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM PORTEFEUILLE_SOLUTION WHERE ID_SICAV = " & TransformeCStr(drHistoSicav("ID_SICAV"), False, True), AccesModules.ListeModule.ModuleTresorerie.BDD(), Nothing, True, -1, Nothing, Nothing)

            Details.lblFrame3TresorerieHistoriquePlacementOPCVMNom.Text = drHistoSicav("NOM_SICAV")
            Details.lblFrame3TresorerieHistoriquePlacementOPCVMCodeIsin.Text = If(drSolution Is Nothing, "", drSolution("CODE_VALEUR"))
            Details.lblFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle.Text = If(drSolution Is Nothing, "", FormaterMontant(drSolution("PRIX"), 2) & " EUR")
            Details.lblFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre.Text = drHistoSicav("COMPTE_TITRE")
            Details.lblFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe.Text = drHistoSicav("NOM_CONTACT")
            Details.lblFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue.Text = FormaterMontant(drHistoSicav("PRIX"), 2) & " EUR"
            Details.lblFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation.Text = drHistoSicav("NB_ACHAT")
            ' Operation amount is quantity times purchase price, e.g. 10 × 105.50 = 1055.00 EUR.
            Details.lblFrame3TresorerieHistoriquePlacementOPCVMMontantOpe.Text = FormaterMontant(TransformeCDec(drHistoSicav("NB_ACHAT"), 0D) * TransformeCDec(drHistoSicav("PRIX"), 0D), 2) & " EUR"
            ' Gain is quantity at the current price minus quantity at the purchase price, e.g. 10
            ' × 110.00 − 10 × 105.50 = 45.00 EUR.
            Details.lblFrame3TresorerieHistoriquePlacementOPCVMInteret.Text = If(drSolution Is Nothing, "", FormaterMontant(TransformeCDec(drHistoSicav("NB_ACHAT"), 0D) * TransformeCDec(drSolution("PRIX"), 0D) - TransformeCDec(drHistoSicav("NB_ACHAT"), 0D) * TransformeCDec(drHistoSicav("PRIX"), 0D), 2) & " EUR")
            Details.lblFrame3TresorerieHistoriquePlacementOPCVMEnStock.Text = If(drSolution Is Nothing, "", drSolution("NB_DISPO"))
            ' Total value uses the units still available (NB_DISPO), not the quantity of this
            ' operation.
            Details.lblFrame3TresorerieHistoriquePlacementOPCVMValeurTotale.Text = If(drSolution Is Nothing, "", FormaterMontant(TransformeCDec(drSolution("NB_DISPO"), 0D) * TransformeCDec(drSolution("PRIX"), 0D), 2) & " EUR")


        ElseIf strTypePlacement = "Dépôt à terme" Then

            Details.xtcFrame3TresorerieHistoriquePlacement.SelectedTabPage = Details.xtpFrame3TresorerieHistoriqueDAT

            Dim drHistoDat As DataRowView = dvHistoriqueDat.FindRows(dr("ID"))(0)

            Dim tabGroupe As DataRowView() = dvNomGroupe.FindRows(dr("GROUPE_ID"))
            Dim drGroupe As DataRowView = If(tabGroupe.Length > 0, tabGroupe(0), Nothing)
            Dim drCpt As DataRow = Nothing
            If Not drGroupe Is Nothing Then
                ' The group's DOS_CPT_PLACEMENT gives the placement account, which is read from
                ' the company database rather than the treasury one.
                drCpt = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = " & TransformeCInt(drGroupe("DOS_CPT_PLACEMENT"), 0D), AccesModules.ListeModule.ModuleSociete.BDD(), Nothing, True, -1, Nothing, Nothing)
            End If

            ' Checks the missing group first and the missing account second, so a deleted group
            ' never shows the account message.
            Details.lblFrame3TresorerieHistoriquePlacementDATCompteDePlacementIntitule.Text = If(drGroupe Is Nothing, "Le groupe concerné n'existe plus", If(drCpt Is Nothing, "Le compte concerné n'existe plus", TransformeCStr(drCpt("DOS_INTITULE"), False, True)))
            Details.lblFrame3TresorerieHistoriquePlacementDATCompteDePlacementBanque.Text = If(drCpt Is Nothing, " ", TransformeCStr(drCpt("DOS_BANQUE"), False, True))
            Details.lblFrame3TresorerieHistoriquePlacementDATCapital.Text = FormaterMontant(drHistoDat("CAPITAL"), 2) & " EUR"
            Details.lblFrame3TresorerieHistoriquePlacementDATDateOuverture.Text = CDate(drHistoDat("DATE_OUVERTURE")).ToShortDateString
            Details.lblFrame3TresorerieHistoriquePlacementDATDateCloture.Text = CDate(drHistoDat("DATE_CLOTURE")).ToShortDateString

            Dim strDuree As String = Nothing
            Dim spnDuree As TimeSpan
            ' A deposit closed early shows its actual closing date with the gap in days, e.g.
            ' closing due 30/06 and closed 20/06 gives "20/06 (Clos à J-10)". Comparing short date
            ' strings ignores the time of day.
            If Not drHistoDat("DATE_CLOS") Is DBNull.Value Then
                Details.lblFrame3TresorerieHistoriquePlacementDATDateCloture.Text = CDate(drHistoDat("DATE_CLOS")).ToShortDateString & " (Clos"
                If CDate(drHistoDat("DATE_CLOTURE")).ToShortDateString <> CDate(drHistoDat("DATE_CLOS")).ToShortDateString Then
                    Details.lblFrame3TresorerieHistoriquePlacementDATDateCloture.Text &= " à J-" & DateDiff(DateInterval.Day, CDate(drHistoDat("DATE_CLOS")), CDate(drHistoDat("DATE_CLOTURE"))) & ")"
                Else
                    Details.lblFrame3TresorerieHistoriquePlacementDATDateCloture.Text &= " à J)"
                End If
                strDuree = "clos"
            Else
                spnDuree = CDate(drHistoDat("DATE_CLOTURE")) - CDate(drHistoDat("DATE_OUVERTURE"))

                ' Terms under 60 days are shown in days, longer ones in months as counted by
                ' DateDiff. For example, 01/01 to 15/02 shows 45 days, and 01/01 to 01/07 shows 6
                ' mois.
                If spnDuree.TotalDays < 60 Then

                    Dim intDuree As Integer = DateDiff("d", CDate(drHistoDat("DATE_OUVERTURE")), CDate(drHistoDat("DATE_CLOTURE")))

                    strDuree = intDuree & " jour" & Pluriel(intDuree, False)
                Else

                    Dim intDuree As Integer = DateDiff("m", CDate(drHistoDat("DATE_OUVERTURE")), CDate(drHistoDat("DATE_CLOTURE")))

                    strDuree = intDuree & " mois"

                End If
            End If
            Details.lblFrame3TresorerieHistoriquePlacementDATDuree.Text = strDuree

            ' Interest runs from opening to DATE_CLOS when the deposit was closed early, otherwise
            ' to the scheduled DATE_CLOTURE.
            Details.lblFrame3TresorerieHistoriquePlacementDATInteret.Text = FormaterMontant(PlacementExcedent.CalculInteretDat(TransformeCDec(drHistoDat("TAUX"), 0D), TransformeCDec(drHistoDat("CAPITAL"), 0D), CDate(drHistoDat("DATE_OUVERTURE")), CDate(If(drHistoDat("DATE_CLOS") Is DBNull.Value, drHistoDat("DATE_CLOTURE"), drHistoDat("DATE_CLOS"))), True, True), 2) & " EUR"
            Details.lblFrame3TresorerieHistoriquePlacementDATTaux.Text = FormaterMontant(drHistoDat("TAUX"), 2) & " %"

            'Donnee graphique
            Details.lblFrame3TresorerieHistoriquePlacementDATDateOuvertureShow.Text = CDate(drHistoDat("DATE_OUVERTURE")).ToShortDateString

            Dim dateEcheance As DateTime = New DateTime(CDate(drHistoDat("DATE_CLOTURE")).Ticks - CDate(drHistoDat("DATE_OUVERTURE")).Ticks)

            ' A closed deposit has no remaining time, and its progress bar is shown full.
            If Not drHistoDat("DATE_CLOS") Is DBNull.Value Then
                Details.lblFrame3TresorerieHistoriquePlacementDATDureeRestante.Text = ""
                Details.tbcFrame3TresorerieHistoriquePlacementOPCVMDuree.Value = 100
                Details.lblFrame3TresorerieHistoriquePlacementDATDateClotureShow.Text = CDate(drHistoDat("DATE_CLOS")).ToShortDateString
            Else
                ' Remaining time is measured from Now. Past due dates are clamped to 0 days, and
                ' the month branch is reached only when 60 or more days remain.
                spnDuree = CDate(drHistoDat("DATE_CLOTURE")) - Now
                If spnDuree.TotalDays < 60 Then
                    Dim intDuree As Integer = Math.Max(0L, DateDiff("d", Now, CDate(drHistoDat("DATE_CLOTURE"))))
                    strDuree = intDuree & " jour" & Pluriel(intDuree, False) & " restant"
                Else
                    Dim intDuree As Integer = DateDiff("m", Now, CDate(drHistoDat("DATE_CLOTURE")))
                    strDuree = intDuree & " mois restant"
                End If
                Details.lblFrame3TresorerieHistoriquePlacementDATDureeRestante.Text = strDuree
                Dim dblDureeTotale As Double = (CDate(drHistoDat("DATE_CLOTURE")) - CDate(drHistoDat("DATE_OUVERTURE"))).TotalDays
                ' Progress is elapsed days over total days, clamped to 0–100. For example, 45 days
                ' into a 90-day deposit gives 50. A zero or negative term shows 100.
                Details.tbcFrame3TresorerieHistoriquePlacementOPCVMDuree.Value = If(dblDureeTotale <= 0, 100, CInt(Math.Min(100.0, Math.Max(0.0, ((Now - CDate(drHistoDat("DATE_OUVERTURE"))).TotalDays / dblDureeTotale) * 100))))
                Details.lblFrame3TresorerieHistoriquePlacementDATDateClotureShow.Text = CDate(drHistoDat("DATE_CLOTURE")).ToShortDateString
            End If

        Else
            Details.xtcFrame3TresorerieHistoriquePlacement.SelectedTabPage = Details.xtpFrame3TresorerieHistoriqueEmpty
        End If


    End Sub

    ''' <summary>
    ''' Deletes a SICAV history operation, restores the fund's available units, logs the deletion
    ''' and removes the linked forecast entry in ECRITURE.
    ''' </summary>
    Public Sub SupprimerHistoriqueOperationSicav(ByVal intIdOpe As Integer)
        ' FindRows searches on the sort column, so the sort must be ID_ENTREE. An unknown id
        ' leaves the method with nothing changed.
        DataViewHistoriqueOPCVM.Sort = "ID_ENTREE"
        Dim drHistoSicav As DataRowView
        Dim tabHistoSicav As DataRowView() = DataViewHistoriqueOPCVM.FindRows(intIdOpe)
        If tabHistoSicav.Length = 0 Then
            Exit Sub
        End If
        drHistoSicav = tabHistoSicav(0)

        ' The units of the operation become a signed correction. Deleting a subscription removes
        ' units, while any other type gives them back. For example, deleting a subscription of 10
        ' with NbDispo 25 leaves 15.
        Dim intNbTitreOperation As Integer = TransformeCInt(drHistoSicav("NB_ACHAT"), 0D)
        If TransformeCStr(drHistoSicav("TYPE_OPE"), False, True) = "Souscription" Then
            intNbTitreOperation *= -1
        End If

        ' The portfolio is loaded on first use and then reused. Its NbDispo values are what the
        ' update below builds on, not a fresh read of the table.
        If PortefeuilleCourant Is Nothing Then
            PortefeuilleCourant = New PortefeuilleExcedent(BaseDeDonnees.RecupererDonneesBase("SELECT * FROM PORTEFEUILLE_SOLUTION", AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing))
        End If

        Dim solutionASupprimer As SolutionPlacement = PortefeuilleCourant.GetSolution(CStr(drHistoSicav("ID_SICAV")))

        ' When the fund is not in the portfolio, neither the history row nor the stock is touched,
        ' yet the forecast-entry cleanup below still runs.
        If Not solutionASupprimer Is Nothing Then
            'Suppression dans la base de donnee

            BaseDeDonnees.ExecuterRequete("DELETE FROM HISTO_SICAV WHERE ID_ENTREE = " & intIdOpe, AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, True, -1, Nothing)
            BaseDeDonnees.ExecuterRequete("UPDATE PORTEFEUILLE_SOLUTION SET NB_DISPO = " & intNbTitreOperation + solutionASupprimer.NbDispo & " WHERE ID_SICAV = " & TransformeCStr(drHistoSicav("ID_SICAV"), False, True), AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, True, -1, Nothing)

            GestionLog.InsertLog(Traduire("Trésorerie"), CodeActionLog.LOG_SUPPRESSION, TypeElementLog.DEMANDE_VIREMENT, "", True, Nothing, True, Nothing, Nothing, Traduire("Suppression d'une opération de") & " " & TransformeCStr(drHistoSicav("TYPE_OPE"), False, True).ToLower & " " & Traduire("de solution de fond de placement"), True, Nothing, Nothing)

        End If


        Try
            ' The sign of the amount follows the unit correction, so a subscription is looked up
            ' as a negative amount.
            Dim iOp As Integer = If(intNbTitreOperation < 0, -1, 1)
            Dim decMontantOperation As Decimal = iOp * TransformeCDec(drHistoSicav("MONTANT"), 0D)
            Dim dateOperation As DateTime = TransformeCDateTime(drHistoSicav("DATE_ENTREE"))

            ' The label only has to start with the placement text (LIKE prefix). The date and
            ' amount go through the shared SQL formatters.
            Dim requete As String = String.Format("SELECT * FROM ECRITURE WHERE ECR_PREV = -1 AND ECR_05 = 0 AND " & _
            " ECR_DATEOPE = {0} AND " & _
            " ECR_MONTANT_TRANSMIS = {1} AND " & _
            " ECR_LIBELLE LIKE '{2}%'", _
            FormaterDate(dateOperation, False), _
            BaseDeDonnees.FormaterMontantSQL(decMontantOperation), _
             "PLACEMENT EXCEDENT TRESORERIE")


            Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase(requete, AccesModules.ListeModule.ModuleReleve.BDD(), False, Nothing, -1, Nothing, Nothing)

            ' Only the first match is used. Deleting by its ECR_NUM_04 removes every entry that
            ' shares that number.
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                Dim row As DataRow = dt.Rows(0)
                Dim idFolio As Integer = TransformeCInt(row("ECR_NUM_04"), 0D)
                Dim idSoc As Integer = TransformeCInt(row("DOS_CODE"), 0D)


                BaseDeDonnees.ExecuterRequete("DELETE FROM ECRITURE WHERE ECR_NUM_04 = " & idFolio, AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, True, -1, Nothing)

                ' Balances are recalculated for the company (DOS_CODE) of the deleted entry.
                TurboDLL.Releve.ReleveActiverCalculSoldes(idSoc)
            End If

        Catch ex As Exception
            AddErreurSev2ToLog("Erreur lors de la suppression de l'écriture prévisionnelle rattachée à l'historique de SICAV : " & ex.Message & ex.StackTrace)
        End Try


    End Sub

    ''' <summary>
    ''' Deletes a term deposit from HISTO_DAT, logs it and removes the matching forecast entry in
    ''' ECRITURE.
    ''' </summary>
    Public Sub SupprimerHistoriqueOperationDAT(ByVal intIdOpe As Integer)
        Dim dtHistoDat As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * " & _
                                                                        " FROM HISTO_DAT WHERE ID = " & intIdOpe, AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
        Dim dr As DataRow = Nothing
        ' The row is read before the delete because its capital and entry date are needed to find
        ' the forecast entry afterwards.
        If Not dtHistoDat Is Nothing AndAlso dtHistoDat.Rows.Count > 0 Then
            dr = dtHistoDat.Rows(0)
        End If

        ' The delete and the log run even when no history row was found.
        BaseDeDonnees.ExecuterRequete("DELETE FROM HISTO_DAT WHERE ID = " & intIdOpe, AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, True, -1, Nothing)

        GestionLog.InsertLog(Traduire("Trésorerie"), CodeActionLog.LOG_SUPPRESSION, TypeElementLog.DEPOT_A_TERME, "", True, Nothing, True, Nothing, Nothing, Traduire("Suppression d'un dépôt à terme"), True, Nothing, Nothing)

        Try
            ' If no row was found, dr is Nothing and the exception raised here is caught below, so
            ' no entry is removed. The capital is negated, and unlike the SICAV case the label
            ' must match exactly.
            Dim decMontantOperation As Decimal = -1 * TransformeCDec(dr("CAPITAL"), 0D)
            Dim dateOperation As DateTime = TransformeCDateTime(dr("DATE_ENTREE"))
            Dim requete As String = String.Format("SELECT * FROM ECRITURE WHERE ECR_PREV = -1 AND ECR_05 = 0 AND " & _
            " ECR_DATEOPE = {0} AND " & _
            " ECR_MONTANT_TRANSMIS = {1} AND " & _
            " ECR_LIBELLE = '{2}'", _
            FormaterDate(dateOperation, False), _
            BaseDeDonnees.FormaterMontantSQL(decMontantOperation), _
                "PLACEMENT EXCEDENT TRESORERIE")


            Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase(requete, AccesModules.ListeModule.ModuleReleve.BDD(), False, Nothing, -1, Nothing, Nothing)

            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                Dim row As DataRow = dt.Rows(0)
                Dim idFolio As Integer = TransformeCInt(row("ECR_NUM_04"), 0D)
                Dim idSoc As Integer = TransformeCInt(row("DOS_CODE"), 0D)


                BaseDeDonnees.ExecuterRequete("DELETE FROM ECRITURE WHERE ECR_NUM_04 = " & idFolio, AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, True, -1, Nothing)

                TurboDLL.Releve.ReleveActiverCalculSoldes(idSoc)
            End If

        Catch ex As Exception
            AddErreurSev2ToLog("Erreur lors de la suppression de l'écriture prévisionnelle rattachée à l'historique de dépot à terme : " & ex.Message & ex.StackTrace)
        End Try
    End Sub
End Module
