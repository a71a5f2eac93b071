''' <summary>
''' Dialog for creating or editing a DepotATerme placement for a balancing group, with a live check
''' of whether the group's placement account can fund it. Load fills the group list and restores the
''' edited operation's values. It then totals the group's other placements and reads the account's
''' overdraft, latest forecast balance and later entries before calling AnalysePrevisionnel. Edits
''' to capital, group, duration or duration unit call the analysis again, and TimerAnalyse polls the
''' analysis thread to report a sufficient or insufficient balance. The shared blnLoading flag mutes
''' the handlers while values are set in code. Closing with OK replaces the operation in the current
''' portfolio and rebinds the main placement grid.
''' </summary>
Public Class FormAjoutOperationDAT
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Selected group ID; -1 means none was given, and ChargerGroupe then picks the first group.
    ''' </summary>
    Private intIdGroupe As Integer = -1
    ''' <summary>
    ''' Re-entrancy guard: while True, the group, duration and unit handlers return early, so values
    ''' set in code do not trigger validation or database reloads.
    ''' </summary>
    Private blnLoading As Boolean = False
    ''' <summary>
    ''' Operation being edited, or Nothing in create mode; it decides the button caption, which row
    ''' is left out of the totals, and whether closing replaces an existing ID.
    ''' </summary>
    Private operationInitiale As OperationDepot = Nothing
    ''' <summary>
    ''' Thread polled by TimerAnalyse_Tick; Nothing is read as "no analysis started" and gives an
    ''' empty status label.
    ''' </summary>
    Private threadManager As System.Threading.Thread = Nothing
    Private threadAnalyse As ThreadAnalysePrevisionnel = Nothing
    ''' <summary>
    ''' Overdraft amount (DOS_MONTANT_DECOUVERT) of the group's placement account, subtracted in the
    ''' sufficiency test.
    ''' </summary>
    Private decMontantDecouvert As Decimal = 0
    ''' <summary>
    ''' Forecast balance of the placement account; Load reads it from TRESO_GENERALE, while a group
    ''' change reads it from the pivot list.
    ''' </summary>
    Private decLastSolde As Decimal = 0
    ''' <summary>
    ''' Latest DATE_COMPTABLE on or before today for the placement account; it bounds the entries
    ''' loaded into dtEcritures.
    ''' </summary>
    Private dtDateDernierReleve As Date
    ''' <summary>
    ''' Entries of the placement account with ECR_05 = 0 and ECR_COMMENTAIRE = 0 and a value date
    ''' after dtDateDernierReleve, in ascending value-date order.
    ''' </summary>
    Private dtEcritures As DataTable = Nothing
    ''' <summary>
    ''' Net amount of the group's other placements, computed once in Load; a later group change does
    ''' not recompute it.
    ''' </summary>
    Private decMontantOpe As Decimal = 0
    Private DataTableRecuperee As DataTable = Nothing

    Public Sub New(Optional ByVal intIdGroupePP As Integer = -1, Optional ByVal operationInitalPP As OperationDepot = Nothing)
        MyBase.New()

        ' Set before InitializeComponent so that events raised while the designer sets the
        ' controls return early; it stays True until Load clears it.
        blnLoading = True

        'Cet appel est requis par le concepteur.
        InitializeComponent()

        Me.Icon = General.IconeSuiteEntreprise

        Me.intIdGroupe = intIdGroupePP
        Me.operationInitiale = operationInitalPP

        'Traduction
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    ''' <summary>
    ''' Load runs ChargerGroupe while blnLoading is still True, so the group handler only records
    ''' intIdGroupe. The account data for that group is then read directly here.
    ''' </summary>
    Private Sub FormAjoutOperationDAT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ChargerGroupe()
        Me.lblInfoDuree.Visible = False
        Me.blnLoading = True
        If Me.operationInitiale Is Nothing Then
            'Valeurs a priori
            Me.DateEditOuverture.EditValue = Now
        Else
            ' The deposit type is set before the capital so that its handler has already raised
            ' the capital minimum when the stored capital is assigned.
            Me.ComboBoxEditTypeDepot.SelectedIndex = Me.operationInitiale.DepotConcerne.TypeDepot
            Me.DateEditOuverture.EditValue = Me.operationInitiale.DepotConcerne.DateDebut
            ' Maps the payment mode to a combo index: at term 0, monthly 1, quarterly 2,
            ' half-yearly 3, and any other mode 4. FormClosing applies the reverse mapping.
            Me.ComboBoxEditModeVersement.SelectedIndex = If(Me.operationInitiale.DepotConcerne.ModeVersement = DepotATerme.ModeVersementDAT.VersementATerme, 0, If(Me.operationInitiale.DepotConcerne.ModeVersement = DepotATerme.ModeVersementDAT.VersementMensuel, 1, If(Me.operationInitiale.DepotConcerne.ModeVersement = DepotATerme.ModeVersementDAT.VersementTrimestriel, 2, If(Me.operationInitiale.DepotConcerne.ModeVersement = DepotATerme.ModeVersementDAT.VersementSemestriel, 3, 4))))
            ' Day gives index 0, Month gives 1, and any other interval gives 2.
            Me.ComboBoxEditPasDuree.SelectedIndex = If(Me.operationInitiale.DepotConcerne.PasDuree = DateInterval.Day, 0, If(Me.operationInitiale.DepotConcerne.PasDuree = DateInterval.Month, 1, 2))
            Me.SpinEditCapital.Value = Me.operationInitiale.DepotConcerne.Capital
            Me.SpinEditNbDuree.Value = Me.operationInitiale.DepotConcerne.Duree
            ' A rate of 0 is read as "no rate", so the checkbox stays unchecked and FormClosing
            ' will not set Taux.
            If Me.operationInitiale.DepotConcerne.Taux <> 0 Then
                Me.SpinEditTaux.Value = Me.operationInitiale.DepotConcerne.Taux
                Me.CheckEditTaux.Checked = True
            End If
            Me.sbAdd.Text = "Modifier"
        End If
        Me.blnLoading = False

        ' Sums the visible rows of the placement summary view that belong to this group, skipping
        ' the operation being edited so that its old amount is not counted against its new one.
        Me.decMontantOpe = 0
        For Each drvRow As DataRowView In Trésorerie.DataViewPlacementExcedent
            If Not Me.operationInitiale Is Nothing AndAlso Me.operationInitiale.DepotConcerne.ID = drvRow("ID_PLACEMENT").ToString Then Continue For
            If CDbl(drvRow("ID_GROUPE").ToString) = Me.intIdGroupe Then
                Dim decMontantPlacement As Decimal = TurboDLL.General.TransformeCDec(drvRow("MONTANT").ToString(), 0)
                ' OPCVM rows whose comment contains "Rachat" count as negative. For example, a
                ' 10000 deposit, a 5000 OPCVM and a 2000 OPCVM Rachat give 10000 + 5000 − 2000 =
                ' 13000.
                If drvRow("TYPE_PLACEMENT").ToString = "OPCVM" AndAlso drvRow("COMMENTAIRE").ToString.Contains("Rachat") Then decMontantPlacement = decMontantPlacement * -1
                Me.decMontantOpe += decMontantPlacement
            End If
        Next
        ' The account data and the analysis are loaded only when the selected group carries a
        ' placement account code.
        If Not Me.LookUpEditGroupe.GetColumnValue("DOS_CPT_PLACEMENT") Is Nothing Then
            Me.decMontantDecouvert = TurboDLL.General.TransformeCDec(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), "DOMICILIATION_SOCIETE", "DOS_MONTANT_DECOUVERT", "DOS_CODE = " & Me.LookUpEditGroupe.GetColumnValue("DOS_CPT_PLACEMENT").ToString(), "", Nothing), 0)
            ' Takes SOLDE_VALEUR_PREV on the latest accounting date not after today, using the
            ' same subquery as the date read on the next line.
            Me.decLastSolde = TurboDLL.General.TransformeCDec(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD(), "TRESO_GENERALE", "SOLDE_VALEUR_PREV", "DOS_CODE = " & Me.LookUpEditGroupe.GetColumnValue("DOS_CPT_PLACEMENT").ToString() & " AND DATE_COMPTABLE = (SELECT MAX(DATE_COMPTABLE) FROM TRESO_GENERALE WHERE DATE_COMPTABLE <= " & TurboDLL.General.FormaterDate(DateAndTime.Now, False) & " AND DOS_CODE = " & Me.LookUpEditGroupe.GetColumnValue("DOS_CPT_PLACEMENT").ToString() & ")", "", Nothing), 0)
            Me.dtDateDernierReleve = TurboDLL.General.TransformeCDateTime(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD(), "TRESO_GENERALE", "DATE_COMPTABLE", "DOS_CODE = " & Me.LookUpEditGroupe.GetColumnValue("DOS_CPT_PLACEMENT").ToString() & " AND DATE_COMPTABLE = (SELECT MAX(DATE_COMPTABLE) FROM TRESO_GENERALE WHERE DATE_COMPTABLE <= " & TurboDLL.General.FormaterDate(DateAndTime.Now, False) & " AND DOS_CODE = " & Me.LookUpEditGroupe.GetColumnValue("DOS_CPT_PLACEMENT").ToString() & ")", "", Nothing))
            ' Only entries dated after the last statement date are fetched, as they are not yet in
            ' the stored balance.
            Me.dtEcritures = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM ECRITURE WHERE DOS_CODE = " & Me.LookUpEditGroupe.GetColumnValue("DOS_CPT_PLACEMENT").ToString() & " AND ECR_05 = 0 AND ECR_COMMENTAIRE = 0 AND ECR_DATEVAL > " & TurboDLL.General.FormaterDate(Me.dtDateDernierReleve, False) & " ORDER BY ECR_DATEVAL ASC", TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
            Me.AnalysePrevisionnel()
        End If
    End Sub

    Private Sub FormAjoutOperationDAT_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Nothing is saved when the dialog is closed any other way than with OK.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Capital, duration (as Int32), duration unit (converted by PasToSQL) and type come
            ' from the controls; the type combo index is cast directly to TypeDepotTerme.
            Dim operationPlacement As New OperationDepot(New DepotATerme(Me.intIdGroupe, Me.SpinEditCapital.Value, Convert.ToInt32(Me.SpinEditNbDuree.Value), Trésorerie.PasToSQL(Me.ComboBoxEditPasDuree.SelectedIndex), CType(Me.ComboBoxEditTypeDepot.SelectedIndex, DepotATerme.TypeDepotTerme)))

            ' The rate is set only when the checkbox is ticked; otherwise the new deposit keeps
            ' its default rate.
            If Me.CheckEditTaux.Checked Then
                operationPlacement.DepotConcerne.Taux = Me.SpinEditTaux.Value
            End If

            operationPlacement.DepotConcerne.DateDebut = CDate(DateEditOuverture.EditValue)
            operationPlacement.DepotConcerne.ModeVersement = If(Me.ComboBoxEditModeVersement.SelectedIndex = 1, DepotATerme.ModeVersementDAT.VersementMensuel, If(Me.ComboBoxEditModeVersement.SelectedIndex = 2, DepotATerme.ModeVersementDAT.VersementTrimestriel, If(Me.ComboBoxEditModeVersement.SelectedIndex = 3, DepotATerme.ModeVersementDAT.VersementSemestriel, If(Me.ComboBoxEditModeVersement.SelectedIndex = 4, DepotATerme.ModeVersementDAT.VersementAnnuel, DepotATerme.ModeVersementDAT.VersementATerme))))
            ' In edit mode the old ID is reused and the old operation is removed before the add,
            ' so the portfolio holds a single operation with that ID.
            If Not Me.operationInitiale Is Nothing Then
                operationPlacement.DepotConcerne.ID = Me.operationInitiale.DepotConcerne.ID
                Trésorerie.PortefeuilleCourant.SupprimerOperation(PlacementExcedent.TypePlacementExcedent.DepotTerme, operationPlacement.DepotConcerne.ID)
            End If
            Trésorerie.PortefeuilleCourant.AddOperation(operationPlacement)

            ' Both views are rebuilt from the updated portfolio, and DataViewDAT is sorted by
            ' ID_DEPOT.
            Trésorerie.DataViewDAT = New DataView(Trésorerie.PortefeuilleCourant.OperationsToDataTable(PlacementExcedent.TypePlacementExcedent.DepotTerme), "", "ID_DEPOT ASC", DataViewRowState.CurrentRows)
            ' The summary view is replaced by a new one, so its row filter is saved first and
            ' applied again to keep the user's filtering.
            Dim strFilters As String = Trésorerie.DataViewPlacementExcedent.RowFilter
            Trésorerie.DataViewPlacementExcedent = Trésorerie.PortefeuilleCourant.OperationToDataViewResume()
            Trésorerie.DataViewPlacementExcedent.RowFilter = strFilters
            SuiteEntreprise.DataGrid1.gcFrame2TresoreriePlacementExcedent.DataSource = Trésorerie.DataViewPlacementExcedent
            SuiteEntreprise.DataGrid1.gvFrame2TresoreriePlacementExcedent.RefreshData()
            SuiteEntreprise.DataGrid1.gvFrame2TresoreriePlacementExcedent.ExpandAllGroups()
        End If
    End Sub

    Private Sub SpinEditCapital_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpinEditCapital.EditValueChanged
        Me.AnalysePrevisionnel()
    End Sub

    Private Sub LookUpEditGroupe_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpEditGroupe.EditValueChanged
        ' The ID is stored even while loading, so the selection made by ChargerGroupe updates
        ' intIdGroupe before Load totals the group's placements.
        Me.intIdGroupe = CInt(Me.LookUpEditGroupe.EditValue)
        If Me.blnLoading Then Return
        ' Any analysis still running for the previous group is aborted before the account data is
        ' replaced.
        If Not Me.threadManager Is Nothing AndAlso Me.threadManager.IsAlive Then Me.threadManager.Abort()
        Me.decMontantDecouvert = TurboDLL.General.TransformeCDec(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), "DOMICILIATION_SOCIETE", "DOS_MONTANT_DECOUVERT", "DOS_CODE = " & Me.LookUpEditGroupe.GetColumnValue("DOS_CPT_PLACEMENT").ToString(), "", Nothing), 0)
        ' On a group change the balance comes from the pivot list rather than the database.
        ' (0) throws if the list has no row for the account.
        Me.decLastSolde = CType(Trésorerie.ListeComptePivot.FindRows(CInt(Me.LookUpEditGroupe.GetColumnValue("DOS_CPT_PLACEMENT")))(0)("SOLDE_APRES_PLACEMENT"), Decimal)
        ' The date and entries are reloaded with the same queries as in Load, for the newly
        ' selected account.
        Me.dtDateDernierReleve = TurboDLL.General.TransformeCDateTime(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD(), "TRESO_GENERALE", "DATE_COMPTABLE", "DOS_CODE = " & Me.LookUpEditGroupe.GetColumnValue("DOS_CPT_PLACEMENT").ToString() & " AND DATE_COMPTABLE = (SELECT MAX(DATE_COMPTABLE) FROM TRESO_GENERALE WHERE DATE_COMPTABLE <= " & TurboDLL.General.FormaterDate(DateAndTime.Now, False) & " AND DOS_CODE = " & Me.LookUpEditGroupe.GetColumnValue("DOS_CPT_PLACEMENT").ToString() & ")", "", Nothing))
        Me.dtEcritures = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM ECRITURE WHERE DOS_CODE = " & Me.LookUpEditGroupe.GetColumnValue("DOS_CPT_PLACEMENT").ToString() & " AND ECR_05 = 0 AND ECR_COMMENTAIRE = 0 AND ECR_DATEVAL > " & TurboDLL.General.FormaterDate(Me.dtDateDernierReleve, False) & " ORDER BY ECR_DATEVAL ASC", TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
        Me.AnalysePrevisionnel()
    End Sub

    ''' <summary>
    ''' Sets the capital minimum for the type: indices 0 and 1 require 150000 and index 2 requires
    ''' 7500; any other index keeps the previous minimum.
    ''' </summary>
    Private Sub ComboBoxEditTypeDepot_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEditTypeDepot.SelectedIndexChanged
        Select Case Me.ComboBoxEditTypeDepot.SelectedIndex
            Case 0 : Me.SpinEditCapital.Properties.MinValue = 150000
            Case 1 : Me.SpinEditCapital.Properties.MinValue = 150000
            Case 2 : Me.SpinEditCapital.Properties.MinValue = 7500
        End Select
        ' Validates the current duration against the new type's range.
        Me.SpinEditNbDuree_EditValueChanged(Nothing, Nothing)

        ' Raises the capital to the new minimum; for example, 10000 becomes 150000 on a switch to
        ' index 0, and the capital handler then reruns the analysis.
        If TurboDLL.General.TransformeCDec(Me.SpinEditCapital.Value, 0) < Me.SpinEditCapital.Properties.MinValue Then
            Me.SpinEditCapital.Value = Me.SpinEditCapital.Properties.MinValue
        End If
    End Sub

    ''' <summary>
    ''' Checks the duration against the deposit type's range; when it is out of range, it sets a
    ''' replacement value in the current unit and shows the range label.
    ''' </summary>
    Private Sub SpinEditNbDuree_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpinEditNbDuree.EditValueChanged
        If Me.blnLoading Then Return
        ' Assigning SpinEditNbDuree.Value below raises this handler again; the flag makes that
        ' nested call return at once.
        Me.blnLoading = True
        Select Case Me.ComboBoxEditTypeDepot.SelectedIndex
            Case 0
                ' Types 0 and 1 use boolean validators; a false result shows the label and resets
                ' the count to 365 days, 12 months or 1 year.
                Me.lblInfoDuree.Visible = Not Trésorerie.IsDateCDNValide(Convert.ToInt32(Me.SpinEditNbDuree.Value), Trésorerie.PasToSQL(Me.ComboBoxEditPasDuree.SelectedIndex))
                Me.lblInfoDuree.Text = "Durée comprise entre 1 jour et 1 an"
                If Me.lblInfoDuree.Visible Then
                    Select Case Me.ComboBoxEditPasDuree.SelectedIndex
                        Case 0 : Me.SpinEditNbDuree.Value = 365
                        Case 1 : Me.SpinEditNbDuree.Value = 12
                        Case 2 : Me.SpinEditNbDuree.Value = 1
                    End Select
                End If
            Case 1
                Me.lblInfoDuree.Visible = Not Trésorerie.IsDateBMTValide(Convert.ToInt32(Me.SpinEditNbDuree.Value), Trésorerie.PasToSQL(Me.ComboBoxEditPasDuree.SelectedIndex))
                Me.lblInfoDuree.Text = "Durée supérieur à 1 an"
                If Me.lblInfoDuree.Visible Then
                    Select Case Me.ComboBoxEditPasDuree.SelectedIndex
                        Case 0 : Me.SpinEditNbDuree.Value = 365
                        Case 1 : Me.SpinEditNbDuree.Value = 12
                        Case 2 : Me.SpinEditNbDuree.Value = 1
                    End Select
                End If
            Case 2
                ' IsDateDATValide returns 0 when the duration is valid; a negative value is
                ' handled as too short and a positive one as too long.
                Dim intRetour As Integer = Trésorerie.IsDateDATValide(Convert.ToInt32(Me.SpinEditNbDuree.Value), Trésorerie.PasToSQL(Me.ComboBoxEditPasDuree.SelectedIndex))
                Me.lblInfoDuree.Text = "Durée comprise entre 1 mois et 5 ans"
                Me.lblInfoDuree.Visible = intRetour <> 0
                If Me.lblInfoDuree.Visible Then
                    ' Too short resets to 31 days, 1 month or 1 year; too long resets to 365 days,
                    ' 60 months or 5 years.
                    If intRetour < 0 Then
                        Select Case Me.ComboBoxEditPasDuree.SelectedIndex
                            Case 0 : Me.SpinEditNbDuree.Value = 31
                            Case 1 : Me.SpinEditNbDuree.Value = 1
                            Case 2 : Me.SpinEditNbDuree.Value = 1
                        End Select
                    Else
                        Select Case Me.ComboBoxEditPasDuree.SelectedIndex
                            Case 0 : Me.SpinEditNbDuree.Value = 365
                            Case 1 : Me.SpinEditNbDuree.Value = 60
                            Case 2 : Me.SpinEditNbDuree.Value = 5
                        End Select
                    End If
                End If
        End Select
        ' The label keeps its state after a reset because it is not evaluated again, so
        ' AllowValidation still sees it as visible.
        Me.blnLoading = False
        ' The analysis reruns even when the value was left unchanged.
        Me.AnalysePrevisionnel()
    End Sub

    ''' <summary>
    ''' When the duration is out of range for the new unit, it picks a unit from the count instead
    ''' of changing the count; the chosen unit is not validated again here.
    ''' </summary>
    Private Sub ComboBoxEditPasDuree_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEditPasDuree.SelectedIndexChanged
        ' Setting SelectedIndex below raises this handler again, and blnLoading stops that nested
        ' call.
        If Me.blnLoading Then Return
        Me.blnLoading = True
        Select Case Me.ComboBoxEditTypeDepot.SelectedIndex
            Case 0
                Me.lblInfoDuree.Visible = Not Trésorerie.IsDateCDNValide(Convert.ToInt32(Me.SpinEditNbDuree.Value), Trésorerie.PasToSQL(Me.ComboBoxEditPasDuree.SelectedIndex))
                Me.lblInfoDuree.Text = "Durée comprise entre 1 jour et 1 an"
                If Me.lblInfoDuree.Visible Then
                    ' Type 0: counts above 12 are taken as days, 2 to 12 as months, and 1 or less
                    ' as years; for example, 30 with the unit set to years switches to days.
                    If Me.SpinEditNbDuree.Value > 12 Then
                        Me.ComboBoxEditPasDuree.SelectedIndex = 0
                    ElseIf Me.SpinEditNbDuree.Value > 1 Then
                        Me.ComboBoxEditPasDuree.SelectedIndex = 1
                    Else
                        Me.ComboBoxEditPasDuree.SelectedIndex = 2
                    End If
                End If
            Case 1
                Me.lblInfoDuree.Visible = Not Trésorerie.IsDateBMTValide(Convert.ToInt32(Me.SpinEditNbDuree.Value), Trésorerie.PasToSQL(Me.ComboBoxEditPasDuree.SelectedIndex))
                Me.lblInfoDuree.Text = "Durée supérieur à 1 an"
                If Me.lblInfoDuree.Visible Then
                    ' Type 1: exactly 365 means days, other counts above 12 mean months, and the
                    ' rest mean years.
                    If Me.SpinEditNbDuree.Value = 365 Then
                        Me.ComboBoxEditPasDuree.SelectedIndex = 0
                    ElseIf Me.SpinEditNbDuree.Value > 12 Then
                        Me.ComboBoxEditPasDuree.SelectedIndex = 1
                    Else
                        Me.ComboBoxEditPasDuree.SelectedIndex = 2
                    End If
                End If
            Case 2
                Dim intRetour As Integer = Trésorerie.IsDateDATValide(Convert.ToInt32(Me.SpinEditNbDuree.Value), Trésorerie.PasToSQL(Me.ComboBoxEditPasDuree.SelectedIndex))
                Me.lblInfoDuree.Visible = intRetour <> 0
                Me.lblInfoDuree.Text = "Durée comprise entre 1 mois et 5 ans"
                If Me.lblInfoDuree.Visible Then
                    If intRetour < 0 Then
                        ' Both branches for type 2 use the same choice: above 60 means days, 6 to
                        ' 60 means months, and 5 or less means years.
                        If Me.SpinEditNbDuree.Value > 60 Then
                            Me.ComboBoxEditPasDuree.SelectedIndex = 0
                        ElseIf Me.SpinEditNbDuree.Value > 5 Then
                            Me.ComboBoxEditPasDuree.SelectedIndex = 1
                        Else
                            Me.ComboBoxEditPasDuree.SelectedIndex = 2
                        End If
                    Else
                        If Me.SpinEditNbDuree.Value > 60 Then
                            Me.ComboBoxEditPasDuree.SelectedIndex = 0
                        ElseIf Me.SpinEditNbDuree.Value > 5 Then
                            Me.ComboBoxEditPasDuree.SelectedIndex = 1
                        Else
                            Me.ComboBoxEditPasDuree.SelectedIndex = 2
                        End If
                    End If
                End If
        End Select
        ' The flag is cleared before the analysis so that later user edits are handled again.
        Me.blnLoading = False
        Me.AnalysePrevisionnel()
    End Sub

    Private Sub CheckEditTaux_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEditTaux.CheckedChanged
        ' The rate editor is usable only when ticked, matching FormClosing, which reads the rate
        ' only in that case.
        Me.SpinEditTaux.Enabled = Me.CheckEditTaux.Checked
    End Sub

    ''' <summary>
    ''' Polls the analysis thread: while it is alive it animates the label, and once it has finished
    ''' it compares the forecast with the new deposit.
    ''' </summary>
    Private Sub TimerAnalyse_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerAnalyse.Tick
        If Not Me.threadManager Is Nothing AndAlso Me.threadManager.IsAlive Then
            ' The base text is written once, then one dot is added per tick.
            If Not Me.lblInfo.Text.Contains("Analyse du prévisionnel ") Then
                Me.lblInfo.Text = "Analyse du prévisionnel "
                Me.lblInfo.ForeColor = Color.Black
            End If
            Me.lblInfo.Text &= "."
            ' At base length + 3 the text goes back to the base, so the cycle shows ".", "..",
            ' then no dots, and the three dots never appear.
            If Me.lblInfo.Text.Length >= "Analyse du prévisionnel ".Length + 3 Then Me.lblInfo.Text = "Analyse du prévisionnel "
        Else
            If Me.threadManager Is Nothing Then
                Me.lblInfo.Text = ""
            Else
                ' Minimum forecast balance − capital − overdraft − other placements must be
                ' strictly positive. For example, 200000 − 150000 − 0 − 20000 = 30000 is
                ' sufficient, while a result of exactly 0 is insufficient and shown in red.
                If Me.threadAnalyse.SoldeMinimalConstate - TurboDLL.General.TransformeCDec(Me.SpinEditCapital.EditValue, 0) - Me.decMontantDecouvert - Me.decMontantOpe > 0 Then
                    Me.lblInfo.Text = "Solde prévisionnel suffisant"
                    Me.lblInfo.ForeColor = Color.Black
                Else
                    Me.lblInfo.Text = "Solde prévisionnel insuffisant"
                    Me.lblInfo.ForeColor = Color.Red
                End If
            End If
        End If
    End Sub

    Private Sub ChargerGroupe()
        ' Only groups that have a placement account are listed, in name order.
        Dim dt As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT ID,GROUP_NAME,DOS_CPT_PLACEMENT FROM GROUPE_EQUILIBRAGE WHERE NOT DOS_CPT_PLACEMENT IS NULL  ORDER BY GROUP_NAME ASC", TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
        Me.LookUpEditGroupe.Properties.DataSource = dt
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            ' Selects the requested group, or the first row when intIdGroupe is -1; this raises
            ' LookUpEditGroupe_EditValueChanged.
            Me.LookUpEditGroupe.EditValue = If(Me.intIdGroupe = -1, dt.Rows(0)("ID"), Me.intIdGroupe)
        End If
    End Sub

    ''' <summary>
    ''' The add or modify button is enabled only when no duration warning is shown and an opening
    ''' date is set.
    ''' </summary>
    Private Sub AllowValidation()
        Me.sbAdd.Enabled = Not Me.lblInfoDuree.Visible AndAlso Not Me.DateEditOuverture.EditValue Is Nothing
    End Sub

    ''' <summary>
    ''' Points help at the excess-placement topic with the "#PlacerExcedent" anchor, then passes the
    ''' request to the main form's help handler.
    ''' </summary>
    Private Sub Help(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        General.gstrNoeudSelectionne = TurboDLL.AccesModules.ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
        Aide.AideMajParametres("-1", "#PlacerExcedent", General.gstrNoeudSelectionne)
        SuiteEntreprise.General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

End Class
