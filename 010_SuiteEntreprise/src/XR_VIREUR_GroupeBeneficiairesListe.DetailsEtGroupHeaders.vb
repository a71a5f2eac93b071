' Fills the report's bands with one beneficiary row just before DevExpress prints each band, and
' chooses which group headers are visible. Every detail handler reads its row as
' viewDataView(intCompteurLigne - 1), so intCompteurLigne is treated as a one-based position that
' must point at the row being printed when the band fires. Detail_2 prints the full beneficiary
' and bank line with a spaced IBAN, Detail_3 a short reference and amount line, and Detail_4 the
' schedule of an automatic transfer. The three header handlers share strVirAuto to switch between
' the automatic and ordinary layouts.
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports TurboDLL.General

Partial Public Class XR_VIREUR_GroupeBeneficiairesListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Each column is read again from the same row rather than cached, so every label reflects
    ''' viewDataView at the moment this band prints.
    ''' </summary>
    Private Sub Detail_2_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail_2.BeforePrint
        lblBENEF_RS_2.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("BENEF_RS"), False, True)
        lblBQE_NOM2.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("BQE_NOM"), False, True)
        lblDOB_AGENCE_2.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("DOB_AGENCE"), False, True)
        lblBQE_BIC2.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("BQE_BIC"), False, True)
        lblBENEF_REF_OPE2.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("BENEF_REF_OPE"), False, True)
        lblBENEF_CODEPAYS2.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("BENEF_CODEPAYS"), False, True)
        ' Any periodicity text other than empty or "0" counts as automatic, so 1, 3 or a custom
        ' month count all show the Auto tag.
        If TransformeCStr(viewDataView(intCompteurLigne - 1)("BENEF_PERIODICITE"), False, True) <> "" And TransformeCStr(viewDataView(intCompteurLigne - 1)("BENEF_PERIODICITE"), False, True) <> "0" Then
            lblAuto2.Text = TURBODLL.General.Traduire("Auto")
        Else
            lblAuto2.Text = ""
        End If

        ' The IBAN is rebuilt in groups of four separated by spaces. With 27 characters, positions
        ' 1-4, 5-8, 9-12, 13-16, 17-20 and 21-24 each form a group, and the last branch appends
        ' the remaining three.
        Dim strAff As String = Mid(TransformeCStr(viewDataView(intCompteurLigne - 1)("DOB_IBAN"), False, True), 1, 4)

        If TransformeCStr(viewDataView(intCompteurLigne - 1)("DOB_IBAN"), False, True).Length >= 8 Then
            strAff &= " " & Mid(TransformeCStr(viewDataView(intCompteurLigne - 1)("DOB_IBAN"), False, True), 5, 4)
        Else
            ' Mid with no count returns only the characters left; under 4 characters it gives "".
            strAff &= " " & Mid(TransformeCStr(viewDataView(intCompteurLigne - 1)("DOB_IBAN"), False, True), 5)
        End If
        If TransformeCStr(viewDataView(intCompteurLigne - 1)("DOB_IBAN"), False, True).Length >= 12 Then
            strAff &= " " & Mid(TransformeCStr(viewDataView(intCompteurLigne - 1)("DOB_IBAN"), False, True), 9, 4)
        Else
            strAff &= " " & Mid(TransformeCStr(viewDataView(intCompteurLigne - 1)("DOB_IBAN"), False, True), 9)
        End If

        If TransformeCStr(viewDataView(intCompteurLigne - 1)("DOB_IBAN"), False, True).Length >= 16 Then
            strAff &= " " & Mid(TransformeCStr(viewDataView(intCompteurLigne - 1)("DOB_IBAN"), False, True), 13, 4)
        Else
            strAff &= " " & Mid(TransformeCStr(viewDataView(intCompteurLigne - 1)("DOB_IBAN"), False, True), 13)
        End If
        If TransformeCStr(viewDataView(intCompteurLigne - 1)("DOB_IBAN"), False, True).Length >= 20 Then
            strAff &= " " & Mid(TransformeCStr(viewDataView(intCompteurLigne - 1)("DOB_IBAN"), False, True), 17, 4)
        Else
            strAff &= " " & Mid(TransformeCStr(viewDataView(intCompteurLigne - 1)("DOB_IBAN"), False, True), 17)
        End If
        If TransformeCStr(viewDataView(intCompteurLigne - 1)("DOB_IBAN"), False, True).Length >= 24 Then
            ' The count Length - 4 always reaches past the end, so Mid simply returns everything
            ' after position 24. For a 27-character IBAN that is 3 characters.
            strAff &= " " & Mid(TransformeCStr(viewDataView(intCompteurLigne - 1)("DOB_IBAN"), False, True), 21, 4) & " " & Mid(TransformeCStr(viewDataView(intCompteurLigne - 1)("DOB_IBAN"), False, True), 25, TransformeCStr(viewDataView(intCompteurLigne - 1)("DOB_IBAN"), False, True).Length - 4)
        Else
            strAff &= " " & Mid(TransformeCStr(viewDataView(intCompteurLigne - 1)("DOB_IBAN"), False, True), 21)
        End If
        lblIban2.Text = strAff
        lblBQE_CODEPAYS2.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("BQE_CODEPAYS"), False, True)
        ' Two decimals and digit grouping come from the current culture. Under an English culture,
        ' 1234.5 prints as "1,234.50 EUR ", and the trailing space is part of the text.
        lblBENEF_MONTANT2.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne - 1)("BENEF_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "

    End Sub

    ''' <summary>
    ''' Short variant of the line that repeats only the operation reference and the same amount
    ''' format as Detail_2.
    ''' </summary>
    Private Sub Detail_3_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail_3.BeforePrint
        lblBENEF_REF_OPE3.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("BENEF_REF_OPE"), False, True)
        lblBENEF_MONTANT3.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne - 1)("BENEF_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
    End Sub

    ''' <summary>
    ''' BENEF_PERIODICITE is read as a number of months. 1 gives monthly, 3 quarterly, and any other
    ''' value, including 0, a custom label carrying that number.
    ''' </summary>
    Private Sub Detail_4_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail_4.BeforePrint
        Dim intNbVir As Integer

        ' Ecriture de la périodicité pour cellule de création des vir. auto
        If TransformeCInt(viewDataView(intCompteurLigne - 1)("BENEF_PERIODICITE"), 0) = 1 Then
            lblPeriodicite4.Text = TURBODLL.General.Traduire("Périodicité : Mensuelle")
        ElseIf TransformeCInt(viewDataView(intCompteurLigne - 1)("BENEF_PERIODICITE"), 0) = 3 Then
            lblPeriodicite4.Text = TURBODLL.General.Traduire("Périodicité : Trimestrielle")
        Else
            'périodicité personnalisée
            lblPeriodicite4.Text = TURBODLL.General.Traduire("Périodicité : Personnalisée") & " (" & TransformeCInt(viewDataView(intCompteurLigne - 1)("BENEF_PERIODICITE"), 0) & " mois)"
        End If

        ' CType converts BENEF_PREMIER_AVP to a Date, which is then printed day first as
        ' dd/MM/yyyy.
        lblPremierVir4.Text = TURBODLL.General.Traduire("Premier virement :") & " " & Format(CType(viewDataView(intCompteurLigne - 1)("BENEF_PREMIER_AVP"), Date), "dd/MM/yyyy")

        ' Dernier Virement effectué
        If TransformeCStr(viewDataView(intCompteurLigne - 1)("BENEF_TOP_DATE"), False, True) = "" Then
            lblDernierVir4.Text = TURBODLL.General.Traduire("Dernier prél. effectué : -")
        Else
            ' The date conversion is reached only when BENEF_TOP_DATE gives non-empty text; empty
            ' text prints a dash instead.
            lblDernierVir4.Text = TURBODLL.General.Traduire("Dernier prél. effectué :") & " " & Format(CType(viewDataView(intCompteurLigne - 1)("BENEF_TOP_DATE"), Date), "dd/MM/yyyy")
        End If

        ' A non-zero BENEF_NB_VIR wins over the end date. Only with a zero count does
        ' BENEF_FIN_VIR choose between Permanent and the month and year of the last transfer, with
        ' the month name taken from the current culture.
        If TransformeCInt(viewDataView(intCompteurLigne - 1)("BENEF_NB_VIR"), 0) <> 0 Then
            lblDuree4.Text = TURBODLL.General.Traduire("Nb total virements :") & " " & TransformeCInt(viewDataView(intCompteurLigne - 1)("BENEF_NB_VIR"), 0)
        Else
            If TransformeCStr(viewDataView(intCompteurLigne - 1)("BENEF_FIN_VIR"), False, True) = "" Then
                lblDuree4.Text = TURBODLL.General.Traduire("Permanent")
            Else
                lblDuree4.Text = TURBODLL.General.Traduire("Dernier virement en :") & " " & MonthName(CType(viewDataView(intCompteurLigne - 1)("BENEF_FIN_VIR"), Date).Month, False) & " " & CType(viewDataView(intCompteurLigne - 1)("BENEF_FIN_VIR"), Date).Year
            End If
        End If

        Dim nbVirFaits As Integer = 0
        Dim nbVirRestants As Integer = 0

        Dim periodicite As Integer = TransformeCInt(viewDataView(intCompteurLigne - 1)("BENEF_PERIODICITE"), 0)
        intNbVir = TransformeCInt(viewDataView(intCompteurLigne - 1)("BENEF_NB_AVP"), 0)
        'Nombre de virements fait
        Dim strNbVirRestant As String = TURBODLL.General.Traduire("Nb de virements  à effectuer : -")

        ' The empty branch keeps the dash text when there is neither a count in BENEF_NB_AVP nor
        ' an end date, since no total can be derived.
        If intNbVir = 0 And TransformeCStr(viewDataView(intCompteurLigne - 1)("BENEF_FIN_VIR"), False, True) = "" Then

        Else
            If TransformeCStr(viewDataView(intCompteurLigne - 1)("BENEF_TOP_DATE"), False, True) <> "" Then
                ' Transfers done are the calendar months crossed from BENEF_PREMIER_VIR to the
                ' last done date, divided by the periodicity, truncated, plus one for the first.
                ' January to July with periodicity 3 gives Fix(6 / 3) + 1 = 3. Without a last date
                ' the count stays 0.
                nbVirFaits = CInt(Fix(DateDiff("m", viewDataView(intCompteurLigne - 1)("BENEF_PREMIER_VIR"), viewDataView(intCompteurLigne - 1)("BENEF_TOP_DATE")) / periodicite) + 1)
            End If
            If intNbVir = 0 Then
                ' With no stored count, the total is taken from the end date, truncated with Fix
                ' as the count of transfers done. Example: January to December, periodicity 3:
                ' Fix(11 / 3) + 1 = 4.
                intNbVir = CInt(Fix(DateDiff("m", viewDataView(intCompteurLigne - 1)("BENEF_PREMIER_VIR"), viewDataView(intCompteurLigne - 1)("BENEF_FIN_VIR")) / periodicite) + 1)
            End If
            nbVirRestants = intNbVir - nbVirFaits

            ' A zero or negative remainder prints as 0, so a total of 4 with 5 counted as done
            ' still shows 0.
            If nbVirRestants > 0 Then
                strNbVirRestant = TURBODLL.General.Traduire("Nb de virements à effectuer :") & " " & nbVirRestants
            Else
                strNbVirRestant = TURBODLL.General.Traduire("Nb de virements à effectuer : 0")
            End If
        End If
        lblNbreVirAEffectuer4.Text = strNbVirRestant
    End Sub

    ''' <summary>
    ''' GroupHeader_2 shows only when strVirAuto is exactly the text "True", and GroupHeader_1 shows
    ''' otherwise. The same pair of settings is applied from both header handlers.
    ''' </summary>
    Private Sub GroupHeader_1_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeader_1.BeforePrint
        If strVirAuto = "True" Then
            GroupHeader_1.Visible = False
            GroupHeader_2.Visible = True
        Else
            GroupHeader_1.Visible = True
            GroupHeader_2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same comparison as GroupHeader_1_BeforePrint, so either handler leaves exactly one of the
    ''' two headers visible.
    ''' </summary>
    Private Sub GroupHeader_2_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeader_2.BeforePrint
        If strVirAuto = "True" Then
            GroupHeader_1.Visible = False
            GroupHeader_2.Visible = True
        Else
            GroupHeader_1.Visible = True
            GroupHeader_2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Here strVirAuto is converted to Boolean instead of compared as text, so "true" in any letter
    ''' case shows this header. For "True" it agrees with GroupHeader_2.
    ''' </summary>
    Private Sub GroupHeaderPrelAuto_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderPrelAuto.BeforePrint
        If strVirAuto Then
            GroupHeaderPrelAuto.Visible = True
        Else
            GroupHeaderPrelAuto.Visible = False
        End If
    End Sub

End Class
