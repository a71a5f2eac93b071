' Runs the payment-schedule part of the group recipient form. Handlers for the periodicity, count
' and date editors copy each edited value into form-level fields, using -1 when a number box is
' empty. The three duration radio buttons decide whether the count editor or the end-date editor
' is enabled, and reset the fields that no longer apply. The Echeancier button checks the dates,
' builds a schedule table with RemplirEcheancierDest from the values on screen and passes it to
' ImpressionApercu under the EcheancierDest name. The New buttons clear the form while
' blnActiverEventCboSelectChanged is False.
#Region "Imports"
Imports DevExpress.XtraEditors
Imports ComponentFactory.Krypton.Toolkit
Imports ControlUtil
#End Region

Partial Public Class FormDestinataireSMRGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    Public Delegate Sub InvalidUserEntryEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    ''' <summary>
    ''' Clears the recipient fields, then chains into btnNouveauCompte through PerformClick, so a
    ''' new recipient also gets a fresh account section with automatic requests unchecked; the flag
    ''' is set back to True before that click, which clears and restores it again itself.
    ''' </summary>
    Private Sub btnNouveauDEST_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNouveauBenef.Click
        blnActiverEventCboSelectChanged = False

        ViderChamps(True)

        SauvegarderDonnees(False, False)

        cbosCodeDest.Focus()

        blnActiverEventCboSelectChanged = True

        btnNouveauCompte.PerformClick()

    End Sub

    ''' <summary>
    ''' Clears only the account fields; unchecking chkDemRegAuto last runs its CheckedChanged
    ''' handler when it was checked, which hides gbxCaracteristiques and sets blnReglementAuto to
    ''' False.
    ''' </summary>
    Private Sub btnNouveauCompte_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNouveauCompte.Click
        blnActiverEventCboSelectChanged = False

        ViderChampsCompte(True, True)

        SauvegarderDonnees(True, False)

        cbosCompte.Focus()

        blnActiverEventCboSelectChanged = True

        chkDemRegAuto.Checked = False

    End Sub


    Private Sub btnEnrEtNouveau_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEnrEtNouveau.Click
        blnNouveau = True
    End Sub

#Region "Fluxs DSB"

    ''' <summary>
    ''' An empty editor stores -1, a value distinct from any typed zero.
    ''' </summary>
    Private Sub evt_ChangementPeriodicite() Handles txtnumPeriodicite.EditValueChanged

        If TurboDLL.General.TransformeCStr(txtnumPeriodicite.EditValue, False, True) <> "" Then
            intPeriodicite = txtnumPeriodicite.EditValue
        Else
            intPeriodicite = -1
        End If
    End Sub

    Private Sub evt_ChangementNbPrelevements() Handles txtnumNbPrel.EditValueChanged

        If TurboDLL.General.TransformeCStr(txtnumNbPrel.EditValue, False, True) <> "" Then
            intNbReglements = txtnumNbPrel.EditValue
        Else
            intNbReglements = -1
        End If

    End Sub

    Private Sub evt_ChangementDatePremierReglement() Handles dtpPremierDem.EditValueChanged

        DatePremierReglement = dtpPremierDem.EditValue

    End Sub

    Private Sub evt_ChangementDateDernierReglement() Handles dtpDernierPrel.EditValueChanged

        DateDernierReglement = dtpDernierPrel.EditValue

    End Sub

    Private Sub evt_CocheNBTotalPrelevements() Handles radDureeNbTotalDemReg.CheckStateChanged

        Select Case radDureeNbTotalDemReg.CheckState
            Case CheckState.Checked
                blnReglementsPermanents = False
                ' CDate(Nothing) is Date.MinValue, used here as the no-end-date value; this
                ' handler runs even when blnActiverEvenement is False, unlike the other two radio
                ' handlers.
                DateDernierReglement = CDate(Nothing)
                txtnumNbPrel.Enabled = True
                dtpDernierPrel.Enabled = False

            Case CheckState.Unchecked
                Exit Sub
        End Select

    End Sub

    Private Sub evt_CocheDernierPrelevementEn() Handles radDureeDernierDemReg.CheckStateChanged

        If Not blnActiverEvenement Then
            Exit Sub
        End If

        Select Case radDureeDernierDemReg.CheckState
            Case CheckState.Checked
                blnReglementsPermanents = False
                ' Switching to end-date mode drops any count and takes the end date already in the
                ' picker.
                intNbReglements = -1
                txtnumNbPrel.Enabled = False
                dtpDernierPrel.Enabled = True
                DateDernierReglement = dtpDernierPrel.EditValue
            Case CheckState.Unchecked
                Exit Sub
        End Select

    End Sub

    Private Sub evt_CochePrelevementsPermanents() Handles radDureeDemRegPermanents.CheckStateChanged

        If Not blnActiverEvenement Then
            Exit Sub
        End If

        Select Case radDureeDemRegPermanents.CheckState
            Case CheckState.Checked
                blnReglementsPermanents = True
                intNbReglements = -1
                DateDernierReglement = CDate(Nothing)
                txtnumNbPrel.Enabled = False
                dtpDernierPrel.Enabled = False
            ' Only this radio clears its flag on uncheck; the other two leave the fields as set by
            ' whichever radio gets checked next.
            Case CheckState.Unchecked
                blnReglementsPermanents = False
                Exit Sub
        End Select

    End Sub

    Private Sub evt_chkEuroprelAuto_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkDemRegAuto.CheckedChanged

        If chkDemRegAuto.CheckState = CheckState.Unchecked Then
            blnReglementAuto = False
        Else
            blnReglementAuto = True
            ' Turning automatic requests on forces permanent duration, whose handler then resets
            ' the count and end date when blnActiverEvenement is True.
            radDureeDemRegPermanents.Checked = True
        End If
        gbxCaracteristiques.Visible = chkDemRegAuto.Checked
        ' The combos are filled only when the group becomes visible and events are active, so
        ' setting the box while blnActiverEvenement is False does not refill them.
        If gbxCaracteristiques.Visible AndAlso blnActiverEvenement Then
            RemplirCombosDemandeReglementAuto()
        End If

    End Sub

    Private Sub evt_btnEcheancier_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEcheancier.Click

        ' Message 8105 is shown when the first date is missing, or in end-date mode when the end
        ' date is missing or earlier than the first date; in the other modes the end date is not
        ' checked.
        If ((dtpDernierPrel.EditValue Is Nothing OrElse (dtpPremierDem.EditValue IsNot Nothing AndAlso DirectCast(dtpDernierPrel.EditValue, Date) < DirectCast(dtpPremierDem.EditValue, Date))) AndAlso radDureeDernierDemReg.Checked) OrElse dtpPremierDem.EditValue Is Nothing Then
            AlerteAfficherMessage(8105, "", "", "")
            Exit Sub
        End If

        Dim objDatatable As DataTable = RemplirEcheancierDest()
        ' A null table comes from an empty periodicity box; an empty one comes from a loop that
        ' added no row, such as a count of zero or less.
        If IsNothing(objDatatable) OrElse objDatatable.Rows.Count = 0 Then
            AlerteAfficherMessage(89603, "", "", "")
            Exit Sub
        End If

        ImpressionApercu(False, "EcheancierDest", objDatatable, Nothing, Nothing)
    End Sub


    Private Function RemplirEcheancierDest() As DataTable

        Dim objDataTable As New DataTable 'On remplit un datatable avec les données de l'échéancier

        objDataTable.Columns.Add("DEST_RS")
        objDataTable.Columns.Add("DOD_RIB")
        objDataTable.Columns.Add("DOD_AGENCE")
        objDataTable.Columns.Add("DEST_MONTANT", System.Type.GetType("System.Double"))
        objDataTable.Columns.Add("DEST_LIBELLE")
        objDataTable.Columns.Add("DEST_REF")
        objDataTable.Columns.Add("DRE_PERMANENT")
        objDataTable.Columns.Add("DATE_DRE")
        objDataTable.Columns.Add("ICQX")

        ' Reads the SMR emitter number for the selected company; only the first row's DOS_EMETTEUR
        ' is used, for the ICQX column.
        Dim strRequete As String = "SELECT * FROM SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR WHERE  SOCIETE.SOC_CODE=DOMICILIATION_SOCIETE.SOC_CODE AND  DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE AND  NO_EMETTEUR.APPL_CODE='SMR' AND SOCIETE.SOC_CODE = " & gintSocieteSelectionne & ";"
        Dim resumerequete As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        Dim strFrequence As String = "0"
        Dim intFrequence As Integer
        Dim dateRegCourant As Date
        Dim endDate As Date
        Dim nombre As Integer


        If TurboDLL.General.IsEmpty(txtnumPeriodicite.Text, True) Then
            Return Nothing
        End If
        intFrequence = txtnumPeriodicite.Text
        ' Outside total-count mode, the schedule starts from the date in txtDernierDemReg when it
        ' holds one, otherwise from the first date.
        dateRegCourant = If(TurboDLL.General.IsEmpty(txtDernierDemReg.Text, True), dtpPremierDem.EditValue, Date.Parse(txtDernierDemReg.Text))

        ' In total-count mode the count restarts from the first date. A count of 3 with a
        ' 2-month period from 10 Mar gives 10 Mar, 10 May and 10 Jul.
        If radDureeNbTotalDemReg.Checked AndAlso txtnumNbPrel.Text <> "" Then
            nombre = txtnumNbPrel.Text
            dateRegCourant = CDate(dtpPremierDem.EditValue)
        ElseIf radDureeDernierDemReg.Checked AndAlso dtpDernierPrel.EditValue IsNot Nothing Then
            endDate = dtpDernierPrel.EditValue
            nombre = 1
        ElseIf nombre = 0 Then
            strFrequence = "1"
            nombre = 12
        End If

        Dim i As Integer = 0


        While i < nombre

            ' endDate keeps Date.MinValue, which equals Nothing, unless end-date mode set it.
            ' DateDiff by month counts calendar-month boundaries only: with a period of 3 from 10
            ' Jan and an end of 5 Jul, 10 Jan, 10 Apr and 10 Jul are kept, then 10 Oct gives -3
            ' and ends the loop.
            If endDate <> Nothing Then
                If DateDiff(DateInterval.Month, dateRegCourant.AddMonths(intFrequence * i), endDate) < 0 OrElse (intFrequence <= 0 AndAlso i > 0) Then
                    Exit While
                Else
                    ' In end-date mode nombre starts at 1 and grows by one for each accepted row,
                    ' so the end-date test ends the loop, or a single row when the period is not positive.
                    nombre = nombre + 1
                End If
            End If

            Dim dataRow As DataRow = objDataTable.NewRow()
            dataRow("DEST_RS") = txtRaisonSociale.Text
            ' The ten IBAN boxes are joined in order before formatting.
            dataRow("DOD_RIB") = GeneralFormaterIbanBban(txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text & txtIban10.Text, 1, "")
            dataRow("DOD_AGENCE") = cbosCompte.Text
            ' CDbl raises an exception when the amount box is empty or not numeric.
            dataRow("DEST_MONTANT") = CDbl(txtMontant.Text)
            dataRow("DEST_LIBELLE") = txtMotif1.Text
            dataRow("DEST_REF") = txtReferenceGroupe.Text
            dataRow("DRE_PERMANENT") = strFrequence
            ' Each date is computed from the start date rather than from the previous row, so
            ' AddMonths clamping at month end does not carry over: 31 Jan monthly gives 28 or 29
            ' Feb, then 31 Mar.
            dataRow("DATE_DRE") = dateRegCourant.AddMonths(intFrequence * i)
            If resumerequete IsNot Nothing AndAlso resumerequete.Rows.Count > 0 Then
                dataRow("ICQX") = resumerequete.Rows(0).Item("DOS_EMETTEUR")
            End If

            objDataTable.Rows.Add(dataRow)
            i = i + 1
        End While

        Return objDataTable

    End Function
#End Region

    Private Sub chkExpiration_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpiration.CheckedChanged
        ' The expiry day count can be edited only while expiry is checked.
        txtNombreJoursExpiration.Enabled = chkExpiration.Checked
    End Sub

End Class
