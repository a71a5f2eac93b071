' Saves a SEPA B2B direct-debit recipient from the form's controls: its DESTINATAIRE row, its link
' to the selected company, its bank account (DOMICILIATION_DESTINATAIRE), the bank (BANQUE) and an
' optional ultimate debtor. The methods share state through form fields: the add methods set
' intIdDEST, intIdCompte and intIdBanque, and later statements depend on them, so a new recipient
' must be inserted before its company link, account and ultimate debtor, and the bank id must be
' set before the account is written. Account and bank edits compare the entered BIC/IBAN with
' gstrAncienBIC and gstrAncienIBAN, move the account's RCUR mandates back to FRST, and write
' HISTO_MANDAT rows. Every statement is built as SQL text with single quotes doubled. Most writes
' treat a result of zero or less from ExecuterRequete as failure.
Imports SuiteEntreprise.Formulaires
Imports TurboDLL
Imports TurboDLL.Sepa
Imports TurboDLL.Sepa.CorpsMessageSEPA
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ControlUtil
Imports SuiteEntreprise.FormMenuSepaDDB2B


Partial Public Class FormDestinataireDD_B2B
    Inherits DevExpress.XtraEditors.XtraForm

    '******************************************************
    '* Date :     12/11/2008
    '* Objet :    Chargement de la table temporaire
    '******************************************************
    '******************************************************
    '* Date :     24/11/2008
    '* Objet : Sauvegarde de variables utiles au programme
    '******************************************************

#Region " Code Module "

    '**********************************************************************************************************
    ' Function : Ajouterdestinataire                                            Date de création : 19/09/2008
    ' Objet    : Ajouter un nouveau destinataire
    ' R.A.     : Les données du formulaire doivent avoir été validées
    '**********************************************************************************************************
    Private Function Ajouterdestinataire() As Boolean

        ' Builds one INSERT whose VALUES list must match the 11 listed columns in order. Each
        ' optional field adds either a quoted literal or NULL, each followed by ", ". Code, name,
        ' country and SIREN are always quoted, so an empty box is stored as an empty string, not
        ' NULL.
        Dim strRequete As String = ""

        '---Insertion de la nouvelle description
        strRequete = "INSERT INTO DESTINATAIRE ( DEST_CODE, DEST_RS, DEST_AD1, " & _
                                                "DEST_AD2, DEST_CP, DEST_VILLE, " & _
                                                "DEST_TEL, DEST_CODEPAYS, DEST_MAIL, " & _
                                                "DEST_REF, DEST_SIREN) " & _
                            "VALUES ( '" & Replace(cbosCodeDEST.Text, "'", "''") & "', '" & Replace(txtRaisonSociale.Text, "'", "''") & "', "

        ' An empty first address line becomes SQL NULL rather than an empty string. The same
        ' pattern applies to the second address, postal code, city, telephone, mail and reference.
        If txtAdresse1.Text <> "" Then
            strRequete = strRequete & "'" & Replace(txtAdresse1.Text, "'", "''") & "', "

        Else
            strRequete = strRequete & "NULL, "
        End If

        If txtAdresse2.Text <> "" Then
            strRequete = strRequete & "'" & Replace(txtAdresse2.Text, "'", "''") & "', "

        Else
            strRequete = strRequete & "NULL, "
        End If

        If Not TurboDLL.General.IsEmpty(txtCodePostal.Text) Then
            strRequete = strRequete & "'" & Replace(txtCodePostal.Text, "'", "''") & "', "

        Else
            strRequete = strRequete & "NULL, "
        End If

        If Not (TurboDLL.General.IsEmpty(cboVille.EditValue)) Then
            strRequete = strRequete & "'" & TurboDLL.General.TransformeCStr(cboVille.EditValue, False, True) & "', "

        Else
            strRequete = strRequete & "NULL, "
        End If

        If Not (TurboDLL.General.IsEmpty(txtNumTelephone.Text)) Then
            strRequete = strRequete & "'" & Replace(txtNumTelephone.Text, "'", "''") & "', "

        Else
            strRequete = strRequete & "NULL, "
        End If

        strRequete = strRequete & "'" & TurboDLL.General.TransformeCStr(cboCodePays.SelectedValue, False, True) & "', "

        If txtMail.Text <> "" Then
            strRequete = strRequete & "'" & Replace(txtMail.Text, "'", "''") & "', "

        Else
            strRequete = strRequete & "NULL, "
        End If

        If txtIdentification.Text <> "" Then
            strRequete = strRequete & "'" & Replace(txtIdentification.Text, "'", "''") & "', "

        Else
            strRequete = strRequete & "NULL, "
        End If

        ' SIREN is the last value, so it has no trailing comma and the next line closes the list.
        strRequete = strRequete & "'" & Replace(txtSIREN.Text, "'", "''") & "'"

        strRequete = strRequete & ");"

        ' Exit Function in a Boolean function returns False, so a failed insert stops the add
        ' before any id is read.
        If TurboDLL.BaseDeDonnees.ExecuterRequete( _
                                  strRequete, _
                                  AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True) <= 0 Then
            Exit Function
        End If

        Dim strNewDEST As String

        ' Reads the new id back by DEST_CODE. Sorting by ID_DEST descending makes the highest id
        ' win when several rows share the code: rows with ids 4 and 9 yield 9.
        strNewDEST = "SELECT ID_DEST from DESTINATAIRE WHERE DEST_CODE = '" & Replace(cbosCodeDEST.Text, "'", "''") & "' ORDER BY ID_DEST DESC;"
        ' objTableTemp is a field reused by every read-back in this class, so it is cleared before
        ' each query.
        objTableTemp = Nothing
        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strNewDEST, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)

        If objTableTemp Is Nothing Then Exit Function
        If objTableTemp.Rows.Count = 0 Then Exit Function
        ' intIdDEST is used afterwards by AjouterSocieteDEST, AjouterCompte, AjouterUltimateDebtor
        ' and the update methods.
        intIdDEST = CType(objTableTemp.Rows(0)("ID_DEST"), Integer)

        ' The company link is created only after the recipient row and its id exist. Its outcome
        ' becomes the result of the whole add.
        If Not AjouterSocieteDEST() Then Return False

        Return True

    End Function

    '*********************************************************************************************************************
    ' Function : AjouterSocieteDEST                                Date de création : 19/09/2008
    ' Objet    : Rattacher le destinataire à la société sélectionnée
    '*********************************************************************************************************************
    Private Function AjouterSocieteDEST() As Boolean

        ' Requires intIdDEST to already hold the new recipient's id. The company code and the id
        ' are both written as quoted literals.
        Dim strRequete As String

        '---Insertion de la nouvelle description
        strRequete = "INSERT INTO SOCIETE_DESTINATAIRE ( SOC_CODE, ID_DEST ) " & _
                            "VALUES ( '" & General.gintSocieteSelectionne & "', '" & intIdDEST & "');"

        If TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True) <= 0 Then Return False
        Return True

    End Function

    '-----------------------------------------------------------------------------------------------
    'Modifier un destinataire
    '-----------------------------------------------------------------------------------------------
    Private Function Modifierdestinataire() As Boolean

        ' Mirrors the insert column by column but targets the existing row intIdDEST. An optional
        ' box left empty writes NULL, so clearing a field erases the stored value.
        Dim strRequete As String = ""

        strRequete = "UPDATE DESTINATAIRE SET " & _
                                       "DEST_CODE='" & Replace(cbosCodeDEST.Text, "'", "''") & "', " & _
                                       "DEST_RS='" & Replace(txtRaisonSociale.Text, "'", "''") & "', "

        If txtAdresse1.Text <> "" Then
            strRequete = strRequete & "DEST_AD1= '" & Replace(txtAdresse1.Text, "'", "''") & "', "

        Else
            strRequete = strRequete & "DEST_AD1= NULL, "
        End If

        If txtAdresse2.Text <> "" Then
            strRequete = strRequete & "DEST_AD2= '" & Replace(txtAdresse2.Text, "'", "''") & "', "

        Else
            strRequete = strRequete & "DEST_AD2= NULL, "
        End If

        If Not TurboDLL.General.IsEmpty(txtCodePostal.Text) Then
            strRequete = strRequete & "DEST_CP='" & Replace(txtCodePostal.Text, "'", "''") & "', "

        Else
            strRequete = strRequete & "DEST_CP=NULL, "
        End If

        If Not (TurboDLL.General.IsEmpty(cboVille.EditValue)) Then
            strRequete = strRequete & "DEST_VILLE='" & TurboDLL.General.TransformeCStr(cboVille.EditValue, False, True) & "', "

        Else
            strRequete = strRequete & "DEST_VILLE=NULL, "
        End If

        If Not (TurboDLL.General.IsEmpty(txtNumTelephone.Text)) Then
            strRequete = strRequete & "DEST_TEL='" & Replace(txtNumTelephone.Text, "'", "''") & "', "

        Else
            strRequete = strRequete & "DEST_TEL=NULL, "
        End If

        strRequete = strRequete & "DEST_CODEPAYS='" & TurboDLL.General.TransformeCStr(cboCodePays.SelectedValue, False, True) & "', "

        If txtMail.Text <> "" Then
            strRequete = strRequete & "DEST_MAIL= '" & Replace(txtMail.Text, "'", "''") & "', "

        Else
            strRequete = strRequete & "DEST_MAIL= NULL, "
        End If

        If txtIdentification.Text <> "" Then
            strRequete = strRequete & "DEST_REF= '" & Replace(txtIdentification.Text, "'", "''") & "', "

        Else
            strRequete = strRequete & "DEST_REF= NULL, "
        End If

        ' No trailing comma here, only a space, because the WHERE clause follows directly.
        strRequete = strRequete & "DEST_SIREN= '" & Replace(txtSIREN.Text, "'", "''") & "' "

        ' intIdDEST must hold the id of the recipient being edited. If no row matches, the result
        ' is zero or less and the method returns False.
        strRequete = strRequete & "WHERE ID_DEST=" & intIdDEST & ";"

        If TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True) <= 0 Then Return False
        Return True

    End Function

    '****************************************************************************************************************************
    'COMPTE DU DESTINATAIRE - DEBUT
    '****************************************************************************************************
    'Craetion  d'un compte
    '****************************************************************************************************
    Private Function AjouterCompte() As Boolean

        ' Inserts the recipient's account, then reads its generated DOD_CODE into intIdCompte.
        ' Requires intIdDEST and intIdBanque to be set.
        Dim strRequete As String
        Dim strRequeteRecupereDEST As String

        ' The IBAN is taken as RecupererIban builds it, not read from a single text box.
        Dim IBAN As String = RecupererIban()

        ' intIdBanque is written unquoted as a number, so it must already hold a bank id, for
        ' example from AjouterCreationBanque.
        strRequete = "INSERT INTO DOMICILIATION_DESTINATAIRE ( ID_DEST, " & _
                                                "DOD_IBAN, ID_BANQUE, DOD_AGENCE ) " & _
                            "VALUES ( '" & intIdDEST & "', '" & Replace(IBAN, "'", "''") & "', " & intIdBanque & ", '" & Replace(cbosCompte.Text, "'", "''") & "' );"

        If TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True) <= 0 Then Exit Function

        ' Finds the new account by branch text and recipient. With several matches the highest
        ' DOD_CODE is taken.
        strRequeteRecupereDEST = "SELECT DOD_CODE from DOMICILIATION_DESTINATAIRE WHERE DOD_AGENCE = '" & Replace(cbosCompte.Text, "'", "''") & "' AND ID_DEST = " & intIdDEST & " ORDER BY DOD_CODE DESC;"
        objTableTemp = Nothing
        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteRecupereDEST, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)

        If objTableTemp Is Nothing Then Exit Function
        If objTableTemp.Rows.Count = 0 Then Exit Function

        ' intIdCompte identifies the account whose mandates ModifierCompte and ModifierBanque
        ' later update.
        intIdCompte = CType(objTableTemp.Rows(0)("DOD_CODE"), Integer)

        Return True

    End Function

    '****************************************************************************************************************
    'Modification d'un compte
    '****************************************************************************************************************

    Private Function ModifierCompte() As Boolean

        ' Updates the account and, depending on what changed, the mandates attached to it. The
        ' bank-change test at the top is repeated further down to write the BIC history, so both
        ' blocks must keep the same condition.
        Dim strrequete As String = ""

        Dim clsEtatDuMandat As clsGestionEtatMandat

        ' 07/01/2014 TEST DU CHANGEMENT DE CODE BIC/IBAN afin de mettre l'état à FRST.

        Dim IBAN As String = RecupererIban()
        ' A bank change means the first 8 BIC characters differ, or both the full BIC and the IBAN
        ' changed. For example, old "AAAABBCC" and new "AAAABBCCXXX" share their first 8
        ' characters. With the IBAN unchanged, no mandate is touched. With the IBAN also changed,
        ' the FRST branch runs.
        Dim bic As String = txtCodeBic.Text

        ' 03/01/2014 RECUP DE L'ETAT ACTUELLE DU MANDAT.
        clsEtatDuMandat = clsGestionEtatMandat.getInstance()

        ' Test si modification de la banque.
        If (Microsoft.VisualBasic.Left(bic, 8) <> Microsoft.VisualBasic.Left(gstrAncienBIC, 8)) _
           OrElse ((bic <> gstrAncienBIC) AndAlso (IBAN <> gstrAncienIBAN)) Then

            ' Only mandates of this account that are in RCUR are reset to FRST. The old BIC is
            ' kept in OLD_DEST_BIC. Concatenating True puts the text True into the SQL.
            strrequete = "UPDATE MANDAT SET OLD_DEST_BIC='" & Replace(gstrAncienBIC, "'", "''") _
                                    & "', OLD_UPDATE_DEST_BIC=" & True _
                                    & ", ETAT_MANDAT='" & clsEtatDuMandat.EtatMandat.FRST.Code _
                                    & "' WHERE DOD_CODE=" & intIdCompte _
                                    & " AND ETAT_MANDAT='" & clsEtatDuMandat.EtatMandat.RCUR.Code & "';"


        ElseIf (IBAN <> gstrAncienIBAN) Then

            ' When only the IBAN changed, the bank is treated as unchanged: the old IBAN is
            ' recorded and the mandate state stays as it is.
            strrequete = "UPDATE MANDAT SET OLD_DEST_IBAN='" & Replace(gstrAncienIBAN, "'", "''") _
                                    & "', OLD_UPDATE_DEST_IBAN=" & True _
                                    & " WHERE DOD_CODE=" & intIdCompte _
                                    & " AND ETAT_MANDAT='" & clsEtatDuMandat.EtatMandat.RCUR.Code & "';"

            ' The IBAN history row is inserted at once, with CONVERSION 0, for every mandate of
            ' the account whatever its state. It is written before the mandate update below, and
            ' its result is not checked.
            TurboDLL.BaseDeDonnees.ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) " & _
                                                                 "SELECT ID_MANDAT,'{1}','{2}',0 FROM MANDAT WHERE DOD_CODE = {0}", _
                                                                 intIdCompte, Replace(TurboDLL.General.gstrNomUtilisateurProfilEnCours, "'", "''"), _
                                                                 "Changement de compte du destinataire.  Ancien IBAN : " & Replace(gstrAncienIBAN, "'", "''") & _
                                                                 ", nouvel IBAN : " & Replace(IBAN, "'", "''")), _
                                                   AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True)

        End If

        ' strrequete stays empty when neither the BIC nor the IBAN changed, so no mandate update
        ' is sent.
        If strrequete <> "" Then
            ' Si l'uitlisateur à modifié le code bic ou bien le code IBAN
            ' on met à jour les mandats rattachés.
            BaseDeDonnees.ExecuterRequete(strrequete, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True)
        End If

        ' test pour savoir si un bic a été modifié, si oui : historisation du passage en état FRST
        If (Microsoft.VisualBasic.Left(bic, 8) <> Microsoft.VisualBasic.Left(gstrAncienBIC, 8)) _
           OrElse ((bic <> gstrAncienBIC) AndAlso (IBAN <> gstrAncienIBAN)) Then
            ' This runs under the same condition as the FRST reset above. It logs a row for every
            ' mandate of the account with
            ' CONVERSION 1. The apostrophe in l''état is doubled because the text lands inside a
            ' SQL literal.
            TurboDLL.BaseDeDonnees.ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) " & _
                                                                 "SELECT ID_MANDAT,'{1}','{2}',1 FROM MANDAT WHERE DOD_CODE = {0}", _
                                                                 intIdCompte, Replace(TurboDLL.General.gstrNomUtilisateurProfilEnCours, "'", "''"), _
                                                                 "Changement de BIC du destinataire. Ancien code BIC : " & Replace(gstrAncienBIC, "'", "''") & _
                                                                 ", nouveau code BIC : " & Replace(bic, "'", "''") & _
                                                                 ". Passage à l''état -Première utilisation du mandat (FRST)-"), _
                                                   AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True)

        End If

        ' 03-11-2015, ajout de "ID_BANQUE=" & intIdBanque & ", " lié aux cahngement d'état du mandat au changement de banque

        strrequete = "UPDATE DOMICILIATION_DESTINATAIRE SET DOD_IBAN='" & Replace(IBAN, "'", "''") _
                                    & "', ID_BANQUE=" & intIdBanque & ", " _
                                    & "DOD_AGENCE='" & Replace(cbosCompte.Text, "'", "''") _
                                    & "' WHERE ID_DEST=" & intIdDEST _
                                    & " AND DOD_CODE=" & intIdCompte & ";"

        ' The account row is matched on both recipient and account id. ID_BANQUE is rewritten too,
        ' so intIdBanque must point to the bank now selected.
        If TurboDLL.BaseDeDonnees.ExecuterRequete(strrequete, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True) <= 0 Then Return False

        Return True

    End Function

    '****************************************************************************************************
    'Creation d'une banque
    '****************************************************************************************************

    Private Function AjouterCreationBanque() As Boolean
        ' Returns the id of a bank for the entered BIC in intIdBanque. It reuses an existing row
        ' when one exists; otherwise it inserts a new row under a name not yet used.
        Dim rowBanque As DataRow
        Dim strRequete As String
        Dim strNomBanque As String

        'vérifier si BIC existe déjà
        rowBanque = TurboDLL.BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_BIC = '" & Replace(txtCodeBic.Text, "'", "''") & "'",
                                                                      AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)

        ' An existing BIC is reused as is: the entered name and country are ignored and nothing is
        ' inserted.
        If rowBanque IsNot Nothing Then
            intIdBanque = CType(rowBanque.Item("ID_BANQUE"), Integer)
            Return True
        End If

        strNomBanque = txtNomBanque.Text

        ' With no name entered, the BIC also serves as the bank name.
        If TurboDLL.General.IsEmpty(strNomBanque) Then strNomBanque = txtCodeBic.Text

        'vérifier si Nom de la banque existe déjà
        rowBanque = TurboDLL.BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_NOM = '" & Replace(strNomBanque, "'", "''") & "'",
                                                                      AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)
        ' On a name clash, a counter 1, 2, … is appended to the original name until no BANQUE row
        ' has that name.
        If rowBanque IsNot Nothing Then
            Dim intIdentifiant As Integer = 0
            Dim strPremiereNomBanque As String
            strPremiereNomBanque = strNomBanque

            Do
                intIdentifiant = intIdentifiant + 1

                ' Keeps the name within 70 characters by cutting the original by the counter's
                ' length plus one. A 70-character name with counter 1 becomes 68 characters plus
                ' "1" (69). A 69-character name with counter 10 becomes 66 plus "10" (68).
                If strPremiereNomBanque.Length + intIdentifiant.ToString.Length > 70 Then
                    strNomBanque = strPremiereNomBanque.Substring(0, strPremiereNomBanque.Length - intIdentifiant.ToString.Length - 1) & intIdentifiant
                Else
                    ' Short enough: the counter is appended directly, so "BANK" with counter 2
                    ' becomes "BANK2".
                    strNomBanque = strPremiereNomBanque & intIdentifiant
                End If

                rowBanque = TurboDLL.BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_NOM = '" & Replace(strNomBanque, "'", "''") & "'",
                                                                              AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)

            Loop While rowBanque IsNot Nothing

        End If

        ' The bank's country comes from cboCodePaysBanque, not from the recipient's country box.
        strRequete = "INSERT INTO BANQUE ( BQE_CODEPAYS, BQE_NOM, BQE_BIC ) " & _
                     "VALUES ( '" & TurboDLL.General.TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) & "', " & _
                     "'" & Replace(strNomBanque, "'", "''") & "', " & _
                     "'" & Replace(txtCodeBic.Text, "'", "''") & "' );"


        If TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True) <= 0 Then
            Return False
        End If

        ' The new bank id is read as the last inserted id on the same module database, right after
        ' the insert.
        intIdBanque = TurboDLL.BaseDeDonnees.RecupererDonneeIdDernierChampInserer(AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)
        Return True

    End Function

    '****************************************************************************************************
    'Modification de la banque
    '****************************************************************************************************

    Private Function ModifierBanque() As Boolean

        ' Updates the bank row and, when the BIC differs from gstrAncienBIC, resets the account's
        ' RCUR mandates to FRST. Unlike ModifierCompte, any difference in the full BIC counts, not
        ' only in its first 8 characters.
        Dim strrequete As String = String.Empty

        Dim clsEtatDuMandat As clsGestionEtatMandat
        Dim bic As String = txtCodeBic.Text

        ' 03/01/2014 RECUP DE L'ETAT ACTUELLE DU MANDAT.
        clsEtatDuMandat = clsGestionEtatMandat.getInstance()

        ' affectation d'un nouvesau BIC
        If bic <> gstrAncienBIC Then

            ' Same mandate reset as in ModifierCompte, limited to the account intIdCompte and to
            ' mandates in RCUR.
            strrequete = "UPDATE MANDAT SET OLD_DEST_BIC='" & Replace(gstrAncienBIC, "'", "''") _
                                    & "', OLD_UPDATE_DEST_BIC=" & True _
                                    & ", ETAT_MANDAT='" & clsEtatDuMandat.EtatMandat.FRST.Code _
                                    & "' WHERE DOD_CODE=" & intIdCompte _
                                    & " AND ETAT_MANDAT='" & clsEtatDuMandat.EtatMandat.RCUR.Code & "';"

            ' Writes a history row with CONVERSION 0 for every mandate of the account, before the
            ' state update below. Its result is not checked.
            BaseDeDonnees.ExecuterRequete("INSERT INTO HISTO_MANDAT (PROFIL_SE, CONVERSION,LIBELLE,ID_MANDAT) " & _
                                          "SELECT '" & Replace(TurboDLL.General.gstrNomUtilisateurProfilEnCours, "'", "''") & "',0,'Passage en état first " & _
                                                "(Modification du code BIC de la domiciliation rattachée)',ID_MANDAT " & _
                                                            "FROM MANDAT WHERE DOD_CODE = " & intIdCompte, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True)

        End If

        ' Si l'uitlisateur à modifié le code bic, on place le mandat à l'état FRST.
        If strrequete <> "" Then
            ' The mandate update's result is ignored; only the bank update below decides the
            ' return value.
            TurboDLL.BaseDeDonnees.ExecuterRequete(strrequete, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True)
        End If

        ' Rewrites the BANQUE row intIdBanque, which every account pointing at that id shares.
        ' Unlike AjouterCreationBanque, an empty name is written as entered.
        strrequete = "UPDATE BANQUE SET BQE_CODEPAYS='" & TurboDLL.General.TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) & "', " _
                               & "BQE_NOM='" & Replace(txtNomBanque.Text, "'", "''") & "', " _
                               & "BQE_BIC='" & Replace(txtCodeBic.Text, "'", "''") & "' " _
                               & "WHERE ID_BANQUE=" & intIdBanque.ToString & ";"

        If TurboDLL.BaseDeDonnees.ExecuterRequete(strrequete, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True) <= 0 Then Return False
        Return True

    End Function


#End Region

#Region "CODE ULTIMATE DEBTOR"
    '****************************************************************************************************
    'AJOUT DESTINATAIRE FINAL (ULTIMATE DEBTOR)
    '****************************************************************************************************
    '---------------------------------------------------------------------------------------------------
    'Ajout d'un nouveau destinataire final (Ultimate Debtor)
    '---------------------------------------------------------------------------------------------------
    Private Function AjouterUltimateDebtor() As Boolean

        ' Inserts an ultimate debtor for intIdDEST and keeps its name in strUltimateRs. It runs
        ' only when the feature is on and a debtor has been entered.
        Dim boolUltimateDebtorEnabled As Boolean

        ' The feature counts as on only when gintUltimate is 1 and the ultimate-debtor group box
        ' is visible.
        boolUltimateDebtorEnabled = (CType(General.gintUltimate, Integer) = 1) And (Me.gbxUltimateDebtor.Visible = True)

        Dim intCodeUltimateDebitor As Integer

        ' An empty combo or its placeholder prompt means no ultimate debtor was chosen.
        If (Me.cbosCodeUltimateDebtorDEST.Text = Nothing) OrElse (cbosCodeUltimateDebtorDEST.Text = "") _
          OrElse (cbosCodeUltimateDebtorDEST.Text = "- Sélectionnez un destinataire final -") Then

            intCodeUltimateDebitor = 0

        Else

            intCodeUltimateDebitor = 1

        End If


        ' Boolean And Integer is a bitwise And: True (-1) And 1 gives 1, which is true; False (0)
        ' And 1, or any value And 0, gives 0.
        If (boolUltimateDebtorEnabled And intCodeUltimateDebitor) Then

            Dim strRequete As String
            Dim strRequeteDestFinal As String

            ' The debtor's name is the combo text. The address and identification boxes supply
            ' their apostrophe-doubled text. The row is tied to the recipient intIdDEST.
            strRequete = " INSERT INTO ULTIMATE_DEBTOR (  ULTDBT_RS,  ULTDBT_AD1,  ULTDBT_AD2, " & _
                         " ULTDBT_CODEPAYS,  ULTDBT_IDENT,  ID_DEST ) VALUES ( '" & _
                         Replace(cbosCodeUltimateDebtorDEST.Text, "'", "''") & "', '" & TurboDLL.General.TransformeCStr(Me.txtUltimateDebtorAdresse1.strDoubleApostrophe, False, True) & "', '" & _
                         TurboDLL.General.TransformeCStr(Me.txtUltimateDebtorAdresse2.strDoubleApostrophe, False, True) & "', '" & Replace(Convert.ToString(cboUltimateDebtorCodePays.SelectedValue), "'", "''") & "', '" & _
                         TurboDLL.General.TransformeCStr(Me.txtUltimateDebtorIdentification.strDoubleApostrophe, False, True) & "', " & _
                         intIdDEST & ");"

            If TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True) <= 0 Then
                Return False
            End If

            ' Reads the row back by name and recipient to confirm the insert and fetch the stored
            ' name.
            strRequeteDestFinal = " SELECT * FROM ULTIMATE_DEBTOR  WHERE ULTDBT_RS = '" & Replace(cbosCodeUltimateDebtorDEST.Text, "'", "''") & "' " & _
                                  "AND ID_DEST = " & intIdDEST & " ; "

            objTableTemp = Nothing
            objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteDestFinal, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)

            ' These exits return False even though the insert itself succeeded.
            If objTableTemp Is Nothing Then Exit Function
            If objTableTemp.Rows.Count = 0 Then Exit Function

            ' strUltimateRs keeps the stored name of the ultimate debtor that was just inserted.
            strUltimateRs = CType(objTableTemp.Rows(0)("ULTDBT_RS"), String)

        End If

        ' Also reached when the feature is off or no debtor was chosen, which counts as success.
        Return True

    End Function

    '-----------------------------------------------------------------------------------------------------------
    'Modification d'un destinataire final (Ultimate Debtor)
    Private Function ModifierUltimateDebtor() As Boolean
        'Modifie les informations de l'ultimate debtor

        If (CType(General.gintUltimate, Integer) = 1) And (Me.gbxUltimateDebtor.Visible = True) Then

            ' The row is found by the debtor's name and intIdDEST, so the name itself is never
            ' changed. A name typed that matches no row makes the update return zero or less, so
            ' the method returns False.
            Dim strrequete As String

            strrequete = " UPDATE ULTIMATE_DEBTOR SET  ULTDBT_AD1 = '" & TurboDLL.General.TransformeCStr(Me.txtUltimateDebtorAdresse1.strDoubleApostrophe, False, True) & "', " & _
                         " ULTDBT_AD2 = '" & TurboDLL.General.TransformeCStr(Me.txtUltimateDebtorAdresse2.strDoubleApostrophe, False, True) & "', " & _
                         " ULTDBT_CODEPAYS = '" & Replace(Convert.ToString(cboUltimateDebtorCodePays.SelectedValue), "'", "''") & "', " & _
                         " ULTDBT_IDENT = '" & TurboDLL.General.TransformeCStr(Me.txtUltimateDebtorIdentification.strDoubleApostrophe, False, True) & "' " & _
                         "WHERE ULTDBT_RS = '" & Replace(cbosCodeUltimateDebtorDEST.Text, "'", "''") & "' AND ID_DEST = " & intIdDEST & ";"

            If TurboDLL.BaseDeDonnees.ExecuterRequete(strrequete, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True) <= 0 Then Return False

        End If


        ' When the feature is off, nothing is written and the method reports success.
        Return True

    End Function

#End Region

End Class
