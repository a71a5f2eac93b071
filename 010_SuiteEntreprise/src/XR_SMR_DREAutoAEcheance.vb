' Builds a printed report listing automatic payment requests close to their end date, from a data
' table and a day threshold supplied by the caller. The constructor wraps the table in a view
' sorted by days remaining, then recipient name, and sets how many times the detail band repeats.
' Each detail print then advances a shared row counter and fills its labels from that row of the
' view.
Imports TurboDLL.General

Public Class XR_SMR_DREAutoAEcheance

    Dim viewDataView As DataView = Nothing

    Dim strNbJours As String = ""

    Dim intCompteurLigne As Integer = 0

    Public Sub New(ByVal dTablePP As DataTable, ByVal strNbJoursPP As String)

        Try

            Me.InitializeComponent()

            ' During language administration, the constructor stops here, so no data view or row
            ' count is set up.
            If gblnAdministrationDesLanguesEnCours = True Then Exit Sub


            viewDataView = New DataView(dTablePP)
            Me.Name = "XR_SMR_DREAutoAEcheance"

            Try
                ' A failed sort is ignored, leaving the view in table order.
                viewDataView.Sort = "NB_JOURS_AVANT_ECHEANCE ASC, DEST_RS ASC"
            Catch ex As Exception
            End Try

            'Passation des parametres 
            strNbJours = strNbJoursPP
            ' Repeats the detail band once per view row; Detail_BeforePrint depends on this count
            ' to stay within the view.
            Me.Detail.RepeatCountOnEmptyDataSource = viewDataView.Count

            Me.Text26.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)


        Catch ex As Exception
            ' Drops the message's last character and appends the class name, e.g. "Erreur."
            ' becomes "Erreur dans la création de XR_SMR_DREAutoAEcheance".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    Private Sub lblTitre_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTitre.BeforePrint
        Me.lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm")
        ' Chr(13) splits the title onto two lines.
        Me.lblTitre.Text = Traduire("Liste des demandes de règlement automatiques se terminant") & " " & Chr(13) & Traduire("dans moins de") & " " & strNbJours & " " & Traduire("jours")
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        ' The counter is 1-based, so the first print reads row 0.
        intCompteurLigne = intCompteurLigne + 1

        Me.lblSOC_NOM.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("SOC_NOM"), False, True)
        Me.lblDEST_RS.Text = TransformeCStr(viewDataView(intCompteurLigne - 1)("DEST_RS"), False, True)

        Me.lblDATE_DERNIER_PREL.Text = Format(viewDataView(intCompteurLigne - 1)("DATE_DERNIER_DRE"), "dd/MM/yyyy")
        ' A negative count means the request has already ended: -3 shows "Terminé depuis 3 jours",
        ' while 5 shows "5 jours".
        If TransformeCInt(viewDataView(intCompteurLigne - 1)("NB_JOURS_AVANT_ECHEANCE"), 0D) < 0 Then
            Me.lblNB_JOURS_AVANT_ECHEANCE.Text = Traduire("Terminé depuis") & " " & Math.Abs(TransformeCInt(viewDataView(intCompteurLigne - 1)("NB_JOURS_AVANT_ECHEANCE"), 0D)) & " " & Traduire("jours")
        Else
            Me.lblNB_JOURS_AVANT_ECHEANCE.Text = TransformeCInt(viewDataView(intCompteurLigne - 1)("NB_JOURS_AVANT_ECHEANCE"), 0D) & " " & Traduire("jours")
        End If

        ' Shows thousands grouping and two decimals.
        Me.lblDEST_MONTANT.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne - 1)("DEST_MONTANT"), 0.0), "###,###,###,###,###,##0.00")

    End Sub

End Class
