' Shows a semicolon-separated report file in a grouped grid and lets the user filter, save and
' print it. The constructor stores the title and file path, and Load falls back to a default path,
' reads the file into a DataTable whose first line names the columns, binds it to the grid and
' picks an editor per column. A header name ending in a space marks an integer OK/KO column, a
' rule that the table build, the grid editors and the "Résultat " filter all rely on. Saving
' copies the source file itself, and the print handlers draw titles and bands into printing links.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports System
Imports System.Data
Imports System.IO
Imports TurboDLL

Public Class FormRapport

    Private _strGroupeEnCours As String = String.Empty
    Dim _intPageEnCours As Int32 = -1
    ''' <summary>
    ''' Path of the report file; it stays empty when the constructor gets none, and Load then
    ''' replaces it with the default, so saving copies the same file that Load read.
    ''' </summary>
    Private _strCheminFichier As String = String.Empty

    ''' <summary>
    ''' Sets up the shared image combo so stored values 0 and 1 show images 0 and 1 of
    ''' ImageCollectionConvertit; Load calls it before assigning the editor to columns, and any
    ''' setup error is swallowed.
    ''' </summary>
    Private Sub chargerRII()
        Try
            RepositoryItemImageComboBoxOkKo.AutoHeight = False
            RepositoryItemImageComboBoxOkKo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            RepositoryItemImageComboBoxOkKo.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
            RepositoryItemImageComboBoxOkKo.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("0", CType(0, Int32), 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("1", CType(1, Int32), 1)})
            RepositoryItemImageComboBoxOkKo.LargeImages = Me.ImageCollectionConvertit
            RepositoryItemImageComboBoxOkKo.Name = "RepositoryItemImageComboBoxOkKo"
            RepositoryItemImageComboBoxOkKo.SmallImages = Me.ImageCollectionConvertit
        Catch ex As Exception
            Dim strMessage As String = ""
        End Try
    End Sub

    Private Sub FormRapport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim dt As New DataTable

        chargerRII()


        Dim intNbEnreg As Integer
        Dim blnPremiereLigne As Boolean = True

        Dim tabColonnes() As String = Nothing

        ' An empty path means no file was given to the constructor, so the default
        ' log\RapportFormate.txt under the application folder is read.
        If _strCheminFichier = String.Empty Then
            _strCheminFichier = IO.Path.Combine(Application.StartupPath, "log\RapportFormate.txt")
        End If
        Using reader As New System.IO.StreamReader(_strCheminFichier)
            Do Until reader.EndOfStream
                Dim strContenu As String = reader.ReadLine
                ' Plain split with no quote handling, so a field can never contain a semicolon.
                Dim ligneCSV As String() = strContenu.Split(";")
                If blnPremiereLigne = True Then
                    blnPremiereLigne = False
                    tabColonnes = ligneCSV
                    For Each strEnReg As String In ligneCSV
                        ' A trailing space makes the column Int32: the header "Nom;Résultat "
                        ' gives a text column Nom and an integer column "Résultat ".
                        If strEnReg.EndsWith(" ") Then
                            dt.Columns.Add(strEnReg, Type.GetType("System.Int32"))
                        Else
                            dt.Columns.Add(strEnReg)
                        End If
                    Next
                Else
                    Dim rowGCC As DataRow = dt.NewRow()

                    ' Fields are matched to header columns by position; a row with more fields
                    ' than the header fails on tabColonnes, one with fewer leaves the rest DBNull,
                    ' and Int32.Parse throws on non-integer text, which Load does not catch.
                    For intColonne = 0 To ligneCSV.Length - 1
                        If tabColonnes(intColonne).EndsWith(" ") Then
                            rowGCC(intColonne) = Int32.Parse(ligneCSV(intColonne))
                        Else
                            'On remplace le pipe présent dans le fichier CSV par un retour à la ligne
                            Dim strChange As String = ligneCSV(intColonne).Replace("|", vbCrLf)
                            ' Example: "a|b" becomes "a" CR LF "b", the split at CR gives "a" and
                            ' LF "b", and joining them yields "a" LF "b"; pieces that IsEmpty(…,
                            ' True) flags are dropped.
                            Dim strEnregsCombines As String() = strChange.Split(vbCr)
                            Dim sb As New System.Text.StringBuilder
                            For Each strEnReg As String In strEnregsCombines
                                If Not IsEmpty(strEnReg, True) Then
                                    sb.Append(strEnReg)
                                End If
                            Next
                            rowGCC(intColonne) = sb.ToString
                        End If
                    Next
                    dt.Rows.Add(rowGCC)
                End If

            Loop
        End Using
        ' Binding a DataTable makes GridView1.DataSource a DataView, which the count and the
        ' filter below use late-bound.
        GridControl1.DataSource = dt
        GridView1.BeginDataUpdate()
        Dim GCcol As DevExpress.XtraGrid.Columns.GridColumn
        For Each GCcol In GridView1.Columns
            ' The same trailing-space rule picks the OK/KO columns, which get the image combo and
            ' a fixed 60-pixel width.
            If GCcol.FieldName.EndsWith(" ") Then
                GCcol.ColumnEdit = RepositoryItemImageComboBoxOkKo
                GCcol.Width = 60
            End If
        Next GCcol
        ' Grouping by the first column hides rows inside collapsed groups, hence ExpandAllGroups
        ' after the update.
        If GridView1.Columns.Count > 0 Then GridView1.Columns.Item(0).Group()
        ' The last column gets the memo editor so multi-line text shows; with no columns the index
        ' is -1 and the exception is swallowed.
        Try
            GridView1.Columns.Item(GridView1.Columns.Count - 1).ColumnEdit = RepositoryItemMemoEdit1
        Catch ex As Exception
            Dim strMessage As String = ""
        End Try
        GridView1.EndDataUpdate()
        GridView1.ExpandAllGroups()

        ' Count of the view's rows, so after filtering it reflects only the matching rows.
        intNbEnreg = GridView1.DataSource.Count
        lblNbInfo.Text = intNbEnreg.ToString + " " + TurboDLL.General.Traduire("information(s)")

        GridView1.BestFitColumns()

    End Sub

    Private Sub sbSauvegarder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbSauvegarder.Click
        SaveFileDialog1.InitialDirectory = IO.Path.Combine(Application.StartupPath, "log")
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            ' The source file is copied as is, with overwrite, so the grid's filter and grouping
            ' never change what is saved.
            Dim strCheminSource As String = _strCheminFichier
            Try
                File.Copy(strCheminSource, SaveFileDialog1.FileName, True)
            Catch ex As Exception

                XtraMessageBox.Show(Traduire("Erreur lors de l'enregistrement du fichier") + " " + SaveFileDialog1.FileName + " : " + ex.Message + ex.StackTrace)
            End Try

        End If

    End Sub

    Private Sub ceQueIncorrect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceQueIncorrect.CheckedChanged

        Try
            If ceQueIncorrect.Checked Then
                Dim dv As DataView = GridView1.DataSource
                ' The column name includes its trailing space; only rows whose result is 0 stay
                ' visible, and if the column is absent the exception is swallowed and the label
                ' keeps its old count.
                dv.RowFilter = "[Résultat ] = 0"
            Else
                ' Clearing the filter shows every row again.
                GridView1.DataSource.RowFilter = Nothing
            End If

            Dim intNbEnreg As Integer
            intNbEnreg = GridView1.DataSource.Count
            lblNbInfo.Text = intNbEnreg.ToString + " " + TurboDLL.General.Traduire("information(s)")
            GridView1.ExpandAllGroups()
        Catch ex As Exception
            Dim strMessage As String = ""
        End Try

    End Sub

    ''' <summary>
    ''' Both arguments may be empty; an empty path is resolved to the default only when the form
    ''' loads.
    ''' </summary>
    Sub New(Optional ByVal strTitre As String = "", Optional ByVal strCheminFichierPP As String = "")

        ' Cet appel est requis par la désignation du concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.Text = strTitre
        _strCheminFichier = strCheminFichierPP

    End Sub

    Private Sub sbRapportTechnique_Click(sender As Object, e As EventArgs) Handles sbRapportTechnique.Click
        Try
            ' The technical report is built and previewed only when the selected module matches
            ' the ModuleSEPAmailRUBIS value; any error is swallowed.
            If TurboDLL.General.gstrModuleSelectionne = TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule() Then
                Impression.ImpressionApercu(False, Nothing, Nothing, Nothing, Nothing)
                Dim rapport As New XR_SMR_RapportIntegration(Nothing, "", "")
                If rapport IsNot Nothing Then
                    rapport.CreateDocument()
                    rapport.ShowPreview()
                End If
            End If
        Catch ex As Exception
            Dim strMessage As String = ""
        End Try

    End Sub


    ''' <summary>
    ''' Draws the current date and time in a 200 by 50 box at the top-left of the marginal header.
    ''' </summary>
    Private Sub composLink_CreateMarginalHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        e.Graph.DrawPageInfo(PageInfo.DateTime, "{0:hhhh:mmmm:ssss}", Color.Black, New RectangleF(0, 0, 200, 50), DevExpress.XtraPrinting.BorderSide.None)
    End Sub


    ''' <summary>
    ''' Draws a fixed caption in 15-point Arial within a 300 by 25 box at the area's origin, without
    ''' border or background.
    ''' </summary>
    Private Sub linkGrid2Report_CreateDetailArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        Dim summary1 As New DevExpress.XtraPrinting.TextBrick()

        summary1.Text = "Suppliers"
        summary1.Font = New Font("Arial", 15)
        summary1.Rect = New RectangleF(0, 0, 300, 25)
        summary1.BorderWidth = 0
        summary1.BackColor = Color.Transparent
        summary1.HorzAlignment = DevExpress.Utils.HorzAlignment.Near


        e.Graph.DrawBrick(summary1)
    End Sub

    Private Sub linkGrid1Report_CreateDetailArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        Dim summary1 As New DevExpress.XtraPrinting.TextBrick()

        summary1.Text = "Northwind Traders"
        summary1.Font = New Font("Arial", 15)
        summary1.Rect = New RectangleF(0, 0, 300, 25)
        summary1.BorderWidth = 0
        summary1.BackColor = Color.Transparent
        summary1.HorzAlignment = DevExpress.Utils.HorzAlignment.Near


        e.Graph.DrawBrick(summary1)
    End Sub


    ''' <summary>
    ''' Fills a gray band 50 units high across the whole printable page width.
    ''' </summary>
    Private Sub linkMainReport_CreateDetailArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        Dim summary1 As New DevExpress.XtraPrinting.TextBrick()
        summary1.Rect = New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
        summary1.BackColor = Color.Gray
        e.Graph.DrawBrick(summary1)

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' CreateDocument builds the pages, which raises the detail header handler below, before
        ' the preview opens.
        PrintableComponentLink1.CreateDocument()
        PrintableComponentLink1.ShowPreview()
    End Sub

    ''' <summary>
    ''' Prints the form's caption, set from the constructor title, centred in bold 14-point Tahoma
    ''' across the page width.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateDetailHeaderArea(sender As Object, e As CreateAreaEventArgs) Handles PrintableComponentLink1.CreateDetailHeaderArea

        Dim strTitre As String = Me.Text

        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New Font("Tahoma", 14, FontStyle.Bold)
        Dim r As New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
        e.Graph.DrawString(strTitre, Color.Black, r, BorderSide.None)

    End Sub

End Class
