Imports TurboDLL.Langue
Imports TurboDLL.TraiterBaseDD
Imports TurboDLL.General

Partial Public Class FormCreditTransfert
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Constantes & Variables"

    'Couleur pour signifier un controle verrouillé

    'On active ou désactive l'evenement SelectedIndexChanged des combos

#End Region


#Region "Form to Control (remplissage des controles)"
    Private Sub RemplirChampsCompte(Optional ByVal intIndex As Integer = -1)
        Dim DRBeneficiaire As DataRow

        DRBeneficiaire = objTableBeneficiaire.Rows(intIndex)

        '#####################################
        '############ ID_COMPTE ##############

        Try

            '############### ID_COMPTE
            intIdCompte = CType(DRBeneficiaire.Item("DOB_CODE"), Integer)
        Catch eErrorRemplissageChamp As Exception

            'Erreur de connexion à la base de données
            Alerte1.AlerteAfficherMessage(8104, "", "", "")

            Exit Sub

        End Try

        '#################################################
        '#################################################
        '############### FIN ID_COMPTE ###################
        '#################################################
        '#################################################

        '#################################################
        '#################################################
        '############### ID_BANQUE #######################
        '#################################################
        '#################################################

        'Si il y avait une banque de paramétrée pour ce compte, on la sélection et on regarde si elle n"est
        'pas modifiée AUTRE PART. Si c'est le cas on la verrouille (reglé aussi dans RemplirChampsBanque()
        'qui n'est pas appelée de l'exterieur)
        If Not DRBeneficiaire.Item("ID_BANQUE") Is DBNull.Value Then 'non DBnull

            'Verrouillage de la banque

            'On Desactive l'evenement SelectedIndexChanged de cbosCodeBanque car le changement
            'de banque est indésirable si la banque actuelle du compte est changée 
            'AUTRE PART
            blnActiverEventCboSelectChanged = False

            'On test si la banque du compte a été modif par une AUTRE PART, si elle l'a été, 
            'elle est verrouillée
            blnModifAutorisee = TurboDLL.BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, CType(DRBeneficiaire.Item("ID_BANQUE"), Integer), intIdBanque, 0, 0, General.gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_BANQUE_SCT, -1, 0)


            If blnModifAutorisee Then
                'On rempli les champs banque
                RemplirChampsBanque(CType(DRBeneficiaire.Item("ID_BANQUE"), Integer))
            Else

                'On indique que la banque est verrouillée
                Alerte1.AlerteAfficherMessage(8608, "", "", "")

                'On vide la banque
                ViderChampsBanque(True)
            End If


            blnActiverEventCboSelectChanged = True
        End If

        '#################################################
        '#################################################
        '############### FIN ID_BANQUE ###################
        '#################################################
        '#################################################

        '#################################################
        '#################################################
        '############### IBAN ############################
        '#################################################
        '#################################################
        If Not DRBeneficiaire.Item("DOB_IBAN") Is DBNull.Value AndAlso _
                CType(DRBeneficiaire.Item("DOB_IBAN"), String).Length > 0 Then

            GeneralFormaterChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, "")

            GeneralMontrerChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, ListeTypeIban.IBAN, "")

            GeneralPreremplirChampsIbanBban(pnlIbanBban, CType(DRBeneficiaire.Item("DOB_IBAN"), String), ListeTypeIban.IBAN, cboCodePaysBanque.SelectedValue, "")
        End If

        GeneralControlerBicIban(lblIBAN, txtCodeBic.Text, RecupererIban(), ErrorProvider1)

        '#################################################
        '#################################################
        '############### FIN IBAN ########################
        '#################################################
        '#################################################


        If chkFiltre.Checked Then

            '#################################################
            '#################################################
            '################# CHAMPS DU VIREMENT ############
            '#################################################
            '#################################################

            '#################################################
            '############### BENEF_REF_ID ####################
            '#################################################

            'Si le champs n'est pas DBNULL et s'il est non verrouillé
            If Not DRBeneficiaire.Item("BENEF_REF_ID") Is DBNull.Value AndAlso _
                txtReferencePaiement.BackColor <> couleurVerr Then

                'On rempli le champs (par défaut c'est le 1er compte, donc l'intIndex sera toujours à 0
                'donc pas besoin de le mettre dynamique
                txtReferencePaiement.Text = CType(DRBeneficiaire.Item("BENEF_REF_ID"), String)
            End If

            '#################################################
            '############### FIN BENEF_REF_ID ################
            '#################################################

            '#################################################
            '############### BENEF_MONTANT ###################
            '#################################################

            'Si le champs n'est pas DBNULL et s'il est non verrouillé
            If Not DRBeneficiaire.Item("BENEF_MONTANT") Is DBNull.Value AndAlso _
                txtMontant.getTextbox.BackColor <> couleurVerr Then

                'On rempli le champs (par défaut c'est le 1er compte, donc l'intIndex sera toujours à 0
                'donc pas besoin de le mettre dynamique
                txtMontant.setMontantFormate(CType(DRBeneficiaire.Item("BENEF_MONTANT"), String), txtMontant.longueurPartieEntiereDuMontant, txtMontant.NbDecimales)

            End If

            '#################################################
            '############### FIN BENEF_MONTANT################
            '#################################################

            '#################################################
            '############### BENEF_RI ########################
            '#################################################

            'Si le champs n'est pas DBNULL et s'il est non verrouillé
            If txtMotif1.BackColor <> couleurVerr AndAlso Not DRBeneficiaire.Item("BENEF_RI") Is DBNull.Value Then

                'On rempli le champs (par défaut c'est le 1er compte, donc l'intIndex sera toujours à 0
                'donc pas besoin de le mettre dynamique
                txtMotif1.Text = CType(DRBeneficiaire.Item("BENEF_RI"), String)

            End If

            '#################################################
            '############### FIN BENEF_RI ####################
            '#################################################

            '####################################################
            '############ BENEF_CODEPAYS_BDF ####################
            '####################################################

            'Si le champs n'est pas DBNULL et s'il n'est pas vide
            If Not DRBeneficiaire.Item("BENEF_CODEPAYS_BDF") Is DBNull.Value _
                    AndAlso DRBeneficiaire.Item("BENEF_CODEPAYS_BDF").ToString <> "" Then

                'On rempli le champs (par défaut c'est le 1er compte, donc l'intIndex sera toujours à 0
                'donc pas besoin de le mettre dynamique

                cboPaysBDF.SelectedValue = DRBeneficiaire.Item("BENEF_CODEPAYS_BDF")

                If TransformeCStr(cboPaysBDF.SelectedValue, False, True) = "" Then
                    cboPaysBDF.SelectedValue = 0
                End If

            Else

                cboPaysBDF.SelectedValue = 0

            End If


            '############################################################################################
            '############### FIN BENEF_CODEPAYS_BDF #####################################################
            '############################################################################################

            '############################################################################################
            '############### ECO ########################################################################
            '############################################################################################
            If Not cboEco.BackColor = couleurVerr Then
                If gstrCodeEco <> "" Then
                    cboEco.SelectedValue = 0
                Else
                    cboEco.SelectedIndex = 0
                End If
            End If

            '################################################################
            '############### FIN ECO ########################################
            '################################################################

            '################################################################
            '#################################################
            '#################################################
            '############# FIN CHAMPS DU VIREMENT #############
            '#################################################
            '#################################################
        End If
    End Sub
#End Region

#Region "Ajout / Modif"

#Region "Test"

    Private Function TestPresenceBaseCreditTransfert() As Boolean
        Dim strRequeteCreditTransfert As String

        'Création de la requete pour verifier si le virement tape n'a pas déjà été saisie
        strRequeteCreditTransfert = "SELECT CT_NUM from CREDIT_TRANSFERT " & _
                              "Where ID_BENEF = " & intIdBenef & " AND " & _
                              "CT_NUM <> " & intIdVir & " AND " & _
                              "SOC_CODE = " & General.gintSocieteSelectionne & " AND " & _
                              "DOB_CODE = " & intIdCompte & " AND " & _
                              "CT_MONTANT = " & txtMontant.getMontant & " AND " & _
                              "RECT_NUM IS NULL And CT_NUM <> " & intIdVir

        'Si la case "virements à date d'exécution spécifique" est cochée
        'alors la requete verifiera la date
        If chkDateExecution.Checked = True Then
            strRequeteCreditTransfert += " AND CT_EXECUTION = " & TurboDLL.General.FormaterDate(dtpDateExecution.DateTime)
        End If


        strRequeteCreditTransfert &= ";"

        'Test la requete
        objTableTemp = Nothing
        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteCreditTransfert, _
                                                                   TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True)
        If objTableTemp Is Nothing Then
            Return False
        End If


        Return True
    End Function

#End Region

#Region "Bénéficiaire"
    Private Function AjouterBeneficiaire() As Boolean
        Dim strRequeteInsertBeneficiaire As String
        Dim strRequeteSelect As String

        strRequeteInsertBeneficiaire = "INSERT INTO BENEFICIAIRE " & _
                       "( " & _
                       "BENEF_CODE, " & _
                       "BENEF_RS, " & _
                       "BENEF_AD1, " & _
                       "BENEF_AD2, " & _
                       "BENEF_CODEPAYS, " & _
                       "BENEF_MAIL, " & _
                       "BENEF_REF " & _
                       ") " & _
                       "VALUES " & _
                       "( " & _
                       "'" & cbosCodeBenef.strDoubleApostrophe & "', " & _
                       "'" & Replace(txtRaisonSociale.Text, "'", "''") & "', "

        If txtAdresse1.Text <> "" Then
            strRequeteInsertBeneficiaire = strRequeteInsertBeneficiaire & _
                "'" & Replace(txtAdresse1.Text, "'", "''") & "', "
        Else
            strRequeteInsertBeneficiaire &= "NULL, "
        End If
        If txtAdresse2.Text <> "" Then
            strRequeteInsertBeneficiaire = strRequeteInsertBeneficiaire & _
                "'" & Replace(txtAdresse2.Text, "'", "''") & "', "
        Else
            strRequeteInsertBeneficiaire &= "NULL, "
        End If

        strRequeteInsertBeneficiaire = strRequeteInsertBeneficiaire & _
                       "'" & Replace(TransformeCStr(cboCodePays.SelectedValue, False, True), "'", "''") & "', "

        If txtMail.Text <> "" Then
            strRequeteInsertBeneficiaire = strRequeteInsertBeneficiaire & _
                "'" & Replace(txtMail.Text, "'", "''") & "', "
        Else
            strRequeteInsertBeneficiaire &= "NULL, "
        End If
        If txtReferenceBenef.Text <> "" Then
            strRequeteInsertBeneficiaire = strRequeteInsertBeneficiaire & _
                "'" & Replace(txtReferenceBenef.Text, "'", "''") & "'"
        Else
            strRequeteInsertBeneficiaire &= "NULL"
        End If

        strRequeteInsertBeneficiaire = strRequeteInsertBeneficiaire & _
                        ");"

        'Création du nouveau bénéficiaire
        If TurboDLL.BaseDeDonnees.ExecuterRequete(strRequeteInsertBeneficiaire, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True) = 0 Then
            Return False
        End If

        'Récupération de l'ID_BENEFICIAIRE
        strRequeteSelect = "SELECT ID_BENEF from BENEFICIAIRE " & _
                            "WHERE BENEF_CODE = '" & cbosCodeBenef.strDoubleApostrophe & "' " & _
                            "ORDER BY ID_BENEF DESC;"

        objTableTemp = Nothing
        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSelect, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True)

        If objTableTemp Is Nothing Then
            Return False
        End If

        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If

        intIdBenef = CType(objTableTemp.Rows(0)("ID_BENEF"), Integer)

        'Création de la relation avec la société
        If AjouterSocieteBenef() = False Then
            Return False
        End If


        Return True

    End Function

    Private Function AjouterSocieteBenef() As Boolean
        Dim strRequeteInsertSocieteBenef As String

        strRequeteInsertSocieteBenef = "INSERT INTO SOCIETE_BENEFICIAIRE " & _
        "( " & _
        "SOC_CODE, " & _
        "ID_BENEF " & _
        ") " & _
        "VALUES " & _
        "( " & _
            "'" & gintSocieteSelectionne & "', " & _
            "'" & intIdBenef & "'" & _
        ");"

        'Création de la relation entre la société et le bénéficiaire
        If TurboDLL.BaseDeDonnees.ExecuterRequete(strRequeteInsertSocieteBenef, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True) = 0 Then
            Return False
        End If

        Return True

    End Function
    Private Function ModifierBeneficiaire() As Boolean
        Dim strRequeteModifBenef As String

        strRequeteModifBenef = "UPDATE BENEFICIAIRE " & _
                        "SET " & _
                            "BENEF_CODE='" & cbosCodeBenef.strDoubleApostrophe & "', " & _
                            "BENEF_RS='" & Replace(txtRaisonSociale.Text, "'", "''") & "', "

        If txtAdresse1.Text <> "" Then
            strRequeteModifBenef = strRequeteModifBenef & _
                    "BENEF_AD1= '" & Replace(txtAdresse1.Text, "'", "''") & "', "
        Else
            strRequeteModifBenef = strRequeteModifBenef & _
                    "BENEF_AD1= NULL, "
        End If
        If txtAdresse2.Text <> "" Then
            strRequeteModifBenef = strRequeteModifBenef & _
                    "BENEF_AD2= '" & Replace(txtAdresse2.Text, "'", "''") & "', "
        Else
            strRequeteModifBenef = strRequeteModifBenef & _
                    "BENEF_AD2= NULL, "
        End If

        strRequeteModifBenef = strRequeteModifBenef & _
                            "BENEF_CODEPAYS='" & Replace(TransformeCStr(cboCodePays.SelectedValue, False, True), "'", "''") & "', "


        If txtMail.Text <> "" Then
            strRequeteModifBenef = strRequeteModifBenef & _
                    "BENEF_MAIL= '" & Replace(txtMail.Text, "'", "''") & "', "
        Else
            strRequeteModifBenef = strRequeteModifBenef & _
                    "BENEF_MAIL= NULL, "
        End If
        If txtReferenceBenef.Text <> "" Then
            strRequeteModifBenef = strRequeteModifBenef & _
                    "BENEF_REF= '" & Replace(txtReferenceBenef.Text, "'", "''") & "' "
        Else
            strRequeteModifBenef = strRequeteModifBenef & _
                    "BENEF_REF= NULL "
        End If

        strRequeteModifBenef = strRequeteModifBenef & _
                        "WHERE ID_BENEF=" & intIdBenef & ";"

        'Modification du bénéficiaire
        If TurboDLL.BaseDeDonnees.ExecuterRequete(strRequeteModifBenef, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True) = 0 Then
            Return False
        End If

        Return True

    End Function

#End Region


#Region "Compte"

    Private Function AjouterCompte() As Boolean
        Dim strIban As String
        Dim strRequeteCompte As String
        Dim strRequete As String

        strIban = Replace(RecupererIban(), "'", "''")

        strRequeteCompte = "INSERT INTO DOMICILIATION_BENEFICIAIRE ( ID_BENEF, DOB_IBAN, ID_BANQUE, DOB_AGENCE ) VALUES ( '" & _
                        intIdBenef & "', '" & _
                        strIban & "', " & _
                        intIdBanque & ", '" & _
                        cbosCompte.strDoubleApostrophe & "' );"

        'Création du nouveau compte
        If TurboDLL.BaseDeDonnees.ExecuterRequete(strRequeteCompte, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True) = 0 Then
            Return False
        End If

        strRequete = "SELECT DOB_CODE " & _
                     " FROM DOMICILIATION_BENEFICIAIRE " & _
                     " WHERE DOB_AGENCE = '" & cbosCompte.strDoubleApostrophe & _
                     "' AND ID_BENEF = " & intIdBenef & _
                     " ORDER BY DOB_CODE DESC;"

        objTableTemp = Nothing
        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True)

        If objTableTemp Is Nothing Then
            Return False
        End If

        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If

        intIdCompte = CType(objTableTemp.Rows(0)("DOB_CODE"), Integer)

        Return True

    End Function

    Private Function ModifierCompte() As Boolean
        Dim strIban As String
        Dim strRequeteCompte As String

        strIban = Replace(RecupererIban(), "'", "''")

        strRequeteCompte = "UPDATE DOMICILIATION_BENEFICIAIRE " & _
                        "SET DOB_IBAN='" & strIban & "', " & _
                        "ID_BANQUE=" & intIdBanque & ", " & _
                        "DOB_AGENCE='" & cbosCompte.strDoubleApostrophe & _
                        "' WHERE ID_BENEF=" & intIdBenef & " AND " & _
                        "DOB_CODE=" & intIdCompte & ";"

        'Modif du compte
        If TurboDLL.BaseDeDonnees.ExecuterRequete(strRequeteCompte, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True) = 0 Then
            Return False
        End If

        Return True

    End Function

#End Region

#Region "Banque"
    Private Function AjouterCreationBanque() As Boolean
        Dim drBanque As DataRow
        Dim strRequeteInsertBanque As String

        'On vérifie d'abord que le code BIC est connu, si il est connu on le récupere
        drBanque = TurboDLL.BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE " & _
                                                         "WHERE BQE_BIC = '" & Replace(txtCodeBic.Text, "'", "''") & "'", _
                                                        TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD)

        If Not drBanque Is Nothing Then
            'On la récupère et on sort de la function avec True pour indiquer que
            'l'utilisateur peut continueer
            intIdBanque = CType(drBanque.Item("ID_BANQUE"), Integer)
            Return True
        End If

        Dim strNomBanque As String = txtNomBanque.Text
        'Si aucun nom n'est indiqué, on inclut le code bic dans le nom de la banque
        If IsEmpty(strNomBanque, True) Then
            strNomBanque = txtCodeBic.Text
        End If

        'On vérifie que le nom de la banque n'est pas déja utilisé, si c'est le cas, 
        'on ajoute un chiffre à la fin du nom de la bank
        'jusqu'a que celui ne soit plus utlisé
        drBanque = TurboDLL.BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE " & _
                                                         "WHERE BQE_NOM = '" & Replace(strNomBanque, "'", "''") & "'", _
                                                        TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD)
        Dim intIncrementeur As Integer
        Dim strTemp As String
        'Si le nom est déja utlisé
        If Not drBanque Is Nothing Then
            intIncrementeur = 0
            strTemp = strNomBanque
            'Tant que le nom est deja utiliser
            Do While Not drBanque Is Nothing
                intIncrementeur += 1
                'si le string avec l'incrémentation est son cap on l'enlève
                If strTemp.Length + intIncrementeur.ToString.Length > 70 Then
                    strNomBanque = strTemp.Substring(0, 70 - intIncrementeur.ToString.Length) & intIncrementeur
                Else
                    strNomBanque = strTemp & intIncrementeur
                End If
                drBanque = TurboDLL.BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE " & _
                                                                "WHERE BQE_NOM = '" & Replace(strNomBanque, "'", "''") & "'", _
                                                               TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD)
            Loop

        End If
        'Si on arrive ici c'est que la banque n'est pas connue et que le nom de la bank
        'non plus, on la crée donc
        strRequeteInsertBanque = "INSERT INTO BANQUE ( BQE_CODEPAYS, BQE_NOM, BQE_BIC ) VALUES ( '" & _
                                 Replace(TransformeCStr(cboCodePaysBanque.SelectedValue, False, True), "'", "''") & "', '" & _
                                 Replace(Strings.Left(strNomBanque, 70), "'", "''") & "', '" & _
                                 Replace(txtCodeBic.Text, "'", "''") & "' );"

        If TurboDLL.BaseDeDonnees.ExecuterRequete(strRequeteInsertBanque, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True) = 0 Then
            Return False
        End If

        'On recupere l'id crée
        intIdBanque = TurboDLL.BaseDeDonnees.RecupererDonneeIdDernierChampInserer(TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD)

        'On indique que tout a bien été crée
        Return True
    End Function


#End Region

#End Region

End Class
