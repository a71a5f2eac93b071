' Builds a printed list of direct-debit recipients from a DataTable. Its header restates the
' selection filters and the sort, it prints one detail band per row, and its footer counts
' distinct recipient codes. The constructor wraps the table in a DataView, sorts it and stores the
' filter texts. The report's BeforePrint then fills the header labels and resets a shared row
' counter. The detail band runs once per table row with no data source bound, and each
' Detail_BeforePrint reads the view at that counter and advances it, so rows print in the view's
' sort order.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms
Imports DevExpress.XtraReports.UI
Imports TurboDLL

Public Class XR_PREL_DestinatairesListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Sorted view over the caller's table; the detail band reads it by position rather than
    ''' through data binding.
    ''' </summary>
    Dim viewDataView As DataView = Nothing
    ''' <summary>
    ''' Each filter pair holds a lower and an upper bound as passed by the caller; an empty value
    ''' means that side is open, which BeforePrint turns into "Tous", "jusqu'à" or "à partir de"
    ''' text.
    ''' </summary>
    Dim strSelectionCodePostal1 As String = ""
    Dim strSelectionCodePostal2 As String = ""
    Dim strSelectionRaisonSociale1 As String = ""
    Dim strSelectionRaisonSociale2 As String = ""
    Dim strSelectionCodeDest1 As String = ""
    Dim strSelectionCodeDest2 As String = ""
    Dim strSelRepere As String = ""
    Dim strPrelAuto As String = ""
    Dim strNomSoc As String = ""
    Dim strTri As String = ""
    Dim strOrdreTri As String = ""
    ''' <summary>
    ''' Position of the next view row to print; reset to 0 in Me_BeforePrint and advanced by one at
    ''' the end of each Detail_BeforePrint.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0
    Dim dblTotal As Double = 0

    Public Sub New(ByVal dTablePP As DataTable, _
                   ByVal strSelectionCodePostal1PP As String, ByVal strSelectionCodePostal2PP As String, _
                   ByVal strSelectionRaisonSociale1PP As String, ByVal strSelectionRaisonSociale2PP As String, _
                   ByVal strSelectionCodeDest1PP As String, ByVal strSelectionCodeDest2PP As String, _
                   ByVal strSelReperePP As String, ByVal strPrelAutoPP As String, _
                   ByVal strNomSocPP As String, ByVal strTriPP As String, ByVal strOrdreTriPP As String, _
                   ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As XRColumnSortOrder)
        MyBase.New()
        Try
            'Cet appel est requis par le Concepteur de rapports.
            InitializeComponent()

            'Il faut éviter de s'occuper des rapports lorsqu'on met à jour une langue
            If gblnAdministrationDesLanguesEnCours = True Then
                ' When the flag is True the constructor stops here, right after
                ' InitializeComponent, so viewDataView stays Nothing and no filter text is stored.
                Return
            End If

            'Crée une vue de ttable
            'pour pourvoir en effectuer un tri
            viewDataView = New DataView(dTablePP)
            Me.Name = "XR_PREL_DestinatairesListe"

            'Toutes les formes sont triées
            Try
                ' The sort string is built from the two parallel arrays by strFunctionOrdre; if
                ' setting it fails, a message box is shown and construction continues with the
                ' view in table order.
                viewDataView.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch eTri As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            strSelectionCodePostal1 = strSelectionCodePostal1PP
            strSelectionCodePostal2 = strSelectionCodePostal2PP
            strSelectionRaisonSociale1 = strSelectionRaisonSociale1PP
            strSelectionRaisonSociale2 = strSelectionRaisonSociale2PP
            strSelectionCodeDest1 = strSelectionCodeDest1PP
            strSelectionCodeDest2 = strSelectionCodeDest2PP
            strSelRepere = strSelReperePP
            strPrelAuto = strPrelAutoPP
            strNomSoc = strNomSocPP
            strTri = strTriPP
            strOrdreTri = strOrdreTriPP

            XrLabel1.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)
        Catch E As Exception
            ' Any other failure is rethrown as a new exception whose message drops its last
            ' character and names the class by the text after the last dot of its full name; the
            ' original exception is not attached as the inner exception.
            Throw New Exception(E.Message.Remove(E.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm")
        lblSoc.Text = Traduire("Société :") & " " & strNomSoc
        intCompteurLigne = 0

        ' The band repeats once per row of the underlying table, while Detail_BeforePrint indexes
        ' the view with the counter, so the view and the table must hold the same number of rows
        ' for every index to exist.
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
        Detail.PrintOnEmptyDataSource = True

        ' The flag is compared as the text "True"; any other value, including an empty string,
        ' selects the header and detail band without the automatic-debit columns.
        If strPrelAuto = "True" Then
            GroupHeaderPrelAutoNOK.Visible = False
            GroupHeaderPrelAutoOK.Visible = True
            Detail1.Visible = False
            Detail2.Visible = True
            GroupHeaderPrelAuto.Visible = True
        Else
            GroupHeaderPrelAutoNOK.Visible = True
            GroupHeaderPrelAutoOK.Visible = False
            Detail1.Visible = True
            Detail2.Visible = False
            GroupHeaderPrelAuto.Visible = False
        End If

        ' A sort key other than these three leaves lblTri with its designer text.
        Select Case strTri
            Case "DEST_CODE"
                lblTri.Text = Traduire("Tri par code destinataire") & " " & strOrdreTri
            Case "DEST_RS"
                lblTri.Text = Traduire("Tri par raison sociale") & " " & strOrdreTri
            Case "DEST_REPERE"
                lblTri.Text = Traduire("Tri par groupe") & " " & strOrdreTri
        End Select

        ' Example: an empty start and an end of "D200" give "jusqu'à D200", and both empty give
        ' "Tous". The same four-way pattern is repeated below for business name and postal code.
        If strSelectionCodeDest1 = "" And strSelectionCodeDest2 = "" Then
            lblCodeDest.Text = Traduire("Tous")
        ElseIf strSelectionCodeDest1 = "" And strSelectionCodeDest2 <> "" Then
            lblCodeDest.Text = Traduire("jusqu'à") & " " & strSelectionCodeDest2
        ElseIf strSelectionCodeDest1 <> "" And strSelectionCodeDest2 = "" Then
            lblCodeDest.Text = Traduire("à partir de") & " " & strSelectionCodeDest1
        ElseIf strSelectionCodeDest1 <> "" And strSelectionCodeDest2 <> "" Then
            lblCodeDest.Text = Traduire("de") & " " & strSelectionCodeDest1 & " " & Traduire("à") & " " & strSelectionCodeDest2
        End If

        If strSelectionRaisonSociale1 = "" And strSelectionRaisonSociale2 = "" Then
            lblRaisonSociale.Text = Traduire("Tous")
        ElseIf strSelectionRaisonSociale1 = "" And strSelectionRaisonSociale2 <> "" Then
            lblRaisonSociale.Text = Traduire("jusqu'à") & " " & strSelectionRaisonSociale2
        ElseIf strSelectionRaisonSociale1 <> "" And strSelectionRaisonSociale2 = "" Then
            lblRaisonSociale.Text = Traduire("à partir de") & " " & strSelectionRaisonSociale1
        ElseIf strSelectionRaisonSociale1 <> "" And strSelectionRaisonSociale2 <> "" Then
            lblRaisonSociale.Text = Traduire("de") & " " & strSelectionRaisonSociale1 & " " & Traduire("à") & " " & strSelectionRaisonSociale2
        End If

        If strSelRepere = "" Then
            lblGroupe.Text = Traduire("Tous")
        Else
            lblGroupe.Text = strSelRepere
        End If

        If strSelectionCodePostal1 = "" And strSelectionCodePostal2 = "" Then
            lblCodePostal.Text = Traduire("Tous")
        ElseIf strSelectionCodePostal1 = "" And strSelectionCodePostal2 <> "" Then
            lblCodePostal.Text = Traduire("jusqu'à") & " " & strSelectionCodePostal2
        ElseIf strSelectionCodePostal1 <> "" And strSelectionCodePostal2 = "" Then
            lblCodePostal.Text = Traduire("à partir de") & " " & strSelectionCodePostal1
        ElseIf strSelectionCodePostal1 <> "" And strSelectionCodePostal2 <> "" Then
            lblCodePostal.Text = Traduire("de") & " " & strSelectionCodePostal1 & " " & Traduire("à") & " " & strSelectionCodePostal2
        End If
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' Both label sets are filled for every row because only one of Detail1 or Detail2 is
        ' visible, as chosen in Me_BeforePrint.
        lblDEST_CODE_1.Text = TransformeCStr(viewDataView(intCompteurLigne)("DEST_CODE"), False, True)
        lblDEST_RS_1.Text = TransformeCStr(viewDataView(intCompteurLigne)("DEST_RS"), False, True)
        lblDEST_REPERE_1.Text = TransformeCStr(viewDataView(intCompteurLigne)("DEST_REPERE"), False, True)
        lblDOD_AGENCE_1.Text = TransformeCStr(viewDataView(intCompteurLigne)("DOD_AGENCE"), False, True)
        lblDOD_RIB_1.Text = TransformeCStr(viewDataView(intCompteurLigne)("DOD_RIB"), False, True)

        lblDEST_CODE_2.Text = TransformeCStr(viewDataView(intCompteurLigne)("DEST_CODE"), False, True)
        lblDEST_RS_2.Text = TransformeCStr(viewDataView(intCompteurLigne)("DEST_RS"), False, True)
        lblDEST_REPERE_2.Text = TransformeCStr(viewDataView(intCompteurLigne)("DEST_REPERE"), False, True)
        lblDOD_AGENCE_2.Text = TransformeCStr(viewDataView(intCompteurLigne)("DOD_AGENCE"), False, True)
        lblDOD_RIB_2.Text = TransformeCStr(viewDataView(intCompteurLigne)("DOD_RIB"), False, True)

        ' A periodicity of "1" or "3" gets a named label; any other value, for example "6", prints
        ' as custom with "(6 mois)".
        If TransformeCStr(viewDataView(intCompteurLigne)("DEST_PERIODICITE"), False, True) = "1" Then
            lblDEST_PERIODICITE.Text = Traduire("Périodicité : Mensuelle")
        ElseIf TransformeCStr(viewDataView(intCompteurLigne)("DEST_PERIODICITE"), False, True) = "3" Then
            lblDEST_PERIODICITE.Text = Traduire("Périodicité : Trimestrielle")
        Else
            lblDEST_PERIODICITE.Text = Traduire("Périodicité : Personnalisée") & " (" & TransformeCStr(viewDataView(intCompteurLigne)("DEST_PERIODICITE"), False, True) & " mois)"
        End If

        lblDEST_PREMIER_AVP.Text = Traduire("Premier prél. :") & " " & TransformeCStr(viewDataView(intCompteurLigne)("DEST_PREMIER_AVP"), False, True)

        If TransformeCStr(viewDataView(intCompteurLigne)("DEST_TOP_DATE"), False, True) = "" Then
            lblDEST_TOP_DATE.Text = Traduire("Dernier prél. effectué : -")
        Else
            lblDEST_TOP_DATE.Text = Traduire("Dernier prél. effectué :") & " " & TransformeCStr(viewDataView(intCompteurLigne)("DEST_TOP_DATE"), False, True)
        End If

        ' A non-zero fixed count is shown as is. With no count, an empty end date means the
        ' schedule is permanent; otherwise the end date's month name and year are shown.
        If TransformeCStr(viewDataView(intCompteurLigne)("DEST_NB_AVP"), False, True) <> "0" Then
            lblDuree.Text = Traduire("Nb total Prél. :") & " " & TransformeCStr(viewDataView(intCompteurLigne)("DEST_NB_AVP"), False, True)
        Else
            If TransformeCStr(viewDataView(intCompteurLigne)("DEST_FIN_AVP"), False, True) = "" Then
                lblDuree.Text = Traduire("Permanent")
            Else
                lblDuree.Text = Traduire("Dernier prél. en :") & " " & MonthName(CDate(viewDataView(intCompteurLigne)("DEST_FIN_AVP")).Month, False) & " " & CDate(viewDataView(intCompteurLigne)("DEST_FIN_AVP")).Year
            End If
        End If

        Dim intNbTotalPrelAntiPresent As Integer = 0
        Dim intNbTotalPrelAntiFutur As Integer = 0
        Dim intPeriodicite As Integer = TransformeCInt(viewDataView(intCompteurLigne)("DEST_PERIODICITE"), 0)
        Dim intNbTotal As Integer = TransformeCInt(viewDataView(intCompteurLigne)("DEST_NB_AVP"), 0)
        Dim strNbPrelaEffectuer As String = Traduire("Nb de prél. à effectuer : -")

        ' With no fixed count and no end date, the remaining count cannot be derived, so the label
        ' keeps its "-" text. A periodicity of 0 gives no schedule either.
        If (intNbTotal = 0 And TransformeCStr(viewDataView(intCompteurLigne)("DEST_FIN_AVP"), False, True) = "") Or intPeriodicite = 0 Then
            'Si c'est un nombre perpetuel de prélèvement et qu'il n'y a comme top_date la dernière date calculée
            '=> On ne peut pas savoir combien de prelevement reste a faire => on ne met aucune information 
        Else
            ' Counts the debits already due at the last debit date, including the first one.
            ' Example: first in January, last in July, periodicity 3: DateDiff gives 6 months, 6 /
            ' 3 = 2, plus 1 = 3. With no last date this stays 0, so none count as done.
            If TransformeCStr(viewDataView(intCompteurLigne)("DEST_TOP_DATE"), False, True) <> "" Then
                'Calcule le nombre qu'il aurait du y avoir en date de top_date
                intNbTotalPrelAntiPresent = Fix(DateDiff("m", viewDataView(intCompteurLigne)("DEST_PREMIER_AVP"), viewDataView(intCompteurLigne)("DEST_TOP_DATE")) / intPeriodicite) + 1
            End If


            ' Without a fixed count, the total is derived from the end date. For example, January
            ' to December with periodicity 3: 11 / 3 = 3.67. As with the Fix above, this is
            ' truncated to 3, plus 1 = 4.
            If intNbTotal = 0 Then
                ''calcule le nombre de prelevement jusqu'à la date de FIN (si il n'y en a pas de données )
                intNbTotal = Fix(DateDiff("m", viewDataView(intCompteurLigne)("DEST_PREMIER_AVP"), viewDataView(intCompteurLigne)("DEST_FIN_AVP")) / intPeriodicite) + 1
            End If

            ' Example: a total of 4 with 3 already done leaves 1. A zero or negative result, as
            ' when the last date is past the end date, is shown as 0 below.
            intNbTotalPrelAntiFutur = intNbTotal - intNbTotalPrelAntiPresent

            If intNbTotalPrelAntiFutur <= 0 Then
                strNbPrelaEffectuer = Traduire("Nb de prél. à effectuer : 0")
            Else
                strNbPrelaEffectuer = Traduire("Nb de prél. à effectuer :") & " " & intNbTotalPrelAntiFutur
            End If
        End If

        lblNbPrelAEffectuer.Text = strNbPrelaEffectuer

        ' The amount is printed with digit grouping and exactly two decimals; 0 is passed to
        ' TransformeCDbl as the fallback value.
        lblDEST_MONTANT.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DEST_MONTANT"), 0), "###,###,###,###,###,##0.00")

        ' Must stay the last step, since the next Detail_BeforePrint reads the following view row
        ' through this counter.
        intCompteurLigne += 1
    End Sub

    Private Sub GroupFooterTotal_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooterTotal.BeforePrint
        Dim Rows() As DataRow
        Dim strPREC_RAISON_SOCIALE As String = Nothing
        Dim intCptRepertoried As Integer = 0
        Dim i As Integer = 0

        ' On selectionne tous les champs riques pour connaitre le nombre d'entites          
        Rows = viewDataView.Table.Select("", "DEST_CODE")

        For i = 0 To Rows.Length - 1
            ' Example: codes A, A, B give 2. strPREC_RAISON_SOCIALE starts as Nothing, which
            ' Visual Basic string comparison treats as equal to an empty string, so a first row
            ' with an empty code is not counted.
            If strPREC_RAISON_SOCIALE <> TransformeCStr(Rows(i)("DEST_CODE"), False, True) Then
                strPREC_RAISON_SOCIALE = TransformeCStr(Rows(i)("DEST_CODE"), False, True)

                intCptRepertoried = intCptRepertoried + 1
            End If

        Next i

        lblTotal.Text = Traduire("Nombre de destinataires sélectionnés :") & " " & intCptRepertoried
    End Sub

End Class
