' Loads a bank record into the bank fields, fills the account and transfer fields from a
' beneficiary grid row, and writes beneficiary, company link, account and bank rows with SQL built
' from the form controls. Every query result lands in the shared objTableTemp. The insert methods
' store new keys in intIdBenef, intIdCompte and intIdBanque, which later statements read:
' AjouterCompte and ModifierCompte use intIdBenef and intIdBanque, so those must already hold the
' right ids. The flag blnActiverEventCboSelectChanged is switched around programmatic combo
' changes so the grid combo handler runs only when wanted.
Imports TurboDLL
Imports ControlUtil
Imports System.Data.SqlClient
Partial Public Class FormVirementEuropeen
    Inherits DevExpress.XtraEditors.XtraForm

    ' Variable contenant la couleur du texte d'une cellule verrouillée et/ou d'un champ d'informations

    ' Variable contenant la liste des beneficiaires
    'Variable temporaire qui insert un objet dataTable
    ' Variable qui permet l'activation de l'event SelectIndexChanged avec les combo de la DXgrid
    'Variable qui stocke les derniers éléments lors de la modif d'un virement automatique

#Region "Fonctions"

    ''' <summary>
    ''' Reads the BANQUE row for idBanque and copies its non-null country, address and BIC columns
    ''' into the bank controls. It returns 1 on success, or 0 after message 8104 when nothing is
    ''' found. A null column leaves that control's current text as it was.
    ''' </summary>
    Private Function RemplirChampsBanque(ByVal idBanque As Integer) As Integer
        Dim retour As Integer = 0
        Dim strSQL As String
        ' idBanque is an Integer, so only a number can be concatenated here.
        strSQL = "SELECT * FROM BANQUE WHERE ID_BANQUE = " & idBanque & ";"
        ' The shared temporary table is cleared first so a result from an earlier query is not
        ' read if this fetch does not assign it.
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)
        ' A missing table and an empty table are both treated as "bank not found".
        If objTableTemp Is Nothing OrElse (Not objTableTemp Is Nothing AndAlso objTableTemp.Rows.Count = 0) Then
            AlerteAfficherMessage(8104, "", "", "")
            Return 0
        End If
        ' Sauvegarder l'ID de cette banque
        intIdBanque = idBanque

        Dim dwBanque As DataRow
        ' Only the first returned row is used.
        dwBanque = objTableTemp.Rows(0)
        If Not dwBanque("BQE_CODEPAYS") Is DBNull.Value Then
            ' The flag is raised before the country is set so the combo's SelectedIndexChanged
            ' logic runs for the new country.
            blnActiverEventCboSelectChanged = True
            cboCodePaysBanque.SelectedValue = dwBanque("BQE_CODEPAYS")
        End If
        If Not dwBanque("BQE_AD1") Is DBNull.Value Then
            txtAdresseBanque1.Text = dwBanque("BQE_AD1")
        End If
        If Not dwBanque("BQE_AD2") Is DBNull.Value Then
            txtAdresseBanque2.Text = dwBanque("BQE_AD2")
        End If
        If Not dwBanque("BQE_AD3") Is DBNull.Value Then
            txtAdresseBanque3.Text = dwBanque("BQE_AD3")
        End If
        ' The BIC is loaded before GeneralTestCodeBic runs, so a stored code is already in the box
        ' when the check looks at it.
        If Not dwBanque("BQE_BIC") Is DBNull.Value Then txtCodeBic.Text = dwBanque("BQE_BIC")
        'Générer et afficher le code BIC (si non déjà saisi auparavant)
        General.GeneralTestCodeBic("EUR", txtCodeBic, ErrorProvider1)
        'Test si le champs du pays d'origine est à vérouiller pour le moment ou non lors de la modif d'une banque
        If VirementsInternationaux.VirementsInternationauxExistBenefLiesALaBanque(intIdBanque) = True Then
            ' The country is locked when beneficiaries are linked to this bank and unlocked
            ' otherwise; the same combo is reused from bank to bank, so both branches are needed.
            cboCodePaysBanque.Enabled = False
        Else
            cboCodePaysBanque.Enabled = True
        End If
        retour = 1

        ' Reached only on the success path; the not-found branch returns before this.
        blnMajBanque = True
        Return retour
    End Function

    ''' <summary>
    ''' Fills the form from row intIndex of objTableBeneficiaire: account id, bank, and IBAN always;
    ''' reference, amount, motifs, BDF country, ECO, fees and payment mode only when chkFiltre is
    ''' checked.
    ''' </summary>
    Private Sub RemplirChampsCompte(Optional ByVal intIndex As Integer = -1)
        ' Sauvegarde chaque element de la table affichée dans une variable
        Dim dwg As DataRow
        ' The row is read by position, so intIndex must match the row order of
        ' objTableBeneficiaire.
        dwg = objTableBeneficiaire.Rows(intIndex)

        ' If DOB_CODE cannot be converted (for example DBNull into an Integer), message 8104 is
        ' shown and no other control is touched.
        Try
            intIdCompte = dwg("DOB_CODE")
        Catch ex As Exception
            AlerteAfficherMessage(8104, "", "", "")
            Exit Sub
        End Try

        'Remplir le Champ banque de la collection et remplit le champ BIC
        If Not dwg("ID_BANQUE") Is DBNull.Value Then
            'Tester si on peut modifier cette banque
            blnActiverEventCboSelectChanged = False
            ' Asks for a lock on the row's bank, passing both the new bank id and the previously
            ' held intIdBanque; the Boolean result decides whether the bank is loaded or cleared.
            blnModifAutorisee = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, dwg("ID_BANQUE"), intIdBanque, 0, 0, gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, -1, 0)
            If blnModifAutorisee = True Then
                ' The event flag is False here, so setting SelectedValue does not trigger the
                ' handler; the fields are filled explicitly by RemplirChampsBanque on the next
                ' line.
                cbosBanque.SelectedValue = dwg("ID_BANQUE")
                RemplirChampsBanque(cbosBanque.SelectedValue)
            Else
                ' Lock refused: message 8608, then the bank selection, text and fields are emptied
                ' and focus returns to the bank combo.
                AlerteAfficherMessage(8608, "", "", "")
                cbosBanque.SelectedValue = -1
                blnActiverEventCboSelectChanged = False
                cbosBanque.SelectedValue = -1
                cbosBanque.ResetText()
                ViderChampsBanque(True)

                cbosBanque.Focus()
            End If
            ' The flag is restored to True after either branch.
            blnActiverEventCboSelectChanged = True
        End If

        'Remplir le champ IBAN
        If Not dwg("DOB_IBAN") Is DBNull.Value Then
            ' The IBAN panel is prepared only for a non-empty IBAN; the country it uses comes from
            ' cboCodePaysBanque, which the bank load above has just set, so the bank must be
            ' filled first.
            If CType(dwg("DOB_IBAN"), String).Length > 0 Then
                ' Format, then show, then prefill: the panel is laid out for the country before
                ' the stored IBAN is split into it.
                GeneralFormaterChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, "")
                GeneralMontrerChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, 1, "")
                GeneralPreremplirChampsIbanBban(pnlIbanBban, dwg("DOB_IBAN"), 1, cboCodePaysBanque.SelectedValue, "")
            End If
        End If


        ' Transfer details from the row are copied only when chkFiltre is checked.
        If chkFiltre.Checked = True Then
            'Remplir le champ Référence
            If Not dwg("BENEF_REF_OPE") Is DBNull.Value Then
                ' Each field is skipped when its back colour equals couleurVerr, the locked
                ' colour, so locked values keep what is already there.
                If Not txtReference.BackColor.Equals(couleurVerr) Then
                    txtReference.Text = dwg("BENEF_REF_OPE")
                End If
            End If

            'Remplir le champ Montant
            If Not dwg("BENEF_MONTANT") Is DBNull.Value Then
                If Not txtMontant.getTextbox.BackColor.Equals(couleurVerr) Then
                    ' The amount goes through the control's own integer length and decimal count
                    ' rather than being assigned as raw text.
                    txtMontant.setMontantFormate(CType(dwg("BENEF_MONTANT"), String), txtMontant.longueurPartieEntiereDuMontant, txtMontant.NbDecimales)
                End If
            End If

            'Remplir les champs motif
            If Not txtMotif1.BackColor.Equals(couleurVerr) Then
                ' All four motif lines depend on the lock colour of txtMotif1 alone.
                If Not dwg("BENEF_MOTIF1") Is DBNull.Value Then
                    txtMotif1.Text = dwg("BENEF_MOTIF1")
                End If

                If Not dwg("BENEF_MOTIF2") Is DBNull.Value Then
                    txtMotif2.Text = dwg("BENEF_MOTIF2")
                End If

                If Not dwg("BENEF_MOTIF3") Is DBNull.Value Then
                    txtMotif3.Text = dwg("BENEF_MOTIF3")
                End If

                If Not dwg("BENEF_MOTIF4") Is DBNull.Value Then
                    txtMotif4.Text = dwg("BENEF_MOTIF4")
                End If
            End If

            'Remplir champ Pays BDF 
            If Not chkCodePaysBDF.BackColor.Equals(couleurVerr) Then
                ' An empty string is treated the same as a null BDF country.
                If Not dwg("BENEF_CODEPAYS_BDF") Is DBNull.Value AndAlso dwg("BENEF_CODEPAYS_BDF").ToString() <> "" Then
                    chkCodePaysBDF.Checked = True
                    cboPaysBDF.SelectedValue = dwg("BENEF_CODEPAYS_BDF")
                    ' If the combo did not accept the code (its SelectedValue converts to
                    ' Nothing), the BDF box is unchecked and the selection cleared, the same
                    ' result as an empty column.
                    If TransformeCStr(cboPaysBDF.SelectedValue, False, True) = Nothing Then
                        chkCodePaysBDF.Checked = False
                        cboPaysBDF.SelectedValue = -1
                    End If
                Else
                    'Décocher la case
                    chkCodePaysBDF.Checked = False
                    cboPaysBDF.SelectedValue = -1
                End If
            End If

            'Pour ECO laisser le paramétre de la fiche société si la case ECO est verrouillée
            If Not cboEco.BackColor.Equals(couleurVerr) Then
                'Remplir le champ Eco 
                If gstrCodeEco <> "" Then
                    ' A non-empty gstrCodeEco overrides the row and is also stored in
                    ' donneesBase(23).
                    cboEco.SelectedValue = gstrCodeEco
                    donneesBase(23) = gstrCodeEco
                Else 'Choisir ECO par défaut
                    ' With no global ECO code, the first list entry is used.
                    cboEco.SelectedIndex = 0
                End If
            End If

            'Remplir le champ Frais 
            cboFrais.SelectedValue = "14"
            ' Fees and payment mode are set to fixed values on every load, whatever the row holds.
            cboModeReg.SelectedValue = "0"
        End If
    End Sub

    ''' <summary>
    ''' Looks for other transfers (VIR_NUM different from intIdVir) with the same beneficiary,
    ''' company, account and amount, and no REV_NUM. It returns False only when RecupererDonneesBase
    ''' returns Nothing; the matching rows, if any, are left in objTableTemp.
    ''' </summary>
    Private Function TestPresenceBaseVirement() As Boolean

        Dim strSQL As String
        strSQL = "SELECT VIR_NUM from VIREMENT Where ID_BENEF = " & intIdBenef & " " & _
                      "AND VIR_NUM <> " & intIdVir & " " & _
                      "AND SOC_CODE = " & gintSocieteSelectionne & " " & _
                      "AND DOB_CODE = " & intIdCompte & " " & _
                      "AND VIR_MONTANT = " & txtMontant.getMontant & " " & _
                      "AND REV_NUM IS NULL " & _
                      "And VIR_NUM <> " & intIdVir
        ' An unchecked execution date adds no date condition, so transfers on any date match.
        If chkDateExecution.Checked = False Then
        Else
            strSQL &= " AND VIR_EXECUTION = " & FormaterDate(dtpDateExecution.DateTime, False)
        End If

        strSQL &= ";"
        objTableTemp = Nothing
        ' Filtre la requete sur la societe
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then
            Return False
        End If
        Return True
    End Function


#Region "Beneficiaires"
    ' Function permettant d'ajouter le beneficiaire
    Private Function AjouterBeneficiaire() As Boolean
        ' Inserts the beneficiary from the form fields, reads back its ID_BENEF into intIdBenef,
        ' then links it to the selected company. Single quotes are doubled for SQL literals, e.g.
        ' O'Neil becomes O''Neil.
        Dim strSQL As String
        strSQL = "INSERT INTO BENEFICIAIRE ( BENEF_CODE, BENEF_RS, BENEF_AD1, BENEF_AD2, BENEF_AD3, BENEF_CODEPAYS, BENEF_TEL, BENEF_IDNAT ) " & _
                 "VALUES ( '" & Replace(cbosCodeBenef.Text, "'", "''") & "', '" & _
                              Replace(txtRaisonSociale.Text, "'", "''") & "', '" & _
                              Replace(txtAdresse1.Text, "'", "''") & "', '" & _
                              Replace(txtAdresse2.Text, "'", "''") & "', '" & _
                              Replace(txtAdresse3.Text, "'", "''") & "', '" & _
                              Replace(TransformeCStr(cboCodePays.SelectedValue, False, True), "'", "''") & "', '" & _
                              Replace(txtnumTelephone.Text, "'", "''") & "', '" & _
                              Replace(txtIdentification.Text, "'", "''") & "' );"
        ' A zero return from ExecuterRequete is reported as failure before any id is read back.
        Dim numAjo As Integer = BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleVIREUR.BDD, True, Nothing, True, -1, Nothing)
        If numAjo = 0 Then Return False
        ' Pour pouvoir ajouter le Beneficiaire il a fallu saisir ses champs dans la Base
        ' On recupere donc son code Beneficiaire caracterisant de facon quasi unique cette ligne
        Dim strSQLCod As String
        ' When several beneficiaries share this code, the one with the largest ID_BENEF is taken.
        strSQLCod = "SELECT ID_BENEF from BENEFICIAIRE WHERE BENEF_CODE = '" & Replace(cbosCodeBenef.Text, "'", "''") & "' " & _
                  "ORDER BY ID_BENEF DESC;"
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strSQLCod, AccesModules.ListeModule.ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then Return False
        If objTableTemp.Rows.Count = 0 Then Return False

        intIdBenef = objTableTemp.Rows(0).Item("ID_BENEF")
        ' If the company link fails the function returns False, but the beneficiary row inserted
        ' above stays in the table.
        If AjouterSocieteBenef() = False Then
            Return False
        End If
        Return True
    End Function

    ' Function permettant d'ajouter le beneficiaire - suite
    Private Function AjouterSocieteBenef() As Boolean
        Dim strSQL As String
        ' Links intIdBenef to gintSocieteSelectionne; it depends on AjouterBeneficiaire having set
        ' intIdBenef just before.
        strSQL = "INSERT INTO SOCIETE_BENEFICIAIRE ( SOC_CODE, ID_BENEF ) " & _
                 "VALUES ( '" & gintSocieteSelectionne & "', '" & _
                              intIdBenef & "');"

        Dim numAjo As Integer = BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleVIREUR.BDD, True, Nothing, True, -1, Nothing)
        If numAjo = 0 Then Return False
        Return True
    End Function

    ' Function permettant de modifier le beneficiaire
    Private Function ModifierBeneficiaire() As Boolean
        Dim strSQL As String
        ' Every beneficiary column is rewritten from the form, keyed on intIdBenef, which must
        ' hold the current beneficiary's id.
        strSQL = "UPDATE BENEFICIAIRE SET BENEF_CODE='" & Replace(cbosCodeBenef.Text, "'", "''") & _
                               "', BENEF_RS='" & Replace(txtRaisonSociale.Text, "'", "''") & _
                              "', BENEF_AD1='" & Replace(txtAdresse1.Text, "'", "''") & _
                               "', BENEF_AD2='" & Replace(txtAdresse2.Text, "'", "''") & _
                               "', BENEF_AD3='" & Replace(txtAdresse3.Text, "'", "''") & _
                           "', BENEF_CODEPAYS='" & Replace(TransformeCStr(cboCodePays.SelectedValue, False, True), "'", "''") & _
                              "', BENEF_TEL='" & Replace(txtnumTelephone.Text, "'", "''") & _
                           "', BENEF_IDNAT='" & Replace(txtIdentification.Text, "'", "''") & _
                           "' WHERE ID_BENEF=" & intIdBenef.ToString & _
                           ";"
        Dim numAjo As Integer = BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleVIREUR.BDD, True, Nothing, True, -1, Nothing)
        If numAjo = 0 Then Return False
        Return True
    End Function
#End Region

#Region "Comptes"
    ' Function permettant d'ajouter le compte
    Private Function AjouterCompte() As Boolean
        ' The IBAN is the nine text boxes joined with no separator, e.g. "FR76" & "3000" & ...
        ' gives one continuous string. DOB_TYPE is always '1'.
        Dim strSQL, strSQLCod, strIban As String
        strIban = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & _
                   txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text
        ' intIdBenef and intIdBanque must already be set, by AjouterBeneficiaire/AjouterBanque or
        ' by an earlier load, because both are written into the new row.
        strSQL = "INSERT INTO DOMICILIATION_BENEFICIAIRE ( ID_BENEF, DOB_IBAN, DOB_TYPE, ID_BANQUE, DOB_AGENCE ) " & _
                 "VALUES ( '" & intIdBenef & "', '" & _
                              Replace(strIban, "'", "''") & "', '1', " & _
                              intIdBanque & ", '" & _
                              Replace(cbosCompte.Text, "'", "''") & "' );"
        Dim numAjo As Integer = BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleVIREUR.BDD, True, Nothing, True, -1, Nothing)
        If numAjo = 0 Then Return False
        ' Pour pouvoir ajouter le Compte il a fallu saisir ses champs dans la Base
        ' On recupere donc son code Compte caracterisant de facon unique cette ligne
        strSQLCod = "SELECT DOB_CODE from DOMICILIATION_BENEFICIAIRE WHERE DOB_AGENCE = '" & Replace(cbosCompte.Text, "'", "''") & "' " & _
                  "AND ID_BENEF = " & intIdBenef & _
                  " ORDER BY DOB_CODE DESC;"
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strSQLCod, AccesModules.ListeModule.ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then Return False
        If objTableTemp.Rows.Count = 0 Then Return False
        intIdCompte = objTableTemp.Rows(0).Item("DOB_CODE")
        Return True
    End Function

    Private Function ModifierCompte() As Boolean
        Dim strSQL, strIban As String
        strIban = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & _
                    txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text
        ' The update matches both ID_BENEF and DOB_CODE, so intIdCompte must be an account of
        ' intIdBenef. A zero return is reported as False.
        strSQL = "UPDATE DOMICILIATION_BENEFICIAIRE SET DOB_IBAN='" & Replace(strIban, "'", "''") & _
                               "', DOB_TYPE = '1', ID_BANQUE=" & intIdBanque & _
                               ", DOB_AGENCE='" & Replace(cbosCompte.Text, "'", "''") & _
                               "' WHERE ID_BENEF=" & intIdBenef & _
                               " AND DOB_CODE=" & intIdCompte & _
                           ";"
        Dim numAjo As Integer = BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleVIREUR.BDD, True, Nothing, True, -1, Nothing)
        If numAjo = 0 Then Return False
        Return True
    End Function
#End Region

#Region "Banque"

    ' Function permettant d'ajouter la banque
    Private Function AjouterBanque() As Boolean
        Dim strSQL, strSQLCod As String
        ' Inserts the bank from the bank fields, then reads back its ID_BANQUE by name into
        ' intIdBanque for later account statements.
        strSQL = "INSERT INTO BANQUE ( BQE_CODEPAYS, BQE_NOM, BQE_AD1, BQE_AD2, BQE_AD3, BQE_BIC ) " & _
                 "VALUES ( '" & Replace(TransformeCStr(cboCodePaysBanque.SelectedValue, False, True), "'", "''") & "', '" & _
                              Replace(cbosBanque.Text, "'", "''") & "', '" & _
                              Replace(txtAdresseBanque1.Text, "'", "''") & "', '" & _
                              Replace(txtAdresseBanque2.Text, "'", "''") & "', '" & _
                              Replace(txtAdresseBanque3.Text, "'", "''") & "', '" & _
                              Replace(txtCodeBic.Text, "'", "''") & "' );"
        Dim numAjo As Integer = BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleVIREUR.BDD, True, Nothing, True, -1, Nothing)
        If numAjo = 0 Then Return False
        ' Pour pouvoir ajouter la Banque il a fallu saisir ses champs dans la Base
        ' On recupere donc son code Banque caracterisant de facon quasi unique cette ligne
        strSQLCod = "SELECT ID_BANQUE from BANQUE WHERE BQE_NOM = '" & Replace(cbosBanque.Text, "'", "''") & "' " & _
                  "ORDER BY ID_BANQUE DESC;"
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strSQLCod, AccesModules.ListeModule.ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then Return False
        If objTableTemp.Rows.Count = 0 Then Return False
        intIdBanque = objTableTemp.Rows(0).Item("ID_BANQUE")

        Return True
    End Function

    ' Function permettant de modifier la banque
    Private Function ModifierBanque() As Boolean
        Dim strSQL As String
        ' The country is written even when RemplirChampsBanque has disabled its combo; a disabled
        ' combo still holds the loaded value, so the stored country is kept. The row is keyed on
        ' intIdBanque.
        strSQL = "UPDATE BANQUE SET BQE_CODEPAYS='" & Replace(TransformeCStr(cboCodePaysBanque.SelectedValue, False, True), "'", "''") & _
                              "', BQE_NOM='" & Replace(cbosBanque.Text, "'", "''") & _
                              "', BQE_AD1='" & Replace(txtAdresseBanque1.Text, "'", "''") & _
                              "', BQE_AD2='" & Replace(txtAdresseBanque2.Text, "'", "''") & _
                              "', BQE_AD3='" & Replace(txtAdresseBanque3.Text, "'", "''") & _
                           "', BQE_BIC='" & Replace(txtCodeBic.Text, "'", "''") & _
                    "' WHERE ID_BANQUE=" & intIdBanque.ToString & _
                    ";"

        Dim numAjo As Integer = BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleVIREUR.BDD, True, Nothing, True, -1, Nothing)
        If numAjo = 0 Then Return False
        Return True
    End Function
#End Region

#End Region



End Class
