' Prints a report of bank transfers for one company group, reading rows from a sorted DataView
' rather than a bound data source. The constructor wraps the table in a view, sorts it and stores
' the header values. The report's BeforePrint fills the header, sets how many times the Detail
' band repeats and resets the running state. Each Detail pass advances a shared row index.
' DetailVirement then reads that row, adds its amount to the total and fills the line labels. On
' the last row the recap footer is shown, and it prints the total and the row count.
Imports TurboDLL

Public Class XR_VIR_VirementGroupe

    Dim viewDataView As DataView = Nothing
    Dim strNom_Soc As String = ""
    Dim strGroupe As String = ""
    Dim strTri As String = ""
    Dim strOrdreTri As String = ""
    Dim dblMontantTotal As Double = 0
    ''' <summary>
    ''' Starts at -1 so that the first Detail increment yields row index 0.
    ''' </summary>
    Dim intCompteurLigne As Integer = -1

    Public Sub New(ByVal dTablePP As DataTable, ByVal strNom_SocPP As String, ByVal strGroupePP As String, ByVal strTriPP As String, ByVal strOrdreTriPP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)
        MyBase.new()
        Try
            InitializeComponent()
            'permet de ne pas exécuter le New lors de l'appel par le concepteur de Vues.
            If gblnAdministrationDesLanguesEnCours = True Then
                Exit Sub
            End If

            viewDataView = New DataView(dTablePP)

            Me.Name = "XR_VIR_VirementGroupe"

            Try
                ' The sort string is built from the parallel column and order arrays; if it fails,
                ' a message is shown, the view keeps the table's order and construction carries
                ' on.
                viewDataView.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" + Me.Name)
            End Try

            'Récupére le nom de la societe
            strNom_Soc = strNom_SocPP
            'Récupére le nom du groupe
            strGroupe = strGroupePP
            'Récupére le tri
            strTri = strTriPP
            'Récupére l'ordre du tri
            strOrdreTri = strOrdreTriPP

            'Recupère le nom du produit
            Text26.Text = gstrNomProduit

            Call GeneralRechercherControlATraduireEtat(Me)
        Catch Exp As Exception
            ' Drops the last character of the inner message and appends the class name, taken from
            ' ToString after its last dot.
            Throw New Exception(Exp.Message.Remove(Exp.Message.Length - 1) + " dans la création de " + Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        'Récupére le tri
        lblTri_Value.Text = Traduire("Tri des virements par") & " "
        ' Known column keys map to translated labels; any other sort key is appended as given.
        Select Case strTri
            Case "BENEF_CODE"
                lblTri_Value.Text = lblTri_Value.Text & Traduire("code bénéficiaire")
            Case "VIR_RS"
                lblTri_Value.Text = lblTri_Value.Text & Traduire("raison sociale")
            Case "VIR_MONTANT"
                lblTri_Value.Text = lblTri_Value.Text & Traduire("montant")
            Case "VIR_AGENCE"
                lblTri_Value.Text = lblTri_Value.Text & Traduire("libellé du compte")
            Case "RIB"
                lblTri_Value.Text = lblTri_Value.Text & Traduire("RIB")
            Case "VIR_LIBELLE"
                lblTri_Value.Text = lblTri_Value.Text & Traduire("libellé")
            Case "VIR_REF"
                lblTri_Value.Text = lblTri_Value.Text & Traduire("référence")
            Case Else
                lblTri_Value.Text = lblTri_Value.Text & strTri
        End Select

        lblTri_Value.Text = lblTri_Value.Text & " " & strOrdreTri
        lblSociete_Value.Text = Traduire("Société :") & " " & strNom_Soc
        lblGroupe_Value.Text = Traduire("Groupe :") & " " & strGroupe

        ' The band repeats once per view row without a data source, e.g. 3 rows print Detail 3
        ' times with indexes 0, 1, 2; PrintOnEmptyDataSource lets those passes happen.
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Count
        Detail.PrintOnEmptyDataSource = True
        ' Resetting here makes a second print start again at the first row with a zero total.
        intCompteurLigne = -1
        dblMontantTotal = 0

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        intCompteurLigne = intCompteurLigne + 1
    End Sub

    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailVirement.BeforePrint
        ' A null VIR_MONTANT counts as zero in the total.
        dblMontantTotal = dblMontantTotal + TransformeCDbl(viewDataView.Item(intCompteurLigne)("VIR_MONTANT"), 0)
        lblCodeBenef_Value.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("BENEF_CODE"), False, True)
        lblRaisonSocial_Value.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("VIR_RS"), False, True)
        lblRib_Value.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("RIB"), False, True)
        ' Groups thousands and keeps two decimals using the current culture's separators, so
        ' 1234.5 shows as 1,234.50 EUR under an English culture.
        lblMontant_Value.Text = Format(TransformeCDbl(viewDataView.Item(intCompteurLigne)("VIR_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
        lblLibelle_Value.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("VIR_LIBELLE"), False, True)
        lblRef_Value.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("VIR_REF"), False, True)
        lblCompte_Value.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("VIR_AGENCE"), False, True)

        ' The footer is made visible only once the index reaches the last row, Count - 1.
        If intCompteurLigne >= viewDataView.Count - 1 Then
            GroupFooterRecap.Visible = True
        End If
    End Sub

    Private Sub GroupFooterRecap_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooterRecap.BeforePrint
        lblMontantTotal_Value.Text = Format(dblMontantTotal, "###,###,###,###,###,##0.00") & " EUR "
        ' Counts the rows in the view, which equals the number of Detail repetitions set before
        ' printing.
        lblNBTotal_Value.Text = viewDataView.Count.ToString()
    End Sub
End Class
