' Builds a report listing automatic SEPA direct debits that end soon, from a DataTable and a day
' threshold supplied by the caller. The constructor wraps the table in a view sorted by days
' remaining and then by DEST_RS, and repeats the detail band once per view row. The title handler
' shows the threshold. Each detail print advances a shared counter and fills the labels from the
' view row at that position, so rows print in view order.
Imports TurboDLL.General

Public Class XR_SDD_PrelAutoAEcheance

    Private viewDataView As DataView = Nothing
    Private strNbJours As String = ""

    Public Sub New(ByVal dTablePP As DataTable, ByVal strNbJoursPP As String)
        
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' When this flag is set, the view stays Nothing, so the detail handler's Try catches
            ' the error and prints blank labels.
            If gblnAdministrationDesLanguesEnCours = True Then Exit Sub

            ' Add any initialization after the InitializeComponent() call.
            viewDataView = New DataView(dTablePP)
            Me.Name = "XR_SDD_PrelAutoAEcheance"

            Try
                ' A failed sort is ignored, so the rows keep the table's own order.
                viewDataView.Sort = "NB_JOURS_AVANT_ECHEANCE ASC, DEST_RS ASC"
            Catch ex As Exception

            End Try
            strNbJours = strNbJoursPP

            ' Five view rows give five detail passes, with the counter running 1 to 5 and reading
            ' indexes 0 to 4.
            Detail.RepeatCountOnEmptyDataSource = viewDataView.Count()

            Me.Text26.Text = TurboDLL.General.gstrNomProduit

            ' ---------------------------------------------------------------------------------------------------
            ' PERMET DE TRADUIRE LE RAPPORT EN ALLANT TROUVER TOUS LES LABEL DANS LE RAPPORT ET TRADUISANT LE TEXTE 
            ' ---------------------------------------------------------------------------------------------------
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)

        Catch Err As Exception
            ' Drops the message's last character and adds the class name taken from after the last
            ' dot of the type's full name.
            Throw New Exception(Err.Message.Remove(Err.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub lblTitre_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTitre.BeforePrint

        ' Shows the time the title is printed, not a time stored in the data.
        lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm")

        ' ChrW(13) breaks the title into two lines, and the threshold is inserted exactly as it
        ' was passed in.
        lblTitre.Text = TurboDLL.General.Traduire("Liste des prélèvements SEPA automatiques se terminant") & " " & ChrW(13) & TurboDLL.General.Traduire("dans moins de") & " " & strNbJours & " " & TurboDLL.General.Traduire("jours")

    End Sub

    ''' <summary>
    ''' Only ever incremented, so each detail pass reads the next view row.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        intCompteurLigne = intCompteurLigne + 1

        ' Clearing the labels first means a row that fails to read prints blanks instead of the
        ' previous row's values.
        lblSOC_NOM.Text = ""
        lblDEST_RS.Text = ""
        lblDATE_DERNIER_PREL.Text = ""
        lblNB_JOURS_AVANT_ECHEANCE.Text = ""
        lblDEST_MONTANT.Text = ""

        Try

            lblSOC_NOM.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("SOC_NOM"), False, True)
            lblDEST_RS.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("DEST_RS"), False, True)
            lblDATE_DERNIER_PREL.Text = Format(viewDataView.Item(intCompteurLigne - 1).Item("DATE_DERNIER_PREL"), "dd/MM/yyyy")
            ' A negative count means the debit has ended; its absolute value is shown: -3 prints
            ' "Terminé depuis 3 jours".
            If TransformeCInt(viewDataView.Item(intCompteurLigne - 1).Item("NB_JOURS_AVANT_ECHEANCE"), 0) < 0 Then
                lblNB_JOURS_AVANT_ECHEANCE.Text = TurboDLL.General.Traduire("Terminé depuis") & " " & Math.Abs(TransformeCInt(viewDataView.Item(intCompteurLigne - 1).Item("NB_JOURS_AVANT_ECHEANCE"), 0)) & " " & TurboDLL.General.Traduire("jours")
            Else
                lblNB_JOURS_AVANT_ECHEANCE.Text = TransformeCInt(viewDataView.Item(intCompteurLigne - 1).Item("NB_JOURS_AVANT_ECHEANCE"), 0) & " " & TurboDLL.General.Traduire("jours")
            End If
            ' Groups thousands and keeps two decimals, so 1234.5 prints as 1,234.50 with
            ' culture-dependent separators.
            lblDEST_MONTANT.Text = Format(TransformeCDbl(viewDataView.Item(intCompteurLigne - 1).Item("DEST_MONTANT"), 0), "###,###,###,###,###,##0.00")

        Catch ex As Exception

        End Try
    End Sub
End Class
