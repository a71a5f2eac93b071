' Builds a printed detail sheet for one beneficiary of a transfer group. The constructor wraps the
' caller's DataTable in a DataView and stores the company and group names. The BeforePrint handler
' then fills every label from the view's first row just before printing. Along the way it joins
' the address lines, splits the IBAN into blocks of four, turns the periodicity into text and
' works out how many transfers remain.
Imports TurboDLL.General

Public Class XR_VIREUR_GroupeBeneficiairesDetail

    ''' <summary>
    ''' Only row 0 of this view is ever read. It stays Nothing when the constructor stops early.
    ''' </summary>
    Private viewDataView As DataView = Nothing
    Private strNomSoc As String = ""
    Private strGroupe As String = ""

    Public Sub New(ByVal dTablePP As DataTable, ByVal strNomSocPP As String, ByVal strGroupePP As String)

        MyBase.New()

        Try
            ' ****************************************************** BuildReport

            InitializeComponent()    'Inutile de la lance si traduction en cours, evite erreur au concepteur

            ' In language-administration mode the constructor stops right after
            ' InitializeComponent, so the three fields keep their initial values.
            If gblnAdministrationDesLanguesEnCours = True Then Exit Sub


            viewDataView = New DataView(dTablePP)
            strNomSoc = strNomSocPP
            strGroupe = strGroupePP
            Me.Name = "XR_VIREUR_GroupeBeneficiairesDetail"
            Me.Text12.Text = TurboDLL.General.gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Rethrows with the original message minus its last character, then appends the class
            ' name taken after the last dot of ToString. For example, "Erreur." becomes "Erreur
            ' dans la création de XR_VIREUR_GroupeBeneficiairesDetail".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        ' Stamped when printing starts, not when the report is built.
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        lblTitre.Text = Traduire("Détail du destinataire :") & " " & TransformeCStr(viewDataView(0).Item("BENEF_RS"), False, True)
        lblNomSoc.Text = Traduire("Société :") & " " & strNomSoc
        lblGroupe.Text = Traduire("Groupe :") & " " & strGroupe

        'DTA-10595 - Virements européens : SEPA Credit Transfer
        If TransformeCStr(viewDataView(0).Item("BENEF_PERIODICITE"), False, True) = "" Or TransformeCInt(viewDataView(0).Item("BENEF_PERIODICITE"), 0) = 0 Then
            ' The Detail1 band is hidden when the periodicity is blank or converts to 0, so
            ' one-off transfers get no schedule section.
            Detail1.Visible = False
        End If

        lblBENEF_CODE.Text = TransformeCStr(viewDataView(0).Item("BENEF_CODE"), False, True)
        lblBENEF_RS.Text = TransformeCStr(viewDataView(0).Item("BENEF_RS"), False, True)
        lblBENEF_IDNAT.Text = TransformeCStr(viewDataView(0).Item("BENEF_IDNAT"), False, True)
        lblBENEF_CODEPAYS.Text = TransformeCStr(viewDataView(0).Item("BENEF_CODEPAYS"), False, True)
        Dim strAdresseComplete As String = ""
        ' Empty address lines are skipped. Each kept line except the third gets a CRLF, so a blank
        ' third line leaves a trailing break after the second.
        If TransformeCStr(viewDataView(0).Item("BENEF_AD1"), False, True) <> "" Then strAdresseComplete = TransformeCStr(viewDataView(0).Item("BENEF_AD1"), False, True) & vbCrLf
        If TransformeCStr(viewDataView(0).Item("BENEF_AD2"), False, True) <> "" Then strAdresseComplete = strAdresseComplete & TransformeCStr(viewDataView(0).Item("BENEF_AD2"), False, True) & vbCrLf
        If TransformeCStr(viewDataView(0).Item("BENEF_AD3"), False, True) <> "" Then strAdresseComplete = strAdresseComplete & TransformeCStr(viewDataView(0).Item("BENEF_AD3"), False, True)
        lblAdresse.Text = strAdresseComplete
        lblBENEF_TEL.Text = TransformeCStr(viewDataView(0).Item("BENEF_TEL"), False, True)
        lblDOB_AGENCE.Text = TransformeCStr(viewDataView(0).Item("DOB_AGENCE"), False, True)
        lblBQE_NOM.Text = TransformeCStr(viewDataView(0).Item("BQE_NOM"), False, True)
        lblBQE_CODEPAYS.Text = TransformeCStr(viewDataView(0).Item("BQE_CODEPAYS"), False, True)
        lblBQE_BIC.Text = TransformeCStr(viewDataView(0).Item("BQE_BIC"), False, True)

        ' The IBAN is rebuilt in blocks of four separated by spaces. Mid returns "" once the start
        ' passes the end, so a short value still gets one space per missing block. For example, a
        ' 10-character IBAN gives "ABCD EFGH IJ" followed by three spaces.
        Dim strTmpIban As String = Mid(TransformeCStr(viewDataView(0).Item("DOB_IBAN"), False, True), 1, 4)
        If TransformeCStr(viewDataView(0).Item("DOB_IBAN"), False, True).Length >= 8 Then
            strTmpIban = strTmpIban & " " & Mid(TransformeCStr(viewDataView(0).Item("DOB_IBAN"), False, True), 5, 4)
        Else
            strTmpIban = strTmpIban & " " & Mid(TransformeCStr(viewDataView(0).Item("DOB_IBAN"), False, True), 5)
        End If
        If TransformeCStr(viewDataView(0).Item("DOB_IBAN"), False, True).Length >= 12 Then
            strTmpIban = strTmpIban & " " & Mid(TransformeCStr(viewDataView(0).Item("DOB_IBAN"), False, True), 9, 4)
        Else
            strTmpIban = strTmpIban & " " & Mid(TransformeCStr(viewDataView(0).Item("DOB_IBAN"), False, True), 9)
        End If
        If TransformeCStr(viewDataView(0).Item("DOB_IBAN"), False, True).Length >= 16 Then
            strTmpIban = strTmpIban & " " & Mid(TransformeCStr(viewDataView(0).Item("DOB_IBAN"), False, True), 13, 4)
        Else
            strTmpIban = strTmpIban & " " & Mid(TransformeCStr(viewDataView(0).Item("DOB_IBAN"), False, True), 13)
        End If
        If TransformeCStr(viewDataView(0).Item("DOB_IBAN"), False, True).Length >= 20 Then
            strTmpIban = strTmpIban & " " & Mid(TransformeCStr(viewDataView(0).Item("DOB_IBAN"), False, True), 17, 4)
        Else
            strTmpIban = strTmpIban & " " & Mid(TransformeCStr(viewDataView(0).Item("DOB_IBAN"), False, True), 17)
        End If

        If TransformeCStr(viewDataView(0).Item("DOB_IBAN"), False, True).Length >= 24 Then
            ' The count passed to Mid here (length − 4) always exceeds what remains after position
            ' 24, so Mid simply returns the tail. For a 27-character IBAN, positions 25 to 27 form
            ' a last block of three.
            strTmpIban = strTmpIban & " " & Mid(TransformeCStr(viewDataView(0).Item("DOB_IBAN"), False, True), 21, 4) & " " & Mid(TransformeCStr(viewDataView(0).Item("DOB_IBAN"), False, True), 25, TransformeCStr(viewDataView(0).Item("DOB_IBAN"), False, True).Length - 4)
        Else
            strTmpIban = strTmpIban & " " & Mid(TransformeCStr(viewDataView(0).Item("DOB_IBAN"), False, True), 21)
        End If

        lblIban.Text = strTmpIban
        lblBENEF_MONTANT.Text = TransformeCStr(viewDataView(0).Item("BENEF_MONTANT"), False, True) & " EUR "
        lblBENEF_REF_OPE.Text = TransformeCStr(viewDataView(0).Item("BENEF_REF_OPE"), False, True)

        'DTA-10595
        lblPeriodicite.Text = TransformeCStr(viewDataView(0).Item("BENEF_PERIODICITE"), False, True)
        ' A periodicity of 1 reads as monthly and 3 as quarterly. Any other value, 0 included, is
        ' shown as "<n> mois", for example "6 mois".
        Select Case TransformeCInt(viewDataView(0).Item("BENEF_PERIODICITE"), 0)
            Case 1
                lblPeriodicite.Text = Traduire("mensuelle")
            Case 3 : lblPeriodicite.Text = Traduire("trimsetrielle")
            Case Else : lblPeriodicite.Text = TransformeCStr(viewDataView(0).Item("BENEF_PERIODICITE"), False, True) & " " & Traduire("mois")
        End Select
        lblPremierAvp.Text = TransformeCStr(viewDataView(0).Item("BENEF_PREMIER_VIR"), False, True)
        ' A stored transfer count wins over the end date. With no count, an empty end date means a
        ' permanent order; otherwise the month name and year of the end date are shown.
        If TransformeCInt(viewDataView(0).Item("BENEF_NB_VIR"), 0) <> 0 Then
            lblDuree.Text = TransformeCStr(viewDataView(0).Item("BENEF_NB_VIR"), False, True) & " " & Traduire("virements en tout")
        ElseIf TransformeCStr(viewDataView(0).Item("BENEF_FIN_VIR"), False, True) = "" Then
            lblDuree.Text = Traduire("Virement permanent")
        Else
            lblDuree.Text = Traduire("Dernier virement en") & " " & MonthName(Month(CDate(viewDataView(0).Item("BENEF_FIN_VIR"))), False) & " " & Year(CDate(viewDataView(0).Item("BENEF_FIN_VIR")))
        End If

        Dim intNbDejaRealise As Integer = 0
        Dim intNbTotalRestant As Integer = 0

        ' Missing or unconvertible values fall back to 0. Those zeros then drive both the
        ' permanent-order test and the guard against dividing by zero.
        Dim intPeriodicite As Integer = TransformeCInt(viewDataView(0).Item("BENEF_PERIODICITE"), 0)
        Dim intNbTotalVir As Integer = TransformeCInt(viewDataView(0).Item("BENEF_NB_VIR"), 0)

        Dim strRestant As String = "-"

        ' A standing order with no count and no end date, or with a zero period, has no remaining total, so "-" is kept.
        If (intNbTotalVir = 0 And TransformeCStr(viewDataView(0).Item("BENEF_FIN_VIR"), False, True) = "") Or intPeriodicite = 0 Then  'virement permanent
        Else
            If TransformeCStr(viewDataView(0).Item("BENEF_TOP_DATE"), False, True) <> "" Then
                ' Transfers already made are the month boundaries crossed from the first transfer
                ' to the last-done date, divided by the period, truncated, plus one. Take a
                ' January first transfer, a July last-done date and periodicity 3: 6 / 3 = 2, plus
                ' 1 = 3 done (January, April, July).
                intNbDejaRealise = CInt(Fix(DateDiff("m", TransformeCStr(viewDataView(0).Item("BENEF_PREMIER_VIR"), False, True), TransformeCStr(viewDataView(0).Item("BENEF_TOP_DATE"), False, True)) / intPeriodicite) + 1)
            End If

            If intNbTotalVir = 0 Then
                ' Without a stored count, the total comes from the end date. The division is
                ' truncated as above: 11 months at periodicity 3 gives Fix(11 / 3) + 1 = 4.
                intNbTotalVir = CInt(Fix(DateDiff("m", TransformeCStr(viewDataView(0).Item("BENEF_PREMIER_VIR"), False, True), TransformeCStr(viewDataView(0).Item("BENEF_FIN_VIR"), False, True)) / intPeriodicite) + 1)
            End If
            ' A negative result, when more transfers are recorded as done than the total, is shown
            ' as "0" rather than as a negative count.
            intNbTotalRestant = intNbTotalVir - intNbDejaRealise
            If intNbTotalRestant > 0 Then
                strRestant = CStr(intNbTotalRestant)
            Else
                strRestant = "0"
            End If
        End If

        lblNbRestant.Text = strRestant
        ' The last-done date is shown as stored, without date formatting.
        lblDernierEffectue.Text = TransformeCStr(viewDataView(0).Item("BENEF_TOP_DATE"), False, True)
        'Fin DTA-10595

    End Sub

End Class
