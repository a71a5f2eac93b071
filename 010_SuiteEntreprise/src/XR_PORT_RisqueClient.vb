' Prints a client risk report by walking a sorted DataView of the supplied table row by row. The
' constructor sorts the view and stores the header values. The report's BeforePrint fills the
' header labels, sets the detail repeat count to the view's row count and resets the row cursor.
' Each Detail BeforePrint then advances that shared cursor and fills one row's labels, so the
' cursor must be reset before the first detail band prints.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports TurboDLL
Imports System
Imports System.ComponentModel

Public Class XR_PORT_RisqueClient

    ''' <summary>
    ''' Sorted copy of the caller's table, read by position through intIndexLigneEnCours rather than
    ''' through report data binding.
    ''' </summary>
    Private viewDataView As DataView = Nothing
    ''' <summary>
    ''' Starts at -1 so the first increment in Detail_BeforePrint reads row 0.
    ''' </summary>
    Private intIndexLigneEnCours As Integer = -1
    Private strNomSoc As String = ""
    Private strRisque As String = ""
    Private strMontantEncours As String = ""
    Private strMontantNonNotes As String = ""
    Private strMontantNonNotesDB As String = ""
    Private strTri As String = ""
    Private strOrdreTri As String = ""

    Public Sub New(ByVal dTablePP As DataTable, ByVal strNomSocPP As String, ByVal strRisquePP As String, ByVal strMontantEncoursPP As String, ByVal strMontantNonNotesPP As String, ByVal strMontantNonNotesDBPP As String, ByVal strTriPP As String, ByVal strOrdreTriPP As String)

        MyBase.New()

        Try

            'Cet appel est requis par le Concepteur d'états (Designer)
            InitializeComponent()

            ' When this flag is set, construction stops right after InitializeComponent, so the
            ' view and the stored strings keep their defaults.
            If gblnAdministrationDesLanguesEnCours Then Exit Sub

            viewDataView = New DataView(dTablePP)
            Me.Name = "XR_PORT_RisqueClient"


            ' The sort goes through strFunctionOrdre with a single column; any order text other
            ' than "(ordre croissant)" sorts descending. If sorting fails, a message is shown and
            ' the report continues with the view unsorted.
            Try
                'tri
                viewDataView.Sort = strFunctionOrdre( _
                            New String() {strTriPP}, _
                            New DevExpress.XtraReports.UI.XRColumnSortOrder() {IIf(strOrdreTriPP = "(ordre croissant)", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, DevExpress.XtraReports.UI.XRColumnSortOrder.Descending)})
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            strNomSoc = strNomSocPP
            strTri = strTriPP
            strOrdreTri = strOrdreTriPP
            strRisque = strRisquePP
            strMontantEncours = strMontantEncoursPP
            strMontantNonNotes = strMontantNonNotesPP
            strMontantNonNotesDB = strMontantNonNotesDBPP

            lblSev2.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception

            ' Drops the last character of the inner message and appends the text after the last
            ' "." of Me.ToString, e.g. "Erreur." becomes "Erreur dans la création de
            ' XR_PORT_RisqueClient".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))

        End Try

    End Sub
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        lblDate.Text = Format(Now(), "dd/MM/yyyy - HH:mm")
        lblEncours_Value.Text = strMontantEncours
        lblNonNotes_Value.Text = strMontantNonNotes
        lblSociete_Value.Text = strNomSoc
        lblRisque_Value.Text = strRisque

        ' Maps the sort column name to a translated caption; an unmatched name leaves the label's
        ' existing text, and the order text is still appended to it.
        Select Case strTri
            Case "CLI_CODE"
                lblTri_Value.Text = Traduire("Tri par code client")
            Case "EFF_RS"
                lblTri_Value.Text = Traduire("Tri par raison social")
            Case "ENCOURS"
                lblTri_Value.Text = Traduire("Tri par pourcentage d'encours")
            Case "EFF_MONTANT"
                lblTri_Value.Text = Traduire("Tri par montant")
            Case "EFF_REFTIRE"
                lblTri_Value.Text = Traduire("Tri par référence tiré")
            Case "CLI_RATING_INT"
                lblTri_Value.Text = Traduire("Tri par score")
            Case "CLI_TENDANCE"
                lblTri_Value.Text = Traduire("Tri par tendance")
        End Select

        lblTri_Value.Text &= " " & strOrdreTri

        ' Makes the detail band repeat once per view row, e.g. 12 rows give 12 detail prints.
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Count
        intIndexLigneEnCours = -1

    End Sub
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        intIndexLigneEnCours += 1

        lblCodeClient_Value.Text = viewDataView.Item(intIndexLigneEnCours).Item("CLI_CODE").ToString
        lblNom_Value.Text = viewDataView.Item(intIndexLigneEnCours).Item("EFF_RS").ToString
        ' ENCOURS is a fraction scaled to a percentage with two decimals, e.g. 0.4567 gives
        ' "45.67%".
        lblPrctEncours_Value.Text = Math.Round(Double.Parse(viewDataView.Item(intIndexLigneEnCours).Item("ENCOURS").ToString) * 100, 2).ToString & "%"
        lblMontant_Value.Text = FormaterMontant(viewDataView.Item(intIndexLigneEnCours).Item("EFF_MONTANT").ToString, 2) & " EUR"
        lblRefTire_Value.Text = viewDataView.Item(intIndexLigneEnCours).Item("EFF_REFTIRE").ToString

        If viewDataView.Item(intIndexLigneEnCours).Item("CLI_RATING").ToString <> "" Then
            lblScore_Value.Text = viewDataView.Item(intIndexLigneEnCours).Item("CLI_RATING").ToString & "/10"

            ' Ratings are compared as text in three bands: 1–3, 4–6 and 7–10. Any other non-empty
            ' value, such as "0" or "7.5", prints in black.
            Select Case viewDataView.Item(intIndexLigneEnCours).Item("CLI_RATING").ToString
                Case "1", "2", "3"
                    lblScore_Value.ForeColor = System.Drawing.ColorTranslator.FromHtml("#D61818")
                Case "4", "5", "6"
                    lblScore_Value.ForeColor = System.Drawing.ColorTranslator.FromHtml("#94422A")
                Case "7", "8", "9", "10" ' vert
                    lblScore_Value.ForeColor = System.Drawing.ColorTranslator.FromHtml("#108C4D")
                Case Else
                    lblScore_Value.ForeColor = System.Drawing.Color.Black
            End Select

        Else
            ' Only the text is cleared here, so the colour from the previous row stays on the
            ' label.
            lblScore_Value.Text = ""
        End If

        ' Maps "+", "=" and "-" to arrow images; any other value clears the picture so the
        ' previous row's arrow is not reused.
        If viewDataView.Item(intIndexLigneEnCours).Item("CLI_TENDANCE").ToString = "+" Then
            picBoxTendance.Image = My.Resources.nav_up_right_green
        ElseIf viewDataView.Item(intIndexLigneEnCours).Item("CLI_TENDANCE").ToString = "=" Then
            picBoxTendance.Image = My.Resources.nav_right_blue
        ElseIf viewDataView.Item(intIndexLigneEnCours).Item("CLI_TENDANCE").ToString = "-" Then
            picBoxTendance.Image = My.Resources.nav_down_right_red
        Else
            picBoxTendance.Image = Nothing
        End If

    End Sub
End Class
