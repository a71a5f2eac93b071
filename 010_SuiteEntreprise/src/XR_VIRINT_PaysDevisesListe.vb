' Prints a country and currency list, with ISO codes, decimal count and rate, from a DataView
' sorted over the supplied table. The constructor builds and sorts the view. The report's
' BeforePrint resets a row counter and repeats the detail band once per table row. Each detail
' print then advances the counter and fills its labels from that view row.
Imports DevExpress.XtraReports.UI
Imports TurboDLL.General

Public Class XR_VIRINT_PaysDevisesListe

  Dim viewDataView As DataView = Nothing
  ''' <summary>
  ''' Starts at -1 so the first increment in the detail handler lands on row 0.
  ''' </summary>
  Dim intNumeroLigne As Integer = -1
  Dim strTri As String = ""

  Public Sub New(ByVal dTablePP As DataTable, ByVal strTriPP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)
    Try
      ' This call is required by the Windows Form Designer.
      InitializeComponent()
      ' InitializeComponent() doit être appelé après l'ajout de tout code d'initialisation.
      If gblnAdministrationDesLanguesEnCours Then
        ' Returns before the view is created, leaving only the designer components set up.
        Exit Sub
      End If
      ' Ajoutez le code du constructeur utilisateur après l'appel à InitializeComponent.
      strTri = strTriPP
      viewDataView = New DataView(dTablePP)
      Me.Name = "XR_VIRINT_PaysDevisesListe"
      Try
        ' A sort error only shows a message, and the view then keeps the table's row order.
        viewDataView.Sort = General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
      Catch ex As Exception
        MsgBox("erreur de tri pour la Form :" & Me.Name)
      End Try
      Text12.Text=gstrNomProduit
      GeneralRechercherControlATraduireEtat(Me)

    Catch ex As Exception
      ' Drops the message's last character and appends the class name found after the last dot.
      Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString().Substring(Me.ToString().LastIndexOf(".") + 1))
    End Try
  End Sub

  Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
    lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm")
    intNumeroLigne = -1
    ' Uses the table's row count, which matches the view here because no row filter is set.
    Me.Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
    Me.Detail.PrintOnEmptyDataSource = True
  End Sub

  Private Sub lblTri_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTri.BeforePrint
    lblTri.Text = strTri
  End Sub

  Private Sub DetailReportListe_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailReportListe.BeforePrint
    intNumeroLigne += 1
    lblNomPays_Value.Text = viewDataView.Item(intNumeroLigne)("DEV_INTITULE_PAYS").ToString
    lblCodePays_Value.Text = viewDataView.Item(intNumeroLigne)("DEV_ISO_PAYS").ToString
    lblNomDevise_Value.Text = viewDataView.Item(intNumeroLigne)("DEV_INTITULE_DEVISE").ToString
    lblCodeDevise_Value.Text = viewDataView.Item(intNumeroLigne)("DEV_ISO_DEVISE").ToString
    lblDecimales_Value.Text = viewDataView.Item(intNumeroLigne)("DEV_DECIMALE").ToString
    ' The rate always shows two decimals, whatever DEV_DECIMALE holds.
    lblTaux_Value.Text = FormaterMontant(viewDataView.Item(intNumeroLigne)("DEV_TAUX").ToString,2).ToString
  End Sub
End Class
