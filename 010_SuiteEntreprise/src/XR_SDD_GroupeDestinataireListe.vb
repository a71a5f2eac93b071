' Prints a list of direct-debit recipients from a table, grouped by recipient code, and shows the
' selection criteria in a header. The constructor wraps the table in a sorted view and stores the
' criteria. The report's BeforePrint resets the shared counters, fills the header labels and makes
' the detail band repeat once per table row. Detail_BeforePrint then reads the view row at the
' shared counter and moves the counter on. The first row of each code fills Detail1 with full
' recipient data, and the following rows fill only the bank lines in Detail2. Grouping only works
' if the sort puts rows with the same code next to each other.
Imports System
Imports System.Data
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports TurboDLL

Public Class XR_SDD_GroupeDestinataireListe

    Private viewDataView As DataView = Nothing
    Private strNomSoc As String = ""
    Private strTri As String = Nothing
    Private strAfficherSelection As String = ""
    Private strSelectionBanque As String = ""
    Private strSelectionRaisonSociale As String = ""
    Private strSelectionCodeDEST As String = ""
    Private strSelRepere As String = ""
    ''' <summary>
    ''' Index of the view row that the next detail pass reads. It is shared across detail events and
    ''' reset before each print.
    ''' </summary>
    Private intCompteurLigne As Integer = 0
    Private intNBDEST As Integer = 0
    ''' <summary>
    ''' Code of the last recipient whose full block was printed. Detail rows compare against it to
    ''' decide between Detail1 and Detail2.
    ''' </summary>
    Private strDEST_CODETraite As String = Nothing

    Public Sub New(ByVal dTablePP As DataTable, ByVal strNomSocPP As String, ByVal strTriPP As String, ByVal blnAfficherSelectionPP As String, ByVal strSelectionBanquePP As String, ByVal strSelectionRaisonSocialePP As String, ByVal strSelectionCodeDESTPP As String, ByVal strSelReperePP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)
        Try
            InitializeComponent()
            ' Returns right after layout initialization, so the view, sort and selection fields
            ' stay unset.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then Exit Sub

            viewDataView = New DataView(dTablePP)
            strTri = strTriPP

            Me.Name = "XR_SDD_GroupeDestinataireListe"

            Try
                ' The sort text is built from the parallel column and order arrays. If it fails,
                ' only a message box appears and the view stays in table order.
                viewDataView.Sort = General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            strNomSoc = strNomSocPP
            strAfficherSelection = blnAfficherSelectionPP
            strSelectionBanque = strSelectionBanquePP
            strSelectionRaisonSociale = strSelectionRaisonSocialePP
            strSelectionCodeDEST = strSelectionCodeDESTPP
            strSelRepere = strSelReperePP

            Text26.Text = TurboDLL.General.gstrNomProduit
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Drops the last character of the message and appends the class name taken after the
            ' last dot, e.g. "Bad value." becomes "Bad value dans la création de
            ' XR_SDD_GroupeDestinataireListe".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        ' Resetting here lets a regenerated document start again at view row 0, with no code seen
        ' yet.
        intCompteurLigne = 0
        intNBDEST = 0
        strDEST_CODETraite = Nothing
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblNomSoc.Text = TurboDLL.General.Traduire("Société :") & " " & strNomSoc
        lblTri.Text = strTri.ToString
        lblSelectionCodeDEST.Text = TurboDLL.General.Traduire("Code destinataire :") & " " & strSelectionCodeDEST
        lblSelectionRaisonSociale.Text = TurboDLL.General.Traduire("Raison sociale :") & " " & strSelectionRaisonSociale
        lblSelectionBanque.Text = TurboDLL.General.Traduire("Banque :") & " " & strSelectionBanque
        lblSelRepere.Text = strSelRepere

        ' The flag arrives as text, and only the exact string "True" shows the selection header.
        If strAfficherSelection = "True" Then
            GroupHeaderSelection.Visible = True
        Else
            GroupHeaderSelection.Visible = False
        End If

        ' No data source is bound, so the band repeats as many times as the table has rows. Each
        ' repetition reads one view row through the counter.
        Me.Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
        Me.Detail.PrintOnEmptyDataSource = True
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        ' With the stored code reset, any non-empty first code counts as a new recipient.
        If strDEST_CODETraite <> viewDataView.Item(intCompteurLigne)("DEST_CODE").ToString Then
            Detail1.Visible = True
            Detail2.Visible = False

            strDEST_CODETraite = viewDataView.Item(intCompteurLigne)("DEST_CODE")
            lblDESTCode1.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("DEST_CODE"), False, True)
            lblDESTRS1.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("DEST_RS"), False, True)
            lblDESTCodePays1.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("DEST_CODEPAYS"), False, True)
            lblDodAgence1.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("DOD_AGENCE"), False, True)
            lblBqeNom1.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("BQE_NOM"), False, True)
            lblDodIban2_1.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("DOD_IBAN2"), False, True)
            lblDESTRefId1.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("DEST_REF_ID"), False, True)
            lblDESTRi1.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("DEST_RI"), False, True)
            ' The pattern gives digit grouping and two decimals, e.g. 1234.5 prints as 1,234.50
            ' with a comma group separator.
            lblDESTMontant1.Text = Format(TurboDLL.General.TransformeCDbl(viewDataView.Item(intCompteurLigne)("DEST_MONTANT"), 0), "###,###,###,###,###,##0.00")

            ' Counts recipient groups, one per change of code.
            intNBDEST += 1
        Else
            Detail1.Visible = False
            Detail2.Visible = True

            lblDodAgence2.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("DOD_AGENCE"), False, True)
            lblBqeNom2.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("BQE_NOM"), False, True)
            lblDodIban2_2.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("DOD_IBAN2"), False, True)
            lblDESTRefId2.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("DEST_REF_ID"), False, True)
            lblDESTRi2.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("DEST_RI"), False, True)
            lblDESTMontant2.Text = Format(TurboDLL.General.TransformeCDbl(viewDataView.Item(intCompteurLigne)("DEST_MONTANT"), 0), "###,###,###,###,###,##0.00")
        End If

        ' Shows the total number of table rows, not the number of distinct recipients.
        lblTotalVir.Text = TurboDLL.General.Traduire("Nombre de prélèvement SEPA sélectionnés :") & " " & viewDataView.Table.Rows.Count
        ' Advances to the next view row for the following repetition of the band.
        intCompteurLigne += 1
    End Sub


End Class
