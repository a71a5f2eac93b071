Imports ComponentFactory.Krypton.Toolkit
Imports TurboDLL
Imports TurboDLL.BaseDeDonnees


Partial Public Class FormDestinataireDD_B2B
    Inherits DevExpress.XtraEditors.XtraForm

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Effectue les modifications des groupes
    ''' </summary>
    ''' <returns>Boolean: TRUE: SI AucuneErreur; FALSE: SI ErreurRencontrée</returns>
    ''' -----------------------------------------------------------------------------
    Private Function EnregistrerGroupes() As Boolean
        Dim strRequeteSQL As String = Nothing
        Dim lngNombreLignesGroupes As Integer
        Dim lngNombreLignesRD As Integer
        Dim dtRD As DataTable
        Dim dtMandat As DataTable
        strRequeteSQL = "SELECT * FROM REPERE_DESTINATAIRE WHERE  DOD_CODE = " & intIdCompte.ToString & ";"
        dtRD = RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)
        'récupérer les mandats pour la suite
        dtMandat = New DataTable
        strRequeteSQL = "SELECT * from MANDAT;"
        dtMandat = RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)
        If IsNothing(dtMandat) OrElse dtMandat.Rows.Count = 0 Then
            Return False
        End If
        lngNombreLignesRD = -1
        lngNombreLignesGroupes = -1
        ' --- Repérage du nombre de lignes affichées
        If Not IsNothing(DataTableGroupe) AndAlso Not IsNothing(DataTableGroupe.Rows) AndAlso Not IsNothing(DataTableGroupe.Rows.Count) Then
            lngNombreLignesGroupes = DataTableGroupe.Rows.Count
        End If
        If Not IsNothing(dtRD) AndAlso Not IsNothing(dtRD.Rows) AndAlso Not IsNothing(dtRD.Rows.Count) Then
            lngNombreLignesRD = dtRD.Rows.Count
        End If
        ' --- Suppression des reperes destinataires du compte :
        ' The deletions and inserts are written together at the end, so a group that cannot be
        ' written leaves the stored groups of the account as they were.
        Dim lstRequetes As New List(Of String)
        Dim strDELETE As String
        strDELETE = "DELETE *  FROM REPERE_DESTINATAIRE  WHERE DOD_CODE = " & intIdCompte.ToString & ";"
        lstRequetes.Add(strDELETE)
        For Each dr As DataRow In DataTableGroupe.Rows
            Dim strdeleteDest As String = "DELETE *  FROM REPERE_DESTINATAIRE  WHERE ID_DEST = -100  AND DEST_REPERE = '" & Replace(dr("DEST_REPERE").ToString, "'", "''") & "';"
            lstRequetes.Add(strdeleteDest)
            'remplir le repère destinataire des valeurs par défaut.
            Dim strRI As String
            Dim strRefID As String = Replace(dr("DEST_REF_ID").ToString, "'", "''")
            strRI = Nothing
            If Trim(dr("DEST_RI").ToString) = "" Then
                strRI = "NULL"
            Else
                strRI = "'" & Replace(dr("DEST_RI").ToString, "'", "''") & "'"
            End If
            ' Ajout du champs ID_MANDAT
            Dim id_mandat As DataRow() = Nothing
            id_mandat = dtMandat.Select("MANDAT_REF='" & Replace(DirectCast(dr("MANDAT_REF"), String), "'", "''") & "'")
            If IsNothing(id_mandat) OrElse id_mandat.Length = 0 Then
                Return False
            Else
                strRequeteSQL = "INSERT INTO REPERE_DESTINATAIRE ( ID_DEST, DOD_CODE, DEST_REPERE, DEST_MONTANT, DEST_DEVISE, DEST_REF_ID, DEST_RI, ID_MANDAT ) " & _
                    "VALUES ( '" & intIdDEST & "', '" & intIdCompte & "', '" & Replace(dr("DEST_REPERE").ToString, "'", "''") & "', " & TransformerMontant(dr("DEST_MONTANT").ToString, False, 2) & ", '" & "EUR" & "', '" & strRefID & "', " & strRI & ", " & id_mandat(0)("ID_MANDAT").ToString & ");"
                lstRequetes.Add(strRequeteSQL)
            End If
        Next
        Return ExecuterTransaction(lstRequetes, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD) >= 0
    End Function

    ''' <summary>
    ''' Ajoute ou enregistre les modifications faites aux mandats
    ''' </summary>
    ''' <returns>True si pas d'erreur, False sinon</returns>
    Private Function EnregistrerMandats() As Boolean
        If DataTableMandat.Rows.Count > 0 Then
            Dim strRequete As String = Nothing
            Dim drClient As DataRow = Nothing
            For Each drClient In DataTableMandat.Rows
                If Not IsDBNull(drClient.Item("ID_MANDAT")) AndAlso Not IsNothing(drClient.Item("ID_MANDAT")) AndAlso DirectCast(drClient.Item("ID_MANDAT"), Integer) > 0 Then
                    ' Modification
                    Dim drGetInfo As DataRow
                    drGetInfo = RecupererDonneesDataRow("SELECT * FROM MANDAT WHERE ID_MANDAT = " & drClient.Item("ID_MANDAT").ToString, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)
                    ' mise à jour des informations du mandat
                    strRequete = "UPDATE MANDAT SET  MANDAT_TYPE= '" & Replace(drClient.Item("MANDAT_TYPE").ToString, "'", "''") & "',  MANDAT_ICS= '" & Replace(drClient.Item("MANDAT_ICS").ToString, "'", "''") & "', "
                    If IsDBNull(drClient.Item("MANDAT_DATE_SIGN")) Then
                        strRequete &= " MANDAT_DATE_SIGN= NULL "
                    Else
                        strRequete &= " MANDAT_DATE_SIGN= " & FormaterDate(drClient.Item("MANDAT_DATE_SIGN"), False) & " "
                    End If

                    ' la clause WHERE
                    strRequete &= " WHERE ID_MANDAT= " & drClient.Item("ID_MANDAT").ToString & ";"
                    ' Exécution de la requête de mise à jour du mandat
                    ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)

                    ' Traçage de l'information si différence de date de signature et si date valide
                    If drClient.Item("MANDAT_DATE_SIGN") IsNot DBNull.Value Then
                        ' On teste d'abord voir si la date a changé (la comparaison avec une date est sensible aux heures, minutes...)
                        If drGetInfo.Item("MANDAT_DATE_SIGN") IsNot DBNull.Value Then
                            Dim dtmMandat As DateTime = CType(drClient.Item("MANDAT_DATE_SIGN"), DateTime)
                            ' N'inscire que le jour et le mois
                            If dtmMandat.ToShortDateString = CType(drGetInfo.Item("MANDAT_DATE_SIGN"), DateTime).ToShortDateString Then
                                Continue For
                            End If
                        End If
                        ' Si le mandat et sa date a changé et que la nouvelle date existe
                        ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", drClient.Item("ID_MANDAT").ToString, Replace(gstrNomUtilisateurProfilEnCours, "'", "''"), "Signature du mandat au " & CType(drClient.Item("MANDAT_DATE_SIGN"), DateTime).ToShortDateString), AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)
                    ElseIf drGetInfo.Item("MANDAT_DATE_SIGN") IsNot DBNull.Value Then
                        ' Si le mandat n'a plus de date de signature
                        ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", drClient.Item("ID_MANDAT").ToString, Replace(gstrNomUtilisateurProfilEnCours, "'", "''"), "Le mandat n''est plus signé"), AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)
                    End If
                Else
                    ' Création d'un nouveau mandat
                    ' On inscrit les informations générales du mandat dans la table Mandat
                    ' On teste si le mandat, que l'utilisateur à créer est bien unique
                    Dim dtMandat As New DataTable
                    strRequete = "SELECT ID_MANDAT from MANDAT WHERE MANDAT_REF = '" & Replace(drClient.Item("MANDAT_REF").ToString, "'", "''") & "';"
                    dtMandat = RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)
                    If IsNothing(dtMandat) OrElse dtMandat.Rows.Count = 0 Then 'le mandat n'a pas déjà été enregistrée
                        Dim strEtatMandat As String = Nothing
                        If drClient.Item("MANDAT_TYPE").ToString = objTypeMandat.Recurrent Then
                            strEtatMandat = objEtatMandat.EtatMandat.FRST.Code
                        ElseIf drClient.Item("MANDAT_TYPE").ToString = objTypeMandat.Ponctuel Then
                            strEtatMandat = objEtatMandat.EtatMandat.OOFF.Code
                        End If
                        strRequete = "INSERT INTO MANDAT (  SOC_CODE,  MANDAT_REF,  MANDAT_TYPE,  ETAT_MANDAT,  MANDAT_DATE_SIGN, " & " MANDAT_FIRST,  MANDAT_LAST_DATE_USE,  MANDAT_ICS,  DOD_CODE ) " & _
                            "VALUES ( '" & gintSocieteSelectionne & "', '" & Replace(drClient.Item("MANDAT_REF").ToString, "'", "''") & "', '" & Replace(drClient.Item("MANDAT_TYPE").ToString, "'", "''") & "', '" & strEtatMandat & "', "
                        If IsDBNull(drClient.Item("MANDAT_DATE_SIGN")) Then
                            strRequete &= " NULL, "
                        Else
                            strRequete &= " " & FormaterDate(drClient.Item("MANDAT_DATE_SIGN"), False) & ", "
                        End If

                        strRequete &= "'1', " & FormaterDate(Now, False) & ", '" & Replace(drClient.Item("MANDAT_ICS").ToString, "'", "''") & "', " & intIdCompte.ToString & ");"
                        ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)
                        'Execution de la requete pour savoir l'id du mandat créer
                        Dim IdMandatCréer As Integer = RecupererDonneeIdDernierChampInserer(AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)
                        ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", IdMandatCréer, Replace(gstrNomUtilisateurProfilEnCours, "'", "''"), "Création du mandat, état du mandat à -Première utilisation (FIRST)-"), AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)
                        ' Traçage de l'information si date valide
                        If drClient.Item("MANDAT_DATE_SIGN") IsNot DBNull.Value Then
                            ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", IdMandatCréer, Replace(gstrNomUtilisateurProfilEnCours, "'", "''"), "Signature du mandat au " & CType(drClient.Item("MANDAT_DATE_SIGN"), DateTime).ToShortDateString), AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)
                        End If

                    Else ' sinon on annule l'enregistrement 
                        DevExpress.XtraEditors.XtraMessageBox.Show("Le mandat qui a pour référence : " & drClient.Item("MANDAT_REF").ToString & " n'a pas pu être enregistré car un mandat possède déjà cette référence.", gstrNomProduit, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        Return False
                    End If
                    ' Mettre à jour l'id du destinataire dans la table Mandat
                    strRequete = "SELECT ID_MANDAT from MANDAT WHERE MANDAT_REF = '" & Replace(drClient.Item("MANDAT_REF").ToString, "'", "''") & "';"
                    dtMandat = RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)
                    strRequete = " UPDATE MANDAT SET  DOD_CODE=" & intIdCompte.ToString & " WHERE ID_MANDAT=" & dtMandat.Rows(0).Item("ID_MANDAT").ToString & ";"
                    ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)
                End If
            Next
        End If
        Return True
    End Function


    ''' <summary>
    ''' FONCTION POINTANT SUR LES DIFFÉRENTES TACHES A EFFECTUER
    ''' RELATIVE A L'ENREGISTREMENT
    ''' </summary>
    Private Function Enregistrer() As Boolean

        Enregistrer = True
        Dim intResultatTestControle As Integer
        Dim intResultatTestControleMandat As Integer
        Dim intResultatTestControleCompte As Integer
        Dim intResultatTestControleGroupe As Integer
        ' stockage des identifiants sélectionnés
        Dim intIdDestTemp As Integer = intIdCompte
        Dim intIdCompteTemp As Integer = intIdDEST
        Dim intIdBanqueTemp As Integer = intIdBanque
        blnPoserQuestion = True

        ' Tests de contrôle de validation avant enregistrement
        intResultatTestControle = TestEnregistrerdestinataire()
        If intResultatTestControle = 3 Then 'on sort car l'enregistrement du destinataire n'a pas été accepté
            intIdCompte = intIdDestTemp
            intIdDEST = intIdCompteTemp
            intIdBanque = intIdBanqueTemp
            Return False
        ElseIf intResultatTestControle = 4 Then
            Return True
        End If

        ' On ne prend pas en compte l'Ultimate Debtor présent pour filiale
        blnActiverEventCboSelectChanged = False

        ' SEPA : Création / mise à jour d'un émetteur du flux lors de la validation d'un compte
        If TestMajDomiciliation() = False Then
            blnActiverEventCboSelectChanged = True
            Return False
        End If

        blnActiverEventCboSelectChanged = True

        intResultatTestControleCompte = TestEnregistrerCompte()
        If intResultatTestControleCompte = 3 Then 'on sort car l'enregistrement du compte n'a pas été accepté mais on enregistre le destinataire
            intIdCompte = intIdDestTemp
            intIdDEST = intIdCompteTemp
            intIdBanque = intIdBanqueTemp
            Return False
        End If

        intResultatTestControleMandat = TestEnregistrerMandats()
        If intResultatTestControleMandat = 3 Then 'on sort car l'enregistrement du mandats n'a pas été accepté mais on enregistre le destinataire
            intIdCompte = intIdDestTemp
            intIdDEST = intIdCompteTemp
            Return False
        End If

        intResultatTestControleGroupe = TestEnregistrerGroupes()
        If intResultatTestControleGroupe = 3 Then 'on sort car l'enregistrement des groupes n'a pas été accepté mais on enregistre le destinataire
            intIdCompte = intIdDestTemp
            intIdDEST = intIdCompteTemp
            Return False
        End If

        ' Enregistrer l'Ultimate Debtor
        Dim intResultatTestControleUD As Integer
        If gintUltimate = 1 And gbxUltimateDebtor.Visible = True And (cbosCodeUltimateDebtorDEST.Text <> Nothing AndAlso cbosCodeUltimateDebtorDEST.Text <> "" AndAlso cbosCodeUltimateDebtorDEST.Text <> "- Sélectionnez un destinataire final -") Then

            intResultatTestControleUD = TestEnregistrerUltimateDebtor()
            If intResultatTestControleUD = 3 Then 'on sort car l'enregistrement du compte n'a pas été accepté
                intIdCompte = intIdDestTemp
                intIdDEST = intIdCompteTemp
                intIdBanque = intIdBanqueTemp
                Return False

            End If

        End If

        ' ANALYSE DES RESULTATS FAISANT REFERENCE 
        ' AUX DIFFERENTES TACHES A EFFECTUER

        ' PRÉPARATION DE CHAMPS
        txtRaisonSociale.Text = txtRaisonSociale.strDoubleApostrophe
        txtAdresse1.Text = txtAdresse1.strDoubleApostrophe
        txtAdresse2.Text = txtAdresse2.strDoubleApostrophe
        txtIdentification.Text = txtIdentification.strDoubleApostrophe
        txtMotif1.Text = txtMotif1.strDoubleApostrophe

        ' On ajoute/modifie les informations dans la table banque
        Enregistrer = AjouterCreationBanque()
        If Enregistrer = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' On ajoute/modifie les informations générales du destinataire
        If intResultatTestControle = 1 Then ' modification
            Enregistrer = Modifierdestinataire()
        ElseIf intResultatTestControle = 2 Then ' ajout
            Enregistrer = Ajouterdestinataire()
        End If
        ' Si le destinataire n'a pas été correctement modifié ou ajouté
        If Enregistrer = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' Si le destinataire a été créé pour une filiale, on le synchronise pour la société mère
        'On synchronise aussitot même si l'enregistrement du compte a échoué
        If blnAjouterDESTASocieteSelectionnee Then
            Enregistrer = AjouterSocieteDEST()
        End If
        ' Si le destinataire n'a pas été correctement modifié ou ajouté
        If Enregistrer = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' Préparation des information du compte et enregistrement
        'le destinataire doit avoir été créé ou modifié précédemment
        If intResultatTestControleCompte = 1 Then ' Le compte existe et modifié
            'ET NE DOIT PAS ÊTRE CRE, La création du compte se fait pendant la réception des messages
            Enregistrer = ModifierCompte()

        ElseIf intResultatTestControleCompte = 2 Then 'Le compte n'existe pas encore
            Enregistrer = AjouterCompte()
        End If

        ' Si le compte n'a pas été correctement modifié ou ajouté
        If Enregistrer = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' On modifie les mandats
        If intResultatTestControleMandat = 1 Then
            Enregistrer = EnregistrerMandats()
        End If

        ' Si le mandat n'a pas été correctement modifié
        If Enregistrer = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' On modifie les groupes
        If intResultatTestControleGroupe = 1 Then
            Enregistrer = EnregistrerGroupes()
        End If

        ' Si les groupes n'ont pas été correctement modifiés
        If Enregistrer = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' Enregistrer l'Ultimate Debtor
        If gintUltimate = 1 And gbxUltimateDebtor.Visible = True And (cbosCodeUltimateDebtorDEST.Text <> Nothing AndAlso cbosCodeUltimateDebtorDEST.Text <> "" AndAlso cbosCodeUltimateDebtorDEST.Text <> "- Sélectionnez un destinataire final -") Then

            If intResultatTestControleUD = 1 Then
                Enregistrer = ModifierUltimateDebtor()
            ElseIf intResultatTestControleUD = 2 Then
                Enregistrer = AjouterUltimateDebtor()
            End If

        End If

        ' Si l'Ultimate Debtor n'a pas été correctement modifié ou ajouté
        If Enregistrer = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        Return Enregistrer

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' FONCTION INDIQUANT SI UN destinataire EST DÉJÀ EXISTANT
    '''          PUIS PROPOSE UNE MISE A JOUR
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Private Function TestEnregistrerdestinataire() As Integer

        Dim intReponseQuestion As MsgBoxResult ' Réponse apportée à la question de mise à jour
        Dim i As Integer
        Dim tableauString() As String
        Dim dr As DataRow() = Nothing


        If DebitDirect.SDDTestPresenceBaseDestinataire(objTableTemp, blnIsB2b, intIdDEST, cbosCodeDEST.Text) Then 'Le destinataire existe en base
            If objTableTemp.Rows.Count = 0 Then 'Si pas de destinataire existant
                Return 2
            Else 'Il existe au moins un destinataire dans la base
                If intIdDEST <> -1 Then
                    Dim strIban As String = RecupererIban.Trim
                    ' Récupérer les données de l'écran actuelles
                    tableauString = New String(11) {}
                    tableauString(0) = cbosCodeDEST.Text
                    tableauString(1) = txtRaisonSociale.Text
                    tableauString(2) = txtAdresse1.Text
                    tableauString(3) = txtAdresse2.Text
                    tableauString(4) = cboCodePays.SelectedValue
                    tableauString(5) = txtIdentification.Text
                    tableauString(6) = txtMail.Text
                    tableauString(7) = cbosCompte.Text
                    tableauString(8) = strIban
                    tableauString(9) = txtNomBanque.Text
                    tableauString(10) = cboCodePaysBanque.SelectedValue
                    tableauString(11) = txtCodeBic.Text

                    ' On teste si pas de modifications
                    For i = 0 To 6 'il n'y a que les 7 premières valeurs en donnees
                        If donnees(i) <> tableauString(i) Then

                            ' Poser la question de la mise à jour
                            If General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) = False Then
                                Return 3
                            End If

                            Return 1
                        End If
                    Next
                    If donnees(17) <> txtSIREN.Text Then
                        Return 1
                    End If
                Else 'La destinataire existe déjà en base mais n'est visible que par d'autres sociétés, on synchronise
                    Dim strFiltre As String
                    Dim strSort As String
                    strFiltre = "SOC_CODE = " & gintSocieteSelectionne & ""
                    strSort = "SOC_CODE ASC"
                    dr = objTableTemp.Select(strFiltre, strSort, DataViewRowState.CurrentRows)

                    If dr IsNot Nothing AndAlso dr.Length <> 0 Then
                        Dim intResponse As DialogResult
                        intResponse = Alerte1.AlerteAfficherMessage(7302, "", "", "")

                        Me.Refresh()
                        Select Case intResponse
                            Case Windows.Forms.DialogResult.Yes
                                If ConnexionVerouiller(gintIdUtilisateur, CType(objTableTemp.Rows(0).Item("ID_DEST"), Integer), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SDD, 0) Then
                                    ' On teste si pas de modifications : si non, question de la mise à jour
                                    If General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) = False Then
                                        Return 3
                                    End If
                                    intIdDEST = objTableTemp.Rows(0).Item("ID_DEST")
                                    Return 1
                                Else
                                    Alerte1.AlerteAfficherMessage(8832, "", "", "")
                                    Return 3
                                End If
                            Case Windows.Forms.DialogResult.No
                                Return 4
                            Case Else
                                Return 3
                        End Select
                    Else
                        Dim strRequete As String

                        Dim drDestination As DataRow = objTableTemp.Rows(0)
                        Dim strNomSocietePropriétaire As String = "(inconnue)"
                        If drDestination.Item("SOC_CODE") IsNot DBNull.Value Then
                            strRequete = "SELECT SOC_NOM from SOCIETE WHERE SOC_CODE = " & drDestination.Item("SOC_CODE").ToString & ";"
                            Dim dt As DataTable = Nothing
                            dt = RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSociete.BDD)
                            If dt IsNot Nothing AndAlso dt.Rows.Count <> 0 Then
                                strNomSocietePropriétaire = dt.Rows(0).Item("SOC_NOM")
                            End If
                        End If
                        intReponseQuestion = Alerte1.AlerteAfficherMessage(6512, strNomSocietePropriétaire, "", "")
                        If intReponseQuestion = MsgBoxResult.Yes Then ' Si rép OUI : mise à jour du destinataire
                            If ConnexionVerouiller(gintIdUtilisateur, CType(objTableTemp.Rows(0).Item("ID_DEST"), Integer), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SDD, 0) Then
                                ' On teste si pas de modifications : si non, question de la mise à jour
                                If General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) = False Then
                                    Return 3
                                End If
                                intIdDEST = objTableTemp.Rows(0).Item("ID_DEST")

                                blnAjouterDESTASocieteSelectionnee = True
                                Return 1
                            Else
                                Alerte1.AlerteAfficherMessage(8832, "", "", "")
                                Return 3
                            End If
                        Else ' Si rép NON : on ne modifie pas le destictaire : on enregistre seulement le compte
                            Return 3
                        End If

                    End If

                End If
            End If
        Else ' Incapacité de savoir si le destictaire existe déjà en base
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return 3
        End If

        Return 0

    End Function

    ''' <summary>
    ''' FONCTION INDIQUANT SI UN COMPTE EST DÉJÀ EXISTANT
    '''          PUIS PROPOSE UNE MISE A JOUR
    ''' </summary>
    Private Function TestEnregistrerCompte() As Integer

        Dim strIban As String
        Dim tableauString() As String
        Dim i As Integer
        Dim dr As DataRow() = Nothing
        Dim strFiltre As String
        Dim strSort As String


        ' Vérifier si le compte à renseigner
        If cbosCompte.Text = "" Then
            Return 0
        End If

        strIban = RecupererIban.Trim

        If intIdCompte <> -1 Then ' On est dans le cas d'une modification du compte
            ' Récupérer les données de l'écran actuelles
            tableauString = New String(11) {}
            tableauString(0) = cbosCodeDEST.Text
            tableauString(1) = txtRaisonSociale.Text
            tableauString(2) = txtAdresse1.Text
            tableauString(3) = txtAdresse2.Text
            tableauString(4) = cboCodePays.SelectedValue
            tableauString(5) = txtIdentification.Text
            tableauString(6) = txtMail.Text
            tableauString(7) = cbosCompte.Text
            tableauString(8) = strIban
            tableauString(9) = txtNomBanque.Text
            tableauString(10) = cboCodePaysBanque.SelectedValue
            tableauString(11) = txtCodeBic.Text

            ' On teste si pas de modifications
            For i = 7 To 11
                If donnees(i) <> tableauString(i) Then
                    ' Poser la question de la mise à jour
                    If General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) = False Then
                        Return 3
                    End If

                    If Not DebitDirect.SDDEnregistrerSiDoublonIban(strIban, intIdCompte, blnIsB2b) Then
                        Return 3 ' code 3 = on n'enregistre pas sans que cela ai posé de problème (erreur ou doublon de compte bac)
                    End If

                    Return 1
                End If
            Next

            ' On est dans le cas d'une création de compte
        Else ' On crée le compte

            If objTableTemp.Rows.Count <> 0 Then
                ' Poser la question de la mise à jour
                If General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) = False Then
                    Return 3
                End If

                ' Vérifier si le compte et la domice est déjà existant en base
                strFiltre = "DOD_AGENCE = '" & Replace(cbosCompte.Text, "'", "''") & "'"
                strSort = "DOD_AGENCE"
                dr = objTableTemp.Select(strFiltre, strSort, DataViewRowState.CurrentRows)

                If dr IsNot Nothing AndAlso dr.Length <> 0 Then
                    intIdCompte = CType(dr(0).Item("DOD_CODE"), Integer)

                    If Not DebitDirect.SDDEnregistrerSiDoublonIban(strIban, intIdCompte, blnIsB2b) Then
                        Return 3 ' code 3 = on n'enregistre pas sans que cela ai posé de problème (erreur ou doublon de compte bac)
                    End If

                    Return 1
                Else
                    If DebitDirect.SDDEnregistrerSiDoublonIban(strIban, intIdCompte, blnIsB2b) Then
                        Return 2 ' code 2 : on est dans le cas d'une création de compte ou d'une récupération de compte
                    End If
                    Return 3 ' code 3 = on n'enregistre pas sans que cela ai posé de problème (erreur ou doublon de compte bac)
                End If
            Else
                If DebitDirect.SDDEnregistrerSiDoublonIban(strIban, intIdCompte, blnIsB2b) Then
                    Return 2 ' code 2 : on est dans le cas d'une création de compte
                End If

                Return 3 ' code 3 = on n'enregistre pas sans que cela ai posé de problème (erreur ou doublon de compte bac)
            End If

        End If

        Return 0

    End Function


End Class
