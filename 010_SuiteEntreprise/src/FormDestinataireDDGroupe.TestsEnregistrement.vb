Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing
Imports DevExpress.XtraGrid.Columns
Imports TurboDLL.GestionDesFichiersIni
Imports TurboDLL
Imports TurboDLL.AccesModules

Partial Public Class FormDestinataireDDGroupe
    Inherits XtraForm

    ''' <summary>
    ''' indique si le destinataire est présent dans la table des repères
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Prop_DestinataireDansTableRepere() As Boolean
        Get
            ' Every read of this property runs a query, and blnIsB2b picks the B2B or the standard
            ' debit database. intIdDest is an Integer, so it is not quoted.
            strRequeteSQL = "SELECT ID_DEST FROM REPERE_DESTINATAIRE WHERE ID_DEST = " & intIdDest
            DTResult = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD, ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)

            If Not DTResult Is Nothing AndAlso DTResult.Rows.Count > 0 Then
                Return True
            End If

            Return False
        End Get
    End Property

#Region "FONCTIONS PRIVEES POUR ENREGISTREMENT"

    ''' <summary>
    ''' Checks the fields in a fixed order and stops at the first failure. Returns 0 when all checks
    ''' pass, -1 when a message has already been shown, and otherwise the number of the alert to
    ''' display. Most failures first move the focus to the field concerned.
    ''' </summary>
    Private Function fct_TestValidationChamps() As Integer

        'Contrôle SDD only
        Dim IbanComplet As String
        Dim CodeRetourIban As String

        If cbosCodeDest.Text = "" Then
            cbosCodeDest.Focus()
            Return 5301
        ElseIf txtRaisonSociale.Text = "" Then
            txtRaisonSociale.Focus()
            Return 5303
        ElseIf cboCodePays.Text = "" Then
            cboCodePays.Focus()
            Return 5318
        ElseIf cbosCompte.Text = "" Then
            cbosCompte.Focus()
            Return 5304
        ElseIf txtCodeBic.Text = "" Then
            txtCodeBic.Focus()
            Return 5319
        ElseIf cboCodePaysBanque.Text = "" Then
            cboCodePaysBanque.Focus()
            Return 5320
        Else
            'Vérifs champs IBAN
            IbanComplet = fct_RecupererIban().Trim

            'On contrôle la clé de l'IBAN
            CodeRetourIban = GeneralControlerIban(IbanComplet)  'Analyse de l'IBAN : contrôle clé Iban et de la BBAN ===========

            ' Only the code "97" counts as a valid IBAN; every other return code gives 5602.
            If CodeRetourIban <> "97" Then

                'Iban invalide
                txtIban2.Focus()
                Return 5602

            End If

            'controle de l'adresse si le pays du RIB n'appartient pas à la liste des pays de l'EEE

            If Not isPaysEEE(IbanComplet.Substring(0, 2).ToString) Then

                ' Outside the EEA both address lines are required. The country is taken from the
                ' first two characters of the IBAN, not from cboCodePays. This failure returns
                ' without moving the focus.
                If String.IsNullOrEmpty(txtAdresse1.Text.Trim) Or String.IsNullOrEmpty(txtAdresse2.Text.Trim) Then

                    'champs adresse incomplets
                    Return 53071

                End If

            End If


            Dim Ligne As DataRow
            ' SelectedIndex is used as a row index, so the combo items must stay in the same order
            ' as the rows of objTableCodesPaysBanque.
            Ligne = objTableCodesPaysBanque.Rows(cboCodePaysBanque.SelectedIndex)

            'Déterminer longueur IBAN
            If Ligne("FOR_LONGUEUR") IsNot DBNull.Value AndAlso IbanComplet.Length <> DirectCast(Ligne("FOR_LONGUEUR"), Integer) OrElse Ligne("FOR_LONGUEUR") Is DBNull.Value Then
                ' This is reached both when the IBAN length differs from FOR_LONGUEUR and when the
                ' country has no length recorded, so a bank country without a length always
                ' rejects the IBAN. For example, with FOR_LONGUEUR 27, a 26-character IBAN returns
                ' 5306.
                txtIban2.Focus()
                Return 5306
            End If

            'Contrôler la validité de l'IBAN INTERNATIONAL
            Dim intCodeRetour As String
            intCodeRetour = GeneralControlerValiditeIBAN(IbanComplet)
            ' The returned message is tested by its opening words only. Any other non-empty
            ' message is ignored and validation continues, so rewording the messages changes this
            ' outcome.
            If intCodeRetour <> "" Then

                'Code Banque Invalide
                If intCodeRetour.ToString.StartsWith("Le code banque") Then
                    txtIban2.Focus()
                    Return 89804
                End If

                'Pays Invalide
                If intCodeRetour.ToString.StartsWith("Attention") Then

                    ' This is only a warning and validation continues. Substring(4, 5) passes
                    ' characters 5 to 9 of the IBAN; for an IBAN beginning "XX00ABCDE" that is
                    ' "ABCDE".
                    Alerte1.AlerteAfficherMessage(1170, IbanComplet.Substring(4, 5), "", "")

                End If

            End If

            'Contrôler BIC/SWIFT
            If Not GeneralControlerBIC(txtCodeBic.Text) Then
                txtCodeBic.Focus()
                Return 5603
            End If

            'Contrôler Référence interne obligatoire 5327

            If txtReferenceGroupe.Text = "" Then
                txtReferenceGroupe.Focus()
                Return 5327
            End If

            If Not General.GeneralControlerEMail(txtMail.Text) Then
                txtMail.Focus()
                Return 5612

            End If


            ' Catches a reference made only of spaces, which passes the empty-text test above.
            If TransformeCStr(txtReferenceGroupe.EditValue, False, True).Trim.Length = 0 Then
                txtReferenceGroupe.Focus()
                Return 5327

            End If

            If isIdentifiantInvalide(txtIdentification.Text) Then
                txtIdentification.Focus()
                Return 5619
            End If

            If isIdentifiantInvalide(LookUpEditMandat.Text) Then
                LookUpEditMandat.Focus()
                Return 5619
            End If

            If isIdentifiantInvalide(txtReferenceGroupe.Text) Then
                txtReferenceGroupe.Focus()
                Return 5619
            End If

            'Controle BIC incoherent
            Dim FichierIni As GestionFichierIni
            FichierIni = New GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")
            ' When the EmpecherSaisieBicIncoherent setting in Bpeuro.ini, in the application
            ' folder, is true, a BIC that does not match the IBAN blocks the save.
            If CBool(FichierIni.LireINI("GENERAL", "EmpecherSaisieBicIncoherent", True)) Then
                Dim RetourControleCoherenceBank As String, CodeIban As String
                CodeIban = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text
                RetourControleCoherenceBank = General.GeneralControlerBicIban(CodeIban, txtCodeBic.Text, True)
                ' A result other than Nothing is the message text to display.
                If RetourControleCoherenceBank IsNot Nothing Then
                    Alerte1.AlerteAfficherMessage(0, RetourControleCoherenceBank, "", "")
                    ' -1 tells the caller that the message is already shown, unlike the positive
                    ' codes, which are alert numbers still to display.
                    Return -1
                End If
            End If

        End If
        Return 0
    End Function

    ''' <summary>
    ''' Fonction de vérification de la saisie de tous les champs d'un mandat avant d'enregistrer
    ''' </summary>
    ''' <param name="Ligne"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function TestSaisieMandats(ByVal Ligne As DataRow) As Integer
        Dim intNumLigne As Integer = 0
        'Champs du mandat obligatoires
        Ligne.Item("MANDAT_REF") = Trim(Ligne.Item("MANDAT_REF").ToString)
        ' The reference was trimmed and written back into the row just above, so a reference made
        ' only of spaces counts as missing and the row keeps the trimmed value.
        If Ligne.Item("MANDAT_REF").ToString = "" Then
            Dim intNumeroLigne As Int32
            ' Turns the DataTable index into a grid row handle so that the right cell is selected
            ' even when the grid is sorted or filtered.
            intNumeroLigne = GridViewMandat.GetRowHandle(DataTableMandat.Rows.IndexOf(Ligne))
            sub_SelectionnerLigneOuCelluleMandat(intNumeroLigne, "MANDAT_REF")
            Return 5383
        ElseIf Ligne.Item("MANDAT_ICS").ToString = "" Then
            Dim intNumeroLigne As Int32
            intNumeroLigne = GridViewMandat.GetRowHandle(DataTableMandat.Rows.IndexOf(Ligne))
            sub_SelectionnerLigneOuCelluleMandat(intNumeroLigne, "MANDAT_ICS")
            Return 5388
        ElseIf Not IsDBNull(Ligne("MANDAT_REF")) AndAlso isIdentifiantInvalide(Ligne("MANDAT_REF").ToString) Then
            ' An invalid reference returns 5619 without selecting the cell.
            Return 5619
        End If

        Return 0
    End Function

    ''' <summary>
    ''' verifie que la banque du compte est deja enregistrée avant d'enregistrer
    ''' </summary>
    ''' <returns>0 si on a pas enregistré, 2 si ajout de la banque, 3 si blocage, sinon 1 </returns>
    ''' <remarks></remarks>
    Private Function fct_TestEnregistrerBanque() As Integer

        If DebitDirect.SDDTestPresenceBaseBanque(objTableTemp, blnIsB2b, intIdBanque, txtNomBanque.Text) Then 'vérification de la présence de la banque dans la table pendant la période de calcul (inf à aujourd'hui +x (voir ini))
            If objTableTemp.Rows.Count = 0 Then 'si pas de banque avec le meme libelle et code pays on peut enregistrer
                'ajout d'une banque
                Return (2)

            Else 'si une banque portant le meme nom est trouvé
                ' With intIdBanque at -1, the form holds a new bank whose name is already
                ' recorded. After the lock, that bank's ID_BANQUE is adopted instead of adding a
                ' second one.
                If intIdBanque <> -1 Then
                    Dim i As Integer

                    Dim strIban As String
                    strIban = fct_RecupererIban.Trim

                    ' si le libellé a changé on verrourille
                    Dim objtableControleVerrou() As String
                    ' Fields are compared with donnees by index, so this array must keep the same
                    ' order as donnees: 0 to 6 identity, address, country, identification and
                    ' mail; 7 and 8 account label and IBAN; 9 to 11 bank name, bank country and
                    ' BIC; then amount, reference and reason.
                    objtableControleVerrou = {cbosCodeDest.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, cboCodePays.SelectedValue, txtIdentification.Text, txtMail.Text, cbosCompte.Text, strIban, txtNomBanque.Text, cboCodePaysBanque.SelectedValue, txtCodeBic.Text, txtMontant.getMontant, txtReferenceGroupe.Text, txtMotif1.Text}

                    ' Only a change to the bank name, bank country or BIC leads to a lock; if none
                    ' changed, the loop ends and 0 is returned.
                    For i = 9 To 11
                        If donnees(i) <> objtableControleVerrou(i) Then
                            'verifier si la banque est accessible en modification et mettre le verrou si necessaire
                            If ConnexionVerouiller(gintIdUtilisateur, objTableTemp.Rows(0)("ID_BANQUE"), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUE_SDD, 0, 1) Then

                                'on ajoute l'enregistrement que si celui ci a été verrouillé
                                Return 1

                            Else 'bloquage (choix viable)

                                Alerte1.AlerteAfficherMessage(8835, "", "", "")
                                ' 3 stops the save when the bank lock could not be taken.
                                Return (3)
                            End If


                        End If

                    Next
                Else ' si Idbanque=-1

                    'verrou les lignes de la table de table correspondants au idbanque( à cause des doublons de bic) 
                    If ConnexionVerouiller(gintIdUtilisateur, objTableTemp.Rows(0)("ID_BANQUE"), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUE_SDD, 0, 1) Then
                        'si enregistrement accepté

                        intIdBanque = objTableTemp.Rows(0)("ID_BANQUE")
                        Return 1

                    Else

                        Alerte1.AlerteAfficherMessage(8835, "", "", "")

                        'si enregistrement refusé, on ne fait rien

                        Return (3)

                    End If
                End If

            End If


            Return (0)

        Else 'erreur

            'problème lors de la récupération  de la base des banques
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return (3)

        End If
    End Function

    ''' <summary>
    ''' verifie que le destinataire a deja été enregistré et l'ajoute si ce n'est pas le cas
    ''' </summary>
    ''' <returns>0 si on a pas enregistré , 2 si ajout, 4 si enregistrement non nécéssaire, 3 si blocage, sinon 1 si on modifie</returns>
    ''' <remarks></remarks>
    Private Function fct_TestEnregistrerdestinataire() As Integer
        ' The rows checked below are the ones this call leaves in objTableTemp. The later step
        ' functions read objTableTemp without reloading it, so the order in which the steps are
        ' called matters.
        If DebitDirect.SDDTestPresenceBaseDestinataire(objTableTemp, blnIsB2b, intIdDest, cbosCodeDest.Text) Then 'vérification de la présence du destinataaire dans la table non périmée et du même codedest
            If objTableTemp.Rows.Count = 0 Then 'si pas de destinataire portant le meme libelle et code pays on peut enregistrer

                Return (2)

            Else 'si un destinataire portant le même codedest est trouvé

                If intIdDest <> -1 Then
                    'verification si les champs ont changés 

                    Dim strIban As String, i As Integer

                    strIban = fct_RecupererIban.Trim

                    ' si le libellé a changé on verrourille
                    Dim objtableControleVerrou() As String
                    ' Same index order as donnees; only indices 0 to 6, the recipient's identity
                    ' and address, are compared below.
                    objtableControleVerrou = {cbosCodeDest.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, cboCodePays.SelectedValue, txtIdentification.Text, txtMail.Text, cbosCompte.Text, strIban, txtNomBanque.Text, cboCodePaysBanque.SelectedValue, txtCodeBic.Text, txtMontant.getMontant, txtReferenceGroupe.Text, txtMotif1.Text}

                    For i = 0 To 6
                        If donnees(i) <> objtableControleVerrou(i) Then

                            'demande confirmation si plusieurs sociétés
                            If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then

                                'si l'utilisateur a confirmé

                                'on continue l'enregistrement sans verrou   

                                Return 1

                            Else
                                'blocage  l'utilisateur a décidé de ne pas modifier

                                Return 3

                            End If


                        End If

                    Next



                Else ' si Iddestinataire=-1

                    'verifie si le destinataire existe dans la société sélectionnée

                    Dim strSELECT As String
                    Dim orderBy As String
                    Dim dtvFiltre As DataRow()

                    ' Restricts the matches to the selected company; SOC_CODE is numeric, so its
                    ' value is not quoted.
                    strSELECT = "SOC_CODE = " & gintSocieteSelectionne & ""

                    orderBy = "SOC_CODE ASC"

                    dtvFiltre = objTableTemp.Select(strSELECT, orderBy, DataViewRowState.CurrentRows)

                    If Not dtvFiltre Is Nothing And dtvFiltre.Length <> 0 Then
                        'si il existe dans la société en cours 
                        Dim ChoixUtilisateur As DialogResult

                        'demande à l'utilisateur si il confirme
                        ChoixUtilisateur = Alerte1.AlerteAfficherMessage(7302, "", "", "")
                        Me.Refresh()

                        ' Yes locks and then confirms. No returns 4, meaning nothing is saved for
                        ' the recipient but nothing is blocked. Any other answer blocks with 3.
                        Select Case ChoixUtilisateur
                            Case DialogResult.Yes
                                ' Locks the first row of objTableTemp, the same row whose ID_DEST
                                ' is adopted below.
                                If ConnexionVerouiller(gintIdUtilisateur, objTableTemp.Rows(0)("ID_DEST"), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SDD, 0, -1) Then
                                    'si verouillé

                                    If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                                        'si l'utilisateur a confirmé
                                        intIdDest = objTableTemp.Rows(0)("ID_DEST")
                                        Return 1

                                    Else 'blocage  l'utilisateur a décidé de ne pas modifier

                                        Return 3

                                    End If

                                Else ' bloquage, un destinataire vérouiller avec le meme iddestinataire donc choix de ne pas verrouiller la banque
                                    Alerte1.AlerteAfficherMessage(8832, "", "", "")
                                    Return 3
                                End If

                            Case DialogResult.No
                                'si il ne confirme pas on ne renvoie pas le focus
                                'mais on modifie 
                                'l'eventuel bouton de l'etat imprimé 10/08/2010
                                Return (4)

                            Case Else

                                Return (3)

                        End Select

                    Else 'si utilisateur a déjà sa société connectée (cas d'un doublon de compte) alerte 6512
                        'demander si il veut modifier dans une société différente de celle ou il est connecté

                        'preparer le nom de la société ou le compte est doublonné à insérer dans l'alerte 6512
                        'si le compte est enregistrée dans SA société on affiche une alerte car il y a un doublonné possible
                        'si le compte n'est pas enregistré dans la société ou a le droit de modif, on affiche une alerte pour lui demander si il veut modifier
                        Dim LigneDest As DataRow = objTableTemp.Rows(0)


                        ' This name appears in alert 6512 when the row has no SOC_CODE or the
                        ' company is not found.
                        Dim strSocieteDeDoublon As String = "(inconnue)"
                        If Not LigneDest("SOC_CODE") Is System.DBNull.Value Then
                            Dim requeteSociete As String = "SELECT SOC_NOM from SOCIETE WHERE SOC_CODE = " & LigneDest("SOC_CODE").ToString & ";"
                            Dim dtSociete As DataTable = Nothing
                            dtSociete = BaseDeDonnees.RecupererDonneesBase(requeteSociete, ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
                            If Not dtSociete Is Nothing AndAlso dtSociete.Rows.Count <> 0 Then
                                strSocieteDeDoublon = CStr(dtSociete.Rows(0)("SOC_NOM"))
                            End If

                        End If

                        'affiche l'alerte 6512 avec le nom de la société en bind
                        Dim ChoixUtilsateur As Microsoft.VisualBasic.MsgBoxResult
                        ' The answer is compared with MsgBoxResult.Yes while the earlier prompt is
                        ' read as a DialogResult; both Yes values are 6, so the test works either
                        ' way.
                        ChoixUtilsateur = Alerte1.AlerteAfficherMessage(6512, strSocieteDeDoublon, "", "")

                        If ChoixUtilsateur = MsgBoxResult.Yes Then
                            'or ajoute une ligne dans le tableau temporaire (Table_destinataire sdd de la table ajoutdestinataire) préalablement verrouillée
                            'le vérrou est fait par la fonction appellée dans getenregistrer
                            'cet enregstrement sert à alimenter la table des destinataires sdd de la société sélectionnée

                            If ConnexionVerouiller(gintIdUtilisateur, objTableTemp.Rows(0)("ID_DEST"), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SDD, 0, -1) Then
                                If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then

                                    intIdDest = objTableTemp.Rows(0)("ID_DEST")
                                    ' Within this method, only this path sets
                                    ' blnAjouterDestASocieteSelectionnee. It applies to a
                                    ' recipient recorded in another company that the user agreed
                                    ' to use in the selected one.
                                    blnAjouterDestASocieteSelectionnee = True
                                    'si ajout à la société effective accepté 
                                    Return 1

                                Else
                                    Return 3
                                End If
                            Else
                                'si provoque un blocage , la modification à la page precedente observer sur la table observée plus bas.......
                                Alerte1.AlerteAfficherMessage(8832, "", "", "")
                                ' alerte "cet enregistrement est déjà verrouillé par.....
                                Return (3)

                            End If

                        Else
                            Return 3
                        End If

                    End If

                End If
            End If

            ' Reached when the recipient exists and none of fields 0 to 6 changed.
            Return (0)

        Else 'erreur

            'problème lors de la récupération  de la base des destinataires
            Alerte1.AlerteAfficherMessage(8124, "", "", "")

            Return (3)

        End If
    End Function

    ''' <summary>
    ''' verifie que le compte a déjà été enregistré et l'ajoute si ce n'est pas le cas
    ''' </summary>
    ''' <returns>0 si on a pas enregistré, 3 si enregistrement non nécéssaire , 1 si on sort , 2 si on ajoute </returns>
    ''' <remarks></remarks>
    Private Function fct_TestEnregistrerCompte() As Integer

        Dim IbanComplet As String
        Dim i As Integer
        ' Built directly from the nine IBAN fields, while the comparison above uses
        ' fct_RecupererIban.
        IbanComplet = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text


        If intIdCompte <> -1 Then 'test si c'est un compte doublonné ou existant à modifier
            Dim strIBAN As String
            strIBAN = fct_RecupererIban.Trim

            ' si le libellé a changé ou si le bic a été modif on verrourille 
            Dim objtableControleVerrou() As String
            ' Same index order as donnees; only indices 7 to 9, account label, IBAN and bank name,
            ' are compared below.
            objtableControleVerrou = {cbosCodeDest.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, cboCodePays.SelectedValue, txtIdentification.Text, txtMail.Text, cbosCompte.Text, strIBAN, txtNomBanque.Text, cboCodePaysBanque.SelectedValue, txtCodeBic.Text, txtMontant.getMontant, txtReferenceGroupe.Text, txtMotif1.Text}

            For i = 7 To 9
                If donnees(i) <> objtableControleVerrou(i) Then
                    'si modif confirmée dans une seule société : test qui pose une question si plusieurs societes
                    If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                        'si conformée on met à jour l'enregistrement
                        '9/7/2018 on teste si iban est un  doublon parfait sans tenir compte du bic. le bic pouvant ne pas être le bon sans empecher l'enregistrement
                        If DebitDirect.SDDEnregistrerSiDoublonIban(IbanComplet, intIdCompte, blnIsB2b) Then
                            'si confirmation et que le compte n'est pas déjà enregistré dans la table des comptes et dans la societe en cours
                            Return 1 'on enregistre
                        Else
                            Return (3)

                        End If

                    Else ' si confirmation annulée par l'utilisateur 
                        Return (3)

                    End If

                End If

            Next

        ElseIf objTableTemp.Rows.Count <> 0 Then 'si c'est un compte inexistant à ajouter et si it trouvé
            'on demande à l'utilisateur s'il veut modifier la ou les sociétés ou il est enregistré
            'si pas de multi societe, pas de modif et pas de confirmation
            'si multisociétés pose la question

            If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                'si l'utilisateur a confirmé
                'on modifie la table des comptes pour les compte existant des autres sociétés
                Dim strSELECT As String
                Dim orderBy As String

                Dim dtvFiltre As DataRow()


                'filtre dans la table si au moins une ligne existe pour la société effective.
                strSELECT = "DOD_AGENCE = '" & cbosCompte.Text.Replace("'", "''") & "'"

                orderBy = "DOD_AGENCE"


                dtvFiltre = objTableTemp.Select(strSELECT, orderBy, DataViewRowState.CurrentRows)

                ' si la recheerche n'a rien donné (c'est une autre société)
                ' maj des autres societés
                'vérif si un compte du même libellé existe dans la table pour faire ou non la modif de la societé en cours

                If Not dtvFiltre Is Nothing And dtvFiltre.Length <> 0 Then

                    'si déjà enregistré, 
                    'on verrouill et on fait donc la maj si il n'est pas different pour une des societés

                    intIdCompte = dtvFiltre(0)("DOD_CODE")

                    ' The duplicate test runs with the DOD_CODE just taken from the first account
                    ' with this label.
                    If DebitDirect.SDDEnregistrerSiDoublonIban(IbanComplet, intIdCompte, blnIsB2b) Then
                        Return 1
                    Else
                        Return (3)
                    End If
                Else 'alors pas de compte existant dans toutes les sociétés donc ajout dans table compte du compte
                    ' intIdCompte is still -1 here, so a passing test returns 2 to add the
                    ' account.
                    If DebitDirect.SDDEnregistrerSiDoublonIban(IbanComplet, intIdCompte, blnIsB2b) Then
                        Return 2
                    Else
                        Return (3)
                    End If
                End If

            Else
                Return (3)
            End If

        Else 'ajout du compte non doublonné
            If DebitDirect.SDDEnregistrerSiDoublonIban(IbanComplet, intIdCompte, blnIsB2b) Then
                Return 2
            Else
                Return (3)
            End If

        End If

        ' Reached when an existing account has no change to fields 7 to 9.
        Return (0)
    End Function

    ''' <summary>
    ''' verifie que la societe à déjà été enregistrée et l'ajoute si non verouile si voulu
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function fct_TestEnregistrerGroupes() As Integer
        'cas simple, il y a enregistrement dans une table ou  un couple d'enregistrement à la fois, de plus il y a pas de doublonné possible donc pas de cas un, il faut toujours enregistrer
        ' verif si c'est un doublon de destinataire

        ' on verifie si il y a des lignes identiques dans la table de l'onglet des groupes affectés à ce compte: 

        ' 1) sauvegarde de la table du destinataire si elle est cohérente coté code destinataire
        ' 2) ajout dans la table de table de la table du compte (si elle n'existe pas déjà) (grid comptes à gauche du formulaire formsecondaire)
        ' 3) ajout ligne table temp(onglet des groupes)

        If objTableTemp Is Nothing OrElse objTableTemp.Rows.Count = 0 Then 'si c'est un groupe inexistant donc pas dans la table avec un MAJ=9
            ' With no matching group there is no question to ask and the save continues.
            Return 1
        Else
            If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then ' si c'est un groupe dans des societés differentes.
                'verification si 1 groupe coté code compte de cette sociétés
                'maj grille mandat
                Return 1
            Else ' sinon
                Return 3
            End If
        End If

    End Function

    ''' <summary>
    ''' verifie et met a jour les mandats
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function TestEnregistrerMandats() As Integer

        ' Without an account no mandates are handled; 0 skips them.
        If cbosCompte.Text = "" Then Return 0  ' Verifier qu'un compte est choisi pour enregistrer les mandats

        'verifier si la grille n'est pas vide : si vide pas de mandats donc pas d'enregistrement ( vide si pas de connexion à la base Turbomediambtvm ou pas de mandats trouvés)
        If DataTableMandat Is Nothing OrElse DataTableMandat.Rows.Count = 0 Then
            ' An empty grid is only reported, and the method returns 0, the same as with no
            ' account.
            Alerte1.AlerteAfficherMessage(8434, "", "", "")
            Return 0
        Else
            'Verifier si les données sont modifiees
            'S'il y a modification on continue les contrôles sinon on quitte ici
            If Not blnDonneesMandatsModifiees() Then Return 0

            ' Confirmation is asked only when objTableTemp, as left by the previous step, has
            ' rows; otherwise 1 is returned directly.
            If objTableTemp IsNot Nothing AndAlso objTableTemp.Rows.Count <> 0 Then
                If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then ' si c'est un groupe dans des societés differentes.
                    'verification si 1 groupe coté code compte de cette sociétés
                    'maj grille mandat
                    Return 3
                Else
                    Return 1

                End If
            End If
            Return 1

        End If

    End Function

    ''' <summary>
    ''' Controle de la saisie du prélévement automatique
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function fct_TestEnregistrerPrelevementAuto() As Integer
        'Controle de la saisie du prélévement automatique

        'Contrôler que si le check de prélèvement est à non on continue la sauvegarde
        If chkEuroprelAuto.CheckState = CheckState.Unchecked Then Return 1

        'Vérifier nombre de prélèvements différents de tous
        If intNbPrelevements = -1 AndAlso radDureeNbTotalPrel.CheckState = CheckState.Checked Then

            ' -1 means no number was entered; it only matters when the duration is set as a total
            ' number of debits.
            txtnumNbPrel.Focus()
            Alerte1.AlerteAfficherMessage(5316, "", "", "")
            Return 0

        ElseIf intPeriodicite = -1 Then

            txtnumPeriodicite.Focus()
            Alerte1.AlerteAfficherMessage(5385, "", "", "")
            Return 0

            'Contrôler la date du premier prélèvement saisie
        ElseIf DatePremierPrelevement = #12:00:00 AM# Then

            ' #12:00:00 AM# is the default Date value, so a first debit date that was never set is
            ' refused.
            Alerte1.AlerteAfficherMessage(8157, "", "", "")
            Return 0

            'Si durée Jusqu'à la date limite du mandat : contrôle de la saisie de la date limite du mandat 
            'faire le controle de la date du dernier prélèvement par raport à la date du premier prélèvement
        Else

            If radDureeDernierPrel.CheckState = CheckState.Checked Then
                ' Equal first and last dates are accepted; only a last date strictly before the
                ' first is refused.
                If CDate(dtpDernierPrel.EditValue) < CDate(dtpPremierPrel.EditValue) Then

                    'Le dernier prélèvement ne peut pas être avant le premier prélèvement.                

                    Alerte1.AlerteAfficherMessage(8105, "", "", "")
                    Return 0



                End If
            End If

        End If

        ' 1 lets the save continue; every 0 above stops it after its alert.
        Return 1

    End Function

    ''' <summary>
    ''' Controle de modification des données des mandats
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function blnDonneesMandatsModifiees() As Boolean
        Try  'Renvoie False si pas de modification et True s'il y a modification
            Dim value_du_premier_dictionnaire As String = String.Empty
            Dim value_du_deuxieme_dictionnaire As String = String.Empty
            Dim dictionnaire1 As List(Of Hashtable)
            Dim premierdic As Hashtable
            Dim deuxiemedic As Hashtable
            Dim dictionnaire2 As List(Of Hashtable)
            Dim i As Integer
            Dim key As String
            ' Rows are compared by position, so a different row count or a change in row order
            ' counts as a modification.
            If objDataTableDesMandatsDuCompteSelectionne.Rows.Count <> DataTableMandat.Rows.Count Then
                Return True
            End If

            dictionnaire2 = toHashTable(objDataTableDesMandatsDuCompteSelectionne, False)
            dictionnaire1 = toHashTable(DataTableMandat, False)

            If (dictionnaire2 Is Nothing) OrElse (dictionnaire1 Is Nothing) OrElse (Not dictionnaire2.Count = dictionnaire1.Count) Then
                Return True
            End If
            For i = 0 To dictionnaire2.Count - 1
                For Each key In dictionnaire2.Item(i).Keys
                    ' Every key of an original row must exist in the grid row at the same
                    ' position, with the same text value.
                    If Not dictionnaire1.Item(i).ContainsKey(key) Then
                        Return True
                    End If

                    value_du_premier_dictionnaire = TransformeCStr(dictionnaire1.Item(i).Item(key), False, True)
                    value_du_deuxieme_dictionnaire = TransformeCStr(dictionnaire2.Item(i).Item(key), False, True)
                    If Not (value_du_premier_dictionnaire = value_du_deuxieme_dictionnaire) Then
                        Return True
                    End If
                Next

            Next

            Return False

        Catch ex As Exception
            AddErreurSev2ToLog("Erreur lors du contrôle de la modification des données du mandat depuis la fenêtre de destinataire de groupe SDD : " & ex.Message)
            ' On any error the mandates count as modified, so their checks still run instead of
            ' being skipped.
            Return True

        End Try

    End Function

    ''' <summary>
    ''' contrôle de la sélection de mandat
    ''' </summary>
    ''' <param name="EditValue"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function fct_TestMandatSelectionne(ByVal EditValue As Integer) As Boolean

        If DataTableMandat.Rows.Count > 0 Then
            ' Only the first row is examined, and only this exact placeholder text means that no
            ' mandate is selected.
            If DataTableMandat.Rows(0)("MANDAT_REF").ToString <> "- Sélectionnez un mandat -" Then
                Return True
            End If
        End If

        Return False
    End Function


    ''' <summary>
    ''' verifie si le mandat selectionné et deja dans la table des mandats 
    ''' </summary>
    ''' <param name="DataRowTest"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function fct_VerifMandatInTable(ByVal DataRowTest As DataRow) As Boolean

        Dim Ligne As DataRow
        Dim value As Boolean = False

        ' An empty reference returns False without running a query.
        If DataRowTest.Item("MANDAT_REF") Is Nothing OrElse DataRowTest.Item("MANDAT_REF").ToString.Length = 0 Then Return value

        strRequeteSQL = "SELECT MANDAT_REF FROM MANDAT"
        ' Overwrites the shared strRequeteSQL and DTResult fields, as the property and the other
        ' overload do.
        DTResult = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD, ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)

        If Not DTResult Is Nothing AndAlso DTResult.Rows.Count > 0 Then
            For Each Ligne In DTResult.Rows
                If Ligne("MANDAT_REF").ToString = DataRowTest.Item("MANDAT_REF").ToString Then
                    value = True
                End If
            Next
        End If
        Return value
    End Function

    ''' <summary>
    ''' verifie si le mandat selectionné et deja dans la table des mandats 
    ''' </summary>
    ''' <param name="strMandatRef"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function fct_VerifMandatInTable(ByVal strMandatRef As String) As Boolean

        ' Quotes are doubled so the reference stays a single SQL string literal.
        strRequeteSQL = "SELECT MANDAT_REF FROM MANDAT WHERE MANDAT_REF = '" & Replace(strMandatRef, "'", "''") & "'"

        DTResult = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD, ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)

        'VérifMandat
        If Not DTResult Is Nothing AndAlso DTResult.Rows.Count > 0 Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' verifie si le mandat est deja enregistré
    ''' </summary>
    ''' <param name="LigneMandat"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function fct_VerifIDMandat(ByVal LigneMandat As DataRow) As Boolean

        If (Not IsDBNull(LigneMandat("ID_MANDAT"))) AndAlso (Not IsNothing(LigneMandat("ID_MANDAT"))) Then
            ' DirectCast needs ID_MANDAT to hold a boxed Integer; any other numeric type throws
            ' InvalidCastException. A zero or negative id counts as not yet saved.
            If DirectCast(LigneMandat("ID_MANDAT"), Integer) > 0 Then
                Return True
            End If
        End If


        Return False
    End Function

#End Region

End Class
