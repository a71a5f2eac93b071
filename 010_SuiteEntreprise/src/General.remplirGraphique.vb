' Turns one client row's rating history into a one-row chart table and a matching colour palette,
' and also holds two helpers: one finds the focused control inside a container, the other builds a
' sort-order string. remplirGraphique first normalises the row's text fields in place, then makes
' sure the shared Details.DataTableGraphique is empty or rebuilt. It then fills six DATE/SERIE
' pairs, from index 5 of the rating history up to the current rating, and picks one palette entry
' per pair by rating band. Finally it registers the palette on the chart and returns that same
' shared table. subActiveControl1 must be used to read the focus result, because subActiveControl2
' only writes it into the module-level objControl.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports TurboDLL.General

Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraRichEdit
Imports System.Drawing.Printing
Imports System.Drawing
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository

Imports System.Xml.XPath
Imports System.Linq

Partial Module General
    
    ''' <summary>
    ''' The caller's DataRow is changed in place, not copied, and the chart must already contain
    ''' series named SERIE1 to SERIE6. After a successful call the returned table holds exactly one
    ''' row.
    ''' </summary>
    Public Function remplirGraphique(ByVal dataRowTemp As DataRow, ByVal ChartControlGraphique As ChartControl) As DataTable
        ' Each text field is overwritten with its TransformeCStr(value, False, True) form, and
        ' every later step reads the normalised values.
        dataRowTemp("CLI_SIREN") = TransformeCStr(dataRowTemp("CLI_SIREN"), False, True)
        dataRowTemp("NUM_SCRL") = TransformeCStr(dataRowTemp("NUM_SCRL"), False, True)
        dataRowTemp("NUM_EASY") = TransformeCStr(dataRowTemp("NUM_EASY"), False, True)
        dataRowTemp("CLI_TENDANCE") = TransformeCStr(dataRowTemp("CLI_TENDANCE"), False, True)
        dataRowTemp("CLI_AVIS_CREDIT") = TransformeCStr(dataRowTemp("CLI_AVIS_CREDIT"), False, True)
        dataRowTemp("DATE_RATING") = TransformeCStr(dataRowTemp("DATE_RATING"), False, True)
        dataRowTemp("COMMENTAIRE") = TransformeCStr(dataRowTemp("COMMENTAIRE"), False, True)
        dataRowTemp("COMMENTAIRE_ANTERIEUR") = TransformeCStr(dataRowTemp("COMMENTAIRE_ANTERIEUR"), False, True)
        dataRowTemp("DATE_RATING_ANTERIEURE1") = TransformeCStr(dataRowTemp("DATE_RATING_ANTERIEURE1"), False, True)
        dataRowTemp("DATE_RATING_ANTERIEURE2") = TransformeCStr(dataRowTemp("DATE_RATING_ANTERIEURE2"), False, True)
        dataRowTemp("DATE_RATING_ANTERIEURE3") = TransformeCStr(dataRowTemp("DATE_RATING_ANTERIEURE3"), False, True)
        dataRowTemp("DATE_RATING_ANTERIEURE4") = TransformeCStr(dataRowTemp("DATE_RATING_ANTERIEURE4"), False, True)
        dataRowTemp("DATE_RATING_ANTERIEURE5") = TransformeCStr(dataRowTemp("DATE_RATING_ANTERIEURE5"), False, True)
        dataRowTemp("MAJ_TIRE") = dataRowTemp("MAJ_TIRE")
        ' DATE_MAJ_TIRE keeps its DBNull when empty; only a non-null value is normalised.
        If dataRowTemp("DATE_MAJ_TIRE") IsNot System.DBNull.Value Then
            dataRowTemp("DATE_MAJ_TIRE") = TransformeCStr(dataRowTemp("DATE_MAJ_TIRE"), False, True)
        End If
        dataRowTemp("LU") = dataRowTemp("LU")
        dataRowTemp("ADRESSE") = TransformeCStr(dataRowTemp("ADRESSE"), False, True)
        dataRowTemp("ADRESSE_ANTERIEURE") = TransformeCStr(dataRowTemp("ADRESSE_ANTERIEURE"), False, True)
        dataRowTemp("CP") = TransformeCStr(dataRowTemp("CP"), False, True)
        dataRowTemp("CP_ANTERIEUR") = TransformeCStr(dataRowTemp("CP_ANTERIEUR"), False, True)
        dataRowTemp("VILLE") = TransformeCStr(dataRowTemp("VILLE"), False, True)
        dataRowTemp("VILLE_ANTERIEURE") = TransformeCStr(dataRowTemp("VILLE_ANTERIEURE"), False, True)
        dataRowTemp("TEL") = TransformeCStr(dataRowTemp("TEL"), False, True)
        dataRowTemp("TEL_ANTERIEUR") = TransformeCStr(dataRowTemp("TEL_ANTERIEUR"), False, True)

        ' Clearing keeps the existing columns. If the call throws, for example because the table
        ' is Nothing, the Catch builds a fresh table instead.
        Try
            Details.DataTableGraphique.Rows.Clear()
        Catch ex As Exception
            ' The rebuilt schema pairs a string date with a Double value for each of the six chart
            ' series, DATE1/SERIE1 through DATE6/SERIE6.
            Try
                Details.DataTableGraphique = Nothing
                Details.DataTableGraphique = New Data.DataTable

                Details.DataTableGraphique.Columns.Add("DATE1", GetType(System.String))
                Details.DataTableGraphique.Columns.Add("SERIE1", GetType(System.Double))
                Details.DataTableGraphique.Columns.Add("DATE2", GetType(System.String))
                Details.DataTableGraphique.Columns.Add("SERIE2", GetType(System.Double))
                Details.DataTableGraphique.Columns.Add("DATE3", GetType(System.String))
                Details.DataTableGraphique.Columns.Add("SERIE3", GetType(System.Double))
                Details.DataTableGraphique.Columns.Add("DATE4", GetType(System.String))
                Details.DataTableGraphique.Columns.Add("SERIE4", GetType(System.Double))
                Details.DataTableGraphique.Columns.Add("DATE5", GetType(System.String))
                Details.DataTableGraphique.Columns.Add("SERIE5", GetType(System.Double))
                Details.DataTableGraphique.Columns.Add("DATE6", GetType(System.String))
                Details.DataTableGraphique.Columns.Add("SERIE6", GetType(System.Double))

            Catch ex2 As Exception
                ' If the rebuild itself fails, only a message is shown, and execution carries on
                ' to NewRow against whatever table exists.
                MsgBox("bug dans : Général => RemplirGraphique")
            End Try
        End Try

        ' The row takes its schema from the table prepared just above, so it has to be created
        ' after the clear-or-rebuild step. It is added to the table only at the end.
        Dim dataRowTemporaire As DataRow = Details.DataTableGraphique.NewRow
        'Paint section begin

        Dim pl As DevExpress.XtraCharts.PaletteEntry()
        ' There are six slots, and slot i colours SERIE(i+1). Every slot starts with the same
        ' default entry, which it keeps when its period has no numeric rating.
        ReDim pl(5)
        pl(0) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#000000"), ColorTranslator.FromHtml("#000000"))
        pl(1) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#000000"), ColorTranslator.FromHtml("#000000"))
        pl(2) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#000000"), ColorTranslator.FromHtml("#000000"))
        pl(3) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#000000"), ColorTranslator.FromHtml("#000000"))
        pl(4) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#000000"), ColorTranslator.FromHtml("#000000"))
        pl(5) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#000000"), ColorTranslator.FromHtml("#000000"))


        Dim z As Integer = 0
        Dim y As Integer = 0
        Dim i As Integer = 0
        Dim derniereValeur As String = Nothing
        Dim dr As DataRow = dataRowTemp
        With dr
            ' SERIE1 comes from the ANTERIEUR5 fields. A numeric rating also needs a date that
            ' CDate can parse, or the conversion throws. The point label pattern is set to the
            ' rating itself.
            If IsNumeric(.Item("CLI_RATING_ANTERIEUR5")) Then
                dataRowTemporaire("SERIE1") = .Item("CLI_RATING_ANTERIEUR5")
                dataRowTemporaire("DATE1") = FormaterDateJourMoisAnneeMMddyy(CDate(.Item("DATE_RATING_ANTERIEURE5").ToString))
                ChartControlGraphique.Series("SERIE1").PointOptions.Pattern = .Item("CLI_RATING_ANTERIEUR5")

                ' CInt rounds half to even before the band is chosen. For example, 6.5 gives 6 and
                ' takes the 4–6 entry, while 7.5 gives 8 and takes the 7–10 entry. Zero, negatives
                ' and values above 10 fall to Case Else.
                Select Case CInt(.Item("CLI_RATING_ANTERIEUR5"))
                    Case 1, 2, 3
                        pl(0) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#FB4340"), ColorTranslator.FromHtml("#D61818"))
                    Case 4, 5, 6
                        pl(0) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#E17057"), ColorTranslator.FromHtml("#94422A"))
                    Case 7, 8, 9, 10
                        pl(0) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#3EBB7A"), ColorTranslator.FromHtml("#0F8A49"))
                    Case Else
                        pl(0) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#EEEEEE"), ColorTranslator.FromHtml("#C0C0C0"))
                End Select
            ' When the rating is not numeric but a date exists, SERIE1 gets 0.001, so the date
            ' still gets a near-zero point. Its label shows the rating's raw text, and the palette
            ' slot keeps its default. With neither a rating nor a date, both columns stay DBNull.
            ElseIf .Item("DATE_RATING_ANTERIEURE5").ToString <> "" Then
                dataRowTemporaire("SERIE1") = 0.001
                dataRowTemporaire("DATE1") = FormaterDateJourMoisAnneeMMddyy(CDate(.Item("DATE_RATING_ANTERIEURE5").ToString))
                ChartControlGraphique.Series("SERIE1").PointOptions.Pattern = .Item("CLI_RATING_ANTERIEUR5").ToString
            End If
        End With

        ' Same logic for SERIE2, from the ANTERIEUR4 fields and palette slot 1.
        With dr
            If IsNumeric(.Item("CLI_RATING_ANTERIEUR4")) Then
                dataRowTemporaire("SERIE2") = .Item("CLI_RATING_ANTERIEUR4")
                dataRowTemporaire("DATE2") = FormaterDateJourMoisAnneeMMddyy(CDate(.Item("DATE_RATING_ANTERIEURE4").ToString))
                ChartControlGraphique.Series("SERIE2").PointOptions.Pattern = .Item("CLI_RATING_ANTERIEUR4")

                Select Case CInt(.Item("CLI_RATING_ANTERIEUR4"))
                    Case 1, 2, 3
                        pl(1) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#FB4340"), ColorTranslator.FromHtml("#D61818"))
                    Case 4, 5, 6
                        pl(1) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#E17057"), ColorTranslator.FromHtml("#94422A"))
                    Case 7, 8, 9, 10
                        pl(1) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#3EBB7A"), ColorTranslator.FromHtml("#0F8A49"))
                    Case Else
                        pl(1) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#EEEEEE"), ColorTranslator.FromHtml("#C0C0C0"))
                End Select
            ElseIf .Item("DATE_RATING_ANTERIEURE4").ToString <> "" Then
                dataRowTemporaire("SERIE2") = 0.001
                dataRowTemporaire("DATE2") = FormaterDateJourMoisAnneeMMddyy(CDate(.Item("DATE_RATING_ANTERIEURE4").ToString))
                ChartControlGraphique.Series("SERIE2").PointOptions.Pattern = .Item("CLI_RATING_ANTERIEUR4").ToString
            End If
        End With

        ' Same logic for SERIE3, from the ANTERIEUR3 fields and palette slot 2.
        With dr
            If IsNumeric(.Item("CLI_RATING_ANTERIEUR3")) Then
                dataRowTemporaire("SERIE3") = .Item("CLI_RATING_ANTERIEUR3")
                dataRowTemporaire("DATE3") = FormaterDateJourMoisAnneeMMddyy(CDate(.Item("DATE_RATING_ANTERIEURE3").ToString))
                ChartControlGraphique.Series("SERIE3").PointOptions.Pattern = .Item("CLI_RATING_ANTERIEUR3")
                Select Case CInt(.Item("CLI_RATING_ANTERIEUR3"))
                    Case 1, 2, 3
                        pl(2) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#FB4340"), ColorTranslator.FromHtml("#D61818"))
                    Case 4, 5, 6
                        pl(2) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#E17057"), ColorTranslator.FromHtml("#94422A"))
                    Case 7, 8, 9, 10
                        pl(2) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#3EBB7A"), ColorTranslator.FromHtml("#0F8A49"))
                    Case Else
                        pl(2) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#EEEEEE"), ColorTranslator.FromHtml("#C0C0C0"))
                End Select
            ElseIf .Item("DATE_RATING_ANTERIEURE3").ToString <> "" Then
                dataRowTemporaire("SERIE3") = 0.001
                dataRowTemporaire("DATE3") = FormaterDateJourMoisAnneeMMddyy(CDate(.Item("DATE_RATING_ANTERIEURE3").ToString))
                ChartControlGraphique.Series("SERIE3").PointOptions.Pattern = .Item("CLI_RATING_ANTERIEUR3").ToString
            End If
        End With

        ' Same logic for SERIE4, from the ANTERIEUR2 fields and palette slot 3.
        With dr
            If IsNumeric(.Item("CLI_RATING_ANTERIEUR2")) Then
                dataRowTemporaire("SERIE4") = .Item("CLI_RATING_ANTERIEUR2")
                dataRowTemporaire("DATE4") = FormaterDateJourMoisAnneeMMddyy(CDate(.Item("DATE_RATING_ANTERIEURE2").ToString))
                ChartControlGraphique.Series("SERIE4").PointOptions.Pattern = .Item("CLI_RATING_ANTERIEUR2")

                Select Case CInt(.Item("CLI_RATING_ANTERIEUR2"))
                    Case 1, 2, 3
                        pl(3) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#FB4340"), ColorTranslator.FromHtml("#D61818"))
                    Case 4, 5, 6
                        pl(3) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#E17057"), ColorTranslator.FromHtml("#94422A"))
                    Case 7, 8, 9, 10
                        pl(3) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#3EBB7A"), ColorTranslator.FromHtml("#0F8A49"))
                    Case Else
                        pl(3) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#EEEEEE"), ColorTranslator.FromHtml("#C0C0C0"))
                End Select
            ElseIf .Item("DATE_RATING_ANTERIEURE2").ToString <> "" Then
                dataRowTemporaire("SERIE4") = 0.001
                dataRowTemporaire("DATE4") = FormaterDateJourMoisAnneeMMddyy(CDate(.Item("DATE_RATING_ANTERIEURE2").ToString))
                ChartControlGraphique.Series("SERIE4").PointOptions.Pattern = .Item("CLI_RATING_ANTERIEUR2").ToString
            End If
        End With

        ' Same logic for SERIE5, from the ANTERIEUR1 fields and palette slot 4.
        With dr 
            If IsNumeric(.Item("CLI_RATING_ANTERIEUR1")) Then
                dataRowTemporaire("SERIE5") = .Item("CLI_RATING_ANTERIEUR1")
                dataRowTemporaire("DATE5") = FormaterDateJourMoisAnneeMMddyy(CDate(.Item("DATE_RATING_ANTERIEURE1").ToString))
                ChartControlGraphique.Series("SERIE5").PointOptions.Pattern = .Item("CLI_RATING_ANTERIEUR1")

                Select Case CInt(.Item("CLI_RATING_ANTERIEUR1"))
                    Case 1, 2, 3
                        pl(4) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#FB4340"), ColorTranslator.FromHtml("#D61818"))
                    Case 4, 5, 6
                        pl(4) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#E17057"), ColorTranslator.FromHtml("#94422A"))
                    Case 7, 8, 9, 10
                        pl(4) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#3EBB7A"), ColorTranslator.FromHtml("#0F8A49"))
                    Case Else
                        pl(4) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#EEEEEE"), ColorTranslator.FromHtml("#C0C0C0"))
                End Select
            ElseIf .Item("DATE_RATING_ANTERIEURE1").ToString <> "" Then
                dataRowTemporaire("SERIE5") = 0.001
                dataRowTemporaire("DATE5") = FormaterDateJourMoisAnneeMMddyy(CDate(.Item("DATE_RATING_ANTERIEURE1").ToString))
                ChartControlGraphique.Series("SERIE5").PointOptions.Pattern = .Item("CLI_RATING_ANTERIEUR1").ToString
            End If
        End With

        ' SERIE6 takes the current CLI_RATING and DATE_RATING, with palette slot 5. For example, a
        ' rating of 2 gives SERIE6 = 2 and the 1–3 entry.
        With dr 
            If IsNumeric(.Item("CLI_RATING")) Then
                dataRowTemporaire("SERIE6") = .Item("CLI_RATING")
                dataRowTemporaire("DATE6") = FormaterDateJourMoisAnneeMMddyy(CDate(.Item("DATE_RATING").ToString))
                ChartControlGraphique.Series("SERIE6").PointOptions.Pattern = .Item("CLI_RATING")

                Select Case CInt(.Item("CLI_RATING"))
                    Case 1, 2, 3
                        pl(5) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#FB4340"), ColorTranslator.FromHtml("#D61818"))
                    Case 4, 5, 6
                        pl(5) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#E17057"), ColorTranslator.FromHtml("#94422A"))
                    Case 7, 8, 9, 10
                        pl(5) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#3EBB7A"), ColorTranslator.FromHtml("#0F8A49"))
                    Case Else
                        pl(5) = New DevExpress.XtraCharts.PaletteEntry(ColorTranslator.FromHtml("#EEEEEE"), ColorTranslator.FromHtml("#C0C0C0"))
                End Select
            ElseIf .Item("DATE_RATING").ToString <> "" Then
                dataRowTemporaire("SERIE6") = 0.001
                dataRowTemporaire("DATE6") = FormaterDateJourMoisAnneeMMddyy(CDate(.Item("DATE_RATING").ToString))
                ChartControlGraphique.Series("SERIE6").PointOptions.Pattern = .Item("CLI_RATING").ToString
            End If
        End With

        'Create a palette 
        Dim palette As Palette = New Palette("coface", New PaletteScaleMode, pl)

        ' Removing the old palette before adding the new one lets repeated calls replace the
        ' palette registered by the previous call, under the same name.
        If ChartControlGraphique.PaletteRepository.PaletteNames.Contains("PaletteCoface") Then ChartControlGraphique.PaletteRepository.Remove("PaletteCoface")
        ChartControlGraphique.PaletteRepository.Add("PaletteCoface", palette)
        ChartControlGraphique.PaletteName = "PaletteCoface"

        'Paint section end

        Details.DataTableGraphique.Rows.Add(dataRowTemporaire)

        ' The returned object is the module-level table itself, so the caller and Details share
        ' the one row just added.
        remplirGraphique = Details.DataTableGraphique
    End Function

    ''' <summary>
    ''' Walks the child controls recursively and records the match in objControl. A later match
    ''' overwrites an earlier one, so the last match in traversal order wins. objControl is never
    ''' cleared here, so when nothing matches it keeps its previous value.
    ''' </summary>
    Private Sub subActiveControl2(ByVal cControlPP As Control)
        Dim c As Control = Nothing
        For Each c In cControlPP.Controls
            ' Matching uses the runtime type's short name, so a subclass with another name falls
            ' through to the generic child-count branch.
            If c.GetType.Name = "XtraScrollableControl" Then
                subActiveControl2(c)
            ElseIf c.GetType.Name = "CheckEdit" Then
                If c.Focused = True Then
                    objControl = c
                End If
            ElseIf c.GetType.Name = "GroupControl" Then
                subActiveControl2(c)
            ElseIf c.GetType.Name = "MemoEditSuite" Then
                ' A MemoEditSuite is recorded whether or not it has focus.
                objControl = c
            Else
                ' For any other control, the container itself is recorded when it has exactly one
                ' child and focus lies somewhere inside it. Containers with several children are
                ' searched further, and controls with no children are ignored.
                If c.Controls.Count = 1 Then
                    If c.ContainsFocus = True Then
                        objControl = c
                    End If
                ElseIf c.Controls.Count > 1 Then
                    subActiveControl2(c)
                End If
            End If
        Next c
    End Sub

    ''' <summary>
    ''' No return type is declared, so under Option Strict Off the result is an Object. It is
    ''' whatever the walk left in objControl.
    ''' </summary>
    Public Function subActiveControl1(ByVal cControlPP As Control)
        subActiveControl2(cControlPP)
        Return objControl
    End Function

    ''' <summary>
    ''' Builds a comma-separated "name ASC/DESC" list from two parallel arrays. The order array must
    ''' be at least as long as the name array, and the name array must not be empty, because the
    ''' last-element index would be -1. For example, names {"NOM","VILLE"} with {Descending, None}
    ''' give "NOM DESC, VILLE ASC ".
    ''' </summary>
    Public Function strFunctionOrdre(ByVal strTabTri() As String, ByVal strTabOrdreTri() As DevExpress.XtraReports.UI.XRColumnSortOrder) As String
        Dim i As Integer
        Dim strOrdre As String = ""
        '#####################################################################################################################

        For i = 0 To strTabTri.Length - 2

            ' A name that is blank after TransformeCStr is skipped. A name that is kept is
            ' appended as given, not in its normalised form.
            If TransformeCStr(strTabTri(i), False, True) <> "" Then
                If strOrdre <> "" Then strOrdre = strOrdre & ", "

                ' Any sort order other than Ascending or Descending, such as None, is written as
                ' ASC.
                If strTabOrdreTri(i) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending Or strTabOrdreTri(i) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending Then
                    strOrdre = strOrdre & strTabTri(i) & " " & TransformeCStr(IIf(strTabOrdreTri(i) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, "ASC", "DESC"), False, True)
                Else
                    strOrdre = strOrdre & strTabTri(i) & " ASC"
                End If


            End If

        Next i

        ' The final element is handled apart from the loop and ends with a trailing space. When
        ' earlier names were kept, a ", " separator is added before it.
        If TransformeCStr(strTabTri(strTabTri.Length - 1), False, True) <> "" Then
            If strOrdre <> "" Then strOrdre = strOrdre & ", "
            If strTabOrdreTri(strTabTri.Length - 1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending Or strTabOrdreTri(strTabTri.Length - 1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending Then
                strOrdre = strOrdre & strTabTri(strTabTri.Length - 1) & " " & TransformeCStr(IIf(strTabOrdreTri(strTabTri.Length - 1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, "ASC", "DESC"), False, True) & " "
            Else
                strOrdre = strOrdre & strTabTri(strTabTri.Length - 1) & " ASC "
            End If
        End If
        '#####################################################################################################################
        Return strOrdre
    End Function

End Module
