' Writes a direct-debit record to DEBIT_DIRECT from the form's fields, in the core or B2B module
' database chosen by blnIsB2b. Enregistrer drives the save: it keeps intIdCompte, intIdDest and
' intIdBanque, runs the four TestEnregistrer checks, and then replaces six text boxes with their
' strDoubleApostrophe values. It then saves the bank, recipient, company link, account, debit and
' ultimate debtor in that order, stopping at the first failure. AjouterDebitDirect and
' ModifierDebitDirect read those boxes through .Text, so they rely on that replacement.
' RestaurerTextes puts the typed text back on every exit after it.
#Region " Importations "
Imports System.Windows.Forms.Control
Imports ClassImpression.Utilitaires
Imports TurboDLL
Imports System.Drawing
#End Region

Partial Public Class FormDebitDirect
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Méthodes Ajout Modif Suppr "

#Region " AjouterDebitDirect "

    ''' <summary>
    ''' Builds one INSERT whose column list and value list must stay in step: each optional field
    ''' adds either a quoted value or NULL at the same position. After the insert, a SELECT finds
    ''' the new row and stores its DD_NUM in intIdVir.
    ''' </summary>
    Private Function AjouterDebitDirect() As Boolean
        Dim strRQT As String '//Préparation de la requête
        Dim strRQTRecherche As String
        Dim strIBAN As String

        '//Récupération de l'iban saisi
        strIBAN = RecupererIban()

        '//Préparation de la requête
        strRQT = "INSERT INTO DEBIT_DIRECT ( " & _
                 "SOC_CODE, DOD_CODE, DEST_CODE, ID_DEST, DD_RS, DD_AD1, DD_AD2, DD_DEST_CODEPAYS, DD_DEST_REF, DD_DEST_MAIL, " & _
                 "DD_AGENCE, ID_BANQUE, DD_BQE_NOM, DD_BQE_CODEPAYS, DD_BQE_BIC, " & _
                 "DD_REPERE, DD_IBAN, DD_MONTANT, DD_DEVISE, DD_REF_ID, DD_RI, DD_ECO, DD_CODEPAYS_BDF, " & _
                 "DD_MANDAT_REF, DD_ETAT_MANDAT, DD_MANDAT_DATE_SIGN, DD_DEST_TYPE_JURIDIQUE, DD_MIGRATION, DD_MIGRATION_EFFECTUEE, " & _
                 "DD_EXECUTION"

        '//trop rigide (pas générique) mais la solution la plus simple
        If gintUltimate = 1 And (cbosUltimateDebtor.Text <> Nothing AndAlso cbosUltimateDebtor.Text <> "" AndAlso cbosUltimateDebtor.Text <> "- Sélectionnez un Destinataire final -") Then
            ' ULTDBT_RS joins the column list under the same test that later appends its value, so
            ' both tests must stay identical or the column and value counts differ.
            strRQT &= ", ULTDBT_RS"
        End If

        ' Values follow the column order above: company, account id, destination code, destination
        ' id, then company name.
        strRQT &= ") VALUES ( '" & gintSocieteSelectionne & "', '" & intIdCompte & "', '" & cbosCodeDest.strDoubleApostrophe & "', '" & intIdDest & "', '" & txtRaisonSociale.Text & "',"

        If txtAdresse1.Text <> "" Then
            strRQT &= "'" & txtAdresse1.Text & "', "
        Else
            strRQT &= "NULL, "
        End If

        If txtAdresse2.Text <> "" Then
            strRQT &= "'" & txtAdresse2.Text & "', "
        Else
            strRQT &= "NULL, "
        End If

        strRQT &= "'" & TurboDLL.General.TransformeCStr(cboCodePays.SelectedValue, False, True) & "', "

        If txtReferenceDest.Text <> "" Then
            strRQT &= "'" & txtReferenceDest.Text & "', "
        Else
            strRQT &= "NULL, "
        End If

        If txtMail.Text <> "" Then
            strRQT &= "'" & txtMail.strDoubleApostrophe & "', "
        Else
            strRQT &= "NULL, "
        End If

        ' The bank name is cut to its first 70 characters before its apostrophes are doubled. This
        ' is the same 70 limit that txtNomBanque_leave keeps when it numbers duplicate names.
        strRQT &= "'" & cbosCompte.strDoubleApostrophe & "', '" & intIdBanque.ToString() & "', '" & Replace(Strings.Left(txtNomBanque.Text, 70), "'", "''") & "', '" & TurboDLL.General.TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) & "', '" & txtCodeBic.strDoubleApostrophe & "', "

        ' DD_REPERE takes the filter item only while the filter box is ticked; otherwise it is
        ' NULL.
        If chkFiltre.Checked = True Then
            strRQT &= "'" & cboFiltre.strDoubleApostrophe & "', "
        Else
            strRQT &= "NULL, "
        End If

        ' The amount from getMontant goes in unquoted as a number, and the currency is always EUR.
        strRQT &= "'" & Replace(strIBAN, "'", "''") & "', " & txtMontant.getMontant & ", 'EUR', '" & txtReferencePaiement.Text & "', "

        If txtMotif1.Text <> "" Then
            strRQT &= "'" & txtMotif1.Text & "', "
        Else
            strRQT &= "NULL, "
        End If

        ' A SelectedValue that converts to "0" stores NULL for the economic code.
        If TurboDLL.General.TransformeCStr(cboEco.SelectedValue, False, True) <> "0" Then
            strRQT &= "'" & TurboDLL.General.TransformeCStr(cboEco.SelectedValue, False, True) & "', "
        Else
            strRQT &= "NULL, "
        End If

        ' The BDF country is NULL when its value converts to "0" or to Nothing, whereas the
        ' economic code above tests only "0".
        If TurboDLL.General.TransformeCStr(cboPaysBDF.SelectedValue, False, True) <> "0" AndAlso TurboDLL.General.TransformeCStr(cboPaysBDF.SelectedValue, False, True) <> Nothing Then
            strRQT &= "'" & TurboDLL.General.TransformeCStr(cboPaysBDF.SelectedValue, False, True) & "', "
        Else
            strRQT &= "NULL, "
        End If

        ' The mandate values come from the row selected in LookUpEditMandat. The reference and
        ' state are quoted with doubled apostrophes, the signature date goes through FormaterDate,
        ' and MIGRATION and MIGRATION_EFFECTUEE are written unquoted as their ToString text.
        strRQT &= "'" & Replace(LookUpEditMandat.GetColumnValue("MANDAT_REF").ToString(), "'", "''") & "', "
        strRQT &= "'" & Replace(LookUpEditMandat.GetColumnValue("ETAT_MANDAT").ToString(), "'", "''") & "', "
        strRQT &= TurboDLL.General.FormaterDate(CDate(LookUpEditMandat.GetColumnValue("MANDAT_DATE_SIGN")), False) & ", "
        ' DD_DEST_TYPE_JURIDIQUE records the scheme: B2B when blnIsB2b is set, otherwise CORE.
        strRQT &= "'" & If(blnIsB2b, "B2B", "CORE") & "', "

        strRQT = strRQT & "" & LookUpEditMandat.GetColumnValue("MIGRATION").ToString() & ", "
        strRQT = strRQT & "" & LookUpEditMandat.GetColumnValue("MIGRATION_EFFECTUEE").ToString() & ", "

        ' DD_EXECUTION is the last fixed value, so neither branch adds a trailing comma; the
        ' optional ultimate-debtor value brings its own leading comma.
        If chkDateExecution.Checked = True Then
            strRQT &= TurboDLL.General.FormaterDate(dtpDateExecution.DateTime, False)
        Else
            strRQT &= "NULL "
        End If

        '//trop rigide (pas générique) mais la solution la plus simple
        If gintUltimate = 1 And (cbosUltimateDebtor.Text <> Nothing AndAlso cbosUltimateDebtor.Text <> "" AndAlso cbosUltimateDebtor.Text <> "- Sélectionnez un Destinataire final -") Then
            ' Appended after DD_EXECUTION, matching ULTDBT_RS as the last column in the list.
            strRQT &= ", '" & cbosUltimateDebtor.strDoubleApostrophe & "'"
        End If

        strRQT &= ") ; "

        '//Exécution de la requete
        If BaseDeDonnees.ExecuterRequete(strRQT, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing) = 0 Then
            ' A result of 0 from ExecuterRequete counts as failure and stops before the lookup.
            Return False
        End If

        '//Préparation de la requête
        strRQTRecherche = "SELECT DD_NUM, DD_EXECUTION from DEBIT_DIRECT Where ID_DEST = " & intIdDest.ToString() & " AND DD_NUM <> " & intIdVir.ToString() & " AND SOC_CODE = " & gintSocieteSelectionne & " AND "
        ' An account of -1 is searched as '0'.
        If intIdCompte <> -1 Then
            strRQTRecherche &= "DOD_CODE = " & intIdCompte & " AND "
        Else
            strRQTRecherche &= "DOD_CODE = '0' AND "
        End If

        '//ajout de criteres pour garantir l'uniquicité
        If chkDateExecution.Checked = False Then

        Else
            ' With an execution date ticked, the date joins the criteria, so debits of the same
            ' amount on different dates are told apart.
            strRQTRecherche &= " DD_EXECUTION = " & TurboDLL.General.FormaterDate(dtpDateExecution.DateTime, False) & " AND "
        End If

        strRQTRecherche &= "DD_MONTANT = " & txtMontant.getMontant & " ORDER BY DD_NUM DESC; "

        '//Execution de la requête
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRQTRecherche, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)

        '//Test si il y a eu un problème d'accés base de données
        If objTableTemp Is Nothing Then Return False

        ' No matching row returns False even though the INSERT itself has already run.
        If objTableTemp.Rows.Count = 0 Then Return False

        ' intIdVir now holds the new DD_NUM, which ModifierUltimateDebtor and ModifierDebitDirect
        ' use in their WHERE clause.
        intIdVir = CInt(objTableTemp.Rows(0).Item("DD_NUM"))

        Return True

    End Function
#End Region

#Region " ModifierDebitDirect "

    ''' <summary>
    ''' Rewrites the DEBIT_DIRECT row whose DD_NUM is intIdVir with the current form values.
    ''' DD_REPERE and ULTDBT_RS are not in the SET list, so they keep their stored values;
    ''' ModifierUltimateDebtor writes the ultimate debtor separately.
    ''' </summary>
    Private Function ModifierDebitDirect() As Boolean

        Dim strRQT As String '//Préparation de la requête
        Dim strIBAN As String

        '//Récupération de l'iban saisi
        strIBAN = RecupererIban()

        '//Modif de la b.d.d.
        strRQT = "UPDATE DEBIT_DIRECT SET SOC_CODE = '" & gintSocieteSelectionne & "', "
        ' An intIdCompte of -1 means no account and is stored as '0'.
        If intIdCompte <> -1 Then
            strRQT &= "DOD_CODE = '" & intIdCompte & "', "
        Else
            strRQT &= "DOD_CODE = '0', "
        End If


        strRQT &= "DEST_CODE = '" & cbosCodeDest.strDoubleApostrophe & "', ID_DEST= '" & intIdDest & "', DD_RS= '" & txtRaisonSociale.Text & "', "

        If txtAdresse1.Text <> "" Then
            strRQT &= "DD_AD1= '" & txtAdresse1.Text & "', "
        Else
            strRQT &= "DD_AD1= NULL, "
        End If

        If txtAdresse2.Text <> "" Then
            strRQT &= "DD_AD2= '" & txtAdresse2.Text & "', "
        Else
            strRQT &= "DD_AD2= NULL, "
        End If

        strRQT &= "DD_DEST_CODEPAYS= '" & TurboDLL.General.TransformeCStr(cboCodePays.SelectedValue, False, True) & "', "

        If txtMail.Text <> "" Then
            strRQT &= "DD_DEST_MAIL= '" & txtMail.strDoubleApostrophe & "', "
        Else
            strRQT &= "DD_DEST_MAIL= NULL, "
        End If

        If txtReferenceDest.Text <> "" Then
            strRQT &= "DD_DEST_REF= '" & txtReferenceDest.Text & "', "
        Else
            strRQT &= "DD_DEST_REF= NULL, "
        End If

        If TurboDLL.General.TransformeCStr(cboEco.SelectedValue, False, True) <> "0" Then
            strRQT &= "DD_ECO ='" & TurboDLL.General.TransformeCStr(cboEco.SelectedValue, False, True) & "', "
        Else
            strRQT &= "DD_ECO = NULL, "
        End If

        If TurboDLL.General.TransformeCStr(cboPaysBDF.SelectedValue, False, True) <> "0" AndAlso TurboDLL.General.TransformeCStr(cboPaysBDF.SelectedValue, False, True) <> Nothing Then
            strRQT &= "DD_CODEPAYS_BDF= '" & TurboDLL.General.TransformeCStr(cboPaysBDF.SelectedValue, False, True) & "', "
        Else
            strRQT &= "DD_CODEPAYS_BDF= NULL, "
        End If

        ' The bank, IBAN, amount and currency follow the same quoting rules as the insert, with
        ' the bank name cut to 70 characters.
        strRQT &= "DD_AGENCE= '" & cbosCompte.strDoubleApostrophe & "', ID_BANQUE = '" & intIdBanque.ToString() & "', DD_BQE_NOM = '" & Replace(Strings.Left(txtNomBanque.Text, 70), "'", "''") & "', DD_BQE_CODEPAYS= '" & TurboDLL.General.TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) & "', DD_BQE_BIC= '" & txtCodeBic.strDoubleApostrophe & "', DD_IBAN= '" & Replace(strIBAN, "'", "''") & "', DD_MONTANT= " & txtMontant.getMontant & ", DD_DEVISE = 'EUR', DD_REF_ID= '" & txtReferencePaiement.Text & "', "

        If txtMotif1.Text <> "" Then
            strRQT &= "DD_RI= '" & txtMotif1.Text & "', "
        Else
            strRQT &= "DD_RI= NULL, "
        End If

        ' An unticked box writes NULL, which removes any execution date stored earlier.
        If chkDateExecution.Checked = True Then
            strRQT &= "DD_EXECUTION= " & TurboDLL.General.FormaterDate(dtpDateExecution.DateTime, False) & ", "
        Else
            strRQT &= "DD_EXECUTION=NULL, "
        End If

        ' The WHERE clause on intIdVir limits the update to one record, so intIdVir must already
        ' hold that record's DD_NUM.
        strRQT &= "DD_MANDAT_REF= '" & Replace(LookUpEditMandat.GetColumnValue("MANDAT_REF").ToString(), "'", "''") & "', DD_ETAT_MANDAT = '" & Replace(LookUpEditMandat.GetColumnValue("ETAT_MANDAT").ToString(), "'", "''") & "', DD_MANDAT_DATE_SIGN = " & TurboDLL.General.FormaterDate(CDate(LookUpEditMandat.GetColumnValue("MANDAT_DATE_SIGN").ToString()), False) & ", DD_DEST_TYPE_JURIDIQUE= '" & If(blnIsB2b, "B2B", "CORE") & "', DD_MIGRATION=" & LookUpEditMandat.GetColumnValue("MIGRATION").ToString() & ", DD_MIGRATION_EFFECTUEE=" & LookUpEditMandat.GetColumnValue("MIGRATION_EFFECTUEE").ToString() & " WHERE DD_NUM=" & intIdVir & ";"

        '//Exécution de la requete
        If BaseDeDonnees.ExecuterRequete(strRQT, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        Return True

    End Function
#End Region

#Region " ModifierUltimateDebtor "
    ''' <summary>
    ''' Updates ULTDBT_RS only when gintUltimate is 1 and the combo holds real text, not empty and
    ''' not the placeholder prompt. In every other case nothing is written and True is returned, so
    ''' a missing ultimate debtor never fails the save and an existing value is not cleared.
    ''' </summary>
    Private Function ModifierUltimateDebtor() As Boolean
        Dim strRQT As String

        '//trop rigide (pas générique) mais la solution la plus simple
        If gintUltimate = 1 And (cbosUltimateDebtor.Text <> Nothing AndAlso cbosUltimateDebtor.Text <> "" AndAlso cbosUltimateDebtor.Text <> "- Sélectionnez un Destinataire final -") Then

            strRQT = "UPDATE DEBIT_DIRECT SET ULTDBT_RS = '" & cbosUltimateDebtor.strDoubleApostrophe & "' "
            strRQT &= "WHERE DD_NUM=" & intIdVir & ";"

            '//Exécution de la requete
            If BaseDeDonnees.ExecuterRequete(strRQT, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing) = 0 Then
                Return False
            End If

            Return True
        End If

        '//dans tous les autres cas
        Return True
    End Function
#End Region

#Region " EnregistrerOkModif "

    Private Function Enregistrer() As Boolean

        Dim blnResultat As Boolean = True
        Dim intTestEnregistrerCompte, intTestEnregistrerDebitDirect, intTestEnregistrerDestinataire, intTestEnregistrerUltimateDebtor As Integer

        '//se sert de valeur pour revenir à la valeur initiale si l'enregistrement foire
        Dim intSaveIdCompte As Integer
        Dim intSaveIdDest As Integer
        Dim intSaveIdBanque As Integer
        ' The TestEnregistrer checks may change these three ids. They are put back only when a
        ' check returns 3; failures after the checks keep whatever ids the writes left.
        intSaveIdCompte = intIdCompte
        intSaveIdDest = intIdDest
        intSaveIdBanque = intIdBanque

        blnPoserQuestion = True

        '//Test si on créé ou modifie le destinataire
        intTestEnregistrerDestinataire = TestEnregistrerDESTINATAIRE()
        ' 3 cancels the whole save; the ids are restored and none of the writes below has run yet.
        If intTestEnregistrerDestinataire = 3 Then
            intIdCompte = intSaveIdCompte
            intIdDest = intSaveIdDest
            intIdBanque = intSaveIdBanque
            Return False
        End If

        '//Test si on créé ou modifie le compte
        intTestEnregistrerCompte = TestEnregistrerCompte()
        If intTestEnregistrerCompte = 3 Then
            intIdCompte = intSaveIdCompte
            intIdDest = intSaveIdDest
            intIdBanque = intSaveIdBanque
            Return False
        End If

        '//Test si on créé ou modifie le débit direct
        intTestEnregistrerDebitDirect = TestEnregistrerDebitDirect()
        If intTestEnregistrerDebitDirect = 3 Then
            intIdCompte = intSaveIdCompte
            intIdDest = intSaveIdDest
            intIdBanque = intSaveIdBanque
            Return False
        End If

        ' All four checks run before any write, so a cancel at any of them reaches none of the
        ' writes below.
        intTestEnregistrerUltimateDebtor = TestEnregistrerUltimateDebtor()
        If intTestEnregistrerUltimateDebtor = 3 Then
            intIdCompte = intSaveIdCompte
            intIdDest = intSaveIdDest
            intIdBanque = intSaveIdBanque
            Return False
        End If

        ' The typed text is kept so that every exit after the rewrite below can put it back in the
        ' boxes.
        Dim strTextesSaisis() As String = {txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, txtReferenceDest.Text, txtReferencePaiement.Text, txtMotif1.Text}

        '//double les apostrophes avant de les ajouter à la base
        txtRaisonSociale.Text = txtRaisonSociale.strDoubleApostrophe
        txtAdresse1.Text = txtAdresse1.strDoubleApostrophe
        txtAdresse2.Text = txtAdresse2.strDoubleApostrophe
        txtReferenceDest.Text = txtReferenceDest.strDoubleApostrophe
        txtReferencePaiement.Text = txtReferencePaiement.strDoubleApostrophe
        txtMotif1.Text = txtMotif1.strDoubleApostrophe

        '//Ajoute la nouvelle banque si besoin (seulement si le compte est associé à une nouvelle banque)
        blnResultat = AjouterCreationBanque()
        ' Each write below ends in the same failure path: restore the typed text, show message
        ' 8124 and return False. Writes already done before the failure stay in place.
        If blnResultat = False Then
            RestaurerTextes(strTextesSaisis)
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        '//Modifie le destinataire si besoin
        If intTestEnregistrerDestinataire = 1 Then
            ' 1 updates the existing recipient and 2 creates it. Any other state writes nothing
            ' and leaves blnResultat True from the bank step.
            blnResultat = ModifierDESTINATAIRE()
        ElseIf intTestEnregistrerDestinataire = 2 Then
            blnResultat = AjouterDESTINATAIRE()
        End If
        If blnResultat = False Then
            RestaurerTextes(strTextesSaisis)
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        '//Ajout du code société destinataire
        If blnAjouterDestASocieteSelectionnee Then
            ' When blnAjouterDestASocieteSelectionnee is False, blnResultat keeps its True from
            ' the previous step.
            blnResultat = AjouterSocieteDest()
        End If

        If blnResultat = False Then
            RestaurerTextes(strTextesSaisis)
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        '//Modifie le compte si besoin
        If intTestEnregistrerCompte = 1 Then
            blnResultat = ModifierCompte()
        ElseIf intTestEnregistrerCompte = 2 Then
            blnResultat = AjouterCompte()
        End If
        If blnResultat = False Then
            RestaurerTextes(strTextesSaisis)
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        '//Modif du Debit Direct si besoin
        If intTestEnregistrerDebitDirect = 1 Then
            ' A failed debit write is not handled here: the AndAlso below skips the
            ' ultimate-debtor update, and the failure is reported after the texts are restored.
            blnResultat = ModifierDebitDirect()
        ElseIf intTestEnregistrerDebitDirect = 2 Then
            blnResultat = AjouterDebitDirect()
        End If

        '//Modif de I'Ultimate Debtor Debit Direct si besoin
        If intTestEnregistrerUltimateDebtor = 1 AndAlso blnResultat Then
            ' Runs only while blnResultat is still True, so a failed debit write never updates
            ' ULTDBT_RS.
            blnResultat = ModifierUltimateDebtor()
        End If

        ' Restored on both success and failure, so after the save the boxes show the text as the
        ' user typed it.
        RestaurerTextes(strTextesSaisis)

        If blnResultat = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        Return blnResultat

    End Function

    ''' <summary>
    ''' The index order must match the array built in Enregistrer: company name, address 1, address
    ''' 2, recipient reference, payment reference, motif.
    ''' </summary>
    Private Sub RestaurerTextes(ByVal strTextes() As String)
        txtRaisonSociale.Text = strTextes(0)
        txtAdresse1.Text = strTextes(1)
        txtAdresse2.Text = strTextes(2)
        txtReferenceDest.Text = strTextes(3)
        txtReferencePaiement.Text = strTextes(4)
        txtMotif1.Text = strTextes(5)
    End Sub
#End Region

#End Region

End Class
