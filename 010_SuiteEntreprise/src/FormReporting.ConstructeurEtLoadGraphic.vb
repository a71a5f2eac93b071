' Builds the reporting form's placement-evolution chart and operations grid from shared history
' views. The constructor prepares a copy of the placement history and loads the SICAV
' initialisation rows, keeping only those with a matching fund placement. LoadGroupe fills both
' group pickers with a "- TOUS -" entry whose ID is -1 and resets intGroupCourant to -1.
' LoadGraphic uses intGroupCourant to filter OPCVM, init and DAT rows, nets them per day into a
' running total, binds that total to the chart, and refilters the grid from the two check boxes.
Imports System.Collections.Generic
Imports DevExpress.Utils
Imports DevExpress.XtraTab
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports TurboDLL
Imports System.Data.SqlClient


Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors

Partial Public Class FormReporting
    Inherits DevExpress.XtraEditors.XtraForm

    Dim blnEncoursLoad As Boolean = False

    Dim intNbSeriesEvolutionSicav As Integer = 0

    Dim lstIdDAT As New List(Of String)

    Dim blnNoSicav As Boolean = False
    Dim blnNoDAT As Boolean = False

    ''' <summary>
    ''' -1 means every group; any other value is compared with each row's ID_GROUPE in LoadGraphic.
    ''' </summary>
    Dim intGroupCourant As Integer = -1

    Public Sub New()
        '' surcharge du fameux sub new 
        InitializeComponent()

        Me.Icon = IconeSuiteEntreprise

        Me.LogoGroupeBP.Image = LogoBandeau


        TurboDLL.General.GeneralRechercherControlATraduire(CType(Me, System.Windows.Forms.Control))


        ' LoadGraphic reads both dvHistoPlacementSort and dtInitSicav, so it relies on this branch
        ' having run.
        If Not DataViewHistoriquePlacementExcedent Is Nothing Then
            dvHistoPlacementSort = New DataView(DataViewHistoriquePlacementExcedent.Table, "", "DATE_PLACEMENT ASC", DataViewRowState.CurrentRows)

            ' Je retire de la liste des INIT ceux qui n'ont pas de fond de placement correspondant
            Dim lstSupINIT As New List(Of DataRow)
            dtInitSicav = RecupererDonneesBase("SELECT * FROM HISTO_SICAV WHERE TYPE_OPE = 'INIT'", ListeModule.ModuleReleve.BDD)
            ' Find below takes a two-value key {ID_SICAV, "Fond de placement"}, which must follow
            ' the order of these sort columns: ID, then TYPE_PLACEMENT.
            dvHistoPlacementSort.Sort = "ID DESC, TYPE_PLACEMENT DESC"
            For Each row As DataRow In dtInitSicav.Rows
                ' Find returns -1 when no placement has this ID with the fund type, so the INIT
                ' row is marked for removal.
                If dvHistoPlacementSort.Find(New Object() {CType(row("ID_SICAV"), Integer), "Fond de placement"}) = -1 Then lstSupINIT.Add(row)
            Next
            ' Removal runs in a second loop because removing rows from dtInitSicav.Rows while
            ' enumerating it would break the enumeration.
            For Each rowSup As DataRow In lstSupINIT
                dtInitSicav.Rows.Remove(rowSup)
            Next
        End If

    End Sub

    Private Sub LoadGroupe()

        ' The table is copied so the added "- TOUS -" row stays out of the shared
        ' DataViewNomGroupe table.
        Dim dvGroupeSicav As New DataView(DataViewNomGroupe.Table.Copy(), "", "GROUP_NAME ASC", DataViewRowState.CurrentRows)
        Dim drAll As DataRow = dvGroupeSicav.Table.NewRow
        drAll.Item("GROUP_NAME") = "- TOUS -"
        drAll.Item("ID") = -1
        dvGroupeSicav.Table.Rows.Add(drAll)

        LookUpEditGroupeEvolution.Properties.DataSource = dvGroupeSicav
        LookUpEditGroupeEncours.Properties.DataSource = dvGroupeSicav
        LookUpEditGroupeEncours.EditValue = -1
        LookUpEditGroupeEvolution.EditValue = -1

        ' Clears the group filter so the next LoadGraphic includes rows from every group.
        intGroupCourant = -1

    End Sub

    Sub LoadGraphic()
        ' Keys are calendar dates, with the time removed by .Date; each value is the net amount
        ' moved on that day.
        Dim dicHistoOPCVM As New Dictionary(Of Date, Decimal)
        Dim drCourante As DataRowView = Nothing
        Dim dtHistoPlacement As New DataTable
        dtHistoPlacement.Columns.Add(New DataColumn("DATE_PLACEMENT", GetType(Date)))
        dtHistoPlacement.Columns.Add(New DataColumn("VALEUR", GetType(Decimal)))


        For Each drCourante In DataViewHistoriqueOPCVM
            ' ID_GROUPE is turned into a string, then into a Double, before the comparison; when
            ' intGroupCourant is -1, OrElse skips the comparison.
            If intGroupCourant = -1 OrElse CDbl(TurboDLL.General.TransformeCStr(drCourante.Item("ID_GROUPE"), False, True)) = intGroupCourant Then
                If Not dicHistoOPCVM.ContainsKey(TurboDLL.General.TransformeCDateTime(drCourante.Item("DATE_ENTREE")).Date) Then
                    dicHistoOPCVM.Add(TurboDLL.General.TransformeCDateTime(drCourante.Item("DATE_ENTREE")).Date, Decimal.Zero)
                End If
                ' Adds PRIX × NB_ACHAT, negated for "Rachat": a purchase of 200 and a Rachat of 10
                ' at 12.5 on the same day net to 200 − 125 = 75.
                dicHistoOPCVM(TurboDLL.General.TransformeCDateTime(drCourante.Item("DATE_ENTREE")).Date) += If(TurboDLL.General.TransformeCStr(drCourante.Item("TYPE_OPE"), False, True) = "Rachat", -1, 1) * TurboDLL.General.TransformeCDec(drCourante.Item("PRIX"), 0) * TurboDLL.General.TransformeCDec(drCourante.Item("NB_ACHAT"), 0)
            End If
        Next

        ' Je reprend les initialisations sicav
        Dim drInitCourante As DataRow = Nothing
        ' Init amounts replace the day's value rather than adding to it: an init of 50 × 20 on a
        ' day holding 75 sets that day to 1000.
        For Each drInitCourante In dtInitSicav.Rows
            If intGroupCourant = -1 OrElse CDbl(TurboDLL.General.TransformeCStr(drInitCourante.Item("ID_GROUPE"), False, True)) = intGroupCourant Then
                If Not dicHistoOPCVM.ContainsKey(TurboDLL.General.TransformeCDateTime(drInitCourante.Item("DATE_ENTREE")).Date) Then
                    dicHistoOPCVM.Add(TurboDLL.General.TransformeCDateTime(drInitCourante.Item("DATE_ENTREE")).Date, TurboDLL.General.TransformeCDec(drInitCourante.Item("PRIX"), 0) * TurboDLL.General.TransformeCDec(drInitCourante.Item("NB_ACHAT"), 0))
                Else
                    dicHistoOPCVM(TurboDLL.General.TransformeCDateTime(drInitCourante.Item("DATE_ENTREE")).Date) = TurboDLL.General.TransformeCDec(drInitCourante.Item("PRIX"), 0) * TurboDLL.General.TransformeCDec(drInitCourante.Item("NB_ACHAT"), 0)
                End If

            End If
        Next

        ' A term deposit adds CAPITAL on its opening date and, when DATE_CLOS is set, subtracts it
        ' again on the closing date.
        For Each drCourante In DataViewHistoriqueDAT
            If intGroupCourant = -1 OrElse CDbl(TurboDLL.General.TransformeCStr(drCourante.Item("ID_GROUPE"), False, True)) = intGroupCourant Then
                If Not dicHistoOPCVM.ContainsKey(TurboDLL.General.TransformeCDateTime(drCourante.Item("DATE_OUVERTURE")).Date) Then
                    dicHistoOPCVM.Add(TurboDLL.General.TransformeCDateTime(drCourante.Item("DATE_OUVERTURE")).Date, Decimal.Zero)
                End If
                dicHistoOPCVM(TurboDLL.General.TransformeCDateTime(drCourante.Item("DATE_OUVERTURE")).Date) += TurboDLL.General.TransformeCDec(drCourante.Item("CAPITAL"), 0)


                If drCourante.Item("DATE_CLOS") IsNot DBNull.Value Then
                    If Not dicHistoOPCVM.ContainsKey(TurboDLL.General.TransformeCDateTime(drCourante.Item("DATE_CLOS")).Date) Then
                        dicHistoOPCVM.Add(TurboDLL.General.TransformeCDateTime(drCourante.Item("DATE_CLOS")).Date, Decimal.Zero)
                    End If
                    dicHistoOPCVM(TurboDLL.General.TransformeCDateTime(drCourante.Item("DATE_CLOS")).Date) -= TurboDLL.General.TransformeCDec(drCourante.Item("CAPITAL"), 0)
                End If
            End If
        Next


        ' Dictionary key order is not date order, so the days go into a table and the view sorts
        ' them ascending.
        Dim dateCourante As Date
        For Each dateCourante In dicHistoOPCVM.Keys
            Dim dr As DataRow = dtHistoPlacement.NewRow
            dr.Item("DATE_PLACEMENT") = dateCourante
            dr.Item("VALEUR") = dicHistoOPCVM.Item(dateCourante)
            dtHistoPlacement.Rows.Add(dr)
        Next
        Dim dvHistoPlacement As New DataView(dtHistoPlacement, "", "DATE_PLACEMENT ASC", DataViewRowState.CurrentRows)

        Dim decTotalAn0 As Decimal = Decimal.Zero
        Dim dateMini As Date = Date.MaxValue
        Dim dateMax As Date = Date.MinValue

        ' Walks the days in ascending order and replaces each daily amount with the running total,
        ' so 1000, 75, −1000 become 1000, 1075, 75. Writing through the DataRowView updates the
        ' underlying row, and VALEUR is not a sort key, so the order holds.
        For Each drCourante In dvHistoPlacement
            If TurboDLL.General.TransformeCDateTime(drCourante.Item("DATE_PLACEMENT")) < dateMini Then dateMini = CDate(drCourante.Item("DATE_PLACEMENT"))
            If TurboDLL.General.TransformeCDateTime(drCourante.Item("DATE_PLACEMENT")) > dateMax Then dateMax = CDate(drCourante.Item("DATE_PLACEMENT"))
            decTotalAn0 += TurboDLL.General.TransformeCDec(drCourante.Item("VALEUR"), 0)
            drCourante("VALEUR") = decTotalAn0
        Next

        ' Extends the curve flat to today when the last movement is earlier. With no movements,
        ' dateMax stays Date.MinValue, so a single point of 0 is added for today.
        If CType(dateMax, Date).Date < Now.Date Then
            Dim drAjout As DataRow = dvHistoPlacement.Table.NewRow
            drAjout.Item("DATE_PLACEMENT") = Now
            drAjout.Item("VALEUR") = decTotalAn0
            dvHistoPlacement.Table.Rows.Add(drAjout)
        End If

        ' Moves the chart's first constant line to today; the chart must already have at least one
        ' constant line.
        CType(ChartControlEvolution.Diagram, DevExpress.XtraCharts.XYDiagram).AxisX.ConstantLines.Item(0).AxisValue = Now
        Me.ChartControlEvolution.Series(0).DataSource = dvHistoPlacement

        ' Starts the axis five days before the earliest date, or five days before now if nothing
        ' is earlier; with no data, dateMini stays Date.MaxValue and the second choice applies.
        CType(Me.ChartControlEvolution.Diagram, DevExpress.XtraCharts.XYDiagram).AxisX.Range.MinValue = If(CType(dateMini, Date).Date < Now.Date, dateMini.AddDays(-5), Now.AddDays(-5))
        CType(Me.ChartControlEvolution.Diagram, DevExpress.XtraCharts.XYDiagram).AxisX.Range.MaxValue = Now


        ' The row filter comes from the two check boxes. With both unchecked it reads
        ' "TYPE_PLACEMENT <> 'Fond de placement' AND TYPE_PLACEMENT <> 'Dépôt à terme'"; with both
        ' checked it is empty. The group filter is not applied here.
        GridControlOperations.DataSource = New DataView(dvHistoPlacementSort.Table, _
                                                        If(CheckEditShowFondPlacement.Checked, "", "TYPE_PLACEMENT <> 'Fond de placement'" & If(CheckEditShowDAT.Checked, "", " AND ")) & _
                                                        If(CheckEditShowDAT.Checked, "", "TYPE_PLACEMENT <> 'Dépôt à terme'"), _
                                                        "DATE_PLACEMENT DESC", DataViewRowState.CurrentRows)

    End Sub

End Class
