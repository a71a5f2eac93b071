' Prints a DevExpress client list from a DataTable. Each client gets one full line, and each
' further row with the same client code adds a line showing only its agency and bank details. The
' constructor wraps the table in a sorted DataView and stores the selection bounds, company name
' and sort label. Me_BeforePrint resets the shared row counter, the client tracker and the client
' count, then sets how many times the Detail band repeats. Each Detail_BeforePrint reads the next
' view row by index, while the label handlers turn the stored bounds into header text.
Option Explicit On

Public Class XR_PORT_ClientsListe

    ''' <summary>
    ''' Detail_BeforePrint indexes this view by intCompteurLigne, so the view's sort order is the
    ''' print order.
    ''' </summary>
    Dim viewDataView As DataView = Nothing
    Dim strblnSelection As String = ""
    ''' <summary>
    ''' Each pair is a lower and upper bound; an empty string means that side is open, which decides
    ''' the wording chosen in the matching label handler.
    ''' </summary>
    Dim strSelectionCodeClient1 As String = ""
    Dim strSelectionCodeClient2 As String = ""
    Dim strSelectionRaisonSociale1 As String = ""
    Dim strSelectionRaisonSociale2 As String = ""
    Dim strSelectionRefTire1 As String = ""
    Dim strSelectionRefTire2 As String = ""
    Dim strSelectionCodePostal1 As String = ""
    Dim strSelectionCodePostal2 As String = ""
    Dim strNomSoc As String = ""
    ''' <summary>
    ''' Compared by column name in lblTri_BeforePrint; strOrdreTri is appended to the label as
    ''' given.
    ''' </summary>
    Dim strTri As String = ""
    Dim strOrdreTri As String = ""

    ''' <summary>
    ''' Index of the view row that the next Detail pass will read.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0
    ''' <summary>
    ''' Counts CLI_CODE changes between consecutive rows, so rows of one client count once only when
    ''' they sit next to each other in the view order.
    ''' </summary>
    Dim intNBBenef As Integer = 0

    ''' <summary>
    ''' Last client code printed; Detail_BeforePrint compares each row against it to choose the band
    ''' layout.
    ''' </summary>
    Dim strCLI_CODETraite As String = Nothing

    Public Sub New(ByVal dTablePP As DataTable, ByVal strblnSelectionPP As String, _
                ByVal strSelectionCodeClient1PP As String, ByVal strSelectionCodeClient2PP As String, _
                ByVal strSelectionRaisonSociale1PP As String, ByVal strSelectionRaisonSociale2PP As String, _
                ByVal strSelectionRefTire1PP As String, ByVal strSelectionRefTire2PP As String, _
                ByVal strSelectionCodePostal1PP As String, ByVal strSelectionCodePostal2PP As String, _
                ByVal strNomSocPP As String, _
                ByVal strTriPP As String, ByVal strOrdreTriPP As String, _
                ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)
        MyBase.New()

        Try
            'InitializeComponent à conserver pour que les variables de compo puissent être compilé!!
            InitializeComponent()

            ' In language administration mode the constructor returns right after building the
            ' controls, so viewDataView stays Nothing and every field keeps its default.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
                Exit Sub
            End If

            ' Sorting is applied to this view rather than to the query; the note below explains
            ' why.
            viewDataView = New DataView(dTablePP)
            Me.Name = "XR_PORT_ClientsListe"

            'Tri du viewDataView
            'PB lors de la suppression d'une ligne - avec expression de tri dans la query d'origine, 
            'cela met la vue en readonly (donc on ne peux plus supprimer les lignes)
            Try
                ' The sort string is built from the parallel arrays of column names and orders. If
                ' that fails, only a message is shown, the view keeps table order, and
                ' construction carries on.
                viewDataView.Sort = General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            strblnSelection = strblnSelectionPP
            strSelectionCodeClient1 = strSelectionCodeClient1PP
            strSelectionCodeClient2 = strSelectionCodeClient2PP
            strSelectionRaisonSociale1 = strSelectionRaisonSociale1PP
            strSelectionRaisonSociale2 = strSelectionRaisonSociale2PP
            strSelectionRefTire1 = strSelectionRefTire1PP
            strSelectionRefTire2 = strSelectionRefTire2PP
            strSelectionCodePostal1 = strSelectionCodePostal1PP
            strSelectionCodePostal2 = strSelectionCodePostal2PP
            strNomSoc = strNomSocPP

            strTri = strTriPP
            strOrdreTri = strOrdreTriPP

            ' After the product name is set, the report's control texts go through the shared
            ' translation routine.
            Text11.Text = TurboDLL.General.gstrNomProduit
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Drops the last character of the original message and appends the class's short name,
            ' taken after the last dot of ToString. An empty message would make Remove throw here,
            ' and the new exception carries no inner exception.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " _
            & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        ' Day/month/year with 24-hour time, taken when printing starts.
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblNomSoc.Text = TurboDLL.General.Traduire("Société :") & " " & strNomSoc

        ' Resetting here lets a repeated print run start again at row 0, with no client seen and a
        ' count of zero.
        intCompteurLigne = 0
        intNBBenef = 0
        strCLI_CODETraite = Nothing

        'Permet de forcer l'affichage même avec une source de données vide
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Count
        Detail.PrintOnEmptyDataSource = True

    End Sub

    ''' <summary>
    ''' The report has no bound data source. The zero-height Detail band is repeated once per view
    ''' row, and each pass reads the view row at intCompteurLigne, so the row count set in
    ''' Me_BeforePrint decides how many rows print.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        'Gestion des changements de Groupes !!!
        If strCLI_CODETraite <> viewDataView(intCompteurLigne).Item("CLI_CODE").ToString Then
            Detail_1.Visible = True
            Detail_2.Visible = False
            ' Stored so that the next row is compared against this client.
            strCLI_CODETraite = viewDataView(intCompteurLigne).Item("CLI_CODE")

            lblCliCode.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne).Item("CLI_CODE"), False, True)
            lblCliRs.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne).Item("CLI_RS"), False, True)
            lblCliRefTire.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne).Item("CLI_REFTIRE"), False, True)
            lblDocAgence.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne).Item("DOC_AGENCE"), False, True)
            lblDocRib.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne).Item("DOC_RIB"), False, True)

            intNBBenef += 1
        Else
            ' Continuation row: only the second layout is shown, and the client code, name and
            ' reference are not repeated.
            Detail_1.Visible = False
            Detail_2.Visible = True

            lblDocAgence2.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne).Item("DOC_AGENCE"), False, True)
            lblDocRib2.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne).Item("DOC_RIB"), False, True)
        End If

        ' Rewritten on every pass, so it always holds the count up to the current row.
        lblTotal.Text = TurboDLL.General.Traduire("Nombre de clients sélectionnés :") & " " & intNBBenef.ToString
        ' This advances only after the row is read. This counter and strCLI_CODETraite are reset
        ' in Me_BeforePrint, so they carry across one print run.
        intCompteurLigne += 1

    End Sub

    Private Sub lblTri_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTri.BeforePrint
        ' Any non-empty value other than these three column names matches no case, and the label
        ' keeps its existing text.
        Select Case strTri
            Case "CLI_CODE"
                lblTri.Text = TurboDLL.General.Traduire("Tri par code client") & " " & strOrdreTri
            Case "CLI_RS"
                lblTri.Text = TurboDLL.General.Traduire("Tri par raison sociale") & " " & strOrdreTri
            Case "CLI_REFTIRE"
                lblTri.Text = TurboDLL.General.Traduire("Tri par référence tiré") & " " & strOrdreTri
            Case ""
                lblTri.Text = ""
        End Select
    End Sub

    Private Sub lblSelCodeClient_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblSelCodeClient.BeforePrint
        ' Four cases: both bounds empty gives "Tous", only an upper bound gives "jusqu'à", only a
        ' lower bound gives "à partir de", and both give "de … à", all before translation. For
        ' example, "" and "C500" prints the "jusqu'à" form followed by C500.
        If strSelectionCodeClient1 = "" And strSelectionCodeClient2 = "" Then
            lblSelCodeClient.Text = TurboDLL.General.Traduire("Code client : Tous")
        Else
            If strSelectionCodeClient1 = "" And strSelectionCodeClient2 <> "" Then
                lblSelCodeClient.Text = TurboDLL.General.Traduire("Code client :") & " " & TurboDLL.General.Traduire("jusqu'à") & " " & strSelectionCodeClient2
            ElseIf strSelectionCodeClient1 <> "" And strSelectionCodeClient2 = "" Then
                lblSelCodeClient.Text = TurboDLL.General.Traduire("Code client :") & " " & TurboDLL.General.Traduire("à partir de") & " " & strSelectionCodeClient1
            ElseIf strSelectionCodeClient1 <> "" And strSelectionCodeClient2 <> "" Then
                lblSelCodeClient.Text = TurboDLL.General.Traduire("Code client :") & " " & TurboDLL.General.Traduire("de") & " " & _
                strSelectionCodeClient1 & " " & TurboDLL.General.Traduire("à") & " " & strSelectionCodeClient2
            End If
        End If
    End Sub

    Private Sub lblSelRaisonSoc_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblSelRaisonSoc.BeforePrint
        If strSelectionRaisonSociale1 = "" And strSelectionRaisonSociale2 = "" Then
            lblSelRaisonSoc.Text = TurboDLL.General.Traduire("Raison sociale : Tous")
        Else
            If strSelectionRaisonSociale1 = "" And strSelectionRaisonSociale2 <> "" Then
                lblSelRaisonSoc.Text = TurboDLL.General.Traduire("Raison sociale :") & " " & TurboDLL.General.Traduire("jusqu'à") & " " & strSelectionRaisonSociale2
            ElseIf strSelectionRaisonSociale1 <> "" And strSelectionRaisonSociale2 = "" Then
                lblSelRaisonSoc.Text = TurboDLL.General.Traduire("Raison sociale :") & " " & TurboDLL.General.Traduire("à partir de") & " " & strSelectionRaisonSociale1
            ElseIf strSelectionRaisonSociale1 <> "" And strSelectionRaisonSociale2 <> "" Then
                ' Unlike the other selection labels, the key passed to Traduire here is " à" with
                ' a leading space, and the value before it is joined with "" instead of " ".
                lblSelRaisonSoc.Text = TurboDLL.General.Traduire("Raison sociale :") & " " & TurboDLL.General.Traduire("de") & " " & _
                        strSelectionRaisonSociale1 & "" & TurboDLL.General.Traduire(" à") & " " & strSelectionRaisonSociale2
            End If
        End If
    End Sub

    Private Sub lblSelRefTire_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblSelRefTire.BeforePrint
        ' Same four-case wording as the client code label, applied to the reference bounds.
        If strSelectionRefTire1 = "" And strSelectionRefTire2 = "" Then
            lblSelRefTire.Text = TurboDLL.General.Traduire("Ref Tiré : Tous")
        Else
            If strSelectionRefTire1 = "" And strSelectionRefTire2 <> "" Then
                lblSelRefTire.Text = TurboDLL.General.Traduire("Ref Tiré :") & " " & TurboDLL.General.Traduire("jusqu'à") & " " & strSelectionRefTire2
            ElseIf strSelectionRefTire1 <> "" And strSelectionRefTire2 = "" Then
                lblSelRefTire.Text = TurboDLL.General.Traduire("Ref Tiré :") & " " & TurboDLL.General.Traduire("à partir de") & " " & strSelectionRefTire1
            ElseIf strSelectionRefTire1 <> "" And strSelectionRefTire2 <> "" Then
                lblSelRefTire.Text = TurboDLL.General.Traduire("Ref Tiré :") & " " & TurboDLL.General.Traduire("de") & " " & _
                strSelectionRefTire1 & " " & TurboDLL.General.Traduire("à") & " " & strSelectionRefTire2
            End If
        End If
    End Sub

    Private Sub lblSelCodePostal_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblSelCodePostal.BeforePrint
        ' Same four-case wording, applied to the postal code bounds.
        If strSelectionCodePostal1 = "" And strSelectionCodePostal2 = "" Then
            lblSelCodePostal.Text = TurboDLL.General.Traduire("Code postal : Tous")
        Else
            If strSelectionCodePostal1 = "" And strSelectionCodePostal2 <> "" Then
                lblSelCodePostal.Text = TurboDLL.General.Traduire("Code postal :") & " " & TurboDLL.General.Traduire("jusqu'à") & " " & strSelectionCodePostal2
            ElseIf strSelectionCodePostal1 <> "" And strSelectionCodePostal2 = "" Then
                lblSelCodePostal.Text = TurboDLL.General.Traduire("Code postal :") & " " & TurboDLL.General.Traduire("à partir de") & " " & strSelectionCodePostal1
            ElseIf strSelectionCodePostal1 <> "" And strSelectionCodePostal2 <> "" Then
                lblSelCodePostal.Text = TurboDLL.General.Traduire("Code postal :") & " " & TurboDLL.General.Traduire("de") & " " & _
                strSelectionCodePostal1 & " " & TurboDLL.General.Traduire("à") & " " & strSelectionCodePostal2
            End If
        End If
    End Sub


End Class
