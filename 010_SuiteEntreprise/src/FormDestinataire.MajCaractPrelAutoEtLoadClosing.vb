' Edits a direct-debit recipient and its groups. It keeps the focused row of DataTableDest and the
' recurrence controls (periodicity, first debit, then an end date, a count or permanent) in step
' in both directions, and builds a forecast table of future debit dates from that row. Load binds
' the grid and fills the recipient combo while event flags are off, then fills or prepares the
' fields, calls SauvegarderDonnees and only then re-enables the combo handlers. Closing on OK
' validates the fields and each group row before Enregistrer and logs the change. Closing on
' Cancel compares entered values with the stored arrays and may jump back into the save path.
#Region "Imports"

Imports System.Data.SqlClient
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.GestionLogs
Imports TurboDLL.GestionFichierXML
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules.ListeModule
Imports DevExpress.XtraEditors.Repository
Imports Microsoft.VisualBasic.DateAndTime

#End Region


Partial Public Class FormDestinataire
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Fonctions propres à cette forme"

    ''' <summary>
    ''' Test avant validation du contenu des groupes
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>Ne sera testé que si au moins un champ est rempli, sinon test inutile (OK retourné)</remarks>
    Private Function TestEnregistrerGroupes() As Integer
        ' Returns 0 when no account is chosen or the groups are unchanged, so there is nothing to
        ' check. Returns 3 when the multi-company confirmation is refused, and 1 otherwise.
        If cbosCompte.Text = "" Then
            Return 0
        End If
        If Not TestModificationChampsGroupes() Then
            Return 0
        End If

        ' A null or empty objTableTemp skips the confirmation entirely and falls through to 1.
        If Not objTableTemp Is Nothing Then

            'En cours qd l'on propage à partir d'un groupe, qu'on annule puis qu'on fait de la modif sur 
            'principe : demander si on modifie plusieurs sociétés qd l'on clique sur
            If objTableTemp.Rows.Count = 0 Then
            ElseIf Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                ' 3 reaches the caller only when GeneralConfirmerModifSiPlusieursSocietes returns
                ' False; the message code 6501 is passed through unchanged.
                Return 3
            End If
        End If

        Return 1
    End Function
    ''' <summary>
    ''' Permet de faire le maping des donnée quand un destinataire est actif sur 
    ''' plusieurs échéances
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MajCaractPrelAutoDansDataTable()
        ' Writes the recurrence controls into the focused grid row, the reverse of
        ' MajCaractPrelAutoDansGroupbox.
        Dim dtpDernierPrel, dtpPremierPrel As Date
        Dim numNbPrel As String = ""
        Dim numPeriodicite As Integer = 1

        ' With no group rows, nothing is written; the controls are reset to the same defaults
        ' MajCaractPrelAutoDansGroupbox uses and the panels are disabled.
        If DataTableDest.Rows.Count > 0 Then
            If txtnumPeriodicite.Text <> "" Then
                ' The text is converted implicitly to Integer, so "3" gives 3.
                numPeriodicite = txtnumPeriodicite.Text
            Else
                ' An empty periodicity defaults to 1 in both the variable and the control, so the
                ' screen shows what gets stored.
                txtnumPeriodicite.Text = "1"
            End If

            dtpPremierPrel = Me.dtpPremierPrel.DateTime
            ' Date.MinValue (New DateTime) stays as the sentinel unless the end-date option is
            ' checked; the store step turns it into DBNull.
            dtpDernierPrel = New DateTime

            If Me.radDureeDernierPrel.Checked = True Then
                dtpDernierPrel = Me.dtpDernierPrel.DateTime
            Else
                dtpDernierPrel = New DateTime
            End If

            ' The count option turns an empty count into "0". Any other option blanks the count,
            ' and both readers of DEST_NB_AVP take an empty string to mean "no count".
            If Me.radDureeNbTotalPrel.Checked = True Then
                If txtnumNbPrel.Text = "" Then
                    Me.txtnumNbPrel.Text = "0"
                End If
            Else
                Me.txtnumNbPrel.Text = ""
            End If
            numNbPrel = Me.txtnumNbPrel.Text


            ' intRowHandle2 = -1 (reset by cbosCode_SelectedIndexChanged) blocks the write; the
            ' target row is still taken from FocusedRowHandle, not from intRowHandle2.
            If intRowHandle2 <> -1 Then
                Dim objRowTable As DataRow

                objRowTable = GridViewDest.GetDataRow(GridViewDest.FocusedRowHandle)
                objRowTable("DEST_PERIODICITE") = numPeriodicite
                objRowTable("DEST_PREMIER_AVP") = dtpPremierPrel
                objRowTable("DEST_NB_AVP") = numNbPrel
                ' An unset end date is stored as null rather than as year 1.
                If dtpDernierPrel = Date.MinValue Then
                    objRowTable("DEST_FIN_AVP") = System.DBNull.Value
                Else
                    objRowTable("DEST_FIN_AVP") = dtpDernierPrel
                End If
            End If
        Else
            pnlCaracteristiques1.Enabled = False
            pnlCaracteristiques2.Enabled = False
            Me.dtpPremierPrel.DateTime = Today
            Me.dtpDernierPrel.DateTime = Today
            Me.txtDernierPrel.ResetText()
            Me.txtnumPeriodicite.Text = "1"
            Me.txtnumNbPrel.Text = ""
            radDureePrelPermanents.Checked = True

        End If
    End Sub
    ''' <summary>
    ''' permet de faire le mapppage Inverse quand on change de groupe dans 
    ''' le datagrid
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MajCaractPrelAutoDansGroupbox()
        ' Loads the focused row into the recurrence controls and titles the group box with the
        ' row's DEST_REPERE.
        Dim objRowTable As DataRow
        If GridViewDest.RowCount > 0 Then
            objRowTable = GridViewDest.GetDataRow(GridViewDest.FocusedRowHandle)
            Me.gbxCaracteristiques.Text = TurboDLL.General.Traduire("Caractéristiques Prél. auto pour le groupe") & " " & objRowTable("DEST_REPERE").ToString


            ' DEST_AUTO must hold a Boolean here; when it is False, the controls get the same
            ' defaults as an empty grid.
            If DirectCast(objRowTable("DEST_AUTO"), Boolean) = True Then
                pnlCaracteristiques1.Enabled = True
                pnlCaracteristiques2.Enabled = True
                Me.txtnumPeriodicite.Text = objRowTable("DEST_PERIODICITE")
                Me.dtpPremierPrel.DateTime = objRowTable("DEST_PREMIER_AVP")

                ' DEST_TOP_DATE is shown read-only as the last debit only when it is neither
                ' DBNull nor empty text.
                If objRowTable("DEST_TOP_DATE") IsNot System.DBNull.Value AndAlso objRowTable("DEST_TOP_DATE").ToString <> "" Then
                    Me.txtDernierPrel.Text = CDate(objRowTable("DEST_TOP_DATE"))
                Else
                    Me.txtDernierPrel.ResetText()
                End If
                ' The duration option is chosen by priority: a non-empty count wins, then a
                ' non-null end date, otherwise permanent. RemplirEcheancierDest uses the same
                ' order.
                If objRowTable("DEST_NB_AVP").ToString <> "" Then
                    Me.radDureeNbTotalPrel.Checked = True
                    Me.txtnumNbPrel.Text = objRowTable("DEST_NB_AVP").ToString

                Else
                    Me.txtnumNbPrel.Text = ""
                    If objRowTable("DEST_FIN_AVP") IsNot System.DBNull.Value AndAlso objRowTable("DEST_FIN_AVP").ToString <> "" Then
                        Me.radDureeDernierPrel.Checked = True
                        Me.dtpDernierPrel.DateTime = CDate(objRowTable("DEST_FIN_AVP"))
                    Else

                        Me.dtpDernierPrel.DateTime = Today
                        radDureePrelPermanents.Checked = True
                    End If
                End If
            Else
                ' Automatic debit is off for this group: the panels are disabled and the controls
                ' are reset.
                pnlCaracteristiques1.Enabled = False
                pnlCaracteristiques2.Enabled = False
                Me.dtpPremierPrel.DateTime = Today
                Me.dtpDernierPrel.DateTime = Today
                Me.txtDernierPrel.ResetText()
                Me.txtnumPeriodicite.Text = "1"
                Me.txtnumNbPrel.Text = ""
                radDureePrelPermanents.Checked = True
            End If
        Else
            ' The grid has no rows, so the same reset as above is applied.
            pnlCaracteristiques1.Enabled = False
            pnlCaracteristiques2.Enabled = False
            Me.dtpPremierPrel.DateTime = Today
            Me.dtpDernierPrel.DateTime = Today
            Me.txtDernierPrel.ResetText()
            Me.txtnumPeriodicite.Text = "1"
            Me.txtnumNbPrel.Text = ""
            radDureePrelPermanents.Checked = True

        End If
    End Sub
    ''' <summary>
    ''' Fonction qui remplit un grid système pour la prévision de tous
    ''' les échéances futures du prélèvement automatique 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function RemplirEcheancierDest() As DataTable
        ' Builds one row per forecast debit date from the focused group. The row's amount, label
        ' and reference are combined with the recipient's name, RIB and account taken from the
        ' form controls.
        Dim dtpDernierPrel, dtpPremierPrel As Date
        Dim numNbPrel, noPeriodicite As Integer
        Dim objRowTable As DataRow
        Dim objRowTableau As DataRow
        Dim _objTable As New DataTable
        ' "0" marks a bounded schedule and "1" marks a permanent one; every row carries the same
        ' flag.
        Dim chainePrelPermanent As String = "0"


        _objTable.Columns.Add("DEST_RS")
        _objTable.Columns.Add("DOD_RIB")
        _objTable.Columns.Add("DOD_AGENCE")
        ' DEST_MONTANT is the only typed column; the others default to String, so DATE_PREL holds
        ' the date as text.
        _objTable.Columns.Add("DEST_MONTANT", Type.GetType("System.Double"))
        _objTable.Columns.Add("DEST_LIBELLE")
        _objTable.Columns.Add("DEST_REF")
        _objTable.Columns.Add("PREL_PERMANENT")
        _objTable.Columns.Add("DATE_PREL")


        objRowTable = GridViewDest.GetDataRow(GridViewDest.FocusedRowHandle)
        noPeriodicite = objRowTable("DEST_PERIODICITE")
        dtpPremierPrel = objRowTable("DEST_PREMIER_AVP")
        ' With a count, exactly that many rows are made. For example, periodicity 3 and count 4
        ' give offsets of 0, 3, 6 and 9 months from the first debit.
        If objRowTable("DEST_NB_AVP").ToString <> "" Then
            numNbPrel = objRowTable("DEST_NB_AVP")
        ElseIf objRowTable("DEST_FIN_AVP") IsNot System.DBNull.Value AndAlso objRowTable("DEST_FIN_AVP").ToString <> "" Then
            dtpDernierPrel = objRowTable("DEST_FIN_AVP")
            numNbPrel = 1
        Else

            ' numNbPrel is always 0 at this point because it was only just declared, so the
            ' permanent case always shows 12 rows. With periodicity 3 these span 33 months.
            If numNbPrel = 0 Then
                chainePrelPermanent = "1" 'prel permanent
                numNbPrel = 12 'on affiche 12 aproximativ 1 an

            End If

        End If
        Dim i As Integer = 0
        While i < numNbPrel

            ' Reached only in the end-date case, since dtpDernierPrel stays MinValue otherwise.
            ' DateDiff in months counts calendar-month boundaries and ignores the day. For
            ' example, monthly debits from January to an end date in March give differences of 2,
            ' 1, 0, then -1 at the fourth date, so 3 rows are made.
            If dtpDernierPrel <> Date.MinValue Then
                'Calculer nb mois ecoulés entre L'avisPayeur et la date de 
                'Fin de limitation 

                If DateDiff(DateInterval.Month, dtpPremierPrel.AddMonths(noPeriodicite * i), dtpDernierPrel) < 0 Then
                    Exit While
                Else
                    numNbPrel = numNbPrel + 1
                End If
            End If
            objRowTableau = _objTable.NewRow
            ' Name, RIB and agency come from the current form controls, so unsaved edits appear in
            ' every forecast row.
            objRowTableau("DEST_RS") = txtRaisonSociale.Text


            ' The four RIB parts are joined with single spaces for display. The Cancel check in
            ' Closing joins them without spaces.
            objRowTableau("DOD_RIB") = txtnumRib1.Text & " " & txtnumRib2.Text & " " & txtRib3.Text & " " & txtnumRib4.Text


            objRowTableau("DOD_AGENCE") = cbosCompte.Text

            objRowTableau("DEST_MONTANT") = CDbl(objRowTable("DEST_MONTANT"))
            objRowTableau("DEST_LIBELLE") = objRowTable("DEST_LIBELLE")
            objRowTableau("DEST_REF") = objRowTable("DEST_REF")
            'prel permanent
            objRowTableau("PREL_PERMANENT") = chainePrelPermanent
            ' Each date is computed from the first debit, not from the previous row, so AddMonths
            ' clamping does not accumulate. A start on the 31st with monthly periodicity gives the
            ' end of February, then the 31st of March again.
            objRowTableau("DATE_PREL") = dtpPremierPrel.AddMonths(noPeriodicite * i)

            _objTable.Rows.Add(objRowTableau)
            i = i + 1
        End While

        Return _objTable
    End Function


#End Region

#Region "Evènements"


    ''' <summary>
    ''' Enter is turned into Tab so that it moves to the next field.
    ''' </summary>
    Private Sub FormDestinataire_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown

        ''Garder si ca bloque mais ca ne semble rien changer
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If

        'Lorsque l'on test des raccourcis pour ajouter une ligne au grid, le control currentdisplayedchar retourne une ligne 
        'de décallage donc pour le corriger, on enlève le FocuseTextBox
        If e.KeyCode <> Keys.Enter AndAlso e.KeyCode <> Keys.Return Then
            ' BaseType.Name matches controls that derive directly from a class named ComboBox. Any
            ' other key typed there arms blnActiverEventCboLeave so that cbosCode_leave does its
            ' work.
            If Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then

                blnActiverEventCboLeave = True

            End If


        End If

    End Sub
    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        ' Character code 3 is Ctrl+C. Copying from such a combo disarms the flag, so leaving it
        ' afterwards does not reset the form.
        If Asc(e.KeyChar) = 3 Then
            If Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The help anchor depends on the mode: intIdDest = -1 means creation. The event is then
    ''' forwarded to the main form's help handler.
    ''' </summary>
    Private Sub FormDestinataire_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        If intIdDest = -1 Then
            AideMajParametres(ModulePrelevement.PREL_DESTINATAIRES, "#Creer", "")
        Else
            AideMajParametres(ModulePrelevement.PREL_DESTINATAIRES, "#Modifier", "")
        End If

        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub


    ''' <summary>
    ''' The order matters. Combo events stay off while the combos and fields are filled,
    ''' SauvegarderDonnees runs after the fields are set, and only then are the handlers re-enabled.
    ''' </summary>
    Private Sub FormDestinataire_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        'Remplir le datagrid des groupes
        Me.GridControlDest.DataSource = DataTableDest

        ' setEditMask and setEditMaskMontant supply the edit masks for the grid's label,
        ' reference, marker and amount editors.
        RepositoryItemTextEditLibelle.Mask.EditMask = setEditMask("CFONB+ESPACE", 31)
        RepositoryItemTextEditReference.Mask.EditMask = setEditMask("CFONB+ESPACE", 12)
        RepositoryItemComboBoxRepere.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        RepositoryItemComboBoxRepere.Mask.EditMask = setEditMask("CFONB+ESPACE", 10)

        RepositoryItemTextEditMontant.Mask.EditMask = setEditMaskMontant(10, 2)

        'Combo destinataire
        PrelevementsRemplirComboDest(objTableCodesDest, cbosCodeDest, blnActiverEventCboSelectChanged, False, "")

        'Initialisation
        blnActiverEventCboSelectChanged = False

        'Gestion selon opération 
        If intIdDest <> -1 Then
            'Cas par défaut : modif destinataire donné
            Me.Text = Traduire("Modification d'un destinataire")
            ' Events are off at this point, so setting SelectedValue does not run
            ' cbosCode_SelectedIndexChanged; the fields are filled explicitly on the next line.
            cbosCodeDest.SelectedValue = intIdDest
            RemplirChampsDest(cbosCodeDest.SelectedValue)

            ' History is disabled only when profile management and the current profile's history
            ' ban both decrypt to "oui".
            If (DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso DeCrypter(ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_HISTORIQUE) = "oui") Then
                btnHistorique.Enabled = False
            Else
                btnHistorique.Enabled = True
            End If
            Afficher(DETAILLE)
        Else
            'Création
            Me.Text = (Traduire("Nouveau destinataire"))
            ' In creation, both combos start with no selection, and the group grid is pre-filled
            ' by PreremplirDataGridGroupe.
            cbosCodeDest.SelectedIndex = -1
            cbosCompte.SelectedIndex = -1
            Call PreremplirDataGridGroupe()

            'Affichage des champs par défaut
            Afficher(DEFAUT)
        End If

        'Focus sur la saisie du code
        cbosCodeDest.Focus()

        SauvegarderDonnees(False)
        'Activation des events des controles
        blnActiverEventCboSelectChanged = True
        ' The leave logic starts disarmed; only a keystroke in KeyDown arms it.
        blnActiverEventCboLeave = False

        ' An empty group grid gets the empty-group panel instead of the recurrence controls.
        If GridViewDest.RowCount = 0 Then
            Call AfficherPanelGroupeVide()
        End If
        GeneralAfficherForm(Me)
    End Sub

    ''' <summary>
    ''' The history dialog is modal and is disposed by Using when it closes.
    ''' </summary>
    Private Sub btnHistorique_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHistorique.Click
        Using _FormHistorique As New FormHistoriqueFicheClient(txtRaisonSociale.Text, cbosCodeDest.Text)
            _FormHistorique.ShowDialog()
        End Using
    End Sub
    ''' <summary>
    ''' Both result paths end at Quitter, except the group-row failure, which leaves by Exit Sub and
    ''' so does not reset blnNouveau.
    ''' </summary>
    Private Sub FormDestinataire_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
' This label is also reached by GoTo from the Cancel branch when the user chooses to save, so the
' full save path runs even though DialogResult is Cancel.
Sauvegarder:
            ' A non-zero code is shown, closing is cancelled and the save is skipped.
            Dim intCodeErreur As Integer = TestValidationChamps()
            If intCodeErreur <> 0 Then
                AlerteAfficherMessage(intCodeErreur, "", "", "")
                e.Cancel = True
                GoTo Quitter
            End If
            'Si saisie vide, pas de liste à générer
            If GridViewDest.RowCount > 0 Then
                Dim objRow As DataRow = Nothing
                Dim intCodeErreurGroupes As Integer
                Dim intNumRowGrid As Integer
                ' Rows are checked in DataTable order. The first failing row shows its message, is
                ' selected in the grid and stops the close.
                If DataTableDest.Rows.Count > 0 Then
                    'Vérif ligne par ligne
                    For Each objRow In DataTableDest.Rows
                        intCodeErreurGroupes = TestSaisieGroupes(objRow)
                        If intCodeErreurGroupes <> 0 Then
                            AlerteAfficherMessage(intCodeErreurGroupes, "", "", "")
                            ' The DataTable index is mapped to a grid handle because the grid's
                            ' display order can differ from the table's.
                            intNumRowGrid = GridViewDest.GetRowHandle(DataTableDest.Rows.IndexOf(objRow))
                            SelectionnerLigneOuCellule(intNumRowGrid, "")
                            e.Cancel = True
                            Exit Sub
                        End If
                    Next
                Else
                    'Saisie vide, pas de liste à générer (une ligne dans la GridView, mais vide dans la DataTable
                End If
            End If
            ' A failed Enregistrer keeps the form open; on success a creation or modification log
            ' entry is written depending on blnIsModif.
            If Not Enregistrer() Then
                e.Cancel = True
            Else
                If Not blnIsModif Then
                    'CREATION
                    GestionLog.InsertLog(TurboDLL.General.Traduire("Prélèvement"), CodeActionLog.Creation, TypeElementLog.Destinataire, "", True, Nothing, True, Nothing, Nothing, TurboDLL.General.Traduire("Création du destinataire") & " """ & txtRaisonSociale.Text & """ (" & cbosCodeDest.Text & ") " & TurboDLL.General.Traduire("dans la société") & " """ & gstrSocieteSelectionne & """", True, Nothing, Nothing)
                Else
                    GestionLog.InsertLog(TurboDLL.General.Traduire("Prélèvement"), CodeActionLog.Modification, TypeElementLog.Destinataire, "", True, Nothing, True, Nothing, Nothing, TurboDLL.General.Traduire("Modification du destinataire") & " """ & txtRaisonSociale.Text & """ (" & cbosCodeDest.Text & ") " & TurboDLL.General.Traduire("dans la société") & " """ & gstrSocieteSelectionne & """", True, Nothing, Nothing)
                End If

                ' The saved recipient becomes the selected element, and the search panel is
                ' refreshed.
                gintIdElementSelectionne = intIdDest
                RechercheMAJPanelRecherche(False, Nothing, False, True)


                ' In "new" mode, the form is cleared and refilled for another entry, and the close
                ' is cancelled so the form stays open.
                If blnNouveau Then
                    'Tout réinitialiser……
                    Dim intIdDestRemplir As Integer
                    If cbosCodeDest.BackColor.Equals(couleurVerr) Then intIdDestRemplir = intIdDest
                    PrelevementsRemplirComboDest(objTableCodesDest, cbosCodeDest, blnActiverEventCboSelectChanged, False, "")
                    ViderChamps(True)
                    SauvegarderDonnees(False)
                    cbosCodeDest.Focus()
                    e.Cancel = True
                End If
            End If

        ElseIf Me.DialogResult = System.Windows.Forms.DialogResult.Cancel Then

            ' The four RIB parts are joined without spaces as the tenth compared value.
            Dim strChaineIBAN As String
            strChaineIBAN = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text

            'Valeurs saisies à comparer
            Dim donneesSaisies As String() = New String() {cbosCodeDest.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, txtnumCodePostal.Text, txtVille.Text, txtnumTelephone.Text, txtMail.Text, cbosCompte.Text, strChaineIBAN}

            'Test de modif avant sortie

            Dim intIndex As Integer = 0
            Dim intCodeErreur As Integer = -1

            ' In creation, entries are compared with donneesBase (code 7200); in modification,
            ' with donnees (7103). A group change forces 7200 or 7104 even when no field differs.
            If intIdDest = -1 Then
                'Création

                'Test champs remplis
                For intIndex = 0 To 9
                    If donneesBase(intIndex) <> donneesSaisies(intIndex) Then
                        intCodeErreur = 7200
                        Exit For
                    End If
                Next
                'Augmentation 06/08/13 (aucune modif de champs mais rajout de groupes)
                If TestModificationChampsGroupes() Then intCodeErreur = 7200

            Else
                'Modification
                For intIndex = 0 To 9
                    If donnees(intIndex) <> donneesSaisies(intIndex) Then
                        intCodeErreur = 7103
                        Exit For
                    End If
                Next
                'Augmentation 15/10/13 (aucune modif de champs mais rajout de groupes)
                If TestModificationChampsGroupes() Then intCodeErreur = 7104
            End If


            ' -1 means nothing changed, so the form closes without a prompt.
            If intCodeErreur <> -1 Then
                Dim orep As MsgBoxResult
                orep = AlerteAfficherMessage(intCodeErreur, "", "", "")
                Me.Refresh()
                ' Yes re-enters the save path, No closes without saving, and any other answer
                ' keeps the form open.
                Select Case orep
                    Case MsgBoxResult.Yes
                        GoTo Sauvegarder
                    Case MsgBoxResult.No
                        GoTo Quitter
                    Case Else
                        e.Cancel = True

                End Select
            End If
        End If
' blnNouveau is cleared on every path that reaches here.
Quitter:
        blnNouveau = False

    End Sub

#Region "Combos"


#Region "Destinataire"



    ''' <summary>
    ''' intRowHandle2 is reset even while events are suppressed, which blocks the write in
    ''' MajCaractPrelAutoDansDataTable until it is set again.
    ''' </summary>
    Private Sub cbosCode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosCodeDest.SelectedIndexChanged

        intRowHandle2 = -1

        If blnActiverEventCboSelectChanged = True Then

            blnActiverEventCboLeave = False
            blnAjouterDestASocieteSelectionnee = False

            ' With at least two items, the last one acts as the "new" entry; a cleared selection
            ' is treated the same way.
            If (cbosCodeDest.Items.Count >= 2 And cbosCodeDest.SelectedIndex = cbosCodeDest.Items.Count - 1) Or cbosCodeDest.SelectedIndex = -1 Then
                'Nouveau....cliqué

                ViderChamps(True)

                SauvegarderDonnees(False)

            Else

                ' A lock is requested for the chosen recipient before loading. After a successful
                ' fill, the call is repeated with the two identifiers in swapped order.
                blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, cbosCodeDest.SelectedValue, intIdDest, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_DEST, -1, -1)

                If blnModifAutorisee = True Then

                    ViderChamps(False)

                    Dim intCodeErreur As Integer = RemplirChampsDest(cbosCodeDest.SelectedValue)

                    If intCodeErreur <> 0 Then
                        SauvegarderDonnees(False)
                        ' When the fill fails, the combo is not reset to intIdDest.
                        GoTo FinSelection
                    Else
                        blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, intIdDest, cbosCodeDest.SelectedValue, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_DEST, -1, -1)
                    End If

                Else
                    ' Message 8601 is shown when the lock is refused, and the combo is then put
                    ' back to the current recipient.
                    AlerteAfficherMessage(8601, "", "", "")
                End If

                ' Events are turned off while the combo is reset, so this handler does not run
                ' again; an intIdDest of -1 also clears the text.
                blnActiverEventCboSelectChanged = False

                cbosCodeDest.SelectedValue = intIdDest

                If intIdDest = -1 Then cbosCodeDest.ResetText()

                blnActiverEventCboSelectChanged = True

            End If

FinSelection:
            If cbosCodeDest.Focused Then

                ' The caret is placed at the end of the text when the combo has focus.
                cbosCodeDest.SelectionStart = cbosCodeDest.Text.Length

            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs only when armed by a keystroke in KeyDown, and disarms itself at once so it runs once
    ''' per arming.
    ''' </summary>
    Private Sub cbosCode_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeDest.Leave
        If blnActiverEventCboLeave = True Then
            blnActiverEventCboLeave = False
            blnAjouterDestASocieteSelectionnee = False

            ' Empty text or the "Nouveau....." text clears everything. Any other typed code is
            ' handled as a new recipient: its locks are released, intIdDest is set to -1 and focus
            ' moves to the company name.
            If cbosCodeDest.Text = "" Or cbosCodeDest.Text = "Nouveau....." Then

                ViderChamps(True)

                SauvegarderDonnees(False)

            Else

                ViderChamps(False)

                ConnexionLiberrerElements(gintIdUtilisateur, True)

                intIdDest = -1

                txtRaisonSociale.Focus()

                SauvegarderDonnees(False)

            End If
        End If
    End Sub
#End Region

#Region "Compte destinataire"


    ''' <summary>
    ''' Uses the same "last item means new" rule as the recipient combo, but passes True to
    ''' SauvegarderDonnees in both branches. Existing accounts are loaded by list index.
    ''' </summary>
    Private Sub cbosCompte_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosCompte.SelectedIndexChanged

        If blnActiverEventCboSelectChanged = True Then
            blnActiverEventCboLeave = False

            If (cbosCompte.Items.Count >= 2 And cbosCompte.SelectedIndex = cbosCompte.Items.Count - 1) Or cbosCompte.SelectedIndex = -1 Then
                'Nouveau....cliqué
                ViderChampsCompte(True)
                SauvegarderDonnees(True)

            Else
                RemplirChampsCompte(cbosCompte.SelectedIndex)
                SauvegarderDonnees(True)
            End If

            If cbosCompte.Focused Then

                cbosCompte.SelectionStart = cbosCompte.Text.Length

            End If

        End If

    End Sub

#End Region

#End Region


#End Region

End Class
