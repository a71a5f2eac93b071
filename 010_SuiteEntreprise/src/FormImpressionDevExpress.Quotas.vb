' Drives the toolbar of the quota report: currency and company lookups are filled from the
' database, the last search's parameters are copied into the bar editors, and each editor change
' pushes its new value into the XR_REL_Quota report before the report is regenerated. RemplirCombo
' clears blnActiverEventCboSelectChanged while it fills the editors and sets it back to True at
' its end. RefreshDataQuotas takes an explicit date because EditValueChanging fires before the
' editor holds the new value. It does nothing while blnChargementReport is set.
Imports DevExpress.XtraReports
Imports DevExpress.XtraBars
Imports DevExpress.LookAndFeel
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule

Partial Public Class FormImpressionDevExpress
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub RemplirCombo()
        ' Stays False until the last line of the method, so an exception before then leaves it
        ' False.
        blnActiverEventCboSelectChanged = False

        ' Lists each currency once, and only for domiciliations linked to an issuer number of
        ' application code 'TRVW'.
        Dim strSQL As String = "SELECT DISTINCT domiciliation_societe.DOS_DEVISE FROM domiciliation_societe, no_emetteur, societe " & _
                                " WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE" & _
                                " AND no_emetteur.APPL_CODE='TRVW' ORDER BY DOMICILIATION_SOCIETE.DOS_DEVISE;"
        Dim dtDOS_DEVISE As DataTable = New DataTable()
        ' When the query gives Nothing, the currency lookup keeps whatever source it had before.
        dtDOS_DEVISE = BaseDeDonnees.RecupererDonneesBase(strSQL, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        If dtDOS_DEVISE IsNot Nothing Then
            ' The source is reset to Nothing before rebinding so the lookup reloads from the new
            ' table.
            rilueQuotasDevise.DataSource = Nothing
            rilueQuotasDevise.DataSource = dtDOS_DEVISE
            rilueQuotasDevise.DisplayMember = "DOS_DEVISE"
            rilueQuotasDevise.ValueMember = "DOS_DEVISE"
        End If

        'SOCIETE
        Dim dtSocieté As DataTable = New DataTable()

        ' The company table is built by hand with typed columns so that a synthetic "all
        ' companies" row can come before the database rows.
        Dim diSOC_CODE As DataColumn
        diSOC_CODE = New DataColumn
        diSOC_CODE.DataType = Type.GetType("System.Int32")
        diSOC_CODE.ColumnName = "SOC_CODE"
        dtSocieté.Columns.Add(diSOC_CODE)
        Dim diSOC_NOM As DataColumn
        diSOC_NOM = New DataColumn
        diSOC_NOM.DataType = Type.GetType("System.String")
        diSOC_NOM.ColumnName = "SOC_NOM"
        dtSocieté.Columns.Add(diSOC_NOM)
        Dim drSociete As DataRow = dtSocieté.NewRow()

        Dim dtcbSocietés As DataTable = New DataTable()


        '----Ajouter toutes les sociétés
        Dim newRow As DataRow = dtSocieté.NewRow()
        ' -1 is the key for "all companies"; the search parameters are tested against this value
        ' further down.
        newRow(0) = -1
        newRow(1) = "-- TOUTES --"
        dtSocieté.Rows.Add(newRow)
        '----Fin ajout de toutes les sociétés

        strSQL = "SELECT DISTINCT societe.SOC_NOM, domiciliation_societe.SOC_CODE FROM domiciliation_societe, no_emetteur, societe " & _
                                " WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE" & _
                                " AND no_emetteur.APPL_CODE='TRVW' "
        ' The account list is pasted straight into the SQL, so it must already be a
        ' comma-separated list that is valid inside IN ( ).
        If General.gblnRestreindreSociete Then
            strSQL += "AND DOMICILIATION_SOCIETE.DOS_CODE IN (" & General.gstrListeComptes & ") "
        End If
        strSQL += " ORDER BY societe.SOC_NOM;"
        dtcbSocietés = BaseDeDonnees.RecupererDonneesBase(strSQL, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        ' When this query gives Nothing, the company lookup is not bound at all, not even to the
        ' -1 row.
        If dtcbSocietés IsNot Nothing Then
            For Each dr As DataRow In dtcbSocietés.Rows
                newRow = dtSocieté.NewRow()
                newRow("SOC_CODE") = dr("SOC_CODE")
                newRow("SOC_NOM") = dr("SOC_NOM")
                dtSocieté.Rows.Add(newRow)
            Next

            If dtSocieté IsNot Nothing Then
                Me.rilueQuotasSociete.DataSource = dtSocieté
                Me.rilueQuotasSociete.DisplayMember = "SOC_NOM"
                Me.rilueQuotasSociete.ValueMember = "SOC_CODE"
            End If
        End If


        'RECUPERER LES PARAMETRES DE LA RECHERCHE
        Dim objParam As Object() = SuiteEntreprise.Recherche.RechercheRecupererElementRecherche()
        If objParam IsNot Nothing AndAlso objParam.Length > 0 Then
            Me.beiQuotasSociete.EditValue = objParam(1)
            ' For a real company, the change handler is called by hand with -1 as the old value,
            ' so the report gets both the code and the name. For example, a code of 12 sets
            ' intSOC_CODE to 12 and strSociete to the name shown for key 12.
            If CInt(objParam(1)) <> -1 Then
                Dim e As DevExpress.XtraEditors.Controls.ChangingEventArgs = New DevExpress.XtraEditors.Controls.ChangingEventArgs(CInt(-1), Me.beiQuotasSociete.EditValue)
                rilueQuotasSociete_EditValueChanging(Me.beiQuotasSociete, e)
            End If

            ' The test ignores case. For a multi-currency search the first currency in the list is
            ' used, which needs the currency query to have returned at least one row.
            If CStr(objParam(5)).ToUpper <> "MULTI DEVISE" Then
                Me.beiQuotasDevise.EditValue = objParam(5)
            Else
                Me.beiQuotasDevise.EditValue = dtDOS_DEVISE.Rows(0)("DOS_DEVISE")
            End If
            ' DBNull leaves the editor untouched, while an empty string clears it.
            If objParam(7) IsNot DBNull.Value Then
                If objParam(7).ToString <> "" Then
                    Me.beiQuotasDateDebut.EditValue = CDate(objParam(7))
                Else
                    Me.beiQuotasDateDebut.EditValue = Nothing
                End If
            End If
            ' An empty end date falls back to the start date, so a search with only a start date
            ' gives a one-day range.
            If objParam(8) IsNot DBNull.Value Then
                If objParam(8).ToString <> "" Then
                    Me.beiQuotasDateFin.EditValue = CDate(objParam(8))
                ElseIf objParam(7).ToString <> "" Then
                    Me.beiQuotasDateFin.EditValue = CDate(objParam(7))
                Else
                    Me.beiQuotasDateFin.EditValue = Nothing
                End If
            End If

            If objParam(11) IsNot DBNull.Value Then
                Me.beiQuotasInclurePrevisionnel.EditValue = objParam(11)
            End If
        End If
        '---- Fin récupérer les paramètres de la recherche

        blnActiverEventCboSelectChanged = True
    End Sub

    Private Sub InitialiserQuotas()
        ' Copies the three check-box states into the report; CBool turns an empty EditValue into
        ' False.
        CType(Me.ObjReport, XR_REL_Quota).blnAffichePourc = CBool(Me.beiQuotasPourcentages.EditValue)
        CType(Me.ObjReport, XR_REL_Quota).blnAfficheMontants = CBool(Me.beiQuotasMontants.EditValue)
        CType(Me.ObjReport, XR_REL_Quota).blnPrevisionnel = CBool(Me.beiQuotasInclurePrevisionnel.EditValue)
    End Sub

    ''' <summary>
    ''' A Date parameter equal to Nothing is Date.MinValue, so that value (given or defaulted) means
    ''' "read this bound from its editor".
    ''' </summary>
    Private Sub RefreshDataQuotas(Optional ByVal dtDebut As Date = Nothing, Optional ByVal dtFin As Date = Nothing)
        If Not Me.blnChargementReport Then
            If dtDebut = Nothing Then
                CType(Me.ObjReport, XR_REL_Quota).dtDebut = CDate(Me.beiQuotasDateDebut.EditValue)
            Else
                CType(Me.ObjReport, XR_REL_Quota).dtDebut = dtDebut
            End If
            If dtFin = Nothing Then
                CType(Me.ObjReport, XR_REL_Quota).dtFin = CDate(Me.beiQuotasDateFin.EditValue)
            Else
                CType(Me.ObjReport, XR_REL_Quota).dtFin = dtFin
            End If
            ' The whole document is rebuilt on each change.
            CType(Me.ObjReport, XR_REL_Quota).CreateDocument()
        End If
    End Sub

    Private Sub rideQuotasDateFin_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles rideQuotasDateFin.ButtonClick
        ' Button 2 moves the end date one day forward and button 1 one day back.
        If e.Button.Index = Me.rideQuotasDateFin.Buttons(2).Index Then
            Me.beiQuotasDateFin.EditValue = DirectCast(Me.beiQuotasDateFin.EditValue, Date).AddDays(+1)
        ElseIf e.Button.Index = Me.rideQuotasDateFin.Buttons(1).Index Then
            Me.beiQuotasDateFin.EditValue = DirectCast(Me.beiQuotasDateFin.EditValue, Date).AddDays(-1)
        End If
    End Sub

    Private Sub rideQuotasDateDebut_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles rideQuotasDateDebut.ButtonClick
        ' Button 2 moves the start date one day forward and button 1 one day back.
        If e.Button.Index = Me.rideQuotasDateDebut.Buttons(2).Index Then
            Me.beiQuotasDateDebut.EditValue = DirectCast(Me.beiQuotasDateDebut.EditValue, Date).AddDays(+1)
        ElseIf e.Button.Index = Me.rideQuotasDateDebut.Buttons(1).Index Then
            Me.beiQuotasDateDebut.EditValue = DirectCast(Me.beiQuotasDateDebut.EditValue, Date).AddDays(-1)
        End If

    End Sub

    Private Sub rideQuotasDateDebut_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles rideQuotasDateDebut.EditValueChanging
        ' Keeps start ≤ end, and equal dates are allowed. With the end on day 10, a new start on
        ' day 11 is cancelled and the report is not refreshed. A start on day 10 is accepted.
        If DirectCast(e.NewValue, Date) > DirectCast(Me.beiQuotasDateFin.EditValue, Date) Then
            CType(e, System.ComponentModel.CancelEventArgs).Cancel = True
        Else
            ' The new start is passed explicitly, and the end is read from its editor.
            Me.RefreshDataQuotas(CDate(e.NewValue), Nothing)
        End If
    End Sub

    Private Sub rideQuotasDateFin_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles rideQuotasDateFin.EditValueChanging
        ' Mirror rule for the end date: a new end before the current start is cancelled, and the
        ' report is not refreshed.
        If DirectCast(e.NewValue, Date) < DirectCast(Me.beiQuotasDateDebut.EditValue, Date) Then
            CType(e, System.ComponentModel.CancelEventArgs).Cancel = True
        Else
            Me.RefreshDataQuotas(Nothing, CDate(e.NewValue))
        End If
    End Sub

    Private Sub riceQuotasMontants_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles riceQuotasMontants.EditValueChanging
        ' The flag is taken from e.NewValue because the editor still holds the old value. The
        ' refresh then reads both dates from their editors.
        CType(Me.ObjReport, XR_REL_Quota).blnAfficheMontants = DirectCast(e.NewValue, Boolean)
        Me.RefreshDataQuotas()
    End Sub

    Private Sub riceQuotasPourcentages_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles riceQuotasPourcentages.EditValueChanging
        CType(Me.ObjReport, XR_REL_Quota).blnAffichePourc = DirectCast(e.NewValue, Boolean)
        Me.RefreshDataQuotas()
    End Sub

    Private Sub riceQuotasInclurePrevisionnel_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles riceQuotasInclurePrevisionnel.EditValueChanging
        CType(Me.ObjReport, XR_REL_Quota).blnPrevisionnel = DirectCast(e.NewValue, Boolean)
        Me.RefreshDataQuotas()
    End Sub

    Private Sub rilueQuotasSociete_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles rilueQuotasSociete.EditValueChanging
        ' For "all companies" the key is -1 and the name sent to the report is "-- TOUTES --".
        CType(Me.ObjReport, XR_REL_Quota).intSOC_CODE = DirectCast(e.NewValue, Integer)
        CType(Me.ObjReport, XR_REL_Quota).strSociete = CStr(Me.rilueQuotasSociete.GetDisplayValueByKeyValue(DirectCast(e.NewValue, Integer)))
        Me.RefreshDataQuotas()
    End Sub

    Private Sub rilueQuotasDevise_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles rilueQuotasDevise.EditValueChanging
        ' The currency code goes to the report as the raw key of the lookup, which is also its
        ' displayed text.
        CType(Me.ObjReport, XR_REL_Quota).strDevise = DirectCast(e.NewValue, String)
        Me.RefreshDataQuotas()
    End Sub

End Class
