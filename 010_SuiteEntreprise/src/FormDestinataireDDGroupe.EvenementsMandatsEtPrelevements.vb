Imports TurboDLL
Imports TurboDLL.AccesModules
Imports System.Collections.Specialized

Partial Public Class FormDestinataireDDGroupe
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Evènement - Gestion des mandats"

    Private Sub evt_btnDissocierMandat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDissocierMandat.Click
        Dim strMandatID As String = Nothing

        ' The link check runs only when the focused row has a non-empty reference. A row without
        ' one is deleted straight away.
        If Not GridViewMandat.GetFocusedRowCellValue("MANDAT_REF") Is Nothing Then
            If GridViewMandat.GetFocusedRowCellValue("MANDAT_REF").ToString <> Nothing Then
                strMandatID = GridViewMandat.GetFocusedRowCellValue("MANDAT_REF")

                ' A mandate already used by a debit stays in the grid. The method exits before
                ' anything is deleted.
                If fct_VerifMandatInTable(strMandatID) = True Then
                    'Le mandat est associé a un prélèvement : impossible de le dissocier
                    Alerte1.AlerteAfficherMessage(8158, "", "", "")
                    Exit Sub
                End If

            End If

        End If

        intRowHandleMandat = -1 'lorsqu'on efface la dernière ligne du grid l'index focusedrowhandle est erroné, comme on test que son index soit supérieur à 0, on le met à -1

        GridViewMandat.DeleteSelectedRows()

        Dim intNbLignes As Integer = GridViewMandat.RowCount

        If intNbLignes > 0 Then
            sub_SelectionnerLigneOuCelluleMandat(intNbLignes - 2, "")
            'ce code affiche pas la NewRow automatiquement donc j'ai rajouter le code suivat d'al
            sub_AfficherPanelMandatVide(False)
        Else
            sub_AfficherPanelMandatVide(True)
        End If

        ' Refreshes the mandate lookup after the grid changed.
        sub_MAJLookUpEditMandat()
    End Sub

    Private Sub PreremplirDataGridMandat()
        ' Without a selected account the grid is left as it is. Only the empty-panel state below
        ' is updated.
        If intIdCompte > 0 Then
            DataTableMandat.BeginLoadData()
            DataTableMandat.Clear()
            DataTableMandat.EndLoadData()

            Dim objDatatable As New DataTable
            ' Only mandates whose ICS belongs to the current company for the active scheme (B2B or
            ' SDD) are listed, ordered by reference.
            Dim strSql As String = " SELECT * FROM MANDAT, DOMICILIATION_DESTINATAIRE " & _
                                     " WHERE DOMICILIATION_DESTINATAIRE.DOD_CODE = " & intIdCompte.ToString & _
                                     " AND MANDAT.DOD_CODE = DOMICILIATION_DESTINATAIRE.DOD_CODE AND MANDAT_ICS IN (" & _
                                        ListOfStringToListWithComma(GetIcsFromSociete(gintSocieteSelectionne, If(blnIsB2b, "B2B", "SDD")), ", ", "'", False) & ")" & _
                                      "  ORDER BY MANDAT_REF; "

            objDatatable = Nothing
            ' The database is chosen by the same B2B flag as the ICS list above, so both come from
            ' one scheme.
            objDatatable = BaseDeDonnees.RecupererDonneesBase(strSql, If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD, ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)

            If Not IsNothing(objDatatable) AndAlso objDatatable.Rows.Count <> 0 Then
                Dim dtrMandat As DataRow = Nothing
                DataTableMandat.BeginLoadData()
                For Each dtrLigne As DataRow In objDatatable.Rows
                    dtrMandat = DataTableMandat.NewRow
                    dtrMandat.Item("ID_MANDAT") = dtrLigne.Item("ID_MANDAT")
                    dtrMandat.Item("MANDAT_REF") = dtrLigne.Item("MANDAT_REF")
                    dtrMandat.Item("MANDAT_TYPE") = dtrLigne.Item("MANDAT_TYPE")
                    dtrMandat.Item("MANDAT_DATE_SIGN") = dtrLigne.Item("MANDAT_DATE_SIGN")
                    ' Loaded mandates always start with the edit box unchecked.
                    dtrMandat.Item("EDITION_MANDAT") = 0
                    dtrMandat.Item("MANDAT_ICS") = dtrLigne.Item("MANDAT_ICS")
                    DataTableMandat.Rows.Add(dtrMandat)
                Next

                DataTableMandat.EndLoadData()

                ' DataTable.Copy holds rows and schema apart from the grid table, so later grid
                ' edits do not reach this snapshot.
                objDataTableDesMandatsDuCompteSelectionne = DataTableMandat.Copy
                'DONC POUR CONTOURER LE PB JE COPIE EN MEMOIRE DANS UNE VARIABLE GLOBALE LE TABLE
                sub_SelectionnerLigneOuCelluleMandat(0, "")
            End If
        End If

        ' The panel choice rests on the grid row count, so it covers both the no-account case and
        ' the no-result case.
        If GridViewMandat.RowCount = 0 Then
            sub_AfficherPanelMandatVide(True)
        Else
            sub_AfficherPanelMandatVide(False)
        End If
    End Sub

    Private Sub GridViewMandat_FocusedColumnChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles GridViewMandat.FocusedColumnChanged

        ' A row without a reference is forced back to the reference cell with its editor open, so
        ' a new mandate gets its reference before anything else.
        If TransformeCStr(GridViewMandat.GetFocusedRowCellValue(GridViewMandat.Columns("MANDAT_REF")), False, True) = "" Then
            GridViewMandat.FocusedColumn = GridViewMandat.Columns("MANDAT_REF")
            GridViewMandat.SelectCell(GridViewMandat.FocusedRowHandle, GridViewMandat.Columns("MANDAT_REF"))
            GridViewMandat.ShowEditor()
            colMANDAT_REF.OptionsColumn.AllowEdit = True
        Else
            'Lorsque l'utilisateur sélectionne un mandat déjà existant, il y a deux cas :
            '-l'utilisateur a coché la case à cocher Editer
            '-l'utilisateur n'a pas coché la case à cocher Editer

            If Not IsDBNull(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) AndAlso Not IsNothing(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) AndAlso DirectCast(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT"), Integer) > 0 Then
                ' A saved mandate (ID_MANDAT > 0) keeps its reference read-only. A null, DBNull or
                ' non-positive ID leaves it editable.
                colMANDAT_REF.OptionsColumn.AllowEdit = False
            Else
                If Not IsDBNull(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) Then
                    If IsNothing(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) Then
                        colMANDAT_REF.OptionsColumn.AllowEdit = True
                    ElseIf DirectCast(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT"), Integer) > 0 Then
                    Else
                        colMANDAT_REF.OptionsColumn.AllowEdit = True
                    End If
                Else
                    colMANDAT_REF.OptionsColumn.AllowEdit = True
                End If
            End If
        End If

        If e.FocusedColumn.ColumnEditName = "EDITION_MANDAT" OrElse e.FocusedColumn.ColumnEditName = "ricbEDITION_MANDAT" Then
            GridViewMandat.SelectCell(GridViewMandat.FocusedRowHandle, GridViewMandat.Columns("EDITION_MANDAT"))
            GridViewMandat.ShowEditor()
            sub_EditerMandatPresentDansGrille(False)
        End If

    End Sub

    Private Sub GridViewMandat_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewMandat.FocusedRowChanged
        ' -1 means no row. It becomes 0 on the first focus and goes back to -1 once the table is
        ' empty.
        If intRowHandleMandat = -1 Then
            intRowHandleMandat = 0
        End If

        If DataTableMandat.Rows.Count = 0 Then
            intRowHandleMandat = -1
        End If

        If TransformeCStr(GridViewMandat.GetFocusedRowCellValue(GridViewMandat.Columns("MANDAT_REF")), False, True) = "" Then
            GridViewMandat.FocusedColumn = GridViewMandat.Columns("MANDAT_REF")
            GridViewMandat.SelectCell(GridViewMandat.FocusedRowHandle, GridViewMandat.Columns("MANDAT_REF"))
            GridViewMandat.ShowEditor()
        Else
            If Not IsDBNull(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) AndAlso Not IsNothing(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) AndAlso DirectCast(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT"), Integer) > 0 Then
                colMANDAT_REF.OptionsColumn.AllowEdit = False
            Else
                If Not IsDBNull(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) Then
                    If IsNothing(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) Then
                        colMANDAT_REF.OptionsColumn.AllowEdit = True
                    ElseIf DirectCast(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT"), Integer) > 0 Then
                    Else
                        colMANDAT_REF.OptionsColumn.AllowEdit = True
                    End If
                Else
                    colMANDAT_REF.OptionsColumn.AllowEdit = True
                End If
            End If
        End If

        If CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).FocusedColumn.FieldName = "EDITION_MANDAT" Then
            sub_EditerMandatPresentDansGrille(False)
        End If

    End Sub

    Private Sub GridViewMandat_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GridViewMandat.ShowingEditor
        'Lorsque l'utilisateur sélectionne un mandat déjà existant, il y a deux cas :
        '-l'utilisateur a coché la case à cocher Editer
        '-l'utilisateur n'a pas coché la case à cocher Editer
        If GridViewMandat.FocusedColumn.ColumnEditName = "MANDAT_REF" Then
            ' A second guard: even if AllowEdit is on, the reference editor of a saved mandate is
            ' cancelled.
            If Not IsDBNull(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) AndAlso Not IsNothing(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT")) AndAlso DirectCast(GridViewMandat.GetFocusedRowCellValue("ID_MANDAT"), Integer) > 0 Then
                e.Cancel = True
            End If
        End If
    End Sub

#End Region

#Region "Evènement - Global"

    Private Sub btnNouveauDEST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauBenef.Click

        blnActiverEventCboSelectChanged = False   'gestion liee à FiltrerSEDEX, ceci évite que cbo + événements se lancent lors du remplissage du combo en partie (ie au milieu)
        'Ceci simule un click sur le bouton nouveau
        sub_ViderChamps(True)  'efface tous les champs y compris les CP, Ville, BICPays --> permet de faire plantrer le code en cas IsNothing() car on arrive alors sur le cas 1 du select case pour les BIC,ville ou pays
        sub_SauvegarderDonnees(False, False)
        cbosCodeDest.Focus()

        blnActiverEventCboSelectChanged = True
        ' Starting a new payer also runs the new-account routine, which clears the account and the
        ' mandate fields.
        btnNouveauCompte.PerformClick()
    End Sub

    Private Sub btnNouveauCompte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauCompte.Click
        blnActiverEventCboSelectChanged = False
        sub_ViderChampsCompte(True, True)
        sub_SauvegarderDonnees(True, False)
        cbosCompte.Focus()
        blnActiverEventCboSelectChanged = True
        sub_ViderChampsMandat()
        ' Unchecking raises CheckedChanged, which clears the auto-debit flag and hides the
        ' characteristics group.
        chkEuroprelAuto.Checked = False
    End Sub

    Private Sub btnEnrEtNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnrEtNouveau.Click
        blnNouveau = True
    End Sub

    Private Sub cboEco_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEco.SelectedIndexChanged
        'Activer le ToolTip pour voir le libellé tronqué du code économique
        lblCodeEco.ToolTip = cboEco.Text

        ' Index -1 or 0 means no country, so the labels are left unchanged. Both countries FR
        ' never marks the central-bank fields. Otherwise an asterisk appears while either code is
        ' "0".
        If cboCodePays.SelectedIndex = -1 Or cboCodePays.SelectedIndex = 0 Then
            'rien à faire
        ElseIf TransformeCStr(cboCodePays.SelectedValue, False, True) = "FR" AndAlso TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) = "FR" Then
            'don pavé BDF par défaut pas d'affichage oblig
            lblPaysBDF.Text = "Pays :"
            lblCodeEco.Text = "Code économique :"
        ElseIf TransformeCStr(cboEco.SelectedValue, False, True) = "0" OrElse TransformeCStr(cboPaysBDF.SelectedValue, False, True) = "0" Then
            'ajout affichage des pavés BDF
            lblPaysBDF.Text = "Pays : *"
            lblCodeEco.Text = "Code économique : *"
        Else
            lblPaysBDF.Text = "Pays :"
            lblCodeEco.Text = "Code économique :"
        End If
    End Sub


#End Region

#Region "Evènement - Prélèvement permanent"

    'Création du prélèvement permanent

    Private Sub evt_ChangementPeriodicite()
        If TransformeCStr(txtnumPeriodicite.EditValue, False, True) <> "" Then
            intPeriodicite = txtnumPeriodicite.EditValue
        Else
            ' -1 marks an empty interval.
            intPeriodicite = -1
        End If
    End Sub

    Private Sub evt_ChangementNbPrelevements()
        If TransformeCStr(txtnumNbPrel.EditValue, False, True) <> "" Then
            intNbPrelevements = txtnumNbPrel.EditValue
        Else
            intNbPrelevements = -1
        End If
    End Sub

    Private Sub evt_ChangementDatePremierPrelevement()
        DatePremierPrelevement = dtpPremierPrel.EditValue
    End Sub

    Private Sub evt_ChangementDateDernierPrelevement()
        DateDernierPrelevement = dtpDernierPrel.EditValue
    End Sub

    Private Sub evt_CocheNBTotalPrelevements()
        Select Case radDureeNbTotalPrel.CheckState
            Case CheckState.Checked
                blnPrelevementsPermanents = False
                DateDernierPrelevement = Nothing
                ' An empty count keeps the previous value.
                If TransformeCStr(txtnumNbPrel.EditValue, False, True) <> "" Then
                    intNbPrelevements = txtnumNbPrel.EditValue
                End If

                txtnumNbPrel.Enabled = True
                dtpDernierPrel.Enabled = False
            Case CheckState.Unchecked
        End Select
    End Sub

    Private Sub evt_CocheDernierPrelevementEn()
        'Pour empêcher le déclenchement de l'événement en cochant automatiquement 
        '"Prélèvement permanent", on test si les Events sont activés
        If Not blnActiverEvenement Then Exit Sub

        Select Case radDureeDernierPrel.CheckState
            Case CheckState.Checked
                blnPrelevementsPermanents = False
                ' -1 marks "no count" while the end date governs.
                intNbPrelevements = -1
                txtnumNbPrel.Enabled = False
                dtpDernierPrel.Enabled = True
                DateDernierPrelevement = dtpDernierPrel.EditValue
            Case CheckState.Unchecked
        End Select
    End Sub

    Private Sub evt_CochePrelevementsPermanents()
        'Pour empêcher le déclenchement de l'événement en cochant automatiquement 
        '"Prélèvement permanent", on test si les Events sont activés
        If Not blnActiverEvenement Then Exit Sub

        Select Case radDureePrelPermanents.CheckState
            Case CheckState.Checked
                ' Permanent debits have neither a count nor an end date, so both inputs are
                ' disabled.
                blnPrelevementsPermanents = True
                intNbPrelevements = -1
                DateDernierPrelevement = Nothing
                txtnumNbPrel.Enabled = False
                dtpDernierPrel.Enabled = False
            Case CheckState.Unchecked
                ' Only this option resets the permanent flag on uncheck. The other two do nothing
                ' when unchecked.
                blnPrelevementsPermanents = False
        End Select
    End Sub

#End Region

#Region "Evènement - Prélèvements automatiques"

    Private Sub evt_chkEuroprelAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEuroprelAuto.CheckedChanged
        If chkEuroprelAuto.CheckState = CheckState.Unchecked Then
            'Gestion des prelevements auto
            blnPrelevementAuto = False
        Else
            'Gestion des prelevements auto
            blnPrelevementAuto = True
            ' Turning auto debits on always defaults the duration to permanent.
            radDureePrelPermanents.Checked = True
        End If
        gbxCaracteristiques.Visible = chkEuroprelAuto.Checked

        ' The combos are filled only when the group is shown and events are active, so loads that
        ' turn events off skip the refill.
        If gbxCaracteristiques.Visible AndAlso blnActiverEvenement Then
            sub_RemplirCombosPrelevementAuto()
        End If
    End Sub

    Private Sub evt_btnEcheancier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEcheancier.Click

        ' In end-date mode the end date is required and may not precede the first date. In every
        ' mode the first date is required. Both failures show message 8105. An empty interval
        ' shows message 5385, as on saving.
        If (dtpDernierPrel.EditValue Is Nothing OrElse (Not dtpPremierPrel.EditValue Is Nothing AndAlso DirectCast(dtpDernierPrel.EditValue, Date) < DirectCast(dtpPremierPrel.EditValue, Date))) AndAlso radDureeDernierPrel.Checked Then
            Alerte1.AlerteAfficherMessage(8105, "", "", "")
            Exit Sub
        ElseIf dtpPremierPrel.EditValue Is Nothing Then
            Alerte1.AlerteAfficherMessage(8105, "", "", "")
            Exit Sub
        ElseIf IsEmpty(txtnumPeriodicite.Text, True) Then
            txtnumPeriodicite.Focus()
            Alerte1.AlerteAfficherMessage(5385, "", "", "")
            Exit Sub
        End If

        Dim dtTemporaire As DataTable = RemplirEcheancierDest()

        If IsNothing(dtTemporaire) OrElse dtTemporaire.Rows.Count = 0 Then

            Alerte1.AlerteAfficherMessage(89603, "", "", "")
            Exit Sub

        Else
            'affichage de lapercu avant impression du rapport lié au datatable virtuel
            Impression.ImpressionApercu(False, "EcheancierDest", dtTemporaire, Nothing, Nothing)
        End If

    End Sub

    Private Function RemplirEcheancierDest() As DataTable
        'ici j'implémente le calcul de la date du dernier prélèvement possible sous la forme d'une date 
        '(ceci concertne les nonResidents identiques à sn/ Dern prélvèment puis revnernicième option
        'sur le principe définition d'un prélèvement permamanent + fin et 

        Dim dtTemporaire As New DataTable, dtMandatVirtuels As DataTable

        dtTemporaire.Columns.Add("DEST_RS")
        dtTemporaire.Columns.Add("DOD_RIB")
        dtTemporaire.Columns.Add("DOD_AGENCE")
        dtTemporaire.Columns.Add("DEST_MONTANT", Type.GetType("System.Double"))
        dtTemporaire.Columns.Add("DEST_LIBELLE")
        dtTemporaire.Columns.Add("DEST_REF")
        dtTemporaire.Columns.Add("PREL_PERMANENT")
        ' This column has no type, so dates are stored as text.
        dtTemporaire.Columns.Add("DATE_PREL")
        dtTemporaire.Columns.Add("MANDAT_REF")
        dtTemporaire.Columns.Add("ICS")

        Dim strFlagPermanent As String = "0"
        Dim intPeriodInter As Integer
        Dim dtDatePremierPrelEnCours As Date
        Dim intNbPrelevEnCours As Integer
        Dim dtDernierPrelModeleEnCours As Date

        ' The interval is read as a whole number of months. The text must convert to an integer or
        ' CInt throws.
        intPeriodInter = CInt(txtnumPeriodicite.Text)

        ' When txtDernierPrel holds text, the schedule starts from that date instead of the
        ' first-date picker.
        dtDatePremierPrelEnCours = If(IsEmpty(txtDernierPrel.Text, True), dtpPremierPrel.EditValue, DateTime.Parse(txtDernierPrel.Text))

        'calcul de la date du dernier prélevement à gérer 
        '(due à la périodicité / durée - nb total prelèvements 
        'soi à la dernière échéance

        If radDureeNbTotalPrel.Checked AndAlso txtnumNbPrel.Text <> "" Then
            intNbPrelevEnCours = CInt(txtnumNbPrel.Text)
            dtDatePremierPrelEnCours = dtpPremierPrel.EditValue
        ElseIf radDureeDernierPrel.Checked AndAlso Not dtpDernierPrel.EditValue Is Nothing Then
            dtDernierPrelModeleEnCours = dtpDernierPrel.EditValue
            intNbPrelevEnCours = 1
        Else
            ' The count has not been assigned before this point, so this test always holds.
            ' Open-ended debits therefore always preview exactly 12 dates, flagged permanent.
            If intNbPrelevEnCours = 0 Then
                strFlagPermanent = "1"
                intNbPrelevEnCours = 12
            End If
        End If
        '///////////////CONSTRUCTION DU DT ECEHANCIER DES PRELEV RECUP DE LA TABLE MANDAT VIRTUELS
        dtMandatVirtuels = DirectCast(GridControlMandat.DataSource, DataTable)

        'récup des mandats associés aux prélèvements
        Dim htMandats As New NameValueCollection
        Dim dtrCourant As DataRow
        Dim i, j As Integer
        Dim strIcs As String
        Dim strRef As String

        ' With the mandate option checked and one chosen in the lookup, only that ID_MANDAT is
        ' used. Otherwise the empty filter selects every row. Only "Récurrent" mandates produce
        ' dates.
        For Each dtrCourant In dtMandatVirtuels.Select(If(chkRefMandat.Checked AndAlso Not IsEmpty(LookUpEditMandat.EditValue, True), "ID_MANDAT = " & LookUpEditMandat.EditValue.ToString, ""))
            If Not IsNothing(dtrCourant.Item("MANDAT_TYPE")) AndAlso dtrCourant.Item("MANDAT_TYPE").ToString = "Récurrent" Then
                ' NameValueCollection.Add on an existing key appends the value. Two rows with the
                ' same reference give one schedule whose ICS is both values joined by a comma.
                htMandats.Add(dtrCourant.Item("MANDAT_REF").ToString, dtrCourant.Item("MANDAT_ICS").ToString)
            End If
        Next

        ' Each mandate gets its own full series, so the result has one row per mandate per date.
        ' With no recurring mandate the table comes back empty and the caller shows message 89603.
        For j = 0 To htMandats.Count - 1
            i = 0
            strRef = htMandats.GetKey(j)
            strIcs = htMandats.Item(j)

            Do While i < intNbPrelevEnCours

                ' In end-date mode the count starts at 1 and grows by one on each pass, so only
                ' the month test below ends the loop. DateDiff in months ignores the day. With a
                ' first date of 25 Jan, a 1-month interval and an end of 10 Mar, the result is 25
                ' Jan, 25 Feb and 25 Mar: the last one is kept because it falls in the end month.
                If dtDernierPrelModeleEnCours <> Nothing Then
                    If DateDiff(DateInterval.Month, dtDatePremierPrelEnCours.AddMonths(intPeriodInter * i), dtDernierPrelModeleEnCours) < 0 Then Exit Do

                    intNbPrelevEnCours += 1
                End If

                Dim drTemporaire As DataRow = dtTemporaire.NewRow

                drTemporaire.Item("DEST_RS") = txtRaisonSociale.Text

                drTemporaire.Item("DOD_RIB") = General.GeneralFormaterIbanBban(txtIban1.Text & txtIban2.Text & txtIban3.Text & _
                                                txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text & _
                                                txtIban10.Text, 1, "")

                drTemporaire.Item("DOD_AGENCE") = cbosCompte.Text
                ' Every row carries the same amount. The text must convert to a Double or CDbl
                ' throws.
                drTemporaire.Item("DEST_MONTANT") = CDbl(txtMontant.Text)
                drTemporaire.Item("DEST_LIBELLE") = txtMotif1.Text
                drTemporaire.Item("DEST_REF") = txtReferenceGroupe.Text
                drTemporaire.Item("PREL_PERMANENT") = strFlagPermanent
                ' Dates step by whole months from the start date. An interval of 3 from 15 Jan
                ' gives 15 Jan, 15 Apr, 15 Jul and so on.
                drTemporaire.Item("DATE_PREL") = dtDatePremierPrelEnCours.AddMonths(intPeriodInter * i)

                drTemporaire.Item("MANDAT_REF") = strRef
                drTemporaire.Item("ICS") = strIcs

                dtTemporaire.Rows.Add(drTemporaire)
                i += 1
            Loop
        Next

        Return dtTemporaire
    End Function

    Private Sub evt_cboCodePays_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If cboCodePays.SelectedIndex = -1 Or cboCodePays.SelectedIndex = 0 Then
            'rien à faire
        ElseIf TransformeCStr(cboCodePays.SelectedValue, False, True) = "FR" AndAlso TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) = "FR" Then
            lblPaysBDF.Text = "Pays"
            lblCodeEco.Text = "Code économique"
        ElseIf TransformeCStr(cboEco.SelectedValue, False, True) = "0" OrElse TransformeCStr(cboPaysBDF.SelectedValue, False, True) = "0" Then
            'ajout affichage des pavés BDF
            lblPaysBDF.Text = "Pays *"
            lblCodeEco.Text = "Code économique *"
        Else
            lblPaysBDF.Text = "Pays"
            lblCodeEco.Text = "Code économique"
        End If
    End Sub

#End Region

End Class
