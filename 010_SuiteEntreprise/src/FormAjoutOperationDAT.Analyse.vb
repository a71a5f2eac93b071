Partial Class FormAjoutOperationDAT

    ''' <summary>
    ''' Starts the analysis of the placement account's forecast over the deposit's term (from the
    ''' last statement's balance and the later entries): TimerAnalyse shows its progress, then
    ''' whether the lowest balance covers the capital. An analysis still running is stopped first.
    ''' </summary>
    Private Sub AnalysePrevisionnel()
        If Me.LookUpEditGroupe.EditValue Is Nothing OrElse Me.LookUpEditGroupe.GetColumnValue("DOS_CPT_PLACEMENT") Is Nothing Then Exit Sub
        If Me.threadManager IsNot Nothing AndAlso Me.threadManager.IsAlive Then Me.threadManager.Abort()
        If Me.dtEcritures Is Nothing Then Me.dtEcritures = New DataTable
        Dim dtFin As Date = Today.AddDays(Trésorerie.NbPasToJour(Convert.ToInt32(Me.SpinEditNbDuree.Value), Trésorerie.PasToSQL(Me.ComboBoxEditPasDuree.SelectedIndex)))
        Me.threadAnalyse = New ThreadAnalysePrevisionnel(Me.LookUpEditGroupe.GetColumnValue("DOS_CPT_PLACEMENT").ToString(), Today, Me.decMontantDecouvert, Me.decLastSolde,
                                                         Me.dtDateDernierReleve, dtFin, Me.dtEcritures)
        Me.threadManager = New System.Threading.Thread(AddressOf Me.threadAnalyse.ThreadLoop)
        Me.threadManager.IsBackground = True
        Me.threadManager.Start()
        Me.TimerAnalyse.Start()
    End Sub

End Class
