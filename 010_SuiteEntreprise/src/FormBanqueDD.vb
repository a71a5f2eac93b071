Imports ControlUtil
Imports DevExpress.XtraEditors
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.GestionLogs

Partial Public Class FormBanqueDD
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Selects which database every query in this form runs against: B2B or standard SEPA direct
    ''' debit.
    ''' </summary>
    Private blnIsB2b As Boolean = False
    ' DataTables des codes des pays et des codes des banques
    Private objTableCodesPays As New DataTable, objTableCodesBanques As New DataTable, objTableTemp As New DataTable

    ' Déclaration d'un tableau de 3 chaînes de caractères
    Private donnees As String() = {"", "", ""}

    ''' <summary>
    ''' Set on non-Enter keys in a combo and cleared on Ctrl+C in a combo.
    ''' </summary>
    Private blnActiverEventCboLeave As Boolean = False
    ''' <summary>
    ''' Cleared while the country combo is set from code, and passed to GeneralRecupererBanqueInt.
    ''' </summary>
    Private blnActiverEventCboSelectChanged As Boolean = False
    ''' <summary>
    ''' intIdBanque = -1 means creation mode. It selects the help anchor, the unsaved-changes
    ''' message (7200 or 7113), and the branch taken in Enregistrer.
    ''' </summary>
    Private intIdBanque As Integer = -1, blnNouveau As Boolean = False, blnModifAutorisee As Boolean = True, strLibelleBanqueInitial As String = ""
    Private blnMajBanque As Boolean = True
    Private strDomaineApplication As String

    Public Sub New(ByVal blnIsB2bPP As Boolean, Optional ByRef blnModif As Boolean = False)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()
        Me.blnIsB2b = blnIsB2bPP

        ' En mode modification, on récupère l'identifiant de la banque à modifier
        If blnModif Then
            ' In edit mode, the caller must set gintIdElementSelectionne before constructing the
            ' form.
            intIdBanque = gintIdElementSelectionne
        End If

        ' Ajout de l'icone dans la barre de titre
        Me.Icon = IconeSuiteEntreprise

        ' prendre en compte la langue choisie pour tous les contrôles du formulaire
        GeneralRechercherControlATraduire(Me)

    End Sub

    ''' <summary>
    ''' But : Sauvegarder les données du formulaire
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SauvegarderDonnees()

        ' The order is name, country value, BIC. Enregistrer and the Closing handler build
        ' donneesTemp in the same order and compare index by index.
        ReDim donnees(2)

        ' Sauvegarde les données dans le tableau donnees
        donnees(0) = txtNomBanque.Text
        ' The selected value is stored, not the display text, so both comparisons work on the
        ' country code.
        donnees(1) = TransformeCStr(cboCodePaysBanque.SelectedValue, False, True)
        donnees(2) = txtCodeBic.Text

    End Sub

#Region "Fonctionnalités pour le bon déroulement du formulaire"

    ' Méthode appelée lors de la validation du formulaire

    ''' <summary>
    ''' But : Controler les données entrées par l'utilisateur dans le formulaire
    ''' Retour : Numéro d'erreur (0 : Pas d'erreur)
    ''' </summary>
    ''' <returns>Numéro d'erreur (0 : Pas d'erreur)</returns>
    ''' <remarks></remarks>
    Private Function TestValidationChamps() As Integer

        ' Teste si le code BIC de la banque a été entré
        If Me.txtCodeBic.Text = "" Then
            ' Place le curseur dans ce champ de saisie
            Me.txtCodeBic.Focus()
            ' Affectation du code d'erreur
            TestValidationChamps = 5319
            ' Checks run in order: empty BIC (5319), empty country (5320), then BIC format (5603).
            ' The function returns 0 when all pass, and focus goes to the first failing field.
            Exit Function
        End If

        ' Teste si le code du pays de la banque a été entré
        If Me.cboCodePaysBanque.Text = "" Then
            ' Place le curseur dans ce champ de saisie
            Me.cboCodePaysBanque.Focus()
            ' Affectation du code d'erreur
            TestValidationChamps = 5320
            Exit Function
        End If

        If GeneralControlerBIC(Me.txtCodeBic.Text) = False Then
            ' Place le curseur dans ce champ de saisie
            Me.txtCodeBic.Focus()
            ' Affectation du code d'erreur
            TestValidationChamps = 5603
            Exit Function
        End If

    End Function

#End Region

#Region "Manipulation de la BdD (Chargement, Sauvegarde et Suppression des données)"

    ' Fonction pour la sauvegarde des données

    ' Procédure pour vider les champs

    ''' <summary>
    ''' But : Vider les différents champs de textes
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ViderChamps(Optional ByVal blnViderCombo As Boolean = True)

        ' Action pour le déverrouillage de la fiche
        ConnexionDeverrouillerElement(intIdBanque, ListeTypeElement.TYPE_BANQUE_SDD, gintIdUtilisateur)

        ' Initialisation de l'identifiant
        intIdBanque = -1
        ' Vidage du champ de texte
        If blnViderCombo = True Then
            ' Vidage du champ de texte
            Me.txtCodeBic.ResetText()
        End If
        ' Vidage du champ de texte
        blnActiverEventCboSelectChanged = False
        ' Selection events are kept off while the country is reset from code, and turned back on
        ' before ResetText.
        Me.cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = False
        Me.cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = True
        Me.cboCodePaysBanque.ResetText()

        ' Vidage du champ de texte
        Me.txtCodeBic.ResetText()
        Call GeneralTestCodeBic(Me.strDomaineApplication, Me.txtCodeBic, Me.ErrorProvider1)
        ' Déselection de l'élément sélectionné
        Me.cboCodePaysBanque.SelectedIndex = -1
        ' Déselection de l'élément sélectionné
        Me.cboCodePaysBanque.SelectedIndex = -1
        ' Vidage du champ de texte
        Me.cboCodePaysBanque.ResetText()
        ' RemplirChamps may have disabled the country. A cleared form always allows choosing one.
        Me.cboCodePaysBanque.Enabled = True
        blnMajBanque = True

    End Sub

    ' Procédure pour remplir les champs avec les données du produit sélectionné
    Private Function RemplirChamps(ByVal idBanque As Integer) As Integer

        Dim objLigneBanque As DataRow, strRequete As String

        RemplirChamps = 0

        strRequete = "SELECT * FROM BANQUE WHERE ID_BANQUE = " & idBanque & ";"
        objTableTemp = Nothing
        objTableTemp = RecupererDonneesBase(strRequete, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD()), True, Nothing, -1, Nothing, Nothing)

        ' When the bank is not found, every element locked by the user is released, the form falls
        ' back to creation mode, and 0 is returned.
        If objTableTemp Is Nothing OrElse (objTableTemp IsNot Nothing AndAlso objTableTemp.Rows.Count = 0) Then
            ' Produit non trouvé.
            AlerteAfficherMessage(8104, "", "", "")
            ' Libère tout élément verrouillé par cet utilisateur
            ConnexionLiberrerElements(gintIdUtilisateur, True)
            intIdBanque = -1
            Exit Function
        Else
            intIdBanque = idBanque
        End If

        objLigneBanque = objTableTemp.Rows(0)

        If objLigneBanque("BQE_BIC") IsNot DBNull.Value Then
            ' The BIC is assigned before the name because changing it to 8 or 11 characters runs
            ' txtCodeBic_Leave, which rewrites the name. Assigning BQE_NOM afterwards keeps the
            ' stored name.
            Me.txtCodeBic.Text = objLigneBanque("BQE_BIC").ToString()
        End If
        Call GeneralTestCodeBic(Me.strDomaineApplication, Me.txtCodeBic, Me.ErrorProvider1)
        Me.txtNomBanque.Text = objLigneBanque("BQE_NOM")

        ' Sélection de l'élément dans le combo dans la BDD
        If Not (objLigneBanque("BQE_CODEPAYS") Is DBNull.Value) Then
            ' Sélection de l'élément dans le combo dans la BDD
            Me.cboCodePaysBanque.SelectedValue = objLigneBanque("BQE_CODEPAYS")
        End If
        ' Initialiste l'état d'utilisatino
        If SDDExistDESTLiesALaBanque(intIdBanque, Me.blnIsB2b) = True Then
            ' The country cannot be changed while SDDExistDESTLiesALaBanque reports entries linked
            ' to this bank.
            Me.cboCodePaysBanque.Enabled = False
        Else
            Me.cboCodePaysBanque.Enabled = True
        End If

        ' Modification du titre
        Me.Text = Traduire("Modification d'une banque SEPA")

        RemplirChamps = 1

    End Function

    ''' <summary>
    ''' But : Créer une nouvelle banque
    ''' Retour : Vrai si l'ajout a réussi
    ''' </summary>
    ''' <returns>Vrai si l'ajout a réussi</returns>
    ''' <remarks></remarks>
    Private Function AjouterBanque() As Boolean

        Dim strRequete As String, strReqId As String

        ' Écriture de la requête SQL
        strRequete = "INSERT INTO BANQUE ( BQE_CODEPAYS, BQE_NOM, BQE_BIC ) " & _
                    "VALUES ( '" & Replace(TransformeCStr(cboCodePaysBanque.SelectedValue(), False, True), "'", "''") & "', '" & Replace(txtNomBanque.Text(), "'", "''") & "', '" & Replace(txtCodeBic.Text, "'", "''") & "' );"

        ' Exécution de la requête
        If ExecuterRequete(strRequete, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing) = False Then
            ' Returns False, and writes no log, if the insert or the id lookup fails.
            Exit Function
        End If

        ' Vérification l'ajout de l'élément dans la base de données
        strReqId = "SELECT ID_BANQUE from BANQUE WHERE BQE_NOM = '" & Replace(txtNomBanque.Text, "'", "''") & "' ORDER BY ID_BANQUE DESC;"
        objTableTemp = Nothing
        objTableTemp = RecupererDonneesBase(strReqId, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD()), True, Nothing, -1, Nothing, Nothing)

        If objTableTemp Is Nothing Then
            Exit Function
        End If

        ' Si aucune banque n'est trouvée avec le nom fourni, on sort
        If objTableTemp.Rows.Count = 0 Then
            Exit Function
        Else
            ' The newest id wins when several banks share this name. DirectCast requires the
            ' column to come back as an Integer.
            intIdBanque = DirectCast(objTableTemp.Rows(0).Item("ID_BANQUE"), Integer)
        End If

        ' Log de l'action
        GestionLog.InsertLog(Traduire("Prélèvement SEPA"), CodeActionLog.ACTION_INSERT, TypeElementLog.TYPE_BANQUE_SDD, "", True, Nothing, True, Nothing, Nothing, Traduire("Création de la banque") & " '" & txtNomBanque.Text & "' (BIC : " & txtCodeBic.Text & ") " & Traduire("pour la société") & " " & gstrSocieteSelectionne, True, Nothing, Nothing)

        ' Retourne vrai si l'ajout a été réussi
        AjouterBanque = True

    End Function

    ''' <summary>
    ''' But : Modification d'une banque
    ''' Retour : Vrai si la modification a réussi
    ''' </summary>
    ''' <returns>Vrai si la modification a réussi</returns>
    ''' <remarks></remarks>
    Private Function ModifierBanque() As Boolean

        Dim strRequete As String

        ' Écriture de la requête SQL
        strRequete = "UPDATE BANQUE SET BQE_CODEPAYS='" & Replace(TransformeCStr(cboCodePaysBanque.SelectedValue(), False, True), "'", "''") & "', " & _
                        "BQE_NOM='" & Replace(txtNomBanque.Text(), "'", "''") & "', " & _
                        "BQE_BIC='" & Replace(Me.txtCodeBic.Text, "'", "''") & "' " & _
                        "WHERE ID_BANQUE=" & intIdBanque.ToString & ";"

        ' Exécution de la requête
        If ExecuterRequete(strRequete, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing) = False Then
            ' Updates the row identified by intIdBanque. The log entry is written only after the
            ' query succeeds.
            Exit Function
        End If

        ' Log de l'action
        GestionLog.InsertLog(Traduire("Prélèvement SEPA"), CodeActionLog.ACTION_UPDATE, TypeElementLog.TYPE_BANQUE_SDD, "", True, Nothing, True, Nothing, Nothing, Traduire("Modification de la banque") & " '" & txtNomBanque.Text & "' (BIC : " & txtCodeBic.Text & ") " & Traduire("de la société") & " " & gstrSocieteSelectionne, True, Nothing, Nothing)


        ' Retourne vrai si la modification a été réussie
        ModifierBanque = True

    End Function

    ''' <summary>
    ''' But : Enregistrer la banque avec les données du formulaire
    ''' Retour : Faux en cas d'erreur
    ''' </summary>
    ''' <returns>Faux en cas d'erreur</returns>
    ''' <remarks></remarks>
    Private Function Enregistrer() As Boolean

        ' Code BIC déjà présent ?
        Dim blnBicExistant As Boolean = SDDTestPresenceBaseBanque(objTableTemp, Me.blnIsB2b, intIdBanque, txtNomBanque.Text)

        ' S'il existe, l'utilisateur peut modifier la base de données existante
        If blnBicExistant = True Then

            ' Si on trouve une banque avec le même code BIC, on demande si on veut modifier
            If objTableTemp.Rows.Count <> 0 Then
                ' En création, on demande s'il faut modifer la banque existante
                If Not intIdBanque = -1 Then
                    ' Teste s'il faut mettre à jour un compte existant ou non
                    Dim i As Integer, donneesTemp() As String = {txtNomBanque.Text, TransformeCStr(cboCodePaysBanque.SelectedValue, False, True), txtCodeBic.Text}
                    ' Vérifie s'il ya des modifications
                    For i = 0 To 2
                        ' A difference in any one of the three values rewrites all three columns.
                        ' If nothing differs, no query runs and True is returned.
                        If donnees(i) <> donneesTemp(i) Then
                            ' Modifie la banque
                            Enregistrer = ModifierBanque()
                            Exit Function
                        End If
                    Next i
                    ' Retourne vrai (puisqu'il n'y a eu aucune action à effectuer)
                    Enregistrer = True
                    Exit Function
                Else
                    ' Initialisation d'une variable de réponse
                    Dim intMessageRep As MsgBoxResult
                    ' Affiche un message d'alerte
                    intMessageRep = AlerteAfficherMessage(7304, "", "", "")
                    ' Rafraichir
                    Me.Refresh()
                    ' En fonction de la réponse de l'utilisateur
                    Select Case intMessageRep
                        ' Si il veut modifier,
                        Case MsgBoxResult.Yes
                            ' Essayer de verrouiller l'élément.
                            If ConnexionVerouiller(gintIdUtilisateur, DirectCast(objTableTemp.Rows(0).Item("ID_BANQUE"), Integer), 0, gintSocieteSelectionne, -1, ConnexionDeverrouillerElement(intIdBanque, ListeTypeElement.TYPE_BANQUE_SDD, gintIdUtilisateur), 0, 1) Then
                                ' Initialise l'identifiant de la banque
                                intIdBanque = DirectCast(objTableTemp.Rows(0).Item("ID_BANQUE"), Integer)
                                ' Appelle la fonction pour la modification de la banque
                                Enregistrer = ModifierBanque()
                                ' The unlock of the current intIdBanque is an argument to
                                ' ConnexionVerouiller, so it runs before the lock attempt and
                                ' whether or not the lock is obtained.
                                Exit Function
                            Else
                                ' L'enregistrement est verrouillé par un autre utilisateur.
                                AlerteAfficherMessage(8835, "", "", "")
                                Enregistrer = False
                            End If
                        ' Returns True, so the dialog closes without writing anything.
                        Case MsgBoxResult.No
                            '  S'il ne veut pas modifier, on retourne vrai
                            Enregistrer = True
                        ' Returns False, so the Closing handler cancels the close.
                        Case MsgBoxResult.Cancel
                            '  S'il annule, on retourne faux
                            Enregistrer = False
                    End Select
                End If
            Else
                ' Inserts a new row.
                Enregistrer = AjouterBanque()
            End If
        Else
            ' Code BIC déjà existant pour un autre produit, blocage !
            AlerteAfficherMessage(8124, "", "", "")
            ' Message 8124 is shown and the close is cancelled.
            Return False
        End If

    End Function

#End Region

#Region "Procédures gérant l'interface"

    ' Au moment de l'appui sur Entrée => Appui sur Tabulation
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Because KeyPreview is set, Enter anywhere on the form moves to the next control.
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

        If e.KeyCode <> Keys.Enter AndAlso e.KeyCode <> Keys.Enter Then
            ' Only the immediate base type's name is compared, so a control deriving from ComboBox
            ' through another class does not match.
            If Me.ActiveControl.GetType().BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = True
            End If
        End If

    End Sub

    ' Au moment de l'appui sur Ctrl+C dans un combo
    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        ' Character code 3 is Ctrl+C.
        If Asc(e.KeyChar) = 3 Then
            If Me.ActiveControl.GetType().BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = False
            End If
        End If

    End Sub

    Private Sub FormBanqueDD_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

        If intIdBanque = -1 Then
            AideMajParametres(gstrNoeudSelectionne, "#Creer", "")
        Else
            AideMajParametres(gstrNoeudSelectionne, "#Modifier", "")
        End If
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)

    End Sub

    ' Chargement du formulaire
    Private Sub FormBanqueDD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim monImageList As ImageList
        monImageList = New ImageList
        monImageList.TransparentColor = Color.Transparent

        Dim Res As System.Resources.ResourceManager

        ' Pour récupérer les éléments de langue placés dans les ressources
        Res = System.Resources.ResourceManager.CreateFileBasedResourceManager("images", My.Application.Info.DirectoryPath, Nothing)

        Call GeneralAjouterImage("toolbar_rechercher", Res, monImageList)

        Me.btnListeBanques.ImageList = monImageList
        Me.btnListeBanques.ImageIndex = 0

        ' This must be set before RemplirChamps, which already passes it to GeneralTestCodeBic.
        strDomaineApplication = "SDD"

        ' The combo is filled before RemplirChamps so that SelectedValue can match the stored
        ' country code.
        SDDRemplirComboPays(objTableCodesPays, Me.cboCodePaysBanque, Nothing, False)

        blnActiverEventCboSelectChanged = False

        If intIdBanque <> -1 Then
            RemplirChamps(intIdBanque)
        Else
            ' Titre par défaut
            Me.Text = Traduire("Ajout d'une nouvelle banque SEPA")
            ' Vidage du champ de texte
            Me.cboCodePaysBanque.SelectedIndex = -1
            ' Vidage du champ de texte
            Me.txtCodeBic.ResetText()
        End If

        ' The snapshot is taken after the fields are filled, including the name rewrites triggered
        ' by the BIC handlers. The closing check then reacts only to user edits.
        SauvegarderDonnees()

        blnActiverEventCboSelectChanged = True
        blnActiverEventCboLeave = False

        ' Centre le formulaire
        GeneralAfficherForm(Me)

    End Sub

    Private Sub FormBanqueDD_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Dim numErreur As Integer, i As Integer, donneesTemp() As String, blnEnregistrer As Boolean

        ' Vérifie si l'utilisateur a demandé l'enregistrement
        If Me.DialogResult = DialogResult.OK Then
            blnEnregistrer = True
        ElseIf Me.DialogResult = DialogResult.Cancel Then
            numErreur = -1
            donneesTemp = {txtNomBanque.Text, TransformeCStr(cboCodePaysBanque.SelectedValue, False, True), txtCodeBic.Text}
            ' Vérifie s'il ya des modifications
            For i = 0 To 2
                If donnees(i) <> donneesTemp(i) Then
                    ' Teste si on est en création ou en modification
                    If intIdBanque = -1 Then
                        ' 7200 is used in creation mode, 7113 in modification mode.
                        numErreur = 7200
                        Exit For
                    Else
                        numErreur = 7113
                        Exit For
                    End If
                End If
            Next
            If numErreur <> -1 Then
                ' Un problème
                Dim intMessageRep As MsgBoxResult
                intMessageRep = AlerteAfficherMessage(numErreur, "", "", "")
                ' Rafraichir
                Me.Refresh()
                ' Teste la réponse
                Select Case intMessageRep
                    Case MsgBoxResult.No
                        Exit Select
                    ' Yes goes through the same validation and save as an OK close.
                    Case MsgBoxResult.Yes
                        blnEnregistrer = True
                    ' Any other answer keeps the form open with focus on the BIC.
                    Case Else
                        ' On rebascule le focus
                        e.Cancel = True
                        Me.txtCodeBic.Focus()
                End Select
            End If
        End If

        ' Contrôle des données saisies puis enregistrement
        If blnEnregistrer Then
            numErreur = TestValidationChamps()
            If numErreur = -1 Then
                Exit Sub
            End If
            ' A positive code is shown and the close is cancelled, keeping the entered data.
            If numErreur > 0 Then
                AlerteAfficherMessage(numErreur, "", "", "")
                e.Cancel = True
            ElseIf Enregistrer() = False Then
                e.Cancel = True
            Else
                ' The saved id is published through gintIdElementSelectionne before the search
                ' panel is refreshed.
                gintIdElementSelectionne = intIdBanque
                RechercheMAJPanelRecherche(False, Nothing, False, True)
                ' Save-and-new cancels the close and reloads the countries. It then clears the
                ' fields and retakes the snapshot, so the empty form counts as unchanged.
                If blnNouveau Then
                    SDDRemplirComboPays(objTableCodesPays, Me.cboCodePaysBanque, Nothing, False)
                    ViderChamps(True)
                    SauvegarderDonnees()
                    intIdBanque = -1
                    e.Cancel = True
                End If
            End If
        End If

        ' Au final, on remet à la valeur False le bouton nouveau
        blnNouveau = False

    End Sub

#End Region

#Region "Procédures gérantes les événements des boutons"
    ' Procédure s'activant lors d'un clic sur le bouton d'Enregistrement et nouveau
    Private Sub btnEnrEtNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnrEtNouveau.Click
        ' Si on est en mode création, clic pour le bouton nouveau correct
        blnNouveau = True
    End Sub

    ''' <summary>
    ''' CausesValidation is off, so Nouveau works while a field is invalid. ViderChamps releases the
    ''' current lock, and the new snapshot treats the empty form as unchanged.
    ''' </summary>
    Private Sub btnNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveau.Click

        ' Vide les champs
        blnActiverEventCboSelectChanged = False
        ViderChamps()
        SauvegarderDonnees()
        blnActiverEventCboSelectChanged = True
        Me.txtCodeBic.Focus()

    End Sub

#End Region

    Private Sub txtNomBanque_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNomBanque.EditValueChanged

        ' Apostrophes become spaces on every edit. Setting Text here raises this event once more,
        ' and that second pass finds nothing to replace.
        txtNomBanque.Text = txtNomBanque.Text.Replace("'", " ")

    End Sub

    Private Sub txtCodeBic_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodeBic.EditValueChanged

        ' 8 and 11 are the two BIC lengths, and MaxLength is 11. The lookup runs as soon as a full
        ' code is typed. Clearing the field also clears the name.
        If txtCodeBic.Text.Length = 8 OrElse txtCodeBic.Text.Length = 11 Then
            txtCodeBic_Leave(sender, e)
        ElseIf txtCodeBic.Text.Length = 0 Then
            ' Vidage du champ de texte
            Me.txtNomBanque.ResetText()
        End If

    End Sub

    ''' <summary>
    ''' An empty name falls back to the agency derived from the BIC, then to the BIC itself. If that
    ''' name already exists, a counter is appended until no row matches. For example, with "BANQUE"
    ''' and "BANQUE1" taken, the result is "BANQUE2". Each candidate costs one query.
    ''' </summary>
    Private Sub txtNomBanque_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNomBanque.Leave

        Dim objLigneBanque As DataRow, nomBanqueTemp As String

        nomBanqueTemp = txtNomBanque.Text

        If (IsEmpty(nomBanqueTemp, True)) Then
            nomBanqueTemp = GetAgenceFromCodeBic(txtCodeBic.Text)
            If (IsEmpty(nomBanqueTemp, True)) Then
                nomBanqueTemp = txtCodeBic.Text
            End If
        End If

        ' Récupère les informations
        objLigneBanque = RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_NOM = '" & Replace(nomBanqueTemp, "'", "''") & "' AND ID_BANQUE <> @ID_BANQUE", If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD()), Nothing, True, -1, Nothing, New List(Of SqlClient.SqlParameter) From {New SqlClient.SqlParameter("@ID_BANQUE", intIdBanque)})

        If Not objLigneBanque Is Nothing Then
            ' Cherche une banque avec le même code BIC que celui fourni
            Dim nbreBanque As Integer = 0, nomBanqueBase As String = nomBanqueTemp
            ' Teste si une banque "semblable" est présente dans la base de données
            Do
                ' Incrémente la valeur de n
                nbreBanque += 1
                ' Si la longueur du code BIC + la valeur du compteur est supérieure à 70, on réduit la longueur du code BIC de 20 
                If nomBanqueBase.Length + nbreBanque.ToString.Length > 70 Then
                    ' Réduction du nom de la banque
                    nomBanqueTemp = nomBanqueBase.Substring(0, 70 - nbreBanque.ToString.Length)
                Else
                    nomBanqueTemp = nomBanqueBase
                End If
                ' Ajoute la valeur du compteur à la fin du code BIC
                nomBanqueTemp = nomBanqueTemp & CStr(nbreBanque)
                ' Lancement de la requête
                objLigneBanque = RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_NOM = '" & Replace(nomBanqueTemp, "'", "''") & "' AND ID_BANQUE <> @ID_BANQUE", If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD()), Nothing, True, -1, Nothing, New List(Of SqlClient.SqlParameter) From {New SqlClient.SqlParameter("@ID_BANQUE", intIdBanque)})
            Loop Until objLigneBanque Is Nothing
        End If

        ' Affecte le nouveau libellé de la banque
        txtNomBanque.Text = nomBanqueTemp

    End Sub

    Private Sub txtCodeBic_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodeBic.Leave

        Dim codeBicTemp As String

        codeBicTemp = Me.txtCodeBic.Text
        ' A BIC11 whose branch part is "XXX" is reduced to its 8-character form before the
        ' lookups. For example, "ABCDEFGHXXX" becomes "ABCDEFGH". Mid is 1-based, so this reads
        ' characters 9 to 11.
        If (Mid(codeBicTemp.ToUpper, 9, 3) = "XXX") Then
            codeBicTemp = Mid(codeBicTemp, 1, 8)
        End If

        ' The name is derived from the BIC, then made unique by txtNomBanque_Leave.
        Me.txtNomBanque.Text = GetAgenceFromCodeBic(codeBicTemp)
        Me.txtNomBanque_Leave(Nothing, Nothing)


        ' code BIC présent
        GeneralRecupererBanqueInt(strDomaineApplication, codeBicTemp, Me.objTableCodesBanques, Me.strLibelleBanqueInitial, Nothing, Nothing, Nothing, Me.cboCodePaysBanque, Me.blnMajBanque, intIdBanque, Me.blnActiverEventCboSelectChanged, True, Nothing, Nothing)
        Call GeneralTestCodeBic(strDomaineApplication, txtCodeBic, ErrorProvider1)


    End Sub

    Private Sub btnListeBanques_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListeBanques.Click

        Dim frmListeBics As FormChoixBanque

        If Not TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) = "" Then
            frmListeBics = New FormChoixBanque(strDomaineApplication, TransformeCStr(cboCodePaysBanque.SelectedValue, False, True))
        Else
            frmListeBics = New FormChoixBanque(strDomaineApplication, Nothing)
        End If
        frmListeBics.ShowDialog()

        ' Si un code BIC est selectionné !
        If DirectCast(frmListeBics.Tag, String) <> "" Then
            ' Setting Text raises EditValueChanged, so a BIC of 8 or 11 characters also runs
            ' txtCodeBic_Leave.
            txtCodeBic.Text = DirectCast(frmListeBics.Tag, String)
            ' Picking from the list switches the form to creation mode.
            intIdBanque = -1
            GeneralRecupererBanqueInt(strDomaineApplication, Me.txtCodeBic.Text, Me.objTableCodesBanques, Me.strLibelleBanqueInitial, Nothing, Nothing, Nothing, Me.cboCodePaysBanque, Me.blnMajBanque, intIdBanque, Me.blnActiverEventCboSelectChanged, False, Nothing, Nothing)
            Call GeneralTestCodeBic(strDomaineApplication, txtCodeBic, ErrorProvider1)
            ' The initial label is cleared once the chosen bank has been applied.
            strLibelleBanqueInitial = Nothing
        End If
        frmListeBics.Dispose()

    End Sub

End Class
