' Saves a direct-debit recipient in a group and supports the form that edits it. fct_Enregistrer
' runs a chain of checks on the bank, recipient, account, other groups, mandates and automatic
' debit, then writes them in that order, restoring ids and text boxes when anything refuses or
' fails. The write steps share intIdBanque, intIdDest, intIdCompte and strGroupe, and blnIsB2b
' picks the B2B or core database for every query. Other routines show "empty" labels over the
' group and mandate grids, focus mandate rows, assemble the IBAN from ten boxes, and snapshot
' field values into donnees. The rest prints mandate forms and handles keyboard and help events.
Imports TurboDLL
Imports TurboDLL.AccesModules

Partial Public Class FormDestinataireDDGroupe
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Enregistrement"

    ''' <summary>
    ''' Runs every check before any write, so a refused check leaves the database untouched. Each
    ''' check is reached only when the one before it did not refuse. Its code then picks the write:
    ''' 1 modifies and 2 adds for the recipient and account, and 1 saves for mandates and groups.
    ''' Returns True only when every write step succeeds.
    ''' </summary>
    Private Function fct_Enregistrer() As Boolean
        Dim blnResultat As Boolean = True
        Dim intTestCompte As Integer
        Dim intTestDestinataire As Integer
        Dim intTestBanque As Integer
        Dim intTestAutreGroupe As Integer
        Dim intTestMandat As Integer
        Dim intTestPrelAuto As Integer

        ' Copies of the ids on entry. The refusal paths below write them back, so the form's ids
        ' are as they were before the attempt.
        Dim intIdCompteMemoire As Integer = intIdCompte
        Dim intIdDestMemoire As Integer = intIdDest
        Dim intIdBanqueMemoire As Integer = intIdBanque

        blnPoserQuestion = True

        '****************************'
        '*** VERIFICATION BANQUE ***'

        intTestBanque = fct_TestEnregistrerBanque()
        ' A bank refusal restores only intIdBanque, because no later check has run yet.
        If intTestBanque = 3 Then
            intIdBanque = intIdBanqueMemoire
            Return False
        Else
            '**************************'
            '*** VERIFICATION DEST ***'
            intTestDestinataire = fct_TestEnregistrerdestinataire()

            If intTestDestinataire = 3 Then
                intIdCompte = intIdCompteMemoire
                intIdDest = intIdDestMemoire
                intIdBanque = intIdBanqueMemoire
                Return False
            Else
                '*************************'
                '*** VERIFICATION DO ***'

                intTestCompte = fct_TestEnregistrerCompte()

                If intTestCompte = 3 Then
                    intIdCompte = intIdCompteMemoire
                    intIdDest = intIdDestMemoire
                    intIdBanque = intIdBanqueMemoire
                    Return False
                Else
                    '***************************'
                    '*** VERIFICATION GROUPE ***'

                    intTestAutreGroupe = fct_TestEnregistrerGroupes()

                    If intTestAutreGroupe = 3 Then
                        intIdCompte = intIdCompteMemoire
                        intIdDest = intIdDestMemoire
                        intIdBanque = intIdBanqueMemoire
                        Return False
                    Else
                        '****************************'
                        '*** VERIFICATION MANDAT ***'

                        intTestMandat = TestEnregistrerMandats()

                        If intTestMandat = 3 Then
                            intIdCompte = intIdCompteMemoire
                            intIdDest = intIdDestMemoire
                            intIdBanque = intIdBanqueMemoire
                            Return False
                        Else

                            '*******************************************'
                            '*** VERIFICATION prélèvement automatique ***'
                            intTestPrelAuto = fct_TestEnregistrerPrelevementAuto()

                            ' The automatic-debit check refuses with 0, not 3 like the others.
                            If intTestPrelAuto = 0 Then
                                intIdCompte = intIdCompteMemoire
                                intIdDest = intIdDestMemoire
                                intIdBanque = intIdBanqueMemoire
                                Return False
                            End If
                        End If
                    End If
                End If

            End If
        End If

        ' Keeps the raw texts in the order sub_RestaurerTextes expects (indices 0 to 5). Each box
        ' then gets its strDoubleApostrophe value for the save steps, and every failure path below
        ' puts the raw texts back.
        Dim strTextesMemoire() As String = {txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, txtIdentification.Text, txtReferenceGroupe.Text, txtMotif1.Text}
        txtRaisonSociale.Text = txtRaisonSociale.strDoubleApostrophe
        txtAdresse1.Text = txtAdresse1.strDoubleApostrophe
        txtAdresse2.Text = txtAdresse2.strDoubleApostrophe
        txtIdentification.Text = txtIdentification.strDoubleApostrophe
        txtReferenceGroupe.Text = txtReferenceGroupe.strDoubleApostrophe
        txtMotif1.Text = txtMotif1.strDoubleApostrophe


        '************************'
        '*** ENREGISTREMENT BANQUE ***'
        blnResultat = AjouterCreationBanque()
        ' The bank is written first so that intIdBanque holds an existing or new bank id before
        ' the recipient and account steps run.
        If Not blnResultat Then
            sub_RestaurerTextes(strTextesMemoire)
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        '*************************'
        '*** ENREGISTREMENT DEST ***'
        Select Case intTestDestinataire
            Case 1
                blnResultat = fct_Modifierdestinataire()
            Case 2
                blnResultat = fct_Ajouterdestinataire()
        End Select

        ' If intTestDestinataire is neither 1 nor 2, no call is made and blnResultat still holds
        ' True from the bank step, so this test passes.
        If Not blnResultat Then
            sub_RestaurerTextes(strTextesMemoire)
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' Linking the recipient to the selected company happens only when
        ' blnAjouterDestASocieteSelectionnee is set, and only after the recipient write has
        ' succeeded.
        If blnAjouterDestASocieteSelectionnee Then
            blnResultat = fct_AjouterSocieteBenef()
            If Not blnResultat Then
                sub_RestaurerTextes(strTextesMemoire)
                Alerte1.AlerteAfficherMessage(8124, "", "", "")
                Return False
            End If
        End If

        '************************'
        '*** ENREGISTREMENT DO ***'

        Select Case intTestCompte
            Case 1
                blnResultat = fct_ModifierCompte()
            Case 2
                blnResultat = fct_AjouterCompte()
        End Select


        ' As with the recipient, an account code other than 1 or 2 skips the write, and the True
        ' from the earlier step carries through.
        If Not blnResultat Then
            sub_RestaurerTextes(strTextesMemoire)
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        '************************'
        '*** ENREGISTREMENT mandat ***'

        If intTestMandat = 1 Then

            blnResultat = fct_EnregistrerMandats()
        End If

        ' When intTestMandat is not 1, nothing is saved and this re-tests the earlier True, so the
        ' step passes.
        If Not blnResultat Then
            sub_RestaurerTextes(strTextesMemoire)
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        '************************'
        '*** ENREGISTREMENT autre groupe ***'

        If intTestAutreGroupe = 1 Then
            blnResultat = fct_EnregistrerGroupes()
        End If

        If Not blnResultat Then
            sub_RestaurerTextes(strTextesMemoire)
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        '***************************************
        '*** ENREGISTREMENT prélévement auto ***'
        blnResultat = fct_EnregistrerPrelevementAuto()
        ' This failure path restores the texts but shows no alert message.
        If Not blnResultat Then
            sub_RestaurerTextes(strTextesMemoire)
            Return False
        End If

        Return blnResultat

    End Function

    ''' <summary>
    ''' Expects the six-element array built in fct_Enregistrer. The index order must match that
    ''' array, or values land in the wrong boxes.
    ''' </summary>
    Private Sub sub_RestaurerTextes(ByVal strTextes() As String)
        txtRaisonSociale.Text = strTextes(0)
        txtAdresse1.Text = strTextes(1)
        txtAdresse2.Text = strTextes(2)
        txtIdentification.Text = strTextes(3)
        txtReferenceGroupe.Text = strTextes(4)
        txtMotif1.Text = strTextes(5)
    End Sub
    ''' <summary>
    ''' Sets intIdBanque to a bank matching the BIC, creating one if needed. An existing BIC is
    ''' reused. Otherwise a row is inserted whose name is unique within 70 characters. Returns False
    ''' only when the insert reports no affected rows.
    ''' </summary>
    Private Function AjouterCreationBanque() As Boolean

        Dim strRequete As String

        Dim myRow As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_BIC = '" & txtCodeBic.Text.Replace("'", "''") & "'", If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD(), ListeModule.ModuleSEPADebitDirect.BDD()), Nothing, True, -1, Nothing, Nothing)

        ' A bank with this BIC already exists, so its id is reused and no new row is added.
        If myRow IsNot Nothing Then
            intIdBanque = CInt(myRow.Item("ID_BANQUE"))
            Return True
        End If

        ' An empty bank name falls back to the BIC as the name key.
        Dim strCleBanque As String = txtNomBanque.Text
        If TurboDLL.General.IsEmpty(strCleBanque, True) Then
            strCleBanque = txtCodeBic.Text
        End If
        myRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_NOM = '" & strCleBanque.Replace("'", "''") & "'", If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD(), ListeModule.ModuleSEPADebitDirect.BDD()), Nothing, True, -1, Nothing, Nothing)
        ' A name that is already taken gets a counter 1, 2, ... until no row matches. The base is
        ' cut so the result stays within 70 characters. Example: "Banque Test" taken once becomes
        ' "Banque Test1". A 70-character base with counter 10 keeps 68 characters plus "10".
        If myRow IsNot Nothing Then
            Dim intNB As Integer = 0
            Dim strCleBanquePP As String = strCleBanque
            ' mise en place d'un nom de banque unique
            Do
                intNB += 1
                If strCleBanquePP.Length + intNB.ToString.Length > 70 Then
                    strCleBanque = strCleBanquePP.Substring(0, 70 - intNB.ToString.Length) & intNB
                Else
                    strCleBanque = strCleBanquePP & intNB
                End If
                myRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_NOM = '" & strCleBanque.Replace("'", "''") & "'", If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD(), ListeModule.ModuleSEPADebitDirect.BDD()), Nothing, True, -1, Nothing, Nothing)
            Loop Until myRow Is Nothing
        End If

        '**************************'
        '*** construction requete ***'

        strRequete = "INSERT INTO BANQUE ( BQE_CODEPAYS, BQE_NOM, BQE_BIC ) VALUES ( '" & _
                      TurboDLL.General.TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) & "', '" & _
                      Strings.Left(strCleBanque, 70).Replace("'", "''") & "', '" & _
                      txtCodeBic.Text.Replace("'", "''") & "' );"

        ' The insert uses the possibly suffixed name, cut by Strings.Left to 70 characters for a
        ' long name that never needed a suffix. The new id is read back from the same database
        ' right after the insert.
        If BaseDeDonnees.ExecuterRequete(strRequete, If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD(), ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        Else
            intIdBanque = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD(), ListeModule.ModuleSEPADebitDirect.BDD()), -1, Nothing, Nothing)
            Return True
        End If

    End Function

    ''' <summary>
    ''' Writes the automatic-debit settings onto the REPERE_DESTINATAIRE row matched by intIdDest,
    ''' strGroupe and intIdCompte. These must already hold the values from the earlier steps.
    ''' </summary>
    Private Function fct_EnregistrerPrelevementAuto() As Boolean
        Dim donnee As Date
        Dim blnReponse As Boolean

        ' Modification du repère destinataire
        If Not blnPrelevementAuto Then
            ' With automatic debit off, only the flag is cleared. The other debit columns stay as
            ' they are, and the result of the query is not examined.
            strRequeteSQL = "UPDATE REPERE_DESTINATAIRE SET DEST_AUTO = 0 WHERE ID_DEST = " & intIdDest & " AND DEST_REPERE = '" & Strings.Replace(strGroupe, "'", "''") & "' AND DOD_CODE = " & intIdCompte
            BaseDeDonnees.ExecuterRequete(strRequeteSQL, If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD(), ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing)
            Return True
        End If

        Try
            strRequeteSQL = "UPDATE REPERE_DESTINATAIRE SET "
            If Not blnPrelevementAuto Then
                strRequeteSQL = strRequeteSQL & "DEST_AUTO = '0',"
            Else
                strRequeteSQL = strRequeteSQL & "DEST_AUTO = '-1',"
            End If

            strRequeteSQL = strRequeteSQL & "DEST_PERIODICITE = " & TurboDLL.General.TransformeCStr(txtnumPeriodicite.EditValue, False, True) & ", "

            '******************'
            '*** remplissage date prélèvement auto ****'
            donnee = dtpPremierPrel.DateTime
            ' The first debit date is always written. The count is written only when the "total
            ' number" option is checked (otherwise 0). The end date is written only when the "last
            ' debit" option is checked (otherwise NULL).
            strRequeteSQL = strRequeteSQL & "DEST_PREMIER_AVP = " & TurboDLL.General.FormaterDate(CDate(dtpPremierPrel.EditValue), False) & ", "

            If radDureeNbTotalPrel.CheckState = CheckState.Checked Then
                '*** remplissage total prélèvement auto ****'
                strRequeteSQL = strRequeteSQL & "DEST_NB_AVP = " & TurboDLL.General.TransformeCStr(txtnumNbPrel.EditValue, False, True) & ", "
            Else
                strRequeteSQL = strRequeteSQL & "DEST_NB_AVP = 0, "
            End If

            If radDureeDernierPrel.CheckState = CheckState.Checked Then
                '*** remplissage dernier prélèvement auto****'
                strRequeteSQL = strRequeteSQL & "DEST_FIN_AVP = " & TurboDLL.General.FormaterDate(CDate(dtpDernierPrel.EditValue), False) & ", "
            Else
                strRequeteSQL = strRequeteSQL & "DEST_FIN_AVP = NULL, "
            End If

            ' Every fragment ends with ", ", so the last two characters are cut. For example "...,
            ' DEST_FIN_AVP = NULL, " becomes "..., DEST_FIN_AVP = NULL" before the WHERE clause is
            ' added.
            strRequeteSQL = strRequeteSQL.Substring(0, strRequeteSQL.Length - 2)

            '******************'
            strRequeteSQL = strRequeteSQL & " WHERE ID_DEST = " & intIdDest

            ' ajout repere
            strRequeteSQL = strRequeteSQL & " AND DEST_REPERE = '" & Strings.Replace(strGroupe, "'", "''") & "'"

            ' ajout condition dod_code
            strRequeteSQL = strRequeteSQL & " AND DOD_CODE = " & intIdCompte


            ' The affected-row count is not checked. Only an exception while building or running
            ' the query makes this return False.
            BaseDeDonnees.ExecuterRequete(strRequeteSQL, If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD(), ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing)

            blnReponse = True

        Catch ex As Exception
            blnReponse = False
        End Try

        Return blnReponse

    End Function

#End Region

#Region "Affichage panel grille intermédiaire"


    ''' <summary>
    ''' Places the label inside the group grid, just under the header at (8, 27). It is 20 pixels
    ''' narrower than the grid and anchored left and right, so it stretches with the grid.
    ''' </summary>
    Private Sub sub_AfficherPanelGroupeVide(ByVal blnAfficherAucunGroupePP As Boolean)

        lblGroupeVideDataGridAutreGroupe.Text = TurboDLL.General.Traduire("Aucun groupe associé au compte.")
        lblGroupeVideDataGridAutreGroupe.TextAlign = ContentAlignment.MiddleCenter
        lblGroupeVideDataGridAutreGroupe.BackColor = Color.White

        lblGroupeVideDataGridAutreGroupe.Location = New Point(8, 27)
        lblGroupeVideDataGridAutreGroupe.Size = New Size(GridControlAutreGroupe.Width - 20, 20)

        lblGroupeVideDataGridAutreGroupe.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right

        lblGroupeVideDataGridAutreGroupe.Show()

        ' The label is added to the grid's controls only once, so repeated calls do not stack
        ' copies.
        If Not GridControlAutreGroupe.Controls.Contains(lblGroupeVideDataGridAutreGroupe) Then
            GridControlAutreGroupe.Controls.Add(lblGroupeVideDataGridAutreGroupe)
        End If

        ' The label is always shown above, then hidden here when the grid has groups.
        If blnAfficherAucunGroupePP = True Then
            lblGroupeVideDataGridAutreGroupe.Show()
        Else
            lblGroupeVideDataGridAutreGroupe.Hide()
        End If

    End Sub

    ''' <summary>
    ''' Same layout as the group label, but over the mandate grid. It also ties btnDissocierMandat
    ''' to whether there is a mandate to dissociate.
    ''' </summary>
    Private Sub sub_AfficherPanelMandatVide(ByVal blnAfficherAucunMandatPP As Boolean)

        lblMandatVideDataGridMandat.Text = TurboDLL.General.Traduire("Aucun mandat associé au compte.")
        lblMandatVideDataGridMandat.TextAlign = ContentAlignment.MiddleCenter
        lblMandatVideDataGridMandat.BackColor = Color.White

        lblMandatVideDataGridMandat.Location = New Point(8, 27)
        lblMandatVideDataGridMandat.Size = New Size(GridControlMandat.Width - 20, 20)

        lblMandatVideDataGridMandat.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right

        lblMandatVideDataGridMandat.Show()

        If Not GridControlMandat.Controls.Contains(lblMandatVideDataGridMandat) Then
            GridControlMandat.Controls.Add(lblMandatVideDataGridMandat)
        End If

        ' The button ends up disabled when the "no mandate" label is shown and enabled otherwise.
        btnDissocierMandat.Enabled = False

        If blnAfficherAucunMandatPP = True Then
            lblMandatVideDataGridMandat.Show()
            btnDissocierMandat.Enabled = False
        Else
            lblMandatVideDataGridMandat.Hide()
            btnDissocierMandat.Enabled = True
        End If



    End Sub

#End Region

#Region "Selectionner ligne et focus le grid"

    ''' <summary>
    ''' Gives keyboard focus to the mandate grid, optionally moves to the named column, and opens
    ''' the cell editor there.
    ''' </summary>
    Private Sub sub_focuserLaGrilleMandat(Optional ByVal strNomColonne As String = "")

        GridViewMandat.Focus()

        If strNomColonne <> "" Then
            GridViewMandat.FocusedColumn = GridViewMandat.Columns(strNomColonne)
        End If
        GridViewMandat.ShowEditor()

    End Sub

    ''' <summary>
    ''' An empty DataTableMandat only shows the "no mandate" label. Otherwise the given row handle
    ''' is focused, the named cell is selected, and the grid gets focus with its editor open.
    ''' </summary>
    Private Sub sub_SelectionnerLigneOuCelluleMandat(ByVal intRowHandleGVPP As Integer, Optional ByVal strNomColumnPP As String = "")

        If DataTableMandat.Rows.Count = 0 Then
            Call sub_AfficherPanelMandatVide(True)
        Else
            Call sub_AfficherPanelMandatVide(False)
            GridViewMandat.FocusedRowHandle = intRowHandleGVPP

            If strNomColumnPP <> "" Then
                GridViewMandat.SelectCell(intRowHandleGVPP, GridViewMandat.Columns(strNomColumnPP))
            End If

            Call sub_focuserLaGrilleMandat(strNomColumnPP)
        End If

    End Sub

#End Region

#Region "RECUPERE IBAN"

    ''' <summary>
    ''' Joins the ten IBAN boxes into one string. The first box is padded with spaces to its
    ''' MaxLength, so the second part always starts at the same offset. Example: with MaxLength 4
    ''' and "FR7" typed, the result begins "FR7 " followed by box 2.
    ''' </summary>
    Private Function fct_RecupererIban() As String
        Dim strIban As String

        strIban = txtIban1.Text & Space(txtIban1.Properties.MaxLength - txtIban1.Text.Length) & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text _
              & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text & txtIban10.Text

        Return strIban

    End Function
#End Region

#Region "Sauvegarde et restitution des donnees"

    ''' <summary>
    ''' Snapshots field values into donnees, indices 0 to 16 after a full save. With blnBanque, only
    ''' the bank entries 8 to 11 are refreshed. gstrAncienBIC and gstrAncienIBAN keep the BIC and
    ''' IBAN as they were before the first bank change.
    ''' </summary>
    Private Sub sub_SauvegarderDonnees(Optional ByVal blnCompte As Boolean = False, Optional ByVal blnBanque As Boolean = False)

        Dim strIban As String = fct_RecupererIban().Trim

        If blnBanque Then
            ' On the first bank update after a full save, the old BIC and IBAN come from donnees
            ' before it is overwritten. The flag is then cleared, so later bank updates keep those
            ' first values.
            If gblnpremierupdatebanque Then
                gblnpremierupdatebanque = False
                gstrAncienBIC = donnees(11)
                gstrAncienIBAN = donnees(8)
            End If
        Else
            gblnpremierupdatebanque = True
            gstrAncienBIC = txtCodeBic.Text
            gstrAncienIBAN = strIban
        End If

        ' blnCompte switches on the bank path only after the block above has run with the caller's
        ' blnBanque. An account-only call therefore records the current BIC and IBAN as the old
        ' values and re-arms the flag.
        If blnCompte Then
            donnees(7) = cbosCompte.Text
            blnBanque = True
        End If

        ' The bank path refreshes only entries 8 to 11 and leaves the rest of donnees untouched.
        If blnBanque Then
            donnees(8) = strIban
            donnees(9) = txtNomBanque.Text
            donnees(10) = CStr(cboCodePaysBanque.SelectedValue)
            donnees(11) = txtCodeBic.Text
            Exit Sub
        End If


        ' ReDim without Preserve clears the array to 17 empty entries (0 to 16) before the full
        ' snapshot.
        ReDim donnees(16)

        donnees(0) = cbosCodeDest.Text
        donnees(1) = txtRaisonSociale.Text
        donnees(2) = txtAdresse1.Text
        donnees(3) = txtAdresse2.Text
        donnees(4) = CStr(cboCodePays.SelectedValue)
        donnees(5) = txtIdentification.Text
        donnees(6) = txtMail.Text
        donnees(7) = cbosCompte.Text
        donnees(8) = strIban
        donnees(9) = txtNomBanque.Text
        donnees(10) = CStr(cboCodePaysBanque.SelectedValue)
        donnees(11) = txtCodeBic.Text
        donnees(12) = txtMontant.getMontant()
        donnees(13) = txtReferenceGroupe.Text
        donnees(14) = txtMotif1.Text
        donnees(15) = CStr(cboPaysBDF.SelectedValue)
        donnees(16) = CStr(cboEco.SelectedValue)
    End Sub

#End Region

#Region "Affichage et edition mandat"

    ''' <summary>
    ''' B2B prints XR_B2B_Mandat with the edition type (Vide for a blank form); core prints
    ''' XR_SDD_Mandat, always as Normal, and a blank form only skips reading the focused row. Errors
    ''' are shown in a message and focus always returns to the mandate grid.
    ''' </summary>
    Private Sub sub_EditerMandatPresentDansGrille(Optional ByVal blnEditerMandatVide As Boolean = False)

        Try
            Dim strMandat_ICS As String

            strMandat_ICS = ""
            Dim intTypeEdition As TurboDLL.General.typeEditionMandat

            Dim REF_MANDAT_DEST As String = ""
            Dim strTypeMandat As String = ""

            intTypeEdition = TurboDLL.General.typeEditionMandat.Normal
            If blnEditerMandatVide Then
                intTypeEdition = TurboDLL.General.typeEditionMandat.Vide
            End If

            ' In the B2B case, the focused mandate row is read only when the grid has rows and a
            ' normal form is requested. A blank form gets empty ICS, reference and type.
            If blnIsB2b Then
                If GridViewMandat.RowCount > 0 Then
                    If (intTypeEdition = TurboDLL.General.typeEditionMandat.Normal Or _
                    intTypeEdition = TurboDLL.General.typeEditionMandat.Creance) Then

                        strMandat_ICS = CStr(GridViewMandat.GetFocusedRowCellValue("MANDAT_ICS"))

                        REF_MANDAT_DEST = CStr(GridViewMandat.GetFocusedRowCellValue("MANDAT_REF"))
                        strTypeMandat = CStr(GridViewMandat.GetFocusedRowCellValue("MANDAT_TYPE"))
                    End If
                End If


                Dim rpt As New XR_B2B_Mandat(strMandat_ICS, cbosCodeDest.Text, txtRaisonSociale.Text, txtAdresse1.Text, _
                                             txtAdresse2.Text, cboCodePays.Text, cbosCompte.Text, txtNomBanque.Text, txtCodeBic.Text, cboCodePaysBanque.Text, fct_RecupererIban(), REF_MANDAT_DEST, strTypeMandat, intTypeEdition)
                ' Export from the preview goes straight to a save-file dialog, with no options
                ' dialog first.
                rpt.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                rpt.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

                Dim ObjetImpression As New FormImpressionDevExpress
                ' The preview is bound to the report's printing system before the document is
                ' built. Both objects are disposed once the modal preview closes.
                ObjetImpression.PrintControl1.PrintingSystem = rpt.PrintingSystem
                rpt.CreateDocument()
                ObjetImpression.ShowDialog()
                ObjetImpression.Dispose()
                rpt.Dispose()
                ' Exit Try skips the core report but still reaches the focus call at the end.
                Exit Try
            End If

            ' The core report reads the focused row only when there are rows and no blank form was
            ' requested.
            If GridViewMandat.RowCount > 0 AndAlso Not blnEditerMandatVide Then
                strMandat_ICS = CStr(GridViewMandat.GetFocusedRowCellValue("MANDAT_ICS"))

                REF_MANDAT_DEST = CStr(GridViewMandat.GetFocusedRowCellValue("MANDAT_REF"))
                strTypeMandat = CStr(GridViewMandat.GetFocusedRowCellValue("MANDAT_TYPE"))
            End If


            Dim rpt_xr As New XR_SDD_Mandat(strMandat_ICS, cbosCodeDest.Text, txtRaisonSociale.Text, txtAdresse1.Text, _
                                         txtAdresse2.Text, cboCodePays.Text, cbosCompte.Text, txtNomBanque.Text, txtCodeBic.Text, cboCodePaysBanque.Text, fct_RecupererIban(), REF_MANDAT_DEST, strTypeMandat, TurboDLL.General.typeEditionMandat.Normal)
            rpt_xr.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            rpt_xr.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

            Dim ObjetImpression_xr As New FormImpressionDevExpress
            ObjetImpression_xr.PrintControl1.PrintingSystem = rpt_xr.PrintingSystem
            rpt_xr.CreateDocument()
            ObjetImpression_xr.ShowDialog()
            ObjetImpression_xr.Dispose()
            rpt_xr.Dispose()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message)
        End Try
        ' Runs after success, after a shown error, and after the B2B branch, so focus always
        ' returns to the ID_MANDAT column.
        sub_focuserLaGrilleMandat("ID_MANDAT")
    End Sub

#End Region

#Region "Envent restant à attribuer"

    ''' <summary>
    ''' Enter moves focus to the next control by sending Tab.
    ''' </summary>
    Private Sub evt_Form_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then
            SendKeys.Send("{TAB}")
        End If

        ' Any other key pressed while the active control's direct base type is named "ComboBox"
        ' sets blnActiverEventCboLeave.
        If e.KeyCode <> Keys.Enter AndAlso e.KeyCode <> Keys.Return AndAlso Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
            blnActiverEventCboLeave = True
        End If

    End Sub

    Private Sub evt_Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        ' Character 3 is what Ctrl+C produces. KeyDown has already set the flag for the C key, and
        ' this resets it, so copying from a combo box leaves the flag cleared.
        If Asc(e.KeyChar) = 3 AndAlso Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
            blnActiverEventCboLeave = False
        End If

    End Sub


    Private Sub evt_FormDestinataireDDGroupe_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

        ' intIdDest = -1 means a recipient is being added, so help opens at the "add" anchor,
        ' otherwise at the "modify" anchor. Both use the core module's group-recipient entry,
        ' whether the form is B2B or not.
        If intIdDest = -1 Then
            ' ajout
            Call Aide.AideMajParametres(ListeModule.ModuleSEPADebitDirect.SDD_GROUPE_DEST, "#AjouterDest", "")
        Else
            ' modification
            Call Aide.AideMajParametres(ListeModule.ModuleSEPADebitDirect.SDD_GROUPE_DEST, "#ModifierDest", "")
        End If
        ' After the help parameters are set, the request is handed to the main form's help
        ' handler.
        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

#End Region

End Class
