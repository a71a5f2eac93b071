' Fills the debtor account fields of the direct debit form from a selected row, checks for a
' duplicate pending debit, and writes the recipient, its company link, its bank account and its
' bank with SQL built by concatenation. Every query goes to the B2B or the standard SEPA direct
' debit module database, chosen by blnIsB2b. Ids pass between methods through the shared fields
' intIdDest, intIdCompte and intIdBanque, and read results land in objTableTemp.
' AjouterDESTINATAIRE must set intIdDest before AjouterSocieteDest and AjouterCompte use it, and
' AjouterCompte and ModifierCompte write whatever intIdBanque holds, which AjouterCreationBanque
' sets.
Imports TurboDLL

Partial Public Class FormDebitDirect
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclarations"

#Region "Contrôles"
#End Region

#Region "Variables propres à la gestion du débit direct à effectuer"

#End Region

#End Region

#Region "Procedures et fonctions propres à la gestion du Formulaire"
#Region "Remplir Les Champs du Débiteur "
    'Permet de remplir les champs du compte à débiter
    Private Sub RemplirChampsCompte(Optional ByVal intIndex As Integer = -1)
        ' Loads the account row at intIndex of objTableDESTINATAIRE into the form: account id,
        ' bank, IBAN fields and, when the filter box is checked, the payment fields.
        Dim rowCompte As DataRow
        Dim Exception As Exception
        rowCompte = objTableDESTINATAIRE.Rows(intIndex)
        Try
            ' If DOD_CODE cannot be read as an integer, message 8104 is shown and no field is
            ' filled.
            intIdCompte = CType(rowCompte("DOD_CODE"), Integer)
        Catch Exception
            AlerteAfficherMessage(8104, "", "", "") 'Erreur système lecture Id Compte
            Exit Sub
        End Try
        If rowCompte("ID_BANQUE") IsNot DBNull.Value Then
            ' The combo change handler is disabled while the bank is loaded and switched back on
            ' at the end, whichever branch runs.
            blnActiverEventCboSelectChanged = False
            ' Asks for a lock on the account's bank as a TYPE_BANQUE_SDD element for the current
            ' user and company. Bank fields are filled only when the lock is granted. Otherwise
            ' message 8608 is shown and focus goes to the BIC field.
            blnModifAutorisee = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, CType(rowCompte("ID_BANQUE"), Integer), intIdBanque, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_BANQUE_SDD, -1, 0)
            If blnModifAutorisee = True Then
                RemplirChampsBanque(CType(rowCompte("ID_BANQUE"), Integer))
            Else
                AlerteAfficherMessage(8608, "", "", "")
                txtCodeBic.Focus()
            End If
            blnActiverEventCboSelectChanged = True
        End If
        If rowCompte("DOD_IBAN") IsNot DBNull.Value Then
            If CType(rowCompte("DOD_IBAN"), String).Length > 0 Then
                ' The IBAN panel is formatted, shown and prefilled for the country currently
                ' selected in cboCodePaysBanque. An empty stored IBAN leaves the panel as it is.
                GeneralFormaterChampsIbanBban(pnlIbanBban, CType(cboCodePaysBanque.SelectedValue, String), "")
                GeneralMontrerChampsIbanBban(pnlIbanBban, CType(cboCodePaysBanque.SelectedValue, String), 1, "")
                GeneralPreremplirChampsIbanBban(pnlIbanBban, CType(rowCompte("DOD_IBAN"), String), 1, CType(cboCodePaysBanque.SelectedValue, String), "")
            End If
        End If

        ' Runs even when no IBAN was loaded, checking the BIC text against the IBAN that
        ' RecupererIban reads back from the panel and reporting through ErrorProvider1.
        GeneralControlerBicIban(lblIBAN, txtCodeBic.Text, RecupererIban(), ErrorProvider1)

        ' Each payment field is copied only when its control background is not couleurVerr, so
        ' locked fields keep their values.
        If chkFiltre.Checked = True Then
            If (rowCompte("DEST_REF_ID") IsNot DBNull.Value) Then
                If Object.Equals(txtReferencePaiement.BackColor, couleurVerr) = False Then
                    txtReferencePaiement.Text = CType(rowCompte("DEST_REF_ID"), String)
                End If
            End If
            If (rowCompte("DEST_MONTANT") IsNot DBNull.Value) Then
                If Object.Equals(txtMontant.getTextbox.BackColor, couleurVerr) = False Then
                    ' The amount is formatted with the control's own integer length and number of
                    ' decimals.
                    txtMontant.setMontantFormate(CType(rowCompte("DEST_MONTANT"), String), txtMontant.longueurPartieEntiereDuMontant, txtMontant.NbDecimales)
                End If
            End If
            'N° Fact
            If Object.Equals(txtMotif1.BackColor, couleurVerr) = False Then
                If rowCompte("DEST_RI") IsNot DBNull.Value Then txtMotif1.Text = CType(rowCompte("DEST_RI"), String)
            End If
            ' An empty or null BDF country resets the combo to 0. When the stored code gives
            ' Nothing after selection, the combo also falls back to 0.
            If (rowCompte("DEST_CODEPAYS_BDF") IsNot DBNull.Value) AndAlso rowCompte("DEST_CODEPAYS_BDF").ToString <> "" Then
                cboPaysBDF.SelectedValue = rowCompte("DEST_CODEPAYS_BDF")
                If TransformeCStr(cboPaysBDF.SelectedValue, False, True) = Nothing Then cboPaysBDF.SelectedValue = 0
            Else
                cboPaysBDF.SelectedValue = 0
            End If
            ' With gstrCodeEco set, the combo is cleared by value 0. Otherwise the first entry is
            ' selected.
            If Object.Equals(cboEco.BackColor, couleurVerr) = False Then
                If gstrCodeEco <> "" Then
                    cboEco.SelectedValue = 0
                Else
                    cboEco.SelectedIndex = 0
                End If
            End If

        End If

    End Sub

#End Region

#Region "Creation DESTINATAIRE DOMICILIATION_DESTINATAIRE BANQUE"
    ''' <summary>
    ''' Looks for another debit (DD_NUM other than intIdVir) with the same recipient, company and
    ''' account, the same amount and REDD_NUM null. It returns False only when RecupererDonneesBase
    ''' returns Nothing, and the rows found stay in objTableTemp.
    ''' </summary>
    Private Function TestPresenceBaseDebitDirect() As Boolean
        Dim strSQL As String

        ' The amount from getMontant and the ids are placed in the text unquoted.
        strSQL = "SELECT DD_NUM from DEBIT_DIRECT Where ID_DEST = " & CStr(intIdDest) & " AND DD_NUM <> " & intIdVir & " AND SOC_CODE = " & gintSocieteSelectionne & " AND DOD_CODE = " & CStr(intIdCompte) & " AND DD_MONTANT = " & txtMontant.getMontant() & " AND REDD_NUM IS NULL And DD_NUM <> " & intIdVir
        If chkDateExecution.Checked = True Then
            ' The execution date is part of the match only when its check box is ticked.
            strSQL = strSQL & " AND DD_EXECUTION = " & FormaterDate(dtpDateExecution.DateTime, False)
        End If
        strSQL = strSQL & ";"

        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strSQL, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Inserts a recipient, reads back its id into intIdDest, then links it to the selected
    ''' company. It returns False at the first step that fails, and rows already inserted stay in
    ''' place.
    ''' </summary>
    Private Function AjouterDESTINATAIRE() As Boolean
        Dim strSQL, strRecupId As String

        ' Values follow the column order: code, name, address 1, address 2, country, reference,
        ' mail. Single quotes in free text are doubled, and empty optional fields become NULL.
        strSQL = "INSERT INTO DESTINATAIRE ( DEST_CODE, DEST_RS, DEST_AD1, DEST_AD2, DEST_CODEPAYS, DEST_REF, DEST_MAIL ) VALUES ( '" & cbosCodeDest.strDoubleApostrophe & "', '" & Replace(txtRaisonSociale.Text, "'", "''") & "', "
        If txtAdresse1.Text <> "" Then
            strSQL = strSQL & "'" & Replace(txtAdresse1.Text, "'", "''") & "', "
        Else
            strSQL = strSQL & "NULL" & ", "
        End If

        If txtAdresse2.Text <> "" Then
            strSQL = strSQL & "'" & Replace(txtAdresse2.Text, "'", "''") & "', "
        Else
            strSQL = strSQL & "NULL" & ", "
        End If

        ' The country is always written as a quoted value, even when nothing is selected.
        strSQL = strSQL & "'" & TransformeCStr(cboCodePays.SelectedValue, False, True) & "', "

        If txtReferenceDest.Text <> "" Then
            strSQL = strSQL & "'" & Replace(txtReferenceDest.Text, "'", "''") & "', "
        Else
            strSQL = strSQL & "NULL, "
        End If
        If txtMail.Text <> "" Then
            strSQL = strSQL & "'" & Replace(txtMail.Text, "'", "''") & "' "
        Else
            strSQL = strSQL & "NULL "
        End If
        strSQL = strSQL & ");"
        If BaseDeDonnees.ExecuterRequete(strSQL, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing) = 0 Then Return False

        ' Rows are sorted by ID_DEST descending and row 0 is taken, so when several recipients
        ' share the code the highest id wins.
        strRecupId = "SELECT ID_DEST from DESTINATAIRE WHERE DEST_CODE = '" & cbosCodeDest.strDoubleApostrophe & "' ORDER BY ID_DEST DESC;"
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRecupId, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then Return False
        If objTableTemp.Rows.Count = 0 Then Return False
        intIdDest = CType(objTableTemp.Rows(0)("ID_DEST"), Integer)

        'Ajout maj de la table SOCIETE_DESTINATAIRE
        If AjouterSocieteDest() = False Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Adds the SOCIETE_DESTINATAIRE row that ties intIdDest to the selected company. intIdDest
    ''' must already hold the new recipient id.
    ''' </summary>
    Private Function AjouterSocieteDest() As Boolean

        Dim strSQL As String

        strSQL = "INSERT INTO SOCIETE_DESTINATAIRE ( SOC_CODE, ID_DEST ) VALUES ( '" & gintSocieteSelectionne & "', '" & intIdDest & "');"
        If BaseDeDonnees.ExecuterRequete(strSQL, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing) = 0 Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Rewrites every column of the recipient identified by intIdDest, with the same NULL rules as
    ''' AjouterDESTINATAIRE.
    ''' </summary>
    Private Function ModifierDESTINATAIRE() As Boolean
        Dim strSQL As String

        strSQL = "UPDATE DESTINATAIRE SET DEST_CODE='" & cbosCodeDest.strDoubleApostrophe & "', DEST_RS='" & Replace(txtRaisonSociale.Text, "'", "''") & "', "
        If txtAdresse1.Text <> "" Then
            strSQL = strSQL & "DEST_AD1= '" & Replace(txtAdresse1.Text, "'", "''") & "', "
        Else
            strSQL = strSQL & "DEST_AD1= NULL" & ", "
        End If
        If txtAdresse2.Text <> "" Then
            strSQL = strSQL & "DEST_AD2= '" & Replace(txtAdresse2.Text, "'", "''") & "', "
        Else
            strSQL = strSQL & "DEST_AD2= NULL" & ", "
        End If
        strSQL = strSQL & "DEST_CODEPAYS='" & TransformeCStr(cboCodePays.SelectedValue, False, True) & "', "

        If txtMail.Text <> "" Then
            strSQL = strSQL & "DEST_MAIL= '" & Replace(txtMail.Text, "'", "''") & "', "
        Else
            strSQL = strSQL & "DEST_MAIL= NULL" & ", "
        End If
        If txtReferenceDest.Text <> "" Then
            ' DEST_REF is the last column, so it ends with a space rather than a comma before
            ' WHERE.
            strSQL = strSQL & "DEST_REF= '" & Replace(txtReferenceDest.Text, "'", "''") & "' "
        Else
            strSQL = strSQL & "DEST_REF= NULL" & " "
        End If
        strSQL = strSQL & "WHERE ID_DEST=" & intIdDest & ";"
        If BaseDeDonnees.ExecuterRequete(strSQL, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing) = 0 Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Inserts the account for intIdDest with the panel IBAN, intIdBanque and the cbosCompte code,
    ''' then stores in intIdCompte the highest DOD_CODE matching that code and recipient.
    ''' </summary>
    Private Function AjouterCompte() As Boolean

        Dim strSQL, strIBAN, strRecupCode As String
        strIBAN = RecupererIban()

        strSQL = "INSERT INTO DOMICILIATION_DESTINATAIRE ( ID_DEST, DOD_IBAN, ID_BANQUE, DOD_AGENCE ) VALUES ( '" & CStr(intIdDest) & "', '" & Replace(strIBAN, "'", "''") & "', " & CStr(intIdBanque) & ", '" & cbosCompte.strDoubleApostrophe & "' );"
        If BaseDeDonnees.ExecuterRequete(strSQL, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing) = 0 Then Return False

        strRecupCode = "SELECT DOD_CODE " & " FROM DOMICILIATION_DESTINATAIRE " & " WHERE DOD_AGENCE = '" & cbosCompte.strDoubleApostrophe & "' AND ID_DEST = " & intIdDest & " ORDER BY DOD_CODE DESC;"
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRecupCode, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then Return False
        If objTableTemp.Rows.Count = 0 Then Return False

        intIdCompte = CType(objTableTemp.Rows(0)("DOD_CODE"), Integer)

        Return True

    End Function

    ''' <summary>
    ''' Before rewriting the account, flags the RCUR mandates of intIdCompte when the bank details
    ''' differ from gstrAncienBIC and gstrAncienIBAN.
    ''' </summary>
    Private Function ModifierCompte() As Boolean

        Dim strSQL, strSqlUpdateMandat As String
        Dim strIBAN, strBIC As String
        Dim etatMandat As clsGestionEtatMandat

        strSqlUpdateMandat = ""
        strIBAN = RecupererIban()
        strBIC = txtCodeBic.Text
        etatMandat = clsGestionEtatMandat.getInstance 'instance unique


        ' First case: the first 8 BIC characters changed, or both the full BIC and the IBAN
        ' changed. The old BIC is kept and the mandates go back to FRST. For example, old
        ' ABCDFRPPXXX and new ABCDFRPP123 with the same IBAN match neither case, so mandates are
        ' untouched. With a new IBAN as well, this case applies.
        If (Microsoft.VisualBasic.Left(strBIC, 8) <> Microsoft.VisualBasic.Left(gstrAncienBIC, 8)) OrElse (strBIC <> gstrAncienBIC AndAlso strIBAN <> gstrAncienIBAN) Then
            strSqlUpdateMandat = "UPDATE MANDAT SET " & "OLD_DEST_BIC='" & Replace(gstrAncienBIC, "'", "''") & "', OLD_UPDATE_DEST_BIC=" & CStr(True) & ", ETAT_MANDAT='" & etatMandat.EtatMandat.FRST.Code & "'" & " WHERE DOD_CODE=" & CStr(intIdCompte) & " AND ETAT_MANDAT='" & etatMandat.EtatMandat.RCUR.Code & "';"
        ElseIf strIBAN <> gstrAncienIBAN Then
            strSqlUpdateMandat = "UPDATE MANDAT SET " & "OLD_DEST_IBAN='" & Replace(gstrAncienIBAN, "'", "''") & "', OLD_UPDATE_DEST_IBAN=" & CStr(True) & " WHERE DOD_CODE=" & CStr(intIdCompte) & " AND ETAT_MANDAT='" & etatMandat.EtatMandat.RCUR.Code & "';"
        End If

        ' The result of the mandate update is not checked, and the account update runs anyway.
        If strSqlUpdateMandat <> "" Then BaseDeDonnees.ExecuterRequete(strSqlUpdateMandat, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing)

        ' Matching on both ID_DEST and DOD_CODE limits the update to the account of this
        ' recipient.
        strSQL = "UPDATE DOMICILIATION_DESTINATAIRE SET DOD_IBAN='" & Replace(strIBAN, "'", "''") & "', ID_BANQUE=" & CStr(intIdBanque) & ", DOD_AGENCE='" & cbosCompte.strDoubleApostrophe & "' WHERE ID_DEST=" & CStr(intIdDest) & " AND DOD_CODE=" & CStr(intIdCompte) & ";"
        If BaseDeDonnees.ExecuterRequete(strSQL, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing) = 0 Then Return False

        Return True

    End Function

#End Region

#Region "Création de la BANQUE"
    ''' <summary>
    ''' Sets intIdBanque to an existing bank with the same BIC. Otherwise it inserts a bank under a
    ''' name that no other bank uses and takes the id of the last inserted row.
    ''' </summary>
    Private Function AjouterCreationBanque() As Boolean
        Dim objRowTemp As DataRow
        Dim strSQL As String
        Dim strNomBanque As String
        Dim intNumApres2Point As Integer
        Dim strRef As String

        objRowTemp = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_BIC = '" & Replace(txtCodeBic.Text, "'", "''") & "'", If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), Nothing, True, -1, Nothing, Nothing)
        If objRowTemp IsNot Nothing Then
            intIdBanque = CType(objRowTemp("ID_BANQUE"), Integer)
            Return True 'On quitte par la Sub
        End If
        strNomBanque = txtNomBanque.Text
        ' With no name typed, the BIC is used as the bank name.
        If IsEmpty(strNomBanque, True) = True Then
            strNomBanque = txtCodeBic.Text
        End If
        objRowTemp = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_NOM = '" & Replace(strNomBanque, "'", "''") & "'", If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), Nothing, True, -1, Nothing, Nothing)
        If objRowTemp IsNot Nothing Then 'Banque avec même nom et différent code BIC
            intNumApres2Point = 0
            strRef = strNomBanque
            ' Appends an increasing counter until no bank has the name, for example Banque1, then
            ' Banque2. A 70-character name with counter 1 gives 70 + 1 > 70, so the first 68
            ' characters are kept and 1 is added, which makes 69 characters.
            Do
                intNumApres2Point = intNumApres2Point + 1
                If strRef.Length + intNumApres2Point.ToString.Length > 70 Then
                    strNomBanque = strRef.Substring(0, strRef.Length - intNumApres2Point.ToString.Length - 1) & CStr(intNumApres2Point)
                Else
                    strNomBanque = strRef & CStr(intNumApres2Point)
                End If
                objRowTemp = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_NOM = '" & Replace(strNomBanque, "'", "''") & "'", If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), Nothing, True, -1, Nothing, Nothing)
            Loop While objRowTemp IsNot Nothing
        End If

        ' The name is cut to 70 characters again before it is stored.
        strSQL = "INSERT INTO BANQUE ( BQE_CODEPAYS, BQE_NOM, BQE_BIC ) VALUES ( '" & TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) & "', '" & Replace(Microsoft.VisualBasic.Left(strNomBanque, 70), "'", "''") & "', '" & Replace(txtCodeBic.Text, "'", "''") & "' );"
        If BaseDeDonnees.ExecuterRequete(strSQL, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing) = 0 Then Return False
        intIdBanque = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), -1, Nothing, Nothing)
        Return True

    End Function

#End Region

#End Region

End Class
