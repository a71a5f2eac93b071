' Saves the client form to the portfolio database. Enregistrer first asks TestEnregistrerClient
' and then TestEnregistrerCompte what to do, and then writes the client, its company link and its
' bank account, in that order. Both tests answer with the same codes (0 nothing, 1 update, 2
' insert, 3 cancel, and for the client also 4, accepted without saving), and either may switch
' intIdClient or intIdCompte to an existing record. The form fields objTableTemp, donnees,
' strRisque and blnAjouterClientASocieteSelectionnee carry state between these methods, so the
' client test must run before the account test and before the writes. Every SQL text is built by
' concatenation with each single quote doubled.
Imports TurboDLL

Partial Public Class FormClient
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Inserts the client, reads its new ID back by code into intIdClient, then links it to the
    ''' selected company. The first failure returns False, and any rows already written stay in
    ''' place.
    ''' </summary>
    Private Function AjouterClient() As Boolean
        Dim strReqInsert As String
        Dim strReqSelect As String
        ' The unquoted NULL stores SQL NULL for an empty mail. Every other empty field is stored
        ' as an empty string, ''.
        Dim strEmail As String = "NULL"

        If txtMail.Text <> "" Then
            strEmail = "'" & Replace(txtMail.Text, "'", "''") & "'"
        End If

        strReqInsert = "INSERT INTO CLIENT ( " + _
                    "CLI_CODE, " + _
                    "CLI_RS, " + _
                    "CLI_AD1, " + _
                    "CLI_AD2, " + _
                    "CLI_CP, " + _
                    "CLI_VILLE, " + _
                    "CLI_TEL, " + _
                    "CLI_MAIL, " + _
                    "CLI_REFTIRE, " + _
                    "CLI_SIREN " + _
                    ") VALUES ( " + _
                    "'" & Replace(cbosCodeClient.Text, "'", "''") & "', " + _
                    "'" & Replace(txtRaisonSociale.Text, "'", "''") & "', " + _
                    "'" & Replace(txtAdresse1.Text, "'", "''") & "', " + _
                    "'" & Replace(txtAdresse2.Text, "'", "''") & "', " + _
                    "'" & Replace(txtnumCodePostal.Text, "'", "''") & "', " + _
                    "'" & Replace(txtVille.Text, "'", "''") & "', " + _
                    "'" & Replace(txtnumTelephone.Text, "'", "''") & "', " + _
                    strEmail & ", " + _
                    "'" & Replace(txtRefTire.Text, "'", "''") & "', " + _
                    "'" & Replace(txtnumSiren.Text, "'", "''") & "' " + _
                    " );"
        ' A result of 0 from ExecuterRequete is treated as failure here and in every other write
        ' in this file.
        If BaseDeDonnees.ExecuterRequete(strReqInsert, AccesModules.ListeModule.ModulePortefeuille.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        ' Sorting by ID_CLIENT descending makes Rows(0) the highest ID carrying this code, even if
        ' the code is shared by several rows.
        strReqSelect = "SELECT ID_CLIENT from CLIENT " + _
                    "WHERE CLI_CODE = '" & Replace(cbosCodeClient.Text, "'", "''") & "' ORDER BY ID_CLIENT DESC;"

        ' objTableTemp is a shared form field. Overwriting it here replaces the rows that
        ' TestEnregistrerClient loaded.
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strReqSelect, AccesModules.ListeModule.ModulePortefeuille.BDD, True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then
            Return False
        Else
            If objTableTemp.Rows.Count = 0 Then
                Return False
            End If
        End If
        intIdClient = CType(objTableTemp.Rows(0)("ID_CLIENT"), Integer)

        If AjouterSocieteClient() = False Then
            Return False
        End If

        Return True

    End Function

    Private Function AjouterSocieteClient() As Boolean
        Dim strReqInsert As String

        ' Both values are sent as quoted strings, even though both are numbers. intIdClient must
        ' already be final, which the callers ensure.
        strReqInsert = "INSERT INTO SOCIETE_CLIENT ( " + _
                        "SOC_CODE, " + _
                        "ID_CLIENT " + _
                        ") VALUES ( " + _
                        "'" & gintSocieteSelectionne & "', " + _
                        "'" & intIdClient & "');"
        If BaseDeDonnees.ExecuterRequete(strReqInsert, AccesModules.ListeModule.ModulePortefeuille.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Updates all ten client columns of the row identified by intIdClient. That ID comes from the
    ''' loaded client, or from TestEnregistrerClient when it adopts an existing record.
    ''' </summary>
    Private Function ModifierClient() As Boolean

        Dim strReqUpdate As String
        Dim strEmail As String = "NULL"

        If txtMail.Text <> "" Then
            strEmail = "'" & Replace(txtMail.Text, "'", "''") & "'"
        End If

        strReqUpdate = "UPDATE CLIENT SET " + _
                        "CLI_CODE='" & Replace(cbosCodeClient.Text, "'", "''") & "', " + _
                        "CLI_RS='" & Replace(txtRaisonSociale.Text, "'", "''") & "', " + _
                        "CLI_AD1='" & Replace(txtAdresse1.Text, "'", "''") & "', " + _
                        "CLI_AD2='" & Replace(txtAdresse2.Text, "'", "''") & "', " + _
                        "CLI_CP='" & Replace(txtnumCodePostal.Text, "'", "''") & "', " + _
                        "CLI_VILLE='" & Replace(txtVille.Text, "'", "''") & "', " + _
                        "CLI_TEL='" & Replace(txtnumTelephone.Text, "'", "''") & "', " + _
                        "CLI_MAIL=" & strEmail & ", " + _
                        "CLI_REFTIRE='" & Replace(txtRefTire.Text, "'", "''") & "', " + _
                        "CLI_SIREN ='" & Replace(txtnumSiren.Text, "'", "''") & "' " + _
                        "WHERE ID_CLIENT=" & intIdClient & ";"
        If BaseDeDonnees.ExecuterRequete(strReqUpdate, AccesModules.ListeModule.ModulePortefeuille.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Inserts a bank account for intIdClient and reads its DOC_CODE back into intIdCompte. A
    ''' client with a rating but no account name and no RIB gets a placeholder account named COMPTE
    ''' PROSPECT.
    ''' </summary>
    Private Function AjouterCompte() As Boolean
        Dim strReqInsert As String
        Dim strReqSelect As String

        strReqInsert = "INSERT INTO DOMICILIATION_CLIENT ( " + _
                        "ID_CLIENT, " + _
                        "DOC_CB, " + _
                        "DOC_CG, " + _
                        "DOC_COMPTE, " + _
                        "DOC_CLERIB, " + _
                        "DOC_AGENCE " + _
                        ") VALUES ( " + _
                        "'" & intIdClient & "', "
        ' The rating is known, no account name is given and all four RIB parts are empty. Together
        ' these choose the placeholder, and the same test appears again below so that the
        ' read-back looks for the row just inserted.
        If strRisque <> "" AndAlso cbosCompte.Text = "" AndAlso txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text = "" Then

            strReqInsert = strReqInsert + _
                        "'00000', " + _
                        "'00000', " + _
                        "'00000000000', " + _
                        "'00', " + _
                        "'COMPTE PROSPECT' );"
        Else
            strReqInsert = strReqInsert + _
                        "'" & Replace(txtnumRib1.Text, "'", "''") & "', " + _
                        "'" & Replace(txtnumRib2.Text, "'", "''") & "', " + _
                        "'" & Replace(txtRib3.Text, "'", "''") & "', " + _
                        "'" & Replace(txtnumRib4.Text, "'", "''") & "', " + _
                        "'" & Replace(cbosCompte.Text, "'", "''") & "' );"
        End If

        If BaseDeDonnees.ExecuterRequete(strReqInsert, AccesModules.ListeModule.ModulePortefeuille.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        strReqSelect = ""
        If strRisque <> "" AndAlso cbosCompte.Text = "" AndAlso txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text = "" Then
            ' Finds the placeholder row by its fixed values for this client. Taking the highest
            ' DOC_CODE picks the newest one if several exist.
            strReqSelect = "SELECT DOC_CODE from DOMICILIATION_CLIENT " + _
                           "WHERE DOC_AGENCE = 'COMPTE PROSPECT' AND DOC_CB = '00000' AND DOC_CG = '00000' " + _
                           "AND DOC_COMPTE = '00000000000' AND DOC_CLERIB = '00' AND ID_CLIENT = " & intIdClient & " ORDER BY DOC_CODE DESC;"
        Else
            ' Matches on the account name only. If the client has two accounts with the same name,
            ' the higher DOC_CODE is taken.
            strReqSelect = "SELECT DOC_CODE from DOMICILIATION_CLIENT " + _
                           "WHERE DOC_AGENCE = '" & Replace(cbosCompte.Text, "'", "''") & "' AND ID_CLIENT = " & intIdClient & " ORDER BY DOC_CODE DESC;"
        End If


        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strReqSelect, AccesModules.ListeModule.ModulePortefeuille.BDD, True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then
            Return False
        Else
            If objTableTemp.Rows.Count = 0 Then
                Return False
            End If
        End If
        ' ModifierCompte and later saves use this ID to target the account.
        intIdCompte = CType(objTableTemp.Rows(0)("DOC_CODE"), Integer)
        Return True

    End Function

    ''' <summary>
    ''' Filters on both ID_CLIENT and DOC_CODE, so intIdCompte must already point at one of this
    ''' client's accounts.
    ''' </summary>
    Private Function ModifierCompte() As Boolean

        Dim strReqUpdate As String

        strReqUpdate = "UPDATE DOMICILIATION_CLIENT SET " + _
                        "DOC_CB='" & Replace(txtnumRib1.Text, "'", "''") & "', " + _
                        "DOC_CG='" & Replace(txtnumRib2.Text, "'", "''") & "', " + _
                        "DOC_COMPTE='" & Replace(txtRib3.Text, "'", "''") & "', " + _
                        "DOC_CLERIB='" & Replace(txtnumRib4.Text, "'", "''") & "', " + _
                        "DOC_AGENCE='" & Replace(cbosCompte.Text, "'", "''") & "' " + _
                        "WHERE ID_CLIENT=" & intIdClient & " AND DOC_CODE=" & intIdCompte & ";"
        If BaseDeDonnees.ExecuterRequete(strReqUpdate, AccesModules.ListeModule.ModulePortefeuille.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Runs the two tests, then the writes. It returns False on a cancel or a failed write, and
    ''' True when everything succeeded or when the client test answered 4.
    ''' </summary>
    Private Function Enregistrer() As Boolean
        Dim strRibTemp As String
        Dim intIdCompteTemp As Integer
        Dim intAction As Integer
        Dim blnReussi As Boolean = True
        Dim intIdClientTemp As Integer
        Dim intTestEnregistrerClient As Integer
        ' The IDs are saved because either test may switch the form to an existing record. A
        ' cancel restores them so the form still points where it did.
        intIdCompteTemp = intIdCompte
        intIdClientTemp = intIdClient

        ' Reset before each save. It is passed to every GeneralConfirmerModifSiPlusieursSocietes
        ' call in both tests.
        blnPoserQuestion = True
        ' Code 4 returns True without writing anything, neither the client nor the account.
        intTestEnregistrerClient = TestEnregistrerClient()
        If intTestEnregistrerClient = 3 Then
            intIdCompte = intIdCompteTemp
            intIdClient = intIdClientTemp
            Return False
        ElseIf intTestEnregistrerClient = 4 Then
            Return True
        End If

        intAction = 0

        strRibTemp = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text
        'Si c'est une création de compte vide
        If intIdClient = -1 AndAlso strRisque <> "" AndAlso cbosCompte.Text = "" AndAlso strRibTemp = "" Then
            intAction = 2
        ElseIf intIdClient <> -1 AndAlso strRisque <> "" AndAlso _
        ((cbosCompte.Text = "COMPTE PROSPECT" AndAlso strRibTemp = "00000000000000000000000") Or _
         (cbosCompte.Text = "" AndAlso strRibTemp = "")) Then
            'Compte prospect ou compte vide : pas d'enregistrement du compte
        Else
            ' Only reached when an account name or a RIB is present, or when there is no rating.
            intAction = TestEnregistrerCompte()
        End If

        If intAction = 3 Then
            intIdCompte = intIdCompteTemp
            intIdClient = intIdClientTemp
            Return False
        End If

        ' Code 0 skips the client write, but the account is still processed below.
        If intTestEnregistrerClient = 1 Then
            blnReussi = ModifierClient()
        ElseIf intTestEnregistrerClient = 2 Then
            blnReussi = AjouterClient()
        End If

        If blnReussi = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' The flag is set by TestEnregistrerClient when the code matched a client of another
        ' company. It adds a link row for the selected company.
        If blnAjouterClientASocieteSelectionnee Then
            blnReussi = AjouterSocieteClient()
        End If

        If blnReussi = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If


        ' The account is written last, because AjouterCompte and ModifierCompte need the final
        ' intIdClient, which AjouterClient may just have set.
        If intAction = 1 Then
            blnReussi = ModifierCompte()
        ElseIf intAction = 2 Then
            blnReussi = AjouterCompte()
        End If


        If blnReussi = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        Return blnReussi

    End Function

    'Retourne 0 si aucune modification, retourne 2 si besoin d'insertion, retourne 1 si modification, retourne 3 si annulation
    '4 si OK mais ne pas enregistrer le client
    Private Function TestEnregistrerClient() As Integer
        'Vérifie que la mise à jour est possible d'accèder à la base
        If PortefeuilleTestPresenceBaseClient(objTableTemp, intIdClient, cbosCodeClient.Text) = False Then
            ' The rows read afterwards come from objTableTemp, which this call is given. Code 3
            ' makes Enregistrer stop.
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return 3
        End If

        ' No matching client exists, so the client must be inserted.
        If objTableTemp.Rows.Count = 0 Then
            Return 2
        End If


        ' This is a loaded client. Indexes 0 to 9 of the on-screen values are compared with the
        ' donnees snapshot. For example, a changed phone differs at index 6 and gives 1 after
        ' confirmation. Indexes 10 and 11 (the account) are left to TestEnregistrerCompte.
        If intIdClient <> -1 Then
            Dim objRecordset As String()
            Dim strRIBTemp As String
            Dim intIndice As Integer

            strRIBTemp = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text

            ' Twelve entries, indexes 0 to 11, in the same order as donnees. TestEnregistrerCompte
            ' builds the same layout.
            ReDim objRecordset(11)
            objRecordset(0) = cbosCodeClient.Text
            objRecordset(1) = txtRaisonSociale.Text
            objRecordset(2) = txtAdresse1.Text
            objRecordset(3) = txtAdresse2.Text
            objRecordset(4) = txtnumCodePostal.Text
            objRecordset(5) = txtVille.Text
            objRecordset(6) = txtnumTelephone.Text
            objRecordset(7) = txtnumSiren.Text
            objRecordset(8) = txtRefTire.Text
            objRecordset(9) = txtMail.Text
            objRecordset(10) = cbosCompte.Text
            objRecordset(11) = strRIBTemp

            For intIndice = 0 To 9
                If donnees(intIndice) <> objRecordset(intIndice) Then
                    If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6500) = False Then
                        Return 3
                    End If
                    Return 1
                End If
            Next intIndice

        Else
            ' This is a new entry whose code matches an existing client. The branch chooses
            ' between updating that client, dropping the save, or linking the client to this
            ' company.
            Dim strFiltre As String
            Dim strTri As String
            Dim objTableRow() As DataRow
            Dim objRow As DataRow
            Dim intReponse As DialogResult
            Dim strClientModifie As String


            ' SOC_CODE is numeric in the DataTable filter, so the value is not quoted.
            strFiltre = "SOC_CODE = " & gintSocieteSelectionne & ""
            strTri = "SOC_CODE ASC"

            objTableRow = objTableTemp.Select(strFiltre, strTri, DataViewRowState.CurrentRows)
            If objTableRow Is Nothing = False And objTableRow.Length <> 0 Then
                ' The client already belongs to the selected company. Yes locks it and updates it
                ' instead, No returns 4, and any other answer cancels.
                intReponse = Alerte1.AlerteAfficherMessage(7300, "", "", "")
                Me.Refresh()
                If intReponse = DialogResult.Yes Then
                    ' The record must be locked before it is adopted. If the lock fails, message
                    ' 8830 is shown and the save is cancelled.
                    If BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, objTableTemp.Rows(0)("ID_CLIENT"), 0, _
                                                        gintSocieteSelectionne, _
                                                        -1, _
                                                        TurboDLL.General.ListeTypeElement.TYPE_CLIENT, 0, -1) = True Then
                        If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6500) = False Then
                            Return 3
                        End If

                        ' The form now edits the existing client. Enregistrer puts back -1 if a
                        ' later step cancels.
                        intIdClient = objTableTemp.Rows(0)("ID_CLIENT")
                        Return 1
                    Else
                        Alerte1.AlerteAfficherMessage(8830, "", "", "")
                        Return 3
                    End If
                ElseIf intReponse = DialogResult.No Then
                    Return 4
                Else
                    Return 3
                End If
            Else
                objRow = objTableTemp.Rows(0)
                Dim objTableTemp2 As DataTable
                Dim strReq As String

                ' This text is shown when SOC_CODE is null or the company lookup finds nothing.
                strClientModifie = "(inconnue)"
                If objRow.Item("SOC_CODE") Is DBNull.Value = False Then
                    ' The company name is read from the ModuleSociete database, not the portfolio
                    ' one.
                    strReq = "SELECT SOC_NOM from SOCIETE WHERE SOC_CODE = " & objRow.Item("SOC_CODE").ToString & ";"
                    objTableTemp2 = Nothing
                    objTableTemp2 = BaseDeDonnees.RecupererDonneesBase(strReq, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
                    If objTableTemp2 Is Nothing = False AndAlso objTableTemp2.Rows.Count <> 0 Then
                        strClientModifie = objTableTemp2.Rows(0)("SOC_NOM")
                    End If
                End If

                intReponse = Alerte1.AlerteAfficherMessage(6510, strClientModifie, "", "")
                ' MsgBoxResult.Yes and DialogResult.Yes have the same value, so the comparison
                ' works. Unlike the same-company case, any answer other than Yes cancels.
                If intReponse = MsgBoxResult.Yes Then
                    If BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, objTableTemp.Rows(0)("ID_CLIENT"), 0, _
                                                       gintSocieteSelectionne, _
                                                       -1, _
                                                       TurboDLL.General.ListeTypeElement.TYPE_CLIENT, 0, -1) = True Then

                        If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6500) = False Then
                            Return 3
                        End If
                        intIdClient = objTableTemp.Rows(0)("ID_CLIENT")
                        ' The client is also linked to the selected company once its update
                        ' succeeds.
                        blnAjouterClientASocieteSelectionnee = True
                        Return 1
                    Else
                        Alerte1.AlerteAfficherMessage(8830, "", "", "")
                        Return 3

                    End If
                Else
                    Return 3
                End If
            End If

        End If
        ' Reached when a loaded client shows no difference in fields 0 to 9.
        Return 0
    End Function

    'Retourne 0 si aucun test effectué, retourne 2 si besoin d'insertion, retourne 1 si modification, retourne 3 si annulation
    Private Function TestEnregistrerCompte() As Integer
        ' Without an account name there is nothing to test, so the answer is 0.
        If cbosCompte.Text = "" Then
            Return 0
        End If

        ' This is a loaded account. Only the name (index 10) and the joined RIB (index 11) are
        ' compared. After confirmation, the duplicate-RIB check decides between update (1) and
        ' cancel (3).
        If intIdCompte <> -1 Then
            Dim objRecordset As String()
            Dim strRIBTemp As String
            Dim intIndice As Integer

            strRIBTemp = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text

            ReDim objRecordset(11)
            objRecordset(0) = cbosCodeClient.Text
            objRecordset(1) = txtRaisonSociale.Text
            objRecordset(2) = txtAdresse1.Text
            objRecordset(3) = txtAdresse2.Text
            objRecordset(4) = txtnumCodePostal.Text
            objRecordset(5) = txtVille.Text
            objRecordset(6) = txtnumTelephone.Text
            objRecordset(7) = txtnumSiren.Text
            objRecordset(8) = txtRefTire.Text
            objRecordset(9) = txtMail.Text
            objRecordset(10) = cbosCompte.Text
            objRecordset(11) = strRIBTemp

            For intIndice = 10 To 11
                If donnees(intIndice) <> objRecordset(intIndice) Then
                    If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6500) = False Then
                        Return 3
                    End If
                    If PortefeuilleEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) = True Then
                        Return 1
                    Else
                        Return 3
                    End If
                End If
            Next intIndice

        Else
            ' objTableTemp still holds what TestEnregistrerClient loaded, and is read here for
            ' DOC_AGENCE and DOC_CODE. This is why this test must run after that one.
            Dim strFiltre As String
            Dim strTri As String
            Dim objTableRow() As DataRow

            If objTableTemp.Rows.Count <> 0 Then
                If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6500) = False Then
                    Return 3
                End If

                ' Quotes are doubled because the DataTable filter uses the same string syntax as
                ' SQL.
                strFiltre = "DOC_AGENCE = '" & Replace(cbosCompte.Text, "'", "''") & "'"
                strTri = "DOC_AGENCE"

                objTableRow = objTableTemp.Select(strFiltre, strTri, DataViewRowState.CurrentRows)
                If objTableRow Is Nothing = False And objTableRow.Length <> 0 Then
                    ' A client account with the same name is adopted, so ModifierCompte updates it
                    ' instead of inserting a duplicate.
                    intIdCompte = objTableRow(0)("DOC_CODE")
                    If PortefeuilleEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) = True Then
                        Return 1
                    Else
                        Return 3
                    End If

                Else
                    ' intIdCompte is still -1 here, because no existing account was matched.
                    If PortefeuilleEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) = True Then
                        Return 2
                    Else
                        Return 3
                    End If

                End If
            Else
                If PortefeuilleEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) = True Then
                    Return 2
                Else
                    Return 3
                End If
            End If
        End If
        ' Reached when neither the account name nor the RIB changed.
        Return 0
    End Function

    ''' <summary>
    ''' Enter is turned into Tab so that focus moves to the next field. Any other key except Ctrl
    ''' sets blnActiverEventCboLeave while a combo is active. F5 runs the lookup button.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Keys.Return) OrElse (e.KeyCode = Keys.Return) Then
            SendKeys.Send("{TAB}") 'pour passer à la case suivante
        End If

        If e.KeyCode <> Keys.ControlKey AndAlso (e.KeyCode <> Keys.Return AndAlso e.KeyCode <> Keys.Return) Then
            ' The test uses the name of the active control's direct base class. A control that
            ' derives from ComboBox through another class does not match.
            If Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = True 'cohérence souris-clavier
            End If
        End If

        If e.KeyCode = Keys.F5 Then
            btnCoface.PerformClick()
        End If

    End Sub

    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' The character code is compared numerically with the value of Keys.Cancel. When they
        ' match inside a combo, the flag set by KeyDown is cleared.
        If Asc(e.KeyChar) = Keys.Cancel Then
            If Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = False
            End If
        End If
    End Sub

    Private Sub FormClient_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' -1 means a client is being created, so the creation topic is chosen. Otherwise the edit
        ' topic is used, and the main form then shows the help.
        If intIdClient = -1 Then
            AideMajParametres(AccesModules.ListeModule.ModulePortefeuille.PORT_CLIENTS, "#Creer", "")
        Else
            AideMajParametres(AccesModules.ListeModule.ModulePortefeuille.PORT_CLIENTS, "#Modifier", "")
        End If

        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

End Class
