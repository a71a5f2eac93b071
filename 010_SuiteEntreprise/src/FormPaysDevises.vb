Public Class FormPaysDevises

    Dim objTableDevises As New DataTable
    ''' <summary>
    ''' Every query below overwrites this table. TestEnregistrerDevise reads the rows that
    ''' TestPresenceBaseDevise has just left here, so no other query may run between those two
    ''' calls.
    ''' </summary>
    Dim objTableTemp As New DataTable

    ''' <summary>
    ''' Snapshot taken at the last load or save, in this order: country name, country ISO, currency
    ''' name, currency ISO, decimals, rate. Closing compares all six entries; TestEnregistrerDevise
    ''' compares entries 2 to 5.
    ''' </summary>
    Dim donnees() As String = {"", "", "", "", "", ""}
    ''' <summary>
    ''' -1 means no record: a new country here, and no selected currency on the next line.
    ''' </summary>
    Dim intIdPays As Integer = -1
    Dim intIdDevise As Integer = -1

    Dim blnNouveau As Boolean = False
    Dim blnModifAutorisee As Boolean = True

    ''' <summary>
    ''' These flags suppress the combo handlers while the code changes the combo itself. The Leave
    ''' handler acts only after a keystroke has armed it.
    ''' </summary>
    Dim blnActiverEventCboLeave As Boolean = False
    Dim blnActiverEventCboSelectChanged As Boolean = False

#Region "Déclarations"

    Public Sub New(Optional ByRef blnModif As Boolean = False)
        MyBase.New()
        InitializeComponent()
        ' The selected global ID is read only in edit mode. Otherwise intIdPays stays -1, which
        ' means a new country.
        If blnModif = True Then intIdPays = gintIdElementSelectionne
        Me.Icon = IconeSuiteEntreprise
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    Private Sub SauvegarderDonnees()
        donnees = {txtIntitulePays.Text, txtIsoPays.Text, cbosIntituleDevise.Text, _
                   txtIsoDevise.Text, txtDecimales.Text, txtCours.Text}
    End Sub

    ''' <summary>
    ''' Returns the message code of the first failing check, after moving focus to that field.
    ''' Returns 0 when every check passes.
    ''' </summary>
    Private Function TestValidationChamps() As Integer


        If txtIntitulePays.Text = "" Then
            txtIntitulePays.Focus()
            Return 5336 ' Le champ 'Intitulé ' est vide.        
        End If

        If txtIsoPays.Text = "" Then
            txtIsoPays.Focus()
            Return 5337 ' Le champ 'Code Iso' est vide.
        End If


        If cbosIntituleDevise.Text = "" Then
            cbosIntituleDevise.Focus()
            Return 5338 ' Le champ 'Intitulé' est vide.
        End If

        If txtIsoDevise.Text = "" Then
            txtIsoDevise.Focus()
            Return 5339 ' Le champ 'Code Iso' est vide.
        End If


        If txtDecimales.Text = "" Then
            txtDecimales.Focus()
            Return 5340 ' Le champ 'Décimales' est vide.
        End If


        If txtCours.Text = "" Then
            txtCours.Focus()
            Return 5341 ' Le champ 'Cours' est vide.
        End If

        ' The name is only checked when adding. In edit mode the name field is read-only.
        If intIdPays = -1 Then
            If TestPresenceBasePays() = True Then
                txtIntitulePays.Focus()
                Return 5720  ' Le nom du pays a déjà été saisie dans une autre fiche.
            End If
        End If

        ' The record being edited is excluded by its ID. When adding, intIdPays is -1, so every
        ' row is checked.
        If TestPresenceBaseIsoPays() = True Then
            txtIsoPays.Focus()
            Return 5721  ' ce code iso du pays a déjà été saisie dans une autre fiche.
        End If

        ' The currency held in intIdDevise is excluded, so keeping its own ISO code is not
        ' reported as a duplicate.
        If TestPresenceBaseIsoDevise() = True Then
            txtIsoDevise.Focus()
            Return 5722  ' le code iso de la devise a déjà été saisie dans une autre fiche.
        End If

        ' False converts to 0, which the Closing handler reads as "all checks passed".
        Return False

    End Function

    Private Sub ViderChamps()
        intIdPays = -1
        txtIntitulePays.ResetText()
        txtIsoPays.ResetText()
        ViderChampsDevise()
    End Sub

    Private Sub ViderChampsDevise(Optional ByVal blnViderCombo As Boolean = True)
        If blnViderCombo = True Then
            intIdDevise = -1
            ' Clearing the selection must not run the selection handler, which would lock or
            ' release a currency.
            blnActiverEventCboSelectChanged = False
            cbosIntituleDevise.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosIntituleDevise.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosIntituleDevise.ResetText()
        End If

        txtIsoDevise.ResetText()
        txtDecimales.ResetText()

        txtCours.ResetText()

    End Sub

    Private Sub RemplirComboDevise()
        blnActiverEventCboSelectChanged = False
        Dim strRequete As String

        strRequete = "SELECT ID_DEVISE, DEV_ISO_DEVISE , DEV_INTITULE_DEVISE, DEV_DECIMALE, DEV_TaUX " & _
                    "FROM DEVISE ORDER BY DEV_INTITULE_DEVISE;"

        objTableDevises = Nothing
        objTableDevises = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)
        If objTableDevises IsNot Nothing AndAlso objTableDevises.Rows.Count <> 0 Then
            Dim drNouveau As DataRow
            drNouveau = objTableDevises.NewRow
            ' The sentinel row goes at the end with ID 0. The selection handler finds it by its
            ' position, not by its ID.
            drNouveau.Item("ID_DEVISE") = "0"
            drNouveau.Item("DEV_INTITULE_DEVISE") = "Nouveau....."
            objTableDevises.Rows.Add(drNouveau)
        End If
        If objTableDevises IsNot Nothing Then
            cbosIntituleDevise.DataSource = Nothing
            cbosIntituleDevise.DataSource = objTableDevises
            cbosIntituleDevise.DisplayMember = "DEV_INTITULE_DEVISE".ToUpper
            cbosIntituleDevise.ValueMember = "ID_DEVISE"
        End If
        ' Selection events are left disabled on purpose. Load re-enables them only after the
        ' fields are filled and the snapshot is taken.
        blnActiverEventCboSelectChanged = False
    End Sub

    Private Function RemplirChamps() As Integer
        Dim intResult As Integer = 0
        Dim drLigne As DataRow


        Dim strRequete As String = "SELECT * FROM PAYS WHERE ID_PAYS = " & intIdPays & ";"

        objTableTemp = Nothing
        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)


        If objTableTemp Is Nothing Then
            Return False
        End If

        If objTableTemp.Rows.Count = 0 Then
            Alerte1.AlerteAfficherMessage(8104, "", "", "")
            Return False
        End If


        Me.Text = TurboDLL.General.Traduire("Modification d'un pays")
        drLigne = objTableTemp.Rows(0)
        If drLigne.Item("DEV_INTITULE_PAYS") IsNot System.DBNull.Value Then
            txtIntitulePays.Text = CStr(drLigne.Item("DEV_INTITULE_PAYS"))
        End If

        If drLigne.Item("DEV_ISO_PAYS") IsNot System.DBNull.Value Then
            txtIsoPays.Text = CStr(drLigne.Item("DEV_ISO_PAYS"))
        End If

        If drLigne.Item("ID_DEVISE") IsNot System.DBNull.Value Then
            ' Events are still disabled here, so setting the value neither locks nor reloads
            ' anything. RemplirChampsDevise then reads the currency row itself.
            cbosIntituleDevise.SelectedValue = drLigne.Item("ID_DEVISE")
        End If

        intResult = RemplirChampsDevise()

        Return (intResult)

    End Function

    Private Function RemplirChampsDevise() As Integer

        Dim intResult As Integer = 0

        Dim drLigne As DataRow

        ' The combo is bound to objTableDevises in the same order, so SelectedIndex is also the
        ' row index in the table.
        drLigne = objTableDevises.Rows(cbosIntituleDevise.SelectedIndex)
        Try
            intIdDevise = CInt(drLigne.Item("ID_DEVISE"))
        Catch ex As Exception
            Alerte1.AlerteAfficherMessage(8104, "", "", "")
            Return False
        End Try

        If drLigne.Item("DEV_ISO_DEVISE") IsNot System.DBNull.Value Then
            txtIsoDevise.Text = CStr(drLigne.Item("DEV_ISO_DEVISE"))
        End If


        If drLigne.Item("DEV_DECIMALE") IsNot System.DBNull.Value Then
            txtDecimales.Text = CStr(drLigne.Item("DEV_DECIMALE"))
        End If

        If drLigne.Item("DEV_TAUX") IsNot System.DBNull.Value Then
            txtCours.Text = CStr(drLigne.Item("DEV_TAUX"))
        End If

        ' The rate is expressed against the euro, so it cannot be edited for the euro itself. The
        ' combo forces upper case, which is why the comparison uses "EURO".
        If cbosIntituleDevise.Text = "EURO" Then
            txtCours.ReadOnlyTexte = True
        Else
            txtCours.ReadOnlyTexte = False
        End If

        intResult = 1

        Return (intResult)

    End Function

#End Region

#Region "Test/Enregistrement"

    Private Function TestPresenceBasePays() As Boolean
        Dim strRequete As String


        strRequete = "SELECT ID_PAYS FROM PAYS WHERE DEV_INTITULE_PAYS = '" & Replace(txtIntitulePays.Text, "'", "''") & "'; "

        objTableTemp = Nothing
        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing) 'Utilisation d'une fonction publique, pour executer une requete quelconque sur la base qui retourne un datatable, avec une erreur de table inexistante.

        If objTableTemp Is Nothing Then ' Si une erreur a été satisfaite...
            ' A failed query counts as a duplicate, so the save is refused rather than risking a
            ' duplicate record.
            Return True
        End If

        If objTableTemp.Rows.Count > 0 Then
            'Il existe une fiche pays avec le nom renseigné.
            Return True
        End If

        Return False

    End Function

    Private Function TestPresenceBaseIsoPays() As Boolean
        Dim strRequete As String

        strRequete = "SELECT ID_PAYS FROM PAYS WHERE DEV_ISO_PAYS = '" & Replace(txtIsoPays.Text, "'", "''") & "' AND ID_PAYS <> " & intIdPays & "; "

        objTableTemp = Nothing
        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing) 'Utilisation d'une fonction publique, pour executer une requete quelconque sur la base qui retourne un datatable, avec une erreur de table inexistante.

        If objTableTemp Is Nothing Then ' Si une erreur a été satisfaite...
            Return True
        End If

        If objTableTemp.Rows.Count > 0 Then
            'Il existe une fiche pays avec le code iso renseigné.
            Return True

        End If

        Return False

    End Function

    Private Function TestPresenceBaseDevise() As Boolean
        Dim strRequete As String


        strRequete = "SELECT * FROM DEVISE WHERE DEV_INTITULE_DEVISE = '" & Replace(cbosIntituleDevise.Text, "'", "''") & "'; "

        objTableTemp = Nothing
        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing) 'Utilisation d'une fonction publique, pour executer une requete quelconque sur la base qui retourne un datatable, avec une erreur de table inexistante.

        If objTableTemp Is Nothing Then ' Si une erreur a été satisfaite...
            ' Returns False only when the query itself fails. Otherwise it returns True even when
            ' no row matches, and the caller decides between insert and update from
            ' objTableTemp.Rows.Count.
            Return False
        End If

        Return True

    End Function

    Private Function TestPresenceBaseIsoDevise() As Boolean
        Dim strRequete As String

        strRequete = "SELECT ID_DEVISE FROM DEVISE WHERE DEV_ISO_DEVISE = '" & Replace(txtIsoDevise.Text, "'", "''") & "' AND ID_DEVISE <> " & intIdDevise & "; "

        objTableTemp = Nothing
        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)

        If objTableTemp Is Nothing Then ' Si une erreur a été satisfaite...
            Return True
        End If

        If objTableTemp.Rows.Count > 0 Then
            'Il existe une fiche devise avec la meme devise renseignée.
            Return True

        End If

        Return False

    End Function

    Private Function AjouterDevise() As Boolean

        Dim strRequete As String
        Dim strRequeteLastId As String

        strRequete = "INSERT INTO DEVISE ( DEV_INTITULE_DEVISE, DEV_ISO_DEVISE, DEV_BDF_DEVISE, DEV_DECIMALE, DEV_TAUX ) " & _
        "VALUES ( '" & Replace(cbosIntituleDevise.Text, "'", "''") & "', '" & Replace(txtIsoDevise.Text, "'", "''") & "', '', " & txtDecimales.getNombre & ", " & txtCours.getNombre & " );"

        If TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, TurboDLL.BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, True, -1, Nothing) = False Then
            Return False
        End If

        ' The new ID is read back by name, highest ID first, and the top row is taken as the row
        ' just inserted.
        strRequeteLastId = "SELECT ID_DEVISE from DEVISE WHERE DEV_INTITULE_DEVISE = '" & Replace(cbosIntituleDevise.Text, "'", "''") & "' ORDER BY ID_DEVISE DESC;"

        objTableTemp = Nothing
        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteLastId, TurboDLL.BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing) 'Utilisation d'une fonction publique, pour executer une requete quelconque sur la base qui retourne un datatable, avec une erreur de table inexistante.


        If objTableTemp Is Nothing Then ' Si une erreur a été satisfaite...
            Return False
        End If

        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If

        intIdDevise = CInt(objTableTemp.Rows(0).Item("ID_DEVISE"))

        Return True

    End Function

    Private Function ModifierDevise() As Boolean

        Dim strRequete As String

        strRequete = "UPDATE DEVISE SET DEV_INTITULE_DEVISE='" & Replace(cbosIntituleDevise.Text, "'", "''") & "', DEV_ISO_DEVISE='" & Replace(txtIsoDevise.Text, "'", "''") & "', DEV_BDF_DEVISE='', " & _
                     "DEV_DECIMALE= " & txtDecimales.getNombre & ", DEV_TAUX= " & txtCours.getNombre & " WHERE ID_DEVISE=" & intIdDevise & ";"
        If TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, TurboDLL.BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, True, -1, Nothing) = False Then
            Return False
        End If


        Return True

    End Function

    Private Function AjouterPays() As Boolean

        Dim strRequete As String
        Dim strRequeteLastId As String

        strRequete = "INSERT INTO PAYS ( DEV_INTITULE_PAYS, DEV_ISO_PAYS, DEV_BDF_PAYS, ID_DEVISE ) " & _
        "VALUES ( '" & Replace(txtIntitulePays.Text, "'", "''") & "', '" & Replace(txtIsoPays.Text, "'", "''") & "', '', " & intIdDevise & " );"


        If TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, TurboDLL.BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, True, -1, Nothing) = False Then
            Return False
        End If

        ' Same read-back as for the currency: the highest ID carrying this name is taken as the
        ' new country.
        strRequeteLastId = "SELECT ID_PAYS from PAYS WHERE DEv_INTITULE_PAYS = '" & Replace(txtIntitulePays.Text, "'", "''") & "' ORDER BY ID_PAYS DESC;"


        objTableTemp = Nothing
        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteLastId, TurboDLL.BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing) 'Utilisation d'une fonction publique, pour executer une requete quelconque sur la base qui retourne un datatable, avec une erreur de table inexistante.


        If objTableTemp Is Nothing Then ' Si une erreur a été satisfaite...
            Return False
        End If

        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If

        intIdPays = CInt(objTableTemp.Rows(0).Item("ID_PAYS"))

        Return True

    End Function

    Private Function ModifierPays() As Boolean

        Dim strRequete As String

        strRequete = "UPDATE PAYS SET DEV_INTITULE_PAYS='" & Replace(txtIntitulePays.Text, "'", "''") & "', DEV_ISO_PAYS='" & Replace(txtIsoPays.Text, "'", "''") & "', DEV_BDF_PAYS='', ID_DEVISE=" & _
                     intIdDevise & " WHERE ID_PAYS=" & intIdPays & ";"
        If TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, TurboDLL.BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, True, -1, Nothing) = False Then
            Return False
        End If


        Return True

    End Function

    Private Function Enregistrer() As Boolean
        Dim blnOk As Boolean = True
        Dim intIdDeviseSauvegarde As Integer
        Dim intIdPaysSauvegarde As Integer = intIdPays
        Dim intOperation As Integer = 0

        intIdDeviseSauvegarde = intIdDevise

        ' Operation codes are 0 = currency unchanged, 1 = update, 2 = insert and 3 = abort the
        ' save.
        intOperation = TestEnregistrerDevise()

        If intOperation = 3 Then 'utilisateur a annulé
            ' TestEnregistrerDevise may have overwritten intIdDevise before the user declined, so
            ' the ID held on entry is restored.
            intIdDevise = intIdDeviseSauvegarde
            Return False
        End If

        If intOperation = 1 Then 'modif
            blnOk = ModifierDevise()
        ElseIf intOperation = 2 Then 'ajout
            blnOk = AjouterDevise()
        End If

        If Not blnOk Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' The currency is saved first so that intIdDevise holds the ID the country row must point
        ' to.
        If intIdPays <> -1 Then
            blnOk = ModifierPays()
        Else
            blnOk = AjouterPays()
        End If

        If Not blnOk Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        Return blnOk

    End Function

    Private Function TestEnregistrerDevise() As Integer
        Dim blnBouclage As Boolean

        'ajout: on vérifie qu'il n'y a pas déjà cette devise

        blnBouclage = TestPresenceBaseDevise()

        If blnBouclage Then
            If objTableTemp.Rows.Count = 0 Then
                'ajout de la devise
                Return 2
            ElseIf intIdDevise <> -1 Then

                ' une fiche devise est selectionnée

                Dim donneesDevise() As String = {txtIntitulePays.Text, txtIsoPays.Text, cbosIntituleDevise.Text, txtIsoDevise.Text, txtDecimales.Text, txtCours.Text}
                Dim blnModif As Boolean = False
                Dim i As Integer = 0
                ' Only indexes 2 to 5, the currency fields, are compared with the snapshot.
                ' Setting i to 5 ends the loop at the next step.
                For i = 2 To 5
                    If donnees(i) <> donneesDevise(i) Then
                        ' Il y a des modifications apportées à la devise.
                        blnModif = True
                        i = 5
                    End If
                Next i

                If blnModif Then
                    If Alerte1.AlerteAfficherMessage(6525, "", "", "") = MsgBoxResult.No Then
                        'utilisateur a décliné la proposition de modification
                        Return 3
                    Else
                        'utilisateur a confirmé la proposition de modification
                        Return 1
                    End If
                Else
                    'pas de modif
                    Return 0
                End If

            Else
                ' A currency with this name exists but none is selected in the combo (intIdDevise
                ' = -1). If the user confirms, the first matching row's ID is adopted and that
                ' currency is updated instead of being duplicated.
                If Alerte1.AlerteAfficherMessage(6525, "", "", "") = MsgBoxResult.No Then
                    'utilisateur a décliné la proposition de modification
                    Return 3
                Else
                    'utilisateur a confirmé la proposition de modification

                    intIdDevise = CInt(objTableTemp.Rows(0).Item("ID_DEVISE"))
                    Return 1
                End If

            End If
        Else
            ' A failed lookup is reported with message 8124 and aborts the save as if the user had
            ' declined.
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return 3
        End If

        Return 0
    End Function

#End Region

#Region "Evènements"

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then
            ' Enter moves focus to the next field, as Tab does.
            SendKeys.Send("{TAB}")
        End If

        If e.KeyCode <> Keys.Enter And e.KeyCode <> Keys.Return Then
            ' Any key other than Enter typed in a control whose direct base type is named ComboBox
            ' arms the Leave handler.
            If Me.ActiveControl.GetType().BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = True
            End If
        End If


    End Sub

    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        ' Ctrl+C arrives as character 3. Copying is not an edit, so the Leave handler is disarmed.
        If Asc(e.KeyChar) = 3 Then ' 3 est le code Ascii d'un ctrl + C Copy de la combo.
            If Me.ActiveControl.GetType().BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = False
            End If
        End If


    End Sub

    Private Sub FormPaysDevise_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested

        If intIdPays = -1 Then
            AideMajParametres(gstrNoeudSelectionne, "#Creer", "")
        Else
            AideMajParametres(gstrNoeudSelectionne, "#Modifier", "")
        End If

        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)

    End Sub

    Private Sub FormPaysDevise_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        RemplirComboDevise()

        ' In edit mode the name cannot change, and "save and new" is hidden.
        If intIdPays <> -1 Then
            Me.Text = TurboDLL.General.Traduire("Modification d'un pays")
            RemplirChamps()
            txtIntitulePays.ReadOnlyTexte = True
            btnEnrEtNouveau.Visible = False
        Else
            Me.Text = TurboDLL.General.Traduire("Ajout d'un nouveau pays")
            blnActiverEventCboSelectChanged = False
            cbosIntituleDevise.SelectedIndex = -1
        End If

        'je sauvegarde les données des champs
        SauvegarderDonnees()
        ' Events are enabled only now, so filling the fields in edit mode triggered no lock and no
        ' reload.
        blnActiverEventCboSelectChanged = True
        blnActiverEventCboLeave = False


        ' The indicative-rate warning is shown only when gintCoursDevise is 1.
        If General.gintCoursDevise = 1 Then
            LblWarning.Text = "Cours en Euros réalisé à partir du 'COURS FIXING' et à utiliser à titre indicatif."
        Else
            LblWarning.Text = ""
        End If

        General.GeneralAfficherForm(Me)

    End Sub

    Private Sub FormPaysDevise_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then  ' L'utilisateur a cliqué su le bouton Enregistrer, ou le processus a été lancé par le système:.

EnregistrementsAutorise:

            Dim resultValidation As Integer

            resultValidation = TestValidationChamps() ' Vérification du champ obligatoire.

            If resultValidation = -1 Then
                Exit Sub
            ElseIf resultValidation > 0 Then  ' Erreur si retourne un code de message
                Alerte1.AlerteAfficherMessage(resultValidation, "", "", "")
                e.Cancel = True
            Else
                If Enregistrer() = False Then
                    e.Cancel = True
                Else
                    ' The saved ID is published before the search panel is refreshed.
                    gintIdElementSelectionne = intIdPays
                    RechercheMAJPanelRecherche(False, Nothing, False, True)

                    ' For "save and new", the fields are cleared and a new snapshot is taken.
                    ' Cancelling the close keeps the dialog open for the next entry.
                    If blnNouveau = True Then
                        ViderChamps()
                        SauvegarderDonnees()
                        intIdPays = -1
                        e.Cancel = True
                    End If
                End If
            End If
        ElseIf Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            ' Bouton Quitter a était cliqué par l'utilisateur.
            'ou modal est fermée par le système.

            Dim intIdErreur As Integer = -1
            Dim resultComp As Integer
            Dim donneesTest() As String = {txtIntitulePays.Text, txtIsoPays.Text, cbosIntituleDevise.Text, _
                                           txtIsoDevise.Text, txtDecimales.Text, txtCours.Text}
            ' on vérifie que les champs non sauvegardés ont été modifiés.
            For resultComp = 0 To 5
                If donnees(resultComp) <> donneesTest(resultComp) Then
                    'des modifications non sauvegardés ont été apportées.
                    If intIdPays = -1 Then
                        ' Module ajout
                        intIdErreur = 7200
                    Else
                        ' 7200 is the prompt for an unsaved new country and 7113 for an edited
                        ' one.
                        intIdErreur = 7113
                    End If
                    Exit For
                End If
            Next resultComp


            If intIdErreur <> -1 Then ' Quitter sans enregistrer ?

                Dim Rep As MsgBoxResult
                Rep = Alerte1.AlerteAfficherMessage(intIdErreur, "", "", "")
                Me.Refresh()

                Select Case Rep

                    Case Microsoft.VisualBasic.MsgBoxResult.Yes ' Oui , l'utilisateur veut enregistrer les modif avant de quitter.
                        ' Yes reruns validation and save. If either fails, the close is cancelled.
                        GoTo EnregistrementsAutorise

                    Case Microsoft.VisualBasic.MsgBoxResult.No ' Non l'utilisateur ne veut pas enregistrer les modif avant de quitter.
                        'rien ne se passe.
                    Case Else 'contient le résultat Cancel, l'utilisateur ne veut pas quitter la fiche,

                        ' Any answer other than Yes or No keeps the form open.
                        e.Cancel = True

                        txtIntitulePays.Focus()

                End Select


            End If
        End If

        ' The flag is reset on every close attempt, so a later plain Save is not treated as "save
        ' and new".
        blnNouveau = False


    End Sub

    Private Sub btnEnrEtNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnrEtNouveau.Click

        ' Click runs before the OK result closes the form, so the Closing handler sees this flag.
        blnNouveau = True

    End Sub

#Region "Combo de devise"

    Private Sub cbosIntituleDevise_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosIntituleDevise.SelectedIndexChanged

        'procédure exécutée lors d'un changement dans le combo devise
        If blnActiverEventCboSelectChanged = True Then

            blnActiverEventCboLeave = False
            ' RemplirComboDevise appends the "Nouveau....." row last, so the last index means a
            ' new currency. With fewer than 2 items, that sentinel is either missing or the only
            ' item.
            If (cbosIntituleDevise.Items.Count >= 2 And cbosIntituleDevise.SelectedIndex = cbosIntituleDevise.Items.Count - 1) Or (cbosIntituleDevise.SelectedIndex = -1) Then ' Si nouveau est sélectionné ou rien n'est sélectionné

                'VIDER LES CHAMPS ET SAUVEGARDER CES DONNEES
                ViderChampsDevise()
                'je sauvegarde les données des champs
                SauvegarderDonnees()
            Else

                'un élément existant est sélectionné 
                'on vérifie s'il est modifiable:

                blnModifAutorisee = TurboDLL.BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, cbosIntituleDevise.SelectedValue, intIdDevise, 0, 0, gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_DEVISE, -1, -1)

                ' The call above passes the newly selected value first and the currently held
                ' intIdDevise second. The recovery call below swaps those two IDs. A False result
                ' means the user cannot use the selected currency.
                If blnModifAutorisee Then

                    'la fiche est accessible, on peut la sélectionner 
                    ViderChampsDevise(False)
                    'remplir les champs en fonction de l'élément sélectionné
                    Dim intResult As Integer
                    ' RemplirChampsDevise sets intIdDevise from the row. It returns 1 on success
                    ' and 0 when the ID cannot be read.
                    intResult = RemplirChampsDevise()
                    If intResult <> 0 Then
                        'je sauvegarde les données des champs
                        SauvegarderDonnees()
                        ' Skips the restore block, because the new selection has loaded.
                        GoTo FinSelection
                    Else

                        'la fiche nouvelle fiche n'a pas pu etre chargée, 
                        'il faut dévérouiller l'ancienne
                        blnModifAutorisee = TurboDLL.BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, intIdDevise, cbosIntituleDevise.SelectedValue, 0, 0, gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_DEVISE, -1, -1)
                    End If
                Else

                    'l'utilisateur n'a pas accès à la fiche, on reviens à l'element d'origine
                    Alerte1.AlerteAfficherMessage(8610, "", "", "")

                End If

                ' On any failure, the currency held before is reselected with this handler
                ' disabled so the lock logic does not run again. With -1 nothing matches, so the
                ' leftover text is cleared.
                blnActiverEventCboSelectChanged = False
                cbosIntituleDevise.SelectedValue = intIdDevise
                If intIdDevise = -1 Then
                    cbosIntituleDevise.ResetText()
                End If
                blnActiverEventCboSelectChanged = True


                cbosIntituleDevise.Focus()
            End If

FinSelection:
            If cbosIntituleDevise.Focused = True Then

                ' Puts the caret at the end of the text after a programmatic selection.
                cbosIntituleDevise.SelectionStart = cbosIntituleDevise.Text.Length
            End If
        End If

    End Sub

    Private Sub cbosIntituleDevise_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosIntituleDevise.Leave

        'procédure exécutée lorsque le focus est enlevé du combo devise
        If blnActiverEventCboLeave = True Then

            blnActiverEventCboLeave = False
            ' Empty text or the sentinel text clears all currency fields. Otherwise the typed name
            ' is kept and the other currency fields are cleared. In both cases the snapshot is
            ' retaken, so these changes do not count as unsaved on close.
            If cbosIntituleDevise.Text = "" Or cbosIntituleDevise.Text = "Nouveau....." Then

                'VIDER LES CHAMPS ET SAUVEGARDER CES DONNEES
                ViderChampsDevise()
                'je sauvegarde les données des champs
                SauvegarderDonnees()
            Else
                'VIDER LES CHAMPS ET SAUVEGARDER CES DONNEES 
                ViderChampsDevise(False)
                'je sauvegarde les données des champs
                SauvegarderDonnees()

            End If
        End If

    End Sub

#End Region

#End Region

End Class
