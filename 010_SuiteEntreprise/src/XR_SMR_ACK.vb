' Prints a DevExpress report of acknowledgement records grouped by issuer. The constructor keeps
' only the source rows with CODE_ENREGISTREMENT 34, ordered by EMETEUR, and copies them into a
' flat table of display strings. At print time the report-level handler sets the outer Detail band
' to repeat once per distinct issuer name. The Detail handler then sets the inner band to repeat
' once per row of that issuer. The group header and the inner rows all read the shared cursor
' intCompteurLigne, and only DetailIntegre_BeforePrint advances it, one row per printed line.
Imports TurboDLL.General
Imports DevExpress.XtraReports.UI
Imports System.Text

Public Class XR_SMR_ACK
    Private strFichierRenomme As String = ""
    Private strNomFichier As String = ""
    ''' <summary>
    ''' Ends up over the flat table built in the constructor when the source has rows; every print
    ''' handler indexes it by intCompteurLigne.
    ''' </summary>
    Private viewDataView As DataView = Nothing
    Private dt As DataTable = Nothing
    ''' <summary>
    ''' Shared row cursor: it points at the next row to print, and also at the first row of the next
    ''' issuer group once the previous group's lines are done.
    ''' </summary>
    Private intCompteurLigne As Integer = 0
    Private strNomFichierEnCours As String = ""
    Private blnIntegrationOK As Boolean = Nothing
    Private intNbFichiers As Integer = 0
    Private bln01Existant As Boolean = 0

    Public Sub New(ByVal dTablePP As DataTable, ByVal strFichierRenommePP As String, ByVal strNomFichierPP As String)

        Try
            InitializeComponent()

            ' In language-administration mode only the designer layout is built; the data fields
            ' keep their defaults.
            If gblnAdministrationDesLanguesEnCours = True Then
                Return
            End If

            Me.DetailSautDePage.Visible = False

            viewDataView = New DataView(dTablePP)
            strFichierRenomme = strFichierRenommePP
            strNomFichier = strNomFichierPP

            If Not dTablePP Is Nothing Then
                ' The file name is read from Rows(0) only when the table has at least one row.
                If dTablePP.Rows.Count > 0 Then Me.txtSMRGroupHeaderIntegre_Fichier.Text = TransformeCStr(dTablePP.Rows(0).Item("NOM_FICHIER"), False, True)

                ' Header count of all type-34 rows in the file; GroupHeaderFichier_BeforePrint
                ' overwrites this text for each issuer.
                Me.txtSMRGroupHeaderIntegre_NombreMissives.Text = dTablePP.Select(("CODE_ENREGISTREMENT = 34")).Length

            End If

            ' Columns added by name only are String columns, so amounts and dates are stored here
            ' as already formatted text.
            dt = New DataTable
            dt.Columns.Add("NOM_EMETTEUR")
            dt.Columns.Add("QXBAN_EMETTEUR")
            dt.Columns.Add("NOM_DESTINATAIRE")
            dt.Columns.Add("QXBAN_DESTINATAIRE")
            dt.Columns.Add("ETAT")
            dt.Columns.Add("MONTANT_ACCEPTE")
            dt.Columns.Add("DATE_ACCEPTE")
            dt.Columns.Add("COMMENTAIRES")
            dt.Columns.Add("ICQX")

            If Not dTablePP Is Nothing AndAlso dTablePP.Rows.Count > 0 Then

                'ON AJOUTE LES 34
                viewDataView = New DataView(dTablePP)
                ' Only type-34 rows reach the loop, and the sort fixes the order in which they are
                ' copied into dt.
                viewDataView.RowFilter = "CODE_ENREGISTREMENT = 34"
                viewDataView.Sort = "EMETEUR"

                Dim rowView As DataRowView = Nothing

                Dim intCompteur As Integer = 0

                For intCompteur = 0 To viewDataView.Count - 1

                    rowView = viewDataView(intCompteur)
                    If TransformeCStr(rowView.Item("CODE_ENREGISTREMENT"), False, True) = "34" Then
                        Dim rowNew As DataRow = dt.NewRow()
                        rowNew("NOM_EMETTEUR") = TransformeCStr(rowView.Item("NOM_CREANCIER"), False, True)
                        rowNew("QXBAN_EMETTEUR") = TransformeCStr(rowView.Item("COMPTE_CREANCIER"), False, True)
                        rowNew("NOM_DESTINATAIRE") = TransformeCStr(rowView.Item("NOM_DEBITEUR"), False, True)
                        rowNew("QXBAN_DESTINATAIRE") = TransformeCStr(rowView.Item("COMPTE_DEBITEUR"), False, True)
                        rowNew("ETAT") = TransformeCStr(rowView.Item("STATUT"), False, True)
                        ' The amount is formatted with 2 decimals and followed by " EUR".
                        rowNew("MONTANT_ACCEPTE") = FormaterMontant(TransformeCStr(rowView.Item("ECR_MONTANT"), False, True), 2) & " EUR"
                        rowNew("DATE_ACCEPTE") = TransformeCStr(rowView.Item("DATE_RELEVE"), False, True)
                        rowNew("ICQX") = TransformeCStr(rowView.Item("ICQX"), False, True)

                        Dim sb As New StringBuilder

                        ' AppendLine ends the info text with a newline, so an appended message ID
                        ' lands on its own line.
                        sb.AppendLine(TransformeCStr(rowView.Item("INFOS_ADD"), False, True))

                        ' The match ignores case because of ToLower. A matching row has no known
                        ' issuer: names and amount get placeholders and the comment gains the
                        ' original message ID.
                        If TransformeCStr(rowView.Item("INFOS_ADD"), False, True).ToLower.Contains("demande de règlement non trouvée") Then
                            rowNew("NOM_DESTINATAIRE") = "--"
                            rowNew("NOM_EMETTEUR") = "Emetteur inconnu"
                            sb.Append("Missive ID = " & TransformeCStr(rowView.Item("ORIGINAL_MESSAGE_ID"), False, True))
                            rowNew("MONTANT_ACCEPTE") = "--"
                        End If

                        rowNew("COMMENTAIRES") = sb.ToString

                        dt.Rows.Add(rowNew)
                    End If

                Next

                ' dt has no sort of its own, so this view keeps the EMETEUR order in which rows
                ' were added.
                viewDataView = New DataView(dt)

            End If

            Me.Name = "XR_SMR_ACK"

            Me.Text1.Text = gstrNomProduit
            Dim xrcontrol1 As DevExpress.XtraReports.UI.XRControl = Me
            GeneralRechercherControlATraduireEtat(xrcontrol1)

        Catch ex As Exception
            ' Rethrows with the last character of the original message removed and the class's
            ' short name appended, for example "...XR_SMR_ACK" from its fully qualified name.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        Try
            Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

            Dim nbLignes As Integer
            ' The distinct NOM_EMETTEUR values give the outer repeat count. For example, names A,
            ' A, B give 2, so Detail prints twice.
            nbLignes = viewDataView.ToTable(True, "NOM_EMETTEUR").Rows.Count

            ' Errors, such as a view that was never built, are swallowed and the default repeat
            ' count stays.
            Me.Detail.RepeatCountOnEmptyDataSource = nbLignes
        Catch ex As Exception
            Dim strMsgErreur As String = ""
        End Try

    End Sub

    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        Try

            If viewDataView.Count > 0 Then
                Dim strEmetteur As String = TransformeCStr(viewDataView(intCompteurLigne).Item("NOM_EMETTEUR"), False, True)
                ' Counts every row in the whole table with the current issuer name. Quotes are
                ' doubled for the filter syntax. With names A, A, B and a cursor at 0, the inner
                ' band repeats 2 times, leaving the cursor at 2 on B. Each group is therefore
                ' expected to be contiguous in view order.
                Dim intNombreLigne As Integer = viewDataView.Table.Select(("NOM_EMETTEUR = '" & strEmetteur.Replace("'", "''") & "'")).Length
                Me.DetailIntegre.RepeatCountOnEmptyDataSource = intNombreLigne
            End If

        Catch ex As Exception
            Dim strMsg As String = ""
        End Try
    End Sub

    Private Sub DetailIntegre_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailIntegre.BeforePrint
        Try

            ' The row is filled before the cursor moves, so the header and Detail handlers that
            ' run next see the first row of the following group.
            remplirLigneDetail(intCompteurLigne)
            intCompteurLigne += 1

        Catch ex As Exception
            Dim strMsg As String = ""
        End Try
    End Sub

    Private Sub viderLigneDetail()

        Try
            Me.txtSMRDetailIntegre_Commentaires.Text = ""
            Me.txtSMRDetailIntegre_CompteDestinataire.Text = ""
            Me.txtSMRDetailIntegre_DateAccepte.Text = ""
            Me.txtSMRDetailIntegre_Etat.Text = ""
            Me.txtSMRDetailIntegre_NomDestinataire.Text = ""
        Catch ex As Exception
            Dim strMsg As String = ""
        End Try
    End Sub

    Private Sub remplirLigneDetail(ByVal i As Integer)
        Try

            Me.txtSMRDetailIntegre_Commentaires.Text = TransformeCStr(viewDataView(i).Item("COMMENTAIRES"), False, True)
            Me.txtSMRDetailIntegre_CompteDestinataire.Text = TransformeCStr(viewDataView(i).Item("QXBAN_DESTINATAIRE"), False, True)
            Me.txtSMRDetailIntegre_DateAccepte.Text = CutString(TransformeCStr(viewDataView(i).Item("DATE_ACCEPTE"), False, True), 10)
            Dim strEtat As String = TransformeCStr(viewDataView(i).Item("ETAT"), False, True)
            ' Any other status leaves the label empty.
            Select Case strEtat
                Case "ACK"
                    Me.txtSMRDetailIntegre_Etat.Text = "ACK"
                ' A NAK status is shown as "ERREUR".
                Case "NAK"
                    Me.txtSMRDetailIntegre_Etat.Text = "ERREUR"
                Case Else
                    Me.txtSMRDetailIntegre_Etat.Text = ""
            End Select
            Me.txtSMRDetailIntegre_MontantAccepte.Text = TransformeCStr(viewDataView(i).Item("MONTANT_ACCEPTE"), False, True)
            Me.txtSMRDetailIntegre_NomDestinataire.Text = TransformeCStr(viewDataView(i).Item("NOM_DESTINATAIRE"), False, True)

        Catch ex As Exception
            Dim strMsg As String = ""
        End Try
    End Sub

    ''' <summary>
    ''' This handler has no Try block, so an out-of-range cursor raises an error here.
    ''' </summary>
    Private Sub GroupHeaderFichier_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderFichier.BeforePrint

        Dim strEmetteur As String = TransformeCStr(viewDataView(intCompteurLigne).Item("NOM_EMETTEUR"), False, True)

        Dim strNomEmetteur As String = TransformeCStr(viewDataView(intCompteurLigne).Item("NOM_EMETTEUR"), False, True)

        ' When IsEmpty reports the issuer account as not empty, the header shows "name - account"
        ' and this issuer's row count.
        If IsEmpty(TransformeCStr(viewDataView(intCompteurLigne).Item("QXBAN_EMETTEUR"), False, True), True) = False Then
            strEmetteur = strNomEmetteur & " - " & TransformeCStr(viewDataView(intCompteurLigne).Item("QXBAN_EMETTEUR"), False, True)
            Me.txtSMRGroupHeaderIntegre_NombreMissives.Text = viewDataView.Table.Select(("NOM_EMETTEUR = '" & strNomEmetteur.Replace("'", "''") & "'")).Length
        Else
            Me.txtSMRGroupHeaderIntegre_NombreMissives.Text = viewDataView.Table.Select(("NOM_EMETTEUR = '" & strEmetteur.Replace("'", "''") & "'")).Length
            Me.txtSMRGroupHeaderIntegre_NombreMissives.Text = "-"
        End If

        Me.txtSMRGroupHeaderIntegre_Emetteur.Text = strEmetteur

        ' The ICQX value shown in the header is taken from the group's first row only.
        Me.txtSMRGroupHeaderIntegre_ICQX.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("ICQX"), False, True)


    End Sub

    Private Sub DetailReportSautDePage_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailReportSautDePage.BeforePrint

        ' The bound keeps intCompteurLigne + 1 inside the view, so the next row is read only when
        ' it exists.
        If ((viewDataView.Count > (intCompteurLigne + 1))) Then
            Dim strEmetteur As String = TransformeCStr(viewDataView(intCompteurLigne).Item("NOM_EMETTEUR"), False, True)
            Dim strEmetteurSuivant As String = TransformeCStr(viewDataView((intCompteurLigne + 1)).Item("NOM_EMETTEUR"), False, True)

        End If

    End Sub

End Class
