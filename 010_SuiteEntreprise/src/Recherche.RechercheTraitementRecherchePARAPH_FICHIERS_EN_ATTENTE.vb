' Filters the grid of files waiting to be handed over, using the selection controls, then
' refreshes the status bar and toolbar from the rows left visible. It builds a DataView RowFilter
' expression by joining each filled-in criterion with AND and applies it to the grid's data
' source. If building or applying the filter throws, it falls back to an empty filter. When no row
' remains, it hides the detail panel and turns off the preview, print, sign and sign-all buttons.
' Otherwise it sums MONTANT_TOTAL, converting non-euro amounts to euros, reports the totals and
' turns those buttons back on.
#Region "Imports"
Imports SuiteEntreprise.Serveur_ADO_ACCESS
Imports TurboDLL.General
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports System.Reflection
Imports DevExpress.XtraEditors.Repository
Imports SuiteEntreprise.MiseAJourDesTables
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraTab
Imports ComponentFactory.Krypton.Navigator


Imports Formatting = System.Xml.Formatting
Imports System.Windows.Forms
Imports System.Text.RegularExpressions
#End Region


Partial Module Recherche

#Region "Variables Confirmation"
    Private Sub RechercheTraitementRecherchePARAPH_FICHIERS_EN_ATTENTE()
        Try
            ' Returns quietly when either grid has not been created or the list grid has no data
            ' source yet, so calling it before data is loaded has no effect.
            If DataGrid1.gcFrame2ParapheurFichiersEnAttente Is Nothing OrElse Details.gcFrame3ParapheurFichiersEnAttente Is Nothing Then Exit Sub
            If DataGrid1.gcFrame2ParapheurFichiersEnAttente.DataSource Is Nothing Then Exit Sub
            Try

                Dim SQL As String
                SQL = ""
                If cbeSelectionparapheurFichierEnAttenteNomFichier IsNot Nothing AndAlso cbeSelectionparapheurFichierEnAttenteNomFichier.Text.Trim <> "" Then
                    ' Quotes are doubled for the RowFilter string literal, and brackets, * and %
                    ' are wrapped in [ ] so typed characters match literally. The outer * pair
                    ' makes this a contains match: typing a*b gives NOM_FICHIER LIKE '*a[*]b*'.
                    SQL = "NOM_FICHIER LIKE '*" & Regex.Replace(cbeSelectionparapheurFichierEnAttenteNomFichier.Text.Replace("'", "''"), "[\[\]*%]", "[$0]") & "*'"
                End If
                If cbeSelectionparapheurFichierEnAttenteTypeOperation IsNot Nothing AndAlso cbeSelectionparapheurFichierEnAttenteTypeOperation.EditValue IsNot Nothing AndAlso _
                                cbeSelectionparapheurFichierEnAttenteTypeOperation.Text.Trim <> "" Then
                    If SQL.Length > 0 Then SQL = SQL & " AND "
                    ' A prefix match on the displayed text: typing VIR gives TYPE_OPERATION LIKE
                    ' 'VIR*'.
                    SQL = SQL & "TYPE_OPERATION LIKE '" & cbeSelectionparapheurFichierEnAttenteTypeOperation.Text.Replace("'", "''") & "*'"
                End If
                If cbeSelectionparapheurFichierEnAttentePourLaSociete IsNot Nothing AndAlso cbeSelectionparapheurFichierEnAttentePourLaSociete.EditValue IsNot Nothing AndAlso
                                cbeSelectionparapheurFichierEnAttentePourLaSociete.EditValue.ToString.Trim <> "" Then
                    If SQL.Length > 0 Then SQL = SQL & " AND "
                    ' Compares the edit value, not the displayed text, and requires an exact
                    ' match.
                    SQL = SQL & "SOCIETE = '" & cbeSelectionparapheurFichierEnAttentePourLaSociete.EditValue.ToString.Replace("'", "''") & "'"
                End If
                ' Index 0 means no signature filter. Index 2 keeps rows with no signature (null or
                ' empty), and any other positive index keeps rows that have one.
                If cbeSelectionParapheurFichierEnAttenteSignature IsNot Nothing AndAlso cbeSelectionParapheurFichierEnAttenteSignature.SelectedIndex > 0 Then
                    If SQL.Length > 0 Then SQL = SQL & " AND "
                    If cbeSelectionParapheurFichierEnAttenteSignature.SelectedIndex = 2 Then
                        SQL = SQL & "(SIGNATURES_EFFECTUEES IS NULL OR SIGNATURES_EFFECTUEES = '')"
                    Else
                        SQL = SQL & "SIGNATURES_EFFECTUEES IS NOT NULL AND SIGNATURES_EFFECTUEES <> ''"
                    End If

                End If

                ' Index 0 means no filter, 1 means not validated, 2 means validated, and any
                ' higher index means refused. Each choice accepts the code for either role.
                If cbeSelectionParapheurFichierEnAttenteValidation IsNot Nothing AndAlso cbeSelectionParapheurFichierEnAttenteValidation.SelectedIndex > 0 Then
                    If SQL.Length > 0 Then SQL = SQL & " AND "
                    If cbeSelectionParapheurFichierEnAttenteValidation.SelectedIndex = 1 Then
                        SQL = SQL & "(FLUX_VALIDE = 0 OR FLUX_VALIDE = 3)" ' valideur : 0 pas validé - payeur : 3 pas validé
                    ElseIf cbeSelectionParapheurFichierEnAttenteValidation.SelectedIndex = 2 Then
                        SQL = SQL & "(FLUX_VALIDE = 1 OR FLUX_VALIDE = 4)" ' valideur : 1 validé - payeur : 4 validé
                    Else
                        SQL = SQL & "(FLUX_VALIDE = 2 OR FLUX_VALIDE = 5)" ' valideur : 2 refusé - payeur : 5 refusé
                    End If
                End If

                ' An invalid expression makes setting RowFilter throw. The catch below then clears
                ' the filter, so the grid shows every row.
                TryCast(DataGrid1.gcFrame2ParapheurFichiersEnAttente.DataSource, DataView).RowFilter = SQL
            Catch ex As Exception
                TryCast(DataGrid1.gcFrame2ParapheurFichiersEnAttente.DataSource, DataView).RowFilter = ""
            End Try

            ' RowCount is read after filtering, so it counts only the rows that match the
            ' criteria.
            If DataGrid1.gvFrame2ParapheurFichiersEnAttente.RowCount = 0 Then
                Details.DetailCacherDetail(True)
                StatusBar.StatusBarChangerTexte(Traduire("Aucun fichier en attente d'être remis"), Nothing, Nothing, False, False)
                Toolbar1.ToolbarActiverBouton(Toolbar1.bbiBarreDOutilParapheurFichiersEnAttenteApercuAvantImpression, False)
                Toolbar1.ToolbarActiverBouton(Toolbar1.bbiBarreDOutilParapheurFichiersEnAttenteImprimer, False)
                Toolbar1.ToolbarActiverBouton(Toolbar1.bbiBarreDOutilParapheurFichiersEnAttenteSigner, False)
                Toolbar1.ToolbarActiverBouton(Toolbar1.bbiBarreDOutilParapheurFichiersEnAttenteToutSigner, False)
                Exit Sub
            End If
            Details.DetailCacherDetail(False)

            ' Calcul du total
            Dim iTotal As Decimal = 0
            Dim iTotalEU As Decimal = 0
            Dim i As Integer
            ' Walks the view's visible rows, so the totals follow the current filter.
            For i = 0 To DataGrid1.gvFrame2ParapheurFichiersEnAttente.RowCount - 1
                Dim oRow As System.Data.DataRow = DataGrid1.gvFrame2ParapheurFichiersEnAttente.GetDataRow(i)
                ' Any currency code other than EUR, including an empty one, goes through the
                ' conversion branch.
                Dim iMonnaie As String = TransformeCStr(oRow.Item("DEVISE"), False, True)
                If iMonnaie <> "EUR" Then
                    ' Conversion en euros
                    Dim ModifieMontant As Boolean = True
                    Dim iMontantModifie As Double = 0
                    ' Converted amounts are kept apart from the euro total so the status text can
                    ' report the foreign-currency share separately.
                    iTotalEU = iTotalEU + CDec(getContreValeurMontantEnEuros(CDec(oRow.Item("MONTANT_TOTAL")), iMonnaie, ModifieMontant))
                Else
                    iTotal = iTotal + CDec(oRow.Item("MONTANT_TOTAL"))
                End If
            Next

            ' Because + binds tighter than &, the two totals are added before the text is joined.
            ' For example, euro rows of 100 and 50 plus a row converting to 20 give a total of 170
            ' €, of which 20 € is in foreign currencies.
            If iTotalEU <> 0 Then
                StatusBar.StatusBarChangerTexte(DataGrid1.gvFrame2ParapheurFichiersEnAttente.RowCount & " " & Traduire("fichier(s) en attente d'être remis. ") & _
                                                "Total : " & iTotal + iTotalEU & Traduire(" € dont ") & iTotalEU & Traduire(" € en devises (montants dépendants de votre paramétrage)."), Nothing, Nothing, False, False)
            Else
                ' When the converted total is zero, only the euro sum is shown.
                StatusBar.StatusBarChangerTexte(DataGrid1.gvFrame2ParapheurFichiersEnAttente.RowCount & " " & Traduire("fichier(s) en attente d'être remis. ") & _
                                                "Total : " & iTotal & " €", Nothing, Nothing, False, False)
            End If
            ' These buttons are turned back on here because the empty-result path above turns them
            ' off.
            Toolbar1.ToolbarActiverBouton(Toolbar1.bbiBarreDOutilParapheurFichiersEnAttenteApercuAvantImpression, True)
            Toolbar1.ToolbarActiverBouton(Toolbar1.bbiBarreDOutilParapheurFichiersEnAttenteImprimer, True)
            Toolbar1.ToolbarActiverBouton(Toolbar1.bbiBarreDOutilParapheurFichiersEnAttenteSigner, True)
            Toolbar1.ToolbarActiverBouton(Toolbar1.bbiBarreDOutilParapheurFichiersEnAttenteToutSigner, True)
        Catch ex As Exception

        End Try
    End Sub

#End Region


End Module
