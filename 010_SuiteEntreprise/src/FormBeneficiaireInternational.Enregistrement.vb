' Saves the international beneficiary form to the ModuleVIRINT database by building SQL text from
' the form's controls. Enregistrer first runs a check for each part (bank, beneficiary, account,
' groups), each returning a code: 1 update, 2 insert, 3 cancel. Only after every check passes does
' it run the matching Ajouter or Modifier methods, in bank, beneficiary, account, groups order.
' The steps share the form fields intIdBanque, intIdBenef and intIdCompte: each insert reads its
' new identifier back into its field so later steps can link to it. The field objTableTemp is
' reused as the result table for every lookup.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports System
Imports TurboDLL
Imports TurboDLL.AccesModules

Partial Public Class FormBeneficiaireInternational
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Modification de la base de données"

    ''' <summary>
    ''' Double les apostrophes d'une valeur placée entre quotes dans une requête
    ''' </summary>
    ''' <param name="strValeur">Valeur à protéger</param>
    ''' <returns>La valeur utilisable dans une chaîne SQL</returns>
    ''' <remarks></remarks>
    Private Function EchapperSQL(ByVal strValeur As String) As String

        ' Nothing becomes empty text, so callers can place the result between quotes without a
        ' null check.
        If strValeur Is Nothing Then Return ""

        ' Doubles each single quote so the value stays one SQL string literal, e.g. O'Neil becomes
        ' O''Neil; no other character is changed.
        Return strValeur.Replace("'", "''")

    End Function

#Region "Beneficiaire"

    ''' <summary>
    ''' Effectue la procédure d'ajout d'un bénéficiaire à la base de données
    ''' </summary>
    ''' <returns>True si la modification a été faite avec succès, False sinon</returns>
    ''' <remarks></remarks>
    Private Function AjouterBeneficiaire() As Boolean

        Dim strSQL As String
        Dim strRecherche As String
        ' Email is the only beneficiary column that can be written as SQL NULL rather than an
        ' empty string; the word NULL is spliced in without quotes.
        Dim strEmail As String = "NULL"

        ' Test si l'email doit être null 
        If txtMail.Text <> "" Then
            strEmail = "'" & EchapperSQL(txtMail.Text) & "'"
        End If

        ' Every text value is escaped and wrapped in quotes; the country comes from the combo's
        ' SelectedValue through TransformeCStr instead of EchapperSQL.
        strSQL = "INSERT INTO BENEFICIAIRE ( BENEF_CODE, BENEF_RS, BENEF_AD1, BENEF_AD2, BENEF_AD3, BENEF_CODEPAYS, " & _
                    "BENEF_TEL, BENEF_MAIL, BENEF_IDNAT ) VALUES ( '" _
                & EchapperSQL(cbosCodeBenef.Text) & "', '" _
                & EchapperSQL(txtRaisonSociale.Text) & "', '" _
                & EchapperSQL(txtAdresse1.Text) & "', '" _
                & EchapperSQL(txtAdresse2.Text) & "', '" _
                & EchapperSQL(txtAdresse3.Text) & "', '" _
                & TurboDLL.General.TransformeCStr(cboCodePays.SelectedValue, False, True) & "', '" _
                & EchapperSQL(txtnumTelephone.Text) & "', " & _
                strEmail & ", '" & _
                EchapperSQL(txtIdentification.Text) & "' );"

        ' A zero result from ExecuterRequete is treated as failure; every write in these methods
        ' uses the same test.
        If BaseDeDonnees.ExecuterRequete(strSQL, ListeModule.ModuleVIRINT.BDD, True, Nothing, True, -1, Nothing) = 0 Then Return False

        ' Recherche de l'identifiant automatique
        strRecherche = "SELECT ID_BENEF from BENEFICIAIRE " & _
                        "WHERE BENEF_CODE = '" & EchapperSQL(cbosCodeBenef.Text) & _
                        "' ORDER BY ID_BENEF DESC;"
        ' The insert gives back no generated key, so the rows with the same BENEF_CODE are read
        ' back, highest ID_BENEF first, and row 0 is taken as the new beneficiary.
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRecherche, ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then Return False
        If objTableTemp.Rows.Count = 0 Then Return False

        ' intIdBenef must be set here before AjouterSocieteBenef, AjouterCompte and
        ' EnregistrerGroupes run, since each writes it as the beneficiary link.
        intIdBenef = CInt(objTableTemp.Rows(0)("ID_BENEF"))

        ' Appelle de AjouterSocieteBenef()
        If AjouterSocieteBenef() = False Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Ajoute la société à laquelle le bénéficiaire appartient (va chercher l'identifiant du bénéficiaire 
    ''' dans la variable privée intIdBenef)
    ''' </summary>
    ''' <returns>True si l'enregistrement s'est bien déroulé, False sinon</returns>
    ''' <remarks></remarks>
    Private Function AjouterSocieteBenef() As Boolean

        Dim strSQL As String

        ' Links gintSocieteSelectionne to intIdBenef, both written as quoted strings. Enregistrer
        ' also calls this on its own when blnAjouterBenefASocieteSelectionnee is set.
        strSQL = "INSERT INTO SOCIETE_BENEFICIAIRE ( " & _
                    "SOC_CODE, ID_BENEF ) VALUES ( '" _
                    & gintSocieteSelectionne.ToString & "', '" _
                    & intIdBenef.ToString & "');"

        If BaseDeDonnees.ExecuterRequete(strSQL, ListeModule.ModuleVIRINT.BDD, True, Nothing, True, -1, Nothing) = 0 Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Modifie le bénéficiaire dans la base de données
    ''' </summary>
    ''' <returns>True si la modification a été faite avec succès, False sinon</returns>
    ''' <remarks></remarks>
    Private Function ModifierBeneficiaire() As Boolean

        Dim strSQL As String
        Dim strEmail As String = "NULL"

        ' Test si l'email doit être null 
        If txtMail.Text <> "" Then
            strEmail = "'" & EchapperSQL(txtMail.Text) & "'"
        End If

        ' Same columns and escaping as AjouterBeneficiaire; the row is chosen only by intIdBenef,
        ' so BENEF_CODE itself can be changed by this update.
        strSQL = "UPDATE BENEFICIAIRE SET " & _
                    "BENEF_CODE='" & EchapperSQL(cbosCodeBenef.Text) & "', " & _
                    "BENEF_RS='" & EchapperSQL(txtRaisonSociale.Text) & "', " & _
                    "BENEF_AD1='" & EchapperSQL(txtAdresse1.Text) & "', " & _
                    "BENEF_AD2='" & EchapperSQL(txtAdresse2.Text) & "', " & _
                    "BENEF_AD3='" & EchapperSQL(txtAdresse3.Text) & "', " & _
                    "BENEF_CODEPAYS='" & TurboDLL.General.TransformeCStr(cboCodePays.SelectedValue, False, True) & "', " & _
                    "BENEF_TEL='" & EchapperSQL(txtnumTelephone.Text) & "', " & _
                    "BENEF_MAIL=" & strEmail & ", " & _
                    "BENEF_IDNAT='" & EchapperSQL(txtIdentification.Text) & "' " & _
                    "WHERE ID_BENEF=" & intIdBenef & ";"

        If BaseDeDonnees.ExecuterRequete(strSQL, ListeModule.ModuleVIRINT.BDD, True, Nothing, True, -1, Nothing) = 0 Then Return False

        Return True

    End Function

#End Region

#Region "Compte"

    ''' <summary>
    ''' Ajoute le compte du bénéficiaire à la base de données
    ''' </summary>
    ''' <returns>True si cela a été effectué, False sinon</returns>
    ''' <remarks></remarks>
    Private Function AjouterCompte() As Boolean

        Dim strSQL As String
        Dim strBbanKey As String
        Dim strRecherche As String

        ' The key returned by RecupererIbanBban decides below whether an account number is stored
        ' at all, and which text is stored.
        strBbanKey = RecupererIbanBban()

        ' Values are appended in column order; each branch below adds exactly two values (DOB_IBAN
        ' and DOB_TYPE), so the shared tail at nav1 completes the five columns.
        strSQL = "INSERT INTO DOMICILIATION_BENEFICIAIRE ( ID_BENEF, DOB_IBAN, DOB_TYPE, " & _
                    "ID_BANQUE, DOB_AGENCE ) VALUES ( '" _
                    & intIdBenef.ToString & "', "

        ' Goes to IbanValide, which stores an empty number and type, when in IBAN mode the key
        ' equals the first IBAN box's text, or when not in IBAN mode the key is empty.
        If radIBAN.Checked AndAlso strBbanKey = txtIban1.Text Then
            GoTo IbanValide
        ElseIf Not radIBAN.Checked And strBbanKey = "" Then
            GoTo IbanValide
        End If

        ' And binds tighter than Or, so this reads radIBAN.Checked Or (radBBAN.Checked And
        ' pnlBbanInconnu.Visible): the key itself is stored in IBAN mode or for a BBAN in the
        ' unknown-format panel.
        If radIBAN.Checked Or radBBAN.Checked And pnlBbanInconnu.Visible = True Then
            strSQL = strSQL & "'" & EchapperSQL(strBbanKey) & "', "
        Else
            'on doit enregistrer le V de BBAN.Text a la place de strBbanKey
            Dim objCtrl As Control = Nothing
            Dim objtxtBban As ControlUtil.TextboxUtil = Nothing
            Dim strBBAN As String = ""

            ' Rebuilds the BBAN from the visible boxes txtBban1 to txtBban4 in number order,
            ' padding each short part with spaces to its MaxLength so every part keeps a fixed
            ' position. Example: boxes of maximum 5, 5 and 11 holding "30002", "123" and "AB" give
            ' "30002123  AB" plus nine spaces.
            For intInc As Integer = 1 To 4
                For Each objCtrl In pnlBbanConnu.Controls
                    If objCtrl.Name = "txtBban" & intInc And objCtrl.Visible = True Then
                        ' Option Strict Off allows this implicit conversion from Control to
                        ' TextboxUtil; only controls matched by name reach it.
                        objtxtBban = objCtrl
                        If objtxtBban.Text.Length < objtxtBban.Properties.MaxLength Then
                            strBBAN = strBBAN & objtxtBban.Text & Space(objtxtBban.Properties.MaxLength - objtxtBban.Text.Length)
                        Else
                            strBBAN = strBBAN & objtxtBban.Text
                        End If
                    End If
                Next
            Next

            ' Only trailing padding is removed; in the example above the nine spaces go, while the
            ' two spaces after "123" stay.
            strBBAN = strBBAN.TrimEnd()
            strSQL = strSQL & "'" & EchapperSQL(strBBAN) & "', "

        End If

        ' DOB_TYPE is '1' for IBAN and '2' for any other mode.
        If radIBAN.Checked Then
            strSQL = strSQL & "'1', "
        Else
            strSQL = strSQL & "'2', "
        End If

        ' Skips IbanValide so the number and type just appended are not followed by a second pair.
        GoTo nav1

IbanValide:

        ' This path writes empty strings into both DOB_IBAN and DOB_TYPE.
        strSQL = strSQL & "'', "
        strSQL = strSQL & "'', "

nav1:

        ' intIdBanque comes from the bank step that ran earlier (loaded, adopted or just inserted)
        ' and is written unquoted.
        strSQL = strSQL & intIdBanque & ", '" _
                        & EchapperSQL(cbosCompte.Text) & "' );"

        If BaseDeDonnees.ExecuterRequete(strSQL, ListeModule.ModuleVIRINT.BDD, True, Nothing, True, -1, Nothing) = 0 Then

            Return False

        End If

        ' Reads back the newest DOB_CODE for this agency and beneficiary, as AjouterBeneficiaire
        ' does for its key; intIdCompte then serves ModifierCompte and EnregistrerGroupes.
        strRecherche = "SELECT DOB_CODE from DOMICILIATION_BENEFICIAIRE " & _
                        "WHERE DOB_AGENCE = '" & EchapperSQL(cbosCompte.Text) & _
                        "' AND ID_BENEF = " & intIdBenef.ToString & _
                        " ORDER BY DOB_CODE DESC;"
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRecherche, ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then Return False
        If objTableTemp.Rows.Count = 0 Then Return False

        intIdCompte = CInt(objTableTemp.Rows(0)("DOB_CODE"))

        Return True

    End Function

    ''' <summary>
    ''' Modifie les données du compte du bénéficiaire dans la base de données
    ''' </summary>
    ''' <returns>True si cela a été effectué, False sinon</returns>
    ''' <remarks></remarks>
    Private Function ModifierCompte() As Boolean

        Dim strSQL As String
        Dim strBbanKey As String

        strBbanKey = RecupererIbanBban()

        ' The SET list follows the same branching as AjouterCompte, written as column=value pairs
        ' that each end in a comma so nav1 can append the last two columns.
        strSQL = "UPDATE DOMICILIATION_BENEFICIAIRE SET "

        If radIBAN.Checked AndAlso strBbanKey = txtIban1.Text Then
            GoTo IbanValide
        ElseIf Not radIBAN.Checked And strBbanKey = "" Then
            GoTo IbanValide
        End If

        If radIBAN.Checked Or radBBAN.Checked And pnlBbanInconnu.Visible = True Then
            strSQL = strSQL & "DOB_IBAN = '" & EchapperSQL(strBbanKey) & "', "
        Else
            ' on doit enregistrer le V de BBAN.Text a la place de strBbanKey
            Dim objCtrl As Control = Nothing
            Dim objtxtBban As ControlUtil.TextboxUtil = Nothing
            Dim strBBAN As String = ""

            For intInc As Integer = 1 To 4
                For Each objCtrl In pnlBbanConnu.Controls
                    If objCtrl.Name = "txtBban" & intInc And objCtrl.Visible = True Then
                        objtxtBban = objCtrl
                        If objtxtBban.Text.Length < objtxtBban.Properties.MaxLength Then
                            strBBAN = strBBAN & objtxtBban.Text & Space(objtxtBban.Properties.MaxLength - objtxtBban.Text.Length)
                        Else
                            strBBAN = strBBAN & objtxtBban.Text
                        End If
                    End If
                Next
            Next

            strBBAN = strBBAN.TrimEnd()
            strSQL = strSQL & "DOB_IBAN = '" & EchapperSQL(strBBAN) & "', "

        End If

        If radIBAN.Checked Then
            strSQL = strSQL & "DOB_TYPE = '1', "
        Else
            strSQL = strSQL & "DOB_TYPE = '2', "
        End If

        GoTo nav1

IbanValide:

        strSQL = strSQL & "DOB_IBAN = '', "
        strSQL = strSQL & "DOB_TYPE = '', "

nav1:

        ' The row must match both intIdBenef and intIdCompte, so only an account of the current
        ' beneficiary is updated.
        strSQL = strSQL & "ID_BANQUE=" & intIdBanque & ", " & _
                        "DOB_AGENCE='" & EchapperSQL(cbosCompte.Text) & "' " & _
                        "WHERE ID_BENEF=" & intIdBenef & " AND DOB_CODE=" & intIdCompte & ";"

        If BaseDeDonnees.ExecuterRequete(strSQL, ListeModule.ModuleVIRINT.BDD, True, Nothing, True, -1, Nothing) = 0 Then Return False

        Return True

    End Function

#End Region

#Region "Banque"

    ''' <summary>
    ''' Ajoute la banque à la base de données
    ''' </summary>
    ''' <returns>True si l'enregistrement a été fait avec succès, False sinon</returns>
    ''' <remarks></remarks>
    Private Function AjouterBanque() As Boolean

        Dim strSQL, strRecherche As String

        ' ajout de la nouvelle banque
        strSQL = "INSERT INTO BANQUE " & _
                    "( BQE_CODEPAYS, BQE_NOM, BQE_AD1, BQE_AD2, BQE_AD3, BQE_BIC ) " & _
                    "VALUES ( '" & TurboDLL.General.TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) & _
                    "', '" & EchapperSQL(cbosBanque.Text) & _
                    "', '" & EchapperSQL(txtAdresseBanque1.Text) & _
                    "', '" & EchapperSQL(txtAdresseBanque2.Text) & _
                    "', '" & EchapperSQL(txtAdresseBanque3.Text) & _
                    "', '" & EchapperSQL(txtCodeBic.Text) & "' );"

        ' The bank country comes from its own combo; the name, the addresses and the BIC are
        ' escaped.
        If BaseDeDonnees.ExecuterRequete(strSQL, ListeModule.ModuleVIRINT.BDD, True, Nothing, True, -1, Nothing) = 0 Then Return False

        ' Recherche de l'identifiant automatique
        strRecherche = "SELECT ID_BANQUE from BANQUE WHERE BQE_NOM = '" & EchapperSQL(cbosBanque.Text) & "' ORDER BY ID_BANQUE DESC;"
        ' The new bank is found by name, highest ID_BANQUE first; the resulting intIdBanque is the
        ' value AjouterCompte and ModifierCompte later write into ID_BANQUE.
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRecherche, ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then Return False
        If objTableTemp.Rows.Count = 0 Then Return False

        intIdBanque = CInt(objTableTemp.Rows(0)("ID_BANQUE"))

        Return True

    End Function

    ''' <summary>
    ''' Modifie la banque à la base de données
    ''' </summary>
    ''' <returns>True si la modification va très bien, False sinon</returns>
    ''' <remarks></remarks>
    Private Function ModifierBanque() As Boolean

        ' Overwrites every bank column of row intIdBanque, the identifier TestEnregistrerBanque
        ' kept or set before returning 1.
        Dim strSQL As String

        ' MODIFICATION DE LA BANQUE
        strSQL = "UPDATE BANQUE SET " & _
                    "BQE_CODEPAYS='" & TurboDLL.General.TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) & "', " & _
                    "BQE_NOM='" & EchapperSQL(cbosBanque.Text) & "', " & _
                    "BQE_AD1='" & EchapperSQL(txtAdresseBanque1.Text) & "', " & _
                    "BQE_AD2='" & EchapperSQL(txtAdresseBanque2.Text) & "', " & _
                    "BQE_AD3='" & EchapperSQL(txtAdresseBanque3.Text) & "', " & _
                    "BQE_BIC='" & EchapperSQL(txtCodeBic.Text) & "' " & _
                    "WHERE ID_BANQUE=" & intIdBanque.ToString & ";"

        If BaseDeDonnees.ExecuterRequete(strSQL, ListeModule.ModuleVIRINT.BDD, True, Nothing, True, -1, Nothing) = 0 Then Return False

        Return True

    End Function
#End Region

#Region "Groupes"

    ''' <summary>
    ''' Effectue la suppression des anciens groupes reliés au compte, puis ajoute les nouveaux groupes 
    ''' si l'utilisateur l'a créé
    ''' </summary>
    ''' <returns>True si l'enregistrement a bien eu lieu</returns>
    ''' <remarks></remarks>
    Private Function EnregistrerGroupes() As Boolean

        ' Ajout des résultats 
        Dim strSQL As String

        ' suppression des blocs reliés au compte
        strSQL = "DELETE *  FROM REPERE_BENEFICIAIRE " & _
                   " WHERE DOB_CODE = " & intIdCompte.ToString & ";"

        ' Removes every group row of the account before inserting, so the saved groups replace the
        ' old ones as a whole. The result is not tested, so a delete that removes nothing (a new
        ' account) goes on. If DataTableGroupe is empty, the account is left with no group rows.
        BaseDeDonnees.ExecuterRequete(strSQL, ListeModule.ModuleVIRINT.BDD, True, Nothing, True, -1, Nothing)

        'création des groupes
        If DataTableGroupe.Rows.Count <> 0 Then

            ' These values never change in the loop, so each row gets BENEF_AUTO 0, NULL for
            ' BENEF_PERIODICITE through BENEF_TOP_DATE, gstrCodeEco for BENEF_ECO, '14' for
            ' BENEF_FRAIS and '0' for BENEF_MODE_REG.
            Dim intIncr As Integer = 0
            Dim objRow As DataRow
            Dim strPremierVirAuto As String = "NULL"
            Dim strNbreMois As String = "NULL"
            Dim strFinVirAuto As String = "NULL"
            Dim strTopDate As String = "NULL"
            Dim strTopEco As String = "NULL"
            Dim strSql1 As String = ""

            ' Each row's amount goes through General.TransformerMontant with that row's
            ' BENEF_NBDECIMALE and is written unquoted, as is the decimal count; CInt throws if
            ' BENEF_NBDECIMALE is not numeric.
            For Each objRow In DataTableGroupe.Rows
                'suppression des groupes du bénéficiaire non valide portant ce repère
                strSQL = "DELETE *  FROM REPERE_BENEFICIAIRE " _
                    & " WHERE ID_BENEF = -100 " _
                    & " AND BENEF_REPERE = '" & EchapperSQL(objRow("BENEF_REPERE").ToString) & "';"

                ' Runs once per row, before that row's insert, and its result is not tested.
                BaseDeDonnees.ExecuterRequete(strSQL, ListeModule.ModuleVIRINT.BDD, True, Nothing, True, -1, Nothing)

                ' ajout des blocs dans la base de données
                strSql1 = "INSERT INTO REPERE_BENEFICIAIRE ( ID_BENEF, DOB_CODE, " & _
                            "BENEF_REPERE, BENEF_MONTANT, BENEF_DEVISE, BENEF_NBDECIMALE, " & _
                            "BENEF_REF_OPE, BENEF_CODEPAYS_BDF, BENEF_MOTIF1, BENEF_MOTIF2, " & _
                            "BENEF_MOTIF3, BENEF_MOTIF4, BENEF_AUTO, BENEF_PERIODICITE, BENEF_PREMIER_VIR, BENEF_NB_VIR, BENEF_FIN_VIR, BENEF_TOP_DATE, BENEF_ECO, BENEF_FRAIS, BENEF_MODE_REG ) VALUES ( '" _
                            & intIdBenef & "', '" _
                            & intIdCompte & "', '" _
                            & EchapperSQL(objRow("BENEF_REPERE").ToString()) & "', " _
                            & General.TransformerMontant(objRow("BENEF_MONTANT").ToString(), False, CInt(objRow("BENEF_NBDECIMALE"))) & ", '" _
                            & EchapperSQL(objRow("BENEF_DEVISE").ToString()) & "', " _
                            & CInt(objRow("BENEF_NBDECIMALE").ToString()) & ", '" _
                            & EchapperSQL(objRow("BENEF_REF_OPE").ToString()) & "', '" _
                            & EchapperSQL(objRow("BENEF_CODEPAYS_BDF").ToString()) & "', '" _
                            & EchapperSQL(objRow("BENEF_MOTIF1").ToString()) & "', '" _
                            & EchapperSQL(objRow("BENEF_MOTIF2").ToString()) & "', '" _
                            & EchapperSQL(objRow("BENEF_MOTIF3").ToString()) & "', '" _
                            & EchapperSQL(objRow("BENEF_MOTIF4").ToString()) & "', " _
                            & intIncr.ToString & ", " _
                            & strPremierVirAuto & ", " _
                            & strNbreMois & ", " _
                            & strFinVirAuto & ", " _
                            & strTopDate & ", " _
                            & strTopEco & ", '" _
                            & gstrCodeEco & "', '" _
                            & "14', '0' );"

                ' Stops at the first failed insert; the deletes and the rows already inserted by
                ' this loop stay in the database.
                If BaseDeDonnees.ExecuterRequete(strSql1, ListeModule.ModuleVIRINT.BDD, True, Nothing, True, -1, Nothing) = 0 Then
                    Return False
                End If

            Next

        End If

        Return True

    End Function

#End Region

#End Region

#Region "Procedure ENTRANTE Enregistrer"

    ''' <summary>
    ''' Vérifie si l'on peut enregistrer et appelle les procédures en fonction de la décision de l'utilisateur
    ''' </summary>
    ''' <returns>True si l'enregistrement a bien eu lieu, False sinon</returns>
    ''' <remarks></remarks>
    Private Function Enregistrer() As Boolean

        Dim blnValid As Boolean = True
        Dim intPourEnregistrerBanque As Integer

        Dim intPourEnregistrerBeneficiaire As Integer
        Dim intPourEnregistrerCompte As Integer
        Dim intEnregistrerGroupes As Integer

        ' Snapshot of the three identifiers, restored when a check is cancelled, because the
        ' checks can change them; for example, TestEnregistrerBanque sets intIdBanque when it
        ' adopts an existing bank.
        Dim intIdCompteTemp As Integer = intIdCompte
        Dim intIdBenefTemp As Integer = intIdBenef
        Dim intIdBanqueTemp As Integer = intIdBanque

        blnPoserQuestion = True

        ' BANQUE

        intPourEnregistrerBanque = TestEnregistrerBanque()
        ' A bank cancel restores only intIdBanque; the later cancels restore all three
        ' identifiers.
        If intPourEnregistrerBanque = 3 Then
            intIdBanque = intIdBanqueTemp
            Return False
        End If

        ' BENEFICIAIRE 

        intPourEnregistrerBeneficiaire = TestEnregistrerBeneficiaire()
        If intPourEnregistrerBeneficiaire = 3 Then
            intIdCompte = intIdCompteTemp
            intIdBenef = intIdBenefTemp
            intIdBanque = intIdBanqueTemp
            Return False
        ElseIf intPourEnregistrerBeneficiaire = 4 Then
            ' Code 4 from the beneficiary check ends the save as a success without running any
            ' write.
            Return True
        End If

        ' COMPTE BANCAIRE  

        intPourEnregistrerCompte = TestEnregistrerCompte()
        If intPourEnregistrerCompte = 3 Then
            intIdCompte = intIdCompteTemp
            intIdBenef = intIdBenefTemp
            intIdBanque = intIdBanqueTemp
            Return False
        End If

        ' GROUPES   

        intEnregistrerGroupes = TestEnregistrerGroupes()
        If intEnregistrerGroupes = 3 Then
            intIdCompte = intIdCompteTemp
            intIdBenef = intIdBenefTemp
            intIdBanque = intIdBanqueTemp
            Return False
        End If
        
        ' éxecution des requetes dans la base de données

        ' BANQUE

        If intPourEnregistrerBanque = 1 Then
            ' Every check has passed at this point. The bank is written first because the account
            ' needs intIdBanque. The beneficiary is written before the account because the account
            ' and the groups both need intIdBenef. A code of 0 leaves blnValid True and skips the
            ' step.
            blnValid = ModifierBanque()
        ElseIf intPourEnregistrerBanque = 2 Then
            blnValid = AjouterBanque()
        End If
        
        If blnValid = False Then
            ' Each failed write shows alert 8124 and stops. Writes already made are kept, because
            ' nothing here undoes them.
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' BENEFICIAIRE 

        If intPourEnregistrerBeneficiaire = 1 Then
            blnValid = ModifierBeneficiaire()
        ElseIf intPourEnregistrerBeneficiaire = 2 Then
            blnValid = AjouterBeneficiaire()
        End If

        If blnValid = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' Si nécessaire, ajout uniquement de la relation entre le bénéficiaire de la base de données présent et la société
        If blnAjouterBenefASocieteSelectionnee = True Then
            ' Inserts only the company link, for the current intIdBenef.
            blnValid = AjouterSocieteBenef()
        End If

        If blnValid = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' COMPTE BANCAIRE 

        If intPourEnregistrerCompte = 1 Then
            blnValid = ModifierCompte()
        ElseIf intPourEnregistrerCompte = 2 Then
            blnValid = AjouterCompte()
        End If

        If blnValid = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' GROUPES  

        If intEnregistrerGroupes = 1 Then
            ' Groups are written only for code 1 and rely on the intIdCompte left by the account
            ' step.
            blnValid = EnregistrerGroupes()
        End If

        If blnValid = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' Always True here, since every failure has already returned False.
        Return blnValid

    End Function


#End Region

#Region "Procedures d'enregistrement"

    ''' <summary>
    ''' Gère la procédure de test d'enregistrement de la banque dans la base de données
    ''' </summary>
    ''' <returns>Un entier :
    ''' - 0 si l'enregistrement ne doit pas avoir de lieu,
    ''' - 1 pour la modification,
    ''' - 2 pour l'ajout,
    ''' - 3 si l'utilisateur annule l'enregistrement</returns>
    ''' <remarks></remarks>
    Private Function TestEnregistrerBanque() As Integer

        Dim intInc As Integer
        Dim strIbanBban As String
        Dim strDonneesSaisies() As String
        Dim objReponse As DialogResult

        ' Aucune banque saisie : pas d'enregistrement
        If cbosBanque.Text = "" Then Return 0

        ' The lookup receives objTableTemp, intIdBanque and the bank name, and the code below
        ' reads objTableTemp's rows as the banks found. A False result shows alert 8124 and
        ' cancels with 3.
        If VirementsInternationaux.VirementsInternationauxTestPresenceBaseBanque(objTableTemp, intIdBanque, cbosBanque.Text) Then

            ' No matching row means a new bank, so 2 (insert) is returned.
            If objTableTemp.Rows.Count <> 0 Then

                ' intIdBanque equal to -1 means no bank is loaded in the form; otherwise the
                ' entered values are compared with the loaded values in donnees.
                If intIdBanque <> -1 Then

                    ' Comparaison des données saisies avec les données chargées
                    strIbanBban = RecupererIbanBban().Trim()
                    ' The order must match donnees: indexes 12 to 17 are the bank name, the bank
                    ' country, the three bank addresses and the BIC. Only the IBAN/BBAN text is
                    ' trimmed before comparing.
                    strDonneesSaisies = New String() {cbosCodeBenef.Text, _
                                                      txtRaisonSociale.Text, _
                                                      txtAdresse1.Text, _
                                                      txtAdresse2.Text, _
                                                      txtAdresse3.Text, _
                                                      CStr(cboCodePays.SelectedValue), _
                                                      txtIdentification.Text, _
                                                      txtnumTelephone.Text, _
                                                      txtMail.Text, _
                                                      cbosCompte.Text, _
                                                      CStr(radBBAN.Checked), _
                                                      strIbanBban, _
                                                      cbosBanque.Text, _
                                                      CStr(cboCodePaysBanque.SelectedValue), _
                                                      txtAdresseBanque1.Text, _
                                                      txtAdresseBanque2.Text, _
                                                      txtAdresseBanque3.Text, _
                                                      txtCodeBic.Text}

                    ' The user is asked at the first bank field that differs. Yes leads to 1 or 3,
                    ' and No to 3. Any other answer continues the loop and may ask again at the
                    ' next difference. If no field differs, the loop ends and 0 is returned, so an
                    ' unchanged loaded bank is not written.
                    For intInc = 12 To 17
                        If donnees(intInc) <> strDonneesSaisies(intInc) Then

                            objReponse = CType(Alerte1.AlerteAfficherMessage(6503, "", "", ""), DialogResult)
                            Me.Refresh()

                            Select Case objReponse
                                Case DialogResult.Yes
                                    ' Le pays ou le BIC ont changé : vérification de la banque
                                    If donnees(13) <> strDonneesSaisies(13) OrElse donnees(17) <> strDonneesSaisies(17) Then
                                        ' The bank validation runs only when the country (index
                                        ' 13) or the BIC (index 17) has changed, and it uses the
                                        ' loaded intIdBanque.
                                        If Not Virements_Europeen.VirementsEuropeensTestEnregistrementBanqueInt(CStr(cboCodePaysBanque.SelectedValue), txtCodeBic.Text, intIdBanque) Then
                                            Alerte1.AlerteAfficherMessage(8850, "", "", "")
                                            Return 3
                                        End If
                                    End If

                                    ' The bank row is locked for the current user and company
                                    ' before 1 allows the update; if the lock fails, alert 8835 is
                                    ' shown and 3 cancels the save.
                                    If BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, intIdBanque, 0, gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, 0, 1) Then
                                        Return 1
                                    End If

                                    Alerte1.AlerteAfficherMessage(8835, "", "", "")
                                    Return 3

                                Case DialogResult.No
                                    Return 3
                            End Select

                        End If
                    Next

                Else

                    ' A bank with this name exists but none is loaded, so the user is asked
                    ' whether to use it.
                    objReponse = CType(Alerte1.AlerteAfficherMessage(6503, "", "", ""), DialogResult)
                    Me.Refresh()

                    Select Case objReponse
                        Case DialogResult.Yes
                            ' The first row returned by the lookup is the candidate. It is
                            ' validated, then locked, and only after the lock succeeds does
                            ' intIdBanque take its identifier.
                            If Not Virements_Europeen.VirementsEuropeensTestEnregistrementBanqueInt(CStr(cboCodePaysBanque.SelectedValue), txtCodeBic.Text, CInt(objTableTemp.Rows(0)("ID_BANQUE"))) Then
                                Alerte1.AlerteAfficherMessage(8850, "", "", "")
                                Return 3
                            End If

                            If BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, CInt(objTableTemp.Rows(0)("ID_BANQUE")), 0, gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, 0, 1) Then
                                intIdBanque = CInt(objTableTemp.Rows(0)("ID_BANQUE"))
                                Return 1
                            End If

                            Alerte1.AlerteAfficherMessage(8835, "", "", "")
                            Return 3

                        Case DialogResult.No
                            Return 3
                    End Select

                End If

            Else
                ' Banque absente de la base : ajout
                Return 2
            End If

        Else
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return 3
        End If

        ' Reached when a loaded bank has no changes, or when the dialog returns neither Yes nor
        ' No.
        Return 0

    End Function

#End Region

End Class
