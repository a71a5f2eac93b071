' Loads a European beneficiary, its bank accounts and bank into the group form, and writes new or
' changed beneficiaries and accounts back with SQL. RemplirChampsBenef fills objTableBeneficiaire
' and the account combo, then hands one account row to RemplirChampsCompte. RemplirChampsCompte
' locks and loads the linked bank through RemplirChampsBanque and rebuilds both group grids from
' the account's group rows. The shared flag blnActiverEventCboSelectChanged is turned off around
' code-driven combo changes. AjouterBeneficiaire sets intIdBenef and links it to the company, and
' AjouterCompte needs intIdBenef and intIdBanque set first, then stores the new intIdCompte.
Imports TurboDLL
Imports TurboDLL.General
Partial Public Class FormBeneficiaireEuropeenGroupe
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Remplissage des champs"

    'Fonction qui remplit les champs liés au béneficiaire selectionné dans la combo box (Base de données)
    Private Function RemplirChampsBenef(ByVal idBeneficiaire As Integer, Optional ByVal idCompte As Integer = -1) As Integer
        ' Returns 0 if the fetch fails, if no row is found, or if an explicit idCompte was given.
        ' Returns 1 if a single account was chosen automatically and 2 if no account was chosen,
        ' after the account fields were cleared.
        Dim intErreur As Integer = 0
        ' objTableBeneficiaire is form-level and is read again by RemplirChampsCompte, which
        ' indexes its rows by the account combo's position. It must be filled here before any
        ' account is shown.
        Dim blnReponse As Boolean = Virements_Europeen.VirementsEuropeensRecupererDonneesBeneficiaire(idBeneficiaire, objTableBeneficiaire)

        If blnReponse = True Then
            ' With no row, the alert is shown, connection elements are released for the current
            ' user and intIdBenef goes back to -1 before returning 0.
            If objTableBeneficiaire.Rows.Count = 0 Then
                Alerte1.AlerteAfficherMessage(8104)
                BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)
                intIdBenef = -1
                Return 0
            End If

            ' intIdBenef is set only after a row was found, so ModifierBeneficiaire and
            ' AjouterCompte use the loaded beneficiary.
            intIdBenef = idBeneficiaire

            Me.Text = Traduire("Ajout d'un bénéficiaire européen au groupe")
            'Affectation des information d'un bénéficiaire a la vue
            With objTableBeneficiaire.Rows(0)

                ' Null columns are skipped, because assigning DBNull to Text would fail. The
                ' control then keeps whatever text it already had.
                If .Item("BENEF_RS") IsNot DBNull.Value Then
                    txtRaisonSociale.Text = .Item("BENEF_RS")
                End If
                If .Item("BENEF_AD1") IsNot DBNull.Value Then
                    txtAdresse1.Text = .Item("BENEF_AD1")
                End If
                If .Item("BENEF_AD2") IsNot DBNull.Value Then
                    txtAdresse2.Text = .Item("BENEF_AD2")
                End If
                If .Item("BENEF_AD3") IsNot DBNull.Value Then
                    txtAdresse3.Text = .Item("BENEF_AD3")
                End If
                If .Item("BENEF_TEL") IsNot DBNull.Value Then
                    txtnumTelephone.Text = .Item("BENEF_TEL")
                End If
                If .Item("BENEF_MAIL") IsNot DBNull.Value Then
                    txtMail.Text = .Item("BENEF_MAIL")
                End If
                If .Item("BENEF_IDNAT") IsNot DBNull.Value Then
                    txtIdentification.Text = .Item("BENEF_IDNAT")
                End If
                If .Item("BENEF_CODEPAYS") IsNot DBNull.Value Then
                    'Sélectionne le pays dans la combo-box
                    cboCodePays.SelectedValue = .Item("BENEF_CODEPAYS")
                End If

                ' Demande comptes associe a bene 
                VirementsInternationauxRemplirComboCompte(objTableBeneficiaire, cbosCompte, blnActiverEventCboSelectChanged)

                ' Without an explicit account, the first row is used only when the table has
                ' exactly two rows and that row carries a DOB_CODE. It is loaded without the
                ' already-in-group alert.
                If idCompte = -1 Then
                    ' Si il a des comptes associe
                    If objTableBeneficiaire.Rows.Count = 2 And objTableBeneficiaire.Rows(0).Item("DOB_CODE") IsNot DBNull.Value Then
                        ' The flag stays off while SelectedIndex is set, so the account combo's
                        ' change handler does not load the account a second time. It is turned
                        ' back on afterwards.
                        blnActiverEventCboSelectChanged = False
                        cbosCompte.SelectedIndex = 0
                        RemplirChampsCompte(0, True)
                        blnActiverEventCboSelectChanged = True
                        'Nouveau bénéf créé => Le bénéf est créé et un compte liés a lui 
                        intErreur = 1
                    Else
                        ' Le bénéf existe mais sans compte //  soit le bénéficiaire selectionné vient d'être crée
                        ViderChampsCompte()
                        intErreur = 2
                    End If
                Else
                    blnActiverEventCboSelectChanged = False
                    ' Selecting by value and then passing SelectedIndex assumes the combo lists
                    ' accounts in the same order as the rows of objTableBeneficiaire. The group
                    ' alert is suppressed here.
                    cbosCompte.SelectedValue = idCompte
                    RemplirChampsCompte(cbosCompte.SelectedIndex, False)
                    blnActiverEventCboSelectChanged = True
                End If

                ' The code counts accounts as Items.Count - 1. For example, 2 items give "(1
                ' compte)", 4 items give "(3 comptes)", and 1 item gives the label without a
                ' count.
                If cbosCompte.Items.Count - 1 = 1 Then
                    lbcCompte.Text = Traduire("Comptes bancaires associés (1 compte)")
                ElseIf cbosCompte.Items.Count - 1 > 1 Then
                    lbcCompte.Text = Traduire("Comptes bancaires associés") & " (" & cbosCompte.Items.Count - 1 & " " & Traduire("comptes") & ")"
                Else
                    lbcCompte.Text = Traduire("Comptes bancaires associés")
                End If

            End With
        End If

        Return intErreur

    End Function

    'Regroupement des champs concernants la banque pour l'ajout, la modification et l'affichage des informations existantes
    Private Function RemplirChampsBanque(ByVal idBanque As Integer) As Integer
        ' Returns 0 after an alert when no BANQUE row matches. On success it returns 1 and sets
        ' blnMajBanque, which is set only on that path.
        Dim strRequeteSql As String
        Dim intErreur As Integer = 0

        ' idBanque is an Integer, so it enters the query as a bare numeric literal.
        strRequeteSql = "SELECT * FROM BANQUE WHERE ID_BANQUE = " & idBanque & ";"
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequeteSql, AccesModules.ListeModule.ModuleVIREUR.BDD)
        ' OrElse stops at Nothing, so Rows is read only on a real table.
        If objTableTemp Is Nothing OrElse (objTableTemp IsNot Nothing AndAlso objTableTemp.Rows.Count = 0) Then
            Alerte1.AlerteAfficherMessage(8104)
            Return 0
        End If

        ' intIdBanque is updated only once the row exists, so a failed lookup leaves the previous
        ' bank id in place.
        intIdBanque = idBanque
        With (objTableTemp.Rows(0))

            If .Item("BQE_CODEPAYS") IsNot DBNull.Value Then
                'Sélection du pays dans la combo-box
                blnActiverEventCboSelectChanged = True
                cboCodePaysBanque.SelectedValue = .Item("BQE_CODEPAYS")
            End If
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

            'Test du code Bic 
            GeneralTestCodeBic("EUR", txtCodeBic, ErrorProvider1)

            ' The bank's country combo is locked whenever beneficiaries are linked to this bank,
            ' and unlocked otherwise.
            If VirementsInternationauxExistBenefLiesALaBanque(intIdBanque) = True Then
                cboCodePaysBanque.Enabled = False
            Else
                cboCodePaysBanque.Enabled = True
            End If
        End With

        intErreur = 1
        blnMajBanque = True
        Return intErreur
    End Function

    'Regroupement des champs concernants le compte pour l'ajout, la modification et l'affichage des informations existantes
    Private Sub RemplirChampsCompte(Optional ByVal intIndex As Integer = -1, Optional ByVal blnAfficherMessage As Boolean = True)
        ' Reads the row at intIndex of objTableBeneficiaire, so callers must pass an index
        ' matching that table. blnAfficherMessage only controls the alert for a beneficiary
        ' already in the current group. The bank is loaded before the IBAN block because that
        ' block reads the bank country combo.
        With (objTableBeneficiaire.Rows(intIndex))

            Try
                ' A null or missing DOB_CODE makes CInt throw. The catch shows the alert and
                ' leaves before the bank, grids or IBAN are touched.
                intIdCompte = CInt(.Item("DOB_CODE"))
            Catch ex As Exception
                ' La colonne DOB_CODE dans le dataset peut miss lors du select 
                Alerte1.AlerteAfficherMessage(8104)
                Exit Sub
            End Try

            If .Item("ID_BANQUE") IsNot DBNull.Value Then
                blnActiverEventCboSelectChanged = False
                ' A buffered bank id other than -1 replaces intIdBanque for this lock call. It is
                ' then reset to -1, so it is used once.
                If intIdBanqueTampon <> -1 Then
                    intIdBanque = intIdBanqueTampon
                End If
                intIdBanqueTampon = -1

                ' The lock call receives the account's bank id together with the current
                ' intIdBanque. Its result decides whether the bank is shown or whether the bank
                ' combo and fields are emptied with alert 8608.
                blnModifAutorisee = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, .Item("ID_BANQUE"), intIdBanque, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_BANQUEINT)

                If blnModifAutorisee = True Then
                    cbosBanque.SelectedValue = .Item("ID_BANQUE")
                    ' RemplirChampsBanque reads the id from the combo, so the combo must be set
                    ' first.
                    RemplirChampsBanque(cbosBanque.SelectedValue)
                Else
                    Alerte1.AlerteAfficherMessage(8608)
                    cbosBanque.SelectedValue = -1
                    blnActiverEventCboSelectChanged = False
                    cbosBanque.SelectedValue = -1
                    cbosBanque.ResetText()
                    ViderChampsBanque()
                    cbosBanque.Focus()
                End If
                blnActiverEventCboSelectChanged = True
            End If

            ' Test présence du bénéf dans un autre groupe
            If RecupererReperesCompteSelectionne() = True Then
                ' Une ligne trouvée sur le même compte et repère
                Dim strTriGroupes As String
                Dim aTableauLigneDBTrouvees() As DataRow
                ' The filter is a DataTable.Select expression matching rows whose BENEF_REPERE
                ' equals the current group, among this account's group rows.
                strTriGroupes = "BENEF_REPERE='" & strGroupe & "'"
                aTableauLigneDBTrouvees = objTableGroupesCompteSelectionne.Select(strTriGroupes)
                ' A match means this account is already in the current group. The form title
                ' switches to modification and the grid is prefilled from the first match.
                ' Otherwise the grid gets a blank default row. The other-groups grid is rebuilt in
                ' both cases.
                If aTableauLigneDBTrouvees.Length <> 0 Then
                    If blnAfficherMessage = True Then
                        Alerte1.AlerteAfficherMessage(5803)
                    End If
                    ' Bénéf déjà dans le groupe
                    Me.Text = Traduire("Modification d'un bénéficiaire européen du groupe")
                    PreremplirDataGridGroupe(aTableauLigneDBTrouvees(0))
                Else
                    ' Bénéf pas encore dans le groupe 
                    PreremplirDataGridGroupe()
                End If
                PreremplirDataGridAutresGroupes()
            End If

            ' The IBAN panel is formatted, shown and prefilled for the bank country only when
            ' DOB_IBAN is non-null and non-empty.
            If .Item("DOB_IBAN") IsNot DBNull.Value AndAlso CStr(.Item("DOB_IBAN")).Length > 0 Then
                GeneralFormaterChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue)
                GeneralMontrerChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, 1)
                GeneralPreremplirChampsIbanBban(pnlIbanBban, .Item("DOB_IBAN"), 1, cboCodePaysBanque.SelectedValue)
            End If
        End With

    End Sub

#End Region

#Region "Grille"

    ''' <summary>
    ''' Empties DataTableGroupe and adds exactly one row. The row is copied from Ligne, with null
    ''' text columns turned into "" and the four motif boxes synced, or it is built from defaults
    ''' for strGroupe when Ligne is Nothing.
    ''' </summary>
    Private Sub PreremplirDataGridGroupe(Optional ByVal Ligne As DataRow = Nothing)
        ' BeginLoadData and EndLoadData surround Clear so the table suspends notifications and
        ' constraint checks while it is emptied.
        DataTableGroupe.BeginLoadData()
        DataTableGroupe.Clear()
        DataTableGroupe.EndLoadData()

        Dim objLigneDatatable As DataRow
        Dim ObjTableInformationsBeneficiaire As New DataTable

        objLigneDatatable = DataTableGroupe.NewRow

        ' Si bénéf déjà dans un autre groupe
        If Ligne IsNot Nothing Then

            objLigneDatatable.Item("BENEF_REPERE") = Ligne.Item("BENEF_REPERE")

            If Ligne.Item("BENEF_MONTANT") Is DBNull.Value Then
                objLigneDatatable.Item("BENEF_MONTANT") = ""
            Else
                objLigneDatatable.Item("BENEF_MONTANT") = Ligne.Item("BENEF_MONTANT")
            End If

            If Ligne.Item("BENEF_REF_OPE") Is DBNull.Value Then
                objLigneDatatable.Item("BENEF_REF_OPE") = ""
            Else
                objLigneDatatable.Item("BENEF_REF_OPE") = Ligne.Item("BENEF_REF_OPE")
            End If

            If Ligne.Item("BENEF_CODEPAYS_BDF") Is DBNull.Value Then
                objLigneDatatable.Item("BENEF_CODEPAYS_BDF") = ""
            Else
                objLigneDatatable.Item("BENEF_CODEPAYS_BDF") = Ligne.Item("BENEF_CODEPAYS_BDF")
            End If

            If Ligne.Item("BENEF_MOTIF1") Is DBNull.Value Then
                objLigneDatatable.Item("BENEF_MOTIF1") = ""
                txtMotif1.ResetText()
            Else
                objLigneDatatable.Item("BENEF_MOTIF1") = Ligne.Item("BENEF_MOTIF1")
                txtMotif1.Text = objLigneDatatable.Item("BENEF_MOTIF1")
            End If

            If Ligne.Item("BENEF_MOTIF2") Is DBNull.Value Then
                objLigneDatatable.Item("BENEF_MOTIF2") = ""
                txtMotif2.ResetText()
            Else
                objLigneDatatable.Item("BENEF_MOTIF2") = Ligne.Item("BENEF_MOTIF2")
                txtMotif2.Text = objLigneDatatable.Item("BENEF_MOTIF2")
            End If

            If Ligne.Item("BENEF_MOTIF3") Is DBNull.Value Then
                objLigneDatatable.Item("BENEF_MOTIF3") = ""
                txtMotif3.ResetText()
            Else
                objLigneDatatable.Item("BENEF_MOTIF3") = Ligne.Item("BENEF_MOTIF3")
                txtMotif3.Text = objLigneDatatable.Item("BENEF_MOTIF3")
            End If

            If Ligne.Item("BENEF_MOTIF4") Is DBNull.Value Then
                objLigneDatatable.Item("BENEF_MOTIF4") = ""
                txtMotif4.ResetText()
            Else
                objLigneDatatable.Item("BENEF_MOTIF4") = Ligne.Item("BENEF_MOTIF4")
                txtMotif4.Text = objLigneDatatable.Item("BENEF_MOTIF4")
            End If

            ' BENEF_AUTO is used directly as a Boolean. For automatic rows the schedule columns
            ' are copied and null end or top dates stay null. Other rows get periodicity "0",
            ' today's date and count "0".
            If Ligne.Item("BENEF_AUTO") Then

                objLigneDatatable.Item("BENEF_PERIODICITE") = Ligne.Item("BENEF_PERIODICITE")
                ' For automatic rows BENEF_PREMIER_VIR must hold a date, because CDate on DBNull
                ' throws.
                objLigneDatatable.Item("BENEF_PREMIER_VIR") = CDate(Ligne.Item("BENEF_PREMIER_VIR"))

                objLigneDatatable.Item("BENEF_NB_VIR") = Ligne.Item("BENEF_NB_VIR")

                If Ligne.Item("BENEF_FIN_VIR") Is DBNull.Value Then
                    objLigneDatatable.Item("BENEF_FIN_VIR") = DBNull.Value
                Else
                    objLigneDatatable.Item("BENEF_FIN_VIR") = CDate(Ligne.Item("BENEF_FIN_VIR"))
                End If

                If Ligne.Item("BENEF_TOP_DATE") Is DBNull.Value Then
                    objLigneDatatable.Item("BENEF_TOP_DATE") = DBNull.Value
                Else
                    objLigneDatatable.Item("BENEF_TOP_DATE") = CDate(Ligne.Item("BENEF_TOP_DATE"))
                End If

                objLigneDatatable.Item("BENEF_AUTO") = True
            Else
                objLigneDatatable.Item("BENEF_PERIODICITE") = "0"
                objLigneDatatable.Item("BENEF_PREMIER_VIR") = Date.Today
                objLigneDatatable.Item("BENEF_NB_VIR") = "0"
                objLigneDatatable.Item("BENEF_FIN_VIR") = DBNull.Value
                objLigneDatatable.Item("BENEF_TOP_DATE") = DBNull.Value
                objLigneDatatable.Item("BENEF_AUTO") = False
            End If
        Else
            ' A new row gets amount 0, periodicity "", count 0 and the current date and time as
            ' first transfer. This differs from the existing non-automatic case, which uses "0"
            ' and today's date.
            objLigneDatatable.Item("BENEF_REPERE") = strGroupe
            objLigneDatatable.Item("BENEF_MONTANT") = 0
            objLigneDatatable.Item("BENEF_REF_OPE") = ""
            objLigneDatatable.Item("BENEF_CODEPAYS_BDF") = ""
            objLigneDatatable.Item("BENEF_MOTIF1") = ""
            objLigneDatatable.Item("BENEF_MOTIF2") = ""
            objLigneDatatable.Item("BENEF_MOTIF3") = ""
            objLigneDatatable.Item("BENEF_MOTIF4") = ""
            objLigneDatatable.Item("BENEF_PERIODICITE") = ""
            objLigneDatatable.Item("BENEF_PREMIER_VIR") = Now
            objLigneDatatable.Item("BENEF_NB_VIR") = 0
            objLigneDatatable.Item("BENEF_FIN_VIR") = DBNull.Value
            objLigneDatatable.Item("BENEF_TOP_DATE") = DBNull.Value
            objLigneDatatable.Item("BENEF_AUTO") = False

            txtMotif1.ResetText()
            txtMotif2.ResetText()
            txtMotif3.ResetText()
            txtMotif4.ResetText()
        End If

        DataTableGroupe.Rows.Add(objLigneDatatable)
        ' The copy is taken after the row is added, so objTableCopieGroupe holds the grid as first
        ' loaded.
        objTableCopieGroupe = DataTableGroupe.Copy()

        ' The single row is always at handle 0.
        SelectionnerLigneOuCellule(0)

    End Sub

    ''' <summary>
    ''' Focus moves only if the grid already has a selected row. A cell is selected only when a
    ''' column name is given, and FocuserLaGrille runs in every case.
    ''' </summary>
    Private Sub SelectionnerLigneOuCellule(ByVal intRowHandleGVPP As Integer, Optional ByVal strNomColumnPP As String = "")

        If GridViewGroupe.SelectedRowsCount <> 0 Then
            GridViewGroupe.FocusedRowHandle = intRowHandleGVPP
            If strNomColumnPP <> "" Then
                GridViewGroupe.SelectCell(intRowHandleGVPP, GridViewGroupe.Columns(strNomColumnPP))
            End If
        End If
        FocuserLaGrille(strNomColumnPP)

    End Sub

    ''' <summary>
    ''' Rebuilds DataTableAutreGroupe with one row per row of objTableGroupesCompteSelectionne,
    ''' including a row for the current group if present. It then picks the display state:
    ''' AUCUN_AUTRE_GROUPE when empty and AUTRES_GROUPES_REDUIT otherwise.
    ''' </summary>
    Private Sub PreremplirDataGridAutresGroupes()
        DataTableAutreGroupe.BeginLoadData()
        DataTableAutreGroupe.Clear()
        DataTableAutreGroupe.EndLoadData()

        Dim objLigneAChercher, objLigneDatatable As DataRow
        Dim ObjTableInformationsBeneficiaire As New DataTable

        If objTableGroupesCompteSelectionne.Rows.Count > 0 Then
            DataTableAutreGroupe.BeginLoadData()
            DataTableAutreGroupe.Clear()

            For Each objLigneAChercher In objTableGroupesCompteSelectionne.Rows

                objLigneDatatable = DataTableAutreGroupe.NewRow

                objLigneDatatable.Item("AutreBENEF_REPERE") = objLigneAChercher.Item("BENEF_REPERE")
                objLigneDatatable.Item("AutreBENEF_MONTANT") = objLigneAChercher.Item("BENEF_MONTANT")
                ' CBool on BENEF_AUTO requires a non-null value in every source row.
                objLigneDatatable.Item("AutreBENEF_AUTO") = CBool(objLigneAChercher.Item("BENEF_AUTO"))

                DataTableAutreGroupe.Rows.Add(objLigneDatatable)

            Next
            DataTableAutreGroupe.EndLoadData()
        End If

        If DataTableAutreGroupe.Rows.Count = 0 Then
            Afficher(AUCUN_AUTRE_GROUPE)
        Else
            Afficher(AUTRES_GROUPES_REDUIT)
        End If

    End Sub

#End Region

#Region "Requetes SQL"

    'Insert d'un nouveau bénéficiaire
    Private Function AjouterBeneficiaire() As Boolean
        Dim strRequeteSql As String
        ' The mail stays the SQL keyword NULL unless the box has text. Text values are quoted with
        ' single quotes doubled, so O'Neil is written as 'O''Neil'. Empty text boxes are stored as
        ' ''.
        Dim strInsertMail As String = "NULL"

        'Sa requete d'insert faite pour la table BENEFICIAIRE dans la base de données VIREUR

        'Si présent l'email est mis en forme
        If txtMail.Text <> "" Then
            strInsertMail = "'" & Replace(txtMail.Text, "'", "''") & "'"
        End If

        strRequeteSql = "INSERT INTO BENEFICIAIRE ( BENEF_CODE, BENEF_RS, BENEF_AD1, BENEF_AD2, BENEF_AD3, BENEF_CODEPAYS, BENEF_IDNAT, BENEF_TEL, BENEF_MAIL ) VALUES ( '" & _
            Replace(cbosCodeBenef.Text, "'", "''") & "', '" & _
            Replace(txtRaisonSociale.Text, "'", "''") & "', '" & _
            Replace(txtAdresse1.Text, "'", "''") & "', '" & _
            Replace(txtAdresse2.Text, "'", "''") & "', '" & _
            Replace(txtAdresse3.Text, "'", "''") & "', '" & _
            Replace(TransformeCStr(cboCodePays.SelectedValue), "'", "''") & "', '" & _
            Replace(txtIdentification.Text, "'", "''") & "', '" & _
            Replace(txtnumTelephone.Text, "'", "''") & "', " & _
            strInsertMail & ");"

        ' A result of 0 from ExecuterRequete is treated as failure and stops before the read-back.
        If BaseDeDonnees.ExecuterRequete(strRequeteSql, AccesModules.ListeModule.ModuleVIREUR.BDD) = 0 Then
            Return False
        End If

        'Cette requete nous permet ici de recuperer l'identifiant unique de notre bénéficiaire et de le mettre dans la variable intIdBenef
        'Cette variable sera utilisée par la suite pour référencer un compte lié à ce bénéficiaire.
        strRequeteSql = "SELECT ID_BENEF from BENEFICIAIRE WHERE BENEF_CODE = '" & Replace(cbosCodeBenef.Text, "'", "''") & "' ORDER BY ID_BENEF DESC;"

        objTableTemp = Nothing
        ' The new id is read back by BENEF_CODE in descending order. If several beneficiaries
        ' share the code, the highest ID_BENEF is taken.
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequeteSql, AccesModules.ListeModule.ModuleVIREUR.BDD)
        If objTableTemp Is Nothing OrElse (objTableTemp IsNot Nothing AndAlso objTableTemp.Rows.Count = 0) Then
            Return False
        End If
        intIdBenef = objTableTemp.Rows(0).Item("ID_BENEF")

        ' The company link uses the intIdBenef just stored, so it must run after the read-back.
        If AjouterSocieteBenef() = False Then
            Return False
        End If

        Return True

    End Function

    'Insert d'une société bénéficiaire
    Private Function AjouterSocieteBenef() As Boolean
        ' Requires intIdBenef to hold the new beneficiary. Both the company code and the id are
        ' written as quoted strings.
        Dim strRequeteSql As String

        'Sa requete d'insert faite pour la table SOCIETE_BENEFICIAIRE dans la base de données VIREUR

        strRequeteSql = "INSERT INTO SOCIETE_BENEFICIAIRE ( SOC_CODE, ID_BENEF ) VALUES ( '" & _
           gintSocieteSelectionne & "', '" & _
            intIdBenef & "');"

        If BaseDeDonnees.ExecuterRequete(strRequeteSql, AccesModules.ListeModule.ModuleVIREUR.BDD) = 0 Then
            Return False
        End If

        Return True

    End Function

    'Update d'un bénéficiaire
    Private Function ModifierBeneficiaire() As Boolean
        Dim strRequeteSql As String
        ' An empty mail box writes NULL, which clears any stored mail. Every other column is
        ' overwritten from the form for the row intIdBenef.
        Dim strUpdateMail As String = "NULL"

        'Si présent l'email est mis en forme
        If txtMail.Text <> "" Then
            strUpdateMail = "'" & Replace(txtMail.Text, "'", "''") & "'"
        End If

        strRequeteSql = "UPDATE BENEFICIAIRE SET " & _
        "BENEF_CODE='" & Replace(cbosCodeBenef.Text, "'", "''") & "', " & _
        "BENEF_RS='" & Replace(txtRaisonSociale.Text, "'", "''") & "', " & _
        "BENEF_AD1='" & Replace(txtAdresse1.Text, "'", "''") & "', " & _
        "BENEF_AD2='" & Replace(txtAdresse2.Text, "'", "''") & "', " & _
        "BENEF_AD3='" & Replace(txtAdresse3.Text, "'", "''") & "', " & _
        "BENEF_CODEPAYS='" & Replace(TransformeCStr(cboCodePays.SelectedValue), "'", "''") & "', " & _
        "BENEF_IDNAT='" & Replace(txtIdentification.Text, "'", "''") & "', " & _
        "BENEF_TEL='" & Replace(txtnumTelephone.Text, "'", "''") & "', " & _
        "BENEF_MAIL=" & strUpdateMail & _
        " WHERE ID_BENEF=" & intIdBenef.ToString & ";"

        If BaseDeDonnees.ExecuterRequete(strRequeteSql, AccesModules.ListeModule.ModuleVIREUR.BDD) = 0 Then
            Return False
        End If

        Return True
    End Function

    'Insert creation compte du bénéficiaire créé
    Private Function AjouterCompte() As Boolean
        ' Requires intIdBenef and intIdBanque to be set. DOB_TYPE is always '1', the bank id is
        ' written unquoted and the account combo's text is stored as DOB_AGENCE.
        Dim strRequeteSql As String
        Dim strIban As String

        'Mise en forme de l'IBAN pour sa sauvegarde
        strIban = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text

        'Requete d'insert pour la table DOMICILIATION_BENEFICIAIRE
        strRequeteSql = "INSERT INTO DOMICILIATION_BENEFICIAIRE ( ID_BENEF, DOB_IBAN, DOB_TYPE, ID_BANQUE, DOB_AGENCE ) VALUES ( '" & _
            intIdBenef & "', '" & _
            Replace(strIban, "'", "''") & "', '" & _
            "1" & "', " & _
            intIdBanque & ", '" & _
            Replace(cbosCompte.Text, "'", "''") & "') ;"

        If BaseDeDonnees.ExecuterRequete(strRequeteSql, AccesModules.ListeModule.ModuleVIREUR.BDD) = 0 Then
            Return False
        End If

        ' The new account is found by its DOB_AGENCE text and beneficiary. The highest DOB_CODE is
        ' taken and stored in intIdCompte.
        strRequeteSql = "SELECT DOB_CODE from DOMICILIATION_BENEFICIAIRE WHERE DOB_AGENCE = '" & Replace(cbosCompte.Text, "'", "''") & "' AND ID_BENEF = " & intIdBenef & " ORDER BY DOB_CODE DESC;"

        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequeteSql, AccesModules.ListeModule.ModuleVIREUR.BDD)
        If objTableTemp Is Nothing OrElse (objTableTemp IsNot Nothing AndAlso objTableTemp.Rows.Count = 0) Then
            Return False
        End If

        intIdCompte = objTableTemp.Rows(0).Item("DOB_CODE")

        Return True

    End Function

#End Region

End Class
