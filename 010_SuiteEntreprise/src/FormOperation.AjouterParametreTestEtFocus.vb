' Part of the operation form that fills EBICS file-format and direction fields from bank tables
' and picks the file dialog's folder and filters from the operation direction. It also manages the
' parameters grid, whose rows live in DataTableParameters, and keeps txtEbicsParameters as a
' "name;value;#" serialization of that table. Rows are looked up with Rows.Find on the name alone,
' which requires the table's primary key to be a single column holding OPERATION_NAME. Deleting
' rows clears blnRepositoryItemTextEditOperationValueLeave so the value editor's Leave validation
' stays silent until deletion ends. The focus helpers place the grid on the row and cell that
' needs input.
Imports System.Data.SqlClient


Partial Public Class FormOperation
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Fonctions/Sub propres au formulaire"

    ''' <summary>
    ''' Permet de préremplir certaines informations à partir de la table Eteda
    ''' </summary>
    Private Sub etebacTOfileFormat()

        ' When intIdOperation is above -1 and strOperation is "EBICS", the form keeps its current
        ' values and nothing is prefilled.
        If intIdOperation > -1 AndAlso strOperation = "EBICS" Then
            Return
        End If

        ' Only servers whose TYPE_SERVEUR is "EBICS" have format rows to match, so any other
        ' server type leaves the fields untouched.
        If LookUpEditServeur.GetColumnValue("TYPE_SERVEUR").ToString() <> "EBICS" Then
            Return
        End If

        ' This first query only tests whether the bank has any file-format rows; its table is
        ' replaced before use. Doubling single quotes keeps a bank code containing an apostrophe
        ' inside the SQL literal.
        Dim strRequete As String = " SELECT Ebics_Etebac3_FileFormat.Nom_Ebics_Serveur AS Nom_Ebics_Serveur, " & _
              " Ebics_Serveur.CodeBanque AS CodeBanque, " & _
              " Ebics_Etebac3_FileFormat.FileFormat AS FileFormat, " & _
              " Ebics_Etebac3_FileFormat.FileFormatLibelle AS FileFormatLibelle, " & _
              " Ebics_Etebac3_FileFormat.Code_Etebac AS Code_Etebac, " & _
              " Ebics_Etebac3_FileFormat.Sens AS Sens " & _
              " FROM Ebics_Etebac3_FileFormat INNER JOIN Ebics_Serveur ON Ebics_Etebac3_FileFormat.Nom_Ebics_Serveur = Ebics_Serveur.Nom_Ebics_Serveur " & _
              " WHERE CodeBanque = '" & LookUpEditServeur.GetColumnValue("CODE_BANQUE").ToString().Replace("'", "''") & "'"

        Dim objDataTable As DataTable = Nothing

        objDataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        ' Rows.Count is used directly as a Boolean here, so any nonzero count passes and zero
        ' stops the prefill.
        If Not objDataTable Is Nothing AndAlso objDataTable.Rows.Count Then

            ' Each server row for the bank gives where the format code sits inside the parameter
            ' text, as a position and a length.
            strRequete = " SELECT Nom_Ebics_Serveur, " & _
              " CodeBanque, " & _
              " UrlEbics, " & _
              " HostId, " & _
              " UrlDeValidation, " & _
              " FileFormatPosition, " & _
              " FileFormatLongueur " & _
              " FROM Ebics_Serveur " & _
              " WHERE CodeBanque = '" & LookUpEditServeur.GetColumnValue("CODE_BANQUE").ToString().Replace("'", "''") & "' ; "

            Dim dtEbics_Serveur As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

            If Not dtEbics_Serveur Is Nothing AndAlso _
            dtEbics_Serveur.Rows.Count > 0 Then
                For Each dr As DataRow In dtEbics_Serveur.Rows
                    ' Server rows without a numeric position or length cannot locate a code and
                    ' are skipped.
                    If IsNumeric(dr("FileFormatPosition")) AndAlso IsNumeric(dr("FileFormatLongueur")) Then

                        ' FileFormatPosition is treated as 1-based, hence the minus 1: position 5
                        ' and length 3 take characters 5 to 7, starting at index 4. Grouping by
                        ' FileFormat with first() yields one row per distinct format that shares
                        ' this code and bank.
                        strRequete = " SELECT first(Ebics_Etebac3_FileFormat.Nom_Ebics_Serveur) AS Nom_Ebics_Serveur, " & _
                          " first(Ebics_Serveur.CodeBanque) AS CodeBanque, " & _
                          " first(Ebics_Etebac3_FileFormat.FileFormat) AS FileFormat, " & _
                          " first(Ebics_Etebac3_FileFormat.FileFormatLibelle) AS FileFormatLibelle, " & _
                          " first(Ebics_Etebac3_FileFormat.Code_Etebac) AS Code_Etebac, " & _
                          " first(Ebics_Etebac3_FileFormat.Sens) AS Sens " & _
                          " FROM " & _
                          " Ebics_Etebac3_FileFormat INNER JOIN Ebics_Serveur ON Ebics_Etebac3_FileFormat.Nom_Ebics_Serveur = Ebics_Serveur.Nom_Ebics_Serveur " & _
                          " WHERE Code_Etebac = '" & _
                          General.GeneralSubstring(txtCarteParametre.Text, CInt(dr("FileFormatPosition")) - 1, CInt(dr("FileFormatLongueur"))).ToString().Replace("'", "''") & "'" & _
                          " AND CodeBanque = '" & LookUpEditServeur.GetColumnValue("CODE_BANQUE").ToString().Replace("'", "''") & "' GROUP BY Ebics_Etebac3_FileFormat.FileFormat ; "

                        objDataTable = Nothing

                        objDataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

                        ' A result is applied only when the code maps to exactly one format. None
                        ' or several leave the fields as they are, and the loop tries the next
                        ' server row.
                        If Not objDataTable Is Nothing AndAlso objDataTable.Rows.Count > 0 AndAlso objDataTable.Rows.Count = 1 Then

                            ' Sens "A" maps to ALLER and "R" to RETOUR, setting both the displayed
                            ' text and the edit value. Any other Sens leaves the direction
                            ' unchanged while the format is still set.
                            If objDataTable.Rows(0)("Sens").ToString() = "A" Then
                                cboSensOperation.Text = "ALLER"
                                cboSensOperation.EditValue = "A"
                            ElseIf objDataTable.Rows(0)("Sens").ToString() = "R" Then
                                cboSensOperation.Text = "RETOUR"
                                cboSensOperation.EditValue = "R"
                            End If

                            cboEbicsFranceFileFormat.Text = objDataTable.Rows(0)("FileFormat").ToString()
                            cboEbicsFranceFileFormat.EditValue = objDataTable.Rows(0)("FileFormat").ToString()
                            ' Calling the format combo's Leave handler directly runs its follow-up
                            ' processing for the new value, as if the user had left the field.
                            cboEbicsFranceFileFormat_Leave(cboEbicsFranceFileFormat, Nothing)
                            ' The first server row that gives a unique match wins, and later rows
                            ' are not examined.
                            Return

                        End If
                    End If
                Next
            End If

        End If

    End Sub

#Region "Paramètre(s)"


    ''' <summary>
    ''' RETOUR opens the statements folder with statement filters. Every other direction text,
    ''' including an empty one, opens the remittances folder with remittance filters.
    ''' </summary>
    Private Sub btnCheminRemises_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheminRemises.Click

        If cboSensOperation.Text = "RETOUR" Then
            FormOpenFileDialog.InitialDirectory = TurboDLL.General.gstrCheminAFB
            FormOpenFileDialog.Filter = "Releves (.EXT)|*.EXT|Releves jour (.EXJ)|*.EXJ|Releves internationaux jour (.942)|*.942|Releves de LCR (.RLC)|*.RLC|Tous les fichiers|*.*"
            ' FilterIndex is 1-based and follows the order of the filter string. The extension
            ' test is case-sensitive, so ".ext" or an unknown extension selects filter 1. An empty
            ' file name leaves FilterIndex as it was.
            If txtNomFichier.Text <> "" Then
                Dim strExtension As String = System.IO.Path.GetExtension(txtNomFichier.Text)
                If strExtension = ".EXT" Then
                    FormOpenFileDialog.FilterIndex = 1
                ElseIf strExtension = ".EXJ" Then
                    FormOpenFileDialog.FilterIndex = 2
                ElseIf strExtension = ".942" Then
                    FormOpenFileDialog.FilterIndex = 3
                ElseIf strExtension = ".RLC" Then
                    FormOpenFileDialog.FilterIndex = 4
                Else
                    FormOpenFileDialog.FilterIndex = 1
                End If
            End If
        Else
            FormOpenFileDialog.InitialDirectory = TurboDLL.General.gstrCheminRemises
            FormOpenFileDialog.Filter = "Remise de virements (.VIR)|*.VIR|Remise de virements de trésorerie (.VST)|*.VST|Remise de virements fiscaux (.VFS)|*.VFS|Remise d'effets (.LCR)|*.LCR|Remise de prélèvements (.AVP)|*.AVP|Remise de virements étrangers (.ETR)|*.ETR|Réponse aux LCR à payer (.REP)|*.REP|Remise de virements SEPA (.SCT)|*.SCT|Remise de prélèvements SEPA (.SDD)|*.SDD|Tous les fichiers|*.*"
            If txtNomFichier.Text <> "" Then
                Dim strExtension As String = System.IO.Path.GetExtension(txtNomFichier.Text)
                If strExtension = ".VIR" Then
                    FormOpenFileDialog.FilterIndex = 1
                ElseIf strExtension = ".VST" Then
                    FormOpenFileDialog.FilterIndex = 2
                ElseIf strExtension = ".VFS" Then
                    FormOpenFileDialog.FilterIndex = 3
                ElseIf strExtension = ".LCR" Then
                    FormOpenFileDialog.FilterIndex = 4
                ElseIf strExtension = ".AVP" Then
                    FormOpenFileDialog.FilterIndex = 5
                ElseIf strExtension = ".ETR" Then
                    FormOpenFileDialog.FilterIndex = 6
                ElseIf strExtension = ".REP" Then
                    FormOpenFileDialog.FilterIndex = 7
                ElseIf strExtension = ".SCT" Then
                    FormOpenFileDialog.FilterIndex = 8
                ElseIf strExtension = ".SDD" Then
                    FormOpenFileDialog.FilterIndex = 9
                Else
                    FormOpenFileDialog.FilterIndex = 1
                End If
            End If
        End If

        ' Only OK replaces the file name; cancelling keeps the current one.
        If FormOpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtNomFichier.Text = FormOpenFileDialog.FileName
        End If

    End Sub

    Private Sub btnSupprimerProfil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimerProfil.Click
        If DataTableParameters.Rows.Count > 0 Then

            ' Deleting rows moves focus and fires the value editor's Leave. This flag keeps that
            ' handler from validating or alerting until it is set back at the end.
            blnRepositoryItemTextEditOperationValueLeave = False

            Dim intRowFocusedHandle As Integer = -1
            ' The start and end dates are added as a pair, so deleting either one removes both.
            ' The loop repeats until neither name can be found.
            If GridViewParameters.GetFocusedRowCellValue(GridViewParameters.Columns("OPERATION_NAME")).ToString() = "DATE DE DEBUT" OrElse GridViewParameters.GetFocusedRowCellValue(GridViewParameters.Columns("OPERATION_NAME")).ToString() = "DATE DE FIN" Then

                While Not DataTableParameters.Rows.Find("DATE DE DEBUT") Is Nothing OrElse Not DataTableParameters.Rows.Find("DATE DE FIN") Is Nothing

                    If Not DataTableParameters.Rows.Find("DATE DE DEBUT") Is Nothing Then
                        DataTableParameters.Rows.Find("DATE DE DEBUT").Delete()
                    End If
                    If Not DataTableParameters.Rows.Find("DATE DE FIN") Is Nothing Then
                        DataTableParameters.Rows.Find("DATE DE FIN").Delete()
                    End If
                End While
            Else
                ' Any other focused row is removed through the grid's current selection.
                GridViewParameters.DeleteSelectedRows()
            End If

            If GridViewParameters.RowCount > 0 Then
                ' Focus goes to the last remaining row. An empty grid gets no focus call.
                SelectionnerLigneOuCellule(GridViewParameters.RowCount - 1)
            End If

            ' Both handlers are re-run with a fresh, empty TextEdit. The empty text means the
            ' value handler writes no cell; it only rebuilds txtEbicsParameters, unless the
            ' focused row is a date row.
            Call RepositoryItemTextEditOperationName_EditValueChanged(New DevExpress.XtraEditors.TextEdit(), Nothing)
            Call RepositoryItemTextEditOperationValue_EditValueChanged(New DevExpress.XtraEditors.TextEdit(), Nothing)

            blnRepositoryItemTextEditOperationValueLeave = True

        Else
            ' With no rows there is nothing to delete, so message 11174 is shown instead.
            Alerte1.AlerteAfficherMessage(11174, "", "", "")
        End If
    End Sub

    Private Sub BarButtonItemAjouterParametreTest_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAjouterParametreTest.ItemClick
        AjouterParametreTest()
    End Sub


    ''' <summary>
    ''' The menu item reuses the blank-parameter button handler, passing its own sender and
    ''' arguments through.
    ''' </summary>
    Private Sub BarButtonItemAjouterParametreABlanc_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAjouterParametreABlanc.ItemClick
        SimpleButtonAjoutParametreABlanc_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Same action as the menu item, plus closing the popup it was launched from.
    ''' </summary>
    Private Sub SimpleButtonAjouterParametreTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonAjouterParametreTest.Click
        AjouterParametreTest()
        PopupControlContainerAjouterUnParametre.HidePopup()
    End Sub


    Private Sub SimpleButtonAjouterPlageDeDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonAjouterPlageDeDate.Click

        ' Scans for the first row with an empty name, or else an empty value. Nothing is added
        ' while any row is incomplete, and that cell is focused instead.
        Dim blnParamettreVide As Boolean = False
        Dim intFocusRowHandle As Integer
        Dim strFocusColumn As String = "OPERATION_NAME"
        For Each dr As DataRow In DataTableParameters.Rows
            If dr("OPERATION_NAME").ToString() = "" Then
                blnParamettreVide = True
                strFocusColumn = "OPERATION_NAME"
                intFocusRowHandle = GridViewParameters.GetRowHandle(DataTableParameters.Rows.IndexOf(dr))
                Exit For
            ElseIf dr("OPERATION_VALUE").ToString() = "" Then
                blnParamettreVide = True
                strFocusColumn = "OPERATION_VALUE"
                intFocusRowHandle = GridViewParameters.GetRowHandle(DataTableParameters.Rows.IndexOf(dr))
                Exit For
            End If
        Next

        If blnParamettreVide = False Then

            ' Each date is added independently. If the start date already exists, message 51151 is
            ' shown and the end date is still added when missing.
            If DataTableParameters.Rows.Find("DATE DE DEBUT") Is Nothing Then
                Dim dr As DataRow
                dr = DataTableParameters.NewRow()
                dr("OPERATION_NAME") = "DATE DE DEBUT"
                ' The new row takes the date editor's displayed text, not a parsed date; the value
                ' editor's Leave check normalizes it later.
                dr("OPERATION_VALUE") = DateEditDateDeDebut.Text
                DataTableParameters.Rows.Add(dr)
                ' The row's index in the table is converted to a grid row handle so the new value
                ' cell can receive focus and edit.
                intFocusRowHandle = GridViewParameters.GetRowHandle(DataTableParameters.Rows.IndexOf(dr))
                SelectionnerLigneOuCellule(intFocusRowHandle, "OPERATION_VALUE")

                ' Re-running the change handlers refreshes dependent state; the value handler
                ' rebuilds txtEbicsParameters, here including the new row.
                Call RepositoryItemTextEditOperationName_EditValueChanged(New DevExpress.XtraEditors.TextEdit(), Nothing)
                Call RepositoryItemTextEditOperationValue_EditValueChanged(New DevExpress.XtraEditors.TextEdit(), Nothing)

            Else
                Alerte1.AlerteAfficherMessage(51151, "", "", "")
            End If

            If DataTableParameters.Rows.Find("DATE DE FIN") Is Nothing Then
                Dim dr As DataRow
                dr = DataTableParameters.NewRow()
                dr("OPERATION_NAME") = "DATE DE FIN"
                dr("OPERATION_VALUE") = DateEditDateDeFin.Text
                DataTableParameters.Rows.Add(dr)
                intFocusRowHandle = GridViewParameters.GetRowHandle(DataTableParameters.Rows.IndexOf(dr))
                SelectionnerLigneOuCellule(intFocusRowHandle, "OPERATION_VALUE")

                Call RepositoryItemTextEditOperationName_EditValueChanged(New DevExpress.XtraEditors.TextEdit(), Nothing)
                Call RepositoryItemTextEditOperationValue_EditValueChanged(New DevExpress.XtraEditors.TextEdit(), Nothing)

            Else
                Alerte1.AlerteAfficherMessage(51152, "", "", "")
            End If
        Else
            ' Message 51153 reports the incomplete row, and focus moves to its empty cell (name or
            ' value) for correction.
            Alerte1.AlerteAfficherMessage(51153, "", "", "")
            SelectionnerLigneOuCellule(intFocusRowHandle, strFocusColumn)
        End If

        ' The popup closes in every branch, whether rows were added or an alert was shown.
        PopupControlContainerAjouterUnParametre.HidePopup()

    End Sub

    ''' <summary>
    ''' Adds a single TEST row with value TRUE. It uses the same incomplete-row check as the date
    ''' range, and duplicates are refused with message 51154.
    ''' </summary>
    Private Sub AjouterParametreTest()
        Dim blnParamettreVide As Boolean = False
        Dim intFocusRowHandle As Integer
        Dim strFocusColumn As String = "OPERATION_NAME"
        For Each dr As DataRow In DataTableParameters.Rows
            If dr("OPERATION_NAME").ToString() = "" Then
                blnParamettreVide = True
                strFocusColumn = "OPERATION_NAME"
                intFocusRowHandle = GridViewParameters.GetRowHandle(DataTableParameters.Rows.IndexOf(dr))
                Exit For
            ElseIf dr("OPERATION_VALUE").ToString() = "" Then
                blnParamettreVide = True
                strFocusColumn = "OPERATION_VALUE"
                intFocusRowHandle = GridViewParameters.GetRowHandle(DataTableParameters.Rows.IndexOf(dr))
                Exit For
            End If
        Next

        If blnParamettreVide = False Then

            If DataTableParameters.Rows.Find("TEST") Is Nothing Then
                Dim dr As DataRow
                dr = DataTableParameters.NewRow()
                dr("OPERATION_NAME") = "TEST"
                dr("OPERATION_VALUE") = "TRUE"
                DataTableParameters.Rows.Add(dr)
                intFocusRowHandle = GridViewParameters.GetRowHandle(DataTableParameters.Rows.IndexOf(dr))
                SelectionnerLigneOuCellule(intFocusRowHandle, "OPERATION_VALUE")

                Call RepositoryItemTextEditOperationName_EditValueChanged(New DevExpress.XtraEditors.TextEdit(), Nothing)
                Call RepositoryItemTextEditOperationValue_EditValueChanged(New DevExpress.XtraEditors.TextEdit(), Nothing)

            Else
                Alerte1.AlerteAfficherMessage(51154, "", "", "")
            End If
        Else
            Alerte1.AlerteAfficherMessage(51153, "", "", "")
            SelectionnerLigneOuCellule(intFocusRowHandle, strFocusColumn)
        End If
    End Sub

#End Region

#Region "Focus"

    Private Sub SelectionnerLigneOuCellule(ByVal intRowHandleGVPP As Integer, Optional ByVal strNomColumnPP As String = "")
        ' Moving focus to the save button first takes it off the grid and any open cell editor
        ' before focus is placed again.
        btnEnregistrer.Focus()
        ' When the grid has no selected rows, only the button focus happens and the grid is left
        ' alone.
        If Not GridViewParameters.SelectedRowsCount = 0 Then
            GridViewParameters.FocusedRowHandle = intRowHandleGVPP
            If Not strNomColumnPP = "" Then
                ' A cell is selected only when a column name is given; otherwise just the row is
                ' focused.
                GridViewParameters.SelectCell(intRowHandleGVPP, GridViewParameters.Columns(strNomColumnPP))
            End If
            FocuserLaGrille(strNomColumnPP)
        End If


    End Sub

    ''' <summary>
    ''' Focuses the grid, optionally switches the focused column, then opens the editor on the
    ''' focused cell so typing starts immediately.
    ''' </summary>
    Private Sub FocuserLaGrille(Optional ByVal strNomColonne As String = "")

        GridViewParameters.Focus()
        If Not strNomColonne = "" Then
            GridViewParameters.FocusedColumn = GridViewParameters.Columns(strNomColonne)
        End If
        GridViewParameters.ShowEditor()
    End Sub

    Private Sub RepositoryItemTextEditOperationValue_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemTextEditOperationValue.Leave

        ' Validation runs only while the flag is set, and only on the start or end date rows.
        ' Other rows are handled by the edit-value-changed handler.
        If blnRepositoryItemTextEditOperationValueLeave Then
            If GridViewParameters.GetFocusedRowCellValue(GridViewParameters.Columns("OPERATION_NAME")).ToString() = "DATE DE DEBUT" OrElse _
            GridViewParameters.GetFocusedRowCellValue(GridViewParameters.Columns("OPERATION_NAME")).ToString() = "DATE DE FIN" Then
                Try
                    ' CDate throws on text that cannot be read as a date. The Catch then clears
                    ' the value, returns focus to the editor and shows message 51155.
                    Dim dateTime As DateTime = CDate(CType(sender, DevExpress.XtraEditors.TextEdit).EditValue)

                    If IsDate(dateTime) Then
                        ' A valid entry is rewritten as a short date string in the current
                        ' culture, so every date row holds the same format.
                        GridViewParameters.SetRowCellValue(GridViewParameters.FocusedRowHandle, "OPERATION_VALUE", dateTime.ToShortDateString())

                        ' Each row serializes as name;value;# in table order. A TEST row followed
                        ' by a DATE DE FIN row with value V gives "TEST;TRUE;#DATE DE FIN;V;#".
                        Dim strDataTableParameters As String = ""
                        For Each dr As DataRow In DataTableParameters.Rows
                            strDataTableParameters &= dr("OPERATION_NAME").ToString() & ";" & dr("OPERATION_VALUE").ToString() & ";#"
                        Next
                        txtEbicsParameters.Text = strDataTableParameters
                    Else
                        GridViewParameters.SetRowCellValue(GridViewParameters.FocusedRowHandle, "OPERATION_VALUE", "")
                        CType(sender, DevExpress.XtraEditors.TextEdit).Focus()
                        Alerte1.AlerteAfficherMessage(51155, "", "", "")
                    End If

                Catch ex As Exception
                    GridViewParameters.SetRowCellValue(GridViewParameters.FocusedRowHandle, "OPERATION_VALUE", "")
                    CType(sender, DevExpress.XtraEditors.TextEdit).Focus()
                    Alerte1.AlerteAfficherMessage(51155, "", "", "")
                End Try
            End If
        End If

    End Sub

    Private Sub RepositoryItemTextEditOperationName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemTextEditOperationName.Leave


        ' The name is rejected only when a different row already has it. Finding the focused row
        ' itself, or an empty name, passes.
        If Not DataTableParameters.Rows.Find(CType(sender, DevExpress.XtraEditors.TextEdit).Text) Is Nothing AndAlso _
        Not DataTableParameters.Rows.Find(CType(sender, DevExpress.XtraEditors.TextEdit).Text) Is GridViewParameters.GetDataRow(GridViewParameters.FocusedRowHandle) AndAlso _
        Not CType(sender, DevExpress.XtraEditors.TextEdit).Text = "" Then
            ' On a duplicate, the focused row's value is cleared but the typed name stays, and the
            ' editor keeps focus until the user changes it.
            GridViewParameters.SetRowCellValue(GridViewParameters.FocusedRowHandle, "OPERATION_VALUE", "")
            CType(sender, DevExpress.XtraEditors.TextEdit).Focus()
            MsgBox("Il existe déjà une ligne " & CType(sender, DevExpress.XtraEditors.TextEdit).Text)

        End If
    End Sub


    Private Sub RepositoryItemTextEditOperationValue_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemTextEditOperationValue.EditValueChanged
        Try
            ' Date rows are skipped here because their values are checked and written on Leave.
            If Not Convert.ToString(GridViewParameters.GetFocusedRowCellValue(GridViewParameters.Columns("OPERATION_NAME"))) = "DATE DE DEBUT" AndAlso _
            Not Convert.ToString(GridViewParameters.GetFocusedRowCellValue(GridViewParameters.Columns("OPERATION_NAME"))) = "DATE DE FIN" Then
                Dim RepositoryItemTextEdit As DevExpress.XtraEditors.TextEdit = CType(sender, DevExpress.XtraEditors.TextEdit)

                ' The cell is written only when TurboDLL.General.TransformeCStr of the text is not
                ' empty, so an empty edit never overwrites the stored value.
                If Not TurboDLL.General.TransformeCStr(RepositoryItemTextEdit.Text, False, True) = "" Then
                    GridViewParameters.SetRowCellValue(GridViewParameters.FocusedRowHandle, "OPERATION_VALUE", RepositoryItemTextEdit.Text)
                End If

                ' The serialization is rebuilt on every change, so txtEbicsParameters follows each
                ' keystroke for non-date rows.
                Dim strDataTableParameters As String = ""
                For Each dr As DataRow In DataTableParameters.Rows
                    strDataTableParameters &= dr("OPERATION_NAME").ToString() & ";" & dr("OPERATION_VALUE").ToString() & ";#"
                Next
                txtEbicsParameters.Text = strDataTableParameters
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Resizes the form to fit the selected tab. The form is always the tab control plus 250:
    ''' 0+250, 218+250=468, 246+250=496, 189+250=439.
    ''' </summary>
    Private Sub KryptonNavigatorEbics_KryptonNavigatorEbics_SelectedPageChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        If XTCOperation.SelectedTabPage Is XTPAucun Then
            XTCOperation.Height = 0
            Me.Height = 250
        ElseIf XTCOperation.SelectedTabPage Is XTPEBICS Then
            ' The EBICS tab grows with its country tab: 54+164=218 for Germany and 82+164=246 for
            ' France. Any other country page leaves the heights unchanged.
            If XTCEBICSPays.SelectedTabPage Is XTPAllemagne Then
                XTCEBICSPays.Height = 54
                XTCOperation.Height = 218
                Me.Height = 468
            ElseIf XTCEBICSPays.SelectedTabPage Is XTPFrance Then
                XTCEBICSPays.Height = 82
                XTCOperation.Height = 246
                Me.Height = 496
            End If
        ElseIf XTCOperation.SelectedTabPage Is XTPETEBAC3 Then
            XTCOperation.Height = 189
            Me.Height = 439
        ElseIf XTCOperation.SelectedTabPage Is XTPFTP Then
            XTCOperation.Height = 189
            Me.Height = 439
        ElseIf XTCOperation.SelectedTabPage Is XTPSWIFTNet Then
            XTCOperation.Height = 189
            Me.Height = 439
        End If
    End Sub

    Private Sub subSWIFTNetAffichageContenuXTPSWIFTNet()

        ' The layout depends on strSensOperation; any value other than "A" or "R" leaves it
        ' unchanged.
        Select Case strSensOperation

            ' For outgoing ("A"), the file info fields and the second tab page are shown, and the
            ' split controls are hidden.
            Case "A"
                XtraTabPage2.PageVisible = True
                txtSWIFTNetFileInfo.Visible = True
                lblFileInfo.Visible = True
                chkSWIFTNetDecoupage.Visible = False
                cboSWIFTNetTailleOperation.Visible = False
                chkSWIFTNetDecoupage.Location = New System.Drawing.Point(7, 61)
                cboSWIFTNetTailleOperation.Location = New System.Drawing.Point(113, 60)

            ' For return ("R"), the file info fields are hidden and the split controls are shown
            ' 24 pixels higher (61 to 37, 60 to 36), taking the freed space.
            Case "R"
                XtraTabPage2.PageVisible = False
                txtSWIFTNetFileInfo.Visible = False
                lblFileInfo.Visible = False
                chkSWIFTNetDecoupage.Visible = True
                cboSWIFTNetTailleOperation.Visible = True
                chkSWIFTNetDecoupage.Location = New System.Drawing.Point(7, 37)
                cboSWIFTNetTailleOperation.Location = New System.Drawing.Point(113, 36)

        End Select
    End Sub

#End Region

#End Region

End Class
