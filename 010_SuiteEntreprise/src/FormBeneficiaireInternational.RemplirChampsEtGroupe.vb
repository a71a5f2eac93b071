' Loads a beneficiary, its bank accounts, the bank of the chosen account and that account's group
' (repère) rows into the form's edit controls and the group grid. RemplirChampsBenef fills the
' beneficiary fields and the account combo, and calls RemplirChampsCompte(0) when there is a
' single account. RemplirChampsCompte locks the account's bank, loads it through
' RemplirChampsBanque, fills the IBAN/BBAN panel from the bank country, then calls
' PreremplirDataGridGroupe, which rebuilds DataTableGroupe and hands off to
' SelectionnerLigneOuCellule. Shared fields (intIdBenef, intIdCompte, intIdBanque,
' intIdBanqueTampon, objTableTemp, blnMajBanque) carry state between these calls.
' blnActiverEventCboSelectChanged is lowered around most programmatic combo changes and raised
' again afterwards.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports System.Drawing.Text
Imports SuiteEntreprise.Virements_Internationaux
Imports TurboDLL
Imports ControlUtil


Partial Public Class FormBeneficiaireInternational
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Clears the bank block. With blnViderCombo False, the bank combo keeps its selection and
    ''' text, and only the detail fields, the BIC check and the IBAN/BBAN panel are reset.
    ''' </summary>
    Private Sub ViderChampsBanque(Optional ByVal blnViderCombo As Boolean = True)
        ' The lock release uses the current intIdBanque, so it must run before the id is
        ' overwritten with -1 below; otherwise the previous bank would stay locked for this user.
        BaseDeDonnees.ConnexionDeverrouillerElement(intIdBanque, TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, TurboDLL.General.gintIdUtilisateur)

        intIdBanque = -1

        ' The event flag is lowered before each SelectedIndex reset and raised only at the end, so
        ' the reset runs with the flag False.
        If blnViderCombo Then
            blnActiverEventCboSelectChanged = False
            cbosBanque.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosBanque.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosBanque.ResetText()
        End If

        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = True
        cboCodePaysBanque.ResetText()
        txtAdresseBanque1.ResetText()
        txtAdresseBanque2.ResetText()
        txtAdresseBanque3.ResetText()
        txtCodeBic.ResetText()

        ' Re-runs the BIC check in "INT" mode on the now-empty box so ErrorProvider1 reflects the
        ' cleared value; the box goes through a TextboxAlphaNum variable and is assigned back
        ' after the call.
        Dim DxPays As String = "INT"
        Dim objTxtCodeBic As ControlUtil.TextboxAlphaNum
        objTxtCodeBic = txtCodeBic
        General.GeneralTestCodeBic(DxPays, objTxtCodeBic, ErrorProvider1)
        txtCodeBic = objTxtCodeBic

        ' With no bank loaded the bank country is editable again; RemplirChampsBanque disables it
        ' when beneficiaries are linked to the loaded bank.
        cboCodePaysBanque.Enabled = True
        ' The panel is formatted and then cleared with an empty country, leaving it with no
        ' country-specific layout.
        General.GeneralFormaterChampsIbanBban(pnlIbanBban, "", "")
        General.GeneralViderChampsIbanBban(pnlIbanBban, "")

        'pour pouvoir repasser sur ces champs en cas de correction de l'adresse de la banque
        txtIban1.ResetText()

        'Pour eviter de revenir sur le CBE_ValidInput quand on quitte la banque avant la fin de l'edition de la grille
        blnMajBanque = True
        ' Shows the bank detail view when its panel is hidden, so the cleared fields are visible
        ' for a new entry.
        If Not pnlBanque.Visible Then
            Afficher(-1, BANQUE_DETAIL)
        End If

    End Sub

    ''' <summary>
    ''' Returns 0 when the fetch fails or finds no beneficiary, 1 when one account was auto-selected
    ''' and loaded, and 2 when the account fields were cleared instead.
    ''' </summary>
    Private Function RemplirChampsBenef(ByVal idBeneficiaire As Integer) As Integer
        Dim lignes As DataRow
        RemplirChampsBenef = 0
        ' UNIQUEMENT SI MODIF

        If Not VirementsInternationauxRecupererDonneesBeneficiaire(idBeneficiaire, objTableBeneficiaire, False, "") Then
            Exit Function
        End If

        ' No row for this id: shows message 8104, releases every element the current user holds
        ' (True second argument) and marks the form as having no beneficiary.
        If objTableBeneficiaire.Rows.Count = 0 Then
            Alerte1.AlerteAfficherMessage(8104, "", "", "")
            BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)
            intIdBenef = -1
            Exit Function
        Else
            intIdBenef = idBeneficiaire
            Me.Text = TurboDLL.General.Traduire("Modification d'un bénéficiaire International")
            lignes = objTableBeneficiaire.Rows(0)
            ' Each field is assigned only when its column is not DBNull, so a null column leaves
            ' the control with whatever text it already had.
            If lignes("BENEF_RS") IsNot DBNull.Value Then
                txtRaisonSociale.Text = lignes("BENEF_RS")
            End If
            If lignes("BENEF_AD1") IsNot DBNull.Value Then
                txtAdresse1.Text = lignes("BENEF_AD1")
            End If
            If lignes("BENEF_AD2") IsNot DBNull.Value Then
                txtAdresse2.Text = lignes("BENEF_AD2")
            End If
            If lignes("BENEF_AD3") IsNot DBNull.Value Then
                txtAdresse3.Text = lignes("BENEF_AD3")
            End If
            If lignes("BENEF_TEL") IsNot DBNull.Value Then
                txtnumTelephone.Text = lignes("BENEF_TEL")
            End If
            If lignes("BENEF_MAIL") IsNot DBNull.Value Then
                txtMail.Text = lignes("BENEF_MAIL")
            End If
            If lignes("BENEF_IDNAT") IsNot DBNull.Value Then
                txtIdentification.Text = lignes("BENEF_IDNAT")
            End If

            If lignes("BENEF_CODEPAYS") IsNot DBNull.Value Then
                cboCodePays.SelectedValue = lignes("BENEF_CODEPAYS")
            End If
            VirementsInternationauxRemplirComboCompte(objTableBeneficiaire, cbosCompte, blnActiverEventCboSelectChanged, False)
            ' Two rows with a DOB_CODE on the first is treated as a single account, which is
            ' selected and loaded directly. Example: one account gives 2 rows and result 1; three
            ' accounts give 4 rows and result 2, with the account fields emptied.
            If objTableBeneficiaire.Rows().Count = 2 And objTableBeneficiaire.Rows(0)("DOB_CODE") IsNot DBNull.Value Then
                ' The flag is held False while index 0 is set and the account is loaded, then
                ' restored.
                blnActiverEventCboSelectChanged = False
                cbosCompte.SelectedIndex = 0
                RemplirChampsCompte(0)
                blnActiverEventCboSelectChanged = True
                RemplirChampsBenef = 1
            Else
                ViderChampsCompte(True, True)
                RemplirChampsBenef = 2
            End If
            ' intIdBenef was just set to idBeneficiaire, so deletion is disabled only when -1
            ' itself was passed in.
            If intIdBenef <> -1 Then
                btnSupprimerBenef.Enabled = True
            Else
                btnSupprimerBenef.Enabled = False
            End If
            ' The code treats the item count minus one as the number of accounts. Example: 3 items
            ' show "(2 comptes)", 2 items show "(1 compte)", and 1 or 0 items show the bare label.
            If cbosCompte.Items.Count - 1 = 1 Then
                lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés (1 compte)")
            ElseIf cbosCompte.Items.Count - 1 > 1 Then
                lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés") & " (" & CStr(cbosCompte.Items.Count - 1) & " " & TurboDLL.General.Traduire("comptes") & ")"
            Else
                lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés")
            End If
        End If
    End Function
    ''' <summary>
    ''' Loads one BANQUE row by id into the bank fields. Returns 1 on success, or 0 with message
    ''' 8104 when the query returns Nothing or no row; in that case intIdBanque and the fields are
    ''' left unchanged.
    ''' </summary>
    Private Function RemplirChampsBanque(ByVal idBanque As Integer) As Integer
        Dim strSql As String

        RemplirChampsBanque = 0
        strSql = "SELECT * FROM BANQUE WHERE ID_BANQUE = " & idBanque & ";"
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strSql, AccesModules.ListeModule.ModuleVIRINT.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' The condition amounts to "no table or an empty table"; OrElse stops before Rows is read
        ' on Nothing.
        If objTableTemp Is Nothing OrElse objTableTemp IsNot Nothing AndAlso objTableTemp.Rows.Count = 0 Then
            Alerte1.AlerteAfficherMessage(8104, "", "", "")
            Exit Function
        End If

        ' intIdBanque changes only once the row is known to exist, so a failed load keeps the
        ' previous bank id.
        intIdBanque = idBanque
        Dim lignes As DataRow = objTableTemp.Rows(0)
        If lignes("BQE_CODEPAYS") IsNot DBNull.Value Then
            ' Unlike the resets in this file, the flag is set to True before the country is
            ' assigned.
            blnActiverEventCboSelectChanged = True
            cboCodePaysBanque.SelectedValue = lignes("BQE_CODEPAYS")
        End If
        If lignes("BQE_AD1") IsNot DBNull.Value Then
            txtAdresseBanque1.Text = lignes("BQE_AD1")
        End If
        If lignes("BQE_AD2") IsNot DBNull.Value Then
            txtAdresseBanque2.Text = lignes("BQE_AD2")
        End If
        If lignes("BQE_AD3") IsNot DBNull.Value Then
            txtAdresseBanque3.Text = lignes("BQE_AD3")
        End If
        If lignes("BQE_BIC") IsNot DBNull.Value Then
            txtCodeBic.Text = lignes("BQE_BIC")
        End If
        ' Same BIC check as in ViderChampsBanque, now applied to the loaded code so the error
        ' indicator matches it.
        Dim DxPays As String = "INT"
        Dim objTxtCodeBic As ControlUtil.TextboxAlphaNum
        objTxtCodeBic = txtCodeBic
        General.GeneralTestCodeBic(DxPays, objTxtCodeBic, ErrorProvider1)
        txtCodeBic = objTxtCodeBic

        ' Once beneficiaries are linked to this bank its country is locked, because changing it
        ' would affect their accounts.
        If VirementsInternationauxExistBenefLiesALaBanque(intIdBanque) Then
            cboCodePaysBanque.Enabled = False
        Else
            cboCodePaysBanque.Enabled = True
        End If
        RemplirChampsBanque = 1
        blnMajBanque = True

    End Function

    ''' <summary>
    ''' Loads account intIndex of objTableBeneficiaire: locks and loads its bank, fills the
    ''' IBAN/BBAN panel, then rebuilds the group grid. The index must be a valid row of that table.
    ''' </summary>
    Private Sub RemplirChampsCompte(ByVal intIndex As Integer)
        Dim Lignes As DataRow
        Lignes = objTableBeneficiaire.Rows(intIndex)

        ' A DOB_CODE that cannot be converted to the integer id (for example DBNull) shows 8104
        ' and leaves the bank, IBAN fields and grid untouched.
        Try
            intIdCompte = Lignes("DOB_CODE")
        Catch ex As Exception
            Alerte1.AlerteAfficherMessage(8104, "", "", "")
            Exit Sub
        End Try
        If Lignes("ID_BANQUE") IsNot DBNull.Value Then

            'charger la banque de cet indice uniquement si la banque du bloc précédent a été déverrouillée avec succès
            blnActiverEventCboSelectChanged = False

            'sauvegarde du id_banque en cas d'annulation de la banque selectionnée par l'utilisateur
            If intIdBanqueTampon <> -1 Then
                ' Restores the saved bank id before locking, so the call below releases the bank
                ' actually held rather than one the user picked and then cancelled; the buffer is
                ' then emptied.
                intIdBanque = intIdBanqueTampon
            End If
            intIdBanqueTampon = -1

            ' Locks the account's bank and passes intIdBanque as the previous one; the boolean
            ' result decides whether the bank may be loaded for editing.
            blnModifAutorisee = (BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, Lignes("ID_BANQUE"), intIdBanque, 0, 0, General.gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, -1, 0))
            If blnModifAutorisee Then
                ' The bank is loaded from the combo's value after selecting it, so the combo must
                ' contain that id for RemplirChampsBanque to receive it.
                cbosBanque.SelectedValue = Lignes("ID_BANQUE")
                RemplirChampsBanque(cbosBanque.SelectedValue)
            Else
                ' The bank could not be locked: message 8608, the combo and bank fields are
                ' cleared and focus returns to the bank combo for another choice.
                Alerte1.AlerteAfficherMessage(8608, "", "", "")
                cbosBanque.SelectedValue = -1
                blnActiverEventCboSelectChanged = False
                cbosBanque.SelectedValue = -1
                cbosBanque.ResetText()
                ViderChampsBanque(True)
                cbosBanque.Focus()
            End If
            blnActiverEventCboSelectChanged = True
        End If

        ' A stored IBAN is shown only when non-empty. DOB_TYPE "1" selects the IBAN layout and any
        ' other value selects BBAN; formatting, showing and prefilling all use the bank country
        ' loaded just above, so the bank must be loaded first.
        If Lignes("DOB_IBAN") IsNot DBNull.Value AndAlso CStr(Lignes("DOB_IBAN")).Length > 0 Then
            If Lignes("DOB_TYPE") IsNot DBNull.Value Then
                If Lignes("DOB_TYPE").ToString = "1" Then
                    radIBAN.Checked = True
                    ' In IBAN mode the first box starts with the bank's country code.
                    txtIban1.Text = cboCodePaysBanque.SelectedValue
                Else
                    radBBAN.Checked = True
                End If
                General.GeneralFormaterChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, "")
                General.GeneralMontrerChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, Lignes("DOB_TYPE"), "")
                General.GeneralPreremplirChampsIbanBban(pnlIbanBban, Lignes("DOB_IBAN"), Lignes("DOB_TYPE"), cboCodePaysBanque.SelectedValue, "")
            Else
                General.GeneralViderChampsIbanBban(pnlIbanBban, "")
                If radIBAN.Checked Then
                    If cboCodePaysBanque.SelectedIndex <> -1 Then
                        txtIban1.Text = cboCodePaysBanque.SelectedValue
                    End If
                End If
            End If
        Else
            General.GeneralViderChampsIbanBban(pnlIbanBban, "")
            If radIBAN.Checked Then
                If cboCodePaysBanque.SelectedIndex <> -1 Then
                    txtIban1.Text = cboCodePaysBanque.SelectedValue
                End If
            End If
        End If

        ' Alimente la grille groupe
        PreremplirDataGridGroupe()

        btnAssocier.Enabled = True
        btnSupprimerCompte.Enabled = True
    End Sub

    ''' <summary>
    ''' Lays a label across the grid width just below its header, anchored left, top and right so it
    ''' stretches with the grid. Disables dissociation and the motif fields because no group row
    ''' exists to act on.
    ''' </summary>
    Private Sub AfficherPanelGroupeVide()
        lblGroupeVideDataGridGroupe.Location = New Point(0, 27)
        lblGroupeVideDataGridGroupe.Size = New Size(GridControlGroupe.Width, 20)
        lblGroupeVideDataGridGroupe.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
        lblGroupeVideDataGridGroupe.Show()
        btnDissocier.Enabled = False
        txtMotif1.Enabled = False
        txtMotif2.Enabled = False
        txtMotif3.Enabled = False
        txtMotif4.Enabled = False
    End Sub


    ''' <summary>
    ''' Rebuilds DataTableGroupe from the REPERE_BENEFICIAIRE rows of the current beneficiary and
    ''' account, ordered by repère, and then focuses the first row or shows the empty-group label.
    ''' </summary>
    Private Sub PreremplirDataGridGroupe()
        Dim strSQL As String
        Dim Lignes As DataRow
        Dim NewRow As DataRow
        Dim intLoopIndex As Integer

        ' Clearing inside BeginLoadData/EndLoadData empties the table with notifications and
        ' constraints suspended.
        DataTableGroupe.BeginLoadData()
        DataTableGroupe.Clear()
        DataTableGroupe.EndLoadData()

        strSQL = "SELECT REPERE_BENEFICIAIRE.BENEF_REPERE AS BENEF_REPERE,   REPERE_BENEFICIAIRE.BENEF_MONTANT AS BENEF_MONTANT,   REPERE_BENEFICIAIRE.BENEF_DEVISE AS BENEF_DEVISE,   REPERE_BENEFICIAIRE.BENEF_REF_OPE AS BENEF_REF_OPE,   REPERE_BENEFICIAIRE.BENEF_CODEPAYS_BDF AS BENEF_CODEPAYS_BDF,  REPERE_BENEFICIAIRE.BENEF_ECO AS BENEF_ECO,   REPERE_BENEFICIAIRE.BENEF_FRAIS AS BENEF_FRAIS,   REPERE_BENEFICIAIRE.BENEF_MODE_REG AS BENEF_MODE_REG,   REPERE_BENEFICIAIRE.BENEF_MOTIF1 AS BENEF_MOTIF1,   REPERE_BENEFICIAIRE.BENEF_MOTIF2 AS BENEF_MOTIF2,   REPERE_BENEFICIAIRE.BENEF_MOTIF3 AS BENEF_MOTIF3,   REPERE_BENEFICIAIRE.BENEF_MOTIF4 AS BENEF_MOTIF4,  REPERE_BENEFICIAIRE.BENEF_PERIODICITE AS BENEF_PERIODICITE,   REPERE_BENEFICIAIRE.BENEF_PREMIER_VIR AS BENEF_PREMIER_VIR,   REPERE_BENEFICIAIRE.BENEF_NB_VIR AS BENEF_NB_VIR,   REPERE_BENEFICIAIRE.BENEF_FIN_VIR AS BENEF_FIN_VIR,   REPERE_BENEFICIAIRE.BENEF_TOP_DATE AS BENEF_TOP_DATE,   REPERE_BENEFICIAIRE.BENEF_NBDECIMALE AS BENEF_NBDECIMALE,   REPERE_BENEFICIAIRE.BENEF_AUTO AS BENEF_AUTO " & _
        " FROM REPERE_BENEFICIAIRE " & _
        " WHERE REPERE_BENEFICIAIRE.ID_BENEF = " & intIdBenef & " AND REPERE_BENEFICIAIRE.DOB_CODE = " & intIdCompte & " ORDER BY REPERE_BENEFICIAIRE.BENEF_REPERE;"

        objTableGroupesCompteSelectionne = Nothing
        objTableGroupesCompteSelectionne = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVIRINT.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' When the query fails, SelectionnerLigneOuCellule is not called. The grid stays empty and
        ' the empty-group label is not shown from here.
        If objTableGroupesCompteSelectionne Is Nothing Then
            Exit Sub
        End If
        If objTableGroupesCompteSelectionne.Rows.Count > 0 Then
            DataTableGroupe.BeginLoadData()

            For Each Lignes In objTableGroupesCompteSelectionne.Rows
                NewRow = DataTableGroupe.NewRow
                NewRow("BENEF_REPERE") = Lignes("BENEF_REPERE")

                ' Columns 1 to 11 are copied by position, from BENEF_MONTANT through BENEF_MOTIF4.
                ' The SELECT order must therefore match DataTableGroupe's column order, and a null
                ' becomes "". Example: a null BENEF_MOTIF3 (position 10) becomes "" in the grid.
                intLoopIndex = 1
                Do
                    If Lignes(intLoopIndex) Is DBNull.Value Then
                        NewRow(intLoopIndex) = ""
                    Else
                        NewRow(intLoopIndex) = Lignes(intLoopIndex)
                    End If
                    intLoopIndex += 1
                Loop While intLoopIndex <= 11

                ' Automatic rows keep their schedule. Dates are converted with CDate, and a null
                ' end date or top date stays DBNull.
                If DirectCast(Lignes("BENEF_AUTO"), Boolean) Then
                    NewRow("BENEF_PERIODICITE") = Lignes("BENEF_PERIODICITE")
                    NewRow("BENEF_PREMIER_VIR") = CDate(Lignes("BENEF_PREMIER_VIR"))
                    NewRow("BENEF_NB_VIR") = Lignes("BENEF_NB_VIR")
                    If Lignes("BENEF_FIN_VIR") Is DBNull.Value Then
                        NewRow("BENEF_FIN_VIR") = DBNull.Value
                    Else
                        NewRow("BENEF_FIN_VIR") = CDate(Lignes("BENEF_FIN_VIR"))
                    End If
                    If Lignes("BENEF_TOP_DATE") Is DBNull.Value Then
                        NewRow("BENEF_TOP_DATE") = DBNull.Value
                    Else
                        NewRow("BENEF_TOP_DATE") = CDate(Lignes("BENEF_TOP_DATE"))
                    End If

                    NewRow("BENEF_NBDECIMALE") = Lignes("BENEF_NBDECIMALE")
                    NewRow("BENEF_AUTO") = True
                Else
                    ' Non-automatic rows get a neutral schedule: periodicity "0", first transfer
                    ' today, count "0" and no end dates. The decimal count is copied in both
                    ' branches.
                    NewRow("BENEF_PERIODICITE") = "0"
                    NewRow("BENEF_PREMIER_VIR") = Date.Today
                    NewRow("BENEF_NB_VIR") = "0"
                    NewRow("BENEF_FIN_VIR") = DBNull.Value
                    NewRow("BENEF_TOP_DATE") = DBNull.Value
                    NewRow("BENEF_NBDECIMALE") = Lignes("BENEF_NBDECIMALE")
                    NewRow("BENEF_AUTO") = False
                End If

                DataTableGroupe.Rows.Add(NewRow)
            Next
            DataTableGroupe.EndLoadData()
            ' Both branches ask for row 0; with an empty table SelectionnerLigneOuCellule shows
            ' the empty-group label instead.
            SelectionnerLigneOuCellule(0, "")
        Else
            SelectionnerLigneOuCellule(0, "")
        End If
    End Sub

    ''' <summary>
    ''' With an empty table only the empty panel is shown and the handle is ignored. Otherwise
    ''' editing controls are re-enabled, the row is focused, the named cell is selected when a
    ''' column name is given, and the grid takes focus.
    ''' </summary>
    Private Sub SelectionnerLigneOuCellule(ByVal intRowHandleGVPP As Integer, Optional ByVal strNomColumnPP As String = "")
        If DataTableGroupe.Rows.Count = 0 Then
            AfficherPanelGroupeVide()
        Else
            btnDissocier.Enabled = True
            txtMotif1.Enabled = True
            txtMotif2.Enabled = True
            txtMotif3.Enabled = True
            txtMotif4.Enabled = True

            GridViewGroupe.FocusedRowHandle = intRowHandleGVPP
            If strNomColumnPP <> "" Then
                GridViewGroupe.SelectCell(intRowHandleGVPP, GridViewGroupe.Columns(strNomColumnPP))
            End If
            FocuserLaGrille(strNomColumnPP)
        End If
    End Sub

    ''' <summary>
    ''' Appends a blank group row with defaults (amount "0", 2 decimals, not automatic, first
    ''' transfer now) and clears the motif boxes. It then rebuilds the repère choice list and puts
    ''' the cursor on the new row's repère cell.
    ''' </summary>
    Private Sub AjouterLigneAuGroupe()
        Dim NewRow As DataRow
        Dim I As Integer
        Dim Lignes As DataRow
        Dim strsql As String
        Dim obj As Object
        Dim intIndex As Integer

        NewRow = DataTableGroupe.NewRow
        NewRow("BENEF_REPERE") = ""
        NewRow("BENEF_MONTANT") = "0"
        NewRow("BENEF_DEVISE") = ""
        NewRow("BENEF_REF_OPE") = ""
        NewRow("BENEF_CODEPAYS_BDF") = ""
        NewRow("BENEF_ECO") = ""
        NewRow("BENEF_FRAIS") = ""
        NewRow("BENEF_MODE_REG") = ""
        NewRow("BENEF_MOTIF1") = ""
        NewRow("BENEF_MOTIF2") = ""
        NewRow("BENEF_MOTIF3") = ""
        NewRow("BENEF_MOTIF4") = ""
        NewRow("BENEF_PERIODICITE") = ""
        NewRow("BENEF_PREMIER_VIR") = Now
        NewRow("BENEF_NB_VIR") = 0
        NewRow("BENEF_FIN_VIR") = DBNull.Value
        NewRow("BENEF_TOP_DATE") = DBNull.Value


        NewRow("BENEF_NBDECIMALE") = "2"
        NewRow("BENEF_AUTO") = False

        ' On vide le contenu des motifs
        txtMotif1.ResetText()
        txtMotif2.ResetText()
        txtMotif3.ResetText()
        txtMotif4.ResetText()

        DataTableGroupe.Rows.Add(NewRow)

        ' The choice list holds every distinct repère in REPERE_BENEFICIAIRE, for all
        ' beneficiaries, except those already in the grid. The new row was added first, so its ""
        ' repère is excluded too. Example: grid "A" plus the new row gives WHERE BENEF_REPERE <>
        ' 'A' AND BENEF_REPERE <> ''.
        I = 0
        ' Recherche pour pré-remplir la liste de choix
        ' pour choisir un groupement jamais utilisé en base, faire une
        ' liste pour modif du groupe en testant les groupements sélectionés de
        ' DataTableGroupe
        strsql = "SELECT DISTINCT( REPERE_BENEFICIAIRE.BENEF_REPERE )" & _
                "FROM REPERE_BENEFICIAIRE "

        If DataTableGroupe.Rows.Count <> 0 Then
            For I = 0 To DataTableGroupe.Rows.Count - 1
                If I = 0 Then
                    ' Single quotes are doubled so a repère containing an apostrophe stays inside
                    ' its SQL literal.
                    strsql = strsql + " WHERE REPERE_BENEFICIAIRE.BENEF_REPERE <> '" + DataTableGroupe.Rows(I)(0).ToString.Replace("'", "''") + "'"
                Else
                    strsql = strsql + " AND REPERE_BENEFICIAIRE.BENEF_REPERE <> '" + DataTableGroupe.Rows(I)(0).ToString.Replace("'", "''") + "'"
                End If
            Next
        End If
        strsql += " ORDER BY REPERE_BENEFICIAIRE.BENEF_REPERE;"

        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strsql, AccesModules.ListeModule.ModuleVIRINT.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' When the query fails or finds nothing the list is emptied, so no previous suggestions
        ' remain.
        If objTableTemp IsNot Nothing AndAlso objTableTemp.Rows.Count > 0 Then
            Me.RepositoryItemComboBoxRepere.BeginUpdate()
            Me.RepositoryItemComboBoxRepere.Items.Clear()
            For Each obj In objTableTemp.Rows
                Lignes = obj
                RepositoryItemComboBoxRepere.Items.AddRange(New String() {Lignes("BENEF_REPERE").ToString})
            Next
            Me.RepositoryItemComboBoxRepere.EndUpdate()
        Else
            Me.RepositoryItemComboBoxRepere.BeginUpdate()
            Me.RepositoryItemComboBoxRepere.Items.Clear()
            Me.RepositoryItemComboBoxRepere.EndUpdate()
        End If

        ' Makes the repère column editable so the new row's grouping can be typed or chosen.
        colBENEF_REPERE.OptionsColumn.AllowEdit = True

        ' Converts the DataTable index to a grid row handle, so the new row is targeted even when
        ' the view's row order differs from the table's.
        intIndex = GridViewGroupe.GetRowHandle(DataTableGroupe.Rows.IndexOf(NewRow))
        SelectionnerLigneOuCellule(intIndex, "BENEF_REPERE")
    End Sub


End Class
