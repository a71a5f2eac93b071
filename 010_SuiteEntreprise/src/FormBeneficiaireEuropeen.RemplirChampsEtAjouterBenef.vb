' Loads a European beneficiary's bank, IBAN and euro transfer groups into the form, and writes
' beneficiary, company-link and account rows to the database. RemplirChampsCompte reads one
' beneficiary account row, locks and loads its bank through RemplirChampsBanque, rebuilds the IBAN
' boxes, then calls PreremplirDataGridGroupe to refill the grid of EUR transfers for that
' beneficiary and account. SelectionnerLigneOuCellule and AfficherPanelGroupeVide switch the grid
' area between its filled and empty states. The form-level ids intIdBanque, intIdBenef and
' intIdCompte are set here by lookups and inserts and then read by later queries, while
' objTableTemp is overwritten by each lookup. AjouterBeneficiaire has to run before AjouterCompte,
' because the account insert uses the intIdBenef that AjouterBeneficiaire stores.
Imports ControlUtil.ControlsUtils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Utils
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules
Imports TurboDLL.General

Partial Public Class FormBeneficiaireEuropeen
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Methodes bouton ajouter / supprimer / dupliquer"

    'FONCTION PERMETTANT DE REMPLIR LES CHAMPS DE LA BANQUE
    Private Function RemplirChampsBanque(ByVal idBanque As Integer) As Integer

        ' Stays 0 unless a bank row is found, so the caller gets 1 for a loaded bank and 0
        ' otherwise.
        Dim intResultat As Integer = 0
        Dim strRequete As String

        ' idBanque is an Integer, so the concatenation can only add a number to the query.
        strRequete = "SELECT * FROM BANQUE WHERE ID_BANQUE = " & idBanque & ";"
        objTableTemp = Nothing
        objTableTemp = RecupererDonneesBase(strRequete, ListeModule.ModuleVIREUR.BDD)
        ' A failed query (Nothing) and a missing row both end here with the same alert and a 0
        ' result. In that case intIdBanque, blnMajBanque and the bank controls keep their previous
        ' values.
        If objTableTemp Is Nothing OrElse objTableTemp IsNot Nothing AndAlso objTableTemp.Rows.Count = 0 Then 'si aucune information
            AlerteAfficherMessage(ListeMessagesAlerte.BANQUENONSELECTIONNEE)
            Return 0
        Else

            ' The id is stored only after a row has confirmed it. AjouterCompte later inserts it
            ' and the lock check below reads it.
            intIdBanque = idBanque

            With objTableTemp.Rows(0)

                ' Each column is copied only when it is not DBNull, so a null column leaves the
                ' control's previous content in place.
                If Not .Item("BQE_CODEPAYS") Is DBNull.Value Then
                    ' The flag is raised before the country is assigned, so code that checks it
                    ' during the selection change sees True. RemplirChampsCompte lowers the flag
                    ' before calling here and raises it again afterward.
                    blnActiverEventCboSelectChanged = True
                    cboCodePaysBanque.SelectedValue = .Item("BQE_CODEPAYS")
                End If

                If Not .Item("BQE_AD1") Is DBNull.Value Then
                    txtAdresseBanque1.Text = .Item("BQE_AD1")
                End If
                If Not .Item("BQE_AD2") Is DBNull.Value Then
                    txtAdresseBanque2.Text = .Item("BQE_AD2")
                End If
                If Not .Item("BQE_AD3") Is DBNull.Value Then
                    txtAdresseBanque3.Text = .Item("BQE_AD3")
                End If
                If Not .Item("BQE_BIC") Is DBNull.Value Then
                    txtCodeBic.Text = .Item("BQE_BIC")
                End If

                'test BIC - IBN BBAAN
                Call GeneralTestCodeBic("EUR", txtCodeBic, ErrorProvider1)

                ' When international transfers exist for beneficiaries tied to this bank, the
                ' country combo is locked so the bank's country cannot change under them.
                If VirementsInternationauxExistBenefLiesALaBanque(intIdBanque) Then
                    cboCodePaysBanque.Enabled = False
                Else
                    cboCodePaysBanque.Enabled = True
                End If

                intResultat = 1

                ' Set only on the success path, after every field has been copied.
                blnMajBanque = True

            End With


        End If

        Return intResultat

    End Function

    'FONCTION PERMETTANT D'AFFICHER LES CARACTERISTIQUES DU COMPTE DU BENEFICIAIRE

    Private Sub RemplirChampsCompte(ByVal intIndex As Integer)

        ' intIdBanque is a row position in objTableBeneficiaire. The Try below covers only the
        ' DOB_CODE read, not the row lookup.
        With objTableBeneficiaire.Rows(intIndex)

            ' If DOB_CODE is DBNull or cannot convert to Integer, the assignment throws. The alert
            ' is then shown and nothing else is filled, and intIdCompte keeps its old value.
            Try
                intIdCompte = .Item("DOB_CODE")
            Catch ex As Exception
                AlerteAfficherMessage(ListeMessagesAlerte.BANQUENONSELECTIONNEE)
                Exit Sub
            End Try


            'LA BANQUE
            If Not .Item("ID_BANQUE") Is DBNull.Value Then

                ' Lowered while the bank combo is set from code and restored to True after both
                ' branches below.
                blnActiverEventCboSelectChanged = False
                ' A buffered bank id, meaning any value other than -1, replaces intIdBanque before
                ' the lock call. It is then reset to -1, so each buffered id is used once.
                If intIdBanqueTampon <> -1 Then
                    intIdBanque = intIdBanqueTampon
                End If
                intIdBanqueTampon = -1

                ' The row's bank and the current intIdBanque are both passed to the lock call. The
                ' returned flag alone decides whether the bank is loaded or the bank fields are
                ' cleared.
                blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, .Item("ID_BANQUE"), intIdBanque, Nothing, Nothing, gintSocieteSelectionne, Nothing, Nothing, ListeTypeElement.TYPE_BANQUEINT)

                If blnModifAutorisee Then
                    cbosBanque.SelectedValue = .Item("ID_BANQUE")
                    ' RemplirChampsBanque stores intIdBanque and raises the event flag itself. Its
                    ' 0 or 1 result is not checked here.
                    RemplirChampsBanque(cbosBanque.SelectedValue) 'remplie la banque ou est le bénéf

                Else
                    AlerteAfficherMessage(ListeMessagesAlerte.IMPOSSIBLEDEVEROUILLERELEMENT)
                    ' When the lock is refused, the combo is emptied, the bank fields are cleared
                    ' and focus moves to the combo for a new choice, while intIdBanque is left
                    ' unchanged.
                    cbosBanque.SelectedValue = -1
                    blnActiverEventCboSelectChanged = False
                    cbosBanque.SelectedValue = -1
                    cbosBanque.ResetText() 'vide champs
                    ViderChampsBanque(True)
                    cbosBanque.Focus()
                End If
                blnActiverEventCboSelectChanged = True

            End If

            'L'IBAN

            If Not .Item("DOB_IBAN") Is DBNull.Value AndAlso CType(.Item("DOB_IBAN"), String).Length > 0 Then

                ' The IBAN boxes are shaped from the country in the bank combo, which is why the
                ' bank is loaded first. The first box receives the country code, and the format,
                ' visibility and prefill calls all use that same country.
                txtIban1.Text = cboCodePaysBanque.SelectedValue
                GeneralFormaterChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue)
                GeneralMontrerChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, 1)
                GeneralPreremplirChampsIbanBban(pnlIbanBban, .Item("DOB_IBAN"), 1, cboCodePaysBanque.SelectedValue)

            End If

            'partie groupe
            PreremplirDataGridGroupe()
            ' Both account buttons are enabled once an account is shown, even when its transfer
            ' group turns out empty.
            btnAssocier.Enabled = True
            btnSupprimerCompte.Enabled = True

        End With

    End Sub

    'FONCTION AFFICHANT UN MESSAGE LORSQUE LE GROUPE DES VIREMENTS DE CE BENEFICIAIRE EST VIDE
    Private Sub AfficherPanelGroupeVide()

        ' The label overlays the grid just below its top, at the grid's width, and its anchors
        ' keep it stretched when the form resizes.
        lblGroupeVideDataGridGroupe.Location = New Point(0, 27)
        lblGroupeVideDataGridGroupe.Size = New Size(GridControlGroupe.Width, 20)
        lblGroupeVideDataGridGroupe.Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top
        lblGroupeVideDataGridGroupe.Show()
        ' With no transfer row there is nothing to dissociate and no motive to edit.
        ' SelectionnerLigneOuCellule re-enables these controls once rows exist.
        btnDissocier.Enabled = False

        txtMotif1.Enabled = False
        txtMotif2.Enabled = False
        txtMotif3.Enabled = False
        txtMotif4.Enabled = False

    End Sub

    'FONCTION PERMETTANT RECUPERER LES VIREMENTS DU GROUPE SELECTIONNE
    Private Sub PreremplirDataGridGroupe()

        Dim strRequete As String
        Dim objRow As DataRow
        Dim objRowNewGroupe As DataRow

        ' Clearing inside BeginLoadData/EndLoadData holds back change notifications until the
        ' clear is done.
        DataTableGroupe.BeginLoadData()
        DataTableGroupe.Clear()
        DataTableGroupe.EndLoadData()

        Dim objTableTempGroupe As New DataTable
        ' Filters on intIdBenef and intIdCompte, which must already hold the current beneficiary
        ' and account, keeps only EUR transfers and sorts them by group marker.
        strRequete = "SELECT REPERE_BENEFICIAIRE.BENEF_REPERE AS BENEF_REPERE, " & _
        "  REPERE_BENEFICIAIRE.BENEF_MONTANT AS BENEF_MONTANT, " & _
        "  REPERE_BENEFICIAIRE.BENEF_REF_OPE AS BENEF_REF_OPE, " & _
        "  REPERE_BENEFICIAIRE.BENEF_CODEPAYS_BDF AS BENEF_CODEPAYS_BDF, " & _
        " REPERE_BENEFICIAIRE.BENEF_MOTIF1 AS BENEF_MOTIF1, " & _
        "  REPERE_BENEFICIAIRE.BENEF_MOTIF2 AS BENEF_MOTIF2, " & _
        "  REPERE_BENEFICIAIRE.BENEF_MOTIF3 AS BENEF_MOTIF3, " & _
        "  REPERE_BENEFICIAIRE.BENEF_MOTIF4 AS BENEF_MOTIF4, " & _
        " REPERE_BENEFICIAIRE.BENEF_PERIODICITE AS BENEF_PERIODICITE, " & _
        "  REPERE_BENEFICIAIRE.BENEF_PREMIER_VIR AS BENEF_PREMIER_VIR, " & _
        "  REPERE_BENEFICIAIRE.BENEF_NB_VIR AS BENEF_NB_VIR, " & _
        "  REPERE_BENEFICIAIRE.BENEF_FIN_VIR AS BENEF_FIN_VIR, " & _
        "  REPERE_BENEFICIAIRE.BENEF_TOP_DATE AS BENEF_TOP_DATE, " & _
        "  REPERE_BENEFICIAIRE.BENEF_AUTO AS BENEF_AUTO " & _
        " FROM REPERE_BENEFICIAIRE " & _
        " WHERE REPERE_BENEFICIAIRE.ID_BENEF = " & intIdBenef & " AND REPERE_BENEFICIAIRE.DOB_CODE = " & intIdCompte & " AND REPERE_BENEFICIAIRE.BENEF_DEVISE = 'EUR' " & _
        " ORDER BY REPERE_BENEFICIAIRE.BENEF_REPERE;"
        objTableGroupesCompteSelectionne = Nothing
        objTableGroupesCompteSelectionne = RecupererDonneesBase(strRequete, ListeModule.ModuleVIREUR.BDD)
        ' A failed query is shown the same way as a group with no transfers.
        If objTableGroupesCompteSelectionne Is Nothing Then
            AfficherPanelGroupeVide()
            Exit Sub
        End If

        If objTableGroupesCompteSelectionne.Rows.Count > 0 Then
            DataTableGroupe.BeginLoadData()
            For Each objRow In objTableGroupesCompteSelectionne.Rows
                objRowNewGroupe = DataTableGroupe.NewRow

                objRowNewGroupe.Item("BENEF_REPERE") = objRow.Item("BENEF_REPERE")
                ' Null text and amount columns become empty strings, so the grid shows blank cells
                ' instead of DBNull.
                If objRow.Item("BENEF_MONTANT") Is DBNull.Value Then
                    objRowNewGroupe.Item("BENEF_MONTANT") = ""
                Else
                    objRowNewGroupe.Item("BENEF_MONTANT") = objRow.Item("BENEF_MONTANT")
                End If
                If objRow.Item("BENEF_REF_OPE") Is DBNull.Value Then
                    objRowNewGroupe.Item("BENEF_REF_OPE") = ""
                Else
                    objRowNewGroupe.Item("BENEF_REF_OPE") = objRow.Item("BENEF_REF_OPE")
                End If
                If objRow.Item("BENEF_CODEPAYS_BDF") Is DBNull.Value Then
                    objRowNewGroupe.Item("BENEF_CODEPAYS_BDF") = ""
                Else
                    objRowNewGroupe.Item("BENEF_CODEPAYS_BDF") = objRow.Item("BENEF_CODEPAYS_BDF")
                End If
                If objRow.Item("BENEF_MOTIF1") Is DBNull.Value Then
                    objRowNewGroupe.Item("BENEF_MOTIF1") = ""
                Else
                    objRowNewGroupe.Item("BENEF_MOTIF1") = objRow.Item("BENEF_MOTIF1")
                End If
                If objRow.Item("BENEF_MOTIF2") Is DBNull.Value Then
                    objRowNewGroupe.Item("BENEF_MOTIF2") = ""
                Else
                    objRowNewGroupe.Item("BENEF_MOTIF2") = objRow.Item("BENEF_MOTIF2")
                End If
                If objRow.Item("BENEF_MOTIF3") Is DBNull.Value Then
                    objRowNewGroupe.Item("BENEF_MOTIF3") = ""
                Else
                    objRowNewGroupe.Item("BENEF_MOTIF3") = objRow.Item("BENEF_MOTIF3")
                End If
                If objRow.Item("BENEF_MOTIF4") Is DBNull.Value Then
                    objRowNewGroupe.Item("BENEF_MOTIF4") = ""
                Else
                    objRowNewGroupe.Item("BENEF_MOTIF4") = objRow.Item("BENEF_MOTIF4")
                End If
                'gestion périodique
                If DirectCast(objRow.Item("BENEF_AUTO"), Boolean) Then
                    objRowNewGroupe.Item("BENEF_PERIODICITE") = objRow.Item("BENEF_PERIODICITE")
                    objRowNewGroupe.Item("BENEF_PREMIER_VIR") = CDate(objRow.Item("BENEF_PREMIER_VIR"))
                    objRowNewGroupe.Item("BENEF_NB_VIR") = objRow.Item("BENEF_NB_VIR")

                    If objRow.Item("BENEF_FIN_VIR") Is DBNull.Value Then
                        objRowNewGroupe.Item("BENEF_FIN_VIR") = DBNull.Value
                    Else
                        objRowNewGroupe.Item("BENEF_FIN_VIR") = CDate(objRow.Item("BENEF_FIN_VIR"))
                    End If
                    If objRow.Item("BENEF_TOP_DATE") Is DBNull.Value Then
                        objRowNewGroupe.Item("BENEF_TOP_DATE") = DBNull.Value
                    Else
                        objRowNewGroupe.Item("BENEF_TOP_DATE") = CDate(objRow.Item("BENEF_TOP_DATE"))
                    End If

                    objRowNewGroupe.Item("BENEF_AUTO") = True

                Else
                    ' Non-periodic rows get display defaults: a periodicity of "0", today's date
                    ' (without a time) as the first transfer, a count of "0" and no end date or
                    ' top date.
                    objRowNewGroupe.Item("BENEF_PERIODICITE") = "0"
                    objRowNewGroupe.Item("BENEF_PREMIER_VIR") = Date.Today
                    objRowNewGroupe.Item("BENEF_NB_VIR") = "0"
                    objRowNewGroupe.Item("BENEF_FIN_VIR") = DBNull.Value
                    objRowNewGroupe.Item("BENEF_TOP_DATE") = DBNull.Value
                    objRowNewGroupe.Item("BENEF_AUTO") = False
                End If

                DataTableGroupe.Rows.Add(objRowNewGroupe)

            Next
            DataTableGroupe.EndLoadData()

            ' Focuses row handle 0 after loading and selects no particular cell.
            SelectionnerLigneOuCellule(0)


        Else
            AfficherPanelGroupeVide()
        End If

    End Sub


    'FONCTION PERMETTANT DE SELECTIONNER LA LIGNE & COLONNE SOUHAITEE
    '----------------------------------------------------------------
    '- Entrée   : intRowHandleGVPP-> Ligne à sélectionner            
    '           : strNomColumnPP -> Cellule à sélectionner
    '----------------------------------------------------------------
    Private Sub SelectionnerLigneOuCellule(ByVal intRowHandleGVPP As Integer, Optional ByVal strNomColumnPP As String = "")

        ' An empty table switches to the empty-group panel. Otherwise the label is hidden and the
        ' row-level controls are re-enabled before focusing.
        If DataTableGroupe.Rows.Count = 0 Then
            AfficherPanelGroupeVide()
        Else

            lblGroupeVideDataGridGroupe.Hide()
            btnDissocier.Enabled = True
            txtMotif1.Enabled = True
            txtMotif2.Enabled = True
            txtMotif3.Enabled = True
            txtMotif4.Enabled = True

            GridViewGroupe.FocusedRowHandle = intRowHandleGVPP
            ' A specific cell is selected only when a column name is given. Otherwise only the row
            ' is focused.
            If strNomColumnPP <> "" Then GridViewGroupe.SelectCell(intRowHandleGVPP, GridViewGroupe.Columns(strNomColumnPP))

            FocuserLaGrille(strNomColumnPP)
        End If

    End Sub

    'FONCTION PERMETTANT D'AJOUTER UN VIREMENT A UN GROUPE
    Private Sub AjouterLigneAuGroupe()

        Dim objRow As DataRow,
            index As Integer

        ' The new row starts with an empty marker, an amount of "0", no periodicity, and Now
        ' (including the time of day) as the first transfer date.
        objRow = DataTableGroupe.NewRow
        With objRow
            .Item("BENEF_REPERE") = ""
            .Item("BENEF_MONTANT") = "0"
            .Item("BENEF_REF_OPE") = ""
            .Item("BENEF_CODEPAYS_BDF") = ""
            .Item("BENEF_MOTIF1") = ""
            .Item("BENEF_MOTIF2") = ""
            .Item("BENEF_MOTIF3") = ""
            .Item("BENEF_MOTIF4") = ""

            .Item("BENEF_PERIODICITE") = ""
            .Item("BENEF_PREMIER_VIR") = Now
            .Item("BENEF_NB_VIR") = 0
            .Item("BENEF_FIN_VIR") = DBNull.Value
            .Item("BENEF_TOP_DATE") = DBNull.Value
            .Item("BENEF_AUTO") = False
        End With

        txtMotif1.ResetText()
        txtMotif2.ResetText()
        txtMotif3.ResetText()
        txtMotif4.ResetText()

        ' The row is added before the marker query below, so its empty marker is also in the
        ' exclusion list.
        DataTableGroupe.Rows.Add(objRow)
        '======================================================================================
        'recupération du nom de tous les groupe pas celui du grp du dernier benef
        Dim strRequeteGRPTous As String

        Dim rowGroupe As DataRow
        Dim colGroupe As Object
        Dim intIndex As Integer = 0


        ' Builds a list of every marker in the table except those already in the grid, reading
        ' column 0 of each grid row. The first marker opens the WHERE clause and the rest are
        ' joined with AND. For example, grid markers "A" and "" give WHERE BENEF_REPERE <> 'A' AND
        ' BENEF_REPERE <> ''.
        strRequeteGRPTous = "SELECT DISTINCT( REPERE_BENEFICIAIRE.BENEF_REPERE )" & _
        "FROM REPERE_BENEFICIAIRE "

        ' The row added just above means the count is at least 1 here.
        If DataTableGroupe.Rows.Count <> 0 Then
            For intIndex = 0 To DataTableGroupe.Rows.Count - 1 Step 1
                If intIndex = 0 Then
                    ' Doubling single quotes keeps a marker such as O'B as one string literal,
                    ' 'O''B'.
                    strRequeteGRPTous &= " WHERE REPERE_BENEFICIAIRE.BENEF_REPERE <> '" & Replace(DataTableGroupe.Rows(intIndex).Item(0).ToString, "'", "''") & "'"
                Else
                    strRequeteGRPTous &= " AND REPERE_BENEFICIAIRE.BENEF_REPERE <> '" & Replace(DataTableGroupe.Rows(intIndex).Item(0).ToString, "'", "''") & "'"
                End If
            Next
        End If

        strRequeteGRPTous &= " ORDER BY REPERE_BENEFICIAIRE.BENEF_REPERE;"
        objTableTemp = Nothing
        objTableTemp = RecupererDonneesBase(strRequeteGRPTous, ListeModule.ModuleVIREUR.BDD)

        ' The dropdown is rebuilt from the query result, and it is emptied when the query fails or
        ' returns nothing.
        If objTableTemp IsNot Nothing AndAlso objTableTemp.Rows.Count > 0 Then
            RepositoryItemComboBoxRepere.BeginUpdate()
            RepositoryItemComboBoxRepere.Items.Clear()
            For Each colGroupe In objTableTemp.Rows
                rowGroupe = colGroupe
                RepositoryItemComboBoxRepere.Items.AddRange(New Object() {rowGroupe.Item("BENEF_REPERE").ToString})
            Next
            RepositoryItemComboBoxRepere.EndUpdate()
        Else
            RepositoryItemComboBoxRepere.BeginUpdate()
            RepositoryItemComboBoxRepere.Items.Clear()
            RepositoryItemComboBoxRepere.EndUpdate()
        End If
        '======================================================================================
        'Ou dans la grille
        index = GridViewGroupe.GetRowHandle(DataTableGroupe.Rows.IndexOf(objRow))
        ' The DataTable position is converted to a grid row handle, so the new row is focused on
        ' its marker cell even when the grid order differs from the table order.
        SelectionnerLigneOuCellule(index, "BENEF_REPERE")

    End Sub

    'FONCTION PERMETTANT D'AJOUTER UN BENEFICIAIRE
    Private Function AjouterBeneficiaire() As Boolean

        Dim strRequete As String
        ' Holds the SQL keyword NULL unless an address was typed, so a blank mail is stored as
        ' NULL while the other blank fields are stored as empty strings.
        Dim strMail As String = "NULL"

        If txtMail.Text <> "" Then
            strMail = "'" & Replace(txtMail.Text, "'", "''") & "'"
        End If

        strRequete = "INSERT INTO BENEFICIAIRE ( BENEF_CODE, BENEF_RS, BENEF_AD1, " & _
                     "BENEF_AD2, BENEF_AD3, BENEF_CODEPAYS, BENEF_TEL," & _
                     " BENEF_MAIL, BENEF_IDNAT ) " & _
                     "VALUES ( '" & Replace(cbosCodeBenef.Text, "'", "''") & "', " & _
                     "'" & Replace(txtRaisonSociale.Text, "'", "''") & "', " & _
                     "'" & Replace(txtAdresse1.Text, "'", "''") & "', " & _
                     "'" & Replace(txtAdresse2.Text, "'", "''") & "', " & _
                     "'" & Replace(txtAdresse3.Text, "'", "''") & "', " & _
                     "'" & TransformeCStr(cboCodePays.SelectedValue) & "', " & _
                     "'" & Replace(txtnumTelephone.Text, "'", "''") & "', " & _
                     strMail & ", " & _
                     "'" & Replace(txtIdentification.Text, "'", "''") & "' );"

        ' A result of 0 from ExecuterRequete counts as failure, and nothing else is written.
        If ExecuterRequete(strRequete, ListeModule.ModuleVIREUR.BDD) = 0 Then
            AjouterBeneficiaire = False
            Exit Function
        End If

        'récup de l'id du bénef
        Dim strRequeteBase As String

        ' Reads the id back by code with the highest ID_BENEF first, so when several beneficiaries
        ' share a code the most recent row is taken.
        strRequeteBase = "SELECT ID_BENEF from BENEFICIAIRE WHERE BENEF_CODE = '" & Replace(cbosCodeBenef.Text, "'", "''") & _
                        "' ORDER BY ID_BENEF DESC;"
        objTableTemp = Nothing
        objTableTemp = RecupererDonneesBase(strRequeteBase, ListeModule.ModuleVIREUR.BDD)
        If objTableTemp Is Nothing Then
            AjouterBeneficiaire = False 'erreur requete
            Exit Function
        End If

        If objTableTemp.Rows.Count = 0 Then
            AjouterBeneficiaire = False ' erreur
            Exit Function
        Else
            intIdBenef = objTableTemp.Rows(0)("ID_BENEF")
        End If

        ' The company link is inserted with the intIdBenef just read. If that insert fails, the
        ' beneficiary row already written stays in place.
        If Not AjouterSocieteBenef() Then
            Return False
        End If

        Return True

    End Function

    'FONCTION PERMETTANT D'AJOUTER LOBJET SOCIETE DE BENEF
    Private Function AjouterSocieteBenef() As Boolean

        Dim strRequete As String

        ' Links the new beneficiary to gintSocieteSelectionne, so each beneficiary added from here
        ' belongs to the selected company.
        strRequete = "INSERT INTO SOCIETE_BENEFICIAIRE ( SOC_CODE, ID_BENEF" & _
                     " ) VALUES ( '" & gintSocieteSelectionne & _
                     "', '" & intIdBenef & "');"

        If ExecuterRequete(strRequete, ListeModule.ModuleVIREUR.BDD) = 0 Then
            Return False
        End If
        Return True

    End Function

    'FONCTION PERMETTANT DE MODIFIER LES INFORMATIONS D'UN BENEFICIAIRE
    Private Function ModifierBeneficiaire() As Boolean

        Dim strRequete As String
        Dim strMail As String = "NULL"

        If txtMail.Text <> "" Then
            strMail = "'" & Replace(txtMail.Text, "'", "''") & "'"
        End If

        ' Rewrites every field of the row named by intIdBenef, using the same NULL handling for
        ' the mail as AjouterBeneficiaire.
        strRequete = "UPDATE BENEFICIAIRE SET " & _
                    "BENEF_CODE='" & Replace(cbosCodeBenef.Text, "'", "''") & "', " & _
                    "BENEF_RS='" & Replace(txtRaisonSociale.Text, "'", "''") & "', " & _
                    "BENEF_AD1='" & Replace(txtAdresse1.Text, "'", "''") & "', " & _
                    "BENEF_AD2='" & Replace(txtAdresse2.Text, "'", "''") & "', " & _
                    "BENEF_AD3='" & Replace(txtAdresse3.Text, "'", "''") & "', " & _
                    "BENEF_CODEPAYS='" & TransformeCStr(cboCodePays.SelectedValue) & "', " & _
                    "BENEF_TEL='" & Replace(txtnumTelephone.Text, "'", "''") & "', " & _
                    "BENEF_MAIL=" & strMail & ", " & _
                    "BENEF_IDNAT='" & Replace(txtIdentification.Text, "'", "''") & "' " & _
                    "WHERE ID_BENEF=" & intIdBenef.ToString & ";"

        If ExecuterRequete(strRequete, ListeModule.ModuleVIREUR.BDD) = 0 Then
            Return False
        End If

        Return True

    End Function


    'Fonction permettant de remplir la table DOMICILIATION_BENEFICIAIRE
    Private Function AjouterCompte() As Boolean

        Dim strRequete As String
        Dim strRequeteTempo As String
        Dim strIban As String

        ' The nine IBAN boxes are joined in order, and empty boxes add nothing to the result.
        strIban = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text


        ' DOB_TYPE is always '1' here. ID_BANQUE comes from the last bank loaded into intIdBanque,
        ' and the account combo text is stored as DOB_AGENCE.
        strRequete = "INSERT INTO DOMICILIATION_BENEFICIAIRE ( ID_BENEF, DOB_IBAN, DOB_TYPE, ID_BANQUE, DOB_AGENCE" & _
                     " ) VALUES ( '" & intIdBenef & _
                     "', '" & Replace(strIban, "'", "''") & _
                     "', '1', " & intIdBanque & _
                     ", '" & Replace(cbosCompte.Text, "'", "''") & "' );"

        If ExecuterRequete(strRequete, ListeModule.ModuleVIREUR.BDD) = 0 Then
            Return False
        End If

        ' Reads the new account's id back by its DOB_AGENCE text and beneficiary, highest DOB_CODE
        ' first, so the latest matching insert wins.
        strRequeteTempo = "SELECT DOB_CODE from DOMICILIATION_BENEFICIAIRE WHERE DOB_AGENCE = '" & Replace(cbosCompte.Text, "'", "''") & _
                        "' AND ID_BENEF = " & intIdBenef & _
                        " ORDER BY DOB_CODE DESC;"
        objTableTemp = Nothing
        objTableTemp = RecupererDonneesBase(strRequeteTempo, ListeModule.ModuleVIREUR.BDD)
        If objTableTemp Is Nothing Then
            Return False 'erreur requete
        End If

        If objTableTemp.Rows.Count = 0 Then
            Return False ' erreur
        Else
            ' Stores the new account's id in intIdCompte, which PreremplirDataGridGroupe uses to
            ' filter that account's transfers.
            intIdCompte = objTableTemp.Rows(0)("DOB_CODE")
        End If

        Return True

    End Function

#End Region


End Class
