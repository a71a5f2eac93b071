' Builds a DevExpress report that summarises integrated files. The constructor takes a table of
' per-message results. If that table is empty, it reads the results from log\RapportSMR.txt
' instead, and it exposes them through a DataView sorted by NOM_FICHIER. Printing relies on repeat
' counts for an empty data source: Detail repeats once per distinct file, and DetailIntegre
' repeats once per row of that file. Every band reads the shared cursor intCompteurLigne, and only
' DetailIntegre advances it. Because the view is sorted, each file's rows are contiguous, so the
' cursor reaches the next file's first row once the current file's rows have printed.
#Region "Imports"
Imports System.IO
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports TurboDLL
Imports System.Windows.Forms
Imports System.Collections.Generic
Imports System.Linq
Imports System.Data
#End Region

Public Class XR_SMR_RapportIntegration

#Region "Déclarations"

    Private strFichierRenomme As String = ""
    Private strNomFichier As String = ""

    Dim viewDataView As DataView = Nothing
    Dim dt As DataTable = Nothing

    ''' <summary>
    ''' Row cursor into viewDataView, shared by all BeforePrint handlers. DetailIntegre advances it
    ''' by one per printed message line.
    ''' </summary>
    Private intCompteurLigne As Integer = 0

    ''' <summary>
    ''' Name of the file whose group header was last shown. Detail compares the current row against
    ''' it to decide whether a new file starts.
    ''' </summary>
    Private strNomFichierEnCours As String = ""
    Private blnIntegrationOK As Boolean = False
    Private intNbFichiers As Integer = 0

    Private bln01Existant As Boolean = False


#End Region

    Public Sub New(ByVal dTablePP As DataTable, ByVal strFichierRenommePP As String, ByVal strNomFichierPP As String)
        MyBase.New()
        Try

            InitializeComponent()


            ' While languages are being administered, the constructor stops right after building
            ' components, leaving the view, the fields and the texts unset.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
                Exit Sub
            End If

            DetailSautDePage.Visible = False
            viewDataView = New DataView(dTablePP)
            strFichierRenomme = strFichierRenommePP
            strNomFichier = strNomFichierPP
            dt = dTablePP

            ' Fallback for when no rows are supplied. Log values are assigned by position, so
            ' these columns must stay in the same order as the semicolon-separated fields of each
            ' log line.
            If dt Is Nothing OrElse dt.Rows.Count = 0 Then
                dt = New DataTable
                dt.Columns.Add("NOM_FICHIER")
                dt.Columns.Add("TYPE_REPORT")
                dt.Columns.Add("NOM_DESTINATAIRE")
                dt.Columns.Add("QXBAN_DESTINATAIRE")
                dt.Columns.Add("NOM_EMETTEUR")
                dt.Columns.Add("QXBAN_EMETTEUR")
                dt.Columns.Add("RESULTAT")
                dt.Columns.Add("COMMENTAIRES")

                Dim i As Integer
                Dim blnX As Boolean = False
                If File.Exists(Path.Combine(Application.StartupPath, "log\RapportSMR.txt")) Then
                Using SR As New StreamReader(Path.Combine(Application.StartupPath, "log\RapportSMR.txt"))
                    While Not SR.EndOfStream
                        Dim line As String = SR.ReadLine()
                        ' The first line of the log is skipped as a header.
                        If Not blnX Then
                            blnX = True
                        Else
                            Dim newR As DataRow
                            newR = dt.NewRow
                            ' Example: "a.txt;X;..." stores FA(0) = "a.txt" in NOM_FICHIER and
                            ' FA(1) in TYPE_REPORT. A line with fewer fields leaves the trailing
                            ' columns empty.
                            Dim FA As String() = line.Split(New Char() {";"c})
                            If Not FA Is Nothing Then
                                If FA.Length > 0 Then
                                    For i = 0 To FA.Length - 1
                                        newR.Item(i) = FA(i)
                                    Next
                                    dt.Rows.Add(newR)
                                End If
                            End If
                        End If
                    End While
                End Using
                End If
                ' Rebuilt on the new table so that the view and the later dt.Select counts read
                ' the same rows.
                viewDataView = New DataView(dt)
            End If

            Me.Name = "XR_SMR_RapportIntegration"
            Try
                ' Sorting keeps the rows of one file together, which the cursor logic in the band
                ' handlers depends on.
                viewDataView.Sort = "NOM_FICHIER"
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            Text1.Text = TurboDLL.General.gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Drops the last character of the message, appends the report's short class name, and
            ' rethrows as a new exception.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        Try
            lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

            Dim intNbFichier As Integer = -1

            ' Counts distinct file names. For example, rows for a, a, b give 2, so the Detail band
            ' prints twice.
            intNbFichier = viewDataView.ToTable(True, "NOM_FICHIER").Rows.Count
            txtSMRReportFooter_NombreTotalDeFichiers.Text = Traduire("Nombre de fichiers intégrés :") & " " & intNbFichier.ToString
            Detail.RepeatCountOnEmptyDataSource = intNbFichier
            Detail.PrintOnEmptyDataSource = True

            If viewDataView.Count > 0 AndAlso intCompteurLigne < viewDataView.Count Then
                txtSMRGroupHeaderFichier_Fichier.Text = Traduire("Fichier traité :") & " " & TransformeCStr(viewDataView(intCompteurLigne).Item("NOM_FICHIER"), False, True)
                ' Single quotes are doubled for the Select filter syntax, e.g. O'x becomes 'O''x'.
                ' This count covers every row of the file, whatever its result.
                Dim nb As Integer = dt.Select("NOM_FICHIER = '" & TransformeCStr(viewDataView(intCompteurLigne).Item("NOM_FICHIER"), False, True).Replace("'", "''") & "'").Length
                txtSMRGroupHeaderIntegre_NbMissivesIntegrees.Text = If(nb > 0, nb.ToString, "0")

            Else
                ' With no rows, the header shows dashes instead of a file name and count.
                GroupHeaderIntegre.Visible = False
                txtSMRGroupHeaderFichier_Fichier.Text = "-"
                txtSMRGroupHeaderIntegre_NbMissivesIntegrees.Text = "-"
            End If
        Catch ex As Exception
            ' Any exception is swallowed here and in the other handlers, so the band prints with
            ' whatever texts were set before the failure.
            Dim strTest As String = ""
        End Try
    End Sub

    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        Try
            If viewDataView.Count > 0 Then
                DetailReportEtat.Visible = True
                bln01Existant = True


                ' Only cursor positions below 36 toggle the header and detail visibility. Beyond
                ' that, the bands keep whatever visibility they last had.
                If intCompteurLigne < 36 Then
                ' A new file name, or a change in CODE_INTEGRATION compared with blnIntegrationOK,
                ' shows the file header and state detail. A row that matches both hides them along
                ' with the footer and integration header.
                If TransformeCStr(viewDataView(intCompteurLigne).Item("NOM_FICHIER"), False, True) <> strNomFichierEnCours OrElse TransformeCBool(viewDataView(intCompteurLigne).Item("CODE_INTEGRATION")) <> blnIntegrationOK Then
                    strNomFichierEnCours = TransformeCStr(viewDataView(intCompteurLigne).Item("NOM_FICHIER"), False, True)
                    DetailEtat.Visible = True
                    GroupHeaderFichier.Visible = True
                Else
                    GroupHeaderFichier.Visible = False
                    DetailEtat.Visible = False
                    GroupFooterEtat.Visible = False
                    GroupHeaderIntegre.Visible = False
                End If
                End If
            End If


            ' Sets how many times DetailIntegre repeats for the current file. With rows a, a, b
            ' this is 2 on the first Detail pass; those two repetitions move the cursor to 2, so
            ' the second pass reads b and gets 1.
            Dim nbDest As Integer = dt.Select("NOM_FICHIER = '" & TransformeCStr(viewDataView(intCompteurLigne).Item("NOM_FICHIER"), False, True).Replace("'", "''") & "'").Length
            DetailIntegre.RepeatCountOnEmptyDataSource = nbDest

        Catch ex As Exception
            Dim strTest As String = ""
        End Try
    End Sub

    Private Sub DetailIntegre_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailIntegre.BeforePrint
        Try
            ' Fills the line before advancing, so the next repetition, or the next Detail pass,
            ' reads the following row.
            remplirLigneDetail(intCompteurLigne)
            intCompteurLigne += 1
        Catch ex As Exception
            Dim strTest As String = ""
        End Try
    End Sub

    ''' <summary>
    ''' Blanks every cell of the integration detail line.
    ''' </summary>
    Private Sub viderLigneDetail()
        Try
            txtSMRDetailIntegre_NomEmetteur.Text = ""
            txtSMRDetailIntegre_CompteEmetteur.Text = ""
            txtSMRDetailIntegre_NomDestinataire.Text = ""
            txtSMRDetailIntegre_CompteDestinataire.Text = ""
            txtSMRDetailIntegre_Resultat.Text = ""
            txtSMRDetailIntegre_Commentaires.Text = ""
        Catch ex As Exception
            Dim strTest As String = ""
        End Try
    End Sub

    ''' <summary>
    ''' Fills the detail cells from view row i, which is the current cursor position when called
    ''' from DetailIntegre.
    ''' </summary>
    Private Sub remplirLigneDetail(i As Integer)
        Try
            txtSMRDetailIntegre_NomEmetteur.Text = TransformeCStr(viewDataView(i).Item("NOM_EMETTEUR"), False, True)
            txtSMRDetailIntegre_CompteEmetteur.Text = TransformeCStr(viewDataView(i).Item("QXBAN_EMETTEUR"), False, True)

            txtSMRDetailIntegre_NomDestinataire.Text = TransformeCStr(viewDataView(i).Item("NOM_DESTINATAIRE"), False, True)
            txtSMRDetailIntegre_CompteDestinataire.Text = TransformeCStr(viewDataView(i).Item("QXBAN_DESTINATAIRE"), False, True)

            Dim strResultat As String = TransformeCStr(viewDataView(i).Item("RESULTAT"), False, True)
            ' Only "0" and "1" are mapped. Any other value leaves the cell empty.
            If strResultat = "0" Then
                txtSMRDetailIntegre_Resultat.Text = Traduire("Erreur")
            ElseIf strResultat = "1" Then
                txtSMRDetailIntegre_Resultat.Text = Traduire("OK")
            Else
                txtSMRDetailIntegre_Resultat.Text = ""
            End If
            ' A '|' in the comments becomes a line break inside the cell.
            txtSMRDetailIntegre_Commentaires.Text = TransformeCStr(viewDataView(i).Item("COMMENTAIRES"), False, True).Replace("|", vbCrLf)
        Catch ex As Exception
            Dim strTest As String = ""
        End Try
    End Sub
    Private Sub GroupHeaderFichier_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderFichier.BeforePrint
        Try
        txtSMRGroupHeaderFichier_Fichier.Text = Traduire("Fichier traité :") & " " & TransformeCStr(viewDataView(intCompteurLigne).Item("NOM_FICHIER"), False, True)
        ' Unlike the count set in Me_BeforePrint, this one keeps only rows with RESULTAT '1', and
        ' it replaces that text whenever this header prints. For example, a file with results 1
        ' and 0 shows 1.
        Dim nb As Integer = dt.Select("NOM_FICHIER = '" & TransformeCStr(viewDataView(intCompteurLigne).Item("NOM_FICHIER"), False, True).Replace("'", "''") & "' AND RESULTAT = '1'").Length
        txtSMRGroupHeaderIntegre_NbMissivesIntegrees.Text = If(nb > 0, nb.ToString, "0")
        Catch ex As Exception
            Dim strTest As String = ""
        End Try
    End Sub
End Class
