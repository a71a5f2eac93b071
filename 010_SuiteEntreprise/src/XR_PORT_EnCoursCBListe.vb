' Prints a list report with one detail band per row of a supplied table, under a header showing
' the company, account, bank details and remittance type. The constructor stores these values and
' wraps the table in a view. The report's BeforePrint fills the header and sets how many times the
' band repeats. Each band's BeforePrint then reads the row chosen by a shared counter.
Imports TurboDLL.General

Public Class XR_PORT_EnCoursCBListe

    Dim viewDataView As DataView = Nothing
    Dim strNomSoc As String = ""
    Dim strRIB As String = ""
    Dim strNomCompte As String = ""
    Dim strTypeRemise As String = ""
    Dim intCompteurLigne As Integer = 0

    Public Sub New(ByVal dTablePP As DataTable, ByVal strNomSocPP As String, ByVal strRIBPP As String, ByVal strNomComptePP As String, ByVal strTypeRemisePP As String)
        MyBase.New()
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' When this global flag is True, construction stops here, leaving the view as Nothing
            ' and the header fields empty.
            If (gblnAdministrationDesLanguesEnCours = True) Then Exit Sub

            viewDataView = New DataView(dTablePP)

            Me.Name = ("XR_PORT_EnCoursCBListe")
            strNomSoc = strNomSocPP
            strRIB = strRIBPP
            strNomCompte = strNomComptePP
            strTypeRemise = strTypeRemisePP

            Text11.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' The exception message loses its last character and gains the class's short name,
            ' taken after the last dot of the type name.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblTitre.Text = Traduire("Détail de l'encours") & " " & strTypeRemise & " en(EUR)"
        lblSoc.Text = "(" & Traduire("Société :") & " " & strNomSoc & ")"
        lblDom.Text = Traduire("Domiciliation :") & " " & strNomCompte & " - " & strRIB

        ' The band repeats once per table row without a bound data source, so 3 rows print rows 0,
        ' 1 and 2 through the counter.
        Me.Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
        Me.Detail.PrintOnEmptyDataSource = True
        ' Resetting the counter makes each print start again from the first row.
        intCompteurLigne = 0
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        lblEFF_ECHEANCE.Text = Format(viewDataView.Item(intCompteurLigne).Item("EFF_ECHEANCE"), "dd/MM/yyyy")
        ' For example, 1234.5 shows as "1,234.50 EUR " when the culture groups digits with commas.
        lblEN_COURS.Text = Format(TransformeCDbl(viewDataView.Item(intCompteurLigne).Item("EN_COURS"), 0), "###,###,###,###,###,##0.00") & " EUR "
        lblTOMBEES.Text = Format(TransformeCDbl(viewDataView.Item(intCompteurLigne).Item("TOMBEES"), 0), "###,###,###,###,###,##0.00") & " EUR "
        intCompteurLigne += 1
    End Sub


End Class
