' Builds a printed report of status records (record code 34) grouped by sender. The constructor
' filters the incoming table to code-34 rows and turns each one into a display row in a private
' table, with formatted amounts, a combined status text and a comments block. It then points
' viewDataView at that table. At print time the BeforePrint handlers share one cursor,
' intCompteurLigne. The report handler repeats the Detail band once per distinct sender, each
' Detail print sets how many nested rows that sender has, and each nested row print fills the text
' boxes from the cursor row and then advances the cursor.
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Collections.Generic
Imports TurboDLL.General
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System
Imports System.Text
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing

Public Class XR_SMR_ActivationReport
    Private strFichierRenomme As String = ""
    Private strNomFichier As String = ""
    ''' <summary>
    ''' Holds a view over the caller's table during construction. After the loop it is replaced by
    ''' an unfiltered view over dt, which every print handler reads by position.
    ''' </summary>
    Private viewDataView As DataView = Nothing
    Private dt As DataTable = Nothing
    ''' <summary>
    ''' Shared row cursor for all print handlers. Only DetailIntegre_BeforePrint advances it, by one
    ''' per printed row, so the group header and Detail band always see the first row of the sender
    ''' about to print.
    ''' </summary>
    Private intCompteurLigne As Integer = 0
    Private strNomFichierEnCours As String = ""
    Private blnIntegrationOK As Boolean = False
    Private intNbFichiers As Integer = 0
    Private bln01Existant As Boolean = False

    Public Sub New(ByVal dTablePP As DataTable, ByVal strFichierRenommePP As String, ByVal strNomFichierPP As String)
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
                'Si l'administration des langues est en cours, 
                'on désactive le Beforeprint afin que
                'toutes les composantes soient affichées sur le report
                Exit Sub
            End If

            ' When administration is in progress, the early exit skips everything from here on, so
            ' viewDataView stays Nothing and the print handlers' guarded blocks fail into their
            ' empty catches.
            DetailSautDePage.Visible = False
            viewDataView = New DataView(dTablePP)
            strFichierRenomme = strFichierRenommePP
            strNomFichier = strNomFichierPP
            If Not dTablePP Is Nothing Then
                ' The file name comes from the first row only. An empty, non-null table makes
                ' Rows(0) fail, and the catch below rethrows that error.
                txtSMRGroupHeaderIntegre_Fichier.Text = TurboDLL.General.TransformeCStr(dTablePP.Rows(0).Item("NOM_FICHIER"), False, True)
                ' This whole-file count is later overwritten per sender by
                ' GroupHeaderFichier_BeforePrint.
                txtSMRGroupHeaderIntegre_NombreMissives.Text = dTablePP.Select("CODE_ENREGISTREMENT = 34").Length
            End If

            dt = New DataTable
            dt.Columns.Add("NOM_EMETTEUR")
            dt.Columns.Add("QXBAN_EMETTEUR")
            dt.Columns.Add("NOM_DESTINATAIRE")
            dt.Columns.Add("QXBAN_DESTINATAIRE")
            dt.Columns.Add("ETAT")
            dt.Columns.Add("MONTANT_ACCEPTE")
            dt.Columns.Add("DATE_ACCEPTE")
            dt.Columns.Add("COMMENTAIRES")
            dt.Columns.Add("REFERENCE")
            dt.Columns.Add("CUSTREF")
            dt.Columns.Add("LIBELLE")


            ' Every column of dt is a string, so amounts are stored already formatted with the "
            ' EUR" suffix and cannot be summed or sorted numerically afterwards.
            If Not dTablePP Is Nothing AndAlso dTablePP.Rows.Count > 0 Then
                Dim intRow As Integer
                viewDataView = New DataView(dTablePP)

                ' Sorting the source here fixes the insertion order into dt. That order is the
                ' only order the print handlers see, because the final view over dt has no sort.
                viewDataView.RowFilter = "CODE_ENREGISTREMENT = 34"
                viewDataView.Sort = "EMETEUR"

                For intRow = 0 To viewDataView.Count - 1
                    Dim drv As DataRowView = viewDataView.Item(intRow)

                    If TurboDLL.General.TransformeCStr(drv("CODE_ENREGISTREMENT"), False, True) = "34" Then
                        Dim newRow As DataRow = dt.NewRow()

                        newRow("NOM_EMETTEUR") = TurboDLL.General.TransformeCStr(drv("NOM_CREANCIER"), False, True)
                        newRow("QXBAN_EMETTEUR") = TurboDLL.General.TransformeCStr(drv("COMPTE_CREANCIER"), False, True)
                        newRow("NOM_DESTINATAIRE") = TurboDLL.General.TransformeCStr(drv("NOM_DEBITEUR"), False, True)
                        newRow("QXBAN_DESTINATAIRE") = TurboDLL.General.TransformeCStr(drv("COMPTE_DEBITEUR"), False, True)
                        newRow("ETAT") = TurboDLL.General.TransformeCStr(drv("STATUT"), False, True)
                        newRow("MONTANT_ACCEPTE") = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCStr(drv("MONTANT_ACCEPTE"), False, True), 2) + " EUR"
                        newRow("DATE_ACCEPTE") = TurboDLL.General.TransformeCStr(drv("DATE_ACCEPTE"), False, True)
                        newRow("REFERENCE") = TurboDLL.General.TransformeCStr(drv("ECR_LIBELLE3"), False, True)
                        newRow("LIBELLE") = TurboDLL.General.TransformeCStr(drv("ECR_LIBELLE2"), False, True)
                        newRow("CUSTREF") = TurboDLL.General.TransformeCStr(drv("ECR_LIBELLE1"), False, True)
                        ' The comments block holds, in order: an optional original-amount line
                        ' (only when ECR_MONTANT is non-empty and non-zero), then INFOS_ADD, then
                        ' an optional Message ID line when INFOS_ADD contains the not-found phrase
                        ' in any case.
                        Dim sbCommentaires As StringBuilder = New StringBuilder
                        If Not TurboDLL.General.IsEmpty(drv("ECR_MONTANT"), True) AndAlso TurboDLL.General.TransformeCDbl(drv("ECR_MONTANT"), 0) <> 0 Then
                            sbCommentaires.Append("Montant d'origine = " & TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCStr(drv("ECR_MONTANT"), False, True), 2) + " EUR" + vbCrLf)
                        End If
                        sbCommentaires.AppendLine(TurboDLL.General.TransformeCStr(drv("INFOS_ADD"), False, True))
                        If TurboDLL.General.TransformeCStr(drv("INFOS_ADD"), False, True).ToLower.Contains("demande de règlement non trouvée") Then
                            sbCommentaires.Append("Message ID = " + TurboDLL.General.TransformeCStr(drv("ORIGINAL_MESSAGE_ID"), False, True) + vbCrLf)
                        End If
                        newRow("COMMENTAIRES") = sbCommentaires.ToString
                        ' For a status containing "accep" whose accepted amount converts to 0
                        ' while ECR_MONTANT does not, the original amount is shown as the accepted
                        ' amount. A status containing "rejet" gets "-" for both amount and date
                        ' instead.
                        If TurboDLL.General.TransformeCStr(newRow("ETAT"), False, True).ToLower.Contains("accep") AndAlso
                            TurboDLL.General.TransformeCDbl(drv("MONTANT_ACCEPTE"), 0) = 0 AndAlso
                             TurboDLL.General.TransformeCDbl(drv("ECR_MONTANT"), 0) <> 0 Then
                            newRow("MONTANT_ACCEPTE") = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCStr(drv("ECR_MONTANT"), False, True), 2) + " EUR"
                        ElseIf TurboDLL.General.TransformeCStr(newRow("ETAT"), False, True).ToLower.Contains("rejet") Then
                            newRow("MONTANT_ACCEPTE") = "-"
                            newRow("DATE_ACCEPTE") = "-"
                        End If
                        Dim ETAT As String = TurboDLL.General.TransformeCStr(newRow("ETAT"), False, True)
                        Dim MotifRejet As String = TurboDLL.General.TransformeCStr(drv("ECR_MOTIF_REJET"), False, True)
                        ' The reject reason is appended after the checks above, so they test the
                        ' bare status. For example, status "Rejeté" with reason X becomes "Rejeté
                        ' (X)".
                        If Not String.IsNullOrEmpty(MotifRejet) Then
                            ETAT = ETAT & " (" & MotifRejet & ")"
                            newRow("ETAT") = ETAT
                        End If

                        dt.Rows.Add(newRow)

                    End If
                Next
                ' The view is rebuilt without filter or sort, so position i matches the i-th row
                ' added to dt.
                viewDataView = New DataView(dt)
            End If


            Me.Name = "XR_SMR_ActivationReport"

            Text1.Text = gstrNomProduit
            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' The message is rethrown with its last character removed (typically a closing period)
            ' and the name of the report class appended after the last dot.
            Throw New System.Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    Private Sub Me_BeforePrint(sender As System.Object, e As PrintEventArgs) Handles Me.BeforePrint
        Try
            lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
            ' Counts distinct sender names, so the Detail band prints once per sender. For
            ' example, rows for A, A, B give 2.
            Dim intLignesAPrinter As Integer = viewDataView.ToTable(True, "NOM_EMETTEUR").Rows.Count
            Detail.RepeatCountOnEmptyDataSource = intLignesAPrinter
        Catch ex As Exception
            Dim strMessage As String = ""
        End Try
    End Sub

    Private Sub Detail1_BeforePrint(sender As System.Object, e As PrintEventArgs) Handles Detail.BeforePrint
        Try
            If viewDataView.Count > 0 Then
                Dim NOM_EMETTEUR As String = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("NOM_EMETTEUR"), False, True)
                ' Counts all rows with this sender's name, doubling single quotes so names such as
                ' O'Neil stay valid in the filter. The cursor walk only stays aligned when rows
                ' sharing a name are consecutive in viewDataView.
                Dim intNbLignes As Integer = viewDataView.Table.Select("NOM_EMETTEUR = '" & Replace(NOM_EMETTEUR, "'", "''") & "'").Length
                DetailIntegre.RepeatCountOnEmptyDataSource = intNbLignes
            End If
        Catch ex As Exception
            Dim strMessage As String = ""
        End Try
    End Sub

    Private Sub DetailIntegre_BeforePrint(sender As System.Object, e As PrintEventArgs) Handles DetailIntegre.BeforePrint
        Try
            ' Fill must happen before the increment, so each nested row shows the row the cursor
            ' pointed to on entry.
            remplirLigneDetail(intCompteurLigne)
            intCompteurLigne += 1
        Catch ex As Exception
            Dim strMessage As String = ""
        End Try

    End Sub

    ''' <summary>
    ''' Clears six of the detail text boxes. ctn_libelle and ctn_ref are left as they were.
    ''' </summary>
    Private Sub viderLigneDetail()
        Try
            txtSMRDetailIntegre_Commentaires.Text = ""
            txtSMRDetailIntegre_CompteDestinataire.Text = ""
            txtSMRDetailIntegre_DateAccepte.Text = ""
            txtSMRDetailIntegre_Etat.Text = ""
            txtSMRDetailIntegre_MontantAccepte.Text = ""
            txtSMRDetailIntegre_NomDestinataire.Text = ""
        Catch ex As Exception
            Dim strMessage As String = ""
        End Try
    End Sub

    Private Sub remplirLigneDetail(ByVal i As Integer)
        Try
            txtSMRDetailIntegre_Commentaires.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(i).Item("COMMENTAIRES"), False, True)
            txtSMRDetailIntegre_CompteDestinataire.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(i).Item("QXBAN_DESTINATAIRE"), False, True)
            ' The accepted date is passed through CutString with length 10, matching a
            ' dd/MM/yyyy-length display.
            txtSMRDetailIntegre_DateAccepte.Text = TurboDLL.General.CutString(TurboDLL.General.TransformeCStr(viewDataView.Item(i).Item("DATE_ACCEPTE"), False, True), 10)
            ' ctn_libelle receives the REFERENCE column and ctn_ref receives LIBELLE. REFERENCE
            ' was filled from ECR_LIBELLE3 and LIBELLE from ECR_LIBELLE2.
            ctn_libelle.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(i).Item("REFERENCE"), False, True)
            ctn_ref.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(i).Item("LIBELLE"), False, True)
            txtSMRDetailIntegre_Etat.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(i).Item("ETAT"), False, True)
            ' This is an exact match against the translated text. A status with a reject reason
            ' appended in parentheses does not match, and its stored amount is shown.
            If txtSMRDetailIntegre_Etat.Text = Traduire("Demande non trouvée") Then
                txtSMRDetailIntegre_MontantAccepte.Text = "--"
            Else
                txtSMRDetailIntegre_MontantAccepte.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(i).Item("MONTANT_ACCEPTE"), False, True)
            End If
            ' The customer reference is appended in parentheses with no separating space, for
            ' example "Name(ABC)".
            txtSMRDetailIntegre_NomDestinataire.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(i).Item("NOM_DESTINATAIRE"), False, True) & "(" & TurboDLL.General.TransformeCStr(viewDataView.Item(i).Item("CUSTREF"), False, True) & ")"
        Catch ex As Exception
            Dim strMessage As String = ""
        End Try
    End Sub

    Private Sub GroupHeaderFichier_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderFichier.BeforePrint
        ' Reads the row at the cursor, which is the first row of the sender group about to print.
        ' This handler has no try/catch, so an empty view raises its error to the report engine.
        Dim NOM_EMETTEUR As String = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("NOM_EMETTEUR"), False, True)
        txtSMRGroupHeaderIntegre_Emetteur.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("NOM_EMETTEUR"), False, True) & " - " & TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("QXBAN_EMETTEUR"), False, True)
        ' Replaces the whole-file count set in the constructor with this sender's row count, using
        ' the same quote-doubled filter as Detail1_BeforePrint.
        txtSMRGroupHeaderIntegre_NombreMissives.Text = viewDataView.Table.Select("NOM_EMETTEUR = '" & Replace(NOM_EMETTEUR, "'", "''") & "'").Length
    End Sub

    Private Sub DetailReportSautDePage_BeforePrint(sender As System.Object, e As PrintEventArgs) Handles DetailReportSautDePage.BeforePrint
        ' Only runs when a row exists after the cursor. With 5 rows, cursor 3 reads rows 3 and 4,
        ' while cursor 4 skips the block. No control property is set here.
        If viewDataView.Count() > intCompteurLigne + 1 Then
            Dim NOM_EMETTEUR As String = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("NOM_EMETTEUR"), False, True)
            Dim NextNOM_EMETTEUR As String = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne + 1).Item("NOM_EMETTEUR"), False, True)
        End If
    End Sub

End Class
