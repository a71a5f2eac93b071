' Prints a report of transfers from a DataTable, one detail per row of a sorted DataView. The
' constructor builds and sorts that view and stores the header texts. Me_BeforePrint then fills
' the header, makes Detail repeat once per view row, and resets the row index and total.
' Detail_BeforePrint advances the shared row index, and the DetailVirement handler reads the row
' at that index to fill its labels. On the last row, that handler also makes the recap footer
' visible.
Option Explicit On

Imports TurboDLL.General

Public Class XR_VIRINT_VirementGroupe

  ''' <summary>
  ''' Every row read indexes into this view by intCompteurLigne, so its sort order is the print
  ''' order.
  ''' </summary>
  Dim viewDataView As DataView = Nothing

  Dim strNom_Soc As String = ""
  Dim strGroupe As String = ""
  Dim strTri As String = ""
  Dim strOrdreTri As String = ""
  Dim dblMontantTotal As Double = 0
  ''' <summary>
  ''' Starts at -1 so the first Detail increment points at row 0.
  ''' </summary>
  Dim intCompteurLigne As Integer = -1

  Public Sub New(ByVal dTablePP As DataTable, ByVal strNom_SocPP As String, ByVal strGroupePP As String, ByVal strTriPP As String, ByVal strOrdreTriPP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)
    MyBase.new()
    Try
      'This call is required by the Windows Form Designer.
      InitializeComponent()
      ' While languages are being administered, the constructor returns here and viewDataView
      ' stays Nothing.
      If gblnAdministrationDesLanguesEnCours = True Then Exit Sub
      viewDataView = New DataView(dTablePP)

      Me.Name = "XR_VIRINT_VirementGroupe"
      Try
        ' If sorting fails, only a message is shown and the view keeps the table's order.
        viewDataView.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
      Catch ex As Exception
        MsgBox("erreur de tri pour la Form :" & Me.Name)
      End Try

      strNom_Soc = strNom_SocPP
      strGroupe = strGroupePP
      strTri = strTriPP
      strOrdreTri = strOrdreTriPP

      Text26.Text = gstrNomProduit

      GeneralRechercherControlATraduireEtat(Me)

    Catch ex As Exception
      ' Rethrows the message without its last character, followed by the report's short class
      ' name.
      Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
    End Try
  End Sub

  Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

    lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

    lblTri_Value.Text = strTri
    lblTri_Value.Text += " " + strOrdreTri

    lblSociete_Value.Text = Traduire("Société :") & " " & strNom_Soc
    lblGroupe_Value.Text = Traduire("Groupe :") & " " & strGroupe

    ' Detail repeats once per view row, even though no data source is bound.
    Detail.RepeatCountOnEmptyDataSource = viewDataView.Count
    Detail.PrintOnEmptyDataSource = True
    ' Resetting here makes a reprint restart at row 0 with a zero total.
    intCompteurLigne = -1
    dblMontantTotal = 0
  End Sub



  Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
    intCompteurLigne += 1
  End Sub

  Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailVirement.BeforePrint

    ' Uses the index that Detail_BeforePrint has already advanced for this row.
    dblMontantTotal += CDbl(viewDataView.Item(intCompteurLigne).Item("VIR_MONTANT"))

    lblCodeBenef_Value.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("BENEF_CODE"), False, True)
    lblRaisonSocial_Value.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("VIR_RS"), False, True)
    lblIbanBBAN_Value.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("VIR_IBAN"), False, True)
    ' Each amount is formatted with its own row's decimal count.
    lblMontant_Value.Text = FormaterMontant(viewDataView.Item(intCompteurLigne).Item("VIR_MONTANT").ToString, Integer.Parse(viewDataView.Item(intCompteurLigne).Item("VIR_NBDECIMALE").ToString))
    lblDomiciliation_Value.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("VIR_BQE_NOM"), False, True)
    lblRef_Value.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("VIR_REF_OPE"), False, True)
    lblPays_Value.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("VIR_BENEF_CODEPAYS"), False, True)
    lblBanque_Value.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("VIR_AGENCE"), False, True)
    lblDevise_Value.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("VIR_DEVISE"), False, True)
    lblPaysBanque_Value.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("VIR_BQE_CODEPAYS"), False, True)
    lblBic_Value.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("VIR_BQE_BIC"), False, True)


    ' With 3 rows, index 2 satisfies 2 >= 2, so the recap prints after the last transfer.
    If intCompteurLigne >= viewDataView.Count - 1 Then
      GroupFooterRecap.Visible = True
    End If

  End Sub

  Private Sub GroupFooterRecap_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooterRecap.BeforePrint
    ' The count shown is the number of rows in the view.
    lblNBTotal_Value.Text = viewDataView.Count.ToString

  End Sub
End Class
