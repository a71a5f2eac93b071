' Shows a DataTable in a DevExpress grid so the user can hide and reorder columns, then writes the
' visible columns in their on-screen order as a semicolon-separated CSV file. The constructor
' keeps an untouched copy of the table so the reset button can restore it. The grid layout is read
' from and saved to an XML file next to the executable, one per export type. The tab option and
' the last export folder are kept in INI settings.
Imports DevExpress.XtraEditors
Imports ClassImpression
Imports DevExpress.Utils
Imports System.Text

Public Class FormExportXLS
    Private _dt As New DataTable
    Private _dtOriginale As New DataTable
    Private _typeExport As EnumTypeExportXLS

    Public Sub New(ByVal dt As DataTable, ByVal typeExport As EnumTypeExportXLS)
        MyBase.New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.Icon = General.IconeSuiteEntreprise
        Me.Logo.Image = General.LogoSuiteEntreprise

        'TURBODLL CONCESSION
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
        'TURBODLL CONCESSION FIN

        _dt = dt
        ' The copy is taken before the grid binds _dt, so grid edits never reach it, and reset
        ' clones it again so it stays intact across repeated resets.
        _dtOriginale = _dt.Copy

        _typeExport = typeExport
    End Sub

    Private Sub FormAPropos_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        hlpevent.Handled = True
    End Sub

    Private Sub FormExportXLS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GridControl1.DataSource = _dt

        Try
            ' Any error while restoring the layout is ignored, so the form still opens with the
            ' default columns.
            If IO.File.Exists(getCheminLayoutXML) Then
                GridView1.RestoreLayoutFromXml(getCheminLayoutXML)
            End If
        Catch
        End Try


        GridView1.BestFitColumns()

        gererCoches()
    End Sub

    Private Sub gererCoches()
        ' A missing key defaults to "False".
        chkInsererTabulations.Checked = TurboDLL.General.TransformeCBool(General.GBPEuroIni.LireINI("ExportXLS", "InsererTabulations", "False"))
    End Sub

    Private Function getCheminLayoutXML() As String
        Return IO.Path.Combine(Application.StartupPath, "ExportXLS_" & _typeExport.ToString & ".xml")
    End Function

    Private Sub btnReinitialiser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReinitialiser.Click
        ' Clearing DataSource first forces a full rebind, and PopulateColumns recreates every
        ' column, so hidden or moved columns come back.
        _dt = _dtOriginale.Copy
        GridControl1.DataSource = Nothing
        GridControl1.DataSource = _dt
        GridView1.RefreshData()
        GridView1.PopulateColumns()
    End Sub

    Private Sub btnExporter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExporter.Click

        Dim result As Boolean
        Dim contenuCSV As String = String.Empty
        Try

            ' Relies on the grid exposing the bound table as a DataView; if the cast fails, the
            ' Catch leaves contenuCSV empty and the error message appears.
            Dim dv As DataView = CType(GridView1.DataSource, DataView)
            Dim strContenu As New StringBuilder

            ' Has Count+1 slots and is indexed by VisibleIndex to get display order; hidden
            ' columns and unused slots stay Nothing and are skipped. Example: columns A, B, C with
            ' B hidden and C moved first gives [C, A, Nothing, Nothing] and the header "C;A".
            Dim strColonnes(GridView1.Columns.Count) As String
            For Each col As DevExpress.XtraGrid.Columns.GridColumn In GridView1.Columns
                Dim nom As String = col.FieldName
                Dim i As Integer = col.VisibleIndex
                If i >= 0 AndAlso i < strColonnes.Length AndAlso col.Visible Then
                    strColonnes(i) = nom
                End If
            Next


            For i As Integer = 0 To strColonnes.Length - 1
                If strColonnes(i) Is Nothing Then Continue For
                strContenu.Append(strColonnes(i)).Append(";")
            Next
            ' Drops the trailing separator; with no visible column the builder is empty, Remove
            ' throws, and the export ends with the error message.
            strContenu.Remove(strContenu.Length - 1, 1)

            strContenu.AppendLine()


            For cpt1 As Integer = 0 To dv.Count - 1

                For cpt2 As Integer = 0 To strColonnes.Length - 1
                    If strColonnes(cpt2) Is Nothing Then Continue For

                    ' The tab is written before each value, outside any quoting added by
                    ' formaterValeurCSV.
                    If chkInsererTabulations.Checked Then
                        strContenu.Append(ControlChars.Tab)
                    End If

                    strContenu.Append(formaterValeurCSV(dv(cpt1).Item(strColonnes(cpt2)))).Append(";")
                Next
                strContenu.Remove(strContenu.Length - 1, 1)
                strContenu.AppendLine()

            Next

            contenuCSV = strContenu.ToString

        Catch ex As Exception
            Dim rafa As String = ""
        End Try

        ' The layout is saved even when building failed or the save dialog is later cancelled.
        Try
            GridView1.SaveLayoutToXml(getCheminLayoutXML)
        Catch
        End Try

        ' A successful build always holds at least the header, so empty content means the build
        ' threw.
        If String.IsNullOrEmpty(contenuCSV) Then
            XtraMessageBox.Show("Erreur lors de l'export : aucune donnée à exporter", "Erreur lors de l'export", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        'export
        Dim nomFichier As String = "Export_" & _typeExport.ToString & "_" & Format(Date.Now, "dd-MM-yyyy") & ".CSV"
        Dim repertoire As String = CStr(General.GBPEuroIni.LireINI("GENERAL", "CheminExportCSV", Application.StartupPath))
        SaveFileDialog1.FileName = nomFichier
        SaveFileDialog1.InitialDirectory = repertoire
        SaveFileDialog1.RestoreDirectory = True
        SaveFileDialog1.Filter = "Fichiers CSV (*.CSV)|*.CSV"

        result = True
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            General.GBPEuroIni.EcrireINI("GENERAL", "CheminExportCSV", IO.Path.GetDirectoryName(SaveFileDialog1.FileName))

            Try
                ' Written in the Windows-1252 code page.
                IO.File.WriteAllText(SaveFileDialog1.FileName, contenuCSV, System.Text.Encoding.GetEncoding(1252))
            Catch ex As Exception
                XtraMessageBox.Show("Erreur lors de l'export : " & ex.Message)
                result = False
            End Try
        Else
            result = False
        End If

        If result Then
            If XtraMessageBox.Show("Export terminé. Ouvrir le fichier ?", "Ouvrir le fichier exporté", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                System.Diagnostics.Process.Start(SaveFileDialog1.FileName)
            End If
        End If

        ' Returns OK to the caller only after the file was written.
        If result Then Me.DialogResult = DialogResult.OK
    End Sub


    Private Function formaterValeurCSV(ByVal valeur As Object) As String
        ' Null and DBNull become empty fields.
        Dim s As String = If(valeur Is Nothing OrElse IsDBNull(valeur), "", valeur.ToString)
        ' Values holding the separator, a quote or a line break are quoted with inner quotes
        ' doubled, e.g. a;"b becomes "a;""b".
        If s.IndexOfAny(New Char() {";"c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then
            s = """" & s.Replace("""", """""") & """"
        End If
        Return s
    End Function

    Private Sub chkInsererTabulations_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInsererTabulations.CheckedChanged
        ' Also fires when gererCoches sets the box on load, rewriting the same value.
        General.GBPEuroIni.EcrireINI("ExportXLS", "InsererTabulations", CStr(chkInsererTabulations.Checked))
    End Sub
End Class
