' Event handlers for the operation form: the add-parameter drop-down, the EBICS parameter grid,
' the start/end time pickers, the file-name check and the SWIFTNet file-size combo. The
' drop-down's content depends on the transfer direction read from cboSensOperation. Edits in the
' parameter grid are serialised into txtEbicsParameters. The time pickers share blndtm and the two
' saved-text fields, so each Changing/Changed pair must run in order. The SWIFTNet size can be
' derived from the selected request type whenever splitting is enabled and _blnActiverEvenement is
' set.
Imports TurboDLL
Imports EbicsSecurityClientNet
Imports BouncyCastle.Crypto
Imports EbicsSecurityClientNet.Objects
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports SuiteEntreprise.CommandeDeControles
Imports SuiteEntreprise.Formulaire

Partial Public Class FormOperation
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Direction "R" gets the parameter popup container, with both date editors reset to today.
    ''' Direction "A" gets a new popup menu holding the two bar items. The previous drop-down is
    ''' disposed only if it was itself a PopupMenu, so the shared popup container is never disposed
    ''' here. Any other direction leaves the drop-down unchanged.
    ''' </summary>
    Private Sub DropDownButtonAjouterParametre_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DropDownButtonAjouterParametre.Enter
        If TurboDLL.General.TransformeCStr(cboSensOperation.GetColumnValue("SENS_TRANSFERT")) = "R" Then
            Me.DropDownButtonAjouterParametre.DropDownControl = Me.PopupControlContainerAjouterUnParametre
            Me.DateEditDateDeDebut.DateTime = Today
            Me.DateEditDateDeFin.DateTime = Today
        ElseIf TurboDLL.General.TransformeCStr(cboSensOperation.GetColumnValue("SENS_TRANSFERT")) = "A" Then
            ' Create a popup menu.
            Dim pmDropDown As New DevExpress.XtraBars.PopupMenu()

            ' Add items to the popup menu. 
            pmDropDown.AddItem(Me.BarButtonItemAjouterParametreTest)
            pmDropDown.AddItem(Me.BarButtonItemAjouterParametreABlanc)

            Dim pmAncien As DevExpress.XtraBars.PopupMenu = TryCast(Me.DropDownButtonAjouterParametre.DropDownControl, DevExpress.XtraBars.PopupMenu)
            Me.DropDownButtonAjouterParametre.DropDownControl = pmDropDown
            If pmAncien IsNot Nothing Then pmAncien.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Hovering switches both buttons to the skin look. MouseLeave restores the flat, non-default
    ''' look, so the pair behaves as a hover highlight.
    ''' </summary>
    Private Sub DropDownButtonAjouterParametre_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DropDownButtonAjouterParametre.MouseEnter, btnSupprimerProfil.MouseEnter
        CType(sender, DevExpress.XtraEditors.SimpleButton).LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        CType(sender, DevExpress.XtraEditors.SimpleButton).LookAndFeel.UseDefaultLookAndFeel = True
    End Sub

    Private Sub DropDownButtonAjouterParametre_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DropDownButtonAjouterParametre.MouseLeave, btnSupprimerProfil.MouseLeave
        CType(sender, DevExpress.XtraEditors.SimpleButton).LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        CType(sender, DevExpress.XtraEditors.SimpleButton).LookAndFeel.UseDefaultLookAndFeel = False
    End Sub

    Private Sub DropDownButtonAjouterParametre_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DropDownButtonAjouterParametre.Click
        ' Clicking the button body also opens the drop-down, not only the arrow.
        DropDownButtonAjouterParametre.ShowDropDown()
    End Sub

    ''' <summary>
    ''' Lets the user type a file format that is not in the list. The typed text is added to
    ''' DataTableFileFormat as a new row with an empty second column. Rows.Find needs a primary key
    ''' on that table. Any exception, including one from Find, is swallowed and the combo is left as
    ''' it was.
    ''' </summary>
    Private Sub cboEbicsFranceFileFormat_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEbicsFranceFileFormat.Leave
        Try
            strFileFormat = CType(sender, DevExpress.XtraEditors.LookUpEdit).Text
            If strFileFormat = "" Then Exit Sub
            If Me.DataTableFileFormat.Rows.Find(strFileFormat) Is Nothing Then
                Me.DataTableFileFormat.Rows.Add(strFileFormat, "")
                ' Reassigning ItemIndex to its current value makes the combo reselect after the
                ' row is added.
                intFileFormat = Me.cboEbicsFranceFileFormat.ItemIndex
                Me.cboEbicsFranceFileFormat.ItemIndex = intFileFormat
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' The rows named DATE DE DEBUT and DATE DE FIN keep a fixed name: entering the name column on
    ''' them makes it read-only, and any other row makes it editable again. If the cell value is
    ''' Nothing, ToString throws, the exception is swallowed and AllowEdit keeps its previous state.
    ''' </summary>
    Private Sub GridViewParameters_FocusedColumnChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles GridViewParameters.FocusedColumnChanged
        Try
            If CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).FocusedColumn.FieldName = "OPERATION_NAME" Then
                If Me.GridViewParameters.GetFocusedRowCellValue(GridViewParameters.Columns("OPERATION_NAME")).ToString = "DATE DE DEBUT" OrElse Me.GridViewParameters.GetFocusedRowCellValue(GridViewParameters.Columns("OPERATION_NAME")).ToString = "DATE DE FIN" Then
                    colOPERATION_NAME.OptionsColumn.AllowEdit = False
                Else
                    colOPERATION_NAME.OptionsColumn.AllowEdit = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Repeats the column-change rule when the focused row changes while the name column stays
    ''' focused, so moving vertically onto a date row also locks it.
    ''' </summary>
    Private Sub GridViewParameters_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewParameters.FocusedRowChanged
        Try
            If CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).FocusedColumn.FieldName = "OPERATION_NAME" Then
                If Me.GridViewParameters.GetFocusedRowCellValue(GridViewParameters.Columns("OPERATION_NAME")).ToString = "DATE DE DEBUT" OrElse Me.GridViewParameters.GetFocusedRowCellValue(GridViewParameters.Columns("OPERATION_NAME")).ToString = "DATE DE FIN" Then
                    colOPERATION_NAME.OptionsColumn.AllowEdit = False
                Else
                    colOPERATION_NAME.OptionsColumn.AllowEdit = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RepositoryItemTextEditOperationName_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemTextEditOperationName.EditValueChanged
        Dim TextEdit As DevExpress.XtraEditors.TextEdit = CType(sender, DevExpress.XtraEditors.TextEdit)
        If TurboDLL.General.TransformeCStr(TextEdit.Text) <> "" Then
            ' Empty text is not written back, so clearing the editor does not blank the stored
            ' name.
            Me.GridViewParameters.SetRowCellValue(Me.GridViewParameters.FocusedRowHandle, "OPERATION_NAME", TextEdit.Text)
        End If

        ' Rebuilds the serialised parameter list from every row as name;value;#. For example, rows
        ' (A,1) and (B,2) give "A;1;#B;2;#", and an empty table gives an empty string.
        Dim str As String = ""
        For Each dataRow As DataRow In Me.DataTableParameters.Rows
            str = str & dataRow("OPERATION_NAME").ToString & ";" & dataRow("OPERATION_VALUE").ToString & ";#"
        Next
        Me.txtEbicsParameters.Text = str

    End Sub

    ''' <summary>
    ''' Moves focus to the first relevant editor of the selected tab: the file format for EBICS, the
    ''' operation size for ETEBAC3, nothing for the others.
    ''' </summary>
    Private Sub KryptonNavigatorOperation_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If XTCOperation.SelectedTabPage Is XTPEBICS Then
            Me.cboEbicsFranceFileFormat.Focus()
        ElseIf XTCOperation.SelectedTabPage Is XTPAucun Then
        ElseIf XTCOperation.SelectedTabPage Is XTPETEBAC3 Then
            Me.cboTailleOperation.Focus()
        ElseIf XTCOperation.SelectedTabPage Is XTPFTP Then
        ElseIf XTCOperation.SelectedTabPage Is XTPSWIFTNet Then
        End If
    End Sub

    Private Sub dtmDebut_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtmDebut.EditValueChanged
        If Me.radioHoraireOui.Checked Then
            ' Times are compared as strings, so the order is lexical. "09:00" >= "08:30" holds,
            ' which is only correct for same-format, zero-padded text. An equal or later start is
            ' rejected by restoring the text saved in the Changing handler.
            If dtmDebut.Text >= dtmFin.Text Then
                ' Clearing blndtm makes the Changing event raised by the revert skip saving, so
                ' the rejected value never overwrites the saved one.
                blndtm = False
                dtmDebut.EditValue = strDateDebutAvant
            End If
        End If
    End Sub

    Private Sub dtmFin_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtmFin.EditValueChanged
        If Me.radioHoraireOui.Checked Then
            If dtmDebut.Text >= dtmFin.Text Then
                blndtm = False
                ' Same rule as the start editor: an end at or before the start is rolled back to
                ' the saved text.
                dtmFin.EditValue = strDateFinAvant
            End If
        End If
    End Sub

    Private Sub dtmDebut_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles dtmDebut.EditValueChanging
        ' Snapshots both times before every user edit so the Changed handlers can roll back either
        ' one. When blndtm is false, the edit is one of their own reverts and the snapshot is
        ' kept. The flag is then re-armed for the next edit.
        If blndtm Then
            If Me.radioHoraireOui.Checked Then
                strDateDebutAvant = dtmDebut.Text
                strDateFinAvant = dtmFin.Text
            End If
        End If
        blndtm = True
    End Sub

    Private Sub dtmFin_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles dtmFin.EditValueChanging
        If blndtm Then
            If Me.radioHoraireOui.Checked Then
                strDateDebutAvant = dtmDebut.Text
                strDateFinAvant = dtmFin.Text
            End If
        End If
        blndtm = True
    End Sub

    Function nomFichierValide() As Boolean
        ' Only return ("RETOUR") operations reject wildcard characters in the file name; every
        ' other direction accepts any name.
        If cboSensOperation.Text = "RETOUR" Then
            If Me.txtNomFichier.Text.Contains("*") OrElse Me.txtNomFichier.Text.Contains("?") Then
                Return False
            End If
        End If
        Return True
    End Function

    Private Sub XTCOperation_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XTCOperation.SelectedPageChanged
        RedimensionnerForm()
    End Sub

#Region "SWIFTNet"

    Sub subSWIFTNetRemplirCboTailleFichier()
        ' Acts as a fill-once guard: when more than one item is present the five sizes are not
        ' added again.
        If cboSWIFTNetTailleOperation.Items.Count > 1 Then Exit Sub
        cboSWIFTNetTailleOperation.Items.Add("120")
        cboSWIFTNetTailleOperation.Items.Add("240")
        cboSWIFTNetTailleOperation.Items.Add("320")
        cboSWIFTNetTailleOperation.Items.Add("560")
        cboSWIFTNetTailleOperation.Items.Add("720")
    End Sub

    Private Sub chkSWIFTNetDecoupage_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSWIFTNetDecoupage.CheckedChanged
        If Not _blnActiverEvenement Then Exit Sub

        ' The size combo is usable only while splitting is checked. The size is then refreshed
        ' from the request type, which does nothing when the combo is disabled.
        cboSWIFTNetTailleOperation.Enabled = chkSWIFTNetDecoupage.Checked

        subSWIFTNetRemplirCboTailleFichier()

        ' Ajuste automatiquement la valeur du type de requete en fonction du type de requete sélectionné
        subSWIFTNetChangementTailleFichier()
    End Sub

    ''' <summary>
    ''' Reads the size as the three characters after "cfonb" in the request type. For example,
    ''' "x.cfonb240" gives Mid = "cfonb240", then Right(3) = "240", then 240. "cfonb1200" gives 120,
    ''' because only three digits are taken. A non-numeric or empty suffix gives 0. If "cfonb" is
    ''' absent, InStr returns 0 and Mid throws. A Nothing EditValue also throws. Both exceptions are
    ''' caught, so every failure yields 0.
    ''' </summary>
    Private Function fctSWIFTNetRecupererTailleFromRequestType() As Integer
        Try
            Dim requestType As String
            Dim tailleFichier As String

            Const ExtensionSWIFTNet As String = "cfonb"

            Dim taille As Integer = 0

            requestType = cboSWIFTNetRequestType.EditValue.ToString
            tailleFichier = Mid(requestType, InStr(requestType, ExtensionSWIFTNet), ExtensionSWIFTNet.Length + 3)

            If InStr(tailleFichier.ToLower, ExtensionSWIFTNet) Then
                If Not Strings.Right(tailleFichier, tailleFichier.Length - ExtensionSWIFTNet.Length) = "" And IsNumeric(Strings.Right(tailleFichier, tailleFichier.Length - ExtensionSWIFTNet.Length)) Then
                    taille = CInt(Strings.Right(tailleFichier, tailleFichier.Length - ExtensionSWIFTNet.Length))
                    Return taille
                Else
                    Return 0
                End If
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Sub subSWIFTNetChangementTailleFichier()
        If cboSWIFTNetTailleOperation.Enabled Then
            Dim tailleOperation As Integer = fctSWIFTNetRecupererTailleFromRequestType()
            ' Zero means no size could be derived, so the user's current choice is kept.
            If tailleOperation <> 0 Then
                cboSWIFTNetTailleOperation.Text = tailleOperation
            End If
        End If
    End Sub

    Private Sub cboSWIFTNetRequestType_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSWIFTNetRequestType.EditValueChanged
        If Not _blnActiverEvenement Then Exit Sub

        ' Only direction "R" derives the size from the request type.
        Select Case strSensOperation
            Case "R"
                ' Ajuste automatiquement la valeur du type de requete en fonction du type de requete sélectionné
                subSWIFTNetChangementTailleFichier()
        End Select
    End Sub


#End Region

    Private Sub SimpleButtonAjoutParametreABlanc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButtonAjoutParametreABlanc.Click
        Dim blnAjouter As Boolean = False
        Dim intPosition As Integer
        Dim column As String = "OPERATION_NAME"
        ' Scans for the first row with an empty name or, failing that, an empty value. Such a row
        ' is shown to the user instead of adding another blank one. GetRowHandle maps the
        ' data-table index to the grid's row handle, which can differ when the grid is sorted.
        For Each dataRow As DataRow In Me.DataTableParameters.Rows
            If dataRow("OPERATION_NAME").ToString = "" Then
                blnAjouter = True
                column = "OPERATION_NAME"
                intPosition = Me.GridViewParameters.GetRowHandle(Me.DataTableParameters.Rows.IndexOf(dataRow))
                Exit For
            ElseIf dataRow("OPERATION_VALUE").ToString = "" Then
                blnAjouter = True
                column = "OPERATION_VALUE"
                intPosition = Me.GridViewParameters.GetRowHandle(Me.DataTableParameters.Rows.IndexOf(dataRow))
                Exit For
            End If
        Next

        If blnAjouter = False Then
            ' Find("") looks up an empty primary key. A new blank row is added only when none
            ' exists, and its name cell is then focused.
            If Me.DataTableParameters.Rows.Find("") Is Nothing Then
                Dim dtrNewLigne As DataRow = Me.DataTableParameters.NewRow
                dtrNewLigne("OPERATION_NAME") = ""
                dtrNewLigne("OPERATION_VALUE") = ""
                Me.DataTableParameters.Rows.Add(dtrNewLigne)
                intPosition = Me.GridViewParameters.GetRowHandle(Me.DataTableParameters.Rows.IndexOf(dtrNewLigne))
                SelectionnerLigneOuCellule(intPosition, "OPERATION_NAME")
            Else
                ' In this branch intPosition was never assigned, so the selection falls back to
                ' row handle 0 and the name column.
                Dim msgResultat As MsgBoxResult = AlerteAfficherMessage(5910, "", "", "")
                SelectionnerLigneOuCellule(intPosition, column)
            End If
        Else
            Dim msgResultat As MsgBoxResult = AlerteAfficherMessage(5910, "", "", "")
            SelectionnerLigneOuCellule(intPosition, column)
        End If

        ' The popup is hidden whether a row was added or a warning was shown.
        Me.PopupControlContainerAjouterUnParametre.HidePopup()
    End Sub

End Class
