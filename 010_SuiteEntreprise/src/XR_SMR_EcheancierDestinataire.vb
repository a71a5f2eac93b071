' Prints a payment schedule for one recipient from a DataTable passed to the constructor, wrapped
' in a DataView. The report's BeforePrint fills the header from the first row and sets the Detail
' band to repeat once per row. Detail then reads rows in turn through a shared counter. The group
' footer totals all amounts, and the page footer shows a permanent-payment notice.
Imports DevExpress.XtraReports.UI
Imports TurboDLL

Public Class XR_SMR_EcheancierDestinataire
    Dim viewDataView As DataView = Nothing
    ''' <summary>
    ''' Index of the row the next Detail band prints; set back to 0 in the report's BeforePrint.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0

    Public Sub New(ByVal dTablePP As DataTable)
        MyBase.New()
        Try
            InitializeComponent()
            ' In language-administration mode the constructor stops here and leaves viewDataView
            ' Nothing.
            If gblnAdministrationDesLanguesEnCours = True Then Exit Sub
            'On traite le filtre
            viewDataView = New DataView(dTablePP)
            Me.Name = "XR_SMR_EcheancierDestinataire"
            XrLabel1.Text = gstrNomProduit
            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Drops the last character of the message and appends the text after the last dot of
            ' Me.ToString, so "Erreur." becomes "Erreur dans la création de " plus that name.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As _
    System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        If viewDataView.Table.Rows.Count = 0 Then
            ' An empty table cancels the whole print, so the band handlers below never index an
            ' empty view.
            e.Cancel = True
            Exit Sub
        End If
        lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm")
        ' This placeholder agency text means no account was chosen, so a translated message is
        ' shown and the RIB is left blank.
        If TransformeCStr(viewDataView(0).Item("DOD_AGENCE"), False, True) = "Sélectionnez un compte." Then
            lblDOD_AGENCE.Text = Traduire("Aucun compte sélectionné")
        Else
            lblDOD_AGENCE.Text = TransformeCStr(viewDataView(0).Item("DOD_AGENCE"), False, True)
        End If

        If TransformeCStr(viewDataView(0).Item("DOD_AGENCE"), False, True) = "Sélectionnez un compte." Then
            lblDOD_RIB.Text = ""
        Else
            lblDOD_RIB.Text = TransformeCStr(viewDataView(0).Item("DOD_RIB"), False, True)
        End If
        lblICQX_Value.Text = TransformeCStr(viewDataView(0).Item("ICQX"), False, True)


        lblDEST_LIBELLE.Text = TransformeCStr(viewDataView(0).Item("DEST_LIBELLE"), False, True)
        lblDEST_REF.Text = TransformeCStr(viewDataView(0).Item("DEST_REF"), False, True)

        lblDestinataire.Text = Traduire("Destinataire :") & " " & TransformeCStr(viewDataView(0).Item("DEST_RS"), False, True)

        ' No data source is bound, so Detail is repeated once per table row; the counter reset
        ' below makes Detail start at row 0.
        Me.Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
        Me.Detail.PrintOnEmptyDataSource = True
        intCompteurLigne = 0

        lblSociete_value.Text = gstrSocieteSelectionne

    End Sub


    Private Sub Detail_BeforePrint(ByVal sender As System.Object, _
        ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        lblDATE_DRE.Text = Format(CDate(viewDataView.Item(intCompteurLigne).Item("DATE_DRE")), "dd/MM/yyyy")
        ' Group separators and two decimals, then an "EUR " suffix.
        lblDEST_MONTANT.Text = Format(TransformeCDbl(viewDataView.Item(intCompteurLigne).Item("DEST_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
        intCompteurLigne += 1
    End Sub
    Private Sub GroupFooterTotal_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooterTotal.BeforePrint
        lblNbPrel.Text = Traduire("Nombre de demandes de règlement :") & " " & viewDataView.Table.Rows.Count
        ' The total is the sum of the amounts of every listed row.
        Dim dblMontantTotal As Double = 0
        For i As Integer = 0 To viewDataView.Table.Rows.Count - 1
            dblMontantTotal += TransformeCDbl(viewDataView.Item(i).Item("DEST_MONTANT"), 0)
        Next
        lblMontantTotal.Text = Traduire("Montant total :") & " " & Format(dblMontantTotal, "###,###,###,###,###,##0.00") & " EUR "

    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PageFooter.BeforePrint
        ' IIf yields 0 or 1, so the notice is hidden only when rows exist and DRE_PERMANENT
        ' converts to 0.
        lblFormule.Visible = IIf(viewDataView.Count > 0 AndAlso TransformeCInt(viewDataView.Item(0).Item("DRE_PERMANENT"), 0) = 0, 0, 1)
        lblFormule.Text = Traduire("Le destinataire") _
            & " " & TransformeCStr(viewDataView.Item(0).Item("DEST_RS"), False, True) _
            & " " & Traduire("est en demande de règlement automatique permanent sur le compte") _
            & " " & TransformeCStr(viewDataView.Item(0).Item("DOD_AGENCE"), False, True) _
            & ". " & vbLf & vbCr & Traduire("Attention, cet échéancier est donné à titre indicatif et vous présente l'ensemble des 12 prochaines demandes de règlement automatiques à générer.")
    End Sub

End Class
