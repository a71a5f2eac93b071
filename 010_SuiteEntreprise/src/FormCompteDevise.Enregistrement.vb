' Saves the bank account edited in this form and keeps its per-application issuer rows
' (NO_EMETTEUR) in step with the check boxes. Enregistrer is the entry point. For a new account
' (intIdCompte = -1) it calls AjouterCompte and then inserts one row per checked application. For
' an existing account it rewrites the DOMICILIATION_SOCIETE row through ModifierCompte, reads the
' stored applications, and then modifies, deletes or adds each one by comparing what is stored
' with what is checked. Every query is built as text, with free-text values passed through
' EchapperSql, and targets the account in intIdCompte and the company in gintSocieteSelectionne.
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.AccesModules.AccesModule
Imports ControlUtil
Partial Public Class FormCompteDevise
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Méthodes"

    ''' <summary>
    ''' Double les apostrophes d'une valeur placée dans une requête.
    ''' </summary>
    Private Function EchapperSql(ByVal strValeur As String) As String
        ' Doubling the quote is how SQL writes a quote inside a literal, so l'Est becomes l''Est
        ' and the surrounding '...' is not closed early.
        Return Replace(strValeur, "'", "''")
    End Function

    ''' <summary>
    ''' Permet de modifier les données du compte dans la base.
    ''' </summary>
    Private Function ModifierCompte() As Boolean
        Dim strRequete As String
        Dim intNbDecimale As Integer
        ' Stays at 2 when no fees currency is selected (SelectedIndex -1), the same value the
        ' no-fees branch writes into DOS_FRAIS_NBDECIMALE.
        Dim intNbDecimaleFrais As Integer = 2
        Dim strIbanBBan As String
        Dim strBbanInconnu As String
        Dim strIbanBBanFrais As String

        ' Both account strings are read up front because the main section and the fees section
        ' below each build their IBAN columns from them.
        strIbanBBan = RecupererIbanBban()
        strIbanBBanFrais = RecupererIbanBbanFrais()

        ' The row index in objTableDevises is the combo's SelectedIndex, so the combo and the
        ' table must list currencies in the same order, and a main currency must be selected.
        intNbDecimale = objTableDevises.Rows(Me.cboDevise.SelectedIndex).Item("DEV_DECIMALE")
        If cboDeviseFrais.SelectedIndex <> -1 Then
            intNbDecimaleFrais = objTableDevises.Rows(Me.cboDeviseFrais.SelectedIndex).Item("DEV_DECIMALE")
        End If

        ' The SET list grows fragment by fragment, and each optional fragment ends with ", " so
        ' the next one can follow. The fees part at the end is written without a trailing comma
        ' because WHERE comes next.
        strRequete = "UPDATE DOMICILIATION_SOCIETE "
        strRequete = strRequete & "SET DOS_BANQUE = '" & EchapperSql(Me.cbosBanque.Text) & "'"
        strRequete = strRequete & ", DOS_BIC = '" & EchapperSql(Me.txtBIC.Text) & "'"
        strRequete = strRequete & ", DOS_AD1 = '" & EchapperSql(Me.txtAdresse1.Text) & "'"
        strRequete = strRequete & ", DOS_AD2 = '" & EchapperSql(Me.txtAdresse2.Text) & "'"
        strRequete = strRequete & ", DOS_AD3 = '" & EchapperSql(Me.txtAdresse3.Text) & "'"
        strRequete = strRequete & ", DOS_NUMFAX = '" & EchapperSql(Me.txtnumFax.Text) & "'"
        strRequete = strRequete & ", DOS_CODEPAYS = '" & TransformeCStr(Me.cboCodePaysBanque.SelectedValue, False, True) & "'"
        strRequete = strRequete & ", DOS_INTITULE='" & EchapperSql(Me.txtIntitule.Text) & "'"
        strRequete = strRequete & ", DOS_AGENCE = '" & EchapperSql(Me.txtIntitule.Text) & "'"
        strRequete = strRequete & ", DOS_SIEGE = ''"
        strRequete = strRequete & ", DOS_DEVISE = '" & TransformeCStr(Me.cboDevise.SelectedValue, False, True) & "'"
        strRequete = strRequete & ", DOS_NBDECIMALE = " & intNbDecimale.ToString & ", "

        ' DOS_QXBAN is written only when the SEPAmail RUBIS option is on; otherwise the column
        ' keeps its stored value.
        If NumeroSerie.SEPAmailRUBIS = True Then
            strRequete = strRequete & "DOS_QXBAN = '" & RecupererQXBAN() & "', "
        End If

        ' Only French and Monaco banks store the four RIB parts separately; every other country
        ' gets all four emptied.
        If TransformeCStr(Me.cboCodePaysBanque.SelectedValue, False, True) = "FR" Or TransformeCStr(Me.cboCodePaysBanque.SelectedValue, False, True) = "MC" Then

            ' When the known-BBAN panel is enabled, the four parts come directly from the four
            ' text boxes.
            If pnlBbanConnu.Enabled = True Then
                strRequete = strRequete & "DOS_CB = '" & EchapperSql(Me.txtBban1.Text) & "'"
                strRequete = strRequete & ", DOS_CG = '" & EchapperSql(Me.txtBban2.Text) & "'"
                strRequete = strRequete & ", DOS_COMPTE = '" & EchapperSql(Me.txtBban3.Text) & "'"
                strRequete = strRequete & ", DOS_CLERIB = '" & EchapperSql(Me.txtBban4.Text) & "'"
                strRequete = strRequete & ", "
            Else
                ' Otherwise the parts are cut from the IBAN text at fixed offsets: a 5-character
                ' bank code from index 4, a 5-character branch code from 9, an 11-character
                ' account from 14 and a 2-character key from 25. This expects at least 27
                ' characters, and Substring throws on shorter input.
                strRequete = strRequete & "DOS_CB = '" & EchapperSql(strIbanBBan.Substring(4, 5)) & "'"
                strRequete = strRequete & ", DOS_CG = '" & EchapperSql(strIbanBBan.Substring(9, 5)) & "'"
                strRequete = strRequete & ", DOS_COMPTE = '" & EchapperSql(strIbanBBan.Substring(14, 11)) & "'"
                strRequete = strRequete & ", DOS_CLERIB = '" & EchapperSql(strIbanBBan.Substring(25, 2)) & "'"
                strRequete = strRequete & ", "
            End If

        Else
            strRequete = strRequete & "DOS_CB = '', DOS_CG = '', DOS_COMPTE = '', DOS_CLERIB = '', "
        End If

        ' A French euro account entered as a BBAN is turned into an IBAN. GeneralControlerIban
        ' receives "FR00" followed by the BBAN, and its result is placed between "FR" and the BBAN
        ' in the check-digit position. The type is then stored as '1'.
        If (TransformeCStr(Me.cboCodePaysBanque.SelectedValue, False, True) = "FR" AndAlso TransformeCStr(Me.cboDevise.SelectedValue, False, True) = "EUR") And radBBAN.Checked Then
            Dim strCleIban As String = GeneralControlerIban("FR00" & strIbanBBan)
            strRequete = strRequete & "DOS_IBAN = 'FR" & strCleIban & EchapperSql(strIbanBBan) & "', "
            strRequete = strRequete & "DOS_TYPE ='1', "
        Else
            ' An IBAN typed directly, or a BBAN in the unknown-structure panel, is stored exactly
            ' as entered.
            If radIBAN.Checked Or (radBBAN.Checked And pnlBbanInconnu.Enabled = True) Then
                strRequete = strRequete & "DOS_IBAN = '" & EchapperSql(strIbanBBan) & "', "
            Else
                'Iban par bban connu
                Dim objControleEnCours As Control = Nothing
                Dim objtxtBban As ControlUtil.TextboxUtil = Nothing
                Dim i As Integer = 0
                strBbanInconnu = ""
                ' Otherwise the BBAN is rebuilt from txtBban1 to txtBban4 in that order, skipping
                ' disabled boxes. Each box is right-padded with spaces to its MaxLength so later
                ' parts keep fixed positions; for example, "123" in a box with MaxLength 5
                ' contributes "123  ".
                For i = 1 To 4
                    For Each objControleEnCours In pnlBbanConnu.Controls
                        If objControleEnCours.Name = "txtBban" & i Then
                            If objControleEnCours.Enabled = True Then
                                objtxtBban = CType(objControleEnCours, TextboxUtil)
                                If objtxtBban.Text.Length < objtxtBban.Properties.MaxLength Then
                                    strBbanInconnu = strBbanInconnu & objtxtBban.Text & Space(objtxtBban.Properties.MaxLength - objtxtBban.Text.Length)
                                Else
                                    strBbanInconnu = strBbanInconnu & objtxtBban.Text
                                End If
                            End If
                        End If
                    Next
                Next
                ' Only the padding after the last part is removed; inner padding stays so the
                ' field positions are kept.
                strBbanInconnu = strBbanInconnu.TrimEnd()
                strRequete = strRequete & "DOS_IBAN = '" & EchapperSql(strBbanInconnu) & "', "
            End If
            ' DOS_TYPE is '1' when the IBAN option is chosen and '2' when the account stays in
            ' BBAN form.
            If radIBAN.Checked Then
                strRequete = strRequete & "DOS_TYPE = '1', "
            Else
                strRequete = strRequete & "DOS_TYPE = '2', "
            End If
        End If

        ' The Boolean False is concatenated as the text False, so these columns receive that
        ' literal. The opening balance is always reset to '0'.
        strRequete = strRequete & "DOS_GEN_SOLDE = " & False & ", DOS_SOLDE_INI = '0', DOS_ACC = " & False & ", DOS_NOMFIC = '" & EchapperSql(Me.txtNomFichier.Text) & "', "
        strRequete = strRequete & "DOS_MAIL = '', DOS_SUPPRIMER = " & False & ", "

        ' DOS_STRUCT_REMISE is built as five characters. They are: '1'; the remittance type, or
        ' '1' without VIRINT; '1' when VIRINT or SWIFT is checked and blnVerrueAncNorme is set,
        ' else '0'; a fixed '0'; and the SWIFT remittance type, or '1'. Example: VIRINT checked
        ' with type 2, no SWIFT and the flag off gives '12001'.
        If chkVirInt.Checked Then
            strRequete = strRequete & "DOS_STRUCT_REMISE = '1" & CInt(cboTypeRemise.SelectedValue).ToString()
        Else
            strRequete = strRequete & "DOS_STRUCT_REMISE = '11"
        End If
        If (chkVirInt.Checked OrElse chkSwift.Checked) AndAlso blnVerrueAncNorme Then
            strRequete = strRequete & "1"
        Else
            strRequete = strRequete & "0"
        End If

        strRequete = strRequete & "0"

        If chkSwift.Checked Then
            strRequete = strRequete & TransformeCStr(cboTypeRemiseSwift.SelectedValue, False, True) & "', "
        Else
            strRequete = strRequete & "1', " 'Value par défaut
        End If

        ' The overdraft amount is kept only when the statement application is checked; otherwise
        ' it is reset to 0.
        If chkReleve.Checked Then
            strRequete = strRequete & "DOS_MONTANT_DECOUVERT = " & Me.txtMontantDecouvert.getMontant() & ", "
        Else
            strRequete = strRequete & "DOS_MONTANT_DECOUVERT = 0, "
        End If

        ' The fees section depends only on the fees account text being non-empty. The fees country
        ' is copied from the main bank's country.
        If Me.cbosCompteFrais.Text <> "" Then
            strRequete = strRequete & "DOS_FRAIS_INTITULE = '" & EchapperSql(Me.cbosCompteFrais.Text) & "', "
            strRequete = strRequete & "DOS_FRAIS_DEVISE = '" & TransformeCStr(Me.cboDeviseFrais.SelectedValue, False, True) & "', "
            strRequete = strRequete & "DOS_FRAIS_CODE_PAYS = '" & TransformeCStr(Me.cboCodePaysBanque.SelectedValue, False, True) & "', "
            strRequete = strRequete & "DOS_FRAIS_NBDECIMALE = " & intNbDecimaleFrais & ", "

            ' The fees IBAN is built the same way as the main one, from strIbanBBanFrais and the
            ' txtBbanFrais1 to txtBbanFrais4 boxes of the fees panels.
            If (TransformeCStr(Me.cboCodePaysBanque.SelectedValue, False, True) = "FR" AndAlso TransformeCStr(Me.cboDevise.SelectedValue, False, True) = "EUR") And radBBANFrais.Checked Then
                Dim strCleIbanFrais As String = GeneralControlerIban("FR00" & strIbanBBanFrais)
                strRequete = strRequete & "DOS_FRAIS_IBAN = 'FR" & strCleIbanFrais & EchapperSql(strIbanBBanFrais) & "', "
                ' Each branch of the fees section ends without a comma, because the WHERE clause
                ' follows directly.
                strRequete = strRequete & "DOS_FRAIS_TYPE ='1' "
            Else
                If radIBANFrais.Checked Or (radBBANFrais.Checked And pnlBbanInconnuFrais.Enabled = True) Then
                    strRequete = strRequete & "DOS_FRAIS_IBAN = '" & EchapperSql(strIbanBBanFrais) & "', "
                Else
                    'Iban par bban connu
                    Dim objControleEnCoursFrais As Control = Nothing
                    Dim objtxtBbanFrais As TextboxUtil = Nothing
                    Dim intFrais As Integer = 0
                    Dim strBbanInconnuFrais As String = ""
                    ' Same fixed-width rebuild as for the main account: enabled boxes are
                    ' space-padded to MaxLength, then the trailing spaces are trimmed.
                    For intFrais = 1 To 4
                        For Each objControleEnCoursFrais In pnlBbanConnuFrais.Controls
                            If objControleEnCoursFrais.Name = "txtBbanFrais" & intFrais Then
                                If objControleEnCoursFrais.Enabled = True Then
                                    objtxtBbanFrais = CType(objControleEnCoursFrais, TextboxUtil)
                                    If objtxtBbanFrais.Text.Length < objtxtBbanFrais.Properties.MaxLength Then
                                        strBbanInconnuFrais = strBbanInconnuFrais & objtxtBbanFrais.Text & Space(objtxtBbanFrais.Properties.MaxLength - objtxtBbanFrais.Text.Length)
                                    Else
                                        strBbanInconnuFrais = strBbanInconnuFrais & objtxtBbanFrais.Text
                                    End If
                                End If
                            End If
                        Next
                    Next
                    strBbanInconnuFrais = strBbanInconnuFrais.TrimEnd()
                    strRequete = strRequete & "DOS_FRAIS_IBAN = '" & EchapperSql(strBbanInconnuFrais) & "', "
                End If
                If radIBANFrais.Checked Then
                    strRequete = strRequete & "DOS_FRAIS_TYPE = '1' "
                Else
                    strRequete = strRequete & "DOS_FRAIS_TYPE = '2' "

                End If
            End If
        Else
            ' An empty fees account clears every fees column to NULL and resets the decimal count
            ' to 2.
            strRequete = strRequete & "DOS_FRAIS_INTITULE = NULL, DOS_FRAIS_DEVISE = NULL, DOS_FRAIS_CODE_PAYS = NULL, DOS_FRAIS_NBDECIMALE = 2, DOS_FRAIS_IBAN = NULL, DOS_FRAIS_TYPE = NULL"

        End If

        ' The update is limited to one account of the currently selected company.
        strRequete = strRequete & " WHERE SOC_CODE=" & gintSocieteSelectionne.ToString
        strRequete = strRequete & " AND DOS_CODE=" & intIdCompte.ToString & ";"

        ' A result of 0 from ExecuterRequete is treated as failure, and MAJCompteRFT is then not
        ' run.
        If ExecuterRequete(strRequete, ModuleSociete.BDD(), True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        ' Runs only after the account row has been updated successfully.
        Call MAJCompteRFT()

        Return True
    End Function

    ''' <summary>
    ''' Permet d'ajouter une application.
    ''' </summary>
    Private Function AjouterApplication(ByVal strModule As String, Optional blnRFT As Boolean = False) As Boolean
        Dim strRequete As String

        ' One row links the account, the application code and the issuer number; blnRFT is passed
        ' to both helpers so they resolve the same variant.
        strRequete = "INSERT INTO NO_EMETTEUR ( DOS_CODE, APPL_CODE, DOS_EMETTEUR ) VALUES ( '" & intIdCompte.ToString & "', '" & RecupererCodeAppli(strModule, blnRFT) & "', '" & EchapperSql(RecupererNumEmetteur(strModule, blnRFT)) & "' );"
        If ExecuterRequete(strRequete, ModuleSociete.BDD(), True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Permet de modifier une application
    ''' </summary>
    Private Function ModifierApplication(ByVal strModule As String, Optional blnRFT As Boolean = False) As Boolean
        Dim strRequete As String = Nothing, objResultMsg As DialogResult
        ' For direct debit, before the issuer number changes, this looks for accounts already
        ' registered with the old SDD issuer held in donnees(34). A different confirmation is
        ' shown for one match and for more than one match. Answering No stops the method before
        ' any mandate or issuer row is changed.
        If strModule = ModuleSEPADebitDirect.ValeurModule Then

            strRequete = "SELECT DOMICILIATION_SOCIETE.DOS_CODE FROM DOMICILIATION_SOCIETE, NO_EMETTEUR " & _
                     " WHERE DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE" & _
                     " AND " & " NO_EMETTEUR.APPL_CODE='SDD' AND NO_EMETTEUR.DOS_EMETTEUR='" & EchapperSql(donnees(34)) & "';"

            Dim dtCpteSDD As DataTable = RecupererDonneesBase(strRequete, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
            If dtCpteSDD.Rows.Count > 1 Then
                objResultMsg = Alerte1.AlerteAfficherMessage(6563, "", "", "")
                If objResultMsg = DialogResult.No Then
                    Return False
                End If
            ElseIf dtCpteSDD.Rows.Count > 0 Then
                objResultMsg = Alerte1.AlerteAfficherMessage(6564, "", "", "")
                If objResultMsg = DialogResult.No Then
                    Return False
                End If
            End If

            ' Recurring (RCUR) mandates keep the old issuer in OLD_CREDITOR_ICS with a flag set,
            ' then receive the new one. First (FRST) mandates are only switched to the new issuer.
            strRequete = "UPDATE MANDAT SET OLD_UPDATE_CREDITOR_ICS=TRUE, OLD_CREDITOR_ICS='" + EchapperSql(donnees(34)) + "', MANDAT_ICS='" + EchapperSql(RecupererNumEmetteur(strModule, blnRFT)) + "' WHERE MANDAT_ICS='" + EchapperSql(donnees(34)) + "' AND ETAT_MANDAT='RCUR';"
            ' Here only -1 counts as failure, unlike the 0 test used for the account and issuer
            ' queries.
            If BaseDeDonnees.ExecuterRequete(strRequete, ModuleSEPADebitDirectB2B.BDD, True, Nothing, True, -1, Nothing) = -1 Then
                Return False
            End If

            strRequete = "UPDATE MANDAT SET MANDAT_ICS='" + EchapperSql(RecupererNumEmetteur(strModule, blnRFT)) + "' WHERE MANDAT_ICS='" + EchapperSql(donnees(34)) + "' AND ETAT_MANDAT='FRST';"
            If BaseDeDonnees.ExecuterRequete(strRequete, ModuleSEPADebitDirectB2B.BDD, True, Nothing, True, -1, Nothing) = -1 Then
                Return False
            End If
        End If
        ' B2B repeats the same check with the old issuer in donnees(38), but moves only recurring
        ' mandates.
        If strModule = ModuleSEPADebitDirectB2B.ValeurModule Then
            strRequete = "SELECT DOMICILIATION_SOCIETE.DOS_CODE FROM DOMICILIATION_SOCIETE, NO_EMETTEUR " & _
                       " WHERE DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE" & _
                       " AND " & " NO_EMETTEUR.APPL_CODE='B2B' AND NO_EMETTEUR.DOS_EMETTEUR='" & EchapperSql(donnees(38)) & "';"

            Dim dtCpteSDDB2B As DataTable = RecupererDonneesBase(strRequete, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
            If dtCpteSDDB2B.Rows.Count > 1 Then
                objResultMsg = Alerte1.AlerteAfficherMessage(6563, "", "", "")
                If objResultMsg = DialogResult.No Then
                    Return False
                End If
            ElseIf dtCpteSDDB2B.Rows.Count > 0 Then
                objResultMsg = Alerte1.AlerteAfficherMessage(6564, "", "", "")
                If objResultMsg = DialogResult.No Then
                    Return False
                End If
            End If

            strRequete = "UPDATE MANDAT SET OLD_UPDATE_CREDITOR_ICS=TRUE, OLD_CREDITOR_ICS='" + EchapperSql(donnees(38)) + "', MANDAT_ICS='" + EchapperSql(RecupererNumEmetteur(strModule, blnRFT)) + "' WHERE MANDAT_ICS='" + EchapperSql(donnees(38)) + "' AND ETAT_MANDAT='RCUR';"
            If BaseDeDonnees.ExecuterRequete(strRequete, ModuleSEPADebitDirectB2B.BDD, True, Nothing, True, -1, Nothing) = -1 Then
                Return False
            End If

        End If


        ' For every module, the issuer number of the account/application row is finally replaced
        ' by the current one.
        strRequete = "UPDATE NO_EMETTEUR SET DOS_EMETTEUR='" + EchapperSql(RecupererNumEmetteur(strModule, blnRFT)) + "' WHERE DOS_CODE=" & intIdCompte.ToString & " AND APPL_CODE='" & RecupererCodeAppli(strModule, blnRFT) & "';"
        If ExecuterRequete(strRequete, ModuleSociete.BDD(), True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If


        Return True
    End Function

    ''' <summary>
    ''' Permet de supprimer une application.
    ''' </summary>
    Private Function SupprimerApplication(ByVal strModule As String, Optional blnRFT As Boolean = False) As Boolean
        Dim strRequete As String

        ' Removes the issuer row of this account for a single application code.
        strRequete = "DELETE * FROM NO_EMETTEUR WHERE DOS_CODE=" & intIdCompte.ToString & " AND APPL_CODE= '" & RecupererCodeAppli(strModule, blnRFT) & "' ;"
        If ExecuterRequete(strRequete, ModuleSociete.BDD(), True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Permet de gérer la création et la mise à jour des comptes / application.
    ''' </summary>
    Private Function Enregistrer() As Boolean
        Dim resultat As DataRow


        ' An id of -1 marks an account that is not yet saved. The id is read again after
        ' AjouterCompte and copied into gintIdElementSelectionne.
        If intIdCompte = -1 Then

            If Not AjouterCompte() Then
                Alerte1.AlerteAfficherMessage(8124, "", "", "")
                Return False
            End If

            gintIdElementSelectionne = intIdCompte

            ' Statements and VIRINT are added without the blnRFT flag, and every other application
            ' is added with it; the return values of these inserts are not examined.
            If chkReleve.Checked Then
                Call AjouterApplication(ModuleReleve.ValeurModule)
            End If
            If chkVirInt.Checked Then
                Call AjouterApplication(ModuleVIRINT.ValeurModule)
            End If
            If chkSwift.Checked Then
                Call AjouterApplication(ModuleMT101.ValeurModule, True)
            End If
            If ChkSCT.Checked Then
                Call AjouterApplication(ModuleSEPACreditTransfert.ValeurModule, True)
            End If
            If chkSDD.Checked Then
                AjouterApplication(ModuleSEPADebitDirect.ValeurModule, True)
            End If
            If chkSDD_B2B.Checked Then
                AjouterApplication(ModuleSEPADebitDirectB2B.ValeurModule, True)
            End If
            If chkSMR.Checked Then
                Call AjouterApplication(ModuleSEPAmailRUBIS.ValeurModule, True)
            End If
        Else
            ' When the account update fails, no application row is touched.
            If Not ModifierCompte() Then
                Alerte1.AlerteAfficherMessage(8124, "", "", "")
                Return False
            End If


            ' RecupererDonneesAppli supplies objTableTemp with the applications already stored. If
            ' it fails, the account row has already been updated but the applications are left
            ' unchanged.
            If RecupererDonneesAppli() Then


                ' verif si Releve, VIRINT cela existe deja 
                ' si oui et check alors test si modif aussi sinon update Appli
                ' si oui et pas check => Delete
                ' sinon si check => add
                Dim Releve As Boolean = False, VIRINT As Boolean = False, RFT As Boolean = False
                Dim SDD As Boolean = False, B2B As Boolean = False, SCT As Boolean = False, SMR As Boolean = False
                ' Each stored application code sets one flag; TRVW corresponds to statements and
                ' RFT to the SWIFT/MT101 check box.
                For Each resultat In objTableTemp.Rows
                    Select Case resultat("APPL_CODE").ToString
                        Case "TRVW"
                            Releve = True
                        Case "VIRINT"
                            VIRINT = True
                        Case "RFT"
                            RFT = True
                        Case "SDD"
                            SDD = True
                        Case "B2B"
                            B2B = True
                        Case "SCT"
                            SCT = True
                        Case "SMR"
                            SMR = True
                    End Select
                Next

                ' TestModificationAppli replaces this array. As used below, index 0 is VIRINT, 1
                ' statements, 2 SWIFT, 3 SCT, 4 SDD, 5 SMR and 6 B2B, each true when that issuer
                ' number changed.
                Dim newOldEmetteur(6) As Boolean

                newOldEmetteur = TestModificationAppli()

                ' Modification happens only for applications that are both stored and still
                ' checked, and whose issuer changed.
                If VIRINT And chkVirInt.Checked And newOldEmetteur(0) Then
                    ModifierApplication(ModuleVIRINT.ValeurModule)
                End If
                If Releve And chkReleve.Checked And newOldEmetteur(1) Then
                    ModifierApplication(ModuleReleve.ValeurModule)
                End If
                If RFT And chkSwift.Checked And newOldEmetteur(2) Then
                    ModifierApplication(ModuleMT101.ValeurModule, True)
                End If
                If SCT And ChkSCT.Checked And newOldEmetteur(3) Then
                    ModifierApplication(ModuleSEPACreditTransfert.ValeurModule, True)
                End If

                ' Only SDD and B2B can abort the save, because their mandate update can be refused
                ' in the confirmation. B2B is also rerun when the SDD issuer changed.
                If SDD AndAlso chkSDD.Checked AndAlso newOldEmetteur(4) Then
                    If Not ModifierApplication(ModuleSEPADebitDirect.ValeurModule) Then Return False
                End If
                If B2B AndAlso chkSDD_B2B.Checked AndAlso (newOldEmetteur(6) Or newOldEmetteur(4)) Then
                    If Not ModifierApplication(ModuleSEPADebitDirectB2B.ValeurModule) Then Return False
                End If

                If SMR And chkSMR.Checked And newOldEmetteur(5) Then
                    ModifierApplication(ModuleSEPAmailRUBIS.ValeurModule, True)
                End If

                ' Applications that are stored but no longer checked are deleted.
                If Releve And chkReleve.Checked = False Then
                    SupprimerApplication(ModuleReleve.ValeurModule)
                End If
                If VIRINT And chkVirInt.Checked = False Then
                    SupprimerApplication(ModuleVIRINT.ValeurModule)
                End If
                If RFT And chkSwift.Checked = False Then
                    SupprimerApplication(ModuleMT101.ValeurModule, True)
                End If
                If SCT And ChkSCT.Checked = False Then
                    SupprimerApplication(ModuleSEPACreditTransfert.ValeurModule, True)
                End If
                If SDD And chkSDD.Checked = False Then
                    SupprimerApplication(ModuleSEPADebitDirect.ValeurModule, True)
                End If
                If B2B And chkSDD_B2B.Checked = False Then
                    SupprimerApplication(ModuleSEPADebitDirectB2B.ValeurModule, True)
                End If
                If SMR And chkSMR.Checked = False Then
                    SupprimerApplication(ModuleSEPAmailRUBIS.ValeurModule, True)
                End If

                ' Applications that are checked but not stored are added. The modify, delete and
                ' add groups cover separate cases, so each application gets at most one of the
                ' three actions.
                If Not Releve And chkReleve.Checked Then
                    AjouterApplication(ModuleReleve.ValeurModule)
                End If
                If Not VIRINT And chkVirInt.Checked Then
                    AjouterApplication(ModuleVIRINT.ValeurModule)
                End If
                If Not RFT And chkSwift.Checked Then
                    AjouterApplication(ModuleMT101.ValeurModule, True)
                End If
                If Not SCT And ChkSCT.Checked Then
                    AjouterApplication(ModuleSEPACreditTransfert.ValeurModule, True)
                End If
                If Not SDD And chkSDD.Checked Then
                    AjouterApplication(ModuleSEPADebitDirect.ValeurModule, True)
                End If
                If Not B2B And chkSDD_B2B.Checked Then
                    AjouterApplication(ModuleSEPADebitDirectB2B.ValeurModule, True)
                End If
                If Not SMR And chkSMR.Checked Then
                    AjouterApplication(ModuleSEPAmailRUBIS.ValeurModule, True)
                End If
            Else
                Alerte1.AlerteAfficherMessage(8124, "", "", "")
                Return False
            End If


        End If

        ' True is returned even when some application insert, update or delete failed, since only
        ' the cases above return False.
        Return True

    End Function

#End Region

End Class
