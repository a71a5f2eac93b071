' Drives the profile add/edit form's rights and SQL Server sections. Ticking administrator rights
' locks several other options, and the module checkboxes and the RadioGroupSelectionGroupe preset
' are kept in step in both directions. Selection in the company/account grid is managed by hand on
' mouse down, so a company row and its account rows share one SOC_CODE and move together. The
' connection test and the migration both pack their inputs into a clsArgs on the UI thread and
' hand it to BackgroundWorker1. DoWork then sends text back through ReportProgress,
' ProgressChanged appends it to SQLServer_rtbResult, and RunWorkerCompleted hides the progress bar
' and writes the closing separator.
Imports System.ComponentModel
Imports TurboDLL

Partial Public Class FormAjoutModifProfils
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Checking administrator rights clears and disables the company lock and client-access boxes
    ''' and makes sure chxSociete can be used. Unchecking re-enables client access. The company lock
    ''' then becomes usable only if DataTableListeSocCompte has at least one row.
    ''' </summary>
    Private Sub chxDroitsAdministrateur_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chxDroitsAdministrateur.CheckedChanged

        If chxDroitsAdministrateur.Checked Then
            chkVerrouSociete.Checked = False
            chkVerrouSociete.Enabled = False
            chxActiverAccesGestionClients.Checked = False
            chxActiverAccesGestionClients.Enabled = False
            If Not (chxSociete.Enabled) Then
                chxSociete.Enabled = True
            End If
        Else
            chxActiverAccesGestionClients.Enabled = True
            ' In this Else branch chxDroitsAdministrateur is unchecked, so only
            ' gblnAccesParametrageAdmin decides whether chxSociete is cleared and disabled or
            ' enabled again.
            If gblnAccesParametrageAdmin AndAlso Not chxDroitsAdministrateur.Checked Then
                chxSociete.Checked = False
                chxSociete.Enabled = False
            Else
                If Not (chxSociete.Enabled) Then
                    chxSociete.Enabled = True
                End If
            End If

            ' With zero rows there is nothing to lock to, so the lock checkbox stays disabled.
            If DataTableListeSocCompte.Rows.Count = 0 Then
                chkVerrouSociete.Enabled = False
            Else
                chkVerrouSociete.Enabled = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Applies the radio preset to the module checkboxes. "PERSO" returns at once, so a custom mix
    ''' is never overwritten. "AUCUN_MODULE" unchecks, and any other value, such as "TOUS_MODULES",
    ''' checks.
    ''' </summary>
    Private Sub RadioGroupSelectionGroupe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioGroupSelectionGroupe.SelectedIndexChanged
        Dim blnValue As Boolean = True

        If TransformeCStr(RadioGroupSelectionGroupe.EditValue) = "PERSO" Then
            Exit Sub
        End If

        If TransformeCStr(RadioGroupSelectionGroupe.EditValue) = "AUCUN_MODULE" Then
            blnValue = False
        End If

        ' Disabled boxes keep their state, which matches IsChecked treating them as neutral when
        ' the preset is recomputed.
        If chxPortefeuille.Enabled Then chxPortefeuille.Checked = blnValue
        If chxEuroPrelevementsSEPA.Enabled Then chxEuroPrelevementsSEPA.Checked = blnValue
        If chxEuroPrelevementsSEPAB2b.Enabled Then chxEuroPrelevementsSEPAB2b.Checked = blnValue
        If chxSEPAmailRUBIS.Enabled Then chxSEPAmailRUBIS.Checked = blnValue
        If chxEuroVirementsSEPA.Enabled Then chxEuroVirementsSEPA.Checked = blnValue
        If chxOperationSWIFT.Enabled Then chxOperationSWIFT.Checked = blnValue
        If chxPrelevements.Enabled Then chxPrelevements.Checked = blnValue
        If chxReleve.Enabled Then chxReleve.Checked = blnValue
        If chxSociete.Enabled Then chxSociete.Checked = blnValue
        If chxTransmission.Enabled Then chxTransmission.Checked = blnValue
        If chxVirements.Enabled Then chxVirements.Checked = blnValue
        If chxVirInt.Enabled Then chxVirInt.Checked = blnValue

        ' These three are set without an Enabled test. The shared handler below enables them only
        ' when chxReleve is checked and enabled.
        chxRapprochement.Checked = blnValue
        chxVirEqui.Checked = blnValue
        chxPlacementExcedent.Checked = blnValue

    End Sub

    ''' <summary>
    ''' Shared handler for the twelve module checkboxes. First the three chxReleve-dependent boxes
    ''' follow chxReleve, then the radio group is recomputed from the current state. Example: if
    ''' only chxSociete is disabled and the other eleven are checked, the first test passes and the
    ''' preset becomes "TOUS_MODULES". With one of them unchecked, neither test passes and the
    ''' preset becomes "PERSO".
    ''' </summary>
    Private Sub chxPortefeuille_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chxPortefeuille.CheckedChanged, chxVirements.CheckedChanged, chxPrelevements.CheckedChanged, chxOperationSWIFT.CheckedChanged, chxEuroVirementsSEPA.CheckedChanged, chxEuroPrelevementsSEPA.CheckedChanged, chxReleve.CheckedChanged, chxSociete.CheckedChanged, chxTransmission.CheckedChanged, chxVirInt.CheckedChanged, chxEuroPrelevementsSEPAB2b.CheckedChanged, chxSEPAmailRUBIS.CheckedChanged

        chxPlacementExcedent.Enabled = (chxReleve.Checked AndAlso chxReleve.Enabled)
        chxRapprochement.Enabled = (chxReleve.Checked AndAlso chxReleve.Enabled)
        chxVirEqui.Enabled = (chxReleve.Checked AndAlso chxReleve.Enabled)

        ' Uses IsChecked with its default, so a disabled box counts as checked. If all twelve are
        ' disabled, this branch wins.
        If IsChecked(chxPortefeuille) AndAlso IsChecked(chxEuroPrelevementsSEPA) AndAlso IsChecked(chxEuroVirementsSEPA) AndAlso IsChecked(chxPrelevements) AndAlso IsChecked(chxReleve) AndAlso IsChecked(chxSociete) AndAlso IsChecked(chxTransmission) AndAlso IsChecked(chxVirements) AndAlso IsChecked(chxVirInt) AndAlso IsChecked(chxOperationSWIFT) AndAlso IsChecked(chxEuroPrelevementsSEPAB2b) AndAlso IsChecked(chxSEPAmailRUBIS) Then
            RadioGroupSelectionGroupe.EditValue = "TOUS_MODULES"
        ElseIf Not IsChecked(chxPortefeuille, True) AndAlso Not IsChecked(chxEuroPrelevementsSEPA, True) AndAlso Not IsChecked(chxEuroVirementsSEPA, True) AndAlso Not IsChecked(chxPrelevements, True) AndAlso Not IsChecked(chxReleve, True) AndAlso Not IsChecked(chxSociete, True) AndAlso Not IsChecked(chxTransmission, True) AndAlso Not IsChecked(chxVirements, True) AndAlso Not IsChecked(chxVirInt, True) AndAlso Not IsChecked(chxOperationSWIFT, True) AndAlso Not IsChecked(chxEuroPrelevementsSEPAB2b, True) AndAlso Not IsChecked(chxSEPAmailRUBIS, True) Then
            RadioGroupSelectionGroupe.EditValue = "AUCUN_MODULE"
        Else
            RadioGroupSelectionGroupe.EditValue = "PERSO"
        End If
    End Sub

    ''' <summary>
    ''' Shared by the user name and password boxes. A typed character is kept only if it is a dot, a
    ''' letter or digit, whitespace or backspace. Setting Handled to True drops anything else, so
    ''' "@" or "-" never reach the text.
    ''' </summary>
    Private Sub txtNomUtilisateur_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNomUtilisateur.KeyPress, txtMDP.KeyPress

        If Not (e.KeyChar = "." OrElse Char.IsLetterOrDigit(e.KeyChar) OrElse Char.IsWhiteSpace(e.KeyChar) OrElse e.KeyChar = vbBack) Then
            'Theses Char aren't denied : . letter number space BackSpace
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub

    ''' <summary>
    ''' Runs SelectionnerListeSocCompte on the first focus change after blnLoad is set, and only for
    ''' non-administrators. blnLoad is reset in both cases, so later focus changes do nothing here.
    ''' </summary>
    Private Sub gvProfilListeSocCompte_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvProfilListeSocCompte.FocusedRowChanged

        If blnLoad Then
            If Not chxDroitsAdministrateur.Checked Then
                SelectionnerListeSocCompte()
            End If

            blnLoad = False
        End If

    End Sub

    ''' <summary>
    ''' Swallows double clicks so the grid's own handling cannot change selection. Selection changes
    ''' only through the MouseDown handler below.
    ''' </summary>
    Private Sub gcProfilListeSocCompte_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gcProfilListeSocCompte.DoubleClick

        TryCast(e, DevExpress.Utils.DXMouseEventArgs).Handled = True

    End Sub

    ''' <summary>
    ''' Replaces the grid's built-in selection with a toggle driven by SOC_CODE. While the company
    ''' lock is unchecked, every click is swallowed and the selection cannot change. Clicks that hit
    ''' no data row (negative row handle) return without Handled and are left to the grid's default
    ''' handling.
    ''' </summary>
    Private Sub gcProfilListeSocCompte_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gcProfilListeSocCompte.MouseDown

        If Not chkVerrouSociete.Checked Then
            TryCast(e, DevExpress.Utils.DXMouseEventArgs).Handled = True
            Exit Sub
        End If

        If gvProfilListeSocCompte.CalcHitInfo(e.Location).RowHandle < 0 Then Exit Sub

        Dim intRowHandle As Integer
        Dim intSocCode As Integer
        Dim blnSelectionner As Boolean
        Dim blnDeselectionner As Boolean

        ' The SOC_CODE of the clicked row is the key used to find the company row and its
        ' accounts.
        intSocCode = CInt(gvProfilListeSocCompte.GetRowCellValue(gvProfilListeSocCompte.CalcHitInfo(e.Location).RowHandle, "SOC_CODE"))

        blnSelectionner = True
        blnDeselectionner = False

        ' On a company row, the scan sets blnSelectionner False if any row sharing the code is
        ' unselected. Example: company 12 with two accounts, one of them unselected: the click
        ' selects all three rows. A second click finds all three selected and unselects them.
        If gvProfilListeSocCompte.GetRowCellValue(gvProfilListeSocCompte.CalcHitInfo(e.Location).RowHandle, "TYPE").ToString = "Société" Then

            For intRowHandle = 0 To CType(gvProfilListeSocCompte.DataSource, DataView).Table.Rows.Count - 1

                ' Rows whose SOC_CODE text is not numeric are skipped, which keeps the CInt below
                ' from failing on empty cells.
                If IsNumeric(gvProfilListeSocCompte.GetRowCellDisplayText(gvProfilListeSocCompte.GetRowHandle(intRowHandle), "SOC_CODE")) Then

                    If intSocCode = CInt(gvProfilListeSocCompte.GetRowCellValue(gvProfilListeSocCompte.GetRowHandle(intRowHandle), "SOC_CODE")) Then
                        If Not gvProfilListeSocCompte.IsRowSelected(gvProfilListeSocCompte.GetRowHandle(intRowHandle)) Then
                            blnSelectionner = False
                        End If

                    End If
                End If
            Next
        Else
            ' An account row skips the company scan and is toggled on its own in the last branch.
            blnSelectionner = False
            blnDeselectionner = True
        End If

        ' Here blnSelectionner True means every row with this code was already selected, so the
        ' Else branch deselects them. False selects the ones still missing.
        If Not blnDeselectionner Then
            If Not blnSelectionner Then
                For intRowHandle = 0 To CType(gvProfilListeSocCompte.DataSource, DataView).Table.Rows.Count - 1
                    If IsNumeric(gvProfilListeSocCompte.GetRowCellDisplayText(gvProfilListeSocCompte.GetRowHandle(intRowHandle), "SOC_CODE")) Then
                        If Not gvProfilListeSocCompte.IsRowSelected(gvProfilListeSocCompte.GetRowHandle(intRowHandle)) Then
                            If intSocCode = CInt(gvProfilListeSocCompte.GetRowCellValue(gvProfilListeSocCompte.GetRowHandle(intRowHandle), "SOC_CODE")) Then
                                gvProfilListeSocCompte.SelectRow(gvProfilListeSocCompte.GetRowHandle(intRowHandle))
                                MAJImage(gvProfilListeSocCompte.GetRowHandle(intRowHandle))
                            End If
                        End If
                    End If
                Next
            Else
                For intRowHandle = 0 To CType(gvProfilListeSocCompte.DataSource, DataView).Table.Rows.Count - 1

                    If IsNumeric(gvProfilListeSocCompte.GetRowCellValue(gvProfilListeSocCompte.GetRowHandle(intRowHandle), "SOC_CODE")) Then
                        If gvProfilListeSocCompte.IsRowSelected(gvProfilListeSocCompte.GetRowHandle(intRowHandle)) Then
                            If intSocCode = CInt(gvProfilListeSocCompte.GetRowCellValue(gvProfilListeSocCompte.GetRowHandle(intRowHandle), "SOC_CODE")) Then
                                gvProfilListeSocCompte.UnselectRow(gvProfilListeSocCompte.GetRowHandle(intRowHandle))
                                MAJImage(gvProfilListeSocCompte.GetRowHandle(intRowHandle))
                            End If
                        End If
                    End If
                Next
            End If
        Else
            ' Toggling an account row, then updating its company row so that it stays selected
            ' exactly while at least one of its accounts is selected.
            If gvProfilListeSocCompte.IsRowSelected(gvProfilListeSocCompte.CalcHitInfo(e.Location).RowHandle) Then
                gvProfilListeSocCompte.UnselectRow(gvProfilListeSocCompte.CalcHitInfo(e.Location).RowHandle)
                MAJImage(gvProfilListeSocCompte.CalcHitInfo(e.Location).RowHandle)

                ' After unselecting, looks for another selected non-company row with the same
                ' SOC_CODE. Example: accounts A and B of company 12 selected. Unselecting A finds
                ' B, so the company stays selected. Unselecting B finds none, so the company row
                ' is unselected.
                Dim existe As Boolean = False
                Dim intRow As Integer

                For Each intRowHandle In gvProfilListeSocCompte.GetSelectedRows()
                    If Not gvProfilListeSocCompte.GetRowCellDisplayText(intRowHandle, "TYPE") = "Société" Then
                        ' DirectCast needs the SOC_CODE cell to hold a boxed Integer; a value of
                        ' another type throws InvalidCastException.
                        If DirectCast(gvProfilListeSocCompte.GetRowCellValue(gvProfilListeSocCompte.CalcHitInfo(e.Location).RowHandle, "SOC_CODE"), Integer) = DirectCast(gvProfilListeSocCompte.GetRowCellValue(intRowHandle, "SOC_CODE"), Integer) Then
                            existe = True
                            Exit For
                        End If
                    End If
                Next

                If Not existe Then

                    For intRow = 0 To CType(gvProfilListeSocCompte.DataSource, DataView).Table.Rows.Count - 1
                        If gvProfilListeSocCompte.GetRowCellDisplayText(gvProfilListeSocCompte.GetRowHandle(intRow), "TYPE") = "Société" Then
                            If DirectCast(gvProfilListeSocCompte.GetRowCellValue(gvProfilListeSocCompte.GetRowHandle(intRow), "SOC_CODE"), Integer) = DirectCast(gvProfilListeSocCompte.GetRowCellValue(gvProfilListeSocCompte.CalcHitInfo(e.Location).RowHandle, "SOC_CODE"), Integer) Then
                                gvProfilListeSocCompte.UnselectRow(gvProfilListeSocCompte.GetRowHandle(intRow))
                                MAJImage(gvProfilListeSocCompte.GetRowHandle(intRow))
                            End If
                        End If
                    Next

                Else

                    ' Some account of this company is still selected, so its company row is
                    ' selected again.
                    For intRow = 0 To CType(gvProfilListeSocCompte.DataSource, DataView).Table.Rows.Count - 1
                        If gvProfilListeSocCompte.GetRowCellDisplayText(gvProfilListeSocCompte.GetRowHandle(intRow), "TYPE") = "Société" Then
                            If DirectCast(gvProfilListeSocCompte.GetRowCellValue(gvProfilListeSocCompte.GetRowHandle(intRow), "SOC_CODE"), Integer) = DirectCast(gvProfilListeSocCompte.GetRowCellValue(gvProfilListeSocCompte.CalcHitInfo(e.Location).RowHandle, "SOC_CODE"), Integer) Then
                                gvProfilListeSocCompte.SelectRow(gvProfilListeSocCompte.GetRowHandle(intRow))
                                MAJImage(gvProfilListeSocCompte.GetRowHandle(intRow))
                            End If
                        End If
                    Next

                End If
            Else
                ' The clicked account is selected first. The scan below then finds that row
                ' itself, since it is now selected and not a company row, so existe ends True and
                ' the company row is selected along with it.
                gvProfilListeSocCompte.SelectRow(gvProfilListeSocCompte.CalcHitInfo(e.Location).RowHandle)
                MAJImage(gvProfilListeSocCompte.CalcHitInfo(e.Location).RowHandle)

                Dim existe As Boolean = False
                Dim intRow As Integer

                For Each intRowHandle In gvProfilListeSocCompte.GetSelectedRows()
                    If Not gvProfilListeSocCompte.GetRowCellDisplayText(intRowHandle, "TYPE") = "Société" Then
                        If DirectCast(gvProfilListeSocCompte.GetRowCellValue(gvProfilListeSocCompte.CalcHitInfo(e.Location).RowHandle, "SOC_CODE"), Integer) = DirectCast(gvProfilListeSocCompte.GetRowCellValue(intRowHandle, "SOC_CODE"), Integer) Then
                            existe = True
                            Exit For
                        End If
                    End If
                Next

                If existe Then

                    For intRow = 0 To CType(gvProfilListeSocCompte.DataSource, DataView).Table.Rows.Count - 1
                        If gvProfilListeSocCompte.GetRowCellDisplayText(gvProfilListeSocCompte.GetRowHandle(intRow), "TYPE") = "Société" Then
                            If DirectCast(gvProfilListeSocCompte.GetRowCellValue(gvProfilListeSocCompte.GetRowHandle(intRow), "SOC_CODE"), Integer) = DirectCast(gvProfilListeSocCompte.GetRowCellValue(gvProfilListeSocCompte.CalcHitInfo(e.Location).RowHandle, "SOC_CODE"), Integer) Then
                                gvProfilListeSocCompte.SelectRow(gvProfilListeSocCompte.GetRowHandle(intRow))
                                MAJImage(gvProfilListeSocCompte.GetRowHandle(intRow))
                            End If
                        End If
                    Next

                End If
            End If
        End If

        ' Marks the event handled so the grid's default mouse-down selection does not undo the
        ' changes made above.
        TryCast(e, DevExpress.Utils.DXMouseEventArgs).Handled = True

    End Sub

    ''' <summary>
    ''' The asterisk marks the password as required when risk-manager rights are ticked. Only the
    ''' label text changes here.
    ''' </summary>
    Private Sub chxDroitsManagerRisque_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chxDroitsManagerRisque.CheckedChanged
        If chxDroitsManagerRisque.Checked = True Then
            Label3.Text = "Mot de passe : *"
        Else
            Label3.Text = "Mot de passe :"
        End If
    End Sub

    ''' <summary>
    ''' An enabled box returns its Checked state whatever blnIsNot is. A disabled box returns True
    ''' by default and False when blnIsNot is True. Either way, Not IsChecked(x, True) gives True,
    ''' so a disabled box never spoils an "all checked" or "none checked" test.
    ''' </summary>
    Private Function IsChecked(ByVal ce As DevExpress.XtraEditors.CheckEdit, Optional blnIsNot As Boolean = False) As Boolean
        If Not ce.Enabled Then
            Return Not (blnIsNot)
        End If
        Return ce.Checked
    End Function

#Region "SQLServer"

    ''' <summary>
    ''' Ignored while the worker is busy, since RunWorkerAsync throws on a busy BackgroundWorker.
    ''' The outcome arrives later as progress text, not from this method.
    ''' </summary>
    Private Sub SQLServer_sbTesterConnectionString_Click(sender As Object, e As EventArgs) Handles SQLServer_sbTesterConnectionString.Click
        If Not (BackgroundWorker1.IsBusy) Then
            ProgressBar1.Visible = True
            SQLServer_rtbResult.AppendText(Date.Now.ToString("dd/MM/yyyy HH:mm:ss") & " => ------------------------------- " & vbCrLf)
            SQLServer_rtbResult.AppendText(Date.Now.ToString("dd/MM/yyyy HH:mm:ss") & " => Test de connectionString... " & vbCrLf)

            Dim args As New clsArgs()
            args.typeBgw = EnumTypeBgw.TestConnectionString
            args.bddSQLServer = Me.SQLServer_txtConnectionstring.Text
            BackgroundWorker1.RunWorkerAsync(args)
        End If
    End Sub

    ''' <summary>
    ''' The dialog returns the built string in its Tag. A cancelled dialog or an empty string leaves
    ''' the current text box value unchanged, and Using disposes the dialog either way.
    ''' </summary>
    Private Sub SQLServer_sbAjouter_Click(sender As Object, e As EventArgs) Handles SQLServer_sbAjouter.Click
        Using frm As New FormAjoutConnectionString
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim strConn As String = TransformeCStr(frm.Tag)
                If Not (String.IsNullOrEmpty(strConn)) Then
                    Me.SQLServer_txtConnectionstring.Text = strConn
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Holds every input DoWork needs, copied from the controls on the UI thread, because the
    ''' worker thread must not read WinForms controls.
    ''' </summary>
    Private Class clsArgs
        Public typeBgw As EnumTypeBgw = EnumTypeBgw.None
        Public chkBddLog As Boolean = False
        Public chkBddConnexion As Boolean = False
        Public chkBddTss As Boolean = False
        Public chkBddRel As Boolean = False
        Public bddAccess As String = ""
        Public bddSQLServer As String = ""
    End Class

    ''' <summary>
    ''' Picks the branch in DoWork. None matches no Case, so a worker started with it does nothing.
    ''' </summary>
    Private Enum EnumTypeBgw
        None
        TestConnectionString
        MigrationBdd
    End Enum

    ''' <summary>
    ''' Runs on the worker thread. Every message goes out as ReportProgress with a fixed percentage
    ''' of 1 and the text in UserState, and the UI side reads only that text.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim args = CType(e.Argument, clsArgs)

        Select Case args.typeBgw
            Case EnumTypeBgw.MigrationBdd
                ' The list is built in a fixed order whatever the tick order. Example: connection
                ' and TSS ticked give "SE_CONNEXION,SE_TSS".
                Dim lstBDD As New List(Of String)
                If args.chkBddConnexion Then lstBDD.Add("SE_CONNEXION")
                If args.chkBddLog Then lstBDD.Add("SE_LOGW")
                If args.chkBddRel Then lstBDD.Add("SE_RELW")
                If args.chkBddTss Then lstBDD.Add("SE_TSS")

                Dim bddAccess As String = args.bddAccess
                Dim bddToMigrate As String = String.Join(",", lstBDD.ToArray())
                Dim bddSQLServer As String = args.bddSQLServer

                ' Checks run in order: databases, then connection string, then path. Only the
                ' first missing input is reported, and RunWorkerCompleted still writes the closing
                ' separator.
                If String.IsNullOrEmpty(bddToMigrate) Then
                    BackgroundWorker1.ReportProgress(1, "Veuillez cocher au moins une base à migrer")
                    Return
                End If

                If String.IsNullOrEmpty(bddSQLServer) Then
                    BackgroundWorker1.ReportProgress(1, "Veuillez renseigner la chaine de connexion SQL Server")
                    Return
                End If

                If String.IsNullOrEmpty(bddAccess) Then
                    BackgroundWorker1.ReportProgress(1, "Veuillez renseigner le chemin des bases de données Access")
                    Return
                End If

                ' The worker itself is passed along with the inputs. An exception thrown from this
                ' call is not caught here and reaches RunWorkerCompleted as e.Error.
                SQLHelper.MigrerBdd(bddAccess, bddSQLServer, bddToMigrate, BackgroundWorker1)

            Case EnumTypeBgw.TestConnectionString
                ' Any failure, from parsing the string to opening the connection, is caught and
                ' reported as progress text with its stack trace, so e.Error stays Nothing for a
                ' test.
                Try
                    Dim connectionString As String = args.bddSQLServer

                    If String.IsNullOrEmpty(connectionString) Then
                        BackgroundWorker1.ReportProgress(1, "Veuillez renseigner la chaine de connexion")
                        Exit Sub
                    End If

                    ' A malformed string makes the builder throw, which the Catch reports. The
                    ' user ID and password in the typed string are replaced, so only the server
                    ' and the other settings from the text are tested.
                    Dim builder = New SqlClient.SqlConnectionStringBuilder(connectionString)
                    builder.UserID = "sa"
                    builder.Password = getBddPassSQLServer()
                    connectionString = builder.ToString

                    ' Success means only that Open did not throw. The connection is disposed at
                    ' once.
                    Using c As New SqlClient.SqlConnection(connectionString)
                        c.Open()
                    End Using
                    BackgroundWorker1.ReportProgress(1, "Connexion réussie")
                Catch ex As Exception
                    BackgroundWorker1.ReportProgress(1, "Erreur : " & ex.Message & ex.StackTrace)
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' Raised on the UI thread. Each non-empty message gets a timestamp prefix, and the bracketed
    ''' name is needed because cStr is a keyword.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Me.ProgressBar1.Visible = True
        Dim [cStr] As String = TransformeCStr(e.UserState)
        If Not (String.IsNullOrEmpty([cStr])) Then
            SQLServer_rtbResult.AppendText(Date.Now.ToString("dd/MM/yyyy HH:mm:ss") & " => " & [cStr] & vbCrLf)
        End If
    End Sub

    ''' <summary>
    ''' Hides the progress bar, shows any exception that escaped DoWork, and writes the separator
    ''' that closes the block opened by the click handler.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Me.ProgressBar1.Visible = False
        If e.Error IsNot Nothing Then
            SQLServer_rtbResult.AppendText(Date.Now.ToString("dd/MM/yyyy HH:mm:ss") & " => Erreur : " & e.Error.Message & vbCrLf)
        End If
        SQLServer_rtbResult.AppendText(Date.Now.ToString("dd/MM/yyyy HH:mm:ss") & " => ------------------------------- " & vbCrLf)
    End Sub

    ''' <summary>
    ''' AndAlso checks IsBusy first, so the confirmation is not shown while a job is running. The
    ''' migration starts only on a Yes answer.
    ''' </summary>
    Private Sub SQLServer_sbMigrerBdd_Click(sender As Object, e As EventArgs) Handles SQLServer_sbMigrerBdd.Click
        If Not BackgroundWorker1.IsBusy AndAlso Alerte1.AlerteAfficherMessage(698005, "", "", "") = MsgBoxResult.Yes Then
            Me.ProgressBar1.Visible = True
            SQLServer_rtbResult.AppendText(Date.Now.ToString("dd/MM/yyyy HH:mm:ss") & " => ------------------------------- " & vbCrLf)

            Dim args As New clsArgs
            args.typeBgw = EnumTypeBgw.MigrationBdd
            ' Only ticked boxes set flags; the clsArgs fields start False. Both paths are copied
            ' as typed, and DoWork validates them.
            If Me.SQLServer_chkBddConnexion.Checked Then args.chkBddConnexion = True
            If Me.SQLServer_chkBddLog.Checked Then args.chkBddLog = True
            If Me.SQLServer_chkBddReleves.Checked Then args.chkBddRel = True
            If Me.SQLServer_chkBddTSS.Checked Then args.chkBddTss = True
            args.bddAccess = Me.txtBasesDeDonnees.Text
            args.bddSQLServer = Me.SQLServer_txtConnectionstring.Text

            BackgroundWorker1.RunWorkerAsync(args)
        End If
    End Sub

#End Region

End Class
