' Checks the bank statements of the chosen accounts for consistency and offers a correction for
' each problem found. A worker thread (ThreadControl.ThreadLoop) walks each account's statements
' in date order. It collects ErreurCoherence entries for balance mismatches, same-day statements,
' duplicates, date gaps and, on request, entries linked to no statement. A timer on the UI thread
' copies each new entry into the grid's table and moves the progress bar. A row's correction
' button acts on the message text, then runs the check again; duplicates can also be purged in
' bulk by a background worker, and every account changed is queued for a balance recalculation
' when the form closes.
Imports TurboDLL.AccesModules
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.Releve
Imports System.Threading
Imports DevExpress.XtraEditors

Public Class FormReleveControlCoherence

#Region "Declaration des variables"


    ''' <summary>
    ''' One problem found by the scan. The meaning of the dates, amount and number depends on the
    ''' kind of problem, as described on each field.
    ''' </summary>
    Private Structure ErreurCoherence
        Public strDosCode As String
        Public strMessage As String
        ''' <summary>
        ''' Start of the faulty statement; for a date gap, the end date of the previous statement
        ''' instead.
        ''' </summary>
        Public dtDateDebut As DateTime
        ''' <summary>
        ''' End of the faulty statement; for a date gap, the start date of the next statement, so
        ''' the pair spans the missing period. Manual entries leave it at Nothing.
        ''' </summary>
        Public dtDateFin As DateTime
        ''' <summary>
        ''' Amount that would balance the statement: the negative of (entry sum + start balance −
        ''' end balance). For a date gap, the balance jump across the gap. Zero for the kinds the
        ''' correction handler deletes or inserts without an amount.
        ''' </summary>
        Public decDiff As Decimal
        ''' <summary>
        ''' Usually the statement's REL_NUM. It is "-1" for a date gap, which tells the correction
        ''' handler to insert a new statement. For a manual entry it holds the entry's ECR_NUM.
        ''' </summary>
        Public strNumReleve As String
        ''' <summary>
        ''' For a date gap this is the previous statement's end balance, which becomes the start
        ''' balance of any statement inserted to fill the gap.
        ''' </summary>
        Public decSoldeDebut As Decimal
        Public strDevise As String

        Public Sub New(ByVal strDosCodePP As String, _
                       ByVal strMessagePP As String, _
                       ByVal dtDateDebutPP As DateTime, _
                       ByVal dtDateFinPP As DateTime, _
                       ByVal decDiffPP As Decimal, _
                       ByVal strNumRelevePP As String, _
                       ByVal decSoldeDebutPP As Decimal, _
                       ByVal strDevisePP As String)
            strDosCode = strDosCodePP
            strMessage = strMessagePP
            dtDateDebut = dtDateDebutPP
            dtDateFin = dtDateFinPP
            decDiff = decDiffPP
            strNumReleve = strNumRelevePP
            decSoldeDebut = decSoldeDebutPP
            strDevise = strDevisePP
        End Sub
    End Structure


    ''' <summary>
    ''' Statements detected as duplicates, with the RELEVE schema. The worker thread fills it and
    ''' bgwSupprimerDoublons empties the database of them. Being Shared, it is common to all open
    ''' instances of the form, and only ChargerDTDoublons (at load) replaces it with an empty table.
    ''' </summary>
    Private Shared dtDoublons As DataTable
    ''' <summary>
    ''' Accounts for the account lookup, with a "- TOUS -" row of DOS_CODE -1 at the top. Its
    ''' RowFilter follows the selected company, so walking it yields only that company's accounts.
    ''' </summary>
    Private dvCompte As DataView
    ''' <summary>
    ''' Companies for the company lookup, with a "- TOUTES -" row of SOC_CODE -1 at the top. The
    ''' grid's group rows also read company names from it.
    ''' </summary>
    Private dvSociete As DataView
    ''' <summary>
    ''' Set while one lookup changes the other, so the account handler does not react to changes the
    ''' company handler causes.
    ''' </summary>
    Private blnLoading As Boolean = False

    ''' <summary>
    ''' Worker thread running threadControlcls.ThreadLoop. TimerControl_Tick polls IsAlive to know
    ''' when the scan is over.
    ''' </summary>
    Private threadManager As Thread
    ''' <summary>
    ''' Shared between the worker and the UI: the worker appends to lstErreur and increments
    ''' intNbReleveDone, and the timer reads both while the scan runs.
    ''' </summary>
    Private threadControlcls As ThreadControl

    ''' <summary>
    ''' Grid source rebuilt empty at each check. Its row count doubles as the index of the next
    ''' lstErreur entry still to copy.
    ''' </summary>
    Private dtResultats As DataTable

    ''' <summary>
    ''' DOS_CODE of every account whose statements or entries were changed. Its balances are
    ''' recalculated in FormClosing; an account appears at most once.
    ''' </summary>
    Private lstCompteARecalculer As New List(Of String)
#End Region

#Region "Initialisation"

    Public Sub New()
        InitializeComponent()

        ' Icon and logo come from shared resources; the second logo is shown only when the global
        ' flag asks for it.
        Me.Icon = General.IconeSuiteEntreprise
        Me.Logo.Image = General.LogoSuiteEntreprise

        If TurboDLL.General.gblnAfficherLogoTurbo Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If
        imgLogoTurbo.Size = New Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = General.LogoTurbo

        GeneralRechercherControlATraduire(Me)

        ' The check button's handler has no Handles clause, so it is wired here. PerformClick
        ' after the bulk purge reaches it through this handler.
        AddHandler SimpleButtonContrôler.Click, AddressOf SimpleButtonContrôler_Click
    End Sub


    ''' <summary>
    ''' Runs the scan off the UI thread. The constructor takes the comma-separated DOS_CODE list
    ''' that is placed directly inside the SQL IN clauses, and whether entries with no statement
    ''' should be reported too.
    ''' </summary>
    Private Class ThreadControl

        Private lstDosCode As New List(Of String)
        Private strDosCodes As String
        Private blnInclureEcrRelManuelle As Boolean = False

        ''' <summary>
        ''' Public so the timer can read progress and errors while the loop is running. Both only
        ''' grow during a scan.
        ''' </summary>
        Public intNbReleveDone As Integer = 0
        Public lstErreur As New List(Of ErreurCoherence)

        Public Sub New(ByVal strDosCode As String, ByVal blnInclureEcrRelMan As Boolean)
            strDosCodes = strDosCode
            ' The list is split on commas, but the queries below use the joined string as given.
            lstDosCode.AddRange(strDosCode.Split(","c))
            blnInclureEcrRelManuelle = blnInclureEcrRelMan
        End Sub

        ''' <summary>
        ''' Statements of type 0 are read ordered by account, then start date, so each account's
        ''' statements arrive consecutively and chronologically. The first statement of an account
        ''' is only checked against its entry sum. Each later statement is tested in a fixed
        ''' priority order: same-day, duplicate, date gap, balance link, then entry sum. At most one
        ''' of these problems is recorded per statement.
        ''' </summary>
        Public Sub ThreadLoop()
            Dim strDosCodeEncours As String = ""
            ' Despite its name, after each row this holds the previous statement's end date (set
            ' at the bottom of the loop). It is only compared from the second statement of an
            ' account onward.
            Dim dtDateDebutEncours As DateTime = Nothing
            ' End balance of the previous statement of the same account, carried across
            ' iterations.
            Dim decSoldeFinPrec As Decimal
            Dim dt As DataTable

            dt = RecupererDonneesBase("SELECT * FROM RELEVE WHERE DOS_CODE IN ( " & strDosCodes & " ) AND REL_TYPE_RELEVE = 0 ORDER BY DOS_CODE ASC, REL_DATE_DEBUT ASC", ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)
            For Each row As DataRow In dt.Rows

                ' A change of DOS_CODE means this row is the account's first statement, with no
                ' predecessor to compare against.
                If strDosCodeEncours <> row("DOS_CODE").ToString Then

                    strDosCodeEncours = row("DOS_CODE").ToString


                    ' Cas premier relevé du compte
                    ' On vérifie que la somme des écritures correspond à la différence entre le solde debut et le solde fin
                    Dim drSomEcr As DataRow = RecupererDonneesDataRow("SELECT SUM(ECR_MONTANT_TRANSMIS) FROM ECRITURE WHERE ECR_COMMENTAIRE = 0 AND ECR_PREV = 0 AND ECR_05 = 0 AND REL_NUM = " & row("REL_NUM").ToString, _
                                                                      ListeModule.ModuleReleve.BDD, Nothing, True, -1, Nothing, Nothing)
                    ' The sum query counts realised entries only (not forecast or comment ones).
                    ' If it returns no row at all, the statement is not checked.
                    If drSomEcr IsNot Nothing AndAlso Not drSomEcr.IsNull(0) Then
                        Dim decSomEcr As Decimal = CDec(drSomEcr(0))
                        ' Example: start 100, entries +30, end 140 gives dec = 30 + 100 − 140 =
                        ' −10. The message shows −10, and decDiff is stored as +10, the entry
                        ' amount that would balance the statement.
                        Dim dec As Decimal = decSomEcr + CDec(row("REL_SOLDE_DEBUT")) - CDec(row("REL_SOLDE_FIN"))
                        ' Rounding to 5 places keeps residues too small to matter from being
                        ' reported as errors.
                        If Math.Round(dec, 5) <> 0 Then
                            lstErreur.Add(New ErreurCoherence(strDosCodeEncours, _
                                                              "Erreur de " & FormaterMontant(Math.Round(dec, 5), 2) & " dans le relevé du " & CDate(row("REL_DATE_DEBUT")).ToShortDateString & " au " & CDate(row("REL_DATE_FIN")).ToShortDateString, _
                                                              row("REL_DATE_DEBUT"), _
                                                              row("REL_DATE_FIN"), _
                                                              -1 * Math.Round(dec, 5), _
                                                              row("REL_NUM").ToString, _
                                                              row("REL_SOLDE_DEBUT"), _
                                                              row("REL_DEVISE").ToString))
                        End If

                    ElseIf drSomEcr IsNot Nothing AndAlso drSomEcr.IsNull(0) Then
                        ' A statement with no entries must have equal start and end balances;
                        ' otherwise the whole difference is reported.
                        Dim dec As Decimal = CDec(row("REL_SOLDE_DEBUT")) - CDec(row("REL_SOLDE_FIN"))
                        If Math.Round(dec, 5) <> 0 Then
                            lstErreur.Add(New ErreurCoherence(strDosCodeEncours, _
                                                              "Erreur de " & FormaterMontant(Math.Round(dec, 5), 2) & " dans le relevé du " & CDate(row("REL_DATE_DEBUT")).ToShortDateString & " au " & CDate(row("REL_DATE_FIN")).ToShortDateString, _
                                                              row("REL_DATE_DEBUT"), _
                                                              row("REL_DATE_FIN"), _
                                                              -1 * Math.Round(dec, 5), _
                                                              row("REL_NUM").ToString, _
                                                              row("REL_SOLDE_DEBUT"), _
                                                              row("REL_DEVISE").ToString))
                        End If
                    End If

                Else

                    ' Dates are compared as short date strings, so times of day are ignored: a
                    ' statement that starts and ends on the same calendar day is flagged.
                    If CDate(row("REL_DATE_FIN")).ToShortDateString = CDate(row("REL_DATE_DEBUT")).ToShortDateString Then
                        ' Pb intraday
                        lstErreur.Add(New ErreurCoherence(strDosCodeEncours, _
                                                          "Relevé intraday détecté au " & CDate(row("REL_DATE_DEBUT")).ToShortDateString, _
                                                          row("REL_DATE_DEBUT"), _
                                                          row("REL_DATE_FIN"), _
                                                          0, _
                                                          CInt(row("REL_NUM")), _
                                                          0, _
                                                          "EUR"))

                    ElseIf dtDateDebutEncours.ToShortDateString = CDate(row("REL_DATE_FIN")).ToShortDateString Then

                        ' Si 2 relevé dans la même journée
                        dtDoublons.ImportRow(row)
                        ' The previous statement ended on the same day this one ends, so the row
                        ' is treated as a duplicate. It is also copied into dtDoublons for the
                        ' bulk purge.
                        lstErreur.Add(New ErreurCoherence(strDosCodeEncours, _
                                                          "Doublon détecté : relevé du " & CDate(row("REL_DATE_DEBUT")).ToShortDateString & " au " & CDate(row("REL_DATE_FIN")).ToShortDateString, _
                                                          row("REL_DATE_DEBUT"), _
                                                          row("REL_DATE_FIN"), _
                                                          0, _
                                                          row("REL_NUM").ToString, _
                                                          row("REL_SOLDE_DEBUT"), _
                                                          row("REL_DEVISE").ToString))
                    ElseIf dtDateDebutEncours.ToShortDateString <> CDate(row("REL_DATE_DEBUT")).ToShortDateString Then
                        ' Pb de dates
                        Dim decop As Decimal = CDec(row("REL_SOLDE_DEBUT")) - decSoldeFinPrec
                        ' A gap or overlap: the previous statement did not end on the day this one
                        ' starts. Example: previous statement ends on the 10th at 1000 and this
                        ' one starts on the 12th at 1250. The record then spans the 10th to the
                        ' 12th, has diff 250, number −1 and start balance 1000.
                        lstErreur.Add(New ErreurCoherence(strDosCodeEncours, _
                                                          "Date incohérente : saut du " & dtDateDebutEncours & " au " & CDate(row("REL_DATE_DEBUT")).ToShortDateString, _
                                                          dtDateDebutEncours, _
                                                          row("REL_DATE_DEBUT"), _
                                                          decop, _
                                                          -1, _
                                                          decSoldeFinPrec, _
                                                          row("REL_DEVISE").ToString))
                    ElseIf decSoldeFinPrec <> CDec(row("REL_SOLDE_DEBUT")) Then
                        ' Pb de solde
                        lstErreur.Add(New ErreurCoherence(strDosCodeEncours, _
                                                          "Solde incohérent entre le relevé du " & CDate(row("REL_DATE_DEBUT")).ToShortDateString & " et son précédent", _
                                                          row("REL_DATE_DEBUT"), _
                                                          row("REL_DATE_FIN"), _
                                                          0, _
                                                          row("REL_NUM").ToString, _
                                                          row("REL_SOLDE_DEBUT"), _
                                                          row("REL_DEVISE").ToString))
                    Else

                        ' Same entry-sum check as for the first statement, reached only when the
                        ' dates and the balance link with the previous statement are consistent.
                        Dim drSomEcr As DataRow = RecupererDonneesDataRow("SELECT SUM(ECR_MONTANT_TRANSMIS) FROM ECRITURE WHERE ECR_COMMENTAIRE = 0 AND ECR_PREV = 0 AND ECR_05 = 0 AND REL_NUM = " & row("REL_NUM").ToString, _
                                                                          ListeModule.ModuleReleve.BDD, Nothing, True, -1, Nothing, Nothing)
                        If drSomEcr IsNot Nothing AndAlso Not drSomEcr.IsNull(0) Then
                            Dim decSomEcr As Decimal = CDec(drSomEcr(0))
                            Dim dec As Decimal = decSomEcr + CDec(row("REL_SOLDE_DEBUT")) - CDec(row("REL_SOLDE_FIN"))
                            If Math.Round(dec, 5) <> 0 Then
                                lstErreur.Add(New ErreurCoherence(strDosCodeEncours, _
                                                                  "Erreur de " & FormaterMontant(Math.Round(dec, 5), 2) & " dans le relevé du " & CDate(row("REL_DATE_DEBUT")).ToShortDateString & " au " & CDate(row("REL_DATE_FIN")).ToShortDateString, _
                                                                  row("REL_DATE_DEBUT"), _
                                                                  row("REL_DATE_FIN"), _
                                                                  -1 * Math.Round(dec, 5), _
                                                                  row("REL_NUM").ToString, _
                                                                  row("REL_SOLDE_DEBUT"), _
                                                                  row("REL_DEVISE").ToString))
                            End If

                        ElseIf drSomEcr IsNot Nothing AndAlso drSomEcr.IsNull(0) Then
                            Dim dec As Decimal = CDec(row("REL_SOLDE_DEBUT")) - CDec(row("REL_SOLDE_FIN"))
                            If Math.Round(dec, 5) <> 0 Then
                                lstErreur.Add(New ErreurCoherence(strDosCodeEncours, _
                                                                  "Erreur de " & FormaterMontant(Math.Round(dec, 5), 2) & " dans le relevé du " & CDate(row("REL_DATE_DEBUT")).ToShortDateString & " au " & CDate(row("REL_DATE_FIN")).ToShortDateString, _
                                                                  row("REL_DATE_DEBUT"), _
                                                                  row("REL_DATE_FIN"), _
                                                                  -1 * Math.Round(dec, 5), _
                                                                  row("REL_NUM").ToString, _
                                                                  row("REL_SOLDE_DEBUT"), _
                                                                  row("REL_DEVISE").ToString))
                            End If
                        End If
                    End If

                End If

                ' Updated for every row, including flagged ones, so the next statement is always
                ' compared with the one just before it, even when that one was a duplicate.
                decSoldeFinPrec = row("REL_SOLDE_FIN")
                dtDateDebutEncours = row("REL_DATE_FIN")
                ' Progress counter read by TimerControl_Tick as the progress bar value.
                intNbReleveDone += 1
            Next

            ' On vérifie les écritures non rattachées (réalisées manuelle seulement)
            If blnInclureEcrRelManuelle Then
                ' Realised entries of the selected accounts that belong to no statement. Each one
                ' is reported with its ECR_NUM in the statement-number slot, which the correction
                ' handler uses to delete it.
                dt = RecupererDonneesBase("SELECT * FROM ECRITURE WHERE DOS_CODE IN ( " & strDosCodes & " ) AND REL_NUM IS NULL AND ECR_PREV = 0 AND ECR_COMMENTAIRE = 0 AND ECR_05 = 0 ORDER BY DOS_CODE ASC", ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)
                For Each row As DataRow In dt.Rows
                    lstErreur.Add(New ErreurCoherence(row("DOS_CODE"), _
                                                          "Ecriture réalisée manuelle de " & FormaterMontant(row("ECR_MONTANT_TRANSMIS"), 2) & " " & _
                                                          If(IsEmpty(row("ECR_DEVISE_TRANSMISE"), True), "EUR", TransformeCStr(row("ECR_DEVISE_TRANSMISE"), False, True)) & " au " & _
                                                          FormaterDate(CDate(row("ECR_DATEVAL")), False), _
                                                          CDate(row("ECR_DATEVAL")), _
                                                          Nothing, _
                                                          0, _
                                                          row("ECR_NUM"), _
                                                          0, _
                                                          ""))
                Next
            End If

        End Sub

    End Class

#End Region

#Region "Private Sub Form"


    ''' <summary>
    ''' For each duplicate, the entries of the extra statements are deleted first, then the
    ''' statements themselves. The subquery finds those entries through RELEVE, so reversing the
    ''' order would leave them orphaned. Of the statements sharing the account and both dates, the
    ''' one with the lowest REL_NUM is kept. A failure on one row is reported and the loop moves to
    ''' the next.
    ''' </summary>
    Private Sub bgwSupprimerDoublons_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwSupprimerDoublons.DoWork

        Dim intPourcentageEncours As Integer

        ' The step is 100 divided by the row count, converted to Integer. With 3 duplicates it is
        ' 33, so 0, 33 and 66 are reported. The click handler refuses an empty table, so the count
        ' is never zero here.
        Dim intPourcentage As Integer = 100 / dtDoublons.Rows.Count
        intPourcentageEncours = 0
        For Each row As DataRow In dtDoublons.Rows

            Try

                ' Progress is reported before the row is processed, so the last value sent is
                ' below 100.
                bgwSupprimerDoublons.ReportProgress(intPourcentageEncours)

                intPourcentageEncours += intPourcentage

                Dim strReq As String = "DELETE FROM ECRITURE WHERE REL_NUM IN(SELECT REL_NUM FROM RELEVE WHERE DOS_CODE = {0} AND REL_DATE_DEBUT = {1} AND REL_DATE_FIN = {2} AND REL_NUM NOT IN (SELECT MIN(REL_NUM) FROM RELEVE WHERE DOS_CODE = {3} AND REL_DATE_DEBUT = {4} AND REL_DATE_FIN = {5}))"
                Dim strSQL As String = String.Format(strReq, row("DOS_CODE").ToString, FormaterDate(CDate(row("REL_DATE_DEBUT")), False), FormaterDate(CDate(row("REL_DATE_FIN")), False), row("DOS_CODE").ToString, FormaterDate(CDate(row("REL_DATE_DEBUT")), False), FormaterDate(CDate(row("REL_DATE_FIN")), False))
                ExecuterRequete(strSQL, ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)

                strReq = "DELETE FROM RELEVE WHERE DOS_CODE = {0} AND REL_DATE_DEBUT = {1} AND REL_DATE_FIN = {2} AND REL_NUM NOT IN (SELECT MIN(REL_NUM) FROM RELEVE WHERE DOS_CODE = {3} AND REL_DATE_DEBUT = {4} AND REL_DATE_FIN = {5})"
                strSQL = String.Format(strReq, row("DOS_CODE").ToString, FormaterDate(CDate(row("REL_DATE_DEBUT")), False), FormaterDate(CDate(row("REL_DATE_FIN")), False), row("DOS_CODE").ToString, FormaterDate(CDate(row("REL_DATE_DEBUT")), False), FormaterDate(CDate(row("REL_DATE_FIN")), False))
                ExecuterRequete(strSQL, ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)

                ' The account's balances must be recalculated after its statements are deleted;
                ' see FormClosing.
                If Not lstCompteARecalculer.Contains(row("DOS_CODE").ToString) Then lstCompteARecalculer.Add(row("DOS_CODE").ToString)

            Catch ex As Exception
                ' A progress value of −1 carries an error message instead of a percentage;
                ' ProgressChanged shows it in a message box.
                bgwSupprimerDoublons.ReportProgress(-1, "Erreur lors de la suppression de doublons : " & ex.Message)
            End Try

        Next

    End Sub

    ''' <summary>
    ''' Runs on the UI thread. Values from 0 to 100 move the bar and −1 with a message shows an
    ''' error; any other value is ignored.
    ''' </summary>
    Private Sub bgwSupprimerDoublons_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwSupprimerDoublons.ProgressChanged
        If Not IsEmpty(e.ProgressPercentage, True) AndAlso e.ProgressPercentage >= 0 AndAlso e.ProgressPercentage <= 100 Then
            ProgressBarControl.Value = e.ProgressPercentage
        ElseIf e.ProgressPercentage = -1 AndAlso e.UserState IsNot Nothing Then
            XtraMessageBox.Show(CStr(e.UserState), "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Runs the check again so the grid no longer lists the purged duplicates, then restores the
    ''' controls hidden or disabled by the click.
    ''' </summary>
    Private Sub bgwSupprimerDoublons_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwSupprimerDoublons.RunWorkerCompleted
        SimpleButtonContrôler.PerformClick()
        MarqueeProgressBarControl1.Visible = False
        sbSupprimerDoublons.Enabled = True
    End Sub

    ''' <summary>
    ''' Starts the bulk purge of the duplicates gathered by the last scan(s). The button stays
    ''' disabled until the worker completes, so two purges cannot overlap.
    ''' </summary>
    Private Sub sbSupprimerDoublons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbSupprimerDoublons.Click

        If dtDoublons Is Nothing OrElse dtDoublons.Rows.Count = 0 Then
            XtraMessageBox.Show("Aucun doublon à supprimer", "Pas de doublon", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ProgressBarControl.Value = 0

        MarqueeProgressBarControl1.Visible = True
        sbSupprimerDoublons.Enabled = False

        bgwSupprimerDoublons.RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' Runs the check on the accounts chosen (every account, the company's accounts, or the one
    ''' selected, as SetProgressBar counts them): the results table starts empty and is shown in the
    ''' grid grouped by company, and the scan goes on in a worker thread that TimerControl_Tick
    ''' follows until it ends. The corrections call it again to show what is left.
    ''' </summary>
    Private Sub SimpleButtonContrôler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim strListeID As String = ""

        ' Both lookups on −1 means every account. Account on −1 with a company chosen means every
        ' account the filtered dvCompte shows, skipping the −1 row. Otherwise it is the one
        ' selected account.
        If TransformeCInt(LookUpEditComptes.EditValue, 0) = -1 AndAlso TransformeCInt(LookUpEditSocietes.EditValue, 0) = -1 Then
            strListeID = RecupererListeCompleteDOS_CODE(", ", False, False, False)
        ElseIf TransformeCInt(LookUpEditComptes.EditValue, 0) = -1 Then
            For Each row As DataRowView In dvCompte
                If row("DOS_CODE").ToString <> -1 Then
                    If strListeID.Length > 0 Then strListeID &= ","
                    strListeID &= row("DOS_CODE").ToString
                End If
            Next
        Else
            strListeID = TransformeCInt(LookUpEditComptes.EditValue, 0)
        End If
        ' With nothing to check, the results and controls from the last check are left untouched.
        If strListeID = "" Then Exit Sub

        SimpleButtonContrôler.Enabled = False
        GridControlResultats.Visible = False
        lblRes.Visible = False
        lblInfoErreur.Visible = False
        CheckEditToutDeplier.Visible = False

        ' A fresh table resets the copy index used by TimerControl_Tick to zero. Its columns
        ' mirror the ErreurCoherence fields, plus the account name and company looked up per row.
        dtResultats = New DataTable
        dtResultats.Columns.Add("DOS_INTITULE", GetType(String))
        dtResultats.Columns.Add("ERREUR", GetType(String))
        dtResultats.Columns.Add("CORRECTION", GetType(String))
        dtResultats.Columns.Add("DOS_CODE", GetType(String))
        dtResultats.Columns.Add("DATE_DEBUT", GetType(DateTime))
        dtResultats.Columns.Add("DATE_FIN", GetType(DateTime))
        dtResultats.Columns.Add("SOLDE_DEBUT", GetType(Decimal))
        dtResultats.Columns.Add("DIFF", GetType(Decimal))
        dtResultats.Columns.Add("REL_NUM", GetType(String))
        dtResultats.Columns.Add("DEVISE", GetType(String))
        dtResultats.Columns.Add("SOC_CODE", GetType(String))
        GridControlResultats.DataSource = dtResultats

        ' Sets the bar's maximum before the thread starts, because intNbReleveDone begins rising
        ' as soon as the loop runs.
        SetProgressBar()
        threadControlcls = New ThreadControl(strListeID, CheckEditEcrRelMan.Checked)
        threadManager = New Thread(AddressOf threadControlcls.ThreadLoop)
        ' A background thread does not keep the application alive if the form closes during a
        ' scan.
        threadManager.IsBackground = True
        threadManager.Start()
        TimerControl.Enabled = True
        TimerControl.Start()
    End Sub

    ''' <summary>
    ''' Each tick copies the errors added since the last tick, from index dtResultats.Rows.Count
    ''' onward. The grid table therefore grows in step with lstErreur without duplicates. While the
    ''' thread is alive, any exception in a tick is ignored and the next tick resumes from the row
    ''' count. After the thread ends, a final pass copies what is left and restores the controls.
    ''' </summary>
    Private Sub TimerControl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerControl.Tick


        If threadManager.IsAlive Then

            Try
                ProgressBarControl.Value = threadControlcls.intNbReleveDone

                lblInfoErreur.Text = threadControlcls.lstErreur.Count & If(threadControlcls.lstErreur.Count <= 1, " incohérence", " incohérences")

                If threadControlcls.lstErreur.Count = 0 Then Exit Sub

                For i As Integer = dtResultats.Rows.Count To threadControlcls.lstErreur.Count - 1
                    Dim dr As DataRow = dtResultats.NewRow
                    ' Account name and company are read from the database for each error row.
                    dr("DOS_INTITULE") = RecupererDonneeChamp(ListeModule.ModuleSociete.BDD, "DOMICILIATION_SOCIETE", "DOS_INTITULE", "DOS_CODE = " & threadControlcls.lstErreur(i).strDosCode, "", Nothing)
                    dr("ERREUR") = threadControlcls.lstErreur(i).strMessage
                    dr("DOS_CODE") = threadControlcls.lstErreur(i).strDosCode
                    dr("DATE_DEBUT") = threadControlcls.lstErreur(i).dtDateDebut
                    dr("DATE_FIN") = threadControlcls.lstErreur(i).dtDateFin
                    dr("SOLDE_DEBUT") = threadControlcls.lstErreur(i).decSoldeDebut
                    dr("DIFF") = threadControlcls.lstErreur(i).decDiff
                    dr("REL_NUM") = threadControlcls.lstErreur(i).strNumReleve
                    dr("DEVISE") = threadControlcls.lstErreur(i).strDevise

                    Dim strSoc As String = CStr(RecupererDonneeChamp(ListeModule.ModuleSociete.BDD, "DOMICILIATION_SOCIETE", "SOC_CODE", "DOS_CODE = " & threadControlcls.lstErreur(i).strDosCode, "", Nothing))
                    dr("SOC_CODE") = strSoc

                    dtResultats.Rows.Add(dr)
                Next

                GridViewResultats.RefreshData()
                ' New group rows are collapsed by default, so groups are expanded again after each
                ' refresh when the option is checked.
                If CheckEditToutDeplier.Checked Then GridViewResultats.ExpandAllGroups()

            Catch ex As Exception

            End Try
        Else

            ' The thread has finished, so the list no longer changes and this last pass brings the
            ' table to its final state.
            ProgressBarControl.Visible = False
            SimpleButtonContrôler.Enabled = True
            TimerControl.Stop()
            TimerControl.Enabled = False

            lblInfoErreur.Visible = True
            GridControlResultats.Visible = True
            ProgressBarControl.Value = 0
            lblRes.Visible = True
            CheckEditToutDeplier.Visible = True

            lblInfoErreur.Text = threadControlcls.lstErreur.Count & If(threadControlcls.lstErreur.Count <= 1, " incohérence", " incohérences")

            If threadControlcls.lstErreur.Count = 0 Then Exit Sub

            For i As Integer = dtResultats.Rows.Count To threadControlcls.lstErreur.Count - 1
                Dim dr As DataRow = dtResultats.NewRow
                dr("DOS_INTITULE") = RecupererDonneeChamp(ListeModule.ModuleSociete.BDD, "DOMICILIATION_SOCIETE", "DOS_INTITULE", "DOS_CODE = " & threadControlcls.lstErreur(i).strDosCode, "", Nothing)
                dr("ERREUR") = threadControlcls.lstErreur(i).strMessage
                dr("DOS_CODE") = threadControlcls.lstErreur(i).strDosCode
                dr("DATE_DEBUT") = threadControlcls.lstErreur(i).dtDateDebut
                dr("DATE_FIN") = threadControlcls.lstErreur(i).dtDateFin
                dr("SOLDE_DEBUT") = threadControlcls.lstErreur(i).decSoldeDebut
                dr("DIFF") = threadControlcls.lstErreur(i).decDiff
                dr("REL_NUM") = threadControlcls.lstErreur(i).strNumReleve
                dr("DEVISE") = threadControlcls.lstErreur(i).strDevise

                Dim strSoc As String = CStr(RecupererDonneeChamp(ListeModule.ModuleSociete.BDD, "DOMICILIATION_SOCIETE", "SOC_CODE", "DOS_CODE = " & threadControlcls.lstErreur(i).strDosCode, "", Nothing))
                dr("SOC_CODE") = strSoc

                dtResultats.Rows.Add(dr)
            Next
            GridViewResultats.RefreshData()
            If CheckEditToutDeplier.Checked Then GridViewResultats.ExpandAllGroups()
        End If
    End Sub

    ''' <summary>
    ''' The correction column is painted white whatever the row's other appearance settings.
    ''' </summary>
    Private Sub GridViewResultats_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridViewResultats.CustomDrawCell
        If e.Column.FieldName = "CORRECTION" Then
            e.Appearance.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Group rows on SOC_CODE show the company name from dvSociete instead of the raw code. If no
    ''' company matches, or the lookup throws, strSoc keeps its starting text.
    ''' </summary>
    Private Sub GridViewResultats_CustomDrawGroupRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles GridViewResultats.CustomDrawGroupRow

        Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo
        info = e.Info
        If info.Column.FieldName = "SOC_CODE" Then
            Dim strSoc As String = "Société :"
            Try
                For Each row As DataRowView In dvSociete


                    If row("SOC_CODE").ToString = TransformeCStr(info.EditValue, False, True) Then
                        strSoc = row("SOC_NOM").ToString
                        Exit For
                    End If

                Next
            Catch ex As Exception

            End Try

            info.GroupText = "Société : " & strSoc.Trim
        End If

    End Sub

    ''' <summary>
    ''' Applies the correction for the focused row after locking the row's company and then the
    ''' statement group. The action is chosen by the message text produced in ThreadLoop, so
    ''' changing those messages changes which branch runs. When something is changed, the check runs
    ''' again at the end.
    ''' </summary>
    Private Sub RepositoryItemButtonEditCorrection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepositoryItemButtonEditCorrection.Click
        ' The company code is needed both for the lock and for the entry that the last branch
        ' creates.
        Dim intSocCode As Integer = CInt(RecupererDonneeChamp(ListeModule.ModuleSociete.BDD, "DOMICILIATION_SOCIETE", "SOC_CODE", "DOS_CODE = " & GridViewResultats.GetFocusedDataRow()("DOS_CODE").ToString, "DOS_CODE", Nothing))
        Dim blnDoneSomething As Boolean = False
        If ConnexionVerouiller(gintIdUtilisateur, 0, 0, intSocCode, 0, 0, 0, -1) Then

            If ConnexionVerouiller(gintIdUtilisateur, 0, 0, 0, -1, 0, ListeTypeElement.TYPE_RELEVE_GROUPE2, -1) Then

                Dim dr As DataRow = GridViewResultats.GetFocusedDataRow()
                Dim strSql As String
                Dim strReq As String

                ' The scan records same-day statements with diff 0. This deletes every statement
                ' of the account with exactly these dates, together with their entries, entries
                ' first.
                If dr("ERREUR").ToString.Contains("intraday") AndAlso CDec(dr("DIFF")) = 0 Then


                    If AlerteAfficherMessage(EnumAlerte.ptALI_SupprimerReleve, "", "", "") = MsgBoxResult.Yes Then

                        strReq = "DELETE FROM ECRITURE WHERE REL_NUM IN(SELECT REL_NUM FROM RELEVE WHERE DOS_CODE = {0} AND REL_DATE_DEBUT = {1} AND REL_DATE_FIN = {2})"
                        strSql = String.Format(strReq, dr("DOS_CODE").ToString, FormaterDate(CDate(dr("DATE_DEBUT")), False), FormaterDate(CDate(dr("DATE_FIN")), False), dr("DOS_CODE").ToString, FormaterDate(CDate(dr("DATE_DEBUT")), False), FormaterDate(CDate(dr("DATE_FIN")), False))
                        ExecuterRequete(strSql, ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)

                        strReq = "DELETE FROM RELEVE WHERE DOS_CODE = {0} AND REL_DATE_DEBUT = {1} AND REL_DATE_FIN = {2}"
                        strSql = String.Format(strReq, dr("DOS_CODE").ToString, FormaterDate(CDate(dr("DATE_DEBUT")), False), FormaterDate(CDate(dr("DATE_FIN")), False), dr("DOS_CODE").ToString, FormaterDate(CDate(dr("DATE_DEBUT")), False), FormaterDate(CDate(dr("DATE_FIN")), False))
                        ExecuterRequete(strSql, ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)

                        blnDoneSomething = True

                        If Not lstCompteARecalculer.Contains(dr("DOS_CODE").ToString) Then lstCompteARecalculer.Add(dr("DOS_CODE").ToString)
                    End If

                    'Cas où il manque un relevé
                ElseIf dr("ERREUR").ToString.Contains("Date incohérente") AndAlso CDec(dr("DIFF")) = 0 Then
                    If AlerteAfficherMessage(EnumAlerte.ptALI_AjoutReleve, "", "", "") = MsgBoxResult.Yes Then

                        strReq = "INSERT INTO RELEVE (DOS_CODE,REL_DATE_DEBUT,REL_DATE_FIN,REL_SOLDE_DEBUT,REL_SOLDE_FIN,REL_DEVISE,REL_TYPE_RELEVE,REL_CHECKSUM) VALUES ({0},{1},{2},{3},{4},'{5}',0,' ')"
                        strSql = String.Format(strReq, dr("DOS_CODE").ToString, FormaterDate(CDate(dr("DATE_DEBUT")), False), FormaterDate(CDate(dr("DATE_FIN")), False), FormaterMontantSQL(dr("SOLDE_DEBUT").ToString), FormaterMontantSQL(dr("SOLDE_DEBUT").ToString), dr("DEVISE").ToString)
                        ExecuterRequete(strSql, ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)

                        blnDoneSomething = True

                        If Not lstCompteARecalculer.Contains(dr("DOS_CODE").ToString) Then lstCompteARecalculer.Add(dr("DOS_CODE").ToString)
                    End If

                ElseIf dr("ERREUR").ToString.Contains("Solde incohérent") AndAlso CDec(dr("DIFF")) = 0 Then

                    'Cas où le solde est incohérent
                    If AlerteAfficherMessage(EnumAlerte.ptALI_Recherche, "", "", "") = MsgBoxResult.Ok Then
                    End If

                ElseIf dr("ERREUR").ToString.Contains("Doublon") Then

                    'Cas du doublon
                    If AlerteAfficherMessage(EnumAlerte.ptALI_SupprimeDoublonReleve, "", "", "") = MsgBoxResult.Yes Then

                        ' Same deletion as the bulk purge, for this one account and date pair: the
                        ' statement with the lowest REL_NUM is kept.
                        strReq = "DELETE FROM ECRITURE WHERE REL_NUM IN(SELECT REL_NUM FROM RELEVE WHERE DOS_CODE = {0} AND REL_DATE_DEBUT = {1} AND REL_DATE_FIN = {2} AND REL_NUM NOT IN (SELECT MIN(REL_NUM) FROM RELEVE WHERE DOS_CODE = {3} AND REL_DATE_DEBUT = {4} AND REL_DATE_FIN = {5}))"
                        strSql = String.Format(strReq, dr("DOS_CODE").ToString, FormaterDate(CDate(dr("DATE_DEBUT")), False), FormaterDate(CDate(dr("DATE_FIN")), False), dr("DOS_CODE").ToString, FormaterDate(CDate(dr("DATE_DEBUT")), False), FormaterDate(CDate(dr("DATE_FIN")), False))
                        ExecuterRequete(strSql, ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)

                        strReq = "DELETE FROM RELEVE WHERE DOS_CODE = {0} AND REL_DATE_DEBUT = {1} AND REL_DATE_FIN = {2} AND REL_NUM NOT IN (SELECT MIN(REL_NUM) FROM RELEVE WHERE DOS_CODE = {3} AND REL_DATE_DEBUT = {4} AND REL_DATE_FIN = {5})"
                        strSql = String.Format(strReq, dr("DOS_CODE").ToString, FormaterDate(CDate(dr("DATE_DEBUT")), False), FormaterDate(CDate(dr("DATE_FIN")), False), dr("DOS_CODE").ToString, FormaterDate(CDate(dr("DATE_DEBUT")), False), FormaterDate(CDate(dr("DATE_FIN")), False))
                        ExecuterRequete(strSql, ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)

                        blnDoneSomething = True

                        If Not lstCompteARecalculer.Contains(dr("DOS_CODE").ToString) Then lstCompteARecalculer.Add(dr("DOS_CODE").ToString)
                    End If
                ElseIf dr("ERREUR").ToString.Contains("Ecriture réalisée manuelle") Then


                    If AlerteAfficherMessage(EnumAlerte.ptALI_SupprimerEcriture, "", "", "") = MsgBoxResult.Yes Then

                        ' For this kind of row, REL_NUM holds the entry's ECR_NUM. Entries whose
                        ' ECR_NUM_04 points to it are deleted with it.
                        strSql = String.Format("DELETE FROM ECRITURE WHERE ECR_NUM = {0} OR ECR_NUM_04 = {0}", dr("REL_NUM").ToString)

                        ExecuterRequete(strSql, ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)

                        If Not lstCompteARecalculer.Contains(dr("DOS_CODE").ToString) Then lstCompteARecalculer.Add(dr("DOS_CODE").ToString)

                        ' The row is removed from the grid directly and the count updated;
                        ' blnDoneSomething stays False, so no new check is run.
                        dtResultats.Rows.Remove(dr)

                        lblInfoErreur.Text = dtResultats.Rows.Count & If(dtResultats.Rows.Count <= 1, " incohérence", " incohérences")
                    End If

                Else
                    ' Dans tous les autres cas

                    Dim clsEcr As New ClsCreationEcriture(intSocCode, dr("DOS_CODE").ToString, CDate(dr("DATE_DEBUT")), CDate(dr("DATE_DEBUT")), "91", ClsCreationEcriture.EnumTypeEcriture.Realisee, CDec(dr("DIFF")), "Correction releve", dr("REL_NUM").ToString, "", "", "")
                    Dim blnCreationManuelle As Boolean = False
                    General.gblnCreationEcritureDetaille = True
                    Dim frm As New FormReleveCreerEcriture(Nothing, Nothing, Nothing, blnCreationManuelle, clsEcr, True, True, Nothing)
                    Dim dlgres As DialogResult = frm.ShowDialog()

                    If dlgres = DialogResult.OK Then

                        ' Création d'un relevé
                        If CDbl(GridViewResultats.GetFocusedDataRow()("REL_NUM").ToString) = -1 Then
                            strReq = "INSERT INTO RELEVE (DOS_CODE,REL_DATE_DEBUT,REL_DATE_FIN,REL_SOLDE_DEBUT,REL_SOLDE_FIN,REL_DEVISE,REL_TYPE_RELEVE,REL_CHECKSUM) VALUES ({0},{1},{2},{3},{4},'{5}',0,' ')"
                            strSql = String.Format(strReq, dr("DOS_CODE").ToString, FormaterDate(CDate(dr("DATE_DEBUT")), False), FormaterDate(CDate(dr("DATE_FIN")), False), FormaterMontantSQL(dr("SOLDE_DEBUT").ToString), FormaterMontantSQL(CDec(CDec(dr("DIFF")) + CDec(dr("SOLDE_DEBUT"))).ToString), dr("DEVISE").ToString)
                            ExecuterRequete(strSql, ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)


                            ' The new statement is taken to be the one with the highest REL_NUM.
                            Dim intNumRel As Integer = RecupererDonneeChamp(ListeModule.ModuleReleve.BDD, "RELEVE", "REL_NUM", "", "REL_NUM DESC", Nothing)
                            strSql = "UPDATE ECRITURE SET REL_NUM = " & intNumRel & " WHERE REL_NUM = -1"
                            ExecuterRequete(strSql, ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)
                        End If

                        ' When the balances are regenerated here, the account no longer needs the
                        ' recalculation planned for FormClosing.
                        If ReleveGenerationNecessaire() Then
                            lstCompteARecalculer.Remove(dr("DOS_CODE"))

                            Dim frmRelevé As New FormAttenteUtilisateur(ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE, False, False)
                            frmRelevé.ShowDialog()
                        End If

                        blnDoneSomething = True

                    End If


                End If
            Else
                AlerteAfficherMessage(EnumAlerte.ptALA_ReleveEnCoursModification, "", "", "")
            End If

            ' The company lock is released on both paths that follow its success.
            ConnexionLiberrerSociete(gintIdUtilisateur)
        Else
            AlerteAfficherMessage(EnumAlerte.ptALA_ModificationImpossible, "", "", "")
        End If

        ' Runs the check again so the grid shows only what is left after the change.
        If blnDoneSomething Then SimpleButtonContrôler_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The company choice filters the account list. blnLoading stops the account handler from
    ''' writing back to the company lookup meanwhile.
    ''' </summary>
    Private Sub LookUpEditSocietes_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpEditSocietes.EditValueChanged
        blnLoading = True
        UpdateFiltreCompte()
        blnLoading = False
    End Sub

    ''' <summary>
    ''' When no company is chosen, selecting an account also selects its company. That in turn
    ''' filters the account list to that company's accounts.
    ''' </summary>
    Private Sub LookUpEditComptes_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpEditComptes.EditValueChanged
        If blnLoading Then Exit Sub
        blnLoading = True

        If LookUpEditSocietes.EditValue Is Nothing OrElse TransformeCInt(LookUpEditSocietes.EditValue, 0) = -1 Then
            LookUpEditSocietes.EditValue = LookUpEditComptes.GetColumnValue("SOC_CODE")
        End If

        blnLoading = False
    End Sub

    Private Sub CheckEditToutDeplier_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEditToutDeplier.CheckedChanged
        If CheckEditToutDeplier.Checked Then GridViewResultats.ExpandAllGroups() Else GridViewResultats.CollapseAllGroups()
    End Sub

    ''' <summary>
    ''' Accounts changed by corrections or purges get their balances recalculated before the form
    ''' closes. The detailed cash table is regenerated when ReleveGenerationNecessaire asks for it.
    ''' </summary>
    Private Sub FormReleveControlCoherence_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If lstCompteARecalculer.Count > 0 Then
            ReleveActiverCalculSoldes(lstCompteARecalculer)
            If ReleveGenerationNecessaire() Then
                Dim frmRelevé As New FormAttenteUtilisateur(ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE, False, False)
                frmRelevé.ShowDialog()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Companies are loaded before accounts. UpdateFiltreCompte returns early while dvCompte is
    ''' still Nothing, so setting the company source cannot fail.
    ''' </summary>
    Private Sub FormReleveControlCoherence_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ChargerDTDoublons()
        RemplirSocietes()
        RemplirCompte()
    End Sub
#End Region

    ''' <summary>
    ''' Sets the help context for this screen, then passes the request to the main form.
    ''' </summary>
    Private Sub FormReleveControlCoherence_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Aide.AideMajParametres(ListeModule.ModuleReleve.REL_FICHIERS_A_INTEGRER, "#Initialisation", "")
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    ''' <summary>
    ''' A query that returns no rows (REL_NUM = −1) gives an empty table with the RELEVE columns,
    ''' which ImportRow in the worker relies on. Clearing the rows keeps it empty even if such a row
    ''' existed.
    ''' </summary>
    Private Sub ChargerDTDoublons()
        dtDoublons = RecupererDonneesBase("SELECT * FROM RELEVE WHERE REL_NUM = -1", ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)
        dtDoublons.Rows.Clear()
    End Sub


    ''' <summary>
    ''' Also handles Me.HelpRequested, with its own help parameters before passing the request to
    ''' the main form.
    ''' </summary>
    Private Sub FormAjoutModifProfils_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Aide.AideMajParametres("-1", "", "CONTROLE_COMPTE")
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    ''' <summary>
    ''' With a company chosen, the view keeps the "- TOUS -" row (DOS_CODE −1) and that company's
    ''' accounts. An empty filter shows every account.
    ''' </summary>
    Private Sub UpdateFiltreCompte()
        If dvCompte Is Nothing Then Exit Sub

        Dim strFilter As String = ""
        If LookUpEditSocietes.EditValue IsNot Nothing AndAlso TransformeCInt(LookUpEditSocietes.EditValue, 0) <> -1 Then
            strFilter = "DOS_CODE = -1 OR SOC_CODE = " & TransformeCInt(LookUpEditSocietes.EditValue, 0)
        End If

        dvCompte.RowFilter = strFilter

    End Sub

    ''' <summary>
    ''' Builds the same account list as SimpleButtonContrôler_Click and sets the bar's maximum to
    ''' the number of statements of those accounts. If the count cannot be read, the previous
    ''' maximum stays.
    ''' </summary>
    Public Sub SetProgressBar()

        Dim strCodeResult As DataRow
        Dim strListeID As String = ""

        If TransformeCInt(LookUpEditComptes.EditValue, 0) = -1 AndAlso TransformeCInt(LookUpEditSocietes.EditValue, 0) = -1 Then

            strListeID = RecupererListeCompleteDOS_CODE(", ", False, False, False)
        ElseIf TransformeCInt(LookUpEditComptes.EditValue, 0) = -1 Then
            For Each row As DataRowView In dvCompte
                If row("DOS_CODE").ToString <> -1 Then
                    If strListeID.Length > 0 Then strListeID &= ","
                    strListeID &= row("DOS_CODE").ToString
                End If
            Next

        Else

            strListeID = TransformeCInt(LookUpEditComptes.EditValue, 0)
        End If

        strCodeResult = RecupererDonneesDataRow("SELECT COUNT(REL_NUM) FROM RELEVE WHERE DOS_CODE IN (" & strListeID & ")", ListeModule.ModuleReleve.BDD, Nothing, True, -1, Nothing, Nothing)
        If strCodeResult IsNot Nothing AndAlso Not strCodeResult.IsNull(0) Then ProgressBarControl.Maximum = CInt(strCodeResult(0))
        ProgressBarControl.Visible = True
    End Sub

    Public Sub RemplirCompte()

        ' Accounts of DOS_TYPE '3' are left out. The view has no sort, so rows keep the table's
        ' order, already sorted by name by the query.
        dvCompte = New DataView(RecupererDonneesBase("SELECT * FROM DOMICILIATION_SOCIETE WHERE DOS_TYPE <> '3' ORDER BY DOS_INTITULE", ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing), "", "", DataViewRowState.CurrentRows)

        If dvCompte IsNot Nothing Then
            Dim dr As DataRow = dvCompte.Table.NewRow
            dr("DOS_CODE") = -1
            dr("DOS_INTITULE") = "- TOUS -"
            ' Inserted at index 0 of the table, so the "- TOUS -" row (−1) appears first in the
            ' unsorted view.
            dvCompte.Table.Rows.InsertAt(dr, 0)
            LookUpEditComptes.Properties.DataSource = dvCompte
        End If

    End Sub

    Public Sub RemplirSocietes()

        ' Companies sorted by name. The view is also searched by the grid's group-row drawing.
        dvSociete = New DataView(RecupererDonneesBase("SELECT * FROM SOCIETE ORDER BY SOC_NOM", ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing), "", "", DataViewRowState.CurrentRows)

        If dvSociete IsNot Nothing Then
            Dim dr As DataRow = dvSociete.Table.NewRow
            dr("SOC_CODE") = -1
            dr("SOC_NOM") = "- TOUTES -"
            ' The "- TOUTES -" row (−1) goes first, and both the lookup and the check treat −1 as
            ' "no company chosen".
            dvSociete.Table.Rows.InsertAt(dr, 0)
            LookUpEditSocietes.Properties.DataSource = dvSociete
        End If

    End Sub
End Class
