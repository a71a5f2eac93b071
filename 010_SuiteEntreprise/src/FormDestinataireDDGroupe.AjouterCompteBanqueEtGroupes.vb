' Saves the bank side of a direct-debit recipient: the bank, the recipient's account, the group
' marker and the linked mandates. Each is sent as SQL text through BaseDeDonnees, against the B2B
' database when blnIsB2b is set and the standard one otherwise. The form fields intIdBanque,
' intIdCompte and intIdDest carry keys between the methods. A new bank must therefore be added
' before the account that points to it, and the account must exist before groups and mandates are
' written under its DOD_CODE. Text values are quoted by doubling single quotes, and mandate
' changes are logged in HISTO_MANDAT under gstrNomUtilisateurProfilEnCours.
Imports TurboDLL.General
Imports Heritage.ClassImpression
Imports System.Data.SqlClient
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule

Partial Public Class FormDestinataireDDGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    '='===========================
    '= Variables globales.....
    '='===========================

    '='============================
    '= FctAjouterCompte
    '= retourne vrai ou faux selon
    '= la réussite de l'ajout
    '='============================
    Private Function fct_AjouterCompte() As Boolean
        ' Définition des variables
        Dim strRequete As String
        Dim strRequeteSql2 As String
        Dim strIban As String
        strIban = fct_RecupererIban()
        ' Inserts the account for intIdDest with the bank key held in intIdBanque, so
        ' fct_AjouterBanque must already have set it when the bank is new; the agency text from
        ' cbosCompte is also what the new row is found by afterwards.
        strRequete = "INSERT INTO DOMICILIATION_destinataire ( ID_DEST, DOD_IBAN, ID_BANQUE, DOD_AGENCE ) VALUES ( '" & intIdDest & "', '" & Replace(strIban, "'", "''") & "', " & intIdBanque & ", '" & _
                Replace(cbosCompte.Text, "'", "''") & "') ;"
        ' A return of 0 from ExecuterRequete is taken as no row written, and the method stops
        ' before looking up any key.
        If BaseDeDonnees.ExecuterRequete(strRequete, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD)) = 0 Then
            Return False
        End If

        ' Recuperer l'id du compte crée
        strRequeteSql2 = "SELECT DOD_CODE from DOMICILIATION_destinataire WHERE DOD_AGENCE = '" & Replace(cbosCompte.Text, "'", "''") & "' AND ID_DEST = " & intIdDest & " ORDER BY DOD_CODE DESC;"

        ' The new DOD_CODE is read back by agency text and recipient, highest code first. If the
        ' recipient already has codes 12 and 15 under the same agency and this insert gets 18, row
        ' 0 holds 18. objTableTemp is a form field shared with the bank lookup below.
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequeteSql2, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD))
        ' A failed query (Nothing) and an empty result both leave intIdCompte unchanged and report
        ' failure.
        If objTableTemp Is Nothing Then
            Return False
        End If
        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If
        ' intIdCompte becomes the key that fct_ModifierCompte, fct_EnregistrerGroupes and
        ' fct_EnregistrerMandats write against.
        intIdCompte = objTableTemp.Rows(0)("DOD_CODE")
        Return True
    End Function

    '='============================
    '= FctModifierCompte
    '= retourne vrai ou faux selon
    '= la réussite de la modif
    '='============================
    Private Function fct_ModifierCompte() As Boolean
        ' Définition des variables
        Dim strRequete As String
        Dim strIban As String
        Dim sreReqUpdateMandat As String
        Dim sreNouveauBIC As String
        Dim objEtatMandat As clsGestionEtatMandat

        strIban = fct_RecupererIban()
        sreNouveauBIC = txtCodeBic.Text
        ' An empty string means no mandate update is pending; either branch below may fill it.
        sreReqUpdateMandat = ""

        objEtatMandat = clsGestionEtatMandat.getInstance
        ' Mandates are reset when the first eight BIC characters change, or when both the full BIC
        ' and the IBAN change. With old BIC ABCDFRPPXXX and new ABCDFRPP123, an unchanged IBAN
        ' matches neither test, a new IBAN takes this branch, and a new BIC starting EFGH takes it
        ' whatever the IBAN.
        If Strings.Left(sreNouveauBIC, 8) <> Strings.Left(gstrAncienBIC, 8) OrElse (sreNouveauBIC <> gstrAncienBIC AndAlso strIban <> gstrAncienIBAN) Then
            'On ne garde toujours que le dernier ancien BIC SWIFT
            'Contrôle sur les 8 premiers caractères du BIC SWIFT
            sreReqUpdateMandat = "UPDATE MANDAT SET OLD_DEST_BIC='" & Replace(gstrAncienBIC, "'", "''") & "', OLD_UPDATE_DEST_BIC=" & CBool(True) & ", ETAT_MANDAT='" & objEtatMandat.EtatMandat.FRST.Code & "' WHERE DOD_CODE=" & intIdCompte & " AND ETAT_MANDAT='" & objEtatMandat.EtatMandat.RCUR.Code & "';"
            ' Only this account's mandates in the RCUR state are moved back to FRST, keeping the
            ' previous BIC in OLD_DEST_BIC.
            BaseDeDonnees.ExecuterRequete(sreReqUpdateMandat, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD))

            'Historisation
            Const reqHisto As String = "INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) " &
                                       "SELECT ID_MANDAT,'{1}','{2}',1 FROM MANDAT WHERE DOD_CODE = {0}"
            ' The history row is added for every mandate of the account, whatever its state, with
            ' CONVERSION set to 1; {0} is the account key and {1} the current profile name.
            BaseDeDonnees.ExecuterRequete(String.Format(reqHisto, intIdCompte, Replace(gstrNomUtilisateurProfilEnCours, "'", "''"),
                                        "Changement de BIC du destinataire. Ancien code BIC : " & Replace(gstrAncienBIC, "'", "''") & ", nouveau code BIC : " &
                                        Replace(sreNouveauBIC, "'", "''") & ". Passage à l''état -Première utilisation du mandat (FRST)-"), If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD))
        ElseIf strIban <> gstrAncienIBAN Then
            ' Le bic est identique mais on a plus le meme compte
            'On ne garde toujours que le dernier ancien IBAN
            sreReqUpdateMandat = "UPDATE MANDAT SET OLD_DEST_IBAN='" & Replace(gstrAncienIBAN, "'", "''") & "', OLD_UPDATE_DEST_IBAN=" & CBool(True) & " WHERE DOD_CODE=" & intIdCompte & " AND ETAT_MANDAT='" & objEtatMandat.EtatMandat.RCUR.Code & "';"

            'Historisation
            Const reqHisto As String = "INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) " &
                                       "SELECT ID_MANDAT,'{1}','{2}',0 FROM MANDAT WHERE DOD_CODE = {0}"
            ' Reached only with an identical BIC and a new IBAN. The pending update stores the
            ' previous IBAN on RCUR mandates without changing their state, and this history row
            ' for each mandate of the account uses CONVERSION 0.
            BaseDeDonnees.ExecuterRequete(String.Format(reqHisto, intIdCompte, Replace(gstrNomUtilisateurProfilEnCours, "'", "''"),
                                        "Changement de compte du destinataire. Ancien IBAN : " & Replace(gstrAncienIBAN, "'", "''") & ", nouvel IBAN : " &
                                        Replace(strIban, "'", "''")), If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD))
        End If
        ' Runs the mandate update built by whichever branch was taken, before the account row
        ' itself is changed.
        If sreReqUpdateMandat <> "" Then
            BaseDeDonnees.ExecuterRequete(sreReqUpdateMandat, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD))
        End If

        ' The account row is rewritten from the form in every case, even when neither BIC nor IBAN
        ' moved. Both ID_DEST and DOD_CODE must match, so an intIdCompte belonging to another
        ' recipient changes nothing and the method returns False.
        strRequete = "UPDATE DOMICILIATION_destinataire SET DOD_IBAN='" & Replace(strIban, "'", "''") & "', ID_BANQUE=" & intIdBanque & ", DOD_AGENCE='" & Replace(cbosCompte.Text, "'", "''") & "' WHERE ID_DEST=" & intIdDest & " AND DOD_CODE=" & intIdCompte & ";"

        '#POINT002
        If BaseDeDonnees.ExecuterRequete(strRequete, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD)) = 0 Then
            Return False
        End If
        Return True
    End Function

    '='============================
    '= FctAjouterBanque
    '= retourne vrai ou faux selon
    '= la réussite de l'ajout
    '='============================
    Private Function fct_AjouterBanque() As Boolean
        ' Définition des variables
        Dim strRequete As String
        Dim strRequeteSql2 As String

        ' The country code comes from the combo's selected value through TransformeCStr, and the
        ' name and BIC come from the text boxes.
        strRequete = "INSERT INTO BANQUE ( BQE_CODEPAYS, BQE_NOM, BQE_BIC ) VALUES ( '" & _
                Replace(TransformeCStr(cboCodePaysBanque.SelectedValue), "'", "''") & "', '" & _
                Replace(txtNomBanque.Text, "'", "''") & "', '" & _
                Replace(txtCodeBic.Text, "'", "''") & "' );"


        '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@
        '@   Récupération de la connexion     @
        '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@
        If BaseDeDonnees.ExecuterRequete(strRequete, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD)) = 0 Then
            Return False
        End If

        ' Recuperer l'id de la banque ajoutée
        strRequeteSql2 = "SELECT ID_BANQUE from BANQUE WHERE BQE_NOM = '" & Replace(txtNomBanque.Text, "'", "''") & "' ORDER BY ID_BANQUE DESC;"

        ' The new ID_BANQUE is found by bank name alone, highest key first, so when several banks
        ' share the name the highest key is taken. That key then feeds the account insert or
        ' update through intIdBanque.
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequeteSql2, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD))
        ' Nothing or no rows means the key cannot be known, and the caller gets False.
        If objTableTemp Is Nothing Then
            Return False
        End If
        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If
        intIdBanque = objTableTemp.Rows(0)("ID_BANQUE")
        Return True
    End Function

    '='============================
    '= FctModifierBanque
    '= retourne vrai ou faux selon
    '= la réussite de la modif
    '='============================
    Private Function fct_ModifierBanque() As Boolean
        ' Définition des variables
        Dim strRequete As String

        ' Overwrites the country, name and BIC of the bank in intIdBanque; the BIC written here is
        ' the same txtCodeBic text that fct_ModifierCompte compares with gstrAncienBIC.
        strRequete = "UPDATE BANQUE SET BQE_CODEPAYS='" & Replace(TransformeCStr(cboCodePaysBanque.SelectedValue), "'", "''") & "', BQE_NOM='" & Replace(txtNomBanque.Text, "'", "''") & "', BQE_BIC='" & Replace(txtCodeBic.Text, "'", "''") & "' WHERE ID_BANQUE=" & intIdBanque.ToString & ";"


        '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@
        '@   Récupération de la connexion     @
        '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@
        If BaseDeDonnees.ExecuterRequete(strRequete, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD)) = 0 Then
            ' Zero affected rows, for instance when intIdBanque matches no bank, is reported as
            ' failure.
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Enregistrement du groupe dans la bdd.
    ''' </summary>
    ''' <returns><c>true</c> if enregistre, <c>false</c> otherwise.</returns>
    Private Function fct_EnregistrerGroupes() As Boolean
        Dim strRequete As String
        Dim strRequeteSql2 As String

        Dim table As New DataTable
        Dim references() As DataRow

        Dim tempMandat As String

        'Requete pour récupérer tous les mandats
        strRequeteSQL = ("SELECT * from MANDAT;")
        ' Every row of MANDAT is loaded so the selected mandate reference can be matched in
        ' memory; when the table is empty or the query fails, nothing is saved and False is
        ' returned.
        table = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD))
        If IsNothing(table) OrElse table.Rows.Count = 0 Then
            Return False
        End If

        'Suppression des précédents groupes
        strRequeteSql2 = "DELETE * FROM REPERE_DESTINATAIRE WHERE DOD_CODE = " & intIdCompte.ToString() & " AND DEST_REPERE = '" & Replace(strGroupe, "'", "''") & "';"
        ' The existing marker for this account and group name is deleted first, so the insert
        ' below replaces it rather than adding a second one.
        BaseDeDonnees.ExecuterRequete(strRequeteSql2, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD))
        strRequeteSql2 = "DELETE * FROM REPERE_DESTINATAIRE WHERE ID_DEST = -100 AND DEST_REPERE = '" & Replace(strGroupe, "'", "''") & "';"
        ' Rows with ID_DEST -100 under the same group name are removed as well.
        BaseDeDonnees.ExecuterRequete(strRequeteSql2, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD))
        references = Nothing

        tempMandat = String.Empty
        ' references stays Nothing when the lookup has no MANDAT_REF; otherwise it holds the
        ' in-memory mandates carrying that reference.
        If (Not IsEmpty(LookUpEditMandat.GetColumnValue("MANDAT_REF"))) Then
            references = table.Select("MANDAT_REF='" & Replace(LookUpEditMandat.GetColumnValue("MANDAT_REF").ToString, "'", "''") & "'")
        End If

        strRequete = ""
        'Enregistrement des champs définissant les groupes
        strRequete = "INSERT INTO REPERE_DESTINATAIRE ( ID_DEST, DOD_CODE, DEST_REPERE, DEST_MONTANT, DEST_DEVISE, DEST_REF_ID, DEST_RI, DEST_ECO, DEST_CODEPAYS_BDF, DEST_TOP_DATE "
        ' ID_MANDAT is listed only when the mandate box is ticked and a reference was looked up;
        ' the same test guards the value appended after the date, so the column and value counts
        ' stay equal.
        strRequete += If(chkRefMandat.Checked AndAlso Not references Is Nothing, ",ID_MANDAT ", "")
        ' The amount from getMontant goes in unquoted, and the currency is always EUR.
        strRequete += (") VALUES ( '" & intIdDest & "', '" & intIdCompte & "', '" & Replace(strGroupe, "'", "''") & "', " & txtMontant.getMontant & ", 'EUR', '" & Replace(txtReferenceGroupe.Text, "'", "''") & "', ")

        '......................Motif 1...........................
        If txtMotif1.Text <> "" Then
            strRequete &= ("'" & Replace(txtMotif1.Text, "'", "''") & "', ")
        Else
            strRequete &= ("NULL, ")
        End If

        '......................Motif Eco...........................
        If cboEco.SelectedValue IsNot Nothing AndAlso TurboDLL.General.TransformeCStr(cboEco.SelectedValue) <> "0" Then
            strRequete &= ("'" & Replace(TurboDLL.General.TransformeCStr(cboEco.SelectedValue), "'", "''") & "', ")
        Else
            strRequete &= ("NULL, ")
        End If

        '......................Pays Banque Française...........................
        If TurboDLL.General.TransformeCStr(cboPaysBDF.SelectedValue) <> "0" Then
            strRequete &= ("'" & Replace(TurboDLL.General.TransformeCStr(cboPaysBDF.SelectedValue), "'", "''") & "', ")
        Else
            strRequete &= ("NULL, ")
        End If

        '......................Top Date...........................
        If txtDernierPrel.Text <> "" Then
            ' The date carries no trailing comma because it is the last value unless the mandate
            ' key follows, and that key brings its own leading comma.
            strRequete &= (TurboDLL.General.FormaterDate(CDate(txtDernierPrel.EditValue)))
        Else
            strRequete &= ("NULL ")
        End If


        ' references(0) is the first in-memory mandate carrying the selected reference.
        strRequete += If(chkRefMandat.Checked AndAlso Not references Is Nothing, "," & references(0)("ID_MANDAT").ToString, "")
        strRequete += (");")

        ' Only the insert decides the result; the deletes above do not affect the return value.
        If BaseDeDonnees.ExecuterRequete(strRequete, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD)) = 0 Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Enregistrements des mandats associes au groupe.
    ''' </summary>
    ''' <returns><c>true</c> if no error, <c>false</c> otherwise.</returns>
    Private Function fct_EnregistrerMandats() As Boolean
        ' An empty DataTableMandat saves nothing and returns True.
        If DataTableMandat.Rows.Count > 0 Then
            Dim VariableTemp As String = Nothing
            Dim dcr As DataRow = Nothing

            For Each dcr In DataTableMandat.Rows
                ' Rows passing both fct_VerifIDMandat and fct_VerifMandatInTable are updated in
                ' place; every other row goes through the reference check and insert path.
                If fct_VerifIDMandat(dcr) AndAlso fct_VerifMandatInTable(dcr) Then
                    Dim drMandatBase As System.Data.DataRow = Nothing
                    ' The stored row is read before the update so its previous signature date can
                    ' be compared afterwards.
                    drMandatBase = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM MANDAT WHERE ID_MANDAT = " & dcr("ID_MANDAT").ToString, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD))

                    'Modification de la table Mandat (type, ICS et date de signature)
                    VariableTemp = "UPDATE MANDAT SET " & " MANDAT_TYPE= '" & Replace(dcr("MANDAT_TYPE").ToString, "'", "''") & "', " & " MANDAT_ICS= '" & Replace(dcr("MANDAT_ICS").ToString, "'", "''") & "', "
                    ' A cleared signature date is written as NULL rather than skipped, so removing
                    ' it in the grid reaches the base.
                    If IsDBNull(dcr("MANDAT_DATE_SIGN")) = True Then
                        VariableTemp += " MANDAT_DATE_SIGN= NULL "
                    Else
                        VariableTemp += " MANDAT_DATE_SIGN= " & TurboDLL.General.FormaterDate(CType(dcr("MANDAT_DATE_SIGN"), Date)) & " "
                    End If

                    VariableTemp += " WHERE ID_MANDAT= " & dcr("ID_MANDAT").ToString & ";"
                    '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@
                    '@   Récupération de la connexion     @
                    '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@
                    BaseDeDonnees.ExecuterRequete(VariableTemp, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD))
                    '==> Créer une entrée d'historique si le mandat a été signé
                    If dcr("MANDAT_DATE_SIGN") IsNot DBNull.Value Then
                        '==> Pas de changement si la date n'a pas changé
                        If drMandatBase("MANDAT_DATE_SIGN") IsNot DBNull.Value AndAlso CType(dcr("MANDAT_DATE_SIGN"), DateTime).ToShortDateString = CType(drMandatBase("MANDAT_DATE_SIGN"), DateTime).ToShortDateString Then
                            ' Dates are compared as short date strings, so a change in time of day
                            ' alone adds no history: a stored 01/03 at 09:00 and a new 01/03 at
                            ' 00:00 compare equal.
                            Continue For
                        End If
                        ' A new or changed signature date is logged; when the stored date was
                        ' NULL, this records the first signature.
                        BaseDeDonnees.ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", dcr("ID_MANDAT").ToString, Replace(gstrNomUtilisateurProfilEnCours, "'", "''"), "Signature du mandat au " & CType(dcr("MANDAT_DATE_SIGN"), Date).ToShortDateString), If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD))
                    ElseIf drMandatBase("MANDAT_DATE_SIGN") IsNot DBNull.Value Then
                        ' Logged only when the grid date is empty and the stored one was set; when
                        ' both are NULL, nothing is logged.
                        BaseDeDonnees.ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", dcr("ID_MANDAT").ToString, Replace(gstrNomUtilisateurProfilEnCours, "'", "''"), "Le mandat n''est plus signé"), If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD))
                    End If
                Else
                    'Vérification que la ref mandat n'est pas déjà prise
                    Dim table As New DataTable

                    ' The reference must be unused across the whole MANDAT table, not just for
                    ' this account, before a mandate is inserted.
                    VariableTemp = "SELECT ID_MANDAT from MANDAT WHERE MANDAT_REF = '" & Replace(dcr("MANDAT_REF").ToString, "'", "''") & "';"
                    table = BaseDeDonnees.RecupererDonneesBase(VariableTemp, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD))
                    If IsNothing(table) OrElse table.Rows.Count = 0 Then
                        'Ajout du mandat
                        Dim tempEtatMandat As String = Nothing
                        ' Recurrent mandates start in FRST and one-off ones in OOFF; for any other
                        ' type tempEtatMandat stays Nothing and is concatenated as empty text.
                        If dcr("MANDAT_TYPE").ToString = objTypeMandat.Recurrent Then
                            tempEtatMandat = objEtatMandat.EtatMandat.FRST.Code
                        ElseIf dcr("MANDAT_TYPE").ToString = objTypeMandat.Ponctuel Then
                            tempEtatMandat = objEtatMandat.EtatMandat.OOFF.Code
                        End If

                        ' SOC_CODE comes from the selected company, MANDAT_FIRST is set to '1' and
                        ' MANDAT_LAST_DATE_USE to NULL, and the account key closes the value list.
                        VariableTemp = "INSERT INTO MANDAT (  SOC_CODE,  MANDAT_REF,  MANDAT_TYPE,  ETAT_MANDAT,  MANDAT_DATE_SIGN,  MANDAT_FIRST,  MANDAT_LAST_DATE_USE,  MANDAT_ICS,  DOD_CODE ) VALUES ( '" & General.gintSocieteSelectionne & "', '" & Replace(dcr("MANDAT_REF").ToString, "'", "''") & "', '" & Replace(dcr("MANDAT_TYPE").ToString, "'", "''") & "', '" & tempEtatMandat & "', "
                        If IsDBNull(dcr("MANDAT_DATE_SIGN")) = True Then
                            VariableTemp += " NULL, "
                        Else
                            VariableTemp += " " & TurboDLL.General.FormaterDate(CType(dcr("MANDAT_DATE_SIGN"), Date)) & ", "
                        End If

                        VariableTemp += "'1', NULL, '" & Replace(dcr("MANDAT_ICS").ToString, "'", "''") & "', " & intIdCompte.ToString & ");"
                        '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@
                        '@   Récupération de la connexion     @
                        '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@
                        BaseDeDonnees.ExecuterRequete(VariableTemp, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD))

                        ' The key of the inserted mandate feeds the history rows that follow: a
                        ' creation row is always added, and a signature row is added when a date
                        ' was given.
                        Dim IntIdMandat As Integer = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD()))
                        BaseDeDonnees.ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", IntIdMandat, Replace(gstrNomUtilisateurProfilEnCours, "'", "''"), "Création du mandat, état du mandat à -Première utilisation (FIRST)-"), If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD))
                        If dcr("MANDAT_DATE_SIGN") IsNot DBNull.Value Then
                            BaseDeDonnees.ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", IntIdMandat, Replace(gstrNomUtilisateurProfilEnCours, "'", "''"), "Signature du mandat au " & CType(dcr("MANDAT_DATE_SIGN"), Date).ToShortDateString), If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD))
                        End If
                    Else
                        ' A reference that is already taken stops the loop with a message and
                        ' False; mandates saved for earlier rows stay in the base.
                        XtraMessageBox.Show("Le mandat qui a pour référence : " & dcr("MANDAT_REF").ToString & " n'a pas pu être enregistré car un mandat possède déjà cette référence.", gstrNomProduit, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                    ' Reached only after an insert: the mandate is found again by its reference,
                    ' and its DOD_CODE is set to intIdCompte.
                    VariableTemp = "SELECT ID_MANDAT from MANDAT WHERE MANDAT_REF = '" & Replace(dcr("MANDAT_REF").ToString, "'", "''") & "';"
                    table = BaseDeDonnees.RecupererDonneesBase(VariableTemp, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD))
                    VariableTemp = " UPDATE MANDAT SET " & " DOD_CODE=" & intIdCompte.ToString & " WHERE ID_MANDAT=" & table.Rows.Item(0).Item("ID_MANDAT").ToString & ";"
                    BaseDeDonnees.ExecuterRequete(VariableTemp, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD))
                End If
            Next
        End If

        Return True
    End Function

End Class
