Imports SuiteEntreprise.General
Imports TurboDLL
Imports SuiteEntreprise.Pivot

Module Reponse_aux_LCR
    ''' <summary>
    ''' Each detail record adds to this sum, and the total record writes it. It is set back to zero
    ''' when a remittance starts and after the total record has been built.
    ''' </summary>
    Dim dblTotalRemise As Double = 0
    ''' <summary>
    ''' Sequence number of the next record. The header takes 1, each detail takes the next value,
    ''' and the total record takes the last one. It is reset to 1 when a remittance starts and after
    ''' the total record.
    ''' </summary>
    Dim intNumEnregistrement As Integer = 1
    ''' <summary>
    ''' ReponseAuxLCRTestAvantRemise fills these tables and intIdReleveLCR.
    ''' ReponseAuxLCRGestionRemise and the record writers read them without checking, so the test
    ''' must run first and must return True.
    ''' </summary>
    Dim DataTableLCR_A_PAYER As DataTable
    Dim DataTableReleveLCR As DataTable
    Dim DataTableCompte As DataTable
    Dim intIdReleveLCR As Integer
    Dim LigneGrilleSelectionne As DataRow


    '---------------------------------------------------------------------------------------
    ' procedure : ReponseAuxLCRSupprimerReleve
    ' date      : 17/10/2007
    ' portee    : public
    ' retour    : boolean
    ' argument  : 
    ' operation : Supprimer le relevé de LCR
    '---------------------------------------------------------------------------------------
    ' modifs    : 10/03/2009 Nouveau message d'alerte paramétrable
    '---------------------------------------------------------------------------------------
    Function ReponseAuxLCRSupprimerReleve() As Boolean
        Dim strRequete As String
        Dim vResultat As Microsoft.VisualBasic.MsgBoxResult


        vResultat = AlerteAfficherMessage(6404)

        If vResultat = MsgBoxResult.Yes Then

            'on supprime les LCR A payer liées au relevé
            strRequete = "DELETE * FROM LCR_A_PAYER WHERE ID_RELEVE_LCR = " & gintIdElementSelectionne & ";"
            ' The bills go first, while the statement they refer to by ID_RELEVE_LCR still exists.
            TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, BaseDeDonnees.ListeBDD.RELEVELCR)

            'on supprime le relevé de la base
            strRequete = "DELETE * FROM RELEVE_LCR WHERE ID_RELEVE_LCR = " & gintIdElementSelectionne & ";"
            TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, BaseDeDonnees.ListeBDD.RELEVELCR)

            'on met e jour le panel des critères de recherche à droite
            'permet en même temps de reset les datasources (réaffiche). Donc efface la ligne du relevé supprimée
            Recherche.RechercheMAJPanelRecherche(False)
        Else
            ' False means the user declined and nothing was deleted.
            Return False
        End If
        Return True
    End Function

    '-------------------------------------------------------------------------------------
    ' procedure : ReponseAuxLCRCorrigerRemise
    ' date      : 23/04/2009
    ' portee    : public
    ' retour    : boolean
    ' argument  : 
    ' operation : Modifie le relevé LCR pour passer IDRemise = FALSE
    '-------------------------------------------------------------------------------------
    Function ReponseAuxLCRCorrigerRemise() As Boolean

        Dim strRequete As String
        Dim vResultat As Microsoft.VisualBasic.MsgBoxResult


        vResultat = AlerteAfficherMessage(6703)

        If vResultat = MsgBoxResult.Yes Then


            ' Clears the remittance flag and date, so the statement counts as not remitted again
            ' in GetListeCompteWithLcrAPayer.
            strRequete = "UPDATE RELEVE_LCR SET REL_LCR_IDREMISE = False, REL_LCR_DATE_REMISE = NULL " & _
            " WHERE ID_RELEVE_LCR = " & gintIdElementSelectionne & ";"
            TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, BaseDeDonnees.ListeBDD.RELEVELCR)

            Recherche.RechercheMAJPanelRecherche(False)

        End If

        ' Returns True whether or not the user confirmed.
        Return True

    End Function

    '-----------------------------------------------------------------------------------------
    ' procedure : ReponseAuxLCRTestAvantRemise
    ' date      : 21/04/2009
    ' portee    : public
    ' retour    :
    ' argument  : 
    ' operation : Creer la remise des relevés de LCR selectionnés dans la grille de recherche
    '-----------------------------------------------------------------------------------------
    Function ReponseAuxLCRTestAvantRemise() As Boolean

        Dim blnOk As Boolean = True
        Dim strRequeteLCR As String
        Dim strRequeteDom As String
        Dim strRequeteRel As String
        Dim dgGrilleResultat As DevExpress.XtraGrid.Views.Grid.GridView

        'on recupère le relevé selectionné 
        dgGrilleResultat = DatagridRecupererView()

        LigneGrilleSelectionne = DataGrid1.DataGridRecupererLigneSelectionnee(dgGrilleResultat)
        ' The selected row must have a non-null ID_RELEVE_LCR, or CInt throws.
        intIdReleveLCR = CInt(LigneGrilleSelectionne.Item("ID_RELEVE_LCR"))

        'on doit verrouiller cet enregistrement pendant la creation de la remise pour eviter que deux
        'personnes ne creent simultanement 2 fichiers pour le meme relevé
        blnOk = BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, 0, 0, gintSocieteSelectionne, -1, 0, TurboDLL.General.ListeTypeElement.TYPE_REMISE_REL_REPONSE_AUX_LCR, -1)

        ' Nothing has been read or written before the lock, so leaving here changes nothing.
        If blnOk = False Then
            AlerteAfficherMessage(8804)
            Return False
        End If

        'on lance la requete 
        strRequeteRel = "SELECT * FROM RELEVE_LCR WHERE ID_RELEVE_LCR = " & intIdReleveLCR & ";"
        DataTableReleveLCR = BaseDeDonnees.RecupererDonneesBase(strRequeteRel, BaseDeDonnees.ListeBDD.RELEVELCR)

        ' si pas OK => on sort direct
        If DataTableReleveLCR Is Nothing OrElse DataTableReleveLCR.Rows.Count = 0 Then
            Return False
        End If

        'on cherche le nom du fichier remise du premier compte de la liste
        strRequeteDom = "SELECT * " & _
                        "FROM DOMICILIATION_SOCIETE, SOCIETE " & _
                        "WHERE DOMICILIATION_SOCIETE.SOC_CODE=SOCIETE.SOC_CODE " & _
                            "AND DOMICILIATION_SOCIETE.DOS_CODE = " & DirectCast(LigneGrilleSelectionne.Item("DOS_CODE"), Integer).ToString & ";"
        DataTableCompte = BaseDeDonnees.RecupererDonneesBase(strRequeteDom, AccesModules.ListeModule.ModuleSociete.BDD)

        ' si pas OK => on sort direct
        If DataTableCompte Is Nothing OrElse DataTableCompte.Rows.Count = 0 Then
            Return False
        End If

        ' DOS_NOMFIC becomes the remittance file name, with ".REP" appended.
        If DataTableCompte.Rows(0).Item("DOS_NOMFIC") Is DBNull.Value OrElse DataTableCompte.Rows(0).Item("DOS_NOMFIC").ToString = "" Then
            AlerteAfficherMessage(8422)
            Return False
        End If

        'on garde les LCR a payer SAUF, si la personne a demandé le controle d'inscription dans HELIOS,
        'les LCR a somme 0 ne sont pas envoyées e la banque
        'les autres LCR dont la somme est différente de 0 ont déjà été traitées dans un historique et integres a la compta

        strRequeteLCR = "SELECT * FROM LCR_A_PAYER WHERE LCR_A_PAYER.ID_RELEVE_LCR = " & intIdReleveLCR & " AND LCR_A_PAYER.LCR_MONTANT_REFUS>0;"
        DataTableLCR_A_PAYER = BaseDeDonnees.RecupererDonneesBase(strRequeteLCR, BaseDeDonnees.ListeBDD.RELEVELCR)

        If DataTableLCR_A_PAYER Is Nothing OrElse DataTableLCR_A_PAYER.Rows.Count = 0 Then
            'la RAZ doit etre bloquée dans ce cas
            'la remise ne peut pas etre creee
            ' si pas de LCRs a payer => 
            '=> le relevé doit etre historisé
            If gintGenererRemisePourAcceptation <> 1 Then

                'on controle si l'utilisateur veut mettre e jour la compta avant l'historisation des LCR
                If AlerteAfficherMessage(6959) = MsgBoxResult.Yes Then
                    ' This routine reads the selected grid row again by itself.
                    ReponseAuxLcrIntegrationEnPrevisionnel()
                End If

                AlerteAfficherMessage(1119)

                'on historise le relevé LCR traite
                HistorierReleveLCR()

                Return False
            End If
        End If

        Return True

    End Function
    '-----------------------------------------------------------------------------------------
    ' procedure : ReponseAuxLCRGestionRemise
    ' date      : 21/04/2009
    ' portee    : public
    ' retour    :
    ' argument  : 
    ' operation : Creer la remise des relevés de LCR selectionnés dans la grille de recherche
    '-----------------------------------------------------------------------------------------
    Function ReponseAuxLCRGestionRemise(Optional ByVal blnPoserQuestion As Boolean = True, Optional ByRef blnAnnulation As Boolean = False) As Boolean

        Dim fs As New DataTable

        'on cherche le nom du fichier remise du premier compte de la liste
        ReponseAuxLCRGestionRemise = True
        ' Needs DataTableCompte loaded by ReponseAuxLCRTestAvantRemise. The record writers open
        ' the file through gstrNomFichierRemise, so this global must hold the final name.
        gstrNomFichierRemise = DataTableCompte.Rows(0).Item("DOS_NOMFIC").ToString() & ".REP"
        Dim FichierRemise As New TurboDLL.GestionDesFichiers.GestionFichier(gstrCheminRemises, gstrNomFichierRemise)
        Toolbar1.gstrCheminFichierRemiseCreee = FichierRemise.RecupererCheminFichierRemise
        'on vérifie si le fichier contenant les remises des folios existe
        If FichierRemise.TestFichierExist Then
            ' le fichier de remise existe...
            If blnPoserQuestion Then
                'on demande si on souhaite rajouter les lots dans le fichier de remise existante 
                'ou si on souhaite en créer une nouvelle
                'Ajout ecran de confirmation de creation de remise (attente sauvegarde)
                Dim strChoixRemise As String = Nothing
                Using CreationRemiseFichier As New FormConflitCreationRemise(gstrNomFichierRemise, True)    'Creation remise des réponses aux lcr
                    ' With IsAuto the dialog is not shown, and ChoixRemise is taken as the form
                    ' provides it.
                    If Not CreationRemiseFichier.IsAuto Then CreationRemiseFichier.ShowDialog()
                    strChoixRemise = CreationRemiseFichier.ChoixRemise
                    If strChoixRemise = "CREATE" Then gstrNomFichierRemise = CreationRemiseFichier.NouveauNomFichier
                End Using

                ' Nothing means the user cancelled. blnAnnulation tells the caller that this was a
                ' cancel and not a failure.
                If strChoixRemise Is Nothing Then
                    blnAnnulation = True
                    Return False
                ElseIf strChoixRemise = "ADD" Then
                    ReponseAuxLCRGestionRemise = True
                ElseIf strChoixRemise = "DELETE" Then
                    ' DELETE passes False below, so the file goes through CreerFichier again. On
                    ' failure it is then deleted rather than restored.
                    ReponseAuxLCRGestionRemise = False
                Else
                    ' Any other choice is handled as CREATE, using the new name that was also put
                    ' into gstrNomFichierRemise.
                    FichierRemise = New TurboDLL.GestionDesFichiers.GestionFichier(gstrCheminRemises, gstrNomFichierRemise)
                    FichierRemise.CreerFichier()
                    Return ReponseAuxLCRCreerRemise(FichierRemise)
                End If
            Else
                ' Without the question, the records are added to the existing file.
                ReponseAuxLCRGestionRemise = True
            End If
            ' The function name serves as the append flag here: True means add to the file, False
            ' means rewrite it.
            If ReponseAuxLCRGestionRemise Then
                Return ReponseAuxLCRCreerRemise(FichierRemise, True)
            Else
                Return ReponseAuxLCRCreerRemise(FichierRemise, False)
            End If
        Else
            FichierRemise.CreerFichier()
            Return ReponseAuxLCRCreerRemise(FichierRemise, False)
        End If

    End Function

    '-----------------------------------------------------------------------------------------
    ' procedure : ReponseAuxLCRCreerRemise
    ' date      : 21/04/2009
    ' portee    : public
    ' retour    :
    ' argument  : 
    ' operation : Creer la remise des relevés de LCR selectionnés dans la grille de recherche
    '-----------------------------------------------------------------------------------------
    Private Function ReponseAuxLCRCreerRemise(ByRef FichierRemise As TurboDLL.GestionDesFichiers.GestionFichier, Optional ByVal blnRemiseExistante As Boolean = False) As Boolean
        Dim blnOK As Boolean = True
        Dim strMsgErreur As String = ""
        ' Each remittance numbers its records from 1 and sums from 0, whatever a previous run left.
        intNumEnregistrement = 1
        dblTotalRemise = 0
        Try

            ' ----- Creation du Fichier
            If Not blnRemiseExistante Then
                If Not FichierRemise.CreerFichier() Then
                    AlerteAfficherMessage(8400, FichierRemise.RecupererCheminFichierRemise)
                End If
            End If

            ' ----- Creation de l'entete
            If blnOK Then
                ' Header, detail and total must stay in this order. The sequence number runs
                ' through all three, and the total needs the sum built by the detail records. Each
                ' step runs only if the previous one succeeded.
                blnOK = ReponseAuxLCRCreerEnteteRemise()
            End If

            ' ----- Creation du detail
            If blnOK Then
                blnOK = ReponseAuxLCRCreerDetailRemise()
            End If

            ' ----- Creation du totaux
            If blnOK Then
                blnOK = ReponseAuxLCRCreerTotalRemise()
            End If

            ' ----- Historisation
            'si tout ok, on historise e date du jour le relevé et ceux de contrepartie
            '-----------------------------------------------
            If blnOK Then
                ' The statement is marked as remitted only after all three record types have been
                ' written.
                HistorierReleveLCR()
            End If

        Catch ex As Exception
            ' Any exception sends the run to the cleanup below, and the message text goes into the
            ' alert.
            blnOK = False
            strMsgErreur = ex.Message
        Finally
            If Not blnOK Then
                ' A file created by this run is deleted. A file that already existed is restored
                ' from its backup instead, so the earlier remittances in it are kept.
                If Not blnRemiseExistante Then
                    If Not FichierRemise.SupprimeFichier Then
                        AlerteAfficherMessage(8408, FichierRemise.RecupererCheminFichierRemise, strMsgErreur)
                    Else
                        AlerteAfficherMessage(8407, FichierRemise.RecupererCheminFichierRemise, strMsgErreur)
                    End If
                Else
                    If Not FichierRemise.RestaurerSauvegardeFichier Then
                        AlerteAfficherMessage(8410, FichierRemise.RecupererCheminFichierRemise, strMsgErreur)
                    Else
                        AlerteAfficherMessage(8409, FichierRemise.RecupererCheminFichierRemise, strMsgErreur)
                    End If
                End If
            End If
        End Try
        Return blnOK
    End Function

    '-------------------------------------------------------------------------------
    ' procedure : ReponseAuxLCRCreerEnteteRemise
    ' date      : 23/04/2009
    ' portee    : Private
    ' retour    : boolean
    '-------------------------------------------------------------------------------
    Private Function ReponseAuxLCRCreerEnteteRemise() As Boolean
        ' Each writer opens its own handle on gstrNomFichierRemise. The handle passed to
        ' ReponseAuxLCRCreerRemise is not used here.
        Dim FichierRemise As New TurboDLL.GestionDesFichiers.GestionFichier(gstrCheminRemises, gstrNomFichierRemise)
        Dim strReponse As String = ""

        ' Record type 03 is the header, 06 the detail and 08 the total. Each is followed by the
        ' six-digit sequence number and then 62.
        strReponse &= "03"
        strReponse &= CreerNumeroEnregistrementRemise(intNumEnregistrement)                     'Numero sequentiel de l'enregistrement
        strReponse &= "62"
        ' The ddMMyy format gives six characters: day, month and two-digit year.
        strReponse &= ComblerString(Format(DataTableReleveLCR.Rows(0).Item("REL_LCR_DATE_EXTRAIT"), "ddMMyy"), False)      'Date de LCR a payer
        strReponse &= ComblerString(DataTableReleveLCR.Rows(0).Item("REL_LCR_NUM_RELEVE"), False, , 8)                    'Numero de releve d'extrait
        strReponse &= "E"
        strReponse &= ComblerString("", False, " ", 5)
        strReponse &= ComblerString(Format(DataTableReleveLCR.Rows(0).Item("REL_LCR_DATE_VALEUR"), "ddMMyy"), False)       'Date de valeur
        strReponse &= ComblerString(Format(Now(), "ddMMyy"), False)                                                       'Date de constitution de la remise
        strReponse &= ComblerString(DataTableCompte.Rows(0).Item("SOC_SIRET"), False, , 14)                             'Info client destinataire (siret)
        strReponse &= ComblerString("", False, , 15)                                                                    'Etablissement destinataire
        strReponse &= ComblerString(DataTableReleveLCR.Rows(0).Item("REL_LCR_CODE_CHEF_FILE"), False, , 5)                'Code CF de la compte destinataire
        strReponse &= ComblerString(DataTableReleveLCR.Rows(0).Item("REL_LCR_CB_TIRE"), False, , 5)                          'Code banque du compte tire
        strReponse &= ComblerString(DataTableReleveLCR.Rows(0).Item("REL_LCR_CG_TIRE"), False, , 5)                         'Code guichet du compte tire
        ' Account numbers are filled with "0". Name and code fields use the default fill character
        ' of ComblerString.
        strReponse &= ComblerString(DataTableReleveLCR.Rows(0).Item("REL_LCR_COMPTE_TIRE"), True, "0", 11)                  'Numéro de compte tire
        strReponse &= ComblerString(DataTableReleveLCR.Rows(0).Item("REL_LCR_NOM_TIRE"), False, , 24)                      'Nom du compte tire sur releve
        strReponse &= ComblerString(DataTableReleveLCR.Rows(0).Item("REL_LCR_CODE_CENTRE"), False, , 6)                     'Code centre
        strReponse &= ComblerString("", False, , 101)                                                                      'Filler
        ' The header carries the statement's initial amount.
        strReponse &= ComblerString(FormaterMontantRemise(DataTableReleveLCR.Rows(0).Item("REL_LCR_MONTANT_INITIAL")), True, "0", 12)     'LCR acceptées

        ' The counter moves on before the write, so a failed write still uses up its number.
        intNumEnregistrement += 1

        If Not FichierRemise.EcrireFichier(strReponse) Then
            Return False
        Else
            Return True
        End If

    End Function

    '---------------------------------------------------------------------------------
    ' procedure : ReponseAuxLCRCreerDetailRemise
    ' date      : 25/04/2009
    ' portee    : Private
    ' retour    : boolean
    '---------------------------------------------------------------------------------
    Private Function ReponseAuxLCRCreerDetailRemise() As Boolean
        Dim strTotalRemise As String
        Dim FichierRemise As New TurboDLL.GestionDesFichiers.GestionFichier(gstrCheminRemises, gstrNomFichierRemise)
        Dim blnErreur As Boolean = False
        ' ------------------------------------------------------------
        ' AFFICHER UN MESSAGE POUR LES LCR A PAYER DONT LA DATE D'ENTREE EST EGALE A CELLE D'AUJOURD'HUI
        ' demander si on continue car sinon c'est anormal
        ' on suppose que ce cas est géré par le retour d'erreur du pergos solde
        ' ------------------------------------------------------------

        For Each DataRowLCR As DataRow In DataTableLCR_A_PAYER.Rows
            ' Cleared for each bill so that no text from the previous record is carried over.
            strTotalRemise = Nothing
            strTotalRemise &= "06"
            strTotalRemise &= CreerNumeroEnregistrementRemise(intNumEnregistrement)
            strTotalRemise &= "62"
            strTotalRemise &= ComblerString(Format(DataRowLCR.Item("LCR_DATE_REGLEMENT"), "ddMMyy"), False)
            strTotalRemise &= "E"
            strTotalRemise &= ComblerString("", False, , 4)
            strTotalRemise &= ComblerString(DataRowLCR.Item("LCR_CB_TIREUR"), False, , 5)
            strTotalRemise &= ComblerString(DataRowLCR.Item("LCR_CG_TIREUR"), False, , 5)
            strTotalRemise &= ComblerString(DataRowLCR.Item("LCR_COMPTE_TIREUR"), False, , 11)
            strTotalRemise &= ComblerString(DataRowLCR.Item("LCR_NOM_TIREUR"), False, , 24)

            ' Pour les acceptés, à la place du numero de facture, mettre la reference PRESENTATEUR
            strTotalRemise &= ComblerString(Format(DataRowLCR.Item("LCR_DATE_ECHEANCE"), "ddMMyy"), False)
            strTotalRemise &= ComblerString(DataRowLCR.Item("LCR_CODE_CHEF_FILE"), False, , 5)
            strTotalRemise &= ComblerString(DataRowLCR.Item("LCR_CB_TIRE"), False, , 5)
            strTotalRemise &= ComblerString(DataRowLCR.Item("LCR_CG_TIRE"), False, , 5)
            strTotalRemise &= ComblerString(DataRowLCR.Item("LCR_COMPTE_TIRE"), True, "0", 11)
            strTotalRemise &= ComblerString(DataRowLCR.Item("LCR_NOM_TIRE"), False, , 24)
            ' Accepted bills carry the presenter reference here. When it is empty, eight fill
            ' characters keep the record length.
            If Not IsEmpty(DataRowLCR.Item("LCR_REF_PRESENTATEUR"), True) Then
                strTotalRemise &= ComblerString(DataRowLCR.Item("LCR_REF_PRESENTATEUR"), False, , 8)
            Else
                strTotalRemise &= ComblerString("", False, , 8)
            End If
            strTotalRemise &= ComblerString(DataRowLCR.Item("LCR_LIBELLE"), False, , 24)
            strTotalRemise &= ComblerString(Format(DataRowLCR.Item("LCR_DATE_ENTREE"), "ddMMyy"), False) '' Date d'entrée
            strTotalRemise &= ComblerString("", False, , 1)
            strTotalRemise &= ComblerString(DataRowLCR.Item("LCR_ACCEPTATION"), False, , 1)
            strTotalRemise &= ComblerString(DataRowLCR.Item("LCR_REF_TIREUR"), False, , 10)
            ' The drawee reference is zero-filled only when present. When it is empty, the default
            ' fill is used.
            If DataRowLCR.Item("LCR_REF_TIRE") Is DBNull.Value OrElse DataRowLCR.Item("LCR_REF_TIRE").ToString = "" Then
                strTotalRemise &= ComblerString("", False, , 10)
            Else
                strTotalRemise &= ComblerString(DataRowLCR.Item("LCR_REF_TIRE"), True, "0", 10)
            End If
            strTotalRemise &= ComblerString(Format(DataRowLCR.Item("LCR_DATE_CREATION"), "ddMMyy"), False) '' date de création
            strTotalRemise &= ComblerString(DataRowLCR.Item("LCR_MOTIF_REFUS"), False, , 2)
            strTotalRemise &= ComblerString(FormaterMontantRemise(DataRowLCR.Item("LCR_MONTANT_REFUS")), True, "0", 12)
            strTotalRemise &= ComblerString("", False, , 1)
            ' The null is replaced in the DataRow itself, so the table in memory is changed too.
            If DataRowLCR.Item("LCR_NUM_ORDRE") Is DBNull.Value Then
                'ancienne version du traitement des réponses aux LCR
                DataRowLCR.Item("LCR_NUM_ORDRE") = ""
            End If
            strTotalRemise &= ComblerString(DataRowLCR.Item("LCR_NUM_ORDRE"), False, , 8)
            strTotalRemise &= ComblerString("", False, , 17)
            strTotalRemise &= ComblerString(FormaterMontantRemise(DataRowLCR.Item("LCR_MONTANT_INITIAL")), True, "0", 12)

            ' TOTAL REMISE = ADDITION DES MONTANTS INITIAUX DES LCRs REJETEES TT LOT CONFONDU
            dblTotalRemise += FormaterMontantRemise(DataRowLCR.Item("LCR_MONTANT_INITIAL"))

            ' ----- Creation du detail dans le fichier de remise
            If Not FichierRemise.EcrireFichier(strTotalRemise) Then
                blnErreur = True
            End If
            intNumEnregistrement += 1

        Next ' on passe e la prochaine LCR rejetée

        If blnErreur Then
            Return False
        End If

        Return True

    End Function

    '---------------------------------------------------------------------------------
    ' procedure : ReponseAuxLCRCreerTotalRemise
    ' date      : 26/04/2009
    ' portee    : Privé
    ' retour    : boolean
    '---------------------------------------------------------------------------------
    Private Function ReponseAuxLCRCreerTotalRemise() As Boolean

        Dim FichierRemise As New TurboDLL.GestionDesFichiers.GestionFichier(gstrCheminRemises, gstrNomFichierRemise)
        Dim strTotalRemise As String = Nothing

        strTotalRemise &= "08"
        strTotalRemise &= CreerNumeroEnregistrementRemise(intNumEnregistrement)                                 'Numero sequentiel de l'enregistrement
        strTotalRemise &= "62"
        strTotalRemise &= ComblerString(Format(DataTableReleveLCR.Rows(0).Item("REL_LCR_DATE_EXTRAIT"), "ddMMyy"), False)  'Date de l'extrait de relevé
        strTotalRemise &= ComblerString(DataTableReleveLCR.Rows(0).Item("REL_LCR_NUM_RELEVE"), False, , 8)              'Numero de releve d'extrait
        strTotalRemise &= ComblerString("", False, , 6)
        strTotalRemise &= ComblerString(Format(DataTableReleveLCR.Rows(0).Item("REL_LCR_DATE_VALEUR"), "ddMMyy"), False)   'Date de valeur
        strTotalRemise &= ComblerString(Format(Now(), "ddMMyy"), False)                                                   'Date de constitution de la remise
        strTotalRemise &= ComblerString("", False, , 29)
        strTotalRemise &= ComblerString(DataTableReleveLCR.Rows(0).Item("REL_LCR_CODE_CHEF_FILE"), False, , 5)            'Compte destinataire
        strTotalRemise &= ComblerString(DataTableReleveLCR.Rows(0).Item("REL_LCR_CB_TIRE"), False, , 5)                      'Code banque du compte tire
        strTotalRemise &= ComblerString(DataTableReleveLCR.Rows(0).Item("REL_LCR_CG_TIRE"), False, , 5)                     'Code guichet du compte tire
        strTotalRemise &= ComblerString(DataTableReleveLCR.Rows(0).Item("REL_LCR_COMPTE_TIRE"), True, "0", 11)              'Numéro de compte tire
        strTotalRemise &= ComblerString(DataTableReleveLCR.Rows(0).Item("REL_LCR_NOM_TIRE"), False, , 24)                  'Nom du compte tire sur releve
        strTotalRemise &= ComblerString(DataTableReleveLCR.Rows(0).Item("REL_LCR_CODE_CENTRE"), False, , 6)                 'Code centre
        strTotalRemise &= ComblerString("", False, , 65)                                                                      'Filler
        strTotalRemise &= ComblerString(FormaterMontantRemise(DataTableReleveLCR.Rows(0).Item("REL_LCR_MONTANT_INITIAL")), True, "0", 12)      'Total montant LCR a payer
        strTotalRemise &= ComblerString(FormaterMontantRemise(DataTableReleveLCR.Rows(0).Item("REL_LCR_MONTANT_REFUS")), True, "0", 12)      'Total montant LCR refusées
        strTotalRemise &= ComblerString(FormaterMontantRemise(DataTableReleveLCR.Rows(0).Item("REL_LCR_MONTANT_ACC")), True, "0", 12)      'Total montant LCR acceptees
        ' This sum of the detail records is written as it is, without going through
        ' FormaterMontantRemise.
        strTotalRemise &= ComblerString(dblTotalRemise.ToString, True, "0", 12)                                          'Montant total des impayés

        ' The reset happens after the record has been built but before it is written.
        dblTotalRemise = 0
        intNumEnregistrement = 1

        ' ----- Creation du detail dans le fichier de remise
        If Not FichierRemise.EcrireFichier(strTotalRemise) Then
            Return False
        Else
            Return True
        End If

    End Function

    '-------------------------------------------------------------------------------
    ' procedure :CreerNumeroEnregistrementRemise
    ' date      : 23/04/2009
    ' portee    : public
    ' retour    :
    ' argument  : 
    ' operation : alimente toujours la zone avec des zeros
    ' pour maintenir a la meme longueur
    '-------------------------------------------------------------------------------
    Private Function CreerNumeroEnregistrementRemise(ByVal intNumEnregistrement As Integer) As String
        Dim intCpt As Integer = 0
        Dim strNumeroEnregistrementRemise As String = ""

        ' Pads with zeros to six characters. For 42, Len is 2, so the loop runs 0 To 3, giving
        ' "0000" & "42" = "000042". Values of 1000000 or more get no padding and come out longer
        ' than six characters.
        For intCpt = 0 To 5 - Len(intNumEnregistrement.ToString)
            strNumeroEnregistrementRemise &= "0"
        Next

        strNumeroEnregistrementRemise &= intNumEnregistrement

        Return strNumeroEnregistrementRemise

    End Function

    '-------------------------------------------------------------------------------
    ' procedure : HistorierReleveLCR
    ' date      : 23/04/2009
    ' portee    : public
    ' retour    :
    ' argument  : 
    ' operation : on historise le relevé de LCR une fois qu'il a été traité et que donc
    ' on a envoyé un fichier de remise pour que les acceptés soient passés en compta
    ' par le retour de leur réponse.
    '-------------------------------------------------------------------------------
    Private Function HistorierReleveLCR() As Boolean

        ' Acts only when the LCR responses node is selected. Otherwise nothing is marked, but True
        ' is still returned.
        If gstrNoeudSelectionne = AccesModules.ListeModule.ModuleReleve.REL_REPONSE_AUX_LCR Then

            Dim strRequete As String

            '----------------------------------------------------------------------------------------------------------------
            ' evite de redemander la ligne, il semble que le click sur recherche relance le datachange du DataSourcedatagrid1
            ' et provoque la demande d'enreg alors qu'il vient juste de sélectionner une autre grille
            '----------------------------------------------------------------------------------------------------------------

            strRequete = "UPDATE RELEVE_LCR SET REL_LCR_IDREMISE=" & True & ", REL_LCR_DATE_REMISE = " & FormaterDate(Now) & _
            " WHERE ID_RELEVE_LCR = " & intIdReleveLCR & ";"
            TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, BaseDeDonnees.ListeBDD.RELEVELCR)

            Recherche.RechercheMAJPanelRecherche(False)

        End If

        Return True

    End Function
    ''' <summary>
    ''' Returns the DOS_CODE values as a comma-separated list, or "" when there are none.
    ''' blnHistorique selects statements already remitted (True) or not yet remitted (False).
    ''' </summary>
    Function GetListeCompteWithLcrAPayer(ByVal blnRestrictionCompte As Boolean, ByVal blnHistorique As Boolean) As String
        Dim dtSource As DataTable
        Dim strRequete As String = ""

        If blnRestrictionCompte Then
            strRequete = "SELECT DISTINCT( LCR_A_PAYER.DOS_CODE) FROM LCR_A_PAYER, RELEVE_LCR " & _
                     "WHERE LCR_A_PAYER.ID_RELEVE_LCR = RELEVE_LCR.ID_RELEVE_LCR " & _
                     "AND LCR_A_PAYER.DOS_CODE IN (" & gstrListeComptes & ") AND "
        Else
            strRequete = "SELECT DISTINCT( LCR_A_PAYER.DOS_CODE) FROM LCR_A_PAYER, RELEVE_LCR " & _
                     "WHERE LCR_A_PAYER.ID_RELEVE_LCR = RELEVE_LCR.ID_RELEVE_LCR AND "
        End If
        strRequete &= "RELEVE_LCR.REL_LCR_IDREMISE = " & blnHistorique
        dtSource = BaseDeDonnees.RecupererDonneesBase(strRequete, BaseDeDonnees.ListeBDD.RELEVELCR)

        If dtSource Is Nothing OrElse dtSource.Rows.Count = 0 Then
            Return ""
        End If

        Dim strListeDOS_CODE As String = ""

        For Each dr As DataRow In dtSource.Rows
            If strListeDOS_CODE.Length > 0 Then
                strListeDOS_CODE &= ", "
            End If
            strListeDOS_CODE &= dr("DOS_CODE").ToString
        Next
        Return strListeDOS_CODE

    End Function
    '-----------------------------------------------------------------------------------------------------------------------
    ' PROCEDURE : ReponseAuxLcrIntegrationEnPrevisionnel
    ' OPERATION : Procedure pour passer toutes les LCR acceptées en écritures prévisionnelles
    ' les écritures seront générées en tenant compte de la domiciliation sélectionnée dans la combo
    '-----------------------------------------------------------------------------------------------------------------------
    Public Sub ReponseAuxLcrIntegrationEnPrevisionnel()
        Dim strRequete As String
        Dim dtlcrAPayer As DataTable

        Dim dgGrilleResultat As DevExpress.XtraGrid.Views.Grid.GridView
        'récupération des infos du relevé de LCR
        'on recupère le relevé selectionné 
        dgGrilleResultat = DatagridRecupererView()

        LigneGrilleSelectionne = DataGrid1.DataGridRecupererLigneSelectionnee(dgGrilleResultat)
        intIdReleveLCR = CInt(LigneGrilleSelectionne.Item("ID_RELEVE_LCR"))

        ' On récperère les LCRs acceptées
        strRequete = "SELECT * FROM LCR_A_PAYER WHERE LCR_A_PAYER.ID_RELEVE_LCR = " & intIdReleveLCR & " AND LCR_A_PAYER.LCR_MONTANT_ACC>0;"
        dtlcrAPayer = BaseDeDonnees.RecupererDonneesBase(strRequete, BaseDeDonnees.ListeBDD.RELEVELCR)

        Dim intCompteur As Integer = 0

        If Not dtlcrAPayer Is Nothing Then

            Dim FichierPivot As New Pivot.Pivot
            Dim Remise As New Pivot.Remise
            Dim TransactionInfo As TransactionInformation
            For Each DrLcr As DataRow In dtlcrAPayer.Rows

                ' The pivot file is created only inside the loop. With no accepted bills it stays
                ' Nothing, nothing is posted, and message 1140 still reports a count of 0.
                If FichierPivot.FichierPivot Is Nothing Then
                    FichierPivot.FichierPivot = New Fichier
                End If

                TransactionInfo = New TransactionInformation

                With TransactionInfo

                    ' The bank details come from the account chosen in the search combo, not from
                    ' the bill. The bill's own DOS_CODE is used only to find the bank for the due
                    ' date below.
                    .DomiciliationBancaireDestinataire.CodeDomiciliation = Recherche.cboselectionReleveReponseAuxLCRAPayerCompteBancaire.SelectedValue
                    .LstInformationComplementaire.Add(DrLcr.Item("LCR_MOTIF_REFUS").ToString)
                    .Nature = 7
                    .DateEcheance = TurboDLL.Releve.QuotaManager.GetDate(TransformeCDateTime(DrLcr.Item("LCR_DATE_ECHEANCE").ToString), "07", BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleSociete.BDD, "DOMICILIATION_SOCIETE", "DOS_BANQUE", "DOS_CODE = " & DrLcr.Item("DOS_CODE").ToString))
                    .Libelle = DrLcr.Item("LCR_NOM_TIREUR").ToString
                    ' The accepted amount is posted negative. For example, 1250.50 becomes
                    ' -1250.50.
                    .Montant = -1 * (TransformeCDec(DrLcr.Item("LCR_MONTANT_ACC").ToString))
                    .DomiciliationBancaireDestinataire.Devise = "EUR"

                End With

                Remise.ListOfTransaction.Add(TransactionInfo)
                intCompteur += 1

            Next

            If FichierPivot.FichierPivot IsNot Nothing Then
                FichierPivot.FichierPivot.ListOfRemise.Add(Remise)
                ' All accepted bills of the statement are sent in one ExecuterTransaction call.
                BaseDeDonnees.ExecuterTransaction(FichierPivot.ToEcrituresPrevisionelles, AccesModules.ListeModule.ModuleReleve.BDD())
            End If

            AlerteAfficherMessage(1140, intCompteur)

        End If

    End Sub

End Module
