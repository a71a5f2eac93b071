#Region "Imports"

Imports System.Data.SqlClient
Imports TurboDLL
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports ControlUtil

#End Region

Partial Public Class FormBeneficiaireGroupe
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Fonctions/Sub propres au formulaire"

    Private Function ModifierBeneficiaire() As Boolean
        Dim strSql As String
        Dim strMail As String = "NULL"
        ' An empty mail is stored as NULL, not as an empty string.
        If txtMail.Text <> "" Then strMail = "'" & Replace(txtMail.Text, "'", "''") & "'"
        strSql = "UPDATE BENEFICIAIRE SET BENEF_CODE='" & Replace(cbosCodeBenef.Text, "'", "''") & "', BENEF_RS='" & Replace(txtRaisonSociale.Text, "'", "''") & "', BENEF_AD1='" & Replace(txtAdresse1.Text, "'", "''") & "', BENEF_AD2='" & Replace(txtAdresse2.Text, "'", "''") & "', BENEF_CP='" & Replace(txtnumCodePostal.Text, "'", "''") & "', BENEF_VILLE='" & Replace(txtVille.Text, "'", "''") & "', BENEF_TEL='" & Replace(txtnumTelephone.Text, "'", "''") & "', BENEF_MAIL=" & strMail & " WHERE ID_BENEF=" & intIdBenef & ";"
        ' Zero rows affected, for example when intIdBenef no longer exists, counts as a failure.
        If BaseDeDonnees.ExecuterRequete(strSql, AccesModules.ListeModule.ModuleVirement.BDD, True, Nothing, True, -1, Nothing) = 0 Then Return False Else Return True
    End Function

    Private Function AjouterCompte() As Boolean
        Dim strSql As String
        strSql = "INSERT INTO DOMICILIATION_BENEFICIAIRE ( ID_BENEF, DOB_CB, DOB_CG, DOB_COMPTE, DOB_CLERIB, DOB_AGENCE ) VALUES ( '" & intIdBenef & "', '" & Replace(txtnumRib1.Text, "'", "''") & "', '" & Replace(txtnumRib2.Text, "'", "''") & "', '" & Replace(txtRib3.Text, "'", "''") & "', '" & Replace(txtnumRib4.Text, "'", "''") & "', '" & Replace(cbosCompte.Text, "'", "''") & "' );"
        If BaseDeDonnees.ExecuterRequete(strSql, AccesModules.ListeModule.ModuleVirement.BDD, True, Nothing, True, -1, Nothing) = 0 Then Return False

        ' Recupération du numéro de compte qui vient d'être créé

        strSql = "SELECT DOB_CODE from DOMICILIATION_BENEFICIAIRE WHERE DOB_AGENCE = '" & Replace(cbosCompte.Text, "'", "''") & "' AND ID_BENEF = " & intIdBenef & " ORDER BY DOB_CODE DESC;"
        ' The newest DOB_CODE for this agency and beneficiary is taken as the row just inserted.
        ' With two accounts under the same agency, the highest code wins.
        objTableTemp = Nothing : objTableTemp = BaseDeDonnees.RecupererDonneesBase(strSql, AccesModules.ListeModule.ModuleVirement.BDD, True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then Return False
        If objTableTemp.Rows.Count = 0 Then Return False
        intIdCompte = objTableTemp.Rows(0)("DOB_CODE")

        Return True
    End Function

    Private Function ModifierCompte() As Boolean
        Dim strSql As String
        strSql = "UPDATE DOMICILIATION_BENEFICIAIRE SET DOB_CB='" & Replace(txtnumRib1.Text, "'", "''") & "', DOB_CG='" & Replace(txtnumRib2.Text, "'", "''") & "', DOB_COMPTE='" & Replace(txtRib3.Text, "'", "''") & "', DOB_CLERIB='" & Replace(txtnumRib4.Text, "'", "''") & "', DOB_AGENCE='" & Replace(cbosCompte.Text, "'", "''") & "' WHERE ID_BENEF=" & intIdBenef & " AND DOB_CODE=" & intIdCompte & ";"
        If BaseDeDonnees.ExecuterRequete(strSql, AccesModules.ListeModule.ModuleVirement.BDD, True, Nothing, True, -1, Nothing) = 0 Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Needs at least one row in DataTableGroupe, because only Rows(0) is read. The existing
    ''' standing entry is deleted and then inserted again rather than updated.
    ''' </summary>
    Private Function EnregistrerGroupes() As Boolean
        Dim strSql As String

        'Supression des enregistrement en mode non-groupe
        strSql = " DELETE *  FROM REPERE_BENEFICIAIRE  WHERE DOB_CODE = " & intIdCompte & " AND BENEF_REPERE = '" & Replace(DataTableGroupe.Rows(0)("BENEF_REPERE").ToString, "'", "''") & "';"
        ' The result is not checked, because finding nothing to delete is normal for a new entry.
        BaseDeDonnees.ExecuterRequete(strSql, AccesModules.ListeModule.ModuleVirement.BDD, True, Nothing, True, -1, Nothing)
        'Supression des enregistrements en mode groupe
        strSql = " DELETE *  FROM REPERE_BENEFICIAIRE  WHERE ID_BENEF = -100 AND BENEF_REPERE = '" & Replace(DataTableGroupe.Rows(0)("BENEF_REPERE").ToString, "'", "''") & "';"
        ' ID_BENEF -100 marks entries kept in group mode for the same BENEF_REPERE.
        BaseDeDonnees.ExecuterRequete(strSql, AccesModules.ListeModule.ModuleVirement.BDD, True, Nothing, True, -1, Nothing)

        Dim intPeriodiciteGroupeCourant As Integer
        Dim strDateProchainVirement As String = "NULL"
        Dim strDateDernierVirement As String = "NULL"
        Dim strDateFinVirement As String = "NULL"
        Dim nombreVirements As String = "NULL"
        Dim topDate As String = "NULL"
        Dim strLibelleVirement As String = ""

        intPeriodiciteGroupeCourant = 0 ' Par defaut, periodicié du bénéficiaire unitaire du groupe à 0 (virement manuel) (grilles des bénéficiaires unitaires toujours sur virements manuels)
        ' The values after the reference are matched to the column list by position. Keep both
        ' lists in step when adding a field. The amount is formatted with 2 decimals.
        strSql = "INSERT INTO REPERE_BENEFICIAIRE ( ID_BENEF, DOB_CODE, BENEF_REPERE, BENEF_MONTANT, BENEF_MONNAIE, BENEF_LIBELLE, BENEF_REF, BENEF_AUTO, BENEF_PERIODICITE, BENEF_PREMIER_VIR, BENEF_NB_VIR, BENEF_FIN_VIR, BENEF_TOP_DATE ) VALUES ( '" & intIdBenef & "', '" & intIdCompte & "', '" & Replace(DataTableGroupe.Rows(0)("BENEF_REPERE").ToString, "'", "''") & "', " & General.TransformerMontant(DataTableGroupe.Rows(0)("BENEF_MONTANT").ToString, False, 2) & ", 'E', '" & Replace(DataTableGroupe.Rows(0)("BENEF_LIBELLE").ToString, "'", "''") & "', '" & Replace(DataTableGroupe.Rows(0)("BENEF_REF").ToString, "'", "''") & "', " & intPeriodiciteGroupeCourant & ", " & strDateProchainVirement & ", " & strDateDernierVirement & ", " & strDateFinVirement & ", " & nombreVirements & ", " & topDate & " );"
        If BaseDeDonnees.ExecuterRequete(strSql, AccesModules.ListeModule.ModuleVirement.BDD, True, Nothing, True, -1, Nothing) = 0 Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Every test runs before any write, so a refused confirmation or a lock failure leaves the
    ''' base untouched. The tests may overwrite intIdBenef and intIdCompte, which is why the saved
    ''' values are put back on a blocking result (3).
    ''' </summary>
    Private Function Enregistrer() As Boolean
        Dim blnRetour As Boolean = True

        'Test si existence du code dans la base, de la présence ou
        'non des champs bloquants, de l'existence des champs bloquants
        'et si besoin s'il faut ajouter ou modifier le code

        ' Stockage des identifiants actuels
        Dim intSauveIdCompte As Integer = intIdCompte
        Dim intSauveIdBenef As Integer = intIdBenef

        blnPoserQuestion = True

        Dim intResultatBenef As Integer = TestEnregistrerBeneficiaire()
        ' Test erreur bloquante pour sortir
        If intResultatBenef = 3 Then
            intIdCompte = intSauveIdCompte
            intIdBenef = intSauveIdBenef
            Return False
        End If

        Dim intResultatCompte As Integer = TestEnregistrerCompte()
        ' Test erreur bloquante pour sortir
        If intResultatCompte = 3 Then
            intIdCompte = intSauveIdCompte
            intIdBenef = intSauveIdBenef
            Return False
        End If

        Dim intResultatGroupes As Integer = TestEnregistrerGroupes()
        ' Test erreur bloquante pour sortir
        If intResultatGroupes = 3 Then
            intIdCompte = intSauveIdCompte
            intIdBenef = intSauveIdBenef
            Return False
        End If

        ' Réalisation des updates
        If intResultatBenef = 1 Then
            ' Writes follow a fixed order. The beneficiary comes first because the account rows
            ' are keyed on intIdBenef. The account comes next because AjouterCompte sets the
            ' intIdCompte that EnregistrerGroupes writes. A result of 0 or 4 writes nothing here
            ' and carries on.
            blnRetour = ModifierBeneficiaire()
        ElseIf intResultatBenef = 2 Then
            blnRetour = AjouterBeneficiaire()
        End If
        If blnRetour = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' si liaison nécessaire

        If blnAjouterBenefASocieteSelectionnee = True Then
            ' Set only when an existing beneficiary of another company was taken over, so the link
            ' is made after the beneficiary row is updated.
            blnRetour = AjouterSocieteBenef()
        End If

        If blnRetour = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        If intResultatCompte = 1 Then
            blnRetour = ModifierCompte()
        ElseIf intResultatCompte = 2 Then
            blnRetour = AjouterCompte()
        End If

        ' Ids are not restored after a failed write, and the writes already made stay in place. A
        ' failed account write leaves the beneficiary changes saved.
        If blnRetour = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        If intResultatGroupes = 1 Then
            blnRetour = EnregistrerGroupes()
        End If

        If blnRetour = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        Return blnRetour
    End Function


    ' Renvoit 1 si la ligne est à modifier et bloque puis
    ' renvoit 2 si la ligne est à ajouter
    ' renvoit 0 si aucune action n'est à effectuer
    ' renvoit 3 si erreur bloquante
    ' renvoit 4 si la ligne est un doublon et doit donc être ignoré
    Private Function TestEnregistrerBeneficiaire() As Integer

        ' verif bénéficiaire présent dans la base
        If VirementsTestPresenceBaseBeneficiaire(objTableTemp, intIdBenef, cbosCodeBenef.Text) = True Then
            ' objTableTemp is read from here on as the rows matching the code, and the later tests
            ' reuse it.
            If objTableTemp.Rows.Count = 0 Then
                ' pas de bénéficiaire trouvé = création d'une nouvelle ligne
                Return 2
            Else
                ' au moins un enregistrement trouvé

                ' Première règle
                ' pas plusieurs enreg
                ' on passe


                ' Seconde règle
                ' si enreg trouvé et rib renseigne
                ' rib doit etre présent dans bénéf trouvé
                ' sinon BOUM


                ' Troisieme règles
                ' si enreg trouvé, champs remplis et valides <> champs VI :
                '   - si champs VI érase = champs VT : ok
                '   - si champs VI érase <> champs BaseT : prend champs VI, grise banque
                '   - sinon on reprend des champs trouvé dans la base et on lock


                If intIdBenef <> -1 Then ' dans ce cas, on compare que si fiche ouverte en modif
                    ' get champs form
                    Dim Champs() As String
                    Dim Cpt As Integer
                    Dim strRib As String
                    strRib = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text
                    Champs = {cbosCodeBenef.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, txtnumCodePostal.Text, txtVille.Text, txtnumTelephone.Text, txtMail.Text, cbosCompte.Text, strRib}
                    ' compare a la liste des champs du bénéf déjà présents
                    For Cpt = 0 To 7
                        ' Only fields 0 to 7 are compared. Agency and RIB (8, 9) are checked by
                        ' TestEnregistrerCompte. When nothing differs, the loop ends and 0 is
                        ' returned.
                        If donnees(Cpt) <> Champs(Cpt) Then


                            If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                                Return 3
                            End If
                            Return 1
                        End If
                    Next
                Else
                    ' on contrôle les donnees pour éviter à l'utilisateur de créer deux fois le même bénéficiaire
                    ' donc bénef ajouté dans la base et fiche en création

                    ' Si modif descendante il faut proposer de modifier la fiche trouvée plutot que de lancer un ajout et avoir une erreur bloquante pour doublon a la validation

                    ' on demande si c'est le même bénéf
                    Dim Filtre, Tri As String
                    Dim resultFind() As System.Data.DataRow
                    Dim Result As DialogResult

                    ' Keeps only rows already linked to the company in use.
                    Filtre = "SOC_CODE = " & gintSocieteSelectionne & ""
                    Tri = "SOC_CODE ASC"

                    resultFind = objTableTemp.Select(Filtre, Tri, DataViewRowState.CurrentRows)
                    ' attention, recherche insensible à la casse
                    ' cas du bénef non lié à la société en cours mais présent dans la base et au moins autre société

                    If Not resultFind Is Nothing And resultFind.Length <> 0 Then
                        ' proposer au user de lier le bénéficiaire à sa société actuell
                        Result = Alerte1.AlerteAfficherMessage(7302, "", "", "")
                        Me.Refresh()
                        Select Case Result
                            Case DialogResult.Yes
                                ' tester le vérouillage
                                If TurboDLL.BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, objTableTemp.Rows(0)("ID_BENEF"), 0, gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_BENEF, 0, -1) Then
                                    If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                                        Return 3
                                    End If
                                    ' The add becomes an update of the beneficiary found, so no
                                    ' duplicate code is created.
                                    intIdBenef = objTableTemp.Rows(0)("ID_BENEF")
                                    Return 1 ' on voit que dans le traitement de la validation que c'est une MODIFICATION QUI EST EFFECTUEE
                                Else
                                    Alerte1.AlerteAfficherMessage(8832, "", "", "")
                                    Return 3
                                End If
                            Case DialogResult.No
                                ' Tells Enregistrer to write neither the beneficiary nor an add.
                                intIdBenef = resultFind(0)("ID_BENEF")
                                Return 4    ' PASSER A L'ENREGISTREMENT SUIVANT
                            Case Else
                                ' annuler
                                Return 3
                        End Select
                    Else
                        ' le bénef est présent dans une autre société
                        Dim enreg As DataRow
                        ' Shown when SOC_CODE is NULL or the company row is not found.
                        Dim strEntreprise As String = "(inconnue)"
                        enreg = objTableTemp.Rows(0)
                        If Not enreg("SOC_CODE") Is DBNull.Value Then
                            Dim strSql As String = "SELECT SOC_NOM from SOCIETE WHERE SOC_CODE = " & enreg("SOC_CODE").ToString & ";"
                            Dim objTableTempEntreprise As DataTable = Nothing
                            objTableTempEntreprise = BaseDeDonnees.RecupererDonneesBase(strSql, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
                            If objTableTempEntreprise Is Nothing OrElse objTableTempEntreprise.Rows.Count = 0 Then
                            Else
                                strEntreprise = objTableTempEntreprise.Rows(0).Item("SOC_NOM")
                            End If
                        End If
                        Dim reponse As MsgBoxResult
                        reponse = Alerte1.AlerteAfficherMessage(6512, strEntreprise, "", "")
                        If reponse = MsgBoxResult.Yes Then
                            If TurboDLL.BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, objTableTemp.Rows(0)("ID_BENEF"), 0, gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_BENEF, 0, -1) Then
                                If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                                    Return 3
                                End If
                                intIdBenef = objTableTemp.Rows(0)("ID_BENEF")
                                ' Makes Enregistrer call AjouterSocieteBenef after the update, so
                                ' the beneficiary is also linked to the company in use.
                                blnAjouterBenefASocieteSelectionnee = True
                                Return 1 ' on voit que dans le traitement de la validation que c'est une MODIFICATION QUI EST EFFECTUEE
                            Else
                                Alerte1.AlerteAfficherMessage(8832, "", "", "")
                                Return 3
                            End If
                        Else
                            Return 3
                        End If
                    End If
                End If
            End If

        Else
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return 3
        End If
        Return 0
    End Function


    ' Renvoit 1 si la ligne est à modifier et bloque puis
    ' renvoit 2 si la ligne est à ajouter
    ' renvoit 0 si aucune action n'est à effectuer
    ' renvoit 3 si erreur bloquante
    ' renvoit 4 si la ligne est un doublon et doit donc être ignoré
    Private Function TestEnregistrerCompte() As Integer

        ' verif compte présent, récup du code
        If intIdCompte <> -1 Then
            ' Fiche Compte Ouverte en modif

            Dim Champs() As String
            Dim Cpt As Integer
            Dim strRib As String

            strRib = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text

            Champs = {cbosCodeBenef.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, txtnumCodePostal.Text, txtVille.Text, txtnumTelephone.Text, txtMail.Text, cbosCompte.Text, strRib}

            ' compare a la liste des champs du bénéf déjà présents
            For Cpt = 8 To 9
                ' Only agency (8) and the joined RIB (9) are compared here. Fields 0 to 7 belong
                ' to the beneficiary test. The RIB parts are joined before comparing, so
                ' "12"+"345" and "123"+"45" compare equal.
                If donnees(Cpt) <> Champs(Cpt) Then


                    If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                        Return 3
                    End If

                    ' si rib entré, tester si cumul des contraintes d'enregistrement multi-société
                    If Not VirementsEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) Then
                        Return 3
                    End If

                    Return 1
                End If
            Next
        Else
            ' Si création d'un nouveau compte (et supression, on part du principe qu'on ajoute un compte dans tous les cas)

            ' Si existence du bénef ET règle 5ème page
            If objTableTemp.Rows.Count <> 0 Then

                ' objTableTemp still holds the rows found by TestEnregistrerBeneficiaire, so this
                ' test must run after it.
                If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                    Return 3
                End If

                Dim Filtre, Tri As String
                Dim resultFind() As System.Data.DataRow
                Filtre = "DOB_AGENCE = '" & Replace(cbosCompte.Text, "'", "''") & "'"
                Tri = "DOB_AGENCE"

                resultFind = objTableTemp.Select(Filtre, Tri, DataViewRowState.CurrentRows)

                If Not resultFind Is Nothing And resultFind.Length <> 0 Then
                    ' Si oui, on modifie uniquement le code auquel le bénef correspond
                    intIdCompte = resultFind(0)("DOB_CODE")

                    ' si rib entré, tester si cumul des contraintes d'enregistrement multi-société
                    If VirementsEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) Then
                        Return 1
                    Else
                        Return 3
                    End If
                Else
                    ' Si non, on ajoute le bénef avec ce nom de banque

                    ' si rib entré, tester si cumul des contraintes d'enregistrement multi-société
                    If VirementsEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) Then
                        ' intIdCompte is still -1 here, because no account has been chosen yet.
                        Return 2
                    Else
                        Return 3
                    End If
                End If
            Else
                ' S'il n existe aucun enreg, creation d'une nouvelle ligne

                ' si rib entré, tester si cumul des contraintes d'enregistrement multi-société
                If VirementsEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) Then
                    Return 2
                Else
                    Return 3
                End If
            End If
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Returns 1 in every case except a refused confirmation, so the group entry is rewritten on
    ''' each save.
    ''' </summary>
    Private Function TestEnregistrerGroupes() As Integer
        If Not objTableTemp Is Nothing Then ' Controle des données
            If objTableTemp.Rows.Count <> 0 Then ' Controle des donnees
                If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                    Return 3
                Else
                    Return 1
                End If
            End If
        End If

        Return 1
    End Function

#End Region

#Region "Evenements du formulaire"

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Return OrElse e.KeyCode = Keys.Return Then
            ' Enter moves focus like Tab.
            SendKeys.Send("{TAB}")
            '###############################################################################
            ' obligé de tricher pour gérer les datagrids
            ' le tab est encore implémenté à la main, 
            ' MAIS, il ya un probleme a résoudre
            ' si recherche, le curseur se place sur le bouton de recherche ET PAS dans le grid
            ' ya donc a definir le focus manuellement, mais ceci pourrait causer pls pbs de comportement 
            '###############################################################################
        End If

        ' Permet de ne pas prendre en compte la première touche avec
        ' un programme de suggestion
        If e.KeyCode <> Keys.Return Then
            If e.KeyCode <> Keys.Return Then
                ' The check matches only controls whose direct base type is named ComboBox. A
                ' plain ComboBox has ListControl as its base, so it does not match.
                If Me.ActiveControl.GetType().BaseType.Name = "ComboBox" Then
                    blnActiverEventCboLeave = True
                End If
            End If
        End If

    End Sub

    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Permet de ne pas prendre en compte la première touche avec un programme de suggestion
        If Asc(e.KeyChar) = 3 Then
            ' Character code 3 is Ctrl+C.
            If Me.ActiveControl.GetType().BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = False
            End If
        End If
    End Sub

    Private Sub FormBeneficiaireGroupe_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' -1 means the form was opened to add a beneficiary, which selects the help anchor.
        If intIdBenef = -1 Then
            Aide.AideMajParametres(AccesModules.ListeModule.ModuleVirement.VIR_GROUPE_BENEF, "#AjouterBenef", "")
        Else
            Aide.AideMajParametres(AccesModules.ListeModule.ModuleVirement.VIR_GROUPE_BENEF, "#ModifierBenef", "")
        End If

        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    Private Sub FormBeneficiaireGroupe_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Déclarations des zones de saisies
        RepositoryItemTextEditCFONB.Mask.EditMask = setEditMask("CFONB+ESPACE", 10)
        RepositoryItemTextEditCFONB31.Mask.EditMask = setEditMask("CFONB+ESPACE", 31)
        RepositoryItemTextEditMontant.Mask.EditMask = TurboDLL.General.setEditMaskMontant(10, 2)

        VirementsRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")
        ' The flag stays False while the combo is filled and its value set, and goes back to True
        ' only after SauvegarderDonnees.
        blnActiverEventCboSelectChanged = False
        ' si modif ou ajout
        If intIdBenef <> -1 Then
            ' récup des données du bénéficiaire en cours
            Me.Text = TurboDLL.General.Traduire("Modification d'un bénéficiaire du groupe")
            Me.Tag = "MODIF"

            cbosCodeBenef.SelectedValue = intIdBenef
            RemplirChampsBenef(cbosCodeBenef.SelectedValue, intIdCompte)
        Else
            Me.Text = TurboDLL.General.Traduire("Ajout d'un bénéficiaire au groupe")
            Me.Tag = "AJOUT"
            cbosCodeBenef.SelectedIndex = -1
            cbosCompte.SelectedIndex = -1

            PreremplirDataGridAutresGroupes()
            PreremplirDataGridGroupe(Nothing)
        End If

        ' Runs after the fields are filled in both modes, so it sees the loaded values.
        SauvegarderDonnees(False)

        blnActiverEventCboSelectChanged = True
        blnActiverEventCboLeave = False

        If intIdBenef = -1 Then
            If cbosCodeBenef.Text = "" Then lblCode.Text = "Code *"
            If txtRaisonSociale.Text = "" Then lblRaisonSociale.Text = "Raison Sociale *"
        End If

        ' verif si interdit modif
        If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
            ' The panels are disabled only when profile management is on, the profile forbids
            ' client management, and the user is not an administrator. Every other case enables
            ' them.
            If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection.Item(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" Then
                If gblnProfilEnCoursAdministrateur = False Then
                    PanelControlBeneficiaire1.Enabled = False
                    PanelControlBeneficiaire2.Enabled = False
                Else
                    PanelControlBeneficiaire1.Enabled = True
                    PanelControlBeneficiaire2.Enabled = True
                End If
            Else
                PanelControlBeneficiaire1.Enabled = True
                PanelControlBeneficiaire2.Enabled = True
            End If
        Else
            PanelControlBeneficiaire1.Enabled = True
            PanelControlBeneficiaire2.Enabled = True
        End If

        ' The grid is bound last, after the group table has been filled.
        GridControlGroupe.DataSource = DataTableGroupe

    End Sub

    Private Sub FormBeneficiaireGroupe_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim result As Integer

        If Me.DialogResult = DialogResult.OK Then
CyclerBlocValidation:
            result = TestValidationChamps()
            ' A non-zero result is the number of the message shown, and the form stays open.
            If result <> 0 Then
                Alerte1.AlerteAfficherMessage(result, "", "", "")
                e.Cancel = True
            Else
                If Enregistrer() = False Then
                    e.Cancel = True
                Else
                    gintIdElementSelectionne = intIdBenef

                    If blnMAJGrilleViaCode = False Then
                        Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
                    Else
                        DataGrid1.DatagridRemplirRafraichirDatagridVIR_VIREMENTS_GROUPES_SansPerteContenu(RechercheTraitementRechercheVIR_VIREMENTS_GROUPES(), intIdBenef, intIdCompte, False)
                    End If

                    If blnNouveau = True Then ' cas de creation d'un nouvelle enregistrement * nouveau = true
                        ' mise a jour de la liste des benef
                        VirementsRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")
                        ' vider les champs
                        ViderChamps(True)
                        ' le curseur est placé sur le champs SÉLECTION DU BÉNÉFICIAIRE 
                        SauvegarderDonnees(False)
                        ' vider la 2eme grid
                        ViderGrilleGroupe()

                        cbosCodeBenef.Focus()
                        ' After a new entry is saved, the form is cleared and kept open for the
                        ' next one instead of closing.
                        e.Cancel = True
                    End If

                End If
            End If
        ElseIf Me.DialogResult = DialogResult.Cancel Then
            ' cas de execution le click sur OK a donc
            ' forcé la copie de tout dans l'objet DB en memoire
            Dim result2 As MsgBoxResult
            Dim strRibEnCours As String
            strRibEnCours = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text
            Dim CptChamps As Integer
            Dim donneesEnCours() As String
            Dim CodeMsg As Integer = -1
            'Premier test
            'Detection quitter sans sauvegarder, traitement general

            donneesEnCours = {cbosCodeBenef.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, txtnumCodePostal.Text, txtVille.Text, txtnumTelephone.Text, txtMail.Text, cbosCompte.Text, strRibEnCours}
            CptChamps = 0 'index
            ' In add mode the fields are compared with donneesBase, and in edit mode with donnees.
            ' All ten fields are compared, RIB parts joined.
            If DirectCast(Me.Tag, String) = "AJOUT" Then
                While CptChamps <= 9
                    If donneesBase(CptChamps) <> donneesEnCours(CptChamps) Then
                        CodeMsg = 7200
                        Exit While
                    End If
                    CptChamps += 1
                End While
                If TestModificationChampsGroupes() = True Then
                    CodeMsg = 7200
                End If
            Else
                While CptChamps <= 9
                    If donnees(CptChamps) <> donneesEnCours(CptChamps) Then
                        CodeMsg = 7104
                        Exit While
                    End If
                    CptChamps += 1
                End While
                'Test des modifications sur la grille groupé
                If TestModificationChampsGroupes() = True Then
                    CodeMsg = 7104
                End If
            End If

            If CodeMsg <> -1 Then
                result2 = Alerte1.AlerteAfficherMessage(CodeMsg, "", "", "")
                Me.Refresh()
                Select Case result2
                    Case MsgBoxResult.Yes
                        ' Yes jumps back into the OK branch and saves, even though DialogResult is
                        ' Cancel. If the save fails, closing is cancelled as it would be on OK.
                        GoTo CyclerBlocValidation
                    Case MsgBoxResult.No
                        ' supress the msgbox by not canceling
                    Case Else
                        ' Any answer other than Yes or No keeps the form open with its changes.
                        e.Cancel = True
                End Select
            End If
        End If

        ' Cleared on every closing attempt, including the ones that keep the form open.
        blnNouveau = False

    End Sub

#End Region

End Class
