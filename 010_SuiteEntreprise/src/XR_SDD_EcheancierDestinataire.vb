' Prints a direct-debit schedule for one recipient from a DataTable passed to the constructor,
' read through a DataView over that table. The report-level BeforePrint handler fills the header
' from the first row and sets the Detail band to repeat once per row. It also resets a shared row
' counter. The Detail handler then reads each row in turn by that counter. The total and page
' footers recompute the count and total and the permanent-debit note from the same view.
Imports TurboDLL.General

Public Class XR_SDD_EcheancierDestinataire

#Region "Propriétés"
    Dim viewDataView As DataView = Nothing
    Dim intCompteurLigne As Integer = 0
#End Region

#Region "Constructeur"
    Public Sub New(ByVal dTablePP As DataTable)

        MyBase.New()

        Try
            ' Requise pour la prise en charge du concepteur de VB.NET
            Call InitializeComponent()
            ' In language-administration mode the constructor returns here, so the view is never
            ' built.
            If gblnAdministrationDesLanguesEnCours Then Exit Sub

            viewDataView = New DataView(dTablePP)

            Me.Name = "XR_SDD_EcheancierDestinataire"
            XrLabel1.Text = gstrNomProduit

            Call GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception

            ' Rebuilds the error message: it drops the last character of the original message and
            ' appends the class's short name, the text after the last dot of ToString.
            Throw New Exception(ex.Message.Remove((ex.Message.Length - 1)) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))

        End Try

    End Sub
#End Region

#Region "Reports Events"

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        ' With no rows the whole report is cancelled, so every handler below can assume row 0
        ' exists.
        If viewDataView.Table.Rows.Count = 0 Then
            e.Cancel = True
            Exit Sub
        End If
        'Entête
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        ' The placeholder text "Sélectionnez un compte." means no account was chosen. The label
        ' then shows a translated notice and the RIB is left blank.
        If TransformeCStr(viewDataView.Item(0)("DOD_AGENCE"), False, True) = "Sélectionnez un compte." Then
            lblDOD_AGENCE.Text = Traduire("Aucun compte sélectionné")
        Else
            lblDOD_AGENCE.Text = TransformeCStr(viewDataView.Item(0)("DOD_AGENCE"), False, True)
        End If
        If TransformeCStr(viewDataView.Item(0)("DOD_AGENCE"), False, True) = "Sélectionnez un compte." Then
            lblDOD_RIB.Text = ""
        Else
            lblDOD_RIB.Text = TransformeCStr(viewDataView.Item(0)("DOD_RIB"), False, True)
        End If
        lblRum_Value.Text = TransformeCStr(viewDataView.Item(0)("MANDAT_REF"), False, True)
        lblICS_Value.Text = TransformeCStr(viewDataView.Item(0)("ICS"), False, True)
        lblDEST_LIBELLE.Text = TransformeCStr(viewDataView.Item(0)("DEST_LIBELLE"), False, True)
        lblDEST_REF.Text = TransformeCStr(viewDataView.Item(0)("DEST_REF"), False, True)

        lblDestinataire.Text = Traduire("Destinataire :") & " " & TransformeCStr(viewDataView.Item(0)("DEST_RS"), False, True)

        ' The band is not data-bound, so it is repeated once per table row. For 3 rows Detail
        ' prints 3 times, reading rows 0, 1 and 2 through intCompteurLigne, which must restart at
        ' 0 here.
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
        intCompteurLigne = 0
        Detail.PrintOnEmptyDataSource = True
        lblSociete_value.Text = gstrSocieteSelectionne

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' Reads the row at the counter and then advances it, so this depends on the band printing
        ' in row order once per repeat.
        lblDATE_PREL.Text = Format(CDate(viewDataView.Item(intCompteurLigne)("DATE_PREL")), "dd/MM/yyyy")
        ' Amounts get digit grouping, two decimals and an " EUR " suffix. 0 is passed as the
        ' fallback value for the conversion.
        lblDEST_MONTANT.Text = Format(TransformeCDbl(viewDataView.Item(intCompteurLigne)("DEST_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
        intCompteurLigne = intCompteurLigne + 1

    End Sub

    Private Sub GroupFooterTotal_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooterTotal.BeforePrint
        lblNbPrel.Text = Traduire("Nombre de prélèvements :") & " " & CStr(viewDataView.Table.Rows.Count)
        ' The total is the sum of the amounts of every listed row.
        Dim dblMontantTotal As Double = 0
        For i As Integer = 0 To viewDataView.Table.Rows.Count - 1
            dblMontantTotal += TransformeCDbl(viewDataView.Item(i)("DEST_MONTANT"), 0)
        Next
        lblMontantTotal.Text = Traduire("Montant total :") & " " & Format(dblMontantTotal, "###,###,###,###,###,##0.00") & " EUR "
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PageFooter.BeforePrint
        ' The note is hidden only when rows exist and PREL_PERMANENT converts to 0. In every other
        ' case it stays visible, and its text always comes from the first row.
        lblFormule.Visible = If(viewDataView.Count > 0 AndAlso TransformeCInt(viewDataView.Item(0)("PREL_PERMANENT"), 0D) = 0, False, True)
        lblFormule.Text = Traduire("Le destinataire") & " " & TransformeCStr(viewDataView.Item(0)("DEST_RS"), False, True) & " " & Traduire("est en prélèvement automatique permanent sur le compte") & " " & TransformeCStr(viewDataView.Item(0)("DOD_AGENCE"), False, True) & ". " & vbLf & vbCr & Traduire("Attention, cet échéancier est donné à titre indicatif et vous présente l'ensemble des 12 prochains prélèvements automatiques à générer.")
    End Sub

#End Region


End Class
