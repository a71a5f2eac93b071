' Shows a migration or integration report as a grouped grid. The report is a semicolon-separated
' file in the application's log folder, with one operation per line. The Load handler builds a
' fresh DataTable from that file each time it runs, hides or relabels columns by caller and
' integration type, and falls back to a text view of the technical conversion log when no
' operation was read. Picking an older .log report stores its path and reruns Load. The two save
' buttons export either the raw source or the not-converted rows taken from the same table.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports TurboDLL.General
Imports System.IO

Public Class FormRapportMigration

    ''' <summary>
    ''' Set once the user has picked an older report, so Load stops replacing an empty grid with the
    ''' technical log.
    ''' </summary>
    Private blnAncienRapportActive As Boolean = False

#Region " Rapport de xtragridview "

    ''' <summary>
    ''' The report path is fixed here under the executable's folder; the parameterless constructor
    ''' leaves it empty, so Load substitutes the startup-path equivalent.
    ''' </summary>
    Public Sub New(ByVal strFirstFilePP As String _
                   , Optional ByVal strTypeIntegrationPP As String = Nothing _
                   , Optional ByVal strTitrePP As String = Nothing)

        InitializeComponent()
        Icon = General.IconeSuiteEntreprise

        strFirstFile = strFirstFilePP
        strTypeIntegration = strTypeIntegrationPP
        strTitre = strTitrePP
        strFichierRapport = My.Application.Info.DirectoryPath & "\log\" & "RapportFormate.txt"

        GeneralRechercherControlATraduire(Me)
    End Sub
    Public Sub New()

        InitializeComponent()
        Icon = General.IconeSuiteEntreprise

        strFirstFile = Nothing
        strTypeIntegration = Nothing
        ' Opened without a source file, this form shows the technical report button and grouping
        ' columns, and its technical log reads any dated header.
        blnAfficherRappTechnique = True

        GeneralRechercherControlATraduire(Me)

    End Sub

    Private dt As DataTable = Nothing
    Private strFirstFile As String = Nothing
    Private strTypeIntegration As String = Nothing
    Private intNbTotal As Integer = 0
    ''' <summary>
    ''' Cap on rows added to the grid; lines beyond it are still counted in intNbTotal so the label
    ''' can show "shown out of total".
    ''' </summary>
    Private intLimiteAffichable As Integer = 500000
    Private blnAfficherRappTechnique As Boolean = False
    Private strTitre As String = Nothing
    Private strFichierRapport As String = String.Empty

    Private Sub FormRapportMigration_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'l'appel depuis le menu me fait afficher le rapport technique
        If strFirstFile Is Nothing AndAlso Not blnAfficherRappTechnique Then
            sbRapportTechnique.Visible = False
            Me.GridColumnFichier.Visible = False
            'Le groupe doit etre retiré avant d'être masqué sinon, des erreurs de grille surviennent...
            Me.GridColumnFichier.GroupIndex = -1
            'bug Exception de devexpress arrive si on masque une colonne en groupe...
            Me.GridColumnRemise.Visible = False
            'Le groupe doit etre retiré avant d'être masqué sinon, des erreurs de grille surviennent...
            Me.GridColumnRemise.GroupIndex = -1
            Me.GridColumnOperation.Caption = "N°"
        End If

        If strTitre IsNot Nothing Then Me.Text = strTitre

        ' i and intNbTotal grow together; i decides when the cap is reached, intNbTotal feeds the
        ' labels.
        Dim i As Integer = 0
        intNbTotal = 0

        ' Rebuilt on every Load, so rerunning Load after picking another file drops the previous
        ' rows.
        dt = New DataTable
        dt.Columns.Add("NOM_FICHIER")
        dt.Columns.Add("REMISE")
        dt.Columns.Add("INDICE_OPE", GetType(Integer))
        dt.Columns.Add("NOM_DEST")
        dt.Columns.Add("DOM_DEST")
        dt.Columns.Add("CONVERTIT", GetType(Integer))
        dt.Columns.Add("MANDAT_CREE")
        dt.Columns.Add("MESSAGES")
        dt.Columns.Add("NOM_EMETTEUR")
        dt.Columns.Add("DOM_EMETTEUR")


        Dim blnFaireLeMandatCreeVisible As Boolean = False

        If IsEmpty(strFichierRapport, True) Then
            strFichierRapport = IO.Path.Combine(Application.StartupPath, "log\RapportFormate.txt")
        End If

        'recuperation du dernier rapport en date.
        Dim strDernierRapport As String = String.Empty
        Dim dteDernierRapport As Date = Date.MinValue
        'le fichier format par defaut. (s'il existe et a ete genere lors 
        'de la derniere conversion il sera le dernier 
        'mais on traite le cas ou l'utilisateur aurait supprime le fichier par defaut
        'en introduisant un autre rapport (donc fichier ) en progressif.
        If Not IO.File.Exists(strFichierRapport) AndAlso IO.Directory.Exists(IO.Path.Combine(Application.StartupPath, "log")) Then
            Dim strFichier As String
            For Each strFichier In IO.Directory.GetFiles(IO.Path.Combine(Application.StartupPath, "log"), "*.log", IO.SearchOption.TopDirectoryOnly)
                If IO.Path.GetFileName(strFichier).ToLower.StartsWith("rapportformate") Then
                    Dim infoFich As New IO.FileInfo(strFichier)
                    If infoFich.CreationTime > dteDernierRapport Then
                        strDernierRapport = strFichier
                        dteDernierRapport = infoFich.CreationTime
                    End If
                End If
            Next
        End If

        If IO.File.Exists(strDernierRapport) Then
            strFichierRapport = strDernierRapport
        End If

        If IO.File.Exists(strFichierRapport) Then
            sbSauvegarder.Enabled = True
            Using oSR As New StreamReader(strFichierRapport)
                While Not oSR.EndOfStream
                    Try
                        ' Only lines with at least ten fields (indices 0 to 9) count as operations,
                        ' since all ten are read below.
                        Dim strLigne() As String = oSR.ReadLine.Split(";"c)
                        ' With 600000 such lines, the first 500000 become rows and the rest are
                        ' only counted, giving "500000 information(s) affichées sur 600000".
                        If strLigne.Length > 9 Then
                            intNbTotal += 1
                            i += 1
                            If i > intLimiteAffichable Then Continue While
                            'Massive dump of data can set the out of memory exceptioin here
                            Dim dr As DataRow = dt.NewRow
                            dr("NOM_FICHIER") = strLigne(0)
                            ' For CDM_ACMT the fields 2 and 3 go to their own emitter columns;
                            ' otherwise they are folded into the batch caption, e.g. fields "12",
                            ' "X", "Y" give N°12 : Emetteur "X" (Y).
                            Select Case strTypeIntegration
                                Case "CDM_ACMT"
                                    dr("NOM_EMETTEUR") = strLigne(2) 'BIC_ORIG 
                                    dr("DOM_EMETTEUR") = strLigne(3) 'BIC_CORR
                                Case Else
                                    dr("REMISE") = "N°" & strLigne(1) & " : Emetteur """ & strLigne(2) & """ (" & strLigne(3) & ")"
                            End Select
                            dr("INDICE_OPE") = strLigne(4)
                            dr("NOM_DEST") = strLigne(5)
                            dr("DOM_DEST") = strLigne(6)
                            ' CONVERTIT is an Integer column, so a non-numeric seventh field
                            ' throws here and is not caught by the OutOfMemoryException handler.
                            dr("CONVERTIT") = strLigne(7)
                            dr("MANDAT_CREE") = strLigne(8)
                            ' The created-mandate column is shown only if at least one line has a
                            ' non-blank ninth field.
                            If strLigne(8) IsNot Nothing AndAlso strLigne(8).Trim.Length > 0 Then blnFaireLeMandatCreeVisible = True
                            ' Pipes inside the message field stand for line breaks in the display.
                            dr("MESSAGES") = TransformeCStr(strLigne(9), False, True).Replace("|", vbCrLf)
                            dt.Rows.Add(dr)
                        ElseIf dt.Rows.Count > 0 Then
                            'appendline pose un retour à la ligne
                            dt.Rows(dt.Rows.Count - 1)("MESSAGES") = TransformeCStr(dt.Rows(dt.Rows.Count - 1)("MESSAGES"), False, True) & vbCrLf & String.Join(";", strLigne)
                        End If
                    Catch ex As OutOfMemoryException
                        ' Running out of memory stops reading but keeps the rows built so far.
                        Alerte1.AlerteAfficherMessage(59291, "", "", "")
                        Exit While
                    End Try
                End While
            End Using

            If intNbTotal > intLimiteAffichable Then
                Alerte1.AlerteAfficherMessage(59291, "", "", "")
            End If

        Else

            sbSauvegarder.Enabled = False

        End If

        ' The technical report button needs the conversion log to exist.
        If Not IO.File.Exists(My.Application.Info.DirectoryPath & "\log\RapportDeConversion.txt") Then
            sbRapportTechnique.Enabled = False
        End If

        GridControlRapport.DataSource = dt
        GridViewRapport.ExpandAllGroups()
        GridColumnMandatCree.Visible = blnFaireLeMandatCreeVisible

        ' For CDM_ACMT the existing columns are relabelled to show original and corrected BIC and
        ' IBAN, and the batch column is hidden.
        Select Case strTypeIntegration
            Case "CDM_ACMT"
                Text = Traduire("Rapport d'intégration")
                GridColumnIban.Caption = Traduire("IBAN corrigé")
                GridColumnNomEmetteur.VisibleIndex = 4
                GridColumnNomDest.Caption = Traduire("BIC corrigé")
                GridColumnNomEmetteur.VisibleIndex = 3
                GridColumnDomEmetteur.Caption = Traduire("IBAN d'origine")
                GridColumnDomEmetteur.Visible = True
                GridColumnDomEmetteur.VisibleIndex = 2
                GridColumnNomEmetteur.Caption = Traduire("BIC d'origine")
                GridColumnNomEmetteur.Visible = True
                GridColumnNomEmetteur.VisibleIndex = 1
                Me.GridColumnRemise.Visible = False
                GridViewRapport.BestFitColumns()
        End Select

        ' An empty grid switches the form to the memo and loads today's technical log, unless the
        ' empty result came from an older report the user picked.
        If GridViewRapport.RowCount = 0 Then
            lblNbInfo.Text = Traduire("Aucune conversion effectuée")
            Me.ceQueIncorrect.Visible = False
            sbRapportTechnique.Visible = False
            MemoEditRapportTech.Visible = True
            GridControlRapport.Visible = False
            If Not blnAncienRapportActive Then
                LoadRapportTechnique()
            End If
        Else
            ' The count is the rows actually loaded, not intNbTotal.
            lblNbInfo.Text = dt.Rows.Count & " " & Traduire("information(s)") & If(intNbTotal > intLimiteAffichable, " " & Traduire("affichées sur") & " " & intNbTotal, "")
        End If

    End Sub

    ''' <summary>
    ''' Saves whichever view is visible, the memo text or a copy of the report file, to a
    ''' user-chosen path.
    ''' </summary>
    Private Sub sbSauvegarder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbSauvegarder.Click

        Using oSave As New SaveFileDialog
            Dim strNomDefaut As String = "RapportFormate.csv"
            oSave.FileName = strNomDefaut
            oSave.DefaultExt = ".csv"
            ' The dialog result is not read; after a cancel FileName keeps the bare default name,
            ' which the test below rejects, whereas a confirmed choice is a full path.
            oSave.ShowDialog()
            If Not IsEmpty(oSave.FileName, True) Then
                If oSave.FileName <> strNomDefaut Then
                    Try
                        If MemoEditRapportTech.Visible Then
                            Using oSW As New StreamWriter(oSave.FileName)
                                oSW.WriteLine(MemoEditRapportTech.Text)
                            End Using
                        Else
                            ' This copies the raw report, not the displayed grid. An existing target
                            ' is overwritten, as confirmed in the dialog.
                            IO.File.Copy(strFichierRapport, oSave.FileName, True)
                        End If
                        Alerte1.AlerteAfficherMessage(1149, "", "", "")
                    Catch ex As Exception
                        Alerte1.AlerteAfficherMessage(89777, ex.Message, "", "")
                    End Try
                End If
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Filters the grid to operations with CONVERTIT = 0 and recounts the visible rows for the
    ''' label.
    ''' </summary>
    Private Sub ceQueIncorrect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceQueIncorrect.CheckedChanged

        ' Also guards the case where the handler fires before Load has bound the table.
        If GridViewRapport.DataSource Is Nothing Then Exit Sub
        If Me.ceQueIncorrect.Checked Then
            CType(GridViewRapport.DataSource, DataView).RowFilter = "CONVERTIT = 0"
        Else
            CType(GridViewRapport.DataSource, DataView).RowFilter = Nothing
        End If

        Dim inti As Integer = CType(GridViewRapport.DataSource, DataView).Count
        lblNbInfo.Text = inti & " " & Traduire("information(s)") & If(intNbTotal > intLimiteAffichable, " " & Traduire("affichées sur") & " " & intNbTotal, "")
        GridViewRapport.ExpandAllGroups()

    End Sub

    Private Sub sbRapportTechnique_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbRapportTechnique.Click

        ' Whether the technical report is shown depends on the same flag set by the constructors.
        Convertisseur.AfficherRapport(strFirstFile, "Rapport de conversion", blnAfficherRappTechnique)

    End Sub

    ''' <summary>
    ''' Fills the memo from RapportDeConversion.txt with the block that starts at the last
    ''' qualifying "****" header and runs to the end of the file. Errors leave the memo unchanged.
    ''' </summary>
    Private Sub LoadRapportTechnique()

        'quand c'est null c'est que c'est l'ouverture depuis le menu qui me demande de trouver 
        'le dernier fichier de dernier rapport de conversion en date.
        If IsEmpty(strFirstFile, True) Then Exit Sub

        Dim strBuild As New System.Text.StringBuilder
        Try
            'le rapport en cinq fois, conversion, structuration, remisecth, 
            'integration, rapport final ... mais je ne dois afficher que le premier rapport de la suite ???
            Dim blnReinitLecture As Boolean = False

            Using oSR As New StreamReader(My.Application.Info.DirectoryPath & "\log\RapportDeConversion.txt")
                While Not oSR.EndOfStream
                    Dim lignelue As String = oSR.ReadLine

                    ' A header qualifies if it carries today's short date and either any header is
                    ' allowed or it names the source file; each later qualifying header restarts
                    ' the buffer.
                    If lignelue.Contains("****") Then
                        If blnAfficherRappTechnique OrElse lignelue.Contains(strFirstFile) Then
                            If lignelue.Contains(Now.ToShortDateString) Then
                                'cette instruction me permet de reinitialiser au meme endroit la lecture du texte.
                                If blnReinitLecture Then strBuild = New System.Text.StringBuilder
                                blnReinitLecture = True
                            End If
                        End If
                    End If

                    ' Once capture has begun every following line is kept, including headers that
                    ' do not qualify, each header preceded by a blank line.
                    If blnReinitLecture Then
                        If lignelue.Contains("****") Then strBuild.AppendLine()
                        strBuild.AppendLine(lignelue)
                    End If

                End While
            End Using
            If blnReinitLecture Then MemoEditRapportTech.Text = strBuild.ToString
        Catch ex As Exception
            'pas de faute bloquante ici
        End Try

    End Sub

    ''' <summary>
    ''' Lets the user open an older .log report and reload the grid from it.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click

        Me.OpenFileDialog1.Filter = "Anciens fichiers (*.log)|*.log"
        Me.OpenFileDialog1.InitialDirectory = IO.Path.Combine(Application.StartupPath, "log")
        Dim dlgSelect As DialogResult = Me.OpenFileDialog1.ShowDialog()
        If dlgSelect = Windows.Forms.DialogResult.OK Then
            strFichierRapport = Me.OpenFileDialog1.FileName
            ' Non-.log picks are refused with a message, and the stored path then stays set to
            ' that file.
            If strFichierRapport.ToLower.StartsWith("rapportformat") OrElse Not strFichierRapport.ToLower.EndsWith(".log") Then
                Alerte1.AlerteAfficherMessage(89788, "", "", "")
            Else
                Me.GridControlRapport.Visible = True
                Me.MemoEditRapportTech.Visible = False
                ' Set before reloading so that an empty result stays in grid mode instead of
                ' switching to the technical log.
                blnAncienRapportActive = True
                ' Load is called directly; it re-reads strFichierRapport, rebuilds the table and
                ' re-applies column settings.
                FormRapportMigration_Load(Nothing, Nothing)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Exports only the not-converted rows (CONVERTIT = 0) to a semicolon-separated file in the
    ''' system's default encoding.
    ''' </summary>
    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click

        Using oSave As New SaveFileDialog
            Dim strNomDefaut As String = "RapportFormate.csv"
            oSave.FileName = strNomDefaut
            oSave.DefaultExt = ".csv"
            oSave.ShowDialog()
            If Not IsEmpty(oSave.FileName, True) Then
                If oSave.FileName <> strNomDefaut Then
                    Try
                        ' A new view over dt, so the grid's own filter does not affect the export.
                        Dim dv As New DataView(dt)
                        dv.RowFilter = "CONVERTIT = 0"
                        ' With nothing to export the file is left untouched; Exit Sub still
                        ' disposes the dialog.
                        If dv.Count = 0 Then
                            Alerte1.AlerteAfficherMessage(11444, "", "", "")
                            Exit Sub
                        End If
                        Dim sb As New Text.StringBuilder
                        ' The target is deleted first because the writer appends.
                        If IO.File.Exists(oSave.FileName) Then IO.File.Delete(oSave.FileName)
                        Using oSave2 As New StreamWriter(oSave.FileName, True, System.Text.Encoding.Default)
                            For Each drv As DataRowView In dv
                                sb = New Text.StringBuilder
                                ' Columns are written in table order (file, batch, index,
                                ' recipient, …), not in the source file's order, and empty cells
                                ' give consecutive semicolons.
                                For intCol As Integer = 0 To drv.Row.Table.Columns.Count - 1
                                    sb.Append(drv(intCol)).Append(";")
                                Next
                                ' Removes the trailing separator; the table always has ten
                                ' columns, so the builder is never empty here.
                                sb.Remove(sb.Length - 1, 1)
                                oSave2.WriteLine(sb.ToString)
                            Next
                        End Using
                        Alerte1.AlerteAfficherMessage(1149, "", "", "")
                    Catch ex As Exception
                        Alerte1.AlerteAfficherMessage(89777, ex.Message, "", "")
                    End Try
                End If
            End If
        End Using

    End Sub
#End Region

End Class
