' Prints a list of beneficiaries from a DataTable passed in by the caller, along with the
' selection criteria and the sort that produced it. The constructor keeps the criteria and wraps
' the table in a DataView sorted from the given column and order arrays. The report's BeforePrint
' then fills the header labels and sets how many times the detail band repeats. Each detail print
' reads the view row at a shared counter and moves the counter on, so the report's BeforePrint
' must reset that counter before the rows are printed.
Imports TurboDLL

Public Class XR_VIR_BeneficiairesListe

    ''' <summary>
    ''' Sorted view that the detail band walks by position and that gives the total shown in
    ''' lblTotal.
    ''' </summary>
    Dim viewDataView As DataView = Nothing
    Dim strSelectionCodePostal1 As String = ""
    Dim strSelectionCodePostal2 As String = ""
    Dim strSelectionRaisonSociale1 As String = ""
    Dim strSelectionRaisonSociale2 As String = ""
    Dim strSelectionCodeBenef1 As String = ""
    Dim strSelectionCodeBenef2 As String = ""
    Dim strSelRepere As String = ""
    Dim strVirAuto As String = ""
    Dim strNomSoc As String = ""
    Dim strTri As String = ""
    Dim strOrdreTri As String = ""
    ''' <summary>
    ''' Position of the next view row for Detail_BeforePrint; set to zero in Me_BeforePrint and
    ''' raised by one after each row.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0

    Public Sub New(ByVal dTablePP As DataTable, ByVal strSelectionCodePostal1PP As String,
                   ByVal strSelectionCodePostal2PP As String, ByVal strSelectionRaisonSociale1PP As String,
                   ByVal strSelectionRaisonSociale2PP As String, ByVal strSelectionCodeBenef1PP As String,
                   ByVal strSelectionCodeBenef2PP As String, ByVal strSelReperePP As String,
                   ByVal strVirAutoPP As String, ByVal strNomSocPP As String,
                   ByVal strTriPP As String, ByVal strOrdreTriPP As String, ByVal strTabTriPP() As String,
                   ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)
        MyBase.New()

        Try
            'This call is required by the Component Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call
            If gblnAdministrationDesLanguesEnCours = True Then
                Exit Sub
            End If

            viewDataView = New DataView(dTablePP)
            strSelectionCodePostal1 = strSelectionCodePostal1PP
            strSelectionCodePostal2 = strSelectionCodePostal2PP
            strSelectionRaisonSociale1 = strSelectionRaisonSociale1PP
            strSelectionRaisonSociale2 = strSelectionRaisonSociale2PP
            strSelectionCodeBenef1 = strSelectionCodeBenef1PP
            strSelectionCodeBenef2 = strSelectionCodeBenef2PP
            strSelRepere = strSelReperePP
            strVirAuto = strVirAutoPP
            strNomSoc = strNomSocPP
            strTri = strTriPP
            strOrdreTri = strOrdreTriPP

            Me.Name = "XR_VIR_BeneficiairesListe"

            'tri de la view 
            Try
                ' The sort string comes from strFunctionOrdre applied to both arrays. If it fails,
                ' a message is shown and construction goes on with the view unsorted.
                viewDataView.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            XrLabel3.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Removes the last character of the inner message and appends the class name, which is
            ' taken from ToString after its last dot. For example, "A.B.XR_VIR_BeneficiairesListe"
            ' gives "XR_VIR_BeneficiairesListe".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm")
        lblNomSoc.Text = Traduire("Société :") & " " & strNomSoc

        'Code bénéficiaire
        If strSelectionCodeBenef1 = "" And strSelectionCodeBenef2 = "" Then
            lblSelCodeBenef.Text = Traduire("Tous")
        ElseIf strSelectionCodeBenef1 = "" And strSelectionCodeBenef2 <> "" Then
            lblSelCodeBenef.Text = Traduire("jusqu'à") & " " & strSelectionCodeBenef2
        ElseIf strSelectionCodeBenef1 <> "" And strSelectionCodeBenef2 = "" Then
            lblSelCodeBenef.Text = Traduire("à partir de") & " " & strSelectionCodeBenef1
        ElseIf strSelectionCodeBenef1 <> "" And strSelectionCodeBenef2 <> "" Then
            lblSelCodeBenef.Text = Traduire("de") & " " & strSelectionCodeBenef1 & " à " & strSelectionCodeBenef2
        End If

        'Raison sociale
        If strSelectionRaisonSociale1 = "" And strSelectionRaisonSociale2 = "" Then
            lblSelRaisonSoc.Text = Traduire("Tous")
        ElseIf strSelectionRaisonSociale1 = "" And strSelectionRaisonSociale2 <> "" Then
            lblSelRaisonSoc.Text = Traduire("jusqu'à") & " " & strSelectionRaisonSociale2
        ElseIf strSelectionRaisonSociale1 <> "" And strSelectionRaisonSociale2 = "" Then
            lblSelRaisonSoc.Text = Traduire("à partir de") & " " & strSelectionRaisonSociale1
        ElseIf strSelectionRaisonSociale1 <> "" And strSelectionRaisonSociale2 <> "" Then
            lblSelRaisonSoc.Text = Traduire("de") & " " & strSelectionRaisonSociale1 & " à " & strSelectionRaisonSociale2
        End If

        If strSelRepere = "" Then
            lblSelRepere.Text = Traduire("Tous")
        Else
            lblSelRepere.Text = strSelRepere
        End If

        'Code postal
        If strSelectionCodePostal1 = "" And strSelectionCodePostal2 = "" Then
            lblSelCodePostal.Text = Traduire("Tous")
        ElseIf strSelectionCodePostal1 = "" And strSelectionCodePostal2 <> "" Then
            lblSelCodePostal.Text = Traduire("jusqu'à") & " " & strSelectionCodePostal2
        ElseIf strSelectionCodePostal1 <> "" And strSelectionCodePostal2 = "" Then
            lblSelCodePostal.Text = Traduire("à partir de") & " " & strSelectionCodePostal1
        ElseIf strSelectionCodePostal1 <> "" And strSelectionCodePostal2 <> "" Then
            lblSelCodePostal.Text = Traduire("de") & " " & strSelectionCodePostal1 & " à " & strSelectionCodePostal2
        End If

        ' The selection header is hidden only when every bound and the repere are empty and
        ' strVirAuto compares equal to False.
        If strSelectionCodeBenef1 = "" And strSelectionCodeBenef2 = "" And strSelectionRaisonSociale1 = "" And
            strSelectionRaisonSociale2 = "" And strSelectionCodePostal1 = "" And strSelectionCodePostal2 = "" And
            strSelRepere = "" And strVirAuto = False Then
            Me.GroupHeader2.Visible = False
        Else
            Me.GroupHeader2.Visible = True
        End If

        ' The detail band repeats once per table row, which prints it even with no bound data
        ' source. Each pass takes its values from the view by index.
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count()
        Detail.PrintOnEmptyDataSource = True
        ' Resetting here starts every print run at the first view row, so a second run does not
        ' continue from where the last one stopped.
        intCompteurLigne = 0

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' The row index follows the view's sort order rather than the table's, so the printed
        ' order is the one set in the constructor.
        lblBENEF_CODE.Text = TransformeCStr(viewDataView(intCompteurLigne)("BENEF_CODE"), False, True)
        lblBENEF_RS.Text = TransformeCStr(viewDataView(intCompteurLigne)("BENEF_RS"), False, True)
        lblBENEF_REPERE.Text = TransformeCStr(viewDataView(intCompteurLigne)("BENEF_REPERE"), False, True)
        lblDOB_AGENCE.Text = TransformeCStr(viewDataView(intCompteurLigne)("DOB_AGENCE"), False, True)
        lblDOB_RIB.Text = TransformeCStr(viewDataView(intCompteurLigne)("DOB_RIB"), False, True)

        ' Must come after all five reads, so that every field on a line comes from the same row.
        intCompteurLigne = intCompteurLigne + 1
    End Sub

    Private Sub lblTotal_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTotal.BeforePrint
        ' Counts the rows visible through the view, which has no row filter set here.
        lblTotal.Text = Traduire("Nombre de bénéficiaires sélectionnés :") & " " & viewDataView.Count
    End Sub

    Private Sub lblTri_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTri.BeforePrint
        ' Only these three column names produce a caption, and strOrdreTri is appended exactly as
        ' it was given. Any other sort column leaves the label blank.
        Select Case strTri
            Case "BENEF_CODE"
                lblTri.Text = Traduire("Tri par code bénéficiaire") & " " & strOrdreTri
            Case "BENEF_RS"
                lblTri.Text = Traduire("Tri par raison sociale") & " " & strOrdreTri
            Case "BENEF_REPERE"
                lblTri.Text = Traduire("Tri par groupe") & " " & strOrdreTri
            Case Else
                lblTri.Text = ""
        End Select
    End Sub

End Class
