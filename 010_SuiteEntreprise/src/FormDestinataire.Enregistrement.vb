' Saves a recipient, its bank domiciliation and its group lines from the form into the database,
' and manages the blank group row and repere list in the grid. Enregistrer first runs
' TestEnregistrerDestinataire, TestEnregistrerCompte and TestEnregistrerGroupes, which return 0
' for nothing to do, 1 for modify, 2 for add, 3 for abort and 4 for stop-without-saving; they may
' question the user and lock the record. Only when no test aborts does it write, in order, the
' recipient, the company link, the account and then the groups. The fields intIdDest, intIdCompte
' and objTableTemp carry ids and lookup results from one method to the next. Every query is built
' by string concatenation, with text values passed through EchapperSql.
Imports TurboDLL
Imports TurboDLL.General
Imports ComponentFactory.Krypton.Toolkit
Imports System.Data.SqlClient

Partial Public Class FormDestinataire
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Fonctions/Sub propres au formulaire"

    ''' <summary>
    ''' Double les apostrophes d'une valeur insérée dans une requête
    ''' </summary>
    Private Function EchapperSql(ByVal strValeur As String) As String
        ' Each single quote becomes two, so a value such as O'Neil is written as 'O''Neil' inside
        ' a quoted SQL literal. Numbers and the literal NULL are concatenated without this call.
        Return Replace(strValeur, "'", "''")
    End Function

    ''' <summary>
    ''' Appends a blank group row to the grid's table, reloads the repere combo with the reperes not
    ''' yet used in the table, then puts the focus on the new row's repere cell.
    ''' </summary>
    Private Sub AjouterLigneAuGroupe()

        Dim Dr As DataRow
        Dim DrSource As DataRow
        Dim objLigne As Object
        Dim intIndexTabDR As Integer
        Dim intIndexDataGridView As Integer

        ' Defaults for the new line: amount 0, periodicity 1, first run today, no end date and no
        ' date top. Automatic is off, so EnregistrerGroupes writes NULL for the scheduling columns
        ' until the user ticks it.
        Dr = DataTableDest.NewRow
        Dr("DEST_REPERE") = ""
        Dr("DEST_MONTANT") = "0"
        Dr("DEST_LIBELLE") = ""
        Dr("DEST_REF") = ""
        Dr("DEST_PERIODICITE") = "1"
        Dr("DEST_PREMIER_AVP") = Date.Today
        Dr("DEST_NB_AVP") = ""
        Dr("DEST_FIN_AVP") = System.DBNull.Value
        Dr("DEST_TOP_DATE") = System.DBNull.Value
        Dr("DEST_AUTO") = False

        ' The row is added before the query is built, so its empty repere is excluded from the
        ' combo too, and the Count check below is always true.
        DataTableDest.Rows.Add(Dr)

        intIndexTabDR = 0

        Dim strRequete As String
        strRequete = "SELECT DISTINCT( REPERE_DESTINATAIRE.DEST_REPERE )FROM REPERE_DESTINATAIRE "

        If DataTableDest.Rows.Count <> 0 Then
            ' The first column of each row becomes one exclusion test, with WHERE for the first
            ' row and AND for the others. With rows 'A' and '' the query reads WHERE DEST_REPERE
            ' <> 'A' AND DEST_REPERE <> '' ORDER BY DEST_REPERE.
            For intIndexTabDR = 0 To DataTableDest.Rows.Count - 1
                If intIndexTabDR = 0 Then
                    strRequete = strRequete & " WHERE REPERE_DESTINATAIRE.DEST_REPERE <> '" & EchapperSql(DataTableDest.Rows(intIndexTabDR).Item(0).ToString) & "'"
                Else
                    strRequete = strRequete & " AND REPERE_DESTINATAIRE.DEST_REPERE <> '" & EchapperSql(DataTableDest.Rows(intIndexTabDR).Item(0).ToString) & "'"
                End If
            Next intIndexTabDR
        End If

        strRequete = strRequete & " ORDER BY REPERE_DESTINATAIRE.DEST_REPERE;"
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModulePrelevement.BDD)

        If objTableTemp.Rows.Count > 0 Then

            ' BeginUpdate/EndUpdate wrap the refill so the editor redraws once. An empty result
            ' still clears the list, so reperes that are now all used no longer show.
            RepositoryItemComboBoxRepere.BeginUpdate()

            RepositoryItemComboBoxRepere.Items.Clear()
            For Each objLigne In objTableTemp.Rows
                DrSource = CType(objLigne, DataRow)
                RepositoryItemComboBoxRepere.Items.AddRange(New String() {DrSource.Item("DEST_REPERE").ToString})
            Next

            RepositoryItemComboBoxRepere.EndUpdate()

        Else

            RepositoryItemComboBoxRepere.BeginUpdate()

            RepositoryItemComboBoxRepere.Items.Clear()

            RepositoryItemComboBoxRepere.EndUpdate()
        End If
        ' IndexOf gives the position in the DataTable, and GetRowHandle converts it to the grid's
        ' row handle, which can differ when the view is sorted or grouped.
        intIndexDataGridView = GridViewDest.GetRowHandle(DataTableDest.Rows.IndexOf(Dr))
        SelectionnerLigneOuCellule(intIndexDataGridView, "DEST_REPERE")

    End Sub

    ''' <summary>
    ''' With no grid selection, the empty-group panel is shown. Otherwise the hint label is hidden,
    ''' the buttons are enabled, the given row is focused and, if a column name is passed, that cell
    ''' is selected before focus moves to the grid.
    ''' </summary>
    Private Sub SelectionnerLigneOuCellule(ByVal intRowHandleGVPP As Integer, Optional ByVal strNomColumnPP As String = "")

        'S'il n'y a pas de sélection, on bloque l'en tête et bien sur les boutons
        If GridViewDest.SelectedRowsCount = 0 Then

            'elle doit apparaitre celle la
            AfficherPanelGroupeVide()

        Else
            lblGroupeVideDataGridGroupe.Hide()

            btnDissocier.Enabled = True

            btnFormulaire.Enabled = True
            btnFormulaire.TabStop = True

            'S'il y a une sélection, on refocus la ligne sélectionnée  de la grille
            GridViewDest.FocusedRowHandle = intRowHandleGVPP

            'S'il y a une cellule donnée, qu'il y a une sélection de ligne, on focus sur cette cellule
            If strNomColumnPP <> "" Then
                ' Runs only when a column name was given, because Columns("") would not name a
                ' real column.
                GridViewDest.SelectCell(intRowHandleGVPP, GridViewDest.Columns(strNomColumnPP))
            End If

            FocuserLaGrille(strNomColumnPP)

        End If

    End Sub

    ''' <summary>
    ''' Ajoute un nouveau destinataire
    ''' </summary>
    Private Function AjouterDestinataire() As Boolean
        ' Inserts the recipient from the form fields, reads its new ID_DEST back into intIdDest,
        ' then links it to the selected company through AjouterSocieteDest.
        Dim strRequete As String
        Dim strRequete2 As String

        ' An empty mail box is stored as SQL NULL rather than an empty string, so the value is
        ' built apart from the other columns.
        Dim strMail As String = "NULL"

        If txtMail.Text <> "" Then
            strMail = "'" & EchapperSql(txtMail.Text) & "'"
        End If

        strRequete = "INSERT INTO DESTINATAIRE ( DEST_CODE, DEST_RS, DEST_AD1, DEST_AD2, DEST_CP, DEST_VILLE, DEST_TEL, DEST_MAIL ) VALUES ( '" & _
                     EchapperSql(cbosCodeDest.Text) & "', '" & _
                     EchapperSql(txtRaisonSociale.Text) & "', '" & _
                     EchapperSql(txtAdresse1.Text) & "', '" & _
                     EchapperSql(txtAdresse2.Text) & "', '" & _
                     EchapperSql(txtnumCodePostal.Text) & "', '" & _
                     EchapperSql(txtVille.Text) & "', '" & _
                     EchapperSql(txtnumTelephone.Text) & "', " & _
                     strMail & ");"

        ' A return value of 0 from ExecuterRequete counts as failure, and nothing else is
        ' attempted.
        If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModulePrelevement.BDD) = 0 Then
            Return False
        End If

        'On récupère l'id genere
        strRequete2 = "SELECT ID_DEST from DESTINATAIRE WHERE DEST_CODE = '" & EchapperSql(cbosCodeDest.Text) & "' ORDER BY ID_DEST DESC;"


        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete2, AccesModules.ListeModule.ModulePrelevement.BDD)

        If objTableTemp Is Nothing Then
            Return False
        End If

        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If

        ' intIdDest must be set here, because AjouterSocieteDest and then AjouterCompte and
        ' EnregistrerGroupes use it as the foreign key.
        intIdDest = objTableTemp.Rows.Item(0).Item("ID_DEST")

        If AjouterSocieteDest() = False Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Ajoute le lien entre le destinataire créé et la société sélectionnée
    ''' </summary>
    Private Function AjouterSocieteDest() As Boolean
        ' Links intIdDest to gintSocieteSelectionne. It is called after each insert by
        ' AjouterDestinataire, and again by Enregistrer when the test chose an existing recipient
        ' from another company.
        Dim strRequete As String

        strRequete = "INSERT INTO SOCIETE_DESTINATAIRE ( SOC_CODE, ID_DEST ) VALUES ( '" & _
                      gintSocieteSelectionne & "', '" & _
                     intIdDest & "');"

        If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModulePrelevement.BDD) = 0 Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Modifie le destinataire sélectionné
    ''' </summary>
    Private Function ModifierDestinataire() As Boolean

        ' Rewrites every recipient column from the form for the row at intIdDest. The mail is NULL
        ' when the box is empty, as in AjouterDestinataire.
        Dim strRequete As String
        Dim strMail As String = "NULL"

        If txtMail.Text <> "" Then
            strMail = "'" & EchapperSql(txtMail.Text) & "'"
        End If

        strRequete = "UPDATE DESTINATAIRE SET " & _
                     "DEST_CODE='" & EchapperSql(cbosCodeDest.Text) & "', " & _
                     "DEST_RS='" & EchapperSql(txtRaisonSociale.Text) & "', " & _
                     "DEST_AD1='" & EchapperSql(txtAdresse1.Text) & "', " & _
                     "DEST_AD2='" & EchapperSql(txtAdresse2.Text) & "', " & _
                     "DEST_CP='" & EchapperSql(txtnumCodePostal.Text) & "', " & _
                     "DEST_VILLE='" & EchapperSql(txtVille.Text) & "', " & _
                     "DEST_TEL='" & EchapperSql(txtnumTelephone.Text) & "', " & _
                     "DEST_MAIL=" & strMail & _
                     " WHERE ID_DEST=" & intIdDest & ";"

        If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModulePrelevement.BDD) = 0 Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Ajoute le compte du destinataire
    ''' </summary>
    Private Function AjouterCompte() As Boolean
        ' Inserts a domiciliation for intIdDest from the four RIB boxes and the agency combo, then
        ' reads the new DOD_CODE into intIdCompte for EnregistrerGroupes.
        Dim strRequete As String
        Dim strRequete2 As String

        strRequete = "INSERT INTO DOMICILIATION_DESTINATAIRE ( ID_DEST, DOD_CB, DOD_CG, DOD_COMPTE, DOD_CLERIB, DOD_AGENCE ) VALUES ( '" & _
                      intIdDest & "', '" & _
                      EchapperSql(txtnumRib1.Text) & "', '" & _
                      EchapperSql(txtnumRib2.Text) & "', '" & _
                      EchapperSql(txtRib3.Text) & "', '" & _
                      EchapperSql(txtnumRib4.Text) & "', '" & _
                      EchapperSql(cbosCompte.Text) & "' );"

        If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModulePrelevement.BDD) = 0 Then
            Return False
        End If

        'On récupère l'id genere
        strRequete2 = "SELECT DOD_CODE from DOMICILIATION_DESTINATAIRE WHERE DOD_AGENCE = '" & EchapperSql(cbosCompte.Text) & "' AND ID_DEST = " & intIdDest & " ORDER BY DOD_CODE DESC;"


        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete2, AccesModules.ListeModule.ModulePrelevement.BDD)

        If objTableTemp Is Nothing Then
            Return False
        End If

        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If

        intIdCompte = objTableTemp.Rows.Item(0).Item("DOD_CODE")

        Return True
    End Function

    ''' <summary>
    ''' Modifie le compte selectionné
    ''' </summary>
    Private Function ModifierCompte() As Boolean

        ' Updates the account only when both intIdDest and intIdCompte match, so an account id
        ' left over from another recipient changes no row.
        Dim strRequete As String

        strRequete = " UPDATE DOMICILIATION_DESTINATAIRE SET " & _
                       " DOD_CB='" & EchapperSql(txtnumRib1.Text) & "', " & _
                       " DOD_CG='" & EchapperSql(txtnumRib2.Text) & "', " & _
                       " DOD_COMPTE='" & EchapperSql(txtRib3.Text) & "', " & _
                       " DOD_CLERIB='" & EchapperSql(txtnumRib4.Text) & "', " & _
                       " DOD_AGENCE='" & EchapperSql(cbosCompte.Text) & "'  WHERE ID_DEST=" & intIdDest & " AND DOD_CODE=" & intIdCompte & ";"

        If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModulePrelevement.BDD) = 0 Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Met à jour les groupes
    ''' </summary>
    Private Function EnregistrerGroupes() As Boolean

        ' Replaces every group line of the account at intIdCompte with the rows in DataTableDest:
        ' it deletes the old lines, then inserts one line per grid row. A failed insert returns
        ' False, and the lines inserted before it stay in place.
        Dim strRequete As String
        Dim DRCurrent As DataRow
        Dim intPermanent As Integer
        Dim dtmDateValeur As Date
        Dim strPeriodAvp As String = "NULL"
        Dim strDebutAVP As String = "NULL"
        Dim strFinAVP As String = "NULL"
        Dim strFinDateSansAVP As String = "NULL"
        Dim strTopVarDate As String = "NULL"

        strRequete = " DELETE *  FROM REPERE_DESTINATAIRE  WHERE DOD_CODE = " & intIdCompte & ";"
        ' The result of the delete is not checked, so an account with no lines yet goes on to the
        ' inserts.
        BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModulePrelevement.BDD)

        If DataTableDest.Rows.Count > 0 Then
            For Each DRCurrent In DataTableDest.Rows
                ' Before each insert, lines with ID_DEST -100 and the same repere are deleted.
                strRequete = " DELETE *  FROM REPERE_DESTINATAIRE  WHERE ID_DEST = -100 " & " AND DEST_REPERE = '" & EchapperSql(DRCurrent("DEST_REPERE").ToString) & "';"
                BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModulePrelevement.BDD)
                intPermanent = 0
                'ces variables doivent êtres remises à zéro pour chaque ligne
                strPeriodAvp = "NULL"
                strDebutAVP = "NULL"
                strFinAVP = "NULL"
                strFinDateSansAVP = "NULL"
                strTopVarDate = "NULL"


                If DirectCast(DRCurrent("DEST_AUTO"), Boolean) = True Then

                    ' An automatic row is written with DEST_AUTO = -1 and a manual one with 0,
                    ' which is the integer value of True and False in Visual Basic.
                    intPermanent = -1

                    strPeriodAvp = "'" & EchapperSql(DRCurrent("DEST_PERIODICITE").ToString) & "'"

                    dtmDateValeur = CType(DRCurrent("DEST_PREMIER_AVP"), Date)

                    strDebutAVP = TurboDLL.General.FormaterDate(dtmDateValeur, False)

                    ' An empty number of runs is stored as '0' rather than NULL.
                    If DRCurrent("DEST_NB_AVP").ToString = "" Then
                        strFinAVP = "'0'"
                    Else
                        strFinAVP = "'" & EchapperSql(DRCurrent("DEST_NB_AVP").ToString) & "'"
                    End If

                    If Not DEST_FIN_AVP Is System.DBNull.Value Then
                        If DRCurrent("DEST_FIN_AVP").ToString <> "" Then
                            dtmDateValeur = CType(DRCurrent("DEST_FIN_AVP"), Date)
                            strFinDateSansAVP = TurboDLL.General.FormaterDate(dtmDateValeur, False)
                        End If
                    End If

                    ' The top date is read only when the cell holds a value that is neither DBNull
                    ' nor empty, so CType to Date is not applied to a missing value.
                    If DRCurrent("DEST_TOP_DATE") Is System.DBNull.Value = False Then
                        If DRCurrent("DEST_TOP_DATE").ToString <> "" Then
                            dtmDateValeur = CType(DRCurrent("DEST_TOP_DATE"), Date)
                            strTopVarDate = TurboDLL.General.FormaterDate(dtmDateValeur, False)
                        End If
                    End If
                End If

                ' The currency column is always written as "E". The amount goes through
                ' TransformerMontant with 2 as its third argument and is not quoted, and the
                ' formatted dates are also placed without added quotes.
                strRequete = "INSERT INTO REPERE_DESTINATAIRE ( ID_DEST, DOD_CODE, DEST_REPERE, DEST_MONTANT, DEST_MONNAIE, DEST_LIBELLE, DEST_REF, DEST_AUTO, DEST_PERIODICITE, DEST_PREMIER_AVP, DEST_NB_AVP, DEST_FIN_AVP, DEST_TOP_DATE ) VALUES ( '" & _
                              intIdDest & "', '" & _
                              intIdCompte & "', '" & _
                              EchapperSql(DRCurrent("DEST_REPERE").ToString) & "', " & _
                              TransformerMontant(DRCurrent("DEST_MONTANT"), , 2) & ", '" & _
                              "E" & "', '" & _
                              EchapperSql(DRCurrent("DEST_LIBELLE").ToString) & "', '" & _
                              EchapperSql(DRCurrent("DEST_REF").ToString) & "', " & _
                              intPermanent & ", " & _
                              strPeriodAvp & ", " & _
                              strDebutAVP & ", " & _
                              strFinAVP & ", " & _
                              strFinDateSansAVP & ", " & _
                              strTopVarDate & " );"

                If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModulePrelevement.BDD) = 0 Then
                    Return False
                End If

            Next
        End If

        Return True
    End Function

    ''' <summary>
    ''' Enregistre le formulaire.
    ''' </summary>
    Private Function Enregistrer() As Boolean

        ' Saves the whole form. All three tests run before any write, so an abort (3) from any of
        ' them leaves the database unchanged.
        Dim blnBoolEnregistrer As Boolean = True

        Dim sauvegardeId As Integer
        Dim sauvegardeIdDest As Integer
        Dim intTestDestinataire As Integer
        Dim intTestCompte As Integer
        Dim intTestGroupes As Integer

        ' The tests may overwrite intIdDest and intIdCompte with ids of existing rows. The saved
        ' values are put back on each abort, so the form keeps pointing at what it held before.
        sauvegardeId = intIdCompte
        sauvegardeIdDest = intIdDest

        ' Set for each save before the first GeneralConfirmerModifSiPlusieursSocietes call of the
        ' tests, which all receive this flag.
        blnPoserQuestion = True

        intTestDestinataire = TestEnregistrerDestinataire()

        If intTestDestinataire = 3 Then
            intIdCompte = sauvegardeId
            intIdDest = sauvegardeIdDest
            Return False
        End If

        ' Code 4 comes from the user answering No to the already-attached message. The save ends
        ' as a success with nothing written.
        If intTestDestinataire = 4 Then
            Return True
        End If

        intTestCompte = TestEnregistrerCompte()

        If intTestCompte = 3 Then
            intIdCompte = sauvegardeId
            intIdDest = sauvegardeIdDest
            Return False
        End If

        intTestGroupes = TestEnregistrerGroupes()

        If intTestGroupes = 3 Then
            intIdCompte = sauvegardeId
            intIdDest = sauvegardeIdDest
            Return False
        End If

        ' Writes run in dependency order: the recipient first, since the insert sets intIdDest,
        ' then the company link, then the account, which sets intIdCompte, then the groups, which
        ' need both. A code of 0 skips that part.
        If intTestDestinataire = 1 Then
            blnBoolEnregistrer = ModifierDestinataire()
        ElseIf intTestDestinataire = 2 Then
            blnBoolEnregistrer = AjouterDestinataire()
        End If

        If blnBoolEnregistrer = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' This flag is set only by TestEnregistrerDestinataire when an existing recipient from
        ' another company was taken over, so that recipient gets a link to the selected company.
        If blnAjouterDestASocieteSelectionnee = True Then
            blnBoolEnregistrer = AjouterSocieteDest()
        End If

        If blnBoolEnregistrer = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        If intTestCompte = 1 Then
            blnBoolEnregistrer = ModifierCompte()
        ElseIf intTestCompte = 2 Then
            blnBoolEnregistrer = AjouterCompte()
        End If

        If blnBoolEnregistrer = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' Groups are written only when TestEnregistrerGroupes returns 1. Any other code that is
        ' not 3 leaves REPERE_DESTINATAIRE untouched.
        If intTestGroupes = 1 Then
            blnBoolEnregistrer = EnregistrerGroupes()
        End If

        If blnBoolEnregistrer = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        Return blnBoolEnregistrer

    End Function

    ''' <summary>
    ''' Decides what to do with the recipient part: 2 to insert when no row matches the id or code,
    ''' 1 to update, 0 when the loaded recipient is unchanged, 4 to stop without saving, and 3 to
    ''' abort, after a message has been shown or the user has declined.
    ''' </summary>
    Private Function TestEnregistrerDestinataire() As Integer

        Dim intIndexChampsDest As Integer
        Dim strRIBasString As String
        Dim strDonneesCour() As String
        Dim drResultats() As DataRow
        Dim strCriteres As String
        Dim strTri As String
        Dim dlgResultCQTK As DialogResult
        Dim MessBoxResult As MsgBoxResult
        Dim DRDest As DataRow
        Dim strNomSoc As String
        Dim dtbRecuperationSociete As DataTable
        Dim strRequeteRecherche As String

        ' The lookup result is read from objTableTemp, which TestEnregistrerCompte reuses
        ' afterwards. A False return from the check aborts with a message.
        If Prelevements.PrelevementsTestPresenceBaseDestinataire(objTableTemp, intIdDest, cbosCodeDest.Text) = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return 3
        End If

        If objTableTemp.Rows.Count = 0 Then
            Return 2
        End If

        ' An intIdDest of -1 means no recipient is loaded in the form. Otherwise the loaded
        ' recipient is compared with its values as loaded.
        If intIdDest <> -1 Then

            strRIBasString = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text
            ' The array order must match donnees: indexes 0 to 7 are the recipient fields, 8 is
            ' the agency and 9 is the RIB parts joined. The parts "12345", "67890", "0001" and
            ' "12" give "1234567890000112".
            strDonneesCour = New String() {cbosCodeDest.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, txtnumCodePostal.Text, txtVille.Text, txtnumTelephone.Text, txtMail.Text, cbosCompte.Text, strRIBasString}

            ' Only the recipient fields 0 to 7 are compared here. The first difference triggers
            ' the multi-company confirmation, and if nothing differs the loop ends and 0 is
            ' returned.
            For intIndexChampsDest = 0 To 7
                If donnees(intIndexChampsDest) <> strDonneesCour(intIndexChampsDest) Then
                    If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                        Return 1
                    Else
                        Return 3
                    End If
                End If
            Next

        Else

            strCriteres = "SOC_CODE = " & gintSocieteSelectionne & ""
            strTri = "SOC_CODE ASC"
            ' Keeps the matching rows that already belong to the selected company, filtering the
            ' DataTable in memory.
            drResultats = objTableTemp.Select(strCriteres, strTri, DataViewRowState.CurrentRows)

            'Le destinataire est déjà rattaché à la societe selectionnee par l'utilisateur
            If drResultats Is Nothing = False And drResultats.Length <> 0 Then

                dlgResultCQTK = Alerte1.AlerteAfficherMessage(7301, "", "", "")
                Refresh()

                Select Case dlgResultCQTK
                    Case Windows.Forms.DialogResult.Yes
                        ' The recipient is locked for the current user before it is taken over. If
                        ' the lock is refused, a message is shown and the save aborts.
                        If BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, objTableTemp.Rows(0)("ID_DEST"), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST) Then
                            If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                                ' The id is taken from the first row of objTableTemp, and the form
                                ' then updates that existing recipient instead of inserting a new
                                ' one.
                                intIdDest = objTableTemp.Rows(0)("ID_DEST")
                                Return 1
                            Else
                                Return 3
                            End If
                        Else
                            Alerte1.AlerteAfficherMessage(8831, "", "", "")
                            Return 3
                        End If

                    Case Windows.Forms.DialogResult.No
                        Return 4
                    Case Else
                        Return 3
                End Select

            Else

                'Pas unique et societe saisie pas dans la liste :

                'On récupere le nom de la societe 
                DRDest = objTableTemp.Rows(0)
                ' The default label is used when the first row has no company code or the SOCIETE
                ' lookup returns no row.
                strNomSoc = "(inconnue)"

                If DRDest("SOC_CODE") Is System.DBNull.Value = False Then

                    strRequeteRecherche = "SELECT SOC_NOM from SOCIETE WHERE SOC_CODE = " & DRDest("SOC_CODE").ToString & ";"

                    dtbRecuperationSociete = Nothing
                    dtbRecuperationSociete = BaseDeDonnees.RecupererDonneesBase(strRequeteRecherche, AccesModules.ListeModule.ModuleSociete.BDD)

                    If dtbRecuperationSociete Is Nothing = False And dtbRecuperationSociete.Rows.Count <> 0 Then
                        strNomSoc = dtbRecuperationSociete.Rows(0)("SOC_NOM")
                    End If

                End If

                ' The message receives the name of the company the existing recipient belongs to.
                ' Yes takes that recipient over, and any other answer aborts.
                MessBoxResult = Alerte1.AlerteAfficherMessage(6511, strNomSoc, "", "")

                If MessBoxResult = MsgBoxResult.Yes Then

                    If BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, objTableTemp.Rows(0)("ID_DEST"), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST) Then

                        If General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then

                            intIdDest = objTableTemp.Rows(0)("ID_DEST")
                            ' Asks Enregistrer to link the taken-over recipient to the selected
                            ' company as well.
                            blnAjouterDestASocieteSelectionnee = True
                            Return 1
                        Else
                            Return 3
                        End If
                    Else
                        Alerte1.AlerteAfficherMessage(8831, "", "", "")
                        Return 3
                    End If

                Else
                    Return 3
                End If

            End If
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Decides the account part in the same way: 0 when the agency is empty or the loaded account
    ''' is unchanged, 1 to update, 2 to insert, and 3 to abort. Every 1 or 2 first passes the
    ''' duplicate-RIB check.
    ''' </summary>
    Private Function TestEnregistrerCompte() As Integer

        Dim intIndexChampsDest As Integer
        Dim strRIBasString As String
        Dim strDonneesCour() As String
        Dim drResultats() As DataRow
        Dim strCriteres As String
        Dim strTri As String

        ' No agency means no account, and Enregistrer then writes neither the account nor its
        ' link.
        If cbosCompte.Text = "" Then
            Return 0
        End If

        If intIdCompte <> -1 Then

            strRIBasString = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text
            strDonneesCour = New String() {cbosCodeDest.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, txtnumCodePostal.Text, txtVille.Text, txtnumTelephone.Text, txtMail.Text, cbosCompte.Text, strRIBasString}

            ' Only index 8, the agency, and index 9, the joined RIB, are compared here. Changes to
            ' the recipient fields are the recipient test's concern.
            For intIndexChampsDest = 8 To 9
                If donnees(intIndexChampsDest) <> strDonneesCour(intIndexChampsDest) Then
                    If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) = True Then
                        If Prelevements.PrelevementsEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) = True Then
                            Return 1
                        Else
                            Return 3
                        End If
                    Else
                        Return 3
                    End If
                End If
            Next
        Else
            ' objTableTemp still holds the recipient lookup made by TestEnregistrerDestinataire.
            ' When it has rows, an existing account is looked for by agency.
            If objTableTemp.Rows.Count <> 0 Then
                If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) = True Then
                    strCriteres = "DOD_AGENCE = '" & EchapperSql(cbosCompte.Text) & "'"
                    strTri = "DOD_AGENCE"
                    drResultats = objTableTemp.Select(strCriteres, strTri, DataViewRowState.CurrentRows)

                    If drResultats Is Nothing = False And drResultats.Length <> 0 Then
                        ' Matching an existing agency reuses that account's DOD_CODE, so the save
                        ' updates it instead of adding a second account with the same agency.
                        intIdCompte = drResultats(0)("DOD_CODE")
                        If Prelevements.PrelevementsEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) = True Then
                            Return 1
                        Else
                            Return 3
                        End If
                    Else
                        'saisie d'un nouveau compte au code d'un destinataire exsitant avec nouvelle banque
                        If Prelevements.PrelevementsEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) = True Then
                            Return 2
                        Else
                            Return 3
                        End If
                    End If
                Else
                    Return 3
                End If
            Else
                ' With no existing recipient rows, any entered account is new, so after the
                ' duplicate check it is to be inserted.
                If Prelevements.PrelevementsEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) = True Then
                    Return 2
                Else
                    Return 3
                End If
            End If
        End If

        Return 0

    End Function

#End Region

End Class
