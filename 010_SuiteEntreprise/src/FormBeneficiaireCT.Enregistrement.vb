' Saves the beneficiary edited on this form to the SEPA credit-transfer database by building SQL
' text and running it through BaseDeDonnees. Enregistrer drives the save: it runs the Test…
' checks, then writes the bank, the beneficiary and its company link, the account, the account's
' repère rows and, when enabled, the ultimate creditor, in that order. The steps share form
' fields: intIdBanque, intIdBenef and intIdCompte are filled by earlier steps and read by later
' ones, so the order matters. Each writer returns False on the first failed query, and Enregistrer
' then shows alert 8124 and stops.
Imports TurboDLL
Imports ControlUtil


Partial Public Class FormBeneficiaireCT
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclaration"

#End Region

#Region "Fonctions"

    ''' <summary>
    ''' Refreshes the group grid after a row change. With an empty DataTableGroupe only the
    ''' empty-group panel is shown. Otherwise the empty label is hidden, dissociation and the motif
    ''' box are enabled, and the given row gets focus.
    ''' </summary>
    Private Sub SelectionnerLigneOuCellule(ByVal intRowHandleGVPP As Integer, Optional ByVal strNomColumnPP As String = "")

        If DataTableGroupe.Rows.Count = 0 Then
            AfficherPanelGroupeVide()
        Else
            lblGroupeVideDataGridGroupe.Hide()
            btnDissocier.Enabled = True
            txtMotif1.Enabled = True

            GridViewGroupe.FocusedRowHandle = intRowHandleGVPP

            ' A cell can only be selected with a column, so the default empty name focuses the row
            ' alone, and focuserLaGrille still receives that empty name.
            If strNomColumnPP <> "" Then
                GridViewGroupe.SelectCell(intRowHandleGVPP, GridViewGroupe.Columns(strNomColumnPP))
            End If

            focuserLaGrille(strNomColumnPP)
        End If

    End Sub

    ''' <summary>
    ''' Inserts a new BENEFICIAIRE row from the form fields, reads its ID back into intIdBenef, then
    ''' links it to the selected company through AjouterSocieteBenef. Returns False as soon as the
    ''' insert, the read-back or the link fails, and the insert is not undone here.
    ''' </summary>
    Private Function AjouterBeneficiaire() As Boolean
        Dim strRequeteSQL As String
        Dim strRequeteSQLSelect As String

        ' Raison sociale, addresses and identification are concatenated as they stand because
        ' Enregistrer has already swapped these boxes' Text for their strDoubleApostrophe value.
        ' The code and mail are not part of that swap, so they go through Replace here.
        strRequeteSQL = "INSERT INTO BENEFICIAIRE " & _
                        "( BENEF_CODE, " & _
                         "BENEF_RS, " & _
                         "BENEF_AD1, " & _
                         "BENEF_AD2, " & _
                         "BENEF_CODEPAYS, " & _
                         "BENEF_MAIL, " & _
                         "BENEF_REF ) " & _
                        "VALUES ( '" & Replace(cbosCodeBenef.Text, "'", "''") & "', '" & txtRaisonSociale.Text & "', "

        ' A blank optional box is written as SQL NULL rather than an empty string. Each branch
        ' carries its own trailing comma, so the values stay aligned with the column list.
        If txtAdresse1.Text <> "" Then
            strRequeteSQL = strRequeteSQL & "'" & txtAdresse1.Text & "', "
        Else
            strRequeteSQL = strRequeteSQL & "NULL, "
        End If

        If txtAdresse2.Text <> "" Then
            strRequeteSQL = strRequeteSQL & "'" & txtAdresse2.Text & "', "
        Else
            strRequeteSQL = strRequeteSQL & "NULL, "
        End If

        strRequeteSQL = strRequeteSQL & "'" & TurboDLL.General.TransformeCStr(cboCodePays.SelectedValue) & "', "

        If txtMail.Text <> "" Then
            strRequeteSQL = strRequeteSQL & "'" & Replace(txtMail.Text, "'", "''") & "', "
        Else
            strRequeteSQL = strRequeteSQL & "NULL, "
        End If

        ' BENEF_REF is the last value, so neither branch ends with a comma before the closing
        ' parenthesis added next.
        If txtIdentification.Text <> "" Then
            strRequeteSQL = strRequeteSQL & "'" & txtIdentification.Text & "' "
        Else
            strRequeteSQL = strRequeteSQL & "NULL "
        End If

        strRequeteSQL = strRequeteSQL & ");"

        If BaseDeDonnees.ExecuterRequete(strRequeteSQL, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD) = False Then
            Return False
        End If

        ' The new ID is found by code, newest first. For example, if two rows share code 'ABC'
        ' with IDs 12 and 15, row 0 gives 15.
        strRequeteSQLSelect = "SELECT ID_BENEF from BENEFICIAIRE WHERE BENEF_CODE = '" & Replace(cbosCodeBenef.Text, "'", "''") & "' ORDER BY ID_BENEF DESC;"

        ' objTableTemp is a form-level field that AjouterCompte and AjouterUltimateCreditor also
        ' fill, so after this call it holds this query's result.
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequeteSQLSelect, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD)

        ' A missing table or an empty result both count as failure, even though the insert itself
        ' succeeded.
        If objTableTemp Is Nothing Then
            Return False
        End If

        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If

        intIdBenef = objTableTemp.Rows(0).Item("ID_BENEF")

        ' The link row needs intIdBenef, so it can only run after the read-back above.
        If AjouterSocieteBenef() = False Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Links intIdBenef to the company in gintSocieteSelectionne with one SOCIETE_BENEFICIAIRE row,
    ''' both written as quoted literals. Enregistrer also calls it when
    ''' blnAjouterBenefASocieteSelectionnee is True.
    ''' </summary>
    Private Function AjouterSocieteBenef() As Boolean

        Dim strRequeteSQL As String

        strRequeteSQL = "INSERT INTO SOCIETE_BENEFICIAIRE " & _
                        "( SOC_CODE, " & _
                        "ID_BENEF ) " & _
                        "VALUES ( '" & gintSocieteSelectionne & "', '" & intIdBenef & "');"


        If BaseDeDonnees.ExecuterRequete(strRequeteSQL, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD) = False Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Rewrites every BENEFICIAIRE column of the row keyed by intIdBenef, including BENEF_CODE. A
    ''' blank optional box therefore clears the stored value to NULL instead of keeping it.
    ''' </summary>
    Private Function ModifierBeneficiaire() As Boolean
        Dim strRequeteSQL As String

        strRequeteSQL = "UPDATE BENEFICIAIRE " & _
                        "SET BENEF_CODE='" & Replace(cbosCodeBenef.Text, "'", "''") & "', " & _
                        "BENEF_RS='" & txtRaisonSociale.Text & "', "
        If txtAdresse1.Text <> "" Then
            strRequeteSQL = strRequeteSQL & "BENEF_AD1= " & "'" & txtAdresse1.Text & "', "
        Else
            strRequeteSQL = strRequeteSQL & "BENEF_AD1= NULL, "
        End If

        If txtAdresse2.Text <> "" Then
            strRequeteSQL = strRequeteSQL & "BENEF_AD2= " & "'" & txtAdresse2.Text & "', "
        Else
            strRequeteSQL = strRequeteSQL & "BENEF_AD2= NULL, "
        End If

        strRequeteSQL = strRequeteSQL & "BENEF_CODEPAYS='" & TurboDLL.General.TransformeCStr(cboCodePays.SelectedValue) & "', "

        If txtMail.Text <> "" Then
            strRequeteSQL = strRequeteSQL & "BENEF_MAIL= " & "'" & Replace(txtMail.Text, "'", "''") & "', "
        Else
            strRequeteSQL = strRequeteSQL & "BENEF_MAIL= NULL, "
        End If

        If txtIdentification.Text <> "" Then
            strRequeteSQL = strRequeteSQL & "BENEF_REF= " & "'" & txtIdentification.Text & "' "
        Else
            strRequeteSQL = strRequeteSQL & "BENEF_REF= NULL "
        End If

        ' intIdBenef must already hold the edited beneficiary's ID, because this WHERE clause is
        ' the only link to the row.
        strRequeteSQL = strRequeteSQL & "WHERE ID_BENEF=" & intIdBenef & ";"

        If BaseDeDonnees.ExecuterRequete(strRequeteSQL, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD) = False Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Inserts the account (IBAN, bank, agency text) for intIdBenef and reads its DOB_CODE back
    ''' into intIdCompte, which EnregistrerGroupes later uses. intIdBanque is written unquoted, so
    ''' AjouterCreationBanque must have set it first.
    ''' </summary>
    Private Function AjouterCompte() As Boolean
        Dim strRequeteSQL As String
        Dim strRequeteSQLSelect As String
        Dim strIban As String


        ' RecupererIban supplies the IBAN, which is passed through Replace like the agency text.
        strIban = RecupererIban()

        strRequeteSQL = "INSERT INTO DOMICILIATION_BENEFICIAIRE " & _
                        "( ID_BENEF, " & _
                         "DOB_IBAN, " & _
                         "ID_BANQUE, " & _
                         "DOB_AGENCE ) " & _
                        "VALUES ( '" & intIdBenef & "', '" & Replace(strIban, "'", "''") & "', " & intIdBanque & ", '" & Replace(cbosCompte.Text, "'", "''") & "' );"


        If BaseDeDonnees.ExecuterRequete(strRequeteSQL, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD) = False Then
            Return False
        End If

        ' The new account is found by agency text and beneficiary. When several rows match, the
        ' one with the highest DOB_CODE is kept.
        strRequeteSQLSelect = "SELECT DOB_CODE from DOMICILIATION_BENEFICIAIRE WHERE DOB_AGENCE = '" & Replace(cbosCompte.Text, "'", "''") & "' AND ID_BENEF = " & intIdBenef & " ORDER BY DOB_CODE DESC;"

        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequeteSQLSelect, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD)

        If objTableTemp Is Nothing Then
            Return False
        End If

        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If

        intIdCompte = objTableTemp.Rows(0).Item("DOB_CODE")

        Return True

    End Function

    ''' <summary>
    ''' Refreshes IBAN, bank and agency on the account identified by both intIdCompte and
    ''' intIdBenef. If that pair matches no row, nothing is changed.
    ''' </summary>
    Private Function ModifierCompte() As Boolean
        Dim strRequeteSQL As String
        Dim strIban As String

        strIban = RecupererIban()

        strRequeteSQL = "UPDATE DOMICILIATION_BENEFICIAIRE " & _
                        "SET DOB_IBAN='" & Replace(strIban, "'", "''") & "', " & _
                        "ID_BANQUE=" & intIdBanque & ", " & _
                        "DOB_AGENCE='" & Replace(Me.cbosCompte.Text, "'", "''") & "' " & _
                        "WHERE ID_BENEF=" & intIdBenef & " AND DOB_CODE=" & intIdCompte & ";"

        If BaseDeDonnees.ExecuterRequete(strRequeteSQL, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD) = False Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Makes sure a BANQUE row exists for the typed BIC and leaves its ID in intIdBanque. An
    ''' existing BIC is reused with no insert. Otherwise a row is inserted under a name not yet used
    ''' in BANQUE, and its ID comes from RecupererDonneeIdDernierChampInserer.
    ''' </summary>
    Private Function AjouterCreationBanque() As Boolean
        Dim objTableTemplocal As DataRow
        Dim strRequeteSQL As String
        Dim strNomBanqueAInserer As String
        Dim intCompteur As Integer
        Dim strNomBanqueTemp As String

        objTableTemplocal = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_BIC = '" & Replace(txtCodeBic.Text, "'", "''") & "'", AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD)

        'si le bic existe dans la table BANQUE
        If objTableTemplocal Is Nothing = False Then

            intIdBanque = objTableTemplocal.Item("ID_BANQUE")
            Return True

        Else

            strNomBanqueAInserer = txtNomBanque.Text
            ' With no bank name typed, the BIC doubles as the name.
            If TurboDLL.General.IsEmpty(strNomBanqueAInserer) = True Then
                strNomBanqueAInserer = txtCodeBic.Text
            End If


            objTableTemplocal = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_NOM = '" & Replace(strNomBanqueAInserer, "'", "''") & "'", AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD)

            'si le nom existe déjà dans la table BANQUE
            If objTableTemplocal Is Nothing = False Then

                intCompteur = 0

                strNomBanqueTemp = strNomBanqueAInserer

                ' Appends 1, 2, 3… to the base name until no BANQUE row carries it, so "BNP"
                ' becomes "BNP1" first. The base is cut to keep the result within 70 characters: a
                ' 70-character name becomes its first 69 characters plus "1", and with counter 10
                ' its first 68 plus "10".
                Do While Not objTableTemplocal Is Nothing

                    intCompteur += 1

                    If (strNomBanqueTemp.Length + intCompteur.ToString.Length) > 70 Then
                        strNomBanqueAInserer = strNomBanqueTemp.Substring(0, (70 - intCompteur.ToString.Length)) & intCompteur
                    Else
                        strNomBanqueAInserer = strNomBanqueTemp & intCompteur
                    End If

                    objTableTemplocal = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_NOM = '" & Replace(strNomBanqueAInserer, "'", "''") & "'", AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD)

                Loop

            End If

        End If

        ' Left caps the name at 70 characters, which only matters when no suffix was needed and
        ' the typed name was longer. The country comes from the bank's own country box, not the
        ' beneficiary's.
        strRequeteSQL = "INSERT INTO BANQUE " & _
                        "( BQE_CODEPAYS, " & _
                         "BQE_NOM, " & _
                         "BQE_BIC ) " & _
                        "VALUES ( '" & TurboDLL.General.TransformeCStr(Me.cboCodePaysBanque.SelectedValue) & "', '" & Replace(Strings.Left(strNomBanqueAInserer, 70), "'", "''") & "', '" & Replace(Me.txtCodeBic.Text, "'", "''") & "' );"


        If BaseDeDonnees.ExecuterRequete(strRequeteSQL, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD) = False Then
            Return False
        End If

        ' The new bank's ID is taken straight after the insert, rather than by querying the name
        ' or the BIC again.
        intIdBanque = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD)

        Return True
    End Function

    ''' <summary>
    ''' Inserts an ULTIMATE_CREDITOR row tied to intIdBenef, using the combo text as ULTCDT_RS, then
    ''' reads it back to fill strUltimateRs. When gintUltimate is not 1, the group box is hidden, or
    ''' no creditor is chosen, nothing is written and True is returned.
    ''' </summary>
    Private Function AjouterUltimateCreditor() As Boolean
        Dim strRequeteSQL As String
        Dim strRequeteSQLSelect As String

        Dim blnGestionUltimate As Boolean = False
        Dim intComboUltimateNonVide As Integer = -1

        blnGestionUltimate = (General.gintUltimate = 1 And Me.gbxUltimateCreditor.Visible = True)

        ' Nothing, an empty string and the placeholder prompt all count as no choice.
        If cbosCodeUltimateCreditorBenef.Text = Nothing OrElse cbosCodeUltimateCreditorBenef.Text = "" OrElse cbosCodeUltimateCreditorBenef.Text = "- Sélectionnez un Bénéficiaire final -" Then
            intComboUltimateNonVide = 0
        Else
            intComboUltimateNonVide = 1
        End If

        If blnGestionUltimate = True And intComboUltimateNonVide = 1 Then

            ' Address and identification come from strDoubleApostrophe directly, because these
            ' boxes are not part of the swap in Enregistrer. ID_BENEF is the last value and is
            ' unquoted, so the beneficiary step must run first.
            strRequeteSQL = _
            " INSERT INTO ULTIMATE_CREDITOR" & _
                " ( " & _
                " ULTCDT_RS, " & _
                " ULTCDT_AD1, " & _
                " ULTCDT_AD2, " & _
                " ULTCDT_CODEPAYS, " & _
                " ULTCDT_IDENT, " & _
                " ID_BENEF " & _
                ") VALUES ( '" & Replace(cbosCodeUltimateCreditorBenef.Text, "'", "''") & "', '" & TurboDLL.General.TransformeCStr(Me.txtUltimateCreditorAdresse1.strDoubleApostrophe, False, True) & "', '" & TurboDLL.General.TransformeCStr(Me.txtUltimateCreditorAdresse2.strDoubleApostrophe, False, True) & "', '" & TurboDLL.General.TransformeCStr(Me.cboUltimateCreditorCodePays.SelectedValue) & "', '" & TurboDLL.General.TransformeCStr(Me.txtUltimateCreditorIdentification.strDoubleApostrophe, False, True) & "', " & intIdBenef & ");"

            If BaseDeDonnees.ExecuterRequete(strRequeteSQL, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD) = False Then
                Return False
            End If

            ' The read-back matches by name and beneficiary with no ORDER BY, so row 0 is
            ' whichever matching row the database returns first.
            strRequeteSQLSelect = " SELECT * FROM ULTIMATE_CREDITOR " & _
                                    " WHERE ULTCDT_RS = '" & Replace(cbosCodeUltimateCreditorBenef.Text, "'", "''") & "' AND ID_BENEF = " & intIdBenef & " ; "

            objTableTemp = Nothing
            objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequeteSQLSelect, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD)

            If objTableTemp Is Nothing Then
                Return False
            End If

            If objTableTemp.Rows.Count = 0 Then
                Return False
            End If

            strUltimateRs = objTableTemp.Rows(0).Item("ULTCDT_RS")

        End If

        Return True

    End Function

    ''' <summary>
    ''' Updates the creditor matched by combo text and intIdBenef. ULTCDT_RS itself is never
    ''' changed, so a name with no existing row updates nothing. Only Enregistrer checks the combo,
    ''' and it calls this only when a creditor is chosen.
    ''' </summary>
    Private Function ModifierUltimateCreditor() As Boolean
        Dim strRequeteSQL As String

        If General.gintUltimate = 1 And gbxUltimateCreditor.Visible = True Then

            strRequeteSQL = _
            " UPDATE ULTIMATE_CREDITOR SET " & _
                " ULTCDT_AD1 = '" & TurboDLL.General.TransformeCStr(Me.txtUltimateCreditorAdresse1.strDoubleApostrophe, False, True) & "', " & _
                " ULTCDT_AD2 = '" & TurboDLL.General.TransformeCStr(Me.txtUltimateCreditorAdresse2.strDoubleApostrophe, False, True) & "', " & _
                " ULTCDT_CODEPAYS = '" & TurboDLL.General.TransformeCStr(Convert.ToString(Me.cboUltimateCreditorCodePays.SelectedValue), False, True) & "', " & _
                " ULTCDT_IDENT = '" & TurboDLL.General.TransformeCStr(Me.txtUltimateCreditorIdentification.strDoubleApostrophe, False, True) & "'" & _
            " WHERE" & _
                " ULTCDT_RS = '" & TurboDLL.General.TransformeCStr(Replace(Me.cbosCodeUltimateCreditorBenef.Text, "'", "''"), False, True) & "' AND " & _
                "ID_BENEF = " & Me.intIdBenef & _
            ";"

            If BaseDeDonnees.ExecuterRequete(strRequeteSQL, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD) = False Then
                Return False
            End If

        End If

        Return True

    End Function

    ''' <summary>
    ''' Replaces the account's REPERE_BENEFICIAIRE rows with the rows of DataTableGroupe, inserting
    ''' one row per grid line with currency EUR. Every row for intIdCompte is deleted first, so an
    ''' empty table leaves the account with none.
    ''' </summary>
    Private Function EnregistrerGroupes() As Boolean

        Dim drwLigne As DataRow
        Dim strRequeteInsert As String
        Dim strReqSql As String
        Dim strVal1 As String
        Dim strVal2 As String
        Dim strMontant As String

        ' The delete's result is ignored, so saving continues even if it fails.
        strReqSql = "DELETE * FROM REPERE_BENEFICIAIRE WHERE DOB_CODE = " & intIdCompte.ToString & ";"
        BaseDeDonnees.ExecuterRequete(strReqSql, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD)

        If DataTableGroupe.Rows.Count > 0 Then
            strRequeteInsert = ""

            For Each drwLigne In DataTableGroupe.Rows

                ' Before each insert, rows under ID_BENEF -100 with the same BENEF_REPERE are
                ' removed. The result of this delete is ignored too.
                strReqSql = "DELETE *  FROM REPERE_BENEFICIAIRE  WHERE ID_BENEF = -100  AND BENEF_REPERE = '" & Replace(drwLigne("BENEF_REPERE").ToString, "'", "''") & "';"
                BaseDeDonnees.ExecuterRequete(strReqSql, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD)

                ' Empty reference and RI cells are stored as NULL instead of empty strings.
                If drwLigne("BENEF_REF_ID").ToString = "" Then
                    strVal1 = "NULL"
                Else
                    strVal1 = "'" & Replace(drwLigne("BENEF_REF_ID").ToString, "'", "''") & "' "
                End If

                If drwLigne("BENEF_RI").ToString = "" Then
                    strVal2 = "NULL"
                Else
                    strVal2 = "'" & Replace(drwLigne("BENEF_RI").ToString, "'", "''") & "' "
                End If

                ' The amount from TransformerMontant with 2 goes into the SQL unquoted, so it has
                ' to come out as a numeric literal.
                strMontant = General.TransformerMontant(drwLigne("BENEF_MONTANT").ToString, False, 2)

                strRequeteInsert = "INSERT INTO REPERE_BENEFICIAIRE " & _
                                        "( ID_BENEF, DOB_CODE, BENEF_REPERE, BENEF_MONTANT, BENEF_DEVISE, BENEF_REF_ID, BENEF_RI ) " & _
                                   "VALUES ( '" & intIdBenef & "', '" & intIdCompte & "', '" & Replace(drwLigne("BENEF_REPERE").ToString, "'", "''") & "', " & strMontant & ", 'EUR', " & strVal1 & ", " & strVal2 & ");"


                ''**************************************************************************************************************************************
                ''DEBUT - status enregistrement
                If BaseDeDonnees.ExecuterRequete(strRequeteInsert, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD) = False Then
                    ' A failed insert stops the loop. The deletes and earlier inserts have already
                    ' run and are not undone here.
                    Return False
                End If
                ''FIN - status enregistrement
                ''**************************************************************************************************************************************


            Next drwLigne
        End If

        Return True
    End Function

    ''' <summary>
    ''' Saves the whole form and returns True on success. The Test… codes choose each action: 1
    ''' updates, 2 inserts, and 3 aborts after restoring saved IDs. Code 4 from the beneficiary test
    ''' returns True without writing. Writes then follow the dependency order bank, beneficiary,
    ''' company link, account, groups, ultimate creditor.
    ''' </summary>
    Private Function Enregistrer() As Boolean

        Dim intTestBeneficiaire As Integer
        Dim intTestCompte As Integer
        Dim intTestGroupes As Integer
        Dim blnGestionUltimate As Boolean
        Dim intsComboUltimateNonVide As Integer
        Dim intTestUltimateCreditor As Integer
        Dim intSauvegardeCompte As Integer
        Dim intSauvegardeBeneficiaire As Integer
        Dim intSauvegardeBanque As Integer
        Dim blnValid As Boolean = True
        Dim blnUpdateDomiciliation As Boolean

        'Sauvegarde presque mise à jour
        intSauvegardeCompte = intIdCompte
        ' The IDs are saved so an aborted check can put intIdCompte, intIdBenef and intIdBanque
        ' back as they were on entry.
        intSauvegardeBeneficiaire = intIdBenef
        intSauvegardeBanque = intIdBanque
        blnPoserQuestion = True

        ' blnActiverEventCboSelectChanged is held False only while TestMajDomiciliation runs and
        ' is set back to True on both exits. A False result ends the save with nothing written.
        blnActiverEventCboSelectChanged = False
        blnUpdateDomiciliation = TestMajDomiciliation()
        If blnUpdateDomiciliation = False Then
            blnActiverEventCboSelectChanged = True
            Return False
        End If

        blnActiverEventCboSelectChanged = True
        intTestBeneficiaire = TestEnregistrerBeneficiaire() '1: Modification  '2: Ajout. 
        If intTestBeneficiaire = 3 Then
            intIdCompte = intSauvegardeCompte
            intIdBenef = intSauvegardeBeneficiaire
            intIdBanque = intSauvegardeBanque
            Return False
        End If
        ' Code 4 ends the save as a success before any write.
        If intTestBeneficiaire = 4 Then
            Return True
        End If
        intTestCompte = TestEnregistrerCompte() '1: modification. '2: Ajout.
        If intTestCompte = 3 Then
            intIdCompte = intSauvegardeCompte
            intIdBenef = intSauvegardeBeneficiaire
            intIdBanque = intSauvegardeBanque
            Return False
        End If

        intTestGroupes = TestEnregistrerGroupes()
        If intTestGroupes = 3 Then
            intIdCompte = intSauvegardeCompte
            intIdBenef = intSauvegardeBeneficiaire
            Return False
        End If

        ' Same condition as in AjouterUltimateCreditor. When it is False, intTestUltimateCreditor
        ' keeps its default 0 and the creditor write below does nothing.
        blnGestionUltimate = (General.gintUltimate = 1 And Me.gbxUltimateCreditor.Visible = True)

        If cbosCodeUltimateCreditorBenef.Text = Nothing OrElse cbosCodeUltimateCreditorBenef.Text = "" OrElse cbosCodeUltimateCreditorBenef.Text = "- Sélectionnez un Bénéficiaire final -" Then
            intsComboUltimateNonVide = 0
        Else
            intsComboUltimateNonVide = 1
        End If

        If blnGestionUltimate = True And intsComboUltimateNonVide = 1 Then
            intTestUltimateCreditor = TestEnregistrerUltimateCreditor()
            If intTestUltimateCreditor = 3 Then
                intIdCompte = intSauvegardeCompte
                intIdBenef = intSauvegardeBeneficiaire
                intIdBanque = intSauvegardeBanque
                Return False
            End If
        End If

        ' The typed text is kept so the Finally block can restore it after the strDoubleApostrophe
        ' swap, whether the save succeeds, fails or throws.
        Dim strRaisonSocialeSaisie As String = txtRaisonSociale.Text
        Dim strAdresse1Saisie As String = txtAdresse1.Text
        Dim strAdresse2Saisie As String = txtAdresse2.Text
        Dim strIdentificationSaisie As String = txtIdentification.Text
        Dim strMotif1Saisie As String = txtMotif1.Text

        Try

        ' From here the writers read these boxes' Text as the strDoubleApostrophe value, which is
        ' why they concatenate it without Replace.
        txtRaisonSociale.Text = txtRaisonSociale.strDoubleApostrophe
        txtAdresse1.Text = txtAdresse1.strDoubleApostrophe
        txtAdresse2.Text = txtAdresse2.strDoubleApostrophe
        txtIdentification.Text = txtIdentification.strDoubleApostrophe
        txtMotif1.Text = txtMotif1.strDoubleApostrophe

        ' The bank comes first because both account writers put intIdBanque into their SQL.
        blnValid = AjouterCreationBanque()

        If blnValid = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' The beneficiary is written before the account because AjouterBeneficiaire sets
        ' intIdBenef, which AjouterCompte writes as ID_BENEF. Codes other than 1 or 2 leave
        ' blnValid True and skip this step.
        If (intTestBeneficiaire = 1) Then
            blnValid = ModifierBeneficiaire()
        ElseIf (intTestBeneficiaire = 2) Then
            blnValid = AjouterBeneficiaire()
        End If

        If blnValid = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' Runs after either the update or the insert whenever blnAjouterBenefASocieteSelectionnee
        ' is True.
        If blnAjouterBenefASocieteSelectionnee = True Then
            blnValid = AjouterSocieteBenef()
        End If

        If blnValid = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' AjouterCompte sets intIdCompte, which EnregistrerGroupes uses to key the repère rows.
        If (intTestCompte = 1) Then
            blnValid = ModifierCompte()
        ElseIf (intTestCompte = 2) Then
            blnValid = AjouterCompte()
        End If

        If blnValid = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' Groups are rewritten only when TestEnregistrerGroupes returned 1.
        If intTestGroupes = 1 Then

            blnValid = EnregistrerGroupes()

        End If

        If blnValid = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' The gate is recomputed with the same tests used before the Try. The creditor goes last
        ' because its row carries intIdBenef.
        blnGestionUltimate = (General.gintUltimate = 1 And Me.gbxUltimateCreditor.Visible = True)

        If cbosCodeUltimateCreditorBenef.Text = Nothing OrElse cbosCodeUltimateCreditorBenef.Text = "" OrElse cbosCodeUltimateCreditorBenef.Text = "- Sélectionnez un Bénéficiaire final -" Then
            intsComboUltimateNonVide = 0
        Else
            intsComboUltimateNonVide = 1
        End If

        If blnGestionUltimate = True And intsComboUltimateNonVide = 1 Then

            If intTestUltimateCreditor = 1 Then
                blnValid = ModifierUltimateCreditor()
            ElseIf intTestUltimateCreditor = 2 Then
                blnValid = AjouterUltimateCreditor()
            End If

        End If

        If blnValid = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If
        Return blnValid

        Finally
            ' Restores the typed text on every exit path, including each early Return False after
            ' alert 8124.
            txtRaisonSociale.Text = strRaisonSocialeSaisie
            txtAdresse1.Text = strAdresse1Saisie
            txtAdresse2.Text = strAdresse2Saisie
            txtIdentification.Text = strIdentificationSaisie
            txtMotif1.Text = strMotif1Saisie
        End Try

    End Function

#End Region

End Class
