' Shows a DevExpress print preview for any XtraReport, with extra toolbars for two report types:
' XR_REL_EvolutionSoldes (date range and a known-balances check box) and XR_REL_Quota. ShowPreview
' displays a small progress window while the document is built, picks which bars to show from the
' report's type, binds PrintControl1 to the report's printing system and then opens this form
' modally. For the evolution report, the date editors, their spin buttons and the check box write
' their values back into the report and rebuild it through RefreshDataEvolutionSoldes. ObjReport
' and blnChargementReport are shared by all handlers; the flag stops rebuilds while ShowPreview is
' still setting up the editors.
Imports TurboDll
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Partial Public Class FormImpressionDevExpress
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents riceEvolutionAfficherSoldesConnus As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BarQuotasPeriodeEtAffichage As DevExpress.XtraBars.Bar
    Friend WithEvents BarStaticItem4 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents beiQuotasDateDebut As DevExpress.XtraBars.BarEditItem
    Friend WithEvents rideQuotasDateDebut As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents BarStaticItem5 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents beiQuotasDateFin As DevExpress.XtraBars.BarEditItem
    Friend WithEvents rideQuotasDateFin As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents BarQuotasSocieteEtDevise As DevExpress.XtraBars.Bar
    Friend WithEvents BarStaticItem6 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents beiQuotasMontants As DevExpress.XtraBars.BarEditItem
    Friend WithEvents riceQuotasMontants As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents beiQuotasPourcentages As DevExpress.XtraBars.BarEditItem
    Friend WithEvents riceQuotasPourcentages As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents beiQuotasInclurePrevisionnel As DevExpress.XtraBars.BarEditItem
    Friend WithEvents riceQuotasInclurePrevisionnel As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BarStaticItem7 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem8 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents beiQuotasSociete As DevExpress.XtraBars.BarEditItem
    Friend WithEvents rilueQuotasSociete As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents beiQuotasDevise As DevExpress.XtraBars.BarEditItem
    Friend WithEvents rilueQuotasDevise As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    ''' <summary>
    ''' Report currently previewed, set by ShowPreview. The evolution handlers DirectCast it to
    ''' XR_REL_EvolutionSoldes, so they expect that report type to be loaded whenever their editors
    ''' raise events.
    ''' </summary>
    Dim ObjReport As XtraReport = Nothing
    ''' <summary>
    ''' True from the start of report setup until the preview is bound, and
    ''' RefreshDataEvolutionSoldes does nothing while it is set. Filling the editors from the report
    ''' therefore does not rebuild the document once per value.
    ''' </summary>
    Dim blnChargementReport As Boolean = False
    Dim blnActiverEventCboSelectChanged As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first so the designer-created controls exist when the form is
    ''' passed to GeneralRechercherControlATraduire.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.Icon = General.IconeSuiteEntreprise
        TurboDll.General.GeneralRechercherControlATraduire(CType(Me, Control))
    End Sub

    ''' <summary>
    ''' Builds the report document, configures the toolbars, then blocks in ShowDialog until the
    ''' preview is closed, so callers resume only after the user leaves the preview.
    ''' </summary>
    Sub ShowPreview(ByVal report As XtraReport)

        ' Borderless, topmost 300x25 window that holds only a progress bar; ReflectorBar links
        ' that bar to the printing system's progress while the document is created.
        Dim objFrm As XtraForm = New XtraForm
        objFrm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        objFrm.Size = New Size(300, 25)
        objFrm.ShowInTaskbar = False
        objFrm.StartPosition = FormStartPosition.CenterScreen
        objFrm.TopMost = True
        Dim progressbarcontrol As New ProgressBarControl()
        Dim reflector As New ReflectorBar(progressbarcontrol)
        objFrm.Controls.Add(progressbarcontrol)
        progressbarcontrol.Dock = DockStyle.Fill
        objFrm.Show()
        Refresh()
        Try
            blnChargementReport = True
            report.PrintingSystem.ProgressReflector = DirectCast(reflector, DevExpress.XtraPrinting.ProgressReflector)
            ' For the two interactive report types, setting the shared flag makes the block below
            ' skip the first CreateDocument and clear the flag again. Their document is built once
            ' at the end, after the editors have pushed their values into the report. For any
            ' other type, creation is skipped only when the flag was already true on entry, and it
            ' is cleared for the next call.
            If report.GetType().ToString() = GetType(XR_REL_EvolutionSoldes).ToString() OrElse report.GetType().ToString() = GetType(XR_REL_Quota).ToString() Then
                Impression.blnProvientDePlusieursFichiers = True
            End If
            If Not Impression.blnProvientDePlusieursFichiers Then
                report.CreateDocument()
            Else
                Impression.blnProvientDePlusieursFichiers = False
            End If
            ObjReport = report
            ' Matches on the full type name, so a report of a derived class falls into Case Else
            ' and gets no extra toolbar.
            Select Case report.GetType().ToString()
                Case GetType(XR_REL_EvolutionSoldes).ToString()
                    With PrintBarManager1
                        .BeginUpdate()
                        BarEvolutionSolde.OptionsBar.Hidden = False
                        BarEvolutionSolde.Visible = True
                        BarQuotasPeriodeEtAffichage.OptionsBar.Hidden = True
                        BarQuotasSocieteEtDevise.OptionsBar.Hidden = True
                        .EndUpdate()
                    End With
                    ' Copies the report's range into the editors. The earliest allowed end is one
                    ' day after DateMinCalcul: if DateMinCalcul is day D, the start may go back to
                    ' D and the end only to D+1.
                    beiEvolutionDateDebut.EditValue = DirectCast(ObjReport, XR_REL_EvolutionSoldes).dateDebut
                    beiEvolutionDateFin.EditValue = DirectCast(ObjReport, XR_REL_EvolutionSoldes).dateFin
                    rideDateDebut.MinValue = DirectCast(ObjReport, XR_REL_EvolutionSoldes).DateMinCalcul
                    rideDateFin.MinValue = DirectCast(ObjReport, XR_REL_EvolutionSoldes).DateMinCalcul.AddDays(1)
                    beiEvolutionAfficherSoldesConnus.EditValue = DirectCast(ObjReport, XR_REL_EvolutionSoldes).blnAfficherUniquementSoldesConnus
                    ' Runs the check box handler by hand with the current value, so the enabled
                    ' state of the date editors matches the report. blnChargementReport is still
                    ' true here, so its refresh call is skipped.
                    riceEvolutionAfficherSoldesConnus_EditValueChanging(riceEvolutionAfficherSoldesConnus, New ChangingEventArgs(True, beiEvolutionAfficherSoldesConnus.EditValue))
                Case GetType(XR_REL_Quota).ToString()
                    With PrintBarManager1
                        .BeginUpdate()
                        BarQuotasPeriodeEtAffichage.OptionsBar.Hidden = False
                        BarQuotasPeriodeEtAffichage.Visible = True
                        BarQuotasSocieteEtDevise.OptionsBar.Hidden = False
                        BarQuotasSocieteEtDevise.Visible = True
                        BarEvolutionSolde.OptionsBar.Hidden = True
                        BarEvolutionSolde.Visible = False
                        .EndUpdate()
                    End With
                    RemplirCombo()
                    InitialiserQuotas()
                Case Else
                    With PrintBarManager1
                        .BeginUpdate()
                        BarQuotasPeriodeEtAffichage.OptionsBar.Hidden = True
                        BarQuotasSocieteEtDevise.OptionsBar.Hidden = True
                        BarEvolutionSolde.OptionsBar.Hidden = True
                        BarQuotasPeriodeEtAffichage.Visible = False
                        BarQuotasSocieteEtDevise.Visible = False
                        BarEvolutionSolde.Visible = False
                        .EndUpdate()
                    End With
            End Select


            ' The document was created before this line only for non-interactive reports; the two
            ' others are built below, after the flag is cleared, so later editor changes trigger
            ' rebuilds.
            PrintControl1.PrintingSystem = ObjReport.PrintingSystem
            ObjReport.ShowPreviewMarginLines = False
            blnChargementReport = False


            If report.GetType().ToString() = GetType(XR_REL_EvolutionSoldes).ToString() OrElse report.GetType().ToString() = GetType(XR_REL_Quota).ToString() Then
                report.CreateDocument()
            End If

        Finally
            ' Runs even if document creation throws, so the progress window never stays open.
            ' ObjReport can still be Nothing when the failure happens before it is assigned.
            If Not IsNothing(ObjReport) Then
                ObjReport.PrintingSystem.ResetProgressReflector()
            End If
            objFrm.Close()
            objFrm.Dispose()
            report.PrintingSystem.ProgressReflector = Nothing
        End Try

        ' Lets pending messages, such as the progress window closing, be processed before the
        ' modal loop starts.
        Application.DoEvents()
        Me.ShowDialog()

    End Sub

    Private Sub FormImpressionDevExpress_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            Close()
        End If

    End Sub

    ''' <summary>
    ''' Finds the bar that owns the pressed link. A link with no bar of its own, such as an item
    ''' inside a dropdown, falls back to the bar of the owner item's first link. Pressing anything
    ''' on the evolution bar rebuilds that report; the two quota bars have no action.
    ''' </summary>
    Private Sub PrintBarManager1_PressedLinkChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.HighlightedLinkChangedEventArgs) Handles PrintBarManager1.PressedLinkChanged
        Dim strBarCLic As String
        If Not IsNothing(e.Link) Then
            strBarCLic = ""
            If (IsNothing(e.Link.Bar)) Then
                If Not IsNothing(e.Link.OwnerItem) AndAlso e.Link.OwnerItem.Links.Count > 0 AndAlso Not e.Link.OwnerItem.Links.Item(0).Bar Is Nothing Then
                    strBarCLic = e.Link.OwnerItem.Links.Item(0).Bar.BarName
                End If
            Else
                strBarCLic = e.Link.Bar.BarName
            End If

            Select Case strBarCLic
                Case BarEvolutionSolde.BarName
                    RefreshDataEvolutionSoldes()
                Case BarQuotasPeriodeEtAffichage.BarName
                Case BarQuotasSocieteEtDevise.BarName
            End Select
        End If

    End Sub

    ''' <summary>
    ''' The optional dates default to Nothing, which for Date is Date.MinValue, and then the editor
    ''' value is used. The changing handlers pass the new value because the editor still holds the
    ''' old one during EditValueChanging. For example, a new start arrives as dtDebut while the end
    ''' is read from beiEvolutionDateFin.
    ''' </summary>
    Private Sub RefreshDataEvolutionSoldes(Optional ByVal dtDebut As Date = Nothing, _
                                           Optional ByVal dtFin As Date = Nothing)
        If Not blnChargementReport Then
            If dtDebut = Nothing Then
                DirectCast(ObjReport, XR_REL_EvolutionSoldes).dateDebut = CDate(beiEvolutionDateDebut.EditValue)
            Else
                DirectCast(ObjReport, XR_REL_EvolutionSoldes).dateDebut = dtDebut
            End If
            If dtFin = Nothing Then
                DirectCast(ObjReport, XR_REL_EvolutionSoldes).dateFin = CDate(beiEvolutionDateFin.EditValue)
            Else
                DirectCast(ObjReport, XR_REL_EvolutionSoldes).dateFin = dtFin
            End If
            DirectCast(ObjReport, XR_REL_EvolutionSoldes).CreateDocument()
        End If
    End Sub

    ''' <summary>
    ''' Button 2 moves the end forward one day with no upper check here. Button 1 moves it back only
    ''' when it is at least one calendar day after MinValue and still after the start. With MinValue
    ''' at D+1, an end of D+2 gives DateDiff 1 and becomes D+1; an end of D+1 gives 0 and stays.
    ''' </summary>
    Private Sub rideDateFin_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles rideDateFin.ButtonClick
        If e.Button.Index = rideDateFin.Buttons.Item(2).Index Then
            'Incrémenter de 1 jour la date fin
            beiEvolutionDateFin.EditValue = DirectCast(beiEvolutionDateFin.EditValue, Date).AddDays(1)
        ElseIf e.Button.Index = rideDateFin.Buttons.Item(1).Index Then
            'Décrementer de 1 jour la date fin tout en vérifiant que la date fin ne soit pas plus petite que la date minimum
            If DateDiff(DateInterval.Day, rideDateFin.MinValue, CDate(beiEvolutionDateFin.EditValue)) > 0 AndAlso CDate(beiEvolutionDateFin.EditValue) > CDate(beiEvolutionDateDebut.EditValue) Then
                beiEvolutionDateFin.EditValue = DirectCast(beiEvolutionDateFin.EditValue, Date).AddDays(-1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The increment is refused once the start reaches the end, so spinning cannot push the start
    ''' past the end date; the decrement stops at MinValue.
    ''' </summary>
    Private Sub rideDateDebut_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles rideDateDebut.ButtonClick
        If e.Button.Index = rideDateDebut.Buttons.Item(2).Index Then
            'Incrémenter de 1 jour la date début
            If CDate(beiEvolutionDateDebut.EditValue) < CDate(beiEvolutionDateFin.EditValue) Then
                beiEvolutionDateDebut.EditValue = DirectCast(beiEvolutionDateDebut.EditValue, Date).AddDays(1)
            End If
        ElseIf e.Button.Index = rideDateDebut.Buttons.Item(1).Index Then
            'Décrementer de 1 jour la date début tout en vérifiant que la date début ne soit pas plus petite que la date minimum
            If DateDiff(DateInterval.Day, rideDateDebut.MinValue, CDate(beiEvolutionDateDebut.EditValue)) > 0 Then
                beiEvolutionDateDebut.EditValue = DirectCast(beiEvolutionDateDebut.EditValue, Date).AddDays(-1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' A start later than the current end is cancelled so the editor keeps its old value; an equal
    ''' date is accepted and rebuilds the report with the new start.
    ''' </summary>
    Private Sub rideDateDebut_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles rideDateDebut.EditValueChanging
        If DirectCast(e.NewValue, Date) > DirectCast(beiEvolutionDateFin.EditValue, Date) Then
            e.Cancel = True
            Exit Sub
        End If
        RefreshDataEvolutionSoldes(CDate(e.NewValue))
    End Sub
    ''' <summary>
    ''' Mirror of the start check: an end before the start is cancelled, otherwise the report is
    ''' rebuilt with the new end passed as dtFin.
    ''' </summary>
    Private Sub rideDateFin_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles rideDateFin.EditValueChanging
        If DirectCast(e.NewValue, Date) < DirectCast(beiEvolutionDateDebut.EditValue, Date) Then
            e.Cancel = True
            Exit Sub
        End If
        RefreshDataEvolutionSoldes(dtFin:=CDate(e.NewValue))
    End Sub

    ''' <summary>
    ''' When checked, the dates are locked and set to the report's full computed range,
    ''' DateMinCalcul to DateMaxCalcul. When unchecked, the dates are only re-enabled and keep their
    ''' values. The flag is written to the report before the rebuild so the new document uses it.
    ''' </summary>
    Private Sub riceEvolutionAfficherSoldesConnus_EditValueChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles riceEvolutionAfficherSoldesConnus.EditValueChanging
        If DirectCast(e.NewValue, Boolean) Then
            beiEvolutionDateDebut.Enabled = False
            beiEvolutionDateFin.Enabled = False
            beiEvolutionDateDebut.EditValue = DirectCast(ObjReport, XR_REL_EvolutionSoldes).DateMinCalcul
            beiEvolutionDateFin.EditValue = DirectCast(ObjReport, XR_REL_EvolutionSoldes).DateMaxCalcul

        Else
            beiEvolutionDateDebut.Enabled = True
            beiEvolutionDateFin.Enabled = True
        End If
        DirectCast(ObjReport, XR_REL_EvolutionSoldes).blnAfficherUniquementSoldesConnus = DirectCast(e.NewValue, Boolean)
        RefreshDataEvolutionSoldes()
    End Sub

End Class
