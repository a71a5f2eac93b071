' Creates or edits one bank record (name, country, three address lines, BIC) in the BANQUE table
' for whichever transfer module is selected globally. On load, the form fills the country and bank
' combos for that module. When opened in edit mode, it also loads the record whose id came from
' gintIdElementSelectionne. donnees holds a snapshot of the six field values, retaken after every
' load or reset, and the Closing handler compares the live fields against it to decide whether to
' save or to warn. Saving runs only from FormBanque_Closing: TestValidationChamps first, then
' Enregistrer, which updates, inserts or reuses an existing bank. intIdBanque is the bank being
' edited (-1 for a new one) and the id locked and unlocked through BaseDeDonnees, while the
' blnActiverEvent flags mute the combo handlers during programmatic changes.
Imports TurboDLL
Imports ControlUtil
Imports ComponentFactory.Krypton.Toolkit

Public Class FormBanque
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Passed with cboCodePaysBanque to the module's country-combo fill helper, both on load and
    ''' when the form is reset after "save and new".
    ''' </summary>
    Private objTableCodesPays As New DataTable
    ''' <summary>
    ''' Passed to the bank-combo fill helper and to GeneralRecupererBanqueInt, which uses it with a
    ''' BIC to fill the bank fields.
    ''' </summary>
    Private objTableCodesBanques As New DataTable
    ''' <summary>
    ''' Shared scratch table used by RemplirChamps, AjouterBanque and Enregistrer. Enregistrer reads
    ''' its row count and ID_BANQUE right after handing it to
    ''' VirementsInternationauxTestPresenceBaseBanque, so the branch taken depends on what that call
    ''' leaves in it.
    ''' </summary>
    Private objTableTemp As New DataTable
    ''' <summary>
    ''' Snapshot of the fields in a fixed order: 0 bank name, 1 country code, 2 to 4 address lines,
    ''' 5 BIC. Enregistrer and the Cancel path of FormBanque_Closing compare it index by index with
    ''' the same order.
    ''' </summary>
    Private donnees() As String = {"", "", "", "", "", ""}
    ''' <summary>
    ''' Armed by Form_KeyDown when a key other than Enter is pressed while a combo is active, and
    ''' disarmed by Ctrl+C. cbosBanque_leave acts only while it is True and clears it, so leaving
    ''' the combo does nothing unless the user typed in it.
    ''' </summary>
    Private blnActiverEventCboLeave As Boolean = False
    ''' <summary>
    ''' While False, cbosBanque_SelectedIndexChanged does nothing. Code lowers it around every
    ''' programmatic SelectedIndex or SelectedValue change so that the handler does not lock, clear
    ''' and reload in the middle of another operation. It is also passed to the combo helpers.
    ''' </summary>
    Private blnActiverEventCboSelectChanged As Boolean = False
    ''' <summary>
    ''' -1 means a new bank; any other value is the ID_BANQUE of the loaded record and the element
    ''' currently locked for this user.
    ''' </summary>
    Private intIdBanque As Integer = -1
    ''' <summary>
    ''' Set only by btnEnrEtNouveau_Click. After a successful save, FormBanque_Closing then clears
    ''' the form and cancels the close instead of closing. It is reset at FinFermeture.
    ''' </summary>
    Private blnNouveau As Boolean = False
    ''' <summary>
    ''' Result of the last lock attempt made when a bank is picked in cbosBanque.
    ''' </summary>
    Private blnModifAutorisee As Boolean = True
    Private strLibelleBanqueInitial As String = ""
    Private blnMajBanque As Boolean = True
    ''' <summary>
    ''' "EUR" for the VIREUR module and "INT" for VIRINT and MT101, set in FormBanque_Load and
    ''' passed to every BIC helper and to FormChoixBanque.
    ''' </summary>
    Private strDomaineApplication As String

#Region " FONCTIONS GENERALES "
    ''' <summary>
    ''' With blnModif True, the bank id is taken from gintIdElementSelectionne, so the caller must
    ''' set that global before constructing. FormBanque_Load then loads that record. Otherwise
    ''' intIdBanque stays -1 and the form opens in add mode.
    ''' </summary>
    Public Sub New(Optional ByRef blnModif As Boolean = False)
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Forms.
        InitializeComponent()

        If blnModif Then
            intIdBanque = gintIdElementSelectionne
        End If

        Me.Icon = IconeSuiteEntreprise

        GeneralRechercherControlATraduire(Me)

    End Sub

    ''' <summary>
    ''' ReDim drops the previous snapshot. This must run after every load or reset so that later
    ''' comparisons flag only the user's own edits and not values the code has just written.
    ''' </summary>
    Private Sub SauvegarderDonnees()

        ReDim donnees(5)
        donnees(0) = cbosBanque.Text
        donnees(1) = cboCodePaysBanque.SelectedValue
        donnees(2) = txtAdresseBanque1.Text
        donnees(3) = txtAdresseBanque2.Text
        donnees(4) = txtAdresseBanque3.Text
        donnees(5) = txtCodeBic.Text

    End Sub

    ''' <summary>
    ''' Returns 0 when every rule passes, otherwise the message code that FormBanque_Closing
    ''' displays. Checks stop at the first failure and usually focus the offending control. The name
    ''' and country are checked first for every module; the remaining rules depend on
    ''' gstrModuleSelectionne.
    ''' </summary>
    Private Function TestValidationChamps() As Integer
        TestValidationChamps = 0

        If cbosBanque.Text = "" Then
            cbosBanque.Focus()
            Return 5319
        End If

        If cboCodePaysBanque.Text = "" Then
            cboCodePaysBanque.Focus()
            Return 5320
        End If

        If gstrModuleSelectionne = ListeModule.ModuleVIRINT.ValeurModule Or _
            gstrModuleSelectionne = ListeModule.ModuleMT101.ValeurModule Then
            If gblnSaisieIBANObligatoire Then
                ' InStr is a substring test: it returns the 1-based position, or 0 when the
                ' selected country code does not occur anywhere in the list string.
                If InStr(gstrListePaysEuropeens, cboCodePaysBanque.SelectedValue) <> 0 Then
                    If txtCodeBic.Text.Length = 0 Then
                        Return 5349
                    End If
                End If
            End If
            If txtCodeBic.Text.Length > 0 Then
                If GeneralControlerBIC(txtCodeBic.Text) = False Then
                    txtCodeBic.Focus()
                    Return 5603 ' BIC Incorrect
                End If
            Else
                If txtAdresseBanque1.Text = "" Then
                    txtAdresseBanque1.Focus()
                    Return 5107
                End If
            End If
        Else
            If txtAdresseBanque1.Text = "" Then
                txtAdresseBanque1.Focus()
                Return 5321
            End If
            If Not GeneralControlerBIC(txtCodeBic.Text) Then
                Return 5603 ' BIC Incorrect
            End If
        End If

    End Function

    ''' <summary>
    ''' Unlocks the current bank through ConnexionDeverrouillerElement before dropping its id, then
    ''' blanks the fields. Pass False to keep cbosBanque as it is, which is how a newly picked bank
    ''' is loaded over the old one. blnMajBanque is set back to True at the end.
    ''' </summary>
    Private Sub ViderChamps(Optional ByVal blnViderCombo As Boolean = True)

        BaseDeDonnees.ConnexionDeverrouillerElement(intIdBanque, TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, gintIdUtilisateur)
        intIdBanque = -1

        If blnViderCombo Then

            ' The event flag is lowered so that resetting the index does not re-enter
            ' cbosBanque_SelectedIndexChanged, which itself calls ViderChamps.
            blnActiverEventCboSelectChanged = False
            cbosBanque.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosBanque.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosBanque.ResetText()

        End If

        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = True
        cboCodePaysBanque.ResetText()

        txtAdresseBanque1.ResetText()
        txtAdresseBanque2.ResetText()
        txtAdresseBanque3.ResetText()
        txtCodeBic.ResetText()

        ' The BIC check is re-run on the now empty field so that ErrorProvider1 matches the
        ' cleared text.
        GeneralTestCodeBic(strDomaineApplication, txtCodeBic, ErrorProvider1)

        cboCodePaysBanque.SelectedIndex = -1
        cboCodePaysBanque.SelectedIndex = -1
        cboCodePaysBanque.ResetText()
        ' RemplirChamps may have disabled the country combo for the previous bank, so it is
        ' re-enabled for the next entry.
        cboCodePaysBanque.Enabled = True

        blnMajBanque = True

    End Sub

    ''' <summary>
    ''' Returns 1 once the row for idBanque is loaded into the detail fields. When the query gives
    ''' no table or no rows, it shows a message, releases this user's locks, sets intIdBanque to -1
    ''' and returns 0. The bank name combo is not touched here; callers set it themselves.
    ''' </summary>
    Private Function RemplirChamps(ByVal idBanque As Integer) As Integer

        RemplirChamps = 0

        Dim strRequete As String
        strRequete = "SELECT * FROM BANQUE WHERE ID_BANQUE = " & idBanque & ";"
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)

        ' The right-hand side guards its own null check with AndAlso, so the non-short-circuit Or
        ' never reads Rows on Nothing.
        If objTableTemp Is Nothing Or (Not objTableTemp Is Nothing AndAlso objTableTemp.Rows.Count = 0) Then
            AlerteAfficherMessage(8104, "", "", "")
            BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)
            intIdBanque = -1
            Exit Function
        End If

        ' The id is only adopted after a row is confirmed to exist.
        intIdBanque = idBanque

        With objTableTemp.Rows(0)

            ' DBNull columns are skipped, leaving the field as it was. Callers clear the fields
            ' first with ViderChamps.
            If .Item("BQE_AD1") IsNot DBNull.Value Then
                txtAdresseBanque1.Text = .Item("BQE_AD1")
            End If

            If .Item("BQE_AD2") IsNot DBNull.Value Then
                txtAdresseBanque2.Text = .Item("BQE_AD2")
            End If

            If .Item("BQE_AD3") IsNot DBNull.Value Then
                txtAdresseBanque3.Text = .Item("BQE_AD3")
            End If

            If .Item("BQE_BIC") IsNot DBNull.Value Then
                txtCodeBic.Text = .Item("BQE_BIC")
            End If

            ' Validates the loaded BIC so ErrorProvider1 reflects the stored value as soon as the
            ' record appears.
            GeneralTestCodeBic(strDomaineApplication, txtCodeBic, ErrorProvider1)

            If .Item("BQE_CODEPAYS") IsNot DBNull.Value Then
                cboCodePaysBanque.SelectedValue = .Item("BQE_CODEPAYS")
            End If

            ' The country combo is disabled whenever
            ' VirementsInternationauxExistBenefLiesALaBanque returns True for this bank id.
            If VirementsInternationauxExistBenefLiesALaBanque(intIdBanque) Then
                cboCodePaysBanque.Enabled = False
            Else
                cboCodePaysBanque.Enabled = True
            End If

            Select Case gstrModuleSelectionne

                Case ListeModule.ModuleVIREUR.ValeurModule
                    Me.Text = Traduire("Modification d'une banque européenne")

                Case ListeModule.ModuleVIRINT.ValeurModule
                    Me.Text = Traduire("Modification d'une banque internationale")

                Case ListeModule.ModuleMT101.ValeurModule
                    Me.Text = Traduire("Modification d'une banque MT101")

            End Select

        End With

        Return 1

    End Function

    ''' <summary>
    ''' Inserts the six field values with single quotes doubled, and the country passed through
    ''' TransformeCStr. It then reads back the id by name, taking the highest ID_BANQUE among banks
    ''' with that name. Returns False if ExecuterRequete reports 0 or the lookup yields nothing; on
    ''' success it writes an insertion log entry and returns True.
    ''' </summary>
    Private Function AjouterBanque() As Boolean

        Dim strRequete As String
        Dim strLibelleFonction As String

        strRequete = ("INSERT INTO BANQUE ( BQE_CODEPAYS, BQE_NOM, BQE_AD1, BQE_AD2, BQE_AD3, BQE_BIC ) VALUES ( '" & TurboDLL.General.TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) & "', '" & cbosBanque.Text.Replace("'", "''") & "', '" & txtAdresseBanque1.Text.Replace("'", "''") & "', '" & txtAdresseBanque2.Text.Replace("'", "''") & "', '" & txtAdresseBanque3.Text.Replace("'", "''") & "', '" & txtCodeBic.Text.Replace("'", "''") & "' );")

        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleVIRINT.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        strRequete = "SELECT ID_BANQUE from BANQUE WHERE BQE_NOM = '" & cbosBanque.Text.Replace("'", "''") & "' ORDER BY ID_BANQUE DESC;"
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then
            Return False
        End If
        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If
        intIdBanque = objTableTemp.Rows(0)("ID_BANQUE")

        ' The log label depends on the module and stays empty for any other module value.
        strLibelleFonction = ""
        Select Case gstrModuleSelectionne
            Case ListeModule.ModuleVIREUR.ValeurModule
                strLibelleFonction = Traduire("Virement européen")
            Case ListeModule.ModuleVIRINT.ValeurModule
                strLibelleFonction = Traduire("Virement international")
            Case ListeModule.ModuleMT101.ValeurModule
                strLibelleFonction = Traduire("Virement MT101")
        End Select
        GestionLogs.GestionLog.InsertLog(strLibelleFonction, GestionLogs.CodeActionLog.INSERTION, GestionLogs.TypeElementLog.BANQUE, "", True, Nothing, True, Nothing, Nothing, Traduire("Création de la banque") & " '" & cbosBanque.Text & "' (BIC : " & txtCodeBic.Text & ") " & Traduire("pour la société") & " " & gstrSocieteSelectionne, True, Nothing, Nothing)

        Return True

    End Function

    ''' <summary>
    ''' Overwrites all six columns of the row identified by intIdBanque, so callers must have set
    ''' that to an existing id first. On success it logs a modification entry and returns True; a 0
    ''' result from ExecuterRequete returns False.
    ''' </summary>
    Private Function ModifierBanque() As Boolean

        Dim strRequete As String
        Dim strLibelleFonction As String

        strRequete = "UPDATE BANQUE SET " &
            "BQE_CODEPAYS='" & TurboDLL.General.TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) & "', " &
            "BQE_NOM='" & cbosBanque.Text.Replace("'", "''") & "', " &
            "BQE_AD1='" & txtAdresseBanque1.Text.Replace("'", "''") & "', " &
            "BQE_AD2='" & txtAdresseBanque2.Text.Replace("'", "''") & "', " &
            "BQE_AD3='" & txtAdresseBanque3.Text.Replace("'", "''") & "', " &
            "BQE_BIC='" & txtCodeBic.Text.Replace("'", "''") & "' " &
            "WHERE " &
                "ID_BANQUE=" & intIdBanque.ToString & ";"

        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleVIRINT.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        strLibelleFonction = ""
        Select Case gstrModuleSelectionne
            Case ListeModule.ModuleVIREUR.ValeurModule
                strLibelleFonction = Traduire("Virement européen")
            Case ListeModule.ModuleVIRINT.ValeurModule
                strLibelleFonction = Traduire("Virement international")
            Case ListeModule.ModuleMT101.ValeurModule
                strLibelleFonction = Traduire("Virement MT101")
        End Select
        GestionLogs.GestionLog.InsertLog(strLibelleFonction, GestionLogs.CodeActionLog.MODIFICATION, GestionLogs.TypeElementLog.BANQUE, "", True, Nothing, True, Nothing, Nothing, Traduire("Modification de la banque") & " '" & cbosBanque.Text & "' (BIC : " & txtCodeBic.Text & ") " & Traduire("de la société") & " " & gstrSocieteSelectionne, True, Nothing, Nothing)

        Return True

    End Function

    ''' <summary>
    ''' Returns True when the data is saved or deliberately left unsaved, and False to keep the form
    ''' open. Rows found by the presence test mean a matching bank exists. In edit mode, the current
    ''' bank is updated only if a field changed. In add mode, the user is asked whether to update
    ''' the existing bank instead. With no match, a new row is inserted.
    ''' </summary>
    Private Function Enregistrer() As Boolean

        If Not VirementsInternationauxTestPresenceBaseBanque(objTableTemp, intIdBanque, cbosBanque.Text) Then
            AlerteAfficherMessage(8124, "", "", "")
            Enregistrer = False
            Exit Function
        End If

        Dim indice As Integer
        Dim dialret As DialogResult

        If objTableTemp.Rows.Count <> 0 Then

            ' The loop stops at the first differing field. If the country or the BIC differs
            ' anywhere, VirementsEuropeensTestEnregistrementBanqueInt must also approve. Example:
            ' only address 2 edited → index 3 differs, indices 1 and 5 match → straight to
            ' ModifierBanque. No difference at all → True without writing.
            If intIdBanque <> -1 Then

                Dim donneesTemp(5) As String
                donneesTemp(0) = cbosBanque.Text
                donneesTemp(1) = cboCodePaysBanque.SelectedValue
                donneesTemp(2) = txtAdresseBanque1.Text
                donneesTemp(3) = txtAdresseBanque2.Text
                donneesTemp(4) = txtAdresseBanque3.Text
                donneesTemp(5) = txtCodeBic.Text

                indice = 0
                For indice = 0 To 5
                    If donnees(indice) <> donneesTemp(indice) Then
                        If donnees(1) <> donneesTemp(1) Or donnees(5) <> donneesTemp(5) Then
                            If Not VirementsEuropeensTestEnregistrementBanqueInt(cboCodePaysBanque.SelectedValue, txtCodeBic.Text, intIdBanque) Then
                                AlerteAfficherMessage(8850, "", "", "")
                                Enregistrer = False
                                Exit Function
                            End If
                        End If
                        Return ModifierBanque()
                    End If
                Next
                Return True

            Else

                ' Yes retargets the save onto the existing bank; No returns True without saving,
                ' so the form closes; any other answer returns False, so the close is cancelled.
                dialret = AlerteAfficherMessage(7304, "", "", "")
                Me.Refresh()

                Select Case dialret
                    Case DialogResult.Yes
                        If Not VirementsEuropeensTestEnregistrementBanqueInt(cboCodePaysBanque.SelectedValue, txtCodeBic.Text, objTableTemp.Rows(0)("ID_BANQUE")) Then
                            AlerteAfficherMessage(8850, "", "", "")
                            Enregistrer = False
                            Exit Function
                        End If
                        ' The unlock of the current id is an argument, so it is evaluated before
                        ' the lock on the existing bank is attempted. Only when the lock succeeds
                        ' does intIdBanque switch to that bank and get overwritten with the form
                        ' values.
                        If BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, objTableTemp.Rows(0)("ID_BANQUE"), 0, gintSocieteSelectionne, -1, BaseDeDonnees.ConnexionDeverrouillerElement(intIdBanque, TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, gintIdUtilisateur), 0, 1) Then
                            intIdBanque = objTableTemp.Rows(0)("ID_BANQUE")
                            Return ModifierBanque()
                        Else
                            AlerteAfficherMessage(8835, "", "", "")
                        End If
                        Return False
                    Case DialogResult.No
                        Return True
                    Case Else
                        Return False
                End Select

            End If

        End If

        ' Reached only when the presence test left no rows.
        Return AjouterBanque()

    End Function

#End Region


#Region " FONCTIONS EvN "

    ''' <summary>
    ''' Enter is turned into Tab through SendKeys, so it moves focus instead of validating. Any
    ''' other key while a control whose base type is named "ComboBox" is active arms the leave
    ''' handler.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then
            SendKeys.Send("{TAB}")
        End If

        If e.KeyCode <> Keys.Enter And e.KeyCode <> Keys.Return Then
            If Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = True
            End If
        End If
    End Sub

    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Const KeyCode_CTRL_C As Integer = 3 ' &H3 (03 dans aide HTML)

        If Asc(e.KeyChar) = KeyCode_CTRL_C Then
            If Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = False ' pour rester sur l'item du combo avant la sélection
            End If
        End If
    End Sub

    ''' <summary>
    ''' Chooses the help anchor from the mode: "#Creer" for a new bank, "#Modifier" when one is
    ''' loaded. The main form then shows the help.
    ''' </summary>
    Private Sub FormBanque_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

        If intIdBanque = -1 Then
            AideMajParametres(gstrNoeudSelectionne, "#Creer", "")
        Else
            AideMajParametres(gstrNoeudSelectionne, "#Modifier", "")
        End If

        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)

    End Sub

    ''' <summary>
    ''' Sets up the button image and tooltip, then picks the domain and fills both combos for the
    ''' current module. Next it either loads the bank passed in or prepares an empty add form.
    ''' Finally it takes the snapshot, re-enables combo events and marks the required labels.
    ''' Unknown module values leave strDomaineApplication unset.
    ''' </summary>
    Private Sub FormBanque_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'IMAGES RESOURCES
        Dim ImageCollection1 As New ImageList
        ImageCollection1.TransparentColor = Color.Transparent
        Dim Resources As System.Resources.ResourceManager = System.Resources.ResourceManager.CreateFileBasedResourceManager("images", My.Application.Info.DirectoryPath, Nothing)
        GeneralAjouterImage("toolbar_rechercher", Resources, ImageCollection1)
        btnListeBanques.ImageList = ImageCollection1
        btnListeBanques.ImageIndex = 0

        'TOOLTIP BOUTON
        BoutonTooltip1.Texte = Traduire("Saisissez le BIC, le libellé de la banque apparaîtra automatiquement si celui-ci n'est pas déjà renseigné.")

        Select Case gstrModuleSelectionne

            Case ListeModule.ModuleVIREUR.ValeurModule

                strDomaineApplication = "EUR"

                VirementsEuropeensRemplirComboPays(objTableCodesPays, cboCodePaysBanque, Nothing, False)
                VirementsInternationauxRemplirComboBanque(objTableCodesBanques, cbosBanque, blnActiverEventCboSelectChanged, True)

                btnListeBanques.ToolTip = "Afficher la liste des banques européennes"

            Case ListeModule.ModuleVIRINT.ValeurModule

                strDomaineApplication = "INT"

                VirementsInternationauxRemplirComboPays(objTableCodesPays, cboCodePaysBanque, Nothing, Nothing, Nothing, False, Nothing, Nothing)
                VirementsInternationauxRemplirComboBanque(objTableCodesBanques, cbosBanque, blnActiverEventCboSelectChanged, True)

                btnListeBanques.ToolTip = "Afficher la liste des banques internationales"

            Case ListeModule.ModuleMT101.ValeurModule

                strDomaineApplication = "INT"

                VirementsInternationauxRemplirComboPays(objTableCodesPays, cboCodePaysBanque, Nothing, Nothing, Nothing, False, Nothing, Nothing)
                VirementsInternationauxRemplirComboBanque(objTableCodesBanques, cbosBanque, blnActiverEventCboSelectChanged, True)

                btnListeBanques.ToolTip = "Afficher la liste des banques MT101"

        End Select

        ' Lowered so that setting cbosBanque.SelectedValue below does not trigger the selection
        ' handler's lock-and-reload.
        blnActiverEventCboSelectChanged = False

        If intIdBanque <> -1 Then
            cbosBanque.SelectedValue = intIdBanque
            RemplirChamps(intIdBanque)
        Else
            Select Case gstrModuleSelectionne
                Case ListeModule.ModuleVIREUR.ValeurModule
                    Me.Text = Traduire("Ajout d'une nouvelle banque européenne")
                Case ListeModule.ModuleVIRINT.ValeurModule
                    Me.Text = Traduire("Ajout d'une nouvelle banque internationale")
                Case ListeModule.ModuleMT101.ValeurModule
                    Me.Text = Traduire("Ajout d'une nouvelle banque MT101")
            End Select
            cboCodePaysBanque.SelectedIndex = -1
            cbosBanque.SelectedIndex = -1
        End If

        ' The snapshot is taken after loading, so closing an unchanged form neither saves nor
        ' warns.
        SauvegarderDonnees()
        blnActiverEventCboSelectChanged = True
        blnActiverEventCboLeave = False

        ' The asterisks follow the rules in TestValidationChamps: for VIRINT and MT101 the BIC is
        ' marked only when IBAN entry is mandatory, while other modules mark both the BIC and the
        ' address.
        If gstrModuleSelectionne = ListeModule.ModuleVIRINT.ValeurModule Or _
            gstrModuleSelectionne = ListeModule.ModuleMT101.ValeurModule Then
            If gblnSaisieIBANObligatoire Then
                lblCodeBic.Text = "Code BIC *"
            End If
        Else
            lblCodeBic.Text = "Code BIC *"
            lblAdresseBanque.Text = "Adresse *"
        End If

        GeneralAfficherForm(Me)

    End Sub

    ''' <summary>
    ''' OK runs validation and Enregistrer; setting e.Cancel keeps the form open on any failure.
    ''' Cancel compares the fields with the snapshot and, if they differ, asks the user; Yes jumps
    ''' back to RestartEnreg to run the same save path as OK.
    ''' </summary>
    Private Sub FormBanque_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        If Me.DialogResult <> DialogResult.OK Then
            GoTo TestAnnulation
        End If

RestartEnreg:
        Dim intResTestValidation As Integer
        intResTestValidation = TestValidationChamps()
        If intResTestValidation = -1 Then
            Exit Sub
        End If
        ' A positive code is displayed and the close is cancelled so the user can correct the
        ' field.
        If intResTestValidation > 0 Then
            AlerteAfficherMessage(intResTestValidation, "", "", "")
            e.Cancel = True
        Else
            If Not Enregistrer() Then
                e.Cancel = True
            Else
                ' The saved id is published to the global selection before the main search panel
                ' is refreshed.
                gintIdElementSelectionne = intIdBanque
                'Rafraîchir la fenetre principale
                RechercheMAJPanelRecherche(False, Nothing, False, True)
                'Si clic sur le bouton "Nouveau", on vide les champs
                If blnNouveau Then
                    ' For "save and new", the combos are refilled so the bank just saved appears.
                    ' The fields are then cleared and re-snapshotted, and the close is cancelled
                    ' so the form stays open for the next entry.
                    Select Case gstrModuleSelectionne
                        Case ListeModule.ModuleVIREUR.ValeurModule
                            VirementsEuropeensRemplirComboPays(objTableCodesPays, cboCodePaysBanque, Nothing, False)
                            VirementsInternationauxRemplirComboBanque(objTableCodesBanques, cbosBanque, blnActiverEventCboSelectChanged, True)
                        Case ListeModule.ModuleVIRINT.ValeurModule, ListeModule.ModuleMT101.ValeurModule
                            VirementsInternationauxRemplirComboPays(objTableCodesPays, cboCodePaysBanque, Nothing, Nothing, Nothing, False, Nothing, Nothing)
                            VirementsInternationauxRemplirComboBanque(objTableCodesBanques, cbosBanque, blnActiverEventCboSelectChanged, True)
                    End Select
                    ViderChamps()
                    SauvegarderDonnees()
                    intIdBanque = -1 ' permet de faire savoir que l'on ajoute une nouvelle banque
                    cbosBanque.Select()
                    e.Cancel = True
                End If
            End If
        End If
        GoTo FinFermeture

TestAnnulation:
        ' Closes for any result other than OK or Cancel are not checked for changes.
        If Me.DialogResult = DialogResult.Cancel Then
            Dim indice As Integer
            Dim intAlerte As Integer = -1

            Dim donneesTemp(5) As String
            donneesTemp(0) = cbosBanque.Text
            donneesTemp(1) = cboCodePaysBanque.SelectedValue
            donneesTemp(2) = txtAdresseBanque1.Text
            donneesTemp(3) = txtAdresseBanque2.Text
            donneesTemp(4) = txtAdresseBanque3.Text
            donneesTemp(5) = txtCodeBic.Text
            indice = 0

            ' The first differing field decides the prompt: 7200 when adding and 7113 when
            ' editing.
            For indice = 0 To 5
                If donnees(indice) <> donneesTemp(indice) Then
                    If intIdBanque = -1 Then
                        intAlerte = 7200
                        Exit For
                    Else
                        intAlerte = 7113
                        Exit For
                    End If
                End If
            Next indice

            If intAlerte <> -1 Then
                Dim resultatDialogue As MsgBoxResult
                resultatDialogue = AlerteAfficherMessage(intAlerte, "", "", "")
                Me.Refresh()
                ' Yes saves through the OK path, No closes and discards the edits, and any other
                ' answer keeps the form open on the bank name.
                Select Case resultatDialogue
                    Case MsgBoxResult.Yes
                        GoTo RestartEnreg
                    Case MsgBoxResult.No
                        GoTo FinFermeture
                    Case Else
                        e.Cancel = True  ' ANNULATION
                        cbosBanque.Focus()
                End Select

            End If
        End If

FinFermeture:
        ' Reset on every path through this label, so a later plain OK closes normally.
        blnNouveau = False

    End Sub

    ''' <summary>
    ''' Only raises the flag; FormBanque_Closing reads it after a successful save.
    ''' </summary>
    Private Sub btnEnrEtNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnrEtNouveau.Click
        blnNouveau = True
    End Sub

    ''' <summary>
    ''' Clears the form and retakes the snapshot without saving. Events are off meanwhile so that
    ''' clearing cbosBanque does not re-enter its handler.
    ''' </summary>
    Private Sub btnNouveau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNouveau.Click
        blnActiverEventCboSelectChanged = False
        ViderChamps()
        SauvegarderDonnees()
        blnActiverEventCboSelectChanged = True
        cbosBanque.Focus()
    End Sub

    ''' <summary>
    ''' Runs only while events are enabled. And binds tighter than Or, so the "new" case is (at
    ''' least 2 items and the last one selected) or no selection; with 5 items, index 4 clears the
    ''' form. Any other pick locks the new id and unlocks the current one in one call, then loads
    ''' it. A refused lock or a failed load puts the combo back on the previous bank.
    ''' </summary>
    Private Sub cbosBanque_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosBanque.SelectedIndexChanged
        If blnActiverEventCboSelectChanged Then
            blnActiverEventCboLeave = False

            If cbosBanque.Items.Count >= 2 And cbosBanque.SelectedIndex = cbosBanque.Items.Count - 1 Or cbosBanque.SelectedIndex = -1 Then
                ' nouveau
                ViderChamps()
                SauvegarderDonnees()
            Else
                ' Charger la banque sélectionnée
                blnModifAutorisee = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, cbosBanque.SelectedValue, intIdBanque, 0, 0, gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, -1, 1)
                If blnModifAutorisee Then
                    ViderChamps(False)
                    Dim intResRemplissage As Integer
                    intResRemplissage = RemplirChamps(cbosBanque.SelectedValue)
                    ' The Integer result is used as a Boolean: 1 counts as success and 0 as
                    ' failure.
                    If intResRemplissage Then
                        SauvegarderDonnees()
                        GoTo FinSelection
                    Else
                        ' The load failed, so the same lock call is repeated with the two ids
                        ' swapped to hand the lock back to the previous bank.
                        blnModifAutorisee = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, intIdBanque, cbosBanque.SelectedValue, 0, 0, gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, -1, 1)
                    End If
                Else
                    AlerteAfficherMessage(8608, "", "", "")
                End If
                blnActiverEventCboSelectChanged = False
                cbosBanque.SelectedValue = intIdBanque
                If intIdBanque = -1 Then cbosBanque.ResetText()
                blnActiverEventCboSelectChanged = True

            End If
FinSelection:
            ' Moves the caret to the end of the text so typing continues after the chosen name.
            If cbosBanque.Focused Then
                cbosBanque.SelectionStart = cbosBanque.Text.Length
            End If
        End If

    End Sub

    ''' <summary>
    ''' Acts only after the user typed in the combo. Empty text or "Nouveau....." clears the form,
    ''' except when the text is empty and blnMajBanque is False. Any other text clears every field
    ''' except the combo, as long as blnMajBanque is True.
    ''' </summary>
    Private Sub cbosBanque_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosBanque.Leave
        If blnActiverEventCboLeave Then
            blnActiverEventCboLeave = False
            If cbosBanque.Text = "" Or _
                cbosBanque.Text = "Nouveau....." Then
                If cbosBanque.Text = "" And Not blnMajBanque Then
                    Exit Sub
                End If

                ' nouveau
                ViderChamps()
                SauvegarderDonnees()
            ElseIf blnMajBanque Then
                ' Charger la banque sélectionnée
                ViderChamps(False)
                SauvegarderDonnees()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A BIC whose characters 9 to 11 are "XXX" in any case is cut to its first 8 characters for
    ''' the lookup only; for example "ABCDEFGHXXX" becomes "ABCDEFGH". The text box keeps the full
    ''' value, which is then checked by GeneralTestCodeBic.
    ''' </summary>
    Private Sub txtCodeBic_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodeBic.Leave

        Dim strCodeBic As String = txtCodeBic.Text

        If Mid(strCodeBic.ToUpper, 9, 3) = "XXX" Then
            strCodeBic = Mid(strCodeBic, 1, 8)
        End If

        GeneralRecupererBanqueInt(strDomaineApplication, strCodeBic, objTableCodesBanques, strLibelleBanqueInitial, cbosBanque, txtAdresseBanque1, txtAdresseBanque2, txtAdresseBanque3, cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, True, Nothing, Nothing)

        GeneralTestCodeBic(strDomaineApplication, txtCodeBic, ErrorProvider1)

    End Sub

    ''' <summary>
    ''' Opens FormChoixBanque, filtered on the selected country when there is one, and reads the
    ''' chosen BIC from its Tag. The id is reset to -1 before GeneralRecupererBanqueInt fills the
    ''' fields from that BIC. The dialog is disposed on every path.
    ''' </summary>
    Private Sub btnListeBanques_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListeBanques.Click

        Dim frmBanque As FormChoixBanque
        Dim strPays As String = TurboDLL.General.TransformeCStr(cboCodePaysBanque.SelectedValue, False, True)

        If strPays <> "" Then
            frmBanque = New FormChoixBanque(strDomaineApplication, cboCodePaysBanque.SelectedValue)
        Else
            frmBanque = New FormChoixBanque(strDomaineApplication, Nothing)
        End If

        frmBanque.ShowDialog()

        If frmBanque.Tag <> "" Then
            txtCodeBic.Text = frmBanque.Tag
            intIdBanque = -1
            GeneralRecupererBanqueInt(strDomaineApplication, txtCodeBic.Text, objTableCodesBanques, strLibelleBanqueInitial, cbosBanque, txtAdresseBanque1, txtAdresseBanque2, txtAdresseBanque3, cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, False, Nothing, Nothing)
            GeneralTestCodeBic(strDomaineApplication, txtCodeBic, ErrorProvider1)
            strLibelleBanqueInitial = Nothing
        End If
        frmBanque.Dispose()
        cbosBanque.Select()

    End Sub

    ''' <summary>
    ''' For VIRINT and MT101, the asterisk marks whichever of the BIC or the address is needed. A
    ''' BIC present stars the BIC; both empty stars the address. An empty BIC with an address
    ''' present leaves both labels as they were.
    ''' </summary>
    Private Sub txtCodeBic_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodeBic.TextChanged
        If gstrModuleSelectionne = ListeModule.ModuleVIRINT.ValeurModule Or _
            gstrModuleSelectionne = ListeModule.ModuleMT101.ValeurModule Then
            If txtCodeBic.Text.Length > 0 Then
                lblCodeBic.Text = "Code BIC *"
                lblAdresseBanque.Text = "Adresse"
            Else
                If txtAdresseBanque1.Text = "" Then
                    lblAdresseBanque.Text = "Adresse *"
                    lblCodeBic.Text = "Code BIC"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same label rules as txtCodeBic_TextChanged, so the labels stay in step whichever of the two
    ''' fields is edited.
    ''' </summary>
    Private Sub txtAdresseBanque1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdresseBanque1.TextChanged
        If gstrModuleSelectionne = ListeModule.ModuleVIRINT.ValeurModule Or _
            gstrModuleSelectionne = ListeModule.ModuleMT101.ValeurModule Then
            If txtCodeBic.Text.Length > 0 Then
                lblCodeBic.Text = "Code BIC *"
                lblAdresseBanque.Text = "Adresse"
            Else
                If txtAdresseBanque1.Text = "" Then
                    lblAdresseBanque.Text = "Adresse *"
                    lblCodeBic.Text = "Code BIC"
                End If
            End If
        End If
    End Sub

#End Region


End Class
