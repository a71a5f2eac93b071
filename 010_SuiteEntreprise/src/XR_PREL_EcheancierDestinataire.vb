' Builds a printable schedule of dated amounts for one recipient from a table of rows. The
' constructor wraps the table in a view. The report-level BeforePrint fills the header from the
' first row and makes the detail band repeat once per table row. Each detail pass then reads the
' next row through a shared counter, and the group footer sums every row's amount.
Imports TurboDLL.General
Imports System.Drawing.Printing

Public Class XR_PREL_EcheancierDestinataire


    ''' <summary>
    ''' Only the exact text "True" makes the footer show the converted total.
    ''' </summary>
    Public strEquivalent As String = ""

    Dim viewDataView As DataView = Nothing
    ''' <summary>
    ''' Index of the next row the detail band prints. It is shared across handlers and reset for
    ''' each print run.
    ''' </summary>
    Private intCompteurLigne As Integer = 0

    Public Sub New(ByVal dTablePP As DataTable, ByVal strEquivalentPP As String)
        MyBase.New()
        Try
            InitializeComponent()
            ' In language-administration mode the constructor stops here, so no view is built and
            ' strEquivalent stays empty.
            If gblnAdministrationDesLanguesEnCours Then Exit Sub
            viewDataView = New DataView(dTablePP)
            strEquivalent = strEquivalentPP

            Me.Name = "XR_PREL_EcheancierDestinataire"
            XrLabel1.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)
            If gblnAdministrationDesLanguesEnCours Then Exit Sub
        Catch ex As Exception
            ' Rethrows with the original message minus its last character, followed by the class
            ' name (text after the last dot).
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        ' Resetting here makes each print or re-render start again at row 0.
        intCompteurLigne = 0
        lblDestinataire.Text = "DESTINATAIRE : " & TransformeCStr(viewDataView.Item(0).Item("DEST_RS"), False, True)
        ' This placeholder text means no account was chosen. It is then replaced by a translated
        ' message, and the account details are left blank.
        If TransformeCStr(viewDataView.Item(0).Item("DOD_AGENCE"), False, True) = "Sélectionnez un compte." Then
            lblDOD_AGENCE.Text = Traduire("Aucun compte sélectionné")
        Else
            lblDOD_AGENCE.Text = TransformeCStr(viewDataView.Item(0).Item("DOD_AGENCE"), False, True)
        End If

        If TransformeCStr(viewDataView.Item(0).Item("DOD_AGENCE"), False, True) = "Sélectionnez un compte." Then
            lblDOD_RIB.Text = ""
        Else
            lblDOD_RIB.Text = TransformeCStr(viewDataView.Item(0).Item("DOD_RIB"), False, True)
        End If
        lblDEST_LIBELLE.Text = TransformeCStr(viewDataView.Item(0).Item("DEST_LIBELLE"), False, True)
        lblDEST_REF.Text = TransformeCStr(viewDataView.Item(0).Item("DEST_REF"), False, True)
        ' The band is not bound to data, so it repeats once per table row. For example, 12 rows
        ' give 12 detail lines.
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
        Detail.PrintOnEmptyDataSource = True
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' Reads the current row before advancing the counter, so lines follow view order.
        lblDATE_PREL.Text = Format(CDate(viewDataView.Item(intCompteurLigne).Item("DATE_PREL")), "dd/MM/yyyy")
        lblDEST_MONTANT.Text = Format(TransformeCDbl(viewDataView.Item(intCompteurLigne).Item("DEST_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
        intCompteurLigne = intCompteurLigne + 1
    End Sub

    Private Sub GroupFooterTotal_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooterTotal.BeforePrint
        lblNbPrel.Text = Traduire("Nombre de prélèvements :") & " " & viewDataView.Table.Rows.Count
        ' The total is the sum of the amounts of every listed row, e.g. 12 × 50.00 gives 600.00 EUR.
        Dim dblMontantTotal As Double = 0
        For i As Integer = 0 To viewDataView.Table.Rows.Count - 1
            dblMontantTotal += TransformeCDbl(viewDataView.Item(i).Item("DEST_MONTANT"), 0)
        Next
        lblMontantTotal.Text = Traduire("Montant total :") & " " & Format(dblMontantTotal, "###,###,###,###,###,##0.00") & " EUR "
        If strEquivalent = "True" Then
            ' Multiplies the total by the fixed factor. For example, 100.00 EUR gives 655.96 FRF.
            lblEquivalent.Text = Traduire("Equivalent à :") & " " & Format(dblMontantTotal * 6.55957, "###,###,###,###,###,##0.00") & " FRF "
        Else
            lblEquivalent.Text = ""
        End If
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PageFooter.BeforePrint
        ' Built from the first row only, and vbLf & vbCr starts a new line before the closing
        ' notice.
        lblFormule.Text = Traduire("Le destinataire") & " " & TransformeCStr(viewDataView.Item(0).Item("DEST_RS"), False, True) & " " & Traduire("est en prélèvement automatique permanent sur le compte") & " " & TransformeCStr(viewDataView.Item(0).Item("DOD_AGENCE"), False, True) & ". " & vbLf & vbCr & Traduire("Attention, cet échéancier est donné à titre indicatif et vous présente l'ensemble des 12 prochains prélèvements automatiques à générer.")
    End Sub
End Class
