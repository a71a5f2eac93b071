'****************************************************************************************
'Nom               : PRELEVEMENT
'Projet            : Suite
'Type              : Form
'Date de modif     : 07/04/2010
'But du programme  : Générer les formulaires de prelevement et virement (intention, permanents, non permanents)
'****************************************************************************************
Imports TurboDLL
Imports ControlUtil
Imports System.Windows.Forms
Imports SuiteEntreprise.ClsPrelevement
Imports System.Data.SqlClient
Imports System.Math
Imports DevExpress.XtraLayout
Imports TurboDLL.Outils
Imports DevExpress.XtraEditors
Imports DevExpress.Utils


Partial Public Class FormPrelevement
    Inherits DevExpress.XtraEditors.XtraForm

    'DataTable: Date de version par société: code + version date

    'Declaration idprel d'un prélèvement

    'Indique à la procedure RemplirChampsCompte() de mettre à jour le RIB ou non

    Private Sub SauvegarderDonnees(Optional ByVal blnCompte As Boolean = False)

        ' The four RIB parts are joined with no separator, so this string has the same layout that
        ' TestValidationChamps checks for 23 characters.
        Dim strRib As String = Me.txtnumRib1.Text & Me.txtnumRib2.Text & Me.txtRib3.Text & Me.txtnumRib4.Text
        ' With blnCompte set, only the account name and RIB slots (indices 7 and 8) are
        ' overwritten; donnees must already hold the full array from an earlier call without
        ' blnCompte, or these assignments have no slot to write to.
        If blnCompte Then
            donnees(7) = Me.cbosCompte.Text
            donnees(8) = strRib
        Else
            ' The order of this array fixes each value's index (destination code at 0, account at
            ' 7, RIB at 8, amount at 9, execution date at 12, its check box at 13), and the
            ' blnCompte branch above relies on it.
            donnees = {Me.cbosCodeDest.Text, Me.txtRaisonSociale.Text, Me.txtAdresse1.Text, Me.txtAdresse2.Text, _
                        Me.txtnumCodePostal.Text, Me.txtVille.Text, Me.txtnumTelephone.Text, Me.cbosCompte.Text, _
                        strRib, Me.txtMontant.getMontant, Me.txtLibelle.Text, Me.txtReference.Text, Me.dtpDateExecution.DateTime, _
                        Me.chkDateExecution.Checked}

        End If

    End Sub

    ''' <summary>
    ''' Returns 0 when every check passes; otherwise it moves focus to the first failing field and
    ''' returns that check's code, checking in screen order so the user is sent to the earliest
    ''' problem.
    ''' </summary>
    Private Function TestValidationChamps() As Integer

        ' Controle de validité des champs et sauve les données avant de générer les fichiers de Prelevement

        If Me.cbosCodeDest.Text = "" Then
            Me.cbosCodeDest.Focus()
            Return 5302
        End If

        If Me.txtRaisonSociale.Text = "" Then
            Me.txtRaisonSociale.Focus()
            Return 5303
        End If

        If Me.cbosCompte.Text = "" Then
            Me.cbosCompte.Focus()
            Return 5304
        End If

        ' Holds the result of the RIB control routine, compared below as a string.
        Dim strRib1 As String

        'controle rib (23 caractères classique)
        Dim strRib As String = Me.txtnumRib1.Text & Me.txtnumRib2.Text & Me.txtRib3.Text & Me.txtnumRib4.Text

        ' Only the total length is checked, so any split across the four boxes summing to 23
        ' passes, e.g. parts of 5, 5, 11 and 2 characters; 22 characters returns 5305.
        If strRib.Length <> 23 Then
            Me.txtnumRib1.Focus()
            Return 5305
        End If

        strRib1 = TurboDLL.General.GeneralControlerRib(strRib)

        ' The RIB is accepted only when the control routine returns exactly "97"; any other result
        ' returns 5601 with focus on the first RIB box.
        If strRib1 <> "97" Then
            Me.txtnumRib1.Focus()
            Return 5601
        End If

        ' Only an amount whose text is exactly "0" is rejected here; the amount check comes last,
        ' so a bad RIB is reported before a zero amount.
        If Me.txtMontant.getMontant = "0" Then
            Me.txtMontant.Focus()
            Return 5310
        End If

        Return 0

    End Function

    ''' <summary>
    ''' With blnViderCombo True, also releases the user's held elements, forgets the current
    ''' prélèvement and destinataire, and clears the destinataire combo; with False only the detail
    ''' fields are emptied and the current destinataire stays selected.
    ''' </summary>
    Private Sub ViderChamps(Optional ByVal blnViderCombo As Boolean = True)
        ' Efface les données à saisir
        If blnViderCombo Then
            TurboDLL.BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)
            intIdPrel = -1
            intIdDest = -1
            ' Combo events are switched off while the selection is reset, so clearing it does not
            ' reload a destinataire through the selection handler.
            Me.blnActiverEventCboSelectChanged = False
            Me.cbosCodeDest.SelectedIndex = -1
            Me.blnActiverEventCboSelectChanged = False
            Me.cbosCodeDest.SelectedIndex = -1
            Me.blnActiverEventCboSelectChanged = True
            Me.cbosCodeDest.ResetText()
        End If

        Me.txtRaisonSociale.Text = ""
        Me.txtAdresse1.Text = ""
        Me.txtAdresse2.Text = ""
        Me.txtnumCodePostal.Text = ""
        ' The initial postal code follows the now-empty field, so an unchanged empty code does not
        ' count as an edit.
        Me.strCodePostalInitial = Me.txtnumCodePostal.Text
        Me.txtVille.Text = ""
        ' Removing the list of cities and hiding the combo leaves only the plain city text box in
        ' use.
        Me.cboVilles.DataSource = Nothing
        Me.cboVilles.Visible = False
        Me.txtnumTelephone.Text = ""

        ' Account fields are always cleared here, whatever blnViderCombo is, and the account list
        ' is emptied with events off so it cannot refill the RIB.
        Me.ViderChampsCompte()
        Me.blnActiverEventCboSelectChanged = False
        Me.cbosCompte.DataSource = Nothing
        Me.blnActiverEventCboSelectChanged = True
        Me.lblCompte.Text = TurboDLL.General.Traduire("Domiciliation*")

        ' Fields shown in the locked colour keep their values across a reset; only unlocked ones
        ' go back to today's date, an unchecked date, an empty amount, label or reference.
        If Not Object.Equals(Me.pnlDateExecution.BackColor, Me.couleurVerr) Then
            Me.dtpDateExecution.DateTime = Today
            Me.chkDateExecution.Checked = False
        End If

        If Not Object.Equals(Me.txtMontant.getTextbox.BackColor, Me.couleurVerr) Then
            Me.txtMontant.init()
        End If
        If Not Object.Equals(Me.txtLibelle.BackColor, Me.couleurVerr) Then
            Me.txtLibelle.ResetText()
        End If
        If Not Object.Equals(Me.txtReference.BackColor, Me.couleurVerr) Then
            Me.txtReference.ResetText()
        End If
    End Sub

    ''' <summary>
    ''' Always forgets the selected account and empties the four RIB boxes; blnViderCombo only
    ''' decides whether the account combo selection is also reset.
    ''' </summary>
    Private Sub ViderChampsCompte(Optional ByVal blnViderCombo As Boolean = True)
        ' Efface les données à saisir
        Me.intIdCompte = -1
        If blnViderCombo Then
            Me.blnActiverEventCboSelectChanged = False
            Me.cbosCompte.SelectedIndex = -1
            Me.blnActiverEventCboSelectChanged = False
            Me.cbosCompte.SelectedIndex = -1
            Me.blnActiverEventCboSelectChanged = True
            Me.cbosCompte.ResetText()
        End If
        Me.txtnumRib1.Text = ""
        Me.txtnumRib2.Text = ""
        Me.txtRib3.Text = ""
        Me.txtnumRib4.Text = ""
        ' Marks the RIB for refresh so that the next RemplirChampsCompte call writes it again.
        Me.blnMajRIB = True

    End Sub

    ''' <summary>
    ''' Loads the distinct group labels for the selected company, following each company
    ''' destinataire through its domiciliations to their labels.
    ''' </summary>
    Private Sub RemplirComboGroupe()

        ' Remplir le combo des groupes de destinataire
        Me.blnActiverEventCboSelectChanged = False

        Dim strSQL As String = "SELECT DISTINCT REPERE_DESTINATAIRE.DEST_REPERE " & _
                        " FROM REPERE_DESTINATAIRE, SOCIETE_DESTINATAIRE, DOMICILIATION_DESTINATAIRE " & _
                        " WHERE SOCIETE_DESTINATAIRE.SOC_CODE = " & General.gintSocieteSelectionne & _
                        " AND DOMICILIATION_DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST " & _
                        " AND REPERE_DESTINATAIRE.DOD_CODE = DOMICILIATION_DESTINATAIRE.DOD_CODE ;"
        ' The shared objTableTemp is reused by other loaders, so it is reset before the query to
        ' avoid reading stale rows.
        Me.objTableTemp = Nothing

        Me.objTableTemp = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
        ' When the query returns no table the filter combo is left as it was; when it returns an
        ' empty table the combo is emptied and the filter check box greyed out.
        If Not Me.objTableTemp Is Nothing Then

            Me.cboFiltre.BeginUpdate()
            Me.cboFiltre.Items.Clear()
            Me.cboFiltre.EndUpdate()

            If Me.objTableTemp.Rows.Count <> 0 Then
                For Each article As DataRow In Me.objTableTemp.Rows
                    Me.cboFiltre.Items.Add(article("DEST_REPERE"))
                Next
            Else
                Me.chkFiltre.Enabled = False    'Rendre le bouton grisé
            End If

        End If

        ' Events are re-enabled only after the list is rebuilt, so filling it does not trigger
        ' selection handling.
        Me.blnActiverEventCboSelectChanged = True

    End Sub

    ''' <summary>
    ''' Récupération des données d'un prélèvement
    ''' </summary>
    Private Function PreRemplirChampsPrelevement() As Boolean
        ' Loads the stored prélèvement for intIdPrel; returns False and resets both ids after
        ' showing message 8104 when no row matches.
        Dim strSQL As String = "SELECT * from PRELEVEMENT WHERE PRELEVEMENT.PRE_NUM = " & Me.intIdPrel & ";"
        Me.objTableTemp = Nothing

        Me.objTableTemp = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
        If Me.objTableTemp Is Nothing OrElse Me.objTableTemp.Rows.Count = 0 Then
            Alerte1.AlerteAfficherMessage(8104, "", "", "")
            BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)
            Me.intIdPrel = -1
            Me.intIdDest = -1
            Return False
        End If

        ' The stored account and destinataire ids are kept before the combos are filled, since the
        ' selections below and later saves use them.
        Me.intIdCompte = Me.objTableTemp.Rows(0)("DOD_CODE")
        Me.intIdDest = Me.objTableTemp.Rows(0)("ID_DEST")

        Me.blnActiverEventCboSelectChanged = False
        ' The destinataire is selected with events off, then its data and accounts are loaded
        ' explicitly so the account combo holds this destinataire's accounts before the stored
        ' account is selected.
        Me.cbosCodeDest.SelectedValue = Me.intIdDest
        Prelevements.PrelevementsRecupererDonneesDestinataire(Me.intIdDest, Me.objTableDestinataire, Me.chkFiltre.Checked, Me.cboFiltre.SelectedItem)
        Prelevements.PrelevementsRemplirComboCompte(Me.objTableDestinataire, Me.cbosCompte, Me.blnActiverEventCboSelectChanged, False)
        Me.blnActiverEventCboSelectChanged = False
        Me.cbosCompte.SelectedValue = Me.intIdCompte

        ' Every column is copied only when not null, so a null column leaves whatever the field
        ' held before; values stored with the prélèvement override those just loaded for the
        ' destinataire.
        If Me.objTableTemp.Rows(0)("DEST_CODE") IsNot DBNull.Value Then Me.cbosCodeDest.Text = Me.objTableTemp.Rows(0)("DEST_CODE")
        If Me.objTableTemp.Rows(0)("DEST_CODE") IsNot DBNull.Value Then Me.txtCodeDest.Text = Me.objTableTemp.Rows(0)("DEST_CODE")
        If Me.objTableTemp.Rows(0)("PRE_RS") IsNot DBNull.Value Then Me.txtRaisonSociale.Text = Me.objTableTemp.Rows(0)("PRE_RS")
        If Me.objTableTemp.Rows(0)("PRE_AD1") IsNot DBNull.Value Then Me.txtAdresse1.Text = Me.objTableTemp.Rows(0)("PRE_AD1")
        If Me.objTableTemp.Rows(0)("PRE_AD2") IsNot DBNull.Value Then Me.txtAdresse2.Text = Me.objTableTemp.Rows(0)("PRE_AD2")
        If Me.objTableTemp.Rows(0)("PRE_CP") IsNot DBNull.Value Then Me.txtnumCodePostal.Text = Me.objTableTemp.Rows(0)("PRE_CP")
        ' The city list is looked up from the postal code first, so the stored city can then be
        ' set in the combo if the lookup made it visible, and always in the text box.
        General.GeneralRecupererVille(Me.txtnumCodePostal.Text, Me.cboVilles, Me.txtVille)
        If Me.objTableTemp.Rows(0)("PRE_VILLE") IsNot DBNull.Value Then
            If Me.cboVilles.Visible = True Then
                Me.cboVilles.Text = Me.objTableTemp.Rows(0)("PRE_VILLE")
            End If
            Me.txtVille.Text = Me.objTableTemp.Rows(0)("PRE_VILLE")
        End If
        If Me.objTableTemp.Rows(0)("PRE_TEL") IsNot DBNull.Value Then Me.txtnumTelephone.Text = Me.objTableTemp.Rows(0)("PRE_TEL")
        If Me.objTableTemp.Rows(0)("PRE_AGENCE") IsNot DBNull.Value Then Me.cbosCompte.Text = Me.objTableTemp.Rows(0)("PRE_AGENCE")
        If Me.objTableTemp.Rows(0)("PRE_CB") IsNot DBNull.Value Then Me.txtnumRib1.Text = Me.objTableTemp.Rows(0)("PRE_CB")
        If Me.objTableTemp.Rows(0)("PRE_CG") IsNot DBNull.Value Then Me.txtnumRib2.Text = Me.objTableTemp.Rows(0)("PRE_CG")
        If Me.objTableTemp.Rows(0)("PRE_COMPTE") IsNot DBNull.Value Then Me.txtRib3.Text = Me.objTableTemp.Rows(0)("PRE_COMPTE")
        If Me.objTableTemp.Rows(0)("PRE_CLERIB") IsNot DBNull.Value Then Me.txtnumRib4.Text = Me.objTableTemp.Rows(0)("PRE_CLERIB")
        If Me.objTableTemp.Rows(0)("PRE_MONTANT") IsNot DBNull.Value Then Me.txtMontant.setMontantFormate(Me.objTableTemp.Rows(0)("PRE_MONTANT"), Me.txtMontant.longueurPartieEntiereDuMontant, Me.txtMontant.NbDecimales)
        If Me.objTableTemp.Rows(0)("PRE_REF") IsNot DBNull.Value Then Me.txtReference.Text = Me.objTableTemp.Rows(0)("PRE_REF")
        If Me.objTableTemp.Rows(0)("PRE_LIBELLE") IsNot DBNull.Value Then Me.txtLibelle.Text = Me.objTableTemp.Rows(0)("PRE_LIBELLE")
        ' The execution date check box is ticked only when a date was stored; otherwise the date
        ' and check box keep their current state.
        If Me.objTableTemp.Rows(0)("PRE_EXECUTION") IsNot DBNull.Value Then
            Me.dtpDateExecution.DateTime = Me.objTableTemp.Rows(0)("PRE_EXECUTION")
            Me.chkDateExecution.Checked = True
        End If

        ' Records the loaded postal code as the reference value for detecting later edits.
        Me.strCodePostalInitial = Me.txtnumCodePostal.Text

        ' The count leaves out one combo entry, e.g. 3 entries give "(2 comptes)"; with two
        ' entries or fewer the label is left unchanged.
        If Me.cbosCompte.Items.Count - 1 = 1 Then
            Me.lblCompte.Text = TurboDLL.General.Traduire("Domiciliation* (1 compte)")
        ElseIf Me.cbosCompte.Items.Count - 1 > 1 Then
            Me.lblCompte.Text = TurboDLL.General.Traduire("Domiciliation*") & " (" & (Me.cbosCompte.Items.Count - 1) & " " & TurboDLL.General.Traduire("comptes") & ")"
        End If

        Return True

    End Function

    ''' <summary>
    ''' Récupération des données d'un destinataire (cas du prélèvement domestique)
    ''' </summary>
    Private Function PreRemplirChampsPrelevement(ByVal prelevementDomestique As ClsPrelevement, Optional ByVal blnEventCombo As Boolean = False) As Boolean

        ' Same filling as the overload above, but from an in-memory ClsPrelevement instead of a
        ' database row; the account combo is not refilled, so the account id is selected among
        ' whatever entries it already holds.
        Me.intIdCompte = prelevementDomestique.intIdCompte
        Me.intIdDest = prelevementDomestique.intIdDest

        ' blnEventCombo decides whether the selection handlers run for both combos; the default
        ' False sets the values silently.
        Me.blnActiverEventCboSelectChanged = blnEventCombo
        Me.cbosCodeDest.SelectedValue = Me.intIdDest

        Me.blnActiverEventCboSelectChanged = blnEventCombo
        Me.cbosCompte.SelectedValue = Me.intIdCompte

        If prelevementDomestique.strCodeDest IsNot DBNull.Value Then Me.cbosCodeDest.Text = prelevementDomestique.strCodeDest
        If prelevementDomestique.strCodeDest IsNot DBNull.Value Then Me.txtCodeDest.Text = prelevementDomestique.strCodeDest
        If prelevementDomestique.strRaisonSociale IsNot DBNull.Value Then Me.txtRaisonSociale.Text = prelevementDomestique.strRaisonSociale
        If prelevementDomestique.strAdresse1 IsNot DBNull.Value Then Me.txtAdresse1.Text = prelevementDomestique.strAdresse1
        If prelevementDomestique.strAdresse2 IsNot DBNull.Value Then Me.txtAdresse2.Text = prelevementDomestique.strAdresse2
        If prelevementDomestique.strCodePostal IsNot DBNull.Value Then Me.txtnumCodePostal.Text = prelevementDomestique.strCodePostal
        General.GeneralRecupererVille(Me.txtnumCodePostal.Text, Me.cboVilles, Me.txtVille)
        If prelevementDomestique.strVille IsNot DBNull.Value Then
            If Me.cboVilles.Visible = True Then
                Me.cboVilles.Text = prelevementDomestique.strVille
            End If
            Me.txtVille.Text = prelevementDomestique.strVille
        End If
        If prelevementDomestique.strTelephone IsNot DBNull.Value Then Me.txtnumTelephone.Text = prelevementDomestique.strTelephone
        If prelevementDomestique.strDomiciliation IsNot DBNull.Value Then Me.cbosCompte.Text = prelevementDomestique.strDomiciliation
        If prelevementDomestique.strRib1 IsNot DBNull.Value Then Me.txtnumRib1.Text = prelevementDomestique.strRib1
        If prelevementDomestique.strRib2 IsNot DBNull.Value Then Me.txtnumRib2.Text = prelevementDomestique.strRib2
        If prelevementDomestique.strRib3 IsNot DBNull.Value Then Me.txtRib3.Text = prelevementDomestique.strRib3
        If prelevementDomestique.strRib4 IsNot DBNull.Value Then Me.txtnumRib4.Text = prelevementDomestique.strRib4

        ' The amount is always written, unlike the other fields, which are skipped when they hold
        ' DBNull.
        Me.txtMontant.setMontantFormate(prelevementDomestique.dblMontant, Me.txtMontant.longueurPartieEntiereDuMontant, Me.txtMontant.NbDecimales)
        If prelevementDomestique.strReferencePrelevement IsNot DBNull.Value Then Me.txtReference.Text = prelevementDomestique.strReferencePrelevement
        If prelevementDomestique.strLibellePrelevement IsNot DBNull.Value Then Me.txtLibelle.Text = prelevementDomestique.strLibellePrelevement
        ' The date is applied only when blnDateExecution is set; otherwise date and check box keep
        ' their current state.
        If prelevementDomestique.blnDateExecution Then
            Me.dtpDateExecution.DateTime = prelevementDomestique.dtDateExecution
            Me.chkDateExecution.Checked = True
        End If

        Me.strCodePostalInitial = Me.txtnumCodePostal.Text

        ' Same label rule as the database overload: one combo entry is left out, and two entries
        ' or fewer leave the label unchanged.
        If Me.cbosCompte.Items.Count - 1 = 1 Then
            Me.lblCompte.Text = TurboDLL.General.Traduire("Domiciliation* (1 compte)")
        ElseIf Me.cbosCompte.Items.Count - 1 > 1 Then
            Me.lblCompte.Text = TurboDLL.General.Traduire("Domiciliation*") & " (" & (Me.cbosCompte.Items.Count - 1) & TurboDLL.General.Traduire(" comptes") & ")"
        End If

        Return True

    End Function

    ''' <summary>
    ''' Returns 0 when the destinataire lookup fails or finds no row, 1 when its single account was
    ''' selected and filled in, 2 when account fields were cleared for a manual choice; the group
    ''' filter settings are passed to the lookup.
    ''' </summary>
    Private Function RemplirChampsDest(ByVal idDestinataire As Integer) As Integer
        ' A la Sélection du nom du destinataire ou des filtres (groupe, num compte)
        Dim intCompte As Integer
        Dim intResultat As Integer = 0
        If Prelevements.PrelevementsRecupererDonneesDestinataire(idDestinataire, Me.objTableDestinataire, Me.chkFiltre.Checked, Me.cboFiltre.SelectedItem) Then
            ' An empty result is reported with message 8104 and resets both ids; a failed lookup
            ' returns 0 silently.
            If Me.objTableDestinataire.Rows.Count = 0 Then
                Alerte1.AlerteAfficherMessage(8104, "", "", "")
                BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)
                Me.intIdPrel = -1
                Me.intIdDest = -1
                Return 0
            End If
            Me.intIdDest = idDestinataire
            ' Only the first row supplies the address; the rows are also passed whole to fill the
            ' account combo.
            Dim articleEnCours As DataRow = Me.objTableDestinataire.Rows(0)
            If articleEnCours("DEST_RS") IsNot DBNull.Value Then Me.txtRaisonSociale.Text = articleEnCours("DEST_RS")
            If articleEnCours("DEST_AD1") IsNot DBNull.Value Then Me.txtAdresse1.Text = articleEnCours("DEST_AD1")
            If articleEnCours("DEST_AD2") IsNot DBNull.Value Then Me.txtAdresse2.Text = articleEnCours("DEST_AD2")
            If articleEnCours("DEST_CP") IsNot DBNull.Value Then Me.txtnumCodePostal.Text = articleEnCours("DEST_CP")
            General.GeneralRecupererVille(Me.txtnumCodePostal.Text, Me.cboVilles, Me.txtVille)
            If articleEnCours("DEST_VILLE") IsNot DBNull.Value Then
                If Me.cboVilles.Visible = True Then
                    Me.cboVilles.Text = articleEnCours("DEST_VILLE")
                End If
                Me.txtVille.Text = articleEnCours("DEST_VILLE")
            End If
            If articleEnCours("DEST_TEL") IsNot DBNull.Value Then Me.txtnumTelephone.Text = articleEnCours("DEST_TEL")
            Me.strCodePostalInitial = Me.txtnumCodePostal.Text

            ' When the filter is off the combo holds one entry more than the accounts, hence the
            ' decrement below; e.g. filter off with 3 entries gives 2 accounts.
            Prelevements.PrelevementsRemplirComboCompte(Me.objTableDestinataire, Me.cbosCompte, Me.blnActiverEventCboSelectChanged, Me.chkFiltre.Checked)
            intCompte = Me.cbosCompte.Items.Count
            If Not Me.chkFiltre.Checked Then intCompte = intCompte - 1

            ' A single account is auto-selected only if the first row has a domiciliation code;
            ' index 0 is selected with events off and its data copied by RemplirChampsCompte(0).
            If intCompte = 1 And Not Me.objTableDestinataire.Rows(0)("DOD_CODE") Is DBNull.Value Then
                Me.blnActiverEventCboSelectChanged = False
                Me.cbosCompte.SelectedIndex = 0
                Me.RemplirChampsCompte(0)
                Me.blnActiverEventCboSelectChanged = True
                intResultat = 1
            Else
                ' Several accounts, none, or a single one without domiciliation code: the account
                ' fields are emptied and the result is 2.
                Me.ViderChampsCompte()
                intResultat = 2
            End If

            If intCompte = 1 Then
                Me.lblCompte.Text = TurboDLL.General.Traduire("Domiciliation* (1 compte)")
            ElseIf intCompte > 1 Then
                Me.lblCompte.Text = TurboDLL.General.Traduire("Domiciliation*") & _
                                    " (" & intCompte & " " & TurboDLL.General.Traduire("comptes") & ")"
            Else
                ' With no account the label loses its count, unlike the prélèvement loaders, which
                ' leave it untouched.
                Me.lblCompte.Text = TurboDLL.General.Traduire("Domiciliation*")
            End If

        End If
        ' Stays 0 when the lookup itself failed, since only the success branch sets 1 or 2.
        Return intResultat
    End Function



End Class
