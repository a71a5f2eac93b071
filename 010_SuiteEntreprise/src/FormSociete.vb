' Shows and edits one company record and its optional contact in a form, reading and writing the
' SOCIETE and CONTACT tables through string-built SQL. On load the form fills the contact combo,
' loads the company when in edit mode, and then snapshots the field values into two arrays.
' Closing with OK runs field validation, then Enregistrer saves the contact first so that its ID
' can be written into the company row. Closing with Cancel compares the fields with the snapshots
' and asks the user what to do. The two flag fields stop the contact combo's SelectedIndexChanged
' and Leave handlers from reacting to programmatic changes. Queries share the objTableTemp field,
' so each caller reads it right after its own query.
Imports DevExpress.XtraEditors.Repository
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.GestionLogs
Imports TurboDLL.AccesModules.ListeModule
Public Class FormSociete
    Private objTableTemp As DataTable = New DataTable
    Private objTablePays As DataTable = New DataTable
    ''' <summary>
    ''' Bound to cbosContact. The rows are all contacts sorted by name, plus a trailing
    ''' "Nouveau....." row with ID 0 when at least one contact exists, so combo indexes equal row
    ''' indexes.
    ''' </summary>
    Private objTableContact As DataTable = New DataTable
    ''' <summary>
    ''' Snapshot of the seven company fields in a fixed order (name, address 1, address 2, postal
    ''' code, city, SIRET, contact name). TestModificationSociete compares against it, and
    ''' ModifierSociete uses index 0 as the previous company name.
    ''' </summary>
    Private donneesSociete() As String = {"", "", "", "", "", "", ""}
    ''' <summary>
    ''' Snapshot of the contact name, phone, fax and mail, compared by TestModificationContact.
    ''' </summary>
    Private donneesContact() As String = {"", "", "", ""}
    ''' <summary>
    ''' -1 means creation mode. Otherwise it is the SOC_CODE being edited; AjouterSociete also sets
    ''' it after an insert.
    ''' </summary>
    Private intIdSociete As Integer = -1
    ''' <summary>
    ''' -1 means no saved contact is selected, so a save will look up or insert one by name. The
    ''' value 0 is the sentinel row's ID.
    ''' </summary>
    Private intIdContact As Integer = -1
    Private blnAucuneSociete As Boolean = False
    Private strCodePostalInitial As String = ""
    ''' <summary>
    ''' When False, cbosContact_SelectedIndexChanged does nothing. Code that changes the combo
    ''' selection sets it to False first.
    ''' </summary>
    Private blnActiverEventCboSelectChanged As Boolean = False
    ''' <summary>
    ''' Set by typing in a combo control, and consulted by cbosContact_leave to treat the combo text
    ''' as a manually typed name.
    ''' </summary>
    Private blnActiverEventCboLeave As Boolean = False
    ''' <summary>
    ''' Set once the company is inserted in this save, so the ModifierSociete call that follows in
    ''' the same save writes no modification log.
    ''' </summary>
    Private blnAjoutSociete As Boolean = False


    ''' <summary>
    ''' blnModif selects edit mode on the globally selected company. blnAucuneSocieteParam is kept
    ''' to skip refreshing the main company combo after saving.
    ''' </summary>
    Public Sub New(Optional ByRef blnModif As Boolean = False, Optional ByRef blnAucuneSocieteParam As Boolean = False, Optional ByVal blnTopMost As Boolean = False)

        InitializeComponent()

        If blnModif Then
            intIdSociete = General.gintSocieteSelectionne
        End If

        If blnTopMost Then
            Me.BringToFront()
        End If

        blnAucuneSociete = blnAucuneSocieteParam

        Me.Icon = General.IconeSuiteEntreprise

        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub


#Region "Methodes Privées"

    '********************************************************************************
    'Description: Double les apostrophes d'une valeur inseree dans une requete
    '
    '********************************************************************************
    Private Function ProtegerChaineSQL(ByVal strValeur As String) As String
        If strValeur Is Nothing Then
            Return strValeur
        End If
        ' Doubles each apostrophe so the value can sit inside a quoted SQL literal, e.g. l'atelier
        ' becomes l''atelier. Nothing is returned unchanged.
        Return strValeur.Replace("'", "''")
    End Function

    '********************************************************************************
    'Description: Sauvegarde les champs de la societe
    '             Permet de tester si on a modifie la societe
    '
    '********************************************************************************
    Private Sub SauvegarderDonneesSociete()
        ' The order must match donneesSocieteTemp in TestModificationSociete, index by index.
        Me.donneesSociete = {txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, txtnumCodePostal.Text, txtVille.Text, txtNumeroSiret.Text, cbosContact.Text}
    End Sub

    '********************************************************************************
    'Description: Sauvegarde les champs du contact
    '             Permet de tester si on a modifie le contact
    '
    '********************************************************************************
    Private Sub SauvegarderDonneesContact()
        Me.donneesContact = {cbosContact.Text, txtTelContact.Text, txtFaxContact.Text, txtMail.Text}
    End Sub

    '********************************************************************************
    'Description: Test si les champs contenu sur la fiche sont remplis
    '
    'En entree : 
    '
    '
    'En sortie : Numero du message | 0 | -1 (Erreur)
    '
    '********************************************************************************
    Private Function TestValidationChamps() As Integer

        'Controle que la raison sociale est saisie
        If txtRaisonSociale.Text = "" Then
            ' Checks run in screen order, and the first failure focuses its control and returns
            ' its message number. So when several fields are empty, only the first one is
            ' reported.
            txtRaisonSociale.Focus()
            Return 5303
        End If

        'Controle que l'adresse 1 est saisie
        If txtAdresse1.Text = "" Then
            txtAdresse1.Focus()
            Return 5307
        End If

        'Controle que le code postal est saisie
        If txtnumCodePostal.Text = "" Then
            txtnumCodePostal.Focus()
            Return 5308
        End If

        'Controle que la ville est saisie
        If txtVille.Text = "" Then
            ' The city is entered either in cboVilles or in txtVille, depending on which one the
            ' postal code lookup left visible. Validation always reads txtVille.
            If cboVilles.Visible Then
                Me.cboVilles.Focus()
            Else
                Me.txtVille.Focus()
            End If
            Return 5309
        End If

        'Controle que le numero siret est saisi
        If txtNumeroSiret.Text = "" Then
            txtNumeroSiret.Focus()
            Return 5100
        End If

        'Controle que si on saisie les champs de contact , le nom contact est renseigne
        If cbosContact.Text = "" And (txtTelContact.Text <> "" Or txtFaxContact.Text <> "" Or txtMail.Text <> "") Then
            Me.cbosContact.Focus()
            Return 5101
        End If

        'Controle que le mail est correct
        If Not GeneralControlerEMail(txtMail.Text) Then
            txtMail.Focus()
            Return 5612
        End If

        'En mode creation , on controle que la societe existe deja
        If Me.intIdSociete = -1 Then
            If Me.RecupererNombreSocietesIdentiques() Then
                ' Reads the COUNT row that RecupererNombreSocietesIdentiques has just put into
                ' objTableTemp.
                If CInt(objTableTemp.Rows(0).Item("NOMBRE")) > 0 Then
                    Me.txtRaisonSociale.Focus()
                    Return 5700
                End If
            Else
                Return -1
            End If
        End If

        Return 0

    End Function

    '********************************************************************************
    'Description: Test si les proprietes controles a l'ecran ont changees par rapport au tableau des donnees
    '             Societe
    '
    'En entree : 
    '
    'En sortie : True | False
    '
    '********************************************************************************
    Private Function TestModificationSociete() As Boolean

        Dim i As Integer = 0
        Dim donneesSocieteTemp() As String = {txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, txtnumCodePostal.Text, txtVille.Text, txtNumeroSiret.Text, cbosContact.Text}

        For i = 0 To 6
            ' Uses plain string inequality, so any edit, including whitespace, counts as a
            ' modification.
            If donneesSociete(i) <> donneesSocieteTemp(i) Then
                Return True
            End If
        Next

        Return False

    End Function

    '********************************************************************************
    'Description: Test si les proprietes controles a l'ecran ont changees par rapport au tableau des donnees
    '             Contact
    '
    'En entree : 
    '
    'En sortie : True | False
    '
    '********************************************************************************
    Private Function TestModificationContact() As Boolean

        Dim i As Integer = 0
        Dim donneesContactTemp() As String = {cbosContact.Text, txtTelContact.Text, txtFaxContact.Text, txtMail.Text}

        For i = 0 To 3
            If donneesContact(i) <> donneesContactTemp(i) Then
                Return True
            End If
        Next

        Return False

    End Function

    '********************************************************************************
    'Description: Remplir le combobox des contacts de la societe
    '
    'En entree : 
    '
    '
    'En sortie : 
    '
    '********************************************************************************
    Private Sub RemplirComboContacts()

        ' Binding a DataSource raises SelectedIndexChanged. The flag is turned off during the
        ' rebind and then restored to its previous value, not forced to True.
        Dim blnTempActiverEventCboSelectChanged As Boolean = Me.blnActiverEventCboSelectChanged

        Me.blnActiverEventCboSelectChanged = False

        ' Unbinds the old table before RecupererContacts replaces objTableContact.
        Me.cbosContact.DataSource = Nothing

        RecupererContacts()

        Me.cbosContact.DataSource = objTableContact
        Me.cbosContact.DisplayMember = "CTC_NOM"
        ' Selection by SelectedValue in RemplirChampsSociete relies on ValueMember being
        ' ID_CONTACT.
        Me.cbosContact.ValueMember = "ID_CONTACT"

        Me.blnActiverEventCboSelectChanged = blnTempActiverEventCboSelectChanged

    End Sub

    '********************************************************************************
    'Description: Vide les champs du contact de la societe
    '
    'En entree : 
    '
    '
    'En sortie : 
    '
    '********************************************************************************
    Private Sub ViderChampsContact(Optional ByVal blnViderCombo As Boolean = True)

        ' With intIdContact at -1, the next save treats the contact as new and resolves it by
        ' name.
        Me.intIdContact = -1

        ' Passing False keeps the typed name in the combo and clears only the other fields.
        ' cbosContact_leave uses this after manual input.
        If blnViderCombo Then
            Me.blnActiverEventCboSelectChanged = False
            Me.cbosContact.SelectedIndex = -1
            Me.blnActiverEventCboSelectChanged = False
            Me.cbosContact.SelectedIndex = -1
            ' Whatever its previous value, the selection handler flag ends up True after the combo
            ' is cleared.
            Me.blnActiverEventCboSelectChanged = True

            Me.cbosContact.ResetText()

        End If
        Me.txtTelContact.Text = ""
        Me.txtFaxContact.Text = ""
        Me.txtMail.Text = ""

        Me.btnSupprimerContact.Enabled = False

    End Sub

    '********************************************************************************
    'Description: Remplir les champs de la societe
    '
    'En entree : 
    '
    '
    'En sortie : True | False
    '
    '********************************************************************************
    Private Function RemplirChampsSociete() As Boolean

        If RecupererDonneesSociete() Then

            ' RecupererDonneesSociete has just ensured that objTableTemp holds at least one row.
            Dim objRowSociete As DataRow = objTableTemp.Rows(0)

            If Not objRowSociete.Item("SOC_NOM") Is DBNull.Value Then
                Me.txtRaisonSociale.Text = objRowSociete.Item("SOC_NOM")
            End If

            If Not objRowSociete.Item("SOC_AD1") Is DBNull.Value Then
                Me.txtAdresse1.Text = objRowSociete.Item("SOC_AD1")
            End If

            If Not objRowSociete.Item("SOC_AD2") Is DBNull.Value Then
                Me.txtAdresse2.Text = objRowSociete.Item("SOC_AD2")
            End If

            If Not objRowSociete.Item("SOC_CP") Is DBNull.Value Then
                Me.txtnumCodePostal.Text = objRowSociete.Item("SOC_CP")
            End If

            '*** Recuperation des villes
            General.GeneralRecupererVille(Me.txtnumCodePostal.Text, Me.cboVilles, Me.txtVille)

            If Not objRowSociete.Item("SOC_VILLE") Is DBNull.Value Then
                If Me.cboVilles.Visible Then
                    Me.cboVilles.Text = objRowSociete.Item("SOC_VILLE")
                End If
                Me.txtVille.Text = objRowSociete.Item("SOC_VILLE")
            End If

            If Not objRowSociete.Item("SOC_SIRET") Is DBNull.Value Then
                Me.txtNumeroSiret.Text = objRowSociete.Item("SOC_SIRET")
            End If

            '*** Sauvegarde du code postal initial pour comparaison lors de la sortie du controle
            Me.strCodePostalInitial = Me.txtnumCodePostal.Text

            If Not objRowSociete.Item("ID_CONTACT") Is DBNull.Value Then
                Me.intIdContact = objRowSociete.Item("ID_CONTACT")
                ' ID_CONTACT 0 matches the sentinel row's ID and is treated as no contact.
                If Me.intIdContact <> 0 Then
                    Try
                        ' If the stored ID is no longer in the bound table, the catch treats the
                        ' contact as deleted and clears the selection.
                        Me.cbosContact.SelectedValue = Me.intIdContact
                        RemplirChampsContact(Me.cbosContact.SelectedIndex)
                    Catch exc As Exception
                        '*** Contact supprime
                        Me.cbosContact.SelectedIndex = -1
                        Me.intIdContact = -1
                    End Try
                Else
                    Me.cbosContact.SelectedIndex = -1
                    Me.intIdContact = -1
                End If
            Else
                Me.cbosContact.SelectedIndex = -1
            End If

            ' The delete button is enabled only when a stored contact was loaded.
            If Me.intIdContact <> -1 Then
                Me.btnSupprimerContact.Enabled = True
            Else
                Me.btnSupprimerContact.Enabled = False
            End If

        Else

            Return False

        End If

        Return True

    End Function

    '********************************************************************************
    'Description: Remplir les champs de contact
    '
    'En entree : 
    '
    '
    'En sortie : 
    '
    '********************************************************************************
    Private Sub RemplirChampsContact(Optional ByVal intIndex As Integer = -1, Optional ByVal objRowContact As DataRow = Nothing)

        ' Callers pass either a combo index into objTableContact or a row directly. The index is
        ' used only when no row is given.
        If objRowContact Is Nothing Then
            objRowContact = objTableContact.Rows(intIndex)
        End If
        Try
            Me.intIdContact = objRowContact.Item("ID_CONTACT")
        Catch ex As Exception
            ' If the row has no readable ID, message 8104 is shown and the contact fields are left
            ' as they were.
            AlerteAfficherMessage(8104, "", "", "")
            Exit Sub
        End Try
        ' A DBNull column leaves the text box empty.
        Me.txtTelContact.Text = ""
        Me.txtFaxContact.Text = ""
        Me.txtMail.Text = ""
        If Not objRowContact.Item("CTC_TEL") Is DBNull.Value Then
            Me.txtTelContact.Text = objRowContact.Item("CTC_TEL")
        End If

        If Not objRowContact.Item("CTC_FAX") Is DBNull.Value Then
            Me.txtFaxContact.Text = objRowContact.Item("CTC_FAX")
        End If

        If Not objRowContact.Item("CTC_EMAIL") Is DBNull.Value Then
            Me.txtMail.Text = objRowContact.Item("CTC_EMAIL")
        End If

        Me.btnSupprimerContact.Enabled = True

    End Sub

    '********************************************************************************
    'Description: Recupere les contacts de la societe
    '
    'En entree : 
    '             
    '
    'En sortie : True | False
    '
    '********************************************************************************
    Private Function RecupererContacts() As Boolean

        Dim strRequete As String

        strRequete = "SELECT * FROM CONTACT ORDER BY CONTACT.CTC_NOM;"

        objTableContact = Nothing

        objTableContact = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

        If objTableContact Is Nothing Then
            Return False
        End If

        ' The sentinel row is added only when real contacts exist. For example, 3 contacts give 4
        ' rows with the sentinel at index 3, which is why the selection handler checks Items.Count
        ' >= 2.
        If objTableContact.Rows.Count <> 0 Then
            Dim row As DataRow = objTableContact.NewRow
            row("ID_CONTACT") = "0"
            row("CTC_NOM") = "Nouveau....."
            objTableContact.Rows.Add(row)
        End If

        Return True

    End Function

    '********************************************************************************
    'Description: Recupere le nombre de societes identiques
    '
    'En entree : 
    '             
    '
    'En sortie : True | False
    '
    '********************************************************************************
    Private Function RecupererNombreSocietesIdentiques() As Boolean

        Dim strRequete As String

        ' Counts companies whose name equals the typed name. TestValidationChamps reads the NOMBRE
        ' column from objTableTemp.
        strRequete = "SELECT COUNT(SOC_CODE) AS NOMBRE from SOCIETE  WHERE SOC_NOM = '" & ProtegerChaineSQL(txtRaisonSociale.Text) & "';"

        objTableTemp = Nothing

        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

        If objTableTemp Is Nothing Then
            Return False
        End If

        Return True

    End Function

    '********************************************************************************
    'Description: Verifie la presence du contact
    '
    'En entree : 
    '             
    '
    'En sortie : True | False
    '
    '********************************************************************************
    Private Function VerifierPresenceContact() As Boolean

        Dim strRequete As String

        ' Returns False both on a query failure and when the ID is absent. Enregistrer then
        ' inserts a new contact.
        strRequete = "SELECT Count(ID_CONTACT) from CONTACT  WHERE ID_CONTACT = " & intIdContact & ";"

        objTableTemp = Nothing

        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

        If objTableTemp Is Nothing Then
            Return False
        End If

        If CInt(objTableTemp.Rows(0).Item(0)) = 0 Then
            Return False
        End If

        Return True

    End Function

    '********************************************************************************
    'Description: Recupere les contacts identiques
    '
    'En entree : 
    '             
    '
    'En sortie : True | False
    '
    '********************************************************************************
    Private Function RecupererContactsIdentiques() As Boolean

        Dim strRequete As String

        ' objTableTemp may hold several IDs for the same name. Enregistrer takes the first one.
        strRequete = "SELECT ID_CONTACT from CONTACT  WHERE CTC_NOM = '" & ProtegerChaineSQL(cbosContact.Text) & "';"

        objTableTemp = Nothing

        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

        If objTableTemp Is Nothing Then
            Return False
        End If

        Return True

    End Function

    '********************************************************************************
    'Description: Recupere les donnees de la societe
    '
    'En entree : 
    '             
    '
    'En sortie : True | False
    '
    '********************************************************************************
    Private Function RecupererDonneesSociete() As Boolean

        Dim strRequete As String

        strRequete = "SELECT SOCIETE.* from SOCIETE  WHERE SOC_CODE = " & intIdSociete & " ;"

        objTableTemp = Nothing

        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

        If objTableTemp Is Nothing Then
            Return False
        End If

        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If

        Return True

    End Function

    '********************************************************************************
    'Description: Recupere l'id de la nouvelle societe creee
    '
    'En entree : 
    '             
    '
    'En sortie : True | False
    '
    '********************************************************************************
    Private Function RecupererIdNouvelleSociete() As Boolean

        Dim strRequete As String

        ' Takes the largest SOC_CODE carrying the typed name, which after an insert by
        ' AjouterSociete identifies the row just added.
        strRequete = "SELECT SOC_CODE from SOCIETE WHERE SOC_NOM = '" & ProtegerChaineSQL(txtRaisonSociale.Text) & "' ORDER BY SOC_CODE DESC;"

        objTableTemp = Nothing

        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

        If objTableTemp Is Nothing Then
            Return False
        End If

        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If

        intIdSociete = CInt(objTableTemp.Rows(0).Item("SOC_CODE"))

        Return True

    End Function

    '********************************************************************************
    'Description: Recupere l'id du nouveau contact associe a la nouvelle societe creee
    '
    'En entree : 
    '             
    '
    'En sortie : True | False
    '
    '********************************************************************************
    Private Function RecupererIdNouveauContact() As Boolean

        Dim strRequete As String
        ' AjouterContact stores NULL for an empty mail, and "= NULL" matches nothing in SQL, so
        ' the lookup needs IS NULL to find that row.
        Dim strEmail As String = "IS NULL"

        If txtMail.Text <> "" Then
            strEmail = "='" & ProtegerChaineSQL(txtMail.Text) & "'"
        End If

        ' Matches on all four values written by AjouterContact and keeps the highest ID, so it
        ' finds the row just inserted even when older rows share the same name.
        strRequete = "SELECT ID_CONTACT from CONTACT WHERE CTC_NOM = '" & ProtegerChaineSQL(cbosContact.Text) & "' " & _
                        " AND CTC_TEL = '" & ProtegerChaineSQL(txtTelContact.Text) & "' " & _
                        " AND CTC_FAX = '" & ProtegerChaineSQL(txtFaxContact.Text) & "' " & _
                        " AND CTC_EMAIL " & strEmail & _
                        " ORDER BY ID_CONTACT DESC;"

        objTableTemp = Nothing

        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

        If objTableTemp Is Nothing Then
            Return False
        End If

        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If

        Me.intIdContact = CInt(objTableTemp.Rows(0).Item("ID_CONTACT"))

        Return True

    End Function

    '********************************************************************************
    'Description: Enregistre les donnes societe/contact
    '
    'En entree : 
    '             
    '
    'En sortie : True | False
    '
    '********************************************************************************
    Private Function Enregistrer() As Boolean

        'Test si les donnees du contact ont ete modifiees
        If TestModificationContact() = True Then

            ' A typed name with no selected ID either reuses the first existing contact of that
            ' name, whose phone, fax and mail are then overwritten, or inserts a new contact.
            If intIdContact = -1 Then

                'Test si contact existe deja pour ne pas le creer
                If RecupererContactsIdentiques() Then
                    'Nouveau contact
                    If objTableTemp.Rows.Count = 0 Then
                        If Not AjouterContact() Then
                            Return False
                        End If
                    Else
                        '1 ou plusieurs contacts identiques 
                        intIdContact = CInt(objTableTemp.Rows(0).Item("ID_CONTACT"))

                        ModifierContact()

                    End If
                Else
                    Return False
                End If

            ElseIf Not VerifierPresenceContact() Then
                If Not AjouterContact() Then
                    Return False
                End If
            Else
                ModifierContact()
            End If
        End If

        'Test si l'id societe est a -1 donc nouvelle creation de societe
        If intIdSociete = -1 Then
            If Not AjouterSociete() Then
                Return False
            Else
                blnAjoutSociete = True
            End If
        End If

        'Test si les donnees de la societe ont ete modifiees et que l'on a deja passe
        'par l'ajout d'une nouvelle societe
        If intIdSociete <> -1 And TestModificationSociete() = True Then
            ModifierSociete()
        End If

        Return True

    End Function

    '********************************************************************************
    'Description: Ajoute contact
    '
    'En entree : 
    '             
    '
    'En sortie : True | False
    '
    '********************************************************************************
    Private Function AjouterContact() As Boolean

        Dim strRequete As String
        Dim strEmail As String = "NULL"

        If txtMail.Text <> "" Then
            strEmail = "'" & ProtegerChaineSQL(txtMail.Text) & "'"
        End If

        ' All values are quoted strings except the mail, which is NULL when empty, so
        ' RecupererIdNouveauContact can find the row again.
        strRequete = "INSERT INTO CONTACT ( CTC_NOM, CTC_TEL, CTC_FAX, CTC_EMAIL ) VALUES ( '" & ProtegerChaineSQL(cbosContact.Text) & "', '" & ProtegerChaineSQL(txtTelContact.Text) & "', '" & ProtegerChaineSQL(txtFaxContact.Text) & "', " & strEmail & ");"

        ' A zero result from the database helper is treated as a failed insert.
        If TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, ModuleSociete.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If


        '***** On recupere le code du nouveau contact cree *****
        If Not RecupererIdNouveauContact() Then
            Return False
        End If


        Return True

    End Function

    '********************************************************************************
    'Description: Ajoute societe
    '
    'En entree : 
    '             
    '
    'En sortie : True | False
    '
    '********************************************************************************
    Private Function AjouterSociete() As Boolean

        Dim strRequete As String
        Dim strContact As String = "NULL"

        If Me.intIdContact <> -1 Then
            ' The contact ID is written as a quoted literal, or as SQL NULL when there is no
            ' contact.
            strContact = "'" & intIdContact.ToString & "'"
        End If

        ' The country code is always written as 'FR'.
        strRequete = "INSERT INTO SOCIETE ( SOC_NOM, SOC_AD1, SOC_AD2, SOC_CP, SOC_VILLE, SOC_SIRET, SOC_CODEPAYS, ID_CONTACT ) VALUES ( '" & ProtegerChaineSQL(txtRaisonSociale.Text) & "', '" & ProtegerChaineSQL(txtAdresse1.Text) & "', '" & ProtegerChaineSQL(txtAdresse2.Text) & "', '" & ProtegerChaineSQL(txtnumCodePostal.Text) & "', '" & ProtegerChaineSQL(txtVille.Text) & "', '" & ProtegerChaineSQL(txtNumeroSiret.Text) & "', 'FR', " & strContact & ");"

        If TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, ModuleSociete.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        '*** Mise à jour du log 
        GestionLog.InsertLog(TurboDLL.General.Traduire("Société"), CodeActionLog.Insertion, TypeElementLog.Societe, "", True, Nothing, True, Nothing, Nothing, TurboDLL.General.Traduire("Création de la société") & " '" & txtRaisonSociale.Text & "'", True, Nothing, Nothing)

        '***** On recupere le code de la nouvelle societe cree *****
        If Not RecupererIdNouvelleSociete() Then
            Return False
        End If

        Return True

    End Function

    '********************************************************************************
    'Description: Modifie la societe
    '
    'En entree : 
    '             
    '
    'En sortie : 
    '
    '********************************************************************************
    Private Sub ModifierSociete()

        Dim strRequete As String
        Dim strContact As String = "NULL"

        If Me.intIdContact <> -1 Then
            strContact = "'" & intIdContact.ToString & "'"
        End If

        strRequete = "UPDATE SOCIETE SET SOC_NOM='" & ProtegerChaineSQL(txtRaisonSociale.Text) & "', SOC_AD1='" & ProtegerChaineSQL(txtAdresse1.Text) & "', SOC_AD2='" & ProtegerChaineSQL(txtAdresse2.Text) & "', SOC_CP='" & ProtegerChaineSQL(txtnumCodePostal.Text) & "', SOC_VILLE='" & ProtegerChaineSQL(txtVille.Text) & "', SOC_SIRET='" & ProtegerChaineSQL(txtNumeroSiret.Text) & "', SOC_CODEPAYS='FR', ID_CONTACT=" & strContact & " WHERE SOC_CODE=" & intIdSociete & ";"

        ' The result of this update is not checked, so Enregistrer still returns True if it fails.
        TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, ModuleSociete.BDD, True, Nothing, True, -1, Nothing)

        '*** Mise à jour du log 
        If Not Me.blnAjoutSociete Then
            GestionLog.InsertLog(TurboDLL.General.Traduire("Société"), _
                                CodeActionLog.Modification, _
                                TypeElementLog.Societe, _
                                "", True, Nothing, True, Nothing, _
                                Nothing, TurboDLL.General.Traduire("Modification de la société") & _
                                " '" & TurboDLL.General.TransformeCStr(TurboDLL.BaseDeDonnees.RecupererDonneeChampMemoire(TurboDLL.BaseDeDonnees.ListeBDDMemoire.SE_SOC, "SOC_NOM", New Object() {intIdSociete}, New String() {"SOC_CODE"}), False, True) & "'", _
                                True, Nothing, Nothing)

        End If

        ' Runs only when the name differs from the snapshot, whose index 0 holds the name as it
        ' was at load.
        If donneesSociete(0) <> txtRaisonSociale.Text Then

            '*** Modification du cookie avec les destinataires de la banque sur les mandats de mise à jour
            strRequete = "SELECT DOS_EMETTEUR FROM SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR WHERE " & _
                         " SOCIETE.SOC_CODE=" & intIdSociete & " AND " & _
                         " SOCIETE.SOC_CODE=DOMICILIATION_SOCIETE.SOC_CODE AND " & _
                         " DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE AND " & _
                         " (NO_EMETTEUR.APPL_CODE='SDD' OR NO_EMETTEUR.APPL_CODE='B2B')" & _
                         " GROUP BY DOS_EMETTEUR;"

            Dim objTableTempNewDonneesCookie As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
            '*** Mise à jour du cookie avec le créditor id dans la table du destinataire
            If Not IsNothing(objTableTempNewDonneesCookie) AndAlso objTableTempNewDonneesCookie.Rows.Count > 0 Then
                Dim tabRequete() As String = Nothing
                ReDim tabRequete(objTableTempNewDonneesCookie.Rows.Count - 1)
                For i As Integer = 0 To objTableTempNewDonneesCookie.Rows.Count - 1
                    ' One statement per emitter. Each one records the previous company name on the
                    ' RCUR mandates of this company's recipients, matched by MANDAT_ICS, and sets
                    ' OLD_UPDATE_CREDITOR_NAME.
                    tabRequete(i) = "UPDATE MANDAT, " & _
                                    " SOCIETE_DESTINATAIRE, " & _
                                    " DOMICILIATION_DESTINATAIRE, " & _
                                    " DESTINATAIRE " & _
                                    " SET OLD_CREDITOR_NAME = '" & ProtegerChaineSQL(donneesSociete(0)) & "', " & _
                                    " OLD_UPDATE_CREDITOR_NAME = TRUE" & _
                                    " WHERE MANDAT_ICS='" & ProtegerChaineSQL(DirectCast(objTableTempNewDonneesCookie.Rows(i).Item("DOS_EMETTEUR"), String)) & "' " & _
                                    " AND ETAT_MANDAT = 'RCUR' AND " & _
                                    " SOCIETE_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST AND " & _
                                    " SOCIETE_DESTINATAIRE.SOC_CODE=" & intIdSociete & " AND " & _
                                    " DESTINATAIRE.ID_DEST=DOMICILIATION_DESTINATAIRE.ID_DEST AND " & _
                                    " MANDAT.DOD_CODE=DOMICILIATION_DESTINATAIRE.DOD_CODE;"
                Next
                ' The same batch is run as a transaction against both the SDD and the B2B module
                ' databases.
                TurboDLL.BaseDeDonnees.ExecuterTransaction(tabRequete, ModuleSEPADebitDirect.BDD)
                TurboDLL.BaseDeDonnees.ExecuterTransaction(tabRequete, ModuleSEPADebitDirectB2B.BDD)
            End If
        End If

    End Sub

    '********************************************************************************
    'Description: Modifie le contact
    '
    'En entree : 
    '             
    '
    'En sortie : 
    '
    '********************************************************************************
    Private Sub ModifierContact()

        Dim strRequete As String
        Dim strEmail As String = "NULL"

        If txtMail.Text <> "" Then
            strEmail = "'" & ProtegerChaineSQL(txtMail.Text) & "'"
        End If

        ' Only phone, fax and mail are written. CTC_NOM is left unchanged, and intIdContact
        ' selects the row.
        strRequete = "UPDATE CONTACT SET CTC_TEL='" & ProtegerChaineSQL(txtTelContact.Text) & "', CTC_FAX='" & ProtegerChaineSQL(txtFaxContact.Text) & "', CTC_EMAIL=" & strEmail & " WHERE ID_CONTACT =" & intIdContact & ";"

        TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, ModuleSociete.BDD, True, Nothing, True, -1, Nothing)

    End Sub

#End Region

#Region "Gestion KeyDown/Keypress"

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        'si touche entree, tab simule
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then
            ' Enter is turned into Tab, so Enter moves focus to the next field.
            SendKeys.Send("{TAB}")
        End If

        ' Any other key pressed while a combo-derived control is active marks the combo text as
        ' typed, so cbosContact_leave will act on it.
        If e.KeyCode <> Keys.Enter AndAlso e.KeyCode <> Keys.Return AndAlso Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
            blnActiverEventCboLeave = True
        End If

    End Sub


    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress

        ' A key character whose code equals Keys.Cancel clears the typed-text flag while a combo
        ' is active.
        If (Asc(e.KeyChar) = Keys.Cancel) AndAlso Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
            blnActiverEventCboLeave = False
        End If

    End Sub
#End Region


#Region "Methodes Evenementielles"

    Private Sub FormSociete_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested

        ' The help anchor depends on the mode: creation (#Creer) or edit (#Modifier).
        If intIdSociete = -1 Then
            AideMajParametres(ModuleSociete.SOC_DOMICILIATION, "#Creer", "")
        Else
            AideMajParametres(ModuleSociete.SOC_DOMICILIATION, "#Modifier", "")
        End If

        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)

    End Sub


    Private Sub FormSociete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Selection events stay off until the combo is filled, the fields are loaded and the
        ' snapshots are taken. Otherwise loading would look like a user selection.
        blnActiverEventCboSelectChanged = False

        RemplirComboContacts()

        If intIdSociete = -1 Then
            Me.Text = TurboDLL.General.Traduire("Nouvelle Société")
            Me.cbosContact.SelectedIndex = -1
            Me.btnSupprimerContact.Enabled = False
        Else
            Me.Text = TurboDLL.General.Traduire("Modification de Société")
            RemplirChampsSociete()
        End If

        ' Snapshots are taken after the fields are filled, so loaded values do not count as
        ' modifications.
        SauvegarderDonneesSociete()
        SauvegarderDonneesContact()
        blnActiverEventCboSelectChanged = True
        blnActiverEventCboLeave = True

        GeneralAfficherForm(Me)

    End Sub

    Private Sub FormSociete_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        Dim intRetour As Integer
        Dim blnAffichageMsg As Boolean
        Dim intResultMsg As MsgBoxResult

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then

' Also reached by GoTo from the Cancel branch when the user chooses to save.
ValiderSaisie:
            '*** Test si pas de saisie dans le populate mais validation de la fiche
            intRetour = TestValidationChamps()
            ' A failed duplicate-name query (-1) returns without setting e.Cancel.
            If intRetour = -1 Then
                Exit Sub
            End If

            ' A positive value is a message number. The message is shown and the close is
            ' cancelled so the user can correct the field.
            If intRetour > 0 Then
                'Dans le cas, ou le code la societe est nouveau et que le code postale est different
                'Affichage  d'un message d'erreur
                AlerteAfficherMessage(intRetour, "", "", "")
                e.Cancel = True
            Else
                If Enregistrer() Then
                    ' On success the saved company becomes the globally selected one, and its ID
                    ' is also placed in Tag for the caller.
                    TurboDLL.General.gstrSocieteSelectionne = txtRaisonSociale.Text
                    gintSocieteSelectionne = intIdSociete
                    Me.Tag = intIdSociete
                    ' The main company combo and detail view are refreshed only when the form was
                    ' not opened with blnAucuneSocieteParam set.
                    If Not blnAucuneSociete Then
                        ComboSociete.ComboSocieteRemplirComboSociete(False)
                        DetailMAJDetail()
                    End If
                Else
                    AlerteAfficherMessage(8124, "", "", "")
                    e.Cancel = True
                End If
            End If

        Else
            If Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
                ' Company changes are checked first. Contact changes are checked only if the
                ' company is unchanged.
                blnAffichageMsg = TestModificationSociete()
                If Not blnAffichageMsg Then
                    blnAffichageMsg = TestModificationContact()
                End If
                If blnAffichageMsg Then
                    If intIdSociete = -1 Then
                        ' The prompt differs between creation (7200) and edit (7100) mode.
                        intResultMsg = AlerteAfficherMessage(7200, "", "", "")
                    Else
                        intResultMsg = AlerteAfficherMessage(7100, "", "", "")
                    End If
                    Me.Refresh()
                    Select Case intResultMsg
                        Case MsgBoxResult.Yes
                            'sortie avec validation
                            GoTo ValiderSaisie

                        ' No closes the form and discards the edits.
                        Case MsgBoxResult.No
                            'sortie sans validation


                        Case Else
                            ' Any other answer keeps the form open with focus on the company name.
                            e.Cancel = True
                            Me.txtRaisonSociale.Focus()
                    End Select
                End If
            End If
        End If
    End Sub

    Private Sub cbosContact_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosContact.SelectedIndexChanged

        If blnActiverEventCboSelectChanged Then

            Me.blnActiverEventCboLeave = False

            ' The last item when there are at least two is the "Nouveau....." sentinel. Choosing
            ' it, or clearing the selection, empties the contact fields.
            If (Me.cbosContact.Items.Count >= 2 And Me.cbosContact.SelectedIndex = Me.cbosContact.Items.Count - 1) Or Me.cbosContact.SelectedIndex = -1 Then
                ViderChampsContact()
                ' The snapshot is refreshed after each selection, so switching contacts alone is
                ' not seen as a contact modification.
                SauvegarderDonneesContact()
            Else
                Me.blnActiverEventCboLeave = False

                ' Combo index equals row index in objTableContact because the combo is bound to
                ' that table.
                RemplirChampsContact(Me.cbosContact.SelectedIndex)
                SauvegarderDonneesContact()

            End If

            If cbosContact.Focused Then
                ' Puts the caret after the selected name when the combo has focus.
                cbosContact.SelectionStart = cbosContact.Text.Length
            End If

        End If

    End Sub

    Private Sub cbosContact_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosContact.Leave

        'S'il n'y a pas de modification, on en fait pas le Leave (ca concerne seulement les saisies manuelles)
        If blnActiverEventCboLeave Then

            ' Acts only after typing, detected by Form_KeyDown. An empty name clears everything,
            ' while a typed name is kept as a new contact with its other fields cleared.
            blnActiverEventCboLeave = False
            'Lorsqu'il y a une saisie manuelle sur la combo , on vide les champs sauf le nom
            'lorsque le nom est vide,mais on supprime pas le contact
            If cbosContact.Text = "" Then
                ViderChampsContact()
                SauvegarderDonneesContact()
            Else
                ViderChampsContact(False)
                SauvegarderDonneesContact()
            End If

        End If

        ' The flags are reset on every exit from the combo, whether or not anything was typed.
        blnActiverEventCboLeave = False
        blnActiverEventCboSelectChanged = True

    End Sub

    Private Sub txtnumCodePostal_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtnumCodePostal.Leave

        ' The helper compares the code with strCodePostalInitial and refreshes the city list, then
        ' txtVille is shown only when cboVilles is hidden.
        General.GeneralRecuperVilleEtAfficherListe(Me.txtnumCodePostal.Text, Me.cboVilles, Me.txtVille, Me.strCodePostalInitial, Me)

        Me.txtVille.Visible = Not cboVilles.Visible

    End Sub

    Private Sub cboVilles_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboVilles.Leave

        If Me.txtnumCodePostal.Text <> "" Then
            ' Copies the chosen city into txtVille, which is the field validated and saved. This
            ' happens only when a postal code is present.
            Me.txtVille.Text = Me.cboVilles.Text
        End If

    End Sub

    Private Sub btnNouveauContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauContact.Click

        Dim bytResultMsgBox As MsgBoxResult

        'Test si les donnees du contact ont ete modifiees
        If TestModificationContact() = True Then
            ' Unsaved contact edits lead to confirmation message 6302. Answering No keeps them and
            ' does not start a new contact.
            bytResultMsgBox = AlerteAfficherMessage(6302, "", "", "")
            If bytResultMsgBox = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        ViderChampsContact()
        SauvegarderDonneesContact()
        Me.cbosContact.Focus()

    End Sub

    Private Sub btnSupprimerContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimerContact.Click

        Dim strRequete As String
        ' The index is read before ViderChampsContact clears the selection, so the matching table
        ' row can be removed afterwards.
        Dim indexContact As Integer = cbosContact.SelectedIndex
        Dim msg As MsgBoxResult = AlerteAfficherMessage(6429, "", "", "")

        If msg = MsgBoxResult.Yes Then
            '*** Update de la SOCIETE
            strRequete = "UPDATE SOCIETE SET ID_CONTACT = NULL WHERE ID_CONTACT = " & _
                            intIdContact & ";"
            TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, ModuleSociete.BDD, True, Nothing, True, -1, Nothing)
            strRequete = "DELETE * FROM CONTACT WHERE ID_CONTACT = " & intIdContact & ";"
            TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, ModuleSociete.BDD, True, Nothing, True, -1, Nothing)
            Me.ViderChampsContact()

            objTableContact.Rows.RemoveAt(indexContact)

            ' One remaining row can only be the sentinel, which exists only alongside real
            ' contacts, so it is removed too.
            If objTableContact.Rows.Count = 1 Then
                objTableContact.Rows.RemoveAt(0)
            End If

            Me.blnActiverEventCboSelectChanged = False
            Me.cbosContact.SelectedIndex = -1
            Me.blnActiverEventCboSelectChanged = True
            SauvegarderDonneesContact()
            ' The contact name slot of the company snapshot is cleared to match the emptied combo.
            donneesSociete(6) = ""

            'Rafraichir le detail
            DetailMAJDetail()

            Me.cbosContact.Focus()

        End If

    End Sub

    Private Sub txtTelContact_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTelContact.TextChanged

        ' The asterisk marks the contact name as required as soon as any contact detail is filled,
        ' the same rule TestValidationChamps applies. The fax and mail handlers repeat this logic.
        If txtTelContact.Text <> "" Or txtFaxContact.Text <> "" Or txtMail.Text <> "" Then
            Me.lblContactNom.Text = "Nom *"
        Else
            Me.lblContactNom.Text = "Nom"
        End If

    End Sub

    Private Sub txtFaxContact_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFaxContact.TextChanged

        If txtTelContact.Text <> "" Or txtFaxContact.Text <> "" Or txtMail.Text <> "" Then
            Me.lblContactNom.Text = "Nom *"
        Else
            Me.lblContactNom.Text = "Nom"
        End If

    End Sub

    Private Sub txtMail_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMail.EditValueChanged

        If txtTelContact.Text <> "" Or txtFaxContact.Text <> "" Or txtMail.Text <> "" Then
            Me.lblContactNom.Text = "Nom *"
        Else
            Me.lblContactNom.Text = "Nom"
        End If

    End Sub

#End Region

End Class
