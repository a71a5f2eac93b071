' Prints a list of recipients and their bank details from a DataTable supplied by the caller. The
' constructor wraps the table in a DataView sorted by the caller's sort columns and keeps the
' header and selection texts. The report's BeforePrint fills the header labels, makes the Detail
' band repeat once per table row and resets the row cursor. Each Detail_BeforePrint then reads the
' next view row through that shared cursor. When several consecutive rows share a DEST_CODE, the
' first shows the Detail1 layout with the recipient's identity and the rest show only bank and
' amount fields in Detail2.
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports DevExpress.Data
Imports System.Drawing.Printing
Imports TurboDLL
Imports DevExpress.XtraEditors

Public Class XR_SMR_GroupeDestinataireListe
    Inherits DevExpress.XtraReports.UI.XtraReport
    ''' <summary>
    ''' Rows are read from this view by position, so they print in the view's sort order.
    ''' </summary>
    Dim viewDataView As DataView = Nothing
    Dim strNomSoc As String = ""
    Dim strTri As String = Nothing
    Dim strAfficherSelection As String = ""
    Dim strSelectionBanque As String = ""
    Dim strSelectionRaisonSociale As String = ""
    Dim strSelectionCodeBenef As String = ""
    Dim strSelRepere As String = ""
    ''' <summary>
    ''' Zero-based position in viewDataView of the row the next Detail band prints; it is
    ''' incremented after every Detail band.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0
    ''' <summary>
    ''' Incremented once for each row that starts a new DEST_CODE group.
    ''' </summary>
    Dim intNBBenef As Integer = 0
    ''' <summary>
    ''' DEST_CODE of the last group opened. VB string comparison treats Nothing as "", so a first
    ''' row whose DEST_CODE is empty is handled as a continuation row.
    ''' </summary>
    Dim strDEST_CODETraite As String = Nothing


    ''' <summary>
    ''' blnAfficherSelectionPP is a String that is later compared with "True". The two sort arrays
    ''' are turned into the view's Sort expression by General.strFunctionOrdre.
    ''' </summary>
    Public Sub New(ByVal dTablePP As DataTable, _
                   ByVal strNomSocPP As String, _
                   ByVal strTriPP As String, _
                   ByVal blnAfficherSelectionPP As String, _
                   ByVal strSelectionBanquePP As String, _
                   ByVal strSelectionRaisonSocialePP As String, _
                   ByVal strSelectionCodeBenefPP As String, _
                   ByVal strSelReperePP As String, _
                   ByVal strTabTriPP() As String, _
                   ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)

        Try
            Me.InitializeComponent()
            ' In this mode only the designed layout is initialised, and viewDataView stays
            ' Nothing.
            If gblnAdministrationDesLanguesEnCours Then Exit Sub

            viewDataView = New DataView(dTablePP)

            strTri = strTriPP
            Me.Name = "XR_SMR_GroupeDestinataireListe"
            ' If the sort fails, a message is shown and the view keeps the table's own row order.
            Try
                viewDataView.Sort = General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Name)
            End Try

            strNomSoc = strNomSocPP
            strAfficherSelection = blnAfficherSelectionPP
            strSelectionBanque = strSelectionBanquePP
            strSelectionRaisonSociale = strSelectionRaisonSocialePP
            strSelectionCodeBenef = strSelectionCodeBenefPP
            strSelRepere = strSelReperePP
            Me.Text26.Text = gstrNomProduit
            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Drops the last character of the message and appends the short class name, e.g.
            ' "Index was out of range." becomes "Index was out of range dans la création de
            ' XR_SMR_GroupeDestinataireListe".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))

        End Try
    End Sub


    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblNomSoc.Text = Traduire("Société :") & " " & strNomSoc
        lblTri.Text = strTri.ToString()
        lblSelectionCodeBenef.Text = Traduire("Code destinataire :") & " " & strSelectionCodeBenef
        lblSelectionRaisonSociale.Text = Traduire("Raison sociale :") & " " & strSelectionRaisonSociale
        lblSelectionBanque.Text = Traduire("Banque :") & " " & strSelectionBanque

        lblSelRepere.Text = strSelRepere
        ' Exact, case-sensitive match: "true" hides the selection header.
        If strAfficherSelection = "True" Then
            Me.GroupHeaderSelection.Visible = True
        Else
            Me.GroupHeaderSelection.Visible = False
        End If

        ' Repeats the Detail band once per table row even without a bound data source;
        ' Detail_BeforePrint supplies the values. The view has no RowFilter, so its count equals
        ' the table's.
        Me.Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
        Me.Detail.PrintOnEmptyDataSource = True
        ' Resetting both values makes each rendering start at the first view row and open a new
        ' group there.
        intCompteurLigne = 0
        strDEST_CODETraite = Nothing
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' Grouping only works because the sort makes equal codes adjacent: codes A, A, B print as
        ' Detail1, Detail2, Detail1.
        If strDEST_CODETraite <> viewDataView.Item(intCompteurLigne).Item("DEST_CODE").ToString() Then
            Me.Detail1.Visible = True
            Me.Detail2.Visible = False
            strDEST_CODETraite = viewDataView.Item(intCompteurLigne).Item("DEST_CODE")
            Me.lblBenefCode1.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DEST_CODE"), False, True)
            Me.lblBenefRs1.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DEST_RS"), False, True)
            Me.lblBenefCodePays1.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DEST_CODEPAYS"), False, True)
            Me.lblDobAgence1.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DOD_AGENCE"), False, True)
            Me.lblBqeNom1.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("BQE_NOM"), False, True)
            ' A non-empty DOD_QXBAN takes precedence; otherwise DOD_IBAN2 is shown.
            If IsEmpty(viewDataView.Item(intCompteurLigne).Item("DOD_QXBAN"), True) = False Then
                Me.lblDOBIban2_1.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DOD_QXBAN"), False, True)
            Else
                Me.lblDOBIban2_1.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DOD_IBAN2"), False, True)
            End If
            Me.lblBenefRefId1.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DEST_REF_ID"), False, True)
            Me.lblBenefRi1.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DEST_RI"), False, True)
            ' Groups digits and keeps two decimals, e.g. 1234.5 prints as "1,234.50" with the
            ' current culture's separators.
            Me.lblBenefMontant1.Text = Format(TransformeCDbl(viewDataView.Item(intCompteurLigne).Item("DEST_MONTANT"), 0), "###,###,###,###,###,##0.00")
            intNBBenef += 1
        Else
            ' Continuation row: the recipient's code, name and country are not repeated.
            Me.Detail1.Visible = False
            Me.Detail2.Visible = True
            Me.lblDOBAgence2.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DOD_AGENCE"), False, True)
            Me.lblBqeNom2.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("BQE_NOM"), False, True)
            If IsEmpty(viewDataView.Item(intCompteurLigne).Item("DOD_QXBAN"), True) = False Then
                Me.lblDOBIban2_2.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DOD_QXBAN"), False, True)
            Else
                Me.lblDOBIban2_2.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DOD_IBAN2"), False, True)
            End If
            Me.lblBenefRefId2.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DEST_REF_ID"), False, True)
            Me.lblBenefRi2.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DEST_RI"), False, True)
            Me.lblBenefMontant2.Text = Format(TransformeCDbl(viewDataView.Item(intCompteurLigne).Item("DEST_MONTANT"), 0), "###,###,###,###,###,##0.00")
        End If
        ' Shows the number of table rows, not the number of distinct recipients counted in
        ' intNBBenef.
        Me.lblTotalVir.Text = Traduire("Nombre de demandes de règlement sélectionnés :") & " " & viewDataView.Table.Rows.Count
        ' The cursor must advance only after all reads for this row are done.
        intCompteurLigne += 1
    End Sub


End Class
