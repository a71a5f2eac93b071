' Builds and runs the SQL that saves a bank account row in DOMICILIATION_SOCIETE and its
' per-application emitter rows in NO_EMETTEUR from the controls of this form. AjouterCompte
' inserts the account, logs it, reads the new DOS_CODE back into intIdCompte and calls
' MAJCompteRFT. ModifierCompte rewrites the row keyed by intIdCompte in the same way. The
' NO_EMETTEUR functions all filter or insert on intIdCompte, so an account must be created or
' loaded before any application is added, changed or removed. User text is embedded in the SQL
' strings after ProtegerChaineSql, and the saving functions signal failure by returning False.
#Region "Imports"
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports TurboDLL.GestionLogs

#End Region

Partial Public Class FormCompte
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclarations"

#End Region

#Region "Fonctons relatives DOMICILIATION_SOCIETE"

    ''' <summary>
    ''' Double les apostrophes d'une valeur insérée dans une requête
    ''' </summary>
    Private Function ProtegerChaineSql(ByVal strValeur As String) As String
        ' Doubling each single quote keeps a value inside its SQL literal. For example, l'agence
        ' becomes l''agence, which the database reads back as l'agence.
        Return Replace(strValeur, "'", "''")
    End Function

    ''' <summary>
    ''' Créer ou modifier le compte
    ''' </summary>
    ''' <returns>Retourne Vrai si la création ou modification s'est bien déroulées, Faux dans le cas contraire</returns>
    Private Function AjouterCompte() As Boolean
        ' The three "NULL" defaults are SQL keywords, not strings. They go into the statement
        ' unquoted when the matching option is not used.
        Dim blnAcc As Boolean = False
        Dim strRequeteAjoutCompte As String
        Dim strRequeteInfoCompte As String
        Dim strDateAcc As String = "NULL"
        Dim strIban As String = "NULL"
        Dim strIbanFrais As String = "NULL"
        Dim strQXBAN As String

        ' An activation date is written only when the box is checked and the date picker is
        ' visible. Otherwise DOS_ACC_DATE stays NULL. The formatted date is appended as-is,
        ' without added quotes.
        If chkAcc.Checked = True Then
            blnAcc = True
            If dtpDateAcc.Visible = True Then
                strDateAcc = FormaterDate(dtpDateAcc.DateTime, False)
            End If
        End If

        ' The IBAN is the eight text boxes joined in order and quoted. The same condition later
        ' chooses DOS_TYPE '1', so a type-1 account gets an IBAN and a type-2 account gets NULL.
        If (chkVirEur.Checked = True OrElse chkVirInt.Checked = True OrElse chkSwift.Checked = True OrElse chkSCT.Checked = True OrElse chkSDD.Checked = True _
            OrElse chkSDD_B2B.Checked = True OrElse pnlIban.Visible = True) Then
            strIban = "'" & ProtegerChaineSql(txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text) & "'"
        End If
        ' The fees IBAN is built only when international transfer is checked and a fees account
        ' label is given. The same test later decides whether the fee columns get values or NULLs.
        If chkVirInt.Checked And cbosCompteFrais.Text <> "" Then
            strIbanFrais = "'" & ProtegerChaineSql(txtIbanFrais1.Text & txtIbanFrais2.Text & txtIbanFrais3.Text & txtIbanFrais4.Text & txtIbanFrais5.Text & txtIbanFrais6.Text & txtIbanFrais7.Text & txtIbanFrais8.Text) & "'"
        End If

        ' RecupererQXBAN is called even when SEPAmailRUBIS is off. The value is only used when
        ' that flag is on.
        strQXBAN = RecupererQXBAN()

        ' Creation
        strRequeteAjoutCompte = "INSERT INTO DOMICILIATION_SOCIETE ( " & _
            "SOC_CODE, DOS_AGENCE, DOS_INTITULE, DOS_DEVISE, DOS_NBDECIMALE, " & _
            "DOS_BANQUE, DOS_SIEGE, DOS_CODEPAYS, DOS_NUMFAX, DOS_BIC, " & _
            "DOS_AD1, DOS_AD2, DOS_AD3, DOS_MAIL, DOS_ACC, DOS_NOMFIC, " & _
            "DOS_GEN_SOLDE, DOS_SOLDE_INI, DOS_SUPPRIMER, DOS_CB, DOS_CG, " & _
            "DOS_COMPTE, DOS_CLERIB, DOS_IBAN, "
        ' Column list and value list must stay in the same order. DOS_QXBAN is added here and its
        ' value at the matching point below, both under the same flag. If only one were gated, the
        ' column and value counts would differ.
        If AccesModule.NumeroSerie.SEPAmailRUBIS = True Then
            strRequeteAjoutCompte = strRequeteAjoutCompte & "DOS_QXBAN, "
        End If
        strRequeteAjoutCompte = strRequeteAjoutCompte & _
            "DOS_TYPE, DOS_STRUCT_REMISE, DOS_MONTANT_DECOUVERT, " & _
            "DOS_FRAIS_INTITULE, DOS_FRAIS_DEVISE, DOS_FRAIS_CODE_PAYS, " & _
            "DOS_FRAIS_NBDECIMALE, DOS_FRAIS_IBAN, DOS_FRAIS_TYPE, " & _
            "DOS_ACC_DATE ) " & _
            "VALUES ( " & _
            "'" & _
             CStr(If(strBbanIbanCreation Is Nothing, gintSocieteSelectionne, TransformeCInt(LookUpEditSociete.EditValue, Decimal.Zero))) & "', '" & _
             ProtegerChaineSql(CutString(txtAgence.Text, 24)) & "', '" & _
             ProtegerChaineSql(txtIntitule.Text) & "', " & _
             "'EUR',2,'" & _
             ProtegerChaineSql(CutString(txtNomBanque.Text, 40)) & "', '" & _
             ProtegerChaineSql(txtSiege.Text) & "', 'FR', '" & _
             ProtegerChaineSql(txtnumFax.Text) & "', '" & _
             ProtegerChaineSql(txtCodeBIC.Text) & "', " & _
             "'', '', '', '', " & _
             blnAcc & ", '" & _
             ProtegerChaineSql(txtNomFichier.Text) & "', " & _
             False & ", " & _
             "'0', " & _
             False & ", '" & _
             ProtegerChaineSql(txtnumRib1.Text) & "', '" & _
             ProtegerChaineSql(txtnumRib2.Text) & "', '" & _
             ProtegerChaineSql(txtRib3.Text) & "', '" & _
             ProtegerChaineSql(txtnumRib4.Text) & "', " & _
             strIban & ", "
        If AccesModule.NumeroSerie.SEPAmailRUBIS = True Then
            strRequeteAjoutCompte = strRequeteAjoutCompte & "'" & ProtegerChaineSql(strQXBAN) & "', "
        End If
        If chkVirEur.Checked = True OrElse chkVirInt.Checked = True OrElse chkSwift.Checked = True OrElse chkSCT.Checked = True OrElse chkSDD.Checked = True _
            OrElse chkSDD_B2B.Checked = True OrElse pnlIban.Visible = True Then
            strRequeteAjoutCompte = strRequeteAjoutCompte & "'1', "
        Else
            strRequeteAjoutCompte = strRequeteAjoutCompte & "'2', "
        End If

        ' DOS_STRUCT_REMISE is one quoted string built from five characters. The first is 3 or 1,
        ' the second is the international remittance type or 1, and the third is 1 or 0 from
        ' blnVerrueAncNorme. The fourth is a fixed 0 and the fifth is the Swift type or 1.
        ' Example: euro transfer checked without execution remittance, and neither international
        ' nor Swift checked, gives '31001'.
        If chkVirEur.Checked = True AndAlso chkRemiseExecution.Checked = False Then
            strRequeteAjoutCompte = strRequeteAjoutCompte & "'3"
        Else
            strRequeteAjoutCompte = strRequeteAjoutCompte & "'1"
        End If


        If chkVirInt.Checked = True Then
            strRequeteAjoutCompte = strRequeteAjoutCompte & TransformeCStr(cboTypeRemise.SelectedValue, False, True)
        Else
            strRequeteAjoutCompte = strRequeteAjoutCompte & "1"
        End If

        If chkVirInt.Checked = True OrElse chkSwift.Checked = True Then
            ' The third character is 1 only when blnVerrueAncNorme is set and international or
            ' Swift transfer is checked. In every other case it is 0.
            If blnVerrueAncNorme = True Then
                strRequeteAjoutCompte = strRequeteAjoutCompte & "1"
            Else
                strRequeteAjoutCompte = strRequeteAjoutCompte & "0"
            End If
        Else
            strRequeteAjoutCompte = strRequeteAjoutCompte & "0"
        End If
        strRequeteAjoutCompte = strRequeteAjoutCompte & "0"

        If chkSwift.Checked = True Then
            strRequeteAjoutCompte = strRequeteAjoutCompte & TransformeCStr(cboTypeRemiseSwift.SelectedValue, False, True) & "', "
        Else
            strRequeteAjoutCompte = strRequeteAjoutCompte & "1', "
        End If

        If chkReleve.Checked = True Then
            ' The overdraft amount from getMontant is appended unquoted as a number. When
            ' statements are not checked, 0 is stored.
            strRequeteAjoutCompte = strRequeteAjoutCompte & txtMontantDecouvert.getMontant & ", "
        Else
            strRequeteAjoutCompte = strRequeteAjoutCompte & "0, "
        End If

        If chkVirInt.Checked = True And cbosCompteFrais.Text <> "" Then
            ' The fee account is always stored in EUR, country FR, with 2 decimals and type '1'.
            ' In the NULL branch, DOS_FRAIS_NBDECIMALE is still 2, keeping the six values aligned
            ' with their six columns.
            strRequeteAjoutCompte = strRequeteAjoutCompte & "'" & ProtegerChaineSql(cbosCompteFrais.Text) & "', 'EUR', 'FR', 2, " & strIbanFrais & ", '1',"
        Else
            strRequeteAjoutCompte = strRequeteAjoutCompte & "NULL, NULL, NULL, 2, NULL, NULL,"
        End If

        strRequeteAjoutCompte = strRequeteAjoutCompte & strDateAcc
        strRequeteAjoutCompte = strRequeteAjoutCompte & ");"

        ' A result of 0 from ExecuterRequete ends the save before logging and before the DOS_CODE
        ' lookup, so intIdCompte keeps its earlier value.
        If BaseDeDonnees.ExecuterRequete(strRequeteAjoutCompte, ListeModule.ModuleSociete.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        'Enregistrement du log
        Call GestionLog.InsertLog(Traduire("Compte"), CodeActionLog.Create, TypeElementLog.Account, "", True, Nothing, True, Nothing, Nothing, _
                                   Traduire("Création du compte") & " '" & txtIntitule.Text & "'", True, Nothing, Nothing)

        'Récupération de l'Id Compte
        strRequeteInfoCompte = "SELECT DOS_CODE from DOMICILIATION_SOCIETE WHERE SOC_CODE = " & _
            CStr(If(strBbanIbanCreation Is Nothing, gintSocieteSelectionne, TransformeCInt(LookUpEditSociete.EditValue, Decimal.Zero))) & _
            " AND DOS_INTITULE = '" & ProtegerChaineSql(txtIntitule.Text) & "' " & _
            "ORDER BY DOS_CODE DESC;"

        objTableTemp = Nothing
        ' The shared objTableTemp field is cleared, then replaced by the lookup result. A Nothing
        ' result or an empty table counts as failure even though the INSERT has already succeeded.
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequeteInfoCompte, ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

        If objTableTemp Is Nothing Then
            Return False
        End If

        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If

        ' intIdCompte now designates the new account. AjouterApplication and MAJCompteRFT, which
        ' runs next, rely on it.
        intIdCompte = CInt(objTableTemp.Rows(0).Item("DOS_CODE"))
        Call MAJCompteRFT()
        Return True
    End Function

    ''' <summary>
    ''' Updates the account identified by intIdCompte with the current form values. Returns False
    ''' when the UPDATE reports 0, in which case no log is written and MAJCompteRFT is not called.
    ''' </summary>
    Private Function ModifierCompte() As Boolean
        Dim blnAcc As Boolean = False
        Dim strRequeteModifCompte As String
        Dim strDateAcc As String = "NULL"
        Dim strIban As String = "NULL"
        Dim strIbanFrais As String = "NULL"

        If chkAcc.Checked = True Then
            blnAcc = True
            If dtpDateAcc.Visible = True Then
                strDateAcc = FormaterDate(dtpDateAcc.DateTime, False)
            End If
        End If

        ' The IBAN test here uses chkSMR where AjouterCompte uses pnlIban.Visible. The same set of
        ' boxes drives DOS_TYPE below, so IBAN and type stay consistent within this method.
        If (chkVirEur.Checked = True Or chkVirInt.Checked = True Or chkSwift.Checked = True Or chkSCT.Checked = True Or chkSDD.Checked = True _
            Or chkSDD_B2B.Checked = True Or chkSMR.Checked = True) Then
            strIban = "'" & ProtegerChaineSql(txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text) & "'"
        End If

        If chkVirInt.Checked And cbosCompteFrais.Text <> "" Then
            strIbanFrais = "'" & ProtegerChaineSql(txtIbanFrais1.Text & txtIbanFrais2.Text & txtIbanFrais3.Text & txtIbanFrais4.Text & txtIbanFrais5.Text & txtIbanFrais6.Text & txtIbanFrais7.Text & txtIbanFrais8.Text) & "'"
        End If

        'Modification
        strRequeteModifCompte = "UPDATE DOMICILIATION_SOCIETE SET " & _
        "DOS_INTITULE='" & ProtegerChaineSql(txtIntitule.Text) & "', " & _
        "DOS_AGENCE='" & ProtegerChaineSql(CutString(txtAgence.Text, 24)) & "', " & _
        "DOS_BANQUE='" & ProtegerChaineSql(CutString(txtNomBanque.Text, 40)) & "', " & _
        "DOS_SIEGE='" & ProtegerChaineSql(CutString(txtSiege.Text, 40)) & "', " & _
        "DOS_NUMFAX='" & ProtegerChaineSql(txtnumFax.Text) & "', " & _
        "DOS_CODEPAYS='FR', " & _
        "DOS_DEVISE='" & ProtegerChaineSql(strDevise) & "', " & _
        "DOS_BIC='" & ProtegerChaineSql(txtCodeBIC.Text) & "', " & _
        "DOS_NOMFIC='" & ProtegerChaineSql(txtNomFichier.Text) & "', " & _
        "DOS_ACC=" & blnAcc & ", " & _
        "DOS_CB='" & ProtegerChaineSql(txtnumRib1.Text) & "', " & _
        "DOS_CG='" & ProtegerChaineSql(txtnumRib2.Text) & "', " & _
        "DOS_COMPTE='" & ProtegerChaineSql(txtRib3.Text) & "', " & _
        "DOS_CLERIB='" & ProtegerChaineSql(txtnumRib4.Text) & "', " & _
        "DOS_IBAN = " & strIban & ", "

        If AccesModule.NumeroSerie.SEPAmailRUBIS = True Then
            ' DOS_QXBAN is written only when SEPAmailRUBIS is on. Otherwise the stored value is
            ' left untouched.
            strRequeteModifCompte = strRequeteModifCompte & "DOS_QXBAN = '" & ProtegerChaineSql(RecupererQXBAN()) & "', "
        End If

        If chkVirEur.Checked = True Or chkVirInt.Checked = True Or chkSwift.Checked = True Or chkSCT.Checked = True Or chkSDD.Checked = True _
            Or chkSMR.Checked = True Or chkSDD_B2B.Checked = True Then
            strRequeteModifCompte = strRequeteModifCompte & "DOS_TYPE= '1', "
        Else
            strRequeteModifCompte = strRequeteModifCompte & "DOS_TYPE = '2', "
        End If


        ' This builds the same five-character DOS_STRUCT_REMISE as AjouterCompte, in the same
        ' order. The closing quote is added by the Swift branch.
        If chkVirEur.Checked = True AndAlso chkRemiseExecution.Checked = False Then
            strRequeteModifCompte = strRequeteModifCompte & "DOS_STRUCT_REMISE = '3"
        Else
            strRequeteModifCompte = strRequeteModifCompte & "DOS_STRUCT_REMISE = '1"
        End If

        If chkVirInt.Checked = True Then
            strRequeteModifCompte = strRequeteModifCompte & TransformeCStr(cboTypeRemise.SelectedValue, False, True)
        Else
            strRequeteModifCompte = strRequeteModifCompte & "1"
        End If

        If chkVirInt.Checked = True OrElse chkSwift.Checked = True Then
            If blnVerrueAncNorme = True Then
                strRequeteModifCompte = strRequeteModifCompte & "1"
            Else
                strRequeteModifCompte = strRequeteModifCompte & "0"
            End If
        Else
            strRequeteModifCompte = strRequeteModifCompte & "0"
        End If

        strRequeteModifCompte = strRequeteModifCompte & "0"

        If chkSwift.Checked = True Then
            strRequeteModifCompte = strRequeteModifCompte & TransformeCStr(cboTypeRemiseSwift.SelectedValue, False, True) & "', "
        Else
            strRequeteModifCompte = strRequeteModifCompte & "1', "
        End If

        If chkReleve.Checked = True Then
            strRequeteModifCompte = strRequeteModifCompte & "DOS_MONTANT_DECOUVERT = " & _
                txtMontantDecouvert.getMontant & ", "
        Else
            strRequeteModifCompte = strRequeteModifCompte & "DOS_MONTANT_DECOUVERT = 0, "
        End If

        ' When the fee account is not used, its columns are reset to NULL. DOS_FRAIS_NBDECIMALE is
        ' reset to 2 instead.
        If chkVirInt.Checked = True And cbosCompteFrais.Text <> "" Then
            strRequeteModifCompte = strRequeteModifCompte & "DOS_FRAIS_INTITULE = '" & _
            ProtegerChaineSql(cbosCompteFrais.Text) & "', DOS_FRAIS_DEVISE = 'EUR', DOS_FRAIS_CODE_PAYS = 'FR', " & _
            "DOS_FRAIS_NBDECIMALE = 2, DOS_FRAIS_IBAN = " & strIbanFrais & ", DOS_FRAIS_TYPE = '1', "
        Else
            strRequeteModifCompte = strRequeteModifCompte & "DOS_FRAIS_INTITULE = NULL, " & _
            "DOS_FRAIS_DEVISE = NULL, " & _
            "DOS_FRAIS_CODE_PAYS = NULL, " & _
            "DOS_FRAIS_NBDECIMALE = 2, " & _
            "DOS_FRAIS_IBAN = NULL, " & _
            "DOS_FRAIS_TYPE = NULL, "
        End If

        strRequeteModifCompte = strRequeteModifCompte & "DOS_ACC_DATE = " & strDateAcc & " "
        ' The WHERE clause is the only place the row is chosen. intIdCompte must already hold the
        ' DOS_CODE of the account being edited.
        strRequeteModifCompte = strRequeteModifCompte & " WHERE DOS_CODE=" & intIdCompte & ";"

        If BaseDeDonnees.ExecuterRequete(strRequeteModifCompte, ListeModule.ModuleSociete.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        'Enregistrement du log
        Call GestionLog.InsertLog(Traduire("Compte"), CodeActionLog.Update, TypeElementLog.Account, "", True, Nothing, True, Nothing, Nothing, _
                                  Traduire("Modification du compte") & " '" & _
                                  TransformeCStr(BaseDeDonnees.RecupererDonneeChampMemoire(BaseDeDonnees.ListeBDDMemoire.SE_SOC_DOMICILIATION, "DOS_INTITULE", _
                                  New Object() {intIdCompte}, New String() {"DOS_CODE"}), False, True) & "'", True, Nothing, Nothing)

        Call MAJCompteRFT()
        Return True
    End Function

#End Region




#Region "Fonctions relatives NO_EMETTEUR"

    ''' <summary>
    ''' Ajoute une application au compte
    ''' </summary>
    ''' <returns>Retourne Vrai si l'ajout s'est bien déroulé, faux dans le cas contraire</returns>
    ''' <remarks></remarks>
    Private Function AjouterApplication(ByVal strModule As String, Optional ByVal blnRFT As Boolean = False) As Boolean

        Dim strRequete As String

        ' Adds one NO_EMETTEUR row linking intIdCompte to the application code and emitter number
        ' for strModule. blnRFT is passed to both helpers so the code and number match the same
        ' variant.
        strRequete = "INSERT INTO NO_EMETTEUR ( " & _
            "DOS_CODE, APPL_CODE, " & _
            "DOS_EMETTEUR ) " & _
            "VALUES ( '" & _
            intIdCompte & "', '" & RecupererCodeAppli(strModule, blnRFT) & "', '" & _
            ProtegerChaineSql(RecupererNumEmetteur(strModule, blnRFT)) & "' );"


        ' Only a result of 0 is treated as failure.
        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleSociete.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        Return True

    End Function

    Private Function ModifierApplication(ByVal strModule As String, Optional ByVal blnRFT As Boolean = False) As Boolean
        Dim strRequete As String = Nothing
        Dim rep As DialogResult
        Dim objDtTemp As DataTable

        ' For SEPA direct debit, this counts the accounts of the selected company whose SDD
        ' emitter equals donnees(39), before any change is made. More than one match shows alert
        ' 6563 and a single match shows alert 6564. Answering No stops here with nothing updated.
        ' Zero matches continue without a prompt.
        If strModule = ListeModule.ModuleSEPADebitDirect.ValeurModule Then
            strRequete = "SELECT DOMICILIATION_SOCIETE.DOS_CODE FROM DOMICILIATION_SOCIETE, NO_EMETTEUR " & _
            " WHERE DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE AND  NO_EMETTEUR.APPL_CODE='SDD' AND " & _
            "DOMICILIATION_SOCIETE.SOC_CODE =" & gintSocieteSelectionne & " AND NO_EMETTEUR.DOS_EMETTEUR ='" & ProtegerChaineSql(donnees(39)) & "';"

            objDtTemp = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
            If objDtTemp Is Nothing Then
                Return False
            End If
            If objDtTemp.Rows.Count > 1 Then
                rep = Alerte1.AlerteAfficherMessage(6563, "", "", "")
                If rep = DialogResult.No Then
                    Return False
                End If
            ElseIf objDtTemp.Rows.Count > 0 Then
                rep = Alerte1.AlerteAfficherMessage(6564, "", "", "")
                If rep = DialogResult.No Then
                    Return False
                End If
            End If


            ' RCUR mandates that still carry donnees(39) get the new emitter number. The old value
            ' is kept in OLD_CREDITOR_ICS and OLD_UPDATE_CREDITOR_ICS is set.
            strRequete = "UPDATE MANDAT SET OLD_UPDATE_CREDITOR_ICS=TRUE, OLD_CREDITOR_ICS='" & ProtegerChaineSql(donnees(39)) & "', MANDAT_ICS='" & ProtegerChaineSql(RecupererNumEmetteur(strModule, blnRFT)) & "' " & _
                         "WHERE MANDAT_ICS='" & ProtegerChaineSql(donnees(39)) & "' AND ETAT_MANDAT='RCUR' AND " & "SOC_CODE =" & gintSocieteSelectionne & ";"

            ' For MANDAT updates only -1 aborts. A result of 0 continues, unlike the NO_EMETTEUR
            ' statements.
            If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleSEPADebitDirect.BDD, True, Nothing, True, -1, Nothing) = -1 Then
                Return False
            End If

            ' FRST mandates only receive the new emitter number. Nothing about the old one is
            ' recorded.
            strRequete = "UPDATE MANDAT SET MANDAT_ICS='" & ProtegerChaineSql(RecupererNumEmetteur(strModule, blnRFT)) & "' " & _
                         "WHERE MANDAT_ICS='" & ProtegerChaineSql(donnees(39)) & "' AND ETAT_MANDAT='FRST' AND " & "SOC_CODE =" & gintSocieteSelectionne & ";"

            If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleSEPADebitDirect.BDD, True, Nothing, True, -1, Nothing) = -1 Then
                Return False
            End If

        End If

        ' The B2B check mirrors the SDD one, with three differences. The lookup compares against
        ' donnees(42) and has no company filter. Only RCUR mandates are updated, against the B2B
        ' module database.
        If strModule = ListeModule.ModuleSEPADebitDirectB2B.ValeurModule Then
            strRequete = "SELECT DOMICILIATION_SOCIETE.DOS_CODE FROM DOMICILIATION_SOCIETE, NO_EMETTEUR " & _
            " WHERE DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE AND  NO_EMETTEUR.APPL_CODE='B2B' AND " & _
            "NO_EMETTEUR.DOS_EMETTEUR='" & ProtegerChaineSql(donnees(42)) & "';"

            objDtTemp = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
            If objDtTemp Is Nothing Then
                Return False
            End If

            If objDtTemp.Rows.Count > 1 Then
                rep = Alerte1.AlerteAfficherMessage(6563, "", "", "")
                If rep = DialogResult.No Then
                    Return False
                End If
            ElseIf objDtTemp.Rows.Count > 0 Then
                rep = Alerte1.AlerteAfficherMessage(6564, "", "", "")
                If rep = DialogResult.No Then
                    Return False
                End If
            End If

            strRequete = "UPDATE MANDAT SET OLD_UPDATE_CREDITOR_ICS=TRUE, OLD_CREDITOR_ICS='" & ProtegerChaineSql(donnees(42)) & "', MANDAT_ICS='" & ProtegerChaineSql(RecupererNumEmetteur(strModule, blnRFT)) & "' " & _
                         "WHERE MANDAT_ICS='" & ProtegerChaineSql(donnees(42)) & "' AND ETAT_MANDAT='RCUR' AND " & "SOC_CODE =" & gintSocieteSelectionne & ";"

            If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleSEPADebitDirectB2B.BDD, True, Nothing, True, -1, Nothing) = -1 Then
                Return False
            End If


        End If


        ' This is run for every module, after any mandate updates. It stores the new emitter
        ' number on the NO_EMETTEUR row for intIdCompte and the application code.
        strRequete = "UPDATE NO_EMETTEUR SET DOS_EMETTEUR='" & _
            ProtegerChaineSql(RecupererNumEmetteur(strModule, blnRFT)) & "' WHERE DOS_CODE=" & intIdCompte & " AND APPL_CODE='" & RecupererCodeAppli(strModule, blnRFT) & "';"

        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleSociete.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Removes the NO_EMETTEUR row for intIdCompte and the application code derived from strModule
    ''' and blnRFT. Returns False when the DELETE reports 0.
    ''' </summary>
    Private Function SupprimerApplication(ByVal strModule As String, Optional ByVal blnRFT As Boolean = False) As Boolean
        Dim strRequete As String

        strRequete = "DELETE * FROM NO_EMETTEUR WHERE DOS_CODE=" & intIdCompte & " AND APPL_CODE= '" & _
            RecupererCodeAppli(strModule, blnRFT) & "' ;"

        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleSociete.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        Return True
    End Function

#End Region

End Class
