' Lets the user describe the layout of an accounting-entries import file: a sample file, delimited
' or fixed-width, is read into the DataTable dt (first five lines only) and shown in the grid,
' where right-clicking a column header renames it to a target field or inserts, shifts or frees
' column names. The column names of dt are the mapping, and they pass through the grid's columns,
' because chargerFichier rebuilds dt from the grid's visible columns on every reload. Closing the
' form writes dt's schema plus a Base64 settings object to
' FormatIntegrationEcrituresComptables.xml in the data folder, and Load reads it back through
' chargerConf before the first reload. SimpleButton1 checks one sample row against the mapping and
' the date, amount and debit/credit settings.
Imports TurboDLL.General
Imports System.Globalization

Public Class FormCustomisationIntegrationComptable

    ''' <summary>
    ''' Working table: its column names are the field mapping and its rows are the preview lines;
    ''' sauverConf saves only its schema.
    ''' </summary>
    Private dt As New DataTable
    ''' <summary>
    ''' Counts lines read from the file, header line included, so the preview holds at most five
    ''' rows.
    ''' </summary>
    Private intNbLignesMaxChargementFichier As Integer = 5
    Private strColonneSelectionnee As String = ""
    ''' <summary>
    ''' Absolute index of the column whose header was last right-clicked; stays -1 until then and
    ''' keeps its old value when a right click misses a header.
    ''' </summary>
    Private intColonneSelectionnee As Integer = -1
    ''' <summary>
    ''' Character offsets of the fixed-width field boundaries, edited through FormChampsDelimites
    ''' and saved in the settings object only when chkLargeurFixe is checked.
    ''' </summary>
    Private _lstDelimiteurs As New List(Of Integer)

    ''' <summary>
    ''' Saves on every close, including a cancel through Escape, so layout changes are kept without
    ''' pressing OK.
    ''' </summary>
    Private Sub FormCustomisationIntegrationComptable_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        sauverConf()
    End Sub

    Public Sub New(ByVal strNomFichierPP As String)

        InitializeComponent()


        ' The path is only taken when it is non-empty and names an existing file.
        If TurboDLL.General.IsEmpty(strNomFichierPP, True) = False Then
            If IO.File.Exists(strNomFichierPP) = True Then
                btnCheminFichierSoucre.Text = strNomFichierPP
            End If
        End If

    End Sub

    Private Sub FormCustomisationIntegrationComptable_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Setting DialogResult on a modal form closes it, which in turn runs sauverConf
            ' through FormClosing.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    Private Sub FormCustomisationIntegrationComptable_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Me.Icon = General.IconeSuiteEntreprise

        lblEtatFichier.Text = ""

        ' A saved format takes priority; otherwise dt gets the twelve default target fields in
        ' this order, and the first reload reads them back from the grid as column names.
        If System.IO.File.Exists(System.IO.Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, "FormatIntegrationEcrituresComptables.xml")) = True Then
            chargerConf()
        Else
            If dt.Columns.Count > 0 Then
                dt.Columns.Clear()
            End If
            With dt.Columns
                .Add("Compte")
                .Add("Type d'opération")
                .Add("Débit/Crédit")
                .Add("Montant")
                .Add("Libellé")
                .Add("Date")
                .Add("Numéro de pièce")
                .Add("Référence")
                .Add("Devise")
                .Add("Commentaire")
                .Add("Date d'opération")
                .Add("Date de valeur")
            End With
            ' PopulateColumns creates the grid columns that chargerFichier later reads to name the
            ' preview columns.
            GridControl1.DataSource = dt
            GridView1.PopulateColumns()
        End If

        ' The last source path recorded by chargerFichier is restored, then loaded.
        btnCheminFichierSoucre.Text = General.GBPEuroIni.LireINI("IntegrationEcrituresComptables", "LastFichierSource", "")
        chargerFichier()

    End Sub

    Private Sub btnCheminFichierSoucre_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnCheminFichierSoucre.ButtonClick

        Dim dr As DialogResult = OpenFileDialog1.ShowDialog

        ' Cancelling the dialog or picking a file that no longer exists leaves the current path
        ' unchanged.
        If dr = Windows.Forms.DialogResult.OK AndAlso IO.File.Exists(OpenFileDialog1.FileName) Then
            btnCheminFichierSoucre.Text = OpenFileDialog1.FileName
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the preview: dt is emptied, its columns are named after the grid's visible columns
    ''' in display order, then up to five lines of the source file fill it, either split on a
    ''' delimiter or cut at fixed offsets. Any exception ends the load silently, leaving whatever
    ''' columns and rows were added so far.
    ''' </summary>
    Private Sub chargerFichier()
        Try

            If System.IO.File.Exists(btnCheminFichierSoucre.Text) = False Then
                lblEtatFichier.Text = "Fichier inexistant"
                Exit Sub
            Else
                lblEtatFichier.Text = ""
            End If

            ' Only an existing path is remembered in the INI file for the next Load.
            General.GBPEuroIni.EcrireINI("IntegrationEcrituresComptables", "LastFichierSource", btnCheminFichierSoucre.Text)

            dt.Rows.Clear()
            dt.Columns.Clear()

            ' Starts with nine slots and grows when a visible index lies beyond them; slots follow
            ' VisibleIndex, so reordering columns in the grid reorders the names applied to the
            ' file's fields.
            Dim lstColonnesNumeriques(8) As String
            For Each gridColumn As DevExpress.XtraGrid.Columns.GridColumn In GridView1.Columns
                If gridColumn.VisibleIndex >= 0 Then 'gridColumn.VisibleIndex = -1 => colonne cachée
                    If lstColonnesNumeriques.Length <= gridColumn.VisibleIndex Then
                        ReDim Preserve lstColonnesNumeriques(gridColumn.VisibleIndex)
                    End If
                    lstColonnesNumeriques(gridColumn.VisibleIndex) = gridColumn.FieldName
                End If
            Next

            ' Names are applied by position: the n-th visible grid column names the n-th field of
            ' each line.
            For Each colonne As String In lstColonnesNumeriques
                dt.Columns.Add(colonne)
            Next


            If chkAvecSeparateurs.Checked = True Then

                Dim strDelimiteur As String = String.Empty
                ' Any other label, such as 'Point virgule' set by sbReinitialiser, falls back to a
                ' semicolon.
                Select Case TurboDLL.General.TransformeCStr(cbSeparateurDeDonnees.SelectedItem, False, True)
                    Case "Tabulation"
                        strDelimiteur = vbTab
                    Case "Virgule"
                        strDelimiteur = ","
                    Case "Espace"
                        strDelimiteur = " "
                    Case Else
                        strDelimiteur = ";"
                End Select

                Using strmRdr As New System.IO.StreamReader(btnCheminFichierSoucre.Text, System.Text.Encoding.Default)
                    ' Starts at -1 so the first line is index 0; reaching index 5 stops before a
                    ' sixth line is read.
                    Dim intIndexLigne As Integer = -1
                    Do While Not strmRdr.EndOfStream

                        intIndexLigne += 1

                        If intIndexLigne = intNbLignesMaxChargementFichier Then
                            Exit Do
                        End If

                        ' CChar keeps only the first character of the delimiter; each of the four
                        ' choices is a single character.
                        Dim lstLigne() As String = strmRdr.ReadLine.Split(CChar(strDelimiteur))
                        Dim j As Integer = 0
                        ' A line with more fields than named columns gets extra columns 'Champ j'
                        ' with the smallest free j; with 12 columns and a 14-field line, Champ 0
                        ' and Champ 1 are added if unused.
                        While lstLigne.Length > dt.Columns.Count
                            While dt.Columns.Contains("Champ " & j)
                                j += 1
                            End While
                            dt.Columns.Add("Champ " & j)
                        End While

                        Dim row As DataRow = dt.NewRow

                        ' A line shorter than the column count leaves the remaining cells unset.
                        For i As Integer = 0 To lstLigne.Length - 1
                            row.Item(i) = TurboDLL.General.TransformeCStr(lstLigne(i), False, True)
                        Next

                        dt.Rows.Add(row)

                    Loop
                End Using

                GridControl1.DataSource = dt

                refreshGrid()

            Else
                ' Fixed-width mode: each line is cut at the offsets in _lstDelimiteurs instead of
                ' at a delimiter character.
                Using strmRdr As New System.IO.StreamReader(btnCheminFichierSoucre.Text, System.Text.Encoding.Default)
                    Dim intIndexLigne As Integer = -1
                    ' Without any boundary offset there is no fixed-width layout yet, so the load
                    ' stops with dt holding only the named columns and no rows.
                    If _lstDelimiteurs IsNot Nothing AndAlso _lstDelimiteurs.Count <> 0 Then
                        Do While Not strmRdr.EndOfStream
                            intIndexLigne += 1
                            If intIndexLigne = intNbLignesMaxChargementFichier Then
                                Exit Do
                            End If
                            Dim lstValeurs As New List(Of String)
                            Dim Ligne As String = strmRdr.ReadLine()
                            Dim lstPositions = New List(Of Integer)
                            ' The line start and end are added to the user's offsets and sorted,
                            ' so consecutive pairs bound each field: for 'ABCDEFGHIJ' and offsets
                            ' {3, 6}, positions 0, 3, 6, 10 give 'ABC', 'DEF', 'GHIJ' after
                            ' trimming. An offset beyond a shorter line makes Substring throw,
                            ' which the outer Catch absorbs, ending the load.
                            lstPositions.AddRange({0, Ligne.Length})
                            lstPositions.AddRange(_lstDelimiteurs)
                            lstPositions.Sort()
                            For i = 0 To lstPositions.Count - 2
                                Dim Value As String = Trim(Ligne.Substring(lstPositions.Item(i), lstPositions.Item(i + 1) - lstPositions.Item(i)))
                                lstValeurs.Add(Value)
                            Next
                            Dim tabLigne As String() = lstValeurs.ToArray
                            Dim j As Integer = 0
                            While tabLigne.Length > dt.Columns.Count
                                While dt.Columns.Contains("Champ " & j)
                                    j += 1
                                End While
                                dt.Columns.Add("Champ " & j)
                            End While
                            Dim row As DataRow = dt.NewRow
                            For i As Integer = 0 To tabLigne.Length - 1
                                row.Item(i) = TurboDLL.General.TransformeCStr(tabLigne(i), False, True)
                            Next
                            dt.Rows.Add(row)
                        Loop
                    Else
                        Exit Sub
                    End If
                End Using
                GridControl1.DataSource = dt
                refreshGrid()
            End If

        Catch ex As Exception
            Dim strErr As String = ""
        End Try

    End Sub

    ''' <summary>
    ''' Regenerates the grid columns from dt's current columns and gives each a fixed width of 100,
    ''' replacing any width the user set.
    ''' </summary>
    Private Sub refreshGrid()

        GridView1.PopulateColumns()

        GridView1.RefreshData()

        For Each gc As DevExpress.XtraGrid.Columns.GridColumn In GridView1.Columns
            gc.Width = 100
        Next

    End Sub

    ''' <summary>
    ''' Shared handler: changing the path, the date format, the credit indicator or the separator
    ''' reloads the preview; btnRefresh and sbReinitialiser also call it directly.
    ''' </summary>
    Private Sub btnCheminFichierSoucre_EditValueChanged(sender As Object, e As System.EventArgs) Handles btnCheminFichierSoucre.EditValueChanged, txtFormatDate.TextChanged, txtIndicateurCredit.TextChanged, cbSeparateurDeDonnees.EditValueChanged

        chargerFichier()

    End Sub

    ''' <summary>
    ''' Restores the saved format: the XML schema gives the column names, and the table's
    ''' DisplayExpression carries the other settings.
    ''' </summary>
    Private Sub chargerConf()
        Try

            ' This local table shadows the field dt; it only reaches the grid, whose columns then
            ' supply the names when chargerFichier rebuilds the field dt.
            Dim dt As New DataTable
            Dim strFilename As String = System.IO.Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, "FormatIntegrationEcrituresComptables.xml")

            Try
                If System.IO.File.Exists(strFilename) = False Then
                    Exit Sub
                Else
                    ' ReadXmlSchema loads columns and table properties without rows, including the
                    ' DisplayExpression written by sauverConf.
                    dt.ReadXmlSchema(strFilename)
                End If
            Catch ex As Exception
                TurboDLL.General.AddErreurSev2ToLog("Erreur lors de la lecture du format XML : " & strFilename & vbCrLf & ex.Message & ex.StackTrace)
                DevExpress.XtraEditors.XtraMessageBox.Show("Erreur lors de la lecture du format XML : " & ex.Message & ex.StackTrace, "Erreur lors de la lecture du format XML", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            If IsNothing(dt.DisplayExpression) = False AndAlso IsDBNull(dt.DisplayExpression) = False Then
                ' sauverConf wrapped the Base64 text in single quotes; they are stripped before
                ' decoding and deserializing the settings object.
                Dim strObjetSerialize As String = TurboDLL.General.FromBase64(dt.DisplayExpression.Replace("'", ""))
                Dim IntCompta As Object = General.DeserializeXMLToObject(strObjetSerialize, GetType(IntegrationEcrituresComptables.IntegrationEcrituresComptablesElementsABackuperDansLeXML))
                With CType(IntCompta, IntegrationEcrituresComptables.IntegrationEcrituresComptablesElementsABackuperDansLeXML)
                    ' Fixed width is restored only when the saved mode is 'Fixe' and offsets
                    ' exist; checking chkLargeurFixe also toggles the separator combo and
                    ' sbDefinir through its CheckedChanged handler.
                    If .ListeDelimiteurs IsNot Nothing AndAlso .ListeDelimiteurs.Count > 0 AndAlso .separateurDeDonnees = "Fixe" Then
                        chkLargeurFixe.Checked = True
                        _lstDelimiteurs = .ListeDelimiteurs
                    Else
                        cbSeparateurDeDonnees.EditValue = .separateurDeDonnees
                    End If
                    txtFormatDate.Text = .FormatDate
                    txtIndicateurCredit.Text = .IndicateurCredit
                    txtIndicateurDebit.Text = .IndicateurDebit
                    chkPresenceLigneEntete.Checked = .PresenceLigneEnEte
                End With

            End If

            ' Clone copies the column structure without rows.
            dt = dt.Clone

            ' Clearing the grid columns before rebinding lets the saved column names replace the
            ' previous ones.
            GridView1.Columns.Clear()
            GridControl1.DataSource = Nothing
            GridControl1.DataSource = dt

        Catch ex As Exception
            TurboDLL.General.AddErreurSev2ToLog("Erreur lors du chargement de la configuration : " & ex.Message & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Saves the mapping: dt's schema is written as XML with a serialized settings object embedded
    ''' in DisplayExpression. The previous file is deleted first, so a failure while writing leaves
    ''' no saved format and the next Load uses the defaults.
    ''' </summary>
    Private Sub sauverConf()
        Try

            Dim strFilename As String = System.IO.Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, "FormatIntegrationEcrituresComptables.xml")

            Try
                If System.IO.File.Exists(strFilename) = True Then
                    System.IO.File.Delete(strFilename)
                End If

                If IsNothing(dt) = False Then
                    ' WriteXmlSchema fails on a table without a name, hence the fixed name.
                    dt.TableName = "DT"

                    Dim objAEncoder As New IntegrationEcrituresComptables.IntegrationEcrituresComptablesElementsABackuperDansLeXML
                    With objAEncoder
                        .FormatDate = txtFormatDate.Text
                        .IndicateurCredit = txtIndicateurCredit.Text
                        .IndicateurDebit = txtIndicateurDebit.Text
                        ' Offsets are stored only in fixed-width mode, and chargerConf reads them
                        ' back only together with the 'Fixe' marker.
                        If chkLargeurFixe.Checked = True Then
                            .separateurDeDonnees = "Fixe"
                            .ListeDelimiteurs = _lstDelimiteurs
                        Else
                            .separateurDeDonnees = CStr(cbSeparateurDeDonnees.EditValue)
                        End If
                        .PresenceLigneEnEte = chkPresenceLigneEntete.Checked
                    End With

                    Dim strOBJET_sérialisé As String = TurboDLL.General.SerializeObjectToXML(objAEncoder, GetType(IntegrationEcrituresComptables.IntegrationEcrituresComptablesElementsABackuperDansLeXML))
                    ' DisplayExpression is parsed as an expression, so the Base64 text is quoted
                    ' to make it a string literal.
                    dt.DisplayExpression = "'" & TurboDLL.General.ToBase64(strOBJET_sérialisé) & "'"


                    ' Only the schema is written: column names and the expression, not the preview
                    ' rows.
                    dt.WriteXmlSchema(strFilename)
                End If

            Catch ex As Exception
                TurboDLL.General.AddErreurSev2ToLog("Erreur lors de la sauvegarde du format XML : " & strFilename & vbCrLf & ex.Message & ex.StackTrace)
                DevExpress.XtraEditors.XtraMessageBox.Show("Erreur lors de la sauvegarde du format XML : " & ex.Message & ex.StackTrace, "Erreur lors de la sauvegarde du format XML", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        Catch ex As Exception
            TurboDLL.General.AddErreurSev2ToLog("Erreur lors du chargement de la configuration : " & ex.Message & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Resets to defaults: deleting the file makes the Load call below rebuild the twelve default
    ''' columns, and the reload then names the file's fields after them.
    ''' </summary>
    Private Sub sbReinitialiser_Click(sender As System.Object, e As System.EventArgs) Handles sbReinitialiser.Click

        If System.IO.File.Exists(System.IO.Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, "FormatIntegrationEcrituresComptables.xml")) = True Then
            System.IO.File.Delete(System.IO.Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, "FormatIntegrationEcrituresComptables.xml"))
        End If


        ' Default date pattern in French letters; SimpleButton1 turns 'jjmmaaaa' into 'ddMMyyyy'.
        txtFormatDate.Text = "jjmmaaaa"
        txtIndicateurCredit.Text = "C"
        txtIndicateurDebit.Text = "D"
        cbSeparateurDeDonnees.EditValue = "Point virgule"

        dt.Rows.Clear()
        dt.Columns.Clear()

        ' Load must run before the reload so the grid already holds the default columns that
        ' chargerFichier reads.
        FormCustomisationIntegrationComptable_Load(Nothing, Nothing)
        btnCheminFichierSoucre_EditValueChanged(Nothing, Nothing)

    End Sub

    Private Sub GridControl1_Click(sender As System.Object, e As System.EventArgs) Handles GridControl1.Click

        ' The event arguments are cast to DXMouseEventArgs to read the button; anything but a
        ' right click is ignored.
        If DirectCast(e, DevExpress.Utils.DXMouseEventArgs).Button <> Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If

        ' Only a hit on a column header updates the selection, but the menu opens in every case,
        ' so a miss acts on the previously selected column.
        Dim pt As System.Drawing.Point = GridControl1.PointToClient(MousePosition)
        Dim hi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = GridView1.CalcHitInfo(pt)
        If hi.HitTest = DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.Column Then

            intColonneSelectionnee = hi.Column.AbsoluteIndex
            strColonneSelectionnee = hi.Column.FieldName
        End If
        ContextMenuStrip1.Show(MousePosition)

    End Sub

    ''' <summary>
    ''' Applies the menu choice to the column picked in GridControl1_Click; the item's text selects
    ''' the action, and any other text is taken as a target field name. Data never moves between
    ''' columns: only names change, apart from the column appended by 'Ajouter une colonne'.
    ''' </summary>
    Private Sub ContextMenuStrip1_ItemClicked(sender As System.Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuStrip1.ItemClicked

        Dim strColonneActuelle As String = String.Empty
        Dim strField As String = e.ClickedItem.ToString
        GridView1.BeginDataUpdate()

        Select Case e.ClickedItem.ToString
            Case "Colonne non attribuée"

                ' Picks the smallest free 'Champ n' starting at 1, e.g. 'Champ 3' when 'Champ 1'
                ' and 'Champ 2' exist.
                Dim col As Integer = 0
                Do
                    col += 1
                Loop Until dt.Columns.Contains("Champ " & col) = False

                dt.Columns(intColonneSelectionnee).ColumnName = "Champ " & col
            Case "Supprimer la colonne"

                ' No column is removed: names after the selected one shift one place left over the
                ' data, and a fresh 'Champ i' names the last column. For A, B, C with B selected,
                ' the columns become A, C, Champ 0 (if free), so C now labels what was under B.
                Dim lsCfNom As New List(Of String)
                For j = 0 To dt.Columns.Count - 1
                    If j <> intColonneSelectionnee Then
                        lsCfNom.Add(dt.Columns.Item(j).ColumnName)
                    End If
                Next
                Dim i As Integer = 0
                Do While lsCfNom.Contains("Champ " & i)
                    i += 1
                Loop
                lsCfNom.Add("Champ " & i)

                ' Renaming everything to 'col j' first avoids duplicate-name errors while names
                ' move between columns, since a DataTable rejects two columns with the same name.
                For j = 0 To dt.Columns.Count - 1
                    dt.Columns.Item(j).ColumnName = "col" & j
                Next

                For j = 0 To dt.Columns.Count - 1
                    dt.Columns.Item(j).ColumnName = lsCfNom(j)
                Next

                GridView1.PopulateColumns()
            Case "Ajouter une colonne"

                ' Inserts a fresh 'Champ i' before the selected column's name, shifting later
                ' names one place right; the list ends one longer than the columns, and its last
                ' name goes to a new empty column. For A, B, C with B selected: A, Champ 0, B on
                ' the existing columns and C on the new one.
                Dim lsCfNom As New List(Of String)
                For j = 0 To dt.Columns.Count - 1
                    If j = intColonneSelectionnee Then
                        Dim i As Integer = 0
                        Do While lsCfNom.Contains("Champ " & i)
                            i += 1
                        Loop
                        lsCfNom.Add("Champ " & i)
                    End If
                    lsCfNom.Add(dt.Columns.Item(j).ColumnName)
                Next

                For j = 0 To dt.Columns.Count - 1
                    dt.Columns.Item(j).ColumnName = "col" & j
                Next

                ' When a name is already taken, the suffix '0', then '1', '2' and so on is
                ' appended until the name is unique.
                For j = 0 To dt.Columns.Count - 1
                    Dim OK As Boolean = False
                    Dim k As String = ""
                    Do While OK = False
                        Dim testNom As String = lsCfNom(j) & k
                        If dt.Columns.Contains(testNom) = False Then
                            dt.Columns.Item(j).ColumnName = testNom
                            OK = True
                        Else
                            If k = "" Then
                                k = "0"
                            Else
                                k += 1
                            End If
                        End If
                    Loop
                Next

                ' A failure to add the trailing column, such as a duplicate name, is ignored.
                Try
                    Dim dc As New DataColumn

                    dc.ColumnName = lsCfNom(lsCfNom.Count - 1)
                    dc.Caption = lsCfNom(lsCfNom.Count - 1)
                    dt.Columns.Add(dc)
                Catch ex As Exception
                    Dim strErr As String = ""
                End Try


                GridView1.PopulateColumns()
            Case Else

                ' Picking a field name already held by another column swaps the two names through
                ' 'temp', so a field names at most one column: picking 'Montant' for column 2
                ' ('Champ 3') while column 0 is 'Montant' leaves column 0 'Champ 3' and column 2
                ' 'Montant'. The grid column index found here is used as the dt index, relying on
                ' PopulateColumns keeping both in the same order.
                Dim intIndexConcerne As Integer = -1
                Dim intIndexADecaler As Integer = -1
                Dim blnColonneExisteDeja As Boolean = False

                For i = 0 To GridView1.Columns.Count - 1
                    If GridView1.Columns(i).FieldName = strField Then
                        blnColonneExisteDeja = True
                        intIndexConcerne = i
                        strColonneActuelle = dt.Columns(intColonneSelectionnee).ColumnName
                        intIndexADecaler = intColonneSelectionnee
                        Exit For
                    End If
                Next

                If blnColonneExisteDeja = True Then
                    dt.Columns(intIndexADecaler).ColumnName = "temp"
                    dt.Columns(intIndexConcerne).ColumnName = strColonneActuelle
                    dt.Columns(intIndexADecaler).ColumnName = strField

                    GridView1.Columns(intIndexConcerne).FieldName = strColonneActuelle
                    GridView1.Columns(intIndexADecaler).FieldName = strField

                Else

                    dt.Columns(intColonneSelectionnee).ColumnName = strField
                    GridView1.Columns(intColonneSelectionnee).FieldName = strField

                End If

        End Select

        ' Closes the update batch begun above before the grid columns are regenerated.
        GridView1.EndDataUpdate()

        refreshGrid()

    End Sub

    ''' <summary>
    ''' Checks the mapping against one sample row: required columns, a numeric amount, at least one
    ''' parsable date, the piece number length and the debit/credit marker. The first failure is
    ''' shown in a message box and ends the check.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        Dim intDecalageDueAuNomDesColonnes As Integer = 0
        ' With a header line the sample is dt row 1 instead of row 0; a preview without that row
        ' makes the lookup throw, which is reported as a format error.
        If chkPresenceLigneEntete.Checked = True Then
            intDecalageDueAuNomDesColonnes = 1
        End If

        Try

            For Each strColonne As String In "Compte;Type d'opération".Split(";"c)
                If dt.Columns.Contains(strColonne) = False Then
                    Throw New Exception("Colonne '" & strColonne & "' absente")
                End If
            Next

            ' Without a single Montant column, both split amount columns are required.
            If dt.Columns.Contains("Montant") = False Then
                If dt.Columns.Contains("Montant en crédit") = False Then
                    Throw New Exception("Colonne 'Montant en crédit' absente")
                End If
                If dt.Columns.Contains("Montant en Débit") = False Then
                    Throw New Exception("Colonne 'Montant en Débit' absente")
                End If
            End If

            ' At least one of the three date columns must be mapped; a non-empty value is required
            ' further down.
            If dt.Columns.Contains("Date") = False AndAlso dt.Columns.Contains("Date d'opération") = False AndAlso dt.Columns.Contains("Date de valeur") = False Then
                Throw New Exception("Aucun champ date renseigné")
            End If

            If System.IO.File.Exists(btnCheminFichierSoucre.Text) = False Then
                Throw New Exception("Aucun fichier source n'a été indiqué pour valider le format")
            End If

            Dim strMontant As String = String.Empty
            If dt.Columns.Contains("Montant") = True Then
                ' Both ',' and '.' become the current culture's decimal separator, so '12.50'
                ' reads as 12.5 under a comma culture; a value such as '1.234,56' ends up with two
                ' separators and fails the CDbl test below.
                strMontant = TurboDLL.General.TransformeCStr(dt.Rows(intDecalageDueAuNomDesColonnes).Item("Montant"), False, True).ToString.Replace(",", System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator).Replace(".", System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)
            Else
                Dim strMontantDebit As String = TurboDLL.General.TransformeCStr(dt.Rows(intDecalageDueAuNomDesColonnes).Item("Montant en Débit"), False, True).ToString.Replace(",", System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator).Replace(".", System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                Dim strMontantCredit As String = TurboDLL.General.TransformeCStr(dt.Rows(intDecalageDueAuNomDesColonnes).Item("Montant en crédit"), False, True).ToString.Replace(",", System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator).Replace(".", System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)

                If TurboDLL.General.IsEmpty(strMontantDebit, True) = True AndAlso TurboDLL.General.IsEmpty(strMontantCredit, True) = True Then
                    Throw New Exception("Aucun montant renseigné dans les colonnes Montant Débit et Montant Crédit")
                End If

                ' Credit wins when filled; otherwise the debit is negated, so a debit of 40 gives
                ' -40.
                If TurboDLL.General.IsEmpty(strMontantCredit, True) = False Then
                    strMontant = strMontantCredit
                Else
                    strMontant = CStr((-1) * CDbl(strMontantDebit))
                End If

            End If

            Try
                Dim DoubleTest As Double = CDbl(strMontant)
            Catch ex As Exception
                Throw New Exception("le montant indiqué '" & strMontant & "' est incorrect.")
            End Try

            ' French pattern letters become .NET ones, so 'jjmmaaaa' gives 'ddMMyyyy'; every
            ' lowercase 'm' becomes a month letter.
            Dim strFormatDeDate As String = txtFormatDate.Text.ToString.Replace("a", "y").Replace("j", "d").Replace("m", "M")

            ' Empty date cells are skipped, but at least one mapped date column must hold a value,
            ' and each filled one must match the pattern exactly under the invariant culture.
            Dim blnPresenceDate As Boolean = False
            If dt.Columns.Contains("Date") = True Then
                Dim objDateTest As DateTime = Date.MinValue
                Dim strDate As String = TurboDLL.General.TransformeCStr(dt.Rows(intDecalageDueAuNomDesColonnes).Item("Date"), False, True)

                If TurboDLL.General.IsEmpty(strDate, True) = False Then
                    blnPresenceDate = True
                    If Date.TryParseExact(strDate, strFormatDeDate, CultureInfo.InvariantCulture, DateTimeStyles.None, objDateTest) = False Then
                        Throw New Exception("La date '" & strDate & "' n'a pu être analysée selon le format '" & txtFormatDate.Text & "'")
                    End If
                End If
            End If

            If dt.Columns.Contains("Date d'opération") = True Then
                Dim objDateOpTest As DateTime = Date.MinValue
                Dim strDateOp As String = TurboDLL.General.TransformeCStr(dt.Rows(intDecalageDueAuNomDesColonnes).Item("Date d'opération"), False, True)

                If TurboDLL.General.IsEmpty(strDateOp, True) = False Then
                    blnPresenceDate = True
                    If Date.TryParseExact(strDateOp, strFormatDeDate, CultureInfo.InvariantCulture, DateTimeStyles.None, objDateOpTest) = False Then
                        Throw New Exception("La date d'opération '" & strDateOp & "' n'a pu être analysée selon le format '" & txtFormatDate.Text & "'")
                    End If
                End If
            End If

            If dt.Columns.Contains("Date de valeur") = True Then
                Dim objDateValTest As DateTime = Date.MinValue
                Dim strDateVal As String = TurboDLL.General.TransformeCStr(dt.Rows(intDecalageDueAuNomDesColonnes).Item("Date de valeur"), False, True)

                If TurboDLL.General.IsEmpty(strDateVal, True) = False Then
                    blnPresenceDate = True
                    If Date.TryParseExact(strDateVal, strFormatDeDate, CultureInfo.InvariantCulture, DateTimeStyles.None, objDateValTest) = False Then
                        Throw New Exception("La date de valeur '" & strDateVal & "' n'a pu être analysée selon le format '" & txtFormatDate.Text & "'")
                    End If
                End If
            End If

            If blnPresenceDate = False Then
                Throw New Exception("Aucune date présente")
            End If

            If dt.Columns.Contains("Numéro de pièce") = True Then
                Dim strNumPiece As String = TurboDLL.General.TransformeCStr(dt.Rows(intDecalageDueAuNomDesColonnes).Item("Numéro de pièce"), False, True)
                ' Piece numbers are limited to seven characters.
                If strNumPiece.Length > 7 Then
                    Throw New Exception("Le numéro de pièce '" & strNumPiece & "' dépasse la taille autorisée (7 caractères maximum)")
                End If
            End If

            If dt.Columns.Contains("Débit/Crédit") = True Then
                Dim strDebitCredit As String = TurboDLL.General.TransformeCStr(dt.Rows(intDecalageDueAuNomDesColonnes).Item("Débit/Crédit"), False, True)
                ' The marker must equal one of the two indicators exactly, compared as plain
                ' strings.
                If strDebitCredit <> txtIndicateurCredit.Text AndAlso strDebitCredit <> txtIndicateurDebit.Text Then
                    Throw New Exception("Champ Débit/Crédit '" & strDebitCredit & "' non cohérent avec les indicateurs '" & txtIndicateurCredit.Text & "' et '" & txtIndicateurDebit.Text & "'")
                End If
            End If

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Erreur lors de l'analyse du format : " & ex.Message, "Erreur lors de l'analyse du format", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try

        DevExpress.XtraEditors.XtraMessageBox.Show("Format valide", "Format valide", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub chkLargeurFixe_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkLargeurFixe.CheckedChanged

        ' Fixed-width mode disables the separator choice and enables the boundary editor
        ' sbDefinir.
        cbSeparateurDeDonnees.Enabled = Not chkLargeurFixe.Checked
        sbDefinir.Enabled = chkLargeurFixe.Checked

    End Sub

    Private Sub sbDefinir_Click(sender As System.Object, e As System.EventArgs) Handles sbDefinir.Click

        ' FormChampsDelimites receives the path and the current offsets; on OK its Tag holds the
        ' new offset list, which replaces _lstDelimiteurs before a reload.
        Using formDefiniseur As New FormChampsDelimites(btnCheminFichierSoucre.Text, _lstDelimiteurs)
            If formDefiniseur.ShowDialog = Windows.Forms.DialogResult.OK Then
                _lstDelimiteurs = DirectCast(formDefiniseur.Tag, List(Of Integer))
                chargerFichier()
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Reloads the preview with the current settings.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnRefresh.Click
        btnCheminFichierSoucre_EditValueChanged(Nothing, Nothing)
    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        ' The chosen path is handed back to the caller through Tag.
        Me.Tag = btnCheminFichierSoucre.Text
    End Sub
End Class
