' Drives the buttons and field events of the B2B direct-debit recipient form. A company lookup
' through CofaceRatingRecupInfoSociete refills the identity fields, builds a one-row rating
' history for the chart, and sets a coloured risk label and trend arrow. Other handlers add and
' remove rows in the group and mandate grids, and reset or delete recipients, accounts and banks.
' The last group manages the ultimate-debtor fields. Before a combo is changed from code, many
' handlers set blnActiverEventCboSelectChanged to False and then set it back, so the
' SelectedIndexChanged handlers, which test that flag, ignore those changes.
Imports System.Data.SqlClient
Imports ControlUtil

Imports ClassImpression
Imports Microsoft.Office.Interop.Access.Dao
Imports DevExpress.XtraGauges
Imports DevExpress.XtraGauges.Base

Imports DevExpress.XtraGauges.Win.Base
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGauges.Win.Gauges.Digital

Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Frames
Imports DevExpress.Utils.Implementation
Imports DevExpress.Utils.Win
Imports DevExpress.XtraEditors.Drawing
Imports DevExpress.XtraEditors.Frames
Imports DevExpress.XtraEditors.Registrator
Imports DevExpress.XtraEditors.ViewInfo
Imports ComponentFactory.Krypton.Toolkit
Imports System.Drawing
Imports TurboDLL.StrucnfosSocietesCOFACE
Imports CofaceRating
Imports TurboDLL.AccesModules

Imports TurboDLL
Imports Proxy
Imports TurboDLL.BaseDeDonnees
Imports DebitDirect
Imports Suite

Partial Public Class FormDestinataireDD_B2B
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Coface"
    Private Sub btnCoface_Click(sender As System.Object, e As System.EventArgs) Handles btnCoface.Click

        ' A lookup needs at least a company name or a SIREN; with both empty, a message is shown
        ' and no request is made.
        If txtRaisonSociale.Text = "" AndAlso txtSIREN.Text = "" Then
            AlerteAfficherMessage(5346, "", "", "")
            Exit Sub
        End If
        ' btnCoface2 is shown while the lookup runs. It is hidden again on each error code and
        ' after a successful display, but it stays visible when the result comes back with an
        ' empty RS.
        btnCoface2.Visible = True

        Dim objInfosCoface As CofaceRatingInfosTireCoface
        Dim objStrucInfosSocietesTireDB As CofaceRatingInfosTireSE2005
        objStrucInfosSocietesTireDB = New CofaceRatingInfosTireSE2005
        objInfosCoface = New CofaceRatingInfosTireCoface

        ' The request is built from the current form values, and only the SIREN is trimmed.
        objStrucInfosSocietesTireDB.SIREN = Trim(txtSIREN.Text)
        objStrucInfosSocietesTireDB.RS = txtRaisonSociale.Text
        objStrucInfosSocietesTireDB.Ville = cboVille.EditValue
        objStrucInfosSocietesTireDB.CP = txtCodePostal.Text
        objStrucInfosSocietesTireDB.Tel = txtNumTelephone.Text
        objStrucInfosSocietesTireDB.MAIL = txtMail.Text
        objStrucInfosSocietesTireDB.Adresse1 = txtAdresse1.Text
        objStrucInfosSocietesTireDB.idSociete = gintSocieteSelectionne
        objInfosCoface = CofaceRatingRecupInfoSociete(objStrucInfosSocietesTireDB)

        ' Probleme decides the outcome. "0", and any value not listed here, go on to the display
        ' step. Codes 1 to 6 hide btnCoface2 and stop, and code 3 stops without any message.
        Select Case objInfosCoface.Probleme

            Case "0" '"Requete OK"

            Case "1" '"Utilisateur non existant"

                AlerteAfficherMessage(8130, "", "", "")

                btnCoface2.Visible = False
                Me.Refresh()
                Exit Sub

            Case "2" '"Probleme d'identification"

                AlerteAfficherMessage(8131, "", "", "")

                btnCoface2.Visible = False
                Me.Refresh()
                Exit Sub

            Case "3" '"Recherche dans aucun fichier"

                btnCoface2.Visible = False
                Me.Refresh()
                Exit Sub

            Case "4" '"Utilisateur bloqué"

                AlerteAfficherMessage(8136, "", "", "")

                btnCoface2.Visible = False
                Me.Refresh()
                Exit Sub

            Case "5" '"Plus de crédits disponibles"

                AlerteAfficherMessage(8138, "", "", "")

                btnCoface2.Visible = False
                Me.Refresh()
                Exit Sub

            Case "6" '" No fichier Coface disponible"

                AlerteAfficherMessage(8146, "", "", "")

                btnCoface2.Visible = False
                Me.Refresh()
                Exit Sub

        End Select


        ' The form is overwritten only when the result carries a company name; otherwise nothing
        ' else on the form changes.
        If objInfosCoface.RS <> "" Then


            txtRaisonSociale.Text = Trim(objInfosCoface.RS)
            txtAdresse1.Text = Trim(objInfosCoface.Adresse1)
            txtAdresse2.Text = Trim(objInfosCoface.Adresse2)
            txtCodePostal.Text = Trim(objInfosCoface.CP)

            ' The city list is reloaded from the returned postal code before the returned city is
            ' put into the combo, so the list matches the new code.
            GeneralRecupererVille(txtCodePostal.Text, cboVille)
            If Trim(objInfosCoface.Ville) IsNot DBNull.Value Then
                cboVille.EditValue = Trim(objInfosCoface.Ville)
            End If

            txtNumTelephone.Text = Trim(objInfosCoface.Tel)

            Dim strCote As String

            strCote = objInfosCoface.Cote
            txtSIREN.Text = objInfosCoface.SIREN
            txtMail.Text = objInfosCoface.MAIL

            ' The date shown is today's date, not a date taken from the result.
            lblDateInfo.Text = DateTime.Now.ToShortDateString

            Dim strSQLOrigine As String
            Dim objTableCofaceRecup As DataTable
            Dim objTableCofaceNewRow As DataRow


            ' This query is used for the RATING table's column layout. Any rows it returns are
            ' cleared, and one row is built from the result: the five previous dates and ratings,
            ' plus the current rating dated now.
            strSQLOrigine = "SELECT * FROM RATING WHERE CLI_SIREN='0' ;"
            objTableCofaceRecup = RecupererDonneesBase(strSQLOrigine, ListeBDD.COFACERATING, True, Nothing, -1, Nothing, Nothing)
            objTableCofaceRecup.Clear()
            objTableCofaceNewRow = objTableCofaceRecup.NewRow

            objTableCofaceNewRow("DATE_RATING_ANTERIEURE1") = objInfosCoface.DA1
            objTableCofaceNewRow("CLI_RATING_ANTERIEUR1") = objInfosCoface.CA1
            objTableCofaceNewRow("DATE_RATING_ANTERIEURE2") = objInfosCoface.DA2
            objTableCofaceNewRow("CLI_RATING_ANTERIEUR2") = objInfosCoface.CA2
            objTableCofaceNewRow("DATE_RATING_ANTERIEURE3") = objInfosCoface.DA3
            objTableCofaceNewRow("CLI_RATING_ANTERIEUR3") = objInfosCoface.CA3
            objTableCofaceNewRow("DATE_RATING_ANTERIEURE4") = objInfosCoface.DA4
            objTableCofaceNewRow("CLI_RATING_ANTERIEUR4") = objInfosCoface.CA4
            objTableCofaceNewRow("DATE_RATING_ANTERIEURE5") = objInfosCoface.DA5
            objTableCofaceNewRow("CLI_RATING_ANTERIEUR5") = objInfosCoface.CA5
            objTableCofaceNewRow("CLI_RATING") = objInfosCoface.Cote
            objTableCofaceNewRow("DATE_RATING") = DateTime.Now

            objTableCofaceRecup.Rows.Add(objTableCofaceNewRow)

            If objTableCofaceRecup IsNot Nothing Then
                ' The chart is fed from that single built row through General.remplirGraphique.
                ChartControlGraphique.DataSource = General.remplirGraphique(objTableCofaceRecup.Rows(0), ChartControlGraphique)
                Dim intCote As Double
                ' The score is parsed as a Double and banded: 1 to 3 strong, 4 to 6 medium, 7 to
                ' 10 low risk. A value between bands, such as 3.5, or outside 1 to 10 hides the
                ' label. A non-numeric score shows "Score absent" on black.
                If IsNumeric(strCote) Then
                    intCote = CDbl(strCote)
                    If intCote >= 1 AndAlso intCote <= 3 Then
                        lblRisqueCouleur.BackColor = ColorTranslator.FromHtml("#D61818")
                        lblRisqueCouleur.Text = "Risque fort"
                        lblRisqueCouleur.Visible = True
                    ElseIf intCote >= 4 AndAlso intCote <= 6 Then
                        lblRisqueCouleur.BackColor = ColorTranslator.FromHtml("#94422A")
                        lblRisqueCouleur.Text = "Risque moyen"
                        lblRisqueCouleur.Visible = True
                    ElseIf intCote >= 7 AndAlso intCote <= 10 Then
                        lblRisqueCouleur.BackColor = ColorTranslator.FromHtml("#108C4D")
                        lblRisqueCouleur.Text = "Risque faible"
                        lblRisqueCouleur.Visible = True
                    Else
                        lblRisqueCouleur.Visible = False
                    End If
                Else
                    lblRisqueCouleur.BackColor = Color.Black
                    lblRisqueCouleur.Text = "Score absent"
                    lblRisqueCouleur.Visible = True
                End If
                ' The panel border takes the label's back colour even when the label is hidden, in
                ' which case it keeps whatever colour the label last had.
                pnlCoface.Appearance.BorderColor = lblRisqueCouleur.BackColor
                ' "-", "+" and "=" each select an arrow image; any other trend value removes the
                ' image.
                Select Case objInfosCoface.Tendance
                    Case "-"
                        pctTendance.Image = My.Resources.nav_down_right_red
                    Case "+"
                        pctTendance.Image = My.Resources.nav_up_right_green
                    Case "="
                        pctTendance.Image = My.Resources.nav_right_blue
                    Case Else
                        pctTendance.Image = Nothing

                End Select

                ' Once data has been fetched and displayed, the SIREN field becomes read-only.
                txtSIREN.Properties.ReadOnly = True
                btnCoface2.Visible = False
                Me.Refresh()
            Else

                AlerteAfficherMessage(8130, "", "", "")
                btnCoface2.Visible = False
                Me.Refresh()
                Exit Sub
            End If

        End If

    End Sub
#End Region

#Region "Groupe"
    Private Sub btnAssocierGroupe_Click(sender As System.Object, e As System.EventArgs) Handles btnAssocierGroupe.Click

        'Si le groupe en cours est vide
        If colGridViewGroupeDEST_REPERE.OptionsColumn.AllowEdit AndAlso intRowHandle2 <> -1 Then
            ' A group row counts as pending while DEST_REPERE is editable and intRowHandle2 is
            ' set. A second row is refused until that state is cleared, which btnDissocierGroupe
            ' does.
            AlerteAfficherMessage(5314, "", "", "")
        Else
            AfficherPanelGroupeVide(False)
            AjouterLigneAuGroupe()
            ' intRowHandle2 keeps the handle of the newly added, focused row; together with
            ' AllowEdit it marks the pending row.
            intRowHandle2 = GridViewGroupe.GetRowHandle(GridViewGroupe.GetDataSourceRowIndex(GridViewGroupe.FocusedRowHandle))
            colGridViewGroupeDEST_REPERE.OptionsColumn.AllowEdit = True
        End If

        ' Focus goes to the DEST_REPERE cell whether the row was added or refused.
        FocuserLaGrilleGroupe("DEST_REPERE")

    End Sub

    Private Sub btnDissocierGroupe_Click(sender As System.Object, e As System.EventArgs) Handles btnDissocierGroupe.Click

        ' Setting intRowHandle2 to -1 here, and making DEST_REPERE read-only at the end, clears
        ' the pending state that blocks btnAssocierGroupe.
        intRowHandle2 = -1
        GridViewGroupe.DeleteSelectedRows()
        ' UpdateCurrentRow commits the grid's current row after the deletion.
        GridViewGroupe.UpdateCurrentRow()

        'Si le groupe en cours est vide
        If GridViewGroupe.RowCount > 0 Then
            ' After the deletion the last remaining row is selected; when no row is left, the
            ' empty-group panel is shown instead.
            SelectionnerLigneOuCelluleGroupe(GridViewGroupe.RowCount - 1, "")
            AfficherPanelGroupeVide(False)
        Else
            AfficherPanelGroupeVide(True)
        End If
        colGridViewGroupeDEST_REPERE.OptionsColumn.AllowEdit = False
    End Sub
#End Region

#Region "Mandat"
    Private Sub btnAssocierMandat_Click(sender As System.Object, e As System.EventArgs) Handles btnAssocierMandat.Click

        ' The internal conversion settings are loaded on first use, while the global is still
        ' Nothing.
        If gParametresGenerationRUMConversionInterne Is Nothing Then
            SDDRecupererParametrageConversionInterne(False)
        End If

        'Si le mandat en cours est vide
        If GridViewMandat.RowCount > 0 AndAlso TransformeCStr(GridViewMandat.GetFocusedRowCellValue(GridViewMandat.Columns("MANDAT_REF")), False, True) = "" Then
            ' A focused mandate row with an empty MANDAT_REF blocks adding another row.
            AlerteAfficherMessage(5314, "", "", "")
            Exit Sub
        End If

        ' A limit above zero caps the number of rows in the MANDAT table of the B2B module
        ' database, and zero or less means no cap. For example, with a limit of 50 and 50 rows
        ' counted, the limit is passed to the alert and no row is added.
        Dim intLimiteMandat As Integer = Acceuil.GetLimiteMandat()
        If intLimiteMandat > 0 Then 'limite de mandat
            Dim numberMandat As Decimal = TransformeCInt(TurboDLL.BaseDeDonnees.RecupererDonneesDataRow("SELECT COUNT(ID_MANDAT) FROM MANDAT", ListeModule.ModuleSEPADebitDirectB2B.BDD, Nothing, True, -1, Nothing, Nothing)(0), 0D)
            If (numberMandat >= intLimiteMandat) Then
                AlerteAfficherMessage(89780, intLimiteMandat, "", "")
                Exit Sub
            End If
        End If


        'Pas de compte on ne fait aucun traitement, sinon on affiche le mandatVide
        AfficherPanelMandatVide(False)
        ' The empty-mandate panel is hidden, a row is appended, and MANDAT_REF becomes editable
        ' for the new entry.
        AjouterLigneAuMandat()
        colMANDAT_REF.OptionsColumn.AllowEdit = True


        ' Remplit le combo de mandat
        sub_GrilleGroupe_RemplirComboMandat(-1, "")


    End Sub


    Private Sub btnDissocierMandat_Click(sender As System.Object, e As System.EventArgs) Handles btnDissocierMandat.Click

        ' In Visual Basic a string compared with Nothing is treated as "". An empty MANDAT_REF
        ' therefore fails the test below and skips the database checks, so the row is simply
        ' removed.
        Dim strMandatRef As String = Nothing

        'Si le mandat en cours est renseigné 
        If GridViewMandat.GetFocusedRowCellValue("MANDAT_REF") IsNot Nothing AndAlso GridViewMandat.GetFocusedRowCellValue("MANDAT_REF").ToString <> strMandatRef Then

            strMandatRef = GridViewMandat.GetFocusedRowCellValue("MANDAT_REF")


            'Si le mandat existe dans la BDD (Et donc dans la table Groupe_Dest )
            If fct_VerifMandatInBDD(strMandatRef) Then

                AlerteAfficherMessage(8158, "", "", "")

                Exit Sub
            Else


                ' Otherwise, any groups linked to this reference in the group table are deleted
                ' before the grid row is removed.
                If fct_VerifMandatInTableGroupe(strMandatRef) Then

                    fct_SupprimerGroupeAttache(strMandatRef)

                End If

            End If
        End If


        ' Resetting the remembered mandate row handle keeps it from pointing at a deleted row.
        intRowHandleMandat = -1
        GridViewMandat.DeleteSelectedRows()

        'Si le mandat en cours est vide
        If GridViewMandat.RowCount > 0 Then
            ' The last remaining row is selected. With no rows left, the dissociate button is
            ' disabled and the empty-mandate panel is shown.
            SelectionnerLigneOuCelluleMandat(GridViewMandat.RowCount - 1, "")
            AfficherPanelMandatVide(False)
        Else
            btnDissocierMandat.Enabled = False
            AfficherPanelMandatVide(True)
        End If
        ' MANDAT_REF goes back to read-only once the row has been removed.
        colMANDAT_REF.OptionsColumn.AllowEdit = False


        'Met à jour le combo du mandat
        sub_GrilleGroupe_RemplirComboMandat(-1, "")


    End Sub


    Private Sub btnEnrEtNouveau_Click(sender As Object, e As EventArgs) Handles btnEnrEtNouveau.Click

        ' This handler only sets these two form flags; it neither saves nor clears anything
        ' itself.
        blnNouveau = True
        blnEditionManuelleDom = False

    End Sub

#End Region

#Region "Déstinataire"

    Private Sub btnSupprimerDEST_Click(sender As Object, e As EventArgs) Handles btnSupprimerDEST.Click

        ' The combos are reloaded and the fields cleared only when SDDSupprimerDestinataire
        ' returns True; a failed deletion leaves the form as it is.
        If SDDSupprimerDestinataire(blnIsB2b, -1) Then


            SDDRemplirComboDest(objTableCodesDEST, cbosCodeDEST, blnActiverEventCboSelectChanged, blnIsB2b, False, "", 0)
            SDDRemplirComboPays(objTableCodesPaysBanque, cboCodePaysBanque, Nothing, blnActiverEventCboSelectChanged)
            VirementsInternationauxRemplirComboPays(objTableCodesPays, cboCodePays, Nothing, Nothing, Nothing, blnActiverEventCboSelectChanged, Nothing, Nothing)

            ViderChamps(True)
            SauvegarderDonnees(False, False, False)
        End If


    End Sub


    Private Sub btnNouveauDEST_Click(sender As Object, e As EventArgs) Handles btnNouveauDEST.Click

        ' Combo events stay muted while the fields are cleared and focus moves, and are turned
        ' back on only at the end.
        blnActiverEventCboSelectChanged = False

        ViderChamps(True)

        SauvegarderDonnees(True, False, False)
        cbosCodeDEST.Focus()
        blnActiverEventCboSelectChanged = True
    End Sub


#End Region

#Region "Compte Bancaire"

    Private Sub btnNouveauCompte_Click(sender As Object, e As EventArgs) Handles btnNouveauCompte.Click

        blnActiverEventCboSelectChanged = False

        ViderChampsCompte(True, True)

        SauvegarderDonnees(True, False, False)
        cbosCompte.Focus()
        blnActiverEventCboSelectChanged = True

    End Sub

    Private Sub btnSupprimerCompte_Click(sender As Object, e As EventArgs) Handles btnSupprimerCompte.Click


        ' The combo index is read before the deletion and later used to remove the matching
        ' DataTable row, so the combo order must follow the table's row order.
        Dim strIdCodeSelected As Integer = cbosCompte.SelectedIndex

        'Récupère l'ID compte
        Dim strIdSelectedValue As Integer = CInt(cbosCompte.SelectedValue)


        ' With exactly two rows in objTabledestinataire, deletion is refused with a message and
        ' nothing is removed.
        If objTabledestinataire.Rows.Count = 2 Then

            AlerteAfficherMessage(8932, "", "", "")
        Else

            Dim blnExiste As Boolean = SDDSupprimerCompte(intIdCompte, blnIsB2b)

            If blnExiste Then
                'Supprime le code sélectionné dans le dataTable
                objTabledestinataire.Rows.RemoveAt(strIdCodeSelected)


                ' Remplir le dataTable avec un nouveau compte par defaut
                ViderChampsCompte(True, True)

                'Si il n'y a plus que le compte par defaut
                If objTabledestinataire.Rows.Count = 2 Then
                    ' Once only two rows remain, the first item is selected and its fields are
                    ' filled, with combo events muted so the selection handler does not run.
                    blnActiverEventCboSelectChanged = False
                    cbosCompte.SelectedIndex = 0
                    RemplirChampsCompte(0)
                End If

                blnActiverEventCboSelectChanged = True

                SauvegarderDonnees(True, False, False)

                ' One combo item is left out of the count. For example, 3 items give "(2
                ' comptes)", 2 items give the singular text, and fewer give the plain title, each
                ' passed through Traduire.
                If cbosCompte.Items.Count - 1 = 1 Then
                    lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés (1 compte)")
                ElseIf cbosCompte.Items.Count - 1 > 1 Then
                    lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés") & " (" & (cbosCompte.Items.Count - 1) & " " & TurboDLL.General.Traduire("comptes") & ")"
                Else
                    lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés")
                End If

            End If

            cbosCompte.Focus()
        End If

    End Sub
#End Region

#Region "Banque"

    Private Sub btnNouveauBanque_Click(sender As Object, e As EventArgs) Handles btnNouveauBanque.Click

        ' The bank fields are cleared with combo events muted, then saved with only the second
        ' flag set, and focus moves to the BIC field.
        blnActiverEventCboSelectChanged = False


        ViderChampsBanque(True)

        SauvegarderDonnees(False, True, False)
        ' Focus
        txtCodeBic.Focus()
        blnActiverEventCboSelectChanged = True


    End Sub
#End Region

#Region "Mandat Vide"

    Private Sub btnEditerMandatVide_Click(sender As Object, e As EventArgs) Handles btnEditerMandatVide.Click

        ' The mandate present in the grid is edited through sub_EditerMandatPresentDansGrille,
        ' with True passed.
        sub_EditerMandatPresentDansGrille(True)

    End Sub


#End Region

#Region "Evènement"
    Private Sub txtCodePostal_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodePostal.EditValueChanged

        ' The city lookup runs only when the trimmed postal code is exactly 5 characters long:
        ' "7500" does nothing, while "75001" reloads the city list.
        If txtCodePostal.Text.Trim.Length = 5 Then
            GeneralRecupererVille(txtCodePostal.Text, cboVille)
        End If
    End Sub

    Private Sub txtRaisonSociale_Leave(sender As Object, e As EventArgs) Handles txtRaisonSociale.Leave, txtSIREN.Leave
        ' Shared by both Leave events, this enables the lookup button when at least one of company
        ' name or SIREN is non-empty, the same condition btnCoface_Click checks first.
        btnCoface.Enabled = Not (TurboDLL.General.IsEmpty(txtRaisonSociale.Text, True) AndAlso TurboDLL.General.IsEmpty(txtSIREN.Text, True))
    End Sub

    ''' <summary>
    ''' Traitement du Module des Groupes de destinataires
    ''' </summary>
    Private Sub ElementsgbxCaractGroupe_Leave(sender As Object, e As EventArgs) Handles txtMotif1.Leave
        ' Group characteristics are copied into DataTableGroupe only when it already holds rows.
        If DataTableGroupe.Rows.Count > 0 Then

            MajCaractGroupeDansDataTable()

        End If
    End Sub

#End Region

#Region "UltimateDebtor"

#Region "Evènement associé"

    Private Sub cbosCodeUltimateDebtorDEST_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbosCodeUltimateDebtorDEST.SelectedIndexChanged
        ' Every handler in this region acts only when gintUltimate is 1 and the ultimate-debtor
        ' group box is visible.
        If gintUltimate = 1 And gbxUltimateDebtor.Visible Then
            If blnActiverEventCboSelectChanged Then
                ' Clearing blnActiverEventCboLeave stops the Leave handler from wiping the fields
                ' again just after a selection.
                blnActiverEventCboLeave = False
                ' There are three paths. With a recipient and at least two codes, the fields are
                ' cleared and then refilled from the chosen code. With fewer codes, they are
                ' cleared and saved. With intIdDEST at -1, they are cleared without saving.
                If intIdDEST <> -1 Then
                    If cbosCodeUltimateDebtorDEST.Items.Count >= 2 Then
                        txtUltimateDebtorAdresse1.Text = ""
                        txtUltimateDebtorAdresse2.Text = ""
                        blnActiverEventCboSelectChanged = False
                        ' The country combo is reset with combo events muted, so its own selection
                        ' handler does not run.
                        cboUltimateDebtorCodePays.SelectedIndex = -1
                        blnActiverEventCboSelectChanged = False
                        cboUltimateDebtorCodePays.SelectedIndex = -1
                        blnActiverEventCboSelectChanged = True
                        cboUltimateDebtorCodePays.ResetText()
                        txtUltimateDebtorIdentification.Text = ""
                        strUltimateRs = ""
                        btnSupprimerUltimateDebtorDEST.Enabled = False

                        ' The fields are refilled, and delete is enabled, only for a real code,
                        ' not for an empty text or the placeholder item.
                        If cbosCodeUltimateDebtorDEST.Text <> Nothing AndAlso cbosCodeUltimateDebtorDEST.Text <> "" AndAlso cbosCodeUltimateDebtorDEST.Text <> "- Sélectionnez un destinataire final -" Then
                            RemplirChampsUltimateDebtor(intIdDEST, cbosCodeUltimateDebtorDEST.Text)
                            btnSupprimerUltimateDebtorDEST.Enabled = True
                        End If
                        SauvegarderDonnees(False, False, True)
                    Else
                        txtUltimateDebtorAdresse1.Text = ""
                        txtUltimateDebtorAdresse2.Text = ""
                        blnActiverEventCboSelectChanged = False
                        cboUltimateDebtorCodePays.SelectedIndex = -1
                        blnActiverEventCboSelectChanged = False
                        cboUltimateDebtorCodePays.SelectedIndex = -1
                        blnActiverEventCboSelectChanged = True
                        cboUltimateDebtorCodePays.ResetText()
                        txtUltimateDebtorIdentification.Text = ""
                        strUltimateRs = ""
                        SauvegarderDonnees(False, False, True)
                        btnSupprimerUltimateDebtorDEST.Enabled = False
                    End If
                Else
                    txtUltimateDebtorAdresse1.Text = ""
                    txtUltimateDebtorAdresse2.Text = ""
                    blnActiverEventCboSelectChanged = False
                    cboUltimateDebtorCodePays.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = False
                    cboUltimateDebtorCodePays.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = True
                    cboUltimateDebtorCodePays.ResetText()
                    txtUltimateDebtorIdentification.Text = ""
                    strUltimateRs = ""
                    btnSupprimerUltimateDebtorDEST.Enabled = False
                End If
                ' Choosing the placeholder item resets the combo to no selection and no text, with
                ' events muted.
                If cbosCodeUltimateDebtorDEST.Text = "- Sélectionnez un destinataire final -" Then
                    blnActiverEventCboSelectChanged = False
                    cbosCodeUltimateDebtorDEST.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = False
                    cbosCodeUltimateDebtorDEST.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = True
                    cbosCodeUltimateDebtorDEST.ResetText()
                    btnSupprimerUltimateDebtorDEST.Enabled = False
                End If
            End If
        End If
    End Sub

    Private Sub cbosCodeUltimateDebtorDEST_Leave(sender As Object, e As EventArgs) Handles cbosCodeUltimateDebtorDEST.Leave
        If gintUltimate = 1 And gbxUltimateDebtor.Visible Then
            ' This runs only when the flag was not cleared by a selection. It clears and saves the
            ' ultimate-debtor fields and sets the labels back to their unstarred text.
            If blnActiverEventCboLeave Then
                blnActiverEventCboLeave = False
                txtUltimateDebtorAdresse1.Text = ""
                txtUltimateDebtorAdresse2.Text = ""
                blnActiverEventCboSelectChanged = False
                cboUltimateDebtorCodePays.SelectedIndex = -1
                blnActiverEventCboSelectChanged = False
                cboUltimateDebtorCodePays.SelectedIndex = -1
                blnActiverEventCboSelectChanged = True
                cboUltimateDebtorCodePays.ResetText()
                txtUltimateDebtorIdentification.Text = ""
                strUltimateRs = ""
                SauvegarderDonnees(False, False, True)
                btnSupprimerUltimateDebtorDEST.Enabled = False
                lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
                lblUltimateDebtorPays.Text = "Pays"
                lblUltimateDebtorIdentification.Text = "Identifiant"
                ' The starred labels return only for a real code whose address lines or country
                ' are not all empty.
                If cbosCodeUltimateDebtorDEST.Text <> "" AndAlso cbosCodeUltimateDebtorDEST.Text <> "- Sélectionnez un destinataire final -" AndAlso cbosCodeUltimateDebtorDEST.Text <> Nothing Then
                    If txtUltimateDebtorAdresse1.Text = "" AndAlso txtUltimateDebtorAdresse2.Text = "" AndAlso Convert.ToString(cboUltimateDebtorCodePays.SelectedValue) = "" Then
                    Else
                        lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                        lblUltimateDebtorPays.Text = "Pays *"
                        lblUltimateDebtorIdentification.Text = "Identifiant *"
                    End If
                End If
            End If
        End If
    End Sub

#End Region

#Region "Bouton Nouveau UD"

    Private Sub btnNouveauUltimateDebtorDEST_Click(sender As Object, e As EventArgs) Handles btnNouveauUltimateDebtorDEST.Click
        ' Unlike the selection handlers, this clears the code text and the fields without calling
        ' SauvegarderDonnees, and disables deletion.
        If gintUltimate = 1 And gbxUltimateDebtor.Visible Then
            cbosCodeUltimateDebtorDEST.ResetText()
            txtUltimateDebtorAdresse1.Text = ""
            txtUltimateDebtorAdresse2.Text = ""
            blnActiverEventCboSelectChanged = False
            cboUltimateDebtorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cboUltimateDebtorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cboUltimateDebtorCodePays.ResetText()
            txtUltimateDebtorIdentification.Text = ""
            strUltimateRs = ""
            btnSupprimerUltimateDebtorDEST.Enabled = False
        End If
    End Sub

#End Region

#End Region

End Class
