Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports TurboDLL
Imports TurboDLL.AccesModules

''' <summary>
''' The events of the placements settings, over the form's own routines: the load (groups, SICAV,
''' remunerated accounts, term products), the three group lists kept on one group (the group left
''' keeps its settings), the shares of the placements kept to 100, the SICAV added, changed (its
''' price history) and removed, the remunerated accounts added and removed, the placement account,
''' the terms' validity, the letters personalised, and Valider, which saves all of it.
''' </summary>
Partial Public Class FormParametrageOPCVM

    Private Sub FormParametrageOPCVM_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        blnLoading = True
        intPreviousSelectedGroup = -1
        LoadSicav()
        RemplirEpargne()
        LoadGroupe()
        If intIdGroupeInit <> -1 Then UpdateSelectionGroupe(intIdGroupeInit)
        blnLoading = False
        ChangementGroupe(LookUpEditGroupeDivers, EventArgs.Empty)
        DureeMinimum_Changed(Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>The remunerated accounts (VIR_EQUI.DOS_REMUNERE) with their bank details.</summary>
    Private Sub RemplirEpargne()
        Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM VIR_EQUI WHERE DOS_REMUNERE = True ORDER BY DOS_INTITULE", ListeModule.ModuleReleve.BDD())
        If dt Is Nothing Then Exit Sub
        dt.Columns.Add("DOS_BBAN_IBAN")
        dt.Columns.Add("DOS_AGENCE")
        dt.Columns.Add("DOS_DEVISE")
        For Each dr As DataRow In dt.Rows
            dr("DOS_BBAN_IBAN") = If(dr("DOS_IBAN").ToString <> "", General.GeneralFormaterIbanBban(dr("DOS_IBAN").ToString, 0, ""), General.GeneralFormaterIbanBban(dr("DOS_RIB").ToString, 2, dr("DOS_CODEPAYS").ToString))
            dr("DOS_AGENCE") = BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleSociete.BDD(), "DOMICILIATION_SOCIETE", "DOS_AGENCE", "DOS_CODE = " & dr("DOS_CODE").ToString)
            dr("DOS_DEVISE") = BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleSociete.BDD(), "DOMICILIATION_SOCIETE", "DOS_DEVISE", "DOS_CODE = " & dr("DOS_CODE").ToString)
        Next
        dvEpargne = New DataView(dt)
        RemplirGrilleEpargne()
        lblNbEpargne_Value.Text = CStr(dvEpargne.Count)
        btnRemoveCompte.Enabled = dvEpargne.Count > 0
    End Sub

    ''' <summary>
    ''' A group chosen in one of the three lists: the group left keeps its settings, the others
    ''' lists follow, and every tab shows the group chosen.
    ''' </summary>
    Private Sub ChangementGroupe(ByVal sender As Object, ByVal e As EventArgs) Handles LookUpEditGroupeDivers.EditValueChanged, LookUpEditGroupeSicav.EditValueChanged, LookUpEditGroupeDAT.EditValueChanged
        If blnLoading OrElse blnPreventEvent OrElse CType(sender, LookUpEdit).EditValue Is Nothing Then Exit Sub
        Dim intGroupe As Integer = CInt(CType(sender, LookUpEdit).EditValue)
        blnPreventEvent = True
        If intGroupe <> intPreviousSelectedGroup Then
            SaveParametreDivers()
            SaveDAT()
        End If
        UpdateSelectionGroupe(intGroupe)
        intPreviousSelectedGroup = intGroupe
        blnLoading = True
        UpdateFiltreSicav()
        UpdateInfoGroupe()
        UpdateParametresDivers()
        UpdateDetailsComptePlacement()
        UpdateDAT()
        blnLoading = False
        blnPreventEvent = False
        UpdateHistoriqueSICAV()
    End Sub

    Private Sub PourcentagePlacement_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SpinEditPrcSicav.EditValueChanged, SpinEditPrcDat.EditValueChanged, SpinEditPrcEpargne.EditValueChanged
        AjusterPourcentagePlacement(CType(sender, SpinEdit))
    End Sub

    Private Sub LookUpEditComptePlacement_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LookUpEditComptePlacement.EditValueChanged
        UpdateDetailsComptePlacement()
    End Sub

    ''' <summary>The reference of the group's securities account, kept as it is left.</summary>
    Private Sub TextEditCompteTitre_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TextEditCompteTitre.Leave
        If LookUpEditGroupeSicav.EditValue Is Nothing Then Exit Sub
        BaseDeDonnees.ExecuterRequete("UPDATE GROUPE_EQUILIBRAGE SET COMPTE_TITRE = @COMPTE WHERE ID = @ID", ListeModule.ModuleReleve.BDD(), True, Nothing, True, -1,
                                      New List(Of SqlParameter) From {New SqlParameter("@COMPTE", Trim(TextEditCompteTitre.Text)), New SqlParameter("@ID", CInt(LookUpEditGroupeSicav.EditValue))})
    End Sub

    Private Sub XtraTabControl_Click(ByVal sender As Object, ByVal e As EventArgs) Handles XtraTabControl.Click
        If XtraTabControl.SelectedTabPage Is XtraTabPageSicav Then
            UpdateInfoGroupe()
            UpdateHistoriqueSICAV()
        End If
    End Sub

#Region "SICAV"

    ''' <summary>A new SICAV of the group (ID_SICAV -1 until saved), its name to type.</summary>
    Private Sub btnNewSicav_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNewSicav.Click
        If LookUpEditGroupeSicav.EditValue Is Nothing Then Exit Sub
        Dim dr As DataRow = dvSICAV.Table.NewRow
        dr("ID_SICAV") = -1
        dr("ID_GROUPE") = LookUpEditGroupeSicav.EditValue
        dvSICAV.Table.Rows.Add(dr)
        GridViewSicav.FocusedRowHandle = GridViewSicav.RowCount - 1
    End Sub

    Private Sub btnSupprimerSicav_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSupprimerSicav.Click
        If GridViewSicav.FocusedRowHandle < 0 Then Exit Sub
        GridViewSicav.GetFocusedDataRow.Delete()
        dvSICAV.Table.AcceptChanges()
        UpdateHistoriqueSICAV()
    End Sub

    Private Sub GridViewSicav_FocusedRowChanged(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs) Handles GridViewSicav.FocusedRowChanged
        btnSupprimerSicav.Enabled = GridViewSicav.FocusedRowHandle >= 0
        If Not blnLoading Then UpdateHistoriqueSICAV()
    End Sub

    ''' <summary>The value of a price or a number of units before it is changed.</summary>
    Private Sub GridViewSicav_CellValueChanging(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles GridViewSicav.CellValueChanging
        decLastValue = TurboDLL.General.TransformeCDec(GridViewSicav.GetRowCellValue(e.RowHandle, e.Column), 0)
    End Sub

    ''' <summary>
    ''' A price or a number of units that isn't a number goes back to what it was; a new price shows
    ''' in the history of the fund and in the evaluation of the group's balance.
    ''' </summary>
    Private Sub GridViewSicav_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles GridViewSicav.CellValueChanged
        If (e.Column.FieldName = "PRIX" OrElse e.Column.FieldName = "NB_DISPO") AndAlso e.Value IsNot Nothing AndAlso Not IsDBNull(e.Value) AndAlso Not IsNumeric(e.Value) Then
            GridViewSicav.SetRowCellValue(e.RowHandle, e.Column, decLastValue)
        End If
        GridViewSicav.UpdateCurrentRow()
        If e.Column.FieldName = "PRIX" Then UpdateHistoriqueSICAV()
    End Sub

    ''' <summary>The code, price and units a named SICAV lacks are shown, as Valider asks them (8966).</summary>
    Private Sub GridViewSicav_CustomDrawCell(ByVal sender As Object, ByVal e As RowCellCustomDrawEventArgs) Handles GridViewSicav.CustomDrawCell
        If e.RowHandle < 0 OrElse (e.Column.FieldName <> "CODE_VALEUR" AndAlso e.Column.FieldName <> "PRIX" AndAlso e.Column.FieldName <> "NB_DISPO") Then Exit Sub
        If TurboDLL.General.TransformeCStr(GridViewSicav.GetRowCellValue(e.RowHandle, "NOM_SICAV"), False, True) <> "" AndAlso TurboDLL.General.TransformeCStr(e.CellValue, False, True) = "" Then
            e.Appearance.BackColor = Color.MistyRose
        End If
    End Sub

    ''' <summary>The price of the fund at the date under the mouse is the one focused in its history.</summary>
    Private Sub ChartControlHistoValeurSicav_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles ChartControlHistoValeurSicav.MouseMove
        Dim dtCours As DataTable = TryCast(GridControlHistoValeurSicav.DataSource, DataTable)
        If dtCours Is Nothing OrElse dtCours.Rows.Count = 0 Then Exit Sub
        Dim htGraph As DevExpress.XtraCharts.ChartHitInfo = ChartControlHistoValeurSicav.CalcHitInfo(e.Location)
        If Not htGraph.InDiagram Then Exit Sub
        Dim datSouris As Date = CType(htGraph.Diagram, DevExpress.XtraCharts.XYDiagram).PointToDiagram(e.Location).DateTimeArgument.Date
        Dim intProche As Integer = 0
        For i As Integer = 1 To dtCours.Rows.Count - 1
            If Math.Abs((CDate(dtCours.Rows(i)("DATE_UPD")).Date - datSouris).TotalDays) < Math.Abs((CDate(dtCours.Rows(intProche)("DATE_UPD")).Date - datSouris).TotalDays) Then intProche = i
        Next
        GridViewHistoValeurSicav.FocusedRowHandle = GridViewHistoValeurSicav.GetRowHandle(intProche)
    End Sub

#End Region

#Region "Comptes rémunérés"

    Private Sub btnAddComptes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddComptes.Click
        Using frm As New FormChoixCompte
            frm.ShowDialog()
        End Using
        RemplirEpargne()
    End Sub

    Private Sub btnRemoveCompte_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRemoveCompte.Click
        If GridViewEpargne.FocusedRowHandle < 0 Then Exit Sub
        BaseDeDonnees.ExecuterRequete("UPDATE VIR_EQUI SET DOS_REMUNERE = False WHERE DOS_CODE = @DOS_CODE", ListeModule.ModuleReleve.BDD(), True, Nothing, True, -1,
                                      New List(Of SqlParameter) From {New SqlParameter("@DOS_CODE", CInt(GridViewEpargne.GetFocusedRowCellValue("DOS_CODE")))})
        RemplirEpargne()
    End Sub

    Private Sub GridViewEpargne_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles GridViewEpargne.CellValueChanged
        GridViewEpargne.UpdateCurrentRow()
    End Sub

    Private Sub GridViewEpargne_FocusedRowChanged(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs) Handles GridViewEpargne.FocusedRowChanged
        btnRemoveCompte.Enabled = GridViewEpargne.FocusedRowHandle >= 0
    End Sub

#End Region

#Region "CDN, BMT, DAT"

    ''' <summary>Each term's warning shows while its minimum duration is out of its bounds.</summary>
    Private Sub DureeMinimum_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles SpinEditCDNDateMin.ValueChanged, ComboBoxEditCDNPas.SelectedIndexChanged,
            SpinEditBMTDateMin.ValueChanged, ComboBoxEditBMTPas.SelectedIndexChanged, SpinEditDATDateMin.ValueChanged, ComboBoxEditDATPas.SelectedIndexChanged
        lblCDNAlerte.Visible = Not Trésorerie.IsDateCDNValide(CInt(SpinEditCDNDateMin.Value), Trésorerie.PasToSQL(ComboBoxEditCDNPas.SelectedIndex))
        lblBMTAlerte.Visible = Not Trésorerie.IsDateBMTValide(CInt(SpinEditBMTDateMin.Value), Trésorerie.PasToSQL(ComboBoxEditBMTPas.SelectedIndex))
        lblDATAlerte.Visible = Trésorerie.IsDateDATValide(CInt(SpinEditDATDateMin.Value), Trésorerie.PasToSQL(ComboBoxEditDATPas.SelectedIndex)) <> 0
    End Sub

    ''' <summary>The letter asking the bank to open a term deposit, personalised.</summary>
    Private Sub sbChangeLettre_Click(ByVal sender As Object, ByVal e As EventArgs) Handles sbChangeLettre.Click
        Using frm As New FormLettreDeFusion(IO.Path.Combine(BaseDeDonnees.gstrCheminDonnees, "LettreOuvertureDAT.rtf"), False, Nothing, True)
            frm.ShowDialog()
        End Using
    End Sub

    ''' <summary>The letter asking the bank to close a term deposit early, personalised.</summary>
    Private Sub sbChangeLettreCloture_Click(ByVal sender As Object, ByVal e As EventArgs) Handles sbChangeLettreCloture.Click
        Using frm As New FormLettreDeFusion(IO.Path.Combine(BaseDeDonnees.gstrCheminDonnees, "LettreClotureDAT.rtf"), False, Nothing, True)
            frm.ShowDialog()
        End Using
    End Sub

#End Region

    ''' <summary>
    ''' Valider (OK): a named SICAV without its code, price or units keeps the form open (8966);
    ''' else the group's settings, its term products, the SICAV (a line left without a name goes)
    ''' and the remunerated accounts are saved.
    ''' </summary>
    Private Sub FormParametrageOPCVM_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If DialogResult <> DialogResult.OK Then Exit Sub
        If Not FermetureAutorisee() Then
            e.Cancel = True
            Exit Sub
        End If
        blnPreventEvent = True
        SaveParametreDivers()
        SaveDAT()
        For Each dr As DataRow In dvSICAV.Table.Select("NOM_SICAV IS NULL OR NOM_SICAV = ''")
            dr.Delete()
        Next
        dvSICAV.Table.AcceptChanges()
        MettreAJourBDD_SICAV()
        If dvEpargne IsNot Nothing Then MettreAJourBDD_Epargne()
    End Sub

End Class
