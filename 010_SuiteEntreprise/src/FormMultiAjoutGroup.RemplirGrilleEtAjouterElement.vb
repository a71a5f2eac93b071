' Manages the two grids of a multi-add form. The upper grid lists candidate accounts built from
' objTableDonneesSourceGrille. The lower grid holds the rows chosen for the operation, together
' with the amount, label, reference and recurring-debit settings typed on the form. AjouterElement
' moves the selected rows down and SupprimerElement moves them back up. Each copies column by
' column into the other table, deletes the selected rows from the grid they came from, reselects a
' nearby row, then updates the buttons and the "nothing to show" labels. Which extra columns are
' copied depends on gstrModuleSelectionne.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI
Imports TurboDLL.AccesModules
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.Magasin
Imports TurboDLL.General
Imports TurboDLL.ConstantesSEPA


Partial Public Class FormMultiAjoutGroup
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Declaration des variables"


#End Region

#Region "Remplir les grilles avec ou sans le controle Drag And Drop (déplacer dans chaque sens d'une grille à l'autre)"
    ''' <summary>
    ''' Remplit la liste des ICS des mandats
    ''' </summary>
    Private Sub RemplirComboICS()
        ' The combo stays disabled whatever the module. Only the two SEPA direct-debit modules
        ' fill it, each querying the distinct MANDAT_ICS values in its own module database.
        ' Existing items are not cleared first.
        cboICS.Enabled = False
        If gstrModuleSelectionne = ListeModule.ModuleSEPADebitDirect.ValeurModule() Then
            Dim strRequeteSQL As String = "SELECT DISTINCT MANDAT_ICS FROM MANDAT;"
            objTableMANDAT_ICS = Nothing
            objTableMANDAT_ICS = RecupererDonneesBase(strRequeteSQL, ListeModule.ModuleSEPADebitDirect.BDD, True)

            ' An empty or missing result returns before SelectedIndex is set, so the combo keeps
            ' no selection.
            If objTableMANDAT_ICS Is Nothing Then Exit Sub
            If objTableMANDAT_ICS.Rows.Count = 0 Then Exit Sub


            For Each objRowMANDAT_ICS As DataRow In objTableMANDAT_ICS.Rows

                cboICS.Properties.Items.Add(objRowMANDAT_ICS.Item("MANDAT_ICS"))
            Next
            cboICS.SelectedIndex = 0
        ElseIf gstrModuleSelectionne = ListeModule.ModuleSEPADebitDirectB2B.ValeurModule() Then
            Dim strRequeteSQL As String = "SELECT DISTINCT MANDAT_ICS FROM MANDAT;"
            objTableMANDAT_ICS = Nothing
            objTableMANDAT_ICS = RecupererDonneesBase(strRequeteSQL, ListeModule.ModuleSEPADebitDirectB2B.BDD, True)


            If objTableMANDAT_ICS Is Nothing Then Exit Sub
            If objTableMANDAT_ICS.Rows.Count = 0 Then Exit Sub

            For Each objRowMANDAT_ICS As DataRow In objTableMANDAT_ICS.Rows

                cboICS.Properties.Items.Add(objRowMANDAT_ICS.Item("MANDAT_ICS"))
            Next
            cboICS.SelectedIndex = 0
        End If


    End Sub

    ''' <summary>
    ''' Keeps one upper row per run of equal ID values: a source row is copied only when its ID
    ''' differs from the previous copied ID held in strOldICS. Source IDs 7, 7, 9, 7 therefore give
    ''' three rows (7, 9, 7).
    ''' </summary>
    Private Sub remplirGrilleHaut()
        Dim strOldICS As String = Nothing
        Dim objRow As DataRow
        ' Clone copies the columns but no rows, so the upper table has exactly the source's
        ' columns. Binding it first lets the grid show the rows added between BeginLoadData and
        ' EndLoadData.
        objTableGrilleHaut = objTableDonneesSourceGrille.Clone
        gcHaut.DataSource = objTableGrilleHaut

        ' The upper table is a clone of the source, so both QXBAN checks agree. The value is
        ' converted by TransformeCStr, then formatted by GeneralFormaterQXBAN.
        Dim blnEnAvecQXBAN As Boolean = objTableGrilleHaut.Columns.Contains("QXBAN")
        objTableGrilleHaut.BeginLoadData()
        For Each objRowSource As DataRow In objTableDonneesSourceGrille.Rows
            If objRowSource.Item("ID").ToString <> strOldICS Then

                objRow = objTableGrilleHaut.NewRow()
                objRow.Item("ID") = objRowSource.Item("ID")
                objRow.Item("CODE") = objRowSource.Item("CODE")
                objRow.Item("RS") = objRowSource.Item("RS")
                objRow.Item("COMPTE") = objRowSource.Item("COMPTE")
                objRow.Item("RIBIBAN") = objRowSource.Item("RIBIBAN")
                objRow.Item("ID_COMPTE") = objRowSource.Item("ID_COMPTE")
                objRow.Item("ID_ELEMENT") = objRowSource.Item("ID_ELEMENT")
                If blnEnAvecQXBAN AndAlso objRowSource.Table.Columns.Contains("QXBAN") Then
                    ' modif 75-20170609
                    objRow.Item("QXBAN") = GeneralFormaterQXBAN(TransformeCStr(objRowSource.Item("QXBAN")))
                    ' modif 75-20170609
                End If

                If gstrModuleSelectionne = ListeModule.ModuleSEPADebitDirect.ValeurModule() Then
                    Dim tabRowsMandat As DataRow()
                    ' Every source row that shares both ID and ID_COMPTE counts as one mandate.
                    ' NB_MANDAT gets their count, and MANDAT_ICS gets their ICS values, each
                    ' preceded by a dash: two rows with ICS A and B give 2 and "-A-B". ID_MANDAT
                    ' comes only from the first row of the run.
                    tabRowsMandat = objTableDonneesSourceGrille.Select("ID = '" & objRowSource.Item("ID").ToString & "' AND ID_COMPTE = '" & objRowSource.Item("ID_COMPTE").ToString & "'", "ID,ID_COMPTE")
                    Dim strListeICS As String = ""
                    objRow.Item("NB_MANDAT") = tabRowsMandat.Length
                    For Each objRowMandat As DataRow In tabRowsMandat
                        strListeICS = strListeICS & "-" & objRowMandat.Item("MANDAT_ICS").ToString
                    Next
                    objRow.Item("MANDAT_ICS") = strListeICS
                    objRow.Item("ID_MANDAT") = objRowSource.Item("ID_MANDAT")
                End If
                objTableGrilleHaut.Rows.Add(objRow)
                strOldICS = objRowSource.Item("ID")
            End If
        Next

        objTableGrilleHaut.EndLoadData()
        ' Here both buttons follow the upper grid's count. The move methods later set each button
        ' from its own grid.
        If gvHaut.RowCount = 0 Then
            btnSelect.Enabled = False
            btnDeselect.Enabled = False
        Else
            btnSelect.Enabled = True
            btnDeselect.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' On the first call the label is attached to the upper grid control. On every call it is
    ''' resized to the grid's current width less a margin, and anchored so it stretches with the
    ''' grid. The argument decides its final visibility.
    ''' </summary>
    Private Sub AfficherPanelGrilleHautVide(ByVal blnAfficher As Boolean)
        'Afficher un label "Aucun élément à afficher dans la grille
        If lblGrilleHautVide.Parent Is Nothing Then
            gcHaut.Controls.Add(lblGrilleHautVide)
        End If
        lblGrilleHautVide.Location = New Point(5, 27)
        lblGrilleHautVide.Size = New Size(gcHaut.Width - 10, 20)
        lblGrilleHautVide.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
        lblGrilleHautVide.Text = "Aucun élément à afficher"
        lblGrilleHautVide.TextAlign = ContentAlignment.MiddleCenter
        lblGrilleHautVide.BackColor = Color.White

        lblGrilleHautVide.Show()

        If blnAfficher Then
            lblGrilleHautVide.Show()
        Else
            lblGrilleHautVide.Hide()
        End If

    End Sub
    ''' <summary>
    ''' Mirror of AfficherPanelGrilleHautVide for the lower grid and its own label.
    ''' </summary>
    Private Sub AfficherPanelGrilleBasVide(ByVal blnAfficher As Boolean)
        'Afficher un label "Aucun élément à afficher dans la grille
        If lblGrilleBasVide.Parent Is Nothing Then
            gcBas.Controls.Add(lblGrilleBasVide)
        End If
        lblGrilleBasVide.Location = New Point(5, 27)
        lblGrilleBasVide.Size = New Size(gcBas.Width - 10, 20)
        lblGrilleBasVide.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
        lblGrilleBasVide.Text = "Aucun élément à afficher"
        lblGrilleBasVide.TextAlign = ContentAlignment.MiddleCenter
        lblGrilleBasVide.BackColor = Color.White

        lblGrilleBasVide.Show()

        If blnAfficher Then
            lblGrilleBasVide.Show()
        Else
            lblGrilleBasVide.Hide()
        End If

    End Sub

    ''' <summary>
    ''' Filters the upper view by substring on MANDAT_ICS, which remplirGrilleHaut fills as a
    ''' dash-joined list. A row therefore matches when any of its mandates contains the combo text.
    ''' False clears the filter.
    ''' </summary>
    Private Sub filtrerICS(ByVal blnActiverFiltre As Boolean)
        If blnActiverFiltre Then
            gvHaut.ActiveFilterString = "MANDAT_ICS LIKE '%" & cboICS.Text & "%'"
        Else
            gvHaut.ActiveFilterString = Nothing
        End If

    End Sub


#End Region

#Region "Remplir la grille depuis la table source avec controle ou non"

    ''' <summary>
    ''' Ajoute les lignes sélectionnées de la grille du haut dans la grille du bas
    ''' </summary>
    Private Sub AjouterElement()
        ' lstRowsAjoutees records each row added below so the Catch can remove them.
        ' blnHautSupprime marks the point after which no rollback happens.
        Dim lstRowsAjoutees As New List(Of DataRow)
        Dim blnHautSupprime As Boolean = False
        Try
            ' The selected handles are read up front, because deleting rows from the upper view
            ' renumbers them.
            Dim lstSelectedRow As New List(Of Integer)(gvHaut.GetSelectedRows)
            Dim lngCount As Integer = 0
            Dim objRowGrilleBas As DataRow
            Dim blnMultiMandat As Boolean = False
            Dim dicICS As New Dictionary(Of String, Boolean)

            Dim blnEnAvecQXBAN As Boolean = objTableGrilleBas.Columns.Contains("QXBAN")

            Dim objRowView As DataRowView

            ' Clearing and then batching the selection leaves exactly the newly added rows
            ' selected in the lower grid.
            gvBas.ClearSelection()
            gvBas.BeginSelection()
            objTableGrilleBas.BeginLoadData()
            For Each index As Integer In lstSelectedRow

                objRowView = gvHaut.GetRow(index)
                ' Dictionary.Add throws on a duplicate ID. The Catch below then ends the move and
                ' takes the rows already added back out of the lower table.
                dicICS.Add(objRowView.Row.Item("ID"), True)
                objRowGrilleBas = objTableGrilleBas.NewRow
                objRowGrilleBas.Item("ID") = objRowView.Row.Item("ID")
                objRowGrilleBas.Item("CODE") = objRowView.Row.Item("CODE")
                objRowGrilleBas.Item("RS") = objRowView.Row.Item("RS")
                objRowGrilleBas.Item("COMPTE") = objRowView.Row.Item("COMPTE")
                objRowGrilleBas.Item("RIBIBAN") = objRowView.Row.Item("RIBIBAN")
                ' Amount, label and reference come from the form editors, so every row moved in
                ' one call gets the same values.
                objRowGrilleBas.Item("MONTANT") = seMontant.EditValue
                objRowGrilleBas.Item("LIBELLE_MOTIF") = txtLibelleMotif.EditValue
                objRowGrilleBas.Item("REF") = txtReference.EditValue
                objRowGrilleBas.Item("ID_ELEMENT") = objRowView.Row.Item("ID_ELEMENT")
                objRowGrilleBas.Item("ID_COMPTE") = objRowView.Row.Item("ID_COMPTE")
                If blnEnAvecQXBAN AndAlso objRowView.Row.Table.Columns.Contains("QXBAN") Then
                    objRowGrilleBas.Item("QXBAN") = TransformeCStr(objRowView.Row.Item("QXBAN"))
                End If

                If gstrModuleSelectionne = ListeModule.ModuleSEPAmailRUBIS.ValeurModule() Then
                    ' For the RUBIS module, the day count is written only when the text converts
                    ' to a positive integer; otherwise the column is left unset. Both flags are
                    ' stored as the text of Boolean.ToString.
                    Dim intNbJours As Integer = TransformeCInt(Me.txtSMRNbJoursAvantExp.Text, 0)
                    If intNbJours > 0 Then
                        objRowGrilleBas.Item("NB_JOURS_AVANT_EXP") = intNbJours
                    End If
                    objRowGrilleBas.Item("PAIEMENT_IMMEDIAT") = Me.chkSMRPaiementImmediat.Checked.ToString
                    objRowGrilleBas.Item("MODIF_MONTANT") = Me.chkSMRModifMontantAccepte.Checked.ToString

                End If


                ' TYPE_PREL_AUTO comes from the first checked option among permanent, total count
                ' and end date, and stays unset if none is checked. NB_TOTAL is -1 unless the
                ' total-count option is checked. The dates are written only when their editors are
                ' not Nothing, and the periodicity only when it is numeric.
                If cbPrelAuto.Checked Then
                    objRowGrilleBas.Item("AUTO") = True
                    If Not IsNothing(dePremierPrel.EditValue) Then
                        objRowGrilleBas.Item("DATE_PREM_PREL") = dePremierPrel.EditValue
                    End If
                    If IsNumeric(txtPeriodicite.EditValue) Then
                        objRowGrilleBas.Item("PERIODICITE") = txtPeriodicite.EditValue
                    End If
                    If cbPrelPermanent.Checked Then
                        objRowGrilleBas.Item("TYPE_PREL_AUTO") = EnumTypePREL.Permanent
                    ElseIf cbNombreTotal.Checked Then
                        objRowGrilleBas.Item("TYPE_PREL_AUTO") = EnumTypePREL.AvecUnNombre
                    ElseIf cbDernierPrelEn.Checked Then
                        objRowGrilleBas.Item("TYPE_PREL_AUTO") = EnumTypePREL.AvecUneDateDeFin
                    End If

                    If cbNombreTotal.Checked Then
                        objRowGrilleBas.Item("NB_TOTAL") = txtNombreTotal.EditValue
                    Else
                        objRowGrilleBas.Item("NB_TOTAL") = -1
                    End If
                    If Not IsNothing(deDernierPrel.EditValue) Then
                        objRowGrilleBas.Item("DATE_DERNIER_PREL") = deDernierPrel.EditValue
                    End If

                Else
                    objRowGrilleBas.Item("AUTO") = False
                End If

                If gstrModuleSelectionne = ListeModule.ModuleSEPADebitDirect.ValeurModule() Then
                    objRowGrilleBas.Item("ID_MANDAT") = objRowView.Row.Item("ID_MANDAT")
                    objRowGrilleBas.Item("NB_MANDAT") = objRowView.Row.Item("NB_MANDAT")
                    objRowGrilleBas.Item("MANDAT_ICS") = objRowView.Row.Item("MANDAT_ICS")
                    If CInt(objRowGrilleBas.Item("NB_MANDAT")) > 1 Then blnMultiMandat = True
                End If
                objRowGrilleBas.Item("CODE_PAYS_BDF") = lueCodePaysBDF.EditValue
                objRowGrilleBas.Item("DEVISE") = lueDevise.EditValue
                objTableGrilleBas.Rows.Add(objRowGrilleBas)
                lstRowsAjoutees.Add(objRowGrilleBas)

                ' The row just added is always the last in the table, so its handle comes from the
                ' last index. Each new row is selected, and focus lands on the row for the last
                ' selected handle.
                If lngCount = lstSelectedRow.Count - 1 Then
                    gvBas.FocusedRowHandle = gvBas.GetRowHandle(objTableGrilleBas.Rows.Count - 1)
                End If
                gvBas.SelectRow(gvBas.GetRowHandle(objTableGrilleBas.Rows.Count - 1))

                lngCount += 1

            Next

            ' Upper rows are deleted only after every copy succeeded. Setting blnHautSupprime
            ' right after this ends the rollback window in the Catch.
            gvHaut.DeleteSelectedRows()
            blnHautSupprime = True
            objTableGrilleBas.EndLoadData()

            gvBas.EndSelection()
            ' With no selection the loop did nothing, and the method returns before the buttons
            ' and labels are updated.
            If lstSelectedRow.Count = 0 Then Exit Sub
            ' These handles were read before the deletion. The handle after the last moved one is
            ' shifted back by the number of deleted rows. The code tries that row, then the one
            ' before the first, then row 0.
            Dim intHandleSuivant As Integer = lstSelectedRow(lstSelectedRow.Count - 1) + 1 - lstSelectedRow.Count
            ' Selected handles 2, 3 and 4 out of 8 rows give 4 + 1 - 3 = 2, which is the former
            ' row 5 once the three rows are gone.
            If gvHaut.IsDataRow(intHandleSuivant) Then
                gvHaut.SelectRow(intHandleSuivant)
                gvHaut.FocusedRowHandle = intHandleSuivant
            ElseIf gvHaut.IsDataRow(lstSelectedRow(0) - 1) Then
                gvHaut.SelectRow(lstSelectedRow(0) - 1)
                gvHaut.FocusedRowHandle = lstSelectedRow(0) - 1
            Else
                If gvHaut.RowCount > 0 Then
                    gvHaut.SelectRow(0)
                    gvHaut.FocusedRowHandle = 0
                End If

            End If

            ' Each grid's empty label and buttons follow its own row count. Validation is possible
            ' only while the lower grid has rows.
            If gvHaut.RowCount = 0 Then
                AfficherPanelGrilleHautVide(True)
                btnSelect.Enabled = False
            Else
                AfficherPanelGrilleHautVide(False)
                btnSelect.Enabled = True
            End If

            gcBas.DataSource = objTableGrilleBas
            If gvBas.RowCount = 0 Then
                AfficherPanelGrilleBasVide(True)
                btnDeselect.Enabled = False
                btnValider.Enabled = False
            Else
                AfficherPanelGrilleBasVide(False)
                btnDeselect.Enabled = True
                btnValider.Enabled = True
            End If


        Catch ex As Exception
            ' Before the upper delete, the rows added so far are removed, and the load and
            ' selection batches opened above are closed. After it, only the message is shown.
            If Not blnHautSupprime Then
                For Each objRowAjoutee As DataRow In lstRowsAjoutees
                    objTableGrilleBas.Rows.Remove(objRowAjoutee)
                Next
                objTableGrilleBas.EndLoadData()
                gvBas.EndSelection()
            End If
            XtraMessageBox.Show(ex.Message)

            Dim dd As String = ""
        End Try
    End Sub

    ''' <summary>
    ''' Reverse move: copies the selected lower rows back into the upper table. The upper ID is
    ''' rebuilt from ID_ELEMENT through CInt. The amount, label, reference and recurring settings
    ''' are not carried back. No duplicate check or rollback happens here.
    ''' </summary>
    Private Sub SupprimerElement()
        Dim lstSelectedRow As List(Of Integer) = New List(Of Integer)(gvBas.GetSelectedRows)
        Dim lngCount As Integer = 0
        Dim objRowGrilleHaut As DataRow

        Dim objRowView As DataRowView

        gvHaut.ClearSelection()

        objTableGrilleHaut.BeginLoadData()
        gvHaut.BeginSelection()
        For Each index As Integer In lstSelectedRow
            objRowView = gvBas.GetRow(index)
            objRowGrilleHaut = objTableGrilleHaut.NewRow
            objRowGrilleHaut.Item("ID") = CInt(objRowView.Row.Item("ID_ELEMENT"))
            objRowGrilleHaut.Item("CODE") = objRowView.Row.Item("CODE")
            objRowGrilleHaut.Item("RS") = objRowView.Row.Item("RS")
            objRowGrilleHaut.Item("COMPTE") = objRowView.Row.Item("COMPTE")
            objRowGrilleHaut.Item("RIBIBAN") = objRowView.Row.Item("RIBIBAN")
            objRowGrilleHaut.Item("ID_COMPTE") = objRowView.Row.Item("ID_COMPTE")
            objRowGrilleHaut.Item("ID_ELEMENT") = objRowView.Row.Item("ID_ELEMENT")
            If gstrModuleSelectionne = ListeModule.ModuleSEPADebitDirect.ValeurModule() Then
                objRowGrilleHaut.Item("MANDAT_ICS") = objRowView.Row.Item("MANDAT_ICS")
                objRowGrilleHaut.Item("ID_MANDAT") = objRowView.Row.Item("ID_MANDAT")
                objRowGrilleHaut.Item("NB_MANDAT") = objRowView.Row.Item("NB_MANDAT")
            End If
            ' For the RUBIS module, QXBAN and the three option columns are copied back up. These
            ' must exist in the upper table, or Item fails.
            If gstrModuleSelectionne = ListeModule.ModuleSEPAmailRUBIS.ValeurModule() Then
                objRowGrilleHaut.Item("QXBAN") = objRowView.Row.Item("QXBAN")

            End If
            If gstrModuleSelectionne = ListeModule.ModuleSEPAmailRUBIS.ValeurModule() Then
                objRowGrilleHaut.Item("NB_JOURS_AVANT_EXP") = objRowView.Row.Item("NB_JOURS_AVANT_EXP")
                objRowGrilleHaut.Item("PAIEMENT_IMMEDIAT") = objRowView.Row.Item("PAIEMENT_IMMEDIAT")
                objRowGrilleHaut.Item("MODIF_MONTANT") = objRowView.Row.Item("MODIF_MONTANT")
            End If
            ' Adding the ItemArray creates a new upper row from these values. The row built above
            ' stays detached.
            objTableGrilleHaut.Rows.Add(objRowGrilleHaut.ItemArray)

            If lngCount = lstSelectedRow.Count - 1 Then
                gvHaut.FocusedRowHandle = gvHaut.GetRowHandle(objTableGrilleHaut.Rows.Count - 1)
            End If
            gvHaut.SelectRow(gvHaut.GetRowHandle(objTableGrilleHaut.Rows.Count - 1))
            lngCount += 1
        Next

        ' The lower rows are deleted only after all copies were added. The handle arithmetic that
        ' follows matches AjouterElement's.
        gvBas.DeleteSelectedRows()
        objTableGrilleHaut.EndLoadData()
        gvHaut.EndSelection()
        If lstSelectedRow.Count = 0 Then Exit Sub

        Dim intHandleSuivant As Integer = lstSelectedRow(lstSelectedRow.Count - 1) + 1 - lstSelectedRow.Count
        If gvBas.IsDataRow(intHandleSuivant) Then
            gvBas.SelectRow(intHandleSuivant)
            gvBas.FocusedRowHandle = intHandleSuivant
        ElseIf gvBas.IsDataRow(lstSelectedRow(0) - 1) Then
            gvBas.SelectRow(lstSelectedRow(0) - 1)
            gvBas.FocusedRowHandle = lstSelectedRow(0) - 1
        Else
            If gvBas.RowCount > 0 Then
                gvBas.SelectRow(0)
                gvBas.FocusedRowHandle = 0
            End If

        End If

        ' As in AjouterElement, each grid's label and buttons are reset from its own row count
        ' after the move.
        If gvBas.RowCount = 0 Then
            AfficherPanelGrilleBasVide(True)
            btnDeselect.Enabled = False
            btnValider.Enabled = False
        Else
            AfficherPanelGrilleBasVide(False)
            btnDeselect.Enabled = True
            btnValider.Enabled = True
        End If
        If gvHaut.RowCount = 0 Then
            AfficherPanelGrilleHautVide(True)
            btnSelect.Enabled = False
        Else
            AfficherPanelGrilleHautVide(False)
            btnSelect.Enabled = True
        End If

    End Sub

#End Region

End Class
