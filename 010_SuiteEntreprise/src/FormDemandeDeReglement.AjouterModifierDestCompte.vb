' Loads a recipient's bank account and its bank into the payment-request form, and writes
' recipients, accounts and banks back to the database. Loading starts from a row of
' objTableDestinataire in RemplirChampsCompte. It locks the row's bank, fills the bank controls
' through RemplirChampsBanque, then builds the IBAN panel for the selected country. Saving builds
' SQL text from the controls. A recipient insert sets intIdDest and links it to the selected
' company, a bank is reused by BIC or inserted, and an account row is then inserted or updated.
' The account statements read intIdDest and intIdBanque, so both must be resolved first;
' objTableTemp is shared scratch storage for the read-backs.
Imports Microsoft.VisualBasic.Strings
Imports TurboDLL
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports ControlUtil
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports System.Windows.Forms
Imports SuiteEntreprise.Windows
Imports TurboDLL.AccesModules
Imports TurboDLL.AccesModules.ListeModule

Partial Public Class FormDemandeDeReglement
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns 1 after filling the bank controls from the BANQUE row, or 0 when no row comes back.
    ''' Only the success path sets intIdBanque and blnMajBanque, so later account saves point at
    ''' this bank.
    ''' </summary>
    Private Function RemplirChampsBanque(ByVal idBanque As Integer) As Integer

        Dim intREsulat As Integer
        Dim sqlInfoBanque As String
        Dim objRowInfoBanque As DataRow

        intREsulat = 0
        sqlInfoBanque = "SELECT * FROM BANQUE WHERE ID_BANQUE = " & idBanque & ";"
        objRowInfoBanque = RecupererDonneesDataRow(sqlInfoBanque, ModuleSEPAmailRUBIS.BDD())
        ' Nothing on the form or in the fields is touched on this path, so intIdBanque keeps its
        ' previous value.
        If objRowInfoBanque Is Nothing Then Return intREsulat

        intIdBanque = idBanque

        If objRowInfoBanque.Item("BQE_CODEPAYS") IsNot DBNull.Value Then
            ' The flag is switched back on just before the country is assigned, even though
            ' RemplirChampsCompte clears it before calling here.
            blnActiverEventCboSelectChanged = True
            cboCodePaysBanque.SelectedValue = objRowInfoBanque.Item("BQE_CODEPAYS")
        End If
        If objRowInfoBanque.Item("BQE_BIC") IsNot DBNull.Value Then
            txtCodeBic.Text = objRowInfoBanque.Item("BQE_BIC")
        End If
        txtNomBanque.Text = objRowInfoBanque.Item("BQE_NOM")

        ' The BIC is checked first, then the BIC against the IBAN currently on screen, both
        ' reporting through ErrorProvider1; the BIC text must already be filled for these checks.
        GeneraltextCodeBicSepable("SMR", txtCodeBic, ErrorProvider1)
        GeneralControlerBicIban(lblIBAN, txtCodeBic.Text, RecupererIban(), ErrorProvider1)

        'Si il existe des destinataires de la banque ( même pays et même code bic ) donc pas de modif accèptée
        If SMRExistDestLiesALaBanque(intIdBanque) Then
            cboCodePaysBanque.Enabled = False
        Else
            cboCodePaysBanque.Enabled = True
        End If

        intREsulat = 1

        ' Set only when the bank was actually loaded.
        blnMajBanque = True

        Return intREsulat
    End Function

    ''' <summary>
    ''' Copies one account row into the bank, IBAN and QXBAN controls and, when chkFiltre is
    ''' checked, into the payment fields. Order matters here: the bank (and its country) is loaded
    ''' before the IBAN panel is formatted for that country.
    ''' </summary>
    Private Sub RemplirChampsCompte(Optional ByVal intIndex As Integer = -1)

        Dim objrowCompte As DataRow = objTableDestinataire.Rows(intIndex)
        Dim strCodePays As String
        Dim strCle As String
        Dim strCodeBic As String
        Dim strQXBAN As String


        ' A row without an IBAN gets a country code written back into the DataRow, so the IBAN
        ' block further down still runs. With empty DOD_IBAN and empty DOD_QXBAN the row ends up
        ' holding "FR"; otherwise the code comes from GetCodePaysFromQXBAN.
        If IsEmpty(objrowCompte.Item("DOD_IBAN"), True) Then
            strCodePays = "FR"
            If Not IsEmpty(objrowCompte.Item("DOD_QXBAN"), True) Then strCodePays = GetCodePaysFromQXBAN(TransformeCStr(objrowCompte.Item("DOD_QXBAN")))
            objrowCompte.Item("DOD_IBAN") = strCodePays
        End If


        ' If DOD_CODE cannot be converted (DBNull, for instance), message 8104 is shown and
        ' loading stops before any lock or filling. The DOD_IBAN seeding above has already been
        ' applied to the row by then.
        Try
            intIdCompte = objrowCompte.Item("DOD_CODE")
        Catch ex As Exception
            AlerteAfficherMessage(8104)
            Exit Sub
        End Try

        If objrowCompte.Item("ID_BANQUE") IsNot DBNull.Value Then
            ' The flag is cleared while the lock is requested and the bank is filled, then set
            ' back to True afterwards whatever the outcome.
            blnActiverEventCboSelectChanged = False
            'Demande de verriullage au verriullage automatique'
            blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, objrowCompte.Item("ID_BANQUE"), intIdBanque, , , gintSocieteSelectionne, , , ListeTypeElement.TYPE_BANQUE_SMR)
            ' When the lock for this bank, user and company is refused, message 8608 is shown and
            ' the bank fields are emptied instead of loaded.
            If blnModifAutorisee Then
                RemplirChampsBanque(objrowCompte.Item("ID_BANQUE"))
            Else
                AlerteAfficherMessage(8608)
                ViderChampsBanque()
            End If
            blnActiverEventCboSelectChanged = True
        End If

        ' The panel is formatted, shown and prefilled with the country now in cboCodePaysBanque,
        ' which the bank load just set.
        If objrowCompte.Item("DOD_IBAN") IsNot DBNull.Value AndAlso CStr(objrowCompte.Item("DOD_IBAN")).Length > 0 Then
            GeneralFormaterChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue)
            GeneralMontrerChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue)
            GeneralPreremplirChampsIbanBban(pnlIbanBban, objrowCompte.Item("DOD_IBAN"), , cboCodePaysBanque.SelectedValue)
        End If
        ' Runs even when the IBAN block was skipped, so the label always reflects the current BIC
        ' and IBAN.
        GeneralControlerBicIban(lblIBAN, txtCodeBic.Text, RecupererIban(), ErrorProvider1)
        If Not IsEmpty(objrowCompte.Item("DOD_QXBAN"), True) Then
            strQXBAN = objrowCompte.Item("DOD_QXBAN").ToString

            ' The stored value is cut at fixed offsets into three pieces for the key, BIC and
            ' internal-identifier boxes. strCodePays is reused to hold the third piece.
            strCle = CutString(strQXBAN, 2, 2)
            strCodeBic = CutString(strQXBAN, 4, 11)
            strCodePays = CutString(strQXBAN, 15, 19)

            txtQXBANCle.Text = strCle
            txtQXBANBIC.Text = strCodeBic
            txtQXBANIdentifiantInterneBIC.Text = strCodePays

        End If

        ' Each field below is copied only when its column exists in the table, the value is not
        ' null, and the target control does not have the couleurVerr back colour.
        If chkFiltre.Checked Then

            'MODIF V3.5.8
            If objrowCompte.Table.Columns.Contains("DRE_REF_ID") _
            AndAlso objrowCompte.Item("DRE_REF_ID") IsNot DBNull.Value _
            AndAlso Not txtReferencePaiement.BackColor.Equals(couleurVerr) Then
                txtReferencePaiement.Text = objrowCompte.Item("DRE_REF_ID")
            End If

            If objrowCompte.Table.Columns.Contains("DRE_MONTANT") _
            AndAlso objrowCompte.Item("DRE_MONTANT") IsNot DBNull.Value _
            AndAlso Not txtMontant.getTextbox().BackColor.Equals(couleurVerr) Then
                txtMontant.setMontantFormate(objrowCompte.Item("DRE_MONTANT"), txtMontant.longueurPartieEntiereDuMontant, txtMontant.NbDecimales)
            End If

            'Test si contient champ DRE_RI
            If objrowCompte.Table.Columns.Contains("DRE_RI") _
            AndAlso Not txtMotif1.BackColor.Equals(couleurVerr) _
            AndAlso objrowCompte.Item("DRE_RI") IsNot DBNull.Value Then
                txtMotif1.Text = objrowCompte.Item("DRE_RI")
            End If
            'pays  bdf'
            If objrowCompte.Table.Columns.Contains("DRE_CODEPAYS_BDF") _
            AndAlso objrowCompte.Item("DRE_CODEPAYS_BDF") IsNot DBNull.Value _
            AndAlso Not objrowCompte.Item("DRE_CODEPAYS_BDF").ToString() = "" Then
                ' A code not present in the list leaves SelectedValue empty, which is then reset
                ' to 0. A missing or blank code also gives 0.
                cboPaysBDF.SelectedValue = objrowCompte.Item("DRE_CODEPAYS_BDF")
                If TransformeCStr(cboPaysBDF.SelectedValue) = Nothing Then cboPaysBDF.SelectedValue = 0
            Else
                cboPaysBDF.SelectedValue = 0
            End If
            'eco 
            If Not cboEco.BackColor.Equals(couleurVerr) Then
                ' cboEco is reset by value 0 when gstrCodeEco is set, otherwise by first index. It
                ' is left alone when coloured couleurVerr.
                If gstrCodeEco <> "" Then
                    cboEco.SelectedValue = 0
                Else
                    cboEco.SelectedIndex = 0
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Looks for other open requests (REDRE_NUM null) of the same recipient, company, account and
    ''' amount, excluding the current intIdVir. The result stays in objTableTemp, and False is
    ''' returned only when RecupererDonneesBase gives Nothing.
    ''' </summary>
    Private Function TestPresenceBaseSMR() As Boolean

        Dim sqlSelectDemandeDeReg As String

        sqlSelectDemandeDeReg = "SELECT DRE_NUM from DEMANDE_REGLEMENT " _
                               & "Where ID_DEST = " & intIdDest & " AND DRE_NUM <> " & intIdVir _
                               & " AND SOC_CODE = " & gintSocieteSelectionne _
                               & " AND DOD_CODE = " & intIdCompte _
                               & " AND DRE_MONTANT = " & txtMontant.getMontant() _
                               & " AND REDRE_NUM IS NULL And DRE_NUM <> " & intIdVir

        ' Without the execution-date box checked, matches on any date count.
        If chkDateExecution.Checked = True Then
            sqlSelectDemandeDeReg = sqlSelectDemandeDeReg & " AND DRE_EXECUTION = " & FormaterDate(dtpDateExecution.DateTime)
        End If

        sqlSelectDemandeDeReg = sqlSelectDemandeDeReg & ";"

        ' Clearing the shared table first keeps an earlier query's result from surviving a failed
        ' lookup.
        objTableTemp = Nothing

        objTableTemp = RecupererDonneesBase(sqlSelectDemandeDeReg, ModuleSEPAmailRUBIS.BDD(), True)

        If objTableTemp Is Nothing Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Inserts the recipient, reads its ID back by DEST_CODE, and links it to the selected company.
    ''' It returns False at the first failing step, and inserts already done are not undone here.
    ''' </summary>
    Private Function Ajouterdestinataire() As Boolean

        Dim sqlInsertDestinataire As String
        Dim sqlSelectDestinataire As String

        sqlInsertDestinataire = "INSERT INTO destinataire ( DEST_CODE, DEST_RS, DEST_AD1, DEST_AD2, DEST_CODEPAYS, DEST_MAIL, DEST_REF ) " _
                                & "VALUES ( '" & cbosCodeDest.Text.Replace("'", "''") & "', '" & txtRaisonSociale.Text.Replace("'", "''") & "', "
        ' Empty optional fields become SQL NULL. Quotes in typed text are doubled so they stay
        ' inside the string literals.
        If txtAdresse1.Text <> "" Then sqlInsertDestinataire = sqlInsertDestinataire & "'" & txtAdresse1.Text.Replace("'", "''") & "', " Else sqlInsertDestinataire = sqlInsertDestinataire & "NULL, "
        If txtAdresse2.Text <> "" Then sqlInsertDestinataire = sqlInsertDestinataire & "'" & txtAdresse2.Text.Replace("'", "''") & "', " Else sqlInsertDestinataire = sqlInsertDestinataire & "NULL, "
        sqlInsertDestinataire = sqlInsertDestinataire & "'" & TransformeCStr(cboCodePays.SelectedValue) & "', "
        If txtMail.Text <> "" Then sqlInsertDestinataire = sqlInsertDestinataire & "'" & txtMail.Text.Replace("'", "''") & "', " Else sqlInsertDestinataire = sqlInsertDestinataire & "NULL, "
        If txtReferenceDest.Text <> "" Then sqlInsertDestinataire = sqlInsertDestinataire & "'" & txtReferenceDest.Text.Replace("'", "''") & "'" Else sqlInsertDestinataire = sqlInsertDestinataire & "NULL"
        sqlInsertDestinataire = sqlInsertDestinataire & ");"

        ' A result of 0 from ExecuterRequete is treated as failure, here and in the other save
        ' methods.
        If ExecuterRequete(sqlInsertDestinataire, ModuleSEPAmailRUBIS.BDD()) = 0 Then Return False

        ' Descending order makes row 0 the highest ID_DEST when several recipients share the same
        ' code.
        sqlSelectDestinataire = "SELECT ID_DEST from destinataire WHERE DEST_CODE = '" & cbosCodeDest.Text.Replace("'", "''") & "' ORDER BY ID_DEST DESC;"

        objTableTemp = Nothing

        objTableTemp = RecupererDonneesBase(sqlSelectDestinataire, ModuleSEPAmailRUBIS.BDD(), True)

        If objTableTemp Is Nothing Then Return False
        If objTableTemp.Rows.Count = 0 Then Return False

        intIdDest = objTableTemp.Rows(0).Item("ID_DEST")

        If AjouterSocieteDest() = False Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Needs intIdDest already set by Ajouterdestinataire; writes both values as quoted literals.
    ''' </summary>
    Private Function AjouterSocieteDest() As Boolean

        Dim sqlInsertDestinataire As String

        sqlInsertDestinataire = "INSERT INTO SOCIETE_DESTINATAIRE ( SOC_CODE, ID_DEST ) " _
                                & "VALUES ( '" & gintSocieteSelectionne & "', '" & intIdDest & "');"

        If ExecuterRequete(sqlInsertDestinataire, ModuleSEPAmailRUBIS.BDD()) = 0 Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Rewrites every recipient column for intIdDest, with the same empty-to-NULL rule as the
    ''' insert.
    ''' </summary>
    Private Function Modifierdestinataire() As Boolean

        Dim sqlModifDestinataire As String

        sqlModifDestinataire = "UPDATE destinataire SET DEST_CODE='" & cbosCodeDest.Text.Replace("'", "''") & "', DEST_RS='" & txtRaisonSociale.Text.Replace("'", "''") & "', "
        If txtAdresse1.Text <> "" Then sqlModifDestinataire = sqlModifDestinataire & "DEST_AD1= '" & txtAdresse1.Text.Replace("'", "''") & "', " Else sqlModifDestinataire = sqlModifDestinataire & "DEST_AD1= NULL, "
        If txtAdresse2.Text <> "" Then sqlModifDestinataire = sqlModifDestinataire & "DEST_AD2= '" & txtAdresse2.Text.Replace("'", "''") & "', " Else sqlModifDestinataire = sqlModifDestinataire & "DEST_AD2= NULL, "
        sqlModifDestinataire = sqlModifDestinataire & "DEST_CODEPAYS='" & TransformeCStr(cboCodePays.SelectedValue) & "', "
        If txtMail.Text <> "" Then sqlModifDestinataire = sqlModifDestinataire & "DEST_MAIL= '" & txtMail.Text.Replace("'", "''") & "', " Else sqlModifDestinataire = sqlModifDestinataire & "DEST_MAIL= NULL, "
        If txtReferenceDest.Text <> "" Then sqlModifDestinataire = sqlModifDestinataire & "DEST_REF= '" & txtReferenceDest.Text.Replace("'", "''") & "' " Else sqlModifDestinataire = sqlModifDestinataire & "DEST_REF= NULL "
        sqlModifDestinataire = sqlModifDestinataire & "WHERE ID_DEST=" & intIdDest & ";"

        If ExecuterRequete(sqlModifDestinataire, ModuleSEPAmailRUBIS.BDD()) = 0 Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Inserts an account for intIdDest at bank intIdBanque, then sets intIdCompte from the highest
    ''' DOD_CODE with the same agency text for that recipient.
    ''' </summary>
    Private Function AjouterCompte() As Boolean

        Dim sqlInsertCompte As String
        Dim sqlSelectCompte As String
        Dim strIban As String
        Dim strQXBAN As String

        strIban = RecupererIban()

        strQXBAN = RecupererQXBAN()

        ' An empty QXBAN, or one of length 2, is stored as an empty string rather than kept.
        If IsEmpty(strQXBAN, True) OrElse strQXBAN.Length = 2 Then strQXBAN = String.Empty
        sqlInsertCompte = "INSERT INTO DOMICILIATION_DESTINATAIRE ( ID_DEST, DOD_IBAN, DOD_QXBAN, ID_BANQUE, DOD_AGENCE ) VALUES ( '" _
                          & intIdDest & "', '" & strIban.Replace("'", "''") & "', '" & strQXBAN.Replace("'", "''") & "', " _
                          & intIdBanque & ", '" _
                          & cbosCompte.strDoubleApostrophe & "' );"

        If ExecuterRequete(sqlInsertCompte, ModuleSEPAmailRUBIS.BDD()) = 0 Then Return False

        sqlSelectCompte = "SELECT DOD_CODE " _
                            & " FROM DOMICILIATION_DESTINATAIRE " _
                            & " WHERE DOD_AGENCE = '" & cbosCompte.strDoubleApostrophe _
                            & "' AND ID_DEST = " & intIdDest & " ORDER BY DOD_CODE DESC;"

        objTableTemp = Nothing

        objTableTemp = RecupererDonneesBase(sqlSelectCompte, ModuleSEPAmailRUBIS.BDD(), True)

        If objTableTemp Is Nothing Then Return False
        If objTableTemp.Rows.Count = 0 Then Return False

        intIdCompte = objTableTemp.Rows(0).Item("DOD_CODE")

        Return True

    End Function

    Private Function ModifierCompte() As Boolean

        Dim sqlUpdateCompte As String
        Dim strIban As String
        Dim strQXBAN As String

        strIban = RecupererIban()

        strQXBAN = RecupererQXBAN()

        If IsEmpty(strQXBAN, True) OrElse strQXBAN.Length = 2 Then strQXBAN = String.Empty
        ' Unlike AjouterCompte, an empty or 2-character IBAN is stored here as a single space.
        If IsEmpty(strIban, True) OrElse strIban.Length = 2 Then strIban = " "
        sqlUpdateCompte = "UPDATE DOMICILIATION_DESTINATAIRE SET DOD_IBAN='" & strIban.Replace("'", "''") & "', DOD_QXBAN='" & strQXBAN.Replace("'", "''") & "', ID_BANQUE=" & intIdBanque & ", DOD_AGENCE='" & cbosCompte.strDoubleApostrophe _
                          & "' WHERE ID_DEST=" & intIdDest & " AND DOD_CODE=" & intIdCompte & ";"

        If ExecuterRequete(sqlUpdateCompte, ModuleSEPAmailRUBIS.BDD()) = 0 Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Sets intIdBanque to an existing bank with the same BIC, or inserts a new bank under a name
    ''' that no BANQUE row uses yet.
    ''' </summary>
    Private Function AjouterCreationBanque() As Boolean

        Dim objRow As DataRow
        Dim sqlInsertBanque As String
        Dim strNom As String
        Dim i As Integer
        Dim strNomTmp As String

        'verif dest existant
        objRow = RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_BIC = '" & txtCodeBic.Text.Replace("'", "''") & "'", ModuleSEPAmailRUBIS.BDD())
        If objRow IsNot Nothing Then
            intIdBanque = objRow.Item("ID_BANQUE")

            Return True
        End If

        strNom = txtNomBanque.Text
        ' A blank bank name falls back to the BIC text.
        If IsEmpty(strNom, True) Then strNom = txtCodeBic.Text
        objRow = RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_NOM = '" & strNom.Replace("'", "''") & "'", ModuleSEPAmailRUBIS.BDD())
        If objRow IsNot Nothing Then
            i = 0
            strNomTmp = strNom
            ' Appends 1, 2, … until the name is unused, trimming the base so the total stays
            ' within 70 characters. For a 70-character name, i=1 gives the first 69 characters
            ' plus "1". For a 69-character name, i=10 gives the first 68 characters plus "10".
            Do
                i = i + 1
                If strNomTmp.Length + i.ToString.Length > 70 Then
                    strNom = strNomTmp.Substring(0, 70 - i.ToString.Length) & i
                Else
                    strNom = strNomTmp & i
                End If
                objRow = RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_NOM = '" & strNom.Replace("'", "''") & "'", ModuleSEPAmailRUBIS.BDD())
            Loop Until objRow Is Nothing

        End If

        sqlInsertBanque = "INSERT INTO BANQUE ( BQE_CODEPAYS, BQE_NOM, BQE_BIC ) " _
                          & "VALUES ( '" & TransformeCStr(cboCodePaysBanque.SelectedValue) & "', '" _
                          & Strings.Left(strNom, 70).Replace("'", "''") _
                          & "', '" & txtCodeBic.Text.Replace("'", "''") & "' );"

        If ExecuterRequete(sqlInsertBanque, ModuleSEPAmailRUBIS.BDD()) = 0 Then Return False

        ' The new ID comes from the connection's last inserted value, not from a read-back query
        ' as in the other inserts.
        intIdBanque = RecupererDonneeIdDernierChampInserer(ModuleSEPAmailRUBIS.BDD())

        Return True

    End Function

End Class
