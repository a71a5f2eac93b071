' Purges, corrects and deletes SEPA credit transfer data, and checks transfers before a remittance
' is built. Most methods work on the module database, building SQL strings by concatenation and
' running them through BaseDeDonnees, where a result of -1 from ExecuterRequete or Nothing from a
' read is treated as failure. They share global selections: the selected company
' (gintSocieteSelectionne), the selected element (gintIdElementSelectionne) and the history length
' (gintDureeHistorique). The interactive methods read the grid in DataGrid1, ask for confirmation
' through Alerte1, and usually end by refreshing the search panel with
' Recherche.RechercheMAJPanelRecherche(False). When rows are linked across tables, the child or
' link rows are removed before the parent rows.
Imports TurboDLL
Imports TurboDLL.GestionLogs

Partial Module CreditTransfert

    '#Region " Purge"
    ''' <summary>
    ''' PURGER LES VIREMENTS SEPA PAR SOCIETE
    ''' </summary>
    ''' <remarks></remarks>
    ''' <returns></returns>
    ''' <history>
    '''   31/08/2017  Add SCT Revert
    '''   07/08/2018  Opti serveur / base proxy
    ''' </history>
    Public Function SCTPurgerBases(Optional blnSuppSoc As Boolean = True) As Boolean
        Dim i As Integer

        Dim strRequete As String = ""
        Dim objTable As DataTable

        ' With the default True, the selected company's beneficiary links and transfers are
        ' deleted before any orphan cleanup. Removing the links is what lets the next query see
        ' this company's beneficiaries as orphans.
        If blnSuppSoc = True Then
            strRequete = "DELETE * FROM SOCIETE_BENEFICIAIRE " &
                            "WHERE SOC_CODE = " & gintSocieteSelectionne & ";"
            If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD()) = -1 Then
                Return False
            End If

            strRequete = "DELETE * FROM CREDIT_TRANSFERT " &
                            "WHERE SOC_CODE = " & gintSocieteSelectionne & ";"
            If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD()) = -1 Then
                Return False
            End If
        End If

        '#Region " Supprimer les bénéficiaires sans société associée "
        'Rechercher les bénéficiaires sans société
        strRequete = "SELECT DISTINCTROW BENEFICIAIRE.ID_BENEF " &
                        "FROM BENEFICIAIRE LEFT JOIN SOCIETE_BENEFICIAIRE ON BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF " &
                        "WHERE SOCIETE_BENEFICIAIRE.ID_BENEF Is Null;"
        ' Finds beneficiaries with no row at all in SOCIETE_BENEFICIAIRE, using LEFT JOIN plus Is
        ' Null. The search covers every company, not only the selected one, so orphans left
        ' earlier by other companies are removed too.
        objTable = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
        If objTable Is Nothing Then
            Return False
        End If

        ' The upper bound is Rows.Count - 1, so zero rows give a bound of -1 and empty arrays. The
        ' three transactions below then receive empty batches.
        Dim strRequete1(objTable.Rows.Count - 1) As String
        Dim strRequete2(objTable.Rows.Count - 1) As String
        Dim strRequete3(objTable.Rows.Count - 1) As String

        For i = 0 To objTable.Rows.Count - 1
            strRequete1(i) = "DELETE * FROM BENEFICIAIRE WHERE ID_BENEF = " & objTable.Rows(i)("ID_BENEF").ToString & ";"

            strRequete2(i) = "DELETE * FROM DOMICILIATION_BENEFICIAIRE WHERE ID_BENEF = " & objTable.Rows(i)("ID_BENEF").ToString & ";"

            strRequete3(i) = "DELETE * FROM REPERE_BENEFICIAIRE WHERE ID_BENEF = " & objTable.Rows(i)("ID_BENEF").ToString & ";"
        Next
        ' Each table is purged in its own transaction, in this order. The results of
        ' ExecuterTransaction are not checked, so the function still reaches Return True whatever
        ' these batches do.
        BaseDeDonnees.ExecuterTransaction(strRequete1, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
        BaseDeDonnees.ExecuterTransaction(strRequete2, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
        BaseDeDonnees.ExecuterTransaction(strRequete3, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
        '#End Region

        If Not blnSuppSoc Then
            '#Region " Supprimer les bénéficiaires sans domiciliation "
            strRequete = "SELECT DISTINCTROW BENEFICIAIRE.ID_BENEF " &
                         " FROM BENEFICIAIRE LEFT JOIN DOMICILIATION_BENEFICIAIRE ON BENEFICIAIRE.ID_BENEF = DOMICILIATION_BENEFICIAIRE.ID_BENEF" &
                         " WHERE DOMICILIATION_BENEFICIAIRE.ID_BENEF Is Null;"
            ' The SELECT is first run through ExecuterRequete only to test for the -1 failure
            ' code. It is then run again with RecupererDonneesBase to get the rows. This whole
            ' block runs only when blnSuppSoc is False.
            If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD()) = -1 Then
                Return False
            End If
            objTable = Nothing
            objTable = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
            If objTable Is Nothing Then
                Return False
            End If
            ' Only BENEFICIAIRE rows are deleted here. Link rows in SOCIETE_BENEFICIAIRE that
            ' still point at these beneficiaries are caught by the next block, which looks for
            ' links whose beneficiary no longer exists.
            Dim strRequete10(objTable.Rows.Count - 1) As String
            For i = 0 To objTable.Rows.Count - 1
                strRequete10(i) = "DELETE * FROM BENEFICIAIRE WHERE ID_BENEF = " & objTable.Rows(i)("ID_BENEF").ToString & ";"
            Next
            BaseDeDonnees.ExecuterTransaction(strRequete10, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
            '#End Region

            '#Region " Supprimer des bénéficiaires de domiciliations qui n'existe pas "
            strRequete = "SELECT DISTINCTROW SOCIETE_BENEFICIAIRE.ID_BENEF, SOCIETE_BENEFICIAIRE.SOC_CODE " &
                        " FROM SOCIETE_BENEFICIAIRE LEFT JOIN BENEFICIAIRE ON SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF WHERE BENEFICIAIRE.ID_BENEF Is Null;"
            If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD()) = -1 Then
                Return False
            End If
            objTable = Nothing
            objTable = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
            If objTable Is Nothing Then
                Return False
            End If

            ' Each link row is deleted by the pair (ID_BENEF, SOC_CODE), so only the exact
            ' dangling link is removed. This includes links left by the deletions just above.
            Dim strRequete4(objTable.Rows.Count - 1) As String
            For i = 0 To objTable.Rows.Count - 1
                strRequete4(i) = "DELETE * FROM SOCIETE_BENEFICIAIRE" &
                                    " WHERE ID_BENEF = " & objTable.Rows(i)("ID_BENEF").ToString &
                                    " and SOC_CODE = " & objTable.Rows(i)("SOC_CODE").ToString & ";"
            Next
            BaseDeDonnees.ExecuterTransaction(strRequete4, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
            '#End Region
        End If
        Return True
    End Function

    ''' <summary>
    ''' PPURGER L'HISTORIQUE DES ordres électroniques PAR SOCIETE EN SUPPRIMANT LES VIREMENTS SEPA QUI ONT LA DATE D'ORDRE DEPASSEE
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    '''   07/08/2018  Opti serveur / base proxy
    ''' </history>
    Public Sub SCTPurgerHistorique(Optional ByVal intIdCompte As Integer = 0)
        Dim objTable = New DataTable
        Dim strRequete As String

        'Sélectionner les virements SEPA à supprimer
        If intIdCompte > 0 Then
            ' With an account id, every remittance of that DOS_CODE is selected whatever its age.
            ' Otherwise Access DateDiff('d') selects remittances older than gintDureeHistorique
            ' days. For example, with a value of 30, a remittance dated 31 days ago gives 31 > 30
            ' and is purged, while one dated exactly 30 days ago is kept.
            strRequete = "SELECT RECT_NUM FROM REMISE_CT WHERE DOS_CODE = " & intIdCompte & ";"
        Else
            strRequete = "SELECT RECT_NUM FROM REMISE_CT WHERE DateDiff('d', RECT_DATE, Date()) > " & gintDureeHistorique & " ;"
        End If
        objTable = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
        If objTable Is Nothing Then
            Exit Sub
        End If
        ' An empty selection leaves early, so no empty batches are sent.
        If objTable.Rows.Count = 0 Then
            Exit Sub
        End If

        'Supprimer les VIREMENTS SEPA sélectionnés
        Dim i As Integer
        Dim strRequete1(objTable.Rows.Count - 1) As String
        Dim strRequete2(objTable.Rows.Count - 1) As String
        For i = 0 To objTable.Rows.Count - 1
            ' DirectCast requires RECT_NUM to come back as a boxed Integer; any other stored type
            ' throws InvalidCastException.
            strRequete1(i) = "DELETE * FROM CREDIT_TRANSFERT WHERE RECT_NUM = " & DirectCast(objTable.Rows(i)("RECT_NUM"), Integer) & ";"
            strRequete2(i) = "DELETE * FROM REMISE_CT WHERE RECT_NUM = " & DirectCast(objTable.Rows(i)("RECT_NUM"), Integer) & ";"
        Next
        ' Transfers are deleted before their remittance headers, each table in its own
        ' transaction. The results are not checked.
        BaseDeDonnees.ExecuterTransaction(strRequete1, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
        BaseDeDonnees.ExecuterTransaction(strRequete2, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
    End Sub

    '#End Region

    '#Region " Corriger une remise "
    Public Function SCTCorrigerRemise() As Boolean
        Dim objTable As DataTable
        'Demande de confirmation avant de corriger
        Select Case Alerte1.AlerteAfficherMessage(6704, CType(DataGrid1.gvFrame2SCTHistorique.GetFocusedRowCellValue("CODE_OPE"), String))
            ' Any answer other than Yes returns True, so a cancellation is reported to the caller
            ' as success.
            Case Is <> MsgBoxResult.Yes
                Return True
        End Select
        ' Counts transfers in the selected remittance whose DOB_CODE has no matching domiciliation
        ' row. If any exist, the correction is refused before anything is changed.
        Dim strRequete = "Select count(CREDIT_TRANSFERT.CT_NUM) AS NOMBRE FROM CREDIT_TRANSFERT LEFT JOIN DOMICILIATION_BENEFICIAIRE ON CREDIT_TRANSFERT.DOB_CODE = DOMICILIATION_BENEFICIAIRE.DOB_CODE WHERE (DOMICILIATION_BENEFICIAIRE.DOB_CODE) Is Null " &
          "AND CREDIT_TRANSFERT.RECT_NUM = " & gintIdElementSelectionne.ToString & ";"

        objTable = New DataTable
        objTable = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
        If objTable Is Nothing Then
            Return False
        End If
        ' A count query always returns one row, so no row at all is treated as a read failure.
        If objTable.Rows.Count = 0 Then
            Return False
        End If

        ' The refusal shows message 8822 and returns True with the data untouched.
        If DirectCast(objTable.Rows(0).Item("NOMBRE"), Integer) > 0 Then
            Alerte1.AlerteAfficherMessage(8822)
            Return True
        End If

        'Récupérer le montant total de la remise
        Dim dblMontantRemise = Decimal.Zero
        strRequete = "SELECT SUM(CREDIT_TRANSFERT.CT_MONTANT) FROM CREDIT_TRANSFERT" &
                     " WHERE CREDIT_TRANSFERT.RECT_NUM=" & gintIdElementSelectionne.ToString & ";"
        ' SUM over a remittance with no transfers gives Null. The IsNull(0) test then leaves the
        ' amount at zero, and the log text omits the amount.
        Dim objTable2 = BaseDeDonnees.RecupererDonneesDataRow(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
        If objTable2 IsNot Nothing AndAlso Not objTable2.IsNull(0) Then
            dblMontantRemise = objTable2(0)
        End If

        'Supprimer l'indication de numéro de remise de tous les virements de la remise en question
        strRequete = "UPDATE CREDIT_TRANSFERT SET" &
                     " RECT_NUM = NULL, " &
                     " CT_MAIL_ENVOYE = 0 " &
                     " WHERE RECT_NUM = " & gintIdElementSelectionne.ToString & ";"
        ' Unlinking the transfers (RECT_NUM set to NULL, CT_MAIL_ENVOYE reset to 0) happens before
        ' the REMISE_CT row is deleted. The transfers become free to join a new remittance.
        ' Neither statement's result is checked before the log entry and the refresh.
        BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
        'Supprimer la remise de la table de Remise SEPA
        strRequete = "DELETE * FROM REMISE_CT WHERE RECT_NUM = " & gintIdElementSelectionne.ToString & ";"
        BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
        'Insertion log
        GestionLog.InsertLog(Traduire("Virement SEPA"), CodeActionLog.ActionLogReversed, TypeElementLog.TypeElementLogUnique, "", True, Nothing, True, Nothing, Nothing, Traduire("Correction d'une remise de virement SEPA") & " " & IIf(dblMontantRemise = 0, "", Traduire("de") & " " & FormaterMontant(CStr(Math.Round(dblMontantRemise, 5)), 2) & " EUR").ToString, True, Nothing, Nothing)
        'Suite
        Recherche.RechercheMAJPanelRecherche(False)
        Return True
    End Function
    '#End Region

    ' Supprimer bénéficiaire de groupe
    Public Function SCTSupprimerBeneficiaireDuGroupe(intIdBenef As Integer, intIdCompte As Integer, strRepere As String) As Boolean
        ' The selected row handles are copied into a list. The caller's intIdBenef and intIdCompte
        ' are overwritten per row with ID_BENEF and DOB_CODE, and keep the passed values only for
        ' handle -1.
        Dim lignesSelectionnees = New List(Of Integer)(DataGrid1.DatagridRecupererView.GetSelectedRows())
        Dim ResultatDemandeConfirmation As DialogResult
        Dim Datagrid = DataGrid1.DatagridRecupererView
        ' With several rows selected, message 64131 shows the count; otherwise the single-row
        ' message 6413 is used.
        If lignesSelectionnees.Count > 1 Then

            ResultatDemandeConfirmation = Alerte1.AlerteAfficherMessage(64131, CStr(lignesSelectionnees.Count))
        Else
            ResultatDemandeConfirmation = Alerte1.AlerteAfficherMessage(6413)

        End If
        If ResultatDemandeConfirmation = DialogResult.Yes Then
            For Each ligneSelectioner As Integer In lignesSelectionnees
                Dim rowView As DataRowView = CType(Datagrid.GetRow(ligneSelectioner), DataRowView)
                If ligneSelectioner <> -1 Then
                    intIdBenef = rowView.Row("ID_BENEF")
                    intIdCompte = rowView.Row("DOB_CODE")
                End If
                Dim strRequete As String
                ' strRepere is the same group name for every selected row. Single quotes are
                ' doubled so the name can sit inside the SQL literal.
                strRequete = "DELETE * FROM REPERE_BENEFICIAIRE " &
                                "WHERE ID_BENEF = " & intIdBenef.ToString & " AND REPERE_BENEFICIAIRE.DOB_CODE = " & intIdCompte.ToString & " AND BENEF_REPERE = '" & Replace(strRepere, "'", "''") & "';"
                BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
                ' After each deletion, the remaining members of the group are counted. When the
                ' count reaches zero, the group name is passed to SCTAjouterGroupe.
                strRequete = "SELECT COUNT(ID_BENEF) FROM REPERE_BENEFICIAIRE " &
                                   "WHERE BENEF_REPERE = '" & Replace(strRepere, "'", "''") & "';"
                Dim objTable = New DataTable
                objTable = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
                ' A failed read returns False in the middle of the loop. Rows already deleted stay
                ' deleted, and the search panel is not refreshed.
                If objTable Is Nothing Then
                    Return False
                Else
                    If objTable.Rows.Count = 0 Then
                        Return False
                    Else
                        If DirectCast(objTable.Rows(0)(0), Integer) = 0 Then
                            'Le groupe ne contient plus de bénéficiaire
                            SCTAjouterGroupe(strRepere)
                        End If
                    End If
                End If
            Next
        Else
            ' Declining the confirmation deletes nothing and returns False.
            Return False
        End If
        Recherche.RechercheMAJPanelRecherche(False)
        Return True
    End Function

    ' Supprimer groupe
    Public Function SCTSupprimerGroupe() As Boolean
        Dim strRequete As String
        ' The group name is the first element returned by RechercheRecupererElementRecherche.
        ' Every REPERE_BENEFICIAIRE row with that name is deleted, which removes the whole group.
        Select Case Alerte1.AlerteAfficherMessage(6436)
            Case MsgBoxResult.Yes
                strRequete = "DELETE * FROM REPERE_BENEFICIAIRE " &
                                "WHERE BENEF_REPERE = '" & Replace(Recherche.RechercheRecupererElementRecherche()(0).ToString, "'", "''") & "';"
                BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
                Recherche.RechercheMAJPanelRecherche(False)
            Case Else
                Return False
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Vérifie s'il existe un bénéficiaire liés à une banque.
    ''' </summary>
    ''' <param name="IdBanque">Id de la banque</param>
    ''' <returns>Retourne true ou false</returns>
    ''' <remarks></remarks>
    ''' <history>
    '''   08/08/2018 Add
    ''' </history>
    Public Function SCTExistBenefLiesALaBanque(IdBanque As Integer) As Boolean
        'Créer la table d'enregistrement
        Dim objTable As New DataTable
        'Créer la commande de récupération
        Dim strRequete = "SELECT BENEFICIAIRE.ID_BENEF FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE " &
                " WHERE DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " &
                " AND DOMICILIATION_BENEFICIAIRE.ID_BANQUE = " & IdBanque & ";"
        ' An inner join between BENEFICIAIRE and DOMICILIATION_BENEFICIAIRE. Any domiciliation
        ' that points at this bank makes the bank count as in use.
        objTable = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
        'Récupérer le nombre d'enregistrements
        If objTable Is Nothing Then
            ' A failed read answers True, so callers such as SCTSupprimerBanque refuse the
            ' deletion rather than proceed without knowing.
            Return True 'Pour renvoyer le message d’erreur
        End If
        If objTable.Rows.Count <> 0 Then
            Return True
        End If
        Return False
    End Function


    ' Supprimer banque
    Public Function SCTSupprimerBanque(Optional IdBanqueASupprimer As Integer = -1) As Boolean
        ' The default -1 means "use the globally selected element"; any other value overrides it.
        Dim IdBanque As Integer = gintIdElementSelectionne
        If IdBanqueASupprimer <> -1 Then
            IdBanque = IdBanqueASupprimer
        End If

        ' The link check runs before confirmation is asked. A bank in use shows message 8916 and
        ' returns False without prompting.
        If SCTExistBenefLiesALaBanque(IdBanque) Then
            Alerte1.AlerteAfficherMessage(8916)
            Return False
        End If


        Dim strRequete As String
        Select Case Alerte1.AlerteAfficherMessage(6416)
            Case MsgBoxResult.Yes
                strRequete = "DELETE * FROM BANQUE " &
                                "WHERE ID_BANQUE = " & IdBanque & ";"
                BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
                Recherche.RechercheMAJPanelRecherche(False)
            Case Else
                Return False
        End Select
        Return True
    End Function
    ''' <summary>
    ''' Loads country codes ordered by label from the BPEURO database rather than the module
    ''' database. The table is returned through objTableCodesPays. The caller's
    ''' blnActiverEventCboSelectChanged flag is False while the combos are rebound and True once
    ''' binding is done.
    ''' </summary>
    Public Sub SCTRemplirComboPays(ByRef objTableCodesPays As DataTable,
                                    ByRef cboCodePays1 As ControlUtil.ComboAlphaNum, Optional ByRef cboCodePays2 As ControlUtil.ComboAlphaNum = Nothing,
                                    Optional ByRef blnActiverEventCboSelectChanged As Boolean = False)

        'Init
        blnActiverEventCboSelectChanged = False

        'Requete
        Dim strRequete = "SELECT FOR_CODE, FOR_LIBELLE, FOR_LONGUEUR FROM CODE_PAYS ORDER BY FOR_LIBELLE ;"

        objTableCodesPays = Nothing
        objTableCodesPays = BaseDeDonnees.RecupererDonneesBase(strRequete, BaseDeDonnees.ListeBDD.BPEURO)

        If cboCodePays1 IsNot Nothing Then
            ' DataSource is cleared before the new table is assigned, so DisplayMember and
            ' ValueMember are applied to the fresh binding.
            cboCodePays1.DataSource = Nothing
            cboCodePays1.DataSource = objTableCodesPays
            cboCodePays1.DisplayMember = "FOR_LIBELLE".ToUpper
            cboCodePays1.ValueMember = "FOR_CODE".ToUpper
        End If

        Dim objTableCodesPaysPortugal = New DataTable

        If cboCodePays2 IsNot Nothing Then
            objTableCodesPaysPortugal = Nothing
            ' The second combo receives a Copy of the table, giving it a separate data source so
            ' its selection moves independently of the first. If the read failed, the second combo
            ' keeps its previous source.
            If objTableCodesPays IsNot Nothing Then objTableCodesPaysPortugal = objTableCodesPays.Copy
            If objTableCodesPaysPortugal IsNot Nothing Then
                cboCodePays2.DataSource = Nothing
                cboCodePays2.DataSource = objTableCodesPaysPortugal
                cboCodePays2.DisplayMember = "FOR_LIBELLE".ToUpper
                cboCodePays2.ValueMember = "FOR_CODE".ToUpper
            End If
        End If

        'Maj 
        blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Checks the transfers shown in the grid before a remittance is built. Any failure shows a
    ''' message and returns False.
    ''' </summary>
    Public Function SCTTestAvantRemise() As Boolean

        Dim objTableVirementBis As DataTable


        Dim blnResult As Boolean = True

        Dim objTableProvenance = New DataTable
        'Récupérer les virements à remettre
        objTableProvenance = DataGrid1.DataGridRecupererTable
        'Vérification de la date et verrouillage
        blnResult = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, 0, 0, gintSocieteSelectionne, -1, 0, ListeTypeElement.TYPE_REMISE_SCT_EN_ATTENTE)
        If Not blnResult Then
            Alerte1.AlerteAfficherMessage(8804)
            Return False
        End If


        'VERIFIER LE VERROUILLAGE DES VIREMENTS SEPA A REMETTRE
        blnResult = BaseDeDonnees.ConnexionVerifierVerrouillageElements(ListeTypeElement.TYPE_SCT, objTableProvenance, "CT_NUM", gintSocieteSelectionne)
        ' Each grid transfer, identified by CT_NUM, must not be locked as a TYPE_SCT element.
        ' Otherwise message 88194 is shown.
        If Not blnResult Then
            Alerte1.AlerteAfficherMessage(88194)
            Return False
        End If

        'Récupérer tous les virements SEPA dans la table temporaire
        Dim strRequete As String
        ' Reads every transfer of the selected company from the database. These rows are the
        ' reference that the grid rows are compared against.
        strRequete = "SELECT CT_NUM, BENEF_CODE, CT_RS, CT_MONTANT, CT_EXECUTION, CT_REF_ID, CT_AGENCE, CT_IBAN, CT_RI, " _
                    & "RECT_NUM " _
                    & "FROM CREDIT_TRANSFERT WHERE SOC_CODE = " & gintSocieteSelectionne & ";"

        objTableVirementBis = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
        If objTableVirementBis Is Nothing Then
            Return False
        End If

        Dim view As New DataView(objTableVirementBis)
        ' DataView.Find matches on the sort keys in their order. The nine columns here must stay
        ' in the same order as the values array filled below.
        view.Sort = "CT_NUM, BENEF_CODE, CT_RS, CT_MONTANT, CT_EXECUTION, CT_REF_ID, CT_AGENCE, CT_IBAN, CT_RI"

        ' Nine slots, one per sort key, indexed 0 to 8. The array is reused for every grid row.
        Dim values(8) As Object
        'Copier toutes les lignes à intégrer dans la table
        For intIndice As Integer = 0 To objTableProvenance.Rows.Count - 1
            'Vérifier le BIC
            If General.GeneralControlerBIC(objTableProvenance.Rows(intIndice)("CT_BQE_BIC")) = False Then
                ' The first transfer with an invalid BIC stops the loop. Message 8843 names that
                ' transfer's beneficiary and amount.
                Alerte1.AlerteAfficherMessage(8843, _
                                    Traduire("Bénéficaire") & " : " & objTableProvenance.Rows(intIndice)("CT_RS").ToString _
                                    & " - " & Traduire("Montant") & " : " & FormaterMontant(objTableProvenance.Rows(intIndice)("CT_MONTANT"), 2) & " " & "EUR")
                Return False
            End If
            values(0) = objTableProvenance.Rows(intIndice)("CT_NUM")
            values(1) = objTableProvenance.Rows(intIndice)("BENEF_CODE")
            values(2) = objTableProvenance.Rows(intIndice)("CT_RS")
            values(3) = objTableProvenance.Rows(intIndice)("CT_MONTANT")
            values(4) = objTableProvenance.Rows(intIndice)("CT_EXECUTION")
            values(5) = objTableProvenance.Rows(intIndice)("CT_REF_ID")
            values(6) = objTableProvenance.Rows(intIndice)("CT_AGENCE")
            values(7) = objTableProvenance.Rows(intIndice)("CT_IBAN")
            values(8) = objTableProvenance.Rows(intIndice)("CT_RI")

            ' Find returns -1 when no database row equals the grid row in all nine columns.
            ' Message 88196 then refuses the remittance.
            Dim intRowIndex As Integer = view.Find(values)
            If intRowIndex >= 0 Then

                ' A matching row that already carries a RECT_NUM belongs to a remittance, so
                ' message 88195 refuses it.
                If view.Item(intRowIndex).Item("RECT_NUM") IsNot DBNull.Value Then
                    Alerte1.AlerteAfficherMessage(88195)
                    Return False
                End If
            Else
                Alerte1.AlerteAfficherMessage(88196)
                Return False
            End If
        Next intIndice

        Return True

    End Function
End Module
