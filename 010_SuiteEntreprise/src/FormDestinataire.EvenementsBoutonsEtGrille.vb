' Handles the user events of the recipient form: the account combo, the bank-identifier boxes, the
' action and toolbar buttons, the automatic debit settings group and the beneficiary grid.
' Handlers share form-level flags, chiefly blnActiverEventCboLeave,
' blnActiverEventCboSelectChanged and blnMajRIB, and some handlers lower a flag around their own
' changes and raise it again afterwards. intRowHandle2 holds the grid row waiting for a repère,
' with -1 meaning none. While that row's DEST_REPERE cell is empty, the grid focus handlers send
' focus back to it. Edits in the settings group and the grid are followed by calls to
' MajCaractPrelAutoDansDataTable or MajCaractPrelAutoDansGroupbox.
Partial Public Class FormDestinataire
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variable"

#End Region

#Region "Event"
    ''' <summary>
    ''' Delegate with the same parameters as a KeyPress handler, so any method handling KeyPress
    ''' fits it.
    ''' </summary>
    Public Delegate Sub InvalidUserEntryEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)


#End Region

#Region "compte"

#Region "Combo"
    ''' <summary>
    ''' Runs when focus leaves the account combo. blnActiverEventCboLeave is lowered before any
    ''' work, so the clearing branch runs once and later leaves skip it until the flag is set True
    ''' again.
    ''' </summary>
    Private Sub cbosCompte_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.Leave
        If blnActiverEventCboLeave Then
            blnActiverEventCboLeave = False
            ' An empty text or the 'Nouveau.....' entry means no existing account is chosen.
            If cbosCompte.Text = "" Or cbosCompte.Text = "Nouveau....." Then
                ' Empty text with no bank-identifier update pending only disables btnAssocier and
                ' returns, which also skips the enable test at the end of this handler.
                If cbosCompte.Text = "" And blnMajRIB = False Then
                    btnAssocier.Enabled = False
                    Exit Sub
                End If
                'on vide les champs compte
                ViderChampsCompte(True)
                ' On the account side, each ViderChampsCompte call is followed by
                ' SauvegarderDonnees(True), as in btnNouveauCompte_Click and
                ' btnSupprimerCompte_Click too.
                SauvegarderDonnees(True)
            ElseIf blnMajRIB Then
                'si on écrit le code sans select le code correspondant dans la liste alors on vide la zone
                ViderChampsCompte(False)
                ' Unlike the branch above, the account fields are cleared with False here.
                SauvegarderDonnees(True)
            End If
        End If
        ' This test runs whether or not the guard was set: btnAssocier is enabled only for
        ' non-blank text, so a text of spaces disables it just like an empty one.
        If cbosCompte.Text IsNot Nothing Then
            If cbosCompte.Text.Trim = "" Then
                btnAssocier.Enabled = False
            Else
                btnAssocier.Enabled = True
            End If
        Else
            btnAssocier.Enabled = False
        End If
    End Sub
#End Region

#Region "numrib1234"
    ''' <summary>
    ''' KeyDown is wired to boxes 2, 3 and 4 and KeyUp to boxes 1, 2 and 3, so the first box takes
    ''' part only in the KeyUp hand-off and the last box only in the KeyDown one.
    ''' </summary>
    Private Sub Rib_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles txtnumRib4.KeyDown, txtnumRib2.KeyDown, txtRib3.KeyDown
        GeneralRIBSelectionChampPrecedent(sender, e)
    End Sub

    Private Sub Rib_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
            Handles txtnumRib2.KeyUp, txtnumRib1.KeyUp, txtRib3.KeyUp
        GeneralRIBSelectionChampSuivant(sender, e)
    End Sub

    ''' <summary>
    ''' Both of the first two boxes run the same lookup with both texts, whichever box was left, so
    ''' the result doesn't depend on the order they were filled in.
    ''' </summary>
    Private Sub txtnumRib1_2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtnumRib2.Leave, txtnumRib1.Leave

        GeneralRecupererBanqueAgence(txtnumRib1.Text, txtnumRib2.Text, _
              objTableDestinataire, "DOD_AGENCE", strLibelleCompteInitial, _
              cbosCompte, blnMajRIB, blnActiverEventCboSelectChanged, btnAssocier)
    End Sub
#End Region

#End Region

#Region "Boutons"
    ''' <summary>
    ''' Builds the four strings of the printed recipient form and opens it in preview. The issuer
    ''' number is read for the selected company and the application code 'GTAW'. When several rows
    ''' come back, FormChoixCompteSociete is shown modally and returns its choice through Tag. A
    ''' cancelled dialog ends the click with nothing printed.
    ''' </summary>
    Private Sub btnFormulaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFormulaire.Click

        '****** Recupérations des données *******
        Dim strTexte4 As String = "" 'Emetteur de prélèvement
        Dim strTexte2 As String
        Dim strTexte3 As String

        Dim strRequete As String
        Dim objTable As DataTable

        '********** Récupérations du N° Entreprise  *********
        strRequete = "SELECT NO_EMETTEUR.DOS_EMETTEUR " & _
        " from SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR " & _
        " WHERE SOCIETE.SOC_CODE = " & General.gintSocieteSelectionne & _
        " AND DOMICILIATION_SOCIETE.SOC_CODE = SOCIETE.SOC_CODE " & _
        " AND NO_EMETTEUR.DOS_CODE = DOMICILIATION_SOCIETE.DOS_CODE" & _
        " AND NO_EMETTEUR.APPL_CODE = 'GTAW';"

        objTable = Nothing
        objTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' With no table there is no issuer number, so the click ends without any preview.
        If objTable Is Nothing Then
            Exit Sub
        End If

        If objTable.Rows.Count > 1 Then
            Dim objFormChoix As FormChoixCompteSociete
            Dim objDialogRes As Windows.Forms.DialogResult
            objFormChoix = New FormChoixCompteSociete
            objDialogRes = objFormChoix.ShowDialog()
            If objDialogRes <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            Else
                ' Tag is read only after the dialog closed with OK.
                strTexte4 = CStr(objFormChoix.Tag) 'Emetteur de prélèvement
            End If
        Else
            strTexte4 = CStr(objTable.Rows(0).Item("DOS_EMETTEUR"))
        End If
        '****** Recupérations des données *******

        'Description
        If txtAdresse2.Text <> "" Then
            ' Lines are joined with Chr(13), a carriage return, and the second address line is
            ' included only when filled. For example, an empty second line gives 'Name', Chr(13),
            ' 'Street', Chr(13), '75000 Town'.
            strTexte2 = (txtRaisonSociale.Text & Chr(13) & _
                      txtAdresse1.Text & Chr(13) & _
                      txtAdresse2.Text & Chr(13) & _
                      txtnumCodePostal.Text & " " & _
                      txtVille.Text)
        Else
            strTexte2 = (txtRaisonSociale.Text & Chr(13) & _
                      txtAdresse1.Text & Chr(13) & _
                      txtnumCodePostal.Text & " " & _
                      txtVille.Text)
        End If

        'RIB
        strTexte3 = (txtnumRib1.Text & " " & _
                     txtnumRib2.Text & " " & _
                     txtRib3.Text & " " & _
                     txtnumRib4.Text)

        'Libellé du compte
        Dim strLibCompte As String = cbosCompte.Text
        ' Nothing is turned into an empty string, so the data array never holds a null label.
        If strLibCompte Is Nothing Then
            strLibCompte = ""
        End If

        ' Positions 0 to 3 hold the address block, the bank identifier (its four parts joined by
        ' single spaces), the issuer number and the account label.
        Dim strDonnees() As String = {strTexte2, strTexte3, strTexte4, strLibCompte}

        Impression.ImpressionApercu(False, "FormulaireDest", strDonnees, Nothing, Nothing)

    End Sub
    ''' <summary>
    ''' Checks the focused row with TestSaisieGroupes. A non-zero code is shown as an alert and the
    ''' row is selected again instead of printing. Only a zero result builds the schedule table and
    ''' previews it with the 'EcheancierDest' layout.
    ''' </summary>
    Private Sub btnEcheancier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEcheancier.Click
        Dim intErreur As Integer
        intErreur = TestSaisieGroupes(GridViewDest.GetDataRow(GridViewDest.FocusedRowHandle))
        If intErreur <> 0 Then
            Alerte1.AlerteAfficherMessage(intErreur, "", "", "")
            ' Turns the focused handle into its data source index and back, which gives the handle
            ' of the same underlying row.
            Dim intRowHandle As Integer = GridViewDest.GetRowHandle(GridViewDest.GetDataSourceRowIndex(GridViewDest.FocusedRowHandle))
            SelectionnerLigneOuCellule(intRowHandle, "")
        Else
            Dim DtsEcheancier As DataTable = RemplirEcheancierDest()
            Impression.ImpressionApercu(False, "EcheancierDest", DtsEcheancier, Nothing, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' While the repère column is editable and a row is still waiting (intRowHandle2 not -1), alert
    ''' 5314 refuses a new association. Otherwise a row is added, the focused row becomes the
    ''' waiting one and the column is unlocked. Either way, focus ends in the DEST_REPERE editor.
    ''' </summary>
    Private Sub btnAssocier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssocier.Click
        'On teste si le champ est active et si ligne = groupe
        If colDEST_REPERE.OptionsColumn.AllowEdit = True And intRowHandle2 <> -1 Then
            Alerte1.AlerteAfficherMessage(5314, "", "", "")
        Else
            AjouterLigneAuGroupe()
            intRowHandle2 = GridViewDest.GetRowHandle(GridViewDest.GetDataSourceRowIndex(GridViewDest.FocusedRowHandle))
            colDEST_REPERE.OptionsColumn.AllowEdit = True
        End If
        FocuserLaGrille("DEST_REPERE")
    End Sub

    ''' <summary>
    ''' Focuses the grid, optionally moves to the named column, then opens its editor. An empty name
    ''' keeps the current column.
    ''' </summary>
    Private Sub FocuserLaGrille(Optional ByVal strNomColonne As String = "")
        GridViewDest.Focus()
        If strNomColonne <> "" Then
            GridViewDest.FocusedColumn = GridViewDest.Columns(strNomColonne)
        End If
        GridViewDest.ShowEditor()
    End Sub

    Private Sub btnDissocier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDissocier.Click
        ' intRowHandle2 is reset before deleting, so it no longer points at a removed row. The
        ' focus handlers read -1 as row 0.
        intRowHandle2 = -1
        GridViewDest.DeleteSelectedRows()
        If GridViewDest.RowCount > 0 Then
            ' RowCount - 1 is the last remaining row: with 3 rows left, handle 2 is selected.
            SelectionnerLigneOuCellule(GridViewDest.RowCount - 1, "")
        End If
        colDEST_REPERE.OptionsColumn.AllowEdit = False
        MajCaractPrelAutoDansDataTable()
    End Sub

    Private Sub btnMasquerDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMasquerDetail.Click
        Afficher(DEFAUT)
    End Sub
    Private Sub btnMontrerDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMontrerDetail.Click
        Afficher(DETAILLE)
    End Sub
    ''' <summary>
    ''' Only sets blnNouveau to True; this handler doesn't save or clear anything itself.
    ''' </summary>
    Private Sub btnEnrEtNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnrEtNouveau.Click
        blnNouveau = True
    End Sub
    'Boutons Toolbar
    Private Sub btnNouveauDest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNouveauDest.Click
        ' The flag is held False while the fields are cleared and saved, and it is restored before
        ' focus moves to the code combo.
        blnActiverEventCboSelectChanged = False
        ViderChamps(True)
        SauvegarderDonnees(False)
        blnActiverEventCboSelectChanged = True
        cbosCodeDest.Focus()
    End Sub
    Private Sub btnSupprimerDest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSupprimerDest.Click
        ' The recipient combo is refilled and the form cleared only when the deletion returns
        ' True.
        If PrelevementsSupprimerDestinataire(-1) = True Then
            PrelevementsRemplirComboDest(objTableCodesDest, cbosCodeDest, blnActiverEventCboSelectChanged, False, "")
            ViderChamps(True)
            SauvegarderDonnees(False)
        End If


    End Sub
    Private Sub btnNouveauCompte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauCompte.Click
        ' Same clear-then-save pair as the account combo's Leave handler, but with the
        ' select-changed flag held False. Here the flag is restored after Focus, so any handler
        ' fired by the focus change still sees it off.
        blnActiverEventCboSelectChanged = False
        'Viderchampscompte ( True) pour sauvegarder souvegarderdonnees avec boolcompte=true
        ViderChampsCompte(True)
        SauvegarderDonnees(True)
        cbosCompte.Focus()
        blnActiverEventCboSelectChanged = True
    End Sub
    Private Sub btnSupprimerCompte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimerCompte.Click

        ' The index is read first because the row at that index is removed below.
        Dim intngSelectIndex As Integer = cbosCompte.SelectedIndex
        Dim intSelectValue As Integer = CInt(cbosCompte.SelectedValue)
        'Si c'est le dernier compte alors on affiche un message
        If objTableDestinataire.Rows.Count = 2 Then
            ' A table of two rows is the count that the comment further down treats as only the
            ' two empty rows, so the last account can't be deleted and alert 8931 ends the click.
            Alerte1.AlerteAfficherMessage(8931, "", "", "")
            Exit Sub
        End If
        ' The deletion uses intIdCompte, not the combo value read above.
        If PrelevementsSupprimerCompte(intIdCompte) = True Then
            'Suppresion de la ligne courante
            objTableDestinataire.Rows.RemoveAt(intngSelectIndex)

            'Vider les données du compte
            ViderChampsCompte(True)

            If objTableDestinataire.Rows.Count = 2 Then
                'Admettons que s'il reste 2 lignes dans la table avec les deux lignes vides
                'alors cela signifie que l'on a supprimé tout les comptes.
                'Si si suffisait alors il faut supprimer tous les onglets
                'et ceci doit se faire uniquement lors de la sortie de la fiche
                'car l'utilisateur peut annuler ces suppressions
                'pour réaliser cette action on met àplat les données saisies
                'dans les boolean et au moment de sortir de la fiche
                'on cherche cette information 

                blnActiverEventCboSelectChanged = False

                'on sélectionne la premiere ligne
                cbosCompte.SelectedIndex = 0
                'on rempli avec les données du premier compte
                RemplirChampsCompte(0)
            End If
            ' Set True on both paths, including when the branch above never lowered it.
            blnActiverEventCboSelectChanged = True

            SauvegarderDonnees(True)

            ' Items.Count - 1 leaves one entry out of the count. For example, 4 items give '(3
            ' comptes)', 2 items give the singular text, and 1 item gives the plain title.
            If cbosCompte.Items.Count - 1 = 1 Then
                lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés (1 compte)")
            ElseIf cbosCompte.Items.Count - 1 > 1 Then
                lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés") & " (" & _
                 cbosCompte.Items.Count - 1 & " " & _
                TurboDLL.General.Traduire("comptes") & ")"
            Else
                lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés") 'Par defaut dans l'interface
            End If
        End If
        cbosCompte.Focus()
    End Sub

#End Region

#Region "Caractéristiques du prélèvement automatique"
    Private Sub radDureeNbTotalPrel_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radDureeNbTotalPrel.CheckedChanged
        ' The total-count option enables the count box and starts it at 0. Unchecking it disables
        ' and empties the box.
        If radDureeNbTotalPrel.Checked = True Then
            txtnumNbPrel.Enabled = True
            txtnumNbPrel.Text = "0"
        Else
            txtnumNbPrel.Enabled = False
            txtnumNbPrel.Text = ""
        End If
    End Sub

    Private Sub radDureeDernierPrel_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radDureeDernierPrel.CheckedChanged
        ' txtCache and dtpDernierPrel swap visibility. The date goes back to today on every
        ' change, whether the option was checked or unchecked.
        If radDureeDernierPrel.Checked = True Then
            txtCache.Visible = False
            dtpDernierPrel.Visible = True
        Else
            txtCache.Visible = True
            dtpDernierPrel.Visible = False
        End If
        dtpDernierPrel.DateTime = Today
    End Sub

    Private Sub radDureePermanent_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radDureePrelPermanents.CheckedChanged
        ' Acts only when checked. When this option is unchecked it changes nothing; the count box
        ' and date picker are then set by the other options' own handlers.
        If radDureePrelPermanents.Checked = True Then
            txtnumNbPrel.Enabled = False
            txtCache.Visible = True
            dtpDernierPrel.Visible = False
            txtnumNbPrel.Text = ""
            dtpDernierPrel.DateTime = Today
        End If
    End Sub

    Private Sub ElementsgbxCaractPrelAuto_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles dtpPremierPrel.Leave, dtpDernierPrel.Leave, radDureeDernierPrel.Leave, _
        radDureeNbTotalPrel.Leave, radDureePrelPermanents.Leave, txtnumPeriodicite.Leave, txtnumNbPrel.Leave
        ' Leaving any control of the group, including both date pickers and each option button,
        ' writes the settings into the data table, so a change is stored even if no other field is
        ' touched.
        MajCaractPrelAutoDansDataTable()

    End Sub
#End Region

#Region "Codes postaux"

    Private Sub txtnumCodePostal_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnumCodePostal.Leave
        ' The initial postcode is passed along with the typed one, together with the town combo,
        ' the town box and the form.
        GeneralRecuperVilleEtAfficherListe(txtnumCodePostal.Text, cboVilles, txtVille, strCodePostalInitial, Me)
    End Sub
    Private Sub cboVilles_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboVilles.Leave
        ' Whatever the combo shows, whether picked or typed, is copied to txtVille.
        txtVille.Text = cboVilles.Text
    End Sub

#End Region

#Region "Grille de bénéficiaires"

    ''' <summary>
    ''' While the focused row's repère is empty, moving to another column is undone: focus,
    ''' selection and editor go back to DEST_REPERE. If a row is waiting, intRowHandle2 follows the
    ''' focused row and the column stays editable. A filled repère locks the column and refreshes
    ''' the settings group.
    ''' </summary>
    Private Sub GridViewDest_FocusedColumnChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles GridViewDest.FocusedColumnChanged
        'On vérifie si la colonne repère est vide alors on square l'evenetment
        Dim strRepere As String = TurboDLL.General.TransformeCStr(GridViewDest.GetFocusedRowCellValue(GridViewDest.Columns.Item("DEST_REPERE")), False, True)
        If strRepere = "" Then
            GridViewDest.FocusedColumn = GridViewDest.Columns.Item("DEST_REPERE")
            GridViewDest.SelectCell(GridViewDest.FocusedRowHandle, GridViewDest.Columns.Item("DEST_REPERE"))
            GridViewDest.ShowEditor()

            'Réaffection de la grille de repere 
            If intRowHandle2 > -1 Then
                intRowHandle2 = GridViewDest.GetRowHandle(GridViewDest.GetDataSourceRowIndex(GridViewDest.FocusedRowHandle))
                colDEST_REPERE.OptionsColumn.AllowEdit = True
            End If
        Else
            colDEST_REPERE.OptionsColumn.AllowEdit = False
            MajCaractPrelAutoDansGroupbox()
        End If
    End Sub

    Private Sub GridViewDest_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewDest.FocusedRowChanged
        ' -1 is read as row 0, and an empty table forces it back to -1. So the lookup below always
        ' targets either row 0 or the remembered row.
        If intRowHandle2 = -1 Then intRowHandle2 = 0
        If DataTableDest.Rows.Count = 0 Then intRowHandle2 = -1
        Dim strRepere As String = TurboDLL.General.TransformeCStr(GridViewDest.GetRowCellValue(intRowHandle2, "DEST_REPERE"), False, True)
        ' An empty repère on the remembered row sends focus back to it, so the user can't move on
        ' until it has a value. Otherwise the newly focused row becomes intRowHandle2 and the
        ' settings group is refreshed from it.
        If strRepere = "" Then
            GridViewDest.FocusedRowHandle = intRowHandle2
            GridViewDest.SelectCell(intRowHandle2, GridViewDest.Columns.Item("DEST_REPERE"))
            colDEST_REPERE.OptionsColumn.AllowEdit = True
        Else
            intRowHandle2 = GridViewDest.GetRowHandle(GridViewDest.GetDataSourceRowIndex(GridViewDest.FocusedRowHandle))
            colDEST_REPERE.OptionsColumn.AllowEdit = False
            MajCaractPrelAutoDansGroupbox()
        End If
    End Sub

    Private Sub GridViewDest_RowCellClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridViewDest.RowCellClick
        ' Each cell click focuses the row held in intRowHandle2 again, with -1 read as 0.
        If intRowHandle2 = -1 Then intRowHandle2 = 0
        GridViewDest.FocusedRowHandle = intRowHandle2
    End Sub

    Private Sub RepositoryItemCheckEditAuto_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemCheckEditAuto.EditValueChanged
        Dim itemCheckEditAuto As DevExpress.XtraEditors.CheckEdit
        Dim ValeurEditAuto As Boolean
        itemCheckEditAuto = CType(sender, DevExpress.XtraEditors.CheckEdit)
        ValeurEditAuto = CBool(itemCheckEditAuto.EditValue)
        If ValeurEditAuto = True Then
            ' The checkbox state is written into DEST_AUTO of the focused row as soon as it
            ' changes, before the settings group is refreshed from it.
            GridViewDest.SetRowCellValue(GridViewDest.FocusedRowHandle, "DEST_AUTO", True)
        Else
            GridViewDest.SetRowCellValue(GridViewDest.FocusedRowHandle, "DEST_AUTO", False)
        End If
        MajCaractPrelAutoDansGroupbox()
    End Sub

    Private Sub RepositoryItemComboBoxRepere_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemComboBoxRepere.EditValueChanged
        Dim itemComboBoxRepere As DevExpress.XtraEditors.ComboBoxEdit
        itemComboBoxRepere = CType(sender, DevExpress.XtraEditors.ComboBoxEdit)
        ' A non-empty selection is written into DEST_REPERE at once and keeps the column editable.
        ' An empty selection changes nothing here.
        If TurboDLL.General.TransformeCStr(itemComboBoxRepere.SelectedItem, False, True) <> "" Then
            GridViewDest.SetRowCellValue(GridViewDest.FocusedRowHandle, "DEST_REPERE", itemComboBoxRepere.SelectedItem.ToString)
            colDEST_REPERE.OptionsColumn.AllowEdit = True 'ce test évite qu'à l'affichage 
            'donc au premier focus sur une ligne contenant une colonne repère, on n'affiche dans le groupbox
        End If
    End Sub

    Private Sub RepositoryItemComboBoxRepere_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemComboBoxRepere.Leave
        Dim itemComboBoxRepere As DevExpress.XtraEditors.ComboBoxEdit
        itemComboBoxRepere = CType(sender, DevExpress.XtraEditors.ComboBoxEdit)
        Dim intRowHandle As Integer = -1
        Dim strRepere As String
        Dim dataRows() As DataRow
        If TurboDLL.General.TransformeCStr(itemComboBoxRepere.SelectedItem, False, True) = "" Then
            'si la valeur à null signifie que l'on esdt passé par l'event
            'CheckEdit, on le suppose donc obligatoire
            'alors on affiche une alerte et on restitue le focus à la cellule
            intRowHandle = GridViewDest.GetRowHandle(GridViewDest.GetDataSourceRowIndex(GridViewDest.FocusedRowHandle))
            SelectionnerLigneOuCellule(intRowHandle, "DEST_REPERE")
            colDEST_REPERE.OptionsColumn.AllowEdit = True

        Else
            'Cette LOC sert à vérifier qu'un repères ne peut pas se retrouver en double, donc qu'un bénéficiaire soit
            'donc un seul repère
            'si une valeur dans combo dest_repere on vérifie si cette valeur existe déja dans le datatable

            strRepere = TurboDLL.General.TransformeCStr(itemComboBoxRepere.SelectedItem, False, True)
            ' Another row also holding this repère raises alert 5800 and empties the cell, so each
            ' repère stays unique in the table.
            dataRows = DataTableDest.Select("DEST_REPERE" & " = '" & strRepere & "'", "DEST_REPERE")
            'il existe une ligne dans le datatabl destinataire 
            If dataRows.Length > 1 Then
                'alors cette ligne est différente de celle affichée
                'afficher une alert et redonne le focus á la combo et met à null
                Alerte1.AlerteAfficherMessage(5800, "", "", "")
                ' The value was already written to this row by EditValueChanged, so a second match
                ' means a duplicate: with 'A' on row 1, picking 'A' on row 3 finds two rows.
                ' Emptying the cell leaves this row without a repère, which FocusedColumnChanged
                ' then treats as missing.
                GridViewDest.SetRowCellValue(GridViewDest.FocusedRowHandle, "DEST_REPERE", "")
                colDEST_REPERE.OptionsColumn.AllowEdit = True
                ' The column is unlocked before focusing, so ShowEditor can open the cell for a
                ' new choice.
                FocuserLaGrille("DEST_REPERE")
            Else
                'sinon pas d'événement , et pas de colonne en lecture seule
                colDEST_REPERE.OptionsColumn.AllowEdit = False
            End If
        End If
    End Sub
#End Region


End Class
