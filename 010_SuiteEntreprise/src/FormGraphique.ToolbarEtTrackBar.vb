' Drives a chart form: building it on load, the toolbar buttons, the zoom trackbar, printing and
' image export, the balance selector and per-point bar colouring. Load and both chart-type buttons
' run the same ChargerChart, CreerTableDonnees, InitialiserChart sequence. The zoom buttons on
' both toolbars only move TrackBar1. The rescaling itself happens in TrackBar1_ValueChanged, which
' branches on General.gstrNoeudSelectionne and on strCheminFichier. The shared flag
' blnActiverEvent is cleared around programmatic changes to the date pickers and the trackbar, so
' that code testing it does not react to its own updates.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraCharts.Printing
Imports System.Drawing.Printing
Imports System.Drawing.Imaging

Partial Public Class FormGraphique
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Counts whole days between two dates into nbDonneesGraph, then pushes the same dates into
    ''' dtpDebut and dtpFin while blnActiverEvent is False.
    ''' </summary>
    Private Sub MajDatesToolbar()

        '--------------------maj des dates dans les combo

        Dim minDate As Date
        Dim maxDate As Date

        ' Code that tests blnActiverEvent, such as TrackBar1_ValueChanged, skips its work while it
        ' is False, so setting the pickers below triggers no rescale.
        blnActiverEvent = False

        ' DateSerial rebuilds each date from year, month and day, so the time of day is dropped: 1
        ' March 18:00 to 3 March 06:00 counts as 2 days, not 1.
        nbDonneesGraph = DateDiff(Microsoft.VisualBasic.DateInterval.Day, DateSerial(minDate.Year, minDate.Month, minDate.Day), DateSerial(maxDate.Year, maxDate.Month, maxDate.Day))

        dtpDebut.DateTime = minDate
        dtpFin.DateTime = maxDate

        ' Turned back on only after both pickers hold their new values, so no handler sees one
        ' updated bound and one stale bound.
        blnActiverEvent = True
    End Sub
    Private Sub MajZoomToolbar()


    End Sub
    ''' <summary>
    ''' The order matters: the toolbar exists before the chart is configured, and the data table is
    ''' built before InitialiserChart displays it.
    ''' </summary>
    Private Sub FormGraphique_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            'creation de la toolbar 
            CreerToolbar()

            ' Create a chart
            'Configurer le chart
            ChargerChart()

            CreerTableDonnees()

            'affichage du chart
            InitialiserChart()

            'on affiche la forme
            General.GeneralAfficherForm(Me)

            'On affecte un evenement sur le mouse over
            If General.gstrNoeudSelectionne <> TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE Then
                ' Wired with AddHandler rather than Handles, so for the REL_TABLEAU_DE_TRESORERIE
                ' node no point is recoloured and no hot-track handler runs.
                AddHandler ChartControl1.ObjectHotTracked, AddressOf ChartControl1_ObjectHotTracked
                AddHandler ChartControl1.CustomDrawSeriesPoint, AddressOf ChartControl1_CustomDrawSeriesPoint

            End If

            'perfs
            ChartControl1.HardwareAcceleration = True
            ChartControl1.RuntimeSelection = False
            ChartControl1.RuntimeHitTesting = False
            ' With RefreshDataOnRepaint False, data is not reread on each repaint, so changes to
            ' the underlying data show only when the chart is rebuilt.
            ChartControl1.RefreshDataOnRepaint = False
            ChartControl1.CacheToMemory = True
        Catch ex As Exception
            ' Any failure during loading is logged with its message and stack trace, an alert is
            ' shown, and the form closes instead of showing a half-built chart.
            TurboDLL.General.AddErreurSev2ToLog("Erreur lors du chargement du graphique : " & ex.Message & ex.StackTrace)
            Alerte1.AlerteAfficherMessage(8140, "", "", "")
            Me.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Dispatches on the clicked button's Tag string. A button without a Tag, or with an unknown
    ''' one, matches no Case, and the form is still refreshed at the end.
    ''' </summary>
    Private Sub toolbar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        '----------------------------

        ToolBar1.Focus()

        Dim clickedButton As String = CType(e.Button.Tag, System.String)

        Select Case clickedButton
            Case "INIT"
                ' INIT delegates the reset entirely to ReinitialiserChart.
                ReinitialiserChart()
            Case "3D"


                'affichage du diag en 3D
            Case "IMPRIMER"
                '------------------

                'affichage en preview & impression 
                Dim pls As New PrintableComponentLink(New PrintingSystem())

                'preserver SizeMode de la diagram avant l'impression
                Dim sizemode As PrintSizeMode = ChartControl1.OptionsPrint.SizeMode

                'set SizeMode to zoom
                ChartControl1.OptionsPrint.SizeMode = PrintSizeMode.Zoom

                'duplication du chart
                Dim _chart As ChartControl = Nothing
                ' The clone is taken after SizeMode is set to Zoom, so the copy prints zoomed. The
                ' marker changes below touch only the copy, leaving the on-screen chart as it was.
                _chart = ChartControl1.Clone()

                ' For this file the printed copy's first four series have their markers shrunk to
                ' size 1. The casts require at least four series whose views are LineSeriesView,
                ' otherwise an exception is thrown.
                If strCheminFichier = IO.Path.Combine(General.gstrCheminFichiersXML, "54.xcxyd.xml") Then

                    CType(_chart.Series(0).View, LineSeriesView).LineMarkerOptions.Size = 1
                    CType(_chart.Series(1).View, LineSeriesView).LineMarkerOptions.Size = 1
                    CType(_chart.Series(2).View, LineSeriesView).LineMarkerOptions.Size = 1
                    CType(_chart.Series(3).View, LineSeriesView).LineMarkerOptions.Size = 1
                End If

                pls.Component = _chart
                ' The preview opens in landscape. The original SizeMode is put back on the
                ' on-screen chart right after ShowPreview returns.
                pls.Landscape = True
                pls.ShowPreview()

                'restituer SizeMode of the chart
                Me.ChartControl1.OptionsPrint.SizeMode = sizemode


            ' ENREGISTRER exports the chart as an image whose format is chosen from the extension
            ' of the file the user picked.
            Case "ENREGISTRER"
                '--------------------

                FormSaveFileDialog1.InitialDirectory = My.Application.Info.DirectoryPath

                If FormSaveFileDialog1.ShowDialog() = DialogResult.OK Then
                    Dim filename As String = FormSaveFileDialog1.FileName
                    Dim ext As String = ""
                    Try
                        ' The extension is normalised to upper case without its dot, so
                        ' "graph.Jpg" gives "JPG" and selects Jpeg. A path GetExtension rejects is
                        ' swallowed, leaving ext empty.
                        ext = IO.Path.GetExtension(filename).TrimStart("."c).ToUpper()
                    Catch ex As Exception
                    End Try

                    Dim imgformat As System.Drawing.Imaging.ImageFormat

                    Select Case ext
                        Case "GIF"
                            imgformat = ImageFormat.Gif
                        Case "BMP"
                            imgformat = ImageFormat.Bmp
                        Case "JPEG", "JPG"
                            imgformat = ImageFormat.Jpeg
                        Case "TIFF", "TIF"
                            imgformat = ImageFormat.Tiff
                        ' Any unlisted or missing extension falls back to GIF, so "chart.png" is
                        ' written with GIF content under that name.
                        Case Else
                            imgformat = ImageFormat.Gif
                    End Select

                    ChartControl1.ExportToImage(filename, imgformat)
                End If

            ' AIDE just simulates an F1 keypress, so whatever F1 handling is active on the focused
            ' control decides which help is shown.
            Case "AIDE"
                ' effectuer la recherche depuis l'aide 
                System.Windows.Forms.SendKeys.Send("{F1}")

            Case "ZOOMMOINS"
                ' ZOOMMOINS lowers the trackbar by LargeChange, clamped at Minimum: Value 15,
                ' LargeChange 20, Minimum 0 gives 0. The new Value raises ValueChanged, which does
                ' the actual rescale.
                If TrackBar1.Value - TrackBar1.Properties.LargeChange >= TrackBar1.Properties.Minimum Then
                    TrackBar1.Value = TrackBar1.Value - TrackBar1.Properties.LargeChange
                Else
                    TrackBar1.Value = TrackBar1.Properties.Minimum
                End If

            Case "QUITTER"
                '-----------
                Me.Close()

            Case "CHANGEMENT_GRAPHIQUE"
                ' blnCasSpecial is set before the reload so the three calls that follow see the
                ' new chart type.
                blnCasSpecial = True
                ToolBar1.SuspendLayout()
                'cacher les bouton non interessant malgres le changement
                ToolBar1.Buttons.Item(4).Visible = False
                ToolBar1.Buttons.Item(5).Visible = False
                ToolBar1.Buttons.Item(6).Visible = True
                ToolBar1.Buttons.Item(7).Visible = True
                ToolBar1.ResumeLayout()

                ChargerChart()
                CreerTableDonnees()
                InitialiserChart()
            Case "HISTOGRAMME"
                blnCasSpecial = False

                ToolBar1.SuspendLayout()
                'cacher les bouton non interessant malgres le changement
                ToolBar1.Buttons.Item(4).Visible = True
                ToolBar1.Buttons.Item(5).Visible = True
                ToolBar1.Buttons.Item(6).Visible = False
                ToolBar1.Buttons.Item(7).Visible = False
                ToolBar1.ResumeLayout()

                ChargerChart()
                CreerTableDonnees()
                InitialiserChart()

        End Select
        ' Repaints the form after every button, including tags that did nothing.
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' ToolBar2 carries only the zoom-in button; zoom-out lives on ToolBar1.
    ''' </summary>
    Private Sub toolbar2_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar2.ButtonClick
        '----------------------------

        ToolBar2.Focus()

        Dim clickedButton As String = CType(e.Button.Tag, System.String)

        Select Case clickedButton
            Case "ZOOMPLUS"

                ' Mirrors ZOOMMOINS upward: Value 90, LargeChange 20, Maximum 100 gives 100 rather
                ' than 110.
                If TrackBar1.Value + TrackBar1.Properties.LargeChange <= TrackBar1.Properties.Maximum Then
                    TrackBar1.Value = TrackBar1.Value + TrackBar1.Properties.LargeChange
                Else
                    TrackBar1.Value = TrackBar1.Properties.Maximum
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Prints through a PrintDocument whose pages come from pd_PrintPage. The main form's shared
    ''' page setup is forced to landscape for the configuration dialog and put back afterwards.
    ''' </summary>
    Private Sub PrintChart(ByVal showpreview As Boolean)
        Dim pd As New PrintDocument()
        AddHandler pd.PrintPage, AddressOf pd_PrintPage
        Dim er As DialogResult

        Dim blnIsPortrait As Boolean
        ' blnIsPortrait ends up holding the previous Landscape setting, True when it was already
        ' landscape, and that value is what gets restored at the end.
        blnIsPortrait = False
        'Configuration portrait landscape

        If General.gfrmMainForm.PageSetupDialog1.PageSettings.Landscape Then
            blnIsPortrait = True
        End If

        General.gfrmMainForm.PageSetupDialog1.PageSettings.Landscape = True

        ' The document is set up and printed or previewed only when the configuration dialog
        ' returns OK. Any other result skips straight to restoring the page setup.
        er = Impression.ImpressionConfigurer(Me)

        If er = System.Windows.Forms.DialogResult.OK Then

            'set the page settings properties
            pd.DefaultPageSettings.PrinterSettings.PrinterName = Impression.ImpressionGetPrinterName()
            ' Paper size and source come from the main form's PageSetupDialog1, while duplex comes
            ' from its PrintDialog1.
            pd.DefaultPageSettings.PaperSize = General.gfrmMainForm.PageSetupDialog1.PageSettings.PaperSize
            pd.DefaultPageSettings.PaperSource = General.gfrmMainForm.PageSetupDialog1.PageSettings.PaperSource
            pd.DefaultPageSettings.PrinterSettings.Duplex = General.gfrmMainForm.PrintDialog1.PrinterSettings.Duplex
            pd.DefaultPageSettings.Landscape = General.gfrmMainForm.PageSetupDialog1.PageSettings.Landscape


            ' When previewing, the dialog is modal and disposed once closed. Otherwise the
            ' document is sent directly to the printer.
            If showpreview Then
                ' create and show the preview
                Dim ppd As New PrintPreviewDialog()
                ppd.Document = pd
                ppd.ShowDialog()
                ppd.Dispose()
            Else
                pd.Print()
            End If

        End If

        'remettre le parametre initial
        General.gfrmMainForm.PageSetupDialog1.PageSettings.Landscape = blnIsPortrait
        ' The shared page setting is restored before pd is disposed, whether or not anything was
        ' printed.
        pd.Dispose()

    End Sub


    ''' <summary>
    ''' Computes a rectangle centred inside the page margins, treating pwidth as the chart's
    ''' width-to-height ratio and chartAspect as that of the margins.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        Dim pwidth As Single
        ' Shrink rectangle if aspect ratio isn't the same.
        Dim rectMargins As Rectangle = ev.MarginBounds
        Dim chartAspect As Single = rectMargins.Width / rectMargins.Height
        Dim rectChart As Rectangle
        If pwidth > chartAspect Then

            ' Width-bound case with margins 800x600 (aspect 1.333) and pwidth 2: height becomes
            ' 600/2*1.333 = 400, and newY moves it down 100 to centre it vertically.
            Dim newHeight As Single = rectMargins.Height / pwidth * chartAspect
            Dim newY As Single = rectMargins.Y + (rectMargins.Height - newHeight) _
                / 2.0F
            rectChart = New Rectangle(rectMargins.X, CType(newY, Integer), _
                rectMargins.Width, CType(newHeight, Integer))
        Else
            ' Height-bound case with margins 800x600 and pwidth 1: width becomes 800*1/1.333 =
            ' 600, and newX moves it right 100 to centre it horizontally.
            Dim newWidth As Single = rectMargins.Width * pwidth / chartAspect
            Dim newX As Single = rectMargins.X + (rectMargins.Width - newWidth) _
                / 2.0F
            rectChart = New Rectangle(CType(newX, Integer), rectMargins.Y, _
                CType(newWidth, Integer), rectMargins.Height)
        End If

    End Sub

    ''' <summary>
    ''' Rescales the chart when the zoom value changes. The flag is cleared for the whole run so
    ''' programmatic updates to the pickers and the trackbar do not re-enter, then set True again at
    ''' the end.
    ''' </summary>
    Private Sub TrackBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        '----------------------------

        If blnActiverEvent = True Then

            blnActiverEvent = False

            ChartControl1.SuspendLayout()
            Dim difference As Integer
            Dim ajout As Integer
            'Nombre de donnees affiche

            Dim maxDate As Date
            Dim minDate As Date

            Dim timelaps As Date

            Dim bllBonValeur As Boolean

            Select Case General.gstrNoeudSelectionne
                '---------------

                Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.PORT_HISTORIQUE, TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE
                    ' For this file the zoom keeps the midpoint of the current picker range. The
                    ' half-width is the initial span, datesInitiales(0) to datesInitiales(1),
                    ' scaled by the share the trackbar is below 100.
                    If strCheminFichier = IO.Path.Combine(General.gstrCheminFichiersXML, "54.xcxyd.xml") Then
                        Dim leftOffset As Date
                        Dim rightOffset As Date
                        '  

                        maxDate = dtpFin.DateTime
                        minDate = dtpDebut.DateTime
                        ' The midpoint below adds Days/2 as a Double, so a 5-day span puts the
                        ' centre 2.5 days after minDate, at midday.
                        nbDonneesGraph = DateDiff(Microsoft.VisualBasic.DateInterval.Day, DateSerial(minDate.Year, minDate.Month, minDate.Day), DateSerial(maxDate.Year, maxDate.Month, maxDate.Day))

                        'le timelaps correspond a la date du milieu
                        timelaps = minDate.AddDays(maxDate.Subtract(minDate).Days / 2)

                        'difference entre les dates initiales
                        'plus cette differnece est grnade moins on va diminuer le facteur
                        difference = DateDiff(Microsoft.VisualBasic.DateInterval.Day, DateSerial(datesInitiales(0).Year, datesInitiales(0).Month, datesInitiales(0).Day), DateSerial(datesInitiales(1).Year, datesInitiales(1).Month, datesInitiales(1).Day))

                        ' Initial span 200 days at Value 40 gives ceiling(100*60/100) = 60, so the
                        ' view runs 60 days either side of the midpoint. At 100 both pickers get
                        ' the same date; at 0 it is the full half-span.
                        ajout = Math.Ceiling(difference / 2 * (100 - TrackBar1.Value) / 100)

                        rightOffset = timelaps.AddDays(ajout)
                        leftOffset = timelaps.AddDays(-ajout)

                        ' The flag, False at this point, is saved. It stays False while the
                        ' pickers change, is True only during ModifierDateEtPeriodeGraphique, and
                        ' is then restored.
                        bllBonValeur = blnActiverEvent
                        blnActiverEvent = False
                        dtpDebut.DateTime = leftOffset
                        dtpFin.DateTime = rightOffset
                        blnActiverEvent = True
                        ModifierDateEtPeriodeGraphique()
                        blnActiverEvent = bllBonValeur

                        'set du champ

                        lblZoom.Text = TrackBar1.Value.ToString & "%"

                        Dim d As Date
                        Dim d1 As Date

                        ' The lines below assume the diagram is an XYDiagram; TryCast yields
                        ' Nothing otherwise and the next access throws.
                        Dim diag As XYDiagram = TryCast(ChartControl1.Diagram, XYDiagram)

                        diag.AxisX.GridSpacingAuto = True
                        'minimum et maximum du graphe 
                        d = CDate(diag.AxisX.Range.MinValue)
                        d1 = CDate(diag.AxisX.Range.MaxValue)

                        ' Grid spacing is a tenth of the axis span in days: 120 days gives 12.
                        ' Spans of 1 to 9 days give fractional spacing; only a zero or negative
                        ' span leaves it unchanged.
                        difference = DateDiff(Microsoft.VisualBasic.DateInterval.Day, DateSerial(d.Year, d.Month, d.Day), DateSerial(d1.Year, d1.Month, d1.Day))
                        If ((difference / 10) > 0) Then
                            diag.AxisX.GridSpacing = difference / 10
                        End If

                    ElseIf strCheminFichier = IO.Path.Combine(General.gstrCheminFichiersXML, "141.xcxyd.xml") Then
                        ' Same picker update as the branch above. Here the X range is also set
                        ' directly, and the grid follows the new picker span rather than the axis
                        ' range.
                        Dim leftOffset As Date
                        Dim rightOffset As Date
                        '  

                        maxDate = dtpFin.DateTime
                        minDate = dtpDebut.DateTime
                        nbDonneesGraph = DateDiff(Microsoft.VisualBasic.DateInterval.Day, DateSerial(minDate.Year, minDate.Month, minDate.Day), DateSerial(maxDate.Year, maxDate.Month, maxDate.Day))

                        'le timelaps correspond a la date du milieu
                        timelaps = minDate.AddDays(maxDate.Subtract(minDate).Days / 2)

                        'difference entre les dates initiales
                        'plus cette differnece est grnade moins on va diminuer le facteur
                        difference = DateDiff(Microsoft.VisualBasic.DateInterval.Day, DateSerial(datesInitiales(0).Year, datesInitiales(0).Month, datesInitiales(0).Day), DateSerial(datesInitiales(1).Year, datesInitiales(1).Month, datesInitiales(1).Day))

                        ajout = Math.Ceiling(difference / 2 * (100 - TrackBar1.Value) / 100)

                        rightOffset = timelaps.AddDays(ajout)
                        leftOffset = timelaps.AddDays(-ajout)

                        bllBonValeur = blnActiverEvent
                        blnActiverEvent = False
                        dtpDebut.DateTime = leftOffset
                        dtpFin.DateTime = rightOffset
                        blnActiverEvent = True
                        ModifierDateEtPeriodeGraphique()
                        blnActiverEvent = bllBonValeur

                        'set du champ

                        lblZoom.Text = TrackBar1.Value.ToString & "%"

                        Dim diag As XYDiagram = TryCast(ChartControl1.Diagram, XYDiagram)


                        diag.AxisX.GridSpacingAuto = True

                        difference = DateDiff(Microsoft.VisualBasic.DateInterval.Day, DateSerial(leftOffset.Year, leftOffset.Month, leftOffset.Day), DateSerial(rightOffset.Year, rightOffset.Month, rightOffset.Day))

                        Try
                            ' Range values are in internal axis units, centred on half of
                            ' nbDonneesGraph: nbDonneesGraph 30 and ajout 6 give 9 to 21. A
                            ' rejected range is ignored, so the grid still updates.
                            diag.AxisX.Range.MinValueInternal = (nbDonneesGraph / 2) - ajout
                            diag.AxisX.Range.MaxValueInternal = (nbDonneesGraph / 2) + ajout
                        Catch ex As Exception

                        End Try

                        If ((difference / 10) > 0) Then

                            diag.AxisX.GridSpacing = difference / 10
                        End If

                    End If
                ' This axis is not date-based. The visible maximum grows with the table's row
                ' count plus the absolute floored current maximum, scaled by the trackbar's
                ' distance from 100.
                Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.PORT_RISQUE_CLIENT

                    Dim diag As XYDiagram = TryCast(ChartControl1.Diagram, XYDiagram)

                    Dim difference1 As Integer
                    Dim difference2 As Integer
                    Dim ajout1 As Integer

                    difference1 = Math.Floor(diag.AxisX.Range.MinValueInternal)
                    difference2 = Math.Floor(diag.AxisX.Range.MaxValueInternal)

                    'Plus la difference est grande plus l'ajout sera grand

                    If difference2 < 0 Then difference2 = difference2 * -1

                    Dim intNbPortefeuille As Integer = objTableFinale.Rows.Count
                    ' 10 rows with a current maximum of 4.6 give floor 4, so
                    ' ceiling((10+4)*60/100) = 9 at Value 40.
                    ajout1 = Math.Ceiling((intNbPortefeuille + difference2) * (100 - TrackBar1.Value) / 100)
                    ' True for any nonzero ajout1. Both inner branches end with the range from -1
                    ' to ajout1, raised to the row count when ajout1 is smaller, so the example
                    ' above ends at -1 to 10.
                    If (ajout1 * -1) <> ajout1 Then
                        If diag.AxisX.Range.MaxValueInternal < ajout1 * -1 Then

                            diag.AxisX.Range.MaxValueInternal = ajout1
                            diag.AxisX.Range.MinValueInternal = -1

                            If ajout1 < intNbPortefeuille Then
                                diag.AxisX.Range.MinValueInternal = -1
                                diag.AxisX.Range.MaxValueInternal = intNbPortefeuille
                            End If
                        Else
                            diag.AxisX.Range.MinValueInternal = -1
                            diag.AxisX.Range.MaxValueInternal = ajout1
                            If ajout1 < intNbPortefeuille Then
                                diag.AxisX.Range.MinValueInternal = -1
                                diag.AxisX.Range.MaxValueInternal = intNbPortefeuille
                            End If
                        End If
                    Else
                        ' ajout1 is 0 at Value 100, and then the range shows every row, from -1 to
                        ' the row count.
                        If (ajout1 * -1 = 0 And ajout1 = 0) Then
                            diag.AxisX.Range.MinValueInternal = -1
                            diag.AxisX.Range.MaxValueInternal = intNbPortefeuille
                        End If
                    End If
                    ' Only this case and the two file-specific date branches update lblZoom; other
                    ' nodes and files leave the label and the chart as they are.
                    lblZoom.Text = TrackBar1.Value.ToString & "%"
            End Select

            ' Layout resumes and the flag is re-enabled on every path through the Select.
            ChartControl1.ResumeLayout()
            blnActiverEvent = True

        End If

    End Sub

    ''' <summary>
    ''' Shared by the balance combo and the forecast checkbox. Every legend panel is hidden first,
    ''' then only those matching the combo text and checkbox are shown again.
    ''' </summary>
    Private Sub cboSoldes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSoldes.SelectedIndexChanged, chkPrev.CheckedChanged
        Dim strCpm As String = Nothing

        pnlLegendeSoldeComptable.Visible = False
        pnlLegendeSoldeComptablePrev.Visible = False
        pnlLegendeSoldeValeur.Visible = False
        pnlLegendeSoldeValeurPrev.Visible = False


        ' Each branch re-sets SelectedIndex to the position matching the text: 0 for SV, 1 for SC,
        ' 2 for SV & SC. The palette name is that balance with _Prev appended when forecasts are
        ' on.
        If cboSoldes.Text = "SV & SC" And chkPrev.Checked = False Then
            cboSoldes.SelectedIndex = 2
            strCpm = "SoldeValeur_SoldeComptable"
            pnlLegendeSoldeComptable.Visible = True
            pnlLegendeSoldeValeur.Visible = True

        ElseIf cboSoldes.Text = "SV" And chkPrev.Checked = False Then
            cboSoldes.SelectedIndex = 0
            strCpm = "SoldeValeur"
            pnlLegendeSoldeValeur.Visible = True

        ElseIf cboSoldes.Text = "SC" And chkPrev.Checked = False Then
            cboSoldes.SelectedIndex = 1
            strCpm = "SoldeComptable"
            pnlLegendeSoldeComptable.Visible = True

        ElseIf cboSoldes.Text = "SV & SC" And chkPrev.Checked = True Then
            cboSoldes.SelectedIndex = 2
            strCpm = "SoldeValeur_SoldeComptable_Prev"
            pnlLegendeSoldeComptable.Visible = True
            pnlLegendeSoldeComptablePrev.Visible = True
            pnlLegendeSoldeValeur.Visible = True
            pnlLegendeSoldeValeurPrev.Visible = True

        ElseIf cboSoldes.Text = "SV" And chkPrev.Checked = True Then
            cboSoldes.SelectedIndex = 0
            strCpm = "SoldeValeur_Prev"
            pnlLegendeSoldeValeur.Visible = True
            pnlLegendeSoldeValeurPrev.Visible = True

        ElseIf cboSoldes.Text = "SC" And chkPrev.Checked = True Then
            cboSoldes.SelectedIndex = 1
            strCpm = "SoldeComptable_Prev"
            pnlLegendeSoldeComptable.Visible = True
            pnlLegendeSoldeComptablePrev.Visible = True

        End If
        ' If the text matched no branch, strCpm is still Nothing, all legends stay hidden and
        ' series visibility is left unchanged.
        ChartControl1.PaletteName = strCpm

        'affichage des courbes selectionnees
        Call AfficherMasquerCourbeDuTableauTresorerie(strCpm)

    End Sub

    ''' <summary>
    ''' The mapping implies the series order: 0 is SoldeValeur, 1 its forecast, 2 SoldeComptable, 3
    ''' its forecast. At least four series are needed, and an unknown name changes nothing.
    ''' </summary>
    Private Sub AfficherMasquerCourbeDuTableauTresorerie(ByVal strPalette As String)
        If strPalette = "SoldeValeur_SoldeComptable_Prev" Then
            ChartControl1.Series(0).Visible = True
            ChartControl1.Series(1).Visible = True
            ChartControl1.Series(2).Visible = True
            ChartControl1.Series(3).Visible = True
        ElseIf strPalette = "SoldeValeur_SoldeComptable" Then
            ChartControl1.Series(0).Visible = True
            ChartControl1.Series(1).Visible = False
            ChartControl1.Series(2).Visible = True
            ChartControl1.Series(3).Visible = False
        ElseIf strPalette = "SoldeComptable_Prev" Then
            ChartControl1.Series(0).Visible = False
            ChartControl1.Series(1).Visible = False
            ChartControl1.Series(2).Visible = True
            ChartControl1.Series(3).Visible = True
        ElseIf strPalette = "SoldeComptable" Then
            ChartControl1.Series(0).Visible = False
            ChartControl1.Series(1).Visible = False
            ChartControl1.Series(2).Visible = True
            ChartControl1.Series(3).Visible = False
        ElseIf strPalette = "SoldeValeur_Prev" Then
            ChartControl1.Series(0).Visible = True
            ChartControl1.Series(1).Visible = True
            ChartControl1.Series(2).Visible = False
            ChartControl1.Series(3).Visible = False
        ElseIf strPalette = "SoldeValeur" Then
            ChartControl1.Series(0).Visible = True
            ChartControl1.Series(1).Visible = False
            ChartControl1.Series(2).Visible = False
            ChartControl1.Series(3).Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Returns the COULEUR of the first row whose EFF_RS (file 15) or LIBELLE_SCORE (file 131)
    ''' equals the argument. It returns 0 when nothing matches or for any other file.
    ''' </summary>
    Private Function FunctionQuiPrendRSEtRetourneCouleur(ByVal strStr As String) As Integer
        If IO.Path.GetFileName(Me.strCheminFichier) = "15.xcxyd.xml" Then
            ' Single quotes are doubled so the value stays one string literal in the filter
            ' expression: "d'or" becomes 'd''or'.
            For Each row As DataRow In maDataTable.[Select]("EFF_RS = '" & Replace(strStr, "'", "''") & "'")
                Return row("COULEUR")
            Next
        ElseIf IO.Path.GetFileName(Me.strCheminFichier) = "131.xcxyd.xml" Then
            For Each row As DataRow In maDataTable.[Select]("LIBELLE_SCORE = '" & Replace(strStr, "'", "''") & "'")
                Return row("COULEUR")
            Next
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Runs for every drawn point, but acts only for files 15 and 131 and only on points that carry
    ''' values. The colour comes from the lookup above, applied through CorrectDrawOptions.
    ''' </summary>
    Private Sub ChartControl1_CustomDrawSeriesPoint(ByVal sender As Object, ByVal e As CustomDrawSeriesPointEventArgs)
        If (IO.Path.GetFileName(Me.strCheminFichier) = "15.xcxyd.xml") Or (IO.Path.GetFileName(Me.strCheminFichier) = "131.xcxyd.xml") Then
            If e.SeriesPoint.Values.Length > 0 Then
                ' couleur associee a l'argument du point
                Dim intColor As Integer = FunctionQuiPrendRSEtRetourneCouleur(e.SeriesPoint.Argument.ToString)
                Dim scoreColor As String = Nothing

                ' Access the drawing options object.
                scoreColor = CorrectDrawOptions(TryCast(e.SeriesDrawOptions, BarDrawOptions), intColor)
                If Not String.IsNullOrEmpty(scoreColor) Then
                    ' Each point's Tag must be a DataRowView, otherwise DirectCast throws. The
                    ' label ends up as the score colour followed by that row's first column.
                    Dim view As DataRowView = DirectCast(e.SeriesPoint.Tag, DataRowView)
                    e.LabelText = CStr(view(0))
                    e.LabelText = scoreColor + ": " + e.LabelText
                End If
            End If
        End If
    End Sub


End Class
