' Builds a printable list of direct-debit recipients from a DataTable, with a header that shows
' the company, the group, the sort order and the selection ranges. The report does not walk the
' rows itself: the main detail band repeats once per table row, and each pass reads the next row
' of a sorted DataView through a shared counter. The constructor must run first, because it
' creates the view and stores the filters. The report-level BeforePrint then resets the counter
' and the band visibility. Detail_BeforePrint moves the counter forward before the Detail_1 to
' Detail_4 handlers read row intCompteurLigne - 1. The strPrelAuto string picks which detail and
' header layout is shown.
Option Strict Off
Option Explicit On

Imports TurboDLL.General

Public Class XR_PREL_GroupeDestinatairesListe

    ''' <summary>
    ''' Sorted view of the table passed to the constructor; every band handler reads its row from
    ''' here by position.
    ''' </summary>
    Dim viewDataView As DataView = Nothing

    Private strSelectionRaisonSociale1 As String = ""
    ''' <summary>
    ''' Starts as Nothing rather than "", but VB string comparison treats Nothing as equal to "", so
    ''' the emptiness tests in Me_BeforePrint behave the same.
    ''' </summary>
    Private strSelectionRaisonSociale2 As String = Nothing
    Private strSelectionCodeDest1 As String = ""
    Private strSelectionCodeDest2 As String = ""
    Private strPrelAuto As String = ""
    Private strSelRepere As String = ""
    Private strNomSoc As String = ""
    Private strTri As String = ""
    Private strOrdreTri As String = ""

    ''' <summary>
    ''' Position of the next row to print. Detail_BeforePrint increments it, so the sub-band
    ''' handlers that run after it read index intCompteurLigne - 1.
    ''' </summary>
    Private intCompteurLigne As Integer = 0
    Private intNBDEST As Integer = 0
    ''' <summary>
    ''' DEST_CODE of the previous detail row, used to spot where a new recipient starts; reset to
    ''' Nothing before each print run.
    ''' </summary>
    Private strDEST_CODETraite As String = Nothing

    Public Sub New(ByVal dTablePP As DataTable, _
                    ByVal strSelectionRaisonSociale1PP As String, _
                    ByVal strSelectionRaisonSociale2PP As String, _
                    ByVal strSelectionCodeDest1PP As String, _
                    ByVal strSelectionCodeDest2PP As String, _
                    ByVal strPrelAutoPP As String, _
                    ByVal strSelReperePP As String, _
                    ByVal strNomSocPP As String, _
                    ByVal strTriPP As String, _
                    ByVal strOrdreTriPP As String, _
                    ByVal strTabTriPP() As String, _
                    ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)

        MyBase.New()
        Try

            ' Cet appel est requis par le Concepteur d'état.
            InitializeComponent()

            ' While language administration is running, construction stops after
            ' InitializeComponent, and the view and filters keep their initial values.
            If gblnAdministrationDesLanguesEnCours = True Then
                Exit Sub
            End If

            viewDataView = New DataView(dTablePP)
            strTri = strTriPP

            Me.Name = "XR_PREL_GroupeDestinatairesListe"
            Try
                ' A sort string that DataView rejects is reported in a message box, and
                ' construction continues with the view unsorted.
                viewDataView.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)

            Catch ES As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            strSelectionRaisonSociale1 = strSelectionRaisonSociale1PP
            strSelectionRaisonSociale2 = strSelectionRaisonSociale2PP
            strSelectionCodeDest1 = strSelectionCodeDest1PP
            strSelectionCodeDest2 = strSelectionCodeDest2PP
            strPrelAuto = strPrelAutoPP
            strSelRepere = strSelReperePP
            strNomSoc = strNomSocPP
            strTri = strTriPP
            strOrdreTri = strOrdreTriPP

            Text26.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Rethrows with the original message minus its last character, followed by the class
            ' name taken after the last "." of ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))

        End Try

    End Sub
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        lblSoc.Text = Traduire("Société :") & " " & strNomSoc
        lblRepere.Text = Traduire("Groupe :") & " " & strSelRepere
        ' DEST_PERIODICITE is the only case that leaves out strOrdreTri; any other strTri value
        ' leaves lblTri as it was.
        Select Case strTri
            Case "DEST_CODE"
                lblTri.Text = Traduire("Tri par code destinataire") & " " & strOrdreTri
            Case "DEST_MONTANT"
                lblTri.Text = Traduire("Tri par montant") & " " & strOrdreTri
            Case "DEST_RS"
                lblTri.Text = Traduire("Tri par raison sociale") & " " & strOrdreTri
            Case "DEST_LIBELLE"
                lblTri.Text = Traduire("Tri par libellé") & " " & strOrdreTri
            Case "DEST_REF"
                lblTri.Text = Traduire("Tri par référence") & " " & strOrdreTri
            Case "DEST_PERIODICITE"
                lblTri.Text = Traduire("Tri par type (prélèvements automatiques ou non)")
        End Select

        'affiche la sélection uniquement si elle existe
        If strSelectionCodeDest1 = "" And strSelectionCodeDest2 = "" And strSelectionRaisonSociale1 = "" _
            And strSelectionRaisonSociale2 = "" Then
            GroupHeaderSelection.Visible = False
        Else
            GroupHeaderSelection.Visible = True
        End If

        ' Builds the range text from the two bounds: for example, "" and "D100" gives "jusqu'à
        ' D100", and "D1" and "D9" gives "de D1 à D9".
        If strSelectionCodeDest1 = "" And strSelectionCodeDest2 = "" Then
            lblSelCodeDest.Text = Traduire("Tous")
        ElseIf strSelectionCodeDest1 = "" And strSelectionCodeDest2 <> "" Then
            lblSelCodeDest.Text = Traduire("jusqu'à") & " " & strSelectionCodeDest2
        ElseIf strSelectionCodeDest1 <> "" And strSelectionCodeDest2 = "" Then
            lblSelCodeDest.Text = Traduire("à partir de") & " " & strSelectionCodeDest1
        ElseIf strSelectionCodeDest1 <> "" And strSelectionCodeDest2 <> "" Then
            lblSelCodeDest.Text = Traduire("de") & " " & strSelectionCodeDest1 & " " & Traduire("à") & " " & strSelectionCodeDest2
        End If

        If strSelectionRaisonSociale1 = "" And strSelectionRaisonSociale2 = "" Then
            lblSelRaisonSoc.Text = Traduire("Tous")
        ElseIf strSelectionRaisonSociale1 = "" And strSelectionRaisonSociale2 <> "" Then
            lblSelRaisonSoc.Text = Traduire("jusqu'à") & " " & strSelectionRaisonSociale2
        ElseIf strSelectionRaisonSociale1 <> "" And strSelectionRaisonSociale2 = "" Then
            lblSelRaisonSoc.Text = Traduire("à partir de") & " " & strSelectionRaisonSociale1
        ElseIf strSelectionRaisonSociale1 <> "" And strSelectionRaisonSociale2 <> "" Then
            lblSelRaisonSoc.Text = Traduire("de") & " " & strSelectionRaisonSociale1 & " " & Traduire("à") & " " & strSelectionRaisonSociale2
        End If

        ' The exact string "True" selects Detail_4, the layout with the automatic-debit schedule;
        ' every other value selects Detail_3.
        If strPrelAuto = "True" Then
            Me.Detail_3.Visible = False
            Me.Detail_4.Visible = True
        Else
            Detail_3.Visible = True
            Detail_4.Visible = False
        End If

        ' Both headers are made visible again on each run, so their own BeforePrint handlers
        ' decide afresh which one remains.
        GroupHeader_1.Visible = True
        GroupHeader_2.Visible = True

        ' The detail band prints once per table row as if the data source were empty, and the
        ' handlers fetch each row by index. The counters are reset here so that a new render
        ' starts again at row 0.
        Me.Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
        Me.Detail.PrintOnEmptyDataSource = True
        intCompteurLigne = 0
        intNBDEST = 0
        strDEST_CODETraite = Nothing

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        ' A row whose DEST_CODE differs from the previous row's shows Detail_1 with the full
        ' recipient identity. Rows that repeat the same code show Detail_2, which leaves out the
        ' code. This grouping is correct only when the sort keeps equal codes next to each other.
        If strDEST_CODETraite <> viewDataView.Item(intCompteurLigne).Item("DEST_CODE").ToString() Then
            Me.Detail_1.Visible = True
            Me.Detail_2.Visible = False
            strDEST_CODETraite = viewDataView.Item(intCompteurLigne).Item("DEST_CODE")
            intNBDEST = intNBDEST + 1
        Else
            Me.Detail_1.Visible = False
            Me.Detail_2.Visible = True
        End If

        ' Set on every detail pass to the total number of rows in the table, not the number of
        ' distinct recipients.
        lblTotal.Text = Traduire("Nombre de prélèvements sélectionnés :") & " " & viewDataView.Table.Rows.Count
        intCompteurLigne += 1

    End Sub

    Private Sub Detail_1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail_1.BeforePrint

        ' Reads the row that Detail_BeforePrint just moved past, which is why the index is
        ' intCompteurLigne - 1.
        lblDEST_CODE_1.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("DEST_CODE"), False, True)
        lblDEST_RS_1.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("DEST_RS"), False, True)
        lblDOD_AGENCE_1.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("DOD_AGENCE"), False, True)
        lblDOD_RIB_1.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("DOD_RIB"), False, True)
    End Sub

    Private Sub Detail_2_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail_2.BeforePrint
        lblDEST_RS_2.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("DEST_RS"), False, True)
        lblDOD_AGENCE_2.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("DOD_AGENCE"), False, True)
        lblDOD_RIB_2.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("DOD_RIB"), False, True)
    End Sub

    Private Sub Detail_3_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail_3.BeforePrint
        lblDEST_LIBELLE_3.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("DEST_LIBELLE"), False, True)
        lblDEST_REF_3.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("DEST_REF"), False, True)
        ' "Auto" appears when the periodicity has any value other than empty or "0".
        If TransformeCStr(viewDataView(intCompteurLigne - 1)("DEST_PERIODICITE"), False, True) <> "" AndAlso TransformeCStr(viewDataView(intCompteurLigne - 1)("DEST_PERIODICITE"), False, True) <> "0" Then
            lblAuto.Text = Traduire("Auto")
        Else
            lblAuto.Text = ""
        End If
        ' Formats with group separators and two decimals, so 1234.5 gives "1,234.50 EUR " under a
        ' culture that uses a comma and a point.
        lblDEST_MONTANT_3.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne - 1)("DEST_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "

    End Sub

    Private Sub Detail_4_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail_4.BeforePrint
        lblDEST_LIBELLE_4.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("DEST_LIBELLE"), False, True)
        lblDEST_REF_4.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("DEST_REF"), False, True)
        ' 1 means monthly and 3 means quarterly. Any other value, including 0, is shown as a
        ' custom period of that many months.
        If TransformeCInt(viewDataView(intCompteurLigne - 1)("DEST_PERIODICITE"), 0) = 1 Then
            lblPeriodicite.Text = Traduire("Périodicité : Mensuelle")
        ElseIf TransformeCInt(viewDataView(intCompteurLigne - 1)("DEST_PERIODICITE"), 0) = 3 Then
            lblPeriodicite.Text = Traduire("Périodicité : Trimestrielle")
        Else
            lblPeriodicite.Text = Traduire("Périodicité : Personnalisée") & " (" & TransformeCInt(viewDataView(intCompteurLigne - 1)("DEST_PERIODICITE"), 0) & " mois)"
        End If

        ' CDate is applied directly, so this layout expects DEST_PREMIER_AVP to hold a date on
        ' every row.
        lblPremierPrel.Text = Traduire("Premier prél. :") & " " & _
                Format(CDate(viewDataView(intCompteurLigne - 1)("DEST_PREMIER_AVP")), "dd/MM/yyyy")

        If TransformeCStr(viewDataView(intCompteurLigne - 1)("DEST_TOP_DATE"), False, True) = "" Then
            lblDernierPrel.Text = Traduire("Dernier prél. effectué : -")
        Else
            lblDernierPrel.Text = Traduire("Dernier prél. effectué :") & " " & Format(CDate(viewDataView(intCompteurLigne - 1)("DEST_TOP_DATE")), "dd/MM/yyyy")
        End If

        lblDEST_MONTANT_4.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne - 1)("DEST_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "

        Dim intNbPrelEffectues As Integer
        Dim strNbPrelAEffectuer As String
        Dim intPeriodicite As Integer
        Dim intNbPrlevTotal As Integer
        Dim intNBPrelRestant As Integer

        ' A nonzero DEST_NB_AVP takes priority and is shown as the total count. Otherwise an empty
        ' end date means a permanent debit, and a filled one is shown as the month name and year
        ' of the last debit.
        If TransformeCInt(viewDataView(intCompteurLigne - 1)("DEST_NB_AVP"), 0) <> 0 Then
            lblDuree.Text = Traduire("Nb total Prél. :") & " " _
                    & TransformeCInt(viewDataView(intCompteurLigne - 1)("DEST_NB_AVP"), 0)
        ElseIf TransformeCStr(viewDataView(intCompteurLigne - 1)("DEST_FIN_AVP"), False, True) = "" Then
            lblDuree.Text = Traduire("Permanent")
        Else
            lblDuree.Text = _
                Traduire("Dernier prél. en :") & " " & MonthName(CDate(viewDataView(intCompteurLigne - 1)("DEST_FIN_AVP")).Month) & " " & CDate(viewDataView(intCompteurLigne - 1)("DEST_FIN_AVP")).Year
        End If

        intNbPrelEffectues = 0
        intNBPrelRestant = 0
        intPeriodicite = TransformeCInt(viewDataView(intCompteurLigne - 1)("DEST_PERIODICITE"), 0)
        intNbPrlevTotal = TransformeCInt(viewDataView(intCompteurLigne - 1)("DEST_NB_AVP"), 0)

        strNbPrelAEffectuer = Traduire("Nb de prél. à effectuer : -")

        ' With neither a count nor an end date the debit is permanent, so the "-" text is kept.
        ' A periodicity of 0 gives no schedule either, so the "-" text is kept as well.
        If (intNbPrlevTotal = 0 And TransformeCStr(viewDataView(intCompteurLigne - 1)("DEST_FIN_AVP"), False, True) = "") Or intPeriodicite = 0 Then
        Else
            If TransformeCStr(viewDataView(intCompteurLigne - 1)("DEST_TOP_DATE"), False, True) <> "" Then
                ' Debits made so far are whole periods between the first and last debit, plus one.
                ' For example, January to July at periodicity 3 gives DateDiff 6, then Fix(6/3) +
                ' 1 = 3.
                intNbPrelEffectues = Fix(CDbl(DateDiff("m", viewDataView(intCompteurLigne - 1)("DEST_PREMIER_AVP"), viewDataView(intCompteurLigne - 1)("DEST_TOP_DATE"))) / intPeriodicite) + 1
            End If

            ' Without a fixed count, the total is derived from the end date. The Double result is
            ' truncated into an Integer: an 11-month span at periodicity 3
            ' gives Fix(11/3)+1 = 4.
            If intNbPrlevTotal = 0 Then intNbPrlevTotal = Fix(CDbl(DateDiff("m", viewDataView(intCompteurLigne - 1)("DEST_PREMIER_AVP"), viewDataView(intCompteurLigne - 1)("DEST_FIN_AVP"))) / intPeriodicite) + 1

            ' The total can be smaller than the count already made, for instance when the last
            ' debit falls after the end date. That case gives a negative number, which the branch
            ' below displays as 0.
            intNBPrelRestant = intNbPrlevTotal - intNbPrelEffectues

            If intNBPrelRestant > 0 Then
                strNbPrelAEffectuer = Traduire("Nb de prél. à effectuer :") & " " & intNBPrelRestant
            Else
                strNbPrelAEffectuer = Traduire("Nb de prél. à effectuer : 0")
            End If

        End If

        lblNbPrelAEffectuer.Text = strNbPrelAEffectuer
    End Sub

    ''' <summary>
    ''' Applies the same rule as GroupHeader_2_BeforePrint, so whichever header prints first hides
    ''' the other: GroupHeader_2 when strPrelAuto is "True", GroupHeader_1 otherwise.
    ''' </summary>
    Private Sub GroupHeader_1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeader_1.BeforePrint
        If strPrelAuto = "True" Then
            GroupHeader_1.Visible = False
            GroupHeader_2.Visible = True
        Else
            GroupHeader_1.Visible = True
            GroupHeader_2.Visible = False
        End If
    End Sub

    Private Sub GroupHeader_2_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeader_2.BeforePrint
        If strPrelAuto = "True" Then
            GroupHeader_1.Visible = False
            GroupHeader_2.Visible = True
        Else
            GroupHeader_1.Visible = True
            GroupHeader_2.Visible = False
        End If
    End Sub

    Private Sub GroupHeaderPrelAuto_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderPrelAuto.BeforePrint
        ' Under Option Strict Off the string is converted for comparison with the Boolean, so
        ' "False" hides this header and "True" shows it.
        If strPrelAuto = False Then
            GroupHeaderPrelAuto.Visible = False
        Else
            GroupHeaderPrelAuto.Visible = True
        End If
    End Sub
End Class
