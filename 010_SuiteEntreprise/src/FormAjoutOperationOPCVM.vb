' Dialog for entering or editing an operation on a fund of the current treasury portfolio within a
' balancing group. On load, the fund list is filled first and then the group list. Choosing a
' group filters the funds and selects the first one. Choosing a fund loads its stock, price and
' any pending operation, which together cap the quantity for types other than index 0. When closed
' with OK and a fund loaded, the form writes the operation into Trésorerie.PortefeuilleCourant
' (added when new, replaced when editing) and rebuilds the shared views and the grid. The caller
' then reads IdGroupe, which is -1 on cancel.
Partial Public Class FormAjoutOperationOPCVM

    ''' <summary>
    ''' All portfolio funds sorted by ID_GROUPE; UpdateFiltreSicav narrows it to the selected group,
    ''' and it feeds the fund lookup.
    ''' </summary>
    Private dvSicav As DataView = Nothing
    ''' <summary>
    ''' Units available for the selected fund (NbDispo), set by UpdateDetailsSicav.
    ''' </summary>
    Private intNBSicav As Integer = 0
    ''' <summary>
    ''' Quantity already pending for the selected fund; for types other than index 0 the cap is
    ''' intNBSicav minus this, e.g. 100 available and 30 pending allow 70.
    ''' </summary>
    Private intNbOpe As Integer = 0
    Private solutionCourante As SolutionPlacement = Nothing
    Private intIdGroupe As Integer = -1
    ''' <summary>
    ''' When set, the form is in edit mode and closing with OK replaces the operation instead of
    ''' adding one.
    ''' </summary>
    Private operationInitiale As OperationExcedent = Nothing
    Private DataTableRecuperee As DataTable = Nothing

    ''' <summary>
    ''' A given ope means that operation is being edited; intIdGroupePP preselects that group in
    ''' ChargerGroupe, and -1 means the first group.
    ''' </summary>
    Public Sub New(Optional ByVal ope As OperationExcedent = Nothing, Optional ByVal intIdGroupePP As Integer = -1)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Me.Icon = SuiteEntreprise.General.IconeSuiteEntreprise
        intIdGroupe = intIdGroupePP
        operationInitiale = ope
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub

    Private Sub FormAjoutOperationOPCVM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Funds must load before groups, because selecting a group fires UpdateFiltreSicav, which
        ' filters dvSicav.
        ChargerSICAV()
        ChargerGroupe()

        If operationInitiale IsNot Nothing Then
            ' Each assignment below fires its change handler: the group filters the funds, and the
            ' fund resets the quantity to 0 and the type to index 0, so quantity and type must be
            ' set after them. The group is read from the focused grid row, not from
            ' operationInitiale.
            LookUpEditGroupe.EditValue = DataGrid1.gvFrame2TresoreriePlacementExcedent.GetFocusedRowCellValue("ID_GROUPE")
            LookUpEditSicav.EditValue = TurboDLL.General.TransformeCInt(operationInitiale.IdSolution, 0)
            SpinEditQuantite.Value = operationInitiale.NbAchat
            ' The pending quantity found for this fund is the operation being edited, so it does
            ' not reduce the redemption cap.
            intNbOpe = 0
            ' Set last so its handler recomputes the cap with intNbOpe zeroed and clamps the
            ' quantity set above when the type is not index 0.
            ComboBoxEditTypeOpe.SelectedItem = operationInitiale.SensOperation
            lblOperationEnCours_Value.Text = ""
            LookUpEditSicav.Enabled = False
            LookUpEditGroupe.Enabled = False
            Me.sbAdd.Text = "Modifier"
        End If
    End Sub

    Public ReadOnly Property IdGroupe() As Integer
        Get
            Return intIdGroupe
        End Get
    End Property

    Private Sub FormAjoutOperationOPCVM_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Me.DialogResult = DialogResult.OK AndAlso solutionCourante IsNot Nothing Then
            ' The price comes from the loaded fund, not from operationInitiale.
            Dim objOpe As New OperationExcedent(solutionCourante.Id, SpinEditQuantite.Value, solutionCourante.Prix, ComboBoxEditTypeOpe.SelectedItem, intIdGroupe)
            If operationInitiale Is Nothing Then
                Trésorerie.PortefeuilleCourant.UpdateOperation(objOpe)
            Else
                Trésorerie.PortefeuilleCourant.ReplaceOperation(objOpe)
            End If
            ' Rebuilt sorted by ID_SICAV so that FindRows in UpdateDetailsSicav can search it by
            ' fund id.
            Trésorerie.DataViewOPCVM = New DataView(Trésorerie.PortefeuilleCourant.OperationsToDataTable(PlacementExcedent.TypePlacementExcedent.Sicav), "", "ID_SICAV ASC", DataViewRowState.CurrentRows)
            ' The summary view is replaced, so its current filter is saved and reapplied to keep
            ' the grid showing the same rows.
            Dim strFiltreCourant As String = Trésorerie.DataViewPlacementExcedent.RowFilter
            Trésorerie.DataViewPlacementExcedent = Trésorerie.PortefeuilleCourant.OperationToDataViewResume()
            Trésorerie.DataViewPlacementExcedent.RowFilter = strFiltreCourant
            DataGrid1.gcFrame2TresoreriePlacementExcedent.DataSource = Trésorerie.DataViewPlacementExcedent
            DataGrid1.gvFrame2TresoreriePlacementExcedent.RefreshData()
            DataGrid1.gvFrame2TresoreriePlacementExcedent.ExpandAllGroups()
        Else
            ' On cancel, or when no fund is loaded, IdGroupe reads -1.
            intIdGroupe = -1
        End If
    End Sub

    Private Sub LookUpEditGroupe_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpEditGroupe.EditValueChanged
        ' Kept in step with the selection so IdGroupe reports the last chosen group.
        intIdGroupe = LookUpEditGroupe.EditValue
        UpdateFiltreSicav()
    End Sub

    Private Sub LookUpEditSicav_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpEditSicav.EditValueChanged
        UpdateDetailsSicav()
    End Sub

    Private Sub ComboBoxEditTypeOpe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEditTypeOpe.SelectedIndexChanged
        If ComboBoxEditTypeOpe.SelectedIndex = 0 Then
            SpinEditQuantite.Properties.MaxValue = 99999999
        Else
            ' The cap is what remains after the pending operation, e.g. 100 − 30 = 70; a quantity
            ' already above it is lowered to the cap.
            SpinEditQuantite.Properties.MaxValue = intNBSicav - intNbOpe
            If SpinEditQuantite.Value > SpinEditQuantite.Properties.MaxValue Then
                SpinEditQuantite.Value = SpinEditQuantite.Properties.MaxValue
            End If
        End If
    End Sub

    Private Sub SpinEditQuantite_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpinEditQuantite.EditValueChanged
        ' The amount is quantity times unit price, e.g. 10 × 12.5 = 125, passed with 2 to
        ' FormaterMontant and suffixed with EUR.
        lblMontant_Value.Text = TurboDLL.General.FormaterMontant(SpinEditQuantite.Value * solutionCourante.Prix, 2) & " EUR"
    End Sub

    Private Sub ChargerGroupe()
        Dim dt As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT ID,GROUP_NAME FROM GROUPE_EQUILIBRAGE ORDER BY GROUP_NAME ASC", TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
        LookUpEditGroupe.Properties.DataSource = dt
        If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
            ' Assigning EditValue fires LookUpEditGroupe_EditValueChanged, which stores the group
            ' and filters the funds. With no group passed, the first group by name is chosen; an
            ' empty table leaves nothing selected.
            LookUpEditGroupe.EditValue = If(intIdGroupe = -1, dt.Rows(0)("ID"), intIdGroupe)
        End If
    End Sub

    Private Sub ChargerSICAV()
        Dim dt As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM PORTEFEUILLE_SOLUTION ORDER BY NOM_SICAV ASC", TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
        dvSicav = New DataView(dt, "", "ID_GROUPE ASC", DataViewRowState.CurrentRows)
        LookUpEditSicav.Properties.DataSource = dvSicav

    End Sub

    Private Sub UpdateFiltreSicav()
        Dim strFiltre As String = ""
        ' With no group selected the filter is empty and every fund is listed.
        If LookUpEditGroupe.EditValue IsNot Nothing Then strFiltre = "ID_GROUPE = " & LookUpEditGroupe.EditValue.ToString
        dvSicav.RowFilter = strFiltre
        If dvSicav.Count > 0 Then
            ' Selecting the first fund of the filtered view fires UpdateDetailsSicav; an empty
            ' group clears the fund, which disables the inputs.
            LookUpEditSicav.EditValue = dvSicav(0)("ID_SICAV")
        Else
            LookUpEditSicav.EditValue = Nothing
        End If
    End Sub

    Private Sub Help(ByVal sender As Object, ByVal hlpevent As HelpEventArgs) Handles MyBase.HelpRequested

        ' Points help at the treasury excess-placement node before forwarding to the main form's
        ' handler.
        General.gstrNoeudSelectionne = TurboDLL.AccesModules.ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
        Aide.AideMajParametres("-1", "#PlacerExcedent", General.gstrNoeudSelectionne)
        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)

    End Sub

    Private Sub UpdateDetailsSicav()
        Dim dv As DataRowView() = Nothing
        ' With no fund selected, the labels are cleared and quantity and type are disabled so
        ' nothing can be entered.
        If LookUpEditSicav.EditValue Is Nothing Then
            lblStock_Value.Text = ""
            lblPrixUnitaire_Value.Text = ""
            lblOperationEnCours_Value.Text = ""
            SpinEditQuantite.Enabled = False
            ComboBoxEditTypeOpe.Enabled = False
            lblMontant_Value.Text = ""
            Return
        Else
            solutionCourante = Trésorerie.PortefeuilleCourant.GetSolution(LookUpEditSicav.EditValue)
            ' FindRows matches against the sort key of DataViewOPCVM (ID_SICAV once rebuilt on
            ' close); only the first pending operation found is shown and counted.
            dv = Trésorerie.DataViewOPCVM.FindRows(LookUpEditSicav.EditValue)
            lblStock_Value.Text = solutionCourante.NbDispo
            lblPrixUnitaire_Value.Text = solutionCourante.Prix
            lblOperationEnCours_Value.Text = If(dv.Length > 0, dv(0)("TYPE_OPE").ToString & " de " & dv(0)("NB_ACHAT").ToString & " unité(s)", "")
            SpinEditQuantite.Enabled = True
            ComboBoxEditTypeOpe.Enabled = True
            ' These resets fire the quantity and type handlers while intNbOpe and intNBSicav still
            ' hold the previous fund's values.
            SpinEditQuantite.Value = 0
            ComboBoxEditTypeOpe.SelectedIndex = 0
            lblMontant_Value.Text = ""
            intNbOpe = If(dv.Length > 0, dv(0)("NB_ACHAT"), 0)
            intNBSicav = solutionCourante.NbDispo
            ' The cap is recomputed here with the new fund's figures, because the handlers fired
            ' above used the old ones.
            SpinEditQuantite.Properties.MaxValue = If(ComboBoxEditTypeOpe.SelectedIndex = 1, intNBSicav - intNbOpe, 99999999)
            If SpinEditQuantite.Value > SpinEditQuantite.Properties.MaxValue Then
                SpinEditQuantite.Value = SpinEditQuantite.Properties.MaxValue
            End If

        End If
    End Sub

End Class
