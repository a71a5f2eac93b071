' Loads and clears the fields of a recipient-editing form. It covers the recipient, its bank
' accounts (read from rows of the recipient table itself), the account's bank, the ultimate debtor
' and the grid of reference marks (repères). RemplirChampsDest is the entry point: it loads the
' recipient and fills the account combo. It then either fills one account through
' RemplirChampsCompte, which calls RemplirChampsBanque and PreremplirDataGridGroupe, or clears it
' through ViderChampsCompte, which also clears the bank and refreshes the grid. The form fields
' intIdDest, intIdCompte and intIdBanque carry the current keys, and the grid query reads
' intIdDest and intIdCompte, so both must be set before the grid is refreshed.
' blnActiverEventCboSelectChanged is lowered around most programmatic combo changes and raised
' again afterwards.
Imports TurboDLL
Imports TurboDLL.AccesModules

Partial Public Class FormDestinataireSMR
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Resets the selected account key first, because PreremplirDataGridGroupe below filters the
    ''' grid on intIdCompte; with the key unset, the grid shows only repères stored with that
    ''' unselected value. Passing blnViderCombo = False keeps the combo as it is and enables
    ''' btnAssocier instead of disabling it.
    ''' </summary>
    Private Sub ViderChampsCompte(Optional ByVal blnViderCombo As Boolean = True, Optional ByVal blnViderBanque As Boolean = True)
        intIdCompte = vbgNONSELECTED
        If blnViderCombo = True Then 'on vide une première fois... Il faut tout faire 2 fois
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            ' After the index is set to -1, ResetText also clears any text left in the combo's
            ' edit area.
            cbosCompte.ResetText()
            'Téléservices associés
            btnAssocier.Enabled = False
        Else
            btnAssocier.Enabled = True
        End If
        ' Uses ViderChampsBanque's default, so the BIC box is cleared as well.
        If blnViderBanque = True Then
            ViderChampsBanque()
        End If
        PreremplirDataGridGroupe()
        btnSupprimerCompte.Enabled = False
    End Sub

    ''' <summary>
    ''' Clears the bank part of the form: it unsets intIdBanque, empties the country combo, BIC and
    ''' IBAN/BBAN panel, and re-enables the country combo, which RemplirChampsBanque may have
    ''' locked.
    ''' </summary>
    Private Sub ViderChampsBanque(Optional ByVal blnViderCombo As Boolean = True)
        intIdBanque = vbgNONSELECTED
        If blnViderCombo = True Then
            txtCodeBic.ResetText()
        End If
        ' As in ViderChampsCompte, the index is set twice with the flag lowered, and the flag is
        ' raised only after the second assignment.
        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = True
        cboCodePaysBanque.ResetText()
        txtCodeBic.ResetText()
        cboCodePaysBanque.Enabled = True
        'Champs IBAN/BBAN
        GeneralFormaterChampsIbanBban(pnlIbanBban, "", "")
        GeneralViderChampsIbanBban(pnlIbanBban, "")
        ' Runs after the panel and BIC are emptied, so lblIban1 and ErrorProvider1 reflect the
        ' cleared values and keep no error from the previous bank.
        GeneralControlerBicIban(lblIban1, txtCodeBic.Text, RecupererIban(), ErrorProvider1)
        txtIban1.ResetText()
        blnMajBanque = True
    End Sub

    ''' <summary>
    ''' Returns a display code: 0 when loading fails or the recipient is not found, 1 when one
    ''' account was filled, and 2 when the account fields were cleared. When the ultimate-debtor
    ''' block runs, it overrides the code with 3 (one code found and filled) or 4 (fields cleared).
    ''' The Exit Function path also returns 0, the default value of an Integer function.
    ''' </summary>
    Private Function RemplirChampsDest(ByVal iddestinataire As Integer) As Integer
        Dim intDisplay As Integer = 0
        ' --- Remplissage du champ Table Destinaire
        If SMRRecupererDonneesDestinataire(iddestinataire, objTabledestinataire, False, "") = False Then
            Exit Function
        Else
            ' An empty table means the id matched nothing: message 8104 is shown, the user's
            ' connection elements are released and the form goes back to having no recipient
            ' selected.
            If objTabledestinataire.Rows.Count = 0 Then 'Si la table est vide = Aucun Destinataire trouvé
                Alerte1.AlerteAfficherMessage(8104, "", "", "")
                BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)
                intIdDest = vbgNONSELECTED
                Return 0
            End If
        End If

        'pour définir qu'on modifie le destinaire
        intIdDest = iddestinataire

        'Chargement des domiciliations du Creancier sélectionné
        loadDomiciliations(intIdDest)
        ' From here on, row 0 of objTabledestinataire supplies the recipient's own fields; each
        ' DBNull column leaves its control untouched rather than clearing it.
        Me.Text = Traduire("Modification d'un destinataire")
        With objTabledestinataire.Rows(0)
            If .Item("DEST_RS") Is System.DBNull.Value = False Then
                txtRaisonSociale.Text = CType(.Item("DEST_RS"), String)
            End If
            If .Item("DEST_AD1") Is System.DBNull.Value = False Then
                txtAdresse1.Text = CType(.Item("DEST_AD1"), String)
            End If
            If .Item("DEST_AD2") Is System.DBNull.Value = False Then
                txtAdresse2.Text = CType(.Item("DEST_AD2"), String)
            End If
            If .Item("DEST_MAIL") Is System.DBNull.Value = False Then
                txtMail.Text = CType(.Item("DEST_MAIL"), String)
            End If
            If .Item("DEST_REF") Is System.DBNull.Value = False Then
                txtIdentification.Text = CType(.Item("DEST_REF"), String)
            End If
            If .Item("DEST_CODEPAYS") Is System.DBNull.Value = False Then
                cboCodePays.SelectedValue = .Item("DEST_CODEPAYS")
            End If
            'Au lieu de faire une requête spécifique sur les banques du destinataire, on se base sur la table destinataire déjà chargée.
            SMRRemplirComboCompte(objTabledestinataire, cbosCompte, blnActiverEventCboSelectChanged, False)
            ' The single-account case is recognised by exactly two rows and a non-null DOD_CODE in
            ' row 0. Combo index 0 then lines up with row 0, which RemplirChampsCompte reads. The
            ' flag stays lowered while both run, so the combo's selection change does not trigger
            ' the usual handler logic.
            If objTabledestinataire.Rows.Count = 2 And objTabledestinataire.Rows(0)("DOD_CODE") Is System.DBNull.Value = False Then '1 compte
                blnActiverEventCboSelectChanged = False
                cbosCompte.SelectedIndex = 0
                RemplirChampsCompte(0)         'on renseigne les champs....
                blnActiverEventCboSelectChanged = True
                intDisplay = 1
            Else
                ' Any other row count clears the account, the bank and the grid, with the combo
                ' reset.
                ViderChampsCompte()
                intDisplay = 2
            End If
            ' intIdDest was just set to the requested id, so the button is disabled only when that
            ' id itself equals vbgNONSELECTED.
            If intIdDest <> vbgNONSELECTED Then
                btnSupprimerDest.Enabled = True
            Else
                btnSupprimerDest.Enabled = False
            End If

            'gestion de la Label Compte
            If cbosCompte.Items.Count - 1 = 1 Then
                ' One combo item is left out of the count, so a combo holding 3 items gives the
                ' label "(2 comptes)".
                lbcCompte.Text = Traduire("Comptes bancaires associés (1 compte)")
            ElseIf cbosCompte.Items.Count - 1 > 1 Then
                lbcCompte.Text = Traduire("Comptes bancaires associés") & " (" & CStr(cbosCompte.Items.Count - 1) & " " & Traduire("comptes") & ")"
            Else
                lbcCompte.Text = Traduire("Comptes bancaires associés")
            End If
        ' --- Remplissage du champ Table Destinaire (Fin)

        'Ultimate Debtor: récup des champs 
            If gintUltimate = 1 And gbxUltimateDebtor.Visible = True Then
                If intIdDest <> vbgNONSELECTED Then
                    SMRRemplirComboUltimateDebtorDest(objTableCodesUltimateDebtorDest, cbosCodeUltimateDebtorDest, blnActiverEventCboSelectChanged, False, "", intIdDest)

                    ' Uses the same two-row test as for accounts, but the name is checked on row 0
                    ' while combo index 1 is selected and the name passed on comes from row 1. The
                    ' recipient id, not a row index, goes into RemplirChampsUltimateDebtor's first
                    ' parameter.
                    If objTableCodesUltimateDebtorDest.Rows.Count = 2 AndAlso objTableCodesUltimateDebtorDest.Rows(0).Item("ULTDBT_RS") Is System.DBNull.Value = False Then
                        blnActiverEventCboSelectChanged = False
                        cbosCodeUltimateDebtorDest.SelectedIndex = 1
                        RemplirChampsUltimateDebtor(intIdDest, CStr(objTableCodesUltimateDebtorDest.Rows(1).Item("ULTDBT_RS")))
                        blnActiverEventCboSelectChanged = True
                        intDisplay = 3
                        btnSupprimerUltimateDebtorDest.Enabled = True
                    Else
                        ' With no single ultimate debtor, every ultimate-debtor field is emptied,
                        ' strUltimateRs is emptied and the delete button is disabled.
                        cbosCodeUltimateDebtorDest.ResetText()
                        txtUltimateDebtorAdresse1.Text = ""
                        txtUltimateDebtorAdresse2.Text = ""
                        blnActiverEventCboSelectChanged = False
                        cboUltimateDebtorCodePays.SelectedIndex = vbgNONSELECTED
                        blnActiverEventCboSelectChanged = False
                        cboUltimateDebtorCodePays.SelectedIndex = vbgNONSELECTED
                        blnActiverEventCboSelectChanged = True
                        cboUltimateDebtorCodePays.ResetText()
                        txtUltimateDebtorIdentification.Text = ""
                        strUltimateRs = ""
                        intDisplay = 4
                        btnSupprimerUltimateDebtorDest.Enabled = False
                    End If

                End If
            End If
        End With
        Return intDisplay
    End Function

    ''' <summary>
    ''' Loads one BANQUE row by id and fills the bank fields. It returns 1 on success, or 0 with
    ''' message 8104 when the query returns Nothing or no row. intIdBanque changes only after a
    ''' successful load, so a failed lookup keeps the previous key.
    ''' </summary>
    Private Function RemplirChampsBanque(ByVal idBanque As Integer) As Integer
        Dim intDisplay As Integer = 0
        'on cherche les informations concernant la banque sélectionnée dans la listbox
        Dim strSql As String = "SELECT * FROM BANQUE WHERE ID_BANQUE = " & idBanque & ";"

        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strSql, ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)

        If objTableTemp Is Nothing OrElse (objTableTemp IsNot Nothing AndAlso objTableTemp.Rows.Count = 0) Then
            Alerte1.AlerteAfficherMessage(8104, "", "", "")
            Return 0
        End If

        intIdBanque = idBanque

        ' Here the flag is raised before the country is set, so the combo's selection change is
        ' not suppressed as it is elsewhere in this file.
        With objTableTemp.Rows(0)
            If .Item("BQE_CODEPAYS") Is System.DBNull.Value = False Then
                blnActiverEventCboSelectChanged = True
                cboCodePaysBanque.SelectedValue = .Item("BQE_CODEPAYS")
            End If
            If .Item("BQE_BIC") Is System.DBNull.Value = False Then
                txtCodeBic.Text = CType(.Item("BQE_BIC"), String)
            End If
            ' The BIC checks run after the BIC text is written, so they validate the loaded value.
            GeneraltextCodeBicSepable("SMR", txtCodeBic, ErrorProvider1)
            GeneralControlerBicIban(lblIban1, txtCodeBic.Text, RecupererIban(), ErrorProvider1)
            txtNomBanque.Text = .Item("BQE_NOM")

            ' When recipients are already linked to this bank, the country combo is locked;
            ' otherwise it is re-enabled.
            If SMRExistDestLiesALaBanque(intIdBanque) = True Then
                'Modification des domiciliations existantes interdite
                cboCodePaysBanque.Enabled = False
            Else
                cboCodePaysBanque.Enabled = True
            End If

            intDisplay = 1
        End With

        blnMajBanque = True
        Return intDisplay

    End Function

    ''' <summary>
    ''' Fills the account fields from row intIndex of objTabledestinataire, which must match the
    ''' combo index. An empty DOD_IBAN is overwritten in the table with a country prefix: "FR", or
    ''' the country taken from DOD_QXBAN when that is present. For example, a row with an empty IBAN
    ''' and an empty QXBAN gets "FR", which then passes the length test below.
    ''' </summary>
    Private Sub RemplirChampsCompte(ByVal intIndex As Integer)
        Dim strIBAN As String
        With objTabledestinataire.Rows(intIndex)
            'IBAN
            If IsEmpty(.Item("DOD_IBAN"), True) Then
                strIBAN = "FR"
                If IsEmpty(.Item("DOD_QXBAN"), True) = False Then
                    strIBAN = GetCodePaysFromQXBAN(TransformeCStr(.Item("DOD_QXBAN"), False, True))
                End If
                .Item("DOD_IBAN") = strIBAN
            End If
            ' A DOD_CODE that cannot be converted, such as DBNull, shows message 8104 and stops
            ' here. Nothing else is filled, and intIdCompte keeps its previous value.
            Try
                intIdCompte = CType(.Item("DOD_CODE"), Integer)
            Catch ex As Exception
                Alerte1.AlerteAfficherMessage(8104, "", "", "")
                Exit Sub
            End Try
            ' The bank is loaded before the IBAN panel because the panel is formatted from
            ' cboCodePaysBanque.SelectedValue, which RemplirChampsBanque sets.
            If .Item("ID_BANQUE") Is System.DBNull.Value = False Then
                RemplirChampsBanque(CInt(.Item("ID_BANQUE")))
            End If

            ' The first IBAN box receives the bank's country code. The panel is then formatted and
            ' shown for that country, and prefilled from the stored IBAN.
            If .Item("DOD_IBAN") Is System.DBNull.Value = False AndAlso CStr(.Item("DOD_IBAN")).Length > 0 Then
                txtIban1.Text = CStr(cboCodePaysBanque.SelectedValue)
                GeneralFormaterChampsIbanBban(pnlIbanBban, CStr(cboCodePaysBanque.SelectedValue), "")
                GeneralMontrerChampsIbanBban(pnlIbanBban, CStr(cboCodePaysBanque.SelectedValue), 1, "")
                GeneralPreremplirChampsIbanBban(pnlIbanBban, CStr(.Item("DOD_IBAN")), 1, CStr(cboCodePaysBanque.SelectedValue), "")
            End If
            ' Runs again after the IBAN panel is filled, so the check sees the loaded IBAN.
            GeneralControlerBicIban(lblIban1, txtCodeBic.Text, RecupererIban(), ErrorProvider1)

            ' The stored QXBAN is split at fixed CutString positions into a key, a BIC and an
            ' internal identifier. The identifier is read only when the string is longer than 15
            ' characters and is otherwise left empty.
            If IsEmpty(.Item("DOD_QXBAN"), True) = False Then
                Dim strQxban As String = .Item("DOD_QXBAN").ToString
                Dim strCleQxban As String = CutString(strQxban, 2, 2)
                Dim StrQxbanBIC As String = CutString(strQxban, 4, 11)
                Dim strQxbanComplement As String = String.Empty
                If strQxban.Length > 15 Then
                    strQxbanComplement = CutString(strQxban, 15, 19)
                End If


                txtQXBANCle.Text = strCleQxban
                txtQXBANBIC.Text = StrQxbanBIC
                txtQXBANIdentifiantInterneBIC.Text = strQxbanComplement

            End If

            'Remplissage de la DataGridGroupe
            PreremplirDataGridGroupe()
            ' The associate and delete-account actions are enabled only after an account has
            ' loaded fully; the early exit above skips this step.
            btnAssocier.Enabled = True
            btnSupprimerCompte.Enabled = True

        End With
    End Sub

    ''' <summary>
    ''' intIndex is used as the recipient id in the query, and strUltimate is the ultimate debtor's
    ''' name. The function returns 1 when the fields are filled. It returns 0 without a message when
    ''' the feature is off or the name is empty, and 0 with message 8104 when no row matches.
    ''' </summary>
    Private Function RemplirChampsUltimateDebtor(ByVal intIndex As Integer, ByVal strUltimate As String) As Integer
        Dim intDisplay As Integer = 0
        If gintUltimate = 1 Then
            If strUltimate <> "" Then
                Dim objTableUltimateDestinataire As DataTable = Nothing
                Dim strSQL As String
                ' Single quotes in the name are doubled to fit the SQL literal; for example,
                ' L'Atelier becomes 'L''Atelier'.
                strSQL = " SELECT ULTIMATE_DEBTOR.ULTDBT_RS, " & _
                " ULTIMATE_DEBTOR.ULTDBT_AD1, " & _
                " ULTIMATE_DEBTOR.ULTDBT_AD2, " & _
                " ULTIMATE_DEBTOR.ULTDBT_CODEPAYS, " & _
                " ULTIMATE_DEBTOR.ULTDBT_IDENT, " & _
                " ULTIMATE_DEBTOR.ID_DEST " & _
                " FROM ULTIMATE_DEBTOR " & _
                " WHERE (ULTIMATE_DEBTOR.ID_DEST = " & intIndex & ") " & _
                " AND ULTIMATE_DEBTOR.ULTDBT_RS = '" & strUltimate.Replace("'", "''") & "'" & _
                " ORDER BY ULTIMATE_DEBTOR.ULTDBT_RS ; "

                objTableUltimateDestinataire = BaseDeDonnees.RecupererDonneesBase(strSQL, ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)
                If objTableUltimateDestinataire Is Nothing OrElse (objTableUltimateDestinataire IsNot Nothing AndAlso objTableUltimateDestinataire.Rows.Count = 0) Then
                    Alerte1.AlerteAfficherMessage(8104, "", "", "")
                    Return 0
                End If
                With objTableUltimateDestinataire.Rows(0)

                    ' strUltimateRs keeps the name of the loaded ultimate debtor;
                    ' RemplirChampsDest empties it when none is loaded.
                    strUltimateRs = CStr(.Item("ULTDBT_RS"))
                    If .Item("ULTDBT_CODEPAYS") Is System.DBNull.Value = False Then
                        blnActiverEventCboSelectChanged = True
                        cboUltimateDebtorCodePays.SelectedValue = .Item("ULTDBT_CODEPAYS")
                    End If
                    If .Item("ULTDBT_AD1") Is System.DBNull.Value = False Then
                        txtUltimateDebtorAdresse1.Text = CStr(.Item("ULTDBT_AD1"))
                    End If
                    If .Item("ULTDBT_AD2") Is System.DBNull.Value = False Then
                        txtUltimateDebtorAdresse2.Text = CStr(.Item("ULTDBT_AD2"))
                    End If
                    If .Item("ULTDBT_IDENT") Is System.DBNull.Value = False Then
                        txtUltimateDebtorIdentification.Text = CStr(.Item("ULTDBT_IDENT"))
                    End If
                    intDisplay = 1
                End With
            End If
        End If
        Return intDisplay
    End Function
    ''' <summary>
    ''' Lorsque PreremplirDataGridGroupe renvoie 0 lignes, j'affiche une Label pour indiquer
    ''' à l'utilisateur que la grille est vide.
    ''' </summary>
    Private Sub AfficherPanelGroupeVide()
        ' The label is placed at a fixed point, as wide as the grid and GROUPE_DEFAUT high. It is
        ' anchored left, top and right so that it stretches with the form.
        lblGroupeVideDataGridGroupe.Location = New Point(8, 27)
        lblGroupeVideDataGridGroupe.Size = New Size(GridControlGroupe.Width, GROUPE_DEFAUT)
        lblGroupeVideDataGridGroupe.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
        lblGroupeVideDataGridGroupe.Show()

        ' With no rows, there is nothing to dissociate.
        btnDissocier.Enabled = False

    End Sub

    ''' <summary>
    ''' Rebuilds the repère grid for the current intIdDest and intIdCompte, so both must be set
    ''' before this is called. The grid is cleared first, so a query returning Nothing or no rows
    ''' leaves it empty.
    ''' </summary>
    Private Sub PreremplirDataGridGroupe()
        'Uniquement pour le Creancier

        ' On commence toujours par rafraichir GridControlGroupe
        DataTableGroupe.BeginLoadData()
        DataTableGroupe.Clear()
        DataTableGroupe.EndLoadData()

        Dim objDestRow As DataRow
        Dim objDestNewRow As DataRow
        Dim strSQL As String

        strSQL = " SELECT REPERE_DESTINATAIRE.DEST_REPERE AS DEST_REPERE, " & _
 " REPERE_DESTINATAIRE.DEST_MONTANT AS DEST_MONTANT, " & _
 " REPERE_DESTINATAIRE.DEST_REF_ID AS DEST_REF_ID, " & _
 " REPERE_DESTINATAIRE.DEST_RI AS DEST_RI, " & _
 " REPERE_DESTINATAIRE.MODIF_MONTANT_ACCEPTEE AS MODIF_MONTANT_ACCEPTEE, " & _
 " REPERE_DESTINATAIRE.PAIEMENT_IMMEDIAT AS PAIEMENT_IMMEDIAT, " & _
 " REPERE_DESTINATAIRE.NB_JOURS_AVANT_EXPIRATION AS NB_JOURS_AVANT_EXPIRATION " & _
 " FROM REPERE_DESTINATAIRE " & _
 " WHERE REPERE_DESTINATAIRE.ID_DEST = " & intIdDest & " AND REPERE_DESTINATAIRE.DOD_CODE = " & intIdCompte & _
 " ORDER BY REPERE_DESTINATAIRE.DEST_REPERE; "

        objDataTableDesGroupesDuCompteSelectionne = Nothing
        objDataTableDesGroupesDuCompteSelectionne = BaseDeDonnees.RecupererDonneesBase(strSQL, ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)
        ' A failed query leaves the grid already cleared and selects nothing.
        If objDataTableDesGroupesDuCompteSelectionne Is Nothing Then
            Exit Sub
        End If

        Dim tblNewRow As New DataTable
        If objDataTableDesGroupesDuCompteSelectionne.Rows.Count = 0 Then
            'Je ne mets rien dans la DataGridGroupe.
        Else
            objDestNewRow = Nothing

            With tblNewRow
                .BeginLoadData()
                ' Each source row is copied column by column into a new DataTableGroupe row. Every
                ' DBNull becomes "", including the amount and the day count.
                For Each objDestRow In objDataTableDesGroupesDuCompteSelectionne.Rows
                    objDestNewRow = DataTableGroupe.NewRow()

                    If IsDBNull(objDestRow("DEST_REPERE")) = True Then
                        objDestNewRow("DEST_REPERE") = ""
                    Else
                        objDestNewRow("DEST_REPERE") = objDestRow("DEST_REPERE")
                    End If
                    If IsDBNull(objDestRow("DEST_MONTANT")) = True Then
                        objDestNewRow("DEST_MONTANT") = ""
                    Else
                        objDestNewRow("DEST_MONTANT") = objDestRow("DEST_MONTANT")
                    End If
                    If IsDBNull(objDestRow("DEST_REF_ID")) = True Then
                        objDestNewRow("DEST_REF_ID") = ""
                    Else
                        objDestNewRow("DEST_REF_ID") = objDestRow("DEST_REF_ID")
                    End If
                    If IsDBNull(objDestRow("DEST_RI")) = True Then
                        objDestNewRow("DEST_RI") = ""
                    Else
                        objDestNewRow("DEST_RI") = objDestRow("DEST_RI")
                    End If
                    If IsDBNull(objDestRow("MODIF_MONTANT_ACCEPTEE")) = True Then
                        objDestNewRow("MODIF_MONTANT_ACCEPTEE") = ""
                    Else
                        objDestNewRow("MODIF_MONTANT_ACCEPTEE") = objDestRow("MODIF_MONTANT_ACCEPTEE")
                    End If
                    If IsDBNull(objDestRow("PAIEMENT_IMMEDIAT")) = True Then
                        objDestNewRow("PAIEMENT_IMMEDIAT") = ""
                    Else
                        objDestNewRow("PAIEMENT_IMMEDIAT") = objDestRow("PAIEMENT_IMMEDIAT")
                    End If
                    If IsDBNull(objDestRow("NB_JOURS_AVANT_EXPIRATION")) = True Then
                        objDestNewRow("NB_JOURS_AVANT_EXPIRATION") = ""
                    Else
                        objDestNewRow("NB_JOURS_AVANT_EXPIRATION") = objDestRow("NB_JOURS_AVANT_EXPIRATION")
                    End If
                    'Ajout d'une Row à la grille.
                    DataTableGroupe.Rows.Add(objDestNewRow)
                Next
                ' The first row is selected only when at least one row was added.
                .EndLoadData()

                'Sélectionner la premiére ligne de la grille GridControlGroupe.            
                SelectionnerLigneOuCellule(0, "")
            End With
        End If



    End Sub

    ''' <summary>
    ''' Appends a new repère row with defaults and limits the repère dropdown to names not already
    ''' in the grid. The two flags come from the SEPAmail section of the INI file and default to
    ''' "TRUE". DateExpiration defaults to -1, which becomes an empty day count; a value of 30 gives
    ''' "30".
    ''' </summary>
    Private Sub AjouterLigneAuGroupe()

        Dim intNewRow As Integer
        Dim objDestNewRow As DataRow
        Dim intDay As Integer
        Dim strSql As String

        objDestNewRow = DataTableGroupe.NewRow()
        objDestNewRow("DEST_REPERE") = ""
        objDestNewRow("DEST_MONTANT") = "0"
        objDestNewRow("DEST_REF_ID") = ""
        objDestNewRow("DEST_RI") = ""
        objDestNewRow("MODIF_MONTANT_ACCEPTEE") = LireFichierINI(gstrPathBPEuroIni, "SEPAmail", "ModifPaiementAcceptee", "TRUE")
        objDestNewRow("PAIEMENT_IMMEDIAT") = LireFichierINI(gstrPathBPEuroIni, "SEPAmail", "PaiementImmAccepte", "TRUE")
        intDay = CInt(LireFichierINI(gstrPathBPEuroIni, "SEPAmail", "DateExpiration", -1))

        If intDay = -1 Then
            objDestNewRow("NB_JOURS_AVANT_EXPIRATION") = ""
        Else
            objDestNewRow("NB_JOURS_AVANT_EXPIRATION") = intDay.ToString
        End If

        DataTableGroupe.Rows.Add(objDestNewRow)
        ' The list is unbound before the query, so it stays empty if the query returns no repère.
        lstNomsGroupes.DataSource = Nothing

        'Dans la RepositoryItemComboBoxRepere, j'affiche les Repères sauf ceux qui existent déjà.            
        strSql = "SELECT DISTINCT( REPERE_DESTINATAIRE.DEST_REPERE )" & _
        "FROM REPERE_DESTINATAIRE "

        ' Builds one exclusion per grid row, including the new empty row, so the WHERE clause is
        ' always present. For example, existing repères A and B give <> 'A' AND <> 'B' AND <> ''.
        If DataTableGroupe.Rows.Count <> 0 Then
            For intNewRow = 0 To DataTableGroupe.Rows.Count - 1
                If intNewRow = 0 Then
                    strSql = strSql & " WHERE REPERE_DESTINATAIRE.DEST_REPERE <> '" & DataTableGroupe.Rows(intNewRow).Item(0).ToString.Replace("'", "''") & "'"
                Else
                    strSql = strSql & " AND REPERE_DESTINATAIRE.DEST_REPERE <> '" & DataTableGroupe.Rows(intNewRow).Item(0).ToString.Replace("'", "''") & "'"
                End If
            Next
        End If

        strSql = strSql & " ORDER BY REPERE_DESTINATAIRE.DEST_REPERE;"
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strSql, ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)

        If objTableTemp IsNot Nothing AndAlso objTableTemp.Rows.Count <> 0 Then
            lstNomsGroupes.ValueMember = "DEST_REPERE"
            lstNomsGroupes.DisplayMember = "DEST_REPERE"
            lstNomsGroupes.DataSource = objTableTemp
        End If
        ' The dropdown items are rebuilt from objTableTemp only when the list got rows; otherwise
        ' the dropdown is emptied.
        If lstNomsGroupes.ItemCount > 0 Then
            RepositoryItemComboBoxRepere.BeginUpdate()
            RepositoryItemComboBoxRepere.Items.Clear()
            Dim objRow As Object
            Dim objDr As DataRow
            For Each objRow In objTableTemp.Rows
                objDr = CType(objRow, DataRow)
                RepositoryItemComboBoxRepere.Items.AddRange(New String() {objDr("DEST_REPERE").ToString})
            Next
            RepositoryItemComboBoxRepere.EndUpdate()
        Else
            RepositoryItemComboBoxRepere.BeginUpdate()
            RepositoryItemComboBoxRepere.Items.Clear()
            RepositoryItemComboBoxRepere.EndUpdate()
        End If

        'Sélectionner la dernière ligne de la grille GridControlGroupe.            
        intNewRow = GridViewGroupe.GetRowHandle(TryCast(GridViewGroupe.DataSource, DataView).Table.Rows.IndexOf(objDestNewRow))
        SelectionnerLigneOuCellule(intNewRow, "DEST_REPERE")

    End Sub


End Class
