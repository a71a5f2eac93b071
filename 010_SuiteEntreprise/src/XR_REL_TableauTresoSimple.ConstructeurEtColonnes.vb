' Sets up a DevExpress cash-flow report. The constructor stores the data table as a DataView,
' along with the report's text settings. Print-time handlers then fill the header: the title, the
' dated column captions and the consolidation label. Me_BeforePrint splits the view's rows between
' two detail bands, DetailA and DetailB, according to strnbEnreg. The column handlers read
' _dtDateDebut, which lblTitre_BeforePrint parses from strDateDebut, so the date text must be
' parseable in the current culture.
Imports DevExpress.XtraReports.UI
Imports System.Globalization
Imports TurboDLL.General
Partial Public Class XR_REL_TableauTresoSimple
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Every setting arrives as a string and is kept as text. Numbers and dates are converted only
    ''' when printing.
    ''' </summary>
    Dim strNomSociete As String = ""
    Dim strBanque As String = ""
    Dim strComptes As String = ""
    Dim strDevise As String = ""
    Dim strTypePeriode As String = ""
    Dim strDateDebut As String = ""
    Dim strDateFin As String = ""
    Dim strSV As String = ""
    Dim strSC As String = ""
    Dim strSP As String = ""
    Dim strblnConsolidation As String = ""
    Dim strblnEquivalent As String = ""
    Dim strCours As String = ""
    Dim strnbEnreg As String = ""

    Dim strPremierTypeSolde As String = ""

    ''' <summary>
    ''' Initialised to zero here and not used elsewhere in this class part.
    ''' </summary>
    Dim intNBDetailDansUnGroupe As Integer = 0

    Dim intPositionDansLaFenetre As Integer = 0

    Dim blnAlternanceCouleur As Boolean = False

    ''' <summary>
    ''' Set to 1 only when there are no DetailA records.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0

    Public Sub New(ByVal dTablePP As DataTable, _
                   ByVal strNomSocietePP As String, _
                   ByVal strBanquePP As String, _
                   ByVal strComptesPP As String, _
                   ByVal strDevisePP As String, _
                   ByVal strTypePeriodePP As String, _
                   ByVal strDateDebutPP As String, _
                   ByVal strDateFinPP As String, _
                   ByVal strSVPP As String, _
                   ByVal strSCPP As String, _
                   ByVal strSPPP As String, _
                   ByVal strblnConsolidationPP As String, _
                   ByVal strblnEquivalentPP As String, _
                   ByVal strCoursPP As String, _
                   ByVal strnbEnregPP As String, _
                   ByVal strGroupDeComptePP As String)

        Try
            InitializeComponent()
            ' While language administration is active, the report is only built so its controls
            ' can be translated. No data or settings are stored, so viewDataView stays unassigned.
            If gblnAdministrationDesLanguesEnCours = True Then
                Exit Sub
            End If
            viewDataView = New DataView(dTablePP)
            strNomSociete = strNomSocietePP
            strBanque = strBanquePP
            strComptes = strComptesPP
            strDevise = strDevisePP
            strTypePeriode = strTypePeriodePP
            strDateDebut = strDateDebutPP
            strDateFin = strDateFinPP
            strSV = strSVPP
            strSC = strSCPP
            strSP = strSPPP
            strblnConsolidation = strblnConsolidationPP
            strblnEquivalent = strblnEquivalentPP
            strCours = strCoursPP
            strnbEnreg = strnbEnregPP
            strGroupDeCompte = strGroupDeComptePP

            Me.Name = "XR_REL_TableauTresoSimple"
            XrLabel1.Text = gstrNomProduit
            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Rebuilds the error message without its last character and adds the class name taken
            ' after the last dot of Me.ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub


    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm")
        ' strnbEnreg is the number of leading rows printed by DetailA. It goes through
        ' TransformeCInt with 0 as the fallback argument.
        If TransformeCInt(strnbEnreg, 0) = 0 Then
            ' With no records, both detail bands are hidden and nothing repeats.
            DetailA.RepeatCountOnEmptyDataSource = 0
            DetailA.Visible = False

            DetailB.RepeatCountOnEmptyDataSource = 0
            DetailB.Visible = False

            intCompteurLigne = 1
        Else
            ' The bands repeat on an empty data source, so the repeat counts alone decide how many
            ' detail rows are printed.
            DetailA.RepeatCountOnEmptyDataSource = TransformeCInt(strnbEnreg, 0)
            DetailA.PrintOnEmptyDataSource = True

            ' DetailB takes the rows left after DetailA. For example, with 10 rows in the view and
            ' strnbEnreg "6", DetailA repeats 6 times and DetailB 4 times. If strnbEnreg equals
            ' the row count, DetailB and the consolidation group header are hidden.
            DetailB.RepeatCountOnEmptyDataSource = viewDataView.Count - TransformeCInt(strnbEnreg, 0)
            DetailB.Visible = Not (viewDataView.Count - TransformeCInt(strnbEnreg, 0) = 0)
            GroupHeaderConsoTotal.Visible = Not (viewDataView.Count - TransformeCInt(strnbEnreg, 0) = 0)
            DetailB.PrintOnEmptyDataSource = True
        End If
    End Sub
    Private Sub lblColonne1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblColonne1_.BeforePrint, lblColonne1.BeforePrint
        ' The first column shows the start date itself, with its day name in front. Both twin
        ' labels, with and without the underscore, get the same text.
        Dim strJourSemaine As String = General.GeneralGetNomJour(_dtDateDebut, 3)
        lblColonne1.Text = strJourSemaine & " " & Format(_dtDateDebut, "dd/MM/yyyy")
        lblColonne1_.Text = strJourSemaine & " " & Format(_dtDateDebut, "dd/MM/yyyy")

    End Sub
    Private Sub lblColonne2_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblColonne2_.BeforePrint, lblColonne2.BeforePrint
        ' Columns 2 to 7 pass their offset from the first column (1 to 6) to RetournerLabelDate,
        ' together with both twin labels.
        RetournerLabelDate(1, lblColonne2, lblColonne2_)
    End Sub
    Private Sub lblColonne3_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblColonne3_.BeforePrint, lblColonne3.BeforePrint
        RetournerLabelDate(2, lblColonne3, lblColonne3_)

    End Sub
    Private Sub lblColonne4_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblColonne4_.BeforePrint, lblColonne4.BeforePrint
        RetournerLabelDate(3, lblColonne4, lblColonne4_)

    End Sub
    Private Sub lblColonne5_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblColonne5_.BeforePrint, lblColonne5.BeforePrint
        RetournerLabelDate(4, lblColonne5, lblColonne5_)

    End Sub
    Private Sub lblColonne6_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblColonne6_.BeforePrint, lblColonne6.BeforePrint
        RetournerLabelDate(5, lblColonne6, lblColonne6_)

    End Sub
    ''' <summary>
    ''' Only lblColonne7 triggers this handler, though both twin labels are passed on.
    ''' </summary>
    Private Sub lblColonne7_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblColonne7.BeforePrint
        RetournerLabelDate(6, lblColonne7, lblColonne7_)

    End Sub
    Private Sub lblConsoTotale_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblConsoTotale.BeforePrint
        ' The literal "Multi Devise" gets a fixed label ending in EUR*. Any other currency is
        ' appended to the translated text.
        If strDevise = "Multi Devise" Then
            lblConsoTotale.Text = Traduire("Consolidation totale en EUR*")
        Else
            lblConsoTotale.Text = Traduire("Consolidation totale en") & " " & strDevise
        End If
    End Sub
    Private Sub lblTitre_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTitre.BeforePrint
        Try
            ' If parsing fails, the exception is swallowed. _dtDateDebut then keeps its previous
            ' value, and strDateDebut stays as it was given.
            _dtDateDebut = Date.Parse(strDateDebut, CultureInfo.CurrentCulture)
            ' Writes the date back in day/month/year form so the title shows it that way.
            strDateDebut = Format(_dtDateDebut, "dd/MM/yyyy")
        Catch ex As Exception

        End Try
        Try
            _dtDateFin = Date.Parse(strDateFin, CultureInfo.CurrentCulture)
            strDateFin = Format(_dtDateFin, "dd/MM/yyyy")
        Catch ex As Exception

        End Try
        Try
            ' French, English and German names of each period type lead to the same French title.
            ' An unrecognised period leaves lblTitre unchanged.
            Select Case strTypePeriode
                Case "Jour", "Day", "Tag"
                    lblTitre.Text = "Tableau de trésorerie par jour pour la période du " & strDateDebut & " au " & strDateFin
                Case "Semaine", "Week", "Woche"
                    lblTitre.Text = "Tableau de trésorerie par semaine pour la période du " & strDateDebut & " au " & strDateFin
                Case "2 semaines", "2 Weeks", "2 Wochen"
                    lblTitre.Text = "Tableau de trésorerie par quinzaine pour la période du " & strDateDebut & " au " & strDateFin
                Case "Mois", "Month", "Monat"
                    lblTitre.Text = "Tableau de trésorerie par mois pour la période du " & strDateDebut & " au " & strDateFin
                Case "Trimestre", "Quarter", "Vierteljahr"
                    lblTitre.Text = "Tableau de trésorerie par trimestre pour la période du " & strDateDebut & " au " & strDateFin
            End Select
        Catch ex As Exception

        End Try
    End Sub

End Class
