Imports System.Data.SqlClient
Imports TurboDLL
Imports TurboDLL.AccesModules

''' <summary>
''' The treasury pieces that the grids, the detail frame and the forms call: the detail of the
''' balancing transfer proposed (emitter and receiver, their balances and the overdraft warning)
''' and its recalculation after an amount is typed, their validation, the history of the balancing transfers done,
''' the detail of a surplus placement and the balances of the placement accounts after the
''' placements, the letters of a term deposit, and the checksum a rewritten payment file is known
''' by.
''' </summary>
Partial Module Trésorerie

#Region "Virements d'équilibrage"

    ''' <summary>The row of the balancing transfers grid for which the operation type list was built last (-1: none).</summary>
    Public Property LastRowHandle() As Integer
        Get
            Return intLastRowHandle
        End Get
        Set(ByVal value As Integer)
            intLastRowHandle = value
        End Set
    End Property

    ''' <summary>
    ''' Fills the detail frame with the focused proposal: for the emitter and the receiver their
    ''' account, company, bank, floor, forecast balance and balance after balancing; the warning
    ''' shows when that balance falls below the authorised overdraft, as the grid paints it red.
    ''' With no proposal focused the detail is hidden.
    ''' </summary>
    Public Sub UpdateDetailsVirementEquilibrage()
        Dim dr As DataRow = Nothing
        If DataGrid1.gvFrame2TresorerieVirementsEquilibrage IsNot Nothing AndAlso DataGrid1.gvFrame2TresorerieVirementsEquilibrage.FocusedRowHandle >= 0 Then
            dr = DataGrid1.gvFrame2TresorerieVirementsEquilibrage.GetFocusedDataRow()
        End If
        If dr Is Nothing OrElse Details.pcFrame3TresorerieVirementEquilibrage Is Nothing Then
            Details.DetailCacherDetail(True)
            Exit Sub
        End If
        Details.DetailCacherDetail(False)

        Details.gpFrame3TresorerieVirementEquilibrageEmetteur.Text = TurboDLL.General.Traduire("Compte émetteur") & " : " & TurboDLL.General.TransformeCStr(dr("NOM_CPT_EMETTEUR"), False, True)
        Details.lblFrame3TresorerieVirementEquilibrageEmetteurSociete.Text = TurboDLL.General.TransformeCStr(dr("SOCIETE_EMETTEUR"), False, True)
        Details.lblFrame3TresorerieVirementEquilibrageEmetteurBanque.Text = TurboDLL.General.TransformeCStr(dr("BANQUE_EMETTEUR"), False, True)
        Details.lblFrame3TresorerieVirementEquilibrageEmetteurPiedCompte.Text = MontantEquilibrage(dr("PIED_COMPTE_EMETTEUR"))
        Details.lblFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial.Text = MontantEquilibrage(dr("SOLDE_VALEUR_PREV_EMETTEUR"))
        Details.lblFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui.Text = MontantEquilibrage(dr("SOLDE_APRES_EQUI_EMETTEUR"))
        Details.lciFrame3TresorerieVirementEquilibrageEmetteurWarning.Visibility = VisibiliteAlerteDecouvert(dr("SOLDE_APRES_EQUI_EMETTEUR"), dr("DOS_MONTANT_DECOUVERT_EMETTEUR"))

        Details.gpFrame3TresorerieVirementEquilibrageDestinataire.Text = TurboDLL.General.Traduire("Compte destinataire") & " : " & TurboDLL.General.TransformeCStr(dr("NOM_CPT_DEST"), False, True)
        Details.lblFrame3TresorerieVirementEquilibrageDestinataireSociete.Text = TurboDLL.General.TransformeCStr(dr("SOCIETE_DEST"), False, True)
        Details.lblFrame3TresorerieVirementEquilibrageDestinataireBanque.Text = TurboDLL.General.TransformeCStr(dr("BANQUE_DEST"), False, True)
        Details.lblFrame3TresorerieVirementEquilibrageDestinatairePiedCompte.Text = MontantEquilibrage(dr("PIED_COMPTE_DEST"))
        Details.lblFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial.Text = MontantEquilibrage(dr("SOLDE_VALEUR_PREV"))
        Details.lblFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui.Text = MontantEquilibrage(dr("SOLDE_APRES_EQUI"))
        Details.lciFrame3TresorerieVirementEquilibrageDestinataireWarning.Visibility = VisibiliteAlerteDecouvert(dr("SOLDE_APRES_EQUI"), dr("DOS_MONTANT_DECOUVERT"))
    End Sub

    Private Function MontantEquilibrage(ByVal objMontant As Object) As String
        Return TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCDec(objMontant, 0), 2) & " EUR"
    End Function

    ''' <summary>Shown when the balance is below minus the authorised overdraft (its sign doesn't matter).</summary>
    Private Function VisibiliteAlerteDecouvert(ByVal objSolde As Object, ByVal objDecouvert As Object) As DevExpress.XtraLayout.Utils.LayoutVisibility
        If TurboDLL.General.TransformeCDec(objSolde, 0) < -1 * Math.Abs(TurboDLL.General.TransformeCDec(objDecouvert, 0)) Then
            Return DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If
        Return DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End Function

    ''' <summary>
    ''' After an amount typed in the proposals grid: every account of the group starts again from
    ''' its forecast balance, less what it sends and plus what it receives in the group's
    ''' proposals, and each proposal shows the result for its emitter and its receiver (the same
    ''' replay as FormVirementEquilibrage.UpdateMontant). The status bar total and the detail
    ''' follow.
    ''' </summary>
    Public Sub RecalculerSoldeApresEqui(ByVal strIdGroupe As String)
        If DataViewVirementsEquilibrage Is Nothing Then Exit Sub
        Dim lstOperations As New List(Of DataRow)
        For Each dr As DataRow In DataViewVirementsEquilibrage.Table.Rows
            If dr.RowState <> DataRowState.Deleted AndAlso dr("ID_GROUPE").ToString = strIdGroupe Then lstOperations.Add(dr)
        Next

        ' The forecast balance of each account of the group, as the proposals carry it.
        Dim dicSoldes As New Dictionary(Of String, Decimal)
        For Each dr As DataRow In lstOperations
            If Not dicSoldes.ContainsKey(dr("DOS_CODE_EMETTEUR").ToString) Then dicSoldes(dr("DOS_CODE_EMETTEUR").ToString) = TurboDLL.General.TransformeCDec(dr("SOLDE_VALEUR_PREV_EMETTEUR"), 0)
            If Not dicSoldes.ContainsKey(dr("DOS_CODE_DEST").ToString) Then dicSoldes(dr("DOS_CODE_DEST").ToString) = TurboDLL.General.TransformeCDec(dr("SOLDE_VALEUR_PREV"), 0)
        Next
        For Each dr As DataRow In lstOperations
            Dim decMontant As Decimal = TurboDLL.General.TransformeCDec(dr("MONTANT"), 0)
            dicSoldes(dr("DOS_CODE_EMETTEUR").ToString) -= decMontant
            dicSoldes(dr("DOS_CODE_DEST").ToString) += decMontant
        Next
        For Each dr As DataRow In lstOperations
            dr("SOLDE_APRES_EQUI_EMETTEUR") = dicSoldes(dr("DOS_CODE_EMETTEUR").ToString)
            dr("SOLDE_APRES_EQUI") = dicSoldes(dr("DOS_CODE_DEST").ToString)
        Next

        UpdateStatusBarVirementEquilibrage()
        UpdateDetailsVirementEquilibrage()
    End Sub

    ''' <summary>
    ''' The balancing transfers done (VIR_EQUI_HISTO), newest day first as the grid groups them.
    ''' </summary>
    Public Sub LoadHistoriqueVirementsEquilibrage()
        If DataGrid1.gcFrame2TresorerieHistoriqueVirementEquilibrage Is Nothing Then Exit Sub
        dtDataTableHistorique = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM VIR_EQUI_HISTO ORDER BY DOS_DATE DESC", ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
        If dtDataTableHistorique Is Nothing Then Exit Sub
        DataGrid1.gcFrame2TresorerieHistoriqueVirementEquilibrage.DataSource = New DataView(dtDataTableHistorique)
        DataGrid1.gvFrame2TresorerieHistoriqueVirementEquilibrage.RefreshData()
        DataGrid1.gvFrame2TresorerieHistoriqueVirementEquilibrage.ExpandAllGroups()
    End Sub

    ''' <summary>The number of balancing transfers done and their total, or the empty panel.</summary>
    Public Sub UpdateStatusBarHistoriqueVirementEquilibrage()
        Dim intNb As Integer = If(dtDataTableHistorique Is Nothing, 0, dtDataTableHistorique.Rows.Count)
        DataGrid1.DataGridAfficherPanelAucunElements(intNb = 0, DataGrid1.gcFrame2TresorerieHistoriqueVirementEquilibrage, "Aucun élément sélectionné.", True)
        If intNb = 0 Then
            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun virement d'équilibrage effectué"), Nothing, Nothing, False, False)
            Exit Sub
        End If
        Dim decTotal As Decimal = 0
        For Each dr As DataRow In dtDataTableHistorique.Rows
            decTotal += TurboDLL.General.TransformeCDec(dr("DOS_MONTANT"), 0)
        Next
        StatusBar.StatusBarChangerTexte(CStr(intNb) & " " & TurboDLL.General.Traduire("virement(s) d'équilibrage effectué(s) pour un total de") & " " & TurboDLL.General.FormaterMontant(CStr(decTotal), 2) & " EUR", Nothing, Nothing, False, False)
    End Sub


    ''' <summary>
    ''' Validation of the balancing transfers proposed (the rows of the grid shown, with an amount
    ''' and an operation allowed): each treasury (V.S.O.T.) or ordinary transfer is issued as a
    ''' waiting transfer of the emitting account's company to the receiving account (Virement >
    ''' En attente, remitted from there); every one gives the two accounts their forecast entries
    ''' (the emitter's debit, the receiver's credit) and is kept in the history (VIR_EQUI_HISTO,
    ''' the group's pivot with its balances before and after, the other account with its own).
    ''' Returns the number of transfers validated.
    ''' </summary>
    Public Function ValidationVirementsEquilibrage() As Integer
        If DataViewVirementsEquilibrage Is Nothing Then Return 0
        Dim objBdd = ListeModule.ModuleReleve.BDD()
        Dim pivotVirements As New Pivot.Pivot
        Dim pivotEcritures As New Pivot.Pivot With {.FichierPivot = New Pivot.Fichier}
        Dim remiseEcritures As New Pivot.Remise
        pivotEcritures.FichierPivot.ListOfRemise.Add(remiseEcritures)
        Dim lstComptes As New List(Of String)
        Dim intNb As Integer = 0
        For Each drv As DataRowView In DataViewVirementsEquilibrage
            Dim decMontant As Decimal = TurboDLL.General.TransformeCDec(drv("MONTANT"), 0)
            Dim strType As String = TurboDLL.General.TransformeCStr(drv("TYPE_OPE"), False, True)
            If decMontant <= 0 OrElse strType = "Aucune opération" Then Continue For
            Dim strEmetteur As String = drv("DOS_CODE_EMETTEUR").ToString
            Dim strDest As String = drv("DOS_CODE_DEST").ToString
            Dim strNature As String = If(strType = "Virement normal", "02", CStr(Pivot.Nature.VirementDeFondParDefaut))
            If strType <> "Virement SEPA" Then
                If pivotVirements.FichierPivot Is Nothing Then
                    Dim fichier As Pivot.Fichier = Nothing
                    InitialisationFichierPivot(strEmetteur, fichier)
                    pivotVirements.FichierPivot = fichier
                End If
                Dim remise As New Pivot.Remise
                remise.DomiciliationBancaireEmetteur.BBAN = TurboDLL.General.TransformeCStr(BaseDeDonnees.RecupererDonneeChamp(objBdd, "VIR_EQUI", "DOS_RIB", "DOS_CODE = " & CInt(strEmetteur), ""), False, True)
                remise.DomiciliationBancaireEmetteur.CodeDomiciliation = strEmetteur
                remise.ListOfTransaction.Add(TransactionEquilibrage(strDest, drv("NOM_CPT_DEST").ToString, decMontant, strNature))
                remise.ListOfTransaction(0).DomiciliationBancaireDestinataire.BBAN = TurboDLL.General.TransformeCStr(BaseDeDonnees.RecupererDonneeChamp(objBdd, "VIR_EQUI", "DOS_RIB", "DOS_CODE = " & CInt(strDest), ""), False, True)
                pivotVirements.FichierPivot.ListOfRemise.Add(remise)
            End If
            remiseEcritures.ListOfTransaction.Add(TransactionEquilibrage(strDest, drv("NOM_CPT_DEST").ToString, decMontant, strNature))
            remiseEcritures.ListOfTransaction.Add(TransactionEquilibrage(strEmetteur, drv("NOM_CPT_EMETTEUR").ToString, -decMontant, strNature))

            ' The group's pivot receives (SENS_OPE 1) or sends; without a pivot the emitter stands for it.
            Dim blnVersPivot As Boolean = drv("TYPE_EQUI").ToString = "CPT_PIVOT" AndAlso drv("SENS_OPE").ToString = "1"
            Dim objPivot() As Object = {drv("DOS_CODE_EMETTEUR"), drv("NOM_CPT_EMETTEUR"), drv("SOLDE_VALEUR_PREV_EMETTEUR"), drv("SOLDE_APRES_EQUI_EMETTEUR")}
            Dim objEsclave() As Object = {drv("DOS_CODE_DEST"), drv("NOM_CPT_DEST"), drv("SOLDE_VALEUR_PREV"), drv("SOLDE_APRES_EQUI")}
            If blnVersPivot Then
                Dim objEchange() As Object = objPivot
                objPivot = objEsclave
                objEsclave = objEchange
            End If
            BaseDeDonnees.ExecuterRequete("INSERT INTO VIR_EQUI_HISTO (ID_GROUPE, TYPE_EQUI, DOS_DATE, DOS_CODE_PIVOT, DOS_CODE_ESCLAVE, DOS_INTITULE_PIVOT, DOS_INTITULE_ESCLAVE, DOS_TYPE_OPE, DOS_MONTANT, DOS_SENS, " &
                                          "DOS_SOLDE_INITIAL_PIVOT, DOS_SOLDE_APRES_EQUI_PIVOT, DOS_SOLDE_INITIAL_ESCLAVE, DOS_SOLDE_APRES_EQUI_ESCLAVE) VALUES (@P1, @P2, @P3, @P4, @P5, @P6, @P7, @P8, @P9, @P10, @P11, @P12, @P13, @P14)",
                                          objBdd, True, Nothing, True, -1, New List(Of SqlParameter) From {
                                              New SqlParameter("@P1", TurboDLL.General.TransformeCInt(drv("ID_GROUPE"), -1)), New SqlParameter("@P2", "VIR_EQUI_" & drv("TYPE_EQUI").ToString),
                                              New SqlParameter("@P3", Today), New SqlParameter("@P4", CInt(objPivot(0))), New SqlParameter("@P5", CInt(objEsclave(0))),
                                              New SqlParameter("@P6", objPivot(1).ToString), New SqlParameter("@P7", objEsclave(1).ToString), New SqlParameter("@P8", strType),
                                              New SqlParameter("@P9", decMontant), New SqlParameter("@P10", TurboDLL.General.TransformeCInt(drv("SENS_OPE"), 0)),
                                              New SqlParameter("@P11", TurboDLL.General.TransformeCDec(objPivot(2), 0)), New SqlParameter("@P12", TurboDLL.General.TransformeCDec(objPivot(3), 0)),
                                              New SqlParameter("@P13", TurboDLL.General.TransformeCDec(objEsclave(2), 0)), New SqlParameter("@P14", TurboDLL.General.TransformeCDec(objEsclave(3), 0))})
            For Each strCompte As String In {strEmetteur, strDest}
                If Not lstComptes.Contains(strCompte) Then lstComptes.Add(strCompte)
            Next
            intNb += 1
        Next
        If intNb = 0 Then Return 0

        If pivotVirements.FichierPivot IsNot Nothing Then pivotVirements.ToVirementEnAttente()
        BaseDeDonnees.ExecuterTransaction(pivotEcritures.ToEcrituresPrevisionelles(), objBdd)
        TurboDLL.Releve.ReleveActiverCalculSoldes(lstComptes)
        Return intNb
    End Function

    ''' <summary>A balancing transfer of today to an account (its code), "VIREMENT EQUILIBRAGE" referenced "VIR EQUI".</summary>
    Private Function TransactionEquilibrage(ByVal strDosCode As String, ByVal strIntitule As String, ByVal decMontant As Decimal, ByVal strNature As String) As Pivot.TransactionInformation
        Dim transaction As New Pivot.TransactionInformation
        transaction.Destinataire.Nom = strIntitule
        transaction.DomiciliationBancaireDestinataire.CodeDomiciliation = strDosCode
        transaction.DomiciliationBancaireDestinataire.Devise = "EUR"
        transaction.Montant = decMontant
        transaction.Nature = strNature
        transaction.Libelle = "VIREMENT EQUILIBRAGE"
        transaction.Reference = "VIR EQUI"
        transaction.DateEcheance = Today
        Return transaction
    End Function

#End Region

#Region "Placement des excédents"

    ''' <summary>
    ''' Fills the detail frame with the focused placement: the SICAV operation (fund, operation,
    ''' units and their price, stock before and after) or the term deposit (capital, term, payment
    ''' of the interest, opening, rate), and the placement account's balance before and after the
    ''' group's placements. With no placement focused the detail is hidden.
    ''' </summary>
    Public Sub UpdateDetailsPlacementExcedent()
        Dim dr As DataRow = Nothing
        If DataGrid1.gvFrame2TresoreriePlacementExcedent IsNot Nothing AndAlso DataGrid1.gvFrame2TresoreriePlacementExcedent.FocusedRowHandle >= 0 Then
            dr = DataGrid1.gvFrame2TresoreriePlacementExcedent.GetFocusedDataRow()
        End If
        If dr Is Nothing OrElse PortefeuilleCourant Is Nothing OrElse Details.pFrame3TresoreriePlacementExcedent Is Nothing Then
            Details.DetailCacherDetail(True)
            Exit Sub
        End If
        Details.DetailCacherDetail(False)

        Dim blnSicav As Boolean = dr("TYPE_PLACEMENT").ToString = "OPCVM"
        Details.pFrame3TresoreriePlacementExcedentSICAV.Visible = blnSicav
        Details.pFrame3TresoreriePlacementExcedentDAT.Visible = Not blnSicav

        If blnSicav Then
            Dim ope As OperationExcedent = TryCast(PortefeuilleCourant.GetOperation(PlacementExcedent.TypePlacementExcedent.Sicav, dr("ID_PLACEMENT").ToString), OperationExcedent)
            Dim sol As SolutionPlacement = PortefeuilleCourant.GetSolution(dr("ID_PLACEMENT").ToString)
            If ope IsNot Nothing AndAlso sol IsNot Nothing Then
                Details.lblFrame3TresoreriePlacementExcedentSICAVNom_Value.Text = sol.Name
                Details.lblFrame3TresoreriePlacementExcedentSICAVOperation_Value.Text = ope.SensOperation
                Details.lblFrame3TresoreriePlacementExcedentSICAVMontantUnitaire_Value.Text = TurboDLL.General.FormaterMontant(ope.MontantUnitaire, 2) & " EUR"
                Details.lblFrame3TresoreriePlacementExcedentSICAVQuantite_Value.Text = CStr(ope.NbAchat)
                Details.lblFrame3TresoreriePlacementExcedentSICAVMontant_Value.Text = TurboDLL.General.FormaterMontant(ope.NbAchat * ope.MontantUnitaire, 2) & " EUR"
                Details.lblFrame3TresoreriePlacementExcedentSICAVStockInitial_Value.Text = CStr(sol.NbDispo)
                ' A subscription adds the units bought to the stock, a redemption takes them out.
                Dim intStockFinal As Integer = sol.NbDispo
                If ope.SensOperation = "Souscription" Then
                    intStockFinal += ope.NbAchat
                ElseIf ope.SensOperation = "Rachat" Then
                    intStockFinal -= ope.NbAchat
                End If
                Details.lblFrame3TresoreriePlacementExcedentSICAVStockFinal_Value.Text = CStr(intStockFinal)
            End If
        Else
            Dim ope As OperationDepot = TryCast(PortefeuilleCourant.GetOperation(PlacementExcedent.TypePlacementExcedent.DepotTerme, dr("ID_PLACEMENT").ToString), OperationDepot)
            If ope IsNot Nothing AndAlso ope.DepotConcerne IsNot Nothing Then
                Dim depot As DepotATerme = ope.DepotConcerne
                Details.lblFrame3TresoreriePlacementExcedentDAT.Text = PlacementExcedent.TypeDepotATermeToNom(depot.TypeDepot) & " (" & PlacementExcedent.TypeDepotATermeToNom(depot.TypeDepot, True) & ")"
                Details.lblFrame3TresoreriePlacementExcedentDATCapital_Value.Text = TurboDLL.General.FormaterMontant(depot.Capital, 2) & " EUR"
                Details.lblFrame3TresoreriePlacementExcedentDATDuree_Value.Text = PlacementExcedent.DureeToString(depot.Duree, depot.PasDuree)
                Details.lblFrame3TresoreriePlacementExcedentDATModeVersement_Value.Text = PlacementExcedent.ModeVersementToString(depot.ModeVersement)
                Details.lblFrame3TresoreriePlacementExcedentDATDateOuverture_Value.Text = depot.DateDebut.ToShortDateString
                Details.lblFrame3TresoreriePlacementExcedentDATTaux_Value.Text = TurboDLL.General.FormaterMontant(depot.Taux, 2) & " %"
            End If
        End If

        Details.lblFrame3TresoreriePlacementExcedentAncienSoldeComptePivot_Value.Text = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCDec(dr("SOLDE_VALEUR_PREV"), 0), 2) & " EUR"
        Details.lblFrame3TresoreriePlacementExcedentNouveauSoldeComptePivot_value.Text = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCDec(dr("SOLDE_APRES_PLACEMENT"), 0), 2) & " EUR"
    End Sub

    ''' <summary>
    ''' The balance of each placement account after its groups' placements, from the portfolio's
    ''' operations: its forecast balance, less the SICAV subscriptions and the term deposits, plus
    ''' the SICAV redemptions. The placement accounts (ListeComptePivot) and the summary rows of
    ''' their groups (DataViewPlacementExcedent) take it, as the placement job leaves them.
    ''' </summary>
    Public Sub RecalculDesSoldesDesComptesPlacementApresOperation()
        If ListeComptePivot Is Nothing OrElse DataViewPlacementExcedent Is Nothing Then Exit Sub
        Dim dtGroupes As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT ID, DOS_CPT_PLACEMENT FROM GROUPE_EQUILIBRAGE WHERE DOS_CPT_PLACEMENT IS NOT NULL", ListeModule.ModuleTresorerie.BDD(), True, Nothing, -1, Nothing, Nothing)
        If dtGroupes Is Nothing Then Exit Sub

        ' What each group's operations take from (negative) or give back to its placement account.
        Dim dicMouvements As New Dictionary(Of String, Decimal)
        If DataViewOPCVM IsNot Nothing Then
            For Each drv As DataRowView In DataViewOPCVM.Table.DefaultView
                Dim decMontant As Decimal = TurboDLL.General.TransformeCDec(drv("MONTANT"), 0)
                Select Case drv("TYPE_OPE").ToString
                    Case "Souscription" : AjouterMouvement(dicMouvements, drv("ID_GROUPE").ToString, -decMontant)
                    Case "Rachat" : AjouterMouvement(dicMouvements, drv("ID_GROUPE").ToString, decMontant)
                End Select
            Next
        End If
        If DataViewDAT IsNot Nothing Then
            For Each drv As DataRowView In DataViewDAT.Table.DefaultView
                AjouterMouvement(dicMouvements, drv("ID_GROUPE").ToString, -TurboDLL.General.TransformeCDec(drv("CAPITAL"), 0))
            Next
        End If

        Dim strTriComptes As String = ListeComptePivot.Sort
        ListeComptePivot.Sort = "DOS_CODE ASC"
        For Each drGroupe As DataRow In dtGroupes.Rows
            Dim drvComptes() As DataRowView = ListeComptePivot.FindRows(drGroupe("DOS_CPT_PLACEMENT"))
            If drvComptes.Length = 0 Then Continue For
            Dim drvCompte As DataRowView = drvComptes(0)
            Dim decSolde As Decimal = TurboDLL.General.TransformeCDec(drvCompte("SOLDE_VALEUR_PREV"), 0)
            ' Every group placing through this account counts.
            For Each drAutre As DataRow In dtGroupes.Rows
                If drAutre("DOS_CPT_PLACEMENT").ToString = drGroupe("DOS_CPT_PLACEMENT").ToString AndAlso dicMouvements.ContainsKey(drAutre("ID").ToString) Then
                    decSolde += dicMouvements(drAutre("ID").ToString)
                End If
            Next
            drvCompte("SOLDE_APRES_PLACEMENT") = decSolde
            For Each drv As DataRowView In DataViewPlacementExcedent
                If drv("ID_GROUPE").ToString = drGroupe("ID").ToString Then
                    drv("SOLDE_VALEUR_PREV") = drvCompte("SOLDE_VALEUR_PREV")
                    drv("SOLDE_APRES_PLACEMENT") = decSolde
                End If
            Next
        Next
        ListeComptePivot.Sort = strTriComptes

        If DataGrid1.gvFrame2TresoreriePlacementExcedent IsNot Nothing Then DataGrid1.gvFrame2TresoreriePlacementExcedent.RefreshData()
    End Sub

    Private Sub AjouterMouvement(ByVal dicMouvements As Dictionary(Of String, Decimal), ByVal strIdGroupe As String, ByVal decMontant As Decimal)
        If dicMouvements.ContainsKey(strIdGroupe) Then
            dicMouvements(strIdGroupe) += decMontant
        Else
            dicMouvements(strIdGroupe) = decMontant
        End If
    End Sub

    ''' <summary>The letter asking the bank to open the term deposit (LettreOuvertureDAT.rtf of the data folder, merged with the deposit).</summary>
    Public Sub ImpressionLettreDAT(ByVal depot As DepotATerme)
        ImpressionLettreDepot(IO.Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, "LettreOuvertureDAT.rtf"), depot)
    End Sub

    ''' <summary>The letter asking the bank for the early closing of the term deposit (LettreClotureDAT.rtf of the data folder).</summary>
    Public Sub ImpressionLettreClotureDAT(ByVal depot As DepotATerme)
        ImpressionLettreDepot(IO.Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, "LettreClotureDAT.rtf"), depot)
    End Sub

    ''' <summary>The deposit's letter, merged as the placement screens merge it (XR_Impression_Lettre_Fusion), in the preview.</summary>
    Private Sub ImpressionLettreDepot(ByVal strModele As String, ByVal depot As DepotATerme)
        Dim rapport As New XR_Impression_Lettre_Fusion(strModele, ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT, depot)
        Impression.gfrmImpressionDevExpress = New FormImpressionDevExpress
        Impression.gfrmImpressionDevExpress.ShowPreview(rapport)
    End Sub

#End Region

#Region "Fichiers de remise modifiés"

    ''' <summary>
    ''' A payment file rewritten by the treasury (a balancing transfer taken out of it) keeps what
    ''' the suite recorded under its old checksum: the statements integrated from it
    ''' (RELEVE.REL_CHECKSUM) and its journal (LOG.HASH_FICHIER) take the checksum of the new file.
    ''' </summary>
    Public Sub MiseAjourCheckSum(ByVal strAncienCheckSum As String, ByVal strCheminFichier As String)
        If String.IsNullOrEmpty(strAncienCheckSum) OrElse Not IO.File.Exists(strCheminFichier) Then Exit Sub
        Dim strNouveauCheckSum As String = TurboDLL.GestionDesFichiers.Checksum(strCheminFichier)
        If strNouveauCheckSum = strAncienCheckSum Then Exit Sub
        TurboDLL.BaseDeDonnees.ExecuterRequete("UPDATE RELEVE SET REL_CHECKSUM = @NOUVEAU WHERE REL_CHECKSUM = @ANCIEN", ListeModule.ModuleReleve.BDD(), True, Nothing, True, -1, ParametresCheckSum(strNouveauCheckSum, strAncienCheckSum))
        TurboDLL.BaseDeDonnees.ExecuterRequete("UPDATE LOG SET HASH_FICHIER = @NOUVEAU WHERE HASH_FICHIER = @ANCIEN", TurboDLL.BaseDeDonnees.ListeBDD.LOG, True, Nothing, True, -1, ParametresCheckSum(strNouveauCheckSum, strAncienCheckSum))
    End Sub

    Private Function ParametresCheckSum(ByVal strNouveau As String, ByVal strAncien As String) As List(Of SqlParameter)
        Return New List(Of SqlParameter) From {New SqlParameter("@NOUVEAU", strNouveau), New SqlParameter("@ANCIEN", strAncien)}
    End Function

#End Region

End Module
