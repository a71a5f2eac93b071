' Edits one SEPA credit-transfer bank record (name, country code, BIC) in the BANQUE table, either
' adding a new one or editing the one whose id the caller left in gintIdElementSelectionne. Load
' fills the fields and then takes a snapshot of them in strTabDonneesInitialesForm. Saving happens
' in the FormClosing handler: an OK result, or a confirmed prompt on Cancel, runs
' TestValidationChamps and then Enregistrer, which compares against the snapshot and chooses
' between insert, update or no write. Leaving the BIC box fills the name and country from lookups,
' and the name is made unique with a numeric suffix. The save-and-new button makes a successful
' close reset the form and stay open.
Imports System.Windows.Forms
Imports System.Drawing
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports ControlUtil

Public Class FormBanqueCT
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Filled together with the country combo by SCTRemplirComboPays, on load and again after a
    ''' save-and-new.
    ''' </summary>
    Private objTableCodesPays As New Data.DataTable
    ''' <summary>
    ''' Handed to GeneralRecupererBanqueInt each time a BIC is resolved, from the BIC box or from
    ''' the bank chooser.
    ''' </summary>
    Private objTableCodesBanques As New Data.DataTable
    ''' <summary>
    ''' Shared scratch table overwritten by RemplirChamps, AjouterBanque and
    ''' SCTTestPresenceBaseBanque; Enregistrer reads its rows straight after that test, so what it
    ''' holds depends on the last call that assigned it.
    ''' </summary>
    Private objTableTemp As New Data.DataTable
    ''' <summary>
    ''' Name, country code and BIC in that order; Enregistrer and FormClosing build arrays in the
    ''' same order and compare them index by index.
    ''' </summary>
    Private strTabDonneesInitialesForm As String() = Nothing
    ''' <summary>
    ''' Raised by KeyDown for a non-Enter key while a combo has focus; lowered by Ctrl+C in a combo
    ''' and at the end of Load.
    ''' </summary>
    Private blnActiverEventCboLeave As Boolean = False
    ''' <summary>
    ''' Kept false while the country combo is changed by code and passed to
    ''' GeneralRecupererBanqueInt along with the combo.
    ''' </summary>
    Private blnActiverEventCboSelectChanged As Boolean = False
    ''' <summary>
    ''' -1 means no bank is loaded (add mode); the help anchor and the cancel prompt number are both
    ''' chosen from this value.
    ''' </summary>
    Private intIdBanque As Integer = -1
    ''' <summary>
    ''' Set by the save-and-new button; after a successful save the closing handler then clears the
    ''' form and cancels the close instead of closing.
    ''' </summary>
    Private blnNouveau As Boolean = False
    Private blnModifAutorisee As Boolean = True
    Private strLibelleBanqueInitial As String = ""
    Private blnMajBanque As Boolean = True
    Private strDomaineApplication As String

    ''' <summary>
    ''' blnModif selects edit mode by copying the global selected element id, so the caller must set
    ''' gintIdElementSelectionne before constructing; Load then reads that bank.
    ''' </summary>
    Public Sub New(Optional ByRef blnModif As Boolean = False)
        InitializeComponent()
        If blnModif Then
            intIdBanque = gintIdElementSelectionne
        End If
        Me.Icon = General.IconeSuiteEntreprise
        Call TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    ''' <summary>
    ''' Called after the fields are filled on load and after each reset, so that the cancel prompt
    ''' only fires for edits made since then.
    ''' </summary>
    Private Sub MAJstrTabDonneesInitialesForm()
        strTabDonneesInitialesForm = New String() {txtNomBanque.Text, _
                                                   TurboDLL.General.TransformeCStr(cboCodePaysBanque.SelectedValue, False, True), _
                                                   txtCodeBic.Text}
    End Sub

    ''' <summary>
    ''' Returns 0 when the input is acceptable, or else the number of the message the closing
    ''' handler shows, after focusing the faulty field. Checks run in order: empty BIC, empty
    ''' country text, then BIC format. The name is not checked here.
    ''' </summary>
    Private Function TestValidationChamps() As Integer
        'Vérifie que les données obligatoires sont renseignées
        If txtCodeBic.Text = "" Then
            txtCodeBic.Focus()
            Return 5319
        End If
        If cboCodePaysBanque.Text = "" Then
            cboCodePaysBanque.Focus()
            Return 5320
        End If

        If Not General.GeneralControlerBIC(txtCodeBic.Text) Then
            txtCodeBic.Focus()
            Return 5603
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Unlocks the current bank for this user before the id is set back to -1, so the lock is
    ''' released for the record that was actually loaded.
    ''' </summary>
    Private Sub ViderChamps(Optional ByVal blnViderCombo As Boolean = True)
        ' Déverouille le banque
        Call ConnexionDeverrouillerElement(intIdBanque, TurboDLL.General.ListeTypeElement.TYPE_BANQUE_SCT, gintIdUtilisateur)

        intIdBanque = -1

        If blnViderCombo Then
            txtCodeBic.ResetText()
        End If

        ' The selection is cleared with the flag down, and the flag is raised again before the BIC
        ' check below, which runs on an empty BIC.
        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = True

        cboCodePaysBanque.ResetText()
        txtCodeBic.ResetText()

        ' Re-runs the BIC check on the now empty box so that ErrorProvider1 matches the cleared
        ' value.
        General.GeneralTestCodeBic(strDomaineApplication, txtCodeBic, ErrorProvider1)
        cboCodePaysBanque.SelectedIndex = -1
        cboCodePaysBanque.SelectedIndex = -1

        cboCodePaysBanque.ResetText()
        cboCodePaysBanque.Enabled = True

        ' Back to the default that GeneralRecupererBanqueInt receives for a new entry.
        blnMajBanque = True

    End Sub

    ''' <summary>
    ''' Returns 1 when the bank row was loaded and 0 when it was missing. In the missing case it
    ''' shows message 8104, releases this user's locks and sets the id to -1, so the form carries on
    ''' in add state. The id is an Integer, which is why it is concatenated without quotes.
    ''' </summary>
    Private Function RemplirChamps(ByVal idBanque As Integer) As Integer
        Dim intCodeRetour As Integer = 0
        Dim strRequeteSql As String = "SELECT * FROM BANQUE WHERE ID_BANQUE = " & idBanque & ";"

        ' On recherche d'abord les informations de la banque demandée
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequeteSql, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)

        If IsNothing(objTableTemp) OrElse (Not IsNothing(objTableTemp) AndAlso objTableTemp.Rows.Count = 0) Then
            Alerte1.AlerteAfficherMessage(8104, "", "", "")
            ' Libère l'accès concurrentiel
            ConnexionLiberrerElements(gintIdUtilisateur, True)
            intIdBanque = -1
            Return 0
        End If
        intIdBanque = idBanque

        With objTableTemp.Rows(0)
            ' The BIC is set before GeneralTestCodeBic so the check sees the loaded value. BIC and
            ' country are set only when they are not null; BQE_NOM is assigned with no null test.
            If .Item("BQE_BIC") IsNot DBNull.Value Then txtCodeBic.Text = .Item("BQE_BIC").ToString
            General.GeneralTestCodeBic(strDomaineApplication, txtCodeBic, ErrorProvider1)
            If .Item("BQE_CODEPAYS") IsNot DBNull.Value Then cboCodePaysBanque.SelectedValue = .Item("BQE_CODEPAYS")
            txtNomBanque.Text = .Item("BQE_NOM")

            ' When SCTExistBenefLiesALaBanque is true for this id, the country combo is disabled
            ' so the country cannot be changed.
            If CreditTransfert.SCTExistBenefLiesALaBanque(intIdBanque) Then
                cboCodePaysBanque.Enabled = False
            Else
                cboCodePaysBanque.Enabled = True
            End If
        End With

        Me.Text = TurboDLL.General.Traduire("Modification d'une banque SEPA")
        intCodeRetour = 1
        Return intCodeRetour
    End Function

    ''' <summary>
    ''' Inserts a row from the current fields and then reads back its id. Apostrophes in the name
    ''' are doubled; the country and the BIC are inserted as they are. Returns False if the insert
    ''' fails or no row is read back; otherwise it writes a creation log entry.
    ''' </summary>
    Private Function AjouterBanque() As Boolean
        'ajout de la banque en base
        Dim strRequete As String
        strRequete = "INSERT INTO BANQUE ( BQE_CODEPAYS, BQE_NOM, BQE_BIC ) VALUES ( '" & _
                     TurboDLL.General.TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) & "', '" & _
                     Replace(txtNomBanque.Text, "'", "''") & "', '" & _
                     txtCodeBic.Text & "' );"
        If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, True, -1, Nothing) = False Then
            Return False
        End If

        ' On lit l'ID_BANQUE pour l'afficher en statut
        Dim strRequeteSql As String = "SELECT ID_BANQUE from BANQUE WHERE BQE_NOM = '" & _
                                      Replace(txtNomBanque.Text, "'", "''") & "' ORDER BY ID_BANQUE DESC;"
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequeteSql, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)

        If objTableTemp Is Nothing Then
            Return False
        End If

        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If
        intIdBanque = objTableTemp.Rows(0).Item("ID_BANQUE")

        'Insère l'action dans le journal des logs
        GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("Virement SEPA"), GestionLogs.CodeActionLog.CREATION, _
                                         GestionLogs.TypeElementLog.BANQUE, "", True, Nothing, True, _
                                         Nothing, Nothing, TurboDLL.General.Traduire("Création de la banque") & " '" & txtNomBanque.Text & "' (BIC : " & _
                                         txtCodeBic.Text & ") " & TurboDLL.General.Traduire("pour la société") & " " & _
                                         TurboDLL.General.gstrSocieteSelectionne, True, Nothing, Nothing)
        Return True

    End Function

    ''' <summary>
    ''' Updates the row identified by intIdBanque from the current fields. Returns False if the
    ''' statement fails; otherwise it logs the update.
    ''' </summary>
    Private Function ModifierBanque() As Boolean
        'mise à jour de la banque en base
        Dim strRequete As String
        strRequete = "UPDATE BANQUE SET BQE_CODEPAYS='" & TurboDLL.General.TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) & "', " & _
                     "BQE_NOM='" & Replace(txtNomBanque.Text, "'", "''") & "', " & _
                     "BQE_BIC='" & txtCodeBic.Text & "' WHERE ID_BANQUE=" & intIdBanque.ToString & ";"
        If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, True, -1, Nothing) = False Then
            Return False
        End If

        'Insère l'action dans le journal des logs
        GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("Virement SEPA"), GestionLogs.CodeActionLog.MISEAJOUR, _
                                         GestionLogs.TypeElementLog.BANQUE, "", True, Nothing, True, _
                                         Nothing, Nothing, TurboDLL.General.Traduire("Modification de la banque") & " '" & txtNomBanque.Text & "' (BIC : " & txtCodeBic.Text & ") " & TurboDLL.General.Traduire("de la société") & " " & TurboDLL.General.gstrSocieteSelectionne, True, Nothing, Nothing)

        Return True
    End Function

    ''' <summary>
    ''' SCTTestPresenceBaseBanque returning False gives message 8124 and False. When it returns rows
    ''' and a bank is loaded, any field that differs from the snapshot triggers an update, and no
    ''' difference returns True without writing. When rows exist in add mode, the user is asked
    ''' whether to update the existing record. When there are no rows, a new bank is inserted.
    ''' </summary>
    Private Function Enregistrer() As Boolean
        Dim intCodeRetour As MsgBoxResult

        If CreditTransfert.SCTTestPresenceBaseBanque(objTableTemp, intIdBanque, txtNomBanque.Text) Then
            ' Rows.Count is converted implicitly to Boolean, so any nonzero count takes this
            ' branch.
            If objTableTemp.Rows.Count Then
                If intIdBanque <> -1 Then
                    'Teste s'il y a lieu de sauvegarder les donnees
                    Dim strTabDonneesForm As String() = New String() {txtNomBanque.Text, _
                                                                      TurboDLL.General.TransformeCStr(cboCodePaysBanque.SelectedValue, False, True), _
                                                                      txtCodeBic.Text}
                    For intI As Integer = 0 To strTabDonneesForm.Length - 1
                        If strTabDonneesInitialesForm(intI) <> strTabDonneesForm(intI) Then
                            Return ModifierBanque()
                        End If
                    Next
                    'Rien a enregistrer
                    Return True
                Else
                    'Un élément a été trouvé en base avec le même libellé
                    'Demande à l'utilisateur si on veut compléter la base banque avec l'enregistrement existant ou créer un nouvel enregistrement
                    intCodeRetour = Alerte1.AlerteAfficherMessage(7304, "", "", "")
                    Me.Refresh()

                    Select Case intCodeRetour
                        Case MsgBoxResult.Yes 'L'utilisateur veut mettre à jour la banque existante en base
                            ' ConnexionDeverrouillerElement is an argument here, so it runs before
                            ' the lock attempt on the existing row. Only when that lock succeeds
                            ' does the form switch its id to that row and update it.
                            If ConnexionVerouiller(gintIdUtilisateur, _
                                                   objTableTemp.Rows(0).Item("ID_BANQUE"), 0, _
                                                   gintSocieteSelectionne, -1, _
                                                   ConnexionDeverrouillerElement(intIdBanque, TurboDLL.General.ListeTypeElement.TYPE_BANQUE_SCT, gintIdUtilisateur), 0, 1) Then
                                intIdBanque = objTableTemp.Rows(0).Item("ID_BANQUE")
                                Return ModifierBanque()
                            Else
                                Alerte1.AlerteAfficherMessage(8835, "", "", "")
                                Return False
                            End If
                        ' No writes nothing but still returns True, so the close goes ahead as a
                        ' success and the id published is -1.
                        Case MsgBoxResult.No
                            Return True
                        ' Any other answer falls to the label below and returns False, which makes
                        ' the closing handler cancel the close.
                        Case Else
                            GoTo SortieAnulerClose
                    End Select
                End If
            Else
                Return AjouterBanque()
            End If
        Else
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

SortieAnulerClose:
        Return False
    End Function

    ''' <summary>
    ''' Enter is turned into Tab to move to the next field. Keys.Enter and Keys.Return have the same
    ''' value, so the second test repeats the first.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        'SI Enter est pressé
        If e.KeyCode = Keys.Enter Then
            'passe au controle de saisie suivant
            SendKeys.Send("{TAB}")
        End If

        ' The combo test compares the simple name of the active control's direct base class with
        ' "ComboBox".
        If e.KeyCode <> Keys.Enter AndAlso _
            e.KeyCode <> Keys.Return AndAlso _
                Me.ActiveControl.GetType().BaseType.Name = "ComboBox" Then
            blnActiverEventCboLeave = True
        End If
    End Sub

    Private Sub Form_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                              Handles MyBase.KeyPress
        ' Character code 3 is what Ctrl+C produces.
        If (Asc(e.KeyChar) = 3 AndAlso Me.ActiveControl.GetType().BaseType.Name = "ComboBox") Then
            blnActiverEventCboLeave = False
        End If
    End Sub

    ''' <summary>
    ''' Chooses the create or modify help anchor from the add/edit state, then hands the event to
    ''' the main form's help handler.
    ''' </summary>
    Private Sub FormBanqueCT_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        If intIdBanque = -1 Then
            Aide.AideMajParametres(General.gstrNoeudSelectionne, "#Creer", "")
        Else
            Aide.AideMajParametres(General.gstrNoeudSelectionne, "#Modifier", "")
        End If

        'la fenêtre principale gère l'aide, on appelle donc directement l'evenement MainForm_HelpRequested
        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    Private Sub FormBanqueCT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objImageList As New ImageList
        objImageList.TransparentColor = Color.Transparent
        ' Loads the search icon from a file-based resource set named "images" in the application
        ' directory.
        Dim objResourceManager As System.Resources.ResourceManager = System.Resources.ResourceManager.CreateFileBasedResourceManager( _
                                        "images", My.Application.Info.DirectoryPath, Nothing)

        General.GeneralAjouterImage("toolbar_rechercher", objResourceManager, objImageList)

        Me.btnListeBanques.ImageList = objImageList
        Me.btnListeBanques.ImageIndex = 0

        ' Set before the combo is filled and before RemplirChamps, because the BIC checks called
        ' from there take this domain.
        strDomaineApplication = "SCT"

        CreditTransfert.SCTRemplirComboPays(objTableCodesPays, cboCodePaysBanque, Nothing, False)
        Me.blnActiverEventCboSelectChanged = False

        If intIdBanque <> -1 Then
            RemplirChamps(intIdBanque)
        Else
            Me.Text = TurboDLL.General.Traduire("Ajout d'une nouvelle banque SEPA")
            cboCodePaysBanque.SelectedIndex = -1
            txtCodeBic.ResetText()
        End If

        ' The snapshot is taken only after the fields are filled, so an untouched form closes on
        ' Cancel without a prompt.
        MAJstrTabDonneesInitialesForm()
        Me.blnActiverEventCboSelectChanged = True

        blnActiverEventCboLeave = False

        Call General.GeneralAfficherForm(Me)
    End Sub

    ''' <summary>
    ''' OK goes straight to saving. Cancel compares the fields with the snapshot; if something
    ''' changed, it prompts with 7200 (add) or 7113 (edit). Yes saves, No closes without saving, and
    ''' any other answer keeps the form open. Any other DialogResult closes without saving.
    ''' </summary>
    Private Sub FormBanqueCT_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.FormClosing
        Dim intValid As Integer
        Dim intStatut As Integer
        Dim strTabDonneesForm As String()
        Dim int As Integer
        Dim intCodeRetour As MsgBoxResult

        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            GoTo SortieBoutonEnregistrerClick
        ElseIf Me.DialogResult = System.Windows.Forms.DialogResult.Cancel Then
            intStatut = -1
            strTabDonneesForm = New String() {txtNomBanque.Text, _
                                              TurboDLL.General.TransformeCStr(cboCodePaysBanque.SelectedValue, False, True), _
                                              txtCodeBic.Text}
            For int = 0 To strTabDonneesForm.Length - 1
                If (strTabDonneesInitialesForm(int) <> strTabDonneesForm(int)) Then
                    If intIdBanque = -1 Then
                        intStatut = 7200
                    Else
                        intStatut = 7113
                    End If
                    Exit For
                End If
            Next

            If intStatut <> -1 Then
                intCodeRetour = Alerte1.AlerteAfficherMessage(intStatut, "", "", "")
                Me.Refresh()

                Select Case intCodeRetour
                    Case MsgBoxResult.Yes
                        GoTo SortieBoutonEnregistrerClick
                    Case MsgBoxResult.No
                        GoTo SortieAnuler
                    Case Else
                        'Annule la fermeture de la fenêtre et revient au formulaire
                        e.Cancel = True
                        txtCodeBic.Focus()
                End Select
            End If
        End If

SortieAnuler:
        blnNouveau = False
        Exit Sub

SortieBoutonEnregistrerClick:
        ' Every branch leaves on the first pass, so the body runs once; Exit Do continues to
        ' SortieAnuler, which clears blnNouveau.
        Do
            intValid = TestValidationChamps()
            If intValid = -1 Then
                Exit Sub
            ElseIf intValid > 0 Then
                ' The close is cancelled and focus stays on the field TestValidationChamps
                ' selected.
                Alerte1.AlerteAfficherMessage(intValid, "", "", "")
                e.Cancel = True
                Exit Do
            Else
                If Not Enregistrer() Then
                    e.Cancel = True
                Else
                    ' Publishes the saved id globally before the search panel is refreshed.
                    General.gintIdElementSelectionne = intIdBanque
                    Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
                    ' For save-and-new, the countries are reloaded, the fields cleared and the
                    ' snapshot retaken, and the close is cancelled so another bank can be entered.
                    ' blnNouveau is then cleared at SortieAnuler, so the next close is an ordinary
                    ' one.
                    If blnNouveau Then
                        'Très important, car Bic en anglais n'est pas associé à un libellé de banque et donc la table n'est pas rechargée automtiquement.
                        'La vue n'est donc pas à jour et une nouvelle banque saisie en suivant peut être erronée.
                        CreditTransfert.SCTRemplirComboPays(objTableCodesPays, cboCodePaysBanque, Nothing, False)
                        Call ViderChamps()
                        MAJstrTabDonneesInitialesForm()
                        intIdBanque = -1
                        e.Cancel = True
                    End If
                End If
                Exit Do
            End If
        Loop
        GoTo SortieAnuler
    End Sub

    ''' <summary>
    ''' Only raises the flag; the FormClosing handler reads it when the form closes.
    ''' </summary>
    Private Sub btnEnrEtNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnrEtNouveau.Click
        Me.blnNouveau = True
    End Sub

    ''' <summary>
    ''' Clears the form and retakes the snapshot with the combo flag down, so a following Cancel
    ''' does not prompt about the reset.
    ''' </summary>
    Private Sub btnNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveau.Click
        Me.blnActiverEventCboSelectChanged = False
        ViderChamps()
        MAJstrTabDonneesInitialesForm()
        Me.blnActiverEventCboSelectChanged = True
        txtCodeBic.Focus()
    End Sub

    ''' <summary>
    ''' The lookup runs when the length reaches 8 or 11. Typing an 11-character code therefore runs
    ''' it twice, once at 8 characters and again at 11. Emptying the BIC clears the name.
    ''' </summary>
    Private Sub txtCodeBic_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodeBic.EditValueChanged
        If txtCodeBic.Text.Length = 8 OrElse txtCodeBic.Text.Length = 11 Then 'BIC = 11 si fin = XXX ou Agence BIC si saisi manuellement
            'rajout du controle de la validité de la saisie BIC avec son pays
            txtCodeBic_Leave(sender, e)
        ElseIf txtCodeBic.Text.Length = 0 Then
            txtNomBanque.ResetText()
        End If
    End Sub

    ''' <summary>
    ''' Apostrophes become spaces on every edit. Setting Text can raise this event again, but the
    ''' second pass finds no apostrophe, so it stops.
    ''' </summary>
    Private Sub txtNomBanque_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNomBanque.EditValueChanged
        txtNomBanque.Text = txtNomBanque.Text.Replace("'", " ")
    End Sub

    ''' <summary>
    ''' An empty name is filled from the BIC lookup, or with the BIC itself when the lookup gives
    ''' nothing. The name is then checked against other banks, excluding the current id, and
    ''' suffixed until it is unique.
    ''' </summary>
    Private Sub txtNomBanque_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNomBanque.Leave
        Dim strAgence As String = txtNomBanque.Text

        If IsEmpty(strAgence, True) Then
            'Récupère le libellé de l'agence d'après le code BIC saisi et le met dans le champ libellé de la banque
            strAgence = GetAgenceFromCodeBic(txtCodeBic.Text)
            If IsEmpty(strAgence, True) Then
                strAgence = txtCodeBic.Text
            End If
        End If
        'Recherche si une banque porte déjà ce libellé
        Dim dr As Data.DataRow = RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_NOM = '" & Replace(strAgence, "'", "''") & "' AND ID_BANQUE <> @ID_BANQUE", _
                                                         AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD(), Nothing, True, -1, Nothing, New List(Of SqlClient.SqlParameter) From {New SqlClient.SqlParameter("@ID_BANQUE", intIdBanque)})
        'Si le libellé de la banque existe déjà, ajoute un indice pour le rendre unique
        If Not dr Is Nothing Then
            ' Suffixes count up from 1, so "Banque" becomes "Banque1", then "Banque2", and so on
            ' until no other row matches. Once name plus digits exceeds 70, the name is cut so the
            ' result is exactly 70 characters: a 70-character name with suffix 1 becomes its first
            ' 69 characters plus "1".
            Dim intI As Integer = 0
            Dim strNom As String = strAgence
            Do
                intI = intI + 1
                'Le champ BQE_NOM est nvarchar(80) donc le libellé doit faire au maximum 80 caractères
                If strNom.Length + intI.ToString.Length > 70 Then
                    strAgence = strNom.Substring(0, 70 - intI.ToString.Length) & intI
                Else
                    strAgence = strNom & intI
                End If
                dr = RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_NOM = '" & Replace(strAgence, "'", "''") & "' AND ID_BANQUE <> @ID_BANQUE", _
                                             AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD(), Nothing, True, -1, Nothing, New List(Of SqlClient.SqlParameter) From {New SqlClient.SqlParameter("@ID_BANQUE", intIdBanque)})
            Loop While Not dr Is Nothing
        End If

        txtNomBanque.Text = strAgence

    End Sub

    ''' <summary>
    ''' When characters 9 to 11 are "XXX" in any case, only the first 8 are used for the lookups;
    ''' for example, "ABCDEFGHXXX" is looked up as "ABCDEFGH". The text in the box itself is not
    ''' changed. The name is then made unique before the country and bank data are resolved.
    ''' </summary>
    Private Sub txtCodeBic_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodeBic.Leave
        Dim strCodeBic As String = txtCodeBic.Text
        If Mid(strCodeBic.ToUpper, 9, 3) = "XXX" Then 'si fin = XXX
            strCodeBic = Mid(strCodeBic, 1, 8)
        End If
        txtNomBanque.Text = GetAgenceFromCodeBic(strCodeBic)

        ' Called with Nothing arguments; the handler does not use them.
        txtNomBanque_leave(Nothing, Nothing)

        General.GeneralRecupererBanqueInt( _
                                     strDomaineApplication, _
                                     strCodeBic, _
                                     objTableCodesBanques, _
                                     strLibelleBanqueInitial, _
                                     Nothing, Nothing, Nothing, _
                                     cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, True, Nothing, Nothing)

        General.GeneralTestCodeBic(strDomaineApplication, txtCodeBic, ErrorProvider1)
    End Sub

    ''' <summary>
    ''' Opens the bank chooser, filtered by the selected country when there is one. The chooser's
    ''' Tag carries the chosen BIC, and an empty Tag means nothing was picked. The id is reset to -1
    ''' before the lookup that receives it, and the chooser is disposed because a form shown with
    ''' ShowDialog is not disposed on close.
    ''' </summary>
    Private Sub btnListeBanques_Click(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) Handles btnListeBanques.Click
        Dim FrmChoixBanque As FormChoixBanque

        If TurboDLL.General.TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) <> "" Then
            FrmChoixBanque = New FormChoixBanque(strDomaineApplication, TurboDLL.General.TransformeCStr(cboCodePaysBanque.SelectedValue, False, True))
        Else
            FrmChoixBanque = New FormChoixBanque(strDomaineApplication, Nothing)
        End If
        FrmChoixBanque.ShowDialog()

        If CStr(FrmChoixBanque.Tag) <> "" Then
            'La valeur du paramètre passé à la nouvelle fiche doit le transporter, 
            'on récupère cette valeur ici et on la place dans la variable de retour qui la contient déjà
            txtCodeBic.Text = CStr(FrmChoixBanque.Tag)
            intIdBanque = -1
            General.GeneralRecupererBanqueInt(strDomaineApplication, txtCodeBic.Text, _
                                      objTableCodesBanques, strLibelleBanqueInitial, _
                                      Nothing, Nothing, Nothing, _
                                      cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, False, Nothing, Nothing)
            General.GeneralTestCodeBic(strDomaineApplication, txtCodeBic, ErrorProvider1)
            strLibelleBanqueInitial = Nothing
        End If
        FrmChoixBanque.Dispose()

    End Sub

End Class
