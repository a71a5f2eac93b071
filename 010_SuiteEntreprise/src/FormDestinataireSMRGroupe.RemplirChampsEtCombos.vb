' Fills the group-recipient form from the database: the recipient's identity fields, its bank
' accounts, the chosen account's bank, IBAN and QXBAN fields, its settings in the current group,
' the other groups using the same account, and the automatic payment-request settings.
' RemplirChampsDest is the entry point. It loads objTabledestinataire, fills the account combo
' and, when an account is chosen, calls RemplirChampsCompte, which in turn calls
' RemplirChampsBanque and PreremplirDataGridAutresGroupes. PreremplirChampsDemandeReglementAuto
' then reads REPERE_DESTINATAIRE into form-level fields, and RemplirCombosDemandeReglementAuto
' turns those fields into control states. The methods share form fields such as intIdDest,
' intIdCompte, intIdBanque and strGroupe, and the flags blnActiverEventCboSelectChanged and
' blnActiverEvenement are switched off around programmatic selections and switched back on
' afterwards.
#Region "Imports"
Imports System.Windows.Forms
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.UserSkins
Imports TurboDLL
Imports ControlUtil
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports DevExpress.Utils
Imports ADODB
Imports ComponentFactory.Krypton.Toolkit
Imports System.Xml.XPath.Extensions
#End Region

Partial Public Class FormDestinataireSMRGroupe
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Fonctions de remplissage des champs"

    ''' <summary>
    ''' Renvoie 0 si le destinataire est introuvable ou sans compte selectionne. 1 sil y a un compte. 2 sil ny a pas de compte.
    ''' </summary>
    ''' <param name="idDestinataire"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function RemplirChampsDest(ByVal iddestinataire As Integer, Optional ByVal idCompte As Integer = -1) As Integer
        Dim dataRowDest As DataRow
        Dim intComptes As Integer = 0
        ' The result stays 0 when the lookup fails, when it finds no row, and when idCompte is
        ' given. It is 1 when the single account was auto-selected and 2 when the account fields
        ' were cleared. When SMRRecupererDonneesDestinataire returns False, nothing is filled and
        ' the payment-request methods at the end are skipped.
        If SEPAmailModule.SMRRecupererDonneesDestinataire(iddestinataire, objTabledestinataire, False, "") Then
            If objTabledestinataire.Rows.Count = 0 Then
                Alerte1.AlerteAfficherMessage(8104, "", "", "")
                ' An empty result releases this user's locked elements and resets intIdDest to -1
                ' before returning 0.
                TurboDLL.BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)
                intIdDest = -1
                Return 0
            Else
                intIdDest = iddestinataire
                Me.Text = TurboDLL.General.Traduire("Ajout d'un destinataire au groupe")
                dataRowDest = objTabledestinataire.Rows(0)
                ' Each field is written only when its column is not DBNull, so a null leaves
                ' whatever the control already held.
                If dataRowDest("DEST_RS") IsNot DBNull.Value Then txtRaisonSociale.Text = CStr(dataRowDest("DEST_RS"))
                If dataRowDest("DEST_AD1") IsNot DBNull.Value Then txtAdresse1.Text = CStr(dataRowDest("DEST_AD1"))
                If dataRowDest("DEST_AD2") IsNot DBNull.Value Then txtAdresse2.Text = CStr(dataRowDest("DEST_AD2"))
                If dataRowDest("DEST_MAIL") IsNot DBNull.Value Then txtMail.Text = CStr(dataRowDest("DEST_MAIL"))
                If dataRowDest("DEST_REF") IsNot DBNull.Value Then txtIdentification.Text = CStr(dataRowDest("DEST_REF"))
                If dataRowDest("DEST_CODEPAYS") IsNot DBNull.Value Then cboCodePays.SelectedValue = dataRowDest("DEST_CODEPAYS")
                ' These three columns may be absent from the table, so the column is checked
                ' first; AndAlso keeps the row value from being read when the column is missing.
                If dataRowDest.Table.Columns.Contains("MODIF_MONTANT_ACCEPTEE") AndAlso Not TurboDLL.General.IsEmpty(dataRowDest("MODIF_MONTANT_ACCEPTEE"), True) Then
                    chkModificationPaiementAcceptee.Checked = CBool(dataRowDest("MODIF_MONTANT_ACCEPTEE"))
                End If

                If dataRowDest.Table.Columns.Contains("PAIEMENT_IMMEDIAT") AndAlso Not TurboDLL.General.IsEmpty(dataRowDest("PAIEMENT_IMMEDIAT"), True) Then
                    chkPaiementImmediat.Checked = CBool(dataRowDest("PAIEMENT_IMMEDIAT"))
                End If

                If dataRowDest.Table.Columns.Contains("NB_JOURS_AVANT_EXPIRATION") AndAlso Not TurboDLL.General.IsEmpty(dataRowDest("NB_JOURS_AVANT_EXPIRATION"), True) Then
                    txtNombreJoursExpiration.Text = CStr(dataRowDest("NB_JOURS_AVANT_EXPIRATION"))
                End If

                ' The label below counts Items.Count - 1, so one combo item is not counted as an
                ' account.
                SEPAmailModule.SMRRemplirComboCompte(objTabledestinataire, cbosCompte, blnActiverEventCboSelectChanged, False)
                If idCompte = -1 Then
                    ' Auto-selection happens only when the table has exactly two rows and the
                    ' first row carries a DOD_CODE; any other shape clears the account fields and
                    ' returns 2.
                    If objTabledestinataire.Rows.Count = 2 And (objTabledestinataire.Rows(0).Item("DOD_CODE") IsNot DBNull.Value) Then
                        ' The selection flag is off while index 0 is set in code and is turned
                        ' back on right after RemplirChampsCompte returns.
                        blnActiverEventCboSelectChanged = False
                        cbosCompte.SelectedIndex = 0
                        'Je ne fais pas autrement parce quil faut que je passe par la même procedure de serialisation que pour le choix manuel d'un compte, sinon un enregistrmeent se fait par defaut avec une 
                        'boite de confirmation qui me saoule
                        RemplirChampsCompte(0, True)
                        blnActiverEventCboSelectChanged = True
                        intComptes = 1
                    Else
                        ViderChampsCompte(True, True)
                        intComptes = 2
                    End If
                Else
                    ' With an explicit idCompte the combo is positioned by value, and its
                    ' SelectedIndex is then used by RemplirChampsCompte as a row of
                    ' objTabledestinataire, so combo order must match table row order; the result
                    ' stays 0 in this branch.
                    blnActiverEventCboSelectChanged = False
                    cbosCompte.SelectedValue = idCompte
                    RemplirChampsCompte(cbosCompte.SelectedIndex, False)
                    blnActiverEventCboSelectChanged = True
                End If

                ' Example: four combo items give "(3 comptes)", two items give the singular text,
                ' and one item or none gives the plain title.
                If cbosCompte.Items.Count - 1 = 1 Then
                    lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés (1 compte)")
                ElseIf cbosCompte.Items.Count - 1 > 1 Then
                    lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés") _
                                & " (" & CStr(cbosCompte.Items.Count - 1) & " " & TurboDLL.General.Traduire("comptes") & ")"
                Else
                    lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés")
                End If
            End If

            ' These run only for a found recipient. They query with the current intIdCompte, which
            ' keeps its previous value when no account was filled above.
            PreremplirChampsDemandeReglementAuto() 'normalement ici si on a la possibilité de cliquer dans la zone de la cbo compte ou pas.... en tout cas ca remplit
            RemplirCombosDemandeReglementAuto()
        End If

        Return intComptes

    End Function

    Private Function RemplirChampsBanque(ByVal idBanque As Integer) As Integer
        Dim retour As Integer = 0
        Dim dataRowBanque As DataRow
        Dim strRequeteSQL As String

        ' idBanque is an Integer, so the concatenation can only insert a numeric literal into the
        ' query.
        strRequeteSQL = "SELECT * FROM BANQUE WHERE ID_BANQUE = " & idBanque & ";"
        dataRowBanque = BaseDeDonnees.RecupererDonneesDataRow(strRequeteSQL, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, Nothing, True, -1, Nothing, Nothing)

        ' With no row, alert 8104 is shown and 0 is returned without touching intIdBanque or any
        ' field.
        If dataRowBanque Is Nothing Then
            Alerte1.AlerteAfficherMessage(8104, "", "", "")
            Return 0
        End If

        intIdBanque = idBanque
        If dataRowBanque("BQE_CODEPAYS") IsNot DBNull.Value Then
            ' Unlike the other programmatic selections in this file, the flag is left on while the
            ' bank country is set.
            blnActiverEventCboSelectChanged = True
            cboCodePaysBanque.SelectedValue = dataRowBanque("BQE_CODEPAYS")
        End If

        If dataRowBanque("BQE_BIC") IsNot DBNull.Value Then txtCodeBic.Text = CStr(dataRowBanque("BQE_BIC"))
        txtNomBanque.Text = CType(dataRowBanque("BQE_NOM"), String)
        ' The BIC checks run after txtCodeBic is filled. The IBAN control uses RecupererIban(), so
        ' it sees the IBAN fields as they are now, before RemplirChampsCompte prefills them.
        General.GeneraltextCodeBicSepable("SMR", txtCodeBic, ErrorProvider1)
        General.GeneralControlerBicIban(lblIban1, txtCodeBic.Text, RecupererIban(), ErrorProvider1)

        'SI IL Y A DES DESTINATAIRES LIES A CETTE BANQUE LA ON VEUT QUE LA BANQUE SOIT CONSULTABLE MAIS PAS MODIFIABLE

        If SEPAmailModule.SMRExistDestLiesALaBanque(intIdBanque) Then
            ' A bank that still has linked recipients gets its country combo disabled; otherwise
            ' the combo is re-enabled, so its state follows the last bank loaded.
            cboCodePaysBanque.Enabled = False
        Else
            cboCodePaysBanque.Enabled = True
        End If

        ' Success returns 1 and sets blnMajBanque.
        retour = 1
        blnMajBanque = True
        Return retour

    End Function

    ''' <summary>
    ''' Alimente les champs du formulaire d'affiche d'un groupe avec les donnees issues de la ligne selectionnee du grid de destinataire
    ''' </summary>
    ''' <param name="IntIndex">indice de la ligne selectionnée dans le grid</param>
    ''' <param name="blnAfficherMessage">booléen permettant d'afficher ou pas le message de sécurite lorsqu'un destinataire est deja present sur un groupe</param>
    ''' <remarks></remarks>
    Private Sub RemplirChampsCompte(Optional ByVal intIndex As Integer = -1, Optional ByVal blnAfficherMessage As Boolean = True)
        Dim strQXBAN, strQXBANQX, strQXBANBIC, strQXBANIdentifiantInterneBIC As String
        ' intIndex is used directly as a row of objTabledestinataire; the default -1 has no row,
        ' so callers must pass a valid index.
        Dim frow As DataRow = objTabledestinataire.Rows(intIndex)

        ' An empty QXBAN is replaced with "QX" in the DataRow itself, so the table keeps that
        ' value and the QXBAN block at the end receives it.
        If TurboDLL.General.IsEmpty(frow("DOD_QXBAN"), True) = True Then
            frow("DOD_QXBAN") = "QX"
        End If

        ' A DOD_CODE that cannot be converted, DBNull included, shows alert 8104 and leaves before
        ' any field changes; intIdCompte then keeps its previous value.
        Try
            intIdCompte = CInt(frow("DOD_CODE"))
        Catch ex As Exception
            Alerte1.AlerteAfficherMessage(8104, "", "", "")
            Exit Sub
        End Try

        If frow("ID_BANQUE") IsNot DBNull.Value Then
            blnActiverEventCboSelectChanged = False
            ' A pending bank id in intIdBanqueTampon replaces intIdBanque before the lock call,
            ' and the buffer is reset to -1 so the pending id is used only once.
            If intIdBanqueTampon <> -1 Then intIdBanque = intIdBanqueTampon  ' Pour eviter l'idiotie onpeutpastarray quand on modifie par l'xterieur!
            intIdBanqueTampon = -1
            ' The lock call receives the row's bank id and the current intIdBanque. Only when the
            ' lock is granted is the bank loaded; otherwise the bank fields are cleared and focus
            ' moves to the BIC box.
            blnModifAutorisee = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, CType(frow("ID_BANQUE"), Integer), intIdBanque, 0, 0, General.gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BANQUE_SMR, -1, 0)
            If blnModifAutorisee Then
                RemplirChampsBanque(CType(frow("ID_BANQUE"), Integer))
            Else
                Alerte1.AlerteAfficherMessage(8608, "", "", "")
                ViderChampsBanque(True)
                txtCodeBic.Focus()
            End If
            blnActiverEventCboSelectChanged = True
        End If

        ' The group-specific fields are reset first, so a recipient not yet in the group shows a
        ' blank amount, reference and motif.
        txtMontant.init()
        txtReferenceGroupe.ResetText()
        txtMotif1.ResetText()

        If RecupererReperesCompteSelectionne() Then
            ' Single quotes in the group name are doubled for the DataTable.Select filter; for
            ' example, a group named L'Est becomes DEST_REPERE='L''Est'.
            Dim strCritereDest As String = "DEST_REPERE='" & Replace(strGroupe, "'", "''") & "'"
            Dim aRowsCompteDest As DataRow() = objTableGroupesCompteSelectionne.Select(strCritereDest)

            If aRowsCompteDest.Length <> 0 Then
                ' Only the first matching row is read. A match means the account is already in
                ' this group, so the title switches to modification.
                If blnAfficherMessage Then Alerte1.AlerteAfficherMessage(5803, "", "", "")
                Me.Text = TurboDLL.General.Traduire("Modification d'un destinataire du groupe")


                If aRowsCompteDest(0).Item("DEST_MONTANT") IsNot DBNull.Value Then
                    txtMontant.setMontantFormate(CStr(aRowsCompteDest(0).Item("DEST_MONTANT")), txtMontant.longueurPartieEntiereDuMontant, txtMontant.NbDecimales)
                End If

                If aRowsCompteDest(0).Item("DEST_REF_ID") IsNot DBNull.Value Then
                    txtReferenceGroupe.Text = CType(aRowsCompteDest(0).Item("DEST_REF_ID"), String)
                End If

                If aRowsCompteDest(0).Item("DEST_RI") IsNot DBNull.Value Then txtMotif1.Text = CType(aRowsCompteDest(0).Item("DEST_RI"), String)

                If aRowsCompteDest(0).Item("MODIF_MONTANT_ACCEPTEE") IsNot DBNull.Value Then
                    chkModificationPaiementAcceptee.Checked = TurboDLL.General.TransformeCBool(aRowsCompteDest(0).Item("MODIF_MONTANT_ACCEPTEE"))
                End If

                If aRowsCompteDest(0).Item("PAIEMENT_IMMEDIAT") IsNot DBNull.Value Then
                    chkPaiementImmediat.Checked = TurboDLL.General.TransformeCBool(aRowsCompteDest(0).Item("PAIEMENT_IMMEDIAT"))
                End If

                ' A stored expiry count checks the box and enables the day field. When there is no
                ' value, the box is unchecked and the field disabled, but its previous text is
                ' left in place.
                If aRowsCompteDest(0).Item("NB_JOURS_AVANT_EXPIRATION") IsNot DBNull.Value Then
                    chkExpiration.Checked = True
                    txtNombreJoursExpiration.Enabled = True
                    txtNombreJoursExpiration.Text = aRowsCompteDest(0).Item("NB_JOURS_AVANT_EXPIRATION").ToString()
                Else
                    chkExpiration.Checked = False
                    txtNombreJoursExpiration.Enabled = False
                End If
            End If

            ' This runs whenever the account's groups were retrieved, whether or not the current
            ' group is among them.
            PreremplirDataGridAutresGroupes()

        End If

        ' The IBAN panel is formatted and filled with the country from cboCodePaysBanque, which
        ' RemplirChampsBanque set above, so the bank must be loaded before this step.
        If frow("DOD_IBAN") IsNot DBNull.Value AndAlso (CStr(frow("DOD_IBAN"))).Length > 0 Then
            General.GeneralFormaterChampsIbanBban(pnlIbanBban, CStr(cboCodePaysBanque.SelectedValue), "")
            General.GeneralMontrerChampsIbanBban(pnlIbanBban, CStr(cboCodePaysBanque.SelectedValue), 1, "")
            General.GeneralPreremplirChampsIbanBban(pnlIbanBban, CStr(frow("DOD_IBAN")), 1, CStr(cboCodePaysBanque.SelectedValue), "")
        End If
        ' The BIC/IBAN check runs again after the IBAN prefill, so lblIban1 reflects the loaded
        ' account.
        General.GeneralControlerBicIban(lblIban1, txtCodeBic.Text, RecupererIban(), ErrorProvider1)

        If frow("DOD_QXBAN") IsNot DBNull.Value AndAlso (CStr(frow("DOD_QXBAN"))).Length > 0 Then
            ' The stored string is split with CutString into a key and two identifier parts, while
            ' txtQXBANQX is always set to the fixed text "QX".
            strQXBAN = frow("DOD_QXBAN").ToString
            strQXBANQX = TurboDLL.General.CutString(strQXBAN, 2, 2)
            strQXBANIdentifiantInterneBIC = TurboDLL.General.CutString(strQXBAN, 4, 11)
            strQXBANBIC = TurboDLL.General.CutString(strQXBAN, 15, 19)
            '                 12345678901234567890
            'Exemple strQXBAN="QX123456789012345678"
            txtQXBANQX.Text = "QX"
            txtQXBANCle.Text = strQXBANQX
            txtQXBANBIC.Text = strQXBANIdentifiantInterneBIC
            txtQXBANIdentifiantInterneBIC.Text = strQXBANBIC
        End If

    End Sub

#End Region

#Region "Chargement des combos"

    Private Sub RemplirCombosDeclarationBDF()
        Dim newRow As DataRow
        Dim strSQLQuery As String
        Dim objdt As DataTable
        Dim addRow As DataRow
        Dim objcolbdf As DataColumn

        ' The first table holds the economic codes: a "0" placeholder row first, then the
        ' CODE_ECONOMIQUE rows in code order, each labelled as code, dash, label.
        objTableTemp = New DataTable ' Pour avoir la liste de codes economiques
        objcolbdf = New DataColumn
        objcolbdf.DataType = System.Type.GetType("System.String")
        objcolbdf.ColumnName = "CODE"
        objTableTemp.Columns.Add(objcolbdf)
        objcolbdf = New DataColumn
        objcolbdf.DataType = System.Type.GetType("System.String")
        objcolbdf.ColumnName = "LIBELLE2"
        objTableTemp.Columns.Add(objcolbdf)

        newRow = objTableTemp.NewRow
        newRow(0) = "0"
        newRow(1) = "- Sélectionnez un code -"
        objTableTemp.Rows.Add(newRow)

        strSQLQuery = "SELECT CODE, CODE & ' - ' & LIBELLE AS LIBELLE2 FROM CODE_ECONOMIQUE ORDER BY CODE;"
        objdt = BaseDeDonnees.RecupererDonneesBase(strSQLQuery, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        addRow = objTableTemp.NewRow
        For Each lignepays As DataRow In objdt.Rows
            addRow = objTableTemp.NewRow
            addRow("CODE") = lignepays("CODE")
            addRow("LIBELLE2") = lignepays("LIBELLE2")
            objTableTemp.Rows.Add(addRow)
        Next

        ' objTableTemp is then replaced by a new table, so at exit it holds the country list: a
        ' "0" placeholder followed by the PAYS rows other than '**', sorted by name.
        objTableTemp = New DataTable
        objcolbdf = New DataColumn
        objcolbdf.DataType = System.Type.GetType("System.String")
        objcolbdf.ColumnName = "DEV_ISO_PAYS"
        objTableTemp.Columns.Add(objcolbdf)

        objcolbdf = New DataColumn
        objcolbdf.DataType = System.Type.GetType("System.String")
        objcolbdf.ColumnName = "DEV_INTITULE_PAYS"
        objTableTemp.Columns.Add(objcolbdf)


        newRow = Nothing
        newRow = objTableTemp.NewRow
        newRow.Item(0) = "0"
        newRow.Item(1) = "- Sélectionnez un pays -"
        objTableTemp.Rows.Add(newRow)

        strSQLQuery = "SELECT DEV_ISO_PAYS, DEV_INTITULE_PAYS FROM PAYS WHERE DEV_ISO_PAYS <> '**' ORDER BY DEV_INTITULE_PAYS;"
        objdt = Nothing
        objdt = BaseDeDonnees.RecupererDonneesBase(strSQLQuery, BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)

        addRow = Nothing
        addRow = objTableTemp.NewRow
        For Each lignepays As DataRow In objdt.Rows
            addRow = objTableTemp.NewRow
            addRow("DEV_ISO_PAYS") = lignepays("DEV_ISO_PAYS")
            addRow("DEV_INTITULE_PAYS") = lignepays("DEV_INTITULE_PAYS")
            objTableTemp.Rows.Add(addRow)
        Next

    End Sub

    Private Sub PreremplirChampsDemandeReglementAuto()

        ' The lookup key is recipient, account and current group; quotes in strGroupe are doubled,
        ' and both ids are integers.
        Me.strRequeteSQL = "SELECT * FROM REPERE_DESTINATAIRE WHERE ID_DEST = " & intIdDest & " AND DOD_CODE = " & intIdCompte & " AND DEST_REPERE = '" & Replace(strGroupe, "'", "''") & "'"
        DTResult = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True, Nothing, -1, Nothing, Nothing)

        ' Each field is copied only when it is not null, so a null column leaves the form-level
        ' value from before; when no row is found, nothing changes.
        If DTResult IsNot Nothing AndAlso DTResult.Rows.Count > 0 Then
            If Not IsDBNull(DTResult.Rows(0).Item("DEST_AUTO")) Then blnReglementAuto = CBool(DTResult.Rows(0).Item("DEST_AUTO"))
            If Not IsDBNull(DTResult.Rows(0).Item("DEST_PREMIER_DRE")) Then DatePremierReglement = CDate(DTResult.Rows(0).Item("DEST_PREMIER_DRE"))
            If Not IsDBNull(DTResult.Rows(0).Item("DEST_FIN_DRE")) Then DateDernierReglement = CDate(DTResult.Rows(0).Item("DEST_FIN_DRE"))
            If Not IsDBNull(DTResult.Rows(0).Item("DEST_NB_DRE")) Then intNbReglements = CInt(DTResult.Rows(0).Item("DEST_NB_DRE"))
            If Not IsDBNull(DTResult.Rows(0).Item("DEST_PERIODICITE")) Then intPeriodicite = CInt(DTResult.Rows(0).Item("DEST_PERIODICITE"))
            If Not IsDBNull(DTResult.Rows(0).Item("DEST_TOP_DATE")) Then DateDernierReglementEffectue = CDate(DTResult.Rows(0).Item("DEST_TOP_DATE"))
            ' Payments are permanent when there is no positive count and no end date, for example
            ' DEST_NB_DRE 0 with DEST_FIN_DRE null. This method only ever sets the flag to True,
            ' never back to False.
            If intNbReglements <= 0 AndAlso IsDBNull(DTResult.Rows(0).Item("DEST_FIN_DRE")) Then blnReglementsPermanents = True ' champ DEST_FIN_DRE ne vaut pas normalement DATE_MAX
        End If

    End Sub


    Private Sub RemplirCombosDemandeReglementAuto()

        ' Nothing is touched unless the recipient is in the REPERE table.
        If Prop_DestinataireDansTableRepere = False Then Exit Sub

        If blnReglementAuto = False Then
            chkDemRegAuto.CheckState = CheckState.Unchecked
            gbxCaracteristiques.Visible = False
        Else
            ' Events are suspended while the auto checkbox is checked in code.
            blnActiverEvenement = False
            chkDemRegAuto.CheckState = CheckState.Checked
            blnActiverEvenement = True
            gbxCaracteristiques.Visible = True
            ' Comparing a Date with Nothing compares it with the default Date value, so an unset
            ' first date falls back to today.
            If DatePremierReglement <> Nothing Then
                dtpPremierDem.EditValue = DatePremierReglement
            Else
                dtpPremierDem.DateTime = Now
            End If

            If intPeriodicite <> -1 Then
                txtnumPeriodicite.EditValue = intPeriodicite
            Else
                ' A periodicity of -1 means none was read; 1 is then written both to the field and
                ' to the control.
                intPeriodicite = 1
                txtnumPeriodicite.EditValue = "1"
            End If

            ' Duration precedence is the permanent flag, then a positive count, then an end date,
            ' and otherwise permanent. For example, a count of 12 together with an end date
            ' selects the count option and disables the date picker.
            If blnReglementsPermanents Then
                radDureeDemRegPermanents.CheckState = CheckState.Checked
                txtnumNbPrel.Enabled = False
                dtpDernierPrel.Enabled = False
            Else
                If intNbReglements > 0 Then
                    radDureeNbTotalDemReg.CheckState = CheckState.Checked
                    txtnumNbPrel.EditValue = intNbReglements
                    txtnumNbPrel.Enabled = True
                    dtpDernierPrel.Enabled = False
                ElseIf DateDernierReglement <> Nothing Then
                    blnActiverEvenement = False
                    radDureeDernierDemReg.CheckState = CheckState.Checked
                    blnActiverEvenement = True
                    txtnumNbPrel.Enabled = False
                    dtpDernierPrel.EditValue = DateDernierReglement
                Else
                    radDureeDemRegPermanents.CheckState = CheckState.Checked
                    txtnumNbPrel.Enabled = False
                    dtpDernierPrel.Enabled = False
                End If
            End If

            If DateDernierReglementEffectue <> Nothing Then
                ' The date of the last completed request is shown as text in dd/MM/yyyy.
                txtDernierDemReg.EditValue = Format(DateDernierReglementEffectue, "dd/MM/yyyy")
            End If
        End If

    End Sub


#End Region


    Private Sub PreremplirDataGridAutresGroupes()

        Dim objNewRow As DataRow
        Dim objTableRepereDest As New DataTable

        ' The grid table is emptied and bound even when no groups were found, so the previous list
        ' is always removed.
        DataTableAutreGroupe.BeginLoadData()
        DataTableAutreGroupe.Clear()
        DataTableAutreGroupe.EndLoadData()

        GridControlAutreGroupe.DataSource = DataTableAutreGroupe

        If objTableGroupesCompteSelectionne.Rows.Count <> 0 Then 'C'est .Count qu il faut tester!
            DataTableAutreGroupe.BeginLoadData()
            DataTableAutreGroupe.Clear()

            For Each objLigne As DataRow In objTableGroupesCompteSelectionne.Rows
                ' Rows of the current group are skipped and the rest are copied into the
                ' Autre-prefixed columns. For example, three groups that include strGroupe give
                ' two rows and a tab title ending in "(2)".
                If objLigne("DEST_REPERE").ToString <> strGroupe Then
                    objNewRow = DataTableAutreGroupe.NewRow
                    objNewRow.Item("AutreDEST_REPERE") = objLigne.Item("DEST_REPERE")
                    objNewRow.Item("AutreDEST_MONTANT") = objLigne.Item("DEST_MONTANT")
                    objNewRow.Item("AutreDEST_REF_ID") = objLigne.Item("DEST_REF_ID")
                    objNewRow.Item("AutreDEST_AUTO") = objLigne.Item("DEST_AUTO")
                    DataTableAutreGroupe.Rows.Add(objNewRow)
                End If
            Next
            DataTableAutreGroupe.EndLoadData()
        End If

        ' The empty-group panel depends on the grid view's row count, while the tab title uses the
        ' table's row count.
        If Me.GridViewAutreGroupe.RowCount > 0 Then
            AfficherPanelGroupeVide(False)
        Else
            AfficherPanelGroupeVide(True)
        End If
        XtraTabPage2.Text = "Autres groupes associés au compte (" & CStr(DataTableAutreGroupe.Rows.Count) & ")"

    End Sub

End Class
