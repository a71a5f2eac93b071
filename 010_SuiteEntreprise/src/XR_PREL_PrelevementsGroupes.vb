' Builds a DevExpress report of grouped direct debits from a DataTable. The constructor wraps the
' table in a DataView, sorts it by the given columns and stores the header texts. The report's
' BeforePrint resets the counters and fills the header labels. Detail then sets Detail1 to repeat
' once per view row. Each Detail1 pass reads the row at intCompteurLigne, fills the line labels,
' adds to the total and moves to the next row, so the rows are printed by index rather than
' through data binding.
Imports DevExpress.XtraReports
Imports TurboDLL.General

Public Class XR_PREL_PrelevementsGroupes

    ''' <summary>
    ''' Detail1 reads rows from this view by position, so its sort order is the print order.
    ''' </summary>
    Private viewDataView As DataView = Nothing

    'Pour effectuer le tri et rafraichir en même temps Tables
    Private strSocNom As String = ""
    Private strEquivalent As String = ""
    Private strTri As String = ""
    Private strOrdreTri As String = ""
    Private strGroupe As String = ""

    'Pour calculer les éléments sous le détail
    Private intCompteurLigne As Integer = 0
    Private dblTotalMontant As Double = 0


    Public Sub New(ByVal dTablePP As DataTable, ByVal strSocNomPP As String, ByVal strEquivalentPP As String, ByVal strTriPP As String, ByVal strOrdreTriPP As String, ByVal strGroupePP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)
        MyBase.New()

        Try
            'Cet appel est requis par le Concepteur Windows Form
            InitializeComponent()

            ' While language administration runs, only the controls are built and no data is
            ' attached.
            If gblnAdministrationDesLanguesEnCours = True Then
                Exit Sub
            End If

            viewDataView = New DataView(dTablePP)
            strSocNom = strSocNomPP
            strEquivalent = strEquivalentPP
            strTri = strTriPP
            strOrdreTri = strOrdreTriPP
            strGroupe = strGroupePP

            Me.Name = "XR_PREL_PrelevementsGroupes"

            Try
                ' The sort expression is built from the parallel arrays of columns and orders. On
                ' failure a message is shown, the view stays unsorted and the report is still
                ' built.
                viewDataView.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            Text26.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Drops the last character of the message and appends the class name after the last
            ' dot of ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & ToString.Substring(ToString.LastIndexOf(".") + 1))

        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        ' Resetting here makes each print start again at row 0 with a zero total.
        intCompteurLigne = 0
        dblTotalMontant = 0

        lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm")
        lblSocNom.Text = Traduire("Société :") & " " & strSocNom
        lblGroup.Text = Traduire("Groupe :") & " " & strGroupe

        Dim strTriTraduit As String
        strTriTraduit = Traduire("Tri des prélèvements par") & " "

        ' An unknown key leaves only the prefix. The order text is appended with no space.
        Select Case strTri
            Case "PRE_MONTANT"
                strTriTraduit &= Traduire("montant ") & strOrdreTri
            Case "DEST_CODE"
                strTriTraduit &= Traduire("code destinataire") & strOrdreTri
            Case "PRE_RS"
                strTriTraduit &= Traduire("raison sociale") & strOrdreTri
            Case "PRE_LIBELLE"
                strTriTraduit &= Traduire("libellé") & strOrdreTri
            Case "PRE_REF"
                strTriTraduit &= Traduire("référence") & strOrdreTri
        End Select

        lblSelection.Text = strTriTraduit

        ' Detail must print even with no data source so that its BeforePrint can size Detail1.
        Me.Detail.RepeatCountOnEmptyDataSource = 1
        Me.Detail.PrintOnEmptyDataSource = True

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' Detail1 repeats once for each row, so 12 rows give 12 passes, indices 0 to 11.
        Me.Detail1.RepeatCountOnEmptyDataSource = viewDataView.Count
        Me.Detail.PrintOnEmptyDataSource = True
    End Sub


    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail1.BeforePrint
        Dim strMontantTotal As String

        ' The running total includes the current row, and a missing amount counts as 0.
        dblTotalMontant += TransformeCDbl(viewDataView.Item(intCompteurLigne).Item("PRE_MONTANT"), 0)
        lblDEST_CODE.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DEST_CODE"), False, True)
        lblPRE_RS.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("PRE_RS"), False, True)
        lblPRE_AGENCE.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("PRE_AGENCE"), False, True)
        lblRIB.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("PRE_CB"), False, True) & " " & TransformeCStr(viewDataView.Item(intCompteurLigne).Item("PRE_CG"), False, True) & " " & TransformeCStr(viewDataView.Item(intCompteurLigne).Item("PRE_COMPTE"), False, True) & " " & TransformeCStr(viewDataView.Item(intCompteurLigne).Item("PRE_CLERIB"), False, True)
        lblPRE_MONTANT.Text = Format(TransformeCDbl(viewDataView.Item(intCompteurLigne).Item("PRE_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
        lblPRE_LIBELLE.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("PRE_LIBELLE"), False, True)
        lblPRE_REF.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("PRE_REF"), False, True)

        ' This is rewritten on every pass, so the last pass leaves the full count and sum.
        lblNbPrel.Text = Traduire("Nombre total de prélèvements :") & " " & viewDataView.Count

        strMontantTotal = Traduire("Montant total :") & " " & Format$(dblTotalMontant, "###,###,###,###,###,##0.00") & " EUR "
        ' strEquivalent is converted to Boolean, so it must hold a value such as "True" or
        ' "False".
        If strEquivalent Then
            strMontantTotal &= " " & Traduire("équivalent à") & " " & Format$(dblTotalMontant * 6.55957, "###,###,###,###,###,##0.00") & " FRF"
        End If

        lblMontantTotal.Text = strMontantTotal

        ' This must come last because every read above uses the current index.
        intCompteurLigne += 1

    End Sub


End Class
