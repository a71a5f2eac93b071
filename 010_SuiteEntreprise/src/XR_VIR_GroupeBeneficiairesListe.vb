' Prints a list of beneficiary transfers grouped by consecutive beneficiary code, reading each row
' by index from a sorted DataView over the constructor's table rather than from a bound data
' source. The constructor stores the selection bounds, the sort description and the
' automatic-transfer flag. The report-level BeforePrint then fills the header labels and makes the
' detail band repeat once per table row. For each row, Detail_BeforePrint decides whether a new
' beneficiary starts, shows Detail_1 or Detail_2, picks Detail_3 or Detail_4 from the flag, and
' advances the shared row counter, which the sub-band handlers read back with an offset of one.
Imports TurboDLL.General

Public Class XR_VIR_GroupeBeneficiairesListe

    ''' <summary>
    ''' View over the caller's table, sorted once in the constructor and read by position as the
    ''' only row source for every band handler.
    ''' </summary>
    Private viewDataView As DataView = Nothing
    Private strSelectionRaisonSociale1 As String = ""
    ''' <summary>
    ''' Starts as Nothing unlike its siblings, but VB string equality treats Nothing as equal to "",
    ''' so the empty-bound checks in Me_BeforePrint still count it as unset.
    ''' </summary>
    Private strSelectionRaisonSociale2 As String = Nothing
    Private strSelectionCodeBenef1 As String = ""
    Private strSelectionCodeBenef2 As String = ""
    Private strVirAuto As String = ""
    Private strSelRepere As String = ""
    Private strNomSoc As String = ""
    Private strTri As String = ""
    Private strOrdreTri As String = ""
    ''' <summary>
    ''' Shared row cursor, advanced at the end of Detail_BeforePrint, so during a row's sub-band
    ''' handlers it is one past the row being printed.
    ''' </summary>
    Private intCompteurLigne As Integer = 0
    Private intNBBENEF As Integer = 0
    ''' <summary>
    ''' Code of the beneficiary whose header block was last printed; starting at Nothing makes the
    ''' first row with a non-empty code open a new block.
    ''' </summary>
    Private strBENEF_CODETraite As String = Nothing

    Public Sub New(ByVal dTablePP As DataTable, _
                               ByVal strSelectionRaisonSociale1PP As String, _
                               ByVal strSelectionRaisonSociale2PP As String, _
                               ByVal strSelectionCodeBenef1PP As String, _
                               ByVal strSelectionCodeBenef2PP As String, _
                               ByVal strVirAutoPP As String, _
                               ByVal strSelReperePP As String, _
                               ByVal strNomSocPP As String, _
                               ByVal strTriPP As String, _
                               ByVal strOrdreTriPP As String, _
                               ByVal strTabTriPP() As String, _
                               ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)
        Try
            InitializeComponent()
            ' In language-administration mode the constructor stops after designer initialisation,
            ' so no view, sort or selection values are set.
            If gblnAdministrationDesLanguesEnCours = True Then
                Exit Sub
            End If

            'déclaration de la dataView
            viewDataView = New DataView(dTablePP)

            strTri = strTriPP
            ' Set before sorting so the sort error message below can name the report.
            Me.Name = "XR_VIREUR_GroupeBeneficiairesListe"

            ' A sort failure is reported and swallowed, so the report still builds with the view
            ' in table order.
            Try
                'trie de la dataView
                viewDataView.Sort = General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try


            strSelectionRaisonSociale1 = strSelectionRaisonSociale1PP
            strSelectionRaisonSociale2 = strSelectionRaisonSociale2PP
            strSelectionCodeBenef1 = strSelectionCodeBenef1PP
            strSelectionCodeBenef2 = strSelectionCodeBenef2PP
            strVirAuto = strVirAutoPP

            strSelRepere = strSelReperePP
            strNomSoc = strNomSocPP
            strTri = strTriPP
            strOrdreTri = strOrdreTriPP

            Text26.Text = gstrNomProduit


            'traduction de l'états
            GeneralRechercherControlATraduireEtat(Me)


        Catch ex As Exception
            ' Drops the inner message's last character and appends the class name, taken as the
            ' text after the last dot of ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub


    Private Sub Me_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblSoc.Text = Traduire("Société :") & " " & strNomSoc
        lblRepere.Text = Traduire("Groupe :") & " " & strSelRepere

        ' Maps the sort column key to a translated caption followed by the order text; an unlisted
        ' key leaves lblTri as designed.
        Select Case strTri
            Case "BENEF_CODE"
                lblTri.Text = Traduire("Tri par code bénéficiaire") & " " & strOrdreTri
            Case "BENEF_MONTANT"
                lblTri.Text = Traduire("Tri par montant") & " " & strOrdreTri
            Case "BENEF_RS"
                lblTri.Text = Traduire("Tri par raison sociale") & " " & strOrdreTri
            Case "BENEF_LIBELLE"
                lblTri.Text = Traduire("Tri par libellé") & " " & strOrdreTri
            Case "BENEF_REF"
                lblTri.Text = Traduire("Tri par référence") & " " & strOrdreTri
            Case "BQE_NOM"
                lblTri.Text = Traduire("Tri par banque") & " " & strOrdreTri
            Case "BENEF_CODEPAYS"
                lblTri.Text = Traduire("Tri par code pays") & " " & strOrdreTri
        End Select

        ' The selection header appears only when at least one of the four bounds is non-empty.
        If strSelectionCodeBenef1 = "" And strSelectionCodeBenef2 = "" And strSelectionRaisonSociale1 = "" And strSelectionRaisonSociale2 = "" Then
            GroupHeaderSelection.Visible = False
        Else
            GroupHeaderSelection.Visible = True
        End If


        ' Open bounds read as a range, e.g. "" and "B200" give "jusqu'à B200", while "A100" and ""
        ' give "à partir de A100".
        If strSelectionCodeBenef1 = "" And strSelectionCodeBenef2 = "" Then
            lblSelCodeBenef.Text = Traduire("Tous")
        ElseIf strSelectionCodeBenef1 = "" And strSelectionCodeBenef2 <> "" Then
            lblSelCodeBenef.Text = Traduire("jusqu'à") & " " & strSelectionCodeBenef2
        ElseIf strSelectionCodeBenef1 <> "" And strSelectionCodeBenef2 = "" Then
            lblSelCodeBenef.Text = Traduire("à partir de") & " " & strSelectionCodeBenef1
        ElseIf strSelectionCodeBenef1 <> "" And strSelectionCodeBenef2 <> "" Then
            lblSelCodeBenef.Text = Traduire("de") & " " & strSelectionCodeBenef1 & " " & Traduire("à") & " " & strSelectionCodeBenef2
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

        ' The flag is compared as text, so only the exact string "True" selects the automatic
        ' layout (Detail_4) over the one-off layout (Detail_3).
        If strVirAuto = "True" Then
            Detail_3.Visible = False
            Detail_4.Visible = True
        Else
            Detail_3.Visible = True
            Detail_4.Visible = False
        End If

        ' Both headers start visible; their own BeforePrint handlers then hide the one that does
        ' not match the flag.
        GroupHeader_1.Visible = True
        GroupHeader_2.Visible = True

        ' The detail band has no data source, so it is repeated once per table row; with no
        ' RowFilter on the view, this equals the view's row count.
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
        Detail.PrintOnEmptyDataSource = True
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        ' Rows are compared in view order, so a beneficiary prints its code block (Detail_1) only
        ' on the first of its consecutive rows; later rows use the continuation block (Detail_2)
        ' without the code.
        If strBENEF_CODETraite <> viewDataView(intCompteurLigne).Item("BENEF_CODE").ToString Then
            Detail_1.Visible = True
            Detail_2.Visible = False
            strBENEF_CODETraite = viewDataView(intCompteurLigne)("BENEF_CODE")
            intNBBENEF = intNBBENEF + 1
        Else
            Detail_1.Visible = False
            Detail_2.Visible = True
        End If

        If strVirAuto = "True" Then
            Detail_3.Visible = False
            Detail_4.Visible = True
        Else
            Detail_3.Visible = True
            Detail_4.Visible = False
        End If

        ' Rewritten on every row with the same value, the table's total row count.
        lblTotal.Text = Traduire("Nombre de virements sélectionnés :") & " " & viewDataView.Table.Rows.Count

        ' Advancing here is what makes the Detail_1 to Detail_4 handlers below index with
        ' intCompteurLigne - 1.
        intCompteurLigne = intCompteurLigne + 1
    End Sub

    ''' <summary>
    ''' Fills the first-row block for a beneficiary, including its code.
    ''' </summary>
    Private Sub Detail_1_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail_1.BeforePrint
        lblBENEF_CODE1.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("BENEF_CODE"), False, True)
        lblBENEF_RS1.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("BENEF_RS"), False, True)
        lblDOB_AGENCE1.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("DOB_AGENCE"), False, True)
        lblDOB_RIB1.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("DOB_RIB"), False, True)
    End Sub

    ''' <summary>
    ''' Continuation block: same fields as Detail_1 except the beneficiary code.
    ''' </summary>
    Private Sub Detail_2_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail_2.BeforePrint
        lblBENEF_RS_2.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("BENEF_RS"), False, True)
        lblDOB_AGENCE2.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("DOB_AGENCE"), False, True)
        lblDOB_RIB2.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("DOB_RIB"), False, True)
    End Sub

    Private Sub Detail_3_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail_3.BeforePrint
        lblBENEF_LIBELLE3.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("BENEF_LIBELLE"), False, True)
        lblBENEF_REF3.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("BENEF_REF"), False, True)
        ' Marked "Auto" only when the periodicity is present and converts to a non-zero integer.
        If TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("BENEF_PERIODICITE"), False, True) <> "" And TransformeCInt(viewDataView(intCompteurLigne - 1)("BENEF_PERIODICITE"), 0D) <> 0 Then
            lblAuto3.Text = Traduire("Auto")
        Else : lblAuto3.Text = ""
        End If
        ' The pattern groups thousands with the current culture's separators and keeps two
        ' decimals, e.g. 1234.5 gives "1,234.50 EUR " in an English culture.
        lblBENEF_MONTANT3.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne - 1)("BENEF_MONTANT"), 0.0), "###,###,###,###,###,##0.00") & " EUR "

    End Sub

    Private Sub Detail_4_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail_4.BeforePrint
        Dim decDureeVirTotal As Integer
        Dim decDureeVirRestant As Integer

        lblBENEF_LIBELLE4.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("BENEF_LIBELLE"), False, True)
        lblBENEF_REF4.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("BENEF_REF"), False, True)
        lblBENEF_MONTANT4.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne - 1)("BENEF_MONTANT"), 0.0), "###,###,###,###,###,##0.00") & " EUR "

        ' Periodicity is a month count: 1 is monthly, 3 quarterly, and any other value, 0
        ' included, prints as custom, e.g. 6 gives "(6 mois)".
        If TransformeCInt(viewDataView(intCompteurLigne - 1)("BENEF_PERIODICITE"), 0D) = 1 Then
            lblPeriodicite4.Text = Traduire("Périodicité : Mensuelle")
        ElseIf TransformeCInt(viewDataView(intCompteurLigne - 1)("BENEF_PERIODICITE"), 0D) = 3 Then
            lblPeriodicite4.Text = Traduire("Périodicité : Trimestrielle")
        Else : lblPeriodicite4.Text = Traduire("Périodicité : Personnalisée") & " (" & TransformeCInt(viewDataView(intCompteurLigne - 1)("BENEF_PERIODICITE"), 0D) & " " & Traduire("mois") & ")"
        End If

        ' An empty first-transfer date leaves the label blank, while an empty last-executed date
        ' prints a dash.
        If TransformeCStr(viewDataView(intCompteurLigne - 1)("BENEF_PREMIER_VIR"), False, True) <> "" Then
            lblPremierVir4.Text = Traduire("Premier virement :") & " " & Format(CDate(viewDataView(intCompteurLigne - 1)("BENEF_PREMIER_VIR")), "dd/MM/yyyy")
        Else
            lblPremierVir4.Text = ""
        End If

        If TransformeCStr(viewDataView(intCompteurLigne - 1)("BENEF_TOP_DATE"), False, True) = "" Then
            lblDernierVir4.Text = Traduire("Dernier prél. effectué : -")
        Else
            lblDernierVir4.Text = Traduire("Dernier prél. effectué :") & " " & Format(CDate(viewDataView(intCompteurLigne - 1)("BENEF_TOP_DATE")), "dd/MM/yyyy")
        End If

        ' A fixed transfer count takes precedence; without one, a missing end date means
        ' permanent, otherwise the end month name (current culture) and year are shown.
        If TransformeCInt(viewDataView(intCompteurLigne - 1)("BENEF_NB_VIR"), 0D) <> 0 Then
            lblDuree4.Text = Traduire("Nb total virements :") & " " & TransformeCInt(viewDataView(intCompteurLigne - 1)("BENEF_NB_VIR"), 0D)
        ElseIf TransformeCStr(viewDataView(intCompteurLigne - 1)("BENEF_FIN_VIR"), False, True) = "" Then
            lblDuree4.Text = Traduire("Permanent")
        Else
            lblDuree4.Text = Traduire("Dernier virement en :") & " " & MonthName(CDate(viewDataView(intCompteurLigne - 1)("BENEF_FIN_VIR")).Month) & " " & CDate(viewDataView(intCompteurLigne - 1)("BENEF_FIN_VIR")).Year
        End If

        decDureeVirRestant = 0
        decDureeVirTotal = 0

        'Recherche si les prélèvements sont terminés
        Dim decPeriodicite As Integer = TransformeCInt(viewDataView(intCompteurLigne - 1)("BENEF_PERIODICITE"), 0D)
        Dim decDureeExemple As Integer = TransformeCInt(viewDataView(intCompteurLigne - 1)("BENEF_NB_VIR"), 0D)
        Dim strNbreVirAEffectuer As String = Traduire("Nb de virements  à effectuer : -")

        ' Skipped for permanent transfers (no count and no end date), so the label keeps its dash
        ' text.
        If Not (decDureeExemple = 0 And TransformeCStr(viewDataView(intCompteurLigne - 1)("BENEF_FIN_VIR"), False, True) = "") Then

            If TransformeCStr(viewDataView(intCompteurLigne - 1)("BENEF_TOP_DATE"), False, True) <> "" Then
                ' Counts executions so far from whole months between the first transfer and the
                ' last executed date, e.g. January to July every 3 months gives Fix(6 / 3) + 1 =
                ' 3.
                decDureeVirRestant = Fix(DateDiff("m", viewDataView(intCompteurLigne - 1)("BENEF_PREMIER_VIR"), viewDataView(intCompteurLigne - 1)("BENEF_TOP_DATE")) / decPeriodicite) + 1
            End If

            If decDureeExemple = 0 Then
                ' Without a fixed count, the total comes from the end date. The quotient is
                ' truncated as above. For example, January to December every 3 months gives
                ' Fix(11 / 3) + 1 = 4.
                decDureeExemple = Fix(DateDiff("m", viewDataView(intCompteurLigne - 1)("BENEF_PREMIER_VIR"), viewDataView(intCompteurLigne - 1)("BENEF_FIN_VIR")) / decPeriodicite) + 1
            End If

            ' Remaining equals planned minus executed, e.g. 4 - 3 = 1; zero or a negative result
            ' prints as 0.
            decDureeVirTotal = decDureeExemple - decDureeVirRestant
            If decDureeVirTotal > 0 Then
                strNbreVirAEffectuer = Traduire("Nb de virements à effectuer :") & " " & decDureeVirTotal
            Else
                strNbreVirAEffectuer = Traduire("Nb de virements à effectuer : 0")
            End If
        End If

        lblNbreVirAEffectuer4.Text = strNbreVirAEffectuer
    End Sub

    ''' <summary>
    ''' Applies the same rule as GroupHeader_2_BeforePrint, so whichever header prints first, only
    ''' the one matching the flag stays visible.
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

    Private Sub GroupHeader_2_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeader_2.BeforePrint
        If strVirAuto = "True" Then
            GroupHeader_1.Visible = False
            GroupHeader_2.Visible = True
        Else
            GroupHeader_1.Visible = True
            GroupHeader_2.Visible = False
        End If
    End Sub

    Private Sub GroupHeaderPrelAuto_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderPrelAuto.BeforePrint
        If strVirAuto = False Then
            GroupHeaderPrelAuto.Visible = False
        Else : GroupHeaderPrelAuto.Visible = True
        End If
    End Sub
End Class
