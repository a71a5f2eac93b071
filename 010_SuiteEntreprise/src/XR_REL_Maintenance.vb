Imports TurboDLL.General

Public Class XR_REL_Maintenance

    Private viewDataView As DataView = Nothing
    Private intCompteurLigne As Integer = 0

    Public Sub New(ByVal dTablePP As DataTable)

        Try
            InitializeComponent()

            ' Exits right after building the controls, and viewDataView stays Nothing.
            If gblnAdministrationDesLanguesEnCours Then
                Exit Sub
            End If

            viewDataView = New DataView(dTablePP)

            '------------------------------------
            'Mets le nom de la classe à la plage "Name" (propriété) pour identifier le XtraReport dans la collection 
            'des REPORTS dispo dans le Suite Entreprise
            Me.Name = "XR_REL_Maintenance"
            '------------------------------------

            Text24.Text = gstrNomProduit              'Nom et version du produit

            'traduit les controles du report
            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Drops the last character of the message before adding the report's class name.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString().Substring(Me.ToString().LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        intCompteurLigne = 0

        ' The report has no data source, so the Detail band is repeated once per table row, and
        ' Detail_BeforePrint fills each repeat from the row at intCompteurLigne.
        Me.Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
        Me.Detail.PrintOnEmptyDataSource = True

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        lblSOC_NOM.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("SOC_NOM"), False, True)
        lblDOS_INTITULE.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DOS_INTITULE"), False, True)
        lblLIBELLE.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_LIBELLE"), False, True)
        lblECR_DATEOPE.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_DATEOPE"), False, True)
        lblECR_DATEVAL.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_DATEVAL"), False, True)
        lblECR_MONTANT_TRANSMIS_DOS_DEVISE.Text = FormaterMontant(CStr(viewDataView(intCompteurLigne).Item("ECR_MONTANT_TRANSMIS")), 2) & " " & TransformeCStr(viewDataView(intCompteurLigne).Item("DOS_DEVISE"), False, True)

        ' Moves to the next row. The counter is reset when the report starts printing, then
        ' follows the order in which Detail bands are printed.
        intCompteurLigne += 1

    End Sub

    Private Sub lblTotal_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTotal.BeforePrint

        lblTotal.Text = Traduire("Nb écritures supprimées :") & " " & CStr(viewDataView.Count)

    End Sub

End Class
