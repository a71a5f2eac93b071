''' <summary>
''' Prints a DevExpress report of payment requests from a DataTable, repeating one detail band per
''' table row. The constructor wraps the table in a sorted DataView and keeps the header strings.
''' Me_BeforePrint resets the row counter and the last printed DEST_CODE, fills the header and sets
''' the repeat count. Detail_BeforePrint then reads the view row at the counter and advances it. It
''' shows Detail1 when DEST_CODE differs from the previous row and Detail2 otherwise, so rows only
''' group when the sort keeps equal codes adjacent.
''' </summary>
Public Class XR_SMR_DREGroupes
    Dim viewDataView As DataView = Nothing
    Dim strNomSoc As String = ""
    Dim strTri As String = ""
    Dim strGroupe As String = ""
    Dim intCompteurLigne As Integer = 0
    Dim strDEST_CODETraite As String = Nothing

    Sub New(ByVal dTablePP As DataTable, ByVal strNomSocPP As String, ByVal strTriPP As String, ByVal strGroupePP As String, _
            ByVal strTabTriPP As String(), ByVal strTabOrdreTriPP As DevExpress.XtraReports.UI.XRColumnSortOrder())

        Try

            ' The InitializeComponent() call is required for Windows Forms designer support.
            InitializeComponent()

            ' With this flag set the constructor returns right after InitializeComponent, leaving
            ' viewDataView as Nothing and the header strings empty.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then Exit Sub

            viewDataView = New DataView(dTablePP)
            strNomSoc = strNomSocPP
            strTri = strTriPP
            strGroupe = strGroupePP
            Me.Name = "XR_SMR_DREGroupes"
            'tri du dataset.
            Try
                ' A sort failure only shows a message, so the view keeps the table's own order and
                ' the report is still built.
                viewDataView.Sort = SuiteEntreprise.General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name, MsgBoxStyle.OkOnly)
            End Try

            'TEXTE
            Text11.Text = TurboDLL.General.gstrNomProduit

            'Traduction
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Rethrows with the last character of the original message removed and the class name
            ' appended, taken as the text after the last dot of ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & _
                " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        ' Both resets run on every print, so a regenerated report starts again at view row 0 with
        ' no previous code to compare against.
        intCompteurLigne = 0
        strDEST_CODETraite = Nothing
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblNomSoc.Text = TurboDLL.General.Traduire("Société :") & " " & strNomSoc
        lblGroupe.Text = strGroupe
        If strTri = "" Then
            lblTri.Text = TurboDLL.General.Traduire("Tri des demandes de règlement par raison sociale.")
        Else
            lblTri.Text = strTri
        End If
        ' No RowFilter is set on the view, so the table's row count equals the number of rows the
        ' detail band will read.
        lblTotalNbVir.Text = TurboDLL.General.Traduire("Nombre de demandes de règlement sélectionnées :") & " " & viewDataView.Table.Rows.Count

        ' Detail_BeforePrint runs once per repetition and consumes one view row each time, so this
        ' count must match the view's rows.
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
        Detail.PrintOnEmptyDataSource = True

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        ' Compares with the code of the previous row only, e.g. codes A, A, B print Detail1,
        ' Detail2, Detail1.
        If strDEST_CODETraite <> viewDataView(intCompteurLigne)("DEST_CODE").ToString Then

            Detail1.Visible = True
            Detail2.Visible = False

            strDEST_CODETraite = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("DEST_CODE"), False, True)

            lblBeneftCode1.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("DEST_CODE"), False, True)
            lblCtRs1.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("DRE_RS"), False, True)
            lblCtDestCodePays.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("DRE_DEST_CODEPAYS"), False, True)
            lblCtAgence1.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("DRE_AGENCE"), False, True)
            lblCtBqeNom1.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("DRE_BQE_NOM"), False, True)
            ' A non-empty QXBAN is formatted and preferred; otherwise IBAN2 is shown as stored.
            If TurboDLL.General.IsEmpty(viewDataView(intCompteurLigne)("DRE_QXBAN"), True) = False Then
                lblCtIban2_1.Text = TurboDLL.General.GeneralFormaterQXBAN(TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("DRE_QXBAN"), False, True), "")
            Else
                lblCtIban2_1.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("DRE_IBAN2"), False, True)
            End If
            lblCtRefId1.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("DRE_REF_ID"), False, True)
            ' Uses the current culture's separators with two decimals, e.g. 1234.5 gives "1,234.50
            ' EUR" under en-US.
            lblCtMontant1.Text = Format(TurboDLL.General.TransformeCDbl(viewDataView(intCompteurLigne)("DRE_MONTANT"), 0), "###,###,###,###,###,##0.00") + " EUR"
            lblCtRi1.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("DRE_RI"), False, True)

        Else

            ' The continuation layout omits the beneficiary code, name and country already printed
            ' on the group's first row.
            Detail1.Visible = False
            Detail2.Visible = True

            lblCtAgence2.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("DRE_AGENCE"), False, True)
            lblCtBqeNom2.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("DRE_BQE_NOM"), False, True)
            If TurboDLL.General.IsEmpty(viewDataView(intCompteurLigne)("DRE_QXBAN"), True) = False Then
                lblCtIban2_2.Text = TurboDLL.General.GeneralFormaterQXBAN(TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("DRE_QXBAN"), False, True), "")
            Else
                lblCtIban2_2.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("DRE_IBAN2"), False, True)
            End If
            lblCtRefId2.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("DRE_REF_ID"), False, True)
            lblCtMontant2.Text = Format(TurboDLL.General.TransformeCDbl(viewDataView(intCompteurLigne)("DRE_MONTANT"), 0), "###,###,###,###,###,##0.00") + " EUR"
            lblCtRi2.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("DRE_RI"), False, True)

        End If

        ' Advances after either branch so the next repetition reads the next view row.
        intCompteurLigne = intCompteurLigne + 1
    End Sub

End Class
